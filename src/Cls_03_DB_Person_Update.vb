' Writes person-related changes to an OLE DB database by building UPDATE, INSERT and DELETE text
' in shared fields and running it through the shared command mySelect and DB_Execute. Callers set
' dbl_ID, the prepared SET list in str_UString or str_UString1, and the other shared IDs first,
' and each method adds the WHERE clause for its table. New keys for t041, t05 and t99 are taken as
' dbl_Max_ID plus one after DB_Tab_High. Links in t05_Rolle are written in pairs, one row per
' direction, and parent changes on t01 are mirrored into t05 through Eltern_Update.
Imports System.Data.OleDb

Public Class Cls_03_DB_Person_Update

#Region "t01 - t09  Update Person-Tabs  ****************************************************"
    Public Shared Sub Person_Update_T01()
        ' str_Where starts with "where" and no leading space, so str_UString must end with a
        ' space, e.g. "t01_Name = 'X' " gives "update t01_Person set t01_Name = 'X' where t01_ID =
        ' 42".
        str_Where = "where t01_ID = " & dbl_ID.ToString
        mySelect.CommandText = "update t01_Person set " & str_UString & str_Where
        Call DB_Execute()
        ' A flag above zero means t01_Vater changed during the edit, so the matching t05 row is
        ' moved from int_Vater_Alt to int_Merk_Vater_Update. Resetting the flag stops a later save
        ' from repeating the move.
        If int_Merk_VUP > 0 Then
            Call Eltern_Update(int_Vater_Alt, int_Merk_Vater_Update)
            int_Merk_VUP = 0
        End If
        If int_Merk_MUP > 0 Then
            Call Eltern_Update(int_Mutter_Alt, int_Merk_Mutter_Update)
            int_Merk_MUP = 0
        End If
    End Sub


    Public Shared Sub Person_Update_T02()
        str_Where = "where t02_ID = " & dbl_ID.ToString
        mySelect.CommandText = "update t02_Taufe set " & str_UString & str_Where
        Call DB_Execute()
    End Sub

    Public Shared Sub Person_Update_T03()
        str_Where = "where t03_ID = " & dbl_ID.ToString
        mySelect.CommandText = "update t03_Beerd set " & str_UString & str_Where
        Call DB_Execute()
    End Sub

    Public Shared Sub Person_Update_T12()
        ' This is the only update here that binds its key as a parameter. Clearing before and
        ' after keeps stale parameters from binding to the "?" placeholders of other commands that
        ' share mySelect.
        mySelect.Parameters.Clear()
        mySelect.Parameters.AddWithValue("?", p_int_ID)
        mySelect.CommandText = "update t12_Text set " & str_UString & "where t12_ID = ?"
        Call DB_Execute()
        mySelect.Parameters.Clear()
    End Sub

    Public Shared Sub Person_Update_T041()
        str_Where = "where t041_ID = " & dbl_T41_ID.ToString
        mySelect.CommandText = "update t041_Ehedaten set " & str_UString & str_Where
        Call DB_Execute()
    End Sub

    Public Shared Sub Person_Update_T06()
        ' Addresses are keyed by person and running number p_int_Adr_Lfd, so only the one address
        ' row is changed.
        str_Where = "where t06_FK_t01 = " & dbl_ID.ToString & " and t06_Lfd = " & p_int_Adr_Lfd.ToString
        mySelect.CommandText = "update t06_Adr set " & str_UString & str_Where
        Call DB_Execute()
    End Sub

    Public Shared Sub Person_Update_T01_ADat()
        str_Where = "where t01_ID = " & dbl_ID.ToString
        ' Same key as Person_Update_T01, but the SET list comes from str_UString1.
        mySelect.CommandText = "update t01_Person set " & str_UString1 & str_Where
        Call DB_Execute()
    End Sub

    Public Shared Sub Person_Vater_Update()
        ' Sets the new value and stamps t01_AendDat with str_AktDat in one statement, then passes
        ' the value saved before the edit to Eltern_Update so t05 follows t01.
        str_Where = " where t01_ID = " & dbl_ID.ToString
        str_Tab = "t01_Vater = " & dbl_Sel_ID.ToString
        str_Tab &= ", t01_AendDat = '" & str_AktDat & "'"
        mySelect.CommandText = "update t01_Person set " & str_Tab & str_Where
        Call DB_Execute()
        Call Eltern_Update(p_int_Vater_Save, dbl_Sel_ID)
    End Sub

    Public Shared Sub Person_Mutter_Update()
        str_Where = " where t01_ID = " & dbl_ID.ToString
        str_Tab = "t01_Mutter = " & dbl_Sel_ID.ToString
        str_Tab &= ", t01_AendDat = '" & str_AktDat & "'"
        mySelect.CommandText = "update t01_Person set " & str_Tab & str_Where
        Call DB_Execute()
        Call Eltern_Update(p_int_Mutter_Save, dbl_Sel_ID)
    End Sub

    Public Shared Sub Person_Ehe_Insert()

        ' dbl_T41_ID must be set before Person_Ehe041_Neu, which writes it as the key of the new
        ' row.
        Call DB_Tab_High("t041_ID", "t041_EheDaten")
        dbl_T41_ID = dbl_Max_ID + 1
        Call Person_Ehe041_Neu()
        Call Cls_03_DB_Person_Neu.Person_Ehe_04()

    End Sub

    Public Shared Sub Person_Ehe041_Neu()
        ' Builds 22 values, the key followed by placeholder blanks, '0' and a fixed date. Column
        ' order and count must match str_DBS_t041, and every value is sent as quoted text.
        str_DBD_t041 = " values ('" & dbl_T41_ID.ToString & "',"  ' t041_ID
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "'01.01.1601',"
        str_DBD_t041 = str_DBD_t041 & "'0',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "'0',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "' ',"
        str_DBD_t041 = str_DBD_t041 & "'0',"
        str_DBD_t041 = str_DBD_t041 & "' ')"
        mySelect.CommandText = "insert into t041_EheDaten " & str_DBS_t041 & str_DBD_t041
        int_Merk_Tab_Ehe = 1
        Call DB_Execute()
    End Sub

    Public Shared Sub T05_Insert(ByVal dbl1 As Double, ByVal dbl2 As Double, ByVal iTyp As Integer)
        ' dbl_Max_ID is incremented here, so after the call it holds the new t05_ID. Example:
        ' T05_Insert(10, 20, 6) with a current highest of 99 writes ('100','10','6','20'), where
        ' 10 goes to t05_FK_t01 and 20 to t05_FK_Rolle.
        Call DB_Tab_High("t05_ID", "t05_Rolle")
        dbl_Max_ID += 1
        str_DBD_t05 = " values ('" & dbl_Max_ID.ToString & "',"
        str_DBD_t05 = str_DBD_t05 & "'" & dbl1.ToString & "',"
        str_DBD_t05 = str_DBD_t05 & "'" & iTyp.ToString & "',"
        str_DBD_t05 = str_DBD_t05 & "'" & dbl2.ToString & "')"
        mySelect.CommandText = "insert into t05_Rolle " & str_DBS_t05 & str_DBD_t05
        Call DB_Execute()
    End Sub


    Public Shared Sub Person_Trauzeugen_Insert()
        ' Writes four rows: the selected person against dbl_ID and against p_int_Ehe41 with
        ' int_TZ_Typ, and the reverse links with type 7.
        Call T05_Insert(dbl_ID, dbl_Sel_ID, int_TZ_Typ)
        Call T05_Insert(p_int_Ehe41, dbl_Sel_ID, int_TZ_Typ)

        Call T05_Insert(dbl_Sel_ID, dbl_ID, 7)
        Call T05_Insert(dbl_Sel_ID, p_int_Ehe41, 7)
    End Sub

    Public Shared Sub T05_Delete(ByVal dbl1 As Double, ByVal dbl2 As Double, ByVal iTyp As Integer)
        ' Every row matching all three keys is removed, so duplicates go too. "delete * from" is
        ' the Access form of DELETE.
        str_Where = " where t05_FK_t01 = " & dbl1.ToString
        str_Where &= " and t05_Typ = " & iTyp.ToString
        str_Where &= " and t05_FK_Rolle = " & dbl2.ToString
        mySelect.CommandText = "delete * from t05_Rolle " & str_Where
        Call DB_Execute()
    End Sub

    Public Shared Sub Person_Trauzeugen_Delete()
        ' Mirrors Person_Trauzeugen_Insert call for call. dbl_Sel_ID, p_int_Ehe41 and int_TZ_Typ
        ' must still hold the values used when the rows were inserted.
        Call T05_Delete(dbl_ID, dbl_Sel_ID, int_TZ_Typ)
        Call T05_Delete(p_int_Ehe41, dbl_Sel_ID, int_TZ_Typ)

        Call T05_Delete(dbl_Sel_ID, dbl_ID, 7)
        Call T05_Delete(dbl_Sel_ID, p_int_Ehe41, 7)
    End Sub

    Public Shared Sub Person_Paten_Delete()
        ' Removes the pair written by Person_Paten_Insert: type 5 from the selected person to
        ' dbl_ID, and type 6 the other way.
        Call T05_Delete(dbl_Sel_ID, dbl_ID, 5)
        Call T05_Delete(dbl_ID, dbl_Sel_ID, 6)
    End Sub


    ''' <summary>
    ''' Repoints the type 3 row that links dbl1 to the current person dbl_ID so it links dbl2
    ''' instead. A dbl1 of 0 means no link exists yet, so a new row (dbl2, dbl_ID, 3) is inserted
    ''' instead.
    ''' </summary>
    Public Shared Sub Eltern_Update(ByVal dbl1 As Double, ByVal dbl2 As Double)
        Dim myReader As OleDbDataReader
        Dim dbl_ID05 As Double
        Dim iTyp As Integer = 3
        ' This local str_Where hides the shared one, so the shared WHERE text is left unchanged.
        Dim str_Where As String = " where"
        str_Where &= " t05_FK_t01 = " & dbl1.ToString
        str_Where &= " and t05_Typ = " & iTyp.ToString
        str_Where &= " and t05_FK_Rolle = " & dbl_ID.ToString

        If dbl1 = 0 Then
            Call T05_Insert(dbl2, dbl_ID, 3)
            Exit Sub
        End If


        ' The reader is opened directly on mySelect rather than through DB_Execute, so the
        ' connection is assigned here.
        mySelect.Connection = con
        mySelect.CommandText = "select * from t05_Rolle " & str_Where
        myReader = mySelect.ExecuteReader
        If myReader.HasRows Then
            ' Keeps the last non-null t05_ID. If no row matches, dbl_ID05 stays 0 and the update
            ' below targets t05_ID = 0.
            Do While myReader.Read
                myNull = IsDBNull(myReader("t05_ID"))
                If Not myNull Then dbl_ID05 = Val(myReader("t05_ID"))
            Loop
        End If
        ' Closed before DB_Execute reuses mySelect for the update.
        myReader.Close()

        str_Tab = "t05_FK_t01 = '" & dbl2.ToString & "' "
        mySelect.CommandText = "update t05_Rolle set " & str_Tab & " where t05_ID = " & dbl_ID05.ToString

        Call DB_Execute()
    End Sub

    Public Shared Sub Person_Paten_Insert()
        Call T05_Insert(dbl_ID, dbl_Sel_ID, 6)
        Call T05_Insert(dbl_Sel_ID, dbl_ID, 5)
        ' After the two inserts, dbl_Max_ID is fetched again and raised by one, and int_TZ_Typ is
        ' set to 6 for the calls that follow.
        Call DB_Tab_High("t05_ID", "t05_Rolle")
        dbl_Max_ID += 1
        int_TZ_Typ = 6
    End Sub


    ''' <summary>
    ''' Both the task ID and the running number of the person dbl_Pers_ID are taken as the
    ''' current highest plus one.
    ''' </summary>
    Public Shared Sub Person_Aufgabe_Insert()
        ' Order matters: the running number is fetched and incremented before dbl_Max_ID is taken
        ' from t99_Aufgabe for the new key.
        dbl_Max_ID = dbl_Pers_ID
        Call DB_T99_LFD_High()
        int_Max_LFD += 1
        Call DB_Tab_High("t99_ID", "t99_Aufgabe")
        dbl_Max_ID += 1

        ' f only reads the text fields of the GalvaTor_PersK form. Setting it to Nothing later
        ' clears just this local reference.
        Dim f As GalvaTor_PersK = GalvaTor_PersK
        str_DBD_t99 = " values ('" & dbl_Max_ID.ToString & "',"
        str_DBD_t99 = str_DBD_t99 & "'" & dbl_Pers_ID.ToString & "',"
        str_DBD_t99 = str_DBD_t99 & "'" & int_Max_LFD.ToString & "', "
        str_DBD_t99 = str_DBD_t99 & "'" & Sql_Text(f.tx_301_Name.Text) & "', "
        str_DBD_t99 = str_DBD_t99 & "'" & Sql_Text(f.tx_301_GebName.Text) & "', "
        str_DBD_t99 = str_DBD_t99 & "'" & Sql_Text(f.tx_301_Vorname.Text) & "', "
        ' The date parts are joined as TT.MM.JJ, e.g. "03", "07" and "1850" give "03.07.1850".
        str_DBD_t99 = str_DBD_t99 & "'" & Sql_Text(f.tx_301_GDat_TT.Text & "." & f.tx_301_GDat_MM.Text & "." & f.tx_301_GDat_JJ.Text) & "', "
        str_DBD_t99 = str_DBD_t99 & "'" & GM5_TabIndex.ToString & "',"
        str_DBD_t99 = str_DBD_t99 & "'" & int_NM_FeldNr.ToString & "',"
        ' The last value is Cls_00_Def.str_Aufgabe, then " # ", then the person ID, e.g. "... #
        ' 42".
        str_DBD_t99 = str_DBD_t99 & "'" & Cls_00_Def.str_Aufgabe & " # " & dbl_ID.ToString & "')"

        f = Nothing

        str_Tab = str_DBS_t99 & str_DBD_t99
        mySelect.CommandText = "insert into t99_Aufgabe " & str_Tab
        Call DB_Execute()
    End Sub

    Public Shared Sub Person_T01_Aufgabe_Insert()
        Dim int_Leer As Integer = 0
        Dim f As GalvaTor_PersK = GalvaTor_PersK 'bug_69
        ' dbl_Max_ID is not fetched here and must already hold the intended key. Unlike the other
        ' inserts, it is written unquoted as a number.
        str_DBD_t01 = " values (" & dbl_Max_ID.ToString & ", "               ' t01_ID --> LFD.100.000.000 für Personen der AHNEN-Aufgabe
        str_DBD_t01 = str_DBD_t01 & "'" & Sql_Text(f.tx_301_Name.Text) & "', " ' t01_Name
        str_DBD_t01 = str_DBD_t01 & "'" & Sql_Text(f.tx_301_GebName.Text) & "', "    ' t01_GebName
        str_DBD_t01 = str_DBD_t01 & "'', "     ' t01_NameZ

        str_DBD_t01 = str_DBD_t01 & "'" & Sql_Text(f.tx_301_Vorname.Text) & "', "    ' t01_Vorname
        str_DBD_t01 = str_DBD_t01 & "'', "      ' t01_Rufname
        str_DBD_t01 = str_DBD_t01 & "'', "   ' t01_SpitzN
        str_DBD_t01 = str_DBD_t01 & "'', "        ' t01_Titel
        str_DBD_t01 = str_DBD_t01 & "'" & Sql_Text(f.tx_301_Geschl.Text) & "', " ' t01_Geschl
        ' 0 means no parent, the same value Eltern_Update treats as no existing link.
        str_DBD_t01 = str_DBD_t01 & int_Leer.ToString & ", "      ' t01_Vater
        str_DBD_t01 = str_DBD_t01 & int_Leer.ToString & ", "         ' t01_Mutter
        str_DBD_t01 = str_DBD_t01 & "'" & Sql_Text(f.tx_301_GDat_TT.Text) & "', " ' t01_GDat_TT
        str_DBD_t01 = str_DBD_t01 & "'" & Sql_Text(f.tx_301_GDat_MM.Text) & "', "    ' t01_GDat_MM
        str_DBD_t01 = str_DBD_t01 & "'" & Sql_Text(f.tx_301_GDat_JJ.Text) & "', "    ' t01_GDat_JJ
        str_Dat_H = f.tx_301_GDat_TT.Text & "." & f.tx_301_GDat_MM.Text & "." & f.tx_301_GDat_JJ.Text
        str_DBD_t01 = str_DBD_t01 & "'" & Sql_Text(str_Dat_H) & "', "           ' t01_GDat
        ' Year, month and day give a sort key such as "18500703". It sorts by date as text only if
        ' the parts have fixed widths.
        str_DBD_t01 = str_DBD_t01 & "'" & Sql_Text(f.tx_301_GDat_JJ.Text & f.tx_301_GDat_MM.Text & f.tx_301_GDat_TT.Text) & "', "          ' t01_GDat_Sort
        str_DBD_t01 = str_DBD_t01 & int_Leer.ToString & ", "          ' t01_GDat_Art
        str_DBD_t01 = str_DBD_t01 & "'', "          ' t01_GOrt
        str_DBD_t01 = str_DBD_t01 & "'', "          ' t01_SDat_TT
        str_DBD_t01 = str_DBD_t01 & "'', "          ' t01_SDat_MM
        str_DBD_t01 = str_DBD_t01 & "'', "          ' t01_SDat_JJ
        str_Dat_H = ".."
        str_DBD_t01 = str_DBD_t01 & "'" & str_Dat_H & "', "           ' t01_SDat: no death date
        str_DBD_t01 = str_DBD_t01 & "'', "          ' t01_SDat_Sort
        str_DBD_t01 = str_DBD_t01 & int_Leer.ToString & ", "          ' t01_SDat_Art
        str_DBD_t01 = str_DBD_t01 & "'', "          ' t01_SOrt
        str_DBD_t01 = str_DBD_t01 & "'', "          ' t01_Search_Name
        str_DBD_t01 = str_DBD_t01 & "'', "          ' t01_Search_GebName
        str_DBD_t01 = str_DBD_t01 & "'', "          ' t01_Search_SpitzN
        str_DBD_t01 = str_DBD_t01 & "'', "          ' t01_Search_NameZ
        str_DBD_t01 = str_DBD_t01 & "'" & str_AktDat & "', "                ' t01_NeuDat
        str_DBD_t01 = str_DBD_t01 & "'')"                                   ' t01_AendDat : noch leer

        f = Nothing

        mySelect.CommandText = "insert into t01_Person " & str_DBS_t01 & str_DBD_t01
        Call DB_Execute()
        int_Merk_Tab_Grund = 1
    End Sub

    ''' <summary>
    ''' Doubles every single quote so a name like a'b is stored as a''b and does not end the SQL
    ''' string literal.
    ''' </summary>
    Private Shared Function Sql_Text(ByVal s As String) As String
        Return Replace(s, "'", "''")
    End Function

#End Region

End Class
