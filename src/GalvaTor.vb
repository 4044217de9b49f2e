' Main window for browsing and editing person records. The load handler stamps the current time
' into text fields, runs its start-up routines in a fixed order and shows the first record. Menu
' buttons step through records, jump to a typed ID or to the father or mother, and switch to other
' masks. Each info button on tabs 10 to 13 opens the note for one field. Handlers mostly pass
' their input through shared variables such as dbl_ID, str_Info01 and str_InfoTyp, which they set
' just before calling the routine that reads them. Typing into a top-level text box reveals
' pan_OK.
Imports System.IO
Partial Public Class GalvaTor
    Inherits Form

    ''' <summary>
    ''' Created once with the form. ReadOnly fixes only the reference, so Load can still set its
    ''' PreviewWindow to pbx_01_01.
    ''' </summary>
    Public ReadOnly Preview As New PreviewHandler

    ''' <summary>
    ''' InitializeComponent must run first, since it creates the controls that Load and every
    ''' handler below touch.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Start-up sequence whose order matters. str_Directory is read only after Load_INI and
    ''' Mask_Pos have run, and the TextChanged hooks come after the first Show. The error check
    ''' comes before any database routine, and browsing to the first record comes last, while the
    ''' info window is still open.
    ''' </summary>
    Private Sub GalvaTor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Binds the preview handler to this picture box before any record is shown.
        Preview.PreviewWindow = pbx_01_01
        dt.ToString("d", ci)
        ' Each part is zero-padded by its format string, so a day of 5 becomes "05" and the year
        ' always has four digits. This keeps the concatenations below at fixed widths.
        str_AktJahr = dt.Year.ToString("0000")
        str_AktMon = dt.Month.ToString("00")
        str_AktTag = dt.Day.ToString("00")
        str_AktHH = dt.Hour.ToString("00")
        str_AktMM = dt.Minute.ToString("00")
        str_AktSS = dt.Second.ToString("00")
        ' str_AktDat is day, month and year as 8 digits with no separators, and str_AktDat1
        ' appends hour, minute and second for 14 digits. str_AktDatP is the same date with dots,
        ' 10 characters long. All three are taken once at load and are not refreshed anywhere in
        ' this file.
        str_AktDat = str_AktTag + str_AktMon + str_AktJahr
        str_AktDat1 = str_AktDat + str_AktHH + str_AktMM + str_AktSS
        str_AktDatP = str_AktTag + "." + str_AktMon + "." + str_AktJahr

        ' int_Info_Type is set to 1 before GalvaTor_Info is shown. That window stays open through
        ' the whole start-up and is closed only near the end of this handler.
        int_Sort_Merk = 0
        int_Info_Type = 1
        GalvaTor_Info.Show()
        ' pan_OK starts hidden and in this file becomes visible only through TextBoxTextChanged.
        pan_OK.Visible = False

        Call Load_INI()
        Call Mask_Pos()

        ' File.CreateText creates the file or truncates an existing one, and the empty Using block
        ' closes it at once, so each start leaves an empty LogFile.txt. If the folder in
        ' str_Directory does not exist, CreateText throws.
        str_LogFile = str_Directory & "/LogFile.txt"
        Using LogF As StreamWriter = File.CreateText(str_LogFile)

        End Using
        ' The wait cursor covers the start-up work. It turns to Hand after Grundwerte and back to
        ' Default before the info window closes.
        Cursor = Cursors.WaitCursor

        ' Show makes the form visible before the data steps below run, so the user already sees it
        ' while they work.
        Show()

        ' Form.Controls lists only direct children, so text boxes inside panels, tab pages or
        ' other containers get no handler here and never reveal pan_OK. Text changed by code after
        ' this point fires the handler just as typing does.
        For Each Ctrl As Control In Controls
            If TypeOf Ctrl Is TextBox Then
                Dim Tx As TextBox = DirectCast(Ctrl, TextBox)
                AddHandler Tx.TextChanged, AddressOf TextBoxTextChanged
            End If
        Next

        ' Only the value 1 stops start-up. End ends the process at once, so nothing below runs and
        ' no database routine has been called yet.
        If int_Total_Error = 1 Then
            Close()
            End
        End If

        ' Open_DB, Open_Para, Grundwerte and Blaettern_First run in this order, each only after
        ' the previous one returns.
        Call Open_DB()

        Call Open_Para()
        Call Grundwerte()
        Cursor = Cursors.Hand


        ' Unlike the navigation buttons, start-up moves to the first record without calling
        ' Tab_Reiter_Neu.
        Call Blaettern_First()

        Cursor = Cursors.Default

        ' The info window closes only after every routine above has returned, and the second Show
        ' brings this form back into view.
        GalvaTor_Info.Close()
        Show()
    End Sub
    ''' <summary>
    ''' Parameter_Save runs on every close, and then End stops the process at once. e.Cancel is
    ''' never set, so closing cannot be refused, and other open windows such as GalvaTor_DB end with
    ''' the process without raising their own closing events.
    ''' </summary>
    Private Sub GalvaTor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Parameter_Save()
        End
    End Sub
    ''' <summary>
    ''' Shared by the top-level text boxes hooked in Load. It only reveals pan_OK, and nothing in
    ''' this file hides the panel again after start-up.
    ''' </summary>
    Private Sub TextBoxTextChanged(sender As Object, e As EventArgs)
        pan_OK.Visible = True

    End Sub

    '------------------------------------------------------------------------------------------
    '
    '                   Menue (Background = DarkGray)
    '
    '------------------------------------------------------------------------------------------
    Private Sub Bt_00_Search_Click(sender As Object, e As EventArgs) Handles bt_00_Search.Click
        'Suche
        int_Merk_STyp = 1
        ' int_Merk_STyp is set to 1 before the mask switch, so the switch always sees 1 when
        ' started from this button.
        Call Maskenwechsel_Search()
    End Sub
    ''' <summary>
    ''' Shows the default GalvaTor_DB instance, so pressing again while it is open reuses that one
    ''' window.
    ''' </summary>
    Private Sub Bt_00_DB_Click(sender As Object, e As EventArgs) Handles bt_00_DB.Click
        '----------------------------------------
        Call GalvaTor_DB.Show()
        '----------------------------------------
    End Sub
    Private Sub Bt_00_List_Click(sender As Object, e As EventArgs) Handles bt_00_List.Click
    End Sub
    Private Sub Bt_00_Para_Click(sender As Object, e As EventArgs) Handles bt_00_Para.Click
        Call Maskenwechsel_Para()
    End Sub
    Private Sub Bt_00_Todo_Click(sender As Object, e As EventArgs) Handles bt_00_Todo.Click
        ' CLng rounds halves to even, so an ID of 2.5 becomes 2 and 3.5 becomes 4, and a value
        ' outside the Long range throws OverflowException. The value is whatever dbl_ID holds from
        ' the last record read or typed.
        lng_HID = CLng(dbl_ID)
        Call Maskenwechsel_ToDo()
    End Sub
    Private Sub Bt_00_His_Click(sender As Object, e As EventArgs) Handles bt_00_His.Click
        Call Maskenwechsel_His()
    End Sub
    Private Sub Bt_00_Orte_Click(sender As Object, e As EventArgs) Handles bt_00_Orte.Click
        Call Maskenwechsel_Orte()
    End Sub
    Private Sub Bt_00_Quelle_Click(sender As Object, e As EventArgs) Handles bt_00_Quelle.Click
        ' Both values are fixed before the switch on every press: version 0 and mask 1.
        int_QVersion = 0
        int_QuellMask = 1
        Call Maskenwechsel_Quelle()

    End Sub
    Private Sub Bt_00_ID_Click(sender As Object, e As EventArgs) Handles bt_00_ID.Click
        ' Val reads leading digits, skips blanks, stops at the first other character and always
        ' uses a period as the decimal mark. So "12a" gives 12, "1 2" gives 12, and empty or
        ' non-numeric text gives 0, which dbl_ID then holds when Person_Read_01 runs.
        dbl_ID = Val(tx_00_ID.Text)
        Call Person_Read_01()
    End Sub
    Private Sub Bt_00_First_Click(sender As Object, e As EventArgs) Handles bt_00_First.Click
        ' Each navigation button runs its Blaettern routine first and Tab_Reiter_Neu second, so
        ' the tabs are rebuilt after the record changes, never before.
        Call Blaettern_First()
        Call Tab_Reiter_Neu()

    End Sub
    Private Sub Bt_00_Before_Click(sender As Object, e As EventArgs) Handles bt_00_Before.Click
        Call Blaettern_Before()
        Call Tab_Reiter_Neu()
    End Sub
    Private Sub Bt_00_Next_Click(sender As Object, e As EventArgs) Handles bt_00_Next.Click
        Call Blaettern_Next()
        Call Tab_Reiter_Neu()
    End Sub
    Private Sub Bt_00_Last_Click(sender As Object, e As EventArgs) Handles bt_00_Last.Click
        Call Blaettern_Last()
        Call Tab_Reiter_Neu()
    End Sub
    Private Sub Bt_00_Neu_Click(sender As Object, e As EventArgs) Handles bt_00_Neu.Click
        Call Person_Neu_Init()
    End Sub
    Private Sub Bt_00_Del_Click(sender As Object, e As EventArgs) Handles bt_00_Del.Click
        Call Person_Delete()
    End Sub
    '------------------------------------------------------------------------------------------
    '
    '                   Links: Parent 
    '
    '------------------------------------------------------------------------------------------
    Private Sub Bt_01_Vater_Click(sender As Object, e As EventArgs) Handles bt_01_Vater.Click
        ' Person_Read_01 takes no argument and gets its target from dbl_ID, so the integer parent
        ' ID is widened into it first. Each parent button uses whatever ID the current record left
        ' in p_int_Vater or p_int_Mutter.
        dbl_ID = p_int_Vater
        Call Person_Read_01()
    End Sub
    Private Sub Bt_01_Mutter_Click(sender As Object, e As EventArgs) Handles bt_01_Mutter.Click
        dbl_ID = p_int_Mutter
        Call Person_Read_01()
    End Sub
    '------------------------------------------------------------------------------------------
    '
    '                   Tab=1 : Button bzw Infofenster
    '
    '-------------------------------------------------------------------------------------------------
    ' Grunddaten 10
    '-------------------------------------------------------------------------------------------------
    Private Sub Bt_10_01_Name_Click(sender As Object, e As EventArgs) Handles bt_10_01_Name.Click
        ' Every info button follows one pattern. str_Info01 holds the caption, and str_InfoTyp is
        ' "A" unless the matching p_str_Komm_ value is 0, in which case it is "N". Read_Info_01
        ' then gets the tab group and a field number. Example: with p_str_Komm_Name = 0 the call
        ' is made with "N" and (10, 1).
        str_Info01 = "Grunddaten / Name"
        str_InfoTyp = "A"
        If p_str_Komm_Name = 0 Then
            str_InfoTyp = "N"
        End If
        ' Group 10 uses field numbers 1 to 15, in button order.
        Call Read_Info_01(10, 1)
    End Sub
    Private Sub Bt_10_02_GebName_Click(sender As Object, e As EventArgs) Handles bt_10_02_GebName.Click
        str_Info01 = "Grunddaten / Geburtsname"
        str_InfoTyp = "A"
        If p_str_Komm_GebName = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(10, 2)
    End Sub
    Private Sub Bt_10_03_NameZ_Click(sender As Object, e As EventArgs) Handles bt_10_03_NameZ.Click
        str_Info01 = "Grunddaten / Namenszusatz"
        str_InfoTyp = "A"
        If p_str_Komm_NameZ = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(10, 3)
    End Sub
    Private Sub Bt_10_04_Vorname_Click(sender As Object, e As EventArgs) Handles bt_10_04_Vorname.Click
        str_Info01 = "Grunddaten / Vorname"
        str_InfoTyp = "A"
        If p_str_Komm_Vorname = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(10, 4)
    End Sub
    Private Sub Bt_10_05_Rufname_Click(sender As Object, e As EventArgs) Handles bt_10_05_Rufname.Click
        str_Info01 = "Grunddaten / Rufname"
        str_InfoTyp = "A"
        If p_str_Komm_Rufname = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(10, 5)
    End Sub
    Private Sub Bt_10_06_Spitzn_Click(sender As Object, e As EventArgs) Handles bt_10_06_Spitzn.Click
        str_Info01 = "Grunddaten / Spitzname"
        str_InfoTyp = "A"
        If p_str_Komm_SpitzN = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(10, 6)
    End Sub
    Private Sub Bt_10_07_Titel_Click(sender As Object, e As EventArgs) Handles bt_10_07_Titel.Click
        str_Info01 = "Grunddaten / Titel"
        str_InfoTyp = "A"
        If p_str_Komm_Titel = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(10, 7)
    End Sub
    Private Sub Bt_10_08_GDat_Click(sender As Object, e As EventArgs) Handles bt_10_08_GDat.Click
        str_Info01 = "Grunddaten / Geburtsdatum"
        str_InfoTyp = "A"
        If p_str_Komm_GDat = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(10, 8)
    End Sub
    Private Sub Bt_10_09_Geb_Click(sender As Object, e As EventArgs) Handles bt_10_09_Geb.Click
        str_Info01 = "Grunddaten / Geburtsort"
        str_InfoTyp = "A"
        If p_str_Komm_GOrt = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(10, 9)
    End Sub
    Private Sub Bt_10_10_GUrk_Click(sender As Object, e As EventArgs) Handles bt_10_10_GUrk.Click
        str_Info01 = "Grunddaten / Geburtsurkunde"
        str_InfoTyp = "A"
        If p_str_Komm_Geb1 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(10, 10)
    End Sub
    Private Sub Bt_10_11_Gurk2_Click(sender As Object, e As EventArgs) Handles bt_10_11_Gurk2.Click
        ' Both birth-certificate buttons share one caption, and only the field numbers 10 and 11
        ' tell them apart. The two death-certificate buttons work the same way with 14 and 15.
        str_Info01 = "Grunddaten / Geburtsurkunde"
        str_InfoTyp = "A"
        If p_str_Komm_Geb2 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(10, 11)
    End Sub
    Private Sub Bt_10_12_SDat_Click(sender As Object, e As EventArgs) Handles bt_10_12_SDat.Click
        str_Info01 = "Grunddaten / Sterbedatum"
        str_InfoTyp = "A"
        If p_str_Komm_SDat = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(10, 12)
    End Sub
    Private Sub Bt_10_13_Sterb_Click(sender As Object, e As EventArgs) Handles bt_10_13_Sterb.Click
        str_Info01 = "Grunddaten / Sterbeort"
        str_InfoTyp = "A"
        If p_str_Komm_SOrt = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(10, 13)
    End Sub
    Private Sub Bt_10_14_SUrk_Click(sender As Object, e As EventArgs) Handles bt_10_14_SUrk.Click
        str_Info01 = "Grunddaten / Sterbeurkunde"
        str_InfoTyp = "A"
        If p_str_Komm_Sterb1 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(10, 14)
    End Sub
    Private Sub Bt_10_15_SUrk2_Click(sender As Object, e As EventArgs) Handles bt_10_15_SUrk2.Click
        str_Info01 = "Grunddaten / Sterbeurkunde"
        str_InfoTyp = "A"
        If p_str_Komm_Sterb2 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(10, 15)
    End Sub
    '-------------------------------------------------------------------------------------------------
    ' Taufdaten 11
    '-------------------------------------------------------------------------------------------------
    Private Sub Bt_11_01_Tauf_Dat_Click(sender As Object, e As EventArgs) Handles bt_11_01_Tauf_Dat.Click
        str_Info01 = "Taufdaten / Datum"
        str_InfoTyp = "A"
        If p_str_Komm_TDat = 0 Then
            str_InfoTyp = "N"
        End If
        ' Group 11 holds two blocks: baptism fields 21 to 26 and confirmation fields 31 to 35. The
        ' field number, not the group, separates them.
        Call Read_Info_01(11, 21)
    End Sub
    Private Sub Bt_11_02_Tauf_Ort_Click(sender As Object, e As EventArgs) Handles bt_11_02_Tauf_Ort.Click
        str_Info01 = "Taufdaten / Ort"
        str_InfoTyp = "A"
        If p_str_Komm_TOrt = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(11, 22)
    End Sub
    Private Sub Bt_11_03_Tauf_Kirche_Click(sender As Object, e As EventArgs) Handles bt_11_03_Tauf_Kirche.Click
        str_Info01 = "Taufdaten / Kirche"
        str_InfoTyp = "A"
        If p_str_Komm_TKirch = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(11, 23)
    End Sub
    Private Sub Bt_11_04_Konf_Click(sender As Object, e As EventArgs) Handles bt_11_04_Konf.Click
        str_Info01 = "Taufdaten / Konfession"
        str_InfoTyp = "A"
        If p_str_Komm_TKonf = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(11, 24)
    End Sub
    Private Sub Bt_11_05_Priester_Click(sender As Object, e As EventArgs) Handles bt_11_05_Priester.Click
        str_Info01 = "Taufdaten / Priester"
        str_InfoTyp = "A"
        If p_str_Komm_TPriester = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(11, 25)
    End Sub
    Private Sub Bt_11_06_Tauf_Urk_Click(sender As Object, e As EventArgs) Handles bt_11_06_Tauf_Urk.Click
        str_Info01 = "Taufdaten / Urkunde"
        str_InfoTyp = "A"
        If p_str_Komm_TUrk = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(11, 26)
    End Sub

    Private Sub Bt_11_08_FDat_Click(sender As Object, e As EventArgs) Handles bt_11_08_FDat.Click
        str_Info01 = "Firmdaten / Datum"
        str_InfoTyp = "A"
        If p_str_Komm_FDat = 0 Then
            str_InfoTyp = "N"
        End If
        ' Confirmation numbering restarts at 31 rather than continuing from 26, so 27 to 30 are
        ' sent by no button here.
        Call Read_Info_01(11, 31)
    End Sub
    Private Sub Bt_11_09_FOrt_Click(sender As Object, e As EventArgs) Handles bt_11_09_FOrt.Click
        str_Info01 = "Firmdaten / Ort"
        str_InfoTyp = "A"
        If p_str_Komm_FOrt = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(11, 32)
    End Sub
    Private Sub Bt_11_10_FKirche_Click(sender As Object, e As EventArgs) Handles bt_11_10_FKirche.Click
        str_Info01 = "Firmdaten / Kirche"
        str_InfoTyp = "A"
        If p_str_Komm_FKirche = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(11, 33)
    End Sub
    Private Sub Bt_11_11_FPriester_Click(sender As Object, e As EventArgs) Handles bt_11_11_FPriester.Click
        str_Info01 = "Firmdaten / Priester"
        str_InfoTyp = "A"
        If p_str_Komm_FPriester = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(11, 34)
    End Sub
    Private Sub Bt_11_13_FUrk_Click(sender As Object, e As EventArgs) Handles bt_11_12_FUrk.Click
        str_Info01 = "Firmdaten / Urkunde"
        str_InfoTyp = "A"
        If p_str_Komm_FUrk = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(11, 35)
    End Sub
    '-------------------------------------------------------------------------------------------------
    ' Beerdigung 12
    '-------------------------------------------------------------------------------------------------
    Private Sub Bt_12_01_BDat_Click(sender As Object, e As EventArgs) Handles bt_12_01_BDat.Click
        str_Info01 = "Beerdigung / Datum"
        str_InfoTyp = "A"
        If p_str_Komm_BDat = 0 Then
            str_InfoTyp = "N"
        End If
        ' Group 12 uses field numbers 41 to 49.
        Call Read_Info_01(12, 41)
    End Sub

    Private Sub Bt_12_02_BOrt_Click(sender As Object, e As EventArgs) Handles bt_12_02_BOrt.Click
        str_Info01 = "Beerdigung / Ort"
        str_InfoTyp = "A"
        If p_str_Komm_BOrt = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(12, 42)
    End Sub
    Private Sub Bt_12_03_Bart_Click(sender As Object, e As EventArgs) Handles bt_12_03_Bart.Click
        str_Info01 = "Beerdigung / Art"
        str_InfoTyp = "A"
        If p_str_Komm_BArt = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(12, 43)
    End Sub
    Private Sub Bt_12_09_Priester_Click(sender As Object, e As EventArgs) Handles bt_12_09_Priester.Click
        str_Info01 = "Beerdigung / Priester"
        str_InfoTyp = "A"
        If p_str_Komm_BPriester = 0 Then
            str_InfoTyp = "N"
        End If
        ' Field numbers follow the caption order rather than the button names. This priest button
        ' sends 44, while the cemetery button, numbered 04 in its name, sends 45.
        Call Read_Info_01(12, 44)
    End Sub
    Private Sub Bt_12_04_Friedhof_Click(sender As Object, e As EventArgs) Handles bt_12_04_Friedhof.Click
        str_Info01 = "Beerdigung / Friedhof"
        str_InfoTyp = "A"
        If p_str_Komm_Friedhof = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(12, 45)
    End Sub
    Private Sub Bt_12_05_Grablage_Click(sender As Object, e As EventArgs) Handles bt_12_05_Grablage.Click
        str_Info01 = "Beerdigung / Grablage"
        str_InfoTyp = "A"
        If p_str_Komm_Grablage = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(12, 46)
    End Sub
    Private Sub Bt_12_06_TodUr_Click(sender As Object, e As EventArgs) Handles bt_12_06_TodUr.Click
        str_Info01 = "Beerdigung / Todesursache"
        str_InfoTyp = "A"
        If p_str_Komm_TodUrsache = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(12, 47)
    End Sub

    Private Sub Bt_12_07_StUrk_Click(sender As Object, e As EventArgs) Handles bt_12_07_StUrk.Click
        str_Info01 = "Beerdigung / Urkunde (Kirche)"
        str_InfoTyp = "A"
        If p_str_Komm_BUrk1 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(12, 48)
    End Sub
    Private Sub Bt_12_08_StUrk2_Click(sender As Object, e As EventArgs) Handles bt_12_08_StUrk2.Click
        str_Info01 = "Beerdigung / Urkunde (Standesamt)"
        str_InfoTyp = "A"
        If p_str_Komm_BUrk2 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(12, 49)
    End Sub

    '-------------------------------------------------------------------------------------------------
    ' Ehe/Scheidung 13
    '-------------------------------------------------------------------------------------------------
    Private Sub Bt_13_01_Dat1_Click(sender As Object, e As EventArgs) Handles bt_13_01_Dat1.Click
        ' Group 13 uses 51 to 55 for the registry office, 56 to 61 for the church wedding, and 62
        ' and 63 for the divorce.
        str_Info01 = "Ehe / Datum Standesamt"
        str_InfoTyp = "A"
        If p_str_Komm_EDat1 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(13, 51)
    End Sub
    Private Sub Bt_13_02_Ort1_Click(sender As Object, e As EventArgs) Handles bt_13_02_Ort1.Click
        str_Info01 = "Ehe / Ort Standesamt"
        str_InfoTyp = "A"
        If p_str_Komm_EOrt1 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(13, 52)
    End Sub
    Private Sub Bt_13_03_Beamter_Click(sender As Object, e As EventArgs) Handles bt_13_03_Beamter.Click
        str_Info01 = "Ehe / Beamter Standesamt"
        str_InfoTyp = "A"
        If p_str_Komm_EBeamt = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(13, 53)
    End Sub
    Private Sub Bt_13_04_Urk1_Click(sender As Object, e As EventArgs) Handles bt_13_04_Urk1.Click
        str_Info01 = "Ehe / Urkunde Standesamt"
        str_InfoTyp = "A"
        If p_str_Komm_EUrk1 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(13, 54)
    End Sub
    Private Sub Bt_13_05_TZ1_Click(sender As Object, e As EventArgs) Handles bt_13_05_TZ1.Click
        str_Info01 = "Ehe / Trauzeugen Standesamt"
        str_InfoTyp = "A"
        If p_str_Komm_ETZ1 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(13, 55)
    End Sub
    Private Sub Bt_13_06_Dat2_Click(sender As Object, e As EventArgs) Handles bt_13_06_Dat2.Click
        str_Info01 = "Ehe / Datum Kirche"
        str_InfoTyp = "A"
        If p_str_Komm_EDat2 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(13, 56)
    End Sub
    Private Sub Bt_13_07_Ort2_Click(sender As Object, e As EventArgs) Handles bt_13_07_Ort2.Click
        str_Info01 = "Ehe / Ort Kirche"
        str_InfoTyp = "A"
        If p_str_Komm_EOrt2 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(13, 57)
    End Sub
    Private Sub Bt_13_08_Kirche_Click(sender As Object, e As EventArgs) Handles bt_13_08_Kirche.Click
        str_Info01 = "Ehe / Kirche"
        str_InfoTyp = "A"
        If p_str_Komm_EKirche = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(13, 58)
    End Sub
    Private Sub Bt_13_09_Priester_Click(sender As Object, e As EventArgs) Handles bt_13_09_Priester.Click
        str_Info01 = "Ehe / Priester Kirche"
        str_InfoTyp = "A"
        If p_str_Komm_EPriester = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(13, 59)
    End Sub
    Private Sub Bt_13_10_Urk2_Click(sender As Object, e As EventArgs) Handles bt_13_10_Urk2.Click
        str_Info01 = "Ehe / Urkunde Kirche"
        str_InfoTyp = "A"
        If p_str_Komm_EUrk2 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(13, 60)
    End Sub
    Private Sub Bt_13_11_TZ2_Click(sender As Object, e As EventArgs) Handles bt_13_11_TZ2.Click
        str_Info01 = "Ehe / Trauzeugen Kirche"
        str_InfoTyp = "A"
        If p_str_Komm_ETZ2 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(13, 61)
    End Sub
    Private Sub Bt_13_12_Dat3_Click(sender As Object, e As EventArgs) Handles bt_13_12_Dat3.Click
        str_Info01 = "Ehe / Datum Scheidung"
        str_InfoTyp = "A"
        If p_str_Komm_EDat3 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(13, 62)
    End Sub
    Private Sub Bt_13_13_Urk3_Click(sender As Object, e As EventArgs) Handles bt_13_13_Urk3.Click
        str_Info01 = "Ehe / Urkunde Scheidung"
        str_InfoTyp = "A"
        If p_str_Komm_EUrk3 = 0 Then
            str_InfoTyp = "N"
        End If
        Call Read_Info_01(13, 63)
    End Sub
    '------------------------------------------------------------------------------------------
    '
    '                   Gridview
    '
    '------------------------------------------------------------------------------------------
    Private Sub Dgv_14_Adr_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_14_Adr.CellClick
        ' Needs a current row whose first cell converts to Integer. With no rows CurrentRow is
        ' Nothing, and a database null in that cell makes CInt throw. The ID is kept in
        ' int_Adr_Akt for the routines below.
        int_Adr_Akt = CInt(dgv_14_Adr.CurrentRow.Cells(0).Value)
        '-------------------------------------------
        Call Mask_14_Aktiv(True)
        ' The mask is activated, the buttons switched and the tab order set before Mask_Out_14 and
        ' the address display, always in this order.
        Call Change_Button(True)
        Call TabPos_Mask14()
        Call Mask_Out_14()
        '-------------------------------------------
        Call Person_Adresse_Zeigen()
    End Sub
    '------------------------------------------------------------------------------------------
    '
    '                   Gridview
    '
    '------------------------------------------------------------------------------------------
    Private Sub Dgv_15_Beruf_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_15_Beruf.CellClick
        ' This grid writes the same int_Adr_Akt as the address grid, so whichever grid was clicked
        ' last decides its value. Unlike the address grid, no mask activation, button change or
        ' tab order step runs before the display.
        int_Adr_Akt = CInt(dgv_15_Beruf.CurrentRow.Cells(0).Value)
        '-------------------------------------------
        Call Mask_Out_15()
        '-------------------------------------------
        Call Person_Beruf_Zeigen()
    End Sub


End Class
