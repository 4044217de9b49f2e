Partial Class GalvaTor
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GalvaTor))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_Beerd.Controls.Add(Me.rtx_12_Bemerk)
        Me.Tab_Beerd.Controls.Add(Me.tx_12_Tod_Ursache)
        Me.Tab_Beerd.Controls.Add(Me.tx_12_Grablage)
        Me.Tab_Beerd.Controls.Add(Me.tx_12_Friedhof)
        Me.Tab_Beerd.Controls.Add(Me.tx_12_B_Art)
        Me.Tab_Beerd.Controls.Add(Me.tx_12_B_Ort)
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_Bemerk)
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_StUrk2)
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_StUrk)
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_Tod_Ursache)
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_B_Art)
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_Grablage)
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_Friedhof)
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_B_Ort)
        Me.Tab_Beerd.Controls.Add(Me.lbl_12_B_Dat)
        Me.Tab_Beerd.Location = New System.Drawing.Point(4, 24)
        Me.Tab_Beerd.Name = "Tab_Beerd"
        Me.Tab_Beerd.Size = New System.Drawing.Size(566, 434)
        Me.Tab_Beerd.TabIndex = 2
        Me.Tab_Beerd.Text = "Beerdigung"
        Me.Tab_Beerd.UseVisualStyleBackColor = True
        '
        'lbl_12_BDat_P2
        '
        Me.lbl_12_BDat_P2.AutoSize = True
        Me.lbl_12_BDat_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_BDat_P2.Location = New System.Drawing.Point(274, 455)
        Me.lbl_12_BDat_P2.Name = "lbl_12_BDat_P2"
        Me.lbl_12_BDat_P2.Size = New System.Drawing.Size(12, 17)
        Me.lbl_12_BDat_P2.TabIndex = 213
        Me.lbl_12_BDat_P2.Text = "."
        '
        'lbl_12_BDat_P1
        '
        Me.lbl_12_BDat_P1.AutoSize = True
        Me.lbl_12_BDat_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_BDat_P1.Location = New System.Drawing.Point(219, 469)
        Me.lbl_12_BDat_P1.Name = "lbl_12_BDat_P1"
        Me.lbl_12_BDat_P1.Size = New System.Drawing.Size(12, 17)
        Me.lbl_12_BDat_P1.TabIndex = 212
        Me.lbl_12_BDat_P1.Text = "."
        '
        'lbl_12_ISUrk2
        '
        Me.lbl_12_ISUrk2.AutoSize = True
        Me.lbl_12_ISUrk2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_ISUrk2.Location = New System.Drawing.Point(139, 484)
        Me.lbl_12_ISUrk2.Name = "lbl_12_ISUrk2"
        Me.lbl_12_ISUrk2.Size = New System.Drawing.Size(27, 17)
        Me.lbl_12_ISUrk2.TabIndex = 211
        Me.lbl_12_ISUrk2.Text = "SI2"
        '
        'lbl_12_ISUrk
        '
        Me.lbl_12_ISUrk.AutoSize = True
        Me.lbl_12_ISUrk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_ISUrk.Location = New System.Drawing.Point(80, 484)
        Me.lbl_12_ISUrk.Name = "lbl_12_ISUrk"
        Me.lbl_12_ISUrk.Size = New System.Drawing.Size(27, 17)
        Me.lbl_12_ISUrk.TabIndex = 210
        Me.lbl_12_ISUrk.Text = "SI1"
        '
        'bt_12_QB2
        '
        Me.bt_12_QB2.BackgroundImage = CType(resources.GetObject("bt_12_QB2.BackgroundImage"), System.Drawing.Image)
        Me.bt_12_QB2.Location = New System.Drawing.Point(125, 441)
        Me.bt_12_QB2.Name = "bt_12_QB2"
        Me.bt_12_QB2.Size = New System.Drawing.Size(24, 20)
        Me.bt_12_QB2.TabIndex = 83
        Me.bt_12_QB2.Text = "Button1"
        Me.bt_12_QB2.UseVisualStyleBackColor = True
        '
        'bt_12_QB1
        '
        Me.bt_12_QB1.BackgroundImage = CType(resources.GetObject("bt_12_QB1.BackgroundImage"), System.Drawing.Image)
        Me.bt_12_QB1.Location = New System.Drawing.Point(30, 441)
        Me.bt_12_QB1.Name = "bt_12_QB1"
        Me.bt_12_QB1.Size = New System.Drawing.Size(24, 20)
        Me.bt_12_QB1.TabIndex = 82
        Me.bt_12_QB1.Text = "Button1"
        Me.bt_12_QB1.UseVisualStyleBackColor = True
        '
        'lbl_12_BDat_Art
        '
        Me.lbl_12_BDat_Art.AutoSize = True
        Me.lbl_12_BDat_Art.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_BDat_Art.Location = New System.Drawing.Point(313, 61)
        Me.lbl_12_BDat_Art.Name = "lbl_12_BDat_Art"
        Me.lbl_12_BDat_Art.Size = New System.Drawing.Size(66, 17)
        Me.lbl_12_BDat_Art.TabIndex = 66
        Me.lbl_12_BDat_Art.Text = "Datumsart"
        '
        'cbx_12_BDat_Art
        '
        Me.cbx_12_BDat_Art.FormattingEnabled = True
        Me.cbx_12_BDat_Art.Location = New System.Drawing.Point(313, 83)
        Me.cbx_12_BDat_Art.Name = "cbx_12_BDat_Art"
        Me.cbx_12_BDat_Art.Size = New System.Drawing.Size(121, 23)
        Me.cbx_12_BDat_Art.TabIndex = 65
        '
        'tx_12_BDat_JJ
        '
        Me.tx_12_BDat_JJ.Location = New System.Drawing.Point(410, 29)
        Me.tx_12_BDat_JJ.Name = "tx_12_BDat_JJ"
        Me.tx_12_BDat_JJ.Size = New System.Drawing.Size(23, 21)
        Me.tx_12_BDat_JJ.TabIndex = 31
        '
        'tx_12_BDat_MM
        '
        Me.tx_12_BDat_MM.Location = New System.Drawing.Point(360, 29)
        Me.tx_12_BDat_MM.Name = "tx_12_BDat_MM"
        Me.tx_12_BDat_MM.Size = New System.Drawing.Size(23, 21)
        Me.tx_12_BDat_MM.TabIndex = 30
        '
        'tx_12_BDat_TT
        '
        Me.tx_12_BDat_TT.Location = New System.Drawing.Point(313, 29)
        Me.tx_12_BDat_TT.Name = "tx_12_BDat_TT"
        Me.tx_12_BDat_TT.Size = New System.Drawing.Size(23, 21)
        Me.tx_12_BDat_TT.TabIndex = 29
        '
        'bt_12_09_Priester
        '
        Me.bt_12_09_Priester.Location = New System.Drawing.Point(252, 106)
        Me.bt_12_09_Priester.Name = "bt_12_09_Priester"
        Me.bt_12_09_Priester.Size = New System.Drawing.Size(32, 21)
        Me.bt_12_09_Priester.TabIndex = 28
        Me.bt_12_09_Priester.UseVisualStyleBackColor = True
        '
        'tx_12_Priester
        '
        Me.tx_12_Priester.Location = New System.Drawing.Point(139, 106)
        Me.tx_12_Priester.Name = "tx_12_Priester"
        Me.tx_12_Priester.Size = New System.Drawing.Size(85, 21)
        Me.tx_12_Priester.TabIndex = 27
        '
        'lbl_12_Priester
        '
        Me.lbl_12_Priester.AutoSize = True
        Me.lbl_12_Priester.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_Priester.Location = New System.Drawing.Point(23, 119)
        Me.lbl_12_Priester.Name = "lbl_12_Priester"
        Me.lbl_12_Priester.Size = New System.Drawing.Size(51, 17)
        Me.lbl_12_Priester.TabIndex = 26
        Me.lbl_12_Priester.Text = "Priester"
        '
        'bt_12_08_StUrk2
        '
        Me.bt_12_08_StUrk2.Location = New System.Drawing.Point(252, 262)
        Me.bt_12_08_StUrk2.Name = "bt_12_08_StUrk2"
        Me.bt_12_08_StUrk2.Size = New System.Drawing.Size(32, 21)
        Me.bt_12_08_StUrk2.TabIndex = 25
        Me.bt_12_08_StUrk2.UseVisualStyleBackColor = True
        '
        'bt_12_07_StUrk
        '
        Me.bt_12_07_StUrk.Location = New System.Drawing.Point(252, 221)
        Me.bt_12_07_StUrk.Name = "bt_12_07_StUrk"
        Me.bt_12_07_StUrk.Size = New System.Drawing.Size(32, 21)
        Me.bt_12_07_StUrk.TabIndex = 24
        Me.bt_12_07_StUrk.UseVisualStyleBackColor = True
        '
        'bt_12_06_TodUr
        '
        Me.bt_12_06_TodUr.Location = New System.Drawing.Point(252, 187)
        Me.bt_12_06_TodUr.Name = "bt_12_06_TodUr"
        Me.bt_12_06_TodUr.Size = New System.Drawing.Size(32, 21)
        Me.bt_12_06_TodUr.TabIndex = 23
        Me.bt_12_06_TodUr.UseVisualStyleBackColor = True
        '
        'bt_12_05_Grablage
        '
        Me.bt_12_05_Grablage.Location = New System.Drawing.Point(252, 155)
        Me.bt_12_05_Grablage.Name = "bt_12_05_Grablage"
        Me.bt_12_05_Grablage.Size = New System.Drawing.Size(32, 21)
        Me.bt_12_05_Grablage.TabIndex = 22
        Me.bt_12_05_Grablage.UseVisualStyleBackColor = True
        '
        'bt_12_04_Friedhof
        '
        Me.bt_12_04_Friedhof.Location = New System.Drawing.Point(252, 128)
        Me.bt_12_04_Friedhof.Name = "bt_12_04_Friedhof"
        Me.bt_12_04_Friedhof.Size = New System.Drawing.Size(32, 21)
        Me.bt_12_04_Friedhof.TabIndex = 21
        Me.bt_12_04_Friedhof.UseVisualStyleBackColor = True
        '
        'bt_12_03_Bart
        '
        Me.bt_12_03_Bart.Location = New System.Drawing.Point(252, 89)
        Me.bt_12_03_Bart.Name = "bt_12_03_Bart"
        Me.bt_12_03_Bart.Size = New System.Drawing.Size(32, 21)
        Me.bt_12_03_Bart.TabIndex = 20
        Me.bt_12_03_Bart.UseVisualStyleBackColor = True
        '
        'bt_12_02_BOrt
        '
        Me.bt_12_02_BOrt.Location = New System.Drawing.Point(252, 57)
        Me.bt_12_02_BOrt.Name = "bt_12_02_BOrt"
        Me.bt_12_02_BOrt.Size = New System.Drawing.Size(32, 21)
        Me.bt_12_02_BOrt.TabIndex = 19
        Me.bt_12_02_BOrt.UseVisualStyleBackColor = True
        '
        'bt_12_01_BDat
        '
        Me.bt_12_01_BDat.Location = New System.Drawing.Point(252, 28)
        Me.bt_12_01_BDat.Name = "bt_12_01_BDat"
        Me.bt_12_01_BDat.Size = New System.Drawing.Size(32, 21)
        Me.bt_12_01_BDat.TabIndex = 18
        Me.bt_12_01_BDat.UseVisualStyleBackColor = True
        '
        'rtx_12_Bemerk
        '
        Me.rtx_12_Bemerk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtx_12_Bemerk.Location = New System.Drawing.Point(24, 323)
        Me.rtx_12_Bemerk.Name = "rtx_12_Bemerk"
        Me.rtx_12_Bemerk.Size = New System.Drawing.Size(409, 55)
        Me.rtx_12_Bemerk.TabIndex = 17
        Me.rtx_12_Bemerk.Text = ""
        '
        'tx_12_Tod_Ursache
        '
        Me.tx_12_Tod_Ursache.Location = New System.Drawing.Point(139, 186)
        Me.tx_12_Tod_Ursache.Name = "tx_12_Tod_Ursache"
        Me.tx_12_Tod_Ursache.Size = New System.Drawing.Size(85, 21)
        Me.tx_12_Tod_Ursache.TabIndex = 14
        '
        'tx_12_Grablage
        '
        Me.tx_12_Grablage.Location = New System.Drawing.Point(139, 152)
        Me.tx_12_Grablage.Name = "tx_12_Grablage"
        Me.tx_12_Grablage.Size = New System.Drawing.Size(85, 21)
        Me.tx_12_Grablage.TabIndex = 13
        '
        'tx_12_Friedhof
        '
        Me.tx_12_Friedhof.Location = New System.Drawing.Point(139, 125)
        Me.tx_12_Friedhof.Name = "tx_12_Friedhof"
        Me.tx_12_Friedhof.Size = New System.Drawing.Size(85, 21)
        Me.tx_12_Friedhof.TabIndex = 12
        '
        'tx_12_B_Art
        '
        Me.tx_12_B_Art.Location = New System.Drawing.Point(139, 85)
        Me.tx_12_B_Art.Name = "tx_12_B_Art"
        Me.tx_12_B_Art.Size = New System.Drawing.Size(85, 21)
        Me.tx_12_B_Art.TabIndex = 11
        '
        'tx_12_B_Ort
        '
        Me.tx_12_B_Ort.Location = New System.Drawing.Point(139, 55)
        Me.tx_12_B_Ort.Name = "tx_12_B_Ort"
        Me.tx_12_B_Ort.Size = New System.Drawing.Size(85, 21)
        Me.tx_12_B_Ort.TabIndex = 10
        '
        'lbl_12_Bemerk
        '
        Me.lbl_12_Bemerk.AutoSize = True
        Me.lbl_12_Bemerk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_Bemerk.Location = New System.Drawing.Point(23, 304)
        Me.lbl_12_Bemerk.Name = "lbl_12_Bemerk"
        Me.lbl_12_Bemerk.Size = New System.Drawing.Size(73, 17)
        Me.lbl_12_Bemerk.TabIndex = 8
        Me.lbl_12_Bemerk.Text = "Bemerkung"
        '
        'lbl_12_StUrk2
        '
        Me.lbl_12_StUrk2.AutoSize = True
        Me.lbl_12_StUrk2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_StUrk2.Location = New System.Drawing.Point(23, 262)
        Me.lbl_12_StUrk2.Name = "lbl_12_StUrk2"
        Me.lbl_12_StUrk2.Size = New System.Drawing.Size(85, 17)
        Me.lbl_12_StUrk2.TabIndex = 7
        Me.lbl_12_StUrk2.Text = "St.Urk (Stand)"
        '
        'lbl_12_StUrk
        '
        Me.lbl_12_StUrk.AutoSize = True
        Me.lbl_12_StUrk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_StUrk.Location = New System.Drawing.Point(20, 224)
        Me.lbl_12_StUrk.Name = "lbl_12_StUrk"
        Me.lbl_12_StUrk.Size = New System.Drawing.Size(88, 17)
        Me.lbl_12_StUrk.TabIndex = 6
        Me.lbl_12_StUrk.Text = "St.Urk (Kirche)"
        '
        'lbl_12_Tod_Ursache
        '
        Me.lbl_12_Tod_Ursache.AutoSize = True
        Me.lbl_12_Tod_Ursache.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_Tod_Ursache.Location = New System.Drawing.Point(20, 190)
        Me.lbl_12_Tod_Ursache.Name = "lbl_12_Tod_Ursache"
        Me.lbl_12_Tod_Ursache.Size = New System.Drawing.Size(87, 17)
        Me.lbl_12_Tod_Ursache.TabIndex = 5
        Me.lbl_12_Tod_Ursache.Text = "Todesursache"
        '
        'lbl_12_B_Art
        '
        Me.lbl_12_B_Art.AutoSize = True
        Me.lbl_12_B_Art.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_B_Art.Location = New System.Drawing.Point(20, 89)
        Me.lbl_12_B_Art.Name = "lbl_12_B_Art"
        Me.lbl_12_B_Art.Size = New System.Drawing.Size(63, 17)
        Me.lbl_12_B_Art.TabIndex = 4
        Me.lbl_12_B_Art.Text = "Bestatt.art"
        '
        'lbl_12_Grablage
        '
        Me.lbl_12_Grablage.AutoSize = True
        Me.lbl_12_Grablage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_Grablage.Location = New System.Drawing.Point(21, 155)
        Me.lbl_12_Grablage.Name = "lbl_12_Grablage"
        Me.lbl_12_Grablage.Size = New System.Drawing.Size(60, 17)
        Me.lbl_12_Grablage.TabIndex = 3
        Me.lbl_12_Grablage.Text = "Grablage"
        '
        'lbl_12_Friedhof
        '
        Me.lbl_12_Friedhof.AutoSize = True
        Me.lbl_12_Friedhof.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_Friedhof.Location = New System.Drawing.Point(21, 138)
        Me.lbl_12_Friedhof.Name = "lbl_12_Friedhof"
        Me.lbl_12_Friedhof.Size = New System.Drawing.Size(54, 17)
        Me.lbl_12_Friedhof.TabIndex = 2
        Me.lbl_12_Friedhof.Text = "Friedhof"
        '
        'lbl_12_B_Ort
        '
        Me.lbl_12_B_Ort.AutoSize = True
        Me.lbl_12_B_Ort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_B_Ort.Location = New System.Drawing.Point(20, 60)
        Me.lbl_12_B_Ort.Name = "lbl_12_B_Ort"
        Me.lbl_12_B_Ort.Size = New System.Drawing.Size(61, 17)
        Me.lbl_12_B_Ort.TabIndex = 1
        Me.lbl_12_B_Ort.Text = "Beerd.Ort"
        '
        'lbl_12_B_Dat
        '
        Me.lbl_12_B_Dat.AutoSize = True
        Me.lbl_12_B_Dat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_12_B_Dat.Location = New System.Drawing.Point(21, 28)
        Me.lbl_12_B_Dat.Name = "lbl_12_B_Dat"
        Me.lbl_12_B_Dat.Size = New System.Drawing.Size(67, 17)
        Me.lbl_12_B_Dat.TabIndex = 0
        Me.lbl_12_B_Dat.Text = "Beerd.Dat."
        '
        'Tab_Ehe
        '
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_EDat3_P2)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_EDat3_P1)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_EDat2_P2)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_EDat2_P1)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_Edat1_P2)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_EDat1_P1)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_IUrk3)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_IUrk2)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_IUrk1)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_QS1)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_QE2)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_QE1)
        Me.Tab_Ehe.Controls.Add(Me.lby_13_Partner)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_EDat3_Art)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_EDat2_Art)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_EDat1_Art)
        Me.Tab_Ehe.Controls.Add(Me.cbx_13_EDat3_Art)
        Me.Tab_Ehe.Controls.Add(Me.cbx_13_EDat2_Art)
        Me.Tab_Ehe.Controls.Add(Me.cbx_13_EDat1_Art)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Dat3_JJ)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Dat3_MM)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Dat3_TT)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Dat2_JJ)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Dat2_MM)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Dat2_TT)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Dat1_JJ)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Dat1_MM)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Dat1_TT)
        Me.Tab_Ehe.Controls.Add(Me.dgv_13_TZ2)
        Me.Tab_Ehe.Controls.Add(Me.lbx_15_Partner)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_13_Urk3)
        Me.Tab_Ehe.Controls.Add(Me.dgv_13_TZ1)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_12_Dat3)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_11_TZ2)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_10_Urk2)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_09_Priester)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_08_Kirche)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_07_Ort2)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_06_Dat2)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_05_TZ1)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_04_Urk1)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_03_Beamter)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_02_Ort1)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_01_Dat1)
        Me.Tab_Ehe.Controls.Add(Me.bt_13_Partner)
        Me.Tab_Ehe.Controls.Add(Me.rtx_13_Bemerk)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Priester)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Kirche)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Ort2)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Beamter)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Ort1)
        Me.Tab_Ehe.Controls.Add(Me.tx_13_Partner)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_Bemerk)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_Dat3)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_Urk3)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_Urk2)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_Urk1)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_TZ2)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_Priester)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_Kirche)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_Ort2)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_Dat2)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_TZ1)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_Beamter)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_Ort1)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_Dat1)
        Me.Tab_Ehe.Controls.Add(Me.lbl_13_Partner)
        Me.Tab_Ehe.Location = New System.Drawing.Point(4, 24)
        Me.Tab_Ehe.Name = "Tab_Ehe"
        Me.Tab_Ehe.Size = New System.Drawing.Size(566, 434)
        Me.Tab_Ehe.TabIndex = 6
        Me.Tab_Ehe.Text = "Ehen"
        Me.Tab_Ehe.UseVisualStyleBackColor = True
        '
        'lbl_13_EDat3_P2
        '
        Me.lbl_13_EDat3_P2.AutoSize = True
        Me.lbl_13_EDat3_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_EDat3_P2.Location = New System.Drawing.Point(448, 448)
        Me.lbl_13_EDat3_P2.Name = "lbl_13_EDat3_P2"
        Me.lbl_13_EDat3_P2.Size = New System.Drawing.Size(12, 17)
        Me.lbl_13_EDat3_P2.TabIndex = 219
        Me.lbl_13_EDat3_P2.Text = "."
        '
        'lbl_13_EDat3_P1
        '
        Me.lbl_13_EDat3_P1.AutoSize = True
        Me.lbl_13_EDat3_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_EDat3_P1.Location = New System.Drawing.Point(430, 448)
        Me.lbl_13_EDat3_P1.Name = "lbl_13_EDat3_P1"
        Me.lbl_13_EDat3_P1.Size = New System.Drawing.Size(12, 17)
        Me.lbl_13_EDat3_P1.TabIndex = 218
        Me.lbl_13_EDat3_P1.Text = "."
        '
        'lbl_13_EDat2_P2
        '
        Me.lbl_13_EDat2_P2.AutoSize = True
        Me.lbl_13_EDat2_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_EDat2_P2.Location = New System.Drawing.Point(412, 448)
        Me.lbl_13_EDat2_P2.Name = "lbl_13_EDat2_P2"
        Me.lbl_13_EDat2_P2.Size = New System.Drawing.Size(12, 17)
        Me.lbl_13_EDat2_P2.TabIndex = 217
        Me.lbl_13_EDat2_P2.Text = "."
        '
        'lbl_13_EDat2_P1
        '
        Me.lbl_13_EDat2_P1.AutoSize = True
        Me.lbl_13_EDat2_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_EDat2_P1.Location = New System.Drawing.Point(394, 445)
        Me.lbl_13_EDat2_P1.Name = "lbl_13_EDat2_P1"
        Me.lbl_13_EDat2_P1.Size = New System.Drawing.Size(12, 17)
        Me.lbl_13_EDat2_P1.TabIndex = 216
        Me.lbl_13_EDat2_P1.Text = "."
        '
        'lbl_13_Edat1_P2
        '
        Me.lbl_13_Edat1_P2.AutoSize = True
        Me.lbl_13_Edat1_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_Edat1_P2.Location = New System.Drawing.Point(374, 448)
        Me.lbl_13_Edat1_P2.Name = "lbl_13_Edat1_P2"
        Me.lbl_13_Edat1_P2.Size = New System.Drawing.Size(12, 17)
        Me.lbl_13_Edat1_P2.TabIndex = 215
        Me.lbl_13_Edat1_P2.Text = "."
        '
        'lbl_13_EDat1_P1
        '
        Me.lbl_13_EDat1_P1.AutoSize = True
        Me.lbl_13_EDat1_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_EDat1_P1.Location = New System.Drawing.Point(351, 448)
        Me.lbl_13_EDat1_P1.Name = "lbl_13_EDat1_P1"
        Me.lbl_13_EDat1_P1.Size = New System.Drawing.Size(12, 17)
        Me.lbl_13_EDat1_P1.TabIndex = 214
        Me.lbl_13_EDat1_P1.Text = "."
        '
        'lbl_13_IUrk3
        '
        Me.lbl_13_IUrk3.AutoSize = True
        Me.lbl_13_IUrk3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_IUrk3.Location = New System.Drawing.Point(125, 475)
        Me.lbl_13_IUrk3.Name = "lbl_13_IUrk3"
        Me.lbl_13_IUrk3.Size = New System.Drawing.Size(27, 17)
        Me.lbl_13_IUrk3.TabIndex = 213
        Me.lbl_13_IUrk3.Text = "EI3"
        '
        'lbl_13_IUrk2
        '
        Me.lbl_13_IUrk2.AutoSize = True
        Me.lbl_13_IUrk2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_IUrk2.Location = New System.Drawing.Point(79, 475)
        Me.lbl_13_IUrk2.Name = "lbl_13_IUrk2"
        Me.lbl_13_IUrk2.Size = New System.Drawing.Size(27, 17)
        Me.lbl_13_IUrk2.TabIndex = 212
        Me.lbl_13_IUrk2.Text = "EI2"
        '
        'lbl_13_IUrk1
        '
        Me.lbl_13_IUrk1.AutoSize = True
        Me.lbl_13_IUrk1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_IUrk1.Location = New System.Drawing.Point(46, 475)
        Me.lbl_13_IUrk1.Name = "lbl_13_IUrk1"
        Me.lbl_13_IUrk1.Size = New System.Drawing.Size(27, 17)
        Me.lbl_13_IUrk1.TabIndex = 211
        Me.lbl_13_IUrk1.Text = "EI1"
        '
        'bt_13_QS1
        '
        Me.bt_13_QS1.BackgroundImage = CType(resources.GetObject("bt_13_QS1.BackgroundImage"), System.Drawing.Image)
        Me.bt_13_QS1.Location = New System.Drawing.Point(156, 497)
        Me.bt_13_QS1.Name = "bt_13_QS1"
        Me.bt_13_QS1.Size = New System.Drawing.Size(24, 20)
        Me.bt_13_QS1.TabIndex = 85
        Me.bt_13_QS1.Text = "Button1"
        Me.bt_13_QS1.UseVisualStyleBackColor = True
        '
        'bt_13_QE2
        '
        Me.bt_13_QE2.BackgroundImage = CType(resources.GetObject("bt_13_QE2.BackgroundImage"), System.Drawing.Image)
        Me.bt_13_QE2.Location = New System.Drawing.Point(91, 497)
        Me.bt_13_QE2.Name = "bt_13_QE2"
        Me.bt_13_QE2.Size = New System.Drawing.Size(24, 20)
        Me.bt_13_QE2.TabIndex = 84
        Me.bt_13_QE2.Text = "Button1"
        Me.bt_13_QE2.UseVisualStyleBackColor = True
        '
        'bt_13_QE1
        '
        Me.bt_13_QE1.BackgroundImage = CType(resources.GetObject("bt_13_QE1.BackgroundImage"), System.Drawing.Image)
        Me.bt_13_QE1.Location = New System.Drawing.Point(19, 497)
        Me.bt_13_QE1.Name = "bt_13_QE1"
        Me.bt_13_QE1.Size = New System.Drawing.Size(24, 20)
        Me.bt_13_QE1.TabIndex = 83
        Me.bt_13_QE1.Text = "Button1"
        Me.bt_13_QE1.UseVisualStyleBackColor = True
        '
        'lby_13_Partner
        '
        Me.lby_13_Partner.FormattingEnabled = True
        Me.lby_13_Partner.ItemHeight = 15
        Me.lby_13_Partner.Location = New System.Drawing.Point(363, 279)
        Me.lby_13_Partner.Name = "lby_13_Partner"
        Me.lby_13_Partner.Size = New System.Drawing.Size(120, 94)
        Me.lby_13_Partner.TabIndex = 71
        Me.lby_13_Partner.TabStop = False
        '
        'lbl_13_EDat3_Art
        '
        Me.lbl_13_EDat3_Art.AutoSize = True
        Me.lbl_13_EDat3_Art.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_EDat3_Art.Location = New System.Drawing.Point(528, 166)
        Me.lbl_13_EDat3_Art.Name = "lbl_13_EDat3_Art"
        Me.lbl_13_EDat3_Art.Size = New System.Drawing.Size(66, 17)
        Me.lbl_13_EDat3_Art.TabIndex = 70
        Me.lbl_13_EDat3_Art.Text = "Datumsart"
        '
        'lbl_13_EDat2_Art
        '
        Me.lbl_13_EDat2_Art.AutoSize = True
        Me.lbl_13_EDat2_Art.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_EDat2_Art.Location = New System.Drawing.Point(522, 140)
        Me.lbl_13_EDat2_Art.Name = "lbl_13_EDat2_Art"
        Me.lbl_13_EDat2_Art.Size = New System.Drawing.Size(66, 17)
        Me.lbl_13_EDat2_Art.TabIndex = 69
        Me.lbl_13_EDat2_Art.Text = "Datumsart"
        '
        'lbl_13_EDat1_Art
        '
        Me.lbl_13_EDat1_Art.AutoSize = True
        Me.lbl_13_EDat1_Art.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_EDat1_Art.Location = New System.Drawing.Point(522, 119)
        Me.lbl_13_EDat1_Art.Name = "lbl_13_EDat1_Art"
        Me.lbl_13_EDat1_Art.Size = New System.Drawing.Size(66, 17)
        Me.lbl_13_EDat1_Art.TabIndex = 68
        Me.lbl_13_EDat1_Art.Text = "Datumsart"
        '
        'cbx_13_EDat3_Art
        '
        Me.cbx_13_EDat3_Art.FormattingEnabled = True
        Me.cbx_13_EDat3_Art.Location = New System.Drawing.Point(410, 81)
        Me.cbx_13_EDat3_Art.Name = "cbx_13_EDat3_Art"
        Me.cbx_13_EDat3_Art.Size = New System.Drawing.Size(121, 23)
        Me.cbx_13_EDat3_Art.TabIndex = 67
        '
        'cbx_13_EDat2_Art
        '
        Me.cbx_13_EDat2_Art.FormattingEnabled = True
        Me.cbx_13_EDat2_Art.Location = New System.Drawing.Point(410, 50)
        Me.cbx_13_EDat2_Art.Name = "cbx_13_EDat2_Art"
        Me.cbx_13_EDat2_Art.Size = New System.Drawing.Size(121, 23)
        Me.cbx_13_EDat2_Art.TabIndex = 66
        '
        'cbx_13_EDat1_Art
        '
        Me.cbx_13_EDat1_Art.FormattingEnabled = True
        Me.cbx_13_EDat1_Art.Location = New System.Drawing.Point(412, 16)
        Me.cbx_13_EDat1_Art.Name = "cbx_13_EDat1_Art"
        Me.cbx_13_EDat1_Art.Size = New System.Drawing.Size(121, 23)
        Me.cbx_13_EDat1_Art.TabIndex = 65
        '
        'tx_13_Dat3_JJ
        '
        Me.tx_13_Dat3_JJ.Location = New System.Drawing.Point(460, 395)
        Me.tx_13_Dat3_JJ.Name = "tx_13_Dat3_JJ"
        Me.tx_13_Dat3_JJ.Size = New System.Drawing.Size(23, 21)
        Me.tx_13_Dat3_JJ.TabIndex = 58
        '
        'tx_13_Dat3_MM
        '
        Me.tx_13_Dat3_MM.Location = New System.Drawing.Point(410, 395)
        Me.tx_13_Dat3_MM.Name = "tx_13_Dat3_MM"
        Me.tx_13_Dat3_MM.Size = New System.Drawing.Size(23, 21)
        Me.tx_13_Dat3_MM.TabIndex = 57
        '
        'tx_13_Dat3_TT
        '
        Me.tx_13_Dat3_TT.Location = New System.Drawing.Point(363, 395)
        Me.tx_13_Dat3_TT.Name = "tx_13_Dat3_TT"
        Me.tx_13_Dat3_TT.Size = New System.Drawing.Size(23, 21)
        Me.tx_13_Dat3_TT.TabIndex = 56
        '
        'tx_13_Dat2_JJ
        '
        Me.tx_13_Dat2_JJ.Location = New System.Drawing.Point(510, 239)
        Me.tx_13_Dat2_JJ.Name = "tx_13_Dat2_JJ"
        Me.tx_13_Dat2_JJ.Size = New System.Drawing.Size(23, 21)
        Me.tx_13_Dat2_JJ.TabIndex = 53
        '
        'tx_13_Dat2_MM
        '
        Me.tx_13_Dat2_MM.Location = New System.Drawing.Point(460, 239)
        Me.tx_13_Dat2_MM.Name = "tx_13_Dat2_MM"
        Me.tx_13_Dat2_MM.Size = New System.Drawing.Size(23, 21)
        Me.tx_13_Dat2_MM.TabIndex = 52
        '
        'tx_13_Dat2_TT
        '
        Me.tx_13_Dat2_TT.Location = New System.Drawing.Point(413, 239)
        Me.tx_13_Dat2_TT.Name = "tx_13_Dat2_TT"
        Me.tx_13_Dat2_TT.Size = New System.Drawing.Size(23, 21)
        Me.tx_13_Dat2_TT.TabIndex = 51
        '
        'tx_13_Dat1_JJ
        '
        Me.tx_13_Dat1_JJ.Location = New System.Drawing.Point(386, 57)
        Me.tx_13_Dat1_JJ.Name = "tx_13_Dat1_JJ"
        Me.tx_13_Dat1_JJ.Size = New System.Drawing.Size(23, 21)
        Me.tx_13_Dat1_JJ.TabIndex = 48
        '
        'tx_13_Dat1_MM
        '
        Me.tx_13_Dat1_MM.Location = New System.Drawing.Point(336, 57)
        Me.tx_13_Dat1_MM.Name = "tx_13_Dat1_MM"
        Me.tx_13_Dat1_MM.Size = New System.Drawing.Size(23, 21)
        Me.tx_13_Dat1_MM.TabIndex = 47
        '
        'tx_13_Dat1_TT
        '
        Me.tx_13_Dat1_TT.Location = New System.Drawing.Point(289, 57)
        Me.tx_13_Dat1_TT.Name = "tx_13_Dat1_TT"
        Me.tx_13_Dat1_TT.Size = New System.Drawing.Size(23, 21)
        Me.tx_13_Dat1_TT.TabIndex = 46
        '
        'dgv_13_TZ2
        '
        Me.dgv_13_TZ2.AllowUserToAddRows = False
        Me.dgv_13_TZ2.AllowUserToDeleteRows = False
        Me.dgv_13_TZ2.AllowUserToResizeColumns = False
        Me.dgv_13_TZ2.AllowUserToResizeRows = False
        Me.dgv_13_TZ2.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgv_13_TZ2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_13_TZ2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn35})
        Me.dgv_13_TZ2.Location = New System.Drawing.Point(339, 152)
        Me.dgv_13_TZ2.MultiSelect = False
        Me.dgv_13_TZ2.Name = "dgv_13_TZ2"
        Me.dgv_13_TZ2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_13_TZ2.Size = New System.Drawing.Size(240, 102)
        Me.dgv_13_TZ2.TabIndex = 45
        Me.dgv_13_TZ2.TabStop = False
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn29.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Geburtsname"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Vorname"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Geb.Datum"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "St.Datum"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Del"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Sort"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.Visible = False
        '
        'lbx_15_Partner
        '
        Me.lbx_15_Partner.AutoSize = True
        Me.lbx_15_Partner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbx_15_Partner.Location = New System.Drawing.Point(291, 21)
        Me.lbx_15_Partner.Name = "lbx_15_Partner"
        Me.lbx_15_Partner.Size = New System.Drawing.Size(115, 17)
        Me.lbx_15_Partner.TabIndex = 44
        Me.lbx_15_Partner.Text = "Name des Partners"
        '
        'bt_13_13_Urk3
        '
        Me.bt_13_13_Urk3.Location = New System.Drawing.Point(259, 418)
        Me.bt_13_13_Urk3.Name = "bt_13_13_Urk3"
        Me.bt_13_13_Urk3.Size = New System.Drawing.Size(40, 23)
        Me.bt_13_13_Urk3.TabIndex = 43
        Me.bt_13_13_Urk3.UseVisualStyleBackColor = True
        '
        'dgv_13_TZ1
        '
        Me.dgv_13_TZ1.AllowUserToAddRows = False
        Me.dgv_13_TZ1.AllowUserToDeleteRows = False
        Me.dgv_13_TZ1.AllowUserToResizeColumns = False
        Me.dgv_13_TZ1.AllowUserToResizeRows = False
        Me.dgv_13_TZ1.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgv_13_TZ1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_13_TZ1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col1, Me.col2, Me.col3, Me.col4, Me.col5, Me.col6, Me.DataGridViewTextBoxColumn1, Me.Col7})
        Me.dgv_13_TZ1.Location = New System.Drawing.Point(276, 128)
        Me.dgv_13_TZ1.MultiSelect = False
        Me.dgv_13_TZ1.Name = "dgv_13_TZ1"
        Me.dgv_13_TZ1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_13_TZ1.Size = New System.Drawing.Size(240, 102)
        Me.dgv_13_TZ1.TabIndex = 44
        Me.dgv_13_TZ1.TabStop = False
        '
        'col1
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col1.DefaultCellStyle = DataGridViewCellStyle8
        Me.col1.HeaderText = "ID"
        Me.col1.Name = "col1"
        Me.col1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col2
        '
        Me.col2.HeaderText = "Name"
        Me.col2.Name = "col2"
        Me.col2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col3
        '
        Me.col3.HeaderText = "Geburtsname"
        Me.col3.Name = "col3"
        Me.col3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col4
        '
        Me.col4.HeaderText = "Vorname"
        Me.col4.Name = "col4"
        Me.col4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col5
        '
        Me.col5.HeaderText = "Geb.Datum"
        Me.col5.Name = "col5"
        Me.col5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col6
        '
        Me.col6.HeaderText = "St.Datum"
        Me.col6.Name = "col6"
        Me.col6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Del"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'Col7
        '
        Me.Col7.HeaderText = "Sort"
        Me.Col7.Name = "Col7"
        Me.Col7.Visible = False
        '
        'bt_13_12_Dat3
        '
        Me.bt_13_12_Dat3.Location = New System.Drawing.Point(259, 393)
        Me.bt_13_12_Dat3.Name = "bt_13_12_Dat3"
        Me.bt_13_12_Dat3.Size = New System.Drawing.Size(40, 23)
        Me.bt_13_12_Dat3.TabIndex = 42
        Me.bt_13_12_Dat3.UseVisualStyleBackColor = True
        '
        'bt_13_11_TZ2
        '
        Me.bt_13_11_TZ2.Image = My.Resources.Resources.ICO3159_16
        Me.bt_13_11_TZ2.Location = New System.Drawing.Point(259, 330)
        Me.bt_13_11_TZ2.Name = "bt_13_11_TZ2"
        Me.bt_13_11_TZ2.Size = New System.Drawing.Size(40, 23)
        Me.bt_13_11_TZ2.TabIndex = 41
        Me.bt_13_11_TZ2.UseVisualStyleBackColor = True
        '
        'bt_13_10_Urk2
        '
        Me.bt_13_10_Urk2.Location = New System.Drawing.Point(259, 313)
        Me.bt_13_10_Urk2.Name = "bt_13_10_Urk2"
        Me.bt_13_10_Urk2.Size = New System.Drawing.Size(40, 23)
        Me.bt_13_10_Urk2.TabIndex = 40
        Me.bt_13_10_Urk2.UseVisualStyleBackColor = True
        '
        'bt_13_09_Priester
        '
        Me.bt_13_09_Priester.Location = New System.Drawing.Point(305, 273)
        Me.bt_13_09_Priester.Name = "bt_13_09_Priester"
        Me.bt_13_09_Priester.Size = New System.Drawing.Size(40, 23)
        Me.bt_13_09_Priester.TabIndex = 39
        Me.bt_13_09_Priester.UseVisualStyleBackColor = True
        '
        'bt_13_08_Kirche
        '
        Me.bt_13_08_Kirche.Location = New System.Drawing.Point(259, 278)
        Me.bt_13_08_Kirche.Name = "bt_13_08_Kirche"
        Me.bt_13_08_Kirche.Size = New System.Drawing.Size(40, 23)
        Me.bt_13_08_Kirche.TabIndex = 38
        Me.bt_13_08_Kirche.UseVisualStyleBackColor = True
        '
        'bt_13_07_Ort2
        '
        Me.bt_13_07_Ort2.Location = New System.Drawing.Point(259, 260)
        Me.bt_13_07_Ort2.Name = "bt_13_07_Ort2"
        Me.bt_13_07_Ort2.Size = New System.Drawing.Size(40, 23)
        Me.bt_13_07_Ort2.TabIndex = 37
        Me.bt_13_07_Ort2.UseVisualStyleBackColor = True
        '
        'bt_13_06_Dat2
        '
        Me.bt_13_06_Dat2.Location = New System.Drawing.Point(259, 236)
        Me.bt_13_06_Dat2.Name = "bt_13_06_Dat2"
        Me.bt_13_06_Dat2.Size = New System.Drawing.Size(40, 23)
        Me.bt_13_06_Dat2.TabIndex = 36
        Me.bt_13_06_Dat2.UseVisualStyleBackColor = True
        '
        'bt_13_05_TZ1
        '
        Me.bt_13_05_TZ1.Image = My.Resources.Resources.ICO3159_16
        Me.bt_13_05_TZ1.Location = New System.Drawing.Point(242, 148)
        Me.bt_13_05_TZ1.Name = "bt_13_05_TZ1"
        Me.bt_13_05_TZ1.Size = New System.Drawing.Size(40, 23)
        Me.bt_13_05_TZ1.TabIndex = 35
        Me.bt_13_05_TZ1.UseVisualStyleBackColor = True
        '
        'bt_13_04_Urk1
        '
        Me.bt_13_04_Urk1.Location = New System.Drawing.Point(288, 134)
        Me.bt_13_04_Urk1.Name = "bt_13_04_Urk1"
        Me.bt_13_04_Urk1.Size = New System.Drawing.Size(40, 23)
        Me.bt_13_04_Urk1.TabIndex = 34
        Me.bt_13_04_Urk1.UseVisualStyleBackColor = True
        '
        'bt_13_03_Beamter
        '
        Me.bt_13_03_Beamter.Location = New System.Drawing.Point(230, 113)
        Me.bt_13_03_Beamter.Name = "bt_13_03_Beamter"
        Me.bt_13_03_Beamter.Size = New System.Drawing.Size(40, 23)
        Me.bt_13_03_Beamter.TabIndex = 33
        Me.bt_13_03_Beamter.UseVisualStyleBackColor = True
        '
        'bt_13_02_Ort1
        '
        Me.bt_13_02_Ort1.Location = New System.Drawing.Point(230, 83)
        Me.bt_13_02_Ort1.Name = "bt_13_02_Ort1"
        Me.bt_13_02_Ort1.Size = New System.Drawing.Size(40, 23)
        Me.bt_13_02_Ort1.TabIndex = 32
        Me.bt_13_02_Ort1.UseVisualStyleBackColor = True
        '
        'bt_13_01_Dat1
        '
        Me.bt_13_01_Dat1.Location = New System.Drawing.Point(230, 56)
        Me.bt_13_01_Dat1.Name = "bt_13_01_Dat1"
        Me.bt_13_01_Dat1.Size = New System.Drawing.Size(40, 23)
        Me.bt_13_01_Dat1.TabIndex = 31
        Me.bt_13_01_Dat1.UseVisualStyleBackColor = True
        '
        'bt_13_Partner
        '
        Me.bt_13_Partner.Image = My.Resources.Resources.ICO3159
        Me.bt_13_Partner.Location = New System.Drawing.Point(217, 18)
        Me.bt_13_Partner.Name = "bt_13_Partner"
        Me.bt_13_Partner.Size = New System.Drawing.Size(40, 23)
        Me.bt_13_Partner.TabIndex = 30
        Me.bt_13_Partner.Text = "?"
        Me.bt_13_Partner.UseVisualStyleBackColor = True
        '
        'rtx_13_Bemerk
        '
        Me.rtx_13_Bemerk.Location = New System.Drawing.Point(102, 442)
        Me.rtx_13_Bemerk.Name = "rtx_13_Bemerk"
        Me.rtx_13_Bemerk.Size = New System.Drawing.Size(231, 23)
        Me.rtx_13_Bemerk.TabIndex = 29
        Me.rtx_13_Bemerk.Text = ""
        '
        'tx_13_Priester
        '
        Me.tx_13_Priester.Location = New System.Drawing.Point(145, 293)
        Me.tx_13_Priester.Name = "tx_13_Priester"
        Me.tx_13_Priester.Size = New System.Drawing.Size(100, 21)
        Me.tx_13_Priester.TabIndex = 23
        '
        'tx_13_Kirche
        '
        Me.tx_13_Kirche.Location = New System.Drawing.Point(145, 279)
        Me.tx_13_Kirche.Name = "tx_13_Kirche"
        Me.tx_13_Kirche.Size = New System.Drawing.Size(100, 21)
        Me.tx_13_Kirche.TabIndex = 22
        '
        'tx_13_Ort2
        '
        Me.tx_13_Ort2.Location = New System.Drawing.Point(145, 262)
        Me.tx_13_Ort2.Name = "tx_13_Ort2"
        Me.tx_13_Ort2.Size = New System.Drawing.Size(100, 21)
        Me.tx_13_Ort2.TabIndex = 21
        '
        'tx_13_Beamter
        '
        Me.tx_13_Beamter.Location = New System.Drawing.Point(125, 115)
        Me.tx_13_Beamter.Name = "tx_13_Beamter"
        Me.tx_13_Beamter.Size = New System.Drawing.Size(100, 21)
        Me.tx_13_Beamter.TabIndex = 18
        '
        'tx_13_Ort1
        '
        Me.tx_13_Ort1.Location = New System.Drawing.Point(124, 83)
        Me.tx_13_Ort1.Name = "tx_13_Ort1"
        Me.tx_13_Ort1.Size = New System.Drawing.Size(100, 21)
        Me.tx_13_Ort1.TabIndex = 17
        '
        'tx_13_Partner
        '
        Me.tx_13_Partner.AcceptsReturn = True
        Me.tx_13_Partner.AcceptsTab = True
        Me.tx_13_Partner.Location = New System.Drawing.Point(111, 19)
        Me.tx_13_Partner.Name = "tx_13_Partner"
        Me.tx_13_Partner.Size = New System.Drawing.Size(100, 21)
        Me.tx_13_Partner.TabIndex = 15
        '
        'lbl_13_Bemerk
        '
        Me.lbl_13_Bemerk.AutoSize = True
        Me.lbl_13_Bemerk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_Bemerk.Location = New System.Drawing.Point(16, 435)
        Me.lbl_13_Bemerk.Name = "lbl_13_Bemerk"
        Me.lbl_13_Bemerk.Size = New System.Drawing.Size(73, 17)
        Me.lbl_13_Bemerk.TabIndex = 14
        Me.lbl_13_Bemerk.Text = "Bemerkung"
        '
        'lbl_13_Dat3
        '
        Me.lbl_13_Dat3.AutoSize = True
        Me.lbl_13_Dat3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_Dat3.Location = New System.Drawing.Point(16, 397)
        Me.lbl_13_Dat3.Name = "lbl_13_Dat3"
        Me.lbl_13_Dat3.Size = New System.Drawing.Size(116, 17)
        Me.lbl_13_Dat3.TabIndex = 13
        Me.lbl_13_Dat3.Text = "Datum (Scheidung)"
        '
        'lbl_13_Urk3
        '
        Me.lbl_13_Urk3.AutoSize = True
        Me.lbl_13_Urk3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_Urk3.Location = New System.Drawing.Point(19, 414)
        Me.lbl_13_Urk3.Name = "lbl_13_Urk3"
        Me.lbl_13_Urk3.Size = New System.Drawing.Size(56, 17)
        Me.lbl_13_Urk3.TabIndex = 12
        Me.lbl_13_Urk3.Text = "Urkunde"
        '
        'lbl_13_Urk2
        '
        Me.lbl_13_Urk2.AutoSize = True
        Me.lbl_13_Urk2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_Urk2.Location = New System.Drawing.Point(19, 313)
        Me.lbl_13_Urk2.Name = "lbl_13_Urk2"
        Me.lbl_13_Urk2.Size = New System.Drawing.Size(56, 17)
        Me.lbl_13_Urk2.TabIndex = 11
        Me.lbl_13_Urk2.Text = "Urkunde"
        '
        'lbl_13_Urk1
        '
        Me.lbl_13_Urk1.AutoSize = True
        Me.lbl_13_Urk1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_Urk1.Location = New System.Drawing.Point(19, 135)
        Me.lbl_13_Urk1.Name = "lbl_13_Urk1"
        Me.lbl_13_Urk1.Size = New System.Drawing.Size(56, 17)
        Me.lbl_13_Urk1.TabIndex = 10
        Me.lbl_13_Urk1.Text = "Urkunde"
        '
        'lbl_13_TZ2
        '
        Me.lbl_13_TZ2.AutoSize = True
        Me.lbl_13_TZ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_TZ2.Location = New System.Drawing.Point(16, 330)
        Me.lbl_13_TZ2.Name = "lbl_13_TZ2"
        Me.lbl_13_TZ2.Size = New System.Drawing.Size(113, 17)
        Me.lbl_13_TZ2.TabIndex = 9
        Me.lbl_13_TZ2.Text = "Trauzeugen Kirche"
        '
        'lbl_13_Priester
        '
        Me.lbl_13_Priester.AutoSize = True
        Me.lbl_13_Priester.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_Priester.Location = New System.Drawing.Point(19, 296)
        Me.lbl_13_Priester.Name = "lbl_13_Priester"
        Me.lbl_13_Priester.Size = New System.Drawing.Size(51, 17)
        Me.lbl_13_Priester.TabIndex = 8
        Me.lbl_13_Priester.Text = "Priester"
        '
        'lbl_13_Kirche
        '
        Me.lbl_13_Kirche.AutoSize = True
        Me.lbl_13_Kirche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_Kirche.Location = New System.Drawing.Point(19, 279)
        Me.lbl_13_Kirche.Name = "lbl_13_Kirche"
        Me.lbl_13_Kirche.Size = New System.Drawing.Size(44, 17)
        Me.lbl_13_Kirche.TabIndex = 7
        Me.lbl_13_Kirche.Text = "Kirche"
        '
        'lbl_13_Ort2
        '
        Me.lbl_13_Ort2.AutoSize = True
        Me.lbl_13_Ort2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_Ort2.Location = New System.Drawing.Point(19, 262)
        Me.lbl_13_Ort2.Name = "lbl_13_Ort2"
        Me.lbl_13_Ort2.Size = New System.Drawing.Size(25, 17)
        Me.lbl_13_Ort2.TabIndex = 6
        Me.lbl_13_Ort2.Text = "Ort"
        '
        'lbl_13_Dat2
        '
        Me.lbl_13_Dat2.AutoSize = True
        Me.lbl_13_Dat2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_Dat2.Location = New System.Drawing.Point(19, 242)
        Me.lbl_13_Dat2.Name = "lbl_13_Dat2"
        Me.lbl_13_Dat2.Size = New System.Drawing.Size(92, 17)
        Me.lbl_13_Dat2.TabIndex = 5
        Me.lbl_13_Dat2.Text = "Datum (Kirche)"
        '
        'lbl_13_TZ1
        '
        Me.lbl_13_TZ1.AutoSize = True
        Me.lbl_13_TZ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_TZ1.Location = New System.Drawing.Point(19, 152)
        Me.lbl_13_TZ1.Name = "lbl_13_TZ1"
        Me.lbl_13_TZ1.Size = New System.Drawing.Size(144, 17)
        Me.lbl_13_TZ1.TabIndex = 4
        Me.lbl_13_TZ1.Text = "Trauzeugen Standesamt"
        '
        'lbl_13_Beamter
        '
        Me.lbl_13_Beamter.AutoSize = True
        Me.lbl_13_Beamter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_Beamter.Location = New System.Drawing.Point(19, 115)
        Me.lbl_13_Beamter.Name = "lbl_13_Beamter"
        Me.lbl_13_Beamter.Size = New System.Drawing.Size(100, 17)
        Me.lbl_13_Beamter.TabIndex = 3
        Me.lbl_13_Beamter.Text = "Standesbeamter"
        '
        'lbl_13_Ort1
        '
        Me.lbl_13_Ort1.AutoSize = True
        Me.lbl_13_Ort1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_Ort1.Location = New System.Drawing.Point(19, 87)
        Me.lbl_13_Ort1.Name = "lbl_13_Ort1"
        Me.lbl_13_Ort1.Size = New System.Drawing.Size(25, 17)
        Me.lbl_13_Ort1.TabIndex = 2
        Me.lbl_13_Ort1.Text = "Ort"
        '
        'lbl_13_Dat1
        '
        Me.lbl_13_Dat1.AutoSize = True
        Me.lbl_13_Dat1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_Dat1.Location = New System.Drawing.Point(19, 59)
        Me.lbl_13_Dat1.Name = "lbl_13_Dat1"
        Me.lbl_13_Dat1.Size = New System.Drawing.Size(89, 17)
        Me.lbl_13_Dat1.TabIndex = 1
        Me.lbl_13_Dat1.Text = "Datum (Stand)"
        '
        'lbl_13_Partner
        '
        Me.lbl_13_Partner.AutoSize = True
        Me.lbl_13_Partner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_13_Partner.Location = New System.Drawing.Point(19, 23)
        Me.lbl_13_Partner.Name = "lbl_13_Partner"
        Me.lbl_13_Partner.Size = New System.Drawing.Size(62, 17)
        Me.lbl_13_Partner.TabIndex = 0
        Me.lbl_13_Partner.Text = "Partner/in"
        '
        'Tab_Anschr
        '
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_Dat2_P2)
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_Dat2_P1)
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_Dat1_P2)
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_Dat1_P1)
        Me.Tab_Anschr.Controls.Add(Me.dgv_14_Adr)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_www)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_Mail)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_Fax)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_Tel2)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_Tel1)
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_Mail)
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_www)
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_Fax)
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_Tel2)
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_Tel1)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_Dat1_JJ)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_Dat1_MM)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_Dat1_TT)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_Dat2_JJ)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_Dat2_MM)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_Dat2_TT)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_Strasse)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_Ort)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_PLZ)
        Me.Tab_Anschr.Controls.Add(Me.tx_14_Land)
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_DatBis)
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_DatVon)
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_Strasse)
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_Ort)
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_PLZ)
        Me.Tab_Anschr.Controls.Add(Me.lbl_14_Land)
        Me.Tab_Anschr.Location = New System.Drawing.Point(4, 24)
        Me.Tab_Anschr.Name = "Tab_Anschr"
        Me.Tab_Anschr.Size = New System.Drawing.Size(566, 434)
        Me.Tab_Anschr.TabIndex = 3
        Me.Tab_Anschr.Text = "Anschriften"
        Me.Tab_Anschr.UseVisualStyleBackColor = True
        '
        'lbl_14_Dat2_P2
        '
        Me.lbl_14_Dat2_P2.AutoSize = True
        Me.lbl_14_Dat2_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_14_Dat2_P2.Location = New System.Drawing.Point(241, 428)
        Me.lbl_14_Dat2_P2.Name = "lbl_14_Dat2_P2"
        Me.lbl_14_Dat2_P2.Size = New System.Drawing.Size(12, 17)
        Me.lbl_14_Dat2_P2.TabIndex = 75
        Me.lbl_14_Dat2_P2.Text = "."
        '
        'lbl_14_Dat2_P1
        '
        Me.lbl_14_Dat2_P1.AutoSize = True
        Me.lbl_14_Dat2_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_14_Dat2_P1.Location = New System.Drawing.Point(223, 428)
        Me.lbl_14_Dat2_P1.Name = "lbl_14_Dat2_P1"
        Me.lbl_14_Dat2_P1.Size = New System.Drawing.Size(12, 17)
        Me.lbl_14_Dat2_P1.TabIndex = 74
        Me.lbl_14_Dat2_P1.Text = "."
        '
        'lbl_14_Dat1_P2
        '
        Me.lbl_14_Dat1_P2.AutoSize = True
        Me.lbl_14_Dat1_P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_14_Dat1_P2.Location = New System.Drawing.Point(205, 428)
        Me.lbl_14_Dat1_P2.Name = "lbl_14_Dat1_P2"
        Me.lbl_14_Dat1_P2.Size = New System.Drawing.Size(12, 17)
        Me.lbl_14_Dat1_P2.TabIndex = 73
        Me.lbl_14_Dat1_P2.Text = "."
        '
        'lbl_14_Dat1_P1
        '
        Me.lbl_14_Dat1_P1.AutoSize = True
        Me.lbl_14_Dat1_P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_14_Dat1_P1.Location = New System.Drawing.Point(187, 428)
        Me.lbl_14_Dat1_P1.Name = "lbl_14_Dat1_P1"
        Me.lbl_14_Dat1_P1.Size = New System.Drawing.Size(12, 17)
        Me.lbl_14_Dat1_P1.TabIndex = 72
        Me.lbl_14_Dat1_P1.Text = "."
        '
        'dgv_14_Adr
        '
        Me.dgv_14_Adr.AllowUserToAddRows = False
        Me.dgv_14_Adr.AllowUserToDeleteRows = False
        Me.dgv_14_Adr.AllowUserToResizeColumns = False
        Me.dgv_14_Adr.AllowUserToResizeRows = False
        Me.dgv_14_Adr.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgv_14_Adr.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_14_Adr.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.Column3, Me.Column1})
        Me.dgv_14_Adr.Location = New System.Drawing.Point(76, 276)
        Me.dgv_14_Adr.MultiSelect = False
        Me.dgv_14_Adr.Name = "dgv_14_Adr"
        Me.dgv_14_Adr.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_14_Adr.Size = New System.Drawing.Size(240, 102)
        Me.dgv_14_Adr.TabIndex = 71
        Me.dgv_14_Adr.TabStop = False
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn3.HeaderText = "lfd"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Dat.von"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Dat.bis"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "PLZ"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Ort"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Me.Column3.HeaderText = "Strasse"
        Me.Column3.Name = "Column3"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Land"
        Me.Column1.Name = "Column1"
        '
        'tx_14_www
        '
        Me.tx_14_www.Location = New System.Drawing.Point(124, 234)
        Me.tx_14_www.Name = "tx_14_www"
        Me.tx_14_www.Size = New System.Drawing.Size(81, 21)
        Me.tx_14_www.TabIndex = 70
        '
        'tx_14_Mail
        '
        Me.tx_14_Mail.Location = New System.Drawing.Point(129, 217)
        Me.tx_14_Mail.Name = "tx_14_Mail"
        Me.tx_14_Mail.Size = New System.Drawing.Size(81, 21)
        Me.tx_14_Mail.TabIndex = 69
        '
        'tx_14_Fax
        '
        Me.tx_14_Fax.Location = New System.Drawing.Point(126, 197)
        Me.tx_14_Fax.Name = "tx_14_Fax"
        Me.tx_14_Fax.Size = New System.Drawing.Size(81, 21)
        Me.tx_14_Fax.TabIndex = 68
        '
        'tx_14_Tel2
        '
        Me.tx_14_Tel2.Location = New System.Drawing.Point(124, 183)
        Me.tx_14_Tel2.Name = "tx_14_Tel2"
        Me.tx_14_Tel2.Size = New System.Drawing.Size(81, 21)
        Me.tx_14_Tel2.TabIndex = 67
        '
        'tx_14_Tel1
        '
        Me.tx_14_Tel1.Location = New System.Drawing.Point(126, 166)
        Me.tx_14_Tel1.Name = "tx_14_Tel1"
        Me.tx_14_Tel1.Size = New System.Drawing.Size(81, 21)
        Me.tx_14_Tel1.TabIndex = 66
        '
        'lbl_14_Mail
        '
        Me.lbl_14_Mail.AutoSize = True
        Me.lbl_14_Mail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_14_Mail.Location = New System.Drawing.Point(40, 217)
        Me.lbl_14_Mail.Name = "lbl_14_Mail"
        Me.lbl_14_Mail.Size = New System.Drawing.Size(33, 17)
        Me.lbl_14_Mail.TabIndex = 65
        Me.lbl_14_Mail.Text = "Mail"
        '
        'lbl_14_www
        '
        Me.lbl_14_www.AutoSize = True
        Me.lbl_14_www.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_14_www.Location = New System.Drawing.Point(40, 234)
        Me.lbl_14_www.Name = "lbl_14_www"
        Me.lbl_14_www.Size = New System.Drawing.Size(71, 17)
        Me.lbl_14_www.TabIndex = 64
        Me.lbl_14_www.Text = "Homepage"
        '
        'lbl_14_Fax
        '
        Me.lbl_14_Fax.AutoSize = True
        Me.lbl_14_Fax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_14_Fax.Location = New System.Drawing.Point(38, 200)
        Me.lbl_14_Fax.Name = "lbl_14_Fax"
        Me.lbl_14_Fax.Size = New System.Drawing.Size(29, 17)
        Me.lbl_14_Fax.TabIndex = 63
        Me.lbl_14_Fax.Text = "Fax"
        '
        'lbl_14_Tel2
        '
        Me.lbl_14_Tel2.AutoSize = True
        Me.lbl_14_Tel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

End Class
