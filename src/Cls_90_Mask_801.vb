' Sizes the GalvaTor_Orte form relative to the screen, then places its labels, combo boxes,
' buttons and grid on a row grid. Mask_Pos_801 sets the spacing globals int_y and int_x. For each
' row it then sets int_Zeil and calls PosDef_Orte, which turns that row number into the shared
' int_Pos_x and int_Pos_y that the controls placed next read. The row must be set before each
' PosDef_Orte call.
Imports System.Data.OleDb.OleDbDataReader

Public Class Cls_90_Mask_801


    Public Shared Sub Mask_Pos_801()

        ' The form is 350 pixels shorter and 450 narrower than the screen, so a 1920 by 1080
        ' screen gives a 1470 by 730 form.
        Dim int_High As Integer = int_Screen_H - 350
        Dim int_Wide As Integer = int_Screen_W - 450

        int_y = 20      'Zeilenabstand
        int_x = 10      'Spaltenabstand

        GalvaTor_Orte.Width = int_Wide
        GalvaTor_Orte.Height = int_High
        ' This runs before the first PosDef_Orte call, so it uses whatever int_Pos_x and int_Pos_y
        ' hold from earlier code.
        GalvaTor_Orte.Location = New Point(int_Pos_x, int_Pos_x + int_Pos_y)

        With GalvaTor_Orte

            int_Zeil = 1
            PosDef_Orte()
            .lbl_t08_Ort.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_t08_Ort.BackColor = col_lbl
            .lbl_t08_Ort.BorderStyle = 1
            .lbl_t08_Ort.Font = font_Label
            .lbl_t08_Ort.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_t08_Ort.Size = New Size(int_lbl_Width, int_lbl_Height)

            ' The combo box starts where the label ends, at the row's x plus int_lbl_Width, and is
            ' half the text width.
            .cbx_t08_Ort.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .cbx_t08_Ort.BackColor = col_txt
            .cbx_t08_Ort.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .cbx_t08_Ort.AutoCompleteSource = AutoCompleteSource.CustomSource
            .cbx_t08_Ort.AutoCompleteCustomSource = scA_Nam1
            .cbx_t08_Ort.Font = font_Foretext
            .cbx_t08_Ort.MinimumSize = New Size(int_txt_Width / 2, int_txt_Height)
            .cbx_t08_Ort.Size = New Size(int_txt_Width / 2, int_txt_Height)

            int_Zeil = 2
            PosDef_Orte()
            .lbl_t08_Event.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_t08_Event.BackColor = col_lbl
            .lbl_t08_Event.BorderStyle = 1
            .lbl_t08_Event.Font = font_Label
            .lbl_t08_Event.MinimumSize = New Size(int_lbl_Width, int_lbl_Height)
            .lbl_t08_Event.Size = New Size(int_lbl_Width, int_lbl_Height)

            .cbx_t08_Event.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .cbx_t08_Event.BackColor = col_txt
            .cbx_t08_Event.Font = font_Foretext
            .cbx_t08_Event.MinimumSize = New Size(int_txt_Width / 2, int_txt_Height)
            .cbx_t08_Event.Size = New Size(int_txt_Width / 2, int_txt_Height)

            ' Rows 3 and 5 are skipped, which leaves an empty row of int_y pixels before the
            ' buttons and another before the grid.
            int_Zeil = 4
            PosDef_Orte()
            .bt_t08_Go.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_t08_Go.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            ' Each button is half a label wide, but the buttons sit a full label width apart, so
            ' gaps remain between Go, Cancel and Neu.
            .bt_t08_Go.Size = New Size(int_lbl_Width / 2, int_lbl_Height)
            .bt_t08_Go.TextAlign = ContentAlignment.MiddleLeft

            .bt_t08_Cancel.Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
            .bt_t08_Cancel.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_t08_Cancel.Size = New Size(int_lbl_Width / 2, int_lbl_Height)
            .bt_t08_Cancel.TextAlign = ContentAlignment.MiddleLeft

            .bt_t08_Neu.Location = New Point(int_Pos_x + int_lbl_Width * 2, int_Pos_y)
            .bt_t08_Neu.MinimumSize = New Size(int_lbl_Height, int_lbl_Height)
            .bt_t08_Neu.Size = New Size(int_lbl_Width / 2, int_lbl_Height)
            .bt_t08_Neu.TextAlign = ContentAlignment.MiddleLeft

            int_Zeil = 6
            PosDef_Orte()
            .dgv_Orte.Visible = True
            .dgv_Orte.AllowUserToAddRows = False
            .dgv_Orte.Location = New Point(int_Pos_x, int_Pos_y)
            .dgv_Orte.BackColor = Color.AntiqueWhite
            .dgv_Orte.BorderStyle = 1
            .dgv_Orte.Font = font_Label
            .dgv_Orte.MinimumSize = New Size(int_Grid_W, int_Grid_H)
            .dgv_Orte.Size = New Size(int_Grid_W, int_Grid_H)
            .dgv_Orte.RowHeadersVisible = False
            .dgv_Orte.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Orte.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
            .dgv_Orte.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_Orte.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Orte.RowsDefaultCellStyle.ForeColor = Color.Black
            ' Column widths are 5, 12, 35, 31 and 15 percent of the grid width, 98 in total, so a
            ' 1000 pixel grid gives 50, 120, 350, 310 and 150. The grid must already have at least
            ' five columns, or Columns(4) throws.
            .dgv_Orte.Columns(0).Width = int_Grid_W / 100 * 5
            .dgv_Orte.Columns(1).Width = int_Grid_W / 100 * 12
            .dgv_Orte.Columns(2).Width = int_Grid_W / 100 * 35
            .dgv_Orte.Columns(3).Width = int_Grid_W / 100 * 31
            .dgv_Orte.Columns(4).Width = int_Grid_W / 100 * 15

        End With

    End Sub

    Public Shared Sub PosDef_Orte()

        ' Row n lies at n times int_y, so with int_y at 20 row 1 is at y 20 and row 6 at y 120.
        ' The x value is always the column spacing.
        int_Pos_x = int_x
        int_Pos_y = int_Zeil * int_y

        ' The second column starts past the label and a second text field, plus a 50 pixel gap, on
        ' the same row.
        int_Pos_x2 = int_Pos_x + int_lbl_Width + int_txt2_Width + 50
        int_Pos_Y2 = int_Pos_y

    End Sub

End Class
