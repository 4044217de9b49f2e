' Reads the database location from an ini file, opens an Access database over OLE DB and loads its
' parameter and lookup tables into shared arrays, combo boxes and string collections. Almost every
' method works through the shared connection con and the shared command mySelect, so each query
' replaces the previous CommandText and parameters, and readers are closed before the next query
' on that command runs. The intended sequence is Load_INI, Open_DB, then Open_Para. The source
' methods share the keys int_t13_Event, int_t13_Ort and int_t13_Kb with QuellenText, which turns
' them into a display text, and DB_Execute carries the writes and decides how their errors are
' reported.
Imports System.IO

''' <summary>
''' All members are Shared and the class declares no fields, so every value it produces lands in
''' shared variables such as con, mySelect, the lookup arrays and the form controls it fills.
''' </summary>
Class Cls_02_DB

    ''' <summary>
    ''' Keeps the text after "[NM01]=" as the base folder and after "[NM02]=" as the subfolder,
    ''' which also serves as the database name. Example: lines "[NM01]=D:\Ahnen" and "[NM02]=Stamm"
    ''' give str_NM99 = "D:\Ahnen\Stamm", pictures under "D:\Ahnen\Stamm\Pic\" and, in Open_DB, the
    ''' file Stamm.accdb in that folder. If the ini cannot be opened the method returns with
    ''' int_Total_Error = 1; if a key is missing or empty the user is asked whether to create a new
    ''' database.
    ''' </summary>
    Public Shared Sub Load_INI()
        ' Cleared first, so when the ini cannot be opened the base path is empty rather than left
        ' from an earlier call.
        str_NM99 = ""
        str_ini = "GalvaTor.ini"
        Dim fs As FileStream
        Try
            ' The name has no folder, so it is looked up in the current working directory.
            ' FileNotFoundException and DirectoryNotFoundException derive from IOException and are
            ' caught here. The file is opened for reading only, so a read-only ini opens too.
            fs = New System.IO.FileStream(str_ini, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Catch ex As System.IO.IOException
            MsgBox(ex.Message) ' Fehler ausgeben
            ' The flag tells the caller the load failed; returning here also skips the
            ' create-database question below.
            int_Total_Error = 1
            Return
        End Try
        Dim myFile2 As StreamReader = New StreamReader(fs)
        ' Cleared so that a key missing from the file shows up as an empty value in the check
        ' after the loop.
        str_DBPfad1 = ""
        str_DBPfad2 = ""
        str_DBName = ""

        Try
            Dim myString As String
            Dim N1 As Integer
            Dim N2 As Integer
            Dim N3 As Integer
            ' Peek returns -1 only at end of file, so the loop also reads a last line that has no
            ' line break.
            Do While myFile2.Peek() <> -1
                myString = myFile2.ReadLine() ' auslesen + Zeile weiterschalten
                ' Keys must start in column 1 and match case exactly. Mid is 1-based, so Mid(s, 8,
                ' Len(s) - 7) is everything after the 7-character prefix: "[NM01]=D:\Ahnen" (15
                ' characters) gives Mid(s, 8, 8) = "D:\Ahnen". If a key occurs twice, the later
                ' line wins.
                If Mid(myString, 1, 7) = "[NM01]=" Then
                    str_DBPfad1 = Mid(myString, 8, Len(myString) - 7)
                    N1 = 1
                End If
                ' The same value becomes both the subfolder and str_DBName, so the database file
                ' always carries the name of its folder.
                If Mid(myString, 1, 7) = "[NM02]=" Then
                    str_DBPfad2 = Mid(myString, 8, Len(myString) - 7)
                    N2 = 1
                    str_DBName = Mid(myString, 8, Len(myString) - 7)
                    N3 = 1
                End If
            Loop

            ' Closing the StreamReader also closes the FileStream it wraps.
            myFile2.Close() ' Datei schließen

            ' No backslash is added at the end; Open_DB adds one before the file name and the
            ' picture path adds its own.
            str_NM99 = str_DBPfad1 & "\" & str_DBPfad2
            str_Directory = str_NM99
            str_PicDirectory = str_NM99 + "\Pic\"
        Catch ex As Exception
            MsgBox(ex.Message) ' Fehler ausgeben
            ' On a read error the paths keep whatever the lines read before the failure set, and
            ' the check below still runs on them.
            str_ini = "" ' Inhalt von str löschen
        End Try
        ' Or evaluates all three tests; any empty value leads to the question.
        If str_DBPfad1 = "" Or str_DBPfad2 = "" Or str_DBName = "" Then
            ' response is compared with MsgBoxResult.Yes; DialogResult.Yes and MsgBoxResult.Yes
            ' both have the value 6, so the comparison holds across the two enums.
            response = MessageBox.Show("Schwerer Fehler", "DB nicht vorhanden - Neue DB anlegen?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If response = MsgBoxResult.Yes Then
                'DB anlegen
                Cls_02_DB_Neu.DB_Create()
                Return
            Else
                ' Application.Exit asks the message loops to end and then returns, so control
                ' still reaches the end of this method.
                Application.Exit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the connection string for &lt;str_NM99&gt;\&lt;str_DBName&gt;.accdb through the ACE
    ''' 16.0 OLE DB provider and opens the shared connection, to which both mySelect and mySelect1
    ''' are bound. Load_INI must have set both values first. An open failure is shown and flagged
    ''' with int_Total_Error = 1 but not rethrown, so the flag is the only sign of it left for the
    ''' caller.
    ''' </summary>
    Public Shared Sub Open_DB()
        ' ConnectionString can only be set on a closed OleDbConnection, so an open connection is
        ' closed first; this lets the method run again for another database.
        If con.State = ConnectionState.Open Then con.Close()
        ' {0} takes the base path and the name is concatenated in, so str_NM99 = "D:\Ahnen\Stamm"
        ' with str_DBName = "Stamm" yields Data Source=D:\Ahnen\Stamm\Stamm.accdb.
        dbProv = String.Format("Provider=Microsoft.ACE.OLEDB.16.0; Data Source={0}\" + str_DBName + ".accdb; Jet OLEDB:Database Password=YOUR_DB_PASSWORD;", str_NM99)

        con.ConnectionString = dbProv
        mySelect.Connection = con
        mySelect1.Connection = con
        Try
            con.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Beim Öffnen der Datenbank ist ein Fehler aufgetreten.")
            int_Total_Error = 1
        End Try
        ' The status label shows the name even when opening failed.
        GalvaTor.Stat1_DB.Text = str_DBName
    End Sub

    ''' <summary>
    ''' Loads all parameter and lookup tables in a fixed order over the open connection. Tab_Para
    ''' must come before Tab_Felder because it sets int_Sprache, which Tab_Felder puts into its
    ''' query, and Tab_Orte runs after Tab_Felder, so int_AnzOrte ends up holding the place count.
    ''' ID_TabBeruf_Fuell and Tab_Beruf read the same table into arrays with different bases. The
    ''' two Cls_05_Strukturen calls run last.
    ''' </summary>
    Public Shared Sub Open_Para()
        Tab_Para()                  '01 00_Para
        ID_Tab_Fuell()              '02 t01_Persom (ID
        ID_TabBeruf_Fuell()          '02 a06_Beruf
        Tab_Datumsart()             '03 Datumsart
        Tab_Altersgrenzen()         '04 Alters-/Zeitbeziehungen
        Tab_Konfessionen()          '05 Konfessionen
        Tab_Felder()                   '05a Felder_Bezeichnung einlesen
        Tab_Orte()                  '06 Orte
        Tab_Namen()                 '07 Namen
        Tab_Vornamen()              '08 Vornamen
        Tab_Tod()                   '09 Todesursachen
        Tab_Beruf()                 '10 Beruf
        Tab_Quellen()               '11 Quellen
        Cls_05_Strukturen.DB_Struktur()         '13 DB_Struktur
        Cls_05_Strukturen.Tab_FeldBez()         '13 Relation / Tabellenverweise

    End Sub

    ''' <summary>
    ''' Reads every t01_ID into lng_ID in the order the provider returns rows (the query has no
    ''' ORDER BY), so the first and last IDs recorded are first and last in that order, not
    ''' necessarily the smallest and largest. The array is sized by a count taken just before, so
    ''' the read assumes the row count does not change in between.
    ''' </summary>
    Public Shared Sub ID_Tab_Fuell()

        Dim num As Integer = GetNumberOfRecords(con, "t01_Person")
        Dim Zeile01 As Integer = 0
        int_Ged_Anz = num ' Ges_Anzahl aller Personen
        ' ReDim with num gives indexes 0..num, one slot more than there are rows; the loop fills
        ' 0..num-1. With 3 persons, lng_ID(0..2) hold IDs, dbl_Max = 3 and dbl_Last_ID =
        ' lng_ID(2).
        ReDim lng_ID(num)

        GalvaTor.Stat1_Anzahl.Text = "Anzahl: " & num.ToString
        mySelect.Connection = con
        mySelect.CommandText = "select * from t01_Person"
        Dim myReader As OleDb.OleDbDataReader = mySelect.ExecuteReader

        Do While myReader.Read
            lng_ID(Zeile01) = CLng(myReader.Item("t01_ID"))
            ' Only set for the first row; on an empty table dbl_First_ID keeps its earlier value.
            If Zeile01 = 0 Then
                dbl_First_ID = lng_ID(Zeile01)
            End If
            Zeile01 += 1
        Loop
        myReader.Close()
        ' The number of rows read, not the highest ID.
        dbl_Max = Zeile01

        ' With no person row (a new database) there is no last ID.
        dbl_Last_ID = If(Zeile01 > 0, lng_ID(Zeile01 - 1), 0)
        int_Zeig_Pers = 0


    End Sub

    ' Tabellen vollständig Einlesen
    Public Shared Sub Tab_Para()
        ' Reads the a00_Typ = 1 rows and picks settings by a00_SubTyp: 2 gives int_Sprache and
        ' str_DokPfad, 5 int_Akt_ID, 6 int_Monitor, 7 the window position in int_Screen_x and
        ' int_Screen_y, 8 str_Pfad_Pic. Rows with other subtypes are read and ignored.
        ' Parameter_Save writes the values of 5 to 7 back by a00_ID.
        Dim int_AnztabEigABC As Integer = 0
        int_AnztabEigABC = GetNumberOfRecordsTyp(con, "a00_Para", " where a00_Typ = 1")
        ' Reset before reading, so without a subtype 5 or 7 row the ID and position come out as 0,
        ' while int_Sprache, int_Monitor and the paths keep any earlier value.
        int_Akt_ID = 0
        int_Screen_x = 0
        int_Screen_y = 0

        mySelect.Connection = con
        mySelect.CommandText = "select * from a00_Para where a00_Typ = 1"
        Dim myReader As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Do While myReader.Read
            int_SubTyp = CInt(myReader.Item("a00_SubTyp"))
            ' Runs before the column reads so a NULL column yields 0 or "" instead of the previous
            ' row's value.
            Norm_Help()
            myNull = IsDBNull(myReader.Item("a00_int1"))
            If myNull = False Then
                int_P1 = CInt(myReader.Item("a00_int1"))
            End If
            myNull = IsDBNull(myReader.Item("a00_int2"))
            If myNull = False Then
                int_P2 = CInt(myReader.Item("a00_int2"))
            End If
            myNull = IsDBNull(myReader.Item("a00_int3"))
            If myNull = False Then
                int_P3 = CInt(myReader.Item("a00_int3"))
            End If
            myNull = IsDBNull(myReader.Item("a00_tx1"))
            If myNull = False Then
                str_t1 = CStr(myReader.Item("a00_tx1"))
            End If
            myNull = IsDBNull(myReader.Item("a00_tx2"))
            If myNull = False Then
                str_t2 = CStr(myReader.Item("a00_tx2"))
            End If
            myNull = IsDBNull(myReader.Item("a00_tx3"))
            If myNull = False Then
                str_t3 = CStr(myReader.Item("a00_tx3"))
            End If
            ' Several rows with one subtype overwrite each other and the last one returned wins. A
            ' subtype 7 row with a00_int1 = 120 and a00_int2 = 40 gives int_Screen_x = 120 and
            ' int_Screen_y = 40.
            If int_SubTyp = 2 Then int_Sprache = int_P1
            If int_SubTyp = 2 Then str_DokPfad = str_t1
            If int_SubTyp = 5 Then int_Akt_ID = int_P1
            If int_SubTyp = 6 Then int_Monitor = int_P1
            If int_SubTyp = 7 Then
                int_Screen_x = int_P1
                int_Screen_y = int_P2
            End If
            If int_SubTyp = 8 Then str_Pfad_Pic = str_t1
        Loop
        myReader.Close()

    End Sub

    'Datumsart
    Public Shared Sub Tab_Datumsart()
        ' Loads the date kinds (a00_Typ = 5) into str_Para_DA (text) and int_Para_DA (a00_ID),
        ' indexed by a00_SubTyp rather than by row order, and lists them in eight date combo
        ' boxes. The subtypes are expected to run from 1 to the row count: with 3 rows the arrays
        ' span 0..3, a subtype above 3 raises IndexOutOfRangeException, and a missing subtype
        ' leaves a Nothing entry at that box position.
        int_AnzPara = GetNumberOfRecordsTyp(con, "a00_Para", " where a00_Typ = 5")
        int_High_Datum = int_AnzPara
        Dim i As Integer = 1
        ReDim str_Para_DA(int_AnzPara)
        str_Para_DA(0) = "" ' slot 0 reads as the blank first item of the boxes
        ReDim int_Para_DA(int_AnzPara)
        mySelect.Connection = con
        mySelect.CommandText = "Select * from a00_Para where a00_Typ = 5"
        Dim myReader01 As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Do While myReader01.Read
            int_ID = CInt(myReader01.Item("a00_ID"))
            i = CInt(myReader01.Item("a00_SubTyp"))
            Norm_Help()
            myNull = IsDBNull(myReader01.Item("a00_int1"))
            If myNull = False Then
                int_P1 = CInt(myReader01.Item("a00_int1"))
            End If
            myNull = IsDBNull(myReader01.Item("a00_int2"))
            If myNull = False Then
                int_P2 = CInt(myReader01.Item("a00_int2"))
            End If
            myNull = IsDBNull(myReader01.Item("a00_int3"))
            If myNull = False Then
                int_P3 = CInt(myReader01.Item("a00_int3"))
            End If
            myNull = IsDBNull(myReader01.Item("a00_tx1"))
            If myNull = False Then
                str_t1 = CStr(myReader01.Item("a00_tx1"))
            End If
            myNull = IsDBNull(myReader01.Item("a00_tx2"))
            If myNull = False Then
                str_t2 = CStr(myReader01.Item("a00_tx2"))
            End If
            myNull = IsDBNull(myReader01.Item("a00_tx3"))
            If myNull = False Then
                str_t3 = CStr(myReader01.Item("a00_tx3"))
            End If

            str_Para_DA(i) = str_t1
            int_Para_DA(i) = int_ID
            ' scA_Date receives the entries in reader order; this method does not clear it first.
            scA_Date.Add(str_Para_DA(i))
        Loop
        myReader01.Close()
        With GalvaTor
            .cbx_10_GDat.Items.Clear()
            .cbx_10_SDat.Items.Clear()
            .cbx_11_TDat_Art.Items.Clear()
            .cbx_11_FDat_Art.Items.Clear()
            .cbx_12_BDat_Art.Items.Clear()
            .cbx_13_EDat1_Art.Items.Clear()
            .cbx_13_EDat2_Art.Items.Clear()
            .cbx_13_EDat3_Art.Items.Clear()
            .cbx_10_GDat.Items.Add("")
            .cbx_10_SDat.Items.Add("")
            .cbx_11_TDat_Art.Items.Add("")
            .cbx_11_FDat_Art.Items.Add("")
            .cbx_12_BDat_Art.Items.Add("")
            .cbx_13_EDat1_Art.Items.Add("")
            .cbx_13_EDat2_Art.Items.Add("")
            .cbx_13_EDat3_Art.Items.Add("")
            ' The boxes are filled by index, not by reader order, so box item n shows
            ' str_Para_DA(n) and item 0 is blank; int_Para_DA at the selected index then gives the
            ' a00_ID of a choice. Example: subtypes 1..3 give the items "", DA(1), DA(2), DA(3).
            For i = 1 To int_AnzPara
                .cbx_10_GDat.Items.Add(str_Para_DA(i))
                .cbx_10_SDat.Items.Add(str_Para_DA(i))
                .cbx_11_TDat_Art.Items.Add(str_Para_DA(i))
                .cbx_11_FDat_Art.Items.Add(str_Para_DA(i))
                .cbx_12_BDat_Art.Items.Add(str_Para_DA(i))
                .cbx_13_EDat1_Art.Items.Add(str_Para_DA(i))
                .cbx_13_EDat2_Art.Items.Add(str_Para_DA(i))
                .cbx_13_EDat3_Art.Items.Add(str_Para_DA(i))
            Next
        End With
    End Sub

    ''' <summary>
    ''' Resets the six holders that the a00_Para reader loops fill column by column; the loops call
    ''' it at the start of each row because a NULL column skips its assignment.
    ''' </summary>
    Shared Sub Norm_Help()
        int_P1 = 0
        int_P2 = 0
        int_P3 = 0
        str_t1 = ""
        str_t2 = ""
        str_t3 = ""
    End Sub

    ''' <summary>
    ''' Reads the a00_Typ = 2 rows and copies a00_int1 as minimum and a00_int2 as maximum into the
    ''' pair chosen by a00_SubTyp: 1 Vater, 2 Mutter, 3 Ehe, 4 Pate, 5 Zeuge. A row with subtype 1,
    ''' a00_int1 = 16 and a00_int2 = 70 sets int_Delta_Vater_Min = 16 and int_Delta_Vater_Max = 70.
    ''' A pair without a row keeps its earlier value; a NULL bound becomes 0 through Norm_Help.
    ''' </summary>
    Public Shared Sub Tab_Altersgrenzen()

        mySelect.Connection = con
        mySelect.CommandText = "Select * from a00_Para where a00_Typ = 2"
        Dim myReader04 As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Do While myReader04.Read
            int_SubTyp = CInt(myReader04.Item("a00_SubTyp"))
            Norm_Help()
            myNull = IsDBNull(myReader04.Item("a00_int1"))
            If myNull = False Then
                int_P1 = CInt(myReader04.Item("a00_int1"))
            End If
            myNull = IsDBNull(myReader04.Item("a00_int2"))
            If myNull = False Then
                int_P2 = CInt(myReader04.Item("a00_int2"))
            End If
            myNull = IsDBNull(myReader04.Item("a00_int3"))
            If myNull = False Then
                int_P3 = CInt(myReader04.Item("a00_int3"))
            End If
            myNull = IsDBNull(myReader04.Item("a00_tx1"))
            If myNull = False Then
                str_t1 = CStr(myReader04.Item("a00_tx1"))
            End If
            myNull = IsDBNull(myReader04.Item("a00_tx2"))
            If myNull = False Then
                str_t2 = CStr(myReader04.Item("a00_tx2"))
            End If
            myNull = IsDBNull(myReader04.Item("a00_tx3"))
            If myNull = False Then
                str_t3 = CStr(myReader04.Item("a00_tx3"))
            End If
            If int_SubTyp = 1 Then
                int_Delta_Vater_Min = int_P1
                int_Delta_Vater_Max = int_P2
            End If
            If int_SubTyp = 2 Then
                int_Delta_Mutter_Min = int_P1
                int_Delta_Mutter_Max = int_P2
            End If
            If int_SubTyp = 3 Then
                int_Delta_Ehe_Min = int_P1
                int_Delta_Ehe_Max = int_P2
            End If
            If int_SubTyp = 4 Then
                int_Delta_Pate_Min = int_P1
                int_Delta_Pate_Max = int_P2
            End If
            If int_SubTyp = 5 Then
                int_Delta_Zeuge_Min = int_P1
                int_Delta_Zeuge_Max = int_P2
            End If
        Loop
        myReader04.Close()

    End Sub

    ''' <summary>
    ''' Loads a07_Namen into 1-based arrays in reader order: the text, the position itself in
    ''' int_Para_Nam1_Nr, and the columns a07_Anz0..a07_Anz3 in int_Anz_Name(i, 0..3). Slot 0 stays
    ''' empty. These columns are converted without a NULL check, so a NULL in any of them raises an
    ''' InvalidCastException and ends the load.
    ''' </summary>
    Public Shared Sub Tab_Namen()
        int_AnzNam1 = GetNumberOfRecords(con, "a07_Namen")
        Dim i As Integer = 0
        ReDim str_Para_Nam1_Text(int_AnzNam1)
        ReDim int_Para_Nam1_Nr(int_AnzNam1)
        ' The second dimension 0..3 holds the four count columns.
        ReDim int_Anz_Name(int_AnzNam1, 3)

        mySelect.Connection = con
        mySelect.CommandText = "Select * from a07_Namen"

        Dim myReader As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Do While myReader.Read
            ' Incremented before storing, so the first row lands at index 1 and with N rows the
            ' last lands at N, the upper bound given to ReDim.
            i += 1
            str_Para_Nam1_Text(i) = CStr(myReader.Item("a07_Text"))
            int_Para_Nam1_Nr(i) = i
            int_Anz_Name(i, 0) = CInt(myReader.Item("a07_Anz0"))
            int_Anz_Name(i, 1) = CInt(myReader.Item("a07_Anz1"))
            int_Anz_Name(i, 2) = CInt(myReader.Item("a07_Anz2"))
            int_Anz_Name(i, 3) = CInt(myReader.Item("a07_Anz3"))
        Loop
        myReader.Close()

    End Sub

    ''' <summary>
    ''' Same 1-based layout as Tab_Namen for a09_Vornamen. A NULL a09_Anzahl leaves the count at 0
    ''' from the ReDim; a09_Text has no NULL check.
    ''' </summary>
    Public Shared Sub Tab_Vornamen()

        int_AnzNam2 = GetNumberOfRecords(con, "a09_Vornamen")
        Dim Zeile01 As Integer = 0
        ReDim str_Para_Nam2_Text(int_AnzNam2)
        ReDim int_Para_Nam2_Nr(int_AnzNam2)
        ReDim int_Para_Vorname_Anz(int_AnzNam2)

        mySelect.Connection = con
        mySelect.CommandText = "Select * from a09_Vornamen"
        Dim myReader As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Do While myReader.Read
            Zeile01 += 1
            str_Para_Nam2_Text(Zeile01) = CStr(myReader.Item("a09_Text"))
            myNull = IsDBNull(myReader.Item("a09_Anzahl"))
            If myNull = False Then int_Para_Vorname_Anz(Zeile01) = CInt(myReader.Item("a09_Anzahl"))
            int_Para_Nam2_Nr(Zeile01) = Zeile01
        Loop
        myReader.Close()
    End Sub

    ''' <summary>
    ''' Reads the a00_Typ = 3 rows into arrays indexed by a00_SubTyp: a00_tx1 into
    ''' str_Para_Konf_Bez, a00_tx2 into str_Para_Konf_Text and a00_ID into int_Para_Konf. A subtype
    ''' above the row count is out of range. cbx_11_Konf is cleared and then gets the entries in
    ''' reader order without a blank first item, so its item index is the row position, which
    ''' matches a subtype only when rows come back sorted by subtype starting at 0.
    ''' </summary>
    Public Shared Sub Tab_Konfessionen()
        Dim i As Integer
        int_AnzKonf = GetNumberOfRecordsTyp(con, "a00_Para", " where a00_Typ = 3")
        int_High_Konf = int_AnzKonf
        ReDim str_Para_Konf_Bez(int_AnzKonf) '5 - 0,1,2,3,4
        ReDim str_Para_Konf_Text(int_AnzKonf)
        ReDim int_Para_Konf(int_AnzKonf)
        GalvaTor.cbx_11_Konf.Items.Clear()
        mySelect.Connection = con
        mySelect.CommandText = "Select * from a00_Para where a00_Typ = 3"
        Dim myReader07 As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Do While myReader07.Read
            int_ID = CInt(myReader07.Item("a00_ID"))
            i = CInt(myReader07.Item("a00_SubTyp"))
            Norm_Help()
            myNull = IsDBNull(myReader07.Item("a00_int1"))
            If myNull = False Then
                int_P1 = CInt(myReader07.Item("a00_int1"))
            End If
            myNull = IsDBNull(myReader07.Item("a00_int2"))
            If myNull = False Then
                int_P2 = CInt(myReader07.Item("a00_int2"))
            End If
            myNull = IsDBNull(myReader07.Item("a00_int3"))
            If myNull = False Then
                int_P3 = CInt(myReader07.Item("a00_int3"))
            End If
            myNull = IsDBNull(myReader07.Item("a00_tx1"))
            If myNull = False Then
                str_t1 = CStr(myReader07.Item("a00_tx1"))
            End If
            myNull = IsDBNull(myReader07.Item("a00_tx2"))
            If myNull = False Then
                str_t2 = CStr(myReader07.Item("a00_tx2"))
            End If
            myNull = IsDBNull(myReader07.Item("a00_tx3"))
            If myNull = False Then
                str_t3 = CStr(myReader07.Item("a00_tx3"))
            End If

            'Konfession
            str_Para_Konf_Bez(i) = str_t1
            str_Para_Konf_Text(i) = str_t2
            int_Para_Konf(i) = int_ID
            GalvaTor.cbx_11_Konf.Items.Add(str_Para_Konf_Bez(i))

        Loop
        myReader07.Close()
    End Sub

    ''' <summary>
    ''' Loads the a04_Typ = 1 places into arrays indexed by a04_lfd, not by reader order: the
    ''' a04_ID, the three name parts and the eight counters. Each a04_lfd must lie in 0..count,
    ''' where count is the number of a04_Typ = 1 rows; with 4 rows, lfd values 1 to 4 fit and 5
    ''' raises IndexOutOfRangeException.
    ''' </summary>
    Public Shared Sub Tab_Orte()
        ' Tab_Felder also assigns int_AnzOrte; Open_Para runs this method afterwards, so after
        ' Open_Para the variable holds this place count.
        int_AnzOrte = GetNumberOfRecordsTyp(con, "a04_Orte", " where a04_Typ = 1")
        ReDim str_Para_Ort1_Bez(int_AnzOrte)
        ReDim str_Para_Ort2_Bez(int_AnzOrte)
        ReDim str_Para_Ort3_Bez(int_AnzOrte)
        ReDim str_Para_Ort_Anz0(int_AnzOrte)
        ReDim str_Para_Ort_Anz1(int_AnzOrte)
        ReDim str_Para_Ort_Anz2(int_AnzOrte)
        ReDim str_Para_Ort_Anz3(int_AnzOrte)
        ReDim str_Para_Ort_Anz4(int_AnzOrte)
        ReDim str_Para_Ort_Anz5(int_AnzOrte)
        ReDim str_Para_Ort_Anz6(int_AnzOrte)
        ReDim str_Para_Ort_Anz7(int_AnzOrte)
        ReDim int_Para_Ort_Nr(int_AnzOrte)

        mySelect.Connection = con
        mySelect.CommandText = "Select * from a04_Orte where a04_Typ = 1"
        Dim Akt_lfd As Integer

        Dim myReader05 As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Do While myReader05.Read
            Akt_lfd = CInt(myReader05.Item("a04_lfd"))
            int_Para_Ort_Nr(Akt_lfd) = CInt(myReader05.Item("a04_ID"))
            myNull = IsDBNull(myReader05.Item("a04_Ort1"))
            If myNull = False Then str_Para_Ort1_Bez(Akt_lfd) = CStr(myReader05.Item("a04_Ort1"))
            ' Adds whatever the slot holds, which is Nothing when a04_Ort1 is NULL and no earlier
            ' row with the same a04_lfd filled it.
            scA_Orte.Add(str_Para_Ort1_Bez(Akt_lfd))
            myNull = IsDBNull(myReader05.Item("a04_Ort2"))
            If myNull = False Then str_Para_Ort2_Bez(Akt_lfd) = CStr(myReader05.Item("a04_Ort2"))
            myNull = IsDBNull(myReader05.Item("a04_Ort3"))
            If myNull = False Then str_Para_Ort3_Bez(Akt_lfd) = CStr(myReader05.Item("a04_Ort3"))
            myNull = IsDBNull(myReader05.Item("a04_Anz0"))
            ' The counters are stored as text through ToString, in the value's default string
            ' form.
            If myNull = False Then str_Para_Ort_Anz0(Akt_lfd) = myReader05.Item("a04_Anz0").ToString
            myNull = IsDBNull(myReader05.Item("a04_Anz1"))
            If myNull = False Then str_Para_Ort_Anz1(Akt_lfd) = myReader05.Item("a04_Anz1").ToString
            myNull = IsDBNull(myReader05.Item("a04_Anz2"))
            If myNull = False Then str_Para_Ort_Anz2(Akt_lfd) = myReader05.Item("a04_Anz2").ToString
            myNull = IsDBNull(myReader05.Item("a04_Anz3"))
            If myNull = False Then str_Para_Ort_Anz3(Akt_lfd) = myReader05.Item("a04_Anz3").ToString
            myNull = IsDBNull(myReader05.Item("a04_Anz4"))
            If myNull = False Then str_Para_Ort_Anz4(Akt_lfd) = myReader05.Item("a04_Anz4").ToString
            myNull = IsDBNull(myReader05.Item("a04_Anz5"))
            If myNull = False Then str_Para_Ort_Anz5(Akt_lfd) = myReader05.Item("a04_Anz5").ToString
            myNull = IsDBNull(myReader05.Item("a04_Anz6"))
            If myNull = False Then str_Para_Ort_Anz6(Akt_lfd) = myReader05.Item("a04_Anz6").ToString
            myNull = IsDBNull(myReader05.Item("a04_Anz7"))
            If myNull = False Then str_Para_Ort_Anz7(Akt_lfd) = myReader05.Item("a04_Anz7").ToString
        Loop
        myReader05.Close()
    End Sub

    ''' <summary>
    ''' Same 1-based layout for a08_Tod, with each text also added to scA_Tod; a NULL a08_Anzahl
    ''' leaves the count at 0, while a NULL a08_Text raises an exception.
    ''' </summary>
    Public Shared Sub Tab_Tod()
        int_AnzTod = GetNumberOfRecords(con, "a08_Tod")
        Dim lfd As Integer = 0
        ReDim str_Para_Tod_Text(int_AnzTod)
        ReDim int_Para_Tod_Nr(int_AnzTod)
        ReDim int_Para_Tod_Anz(int_AnzTod)

        mySelect.Connection = con
        mySelect.CommandText = "Select * from a08_Tod"
        Dim myReader As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Do While myReader.Read
            lfd = lfd + 1
            str_Para_Tod_Text(lfd) = CStr(myReader.Item("a08_Text"))
            myNull = IsDBNull(myReader.Item("a08_Anzahl"))
            If myNull = False Then int_Para_Tod_Anz(lfd) = CInt(myReader.Item("a08_Anzahl"))
            int_Para_Tod_Nr(lfd) = lfd
            scA_Tod.Add(str_Para_Tod_Text(lfd))
        Loop
        myReader.Close()
    End Sub

    ''' <summary>
    ''' Loads the a06_Beruf texts 1-based into str_Para_Beruf_Text and scA_Beruf. ID_TabBeruf_Fuell
    ''' reads the same table 0-based with IDs, so text n here is entry n-1 there as long as both
    ''' reads return rows in the same order; neither query sorts.
    ''' </summary>
    Public Shared Sub Tab_Beruf()
        int_AnzBeruf = GetNumberOfRecords(con, "a06_Beruf")
        Dim Zeile01 As Integer = 0
        ReDim str_Para_Beruf_Text(int_AnzBeruf)
        mySelect.Connection = con
        mySelect.CommandText = "Select * from a06_Beruf"
        Dim myReader08 As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Do While myReader08.Read
            Zeile01 = Zeile01 + 1
            str_Para_Beruf_Text(Zeile01) = CStr(myReader08.Item("a06_Beruf"))
            scA_Beruf.Add(str_Para_Beruf_Text(Zeile01))
        Loop
        myReader08.Close()
    End Sub

    ''' <summary>
    ''' Fills the three source lists that QuellenText reads (str_Q1K, str_Q2, str_Q3), so it has to
    ''' run before any call that builds a source text.
    ''' </summary>
    Public Shared Sub Tab_Quellen()
        ' Einlesen der Quellen => aus Access NM99 in str_Q1[x] str_Q2[x] str_Q3[x]
        Fuellen_Quellen_Q1()
        Fuellen_Quellen_Q2()
        Fuellen_Quellen_Q3()
    End Sub

    ''' <summary>
    ''' Sizes the arrays by the highest t31_ID rather than the row count, because each row is stored
    ''' at the index equal to its own ID. Example: IDs 1, 2 and 5 give MAX 5 and arrays 0..5 with
    ''' slots 0, 3 and 4 left empty, while cbx_t31_Bez gets three items in reader order, so a box
    ''' index is not an ID.
    ''' </summary>
    Public Shared Sub Fuellen_Quellen_Q1()
        ' On an empty table MAX returns NULL, the conversion in DB_Tab_High fails and dbl_Max_ID
        ' is set to 0, leaving only slot 0.
        DB_Tab_High("t31_ID", "t31_Q1")   ' Quellen      t31_Q1
        int_AnzQ1 = CInt(dbl_Max_ID)
        ReDim str_Q1(int_AnzQ1)  ' Event
        ReDim str_Q1K(int_AnzQ1)  ' Kurzbezeichnung - für Memo5 - Ersatz von Event
        ReDim int_Q1_Pos(int_AnzQ1)
        mySelect.Connection = con
        mySelect.CommandText = "Select * from t31_Q1"
        Dim myReader10 As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Dim Akt_lfd As Integer
        Do While myReader10.Read
            ' Val reads the number at the start of the ID's text form and CInt makes it the slot
            ' index.
            Akt_lfd = CInt(Val(myReader10.Item("t31_ID")))
            str_Q1(Akt_lfd) = CStr(myReader10.Item("t31_Bezeichnung"))
            str_Q1K(Akt_lfd) = CStr(myReader10.Item("t31_Kurz"))
            int_Q1_Pos(Akt_lfd) = Akt_lfd
            GalvaTor_Quelle.cbx_t31_Bez.Items.Add(str_Q1(Akt_lfd))
        Loop
        myReader10.Close()
    End Sub

    ''' <summary>
    ''' Same ID-indexed layout for t32_Q2, storing t32_Ort and t32_Typ. mySelect.Connection is not
    ''' set here; it relies on DB_Tab_High having set it just before.
    ''' </summary>
    Public Shared Sub Fuellen_Quellen_Q2()
        DB_Tab_High("t32_ID", "t32_Q2")   ' Quellen
        int_AnzQ2 = CInt(dbl_Max_ID)
        ReDim str_Q2(int_AnzQ2)  ' Ort
        ReDim int_Q2_Typ(int_AnzQ2)  ' Typ
        ReDim int_Q2_Pos(int_AnzQ2)  ' Pos im Array
        mySelect.CommandText = "Select * from t32_Q2"
        Dim myReader11 As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Dim Akt_lfd As Integer
        Do While myReader11.Read
            Akt_lfd = CInt(Val(myReader11.Item("t32_ID")))
            str_Q2(Akt_lfd) = CStr(myReader11.Item("t32_Ort"))
            int_Q2_Typ(Akt_lfd) = CInt(myReader11.Item("t32_Typ"))
            int_Q2_Pos(Akt_lfd) = Akt_lfd
            GalvaTor_Quelle.cbx_t32_Ort.Items.Add(str_Q2(Akt_lfd))
        Loop
        myReader11.Close()
    End Sub

    ''' <summary>
    ''' Same ID-indexed layout for t33_Q3, storing t33_Detail and the t33_Ort key.
    ''' </summary>
    Public Shared Sub Fuellen_Quellen_Q3()
        DB_Tab_High("t33_ID", "t33_Q3")   ' Quellen
        int_AnzQ3 = CInt(dbl_Max_ID)
        ReDim str_Q3(int_AnzQ3)  ' Ort
        ReDim int_Q3_Pos(int_AnzQ3)  ' Pos im Array
        ReDim int_Q3_Ort(int_AnzQ3)
        mySelect.CommandText = "Select * from t33_Q3"
        Dim myReader12 As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Dim lfd As Integer
        Do While myReader12.Read
            lfd = CInt(Val(myReader12.Item("t33_ID")))
            str_Q3(lfd) = CStr(myReader12.Item("t33_Detail"))
            int_Q3_Pos(lfd) = lfd
            ' int_P1 is not reset per row, so a NULL t33_Ort stores the value int_P1 held from the
            ' previous row or from before the loop.
            myNull = IsDBNull(myReader12.Item("t33_Ort"))
            If myNull = False Then
                int_P1 = CInt(myReader12.Item("t33_Ort"))
            End If
            int_Q3_Ort(lfd) = int_P1


            GalvaTor_Quelle.cbx_t33_Detail.Items.Add(str_Q3(lfd))
        Loop
        myReader12.Close()
    End Sub

    ''' <summary>
    ''' Fills str_FeldBez, indexed by a00_int1 then a00_int2, with the a00_tx1 texts. Example: with
    ''' int_Sprache = 1, a row a00_int1 = 1, a00_int2 = 4, a00_tx1 = "Taufe" sets str_FeldBez(1, 4)
    ''' = "Taufe".
    ''' </summary>
    Public Shared Sub Tab_Felder()
        ' Every row with a00_int1 equal to int_Sprache is read, so the first index is always
        ' int_Sprache; it must be 0 to 8. Rows of other kinds (age limits, window position) can
        ' match as well; only an a00_int2 of 0 to 20 is kept. Tab_Para must run first to set
        ' int_Sprache.
        int_AnzOrte = GetNumberOfRecordsTyp(con, "a00_Para", " where a00_SubTyp = 2 and a00_int1 = " + int_Sprache.ToString)
        ' Fixed bounds 0..8 by 0..20; the ReDim discards earlier labels, so a label without a row
        ' is Nothing after each call.
        ReDim str_FeldBez(8, 20)
        mySelect.Connection = con
        mySelect.CommandText = "Select * from a00_Para where a00_int1 = " + int_Sprache.ToString
        Dim Akt_A1 As Integer
        Dim Akt_A2 As Integer
        Dim myReader13 As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Do While myReader13.Read
            Norm_Help()
            myNull = IsDBNull(myReader13.Item("a00_int1"))
            If myNull = False Then
                int_P1 = CInt(myReader13.Item("a00_int1"))
            End If
            myNull = IsDBNull(myReader13.Item("a00_int2"))
            If myNull = False Then
                int_P2 = CInt(myReader13.Item("a00_int2"))
            End If
            myNull = IsDBNull(myReader13.Item("a00_int3"))
            If myNull = False Then
                int_P3 = CInt(myReader13.Item("a00_int3"))
            End If
            myNull = IsDBNull(myReader13.Item("a00_tx1"))
            If myNull = False Then
                str_t1 = CStr(myReader13.Item("a00_tx1"))
            End If
            myNull = IsDBNull(myReader13.Item("a00_tx2"))
            If myNull = False Then
                str_t2 = CStr(myReader13.Item("a00_tx2"))
            End If
            myNull = IsDBNull(myReader13.Item("a00_tx3"))
            If myNull = False Then
                str_t3 = CStr(myReader13.Item("a00_tx3"))
            End If

            Akt_A1 = int_P1
            Akt_A2 = int_P2
            ' Both sides of And are evaluated; when two rows share the same pair of indexes, the
            ' one the reader returns last stays.
            If Akt_A2 >= 0 And Akt_A2 <= 20 Then str_FeldBez(Akt_A1, Akt_A2) = str_t1

        Loop
        myReader13.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the t13_Quelle display text of each row from its t13_Event, t13_Ort, t13_KB and
    ''' t13_Detail columns through QuellenText, first collecting ID and text of rows with a
    ''' non-empty result, then writing each text back with a parameterized update after the reader
    ''' is closed. The holders and keys are cleared per row because QuellenText only assigns some of
    ''' them when a key is above 0.
    ''' </summary>
    Public Shared Sub Quellen_Neu()
        ' analysiert, ob sich in Sigbox-Quellen etwas geändert hat => Aufruf erfolgt am Ende des Ladens der Personenstammdaten
        ' wird derzeit nicht benötigt - Es wird nur ein einziges Mal durchgeführt.

        Dim myReader5a As OleDb.OleDbDataReader
        Dim lfd As Integer
        Dim lfd2 As Integer = 0
        Dim lng_Anz As Integer = GetNumberOfRecords(con, "t13_Quelle")

        ' Dim with lng_Anz gives lng_Anz + 1 slots, one more than the row count, so every
        ' collected row fits.
        Dim dbl_ID(lng_Anz) As Double
        Dim str_b1(lng_Anz) As String
        GalvaTor.Cursor = Cursors.WaitCursor
        mySelect.CommandText = "select * from t13_Quelle"
        Try
            myReader5a = mySelect.ExecuteReader
            If myReader5a.HasRows Then
                Do While myReader5a.Read
                    str_QXNeu = ""
                    str_QX1 = ""
                    str_QX2 = ""
                    str_QX3 = ""
                    str_QX4 = ""
                    lfd = 0
                    int_t13_Event = 0
                    int_t13_Ort = 0
                    int_t13_Kb = 0
                    ' Val turns the ID into a Double; the update puts it back into the SQL text
                    ' with ToString.
                    dbl_t13_ID = Val(myReader5a.Item("t13_ID"))
                    myNull = IsDBNull(myReader5a.Item("t13_Event"))
                    If myNull = False Then int_t13_Event = CInt(Val(myReader5a.Item("t13_Event")))

                    myNull = IsDBNull(myReader5a.Item("t13_Ort"))
                    If myNull = False Then int_t13_Ort = CInt(Val(myReader5a.Item("t13_Ort")))
                    myNull = IsDBNull(myReader5a.Item("t13_KB"))
                    If myNull = False Then int_t13_Kb = CInt(Val(myReader5a.Item("t13_KB")))
                    myNull = IsDBNull(myReader5a.Item("t13_Detail"))
                    If myNull = False Then str_QX4 = CStr(myReader5a.Item("t13_Detail"))

                    QuellenText()
                    ' The > "" test is true for any non-empty text; since QuellenText trims, a row
                    ' whose parts are all empty is not rewritten.
                    If str_QXNeu > "" Then
                        dbl_ID(lfd2) = dbl_t13_ID
                        str_b1(lfd2) = str_QXNeu
                        lfd2 += 1
                    End If
                Loop
            End If
            myReader5a.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            ' The IsNot Nothing test covers a failure inside ExecuteReader, when no reader was
            ' assigned.
            If myReader5a IsNot Nothing Then myReader5a.Close()
        End Try


        For j As Integer = 0 To lfd2
            dbl_t13_ID = dbl_ID(j)
            str_QXNeu = str_b1(j)
            str_Tab = "t13_Quelle = ?"
            mySelect.CommandText = "update t13_Quelle set " & str_Tab & " where t13_ID = " & dbl_t13_ID.ToString
            mySelect.Parameters.Clear()
            ' If(..., "") hands over an empty string instead of Nothing, so the ? parameter always
            ' carries a value.
            mySelect.Parameters.AddWithValue("@Quelle", If(str_QXNeu, ""))
            DB_Execute()
            mySelect.Parameters.Clear()
        Next
        GalvaTor.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the t13_Quelle row t13_Tab_ID(int_QuellenTyp) into the p_ fields: event, place and KB
    ''' keys, detail, date and remark. A NULL column leaves its p_ field as it was before the call,
    ''' an ID without a row changes nothing, and errors are shown, not rethrown.
    ''' </summary>
    Public Shared Sub Quellen_Read()
        mySelect.CommandText = "select * from t13_Quelle where t13_ID = " & t13_Tab_ID(int_QuellenTyp)
        Dim myReader1 As OleDb.OleDbDataReader
        Try
            myReader1 = mySelect.ExecuteReader
            If myReader1.HasRows Then
                Do While myReader1.Read
                    myNull = IsDBNull(myReader1.Item("t13_Event"))
                    If myNull = False Then p_int_Event = CInt(Val(myReader1.Item("t13_Event")))
                    myNull = IsDBNull(myReader1.Item("t13_Ort"))
                    If myNull = False Then p_int_Ort = CInt(Val(myReader1.Item("t13_Ort")))
                    myNull = IsDBNull(myReader1.Item("t13_KB"))
                    If myNull = False Then p_int_KB = CInt(Val(myReader1.Item("t13_KB")))
                    myNull = IsDBNull(myReader1.Item("t13_Detail"))
                    If myNull = False Then p_str_Detail = CStr(myReader1.Item("t13_Detail"))
                    myNull = IsDBNull(myReader1.Item("t13_Datum"))
                    If myNull = False Then p_str_DatQ = CStr(myReader1.Item("t13_Datum"))
                    myNull = IsDBNull(myReader1.Item("t13_Bemerkung"))
                    If myNull = False Then p_str_Bem = CStr(myReader1.Item("t13_Bemerkung"))
                Loop
            End If
            myReader1.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            If myReader1 IsNot Nothing Then myReader1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Takes the selections int_Sel_t31, int_Sel_t32 and int_Sel_t33 as event, place and KB keys,
    ''' rebuilds the display text through QuellenText and rewrites the row
    ''' t13_Tab_ID(int_QuellenTyp). The three keys are written as quoted literals, the four texts
    ''' through ? parameters. GalvaTor_Quelle is closed at the end in every case, since DB_Execute
    ''' only reports errors.
    ''' </summary>
    Public Shared Sub Quellen_Update()
        int_t13_Event = int_Sel_t31
        int_t13_Ort = int_Sel_t32
        int_t13_Kb = int_Sel_t33

        QuellenText()
        ' Set before the write, so the shown text changes even when the update fails.
        p_str_Quelle(int_QuellenTyp) = str_QXNeu
        str_Tab = "t13_Event = '" & int_t13_Event.ToString & "', "
        str_Tab = str_Tab & "t13_Ort = '" & int_t13_Ort.ToString & "', "
        str_Tab = str_Tab & "t13_KB = '" & int_t13_Kb.ToString & "', "
        ' The ? placeholders are bound by position; the AddWithValue calls below follow the order
        ' Detail, Quelle, Datum, Bemerkung, as in Quellen_Insert.
        str_Tab = str_Tab & "t13_Detail = ?, "
        str_Tab = str_Tab & "t13_Quelle = ?, "
        str_Tab = str_Tab & "t13_Datum = ?, "
        str_Tab = str_Tab & "t13_Bemerkung = ?"
        mySelect.CommandText = "update t13_Quelle set " & str_Tab & " where t13_ID = " & t13_Tab_ID(int_QuellenTyp).ToString
        mySelect.Parameters.Clear()
        mySelect.Parameters.AddWithValue("@Detail", If(str_QX4, ""))
        mySelect.Parameters.AddWithValue("@Quelle", If(str_QXNeu, ""))
        ' The date goes in as typed in tx_3x_Datum, without parsing.
        mySelect.Parameters.AddWithValue("@Datum", GalvaTor_Quelle.tx_3x_Datum.Text)
        mySelect.Parameters.AddWithValue("@Bemerkung", If(str_Q_Bemerk, ""))
        DB_Execute()
        mySelect.Parameters.Clear()
        GalvaTor_Quelle.Close()

    End Sub

    ''' <summary>
    ''' Inserts a new t13_Quelle row with ID MAX(t13_ID) + 1 and records the new ID, text and flag
    ''' for int_QuellenTyp so later updates and deletes find it. The column list in str_DBS_t13 has
    ''' to name eleven columns in the order of the values built here: new ID, p_int_ID, subtype,
    ''' int_QuellenTyp, the event, place and KB keys, then Detail, Quelle, Datum and Bemerkung as ?
    ''' parameters bound by position.
    ''' </summary>
    Public Shared Sub Quellen_Insert()
        int_t13_Event = int_Sel_t31
        int_t13_Ort = int_Sel_t32
        int_t13_Kb = int_Sel_t33
        QuellenText()
        DB_Tab_High("t13_ID", "t13_Quelle")
        ' Existing IDs up to 7 give the new ID 8; an empty table gives 0 + 1 = 1.
        dbl_Max_ID = dbl_Max_ID + 1
        Dim int_SubTyp As Integer = 1
        ' This local int_SubTyp hides the shared one inside this method: 2 when int_Info01 is 13,
        ' otherwise 1.
        If int_Info01 = 13 Then int_SubTyp = 2
        str_DBD_t13 = " values ('" & dbl_Max_ID.ToString & "',"

        str_DBD_t13 = str_DBD_t13 & "'" & p_int_ID.ToString & "',"
        str_DBD_t13 = str_DBD_t13 & "'" & int_SubTyp.ToString & "',"
        str_DBD_t13 = str_DBD_t13 & "'" & int_QuellenTyp.ToString & "',"
        str_DBD_t13 = str_DBD_t13 & "'" & int_t13_Event.ToString & "',"
        str_DBD_t13 = str_DBD_t13 & "'" & int_t13_Ort.ToString & "',"
        str_DBD_t13 = str_DBD_t13 & "'" & int_t13_Kb.ToString & "',"
        str_DBD_t13 = str_DBD_t13 & "?,"
        str_DBD_t13 = str_DBD_t13 & "?,"
        str_DBD_t13 = str_DBD_t13 & "?," 'Quelle-Datum
        str_DBD_t13 = str_DBD_t13 & "?)" ' Bemerkung muss leer sein
        str_Tab = str_DBS_t13 & str_DBD_t13
        mySelect.CommandText = "insert into t13_Quelle " & str_Tab
        mySelect.Parameters.Clear()
        mySelect.Parameters.AddWithValue("@Detail", If(str_QX4, ""))
        mySelect.Parameters.AddWithValue("@Quelle", If(str_QXNeu, ""))
        mySelect.Parameters.AddWithValue("@Datum", GalvaTor_Quelle.tx_3x_Datum.Text)
        mySelect.Parameters.AddWithValue("@Bemerkung", If(str_Q_Bemerk, ""))
        ' The per-kind state is set before DB_Execute, so it already points at the new ID even if
        ' the insert fails.
        int_Event_OK(int_QuellenTyp) = 1
        t13_Tab_ID(int_QuellenTyp) = dbl_Max_ID
        p_str_Quelle(int_QuellenTyp) = str_QXNeu

        DB_Execute()
        mySelect.Parameters.Clear()
        GalvaTor_Quelle.Close()

    End Sub

    ''' <summary>
    ''' Asks for confirmation with No as default button; on No the source window closes and the
    ''' table is not touched. On Yes it deletes row t13_Tab_ID(int_QuellenTyp) and clears the flag
    ''' and text for that kind, while t13_Tab_ID keeps the deleted ID.
    ''' </summary>
    Public Shared Sub Quellen_Delete()

        response = MessageBox.Show("Sollen die Quellendaten wirklich gelöscht werden ?", "Sicherheitsabfrage", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        ' DialogResult.No and MsgBoxResult.No both have the value 7, so this comparison works.
        If response = MsgBoxResult.No Then
            GalvaTor_Quelle.Close()
            Return
        End If

        ' Access SQL accepts the form "delete * from".
        mySelect.CommandText = "delete * from t13_Quelle where t13_ID = " & t13_Tab_ID(int_QuellenTyp).ToString
        DB_Execute()
        int_Event_OK(int_QuellenTyp) = 0
        p_str_Quelle(int_QuellenTyp) = ""
        GalvaTor_Quelle.Close()
    End Sub

    ''' <summary>
    ''' Builds str_QXNeu from int_t13_Event, int_t13_Kb, int_t13_Ort and the free text str_QX4: the
    ''' event's short name, optionally the KB detail name, then "/" and str_QX4 for event 1 or a
    ''' space otherwise, then "; " and the place. A key of 0 leaves its part as it was before the
    ''' call. Example: event 1 with short name "Taufe", Kb 0, place 3 = "Stadt", str_QX4 = "12"
    ''' gives "Taufe ?/12; Stadt". Each key above 0 must lie within the lists Tab_Quellen filled.
    ''' </summary>
    Public Shared Sub QuellenText()
        ' für cbx-memo5
        If int_t13_Event > 0 Then str_QX1 = str_Q1K(int_t13_Event)
        If int_t13_Kb > 0 Then
            str_QX3 = str_Q3(int_t13_Kb)
        Else
            ' With no KB key, event 1 shows "?" in place of the detail name.
            If int_t13_Event = 1 Then str_QX3 = "?"
        End If
        If int_t13_Ort > 0 Then
            str_QX2 = str_Q2(int_t13_Ort)
        End If
        If str_QX3 > "" Then str_QX1 = str_QX1 & " " & str_QX3
        str_QXNeu = str_QX1
        If int_t13_Event = 1 Then
            str_QXNeu = str_QXNeu & "/" & str_QX4
        Else
            str_QXNeu = str_QXNeu & " " & str_QX4
        End If
        If str_QX2 > "" Then str_QXNeu = str_QXNeu & "; " & str_QX2
        ' Trim drops the leading space left when the event part is empty: " 12" becomes "12".
        str_QXNeu = Trim(str_QXNeu)
    End Sub

    ''' <summary>
    ''' Loads a06_Beruf IDs and texts 0-based into tab_Beruf_ID and tab_Beruf_Bez; dbl_Beruf_Max is
    ''' the row count, so the filled indexes are 0..dbl_Beruf_Max-1 and the last slot of each array
    ''' stays empty.
    ''' </summary>
    Public Shared Sub ID_TabBeruf_Fuell()
        ' TabBeruf

        Dim AktNummer As Integer = GetNumberOfRecords(con, "a06_Beruf")
        Dim Zeile01 As Integer = 0
        ReDim tab_Beruf_ID(AktNummer)
        ReDim tab_Beruf_Bez(AktNummer)
        mySelect.Connection = con
        mySelect.CommandText = "Select * from a06_Beruf"
        Dim myReader2 As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Do While myReader2.Read
            tab_Beruf_ID(Zeile01) = CDbl(myReader2.Item("a06_ID"))
            tab_Beruf_Bez(Zeile01) = CStr(myReader2.Item("a06_Beruf"))
            Zeile01 = Zeile01 + 1
        Loop
        myReader2.Close()
        dbl_Beruf_Max = Zeile01

    End Sub

    ''' <summary>
    ''' Returns count(*) for the named table on the given open connection, with the name joined into
    ''' the SQL text. count(*) always yields one row, so ExecuteScalar returns a value and the 0
    ''' branch only guards against Nothing.
    ''' </summary>
    Public Shared Function GetNumberOfRecords(ByVal cnn As OleDb.OleDbConnection, ByVal _
  TableName As String) As Integer

        Dim cmd As New OleDb.OleDbCommand("Select count(*) from " & _
          TableName, cnn)
        Dim count As Object = cmd.ExecuteScalar()
        If (Not count Is Nothing) Then
            Return CInt(count)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Appends the clause to the table name as is, so it must start with a space or be empty: "
    ''' where a00_Typ = 1" gives "Select count(*) from a00_Para where a00_Typ = 1".
    ''' </summary>
    Public Shared Function GetNumberOfRecordsTyp(ByVal cnn As OleDb.OleDbConnection, ByVal _
  TableName As String, ByVal [Where] As String) As Integer

        Dim cmd As New OleDb.OleDbCommand("Select count(*) from " & _
          TableName & [Where], cnn)
        Dim count As Object = cmd.ExecuteScalar()
        If (Not count Is Nothing) Then
            Return CInt(count)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Stores MAX(str_ID) of table str_TX in dbl_Max_ID and leaves mySelect bound to con, which the
    ''' Fuellen_Quellen methods rely on. On an empty table MAX returns NULL, CDbl throws and the
    ''' Catch sets 0; any other error, such as a wrong column name, also ends as 0 without a
    ''' message.
    ''' </summary>
    Public Shared Sub DB_Tab_High(str_ID As String, str_TX As String)
        mySelect.Connection = con
        mySelect.CommandText = "Select MAX(" & str_ID & ") from " & str_TX
        myAdapter.SelectCommand = mySelect
        Try
            dbl_Max_ID = CDbl(mySelect.ExecuteScalar)
        Catch ex As Exception
            dbl_Max_ID = 0
        End Try
    End Sub

    ''' <summary>
    ''' Gets the highest t99_LFD among t99_Aufgabe rows whose t99_FK_t01 equals dbl_Max_ID, so
    ''' dbl_Max_ID has to hold that key before the call; no matching rows or any error give
    ''' int_Max_LFD = 0.
    ''' </summary>
    Public Shared Sub DB_T99_LFD_High()

        mySelect.Connection = con
        mySelect.CommandText = "Select MAX(t99_LFD) from t99_Aufgabe where t99_FK_t01 = " & dbl_Max_ID.ToString
        myAdapter.SelectCommand = mySelect
        Try
            int_Max_LFD = CInt(mySelect.ExecuteScalar)
        Catch ex As Exception
            int_Max_LFD = 0
        End Try
    End Sub

    ''' <summary>
    ''' Applies the SQL filter str_Where to t01_Person: puts the hit count in the search window
    ''' title, replaces the contents of t91_Person with the hits, loads the display columns into the
    ''' x_ arrays and hands them to DB_Tab_First through DB_Tab_All. str_Where must be empty or
    ''' start with a space, because GetNumberOfRecordsTyp appends it directly to the table name.
    ''' </summary>
    Public Shared Sub DB_Sel_All()
        Dim str_Gtt As String = ""
        Dim str_Gmm As String = ""
        Dim str_Gjj As String = ""
        GalvaTor_Search.dgv_91_Tab.Rows.Clear()
        ' Aktuelle (selektire) Anzahl
        mySelect.Connection = con
        mySelect.CommandText = "select count(*) from t01_Person " & str_Where
        int_Anz = Cls_02_DB.GetNumberOfRecordsTyp(con, "t01_Person", str_Where)
        str_Sel_Anz = " / Selektiert: " & int_Anz.ToString
        GalvaTor_Search.Text = CStr(str_Search_Header + str_Sel_Anz)
        ' t91_Person holds the selection for GalvaTor_Sort.
        mySelect.CommandText = "delete * from t91_Person"
        DB_Execute()
        ' The column list str_DBS_t01 is used twice: with its parentheses removed it becomes the
        ' select list, so both sides name the same columns in the same order. It needs spaces
        ' around the parentheses: " (t01_ID, t01_Name) " yields "insert into t91_Person (t01_ID,
        ' t01_Name) select t01_ID, t01_Name from t01_Person ...".
        mySelect.CommandText = "insert into t91_Person" & str_DBS_t01 & "select" & Replace(Replace(str_DBS_t01, "(", ""), ")", "") & "from t01_Person " & str_Where
        DB_Execute()

        ' With no hits this sets int_Total_Error = 1 and returns before any array is resized; the
        ' grid stays empty.
        If int_Anz = 0 Then
            MsgBox("Keine Treffer!")
            int_Total_Error = 1
            int_Merk_First = 0
            Return
        End If
        ' int_Anz + 1 slots, indexes 0..int_Anz; the reader fills 0..int_Anz-1 in reader order.
        ReDim temp_ID(int_Anz)
        ReDim x_int_ID(int_Anz)
        ReDim x_str_Name(int_Anz)
        ReDim x_str_GName(int_Anz)
        ReDim x_str_VName(int_Anz)
        ReDim x_str_GDat(int_Anz)
        ReDim x_str_SDat(int_Anz)
        ReDim x_str_GOrt(int_Anz)
        ReDim x_str_SOrt(int_Anz)
        ReDim x_str_GSort(int_Anz)
        ReDim x_str_SSort(int_Anz)
        Dim Zeile01 As Integer
        mySelect.CommandText = "select * from t01_Person " & If(str_Where, "")
        Dim myReader As OleDb.OleDbDataReader = mySelect.ExecuteReader
        Zeile01 = 0
        Do While myReader.Read
            myNull = IsDBNull(myReader.Item("t01_Id"))
            ' A NULL column leaves the slot as ReDim set it, 0 for the ID and Nothing for text.
            If myNull = False Then x_int_ID(Zeile01) = CInt(myReader.Item("t01_Id"))
            myNull = IsDBNull(myReader.Item("t01_Name"))
            If myNull = False Then x_str_Name(Zeile01) = CStr(myReader.Item("t01_Name"))
            myNull = IsDBNull(myReader.Item("t01_GebName"))
            If myNull = False Then x_str_GName(Zeile01) = CStr(myReader.Item("t01_GebName"))
            myNull = IsDBNull(myReader.Item("t01_Vorname"))
            If myNull = False Then x_str_VName(Zeile01) = CStr(myReader.Item("t01_Vorname"))

            str_Gtt = "" : str_Gmm = "" : str_Gjj = ""
            myNull = IsDBNull(myReader.Item("t01_GDat_TT"))
            If myNull = False Then str_Gtt = CStr(myReader.Item("t01_GDat_TT"))

            myNull = IsDBNull(myReader.Item("t01_GDat_MM"))
            If myNull = False Then str_Gmm = CStr(myReader.Item("t01_GDat_MM"))

            myNull = IsDBNull(myReader.Item("t01_GDat_JJ"))
            If myNull = False Then str_Gjj = CStr(myReader.Item("t01_GDat_JJ"))

            ' str_Gtt, str_Gmm and str_Gjj are cleared before each date, so a NULL part stays
            ' empty: an all-NULL date shows "..".
            x_str_GDat(Zeile01) = str_Gtt & "." & str_Gmm & "." & str_Gjj

            myNull = IsDBNull(myReader.Item("t01_GOrt"))
            If myNull = False Then x_str_GOrt(Zeile01) = CStr(myReader.Item("t01_GOrt"))

            str_Gtt = "" : str_Gmm = "" : str_Gjj = ""
            myNull = IsDBNull(myReader.Item("t01_SDat_TT"))
            If myNull = False Then str_Gtt = CStr(myReader.Item("t01_SDat_TT"))

            myNull = IsDBNull(myReader.Item("t01_SDat_MM"))
            If myNull = False Then str_Gmm = CStr(myReader.Item("t01_SDat_MM"))

            myNull = IsDBNull(myReader.Item("t01_SDat_JJ"))
            If myNull = False Then str_Gjj = CStr(myReader.Item("t01_SDat_JJ"))

            x_str_SDat(Zeile01) = str_Gtt & "." & str_Gmm & "." & str_Gjj

            myNull = IsDBNull(myReader.Item("t01_SOrt"))
            If myNull = False Then x_str_SOrt(Zeile01) = CStr(myReader.Item("t01_SOrt"))

            myNull = IsDBNull(myReader.Item("t01_GDat_Sort"))
            If myNull = False Then x_str_GSort(Zeile01) = CStr(myReader.Item("t01_GDat_Sort"))
            myNull = IsDBNull(myReader.Item("t01_SDat_Sort"))
            If myNull = False Then x_str_SSort(Zeile01) = CStr(myReader.Item("t01_SDat_Sort"))

            Zeile01 = Zeile01 + 1
        Loop
        ' The last filled index: 3 hits give 2 and no rows give -1, so the loop in DB_Tab_First
        ' then runs zero times.
        dbl_Tmp = Zeile01 - 1
        myReader.Close()
        ' Zero tells DB_Tab_All that the grid still has to be filled for this selection.
        int_Merk_First = 0
        DB_Tab_All()
    End Sub

    ''' <summary>
    ''' Fills the grid only while int_Merk_First is 0; DB_Tab_First sets it to 1, so a second call
    ''' for the same selection does not add the rows again. Then sets int_Merk_Tab = 1.
    ''' </summary>
    Public Shared Sub DB_Tab_All()
        If int_Merk_First = 0 Then DB_Tab_First()
        int_Merk_Tab = 1
    End Sub

    ''' <summary>
    ''' Adds one grid row per slot 0..dbl_Tmp, with the columns in the order ID, Name, GebName,
    ''' Vorname, GDat, GOrt, SDat, SOrt and the two sort keys, then marks the grid as filled and
    ''' lets GalvaTor_Search set up its columns. The loop counter is a Double, so each index goes
    ''' through CInt.
    ''' </summary>
    Public Shared Sub DB_Tab_First()

        dbl_PosS = 0
        For i As Double = 0 To dbl_Tmp
            With GalvaTor_Search.dgv_91_Tab
                ' "###0" prints the ID without group separators and shows 0 for a slot whose ID
                ' was NULL.
                .Rows.Add(x_int_ID(CInt(i)).ToString("###0"), x_str_Name(CInt(i)), x_str_GName(CInt(i)), x_str_VName(CInt(i)), x_str_GDat(CInt(i)), x_str_GOrt(CInt(i)), x_str_SDat(CInt(i)), x_str_SOrt(CInt(i)), x_str_GSort(CInt(i)), x_str_SSort(CInt(i)))
            End With
        Next
        int_Merk_First = 1
        GalvaTor_Search.GridSpalten()

    End Sub


    ' Parameter aktualisieren in a00_Para
    Public Shared Sub Parameter_Save()
        ' The ID of the person shown; Val returns 0 for an empty box.
        int_P1 = CInt(Val(GalvaTor.tx_001_ID.Text))
        ' Writes the current state back into a00_Para by a00_ID: row 5 gets the shown ID, row 6
        ' int_Monitor, row 7 the window's X and Y. Tab_Para reads these values by a00_SubTyp 5, 6
        ' and 7, so what is saved is read back only if those rows have an a00_ID equal to their
        ' subtype.
        int_ID = 5
        Para00_Update(1)

        int_P1 = int_Monitor
        int_ID = 6
        Para00_Update(1)

        int_P1 = GalvaTor.Location.X
        int_P2 = GalvaTor.Location.Y
        int_ID = 7
        Para00_Update(1)
        ' Para00_Update sets one column per call, so row 7 needs two: field 1 for X, field 2 for
        ' Y.
        Para00_Update(2)
    End Sub

    ''' <summary>
    ''' Updates one column of the a00_Para row int_ID, chosen by int_F: 1 to 3 write int_P1..int_P3
    ''' as quoted literals, 4 to 6 write str_t1..str_t3 through a ? parameter. int_F must be 1 to 6;
    ''' otherwise str_Tab keeps its text from an earlier statement. Afterwards it hides grp_Ort_Neu
    ''' and bt_201_OK on GalvaTor_Para.
    ''' </summary>
    Public Shared Sub Para00_Update(int_F As Integer)
        ' Cleared first so no parameter left on the shared command by an earlier statement is
        ' bound to this one.
        mySelect.Parameters.Clear()
        If int_F = 1 Then
            str_Tab = "a00_int1 = '" & int_P1.ToString & "'"
        End If
        If int_F = 2 Then
            str_Tab = "a00_int2 = '" & int_P2.ToString & "'"
        End If
        If int_F = 3 Then
            str_Tab = "a00_int3 = '" & int_P3.ToString & "'"
        End If
        If int_F = 4 Then
            str_Tab = "a00_tx1 = ?"
            mySelect.Parameters.AddWithValue("@tx1", If(str_t1, ""))
        End If
        If int_F = 5 Then
            str_Tab = "a00_tx2 = ?"
            mySelect.Parameters.AddWithValue("@tx2", If(str_t2, ""))
        End If
        If int_F = 6 Then
            str_Tab = "a00_tx3 = ?"
            mySelect.Parameters.AddWithValue("@tx3", If(str_t3, ""))
        End If
        ' int_F = 1, int_P1 = 42 and int_ID = 5 give "update a00_Para set a00_int1 = '42' where
        ' a00_ID = 5".
        mySelect.CommandText = "update a00_Para set " & str_Tab & " where a00_ID = " & int_ID.ToString
        DB_Execute()
        mySelect.Parameters.Clear()
        GalvaTor_Para.grp_Ort_Neu.Visible = False
        GalvaTor_Para.bt_201_OK.Visible = False
    End Sub

    ''' <summary>
    ''' Runs mySelect with its current text and parameters and stores the affected row count in
    ''' DB_Anz, which keeps its old value on error. Errors are not rethrown: normally they are shown
    ''' with the SQL text appended, and while int_Merk_Import is non-zero they go to str_LogFile
    ''' with GM_Nr in front, so the caller carries on either way.
    ''' </summary>
    Public Shared Sub DB_Execute()
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch ex As Exception
            If int_Merk_Import = 0 Then
                MsgBox(ex.Message & mySelect.CommandText)
            Else
                ' File.AppendText creates the log file if it does not exist, and Using closes it
                ' after each line.
                Using Sw As StreamWriter = File.AppendText(str_LogFile)
                    Sw.WriteLine(GM_Nr + "/ " + ex.Message)
                End Using
            End If

        End Try
    End Sub

End Class
