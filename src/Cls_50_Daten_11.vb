''' <summary>
''' This class holds shared routines for tab 11 of the GalvaTor form. It compares the stored p_
''' values with the current control contents.
''' </summary>
Public Class Cls_50_Daten_11
    '*******************************************************
    '*** Veränderung festhalten                          ***
    '*******************************************************
    Public Shared Sub Change_Pruef_Tab11()
        '-----------------------------#
        int_Merk_vgl = 0
        ' Counts every field of tab 11 whose stored p_ value differs from the current control,
        ' starting from zero. The two date-type values are compared as the integers int_TDat_Art
        ' and int_FDat_Art, not as combo box text. For example, if only the baptism place was
        ' edited, the count ends at 1.
        With GalvaTor
            If p_str_Konf <> .cbx_11_Konf.Text Then int_Merk_vgl += 1
            If p_str_TDat_TT <> .tx_11_TDat_TT.Text Then int_Merk_vgl += 1
            If p_str_TDat_MM <> .tx_11_TDat_MM.Text Then int_Merk_vgl += 1
            If p_str_TDat_JJ <> .tx_11_TDat_JJ.Text Then int_Merk_vgl += 1
            If p_int_TDat_Art <> int_TDat_Art Then int_Merk_vgl += 1
            If p_str_TOrt <> .tx_11_Tauf_Ort.Text Then int_Merk_vgl += 1
            If p_str_TKirche <> .tx_11_Tauf_Kirche.Text Then int_Merk_vgl += 1
            If p_str_TPriester <> .tx_11_Priester.Text Then int_Merk_vgl += 1
            If p_str_FDat_TT <> .tx_11_FDat_TT.Text Then int_Merk_vgl += 1
            If p_str_FDat_MM <> .tx_11_FDat_MM.Text Then int_Merk_vgl += 1
            If p_str_FDat_JJ <> .tx_11_FDat_JJ.Text Then int_Merk_vgl += 1
            If p_int_FDat_Art <> int_FDat_Art Then int_Merk_vgl += 1
            If p_str_FOrt <> .tx_11_FOrt.Text Then int_Merk_vgl += 1
            If p_str_FKirche <> .tx_11_FKirche.Text Then int_Merk_vgl += 1
            If p_str_FPriester <> .tx_11_FPriester.Text Then int_Merk_vgl += 1
            ' Any nonzero count shows pan_OK. Nothing here hides it again, so a later call with no
            ' differences leaves the panel as it was.
            If int_Merk_vgl > 0 Then GalvaTor.pan_OK.Visible = True
        End With
    End Sub
    '*******************************************************
    Public Shared Sub Check_Daten_Tab11()
        '-----------------------------------------
        int_Merk_vgl = 0
        ' Both statement fragments are cleared first, because every changed field below appends to
        ' str_UString with &=. Leftover text from an earlier call would otherwise end up in the
        ' statement.
        str_UString = "" : str_UString1 = ""
        With GalvaTor
            ' The day, month and year parts are written to their own columns with no HisTab call.
            ' Only the combined date below passes its previous value to HisTab.
            If p_str_TDat_TT <> .tx_11_TDat_TT.Text Then
                int_Merk_vgl += 1
                str_UString &= "t02_TDat_TT = '" & Sql_Text(.tx_11_TDat_TT.Text) & "', "
            End If
            If p_str_TDat_MM <> .tx_11_TDat_MM.Text Then
                int_Merk_vgl += 1
                str_UString &= "t02_TDat_MM = '" & Sql_Text(.tx_11_TDat_MM.Text) & "', "
            End If
            If p_str_TDat_JJ <> .tx_11_TDat_JJ.Text Then
                int_Merk_vgl += 1
                str_UString &= "t02_TDat_JJ = '" & Sql_Text(.tx_11_TDat_JJ.Text) & "', "
            End If
            ' The parts are joined with dots so one comparison covers the whole date. For example,
            ' stored 1.5.1990 and entered 01.5.1990 differ, so both t02_TDat_TT and t02_TDat are
            ' added.
            str_DatV1 = p_str_TDat_TT & "." & p_str_TDat_MM & "." & p_str_TDat_JJ
            str_DatV2 = .tx_11_TDat_TT.Text & "." & .tx_11_TDat_MM.Text & "." & .tx_11_TDat_JJ.Text
            If str_DatV1 <> str_DatV2 Then
                ' The date column takes str_Dat_H, which is read right after Datum_Date runs on
                ' the new joined string. The call must therefore come before the append.
                Datum_Date(str_DatV2, True)
                int_Merk_vgl += 1
                str_UString &= "t02_TDat = '" & Sql_Text(str_Dat_H) & "', "
                HisTab(1, str_DatV1)
            End If
            If p_int_TDat_Art <> int_TDat_Art Then
                int_Merk_vgl += 1
                ' Integer values are inserted without quotes or Sql_Text, since ToString of an
                ' Integer holds no apostrophe.
                str_UString &= "t02_TDat_Art = " & int_TDat_Art.ToString & ", "
                HisTab(2, p_int_TDat_Art)
            End If
            If p_str_TOrt <> .tx_11_Tauf_Ort.Text Then
                int_Merk_vgl += 1
                str_UString &= "t02_TOrt = '" & Sql_Text(.tx_11_Tauf_Ort.Text) & "', "
                HisTab(3, p_str_TOrt)
            End If
            If p_str_TKirche <> .tx_11_Tauf_Kirche.Text Then
                int_Merk_vgl += 1
                str_UString &= "t02_TKirche = '" & Sql_Text(.tx_11_Tauf_Kirche.Text) & "', "
                HisTab(4, p_str_TKirche)
            End If
            ' The first group passes HisTab codes 1 to 6, and the second group uses 15 to 19. The
            ' denomination field is checked here although its control sits after the church on the
            ' form.
            If p_str_Konf <> .cbx_11_Konf.Text Then
                int_Merk_vgl += 1
                str_UString &= "t02_Konf = '" & Sql_Text(.cbx_11_Konf.Text) & "', "
                HisTab(5, p_str_Konf)
            End If
            If p_str_TPriester <> .tx_11_Priester.Text Then
                int_Merk_vgl += 1
                str_UString &= "t02_TPriester = '" & Sql_Text(.tx_11_Priester.Text) & "', "
                HisTab(6, p_str_TPriester)
            End If
            If p_str_FDat_TT <> .tx_11_FDat_TT.Text Then
                int_Merk_vgl += 1
                str_UString &= "t02_FDat_TT = '" & Sql_Text(.tx_11_FDat_TT.Text) & "', "
            End If
            If p_str_FDat_MM <> .tx_11_FDat_MM.Text Then
                int_Merk_vgl += 1
                str_UString &= "t02_FDat_MM = '" & Sql_Text(.tx_11_FDat_MM.Text) & "', "
            End If
            If p_str_FDat_JJ <> .tx_11_FDat_JJ.Text Then
                int_Merk_vgl += 1
                str_UString &= "t02_FDat_JJ = '" & Sql_Text(.tx_11_FDat_JJ.Text) & "', "
            End If
            str_DatV1 = p_str_FDat_TT & "." & p_str_FDat_MM & "." & p_str_FDat_JJ
            str_DatV2 = .tx_11_FDat_TT.Text & "." & .tx_11_FDat_MM.Text & "." & .tx_11_FDat_JJ.Text
            ' Same date handling as for the baptism date, with HisTab code 15 instead of 1.
            If str_DatV1 <> str_DatV2 Then
                Datum_Date(str_DatV2, True)
                int_Merk_vgl += 1
                str_UString &= "t02_FDat = '" & Sql_Text(str_Dat_H) & "', "
                HisTab(15, str_DatV1)
            End If
            If p_int_FDat_Art <> int_FDat_Art Then
                int_Merk_vgl += 1
                str_UString &= "t02_FDat_Art = " & int_FDat_Art.ToString & ", "
                HisTab(16, p_int_FDat_Art)
            End If
            If p_str_FOrt <> .tx_11_FOrt.Text Then
                int_Merk_vgl += 1
                str_UString &= "t02_FOrt = '" & Sql_Text(.tx_11_FOrt.Text) & "', "
                HisTab(17, p_str_FOrt)
            End If
            If p_str_FKirche <> .tx_11_FKirche.Text Then
                int_Merk_vgl += 1
                str_UString &= "t02_FKirche = '" & Sql_Text(.tx_11_FKirche.Text) & "', "
                HisTab(18, p_str_FKirche)
            End If
            If p_str_FPriester <> .tx_11_FPriester.Text Then
                int_Merk_vgl += 1
                str_UString &= "t02_FPriester = '" & Sql_Text(.tx_11_FPriester.Text) & "', "
                HisTab(19, p_str_FPriester)
            End If
            ' In a single-line If, every statement after Then depends on the condition. The
            ' change-date fragment and Komma_Delete therefore run only when at least one field
            ' differs. Each appended fragment ends in ", ", so str_UString ends in a comma
            ' whenever something changed.
            If int_Merk_vgl > 0 Then str_UString1 &= "t01_AendDat = '" & Sql_Text(str_AktDat) & "' " : Komma_Delete()
        End With
    End Sub
    '*******************************************************
    Private Shared Function Sql_Text(ByVal str_Wert As String) As String
        ' Nothing is turned into an empty string so the concatenations above never receive
        ' Nothing.
        If str_Wert Is Nothing Then Return ""
        ' Each apostrophe is doubled for the SQL literal. For example, St. Mary's becomes St.
        ' Mary''s, and the quotes that Check_Daten_Tab11 adds around it stay balanced.
        Return str_Wert.Replace("'", "''")
    End Function
    '***************************************************************
    Public Shared Sub Plausi_Daten_Tab11()
        '-----------------------------------
        With GalvaTor
            ' Mid starts at position 1, so a text longer than int_FL keeps its first characters.
            ' Texts within the limit, including empty ones, are left unchanged.
            If Len(.tx_11_Tauf_Ort.Text) > int_FL Then .tx_11_Tauf_Ort.Text = Mid(.tx_11_Tauf_Ort.Text, 1, int_FL)
            If Len(.tx_11_Tauf_Kirche.Text) > int_FL Then .tx_11_Tauf_Kirche.Text = Mid(.tx_11_Tauf_Kirche.Text, 1, 50)
            If Len(.tx_11_Priester.Text) > int_FL Then .tx_11_Priester.Text = Mid(.tx_11_Priester.Text, 1, 50)
            If Len(.tx_11_FOrt.Text) > int_FL Then .tx_11_FOrt.Text = Mid(.tx_11_FOrt.Text, 1, int_FL)
            If Len(.tx_11_FKirche.Text) > int_FL Then .tx_11_FKirche.Text = Mid(.tx_11_FKirche.Text, 1, int_FL)
            If Len(.tx_11_FPriester.Text) > int_FL Then .tx_11_FPriester.Text = Mid(.tx_11_FPriester.Text, 1, int_FL)
        End With
    End Sub
    '*******************************************************
    Public Shared Sub Plausi_DB_Zeichen_Tab11()
        '--------------------------------------------
        With GalvaTor
            ' Only non-empty texts are passed to DB_ZeichenString. The extra parentheses make the
            ' argument an evaluated expression, so the control's Text property is passed as a
            ' value even if the parameter is declared ByRef.
            If Len(.tx_11_Tauf_Ort.Text) > 0 Then .tx_11_Tauf_Ort.Text = DB_ZeichenString((.tx_11_Tauf_Ort.Text))
            If Len(.tx_11_Tauf_Kirche.Text) > 0 Then .tx_11_Tauf_Kirche.Text = DB_ZeichenString((.tx_11_Tauf_Kirche.Text))
            If Len(.tx_11_Priester.Text) > 0 Then .tx_11_Priester.Text = DB_ZeichenString((.tx_11_Priester.Text))
            If Len(.tx_11_FOrt.Text) > 0 Then .tx_11_FOrt.Text = DB_ZeichenString((.tx_11_FOrt.Text))
            If Len(.tx_11_FKirche.Text) > 0 Then .tx_11_FKirche.Text = DB_ZeichenString((.tx_11_FKirche.Text))
            If Len(.tx_11_FPriester.Text) > 0 Then .tx_11_FPriester.Text = DB_ZeichenString((.tx_11_FPriester.Text))
        End With
    End Sub
    '************************************************
    Public Shared Sub TabPos_Mask11()
        '--------------------------------
        Dim int_TabNr As Integer = 0
        ' The counter is raised before each assignment, so the first control gets TabIndex 1 and
        ' each line gets the next number. Moving or inserting a line reorders everything after it,
        ' with no numbers to edit by hand.
        With GalvaTor
            int_TabNr += 1 : .tx_11_TDat_TT.TabIndex = int_TabNr
            int_TabNr += 1 : .tx_11_TDat_MM.TabIndex = int_TabNr
            int_TabNr += 1 : .tx_11_TDat_JJ.TabIndex = int_TabNr
            ' Each date-type combo box follows the year field of its own date, so keyboard entry
            ' runs day, month, year, type.
            int_TabNr += 1 : .cbx_11_TDat_Art.TabIndex = int_TabNr
            int_TabNr += 1 : .tx_11_Tauf_Ort.TabIndex = int_TabNr
            int_TabNr += 1 : .tx_11_Tauf_Kirche.TabIndex = int_TabNr
            int_TabNr += 1 : .cbx_11_Konf.TabIndex = int_TabNr
            int_TabNr += 1 : .tx_11_Priester.TabIndex = int_TabNr
            '---
            int_TabNr += 1 : .tx_11_FDat_TT.TabIndex = int_TabNr
            int_TabNr += 1 : .tx_11_FDat_MM.TabIndex = int_TabNr
            int_TabNr += 1 : .tx_11_FDat_JJ.TabIndex = int_TabNr
            int_TabNr += 1 : .cbx_11_FDat_Art.TabIndex = int_TabNr
            int_TabNr += 1 : .tx_11_FOrt.TabIndex = int_TabNr
            int_TabNr += 1 : .tx_11_FKirche.TabIndex = int_TabNr
            int_TabNr += 1 : .tx_11_FPriester.TabIndex = int_TabNr
            '---
            int_TabNr += 1 : .bt_11_01_Tauf_Dat.TabIndex = int_TabNr
            int_TabNr += 1 : .bt_11_02_Tauf_Ort.TabIndex = int_TabNr
            int_TabNr += 1 : .bt_11_03_Tauf_Kirche.TabIndex = int_TabNr
            int_TabNr += 1 : .bt_11_04_Konf.TabIndex = int_TabNr
            int_TabNr += 1 : .bt_11_05_Priester.TabIndex = int_TabNr
            int_TabNr += 1 : .bt_11_06_Tauf_Urk.TabIndex = int_TabNr
            int_TabNr += 1 : .bt_11_07_TaufPaten.TabIndex = int_TabNr
            int_TabNr += 1 : .bt_11_08_FDat.TabIndex = int_TabNr
            int_TabNr += 1 : .bt_11_09_FOrt.TabIndex = int_TabNr
            int_TabNr += 1 : .bt_11_10_FKirche.TabIndex = int_TabNr
            int_TabNr += 1 : .bt_11_11_FPriester.TabIndex = int_TabNr
            int_TabNr += 1 : .bt_11_12_FUrk.TabIndex = int_TabNr
            int_TabNr += 1 : .rtx_11_Bemerk.TabIndex = int_TabNr
            int_TabNr += 1 : .bt_xx_OK.TabIndex = int_TabNr
            ' After the order is set, focus goes to the baptism day field, which is the control
            ' holding TabIndex 1.
            .tx_11_TDat_TT.Focus()
        End With
    End Sub
End Class
