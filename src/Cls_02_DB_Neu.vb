' Creates a new genealogy database in a folder of its own and then switches the application over
' to it. DB_Create asks for a name, builds the folder, a Pic subfolder and an Access file, and
' opens the shared connection `con` on that file. It then calls the Tab_Neu_* routines in a fixed
' order: each creates one table, and a few fill in default rows. The a00_Para and t31_Q1 defaults
' are written by setting shared fields and calling Para00_Insert or Tab_Neu_t31_Einzel once per
' row. Finally it rewrites GalvaTor.ini to register the new name, then reloads the settings and
' opens the database.
Imports System.IO
Imports GalvaTor.Cls_00_Def
Imports GalvaTor.Cls_02_DB
Imports GalvaTor.Cls_04_Util
Imports GalvaTor.Cls_20_Blaettern

''' <summary>
''' Builds a new, empty family-history database: folder, Access file, all tables and their default
''' rows, then enters it in GalvaTor.ini.
''' </summary>
Friend Class Cls_02_DB_Neu


  ''' <summary>
  ''' Runs the whole creation in one pass. The SQL routines below use the shared `con`, so it must
  ''' be open before they run and closed before the ini file is rewritten and the database is
  ''' reopened.
  ''' </summary>
  Public Shared Sub DB_Create()

    ' Releases the database that is currently open before `con` is replaced by a connection to the
    ' new file.
    con.Close()

    ' The name is used unchanged as both the folder name and the file name, so it must be valid in
    ' a file path.
    str_DBName = InputBox("Name der Datenbank eingeben!")
    ' Abbruch oder kein Name: nichts anlegen, die bisherige Datenbank ([NM02]) wieder öffnen
    If str_DBName = "" Then str_DBName = str_DBPfad2 : Open_DB() : Exit Sub
    ' For the name "Test", the folder is <str_DBPfad1>\Test, the picture folder is
    ' <str_DBPfad1>\Test\Pic and the database file is <str_DBPfad1>\Test\Test.accdb.
    str_Directory = str_DBPfad1 + "\" + str_DBName

    str_PicDirectory = str_Directory + "\" + "Pic"

    ' Built from the same parts as str_Directory, so the .accdb file always sits inside the new
    ' folder and carries its name.
    str_DBPfad3 = str_DBPfad1 + "\" + str_DBName + "\" + str_DBName + ".accdb"

    ' FileSystem.CreateDirectory also creates any missing parent folders, and does nothing if the
    ' folder already exists.
    My.Computer.FileSystem.CreateDirectory(str_Directory)
    My.Computer.FileSystem.CreateDirectory(str_PicDirectory)

    ' ADOX (late-bound through COM) writes an empty Access file with the ACE OLE DB provider, so
    ' the OleDb connection below has a file to open.
    Dim catalog = CreateObject("ADOX.Catalog")
    catalog.create("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" + str_DBPfad3)

    ' The same provider string as the catalog uses, with a trailing semicolon, is kept in dbProv
    ' for the connection.
    dbProv = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" + str_DBPfad3 + ";"
    con = New OleDb.OleDbConnection
    con.ConnectionString = dbProv
    ' mySelect is repointed at the new connection because Para00_Insert and Tab_Neu_t31_Einzel put
    ' their SQL into mySelect.CommandText before calling DB_Execute.
    mySelect.Connection = con

    con.Open()

    ' The order matters here: a00_Para is created before Tab_Neu_a01 to a061 insert their
    ' parameter rows into it. Those routines hand out the IDs 1 to 21 in sequence.
    Tab_Neu_a00()
    Tab_Neu_a01()
    Tab_Neu_a02()
    Tab_Neu_a03()
    Tab_Neu_a04()
    Tab_Neu_a061()
    Tab_Neu_a06()
    Tab_Neu_a07()
    Tab_Neu_a08()
    Tab_Neu_a09()

    ' These t-routines only create empty tables; no rows are added except the t31 defaults.
    Tab_Neu_t01()
    Tab_Neu_t02()
    Tab_Neu_t03()
    Tab_Neu_t04()
    Tab_Neu_t041()
    Tab_Neu_t05()
    Tab_Neu_t06()
    Tab_Neu_t07()
    Tab_Neu_t08()
    Tab_Neu_t09()
    Tab_Neu_t10()
    Tab_Neu_t11()
    Tab_Neu_t12()
    Tab_Neu_t13()

    Tab_Neu_t21()

    ' t31_Q1 must exist before Tab_Basis_t31 inserts its 15 default rows.
    Tab_Neu_t31()
    Tab_Basis_t31()

    Tab_Neu_t32()
    Tab_Neu_t33()

    Tab_Neu_t88()
    Tab_Neu_t91()
    Tab_Neu_t92()
    Tab_Neu_t99()
    ' The schema and default rows are complete at this point, and the connection is closed before
    ' the ini file is processed.
    con.Close()

    'NM.ini ändern
    'Datei einlesen
    Dim Line As String
    ' Line_New is the new "[N2xx]=" entry, and N2_Merk is the index in str_IN1 after which it is
    ' written. N2_Merk stays 0 if no such line is found, and then no entry is added. zaehler1 is
    ' the next free array index, so it ends at the line count plus one.
    Dim Line_New As String = ""
    Dim Line_New_1 As String = ""
    Dim f1 As String
    Dim zaehler1 As Integer = 1
    Dim zaehler_N2 As Integer = 0
    Dim N2_Merk As Integer = 0
    Dim N2_Merk_1 As Integer = 0
    Dim z1 As Integer = 0
    Dim z2 As Integer = 0
    Dim z3 As Integer = 0
    str_NM99 = ""

    ' A bare file name, so it is resolved against the process's current working directory.
    str_ini = "GalvaTor.ini"

    ' FileMode.Open requires the file to exist; if it is missing, the constructor throws before
    ' the Try below is reached.
    Dim fs4 As New FileStream(str_ini, FileMode.Open)
    Dim sr4 As New StreamReader(fs4)

    ' Lines are stored from index 1 and the array grows with them; index 0 stays unused.
    ReDim str_IN1(100)

    Try
      Do While sr4.Peek <> -1
        Line = sr4.ReadLine()

        ' Mid with a length longer than the line just returns the whole line, so short or empty
        ' lines are compared safely.
        f1 = Mid(Line, 1, 6)
        ' Both the [NM02] and the [NM03] line are rebuilt as "key=name". Anything that followed
        ' the key before is replaced by the new database name.
        If f1 = "[NM02]" Or f1 = "[NM03]" Then
          Line = f1 & "=" & str_DBName
        Else
          ' This matches keys of the form "[N2dd]=". For "[N205]=Alt", characters 4–5 are "05" and
          ' characters 6–7 are "]=".
          If (Mid(Line, 1, 3) = "[N2") And (Mid(Line, 6, 2) = "]=") Then
            ' This continues the example: Val("05") gives 5, z2 becomes 6 and Line_New becomes
            ' "[N206]=<name>". Each later match overwrites Line_New and N2_Merk, so the new entry
            ' is numbered after the last "[N2" line found. A non-numeric pair gives Val = 0 and so
            ' "[N201]".
            z1 = Val(Mid(Line, 4, 2))
            z2 = z1 + 1
            Line_New_1 = z2.ToString("00")
            N2_Merk = zaehler1
            Line_New = "[N2" & Line_New_1 & "]=" & str_DBName
          End If
        End If

        ' The array is grown by one slot per line; ReDim Preserve keeps the lines already stored.
        ReDim Preserve str_IN1(zaehler1)
        str_IN1(zaehler1) = Mid(Line, 1, Len(Line))
        zaehler1 = zaehler1 + 1
      Loop
      sr4.Close()
    Catch ex As Exception
      ' On a read error only the message is shown; the lines read up to that point are what the
      ' loop below writes back.
      MsgBox(ex.Message)
      sr4.Close()
    End Try


    ' FileMode.Create empties the existing ini file, so every line must come from str_IN1.
    Dim fs5 As New FileStream(str_ini, FileMode.Create)
    Dim sw5 As New StreamWriter(fs5)
    For z1 = 1 To zaehler1 - 1
      Line = str_IN1(z1)

      sw5.WriteLine(Line)
      ' The new [N2] entry goes directly after the line it was derived from, which keeps the
      ' numbered entries together.
      If z1 = N2_Merk Then
        sw5.WriteLine(Line_New)
      End If
    Next
    sw5.Close()

    ' The connection was already closed after the tables were built; the check only ensures it is
    ' closed before Open_DB reuses it.
    If (con.State = ConnectionState.Open) Then
      con.Close()
    End If

    ' These run only after the ini file has been rewritten and closed, so they work with the
    ' updated entries for the new database.
    Load_INI()
    Open_DB()

    Open_Para()
    Grundwerte()

    ' Blaettern_First comes after Open_Para and Grundwerte, and only then is the main form shown.
    Blaettern_First()
    GalvaTor.Show()


  End Sub

  ''' <summary>
  ''' a00_Para holds all the parameter rows. Each row is identified by a00_Typ and a00_SubTyp and
  ''' carries three small integers and three texts.
  ''' </summary>
  Public Shared Sub Tab_Neu_a00()

    Dim str_CreateTab As String = "CREATE TABLE a00_Para (a00_ID         integer NOT NULL PRIMARY KEY, a00_Typ        smallint, a00_SubTyp     smallint, a00_int1       smallint, a00_int2       smallint, a00_int3       smallint, a00_tx1        varchar(255), a00_tx2        varchar(255), a00_tx3        varchar(255) )"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Writes eight rows with Typ 1, IDs 1–8 and SubTyp 1–8, using a00_int1 as a 1/0 value. Only the
  ''' last row carries text: "Pic", which matches the name of the picture folder created in
  ''' DB_Create.
  ''' </summary>
  Public Shared Sub Tab_Neu_a01()

    ' One reset at the start is enough because each row below sets the values it needs. The reset
    ' also clears anything left from earlier calls.
    Tab_Para_Norm()
    dbl_x = 1
    int_Para_Typ = 1

    int_SubTyp = 1
    int_Para_i1 = 1
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    int_Para_i1 = 1
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    int_Para_i1 = 0
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    int_Para_i1 = 0
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    int_Para_i1 = 1
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    int_Para_i1 = 1
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    int_Para_i1 = 0
    int_Para_i2 = 0
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    int_Para_i1 = 0
    int_Para_i2 = 0
    ' str_Para_tx1 is not cleared after this row; the Tab_Para_Norm call at the start of
    ' Tab_Neu_a02 stops "Pic" from leaking into the Typ 2 rows.
    str_Para_tx1 = "Pic"
    Para00_Insert()


  End Sub

  ''' <summary>
  ''' Sets the allowed age differences as shared fields, so they are in memory immediately, and also
  ''' stores them as Typ 2 rows with IDs 9–13. Each pair is a minimum and a maximum in years, for
  ''' example 15 to 55 for the mother.
  ''' </summary>
  Public Shared Sub Tab_Neu_a02()

    int_Delta_Vater_Min = 15
    int_Delta_Vater_Max = 85

    int_Delta_Mutter_Min = 15
    int_Delta_Mutter_Max = 55

    int_Delta_Ehe_Min = 18
    int_Delta_Ehe_Max = 85

    int_Delta_Pate_Min = 16
    int_Delta_Pate_Max = 85

    int_Delta_Zeuge_Min = 20
    int_Delta_Zeuge_Max = 85


    ' Clears the texts and a00_int3, so the Typ 2 rows carry only the two bounds.
    Tab_Para_Norm()

    dbl_x = 9
    int_Para_Typ = 2
    ' SubTyp starts at 1 here, so this block uses 1 to 5. Each row keeps the lower bound in
    ' a00_int1 and the upper bound in a00_int2; for example, ID 9 holds 15 and 85.
    int_SubTyp = 1
    int_Para_i1 = int_Delta_Vater_Min
    int_Para_i2 = int_Delta_Vater_Max
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    int_Para_i1 = int_Delta_Mutter_Min
    int_Para_i2 = int_Delta_Mutter_Max
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    int_Para_i1 = int_Delta_Ehe_Min
    int_Para_i2 = int_Delta_Ehe_Max
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    int_Para_i1 = int_Delta_Pate_Min
    int_Para_i2 = int_Delta_Pate_Max
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    int_Para_i1 = int_Delta_Zeuge_Min
    int_Para_i2 = int_Delta_Zeuge_Max
    Para00_Insert()

  End Sub

  ''' <summary>
  ''' Writes the denominations as Typ 3 with IDs 14–16. tx1 holds the abbreviation and tx2 the full
  ''' name, for example "ev" and "evangelisch".
  ''' </summary>
  Public Shared Sub Tab_Neu_a03()

    Tab_Para_Norm()

    dbl_x = 14
    int_Para_Typ = 3

    int_SubTyp = 1
    str_Para_tx1 = "rk"
    str_Para_tx2 = "römisch-katholisch"
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    str_Para_tx1 = "ev"
    str_Para_tx2 = "evangelisch"
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    str_Para_tx1 = "NA"
    str_Para_tx2 = "Neu-Apostolisch"
    Para00_Insert()

  End Sub

  ''' <summary>
  ''' Writes the date qualifiers as Typ 5 with IDs 17–21, from "exakt" to "errechnet". The reset
  ''' first clears tx2, which otherwise still holds "Neu-Apostolisch" from Tab_Neu_a03.
  ''' </summary>
  Public Shared Sub Tab_Neu_a061()

    Tab_Para_Norm()

    ' The ID continues directly after the last ID of Tab_Neu_a03 (16), so the primary key of
    ' a00_Para stays unique.
    dbl_x = 17
    int_Para_Typ = 5

    int_SubTyp = 1
    str_Para_tx1 = "exakt"
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    str_Para_tx1 = "vor"
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    str_Para_tx1 = "nach"
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    str_Para_tx1 = "ca."
    Para00_Insert()

    dbl_x = dbl_x + 1
    int_SubTyp = int_SubTyp + 1
    str_Para_tx1 = "errechnet"
    Para00_Insert()


  End Sub


  ''' <summary>
  ''' Inserts one a00_Para row from the shared fields dbl_x, int_Para_Typ, int_SubTyp, int_Para_i1–3
  ''' and str_Para_tx1–3. The callers must set all of these fields beforehand.
  ''' </summary>
  Public Shared Sub Para00_Insert()

    ' Every value, numeric ones included, is written as a quoted literal, and Access converts it
    ' to the column type. A text that contains an apostrophe would end the literal early.
    str_DBD_a00 = " values ('" & dbl_x.ToString & "', "
    str_DBD_a00 += "'" & int_Para_Typ.ToString & "', "
    str_DBD_a00 += "'" & int_SubTyp.ToString & "', "
    str_DBD_a00 += "'" & int_Para_i1.ToString & "', "
    str_DBD_a00 += "'" & int_Para_i2.ToString & "', "
    str_DBD_a00 += "'" & int_Para_i3.ToString & "', "
    str_DBD_a00 += "'" & str_Para_tx1 & "', "
    str_DBD_a00 += "'" & str_Para_tx2 & "', "
    str_DBD_a00 += "'" & str_Para_tx3 & "')"

    ' str_DBS_a00 supplies the part of the statement before " values (...)".
    str_Tab = str_DBS_a00 + str_DBD_a00
    mySelect.CommandText = "insert into a00_Para " & str_Tab
    DB_Execute()

  End Sub

  ''' <summary>
  ''' Fills t31_Q1 with 15 default source types, each a name plus a short code. Every name fits into
  ''' varchar(30), and the longest codes ("Pers", "Baum", "Arch") fit into varchar(5).
  ''' </summary>
  Public Shared Sub Tab_Basis_t31()

    ' Starts at 0 because Tab_Neu_t31_Einzel increments before inserting, so the IDs run from 1
    ' ("Kirchenbuch") to 15 ("Archion").
    dbl_x = 0
    str_t1 = "Kirchenbuch"
    str_t2 = "KB"
    Tab_Neu_t31_Einzel()

    str_t1 = "Staatsarchiv"
    str_t2 = "SA"
    Tab_Neu_t31_Einzel()

    str_t1 = "MyHeritage"
    str_t2 = "MyH"
    Tab_Neu_t31_Einzel()

    str_t1 = "FamilySearch"
    str_t2 = "FS"
    Tab_Neu_t31_Einzel()

    str_t1 = "Familienstammbuch"
    str_t2 = "FB"
    Tab_Neu_t31_Einzel()

    str_t1 = "Ancestry"
    str_t2 = "Anc"
    Tab_Neu_t31_Einzel()

    str_t1 = "Ortsarchiv"
    str_t2 = "OA"
    Tab_Neu_t31_Einzel()

    str_t1 = "Internet"
    str_t2 = "IN"
    Tab_Neu_t31_Einzel()

    str_t1 = "Ahnenpass"
    str_t2 = "AP"
    Tab_Neu_t31_Einzel()

    str_t1 = "Printobjekt"
    str_t2 = "PRI"
    Tab_Neu_t31_Einzel()

    str_t1 = "Persönlich"
    str_t2 = "Pers"
    Tab_Neu_t31_Einzel()

    str_t1 = "Status Animarum"
    str_t2 = "Ani"
    Tab_Neu_t31_Einzel()

    str_t1 = "Stammbaum"
    str_t2 = "Baum"
    Tab_Neu_t31_Einzel()

    str_t1 = "Archiv"
    str_t2 = "Arch"
    Tab_Neu_t31_Einzel()

    str_t1 = "Archion"
    str_t2 = "AO"
    Tab_Neu_t31_Einzel()

  End Sub

  ''' <summary>
  ''' Inserts one t31_Q1 row from str_t1 and str_t2, using the next ID after dbl_x.
  ''' </summary>
  Public Shared Sub Tab_Neu_t31_Einzel()

    ' Incrementing before the insert means that dbl_x always holds the ID of the last row written.
    dbl_x = dbl_x + 1
    str_DBD_t31 = " values ('" & dbl_x.ToString & "', "
    str_DBD_t31 += "'" & str_t1 & "', "
    str_DBD_t31 += "'" & str_t2 & "')"

    str_Tab = str_DBS_t31 + str_DBD_t31
    mySelect.CommandText = "insert into t31_Q1 " & str_Tab
    DB_Execute()

  End Sub

  ''' <summary>
  ''' Creates the places table with up to three name parts and eight count columns, a04_Anz0 to
  ''' a04_Anz7.
  ''' </summary>
  Public Shared Sub Tab_Neu_a04()

    Dim str_CreateTab As String = "CREATE TABLE a04_Orte (a04_ID             integer NOT NULL PRIMARY KEY, a04_Typ            smallint, a04_lfd            smallint, a04_Ort1           varchar(50), a04_Ort2           varchar(50), a04_Ort3           varchar(50), a04_Anz0           integer, a04_Anz1           integer, a04_Anz2           integer, a04_Anz3           integer, a04_Anz4           integer, a04_Anz5           integer, a04_Anz6           integer, a04_Anz7           integer)"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Creates a list of occupations with a count column, a06_Anzahl.
  ''' </summary>
  Public Shared Sub Tab_Neu_a06()
    Dim str_CreateTab As String = "CREATE TABLE a06_Beruf (a06_ID                integer NOT NULL PRIMARY KEY, a06_Beruf             varchar(255), a06_Anzahl            integer)"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Creates a list of names with four count columns, a07_Anz0 to a07_Anz3.
  ''' </summary>
  Public Shared Sub Tab_Neu_a07()

    Dim str_CreateTab As String = "CREATE TABLE a07_Namen (a07_ID                 integer NOT NULL PRIMARY KEY, a07_Text               varchar(80),a07_Anz0               integer, a07_Anz1               integer, a07_Anz2               integer, a07_Anz3               integer )"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Creates a table of texts with a sequence number and a count column.
  ''' </summary>
  Public Shared Sub Tab_Neu_a08()

    Dim str_CreateTab As String = "CREATE TABLE a08_Tod (a08_ID                 integer NOT NULL PRIMARY KEY, a08_lfd                smallint, a08_Text               varchar(80), a08_Anzahl             integer )"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Creates a list of first names with a count column, a09_Anzahl.
  ''' </summary>
  Public Shared Sub Tab_Neu_a09()

    Dim str_CreateTab As String = "CREATE TABLE a09_Vornamen (a09_ID                integer NOT NULL PRIMARY KEY, a09_Text              varchar(80), a09_Anzahl            integer )"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Resets the integer and text fields read by Para00_Insert. It does not reset dbl_x,
  ''' int_Para_Typ or int_SubTyp, which every caller sets itself.
  ''' </summary>
  Public Shared Sub Tab_Para_Norm()
    int_Para_i1 = 0 : int_Para_i2 = 0 : int_Para_i3 = 0 : str_Para_tx1 = "" : str_Para_tx2 = "" : str_Para_tx3 = ""


  End Sub

  ''' <summary>
  ''' Creates the central person table. t01_Vater and t01_Mutter are integer references, and each
  ''' birth and death date is stored as day, month and year parts plus a full text, an 8-character
  ''' sort form and an Art code.
  ''' </summary>
  Public Shared Sub Tab_Neu_t01()

    Dim str_CreateTab As String = "CREATE TABLE t01_Person (t01_ID                integer NOT NULL PRIMARY KEY, t01_Name              varchar(100), t01_GebName           varchar(100), t01_NameZ             varchar(100), t01_Vorname           varchar(255), t01_Rufname           varchar(100), t01_SpitzN            varchar(50), t01_Titel             varchar(100), t01_Geschl            varchar(1), t01_Vater             integer, t01_Mutter            integer, t01_GDat_TT           varchar(2), t01_GDat_MM           varchar(2), t01_GDat_JJ           varchar(4), t01_GDat              varchar(10), t01_GDat_Sort         varchar(8), t01_GDat_Art          smallint, t01_GOrt              varchar(100), t01_SDat_TT           varchar(2), t01_SDat_MM           varchar(2), t01_SDat_JJ           varchar(4), t01_SDat              varchar(10), t01_SDat_Sort         varchar(8), t01_SDat_Art          smallint, t01_SOrt              varchar(100), t01_Search_Name       varchar(30), t01_Search_GebName    varchar(30), t01_Search_SpitzN     varchar(30), t01_Search_NameZ      varchar(30), t01_NeuDat            varchar(8), t01_AendDat           varchar(14))"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Creates the baptism table (T-dates) and the second event (F-dates), each with a place, a
  ''' church and a priest, plus a free-text remark.
  ''' </summary>
  Public Shared Sub Tab_Neu_t02()

    Dim str_CreateTab As String = "CREATE TABLE t02_Taufe (t02_ID                integer NOT NULL PRIMARY KEY, t02_Konf              varchar(10), t02_TDat_TT           varchar(2), t02_TDat_MM           varchar(2), t02_TDat_JJ           varchar(4), t02_TDat              varchar(10), t02_TDat_Art          smallint, t02_TOrt              varchar(100), t02_Tkirche           varchar(100), t02_TPriester         varchar(100), t02_FDat_TT           varchar(2), t02_FDat_MM           varchar(2), t02_FDat_JJ           varchar(4), t02_FDat              varchar(10), t02_FDat_Art          smallint, t02_FOrt              varchar(100), t02_Fkirche           varchar(100), t02_FPriester         varchar(100), t02_Bemerk            longtext)"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()


  End Sub

  ''' <summary>
  ''' Creates the burial table with a date, place, cemetery, grave location, cause of death and a
  ''' remark.
  ''' </summary>
  Public Shared Sub Tab_Neu_t03()

    Dim str_CreateTab As String = "CREATE TABLE t03_Beerd (t03_ID                integer NOT NULL PRIMARY KEY, t03_BDat_TT           varchar(2), t03_BDat_MM           varchar(2), t03_BDat_JJ           varchar(4), t03_BDat              varchar(10), t03_BDat_Art          smallint, t03_BOrt              varchar(100), t03_BArt              varchar(100), t03_BPriester         varchar(100), t03_Friedhof          varchar(100), t03_Grablage          varchar(100), t03_Tod_Ursache       varchar(255), t03_Bemerk            longtext)"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Links two partners by integer IDs; t04_FK_ID holds a further integer reference.
  ''' </summary>
  Public Shared Sub Tab_Neu_t04()

    Dim str_CreateTab As String = "CREATE TABLE t04_Ehe (t04_ID                 integer NOT NULL PRIMARY KEY, t04_Partner1           integer, t04_Partner2           integer, t04_FK_ID              integer)"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Holds up to three dated events per marriage, each in the same day/month/year/text/Art pattern
  ''' as the person dates.
  ''' </summary>
  Public Shared Sub Tab_Neu_t041()

    Dim str_CreateTab As String = "CREATE TABLE t041_EheDaten (t041_ID                integer NOT NULL PRIMARY KEY, t041_Dat1_TT           varchar(2), t041_Dat1_MM           varchar(2), t041_Dat1_JJ           varchar(4), t041_Dat1              varchar(10), t041_Dat1_Art          smallint, t041_Ort1              varchar(100), t041_Beamter           varchar(100), t041_Dat2_TT           varchar(2), t041_Dat2_MM           varchar(2), t041_Dat2_JJ           varchar(4), t041_Dat2              varchar(10), t041_Dat2_Art          smallint, t041_Ort2              varchar(100), t041_Kirche            varchar(100), t041_Priester          varchar(100), t041_Dat3_TT           varchar(2), t041_Dat3_MM           varchar(2), t041_Dat3_JJ           varchar(4), t041_Dat3              varchar(10), t041_Dat3_Art          smallint, t041_Bemerkung         longtext)"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Creates the role table, which assigns a person (t05_FK_t01) a typed role that refers to
  ''' another record.
  ''' </summary>
  Public Shared Sub Tab_Neu_t05()

    Dim str_CreateTab As String = "CREATE TABLE t05_Rolle (t05_ID                 integer NOT NULL PRIMARY KEY, t05_FK_t01             integer, t05_Typ                smallint, t05_FK_Rolle           integer)"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Creates the address table, with several addresses per person ordered by t06_Lfd and each valid
  ''' from t06_Dat_von to t06_Dat_bis.
  ''' </summary>
  Public Shared Sub Tab_Neu_t06()

    Dim str_CreateTab As String = "CREATE TABLE t06_Adr (t06_ID                integer NOT NULL PRIMARY KEY, t06_FK_t01            integer, t06_Lfd               smallint, t06_Land              varchar(25), t06_ZIP               varchar(15), t06_Ort               varchar(100), t06_Strasse           varchar(100), t06_Dat_von           varchar(10), t06_Dat_bis           varchar(10), t06_Telefon1          varchar(30), t06_Telefon2          varchar(30), t06_Telefax           varchar(30), t06_Mail              varchar(100), t06_Homepage          varchar(100), t06_Komm              longtext)"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Holds the occupations of each person. t07_Beruf_t77 stores an integer reference, not the
  ''' occupation text.
  ''' </summary>
  Public Shared Sub Tab_Neu_t07()

    Dim str_CreateTab As String = "CREATE TABLE t07_Beruf (t07_ID                integer NOT NULL PRIMARY KEY, t07_FK_t01            integer, t07_Lfd               smallint, t07_Beruf_t77         integer, t07_Dat_von           varchar(10), t07_Dat_bis           varchar(10), t07_Komm              longtext)"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()


  End Sub

  ''' <summary>
  ''' Creates a table linking a place, an event type and a person, with an 8-character date.
  ''' </summary>
  Public Shared Sub Tab_Neu_t08()

    Dim str_CreateTab As String = "CREATE TABLE t08_Orte (t08_ID                integer NOT NULL PRIMARY KEY, t08_a04_t01           integer, t08_Event             smallint, t08_t01_ID            integer, t08_Datum             varchar(8))"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Creates the picture table; only the file name is stored in t09_FileName, so the images
  ''' themselves stay outside the database.
  ''' </summary>
  Public Shared Sub Tab_Neu_t09()

    Dim str_CreateTab As String = "CREATE TABLE t09_Bild (t09_ID                integer NOT NULL PRIMARY KEY, t09_FK_t01            integer, t09_lfd               smallint, t09_Typ               smallint, t09_FileName          varchar(150), t09_Text              longtext)"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Creates one row per ID with 65 single-character columns, t10_Komm01 to t10_Komm65.
  ''' </summary>
  Public Shared Sub Tab_Neu_t10()

    Dim str_CreateTab As String = "CREATE TABLE t10_KommNr (t10_ID                integer NOT NULL PRIMARY KEY, t10_Komm01            varchar(1), t10_Komm02            varchar(1), t10_Komm03            varchar(1), t10_Komm04            varchar(1), t10_Komm05            varchar(1), t10_Komm06            varchar(1), t10_Komm07            varchar(1), t10_Komm08            varchar(1), t10_Komm09            varchar(1), t10_Komm10            varchar(1), t10_Komm11            varchar(1), t10_Komm12            varchar(1), t10_Komm13            varchar(1), t10_Komm14            varchar(1), t10_Komm15            varchar(1), t10_Komm16            varchar(1), t10_Komm17            varchar(1), t10_Komm18            varchar(1), t10_Komm19            varchar(1), t10_Komm20            varchar(1), t10_Komm21            varchar(1), t10_Komm22            varchar(1), t10_Komm23            varchar(1), t10_Komm24            varchar(1), t10_Komm25            varchar(1), t10_Komm26            varchar(1), t10_Komm27            varchar(1), t10_Komm28            varchar(1), t10_Komm29            varchar(1), t10_Komm30            varchar(1), t10_Komm31            varchar(1), t10_Komm32            varchar(1), t10_Komm33            varchar(1), t10_Komm34            varchar(1), t10_Komm35            varchar(1), t10_Komm36            varchar(1), t10_Komm37            varchar(1), t10_Komm38            varchar(1), t10_Komm39            varchar(1), t10_Komm40            varchar(1), t10_Komm41            varchar(1), t10_Komm42            varchar(1), t10_Komm43            varchar(1), t10_Komm44            varchar(1), t10_Komm45            varchar(1), t10_Komm46            varchar(1), t10_Komm47            varchar(1), t10_Komm48            varchar(1), t10_Komm49            varchar(1), t10_Komm50            varchar(1), t10_Komm51            varchar(1), t10_Komm52            varchar(1), t10_Komm53            varchar(1), t10_Komm54            varchar(1), t10_Komm55            varchar(1), t10_Komm56            varchar(1), t10_Komm57            varchar(1), t10_Komm58            varchar(1), t10_Komm59            varchar(1), t10_Komm60            varchar(1), t10_Komm61            varchar(1), t10_Komm62            varchar(1), t10_Komm63            varchar(1), t10_Komm64            varchar(1), t10_Komm65            varchar(1))"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Holds comments per person, typed and numbered, with long text.
  ''' </summary>
  Public Shared Sub Tab_Neu_t11()

    Dim str_CreateTab As String = "CREATE TABLE t11_Kommentar (t11_ID                integer NOT NULL PRIMARY KEY, t11_FK_t01            integer, t11_Typ               smallint, t11_Nummer            smallint, t11_Text              longtext)"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()


  End Sub

  ''' <summary>
  ''' Holds source entries per person. t13_Art, t13_Typ, t13_Ort and t13_KB are small integer codes,
  ''' and t13_Quelle and t13_Bemerkung hold the text.
  ''' </summary>
  Public Shared Sub Tab_Neu_t13()

    Dim str_CreateTab As String = "CREATE TABLE t13_Quelle (t13_ID      integer NOT NULL PRIMARY KEY, t13_ID_t01  integer, t13_Art     smallint, t13_Typ     smallint, t13_Event   smallint, t13_Ort     smallint, t13_KB      smallint, t13_Detail  varchar(50), t13_Quelle  varchar(255), t13_Datum   varchar(10), t13_Bemerkung  varchar(255))"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()
  End Sub

  ''' <summary>
  ''' Holds long texts keyed only by ID.
  ''' </summary>
  Public Shared Sub Tab_Neu_t12()

    Dim str_CreateTab As String = "CREATE TABLE t12_Text (t12_ID                integer NOT NULL PRIMARY KEY, t12_Text              LONGTEXT)"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Maps search terms of up to 25 characters to a person ID.
  ''' </summary>
  Public Shared Sub Tab_Neu_t21()

    Dim str_CreateTab As String = "CREATE TABLE t21_Search (t21_ID                integer NOT NULL PRIMARY KEY, t21_SB                varchar(25), t21_FK_t01            integer)"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Holds the source types filled in by Tab_Basis_t31; its ID column is the one that
  ''' Tab_Neu_t31_Einzel fills with dbl_x.
  ''' </summary>
  Public Shared Sub Tab_Neu_t31()

    Dim str_CreateTab As String = "CREATE TABLE t31_Q1 (t31_ID                integer NOT NULL PRIMARY KEY, t31_Bezeichnung       varchar(30), t31_Kurz              varchar(5) )"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Creates the second source list, which has a type, a place name and a remark.
  ''' </summary>
  Public Shared Sub Tab_Neu_t32()

    Dim str_CreateTab As String = "CREATE TABLE t32_Q2 (t32_ID                integer NOT NULL PRIMARY KEY, t32_Typ               smallint, t32_Ort               varchar(30), t32_Bemerkung         varchar(255) )"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Creates the third source list, which has a place code, a detail of up to 10 characters and a
  ''' remark.
  ''' </summary>
  Public Shared Sub Tab_Neu_t33()

    Dim str_CreateTab As String = "CREATE TABLE t33_Q3 (t33_ID                integer NOT NULL PRIMARY KEY, t33_Ort               smallint, t33_Detail            varchar(10), t33_Bemerkung         varchar(255) )"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Records changes per person, table and field, with a 14-character time stamp and the text.
  ''' </summary>
  Public Shared Sub Tab_Neu_t88()

    Dim str_CreateTab As String = "CREATE TABLE t88_Historie (t88_ID                integer NOT NULL PRIMARY KEY, t88_FK_t01            integer, t88_Tab               integer, t88_Feld              integer, t88_Datum             varchar(14), t88_Text              longtext)"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Uses the column names of t01_Person but adds the GUrk and SUrk fields, has shorter search
  ''' columns (20 characters) and an 8-character t01_AendDat, so rows cannot be copied between the
  ''' two tables unchanged.
  ''' </summary>
  Public Shared Sub Tab_Neu_t91()

    Dim str_CreateTab As String = "CREATE TABLE t91_Person (t01_ID                integer NOT NULL PRIMARY KEY, t01_Name              varchar(100), t01_GebName           varchar(100), t01_NameZ             varchar(100), t01_Vorname           varchar(255), t01_Rufname           varchar(100), t01_SpitzN            varchar(50), t01_Titel             varchar(100), t01_Geschl            varchar(1), t01_Vater             integer, t01_Mutter            integer, t01_GDat_TT           varchar(2), t01_GDat_MM           varchar(2), t01_GDat_JJ           varchar(4), t01_GDat              varchar(10), t01_GDat_Sort         varchar(8), t01_GDat_Art          smallint, t01_GOrt              varchar(100), t01_GUrk              varchar(50), t01_GUrk2             varchar(50), t01_SDat_TT           varchar(2), t01_SDat_MM           varchar(2), t01_SDat_JJ           varchar(4), t01_SDat              varchar(10), t01_SDat_Sort         varchar(8), t01_SDat_Art          smallint, t01_SOrt              varchar(100), t01_SUrk              varchar(50), t01_SUrk2             varchar(50), t01_Search_Name       varchar(20), t01_Search_GebName    varchar(20), t01_Search_SpitzN     varchar(20), t01_Search_NameZ      varchar(20), t01_NeuDat            varchar(8), t01_AendDat           varchar(8))"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()
  End Sub

  ''' <summary>
  ''' Creates the print table, with one row per person containing the name, dates, parents, partner,
  ''' generation level and t92_Kekule number, plus three spare text columns.
  ''' </summary>
  Public Shared Sub Tab_Neu_t92()

    Dim str_CreateTab As String = "CREATE TABLE t92_Print (t92_ID                integer NOT NULL PRIMARY KEY, t92_FK_t01            integer, t92_Kekule            smallint, t92_Name              varchar(100), t92_Vorname           varchar(100), t92_Gen_Stufe         smallint, t92_GDat              varchar(10), t92_SDat              varchar(10), t92_Vater             integer, t92_Mutter            integer, t92_VGrad             varchar(50), t92_Partner_ID        integer, t92_Geschlecht        varchar(1), t92_Res1              varchar(50), t92_Res2              varchar(50), t92_Res3              varchar(50))"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

  ''' <summary>
  ''' Creates the task list, with one row per person and sequence number, naming the table index,
  ''' the field number and the action text.
  ''' </summary>
  Public Shared Sub Tab_Neu_t99()

    Dim str_CreateTab As String = "CREATE TABLE t99_Aufgabe (t99_ID                integer NOT NULL PRIMARY KEY, t99_FK_t01            integer, t99_Lfd               integer, t99_Name              varchar(100), t99_GebName           varchar(100), t99_Vorname           varchar(100), t99_GDat              varchar(10), t99_TabIndex          smallint, t99_FeldNr            smallint, t99_Aktion            varchar(100))"

    Dim cmd As New OleDb.OleDbCommand(str_CreateTab, con)
    cmd.ExecuteNonQuery()

  End Sub

End Class
