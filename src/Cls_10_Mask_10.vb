' Positions and styles a fixed stack of rows on the GalvaTor form, each row a label, an input
' control and usually one or two square buttons. A single shared method walks the rows from top to
' bottom. For each row it stores a row number in the shared field int_Zeil, calls PosDef, and then
' reads the shared coordinates int_Pos_x and int_Pos_y to place that row's controls. Offsets
' within a row are sums of shared width and height fields, so changing one of those widths shifts
' every control to its right. Nothing is returned. The lasting effects are the control properties
' set here and the visibility of bt_00_Neu.
Imports GalvaTor.Cls_00_Def
Imports GalvaTor.Cls_04_Util

''' <summary>
''' Holds no instance state: its one method is Shared, so it is called on the class without creating
''' an object, and it works only on shared fields and on controls reached through GalvaTor.
''' </summary>
Class Cls_10_Mask_10
    ''' <summary>
    ''' The shared colours, fonts, size fields and autocomplete collections must already hold their
    ''' values when this runs, because each property is read from them at call time. Later changes
    ''' to those fields do not restyle the controls until this method runs again.
    ''' </summary>
    Public Shared Sub Mask_Pos_10()

        ' int_y and int_x are assigned before the first PosDef call, so any code that reads these
        ' shared fields during that call sees 20 and 10. This method itself never reads them
        ' again.
        int_y = 20
        int_x = 10

        ' Nothing is created or added to a form here; every control named below must already exist
        ' under GalvaTor, or the first access to a missing one raises a NullReferenceException and
        ' leaves the rest of the layout unset.
        With GalvaTor
            ' Painted first so that the area behind the rows shows col_Back wherever no control
            ' covers it.
            .Tab_Grund.BackColor = col_Back

            ' Pattern for most rows below. PosDef takes no arguments, so the only per-row value
            ' this method changes before calling it is int_Zeil, which must therefore be assigned
            ' first. The label sits at int_Pos_x, the text box starts where the label ends, and
            ' the button starts where the text box ends. With, say, int_Pos_x = 10, int_lbl_Width
            ' = 120 and int_txt_Width = 300, the three controls start at x = 10, 130 and 430, all
            ' at the same int_Pos_y.
            int_Zeil = 1
            PosDef()
            .lbl_10_Name.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_Name.BackColor = col_lbl
            .lbl_10_Name.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_Name.Font = font_Label
            ' MinimumSize is given the same value as Size, so later sizing, such as AutoSize on a
            ' label, may still grow the control but cannot shrink it below this box. That keeps
            ' the row's columns aligned.
            .lbl_10_Name.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_Name.Size = New Size(int_lbl_Width, int_lbl_Height)
            .tx_10_Name.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            ' Input boxes take col_txt as background, col_Pers as text colour and
            ' font_Foretext_Bold, while labels take col_lbl and font_Label. The two kinds of
            ' control are therefore styled from separate shared fields and can be changed
            ' independently.
            .tx_10_Name.BackColor = col_txt
            .tx_10_Name.ForeColor = col_Pers
            ' SuggestAppend with CustomSource offers and inline-completes entries only from the
            ' assigned collection; if that collection is empty, typing produces no suggestions.
            ' scA_Nam1 serves the Name, GebName, NameZ and SpitzN boxes.
            .tx_10_Name.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .tx_10_Name.AutoCompleteSource = AutoCompleteSource.CustomSource
            .tx_10_Name.AutoCompleteCustomSource = scA_Nam1
            .tx_10_Name.BorderStyle = BorderStyle.FixedSingle
            .tx_10_Name.Font = font_Foretext_Bold
            .tx_10_Name.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_10_Name.Size = New Size(int_txt_Width, int_txt_Height)
            ' The button's x is the right edge of the text box, int_Pos_x + int_lbl_Width +
            ' int_txt_Width. Both sides are int_lbl_Height, so it is a square exactly as tall as
            ' the row's label.
            .bt_10_01_Name.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_10_01_Name.BackColor = col_info1
            .bt_10_01_Name.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_01_Name.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_01_Name.TextAlign = ContentAlignment.MiddleLeft

            ' Rows 2 and 3 repeat row 1's offsets, sizes and autocomplete source exactly, so a
            ' change to the shared widths moves all three rows identically.
            int_Zeil = 2
            PosDef()
            .lbl_10_GebName.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_GebName.BackColor = col_lbl
            .lbl_10_GebName.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_GebName.Font = font_Label
            .lbl_10_GebName.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_GebName.Size = New Size(int_lbl_Width, int_lbl_Height)
            .tx_10_GebName.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_10_GebName.BackColor = col_txt
            .tx_10_GebName.ForeColor = col_Pers
            .tx_10_GebName.BorderStyle = BorderStyle.FixedSingle
            .tx_10_GebName.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .tx_10_GebName.AutoCompleteSource = AutoCompleteSource.CustomSource
            .tx_10_GebName.AutoCompleteCustomSource = scA_Nam1
            .tx_10_GebName.Font = font_Foretext_Bold
            .tx_10_GebName.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_10_GebName.Size = New Size(int_txt_Width, int_txt_Height)
            .bt_10_02_GebName.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_10_02_GebName.BackColor = col_info1
            .bt_10_02_GebName.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_02_GebName.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_02_GebName.TextAlign = ContentAlignment.MiddleLeft

            int_Zeil = 3
            PosDef()
            .lbl_10_NameZ.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_NameZ.BackColor = col_lbl
            .lbl_10_NameZ.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_NameZ.Font = font_Label
            .lbl_10_NameZ.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_NameZ.Size = New Size(int_lbl_Width, int_lbl_Height)
            .tx_10_NameZ.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_10_NameZ.BackColor = col_txt
            .tx_10_NameZ.ForeColor = col_Pers
            .tx_10_NameZ.BorderStyle = BorderStyle.FixedSingle
            .tx_10_NameZ.Font = font_Foretext_Bold
            .tx_10_NameZ.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .tx_10_NameZ.AutoCompleteSource = AutoCompleteSource.CustomSource
            .tx_10_NameZ.AutoCompleteCustomSource = scA_Nam1
            .tx_10_NameZ.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_10_NameZ.Size = New Size(int_txt_Width, int_txt_Height)
            .bt_10_03_NameZ.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_10_03_NameZ.BackColor = col_info1
            .bt_10_03_NameZ.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_03_NameZ.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_03_NameZ.TextAlign = ContentAlignment.MiddleLeft

            ' Rows 4 and 5 keep the same geometry as rows 1 to 3 but draw suggestions from
            ' scA_Nam2 instead of scA_Nam1.
            int_Zeil = 4
            PosDef()
            .lbl_10_Vorname.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_Vorname.BackColor = col_lbl
            .lbl_10_Vorname.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_Vorname.Font = font_Label
            .lbl_10_Vorname.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_Vorname.Size = New Size(int_lbl_Width, int_lbl_Height)
            .tx_10_Vorname.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_10_Vorname.BackColor = col_txt
            .tx_10_Vorname.ForeColor = col_Pers
            .tx_10_Vorname.BorderStyle = BorderStyle.FixedSingle
            .tx_10_Vorname.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .tx_10_Vorname.AutoCompleteSource = AutoCompleteSource.CustomSource
            .tx_10_Vorname.AutoCompleteCustomSource = scA_Nam2
            .tx_10_Vorname.Font = font_Foretext_Bold
            .tx_10_Vorname.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_10_Vorname.Size = New Size(int_txt_Width, int_txt_Height)
            .bt_10_04_Vorname.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_10_04_Vorname.BackColor = col_info1
            .bt_10_04_Vorname.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_04_Vorname.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_04_Vorname.TextAlign = ContentAlignment.MiddleLeft

            int_Zeil = 5
            PosDef()
            .lbl_10_Rufname.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_Rufname.BackColor = col_lbl
            .lbl_10_Rufname.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_Rufname.Font = font_Label
            .lbl_10_Rufname.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_Rufname.Size = New Size(int_lbl_Width, int_lbl_Height)
            .tx_10_Rufname.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_10_Rufname.BackColor = col_txt
            .tx_10_Rufname.ForeColor = col_Pers
            .tx_10_Rufname.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .tx_10_Rufname.AutoCompleteSource = AutoCompleteSource.CustomSource
            .tx_10_Rufname.AutoCompleteCustomSource = scA_Nam2
            .tx_10_Rufname.BorderStyle = BorderStyle.FixedSingle
            .tx_10_Rufname.Font = font_Foretext_Bold
            .tx_10_Rufname.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_10_Rufname.Size = New Size(int_txt_Width, int_txt_Height)
            .bt_10_05_Rufname.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_10_05_Rufname.BackColor = col_info1
            .bt_10_05_Rufname.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_05_Rufname.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_05_Rufname.TextAlign = ContentAlignment.MiddleLeft

            ' Row 6 returns to scA_Nam1. Row number 7 is never assigned, so the numbering skips a
            ' slot before the next group. Numbers 10, 13 and 18 are skipped the same way further
            ' down.
            int_Zeil = 6
            PosDef()
            .lbl_10_SpitzN.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_SpitzN.BackColor = col_lbl
            .lbl_10_SpitzN.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_SpitzN.Font = font_Label
            .lbl_10_SpitzN.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_SpitzN.Size = New Size(int_lbl_Width, int_lbl_Height)
            .tx_10_SpitzN.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_10_SpitzN.BackColor = col_txt
            .tx_10_SpitzN.ForeColor = col_Pers
            .tx_10_SpitzN.BorderStyle = BorderStyle.FixedSingle
            .tx_10_SpitzN.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .tx_10_SpitzN.AutoCompleteSource = AutoCompleteSource.CustomSource
            .tx_10_SpitzN.AutoCompleteCustomSource = scA_Nam1
            .tx_10_SpitzN.Font = font_Foretext_Bold
            .tx_10_SpitzN.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_10_SpitzN.Size = New Size(int_txt_Width, int_txt_Height)
            .bt_10_06_Spitzn.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_10_06_Spitzn.BackColor = col_info1
            .bt_10_06_Spitzn.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_06_Spitzn.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_06_Spitzn.TextAlign = ContentAlignment.MiddleLeft

            ' Row 8 has the usual label, text box and button columns but no AutoComplete settings,
            ' so its box offers no suggestions while typing.
            int_Zeil = 8
            PosDef()
            .lbl_10_Titel.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_Titel.BackColor = col_lbl
            .lbl_10_Titel.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_Titel.Font = font_Label
            .lbl_10_Titel.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_Titel.Size = New Size(int_lbl_Width, int_lbl_Height)
            .tx_10_Titel.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_10_Titel.BackColor = col_txt
            .tx_10_Titel.ForeColor = col_Pers
            .tx_10_Titel.BorderStyle = BorderStyle.FixedSingle
            .tx_10_Titel.Font = font_Foretext_Bold
            .tx_10_Titel.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_10_Titel.Size = New Size(int_txt_Width, int_txt_Height)
            .bt_10_07_Titel.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_10_07_Titel.BackColor = col_info1
            .bt_10_07_Titel.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_07_Titel.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_07_Titel.TextAlign = ContentAlignment.MiddleLeft

            ' Row 9 has no button, and its text box is only int_lbl_Width wide instead of
            ' int_txt_Width. It therefore ends at int_Pos_x + 2 * int_lbl_Width; with the sample
            ' widths above, that is x = 250 rather than 430.
            int_Zeil = 9
            PosDef()
            .lbl_10_Geschl.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_Geschl.BackColor = col_lbl
            .lbl_10_Geschl.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_Geschl.Font = font_Label
            .lbl_10_Geschl.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_Geschl.Size = New Size(int_lbl_Width, int_lbl_Height)
            .tx_10_Geschl.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_10_Geschl.BackColor = col_txt
            .tx_10_Geschl.ForeColor = col_Pers
            .tx_10_Geschl.BorderStyle = BorderStyle.FixedSingle
            .tx_10_Geschl.Font = font_Foretext_Bold
            .tx_10_Geschl.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_10_Geschl.Size = New Size(int_lbl_Width, int_txt_Height)

            ' Rows 11 and 12 use the same narrow int_lbl_Width box as row 9, without autocomplete.
            ' Their button sits directly after that box instead of in the button column of rows 1
            ' to 8.
            int_Zeil = 11
            PosDef()
            .lbl_10_Vater.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_Vater.BackColor = col_lbl
            .lbl_10_Vater.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_Vater.Font = font_Label
            .lbl_10_Vater.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_Vater.Size = New Size(int_lbl_Width, int_lbl_Height)
            .tx_10_Vater.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_10_Vater.BackColor = col_txt
            .tx_10_Vater.ForeColor = col_Pers
            .tx_10_Vater.BorderStyle = BorderStyle.FixedSingle
            .tx_10_Vater.Font = font_Foretext_Bold
            .tx_10_Vater.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_10_Vater.Size = New Size(int_lbl_Width, int_txt_Height)
            ' int_lbl_Width * 2 equals label width plus box width only because the box above is
            ' int_lbl_Width wide. If that box width changes, this offset must change with it, or
            ' the button will overlap the box or leave a gap. With the sample widths the button
            ' starts at 250.
            .bt_10_Vater.Location = New Point(int_Pos_x + int_lbl_Width * 2, int_Pos_y)
            .bt_10_Vater.BackColor = col_info1
            .bt_10_Vater.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_Vater.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_Vater.TextAlign = ContentAlignment.MiddleLeft

            ' Row 12 repeats row 11's narrow box and adjacent button, so both buttons line up
            ' vertically at int_Pos_x + 2 * int_lbl_Width.
            int_Zeil = 12
            PosDef()
            .lbl_10_Mutter.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_Mutter.BackColor = col_lbl
            .lbl_10_Mutter.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_Mutter.Font = font_Label
            .lbl_10_Mutter.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_Mutter.Size = New Size(int_lbl_Width, int_lbl_Height)
            .tx_10_Mutter.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_10_Mutter.BackColor = col_txt
            .tx_10_Mutter.ForeColor = col_Pers
            .tx_10_Mutter.BorderStyle = BorderStyle.FixedSingle
            .tx_10_Mutter.Font = font_Foretext_Bold
            .tx_10_Mutter.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_10_Mutter.Size = New Size(int_lbl_Width, int_txt_Height)
            .bt_10_Mutter.Location = New Point(int_Pos_x + int_lbl_Width * 2, int_Pos_y)
            .bt_10_Mutter.BackColor = col_info1
            .bt_10_Mutter.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_Mutter.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_Mutter.TextAlign = ContentAlignment.MiddleLeft

            ' This row is laid out with a running cursor: after each control, int_Pos_x is
            ' increased by that control's width, so each control starts exactly where the previous
            ' one ends. Because int_Pos_x itself is overwritten, row 15 reads int_Pos_x straight
            ' after PosDef and so relies on PosDef assigning it again. Otherwise row 15 would
            ' begin at this row's last button.
            int_Zeil = 14
            PosDef()
            .lbl_10_GDat.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_GDat.BackColor = col_lbl
            .lbl_10_GDat.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_GDat.Font = font_Label
            .lbl_10_GDat.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_GDat.Size = New Size(int_lbl_Width, int_lbl_Height)
            ' Worked example with int_Pos_x = 10, int_lbl_Width = 120, int_DatTT_Width = 30,
            ' int_DatP_Width = 10, int_DatMM_Width = 30 and int_DatJJ_Width = 50. The day box
            ' starts at 130, the first separator at 160, the month box at 170, the second
            ' separator at 200, the year box at 210, lbl_10_GDat_Art at 260, the combo box at 380
            ' and the button at 500.
            int_Pos_x = int_Pos_x + int_lbl_Width
            .tx_10_GDat_TT.Location = New Point(int_Pos_x, int_Pos_y)
            .tx_10_GDat_TT.BackColor = col_txt
            .tx_10_GDat_TT.ForeColor = col_Pers
            .tx_10_GDat_TT.BorderStyle = BorderStyle.FixedSingle
            .tx_10_GDat_TT.Font = font_Foretext_Bold
            ' The three date-part boxes and the two separator labels use int_Dat_Height rather
            ' than int_txt_Height or int_lbl_Height, so their height can differ from the row's
            ' first label and from the combo box.
            .tx_10_GDat_TT.MinimumSize = New Size(int_DatTT_Width, int_Dat_Height)
            .tx_10_GDat_TT.Size = New Size(int_DatTT_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatTT_Width
            ' lbl_10_GDat_P1 and lbl_10_GDat_P2 are narrow int_DatP_Width labels placed between
            ' the day, month and year boxes. They take the label colour and font, not the input
            ' colours.
            .lbl_10_GDat_P1.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_GDat_P1.BackColor = col_lbl
            .lbl_10_GDat_P1.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_GDat_P1.Font = font_Label
            .lbl_10_GDat_P1.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .lbl_10_GDat_P1.Size = New Size(int_DatP_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatP_Width
            .tx_10_GDat_MM.Location = New Point(int_Pos_x, int_Pos_y)
            .tx_10_GDat_MM.BackColor = col_txt
            .tx_10_GDat_MM.ForeColor = col_Pers
            .tx_10_GDat_MM.BorderStyle = BorderStyle.FixedSingle
            .tx_10_GDat_MM.Font = font_Foretext_Bold
            .tx_10_GDat_MM.MinimumSize = New Size(int_DatMM_Width, int_Dat_Height)
            .tx_10_GDat_MM.Size = New Size(int_DatMM_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatMM_Width
            .lbl_10_GDat_P2.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_GDat_P2.BackColor = col_lbl
            .lbl_10_GDat_P2.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_GDat_P2.Font = font_Label
            .lbl_10_GDat_P2.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .lbl_10_GDat_P2.Size = New Size(int_DatP_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatP_Width
            .tx_10_GDat_JJ.Location = New Point(int_Pos_x, int_Pos_y)
            .tx_10_GDat_JJ.BackColor = col_txt
            .tx_10_GDat_JJ.ForeColor = col_Pers
            .tx_10_GDat_JJ.BorderStyle = BorderStyle.FixedSingle
            .tx_10_GDat_JJ.Font = font_Foretext_Bold
            .tx_10_GDat_JJ.MinimumSize = New Size(int_DatJJ_Width, int_Dat_Height)
            .tx_10_GDat_JJ.Size = New Size(int_DatJJ_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatJJ_Width
            .lbl_10_GDat_Art.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_GDat_Art.BackColor = col_lbl
            .lbl_10_GDat_Art.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_GDat_Art.Font = font_Label
            .lbl_10_GDat_Art.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_GDat_Art.Size = New Size(int_lbl_Width, int_lbl_Height)
            int_Pos_x = int_Pos_x + int_lbl_Width
            ' cbx_10_GDat is int_lbl_Width wide, so the cursor advances by int_lbl_Width once more
            ' before the button. It is one of only two controls that draw suggestions from
            ' scA_Date.
            .cbx_10_GDat.Location = New Point(int_Pos_x, int_Pos_y)
            .cbx_10_GDat.BackColor = col_txt
            .cbx_10_GDat.ForeColor = col_Pers
            .cbx_10_GDat.Font = font_Foretext_Bold
            .cbx_10_GDat.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .cbx_10_GDat.Size = New Size(int_lbl_Width, int_txt_Height)
            .cbx_10_GDat.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .cbx_10_GDat.AutoCompleteSource = AutoCompleteSource.CustomSource
            .cbx_10_GDat.AutoCompleteCustomSource = scA_Date
            int_Pos_x = int_Pos_x + int_lbl_Width
            ' This button's x is the sum of every width in the row, not int_Pos_x + int_lbl_Width
            ' + int_txt_Width. It lines up with the button column of rows 1 to 8 only if those
            ' widths happen to add up the same; with the sample numbers it is at 500 instead of
            ' 430.
            .bt_10_08_GDat.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_10_08_GDat.BackColor = col_info1
            .bt_10_08_GDat.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_08_GDat.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_08_GDat.TextAlign = ContentAlignment.MiddleLeft

            ' Row 15 uses the same label, text box and button offsets as rows 1 to 8, with
            ' suggestions from scA_Orte. The AutoComplete properties are set before Location here,
            ' which does not affect where the box ends up.
            int_Zeil = 15
            PosDef()
            .lbl_10_GOrt.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_GOrt.BackColor = col_lbl
            .lbl_10_GOrt.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_GOrt.Font = font_Label
            .lbl_10_GOrt.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_GOrt.Size = New Size(int_lbl_Width, int_lbl_Height)
            .tx_10_GOrt.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .tx_10_GOrt.AutoCompleteSource = AutoCompleteSource.CustomSource
            .tx_10_GOrt.AutoCompleteCustomSource = scA_Orte
            .tx_10_GOrt.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_10_GOrt.BackColor = col_txt
            .tx_10_GOrt.ForeColor = col_Pers
            .tx_10_GOrt.BorderStyle = BorderStyle.FixedSingle
            .tx_10_GOrt.Font = font_Foretext_Bold
            .tx_10_GOrt.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_10_GOrt.Size = New Size(int_txt_Width, int_txt_Height)
            .bt_10_09_Geb.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_10_09_Geb.BackColor = col_info1
            .bt_10_09_Geb.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_09_Geb.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_09_Geb.TextAlign = ContentAlignment.MiddleLeft

            ' A col_Quelle label fills the text-box column except for its last int_lbl_Height,
            ' where bt_10_QG1 sits, and bt_10_10_GUrk takes the usual button column. With
            ' int_txt_Width = 300 and int_lbl_Height = 20, the label is 280 wide starting at 130,
            ' bt_10_QG1 spans 410 to 430, and bt_10_10_GUrk starts at 430. The three touch without
            ' overlapping.
            int_Zeil = 16
            PosDef()
            .lbl_10_GUrk.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_GUrk.BackColor = col_lbl
            .lbl_10_GUrk.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_GUrk.Font = font_Label
            .lbl_10_GUrk.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_GUrk.Size = New Size(int_lbl_Width, int_lbl_Height)
            ' lbl_10_IGurk gets label styling with the col_Quelle background and font_Label, and
            ' no ForeColor is set on it, unlike the input boxes in other rows.
            .lbl_10_IGurk.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .lbl_10_IGurk.BackColor = col_Quelle
            .lbl_10_IGurk.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_IGurk.Font = font_Label
            ' The width is reduced by exactly one button width, so this label plus bt_10_QG1
            ' together occupy the same int_txt_Width as a text box in the other rows.
            .lbl_10_IGurk.MinimumSize = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)
            .lbl_10_IGurk.Size = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)
            ' The terms are ordered differently from other rows, but the sum is the label's right
            ' edge plus the text column width minus one button width. That puts the button at the
            ' label's right end.
            .bt_10_QG1.Location = New Point(int_Pos_x + int_txt_Width + int_lbl_Width - int_lbl_Height, int_Pos_y)
            .bt_10_QG1.BackColor = col_info1
            .bt_10_QG1.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_QG1.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_QG1.TextAlign = ContentAlignment.MiddleLeft
            .bt_10_10_GUrk.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_10_10_GUrk.BackColor = col_info1
            .bt_10_10_GUrk.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_10_GUrk.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_10_GUrk.TextAlign = ContentAlignment.MiddleLeft

            ' Row 17 repeats row 16's geometry with its own label and the buttons bt_10_QG2 and
            ' bt_10_11_Gurk2, so any change to one of these two rows has to be mirrored in the
            ' other to keep them aligned.
            int_Zeil = 17
            PosDef()
            .lbl_10_GUrk2.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_GUrk2.BackColor = col_lbl
            .lbl_10_GUrk2.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_GUrk2.Font = font_Label
            .lbl_10_GUrk2.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_GUrk2.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_IGurk2.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .lbl_10_IGurk2.BackColor = col_Quelle
            .lbl_10_IGurk2.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_IGurk2.Font = font_Label
            .lbl_10_IGurk2.MinimumSize = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)
            .lbl_10_IGurk2.Size = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)
            .bt_10_QG2.Location = New Point(int_Pos_x + int_txt_Width + int_lbl_Width - int_lbl_Height, int_Pos_y)
            .bt_10_QG2.BackColor = col_info1
            .bt_10_QG2.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_QG2.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_QG2.TextAlign = ContentAlignment.MiddleLeft
            .bt_10_11_Gurk2.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_10_11_Gurk2.BackColor = col_info1
            .bt_10_11_Gurk2.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_11_Gurk2.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_11_Gurk2.TextAlign = ContentAlignment.MiddleLeft

            ' Row 19 repeats row 14's running-cursor date layout for the SDat controls. The same
            ' widths, the same worked offsets and the same reliance on PosDef assigning int_Pos_x
            ' again before row 20 all apply.
            int_Zeil = 19
            PosDef()
            .lbl_10_SDat.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_SDat.BackColor = col_lbl
            .lbl_10_SDat.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_SDat.Font = font_Label
            .lbl_10_SDat.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_SDat.Size = New Size(int_lbl_Width, int_lbl_Height)
            int_Pos_x = int_Pos_x + int_lbl_Width
            .tx_10_SDat_TT.Location = New Point(int_Pos_x, int_Pos_y)
            .tx_10_SDat_TT.BackColor = col_txt
            .tx_10_SDat_TT.ForeColor = col_Pers
            .tx_10_SDat_TT.BorderStyle = BorderStyle.FixedSingle
            .tx_10_SDat_TT.Font = font_Foretext_Bold
            .tx_10_SDat_TT.MinimumSize = New Size(int_DatTT_Width, int_Dat_Height)
            .tx_10_SDat_TT.Size = New Size(int_DatTT_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatTT_Width
            .lbl_10_SDat_P1.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_SDat_P1.BackColor = col_lbl
            .lbl_10_SDat_P1.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_SDat_P1.Font = font_Label
            .lbl_10_SDat_P1.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .lbl_10_SDat_P1.Size = New Size(int_DatP_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatP_Width
            .tx_10_SDat_MM.Location = New Point(int_Pos_x, int_Pos_y)
            .tx_10_SDat_MM.BackColor = col_txt
            .tx_10_SDat_MM.ForeColor = col_Pers
            .tx_10_SDat_MM.BorderStyle = BorderStyle.FixedSingle
            .tx_10_SDat_MM.Font = font_Foretext_Bold
            .tx_10_SDat_MM.MinimumSize = New Size(int_DatMM_Width, int_Dat_Height)
            .tx_10_SDat_MM.Size = New Size(int_DatMM_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatMM_Width
            .lbl_10_SDat_P2.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_SDat_P2.BackColor = col_lbl
            .lbl_10_SDat_P2.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_SDat_P2.Font = font_Label
            .lbl_10_SDat_P2.MinimumSize = New Size(int_DatP_Width, int_Dat_Height)
            .lbl_10_SDat_P2.Size = New Size(int_DatP_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatP_Width
            .tx_10_SDat_JJ.Location = New Point(int_Pos_x, int_Pos_y)
            .tx_10_SDat_JJ.BackColor = col_txt
            .tx_10_SDat_JJ.ForeColor = col_Pers
            .tx_10_SDat_JJ.BorderStyle = BorderStyle.FixedSingle
            .tx_10_SDat_JJ.Font = font_Foretext_Bold
            .tx_10_SDat_JJ.MinimumSize = New Size(int_DatJJ_Width, int_Dat_Height)
            .tx_10_SDat_JJ.Size = New Size(int_DatJJ_Width, int_Dat_Height)
            int_Pos_x = int_Pos_x + int_DatJJ_Width
            .lbl_10_SDat_Art.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_SDat_Art.BackColor = col_lbl
            .lbl_10_SDat_Art.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_SDat_Art.Font = font_Label
            .lbl_10_SDat_Art.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_SDat_Art.Size = New Size(int_lbl_Width, int_lbl_Height)
            int_Pos_x = int_Pos_x + int_lbl_Width
            .cbx_10_SDat.Location = New Point(int_Pos_x, int_Pos_y)
            .cbx_10_SDat.BackColor = col_txt
            .cbx_10_SDat.ForeColor = col_Pers
            .cbx_10_SDat.Font = font_Foretext_Bold
            .cbx_10_SDat.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .cbx_10_SDat.Size = New Size(int_lbl_Width, int_txt_Height)
            .cbx_10_SDat.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .cbx_10_SDat.AutoCompleteSource = AutoCompleteSource.CustomSource
            ' cbx_10_SDat shares scA_Date with cbx_10_GDat, so both date-kind combo boxes offer
            ' the same suggestions.
            .cbx_10_SDat.AutoCompleteCustomSource = scA_Date
            int_Pos_x = int_Pos_x + int_lbl_Width
            .bt_10_12_SDat.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_10_12_SDat.BackColor = col_info1
            .bt_10_12_SDat.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_12_SDat.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_12_SDat.TextAlign = ContentAlignment.MiddleLeft

            ' Row 20 mirrors row 15, with fixed label, text and button columns and suggestions
            ' from scA_Orte. It again reads int_Pos_x directly after PosDef, following row 19's
            ' advancing cursor.
            int_Zeil = 20
            PosDef()
            .lbl_10_SOrt.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_SOrt.BackColor = col_lbl
            .lbl_10_SOrt.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_SOrt.Font = font_Label
            .lbl_10_SOrt.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_SOrt.Size = New Size(int_lbl_Width, int_lbl_Height)
            .tx_10_SOrt.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .tx_10_SOrt.AutoCompleteSource = AutoCompleteSource.CustomSource
            .tx_10_SOrt.AutoCompleteCustomSource = scA_Orte
            .tx_10_SOrt.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_10_SOrt.BackColor = col_txt
            .tx_10_SOrt.ForeColor = col_Pers
            .tx_10_SOrt.BorderStyle = BorderStyle.FixedSingle
            .tx_10_SOrt.Font = font_Foretext_Bold
            .tx_10_SOrt.MinimumSize = New Size(int_txt_Width, int_txt_Height)
            .tx_10_SOrt.Size = New Size(int_txt_Width, int_txt_Height)
            .bt_10_13_Sterb.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_10_13_Sterb.BackColor = col_info1
            .bt_10_13_Sterb.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_13_Sterb.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_13_Sterb.TextAlign = ContentAlignment.MiddleLeft

            ' Rows 21 and 22 mirror rows 16 and 17. Each has a col_Quelle label shortened by
            ' int_lbl_Height, a square button in the freed space and a second square button in the
            ' usual button column.
            int_Zeil = 21
            PosDef()
            .lbl_10_SUrk.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_SUrk.BackColor = col_lbl
            .lbl_10_SUrk.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_SUrk.Font = font_Label
            .lbl_10_SUrk.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_SUrk.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_ISurk.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .lbl_10_ISurk.BackColor = col_Quelle
            .lbl_10_ISurk.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_ISurk.Font = font_Label
            .lbl_10_ISurk.MinimumSize = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)
            .lbl_10_ISurk.Size = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)
            .bt_10_QS1.Location = New Point(int_Pos_x + int_txt_Width + int_lbl_Width - int_lbl_Height, int_Pos_y)
            .bt_10_QS1.BackColor = col_info1
            .bt_10_QS1.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_QS1.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_QS1.TextAlign = ContentAlignment.MiddleLeft
            .bt_10_14_SUrk.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_10_14_SUrk.BackColor = col_info1
            .bt_10_14_SUrk.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_14_SUrk.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_14_SUrk.TextAlign = ContentAlignment.MiddleLeft

            int_Zeil = 22
            PosDef()
            .lbl_10_SUrk2.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_10_SUrk2.BackColor = col_lbl
            .lbl_10_SUrk2.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_SUrk2.Font = font_Label
            .lbl_10_SUrk2.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_SUrk2.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_10_ISUrk2.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .lbl_10_ISUrk2.BackColor = col_Quelle
            .lbl_10_ISUrk2.BorderStyle = BorderStyle.FixedSingle
            .lbl_10_ISUrk2.Font = font_Label
            .lbl_10_ISUrk2.MinimumSize = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)
            .lbl_10_ISUrk2.Size = New Size(int_txt_Width - int_lbl_Height, int_lbl_Height)
            .bt_10_QS2.Location = New Point(int_Pos_x + int_txt_Width + int_lbl_Width - int_lbl_Height, int_Pos_y)
            .bt_10_QS2.BackColor = col_info1
            .bt_10_QS2.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_QS2.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_QS2.TextAlign = ContentAlignment.MiddleLeft
            .bt_10_15_SUrk2.Location = New Point(int_Pos_x + int_lbl_Width + int_txt_Width, int_Pos_y)
            .bt_10_15_SUrk2.BackColor = col_info1
            .bt_10_15_SUrk2.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_15_SUrk2.Size = New Size(int_lbl_Height, int_lbl_Height)
            .bt_10_15_SUrk2.TextAlign = ContentAlignment.MiddleLeft

            ' Shown only after every row has been placed. Whatever Visible held before, it is True
            ' when the method returns, unless an exception in an earlier line stops the method
            ' first.
            .bt_00_Neu.Visible = True

        End With
    End Sub

End Class
