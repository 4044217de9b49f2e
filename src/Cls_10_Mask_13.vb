''' <summary>
''' Positions, sizes and styles the controls on the tab page Tab_Ehe of the GalvaTor form, one
''' screen row at a time from top to bottom. Each row block first sets int_Zeil and calls PosDef,
''' then places the row's first control at int_Pos_x and int_Pos_y and sets the rest relative to it,
''' either by adding each width to int_Pos_x or by fixed offsets from the row start. All
''' coordinates, widths, heights, colours, fonts and autocomplete lists are shared fields declared
''' outside this class, so the layout follows whatever values they hold when the method runs. Three
''' rows also move int_Pos_y down to put a grid or text area under a header label. The date rows,
''' place rows and source rows repeat one pattern each, so a change to one copy has to be made in
''' the others to keep the columns lined up.
''' </summary>
Class Cls_10_Mask_13

    ''' <summary>
    ''' Shared, with no arguments and no return value. Its only effects are property assignments on
    ''' the form's controls and changes to the shared fields int_x, int_y, int_Zeil, int_Pos_x and
    ''' int_Pos_y. Every size is set twice, first as MinimumSize and then as Size. A control will
    ''' not shrink below its MinimumSize, so the pair fixes the size unless the two values differ,
    ''' as they do in row 19.
    ''' </summary>
    Public Shared Sub Mask_Pos_13()

        ' Verwendung in: Cls_13_Fill_Tab_Erg 
        ' Position aller Objekte für den Tab_Ehe auf der Maske festlegen

        int_y = 20
        int_x = 10

        ' A VB form's type name used as a value gives its default instance, so every setting below
        ' lands on that one shared form object and not on a new copy. nmA is only a short local
        ' alias for it.
        Dim nmA As GalvaTor = GalvaTor

        ' Only the tab page takes col_Back. Labels, text boxes and source labels get their own
        ' colours (col_lbl, col_txt, col_Quelle) below, so they stand out against it.
        nmA.Tab_Ehe.BackColor = col_Back

        '###################   Zeile 1   ############################
        int_Zeil = 1

        PosDef()
        ' The row's caption label sits at the row start and is one int_lbl_Width wide. The caption
        ' labels in every later row use the same width, so their text boxes all begin in one
        ' column.
        nmA.lbl_13_Partner.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_Partner.BackColor = col_lbl
        nmA.lbl_13_Partner.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_Partner.Font = font_Label
        nmA.lbl_13_Partner.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
        nmA.lbl_13_Partner.Size = New Size(int_lbl_Width, int_lbl_Height)

        ' Row 1 keeps a running x: each control starts where the one before it ends, so they touch
        ' without gaps. Example with int_lbl_Width 100 and int_lbl_Height 20 from x 10: label
        ' 10–110, text box 110–160, button 160–180, list 180–480.
        int_Pos_x += int_lbl_Width
        nmA.tx_13_Partner.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.tx_13_Partner.BackColor = col_txt
        nmA.tx_13_Partner.ForeColor = col_Pers
        nmA.tx_13_Partner.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Partner.Font = font_Foretext_Bold
        nmA.tx_13_Partner.MinimumSize = New Size(int_lbl_Width / 2, int_txt_Height)
        nmA.tx_13_Partner.Size = New Size(int_lbl_Width / 2, int_txt_Height)

        int_Pos_x += int_lbl_Width / 2
        nmA.bt_13_Partner.Location = New Point(int_Pos_x, int_Pos_y)
        ' The button is square, with int_lbl_Height on both sides, so it matches the height of the
        ' caption label next to it.
        nmA.bt_13_Partner.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_Partner.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_Partner.TextAlign = ContentAlignment.MiddleLeft

        ' The button is int_lbl_Height wide, so the running x moves by that amount, not by a label
        ' width.
        int_Pos_x += int_lbl_Height
        nmA.lbx_15_Partner.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbx_15_Partner.BackColor = col_lbl
        nmA.lbx_15_Partner.BorderStyle = BorderStyle.FixedSingle
        nmA.lbx_15_Partner.Font = font_Label
        ' The list is three label widths wide and one label height tall, and it carries the
        ' caption colour col_lbl, not the text-box colour.
        nmA.lbx_15_Partner.MinimumSize = New Size(int_lbl_Width * 3, int_lbl_Height)
        nmA.lbx_15_Partner.Size = New Size(int_lbl_Width * 3, int_lbl_Height)
        ' Visible is switched on here explicitly. The other controls in this row keep whatever
        ' Visible value they already have.
        nmA.lbx_15_Partner.Visible = True

        ' Moves down two label heights while x stays at the list's left edge. lby_13_Partner
        ' therefore sits under lbx_15_Partner with one label height of space between them, and its
        ' bottom ends four label heights below the row top. Example with height 20: list from 0 to
        ' 20, gap to 40, lby from 40 to 80.
        int_Pos_y += int_lbl_Height * 2
        nmA.lby_13_Partner.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lby_13_Partner.BackColor = col_Grid1
        nmA.lby_13_Partner.BorderStyle = BorderStyle.Fixed3D
        nmA.lby_13_Partner.Font = font_Label
        nmA.lby_13_Partner.MinimumSize = New Size(int_lbl_Width * 3, int_lbl_Height * 2)
        nmA.lby_13_Partner.Size = New Size(int_lbl_Width * 3, int_lbl_Height * 2)

        '###################   Zeile 5   ############################
        int_Zeil = 5

        PosDef()
        ' Date row: caption, then the TT, MM and JJ boxes with the P1 and P2 labels between them,
        ' then a caption and combo box for Art, all on a running x.
        nmA.lbl_13_Dat1.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_Dat1.BackColor = col_lbl
        nmA.lbl_13_Dat1.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_Dat1.Font = font_Label
        nmA.lbl_13_Dat1.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
        nmA.lbl_13_Dat1.Size = New Size(int_lbl_Width, int_lbl_Height)

        ' Worked x positions with lbl 100, DatTT 30, DatP 10, DatMM 30, DatJJ 50 from x 10:
        ' caption 10, TT 110, P1 140, MM 150, P2 180, JJ 190, Art caption 240, combo 340.
        int_Pos_x += int_lbl_Width
        nmA.tx_13_Dat1_TT.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.tx_13_Dat1_TT.BackColor = col_txt
        nmA.tx_13_Dat1_TT.ForeColor = col_Pers
        nmA.tx_13_Dat1_TT.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Dat1_TT.Font = font_Foretext_Bold
        ' The date parts use int_Dat_Height rather than int_txt_Height. Because every part of the
        ' date uses it, the pieces share one height and line up with each other.
        nmA.tx_13_Dat1_TT.MinimumSize = New Size(int_DatTT_Width, int_Dat_Height)
        nmA.tx_13_Dat1_TT.Size = New Size(int_DatTT_Width, int_Dat_Height)

        int_Pos_x += int_DatTT_Width
        nmA.lbl_13_EDat1_P1.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_EDat1_P1.BackColor = col_lbl
        nmA.lbl_13_EDat1_P1.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_EDat1_P1.Font = font_Label
        ' The separator labels P1 and P2 share int_DatP_Width, so the running x moves by the same
        ' amount after each of them.
        nmA.lbl_13_EDat1_P1.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
        nmA.lbl_13_EDat1_P1.Size = New Size(int_DatP_Width, int_Dat_Height)

        int_Pos_x += int_DatP_Width
        nmA.tx_13_Dat1_MM.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.tx_13_Dat1_MM.BackColor = col_txt
        nmA.tx_13_Dat1_MM.ForeColor = col_Pers
        nmA.tx_13_Dat1_MM.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Dat1_MM.Font = font_Foretext_Bold
        nmA.tx_13_Dat1_MM.MinimumSize = New Size(int_DatMM_Width, int_Dat_Height)
        nmA.tx_13_Dat1_MM.Size = New Size(int_DatMM_Width, int_Dat_Height)

        int_Pos_x += int_DatMM_Width
        nmA.lbl_13_Edat1_P2.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_Edat1_P2.BackColor = col_lbl
        nmA.lbl_13_Edat1_P2.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_Edat1_P2.Font = font_Label
        nmA.lbl_13_Edat1_P2.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
        nmA.lbl_13_Edat1_P2.Size = New Size(int_DatP_Width, int_Dat_Height)

        int_Pos_x += int_DatP_Width
        nmA.tx_13_Dat1_JJ.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.tx_13_Dat1_JJ.BackColor = col_txt
        nmA.tx_13_Dat1_JJ.ForeColor = col_Pers
        nmA.tx_13_Dat1_JJ.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Dat1_JJ.Font = font_Foretext_Bold
        nmA.tx_13_Dat1_JJ.MinimumSize = New Size(int_DatJJ_Width, int_Dat_Height)
        nmA.tx_13_Dat1_JJ.Size = New Size(int_DatJJ_Width, int_Dat_Height)

        ' After the JJ box the row goes back to the normal caption width for the Art label, so the
        ' combo box lands one int_lbl_Width further right.
        int_Pos_x += int_DatJJ_Width
        nmA.lbl_13_EDat1_Art.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_EDat1_Art.BackColor = col_lbl
        nmA.lbl_13_EDat1_Art.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_EDat1_Art.Font = font_Label
        nmA.lbl_13_EDat1_Art.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
        nmA.lbl_13_EDat1_Art.Size = New Size(int_lbl_Width, int_lbl_Height)

        int_Pos_x += int_lbl_Width
        nmA.cbx_13_EDat1_Art.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.cbx_13_EDat1_Art.BackColor = col_txt
        nmA.cbx_13_EDat1_Art.ForeColor = col_Pers
        nmA.cbx_13_EDat1_Art.Font = font_Foretext_Bold
        nmA.cbx_13_EDat1_Art.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
        nmA.cbx_13_EDat1_Art.Size = New Size(int_lbl_Width, int_txt_Height)
        ' SuggestAppend both shows a drop-down of matches and fills in the rest of the first
        ' match. With CustomSource, the typed text is matched only against the strings in
        ' scA_Date, which all three date rows share.
        nmA.cbx_13_EDat1_Art.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        nmA.cbx_13_EDat1_Art.AutoCompleteSource = AutoCompleteSource.CustomSource
        nmA.cbx_13_EDat1_Art.AutoCompleteCustomSource = scA_Date

        ' int_Pos_x is not advanced for this button. It sits four label widths right of the
        ' combo's left edge, and the combo is one label width wide, which leaves a
        ' three-label-width gap. In the example above the combo ends at 440 and the button starts
        ' at 740.
        nmA.bt_13_01_Dat1.Location = New Point(int_Pos_x + int_lbl_Width * 4, int_Pos_y)
        nmA.bt_13_01_Dat1.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_01_Dat1.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_01_Dat1.TextAlign = ContentAlignment.MiddleLeft

        '###################   Zeile 6   ############################
        int_Zeil = 6

        ' From this row on, no running x is used. The text box sits at the row start plus
        ' int_lbl_Width, and the button sits at that point plus int_txt_Width, so int_Pos_x keeps
        ' the row start throughout the block.
        PosDef()
        nmA.lbl_13_Ort1.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_Ort1.BackColor = col_lbl
        nmA.lbl_13_Ort1.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_Ort1.Font = font_Label
        nmA.lbl_13_Ort1.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
        nmA.lbl_13_Ort1.Size = New Size(int_lbl_Width, int_lbl_Height)

        ' Place boxes complete from scA_Orte the same way the date combos use scA_Date. These
        ' three properties only affect typing, not placement, so their order relative to Location
        ' does not matter.
        nmA.tx_13_Ort1.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        nmA.tx_13_Ort1.AutoCompleteSource = AutoCompleteSource.CustomSource
        nmA.tx_13_Ort1.AutoCompleteCustomSource = scA_Orte
        nmA.tx_13_Ort1.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
        nmA.tx_13_Ort1.BackColor = col_txt
        nmA.tx_13_Ort1.ForeColor = col_Pers
        nmA.tx_13_Ort1.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Ort1.Font = font_Foretext_Bold
        nmA.tx_13_Ort1.MinimumSize = New Size(int_txt_Width, int_txt_Height)
        nmA.tx_13_Ort1.Size = New Size(int_txt_Width, int_txt_Height)

        ' The button starts exactly at the text box's right edge (caption width plus box width).
        ' It lines up with the buttons on the other fixed-offset rows as long as they use the same
        ' offset.
        nmA.bt_13_02_Ort1.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
        nmA.bt_13_02_Ort1.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_02_Ort1.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_02_Ort1.TextAlign = ContentAlignment.MiddleLeft

        '###################   Zeile 7   ############################
        int_Zeil = 7

        PosDef()
        nmA.lbl_13_Beamter.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_Beamter.BackColor = col_lbl
        nmA.lbl_13_Beamter.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_Beamter.Font = font_Label
        nmA.lbl_13_Beamter.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
        nmA.lbl_13_Beamter.Size = New Size(int_lbl_Width, int_lbl_Height)

        ' Same fixed-offset layout as row 6, but this box has no autocomplete source.
        nmA.tx_13_Beamter.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
        nmA.tx_13_Beamter.BackColor = col_txt
        nmA.tx_13_Beamter.ForeColor = col_Pers
        nmA.tx_13_Beamter.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Beamter.Font = font_Foretext_Bold
        nmA.tx_13_Beamter.MinimumSize = New Size(int_txt_Width, int_txt_Height)
        nmA.tx_13_Beamter.Size = New Size(int_txt_Width, int_txt_Height)

        nmA.bt_13_03_Beamter.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
        nmA.bt_13_03_Beamter.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_03_Beamter.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_03_Beamter.TextAlign = ContentAlignment.MiddleLeft

        '###################   Zeile 8   ############################
        int_Zeil = 8

        PosDef()
        nmA.lbl_13_Urk1.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_Urk1.BackColor = col_lbl
        nmA.lbl_13_Urk1.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_Urk1.Font = font_Label
        ' This label uses the plain label width, as in rows 18 and 25. Its height is int_txt_Height.
        nmA.lbl_13_Urk1.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
        nmA.lbl_13_Urk1.Size = New Size(int_lbl_Width, int_txt_Height)

        ' The source label fills the text-box column except for its last int_lbl_Height pixels.
        ' That space holds the square bt_13_QE1, so the label and the button together are exactly
        ' int_txt_Width wide.
        nmA.lbl_13_IUrk1.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
        ' col_Quelle sets these source labels apart from the editable col_txt boxes on the other
        ' rows.
        nmA.lbl_13_IUrk1.BackColor = col_Quelle
        nmA.lbl_13_IUrk1.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_IUrk1.Font = font_Label
        nmA.lbl_13_IUrk1.MinimumSize = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)
        nmA.lbl_13_IUrk1.Size = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)

        ' Worked with lbl 100, txt 300, height 20 from row start x: IUrk1 covers x+100 to x+380,
        ' QE1 covers x+380 to x+400, and bt_13_04_Urk1 starts at x+400.
        nmA.bt_13_QE1.Location = New Point(int_Pos_x + int_txt_Width + int_lbl_Width - int_lbl_Height, int_Pos_y)
        nmA.bt_13_QE1.BackColor = col_info1
        nmA.bt_13_QE1.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_QE1.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_QE1.TextAlign = ContentAlignment.MiddleLeft


        ' Placed at the same offset as the buttons in rows 6 and 7, so this button stays in their
        ' column.
        nmA.bt_13_04_Urk1.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
        nmA.bt_13_04_Urk1.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_04_Urk1.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_04_Urk1.TextAlign = ContentAlignment.MiddleLeft


        '###################   Zeile 9   ############################
        int_Zeil = 9

        PosDef()
        nmA.lbl_13_TZ1.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_TZ1.BackColor = col_lbl
        nmA.lbl_13_TZ1.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_TZ1.Font = font_Label
        ' The header label spans both the caption column and the text column.
        nmA.lbl_13_TZ1.MinimumSize = New Size(int_lbl_Width + int_txt_Width, int_lbl_Height)
        nmA.lbl_13_TZ1.Size = New Size(int_lbl_Width + int_txt_Width, int_lbl_Height)

        ' The button's x uses int_lbx_Width, which is the width of the grid below, not the width
        ' of the header label. The two right edges coincide only when int_lbx_Width equals
        ' int_lbl_Width + int_txt_Width.
        nmA.bt_13_05_TZ1.Location = New Point(int_Pos_x + int_lbx_Width, int_Pos_y)
        nmA.bt_13_05_TZ1.BackColor = col_info1
        nmA.bt_13_05_TZ1.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_05_TZ1.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_05_TZ1.TextAlign = ContentAlignment.MiddleLeft

        ' Moves down one label height so the grid starts right under the header label. The x value
        ' is untouched, so the grid shares the label's left edge.
        int_Pos_y += int_lbl_Height

        nmA.dgv_13_TZ1.Visible = True
        ' Turning off AllowUserToAddRows removes the empty new-entry row that a DataGridView
        ' otherwise shows at the bottom.
        nmA.dgv_13_TZ1.AllowUserToAddRows = False
        nmA.dgv_13_TZ1.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.dgv_13_TZ1.BackColor = Color.AntiqueWhite
        nmA.dgv_13_TZ1.BorderStyle = BorderStyle.FixedSingle
        nmA.dgv_13_TZ1.Font = font_Label
        nmA.dgv_13_TZ1.MinimumSize = New Size(int_lbx_Width, int_lbx_Zeugen_Height)
        nmA.dgv_13_TZ1.Size = New Size(int_lbx_Width, int_lbx_Zeugen_Height)

        ' With row headers hidden, the first column starts at the grid's left edge, and the column
        ' widths below fill the grid from there.
        nmA.dgv_13_TZ1.RowHeadersVisible = False
        nmA.dgv_13_TZ1.RowsDefaultCellStyle.BackColor = Color.Beige
        ' The selection colours match the normal row colours, so a selected cell looks the same as
        ' an unselected one. They are set through RowTemplate, which a DataGridView uses for rows
        ' it creates afterwards.
        nmA.dgv_13_TZ1.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
        nmA.dgv_13_TZ1.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
        nmA.dgv_13_TZ1.RowsDefaultCellStyle.BackColor = Color.Beige
        nmA.dgv_13_TZ1.RowsDefaultCellStyle.ForeColor = Color.Black

        ' Column widths are percentages of int_lbx_Width: 6+23+23+23+10+10+4 = 99. Each quotient
        ' is a Double rounded half-to-even into the Integer Width. Example with 750: 45, 172, 172,
        ' 172, 75, 75, 30, which totals 741. The grid must already have seven columns, or
        ' Columns(6) throws ArgumentOutOfRangeException.
        nmA.dgv_13_TZ1.Columns(0).Width = int_lbx_Width / 100 * 6
        nmA.dgv_13_TZ1.Columns(1).Width = int_lbx_Width / 100 * 23
        nmA.dgv_13_TZ1.Columns(2).Width = int_lbx_Width / 100 * 23
        nmA.dgv_13_TZ1.Columns(3).Width = int_lbx_Width / 100 * 23
        nmA.dgv_13_TZ1.Columns(4).Width = int_lbx_Width / 100 * 10
        nmA.dgv_13_TZ1.Columns(5).Width = int_lbx_Width / 100 * 10
        nmA.dgv_13_TZ1.Columns(6).Width = int_lbx_Width / 100 * 4

        '###################   Zeile 14   ############################
        int_Zeil = 14

        ' Second date row, built exactly like row 5 from its own controls. Any width change in one
        ' date row has to be repeated in rows 14 and 24 to keep their boxes in columns.
        PosDef()
        nmA.lbl_13_Dat2.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_Dat2.BackColor = col_lbl
        nmA.lbl_13_Dat2.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_Dat2.Font = font_Label
        nmA.lbl_13_Dat2.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
        nmA.lbl_13_Dat2.Size = New Size(int_lbl_Width, int_lbl_Height)

        int_Pos_x += int_lbl_Width
        nmA.tx_13_Dat2_TT.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.tx_13_Dat2_TT.BackColor = col_txt
        nmA.tx_13_Dat2_TT.ForeColor = col_Pers
        nmA.tx_13_Dat2_TT.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Dat2_TT.Font = font_Foretext_Bold
        nmA.tx_13_Dat2_TT.MinimumSize = New Size(int_DatTT_Width, int_Dat_Height)
        nmA.tx_13_Dat2_TT.Size = New Size(int_DatTT_Width, int_Dat_Height)

        int_Pos_x += int_DatTT_Width
        nmA.lbl_13_EDat2_P1.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_EDat2_P1.BackColor = col_lbl
        nmA.lbl_13_EDat2_P1.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_EDat2_P1.Font = font_Label
        nmA.lbl_13_EDat2_P1.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
        nmA.lbl_13_EDat2_P1.Size = New Size(int_DatP_Width, int_Dat_Height)

        int_Pos_x += int_DatP_Width
        nmA.tx_13_Dat2_MM.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.tx_13_Dat2_MM.BackColor = col_txt
        nmA.tx_13_Dat2_MM.ForeColor = col_Pers
        nmA.tx_13_Dat2_MM.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Dat2_MM.Font = font_Foretext_Bold
        nmA.tx_13_Dat2_MM.MinimumSize = New Size(int_DatMM_Width, int_Dat_Height)
        nmA.tx_13_Dat2_MM.Size = New Size(int_DatMM_Width, int_Dat_Height)

        int_Pos_x += int_DatMM_Width
        nmA.lbl_13_EDat2_P2.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_EDat2_P2.BackColor = col_lbl
        nmA.lbl_13_EDat2_P2.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_EDat2_P2.Font = font_Label
        nmA.lbl_13_EDat2_P2.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
        nmA.lbl_13_EDat2_P2.Size = New Size(int_DatP_Width, int_Dat_Height)

        int_Pos_x += int_DatP_Width
        nmA.tx_13_Dat2_JJ.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.tx_13_Dat2_JJ.BackColor = col_txt
        nmA.tx_13_Dat2_JJ.ForeColor = col_Pers
        nmA.tx_13_Dat2_JJ.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Dat2_JJ.Font = font_Foretext_Bold
        nmA.tx_13_Dat2_JJ.MinimumSize = New Size(int_DatJJ_Width, int_Dat_Height)
        nmA.tx_13_Dat2_JJ.Size = New Size(int_DatJJ_Width, int_Dat_Height)

        int_Pos_x += int_DatJJ_Width
        nmA.lbl_13_EDat2_Art.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_EDat2_Art.BackColor = col_lbl
        nmA.lbl_13_EDat2_Art.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_EDat2_Art.Font = font_Label
        nmA.lbl_13_EDat2_Art.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
        nmA.lbl_13_EDat2_Art.Size = New Size(int_lbl_Width, int_lbl_Height)

        int_Pos_x += int_lbl_Width
        nmA.cbx_13_EDat2_Art.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.cbx_13_EDat2_Art.BackColor = col_txt
        nmA.cbx_13_EDat2_Art.ForeColor = col_Pers
        nmA.cbx_13_EDat2_Art.Font = font_Foretext_Bold
        nmA.cbx_13_EDat2_Art.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
        nmA.cbx_13_EDat2_Art.Size = New Size(int_lbl_Width, int_txt_Height)
        nmA.cbx_13_EDat2_Art.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        nmA.cbx_13_EDat2_Art.AutoCompleteSource = AutoCompleteSource.CustomSource
        ' Shares scA_Date with rows 5 and 24, so a date text added to that collection is suggested
        ' in all three combos.
        nmA.cbx_13_EDat2_Art.AutoCompleteCustomSource = scA_Date

        ' As in row 5, this button sits four label widths right of the combo's left edge.
        nmA.bt_13_06_Dat2.Location = New Point(int_Pos_x + int_lbl_Width * 4, int_Pos_y)
        nmA.bt_13_06_Dat2.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_06_Dat2.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_06_Dat2.TextAlign = ContentAlignment.MiddleLeft

        '###################   Zeile 15   ############################
        int_Zeil = 15

        PosDef()
        nmA.lbl_13_Ort2.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_Ort2.BackColor = col_lbl
        nmA.lbl_13_Ort2.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_Ort2.Font = font_Label
        nmA.lbl_13_Ort2.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
        nmA.lbl_13_Ort2.Size = New Size(int_lbl_Width, int_lbl_Height)

        ' Same autocomplete list as tx_13_Ort1, so both place boxes offer the same suggestions.
        nmA.tx_13_Ort2.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        nmA.tx_13_Ort2.AutoCompleteSource = AutoCompleteSource.CustomSource
        nmA.tx_13_Ort2.AutoCompleteCustomSource = scA_Orte
        nmA.tx_13_Ort2.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
        nmA.tx_13_Ort2.BackColor = col_txt
        nmA.tx_13_Ort2.ForeColor = col_Pers
        nmA.tx_13_Ort2.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Ort2.Font = font_Foretext_Bold
        nmA.tx_13_Ort2.MinimumSize = New Size(int_txt_Width, int_txt_Height)
        nmA.tx_13_Ort2.Size = New Size(int_txt_Width, int_txt_Height)

        nmA.bt_13_07_Ort2.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
        nmA.bt_13_07_Ort2.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_07_Ort2.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_07_Ort2.TextAlign = ContentAlignment.MiddleLeft

        '###################   Zeile 16   ############################
        int_Zeil = 16

        PosDef()
        nmA.lbl_13_Kirche.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_Kirche.BackColor = col_lbl
        nmA.lbl_13_Kirche.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_Kirche.Font = font_Label
        nmA.lbl_13_Kirche.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
        nmA.lbl_13_Kirche.Size = New Size(int_lbl_Width, int_lbl_Height)

        ' Same fixed-offset layout as rows 6 and 7. The button ends up at caption width plus text
        ' width from the row start.
        nmA.tx_13_Kirche.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
        nmA.tx_13_Kirche.BackColor = col_txt
        nmA.tx_13_Kirche.ForeColor = col_Pers
        nmA.tx_13_Kirche.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Kirche.Font = font_Foretext_Bold
        nmA.tx_13_Kirche.MinimumSize = New Size(int_txt_Width, int_txt_Height)
        nmA.tx_13_Kirche.Size = New Size(int_txt_Width, int_txt_Height)

        nmA.bt_13_08_Kirche.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
        nmA.bt_13_08_Kirche.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_08_Kirche.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_08_Kirche.TextAlign = ContentAlignment.MiddleLeft

        '###################   Zeile 17   ############################
        int_Zeil = 17

        PosDef()
        nmA.lbl_13_Priester.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_Priester.BackColor = col_lbl
        nmA.lbl_13_Priester.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_Priester.Font = font_Label
        nmA.lbl_13_Priester.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
        nmA.lbl_13_Priester.Size = New Size(int_lbl_Width, int_lbl_Height)

        nmA.tx_13_Priester.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
        nmA.tx_13_Priester.BackColor = col_txt
        nmA.tx_13_Priester.ForeColor = col_Pers
        nmA.tx_13_Priester.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Priester.Font = font_Foretext_Bold
        nmA.tx_13_Priester.MinimumSize = New Size(int_txt_Width, int_txt_Height)
        nmA.tx_13_Priester.Size = New Size(int_txt_Width, int_txt_Height)

        nmA.bt_13_09_Priester.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
        ' Of the buttons in rows 6, 7, 15, 16 and 17, only this one gets col_info1 as its
        ' background.
        nmA.bt_13_09_Priester.BackColor = col_info1
        nmA.bt_13_09_Priester.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_09_Priester.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_09_Priester.TextAlign = ContentAlignment.MiddleLeft

        '###################   Zeile 18   ############################
        int_Zeil = 18

        PosDef()
        nmA.lbl_13_Urk2.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_Urk2.BackColor = col_lbl
        nmA.lbl_13_Urk2.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_Urk2.Font = font_Label
        ' Unlike lbl_13_Urk1 in row 8, this caption label takes int_lbl_Height, so its height
        ' matches the source label next to it.
        nmA.lbl_13_Urk2.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
        nmA.lbl_13_Urk2.Size = New Size(int_lbl_Width, int_lbl_Height)

        nmA.lbl_13_IUrk2.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
        nmA.lbl_13_IUrk2.BackColor = col_Quelle
        nmA.lbl_13_IUrk2.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_IUrk2.Font = font_Label
        nmA.lbl_13_IUrk2.MinimumSize = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)
        nmA.lbl_13_IUrk2.Size = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)

        ' Same split as row 8: the source label ends int_lbl_Height short of the text column's
        ' right edge, and QE2 fills that gap.
        nmA.bt_13_QE2.Location = New Point(int_Pos_x + int_txt_Width + int_lbl_Width - int_lbl_Height, int_Pos_y)
        nmA.bt_13_QE2.BackColor = col_info1
        nmA.bt_13_QE2.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_QE2.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_QE2.TextAlign = ContentAlignment.MiddleLeft

        nmA.bt_13_10_Urk2.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
        nmA.bt_13_10_Urk2.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_10_Urk2.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_10_Urk2.TextAlign = ContentAlignment.MiddleLeft

        '###################   Zeile 19   ############################
        int_Zeil = 19

        PosDef()
        nmA.lbl_13_TZ2.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_TZ2.BackColor = col_lbl
        nmA.lbl_13_TZ2.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_TZ2.Font = font_Label
        ' MinimumSize asks for int_lbx_Width while Size asks for int_lbl_Width + int_txt_Width. A
        ' control never shrinks below its MinimumSize, so this label ends up at least
        ' int_lbx_Width wide, unlike lbl_13_TZ1, which uses the sum for both.
        nmA.lbl_13_TZ2.MinimumSize = New Size(int_lbx_Width, int_lbl_Height)
        nmA.lbl_13_TZ2.Size = New Size(int_lbl_Width + int_txt_Width, int_lbl_Height)

        nmA.bt_13_11_TZ2.Location = New Point(int_Pos_x + int_lbx_Width, int_Pos_y)
        nmA.bt_13_11_TZ2.BackColor = col_info1
        nmA.bt_13_11_TZ2.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_11_TZ2.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_11_TZ2.TextAlign = ContentAlignment.MiddleLeft

        ' Same step as row 9: the grid starts one label height down, under the header label.
        int_Pos_y += int_lbl_Height

        nmA.dgv_13_TZ2.Visible = True
        nmA.dgv_13_TZ2.AllowUserToAddRows = False
        nmA.dgv_13_TZ2.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.dgv_13_TZ2.BackColor = Color.AntiqueWhite
        nmA.dgv_13_TZ2.BorderStyle = BorderStyle.FixedSingle
        nmA.dgv_13_TZ2.Font = font_Label
        nmA.dgv_13_TZ2.MinimumSize = New Size(int_lbx_Width, int_lbx_Zeugen_Height)
        nmA.dgv_13_TZ2.Size = New Size(int_lbx_Width, int_lbx_Zeugen_Height)

        nmA.dgv_13_TZ2.RowHeadersVisible = False
        nmA.dgv_13_TZ2.RowsDefaultCellStyle.BackColor = Color.Beige
        nmA.dgv_13_TZ2.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
        nmA.dgv_13_TZ2.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
        nmA.dgv_13_TZ2.RowsDefaultCellStyle.BackColor = Color.Beige
        nmA.dgv_13_TZ2.RowsDefaultCellStyle.ForeColor = Color.Black

        ' Same 99 percent split as dgv_13_TZ1, so the two grids show identical column widths
        ' whenever they share int_lbx_Width.
        nmA.dgv_13_TZ2.Columns(0).Width = int_lbx_Width / 100 * 6
        nmA.dgv_13_TZ2.Columns(1).Width = int_lbx_Width / 100 * 23
        nmA.dgv_13_TZ2.Columns(2).Width = int_lbx_Width / 100 * 23
        nmA.dgv_13_TZ2.Columns(3).Width = int_lbx_Width / 100 * 23
        nmA.dgv_13_TZ2.Columns(4).Width = int_lbx_Width / 100 * 10
        nmA.dgv_13_TZ2.Columns(5).Width = int_lbx_Width / 100 * 10
        nmA.dgv_13_TZ2.Columns(6).Width = int_lbx_Width / 100 * 4

        '###################   Zeile 24   ############################
        int_Zeil = 24

        PosDef()
        nmA.lbl_13_Dat3.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_Dat3.BackColor = col_lbl
        nmA.lbl_13_Dat3.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_Dat3.Font = font_Label
        nmA.lbl_13_Dat3.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
        nmA.lbl_13_Dat3.Size = New Size(int_lbl_Width, int_lbl_Height)

        int_Pos_x += int_lbl_Width
        nmA.tx_13_Dat3_TT.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.tx_13_Dat3_TT.BackColor = col_txt
        nmA.tx_13_Dat3_TT.ForeColor = col_Pers
        nmA.tx_13_Dat3_TT.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Dat3_TT.Font = font_Foretext_Bold
        nmA.tx_13_Dat3_TT.MinimumSize = New Size(int_DatTT_Width, int_Dat_Height)
        nmA.tx_13_Dat3_TT.Size = New Size(int_DatTT_Width, int_Dat_Height)

        int_Pos_x += int_DatTT_Width
        nmA.lbl_13_EDat3_P1.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_EDat3_P1.BackColor = col_lbl
        nmA.lbl_13_EDat3_P1.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_EDat3_P1.Font = font_Label
        nmA.lbl_13_EDat3_P1.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
        nmA.lbl_13_EDat3_P1.Size = New Size(int_DatP_Width, int_Dat_Height)

        int_Pos_x += int_DatP_Width
        nmA.tx_13_Dat3_MM.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.tx_13_Dat3_MM.BackColor = col_txt
        nmA.tx_13_Dat3_MM.ForeColor = col_Pers
        nmA.tx_13_Dat3_MM.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Dat3_MM.Font = font_Foretext_Bold
        nmA.tx_13_Dat3_MM.MinimumSize = New Size(int_DatMM_Width, int_Dat_Height)
        nmA.tx_13_Dat3_MM.Size = New Size(int_DatMM_Width, int_Dat_Height)

        int_Pos_x += int_DatMM_Width
        nmA.lbl_13_EDat3_P2.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_EDat3_P2.BackColor = col_lbl
        nmA.lbl_13_EDat3_P2.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_EDat3_P2.Font = font_Label
        nmA.lbl_13_EDat3_P2.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
        nmA.lbl_13_EDat3_P2.Size = New Size(int_DatP_Width, int_Dat_Height)

        int_Pos_x += int_DatP_Width
        nmA.tx_13_Dat3_JJ.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.tx_13_Dat3_JJ.BackColor = col_txt
        nmA.tx_13_Dat3_JJ.ForeColor = col_Pers
        nmA.tx_13_Dat3_JJ.BorderStyle = BorderStyle.FixedSingle
        nmA.tx_13_Dat3_JJ.Font = font_Foretext_Bold
        nmA.tx_13_Dat3_JJ.MinimumSize = New Size(int_DatJJ_Width, int_Dat_Height)
        nmA.tx_13_Dat3_JJ.Size = New Size(int_DatJJ_Width, int_Dat_Height)

        int_Pos_x += int_DatJJ_Width
        nmA.lbl_13_EDat3_Art.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_EDat3_Art.BackColor = col_lbl
        nmA.lbl_13_EDat3_Art.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_EDat3_Art.Font = font_Label
        nmA.lbl_13_EDat3_Art.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
        nmA.lbl_13_EDat3_Art.Size = New Size(int_lbl_Width, int_lbl_Height)

        int_Pos_x += int_lbl_Width
        nmA.cbx_13_EDat3_Art.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.cbx_13_EDat3_Art.BackColor = col_txt
        nmA.cbx_13_EDat3_Art.ForeColor = col_Pers
        nmA.cbx_13_EDat3_Art.Font = font_Foretext_Bold
        nmA.cbx_13_EDat3_Art.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
        nmA.cbx_13_EDat3_Art.Size = New Size(int_lbl_Width, int_txt_Height)
        nmA.cbx_13_EDat3_Art.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        nmA.cbx_13_EDat3_Art.AutoCompleteSource = AutoCompleteSource.CustomSource
        nmA.cbx_13_EDat3_Art.AutoCompleteCustomSource = scA_Date

        ' Same button offset as rows 5 and 14, so all three date buttons line up vertically.
        nmA.bt_13_12_Dat3.Location = New Point(int_Pos_x + int_lbl_Width * 4, int_Pos_y)
        nmA.bt_13_12_Dat3.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_12_Dat3.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_12_Dat3.TextAlign = ContentAlignment.MiddleLeft

        '###################   Zeile 25   ############################
        int_Zeil = 25

        PosDef()
        nmA.lbl_13_Urk3.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_Urk3.BackColor = col_lbl
        nmA.lbl_13_Urk3.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_Urk3.Font = font_Label
        nmA.lbl_13_Urk3.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
        nmA.lbl_13_Urk3.Size = New Size(int_lbl_Width, int_lbl_Height)

        ' Same source-label split as rows 8 and 18, with bt_13_QS1 filling the last int_lbl_Height
        ' of the text column.
        nmA.lbl_13_IUrk3.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
        nmA.lbl_13_IUrk3.BackColor = col_Quelle
        nmA.lbl_13_IUrk3.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_IUrk3.Font = font_Label
        nmA.lbl_13_IUrk3.MinimumSize = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)
        nmA.lbl_13_IUrk3.Size = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)

        nmA.bt_13_QS1.Location = New Point(int_Pos_x + int_txt_Width + int_lbl_Width - int_lbl_Height, int_Pos_y)
        nmA.bt_13_QS1.BackColor = col_info1
        nmA.bt_13_QS1.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_QS1.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_QS1.TextAlign = ContentAlignment.MiddleLeft

        nmA.bt_13_13_Urk3.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
        ' Unlike bt_13_04_Urk1 and bt_13_10_Urk2, this button also gets col_info1 as its
        ' background.
        nmA.bt_13_13_Urk3.BackColor = col_info1
        nmA.bt_13_13_Urk3.MinimumSize = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_13_Urk3.Size = New Size(int_lbl_Height, int_lbl_Height) ' eigentl. int_x, int_y
        nmA.bt_13_13_Urk3.TextAlign = ContentAlignment.MiddleLeft

        '###################   Zeile 26   ############################
        int_Zeil = 26

        PosDef()
        nmA.lbl_13_Bemerk.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.lbl_13_Bemerk.BackColor = col_lbl
        nmA.lbl_13_Bemerk.BorderStyle = BorderStyle.FixedSingle
        nmA.lbl_13_Bemerk.Font = font_Label
        ' The remark header is int_lbx_Width wide, the same as the grids, so the text area below
        ' lines up with them on both edges.
        nmA.lbl_13_Bemerk.MinimumSize = New Size(int_lbx_Width, int_lbl_Height)
        nmA.lbl_13_Bemerk.Size = New Size(int_lbx_Width, int_lbl_Height)

        ' The text area starts one label height down, directly under its header label.
        int_Pos_y += int_lbl_Height

        nmA.rtx_13_Bemerk.Location = New Point(int_Pos_x, int_Pos_y)
        nmA.rtx_13_Bemerk.BackColor = col_txt
        nmA.rtx_13_Bemerk.BorderStyle = BorderStyle.FixedSingle
        ' The height is taken from int_lbx_Paten_Height minus 60, so any change to that shared
        ' field also changes this text area.
        nmA.rtx_13_Bemerk.MinimumSize = New Size(int_lbx_Width, int_lbx_Paten_Height - 60)
        nmA.rtx_13_Bemerk.Size = New Size(int_lbx_Width, int_lbx_Paten_Height - 60)

        ' Clears only this method's local alias. The form and its controls keep every setting made
        ' above.
        nmA = Nothing

    End Sub

End Class
