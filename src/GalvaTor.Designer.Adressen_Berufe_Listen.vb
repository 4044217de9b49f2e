Partial Class GalvaTor
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GalvaTor))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl_14_Tel2.Location = New System.Drawing.Point(37, 183)
        Me.lbl_14_Tel2.Name = "lbl_14_Tel2"
        Me.lbl_14_Tel2.Size = New System.Drawing.Size(36, 17)
        Me.lbl_14_Tel2.TabIndex = 62
        Me.lbl_14_Tel2.Text = "Tel 2"
        '
        'lbl_14_Tel1
        '
        Me.lbl_14_Tel1.AutoSize = True
        Me.lbl_14_Tel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_14_Tel1.Location = New System.Drawing.Point(34, 166)
        Me.lbl_14_Tel1.Name = "lbl_14_Tel1"
        Me.lbl_14_Tel1.Size = New System.Drawing.Size(36, 17)
        Me.lbl_14_Tel1.TabIndex = 61
        Me.lbl_14_Tel1.Text = "Tel 1"
        '
        'tx_14_Dat1_JJ
        '
        Me.tx_14_Dat1_JJ.Location = New System.Drawing.Point(330, 115)
        Me.tx_14_Dat1_JJ.Name = "tx_14_Dat1_JJ"
        Me.tx_14_Dat1_JJ.Size = New System.Drawing.Size(23, 21)
        Me.tx_14_Dat1_JJ.TabIndex = 58
        '
        'tx_14_Dat1_MM
        '
        Me.tx_14_Dat1_MM.Location = New System.Drawing.Point(280, 115)
        Me.tx_14_Dat1_MM.Name = "tx_14_Dat1_MM"
        Me.tx_14_Dat1_MM.Size = New System.Drawing.Size(23, 21)
        Me.tx_14_Dat1_MM.TabIndex = 57
        '
        'tx_14_Dat1_TT
        '
        Me.tx_14_Dat1_TT.Location = New System.Drawing.Point(233, 115)
        Me.tx_14_Dat1_TT.Name = "tx_14_Dat1_TT"
        Me.tx_14_Dat1_TT.Size = New System.Drawing.Size(23, 21)
        Me.tx_14_Dat1_TT.TabIndex = 56
        '
        'tx_14_Dat2_JJ
        '
        Me.tx_14_Dat2_JJ.Location = New System.Drawing.Point(327, 143)
        Me.tx_14_Dat2_JJ.Name = "tx_14_Dat2_JJ"
        Me.tx_14_Dat2_JJ.Size = New System.Drawing.Size(23, 21)
        Me.tx_14_Dat2_JJ.TabIndex = 53
        '
        'tx_14_Dat2_MM
        '
        Me.tx_14_Dat2_MM.Location = New System.Drawing.Point(280, 143)
        Me.tx_14_Dat2_MM.Name = "tx_14_Dat2_MM"
        Me.tx_14_Dat2_MM.Size = New System.Drawing.Size(23, 21)
        Me.tx_14_Dat2_MM.TabIndex = 52
        '
        'tx_14_Dat2_TT
        '
        Me.tx_14_Dat2_TT.Location = New System.Drawing.Point(233, 143)
        Me.tx_14_Dat2_TT.Name = "tx_14_Dat2_TT"
        Me.tx_14_Dat2_TT.Size = New System.Drawing.Size(23, 21)
        Me.tx_14_Dat2_TT.TabIndex = 51
        '
        'tx_14_Strasse
        '
        Me.tx_14_Strasse.Location = New System.Drawing.Point(124, 84)
        Me.tx_14_Strasse.Name = "tx_14_Strasse"
        Me.tx_14_Strasse.Size = New System.Drawing.Size(81, 21)
        Me.tx_14_Strasse.TabIndex = 10
        '
        'tx_14_Ort
        '
        Me.tx_14_Ort.Location = New System.Drawing.Point(124, 65)
        Me.tx_14_Ort.Name = "tx_14_Ort"
        Me.tx_14_Ort.Size = New System.Drawing.Size(81, 21)
        Me.tx_14_Ort.TabIndex = 9
        '
        'tx_14_PLZ
        '
        Me.tx_14_PLZ.Location = New System.Drawing.Point(124, 44)
        Me.tx_14_PLZ.Name = "tx_14_PLZ"
        Me.tx_14_PLZ.Size = New System.Drawing.Size(81, 21)
        Me.tx_14_PLZ.TabIndex = 8
        '
        'tx_14_Land
        '
        Me.tx_14_Land.Location = New System.Drawing.Point(124, 22)
        Me.tx_14_Land.Name = "tx_14_Land"
        Me.tx_14_Land.Size = New System.Drawing.Size(81, 21)
        Me.tx_14_Land.TabIndex = 7
        '
        'lbl_14_DatBis
        '
        Me.lbl_14_DatBis.AutoSize = True
        Me.lbl_14_DatBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_14_DatBis.Location = New System.Drawing.Point(36, 143)
        Me.lbl_14_DatBis.Name = "lbl_14_DatBis"
        Me.lbl_14_DatBis.Size = New System.Drawing.Size(50, 17)
        Me.lbl_14_DatBis.TabIndex = 5
        Me.lbl_14_DatBis.Text = "Dat. bis"
        '
        'lbl_14_DatVon
        '
        Me.lbl_14_DatVon.AutoSize = True
        Me.lbl_14_DatVon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_14_DatVon.Location = New System.Drawing.Point(36, 115)
        Me.lbl_14_DatVon.Name = "lbl_14_DatVon"
        Me.lbl_14_DatVon.Size = New System.Drawing.Size(53, 17)
        Me.lbl_14_DatVon.TabIndex = 4
        Me.lbl_14_DatVon.Text = "Dat. von"
        '
        'lbl_14_Strasse
        '
        Me.lbl_14_Strasse.AutoSize = True
        Me.lbl_14_Strasse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_14_Strasse.Location = New System.Drawing.Point(35, 87)
        Me.lbl_14_Strasse.Name = "lbl_14_Strasse"
        Me.lbl_14_Strasse.Size = New System.Drawing.Size(50, 17)
        Me.lbl_14_Strasse.TabIndex = 3
        Me.lbl_14_Strasse.Text = "Strasse"
        '
        'lbl_14_Ort
        '
        Me.lbl_14_Ort.AutoSize = True
        Me.lbl_14_Ort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_14_Ort.Location = New System.Drawing.Point(36, 65)
        Me.lbl_14_Ort.Name = "lbl_14_Ort"
        Me.lbl_14_Ort.Size = New System.Drawing.Size(25, 17)
        Me.lbl_14_Ort.TabIndex = 2
        Me.lbl_14_Ort.Text = "Ort"
        '
        'lbl_14_PLZ
        '
        Me.lbl_14_PLZ.AutoSize = True
        Me.lbl_14_PLZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_14_PLZ.Location = New System.Drawing.Point(36, 47)
        Me.lbl_14_PLZ.Name = "lbl_14_PLZ"
        Me.lbl_14_PLZ.Size = New System.Drawing.Size(31, 17)
        Me.lbl_14_PLZ.TabIndex = 1
        Me.lbl_14_PLZ.Text = "PLZ"
        '
        'lbl_14_Land
        '
        Me.lbl_14_Land.AutoSize = True
        Me.lbl_14_Land.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_14_Land.Location = New System.Drawing.Point(36, 26)
        Me.lbl_14_Land.Name = "lbl_14_Land"
        Me.lbl_14_Land.Size = New System.Drawing.Size(37, 17)
        Me.lbl_14_Land.TabIndex = 0
        Me.lbl_14_Land.Text = "Land"
        '
        'Tab_Beruf
        '
        Me.Tab_Beruf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Tab_Beruf.Controls.Add(Me.lbl_15_Dat2_P2)
        Me.Tab_Beruf.Controls.Add(Me.lbl_15_Dat2_P1)
        Me.Tab_Beruf.Controls.Add(Me.lbl_15_Dat1_P2)
        Me.Tab_Beruf.Controls.Add(Me.lbl_15_Dat1_P1)
        Me.Tab_Beruf.Controls.Add(Me.lbl_15_Beruf)
        Me.Tab_Beruf.Controls.Add(Me.tx_15_Dat2_JJ)
        Me.Tab_Beruf.Controls.Add(Me.tx_15_Dat2_MM)
        Me.Tab_Beruf.Controls.Add(Me.tx_15_Dat2_TT)
        Me.Tab_Beruf.Controls.Add(Me.tx_15_Dat1_JJ)
        Me.Tab_Beruf.Controls.Add(Me.tx_15_Dat1_MM)
        Me.Tab_Beruf.Controls.Add(Me.tx_15_Dat1_TT)
        Me.Tab_Beruf.Controls.Add(Me.lbl_15_DatBis)
        Me.Tab_Beruf.Controls.Add(Me.lbl_15_DatVon)
        Me.Tab_Beruf.Controls.Add(Me.tx_15_Beruf)
        Me.Tab_Beruf.Controls.Add(Me.dgv_15_Beruf)
        Me.Tab_Beruf.Controls.Add(Me.lbl_15_Berufe)
        Me.Tab_Beruf.Location = New System.Drawing.Point(4, 24)
        Me.Tab_Beruf.Name = "Tab_Beruf"
        Me.Tab_Beruf.Size = New System.Drawing.Size(566, 434)
        Me.Tab_Beruf.TabIndex = 4
        Me.Tab_Beruf.Text = "Berufe"
        Me.Tab_Beruf.UseVisualStyleBackColor = True
        '
        'lbl_15_Dat2_P2
        '
        Me.lbl_15_Dat2_P2.AutoSize = True
        Me.lbl_15_Dat2_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_15_Dat2_P2.Location = New System.Drawing.Point(174, 301)
        Me.lbl_15_Dat2_P2.Name = "lbl_15_Dat2_P2"
        Me.lbl_15_Dat2_P2.Size = New System.Drawing.Size(12, 17)
        Me.lbl_15_Dat2_P2.TabIndex = 40
        Me.lbl_15_Dat2_P2.Text = "."
        '
        'lbl_15_Dat2_P1
        '
        Me.lbl_15_Dat2_P1.AutoSize = True
        Me.lbl_15_Dat2_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_15_Dat2_P1.Location = New System.Drawing.Point(156, 301)
        Me.lbl_15_Dat2_P1.Name = "lbl_15_Dat2_P1"
        Me.lbl_15_Dat2_P1.Size = New System.Drawing.Size(12, 17)
        Me.lbl_15_Dat2_P1.TabIndex = 39
        Me.lbl_15_Dat2_P1.Text = "."
        '
        'lbl_15_Dat1_P2
        '
        Me.lbl_15_Dat1_P2.AutoSize = True
        Me.lbl_15_Dat1_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_15_Dat1_P2.Location = New System.Drawing.Point(138, 301)
        Me.lbl_15_Dat1_P2.Name = "lbl_15_Dat1_P2"
        Me.lbl_15_Dat1_P2.Size = New System.Drawing.Size(12, 17)
        Me.lbl_15_Dat1_P2.TabIndex = 38
        Me.lbl_15_Dat1_P2.Text = "."
        '
        'lbl_15_Dat1_P1
        '
        Me.lbl_15_Dat1_P1.AutoSize = True
        Me.lbl_15_Dat1_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_15_Dat1_P1.Location = New System.Drawing.Point(107, 301)
        Me.lbl_15_Dat1_P1.Name = "lbl_15_Dat1_P1"
        Me.lbl_15_Dat1_P1.Size = New System.Drawing.Size(12, 17)
        Me.lbl_15_Dat1_P1.TabIndex = 37
        Me.lbl_15_Dat1_P1.Text = "."
        '
        'lbl_15_Beruf
        '
        Me.lbl_15_Beruf.AutoSize = True
        Me.lbl_15_Beruf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_15_Beruf.Location = New System.Drawing.Point(386, 58)
        Me.lbl_15_Beruf.Name = "lbl_15_Beruf"
        Me.lbl_15_Beruf.Size = New System.Drawing.Size(38, 17)
        Me.lbl_15_Beruf.TabIndex = 36
        Me.lbl_15_Beruf.Text = "Beruf"
        '
        'tx_15_Dat2_JJ
        '
        Me.tx_15_Dat2_JJ.Location = New System.Drawing.Point(318, 99)
        Me.tx_15_Dat2_JJ.Name = "tx_15_Dat2_JJ"
        Me.tx_15_Dat2_JJ.Size = New System.Drawing.Size(22, 21)
        Me.tx_15_Dat2_JJ.TabIndex = 31
        '
        'tx_15_Dat2_MM
        '
        Me.tx_15_Dat2_MM.Location = New System.Drawing.Point(270, 99)
        Me.tx_15_Dat2_MM.Name = "tx_15_Dat2_MM"
        Me.tx_15_Dat2_MM.Size = New System.Drawing.Size(22, 21)
        Me.tx_15_Dat2_MM.TabIndex = 30
        '
        'tx_15_Dat2_TT
        '
        Me.tx_15_Dat2_TT.Location = New System.Drawing.Point(219, 95)
        Me.tx_15_Dat2_TT.Name = "tx_15_Dat2_TT"
        Me.tx_15_Dat2_TT.Size = New System.Drawing.Size(22, 21)
        Me.tx_15_Dat2_TT.TabIndex = 29
        '
        'tx_15_Dat1_JJ
        '
        Me.tx_15_Dat1_JJ.Location = New System.Drawing.Point(314, 50)
        Me.tx_15_Dat1_JJ.Name = "tx_15_Dat1_JJ"
        Me.tx_15_Dat1_JJ.Size = New System.Drawing.Size(22, 21)
        Me.tx_15_Dat1_JJ.TabIndex = 28
        '
        'tx_15_Dat1_MM
        '
        Me.tx_15_Dat1_MM.Location = New System.Drawing.Point(270, 50)
        Me.tx_15_Dat1_MM.Name = "tx_15_Dat1_MM"
        Me.tx_15_Dat1_MM.Size = New System.Drawing.Size(22, 21)
        Me.tx_15_Dat1_MM.TabIndex = 27
        '
        'tx_15_Dat1_TT
        '
        Me.tx_15_Dat1_TT.Location = New System.Drawing.Point(219, 50)
        Me.tx_15_Dat1_TT.Name = "tx_15_Dat1_TT"
        Me.tx_15_Dat1_TT.Size = New System.Drawing.Size(22, 21)
        Me.tx_15_Dat1_TT.TabIndex = 26
        '
        'lbl_15_DatBis
        '
        Me.lbl_15_DatBis.AutoSize = True
        Me.lbl_15_DatBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_15_DatBis.Location = New System.Drawing.Point(47, 99)
        Me.lbl_15_DatBis.Name = "lbl_15_DatBis"
        Me.lbl_15_DatBis.Size = New System.Drawing.Size(47, 17)
        Me.lbl_15_DatBis.TabIndex = 23
        Me.lbl_15_DatBis.Text = "Dat bis"
        '
        'lbl_15_DatVon
        '
        Me.lbl_15_DatVon.AutoSize = True
        Me.lbl_15_DatVon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_15_DatVon.Location = New System.Drawing.Point(51, 75)
        Me.lbl_15_DatVon.Name = "lbl_15_DatVon"
        Me.lbl_15_DatVon.Size = New System.Drawing.Size(50, 17)
        Me.lbl_15_DatVon.TabIndex = 22
        Me.lbl_15_DatVon.Text = "Dat von"
        '
        'tx_15_Beruf
        '
        Me.tx_15_Beruf.Location = New System.Drawing.Point(107, 50)
        Me.tx_15_Beruf.Name = "tx_15_Beruf"
        Me.tx_15_Beruf.ReadOnly = False
        Me.tx_15_Beruf.Size = New System.Drawing.Size(89, 21)
        Me.tx_15_Beruf.TabIndex = 21
        '
        'dgv_15_Beruf
        '
        Me.dgv_15_Beruf.AllowUserToAddRows = False
        Me.dgv_15_Beruf.AllowUserToDeleteRows = False
        Me.dgv_15_Beruf.AllowUserToResizeColumns = False
        Me.dgv_15_Beruf.AllowUserToResizeRows = False
        Me.dgv_15_Beruf.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgv_15_Beruf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_15_Beruf.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn52, Me.Column2, Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn53})
        Me.dgv_15_Beruf.Location = New System.Drawing.Point(52, 123)
        Me.dgv_15_Beruf.MultiSelect = False
        Me.dgv_15_Beruf.Name = "dgv_15_Beruf"
        Me.dgv_15_Beruf.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_15_Beruf.Size = New System.Drawing.Size(240, 102)
        Me.dgv_15_Beruf.TabIndex = 20
        Me.dgv_15_Beruf.TabStop = False
        '
        'DataGridViewTextBoxColumn52
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn52.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn52.HeaderText = "lfd"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.HeaderText = "Dat.bis"
        Me.Column2.Name = "Column2"
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.HeaderText = "Dat.von"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.HeaderText = "Bezeichnung"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'lbl_15_Berufe
        '
        Me.lbl_15_Berufe.AutoSize = True
        Me.lbl_15_Berufe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_15_Berufe.Location = New System.Drawing.Point(52, 50)
        Me.lbl_15_Berufe.Name = "lbl_15_Berufe"
        Me.lbl_15_Berufe.Size = New System.Drawing.Size(2, 17)
        Me.lbl_15_Berufe.TabIndex = 1
        '
        'Tab_Text
        '
        Me.Tab_Text.Controls.Add(Me.rtx_16_1)
        Me.Tab_Text.Location = New System.Drawing.Point(4, 24)
        Me.Tab_Text.Name = "Tab_Text"
        Me.Tab_Text.Size = New System.Drawing.Size(566, 434)
        Me.Tab_Text.TabIndex = 5
        Me.Tab_Text.Text = "Text"
        Me.Tab_Text.UseVisualStyleBackColor = True
        '
        'rtx_16_1
        '
        Me.rtx_16_1.Location = New System.Drawing.Point(16, 21)
        Me.rtx_16_1.Name = "rtx_16_1"
        Me.rtx_16_1.Size = New System.Drawing.Size(531, 425)
        Me.rtx_16_1.TabIndex = 0
        Me.rtx_16_1.Text = ""
        '
        'Tab_Paten
        '
        Me.Tab_Paten.Controls.Add(Me.dgv_17_Zeugen)
        Me.Tab_Paten.Controls.Add(Me.dgv_17_Paten)
        Me.Tab_Paten.Controls.Add(Me.lbl_17_Zeugen)
        Me.Tab_Paten.Controls.Add(Me.lbl_17_Paten)
        Me.Tab_Paten.Location = New System.Drawing.Point(4, 24)
        Me.Tab_Paten.Name = "Tab_Paten"
        Me.Tab_Paten.Size = New System.Drawing.Size(566, 434)
        Me.Tab_Paten.TabIndex = 8
        Me.Tab_Paten.Text = "Paten/Zeugen"
        Me.Tab_Paten.UseVisualStyleBackColor = True
        '
        'dgv_17_Zeugen
        '
        Me.dgv_17_Zeugen.AllowUserToAddRows = False
        Me.dgv_17_Zeugen.AllowUserToDeleteRows = False
        Me.dgv_17_Zeugen.AllowUserToResizeColumns = False
        Me.dgv_17_Zeugen.AllowUserToResizeRows = False
        Me.dgv_17_Zeugen.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgv_17_Zeugen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_17_Zeugen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28})
        Me.dgv_17_Zeugen.Location = New System.Drawing.Point(34, 242)
        Me.dgv_17_Zeugen.MultiSelect = False
        Me.dgv_17_Zeugen.Name = "dgv_17_Zeugen"
        Me.dgv_17_Zeugen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_17_Zeugen.Size = New System.Drawing.Size(240, 102)
        Me.dgv_17_Zeugen.TabIndex = 18
        Me.dgv_17_Zeugen.TabStop = False
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn22.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Geburtsname"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Vorname"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Geb.Datum"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "St.Datum"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Sort"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'dgv_17_Paten
        '
        Me.dgv_17_Paten.AllowUserToAddRows = False
        Me.dgv_17_Paten.AllowUserToDeleteRows = False
        Me.dgv_17_Paten.AllowUserToResizeColumns = False
        Me.dgv_17_Paten.AllowUserToResizeRows = False
        Me.dgv_17_Paten.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgv_17_Paten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_17_Paten.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21})
        Me.dgv_17_Paten.Location = New System.Drawing.Point(27, 60)
        Me.dgv_17_Paten.MultiSelect = False
        Me.dgv_17_Paten.Name = "dgv_17_Paten"
        Me.dgv_17_Paten.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_17_Paten.Size = New System.Drawing.Size(240, 102)
        Me.dgv_17_Paten.TabIndex = 17
        Me.dgv_17_Paten.TabStop = False
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn15.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Geburtsname"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Vorname"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Geb.Datum"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "St.Datum"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Sort"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'lbl_17_Zeugen
        '
        Me.lbl_17_Zeugen.AutoSize = True
        Me.lbl_17_Zeugen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_17_Zeugen.Location = New System.Drawing.Point(27, 221)
        Me.lbl_17_Zeugen.Name = "lbl_17_Zeugen"
        Me.lbl_17_Zeugen.Size = New System.Drawing.Size(92, 17)
        Me.lbl_17_Zeugen.TabIndex = 2
        Me.lbl_17_Zeugen.Text = "Trauzeugen für"
        '
        'lbl_17_Paten
        '
        Me.lbl_17_Paten.AutoSize = True
        Me.lbl_17_Paten.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_17_Paten.Location = New System.Drawing.Point(27, 40)
        Me.lbl_17_Paten.Name = "lbl_17_Paten"
        Me.lbl_17_Paten.Size = New System.Drawing.Size(104, 17)
        Me.lbl_17_Paten.TabIndex = 0
        Me.lbl_17_Paten.Text = "Patenschaften für"
        '
        'gbx_01_Person
        '
        Me.gbx_01_Person.Controls.Add(Me.lbx_01_Person)
        Me.gbx_01_Person.Location = New System.Drawing.Point(54, 112)
        Me.gbx_01_Person.Name = "gbx_01_Person"
        Me.gbx_01_Person.Size = New System.Drawing.Size(517, 20)
        Me.gbx_01_Person.TabIndex = 20
        Me.gbx_01_Person.TabStop = False
        Me.gbx_01_Person.Text = "Person"
        '
        'lbx_01_Person
        '
        Me.lbx_01_Person.AutoSize = True
        Me.lbx_01_Person.Location = New System.Drawing.Point(12, 16)
        Me.lbx_01_Person.Name = "lbx_01_Person"
        Me.lbx_01_Person.Size = New System.Drawing.Size(40, 13)
        Me.lbx_01_Person.TabIndex = 0
        Me.lbx_01_Person.Text = "Person"
        '
        'bt_Pic_Rotation
        '
        Me.bt_Pic_Rotation.Image = My.Resources.Resources.Reload
        Me.bt_Pic_Rotation.Location = New System.Drawing.Point(385, 289)
        Me.bt_Pic_Rotation.Name = "bt_Pic_Rotation"
        Me.bt_Pic_Rotation.Size = New System.Drawing.Size(30, 25)
        Me.bt_Pic_Rotation.TabIndex = 62
        Me.bt_Pic_Rotation.UseVisualStyleBackColor = True
        '
        'web_Brs1
        '
        Me.web_Brs1.AllowNavigation = False
        Me.web_Brs1.Location = New System.Drawing.Point(370, 394)
        Me.web_Brs1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.web_Brs1.Name = "web_Brs1"
        Me.web_Brs1.ScriptErrorsSuppressed = True
        Me.web_Brs1.ScrollBarsEnabled = False
        Me.web_Brs1.Size = New System.Drawing.Size(57, 65)
        Me.web_Brs1.TabIndex = 61
        '
        'bt_01_PicDel
        '
        Me.bt_01_PicDel.Location = New System.Drawing.Point(367, 174)
        Me.bt_01_PicDel.Name = "bt_01_PicDel"
        Me.bt_01_PicDel.Size = New System.Drawing.Size(75, 23)
        Me.bt_01_PicDel.TabIndex = 60
        Me.bt_01_PicDel.TabStop = False
        Me.bt_01_PicDel.Text = "Löschen"
        Me.bt_01_PicDel.UseVisualStyleBackColor = True
        '
        'bt_01_PicOK
        '
        Me.bt_01_PicOK.Location = New System.Drawing.Point(368, 145)
        Me.bt_01_PicOK.Name = "bt_01_PicOK"
        Me.bt_01_PicOK.Size = New System.Drawing.Size(75, 23)
        Me.bt_01_PicOK.TabIndex = 59
        Me.bt_01_PicOK.TabStop = False
        Me.bt_01_PicOK.Text = "OK"
        Me.bt_01_PicOK.UseVisualStyleBackColor = True
        '
        'tx_01_Bez
        '
        Me.tx_01_Bez.Location = New System.Drawing.Point(367, 78)
        Me.tx_01_Bez.Name = "tx_01_Bez"
        Me.tx_01_Bez.Size = New System.Drawing.Size(39, 20)
        Me.tx_01_Bez.TabIndex = 58
        '
        'tx_01_LFD
        '
        Me.tx_01_LFD.Location = New System.Drawing.Point(368, 52)
        Me.tx_01_LFD.Name = "tx_01_LFD"
        Me.tx_01_LFD.Size = New System.Drawing.Size(39, 20)
        Me.tx_01_LFD.TabIndex = 57
        '
        'lbl_01_Bez
        '
        Me.lbl_01_Bez.AutoSize = True
        Me.lbl_01_Bez.BackColor = System.Drawing.Color.NavajoWhite
        Me.lbl_01_Bez.Location = New System.Drawing.Point(235, 139)
        Me.lbl_01_Bez.Name = "lbl_01_Bez"
        Me.lbl_01_Bez.Size = New System.Drawing.Size(69, 13)
        Me.lbl_01_Bez.TabIndex = 27
        Me.lbl_01_Bez.Text = "Bezeichnung"
        '
        'lbl_01_LFD
        '
        Me.lbl_01_LFD.AutoSize = True
        Me.lbl_01_LFD.BackColor = System.Drawing.Color.NavajoWhite
        Me.lbl_01_LFD.Location = New System.Drawing.Point(235, 121)
        Me.lbl_01_LFD.Name = "lbl_01_LFD"
        Me.lbl_01_LFD.Size = New System.Drawing.Size(33, 13)
        Me.lbl_01_LFD.TabIndex = 26
        Me.lbl_01_LFD.Text = "LfdNr"
        '
        'pbx_01_01
        '
        Me.pbx_01_01.ErrorImage = CType(resources.GetObject("pbx_01_01.ErrorImage"), System.Drawing.Image)
        Me.pbx_01_01.Image = My.Resources.Resources.NoPicDirectory
        Me.pbx_01_01.Location = New System.Drawing.Point(339, 136)
        Me.pbx_01_01.Name = "pbx_01_01"
        Me.pbx_01_01.Size = New System.Drawing.Size(22, 35)
        Me.pbx_01_01.TabIndex = 24
        Me.pbx_01_01.TabStop = False
        '
        'dgv_Pictures
        '
        Me.dgv_Pictures.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Pictures.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgv_pic_01, Me.dgv_Pic_Text, Me.col_205_3})
        Me.dgv_Pictures.Location = New System.Drawing.Point(260, 62)
        Me.dgv_Pictures.Name = "dgv_Pictures"
        Me.dgv_Pictures.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Pictures.Size = New System.Drawing.Size(102, 47)
        Me.dgv_Pictures.TabIndex = 23
        Me.dgv_Pictures.TabStop = False
        '
        'dgv_pic_01
        '
        Me.dgv_pic_01.HeaderText = "Lfd_Nr."
        Me.dgv_pic_01.Name = "dgv_pic_01"
        '
        'dgv_Pic_Text
        '
        Me.dgv_Pic_Text.HeaderText = "Beschreibung"
        Me.dgv_Pic_Text.Name = "dgv_Pic_Text"
        '
        'col_205_3
        '
        Me.col_205_3.HeaderText = "Pfad"
        Me.col_205_3.Name = "col_205_3"
        '
        'bt_01_Vater
        '
        Me.bt_01_Vater.Location = New System.Drawing.Point(160, 52)
        Me.bt_01_Vater.Name = "bt_01_Vater"
        Me.bt_01_Vater.Size = New System.Drawing.Size(32, 15)
        Me.bt_01_Vater.TabIndex = 22
        Me.bt_01_Vater.TabStop = False
        Me.bt_01_Vater.Text = "<=="
        Me.bt_01_Vater.UseVisualStyleBackColor = True
        '
        'lbx_01_Vater1
        '
        Me.lbx_01_Vater1.AutoSize = True
        Me.lbx_01_Vater1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbx_01_Vater1.Location = New System.Drawing.Point(66, 110)
        Me.lbx_01_Vater1.Name = "lbx_01_Vater1"
        Me.lbx_01_Vater1.Size = New System.Drawing.Size(77, 15)
        Me.lbx_01_Vater1.TabIndex = 21
        Me.lbx_01_Vater1.Text = "lbx_01_Vater1"
        '
        'lbl_01_Ehen
        '
        Me.lbl_01_Ehen.AutoSize = True
        Me.lbl_01_Ehen.BackColor = System.Drawing.Color.NavajoWhite
        Me.lbl_01_Ehen.Location = New System.Drawing.Point(22, 431)
        Me.lbl_01_Ehen.Name = "lbl_01_Ehen"
        Me.lbl_01_Ehen.Size = New System.Drawing.Size(32, 13)
        Me.lbl_01_Ehen.TabIndex = 5
        Me.lbl_01_Ehen.Text = "Ehen"
        '
        'dgv_Geschwister
        '
        Me.dgv_Geschwister.AllowUserToAddRows = False
        Me.dgv_Geschwister.AllowUserToDeleteRows = False
        Me.dgv_Geschwister.AllowUserToResizeColumns = False
        Me.dgv_Geschwister.AllowUserToResizeRows = False
        Me.dgv_Geschwister.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_Geschwister.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgv_Geschwister.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Geschwister.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgv_G_Col1, Me.dgv_G_col2, Me.dgv_G_col3, Me.dgv_G_col4, Me.dgv_G_col5, Me.dgv_G_col6, Me.dgv_G_col7, Me.dgv_G_Col8})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv_Geschwister.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgv_Geschwister.Location = New System.Drawing.Point(66, 353)
        Me.dgv_Geschwister.MultiSelect = False
        Me.dgv_Geschwister.Name = "dgv_Geschwister"
        Me.dgv_Geschwister.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Geschwister.Size = New System.Drawing.Size(240, 102)
        Me.dgv_Geschwister.TabIndex = 17
        Me.dgv_Geschwister.TabStop = False
        '
        'dgv_G_Col1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgv_G_Col1.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgv_G_Col1.HeaderText = "ID"
        Me.dgv_G_Col1.Name = "dgv_G_Col1"
        Me.dgv_G_Col1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgv_G_col2
        '
        Me.dgv_G_col2.HeaderText = "Name"
        Me.dgv_G_col2.Name = "dgv_G_col2"
        Me.dgv_G_col2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgv_G_col3
        '
        Me.dgv_G_col3.HeaderText = "Geburtsname"
        Me.dgv_G_col3.Name = "dgv_G_col3"
        Me.dgv_G_col3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgv_G_col4
        '
        Me.dgv_G_col4.HeaderText = "Vorname"
        Me.dgv_G_col4.Name = "dgv_G_col4"
        Me.dgv_G_col4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgv_G_col5
        '
        Me.dgv_G_col5.HeaderText = "Geb.Datum"
        Me.dgv_G_col5.Name = "dgv_G_col5"
        Me.dgv_G_col5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgv_G_col6
        '
        Me.dgv_G_col6.HeaderText = "St.Datum"
        Me.dgv_G_col6.Name = "dgv_G_col6"
        Me.dgv_G_col6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgv_G_col7
        '
        Me.dgv_G_col7.HeaderText = "Sort"
        Me.dgv_G_col7.Name = "dgv_G_col7"
        Me.dgv_G_col7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.dgv_G_col7.Visible = False
        Me.dgv_G_col7.Width = 51
        '
        'dgv_G_Col8
        '
        Me.dgv_G_Col8.HeaderText = "Geschlecht"
        Me.dgv_G_Col8.Name = "dgv_G_Col8"
        Me.dgv_G_Col8.Visible = False
        Me.dgv_G_Col8.Width = 86
        '
        'lbl_01_Geschwister
        '
        Me.lbl_01_Geschwister.AutoSize = True
        Me.lbl_01_Geschwister.BackColor = System.Drawing.Color.NavajoWhite
        Me.lbl_01_Geschwister.Location = New System.Drawing.Point(10, 290)
        Me.lbl_01_Geschwister.Name = "lbl_01_Geschwister"
        Me.lbl_01_Geschwister.Size = New System.Drawing.Size(65, 13)
        Me.lbl_01_Geschwister.TabIndex = 4
        Me.lbl_01_Geschwister.Text = "Geschwister"
        '
        'dgv_Kinder
        '
        Me.dgv_Kinder.AllowUserToAddRows = False
        Me.dgv_Kinder.AllowUserToDeleteRows = False
        Me.dgv_Kinder.AllowUserToResizeColumns = False
        Me.dgv_Kinder.AllowUserToResizeRows = False
        Me.dgv_Kinder.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgv_Kinder.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Kinder.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42})
        Me.dgv_Kinder.Location = New System.Drawing.Point(66, 213)
        Me.dgv_Kinder.MultiSelect = False
        Me.dgv_Kinder.Name = "dgv_Kinder"
        Me.dgv_Kinder.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Kinder.Size = New System.Drawing.Size(240, 102)
        Me.dgv_Kinder.TabIndex = 19
        Me.dgv_Kinder.TabStop = False
        '
        'DataGridViewTextBoxColumn36
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn36.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Geburtsname"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Vorname"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Geb.Datum"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "St.Datum"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Sort"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.Visible = False
        '
        'lbl_01_Vater
        '
        Me.lbl_01_Vater.AutoSize = True
        Me.lbl_01_Vater.BackColor = System.Drawing.Color.NavajoWhite
        Me.lbl_01_Vater.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_01_Vater.Location = New System.Drawing.Point(13, 54)
        Me.lbl_01_Vater.Name = "lbl_01_Vater"
        Me.lbl_01_Vater.Size = New System.Drawing.Size(34, 15)
        Me.lbl_01_Vater.TabIndex = 20
        Me.lbl_01_Vater.Text = "Vater"
        '
        'dgv_Ehen
        '
        Me.dgv_Ehen.AllowUserToAddRows = False
        Me.dgv_Ehen.AllowUserToDeleteRows = False
        Me.dgv_Ehen.AllowUserToResizeColumns = False
        Me.dgv_Ehen.AllowUserToResizeRows = False
        Me.dgv_Ehen.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgv_Ehen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Ehen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        Me.dgv_Ehen.Location = New System.Drawing.Point(66, 479)
        Me.dgv_Ehen.Name = "dgv_Ehen"
        Me.dgv_Ehen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Ehen.Size = New System.Drawing.Size(240, 102)
        Me.dgv_Ehen.TabIndex = 19
        Me.dgv_Ehen.TabStop = False
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn8.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Geburtsname"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Vorname"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Geb.Datum"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "St.Datum"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Sort"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'lbx_01_Mutter2
        '
        Me.lbx_01_Mutter2.AutoSize = True
        Me.lbx_01_Mutter2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbx_01_Mutter2.Location = New System.Drawing.Point(66, 182)
        Me.lbx_01_Mutter2.Name = "lbx_01_Mutter2"
        Me.lbx_01_Mutter2.Size = New System.Drawing.Size(82, 15)
        Me.lbx_01_Mutter2.TabIndex = 12
        Me.lbx_01_Mutter2.Text = "lbx_01_Mutter2"
        '
        'bt_01_Mutter
        '
        Me.bt_01_Mutter.Location = New System.Drawing.Point(160, 102)
        Me.bt_01_Mutter.Name = "bt_01_Mutter"
        Me.bt_01_Mutter.Size = New System.Drawing.Size(32, 15)
        Me.bt_01_Mutter.TabIndex = 14
        Me.bt_01_Mutter.TabStop = False
        Me.bt_01_Mutter.Text = "<=="
        Me.bt_01_Mutter.UseVisualStyleBackColor = True
        '
        'lbl_01_Kinder
        '
        Me.lbl_01_Kinder.AutoSize = True
        Me.lbl_01_Kinder.BackColor = System.Drawing.Color.NavajoWhite
        Me.lbl_01_Kinder.Location = New System.Drawing.Point(10, 159)
        Me.lbl_01_Kinder.Name = "lbl_01_Kinder"
        Me.lbl_01_Kinder.Size = New System.Drawing.Size(37, 13)
        Me.lbl_01_Kinder.TabIndex = 3
        Me.lbl_01_Kinder.Text = "Kinder"
        '
        'gbx_01_Ansicht
        '
        Me.gbx_01_Ansicht.Controls.Add(Me.rb_01_Pic)
        Me.gbx_01_Ansicht.Controls.Add(Me.rb_01_Daten)
        Me.gbx_01_Ansicht.Location = New System.Drawing.Point(25, 35)
        Me.gbx_01_Ansicht.Name = "gbx_01_Ansicht"
        Me.gbx_01_Ansicht.Size = New System.Drawing.Size(468, 39)
        Me.gbx_01_Ansicht.TabIndex = 4
        Me.gbx_01_Ansicht.TabStop = False
        Me.gbx_01_Ansicht.Text = "Ansicht"
        '
        'rb_01_Pic
        '
        Me.rb_01_Pic.AutoSize = True
        Me.rb_01_Pic.Location = New System.Drawing.Point(115, 18)
        Me.rb_01_Pic.Name = "rb_01_Pic"
        Me.rb_01_Pic.Size = New System.Drawing.Size(51, 17)
        Me.rb_01_Pic.TabIndex = 1
        Me.rb_01_Pic.Text = "Bilder"
        Me.rb_01_Pic.UseVisualStyleBackColor = True
        '
        'rb_01_Daten
        '
        Me.rb_01_Daten.AutoSize = True
        Me.rb_01_Daten.Location = New System.Drawing.Point(29, 18)
        Me.rb_01_Daten.Name = "rb_01_Daten"
        Me.rb_01_Daten.Size = New System.Drawing.Size(54, 17)
        Me.rb_01_Daten.TabIndex = 0
        Me.rb_01_Daten.Text = "Daten"
        Me.rb_01_Daten.UseVisualStyleBackColor = True
        '
        'lbx_01_Mutter1
        '
        Me.lbx_01_Mutter1.AutoSize = True
        Me.lbx_01_Mutter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbx_01_Mutter1.Location = New System.Drawing.Point(66, 159)
        Me.lbx_01_Mutter1.Name = "lbx_01_Mutter1"
        Me.lbx_01_Mutter1.Size = New System.Drawing.Size(82, 15)
        Me.lbx_01_Mutter1.TabIndex = 11
        Me.lbx_01_Mutter1.Text = "lbx_01_Mutter1"
        '
        'lbx_01_Vater2
        '
        Me.lbx_01_Vater2.AutoSize = True
        Me.lbx_01_Vater2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbx_01_Vater2.Location = New System.Drawing.Point(66, 136)
        Me.lbx_01_Vater2.Name = "lbx_01_Vater2"
        Me.lbx_01_Vater2.Size = New System.Drawing.Size(77, 15)
        Me.lbx_01_Vater2.TabIndex = 10
        Me.lbx_01_Vater2.Text = "lbx_01_Vater2"
        '
        'lbl_01_Mutter
        '
        Me.lbl_01_Mutter.AutoSize = True
        Me.lbl_01_Mutter.BackColor = System.Drawing.Color.NavajoWhite
        Me.lbl_01_Mutter.Location = New System.Drawing.Point(10, 105)
        Me.lbl_01_Mutter.Name = "lbl_01_Mutter"
        Me.lbl_01_Mutter.Size = New System.Drawing.Size(37, 13)
        Me.lbl_01_Mutter.TabIndex = 2
        Me.lbl_01_Mutter.Text = "Mutter"
        '
        'Stat_Copyright
        '
        Me.Stat_Copyright.Name = "Stat_Copyright"
        Me.Stat_Copyright.Size = New System.Drawing.Size(60, 17)
        Me.Stat_Copyright.Text = "Copyright"
        '
        'Stat_Prog
        '
        Me.Stat_Prog.Name = "Stat_Prog"
        Me.Stat_Prog.Size = New System.Drawing.Size(57, 17)
        Me.Stat_Prog.Text = "Stat_Prog"
        '
        'Stat_Release
        '
        Me.Stat_Release.Name = "Stat_Release"
        Me.Stat_Release.Size = New System.Drawing.Size(46, 17)
        Me.Stat_Release.Text = "Release"
        '
        'Stat_DB
        '
        Me.Stat_DB.Name = "Stat_DB"
        Me.Stat_DB.Size = New System.Drawing.Size(55, 17)
        Me.Stat_DB.Text = "DataBase"
        '
        'Stat_Anzahl
        '
        Me.Stat_Anzahl.Name = "Stat_Anzahl"
        Me.Stat_Anzahl.Size = New System.Drawing.Size(43, 17)
        Me.Stat_Anzahl.Text = "Anzahl"
        '
        'Stat_Datum
        '
        Me.Stat_Datum.Name = "Stat_Datum"
        Me.Stat_Datum.Size = New System.Drawing.Size(43, 17)
        Me.Stat_Datum.Text = "Datum"
        '
        'Stat_Zeit
        '
        Me.Stat_Zeit.Name = "Stat_Zeit"
        Me.Stat_Zeit.Size = New System.Drawing.Size(27, 17)
        Me.Stat_Zeit.Text = "Zeit"
        '
        'ofd_Pic
        '
        Me.ofd_Pic.Title = "Dateiauswahl"
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.White
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn1_Datei, Me.mn2_Bearbeiten, Me.mn3_Listen, Me.mn4_Grafik, Me.mn5_Aufgaben, Me.mn6_Util, Me.mn_Util, Me.mn9_Hilfe})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1427, 24)
        Me.MenuStrip.TabIndex = 15
        Me.MenuStrip.Text = "MenuStrip"
        '
        'mn1_Datei
        '
        Me.mn1_Datei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn11_DB_Auswahl1, Me.mn12_DB_Neu1, Me.mn13_Import1, Me.mn14_Export1, Me.mn1_Drucker, Me.mn15_Monitor1, Me.mn19_Progende1})
        Me.mn1_Datei.Name = "mn1_Datei"
        Me.mn1_Datei.Size = New System.Drawing.Size(46, 20)
        Me.mn1_Datei.Text = "Datei"
        '
        'mn11_DB_Auswahl1
        '
        Me.mn11_DB_Auswahl1.Name = "mn11_DB_Auswahl1"
        Me.mn11_DB_Auswahl1.Size = New System.Drawing.Size(157, 22)
        Me.mn11_DB_Auswahl1.Text = "Auswahl DB"
        '
        'mn12_DB_Neu1
        '
        Me.mn12_DB_Neu1.Name = "mn12_DB_Neu1"
        Me.mn12_DB_Neu1.Size = New System.Drawing.Size(157, 22)
        Me.mn12_DB_Neu1.Text = "DB Neu"
        '
        'mn13_Import1
        '
        Me.mn13_Import1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn131_ImpGM, Me.mn132_Imp_GC})
        Me.mn13_Import1.Name = "mn13_Import1"
        Me.mn13_Import1.Size = New System.Drawing.Size(157, 22)
        Me.mn13_Import1.Text = "Import"
        '
        'mn131_ImpGM
        '
        Me.mn131_ImpGM.Name = "mn131_ImpGM"
        Me.mn131_ImpGM.Size = New System.Drawing.Size(170, 22)
        Me.mn131_ImpGM.Text = "Import GenMaster"
        '
        'mn132_Imp_GC
        '
        Me.mn132_Imp_GC.Name = "mn132_Imp_GC"
        Me.mn132_Imp_GC.Size = New System.Drawing.Size(170, 22)
        Me.mn132_Imp_GC.Text = "Import GedCom"
        '
        'mn14_Export1
        '
        Me.mn14_Export1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_141_ExpGC})
        Me.mn14_Export1.Name = "mn14_Export1"
        Me.mn14_Export1.Size = New System.Drawing.Size(157, 22)
        Me.mn14_Export1.Text = "Export"
        '
        'mn_141_ExpGC
        '
        Me.mn_141_ExpGC.Name = "mn_141_ExpGC"
        Me.mn_141_ExpGC.Size = New System.Drawing.Size(158, 22)
        Me.mn_141_ExpGC.Text = "Export GedCom"
        '
        'mn15_Monitor1
        '
        Me.mn15_Monitor1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn161_1, Me.mn161_2, Me.mn161_3})
        Me.mn15_Monitor1.Name = "mn15_Monitor1"
        Me.mn15_Monitor1.Size = New System.Drawing.Size(157, 22)
        Me.mn15_Monitor1.Text = "Monitor"
        '
        'mn161_1
        '
        Me.mn161_1.Name = "mn161_1"
        Me.mn161_1.Size = New System.Drawing.Size(192, 22)
        Me.mn161_1.Text = "Auflösung 1920 x 1080"
        '
        'mn161_2
        '
        Me.mn161_2.Name = "mn161_2"
        Me.mn161_2.Size = New System.Drawing.Size(192, 22)
        Me.mn161_2.Text = "Auflösung 1280 x 720"
        '
        'mn161_3
        '
        Me.mn161_3.Name = "mn161_3"
        Me.mn161_3.Size = New System.Drawing.Size(192, 22)
        Me.mn161_3.Text = "Auflösung 1024 x 768"
        '
        'mn19_Progende1
        '
        Me.mn19_Progende1.Name = "mn19_Progende1"
        Me.mn19_Progende1.Size = New System.Drawing.Size(157, 22)
        Me.mn19_Progende1.Text = "Programmende"
        '
        'mn2_Bearbeiten
        '
        Me.mn2_Bearbeiten.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn21_Person_Neu, Me.mn22_Aendern, Me.mn23_Loeschen, Me.mn24_Search, Me.mn25_Konsistenz})
        Me.mn2_Bearbeiten.Name = "mn2_Bearbeiten"
        Me.mn2_Bearbeiten.Size = New System.Drawing.Size(75, 20)
        Me.mn2_Bearbeiten.Text = "Bearbeiten"
        '
        'mn21_Person_Neu
        '
        Me.mn21_Person_Neu.Name = "mn21_Person_Neu"
        Me.mn21_Person_Neu.Size = New System.Drawing.Size(168, 22)
        Me.mn21_Person_Neu.Text = "Neuanlage"
        '
        'mn22_Aendern
        '
        Me.mn22_Aendern.Name = "mn22_Aendern"
        Me.mn22_Aendern.Size = New System.Drawing.Size(168, 22)
        Me.mn22_Aendern.Text = "Ändern"
        '
        'mn23_Loeschen
        '
        Me.mn23_Loeschen.Name = "mn23_Loeschen"
        Me.mn23_Loeschen.Size = New System.Drawing.Size(168, 22)
        Me.mn23_Loeschen.Text = "Loeschen"
        '
        'mn24_Search
        '
        Me.mn24_Search.Name = "mn24_Search"
        Me.mn24_Search.Size = New System.Drawing.Size(168, 22)
        Me.mn24_Search.Text = "Suchen"
        '
        'mn25_Konsistenz
        '
        Me.mn25_Konsistenz.Name = "mn25_Konsistenz"
        Me.mn25_Konsistenz.Size = New System.Drawing.Size(168, 22)
        Me.mn25_Konsistenz.Text = "Konsistenz prüfen"
        '
        'mn3_Listen
        '
        Me.mn3_Listen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn31_Liste_NF, Me.mn32_Liste_VF})
        Me.mn3_Listen.Name = "mn3_Listen"
        Me.mn3_Listen.Size = New System.Drawing.Size(50, 20)
        Me.mn3_Listen.Text = "Listen"
        '
        'mn31_Liste_NF
        '
        Me.mn31_Liste_NF.Name = "mn31_Liste_NF"
        Me.mn31_Liste_NF.Size = New System.Drawing.Size(157, 22)
        Me.mn31_Liste_NF.Text = "Nachfahrenliste"
        '
        'mn32_Liste_VF
        '
        Me.mn32_Liste_VF.Name = "mn32_Liste_VF"
        Me.mn32_Liste_VF.Size = New System.Drawing.Size(157, 22)
        Me.mn32_Liste_VF.Text = "Vorfahrenliste"
        '
        'mn4_Grafik
        '
        Me.mn4_Grafik.Name = "mn4_Grafik"
        Me.mn4_Grafik.Size = New System.Drawing.Size(50, 20)
        Me.mn4_Grafik.Text = "Grafik"
        '
        'mn5_Aufgaben
        '
        Me.mn5_Aufgaben.Name = "mn5_Aufgaben"
        Me.mn5_Aufgaben.Size = New System.Drawing.Size(71, 20)
        Me.mn5_Aufgaben.Text = "Aufgaben"
        '
        'mn6_Util
        '
        Me.mn6_Util.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn61_Para, Me.mn62_Search, Me.mn63_Quellen, Me.mn64_QName})
        Me.mn6_Util.Name = "mn6_Util"
        Me.mn6_Util.Size = New System.Drawing.Size(37, 20)
        Me.mn6_Util.Text = "Util"
        '
        'mn61_Para
        '
        Me.mn61_Para.Name = "mn61_Para"
        Me.mn61_Para.Size = New System.Drawing.Size(191, 22)
        Me.mn61_Para.Text = "Parameter"
        '
        'mn62_Search
        '
        Me.mn62_Search.Name = "mn62_Search"
        Me.mn62_Search.Size = New System.Drawing.Size(191, 22)
        Me.mn62_Search.Text = "Suchen"
        '
        'mn63_Quellen
        '
        Me.mn63_Quellen.Name = "mn63_Quellen"
        Me.mn63_Quellen.Size = New System.Drawing.Size(191, 22)
        Me.mn63_Quellen.Text = "Quellen neu aufbauen"
        '
        'mn64_QName
        '
        Me.mn64_QName.Name = "mn64_QName"
        Me.mn64_QName.Size = New System.Drawing.Size(191, 22)
        Me.mn64_QName.Text = "Quellen/Namen"
        '
        'mn9_Hilfe
        '
        Me.mn9_Hilfe.Name = "mn9_Hilfe"
        Me.mn9_Hilfe.Size = New System.Drawing.Size(44, 20)
        Me.mn9_Hilfe.Text = "Hilfe"
        '
        'Stat1
        '
        Me.Stat1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Stat1_Copyright, Me.Stat1_Prog, Me.Stat1_Release, Me.Stat1_DB, Me.Stat1_Anzahl, Me.Stat1_Datum, Me.Stat1_Zeit})
        Me.Stat1.Location = New System.Drawing.Point(0, 809)
        Me.Stat1.Name = "Stat1"
        Me.Stat1.Size = New System.Drawing.Size(1427, 22)
        Me.Stat1.TabIndex = 16
        Me.Stat1.Text = "StatusStrip1"
        '
        'Stat1_Copyright
        '
        Me.Stat1_Copyright.Name = "Stat1_Copyright"
        Me.Stat1_Copyright.Size = New System.Drawing.Size(60, 17)
        Me.Stat1_Copyright.Text = "Copyright"
        '
        'Stat1_Prog
        '
        Me.Stat1_Prog.Name = "Stat1_Prog"
        Me.Stat1_Prog.Size = New System.Drawing.Size(32, 17)
        Me.Stat1_Prog.Text = "Prog"
        '
        'Stat1_Release
        '
        Me.Stat1_Release.Name = "Stat1_Release"
        Me.Stat1_Release.Size = New System.Drawing.Size(46, 17)
        Me.Stat1_Release.Text = "Release"
        '
        'Stat1_DB
        '
        Me.Stat1_DB.Name = "Stat1_DB"
        Me.Stat1_DB.Size = New System.Drawing.Size(22, 17)
        Me.Stat1_DB.Text = "DB"
        '
        'Stat1_Anzahl
        '
        Me.Stat1_Anzahl.Name = "Stat1_Anzahl"
        Me.Stat1_Anzahl.Size = New System.Drawing.Size(43, 17)
        Me.Stat1_Anzahl.Text = "Anzahl"
        '
        'Stat1_Datum
        '
        Me.Stat1_Datum.Name = "Stat1_Datum"
        Me.Stat1_Datum.Size = New System.Drawing.Size(43, 17)
        Me.Stat1_Datum.Text = "Datum"
        '
        'Stat1_Zeit
        '
        Me.Stat1_Zeit.Name = "Stat1_Zeit"
        Me.Stat1_Zeit.Size = New System.Drawing.Size(27, 17)
        Me.Stat1_Zeit.Text = "Zeit"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(14, 89)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(8, 8)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GalvaTor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1427, 831)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Stat1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.pan_Daten)
        Me.Controls.Add(Me.pan_Navi)
        Me.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GalvaTor"
        Me.Text = "GalvaTor"
        Me.pan_Navi.ResumeLayout(False)
        Me.pan_Navi.PerformLayout()
        Me.pan_Daten.ResumeLayout(False)
        Me.spc1.Panel1.ResumeLayout(False)
        Me.spc1.Panel2.ResumeLayout(False)
        Me.spc1.Panel2.PerformLayout()
        CType(Me.spc1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spc1.ResumeLayout(False)
        Me.pan_OK.ResumeLayout(False)
        Me.tb1.ResumeLayout(False)
        Me.Tab_Grund.ResumeLayout(False)
        Me.Tab_Grund.PerformLayout()
        Me.Tab_Taufe.ResumeLayout(False)
        Me.Tab_Taufe.PerformLayout()
        CType(Me.dgv_11_Paten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Beerd.ResumeLayout(False)
        Me.Tab_Beerd.PerformLayout()
        Me.Tab_Ehe.ResumeLayout(False)
        Me.Tab_Ehe.PerformLayout()
        CType(Me.dgv_13_TZ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_13_TZ1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Anschr.ResumeLayout(False)
        Me.Tab_Anschr.PerformLayout()
        CType(Me.dgv_14_Adr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Beruf.ResumeLayout(False)
        Me.Tab_Beruf.PerformLayout()
        CType(Me.dgv_15_Beruf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Text.ResumeLayout(False)
        Me.Tab_Paten.ResumeLayout(False)
        Me.Tab_Paten.PerformLayout()
        CType(Me.dgv_17_Zeugen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_17_Paten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_01_Person.ResumeLayout(False)
        Me.gbx_01_Person.PerformLayout()
        CType(Me.pbx_01_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Pictures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Geschwister, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Kinder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Ehen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_01_Ansicht.ResumeLayout(False)
        Me.gbx_01_Ansicht.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.Stat1.ResumeLayout(False)
        Me.Stat1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
