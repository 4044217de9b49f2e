''' <summary>
''' Handles the tx_10_Name box for this tab: change counting, building a name update fragment in
''' str_UString, a length cap and character conversion. It also sets tab order and clearing for the
''' tx_15_ boxes. The comparing routines reset Cls_00_Def.int_Merk_vgl before counting.
''' </summary>
Public Class Cls_50_Daten_15

  ''' <summary>
  ''' Only counts a name difference and, unlike Check_Daten_Tab15, leaves pan_OK alone.
  ''' </summary>
  Public Shared Sub Change_Pruef_Tab15()

    Cls_00_Def.int_Merk_vgl = 0

    With GalvaTor
      If Cls_00_Def.p_str_Name <> .tx_10_Name.Text Then Cls_00_Def.int_Merk_vgl += 1
    End With

  End Sub

  ''' <summary>
  ''' After a name change, str_UString holds the name assignment followed by the change-date
  ''' fragment, and pan_OK is shown. With no change the string stays empty.
  ''' </summary>
  Public Shared Sub Check_Daten_Tab15()

    Cls_00_Def.int_Merk_vgl = 0
    Cls_00_Def.str_UString = ""
    Cls_00_Def.str_UString1 = ""

    With GalvaTor
      If Cls_00_Def.p_str_Name <> .tx_10_Name.Text Then
        Cls_00_Def.int_Merk_vgl += 1
        Cls_00_Def.str_UString &= "t01_Name = '" & .tx_10_Name.Text & "', "
      End If
      If Cls_00_Def.int_Merk_vgl > 0 Then
        Cls_00_Def.str_UString &= "01_AendDat = '" & Cls_00_Def.str_AktDat & "' "
      End If

      If Cls_00_Def.int_Merk_vgl > 0 Then
        GalvaTor.pan_OK.Visible = True
      End If

    End With

  End Sub

  Public Shared Sub Plausi_Daten_Tab15()

    With GalvaTor

      ' Uses a fixed limit of 50 here rather than int_FL, so a 60-character name keeps its first
      ' 50 characters.
      If Len(.tx_10_Name.Text) > 50 Then
        .tx_10_Name.Text = Mid(.tx_10_Name.Text, 1, 50)
      End If

    End With

  End Sub


  Public Shared Sub Plausi_DB_Zeichen_Tab15()

    With GalvaTor

      If Len(.tx_10_Name.Text) > 0 Then
        .tx_10_Name.Text = Cls_04_Util.DB_ZeichenString(.tx_10_Name.Text)
      End If

    End With

  End Sub


  ''' <summary>
  ''' Numbers tx_15_Beruf as 1 and the two dates' TT, MM, JJ boxes as 2 to 7, then focuses
  ''' tx_15_Beruf.
  ''' </summary>
  Public Shared Sub TabPos_Mask15()

    Dim int_glob_Tab_Pos As Integer = 0

    With GalvaTor
      int_glob_Tab_Pos += 1
      .tx_15_Beruf.TabIndex = int_glob_Tab_Pos

      int_glob_Tab_Pos += 1
      .tx_15_Dat1_TT.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_15_Dat1_MM.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_15_Dat1_JJ.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_15_Dat2_TT.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_15_Dat2_MM.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_15_Dat2_JJ.TabIndex = int_glob_Tab_Pos

      .tx_15_Beruf.Focus()
    End With

  End Sub


  ''' <summary>
  ''' Only tx_15_Beruf is emptied; the date boxes keep their text.
  ''' </summary>
  Public Shared Sub Mask15_Clear()

    With GalvaTor
      .tx_15_Beruf.Text = ""
    End With

  End Sub

End Class
