<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GalvaTor_Quelle
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tb_Quelle = New System.Windows.Forms.TabControl()
        Me.tb_3x_Neu = New System.Windows.Forms.TabPage()
        Me.bt_QEnd = New System.Windows.Forms.Button()
        Me.bt_QGo = New System.Windows.Forms.Button()
        Me.dgv_OrtName = New System.Windows.Forms.DataGridView()
        Me.DGV_ON1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_ON2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_ON3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_ON4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_ON5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_ON6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl_t32_Bez = New System.Windows.Forms.Label()
        Me.cbx_t33_Detail = New System.Windows.Forms.ComboBox()
        Me.cbx_t32_Ort = New System.Windows.Forms.ComboBox()
        Me.lbl_t33_Detail = New System.Windows.Forms.Label()
        Me.cbx_t31_Bez = New System.Windows.Forms.ComboBox()
        Me.lbl_t31_Bez = New System.Windows.Forms.Label()
        Me.tb_3x_Quelle = New System.Windows.Forms.TabPage()
        Me.dgv_Q1 = New System.Windows.Forms.DataGridView()
        Me.dgv_Q1_Bez = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_Q1_Kurz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbx_QNeu3 = New System.Windows.Forms.GroupBox()
        Me.tx_QN3_Bem = New System.Windows.Forms.TextBox()
        Me.tx_QN3_Bez = New System.Windows.Forms.TextBox()
        Me.lbl_QN3_Bem = New System.Windows.Forms.Label()
        Me.lbl_QN3_Bez = New System.Windows.Forms.Label()
        Me.gbx_QNeu2 = New System.Windows.Forms.GroupBox()
        Me.tx_QN2_Bem = New System.Windows.Forms.TextBox()
        Me.tx_QN2_Bez = New System.Windows.Forms.TextBox()
        Me.lbl_QN2_Bem = New System.Windows.Forms.Label()
        Me.lbl_QN2_Bez = New System.Windows.Forms.Label()
        Me.gbx_QNeu1 = New System.Windows.Forms.GroupBox()
        Me.tx_QN1_Kurz = New System.Windows.Forms.TextBox()
        Me.tx_QN1_Bez = New System.Windows.Forms.TextBox()
        Me.lbl_QN1_Kurz = New System.Windows.Forms.Label()
        Me.lbl_QN1_Bez = New System.Windows.Forms.Label()
        Me.lbl_t33_Head = New System.Windows.Forms.Label()
        Me.lbl_t32_Head = New System.Windows.Forms.Label()
        Me.lbl_t31_Head = New System.Windows.Forms.Label()
        Me.lbx_t33 = New System.Windows.Forms.ListBox()
        Me.lbx_t32 = New System.Windows.Forms.ListBox()
        Me.tb_3x_Einzel = New System.Windows.Forms.TabPage()
        Me.lbl_3x_QTyp = New System.Windows.Forms.Label()
        Me.lbl_3x_Neu = New System.Windows.Forms.Label()
        Me.lbl_3x_Event = New System.Windows.Forms.Label()
        Me.tx_3x_Bem = New System.Windows.Forms.TextBox()
        Me.lbl_3x_Bem = New System.Windows.Forms.Label()
        Me.tx_3x_Datum = New System.Windows.Forms.TextBox()
        Me.lbl_3x_Datum = New System.Windows.Forms.Label()
        Me.tx_3x_Detail = New System.Windows.Forms.TextBox()
        Me.lbl_3x_Detail = New System.Windows.Forms.Label()
        Me.lbl_Head33 = New System.Windows.Forms.Label()
        Me.lbl_Head32 = New System.Windows.Forms.Label()
        Me.lbl_Head31 = New System.Windows.Forms.Label()
        Me.lbx_E33 = New System.Windows.Forms.ListBox()
        Me.lbx_E32 = New System.Windows.Forms.ListBox()
        Me.lbx_E31 = New System.Windows.Forms.ListBox()
        Me.bt_Q_OK = New System.Windows.Forms.Button()
        Me.bt_Q_Cancel = New System.Windows.Forms.Button()
        Me.bt_Q_Del = New System.Windows.Forms.Button()
        Me.tb_Quelle.SuspendLayout()
        Me.tb_3x_Neu.SuspendLayout()
        CType(Me.dgv_OrtName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_3x_Quelle.SuspendLayout()
        CType(Me.dgv_Q1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_QNeu3.SuspendLayout()
        Me.gbx_QNeu2.SuspendLayout()
        Me.gbx_QNeu1.SuspendLayout()
        Me.tb_3x_Einzel.SuspendLayout()
        Me.SuspendLayout()
        '
        'tb_Quelle
        '
        Me.tb_Quelle.Controls.Add(Me.tb_3x_Neu)
        Me.tb_Quelle.Controls.Add(Me.tb_3x_Quelle)
        Me.tb_Quelle.Controls.Add(Me.tb_3x_Einzel)
        Me.tb_Quelle.Location = New System.Drawing.Point(40, 48)
        Me.tb_Quelle.Name = "tb_Quelle"
        Me.tb_Quelle.SelectedIndex = 0
        Me.tb_Quelle.Size = New System.Drawing.Size(964, 530)
        Me.tb_Quelle.TabIndex = 0
        '
        'tb_3x_Neu
        '
        Me.tb_3x_Neu.Controls.Add(Me.bt_QEnd)
        Me.tb_3x_Neu.Controls.Add(Me.bt_QGo)
        Me.tb_3x_Neu.Controls.Add(Me.dgv_OrtName)
        Me.tb_3x_Neu.Controls.Add(Me.lbl_t32_Bez)
        Me.tb_3x_Neu.Controls.Add(Me.cbx_t33_Detail)
        Me.tb_3x_Neu.Controls.Add(Me.cbx_t32_Ort)
        Me.tb_3x_Neu.Controls.Add(Me.lbl_t33_Detail)
        Me.tb_3x_Neu.Controls.Add(Me.cbx_t31_Bez)
        Me.tb_3x_Neu.Controls.Add(Me.lbl_t31_Bez)
        Me.tb_3x_Neu.Location = New System.Drawing.Point(4, 22)
        Me.tb_3x_Neu.Name = "tb_3x_Neu"
        Me.tb_3x_Neu.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_3x_Neu.Size = New System.Drawing.Size(956, 504)
        Me.tb_3x_Neu.TabIndex = 0
        Me.tb_3x_Neu.Text = "Namensnachweis"
        Me.tb_3x_Neu.UseVisualStyleBackColor = True
        '
        'bt_QEnd
        '
        Me.bt_QEnd.Location = New System.Drawing.Point(839, 28)
        Me.bt_QEnd.Name = "bt_QEnd"
        Me.bt_QEnd.Size = New System.Drawing.Size(68, 26)
        Me.bt_QEnd.TabIndex = 7
        Me.bt_QEnd.Text = "Ende"
        Me.bt_QEnd.UseVisualStyleBackColor = True
        '
        'bt_QGo
        '
        Me.bt_QGo.Location = New System.Drawing.Point(759, 25)
        Me.bt_QGo.Name = "bt_QGo"
        Me.bt_QGo.Size = New System.Drawing.Size(68, 26)
        Me.bt_QGo.TabIndex = 6
        Me.bt_QGo.Text = "Start"
        Me.bt_QGo.UseVisualStyleBackColor = True
        '
        'dgv_OrtName
        '
        Me.dgv_OrtName.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_OrtName.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGV_ON1, Me.dgv_ON2, Me.dgv_ON3, Me.dgv_ON4, Me.dgv_ON5, Me.dgv_ON6})
        Me.dgv_OrtName.Location = New System.Drawing.Point(40, 91)
        Me.dgv_OrtName.Name = "dgv_OrtName"
        Me.dgv_OrtName.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_OrtName.Size = New System.Drawing.Size(867, 378)
        Me.dgv_OrtName.TabIndex = 5
        '
        'DGV_ON1
        '
        Me.DGV_ON1.HeaderText = "ID"
        Me.DGV_ON1.Name = "DGV_ON1"
        '
        'dgv_ON2
        '
        Me.dgv_ON2.HeaderText = "Name"
        Me.dgv_ON2.Name = "dgv_ON2"
        '
        'dgv_ON3
        '
        Me.dgv_ON3.HeaderText = "Vorname"
        Me.dgv_ON3.Name = "dgv_ON3"
        '
        'dgv_ON4
        '
        Me.dgv_ON4.HeaderText = "Typ"
        Me.dgv_ON4.Name = "dgv_ON4"
        '
        'dgv_ON5
        '
        Me.dgv_ON5.HeaderText = "Datum"
        Me.dgv_ON5.Name = "dgv_ON5"
        '
        'dgv_ON6
        '
        Me.dgv_ON6.HeaderText = "Detail"
        Me.dgv_ON6.Name = "dgv_ON6"
        '
        'lbl_t32_Bez
        '
        Me.lbl_t32_Bez.AutoSize = True
        Me.lbl_t32_Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_t32_Bez.Location = New System.Drawing.Point(265, 28)
        Me.lbl_t32_Bez.Name = "lbl_t32_Bez"
        Me.lbl_t32_Bez.Size = New System.Drawing.Size(89, 15)
        Me.lbl_t32_Bez.TabIndex = 0
        Me.lbl_t32_Bez.Text = "Ortsbezeichnung"
        '
        'cbx_t33_Detail
        '
        Me.cbx_t33_Detail.FormattingEnabled = True
        Me.cbx_t33_Detail.Location = New System.Drawing.Point(568, 28)
        Me.cbx_t33_Detail.Name = "cbx_t33_Detail"
        Me.cbx_t33_Detail.Size = New System.Drawing.Size(137, 21)
        Me.cbx_t33_Detail.TabIndex = 4
        '
        'cbx_t32_Ort
        '
        Me.cbx_t32_Ort.FormattingEnabled = True
        Me.cbx_t32_Ort.Location = New System.Drawing.Point(360, 25)
        Me.cbx_t32_Ort.Name = "cbx_t32_Ort"
        Me.cbx_t32_Ort.Size = New System.Drawing.Size(137, 21)
        Me.cbx_t32_Ort.TabIndex = 4
        '
        'lbl_t33_Detail
        '
        Me.lbl_t33_Detail.AutoSize = True
        Me.lbl_t33_Detail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_t33_Detail.Location = New System.Drawing.Point(503, 31)
        Me.lbl_t33_Detail.Name = "lbl_t33_Detail"
        Me.lbl_t33_Detail.Size = New System.Drawing.Size(69, 15)
        Me.lbl_t33_Detail.TabIndex = 0
        Me.lbl_t33_Detail.Text = "Kirchenbuch"
        '
        'cbx_t31_Bez
        '
        Me.cbx_t31_Bez.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbx_t31_Bez.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cbx_t31_Bez.FormattingEnabled = True
        Me.cbx_t31_Bez.Location = New System.Drawing.Point(109, 22)
        Me.cbx_t31_Bez.Name = "cbx_t31_Bez"
        Me.cbx_t31_Bez.Size = New System.Drawing.Size(150, 21)
        Me.cbx_t31_Bez.TabIndex = 4
        '
        'lbl_t31_Bez
        '
        Me.lbl_t31_Bez.AutoSize = True
        Me.lbl_t31_Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_t31_Bez.Location = New System.Drawing.Point(32, 25)
        Me.lbl_t31_Bez.Name = "lbl_t31_Bez"
        Me.lbl_t31_Bez.Size = New System.Drawing.Size(71, 15)
        Me.lbl_t31_Bez.TabIndex = 0
        Me.lbl_t31_Bez.Text = "Bezeichnung"
        '
        'tb_3x_Quelle
        '
        Me.tb_3x_Quelle.Controls.Add(Me.dgv_Q1)
        Me.tb_3x_Quelle.Controls.Add(Me.gbx_QNeu3)
        Me.tb_3x_Quelle.Controls.Add(Me.gbx_QNeu2)
        Me.tb_3x_Quelle.Controls.Add(Me.gbx_QNeu1)
        Me.tb_3x_Quelle.Controls.Add(Me.lbl_t33_Head)
        Me.tb_3x_Quelle.Controls.Add(Me.lbl_t32_Head)
        Me.tb_3x_Quelle.Controls.Add(Me.lbl_t31_Head)
        Me.tb_3x_Quelle.Controls.Add(Me.lbx_t33)
        Me.tb_3x_Quelle.Controls.Add(Me.lbx_t32)
        Me.tb_3x_Quelle.Location = New System.Drawing.Point(4, 22)
        Me.tb_3x_Quelle.Name = "tb_3x_Quelle"
        Me.tb_3x_Quelle.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_3x_Quelle.Size = New System.Drawing.Size(956, 504)
        Me.tb_3x_Quelle.TabIndex = 1
        Me.tb_3x_Quelle.Text = "Neuanlage"
        Me.tb_3x_Quelle.UseVisualStyleBackColor = True
        '
        'dgv_Q1
        '
        Me.dgv_Q1.AllowUserToAddRows = False
        Me.dgv_Q1.BackgroundColor = System.Drawing.Color.PapayaWhip
        Me.dgv_Q1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Q1.ColumnHeadersVisible = False
        Me.dgv_Q1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgv_Q1_Bez, Me.dgv_Q1_Kurz})
        Me.dgv_Q1.Location = New System.Drawing.Point(62, 47)
        Me.dgv_Q1.Name = "dgv_Q1"
        Me.dgv_Q1.RowHeadersVisible = False
        Me.dgv_Q1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Q1.Size = New System.Drawing.Size(208, 264)
        Me.dgv_Q1.TabIndex = 9
        '
        'dgv_Q1_Bez
        '
        Me.dgv_Q1_Bez.HeaderText = "Bezeichnung"
        Me.dgv_Q1_Bez.Name = "dgv_Q1_Bez"
        '
        'dgv_Q1_Kurz
        '
        Me.dgv_Q1_Kurz.HeaderText = "Kürzel"
        Me.dgv_Q1_Kurz.Name = "dgv_Q1_Kurz"
        '
        'gbx_QNeu3
        '
        Me.gbx_QNeu3.Controls.Add(Me.tx_QN3_Bem)
        Me.gbx_QNeu3.Controls.Add(Me.tx_QN3_Bez)
        Me.gbx_QNeu3.Controls.Add(Me.lbl_QN3_Bem)
        Me.gbx_QNeu3.Controls.Add(Me.lbl_QN3_Bez)
        Me.gbx_QNeu3.Location = New System.Drawing.Point(550, 362)
        Me.gbx_QNeu3.Name = "gbx_QNeu3"
        Me.gbx_QNeu3.Size = New System.Drawing.Size(210, 107)
        Me.gbx_QNeu3.TabIndex = 8
        Me.gbx_QNeu3.TabStop = False
        Me.gbx_QNeu3.Text = "Neuanlage Stufe 3"
        '
        'tx_QN3_Bem
        '
        Me.tx_QN3_Bem.Location = New System.Drawing.Point(45, 82)
        Me.tx_QN3_Bem.Name = "tx_QN3_Bem"
        Me.tx_QN3_Bem.Size = New System.Drawing.Size(109, 20)
        Me.tx_QN3_Bem.TabIndex = 3
        '
        'tx_QN3_Bez
        '
        Me.tx_QN3_Bez.Location = New System.Drawing.Point(37, 45)
        Me.tx_QN3_Bez.Name = "tx_QN3_Bez"
        Me.tx_QN3_Bez.Size = New System.Drawing.Size(118, 20)
        Me.tx_QN3_Bez.TabIndex = 2
        '
        'lbl_QN3_Bem
        '
        Me.lbl_QN3_Bem.AutoSize = True
        Me.lbl_QN3_Bem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_QN3_Bem.Location = New System.Drawing.Point(35, 60)
        Me.lbl_QN3_Bem.Name = "lbl_QN3_Bem"
        Me.lbl_QN3_Bem.Size = New System.Drawing.Size(63, 15)
        Me.lbl_QN3_Bem.TabIndex = 1
        Me.lbl_QN3_Bem.Text = "Bemerkung"
        '
        'lbl_QN3_Bez
        '
        Me.lbl_QN3_Bez.AutoSize = True
        Me.lbl_QN3_Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_QN3_Bez.Location = New System.Drawing.Point(28, 27)
        Me.lbl_QN3_Bez.Name = "lbl_QN3_Bez"
        Me.lbl_QN3_Bez.Size = New System.Drawing.Size(71, 15)
        Me.lbl_QN3_Bez.TabIndex = 0
        Me.lbl_QN3_Bez.Text = "Bezeichnung"
        '
        'gbx_QNeu2
        '
        Me.gbx_QNeu2.Controls.Add(Me.tx_QN2_Bem)
        Me.gbx_QNeu2.Controls.Add(Me.tx_QN2_Bez)
        Me.gbx_QNeu2.Controls.Add(Me.lbl_QN2_Bem)
        Me.gbx_QNeu2.Controls.Add(Me.lbl_QN2_Bez)
        Me.gbx_QNeu2.Location = New System.Drawing.Point(304, 362)
        Me.gbx_QNeu2.Name = "gbx_QNeu2"
        Me.gbx_QNeu2.Size = New System.Drawing.Size(210, 107)
        Me.gbx_QNeu2.TabIndex = 7
        Me.gbx_QNeu2.TabStop = False
        Me.gbx_QNeu2.Text = "Neuanlage Stufe 2"
        '
        'tx_QN2_Bem
        '
        Me.tx_QN2_Bem.Location = New System.Drawing.Point(35, 90)
        Me.tx_QN2_Bem.Name = "tx_QN2_Bem"
        Me.tx_QN2_Bem.Size = New System.Drawing.Size(103, 20)
        Me.tx_QN2_Bem.TabIndex = 3
        '
        'tx_QN2_Bez
        '
        Me.tx_QN2_Bez.Location = New System.Drawing.Point(33, 55)
        Me.tx_QN2_Bez.Name = "tx_QN2_Bez"
        Me.tx_QN2_Bez.Size = New System.Drawing.Size(128, 20)
        Me.tx_QN2_Bez.TabIndex = 2
        '
        'lbl_QN2_Bem
        '
        Me.lbl_QN2_Bem.AutoSize = True
        Me.lbl_QN2_Bem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_QN2_Bem.Location = New System.Drawing.Point(28, 71)
        Me.lbl_QN2_Bem.Name = "lbl_QN2_Bem"
        Me.lbl_QN2_Bem.Size = New System.Drawing.Size(63, 15)
        Me.lbl_QN2_Bem.TabIndex = 1
        Me.lbl_QN2_Bem.Text = "Bemerkung"
        '
        'lbl_QN2_Bez
        '
        Me.lbl_QN2_Bez.AutoSize = True
        Me.lbl_QN2_Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_QN2_Bez.Location = New System.Drawing.Point(26, 35)
        Me.lbl_QN2_Bez.Name = "lbl_QN2_Bez"
        Me.lbl_QN2_Bez.Size = New System.Drawing.Size(71, 15)
        Me.lbl_QN2_Bez.TabIndex = 0
        Me.lbl_QN2_Bez.Text = "Bezeichnung"
        '
        'gbx_QNeu1
        '
        Me.gbx_QNeu1.Controls.Add(Me.tx_QN1_Kurz)
        Me.gbx_QNeu1.Controls.Add(Me.tx_QN1_Bez)
        Me.gbx_QNeu1.Controls.Add(Me.lbl_QN1_Kurz)
        Me.gbx_QNeu1.Controls.Add(Me.lbl_QN1_Bez)
        Me.gbx_QNeu1.Location = New System.Drawing.Point(60, 362)
        Me.gbx_QNeu1.Name = "gbx_QNeu1"
        Me.gbx_QNeu1.Size = New System.Drawing.Size(210, 107)
        Me.gbx_QNeu1.TabIndex = 6
        Me.gbx_QNeu1.TabStop = False
        Me.gbx_QNeu1.Text = "Neuanlage Stufe 1"
        '
        'tx_QN1_Kurz
        '
        Me.tx_QN1_Kurz.Location = New System.Drawing.Point(25, 86)
        Me.tx_QN1_Kurz.Name = "tx_QN1_Kurz"
        Me.tx_QN1_Kurz.Size = New System.Drawing.Size(70, 20)
        Me.tx_QN1_Kurz.TabIndex = 3
        '
        'tx_QN1_Bez
        '
        Me.tx_QN1_Bez.Location = New System.Drawing.Point(21, 49)
        Me.tx_QN1_Bez.Name = "tx_QN1_Bez"
        Me.tx_QN1_Bez.Size = New System.Drawing.Size(108, 20)
        Me.tx_QN1_Bez.TabIndex = 2
        '
        'lbl_QN1_Kurz
        '
        Me.lbl_QN1_Kurz.AutoSize = True
        Me.lbl_QN1_Kurz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_QN1_Kurz.Location = New System.Drawing.Point(17, 66)
        Me.lbl_QN1_Kurz.Name = "lbl_QN1_Kurz"
        Me.lbl_QN1_Kurz.Size = New System.Drawing.Size(38, 15)
        Me.lbl_QN1_Kurz.TabIndex = 1
        Me.lbl_QN1_Kurz.Text = "Kürzel"
        '
        'lbl_QN1_Bez
        '
        Me.lbl_QN1_Bez.AutoSize = True
        Me.lbl_QN1_Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_QN1_Bez.Location = New System.Drawing.Point(12, 27)
        Me.lbl_QN1_Bez.Name = "lbl_QN1_Bez"
        Me.lbl_QN1_Bez.Size = New System.Drawing.Size(71, 15)
        Me.lbl_QN1_Bez.TabIndex = 0
        Me.lbl_QN1_Bez.Text = "Bezeichnung"
        '
        'lbl_t33_Head
        '
        Me.lbl_t33_Head.AutoSize = True
        Me.lbl_t33_Head.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_t33_Head.Location = New System.Drawing.Point(550, 29)
        Me.lbl_t33_Head.Name = "lbl_t33_Head"
        Me.lbl_t33_Head.Size = New System.Drawing.Size(145, 15)
        Me.lbl_t33_Head.TabIndex = 5
        Me.lbl_t33_Head.Text = "Quelle Stufe 3 (Kirchenbuch)"
        '
        'lbl_t32_Head
        '
        Me.lbl_t32_Head.AutoSize = True
        Me.lbl_t32_Head.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_t32_Head.Location = New System.Drawing.Point(304, 29)
        Me.lbl_t32_Head.Name = "lbl_t32_Head"
        Me.lbl_t32_Head.Size = New System.Drawing.Size(139, 15)
        Me.lbl_t32_Head.TabIndex = 4
        Me.lbl_t32_Head.Text = "Quelle Stufe 2 (Ort/Gruppe)"
        '
        'lbl_t31_Head
        '
        Me.lbl_t31_Head.AutoSize = True
        Me.lbl_t31_Head.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_t31_Head.Location = New System.Drawing.Point(62, 29)
        Me.lbl_t31_Head.Name = "lbl_t31_Head"
        Me.lbl_t31_Head.Size = New System.Drawing.Size(110, 15)
        Me.lbl_t31_Head.TabIndex = 3
        Me.lbl_t31_Head.Text = "Quelle Stufe 1 (Basis)"
        '
        'lbx_t33
        '
        Me.lbx_t33.FormattingEnabled = True
        Me.lbx_t33.Location = New System.Drawing.Point(550, 55)
        Me.lbx_t33.Name = "lbx_t33"
        Me.lbx_t33.Size = New System.Drawing.Size(182, 264)
        Me.lbx_t33.TabIndex = 2
        '
        'lbx_t32
        '
        Me.lbx_t32.FormattingEnabled = True
        Me.lbx_t32.Location = New System.Drawing.Point(304, 47)
        Me.lbx_t32.Name = "lbx_t32"
        Me.lbx_t32.Size = New System.Drawing.Size(209, 264)
        Me.lbx_t32.TabIndex = 1
        '
        'tb_3x_Einzel
        '
        Me.tb_3x_Einzel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_3x_Einzel.Controls.Add(Me.lbl_3x_QTyp)
        Me.tb_3x_Einzel.Controls.Add(Me.lbl_3x_Neu)
        Me.tb_3x_Einzel.Controls.Add(Me.lbl_3x_Event)
        Me.tb_3x_Einzel.Controls.Add(Me.tx_3x_Bem)
        Me.tb_3x_Einzel.Controls.Add(Me.lbl_3x_Bem)
        Me.tb_3x_Einzel.Controls.Add(Me.tx_3x_Datum)
        Me.tb_3x_Einzel.Controls.Add(Me.lbl_3x_Datum)
        Me.tb_3x_Einzel.Controls.Add(Me.tx_3x_Detail)
        Me.tb_3x_Einzel.Controls.Add(Me.lbl_3x_Detail)
        Me.tb_3x_Einzel.Controls.Add(Me.lbl_Head33)
        Me.tb_3x_Einzel.Controls.Add(Me.lbl_Head32)
        Me.tb_3x_Einzel.Controls.Add(Me.lbl_Head31)
        Me.tb_3x_Einzel.Controls.Add(Me.lbx_E33)
        Me.tb_3x_Einzel.Controls.Add(Me.lbx_E32)
        Me.tb_3x_Einzel.Controls.Add(Me.lbx_E31)
        Me.tb_3x_Einzel.Location = New System.Drawing.Point(4, 22)
        Me.tb_3x_Einzel.Name = "tb_3x_Einzel"
        Me.tb_3x_Einzel.Size = New System.Drawing.Size(956, 504)
        Me.tb_3x_Einzel.TabIndex = 2
        Me.tb_3x_Einzel.Text = "Einzelanlage"
        Me.tb_3x_Einzel.UseVisualStyleBackColor = True
        '
        'lbl_3x_QTyp
        '
        Me.lbl_3x_QTyp.AutoSize = True
        Me.lbl_3x_QTyp.BackColor = System.Drawing.Color.SandyBrown
        Me.lbl_3x_QTyp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_3x_QTyp.Location = New System.Drawing.Point(586, 322)
        Me.lbl_3x_QTyp.Name = "lbl_3x_QTyp"
        Me.lbl_3x_QTyp.Size = New System.Drawing.Size(27, 15)
        Me.lbl_3x_QTyp.TabIndex = 20
        Me.lbl_3x_QTyp.Text = "Typ"
        '
        'lbl_3x_Neu
        '
        Me.lbl_3x_Neu.AutoSize = True
        Me.lbl_3x_Neu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_3x_Neu.Location = New System.Drawing.Point(225, 435)
        Me.lbl_3x_Neu.Name = "lbl_3x_Neu"
        Me.lbl_3x_Neu.Size = New System.Drawing.Size(29, 15)
        Me.lbl_3x_Neu.TabIndex = 19
        Me.lbl_3x_Neu.Text = "Neu"
        '
        'lbl_3x_Event
        '
        Me.lbl_3x_Event.AutoSize = True
        Me.lbl_3x_Event.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_3x_Event.Location = New System.Drawing.Point(62, 435)
        Me.lbl_3x_Event.Name = "lbl_3x_Event"
        Me.lbl_3x_Event.Size = New System.Drawing.Size(21, 15)
        Me.lbl_3x_Event.TabIndex = 18
        Me.lbl_3x_Event.Text = "Alt"
        '
        'tx_3x_Bem
        '
        Me.tx_3x_Bem.Location = New System.Drawing.Point(225, 356)
        Me.tx_3x_Bem.Name = "tx_3x_Bem"
        Me.tx_3x_Bem.Size = New System.Drawing.Size(261, 20)
        Me.tx_3x_Bem.TabIndex = 17
        '
        'lbl_3x_Bem
        '
        Me.lbl_3x_Bem.AutoSize = True
        Me.lbl_3x_Bem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_3x_Bem.Location = New System.Drawing.Point(149, 354)
        Me.lbl_3x_Bem.Name = "lbl_3x_Bem"
        Me.lbl_3x_Bem.Size = New System.Drawing.Size(63, 15)
        Me.lbl_3x_Bem.TabIndex = 16
        Me.lbl_3x_Bem.Text = "Bemerkung"
        '
        'tx_3x_Datum
        '
        Me.tx_3x_Datum.Location = New System.Drawing.Point(211, 305)
        Me.tx_3x_Datum.Name = "tx_3x_Datum"
        Me.tx_3x_Datum.Size = New System.Drawing.Size(95, 20)
        Me.tx_3x_Datum.TabIndex = 15
        '
        'lbl_3x_Datum
        '
        Me.lbl_3x_Datum.AutoSize = True
        Me.lbl_3x_Datum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_3x_Datum.Location = New System.Drawing.Point(148, 304)
        Me.lbl_3x_Datum.Name = "lbl_3x_Datum"
        Me.lbl_3x_Datum.Size = New System.Drawing.Size(40, 15)
        Me.lbl_3x_Datum.TabIndex = 14
        Me.lbl_3x_Datum.Text = "Datum"
        '
        'tx_3x_Detail
        '
        Me.tx_3x_Detail.Location = New System.Drawing.Point(222, 256)
        Me.tx_3x_Detail.Name = "tx_3x_Detail"
        Me.tx_3x_Detail.Size = New System.Drawing.Size(292, 20)
        Me.tx_3x_Detail.TabIndex = 13
        '
        'lbl_3x_Detail
        '
        Me.lbl_3x_Detail.AutoSize = True
        Me.lbl_3x_Detail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_3x_Detail.Location = New System.Drawing.Point(147, 256)
        Me.lbl_3x_Detail.Name = "lbl_3x_Detail"
        Me.lbl_3x_Detail.Size = New System.Drawing.Size(66, 15)
        Me.lbl_3x_Detail.TabIndex = 12
        Me.lbl_3x_Detail.Text = "Ausprägung"
        '
        'lbl_Head33
        '
        Me.lbl_Head33.AutoSize = True
        Me.lbl_Head33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Head33.Location = New System.Drawing.Point(634, 29)
        Me.lbl_Head33.Name = "lbl_Head33"
        Me.lbl_Head33.Size = New System.Drawing.Size(99, 15)
        Me.lbl_Head33.TabIndex = 11
        Me.lbl_Head33.Text = "Quelle Stufe 3 (KB)"
        '
        'lbl_Head32
        '
        Me.lbl_Head32.AutoSize = True
        Me.lbl_Head32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Head32.Location = New System.Drawing.Point(388, 29)
        Me.lbl_Head32.Name = "lbl_Head32"
        Me.lbl_Head32.Size = New System.Drawing.Size(99, 15)
        Me.lbl_Head32.TabIndex = 10
        Me.lbl_Head32.Text = "Quelle Stufe 2 (Ort)"
        '
        'lbl_Head31
        '
        Me.lbl_Head31.AutoSize = True
        Me.lbl_Head31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Head31.Location = New System.Drawing.Point(146, 29)
        Me.lbl_Head31.Name = "lbl_Head31"
        Me.lbl_Head31.Size = New System.Drawing.Size(103, 15)
        Me.lbl_Head31.TabIndex = 9
        Me.lbl_Head31.Text = "Quelle Stufe 1 (Typ)"
        '
        'lbx_E33
        '
        Me.lbx_E33.FormattingEnabled = True
        Me.lbx_E33.Location = New System.Drawing.Point(634, 55)
        Me.lbx_E33.Name = "lbx_E33"
        Me.lbx_E33.Size = New System.Drawing.Size(182, 147)
        Me.lbx_E33.TabIndex = 8
        '
        'lbx_E32
        '
        Me.lbx_E32.FormattingEnabled = True
        Me.lbx_E32.Location = New System.Drawing.Point(388, 53)
        Me.lbx_E32.Name = "lbx_E32"
        Me.lbx_E32.Size = New System.Drawing.Size(209, 147)
        Me.lbx_E32.TabIndex = 7
        '
        'lbx_E31
        '
        Me.lbx_E31.FormattingEnabled = True
        Me.lbx_E31.Location = New System.Drawing.Point(141, 53)
        Me.lbx_E31.Name = "lbx_E31"
        Me.lbx_E31.Size = New System.Drawing.Size(213, 147)
        Me.lbx_E31.TabIndex = 6
        '
        'bt_Q_OK
        '
        Me.bt_Q_OK.Location = New System.Drawing.Point(44, 598)
        Me.bt_Q_OK.Name = "bt_Q_OK"
        Me.bt_Q_OK.Size = New System.Drawing.Size(41, 24)
        Me.bt_Q_OK.TabIndex = 1
        Me.bt_Q_OK.Text = "OK"
        Me.bt_Q_OK.UseVisualStyleBackColor = True
        '
        'bt_Q_Cancel
        '
        Me.bt_Q_Cancel.Location = New System.Drawing.Point(111, 598)
        Me.bt_Q_Cancel.Name = "bt_Q_Cancel"
        Me.bt_Q_Cancel.Size = New System.Drawing.Size(36, 23)
        Me.bt_Q_Cancel.TabIndex = 2
        Me.bt_Q_Cancel.Text = "Cancel"
        Me.bt_Q_Cancel.UseVisualStyleBackColor = True
        '
        'bt_Q_Del
        '
        Me.bt_Q_Del.Location = New System.Drawing.Point(174, 599)
        Me.bt_Q_Del.Name = "bt_Q_Del"
        Me.bt_Q_Del.Size = New System.Drawing.Size(36, 23)
        Me.bt_Q_Del.TabIndex = 3
        Me.bt_Q_Del.Text = "Löschen"
        Me.bt_Q_Del.UseVisualStyleBackColor = True
        '
        'GalvaTor_Quelle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1031, 740)
        Me.Controls.Add(Me.bt_Q_Del)
        Me.Controls.Add(Me.bt_Q_Cancel)
        Me.Controls.Add(Me.bt_Q_OK)
        Me.Controls.Add(Me.tb_Quelle)
        Me.Name = "GalvaTor_Quelle"
        Me.Text = "GalvaTor_Quelle"
        Me.tb_Quelle.ResumeLayout(False)
        Me.tb_3x_Neu.ResumeLayout(False)
        Me.tb_3x_Neu.PerformLayout()
        CType(Me.dgv_OrtName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_3x_Quelle.ResumeLayout(False)
        Me.tb_3x_Quelle.PerformLayout()
        CType(Me.dgv_Q1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_QNeu3.ResumeLayout(False)
        Me.gbx_QNeu3.PerformLayout()
        Me.gbx_QNeu2.ResumeLayout(False)
        Me.gbx_QNeu2.PerformLayout()
        Me.gbx_QNeu1.ResumeLayout(False)
        Me.gbx_QNeu1.PerformLayout()
        Me.tb_3x_Einzel.ResumeLayout(False)
        Me.tb_3x_Einzel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tb_Quelle As System.Windows.Forms.TabControl
    Friend WithEvents tb_3x_Neu As System.Windows.Forms.TabPage
    Friend WithEvents lbl_t33_Detail As System.Windows.Forms.Label
    Friend WithEvents lbl_t32_Bez As System.Windows.Forms.Label
    Friend WithEvents cbx_t31_Bez As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_t31_Bez As System.Windows.Forms.Label
    Friend WithEvents tb_3x_Quelle As System.Windows.Forms.TabPage
    Friend WithEvents cbx_t33_Detail As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_t32_Ort As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_t33_Head As System.Windows.Forms.Label
    Friend WithEvents lbl_t32_Head As System.Windows.Forms.Label
    Friend WithEvents lbl_t31_Head As System.Windows.Forms.Label
    Friend WithEvents lbx_t33 As System.Windows.Forms.ListBox
    Friend WithEvents lbx_t32 As System.Windows.Forms.ListBox
    Friend WithEvents bt_Q_OK As System.Windows.Forms.Button
    Friend WithEvents bt_Q_Cancel As System.Windows.Forms.Button
    Friend WithEvents tb_3x_Einzel As System.Windows.Forms.TabPage
    Friend WithEvents tx_3x_Bem As System.Windows.Forms.TextBox
    Friend WithEvents lbl_3x_Bem As System.Windows.Forms.Label
    Friend WithEvents tx_3x_Datum As System.Windows.Forms.TextBox
    Friend WithEvents lbl_3x_Datum As System.Windows.Forms.Label
    Friend WithEvents tx_3x_Detail As System.Windows.Forms.TextBox
    Friend WithEvents lbl_3x_Detail As System.Windows.Forms.Label
    Friend WithEvents lbl_Head33 As System.Windows.Forms.Label
    Friend WithEvents lbl_Head32 As System.Windows.Forms.Label
    Friend WithEvents lbl_Head31 As System.Windows.Forms.Label
    Friend WithEvents lbx_E33 As System.Windows.Forms.ListBox
    Friend WithEvents lbx_E32 As System.Windows.Forms.ListBox
    Friend WithEvents lbx_E31 As System.Windows.Forms.ListBox
    Friend WithEvents lbl_3x_Event As System.Windows.Forms.Label
    Friend WithEvents lbl_3x_Neu As System.Windows.Forms.Label
    Friend WithEvents lbl_3x_QTyp As System.Windows.Forms.Label
    Friend WithEvents bt_Q_Del As System.Windows.Forms.Button
    Friend WithEvents gbx_QNeu3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_QN3_Bem As System.Windows.Forms.Label
    Friend WithEvents lbl_QN3_Bez As System.Windows.Forms.Label
    Friend WithEvents gbx_QNeu2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_QN2_Bem As System.Windows.Forms.Label
    Friend WithEvents lbl_QN2_Bez As System.Windows.Forms.Label
    Friend WithEvents gbx_QNeu1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_QN1_Kurz As System.Windows.Forms.Label
    Friend WithEvents lbl_QN1_Bez As System.Windows.Forms.Label
    Friend WithEvents tx_QN3_Bem As System.Windows.Forms.TextBox
    Friend WithEvents tx_QN3_Bez As System.Windows.Forms.TextBox
    Friend WithEvents tx_QN2_Bem As System.Windows.Forms.TextBox
    Friend WithEvents tx_QN2_Bez As System.Windows.Forms.TextBox
    Friend WithEvents tx_QN1_Kurz As System.Windows.Forms.TextBox
    Friend WithEvents tx_QN1_Bez As System.Windows.Forms.TextBox
    Friend WithEvents dgv_OrtName As System.Windows.Forms.DataGridView
    Friend WithEvents bt_QGo As System.Windows.Forms.Button
    Friend WithEvents DGV_ON1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_ON2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_ON3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_ON4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_ON5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_ON6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bt_QEnd As System.Windows.Forms.Button
    Friend WithEvents dgv_Q1 As System.Windows.Forms.DataGridView
    Friend WithEvents dgv_Q1_Bez As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_Q1_Kurz As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
