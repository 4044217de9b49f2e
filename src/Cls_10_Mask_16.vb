''' <summary>
''' Lays out the single rich text box on Tab_Text of the GalvaTor form. After resetting the shared
''' start values and calling PosDef for row 1, it places the box one label height lower and sizes it
''' to int_lbx_Width by int_rtx_Text_Height.
''' </summary>
Friend Class Cls_10_Mask_16
''--------------------------------------------------------------------------
    ''' <summary>
    ''' Mit dieser Routine werden die Elemente-Größen definiert und positioniert
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub Mask_Pos_16()
        '=========================================================================
        'Position_Festlegen:
        '-------------------
        With GalvaTor
            int_y = 20 : int_x = 10
            .Tab_Text.BackColor = col_Back
            int_Zeil = 1 : PosDef()
            int_Pos_y += int_lbl_Height


            .rtx_16_1.Location = New System.Drawing.Point(int_Pos_x, int_Pos_y) : .rtx_16_1.BackColor = col_txt
            .rtx_16_1.BorderStyle = BorderStyle.FixedSingle : .rtx_16_1.Font = font_Foretext
            .rtx_16_1.MinimumSize = New System.Drawing.Size(int_lbx_Width, int_rtx_Text_Height)
            .rtx_16_1.Size = New System.Drawing.Size(int_lbx_Width, int_rtx_Text_Height)

        End With
    End Sub

End Class
