Partial Public Class GalvaTor
    Inherits System.Windows.Forms.Form

    'Wichtig: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GalvaTor))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'tb1
        '
        Me.tb1.Location = New System.Drawing.Point(35, 35)
        Me.tb1.Name = "tb1"
        Me.tb1.SelectedIndex = 0
        Me.tb1.Size = New System.Drawing.Size(574, 462)
        Me.tb1.TabIndex = 21
        Me.tb1.TabStop = False
        '
        'Tab_Grund
        '
        Me.Tab_Grund.Controls.Add(Me.lbl_10_SDat_P1)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_SDat_P2)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_GDat_P2)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_GDat_P1)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_ISUrk2)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_ISurk)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_IGurk2)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_IGurk)
        Me.Tab_Grund.Controls.Add(Me.bt_10_QS2)
        Me.Tab_Grund.Controls.Add(Me.bt_10_QS1)
        Me.Tab_Grund.Controls.Add(Me.bt_10_QG2)
        Me.Tab_Grund.Controls.Add(Me.bt_10_QG1)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_SDat_Art)
        Me.Tab_Grund.Controls.Add(Me.bt_10_12_SDat)
        Me.Tab_Grund.Controls.Add(Me.cbx_10_SDat)
        Me.Tab_Grund.Controls.Add(Me.bt_10_08_GDat)
        Me.Tab_Grund.Controls.Add(Me.cbx_10_GDat)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_GDat_Art)
        Me.Tab_Grund.Controls.Add(Me.bt_10_07_Titel)
        Me.Tab_Grund.Controls.Add(Me.bt_10_05_Rufname)
        Me.Tab_Grund.Controls.Add(Me.tx_10_Rufname)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_Rufname)
        Me.Tab_Grund.Controls.Add(Me.tx_10_SDat_JJ)
        Me.Tab_Grund.Controls.Add(Me.tx_10_SDat_MM)
        Me.Tab_Grund.Controls.Add(Me.tx_10_SDat_TT)
        Me.Tab_Grund.Controls.Add(Me.tx_10_GDat_JJ)
        Me.Tab_Grund.Controls.Add(Me.tx_10_GDat_MM)
        Me.Tab_Grund.Controls.Add(Me.tx_10_GDat_TT)
        Me.Tab_Grund.Controls.Add(Me.bt_10_15_SUrk2)
        Me.Tab_Grund.Controls.Add(Me.bt_10_11_Gurk2)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_SUrk2)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_GUrk2)
        Me.Tab_Grund.Controls.Add(Me.bt_10_Mutter)
        Me.Tab_Grund.Controls.Add(Me.bt_10_Vater)
        Me.Tab_Grund.Controls.Add(Me.bt_10_14_SUrk)
        Me.Tab_Grund.Controls.Add(Me.bt_10_10_GUrk)
        Me.Tab_Grund.Controls.Add(Me.bt_10_13_Sterb)
        Me.Tab_Grund.Controls.Add(Me.bt_10_09_Geb)
        Me.Tab_Grund.Controls.Add(Me.bt_10_06_Spitzn)
        Me.Tab_Grund.Controls.Add(Me.bt_10_04_Vorname)
        Me.Tab_Grund.Controls.Add(Me.bt_10_02_GebName)
        Me.Tab_Grund.Controls.Add(Me.bt_10_03_NameZ)
        Me.Tab_Grund.Controls.Add(Me.bt_10_01_Name)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_SUrk)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_GUrk)
        Me.Tab_Grund.Controls.Add(Me.tx_10_Mutter)
        Me.Tab_Grund.Controls.Add(Me.tx_10_Vater)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_Mutter)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_Vater)
        Me.Tab_Grund.Controls.Add(Me.tx_10_SOrt)
        Me.Tab_Grund.Controls.Add(Me.tx_10_GOrt)
        Me.Tab_Grund.Controls.Add(Me.tx_10_Geschl)
        Me.Tab_Grund.Controls.Add(Me.tx_10_Titel)
        Me.Tab_Grund.Controls.Add(Me.tx_10_SpitzN)
        Me.Tab_Grund.Controls.Add(Me.tx_10_Vorname)
        Me.Tab_Grund.Controls.Add(Me.tx_10_NameZ)
        Me.Tab_Grund.Controls.Add(Me.tx_10_Name)
        Me.Tab_Grund.Controls.Add(Me.tx_10_GebName)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_SOrt)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_SDat)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_GOrt)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_GDat)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_Geschl)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_Titel)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_SpitzN)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_Vorname)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_NameZ)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_Name)
        Me.Tab_Grund.Controls.Add(Me.lbl_10_GebName)
        Me.Tab_Grund.Location = New System.Drawing.Point(4, 24)
        Me.Tab_Grund.Name = "Tab_Grund"
        Me.Tab_Grund.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_Grund.Size = New System.Drawing.Size(566, 434)
        Me.Tab_Grund.TabIndex = 0
        Me.Tab_Grund.Text = "Grunddaten"
        Me.Tab_Grund.UseVisualStyleBackColor = True
        '
        'lbl_10_SDat_P1
        '
        Me.lbl_10_SDat_P1.AutoSize = True
        Me.lbl_10_SDat_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_10_SDat_P1.Location = New System.Drawing.Point(265, 446)
        Me.lbl_10_SDat_P1.Name = "lbl_10_SDat_P1"
        Me.lbl_10_SDat_P1.Size = New System.Drawing.Size(12, 17)
        Me.lbl_10_SDat_P1.TabIndex = 218
        Me.lbl_10_SDat_P1.Text = "."
        '
        'lbl_10_SDat_P2
        '
        Me.lbl_10_SDat_P2.AutoSize = True
        Me.lbl_10_SDat_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_10_SDat_P2.Location = New System.Drawing.Point(283, 446)
        Me.lbl_10_SDat_P2.Name = "lbl_10_SDat_P2"
        Me.lbl_10_SDat_P2.Size = New System.Drawing.Size(12, 17)
        Me.lbl_10_SDat_P2.TabIndex = 217
        Me.lbl_10_SDat_P2.Text = "."
        '
        'lbl_10_GDat_P2
        '
        Me.lbl_10_GDat_P2.AutoSize = True
        Me.lbl_10_GDat_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_10_GDat_P2.Location = New System.Drawing.Point(247, 446)
        Me.lbl_10_GDat_P2.Name = "lbl_10_GDat_P2"
        Me.lbl_10_GDat_P2.Size = New System.Drawing.Size(12, 17)
        Me.lbl_10_GDat_P2.TabIndex = 216
        Me.lbl_10_GDat_P2.Text = "."
        '
        'lbl_10_GDat_P1
        '
        Me.lbl_10_GDat_P1.AutoSize = True
        Me.lbl_10_GDat_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_10_GDat_P1.Location = New System.Drawing.Point(229, 446)
        Me.lbl_10_GDat_P1.Name = "lbl_10_GDat_P1"
        Me.lbl_10_GDat_P1.Size = New System.Drawing.Size(12, 17)
        Me.lbl_10_GDat_P1.TabIndex = 215
        Me.lbl_10_GDat_P1.Text = "."
        '
        'lbl_10_ISUrk2
        '
        Me.lbl_10_ISUrk2.AutoSize = True
        Me.lbl_10_ISUrk2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_10_ISUrk2.Location = New System.Drawing.Point(125, 505)
        Me.lbl_10_ISUrk2.Name = "lbl_10_ISUrk2"
        Me.lbl_10_ISUrk2.Size = New System.Drawing.Size(27, 17)
        Me.lbl_10_ISUrk2.TabIndex = 214
        Me.lbl_10_ISUrk2.Text = "SI2"
        '
        'lbl_10_ISurk
        '
        Me.lbl_10_ISurk.AutoSize = True
        Me.lbl_10_ISurk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_10_ISurk.Location = New System.Drawing.Point(72, 505)
        Me.lbl_10_ISurk.Name = "lbl_10_ISurk"
        Me.lbl_10_ISurk.Size = New System.Drawing.Size(27, 17)
        Me.lbl_10_ISurk.TabIndex = 213
        Me.lbl_10_ISurk.Text = "SI1"
        '
        'lbl_10_IGurk2
        '
        Me.lbl_10_IGurk2.AutoSize = True
        Me.lbl_10_IGurk2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_10_IGurk2.Location = New System.Drawing.Point(28, 489)
        Me.lbl_10_IGurk2.Name = "lbl_10_IGurk2"
        Me.lbl_10_IGurk2.Size = New System.Drawing.Size(28, 17)
        Me.lbl_10_IGurk2.TabIndex = 212
        Me.lbl_10_IGurk2.Text = "GI2"
        '
        'lbl_10_IGurk
        '
        Me.lbl_10_IGurk.AutoSize = True
        Me.lbl_10_IGurk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_10_IGurk.Location = New System.Drawing.Point(27, 464)
        Me.lbl_10_IGurk.Name = "lbl_10_IGurk"
        Me.lbl_10_IGurk.Size = New System.Drawing.Size(28, 17)
        Me.lbl_10_IGurk.TabIndex = 211
        Me.lbl_10_IGurk.Text = "GI1"
        '
        'bt_10_QS2
        '
        Me.bt_10_QS2.BackgroundImage = CType(resources.GetObject("bt_10_QS2.BackgroundImage"), System.Drawing.Image)
        Me.bt_10_QS2.Location = New System.Drawing.Point(177, 479)
        Me.bt_10_QS2.Name = "bt_10_QS2"
        Me.bt_10_QS2.Size = New System.Drawing.Size(27, 27)
        Me.bt_10_QS2.TabIndex = 206
        Me.bt_10_QS2.Text = "QS2"
        Me.bt_10_QS2.UseVisualStyleBackColor = True
        '
        'bt_10_QS1
        '
        Me.bt_10_QS1.BackgroundImage = CType(resources.GetObject("bt_10_QS1.BackgroundImage"), System.Drawing.Image)
        Me.bt_10_QS1.Location = New System.Drawing.Point(142, 479)
        Me.bt_10_QS1.Name = "bt_10_QS1"
        Me.bt_10_QS1.Size = New System.Drawing.Size(29, 23)
        Me.bt_10_QS1.TabIndex = 205
        Me.bt_10_QS1.Text = "QS1"
        Me.bt_10_QS1.UseVisualStyleBackColor = True
        '
        'bt_10_QG2
        '
        Me.bt_10_QG2.BackgroundImage = CType(resources.GetObject("bt_10_QG2.BackgroundImage"), System.Drawing.Image)
        Me.bt_10_QG2.Location = New System.Drawing.Point(112, 473)
        Me.bt_10_QG2.Name = "bt_10_QG2"
        Me.bt_10_QG2.Size = New System.Drawing.Size(24, 29)
        Me.bt_10_QG2.TabIndex = 204
        Me.bt_10_QG2.Text = "QG2"
        Me.bt_10_QG2.UseVisualStyleBackColor = True
        '
        'bt_10_QG1
        '
        Me.bt_10_QG1.BackgroundImage = CType(resources.GetObject("bt_10_QG1.BackgroundImage"), System.Drawing.Image)
        Me.bt_10_QG1.Location = New System.Drawing.Point(72, 472)
        Me.bt_10_QG1.Name = "bt_10_QG1"
        Me.bt_10_QG1.Size = New System.Drawing.Size(24, 30)
        Me.bt_10_QG1.TabIndex = 203
        Me.bt_10_QG1.Text = "QG1"
        Me.bt_10_QG1.UseVisualStyleBackColor = True
        '
        'lbl_10_SDat_Art
        '
        Me.lbl_10_SDat_Art.AutoSize = True
        Me.lbl_10_SDat_Art.Location = New System.Drawing.Point(500, 342)
        Me.lbl_10_SDat_Art.Name = "lbl_10_SDat_Art"
        Me.lbl_10_SDat_Art.Size = New System.Drawing.Size(64, 15)
        Me.lbl_10_SDat_Art.TabIndex = 67
        Me.lbl_10_SDat_Art.Text = "Datumsart"
        '
        'bt_10_12_SDat
        '
        Me.bt_10_12_SDat.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_12_SDat.Location = New System.Drawing.Point(548, 381)
        Me.bt_10_12_SDat.Name = "bt_10_12_SDat"
        Me.bt_10_12_SDat.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_12_SDat.TabIndex = 66
        Me.bt_10_12_SDat.UseVisualStyleBackColor = True
        '
        'cbx_10_SDat
        '
        Me.cbx_10_SDat.FormattingEnabled = True
        Me.cbx_10_SDat.Location = New System.Drawing.Point(371, 378)
        Me.cbx_10_SDat.Name = "cbx_10_SDat"
        Me.cbx_10_SDat.Size = New System.Drawing.Size(121, 23)
        Me.cbx_10_SDat.TabIndex = 65
        '
        'bt_10_08_GDat
        '
        Me.bt_10_08_GDat.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_08_GDat.Location = New System.Drawing.Point(418, 236)
        Me.bt_10_08_GDat.Name = "bt_10_08_GDat"
        Me.bt_10_08_GDat.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_08_GDat.TabIndex = 64
        Me.bt_10_08_GDat.UseVisualStyleBackColor = True
        '
        'cbx_10_GDat
        '
        Me.cbx_10_GDat.FormattingEnabled = True
        Me.cbx_10_GDat.Location = New System.Drawing.Point(418, 161)
        Me.cbx_10_GDat.Name = "cbx_10_GDat"
        Me.cbx_10_GDat.Size = New System.Drawing.Size(121, 23)
        Me.cbx_10_GDat.TabIndex = 63
        '
        'lbl_10_GDat_Art
        '
        Me.lbl_10_GDat_Art.AutoSize = True
        Me.lbl_10_GDat_Art.Location = New System.Drawing.Point(311, 252)
        Me.lbl_10_GDat_Art.Name = "lbl_10_GDat_Art"
        Me.lbl_10_GDat_Art.Size = New System.Drawing.Size(64, 15)
        Me.lbl_10_GDat_Art.TabIndex = 62
        Me.lbl_10_GDat_Art.Text = "Datumsart"
        '
        'bt_10_07_Titel
        '
        Me.bt_10_07_Titel.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_07_Titel.Location = New System.Drawing.Point(342, 165)
        Me.bt_10_07_Titel.Name = "bt_10_07_Titel"
        Me.bt_10_07_Titel.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_07_Titel.TabIndex = 60
        Me.bt_10_07_Titel.UseVisualStyleBackColor = True
        '
        'bt_10_05_Rufname
        '
        Me.bt_10_05_Rufname.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_05_Rufname.Location = New System.Drawing.Point(342, 112)
        Me.bt_10_05_Rufname.Name = "bt_10_05_Rufname"
        Me.bt_10_05_Rufname.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_05_Rufname.TabIndex = 59
        Me.bt_10_05_Rufname.UseVisualStyleBackColor = True
        '
        'tx_10_Rufname
        '
        Me.tx_10_Rufname.Location = New System.Drawing.Point(101, 112)
        Me.tx_10_Rufname.Name = "tx_10_Rufname"
        Me.tx_10_Rufname.Size = New System.Drawing.Size(201, 21)
        Me.tx_10_Rufname.TabIndex = 58
        '
        'lbl_10_Rufname
        '
        Me.lbl_10_Rufname.AutoSize = True
        Me.lbl_10_Rufname.Location = New System.Drawing.Point(12, 112)
        Me.lbl_10_Rufname.Name = "lbl_10_Rufname"
        Me.lbl_10_Rufname.Size = New System.Drawing.Size(58, 15)
        Me.lbl_10_Rufname.TabIndex = 57
        Me.lbl_10_Rufname.Text = "Rufname"
        '
        'tx_10_SDat_JJ
        '
        Me.tx_10_SDat_JJ.Location = New System.Drawing.Point(521, 52)
        Me.tx_10_SDat_JJ.Name = "tx_10_SDat_JJ"
        Me.tx_10_SDat_JJ.Size = New System.Drawing.Size(39, 21)
        Me.tx_10_SDat_JJ.TabIndex = 56
        '
        'tx_10_SDat_MM
        '
        Me.tx_10_SDat_MM.Location = New System.Drawing.Point(464, 51)
        Me.tx_10_SDat_MM.Name = "tx_10_SDat_MM"
        Me.tx_10_SDat_MM.Size = New System.Drawing.Size(24, 21)
        Me.tx_10_SDat_MM.TabIndex = 54
        '
        'tx_10_SDat_TT
        '
        Me.tx_10_SDat_TT.Location = New System.Drawing.Point(418, 53)
        Me.tx_10_SDat_TT.Name = "tx_10_SDat_TT"
        Me.tx_10_SDat_TT.Size = New System.Drawing.Size(21, 21)
        Me.tx_10_SDat_TT.TabIndex = 52
        '
        'tx_10_GDat_JJ
        '
        Me.tx_10_GDat_JJ.Location = New System.Drawing.Point(521, 20)
        Me.tx_10_GDat_JJ.Name = "tx_10_GDat_JJ"
        Me.tx_10_GDat_JJ.Size = New System.Drawing.Size(39, 21)
        Me.tx_10_GDat_JJ.TabIndex = 49
        '
        'tx_10_GDat_MM
        '
        Me.tx_10_GDat_MM.Location = New System.Drawing.Point(464, 20)
        Me.tx_10_GDat_MM.Name = "tx_10_GDat_MM"
        Me.tx_10_GDat_MM.Size = New System.Drawing.Size(24, 21)
        Me.tx_10_GDat_MM.TabIndex = 48
        '
        'tx_10_GDat_TT
        '
        Me.tx_10_GDat_TT.Location = New System.Drawing.Point(418, 20)
        Me.tx_10_GDat_TT.Name = "tx_10_GDat_TT"
        Me.tx_10_GDat_TT.Size = New System.Drawing.Size(21, 21)
        Me.tx_10_GDat_TT.TabIndex = 47
        '
        'bt_10_15_SUrk2
        '
        Me.bt_10_15_SUrk2.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_15_SUrk2.Location = New System.Drawing.Point(276, 222)
        Me.bt_10_15_SUrk2.Name = "bt_10_15_SUrk2"
        Me.bt_10_15_SUrk2.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_15_SUrk2.TabIndex = 46
        Me.bt_10_15_SUrk2.UseVisualStyleBackColor = True
        '
        'bt_10_11_Gurk2
        '
        Me.bt_10_11_Gurk2.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_11_Gurk2.Location = New System.Drawing.Point(536, 204)
        Me.bt_10_11_Gurk2.Name = "bt_10_11_Gurk2"
        Me.bt_10_11_Gurk2.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_11_Gurk2.TabIndex = 45
        Me.bt_10_11_Gurk2.UseVisualStyleBackColor = True
        '
        'lbl_10_SUrk2
        '
        Me.lbl_10_SUrk2.AutoSize = True
        Me.lbl_10_SUrk2.Location = New System.Drawing.Point(11, 416)
        Me.lbl_10_SUrk2.Name = "lbl_10_SUrk2"
        Me.lbl_10_SUrk2.Size = New System.Drawing.Size(108, 15)
        Me.lbl_10_SUrk2.TabIndex = 42
        Me.lbl_10_SUrk2.Text = "Urk/Quelle (Stand)"
        '
        'lbl_10_GUrk2
        '
        Me.lbl_10_GUrk2.AutoSize = True
        Me.lbl_10_GUrk2.Location = New System.Drawing.Point(301, 224)
        Me.lbl_10_GUrk2.Name = "lbl_10_GUrk2"
        Me.lbl_10_GUrk2.Size = New System.Drawing.Size(108, 15)
        Me.lbl_10_GUrk2.TabIndex = 41
        Me.lbl_10_GUrk2.Text = "Urk/Quelle (Stand)"
        '
        'bt_10_Mutter
        '
        Me.bt_10_Mutter.Image = My.Resources.Resources.ICO3159
        Me.bt_10_Mutter.Location = New System.Drawing.Point(210, 236)
        Me.bt_10_Mutter.Name = "bt_10_Mutter"
        Me.bt_10_Mutter.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_Mutter.TabIndex = 201
        Me.bt_10_Mutter.Text = "?"
        Me.bt_10_Mutter.UseVisualStyleBackColor = True
        '
        'bt_10_Vater
        '
        Me.bt_10_Vater.Image = My.Resources.Resources.ICO3159_16
        Me.bt_10_Vater.Location = New System.Drawing.Point(222, 212)
        Me.bt_10_Vater.Name = "bt_10_Vater"
        Me.bt_10_Vater.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_Vater.TabIndex = 202
        Me.bt_10_Vater.Text = "?"
        Me.bt_10_Vater.UseVisualStyleBackColor = True
        '
        'bt_10_14_SUrk
        '
        Me.bt_10_14_SUrk.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_14_SUrk.Location = New System.Drawing.Point(329, 381)
        Me.bt_10_14_SUrk.Name = "bt_10_14_SUrk"
        Me.bt_10_14_SUrk.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_14_SUrk.TabIndex = 38
        Me.bt_10_14_SUrk.UseVisualStyleBackColor = True
        '
        'bt_10_10_GUrk
        '
        Me.bt_10_10_GUrk.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_10_GUrk.Location = New System.Drawing.Point(329, 308)
        Me.bt_10_10_GUrk.Name = "bt_10_10_GUrk"
        Me.bt_10_10_GUrk.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_10_GUrk.TabIndex = 37
        Me.bt_10_10_GUrk.UseVisualStyleBackColor = True
        '
        'bt_10_13_Sterb
        '
        Me.bt_10_13_Sterb.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_13_Sterb.Location = New System.Drawing.Point(464, 342)
        Me.bt_10_13_Sterb.Name = "bt_10_13_Sterb"
        Me.bt_10_13_Sterb.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_13_Sterb.TabIndex = 36
        Me.bt_10_13_Sterb.UseVisualStyleBackColor = True
        '
        'bt_10_09_Geb
        '
        Me.bt_10_09_Geb.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_09_Geb.Location = New System.Drawing.Point(464, 272)
        Me.bt_10_09_Geb.Name = "bt_10_09_Geb"
        Me.bt_10_09_Geb.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_09_Geb.TabIndex = 35
        Me.bt_10_09_Geb.UseVisualStyleBackColor = True
        '
        'bt_10_06_Spitzn
        '
        Me.bt_10_06_Spitzn.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_06_Spitzn.Location = New System.Drawing.Point(329, 136)
        Me.bt_10_06_Spitzn.Name = "bt_10_06_Spitzn"
        Me.bt_10_06_Spitzn.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_06_Spitzn.TabIndex = 34
        Me.bt_10_06_Spitzn.UseVisualStyleBackColor = True
        '
        'bt_10_04_Vorname
        '
        Me.bt_10_04_Vorname.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_04_Vorname.Location = New System.Drawing.Point(389, 104)
        Me.bt_10_04_Vorname.Name = "bt_10_04_Vorname"
        Me.bt_10_04_Vorname.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_04_Vorname.TabIndex = 33
        Me.bt_10_04_Vorname.UseVisualStyleBackColor = True
        '
        'bt_10_02_GebName
        '
        Me.bt_10_02_GebName.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_02_GebName.Location = New System.Drawing.Point(340, 79)
        Me.bt_10_02_GebName.Name = "bt_10_02_GebName"
        Me.bt_10_02_GebName.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_02_GebName.TabIndex = 32
        Me.bt_10_02_GebName.UseVisualStyleBackColor = True
        '
        'bt_10_03_NameZ
        '
        Me.bt_10_03_NameZ.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_03_NameZ.Location = New System.Drawing.Point(355, 51)
        Me.bt_10_03_NameZ.Name = "bt_10_03_NameZ"
        Me.bt_10_03_NameZ.Size = New System.Drawing.Size(28, 23)
        Me.bt_10_03_NameZ.TabIndex = 31
        Me.bt_10_03_NameZ.UseVisualStyleBackColor = True
        '
        'bt_10_01_Name
        '
        Me.bt_10_01_Name.Image = My.Resources.Resources.NM_Info_No
        Me.bt_10_01_Name.Location = New System.Drawing.Point(340, 10)
        Me.bt_10_01_Name.Name = "bt_10_01_Name"
        Me.bt_10_01_Name.Size = New System.Drawing.Size(30, 23)
        Me.bt_10_01_Name.TabIndex = 30
        Me.bt_10_01_Name.UseVisualStyleBackColor = True
        '
        'lbl_10_SUrk
        '
        Me.lbl_10_SUrk.AutoSize = True
        Me.lbl_10_SUrk.Location = New System.Drawing.Point(11, 381)
        Me.lbl_10_SUrk.Name = "lbl_10_SUrk"
        Me.lbl_10_SUrk.Size = New System.Drawing.Size(111, 15)
        Me.lbl_10_SUrk.TabIndex = 27
        Me.lbl_10_SUrk.Text = "Urk/Quelle (Kirche)"
        '
        'lbl_10_GUrk
        '
        Me.lbl_10_GUrk.AutoSize = True
        Me.lbl_10_GUrk.Location = New System.Drawing.Point(11, 308)
        Me.lbl_10_GUrk.Name = "lbl_10_GUrk"
        Me.lbl_10_GUrk.Size = New System.Drawing.Size(111, 15)
        Me.lbl_10_GUrk.TabIndex = 26
        Me.lbl_10_GUrk.Text = "Urk/Quelle (Kirche)"
        '
        'tx_10_Mutter
        '
        Me.tx_10_Mutter.Location = New System.Drawing.Point(101, 235)
        Me.tx_10_Mutter.Name = "tx_10_Mutter"
        Me.tx_10_Mutter.Size = New System.Drawing.Size(64, 21)
        Me.tx_10_Mutter.TabIndex = 25
        '
        'tx_10_Vater
        '
        Me.tx_10_Vater.Location = New System.Drawing.Point(101, 209)
        Me.tx_10_Vater.Name = "tx_10_Vater"
        Me.tx_10_Vater.Size = New System.Drawing.Size(64, 21)
        Me.tx_10_Vater.TabIndex = 24
        '
        'lbl_10_Mutter
        '
        Me.lbl_10_Mutter.AutoSize = True
        Me.lbl_10_Mutter.Location = New System.Drawing.Point(11, 244)
        Me.lbl_10_Mutter.Name = "lbl_10_Mutter"
        Me.lbl_10_Mutter.Size = New System.Drawing.Size(42, 15)
        Me.lbl_10_Mutter.TabIndex = 23
        Me.lbl_10_Mutter.Text = "Mutter"
        '
        'lbl_10_Vater
        '
        Me.lbl_10_Vater.AutoSize = True
        Me.lbl_10_Vater.Location = New System.Drawing.Point(11, 216)
        Me.lbl_10_Vater.Name = "lbl_10_Vater"
        Me.lbl_10_Vater.Size = New System.Drawing.Size(35, 15)
        Me.lbl_10_Vater.TabIndex = 22
        Me.lbl_10_Vater.Text = "Vater"
        '
        'tx_10_SOrt
        '
        Me.tx_10_SOrt.Location = New System.Drawing.Point(257, 342)
        Me.tx_10_SOrt.Name = "tx_10_SOrt"
        Me.tx_10_SOrt.Size = New System.Drawing.Size(201, 21)
        Me.tx_10_SOrt.TabIndex = 21
        '
        'tx_10_GOrt
        '
        Me.tx_10_GOrt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tx_10_GOrt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.tx_10_GOrt.Location = New System.Drawing.Point(257, 270)
        Me.tx_10_GOrt.Name = "tx_10_GOrt"
        Me.tx_10_GOrt.Size = New System.Drawing.Size(201, 21)
        Me.tx_10_GOrt.TabIndex = 20
        '
        'tx_10_Geschl
        '
        Me.tx_10_Geschl.Location = New System.Drawing.Point(101, 186)
        Me.tx_10_Geschl.Name = "tx_10_Geschl"
        Me.tx_10_Geschl.Size = New System.Drawing.Size(201, 21)
        Me.tx_10_Geschl.TabIndex = 17
        '
        'tx_10_Titel
        '
        Me.tx_10_Titel.Location = New System.Drawing.Point(103, 159)
        Me.tx_10_Titel.Name = "tx_10_Titel"
        Me.tx_10_Titel.Size = New System.Drawing.Size(201, 21)
        Me.tx_10_Titel.TabIndex = 16
        '
        'tx_10_SpitzN
        '
        Me.tx_10_SpitzN.Location = New System.Drawing.Point(104, 136)
        Me.tx_10_SpitzN.Name = "tx_10_SpitzN"
        Me.tx_10_SpitzN.Size = New System.Drawing.Size(201, 21)
        Me.tx_10_SpitzN.TabIndex = 15
        '
        'tx_10_Vorname
        '
        Me.tx_10_Vorname.Location = New System.Drawing.Point(101, 83)
        Me.tx_10_Vorname.Name = "tx_10_Vorname"
        Me.tx_10_Vorname.Size = New System.Drawing.Size(201, 21)
        Me.tx_10_Vorname.TabIndex = 14
        '
        'tx_10_NameZ
        '
        Me.tx_10_NameZ.Location = New System.Drawing.Point(101, 61)
        Me.tx_10_NameZ.Name = "tx_10_NameZ"
        Me.tx_10_NameZ.Size = New System.Drawing.Size(201, 21)
        Me.tx_10_NameZ.TabIndex = 13
        '
        'tx_10_Name
        '
        Me.tx_10_Name.AcceptsTab = True
        Me.tx_10_Name.Location = New System.Drawing.Point(101, 11)
        Me.tx_10_Name.Name = "tx_10_Name"
        Me.tx_10_Name.Size = New System.Drawing.Size(201, 21)
        Me.tx_10_Name.TabIndex = 12
        '
        'tx_10_GebName
        '
        Me.tx_10_GebName.Location = New System.Drawing.Point(104, 43)
        Me.tx_10_GebName.Name = "tx_10_GebName"
        Me.tx_10_GebName.Size = New System.Drawing.Size(201, 21)
        Me.tx_10_GebName.TabIndex = 11
        '
        'lbl_10_SOrt
        '
        Me.lbl_10_SOrt.AutoSize = True
        Me.lbl_10_SOrt.Location = New System.Drawing.Point(192, 345)
        Me.lbl_10_SOrt.Name = "lbl_10_SOrt"
        Me.lbl_10_SOrt.Size = New System.Drawing.Size(57, 15)
        Me.lbl_10_SOrt.TabIndex = 10
        Me.lbl_10_SOrt.Text = "Sterbeort"
        '
        'lbl_10_SDat
        '
        Me.lbl_10_SDat.AutoSize = True
        Me.lbl_10_SDat.Location = New System.Drawing.Point(11, 342)
        Me.lbl_10_SDat.Name = "lbl_10_SDat"
        Me.lbl_10_SDat.Size = New System.Drawing.Size(78, 15)
        Me.lbl_10_SDat.TabIndex = 9
        Me.lbl_10_SDat.Text = "Sterbedatum"
        '
        'lbl_10_GOrt
        '
        Me.lbl_10_GOrt.AutoSize = True
        Me.lbl_10_GOrt.Location = New System.Drawing.Point(186, 273)
        Me.lbl_10_GOrt.Name = "lbl_10_GOrt"
        Me.lbl_10_GOrt.Size = New System.Drawing.Size(64, 15)
        Me.lbl_10_GOrt.TabIndex = 8
        Me.lbl_10_GOrt.Text = "Geburtsort"
        '
        'lbl_10_GDat
        '
        Me.lbl_10_GDat.AutoSize = True
        Me.lbl_10_GDat.Location = New System.Drawing.Point(11, 273)
        Me.lbl_10_GDat.Name = "lbl_10_GDat"
        Me.lbl_10_GDat.Size = New System.Drawing.Size(85, 15)
        Me.lbl_10_GDat.TabIndex = 7
        Me.lbl_10_GDat.Text = "Geburtsdatum"
        '
        'lbl_10_Geschl
        '
        Me.lbl_10_Geschl.AutoSize = True
        Me.lbl_10_Geschl.Location = New System.Drawing.Point(11, 186)
        Me.lbl_10_Geschl.Name = "lbl_10_Geschl"
        Me.lbl_10_Geschl.Size = New System.Drawing.Size(68, 15)
        Me.lbl_10_Geschl.TabIndex = 6
        Me.lbl_10_Geschl.Text = "Geschlecht"
        '
        'lbl_10_Titel
        '
        Me.lbl_10_Titel.AutoSize = True
        Me.lbl_10_Titel.Location = New System.Drawing.Point(11, 162)
        Me.lbl_10_Titel.Name = "lbl_10_Titel"
        Me.lbl_10_Titel.Size = New System.Drawing.Size(30, 15)
        Me.lbl_10_Titel.TabIndex = 5
        Me.lbl_10_Titel.Text = "Titel"
        '
        'lbl_10_SpitzN
        '
        Me.lbl_10_SpitzN.AutoSize = True
        Me.lbl_10_SpitzN.Location = New System.Drawing.Point(11, 136)
        Me.lbl_10_SpitzN.Name = "lbl_10_SpitzN"
        Me.lbl_10_SpitzN.Size = New System.Drawing.Size(66, 15)
        Me.lbl_10_SpitzN.TabIndex = 4
        Me.lbl_10_SpitzN.Text = "Spitzname"
        '
        'lbl_10_Vorname
        '
        Me.lbl_10_Vorname.AutoSize = True
        Me.lbl_10_Vorname.Location = New System.Drawing.Point(10, 83)
        Me.lbl_10_Vorname.Name = "lbl_10_Vorname"
        Me.lbl_10_Vorname.Size = New System.Drawing.Size(57, 15)
        Me.lbl_10_Vorname.TabIndex = 3
        Me.lbl_10_Vorname.Text = "Vorname"
        '
        'lbl_10_NameZ
        '
        Me.lbl_10_NameZ.AutoSize = True
        Me.lbl_10_NameZ.BackColor = System.Drawing.Color.NavajoWhite
        Me.lbl_10_NameZ.Location = New System.Drawing.Point(6, 61)
        Me.lbl_10_NameZ.Name = "lbl_10_NameZ"
        Me.lbl_10_NameZ.Size = New System.Drawing.Size(89, 15)
        Me.lbl_10_NameZ.TabIndex = 2
        Me.lbl_10_NameZ.Text = "Namenszusatz"
        '
        'lbl_10_Name
        '
        Me.lbl_10_Name.AutoSize = True
        Me.lbl_10_Name.BackColor = System.Drawing.Color.NavajoWhite
        Me.lbl_10_Name.Location = New System.Drawing.Point(10, 9)
        Me.lbl_10_Name.Name = "lbl_10_Name"
        Me.lbl_10_Name.Size = New System.Drawing.Size(41, 15)
        Me.lbl_10_Name.TabIndex = 1
        Me.lbl_10_Name.Text = "Name"
        '
        'lbl_10_GebName
        '
        Me.lbl_10_GebName.AutoSize = True
        Me.lbl_10_GebName.BackColor = System.Drawing.Color.NavajoWhite
        Me.lbl_10_GebName.Location = New System.Drawing.Point(10, 46)
        Me.lbl_10_GebName.Name = "lbl_10_GebName"
        Me.lbl_10_GebName.Size = New System.Drawing.Size(82, 15)
        Me.lbl_10_GebName.TabIndex = 0
        Me.lbl_10_GebName.Text = "Geburtsname"
        '
        'Tab_Taufe
        '
        Me.Tab_Taufe.BackColor = System.Drawing.Color.Transparent
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_FDat_P2)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_FDat_P1)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_TDat_P2)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_TDat_P1)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_IFUrk)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_ITUrk)
        Me.Tab_Taufe.Controls.Add(Me.bt_11_QK1)
        Me.Tab_Taufe.Controls.Add(Me.bt_11_QT1)
        Me.Tab_Taufe.Controls.Add(Me.cbx_11_Konf)
        Me.Tab_Taufe.Controls.Add(Me.bt_11_12_FUrk)
        Me.Tab_Taufe.Controls.Add(Me.bt_11_11_FPriester)
        Me.Tab_Taufe.Controls.Add(Me.bt_11_10_FKirche)
        Me.Tab_Taufe.Controls.Add(Me.bt_11_09_FOrt)
        Me.Tab_Taufe.Controls.Add(Me.bt_11_08_FDat)
        Me.Tab_Taufe.Controls.Add(Me.tx_11_FPriester)
        Me.Tab_Taufe.Controls.Add(Me.tx_11_FKirche)
        Me.Tab_Taufe.Controls.Add(Me.tx_11_FOrt)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_FPriester)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_FKirche)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_FOrt)
        Me.Tab_Taufe.Controls.Add(Me.cbx_11_FDat_Art)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_FDat_Art)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_TDat_Art)
        Me.Tab_Taufe.Controls.Add(Me.cbx_11_TDat_Art)
        Me.Tab_Taufe.Controls.Add(Me.bt_11_07_TaufPaten)
        Me.Tab_Taufe.Controls.Add(Me.tx_11_FDat_JJ)
        Me.Tab_Taufe.Controls.Add(Me.tx_11_FDat_MM)
        Me.Tab_Taufe.Controls.Add(Me.tx_11_FDat_TT)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_FUrkunde)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_FDat)
        Me.Tab_Taufe.Controls.Add(Me.tx_11_TDat_JJ)
        Me.Tab_Taufe.Controls.Add(Me.tx_11_TDat_MM)
        Me.Tab_Taufe.Controls.Add(Me.tx_11_TDat_TT)
        Me.Tab_Taufe.Controls.Add(Me.dgv_11_Paten)
        Me.Tab_Taufe.Controls.Add(Me.bt_11_06_Tauf_Urk)
        Me.Tab_Taufe.Controls.Add(Me.bt_11_05_Priester)
        Me.Tab_Taufe.Controls.Add(Me.bt_11_04_Konf)
        Me.Tab_Taufe.Controls.Add(Me.bt_11_03_Tauf_Kirche)
        Me.Tab_Taufe.Controls.Add(Me.bt_11_02_Tauf_Ort)
        Me.Tab_Taufe.Controls.Add(Me.bt_11_01_Tauf_Dat)
        Me.Tab_Taufe.Controls.Add(Me.tx_11_Priester)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_Priester)
        Me.Tab_Taufe.Controls.Add(Me.rtx_11_Bemerk)
        Me.Tab_Taufe.Controls.Add(Me.tx_11_Tauf_Kirche)
        Me.Tab_Taufe.Controls.Add(Me.tx_11_Tauf_Ort)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_Bemerk)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_Paten)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_Tauf_Urk)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_Konf)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_Tauf_Kirche)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_Tauf_Ort)
        Me.Tab_Taufe.Controls.Add(Me.lbl_11_Tauf_Dat)
        Me.Tab_Taufe.Location = New System.Drawing.Point(4, 24)
        Me.Tab_Taufe.Name = "Tab_Taufe"
        Me.Tab_Taufe.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_Taufe.Size = New System.Drawing.Size(566, 434)
        Me.Tab_Taufe.TabIndex = 1
        Me.Tab_Taufe.Text = "Taufe"
        Me.Tab_Taufe.UseVisualStyleBackColor = True
        '
        'lbl_11_FDat_P2
        '
        Me.lbl_11_FDat_P2.AutoSize = True
        Me.lbl_11_FDat_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_FDat_P2.Location = New System.Drawing.Point(465, 473)
        Me.lbl_11_FDat_P2.Name = "lbl_11_FDat_P2"
        Me.lbl_11_FDat_P2.Size = New System.Drawing.Size(12, 17)
        Me.lbl_11_FDat_P2.TabIndex = 215
        Me.lbl_11_FDat_P2.Text = "."
        '
        'lbl_11_FDat_P1
        '
        Me.lbl_11_FDat_P1.AutoSize = True
        Me.lbl_11_FDat_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_FDat_P1.Location = New System.Drawing.Point(447, 473)
        Me.lbl_11_FDat_P1.Name = "lbl_11_FDat_P1"
        Me.lbl_11_FDat_P1.Size = New System.Drawing.Size(12, 17)
        Me.lbl_11_FDat_P1.TabIndex = 214
        Me.lbl_11_FDat_P1.Text = "."
        '
        'lbl_11_TDat_P2
        '
        Me.lbl_11_TDat_P2.AutoSize = True
        Me.lbl_11_TDat_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_TDat_P2.Location = New System.Drawing.Point(429, 473)
        Me.lbl_11_TDat_P2.Name = "lbl_11_TDat_P2"
        Me.lbl_11_TDat_P2.Size = New System.Drawing.Size(12, 17)
        Me.lbl_11_TDat_P2.TabIndex = 213
        Me.lbl_11_TDat_P2.Text = "."
        '
        'lbl_11_TDat_P1
        '
        Me.lbl_11_TDat_P1.AutoSize = True
        Me.lbl_11_TDat_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_TDat_P1.Location = New System.Drawing.Point(411, 473)
        Me.lbl_11_TDat_P1.Name = "lbl_11_TDat_P1"
        Me.lbl_11_TDat_P1.Size = New System.Drawing.Size(12, 17)
        Me.lbl_11_TDat_P1.TabIndex = 212
        Me.lbl_11_TDat_P1.Text = "."
        '
        'lbl_11_IFUrk
        '
        Me.lbl_11_IFUrk.AutoSize = True
        Me.lbl_11_IFUrk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_IFUrk.Location = New System.Drawing.Point(219, 477)
        Me.lbl_11_IFUrk.Name = "lbl_11_IFUrk"
        Me.lbl_11_IFUrk.Size = New System.Drawing.Size(19, 17)
        Me.lbl_11_IFUrk.TabIndex = 211
        Me.lbl_11_IFUrk.Text = "FI"
        '
        'lbl_11_ITUrk
        '
        Me.lbl_11_ITUrk.AutoSize = True
        Me.lbl_11_ITUrk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_ITUrk.Location = New System.Drawing.Point(174, 477)
        Me.lbl_11_ITUrk.Name = "lbl_11_ITUrk"
        Me.lbl_11_ITUrk.Size = New System.Drawing.Size(19, 17)
        Me.lbl_11_ITUrk.TabIndex = 210
        Me.lbl_11_ITUrk.Text = "TI"
        '
        'bt_11_QK1
        '
        Me.bt_11_QK1.BackgroundImage = CType(resources.GetObject("bt_11_QK1.BackgroundImage"), System.Drawing.Image)
        Me.bt_11_QK1.Location = New System.Drawing.Point(94, 498)
        Me.bt_11_QK1.Name = "bt_11_QK1"
        Me.bt_11_QK1.Size = New System.Drawing.Size(24, 20)
        Me.bt_11_QK1.TabIndex = 81
        Me.bt_11_QK1.Text = "Button1"
        Me.bt_11_QK1.UseVisualStyleBackColor = True
        '
        'bt_11_QT1
        '
        Me.bt_11_QT1.BackgroundImage = CType(resources.GetObject("bt_11_QT1.BackgroundImage"), System.Drawing.Image)
        Me.bt_11_QT1.Location = New System.Drawing.Point(42, 498)
        Me.bt_11_QT1.Name = "bt_11_QT1"
        Me.bt_11_QT1.Size = New System.Drawing.Size(24, 20)
        Me.bt_11_QT1.TabIndex = 80
        Me.bt_11_QT1.Text = "Button1"
        Me.bt_11_QT1.UseVisualStyleBackColor = True
        '
        'cbx_11_Konf
        '
        Me.cbx_11_Konf.FormattingEnabled = True
        Me.cbx_11_Konf.Location = New System.Drawing.Point(103, 96)
        Me.cbx_11_Konf.Name = "cbx_11_Konf"
        Me.cbx_11_Konf.Size = New System.Drawing.Size(121, 23)
        Me.cbx_11_Konf.TabIndex = 79
        '
        'bt_11_12_FUrk
        '
        Me.bt_11_12_FUrk.Location = New System.Drawing.Point(478, 148)
        Me.bt_11_12_FUrk.Name = "bt_11_12_FUrk"
        Me.bt_11_12_FUrk.Size = New System.Drawing.Size(24, 23)
        Me.bt_11_12_FUrk.TabIndex = 78
        Me.bt_11_12_FUrk.UseVisualStyleBackColor = True
        '
        'bt_11_11_FPriester
        '
        Me.bt_11_11_FPriester.Location = New System.Drawing.Point(439, 148)
        Me.bt_11_11_FPriester.Name = "bt_11_11_FPriester"
        Me.bt_11_11_FPriester.Size = New System.Drawing.Size(24, 23)
        Me.bt_11_11_FPriester.TabIndex = 77
        Me.bt_11_11_FPriester.UseVisualStyleBackColor = True
        '
        'bt_11_10_FKirche
        '
        Me.bt_11_10_FKirche.Location = New System.Drawing.Point(515, 119)
        Me.bt_11_10_FKirche.Name = "bt_11_10_FKirche"
        Me.bt_11_10_FKirche.Size = New System.Drawing.Size(24, 23)
        Me.bt_11_10_FKirche.TabIndex = 76
        Me.bt_11_10_FKirche.UseVisualStyleBackColor = True
        '
        'bt_11_09_FOrt
        '
        Me.bt_11_09_FOrt.Location = New System.Drawing.Point(482, 119)
        Me.bt_11_09_FOrt.Name = "bt_11_09_FOrt"
        Me.bt_11_09_FOrt.Size = New System.Drawing.Size(24, 23)
        Me.bt_11_09_FOrt.TabIndex = 75
        Me.bt_11_09_FOrt.UseVisualStyleBackColor = True
        '
        'bt_11_08_FDat
        '
        Me.bt_11_08_FDat.Location = New System.Drawing.Point(439, 119)
        Me.bt_11_08_FDat.Name = "bt_11_08_FDat"
        Me.bt_11_08_FDat.Size = New System.Drawing.Size(24, 23)
        Me.bt_11_08_FDat.TabIndex = 74
        Me.bt_11_08_FDat.UseVisualStyleBackColor = True
        '
        'tx_11_FPriester
        '
        Me.tx_11_FPriester.Location = New System.Drawing.Point(103, 204)
        Me.tx_11_FPriester.Name = "tx_11_FPriester"
        Me.tx_11_FPriester.Size = New System.Drawing.Size(107, 21)
        Me.tx_11_FPriester.TabIndex = 73
        '
        'tx_11_FKirche
        '
        Me.tx_11_FKirche.Location = New System.Drawing.Point(266, 305)
        Me.tx_11_FKirche.Name = "tx_11_FKirche"
        Me.tx_11_FKirche.Size = New System.Drawing.Size(107, 21)
        Me.tx_11_FKirche.TabIndex = 72
        '
        'tx_11_FOrt
        '
        Me.tx_11_FOrt.Location = New System.Drawing.Point(267, 289)
        Me.tx_11_FOrt.Name = "tx_11_FOrt"
        Me.tx_11_FOrt.Size = New System.Drawing.Size(107, 21)
        Me.tx_11_FOrt.TabIndex = 71
        '
        'lbl_11_FPriester
        '
        Me.lbl_11_FPriester.AutoSize = True
        Me.lbl_11_FPriester.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_FPriester.Location = New System.Drawing.Point(266, 264)
        Me.lbl_11_FPriester.Name = "lbl_11_FPriester"
        Me.lbl_11_FPriester.Size = New System.Drawing.Size(51, 17)
        Me.lbl_11_FPriester.TabIndex = 70
        Me.lbl_11_FPriester.Text = "Priester"
        '
        'lbl_11_FKirche
        '
        Me.lbl_11_FKirche.AutoSize = True
        Me.lbl_11_FKirche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_FKirche.Location = New System.Drawing.Point(266, 246)
        Me.lbl_11_FKirche.Name = "lbl_11_FKirche"
        Me.lbl_11_FKirche.Size = New System.Drawing.Size(85, 17)
        Me.lbl_11_FKirche.TabIndex = 69
        Me.lbl_11_FKirche.Text = "Komm-Kirche"
        '
        'lbl_11_FOrt
        '
        Me.lbl_11_FOrt.AutoSize = True
        Me.lbl_11_FOrt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_FOrt.Location = New System.Drawing.Point(266, 229)
        Me.lbl_11_FOrt.Name = "lbl_11_FOrt"
        Me.lbl_11_FOrt.Size = New System.Drawing.Size(66, 17)
        Me.lbl_11_FOrt.TabIndex = 68
        Me.lbl_11_FOrt.Text = "Komm-Ort"
        '
        'cbx_11_FDat_Art
        '
        Me.cbx_11_FDat_Art.FormattingEnabled = True
        Me.cbx_11_FDat_Art.Location = New System.Drawing.Point(352, 220)
        Me.cbx_11_FDat_Art.Name = "cbx_11_FDat_Art"
        Me.cbx_11_FDat_Art.Size = New System.Drawing.Size(121, 23)
        Me.cbx_11_FDat_Art.TabIndex = 67
        '
        'lbl_11_FDat_Art
        '
        Me.lbl_11_FDat_Art.AutoSize = True
        Me.lbl_11_FDat_Art.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_FDat_Art.Location = New System.Drawing.Point(266, 195)
        Me.lbl_11_FDat_Art.Name = "lbl_11_FDat_Art"
        Me.lbl_11_FDat_Art.Size = New System.Drawing.Size(66, 17)
        Me.lbl_11_FDat_Art.TabIndex = 66
        Me.lbl_11_FDat_Art.Text = "Datumsart"
        '
        'lbl_11_TDat_Art
        '
        Me.lbl_11_TDat_Art.AutoSize = True
        Me.lbl_11_TDat_Art.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_TDat_Art.Location = New System.Drawing.Point(215, 31)
        Me.lbl_11_TDat_Art.Name = "lbl_11_TDat_Art"
        Me.lbl_11_TDat_Art.Size = New System.Drawing.Size(66, 17)
        Me.lbl_11_TDat_Art.TabIndex = 65
        Me.lbl_11_TDat_Art.Text = "Datumsart"
        '
        'cbx_11_TDat_Art
        '
        Me.cbx_11_TDat_Art.FormattingEnabled = True
        Me.cbx_11_TDat_Art.Location = New System.Drawing.Point(294, 28)
        Me.cbx_11_TDat_Art.Name = "cbx_11_TDat_Art"
        Me.cbx_11_TDat_Art.Size = New System.Drawing.Size(121, 23)
        Me.cbx_11_TDat_Art.TabIndex = 64
        '
        'bt_11_07_TaufPaten
        '
        Me.bt_11_07_TaufPaten.Image = My.Resources.Resources.ICO3159_16
        Me.bt_11_07_TaufPaten.Location = New System.Drawing.Point(548, 114)
        Me.bt_11_07_TaufPaten.Name = "bt_11_07_TaufPaten"
        Me.bt_11_07_TaufPaten.Size = New System.Drawing.Size(24, 23)
        Me.bt_11_07_TaufPaten.TabIndex = 37
        Me.bt_11_07_TaufPaten.UseVisualStyleBackColor = True
        '
        'tx_11_FDat_JJ
        '
        Me.tx_11_FDat_JJ.Location = New System.Drawing.Point(536, 185)
        Me.tx_11_FDat_JJ.Name = "tx_11_FDat_JJ"
        Me.tx_11_FDat_JJ.Size = New System.Drawing.Size(24, 21)
        Me.tx_11_FDat_JJ.TabIndex = 36
        '
        'tx_11_FDat_MM
        '
        Me.tx_11_FDat_MM.Location = New System.Drawing.Point(482, 185)
        Me.tx_11_FDat_MM.Name = "tx_11_FDat_MM"
        Me.tx_11_FDat_MM.Size = New System.Drawing.Size(24, 21)
        Me.tx_11_FDat_MM.TabIndex = 34
        '
        'tx_11_FDat_TT
        '
        Me.tx_11_FDat_TT.Location = New System.Drawing.Point(431, 185)
        Me.tx_11_FDat_TT.Name = "tx_11_FDat_TT"
        Me.tx_11_FDat_TT.Size = New System.Drawing.Size(24, 21)
        Me.tx_11_FDat_TT.TabIndex = 32
        '
        'lbl_11_FUrkunde
        '
        Me.lbl_11_FUrkunde.AutoSize = True
        Me.lbl_11_FUrkunde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_FUrkunde.Location = New System.Drawing.Point(22, 233)
        Me.lbl_11_FUrkunde.Name = "lbl_11_FUrkunde"
        Me.lbl_11_FUrkunde.Size = New System.Drawing.Size(72, 17)
        Me.lbl_11_FUrkunde.TabIndex = 29
        Me.lbl_11_FUrkunde.Text = "Komm-Urk."
        '
        'lbl_11_FDat
        '
        Me.lbl_11_FDat.AutoSize = True
        Me.lbl_11_FDat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_FDat.Location = New System.Drawing.Point(31, 189)
        Me.lbl_11_FDat.Name = "lbl_11_FDat"
        Me.lbl_11_FDat.Size = New System.Drawing.Size(87, 17)
        Me.lbl_11_FDat.TabIndex = 28
        Me.lbl_11_FDat.Text = "Komm-Datum"
        '
        'tx_11_TDat_JJ
        '
        Me.tx_11_TDat_JJ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tx_11_TDat_JJ.Location = New System.Drawing.Point(190, 32)
        Me.tx_11_TDat_JJ.Name = "tx_11_TDat_JJ"
        Me.tx_11_TDat_JJ.Size = New System.Drawing.Size(20, 21)
        Me.tx_11_TDat_JJ.TabIndex = 27
        '
        'tx_11_TDat_MM
        '
        Me.tx_11_TDat_MM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tx_11_TDat_MM.Location = New System.Drawing.Point(145, 32)
        Me.tx_11_TDat_MM.Name = "tx_11_TDat_MM"
        Me.tx_11_TDat_MM.Size = New System.Drawing.Size(20, 21)
        Me.tx_11_TDat_MM.TabIndex = 25
        '
        'tx_11_TDat_TT
        '
        Me.tx_11_TDat_TT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tx_11_TDat_TT.Location = New System.Drawing.Point(100, 4)
        Me.tx_11_TDat_TT.Name = "tx_11_TDat_TT"
        Me.tx_11_TDat_TT.Size = New System.Drawing.Size(20, 21)
        Me.tx_11_TDat_TT.TabIndex = 23
        '
        'dgv_11_Paten
        '
        Me.dgv_11_Paten.AllowUserToAddRows = False
        Me.dgv_11_Paten.AllowUserToDeleteRows = False
        Me.dgv_11_Paten.AllowUserToResizeColumns = False
        Me.dgv_11_Paten.AllowUserToResizeRows = False
        Me.dgv_11_Paten.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgv_11_Paten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_11_Paten.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.Del, Me.DataGridViewTextBoxColumn49})
        Me.dgv_11_Paten.Location = New System.Drawing.Point(30, 260)
        Me.dgv_11_Paten.MultiSelect = False
        Me.dgv_11_Paten.Name = "dgv_11_Paten"
        Me.dgv_11_Paten.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_11_Paten.Size = New System.Drawing.Size(189, 63)
        Me.dgv_11_Paten.TabIndex = 22
        Me.dgv_11_Paten.TabStop = False
        '
        'DataGridViewTextBoxColumn43
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn43.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "Geburtsname"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "Vorname"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "Geb.Datum"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "St.Datum"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Del
        '
        Me.Del.HeaderText = "Del"
        Me.Del.Name = "Del"
        Me.Del.ReadOnly = True
        Me.Del.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Del.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "Sort"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.Visible = False
        '
        'bt_11_06_Tauf_Urk
        '
        Me.bt_11_06_Tauf_Urk.Location = New System.Drawing.Point(542, 76)
        Me.bt_11_06_Tauf_Urk.Name = "bt_11_06_Tauf_Urk"
        Me.bt_11_06_Tauf_Urk.Size = New System.Drawing.Size(24, 23)
        Me.bt_11_06_Tauf_Urk.TabIndex = 21
        Me.bt_11_06_Tauf_Urk.UseVisualStyleBackColor = True
        '
        'bt_11_05_Priester
        '
        Me.bt_11_05_Priester.Location = New System.Drawing.Point(391, 168)
        Me.bt_11_05_Priester.Name = "bt_11_05_Priester"
        Me.bt_11_05_Priester.Size = New System.Drawing.Size(24, 23)
        Me.bt_11_05_Priester.TabIndex = 20
        Me.bt_11_05_Priester.UseVisualStyleBackColor = True
        '
        'bt_11_04_Konf
        '
        Me.bt_11_04_Konf.Location = New System.Drawing.Point(391, 139)
        Me.bt_11_04_Konf.Name = "bt_11_04_Konf"
        Me.bt_11_04_Konf.Size = New System.Drawing.Size(24, 23)
        Me.bt_11_04_Konf.TabIndex = 19
        Me.bt_11_04_Konf.UseVisualStyleBackColor = True
        '
        'bt_11_03_Tauf_Kirche
        '
        Me.bt_11_03_Tauf_Kirche.Location = New System.Drawing.Point(401, 106)
        Me.bt_11_03_Tauf_Kirche.Name = "bt_11_03_Tauf_Kirche"
        Me.bt_11_03_Tauf_Kirche.Size = New System.Drawing.Size(24, 23)
        Me.bt_11_03_Tauf_Kirche.TabIndex = 18
        Me.bt_11_03_Tauf_Kirche.UseVisualStyleBackColor = True
        '
        'bt_11_02_Tauf_Ort
        '
        Me.bt_11_02_Tauf_Ort.Location = New System.Drawing.Point(512, 81)
        Me.bt_11_02_Tauf_Ort.Name = "bt_11_02_Tauf_Ort"
        Me.bt_11_02_Tauf_Ort.Size = New System.Drawing.Size(24, 23)
        Me.bt_11_02_Tauf_Ort.TabIndex = 17
        Me.bt_11_02_Tauf_Ort.UseVisualStyleBackColor = True
        '
        'bt_11_01_Tauf_Dat
        '
        Me.bt_11_01_Tauf_Dat.Location = New System.Drawing.Point(449, 86)
        Me.bt_11_01_Tauf_Dat.Name = "bt_11_01_Tauf_Dat"
        Me.bt_11_01_Tauf_Dat.Size = New System.Drawing.Size(24, 23)
        Me.bt_11_01_Tauf_Dat.TabIndex = 16
        Me.bt_11_01_Tauf_Dat.UseVisualStyleBackColor = True
        '
        'tx_11_Priester
        '
        Me.tx_11_Priester.Location = New System.Drawing.Point(103, 115)
        Me.tx_11_Priester.Name = "tx_11_Priester"
        Me.tx_11_Priester.Size = New System.Drawing.Size(107, 21)
        Me.tx_11_Priester.TabIndex = 15
        '
        'lbl_11_Priester
        '
        Me.lbl_11_Priester.AutoSize = True
        Me.lbl_11_Priester.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_Priester.Location = New System.Drawing.Point(31, 112)
        Me.lbl_11_Priester.Name = "lbl_11_Priester"
        Me.lbl_11_Priester.Size = New System.Drawing.Size(51, 17)
        Me.lbl_11_Priester.TabIndex = 14
        Me.lbl_11_Priester.Text = "Priester"
        '
        'rtx_11_Bemerk
        '
        Me.rtx_11_Bemerk.Location = New System.Drawing.Point(35, 355)
        Me.rtx_11_Bemerk.Name = "rtx_11_Bemerk"
        Me.rtx_11_Bemerk.Size = New System.Drawing.Size(359, 80)
        Me.rtx_11_Bemerk.TabIndex = 13
        Me.rtx_11_Bemerk.Text = ""
        '
        'tx_11_Tauf_Kirche
        '
        Me.tx_11_Tauf_Kirche.Location = New System.Drawing.Point(100, 76)
        Me.tx_11_Tauf_Kirche.Name = "tx_11_Tauf_Kirche"
        Me.tx_11_Tauf_Kirche.Size = New System.Drawing.Size(294, 21)
        Me.tx_11_Tauf_Kirche.TabIndex = 10
        '
        'tx_11_Tauf_Ort
        '
        Me.tx_11_Tauf_Ort.Location = New System.Drawing.Point(100, 54)
        Me.tx_11_Tauf_Ort.Name = "tx_11_Tauf_Ort"
        Me.tx_11_Tauf_Ort.Size = New System.Drawing.Size(294, 21)
        Me.tx_11_Tauf_Ort.TabIndex = 9
        '
        'lbl_11_Bemerk
        '
        Me.lbl_11_Bemerk.AutoSize = True
        Me.lbl_11_Bemerk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_Bemerk.Location = New System.Drawing.Point(32, 334)
        Me.lbl_11_Bemerk.Name = "lbl_11_Bemerk"
        Me.lbl_11_Bemerk.Size = New System.Drawing.Size(73, 17)
        Me.lbl_11_Bemerk.TabIndex = 6
        Me.lbl_11_Bemerk.Text = "Bemerkung"
        '
        'lbl_11_Paten
        '
        Me.lbl_11_Paten.AutoSize = True
        Me.lbl_11_Paten.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_Paten.Location = New System.Drawing.Point(30, 166)
        Me.lbl_11_Paten.Name = "lbl_11_Paten"
        Me.lbl_11_Paten.Size = New System.Drawing.Size(64, 17)
        Me.lbl_11_Paten.TabIndex = 5
        Me.lbl_11_Paten.Text = "Taufpaten"
        '
        'lbl_11_Tauf_Urk
        '
        Me.lbl_11_Tauf_Urk.AutoSize = True
        Me.lbl_11_Tauf_Urk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_Tauf_Urk.Location = New System.Drawing.Point(30, 139)
        Me.lbl_11_Tauf_Urk.Name = "lbl_11_Tauf_Urk"
        Me.lbl_11_Tauf_Urk.Size = New System.Drawing.Size(78, 17)
        Me.lbl_11_Tauf_Urk.TabIndex = 4
        Me.lbl_11_Tauf_Urk.Text = "Taufurkunde"
        '
        'lbl_11_Konf
        '
        Me.lbl_11_Konf.AutoSize = True
        Me.lbl_11_Konf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_Konf.Location = New System.Drawing.Point(30, 92)
        Me.lbl_11_Konf.Name = "lbl_11_Konf"
        Me.lbl_11_Konf.Size = New System.Drawing.Size(70, 17)
        Me.lbl_11_Konf.TabIndex = 3
        Me.lbl_11_Konf.Text = "Konfession"
        '
        'lbl_11_Tauf_Kirche
        '
        Me.lbl_11_Tauf_Kirche.AutoSize = True
        Me.lbl_11_Tauf_Kirche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_Tauf_Kirche.Location = New System.Drawing.Point(31, 72)
        Me.lbl_11_Tauf_Kirche.Name = "lbl_11_Tauf_Kirche"
        Me.lbl_11_Tauf_Kirche.Size = New System.Drawing.Size(66, 17)
        Me.lbl_11_Tauf_Kirche.TabIndex = 2
        Me.lbl_11_Tauf_Kirche.Text = "Taufkirche"
        '
        'lbl_11_Tauf_Ort
        '
        Me.lbl_11_Tauf_Ort.AutoSize = True
        Me.lbl_11_Tauf_Ort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_Tauf_Ort.Location = New System.Drawing.Point(32, 50)
        Me.lbl_11_Tauf_Ort.Name = "lbl_11_Tauf_Ort"
        Me.lbl_11_Tauf_Ort.Size = New System.Drawing.Size(47, 17)
        Me.lbl_11_Tauf_Ort.TabIndex = 1
        Me.lbl_11_Tauf_Ort.Text = "Taufort"
        '
        'lbl_11_Tauf_Dat
        '
        Me.lbl_11_Tauf_Dat.AutoSize = True
        Me.lbl_11_Tauf_Dat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_11_Tauf_Dat.Location = New System.Drawing.Point(32, 31)
        Me.lbl_11_Tauf_Dat.Name = "lbl_11_Tauf_Dat"
        Me.lbl_11_Tauf_Dat.Size = New System.Drawing.Size(68, 17)
        Me.lbl_11_Tauf_Dat.TabIndex = 0
        Me.lbl_11_Tauf_Dat.Text = "Taufdatum"
        '
        'Tab_Beerd
        '
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_BDat_P2)
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_BDat_P1)
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_ISUrk2)
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_ISUrk)
        Me.Tab_Beerd.Controls.Add(Me.bt_12_QB2)
        Me.Tab_Beerd.Controls.Add(Me.bt_12_QB1)
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_BDat_Art)
        Me.Tab_Beerd.Controls.Add(Me.cbx_12_BDat_Art)
        Me.Tab_Beerd.Controls.Add(Me.tx_12_BDat_JJ)
        Me.Tab_Beerd.Controls.Add(Me.tx_12_BDat_MM)
        Me.Tab_Beerd.Controls.Add(Me.tx_12_BDat_TT)
        Me.Tab_Beerd.Controls.Add(Me.bt_12_09_Priester)
        Me.Tab_Beerd.Controls.Add(Me.tx_12_Priester)
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_Priester)
        Me.Tab_Beerd.Controls.Add(Me.bt_12_08_StUrk2)
        Me.Tab_Beerd.Controls.Add(Me.bt_12_07_StUrk)
        Me.Tab_Beerd.Controls.Add(Me.bt_12_06_TodUr)
        Me.Tab_Beerd.Controls.Add(Me.bt_12_05_Grablage)
        Me.Tab_Beerd.Controls.Add(Me.bt_12_04_Friedhof)
        Me.Tab_Beerd.Controls.Add(Me.bt_12_03_Bart)
        Me.Tab_Beerd.Controls.Add(Me.bt_12_02_BOrt)
        Me.Tab_Beerd.Controls.Add(Me.bt_12_01_BDat)
    End Sub


End Class
