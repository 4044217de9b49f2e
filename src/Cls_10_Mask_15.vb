''' <summary>
''' Positions and styles every control on Tab_Beruf. It keeps no state of its own and works only
''' through the shared layout variables and the GalvaTor form.
''' </summary>
Friend Class Cls_10_Mask_15
''--------------------------------------------------------------------------
    ''' <summary>
    ''' Mit dieser Routine werden die Elemente-Größen definiert und positioniert
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub Mask_Pos_15()
        ' All members below are reached through the GalvaTor form, and the routine only sets
        ' layout properties from the shared int_*, col_* and font_* values. It must therefore run
        ' after those values and the form's controls exist.
        With GalvaTor
            ' int_x and int_y are reset at the start of every Mask_Pos routine shown here, so
            ' positions on this tab do not depend on what an earlier layout routine left in these
            ' shared variables.
            int_y = 20 : int_x = 10
            .Tab_Beruf.BackColor = col_Back
            ' Each row follows the same order: set int_Zeil, call PosDef, then read int_Pos_x and
            ' int_Pos_y for the row's first control. This tab uses rows 2, 4, 5 and 7.
            int_Zeil = 2 : PosDef()
            .lbl_15_Beruf.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .lbl_15_Beruf.BackColor = col_lbl
            .lbl_15_Beruf.BorderStyle = BorderStyle.FixedSingle : .lbl_15_Beruf.Font = font_Label
            ' MinimumSize is set to the same value as Size, so the label cannot be shrunk below
            ' its layout width and height afterwards.
            .lbl_15_Beruf.MinimumSize = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
            .lbl_15_Beruf.Size = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
            ' The text box sits directly right of the label at int_Pos_x plus int_lbl_Width.
            ' int_Pos_x itself is left unchanged here, unlike on the date rows below, which
            ' advance it control by control.
            .tx_15_Beruf.Location = New System.Drawing.Point(int_Pos_x + int_lbl_Width, int_Pos_y) : .tx_15_Beruf.BackColor = col_txt : .tx_15_Beruf.ForeColor = col_Pers
            .tx_15_Beruf.BorderStyle = BorderStyle.FixedSingle : .tx_15_Beruf.Font = font_Foretext_Bold
            .tx_15_Beruf.MinimumSize = New System.Drawing.Size(int_txt_Width, int_txt_Height)
            .tx_15_Beruf.Size = New System.Drawing.Size(int_txt_Width, int_txt_Height)

            int_Zeil = 4 : PosDef()
            .lbl_15_DatVon.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .lbl_15_DatVon.BackColor = col_lbl
            .lbl_15_DatVon.BorderStyle = BorderStyle.FixedSingle : .lbl_15_DatVon.Font = font_Label
            .lbl_15_DatVon.MinimumSize = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
            .lbl_15_DatVon.Size = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
            ' From here int_Pos_x moves right by each control's width, so the date parts form one
            ' line: label, day box, separator label, month box, separator label, year box. With
            ' int_Pos_x 10, int_lbl_Width 120 and int_DatTT_Width 30, the day box starts at 130
            ' and the first separator at 160.
            int_Pos_x += int_lbl_Width
            .tx_15_Dat1_TT.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .tx_15_Dat1_TT.BackColor = col_txt : .tx_15_Dat1_TT.ForeColor = col_Pers
            .tx_15_Dat1_TT.BorderStyle = BorderStyle.FixedSingle : .tx_15_Dat1_TT.Font = font_Foretext_Bold
            ' All date parts share int_Dat_Height; only the widths differ per part (day,
            ' separator, month, year).
            .tx_15_Dat1_TT.MinimumSize = New System.Drawing.Size(int_DatTT_Width, int_Dat_Height)
            .tx_15_Dat1_TT.Size = New System.Drawing.Size(int_DatTT_Width, int_Dat_Height)
            int_Pos_x += int_DatTT_Width
            .lbl_15_Dat1_P1.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .lbl_15_Dat1_P1.BackColor = col_lbl
            .lbl_15_Dat1_P1.BorderStyle = BorderStyle.FixedSingle : .lbl_15_Dat1_P1.Font = font_Label
            .lbl_15_Dat1_P1.MinimumSize = New System.Drawing.Size(int_DatP_Width, int_Dat_Height)
            .lbl_15_Dat1_P1.Size = New System.Drawing.Size(int_DatP_Width, int_Dat_Height)
            int_Pos_x += int_DatP_Width
            .tx_15_Dat1_MM.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .tx_15_Dat1_MM.BackColor = col_txt : .tx_15_Dat1_MM.ForeColor = col_Pers
            .tx_15_Dat1_MM.BorderStyle = BorderStyle.FixedSingle : .tx_15_Dat1_MM.Font = font_Foretext_Bold
            .tx_15_Dat1_MM.MinimumSize = New System.Drawing.Size(int_DatMM_Width, int_Dat_Height)
            .tx_15_Dat1_MM.Size = New System.Drawing.Size(int_DatMM_Width, int_Dat_Height)
            int_Pos_x += int_DatMM_Width
            .lbl_15_Dat1_P2.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .lbl_15_Dat1_P2.BackColor = col_lbl
            .lbl_15_Dat1_P2.BorderStyle = BorderStyle.FixedSingle : .lbl_15_Dat1_P2.Font = font_Label
            .lbl_15_Dat1_P2.MinimumSize = New System.Drawing.Size(int_DatP_Width, int_Dat_Height)
            .lbl_15_Dat1_P2.Size = New System.Drawing.Size(int_DatP_Width, int_Dat_Height)
            int_Pos_x += int_DatP_Width
            .tx_15_Dat1_JJ.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .tx_15_Dat1_JJ.BackColor = col_txt : .tx_15_Dat1_JJ.ForeColor = col_Pers
            .tx_15_Dat1_JJ.BorderStyle = BorderStyle.FixedSingle : .tx_15_Dat1_JJ.Font = font_Foretext_Bold
            .tx_15_Dat1_JJ.MinimumSize = New System.Drawing.Size(int_DatJJ_Width, int_Dat_Height)
            .tx_15_Dat1_JJ.Size = New System.Drawing.Size(int_DatJJ_Width, int_Dat_Height)

            ' Row 5 repeats the row-4 layout for the second date. int_Pos_x was advanced across
            ' row 4, so the label here starts from whatever PosDef leaves in int_Pos_x.
            int_Zeil = 5 : PosDef()
            .lbl_15_DatBis.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .lbl_15_DatBis.BackColor = col_lbl
            .lbl_15_DatBis.BorderStyle = BorderStyle.FixedSingle : .lbl_15_DatBis.Font = font_Label
            .lbl_15_DatBis.MinimumSize = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
            .lbl_15_DatBis.Size = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
            int_Pos_x += int_lbl_Width
            .tx_15_Dat2_TT.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .tx_15_Dat2_TT.BackColor = col_txt : .tx_15_Dat2_TT.ForeColor = col_Pers
            .tx_15_Dat2_TT.BorderStyle = BorderStyle.Fixed3D : .tx_15_Dat2_TT.Font = font_Foretext_Bold
            .tx_15_Dat2_TT.MinimumSize = New System.Drawing.Size(int_DatTT_Width, int_Dat_Height)
            .tx_15_Dat2_TT.Size = New System.Drawing.Size(int_DatTT_Width, int_Dat_Height)
            int_Pos_x += int_DatTT_Width
            .lbl_15_Dat2_P1.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .lbl_15_Dat2_P1.BackColor = col_lbl
            .lbl_15_Dat2_P1.BorderStyle = BorderStyle.FixedSingle : .lbl_15_Dat2_P1.Font = font_Label
            .lbl_15_Dat2_P1.MinimumSize = New System.Drawing.Size(int_DatP_Width, int_Dat_Height)
            .lbl_15_Dat2_P1.Size = New System.Drawing.Size(int_DatP_Width, int_Dat_Height)
            int_Pos_x += int_DatP_Width
            .tx_15_Dat2_MM.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .tx_15_Dat2_MM.BackColor = col_txt : .tx_15_Dat2_MM.ForeColor = col_Pers
            .tx_15_Dat2_MM.BorderStyle = BorderStyle.FixedSingle : .tx_15_Dat2_MM.Font = font_Foretext_Bold
            .tx_15_Dat2_MM.MinimumSize = New System.Drawing.Size(int_DatMM_Width, int_Dat_Height)
            .tx_15_Dat2_MM.Size = New System.Drawing.Size(int_DatMM_Width, int_Dat_Height)
            int_Pos_x += int_DatMM_Width
            .lbl_15_Dat2_P2.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .lbl_15_Dat2_P2.BackColor = col_lbl
            .lbl_15_Dat2_P2.BorderStyle = BorderStyle.FixedSingle : .lbl_15_Dat2_P2.Font = font_Label
            .lbl_15_Dat2_P2.MinimumSize = New System.Drawing.Size(int_DatP_Width, int_Dat_Height)
            .lbl_15_Dat2_P2.Size = New System.Drawing.Size(int_DatP_Width, int_Dat_Height)
            int_Pos_x += int_DatP_Width
            .tx_15_Dat2_JJ.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .tx_15_Dat2_JJ.BackColor = col_txt : .tx_15_Dat2_JJ.ForeColor = col_Pers
            .tx_15_Dat2_JJ.BorderStyle = BorderStyle.FixedSingle : .tx_15_Dat2_JJ.Font = font_Foretext_Bold
            .tx_15_Dat2_JJ.MinimumSize = New System.Drawing.Size(int_DatJJ_Width, int_Dat_Height)
            .tx_15_Dat2_JJ.Size = New System.Drawing.Size(int_DatJJ_Width, int_Dat_Height)

            int_Zeil = 7 : PosDef()
            .lbl_15_Berufe.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .lbl_15_Berufe.BackColor = col_lbl
            .lbl_15_Berufe.BorderStyle = BorderStyle.FixedSingle : .lbl_15_Berufe.Font = font_Label
            ' The header label spans int_lbl_Width plus int_txt_Width, the same total width as the
            ' label and text box pair on row 2.
            .lbl_15_Berufe.MinimumSize = New System.Drawing.Size(int_lbl_Width + int_txt_Width, int_lbl_Height)
            .lbl_15_Berufe.Size = New System.Drawing.Size(int_lbl_Width + int_txt_Width, int_lbl_Height)
            ' Moving int_Pos_y down by one label height places the grid directly under the header
            ' label with no gap.
            int_Pos_y += int_lbl_Height

            .dgv_15_Beruf.Visible = True
            ' With AllowUserToAddRows off, the grid shows no empty new-row line at the bottom, and
            ' users cannot add rows through the grid.
            .dgv_15_Beruf.AllowUserToAddRows = False
            .dgv_15_Beruf.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .dgv_15_Beruf.BackColor = col_txt
            .dgv_15_Beruf.BorderStyle = BorderStyle.FixedSingle : .dgv_15_Beruf.Font = font_Foretext
            .dgv_15_Beruf.MinimumSize = New System.Drawing.Size(int_lbx_Width, int_lbx_Kinder_Height)
            .dgv_15_Beruf.Size = New System.Drawing.Size(int_lbx_Width, int_lbx_Kinder_Height)
            .dgv_15_Beruf.RowHeadersVisible = False  ' ''--Row-Selektor-Zeilen werden versteckt
            .dgv_15_Beruf.RowsDefaultCellStyle.BackColor = Color.Beige
            ' Selection colours are set to the same Beige and Black as the normal rows, so a
            ' selected row looks like any other row. RowTemplate settings apply to rows created
            ' after this point.
            .dgv_15_Beruf.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige                             ''---> Es wird die Standard-Farbe eingestellt
            .dgv_15_Beruf.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_15_Beruf.RowsDefaultCellStyle.BackColor = Color.Beige                                              ''--* Definition der default-Farbe
            .dgv_15_Beruf.RowsDefaultCellStyle.ForeColor = Color.Black
            ' The four widths are shares of int_lbx_Width: 6, 15, 15 and 64 percent, together 100.
            ' The / operator yields a Double that is rounded when stored in the Integer Width, so
            ' int_lbx_Width 550 gives 33, 82, 82 and 352. Columns 0 to 3 must already exist,
            ' otherwise indexing Columns throws.
            .dgv_15_Beruf.Columns(0).Width = int_lbx_Width / 100 * 6      'int
            .dgv_15_Beruf.Columns(1).Width = int_lbx_Width / 100 * 15     'Dat T.M.
            .dgv_15_Beruf.Columns(2).Width = int_lbx_Width / 100 * 15     'Dat J
            .dgv_15_Beruf.Columns(3).Width = int_lbx_Width / 100 * 64 'Beruf

        End With
    End Sub
End Class
