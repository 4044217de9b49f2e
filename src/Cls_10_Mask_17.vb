''' <summary>
''' Lays out the Tab_Paten page of the GalvaTor form as two stacked sections, each a full-width
''' header label followed by a DataGridView. Like the other mask routines, it works only through
''' shared layout variables: it sets int_x, int_y and a row number, calls PosDef, and places
''' controls from int_Pos_x and int_Pos_y. The Paten section uses row 1 and the Zeugen section uses
''' row 13. Both grids get the same styling and the same six column shares. The grids must already
''' contain six columns before this runs.
''' </summary>
Friend Class Cls_10_Mask_17
''--------------------------------------------------------------------------
    ''' <summary>
    ''' Mit dieser Routine werden die Elemente-Größen definiert und positioniert
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub Mask_Pos_17()
        With GalvaTor
            int_y = 20 : int_x = 10
            .Tab_Paten.BackColor = col_Back
            int_Zeil = 1 : PosDef()
            .lbl_17_Paten.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .lbl_17_Paten.BackColor = col_lbl
            .lbl_17_Paten.BorderStyle = BorderStyle.FixedSingle : .lbl_17_Paten.Font = font_Label
            .lbl_17_Paten.MinimumSize = New System.Drawing.Size(int_lbl_Width + int_txt_Width, int_lbl_Height)
            .lbl_17_Paten.Size = New System.Drawing.Size(int_lbl_Width + int_txt_Width, int_lbl_Height)
            ' The grid starts one label height below its header, so the two sit flush.
            int_Pos_y += int_lbl_Height

            .dgv_17_Paten.Visible = True
            .dgv_17_Paten.AllowUserToAddRows = False
            .dgv_17_Paten.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .dgv_17_Paten.BackColor = Color.AntiqueWhite
            .dgv_17_Paten.BorderStyle = BorderStyle.FixedSingle : .dgv_17_Paten.Font = font_Label
            ' MinimumSize uses int_lbx_Kinder_Height while Size uses int_lbx_Height. A control is
            ' never smaller than its MinimumSize, so the grid ends up at least
            ' int_lbx_Kinder_Height tall whatever int_lbx_Height holds.
            .dgv_17_Paten.MinimumSize = New System.Drawing.Size(int_lbx_Width, int_lbx_Kinder_Height)
            .dgv_17_Paten.Size = New System.Drawing.Size(int_lbx_Width, int_lbx_Height)

            .dgv_17_Paten.RowHeadersVisible = False  ' ''--Row-Selektor-Zeilen werden versteckt
            .dgv_17_Paten.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige   ''---> Standard-Farbe wird eingestellt
            .dgv_17_Paten.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_17_Paten.RowsDefaultCellStyle.BackColor = Color.Beige                    '--* Definition der default-Farbe
            .dgv_17_Paten.RowsDefaultCellStyle.ForeColor = Color.Black

            ' The six shares add up to 99 percent of int_lbx_Width. Each product is a Double
            ' rounded into the Integer Width, so int_lbx_Width 600 gives 36, 144, 144, 138, 66 and
            ' 66.
            .dgv_17_Paten.Columns(0).Width = int_lbx_Width / 100 * 6       'int
            .dgv_17_Paten.Columns(1).Width = int_lbx_Width / 100 * 24     'Nam1
            .dgv_17_Paten.Columns(2).Width = int_lbx_Width / 100 * 24     'Nam2
            .dgv_17_Paten.Columns(3).Width = int_lbx_Width / 100 * 23     'Ort
            .dgv_17_Paten.Columns(4).Width = int_lbx_Width / 100 * 11     'Dat.
            .dgv_17_Paten.Columns(5).Width = int_lbx_Width / 100 * 11

            ' The Zeugen header is placed at the position PosDef sets for row 13, not at the
            ' bottom of the Paten grid. The grid height and the row spacing together therefore
            ' decide whether the two sections overlap.
            int_Zeil = 13 : PosDef()
            .lbl_17_Zeugen.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .lbl_17_Zeugen.BackColor = col_lbl
            .lbl_17_Zeugen.BorderStyle = BorderStyle.FixedSingle : .lbl_17_Zeugen.Font = font_Label
            .lbl_17_Zeugen.MinimumSize = New System.Drawing.Size(int_lbl_Width + int_txt_Width, int_lbl_Height)
            .lbl_17_Zeugen.Size = New System.Drawing.Size(int_lbl_Width + int_txt_Width, int_lbl_Height)
            int_Pos_y += int_lbl_Height

            .dgv_17_Zeugen.Visible = True
            .dgv_17_Zeugen.AllowUserToAddRows = False
            .dgv_17_Zeugen.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .dgv_17_Zeugen.BackColor = Color.AntiqueWhite
            .dgv_17_Zeugen.BorderStyle = BorderStyle.FixedSingle : .dgv_17_Zeugen.Font = font_Label
            .dgv_17_Zeugen.MinimumSize = New System.Drawing.Size(int_lbx_Width, int_lbx_Kinder_Height)
            .dgv_17_Zeugen.Size = New System.Drawing.Size(int_lbx_Width, int_lbx_Height)

            .dgv_17_Zeugen.RowHeadersVisible = False  ' ''--Row-Selektor-Zeilen werden versteckt
            .dgv_17_Zeugen.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige   ''---> Standard-Farbe wird eingestellt
            .dgv_17_Zeugen.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_17_Zeugen.RowsDefaultCellStyle.BackColor = Color.Beige                    '--* Definition der default-Farbe
            .dgv_17_Zeugen.RowsDefaultCellStyle.ForeColor = Color.Black

            .dgv_17_Zeugen.Columns(0).Width = int_lbx_Width / 100 * 6       'int
            .dgv_17_Zeugen.Columns(1).Width = int_lbx_Width / 100 * 24     'Nam1
            .dgv_17_Zeugen.Columns(2).Width = int_lbx_Width / 100 * 24     'Nam2
            .dgv_17_Zeugen.Columns(3).Width = int_lbx_Width / 100 * 23     'Ort
            .dgv_17_Zeugen.Columns(4).Width = int_lbx_Width / 100 * 11     'Dat.
            .dgv_17_Zeugen.Columns(5).Width = int_lbx_Width / 100 * 11

        End With
    End Sub
End Class
