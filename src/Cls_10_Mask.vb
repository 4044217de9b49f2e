' Lays out the main form for one of three screen sizes: it picks the pixel size from int_Monitor,
' loads large or small font and height presets into shared Cls_00_Def fields, derives every panel,
' text and list dimension from them, and then places the controls on GalvaTor. All values travel
' through shared fields rather than parameters, so the call order in Mask_Pos matters: presets
' first, then MaskDim, then the positioning routines that read its results. Mask_Navi and the
' Navi_Pos helpers also share int_Pos_x and int_Pos_y as a scratch cursor that each placement
' overwrites. Tab1_Hidden is separate and collapses the tab headers of tb1.
Imports GalvaTor.Cls_00_Def

Friend Class Cls_10_Mask
#Region "Maskengestaltung Main"
    ''' <summary>
    ''' Entry point for the whole layout; it can be re-run after int_Monitor changes because it
    ''' resets every preset before recomputing. Only values 2 and 3 change the size, so any other
    ''' value of int_Monitor (0, 1, 4 and so on) keeps 1920x1080.
    ''' </summary>
    Public Shared Sub Mask_Pos()

        int_Screen_W = 1920
        int_Screen_H = 1080
        '1==1920:1080,2==1280:720"3==1024:768

        If int_Monitor = 2 Then
            int_Screen_W = 1280
            int_Screen_H = 720
        End If
        If int_Monitor = 3 Then
            int_Screen_W = 1024
            int_Screen_H = 768
        End If
        'Main Mask Groesse
        GalvaTor.Width = int_Screen_W
        ' The form is sized to the full chosen resolution and not to the real display, so on a
        ' smaller monitor the form can extend past the screen edge.
        GalvaTor.Height = int_Screen_H

        'Form Position First Setting
        GalvaTor.Location = New Point(int_Screen_x, int_Screen_y)


#Disable Warning BC42016 ' Implizite Konvertierung von "Object" in "Long".
        'Font Dimension reset high resoultuion
        font_Foretext = font_Foretext_Big
        ' Large-screen fonts and heights are loaded unconditionally so that switching back to
        ' monitor 1 undoes any earlier small-screen values left in the shared fields.
        font_Foretext_Bold = font_Foretext_Bold_Big
        font_Label = font_Label_Big

#Enable Warning BC42016 ' Implizite Konvertierung von "Object" in "Long".

        int_Navi_Height = int_Navi_Height_Big
        int_pan_Height = int_pan_Height_Big
        int_txt_Height = int_txt_Height_Big
        int_txt2_Height = int_txt2_Height_Big
        int_lbl_Height = int_lbl2_Height_Big
        int_lbl2_Height = int_lbl2_Height_Big
        int_gbx_Height = int_gbx_Height_Big
        int_gbx91_Height = int_gbx91_Height_Big
        int_lbx_Height = int_lbx_Height_Big

        int_tab_Height = int_tab_Height_Big
        int_gbx3_Height = int_gbx3_Height_Big

        int_ZDiff = int_ZDiff_Big
        int_BDiff = int_BDiff_Big
        int_RB_Loc = int_RB_Loc_Big
        int_GridZeileH = int_GridZeileH_Big


        ' Every monitor value above 1 takes the small presets. For example, int_Monitor = 4 keeps
        ' the 1920x1080 form size from above but still gets the 1024 fonts and the Low heights.
        If int_Monitor > 1 Then

            'Font Dimension reset for low reoultoration
#Disable Warning BC42016 ' Implizite Konvertierung von "Object" in "Long".
            font_Foretext = font_Foretext_1024
            font_Foretext_Bold = font_Foretext_Bold_1024
            font_Label = font_Label_1024
        

#Enable Warning BC42016 ' Implizite Konvertierung von "Object" in "Long".
            ' int_pan_Height is set from a preset here and again below, but MaskDim recomputes it
            ' from the screen height, so neither preset value survives Mask_Pos.
            int_pan_Height = int_pan_Height_Low
            int_txt_Height = int_txt_Height_Low
            int_txt2_Height = int_txt2_Height_Low
            int_lbl_Height = int_lbl2_Height_Low
            int_lbl2_Height = int_lbl2_Height_Low
            int_pan_Height = int_pan_Height_Low
            int_gbx_Height = int_gbx_Height_Low
            int_gbx91_Height = int_gbx91_Height_Low
            int_lbx_Height = int_lbx_Height_Low

            int_tab_Height = int_tab_Height_Low
            int_gbx3_Height = int_gbx3_Height_Low


            int_ZDiff = int_ZDiff_Low
            int_BDiff = int_BDiff_Low
            int_RB_Loc = int_RB_Loc_Low
            int_GridZeileH = int_GridZeileH_Low

        End If

        ' MaskDim must run before all positioning routines because they read the widths and
        ' heights it derives. Mask_Menue must precede Mask_Navi because Mask_Navi places pan_Navi
        ' at the int_Pos_x that Mask_Menue leaves at 0.
        MaskDim()
        Mask_Menue()
        Mask_Navi()
        Mask_Pos_00()
        Cls_10_Mask_01.Mask_Pos_01()
        Cls_10_Mask_10.Mask_Pos_10()
        Cls_10_Mask_11.Mask_Pos_11()
        Cls_10_Mask_12.Mask_Pos_12()
        Cls_10_Mask_13.Mask_Pos_13()
        Cls_10_Mask_14.Mask_Pos_14()
        Cls_10_Mask_15.Mask_Pos_15()
        Cls_10_Mask_16.Mask_Pos_16()
        Cls_10_Mask_17.Mask_Pos_17()
        ' The status bar is placed after the mask-specific routines. Each routine only writes its
        ' own controls, but any that change int_Pos_x or int_Pos_y leave those shared values
        ' changed for the next one.
        Mask_Pos_Status()
        Cls_80_Mask_91.Mask_Pos_91()
        Cls_90_Mask_201.Mask_Pos_201()
        Cls_90_Mask_Quelle.Mask_Pos_Quelle()

    End Sub
    ''' <summary>
    ''' Turns the screen size and the chosen height presets into the derived layout sizes. The order
    ''' is fixed: panel height, then split-container height, then the list pool, then the widths.
    ''' </summary>
    Public Shared Sub MaskDim()


        ' Copies the screen size so the derived values below depend only on int_SC_FormW and
        ' int_SC_FormH.
        int_SC_FormW = int_Screen_W
        int_SC_FormH = int_Screen_H


        ' The data panel gets whatever height remains after the menu, the navigation bar, three
        ' status-bar heights and three border widths are taken from the form height.
        int_pan_Height = int_SC_FormH - int_Menue_Height - int_Navi_Height - (int_Stst_Height * 3) - (int_BordW * 3)
        int_spc1_height = int_pan_Height - int_gbx_Height
        int_spc1_pan1_height = int_spc1_height - 20
        int_spc1_pan2_height = int_spc1_height - 20
        int_tab_Height = int_spc1_pan1_height - (int_BordW * 3)

        ' int_pan_01 subtracts the group-box height a second time (it was already subtracted for
        ' int_spc1_height), which leaves room for the header box above the tab area.
        int_pan_01 = int_spc1_height - int_gbx_Height

        int_Vater_Height = int_lbl_Height * 3
        int_Mutter_Height = int_lbl_Height * 3
        ' The list pool is what is left after the father and mother blocks (three label heights
        ' each) and six further label rows.
        int_Listbox_Gesamt_Height = int_pan_01 - int_Vater_Height - int_Mutter_Height
        int_Listbox_Gesamt_Height = int_Listbox_Gesamt_Height - (int_lbl_Height * 6)

        ' Each list gets a fixed fraction of the pool, and the products are assigned from Double
        ' results. For example, a pool of 500 gives 150 for siblings, 100 for marriages, 200 for
        ' children, 100 for godparents, 75 for witnesses and 450 for the rich text box.
        int_lbx_Geschw_Height = int_Listbox_Gesamt_Height * 0.3
        int_lbx_Ehe_Height = int_Listbox_Gesamt_Height * 0.2
        int_lbx_Kinder_Height = int_Listbox_Gesamt_Height * 0.4
        int_lbx_Paten_Height = int_Listbox_Gesamt_Height * 0.2
        int_lbx_Zeugen_Height = int_Listbox_Gesamt_Height * 0.15

        int_rtx_Text_Height = int_Listbox_Gesamt_Height * 0.9

        'Dimension Maske Global---------------------------------------------
        'MDI und Childmaske
        int_Navi_Width = int_SC_FormW
        int_Stst_Width = int_SC_FormW
        int_pan_Width = int_SC_FormW
        int_spc1_width = int_pan_Width
        ' The two split-container halves are equal. For example, a 1920 form with a border width
        ' of 5 gives (1920 - 10) / 2 = 955 for each panel.
        int_spc1_pan1_width = (int_spc1_width - (int_BordW * 2)) / 2
        int_spc1_pan2_width = (int_spc1_width - (int_BordW * 2)) / 2

        'Dimension Maske_01 ---------------------------------------------
        int_tb1_Width = int_spc1_pan1_width
        ' The splitter sits int_SplitDisP beyond the left panel width. Navi_Pos_R also starts its
        ' button row at this distance, so the right-hand navigation buttons line up with the
        ' splitter.
        int_SplitDisW = int_spc1_pan1_width + int_SplitDisP
        int_gbx_Width = int_spc1_pan1_width - 20

        ' The left panel is divided into six columns: one for the label and four for the text box.
        ' With a 955 panel width, a label is (955 - 20) / 6 ≈ 155.8 pixels and a text box is about
        ' 623 pixels.
        int_lbl_Width = (int_spc1_pan1_width - 20) / 6
        int_txt_Width = int_lbl_Width * 4

        int_txt1_Width = int_txt_Width
        ' Narrower text fields are fractions of the four-column text width, so two half-width
        ' fields fill the same span as one full field.
        int_txt2_Width = int_txt_Width / 2
        int_txt3_width = int_txt_Width / 3
        int_txt4_Width = int_txt_Width / 4
        int_txt5_Width = int_txt_Width / 5
        int_txt6_Width = int_txt_Width / 6

        ' The day, month, year and separator parts of a date use 20, 20, 44 and 7 percent of a
        ' label width. For example, a 155-pixel label gives about 31, 31, 68 and 10.85 pixels.
        int_DatTT_Width = int_lbl_Width / 100 * 20
        int_DatMM_Width = int_lbl_Width / 100 * 20
        int_DatJJ_Width = int_lbl_Width / 100 * 44
        int_DatP_Width = int_lbl_Width / 100 * 7

        int_Dat_Height = int_txt_Height

        ' int_gbx_Width was set from the panel width above and is replaced here by the
        ' label-plus-text span, so the group boxes line up with the field columns.
        int_gbx_Width = int_lbl_Width + int_txt_Width
        int_lbx_Width_Rechts = int_lbl_Width + int_txt_Width + 55
        int_lbx_Width = int_lbl_Width + int_txt_Width



        'Dimension Maske_01 ---------------------------------------------
        int_rbt01_Height = 70
        int_rbt01_Width = int_spc1_pan2_width - 50

        ' int_tab_Width and int_tab_Height are taken from the right panel. This replaces the
        ' int_tab_Height computed earlier from the left panel, so the value left for Mask_Pos_00
        ' is based on int_spc1_pan2_height.
        int_tab_Width = int_spc1_pan2_width - 50
        int_tab_Height = int_spc1_pan2_height - 50


        'Dimension Maske_91 ---------------------------------------------
        int_91_Height = int_SC_FormH - 250
        int_91_Width = int_SC_FormW - 450
        int_gbx91_Width = int_91_Width - 50
        int_gbx91_Height = int_lbl_Height * 11


        int_Grid_W = int_gbx91_Width
        int_Grid_H = int_91_Height - 340


    End Sub
    ''' <summary>
    ''' Places the shared frame of the data area: the main panel, the split container, the hidden
    ''' OK/Cancel panel, the person header, and tb1 with its header box. It relies on MaskDim having
    ''' filled the int_tab_, int_gbx_ and split values.
    ''' </summary>
    Public Shared Sub Mask_Pos_00()
        'Dimension Tabs ---------------------------------------------'tab01_Person
        With GalvaTor
            'Masken Position
            .pan_Daten.Location = New Point(5, 5 + int_Navi_Height + int_Menue_Height)
            .pan_Daten.Height = int_pan_Height
            .pan_Daten.Width = int_pan_Width


            .spc1.BorderStyle = BorderStyle.Fixed3D
            .spc1.Location = New Point(1, 5 + int_Navi_Height + int_Menue_Height)
            .spc1.Size = New Size(int_spc1_width, int_spc1_height)
            .spc1.SplitterDistance = int_SplitDisW

            .spc1.Panel1.BackColor = col_Back
            .spc1.Panel1.Location = New Point(1, 1)



            ' The OK panel is anchored from the right edge of the tab area (five button widths
            ' plus three borders back) and sits just below the tab height. It starts hidden, so
            ' other code must make it visible.
            .pan_OK.Location = New Point(int_tab_Width - (int_Navi_Button_Width * 5) - (int_BordW * 3), int_tab_Height + int_BordW)
            .pan_OK.MinimumSize = New Size(int_Navi_Button_Width * 3, int_gbx_Height)
            .pan_OK.Size = New Size(int_Navi_Button_Width * 3, int_gbx_Height)
            .pan_OK.Visible = False

            ' The buttons are square, using the navigation button width for both sides.
            Dim ButtonHigh As Integer = int_Navi_Button_Width

            int_Pos_x = 10
            int_Pos_y = 5
            .bt_xx_OK.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_xx_OK.BackColor = col_btn
            .bt_xx_OK.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_xx_OK.MinimumSize = New Size(ButtonHigh, ButtonHigh)
            .bt_xx_OK.Size = New Size(ButtonHigh, ButtonHigh)
            .bt_xx_OK.TextAlign = ContentAlignment.MiddleLeft
            .bt_xx_OK.Visible = True

            ' Cancel starts one and a half button widths after OK, which leaves half a button of
            ' gap. With 40-pixel buttons, OK is at x = 10 and Cancel at x = 70.
            int_Pos_x = 10 + (ButtonHigh + (ButtonHigh / 2))
            .bt_xx_Cancel.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_xx_Cancel.BackColor = col_btn
            .bt_xx_Cancel.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_xx_Cancel.MinimumSize = New Size(ButtonHigh, ButtonHigh)
            .bt_xx_Cancel.Size = New Size(ButtonHigh, ButtonHigh)
            .bt_xx_Cancel.TextAlign = ContentAlignment.MiddleLeft
            .bt_xx_Cancel.Visible = True


            .gbx_01_Person.Location = New Point(10, 1)
            .gbx_01_Person.MinimumSize = New Size(int_gbx_Width - 25, int_gbx_Height)
            .gbx_01_Person.Size = New Size(int_gbx_Width - 25, int_gbx_Height)

            .lbx_01_Person.Location = New Point(3, 12)
            .lbx_01_Person.BorderStyle = BorderStyle.None
            .lbx_01_Person.Font = font_Header_Person
            .lbx_01_Person.MinimumSize = New Size(int_gbx_Width - 30, int_gbx_Height - 20)
            .lbx_01_Person.Size = New Size(int_gbx_Width - 30, int_gbx_Height - 20)
            .lbx_01_Person.TextAlign = ContentAlignment.MiddleLeft

            ' Tab headers use fixed sizing, so eight headers of equal width fill the tab width
            ' minus a 20-pixel margin.
            Dim ItemW As Integer = (int_tab_Width - 20) / 8
            Dim ItemH As Integer = 20
            .tb1.Location = New Point(10, 10 + int_gbx_Height)
            ' MinimumSize wins over Size in WinForms, so tb1 is never narrower than int_tab_Width
            ' even when int_tb1_Width is smaller.
            .tb1.MinimumSize = New Size(int_tab_Width, int_tab_Height)
            .tb1.Size = New Size(int_tb1_Width, int_tab_Height)
            .tb1.SizeMode = TabSizeMode.Fixed
            .tb1.ItemSize = New Size(ItemW, ItemH)
            .tb1.Font = font_Foretext

            .gbx_01_Ansicht.Location = New Point(10, 1)
            .gbx_01_Ansicht.MinimumSize = New Size(int_gbx_Width, int_gbx_Height)
            .gbx_01_Ansicht.Size = New Size(int_gbx_Width, int_gbx_Height)

            .spc1.Panel2.BackColor = col_Back
            .spc1.Panel2.Location = New Point(1, 1)

            ' The radio buttons use a per-resolution vertical offset (int_RB_Loc from the Big or
            ' Low preset) and fixed 30 and 120 horizontal positions.
            .rb_01_Daten.Location = New Point(30, int_RB_Loc)
            .rb_01_Pic.Location = New Point(120, int_RB_Loc)

        End With
    End Sub
    ''' <summary>
    ''' Sets int_Pos_x to 0, and Mask_Navi reuses that value as the left edge of pan_Navi.
    ''' </summary>
    Public Shared Sub Mask_Menue()
        int_Pos_x = 0
        int_Pos_y = 1
        With GalvaTor

            .MenuStrip.Location = New Point(int_Pos_x, int_Pos_y)
        End With
    End Sub
    ''' <summary>
    ''' Builds the navigation bar. Each Navi_Pos_L or Navi_Pos_R call writes the slot's x into
    ''' int_Pos_x just before the control is placed, and y stays at 15 inside pan_Navi.
    ''' </summary>
    Public Shared Sub Mask_Navi()
        int_Pos_y = 20 + int_Menue_Height
        With GalvaTor
            .pan_Navi.Location = New Point(int_Pos_x, int_Pos_y)
            .pan_Navi.Width = int_Navi_Width
            .pan_Navi.Height = int_Navi_Height
            ' From here y is relative to pan_Navi, not to the form, because the buttons are placed
            ' inside that panel.
            int_Pos_y = 15
            Navi_Pos_L(1)
            .bt_00_DB.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_00_DB.BackColor = col_btn
            .bt_00_DB.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_00_DB.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_DB.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_DB.TextAlign = ContentAlignment.BottomCenter

            Navi_Pos_L(2)
            .bt_00_List.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_00_List.BackColor = col_btn
            .bt_00_List.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_00_List.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_List.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_List.TextAlign = ContentAlignment.BottomCenter

            Navi_Pos_L(3)
            .bt_00_Search.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_00_Search.BackColor = Color.Transparent
            .bt_00_Search.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_00_Search.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Search.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Search.TextAlign = ContentAlignment.BottomCenter

            Navi_Pos_L(4)
            .bt_00_Para.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_00_Para.BackColor = col_btn
            .bt_00_Para.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_00_Para.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Para.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Para.TextAlign = ContentAlignment.BottomCenter

            Navi_Pos_L(5)
            .bt_00_Todo.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_00_Todo.BackColor = col_btn
            .bt_00_Todo.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_00_Todo.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Todo.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Todo.TextAlign = ContentAlignment.BottomCenter

            Navi_Pos_L(6)
            .bt_00_His.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_00_His.BackColor = col_btn
            .bt_00_His.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_00_His.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_His.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_His.TextAlign = ContentAlignment.BottomCenter

            Navi_Pos_L(7)
            .bt_00_Orte.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_00_Orte.BackColor = col_btn
            .bt_00_Orte.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_00_Orte.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Orte.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Orte.TextAlign = ContentAlignment.BottomCenter

            Navi_Pos_L(8)
            .bt_00_Quelle.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_00_Quelle.BackColor = col_btn
            .bt_00_Quelle.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Quelle.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Quelle.TextAlign = ContentAlignment.BottomCenter

            ' Right-hand slot 8 holds a label, a text box two buttons wide and a button, so this
            ' group covers slots 8 to 11. Slot 5 on the right is left empty, which gives a gap
            ' between the record-stepping buttons and the new/delete buttons.
            Navi_Pos_R(8)
            .lbl_00_ID.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_00_ID.BackColor = col_lbl
            .lbl_00_ID.BorderStyle = BorderStyle.FixedSingle
            .lbl_00_ID.Font = font_Label
            .lbl_00_ID.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .lbl_00_ID.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .lbl_00_ID.TextAlign = ContentAlignment.MiddleLeft

            .tx_00_ID.Location = New Point(int_Pos_x + int_Navi_Button_Width, int_Pos_y)
            .tx_00_ID.BackColor = col_txt
            .tx_00_ID.BorderStyle = BorderStyle.Fixed3D
            .tx_00_ID.MinimumSize = New Size(int_Navi_Button_Width * 2, int_Navi_Button_Height)
            .tx_00_ID.Size = New Size(int_Navi_Button_Width * 2, int_Navi_Button_Height)

            ' Three button widths past the slot start means the ID button sits directly after the
            ' label (one width) and the text box (two widths).
            .bt_00_ID.Location = New Point(int_Pos_x + (int_Navi_Button_Width * 3), int_Pos_y)
            .bt_00_ID.BackColor = col_btn
            .bt_00_ID.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_00_ID.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_ID.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_ID.TextAlign = ContentAlignment.MiddleLeft

            Navi_Pos_R(1)
            .bt_00_First.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_00_First.BackColor = col_btn
            .bt_00_First.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_00_First.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_First.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_First.TextAlign = ContentAlignment.MiddleLeft

            Navi_Pos_R(2)
            .bt_00_Before.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_00_Before.BackColor = col_btn
            .bt_00_Before.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_00_Before.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Before.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Before.TextAlign = ContentAlignment.MiddleLeft

            Navi_Pos_R(3)
            .bt_00_Next.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_00_Next.BackColor = col_btn
            .bt_00_Next.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_00_Next.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Next.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Next.TextAlign = ContentAlignment.MiddleLeft

            Navi_Pos_R(4)
            .bt_00_Last.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_00_Last.BackColor = col_btn
            .bt_00_Last.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_00_Last.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Last.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Last.TextAlign = ContentAlignment.MiddleLeft

            Navi_Pos_R(6)
            .bt_00_Neu.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_00_Neu.BackColor = Color.Transparent
            .bt_00_Neu.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_00_Neu.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Neu.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Neu.TextAlign = ContentAlignment.BottomCenter

            Navi_Pos_R(7)
            .bt_00_Del.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_00_Del.BackColor = col_btn
            .bt_00_Del.FlatAppearance.MouseOverBackColor = col_btn_Mouse
            .bt_00_Del.MinimumSize = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Del.Size = New Size(int_Navi_Button_Width, int_Navi_Button_Height)
            .bt_00_Del.TextAlign = ContentAlignment.BottomCenter

        End With
    End Sub
    ''' <summary>
    ''' Computes the x of a left-hand slot counted from 1: a 10-pixel margin plus (slot - 1) times
    ''' the button width plus spacing. With a width of 40 and int_BDiff of 5, slot 3 is at 10 + 80 +
    ''' 10 = 100. The result is returned only through int_Pos_x.
    ''' </summary>
    Public Shared Sub Navi_Pos_L(i01 As Integer)
        int_Pos_x = 10 + ((i01 - 1) * int_Navi_Button_Width) + ((i01 - 1) * int_BDiff)
    End Sub
    ''' <summary>
    ''' Works like Navi_Pos_L but counts from the splitter distance instead of the 10-pixel margin,
    ''' so slot 1 starts where the right panel begins.
    ''' </summary>
    Public Shared Sub Navi_Pos_R(i01 As Integer)
        int_Pos_x = int_SplitDisW + ((i01 - 1) * int_Navi_Button_Width) + ((i01 - 1) * int_BDiff)
    End Sub
    ''' <summary>
    ''' Sizes the status-strip labels as percentages of the screen width. Each width is rounded when
    ''' it is stored in the Integer s01; for example, 12 percent of 1920 is 230.4, which becomes
    ''' 230.
    ''' </summary>
    Public Shared Sub Mask_Pos_Status()

        Dim w01 As Double = 12
        Dim w02 As Double = 7
        Dim w03 As Double = 12
        Dim w04 As Double = 10
        Dim w05 As Double = 10
        Dim w06 As Double = 10
        Dim w07 As Double = 10
        Dim w08 As Double = 7
        Dim w09 As Double = 7
        Dim w10 As Double = 7
        Dim w11 As Double = 7
        Dim w12 As Double = 12

        Dim s01 As Integer

        Dim StatW As Integer = int_Screen_W

        With GalvaTor
            ' The strip is placed a fixed 50 pixels above the bottom of the chosen screen height,
            ' whatever height the presets give it.
            .Stat1.Location = New Point(0, int_Screen_H - 50)
            .Stat1.Size = New Size(StatW, int_Stst_Height)

            ' These assignments replace the size set on the line above with int_Stst_Width and
            ' int_Stst_Height. int_Stst_Width equals the screen width from MaskDim.
            .Stat1.Width = int_Stst_Width
            .Stat1.Height = int_Stst_Height

            s01 = (StatW * w01) / 100
            .Stat1_Copyright.AutoSize = False
            .Stat1_Copyright.Size = New Size(s01, int_Stat_H2)
            .Stat1_Copyright.Text = str_Copyright
            .Stat1_Copyright.TextAlign = ContentAlignment.MiddleLeft

            ' At 7 percent, the program name field is 134 pixels on a 1920 screen and 72 pixels on
            ' a 1024 screen.
            s01 = (StatW * w02) / 100
            .Stat1_Prog.AutoSize = False
            .Stat1_Prog.Size = New Size(s01, int_Stat_H2)
            .Stat1_Prog.Text = str_Prog_Name
            .Stat1_Prog.TextAlign = ContentAlignment.MiddleLeft


            s01 = (StatW * w03) / 100
            .Stat1_Release.AutoSize = False
            .Stat1_Release.Size = New Size(s01, int_Stat_H2)
            .Stat1_Release.Text = str_Prog_Rel
            .Stat1_Release.TextAlign = ContentAlignment.MiddleLeft


            s01 = (StatW * w04) / 100
            .Stat1_DB.AutoSize = False
            .Stat1_DB.Size = New Size(s01, int_Stat_H2)
            .Stat1_DB.Text = str_DBName
            .Stat1_DB.TextAlign = ContentAlignment.MiddleLeft


            s01 = (StatW * w05) / 100
            .Stat1_Anzahl.AutoSize = False
            .Stat1_Anzahl.Size = New Size(s01, int_Stat_H2)
            .Stat1_Anzahl.Text = "Anzahl:"
            .Stat1_Anzahl.TextAlign = ContentAlignment.MiddleLeft

            s01 = (StatW * w06) / 100
            .Stat1_Datum.AutoSize = False
            .Stat1_Datum.Size = New Size(s01, int_Stat_H2)
            .Stat1_Datum.Text = str_AktDatP
            .Stat1_Datum.TextAlign = ContentAlignment.MiddleLeft

            s01 = (StatW * w07) / 100
            .Stat1_Zeit.AutoSize = False
            .Stat1_Zeit.Size = New Size(s01, int_Stat_H2)
            ' TimeString is read once here, so the time label shows the moment the layout was
            ' built unless other code updates it.
            .Stat1_Zeit.Text = TimeString
            .Stat1_Zeit.TextAlign = ContentAlignment.MiddleLeft


        End With
    End Sub
    ''' <summary>
    ''' Hides the tab headers of tb1 by combining fixed sizing with a 0x1 item size and button
    ''' appearance, which collapses the header strip so that only the page content stays visible.
    ''' Mask_Pos_00 sets the item size again, so running the layout afterwards brings the headers
    ''' back.
    ''' </summary>
    Public Shared Sub Tab1_Hidden()
        With GalvaTor
            .tb1.SizeMode = TabSizeMode.Fixed
            .tb1.ItemSize = New Size(0, 1)
            .tb1.Appearance = TabAppearance.Buttons
        End With
    End Sub
#End Region

End Class
