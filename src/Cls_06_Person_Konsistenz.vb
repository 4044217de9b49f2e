' Loads one person's genealogical record from an OLE DB database into shared fields that other
' parts of the program read. Person_Read_98_01 is the entry point. It collects the IDs from t01
' and takes the last one as dbl_ID. It then reads, in a fixed order, the person row, both parents,
' baptism (t02), burial (t03) and partners (t04), and finally calls Person_Read_EheDaten. Parents
' and partners are resolved through Person_Read_Rolle, which turns lng_Pers into r_ fields; each
' caller copies these into its own v_, m_ or te_ fields before the next lookup overwrites them.
' All queries run through the shared command mySelect, so a reader is closed before the next query
' is started on it.
Imports System.Data.OleDb

Friend Class Cls_06_Person_Konsistenz
    '**************************************************************************************************
    Public Shared Sub Person_Read_98_01()
        '**********************************************************************
        'Daten für IG/98 - ALLGEMEIN'
        ' Tabellen t00 - t04 lesen
        '**********************************************************************
        Dim myReader_98_01 As OleDbDataReader
        Dim lngAnz As Integer
        ' GetNumberOfRecords counts the rows of t01. ReDim takes this as the upper bound, so 3
        ' rows give slots 0 to 3, one more than the loop below fills.
        lngAnz = GetNumberOfRecords(con, "t01")
        ReDim GM_str_NR(lngAnz) ' Anzahl der Tabellenzeilen ermitteln'
        '**********************************************************************
        int_GM1 = 0
        'Bei Index-Change Zeiger korrigieren - Start'
        If dbl_ID <> lng_ID(int_Zeig_Pers) Then
            ' The stored position int_Zeig_Pers no longer points at dbl_ID, so a linear search
            ' sets it again before any table is read.
            Ermitteln_TabPos()
        End If
        'Bei Index-Change Zeiger korrigieren - End'
        '**********************************************************************
        'Person-ID in Variable schreiben'
        mySelect.CommandText = "select * from t01" '  Personendaten'
        Try
            ' Fills GM_str_NR from slot 0 with column 0 of each t01 row, as text. Afterwards
            ' int_GM1 equals the number of rows read, which Person_Read_98_t01_Basis uses as its
            ' loop bound.
            myReader_98_01 = mySelect.ExecuteReader
            While myReader_98_01.Read
                myNull = IsDBNull(myReader_98_01.Item(0))
                ' A NULL in column 0 leaves GM1_Nr unchanged, so that slot repeats the previous
                ' row's ID instead of staying empty.
                If myNull = False Then GM1_Nr = myReader_98_01.Item(0).ToString() ' _int_ID'
                GM_str_NR(int_GM1) = GM1_Nr
                int_GM1 = int_GM1 + 1
            End While
            myReader_98_01.Close()
        Catch exc As Exception
            ' After an error the message is shown and the reads below still run, using whatever
            ' IDs were stored up to that point.
            MsgBox(exc.Message)
        End Try
        ' The order of these calls matters. t01_Basis sets dbl_ID, p_int_ID, p_int_Vater and
        ' p_int_Mutter. The parent reads use the parent IDs, t02 and t03 use dbl_ID, and t04 uses
        ' p_int_ID.
        Person_Read_98_t01_Basis()
        Person_Read_98_Vater()
        Person_Read_98_Mutter()
        Person_Read_98_t02()
        Person_Read_98_t03()
        Person_Read_98_t04()
        Person_Read_EheDaten()

    End Sub
    '**************************************************************************************************
    Public Shared Sub Ermitteln_TabPos()
        'Ermittelt die Tabellenposition'
        Dim IDZ As Integer
        ' The search runs over the dbl_Max persons. If no entry matches, int_Zeig_Pers keeps its old
        ' value.
        For IDZ = 0 To dbl_Max - 1
            ' The first match wins, so if lng_ID holds the same ID twice, the lower index is kept.
            If dbl_ID = lng_ID(IDZ) Then
                int_Zeig_Pers = IDZ
                Exit Sub
            End If
        Next IDZ
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_98_t01_Basis()
        '**********************************************************************
        ' Tabellen t01 - t04 lesen
        '**********************************************************************
        Dim myReader_98_01 As OleDbDataReader
        ' Personendaten'
        Dim IDZ As Integer = 0
        ' Each pass overwrites dbl_ID, so only the value in slot int_GM1 - 1, the last one
        ' filled, is left for the query below. Person_Read_98_t02 and Person_Read_98_t03 read
        ' this dbl_ID as well.
        For IDZ = 0 To int_GM1 - 1
            ' Val takes the leading numeric part of the text, so "123" gives 123 and "" gives 0.
            ' If int_GM1 is 0 the loop does not run and dbl_ID keeps its earlier value.
            dbl_ID = Val(GM_str_NR(IDZ))
        Next IDZ
        ' If no row has this ID, the read loop below does not run and every p_ field keeps the
        ' value from the person read before.
        str_Where = " where t01_ID = " & dbl_ID.ToString
        mySelect.CommandText = "select * from t01_Person" & str_Where
        Try
            myReader_98_01 = mySelect.ExecuteReader
            While myReader_98_01.Read
                myNull = IsDBNull(myReader_98_01.Item("t01_Id"))
                ' The p_ fields are not reset first, so a NULL column leaves the previous person's
                ' value in place.
                If myNull = False Then p_int_ID = CDbl(myReader_98_01.Item("t01_Id"))
                myNull = IsDBNull(myReader_98_01.Item("t01_Name"))
                If myNull = False Then p_str_Name = CStr(myReader_98_01.Item("t01_Name"))
                myNull = IsDBNull(myReader_98_01.Item("t01_GebName"))
                If myNull = False Then p_str_GebName = CStr(myReader_98_01.Item("t01_GebName"))
                myNull = IsDBNull(myReader_98_01.Item("t01_NameZ"))
                If myNull = False Then p_str_NameZ = CStr(myReader_98_01.Item("t01_NameZ"))
                myNull = IsDBNull(myReader_98_01.Item("t01_Vorname"))
                If myNull = False Then p_str_Vorname = CStr(myReader_98_01.Item("t01_Vorname"))
                myNull = IsDBNull(myReader_98_01.Item("t01_Geschl"))
                If myNull = False Then p_str_Geschl = CStr(myReader_98_01.Item("t01_Geschl"))
                myNull = IsDBNull(myReader_98_01.Item("t01_Vater"))
                If myNull = False Then p_int_Vater = CDbl(myReader_98_01.Item("t01_Vater"))
                myNull = IsDBNull(myReader_98_01.Item("t01_Mutter"))
                If myNull = False Then p_int_Mutter = CDbl(myReader_98_01.Item("t01_Mutter"))
                myNull = IsDBNull(myReader_98_01.Item("t01_GDat_TT"))
                If myNull = False Then p_str_GDat_TT = CStr(myReader_98_01.Item("t01_GDat_TT"))
                ' The int_Old1_ fields hold the birth day, month and year as numbers, and
                ' int_Old2_ hold the same for death. For example "07" gives 7, and an empty string
                ' gives 0.
                int_Old1_T = Val(p_str_GDat_TT)
                myNull = IsDBNull(myReader_98_01.Item("t01_GDat_MM"))
                If myNull = False Then p_str_GDat_MM = CStr(myReader_98_01.Item("t01_GDat_MM"))
                int_Old1_M = Val(p_str_GDat_MM)
                myNull = IsDBNull(myReader_98_01.Item("t01_GDat_JJ"))
                If myNull = False Then p_str_GDat_JJ = CStr(myReader_98_01.Item("t01_GDat_JJ"))
                int_Old1_J = Val(p_str_GDat_JJ)
                myNull = IsDBNull(myReader_98_01.Item("t01_SDat_TT"))
                If myNull = False Then p_str_SDat_TT = CStr(myReader_98_01.Item("t01_SDat_TT"))
                int_Old2_T = Val(p_str_SDat_TT)
                myNull = IsDBNull(myReader_98_01.Item("t01_SDat_MM"))
                If myNull = False Then p_str_SDat_MM = CStr(myReader_98_01.Item("t01_SDat_MM"))
                int_Old2_M = Val(p_str_SDat_MM)
                myNull = IsDBNull(myReader_98_01.Item("t01_SDat_JJ"))
                If myNull = False Then p_str_SDat_JJ = CStr(myReader_98_01.Item("t01_SDat_JJ"))
                int_Old2_J = Val(p_str_SDat_JJ)
                ' Builds a date key as year, month and day. With "1850", "03", "07" the text is
                ' "18500307" and Val turns it into 18500307. One-digit parts such as "3" and "7"
                ' give 185037 instead, and three empty parts give 0.
                p_str_GDat = p_str_GDat_JJ & p_str_GDat_MM & p_str_GDat_TT
                p_str_GDat = Val(p_str_GDat)
                p_str_SDat = p_str_SDat_JJ & p_str_SDat_MM & p_str_SDat_TT
                p_str_SDat = Val(p_str_SDat)
            End While
            myReader_98_01.Close()
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_98_Vater()
        'Welche Daten haben Vater und Mutter'
        If p_int_Vater > 0 Then
            ' lng_Pers is the only input of Person_Read_Rolle; the results come back in the r_
            ' fields.
            lng_Pers = p_int_Vater
            Person_Read_Rolle()
            ' The copy into the v_ fields has to happen now, because the mother's lookup that
            ' follows overwrites the r_ fields.
            v_lng_ID = p_int_Vater
            v_str_Name = r_str_Name
            v_str_GebName = r_str_GebName
            v_str_Vorname = r_str_Vorname
            v_str_GDat_JJ = r_str_GDat_JJ
            v_str_GDat_MM = r_str_GDat_MM
            v_str_GDat_TT = r_str_GDat_TT
            v_str_SDat_JJ = r_str_SDat_JJ
            v_str_SDat_MM = r_str_SDat_MM
            v_str_SDat_TT = r_str_SDat_TT
            v_str_GOrt = r_str_GOrt
            v_str_SOrt = r_str_SOrt
        Else
            ' With no father ID (0 or less), the v_ fields are emptied so that the father of an
            ' earlier person does not stay visible.
            v_lng_ID = 0
            v_str_Name = ""
            v_str_GebName = ""
            v_str_Vorname = ""
            v_str_GDat_JJ = ""
            v_str_GDat_MM = ""
            v_str_GDat_TT = ""
            v_str_SDat_JJ = ""
            v_str_SDat_MM = ""
            v_str_SDat_TT = ""
            v_str_GOrt = ""
            v_str_SOrt = ""
        End If
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_98_Mutter()
        'Welche Daten haben Vater und Mutter'
        If p_int_Mutter > 0 Then
            ' This is the same pattern as for the father, written into the m_ fields. It must run
            ' after Person_Read_98_Vater has copied its r_ values.
            lng_Pers = p_int_Mutter
            Person_Read_Rolle()
            m_lng_ID = p_int_Mutter
            m_str_Name = r_str_Name
            m_str_GebName = r_str_GebName
            m_str_Vorname = r_str_Vorname
            m_str_GDat_JJ = r_str_GDat_JJ
            m_str_GDat_MM = r_str_GDat_MM
            m_str_GDat_TT = r_str_GDat_TT
            m_str_SDat_JJ = r_str_SDat_JJ
            m_str_SDat_MM = r_str_SDat_MM
            m_str_SDat_TT = r_str_SDat_TT
            m_str_GOrt = r_str_GOrt
            m_str_SOrt = r_str_SOrt
        Else
            ' With no mother ID, the m_ fields are emptied for the same reason as the v_ fields.
            m_lng_ID = 0
            m_str_Name = ""
            m_str_GebName = ""
            m_str_Vorname = ""
            m_str_GDat_JJ = ""
            m_str_GDat_MM = ""
            m_str_GDat_TT = ""
            m_str_SDat_JJ = ""
            m_str_SDat_MM = ""
            m_str_SDat_TT = ""
            m_str_GOrt = ""
            m_str_SOrt = ""
        End If
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_98_t02()
        Dim myReader_98_02 As OleDbDataReader
        ' The baptism row is looked up by the dbl_ID that Person_Read_98_t01_Basis left behind.
        str_Where = " where t02_ID = " & dbl_ID.ToString
        mySelect.CommandText = "select * from t02_Taufe" & str_Where
        ' An exception here ends the read without any message, unlike t03. The p_ fields then hold
        ' whatever was read before the failure.
        Try
            myReader_98_02 = mySelect.ExecuteReader
            ' With no rows, int_Merk_Tab_Taufe and the p_ baptism fields are left untouched and
            ' keep their earlier values.
            If myReader_98_02.HasRows = True Then
                While myReader_98_02.Read
                    myNull = IsDBNull(myReader_98_02.Item("t02_Konf"))
                    If myNull = False Then p_str_Konf = CStr(myReader_98_02.Item("t02_Konf"))
                    myNull = IsDBNull(myReader_98_02.Item("t02_TDat_TT"))
                    If myNull = False Then p_str_TDat_TT = CStr(myReader_98_02.Item("t02_TDat_TT"))
                    myNull = IsDBNull(myReader_98_02.Item("t02_TDat_MM"))
                    If myNull = False Then p_str_TDat_MM = CStr(myReader_98_02.Item("t02_TDat_MM"))
                    myNull = IsDBNull(myReader_98_02.Item("t02_TDat_JJ"))
                    If myNull = False Then p_str_TDat_JJ = CStr(myReader_98_02.Item("t02_TDat_JJ"))
                    myNull = IsDBNull(myReader_98_02.Item("t02_FDat_TT"))
                    If myNull = False Then p_str_FDat_TT = CStr(myReader_98_02.Item("t02_FDat_TT"))
                    myNull = IsDBNull(myReader_98_02.Item("t02_FDat_MM"))
                    If myNull = False Then p_str_FDat_MM = CStr(myReader_98_02.Item("t02_FDat_MM"))
                    myNull = IsDBNull(myReader_98_02.Item("t02_FDat_JJ"))
                    If myNull = False Then p_str_FDat_JJ = CStr(myReader_98_02.Item("t02_FDat_JJ"))
                    myNull = IsDBNull(myReader_98_02.Item("t02_FDat_Art"))
                    If myNull = False Then p_int_FDat_Art = CInt(myReader_98_02.Item("t02_FDat_Art"))
                    ' This method only ever sets the flag to 1 and never back to 0.
                    int_Merk_Tab_Taufe = 1
                End While
            End If
            myReader_98_02.Close()
        Catch exc As Exception
        End Try
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_98_t03()
        Dim myReader_98_03 As OleDbDataReader
        ' The burial row is looked up by the same dbl_ID used for baptism.
        str_Where = " where t03_ID = " & dbl_ID.ToString
        mySelect.CommandText = "select * from t03_Beerd" & str_Where
        Try
            myReader_98_03 = mySelect.ExecuteReader
            If myReader_98_03.HasRows = True Then
                While myReader_98_03.Read
                    myNull = IsDBNull(myReader_98_03.Item("t03_BDat_TT"))
                    If myNull = False Then p_str_BDat_TT = CStr(myReader_98_03.Item("t03_BDat_TT"))
                    myNull = IsDBNull(myReader_98_03.Item("t03_BDat_MM"))
                    If myNull = False Then p_str_BDat_MM = CStr(myReader_98_03.Item("t03_BDat_MM"))
                    myNull = IsDBNull(myReader_98_03.Item("t03_BDat_JJ"))
                    If myNull = False Then p_str_BDat_JJ = CStr(myReader_98_03.Item("t03_BDat_JJ"))
                    myNull = IsDBNull(myReader_98_03.Item("t03_BDat_Art"))
                    If myNull = False Then p_int_BDat_Art = CInt(myReader_98_03.Item("t03_BDat_Art"))
                    ' As with baptism, the flag is set to 1 on any row and is never cleared here.
                    int_Merk_Tab_Beerd = 1
                End While
            End If
            myReader_98_03.Close()
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_98_t04()
        Dim myReader_98_04 As OleDbDataReader
        Dim IDE As Integer = 0
        mySelect.CommandText = "select count(*) from t04_Ehe"
        ' Partners are found only where this person appears as t04_Partner1, and the key is
        ' p_int_ID rather than dbl_ID.
        str_Where = " where t04_Partner1 = " & p_int_ID.ToString
        ' GetNumberOfRecordsTyp counts the t04_Ehe rows that match the where clause.
        int_Anz = GetNumberOfRecordsTyp(con, "t04_Ehe", str_Where)
        ' An int_Ehe of -1 means no partner. When the count is 0 the method returns before the te_
        ' arrays are cleared, so only int_Ehe shows that none were found.
        int_Ehe = -1
        If int_Anz = 0 Then Exit Sub
        ' With int_Anz as the upper bound, two partners give slots 0 to 2.
        ReDim lng_Ehe_ID(int_Anz)
        ' The te_ arrays are cleared at the fixed slots 0 to 5, so they need at least six
        ' elements.
        For IDE = 0 To 5
            te_lng_ID(IDE) = 0
            te_str_GDat_JJ(IDE) = ""
            te_str_GDat_MM(IDE) = ""
            te_str_GDat_TT(IDE) = ""
            te_str_GOrt(IDE) = ""
            te_str_SDat_JJ(IDE) = ""
            te_str_SDat_MM(IDE) = ""
            te_str_SDat_TT(IDE) = ""
            te_str_SOrt(IDE) = ""
            te_str_Name(IDE) = ""
            te_str_GebName(IDE) = ""
            te_str_Vorname(IDE) = ""
            te_str_Geschl(IDE) = ""
        Next IDE
        str_Where = " where t04_Partner1 = " & p_int_ID.ToString
        mySelect.CommandText = "select * from t04_Ehe" & str_Where
        Try
            myReader_98_04 = mySelect.ExecuteReader
            If myReader_98_04.HasRows = True Then
                While myReader_98_04.Read
                    ' int_Ehe counts up from -1 and ends as the last used index. Two rows give
                    ' slots 0 and 1, and int_Ehe ends at 1.
                    int_Ehe = int_Ehe + 1
                    ' A NULL t04_Partner2 makes CLng throw. The empty Catch absorbs the error and
                    ' the scan stops with the partners read so far.
                    lng_Ehe_ID(int_Ehe) = CLng(myReader_98_04.Item("t04_Partner2"))
                End While
                int_Merk_Tab_Ehe = 1
            End If
            myReader_98_04.Close()
        Catch exc As Exception
        End Try
        ' Each partner ID is looked up through Person_Read_Rolle and stored in the te_ slot with
        ' the same index. With int_Ehe at -1 this loop does not run.
        For IDE = 0 To int_Ehe
            int_Pos_E = IDE
            p_int_Ehe = lng_Ehe_ID(IDE)
            ' p_int_Ehe and lng_Pers end up holding the last partner's ID after the loop.
            lng_Pers = p_int_Ehe
            Person_Read_Rolle()
            te_lng_ID(int_Pos_E) = p_int_Ehe
            te_str_Name(int_Pos_E) = r_str_Name
            te_str_GebName(int_Pos_E) = r_str_GebName
            te_str_Vorname(int_Pos_E) = r_str_Vorname
            te_str_GDat_TT(int_Pos_E) = r_str_GDat_TT
            te_str_GDat_MM(int_Pos_E) = r_str_GDat_MM
            te_str_GDat_JJ(int_Pos_E) = r_str_GDat_JJ
            te_str_GOrt(int_Pos_E) = r_str_GOrt
            te_str_SDat_TT(int_Pos_E) = r_str_SDat_TT
            te_str_SDat_MM(int_Pos_E) = r_str_SDat_MM
            te_str_SDat_JJ(int_Pos_E) = r_str_SDat_JJ
            te_str_SOrt(int_Pos_E) = r_str_SOrt
            te_str_Geschl(int_Pos_E) = r_str_Geschl
        Next IDE
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Adresse_Clear()
        ' Resets the current person's address fields to 0 and empty strings. No method in this
        ' class calls it.
        p_int_Adr_Lfd = 0
        p_str_Adr_Land = ""
        p_str_Adr_ZIP = ""
        p_str_Adr_Ort = ""
        p_str_Adr_Strasse = ""
        p_str_Adr_DatV_TT = ""
        p_str_Adr_DatV_MM = ""
        p_str_Adr_DatV_JJ = ""
        p_str_Adr_DatB_TT = ""
        p_str_Adr_DatB_MM = ""
        p_str_Adr_DatB_JJ = ""
        p_str_Adr_Tel1 = ""
        p_str_Adr_Tel2 = ""
        p_str_Adr_Fax = ""
        p_str_Adr_Mail = ""
        p_str_Adr_www = ""
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_Rolle()
        '**********************************************************************
        'Daten für IG/98 - ALLGEMEIN'
        '**********************************************************************
        Dim myReader_98_01 As OleDbDataReader
        ' The input is lng_Pers and the results go to the r_ fields. The caller must copy them
        ' before calling this again.
        str_Where = " where t01_ID = " & lng_Pers.ToString
        mySelect.CommandText = "select * from t01_Person" & str_Where
        ' The r_ fields are reset before the query, so an ID without a row returns empty strings.
        ' This differs from Person_Read_98_t01_Basis, which keeps old values. r_lng_ID is reset
        ' but not filled from the row.
        r_lng_ID = 0
        r_str_Name = ""
        r_str_GebName = ""
        r_str_Vorname = ""
        r_str_GDat_TT = ""
        r_str_GDat_MM = ""
        r_str_GDat_JJ = ""
        r_str_GOrt = ""
        r_str_SDat_TT = ""
        r_str_SDat_MM = ""
        r_str_SDat_JJ = ""
        r_str_SOrt = ""
        r_str_Geschl = ""
        ' ExecuteReader runs outside the Try, so an error in starting the query reaches the
        ' caller. Errors while reading the rows are swallowed.
        myReader_98_01 = mySelect.ExecuteReader
        Try
            ' If several rows share this ID, the last non-NULL value of each column wins.
            While myReader_98_01.Read
                myNull = IsDBNull(myReader_98_01.Item("t01_Name"))
                If myNull = False Then r_str_Name = CStr(myReader_98_01.Item("t01_Name"))
                myNull = IsDBNull(myReader_98_01.Item("t01_GebName"))
                If myNull = False Then r_str_GebName = CStr(myReader_98_01.Item("t01_GebName"))
                myNull = IsDBNull(myReader_98_01.Item("t01_Vorname"))
                If myNull = False Then r_str_Vorname = CStr(myReader_98_01.Item("t01_Vorname"))
                myNull = IsDBNull(myReader_98_01.Item("t01_GDat_TT"))
                If myNull = False Then r_str_GDat_TT = CStr(myReader_98_01.Item("t01_GDat_TT"))
                myNull = IsDBNull(myReader_98_01.Item("t01_GDat_MM"))
                If myNull = False Then r_str_GDat_MM = CStr(myReader_98_01.Item("t01_GDat_MM"))
                myNull = IsDBNull(myReader_98_01.Item("t01_GDat_JJ"))
                If myNull = False Then r_str_GDat_JJ = CStr(myReader_98_01.Item("t01_GDat_JJ"))
                myNull = IsDBNull(myReader_98_01.Item("t01_GOrt"))
                If myNull = False Then r_str_GOrt = CStr(myReader_98_01.Item("t01_GOrt"))
                myNull = IsDBNull(myReader_98_01.Item("t01_SDat_TT"))
                If myNull = False Then r_str_SDat_TT = CStr(myReader_98_01.Item("t01_SDat_TT"))
                myNull = IsDBNull(myReader_98_01.Item("t01_SDat_MM"))
                If myNull = False Then r_str_SDat_MM = CStr(myReader_98_01.Item("t01_SDat_MM"))
                myNull = IsDBNull(myReader_98_01.Item("t01_SDat_JJ"))
                If myNull = False Then r_str_SDat_JJ = CStr(myReader_98_01.Item("t01_SDat_JJ"))
                myNull = IsDBNull(myReader_98_01.Item("t01_SOrt"))
                If myNull = False Then r_str_SOrt = CStr(myReader_98_01.Item("t01_SOrt"))
                myNull = IsDBNull(myReader_98_01.Item("t01_Geschl"))
                If myNull = False Then r_str_Geschl = CStr(myReader_98_01.Item("t01_Geschl"))
            End While
            myReader_98_01.Close()
        Catch exc As Exception
        End Try
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_Search()
        Dim myReader_98_01 As OleDbDataReader
        ' The s_ fields are reset first, but s_str_GDat and s_str_SDat are not. With no matching
        ' row, those two keep their earlier values.
        s_str_Geschl = ""
        s_int_Vater = 0
        s_int_Mutter = 0
        s_str_GDat_TT = ""
        s_str_GDat_MM = ""
        s_str_GDat_JJ = ""
        s_str_SDat_TT = ""
        s_str_SDat_MM = ""
        s_str_SDat_JJ = ""
        ' The query uses dbl_Sel_ID, so a search does not change dbl_ID or the p_ fields of the
        ' current person.
        str_Where = " where t01_ID = " & dbl_Sel_ID.ToString
        mySelect.CommandText = "select * from t01_Person" & str_Where
        Try
            myReader_98_01 = mySelect.ExecuteReader
            While myReader_98_01.Read
                myNull = IsDBNull(myReader_98_01.Item("t01_Geschl"))
                If myNull = False Then s_str_Geschl = CStr(myReader_98_01.Item("t01_Geschl"))
                myNull = IsDBNull(myReader_98_01.Item("t01_Vater"))
                If myNull = False Then s_int_Vater = CDbl(myReader_98_01.Item("t01_Vater"))
                myNull = IsDBNull(myReader_98_01.Item("t01_Mutter"))
                If myNull = False Then s_int_Mutter = CDbl(myReader_98_01.Item("t01_Mutter"))
                myNull = IsDBNull(myReader_98_01.Item("t01_GDat_TT"))
                If myNull = False Then s_str_GDat_TT = CStr(myReader_98_01.Item("t01_GDat_TT"))
                myNull = IsDBNull(myReader_98_01.Item("t01_GDat_MM"))
                If myNull = False Then s_str_GDat_MM = CStr(myReader_98_01.Item("t01_GDat_MM"))
                myNull = IsDBNull(myReader_98_01.Item("t01_GDat_JJ"))
                If myNull = False Then s_str_GDat_JJ = CStr(myReader_98_01.Item("t01_GDat_JJ"))
                myNull = IsDBNull(myReader_98_01.Item("t01_SDat_TT"))
                If myNull = False Then s_str_SDat_TT = CStr(myReader_98_01.Item("t01_SDat_TT"))
                myNull = IsDBNull(myReader_98_01.Item("t01_SDat_MM"))
                If myNull = False Then s_str_SDat_MM = CStr(myReader_98_01.Item("t01_SDat_MM"))
                myNull = IsDBNull(myReader_98_01.Item("t01_SDat_JJ"))
                If myNull = False Then s_str_SDat_JJ = CStr(myReader_98_01.Item("t01_SDat_JJ"))
                ' This builds the same key as in Person_Read_98_t01_Basis: "1901", "12", "24"
                ' gives 19011224.
                s_str_GDat = s_str_GDat_JJ & s_str_GDat_MM & s_str_GDat_TT
                s_str_GDat = Val(s_str_GDat)
                s_str_SDat = s_str_SDat_JJ & s_str_SDat_MM & s_str_SDat_TT
                s_str_SDat = Val(s_str_SDat)
            End While
            myReader_98_01.Close()
        Catch exc As Exception
        End Try

    End Sub

    '**************************************************************************************************
    Public Shared Sub Person_Read_T98()
        Dim myReader_T99 As OleDbDataReader
        Dim msgText As String = ""
        ' The a_ fields are reset for each row, so a NULL column shows empty (a_str_TI "1"), not
        ' the previous row's value.
        a_dbl_t99 = 0
        a_int_Lfd = 0
        a_str_Name = ""
        a_str_GebName = ""
        a_str_Vorname = ""
        a_str_GDat = ""
        a_str_TI = "1"
        a_str_Aktion = ""
        ' The grid is emptied first, so loading again replaces the rows instead of adding
        ' duplicates.
        GalvaTor_ToDo.dgv_401.Rows.Clear()
        mySelect.CommandText = "select * from t98_Aufgabe"
        ' When lng_HID is greater than 0, only the tasks for that person are loaded; otherwise all
        ' tasks are loaded.
        If lng_HID > 0 Then mySelect.CommandText = "select * from t98_Aufgabe where t98_FK_t01 = " & lng_HID.ToString
        Try
            myReader_T99 = mySelect.ExecuteReader
            While myReader_T99.Read
                a_dbl_t99 = 0 : a_int_Lfd = 0 : a_str_Name = "" : a_str_GebName = "" : a_str_Vorname = "" : a_str_TI = "1" : a_str_Aktion = ""
                myNull = IsDBNull(myReader_T99.Item("t98_FK_t01"))
                If myNull = False Then a_dbl_t99 = CDbl(myReader_T99.Item("t98_FK_t01"))
                myNull = IsDBNull(myReader_T99.Item("t98_LFD"))
                If myNull = False Then a_int_Lfd = CInt(myReader_T99.Item("t98_LFD"))
                myNull = IsDBNull(myReader_T99.Item("t98_Name"))
                If myNull = False Then a_str_Name = CStr(myReader_T99.Item("t98_Name"))
                myNull = IsDBNull(myReader_T99.Item("t98_GebName"))
                If myNull = False Then a_str_GebName = CStr(myReader_T99.Item("t98_GebName"))
                myNull = IsDBNull(myReader_T99.Item("t98_Vorname"))
                If myNull = False Then a_str_Vorname = CStr(myReader_T99.Item("t98_Vorname"))
                myNull = IsDBNull(myReader_T99.Item("t98_TabIndex"))
                ' t98_TabIndex is turned into a number and used as an index into str_Tab_Text, so
                ' "3" shows str_Tab_Text(3). An index outside the array throws, and the empty
                ' Catch ends the load at that row.
                If myNull = False Then a_str_TI = str_Tab_Text(CInt(Val(myReader_T99.Item("t98_TabIndex"))))
                myNull = IsDBNull(myReader_T99.Item("t98_Aktion"))
                If myNull = False Then a_str_Aktion = CStr(myReader_T99.Item("t98_Aktion"))
                With GalvaTor_ToDo.dgv_401
                    With .Rows
                        ' The columns are: the ID formatted "###0" (1234 gives "1234", 0 gives
                        ' "0"), the running number, the three names, a_str_GDat, the action, the
                        ' fixed text "OK", and the tab text.
                        .Add(New Object() {a_dbl_t99.ToString("###0"), a_int_Lfd, a_str_Name, a_str_GebName, a_str_Vorname, a_str_GDat, a_str_Aktion, "OK", a_str_TI})
                    End With
                End With
            End While
            ' The reader is closed only after the last row. If an error occurs earlier, control
            ' jumps to the Catch and skips this line.
            myReader_T99.Close()
        Catch exc As Exception
        End Try
    End Sub
    '**************************************************************************************************
End Class
