''' <summary>
''' Keeps the tx_14_ address boxes on GalvaTor in step with the address values held in Cls_00_Def.
''' Change_Pruef_Tab14 only counts the fields that differ, to decide whether to show pan_OK.
''' Check_Daten_Tab14 repeats that comparison, builds update fragments in the shared strings
''' str_UString and str_UString1, and hands each old value to Cls_04_Util.HisTab. Plausi_Daten_Tab14
''' shortens the text in place to Cls_00_Def.int_FL characters, and Plausi_DB_Zeichen_Tab14 runs it
''' through Cls_04_Util.DB_ZeichenString. The routines that count changes share
''' Cls_00_Def.int_Merk_vgl, so each of them resets it first.
''' </summary>
Public Class Cls_50_Daten_14

  ''' <summary>
  ''' Counts how many of the nine compared fields differ from their stored Cls_00_Def values and
  ''' makes pan_OK visible when at least one does. It never hides the panel, so a panel shown
  ''' earlier stays up. The six date-part boxes are not compared. VB string comparison treats a
  ''' stored Nothing like an empty box, so that pair counts as equal.
  ''' </summary>
  Public Shared Sub Change_Pruef_Tab14()

    ' Reset first because int_Merk_vgl is shared with the other tab routines and would otherwise
    ' carry over their count.
    Cls_00_Def.int_Merk_vgl = 0

    With GalvaTor
      If Cls_00_Def.p_str_Adr_Land <> .tx_14_Land.Text Then Cls_00_Def.int_Merk_vgl += 1
      If Cls_00_Def.p_str_Adr_ZIP <> .tx_14_PLZ.Text Then Cls_00_Def.int_Merk_vgl += 1
      If Cls_00_Def.p_str_Adr_Ort <> .tx_14_Ort.Text Then Cls_00_Def.int_Merk_vgl += 1
      If Cls_00_Def.p_str_Adr_Strasse <> .tx_14_Strasse.Text Then Cls_00_Def.int_Merk_vgl += 1
      If Cls_00_Def.p_str_Adr_Tel1 <> .tx_14_Tel1.Text Then Cls_00_Def.int_Merk_vgl += 1
      If Cls_00_Def.p_str_Adr_Tel2 <> .tx_14_Tel2.Text Then Cls_00_Def.int_Merk_vgl += 1
      If Cls_00_Def.p_str_Adr_Fax <> .tx_14_Fax.Text Then Cls_00_Def.int_Merk_vgl += 1
      If Cls_00_Def.p_str_Adr_Mail <> .tx_14_Mail.Text Then Cls_00_Def.int_Merk_vgl += 1
      If Cls_00_Def.p_str_Adr_www <> .tx_14_www.Text Then Cls_00_Def.int_Merk_vgl += 1

      If Cls_00_Def.int_Merk_vgl > 0 Then
        GalvaTor.pan_OK.Visible = True
      End If

    End With

  End Sub

  ''' <summary>
  ''' For each changed field, appends an assignment built from the box text to str_UString, each
  ''' ending in a comma and a space. It also passes a per-field number and the old stored value to
  ''' Cls_04_Util.HisTab. Example: if only Ort and Mail differ, int_Merk_vgl ends at 2 and
  ''' str_UString reads t06_Ort = '&lt;Ort text&gt;', t06_Mail = '&lt;Mail text&gt;', with the
  ''' trailing separator still present. The stored p_str_Adr_ values are not updated here.
  ''' </summary>
  Public Shared Sub Check_Daten_Tab14()

    Cls_00_Def.int_Merk_vgl = 0
    ' Both strings are emptied so that fragments from an earlier check or another tab do not end
    ' up in this one.
    Cls_00_Def.str_UString = ""
    Cls_00_Def.str_UString1 = ""

    With GalvaTor
      If Cls_00_Def.p_str_Adr_Land <> .tx_14_Land.Text Then
        Cls_00_Def.int_Merk_vgl += 1
        Cls_00_Def.str_UString &= "t06_Land = '" & .tx_14_Land.Text & "', "
        ' HisTab receives the value from before the edit, not the new box text.
        Cls_04_Util.HisTab(1, Cls_00_Def.p_str_Adr_Land)
      End If
      If Cls_00_Def.p_str_Adr_ZIP <> .tx_14_PLZ.Text Then
        Cls_00_Def.int_Merk_vgl += 1
        Cls_00_Def.str_UString &= "t06_ZIP = '" & .tx_14_PLZ.Text & "', "
        Cls_04_Util.HisTab(2, Cls_00_Def.p_str_Adr_ZIP)
      End If
      If Cls_00_Def.p_str_Adr_Ort <> .tx_14_Ort.Text Then
        Cls_00_Def.int_Merk_vgl += 1
        Cls_00_Def.str_UString &= "t06_Ort = '" & .tx_14_Ort.Text & "', "
        Cls_04_Util.HisTab(3, Cls_00_Def.p_str_Adr_Ort)
      End If
      If Cls_00_Def.p_str_Adr_Strasse <> .tx_14_Strasse.Text Then
        Cls_00_Def.int_Merk_vgl += 1
        Cls_00_Def.str_UString &= "t06_Strasse = '" & .tx_14_Strasse.Text & "', "
        Cls_04_Util.HisTab(4, Cls_00_Def.p_str_Adr_Strasse)
      End If

      If Cls_00_Def.p_str_Adr_Tel1 <> .tx_14_Tel1.Text Then
        Cls_00_Def.int_Merk_vgl += 1
        Cls_00_Def.str_UString &= "t06_Telefon1 = '" & .tx_14_Tel1.Text & "', "
        Cls_04_Util.HisTab(7, Cls_00_Def.p_str_Adr_Tel1)
      End If
      If Cls_00_Def.p_str_Adr_Tel2 <> .tx_14_Tel2.Text Then
        Cls_00_Def.int_Merk_vgl += 1
        Cls_00_Def.str_UString &= "t06_Telefon2 = '" & .tx_14_Tel2.Text & "', "
        Cls_04_Util.HisTab(8, Cls_00_Def.p_str_Adr_Tel2)
      End If
      If Cls_00_Def.p_str_Adr_Fax <> .tx_14_Fax.Text Then
        Cls_00_Def.int_Merk_vgl += 1
        Cls_00_Def.str_UString &= "t06_Telefax = '" & .tx_14_Fax.Text & "', "
        Cls_04_Util.HisTab(9, Cls_00_Def.p_str_Adr_Fax)
      End If
      If Cls_00_Def.p_str_Adr_Mail <> .tx_14_Mail.Text Then
        Cls_00_Def.int_Merk_vgl += 1
        Cls_00_Def.str_UString &= "t06_Mail = '" & .tx_14_Mail.Text & "', "
        Cls_04_Util.HisTab(10, Cls_00_Def.p_str_Adr_Mail)
      End If
      If Cls_00_Def.p_str_Adr_www <> .tx_14_www.Text Then
        Cls_00_Def.int_Merk_vgl += 1
        Cls_00_Def.str_UString &= "t06_Homepage = '" & .tx_14_www.Text & "', "
        Cls_04_Util.HisTab(11, Cls_00_Def.p_str_Adr_www)
      End If

      ' The change-date fragment goes into the separate string str_UString1, and Komma_Delete runs
      ' only when at least one field changed; with no changes both strings stay empty.
      If Cls_00_Def.int_Merk_vgl > 0 Then
        Cls_00_Def.str_UString1 &= "t01_AendDat = '" & Cls_00_Def.str_AktDat & "' "
        Cls_04_Util.Komma_Delete()
      End If

    End With

  End Sub

  ''' <summary>
  ''' Cuts each of the fifteen boxes, date parts included, to its first Cls_00_Def.int_FL characters
  ''' and writes the result back into the box. Example: with int_FL = 5, Hauptstrasse becomes Haupt.
  ''' Text at or under the limit is left untouched.
  ''' </summary>
  Public Shared Sub Plausi_Daten_Tab14()

    With GalvaTor

      If Len(.tx_14_Land.Text) > Cls_00_Def.int_FL Then
        .tx_14_Land.Text = Mid(.tx_14_Land.Text, 1, Cls_00_Def.int_FL)
      End If
      If Len(.tx_14_PLZ.Text) > Cls_00_Def.int_FL Then
        .tx_14_PLZ.Text = Mid(.tx_14_PLZ.Text, 1, Cls_00_Def.int_FL)
      End If
      If Len(.tx_14_Ort.Text) > Cls_00_Def.int_FL Then
        .tx_14_Ort.Text = Mid(.tx_14_Ort.Text, 1, Cls_00_Def.int_FL)
      End If
      If Len(.tx_14_Strasse.Text) > Cls_00_Def.int_FL Then
        .tx_14_Strasse.Text = Mid(.tx_14_Strasse.Text, 1, Cls_00_Def.int_FL)
      End If
      If Len(.tx_14_Dat1_TT.Text) > Cls_00_Def.int_FL Then
        .tx_14_Dat1_TT.Text = Mid(.tx_14_Dat1_TT.Text, 1, Cls_00_Def.int_FL)
      End If
      If Len(.tx_14_Dat1_MM.Text) > Cls_00_Def.int_FL Then
        .tx_14_Dat1_MM.Text = Mid(.tx_14_Dat1_MM.Text, 1, Cls_00_Def.int_FL)
      End If
      If Len(.tx_14_Dat1_JJ.Text) > Cls_00_Def.int_FL Then
        .tx_14_Dat1_JJ.Text = Mid(.tx_14_Dat1_JJ.Text, 1, Cls_00_Def.int_FL)
      End If
      If Len(.tx_14_Dat2_TT.Text) > Cls_00_Def.int_FL Then
        .tx_14_Dat2_TT.Text = Mid(.tx_14_Dat2_TT.Text, 1, Cls_00_Def.int_FL)
      End If
      If Len(.tx_14_Dat2_MM.Text) > Cls_00_Def.int_FL Then
        .tx_14_Dat2_MM.Text = Mid(.tx_14_Dat2_MM.Text, 1, Cls_00_Def.int_FL)
      End If
      If Len(.tx_14_Dat2_JJ.Text) > Cls_00_Def.int_FL Then
        .tx_14_Dat2_JJ.Text = Mid(.tx_14_Dat2_JJ.Text, 1, Cls_00_Def.int_FL)
      End If

      If Len(.tx_14_Tel1.Text) > Cls_00_Def.int_FL Then
        .tx_14_Tel1.Text = Mid(.tx_14_Tel1.Text, 1, Cls_00_Def.int_FL)
      End If
      If Len(.tx_14_Tel2.Text) > Cls_00_Def.int_FL Then
        .tx_14_Tel2.Text = Mid(.tx_14_Tel2.Text, 1, Cls_00_Def.int_FL)
      End If
      If Len(.tx_14_Fax.Text) > Cls_00_Def.int_FL Then
        .tx_14_Fax.Text = Mid(.tx_14_Fax.Text, 1, Cls_00_Def.int_FL)
      End If
      If Len(.tx_14_Mail.Text) > Cls_00_Def.int_FL Then
        .tx_14_Mail.Text = Mid(.tx_14_Mail.Text, 1, Cls_00_Def.int_FL)
      End If
      If Len(.tx_14_www.Text) > Cls_00_Def.int_FL Then
        .tx_14_www.Text = Mid(.tx_14_www.Text, 1, Cls_00_Def.int_FL)
      End If

    End With

  End Sub

  ''' <summary>
  ''' Replaces each non-empty box's text with what Cls_04_Util.DB_ZeichenString returns for it;
  ''' empty boxes are skipped. Because the box text itself changes, a later Change_Pruef_Tab14 or
  ''' Check_Daten_Tab14 compares the converted text rather than what was typed.
  ''' </summary>
  Public Shared Sub Plausi_DB_Zeichen_Tab14()

    With GalvaTor

      If Len(.tx_14_Land.Text) > 0 Then
        .tx_14_Land.Text = Cls_04_Util.DB_ZeichenString(.tx_14_Land.Text)
      End If
      If Len(.tx_14_PLZ.Text) > 0 Then
        .tx_14_PLZ.Text = Cls_04_Util.DB_ZeichenString(.tx_14_PLZ.Text)
      End If
      If Len(.tx_14_Ort.Text) > 0 Then
        .tx_14_Ort.Text = Cls_04_Util.DB_ZeichenString(.tx_14_Ort.Text)
      End If
      If Len(.tx_14_Strasse.Text) > 0 Then
        .tx_14_Strasse.Text = Cls_04_Util.DB_ZeichenString(.tx_14_Strasse.Text)
      End If

      If Len(.tx_14_Dat1_TT.Text) > 0 Then
        .tx_14_Dat1_TT.Text = Cls_04_Util.DB_ZeichenString(.tx_14_Dat1_TT.Text)
      End If
      If Len(.tx_14_Dat1_MM.Text) > 0 Then
        .tx_14_Dat1_MM.Text = Cls_04_Util.DB_ZeichenString(.tx_14_Dat1_MM.Text)
      End If
      If Len(.tx_14_Dat1_JJ.Text) > 0 Then
        .tx_14_Dat1_JJ.Text = Cls_04_Util.DB_ZeichenString(.tx_14_Dat1_JJ.Text)
      End If
      If Len(.tx_14_Dat2_TT.Text) > 0 Then
        .tx_14_Dat2_TT.Text = Cls_04_Util.DB_ZeichenString(.tx_14_Dat2_TT.Text)
      End If
      If Len(.tx_14_Dat2_MM.Text) > 0 Then
        .tx_14_Dat2_MM.Text = Cls_04_Util.DB_ZeichenString(.tx_14_Dat2_MM.Text)
      End If
      If Len(.tx_14_Dat2_JJ.Text) > 0 Then
        .tx_14_Dat2_JJ.Text = Cls_04_Util.DB_ZeichenString(.tx_14_Dat2_JJ.Text)
      End If

      If Len(.tx_14_Tel1.Text) > 0 Then
        .tx_14_Tel1.Text = Cls_04_Util.DB_ZeichenString(.tx_14_Tel1.Text)
      End If
      If Len(.tx_14_Tel2.Text) > 0 Then
        .tx_14_Tel2.Text = Cls_04_Util.DB_ZeichenString(.tx_14_Tel2.Text)
      End If
      If Len(.tx_14_Fax.Text) > 0 Then
        .tx_14_Fax.Text = Cls_04_Util.DB_ZeichenString(.tx_14_Fax.Text)
      End If
      If Len(.tx_14_Mail.Text) > 0 Then
        .tx_14_Mail.Text = Cls_04_Util.DB_ZeichenString(.tx_14_Mail.Text)
      End If
      If Len(.tx_14_www.Text) > 0 Then
        .tx_14_www.Text = Cls_04_Util.DB_ZeichenString(.tx_14_www.Text)
      End If

    End With

  End Sub

  Public Shared Sub TabPos_Mask14()

    ' Incremented before each assignment, so the first box gets 1.
    Dim int_glob_Tab_Pos As Integer = 0

    With GalvaTor
      int_glob_Tab_Pos += 1
      .tx_14_Land.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_14_PLZ.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_14_Ort.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_14_Strasse.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_14_Dat1_TT.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_14_Dat1_MM.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_14_Dat1_JJ.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_14_Dat2_TT.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_14_Dat2_MM.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_14_Dat2_JJ.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_14_Tel1.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_14_Tel2.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_14_Fax.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_14_Mail.TabIndex = int_glob_Tab_Pos
      int_glob_Tab_Pos += 1
      .tx_14_www.TabIndex = int_glob_Tab_Pos
      .tx_14_Land.Focus()
    End With

  End Sub

  ''' <summary>
  ''' Empties all fifteen boxes, then calls Cls_06_Person_Konsistenz.Person_Adresse_Clear once they
  ''' are blank.
  ''' </summary>
  Public Shared Sub Mask14_Clear()

    With GalvaTor
      .tx_14_Land.Text = ""
      .tx_14_PLZ.Text = ""
      .tx_14_Ort.Text = ""
      .tx_14_Strasse.Text = ""
      .tx_14_Tel1.Text = ""
      .tx_14_Tel2.Text = ""
      .tx_14_Fax.Text = ""
      .tx_14_Mail.Text = ""
      .tx_14_www.Text = ""
      .tx_14_Dat1_TT.Text = ""
      .tx_14_Dat1_MM.Text = ""
      .tx_14_Dat1_JJ.Text = ""
      .tx_14_Dat2_TT.Text = ""
      .tx_14_Dat2_MM.Text = ""
      .tx_14_Dat2_JJ.Text = ""
    End With
    Cls_06_Person_Konsistenz.Person_Adresse_Clear()

  End Sub

End Class
