' Imports a GEDCOM file into the program's database in three stages: the user chooses the file and
' a log is started, the file is read into parallel arrays, and those arrays are written out
' through the main form's input fields and the person insert routines. Open_GedCom reads the file
' twice. The first pass counts level 0 INDI lines to size the person arrays. The second pass
' routes each line by its leading level digit, by a record state in int_GedFound and by the event
' flags int_GdMerk_*. Persons fill slots 1 to int_GedAnz of the Ged_ arrays, while families and
' CHIL lines grow Ged_P1/Ged_P2 and Ged_Kind/Ged_KindFam. Data moves through shared variables and
' form controls rather than parameters, so Transfer_Tabellen must run after both passes and its
' own calls must keep their order.
Imports System.IO
Imports GalvaTor.Cls_00_Def

Friend Class Cls_02_DB_Import_GedCom
    ''' <summary>
    ''' Runs the three stages in order: Open_GedCom needs the path set by GedCom_Auswahl, and
    ''' Transfer_Tabellen needs the arrays that Open_GedCom fills.
    ''' </summary>
    Public Shared Sub Imp_GedCom()
        '   lese GedCom File
        Call GedCom_Auswahl()
        '   Abbruch im Dialog: nichts einlesen
        If str_PfadGed = "" Then Return
        Call Open_GedCom()
        Call Transfer_Tabellen()
    End Sub

	''' <summary>
	''' Lets the user pick one .ged file with the main form's shared file dialog, starting in
	''' str_LW_INI. On OK it keeps the full path in str_PfadGed and str_FileGed and creates a new
	''' log file. On cancel it leaves str_PfadGed empty, which Imp_GedCom tests before going on.
	''' </summary>
	Public Shared Sub GedCom_Auswahl()
		'   start dialog, choose ged file
		Dim ofd_Pic As OpenFileDialog = GalvaTor.ofd_Pic

		ofd_Pic.Filter = "Gedcom-Dateien|*.ged"
		ofd_Pic.InitialDirectory = str_LW_INI
		ofd_Pic.Multiselect = False
		If ofd_Pic.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			' The stream is closed right after it is opened, and Open_GedCom later reads the file
			' again by its path.
			myStream = ofd_Pic.OpenFile()
			str_PfadGed = ofd_Pic.FileName
			str_FileGed = ofd_Pic.FileName
			myStream.Close()
			' The log name joins str_Directory and str_AktDat1. CreateText replaces a file of the
			' same name, and every later step only appends to it.
			str_LogFile = str_Directory & "/LogImpGed" & str_AktDat1 & ".txt"
			Using sw As IO.StreamWriter = IO.File.CreateText(str_LogFile)
				sw.WriteLine("Import GedCom")
				sw.WriteLine("Startzeit: " & System.DateTime.Now)
			End Using
			ofd_Pic.Dispose()
		Else
			str_PfadGed = ""
			Return
		End If

	End Sub

    ''' <summary>
    ''' Fills the Ged_ arrays from the file in two passes. In the first pass int_GedFound only
    ''' counts lines. From the first level 0 line of the second pass, GedCom_Type reuses it as the
    ''' record state: 0 other, 1 inside a person, 2 person header, 3 inside a family. A failed open
    ''' shows the message, sets int_Total_Error to 1 and returns; when the second open fails, the
    ''' arrays are already sized but empty.
    ''' </summary>
    Public Shared Sub Open_GedCom()
        '   open ged file
        int_GedFound = 0
        int_GedAnz = 0
        int_Ged_Tab = 0
        '   lese Ged Datei 1. Durchgang - count type 0 INDI n

        Dim fs As FileStream
        Dim fx As FileStream
        Dim index1 As Integer
        Dim index2 As Integer
        Dim sr As StreamReader
        Dim str_GedTest1 As String
        Dim srx As StreamReader
        Try
            fs = New FileStream(str_PfadGed, FileMode.Open, FileAccess.Read)
        Catch ex As IOException
            MsgBox(ex.Message)
            int_Total_Error = 1
            Return
        End Try
        sr = New StreamReader(fs)
        Try
            ' Peek returns -1 at the end of the stream, so the loop reads each line exactly once.
            Do While sr.Peek <> -1
                str_Ged = sr.ReadLine
                int_GedFound = int_GedFound + 1
                ' The first character is taken as the GEDCOM level, and only the single digits 0,
                ' 1 and 2 are acted on.
                str_GedTest1 = Mid(str_Ged, 1, 1)
                If str_GedTest1 = "0" Then
                    Call GedCom_Anz()
                End If
            Loop
            sr.Close()
        Catch ex As Exception
            ' If the first pass fails, the arrays below are sized from the INDI lines counted up
            ' to that point.
            MsgBox(ex.Message)
        End Try
        ' Sizing to int_GedAnz gives indices 0 to int_GedAnz. Slot 0 stays unfilled because
        ' GedCom_ID raises int_Ged_Tab before its first write, and ReDim without Preserve also
        ' drops the values of an earlier import.
        ReDim Ged_ID(int_GedAnz)
        ReDim Ged_Name(int_GedAnz)
        ReDim Ged_Geschlecht(int_GedAnz)
        ReDim Ged_Beruf(int_GedAnz)
        ReDim Ged_GebDatum(int_GedAnz)
        ReDim Ged_Adresse(int_GedAnz)
        ReDim Ged_Religion(int_GedAnz)
        ReDim Ged_BeerdDatum(int_GedAnz)
        ReDim Ged_TaufDatum(int_GedAnz)
        ReDim Ged_StDatum(int_GedAnz)
        ReDim Ged_TaufOrt(int_GedAnz)
        ReDim Ged_BeerdOrt(int_GedAnz)
        ReDim Ged_GebOrt(int_GedAnz)
        ReDim Ged_StOrt(int_GedAnz)
        ReDim Ged_Vater(int_GedAnz)
        ReDim Ged_Mutter(int_GedAnz)
        ' Families and CHIL lines grow from index 1 in GedCom_Fam and GedKind_ID.
        int_Ged_Fam = 0
        int_Ged_Kind = 0
        ReDim Ged_P1(0)
        ReDim Ged_P2(0)
        ReDim Ged_EheDatum(0)
        ReDim Ged_EheOrt(0)
        ReDim Ged_Kind(0)
        ReDim Ged_KindFam(0)
        '   lese Ged Datei 2. Durchgang - distribute info
        Try
            ' The file is opened a second time because the first reader is already closed; error
            ' handling is the same as for the first open.
            fx = New FileStream(str_PfadGed, FileMode.Open, FileAccess.Read)
        Catch ex As IOException
            MsgBox(ex.Message)
            int_Total_Error = 1
            Return
        End Try
        srx = New StreamReader(fx)
        Try
            Do While srx.Peek <> -1
                str_Ged = srx.ReadLine
                str_GedTest1 = Mid(str_Ged, 1, 1)
                ' GedCom_Type decides from this level 0 line which record the following lines
                ' belong to.
                If str_GedTest1 = "0" Then
                    Call GedCom_Type()
                End If
                ' Every level 1 line clears the event flags, so the level 2 DATE and PLAC lines
                ' below it go to its own event only (or nowhere, e.g. under OCCU).
                If str_GedTest1 = "1" Then Call Ged_Merk_Clear()
                '   if INDI, search in Level 1
                If int_GedFound = 1 Then
                    If str_GedTest1 = "1" Then
                        '       get name
                        index1 = 0
                        ' Each tag is found anywhere in the line by a case-sensitive search, so
                        ' several tests can fire on one line. The value starts after the tag and
                        ' one space: for "1 NAME John /Doe/", IndexOf gives 2 and Mid from 8
                        ' returns "John /Doe/". The length Len - 6 reaches past the end, and Mid
                        ' cuts it there.
                        index1 = str_Ged.IndexOf("NAME")
                        If index1 > 0 Then
                            str_Ged2 = Mid(str_Ged, index1 + 6, Len(str_Ged) - 6)
                            Ged_Name(int_Ged_Tab) = str_Ged2
                        End If
                        '       get sex
                        index1 = 0
                        ' SEX has three letters, so the value starts at index1 + 5: "1 SEX M"
                        ' gives "M".
                        index1 = str_Ged.IndexOf("SEX")
                        If index1 > 0 Then
                            str_Ged2 = Mid(str_Ged, index1 + 5, Len(str_Ged) - 5)
                            Ged_Geschlecht(int_Ged_Tab) = str_Ged2
                        End If
                        '       get Beruf
                        index1 = 0
                        index1 = str_Ged.IndexOf("OCCU")
                        If index1 > 0 Then
                            str_Ged2 = Mid(str_Ged, index1 + 6, Len(str_Ged) - 6)
                            Ged_Beruf(int_Ged_Tab) = str_Ged2
                        End If
                        '       get Geburt
                        index1 = 0
                        ' BIRT carries no value of its own; it only routes the following level 2
                        ' DATE and PLAC lines to the birth fields.
                        index1 = str_Ged.IndexOf("BIRT")
                        If index1 > 0 Then
                            ' The flag stays set until the next level 1 line clears it.
                            Call Ged_Merk_Clear()
                            int_GdMerk_Birt = 1
                        End If
                        '       get Adresse
                        index1 = 0
                        index1 = str_Ged.IndexOf("ADDR")
                        If index1 > 0 Then
                            str_Ged2 = Mid(str_Ged, index1 + 6, Len(str_Ged) - 6)
                            Ged_Adresse(int_Ged_Tab) = str_Ged2
                        End If
                        '       get Religion
                        index1 = 0
                        ' The religion is the value on the RELI line itself, cut the same way as
                        ' NAME.
                        index1 = str_Ged.IndexOf("RELI")
                        If index1 > 0 Then
                            str_Ged2 = Mid(str_Ged, index1 + 6, Len(str_Ged) - 6)
                            Ged_Religion(int_Ged_Tab) = str_Ged2
                            Call Ged_Merk_Clear()
                            int_GdMerk_Reli = 1
                        End If
                        '       get Death
                        index1 = 0
                        ' DEAT routes the following level 2 DATE and PLAC lines to Ged_StDatum and
                        ' Ged_StOrt.
                        index1 = str_Ged.IndexOf("DEAT")
                        If index1 > 0 Then
                            Call Ged_Merk_Clear()
                            int_GdMerk_Deat = 1
                        End If
                        '       get Beerdigung
                        index1 = 0
                        ' BURI routes the following level 2 DATE and PLAC lines to the burial date
                        ' and place.
                        index1 = str_Ged.IndexOf("BURI")
                        If index1 > 0 Then
                            Call Ged_Merk_Clear()
                            int_GdMerk_Buri = 1
                        End If
                        '       get Taufe
                        index1 = 0
                        ' CHR routes the following lines to the christening date and place.
                        ' Because it is a substring test, it also matches a line whose tag begins
                        ' with CHR.
                        index1 = str_Ged.IndexOf("CHR")
                        If index1 > 0 Then
                            str_Ged2 = Mid(str_Ged, index1 + 5, Len(str_Ged) - 5)
                            Call Ged_Merk_Clear()
                            int_GdMerk_Chr = 1
                        End If
                    End If
                    '....    if INDI, search in Level 2
                    If str_GedTest1 = "2" Then
                        index2 = 0
                        ' For "2 DATE 12 MAR 1890" the value starts at index2 + 6 and is "12 MAR
                        ' 1890". str_Ged3 is only written when DATE was found, and the writes
                        ' below use the same condition, so no older value reaches the arrays.
                        index2 = str_Ged.IndexOf("DATE")
                        If index2 > 0 Then str_Ged3 = Mid(str_Ged, index2 + 6, Len(str_Ged) - 6)
                        If index2 > 0 Then
                            '.......  Geburtsdatum
                            If int_GdMerk_Birt = 1 Then
                                Ged_GebDatum(int_Ged_Tab) = str_Ged3
                            End If
                            '.......  Beerdigungsdatum
                            If int_GdMerk_Buri = 1 Then
                                Ged_BeerdDatum(int_Ged_Tab) = str_Ged3
                            End If
                            '.......  Taufdatum
                            If int_GdMerk_Chr = 1 Then
                                Ged_TaufDatum(int_Ged_Tab) = str_Ged3
                            End If
                            '.......  Sterbedatum
                            If int_GdMerk_Deat = 1 Then
                                Ged_StDatum(int_Ged_Tab) = str_Ged3
                            End If
                        End If
                        index2 = 0
                        index2 = str_Ged.IndexOf("PLAC")
                        ' The town is the first of the comma fields ("Ahlen,,,,," as the export
                        ' writes it).
                        If index2 > 0 Then str_Ged3 = Split(Mid(str_Ged, index2 + 6, Len(str_Ged) - 6), ",")(0)
                        If index2 > 0 Then
                            '.......  Geburtsort
                            If int_GdMerk_Birt = 1 Then
                                Ged_GebOrt(int_Ged_Tab) = str_Ged3
                            End If
                            '.......  Beerdigungsort
                            If int_GdMerk_Buri = 1 Then
                                Ged_BeerdOrt(int_Ged_Tab) = str_Ged3
                            End If
                            '.......  Taufort
                            If int_GdMerk_Chr = 1 Then
                                Ged_TaufOrt(int_Ged_Tab) = str_Ged3
                            End If
                            '.......  Sterbeort
                            If int_GdMerk_Deat = 1 Then
                                Ged_StOrt(int_Ged_Tab) = str_Ged3
                            End If
                        End If
                    End If
                End If
                '   if FAM, search in Level 1 and 2: partners, children, marriage date and place
                If int_GedFound = 3 Then
                    If str_GedTest1 = "1" Then
                        If str_Ged.IndexOf("HUSB") > 0 Then Call GedEhe1_ID()
                        If str_Ged.IndexOf("WIFE") > 0 Then Call GedEhe2_ID()
                        If str_Ged.IndexOf("CHIL") > 0 Then Call GedKind_ID()
                        If str_Ged.IndexOf("MARR") > 0 Then int_GdMerk_Marr = 1
                    End If
                    If str_GedTest1 = "2" And int_GdMerk_Marr = 1 Then
                        index2 = str_Ged.IndexOf("DATE")
                        ' Mid without a length returns the rest of the line: "2 DATE 5 JUN 1920"
                        ' stores "5 JUN 1920" for the current family.
                        If index2 > 0 Then Ged_EheDatum(int_Ged_Fam) = Mid(str_Ged, index2 + 6)
                        index2 = str_Ged.IndexOf("PLAC")
                        ' As for persons, only the text before the first comma of PLAC is kept.
                        If index2 > 0 Then Ged_EheOrt(int_Ged_Fam) = Split(Mid(str_Ged, index2 + 6), ",")(0)
                    End If
                End If
                ' GedCom_ID sets 2 on the INDI header line. Lowering it here lets the level 1 and 2
                ' lines after the header pass the test above. GedCom_Type sets 0 on every other
                ' level 0 line (GedCom_Fam then 3), so the lines of a FAM, SUBM or other record are
                ' not read into the person before it.
                If int_GedFound = 2 Then int_GedFound = 1
            Loop
            srx.Close()
        Catch ex As Exception
            ' An exception shows its message and ends the second pass; lines after the failing one
            ' are not read.
            MsgBox(ex.Message)
            str_ini = ""
        End Try
    End Sub

    Public Shared Sub GedCom_Anz()
        Dim index1 As Integer = str_Ged.IndexOf("INDI")
        If index1 > 0 Then
            int_GedAnz = int_GedAnz + 1
        End If
    End Sub

    ''' <summary>
    ''' Resets the state to 0 first, so every level 0 line ends the record before it. An INDI line
    ''' then sets state 2 through GedCom_ID, and a line containing FAM sets state 3 through
    ''' GedCom_Fam.
    ''' </summary>
    Public Shared Sub GedCom_Type()
        int_GedFound = 0
        Dim index1 As Integer = str_Ged.IndexOf("INDI")
        If index1 > 0 Then
            Call GedCom_ID()
            index1 = 0
        End If
        index1 = str_Ged.IndexOf("FAM")
        If index1 > 0 Then
            Call GedCom_Fam()
        End If
    End Sub

    Public Shared Sub GedCom_ID()
        '   extract number from ged string
        dbl_GedID = 0
        Dim wx As String
        Dim wy As Integer = 0
        Dim w1 As Integer = 0
        Dim w2 As Integer = 0
        Dim w3 As Integer = Len(str_Ged)
        Dim index1 As Integer = str_Ged.IndexOf("INDI")
        If index1 < 1 Then
            Return
        End If
        For wy = 1 To w3
            ' This test must come before the one below; otherwise the first @ would also be taken
            ' as the closing one on the same pass through the loop.
            If w2 = 0 And w1 > 0 And Mid(str_Ged, wy, 1) = "@" Then
                w2 = wy
                Exit For
            End If
            If w1 = 0 And Mid(str_Ged, wy, 1) = "@" Then
                w1 = wy + 2
            End If
        Next
        ' The slot counter rises before the write, so persons land in slots 1 to int_GedAnz in
        ' file order.
        int_Ged_Tab = int_Ged_Tab + 1
        wx = Mid(str_Ged, w1, w2 - w1)
        dbl_GedID = Val(wx)
        Ged_ID(int_Ged_Tab) = CLng(dbl_GedID)
        ' State 2 marks the header line itself, and the end of the reading loop lowers it to 1.
        int_GedFound = 2
    End Sub

    ''' <summary>
    ''' Preserve keeps the families already read. The new slot starts at 0, and a family without
    ''' HUSB or WIFE keeps 0 there.
    ''' </summary>
    Public Shared Sub GedCom_Fam()
        '   new family: next slot of Ged_P1, Ged_P2, Ged_EheDatum, Ged_EheOrt; state 3 for its lines
        int_Ged_Fam = int_Ged_Fam + 1
        ReDim Preserve Ged_P1(int_Ged_Fam)
        ReDim Preserve Ged_P2(int_Ged_Fam)
        ReDim Preserve Ged_EheDatum(int_Ged_Fam)
        ReDim Preserve Ged_EheOrt(int_Ged_Fam)
        int_GedFound = 3
    End Sub
    ''' <summary>
    ''' A second HUSB line in the same family replaces the first.
    ''' </summary>
    Public Shared Sub GedEhe1_ID()
        '   "1 HUSB @I12@": Val reads the number after "@I" up to the closing "@", as GedCom_ID
        Ged_P1(int_Ged_Fam) = Val(Mid(str_Ged, InStr(str_Ged, "@") + 2))
    End Sub
    ''' <summary>
    ''' Parsed the same way as GedEhe1_ID, into the second partner slot.
    ''' </summary>
    Public Shared Sub GedEhe2_ID()
        '   "1 WIFE @I13@"
        Ged_P2(int_Ged_Fam) = Val(Mid(str_Ged, InStr(str_Ged, "@") + 2))
    End Sub
    ''' <summary>
    ''' A child listed in two families gets two entries. TransferGedPersNr applies them in order, so
    ''' the parents of the later family win.
    ''' </summary>
    Public Shared Sub GedKind_ID()
        '   "1 CHIL @I14@": the child and its family; TransferGedPersNr gives it the parents
        int_Ged_Kind = int_Ged_Kind + 1
        ReDim Preserve Ged_Kind(int_Ged_Kind)
        ReDim Preserve Ged_KindFam(int_Ged_Kind)
        Ged_Kind(int_Ged_Kind) = Val(Mid(str_Ged, InStr(str_Ged, "@") + 2))
        Ged_KindFam(int_Ged_Kind) = int_Ged_Fam
    End Sub
    ''' <summary>
    ''' Clears all six event flags. Open_GedCom calls it on every level 1 line and before setting
    ''' any one flag.
    ''' </summary>
    Public Shared Sub Ged_Merk_Clear()
        int_GdMerk_Birt = 0
        int_GdMerk_Buri = 0
        int_GdMerk_Chr = 0
        int_GdMerk_Deat = 0
        int_GdMerk_Reli = 0
        int_GdMerk_Marr = 0
    End Sub

    ''' <summary>
    ''' The order is required. TransferGedPersNr resets the counters, sets import mode and fills
    ''' Ged_Vater and Ged_Mutter before Trans_GedPersonen writes the persons with them.
    ''' Trans_GedSonstiges ends import mode last.
    ''' </summary>
    Public Shared Sub Transfer_Tabellen()
        '   write info in data base
        '
        '   t01 , t02 , t03 , t04 , t05 , t06 , t07 , t08
        '   t09 , t10 , t11 , t12 , t13 , t14 , t15 , t16
        '
        '   gedcom
        Call TransferGedPersNr()
        Call Trans_GedPersonen()
        Call Trans_GedEhe()
        Call Trans_GedSonstiges()

    End Sub
    Public Shared Sub TransferGedPersNr()
        '   as TransferPersNr of the GM import: count to the log, counters from 0, import mode,
        '   the main form disabled until Trans_GedPersonen ends, the info form shown
        Using sw As IO.StreamWriter = IO.File.AppendText(str_LogFile)
            ' AppendText adds to the log started in GedCom_Auswahl.
            sw.WriteLine("Anzahl Datensätze Quelle Person: " & int_GedAnz.ToString)
        End Using
        int_Imp01 = 0 : int_Imp02 = 0 : int_Imp03 = 0 : int_Imp04 = 0 : int_Imp05 = 0 : int_Imp06 = 0
        int_Imp07 = 0 : int_Imp08 = 0 : int_Imp09 = 0 : int_Imp10 = 0 : int_Imp11 = 0
        int_Merk_Import = 1
        GalvaTor.Enabled = False
        NM_Info.Visible = True
        With NM_Info
            .Text = "Import GedCom"
            .Lbl_Info00.Text = "Import gestartet - Datensätze: " & int_GedAnz.ToString
            .Show()
        End With
        '   the person numbers of father and mother: each CHIL line gives its child the family's
        '   HUSB and WIFE
        For k As Integer = 1 To int_Ged_Kind
            For i As Integer = 1 To int_GedAnz
                If Ged_ID(i) = Ged_Kind(k) Then
                    Ged_Vater(i) = Ged_P1(Ged_KindFam(k))
                    Ged_Mutter(i) = Ged_P2(Ged_KindFam(k))
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Writes all persons and shows their counts, then adds addresses, occupations and marriages,
    ''' each of which updates its own label. It then closes both connections, logs the totals,
    ''' re-enables the main form and reloads settings and parameters.
    ''' </summary>
    Public Shared Sub Trans_GedPersonen()

        Call Trans_GedNeu()
        With NM_Info
            ' TransferGedPersNr set the int_Imp counters to 0, so the totals are this import's.
            .Lbl_Info01.Text = "Anzahl Datensätze Person"                           '   Label 1
            .Lbl_Info01Z.Text = int_Imp01.ToString
            .Lbl_Info02.Text = "Anzahl Datensätze Taufe"                         '   Label 2
            .Lbl_Info02Z.Text = int_Imp02.ToString
            .Lbl_Info03.Text = "Anzahl Datensätze Beerdigung"                       '   Label 3
            .Lbl_Info03Z.Text = int_Imp03.ToString
            .Lbl_Info04.Text = "Anzahl Datensätze Adresse"                           '   Label 4
            .Lbl_Info04Z.Text = int_Imp04.ToString
            .Lbl_Info05.Text = "Anzahl Datensätze Text"                         '   Label 5
            .Lbl_Info05Z.Text = int_Imp05.ToString
            .Lbl_Info06.Text = "Anzahl Datensätze Rolle"                      '   Label 6
            .Lbl_Info06Z.Text = int_Imp06.ToString
            .Lbl_Info07.Text = "Anzahl Datensätze Berufe"                        '   Label 7
            .Lbl_Info07Z.Text = int_Imp07.ToString
            .Lbl_Info08.Text = "Anzahl Datensätze Ehe"                     '   Label 8
            .Lbl_Info08Z.Text = int_Imp08.ToString
            .Lbl_Info09.Text = "Anzahl Datensätze Bilder"                          '   Label 9
            .Lbl_Info09Z.Text = int_Imp09.ToString
            .Lbl_Info10.Text = "Anzahl Info Pate"                         '   Label 10
            .Lbl_Info10Z.Text = int_Imp10.ToString
            .Lbl_Info11.Text = "Anzahl Info Trauzeuge"                         '   Label 11
            .Lbl_Info11Z.Text = int_Imp11.ToString
            .Refresh()
        End With
        Ged_famadr()
        Ged_famdat()
        Ged_famehe()
        conGM.Close()
        con.Close()
        Using sw As IO.StreamWriter = IO.File.AppendText(str_LogFile)
            GM_str_1 = "Anzahl Datensätze Person    : " & int_Imp01.ToString
            sw.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Taufe     : " & int_Imp02.ToString
            sw.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Beerdigung: " & int_Imp03.ToString
            sw.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Adresse   : " & int_Imp04.ToString
            sw.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Text      : " & int_Imp05.ToString
            sw.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Rolle     : " & int_Imp06.ToString
            sw.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Berufe    : " & int_Imp07.ToString
            sw.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Ehe       : " & int_Imp08.ToString
            sw.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Datensätze Bilder    : " & int_Imp09.ToString
            sw.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Info Pate            : " & int_Imp10.ToString
            sw.WriteLine(GM_str_1)
            GM_str_1 = "Anzahl Info Trauzeuge       : " & int_Imp11.ToString
            sw.WriteLine(GM_str_1)

            GM_str_1 = "Ende Import: " & System.DateTime.Now
            sw.WriteLine(GM_str_1)

        End Using
        '   Set Buttons
        NM_Info.Visible = False
        GalvaTor.Enabled = True
        GalvaTor.Visible = True
        GalvaTor.Show()
        '   transfer INI info
        Cls_02_DB.Load_INI()
        '   transfer Param info
        Cls_02_DB.Open_DB()
        Cls_02_DB.Open_Para()

        '   Setzen der aktuellen Grundwerte
        Call Cls_04_Util.Grundwerte()
        '   The mask still holds the last imported person: read it back with its address fields,
        '   so paging to the first person or leaving a tab finds no changes to save.
        dbl_ID = Ged_ID(int_GedAnz)
        Call Cls_02_DB_Person_Read.Person_Read_01()
        Call Cls_02_DB_Person_Read.Person_Adresse_Zeigen()
        Call Cls_20_Blaettern.Blaettern_First()
    End Sub

    Public Shared Sub Trans_GedNeu()

        '   Person Kopfdaten; Taufe, Beerdigung und Text je Person in Trans_GedNeu_t01
        Call Trans_GedNeu_t01()

    End Sub

    ''' <summary>
    ''' Goes through the persons in file order. For each one it clears and fills the main form's
    ''' person fields, which serve as the input of the insert routines, and Person_Insert stores
    ''' them. The baptism, burial and text rows for that person follow before the next person is
    ''' handled.
    ''' </summary>
    Public Shared Sub Trans_GedNeu_t01()
        Dim i As Integer
        Dim w As String
        For i = 1 To int_GedAnz
            With GalvaTor
                ' The GEDCOM number is handed over in dbl_Max_ID and p_int_ID. The address and
                ' occupation passes set p_int_ID to the same number again.
                dbl_Max_ID = Val(Ged_ID(i))
                p_int_ID = dbl_Max_ID
                w = Ged_Name(i)    '    name
                ' The fields are cleared first because Trans_GedName fills Name only for men, so a
                ' woman keeps an empty Name.
                .tx_10_Name.Text = ""     'Name
                .tx_10_NameZ.Text = ""  'Name Zusatz
                .tx_10_GebName.Text = ""   'Geburtsname
                .tx_10_Vorname.Text = ""  'Vornamen
                ' Fills Vorname and GebName from "John /Doe/", Name only for men.
                Call Trans_GedName(Ged_Name(i), Ged_Geschlecht(i))
                .tx_10_Titel.Text = ""                 'Titel
                ' Person_Insert writes the parents into t01 and their t05 rows (Person_Eltern_Neu).
                .tx_10_Vater.Text = Ged_Vater(i).ToString           'Vater
                .tx_10_Mutter.Text = Ged_Mutter(i).ToString           'Mutter
                .tx_10_Geschl.Text = Ged_Geschlecht(i)        'Geschl
                ' Passing the Text properties ByRef makes VB copy them back after the call, so
                ' Ged_Datum writes straight into the form.
                Call Ged_Datum(Ged_GebDatum(i), .tx_10_GDat_TT.Text, .tx_10_GDat_MM.Text, .tx_10_GDat_JJ.Text)
                ' An empty date has kind 0, as the mask shows it.
                int_GDat_Art = If(.tx_10_GDat_JJ.Text = "", 0, 1)
                ' The day field holds the marker set by Ged_Datum: "BEF 1850" gives "<" and kind
                ' 2, "AFT" gives ">" and kind 3, and "ABT" gives "<>" and kind 4.
                If .tx_10_GDat_TT.Text = "<" Then int_GDat_Art = 2
                If .tx_10_GDat_TT.Text = ">" Then int_GDat_Art = 3
                If .tx_10_GDat_TT.Text = "<>" Then int_GDat_Art = 4
                .tx_10_GOrt.Text = Ged_GebOrt(i)        'Geburtsort
                Call Ged_Datum(Ged_StDatum(i), .tx_10_SDat_TT.Text, .tx_10_SDat_MM.Text, .tx_10_SDat_JJ.Text)
                int_SDat_Art = If(.tx_10_SDat_JJ.Text = "", 0, 1)

                If .tx_10_SDat_TT.Text = "<" Then int_SDat_Art = 2
                If .tx_10_SDat_TT.Text = ">" Then int_SDat_Art = 3
                If .tx_10_SDat_TT.Text = "<>" Then int_SDat_Art = 4
                .tx_10_SOrt.Text = Ged_StOrt(i)        'Sterbeort
                str_AktDat = ""
            End With
            '   Insert neuer Datensatz
            Cls_03_DB_Person_Neu.Person_Insert()
            int_Imp01 = int_Imp01 + 1
            ' Each known parent adds one to the role counter, matching the parent rows that
            ' Person_Insert writes.
            If Ged_Vater(i) > 0 Then int_Imp06 = int_Imp06 + 1
            If Ged_Mutter(i) > 0 Then int_Imp06 = int_Imp06 + 1
            '   Taufe, Beerdigung, Text dieser Person (die Eingaben von Trans_GedNeu_t02/t03/t12)
            GM1_Konfess = Ged_Religion(i)
            GM1_TaufDat = Ged_TaufDatum(i)
            GM1_TaufIn = Ged_TaufOrt(i)
            GM1_BeerdDat = Ged_BeerdDatum(i)
            GM1_BeerdIn = Ged_BeerdOrt(i)
            ' GEDCOM supplies none of these fields. Setting them empty for every person keeps them
            ' out of the tests in the t02, t03 and t12 steps.
            GM1_TaufKirche = "" : GM1_KonfDat = "" : GM1_Konfin = "" : GM1_KonRegin = "" : GM1_GebRegIn = "" : GM1_Text = ""
            GM1_GrabIn = "" : GM1_GrabNr = "" : GM1_Todesursache = ""
            Call Trans_GedNeu_t02()
            Call Trans_GedNeu_t03()
            Call Trans_GedNeu_t12()
        Next i

    End Sub
    ''' <summary>
    ''' Splits a GEDCOM name at its slashes into given name and surname and writes them into the
    ''' form. The surname goes to GebName for everyone and to Name only when str_X2 is "M". A name
    ''' without a slash leaves both fields empty.
    ''' </summary>
    Public Shared Sub Trans_GedName(ByVal str_X1 As String, ByVal str_X2 As String)
        Dim index12 As Integer
        Dim index13 As Integer
        Dim str_Vor As String = ""
        Dim str_Nach As String = ""
        Dim str_Ges As String = ""
        index12 = str_X1.IndexOf("/")            '   search firstname deliminiter
        If index12 >= 0 Then
            ' IndexOf is 0-based and Mid 1-based, so index12 characters stop before the slash:
            ' "John /Doe/" gives "John", "/Doe/" no given name. str_Nach starts after the
            ' slash: "Doe/".
            str_Vor = Trim(Mid(str_X1, 1, index12))        '   Vorname
            str_Nach = Mid(str_X1, index12 + 2, Len(str_X1) - index12)    '   Nachname
        End If
        If str_Nach > "" Then
            index13 = str_Nach.IndexOf("/")       '   suche 2. Trennungszeichen
            ' With an empty surname "//", the second slash is at 0 and str_Ges stays empty; "Doe/"
            ' gives index13 = 3 and str_Ges "Doe".
            If index13 > 0 Then                           '   test
                str_Ges = Mid(str_Nach, 1, index13)
            End If
        End If
        Trim(str_Vor)
        Trim(str_Ges)
        GalvaTor.tx_10_GebName.Text = str_Ges
        GalvaTor.tx_10_Vorname.Text = str_Vor
        If str_X2 = "M" Then
            GalvaTor.tx_10_Name.Text = str_Ges
        End If
    End Sub
    ''' <summary>
    ''' Writes a baptism row only when one of the tested values is set. GM1_Konfess is not tested,
    ''' so a religion alone creates no row.
    ''' </summary>
    Public Shared Sub Trans_GedNeu_t02()
        If GM1_TaufDat = "" And
           GM1_TaufIn = "" And
           GM1_KonfDat = "" And
           GM1_Konfin = "" And
           GM1_KonRegin = "" And
           GM1_Text = "" And
           GM1_GebRegIn = "" Then
            Return
        End If
        With GalvaTor
            .cbx_11_Konf.Text = GM1_Konfess      'Konfession
            ' The GEDCOM date as in Trans_GedNeu_t01: "12 MAR 1890" gives "12", "03", "1890".
            Call Ged_Datum(GM1_TaufDat, .tx_11_TDat_TT.Text, .tx_11_TDat_MM.Text, .tx_11_TDat_JJ.Text)
            .tx_11_Tauf_Ort.Text = GM1_TaufIn      'Taufort
            .tx_11_Tauf_Kirche.Text = GM1_TaufKirche        'Taufkirche
            ' GM1_KonfDat is cut by position as DDMMYYYY. Trans_GedNeu_t01 sets it empty, so these
            ' fields stay empty.
            .tx_11_FDat_TT.Text = Mid(GM1_KonfDat, 1, 2)        'Firmtag
            .tx_11_FDat_MM.Text = Mid(GM1_KonfDat, 3, 2)      'Firmdatum Monat
            .tx_11_FDat_JJ.Text = Mid(GM1_KonfDat, 5, 4)     'Firmdatum Jahr
            .tx_11_FOrt.Text = GM1_Konfin      'Firmort
            .rtx_11_Bemerk.Text = ""
        End With
        '   Insert neuer Datensatz - GM1
        Cls_03_DB_Person_Neu.Person_Taufe_Insert()
        int_Imp02 = int_Imp02 + 1
    End Sub

    ''' <summary>
    ''' Splits GM1_TaufIn at its first space or comma into place and church: with a space the place
    ''' is on the left, with a comma it is on the right. "Ahlen (St. Marien)" gives place "Ahlen"
    ''' and church "(St. Marien)", whose opening bracket then becomes a space. Without a separator,
    ''' the whole text stays as the place and the church is empty. Texts shorter than two characters
    ''' return unchanged.
    ''' </summary>
    Public Shared Sub Tauf_Ort()
        '   extract Taufort from combined Taufort/Kirche
        Dim w2 As String = ""
        Dim w3 As String = ""
        Dim w4 As Integer = Len(GM1_TaufIn)
        Dim w5 As Integer = 0
        Dim w6 As Integer = 0
        If w4 < 2 Then Return
        For w5 = 1 To w4
            If Mid(GM1_TaufIn, w5, 1) = " " Then
                w2 = Mid(GM1_TaufIn, 1, w5 - 1)
                w3 = Mid(GM1_TaufIn, w5 + 1, w4 - w5)
                Exit For
            End If
            If Mid(GM1_TaufIn, w5, 1) = "," Then
                w3 = Mid(GM1_TaufIn, 1, w5 - 1)
                w2 = Mid(GM1_TaufIn, w5 + 1, w4 - w5)
                Exit For
            End If
            w2 = GM1_TaufIn
        Next w5
        GM1_TaufIn = w2
        GM1_TaufKirche = w3
        ' Mid used as a statement replaces a bracket in the first or second character in place.
        If Mid(GM1_TaufKirche, 1, 1) = "(" Then Mid(GM1_TaufKirche, 1, 1) = " "
        If Mid(GM1_TaufKirche, 2, 1) = "(" Then Mid(GM1_TaufKirche, 2, 1) = " "
        Trim(GM1_TaufIn)
        Trim(GM1_TaufKirche)

    End Sub

    ''' <summary>
    ''' Writes a burial row when the date, the place or one of the grave fields is set. From
    ''' Trans_GedNeu_t01, only the date and place can be non-empty.
    ''' </summary>
    Public Shared Sub Trans_GedNeu_t03()
        If GM1_BeerdDat = "" And
           GM1_BeerdIn = "" And
           GM1_GrabIn = "" And
           GM1_GrabNr = "" And
           GM1_Todesursache = "" Then
            Return
        End If
        With GalvaTor
            Call Ged_Datum(GM1_BeerdDat, .tx_12_BDat_TT.Text, .tx_12_BDat_MM.Text, .tx_12_BDat_JJ.Text)
            .tx_12_B_Ort.Text = GM1_BeerdIn      'Beerdigungsort
            .tx_12_Friedhof.Text = GM1_GrabIn      'Grablage
            .tx_12_Grablage.Text = GM1_GrabNr      'Grablage Nr
            .tx_12_Tod_Ursache.Text = GM1_Todesursache        'Todesursache
            .tx_12_Priester.Text = ""
            .rtx_12_Bemerk.Text = ""
        End With
        '   speichere Daten
        Cls_03_DB_Person_Neu.Person_Beerd_Insert()
        int_Imp03 = int_Imp03 + 1
    End Sub
    ''' <summary>
    ''' Adds one t05_Rolle row with role 3 for each parent of person GM_Nr. The test is a string
    ''' comparison, so "" and "0" add nothing while "12" does. Each row takes dbl_Max_ID plus one
    ''' after DB_Tab_High, and single quotes in the values are doubled.
    ''' </summary>
    Public Shared Sub Trans_GedNeu_t05_Eltern()
        If GM1_Vater > "0" Then
            Call Cls_02_DB.DB_Tab_High("t05_ID", "t05_Rolle")
            dbl_Max_ID = dbl_Max_ID + 1
            str_DBD_t05 = " Values (" & dbl_Max_ID.ToString & ", "
            str_DBD_t05 = str_DBD_t05 & "'" & Replace(GM1_Vater, "'", "''") & "', "
            str_DBD_t05 = str_DBD_t05 & "3,"
            str_DBD_t05 = str_DBD_t05 & "'" & Replace(GM_Nr, "'", "''") & "')"
            '   speichere Daten
            mySelect.CommandText = "insert into t05_Rolle " & str_DBS_t05 & str_DBD_t05
            Cls_02_DB.DB_Execute()
            int_Imp06 = int_Imp06 + 1
        End If
        If GM1_Mutter > "0" Then
            Call Cls_02_DB.DB_Tab_High("t05_ID", "t05_Rolle")
            dbl_Max_ID = dbl_Max_ID + 1
            str_DBD_t05 = " Values (" & dbl_Max_ID.ToString & ", "
            str_DBD_t05 = str_DBD_t05 & "'" & Replace(GM1_Mutter, "'", "''") & "', "
            str_DBD_t05 = str_DBD_t05 & "3,"
            str_DBD_t05 = str_DBD_t05 & "'" & Replace(GM_Nr, "'", "''") & "')"
            '   speichere Daten
            mySelect.CommandText = "insert into t05_Rolle " & str_DBS_t05 & str_DBD_t05
            Cls_02_DB.DB_Execute()
            int_Imp06 = int_Imp06 + 1
        End If
    End Sub

    ''' <summary>
    ''' Stores a text row only for a non-empty GM1_Text. Trans_GedNeu_t01 sets it empty, so this
    ''' import writes none.
    ''' </summary>
    Public Shared Sub Trans_GedNeu_t12()
        '       Text
        If GM1_Text = "" Then Return
        With GalvaTor
            .rtx_16_1.Text = GM1_Text
            '   speichere Daten
            Cls_03_DB_Person_Neu.Person_Text_Insert()
            int_Imp05 = int_Imp05 + 1
        End With
    End Sub

    Public Shared Sub Trans_GedEhe()
        '   Nothing left here: as GM_famehe does for the GM import, Ged_famehe has written the
        '   marriages inside Trans_GedPersonen, before its counts, log end and reload.
    End Sub

    Public Shared Sub Trans_GedSonstiges()
        '   the import is over: the program's own dialogs and refreshes work again
        int_Merk_Import = 0
    End Sub

    ''' <summary>
    ''' When the file at str_PfadGM exists, finds the last dot in str_FileGM and splits str_FileName
    ''' at that position into extension and base name. The position comes from str_FileGM but is
    ''' applied to str_FileName, so both must hold the same text. With int_Merk_Bild = 1 it stops at
    ''' the last dot; otherwise the scan goes on toward the start.
    ''' </summary>
    Public Shared Sub GM_Exists()
        If System.IO.File.Exists(str_PfadGM) = True Then
            Dim i As Integer
            Dim z As Integer
            i = Len(str_FileGM)
            For z = i To 1 Step -1
                If Mid(str_FileGM, z, 1) = "." Then
                    str_DateiEndung = Mid(str_FileName, z + 1, i - z)
                    str_FileName = Mid(str_FileName, 1, z - 1)
                    If int_Merk_Bild = 1 Then
                        Return
                    End If
                End If
            Next z
        End If
    End Sub

    Public Shared Sub Ged_famadr()
        '   Adressen: the ADDR line of each person, as street (as GM_famadr per person number)
        For i As Integer = 1 To int_GedAnz
            p_int_ID = Ged_ID(i)
            GM4_Strasse = Ged_Adresse(i)
            ' Only the street is known. Setting the other fields empty lets Trans_Neu_t06 skip
            ' persons without an ADDR line.
            GM4_Land = "" : GM4_PLZ = "" : GM4_Ort = "" : GM4_von = "" : GM4_bis = ""
            Call Trans_Neu_t06()
        Next
    End Sub

    ''' <summary>
    ''' Writes an address row unless all the tested fields are empty; GM4_Ort alone does not count.
    ''' The from and to dates are cut by position as DDMMYYYY.
    ''' </summary>
    Public Shared Sub Trans_Neu_t06()
        '       Adresse
        If GM4_bis = "" And
           GM4_von = "" And
           GM4_Land = "" And
           GM4_PLZ = "" And
           GM4_Strasse = "" Then
            Return
        End If
        With GalvaTor
            .tx_14_Land.Text = GM4_Land
            .tx_14_PLZ.Text = GM4_PLZ
            .tx_14_Strasse.Text = GM4_Strasse
            .tx_14_Ort.Text = GM4_Ort
            .tx_14_Dat1_TT.Text = Mid(GM4_von, 1, 2)
            .tx_14_Dat1_MM.Text = Mid(GM4_von, 3, 2)
            .tx_14_Dat1_JJ.Text = Mid(GM4_von, 5, 4)
            .tx_14_Dat2_TT.Text = Mid(GM4_bis, 1, 2)
            .tx_14_Dat2_MM.Text = Mid(GM4_bis, 3, 2)
            .tx_14_Dat2_JJ.Text = Mid(GM4_bis, 5, 4)
            .rtx_12_Bemerk.Text = ""
        End With
        Cls_03_DB_Person_Neu.Person_Adresse_Insert()
        int_Imp04 = int_Imp04 + 1
        ' The label is refreshed after each row, so the info form shows progress during the pass.
        NM_Info.Lbl_Info04.Text = "Anzahl Datensätze Adresse"
        NM_Info.Lbl_Info04Z.Text = int_Imp04.ToString
        NM_Info.Refresh()
    End Sub

    Public Shared Sub Ged_famdat()
        '   Berufe: the OCCU line of each person (as GM_famdat)
        For i As Integer = 1 To int_GedAnz
            p_int_ID = Ged_ID(i)
            GM5_Text = Ged_Beruf(i)
            Call Trans_GedNeu_t07()
        Next
    End Sub

    ''' <summary>
    ''' Writes an occupation row only for a non-empty value; the comparison &gt; "" is false for an
    ''' empty string.
    ''' </summary>
    Public Shared Sub Trans_GedNeu_t07()
        If GM5_Text > "" Then
            With GalvaTor
                .tx_15_Beruf.Text = GM5_Text
            End With
            '   speichere Daten
            Cls_03_DB_Person_Neu.Person_Beruf_Insert()
            int_Imp07 = int_Imp07 + 1
            NM_Info.Lbl_Info07.Text = "Anzahl Datensätze Berufe"
            NM_Info.Lbl_Info07Z.Text = int_Imp07.ToString
            NM_Info.Refresh()
        End If
    End Sub

    Public Shared Sub Ged_famehe()
        '   Ehen: each family with husband and wife, its MARR date and place as the civil marriage
        '   (date block 1, as the export reads it), as GM_famehe
        For k As Integer = 1 To int_Ged_Fam
            ' Families missing either partner are skipped, because a marriage row needs both
            ' person numbers.
            If Ged_P1(k) > 0 And Ged_P2(k) > 0 Then
                GM6_ID1 = Ged_P1(k).ToString
                GM6_ID2 = Ged_P2(k).ToString
                ' Ged_Datum writes day, month and year straight into the GM6 variables passed
                ' ByRef. A missing date leaves the day and month empty.
                Call Ged_Datum(Ged_EheDatum(k), GM6_SDat_TT, GM6_SDat_MM, GM6_SDat_JJ)
                GM6_S_Ort = Ged_EheOrt(k)
                GM6_S_Beamter = "" : GM6_KDat_TT = "" : GM6_KDat_MM = "" : GM6_KDat_JJ = "" : GM6_K_Ort = "" : GM6_Kirche = ""
                GM6_K_Priester = "" : GM6_SEnde_TT = "" : GM6_SEnde_MM = "" : GM6_SEnde_JJ = "" : GM6_Text = ""
                Call Trans_GedNeu_t041()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Splits the date at spaces and reads it from the end: the last part is the year, the part
    ''' before it is the month if it is a known abbreviation, and the part before that is the day.
    ''' "BEF 12 MAR 1850" gives "1850", "03" and "12", and then the BEF marker replaces the day with
    ''' "&lt;". An unset entry becomes a string through &amp; "". Two spaces in a row create an
    ''' empty part, so "12  MAR 1850" gives day "00".
    ''' </summary>
    Public Shared Sub Ged_Datum(ByVal str_Dat As String, ByRef str_TT As String, ByRef str_MM As String, ByRef str_JJ As String)
        '   GEDCOM date "12 MAR 1850", "MAR 1850" or "1850" => day, month, year ("12", "03", "1850");
        '   ABT, BEF, AFT in front become the day markers "<>", "<", ">" (as the export writes them)
        Dim str_T() As String = Split(Trim(str_Dat & ""), " ")
        Dim k As Integer = UBound(str_T)
        Dim int_Mon As Integer = 0
        str_TT = ""
        str_MM = ""
        str_JJ = str_T(k)
        ' Array.IndexOf returns -1 for an unknown word, so int_Mon stays 0 and no day is read
        ' either.
        If k >= 1 Then int_Mon = Array.IndexOf(Split("JAN FEB MAR APR MAY JUN JUL AUG SEP OCT NOV DEC"), UCase(str_T(k - 1))) + 1
        If int_Mon > 0 Then str_MM = Format(int_Mon, "00")
        If int_Mon > 0 And k >= 2 Then str_TT = Format(Val(str_T(k - 2)), "00")
        ' The qualifiers are only recognized in upper case and only as the first word.
        If str_T(0) = "ABT" Then str_TT = "<>"
        If str_T(0) = "BEF" Then str_TT = "<"
        If str_T(0) = "AFT" Then str_TT = ">"
    End Sub

    ''' <summary>
    ''' Passes the two partner numbers in dbl_ID and dbl_Sel_ID and the section 13 fields to
    ''' Person_Ehe_041. Date blocks 2 and 3 come from GM6 variables that Ged_famehe sets empty.
    ''' </summary>
    Public Shared Sub Trans_GedNeu_t041()
        '   Ehe Person 1 + 2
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
            .tx_13_Kirche.Text = GM6_Kirche                      'Kirche
            .tx_13_Priester.Text = GM6_K_Priester                     'Priester
            .tx_13_Dat3_TT.Text = GM6_SEnde_TT
            .tx_13_Dat3_MM.Text = GM6_SEnde_MM
            .tx_13_Dat3_JJ.Text = GM6_SEnde_JJ
            .rtx_13_Bemerk.Text = GM6_Text
            '   write data
            Cls_03_DB_Person_Neu.Person_Ehe_041()
            int_Imp08 = int_Imp08 + 1
        End With
        NM_Info.Lbl_Info08.Text = "Anzahl Datensätze Ehe"
        NM_Info.Lbl_Info08Z.Text = int_Imp08.ToString
        NM_Info.Refresh()
    End Sub

    ''' <summary>
    ''' Appends an assignment of GM5_Text to t02_Bemerk, with quotes doubled, to str_UString. It
    ''' then calls Person_Update_T02 with dbl_ID taken from GM6_ID1.
    ''' </summary>
    Public Shared Sub Trans_Update_t02()
        '       Person - GM6
        dbl_ID = Val(GM6_ID1)
        str_UString = str_UString & "t02_Bemerk = '" & Replace(GM5_Text, "'", "''")

        Cls_03_DB_Person_Update.Person_Update_T02()

    End Sub
End Class
