''' <summary>
''' Manages the thirteenth tile of the GalvaTor form, which has three dated groups plus place,
''' official, church, priest and remark fields. It detects edits, builds update column fragments,
''' cleans input and sets the tab order. Each check compares the loaded values in the p_-prefixed
''' variables with the current control texts and the int_EDatN_Art selections. Change_Pruef_Tab13
''' only counts differences to reveal pan_OK, while Check_Daten_Tab13 repeats the same comparisons
''' to append "column = 'value', " pairs to str_UString and pass old values to HisTab. The Plausi
''' routines rewrite control texts in place, so when they run before a check, the check sees the
''' adjusted text.
''' </summary>
Public Class Cls_50_Daten_13
#Region "13. Kachel - Ehe / Ehe Band"

    ''' <summary>
    ''' Counts every field whose current value differs from its loaded value. The comparisons use
    ''' the raw control text, so a trailing space alone counts as a change. The count stays in
    ''' int_Merk_vgl, and this routine can only make pan_OK visible, never hide it.
    ''' </summary>
    Public Shared Sub Change_Pruef_Tab13()

        ' Reset first because the counter is shared and would otherwise carry counts from an
        ' earlier call.
        int_Merk_vgl = 0


        With GalvaTor
            'p_str_EDat1_TT
            If p_str_EDat1_TT <> .tx_13_Dat1_TT.Text Then int_Merk_vgl = int_Merk_vgl + 1
            'p_str_EDat1_MM
            If p_str_EDat1_MM <> .tx_13_Dat1_MM.Text Then int_Merk_vgl = int_Merk_vgl + 1
            'p_str_EDat1_JJ
            If p_str_EDat1_JJ <> .tx_13_Dat1_JJ.Text Then int_Merk_vgl = int_Merk_vgl + 1
            'int_EDat1_Art
            If p_int_EDat1_Art <> int_EDat1_Art Then int_Merk_vgl = int_Merk_vgl + 1
            'p_str_EOrt1
            If p_str_EOrt1 <> .tx_13_Ort1.Text Then int_Merk_vgl = int_Merk_vgl + 1
            'p_str_EBeamter
            If p_str_EBeamter <> .tx_13_Beamter.Text Then int_Merk_vgl = int_Merk_vgl + 1
            'p_str_EDat2_TT
            If p_str_EDat2_TT <> .tx_13_Dat2_TT.Text Then int_Merk_vgl = int_Merk_vgl + 1
            'p_str_EDat2_MM
            If p_str_EDat2_MM <> .tx_13_Dat2_MM.Text Then int_Merk_vgl = int_Merk_vgl + 1
            'p_str_EDat2_JJ
            If p_str_Edat2_JJ <> .tx_13_Dat2_JJ.Text Then int_Merk_vgl = int_Merk_vgl + 1
            'int_EDat2_Art
            If p_int_EDat2_Art <> int_EDat2_Art Then int_Merk_vgl = int_Merk_vgl + 1
            'p_str_EOrt2
            If p_str_EOrt2 <> .tx_13_Ort2.Text Then int_Merk_vgl = int_Merk_vgl + 1
            ' The church field sits between the second place and the priest, following the
            ' on-screen order rather than the numbering used for HisTab.
            If p_str_EKirche <> .tx_13_Kirche.Text Then int_Merk_vgl = int_Merk_vgl + 1
            'p_str_EPriester
            If p_str_EPriester <> .tx_13_Priester.Text Then int_Merk_vgl = int_Merk_vgl + 1
            'p_str_EDat3_TT
            If p_str_EDat3_TT <> .tx_13_Dat3_TT.Text Then int_Merk_vgl = int_Merk_vgl + 1
            'p_str_EDat3_MM
            If p_str_EDat3_MM <> .tx_13_Dat3_MM.Text Then int_Merk_vgl = int_Merk_vgl + 1
            'p_str_EDat3_JJ
            If p_str_EDat3_JJ <> .tx_13_Dat3_JJ.Text Then int_Merk_vgl = int_Merk_vgl + 1
            'int_EDat3_Art
            If p_int_EDat3_Art <> int_EDat3_Art Then int_Merk_vgl = int_Merk_vgl + 1
            'p_str_E_Bemerk
            If p_str_E_Bemerk <> .rtx_13_Bemerk.Text Then int_Merk_vgl = int_Merk_vgl + 1

            ' Any single difference is enough to show pan_OK, for example when only the remark was
            ' edited and the count is 1.
            If int_Merk_vgl > 0 Then .pan_OK.Visible = True

        End With
    End Sub

    ''' <summary>
    ''' Builds the changed-column list for this tile in str_UString and records old values through
    ''' HisTab. Each changed field adds one to int_Merk_vgl and appends a fragment ending in a comma
    ''' and a space. Date parts are compared untrimmed but written trimmed.
    ''' </summary>
    Public Shared Sub Check_Daten_Tab13()
        ' Counts the changed parts (day, month, year) of the current date group. It is reset
        ' before groups 2 and 3, so each combined date column depends only on its own parts.
        Dim int_Anz_Datum As Integer = 0

        int_Merk_vgl = 0

        ' Both strings are rebuilt from empty on each call, and str_UString1 stays empty when
        ' nothing changed.
        str_UString = ""
        str_UString1 = ""

        With GalvaTor

            'tx_13_Dat1_TT
            If p_str_EDat1_TT <> .tx_13_Dat1_TT.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Dat1_TT = '" & Trim(.tx_13_Dat1_TT.Text) & "', "
                int_Anz_Datum += 1
            End If
            'tx_13_Dat1_MM
            If p_str_EDat1_MM <> .tx_13_Dat1_MM.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Dat1_MM = '" & Trim(.tx_13_Dat1_MM.Text) & "', "
                int_Anz_Datum += 1
            End If
            'tx_13_Dat1_JJ
            If p_str_EDat1_JJ <> .tx_13_Dat1_JJ.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Dat1_JJ = '" & Trim(.tx_13_Dat1_JJ.Text) & "', "
                int_Anz_Datum += 1
            End If
            'Historie
            str_DatV1 = p_str_EDat1_TT & "." & p_str_EDat1_MM & "." & p_str_EDat1_JJ
            ' Example: loaded 05, 03, 1921 with the month changed to 04 gives str_DatV1
            ' "05.03.1921" and str_DatV2 "05.04.1921". int_Anz_Datum is 1, so t041_Dat1_MM and
            ' t041_Dat1 are both appended and int_Merk_vgl rises by 2.
            str_DatV2 = Trim(.tx_13_Dat1_TT.Text) & "." & Trim(.tx_13_Dat1_MM.Text) & "." & Trim(.tx_13_Dat1_JJ.Text)
            If str_DatV1 <> str_DatV2 Then
                ' The combined column is written only when a part comparison flagged a change. If
                ' the strings differ only because trimming removed spaces, the combined column is
                ' skipped, but the old date still goes to HisTab.
                If int_Anz_Datum > 0 Then
                    int_Merk_vgl = int_Merk_vgl + 1
                    str_UString = str_UString & "t041_Dat1 = '" & str_DatV2 & "', "
                End If
                ' History number 1 receives the old combined date, not the individual parts.
                HisTab(1, str_DatV1)
            End If
            'cbx_13_EDat1_Art
            If p_int_EDat1_Art <> int_EDat1_Art Then
                int_Merk_vgl = int_Merk_vgl + 1
                ' The selection comes from int_EDat1_Art rather than from the combo box, so that
                ' variable must be current before this call.
                str_UString = str_UString & "t041_Dat1_Art = '" & int_EDat1_Art.ToString & "', "
                HisTab(2, p_int_EDat1_Art)
            End If
            'tx_13_Ort1
            If p_str_EOrt1 <> .tx_13_Ort1.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                ' Unlike the date parts, text fields are written untrimmed, exactly as they appear
                ' in the control.
                str_UString = str_UString & "t041_Ort1 = '" & .tx_13_Ort1.Text & "', "
                HisTab(3, p_str_EOrt1)
            End If
            'tx_13_Beamter 
            If p_str_EBeamter <> .tx_13_Beamter.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Beamter = '" & .tx_13_Beamter.Text & "', "
                HisTab(4, p_str_EBeamter)
            End If

            ' Start counting again for the second date group.
            int_Anz_Datum = 0
            'tx_13_Dat2_TT 
            If p_str_EDat2_TT <> .tx_13_Dat2_TT.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Dat2_TT = '" & Trim(.tx_13_Dat2_TT.Text) & "', "
                int_Anz_Datum += 1
            End If
            'tx_13_Dat2_MM
            If p_str_EDat2_MM <> .tx_13_Dat2_MM.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Dat2_MM = '" & Trim(.tx_13_Dat2_MM.Text) & "', "
                int_Anz_Datum += 1
            End If
            'tx_13_Dat2_JJ
            If p_str_Edat2_JJ <> .tx_13_Dat2_JJ.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Dat2_JJ = '" & Trim(.tx_13_Dat2_JJ.Text) & "', "
                int_Anz_Datum += 1
            End If
            'Historie
            str_DatV1 = p_str_EDat2_TT & "." & p_str_EDat2_MM & "." & p_str_Edat2_JJ
            str_DatV2 = Trim(.tx_13_Dat2_TT.Text) & "." & Trim(.tx_13_Dat2_MM.Text) & "." & Trim(.tx_13_Dat2_JJ.Text)
            If str_DatV1 <> str_DatV2 Then
                If int_Anz_Datum > 0 Then
                    int_Merk_vgl = int_Merk_vgl + 1
                    str_UString = str_UString & "t041_Dat2 = '" & str_DatV2 & "', "
                End If
                ' History numbers for this group are 6 for the date, 7 for the kind and 8 for the
                ' place.
                HisTab(6, str_DatV1)
            End If
            'cbx_13_EDat2_Art
            If p_int_EDat2_Art <> int_EDat2_Art Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Dat2_Art = '" & int_EDat2_Art.ToString & "', "
                HisTab(7, p_int_EDat2_Art)
            End If
            'tx_13_Ort2 
            If p_str_EOrt2 <> .tx_13_Ort2.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Ort2 = '" & .tx_13_Ort2.Text & "', "
                HisTab(8, p_str_EOrt2)
            End If
            If p_str_EKirche <> .tx_13_Kirche.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Kirche = '" & .tx_13_Kirche.Text & "', "
                ' The church uses history number 15, outside the 1 to 14 range used by the other
                ' fields.
                HisTab(15, p_str_EKirche)
            End If
            'tx_13_Priester
            If p_str_EPriester <> .tx_13_Priester.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Priester = '" & .tx_13_Priester.Text & "', "
                HisTab(9, p_str_EPriester)
            End If

            ' The third group has no place field; it uses history numbers 11 for the date and 12
            ' for the kind.
            int_Anz_Datum = 0
            'tx_13_Dat3_TT
            If p_str_EDat3_TT <> .tx_13_Dat3_TT.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Dat3_TT = '" & Trim(.tx_13_Dat3_TT.Text) & "', "
                int_Anz_Datum += 1
            End If
            'tx_13_Dat3_MM
            If p_str_EDat3_MM <> .tx_13_Dat3_MM.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Dat3_MM = '" & Trim(.tx_13_Dat3_MM.Text) & "', "
                int_Anz_Datum += 1
            End If
            'tx_13_Dat3_JJ
            If p_str_EDat3_JJ <> .tx_13_Dat3_JJ.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Dat3_JJ = '" & Trim(.tx_13_Dat3_JJ.Text) & "', "
                int_Anz_Datum += 1
            End If
            'Historie
            str_DatV1 = p_str_EDat3_TT & "." & p_str_EDat3_MM & "." & p_str_EDat3_JJ
            str_DatV2 = Trim(.tx_13_Dat3_TT.Text) & "." & Trim(.tx_13_Dat3_MM.Text) & "." & Trim(.tx_13_Dat3_JJ.Text)
            If str_DatV1 <> str_DatV2 Then
                If int_Anz_Datum > 0 Then
                    int_Merk_vgl = int_Merk_vgl + 1
                    str_UString = str_UString & "t041_Dat3 = '" & str_DatV2 & "', "
                End If
                HisTab(11, str_DatV1)
            End If
            'cbx_13_EDat3_Art
            If p_int_EDat3_Art <> int_EDat3_Art Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Dat3_Art = '" & int_EDat3_Art.ToString & "', "
                HisTab(12, p_int_EDat3_Art)
            End If
            'rtx_13_Bemerk
            If p_str_E_Bemerk <> .rtx_13_Bemerk.Text Then
                int_Merk_vgl = int_Merk_vgl + 1
                str_UString = str_UString & "t041_Bemerkung = '" & .rtx_13_Bemerk.Text & "', "
                ' The remark uses history number 14.
                HisTab(14, p_str_E_Bemerk)
            End If

            ' Only when something changed is the timestamp column appended to str_UString1 and
            ' Komma_Delete called. Because every fragment in str_UString ends with ", ", the
            ' string then always ends with that separator.
            If int_Merk_vgl > 0 Then
                str_UString1 = str_UString1 & "t01_AendDat = '" & str_AktDat & "' "
                Komma_Delete()
            End If

        End With
    End Sub
    ''' <summary>
    ''' Shortens the place, official, priest and church texts to at most int_FL characters in the
    ''' control itself. For example, with int_FL of 40 a 45-character place keeps characters 1 to
    ''' 40. Date parts and the remark are not limited here.
    ''' </summary>
    Public Shared Sub Plausi_Daten_Tab13()
        With GalvaTor
            If Len(.tx_13_Ort1.Text) > int_FL Then .tx_13_Ort1.Text = Mid(.tx_13_Ort1.Text, 1, int_FL)
            If Len(.tx_13_Ort2.Text) > int_FL Then .tx_13_Ort2.Text = Mid(.tx_13_Ort2.Text, 1, int_FL)
            If Len(.tx_13_Beamter.Text) > int_FL Then .tx_13_Beamter.Text = Mid(.tx_13_Beamter.Text, 1, int_FL)
            If Len(.tx_13_Priester.Text) > int_FL Then .tx_13_Priester.Text = Mid(.tx_13_Priester.Text, 1, int_FL)
            If Len(.tx_13_Kirche.Text) > int_FL Then .tx_13_Kirche.Text = Mid(.tx_13_Kirche.Text, 1, int_FL)
        End With
    End Sub
    ''' <summary>
    ''' Replaces the text of each of the fifteen text controls of this tile with the result of
    ''' DB_ZeichenString. The three kind selections, which are compared as integers, are not passed
    ''' through it.
    ''' </summary>
    Public Shared Sub Plausi_DB_Zeichen_Tab13()

        With GalvaTor
            .tx_13_Ort1.Text = DB_ZeichenString(.tx_13_Ort1.Text)
            .tx_13_Ort2.Text = DB_ZeichenString(.tx_13_Ort2.Text)
            .tx_13_Beamter.Text = DB_ZeichenString(.tx_13_Beamter.Text)
            .tx_13_Priester.Text = DB_ZeichenString(.tx_13_Priester.Text)
            .tx_13_Kirche.Text = DB_ZeichenString(.tx_13_Kirche.Text)
            .tx_13_Dat1_TT.Text = DB_ZeichenString(.tx_13_Dat1_TT.Text)
            .tx_13_Dat1_MM.Text = DB_ZeichenString(.tx_13_Dat1_MM.Text)
            .tx_13_Dat1_JJ.Text = DB_ZeichenString(.tx_13_Dat1_JJ.Text)
            .tx_13_Dat2_TT.Text = DB_ZeichenString(.tx_13_Dat2_TT.Text)
            .tx_13_Dat2_MM.Text = DB_ZeichenString(.tx_13_Dat2_MM.Text)
            .tx_13_Dat2_JJ.Text = DB_ZeichenString(.tx_13_Dat2_JJ.Text)
            .tx_13_Dat3_TT.Text = DB_ZeichenString(.tx_13_Dat3_TT.Text)
            .tx_13_Dat3_MM.Text = DB_ZeichenString(.tx_13_Dat3_MM.Text)
            .tx_13_Dat3_JJ.Text = DB_ZeichenString(.tx_13_Dat3_JJ.Text)
            .rtx_13_Bemerk.Text = DB_ZeichenString(.rtx_13_Bemerk.Text)
        End With
    End Sub


    ''' <summary>
    ''' Tab-Positionen für das Formular
    ''' </summary>
    Public Shared Sub TabPos_Mask13()

        ' Each control takes the next TabIndex from this counter, so inserting a line shifts all
        ' later indices automatically.
        Dim int_TabP As Integer = 0

        'Tab-Reihenfolge festlegen
        With GalvaTor

            ' The inputs take indices 1 to 18 in screen order: the three date groups with their
            ' fields, then the remark.
            int_TabP += 1 : .tx_13_Dat1_TT.TabIndex = int_TabP
            int_TabP += 1 : .tx_13_Dat1_MM.TabIndex = int_TabP
            int_TabP += 1 : .tx_13_Dat1_JJ.TabIndex = int_TabP
            int_TabP += 1 : .cbx_13_EDat1_Art.TabIndex = int_TabP
            int_TabP += 1 : .tx_13_Ort1.TabIndex = int_TabP
            int_TabP += 1 : .tx_13_Beamter.TabIndex = int_TabP
            int_TabP += 1 : .tx_13_Dat2_TT.TabIndex = int_TabP
            int_TabP += 1 : .tx_13_Dat2_MM.TabIndex = int_TabP
            int_TabP += 1 : .tx_13_Dat2_JJ.TabIndex = int_TabP
            int_TabP += 1 : .cbx_13_EDat2_Art.TabIndex = int_TabP
            int_TabP += 1 : .tx_13_Ort2.TabIndex = int_TabP
            int_TabP += 1 : .tx_13_Kirche.TabIndex = int_TabP
            int_TabP += 1 : .tx_13_Priester.TabIndex = int_TabP
            int_TabP += 1 : .tx_13_Dat3_TT.TabIndex = int_TabP
            int_TabP += 1 : .tx_13_Dat3_MM.TabIndex = int_TabP
            int_TabP += 1 : .tx_13_Dat3_JJ.TabIndex = int_TabP
            int_TabP += 1 : .cbx_13_EDat3_Art.TabIndex = int_TabP
            int_TabP += 1 : .rtx_13_Bemerk.TabIndex = int_TabP
            ' The thirteen tile buttons follow as indices 19 to 31.
            int_TabP += 1 : .bt_13_01_Dat1.TabIndex = int_TabP
            int_TabP += 1 : .bt_13_02_Ort1.TabIndex = int_TabP
            int_TabP += 1 : .bt_13_03_Beamter.TabIndex = int_TabP
            int_TabP += 1 : .bt_13_04_Urk1.TabIndex = int_TabP
            int_TabP += 1 : .bt_13_05_TZ1.TabIndex = int_TabP
            int_TabP += 1 : .bt_13_06_Dat2.TabIndex = int_TabP
            int_TabP += 1 : .bt_13_07_Ort2.TabIndex = int_TabP
            int_TabP += 1 : .bt_13_08_Kirche.TabIndex = int_TabP
            int_TabP += 1 : .bt_13_09_Priester.TabIndex = int_TabP
            int_TabP += 1 : .bt_13_10_Urk2.TabIndex = int_TabP
            int_TabP += 1 : .bt_13_11_TZ2.TabIndex = int_TabP
            int_TabP += 1 : .bt_13_12_Dat3.TabIndex = int_TabP
            int_TabP += 1 : .bt_13_13_Urk3.TabIndex = int_TabP

            ' The OK button comes last at index 32.
            int_TabP += 1 : .bt_xx_OK.TabIndex = int_TabP

            ' Focus starts on the first day field, which holds index 1.
            .tx_13_Dat1_TT.Focus()
        End With
    End Sub

#End Region

End Class
