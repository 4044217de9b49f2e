' Prepares the person entry masks for a new record and writes what was entered into the database,
' one table for each selected tab. Person_Neu_Init resets the shared flags and run indexes and
' clears the masks. On the basic tab it also reserves the next t01 ID. Person_Neu later runs the
' plausibility routine for the active tab and calls the matching insert routine. Each insert
' builds its SQL text in a shared string, binds the mask values through DB_Wert as positional
' parameters on the shared mySelect command, and runs it with DB_Execute, while p_int_ID ties
' every dependent row to t01_Person.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Public Class Cls_03_DB_Person_Neu


    ''' <summary>
    ''' Resets per-entry state and redraws the masks for the tab in int_Sel_Tab. On tab 0 a new
    ''' person ID is reserved. On any other tab the current person keeps its ID, so the entry
    ''' becomes an additional record for that person.
    ''' </summary>
    Public Shared Sub Person_Neu_Init()
        ' These table flags start at 0 for each new entry. Person_Insert, Person_Taufe_Insert,
        ' Person_Beerd_Insert and Person_Ehe_041 set their own flag to 1 after writing their row.
        int_Merk_Neu = 0                   ' Merker für Neuaufnahme Daten
        ' Merker für Insert Person Tabellen
        int_Merk_Tab_Anschr = 0
        int_Merk_Tab_Beerd = 0
        int_Merk_Tab_Beruf = 0
        int_Merk_Tab_Ehe = 0
        int_Merk_Tab_Grund = 0
        int_Merk_Tab_Paten = 0
        int_Merk_Tab_Taufe = 0
        int_Merk_Tab_Text = 0
        ' Merker für Lauf-INDEX 
        int_Pate = -1
        int_Pate1 = -1
        int_Zeuge = -1
        int_Zeuge1 = -1
        int_Zeuge2 = -1
        int_Ges = -1
        int_Ehe = -1
        int_Kind = -1
        int_Adr = -1
        int_Beruf = -1

        ' Eltern der neuen Person 
        p_int_Vater = 0.0
        p_int_Mutter = 0.0

        Person_Read_Vater()                ' read t01 Vater  => t_int_Vater
        Person_Read_Mutter()               ' read t01 Mutter => t_int_Mutter

        ' p_int_ID is parked in int_PicZaehl around the three clear calls and restored afterwards,
        ' so a further entry on tabs 1 to 7 keeps the current person's ID. On tab 0 nothing is
        ' parked, because a new ID is assigned further down.
        If int_Sel_Tab > 0 Then int_PicZaehl = p_int_ID  ' 1.00.00 nach clear() stehen 

        Mask_Clear()                       ' alles löschen
        Mask14_Clear()
        Mask15_Clear()
        If int_Sel_Tab > 0 Then p_int_ID = int_PicZaehl  ' 1.00.00 
        int_Sel_TabX = 6                   ' Tabs starten mit Tab10 
        int_Sel_TabY = 0                   ' no paging: the cleared mask is not checked for changes
        GalvaTor.tb1.SelectTab(int_Sel_Tab)
        GalvaTor.tb1.Show()
        Tab_Reiter_Change()                ' Reiter-Header setzen
        Change_Info_10(False)              ' Anzeige Info Reiter füllen

        ' After the person data and tab 10 are output, only the branch for the active tab runs.
        ' Tabs 4 and 5 clear their masks a second time after positioning, so the fresh entry
        ' starts empty there.
        Mask_Out_Person()                  ' Masken-Out Personendaten 
        TabPos_Mask10()                    ' Masken Tab10
        Change_Info_10(False)              ' Anzeige Info Reiter füllen
        If int_Sel_Tab = 1 Then            ' tab11 sichtbar ?
            TabPos_Mask11()                ' Masken-OUT
            Change_Info_11(False)
        End If
        If int_Sel_Tab = 2 Then            ' tab12 sichtbar ?
            TabPos_Mask12()                ' Masken-OUT
            Change_Info_12(False)
        End If

        If int_Sel_Tab = 3 Then            ' tab13 sichtbar ?
            TabPos_Mask13()                ' Masken-OUT
            Change_Info_13(False)
        End If
        If int_Sel_Tab = 4 Then            ' tab14 sichtbar ?
            TabPos_Mask14()                ' Masken-OUT
            Mask14_Clear()
            Change_Info_14(False)
        End If
        If int_Sel_Tab = 5 Then            ' tab15 sichtbar ?
            TabPos_Mask15()                ' Masken-OUT
            Mask15_Clear()
            Change_Info_15(False)
        End If
        If int_Sel_Tab = 6 Then            ' tab16 sichtbar ?
            TabPos_Mask16()                ' Masken-OUT
            Change_Info_16(False)
        End If
        If int_Sel_Tab = 7 Then            ' tab17 sichtbar ?
            TabPos_Mask17()                ' Masken-OUT   ' 0.99.37
            Change_Info_17(False)
        End If
        ' Worked example: if the highest t01_ID is 250, the new person gets 251, held in
        ' dbl_Max_ID, dbl_Pers_ID and p_int_ID alike. The ID is only reserved here; Person_Insert
        ' writes the row later.
        If int_Sel_Tab = 0 Then            ' 1.98.31   nur wenn nicht  t11...t16  tab12...17  
            DB_Tab_High("t01_ID", "t01_Person")    ' max ID t01
            dbl_Max_ID = dbl_Max_ID + 1         ' neue nummer
            dbl_Pers_ID = dbl_Max_ID            ' für Funktion verwendet   0.92.11
            p_int_ID = dbl_Max_ID
        End If
        ' For a further entry the person's own t01 data is reread and shown on Basis again,
        ' because the mask was cleared above (an empty Basis would be taken as a change).
        If int_Sel_Tab > 0 Then
            Person_Read_t01_Basis()                  ' 1.00.01  eigene Person aus t01_Person 
            Mask_Out_10()
        End If

        Mask_Out_Header()                       ' Personen ID lesen

        ' Switches the buttons to entry mode, shows the OK panel and makes the OK button the
        ' form's default, so pressing Enter triggers it.
        Change_Button(myJa)                     ' ModusChange() 
        GalvaTor.pan_OK.Visible = True
        GalvaTor.AcceptButton = GalvaTor.bt_xx_OK  ' setze OK als DefaultButton
    End Sub

    ''' <summary>
    ''' Only the branch matching int_Sel_Tab runs, with that tab's plausibility routine directly
    ''' before its insert. Change_Button(myNein) and Person_Read_01 run afterwards for every tab
    ''' value, including one with no branch here.
    ''' </summary>
    Public Shared Sub Person_Neu()         ' Insert Personendaten neu 
        ' Each tab writes only its own table, after its plausibility checks for that tab (the
        ' inserts bind their values, so apostrophes are not doubled).
        If int_Sel_Tab = 0 Then
            Plausi_Daten_Tab10()
            Person_Insert()                 ' insert in Tab t01_Person
        End If
        If int_Sel_Tab = 1 Then
            Plausi_Daten_Tab11()
            Person_Taufe_Insert()            ' insert In Tab t02_Taufe
        End If
        If int_Sel_Tab = 2 Then
            Plausi_Daten_Tab12()
            Person_Beerd_Insert()            ' insert In Tab t03_Beerd
        End If
        If int_Sel_Tab = 3 Then
            Plausi_Daten_Tab13()
            ' Person_Ehe_041 writes the marriage data row and then, through Person_Ehe_04, both
            ' t04_Ehe link rows.
            Person_Ehe_041()                 ' insert In Tab t041_EheDaten
        End If
        If int_Sel_Tab = 4 Then
            Plausi_Daten_Tab14()
            Person_Adresse_Insert()          ' insert In Tab t06_Adr
        End If
        If int_Sel_Tab = 5 Then
            Plausi_Daten_Tab15()
            Person_Beruf_Insert()           ' insert In Tab t07_Beruf
            ' After an occupation insert the occupation is read again and output with Mask_Out_15,
            ' so tab 5 reflects the stored row.
            Person_Read_Beruf()                        ' Read Beruf1
            Mask_Out_15()
        End If
        If int_Sel_Tab = 6 Then
            Plausi_Daten_Tab16()
            Person_Text_Insert()            ' insert In Tab t12_Text
        End If
        Change_Button(myNein)
        Person_Read_01()
    End Sub
    ' Insert
    Public Shared Sub Person_Insert()
        ' Builds the t01_Person row for p_int_ID from the tab 10 fields. The parameter list is
        ' cleared first because DB_Wert appends one positional '?' per value, and any leftover
        ' parameter would shift every value by one column.
        mySelect.Parameters.Clear()
        With GalvaTor
            str_DBD_t01 = " values (" + p_int_ID.ToString + ", "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_Name.Text) + ", "   ' Personen_Record t01_Person
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_GebName.Text) + ", "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_NameZ.Text) + ", "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_Vorname.Text) + ", "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_Rufname.Text) + ", "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_SpitzN.Text) + ", "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_Titel.Text) + ", "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_Geschl.Text) + ", "
            ' Parent IDs go in as literal numbers via Val, so an empty or non-numeric field
            ' becomes 0. The same values are kept in dbl_Vater and dbl_Mutter for
            ' Person_Eltern_Neu.
            str_DBD_t01 = str_DBD_t01 + Val(.tx_10_Vater.Text).ToString + ", "   ' Vater-ID
            str_DBD_t01 = str_DBD_t01 + Val(.tx_10_Mutter.Text).ToString + ", "  ' Mutter-ID
            dbl_Vater = Val(.tx_10_Vater.Text)
            dbl_Mutter = Val(.tx_10_Mutter.Text)

            ' Each date is stored four ways: day, month, year, the joined day.month.year text and
            ' a year-month-day string. Example: 05, 03 and 1890 give "05.03.1890" and "18900305".
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_GDat_TT.Text) + ", "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_GDat_MM.Text) + ", "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_GDat_JJ.Text) + ", "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_GDat_TT.Text + "." + .tx_10_GDat_MM.Text + "." + .tx_10_GDat_JJ.Text) + ","

            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_GDat_JJ.Text + .tx_10_GDat_MM.Text + .tx_10_GDat_TT.Text) + ", "

            ' The date kind is inlined as a quoted literal rather than bound, so it uses no
            ' parameter. The remaining placeholders still line up with the parameter order.
            str_DBD_t01 = str_DBD_t01 + "'" + int_GDat_Art.ToString + "', "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_GOrt.Text) + ", "   ' Geburt-Ort
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_SDat_TT.Text) + ", "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_SDat_MM.Text) + ", "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_SDat_JJ.Text) + ", "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_SDat_TT.Text + "." + .tx_10_SDat_MM.Text + "." + .tx_10_SDat_JJ.Text) + ", "
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_SDat_JJ.Text + .tx_10_SDat_MM.Text + .tx_10_SDat_TT.Text) + ", "

            str_DBD_t01 = str_DBD_t01 + "'" + int_SDat_Art.ToString + "', "             ' Sterbedatum Art
            str_DBD_t01 = str_DBD_t01 + DB_Wert(.tx_10_SOrt.Text) + ", "  ' t01_SOrt

            ' For each name field the KoelnKonvert result is stored, and an empty field stores an
            ' empty string. str_SearchX is reset before each field so no earlier result carries
            ' over.
            str_SearchX = ""
            If .tx_10_Name.Text <> "" Then str_SearchX = KoelnKonvert(.tx_10_Name.Text)
            str_DBD_t01 = str_DBD_t01 + DB_Wert(str_SearchX) + ", "
            str_SearchX = ""
            If .tx_10_GebName.Text <> "" Then str_SearchX = KoelnKonvert(.tx_10_GebName.Text)
            str_DBD_t01 = str_DBD_t01 + DB_Wert(str_SearchX) + ", "
            str_SearchX = ""
            If .tx_10_SpitzN.Text <> "" Then str_SearchX = KoelnKonvert(.tx_10_SpitzN.Text)
            str_DBD_t01 = str_DBD_t01 + DB_Wert(str_SearchX) + ", "

            str_SearchX = ""
            If .tx_10_NameZ.Text <> "" Then str_SearchX = KoelnKonvert(.tx_10_NameZ.Text)
            str_DBD_t01 = str_DBD_t01 + DB_Wert(str_SearchX) + ", "
            ' str_AktDat is inserted as a quoted literal, followed by an empty literal for
            ' t01_AendDat, which closes the value list.
            str_DBD_t01 = str_DBD_t01 + "'" + str_AktDat + "', "
            str_DBD_t01 = str_DBD_t01 + "'')"   ' t01_AendDat
        End With

        ' dbl_ID keeps the new person's ID; Person_Ehe_04 uses it as partner A.
        dbl_ID = p_int_ID

        int_Merk_Tab_Grund = 1
        ' str_DBS_t01 supplies the column list. Its column order must match the order in which the
        ' values were appended above.
        mySelect.CommandText = "insert into t01_Person " + str_DBS_t01 + str_DBD_t01
        DB_Execute()
        ' Clearing here matters because Person_Eltern_Neu and Person_KommNr_Insert build
        ' literal-only SQL on the same mySelect without clearing. They rely on the collection
        ' being empty.
        mySelect.Parameters.Clear()
        Person_Eltern_Neu()
        Person_KommNr_Insert()

        ' ID_Tab_Fuell runs only when int_Merk_Import is 0, so imports skip it for every person
        ' they insert.
        If int_Merk_Import = 0 Then
            ID_Tab_Fuell()

        End If                                         ' Füllen Tab_ID() (Toolbox) 1.00.08
    End Sub
    ' Insert
    Public Shared Sub Person_Taufe_Insert()
        ' Writes one t02_Taufe row for p_int_ID from tab 11. It holds two date blocks, each as
        ' day, month, year, joined text and quoted kind, each followed by place, church and
        ' priest, and ends with the remark. str_Dat_H is reused as scratch for each joined date.
        mySelect.Parameters.Clear()
        With GalvaTor
            str_DBD_t02 = " values (" + p_int_ID.ToString + ", "
            str_DBD_t02 = str_DBD_t02 + DB_Wert(.cbx_11_Konf.Text) + ", "
            str_DBD_t02 = str_DBD_t02 + DB_Wert(.tx_11_TDat_TT.Text) + ", "
            str_DBD_t02 = str_DBD_t02 + DB_Wert(.tx_11_TDat_MM.Text) + ", "
            str_DBD_t02 = str_DBD_t02 + DB_Wert(.tx_11_TDat_JJ.Text) + ", "
            str_Dat_H = .tx_11_TDat_TT.Text + "." + .tx_11_TDat_MM.Text + "." + .tx_11_TDat_JJ.Text
            str_DBD_t02 = str_DBD_t02 + DB_Wert(str_Dat_H) + ", "
            str_DBD_t02 = str_DBD_t02 + "'" + int_TDat_Art.ToString + "', "
            str_DBD_t02 = str_DBD_t02 + DB_Wert(.tx_11_Tauf_Ort.Text) + ", "
            str_DBD_t02 = str_DBD_t02 + DB_Wert(.tx_11_Tauf_Kirche.Text) + ", "
            str_DBD_t02 = str_DBD_t02 + DB_Wert(.tx_11_Priester.Text) + ", "
            str_DBD_t02 = str_DBD_t02 + DB_Wert(.tx_11_FDat_TT.Text) + ", "
            str_DBD_t02 = str_DBD_t02 + DB_Wert(.tx_11_FDat_MM.Text) + ", "
            str_DBD_t02 = str_DBD_t02 + DB_Wert(.tx_11_FDat_JJ.Text) + ", "
            str_Dat_H = .tx_11_FDat_TT.Text + "." + .tx_11_FDat_MM.Text + "." + .tx_11_FDat_JJ.Text
            str_DBD_t02 = str_DBD_t02 + DB_Wert(str_Dat_H) + ", "
            str_DBD_t02 = str_DBD_t02 + "'" + int_FDat_Art.ToString + "', "
            str_DBD_t02 = str_DBD_t02 + DB_Wert(.tx_11_FOrt.Text) + ", "
            str_DBD_t02 = str_DBD_t02 + DB_Wert(.tx_11_FKirche.Text) + ", "
            str_DBD_t02 = str_DBD_t02 + DB_Wert(.tx_11_FPriester.Text) + ", "
            str_DBD_t02 = str_DBD_t02 + DB_Wert(.rtx_11_Bemerk.Text) + ")"
        End With
        mySelect.CommandText = "insert into t02_Taufe " + str_DBS_t02 + str_DBD_t02
        DB_Execute()
        mySelect.Parameters.Clear()
        ' The flag is set only after DB_Execute returns, so a failing insert leaves it at 0.
        int_Merk_Tab_Taufe = 1
    End Sub
    ' Insert
    Public Shared Sub Person_KommNr_Insert()
        ' Creates the t10_KommNr row for the new person with every column after the ID set to the
        ' literal '0', because str_KommNr never changes. No parameters are bound, so the call
        ' depends on mySelect.Parameters being empty.
        Dim lauf As Integer
        Dim str_KommNr As String = "0"
        ' t10_KommNr
        str_DBD_t10 = " values (" + p_int_ID.ToString + ", "
        ' 64 zeros plus the closing '0' give the 65 columns t10_Komm01 to t10_Komm65 after the ID.
        For lauf = 1 To 64
            str_DBD_t10 = str_DBD_t10 + "'" + str_KommNr + "', "
        Next
        str_DBD_t10 = str_DBD_t10 + "'0')"
        mySelect.CommandText = "insert into t10_KommNr " + str_DBS_t10 + str_DBD_t10
        DB_Execute()

    End Sub
    ' Insert
    Public Shared Sub Person_Beerd_Insert()
        ' Writes one t03_Beerd row for p_int_ID from the tab 12 fields. The date is stored as day,
        ' month, year and joined text plus its quoted kind, followed by place, kind, priest,
        ' cemetery, grave location, cause and remark.
        mySelect.Parameters.Clear()
        With GalvaTor
            str_DBD_t03 = " values (" + p_int_ID.ToString + ", "
            str_DBD_t03 = str_DBD_t03 + DB_Wert(.tx_12_BDat_TT.Text) + ", "
            str_DBD_t03 = str_DBD_t03 + DB_Wert(.tx_12_BDat_MM.Text) + ", "
            str_DBD_t03 = str_DBD_t03 + DB_Wert(.tx_12_BDat_JJ.Text) + ", "
            str_Dat_H = .tx_12_BDat_TT.Text + "." + .tx_12_BDat_MM.Text + "." + .tx_12_BDat_JJ.Text
            str_DBD_t03 = str_DBD_t03 + DB_Wert(str_Dat_H) + ", "
            str_DBD_t03 = str_DBD_t03 + "'" + int_BDat_Art.ToString + "', "  ' Datum-Art
            str_DBD_t03 = str_DBD_t03 + DB_Wert(.tx_12_B_Ort.Text) + ", "
            str_DBD_t03 = str_DBD_t03 + DB_Wert(.tx_12_B_Art.Text) + ", "
            str_DBD_t03 = str_DBD_t03 + DB_Wert(.tx_12_Priester.Text) + ", "
            str_DBD_t03 = str_DBD_t03 + DB_Wert(.tx_12_Friedhof.Text) + ", "
            str_DBD_t03 = str_DBD_t03 + DB_Wert(.tx_12_Grablage.Text) + ", "
            str_DBD_t03 = str_DBD_t03 + DB_Wert(.tx_12_Tod_Ursache.Text) + ", "
            str_DBD_t03 = str_DBD_t03 + DB_Wert(.rtx_12_Bemerk.Text) + ")"
        End With
        mySelect.CommandText = "insert into t03_Beerd " + str_DBS_t03 + str_DBD_t03
        DB_Execute()
        mySelect.Parameters.Clear()
        int_Merk_Tab_Beerd = 1
    End Sub
    ' Insert Ehe Partner A nach B 
    Public Shared Sub Person_Ehe_04()
        ' Links two persons to the marriage data row dbl_T41_ID by writing two t04_Ehe rows, A to
        ' B and B to A, so each partner appears once in the first person column. dbl_T41_ID must
        ' already be set by Person_Ehe_041. Example: a highest t04_ID of 40 gives row 41 (dbl_ID,
        ' dbl_Sel_ID) and row 42 (dbl_Sel_ID, dbl_ID).
        DB_Tab_High("t04_ID", "t04_Ehe")        ' 1.00.13
        dbl_Max_ID = dbl_Max_ID + 1             ' neue nummer
        str_DBD_t04 = "values ('"               ' Insert Neue Ehe
        str_DBD_t04 = str_DBD_t04 + dbl_Max_ID.ToString + "', '"
        str_DBD_t04 = str_DBD_t04 + (dbl_ID).ToString + "', '"     ' A
        str_DBD_t04 = str_DBD_t04 + (dbl_Sel_ID).ToString + "', '"      ' B
        str_DBD_t04 = str_DBD_t04 + (dbl_T41_ID).ToString + "')"
        mySelect.CommandText = "insert into t04_Ehe " + str_DBS_t04 + str_DBD_t04
        DB_Execute()
        dbl_Max_ID = dbl_Max_ID + 1             ' neue nummer                   
        '
        str_DBD_t04 = "values ('"               ' Insert Neue Ehe verkehrt herum
        str_DBD_t04 = str_DBD_t04 + dbl_Max_ID.ToString + "', '"
        str_DBD_t04 = str_DBD_t04 + (dbl_Sel_ID).ToString + "', '"       ' B
        str_DBD_t04 = str_DBD_t04 + (dbl_ID).ToString + "', '"      ' A
        str_DBD_t04 = str_DBD_t04 + (dbl_T41_ID).ToString + "')"
        mySelect.CommandText = "insert into t04_Ehe " + str_DBS_t04 + str_DBD_t04
        DB_Execute()
    End Sub
    ' Insert
    Public Shared Sub Person_Ehe_041()
        ' Takes a new t041_EheDaten ID, keeps it in dbl_T41_ID, writes three date blocks with
        ' places, witness, church, priest and remark, and then calls Person_Ehe_04. The order
        ' matters because both link rows reference dbl_T41_ID, which is set here.
        DB_Tab_High("t041_ID", "t041_EheDaten")  ' 1.00.13
        dbl_Max_ID = dbl_Max_ID + 1             ' neue nummer
        dbl_T41_ID = dbl_Max_ID                 ' neue nummer
        mySelect.Parameters.Clear()
        With GalvaTor
            str_DBD_t041 = " values (" + dbl_Max_ID.ToString + ", "
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.tx_13_Dat1_TT.Text) + ", "
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.tx_13_Dat1_MM.Text) + ", "
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.tx_13_Dat1_JJ.Text) + ", "
            str_Dat_H = .tx_13_Dat1_TT.Text + "." + .tx_13_Dat1_MM.Text + "." + .tx_13_Dat1_JJ.Text
            str_DBD_t041 = str_DBD_t041 + DB_Wert(str_Dat_H) + ", "
            ' The date kinds are appended as bare numbers and bind no parameter, so only the
            ' DB_Wert values count toward the placeholder order.
            str_DBD_t041 = str_DBD_t041 + int_EDat1_Art.ToString + ", "
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.tx_13_Ort1.Text) + ", "
            ' ersetzt Trauzeuge 1.00.07
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.tx_13_Beamter.Text) + ", "  ' Zeuge Beamter bzw. Witwe

            '  Dat2
            '
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.tx_13_Dat2_TT.Text) + ", "
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.tx_13_Dat2_MM.Text) + ", "
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.tx_13_Dat2_JJ.Text) + ", "
            str_Dat_H = .tx_13_Dat2_TT.Text + "." + .tx_13_Dat2_MM.Text + "." + .tx_13_Dat2_JJ.Text
            str_DBD_t041 = str_DBD_t041 + DB_Wert(str_Dat_H) + ", "
            str_DBD_t041 = str_DBD_t041 + int_EDat2_Art.ToString + ", "
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.tx_13_Ort2.Text) + ", "
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.tx_13_Kirche.Text) + ", "
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.tx_13_Priester.Text) + ", "
            '  Dat3
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.tx_13_Dat3_TT.Text) + ", "
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.tx_13_Dat3_MM.Text) + ", "
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.tx_13_Dat3_JJ.Text) + ", "
            str_Dat_H = .tx_13_Dat3_TT.Text + "." + .tx_13_Dat3_MM.Text + "." + .tx_13_Dat3_JJ.Text
            str_DBD_t041 = str_DBD_t041 + DB_Wert(str_Dat_H) + ", "
            str_DBD_t041 = str_DBD_t041 + int_EDat3_Art.ToString + ", "
            str_DBD_t041 = str_DBD_t041 + DB_Wert(.rtx_13_Bemerk.Text) + ")"
        End With
        mySelect.CommandText = "insert into t041_EheDaten " + str_DBS_t041 + str_DBD_t041
        DB_Execute()
        mySelect.Parameters.Clear()
        Person_Ehe_04()                        ' Insert Table t04_Ehe  
        int_Merk_Tab_Ehe = 1
    End Sub

    ''' <summary>
    ''' For each parent ID above zero, a t05_Rolle row is written with a new ID, the parent, the
    ''' fixed value '3' and the child p_int_ID. Because Option Strict is Off, the string "0" is
    ''' converted to a number for the comparison, so parents read as 0 by Val are skipped.
    ''' </summary>
    Public Shared Sub Person_Eltern_Neu()           ' 'père' & 'mère' neu anlegen 1.00.06
        If dbl_Vater > "0" Then                     '  Vater1 neu
            DB_Tab_High("t05_ID", "t05_Rolle")      ' max db id
            dbl_Max_ID = dbl_Max_ID + 1             ' neue nummer
            str_DBD_t05 = " Values (" + dbl_Max_ID.ToString + ", "              ' Id t05_Rolle
            str_DBD_t05 = str_DBD_t05 + "'" + dbl_Vater.ToString + "', "  ' Vater
            str_DBD_t05 = str_DBD_t05 + "'3',"
            str_DBD_t05 = str_DBD_t05 + "'" + p_int_ID.ToString + "')"  '  Kind
            mySelect.CommandText = "insert into t05_Rolle " + str_DBS_t05 + str_DBD_t05
            DB_Execute()
        End If
        If dbl_Mutter > "0" Then                     '  Mutter1 neu
            ' DB_Tab_High is called again, so the mother's row gets the next ID after the father's
            ' row. Example: a highest t05_ID of 500 gives 501 for the father and 502 for the
            ' mother; without a father, the mother gets 501.
            DB_Tab_High("t05_ID", "t05_Rolle")      ' max db id
            dbl_Max_ID = dbl_Max_ID + 1             ' neue nummer
            str_DBD_t05 = " Values (" + dbl_Max_ID.ToString + ", "              ' Id t05_Rolle
            str_DBD_t05 = str_DBD_t05 + "'" + dbl_Mutter.ToString + "', "  ' Mutter
            str_DBD_t05 = str_DBD_t05 + "'3',"
            str_DBD_t05 = str_DBD_t05 + "'" + p_int_ID.ToString + "')"  '  Kind
            mySelect.CommandText = "insert into t05_Rolle " + str_DBS_t05 + str_DBD_t05
            DB_Execute()
        End If

    End Sub                                     ' Übergabeparameter p_... 

    ''' <summary>
    ''' Writes a new t06_Adr row for p_int_ID with a new ID and a running number derived from the
    ''' person's existing address rows.
    ''' </summary>
    Public Shared Sub Person_Adresse_Insert()
        Dim sqlReader3 As OleDbDataReader
        Dim ly_Anz As Integer = 0
        int_Anz_Adr = 0
        mySelect.Connection = con                                                          ' DB-Connector = con
        mySelect.CommandText = "select * from t06_Adr where t06_FK_t01 = " + p_int_ID.ToString
        sqlReader3 = mySelect.ExecuteReader()

        ' With rows present, the running number is the highest t06_Lfd plus one: existing values
        ' 1, 2 and 4 give 5. A null t06_Lfd keeps the value read from the previous row. With no
        ' rows at all, int_Anz_Adr stays 0.
        If sqlReader3.HasRows Then
            Do While sqlReader3.Read()
                myNull = IsDBNull(sqlReader3.Item("t06_Lfd"))
                If myNull = False Then ly_Anz = sqlReader3.Item("t06_Lfd")
                If ly_Anz > int_Anz_Adr Then int_Anz_Adr = ly_Anz                       ' Einträge zählen
            Loop
            int_Anz_Adr = int_Anz_Adr + 1
        End If
        ' The reader is closed before DB_Tab_High and DB_Execute run further commands through
        ' mySelect on the same connection.
        sqlReader3.Close()

        DB_Tab_High("t06_ID", "t06_Adr")            ' max db id
        dbl_Max_ID = dbl_Max_ID + 1           ' neue nummer

        mySelect.Parameters.Clear()
        With GalvaTor
            ' The ID, person and running number go in as quoted literals; only the text and date
            ' fields are bound through DB_Wert.
            str_DBD_t06 = "values ('"
            str_DBD_t06 = str_DBD_t06 + (dbl_Max_ID).ToString + "', "
            str_DBD_t06 = str_DBD_t06 + "'" + p_int_ID.ToString + "', "
            str_DBD_t06 = str_DBD_t06 + "'" + int_Anz_Adr.ToString + "', "
            str_DBD_t06 = str_DBD_t06 + DB_Wert(.tx_14_Land.Text) + ", "
            str_DBD_t06 = str_DBD_t06 + DB_Wert(.tx_14_PLZ.Text) + ", "
            str_DBD_t06 = str_DBD_t06 + DB_Wert(.tx_14_Ort.Text) + ", "
            str_DBD_t06 = str_DBD_t06 + DB_Wert(.tx_14_Strasse.Text) + ", "
            str_Dat_H = .tx_14_Dat1_TT.Text + "." + .tx_14_Dat1_MM.Text + "." + .tx_14_Dat1_JJ.Text
            str_DBD_t06 = str_DBD_t06 + DB_Wert(str_Dat_H) + ", "
            str_Dat_H = .tx_14_Dat2_TT.Text + "." + .tx_14_Dat2_MM.Text + "." + .tx_14_Dat2_JJ.Text
            str_DBD_t06 = str_DBD_t06 + DB_Wert(str_Dat_H) + ", "
            str_DBD_t06 = str_DBD_t06 + DB_Wert(.tx_14_Tel1.Text) + ", "
            str_DBD_t06 = str_DBD_t06 + DB_Wert(.tx_14_Tel2.Text) + ", "
            str_DBD_t06 = str_DBD_t06 + DB_Wert(.tx_14_Fax.Text) + ", "
            str_DBD_t06 = str_DBD_t06 + DB_Wert(.tx_14_Mail.Text) + ", "
            str_DBD_t06 = str_DBD_t06 + DB_Wert(.tx_14_www.Text) + ", "
            str_DBD_t06 = str_DBD_t06 + DB_Wert(.rtx_12_Bemerk.Text) + ")"
        End With
        mySelect.CommandText = "insert into t06_Adr " + str_DBS_t06 + str_DBD_t06
        DB_Execute()
        mySelect.Parameters.Clear()
    End Sub
    ''' <summary>
    ''' Resolves the occupation name to an a06 ID first and leaves without writing if none results.
    ''' Otherwise it writes a t07_Beruf row with a new ID and the person's next running number.
    ''' </summary>
    Public Shared Sub Person_Beruf_Insert()
        Dim sqlReader3 As OleDbDataReader
        Dim ly_Anz As Integer = 0
        int_Anz_Adr = 0

        Find_Beruf()                               ' überprüfe int_Beruf => int_BerufN 
        If int_BerufN < 0 Then Exit Sub            ' new occupation name cancelled: nothing stored
        mySelect.Connection = con                                                          ' DB-Connector = con
        str_Where = " where t07_FK_t01 = " + p_int_ID.ToString
        ' The row count from GetNumberOfRecordsTyp is the starting value; it is raised to the
        ' highest t07_Lfd if that is larger, then incremented. Example: two rows with t07_Lfd 1
        ' and 3 give max(2, 3) + 1 = 4, and no rows give 1.
        int_Anz_Adr = GetNumberOfRecordsTyp(con, "t07_Beruf", str_Where)                   ' zählung = last ID
        ' neu 1.00.12
        mySelect.Connection = con                                                          ' DB-Connector = con
        mySelect.CommandText = "select * from t07_Beruf where t07_FK_t01 = " + p_int_ID.ToString
        sqlReader3 = mySelect.ExecuteReader()                                              ' Select Beruf id = p_int_ID

        If sqlReader3.HasRows Then
            Do While sqlReader3.Read()
                myNull = IsDBNull(sqlReader3.Item("t07_Lfd"))
                If myNull = False Then ly_Anz = sqlReader3.Item("t07_Lfd")
                If ly_Anz > int_Anz_Adr Then int_Anz_Adr = ly_Anz                       ' Einträge zählen
            Loop
            int_Anz_Adr = int_Anz_Adr + 1
        Else
            int_Anz_Adr = 1
        End If
        sqlReader3.Close()

        DB_Tab_High("t07_ID", "t07_Beruf")            ' max db id
        dbl_Max_ID = dbl_Max_ID + 1           ' neue nummer

        mySelect.Parameters.Clear()
        With GalvaTor
            str_DBD_t07 = "values ('"
            str_DBD_t07 = str_DBD_t07 + (dbl_Max_ID).ToString + "', "
            str_DBD_t07 = str_DBD_t07 + "'" + p_int_ID.ToString + "', "
            str_DBD_t07 = str_DBD_t07 + "'" + int_Anz_Adr.ToString + "', "
            ' int_BerufN is the a06 occupation ID, either found by Find_Beruf or newly created by
            ' Beruf_Insert.
            str_DBD_t07 = str_DBD_t07 + "'" + int_BerufN.ToString + "', "
            str_Dat_H = .tx_15_Dat1_TT.Text + "." + .tx_15_Dat1_MM.Text + "." + .tx_15_Dat1_JJ.Text
            str_DBD_t07 = str_DBD_t07 + DB_Wert(str_Dat_H) + ", "
            str_Dat_H = .tx_15_Dat2_TT.Text + "." + .tx_15_Dat2_MM.Text + "." + .tx_15_Dat2_JJ.Text
            str_DBD_t07 = str_DBD_t07 + DB_Wert(str_Dat_H) + ", "
            str_DBD_t07 = str_DBD_t07 + DB_Wert(.rtx_12_Bemerk.Text) + ")"
        End With
        mySelect.CommandText = "insert into t07_Beruf " + str_DBS_t07 + str_DBD_t07
        DB_Execute()
        mySelect.Parameters.Clear()
    End Sub
    ''' <summary>
    ''' Searches tab_Beruf_Bez from index 0 to dbl_Beruf_Max inclusive for the text in tx_15_Beruf.
    ''' The first equal entry sets int_BerufN from tab_Beruf_ID at the same index and leaves the
    ''' routine.
    ''' </summary>
    Public Shared Sub Find_Beruf()
        Dim lauf As Integer
        Dim myTitle10 As String = "Beruf neu anlegen"
        Dim myQuestion10 As String = "Soll der Beruf neu angelegt werden?"
        ' -1 means no occupation ID yet; Person_Beruf_Insert writes nothing while it stays
        ' negative.
        int_BerufN = -1
        For lauf = 0 To dbl_Beruf_Max
            With GalvaTor
                If tab_Beruf_Bez(lauf) = .tx_15_Beruf.Text Then
                    int_BerufN = tab_Beruf_ID(lauf)
                    Exit Sub
                End If
            End With
        Next lauf
        ' When no name matches, Beruf_Insert runs on import, and outside import after OK to the
        ' question; Cancel leaves int_BerufN at -1.
        If int_Merk_Import = 0 Then
            Dim myResponse10 As DialogResult
            If int_BerufN < 0 Then
                myResponse10 = (MessageBox.Show(myQuestion10,
                                         myTitle10,
                                         MessageBoxButtons.OKCancel,
                                         MessageBoxIcon.Question,
                                         MessageBoxDefaultButton.Button1))
            End If
            If myResponse10 = DialogResult.OK Then Beruf_Insert()     ' insert in Tab a06_Beruf 
        Else
            Beruf_Insert()                            ' insert in Tab a06_Beruf 
        End If


    End Sub
    ''' <summary>
    ''' Adds the name from tx_15_Beruf to a06_Beruf with a new ID and the count 1; the name is the
    ''' only bound parameter.
    ''' </summary>
    Public Shared Sub Beruf_Insert()                 ' Kann Beruf-Bezeichnung neu sein => hinzufügen
        DB_Tab_High("a06_ID", "a06_Beruf")            ' max db id
        dbl_Max_ID = dbl_Max_ID + 1           ' neue nummer

        mySelect.Parameters.Clear()
        With GalvaTor
            str_DBD_t77 = " values (" + dbl_Max_ID.ToString + ", "
            str_DBD_t77 = str_DBD_t77 + DB_Wert(.tx_15_Beruf.Text) + ", 1)"   ' a06_Anzahl
        End With
        ' The new a06 ID becomes the occupation reference for the t07 row written afterwards.
        int_BerufN = dbl_Max_ID
        mySelect.CommandText = "insert into a06_Beruf " + str_DBS_a06 + str_DBD_t77
        DB_Execute()
        mySelect.Parameters.Clear()
        ' ID_TabBeruf_Fuell runs only outside import, in the same way as ID_Tab_Fuell in
        ' Person_Insert.
        If int_Merk_Import = 0 Then
            ID_TabBeruf_Fuell()
        End If
    End Sub
    '
    Public Shared Sub Person_Text_Insert()
        ' Writes a single t12_Text row with p_int_ID and the text of rtx_16_1 as one bound
        ' parameter.
        mySelect.Parameters.Clear()
        With GalvaTor
            str_DBD_t12 = " values (" + p_int_ID.ToString + ", "
            str_DBD_t12 = str_DBD_t12 + DB_Wert(.rtx_16_1.Text) + ")"
        End With
        mySelect.CommandText = "insert into t12_Text " + str_DBS_t12 + str_DBD_t12
        DB_Execute()
        mySelect.Parameters.Clear()
    End Sub

    ' Wert als Parameter an mySelect anhängen, liefert den Platzhalter
    Private Shared Function DB_Wert(ByVal str_Wert As String) As String
        ' OleDb parameters are positional and the name "?" carries no meaning, so calls must
        ' happen in the same order as their returned placeholders appear in the SQL text. A
        ' Nothing value is bound as an empty string.
        mySelect.Parameters.AddWithValue("?", If(str_Wert, ""))
        Return "?"
    End Function


End Class
