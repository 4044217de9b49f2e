''' <summary>
''' Provides the same name-field routines as Cls_50_Daten_15, checking tx_10_Name against
''' Cls_00_Def.p_str_Name. Here the length cap comes from Cls_00_Def.int_FL instead of a fixed 50,
''' and the tab order covers tx_10_Name and tx_10_GebName.
''' </summary>
Public Class Cls_50_Daten_17

  ''' <summary>
  ''' Also clears str_UString, so calling it discards any fragment an earlier Check_Daten routine
  ''' left there.
  ''' </summary>
  Public Shared Sub Change_Pruef_Tab17()

    Cls_00_Def.int_Merk_vgl = 0
    Cls_00_Def.str_UString = ""

    With GalvaTor
      If Cls_00_Def.p_str_Name <> .tx_10_Name.Text Then Cls_00_Def.int_Merk_vgl += 1
    End With

  End Sub

  Public Shared Sub Check_Daten_Tab17()

    Cls_00_Def.int_Merk_vgl = 0
    Cls_00_Def.str_UString = ""
    Cls_00_Def.str_UString1 = ""

    With GalvaTor

      If Cls_00_Def.p_str_Name <> .tx_10_Name.Text Then
        Cls_00_Def.int_Merk_vgl += 1
        Cls_00_Def.str_UString &= "t01_Name = '" & .tx_10_Name.Text & "', "
      End If
      ' The change-date fragment is added only after a name change, so the string is either empty
      ' or holds both parts.
      If Cls_00_Def.int_Merk_vgl > 0 Then
        Cls_00_Def.str_UString &= "01_AendDat = '" & Cls_00_Def.str_AktDat & "' "
      End If

      If Cls_00_Def.int_Merk_vgl > 0 Then
        GalvaTor.pan_OK.Visible = True
      End If

    End With

  End Sub

  Public Shared Sub Plausi_Daten_Tab17()

    With GalvaTor

      If Len(.tx_10_Name.Text) > Cls_00_Def.int_FL Then
        .tx_10_Name.Text = Mid(.tx_10_Name.Text, 1, Cls_00_Def.int_FL)
      End If

    End With

  End Sub



  Public Shared Sub Plausi_DB_Zeichen_Tab17()

    With GalvaTor

      If Len(.tx_10_Name.Text) > 0 Then
        .tx_10_Name.Text = Cls_04_Util.DB_ZeichenString(.tx_10_Name.Text)
      End If

    End With

  End Sub

  ''' <summary>
  ''' tx_10_Name gets 1 and tx_10_GebName gets 2, and focus starts on tx_10_Name.
  ''' </summary>
  Public Shared Sub TabPos_Mask17()

    Dim int_glob_Tab_Pos As Integer = 0

    With GalvaTor
      int_glob_Tab_Pos += 1
      .tx_10_Name.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_10_GebName.TabIndex = int_glob_Tab_Pos

      .tx_10_Name.Focus()
    End With

  End Sub

End Class
