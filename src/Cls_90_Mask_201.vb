''' <summary>
''' Layout helper for the parameter window. It keeps no state of its own: every routine writes
''' positions into shared int_ fields and into the controls of GalvaTor_Para.
''' </summary>
Public Class Cls_90_Mask_201

    ''' <summary>
    ''' Empty constructor. Every routine here is Shared and works only on the shared int_ fields and
    ''' the GalvaTor_Para controls, so callers never need an instance.
    ''' </summary>
    Sub New()
    End Sub

    ''' <summary>
    ''' Sizes the parameter window from int_Screen_W and int_91_Height and derives the tab and grid
    ''' sizes that the other routines read. It then places the five buttons in a row below the tab
    ''' control, lays out the new-record group, and finally runs Mask_Pos_201 to Mask_Pos_209 in
    ''' turn. It must run before any of those routines is used on its own, because int_dgv_SizeB and
    ''' int_dgv_SizeH are set only here.
    ''' </summary>
    Public Shared Sub Mask_Pos_200()

        '========================================================================================================
        '          Masken Position Parameter
        '========================================================================================================
        GalvaTor_Para.Width = int_Screen_W / 2
        ' Height comes straight from int_91_Height, which also drives the tab height below, so
        ' changing that field resizes the window, tab control, grids and button row together.
        GalvaTor_Para.Height = int_91_Height
        GalvaTor_Para.BackColor = col_Back
        ' A fixed position of 150,150 that does not depend on the computed size.
        GalvaTor_Para.Location = New Point(150, 150)

        ' Tab width is half the screen less 100. With a 1920 screen that is 860, inside the
        ' 960-wide window.
        int_Para_Tab_Width = int_Screen_W / 2 - 100
        ' Local value, tab width plus 30 (890 in that example), used only as the left edge of
        ' grp_Ort_Neu, so the group starts just past the tab's width.
        Dim int_width = int_Para_Tab_Width + 30
        ' Local tab height, window height minus 200: 900 gives 700. It feeds int_x, the grid
        ' height and the button row position.
        Dim int_Para_Tab_Hight = int_91_Height - 200

        ' Left edge of the tab control, and also the base offset that ParaPos adds to every button
        ' slot.
        int_Tab_x = 20
        int_x = int_Para_Tab_Hight - int_lbl_Height * 3
        ' The grids and the info label share this size, 100 px smaller than the tab in each
        ' direction. An 860 x 700 tab gives 760 x 600.
        int_dgv_SizeB = int_Para_Tab_Width - 100
        int_dgv_SizeH = int_Para_Tab_Hight - 100

        With GalvaTor_Para
            ' int_y is not set in this routine, so the tab's top edge takes whatever value the
            ' previous layout routine left. After one full pass of this routine, the Mask_Pos_201
            ' to Mask_Pos_209 calls have left it at 20.
            .tb_Para.Location = New Point(int_Tab_x * 1, int_y)
            ' MinimumSize is set to the same value as Size, so the tab control cannot be resized
            ' below the computed dimensions.
            .tb_Para.MinimumSize = New Size(int_Para_Tab_Width, int_Para_Tab_Hight)
            .tb_Para.Size = New Size(int_Para_Tab_Width, int_Para_Tab_Hight)
            .tb_Para.BackColor = col_Back
            ' Each tab page gets the window background colour, so pages and frame match.
            .tb_Para_Start.BackColor = col_Back
            .tb_Para_DatArt.BackColor = col_Back
            .tb_Para_Konf.BackColor = col_Back
            .tb_Para_Beruf.BackColor = col_Back
            .tb_Para_Orte.BackColor = col_Back
            .tb_Para_Namen.BackColor = col_Back
            .tb_Para_Vornamen.BackColor = col_Back
            .tb_Para_Tod.BackColor = col_Back

            '-----------------------------------------------------------------------
            ' Positionen Return, Zurück, OK, Kopie, Neu
            '-----------------------------------------------------------------------

            int_Para_y = int_Para_Tab_Hight + int_lbl_Height * 2 + 10

            ' The button row sits below the tab at tab height + two label heights + 10, e.g. 700 +
            ' 40 + 10 = 750. ParaPos only sets int_Para_x, so each Location must directly follow
            ' its own ParaPos call. The slot numbers give the left-to-right order Cancel, Neu,
            ' kpl, OK, Return, not the order in which the buttons are set here.
            ParaPos(1)
            .bt_201_Cancel.Location = New Point(int_Para_x, int_Para_y)
            ' All five buttons use col_txt and the same OK-button size, so the even spacing
            ' computed by ParaPos holds for each of them.
            .bt_201_Cancel.BackColor = col_txt
            .bt_201_Cancel.MinimumSize = New Size(int_bt_OK_Width, int_bt_OK_Height)
            .bt_201_Cancel.Size = New Size(int_bt_OK_Width, int_bt_OK_Height)
            .bt_201_Cancel.TextAlign = ContentAlignment.MiddleLeft
            .bt_201_Cancel.Visible = True

            ParaPos(4)
            .bt_201_OK.Location = New Point(int_Para_x, int_Para_y)
            .bt_201_OK.BackColor = col_txt
            .bt_201_OK.MinimumSize = New Size(int_bt_OK_Width, int_bt_OK_Height)
            .bt_201_OK.Size = New Size(int_bt_OK_Width, int_bt_OK_Height)
            .bt_201_OK.TextAlign = ContentAlignment.MiddleLeft
            .bt_201_OK.Visible = True

            ParaPos(5)
            .bt_201_Return.Location = New Point(int_Para_x, int_Para_y)
            .bt_201_Return.BackColor = col_txt
            .bt_201_Return.MinimumSize = New Size(int_bt_OK_Width, int_bt_OK_Height)
            .bt_201_Return.Size = New Size(int_bt_OK_Width, int_bt_OK_Height)
            .bt_201_Return.TextAlign = ContentAlignment.MiddleLeft
            .bt_201_Return.Visible = True

            ParaPos(2)
            .bt_201_Neu.Location = New Point(int_Para_x, int_Para_y)
            .bt_201_Neu.BackColor = col_txt
            .bt_201_Neu.MinimumSize = New Size(int_bt_OK_Width, int_bt_OK_Height)
            .bt_201_Neu.Size = New Size(int_bt_OK_Width, int_bt_OK_Height)
            .bt_201_Neu.TextAlign = ContentAlignment.MiddleLeft
            .bt_201_Neu.Visible = True

            ParaPos(3)
            .bt_201_kpl.Location = New Point(int_Para_x, int_Para_y)
            .bt_201_kpl.BackColor = col_txt
            .bt_201_kpl.MinimumSize = New Size(int_bt_OK_Width, int_bt_OK_Height)
            .bt_201_kpl.Size = New Size(int_bt_OK_Width, int_bt_OK_Height)
            .bt_201_kpl.TextAlign = ContentAlignment.MiddleLeft
            .bt_201_kpl.Visible = True

            '--------------------------------------------------------------------------
            ' neuer Datensatz
            '--------------------------------------------------------------------------
            .grp_Ort_Neu.Location = New Point(int_width, 40)
            ' The group sits at x = int_width, y 40. Its size is three label widths by seven label
            ' heights, e.g. 450 x 140 with 150 x 20 labels.
            .grp_Ort_Neu.BackColor = col_txt
            .grp_Ort_Neu.MinimumSize = New Size(int_lbl_Width * 3, int_lbl_Height * 7)
            .grp_Ort_Neu.Size = New Size(int_lbl_Width * 3, int_lbl_Height * 7)
            ' The group starts hidden, while the tab and buttons are made visible. Its rows below
            ' are still laid out now.
            .grp_Ort_Neu.Visible = False

            int_Zeil = 3
            PosDef_201()
            ' The rows of this group use fixed coordinates: x 25 and y 30, 50, 70, 90, a 20 px
            ' pitch. Each label is half a label width wide: 75 with int_lbl_Width 150, and 76 with
            ' 151 because 75.5 rounds to even.
            .lbl_201_LfdNr.Location = New Point(25, 30)
            .lbl_201_LfdNr.BackColor = col_lbl
            .lbl_201_LfdNr.BorderStyle = BorderStyle.FixedSingle
            .lbl_201_LfdNr.Font = font_Label
            .lbl_201_LfdNr.MinimumSize = New Size(int_lbl_Width / 2, int_lbl_Height)
            .lbl_201_LfdNr.Size = New Size(int_lbl_Width / 2, int_lbl_Height)
            .lbl_201_LfdNr.TextAlign = ContentAlignment.MiddleLeft
            .lbl_201_LfdNr.Visible = True

            ' The value field starts where the half-width label ends, at int_lbl_Width / 2 + 25,
            ' which is 100 with a 150 label width.
            .lbl_201_Lfdnr1.Location = New Point(int_lbl_Width / 2 + 25, 30)
            .lbl_201_Lfdnr1.BorderStyle = BorderStyle.FixedSingle
            .lbl_201_Lfdnr1.Font = font_Foretext
            .lbl_201_Lfdnr1.BackColor = col_btn
            ' Height is int_txt_Height rather than int_lbl_Height, so the label and field in one
            ' row can differ in height.
            .lbl_201_Lfdnr1.MinimumSize = New Size(int_lbl_Width / 2, int_txt_Height)
            .lbl_201_Lfdnr1.Size = New Size(int_lbl_Width / 2, int_txt_Height)
            .lbl_201_Lfdnr1.Visible = True


            int_Zeil = 3
            PosDef_201()
            .lbl_201_Z1.Location = New Point(25, 50)
            .lbl_201_Z1.BackColor = col_lbl
            .lbl_201_Z1.BorderStyle = BorderStyle.FixedSingle
            .lbl_201_Z1.Font = font_Label
            .lbl_201_Z1.MinimumSize = New Size(int_lbl_Width / 2, int_lbl_Height)
            .lbl_201_Z1.Size = New Size(int_lbl_Width / 2, int_lbl_Height)
            .lbl_201_Z1.TextAlign = ContentAlignment.MiddleLeft
            .lbl_201_Z1.Visible = True

            ' The text field is two label widths wide (300 with 150). It starts at the same x as
            ' the value field above, so the right-hand column lines up.
            .tx_201_Z1.Location = New Point(int_lbl_Width / 2 + 25, 50)
            .tx_201_Z1.BackColor = col_txt
            .tx_201_Z1.BorderStyle = BorderStyle.FixedSingle
            .tx_201_Z1.Font = font_Foretext
            .tx_201_Z1.MinimumSize = New Size(int_lbl_Width * 2, int_txt_Height)
            .tx_201_Z1.Size = New Size(int_lbl_Width * 2, int_txt_Height)
            .tx_201_Z1.Visible = True


            int_Zeil = 3
            PosDef_201()
            .lbl_201_Z2.Location = New Point(25, 70)
            .lbl_201_Z2.BackColor = col_lbl
            .lbl_201_Z2.BorderStyle = BorderStyle.FixedSingle
            .lbl_201_Z2.Font = font_Label
            .lbl_201_Z2.MinimumSize = New Size(int_lbl_Width / 2, int_lbl_Height)
            .lbl_201_Z2.Size = New Size(int_lbl_Width / 2, int_lbl_Height)
            .lbl_201_Z2.TextAlign = ContentAlignment.MiddleLeft
            .lbl_201_Z2.Visible = True

            .tx_201_Z2.Location = New Point(int_lbl_Width / 2 + 25, 70)
            .tx_201_Z2.BackColor = col_txt
            .tx_201_Z2.BorderStyle = BorderStyle.FixedSingle
            .tx_201_Z2.Font = font_Foretext
            .tx_201_Z2.MinimumSize = New Size(int_lbl_Width * 2, int_txt_Height)
            .tx_201_Z2.Size = New Size(int_lbl_Width * 2, int_txt_Height)
            .tx_201_Z2.Visible = True

            int_Zeil = 3
            PosDef_201()
            .lbl_201_Z3.Location = New Point(25, 90)
            .lbl_201_Z3.BackColor = col_lbl
            .lbl_201_Z3.BorderStyle = BorderStyle.FixedSingle
            .lbl_201_Z3.Font = font_Label
            .lbl_201_Z3.MinimumSize = New Size(int_lbl_Width / 2, int_lbl_Height)
            .lbl_201_Z3.Size = New Size(int_lbl_Width / 2, int_lbl_Height)
            .lbl_201_Z3.TextAlign = ContentAlignment.MiddleLeft
            .lbl_201_Z3.Visible = True

            .tx_201_Z3.Location = New Point(int_lbl_Width / 2 + 25, 90)
            .tx_201_Z3.BackColor = col_txt
            .tx_201_Z3.BorderStyle = BorderStyle.FixedSingle
            .tx_201_Z3.Font = font_Foretext
            .tx_201_Z3.MinimumSize = New Size(int_lbl_Width * 2, int_txt_Height)
            .tx_201_Z3.Size = New Size(int_lbl_Width * 2, int_txt_Height)
            .tx_201_Z3.Visible = True


        End With
        ' Order matters here. These routines read int_dgv_SizeB and int_dgv_SizeH set above, and
        ' each of them resets int_x and int_y to 20. Mask_Pos_203 and Mask_Pos_209 read int_Pos_x
        ' as left by the PosDef_201 calls in Mask_Pos_202 and Mask_Pos_205.
        Call Mask_Pos_201()
        Call Mask_Pos_202()
        Call Mask_Pos_203()
        Call Mask_Pos_204()
        Call Mask_Pos_205()
        Call Mask_Pos_206()
        Call Mask_Pos_207()
        Call Mask_Pos_208()
        Call Mask_Pos_209()

    End Sub

    ''' <summary>
    ''' Places the general info label at 20,20 and gives it its fixed caption.
    ''' </summary>
    Public Shared Sub Mask_Pos_201()
        '========================================================================================================
        '			Hauptdatei-Tabs
        '========================================================================================================

        int_x = 20          ' Start-Positionierung links (x-Achse)
        int_y = 20          ' Start-Positionierung oben  (y-Achse)
        With GalvaTor_Para
            .lbl_201_Info.Location = New Point(int_x, int_y)
            .lbl_201_Info.BackColor = col_lbl
            .lbl_201_Info.BorderStyle = BorderStyle.FixedSingle
            .lbl_201_Info.Font = font_Label
            ' The label uses the grid size, so it fills the same area that a grid fills on the
            ' other pages.
            .lbl_201_Info.MinimumSize = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .lbl_201_Info.Size = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .lbl_201_Info.TextAlign = ContentAlignment.MiddleLeft
            .lbl_201_Info.Text = "Allgemeine Parameterverwaltung"

        End With
    End Sub
    ''' <summary>
    ''' Lays out the limit fields: a header on row 1 and ten label/text-box pairs on rows 3 to 12.
    ''' PosDef_201 turns int_Zeil into y = int_Zeil * int_y, so with int_y at 20, row 3 lands at y
    ''' 60 and row 12 at y 240. Each text box sits directly to the right of its label.
    ''' </summary>
    Public Shared Sub Mask_Pos_202()
        int_x = 20          ' Start-Positionierung links (x-Achse)
        int_y = 20          ' Start-Positionierung oben  (y-Achse)
        With GalvaTor_Para

            int_Zeil = 1
            ' Row 1 gives y 20 for the header. Row 2 is left empty as a gap before the first pair.
            PosDef_201()
            .lbl_202_Header.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_202_Header.BackColor = col_lbl
            .lbl_202_Header.BorderStyle = BorderStyle.FixedSingle
            .lbl_202_Header.Font = font_Label
            ' The header width comes from int_txt2_Width, not from the label width used by the
            ' pairs below.
            .lbl_202_Header.MinimumSize = New Size(int_txt2_Width, int_lbl_Height)
            .lbl_202_Header.Size = New Size(int_txt2_Width, int_lbl_Height)
            .lbl_202_Header.TextAlign = ContentAlignment.MiddleLeft
            .lbl_202_Header.Text = "Grenzwerte für Plausibilitätsprüfungen"

            ' int_Zeil must be set before every PosDef_201 call. Reusing a row number would stack
            ' two pairs on top of each other.
            int_Zeil = 3
            PosDef_201()
            .lbl_202_Vater_Min.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_202_Vater_Min.BackColor = col_lbl
            .lbl_202_Vater_Min.BorderStyle = BorderStyle.FixedSingle
            .lbl_202_Vater_Min.Font = font_Label
            .lbl_202_Vater_Min.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Vater_Min.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Vater_Min.TextAlign = ContentAlignment.MiddleLeft

            ' The text box starts exactly at the label's right edge, 20 + 150 = 170 with a 150
            ' label width, and has the label's width.
            .tx_202_Vater_Min.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_202_Vater_Min.BackColor = col_txt
            .tx_202_Vater_Min.BorderStyle = BorderStyle.FixedSingle
            .tx_202_Vater_Min.Font = font_Foretext
            .tx_202_Vater_Min.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_202_Vater_Min.Size = New Size(int_lbl_Width, int_txt_Height)

            ' Each Min/Max pair takes consecutive rows: 3/4, 5/6, 7/8, 9/10 and 11/12.
            int_Zeil = 4
            PosDef_201()
            .lbl_202_Vater_Max.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_202_Vater_Max.BackColor = col_lbl
            .lbl_202_Vater_Max.BorderStyle = BorderStyle.FixedSingle
            .lbl_202_Vater_Max.Font = font_Label
            .lbl_202_Vater_Max.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Vater_Max.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Vater_Max.TextAlign = ContentAlignment.MiddleLeft

            .tx_202_Vater_Max.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_202_Vater_Max.BackColor = col_txt
            .tx_202_Vater_Max.BorderStyle = BorderStyle.FixedSingle
            .tx_202_Vater_Max.Font = font_Foretext
            .tx_202_Vater_Max.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_202_Vater_Max.Size = New Size(int_lbl_Width, int_txt_Height)

            int_Zeil = 5
            PosDef_201()
            .lbl_202_Mutter_Min.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_202_Mutter_Min.BackColor = col_lbl
            .lbl_202_Mutter_Min.BorderStyle = BorderStyle.FixedSingle
            .lbl_202_Mutter_Min.Font = font_Label
            .lbl_202_Mutter_Min.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Mutter_Min.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Mutter_Min.TextAlign = ContentAlignment.MiddleLeft

            .tx_202_Mutter_Min.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_202_Mutter_Min.BackColor = col_txt
            .tx_202_Mutter_Min.BorderStyle = BorderStyle.FixedSingle
            .tx_202_Mutter_Min.Font = font_Foretext
            .tx_202_Mutter_Min.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_202_Mutter_Min.Size = New Size(int_lbl_Width, int_txt_Height)

            int_Zeil = 6
            PosDef_201()
            .lbl_202_Mutter_Max.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_202_Mutter_Max.BackColor = col_lbl
            .lbl_202_Mutter_Max.BorderStyle = BorderStyle.FixedSingle
            .lbl_202_Mutter_Max.Font = font_Label
            .lbl_202_Mutter_Max.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Mutter_Max.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Mutter_Max.TextAlign = ContentAlignment.MiddleLeft

            .tx_202_Mutter_Max.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_202_Mutter_Max.BackColor = col_txt
            .tx_202_Mutter_Max.BorderStyle = BorderStyle.FixedSingle
            .tx_202_Mutter_Max.Font = font_Foretext
            .tx_202_Mutter_Max.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_202_Mutter_Max.Size = New Size(int_lbl_Width, int_txt_Height)

            int_Zeil = 7
            PosDef_201()
            .lbl_202_Ehe_Min.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_202_Ehe_Min.BackColor = col_lbl
            .lbl_202_Ehe_Min.BorderStyle = BorderStyle.FixedSingle
            .lbl_202_Ehe_Min.Font = font_Label
            .lbl_202_Ehe_Min.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Ehe_Min.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Ehe_Min.TextAlign = ContentAlignment.MiddleLeft

            .tx_202_Ehe_Min.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_202_Ehe_Min.BackColor = col_txt
            .tx_202_Ehe_Min.BorderStyle = BorderStyle.FixedSingle
            .tx_202_Ehe_Min.Font = font_Foretext
            .tx_202_Ehe_Min.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_202_Ehe_Min.Size = New Size(int_lbl_Width, int_txt_Height)

            int_Zeil = 8
            PosDef_201()
            .lbl_202_Ehe_Max.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_202_Ehe_Max.BackColor = col_lbl
            .lbl_202_Ehe_Max.BorderStyle = BorderStyle.FixedSingle
            .lbl_202_Ehe_Max.Font = font_Label
            .lbl_202_Ehe_Max.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Ehe_Max.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Ehe_Max.TextAlign = ContentAlignment.MiddleLeft

            .tx_202_Ehe_Max.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_202_Ehe_Max.BackColor = col_txt
            .tx_202_Ehe_Max.BorderStyle = BorderStyle.FixedSingle
            .tx_202_Ehe_Max.Font = font_Foretext
            .tx_202_Ehe_Max.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_202_Ehe_Max.Size = New Size(int_lbl_Width, int_txt_Height)

            int_Zeil = 9
            PosDef_201()
            .lbl_202_Pate_Min.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_202_Pate_Min.BackColor = col_lbl
            .lbl_202_Pate_Min.BorderStyle = BorderStyle.FixedSingle
            .lbl_202_Pate_Min.Font = font_Label
            .lbl_202_Pate_Min.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Pate_Min.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Pate_Min.TextAlign = ContentAlignment.MiddleLeft

            .tx_202_Pate_Min.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_202_Pate_Min.BackColor = col_txt
            .tx_202_Pate_Min.BorderStyle = BorderStyle.FixedSingle
            .tx_202_Pate_Min.Font = font_Foretext
            .tx_202_Pate_Min.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_202_Pate_Min.Size = New Size(int_lbl_Width, int_txt_Height)

            int_Zeil = 10
            PosDef_201()
            .lbl_202_Pate_Max.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_202_Pate_Max.BackColor = col_lbl
            .lbl_202_Pate_Max.BorderStyle = BorderStyle.FixedSingle
            .lbl_202_Pate_Max.Font = font_Label
            .lbl_202_Pate_Max.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Pate_Max.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Pate_Max.TextAlign = ContentAlignment.MiddleLeft

            .tx_202_Pate_Max.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_202_Pate_Max.BackColor = col_txt
            .tx_202_Pate_Max.BorderStyle = BorderStyle.FixedSingle
            .tx_202_Pate_Max.Font = font_Foretext
            .tx_202_Pate_Max.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_202_Pate_Max.Size = New Size(int_lbl_Width, int_txt_Height)

            int_Zeil = 11
            PosDef_201()
            .lbl_202_Zeuge_Min.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_202_Zeuge_Min.BackColor = col_lbl
            .lbl_202_Zeuge_Min.BorderStyle = BorderStyle.FixedSingle
            .lbl_202_Zeuge_Min.Font = font_Label
            .lbl_202_Zeuge_Min.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Zeuge_Min.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Zeuge_Min.TextAlign = ContentAlignment.MiddleLeft

            .tx_202_Zeuge_Min.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_202_Zeuge_Min.BackColor = col_txt
            .tx_202_Zeuge_Min.BorderStyle = BorderStyle.FixedSingle
            .tx_202_Zeuge_Min.Font = font_Foretext
            .tx_202_Zeuge_Min.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_202_Zeuge_Min.Size = New Size(int_lbl_Width, int_txt_Height)

            int_Zeil = 12
            PosDef_201()
            .lbl_202_Zeuge_Max.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_202_Zeuge_Max.BackColor = col_lbl
            .lbl_202_Zeuge_Max.BorderStyle = BorderStyle.FixedSingle
            .lbl_202_Zeuge_Max.Font = font_Label
            .lbl_202_Zeuge_Max.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Zeuge_Max.Size = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_202_Zeuge_Max.TextAlign = ContentAlignment.MiddleLeft

            .tx_202_Zeuge_Max.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .tx_202_Zeuge_Max.BackColor = col_txt
            .tx_202_Zeuge_Max.BorderStyle = BorderStyle.FixedSingle
            .tx_202_Zeuge_Max.Font = font_Foretext
            .tx_202_Zeuge_Max.MinimumSize = New Size(int_lbl_Width, int_txt_Height)
            .tx_202_Zeuge_Max.Size = New Size(int_lbl_Width, int_txt_Height)

        End With
    End Sub
    ''' <summary>
    ''' Sets up dgv_Konf as a fixed-size grid with beige rows, no row headers and no new-row
    ''' placeholder, then splits its width among three columns.
    ''' </summary>
    Public Shared Sub Mask_Pos_203()
        int_x = 20          ' Start-Positionierung links (x-Achse)
        int_y = 20          ' Start-Positionierung oben  (y-Achse)
        With GalvaTor_Para
            .dgv_Konf.Visible = True
            ' With AllowUserToAddRows off, the grid shows no empty new-row line at the bottom.
            .dgv_Konf.AllowUserToAddRows = False
            ' The left edge comes from int_Pos_x, not int_x. In the Mask_Pos_200 chain, the last
            ' PosDef_201 in Mask_Pos_202 set it to 20. A standalone call uses whatever PosDef_201
            ' last computed.
            .dgv_Konf.Location = New Point(int_Pos_x, int_y)

            .dgv_Konf.BackColor = Color.AntiqueWhite
            .dgv_Konf.BorderStyle = BorderStyle.FixedSingle
            .dgv_Konf.Font = font_Label
            .dgv_Konf.MinimumSize = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .dgv_Konf.Size = New Size(int_dgv_SizeB, int_dgv_SizeH)
            ' Row headers are hidden, so no header column takes space ahead of column 0.
            .dgv_Konf.RowHeadersVisible = False
            .dgv_Konf.RowsDefaultCellStyle.BackColor = Color.Beige
            ' RowTemplate styles apply to rows added after this point; rows already in the grid
            ' keep their earlier style. The selection colours equal the normal beige/black, so a
            ' selected row looks like any other.
            .dgv_Konf.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
            .dgv_Konf.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_Konf.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Konf.RowsDefaultCellStyle.ForeColor = Color.Black

            ' Column widths are shares of int_dgv_SizeB: 15, 19 and 64 per cent, 98 % together.
            ' With 760 this gives 114, 144.4 rounded to 144, and 486.4 rounded to 486. The grid
            ' needs at least three columns here, or Item throws ArgumentOutOfRangeException.
            .dgv_Konf.Columns.Item(0).Width = int_dgv_SizeB / 100 * 15      ' KonfNr
            .dgv_Konf.Columns.Item(1).Width = int_dgv_SizeB / 100 * 19      ' KonfName
            .dgv_Konf.Columns.Item(2).Width = int_dgv_SizeB / 100 * 64      ' Bemerkung

            ' Only column 1 gets automatic sorting, so clicking its header sorts the rows by that
            ' column.
            .dgv_Konf.Columns.Item(1).SortMode = DataGridViewColumnSortMode.Automatic

        End With

    End Sub
    ''' <summary>
    ''' Same grid setup as Mask_Pos_203, here for dgv_Name with six columns.
    ''' </summary>
    Public Shared Sub Mask_Pos_204()
        int_x = 20          ' Start-Positionierung links (x-Achse)
        int_y = 20          ' Start-Positionierung oben  (y-Achse)
        With GalvaTor_Para
            .dgv_Name.Visible = True
            .dgv_Name.AllowUserToAddRows = False
            ' Unlike dgv_Konf, this grid takes its position from int_x/int_y, which this routine
            ' has just set to 20,20.
            .dgv_Name.Location = New Point(int_x, int_y)

            .dgv_Name.BackColor = Color.AntiqueWhite
            .dgv_Name.BorderStyle = BorderStyle.FixedSingle
            .dgv_Name.Font = font_Label
            .dgv_Name.MinimumSize = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .dgv_Name.Size = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .dgv_Name.RowHeadersVisible = False
            .dgv_Name.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Name.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
            .dgv_Name.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_Name.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Name.RowsDefaultCellStyle.ForeColor = Color.Black

            ' Item(n) needs the columns to exist first. The shares below add up to 100 % of
            ' int_dgv_SizeB.
            .dgv_Name.Columns.Item(0).Width = int_dgv_SizeB / 100 * 12   ' laufende Nummer
            ' With 760, the 40 % column is 304 px and each 12 % column is 91.2, rounded to 91.
            .dgv_Name.Columns.Item(1).Width = int_dgv_SizeB / 100 * 40   ' Nachname
            .dgv_Name.Columns.Item(2).Width = int_dgv_SizeB / 100 * 12   ' Vorname
            .dgv_Name.Columns.Item(3).Width = int_dgv_SizeB / 100 * 12   ' Familie
            .dgv_Name.Columns.Item(4).Width = int_dgv_SizeB / 100 * 12   ' Genannt
            .dgv_Name.Columns.Item(5).Width = int_dgv_SizeB / 100 * 12   ' Konfession

            .dgv_Name.Columns.Item(1).SortMode = DataGridViewColumnSortMode.Automatic

        End With

    End Sub
    ''' <summary>
    ''' Same grid setup for dgv_Ort, which needs at least twelve columns before this runs.
    ''' </summary>
    Public Shared Sub Mask_Pos_205()
        int_x = 20          ' Start-Positionierung links (x-Achse)
        int_y = 20          ' Start-Positionierung oben  (y-Achse)
        With GalvaTor_Para

            ' This call sets int_Pos_x to 20 and int_Pos_y to 60 (row 3). The grid itself uses
            ' int_x/int_y, but Mask_Pos_209 later reads the int_Pos_x set here.
            int_Zeil = 3
            PosDef_201()

            .dgv_Ort.Visible = True
            .dgv_Ort.AllowUserToAddRows = False
            .dgv_Ort.Location = New Point(int_x, int_y)
            .dgv_Ort.BackColor = Color.AntiqueWhite
            .dgv_Ort.BorderStyle = BorderStyle.FixedSingle
            .dgv_Ort.Font = font_Label
            .dgv_Ort.MinimumSize = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .dgv_Ort.Size = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .dgv_Ort.RowHeadersVisible = False
            .dgv_Ort.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Ort.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
            .dgv_Ort.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_Ort.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Ort.RowsDefaultCellStyle.ForeColor = Color.Black

            ' The first six shares are 6+15+12+12+8+6 = 59 %, and six more columns at 6 % each
            ' bring the total to 95 %. With 760, each 6 % column is 45.6, rounded to 46.
            .dgv_Ort.Columns.Item(0).Width = int_dgv_SizeB / 100 * 6    ' laufende Nummer
            .dgv_Ort.Columns.Item(1).Width = int_dgv_SizeB / 100 * 15   ' Ort
            .dgv_Ort.Columns.Item(2).Width = int_dgv_SizeB / 100 * 12   ' Kreis
            .dgv_Ort.Columns.Item(3).Width = int_dgv_SizeB / 100 * 12   ' Bundesland
            .dgv_Ort.Columns.Item(4).Width = int_dgv_SizeB / 100 * 8    ' Ort
            .dgv_Ort.Columns.Item(5).Width = int_dgv_SizeB / 100 * 6    ' PLZ
            .dgv_Ort.Columns.Item(6).Width = int_dgv_SizeB / 100 * 6    ' lfdNr
            .dgv_Ort.Columns.Item(7).Width = int_dgv_SizeB / 100 * 6    ' Z1
            .dgv_Ort.Columns.Item(8).Width = int_dgv_SizeB / 100 * 6    ' Z2
            .dgv_Ort.Columns.Item(9).Width = int_dgv_SizeB / 100 * 6    ' Z3
            .dgv_Ort.Columns.Item(10).Width = int_dgv_SizeB / 100 * 6
            .dgv_Ort.Columns.Item(11).Width = int_dgv_SizeB / 100 * 6
            .dgv_Ort.Columns.Item(1).SortMode = DataGridViewColumnSortMode.Automatic

        End With

    End Sub
    ''' <summary>
    ''' Same grid setup for dgv_Vorname with three columns.
    ''' </summary>
    Public Shared Sub Mask_Pos_206()
        int_x = 20          ' Start-Positionierung links (x-Achse)
        int_y = 20          ' Start-Positionierung oben  (y-Achse)
        With GalvaTor_Para
            .dgv_Vorname.Visible = True
            .dgv_Vorname.AllowUserToAddRows = False
            ' Position comes from int_x/int_y, both just reset to 20.
            .dgv_Vorname.Location = New Point(int_x, int_y)
            .dgv_Vorname.BackColor = Color.AntiqueWhite
            .dgv_Vorname.BorderStyle = BorderStyle.FixedSingle
            .dgv_Vorname.Font = font_Label
            .dgv_Vorname.MinimumSize = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .dgv_Vorname.Size = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .dgv_Vorname.RowHeadersVisible = False
            .dgv_Vorname.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Vorname.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
            .dgv_Vorname.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_Vorname.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Vorname.RowsDefaultCellStyle.ForeColor = Color.Black

            ' Shares are 14, 64 and 20 %, 98 % together. With 760 that is 106.4 rounded to 106,
            ' then 486.4 rounded to 486, then 152.
            .dgv_Vorname.Columns.Item(0).Width = int_dgv_SizeB / 100 * 14      ' ID
            .dgv_Vorname.Columns.Item(1).Width = int_dgv_SizeB / 100 * 64      ' Vorname
            .dgv_Vorname.Columns.Item(2).Width = int_dgv_SizeB / 100 * 20      ' Sex

            .dgv_Vorname.Columns.Item(1).SortMode = DataGridViewColumnSortMode.Automatic

        End With

    End Sub
    ''' <summary>
    ''' Same grid setup for dgv_Tod with three columns.
    ''' </summary>
    Public Shared Sub Mask_Pos_207()
        int_x = 20          ' Start-Positionierung links (x-Achse)
        int_y = 20          ' Start-Positionierung oben  (y-Achse)
        With GalvaTor_Para
            .dgv_Tod.Visible = True
            .dgv_Tod.AllowUserToAddRows = False
            .dgv_Tod.Location = New Point(int_x, int_y)
            .dgv_Tod.BackColor = Color.AntiqueWhite
            .dgv_Tod.BorderStyle = BorderStyle.FixedSingle
            .dgv_Tod.Font = font_Label
            .dgv_Tod.MinimumSize = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .dgv_Tod.Size = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .dgv_Tod.RowHeadersVisible = False
            .dgv_Tod.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Tod.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
            .dgv_Tod.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_Tod.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Tod.RowsDefaultCellStyle.ForeColor = Color.Black

            ' Shares are 14, 60 and 24 %, 98 % together. With 760 that is 106, 456 and 182.4
            ' rounded to 182.
            .dgv_Tod.Columns.Item(0).Width = int_dgv_SizeB / 100 * 14      ' ID
            .dgv_Tod.Columns.Item(1).Width = int_dgv_SizeB / 100 * 60
            .dgv_Tod.Columns.Item(2).Width = int_dgv_SizeB / 100 * 24

            .dgv_Tod.Columns.Item(1).SortMode = DataGridViewColumnSortMode.Automatic

        End With

    End Sub
    ''' <summary>
    ''' Same grid setup for dgv_Beruf with two columns.
    ''' </summary>
    Public Shared Sub Mask_Pos_208()
        int_x = 20          ' Start-Positionierung links (x-Achse)
        int_y = 20          ' Start-Positionierung oben  (y-Achse)
        With GalvaTor_Para
            .dgv_Beruf.Visible = True
            .dgv_Beruf.AllowUserToAddRows = False
            .dgv_Beruf.Location = New Point(int_x, int_y)
            .dgv_Beruf.BackColor = Color.AntiqueWhite
            .dgv_Beruf.BorderStyle = BorderStyle.FixedSingle
            .dgv_Beruf.Font = font_Label
            .dgv_Beruf.MinimumSize = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .dgv_Beruf.Size = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .dgv_Beruf.RowHeadersVisible = False
            .dgv_Beruf.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Beruf.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
            .dgv_Beruf.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_Beruf.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Beruf.RowsDefaultCellStyle.ForeColor = Color.Black

            ' Shares are 14 and 84 %. With 760 that is 106.4 rounded to 106, and 638.4 rounded to
            ' 638.
            .dgv_Beruf.Columns.Item(0).Width = int_dgv_SizeB / 100 * 14      ' ID
            .dgv_Beruf.Columns.Item(1).Width = int_dgv_SizeB / 100 * 84      ' Beruf
            .dgv_Beruf.Columns.Item(1).SortMode = DataGridViewColumnSortMode.Automatic

        End With

    End Sub

    ''' <summary>
    ''' Same grid setup for dgv_Datum, with two columns.
    ''' </summary>
    Public Shared Sub Mask_Pos_209()
        With GalvaTor_Para
            int_x = 20          ' Start-Positionierung links (x-Achse)
            int_y = 20          ' Start-Positionierung oben  (y-Achse)
            .dgv_Datum.Visible = True
            .dgv_Datum.AllowUserToAddRows = False
            ' The left edge comes from int_Pos_x rather than the int_x just set. In the
            ' Mask_Pos_200 chain, that is the 20 left by the PosDef_201 call in Mask_Pos_205.
            .dgv_Datum.Location = New Point(int_Pos_x, int_y)
            .dgv_Datum.BackColor = Color.AntiqueWhite
            .dgv_Datum.BorderStyle = BorderStyle.FixedSingle
            .dgv_Datum.Font = font_Label
            .dgv_Datum.MinimumSize = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .dgv_Datum.Size = New Size(int_dgv_SizeB, int_dgv_SizeH)
            .dgv_Datum.RowHeadersVisible = False
            .dgv_Datum.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Datum.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
            .dgv_Datum.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_Datum.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Datum.RowsDefaultCellStyle.ForeColor = Color.Black

            ' Shares are 10 and 88 %. With 760 that is 76 and 668.8, rounded to 669.
            .dgv_Datum.Columns.Item(0).Width = int_dgv_SizeB / 100 * 10      ' DatumId
            .dgv_Datum.Columns.Item(1).Width = int_dgv_SizeB / 100 * 88      ' ArtId

        End With

    End Sub

    ''' <summary>
    ''' Turns a row number into coordinates: x is int_x and y is int_Zeil * int_y, so int_y serves
    ''' both as top margin and as row pitch. int_Zeil, int_x and int_y must be set before the call.
    ''' With int_y 20, row 3 gives y 60.
    ''' </summary>
    Public Shared Sub PosDef_201()
        int_Pos_x = int_x
        int_Pos_y = int_Zeil * int_y
        ' The second column starts after a label, an int_txt2_Width field and a 50 px gap. With
        ' int_x 20, label 150 and txt2 300, that is 520. int_Pos_Y2 copies int_Pos_y, so the
        ' second column shares the row.
        int_Pos_x2 = int_Pos_x + int_lbl_Width + int_txt2_Width + 50       ' nächste Spalte plus Pause
        int_Pos_Y2 = int_Pos_y

    End Sub
    ''' <summary>
    ''' Computes the left edge of button slot IPos. Slots are 1.5 button widths apart, leaving half
    ''' a button width between neighbours.
    ''' </summary>
    Public Shared Sub ParaPos(ByVal IPos As Integer)
        ' The -1 is subtracted after the multiplication, not from IPos, so slot 1 is one full step
        ' right of int_Tab_x. With int_Tab_x 20 and a button width of 100, the slots fall at 169,
        ' 319, 469, 619 and 769. An odd width makes the step fractional; 85 gives 127.5 per step.
        int_Para_x = int_Tab_x + (int_bt_OK_Width + int_bt_OK_Width / 2) * IPos - 1

    End Sub

End Class
