' Holds the shared start-up and housekeeping routines of the main GalvaTor form, which work on
' shared fields from the imported definition and database modules. Tab_Reiter_Change is the hub:
' when a tab is left, it runs that tab's plausibility and change checks and asks through
' Wechselabfrage whether to save. On Yes it updates or inserts the record, writes the history
' entries collected by HisTab through Tab_His_Insert and rereads the person, for all tabs but 5
' and 7; Tab_Reiter_Neu then sets up the newly selected tab. The Plausi_ routines compare the
' person loaded by Person_Read_Search (s_ fields) with the current person (p_ fields) and report a
' failure in int_Merk_Plausi_Search. Datum_Date, Altersermittlung, DB_ZeichenString and the other
' small helpers bring dates, paths and text into the form the rest of the program stores and
' compares.
Imports GalvaTor.Cls_00_Def
Imports GalvaTor.Cls_02_DB
Imports GalvaTor.Cls_02_DB_Person_Read
Imports GalvaTor.Cls_03_DB_Person_Neu
Imports GalvaTor.Cls_03_DB_Person_Update
Imports GalvaTor.Cls_09_Mask_Person
Imports GalvaTor.Cls_10_Mask_14
Imports GalvaTor.Cls_20_Blaettern
Imports GalvaTor.Cls_50_Daten_10
Imports GalvaTor.Cls_50_Daten_11
Imports GalvaTor.Cls_50_Daten_12
Imports GalvaTor.Cls_50_Daten_13
Imports GalvaTor.Cls_50_Daten_14
Imports GalvaTor.Cls_50_Daten_15
Imports GalvaTor.Cls_50_Daten_16
Imports GalvaTor.Cls_50_Daten_17
Imports GalvaTor.Cls_91_DB_Para_04

''' <summary>
''' Shared helpers for the main form GalvaTor: start values, tab switching with a save prompt,
''' plausibility checks, history logging and date normalising.
''' </summary>
Public Class Cls_04_Util
    '---------------------------------------------------------------------------
    Public Shared Sub Grundwerte()
        ' A single ToolTip instance carries the hint texts of all buttons set below.
        Dim toolTip1 As New ToolTip()

        ' Eight captions, indexed 0 to 7 like int_Sel_Tab, so the same number selects caption,
        ' mask and leave handler in Tab_Reiter_Change.
        ReDim tab_Reiter(7)
        tab_Reiter(0) = "Basis"
        tab_Reiter(1) = "Taufe"
        tab_Reiter(2) = "Beerdigung"
        tab_Reiter(3) = "Ehen"
        tab_Reiter(4) = "Adressen"
        tab_Reiter(5) = "Berufe"
        tab_Reiter(6) = "Text"
        tab_Reiter(7) = "Paten/Zeugen"

        ' Start state: the picture controls are hidden, and the parent, sibling, marriage and
        ' child controls are shown.
        Bild_Visible(False)
        Daten_visible(True)

        ' The main navigation buttons get their own texts, while the source buttons of the masks
        ' for tabs 0 to 3 all share one text.
        toolTip1.SetToolTip(GalvaTor.bt_00_DB, "Datenbank")
        toolTip1.SetToolTip(GalvaTor.bt_00_List, "Listen")
        toolTip1.SetToolTip(GalvaTor.bt_00_Search, "Suchen")
        toolTip1.SetToolTip(GalvaTor.bt_00_Para, "Parameter")
        toolTip1.SetToolTip(GalvaTor.bt_00_Todo, "Aufgaben")
        toolTip1.SetToolTip(GalvaTor.bt_00_His, "Historie")
        toolTip1.SetToolTip(GalvaTor.bt_00_Orte, "Orte/Namen")
        toolTip1.SetToolTip(GalvaTor.bt_00_Quelle, "Quellen")

        ' --- Quellenverwaltung
        toolTip1.SetToolTip(GalvaTor.bt_10_QG1, "Quellverwaltung")
        toolTip1.SetToolTip(GalvaTor.bt_10_QG2, "Quellverwaltung")
        toolTip1.SetToolTip(GalvaTor.bt_10_QS1, "Quellverwaltung")
        toolTip1.SetToolTip(GalvaTor.bt_10_QS2, "Quellverwaltung")

        toolTip1.SetToolTip(GalvaTor.bt_11_QT1, "Quellverwaltung")
        toolTip1.SetToolTip(GalvaTor.bt_11_QK1, "Quellverwaltung")

        toolTip1.SetToolTip(GalvaTor.bt_12_QB1, "Quellverwaltung")
        toolTip1.SetToolTip(GalvaTor.bt_12_QB2, "Quellverwaltung")

        toolTip1.SetToolTip(GalvaTor.bt_13_QE1, "Quellverwaltung")
        toolTip1.SetToolTip(GalvaTor.bt_13_QE2, "Quellverwaltung")
        toolTip1.SetToolTip(GalvaTor.bt_13_QS1, "Quellverwaltung")

        toolTip1.SetToolTip(GalvaTor.bt_00_Neu, "Neuanlage")
        toolTip1.SetToolTip(GalvaTor.bt_00_Del, "Löschen")

        ' Captions and database fields pair by index from 1, e.g. choice 6 shows "Geb.Dat" and
        ' sorts on t01_GDat_Sort; index 0 is not set here.
        str_Sort_tx(1) = "ID"
        str_Sort_tx(2) = "Name"
        str_Sort_tx(3) = "Namenszusatz"
        str_Sort_tx(4) = "Geburtsname"
        str_Sort_tx(5) = "Vorname"
        str_Sort_tx(6) = "Geb.Dat"
        str_Sort_tx(7) = "Geb.Ort"
        str_Sort_tx(8) = "St.Dat"
        str_Sort_tx(9) = "St.Ort"

        str_Sort_Feld(1) = "t01_ID"
        str_Sort_Feld(2) = "t01_Name"
        str_Sort_Feld(3) = "t01_NameZ"
        str_Sort_Feld(4) = "t01_GebName"
        str_Sort_Feld(5) = "t01_Vorname"
        str_Sort_Feld(6) = "t01_GDat_Sort"
        str_Sort_Feld(7) = "t01_GOrt"
        str_Sort_Feld(8) = "t01_SDat_Sort"
        str_Sort_Feld(9) = "t01_SOrt"

        ' Both grids share a beige background and differ only in text colour, red for dgv_F and
        ' blue for dgv_M.
        dgv_F.BackColor = Color.Beige
        dgv_M.BackColor = Color.Beige
        dgv_F.ForeColor = Color.Red
        dgv_M.ForeColor = Color.Blue

        ' Index 0 is the empty entry of the source type list, so 1 to 11 hold the real types.
        str_QuellenTyp(0) = ""
        str_QuellenTyp(1) = "Geburt Kirche"
        str_QuellenTyp(2) = "Geburt Standesamt"
        str_QuellenTyp(3) = "Tod Kirche"
        str_QuellenTyp(4) = "Tod Standesamt"
        str_QuellenTyp(5) = "Taufe Kirche"
        str_QuellenTyp(6) = "Komm. Kirche"
        str_QuellenTyp(7) = "Beerd. Kirche"
        str_QuellenTyp(8) = "Beerd. Standesamt"
        str_QuellenTyp(9) = "Ehe Standesamt"
        str_QuellenTyp(10) = "Ehe Kirche"
        str_QuellenTyp(11) = "Scheidung Standesamt"

        ' Event list from 0 to 7, with an empty entry first and "Alle" last.
        str_Tab_Event(0) = ""
        str_Tab_Event(1) = "Geburt"
        str_Tab_Event(2) = "Taufe"
        str_Tab_Event(3) = "Tod"
        str_Tab_Event(4) = "Beerdigung"
        str_Tab_Event(5) = "Ehe Standesamt"
        str_Tab_Event(6) = "Ehe Kirche"
        str_Tab_Event(7) = "Alle"

    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Tab_Reiter_Change()
        ' int_Sel_TabX still holds the tab being left. Its handler runs only if the selection
        ' really changed or int_Sel_TabY is negative. It must run before int_Sel_TabX is
        ' overwritten, because Tab_His_Insert stores that value as the tab number of each history
        ' row.
        If int_Sel_Tab <> int_Sel_TabX Or int_Sel_TabY < 0 Then
            If int_Sel_TabX = 0 Then Tab_Reiter_Change_10()
            If int_Sel_TabX = 1 Then Tab_Reiter_Change_11()
            If int_Sel_TabX = 2 Then Tab_Reiter_Change_12()
            If int_Sel_TabX = 3 Then Tab_Reiter_Change_13()
            If int_Sel_TabX = 4 Then Tab_Reiter_Change_14()
            If int_Sel_TabX = 5 Then Tab_Reiter_Change_15()
            If int_Sel_TabX = 6 Then Tab_Reiter_Change_16()
            If int_Sel_TabX = 7 Then Tab_Reiter_Change_17()
        End If
        ' From here the new tab counts as the current one, so the next change is compared against
        ' it.
        int_Sel_TabX = int_Sel_Tab
        Tab_Reiter_Neu()
    End Sub

    '---------------------------------------------------------------------------
    Public Shared Sub Tab_Reiter_Neu()
        ' The new-record button is shown again on every tab switch.
        With GalvaTor
            .bt_00_Neu.Visible = True  ' Nur Option
        End With
        ' Only the mask of the newly selected tab is positioned; an index outside 0 to 7 matches
        ' none of the branches.
        If int_Sel_Tab = 0 Then TabPos_Mask10()
        If int_Sel_Tab = 1 Then TabPos_Mask11()
        If int_Sel_Tab = 2 Then TabPos_Mask12()
        If int_Sel_Tab = 3 Then TabPos_Mask13()
        If int_Sel_Tab = 4 Then
            ' Locked until an address of the grid is picked; open when there is none to pick.
            Mask_14_Aktiv(int_Adr < 0)
            TabPos_Mask14()
        End If
        If int_Sel_Tab = 5 Then TabPos_Mask15()
        If int_Sel_Tab = 6 Then TabPos_Mask16()
        If int_Sel_Tab = 7 Then TabPos_Mask17()
    End Sub

    '---------------------------------------------------------------------------
    Public Shared Sub Tab_Reiter_Change_10()
        ' The plausibility routine runs first. Change_Pruef_Tab10 then sets int_Merk_vgl, and only
        ' a value above zero leads to the save prompt; otherwise the tab is left without any
        ' database access.
        Plausi_Daten_Tab10()
        Change_Pruef_Tab10()
        If int_Merk_vgl > 0 Then
            Wechselabfrage()
            ' On No nothing is written, and Mask_Out_Person fills the person mask again.
            If response = MsgBoxResult.No Then
                Mask_Out_Person()
            End If
            If response = MsgBoxResult.Yes Then
                ' 1 means the base record exists and is updated. Otherwise a new person is
                ' inserted and read into the mask (no second check of this tab).
                If int_Merk_Tab_Grund = 1 Then
                    ' The update path runs the database character check and Check_Daten_Tab10
                    ' before Person_Update_T01 writes the base record. History rows are written
                    ' only if HisTab collected any.
                    Plausi_DB_Zeichen_Tab10()
                    Check_Daten_Tab10()
                    Person_Update_T01()
                    If int_His_Count > 0 Then Tab_His_Insert()
                    ' Reread, so the p_ fields compared on the next change hold the saved values.
                    Person_Read_01()
                Else
                    ' A person not yet stored is inserted and read back straight away, so the mask
                    ' shows the new record.
                    Person_Insert()
                    Person_Read_01()
                End If
            End If

        End If

    End Sub


    '---------------------------------------------------------------------------
    Public Shared Sub Tab_Reiter_Change_11()
        Plausi_Daten_Tab11()
        Change_Pruef_Tab11()
        If int_Merk_vgl > 0 Then
            Wechselabfrage()
            If response = MsgBoxResult.No Then
                Mask_Out_Person()
            End If
            If response = MsgBoxResult.Yes Then
                If int_Merk_Tab_Taufe = 1 Then
                    ' Check_Daten_Tab11 doubles the apostrophes itself (Sql_Text).
                    Check_Daten_Tab11()
                    ' Besides the baptism record, Person_Update_T01_ADat is called for the base
                    ' record, as on tabs 2, 3 and 4.
                    Person_Update_T02()
                    Person_Update_T01_ADat()
                    If int_His_Count > 0 Then Tab_His_Insert()
                Else
                    Person_Taufe_Insert()
                End If
                ' Unlike tab 0, the reread here follows both the update and the insert branch.
                Person_Read_01()
            End If
        End If

    End Sub

    '---------------------------------------------------------------------------
    Public Shared Sub Tab_Reiter_Change_12()
        ' Same prompt-and-save pattern as tab 1, with Plausi_DB_Zeichen_Tab12 added before
        ' Check_Daten_Tab12 on the update path.
        Plausi_Daten_Tab12()
        Change_Pruef_Tab12()
        If int_Merk_vgl > 0 Then
            Wechselabfrage()
            If response = MsgBoxResult.No Then
                Mask_Out_Person()
            End If
            If response = MsgBoxResult.Yes Then
                If int_Merk_Tab_Beerd = 1 Then
                    Plausi_DB_Zeichen_Tab12()
                    Check_Daten_Tab12()
                    Person_Update_T03()
                    Person_Update_T01_ADat()
                    If int_His_Count > 0 Then Tab_His_Insert()
                Else
                    Person_Beerd_Insert()
                End If
                Person_Read_01()
            End If
        End If
    End Sub

    '---------------------------------------------------------------------------
    Public Shared Sub Tab_Reiter_Change_13()
        ' On this tab the change check comes before the plausibility routine, the reverse order of
        ' the other tabs.
        Change_Pruef_Tab13()
        Plausi_Daten_Tab13()
        If int_Merk_vgl > 0 Then
            Wechselabfrage()
            If response = MsgBoxResult.No Then
                Mask_Out_Person()
            End If
            If response = MsgBoxResult.Yes Then
                If int_Merk_Tab_Ehe = 1 Then
                    Plausi_DB_Zeichen_Tab13()
                    Check_Daten_Tab13()
                    Person_Update_T041()
                    Person_Update_T01_ADat()
                    If int_His_Count > 0 Then Tab_His_Insert()
                Else
                    ' Without an existing marriage record (int_Merk_Tab_Ehe not 1), Person_Ehe_041
                    ' is called instead of the update.
                    Person_Ehe_041()
                End If
                Person_Read_01()
            End If
        End If
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Tab_Reiter_Change_14()
        Plausi_Daten_Tab14()
        Change_Pruef_Tab14()
        If int_Merk_vgl > 0 Then
            Wechselabfrage()
            If response = MsgBoxResult.No Then
                Mask_Out_Person()
            End If
            If response = MsgBoxResult.Yes Then
                ' 1 updates the picked address; a person without one gets the typed address inserted.
                If int_Merk_Tab_Anschr = 1 Then
                    Plausi_DB_Zeichen_Tab14()
                    Check_Daten_Tab14()
                    Person_Update_T06()
                    Person_Update_T01_ADat()
                    If int_His_Count > 0 Then Tab_His_Insert()
                Else
                    Person_Adresse_Insert()
                End If
                Person_Read_01()
            End If
            ' The address shown is read again: its stored values after No, the saved ones after Yes.
            Person_Adresse_Zeigen()
        End If
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Tab_Reiter_Change_15()
        ' Tabs 5 and 7 run their checks here but never prompt or save.
        Plausi_Daten_Tab15()
        Change_Pruef_Tab15()
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Tab_Reiter_Change_16()
        ' The text tab refills its mask with Mask_Out_16 on No. On Yes, neither
        ' Person_Update_T01_ADat nor the history insert runs.
        Plausi_Daten_Tab16()
        Change_Pruef_Tab16()
        If int_Merk_vgl > 0 Then
            Wechselabfrage()
            If response = MsgBoxResult.No Then
                Mask_Out_16()
            End If
            If response = MsgBoxResult.Yes Then
                If int_Merk_Tab_Text = 1 Then
                    Plausi_DB_Zeichen_Tab16()
                    Check_Daten_Tab16()
                    Person_Update_T12()
                Else
                    Person_Text_Insert()
                End If
                Person_Read_01()
            End If
        End If
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Tab_Reiter_Change_17()
        Plausi_Daten_Tab17()
        Change_Pruef_Tab17()
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Wechselabfrage()
        ' vbDefaultButton2 makes No the default button, so pressing Enter answers No. The answer
        ' is left in the shared response, which the calling Tab_Reiter_Change_ routines read right
        ' after the call; str_Msg, str_Titel and style are shared fields and are overwritten.
        str_Msg = "Änderungen speichern ?"
        str_Titel = "Maskenwechsel"
        style = vbYesNo + vbCritical + vbDefaultButton2  ' Define buttons.
        response = MsgBox(str_Msg, style, str_Titel)
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Komma_Delete()
        ' Replaces only the last comma of the shared str_UString with a space. It scans backwards
        ' and stops at the first hit, e.g. "A, B, C" becomes "A, B  C". Without a comma the string
        ' stays unchanged.
        Dim i As Integer = Len(str_UString)
        Dim j As Integer
        For j = i To 1 Step -1
            If Mid(str_UString, j, 1) = "," Then
                Mid(str_UString, j, 1) = " "
                Exit For
            End If
        Next
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Function DB_ZeichenString(str_File As String)
        Dim int_i As Integer = Len(str_File)
        Dim j As Integer
        Dim str_FI As String
        Dim str_FV As String
        Dim str_FZ As String
        ' Scans from the end so each inserted character lands behind the scan position. Every
        ' apostrophe is doubled, e.g. "O'Hara, K" becomes "O''Hara, K". Empty input comes back
        ' unchanged.
        For j = int_i To 1 Step -1
            str_FZ = Mid(str_File, j, 1)
            If str_FZ = "'" Then
                ' str_FV takes the text before the apostrophe and str_FI the text from the
                ' apostrophe to the end, so joining them with str_FZ yields the apostrophe twice.
                ' int_i grows by one to match the longer string.
                str_FV = Mid(str_File, 1, j - 1)
                str_FI = Mid(str_File, j, int_i - j + 1)
                str_File = str_FV + str_FZ + str_FI
                int_i = int_i + 1
            End If
        Next
        ' The result is returned through the function name. The declaration gives no return type,
        ' so the function returns an Object holding the String.
        DB_ZeichenString = str_File
    End Function
    '---------------------------------------------------------------------------
    Public Shared Sub Altersermittlung()
        ' The results start at zero, so an all-zero first date leaves a difference of 0 years, 0
        ' months and 0 days.
        int_Diff_J = 0
        int_Diff_M = 0
        int_Diff_T = 0
        If int_Old1_J = 0 And int_Old1_M = 0 And int_Old1_T = 0 Then
            Exit Sub
        End If
        ' An all-zero second date is replaced by today's date from str_AktJahr, str_AktMon and
        ' str_AktTag; the int_Old2 fields keep that value after the call.
        If int_Old2_J = 0 And int_Old2_M = 0 And int_Old2_T = 0 Then
            int_Old2_J = str_AktJahr
            int_Old2_M = str_AktMon
            int_Old2_T = str_AktTag

        End If
        ' Plain field-by-field subtraction with one borrow step each. A negative day count takes a
        ' month and a negative month count takes a year, but the month and day values themselves
        ' stay negative. Example: from 20.08.1950 to 10.03.2000 gives 50, -5, -10, then months -6
        ' and years 49.
        int_Diff_J = int_Old2_J - int_Old1_J
        int_Diff_M = int_Old2_M - int_Old1_M
        int_Diff_T = int_Old2_T - int_Old1_T
        If int_Diff_T < 0 Then
            int_Diff_M = int_Diff_M - 1
        End If
        If int_Diff_M < 0 Then
            int_Diff_J = int_Diff_J - 1
        End If
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Bild_Visible(b_OK As Boolean)
        ' Shows or hides, as one group, the picture grid, the picture box, its two buttons and the
        ' number and description fields with their labels.
        With GalvaTor
            .dgv_Pictures.Visible = b_OK
            .pbx_01_01.Visible = b_OK

            .bt_01_PicOK.Visible = b_OK
            .bt_01_PicDel.Visible = b_OK

            .lbl_01_LFD.Visible = b_OK
            .lbl_01_Bez.Visible = b_OK
            .tx_01_LFD.Visible = b_OK
            .tx_01_Bez.Visible = b_OK
        End With
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Daten_visible(b_OK As Boolean)
        ' Shows or hides the parent lists and buttons and the sibling, marriage and child grids
        ' with their labels, all as one group.
        With GalvaTor
            .lbx_01_Mutter1.Visible = b_OK
            .lbx_01_Mutter2.Visible = b_OK
            .lbx_01_Vater1.Visible = b_OK
            .lbx_01_Vater2.Visible = b_OK

            .lbl_01_Vater.Visible = b_OK
            .lbl_01_Mutter.Visible = b_OK
            .lbl_01_Geschwister.Visible = b_OK
            .lbl_01_Ehen.Visible = b_OK
            .lbl_01_Kinder.Visible = b_OK

            .bt_01_Vater.Visible = b_OK
            .bt_01_Mutter.Visible = b_OK

            .dgv_Geschwister.Visible = b_OK
            .dgv_Ehen.Visible = b_OK
            .dgv_Kinder.Visible = b_OK
        End With

    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Change_Button(b_OK As Boolean)
        With GalvaTor

        End With
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Change_Info_10(b_OK As Boolean)
        ' Switches the per-field buttons of the tab 0 mask as one group, matching the _10 suffix
        ' that Tab_Reiter_Change also uses for tab 0.
        With GalvaTor
            .bt_10_01_Name.Visible = b_OK
            .bt_10_03_NameZ.Visible = b_OK
            .bt_10_02_GebName.Visible = b_OK
            .bt_10_04_Vorname.Visible = b_OK
            .bt_10_06_Spitzn.Visible = b_OK
            .bt_10_09_Geb.Visible = b_OK
            .bt_10_13_Sterb.Visible = b_OK
            .bt_10_10_GUrk.Visible = b_OK
            .bt_10_14_SUrk.Visible = b_OK
            .bt_10_11_Gurk2.Visible = b_OK
            .bt_10_15_SUrk2.Visible = b_OK

            .bt_10_05_Rufname.Visible = b_OK
            .bt_10_07_Titel.Visible = b_OK


            .bt_10_08_GDat.Visible = b_OK
            .bt_10_12_SDat.Visible = b_OK

        End With
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Change_Info_11(b_OK As Boolean)
        ' The same for the buttons of the tab 1 mask; Change_Info_12 and _13 follow for tabs 2 and
        ' 3.
        With GalvaTor
            .bt_11_01_Tauf_Dat.Visible = b_OK
            .bt_11_02_Tauf_Ort.Visible = b_OK
            .bt_11_03_Tauf_Kirche.Visible = b_OK
            .bt_11_04_Konf.Visible = b_OK
            .bt_11_05_Priester.Visible = b_OK
            .bt_11_06_Tauf_Urk.Visible = b_OK
            .bt_11_07_TaufPaten.Visible = b_OK

            .bt_11_08_FDat.Visible = b_OK
            .bt_11_09_FOrt.Visible = b_OK
            .bt_11_10_FKirche.Visible = b_OK
            .bt_11_11_FPriester.Visible = b_OK
            .bt_11_12_FUrk.Visible = b_OK
        End With
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Change_Info_12(b_OK As Boolean)
        With GalvaTor
            .bt_12_01_BDat.Visible = b_OK
            .bt_12_02_BOrt.Visible = b_OK
            .bt_12_03_Bart.Visible = b_OK
            .bt_12_04_Friedhof.Visible = b_OK
            .bt_12_05_Grablage.Visible = b_OK

            .bt_12_06_TodUr.Visible = b_OK
            .bt_12_07_StUrk.Visible = b_OK
            .bt_12_08_StUrk2.Visible = b_OK
            .bt_12_09_Priester.Visible = b_OK
        End With
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Change_Info_13(b_OK As Boolean)
        With GalvaTor
            .bt_13_01_Dat1.Visible = b_OK
            .bt_13_02_Ort1.Visible = b_OK
            .bt_13_03_Beamter.Visible = b_OK
            .bt_13_04_Urk1.Visible = b_OK
            .bt_13_05_TZ1.Visible = b_OK


            .bt_13_06_Dat2.Visible = b_OK
            .bt_13_07_Ort2.Visible = b_OK
            .bt_13_08_Kirche.Visible = b_OK
            .bt_13_09_Priester.Visible = b_OK
            .bt_13_10_Urk2.Visible = b_OK
            .bt_13_11_TZ2.Visible = b_OK

            .bt_13_12_Dat3.Visible = b_OK
            .bt_13_13_Urk3.Visible = b_OK
        End With
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Change_Info_14(b_OK As Boolean)
        With GalvaTor

        End With
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Change_Info_15(b_OK As Boolean)
        With GalvaTor

        End With
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Change_Info_16(b_OK As Boolean)
        With GalvaTor

        End With
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Change_Info_17(b_OK As Boolean)
        With GalvaTor

        End With
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Orte_Add()
        ' Linear search of the known places 1 to int_AnzOrte for str_TX_Ort1. Only whether a match
        ' exists matters, so a later equal entry simply overwrites the index. With no match, or
        ' with int_AnzOrte at zero, Para_Orte_DB_Insert_Auto adds the place.
        Dim int_CheckOrte As Integer = 0
        Dim i As Integer
        For i = 1 To int_AnzOrte
            If str_TX_Ort1 = str_Para_Ort1_Bez(i) Then int_CheckOrte = i
        Next i
        If int_CheckOrte = 0 Then
            Para_Orte_DB_Insert_Auto()
        End If
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Pfad_Ermittlung()
        Dim int_Len As Integer
        Dim int_Stro As Integer
        int_Len = Len(str_Path_1)
        ' Scans str_Path_1 from the end for the last backslash. It keeps the text behind it as
        ' str_FileName and appends that to str_PicDirectory, e.g. "X\Y\a.jpg" gives "a.jpg".
        ' Setting int_Stro to 0 ends the loop after the first hit. Without a backslash, neither
        ' output is touched.
        For int_Stro = int_Len To 1 Step -1
            If Mid(str_Path_1, int_Stro, 1) = "\" Then
                str_FileName = Mid(str_Path_1, int_Stro + 1, int_Len - int_Stro)
                str_Path_2 = str_PicDirectory + str_FileName
                int_Stro = 0
            End If
        Next
    End Sub
    '---------------------------------------------------------------------------
    '  Maskenwechsel in andere Module
    '---------------------------------------------------------------------------
    Public Shared Sub Maskenwechsel_Search()
        ' The search form is cleared through Cls_30_Search.Clear_91 before it is shown; the other
        ' Maskenwechsel_ routines only show their form.
        Cls_30_Search.Clear_91()
        GalvaTor_Search.Show()
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Maskenwechsel_Para()
        GalvaTor_Para.Show()
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Maskenwechsel_ToDo()
        GalvaTor_ToDo.Show()
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Maskenwechsel_His()
        GalvaTor_His.Show()
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Maskenwechsel_Komm()
        GalvaTor_Komm.Show()
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Maskenwechsel_Orte()
        GalvaTor_Orte.Show()
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Maskenwechsel_Quelle()
        GalvaTor_Quelle.Show()
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Plausi_Vater()
        Dim int_Stich1 As Long
        Dim int_Stich2 As Long
        ' The flag is reset to 0, then Person_Read_Search loads the candidate into the s_ fields.
        ' The first failing check sets the flag to 1, each failure with its own message.
        int_Merk_Plausi_Search = 0
        Person_Read_Search()
        ' The gender check comes first; the date checks run only when both birth years are filled.
        If s_str_Geschl <> "M" Then
            MsgBox("Geschlechtsangabe Vater falsch")
            int_Merk_Plausi_Search = 1
        Else
            If s_str_GDat_JJ <> "" Then
                If p_str_GDat_JJ <> "" Then
                    ' The death date is joined from its year, month and day strings into one
                    ' number and 9600 is added. For example, "1900", "05", "10" give 19000510,
                    ' then 19010110. That value is compared with p_str_GDat, and a smaller value
                    ' fails.
                    If s_str_SDat_JJ > "" Then
                        s_str_SDat = s_str_SDat_JJ & s_str_SDat_MM & s_str_SDat_TT
                        s_str_SDat = Val(s_str_SDat)
                        int_Stich1 = s_str_SDat + 9600

                        int_Stich2 = p_str_GDat

                        If int_Stich1 < int_Stich2 Then
                            MsgBox("Vater bereits vor Zeugungstermin verstorben")
                            int_Merk_Plausi_Search = 1
                            Exit Sub
                        End If
                    End If

                    ' Too young: the candidate's birth year must not be later than the child's
                    ' minus int_Delta_Vater_Min. For example, with a limit of 16 and a child born
                    ' in 1900, any year after 1884 fails.
                    int_Stich1 = Val(s_str_GDat_JJ)
                    int_Stich2 = Val(p_str_GDat_JJ) - int_Delta_Vater_Min
                    If int_Stich1 > int_Stich2 Then
                        MsgBox("Vater ist zu jung")
                        int_Merk_Plausi_Search = 1
                        Exit Sub
                    End If

                    ' Too old: a birth year earlier than the child's minus int_Delta_Vater_Max
                    ' fails. This is the last check, so no Exit Sub follows it.
                    int_Stich1 = Val(s_str_GDat_JJ)
                    int_Stich2 = Val(p_str_GDat_JJ) - int_Delta_Vater_Max
                    If int_Stich1 < int_Stich2 Then
                        MsgBox("Vater ist zu alt")
                        int_Merk_Plausi_Search = 1
                    Else

                    End If
                Else

                End If

            Else
            End If
        End If

    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Plausi_Mutter()
        Dim int_Stich1 As Integer
        Dim int_Stich2 As Integer
        int_Merk_Plausi_Search = 0
        Person_Read_Search()
        ' Same rules as Plausi_Vater but with the int_Delta_Mutter limits; the mother must be
        ' marked "F", the letter the program stores for a woman.
        If s_str_Geschl <> "F" Then
            MsgBox("Geschlechtsangabe Mutter falsch")
            int_Merk_Plausi_Search = 1
        Else
            If s_str_GDat_JJ <> "" Then
                If p_str_GDat_JJ <> "" Then
                    If s_str_SDat_JJ > "" Then
                        s_str_SDat = s_str_SDat_JJ & s_str_SDat_MM & s_str_SDat_TT
                        s_str_SDat = Val(s_str_SDat)
                        ' int_Stich1 and int_Stich2 are Integer here rather than the Long of
                        ' Plausi_Vater; a joined date such as 19010110 still fits that range.
                        int_Stich1 = s_str_SDat + 9600

                        int_Stich2 = p_str_GDat

                        If int_Stich1 < int_Stich2 Then
                            MsgBox("Mutter bereits vor Geburtstermin verstorben")
                            int_Merk_Plausi_Search = 1
                            Exit Sub
                        End If
                    End If

                    int_Stich1 = Val(s_str_GDat_JJ)
                    int_Stich2 = Val(p_str_GDat_JJ) - int_Delta_Mutter_Min
                    If int_Stich1 > int_Stich2 Then
                        MsgBox("Mutter ist zu jung")
                        int_Merk_Plausi_Search = 1
                        Exit Sub
                    End If

                    int_Stich1 = Val(s_str_GDat_JJ)
                    int_Stich2 = Val(p_str_GDat_JJ) - int_Delta_Mutter_Max
                    If int_Stich1 < int_Stich2 Then
                        MsgBox("Mutter ist zu alt")
                        int_Merk_Plausi_Search = 1
                    Else

                    End If
                Else

                End If

            Else
            End If
        End If

    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Plausi_Ehe()
        Dim int_Stich1 As Integer
        int_Merk_Plausi_Search = 0
        Person_Read_Search()
        ' The opposite gender is required only when the current person is "M" or "F"; any other
        ' value skips both gender checks.
        If p_str_Geschl = "M" Then
            If s_str_Geschl <> "F" Then
                MsgBox("Geschlecht Braut falsch")
                int_Merk_Plausi_Search = 1
                Exit Sub
            End If
        End If
        If p_str_Geschl = "F" Then
            If s_str_Geschl <> "M" Then
                MsgBox("Geschlecht Bräutigam falsch")
                int_Merk_Plausi_Search = 1
                Exit Sub
            End If
        End If

        If s_str_GDat_JJ <> "" Then
            If p_str_GDat_JJ <> "" Then
                ' The year strings are converted implicitly for the subtraction and the sign is
                ' dropped, so 1880 against 1900 gives 20 either way. More than int_Delta_Ehe_Max
                ' years fails; there is no death-date check for partners.
                int_Stich1 = s_str_GDat_JJ - p_str_GDat_JJ
                If int_Stich1 < 0 Then int_Stich1 = int_Stich1 * -1
                If int_Stich1 > int_Delta_Ehe_Max Then
                    MsgBox("Partner - Altersunterschied")
                    int_Merk_Plausi_Search = 1
                Else

                End If
            Else

            End If

        Else
        End If
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Plausi_Taufpate()
        Dim int_Stich1 As Integer
        Dim int_Stich2 As Integer
        int_Merk_Plausi_Search = 0
        Person_Read_Search()
        ' Godparent check without a gender rule: a death before the child's birth date, then the
        ' int_Delta_Pate_Min and _Max birth-year limits, computed as in Plausi_Vater.
        If s_str_GDat_JJ <> "" Then
            If p_str_GDat_JJ <> "" Then
                If s_str_SDat_JJ > "" Then
                    s_str_SDat = s_str_SDat_JJ & s_str_SDat_MM & s_str_SDat_TT
                    s_str_SDat = Val(s_str_SDat)
                    int_Stich1 = s_str_SDat + 9600

                    int_Stich2 = p_str_GDat

                    If int_Stich1 < int_Stich2 Then
                        MsgBox("Pate bereits vor Geburtstermin verstorben")
                        int_Merk_Plausi_Search = 1
                        Exit Sub
                    End If
                End If

                int_Stich1 = Val(s_str_GDat_JJ)
                int_Stich2 = Val(p_str_GDat_JJ) - int_Delta_Pate_Min
                If int_Stich1 > int_Stich2 Then
                    MsgBox("Pate ist zu jung")
                    int_Merk_Plausi_Search = 1
                    Exit Sub
                End If

                int_Stich1 = Val(s_str_GDat_JJ)
                int_Stich2 = Val(p_str_GDat_JJ) - int_Delta_Pate_Max
                If int_Stich1 < int_Stich2 Then
                    MsgBox("Pate ist zu alt")
                    int_Merk_Plausi_Search = 1
                Else

                End If
            Else

            End If

        Else
        End If
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Plausi_Trauzeuge()
        Dim int_Stich1 As Integer
        Dim int_Stich2 As Integer
        int_Merk_Plausi_Search = 0
        Person_Read_Search()
        ' A witness gets only the death-date check, with no age limits and no gender rule.
        If s_str_GDat_JJ <> "" Then
            If p_str_GDat_JJ <> "" Then

                If s_str_SDat_JJ > "" Then
                    s_str_SDat = s_str_SDat_JJ & s_str_SDat_MM & s_str_SDat_TT
                    s_str_SDat = Val(s_str_SDat)
                    int_Stich1 = s_str_SDat + 9600

                    int_Stich2 = p_str_GDat

                    If int_Stich1 < int_Stich2 Then
                        MsgBox("Trauzeuge bereits vor Geburtstermin verstorben")
                        int_Merk_Plausi_Search = 1
                    Else

                    End If

                Else

                End If

            Else

            End If

        Else
        End If
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub PosDef()
        ' x stays at int_x, and y is the row number times int_y plus the row number times
        ' int_ZDiff. For example, row 3 with int_y 20 and int_ZDiff 5 gives 75.
        int_Pos_x = int_x
        int_Pos_y = int_Zeil * int_y + int_Zeil * int_ZDiff
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub ClearHis()
        Dim i As Integer
        ' Clears slots 0 to 50 of the history arrays and int_His_Tab. int_His_Count is not reset
        ' here; Tab_His_Insert resets it after writing.
        For i = 0 To 50
            int_His_Nr(i) = 0
            str_His(i) = ""
        Next
        int_His_Tab = 0
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub HisTab(int_Hfeld As Integer, str_HFeld As String)
        ' The count is raised before storing, so the first entry lands at index 1, matching the
        ' loop from 1 in Tab_His_Insert.
        int_His_Count = int_His_Count + 1
        int_His_Nr(int_His_Count) = int_Hfeld
        str_His(int_His_Count) = str_HFeld
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Tab_His_Insert()
        Dim i As Integer
        Dim begin_DB As DateTime = DateTime.Now
        ' DB_Tab_High is called for t88_ID in t88_Historie, then dbl_Max_ID is counted up by one
        ' per row, so the rows of one save get consecutive IDs.
        DB_Tab_High("t88_ID", "t88_Historie")
        Datum_Date(str_AktDatP, True)
        For i = 1 To int_His_Count
            dbl_Max_ID = dbl_Max_ID + 1
            ' Each row holds the new ID, the person ID, the tab being left (int_Sel_TabX), the
            ' field number, the date str_AktDatP and the field text; the column names come from
            ' str_DBS_t88.
            str_DBD_t88 = " values (" + dbl_Max_ID.ToString + ", "
            str_DBD_t88 = str_DBD_t88 + "'" + p_int_ID.ToString + "', "
            str_DBD_t88 = str_DBD_t88 + "'" + int_Sel_TabX.ToString + "', "
            str_DBD_t88 = str_DBD_t88 + "'" + int_His_Nr(i).ToString + "', "
            str_DBD_t88 = str_DBD_t88 + "'" + str_AktDatP + "', "
            str_DBD_t88 = str_DBD_t88 + "@his "
            str_DBD_t88 = str_DBD_t88 + ")"
            mySelect.CommandText = "insert into t88_Historie " + str_DBS_t88 + str_DBD_t88
            mySelect.Parameters.Clear()
            ' The field text goes in as the @his parameter instead of being joined into the SQL
            ' text, so apostrophes need no doubling. The list is cleared after each execute so the
            ' next row starts without parameters.
            Dim par_His = mySelect.CreateParameter()
            par_His.ParameterName = "@his"
            par_His.Value = str_His(i)
            mySelect.Parameters.Add(par_His)
            DB_Execute()
            mySelect.Parameters.Clear()
        Next
        ' The next save on any tab starts with an empty list.
        int_His_Count = 0
    End Sub
    '---------------------------------------------------------------------------
    Public Shared Sub Datum_Date(str_DD As String, min As Boolean)
        Dim str_TT As String
        Dim str_MM As String
        Dim str_JJJJ As String
        ' Reads a date written as TT.MM.JJJJ by position: the day from characters 1-2, the month
        ' from 4-5 and the year from 7-10. A part that is not numeric becomes zeros.
        str_TT = Mid(str_DD, 1, 2)
        str_MM = Mid(str_DD, 4, 2)
        str_JJJJ = Mid(str_DD, 7, 4)

        If IsNumeric(str_TT) = False Then
            str_TT = "00"
        End If
        If IsNumeric(str_MM) = False Then
            str_MM = "00"
        End If
        If IsNumeric(str_JJJJ) = False Then
            str_JJJJ = "0000"
        End If

        ' The range checks compare the parts as strings, which orders the two- and four-digit
        ' values like numbers. min True moves an out-of-range part to its earliest value, False to
        ' its latest. In the latest case a zero day takes the month length, e.g. "00.04.1900"
        ' gives "30.04.1900".
        If str_TT < "01" Then
            If min = True Then
                str_TT = "01"
            Else
                str_TT = "31"
                ' February always gets 28, whatever the year. The month is tested before it is
                ' corrected below, so a zero month leaves the day at 31 and later becomes 12, e.g.
                ' "00.00.1900" gives "31.12.1900".
                If str_MM = "02" Then
                    str_TT = "28"
                End If
                If str_MM = "04" Or str_MM = "06" Or str_MM = "09" Or str_MM = "11" Then str_TT = "30"
            End If
        End If

        ' A day above 31 becomes 01 or 31 without regard to the month.
        If str_TT > "31" Then
            If min = True Then
                str_TT = "01"
            Else
                str_TT = "31"
            End If
        End If

        If str_MM < "01" Then
            If min = True Then
                str_MM = "01"
            Else
                str_MM = "12"
            End If
        End If
        If str_MM > "12" Then
            If min = True Then
                str_MM = "01"
            Else
                str_MM = "12"
            End If
        End If

        ' A zero year becomes 0001 for the earliest and 9999 for the latest, e.g. "xx.xx.xxxx"
        ' with min True gives "01.01.0001".
        If str_JJJJ < "0001" Then
            If min = True Then
                str_JJJJ = "0001"
            Else
                str_JJJJ = "9999"
            End If
        End If
        If str_JJJJ > "9999" Then
            If min = True Then
                str_JJJJ = "0001"
            Else
                str_JJJJ = "9999"
            End If
        End If

        ' The result goes to the shared str_Dat_H and, through implicit conversion, to dt_Date;
        ' the passed string itself is not changed.
        str_Dat_H = str_TT + "." + str_MM + "." + str_JJJJ
        dt_Date = str_Dat_H
    End Sub
End Class
