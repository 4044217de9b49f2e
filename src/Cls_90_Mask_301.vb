''' <summary>
''' Lays out the GalvaTor_PersK form. It sizes the form from shared screen dimensions, then places a
''' header label, a group box, six label-and-text-box rows, a run of borderless date-part boxes and
''' two buttons. Mask_Pos_301 drives the layout. Before each row it sets the shared row number
''' Int_Zeil and calls PosDef_301, which turns that number into the shared coordinates int_Pos_x and
''' int_Pos_y that the following With blocks read. If a row skips that step, its controls take the
''' previous row's position. All sizes, fonts and colours come from shared fields that must hold
''' values before Mask_Pos_301 runs.
''' </summary>
Public Class Cls_90_Mask_301


    ' ******************************************************************************************************
    ' Position
    ' ******************************************************************************************************
    Public Shared Sub Mask_Pos_301()

        ' In VB "/" is floating-point division, so the width is three fifths of Int_91_Width,
        ' rounded back to an integer on assignment. For example, Int_91_Width = 1000 gives a form
        ' 600 pixels wide. The height is 500 less than int_91_Height.
        GalvaTor_PersK.Width = Int_91_Width / 5 * 3
        GalvaTor_PersK.Height = int_91_Height - 500
        GalvaTor_PersK.BackColor = Color.AntiqueWhite
        GalvaTor_PersK.Location = New System.Drawing.Point(150, 150)

        ' The group box size is taken from the form size just set, so it leaves a 50-pixel margin
        ' in width and 180 in height. This step must follow the form sizing.
        int_gbx3_Width = GalvaTor_PersK.Width - 50
        int_gbx3_Height = GalvaTor_PersK.Height - 180

        With GalvaTor_PersK
            Int_x = 20  ' Startposition links
            Int_y = 20  ' Höhe einer Zeile

            ' Int_Zeil is a row index. PosDef_301 multiplies it by Int_y (20), so row 2 puts the
            ' header at x = 20, y = 40.
            Int_Zeil = 2
            PosDef_301()
            With .lbl_301_Header
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_lbl
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = font_Label
                .MinimumSize = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
                .Size = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
                .TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            End With

            'Umrandung
            Int_Zeil = 4

            ' Row 4 gives y = 80 for the group box.
            PosDef_301()
            With .gbx_301_Pers
                .Location = New Point(int_Pos_x, int_Pos_y)
                .MinimumSize = New System.Drawing.Size(int_gbx3_Width, int_gbx3_Height)
                .Size = New System.Drawing.Size(int_gbx3_Height, int_gbx3_Height)
                .BackColor = col_Back
            End With

            ' The field rows restart at 1 and go down one row at a time. With Int_y = 20, the six
            ' labels sit at y = 20, 40, 60, 80, 100 and 120. Any label or text box taller than 20
            ' pixels reaches into the next row.
            Int_Zeil = 1
            PosDef_301()
            With .lbl_301_ID
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_lbl
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = font_Label
                .MinimumSize = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
                .Size = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
                .TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            End With

            With .tx_301_ID
                ' Each text box starts where its label ends, at int_Pos_x + int_lbl_Width, so
                ' label and box form one line. The ID, Geschl and GDat boxes take int_lbl_Width as
                ' their width; the other boxes use int_txt_Width.
                .Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
                .BackColor = col_txt
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = font_Foretext
                .MinimumSize = New System.Drawing.Size(int_lbl_Width, int_txt_Height)
                .Size = New System.Drawing.Size(int_lbl_Width, int_txt_Height)
                ' ReadOnly is set here and on tx_301_GDat only.
                .ReadOnly = True
            End With

            Int_Zeil = 2
            PosDef_301()
            With .lbl_301_Name
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_lbl
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = font_Label
                .MinimumSize = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
                .Size = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
                .TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            End With

            With .tx_301_Name
                .Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
                .BackColor = col_txt
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = font_Foretext
                .MinimumSize = New System.Drawing.Size(int_txt_Width, int_txt_Height)
                .Size = New System.Drawing.Size(int_txt_Width, int_txt_Height)
            End With


            Int_Zeil = 3
            PosDef_301()
            With .lbl_301_GebName
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_lbl
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = font_Label
                .MinimumSize = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
                .Size = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
                .TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            End With

            With .tx_301_GebName
                .Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
                .BackColor = col_txt
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = font_Foretext
                .MinimumSize = New System.Drawing.Size(int_txt_Width, int_txt_Height)
                .Size = New System.Drawing.Size(int_txt_Width, int_txt_Height)
            End With
            Int_Zeil = 4
            PosDef_301()
            With .lbl_301_Vorname
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_lbl
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = font_Label
                .MinimumSize = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
                .Size = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
                .TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            End With

            With .tx_301_Vorname
                .Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
                .BackColor = col_txt
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = font_Foretext
                .MinimumSize = New System.Drawing.Size(int_txt_Width, int_txt_Height)
                .Size = New System.Drawing.Size(int_txt_Width, int_txt_Height)
            End With

            Int_Zeil = 5
            PosDef_301()
            With .lbl_301_Geschl
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_lbl
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = font_Label
                .MinimumSize = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
                .Size = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
                .TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            End With

            With .tx_301_Geschl
                .Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
                .BackColor = col_txt
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = font_Foretext
                .MinimumSize = New System.Drawing.Size(int_lbl_Width, int_txt_Height)
                .Size = New System.Drawing.Size(int_lbl_Width, int_txt_Height)
            End With
            Int_Zeil = 6
            PosDef_301()
            With .lbl_301_GDat
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_lbl
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = font_Label
                .MinimumSize = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
                .Size = New System.Drawing.Size(int_lbl_Width, int_lbl_Height)
                .TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            End With

            With .tx_301_GDat
                .Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
                .BackColor = col_txt
                .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                .Font = font_Foretext
                .MinimumSize = New System.Drawing.Size(int_lbl_Width, int_txt_Height)
                .Size = New System.Drawing.Size(int_lbl_Width, int_txt_Height)
                .ReadOnly = True
            End With

            ' The date-part boxes are inset 2 pixels right and 2 pixels down from the bordered
            ' tx_301_GDat, so they sit inside its border. These lines overwrite the x2/y2 values
            ' PosDef_301 has just computed. Example: int_Pos_x = 20, int_lbl_Width = 150 and row 6
            ' (y = 120) put the first part at (172, 122).
            int_Pos_Y2 = int_Pos_y + 2
            int_Pos_x2 = int_Pos_x + 2 + int_lbl_Width

            With .tx_301_GDat_TT
                .Location = New Point(int_Pos_x2, int_Pos_Y2)
                .BackColor = col_txt
                .BorderStyle = System.Windows.Forms.BorderStyle.None
                .Font = font_Foretext
                .MinimumSize = New System.Drawing.Size(int_DatTT_Width, int_Dat_Height)
                .Size = New System.Drawing.Size(int_DatTT_Width, int_Dat_Height)
            End With
            ' Each later part starts where the previous one ends. The order TT, P1, MM, P2, JJ is
            ' therefore the left-to-right order on screen, and the run is as long as the sum of
            ' these widths.
            int_Pos_x2 = int_Pos_x2 + int_DatTT_Width

            With .tx_301_GDat_P1
                .Location = New Point(int_Pos_x2, int_Pos_Y2)
                .BackColor = col_txt
                .BorderStyle = System.Windows.Forms.BorderStyle.None
                .Font = font_Foretext
                .MinimumSize = New System.Drawing.Size(int_DatP_Width, int_Dat_Height)
                .Size = New System.Drawing.Size(int_DatP_Width, int_Dat_Height)
            End With

            int_Pos_x2 = int_Pos_x2 + int_DatP_Width

            With .tx_301_GDat_MM
                .Location = New Point(int_Pos_x2, int_Pos_Y2)
                .BackColor = col_txt
                .BorderStyle = System.Windows.Forms.BorderStyle.None
                .Font = font_Foretext
                .MinimumSize = New System.Drawing.Size(int_DatMM_Width, int_Dat_Height)
                .Size = New System.Drawing.Size(int_DatMM_Width, int_Dat_Height)
            End With

            int_Pos_x2 = int_Pos_x2 + int_DatMM_Width

            With .tx_301_GDat_P2
                .Location = New Point(int_Pos_x2, int_Pos_Y2)
                .BackColor = col_txt
                .BorderStyle = System.Windows.Forms.BorderStyle.None
                .Font = font_Foretext
                .MinimumSize = New System.Drawing.Size(int_DatP_Width, int_Dat_Height)
                .Size = New System.Drawing.Size(int_DatP_Width, int_Dat_Height)
            End With

            int_Pos_x2 = int_Pos_x2 + int_DatP_Width

            With .tx_301_GDat_JJ
                .Location = New Point(int_Pos_x2, int_Pos_Y2)
                .BackColor = col_txt
                .BorderStyle = System.Windows.Forms.BorderStyle.None
                .Font = font_Foretext
                .MinimumSize = New System.Drawing.Size(int_DatJJ_Width, int_Dat_Height)
                .Size = New System.Drawing.Size(int_DatJJ_Width, int_Dat_Height)
            End With

            ' OK
            Int_Zeil = 14
            ' Row 14 gives y = 280 for both buttons.
            PosDef_301()
            With .bt_301_OK
                .Location = New Point(int_Pos_x, int_Pos_y)
                .BackColor = col_txt
                ' The label width is halved with floating division and rounded on assignment, so
                ' int_lbl_Width = 150 gives a button 75 wide.
                .MinimumSize = New System.Drawing.Size(int_lbl_Width / 2, int_lbl_Height)
                .Size = New System.Drawing.Size(int_lbl_Width / 2, int_lbl_Height)
                .TextAlign = System.Drawing.ContentAlignment.MiddleLeft
                .Visible = True
            End With

            ' Cancel
            With .bt_301_Cancel
                ' Cancel starts one full label width to the right of OK. This leaves a gap of half
                ' a label width between the two half-width buttons. With 150, OK spans x = 20 to
                ' 95 and Cancel starts at 170.
                .Location = New Point(int_Pos_x + int_lbl_Width, int_Pos_y)
                .BackColor = col_txt
                .MinimumSize = New System.Drawing.Size(int_lbl_Width / 2, int_lbl_Height)
                .Size = New System.Drawing.Size(int_lbl_Width / 2, int_lbl_Height)
                .TextAlign = System.Drawing.ContentAlignment.MiddleLeft
                .Visible = True
            End With

        End With

    End Sub
    ''' <summary>
    ''' Turns the current Int_Zeil into coordinates in shared fields and returns nothing. Callers
    ''' must read int_Pos_x and int_Pos_y after the call and before the next call overwrites them.
    ''' </summary>
    Public Shared Sub PosDef_301()

        int_Pos_x = int_x
        int_Pos_y = int_Zeil * int_y
        ' The second-column x lies one label width, plus int_txt2_Width, plus a 50-pixel gap to
        ' the right of the row start. Its y matches the row.
        int_Pos_x2 = int_Pos_x + int_lbl_Width + int_txt2_Width + 50
        int_Pos_Y2 = int_Pos_y


    End Sub

End Class
