Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' Reflection flags that reach the private members of the search form, used below for its PrintDoc
''' property and its SpaltenBreitenErmitteln method.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Test_08_Suche

    Private Const BF As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' Each access goes through My.Forms, so after Suche.Close() the next access gets a fresh
    ''' search form; the tests rely on that to start from an empty form.
    ''' </summary>
    Private ReadOnly Property Suche As Global.GalvaTor.GalvaTor_Search
        Get
            Return Global.GalvaTor.My.MyProject.Forms.GalvaTor_Search
        End Get
    End Property

    ' 1 and 2 parents of 3 (Hans, born 1880); 9 a woman for 3 to marry; 6 godparent, 7 witness.
    Private Sub Familie()
        ' Eight persons with ids 1 to 7 and 9; id 8 stays free, so the highest id is 9.
        NeueDB("Suche")
        Person(1, "Muster", "Karl", "M", tt:="01", mm:="02", jj:="1850", gort:="Köln")
        Person(2, "Beispiel", "Anna", "F", tt:="03", mm:="04", jj:="1855")
        Person(3, "Muster", "Hans", "M", tt:="24", mm:="12", jj:="1880", gort:="Bonn")
        Person(4, "mueller", "Eva", "F", tt:="05", mm:="06", jj:="1882")
        Person(5, "Weber", "Marcel", "M", tt:="07", mm:="08", jj:="1850")
        Person(6, "Pate", "Otto", "M", tt:="09", mm:="10", jj:="1860")
        Person(7, "Zeuge", "Fritz", "M", tt:="11", mm:="11", jj:="1870")
        Person(9, "Schmidt", "Maria", "F", tt:="01", mm:="03", jj:="1883")
        ' Reading person 3 makes Hans the person in the main mask, the one that the Vater, Mutter,
        ' Pate, Partner and Zeuge links attach to.
        dbl_ID = 3
        Cls_02_DB_Person_Read.Person_Read_01()
    End Sub

    ' The search of the given type, as the buttons open it, with these entries, started.
    Private Sub Suchen(Optional name_von As String = "", Optional name_bis As String = "", Optional vorname As String = "", Optional jahr As String = "")
        ' Every call overwrites the name, first-name and from-year boxes, even when they are left
        ' empty, so no earlier search leaks into them; the month boxes and the to-year box are not
        ' touched and keep their text.
        Suche.tx_91_Name_von.Text = name_von
        Suche.tx_91_Name_bis.Text = name_bis
        Suche.tx_91_Vorname_von.Text = vorname
        Suche.tx_91_GDat_JJ_von.Text = jahr
        Assert.That(Dialoge(Sub() Handler(Suche, "Bt_91_Go_Click", Nothing, EventArgs.Empty)), [Is].Empty)
    End Sub

    Private Function Zeilen() As List(Of String)
        ' Cell 0 of each result row holds the person id; the ids are compared as text, in list
        ' order.
        Return Suche.dgv_91_Tab.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToList()
    End Function

    ' Clicks the row of person id in the result list; no message may come.
    Private Sub Waehle(id As Integer)
        ' First throws if the id is not in the list, so a missing row fails the test here rather
        ' than clicking a wrong one.
        Dim r As DataGridViewRow = Suche.dgv_91_Tab.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(0).Value) = id.ToString)
        ' The current cell and the event arguments point at the same row, as a real click on it
        ' would leave them.
        Suche.dgv_91_Tab.CurrentCell = r.Cells(0)
        Dim ergebnis As List(Of String) = Dialoge(Sub() Handler(Suche, "Dgv_91_Tab_CellContentClick", Nothing, New DataGridViewCellEventArgs(0, r.Index)))
        Assert.That(ergebnis, [Is].Empty)
    End Sub

    <Test>
    Public Sub Suche_NamensbereichInJederSchreibung_VornameUndGeburtsjahr_ZeileZeigtPerson()
        Familie()
        Handler(Haupt, "Bt_00_Search_Click", Nothing, EventArgs.Empty)
        ' the same search twice: the list holds each person once
        Suchen("muster", "MUSTER")
        Suchen("muster", "MUSTER")
        ' The from and to names differ only in case and both match "Muster", so the range compares
        ' without regard to case.
        Assert.That(Zeilen(), [Is].EqualTo({"1", "3"}))
        Suchen(vorname:="Ma")
        ' "Ma" matches as a prefix: Marcel (5) and Maria (9), but not Anna or Eva.
        Assert.That(Zeilen(), [Is].EquivalentTo({"5", "9"}))
        Suchen(jahr:="1850")
        ' Only Karl (1) and Marcel (5) are born in 1850.
        Assert.That(Zeilen(), [Is].EquivalentTo({"1", "5"}))
        ' months typed without a leading zero, in one year
        Suche.tx_91_GDat_MM_von.Text = "3"
        Suche.tx_91_GDat_MM_bis.Text = "12"
        Suche.tx_91_GDat_JJ_bis.Text = "1850"
        Suchen(jahr:="1850")
        ' From March to December of 1850: Karl, born in February, drops out; Marcel, born in
        ' August, stays.
        Assert.That(Zeilen(), [Is].EqualTo({"5"}))
        Waehle(5)
        Assert.That(Haupt.tx_10_Vorname.Text, [Is].EqualTo("Marcel"))
    End Sub

    <Test>
    Public Sub Suche_NurBis_ZeigtAllePersonen()
        Familie()
        Handler(Haupt, "Bt_00_Search_Click", Nothing, EventArgs.Empty)
        Suchen(name_bis:="M")
        ' A to-name alone limits nothing: all eight persons come back, Weber and Zeuge as well,
        ' although they sort after "M".
        Assert.That(Zeilen().Count, [Is].EqualTo(8))
        ' a death date stored as NULL parts shows empty, not the birth date or another row's
        Sql("update t01_Person set t01_SDat_TT = NULL, t01_SDat_MM = NULL, t01_SDat_JJ = NULL")
        Suchen(name_bis:="M")
        ' An empty death date is shown as its three empty parts joined by dots, "..", in every
        ' row.
        Assert.That(Suche.dgv_91_Tab.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(6).Value)).Distinct(), [Is].EqualTo({".."}))
    End Sub

    <Test>
    Public Sub Verknuepfen_VaterMutterPatePartnerZeuge_StehenInDerDatenbankUndImHauptfenster()
        Familie()
        ' The father button opens the search for linking; choosing a row writes the link for
        ' person 3.
        Handler(Haupt, "Bt_10_Vater_Click_1", Nothing, EventArgs.Empty)
        Suchen("Muster")
        Waehle(1)
        Handler(Haupt, "Bt_10_Mutter_Click_1", Nothing, EventArgs.Empty)
        Suchen("Beispiel")
        Waehle(2)
        Handler(Haupt, "Bt_11_07_TaufPaten_Click", Nothing, EventArgs.Empty)
        Suchen("Pate")
        Waehle(6)
        Handler(Haupt, "Bt_13_Partner_Click_1", Nothing, EventArgs.Empty)
        Suchen("Schmidt")
        Waehle(9)
        Handler(Haupt, "Bt_13_05_TZ1_Click_1", Nothing, EventArgs.Empty)
        Suchen("Zeuge")
        Waehle(7)
        Assert.That(Wert("select t01_Vater from t01_Person where t01_ID = 3"), [Is].EqualTo(1))
        Assert.That(Wert("select t01_Mutter from t01_Person where t01_ID = 3"), [Is].EqualTo(2))
        ' both parents with their role row, as the mask's save writes it
        Assert.That(Wert("select count(*) from t05_Rolle where t05_Typ = 3 and t05_FK_Rolle = 3 and t05_FK_t01 in (1, 2)"), [Is].EqualTo(2))
        ' Linking partner 9 creates exactly one marriage-data row.
        Assert.That(Wert("select count(*) from t041_EheDaten"), [Is].EqualTo(1))
        ' read again from the database, as after a restart
        dbl_ID = 3
        Cls_02_DB_Person_Read.Person_Read_01()
        With Haupt
            Assert.That(.lbx_01_Vater1.Text, [Does].Contain("(1) Muster"))
            Assert.That(.lbx_01_Mutter1.Text, [Does].Contain("(2) Beispiel"))
            Assert.That(.dgv_11_Paten.Rows(0).Cells(0).Value, [Is].EqualTo("6"))
            ' Column 0 of each grid holds the id of the linked person.
            Assert.That(.dgv_Ehen.Rows(0).Cells(0).Value, [Is].EqualTo("9"))
            Assert.That(.dgv_13_TZ1.Rows(0).Cells(0).Value, [Is].EqualTo("7"))
        End With
    End Sub

    <Test>
    Public Sub Schnellerfassung_LegtDenVaterMitDerGezeigtenIDAn()
        Familie()
        ' a plain search first; the form stays loaded afterwards
        Suche.Close()
        Handler(Haupt, "Bt_00_Search_Click", Nothing, EventArgs.Empty)
        Suchen("Weber")
        Waehle(5)
        dbl_ID = 3
        Cls_02_DB_Person_Read.Person_Read_01()
        Handler(Haupt, "Bt_10_Vater_Click_1", Nothing, EventArgs.Empty)
        ' Opened from the father button, the search offers quick entry of a new person.
        Assert.That(Suche.bt_91_Neu.Visible, [Is].True)
        Handler(Suche, "Bt_91_Neu_Click", Nothing, EventArgs.Empty)
        Dim k As Global.GalvaTor.GalvaTor_PersK = Global.GalvaTor.My.MyProject.Forms.GalvaTor_PersK
        ' The new id is one above the highest stored id 9, not the free 8.
        Assert.That(k.tx_301_ID.Text, [Is].EqualTo("10"))
        k.tx_301_Name.Text = "Neu"
        k.tx_301_Vorname.Text = "Otto"
        k.tx_301_Geschl.Text = "m"
        k.tx_301_GDat_TT.Text = "03"
        k.tx_301_GDat_MM.Text = "04"
        k.tx_301_GDat_JJ.Text = "1850"
        Assert.That(Dialoge(Sub() Handler(k, "Bt_301_OK_Click", Nothing, EventArgs.Empty)), [Is].Empty)
        Assert.That(Wert("select t01_Vater from t01_Person where t01_ID = 3"), [Is].EqualTo(10))
        ' The sort date is year, month and day joined: 1850, 04, 03 gives 18500403; the death date
        ' is stored as "..".
        Assert.That(Wert("select t01_Vorname || '/' || t01_GDat_Sort || '/' || t01_SDat from t01_Person where t01_ID = 10"), [Is].EqualTo("Otto/18500403/.."))
        ' Quick entry also leaves a task row for person 3, the person being edited.
        Assert.That(Wert("select t99_FK_t01 from t99_Aufgabe"), [Is].EqualTo(3))
        Assert.That(Haupt.lbx_01_Vater1.Text, [Does].Contain("(10) Neu"))
        ' the mother the same way: her task gets the next running number, both parents a role row
        Handler(Haupt, "Bt_10_Mutter_Click_1", Nothing, EventArgs.Empty)
        Handler(Suche, "Bt_91_Neu_Click", Nothing, EventArgs.Empty)
        k = Global.GalvaTor.My.MyProject.Forms.GalvaTor_PersK
        k.tx_301_Name.Text = "Neu"
        k.tx_301_Geschl.Text = "f"
        Assert.That(Dialoge(Sub() Handler(k, "Bt_301_OK_Click", Nothing, EventArgs.Empty)), [Is].Empty)
        ' The next id after 10 is 11.
        Assert.That(Wert("select t01_Mutter from t01_Person where t01_ID = 3"), [Is].EqualTo(11))
        Assert.That(Wert("select count(*) from t99_Aufgabe where t99_FK_t01 = 3 and t99_Lfd = 2"), [Is].EqualTo(1))
        Assert.That(Wert("select count(*) from t05_Rolle where t05_Typ = 3 and t05_FK_Rolle = 3 and t05_FK_t01 in (10, 11)"), [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub Sortieren_OrdnetDieListe_LoeschenVergisstDieRaenge()
        Familie()
        Handler(Haupt, "Bt_00_Search_Click", Nothing, EventArgs.Empty)
        ' From Muster to Weber: Muster (1 and 3), Pate, Schmidt and Weber. Beispiel, mueller and
        ' Zeuge fall outside, so five rows.
        Suchen("Muster", "Weber")
        Dim s As Global.GalvaTor.GalvaTor_Sort = Global.GalvaTor.My.MyProject.Forms.GalvaTor_Sort
        s.Show()
        Handler(s, "Bt_Clear_Click", Nothing, EventArgs.Empty)
        s.Tx_Sort_GebDat.Text = "1"
        Assert.That(Dialoge(Sub() Handler(s, "Bt_Sort_OK_Click", Nothing, EventArgs.Empty)), [Is].Empty)
        ' By birth date: 1 (1850-02), 5 (1850-08), 6 (1860), 3 (1880), 9 (1883).
        Assert.That(Zeilen(), [Is].EqualTo({"1", "5", "6", "3", "9"}))
        ' a new window starts without the ranks of the last one
        s = Global.GalvaTor.My.MyProject.Forms.GalvaTor_Sort
        s.Show()
        s.Tx_Sort_Vorname.Text = "1"
        Assert.That(Dialoge(Sub() Handler(s, "Bt_Sort_OK_Click", Nothing, EventArgs.Empty)), [Is].Empty)
        ' By first name only: Hans, Karl, Marcel, Maria, Otto. This order would differ if the
        ' birth-date rank of the last window were still set.
        Assert.That(Zeilen(), [Is].EqualTo({"3", "1", "5", "9", "6"}))
        ' ranks with a gap: name, then first name
        s = Global.GalvaTor.My.MyProject.Forms.GalvaTor_Sort
        s.Show()
        s.Tx_Sort_Name.Text = "1"
        s.Tx_Sort_Vorname.Text = "5"
        Handler(s, "Bt_Sort_OK_Click", Nothing, EventArgs.Empty)
        ' Ranks 1 and 5 are applied in their order despite the gap: the two Musters come first,
        ' Hans before Karl, then Pate, Schmidt and Weber.
        Assert.That(Zeilen(), [Is].EqualTo({"3", "1", "6", "9", "5"}))
        ' a rank of two digits is not taken
        s = Global.GalvaTor.My.MyProject.Forms.GalvaTor_Sort
        s.Show()
        s.Tx_Sort_Name.Text = "12"
        ' Only the absence of dialogs is checked, so the list order after a two-digit rank is not
        ' asserted.
        Assert.That(Dialoge(Sub() Handler(s, "Bt_Sort_OK_Click", Nothing, EventArgs.Empty)), [Is].Empty)
        ' OK without any rank keeps the list
        s = Global.GalvaTor.My.MyProject.Forms.GalvaTor_Sort
        s.Show()
        Handler(s, "Bt_Clear_Click", Nothing, EventArgs.Empty)
        Handler(s, "Bt_Sort_OK_Click", Nothing, EventArgs.Empty)
        Assert.That(Zeilen().Count, [Is].EqualTo(5))
    End Sub

    <Test>
    Public Sub Drucken_JederDruckFuelltDieSeitenbreite_OhneTrefferKeinAbsturz()
        Familie()
        Suche.Close()
        Handler(Haupt, "Bt_00_Search_Click", Nothing, EventArgs.Empty)
        ' before any search the list is empty: no dialog, no error
        Assert.That(Dialoge(Sub() Handler(Suche, "Bt91_Print_Click", Nothing, EventArgs.Empty)), [Is].Empty)
        Suchen("Muster", "Weber")
        ' PrintDoc is read by reflection; the preview controller lets Print run without sending
        ' pages to a printer.
        Dim pd As PrintDocument = Suche.GetType().GetProperty("PrintDoc", BF).GetValue(Suche)
        pd.PrintController = New PreviewPrintController()
        ' the print dialog closed without OK prints nothing
        Dim int_Drucke As Integer = 0
        ' BeginPrint counts print runs, so a cancelled dialog can be told apart from a print that
        ' ran.
        AddHandler pd.BeginPrint, Sub() int_Drucke += 1
        Assert.That(Dialoge(Sub() Handler(Suche, "Bt91_Print_Click", Nothing, EventArgs.Empty)), [Is].Not.Empty)
        Assert.That(int_Drucke, [Is].EqualTo(0))
        ' what the button does below its print dialog, twice
        For i As Integer = 1 To 2
            ' Run before every Print, as the button runs it. The loop runs it twice so that widths
            ' added up over two runs would show.
            Suche.GetType().GetMethod("SpaltenBreitenErmitteln", BF).Invoke(Suche, Nothing)
            pd.Print()
            ' The first int_SPZ + 1 column widths must add up to the page width, within one unit
            ' per column for rounding.
            Assert.That(SpaltenBreiten.Take(int_SPZ + 1).Sum(), [Is].EqualTo(PageWidth).Within(int_SPZ + 1))
        Next
        ' a sorted list with an empty field prints too
        Sql("update t01_Person set t01_SOrt = NULL where t01_ID = 3")
        Suchen("Muster", "Weber")
        Dim s As Global.GalvaTor.GalvaTor_Sort = Global.GalvaTor.My.MyProject.Forms.GalvaTor_Sort
        s.Show()
        s.Tx_Sort_Name.Text = "1"
        Handler(s, "Bt_Sort_OK_Click", Nothing, EventArgs.Empty)
        pd.Print()
    End Sub

    <Test>
    Public Sub SuchIndex_UeberDasMenue_SchreibtDieKoelnerCodes()
        Familie()
        ' The Util menu must sit on the main menu strip, and the printer item under Datei.
        Assert.That(Haupt.MenuStrip.Items.Contains(Haupt.mn_Util), [Is].True)
        Assert.That(Haupt.mn1_Datei.DropDownItems.Contains(Haupt.mn1_Drucker), [Is].True)
        ' Person 8's last name is person 5's first name.
        Person(8, "Marcel", "Ina", "F")
        Person(10, "Beck", "Uwe", "M")
        ' a father saved in the mask before: the index run adds no role rows
        Haupt.tx_10_Vater.Text = "1"
        ' Saving the father through the mask's own check and update path writes his single role
        ' row before the index run.
        p_int_Vater = 1
        Cls_50_Daten_10.Check_Daten_Tab10()
        Cls_03_DB_Person_Update.Person_Update_T01()
        Haupt.mn_Util_Search.PerformClick()
        ' The index run must leave that role row the only one.
        Assert.That(Wert("select count(*) from t05_Rolle"), [Is].EqualTo(1))
        ' Kölner Phonetik of "Marcel": M 6, A 0, R 7, C before E 8, E 0, L 5 gives 607805;
        ' dropping the zeros after the first digit gives 6785.
        Assert.That(Wert("select t01_Search_Name from t01_Person where t01_ID = 8"), [Is].EqualTo("6785"))
        ' For "Beck": B 1, E 0, C before K 4, K 4 gives 1044. Repeated digits merge and zeros
        ' drop, which gives 14.
        Assert.That(Wert("select t01_Search_Name from t01_Person where t01_ID = 10"), [Is].EqualTo("14"))
        ' For "Muster": M 6, U 0, S 8, T 2, E 0, R 7 gives 6827.
        Assert.That(Wert("select t01_Search_Name from t01_Person where t01_ID = 1"), [Is].EqualTo("6827"))
        ' Ten rows, equal to the ten persons now stored: eight from Familie plus persons 8 and 10.
        Assert.That(Wert("select count(*) from t21_Search"), [Is].EqualTo(10))
        ' the person shown is still the one that a link goes to
        Handler(Haupt, "Bt_10_Mutter_Click_1", Nothing, EventArgs.Empty)
        Suchen("Beispiel")
        Waehle(2)
        ' After the index run the mother link still lands on person 3, the person read in Familie.
        Assert.That(Wert("select t01_Mutter from t01_Person where t01_ID = 3"), [Is].EqualTo(2))
    End Sub

End Class
