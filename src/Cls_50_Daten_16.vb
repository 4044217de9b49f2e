''' <summary>
''' Compares the single memo box rtx_16_1 against Cls_00_Def.p_str_Memo, builds its update fragment,
''' caps its length and converts its characters, showing pan_OK when the memo differs.
''' </summary>
Public Class Cls_50_Daten_16

  Public Shared Sub Change_Pruef_Tab16()

    Cls_00_Def.int_Merk_vgl = 0

    With GalvaTor
      If Cls_00_Def.p_str_Memo <> .rtx_16_1.Text Then Cls_00_Def.int_Merk_vgl += 1
    End With

  End Sub

  ''' <summary>
  ''' The fragment has no trailing comma because it is the only column; str_UString1 is cleared and
  ''' left empty.
  ''' </summary>
  Public Shared Sub Check_Daten_Tab16()

    Cls_00_Def.int_Merk_vgl = 0
    Cls_00_Def.str_UString = ""
    Cls_00_Def.str_UString1 = ""

    With GalvaTor
      If Cls_00_Def.p_str_Memo <> .rtx_16_1.Text Then
        Cls_00_Def.int_Merk_vgl += 1
        Cls_00_Def.str_UString &= "t12_Text = '" & .rtx_16_1.Text & "' "
      End If
    End With

    If Cls_00_Def.int_Merk_vgl > 0 Then
      GalvaTor.pan_OK.Visible = True
    End If

  End Sub


  Public Shared Sub Plausi_Daten_Tab16()

    With GalvaTor

      If Len(.rtx_16_1.Text) > Cls_00_Def.int_FL Then
        .rtx_16_1.Text = Mid(.rtx_16_1.Text, 1, Cls_00_Def.int_FL)
      End If

    End With

  End Sub


  Public Shared Sub Plausi_DB_Zeichen_Tab16()

    With GalvaTor

      If Len(.rtx_16_1.Text) > 0 Then
        .rtx_16_1.Text = Cls_04_Util.DB_ZeichenString(.rtx_16_1.Text)
      End If

    End With

  End Sub


  ''' <summary>
  ''' The memo box gets TabIndex 1 and bt_xx_OK gets 2, so Tab moves from the memo straight to the
  ''' button.
  ''' </summary>
  Public Shared Sub TabPos_Mask16()

    Dim int_glob_Tab_Pos As Integer = 0

    With GalvaTor
      int_glob_Tab_Pos += 1
      .rtx_16_1.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .bt_xx_OK.TabIndex = int_glob_Tab_Pos
      .rtx_16_1.Focus()
    End With

  End Sub

End Class
