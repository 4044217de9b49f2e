''' <summary>
''' Builds the layout of the history form GalvaTor_His from shared globals. Mask_Pos_501 sizes and
''' places the form using the caller's int_Pos_x and int_Pos_y, then sets up the grid dgv_His. It
''' then calls PosDef_his, which overwrites those same globals with the close button's row position.
''' Because of this the button must be placed after that call, and callers lose their earlier
''' position values.
''' </summary>
Public Class Cls_90_Mask_501
    '*************************************************************************************
    '   Formdefinitionen
    '*************************************************************************************
    Public Shared Sub Mask_Pos_501()

        Dim int_His_h As Integer
        ' Computed before int_Pos_x and int_Pos_y are reset below, so it uses the caller's
        ' position values.
        int_His_h = int_spc1_pan2_height - int_Pos_y - int_txt_Height

        '    "*********************************************************************"
        '    "*********** Container 1 *********************************************"
        '    "*********************************************************************"
        '
        GalvaTor_His.Width = (Int_txt_Width * 2)
        GalvaTor_His.Height = int_His_h
        ' The y coordinate adds int_Pos_x to int_Pos_y, so with int_Pos_x = 10 and int_Pos_y = 50
        ' the form sits at (10, 60).
        GalvaTor_His.Location = New Point(int_Pos_x, int_Pos_x + int_Pos_y)


        ' int_y is also the row step in PosDef_his, so changing it moves the close button too.
        int_y = 20
        ' int_x is the left margin. PosDef_his copies it into int_Pos_x, so the grid and the
        ' button share x = 10.
        int_x = 10


        With GalvaTor_His
            '                    dgv_His_2
            '                    '*****************************************************************************
            int_Pos_x = int_x
            int_Pos_y = int_y
            '
            .dgv_His.Visible = True
            .dgv_His.AllowUserToAddRows = False
            ' With int_x = 10 and int_y = 20, the grid's top-left corner is (10, 20).
            .dgv_His.Location = New Point(int_Pos_x, int_Pos_y)
            .dgv_His.BackColor = Color.AntiqueWhite
            .dgv_His.BorderStyle = BorderStyle.FixedSingle
            .dgv_His.Font = font_Label
            ' Same as Size, so the grid cannot shrink below int_Grid_W by int_Grid_H.
            .dgv_His.MinimumSize = New Size(int_Grid_W, int_Grid_H)
            .dgv_His.Size = New Size(int_Grid_W, int_Grid_H)
            .dgv_His.RowHeadersVisible = False
            .dgv_His.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_His.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
            .dgv_His.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_His.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_His.RowsDefaultCellStyle.ForeColor = Color.Black
            '
            .dgv_His.Columns(0).Width = CInt(int_Grid_W / 100 * 6)
            .dgv_His.Columns(1).Width = CInt(int_Grid_W / 100 * 8)
            .dgv_His.Columns(2).Width = CInt(int_Grid_W / 100 * 5)
            .dgv_His.Columns(3).Width = CInt(int_Grid_W / 100 * 5)
            .dgv_His.Columns(4).Width = CInt(int_Grid_W / 100 * 60)
            '
            int_Zeil = 29
            '
            PosDef_his()
            '
            '''***********************************************************************************
            '''      bt_His_Ende
            '''***********************************************************************************
            .bt_His_Ende.Location = New Point(int_Pos_x, int_Pos_y)
            ' The button takes the row that PosDef_his just computed, (10, 580). It overlaps the
            ' grid if int_Grid_H exceeds 560.
            .bt_His_Ende.BackColor = col_txt
            .bt_His_Ende.MinimumSize = New Size(int_lbl_Height * 2, int_lbl_Height)
            .bt_His_Ende.Size = New Size(int_lbl_Height * 2, int_lbl_Height)
            .bt_His_Ende.TextAlign = ContentAlignment.MiddleLeft
        End With
    End Sub

    ''' <summary>
    ''' With int_Zeil = 29 and int_y = 20, the row is at y = 580.
    ''' </summary>
    Public Shared Sub PosDef_his()
        int_Pos_x = int_x
        int_Pos_y = int_Zeil * int_y

        ' This is the second-column x: the margin plus label and text widths plus a 50-pixel gap.
        ' With widths of 100 and 200 it gives 360.
        int_Pos_x2 = int_Pos_x + int_lbl_Width + int_txt2_Width + 50
        int_Pos_Y2 = int_Pos_y
    End Sub

End Class
