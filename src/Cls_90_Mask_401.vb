' Lays out the GalvaTor_ToDo form. It sizes and positions the form, styles the grid dgv_401 at the
' top left with fixed percentage column widths, and places the Cancel button at row 29. PosDef_401
' turns the shared row number into the shared coordinates used for that button.
Imports System.Data.OleDb
Public Class Cls_90_Mask_401

    ' ******************************************************************************************************
    ' Position
    ' ******************************************************************************************************
    Public Shared Sub Mask_Pos_401()

        ' The form takes the full shared width and is 200 pixels shorter than the shared height.
        GalvaTor_ToDo.Width = Int_91_Width
        GalvaTor_ToDo.Height = int_91_Height - 200
        GalvaTor_ToDo.Location = New Point(150, 80)

        Int_y = 20
        Int_x = 10

        With GalvaTor_ToDo
            int_Pos_x = Int_x
            int_Pos_y = Int_y

            ' Grid
            With .dgv_401
                .Visible = True
                .AllowUserToAddRows = False
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = Color.AntiqueWhite
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = (font_Label)
                .MinimumSize = New System.Drawing.Size(int_Grid_W, int_Grid_H)
                .Size = New System.Drawing.Size(int_Grid_W, int_Grid_H)
                .RowHeadersVisible = False
                .RowsDefaultCellStyle.BackColor = Color.Beige
                ' Selection colours match the normal row colours, so a selected row looks the same
                ' as an unselected one.
                .RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
                .RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
                .RowsDefaultCellStyle.BackColor = Color.Beige
                .RowsDefaultCellStyle.ForeColor = Color.Black

                ' Each width is a percentage of int_Grid_W; for example, 1000 pixels gives 40
                ' here. The eight shares add up to 93 percent. Columns 0 to 7 must already exist,
                ' or Columns(n) throws.
                .Columns(0).Width = int_Grid_W / 100 * 4    'Datum
                .Columns(1).Width = int_Grid_W / 100 * 3    'Geschl
                .Columns(2).Width = int_Grid_W / 100 * 15   'Nachname
                .Columns(3).Width = int_Grid_W / 100 * 15   'Vorname
                .Columns(4).Width = int_Grid_W / 100 * 15   'Gebname
                .Columns(5).Width = int_Grid_W / 100 * 6    ' Relation
                .Columns(6).Width = int_Grid_W / 100 * 30   'AKZ
                .Columns(7).Width = int_Grid_W / 100 * 5    ' ID
            End With

            ' Cancel
            Int_Zeil = 29
            ' Row 29 with Int_y = 20 puts the button at x = 10, y = 580.
            PosDef_401()
            With .bt_401_Cancel
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_txt
                .MinimumSize = New System.Drawing.Size(int_lbl_Height * 2, int_lbl_Height)
                .Size = New System.Drawing.Size(int_lbl_Height * 2, int_lbl_Height)
                .TextAlign = System.Drawing.ContentAlignment.MiddleLeft

            End With

        End With


    End Sub
    ''' <summary>
    ''' Writes the same shared coordinate fields, with the same formulas, as PosDef_301.
    ''' </summary>
    Public Shared Sub PosDef_401()

        int_Pos_x = Int_x
        int_Pos_y = Int_Zeil * int_y
        int_Pos_x2 = int_Pos_x + int_lbl_Width + int_txt2_Width + 50
        int_Pos_Y2 = int_Pos_y


    End Sub

End Class
