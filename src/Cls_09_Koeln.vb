''' <summary>
''' Turns names into digit strings by a Cologne-phonetics style coding, so names that sound alike
''' get the same code, and keeps the search table t21_Search filled with these codes. KoelnKonvert
''' does the coding. Update_Search empties t21_Search and walks the person IDs read from t01_Person.
''' For each person it codes up to four name fields, writes the distinct codes back to the person
''' row and inserts one t21_Search row per distinct code. SearchBuild inserts a single search row.
''' The methods share state such as mySelect, dbl_ID, p_int_ID, dbl_Max_ID, str_UString and
''' str_SearchX, so the order of assignments and calls matters.
''' </summary>
Public Class Cls_09_Koeln

    ''' <summary>
    ''' Works in three passes. Each letter is mapped to zero, one or two digits depending on its
    ''' neighbours, then runs of equal adjacent digits collapse to one, then every 0 after the first
    ''' position is dropped. Letters without a branch here, such as H, and digits, spaces or
    ''' punctuation add nothing. Empty input gives an empty string.
    ''' </summary>
    Public Shared Function KoelnKonvert(str_Koeln1 As String)


        Dim int_Laenge_Gesamt As Integer
        int_Laenge_Gesamt = Len(str_Koeln1)
        Dim str_UP As String
        Dim int_i As Integer
        Dim str_Before As String
        Dim str_Behind As String
        Dim str_Character As String

        str_UP = ""
        For int_i = 1 To int_Laenge_Gesamt
            ' Upper-casing makes the mapping case-insensitive, and the neighbours below are read
            ' from the same upper-cased text, so the letter tests compare like with like.
            str_Character = Mid(str_Koeln1.ToUpper(), int_i, 1)

            ' At either end the missing neighbour becomes the empty string, which matches none of
            ' the letter tests. A final D or T therefore falls into its default 2.
            If int_i < int_Laenge_Gesamt Then
                str_Behind = Mid(str_Koeln1.ToUpper(), int_i + 1, 1)
            Else
                str_Behind = ""
            End If

            If int_i > 1 Then
                str_Before = Mid(str_Koeln1.ToUpper(), int_i - 1, 1)
            Else
                str_Before = ""

            End If

            'Die Codierung
            'Zahlen:
            '1 B,P
            '2 D,T
            '3 F,V,W
            '4 G,K,Q
            '5 L
            '6 M,N
            '7 R
            '48 X
            '8 C,S,Z
            '0 A,E,I,J,O,U,Y,Ä,Ö,Ü


            'Vokale werden zu 0
            If str_Character = "A" Then
                str_UP = str_UP & "0"
            End If
            'B = 1
            If str_Character = "B" Then
                str_UP = str_UP & "1"
            End If

            'Beim "C" wird unterschieden

            If str_Character = "C" Then
                ' A leading C uses a wider list than inside the word, also taking L and R: "CLAUS"
                ' starts with 4, "CESAR" with 8.
                If int_i = 1 Then
                    If (str_Behind = "A" Or str_Behind = "H" Or str_Behind = "K" Or str_Behind = "L" Or str_Behind = "O" Or
            str_Behind = "Q" Or str_Behind = "R" Or str_Behind = "U" Or str_Behind = "X") Then
                        str_UP = str_UP & "4"
                    Else
                        str_UP = str_UP & "8"
                    End If
                Else
                    ' Inside the name C is 4 before A, H, K, O, Q, U or X, otherwise 8: "MARCEL"
                    ' gives 607805, then 6785.
                    If (str_Behind = "A" Or str_Behind = "H" Or str_Behind = "K" Or str_Behind = "O" Or
                        str_Behind = "Q" Or str_Behind = "U" Or str_Behind = "X") Then
                        ' After S or Z the hard-C case becomes 8. In "SCHMIDT", S and C both give
                        ' 8, H adds nothing and D before T gives 2, so the raw 886022 ends as 862.
                        If (str_Before = "S" Or str_Before = "Z") Then
                            str_UP = str_UP & "8"
                        Else
                            str_UP = str_UP & "4"
                        End If
                    Else
                        str_UP = str_UP & "8"
                    End If

                End If

            End If


            'Beim "D" wird unterschieden

            If str_Character = "D" Then
                ' D and T become 8 before C, S or Z and 2 otherwise, so the T in "TZ" yields the
                ' same 8 as the Z and the pair later collapses into one digit.
                If (str_Behind = "C" Or str_Behind = "S" Or str_Behind = "Z") Then
                    str_UP = str_UP & "8"
                Else
                    str_UP = str_UP & "2"
                End If
            End If

            'E = 0
            If str_Character = "E" Then
                str_UP = str_UP & "0"
            End If

            'F = 3
            If str_Character = "F" Then
                str_UP = str_UP & "3"
            End If

            'G = 4
            If str_Character = "G" Then
                str_UP = str_UP & "4"
            End If


            'I = 0
            If str_Character = "I" Then
                str_UP = str_UP & "0"
            End If

            'J = 0
            If str_Character = "J" Then
                str_UP = str_UP & "0"
            End If

            'K = 4
            If str_Character = "K" Then
                str_UP = str_UP & "4"
            End If

            'L = 5
            If str_Character = "L" Then
                str_UP = str_UP & "5"
            End If

            'M = 6
            If str_Character = "M" Then
                str_UP = str_UP & "6"
            End If

            'N = 6
            If str_Character = "N" Then
                str_UP = str_UP & "6"
            End If

            'O = 0
            If str_Character = "O" Then
                str_UP = str_UP & "0"
            End If

            'Beim "P" wird unterschieden
            If str_Character = "P" Then
                ' PH is coded like F: the P gives 3 and the H adds nothing.
                If str_Behind = "H" Then
                    str_UP = str_UP & "3"
                Else
                    str_UP = str_UP & "1"
                End If

            End If

            'Q = 4
            If str_Character = "Q" Then
                str_UP = str_UP & "4"
            End If


            'R = 7
            If str_Character = "R" Then
                str_UP = str_UP & "7"
            End If


            'S = 8
            If str_Character = "S" Then
                str_UP = str_UP & "8"
            End If

            'Beim "T" wird unterschieden
            If str_Character = "T" Then
                If (str_Behind = "C" Or str_Behind = "S" Or str_Behind = "Z") Then
                    str_UP = str_UP & "8"
                Else
                    str_UP = str_UP & "2"
                End If
            End If


            'U = 0
            If str_Character = "U" Then
                str_UP = str_UP & "0"
            End If

            'V = 3
            If str_Character = "V" Then
                str_UP = str_UP & "3"
            End If


            'W = 3
            If str_Character = "W" Then
                str_UP = str_UP & "3"
            End If


            'Beim "X" wird unterschieden
            If str_Character = "X" Then

                ' X normally adds two digits, 48. After C, K or Q it adds only 8, because that
                ' preceding letter already produced the 4.
                If (str_Before = "C" Or str_Before = "K" Or str_Before = "Q") Then
                    str_UP = str_UP & "8"

                Else
                    str_UP = str_UP & "48"

                End If

            End If


            'Y = 0
            If str_Character = "Y" Then
                str_UP = str_UP & "0"
            End If

            'Z = 8
            If str_Character = "Z" Then
                str_UP = str_UP & "8"
            End If

            'Ä
            If str_Character = "Ä" Then
                str_UP = str_UP & "0"
            End If
            'Ö
            If str_Character = "Ö" Then
                str_UP = str_UP & "0"
            End If
            'Ü
            If str_Character = "Ü" Then
                str_UP = str_UP & "0"
            End If
            'ß
            If str_Character = "ß" Then
                str_UP = str_UP & "8"

            End If

        Next

        ' The parameter is passed by value, so reusing it for the raw code leaves the caller's
        ' string unchanged.
        str_Koeln1 = str_UP

        'Löschung der mehrfach dargestellten Ziffern

        Dim str_LastChar As String
        Dim int_h_Neu As Integer
        int_h_Neu = 1

        ' str_LastChar accumulates the collapsed code and int_h_Neu is its length, so each new
        ' digit is compared only with the last digit kept. "MÜLLER" codes 605507 and collapses to
        ' 60507.
        str_LastChar = Mid(str_Koeln1, 1, 1)
        int_h_Neu = 1
        int_Laenge_Gesamt = Len(str_Koeln1)
        For int_i = 2 To int_Laenge_Gesamt

            If Mid(str_Koeln1, int_i, 1) = Mid(str_LastChar, int_h_Neu, 1) Then
            Else
                str_LastChar = str_LastChar & Mid(str_Koeln1, int_i, 1)
                int_h_Neu = int_h_Neu + 1
            End If

        Next
        str_Koeln1 = str_LastChar
        'Jetzt sind alle Zeichen nud Zahlen nebeneinander nur 1x enthalten

        'Löschung aller 0

        str_LastChar = Mid(str_Koeln1, 1, 1)
        int_Laenge_Gesamt = Len(str_Koeln1)
        For int_i = 2 To int_Laenge_Gesamt

            If Mid(str_Koeln1, int_i, 1) = "0" Then
            Else
                str_LastChar = str_LastChar & Mid(str_Koeln1, int_i, 1)
            End If

        Next

        ' The result holds only digits, which lets Update_Search place it in SQL literals without
        ' quoting.
        KoelnKonvert = str_LastChar

    End Function
    ''' <summary>
    ''' Adds one t21_Search row holding str_Search, keyed by the shared dbl_ID and linked to the
    ''' person in p_int_ID. dbl_ID is advanced afterwards so the next call uses the next key. Empty
    ''' input or exactly four spaces adds no row.
    ''' </summary>
    Public Shared Sub SearchBuild(str_Search As String, FId As Double, Pos As Integer)

        Dim str_Insert As String

        If Len(str_Search) = 0 Or str_Search = "    " Then
            Exit Sub
        End If

        str_Insert = "(t21_ID, t21_SB, t21_FK_t01) "
        str_Insert = str_Insert & "values ('"
        str_Insert = str_Insert & dbl_ID.ToString & "', '"
        ' Doubling single quotes keeps a value containing an apostrophe inside the SQL string
        ' literal.
        str_Insert = str_Insert & Replace(str_Search, "'", "''") & "', '"
        str_Insert = str_Insert & p_int_ID.ToString & "')"

        mySelect.CommandText = "insert into t21_Search" & str_Insert
        Cls_02_DB.DB_Execute()
        dbl_ID = dbl_ID + 1
    End Sub
    ''' <summary>
    ''' Rebuilds the search data from scratch: t21_Search is emptied first, then each person's codes
    ''' are written to the person row and as fresh t21_Search rows, with the info window shown while
    ''' it runs.
    ''' </summary>
    Public Shared Sub Update_Search()

        int_Info_Type = 2
        GalvaTor_Info.Show()
        mySelect.CommandText = "delete * from t21_Search"
        Cls_02_DB.DB_Execute()

        Dim lg_i As Integer
        Dim myReader As OleDb.OleDbDataReader
        lg_i = 0
        mySelect.CommandText = "select * from t01_Person"
        Dim lg_max As Integer
        ' The record count sizes lg_ID. ReDim with lg_max gives indexes 0 to lg_max, and the
        ' reader fills them in read order.
        lg_max = GetNumberOfRecords(con, "t01_Person")
        myReader = mySelect.ExecuteReader()
        'Existierende ID's in t01_Person lesen
        ReDim lg_ID(lg_max)
        ' IDs are collected and the reader is closed before the per-person queries, because the
        ' same mySelect command is reused for each query below.
        Do While myReader.Read
            lg_ID(lg_i) = myReader(0)
            lg_i = lg_i + 1
        Loop
        myReader.Close()
        Dim str_Name As String
        Dim str_GebName As String
        Dim str_SpitzN As String
        Dim str_NameZ As String
        For lg_i = 0 To lg_max
            str_Name = ""
            str_GebName = ""
            str_SpitzN = ""
            str_NameZ = ""
            mySelect.CommandText = " select * from t01_Person where t01_ID = " & lg_ID(lg_i).ToString
            myReader = mySelect.ExecuteReader

            ' If reading fails, the Catch leaves the fields not yet coded as empty strings, so
            ' that person gets fewer or no codes and the loop goes on.
            Try
                myReader.Read()
                myNull = IsDBNull(myReader("t01_Name"))
                If myNull = False Then
                    str_Name = myReader("t01_Name")
                    ' Leerfeld hands its result back through the shared str_SearchX, so that value
                    ' must be read right after the call.
                    Leerfeld(str_Name)
                    str_Name = str_SearchX
                    str_Name = KoelnKonvert(str_Name)
                End If

                myNull = IsDBNull(myReader("t01_GebName"))
                If myNull = False Then
                    str_GebName = myReader("t01_GebName")
                    Leerfeld(str_GebName)
                    str_GebName = str_SearchX
                    str_GebName = KoelnKonvert(str_GebName)
                End If

                myNull = IsDBNull(myReader("t01_SpitzN"))
                If myNull = False Then
                    str_SpitzN = myReader("t01_SpitzN")
                    Leerfeld(str_SpitzN)
                    str_SpitzN = str_SearchX
                    str_SpitzN = KoelnKonvert(str_SpitzN)
                End If

                myNull = IsDBNull(myReader("t01_NameZ"))
                If myNull = False Then
                    str_NameZ = myReader("t01_NameZ")
                    Leerfeld(str_NameZ)
                    str_NameZ = str_SearchX
                    str_NameZ = KoelnKonvert(str_NameZ)
                End If

            Catch ex As Exception

            End Try

            myReader.Close()

            ' str_UString collects "column = 'code'," fragments for the person update, each ending
            ' with a comma.
            str_UString = ""
            If str_Name <> "" Then
                str_UString = str_UString & "t01_Search_Name = '" & str_Name & "',"
            End If

            ' A code equal to one already kept is skipped and cleared, so each distinct code is
            ' stored once. "MEIER" and "MAYER" both give 67, so a birth name MAYER next to the
            ' name MEIER adds nothing.
            If str_GebName <> "" And str_GebName <> str_Name Then
                str_UString = str_UString & "t01_Search_GebName = '" & str_GebName & "',"
            Else
                str_GebName = ""
            End If

            ' Comparing with a str_GebName that may have been cleared does no harm, because the
            ' check against str_Name still catches that code.
            If str_SpitzN <> "" And str_SpitzN <> str_GebName And str_SpitzN <> str_Name Then
                str_UString = str_UString & "t01_Search_SpitzN = '" & str_SpitzN & "',"
            Else
                str_SpitzN = ""
            End If

            If str_NameZ <> "" And str_NameZ <> str_SpitzN And str_NameZ <> str_GebName And str_NameZ <> str_Name Then
                str_UString = str_UString & "t01_Search_NameZ = '" & str_NameZ & "',"
            Else
                str_NameZ = ""
            End If


            Komma_Delete()

            ' dbl_ID now holds this person's ID. It is set before Person_Update_T01 runs, and the
            ' inserts below use it as t21_FK_t01.
            dbl_ID = lg_ID(lg_i).ToString
            ' Any non-empty string compares greater than "", so the update runs only when at least
            ' one code was kept.
            If str_UString > "" Then
                Person_Update_T01()
            End If

            If str_Name <> "" Then
                ' Each insert takes its key from dbl_Max_ID after DB_Tab_High and an increment by
                ' one. The code goes into the literal unescaped, but it is digits only, so no
                ' quote can break the statement.
                DB_Tab_High("t21_ID", "t21_Search")
                dbl_Max_ID = dbl_Max_ID + 1
                Dim str_Insert As String
                str_Insert = "(t21_ID, t21_SB, t21_FK_t01) "
                str_Insert = str_Insert & "values ('"
                str_Insert = str_Insert & dbl_Max_ID.ToString & "', '"
                str_Insert = str_Insert & str_Name & "', '"
                str_Insert = str_Insert & dbl_ID.ToString & "')"
                mySelect.CommandText = "insert into t21_Search" & str_Insert
                Cls_02_DB.DB_Execute()

            End If
            If str_GebName <> "" Then
                DB_Tab_High("t21_ID", "t21_Search")
                dbl_Max_ID = dbl_Max_ID + 1
                Dim str_Insert As String
                str_Insert = "(t21_ID, t21_SB, t21_FK_t01) "
                str_Insert = str_Insert & "values ('"
                str_Insert = str_Insert & dbl_Max_ID.ToString & "', '"
                str_Insert = str_Insert & str_GebName & "', '"
                str_Insert = str_Insert & dbl_ID.ToString & "')"
                mySelect.CommandText = "insert into t21_Search" & str_Insert
                Cls_02_DB.DB_Execute()
            End If

            If str_SpitzN <> "" Then
                DB_Tab_High("t21_ID", "t21_Search")
                dbl_Max_ID = dbl_Max_ID + 1
                Dim str_Insert As String
                str_Insert = "(t21_ID, t21_SB, t21_FK_t01) "
                str_Insert = str_Insert & "values ('"
                str_Insert = str_Insert & dbl_Max_ID.ToString & "', '"
                str_Insert = str_Insert & str_SpitzN & "', '"
                str_Insert = str_Insert & dbl_ID.ToString & "')"
                mySelect.CommandText = "insert into t21_Search" & str_Insert
                Cls_02_DB.DB_Execute()
            End If

            If str_NameZ <> "" Then
                DB_Tab_High("t21_ID", "t21_Search")
                dbl_Max_ID = dbl_Max_ID + 1
                Dim str_Insert As String
                str_Insert = "(t21_ID, t21_SB, t21_FK_t01) "
                str_Insert = str_Insert & "values ('"
                str_Insert = str_Insert & dbl_Max_ID.ToString & "', '"
                str_Insert = str_Insert & str_NameZ & "', '"
                str_Insert = str_Insert & dbl_ID.ToString & "')"
                mySelect.CommandText = "insert into t21_Search" & str_Insert
                Cls_02_DB.DB_Execute()
            End If


        Next
        ' dbl_ID served the loop; the person shown in the main window is the current one again.
        dbl_ID = p_int_ID
        GalvaTor_Info.Close()
        GalvaTor.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Works on a copy of the argument, walking from the last character to the first. It returns
    ''' nothing directly and leaves its result in the shared str_SearchX for the caller to pick up.
    ''' </summary>
    Public Shared Sub Leerfeld(ByVal xx1 As String)
        Dim laenge As Integer
        Dim Pos As Integer
        Dim xx As String = xx1
        laenge = Len(xx)
        For Pos = laenge To 1 Step -1
            If Mid(xx, Pos, 1) = " " Then
                Mid(xx, Pos, 1) = ""
            End If
        Next
        str_SearchX = xx
    End Sub


End Class
