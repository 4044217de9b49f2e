''' <summary>
''' Lays out and styles the controls of the GalvaTor form's Tab_Anschr page, and switches the page's
''' text boxes between editable and locked. Mask_Pos_14 walks down eleven rows. For each row it sets
''' the shared row number in Cls_00_Def, calls Cls_04_Util.PosDef, and then places a label and its
''' input controls from the shared int_Pos_x and int_Pos_y fields. It ends by placing the grid
''' dgv_14_Adr below the rows and sizing that grid's seven columns as shares of its width. All
''' sizes, colours and fonts are read from shared Cls_00_Def fields, so changing those fields
''' changes this layout too. Mask_14_Aktiv only sets the text boxes' Enabled state and does not
''' depend on the layout pass having run.
''' </summary>
Class Cls_10_Mask_14


#Region "Maske 14 Adressen"

    ''' <summary>Position festlegen</summary>
    Public Shared Sub Mask_Pos_14()
        ' The shared origin values are written before the first PosDef call of this pass, so that
        ' call and every later one see 20 and 10 rather than whatever an earlier layout left in
        ' these fields.
        Cls_00_Def.int_y = 20
        Cls_00_Def.int_x = 10

        ' Every control is reached through GalvaTor, so this must run only once that form's
        ' controls exist.
        With GalvaTor
            ' Only the tab page's background is set here. Every label, text box and the grid below
            ' gets its own back colour, so col_Back shows only in the gaps between controls.
            .Tab_Anschr.BackColor = Cls_00_Def.col_Back

            ' Each row follows the same order: set int_Zeil, call PosDef, then read int_Pos_x and
            ' int_Pos_y. The row's controls are placed from whatever those shared fields hold
            ' after that call, so the call must come before any Location in the row.
            Cls_00_Def.int_Zeil = 1 : Cls_04_Util.PosDef()
            .lbl_14_Land.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_Land.BackColor = Cls_00_Def.col_lbl
            .lbl_14_Land.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_Land.Font = Cls_00_Def.font_Label
            ' MinimumSize and Size are both lbl_Width by lbl_Height, so every row label has the
            ' same fixed box and the text boxes can be placed a fixed lbl_Width to its right.
            .lbl_14_Land.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_14_Land.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)

            ' The text box starts exactly where the label ends, without changing int_Pos_x. For
            ' example, with int_Pos_x 10 and int_lbl_Width 100, the label covers x 10 to 109 and
            ' the text box starts at 110.
            .tx_14_Land.Location = New Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_14_Land.BackColor = Cls_00_Def.col_txt
            .tx_14_Land.ForeColor = Cls_00_Def.col_Pers
            .tx_14_Land.BorderStyle = BorderStyle.FixedSingle
            .tx_14_Land.Font = Cls_00_Def.font_Foretext_Bold
            ' MinimumSize uses int_txt_Width while Size uses int_lbl_Width. A WinForms control is
            ' never sized below its MinimumSize, so the box ends up as wide as the larger of the
            ' two widths. The same pairing repeats in rows 2 to 4.
            .tx_14_Land.MinimumSize = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)
            .tx_14_Land.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)

            Cls_00_Def.int_Zeil = 2 : Cls_04_Util.PosDef()
            .lbl_14_PLZ.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_PLZ.BackColor = Cls_00_Def.col_lbl
            .lbl_14_PLZ.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_PLZ.Font = Cls_00_Def.font_Label
            .lbl_14_PLZ.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_14_PLZ.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)

            .tx_14_PLZ.Location = New Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_14_PLZ.BackColor = Cls_00_Def.col_txt
            .tx_14_PLZ.ForeColor = Cls_00_Def.col_Pers
            .tx_14_PLZ.BorderStyle = BorderStyle.FixedSingle
            .tx_14_PLZ.Font = Cls_00_Def.font_Foretext_Bold
            .tx_14_PLZ.MinimumSize = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)
            .tx_14_PLZ.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)

            Cls_00_Def.int_Zeil = 3 : Cls_04_Util.PosDef()
            .lbl_14_Ort.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_Ort.BackColor = Cls_00_Def.col_lbl
            .lbl_14_Ort.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_Ort.Font = Cls_00_Def.font_Label
            .lbl_14_Ort.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_14_Ort.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)

            ' SuggestAppend with a custom source shows a drop-down of matching entries and
            ' completes the typed text inline, both taken only from the collection assigned next.
            .tx_14_Ort.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .tx_14_Ort.AutoCompleteSource = AutoCompleteSource.CustomSource
            ' If scA_Orte holds no entries when the user types, the box offers no suggestions and
            ' behaves as a plain text box.
            .tx_14_Ort.AutoCompleteCustomSource = Cls_00_Def.scA_Orte
            .tx_14_Ort.Location = New Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_14_Ort.BackColor = Cls_00_Def.col_txt
            .tx_14_Ort.ForeColor = Cls_00_Def.col_Pers
            .tx_14_Ort.BorderStyle = BorderStyle.FixedSingle
            .tx_14_Ort.Font = Cls_00_Def.font_Foretext_Bold
            .tx_14_Ort.MinimumSize = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)
            .tx_14_Ort.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)

            Cls_00_Def.int_Zeil = 4 : Cls_04_Util.PosDef()
            .lbl_14_Strasse.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_Strasse.BackColor = Cls_00_Def.col_lbl
            .lbl_14_Strasse.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_Strasse.Font = Cls_00_Def.font_Label
            .lbl_14_Strasse.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_14_Strasse.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)

            .tx_14_Strasse.Location = New Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_14_Strasse.BackColor = Cls_00_Def.col_txt
            .tx_14_Strasse.ForeColor = Cls_00_Def.col_Pers
            .tx_14_Strasse.BorderStyle = BorderStyle.FixedSingle
            .tx_14_Strasse.Font = Cls_00_Def.font_Foretext_Bold
            .tx_14_Strasse.MinimumSize = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)
            .tx_14_Strasse.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)

            Cls_00_Def.int_Zeil = 5 : Cls_04_Util.PosDef()
            .lbl_14_DatVon.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_DatVon.BackColor = Cls_00_Def.col_lbl
            .lbl_14_DatVon.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_DatVon.Font = Cls_00_Def.font_Label
            .lbl_14_DatVon.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_14_DatVon.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            ' From the date row on, int_Pos_x itself is advanced after each control, so every
            ' control starts where the previous one ended instead of at a fixed offset from the
            ' row start.
            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width

            .tx_14_Dat1_TT.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .tx_14_Dat1_TT.BackColor = Cls_00_Def.col_txt
            .tx_14_Dat1_TT.ForeColor = Cls_00_Def.col_Pers
            .tx_14_Dat1_TT.BorderStyle = BorderStyle.FixedSingle
            .tx_14_Dat1_TT.Font = Cls_00_Def.font_Foretext_Bold
            .tx_14_Dat1_TT.MinimumSize = New Size(Cls_00_Def.int_DatTT_Width, Cls_00_Def.int_Dat_Height)
            .tx_14_Dat1_TT.Size = New Size(Cls_00_Def.int_DatTT_Width, Cls_00_Def.int_Dat_Height)
            ' Worked example with int_Pos_x 10, int_lbl_Width 100, int_DatTT_Width 30,
            ' int_DatP_Width 10 and int_DatMM_Width 30: the label sits at 10, TT at 110, P1 at
            ' 140, MM at 150, P2 at 180 and JJ at 190. Each text part and its separator label
            ' therefore touch without gaps.
            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_DatTT_Width

            .lbl_14_Dat1_P1.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_Dat1_P1.BackColor = Cls_00_Def.col_lbl
            .lbl_14_Dat1_P1.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_Dat1_P1.Font = Cls_00_Def.font_Label
            .lbl_14_Dat1_P1.MinimumSize = New Size(Cls_00_Def.int_DatP_Width, Cls_00_Def.int_Dat_Height)
            ' Both separator labels of a date row use int_DatP_Width, which is why the same width
            ' is added after P1 and after P2.
            .lbl_14_Dat1_P1.Size = New Size(Cls_00_Def.int_DatP_Width, Cls_00_Def.int_Dat_Height)
            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_DatP_Width

            .tx_14_Dat1_MM.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .tx_14_Dat1_MM.BackColor = Cls_00_Def.col_txt
            .tx_14_Dat1_MM.ForeColor = Cls_00_Def.col_Pers
            .tx_14_Dat1_MM.BorderStyle = BorderStyle.FixedSingle
            .tx_14_Dat1_MM.Font = Cls_00_Def.font_Foretext_Bold
            .tx_14_Dat1_MM.MinimumSize = New Size(Cls_00_Def.int_DatMM_Width, Cls_00_Def.int_Dat_Height)
            .tx_14_Dat1_MM.Size = New Size(Cls_00_Def.int_DatMM_Width, Cls_00_Def.int_Dat_Height)
            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_DatMM_Width


            .lbl_14_Dat1_P2.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_Dat1_P2.BackColor = Cls_00_Def.col_lbl
            .lbl_14_Dat1_P2.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_Dat1_P2.Font = Cls_00_Def.font_Label
            .lbl_14_Dat1_P2.MinimumSize = New Size(Cls_00_Def.int_DatP_Width, Cls_00_Def.int_Dat_Height)
            .lbl_14_Dat1_P2.Size = New Size(Cls_00_Def.int_DatP_Width, Cls_00_Def.int_Dat_Height)
            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_DatP_Width

            .tx_14_Dat1_JJ.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .tx_14_Dat1_JJ.BackColor = Cls_00_Def.col_txt
            .tx_14_Dat1_JJ.ForeColor = Cls_00_Def.col_Pers
            .tx_14_Dat1_JJ.BorderStyle = BorderStyle.FixedSingle
            .tx_14_Dat1_JJ.Font = Cls_00_Def.font_Foretext_Bold
            .tx_14_Dat1_JJ.MinimumSize = New Size(Cls_00_Def.int_DatJJ_Width, Cls_00_Def.int_Dat_Height)
            ' JJ is the last control in the row, so int_Pos_x is not advanced after it. Row 5
            ' leaves int_Pos_x at the start of JJ, not at the row start.
            .tx_14_Dat1_JJ.Size = New Size(Cls_00_Def.int_DatJJ_Width, Cls_00_Def.int_Dat_Height)

            ' Row 6 reads int_Pos_x only after this PosDef call, so its label is placed from
            ' whatever PosDef leaves in the field, not from where row 5 stopped.
            Cls_00_Def.int_Zeil = 6 : Cls_04_Util.PosDef()
            .lbl_14_DatBis.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_DatBis.BackColor = Cls_00_Def.col_lbl
            .lbl_14_DatBis.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_DatBis.Font = Cls_00_Def.font_Label
            .lbl_14_DatBis.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_14_DatBis.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)

            ' This repeats the cumulative advance of row 5, so the second date's TT, separators,
            ' MM and JJ line up under the first date's parts as long as the widths match.
            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width
            .tx_14_Dat2_TT.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .tx_14_Dat2_TT.BackColor = Cls_00_Def.col_txt
            .tx_14_Dat2_TT.ForeColor = Cls_00_Def.col_Pers
            .tx_14_Dat2_TT.BorderStyle = BorderStyle.Fixed3D
            .tx_14_Dat2_TT.Font = Cls_00_Def.font_Foretext_Bold
            .tx_14_Dat2_TT.MinimumSize = New Size(Cls_00_Def.int_DatTT_Width, Cls_00_Def.int_Dat_Height)
            .tx_14_Dat2_TT.Size = New Size(Cls_00_Def.int_DatTT_Width, Cls_00_Def.int_Dat_Height)
            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_DatTT_Width

            .lbl_14_Dat2_P1.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_Dat2_P1.BackColor = Cls_00_Def.col_lbl
            .lbl_14_Dat2_P1.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_Dat2_P1.Font = Cls_00_Def.font_Label
            .lbl_14_Dat2_P1.MinimumSize = New Size(Cls_00_Def.int_DatP_Width, Cls_00_Def.int_Dat_Height)
            .lbl_14_Dat2_P1.Size = New Size(Cls_00_Def.int_DatP_Width, Cls_00_Def.int_Dat_Height)
            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_DatP_Width

            .tx_14_Dat2_MM.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .tx_14_Dat2_MM.BackColor = Cls_00_Def.col_txt
            .tx_14_Dat2_MM.ForeColor = Cls_00_Def.col_Pers
            .tx_14_Dat2_MM.BorderStyle = BorderStyle.Fixed3D
            .tx_14_Dat2_MM.Font = Cls_00_Def.font_Foretext_Bold
            .tx_14_Dat2_MM.MinimumSize = New Size(Cls_00_Def.int_DatMM_Width, Cls_00_Def.int_Dat_Height)
            .tx_14_Dat2_MM.Size = New Size(Cls_00_Def.int_DatMM_Width, Cls_00_Def.int_Dat_Height)
            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_DatMM_Width

            .lbl_14_Dat2_P2.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_Dat2_P2.BackColor = Cls_00_Def.col_lbl
            .lbl_14_Dat2_P2.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_Dat2_P2.Font = Cls_00_Def.font_Label
            .lbl_14_Dat2_P2.MinimumSize = New Size(Cls_00_Def.int_DatP_Width, Cls_00_Def.int_Dat_Height)
            .lbl_14_Dat2_P2.Size = New Size(Cls_00_Def.int_DatP_Width, Cls_00_Def.int_Dat_Height)
            Cls_00_Def.int_Pos_x = Cls_00_Def.int_Pos_x + Cls_00_Def.int_DatP_Width

            .tx_14_Dat2_JJ.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .tx_14_Dat2_JJ.BackColor = Cls_00_Def.col_txt
            .tx_14_Dat2_JJ.ForeColor = Cls_00_Def.col_Pers
            .tx_14_Dat2_JJ.BorderStyle = BorderStyle.Fixed3D
            .tx_14_Dat2_JJ.Font = Cls_00_Def.font_Foretext_Bold
            .tx_14_Dat2_JJ.MinimumSize = New Size(Cls_00_Def.int_DatJJ_Width, Cls_00_Def.int_Dat_Height)
            .tx_14_Dat2_JJ.Size = New Size(Cls_00_Def.int_DatJJ_Width, Cls_00_Def.int_Dat_Height)

            ' Rows 7 to 11 return to the fixed pattern: the label at int_Pos_x and the text box at
            ' int_Pos_x plus int_lbl_Width, with int_Pos_x left unchanged.
            Cls_00_Def.int_Zeil = 7 : Cls_04_Util.PosDef()
            .lbl_14_Tel1.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_Tel1.BackColor = Cls_00_Def.col_lbl
            .lbl_14_Tel1.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_Tel1.Font = Cls_00_Def.font_Label
            .lbl_14_Tel1.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_14_Tel1.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .tx_14_Tel1.Location = New Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_14_Tel1.BackColor = Cls_00_Def.col_txt
            .tx_14_Tel1.ForeColor = Cls_00_Def.col_Pers
            .tx_14_Tel1.BorderStyle = BorderStyle.FixedSingle
            .tx_14_Tel1.Font = Cls_00_Def.font_Foretext_Bold
            ' Here the pairing is swapped compared with rows 1 to 4: MinimumSize uses
            ' int_lbl_Width and Size uses int_txt_Width. The resulting width is still the larger
            ' of the two, so both groups of rows end up equally wide. Rows 8 to 11 repeat this.
            .tx_14_Tel1.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)
            .tx_14_Tel1.Size = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)

            Cls_00_Def.int_Zeil = 8 : Cls_04_Util.PosDef()
            .lbl_14_Tel2.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_Tel2.BackColor = Cls_00_Def.col_lbl
            .lbl_14_Tel2.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_Tel2.Font = Cls_00_Def.font_Label
            .lbl_14_Tel2.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_14_Tel2.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .tx_14_Tel2.Location = New Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_14_Tel2.BackColor = Cls_00_Def.col_txt
            .tx_14_Tel2.ForeColor = Cls_00_Def.col_Pers
            .tx_14_Tel2.BorderStyle = BorderStyle.FixedSingle
            .tx_14_Tel2.Font = Cls_00_Def.font_Foretext_Bold
            .tx_14_Tel2.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)
            .tx_14_Tel2.Size = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)

            Cls_00_Def.int_Zeil = 9 : Cls_04_Util.PosDef()
            .lbl_14_Fax.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_Fax.BackColor = Cls_00_Def.col_lbl
            .lbl_14_Fax.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_Fax.Font = Cls_00_Def.font_Label
            .lbl_14_Fax.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_14_Fax.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .tx_14_Fax.Location = New Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_14_Fax.BackColor = Cls_00_Def.col_txt
            .tx_14_Fax.ForeColor = Cls_00_Def.col_Pers
            .tx_14_Fax.BorderStyle = BorderStyle.FixedSingle
            .tx_14_Fax.Font = Cls_00_Def.font_Foretext_Bold
            .tx_14_Fax.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)
            .tx_14_Fax.Size = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)

            Cls_00_Def.int_Zeil = 10 : Cls_04_Util.PosDef()
            .lbl_14_Mail.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_Mail.BackColor = Cls_00_Def.col_lbl
            .lbl_14_Mail.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_Mail.Font = Cls_00_Def.font_Label
            .lbl_14_Mail.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_14_Mail.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .tx_14_Mail.Location = New Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_14_Mail.BackColor = Cls_00_Def.col_txt
            .tx_14_Mail.ForeColor = Cls_00_Def.col_Pers
            .tx_14_Mail.BorderStyle = BorderStyle.FixedSingle
            .tx_14_Mail.Font = Cls_00_Def.font_Foretext_Bold
            .tx_14_Mail.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)
            .tx_14_Mail.Size = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)

            Cls_00_Def.int_Zeil = 11 : Cls_04_Util.PosDef()
            .lbl_14_www.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .lbl_14_www.BackColor = Cls_00_Def.col_lbl
            .lbl_14_www.BorderStyle = BorderStyle.FixedSingle
            .lbl_14_www.Font = Cls_00_Def.font_Label
            .lbl_14_www.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .lbl_14_www.Size = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_lbl_Height)
            .tx_14_www.Location = New Point(Cls_00_Def.int_Pos_x + Cls_00_Def.int_lbl_Width, Cls_00_Def.int_Pos_y)
            .tx_14_www.BackColor = Cls_00_Def.col_txt
            .tx_14_www.ForeColor = Cls_00_Def.col_Pers
            .tx_14_www.BorderStyle = BorderStyle.FixedSingle
            .tx_14_www.Font = Cls_00_Def.font_Foretext_Bold
            .tx_14_www.MinimumSize = New Size(Cls_00_Def.int_lbl_Width, Cls_00_Def.int_txt_Height)
            .tx_14_www.Size = New Size(Cls_00_Def.int_txt_Width, Cls_00_Def.int_txt_Height)

            ' Row 12 is skipped. The grid's position starts from the row 13 value that PosDef
            ' leaves in int_Pos_x and int_Pos_y.
            Cls_00_Def.int_Zeil = 13 : Cls_04_Util.PosDef()

            ' This moves the grid down by one label height below the row 13 position, adding a
            ' further empty line above the grid.
            Cls_00_Def.int_Pos_y = Cls_00_Def.int_Pos_y + Cls_00_Def.int_lbl_Height
            .dgv_14_Adr.Visible = True
            ' Without the add-row, the grid shows only rows that code puts into it, with no empty
            ' new-record line at the bottom.
            .dgv_14_Adr.AllowUserToAddRows = False
            .dgv_14_Adr.Location = New Point(Cls_00_Def.int_Pos_x, Cls_00_Def.int_Pos_y)
            .dgv_14_Adr.BackColor = Cls_00_Def.col_txt
            .dgv_14_Adr.BorderStyle = BorderStyle.FixedSingle
            .dgv_14_Adr.Font = Cls_00_Def.font_Label
            .dgv_14_Adr.MinimumSize = New Size(Cls_00_Def.int_lbx_Width, Cls_00_Def.int_lbx_Kinder_Height)
            .dgv_14_Adr.Size = New Size(Cls_00_Def.int_lbx_Width, Cls_00_Def.int_lbx_Kinder_Height)

            ' With row headers hidden, column 0 starts at the grid's left edge, so the column
            ' shares below divide the full int_lbx_Width.
            .dgv_14_Adr.RowHeadersVisible = False
            .dgv_14_Adr.RowsDefaultCellStyle.BackColor = Color.Beige
            ' The selection colours match the normal row colours set on RowsDefaultCellStyle, so a
            ' selected row looks the same as an unselected one. The template style only affects
            ' rows created after this point.
            .dgv_14_Adr.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
            .dgv_14_Adr.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_14_Adr.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_14_Adr.RowsDefaultCellStyle.ForeColor = Color.Black
            ' In VB, / is floating-point division, so each width is int_lbx_Width times a
            ' percentage, and CInt then rounds to the nearest integer. For example, with
            ' int_lbx_Width 800, column 0 gets 800 / 100 * 4 = 32. Columns(0) to Columns(6) must
            ' already exist; otherwise indexing throws ArgumentOutOfRangeException.
            .dgv_14_Adr.Columns(0).Width = CInt(Cls_00_Def.int_lbx_Width / 100 * 4)
            .dgv_14_Adr.Columns(1).Width = CInt(Cls_00_Def.int_lbx_Width / 100 * 10)
            .dgv_14_Adr.Columns(2).Width = CInt(Cls_00_Def.int_lbx_Width / 100 * 10)
            .dgv_14_Adr.Columns(3).Width = CInt(Cls_00_Def.int_lbx_Width / 100 * 10)
            .dgv_14_Adr.Columns(4).Width = CInt(Cls_00_Def.int_lbx_Width / 100 * 26)
            ' CInt rounds halves to the nearest even number. For example, with int_lbx_Width 850,
            ' this column computes 8.5 * 25 = 212.5 and gets 212, while column 4 gets 8.5 * 26 =
            ' 221.
            .dgv_14_Adr.Columns(5).Width = CInt(Cls_00_Def.int_lbx_Width / 100 * 25)
            .dgv_14_Adr.Columns(6).Width = CInt(Cls_00_Def.int_lbx_Width / 100 * 20)

        End With

    End Sub

#End Region ' Maske 14 Adressen

    ''' <summary><c>Cls_10_Mask_14.Mask_14_Aktiv</c> = Maske 14 aktiv setzen, Eingabefelder freigeben oder sperren</summary>
    Public Shared Sub Mask_14_Aktiv(b_Wert As Boolean)

        ' Only the fifteen text boxes are switched: the six date parts and the nine single-line
        ' fields. Labels, separator labels and dgv_14_Adr keep their state. Passing False locks
        ' the boxes against user input, but code can still set their Text.
        With GalvaTor
            ' Each date is switched part by part, so all three boxes of Dat1 and of Dat2 always
            ' share the same Enabled value after a call.
            .tx_14_Dat1_JJ.Enabled = b_Wert
            .tx_14_Dat1_MM.Enabled = b_Wert
            .tx_14_Dat1_TT.Enabled = b_Wert
            .tx_14_Dat2_JJ.Enabled = b_Wert
            .tx_14_Dat2_MM.Enabled = b_Wert
            .tx_14_Dat2_TT.Enabled = b_Wert
            .tx_14_Fax.Enabled = b_Wert
            .tx_14_Land.Enabled = b_Wert
            .tx_14_Mail.Enabled = b_Wert
            .tx_14_Ort.Enabled = b_Wert
            .tx_14_PLZ.Enabled = b_Wert
            .tx_14_Strasse.Enabled = b_Wert
            .tx_14_Tel1.Enabled = b_Wert
            .tx_14_Tel2.Enabled = b_Wert
            .tx_14_www.Enabled = b_Wert
        End With

    End Sub

End Class
