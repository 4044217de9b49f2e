<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GalvaTor_Para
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
        Me.tb_Para = New System.Windows.Forms.TabControl()
        Me.tb_Para_Basis = New System.Windows.Forms.TabPage()
        Me.lbl_201_Info = New System.Windows.Forms.Label()
        Me.tb_Para_DatArt = New System.Windows.Forms.TabPage()
        Me.dgv_Datum = New System.Windows.Forms.DataGridView()
        Me.col0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tb_Para_Alter = New System.Windows.Forms.TabPage()
        Me.tx_202_Zeuge_Max = New System.Windows.Forms.TextBox()
        Me.tx_202_Zeuge_Min = New System.Windows.Forms.TextBox()
        Me.tx_202_Pate_Max = New System.Windows.Forms.TextBox()
        Me.tx_202_Pate_Min = New System.Windows.Forms.TextBox()
        Me.tx_202_Ehe_Max = New System.Windows.Forms.TextBox()
        Me.tx_202_Ehe_Min = New System.Windows.Forms.TextBox()
        Me.tx_202_Mutter_Max = New System.Windows.Forms.TextBox()
        Me.tx_202_Mutter_Min = New System.Windows.Forms.TextBox()
        Me.tx_202_Vater_Max = New System.Windows.Forms.TextBox()
        Me.tx_202_Vater_Min = New System.Windows.Forms.TextBox()
        Me.lbl_202_Pate_Min = New System.Windows.Forms.Label()
        Me.lbl_202_Pate_Max = New System.Windows.Forms.Label()
        Me.lbl_202_Zeuge_Min = New System.Windows.Forms.Label()
        Me.lbl_202_Zeuge_Max = New System.Windows.Forms.Label()
        Me.lbl_202_Ehe_Max = New System.Windows.Forms.Label()
        Me.lbl_202_Ehe_Min = New System.Windows.Forms.Label()
        Me.lbl_202_Mutter_Max = New System.Windows.Forms.Label()
        Me.lbl_202_Vater_Max = New System.Windows.Forms.Label()
        Me.lbl_202_Mutter_Min = New System.Windows.Forms.Label()
        Me.lbl_202_Vater_Min = New System.Windows.Forms.Label()
        Me.lbl_202_Header = New System.Windows.Forms.Label()
        Me.tb_Para_Konf = New System.Windows.Forms.TabPage()
        Me.dgv_Konf = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col203_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_203_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_203_3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tb_Para_Namen = New System.Windows.Forms.TabPage()
        Me.dgv_Name = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_Name_N1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_Name_N2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_Name_N3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_Name_N4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tb_Para_Vornamen = New System.Windows.Forms.TabPage()
        Me.dgv_Vorname = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_VN3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tb_Para_Beruf = New System.Windows.Forms.TabPage()
        Me.dgv_Beruf = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tb_Para_Orte = New System.Windows.Forms.TabPage()
        Me.dgv_Ort = New System.Windows.Forms.DataGridView()
        Me.col_205_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_205_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_205_3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_205_4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anzahl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GebOrt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StOrt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaufOrt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Firmung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Beerd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Standesamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Kirche = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tb_Para_Tod = New System.Windows.Forms.TabPage()
        Me.dgv_Tod = New System.Windows.Forms.DataGridView()
        Me.tb_Para_Start = New System.Windows.Forms.TabPage()
        Me.tx_DokPfad = New System.Windows.Forms.TextBox()
        Me.lbl_DokPfad = New System.Windows.Forms.Label()
        Me.tx_201_Z3 = New System.Windows.Forms.TextBox()
        Me.lbl_201_Z3 = New System.Windows.Forms.Label()
        Me.tx_201_Z2 = New System.Windows.Forms.TextBox()
        Me.bt_201_Cancel = New System.Windows.Forms.Button()
        Me.bt_201_OK = New System.Windows.Forms.Button()
        Me.bt_201_Return = New System.Windows.Forms.Button()
        Me.grp_Ort_Neu = New System.Windows.Forms.GroupBox()
        Me.lbl_201_Lfdnr1 = New System.Windows.Forms.Label()
        Me.lbl_201_LfdNr = New System.Windows.Forms.Label()
        Me.tx_201_Z1 = New System.Windows.Forms.TextBox()
        Me.lbl_201_Z1 = New System.Windows.Forms.Label()
        Me.lbl_201_Z2 = New System.Windows.Forms.Label()
        Me.bt_201_Neu = New System.Windows.Forms.Button()
        Me.bt_201_kpl = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tb_Para.SuspendLayout()
        Me.tb_Para_Basis.SuspendLayout()
        Me.tb_Para_DatArt.SuspendLayout()
        CType(Me.dgv_Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_Para_Alter.SuspendLayout()
        Me.tb_Para_Konf.SuspendLayout()
        CType(Me.dgv_Konf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_Para_Namen.SuspendLayout()
        CType(Me.dgv_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_Para_Vornamen.SuspendLayout()
        CType(Me.dgv_Vorname, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_Para_Beruf.SuspendLayout()
        CType(Me.dgv_Beruf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_Para_Orte.SuspendLayout()
        CType(Me.dgv_Ort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_Para_Tod.SuspendLayout()
        CType(Me.dgv_Tod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_Para_Start.SuspendLayout()
        Me.grp_Ort_Neu.SuspendLayout()
        Me.SuspendLayout()
        '
        'tb_Para
        '
        Me.tb_Para.Controls.Add(Me.tb_Para_Basis)
        Me.tb_Para.Controls.Add(Me.tb_Para_DatArt)
        Me.tb_Para.Controls.Add(Me.tb_Para_Alter)
        Me.tb_Para.Controls.Add(Me.tb_Para_Konf)
        Me.tb_Para.Controls.Add(Me.tb_Para_Namen)
        Me.tb_Para.Controls.Add(Me.tb_Para_Vornamen)
        Me.tb_Para.Controls.Add(Me.tb_Para_Beruf)
        Me.tb_Para.Controls.Add(Me.tb_Para_Orte)
        Me.tb_Para.Controls.Add(Me.tb_Para_Tod)
        Me.tb_Para.Controls.Add(Me.tb_Para_Start)
        Me.tb_Para.Location = New System.Drawing.Point(12, 12)
        Me.tb_Para.Name = "tb_Para"
        Me.tb_Para.SelectedIndex = 0
        Me.tb_Para.Size = New System.Drawing.Size(953, 413)
        Me.tb_Para.TabIndex = 0
        '
        'tb_Para_Basis
        '
        Me.tb_Para_Basis.Controls.Add(Me.lbl_201_Info)
        Me.tb_Para_Basis.Location = New System.Drawing.Point(4, 22)
        Me.tb_Para_Basis.Name = "tb_Para_Basis"
        Me.tb_Para_Basis.Size = New System.Drawing.Size(945, 387)
        Me.tb_Para_Basis.TabIndex = 9
        Me.tb_Para_Basis.Text = "Basis"
        Me.tb_Para_Basis.UseVisualStyleBackColor = True
        '
        'lbl_201_Info
        '
        Me.lbl_201_Info.AutoSize = True
        Me.lbl_201_Info.Location = New System.Drawing.Point(95, 47)
        Me.lbl_201_Info.Name = "lbl_201_Info"
        Me.lbl_201_Info.Size = New System.Drawing.Size(39, 13)
        Me.lbl_201_Info.TabIndex = 0
        Me.lbl_201_Info.Text = "Label1"
        Me.lbl_201_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tb_Para_DatArt
        '
        Me.tb_Para_DatArt.Controls.Add(Me.dgv_Datum)
        Me.tb_Para_DatArt.Location = New System.Drawing.Point(4, 22)
        Me.tb_Para_DatArt.Name = "tb_Para_DatArt"
        Me.tb_Para_DatArt.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_Para_DatArt.Size = New System.Drawing.Size(945, 387)
        Me.tb_Para_DatArt.TabIndex = 0
        Me.tb_Para_DatArt.Text = "Datumsarten"
        Me.tb_Para_DatArt.UseVisualStyleBackColor = True
        '
        'dgv_Datum
        '
        Me.dgv_Datum.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Datum.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col0, Me.col1, Me.col2})
        Me.dgv_Datum.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv_Datum.Location = New System.Drawing.Point(278, 58)
        Me.dgv_Datum.Name = "dgv_Datum"
        Me.dgv_Datum.Size = New System.Drawing.Size(316, 232)
        Me.dgv_Datum.TabIndex = 0
        '
        'col0
        '
        Me.col0.HeaderText = "ID"
        Me.col0.Name = "col0"
        Me.col0.Visible = False
        Me.col0.Width = 43
        '
        'col1
        '
        Me.col1.HeaderText = "lfd.Nr"
        Me.col1.Name = "col1"
        Me.col1.Width = 57
        '
        'col2
        '
        Me.col2.HeaderText = "Text"
        Me.col2.Name = "col2"
        Me.col2.Width = 53
        '
        'tb_Para_Alter
        '
        Me.tb_Para_Alter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb_Para_Alter.Controls.Add(Me.tx_202_Zeuge_Max)
        Me.tb_Para_Alter.Controls.Add(Me.tx_202_Zeuge_Min)
        Me.tb_Para_Alter.Controls.Add(Me.tx_202_Pate_Max)
        Me.tb_Para_Alter.Controls.Add(Me.tx_202_Pate_Min)
        Me.tb_Para_Alter.Controls.Add(Me.tx_202_Ehe_Max)
        Me.tb_Para_Alter.Controls.Add(Me.tx_202_Ehe_Min)
        Me.tb_Para_Alter.Controls.Add(Me.tx_202_Mutter_Max)
        Me.tb_Para_Alter.Controls.Add(Me.tx_202_Mutter_Min)
        Me.tb_Para_Alter.Controls.Add(Me.tx_202_Vater_Max)
        Me.tb_Para_Alter.Controls.Add(Me.tx_202_Vater_Min)
        Me.tb_Para_Alter.Controls.Add(Me.lbl_202_Pate_Min)
        Me.tb_Para_Alter.Controls.Add(Me.lbl_202_Pate_Max)
        Me.tb_Para_Alter.Controls.Add(Me.lbl_202_Zeuge_Min)
        Me.tb_Para_Alter.Controls.Add(Me.lbl_202_Zeuge_Max)
        Me.tb_Para_Alter.Controls.Add(Me.lbl_202_Ehe_Max)
        Me.tb_Para_Alter.Controls.Add(Me.lbl_202_Ehe_Min)
        Me.tb_Para_Alter.Controls.Add(Me.lbl_202_Mutter_Max)
        Me.tb_Para_Alter.Controls.Add(Me.lbl_202_Vater_Max)
        Me.tb_Para_Alter.Controls.Add(Me.lbl_202_Mutter_Min)
        Me.tb_Para_Alter.Controls.Add(Me.lbl_202_Vater_Min)
        Me.tb_Para_Alter.Controls.Add(Me.lbl_202_Header)
        Me.tb_Para_Alter.Location = New System.Drawing.Point(4, 22)
        Me.tb_Para_Alter.Name = "tb_Para_Alter"
        Me.tb_Para_Alter.Size = New System.Drawing.Size(945, 387)
        Me.tb_Para_Alter.TabIndex = 5
        Me.tb_Para_Alter.Text = "Altersgrenzen"
        Me.tb_Para_Alter.UseVisualStyleBackColor = True
        '
        'tx_202_Zeuge_Max
        '
        Me.tx_202_Zeuge_Max.Location = New System.Drawing.Point(138, 343)
        Me.tx_202_Zeuge_Max.Name = "tx_202_Zeuge_Max"
        Me.tx_202_Zeuge_Max.Size = New System.Drawing.Size(120, 20)
        Me.tx_202_Zeuge_Max.TabIndex = 21
        '
        'tx_202_Zeuge_Min
        '
        Me.tx_202_Zeuge_Min.Location = New System.Drawing.Point(138, 323)
        Me.tx_202_Zeuge_Min.Name = "tx_202_Zeuge_Min"
        Me.tx_202_Zeuge_Min.Size = New System.Drawing.Size(120, 20)
        Me.tx_202_Zeuge_Min.TabIndex = 20
        '
        'tx_202_Pate_Max
        '
        Me.tx_202_Pate_Max.Location = New System.Drawing.Point(138, 289)
        Me.tx_202_Pate_Max.Name = "tx_202_Pate_Max"
        Me.tx_202_Pate_Max.Size = New System.Drawing.Size(120, 20)
        Me.tx_202_Pate_Max.TabIndex = 19
        '
        'tx_202_Pate_Min
        '
        Me.tx_202_Pate_Min.Location = New System.Drawing.Point(138, 264)
        Me.tx_202_Pate_Min.Name = "tx_202_Pate_Min"
        Me.tx_202_Pate_Min.Size = New System.Drawing.Size(120, 20)
        Me.tx_202_Pate_Min.TabIndex = 18
        '
        'tx_202_Ehe_Max
        '
        Me.tx_202_Ehe_Max.Location = New System.Drawing.Point(138, 234)
        Me.tx_202_Ehe_Max.Name = "tx_202_Ehe_Max"
        Me.tx_202_Ehe_Max.Size = New System.Drawing.Size(120, 20)
        Me.tx_202_Ehe_Max.TabIndex = 17
        '
        'tx_202_Ehe_Min
        '
        Me.tx_202_Ehe_Min.Location = New System.Drawing.Point(138, 205)
        Me.tx_202_Ehe_Min.Name = "tx_202_Ehe_Min"
        Me.tx_202_Ehe_Min.Size = New System.Drawing.Size(120, 20)
        Me.tx_202_Ehe_Min.TabIndex = 16
        '
        'tx_202_Mutter_Max
        '
        Me.tx_202_Mutter_Max.Location = New System.Drawing.Point(138, 166)
        Me.tx_202_Mutter_Max.Name = "tx_202_Mutter_Max"
        Me.tx_202_Mutter_Max.Size = New System.Drawing.Size(120, 20)
        Me.tx_202_Mutter_Max.TabIndex = 15
        '
        'tx_202_Mutter_Min
        '
        Me.tx_202_Mutter_Min.Location = New System.Drawing.Point(138, 141)
        Me.tx_202_Mutter_Min.Name = "tx_202_Mutter_Min"
        Me.tx_202_Mutter_Min.Size = New System.Drawing.Size(120, 20)
        Me.tx_202_Mutter_Min.TabIndex = 14
        '
        'tx_202_Vater_Max
        '
        Me.tx_202_Vater_Max.Location = New System.Drawing.Point(138, 89)
        Me.tx_202_Vater_Max.Name = "tx_202_Vater_Max"
        Me.tx_202_Vater_Max.Size = New System.Drawing.Size(120, 20)
        Me.tx_202_Vater_Max.TabIndex = 13
        '
        'tx_202_Vater_Min
        '
        Me.tx_202_Vater_Min.Location = New System.Drawing.Point(138, 65)
        Me.tx_202_Vater_Min.Name = "tx_202_Vater_Min"
        Me.tx_202_Vater_Min.Size = New System.Drawing.Size(120, 20)
        Me.tx_202_Vater_Min.TabIndex = 12
        '
        'lbl_202_Pate_Min
        '
        Me.lbl_202_Pate_Min.AutoSize = True
        Me.lbl_202_Pate_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_202_Pate_Min.Location = New System.Drawing.Point(28, 264)
        Me.lbl_202_Pate_Min.Name = "lbl_202_Pate_Min"
        Me.lbl_202_Pate_Min.Size = New System.Drawing.Size(80, 15)
        Me.lbl_202_Pate_Min.TabIndex = 10
        Me.lbl_202_Pate_Min.Text = "Mind.alter Pate"
        '
        'lbl_202_Pate_Max
        '
        Me.lbl_202_Pate_Max.AutoSize = True
        Me.lbl_202_Pate_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_202_Pate_Max.Location = New System.Drawing.Point(28, 289)
        Me.lbl_202_Pate_Max.Name = "lbl_202_Pate_Max"
        Me.lbl_202_Pate_Max.Size = New System.Drawing.Size(77, 15)
        Me.lbl_202_Pate_Max.TabIndex = 9
        Me.lbl_202_Pate_Max.Text = "Max.alter Pate"
        '
        'lbl_202_Zeuge_Min
        '
        Me.lbl_202_Zeuge_Min.AutoSize = True
        Me.lbl_202_Zeuge_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_202_Zeuge_Min.Location = New System.Drawing.Point(28, 328)
        Me.lbl_202_Zeuge_Min.Name = "lbl_202_Zeuge_Min"
        Me.lbl_202_Zeuge_Min.Size = New System.Drawing.Size(89, 15)
        Me.lbl_202_Zeuge_Min.TabIndex = 8
        Me.lbl_202_Zeuge_Min.Text = "Mind.alter Zeuge"
        '
        'lbl_202_Zeuge_Max
        '
        Me.lbl_202_Zeuge_Max.AutoSize = True
        Me.lbl_202_Zeuge_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_202_Zeuge_Max.Location = New System.Drawing.Point(31, 343)
        Me.lbl_202_Zeuge_Max.Name = "lbl_202_Zeuge_Max"
        Me.lbl_202_Zeuge_Max.Size = New System.Drawing.Size(86, 15)
        Me.lbl_202_Zeuge_Max.TabIndex = 7
        Me.lbl_202_Zeuge_Max.Text = "Max.alter Zeuge"
        '
        'lbl_202_Ehe_Max
        '
        Me.lbl_202_Ehe_Max.AutoSize = True
        Me.lbl_202_Ehe_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_202_Ehe_Max.Location = New System.Drawing.Point(28, 234)
        Me.lbl_202_Ehe_Max.Name = "lbl_202_Ehe_Max"
        Me.lbl_202_Ehe_Max.Size = New System.Drawing.Size(74, 15)
        Me.lbl_202_Ehe_Max.TabIndex = 6
        Me.lbl_202_Ehe_Max.Text = "Max.alter Ehe"
        '
        'lbl_202_Ehe_Min
        '
        Me.lbl_202_Ehe_Min.AutoSize = True
        Me.lbl_202_Ehe_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_202_Ehe_Min.Location = New System.Drawing.Point(28, 210)
        Me.lbl_202_Ehe_Min.Name = "lbl_202_Ehe_Min"
        Me.lbl_202_Ehe_Min.Size = New System.Drawing.Size(77, 15)
        Me.lbl_202_Ehe_Min.TabIndex = 5
        Me.lbl_202_Ehe_Min.Text = "Mind.alter Ehe"
        '
        'lbl_202_Mutter_Max
        '
        Me.lbl_202_Mutter_Max.AutoSize = True
        Me.lbl_202_Mutter_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_202_Mutter_Max.Location = New System.Drawing.Point(28, 171)
        Me.lbl_202_Mutter_Max.Name = "lbl_202_Mutter_Max"
        Me.lbl_202_Mutter_Max.Size = New System.Drawing.Size(85, 15)
        Me.lbl_202_Mutter_Max.TabIndex = 4
        Me.lbl_202_Mutter_Max.Text = "Max.alter Mutter"
        '
        'lbl_202_Vater_Max
        '
        Me.lbl_202_Vater_Max.AutoSize = True
        Me.lbl_202_Vater_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_202_Vater_Max.Location = New System.Drawing.Point(28, 94)
        Me.lbl_202_Vater_Max.Name = "lbl_202_Vater_Max"
        Me.lbl_202_Vater_Max.Size = New System.Drawing.Size(80, 15)
        Me.lbl_202_Vater_Max.TabIndex = 3
        Me.lbl_202_Vater_Max.Text = "Max.alter Vater"
        '
        'lbl_202_Mutter_Min
        '
        Me.lbl_202_Mutter_Min.AutoSize = True
        Me.lbl_202_Mutter_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_202_Mutter_Min.Location = New System.Drawing.Point(28, 144)
        Me.lbl_202_Mutter_Min.Name = "lbl_202_Mutter_Min"
        Me.lbl_202_Mutter_Min.Size = New System.Drawing.Size(88, 15)
        Me.lbl_202_Mutter_Min.TabIndex = 2
        Me.lbl_202_Mutter_Min.Text = "Mind.alter Mutter"
        '
        'lbl_202_Vater_Min
        '
        Me.lbl_202_Vater_Min.AutoSize = True
        Me.lbl_202_Vater_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_202_Vater_Min.Location = New System.Drawing.Point(28, 70)
        Me.lbl_202_Vater_Min.Name = "lbl_202_Vater_Min"
        Me.lbl_202_Vater_Min.Size = New System.Drawing.Size(83, 15)
        Me.lbl_202_Vater_Min.TabIndex = 1
        Me.lbl_202_Vater_Min.Text = "Mind.alter Vater"
        '
        'lbl_202_Header
        '
        Me.lbl_202_Header.AutoSize = True
        Me.lbl_202_Header.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_202_Header.Location = New System.Drawing.Point(28, 22)
        Me.lbl_202_Header.Name = "lbl_202_Header"
        Me.lbl_202_Header.Size = New System.Drawing.Size(73, 15)
        Me.lbl_202_Header.TabIndex = 0
        Me.lbl_202_Header.Text = "Altersgrenzen"
        '
        'tb_Para_Konf
        '
        Me.tb_Para_Konf.Controls.Add(Me.dgv_Konf)
        Me.tb_Para_Konf.Location = New System.Drawing.Point(4, 22)
        Me.tb_Para_Konf.Name = "tb_Para_Konf"
        Me.tb_Para_Konf.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_Para_Konf.Size = New System.Drawing.Size(945, 387)
        Me.tb_Para_Konf.TabIndex = 1
        Me.tb_Para_Konf.Text = "Konfessionen"
        Me.tb_Para_Konf.UseVisualStyleBackColor = True
        '
        'dgv_Konf
        '
        Me.dgv_Konf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Konf.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.col203_1, Me.col_203_2, Me.col_203_3})
        Me.dgv_Konf.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv_Konf.Location = New System.Drawing.Point(242, 88)
        Me.dgv_Konf.Name = "dgv_Konf"
        Me.dgv_Konf.Size = New System.Drawing.Size(316, 232)
        Me.dgv_Konf.TabIndex = 9
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 43
        '
        'col203_1
        '
        Me.col203_1.HeaderText = "lfd.Nr"
        Me.col203_1.Name = "col203_1"
        Me.col203_1.Width = 57
        '
        'col_203_2
        '
        Me.col_203_2.HeaderText = "Kurzbez."
        Me.col_203_2.Name = "col_203_2"
        Me.col_203_2.Width = 73
        '
        'col_203_3
        '
        Me.col_203_3.HeaderText = "Text"
        Me.col_203_3.Name = "col_203_3"
        Me.col_203_3.Width = 53
        '
        'tb_Para_Namen
        '
        Me.tb_Para_Namen.Controls.Add(Me.dgv_Name)
        Me.tb_Para_Namen.Location = New System.Drawing.Point(4, 22)
        Me.tb_Para_Namen.Name = "tb_Para_Namen"
        Me.tb_Para_Namen.Size = New System.Drawing.Size(945, 387)
        Me.tb_Para_Namen.TabIndex = 6
        Me.tb_Para_Namen.Text = "Namen"
        Me.tb_Para_Namen.UseVisualStyleBackColor = True
        '
        'dgv_Name
        '
        Me.dgv_Name.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Name.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.dgv_Name_N1, Me.dgv_Name_N2, Me.dgv_Name_N3, Me.dgv_Name_N4})
        Me.dgv_Name.Location = New System.Drawing.Point(282, 148)
        Me.dgv_Name.Name = "dgv_Name"
        Me.dgv_Name.Size = New System.Drawing.Size(316, 232)
        Me.dgv_Name.TabIndex = 21
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "lfd.Nr"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Namen"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'dgv_Name_N1
        '
        Me.dgv_Name_N1.HeaderText = "Anz Name"
        Me.dgv_Name_N1.Name = "dgv_Name_N1"
        '
        'dgv_Name_N2
        '
        Me.dgv_Name_N2.HeaderText = "Anz GebName"
        Me.dgv_Name_N2.Name = "dgv_Name_N2"
        '
        'dgv_Name_N3
        '
        Me.dgv_Name_N3.HeaderText = "Anz Namenszusatz"
        Me.dgv_Name_N3.Name = "dgv_Name_N3"
        '
        'dgv_Name_N4
        '
        Me.dgv_Name_N4.HeaderText = "Anzahl Rufname"
        Me.dgv_Name_N4.Name = "dgv_Name_N4"
        '
        'tb_Para_Vornamen
        '
        Me.tb_Para_Vornamen.Controls.Add(Me.dgv_Vorname)
        Me.tb_Para_Vornamen.Location = New System.Drawing.Point(4, 22)
        Me.tb_Para_Vornamen.Name = "tb_Para_Vornamen"
        Me.tb_Para_Vornamen.Size = New System.Drawing.Size(945, 387)
        Me.tb_Para_Vornamen.TabIndex = 7
        Me.tb_Para_Vornamen.Text = "Vornamen"
        Me.tb_Para_Vornamen.UseVisualStyleBackColor = True
        '
        'dgv_Vorname
        '
        Me.dgv_Vorname.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Vorname.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.dgv_VN3})
        Me.dgv_Vorname.Location = New System.Drawing.Point(282, 148)
        Me.dgv_Vorname.Name = "dgv_Vorname"
        Me.dgv_Vorname.Size = New System.Drawing.Size(316, 232)
        Me.dgv_Vorname.TabIndex = 21
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "lfd.Nr"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Vornamen"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'dgv_VN3
        '
        Me.dgv_VN3.HeaderText = "Anzahl"
        Me.dgv_VN3.Name = "dgv_VN3"
        '
        'tb_Para_Beruf
        '
        Me.tb_Para_Beruf.Controls.Add(Me.dgv_Beruf)
        Me.tb_Para_Beruf.Location = New System.Drawing.Point(4, 22)
        Me.tb_Para_Beruf.Name = "tb_Para_Beruf"
        Me.tb_Para_Beruf.Size = New System.Drawing.Size(945, 387)
        Me.tb_Para_Beruf.TabIndex = 2
        Me.tb_Para_Beruf.Text = "Berufe"
        Me.tb_Para_Beruf.UseVisualStyleBackColor = True
        '
        'dgv_Beruf
        '
        Me.dgv_Beruf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Beruf.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.dgv_Beruf.Location = New System.Drawing.Point(277, 69)
        Me.dgv_Beruf.Name = "dgv_Beruf"
        Me.dgv_Beruf.Size = New System.Drawing.Size(316, 232)
        Me.dgv_Beruf.TabIndex = 35
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "lfd.Nr"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Berufe"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'tb_Para_Orte
        '
        Me.tb_Para_Orte.Controls.Add(Me.dgv_Ort)
        Me.tb_Para_Orte.Location = New System.Drawing.Point(4, 22)
        Me.tb_Para_Orte.Name = "tb_Para_Orte"
        Me.tb_Para_Orte.Size = New System.Drawing.Size(945, 387)
        Me.tb_Para_Orte.TabIndex = 3
        Me.tb_Para_Orte.Text = "Orte"
        Me.tb_Para_Orte.UseVisualStyleBackColor = True
        '
        'dgv_Ort
        '
        Me.dgv_Ort.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Ort.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_205_1, Me.col_205_2, Me.col_205_3, Me.col_205_4, Me.Anzahl, Me.GebOrt, Me.StOrt, Me.TaufOrt, Me.Firmung, Me.Beerd, Me.Standesamt, Me.Kirche})
        Me.dgv_Ort.Location = New System.Drawing.Point(31, 35)
        Me.dgv_Ort.Name = "dgv_Ort"
        Me.dgv_Ort.Size = New System.Drawing.Size(896, 326)
        Me.dgv_Ort.TabIndex = 20
        '
        'col_205_1
        '
        Me.col_205_1.HeaderText = "lfd.Nr"
        Me.col_205_1.Name = "col_205_1"
        '
        'col_205_2
        '
        Me.col_205_2.HeaderText = "Ort1"
        Me.col_205_2.Name = "col_205_2"
        '
        'col_205_3
        '
        Me.col_205_3.HeaderText = "Ort2"
        Me.col_205_3.Name = "col_205_3"
        '
        'col_205_4
        '
        Me.col_205_4.HeaderText = "Ort3"
        Me.col_205_4.Name = "col_205_4"
        '
        'Anzahl
        '
        Me.Anzahl.HeaderText = "Anzahl"
        Me.Anzahl.Name = "Anzahl"
        '
        'GebOrt
        '
        Me.GebOrt.HeaderText = "GebOrt"
        Me.GebOrt.Name = "GebOrt"
        '
        'StOrt
        '
        Me.StOrt.HeaderText = "St.Ort"
        Me.StOrt.Name = "StOrt"
        '
        'TaufOrt
        '
        Me.TaufOrt.HeaderText = "Taufe"
        Me.TaufOrt.Name = "TaufOrt"
        '
        'Firmung
        '
        Me.Firmung.HeaderText = "Firmung"
        Me.Firmung.Name = "Firmung"
        '
        'Beerd
        '
        Me.Beerd.HeaderText = "Beerd"
        Me.Beerd.Name = "Beerd"
        '
        'Standesamt
        '
        Me.Standesamt.HeaderText = "Standesamt"
        Me.Standesamt.Name = "Standesamt"
        '
        'Kirche
        '
        Me.Kirche.HeaderText = "Kirche"
        Me.Kirche.Name = "Kirche"
        '
        'tb_Para_Tod
        '
        Me.tb_Para_Tod.Controls.Add(Me.dgv_Tod)
        Me.tb_Para_Tod.Location = New System.Drawing.Point(4, 22)
        Me.tb_Para_Tod.Name = "tb_Para_Tod"
        Me.tb_Para_Tod.Size = New System.Drawing.Size(945, 387)
        Me.tb_Para_Tod.TabIndex = 8
        Me.tb_Para_Tod.Text = "Todesursache"
        Me.tb_Para_Tod.UseVisualStyleBackColor = True
        '
        'dgv_Tod
        '
        Me.dgv_Tod.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Tod.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.Column1})
        Me.dgv_Tod.Location = New System.Drawing.Point(282, 148)
        Me.dgv_Tod.Name = "dgv_Tod"
        Me.dgv_Tod.Size = New System.Drawing.Size(316, 232)
        Me.dgv_Tod.TabIndex = 21
        '
        'tb_Para_Start
        '
        Me.tb_Para_Start.AllowDrop = True
        Me.tb_Para_Start.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tb_Para_Start.Controls.Add(Me.tx_DokPfad)
        Me.tb_Para_Start.Controls.Add(Me.lbl_DokPfad)
        Me.tb_Para_Start.Location = New System.Drawing.Point(4, 22)
        Me.tb_Para_Start.Name = "tb_Para_Start"
        Me.tb_Para_Start.Size = New System.Drawing.Size(945, 387)
        Me.tb_Para_Start.TabIndex = 4
        Me.tb_Para_Start.Text = "Pfad"
        Me.tb_Para_Start.UseVisualStyleBackColor = True
        '
        'tx_DokPfad
        '
        Me.tx_DokPfad.Location = New System.Drawing.Point(117, 29)
        Me.tx_DokPfad.Name = "tx_DokPfad"
        Me.tx_DokPfad.Size = New System.Drawing.Size(439, 20)
        Me.tx_DokPfad.TabIndex = 1
        '
        'lbl_DokPfad
        '
        Me.lbl_DokPfad.AutoSize = True
        Me.lbl_DokPfad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_DokPfad.Location = New System.Drawing.Point(23, 29)
        Me.lbl_DokPfad.Name = "lbl_DokPfad"
        Me.lbl_DokPfad.Size = New System.Drawing.Size(91, 15)
        Me.lbl_DokPfad.TabIndex = 0
        Me.lbl_DokPfad.Text = "Dokumentenpfad"
        '
        'tx_201_Z3
        '
        Me.tx_201_Z3.Location = New System.Drawing.Point(48, 61)
        Me.tx_201_Z3.Name = "tx_201_Z3"
        Me.tx_201_Z3.Size = New System.Drawing.Size(60, 20)
        Me.tx_201_Z3.TabIndex = 32
        '
        'lbl_201_Z3
        '
        Me.lbl_201_Z3.AutoSize = True
        Me.lbl_201_Z3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_201_Z3.Location = New System.Drawing.Point(16, 61)
        Me.lbl_201_Z3.Name = "lbl_201_Z3"
        Me.lbl_201_Z3.Size = New System.Drawing.Size(32, 15)
        Me.lbl_201_Z3.TabIndex = 31
        Me.lbl_201_Z3.Text = "Ort 3"
        '
        'tx_201_Z2
        '
        Me.tx_201_Z2.Location = New System.Drawing.Point(48, 46)
        Me.tx_201_Z2.Name = "tx_201_Z2"
        Me.tx_201_Z2.Size = New System.Drawing.Size(60, 20)
        Me.tx_201_Z2.TabIndex = 30
        '
        'bt_201_Cancel
        '
        Me.bt_201_Cancel.Image = My.Resources.Resources._109_AllAnnotations_Error_32x32_72
        Me.bt_201_Cancel.Location = New System.Drawing.Point(352, 555)
        Me.bt_201_Cancel.Name = "bt_201_Cancel"
        Me.bt_201_Cancel.Size = New System.Drawing.Size(40, 40)
        Me.bt_201_Cancel.TabIndex = 6
        Me.bt_201_Cancel.UseVisualStyleBackColor = True
        '
        'bt_201_OK
        '
        Me.bt_201_OK.Image = My.Resources.Resources._109_AllAnnotations_Default_32x32_72
        Me.bt_201_OK.Location = New System.Drawing.Point(296, 555)
        Me.bt_201_OK.Name = "bt_201_OK"
        Me.bt_201_OK.Size = New System.Drawing.Size(40, 40)
        Me.bt_201_OK.TabIndex = 5
        Me.bt_201_OK.UseVisualStyleBackColor = True
        '
        'bt_201_Return
        '
        Me.bt_201_Return.Image = My.Resources.Resources._Return
        Me.bt_201_Return.Location = New System.Drawing.Point(250, 555)
        Me.bt_201_Return.Name = "bt_201_Return"
        Me.bt_201_Return.Size = New System.Drawing.Size(40, 40)
        Me.bt_201_Return.TabIndex = 7
        Me.bt_201_Return.UseVisualStyleBackColor = True
        '
        'grp_Ort_Neu
        '
        Me.grp_Ort_Neu.Controls.Add(Me.lbl_201_Lfdnr1)
        Me.grp_Ort_Neu.Controls.Add(Me.tx_201_Z3)
        Me.grp_Ort_Neu.Controls.Add(Me.lbl_201_LfdNr)
        Me.grp_Ort_Neu.Controls.Add(Me.tx_201_Z2)
        Me.grp_Ort_Neu.Controls.Add(Me.lbl_201_Z3)
        Me.grp_Ort_Neu.Controls.Add(Me.tx_201_Z1)
        Me.grp_Ort_Neu.Controls.Add(Me.lbl_201_Z1)
        Me.grp_Ort_Neu.Controls.Add(Me.lbl_201_Z2)
        Me.grp_Ort_Neu.Location = New System.Drawing.Point(16, 436)
        Me.grp_Ort_Neu.Name = "grp_Ort_Neu"
        Me.grp_Ort_Neu.Size = New System.Drawing.Size(510, 100)
        Me.grp_Ort_Neu.TabIndex = 2
        Me.grp_Ort_Neu.TabStop = False
        Me.grp_Ort_Neu.Text = "Neuanlage"
        '
        'lbl_201_Lfdnr1
        '
        Me.lbl_201_Lfdnr1.AutoSize = True
        Me.lbl_201_Lfdnr1.Location = New System.Drawing.Point(55, 20)
        Me.lbl_201_Lfdnr1.Name = "lbl_201_Lfdnr1"
        Me.lbl_201_Lfdnr1.Size = New System.Drawing.Size(39, 13)
        Me.lbl_201_Lfdnr1.TabIndex = 33
        Me.lbl_201_Lfdnr1.Text = "Label1"
        '
        'lbl_201_LfdNr
        '
        Me.lbl_201_LfdNr.AutoSize = True
        Me.lbl_201_LfdNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_201_LfdNr.Location = New System.Drawing.Point(16, 16)
        Me.lbl_201_LfdNr.Name = "lbl_201_LfdNr"
        Me.lbl_201_LfdNr.Size = New System.Drawing.Size(35, 15)
        Me.lbl_201_LfdNr.TabIndex = 21
        Me.lbl_201_LfdNr.Text = "LfdNr"
        '
        'tx_201_Z1
        '
        Me.tx_201_Z1.Location = New System.Drawing.Point(48, 31)
        Me.tx_201_Z1.Name = "tx_201_Z1"
        Me.tx_201_Z1.Size = New System.Drawing.Size(60, 20)
        Me.tx_201_Z1.TabIndex = 28
        '
        'lbl_201_Z1
        '
        Me.lbl_201_Z1.AutoSize = True
        Me.lbl_201_Z1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_201_Z1.Location = New System.Drawing.Point(16, 31)
        Me.lbl_201_Z1.Name = "lbl_201_Z1"
        Me.lbl_201_Z1.Size = New System.Drawing.Size(32, 15)
        Me.lbl_201_Z1.TabIndex = 22
        Me.lbl_201_Z1.Text = "Ort 1"
        '
        'lbl_201_Z2
        '
        Me.lbl_201_Z2.AutoSize = True
        Me.lbl_201_Z2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_201_Z2.Location = New System.Drawing.Point(16, 46)
        Me.lbl_201_Z2.Name = "lbl_201_Z2"
        Me.lbl_201_Z2.Size = New System.Drawing.Size(32, 15)
        Me.lbl_201_Z2.TabIndex = 29
        Me.lbl_201_Z2.Text = "Ort 2"
        '
        'bt_201_Neu
        '
        Me.bt_201_Neu.Image = My.Resources.Resources.Neuanlage
        Me.bt_201_Neu.Location = New System.Drawing.Point(436, 572)
        Me.bt_201_Neu.Name = "bt_201_Neu"
        Me.bt_201_Neu.Size = New System.Drawing.Size(40, 23)
        Me.bt_201_Neu.TabIndex = 8
        Me.bt_201_Neu.Text = "Neu"
        Me.bt_201_Neu.UseVisualStyleBackColor = True
        '
        'bt_201_kpl
        '
        Me.bt_201_kpl.Image = My.Resources.Resources.NM_Reload
        Me.bt_201_kpl.Location = New System.Drawing.Point(566, 582)
        Me.bt_201_kpl.Name = "bt_201_kpl"
        Me.bt_201_kpl.Size = New System.Drawing.Size(34, 23)
        Me.bt_201_kpl.TabIndex = 9
        Me.bt_201_kpl.Text = "KPL"
        Me.bt_201_kpl.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "lfd.Nr"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Todesursache"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Anzahl"
        Me.Column1.Name = "Column1"
        '
        'GalvaTor_Para
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(977, 636)
        Me.Controls.Add(Me.bt_201_kpl)
        Me.Controls.Add(Me.bt_201_Neu)
        Me.Controls.Add(Me.grp_Ort_Neu)
        Me.Controls.Add(Me.bt_201_Return)
        Me.Controls.Add(Me.tb_Para)
        Me.Controls.Add(Me.bt_201_OK)
        Me.Controls.Add(Me.bt_201_Cancel)
        Me.Name = "GalvaTor_Para"
        Me.Text = "GalvaTor_Para"
        Me.tb_Para.ResumeLayout(False)
        Me.tb_Para_Basis.ResumeLayout(False)
        Me.tb_Para_Basis.PerformLayout()
        Me.tb_Para_DatArt.ResumeLayout(False)
        CType(Me.dgv_Datum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_Para_Alter.ResumeLayout(False)
        Me.tb_Para_Alter.PerformLayout()
        Me.tb_Para_Konf.ResumeLayout(False)
        CType(Me.dgv_Konf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_Para_Namen.ResumeLayout(False)
        CType(Me.dgv_Name, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_Para_Vornamen.ResumeLayout(False)
        CType(Me.dgv_Vorname, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_Para_Beruf.ResumeLayout(False)
        CType(Me.dgv_Beruf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_Para_Orte.ResumeLayout(False)
        CType(Me.dgv_Ort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_Para_Tod.ResumeLayout(False)
        CType(Me.dgv_Tod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_Para_Start.ResumeLayout(False)
        Me.tb_Para_Start.PerformLayout()
        Me.grp_Ort_Neu.ResumeLayout(False)
        Me.grp_Ort_Neu.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tb_Para As TabControl
    Friend WithEvents tb_Para_DatArt As TabPage
    Friend WithEvents tb_Para_Konf As TabPage
    Friend WithEvents tb_Para_Beruf As TabPage
    Friend WithEvents tb_Para_Orte As TabPage
    Friend WithEvents dgv_Datum As DataGridView
    Friend WithEvents bt_201_Cancel As Button
    Friend WithEvents bt_201_OK As Button
    Friend WithEvents tb_Para_Start As TabPage
    Friend WithEvents tb_Para_Alter As TabPage
    Friend WithEvents lbl_202_Vater_Min As Label
    Friend WithEvents lbl_202_Header As Label
    Friend WithEvents lbl_202_Pate_Min As Label
    Friend WithEvents lbl_202_Pate_Max As Label
    Friend WithEvents lbl_202_Zeuge_Min As Label
    Friend WithEvents lbl_202_Zeuge_Max As Label
    Friend WithEvents lbl_202_Ehe_Max As Label
    Friend WithEvents lbl_202_Ehe_Min As Label
    Friend WithEvents lbl_202_Mutter_Max As Label
    Friend WithEvents lbl_202_Vater_Max As Label
    Friend WithEvents lbl_202_Mutter_Min As Label
    Friend WithEvents tx_202_Zeuge_Max As TextBox
    Friend WithEvents tx_202_Zeuge_Min As TextBox
    Friend WithEvents tx_202_Pate_Max As TextBox
    Friend WithEvents tx_202_Pate_Min As TextBox
    Friend WithEvents tx_202_Ehe_Max As TextBox
    Friend WithEvents tx_202_Ehe_Min As TextBox
    Friend WithEvents tx_202_Mutter_Max As TextBox
    Friend WithEvents tx_202_Mutter_Min As TextBox
    Friend WithEvents tx_202_Vater_Max As TextBox
    Friend WithEvents tx_202_Vater_Min As TextBox
    Friend WithEvents dgv_Konf As DataGridView
    Friend WithEvents tx_201_Z3 As TextBox
    Friend WithEvents lbl_201_Z3 As Label
    Friend WithEvents tx_201_Z2 As TextBox
    Friend WithEvents dgv_Ort As DataGridView
    Friend WithEvents tb_Para_Namen As TabPage
    Friend WithEvents tb_Para_Vornamen As TabPage
    Friend WithEvents tb_Para_Tod As TabPage
    Friend WithEvents dgv_Name As DataGridView
    Friend WithEvents dgv_Vorname As DataGridView
    Friend WithEvents dgv_Tod As DataGridView
    Friend WithEvents dgv_Beruf As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents tx_DokPfad As TextBox
    Friend WithEvents lbl_DokPfad As Label
    Friend WithEvents bt_201_Return As Button
    Friend WithEvents grp_Ort_Neu As GroupBox
    Friend WithEvents lbl_201_LfdNr As Label
    Friend WithEvents tx_201_Z1 As TextBox
    Friend WithEvents lbl_201_Z1 As Label
    Friend WithEvents lbl_201_Z2 As Label
    Friend WithEvents bt_201_Neu As Button
    Friend WithEvents bt_201_kpl As Button
    Friend WithEvents tb_Para_Basis As TabPage
    Friend WithEvents lbl_201_Info As Label
    Friend WithEvents col_205_1 As DataGridViewTextBoxColumn
    Friend WithEvents col_205_2 As DataGridViewTextBoxColumn
    Friend WithEvents col_205_3 As DataGridViewTextBoxColumn
    Friend WithEvents col_205_4 As DataGridViewTextBoxColumn
    Friend WithEvents Anzahl As DataGridViewTextBoxColumn
    Friend WithEvents GebOrt As DataGridViewTextBoxColumn
    Friend WithEvents StOrt As DataGridViewTextBoxColumn
    Friend WithEvents TaufOrt As DataGridViewTextBoxColumn
    Friend WithEvents Firmung As DataGridViewTextBoxColumn
    Friend WithEvents Beerd As DataGridViewTextBoxColumn
    Friend WithEvents Standesamt As DataGridViewTextBoxColumn
    Friend WithEvents Kirche As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents col203_1 As DataGridViewTextBoxColumn
    Friend WithEvents col_203_2 As DataGridViewTextBoxColumn
    Friend WithEvents col_203_3 As DataGridViewTextBoxColumn
    Friend WithEvents col0 As DataGridViewTextBoxColumn
    Friend WithEvents col1 As DataGridViewTextBoxColumn
    Friend WithEvents col2 As DataGridViewTextBoxColumn
    Friend WithEvents lbl_201_Lfdnr1 As Label
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents dgv_Name_N1 As DataGridViewTextBoxColumn
    Friend WithEvents dgv_Name_N2 As DataGridViewTextBoxColumn
    Friend WithEvents dgv_Name_N3 As DataGridViewTextBoxColumn
    Friend WithEvents dgv_Name_N4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents dgv_VN3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
End Class
