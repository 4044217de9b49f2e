' Lays out and styles the controls of the GalvaTor_Search form in one pass, taking sizes, colours
' and fonts from the shared fields imported here. Mask_Pos_91 works down a grid of rows. For each
' row it sets int_Zeil and calls PosDef_91, which turns that row number into a left point
' (int_Pos_x, int_Pos_y) and a right point (int_Pos_x2, int_Pos_Y2) in the same shared fields.
' Each criterion gets a "von" label and box on the left and a "bis" pair on the right, and the
' date rows also get a strip of borderless part boxes. Buttons follow on row 9, and the result
' grid sits below with its column widths given as percentages. Every PosDef_91 call overwrites all
' four position fields, so any manual shift of int_Pos_x2 lasts only until the next call.
Imports GalvaTor.Cls_00_Def

''' <summary>
''' Lays out the controls of the search window GalvaTor_Search. It keeps no state of its own and
''' works only through the shared fields from Cls_00_Def.
''' </summary>
Public Class Cls_80_Mask_91

    ''' <summary>
    ''' Call this after the form's controls exist and after the shared size, colour and font fields
    ''' hold their values, because every placement reads them. The grid must already have at least
    ''' eight columns, or the width assignments at the end fail. The method returns nothing; its
    ''' only output is the changed control properties and the shared position fields it overwrites.
    ''' Calling it again sets each property to the same value again, except the visibility of the
    ''' Neu and Sort buttons, which follows int_Merk_STyp.
    ''' </summary>
    Public Shared Sub Mask_Pos_91()



        ' The window size comes from the shared fields, while the screen position is fixed at 150,
        ' 150 and does not depend on them.
        GalvaTor_Search.Width = int_91_Width
        GalvaTor_Search.Height = int_91_Height
        GalvaTor_Search.Location = New Point(150, 150)

        ' int_y is the height of one row and int_x is the left margin. PosDef_91 reads both, so
        ' they must be set before its first call. With these values, row n starts at y = n * 20.
        int_y = 20
        int_x = 10

        With GalvaTor_Search

            ' Row 0 gives int_Pos_y = 0, and the added 10 moves the header down to y = 10, the
            ' only row with that extra offset.
            int_Zeil = 0
            Call PosDef_91()
            int_Pos_y = int_Pos_y + 10
            .lbl_90_Header.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_90_Header.BackColor = col_lbl
            .lbl_90_Header.BorderStyle = BorderStyle.FixedSingle
            .lbl_90_Header.Font = font_Label
            .lbl_90_Header.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_90_Header.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_90_Header.Text = "Bitte Suchkriterien erfassen !"
            .lbl_90_Header.TextAlign = ContentAlignment.MiddleLeft

            ' The group box is placed at fixed coordinates, not through PosDef_91. Its height,
            ' int_gbx91_Height, is used again below to find the top of the result grid.
            .gbx_90_01.Location = New Point(10, 40)
            .gbx_90_01.MinimumSize = New Size(int_gbx91_Width, int_gbx91_Height)
            .gbx_90_01.Size = New Size(int_gbx91_Width, int_gbx91_Height)

            ' Worked example for row 1: int_Pos_x = 10 and int_Pos_y = 20. If int_lbl_Width were
            ' 100 and int_txt2_Width 150, then int_Pos_x2 = 10 + 100 + 150 + 50 = 310 and
            ' int_Pos_Y2 = 20.
            int_Zeil = 1
            Call PosDef_91()

            ' Each row follows the same pattern. The label goes at the left point and its textbox
            ' at int_Pos_x + int_lbl_Width, so the box starts at the label's right edge. The "bis"
            ' pair repeats this from int_Pos_x2, int_Pos_Y2.
            .lbl_91_Name_von.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_91_Name_von.BackColor = col_lbl
            .lbl_91_Name_von.BorderStyle = BorderStyle.FixedSingle
            .lbl_91_Name_von.Font = font_Label
            ' Setting MinimumSize to the same value as Size stops later resizing from making the
            ' control smaller than this layout.
            .lbl_91_Name_von.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_Name_von.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_Name_von.TextAlign = ContentAlignment.MiddleLeft
            '
            .tx_91_Name_von.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_91_Name_von.BackColor = col_txt
            .tx_91_Name_von.BorderStyle = BorderStyle.FixedSingle
            .tx_91_Name_von.Font = font_Foretext
            .tx_91_Name_von.MinimumSize = New Size(int_txt2_Width, int_txt_Height)
            .tx_91_Name_von.Size = New Size(int_txt2_Width, int_txt_Height)
            '
            .lbl_91_Name_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .lbl_91_Name_bis.BackColor = col_lbl
            .lbl_91_Name_bis.BorderStyle = BorderStyle.FixedSingle
            .lbl_91_Name_bis.Font = font_Label
            .lbl_91_Name_bis.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_Name_bis.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_Name_bis.TextAlign = ContentAlignment.MiddleLeft
            '
            .tx_91_Name_bis.Location = New Point(int_Pos_x2 + int_lbl_Width, int_Pos_Y2)
            .tx_91_Name_bis.BackColor = col_txt
            .tx_91_Name_bis.BorderStyle = BorderStyle.FixedSingle
            .tx_91_Name_bis.Font = font_Foretext
            .tx_91_Name_bis.MinimumSize = New Size(int_txt2_Width, int_txt_Height)
            .tx_91_Name_bis.Size = New Size(int_txt2_Width, int_txt_Height)

            int_Zeil = 2
            Call PosDef_91()

            .lbl_91_Vorname_von.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_91_Vorname_von.BackColor = col_lbl
            .lbl_91_Vorname_von.BorderStyle = BorderStyle.FixedSingle
            .lbl_91_Vorname_von.Font = font_Label
            .lbl_91_Vorname_von.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_Vorname_von.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_Vorname_von.TextAlign = ContentAlignment.MiddleLeft
            '
            .tx_91_Vorname_von.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_91_Vorname_von.BackColor = col_txt
            .tx_91_Vorname_von.BorderStyle = BorderStyle.FixedSingle
            .tx_91_Vorname_von.Font = font_Foretext
            .tx_91_Vorname_von.MinimumSize = New Size(int_txt2_Width, int_txt_Height)
            .tx_91_Vorname_von.Size = New Size(int_txt2_Width, int_txt_Height)

            .lbl_91_Vorname_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .lbl_91_Vorname_bis.BackColor = col_lbl
            .lbl_91_Vorname_bis.BorderStyle = BorderStyle.FixedSingle
            .lbl_91_Vorname_bis.Font = font_Label
            .lbl_91_Vorname_bis.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_Vorname_bis.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_Vorname_bis.TextAlign = ContentAlignment.MiddleLeft
            '
            .tx_91_Vorname_bis.Location = New Point(int_Pos_x2 + int_lbl_Width, int_Pos_Y2)
            .tx_91_Vorname_bis.BackColor = col_txt
            .tx_91_Vorname_bis.BorderStyle = BorderStyle.FixedSingle
            .tx_91_Vorname_bis.Font = font_Foretext
            .tx_91_Vorname_bis.MinimumSize = New Size(int_txt2_Width, int_txt_Height)
            .tx_91_Vorname_bis.Size = New Size(int_txt2_Width, int_txt_Height)

            int_Zeil = 3
            Call PosDef_91()

            .lbl_91_GDat_von.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_91_GDat_von.BackColor = col_lbl
            .lbl_91_GDat_von.BorderStyle = BorderStyle.FixedSingle
            .lbl_91_GDat_von.Font = font_Label
            .lbl_91_GDat_von.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_GDat_von.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_GDat_von.TextAlign = ContentAlignment.MiddleLeft
            '
            .tx_91_GDat_von.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_91_GDat_von.BackColor = col_txt
            .tx_91_GDat_von.BorderStyle = BorderStyle.FixedSingle
            .tx_91_GDat_von.Font = font_Foretext
            ' This bordered box is only int_lbl_Width wide, narrower than the int_txt2_Width name
            ' boxes. It serves as the frame for the day, month and year part boxes placed next.
            .tx_91_GDat_von.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_91_GDat_von.Size = New Size(int_lbl_Width, int_txt_Height)
            '
            int_Pos_Y2 = int_Pos_y + 2
            ' The part boxes start 2 pixels right of and 2 pixels below the top-left corner of
            ' tx_91_GDat_von. int_Pos_x2 now acts as a running cursor across the strip. For
            ' example, with int_Pos_x 10 and int_lbl_Width 100, the cursor starts at 112.
            int_Pos_x2 = int_Pos_x + 2 + int_lbl_Width
            '
            .tx_91_GDat_TT_von.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_GDat_TT_von.BackColor = col_txt
            ' With no border on the part boxes, only the frame box behind them shows a border, so
            ' the TT, P1, MM, P2 and JJ boxes form a single framed date.
            .tx_91_GDat_TT_von.BorderStyle = BorderStyle.None
            .tx_91_GDat_TT_von.Font = font_Foretext
            .tx_91_GDat_TT_von.MinimumSize = New Size(int_DatTT_Width, int_Dat_Height)
            .tx_91_GDat_TT_von.Size = New Size(int_DatTT_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatTT_Width
            ' Before each part box, the cursor moves on by the width of the box before it, so the
            ' parts sit edge to edge. For example, if TT were 20 and P 6 wide and the start 112,
            ' P1 lands at 132, MM at 138, P2 at 138 + int_DatMM_Width, and so on.
            .tx_91_GDat_P1_von.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_GDat_P1_von.BackColor = col_txt
            .tx_91_GDat_P1_von.BorderStyle = BorderStyle.None
            .tx_91_GDat_P1_von.Font = font_Foretext
            .tx_91_GDat_P1_von.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .tx_91_GDat_P1_von.Size = New Size(int_DatP_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatP_Width
            .tx_91_GDat_MM_von.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_GDat_MM_von.BackColor = col_txt
            .tx_91_GDat_MM_von.BorderStyle = BorderStyle.None
            .tx_91_GDat_MM_von.Font = font_Foretext
            .tx_91_GDat_MM_von.MinimumSize = New Size(int_DatMM_Width, int_Dat_Height)
            .tx_91_GDat_MM_von.Size = New Size(int_DatMM_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatMM_Width
            .tx_91_GDat_P2_von.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_GDat_P2_von.BackColor = col_txt
            .tx_91_GDat_P2_von.BorderStyle = BorderStyle.None
            .tx_91_GDat_P2_von.Font = font_Foretext
            .tx_91_GDat_P2_von.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .tx_91_GDat_P2_von.Size = New Size(int_DatP_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatP_Width
            .tx_91_GDat_JJ_von.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_GDat_JJ_von.BackColor = col_txt
            .tx_91_GDat_JJ_von.BorderStyle = BorderStyle.None
            .tx_91_GDat_JJ_von.Font = font_Foretext
            .tx_91_GDat_JJ_von.MinimumSize = New Size(int_DatJJ_Width, int_Dat_Height)
            .tx_91_GDat_JJ_von.Size = New Size(int_DatJJ_Width, int_Dat_Height)

            ' This calls PosDef_91 again for the same row 3. The part-box strip has moved
            ' int_Pos_x2 and int_Pos_Y2, so without this reset the "bis" label would land after
            ' the JJ box and 2 pixels too low.
            int_Zeil = 3
            Call PosDef_91()

            .lbl_91_GDat_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .lbl_91_GDat_bis.BackColor = col_lbl
            .lbl_91_GDat_bis.BorderStyle = BorderStyle.FixedSingle
            .lbl_91_GDat_bis.Font = font_Label
            .lbl_91_GDat_bis.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_GDat_bis.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_GDat_bis.TextAlign = ContentAlignment.MiddleLeft
            '
            .tx_91_GDat_bis.Location = New Point(int_Pos_x2 + int_lbl_Width, int_Pos_Y2)
            .tx_91_GDat_bis.BackColor = col_txt
            .tx_91_GDat_bis.BorderStyle = BorderStyle.FixedSingle
            .tx_91_GDat_bis.Font = font_Foretext
            .tx_91_GDat_bis.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_91_GDat_bis.Size = New Size(int_lbl_Width, int_txt_Height)
            '

            int_Pos_Y2 = int_Pos_y + 2
            ' The cursor now starts from the right column: int_Pos_x2 + 2 + int_lbl_Width. This
            ' puts the "bis" part boxes 2 pixels inside tx_91_GDat_bis, which stands at int_Pos_x2
            ' + int_lbl_Width.
            int_Pos_x2 = int_Pos_x2 + 2 + int_lbl_Width
            '
            .tx_91_GDat_TT_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_GDat_TT_bis.BackColor = col_txt
            .tx_91_GDat_TT_bis.BorderStyle = BorderStyle.None
            .tx_91_GDat_TT_bis.Font = font_Foretext
            .tx_91_GDat_TT_bis.MinimumSize = New Size(int_DatTT_Width, int_Dat_Height)
            .tx_91_GDat_TT_bis.Size = New Size(int_DatTT_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatTT_Width
            .tx_91_GDat_P1_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_GDat_P1_bis.BackColor = col_txt
            .tx_91_GDat_P1_bis.BorderStyle = BorderStyle.None
            .tx_91_GDat_P1_bis.Font = font_Foretext
            .tx_91_GDat_P1_bis.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .tx_91_GDat_P1_bis.Size = New Size(int_DatP_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatP_Width
            .tx_91_GDat_MM_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_GDat_MM_bis.BackColor = col_txt
            .tx_91_GDat_MM_bis.BorderStyle = BorderStyle.None
            .tx_91_GDat_MM_bis.Font = font_Foretext
            .tx_91_GDat_MM_bis.MinimumSize = New Size(int_DatMM_Width, int_Dat_Height)
            .tx_91_GDat_MM_bis.Size = New Size(int_DatMM_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatMM_Width
            .tx_91_GDat_P2_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_GDat_P2_bis.BackColor = col_txt
            .tx_91_GDat_P2_bis.BorderStyle = BorderStyle.None
            .tx_91_GDat_P2_bis.Font = font_Foretext
            .tx_91_GDat_P2_bis.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .tx_91_GDat_P2_bis.Size = New Size(int_DatP_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatP_Width
            .tx_91_GDat_JJ_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_GDat_JJ_bis.BackColor = col_txt
            .tx_91_GDat_JJ_bis.BorderStyle = BorderStyle.None
            .tx_91_GDat_JJ_bis.Font = font_Foretext
            .tx_91_GDat_JJ_bis.MinimumSize = New Size(int_DatJJ_Width, int_Dat_Height)
            .tx_91_GDat_JJ_bis.Size = New Size(int_DatJJ_Width, int_Dat_Height)

            ' The PosDef_91 call for row 4 gives fresh left and right points, so the cursor moved
            ' by the date strip does not carry over into the place row.
            int_Zeil = 4
            Call PosDef_91()

            .lbl_91_GOrt_von.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_91_GOrt_von.BackColor = col_lbl
            .lbl_91_GOrt_von.BorderStyle = BorderStyle.FixedSingle
            .lbl_91_GOrt_von.Font = font_Label
            .lbl_91_GOrt_von.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_GOrt_von.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_GOrt_von.TextAlign = ContentAlignment.MiddleLeft
            '
            .tx_91_GOrt_von.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_91_GOrt_von.BackColor = col_txt
            .tx_91_GOrt_von.BorderStyle = BorderStyle.FixedSingle
            .tx_91_GOrt_von.Font = font_Foretext
            .tx_91_GOrt_von.MinimumSize = New Size(int_txt2_Width, int_txt_Height)
            .tx_91_GOrt_von.Size = New Size(int_txt2_Width, int_txt_Height)
            '
            .lbl_91_GOrt_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .lbl_91_GOrt_bis.BackColor = col_lbl
            .lbl_91_GOrt_bis.BorderStyle = BorderStyle.FixedSingle
            .lbl_91_GOrt_bis.Font = font_Label
            .lbl_91_GOrt_bis.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_GOrt_bis.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_GOrt_bis.TextAlign = ContentAlignment.MiddleLeft
            '
            .tx_91_GOrt_bis.Location = New Point(int_Pos_x2 + int_lbl_Width, int_Pos_Y2)
            .tx_91_GOrt_bis.BackColor = col_txt
            .tx_91_GOrt_bis.BorderStyle = BorderStyle.FixedSingle
            .tx_91_GOrt_bis.Font = font_Foretext
            .tx_91_GOrt_bis.MinimumSize = New Size(int_txt2_Width, int_txt_Height)
            .tx_91_GOrt_bis.Size = New Size(int_txt2_Width, int_txt_Height)

            int_Zeil = 5
            Call PosDef_91()

            .lbl_91_SDat_von.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_91_SDat_von.BackColor = col_lbl
            .lbl_91_SDat_von.BorderStyle = BorderStyle.FixedSingle
            .lbl_91_SDat_von.Font = font_Label
            .lbl_91_SDat_von.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_SDat_von.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_SDat_von.TextAlign = ContentAlignment.MiddleLeft
            '
            .tx_91_SDat_von.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_91_SDat_von.BackColor = col_txt
            .tx_91_SDat_von.BorderStyle = BorderStyle.FixedSingle
            .tx_91_SDat_von.Font = font_Foretext
            .tx_91_SDat_von.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_91_SDat_von.Size = New Size(int_lbl_Width, int_txt_Height)

            ' This first "bis" placement uses the right point from the row 5 PosDef_91 call. The
            ' part-box strip that follows moves int_Pos_x2 again.
            .lbl_91_SDat_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .lbl_91_SDat_bis.BackColor = col_lbl
            .lbl_91_SDat_bis.BorderStyle = BorderStyle.FixedSingle
            .lbl_91_SDat_bis.Font = font_Label
            .lbl_91_SDat_bis.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_SDat_bis.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_SDat_bis.TextAlign = ContentAlignment.MiddleLeft
            '
            .tx_91_SDat_bis.Location = New Point(int_Pos_x2 + int_lbl_Width, int_Pos_Y2)
            .tx_91_SDat_bis.BackColor = col_txt
            .tx_91_SDat_bis.BorderStyle = BorderStyle.FixedSingle
            .tx_91_SDat_bis.Font = font_Foretext
            .tx_91_SDat_bis.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_91_SDat_bis.Size = New Size(int_lbl_Width, int_txt_Height)

            ' These are the same offsets as in row 3: the "von" part boxes begin 2 pixels inside
            ' tx_91_SDat_von, measured from the row's left point.
            int_Pos_Y2 = int_Pos_y + 2
            int_Pos_x2 = int_Pos_x + 2 + int_lbl_Width
            '
            .tx_91_SDat_TT_von.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_SDat_TT_von.BackColor = col_txt
            .tx_91_SDat_TT_von.BorderStyle = BorderStyle.None
            .tx_91_SDat_TT_von.Font = font_Foretext
            .tx_91_SDat_TT_von.MinimumSize = New Size(int_DatTT_Width, int_Dat_Height)
            .tx_91_SDat_TT_von.Size = New Size(int_DatTT_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatTT_Width
            ' As in row 3, int_Pos_x2 moves on by the width of the previous part box before each
            ' placement.
            .tx_91_SDat_P1_von.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_SDat_P1_von.BackColor = col_txt
            .tx_91_SDat_P1_von.BorderStyle = BorderStyle.None
            .tx_91_SDat_P1_von.Font = font_Foretext
            .tx_91_SDat_P1_von.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .tx_91_SDat_P1_von.Size = New Size(int_DatP_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatP_Width
            .tx_91_SDat_MM_von.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_SDat_MM_von.BackColor = col_txt
            .tx_91_SDat_MM_von.BorderStyle = BorderStyle.None
            .tx_91_SDat_MM_von.Font = font_Foretext
            .tx_91_SDat_MM_von.MinimumSize = New Size(int_DatMM_Width, int_Dat_Height)
            .tx_91_SDat_MM_von.Size = New Size(int_DatMM_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatMM_Width
            .tx_91_SDat_P2_von.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_SDat_P2_von.BackColor = col_txt
            .tx_91_SDat_P2_von.BorderStyle = BorderStyle.None
            .tx_91_SDat_P2_von.Font = font_Foretext
            .tx_91_SDat_P2_von.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .tx_91_SDat_P2_von.Size = New Size(int_DatP_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatP_Width
            .tx_91_SDat_JJ_von.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_SDat_JJ_von.BackColor = col_txt
            .tx_91_SDat_JJ_von.BorderStyle = BorderStyle.None
            .tx_91_SDat_JJ_von.Font = font_Foretext
            .tx_91_SDat_JJ_von.MinimumSize = New Size(int_DatJJ_Width, int_Dat_Height)
            .tx_91_SDat_JJ_von.Size = New Size(int_DatJJ_Width, int_Dat_Height)

            ' Row 5 is set up again, which restores int_Pos_x2 and int_Pos_Y2 to the right-column
            ' point that the part boxes had moved on from.
            int_Zeil = 5
            Call PosDef_91()

            .lbl_91_SDat_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .lbl_91_SDat_bis.BackColor = col_lbl
            .lbl_91_SDat_bis.BorderStyle = BorderStyle.FixedSingle
            .lbl_91_SDat_bis.Font = font_Label
            .lbl_91_SDat_bis.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_SDat_bis.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_SDat_bis.TextAlign = ContentAlignment.MiddleLeft
            '
            .tx_91_SDat_bis.Location = New Point(int_Pos_x2 + int_lbl_Width, int_Pos_Y2)
            .tx_91_SDat_bis.BackColor = col_txt
            .tx_91_SDat_bis.BorderStyle = BorderStyle.FixedSingle
            .tx_91_SDat_bis.Font = font_Foretext
            .tx_91_SDat_bis.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_91_SDat_bis.Size = New Size(int_lbl_Width, int_txt_Height)
            '

            int_Pos_Y2 = int_Pos_y + 2
            ' The "bis" part boxes start 2 pixels inside tx_91_SDat_bis, counted from the
            ' right-column x that was just restored.
            int_Pos_x2 = int_Pos_x2 + 2 + int_lbl_Width
            '
            .tx_91_SDat_TT_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_SDat_TT_bis.BackColor = col_txt
            .tx_91_SDat_TT_bis.BorderStyle = BorderStyle.None
            .tx_91_SDat_TT_bis.Font = font_Foretext
            .tx_91_SDat_TT_bis.MinimumSize = New Size(int_DatTT_Width, int_Dat_Height)
            .tx_91_SDat_TT_bis.Size = New Size(int_DatTT_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatTT_Width
            .tx_91_SDat_P1_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_SDat_P1_bis.BackColor = col_txt
            .tx_91_SDat_P1_bis.BorderStyle = BorderStyle.None
            .tx_91_SDat_P1_bis.Font = font_Foretext
            .tx_91_SDat_P1_bis.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .tx_91_SDat_P1_bis.Size = New Size(int_DatP_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatP_Width
            .tx_91_SDat_MM_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_SDat_MM_bis.BackColor = col_txt
            .tx_91_SDat_MM_bis.BorderStyle = BorderStyle.None
            .tx_91_SDat_MM_bis.Font = font_Foretext
            .tx_91_SDat_MM_bis.MinimumSize = New Size(int_DatMM_Width, int_Dat_Height)
            .tx_91_SDat_MM_bis.Size = New Size(int_DatMM_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatMM_Width
            .tx_91_SDat_P2_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_SDat_P2_bis.BackColor = col_txt
            .tx_91_SDat_P2_bis.BorderStyle = BorderStyle.None
            .tx_91_SDat_P2_bis.Font = font_Foretext
            .tx_91_SDat_P2_bis.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .tx_91_SDat_P2_bis.Size = New Size(int_DatP_Width, int_Dat_Height)
            '
            int_Pos_x2 = int_Pos_x2 + int_DatP_Width
            .tx_91_SDat_JJ_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .tx_91_SDat_JJ_bis.BackColor = col_txt
            .tx_91_SDat_JJ_bis.BorderStyle = BorderStyle.None
            .tx_91_SDat_JJ_bis.Font = font_Foretext
            .tx_91_SDat_JJ_bis.MinimumSize = New Size(int_DatJJ_Width, int_Dat_Height)
            .tx_91_SDat_JJ_bis.Size = New Size(int_DatJJ_Width, int_Dat_Height)

            int_Zeil = 6
            Call PosDef_91()

            .lbl_91_SOrt_von.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_91_SOrt_von.BackColor = col_lbl
            .lbl_91_SOrt_von.BorderStyle = BorderStyle.FixedSingle
            .lbl_91_SOrt_von.Font = font_Label
            .lbl_91_SOrt_von.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_SOrt_von.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_SOrt_von.TextAlign = ContentAlignment.MiddleLeft
            '
            .tx_91_SOrt_von.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_91_SOrt_von.BackColor = col_txt
            .tx_91_SOrt_von.BorderStyle = BorderStyle.FixedSingle
            .tx_91_SOrt_von.Font = font_Foretext
            .tx_91_SOrt_von.MinimumSize = New Size(int_txt2_Width, int_txt_Height)
            .tx_91_SOrt_von.Size = New Size(int_txt2_Width, int_txt_Height)
            '
            .lbl_91_SOrt_bis.Location = New Point(int_Pos_x2, int_Pos_Y2)
            .lbl_91_SOrt_bis.BackColor = col_lbl
            .lbl_91_SOrt_bis.BorderStyle = BorderStyle.FixedSingle
            .lbl_91_SOrt_bis.Font = font_Label
            .lbl_91_SOrt_bis.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_SOrt_bis.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_SOrt_bis.TextAlign = ContentAlignment.MiddleLeft
            '
            .tx_91_SOrt_bis.Location = New Point(int_Pos_x2 + int_lbl_Width, int_Pos_Y2)
            .tx_91_SOrt_bis.BackColor = col_txt
            .tx_91_SOrt_bis.BorderStyle = BorderStyle.FixedSingle
            .tx_91_SOrt_bis.Font = font_Foretext
            .tx_91_SOrt_bis.MinimumSize = New Size(int_txt2_Width, int_txt_Height)
            .tx_91_SOrt_bis.Size = New Size(int_txt2_Width, int_txt_Height)

            int_Zeil = 7
            Call PosDef_91()

            ' Row 7 has only a left pair, so the right point that PosDef_91 computed is not used
            ' here.
            .lbl_91_Geschl.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_91_Geschl.BackColor = col_lbl
            .lbl_91_Geschl.BorderStyle = BorderStyle.FixedSingle
            .lbl_91_Geschl.Font = font_Label
            .lbl_91_Geschl.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_Geschl.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_91_Geschl.TextAlign = ContentAlignment.MiddleLeft
            '
            .tx_91_Geschlecht.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_91_Geschlecht.BackColor = col_txt
            .tx_91_Geschlecht.BorderStyle = BorderStyle.FixedSingle
            .tx_91_Geschlecht.Font = font_Foretext
            .tx_91_Geschlecht.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_91_Geschlecht.Size = New Size(int_lbl_Width, int_txt_Height)

            ' Row 8 is skipped, which leaves one empty row as a gap above the buttons. With int_y
            ' 20, the buttons sit at y = 180.
            int_Zeil = 9
            Call PosDef_91()

            ' Each button is int_lbl_Height * 4 wide, except Sort, which is six times
            ' int_lbl_Height. Button k starts at int_Pos_x + k * int_lbl_Width, so they step
            ' across the form one label width apart.
            .bt_91_Go.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_91_Go.BackColor = col_txt
            .bt_91_Go.MinimumSize = New Size(int_lbl_Height * 4, int_lbl_Height)
            .bt_91_Go.Size = New Size(int_lbl_Height * 4, int_lbl_Height)
            .bt_91_Go.TextAlign = ContentAlignment.MiddleCenter
            ' In Windows Forms, Focus only succeeds when the control can take focus at that
            ' moment. Otherwise it returns False and leaves the focus where it was.
            .bt_91_Go.Focus()
            '
            .bt_91_Cancel.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .bt_91_Cancel.BackColor = col_txt
            .bt_91_Cancel.MinimumSize = New Size(int_lbl_Height * 4, int_lbl_Height)
            .bt_91_Cancel.Size = New Size(int_lbl_Height * 4, int_lbl_Height)
            .bt_91_Cancel.TextAlign = ContentAlignment.MiddleCenter
            '
            .bt_91_Print.Location = New Point(int_Pos_x + int_lbl_Width * 2, int_Pos_y)
            .bt_91_Print.BackColor = col_txt
            .bt_91_Print.MinimumSize = New Size(int_lbl_Height * 4, int_lbl_Height)
            .bt_91_Print.Size = New Size(int_lbl_Height * 4, int_lbl_Height)
            .bt_91_Print.TextAlign = ContentAlignment.MiddleCenter
            '
            .bt_91_Neu.Location = New Point(int_Pos_x + int_lbl_Width * 3, int_Pos_y)
            .bt_91_Neu.BackColor = col_txt
            .bt_91_Neu.MinimumSize = New Size(int_lbl_Height * 4, int_lbl_Height)
            .bt_91_Neu.Size = New Size(int_lbl_Height * 4, int_lbl_Height)
            .bt_91_Neu.TextAlign = ContentAlignment.MiddleCenter
            ' The button is hidden first so that a later call hides it again once int_Merk_STyp is
            ' 1 or lower. It is shown only for values above 1.
            .bt_91_Neu.Visible = False
            If int_Merk_STyp > 1 Then
                .bt_91_Neu.Visible = True
            End If
            '--> SORTIEREN
            .bt_91_Sort.Location = New Point(int_Pos_x + int_lbl_Width * 4, int_Pos_y)
            .bt_91_Sort.BackColor = col_txt
            .bt_91_Sort.MinimumSize = New Size(int_lbl_Height * 6, int_lbl_Height)
            .bt_91_Sort.Size = New Size(int_lbl_Height * 6, int_lbl_Height)
            .bt_91_Sort.TextAlign = ContentAlignment.MiddleCenter
            .bt_91_Sort.Visible = False
            ' Sort follows the same rule as Neu: it is visible only when int_Merk_STyp is above 1.
            If int_Merk_STyp > 1 Then .bt_91_Sort.Visible = True
            '
            '--> DataGrid
            int_Pos_x = 10
            ' The grid's point overwrites the shared int_Pos_x and int_Pos_y. Taking off the 10 at
            ' the Location line puts the grid's top at int_gbx91_Height + 30. For example, a group
            ' box height of 200 gives a grid top of 230.
            int_Pos_y = int_gbx91_Height + 40

            .dgv_91_Tab.Visible = True
            ' With AllowUserToAddRows turned off, the grid shows no empty row for new entries at
            ' its bottom.
            .dgv_91_Tab.AllowUserToAddRows = False
            .dgv_91_Tab.Location = New Point(int_Pos_x, int_Pos_y - 10)
            .dgv_91_Tab.BackColor = Color.AntiqueWhite
            .dgv_91_Tab.BorderStyle = BorderStyle.FixedSingle
            .dgv_91_Tab.Font = font_Liste
            .dgv_91_Tab.MinimumSize = New Size(int_Grid_W, int_Grid_H)
            .dgv_91_Tab.Size = New Size(int_Grid_W, int_Grid_H)
            ' A click selects the whole row, not a single cell.
            .dgv_91_Tab.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .dgv_91_Tab.RowHeadersVisible = False 'Makiert die aktuelle zeile mit dem Pfeil ›
            .dgv_91_Tab.RowsDefaultCellStyle.BackColor = Color.Beige
            ' The selection colours match the normal row colours, so a selected row looks the same
            ' as any other. RowTemplate styles apply to rows created from the template after this
            ' point.
            .dgv_91_Tab.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
            .dgv_91_Tab.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_91_Tab.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_91_Tab.RowsDefaultCellStyle.ForeColor = Color.Black
            ' Columns 0 to 7 must exist, or the indexer throws ArgumentOutOfRangeException. In VB,
            ' "/" divides in floating point, and the result is rounded to the nearest Integer,
            ' with ties going to the even number. For example, a width of 1000 gives 50, and 950
            ' gives 9.5 * 5 = 47.5, which rounds to 48. The eight shares add up to 96 percent, so
            ' about 4 percent of the width stays free.
            .dgv_91_Tab.Columns(0).Width = int_Grid_W / 100 * 5 'Einzelheit
            .dgv_91_Tab.Columns(1).Width = int_Grid_W / 100 * 15 'Nachname
            .dgv_91_Tab.Columns(2).Width = int_Grid_W / 100 * 15 'Vorname
            .dgv_91_Tab.Columns(3).Width = int_Grid_W / 100 * 15 'GeburtOrt
            .dgv_91_Tab.Columns(4).Width = int_Grid_W / 100 * 8 'GeburtDat
            .dgv_91_Tab.Columns(5).Width = int_Grid_W / 100 * 15 'SterbeOrt
            .dgv_91_Tab.Columns(6).Width = int_Grid_W / 100 * 8 'SterbeDat
            .dgv_91_Tab.Columns(7).Width = int_Grid_W / 100 * 15 'Beruf

        End With

    End Sub

    ''' <summary>
    ''' Turns the row number in int_Zeil into the two start points for that row. It reads int_x,
    ''' int_y, int_Zeil, int_lbl_Width and int_txt2_Width, and it writes int_Pos_x, int_Pos_y,
    ''' int_Pos_x2 and int_Pos_Y2, discarding whatever values they held. Row 0 gives y = 0, and
    ''' nothing limits the range of int_Zeil.
    ''' </summary>
    Public Shared Sub PosDef_91()
        int_Pos_x = int_x
        int_Pos_y = int_Zeil * int_y
        ' The right column begins 50 pixels after the end of a left textbox that is int_txt2_Width
        ' wide, so the "bis" label always starts clear of the widest "von" box.
        int_Pos_x2 = int_Pos_x + int_lbl_Width + int_txt2_Width + 50
        int_Pos_Y2 = int_Pos_y
    End Sub

End Class
