Imports GalvaTor.Cls_00_Def
Imports GalvaTor.Cls_04_Util

Public Class Cls_50_Daten_10

    ' Check Pruefen
    Public Shared Sub Change_Pruef_Tab10()
        ' Resets the shared difference counter so that only this pass's mismatches count toward
        ' showing the panel.
        int_Merk_vgl = 0
        With GalvaTor
            If p_str_Name <> .tx_10_Name.Text Then int_Merk_vgl = int_Merk_vgl + 1
            If p_str_NameZ <> .tx_10_NameZ.Text Then int_Merk_vgl = int_Merk_vgl + 1
            If p_str_GebName <> .tx_10_GebName.Text Then int_Merk_vgl = int_Merk_vgl + 1
            If p_str_Vorname <> .tx_10_Vorname.Text Then int_Merk_vgl = int_Merk_vgl + 1
            If p_str_Rufname <> .tx_10_Rufname.Text Then int_Merk_vgl = int_Merk_vgl + 1
            If p_str_SpitzN <> .tx_10_SpitzN.Text Then int_Merk_vgl = int_Merk_vgl + 1
            If p_str_Titel <> .tx_10_Titel.Text Then int_Merk_vgl = int_Merk_vgl + 1
            If p_str_Geschl <> .tx_10_Geschl.Text Then int_Merk_vgl = int_Merk_vgl + 1

            ' Val turns the parent text into a number before comparing, so an empty box reads as 0
            ' and leading digits such as "12x" read as 12; the stored parent ID is compared
            ' against that number, not against the raw text.
            If p_int_Vater_Save <> Val(.tx_10_Vater.Text) Then int_Merk_vgl = int_Merk_vgl + 1
            If p_int_Mutter_Save <> Val(.tx_10_Mutter.Text) Then int_Merk_vgl = int_Merk_vgl + 1

            If p_str_GDat_TT <> .tx_10_GDat_TT.Text Then int_Merk_vgl = int_Merk_vgl + 1
            If p_str_GDat_MM <> .tx_10_GDat_MM.Text Then int_Merk_vgl = int_Merk_vgl + 1
            If p_str_GDat_JJ <> .tx_10_GDat_JJ.Text Then int_Merk_vgl = int_Merk_vgl + 1
            ' The birth date kind is compared against the shared variable int_GDat_Art rather than
            ' a control's text, so the compare only sees a change once that variable holds the new
            ' value.
            If p_int_GArt <> int_GDat_Art Then int_Merk_vgl = int_Merk_vgl + 1
            If p_str_GOrt <> .tx_10_GOrt.Text Then int_Merk_vgl = int_Merk_vgl + 1
            If p_str_SDat_TT <> .tx_10_SDat_TT.Text Then int_Merk_vgl = int_Merk_vgl + 1
            If p_str_SDat_MM <> .tx_10_SDat_MM.Text Then int_Merk_vgl = int_Merk_vgl + 1
            If p_str_SDat_JJ <> .tx_10_SDat_JJ.Text Then int_Merk_vgl = int_Merk_vgl + 1
            If p_int_SArt <> int_SDat_Art Then int_Merk_vgl = int_Merk_vgl + 1
            If p_str_SOrt <> .tx_10_SOrt.Text Then int_Merk_vgl = int_Merk_vgl + 1

            ' Any mismatch shows pan_OK. This routine never hides it again, so once shown it stays
            ' visible even if the user undoes the edits.
            If int_Merk_vgl > 0 Then
                GalvaTor.pan_OK.Visible = True
            End If

        End With

    End Sub

    '   Veränderungen ermitteln und Update-String aufbauen
    Public Shared Sub Check_Daten_Tab10()
        ' Resets the counter and both update strings, so a caller sees an empty str_UString and a
        ' zero count when nothing differs.
        int_Merk_vgl = 0                                ' Zähler für erkannte Unterschiede
        str_UString = ""
        str_UString1 = ""
        ' Clears the history buffer and its position before new history entries are added by the
        ' HisTab calls below.
        ClearHis()
        int_His_Count = 0                               ' Unter-Cursorposition Historientabelle
        ' These parent flags and IDs start at zero on every pass, so non-zero values after the run
        ' mean the father or mother field changed in this pass.
        int_Merk_VUP = 0                                ' Vater-UP-ausdrücklich
        int_Merk_MUP = 0                                ' Mutter-UP-ausdrücklich
        int_Merk_Vater_Update = 0                       ' Vater-ID für UP
        int_Merk_Mutter_Update = 0                      ' Mutter-ID für UP
        int_Vater_Alt = 0d                              ' Vorhandene Vater_ID
        int_Mutter_Alt = 0d                             ' Vorhandene Mutter_ID
        With GalvaTor
            If p_str_Name <> .tx_10_Name.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                ' Each changed field appends "column = value, " with a trailing comma; the closing
                ' t01_AendDat term at the end is what ends the list without a dangling comma. Text
                ' values are wrapped in single quotes, while the parent IDs and date kinds below
                ' are written as bare numbers.
                str_UString = str_UString + "t01_Name = '" + .tx_10_Name.Text + "', "
                ' HisTab receives a fixed field code and the saved value from before the edit. The
                ' codes are not in field order (NameZ gets 3, GebName gets 2), so the pairing must
                ' be kept if fields are reordered.
                HisTab(1, p_str_Name)
            End If
            If p_str_NameZ <> .tx_10_NameZ.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_NameZ = '" + .tx_10_NameZ.Text + "', "
                HisTab(3, p_str_NameZ)
            End If
            If p_str_GebName <> .tx_10_GebName.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_GebName = '" + .tx_10_GebName.Text + "', "
                HisTab(2, p_str_GebName)
            End If
            If p_str_Vorname <> .tx_10_Vorname.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_Vorname = '" + .tx_10_Vorname.Text + "', "
                HisTab(4, p_str_Vorname)
            End If
            If p_str_Rufname <> .tx_10_Rufname.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_Rufname = '" + .tx_10_Rufname.Text + "', "
                HisTab(5, p_str_Rufname)
            End If
            If p_str_SpitzN <> .tx_10_SpitzN.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_Spitzn = '" + .tx_10_SpitzN.Text + "', "
                HisTab(6, p_str_SpitzN)
            End If
            If p_str_Titel <> .tx_10_Titel.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_Titel = '" + .tx_10_Titel.Text + "', "
                HisTab(7, p_str_Titel)
            End If
            ' Geschlecht
            If p_str_Geschl <> .tx_10_Geschl.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_Geschl = '" + .tx_10_Geschl.Text + "', "
                HisTab(8, p_str_Geschl)
            End If
            ' VaterId 
            If p_int_Vater_Save <> Val(.tx_10_Vater.Text) Then
                int_Merk_vgl = int_Merk_vgl + 1
                ' Writes the numeric Val result, so an empty or non-numeric box stores 0 as the
                ' father ID.
                str_UString = str_UString + "t01_Vater = " + Val(.tx_10_Vater.Text).ToString + ", "
                ' Keeps the previous father ID in int_Vater_Alt and raises int_Merk_VUP, so later
                ' code can see both that the father link changed and which ID it replaced.
                int_Vater_Alt = p_int_Vater_Save
                int_Merk_Vater_Update = p_int_Vater             ' ID für Vater_ID-Update merken
                int_Merk_VUP = 1
                HisTab(9, p_int_Vater)
            End If
            ' MutterId 
            If p_int_Mutter_Save <> Val(.tx_10_Mutter.Text) Then
                int_Merk_vgl = int_Merk_vgl + 1
                ' Same handling as the father block. The old mother ID goes to int_Mutter_Alt, and
                ' int_Merk_MUP marks the change.
                str_UString = str_UString + "t01_Mutter = " + Val(.tx_10_Mutter.Text).ToString + ", "
                int_Merk_Mutter_Update = p_int_Mutter                  ' ID für Mutter_ID-Update merken
                int_Mutter_Alt = p_int_Mutter_Save              ' Alte Mutter_ID merken
                HisTab(10, p_int_Mutter)
                int_Merk_MUP = 1
            End If
            ' GDat_TT
            If p_str_GDat_TT <> .tx_10_GDat_TT.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                ' The day, month and year columns get no history entry of their own. History for
                ' the birth date is written once, for the combined date below.
                str_UString = str_UString + "t01_GDat_TT = '" + .tx_10_GDat_TT.Text + "', "
            End If
            ' GDat_MM
            If p_str_GDat_MM <> .tx_10_GDat_MM.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_GDat_MM = '" + .tx_10_GDat_MM.Text + "', "
            End If
            ' GDat_JJ
            If p_str_GDat_JJ <> .tx_10_GDat_JJ.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_GDat_JJ = '" + .tx_10_GDat_JJ.Text + "', "
            End If
            ' Datum
            str_DatV1 = p_str_GDat_TT + "." + p_str_GDat_MM + "." + p_str_GDat_JJ
            str_DatV2 = .tx_10_GDat_TT.Text + "." + .tx_10_GDat_MM.Text + "." + .tx_10_GDat_JJ.Text
            If str_DatV1 <> str_DatV2 Then                      ' Nur wenn Datum verändert wurde
                ' The combined column takes str_Dat_H as it stands after Datum_Date runs on the
                ' new date string; True is passed here for the birth date and False for the death
                ' date below.
                Datum_Date(str_DatV2, True)                     ' Änderungsdatum ins Datenbank-Date-Format
                ' This adds a second count on top of the part counts above, so editing only the
                ' day raises int_Merk_vgl by 2.
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_GDat = '" + str_Dat_H + "', "
                ' The sort key joins the parts as year, month, day with no separators. For
                ' example, JJ "1890", MM "03" and TT "05" give "18900305", so the key only orders
                ' correctly when the parts are typed with consistent widths.
                str_UString = str_UString + "t01_GDat_Sort = '" + .tx_10_GDat_JJ.Text + .tx_10_GDat_MM.Text + .tx_10_GDat_TT.Text + "', "
                HisTab(11, str_DatV1)
            End If

            ' G-Datum_Art
            If p_int_GArt <> int_GDat_Art Then
                int_Merk_vgl = int_Merk_vgl + 1
                ' As in Change_Pruef_Tab10, the new kind comes from int_GDat_Art, and the old kind
                ' goes to history under code 12.
                str_UString = str_UString + "t01_GDat_Art = " + int_GDat_Art.ToString + ", "
                HisTab(12, p_int_GArt)
            End If
            ' GebOrt
            If p_str_GOrt <> .tx_10_GOrt.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_GOrt = '" + .tx_10_GOrt.Text + "', "
                HisTab(13, p_str_GOrt)
            End If
            ' SDat_TT
            If p_str_SDat_TT <> .tx_10_SDat_TT.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                ' The death date parts mirror the birth date parts: separate columns, no history
                ' per part, and history only for the combined date.
                str_UString = str_UString + "t01_SDat_TT = '" + .tx_10_SDat_TT.Text + "', "
            End If
            ' SDat_MM
            If p_str_SDat_MM <> .tx_10_SDat_MM.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_SDat_MM = '" + .tx_10_SDat_MM.Text + "', "
            End If
            ' SDat_JJ
            If p_str_SDat_JJ <> .tx_10_SDat_JJ.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_SDat_JJ = '" + .tx_10_SDat_JJ.Text + "', "
            End If
            ' Datum
            str_DatV1 = p_str_SDat_TT + "." + p_str_SDat_MM + "." + p_str_SDat_JJ
            str_DatV2 = .tx_10_SDat_TT.Text + "." + .tx_10_SDat_MM.Text + "." + .tx_10_SDat_JJ.Text
            If str_DatV1 <> str_DatV2 Then                      ' Nur wenn Datum verändert wurde
                Datum_Date(str_DatV2, False)                    ' Änderungsdatum ins Datenbank-Date-Format
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_SDat = '" + str_Dat_H + "', "
                str_UString = str_UString + "t01_SDat_Sort = '" + .tx_10_SDat_JJ.Text + .tx_10_SDat_MM.Text + .tx_10_SDat_TT.Text + "', "
                HisTab(16, str_DatV1)
            End If

            ' S-Datum_Art
            If p_int_SArt <> int_SDat_Art Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_SDat_Art = " + int_SDat_Art.ToString + ", "
                HisTab(17, p_int_SArt)
            End If
            ' SOrt
            If p_str_SOrt <> .tx_10_SOrt.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString + "t01_SOrt = '" + .tx_10_SOrt.Text + "', "
                HisTab(18, p_str_SOrt)
            End If
            ' The change stamp is added only when at least one difference was found. It is the
            ' only term without a trailing comma, so it closes the assignment list.
            If int_Merk_vgl > 0 Then
                str_UString = str_UString + "t01_AendDat = '" + str_AktDat + "' "
            End If
        End With
    End Sub

    ' Plausibilität überprüfen
    Public Shared Sub Plausi_Daten_Tab10()

        ' Truncates each name and place field in place in its text box to the first int_FL
        ' characters using Mid(text, 1, int_FL). A 35-character name with int_FL at 30 keeps its
        ' first 30 characters. Because the boxes themselves are rewritten, anything that reads
        ' them afterwards sees the shortened text.
        With GalvaTor
            '   Feldlängen-Überprüfung
            If Len(.tx_10_Name.Text) > int_FL Then
                .tx_10_Name.Text = Mid(.tx_10_Name.Text, 1, int_FL)
            End If
            If Len(.tx_10_GebName.Text) > int_FL Then
                .tx_10_GebName.Text = Mid(.tx_10_GebName.Text, 1, int_FL)
            End If
            If Len(.tx_10_NameZ.Text) > int_FL Then
                .tx_10_NameZ.Text = Mid(.tx_10_NameZ.Text, 1, int_FL)
            End If

            If Len(.tx_10_Vorname.Text) > int_FL Then
                .tx_10_Vorname.Text = Mid(.tx_10_Vorname.Text, 1, int_FL)
            End If
            If Len(.tx_10_Rufname.Text) > int_FL Then
                .tx_10_Rufname.Text = Mid(.tx_10_Rufname.Text, 1, int_FL)
            End If
            If Len(.tx_10_SpitzN.Text) > int_FL Then
                .tx_10_SpitzN.Text = Mid(.tx_10_SpitzN.Text, 1, int_FL)
            End If

            If Len(.tx_10_Titel.Text) > int_FL Then
                .tx_10_Titel.Text = Mid(.tx_10_Titel.Text, 1, int_FL)
            End If
            ' The sex field is held to a single character regardless of int_FL.
            If Len(.tx_10_Geschl.Text) > 1 Then
                .tx_10_Geschl.Text = Mid(.tx_10_Geschl.Text, 1, 1)
            End If
            If Len(.tx_10_GOrt.Text) > int_FL Then
                .tx_10_GOrt.Text = Mid(.tx_10_GOrt.Text, 1, int_FL)
            End If

            If Len(.tx_10_SOrt.Text) > int_FL Then
                .tx_10_SOrt.Text = Mid(.tx_10_SOrt.Text, 1, int_FL)
            End If
        End With

    End Sub

    ' ungültige Zeichen, die GUI und DB-Befehl brechen
    Public Shared Sub Plausi_DB_Zeichen_Tab10()

        ' Passes each non-empty text field through DB_ZeichenString and writes the result back
        ' into the box. Empty fields are skipped, and the numeric father and mother boxes are not
        ' passed through at all.
        With GalvaTor
            If Len(.tx_10_Name.Text) > 0 Then
                .tx_10_Name.Text = DB_ZeichenString(.tx_10_Name.Text)
            End If
            If Len(.tx_10_NameZ.Text) > 0 Then
                .tx_10_NameZ.Text = DB_ZeichenString(.tx_10_NameZ.Text)
            End If
            If Len(.tx_10_GebName.Text) > 0 Then
                .tx_10_GebName.Text = DB_ZeichenString(.tx_10_GebName.Text)
            End If
            If Len(.tx_10_Vorname.Text) > 0 Then
                .tx_10_Vorname.Text = DB_ZeichenString(.tx_10_Vorname.Text)
            End If
            If Len(.tx_10_Rufname.Text) > 0 Then
                .tx_10_Rufname.Text = DB_ZeichenString(.tx_10_Rufname.Text)
            End If

            If Len(.tx_10_Titel.Text) > 0 Then
                .tx_10_Titel.Text = DB_ZeichenString(.tx_10_Titel.Text)
            End If
            If Len(.tx_10_SpitzN.Text) > 0 Then
                .tx_10_SpitzN.Text = DB_ZeichenString(.tx_10_SpitzN.Text)
            End If
            If Len(.tx_10_GOrt.Text) > 0 Then
                .tx_10_GOrt.Text = DB_ZeichenString(.tx_10_GOrt.Text)
            End If
            If Len(.tx_10_SOrt.Text) > 0 Then
                .tx_10_SOrt.Text = DB_ZeichenString(.tx_10_SOrt.Text)
            End If
            If Len(.tx_10_Geschl.Text) > 0 Then
                .tx_10_Geschl.Text = DB_ZeichenString(.tx_10_Geschl.Text)
            End If
            ' The date part boxes are included here, although Plausi_Daten_Tab10 does not limit
            ' their length.
            If Len(.tx_10_GDat_TT.Text) > 0 Then
                .tx_10_GDat_TT.Text = DB_ZeichenString(.tx_10_GDat_TT.Text)
            End If
            If Len(.tx_10_GDat_MM.Text) > 0 Then
                .tx_10_GDat_MM.Text = DB_ZeichenString(.tx_10_GDat_MM.Text)
            End If
            If Len(.tx_10_GDat_JJ.Text) > 0 Then
                .tx_10_GDat_JJ.Text = DB_ZeichenString(.tx_10_GDat_JJ.Text)
            End If
            If Len(.tx_10_SDat_TT.Text) > 0 Then
                .tx_10_SDat_TT.Text = DB_ZeichenString(.tx_10_SDat_TT.Text)
            End If
            If Len(.tx_10_SDat_MM.Text) > 0 Then
                .tx_10_SDat_MM.Text = DB_ZeichenString(.tx_10_SDat_MM.Text)
            End If
            If Len(.tx_10_SDat_JJ.Text) > 0 Then
                .tx_10_SDat_JJ.Text = DB_ZeichenString(.tx_10_SDat_JJ.Text)
            End If
        End With

    End Sub

    ' TabIndex festlegen
    Public Shared Sub TabPos_Mask10()
        ' Numbers the tab stops consecutively from 1. The twenty input controls get 1 to 20, from
        ' name through death place, including the two date-kind combo boxes. The fifteen buttons
        ' follow as 21 to 35. Inserting a control means renumbering everything after it, which the
        ' running counter handles.
        Dim int1 As Integer = 0
        With GalvaTor
            int1 = int1 + 1
            .tx_10_Name.TabIndex = int1
            int1 = int1 + 1
            .tx_10_GebName.TabIndex = int1
            int1 = int1 + 1
            .tx_10_NameZ.TabIndex = int1
            int1 = int1 + 1
            .tx_10_Vorname.TabIndex = int1
            int1 = int1 + 1
            .tx_10_Rufname.TabIndex = int1
            int1 = int1 + 1
            .tx_10_SpitzN.TabIndex = int1
            int1 = int1 + 1
            .tx_10_Titel.TabIndex = int1
            int1 = int1 + 1
            .tx_10_Geschl.TabIndex = int1
            int1 = int1 + 1
            .tx_10_Vater.TabIndex = int1
            int1 = int1 + 1
            .tx_10_Mutter.TabIndex = int1
            int1 = int1 + 1
            .tx_10_GDat_TT.TabIndex = int1
            int1 = int1 + 1
            .tx_10_GDat_MM.TabIndex = int1
            int1 = int1 + 1
            .tx_10_GDat_JJ.TabIndex = int1
            int1 = int1 + 1
            .cbx_10_GDat.TabIndex = int1
            int1 = int1 + 1
            .tx_10_GOrt.TabIndex = int1
            int1 = int1 + 1
            .tx_10_SDat_TT.TabIndex = int1
            int1 = int1 + 1
            .tx_10_SDat_MM.TabIndex = int1
            int1 = int1 + 1
            .tx_10_SDat_JJ.TabIndex = int1
            int1 = int1 + 1
            .cbx_10_SDat.TabIndex = int1
            int1 = int1 + 1
            .tx_10_SOrt.TabIndex = int1

            ' The buttons come after all input fields, so tabbing leaves the data fields before
            ' reaching any button.
            int1 = int1 + 1     ' Button Name aktualisieren
            .bt_10_01_Name.TabIndex = int1
            int1 = int1 + 1
            .bt_10_02_GebName.TabIndex = int1
            int1 = int1 + 1
            .bt_10_03_NameZ.TabIndex = int1
            int1 = int1 + 1
            .bt_10_04_Vorname.TabIndex = int1
            int1 = int1 + 1
            .bt_10_05_Rufname.TabIndex = int1
            int1 = int1 + 1
            .bt_10_06_Spitzn.TabIndex = int1
            int1 = int1 + 1
            .bt_10_07_Titel.TabIndex = int1
            int1 = int1 + 1
            .bt_10_08_GDat.TabIndex = int1
            int1 = int1 + 1
            .bt_10_09_Geb.TabIndex = int1
            int1 = int1 + 1
            .bt_10_10_GUrk.TabIndex = int1
            int1 = int1 + 1
            .bt_10_11_Gurk2.TabIndex = int1
            int1 = int1 + 1
            .bt_10_12_SDat.TabIndex = int1
            int1 = int1 + 1
            .bt_10_13_Sterb.TabIndex = int1
            int1 = int1 + 1
            .bt_10_14_SUrk.TabIndex = int1
            int1 = int1 + 1
            .bt_10_15_SUrk2.TabIndex = int1

            ' Puts the cursor on the surname box, the first tab stop, once the order is set.
            .tx_10_Name.Focus()
        End With
    End Sub

End Class
