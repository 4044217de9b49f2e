''' <summary>
''' Lays out one tab page of the GalvaTor form's default instance at run time, placing and styling
''' its labels, text boxes, a combo box, a rich text box and square buttons row by row. All
''' geometry, colours, fonts and autocomplete lists come from shared fields on Cls_00_Def, and the
''' current position is also kept there in int_Pos_x and int_Pos_y. For each row the code stores the
''' row number in Cls_00_Def.int_Zeil, calls Cls_04_Util.PosDef, and only then reads int_Pos_x and
''' int_Pos_y, so that order must be kept when a row is added or moved. Row 1 steps int_Pos_x
''' forward control by control, rows 2 to 9 add fixed offsets to it without changing it, and row 13
''' moves int_Pos_y down one label height. The effects are the restyled controls and the shared
''' position fields left at their last values.
''' </summary>
Class Cls_10_Mask_12

    ''' <summary>
    ''' Every value applied here is read from Cls_00_Def when the sub runs, so a changed width,
    ''' colour or font there takes effect the next time this sub is called.
    ''' </summary>
    Public Shared Sub Mask_Pos_12()

        ' These two shared fields are assigned before the first PosDef call below, so any value an
        ' earlier caller left in them is replaced before any row of this page is positioned.
        Cls_00_Def.int_y = 20
        Cls_00_Def.int_x = 10

        ' My.Forms.GalvaTor is the form's default instance, so only that instance is laid out. A
        ' copy made with New keeps its designer layout.
        Dim My_Frm As GalvaTor = My.Forms.GalvaTor
        '###############################################

        With My_Frm

            ' Only the tab page's own background is set here; each control below gets its colours
            ' separately.
            .Tab_Beerd.BackColor = Cls_00_Def.col_Back

            '############### Zeile 1 Datum und Art-Beerdigung #################################
            Cls_00_Def.int_Zeil = 1
            ' Row 1 starts here: int_Zeil is set, PosDef is called, and the caption label then
            ' takes int_Pos_x and int_Pos_y as they stand after that call.
            Cls_04_Util.PosDef()
            .lbl_12_B_Dat.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_12_B_Dat.BackColor = Cls_00_Def.col_lbl
            .lbl_12_B_Dat.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_B_Dat.Font = Cls_00_Def.font_Label
            ' MinimumSize is set to the same values as Size, so the label cannot later be shrunk
            ' below this size.
            .lbl_12_B_Dat.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_12_B_Dat.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)

            '-----------> Tag  8

            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width

            ' This box starts at the label's right edge because int_Pos_x was just advanced by
            ' int_lbl_Width; with int_Pos_x 10 and int_lbl_Width 150 the label spans 10 to 160 and
            ' this box starts at 160.
            .tx_12_BDat_TT.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .tx_12_BDat_TT.BackColor = Cls_00_Def.col_txt
            .tx_12_BDat_TT.ForeColor = Cls_00_Def.col_Pers
            .tx_12_BDat_TT.BorderStyle = BorderStyle.FixedSingle
            ' Entry fields in this sub use col_Pers on col_txt in the bold font, while caption
            ' labels use font_Label on col_lbl.
            .tx_12_BDat_TT.Font = Cls_00_Def.font_Foretext_Bold
            ' Sized from int_DatTT_Width and int_Dat_Height, not from the int_txt_* values that
            ' the text boxes in rows 2 to 7 use.
            .tx_12_BDat_TT.MinimumSize = New Size(Cls_00_Def.int_DatTT_Width, Cls_00_Def.int_Dat_Height)
            .tx_12_BDat_TT.Size = New Size(Cls_00_Def.int_DatTT_Width, Cls_00_Def.int_Dat_Height)

            ' Continuing the example with int_DatTT_Width 30, int_Pos_x becomes 190, where the
            ' first separator label starts.
            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_DatTT_Width

            ' Both separator labels use int_DatP_Width, so the two gaps between the three date
            ' boxes are equally wide.
            .lbl_12_BDat_P1.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_12_BDat_P1.BackColor = Cls_00_Def.col_lbl
            .lbl_12_BDat_P1.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_BDat_P1.Font = Cls_00_Def.font_Label
            .lbl_12_BDat_P1.MinimumSize = New Size(Cls_00_Def.int_DatP_Width, Cls_00_Def.int_Dat_Height)
            .lbl_12_BDat_P1.Size = New Size(Cls_00_Def.int_DatP_Width, Cls_00_Def.int_Dat_Height)

            '-----------> Monat  10

            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_DatP_Width

            ' With int_DatP_Width 10 the month box starts at 200 in the running example; in row 1
            ' each control's x is the sum of all widths placed before it.
            .tx_12_BDat_MM.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .tx_12_BDat_MM.BackColor = Cls_00_Def.col_txt
            .tx_12_BDat_MM.ForeColor = Cls_00_Def.col_Pers
            .tx_12_BDat_MM.BorderStyle = BorderStyle.FixedSingle
            .tx_12_BDat_MM.Font = Cls_00_Def.font_Foretext_Bold
            .tx_12_BDat_MM.MinimumSize = New Size(Cls_00_Def.int_DatMM_Width, Cls_00_Def.int_Dat_Height)
            .tx_12_BDat_MM.Size = New Size(Cls_00_Def.int_DatMM_Width, Cls_00_Def.int_Dat_Height)

            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_DatMM_Width

            ' Second separator, placed after the month box the same way P1 follows the day box.
            .lbl_12_BDat_P2.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_12_BDat_P2.BackColor = Cls_00_Def.col_lbl
            .lbl_12_BDat_P2.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_BDat_P2.Font = Cls_00_Def.font_Label
            .lbl_12_BDat_P2.MinimumSize = New Size(Cls_00_Def.int_DatP_Width, Cls_00_Def.int_Dat_Height)
            .lbl_12_BDat_P2.Size = New Size(Cls_00_Def.int_DatP_Width, Cls_00_Def.int_Dat_Height)

            '-----------> Jahr  12

            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_DatP_Width

            ' The year box has its own width field; widening it shifts the Art label and combo box
            ' right by the same amount, since both are placed from the running int_Pos_x.
            .tx_12_BDat_JJ.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .tx_12_BDat_JJ.BackColor = Cls_00_Def.col_txt
            .tx_12_BDat_JJ.ForeColor = Cls_00_Def.col_Pers
            .tx_12_BDat_JJ.BorderStyle = BorderStyle.FixedSingle
            .tx_12_BDat_JJ.Font = Cls_00_Def.font_Foretext_Bold
            .tx_12_BDat_JJ.MinimumSize = New Size(Cls_00_Def.int_DatJJ_Width, Cls_00_Def.int_Dat_Height)
            .tx_12_BDat_JJ.Size = New Size(Cls_00_Def.int_DatJJ_Width, Cls_00_Def.int_Dat_Height)

            '-----------> Art  13

            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_DatJJ_Width

            ' This caption uses the standard label size, so int_Pos_x moves by a full
            ' int_lbl_Width after it.
            .lbl_12_BDat_Art.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_12_BDat_Art.BackColor = Cls_00_Def.col_lbl
            .lbl_12_BDat_Art.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_BDat_Art.Font = Cls_00_Def.font_Label
            .lbl_12_BDat_Art.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_12_BDat_Art.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)

            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width

            ' ComboBox has no BorderStyle property, so only colours, font, size and autocomplete
            ' are set; its width equals a caption label's and its height is int_txt_Height.
            .cbx_12_BDat_Art.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .cbx_12_BDat_Art.BackColor = Cls_00_Def.col_txt
            .cbx_12_BDat_Art.ForeColor = Cls_00_Def.col_Pers
            .cbx_12_BDat_Art.Font = Cls_00_Def.font_Foretext_Bold
            .cbx_12_BDat_Art.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)
            .cbx_12_BDat_Art.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)

            ' SuggestAppend both drops down matching entries and completes the typed text inline;
            ' with CustomSource the candidates come only from the list assigned next.
            .cbx_12_BDat_Art.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
            .cbx_12_BDat_Art.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
            ' Cls_00_Def.scA_Date is the list the combo box offers while typing.
            .cbx_12_BDat_Art.AutoCompleteCustomSource = Cls_00_Def.scA_Date


            ' int_Pos_x still holds the combo box's x, so the button lands four label widths right
            ' of the combo box's left edge, not at its right edge; with the combo box at 250 and
            ' int_lbl_Width 150 the button sits at 850, leaving a gap of three label widths after
            ' the 150-wide combo box.
            .bt_12_01_BDat.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + (Cls_00_Def.int_lbl_Width * 4), Cls_00_Def.int_Pos_y)
            ' The buttons in this sub are square, both sides int_lbl_Height, matching the height
            ' of the caption label in the same row.
            .bt_12_01_BDat.MinimumSize = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_01_BDat.Size = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            ' MiddleLeft puts the button caption at the left edge, vertically centred, inside the
            ' small square.
            .bt_12_01_BDat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

            '############### Zeile 2 Ort-Beerd #################################
            Cls_00_Def.int_Zeil = 2
            ' Row 1 left int_Pos_x advanced past the year box and the Art label; it is read again
            ' only after this PosDef call, and from here on the sub adds offsets to it instead of
            ' assigning it.
            Cls_04_Util.PosDef()
            '-------------------------------             
            .lbl_12_B_Ort.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_12_B_Ort.BackColor = Cls_00_Def.col_lbl
            .lbl_12_B_Ort.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_B_Ort.Font = Cls_00_Def.font_Label
            .lbl_12_B_Ort.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_12_B_Ort.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            '-------------------------------
            .tx_12_B_Ort.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
            ' Suggestions for the place field come only from Cls_00_Def.scA_Orte, assigned on the
            ' next line.
            .tx_12_B_Ort.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
            .tx_12_B_Ort.AutoCompleteCustomSource = Cls_00_Def.scA_Orte
            ' Layout used in rows 2 to 7: text box at int_Pos_x + int_lbl_Width, button at
            ' int_Pos_x + int_lbl_Width + int_txt_Width; with int_Pos_x 10, int_lbl_Width 150 and
            ' int_txt_Width 300 the box starts at 160 and the button at 460, so the buttons of
            ' these rows form one column.
            .tx_12_B_Ort.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_12_B_Ort.BackColor = Cls_00_Def.col_txt
            .tx_12_B_Ort.ForeColor = Cls_00_Def.col_Pers
            .tx_12_B_Ort.BorderStyle = BorderStyle.FixedSingle
            .tx_12_B_Ort.Font = Cls_00_Def.font_Foretext_Bold
            ' The minimum width is int_lbl_Width while Size uses int_txt_Width, so the box is
            ' drawn int_txt_Width wide but may be shrunk to a label's width; if int_txt_Width were
            ' below int_lbl_Width, the minimum would win and the box would reach into the button.
            .tx_12_B_Ort.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)
            .tx_12_B_Ort.Size = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)
            '-------------------------------
            .bt_12_02_BOrt.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width + Cls_00_Def.int_txt_Width, Cls_00_Def.int_Pos_y)
            ' The button starts at the text box's right edge with no gap.
            .bt_12_02_BOrt.MinimumSize = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_02_BOrt.Size = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_02_BOrt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '############### Zeile 3 Art-Beerd #################################
            Cls_00_Def.int_Zeil = 3
            ' Row 3 repeats the row 2 layout with int_Zeil 3; tx_12_B_Art gets no autocomplete
            ' list.
            Cls_04_Util.PosDef()
            '-------------------------------
            .lbl_12_B_Art.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_12_B_Art.BackColor = Cls_00_Def.col_lbl
            .lbl_12_B_Art.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_B_Art.Font = Cls_00_Def.font_Label
            .lbl_12_B_Art.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_12_B_Art.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            '-------------------------------
            .tx_12_B_Art.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_12_B_Art.BackColor = Cls_00_Def.col_txt
            .tx_12_B_Art.ForeColor = Cls_00_Def.col_Pers
            .tx_12_B_Art.BorderStyle = BorderStyle.FixedSingle
            .tx_12_B_Art.Font = Cls_00_Def.font_Foretext_Bold
            .tx_12_B_Art.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)
            .tx_12_B_Art.Size = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)
            '-------------------------------
            .bt_12_03_Bart.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width + Cls_00_Def.int_txt_Width, Cls_00_Def.int_Pos_y)
            ' This button is given col_info1 as BackColor; buttons without such a line keep the
            ' colour they already have.
            .bt_12_03_Bart.BackColor = Cls_00_Def.col_info1
            .bt_12_03_Bart.MinimumSize = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_03_Bart.Size = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_03_Bart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '############### Zeile 4 Priester #################################
            Cls_00_Def.int_Zeil = 4
            ' Row 4 repeats the caption, text box and button layout of rows 2 and 3.
            Cls_04_Util.PosDef()
            '-------------------------------
            .lbl_12_Priester.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_12_Priester.BackColor = Cls_00_Def.col_lbl
            .lbl_12_Priester.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_Priester.Font = Cls_00_Def.font_Label
            .lbl_12_Priester.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_12_Priester.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            '-------------------------------
            .tx_12_Priester.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_12_Priester.BackColor = Cls_00_Def.col_txt
            .tx_12_Priester.ForeColor = Cls_00_Def.col_Pers
            .tx_12_Priester.BorderStyle = BorderStyle.FixedSingle
            .tx_12_Priester.Font = Cls_00_Def.font_Foretext_Bold
            .tx_12_Priester.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)
            .tx_12_Priester.Size = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)
            '-------------------------------
            .bt_12_09_Priester.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width + Cls_00_Def.int_txt_Width, Cls_00_Def.int_Pos_y)
            .bt_12_09_Priester.MinimumSize = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_09_Priester.Size = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_09_Priester.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '############### Zeile 5 Friedhof #################################
            Cls_00_Def.int_Zeil = 5
            ' Row 5 repeats the same three-control layout with int_Zeil 5.
            Cls_04_Util.PosDef()
            '-------------------------------
            .lbl_12_Friedhof.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_12_Friedhof.BackColor = Cls_00_Def.col_lbl
            .lbl_12_Friedhof.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_Friedhof.Font = Cls_00_Def.font_Label
            .lbl_12_Friedhof.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_12_Friedhof.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            '-------------------------------
            .tx_12_Friedhof.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_12_Friedhof.BackColor = Cls_00_Def.col_txt
            .tx_12_Friedhof.ForeColor = Cls_00_Def.col_Pers
            .tx_12_Friedhof.BorderStyle = BorderStyle.FixedSingle
            .tx_12_Friedhof.Font = Cls_00_Def.font_Foretext_Bold
            .tx_12_Friedhof.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)
            .tx_12_Friedhof.Size = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)
            '-------------------------------
            .bt_12_04_Friedhof.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width + Cls_00_Def.int_txt_Width, Cls_00_Def.int_Pos_y)
            .bt_12_04_Friedhof.MinimumSize = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_04_Friedhof.Size = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_04_Friedhof.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '############### Zeile 6 Grablage  #################################
            Cls_00_Def.int_Zeil = 6
            ' Row 6 repeats the same layout with int_Zeil 6.
            Cls_04_Util.PosDef()
            '-------------------------------
            .lbl_12_Grablage.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_12_Grablage.BackColor = Cls_00_Def.col_lbl
            .lbl_12_Grablage.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_Grablage.Font = Cls_00_Def.font_Label
            .lbl_12_Grablage.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_12_Grablage.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            '-------------------------------
            .tx_12_Grablage.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_12_Grablage.BackColor = Cls_00_Def.col_txt
            .tx_12_Grablage.ForeColor = Cls_00_Def.col_Pers
            .tx_12_Grablage.BorderStyle = BorderStyle.FixedSingle
            .tx_12_Grablage.Font = Cls_00_Def.font_Foretext_Bold
            .tx_12_Grablage.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)
            .tx_12_Grablage.Size = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)
            '-------------------------------
            .bt_12_05_Grablage.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width + Cls_00_Def.int_txt_Width, Cls_00_Def.int_Pos_y)
            ' Like bt_12_03_Bart, this button is coloured col_info1.
            .bt_12_05_Grablage.BackColor = Cls_00_Def.col_info1
            .bt_12_05_Grablage.MinimumSize = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_05_Grablage.Size = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_05_Grablage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '############### Zeile 7 Todesursache  #################################
            Cls_00_Def.int_Zeil = 7
            ' Row 7 repeats the same layout; its text box is the only one in rows 3 to 7 with an
            ' autocomplete list.
            Cls_04_Util.PosDef()
            '-------------------------------
            .lbl_12_Tod_Ursache.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_12_Tod_Ursache.BackColor = Cls_00_Def.col_lbl
            .lbl_12_Tod_Ursache.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_Tod_Ursache.Font = Cls_00_Def.font_Label
            .lbl_12_Tod_Ursache.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_12_Tod_Ursache.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            '-------------------------------
            .tx_12_Tod_Ursache.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_12_Tod_Ursache.BackColor = Cls_00_Def.col_txt
            .tx_12_Tod_Ursache.ForeColor = Cls_00_Def.col_Pers
            .tx_12_Tod_Ursache.BorderStyle = BorderStyle.FixedSingle
            ' Same SuggestAppend and CustomSource setup as tx_12_B_Ort, with Cls_00_Def.scA_Tod as
            ' the list.
            .tx_12_Tod_Ursache.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
            .tx_12_Tod_Ursache.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
            .tx_12_Tod_Ursache.AutoCompleteCustomSource = Cls_00_Def.scA_Tod
            .tx_12_Tod_Ursache.Font = Cls_00_Def.font_Foretext_Bold
            .tx_12_Tod_Ursache.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)
            .tx_12_Tod_Ursache.Size = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)

            '-------------------------------
            .bt_12_06_TodUr.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width + Cls_00_Def.int_txt_Width, Cls_00_Def.int_Pos_y)
            .bt_12_06_TodUr.MinimumSize = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_06_TodUr.Size = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_06_TodUr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '############### Zeile 8  qu-grab1  #################################
            Cls_00_Def.int_Zeil = 8
            ' Rows 8 and 9 replace the text box with a second label in col_Quelle and fit an extra
            ' square button into the span a text box takes in the rows above.
            Cls_04_Util.PosDef()
            '-------------------------------
            .lbl_12_StUrk.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_12_StUrk.BackColor = Cls_00_Def.col_lbl
            .lbl_12_StUrk.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_StUrk.Font = Cls_00_Def.font_Label
            .lbl_12_StUrk.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_12_StUrk.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            '-------------------------------
            .lbl_12_ISUrk.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            ' col_Quelle sets this value label apart from the caption labels, which use col_lbl.
            .lbl_12_ISUrk.BackColor = Cls_00_Def.col_Quelle
            .lbl_12_ISUrk.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_ISUrk.Font = Cls_00_Def.font_Label
            ' The width is int_txt_Width minus one button side, so this label and bt_12_QB1
            ' together fill exactly the int_txt_Width span; with int_txt_Width 300 and
            ' int_lbl_Height 22 the label is 278 wide.
            .lbl_12_ISUrk.MinimumSize = New Size(Cls_00_Def.int_txt_Width - Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .lbl_12_ISUrk.Size = New Size(Cls_00_Def.int_txt_Width - Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)

            '-------------------------------
            .bt_12_QB1.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_txt_Width + Cls_00_Def.int_lbl_Width - Cls_00_Def.int_lbl_Height, Cls_00_Def.int_Pos_y)
            ' QB1 sits at the label's right edge; with int_Pos_x 10 and int_lbl_Width 150 the
            ' label spans 160 to 438, QB1 spans 438 to 460, and bt_12_07_StUrk starts at 460, the
            ' same column as the buttons in rows 2 to 7.
            .bt_12_QB1.BackColor = Cls_00_Def.col_info1
            .bt_12_QB1.MinimumSize = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_QB1.Size = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_QB1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '-------------------------------
            .bt_12_07_StUrk.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width + Cls_00_Def.int_txt_Width, Cls_00_Def.int_Pos_y)
            ' Unlike bt_12_QB1, this button gets no BackColor here.
            .bt_12_07_StUrk.MinimumSize = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_07_StUrk.Size = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_07_StUrk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '############### Zeile 9 qu-grab2 #################################
            Cls_00_Def.int_Zeil = 9
            ' Row 9 mirrors row 8 with the controls ending in 2; a change to row 8's geometry
            ' needs the same change here to keep the columns aligned.
            Cls_04_Util.PosDef()
            '-------------------------------
            .lbl_12_StUrk2.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_12_StUrk2.BackColor = Cls_00_Def.col_lbl
            .lbl_12_StUrk2.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_StUrk2.Font = Cls_00_Def.font_Label
            .lbl_12_StUrk2.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_12_StUrk2.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            '-------------------------------
            .lbl_12_ISUrk2.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .lbl_12_ISUrk2.BackColor = Cls_00_Def.col_Quelle
            .lbl_12_ISUrk2.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_ISUrk2.Font = Cls_00_Def.font_Label
            ' Same subtraction as lbl_12_ISUrk, leaving exactly one button width for bt_12_QB2
            ' before the right-hand column.
            .lbl_12_ISUrk2.MinimumSize = New Size(Cls_00_Def.int_txt_Width - Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .lbl_12_ISUrk2.Size = New Size(Cls_00_Def.int_txt_Width - Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)

            '-------------------------------
            .bt_12_QB2.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_txt_Width + Cls_00_Def.int_lbl_Width - Cls_00_Def.int_lbl_Height, Cls_00_Def.int_Pos_y)
            ' Coloured col_info1 like bt_12_QB1.
            .bt_12_QB2.BackColor = Cls_00_Def.col_info1
            .bt_12_QB2.MinimumSize = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_QB2.Size = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_QB2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

            '-------------------------------
            .bt_12_08_StUrk2.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width + Cls_00_Def.int_txt_Width, Cls_00_Def.int_Pos_y)
            ' Uses the same x formula as the buttons in rows 2 to 8, so it stays in their column.
            .bt_12_08_StUrk2.MinimumSize = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_08_StUrk2.Size = New Size(Cls_00_Def.int_lbl_Height, Cls_00_Def.int_lbl_Height)
            .bt_12_08_StUrk2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

            '############### Zeile 13 Bemerkung #################################
            Cls_00_Def.int_Zeil = 13
            ' The row number goes from 9 to 13 and nothing on this page is placed at rows 10 to
            ' 12, so the position of the notes block depends only on what PosDef gives for
            ' int_Zeil 13.
            Cls_04_Util.PosDef()

            .lbl_12_Bemerk.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_12_Bemerk.BackColor = Cls_00_Def.col_lbl
            .lbl_12_Bemerk.BorderStyle = BorderStyle.FixedSingle
            .lbl_12_Bemerk.Font = Cls_00_Def.font_Label
            ' The caption is int_lbx_Width wide instead of int_lbl_Width, the same width as the
            ' rich text box below, so it spans the whole notes area.
            .lbl_12_Bemerk.MinimumSize = New Size(Cls_00_Def.int_lbx_Width, Cls_00_Def.int_lbl_Height)
            .lbl_12_Bemerk.Size = New Size(Cls_00_Def.int_lbx_Width, Cls_00_Def.int_lbl_Height)

            Cls_00_Def.int_Pos_y = Cls_00_Def.int_Pos_y + Cls_00_Def.int_lbl_Height

            ' int_Pos_y was just raised by int_lbl_Height, so the rich text box starts directly
            ' under its caption; with the caption at y 400 and int_lbl_Height 22 the box starts at
            ' 422, and the raised int_Pos_y is still in Cls_00_Def when the sub ends.
            .rtx_12_Bemerk.Location = New System.Drawing.Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .rtx_12_Bemerk.BackColor = Cls_00_Def.col_txt
            .rtx_12_Bemerk.BorderStyle = BorderStyle.FixedSingle
            ' The height comes from int_lbx_Paten_Height; font and ForeColor are not set, so the
            ' rich text box keeps the ones it already has.
            .rtx_12_Bemerk.MinimumSize = New Size(Cls_00_Def.int_lbx_Width, Cls_00_Def.int_lbx_Paten_Height)
            .rtx_12_Bemerk.Size = New Size(Cls_00_Def.int_lbx_Width, Cls_00_Def.int_lbx_Paten_Height)

        End With


    End Sub


End Class
