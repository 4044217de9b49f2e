''' <summary>
''' Handles the burial tab (tab 12) of the GalvaTor form: it detects edits, builds an SQL update
''' fragment, shortens and converts the input, and sets the tab order. Both check methods compare
''' the p_-prefixed snapshot values in Cls_00_Def with the current control text and count the
''' differences in the shared counter int_Merk_vgl. Change_Pruef_Tab12 only shows pan_OK.
''' Check_Daten_Tab12 also appends "column = value, " pairs to str_UString, passes each old value to
''' HisTab with a field code from 1 to 8, and puts the change date into str_UString1. The two Plausi
''' methods rewrite control text, so they change what a later comparison sees as edited.
''' </summary>
Public Class Cls_50_Daten_12

    ' Änderungen in Tab 12 prüfen
    ' ===========================
    ' ### 12 BEGRÄBNIS Prüfung
    Public Shared Sub Change_Pruef_Tab12()

        ' Each differing field adds one to the counter, and pan_OK is shown only when the count is
        ' above zero. Nothing here hides pan_OK, so a panel already made visible stays visible
        ' even when no field differs.
        Cls_00_Def.int_Merk_vgl = 0              ' zeigt, ob es Änderungen gibt: nur dann Speichern!

        With GalvaTor

            ' ### 04 Primärschlüsseldaten
            If Cls_00_Def.p_str_BDat_TT <> .tx_12_BDat_TT.Text Then Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
            If Cls_00_Def.p_str_BDat_MM <> .tx_12_BDat_MM.Text Then Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
            If Cls_00_Def.p_str_BDat_JJ <> .tx_12_BDat_JJ.Text Then Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
            ' The burial-date kind is read from int_BDat_Art rather than from a control, so the
            ' combo box choice has to be stored there before this runs.
            If Cls_00_Def.p_int_BDat_Art <> Cls_00_Def.int_BDat_Art Then Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1

            ' ### 22 Sonstige Daten
            If Cls_00_Def.p_str_BOrt <> .tx_12_B_Ort.Text Then Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
            If Cls_00_Def.p_str_BArt <> .tx_12_B_Art.Text Then Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
            If Cls_00_Def.p_str_BPriester <> .tx_12_Priester.Text Then Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
            If Cls_00_Def.p_str_Friedhof <> .tx_12_Friedhof.Text Then Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
            If Cls_00_Def.p_str_Grablage <> .tx_12_Grablage.Text Then Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
            If Cls_00_Def.p_str_TodUrsache <> .tx_12_Tod_Ursache.Text Then Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1

            ' Speicherbutton aktivieren
            If Cls_00_Def.int_Merk_vgl > 0 Then GalvaTor.pan_OK.Visible = True

        End With

    End Sub ' Change_Pruef_Tab12()


    ' Daten prüfen und in DB Tab 12 wegschreiben
    ' ==========================================
    ' ### 12 BEGRÄBNIS Prüfung
    Public Shared Sub Check_Daten_Tab12()

        ' All three shared values are reset so that pairs and counts from an earlier call on this
        ' or another tab are not carried into this update.
        Cls_00_Def.int_Merk_vgl = 0
        Cls_00_Def.str_UString = ""
        Cls_00_Def.str_UString1 = ""

        With GalvaTor

            ' ### 04 Primärschlüsseldaten
            If Cls_00_Def.p_str_BDat_TT <> .tx_12_BDat_TT.Text Then
                Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
                ' The date parts go through DB_ZeichenString before they are quoted, while the
                ' text fields further down put the control text in as it stands.
                Cls_00_Def.str_UString = Cls_00_Def.str_UString & "t03_BDat_TT = '" & CStr(Cls_04_Util.DB_ZeichenString(.tx_12_BDat_TT.Text)) & "', "
            End If
            If Cls_00_Def.p_str_BDat_MM <> .tx_12_BDat_MM.Text Then
                Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
                Cls_00_Def.str_UString = Cls_00_Def.str_UString & "t03_BDat_MM = '" & CStr(Cls_04_Util.DB_ZeichenString(.tx_12_BDat_MM.Text)) & "', "
            End If
            If Cls_00_Def.p_str_BDat_JJ <> .tx_12_BDat_JJ.Text Then
                Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
                Cls_00_Def.str_UString = Cls_00_Def.str_UString & "t03_BDat_JJ = '" & CStr(Cls_04_Util.DB_ZeichenString(.tx_12_BDat_JJ.Text)) & "', "
            End If

            ' Datum in str_UString als Date hereinfügen
            ' =========================================
            Cls_00_Def.str_DatV1 = Cls_00_Def.p_str_BDat_TT & "." & Cls_00_Def.p_str_BDat_MM & "." & Cls_00_Def.p_str_BDat_JJ
            ' Old and new dates are compared as "TT.MM.JJ" strings. For example, old 05.03.1901
            ' and new 06.03.1901 differ, so t03_BDat_TT and t03_BDat are both added and the
            ' counter rises by 2. One changed part is therefore always counted twice.
            Cls_00_Def.str_DatV2 = .tx_12_BDat_TT.Text & "." & .tx_12_BDat_MM.Text & "." & .tx_12_BDat_JJ.Text
            If Cls_00_Def.str_DatV1 <> Cls_00_Def.str_DatV2 Then
                ' Datum_Date is called with the new date string and True, and its result is then
                ' taken from the shared str_Dat_H rather than from a return value.
                Cls_04_Util.Datum_Date(Cls_00_Def.str_DatV2, True)
                Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
                Cls_00_Def.str_UString = Cls_00_Def.str_UString & "t03_BDat = '" & Cls_00_Def.str_Dat_H & "', "
                ' The history entry with code 1 gets the whole old date. The three day, month and
                ' year columns above write no history of their own.
                Cls_04_Util.HisTab(1, Cls_00_Def.str_DatV1)

            End If

            If Cls_00_Def.p_int_BDat_Art <> Cls_00_Def.int_BDat_Art Then
                Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
                ' The kind is written as an unquoted number, unlike the quoted text columns.
                Cls_00_Def.str_UString = Cls_00_Def.str_UString & "t03_BDat_Art = " & Cls_00_Def.int_BDat_Art.ToString & ", "
                Cls_04_Util.HisTab(2, CStr(Cls_00_Def.p_int_BDat_Art))
            End If

            ' ### 22 Sonstige Daten
            If Cls_00_Def.p_str_BOrt <> .tx_12_B_Ort.Text Then
                Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
                Cls_00_Def.str_UString = Cls_00_Def.str_UString & "t03_BOrt = '" & .tx_12_B_Ort.Text & "', "
                Cls_04_Util.HisTab(3, Cls_00_Def.p_str_BOrt)
            End If
            If Cls_00_Def.p_str_BArt <> .tx_12_B_Art.Text Then
                Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
                Cls_00_Def.str_UString = Cls_00_Def.str_UString & "t03_BArt = '" & .tx_12_B_Art.Text & "', "
                Cls_04_Util.HisTab(4, Cls_00_Def.p_str_BArt)
            End If
            If Cls_00_Def.p_str_BPriester <> .tx_12_Priester.Text Then
                Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
                Cls_00_Def.str_UString = Cls_00_Def.str_UString & "t03_BPriester = '" & .tx_12_Priester.Text & "', "
                Cls_04_Util.HisTab(5, Cls_00_Def.p_str_BPriester)
            End If
            If Cls_00_Def.p_str_Friedhof <> .tx_12_Friedhof.Text Then
                Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
                Cls_00_Def.str_UString = Cls_00_Def.str_UString & "t03_Friedhof = '" & .tx_12_Friedhof.Text & "', "
                Cls_04_Util.HisTab(6, Cls_00_Def.p_str_Friedhof)
            End If
            If Cls_00_Def.p_str_Grablage <> .tx_12_Grablage.Text Then
                Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
                Cls_00_Def.str_UString = Cls_00_Def.str_UString & "t03_Grablage = '" & .tx_12_Grablage.Text & "', "
                Cls_04_Util.HisTab(7, Cls_00_Def.p_str_Grablage)
            End If

            If Cls_00_Def.p_str_TodUrsache <> .tx_12_Tod_Ursache.Text Then
                Cls_00_Def.int_Merk_vgl = Cls_00_Def.int_Merk_vgl + 1
                Cls_00_Def.str_UString = Cls_00_Def.str_UString & "t03_Tod_Ursache = '" & .tx_12_Tod_Ursache.Text & "', "
                Cls_04_Util.HisTab(8, Cls_00_Def.p_str_TodUrsache)
            End If

            ' Update Datensatz
            If Cls_00_Def.int_Merk_vgl > 0 Then
                ' The change-date assignment goes into str_UString1 only when at least one field
                ' differed. With no change, both strings stay empty and Komma_Delete is not
                ' called.
                Cls_00_Def.str_UString1 = Cls_00_Def.str_UString1 & "t01_AendDat = '" & Cls_00_Def.str_AktDat & "' "
                Cls_04_Util.Komma_Delete()
            End If

        End With

    End Sub ' Check_Daten_Tab12()


    ' Daten plausibel machen
    ' ======================
    Public Shared Sub Plausi_Daten_Tab12()
        ' Each of the six free-text fields is cut to its first int_FL characters. For example,
        ' with int_FL = 50 a 60-character cemetery name keeps characters 1 to 50. The date parts
        ' and the remark box are not limited here.
        With GalvaTor
            ' Länge prüfen
            If Len(.tx_12_B_Ort.Text) > Cls_00_Def.int_FL Then .tx_12_B_Ort.Text = Mid(.tx_12_B_Ort.Text, 1, Cls_00_Def.int_FL)
            If Len(.tx_12_B_Art.Text) > Cls_00_Def.int_FL Then .tx_12_B_Art.Text = Mid(.tx_12_B_Art.Text, 1, Cls_00_Def.int_FL)
            If Len(.tx_12_Priester.Text) > Cls_00_Def.int_FL Then .tx_12_Priester.Text = Mid(.tx_12_Priester.Text, 1, Cls_00_Def.int_FL)
            If Len(.tx_12_Friedhof.Text) > Cls_00_Def.int_FL Then .tx_12_Friedhof.Text = Mid(.tx_12_Friedhof.Text, 1, Cls_00_Def.int_FL)
            If Len(.tx_12_Grablage.Text) > Cls_00_Def.int_FL Then .tx_12_Grablage.Text = Mid(.tx_12_Grablage.Text, 1, Cls_00_Def.int_FL)
            If Len(.tx_12_Tod_Ursache.Text) > Cls_00_Def.int_FL Then .tx_12_Tod_Ursache.Text = Mid(.tx_12_Tod_Ursache.Text, 1, Cls_00_Def.int_FL)
        End With
    End Sub

    ' Daten konvertieren
    ' ==================
    ' DB-Zeichen raus nehmen
    Public Shared Sub Plausi_DB_Zeichen_Tab12()
        ' Only non-empty fields are replaced by the DB_ZeichenString result, which is turned back
        ' into a string with CStr. The date parts are not converted here; Check_Daten_Tab12
        ' converts them when it builds the pair.
        With GalvaTor
            ' DB-Zeichen raus nehmen
            If Len(.tx_12_B_Ort.Text) > 0 Then .tx_12_B_Ort.Text = CStr(Cls_04_Util.DB_ZeichenString(.tx_12_B_Ort.Text))
            If Len(.tx_12_B_Art.Text) > 0 Then .tx_12_B_Art.Text = CStr(Cls_04_Util.DB_ZeichenString(.tx_12_B_Art.Text))
            If Len(.tx_12_Priester.Text) > 0 Then .tx_12_Priester.Text = CStr(Cls_04_Util.DB_ZeichenString(.tx_12_Priester.Text))
            If Len(.tx_12_Friedhof.Text) > 0 Then .tx_12_Friedhof.Text = CStr(Cls_04_Util.DB_ZeichenString(.tx_12_Friedhof.Text))
            If Len(.tx_12_Grablage.Text) > 0 Then .tx_12_Grablage.Text = CStr(Cls_04_Util.DB_ZeichenString(.tx_12_Grablage.Text))
            If Len(.tx_12_Tod_Ursache.Text) > 0 Then .tx_12_Tod_Ursache.Text = CStr(Cls_04_Util.DB_ZeichenString(.tx_12_Tod_Ursache.Text))
        End With
    End Sub

    ' Tab-Folge setzen
    ' ================
    Public Shared Sub TabPos_Mask12()
        ' Tab indices are given one after another from 1 in the order of the lines below. To move
        ' or insert a control, change the line order rather than a number.
        Dim int_T As Integer = 0
        With GalvaTor
            int_T = int_T + 1 : .tx_12_BDat_TT.TabIndex = int_T
            int_T = int_T + 1 : .tx_12_BDat_MM.TabIndex = int_T
            int_T = int_T + 1 : .tx_12_BDat_JJ.TabIndex = int_T
            int_T = int_T + 1 : .cbx_12_BDat_Art.TabIndex = int_T
            int_T = int_T + 1 : .tx_12_B_Ort.TabIndex = int_T
            int_T = int_T + 1 : .tx_12_B_Art.TabIndex = int_T
            int_T = int_T + 1 : .tx_12_Priester.TabIndex = int_T
            int_T = int_T + 1 : .tx_12_Friedhof.TabIndex = int_T
            int_T = int_T + 1 : .tx_12_Grablage.TabIndex = int_T
            int_T = int_T + 1 : .tx_12_Tod_Ursache.TabIndex = int_T
            ' The remark box is in the tab order but is not compared by either check method, so
            ' editing it alone neither shows pan_OK nor adds a pair.
            int_T = int_T + 1 : .rtx_12_Bemerk.TabIndex = int_T
            ' The buttons come after all input fields, in the order of the lines below. The button
            ' numbered 09 sits between 03 and 04.
            int_T = int_T + 1 : .bt_12_01_BDat.TabIndex = int_T
            int_T = int_T + 1 : .bt_12_02_BOrt.TabIndex = int_T
            int_T = int_T + 1 : .bt_12_03_Bart.TabIndex = int_T
            int_T = int_T + 1 : .bt_12_09_Priester.TabIndex = int_T
            int_T = int_T + 1 : .bt_12_04_Friedhof.TabIndex = int_T
            int_T = int_T + 1 : .bt_12_05_Grablage.TabIndex = int_T
            int_T = int_T + 1 : .bt_12_06_TodUr.TabIndex = int_T
            int_T = int_T + 1 : .bt_12_07_StUrk.TabIndex = int_T
            int_T = int_T + 1 : .bt_12_08_StUrk2.TabIndex = int_T
            ' The shared OK button gets the highest index on this tab.
            int_T = int_T + 1 : .bt_xx_OK.TabIndex = int_T
            ' After the indices are set, the cursor starts in the day field of the burial date.
            .tx_12_BDat_TT.Focus()
        End With
    End Sub

End Class
