' Positions and styles the controls of the GalvaTor form's person-data mask, using one shared
' method that sets fixed locations, sizes, colors and fonts. The layout runs through shared
' fields: for each row the code sets int_Zeil, calls PosDef, and then reads int_Pos_x and
' int_Pos_y. After row 7 it stops calling PosDef and instead moves int_Pos_y down by the heights
' of the controls just placed. The first block stacks the father and mother fields with their
' buttons, then three six-column grids with headings. A second block, starting again at row 3,
' holds a three-column grid, an entry row with two buttons, a viewer and a rotate button.
Imports GalvaTor.Cls_00_Def
Imports GalvaTor.Cls_04_Util
Imports GalvaTor.Cls_10_Mask_01
''' <summary>
''' Holds only shared layout code, so it is called without an instance and works on the form's
''' default instance.
''' </summary>
Class Cls_10_Mask_01
#Region "Personendaten"
    ''' <summary>
    ''' Must run after the grids already have their columns, because column widths are set by index.
    ''' Column indexes 0 to 5, or 0 to 2 for the pictures grid, throw if a grid has fewer columns
    ''' than that. Call order inside matters: each PosDef call must follow the int_Zeil it reads,
    ''' and each manual int_Pos_y step builds on the previous control's position.
    ''' </summary>
    Shared Sub Mask_Pos_01()
        ' int_y is the vertical gap used later below the pictures grid, above the viewer and in
        ' the viewer height.
        int_y = 20
        int_x = 10
        With GalvaTor

#Region "Vater Mutter ..."

            ' Rows are chosen by assigning int_Zeil first and then calling PosDef; the controls
            ' after it use the int_Pos_x and int_Pos_y values in effect after that call.
            int_Zeil = 2
            PosDef()
            With .lbl_01_Vater
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_lbl
                .BorderStyle = 1
                .Font = font_Label
                ' Setting MinimumSize equal to Size keeps the label from shrinking below this
                ' size. The same pairing is used for most controls in this method.
                .MinimumSize() = New Size(int_lbl_Width, int_lbl_Height)
                .Size = New Size(int_lbl_Width, int_lbl_Height)
                .TextAlign = ContentAlignment.MiddleLeft
            End With

            ' The first father field sits directly right of the label, starting int_lbl_Width
            ' pixels further along the same row.
            With .lbx_01_Vater1
                .Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
                .BackColor = col_txt
                .BorderStyle = 1
                .Font = font_Foretext
                .MinimumSize() = New Size(int_txt_Width, int_lbl_Height)
                .Size = New Size(int_txt_Width, int_lbl_Height)
            End With
            int_Zeil = 3
            PosDef()
            With .lbx_01_Vater2
                .Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
                .BackColor = col_txt
                .BorderStyle = 1
                .Font = font_Foretext
                .MinimumSize() = New Size(int_txt_Width, int_lbl_Height)
                .Size = New Size(int_txt_Width, int_lbl_Height)
            End With
            ' The button shares row 3 with the second father field but sits in the label column.
            ' It is two label-heights wide and one high, for example 40 by 20 when int_lbl_Height
            ' is 20.
            With .bt_01_Vater
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_btn
                .MinimumSize() = New Size(int_lbl_Height * 2, int_lbl_Height)
                .Size = New Size(int_lbl_Height * 2, int_lbl_Height)
                .TextAlign = ContentAlignment.MiddleLeft
            End With

            int_Zeil = 4
            PosDef()
            With .lbl_01_Mutter
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_lbl
                .BorderStyle = 1
                .Font = font_Label
                .MinimumSize() = New Size(int_lbl_Width, int_lbl_Height)
                .Size = New Size(int_lbl_Width, int_lbl_Height)
            End With
            With .lbx_01_Mutter1
                .Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
                .BackColor = col_txt
                .BorderStyle = 1
                .Font = font_Foretext
                .MinimumSize() = New Size(int_txt_Width, int_lbl_Height)
                .Size = New Size(int_txt_Width, int_lbl_Height)
            End With
            int_Zeil = 5
            PosDef()
            With .lbx_01_Mutter2
                .Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
                .BackColor = col_txt
                .BorderStyle = 1
                .Font = font_Foretext
                .MinimumSize() = New Size(int_txt_Width, int_lbl_Height)
                .Size = New Size(int_txt_Width, int_lbl_Height)
            End With
            With .bt_01_Mutter
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_btn
                .MinimumSize() = New Size(int_lbl_Height * 2, int_lbl_Height)
                .Size = New Size(int_lbl_Height * 2, int_lbl_Height)
                .TextAlign = ContentAlignment.MiddleLeft
            End With

            int_Zeil = 6
            PosDef()
            With .lbl_01_Geschwister
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_lbl
                .BorderStyle = 1
                .Font = font_Label
                ' The heading is as wide as the grid below it, so it spans the whole block instead
                ' of only the label column.
                .MinimumSize() = New Size(int_lbx_Width, int_lbl_Height)
                .Size = New Size(int_lbx_Width, int_lbl_Height)
            End With
            int_Zeil = 7
            PosDef()
            With .dgv_Geschwister
                .Visible = True
                .AllowUserToAddRows = False
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = Color.AntiqueWhite
                .BorderStyle = 1
                .Font = font_Label
                ' WinForms does not let Size go below MinimumSize, so the grid is at least
                ' int_lbx_Geschw_Height tall even when int_lbx_Height is smaller. The next heading
                ' is placed using int_lbx_Geschw_Height.
                .MinimumSize() = New Size(int_lbx_Width, int_lbx_Geschw_Height)
                .Size = New Size(int_lbx_Width, int_lbx_Height)
                .RowHeadersVisible = (False)
                .RowsDefaultCellStyle.BackColor = Color.Beige
                .RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
                .RowTemplate.Height = int_GridZeileH
                .RowsDefaultCellStyle.BackColor = Color.Beige
                ' Each width is a percentage of int_lbx_Width. "/" gives a Double, which is
                ' rounded when stored. With a width of 800 the columns are 48, 176, 160, 184, 112
                ' and 112, which is 99 percent of the total.
                .Columns(0).Width = int_lbx_Width / 100 * 6
                .Columns(1).Width = int_lbx_Width / 100 * 22
                .Columns(2).Width = int_lbx_Width / 100 * 20
                .Columns(3).Width = int_lbx_Width / 100 * 23
                .Columns(4).Width = int_lbx_Width / 100 * 14
                .Columns(5).Width = int_lbx_Width / 100 * 14
            End With

            ' The marriages heading goes below the siblings grid with half a label-height gap.
            ' With the grid at y 200, a label height of 20 and a grid height of 100, it lands at
            ' 200 + 10 + 100 = 310. An odd label height gives a .5 value that is rounded to even.
            int_Pos_y = int_Pos_y + int_lbl_Height / 2 + int_lbx_Geschw_Height
            With .lbl_01_Ehen
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_lbl
                .BorderStyle = 1
                .Font = font_Label
                .MinimumSize() = New Size(int_lbx_Width, int_lbl_Height)
                .Size = New Size(int_lbx_Width, int_lbl_Height)
            End With
            ' Each grid starts directly under its heading, with no gap.
            int_Pos_y = int_Pos_y + int_lbl_Height
            With .dgv_Ehen
                .Visible = True
                .AllowUserToAddRows = False
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = Color.AntiqueWhite
                .BorderStyle = 1
                .Font = font_Label
                .MinimumSize() = New Size(int_lbx_Width, int_lbx_Ehe_Height)
                .Size = New Size(int_lbx_Width, int_lbx_Height)
                .RowHeadersVisible = (False)
                .RowTemplate.Height = int_GridZeileH
                .RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
                .RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
                .RowsDefaultCellStyle.BackColor = Color.Beige
                .RowsDefaultCellStyle.ForeColor = Color.Black
                .Columns(0).Width = int_lbx_Width / 100 * 6
                .Columns(1).Width = int_lbx_Width / 100 * 22
                .Columns(2).Width = int_lbx_Width / 100 * 20
                .Columns(3).Width = int_lbx_Width / 100 * 23
                .Columns(4).Width = int_lbx_Width / 100 * 14
                .Columns(5).Width = int_lbx_Width / 100 * 14
            End With

            ' The same step as for the siblings grid, here using the marriages grid's minimum
            ' height int_lbx_Ehe_Height.
            int_Pos_y = int_Pos_y + int_lbl_Height / 2 + int_lbx_Ehe_Height
            With .lbl_01_Kinder
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_lbl
                .BorderStyle = 1
                .Font = font_Label
                .MinimumSize() = New Size(int_lbx_Width, int_lbl_Height)
                .Size = New Size(int_lbx_Width, int_lbl_Height)
            End With
            int_Pos_y = int_Pos_y + int_lbl_Height
            With .dgv_Kinder
                .Visible = True
                .AllowUserToAddRows = False
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = Color.AntiqueWhite
                .BorderStyle = 1
                .Font = font_Label
                .MinimumSize() = New Size(int_lbx_Width, int_lbx_Kinder_Height)
                .Size = New Size(int_lbx_Width, int_lbx_Height)
                .RowHeadersVisible = (False)
                .RowTemplate.Height = int_GridZeileH
                .RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
                .RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
                .RowsDefaultCellStyle.BackColor = Color.Beige
                .RowsDefaultCellStyle.ForeColor = Color.Black
                .Columns(0).Width = int_lbx_Width / 100 * 6
                .Columns(1).Width = int_lbx_Width / 100 * 22
                .Columns(2).Width = int_lbx_Width / 100 * 20
                .Columns(3).Width = int_lbx_Width / 100 * 23
                .Columns(4).Width = int_lbx_Width / 100 * 14
                .Columns(5).Width = int_lbx_Width / 100 * 14
            End With
#End Region

            ' The data option starts selected and the picture option unselected.
            .rb_01_Daten.Checked = True
            .rb_01_Pic.Checked = False

            ' Goes back to row 3, so the pictures grid lines up with the second father field row.
            int_Zeil = 3
            PosDef()
            With .dgv_Pictures
                .AllowUserToAddRows = False
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = Color.AntiqueWhite
                .BorderStyle = 1
                .Font = font_Label
                .MinimumSize() = New Size(int_txt_Width, int_lbx_Ehe_Height)
                .Size = New Size(int_txt_Width, int_lbx_Ehe_Height)
                .RowHeadersVisible = (False)
                .RowsDefaultCellStyle.BackColor = Color.Beige
                .RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
                .RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
                .RowsDefaultCellStyle.BackColor = Color.Beige
                .RowsDefaultCellStyle.ForeColor = Color.Black

                .RowTemplate.Height = int_GridZeileH
                ' Widths are 10, 45 and 44 percent of int_txt_Width. With 400 they come to 40, 180
                ' and 176.
                .Columns(0).Width = int_txt_Width / 100 * 10
                .Columns(1).Width = int_txt_Width / 100 * 45
                .Columns(2).Width = int_txt_Width / 100 * 44
            End With

            ' The entry row starts one int_lbx_Ehe_Height below the grid top plus the int_y gap,
            ' so 20 pixels below the grid's bottom edge.
            int_Pos_y = int_Pos_y + (int_lbx_Ehe_Height + int_y)
            With .lbl_01_LFD
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_lbl
                .BorderStyle = 1
                .Font = font_Label
                .MinimumSize() = New Size(int_lbl_Width / 2, int_lbl_Height)
                .Size = New Size(int_lbl_Width / 2, int_lbl_Height)
            End With
            ' In this row int_Pos_x moves right by each control's width, so the controls sit edge
            ' to edge. With a start of 10, int_lbl_Width 100, int_txt2_Width 200 and a label
            ' height of 20, the x positions are 10, 60, 110 and 210.
            int_Pos_x = int_Pos_x + int_lbl_Width / 2
            With .tx_01_LFD
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_txt
                .BorderStyle = 1
                .Font = font_Foretext
                .MinimumSize() = New Size(int_lbl_Width / 2, int_txt_Height)
                .Size = New Size(int_lbl_Width / 2, int_txt_Height)
            End With

            int_Pos_x = int_Pos_x + int_lbl_Width / 2
            With .lbl_01_Bez
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_lbl
                .BorderStyle = 1
                .Font = font_Label
                .MinimumSize() = New Size(int_lbl_Width, int_lbl_Height)
                .Size = New Size(int_lbl_Width, int_lbl_Height)
            End With
            int_Pos_x = int_Pos_x + int_lbl_Width
            With .tx_01_Bez
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_txt
                .BorderStyle = 1
                .Font = font_Foretext
                .MinimumSize() = New Size(int_txt2_Width, int_txt_Height)
                .Size = New Size(int_txt2_Width, int_txt_Height)
            End With
            ' A gap of one label-height comes before the first square button; in the example it
            ' lands at 210 + 200 + 20 = 430.
            int_Pos_x = int_Pos_x + (int_txt2_Width + int_lbl_Height)
            With .bt_01_PicOK
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_btn
                ' The entry-row buttons are square, two label-heights on each side, so they are
                ' taller than the label and text fields next to them.
                .MinimumSize() = New Size(int_lbl_Height * 2, int_lbl_Height * 2)
                .Size = New Size(int_lbl_Height * 2, int_lbl_Height * 2)
                .TextAlign = ContentAlignment.MiddleLeft
            End With

            ' The delete button sits right against the first button, at 470 in the example.
            int_Pos_x = int_Pos_x + (int_lbl_Height * 2)
            With .bt_01_PicDel
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_btn
                .MinimumSize() = New Size(int_lbl_Height * 2, int_lbl_Height * 2)
                .Size = New Size(int_lbl_Height * 2, int_lbl_Height * 2)
                .TextAlign = ContentAlignment.MiddleLeft
            End With

            ' The viewer and rotate button start at x 10, whatever the entry row moved int_Pos_x
            ' to.
            int_Pos_x = 10
            ' The viewer takes the rest of int_spc1_pan2_height below this row, less the two int_y
            ' gaps, the rotate button and one text-field height. With 600, a row at 400, int_y of
            ' 20, a label height of 20 and a text height of 20, it is 100 pixels tall.
            Dim int_Pic_Height As Integer = int_spc1_pan2_height - int_Pos_y - int_txt_Height - (int_y * 2 + int_lbl_Height * 2)
            With .pbx_01_01
                ' The viewer starts int_y below the entry row's top. int_Pos_y itself is not
                ' advanced here, so the rotate-button step below adds the same int_y again.
                .Location = New Point(int_Pos_x, int_Pos_y + int_y)
                .BackColor = Color.AntiqueWhite
                .BorderStyle = 1
                .MinimumSize() = New Size(int_txt_Width, int_Pic_Height)
                .Size = New Size(int_txt_Width, int_Pic_Height)
                .SizeMode = PictureBoxSizeMode.Zoom
            End With
            ' The browser takes exactly the same rectangle as the picture box and starts hidden,
            ' so the picture box is the one shown at first.
            With .web_Brs1
                .Location = New Point(int_Pos_x, int_Pos_y + int_y)
                .BackColor = Color.AntiqueWhite
                .MinimumSize = New Size(int_txt_Width, int_Pic_Height)
                .Size = New Size(int_txt_Width, int_Pic_Height)
                .Visible = False
            End With

            ' Lines the rotate button's right edge up with the viewer's right edge, 10 +
            ' int_txt_Width.
            int_Pos_x = 10 + int_txt_Width - (int_lbl_Height * 2)
            ' The button's top meets the viewer's bottom edge. With the figures in the comment
            ' above, that is 400 + 20 + 100 = 520.
            int_Pos_y = int_Pos_y + (int_y + int_Pic_Height)
            With .bt_Pic_Rotation
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_btn
                .MinimumSize() = New Size(int_lbl_Height * 2, int_lbl_Height * 2)
                .Size = New Size(int_lbl_Height * 2, int_lbl_Height * 2)
                .TextAlign = ContentAlignment.MiddleLeft
                ' The rotate button starts hidden, like the browser.
                .Visible = False
            End With
        End With
    End Sub
#End Region
End Class
