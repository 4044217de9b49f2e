''' <summary>
''' Lays out one tab of the GalvaTor form: it sets the back colour of Tab_Taufe and gives each
''' control on it a position, size, colours, font and, for some inputs, an autocomplete list. Every
''' step reads and writes shared fields rather than parameters or locals. For each row it sets
''' int_Zeil and calls PosDef, then places the row's controls from int_Pos_x and int_Pos_y. The two
''' date rows move int_Pos_x right after each piece, while the other rows leave it alone and add
''' fixed widths to it. Rows run top to bottom because the Paten and Bemerk rows also move int_Pos_y
''' down to put a grid or text box under their header label.
''' </summary>
Friend Class Cls_10_Mask_11
    ''' <summary>
    ''' Places and styles every control on the baptism and confirmation tab. It works on the
    ''' controls of GalvaTor and on shared layout fields, colours and fonts. Those, and the
    ''' autocomplete collections, must be set before this runs.
    ''' </summary>
    Public Shared Sub Mask_Pos_11()
        ' This method writes int_y and int_x but never reads them again. Any effect they have on
        ' placement comes through the PosDef calls that follow, so they must be set before the
        ' first of those calls.
        int_y = 20
        int_x = 10
        With GalvaTor
            ' The tab gets the same col_Back as the form's other layout settings, so the gaps
            ' between controls show that colour.
            .Tab_Taufe.BackColor = col_Back
            ' Zeile 1
            int_Zeil = 1
            ' Every row follows the same contract: set int_Zeil, call PosDef, then read int_Pos_x
            ' and int_Pos_y as the row's left edge and top. Skipping the call would leave the
            ' previous row's values in place and stack the two rows on top of each other.
            PosDef()
            ' Datum
            .lbl_11_Tauf_Dat.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_Tauf_Dat.BackColor = col_lbl
            .lbl_11_Tauf_Dat.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_Tauf_Dat.Font = font_Label
            .lbl_11_Tauf_Dat.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_11_Tauf_Dat.Size = New Size(int_lbl_Width, int_lbl_Height)
            ' The label's width is added to the shared x, so from here on int_Pos_x points at the
            ' day box and no longer at the row's start.
            int_Pos_x = int_Pos_x + int_lbl_Width

            ' The date is split into day, month and year boxes (TT, MM, JJ), each with its own
            ' width field but all sharing int_Dat_Height. That height can differ from the label
            ' height.
            .tx_11_TDat_TT.Location = New Point(int_Pos_x, int_Pos_y)
            .tx_11_TDat_TT.BackColor = col_txt
            .tx_11_TDat_TT.ForeColor = col_Pers
            .tx_11_TDat_TT.BorderStyle = BorderStyle.FixedSingle
            .tx_11_TDat_TT.Font = font_Foretext_Bold
            .tx_11_TDat_TT.MinimumSize = New Size(int_DatTT_Width, int_Dat_Height)
            .tx_11_TDat_TT.Size = New Size(int_DatTT_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatTT_Width

            ' The small P1 and P2 labels between the date parts use int_DatP_Width and the date
            ' height, so the whole date string reads as one strip of equal height.
            .lbl_11_TDat_P1.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_TDat_P1.BackColor = col_lbl
            .lbl_11_TDat_P1.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_TDat_P1.Font = font_Label
            .lbl_11_TDat_P1.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .lbl_11_TDat_P1.Size = New Size(int_DatP_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatP_Width

            .tx_11_TDat_MM.Location = New Point(int_Pos_x, int_Pos_y)
            .tx_11_TDat_MM.BackColor = col_txt
            .tx_11_TDat_MM.ForeColor = col_Pers
            .tx_11_TDat_MM.BorderStyle = BorderStyle.FixedSingle
            .tx_11_TDat_MM.Font = font_Foretext_Bold
            .tx_11_TDat_MM.MinimumSize = New Size(int_DatMM_Width, int_Dat_Height)
            .tx_11_TDat_MM.Size = New Size(int_DatMM_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatMM_Width

            .lbl_11_TDat_P2.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_TDat_P2.BackColor = col_lbl
            .lbl_11_TDat_P2.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_TDat_P2.Font = font_Label
            .lbl_11_TDat_P2.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .lbl_11_TDat_P2.Size = New Size(int_DatP_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatP_Width

            ' Example with assumed widths: start x 10, label 100, TT 30, P 10, MM 30, JJ 50. TT
            ' lands at 110, P1 at 140, MM at 150, P2 at 180, JJ at 190, the Art label at 240 and
            ' the combobox at 340.
            .tx_11_TDat_JJ.Location = New Point(int_Pos_x, int_Pos_y)
            .tx_11_TDat_JJ.BackColor = col_txt
            .tx_11_TDat_JJ.ForeColor = col_Pers
            .tx_11_TDat_JJ.BorderStyle = BorderStyle.FixedSingle
            .tx_11_TDat_JJ.Font = font_Foretext_Bold
            .tx_11_TDat_JJ.MinimumSize = New Size(int_DatJJ_Width, int_Dat_Height)
            .tx_11_TDat_JJ.Size = New Size(int_DatJJ_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatJJ_Width

            .lbl_11_TDat_Art.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_TDat_Art.BackColor = col_lbl
            .lbl_11_TDat_Art.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_TDat_Art.Font = font_Label
            .lbl_11_TDat_Art.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_11_TDat_Art.Size = New Size(int_lbl_Width, int_lbl_Height)
            int_Pos_x = int_Pos_x + int_lbl_Width

            ' The combobox is not followed by an advance, so int_Pos_x still holds its left edge
            ' when the button below is placed. Its width is int_lbl_Width and its height
            ' int_txt_Height.
            .cbx_11_TDat_Art.Location = New Point(int_Pos_x, int_Pos_y)
            .cbx_11_TDat_Art.BackColor = col_txt
            .cbx_11_TDat_Art.ForeColor = col_Pers
            .cbx_11_TDat_Art.Font = font_Foretext_Bold
            .cbx_11_TDat_Art.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .cbx_11_TDat_Art.Size = New Size(int_lbl_Width, int_txt_Height)
            .cbx_11_TDat_Art.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .cbx_11_TDat_Art.AutoCompleteSource = AutoCompleteSource.CustomSource
            ' The same scA_Date list also feeds cbx_11_FDat_Art in row 14. The list must already
            ' exist, or the combobox gets no suggestions.
            .cbx_11_TDat_Art.AutoCompleteCustomSource = scA_Date

            ' The button sits four label widths to the right of the combobox's left edge, which
            ' leaves three label widths of space after the combobox. With the numbers above, the
            ' combobox starts at 340 and the button at 740.
            .bt_11_01_Tauf_Dat.Location = New Point(int_Pos_x + int_lbl_Width * 4, int_Pos_y)
            ' Every row button is a square of int_lbl_Height on both sides. MinimumSize matches
            ' Size so the button cannot be shrunk below that square.
            .bt_11_01_Tauf_Dat.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_01_Tauf_Dat.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_01_Tauf_Dat.TextAlign = ContentAlignment.MiddleLeft
            ' Zeile 2
            int_Zeil = 2
            ' From row 2 on, int_Pos_x is never advanced inside a row. Each control adds fixed
            ' widths to the row's left edge, so the rows below line up in columns.
            PosDef()
            ' Taufort
            .lbl_11_Tauf_Ort.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_Tauf_Ort.BackColor = col_lbl
            .lbl_11_Tauf_Ort.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_Tauf_Ort.Font = font_Label
            .lbl_11_Tauf_Ort.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_11_Tauf_Ort.Size = New Size(int_lbl_Width, int_lbl_Height)

            .tx_11_Tauf_Ort.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .tx_11_Tauf_Ort.AutoCompleteSource = AutoCompleteSource.CustomSource
            .tx_11_Tauf_Ort.AutoCompleteCustomSource = scA_Orte
            ' The text box starts right where the label ends: left edge plus int_lbl_Width. Its
            ' autocomplete settings are set before the layout, and their order with the layout
            ' lines does not matter.
            .tx_11_Tauf_Ort.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_11_Tauf_Ort.BackColor = col_txt
            .tx_11_Tauf_Ort.ForeColor = col_Pers
            .tx_11_Tauf_Ort.BorderStyle = BorderStyle.FixedSingle
            .tx_11_Tauf_Ort.Font = font_Foretext_Bold
            .tx_11_Tauf_Ort.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_11_Tauf_Ort.Size = New Size(int_txt_Width, int_txt_Height)

            ' The button's x is left edge plus int_lbl_Width plus int_txt_Width, the right edge of
            ' the text box. Rows 2 to 5, 15 to 17 and both source rows put their last button in
            ' this same column.
            .bt_11_02_Tauf_Ort.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_11_02_Tauf_Ort.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_02_Tauf_Ort.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_02_Tauf_Ort.TextAlign = ContentAlignment.MiddleLeft
            ' Zeile 3
            int_Zeil = 3
            PosDef()
            ' Taufkirche
            .lbl_11_Tauf_Kirche.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_Tauf_Kirche.BackColor = col_lbl
            .lbl_11_Tauf_Kirche.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_Tauf_Kirche.Font = font_Label
            .lbl_11_Tauf_Kirche.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_11_Tauf_Kirche.Size = New Size(int_lbl_Width, int_lbl_Height)
            ' This row reuses the geometry of row 2, with text box and button in the same columns,
            ' but gives the text box no autocomplete list.
            .tx_11_Tauf_Kirche.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_11_Tauf_Kirche.BackColor = col_txt
            .tx_11_Tauf_Kirche.ForeColor = col_Pers
            .tx_11_Tauf_Kirche.BorderStyle = BorderStyle.FixedSingle
            .tx_11_Tauf_Kirche.Font = font_Foretext_Bold
            .tx_11_Tauf_Kirche.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_11_Tauf_Kirche.Size = New Size(int_txt_Width, int_txt_Height)

            .bt_11_03_Tauf_Kirche.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_11_03_Tauf_Kirche.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_03_Tauf_Kirche.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_03_Tauf_Kirche.TextAlign = ContentAlignment.MiddleLeft
            ' Zeile 4
            int_Zeil = 4
            PosDef()
            ' Konf
            .lbl_11_Konf.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_Konf.BackColor = col_lbl
            .lbl_11_Konf.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_Konf.Font = font_Label
            .lbl_11_Konf.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_11_Konf.Size = New Size(int_lbl_Width, int_lbl_Height)

            ' The Konf combobox is only int_lbl_Width wide, not int_txt_Width, so it is shorter
            ' than the text boxes in the rows around it.
            .cbx_11_Konf.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .cbx_11_Konf.BackColor = col_txt
            .cbx_11_Konf.ForeColor = col_Pers
            .cbx_11_Konf.Font = font_Foretext_Bold
            .cbx_11_Konf.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .cbx_11_Konf.Size = New Size(int_lbl_Width, int_txt_Height)
            .cbx_11_Konf.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .cbx_11_Konf.AutoCompleteSource = AutoCompleteSource.CustomSource
            .cbx_11_Konf.AutoCompleteCustomSource = scA_Konf

            ' The button does not follow the narrower combobox but keeps the shared button column.
            ' With label 100 and text 300 from a left edge of 10, the combobox covers 110 to 210
            ' and the button still sits at 410.
            .bt_11_04_Konf.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_11_04_Konf.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_04_Konf.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_04_Konf.TextAlign = ContentAlignment.MiddleLeft
            ' Zeile 5
            int_Zeil = 5
            PosDef()
            ' Priester
            .lbl_11_Priester.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_Priester.BackColor = col_lbl
            .lbl_11_Priester.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_Priester.Font = font_Label
            .lbl_11_Priester.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_11_Priester.Size = New Size(int_lbl_Width, int_lbl_Height)

            ' No BorderStyle is set on this text box, so it keeps whatever border it already has,
            ' unlike the other text boxes in this method.
            .tx_11_Priester.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_11_Priester.BackColor = col_txt
            .tx_11_Priester.ForeColor = col_Pers
            .tx_11_Priester.Font = font_Foretext_Bold
            .tx_11_Priester.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_11_Priester.Size = New Size(int_txt_Width, int_txt_Height)

            .bt_11_05_Priester.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_11_05_Priester.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_05_Priester.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_05_Priester.TextAlign = ContentAlignment.MiddleLeft
            ' Zeile 6
            int_Zeil = 6
            PosDef()
            ' Urkunde
            .lbl_11_Tauf_Urk.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_Tauf_Urk.BackColor = col_lbl
            .lbl_11_Tauf_Urk.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_Tauf_Urk.Font = font_Label
            .lbl_11_Tauf_Urk.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_11_Tauf_Urk.Size = New Size(int_lbl_Width, int_lbl_Height)

            ' The source label starts at the text column but is int_lbl_Height narrower than a
            ' text box, to leave room for the square info button at its right end.
            .lbl_11_ITUrk.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .lbl_11_ITUrk.BackColor = col_Quelle
            .lbl_11_ITUrk.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_ITUrk.Font = font_Label
            .lbl_11_ITUrk.MinimumSize = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)
            .lbl_11_ITUrk.Size = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)

            ' The info button fills the space the source label leaves free. With left edge 10,
            ' label 100, text 300 and height 20, the source label covers 110 to 390, QT1 covers
            ' 390 to 410, and bt_11_06 starts at 410 in the button column.
            .bt_11_QT1.Location = New Point(int_Pos_x + int_txt_Width + int_lbl_Width - int_lbl_Height, int_Pos_y)
            .bt_11_QT1.BackColor = col_info1
            .bt_11_QT1.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_QT1.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_QT1.TextAlign = ContentAlignment.MiddleLeft

            .bt_11_06_Tauf_Urk.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_11_06_Tauf_Urk.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_06_Tauf_Urk.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_06_Tauf_Urk.TextAlign = ContentAlignment.MiddleLeft
            ' Zeile 8
            int_Zeil = 8
            ' Row 7 is not used. The Paten block starts at row 8 and then fills downward itself,
            ' through the y advance and the grid height.
            PosDef()
            ' Paten
            .lbl_11_Paten.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_Paten.BackColor = col_lbl
            .lbl_11_Paten.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_Paten.Font = font_Label
            ' The Paten header uses int_lbx_Width instead of the label width, so it spans the full
            ' width of the grid placed under it.
            .lbl_11_Paten.MinimumSize = New Size(int_lbx_Width, int_lbl_Height)
            .lbl_11_Paten.Size = New Size(int_lbx_Width, int_lbl_Height)

            ' The button is placed in the shared button column no matter how wide the header label
            ' is.
            .bt_11_07_TaufPaten.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_11_07_TaufPaten.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_07_TaufPaten.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_07_TaufPaten.TextAlign = ContentAlignment.MiddleLeft

            ' Moving y down by one label height puts the grid right under the header. int_Pos_y
            ' stays at this value until the next PosDef call.
            int_Pos_y = int_Pos_y + int_lbl_Height
            ' Paten dgv_11_Paten
            .dgv_11_Paten.Visible = True
            ' Turning off the user's add row means the grid shows only rows that code puts in it,
            ' with no empty entry row at the bottom.
            .dgv_11_Paten.AllowUserToAddRows = False
            .dgv_11_Paten.Location = New Point(int_Pos_x, int_Pos_y)
            .dgv_11_Paten.BackColor = Color.AntiqueWhite
            .dgv_11_Paten.BorderStyle = BorderStyle.FixedSingle
            .dgv_11_Paten.Font = font_Label
            .dgv_11_Paten.MinimumSize = New Size(int_lbx_Width, int_lbx_Paten_Height)
            .dgv_11_Paten.Size = New Size(int_lbx_Width, int_lbx_Paten_Height)
            ' With row headers hidden, column 0 starts at the grid's left edge, and the percentage
            ' widths below share the full int_lbx_Width.
            .dgv_11_Paten.RowHeadersVisible = False

            .dgv_11_Paten.RowsDefaultCellStyle.BackColor = Color.Beige
            ' The selection colours match the normal row colours, so a selected row looks the same
            ' as any other row.
            .dgv_11_Paten.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
            .dgv_11_Paten.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black

            .dgv_11_Paten.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_11_Paten.RowsDefaultCellStyle.ForeColor = Color.Black
            ' At least seven columns must exist before this point, or Columns(6) throws. "/"
            ' divides as floating point and the result is rounded back to an integer width. With
            ' int_lbx_Width 650 the widths are 39, 150, 150, 150, 65, 65 and 26, which add up to
            ' 645. The percentages total 99, so a small strip stays free.
            .dgv_11_Paten.Columns(0).Width = int_lbx_Width / 100 * 6
            .dgv_11_Paten.Columns(1).Width = int_lbx_Width / 100 * 23
            .dgv_11_Paten.Columns(2).Width = int_lbx_Width / 100 * 23
            .dgv_11_Paten.Columns(3).Width = int_lbx_Width / 100 * 23
            .dgv_11_Paten.Columns(4).Width = int_lbx_Width / 100 * 10
            .dgv_11_Paten.Columns(5).Width = int_lbx_Width / 100 * 10
            .dgv_11_Paten.Columns(6).Width = int_lbx_Width / 100 * 4
            ' Zeile 14
            int_Zeil = 14
            ' Rows 9 to 13 get no controls here. Whether the Paten grid, which is
            ' int_lbx_Paten_Height tall, fits above row 14 depends on that height and on the row
            ' spacing PosDef produces.
            PosDef()
            ' Firmungs-Datum
            .lbl_11_FDat.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_FDat.BackColor = col_lbl
            .lbl_11_FDat.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_FDat.Font = font_Label
            .lbl_11_FDat.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_11_FDat.Size = New Size(int_lbl_Width, int_lbl_Height)
            int_Pos_x = int_Pos_x + int_lbl_Width

            .tx_11_FDat_TT.Location = New Point(int_Pos_x, int_Pos_y)
            .tx_11_FDat_TT.BackColor = col_txt
            .tx_11_FDat_TT.ForeColor = col_Pers
            .tx_11_FDat_TT.BorderStyle = BorderStyle.FixedSingle
            .tx_11_FDat_TT.Font = font_Foretext_Bold
            .tx_11_FDat_TT.MinimumSize = New Size(int_DatTT_Width, int_Dat_Height)
            .tx_11_FDat_TT.Size = New Size(int_DatTT_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatTT_Width

            .lbl_11_FDat_P1.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_FDat_P1.BackColor = col_lbl
            .lbl_11_FDat_P1.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_FDat_P1.Font = font_Label
            .lbl_11_FDat_P1.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .lbl_11_FDat_P1.Size = New Size(int_DatP_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatP_Width

            .tx_11_FDat_MM.Location = New Point(int_Pos_x, int_Pos_y)
            .tx_11_FDat_MM.BackColor = col_txt
            .tx_11_FDat_MM.ForeColor = col_Pers
            .tx_11_FDat_MM.BorderStyle = BorderStyle.FixedSingle
            .tx_11_FDat_MM.Font = font_Foretext_Bold
            .tx_11_FDat_MM.MinimumSize = New Size(int_DatMM_Width, int_Dat_Height)
            .tx_11_FDat_MM.Size = New Size(int_DatMM_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatMM_Width

            .lbl_11_FDat_P2.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_FDat_P2.BackColor = col_lbl
            .lbl_11_FDat_P2.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_FDat_P2.Font = font_Label
            .lbl_11_FDat_P2.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .lbl_11_FDat_P2.Size = New Size(int_DatP_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatP_Width

            .tx_11_FDat_JJ.Location = New Point(int_Pos_x, int_Pos_y)
            .tx_11_FDat_JJ.BackColor = col_txt
            .tx_11_FDat_JJ.ForeColor = col_Pers
            .tx_11_FDat_JJ.BorderStyle = BorderStyle.FixedSingle
            .tx_11_FDat_JJ.Font = font_Foretext_Bold
            .tx_11_FDat_JJ.MinimumSize = New Size(int_DatJJ_Width, int_Dat_Height)
            .tx_11_FDat_JJ.Size = New Size(int_DatJJ_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatJJ_Width

            .lbl_11_FDat_Art.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_FDat_Art.BackColor = col_lbl
            .lbl_11_FDat_Art.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_FDat_Art.Font = font_Label
            .lbl_11_FDat_Art.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_11_FDat_Art.Size = New Size(int_lbl_Width, int_lbl_Height)
            int_Pos_x = int_Pos_x + int_lbl_Width

            ' As in row 1, the combobox does not advance int_Pos_x, so the button below is
            ' measured from the combobox's left edge.
            .cbx_11_FDat_Art.Location = New Point(int_Pos_x, int_Pos_y)
            .cbx_11_FDat_Art.BackColor = col_txt
            .cbx_11_FDat_Art.Font = font_Foretext_Bold
            .cbx_11_FDat_Art.ForeColor = col_Pers
            .cbx_11_FDat_Art.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .cbx_11_FDat_Art.Size = New Size(int_lbl_Width, int_txt_Height)
            .cbx_11_FDat_Art.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .cbx_11_FDat_Art.AutoCompleteSource = AutoCompleteSource.CustomSource
            .cbx_11_FDat_Art.AutoCompleteCustomSource = scA_Date

            ' The button sits four label widths right of the combobox start, matching
            ' bt_11_01_Tauf_Dat in row 1 when both rows begin at the same x.
            .bt_11_08_FDat.Location = New Point(int_Pos_x + int_lbl_Width * 4, int_Pos_y)
            .bt_11_08_FDat.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_08_FDat.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_08_FDat.TextAlign = ContentAlignment.MiddleLeft
            ' Zeile 15
            int_Zeil = 15
            PosDef()
            ' Firmungsort
            .lbl_11_FOrt.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_FOrt.BackColor = col_lbl
            .lbl_11_FOrt.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_FOrt.Font = font_Label
            .lbl_11_FOrt.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_11_FOrt.Size = New Size(int_lbl_Width, int_lbl_Height)

            .tx_11_FOrt.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .tx_11_FOrt.AutoCompleteSource = AutoCompleteSource.CustomSource
            ' Both place boxes, here and in row 2, take their suggestions from the same scA_Orte
            ' list.
            .tx_11_FOrt.AutoCompleteCustomSource = scA_Orte
            .tx_11_FOrt.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_11_FOrt.ForeColor = col_Pers
            .tx_11_FOrt.BackColor = col_txt
            .tx_11_FOrt.BorderStyle = BorderStyle.FixedSingle
            .tx_11_FOrt.Font = font_Foretext_Bold
            .tx_11_FOrt.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_11_FOrt.Size = New Size(int_txt_Width, int_txt_Height)

            .bt_11_09_FOrt.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_11_09_FOrt.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_09_FOrt.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_09_FOrt.TextAlign = ContentAlignment.MiddleLeft
            ' Zeile 16
            int_Zeil = 16
            PosDef()
            ' Firmungs-Kirche
            .lbl_11_FKirche.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_FKirche.BackColor = col_lbl
            .lbl_11_FKirche.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_FKirche.Font = font_Label
            .lbl_11_FKirche.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_11_FKirche.Size = New Size(int_lbl_Width, int_lbl_Height)

            ' Row 16 uses the same column geometry as row 3 and also has no autocomplete list.
            .tx_11_FKirche.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_11_FKirche.BackColor = col_txt
            .tx_11_FKirche.ForeColor = col_Pers
            .tx_11_FKirche.BorderStyle = BorderStyle.FixedSingle
            .tx_11_FKirche.Font = font_Foretext_Bold
            .tx_11_FKirche.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_11_FKirche.Size = New Size(int_txt_Width, int_txt_Height)

            .bt_11_10_FKirche.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_11_10_FKirche.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_10_FKirche.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_10_FKirche.TextAlign = ContentAlignment.MiddleLeft
            ' Zeile 17
            int_Zeil = 17
            PosDef()
            ' Firmungs-Priester
            .lbl_11_FPriester.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_FPriester.BackColor = col_lbl
            .lbl_11_FPriester.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_FPriester.Font = font_Label
            .lbl_11_FPriester.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_11_FPriester.Size = New Size(int_lbl_Width, int_lbl_Height)

            ' Unlike the baptism priest box in row 5, this text box gets a FixedSingle border set
            ' explicitly.
            .tx_11_FPriester.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_11_FPriester.BackColor = col_txt
            .tx_11_FPriester.ForeColor = col_Pers
            .tx_11_FPriester.BorderStyle = BorderStyle.FixedSingle
            .tx_11_FPriester.Font = font_Foretext_Bold
            .tx_11_FPriester.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_11_FPriester.Size = New Size(int_txt_Width, int_txt_Height)

            .bt_11_11_FPriester.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_11_11_FPriester.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_11_FPriester.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_11_FPriester.TextAlign = ContentAlignment.MiddleLeft
            ' Zeile 18
            int_Zeil = 18
            PosDef()
            ' Firmungs-Urkunde
            .lbl_11_FUrkunde.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_FUrkunde.BackColor = col_lbl
            .lbl_11_FUrkunde.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_FUrkunde.Font = font_Label
            .lbl_11_FUrkunde.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_11_FUrkunde.Size = New Size(int_lbl_Width, int_lbl_Height)

            ' The row mirrors row 6: the source label is int_lbl_Height narrower than a text box,
            ' so the info button can sit at its right end.
            .lbl_11_IFUrk.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .lbl_11_IFUrk.BackColor = col_Quelle
            .lbl_11_IFUrk.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_IFUrk.Font = font_Label
            .lbl_11_IFUrk.MinimumSize = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)
            .lbl_11_IFUrk.Size = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)

            ' QK1 ends exactly where bt_11_12_FUrk begins, at left edge plus int_lbl_Width plus
            ' int_txt_Width.
            .bt_11_QK1.Location = New Point(int_Pos_x + int_txt_Width + int_lbl_Width - int_lbl_Height, int_Pos_y)
            .bt_11_QK1.BackColor = col_info1
            .bt_11_QK1.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_QK1.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_QK1.TextAlign = ContentAlignment.MiddleLeft

            .bt_11_12_FUrk.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_11_12_FUrk.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_12_FUrk.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_11_12_FUrk.TextAlign = ContentAlignment.MiddleLeft
            ' Zeile 20
            int_Zeil = 20
            ' Row 19 is not used. The remark block is the last one, and its text box extends below
            ' the row's own header.
            PosDef()
            ' Bemerkung
            .lbl_11_Bemerk.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_11_Bemerk.BackColor = col_lbl
            .lbl_11_Bemerk.BorderStyle = BorderStyle.FixedSingle
            .lbl_11_Bemerk.Font = font_Label
            ' The header spans int_lbx_Width, the same width as the Paten grid, so both wide
            ' blocks line up on the right.
            .lbl_11_Bemerk.MinimumSize = New Size(int_lbx_Width, int_lbl_Height)
            .lbl_11_Bemerk.Size = New Size(int_lbx_Width, int_lbl_Height)

            ' As in the Paten block, y moves down by one label height so the text box sits
            ' directly under its header.
            int_Pos_y = int_Pos_y + int_lbl_Height
            .rtx_11_Bemerk.Location = New Point(int_Pos_x, int_Pos_y)
            .rtx_11_Bemerk.BackColor = col_txt
            .rtx_11_Bemerk.BorderStyle = BorderStyle.FixedSingle
            ' The remark box uses int_lbx_Paten_Height, so it is exactly as tall as the Paten
            ' grid. Changing that field resizes both.
            .rtx_11_Bemerk.MinimumSize = New Size(int_lbx_Width, int_lbx_Paten_Height)
            .rtx_11_Bemerk.Size = New Size(int_lbx_Width, int_lbx_Paten_Height)
        End With
    End Sub
End Class
