' Imports the genealogy data of a GenMaster Access database, chosen by the user, into the
' program's own tables. Imp_GenMaster picks the file, opens the source connection conGM and runs
' the transfer. TransferPersNr first stores the person number of every row of table fam in
' GM_str_NR. Trans_Personen then walks that array for the persons and again for addresses,
' occupations, godparents and witnesses, while marriages and pictures are read table-wide. Each
' source row is copied into shared GM1_, GM4_, GM5_ or GM6_ fields and placed in the boxes of the
' main form GalvaTor before the matching insert routine is called. The counters int_Imp01 to
' int_Imp11 feed the NM_Info progress window and the log file str_LogFile, which GM3_Auswahl
' creates and every later step appends to.
Imports System.Data.OleDb

''' <summary>
''' Holds only Shared routines and declares no fields of its own; values move between the routines
''' through module-level fields and the forms GalvaTor, GalvaTor_PersK and NM_Info.
''' </summary>
Class Cls_02_DB_Import_GM
    ''' <summary>
    ''' Entry point of the import. The order is required: Open_GM3 needs the path set by
    ''' GM3_Auswahl, and Transfer_Tabellen needs the connection opened by Open_GM3.
    ''' </summary>
    Public Shared Sub Imp_GenMaster()

        GM3_Auswahl()
        Open_GM3()
        Transfer_Tabellen()

        ' Trans_Personen has already closed conGM at its end; calling Close again on a closed
        ' OleDbConnection has no effect.
        conGM.Close()

    End Sub

    ''' <summary>
    ''' Lets the user pick one .mdb file, starting in the folder str_LW_INI, and records its full
    ''' path in both str_PfadGM and str_FileGM, then starts a new log for this import.
    ''' </summary>
    Public Shared Sub GM3_Auswahl()
        With GalvaTor

            .ofd_Pic.Filter = "GenMaster-DB|*.mdb"
            .ofd_Pic.InitialDirectory = str_LW_INI
            .ofd_Pic.Multiselect = False
            If .ofd_Pic.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                ' The chosen file is opened and closed again at once; a file that cannot be opened
                ' throws here, before any log line is written.
                myStream = .ofd_Pic.OpenFile
                str_PfadGM = .ofd_Pic.FileName
                str_FileGM = .ofd_Pic.FileName
                myStream.Close()

                ' File.CreateText replaces an existing log of the same name, so a second import
                ' with the same str_AktDat1 starts over; every later step only appends to this
                ' file.
                str_LogFile = str_Directory & "/LogImpGM" & str_AktDat1 & ".txt"
                Using createdText0 As System.IO.StreamWriter = System.IO.File.CreateText(str_LogFile)
                    createdText0.WriteLine("Import GenMaster")
                    createdText0.WriteLine("Startzeit: " & Date.Now)
                End Using

                .ofd_Pic.Dispose()

            Else
                ' Cancel leaves no path, so Open_GM3 and Transfer_Tabellen do nothing.
                str_PfadGM = ""
                Exit Sub
            End If

        End With

    End Sub

    ''' <summary>
    ''' Opens the source database with the ACE 16.0 OLE DB provider and binds the shared command
    ''' mySelectGM to it, so each later source query only has to set CommandText.
    ''' </summary>
    Public Shared Sub Open_GM3()

        If str_PfadGM = "" Then Exit Sub
        dbGM = "Provider=Microsoft.ACE.OLEDB.16.0; Data Source=" & str_PfadGM & "; Jet OLEDB:Database Password="
        conGM.ConnectionString = dbGM

        mySelectGM.Connection = conGM
        ' A failing Open is not caught here and passes up to whoever called Imp_GenMaster.
        conGM.Open()

    End Sub

    ''' <summary>
    ''' TransferPersNr must run first, because every later step loops over the GM_str_NR array and
    ''' its count int_GM1 that it fills.
    ''' </summary>
    Public Shared Sub Transfer_Tabellen()
        If str_PfadGM = "" Then Exit Sub
        TransferPersNr()
        Trans_Personen()
        Trans_Ehe()
        Trans_Sonstiges()
    End Sub
    ''' <summary>
    ''' Counts table fam to size GM_str_NR, resets the eleven import counters, disables the main
    ''' form and shows NM_Info, then collects column 0, the person number, of every fam row in the
    ''' order the reader returns them.
    ''' </summary>
    Public Shared Sub TransferPersNr()

        Dim myReaderGM As OleDbDataReader

        Dim int_GM_Anz As Integer
        Dim str_GM_1 As String

        int_GM_Anz = GetNumberOfRecords(conGM, "fam")
        str_GM_1 = "Anzahl Datensätze Quelle Person: " & int_GM_Anz.ToString
        Using createdText As System.IO.StreamWriter = System.IO.File.AppendText(str_LogFile)
            createdText.WriteLine(str_GM_1)
        End Using
        ' ReDim with the row count n gives indices 0 to n, one slot more than there are rows; for
        ' example 3 rows give 4 slots.
        ReDim GM_str_NR(int_GM_Anz)
        int_GM1 = 0

        int_Imp01 = 0
        int_Imp02 = 0
        int_Imp03 = 0
        int_Imp04 = 0
        int_Imp05 = 0
        int_Imp06 = 0
        int_Imp07 = 0
        int_Imp08 = 0
        int_Imp09 = 0
        int_Imp10 = 0
        int_Imp11 = 0

        ' Stays 1 for the whole import; Trans_Personen sets it back to 0 at its end.
        int_Merk_Import = 1

        ' The main form stays disabled until Trans_Personen ends, so the user cannot edit while
        ' its boxes are being filled by the import.
        GalvaTor.Enabled = False

        NM_Info.Visible = True
        With NM_Info
            .Text = "Import GenMaster"
            .Lbl_Info00.Text = "Import gestartet - Datensätze: " & int_GM_Anz.ToString
            .Show()
        End With

        mySelectGM.CommandText = "select * from fam"
        Try
            myReaderGM = mySelectGM.ExecuteReader
            Do While myReaderGM.Read

                ' A NULL number leaves GM1_Nr as it was, so that slot gets the number of the row
                ' before, or whatever GM1_Nr held before the loop.
                myNull = IsDBNull(myReaderGM.Item(0))
                If myNull = False Then
                    GM1_Nr = myReaderGM.Item(0).ToString
                End If

                GM_str_NR(int_GM1) = GM1_Nr

                ' After the loop int_GM1 is the number of rows read, e.g. 3 for rows stored in
                ' slots 0 to 2; the later per-person loops run from 0 to this value.
                int_GM1 = int_GM1 + 1

            Loop
            myReaderGM.Close()

        Catch ex As Exception
            ' A read error is shown in a message box and the import goes on with the numbers
            ' collected so far.
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Reads each stored person number back from fam, copies the row into the GM1_ fields, cleans
    ''' them and hands them to Trans_Neu. Afterwards it runs the imports of the other tables, closes
    ''' both connections, logs the counters and reloads the main form.
    ''' </summary>
    Public Shared Sub Trans_Personen()

        Dim myReaderGM As OleDbDataReader
        Dim int_I As Integer
        Dim str_GID As String


        int_I = 0
        For int_I = 0 To int_GM1
            GM_Nr = GM_str_NR(int_I)
            ' Quotes are doubled so the number forms a valid SQL text literal, e.g. a'b becomes
            ' a''b.
            mySelectGM.CommandText = "select * from fam where nummer = '" & Replace(GM_str_NR(int_I), "'", "''") & "'"
            Try
                myReaderGM = mySelectGM.ExecuteReader
                Do While myReaderGM.Read
                    GM1_Leeren()

                    ' Columns are read by position: 0 to 35, then 46 and 47; columns 36 to 45 are
                    ' not read.
                    myNull = IsDBNull(myReaderGM.Item(0))
                    If myNull = False Then
                        str_GID = myReaderGM.Item(0).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(1))
                    If myNull = False Then
                        GM1_Name = myReaderGM.Item(1).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(2))
                    If myNull = False Then
                        GM1_Vorname = myReaderGM.Item(2).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(3))
                    If myNull = False Then
                        GM1_Titel = myReaderGM.Item(3).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(4))
                    If myNull = False Then
                        GM1_Vater = myReaderGM.Item(4).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(5))
                    If myNull = False Then
                        GM1_Mutter = myReaderGM.Item(5).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(6))
                    If myNull = False Then
                        GM1_Text = myReaderGM.Item(6).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(7))
                    If myNull = False Then
                        GM1_Geschlecht = myReaderGM.Item(7).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(8))
                    If myNull = False Then
                        GM1_GebTag = myReaderGM.Item(8).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(9))
                    If myNull = False Then
                        GM1_GebMonat = myReaderGM.Item(9).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(10))
                    If myNull = False Then
                        GM1_GebJahr = myReaderGM.Item(10).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(11))
                    If myNull = False Then
                        GM1_StTag = myReaderGM.Item(11).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(12))
                    If myNull = False Then
                        GM1_StMonat = myReaderGM.Item(12).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(13))
                    If myNull = False Then
                        GM1_StJahr = myReaderGM.Item(13).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(14))
                    If myNull = False Then
                        GM1_GebOrt = myReaderGM.Item(14).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(15))
                    If myNull = False Then
                        GM1_StOrt = myReaderGM.Item(15).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(16))
                    If myNull = False Then
                        GM1_Name2 = myReaderGM.Item(16).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(17))
                    If myNull = False Then
                        GM1_GebName = myReaderGM.Item(17).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(18))
                    If myNull = False Then
                        GM1_GNummer = myReaderGM.Item(18).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(19))
                    If myNull = False Then
                        GM1_SNummer = myReaderGM.Item(19).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(20))
                    If myNull = False Then
                        GM1_Konfess = myReaderGM.Item(20).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(21))
                    If myNull = False Then
                        GM1_TaufDat = myReaderGM.Item(21).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(22))
                    If myNull = False Then
                        GM1_TaufIn = myReaderGM.Item(22).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(23))
                    If myNull = False Then
                        GM1_TaufReg = myReaderGM.Item(23).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(24))
                    If myNull = False Then
                        GM1_TaufRegIn = myReaderGM.Item(24).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(25))
                    If myNull = False Then
                        GM1_KonfDat = myReaderGM.Item(25).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(26))
                    If myNull = False Then
                        GM1_Konfin = myReaderGM.Item(26).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(27))
                    If myNull = False Then
                        GM1_KonReg = myReaderGM.Item(27).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(28))
                    If myNull = False Then
                        GM1_KonRegin = myReaderGM.Item(28).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(29))
                    If myNull = False Then
                        GM1_GebRegIn = myReaderGM.Item(29).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(30))
                    If myNull = False Then
                        GM1_GesRegIn = myReaderGM.Item(30).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(31))
                    If myNull = False Then
                        GM1_BeerdDat = myReaderGM.Item(31).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(32))
                    If myNull = False Then
                        GM1_BeerdIn = myReaderGM.Item(32).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(33))
                    If myNull = False Then
                        GM1_GrabNr = myReaderGM.Item(33).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(34))
                    If myNull = False Then
                        GM1_GrabIn = myReaderGM.Item(34).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(35))
                    If myNull = False Then
                        GM1_Todesursache = myReaderGM.Item(35).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(46))
                    If myNull = False Then
                        GM1_AnlDat = myReaderGM.Item(46).ToString
                    End If

                    myNull = IsDBNull(myReaderGM.Item(47))
                    If myNull = False Then
                        GM1_AenDat = myReaderGM.Item(47).ToString
                    End If

                    ' The ID comes from the number of this loop pass through Val, so "0042" gives
                    ' 42 and a number that starts with a letter gives 0.
                    dbl_Max_ID = Val(GM_Nr)
                    p_int_ID = dbl_Max_ID

                    ' The value of eight underscores is treated as no date and becomes an empty
                    ' string, so the Mid splits in the later steps give empty date boxes.
                    If GM1_BeerdDat = "________" Then
                        GM1_BeerdDat = ""
                    End If

                    If GM1_AenDat = "________" Then
                        GM1_AenDat = ""
                    End If

                    If GM1_KonfDat = "________" Then
                        GM1_KonfDat = ""
                    End If

                    If GM1_TaufDat = "________" Then
                        GM1_TaufDat = ""
                    End If

                    ' Every field is left-trimmed and the parents get a full Trim. The RTrim list
                    ' below leaves out GM1_TaufDat, GM1_KonfDat, GM1_BeerdDat, GM1_BeerdIn,
                    ' GM1_AnlDat, GM1_AenDat, GM1_Geschlecht, GM1_Konfess and GM1_SNummer, which
                    ' keep their trailing blanks.
                    GM1_Name = LTrim(GM1_Name)
                    GM1_Name2 = LTrim(GM1_Name2)
                    GM1_GebName = LTrim(GM1_GebName)
                    GM1_Vorname = LTrim(GM1_Vorname)
                    GM1_AenDat = LTrim(GM1_AenDat)
                    GM1_AnlDat = LTrim(GM1_AnlDat)
                    GM1_BeerdDat = LTrim(GM1_BeerdDat)
                    GM1_BeerdIn = LTrim(GM1_BeerdIn)
                    GM1_GebTag = LTrim(GM1_GebTag)
                    GM1_GebMonat = LTrim(GM1_GebMonat)
                    GM1_GebJahr = LTrim(GM1_GebJahr)
                    GM1_GebOrt = LTrim(GM1_GebOrt)
                    GM1_GebRegIn = LTrim(GM1_GebRegIn)
                    GM1_Geschlecht = LTrim(GM1_Geschlecht)
                    GM1_GesRegIn = LTrim(GM1_GesRegIn)
                    GM1_GNummer = LTrim(GM1_GNummer)
                    GM1_GrabIn = LTrim(GM1_GrabIn)
                    GM1_GrabNr = LTrim(GM1_GrabNr)
                    GM1_KonfDat = LTrim(GM1_KonfDat)
                    GM1_Konfess = LTrim(GM1_Konfess)
                    GM1_Konfin = LTrim(GM1_Konfin)
                    GM1_KonReg = LTrim(GM1_KonReg)
                    GM1_KonRegin = LTrim(GM1_KonRegin)
                    GM1_SNummer = LTrim(GM1_SNummer)
                    GM1_StJahr = LTrim(GM1_StJahr)
                    GM1_StMonat = LTrim(GM1_StMonat)
                    GM1_StTag = LTrim(GM1_StTag)
                    GM1_StOrt = LTrim(GM1_StOrt)
                    GM1_TaufDat = LTrim(GM1_TaufDat)
                    GM1_TaufIn = LTrim(GM1_TaufIn)
                    GM1_TaufReg = LTrim(GM1_TaufReg)
                    GM1_TaufRegIn = LTrim(GM1_TaufRegIn)
                    GM1_Text = LTrim(GM1_Text)
                    GM1_Titel = LTrim(GM1_Titel)

                    GM1_Vater = Trim(GM1_Vater)
                    GM1_Mutter = Trim(GM1_Mutter)

                    GM1_Todesursache = LTrim(GM1_Todesursache)

                    GM1_Name = RTrim(GM1_Name)
                    GM1_Name2 = RTrim(GM1_Name2)
                    GM1_GebName = RTrim(GM1_GebName)
                    GM1_Vorname = RTrim(GM1_Vorname)
                    GM1_GebOrt = RTrim(GM1_GebOrt)
                    GM1_GebRegIn = RTrim(GM1_GebRegIn)
                    GM1_StOrt = RTrim(GM1_StOrt)
                    GM1_Text = RTrim(GM1_Text)
                    GM1_Titel = RTrim(GM1_Titel)
                    GM1_Todesursache = RTrim(GM1_Todesursache)

                    GM1_TaufReg = RTrim(GM1_TaufReg)
                    GM1_TaufRegIn = RTrim(GM1_TaufRegIn)
                    GM1_TaufIn = RTrim(GM1_TaufIn)
                    GM1_GesRegIn = RTrim(GM1_GesRegIn)
                    GM1_GNummer = RTrim(GM1_GNummer)
                    GM1_GrabIn = RTrim(GM1_GrabIn)
                    GM1_GrabNr = RTrim(GM1_GrabNr)
                    GM1_Konfin = RTrim(GM1_Konfin)
                    GM1_KonReg = RTrim(GM1_KonReg)
                    GM1_KonRegin = RTrim(GM1_KonRegin)
                    ' The day fields are right-trimmed before Trans_Neu_t01, which compares them
                    ' exactly with "<", ">" and "<>".
                    GM1_GebTag = RTrim(GM1_GebTag)
                    GM1_GebMonat = RTrim(GM1_GebMonat)
                    GM1_GebJahr = RTrim(GM1_GebJahr)
                    GM1_StJahr = RTrim(GM1_StJahr)
                    GM1_StMonat = RTrim(GM1_StMonat)
                    GM1_StTag = RTrim(GM1_StTag)

                    ' Writes the person and the records that hang on it; the GM1_ fields,
                    ' dbl_Max_ID and p_int_ID must all be set before this call.
                    Trans_Neu()

                    ' The progress window is refreshed after every person, so it redraws while
                    ' this loop runs.
                    NM_Info.Lbl_Info01.Text = "Anzahl Datensätze Person"
                    NM_Info.Lbl_Info01Z.Text = int_Imp01.ToString
                    NM_Info.Lbl_Info02.Text = "Anzahl Datensätze Taufe"
                    NM_Info.Lbl_Info02Z.Text = int_Imp02.ToString
                    NM_Info.Lbl_Info03.Text = "Anzahl Datensätze Beerdigung"
                    NM_Info.Lbl_Info03Z.Text = int_Imp03.ToString
                    NM_Info.Lbl_Info04.Text = "Anzahl Datensätze Adresse"
                    NM_Info.Lbl_Info04Z.Text = int_Imp04.ToString
                    NM_Info.Lbl_Info05.Text = "Anzahl Datensätze Text"
                    NM_Info.Lbl_Info05Z.Text = int_Imp05.ToString
                    NM_Info.Lbl_Info06.Text = "Anzahl Datensätze Rolle"
                    NM_Info.Lbl_Info06Z.Text = int_Imp06.ToString
                    NM_Info.Lbl_Info07.Text = "Anzahl Datensätze Berufe"
                    NM_Info.Lbl_Info07Z.Text = int_Imp07.ToString
                    NM_Info.Lbl_Info08.Text = "Anzahl Datensätze Ehe"
                    NM_Info.Lbl_Info08Z.Text = int_Imp08.ToString
                    NM_Info.Lbl_Info09.Text = "Anzahl Datensätze Bilder"
                    NM_Info.Lbl_Info09Z.Text = int_Imp09.ToString

                    NM_Info.Lbl_Info10.Text = "Anzahl Info Pate"
                    NM_Info.Lbl_Info10Z.Text = int_Imp10.ToString
                    NM_Info.Lbl_Info11.Text = "Anzahl Info Trauzeuge"
                    NM_Info.Lbl_Info11Z.Text = int_Imp11.ToString
                    NM_Info.Refresh()

                Loop
                myReaderGM.Close()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Next

        ' These run after the person loop has finished: addresses, occupations, godparents and
        ' witnesses loop over GM_str_NR again, while marriages and pictures each read their whole
        ' table in one pass.
        GM_famadr()
        GM_famdat()
        GM_famehe()
        GM_fabild()

        Trans_Paten()
        Trans_Zeugen()

        ' The source connection and con are closed before the log summary is written and the main
        ' form is reloaded.
        conGM.Close()
        con.Close()

        ' The summary lists the final counters in the same order as the progress window, followed
        ' by the end time.
        Using createdText As System.IO.StreamWriter = System.IO.File.AppendText(str_LogFile)

            GM_str_1 = "Anzahl Datensätze Person    : " & int_Imp01.ToString
            createdText.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Taufe     : " & int_Imp02.ToString
            createdText.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Beerdigung: " & int_Imp03.ToString
            createdText.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Adresse   : " & int_Imp04.ToString
            createdText.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Text      : " & int_Imp05.ToString
            createdText.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Rolle     : " & int_Imp06.ToString
            createdText.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Berufe    : " & int_Imp07.ToString
            createdText.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Ehe       : " & int_Imp08.ToString
            createdText.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Bilder    : " & int_Imp09.ToString
            createdText.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Info Pate            : " & int_Imp10.ToString
            createdText.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Info Trauzeuge       : " & int_Imp11.ToString
            createdText.WriteLine(GM_str_1)

            GM_str_1 = "Ende Import: " & Date.Now
            createdText.WriteLine(GM_str_1)

        End Using

        NM_Info.Visible = False
        GalvaTor.Enabled = True
        ' Database errors are shown again instead of only logged.
        int_Merk_Import = 0

        GalvaTor.Visible = True
        GalvaTor.Show()

        Load_INI()
        Open_DB()
        Open_Para()
        Grundwerte()

        ' The boxes hold the imported rows: nobody (ID 0) is read into them and their stored
        ' values, the address too, the occupation box is emptied and the date kinds follow, so
        ' Blaettern_First and the tabs find no change to save.
        dbl_ID = 0
        Person_Read_01()
        Person_Adresse_Zeigen()
        Mask15_Clear()
        int_GDat_Art = p_int_GArt
        int_SDat_Art = p_int_SArt

        Blaettern_First()

    End Sub

    ''' <summary>
    ''' Order matters: Trans_Neu_t01 writes the person row first, and the baptism, burial, parent
    ''' and text steps follow for the same person. Trans_Neu_t02, Trans_Neu_t03 and Trans_Neu_t12
    ''' return early when their fields are empty.
    ''' </summary>
    Public Shared Sub Trans_Neu()

        Trans_Neu_t01()
        Trans_Neu_t02()
        Trans_Neu_t03()
        Trans_Neu_t05_Eltern()
        Trans_Neu_t12()

    End Sub

    ''' <summary>
    ''' Fills the person boxes of GalvaTor from the GM1_ fields, derives the kinds of the birth and
    ''' death dates, takes the source creation date into str_AktDat and calls Person_Insert.
    ''' </summary>
    Public Shared Sub Trans_Neu_t01()

        With GalvaTor

            .tx_10_Name.Text = GM1_Name
            .tx_10_NameZ.Text = GM1_Name2
            .tx_10_GebName.Text = GM1_GebName
            .tx_10_Vorname.Text = GM1_Vorname

            .tx_10_Titel.Text = GM1_Titel
            .tx_10_Vater.Text = GM1_Vater
            .tx_10_Mutter.Text = GM1_Mutter

            .tx_10_Geschl.Text = GM1_Geschlecht

            .tx_10_GDat_MM.Text = GM1_GebMonat
            .tx_10_GDat_JJ.Text = GM1_GebJahr
            ' The date kind comes from the day field: "<" gives 2, ">" gives 3, "<>" gives 4, and
            ' anything else gives 1. A marker is removed, so the day box stays empty. For example,
            ' day "<", month "05" and year "1890" give kind 2 with an empty day box.
            int_GDat_Art = 1
            If GM1_GebTag = "<" Then
                int_GDat_Art = 2
            End If

            If GM1_GebTag = ">" Then
                int_GDat_Art = 3
            End If

            If GM1_GebTag = "<>" Then
                int_GDat_Art = 4
            End If
            If GM1_GebTag = "<" Or GM1_GebTag = ">" Or GM1_GebTag = "<>" Then
                GM1_GebTag = ""
            End If
            .tx_10_GDat_TT.Text = GM1_GebTag

            .tx_10_GOrt.Text = GM1_GebOrt
            .tx_10_SDat_MM.Text = GM1_StMonat
            .tx_10_SDat_JJ.Text = GM1_StJahr
            ' The same rule applies to the death date, whose kind goes into int_SDat_Art.
            int_SDat_Art = 1
            If GM1_StTag = "<" Then
                int_SDat_Art = 2
            End If

            If GM1_StTag = ">" Then
                int_SDat_Art = 3
            End If

            If GM1_StTag = "<>" Then
                int_SDat_Art = 4
            End If
            If GM1_StTag = "<" Or GM1_StTag = ">" Or GM1_StTag = "<>" Then
                GM1_StTag = ""
            End If
            .tx_10_SDat_TT.Text = GM1_StTag

            .tx_10_SOrt.Text = GM1_StOrt


        End With

        str_AktDat = GM1_AnlDat
        Person_Insert()

        int_Imp01 = int_Imp01 + 1

    End Sub

    ''' <summary>
    ''' Writes a baptism record when any of seven fields is set. GM1_TaufReg, GM1_KonReg or
    ''' GM1_Konfess alone do not count, while GM1_Text does, so a person who has only a note also
    ''' gets a baptism record.
    ''' </summary>
    Public Shared Sub Trans_Neu_t02()
        If GM1_TaufDat = "" And
            GM1_TaufIn = "" And
            GM1_KonfDat = "" And
            GM1_Konfin = "" And
            GM1_KonRegin = "" And
            GM1_Text = "" And
            GM1_TaufRegIn = "" Then
            Exit Sub
        End If

        ' A date of just ".." skips the baptism even when other fields are set.
        If GM1_TaufDat = ".." Then
            Exit Sub
        End If

        With GalvaTor
            If GM1_Konfess = "" Then
                GM1_Konfess = "rk"
            End If

            .cbx_11_Konf.Text = GM1_Konfess
            ' Dates are fixed-width ddmmyyyy text: "12031890" gives day "12", month "03" and year
            ' "1890". A shorter value gives shorter or empty parts, since Mid returns only the
            ' characters that are there.
            .tx_11_TDat_TT.Text = Mid(GM1_TaufDat, 1, 2)
            .tx_11_TDat_MM.Text = Mid(GM1_TaufDat, 3, 2)
            .tx_11_TDat_JJ.Text = Mid(GM1_TaufDat, 5, 4)

            ' GM1_TaufKirche is set only by Tauf_Ort, which splits the place into place and church.
            GM1_TaufKirche = ""
            ' Must run before the boxes below are filled, since it rewrites GM1_TaufIn to hold
            ' only the place.
            Tauf_Ort()
            .tx_11_Tauf_Ort.Text = GM1_TaufIn
            .tx_11_Tauf_Kirche.Text = GM1_TaufKirche

            .tx_11_FDat_TT.Text = Mid(GM1_KonfDat, 1, 2)
            .tx_11_FDat_MM.Text = Mid(GM1_KonfDat, 3, 2)
            .tx_11_FDat_JJ.Text = Mid(GM1_KonfDat, 5, 4)

            .tx_11_FOrt.Text = GM1_Konfin
            .tx_11_FKirche.Text = GM1_KonRegin

            .rtx_11_Bemerk.Text = ""

        End With

        Person_Taufe_Insert()

        int_Imp02 = int_Imp02 + 1

    End Sub
    ''' <summary>
    ''' Splits GM1_TaufIn at its first blank or comma into place and church, and drops a bracket
    ''' found in the first or second position of the church. It then fills in a fixed church for a
    ''' set of place names when no church was given.
    ''' </summary>
    Public Shared Sub Tauf_Ort()

        Dim str_Ort As String = ""
        Dim str_Kirche As String = ""
        Dim int_Len As Integer
        Dim int_I As Integer
        Dim int_J As Integer


        int_Len = Len(GM1_TaufIn)
        int_I = 0
        int_J = 0

        ' A value shorter than two characters is kept as it is and gets no church.
        If int_Len < 2 Then
            Exit Sub
        End If

        ' The first separator decides the split. A blank means place then church, and a comma
        ' means church then place. For example, "Ahlen Marien" gives place "Ahlen" and church
        ' "Marien", and "Marien,Ahlen" gives the same. Without any separator, the assignment at
        ' the end of each pass leaves the whole text as the place.
        For int_I = 1 To int_Len
            If Mid(GM1_TaufIn, int_I, 1) = " " Then
                str_Ort = Mid(GM1_TaufIn, 1, int_I - 1)
                str_Kirche = Mid(GM1_TaufIn, int_I + 1, int_Len - int_I)
                Exit For

            End If
            If Mid(GM1_TaufIn, int_I, 1) = "," Then
                str_Kirche = Mid(GM1_TaufIn, 1, int_I - 1)
                str_Ort = Mid(GM1_TaufIn, int_I + 1, int_Len - int_I)
                Exit For
            End If

            str_Ort = GM1_TaufIn

        Next int_I

        GM1_TaufIn = str_Ort
        GM1_TaufKirche = str_Kirche

        ' Mid used as a statement overwrites the bracket with a blank, which the Trim below
        ' removes; for example "(St. Marien" becomes "St. Marien".
        If Mid(GM1_TaufKirche, 1, 1) = "(" Then
            Mid(GM1_TaufKirche, 1, 1) = " "
        End If
        If Mid(GM1_TaufKirche, 2, 1) = "(" Then
            Mid(GM1_TaufKirche, 2, 1) = " "
        End If

        GM1_TaufIn = Trim(GM1_TaufIn)
        GM1_TaufKirche = Trim(GM1_TaufKirche)

        ' These defaults apply only when the church is empty, so a church given in the source is
        ' kept.
        If GM1_TaufIn = "Harsewinkel" And GM1_TaufKirche = "" Then
            GM1_TaufKirche = "St. Lucia"
        End If
        If GM1_TaufIn = "Beckum" And GM1_TaufKirche = "" Then
            GM1_TaufKirche = "St. Stephanus"
        End If

        If (GM1_TaufIn = "Wadersloh" Or
                GM1_TaufIn = "Ostenfelde") And
                GM1_TaufKirche = "" Then
            GM1_TaufKirche = "St. Margaretha"
        End If

        If (GM1_TaufIn = "Walstedde" Or
                GM1_TaufIn = "Dolberg" Or
                GM1_TaufIn = "Stromberg") And
                GM1_TaufKirche = "" Then
            GM1_TaufKirche = "St. Lambertus"
        End If

        If GM1_TaufIn = "Diestedde" And GM1_TaufKirche = "" Then
            GM1_TaufKirche = "St. Nikolaus"
        End If
        If GM1_TaufIn = "Freckenhorst" And GM1_TaufKirche = "" Then
            GM1_TaufKirche = "St. Bonifatius"
        End If

        If GM1_TaufIn = "Sendenhorst" And GM1_TaufKirche = "" Then
            GM1_TaufKirche = "St. Martin"
        End If
        If (GM1_TaufIn = "Vorhelm" Or GM1_TaufIn = "Vellern") And GM1_TaufKirche = "" Then
            GM1_TaufKirche = "St. Pankratius"
        End If

        If GM1_TaufIn = "Lippborg" And GM1_TaufKirche = "" Then
            GM1_TaufKirche = "St. Cornelius"
        End If
        If GM1_TaufIn = "Ennigerloh" And GM1_TaufKirche = "" Then
            GM1_TaufKirche = "St. Jakobus"
        End If
        If GM1_TaufIn = "Lüdinghausen" And GM1_TaufKirche = "" Then
            GM1_TaufKirche = "St. Felizitas"
        End If

        ' The two reverse cases: a church text with an empty place gets "Ahlen" as its place and a
        ' rewritten church name.
        If GM1_TaufKirche = "Marien Ahlen" And GM1_TaufIn = "" Then
            GM1_TaufIn = "Ahlen"
            GM1_TaufKirche = "St. Marien"
        End If

        If GM1_TaufKirche = "Bartholomäus Ahl" And GM1_TaufIn = "" Then
            GM1_TaufIn = "Ahlen"
            GM1_TaufKirche = "St. Bartholomäus"
        End If


    End Sub

    ''' <summary>
    ''' Writes a burial record when any of the five burial fields is set; the boxes for grave
    ''' location and priest are emptied each time.
    ''' </summary>
    Public Shared Sub Trans_Neu_t03()

        If GM1_BeerdDat = "" And
            GM1_BeerdIn = "" And
            GM1_GrabIn = "" And
            GM1_GrabNr = "" And
            GM1_Todesursache = "" Then
            Exit Sub
        End If

        With GalvaTor
            .tx_12_BDat_TT.Text = Mid(GM1_BeerdDat, 1, 2)
            .tx_12_BDat_MM.Text = Mid(GM1_BeerdDat, 3, 2)
            .tx_12_BDat_JJ.Text = Mid(GM1_BeerdDat, 5, 4)
            .tx_12_B_Ort.Text = GM1_BeerdIn
            .tx_12_Friedhof.Text = GM1_GrabIn
            .tx_12_Grablage.Text = ""
            .tx_12_Tod_Ursache.Text = GM1_Todesursache
            .tx_12_Priester.Text = ""

            .rtx_12_Bemerk.Text = ""

        End With

        Person_Beerd_Insert()

        int_Imp03 = int_Imp03 + 1

    End Sub

    Public Shared Sub Trans_Neu_t05_Eltern()
        ' Person_Insert (Trans_Neu_t01) has written the parents' role rows already; a second
        ' Person_Eltern_Neu would write each of them twice. Only the counter is kept here.
        p_int_ID = GM_Nr
        dbl_Vater = Val(GM1_Vater)
        dbl_Mutter = Val(GM1_Mutter)
        ' This is a string comparison: any parent number that sorts after "0" counts. For example,
        ' "12" counts, while "" and "0" do not.
        If GM1_Vater > "0" Then
            int_Imp06 = int_Imp06 + 1
        End If
        If GM1_Mutter > "0" Then
            int_Imp06 = int_Imp06 + 1
        End If
    End Sub

    ''' <summary>
    ''' Stores a non-empty source note as the person's text through the box rtx_16_1.
    ''' </summary>
    Public Shared Sub Trans_Neu_t12()

        If GM1_Text = "" Then
            Exit Sub
        End If

        With GalvaTor
            .rtx_16_1.Text = GM1_Text
            Person_Text_Insert()
            int_Imp05 = int_Imp05 + 1
        End With

    End Sub

    Public Shared Sub Trans_Ehe()

    End Sub

    ''' <summary>
    ''' For each person, joins column 4 of every famdat row whose ART contains a 1 into one note;
    ''' for example, rows "X" and "Y" give "Taufpaten: X, Y". The note is written into t02_Bemerk,
    ''' put into the name box of GalvaTor_PersK, and passed to Person_Aufgabe_Insert with "Anlage
    ''' Paten" and field number 35.
    ''' </summary>
    Public Shared Sub Trans_Paten()
        'Taufpaten

        Dim myReaderGM As OleDbDataReader
        Dim int_I As Integer
        Dim str_sel As String
        Dim dbl_Max_Sic As Double = 0
        Dim int_GM_Anz5 As Integer
        Dim str_GM_1 As String

        GM5_TabIndex = 1

        str_sel = ""
        ' LIKE '%1%' matches any ART that contains the digit 1 anywhere, e.g. "1" or "14"; the
        ' count is used only for the log.
        int_GM_Anz5 = GetNumberOfRecordsTyp(conGM, "famdat", " where ART LIKE '%1%'")
        str_GM_1 = "Anzahl Datensätze Quelle Pate: " & int_GM_Anz5.ToString
        Using createdText As System.IO.StreamWriter = System.IO.File.AppendText(str_LogFile)
            createdText.WriteLine(str_GM_1)
        End Using

        dbl_Max_Sic = p_int_ID

        int_I = 0
        For int_I = 0 To int_GM1
            GM_Nr = GM_str_NR(int_I)

            p_int_ID = Val(GM_Nr)
            dbl_Max_ID = Val(GM_Nr)

            str_sel = " where NUMMER = '" & Replace(GM_Nr, "'", "''") & "' and ART LIKE '%1%'"
            mySelectGM.CommandText = "Select * from famdat" & str_sel

            GM5_Text = ""
            Try
                myReaderGM = mySelectGM.ExecuteReader
                Do While myReaderGM.Read

                    ' Rows with a NULL name are skipped. The first name starts the text with the
                    ' prefix "Taufpaten: ", and later names are joined with a comma.
                    myNull = IsDBNull(myReaderGM.Item(4))
                    If myNull = False Then
                        If GM5_Text <> "" Then
                            GM5_Text = GM5_Text & ", "
                        End If
                        If GM5_Text = "" Then
                            GM5_Text = "Taufpaten: "
                        End If
                        GM5_Text = GM5_Text + myReaderGM.Item(4)
1:
                    End If

                Loop
                ' A read error is ignored, and the text built up to that point is still saved.
                myReaderGM.Close()
            Catch
            End Try

            ' Any non-empty string sorts after "", so this tests for at least one name.
            If GM5_Text > "" Then

                dbl_ID = dbl_Max_ID
                ' The note becomes the whole SET clause for t02_Bemerk, with its quotes doubled,
                ' and dbl_ID holds this person's number.
                str_UString = "t02_Bemerk = '" & Replace(GM5_Text, "'", "''") & "'"

                Person_Update_T02()

                int_Imp10 = int_Imp10 + 1
                dbl_Pers_ID = dbl_ID

                With GalvaTor_PersK

                    .tx_301_Name.Text = GM5_Text
                    .tx_301_GebName.Text = ""
                    .tx_301_Vorname.Text = ""
                    .tx_301_GDat_TT.Text = ""
                    .tx_301_GDat_MM.Text = ""
                    .tx_301_GDat_JJ.Text = ""

                End With
                str_Aufgabe = "Anlage Paten"
                int_NM_FeldNr = 35
                Person_Aufgabe_Insert()

            End If

            NM_Info.Lbl_Info10.Text = "Anzahl Info Paten"
            NM_Info.Lbl_Info10Z.Text = int_Imp10.ToString

            NM_Info.Refresh()

        Next

    End Sub

    ''' <summary>
    ''' For each person, reads the famdat rows whose ART contains a 4. The partner from column 2 and
    ''' the person are looked up in t04_Ehe, and t04_FK_ID of the match goes in dbl_T41_ID to
    ''' Person_Update_T041 with a SET clause for t041_Bemerkung. Person_Aufgabe_Insert then gets
    ''' "Anlage Trauzeugen" and field number 45.
    ''' </summary>
    Public Shared Sub Trans_Zeugen()
        'Trauzeugen

        Dim myReaderGM As OleDbDataReader
        Dim int_I As Integer
        Dim str_sel As String
        Dim dbl_Max_Sic As Double = 0
        Dim str_Partner1 As String = ""
        Dim str_Partner2 As String = ""
        Dim dbl_Partner1 As Double = 0
        Dim dbl_Partner2 As Double = 0
        Dim int_GM_Anz5 As Integer
        Dim str_GM_1 As String

        GM5_TabIndex = 3

        int_GM_Anz5 = GetNumberOfRecordsTyp(conGM, "famdat", " where ART LIKE '%4%'")

        str_GM_1 = "Anzahl Datensätze Quelle Trauzeuge: " & int_GM_Anz5.ToString
        Using createdText As System.IO.StreamWriter = System.IO.File.AppendText(str_LogFile)
            createdText.WriteLine(str_GM_1)
        End Using

        dbl_Max_Sic = p_int_ID

        int_I = 0
        For int_I = 0 To int_GM1
            GM_Nr = GM_str_NR(int_I)

            p_int_ID = Val(GM_Nr)
            dbl_Max_ID = Val(GM_Nr)

            str_sel = " where NUMMER = '" & Replace(GM_Nr, "'", "''") & "' and ART LIKE '%4%'"

            mySelectGM.CommandText = "Select * from famdat" & str_sel

            GM5_Text = ""
            Try
                myReaderGM = mySelectGM.ExecuteReader
                Do While myReaderGM.Read
                    ' Both values are reset for every row, so only the last matching row of a
                    ' person is used.
                    str_Partner2 = "" : GM5_Text = ""

                    myNull = IsDBNull(myReaderGM.Item(2))
                    If myNull = False Then
                        str_Partner2 = myReaderGM.Item(2)
                    End If

                    myNull = IsDBNull(myReaderGM.Item(4))
                    If myNull = False Then
                        GM5_Text = myReaderGM.Item(4)
                    End If

                Loop
                myReaderGM.Close()
            Catch
            End Try

            If GM5_Text > "" Then

                dbl_Partner2 = Val(str_Partner2)
                ' No marriage found: the witness text goes to no marriage row.
                dbl_Partner1 = 0

                ' Both IDs are written as numbers, e.g. person 42 and partner 17 give " where
                ' t04_Partner1 = 42 and t04_Partner2 = 17". Only the order person first, partner
                ' second is searched.
                str_sel = " where t04_Partner1 = " & dbl_Max_ID.ToString & " and t04_Partner2 = " & dbl_Partner2.ToString

                ' This query runs through mySelect on the program database, not the source.
                ' Trans_Personen calls this routine after GM_famehe and before con.Close.
                mySelect.CommandText = "select * from t04_Ehe" & str_sel

                Try
                    myReaderGM = mySelect.ExecuteReader
                    ' With several matches the last t04_FK_ID wins; with none, dbl_Partner1 stays
                    ' 0.
                    Do While myReaderGM.Read

                        myNull = IsDBNull(myReaderGM.Item("t04_FK_ID"))
                        If myNull = False Then
                            dbl_Partner1 = myReaderGM.Item("t04_FK_ID")
                        End If

                    Loop
                    myReaderGM.Close()

                Catch

                End Try

                dbl_T41_ID = dbl_Partner1
                dbl_ID = dbl_Max_ID
                str_UString = "t041_Bemerkung = '" & Replace(GM5_Text, "'", "''") & "'"

                Person_Update_T041()

                int_Imp11 = int_Imp11 + 1
                dbl_Pers_ID = dbl_ID

                With GalvaTor_PersK

                    .tx_301_Name.Text = GM5_Text
                    .tx_301_GebName.Text = ""
                    .tx_301_Vorname.Text = ""
                    .tx_301_GDat_TT.Text = ""
                    .tx_301_GDat_MM.Text = ""
                    .tx_301_GDat_JJ.Text = ""

                End With
                str_Aufgabe = "Anlage Trauzeugen"
                int_NM_FeldNr = 45
                Person_Aufgabe_Insert()

            End If

            NM_Info.Lbl_Info11.Text = "Anzahl Info Trauzeugen"
            NM_Info.Lbl_Info11Z.Text = int_Imp11.ToString

            NM_Info.Refresh()

        Next

    End Sub

    Public Shared Sub Trans_Sonstiges()

    End Sub

    ''' <summary>
    ''' Returns at once when the chosen source file no longer exists. Otherwise it scans str_FileGM
    ''' from its end, so the first dot it meets is the last one in the name, and with int_Merk_Bild
    ''' = 1 it stops there.
    ''' </summary>
    Public Shared Sub GM_Exists()
        Dim int_Len As Integer
        Dim int_I As Integer

        ' Does it exists
        If System.IO.File.Exists(str_PfadGM) = False Then
            Exit Sub
        End If

        int_Len = Len(str_FileGM)

        For int_I = int_Len To 1 Step -1

            If Mid(str_FileGM, int_I, 1) = "." Then
                str_DateiEndung = Mid(str_FileName, int_I + 1, int_Len - int_I)
                str_FileName = Mid(str_FileName, 1, int_I - 1)
                If int_Merk_Bild = 1 Then
                    Exit Sub
                End If
            End If

        Next int_I

    End Sub

    ''' <summary>
    ''' Scans str_PfadGM backwards for a backslash. Setting int_I to 0 makes Next step it to -1 and
    ''' end the loop, so only the last backslash is used.
    ''' </summary>
    Public Shared Sub Pfad_GM()

        Dim int_Len As Integer
        Dim int_I As Integer

        int_Len = Len(str_PfadGM)

        For int_I = int_Len To 1 Step -1

            If Mid(str_PfadGM, int_I, 1) = "\" Then
                str_FileName = Mid(str_Path_1, int_I + 1, int_Len - int_I)
                str_Path_2 = str_Directory + "/Pic/" + str_FileName
                int_I = 0
            End If

        Next int_I

    End Sub
    ''' <summary>
    ''' For each stored person number, reads all famadr rows with that number and hands each row to
    ''' Trans_Neu_t06. Columns 0 and 9 are not read.
    ''' </summary>
    Public Shared Sub GM_famadr()

        Dim myReaderGM As OleDbDataReader
        Dim int_I As Integer
        Dim str_sel As String
        Dim int_GM_Anz4 As Integer
        Dim str_GM_1 As String

        int_GM_Anz4 = GetNumberOfRecords(conGM, "famadr")
        str_GM_1 = "Anzahl Datensätze Quelle Adressen: " & int_GM_Anz4.ToString
        Using createdText As System.IO.StreamWriter = System.IO.File.AppendText(str_LogFile)
            createdText.WriteLine(str_GM_1)
        End Using

        ' Adressen

        int_I = 0
        For int_I = 0 To int_GM1
            GM_Nr = GM_str_NR(int_I)

            p_int_ID = Val(GM_Nr)
            dbl_Max_ID = Val(GM_Nr)

            str_sel = " where NUMMER = '" & Replace(GM_Nr, "'", "''") & "'"

            mySelectGM.CommandText = "Select * from famadr" & str_sel

            Try
                myReaderGM = mySelectGM.ExecuteReader
                Do While myReaderGM.Read
                    ' Emptied per row, so a NULL column gives "" instead of the value of the
                    ' address before.
                    GM4_Leeren()

                    myNull = IsDBNull(myReaderGM.Item(1))
                    If myNull = False Then
                        GM4_Land = myReaderGM.Item(1)
                    End If

                    myNull = IsDBNull(myReaderGM.Item(2))
                    If myNull = False Then
                        GM4_PLZ = myReaderGM.Item(2)
                    End If

                    myNull = IsDBNull(myReaderGM.Item(3))
                    If myNull = False Then
                        GM4_Ort = myReaderGM.Item(3)
                    End If

                    myNull = IsDBNull(myReaderGM.Item(4))
                    If myNull = False Then
                        GM4_Strasse = myReaderGM.Item(4)
                    End If

                    myNull = IsDBNull(myReaderGM.Item(5))
                    If myNull = False Then
                        GM4_Tel1 = myReaderGM.Item(5)
                    End If

                    myNull = IsDBNull(myReaderGM.Item(6))
                    If myNull = False Then
                        GM4_Tel2 = myReaderGM.Item(6)
                    End If

                    myNull = IsDBNull(myReaderGM.Item(7))
                    If myNull = False Then
                        GM4_von = myReaderGM.Item(7)
                    End If

                    myNull = IsDBNull(myReaderGM.Item(8))
                    If myNull = False Then
                        GM4_bis = myReaderGM.Item(8)
                    End If

                    myNull = IsDBNull(myReaderGM.Item(10))
                    If myNull = False Then
                        GM4_Fax = myReaderGM.Item(10)
                    End If

                    myNull = IsDBNull(myReaderGM.Item(11))
                    If myNull = False Then
                        GM4_Mail = myReaderGM.Item(11)
                    End If

                    ' Eight underscores mean no date. Turning them into "" lets the emptiness test
                    ' in Trans_Neu_t06 see the missing date and leaves the date boxes empty.
                    If GM4_von = "________" Then
                        GM4_von = ""
                    End If

                    If GM4_bis = "________" Then
                        GM4_bis = ""
                    End If

                    Trans_Neu_t06()

                Loop
                ' A failing query or read is ignored, and the loop goes on with the next person.
                myReaderGM.Close()

            Catch ex As Exception
            End Try

        Next


    End Sub
    ''' <summary>
    ''' Skips a row unless a date, country, postcode or street is set, so a row with only a place,
    ''' phone or mail is not written. The dates are split as ddmmyyyy, e.g. "01021900" gives "01",
    ''' "02" and "1900".
    ''' </summary>
    Public Shared Sub Trans_Neu_t06()

        If GM4_bis = "" And
            GM4_von = "" And
            GM4_Land = "" And
            GM4_PLZ = "" And
            GM4_Strasse = "" Then
            Exit Sub
        End If

        With GalvaTor
            .tx_14_Land.Text = GM4_Land
            .tx_14_PLZ.Text = GM4_PLZ
            .tx_14_Strasse.Text = GM4_Strasse
            .tx_14_Ort.Text = GM4_Ort
            .tx_14_Tel1.Text = GM4_Tel1
            .tx_14_Tel2.Text = GM4_Tel2
            .tx_14_Fax.Text = GM4_Fax
            .tx_14_Mail.Text = GM4_Mail

            .tx_14_Dat1_TT.Text = Mid(GM4_von, 1, 2)
            .tx_14_Dat1_MM.Text = Mid(GM4_von, 3, 2)
            .tx_14_Dat1_JJ.Text = Mid(GM4_von, 5, 4)

            .tx_14_Dat2_TT.Text = Mid(GM4_bis, 1, 2)
            .tx_14_Dat2_MM.Text = Mid(GM4_bis, 3, 2)
            .tx_14_Dat2_JJ.Text = Mid(GM4_bis, 5, 4)

            .rtx_12_Bemerk.Text = ""

        End With

        Person_Adresse_Insert()
        int_Imp04 = int_Imp04 + 1

        ' The progress window is updated after every address, not only after each person.
        NM_Info.Lbl_Info04.Text = "Anzahl Datensätze Adresse"
        NM_Info.Lbl_Info04Z.Text = int_Imp04.ToString
        NM_Info.Refresh()

    End Sub
    ''' <summary>
    ''' For each stored person number, reads the famdat rows whose ART contains a 2 and passes
    ''' column 4 of each row to Trans_Neu_t07, so one person can get several occupations.
    ''' </summary>
    Public Shared Sub GM_famdat()

        Dim myReaderGM As OleDbDataReader
        Dim int_I As Integer
        Dim str_sel As String
        Dim int_GM_Anz5 As Integer
        Dim str_GM_1 As String

        ' Beruf ..Art 2

        int_GM_Anz5 = GetNumberOfRecordsTyp(conGM, "famdat", " where ART LIKE '%2%'")
        str_GM_1 = "Anzahl Datensätze Quelle Beruf: " & int_GM_Anz5.ToString
        Using createdText As System.IO.StreamWriter = System.IO.File.AppendText(str_LogFile)
            createdText.WriteLine(str_GM_1)
        End Using

        int_I = 0
        For int_I = 0 To int_GM1
            GM_Nr = GM_str_NR(int_I)
            p_int_ID = Val(GM_Nr)
            dbl_Max_ID = Val(GM_Nr)

            str_sel = " where NUMMER = '" & Replace(GM_Nr, "'", "''") & "' and ART LIKE '%2%'"

            mySelectGM.CommandText = "Select * from famdat" & str_sel
            Try
                myReaderGM = mySelectGM.ExecuteReader
                Do While myReaderGM.Read
                    ' Reset per row, so a NULL text gives "" and Trans_Neu_t07 skips that row.
                    GM5_Text = ""

                    myNull = IsDBNull(myReaderGM.Item(4))
                    If myNull = False Then
                        GM5_Text = myReaderGM.Item(4)
                    End If

                    Trans_Neu_t07()

                Loop
                myReaderGM.Close()
            Catch
            End Try

        Next

    End Sub

    ''' <summary>
    ''' Writes one occupation through the box tx_15_Beruf when the text is not empty.
    ''' </summary>
    Public Shared Sub Trans_Neu_t07()

        If GM5_Text > "" Then
            With GalvaTor
                .tx_15_Beruf.Text = GM5_Text
            End With

            Person_Beruf_Insert()

            int_Imp07 = int_Imp07 + 1

            NM_Info.Lbl_Info07.Text = "Anzahl Datensätze Berufe"
            NM_Info.Lbl_Info07Z.Text = int_Imp07.ToString
            NM_Info.Refresh()

        End If


    End Sub

    ''' <summary>
    ''' Reads table fame in one pass rather than per person. Columns 0 and 1 are the two partner
    ''' numbers; the other columns hold the date, place and official groups that Trans_Neu_t041 maps
    ''' into the marriage boxes. Column 25 is not read.
    ''' </summary>
    Public Shared Sub GM_famehe()

        Dim myReaderGM As OleDbDataReader
        Dim int_GM_Anz6 As Integer

        int_GM_Anz6 = GetNumberOfRecords(conGM, "fame")
        Using createdText As System.IO.StreamWriter = System.IO.File.AppendText(str_LogFile)
            GM_str_1 = "Anzahl Datensätze Quelle Ehe: " & int_GM_Anz6.ToString
            createdText.WriteLine(GM_str_1)
        End Using

        mySelectGM.CommandText = "select * from fame"

        Try
            myReaderGM = mySelectGM.ExecuteReader
            Do While myReaderGM.Read
                GM6_Leeren()

                myNull = IsDBNull(myReaderGM.Item(0))
                If myNull = False Then
                    GM6_ID1 = myReaderGM.Item(0)
                End If

                myNull = IsDBNull(myReaderGM.Item(1))
                If myNull = False Then
                    GM6_ID2 = myReaderGM.Item(1)
                End If

                myNull = IsDBNull(myReaderGM.Item(2))
                If myNull = False Then
                    GM6_Text = myReaderGM.Item(2)
                End If

                myNull = IsDBNull(myReaderGM.Item(3))
                If myNull = False Then
                    GM6_KDat_TT = myReaderGM.Item(3)
                End If

                myNull = IsDBNull(myReaderGM.Item(4))
                If myNull = False Then
                    GM6_KDat_MM = myReaderGM.Item(4)
                End If

                myNull = IsDBNull(myReaderGM.Item(5))
                If myNull = False Then
                    GM6_KDat_JJ = myReaderGM.Item(5)
                End If

                myNull = IsDBNull(myReaderGM.Item(6))
                If myNull = False Then
                    GM6_K_Ort = myReaderGM.Item(6)
                End If

                myNull = IsDBNull(myReaderGM.Item(7))
                If myNull = False Then
                    GM6_K_Priester = myReaderGM.Item(7)
                End If

                myNull = IsDBNull(myReaderGM.Item(8))
                If myNull = False Then
                    GM6_SDat_TT = myReaderGM.Item(8)
                End If

                myNull = IsDBNull(myReaderGM.Item(9))
                If myNull = False Then
                    GM6_SDat_MM = myReaderGM.Item(9)
                End If

                myNull = IsDBNull(myReaderGM.Item(10))
                If myNull = False Then
                    GM6_SDat_JJ = myReaderGM.Item(10)
                End If

                myNull = IsDBNull(myReaderGM.Item(11))
                If myNull = False Then
                    GM6_S_Ort = myReaderGM.Item(11)
                End If

                myNull = IsDBNull(myReaderGM.Item(12))
                If myNull = False Then
                    GM6_S_Beamter = myReaderGM.Item(12)
                End If

                myNull = IsDBNull(myReaderGM.Item(13))
                If myNull = False Then
                    GM6_KEnde_TT = myReaderGM.Item(13)
                End If

                myNull = IsDBNull(myReaderGM.Item(14))
                If myNull = False Then
                    GM6_KEnde_MM = myReaderGM.Item(14)
                End If

                myNull = IsDBNull(myReaderGM.Item(15))
                If myNull = False Then
                    GM6_KEnde_JJ = myReaderGM.Item(15)
                End If

                myNull = IsDBNull(myReaderGM.Item(16))
                If myNull = False Then
                    GM6_SEnde_TT = myReaderGM.Item(16)
                End If

                myNull = IsDBNull(myReaderGM.Item(17))
                If myNull = False Then
                    GM6_SEnde_MM = myReaderGM.Item(17)
                End If

                myNull = IsDBNull(myReaderGM.Item(18))
                If myNull = False Then
                    GM6_SEnde_JJ = myReaderGM.Item(18)
                End If

                myNull = IsDBNull(myReaderGM.Item(19))
                If myNull = False Then
                    GM6_K_Urk = myReaderGM.Item(19)
                End If

                myNull = IsDBNull(myReaderGM.Item(20))
                If myNull = False Then
                    GM6_S_Urk = myReaderGM.Item(20)
                End If

                myNull = IsDBNull(myReaderGM.Item(21))
                If myNull = False Then
                    GM6_KEnde_Urk = myReaderGM.Item(21)
                End If

                myNull = IsDBNull(myReaderGM.Item(22))
                If myNull = False Then
                    GM6_SEnde_Urk = myReaderGM.Item(22)
                End If

                myNull = IsDBNull(myReaderGM.Item(23))
                If myNull = False Then
                    GM6_VDat = myReaderGM.Item(23)
                End If

                myNull = IsDBNull(myReaderGM.Item(24))
                If myNull = False Then
                    GM6_VOrt = myReaderGM.Item(24)
                End If

                myNull = IsDBNull(myReaderGM.Item(26))
                If myNull = False Then
                    GM6_Kirche = myReaderGM.Item(26)
                End If

                ' The start dates and the S-end date are trimmed, and a part of four underscores
                ' becomes "", so for example "____" in the month gives an empty month box.
                GM6_KDat_JJ = Trim(GM6_KDat_JJ)
                GM6_KDat_MM = Trim(GM6_KDat_MM)
                GM6_KDat_TT = Trim(GM6_KDat_TT)
                GM6_SDat_JJ = Trim(GM6_SDat_JJ)
                GM6_SDat_MM = Trim(GM6_SDat_MM)
                GM6_SDat_TT = Trim(GM6_SDat_TT)
                GM6_SEnde_JJ = Trim(GM6_SEnde_JJ)
                GM6_SEnde_MM = Trim(GM6_SEnde_MM)
                GM6_SEnde_TT = Trim(GM6_SEnde_TT)

                If GM6_KDat_JJ = "____" Then
                    GM6_KDat_JJ = ""
                End If

                If GM6_KDat_MM = "____" Then
                    GM6_KDat_MM = ""
                End If

                If GM6_KDat_TT = "____" Then
                    GM6_KDat_TT = ""
                End If
                If GM6_SDat_JJ = "____" Then
                    GM6_SDat_JJ = ""
                End If

                If GM6_SDat_MM = "____" Then
                    GM6_SDat_MM = ""
                End If

                If GM6_SDat_TT = "____" Then
                    GM6_SDat_TT = ""
                End If

                If GM6_SEnde_JJ = "____" Then
                    GM6_SEnde_JJ = ""
                End If

                If GM6_SEnde_MM = "____" Then
                    GM6_SEnde_MM = ""
                End If

                If GM6_SEnde_TT = "____" Then
                    GM6_SEnde_TT = ""
                End If

                GM6_K_Ort = LTrim(GM6_K_Ort)
                GM6_K_Priester = LTrim(GM6_K_Priester)
                GM6_K_Urk = LTrim(GM6_K_Urk)
                GM6_KEnde_Urk = LTrim(GM6_KEnde_Urk)
                GM6_Kirche = LTrim(GM6_Kirche)

                GM6_S_Beamter = LTrim(GM6_S_Beamter)
                GM6_S_Ort = LTrim(GM6_S_Ort)
                GM6_S_Urk = LTrim(GM6_S_Urk)
                GM6_Text = LTrim(GM6_Text)
                GM6_SEnde_Urk = LTrim(GM6_SEnde_Urk)
                GM6_VOrt = LTrim(GM6_VOrt)

                Trans_Neu_t041()

            Loop
            myReaderGM.Close()

        Catch ex As Exception
            ' An error ends the whole marriage loop; it is shown, and the import goes on with
            ' GM_fabild.
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Sets dbl_ID to the first partner and dbl_Sel_ID to the second, then fills the marriage
    ''' boxes. The S date, place and official go into the first group; the K date, place, church and
    ''' priest go into the second; the S-end date goes into the third; and the text goes into the
    ''' remark.
    ''' </summary>
    Public Shared Sub Trans_Neu_t041()

        dbl_ID = Val(GM6_ID1)
        dbl_Sel_ID = Val(GM6_ID2)

        With GalvaTor
            .tx_13_Dat1_TT.Text = GM6_SDat_TT
            .tx_13_Dat1_MM.Text = GM6_SDat_MM
            .tx_13_Dat1_JJ.Text = GM6_SDat_JJ

            .tx_13_Ort1.Text = GM6_S_Ort
            .tx_13_Beamter.Text = GM6_S_Beamter

            .tx_13_Dat2_TT.Text = GM6_KDat_TT
            .tx_13_Dat2_MM.Text = GM6_KDat_MM
            .tx_13_Dat2_JJ.Text = GM6_KDat_JJ

            .tx_13_Ort2.Text = GM6_K_Ort
            .tx_13_Kirche.Text = GM6_Kirche
            .tx_13_Priester.Text = GM6_K_Priester

            .tx_13_Dat3_TT.Text = GM6_SEnde_TT
            .tx_13_Dat3_MM.Text = GM6_SEnde_MM
            .tx_13_Dat3_JJ.Text = GM6_SEnde_JJ


            .rtx_13_Bemerk.Text = GM6_Text

            Person_Ehe_041()

            int_Imp08 = int_Imp08 + 1

        End With

        NM_Info.Lbl_Info08.Text = "Anzahl Datensätze Ehe"
        NM_Info.Lbl_Info08Z.Text = int_Imp08.ToString
        NM_Info.Refresh()

    End Sub
    ''' <summary>
    ''' Reads table fabild in one pass. Column 0 is the person number, column 2 the full file path
    ''' and column 3 the description, held in GM6_ID1, GM6_K_Priester and GM6_K_Ort. Only files that
    ''' exist are imported; missing files are listed in the log, and the picture count is logged
    ''' after the loop.
    ''' </summary>
    Public Shared Sub GM_fabild()

        Dim myReaderGM As OleDbDataReader

        Dim int_Len As Integer
        Dim int_I As Integer
        Dim int_GM_Anz9 As Integer

        int_GM_Anz9 = GetNumberOfRecords(conGM, "fabild")
        Using createdText As System.IO.StreamWriter = System.IO.File.AppendText(str_LogFile)
            GM_str_1 = "Anzahl Datensätze Quelle Pic/Dok: " & int_GM_Anz9.ToString
            createdText.WriteLine(GM_str_1)
        End Using

        mySelectGM.CommandText = "select * from fabild"

        Try
            myReaderGM = mySelectGM.ExecuteReader
            Do While myReaderGM.Read
                GM6_Leeren()

                myNull = IsDBNull(myReaderGM.Item(0))
                If myNull = False Then
                    GM6_ID1 = myReaderGM.Item(0)
                End If

                myNull = IsDBNull(myReaderGM.Item(2))
                If myNull = False Then
                    GM6_K_Priester = myReaderGM.Item(2)
                End If

                myNull = IsDBNull(myReaderGM.Item(3))
                If myNull = False Then
                    GM6_K_Ort = myReaderGM.Item(3)
                End If

                ' The bare file name is whatever follows the last backslash, e.g. D:\x\a.jpg gives
                ' a.jpg; a path without a backslash leaves str_FileName empty. Setting int_I to 0
                ' ends the backwards loop after the first match.
                str_FileName = ""
                int_Len = Len(GM6_K_Priester)

                For int_I = int_Len To 1 Step -1

                    If Mid(GM6_K_Priester, int_I, 1) = "\" Then
                        str_FileName = Mid(GM6_K_Priester, int_I + 1, int_Len - int_I)
                        int_I = 0
                    End If

                Next int_I

                If System.IO.File.Exists(GM6_K_Priester) Then
                    Trans_Neu_t09()
                Else
                    Using createdText As System.IO.StreamWriter = System.IO.File.AppendText(str_LogFile)
                        GM_str_1 = "Bild-Datei nicht vorhanden: " & GM6_K_Priester.ToString
                        createdText.WriteLine(GM_str_1)
                    End Using

                End If

            Loop
            myReaderGM.Close()
            Using createdText As System.IO.StreamWriter = System.IO.File.AppendText(str_LogFile)
                GM_str_1 = "Bild-übernommen: " & int_Imp09.ToString
                createdText.WriteLine(GM_str_1)
            End Using

        Catch ex As Exception
            ' After an error the final count line is not written to the log, since that line sits
            ' inside the Try.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The picture is tied to the person number from column 0 and copied under its bare file name
    ''' into that person's picture folder.
    ''' </summary>
    Public Shared Sub Trans_Neu_t09()

        ' The person number goes into dbl_ID and the description into tx_01_Bez before
        ' Bild_Insert; dbl_ID also names the picture folder below.
        dbl_ID = Val(GM6_ID1)
        GalvaTor.tx_01_Bez.Text = GM6_K_Ort
        Bild_Insert()
        int_Imp09 = int_Imp09 + 1

        With GalvaTor
            ' The person's folder of the picture path, where Tab_Bilder looks, e.g. Pic\#000042\. If
            ' the copy fails, the exception leaves the loop in GM_fabild and the remaining pictures
            ' are skipped.
            str_PicDirectory = str_Pfad_Pic & "\#" & dbl_ID.ToString("000000") & "\"
            My.Computer.FileSystem.CreateDirectory(str_PicDirectory)
            FileCopy(GM6_K_Priester, str_PicDirectory + str_FileName)
        End With

        NM_Info.Lbl_Info09.Text = "Anzahl Datensätze Bilder"
        NM_Info.Lbl_Info09Z.Text = int_Imp09.ToString
        NM_Info.Refresh()

    End Sub

    ' The fields a source row reads, emptied before each row, so a NULL column gives "" and not
    ' the value of the row before.
    Public Shared Sub GM1_Leeren()
        GM1_Name = "" : GM1_Vorname = "" : GM1_Titel = "" : GM1_Vater = "" : GM1_Mutter = "" : GM1_Text = ""
        GM1_Geschlecht = "" : GM1_GebTag = "" : GM1_GebMonat = "" : GM1_GebJahr = "" : GM1_StTag = "" : GM1_StMonat = ""
        GM1_StJahr = "" : GM1_GebOrt = "" : GM1_StOrt = "" : GM1_Name2 = "" : GM1_GebName = "" : GM1_GNummer = ""
        GM1_SNummer = "" : GM1_Konfess = "" : GM1_TaufDat = "" : GM1_TaufIn = "" : GM1_TaufReg = "" : GM1_TaufRegIn = ""
        GM1_KonfDat = "" : GM1_Konfin = "" : GM1_KonReg = "" : GM1_KonRegin = "" : GM1_GebRegIn = "" : GM1_GesRegIn = ""
        GM1_BeerdDat = "" : GM1_BeerdIn = "" : GM1_GrabNr = "" : GM1_GrabIn = "" : GM1_Todesursache = ""
        GM1_AnlDat = "" : GM1_AenDat = ""
    End Sub
    ''' <summary>
    ''' Plays the same role for address rows: emptied before each famadr row, so a NULL column gives
    ''' "".
    ''' </summary>
    Public Shared Sub GM4_Leeren()
        GM4_Land = "" : GM4_PLZ = "" : GM4_Ort = "" : GM4_Strasse = "" : GM4_Tel1 = "" : GM4_Tel2 = ""
        GM4_von = "" : GM4_bis = "" : GM4_Fax = "" : GM4_Mail = ""
    End Sub
    ''' <summary>
    ''' Shared by marriage rows and picture rows, which use some of the same fields for different
    ''' columns; it is emptied before each row of either table.
    ''' </summary>
    Public Shared Sub GM6_Leeren()
        GM6_ID1 = "" : GM6_ID2 = "" : GM6_Text = "" : GM6_KDat_TT = "" : GM6_KDat_MM = "" : GM6_KDat_JJ = ""
        GM6_K_Ort = "" : GM6_K_Priester = "" : GM6_SDat_TT = "" : GM6_SDat_MM = "" : GM6_SDat_JJ = "" : GM6_S_Ort = ""
        GM6_S_Beamter = "" : GM6_KEnde_TT = "" : GM6_KEnde_MM = "" : GM6_KEnde_JJ = "" : GM6_SEnde_TT = "" : GM6_SEnde_MM = ""
        GM6_SEnde_JJ = "" : GM6_K_Urk = "" : GM6_S_Urk = "" : GM6_KEnde_Urk = "" : GM6_SEnde_Urk = ""
        GM6_VDat = "" : GM6_VOrt = "" : GM6_Kirche = ""
    End Sub

    Public Shared Sub Trans_Update_t02()

        dbl_ID = Val(GM6_ID1)

        str_UString = str_UString + "t02_Bemerk = '" + Replace(GM5_Text, "'", "''")

        Person_Update_T02()

    End Sub
End Class
