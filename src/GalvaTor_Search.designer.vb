<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GalvaTor_Search
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.lbl_90_Header = New System.Windows.Forms.Label()
        Me.gbx_90_01 = New System.Windows.Forms.GroupBox()
        Me.bt_91_Sort = New System.Windows.Forms.Button()
        Me.bt_91_Print = New System.Windows.Forms.Button()
        Me.bt_91_Neu = New System.Windows.Forms.Button()
        Me.tx_91_SOrt_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_SOrt_von = New System.Windows.Forms.TextBox()
        Me.tx_91_GOrt_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_GOrt_von = New System.Windows.Forms.TextBox()
        Me.lbl_91_SOrt_bis = New System.Windows.Forms.Label()
        Me.lbl_91_SOrt_von = New System.Windows.Forms.Label()
        Me.lbl_91_GOrt_bis = New System.Windows.Forms.Label()
        Me.lbl_91_GOrt_von = New System.Windows.Forms.Label()
        Me.bt_91_Cancel = New System.Windows.Forms.Button()
        Me.bt_91_Go = New System.Windows.Forms.Button()
        Me.tx_91_SDat_TT_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_SDat_JJ_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_SDat_P2_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_GDat_JJ_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_SDat_MM_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_SDat_P2_von = New System.Windows.Forms.TextBox()
        Me.tx_91_SDat_P1_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_GDat_MM_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_SDat_P1_von = New System.Windows.Forms.TextBox()
        Me.tx_91_SDat_TT_von = New System.Windows.Forms.TextBox()
        Me.tx_91_GDat_P1_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_SDat_JJ_von = New System.Windows.Forms.TextBox()
        Me.tx_91_SDat_MM_von = New System.Windows.Forms.TextBox()
        Me.tx_91_GDat_TT_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_GDat_P2_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_GDat_JJ_von = New System.Windows.Forms.TextBox()
        Me.tx_91_GDat_P2_von = New System.Windows.Forms.TextBox()
        Me.tx_91_GDat_MM_von = New System.Windows.Forms.TextBox()
        Me.tx_91_GDat_P1_von = New System.Windows.Forms.TextBox()
        Me.tx_91_GDat_TT_von = New System.Windows.Forms.TextBox()
        Me.tx_91_Geschlecht = New System.Windows.Forms.TextBox()
        Me.tx_91_SDat_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_SDat_von = New System.Windows.Forms.TextBox()
        Me.tx_91_GDat_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_GDat_von = New System.Windows.Forms.TextBox()
        Me.tx_91_Vorname_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_Vorname_von = New System.Windows.Forms.TextBox()
        Me.tx_91_Name_bis = New System.Windows.Forms.TextBox()
        Me.tx_91_Name_von = New System.Windows.Forms.TextBox()
        Me.lbl_91_SDat_bis = New System.Windows.Forms.Label()
        Me.lbl_91_GDat_bis = New System.Windows.Forms.Label()
        Me.lbl_91_Vorname_bis = New System.Windows.Forms.Label()
        Me.lbl_91_Name_bis = New System.Windows.Forms.Label()
        Me.lbl_91_SDat_von = New System.Windows.Forms.Label()
        Me.lbl_91_GDat_von = New System.Windows.Forms.Label()
        Me.lbl_91_Geschl = New System.Windows.Forms.Label()
        Me.lbl_91_Vorname_von = New System.Windows.Forms.Label()
        Me.lbl_91_Name_von = New System.Windows.Forms.Label()
        Me.dgv_91_Tab = New System.Windows.Forms.DataGridView()
        Me.col1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrintDialogS = New System.Windows.Forms.PrintDialog()
        Me.gbx_90_01.SuspendLayout()
        CType(Me.dgv_91_Tab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'lbl_90_Header
        '
        Me.lbl_90_Header.AutoSize = True
        Me.lbl_90_Header.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_90_Header.Location = New System.Drawing.Point(18, 12)
        Me.lbl_90_Header.Name = "lbl_90_Header"
        Me.lbl_90_Header.Size = New System.Drawing.Size(65, 15)
        Me.lbl_90_Header.TabIndex = 0
        Me.lbl_90_Header.Text = "Suchmaske"
        '
        'gbx_90_01
        '
        Me.gbx_90_01.Controls.Add(Me.bt_91_Sort)
        Me.gbx_90_01.Controls.Add(Me.bt_91_Print)
        Me.gbx_90_01.Controls.Add(Me.bt_91_Neu)
        Me.gbx_90_01.Controls.Add(Me.tx_91_SOrt_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_SOrt_von)
        Me.gbx_90_01.Controls.Add(Me.tx_91_GOrt_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_GOrt_von)
        Me.gbx_90_01.Controls.Add(Me.lbl_91_SOrt_bis)
        Me.gbx_90_01.Controls.Add(Me.lbl_91_SOrt_von)
        Me.gbx_90_01.Controls.Add(Me.lbl_91_GOrt_bis)
        Me.gbx_90_01.Controls.Add(Me.lbl_91_GOrt_von)
        Me.gbx_90_01.Controls.Add(Me.bt_91_Cancel)
        Me.gbx_90_01.Controls.Add(Me.bt_91_Go)
        Me.gbx_90_01.Controls.Add(Me.tx_91_SDat_TT_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_SDat_JJ_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_SDat_P2_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_GDat_JJ_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_SDat_MM_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_SDat_P2_von)
        Me.gbx_90_01.Controls.Add(Me.tx_91_SDat_P1_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_GDat_MM_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_SDat_P1_von)
        Me.gbx_90_01.Controls.Add(Me.tx_91_SDat_TT_von)
        Me.gbx_90_01.Controls.Add(Me.tx_91_GDat_P1_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_SDat_JJ_von)
        Me.gbx_90_01.Controls.Add(Me.tx_91_SDat_MM_von)
        Me.gbx_90_01.Controls.Add(Me.tx_91_GDat_TT_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_GDat_P2_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_GDat_JJ_von)
        Me.gbx_90_01.Controls.Add(Me.tx_91_GDat_P2_von)
        Me.gbx_90_01.Controls.Add(Me.tx_91_GDat_MM_von)
        Me.gbx_90_01.Controls.Add(Me.tx_91_GDat_P1_von)
        Me.gbx_90_01.Controls.Add(Me.tx_91_GDat_TT_von)
        Me.gbx_90_01.Controls.Add(Me.tx_91_Geschlecht)
        Me.gbx_90_01.Controls.Add(Me.tx_91_SDat_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_SDat_von)
        Me.gbx_90_01.Controls.Add(Me.tx_91_GDat_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_GDat_von)
        Me.gbx_90_01.Controls.Add(Me.tx_91_Vorname_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_Vorname_von)
        Me.gbx_90_01.Controls.Add(Me.tx_91_Name_bis)
        Me.gbx_90_01.Controls.Add(Me.tx_91_Name_von)
        Me.gbx_90_01.Controls.Add(Me.lbl_91_SDat_bis)
        Me.gbx_90_01.Controls.Add(Me.lbl_91_GDat_bis)
        Me.gbx_90_01.Controls.Add(Me.lbl_91_Vorname_bis)
        Me.gbx_90_01.Controls.Add(Me.lbl_91_Name_bis)
        Me.gbx_90_01.Controls.Add(Me.lbl_91_SDat_von)
        Me.gbx_90_01.Controls.Add(Me.lbl_91_GDat_von)
        Me.gbx_90_01.Controls.Add(Me.lbl_91_Geschl)
        Me.gbx_90_01.Controls.Add(Me.lbl_91_Vorname_von)
        Me.gbx_90_01.Controls.Add(Me.lbl_91_Name_von)
        Me.gbx_90_01.Location = New System.Drawing.Point(32, 53)
        Me.gbx_90_01.Name = "gbx_90_01"
        Me.gbx_90_01.Size = New System.Drawing.Size(807, 207)
        Me.gbx_90_01.TabIndex = 1
        Me.gbx_90_01.TabStop = False
        Me.gbx_90_01.Text = "Suchkriterien"
        '
        'bt_91_Sort
        '
        Me.bt_91_Sort.Location = New System.Drawing.Point(746, 60)
        Me.bt_91_Sort.Name = "bt_91_Sort"
        Me.bt_91_Sort.Size = New System.Drawing.Size(46, 42)
        Me.bt_91_Sort.TabIndex = 51
        Me.bt_91_Sort.Text = "Sortierfolge"
        Me.bt_91_Sort.UseVisualStyleBackColor = True
        '
        'bt_91_Print
        '
        Me.bt_91_Print.Location = New System.Drawing.Point(732, 120)
        Me.bt_91_Print.Name = "bt_91_Print"
        Me.bt_91_Print.Size = New System.Drawing.Size(41, 24)
        Me.bt_91_Print.TabIndex = 50
        Me.bt_91_Print.Text = "Drucken"
        Me.bt_91_Print.UseVisualStyleBackColor = True
        '
        'bt_91_Neu
        '
        Me.bt_91_Neu.Location = New System.Drawing.Point(732, 22)
        Me.bt_91_Neu.Name = "bt_91_Neu"
        Me.bt_91_Neu.Size = New System.Drawing.Size(42, 24)
        Me.bt_91_Neu.TabIndex = 49
        Me.bt_91_Neu.Text = "Neu"
        Me.bt_91_Neu.UseVisualStyleBackColor = True
        '
        'tx_91_SOrt_bis
        '
        Me.tx_91_SOrt_bis.Location = New System.Drawing.Point(418, 174)
        Me.tx_91_SOrt_bis.Name = "tx_91_SOrt_bis"
        Me.tx_91_SOrt_bis.Size = New System.Drawing.Size(203, 20)
        Me.tx_91_SOrt_bis.TabIndex = 48
        '
        'tx_91_SOrt_von
        '
        Me.tx_91_SOrt_von.Location = New System.Drawing.Point(89, 174)
        Me.tx_91_SOrt_von.Name = "tx_91_SOrt_von"
        Me.tx_91_SOrt_von.Size = New System.Drawing.Size(203, 20)
        Me.tx_91_SOrt_von.TabIndex = 47
        '
        'tx_91_GOrt_bis
        '
        Me.tx_91_GOrt_bis.Location = New System.Drawing.Point(418, 151)
        Me.tx_91_GOrt_bis.Name = "tx_91_GOrt_bis"
        Me.tx_91_GOrt_bis.Size = New System.Drawing.Size(203, 20)
        Me.tx_91_GOrt_bis.TabIndex = 46
        '
        'tx_91_GOrt_von
        '
        Me.tx_91_GOrt_von.Location = New System.Drawing.Point(91, 148)
        Me.tx_91_GOrt_von.Name = "tx_91_GOrt_von"
        Me.tx_91_GOrt_von.Size = New System.Drawing.Size(203, 20)
        Me.tx_91_GOrt_von.TabIndex = 45
        '
        'lbl_91_SOrt_bis
        '
        Me.lbl_91_SOrt_bis.AutoSize = True
        Me.lbl_91_SOrt_bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_91_SOrt_bis.Location = New System.Drawing.Point(344, 166)
        Me.lbl_91_SOrt_bis.Name = "lbl_91_SOrt_bis"
        Me.lbl_91_SOrt_bis.Size = New System.Drawing.Size(68, 15)
        Me.lbl_91_SOrt_bis.TabIndex = 44
        Me.lbl_91_SOrt_bis.Text = "Sterbeort bis"
        '
        'lbl_91_SOrt_von
        '
        Me.lbl_91_SOrt_von.AutoSize = True
        Me.lbl_91_SOrt_von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_91_SOrt_von.Location = New System.Drawing.Point(10, 174)
        Me.lbl_91_SOrt_von.Name = "lbl_91_SOrt_von"
        Me.lbl_91_SOrt_von.Size = New System.Drawing.Size(73, 15)
        Me.lbl_91_SOrt_von.TabIndex = 43
        Me.lbl_91_SOrt_von.Text = "Sterbeort von"
        '
        'lbl_91_GOrt_bis
        '
        Me.lbl_91_GOrt_bis.AutoSize = True
        Me.lbl_91_GOrt_bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_91_GOrt_bis.Location = New System.Drawing.Point(344, 151)
        Me.lbl_91_GOrt_bis.Name = "lbl_91_GOrt_bis"
        Me.lbl_91_GOrt_bis.Size = New System.Drawing.Size(62, 15)
        Me.lbl_91_GOrt_bis.TabIndex = 42
        Me.lbl_91_GOrt_bis.Text = "Geb.Ort bis"
        '
        'lbl_91_GOrt_von
        '
        Me.lbl_91_GOrt_von.AutoSize = True
        Me.lbl_91_GOrt_von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_91_GOrt_von.Location = New System.Drawing.Point(6, 151)
        Me.lbl_91_GOrt_von.Name = "lbl_91_GOrt_von"
        Me.lbl_91_GOrt_von.Size = New System.Drawing.Size(67, 15)
        Me.lbl_91_GOrt_von.TabIndex = 41
        Me.lbl_91_GOrt_von.Text = "Geb.Ort von"
        '
        'bt_91_Cancel
        '
        Me.bt_91_Cancel.Location = New System.Drawing.Point(750, 168)
        Me.bt_91_Cancel.Name = "bt_91_Cancel"
        Me.bt_91_Cancel.Size = New System.Drawing.Size(42, 24)
        Me.bt_91_Cancel.TabIndex = 40
        Me.bt_91_Cancel.Text = "Abbruch"
        Me.bt_91_Cancel.UseVisualStyleBackColor = True
        '
        'bt_91_Go
        '
        Me.bt_91_Go.Location = New System.Drawing.Point(680, 168)
        Me.bt_91_Go.Name = "bt_91_Go"
        Me.bt_91_Go.Size = New System.Drawing.Size(41, 24)
        Me.bt_91_Go.TabIndex = 39
        Me.bt_91_Go.Text = "Start"
        Me.bt_91_Go.UseVisualStyleBackColor = True
        '
        'tx_91_SDat_TT_bis
        '
        Me.tx_91_SDat_TT_bis.Location = New System.Drawing.Point(628, 126)
        Me.tx_91_SDat_TT_bis.Name = "tx_91_SDat_TT_bis"
        Me.tx_91_SDat_TT_bis.Size = New System.Drawing.Size(12, 20)
        Me.tx_91_SDat_TT_bis.TabIndex = 38
        '
        'tx_91_SDat_JJ_bis
        '
        Me.tx_91_SDat_JJ_bis.Location = New System.Drawing.Point(696, 123)
        Me.tx_91_SDat_JJ_bis.Name = "tx_91_SDat_JJ_bis"
        Me.tx_91_SDat_JJ_bis.Size = New System.Drawing.Size(12, 20)
        Me.tx_91_SDat_JJ_bis.TabIndex = 37
        '
        'tx_91_SDat_P2_bis
        '
        Me.tx_91_SDat_P2_bis.Location = New System.Drawing.Point(682, 123)
        Me.tx_91_SDat_P2_bis.Name = "tx_91_SDat_P2_bis"
        Me.tx_91_SDat_P2_bis.Size = New System.Drawing.Size(10, 20)
        Me.tx_91_SDat_P2_bis.TabIndex = 36
        '
        'tx_91_GDat_JJ_bis
        '
        Me.tx_91_GDat_JJ_bis.Location = New System.Drawing.Point(696, 43)
        Me.tx_91_GDat_JJ_bis.Name = "tx_91_GDat_JJ_bis"
        Me.tx_91_GDat_JJ_bis.Size = New System.Drawing.Size(12, 20)
        Me.tx_91_GDat_JJ_bis.TabIndex = 37
        '
        'tx_91_SDat_MM_bis
        '
        Me.tx_91_SDat_MM_bis.Location = New System.Drawing.Point(664, 123)
        Me.tx_91_SDat_MM_bis.Name = "tx_91_SDat_MM_bis"
        Me.tx_91_SDat_MM_bis.Size = New System.Drawing.Size(12, 20)
        Me.tx_91_SDat_MM_bis.TabIndex = 35
        '
        'tx_91_SDat_P2_von
        '
        Me.tx_91_SDat_P2_von.Location = New System.Drawing.Point(680, 93)
        Me.tx_91_SDat_P2_von.Name = "tx_91_SDat_P2_von"
        Me.tx_91_SDat_P2_von.Size = New System.Drawing.Size(10, 20)
        Me.tx_91_SDat_P2_von.TabIndex = 36
        '
        'tx_91_SDat_P1_bis
        '
        Me.tx_91_SDat_P1_bis.Location = New System.Drawing.Point(646, 123)
        Me.tx_91_SDat_P1_bis.Name = "tx_91_SDat_P1_bis"
        Me.tx_91_SDat_P1_bis.Size = New System.Drawing.Size(10, 20)
        Me.tx_91_SDat_P1_bis.TabIndex = 34
        '
        'tx_91_GDat_MM_bis
        '
        Me.tx_91_GDat_MM_bis.Location = New System.Drawing.Point(662, 43)
        Me.tx_91_GDat_MM_bis.Name = "tx_91_GDat_MM_bis"
        Me.tx_91_GDat_MM_bis.Size = New System.Drawing.Size(12, 20)
        Me.tx_91_GDat_MM_bis.TabIndex = 35
        '
        'tx_91_SDat_P1_von
        '
        Me.tx_91_SDat_P1_von.Location = New System.Drawing.Point(646, 93)
        Me.tx_91_SDat_P1_von.Name = "tx_91_SDat_P1_von"
        Me.tx_91_SDat_P1_von.Size = New System.Drawing.Size(12, 20)
        Me.tx_91_SDat_P1_von.TabIndex = 34
        '
        'tx_91_SDat_TT_von
        '
        Me.tx_91_SDat_TT_von.Location = New System.Drawing.Point(628, 93)
        Me.tx_91_SDat_TT_von.Name = "tx_91_SDat_TT_von"
        Me.tx_91_SDat_TT_von.Size = New System.Drawing.Size(12, 20)
        Me.tx_91_SDat_TT_von.TabIndex = 33
        '
        'tx_91_GDat_P1_bis
        '
        Me.tx_91_GDat_P1_bis.Location = New System.Drawing.Point(646, 45)
        Me.tx_91_GDat_P1_bis.Name = "tx_91_GDat_P1_bis"
        Me.tx_91_GDat_P1_bis.Size = New System.Drawing.Size(10, 20)
        Me.tx_91_GDat_P1_bis.TabIndex = 31
        '
        'tx_91_SDat_JJ_von
        '
        Me.tx_91_SDat_JJ_von.Location = New System.Drawing.Point(696, 93)
        Me.tx_91_SDat_JJ_von.Name = "tx_91_SDat_JJ_von"
        Me.tx_91_SDat_JJ_von.Size = New System.Drawing.Size(12, 20)
        Me.tx_91_SDat_JJ_von.TabIndex = 32
        '
        'tx_91_SDat_MM_von
        '
        Me.tx_91_SDat_MM_von.Location = New System.Drawing.Point(664, 93)
        Me.tx_91_SDat_MM_von.Name = "tx_91_SDat_MM_von"
        Me.tx_91_SDat_MM_von.Size = New System.Drawing.Size(10, 20)
        Me.tx_91_SDat_MM_von.TabIndex = 31
        '
        'tx_91_GDat_TT_bis
        '
        Me.tx_91_GDat_TT_bis.Location = New System.Drawing.Point(628, 43)
        Me.tx_91_GDat_TT_bis.Name = "tx_91_GDat_TT_bis"
        Me.tx_91_GDat_TT_bis.Size = New System.Drawing.Size(12, 20)
        Me.tx_91_GDat_TT_bis.TabIndex = 30
        '
        'tx_91_GDat_P2_bis
        '
        Me.tx_91_GDat_P2_bis.Location = New System.Drawing.Point(680, 43)
        Me.tx_91_GDat_P2_bis.Name = "tx_91_GDat_P2_bis"
        Me.tx_91_GDat_P2_bis.Size = New System.Drawing.Size(10, 20)
        Me.tx_91_GDat_P2_bis.TabIndex = 29
        '
        'tx_91_GDat_JJ_von
        '
        Me.tx_91_GDat_JJ_von.Location = New System.Drawing.Point(696, 19)
        Me.tx_91_GDat_JJ_von.Name = "tx_91_GDat_JJ_von"
        Me.tx_91_GDat_JJ_von.Size = New System.Drawing.Size(12, 20)
        Me.tx_91_GDat_JJ_von.TabIndex = 22
        '
        'tx_91_GDat_P2_von
        '
        Me.tx_91_GDat_P2_von.Location = New System.Drawing.Point(680, 19)
        Me.tx_91_GDat_P2_von.Name = "tx_91_GDat_P2_von"
        Me.tx_91_GDat_P2_von.Size = New System.Drawing.Size(10, 20)
        Me.tx_91_GDat_P2_von.TabIndex = 21
        '
        'tx_91_GDat_MM_von
        '
        Me.tx_91_GDat_MM_von.Location = New System.Drawing.Point(662, 19)
        Me.tx_91_GDat_MM_von.Name = "tx_91_GDat_MM_von"
        Me.tx_91_GDat_MM_von.Size = New System.Drawing.Size(12, 20)
        Me.tx_91_GDat_MM_von.TabIndex = 20
        '
        'tx_91_GDat_P1_von
        '
        Me.tx_91_GDat_P1_von.Location = New System.Drawing.Point(646, 19)
        Me.tx_91_GDat_P1_von.Name = "tx_91_GDat_P1_von"
        Me.tx_91_GDat_P1_von.Size = New System.Drawing.Size(10, 20)
        Me.tx_91_GDat_P1_von.TabIndex = 19
        '
        'tx_91_GDat_TT_von
        '
        Me.tx_91_GDat_TT_von.Location = New System.Drawing.Point(628, 22)
        Me.tx_91_GDat_TT_von.Name = "tx_91_GDat_TT_von"
        Me.tx_91_GDat_TT_von.Size = New System.Drawing.Size(12, 20)
        Me.tx_91_GDat_TT_von.TabIndex = 18
        '
        'tx_91_Geschlecht
        '
        Me.tx_91_Geschlecht.Location = New System.Drawing.Point(91, 70)
        Me.tx_91_Geschlecht.Name = "tx_91_Geschlecht"
        Me.tx_91_Geschlecht.Size = New System.Drawing.Size(203, 20)
        Me.tx_91_Geschlecht.TabIndex = 17
        '
        'tx_91_SDat_bis
        '
        Me.tx_91_SDat_bis.Location = New System.Drawing.Point(419, 126)
        Me.tx_91_SDat_bis.Name = "tx_91_SDat_bis"
        Me.tx_91_SDat_bis.Size = New System.Drawing.Size(203, 20)
        Me.tx_91_SDat_bis.TabIndex = 16
        '
        'tx_91_SDat_von
        '
        Me.tx_91_SDat_von.Location = New System.Drawing.Point(89, 126)
        Me.tx_91_SDat_von.Name = "tx_91_SDat_von"
        Me.tx_91_SDat_von.Size = New System.Drawing.Size(203, 20)
        Me.tx_91_SDat_von.TabIndex = 15
        '
        'tx_91_GDat_bis
        '
        Me.tx_91_GDat_bis.Location = New System.Drawing.Point(418, 98)
        Me.tx_91_GDat_bis.Name = "tx_91_GDat_bis"
        Me.tx_91_GDat_bis.Size = New System.Drawing.Size(203, 20)
        Me.tx_91_GDat_bis.TabIndex = 14
        '
        'tx_91_GDat_von
        '
        Me.tx_91_GDat_von.Location = New System.Drawing.Point(89, 98)
        Me.tx_91_GDat_von.Name = "tx_91_GDat_von"
        Me.tx_91_GDat_von.Size = New System.Drawing.Size(203, 20)
        Me.tx_91_GDat_von.TabIndex = 13
        '
        'tx_91_Vorname_bis
        '
        Me.tx_91_Vorname_bis.Location = New System.Drawing.Point(419, 43)
        Me.tx_91_Vorname_bis.Name = "tx_91_Vorname_bis"
        Me.tx_91_Vorname_bis.Size = New System.Drawing.Size(203, 20)
        Me.tx_91_Vorname_bis.TabIndex = 12
        '
        'tx_91_Vorname_von
        '
        Me.tx_91_Vorname_von.Location = New System.Drawing.Point(91, 45)
        Me.tx_91_Vorname_von.Name = "tx_91_Vorname_von"
        Me.tx_91_Vorname_von.Size = New System.Drawing.Size(203, 20)
        Me.tx_91_Vorname_von.TabIndex = 11
        '
        'tx_91_Name_bis
        '
        Me.tx_91_Name_bis.Location = New System.Drawing.Point(419, 22)
        Me.tx_91_Name_bis.Name = "tx_91_Name_bis"
        Me.tx_91_Name_bis.Size = New System.Drawing.Size(203, 20)
        Me.tx_91_Name_bis.TabIndex = 10
        '
        'tx_91_Name_von
        '
        Me.tx_91_Name_von.Location = New System.Drawing.Point(91, 22)
        Me.tx_91_Name_von.Name = "tx_91_Name_von"
        Me.tx_91_Name_von.Size = New System.Drawing.Size(203, 20)
        Me.tx_91_Name_von.TabIndex = 9
        '
        'lbl_91_SDat_bis
        '
        Me.lbl_91_SDat_bis.AutoSize = True
        Me.lbl_91_SDat_bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_91_SDat_bis.Location = New System.Drawing.Point(344, 126)
        Me.lbl_91_SDat_bis.Name = "lbl_91_SDat_bis"
        Me.lbl_91_SDat_bis.Size = New System.Drawing.Size(58, 15)
        Me.lbl_91_SDat_bis.TabIndex = 8
        Me.lbl_91_SDat_bis.Text = "St.Dat. bis"
        '
        'lbl_91_GDat_bis
        '
        Me.lbl_91_GDat_bis.AutoSize = True
        Me.lbl_91_GDat_bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_91_GDat_bis.Location = New System.Drawing.Point(344, 101)
        Me.lbl_91_GDat_bis.Name = "lbl_91_GDat_bis"
        Me.lbl_91_GDat_bis.Size = New System.Drawing.Size(68, 15)
        Me.lbl_91_GDat_bis.TabIndex = 7
        Me.lbl_91_GDat_bis.Text = "Geb.Dat. bis"
        '
        'lbl_91_Vorname_bis
        '
        Me.lbl_91_Vorname_bis.AutoSize = True
        Me.lbl_91_Vorname_bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_91_Vorname_bis.Location = New System.Drawing.Point(344, 48)
        Me.lbl_91_Vorname_bis.Name = "lbl_91_Vorname_bis"
        Me.lbl_91_Vorname_bis.Size = New System.Drawing.Size(67, 15)
        Me.lbl_91_Vorname_bis.TabIndex = 6
        Me.lbl_91_Vorname_bis.Text = "Vorname bis"
        '
        'lbl_91_Name_bis
        '
        Me.lbl_91_Name_bis.AutoSize = True
        Me.lbl_91_Name_bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_91_Name_bis.Location = New System.Drawing.Point(344, 22)
        Me.lbl_91_Name_bis.Name = "lbl_91_Name_bis"
        Me.lbl_91_Name_bis.Size = New System.Drawing.Size(53, 15)
        Me.lbl_91_Name_bis.TabIndex = 5
        Me.lbl_91_Name_bis.Text = "Name bis"
        '
        'lbl_91_SDat_von
        '
        Me.lbl_91_SDat_von.AutoSize = True
        Me.lbl_91_SDat_von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_91_SDat_von.Location = New System.Drawing.Point(10, 126)
        Me.lbl_91_SDat_von.Name = "lbl_91_SDat_von"
        Me.lbl_91_SDat_von.Size = New System.Drawing.Size(61, 15)
        Me.lbl_91_SDat_von.TabIndex = 4
        Me.lbl_91_SDat_von.Text = "St.dat. von"
        '
        'lbl_91_GDat_von
        '
        Me.lbl_91_GDat_von.AutoSize = True
        Me.lbl_91_GDat_von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_91_GDat_von.Location = New System.Drawing.Point(10, 101)
        Me.lbl_91_GDat_von.Name = "lbl_91_GDat_von"
        Me.lbl_91_GDat_von.Size = New System.Drawing.Size(73, 15)
        Me.lbl_91_GDat_von.TabIndex = 3
        Me.lbl_91_GDat_von.Text = "Geb.Dat. von"
        '
        'lbl_91_Geschl
        '
        Me.lbl_91_Geschl.AutoSize = True
        Me.lbl_91_Geschl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_91_Geschl.Location = New System.Drawing.Point(10, 75)
        Me.lbl_91_Geschl.Name = "lbl_91_Geschl"
        Me.lbl_91_Geschl.Size = New System.Drawing.Size(63, 15)
        Me.lbl_91_Geschl.TabIndex = 2
        Me.lbl_91_Geschl.Text = "Geschlecht"
        '
        'lbl_91_Vorname_von
        '
        Me.lbl_91_Vorname_von.AutoSize = True
        Me.lbl_91_Vorname_von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_91_Vorname_von.Location = New System.Drawing.Point(10, 48)
        Me.lbl_91_Vorname_von.Name = "lbl_91_Vorname_von"
        Me.lbl_91_Vorname_von.Size = New System.Drawing.Size(72, 15)
        Me.lbl_91_Vorname_von.TabIndex = 1
        Me.lbl_91_Vorname_von.Text = "Vorname von"
        '
        'lbl_91_Name_von
        '
        Me.lbl_91_Name_von.AutoSize = True
        Me.lbl_91_Name_von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_91_Name_von.Location = New System.Drawing.Point(10, 22)
        Me.lbl_91_Name_von.Name = "lbl_91_Name_von"
        Me.lbl_91_Name_von.Size = New System.Drawing.Size(58, 15)
        Me.lbl_91_Name_von.TabIndex = 0
        Me.lbl_91_Name_von.Text = "Name von"
        '
        'dgv_91_Tab
        '
        Me.dgv_91_Tab.BackgroundColor = System.Drawing.Color.Beige
        Me.dgv_91_Tab.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_91_Tab.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col1, Me.col2, Me.col3, Me.col4, Me.col5, Me.col6, Me.col7, Me.col8, Me.col9, Me.col10})
        Me.dgv_91_Tab.GridColor = System.Drawing.SystemColors.ControlText
        Me.dgv_91_Tab.Location = New System.Drawing.Point(33, 288)
        Me.dgv_91_Tab.Name = "dgv_91_Tab"
        Me.dgv_91_Tab.RowHeadersVisible = False
        Me.dgv_91_Tab.RowTemplate.Height = 18
        Me.dgv_91_Tab.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_91_Tab.Size = New System.Drawing.Size(805, 245)
        Me.dgv_91_Tab.TabIndex = 2
        '
        'col1
        '
        Me.col1.HeaderText = "ID"
        Me.col1.Name = "col1"
        '
        'col2
        '
        Me.col2.HeaderText = "Name"
        Me.col2.Name = "col2"
        '
        'col3
        '
        Me.col3.HeaderText = "Geb.Name"
        Me.col3.Name = "col3"
        '
        'col4
        '
        Me.col4.HeaderText = "Vorname"
        Me.col4.Name = "col4"
        '
        'col5
        '
        Me.col5.HeaderText = "Geb.datum"
        Me.col5.Name = "col5"
        '
        'col6
        '
        Me.col6.HeaderText = "Geb.Ort"
        Me.col6.Name = "col6"
        '
        'col7
        '
        Me.col7.HeaderText = "St.Datum"
        Me.col7.Name = "col7"
        '
        'col8
        '
        Me.col8.HeaderText = "St.Ort"
        Me.col8.Name = "col8"
        '
        'col9
        '
        Me.col9.HeaderText = "GDatSort"
        Me.col9.Name = "col9"
        Me.col9.Visible = False
        '
        'col10
        '
        Me.col10.HeaderText = "SDatSort"
        Me.col10.Name = "col10"
        Me.col10.Visible = False
        '
        'PrintDialogS
        '
        Me.PrintDialogS.UseEXDialog = True
        '
        'GalvaTor_Search
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1051, 578)
        Me.Controls.Add(Me.dgv_91_Tab)
        Me.Controls.Add(Me.gbx_90_01)
        Me.Controls.Add(Me.lbl_90_Header)
        Me.Name = "GalvaTor_Search"
        Me.Text = "GalvaTor_Suche"
        Me.gbx_90_01.ResumeLayout(False)
        Me.gbx_90_01.PerformLayout()
        CType(Me.dgv_91_Tab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FolderBrowserDialog As FolderBrowserDialog
    Friend WithEvents OpenFileDialog As OpenFileDialog
    Friend WithEvents lbl_90_Header As Label
    Friend WithEvents gbx_90_01 As GroupBox
    Friend WithEvents lbl_91_Name_von As Label
    Friend WithEvents lbl_91_Name_bis As Label
    Friend WithEvents lbl_91_SDat_von As Label
    Friend WithEvents lbl_91_GDat_von As Label
    Friend WithEvents lbl_91_Geschl As Label
    Friend WithEvents lbl_91_Vorname_von As Label
    Friend WithEvents tx_91_GDat_bis As TextBox
    Friend WithEvents tx_91_GDat_von As TextBox
    Friend WithEvents tx_91_Vorname_bis As TextBox
    Friend WithEvents tx_91_Vorname_von As TextBox
    Friend WithEvents tx_91_Name_bis As TextBox
    Friend WithEvents tx_91_Name_von As TextBox
    Friend WithEvents lbl_91_SDat_bis As Label
    Friend WithEvents lbl_91_GDat_bis As Label
    Friend WithEvents lbl_91_Vorname_bis As Label
    Friend WithEvents tx_91_Geschlecht As TextBox
    Friend WithEvents tx_91_SDat_bis As TextBox
    Friend WithEvents tx_91_SDat_von As TextBox
    Friend WithEvents tx_91_GDat_JJ_von As TextBox
    Friend WithEvents tx_91_GDat_P2_von As TextBox
    Friend WithEvents tx_91_GDat_MM_von As TextBox
    Friend WithEvents tx_91_GDat_P1_von As TextBox
    Friend WithEvents tx_91_GDat_TT_von As TextBox
    Friend WithEvents tx_91_SDat_JJ_bis As TextBox
    Friend WithEvents tx_91_SDat_P2_bis As TextBox
    Friend WithEvents tx_91_GDat_JJ_bis As TextBox
    Friend WithEvents tx_91_SDat_MM_bis As TextBox
    Friend WithEvents tx_91_SDat_P2_von As TextBox
    Friend WithEvents tx_91_SDat_P1_bis As TextBox
    Friend WithEvents tx_91_GDat_MM_bis As TextBox
    Friend WithEvents tx_91_SDat_P1_von As TextBox
    Friend WithEvents tx_91_SDat_TT_von As TextBox
    Friend WithEvents tx_91_GDat_P1_bis As TextBox
    Friend WithEvents tx_91_SDat_JJ_von As TextBox
    Friend WithEvents tx_91_SDat_MM_von As TextBox
    Friend WithEvents tx_91_GDat_TT_bis As TextBox
    Friend WithEvents tx_91_GDat_P2_bis As TextBox
    Friend WithEvents bt_91_Cancel As Button
    Friend WithEvents bt_91_Go As Button
    Friend WithEvents tx_91_SDat_TT_bis As TextBox
    Friend WithEvents dgv_91_Tab As DataGridView
    Friend WithEvents tx_91_SOrt_bis As TextBox
    Friend WithEvents tx_91_SOrt_von As TextBox
    Friend WithEvents tx_91_GOrt_bis As TextBox
    Friend WithEvents tx_91_GOrt_von As TextBox
    Friend WithEvents lbl_91_SOrt_bis As Label
    Friend WithEvents lbl_91_SOrt_von As Label
    Friend WithEvents lbl_91_GOrt_bis As Label
    Friend WithEvents lbl_91_GOrt_von As Label
    Friend WithEvents bt_91_Neu As Button
    Friend WithEvents bt_91_Print As Button
    Friend WithEvents PrintDialogS As PrintDialog
    Friend WithEvents bt_91_Sort As Button
    Friend WithEvents col1 As DataGridViewTextBoxColumn
    Friend WithEvents col2 As DataGridViewTextBoxColumn
    Friend WithEvents col3 As DataGridViewTextBoxColumn
    Friend WithEvents col4 As DataGridViewTextBoxColumn
    Friend WithEvents col5 As DataGridViewTextBoxColumn
    Friend WithEvents col6 As DataGridViewTextBoxColumn
    Friend WithEvents col7 As DataGridViewTextBoxColumn
    Friend WithEvents col8 As DataGridViewTextBoxColumn
    Friend WithEvents col9 As DataGridViewTextBoxColumn
    Friend WithEvents col10 As DataGridViewTextBoxColumn
End Class
