''' <summary>
''' The parameters window: on each tab add an entry and change one (or rebuild), then the
''' lists after a restart. Driven through the window's buttons and grid clicks.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Test_10_Para

    ' A dialog would hang the run: the guard closes any modal window, and the test fails with it.
    Private WithEvents Wache As New Timer With {.Interval = 250}
    ''' <summary>
    ''' Holds the texts of the dialogs the guard closed; TearDown fails the test if any were
    ''' collected.
    ''' </summary>
    Private ReadOnly Dialoge As New List(Of String)

    <SetUp>
    Public Sub Anfang()
        ' Cleared for each test, so one test's dialog doesn't fail the next.
        Dialoge.Clear()
        ' The Windows Forms timer ticks on the UI thread, and a modal window's own message loop
        ' keeps it ticking. So Wache_Tick runs even while the test is blocked in ShowDialog.
        Wache.Start()
    End Sub

    <TearDown>
    Public Sub Ende()
        ' Stopped first so no tick runs during teardown. Closing the window gives the next test a
        ' fresh default instance.
        Wache.Stop()
        Global.GalvaTor.My.MyProject.Forms.GalvaTor_Para.Close()
        Assert.That(Dialoge, [Is].Empty, "Dialog")
    End Sub

    Private Sub Wache_Tick(sender As Object, e As EventArgs) Handles Wache.Tick
        ' ToList copies the modal forms first, because closing a form changes
        ' Application.OpenForms while it is being walked.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
            ' The non-public field msgbox_text is read where the modal form has one; otherwise the
            ' part after the title stays empty.
            Dim t = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            Dialoge.Add(f.Text & ": " & If(t Is Nothing, "", CStr(t.GetValue(f))))
            f.Close()
        Next
    End Sub

    ' The window as the menu Util > Parameter opens it, on tab n.
    Private Function Fenster(tab As Integer) As Global.GalvaTor.GalvaTor_Para
        ' Opens the window the way the menu does, then switches to the tab. The form is the
        ' default instance, so repeated calls give the same window until it is closed.
        Maskenwechsel_Para()
        Dim f = Global.GalvaTor.My.MyProject.Forms.GalvaTor_Para
        f.tb_Para.SelectedIndex = tab
        Return f
    End Function

    ' A click on the row that shows text in column spalte: current cell, then the grid's CellClick.
    Private Sub Klick(dgv As DataGridView, spalte As Integer, text As String)
        ' First throws if no row shows the text, so a missing entry fails the test here.
        Dim z = dgv.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(spalte).Value) = text)
        Zeile_Klicken(dgv, z.Index, spalte)
    End Sub

    Private Function Spalte(dgv As DataGridView, s As Integer) As List(Of String)
        ' Lists one column as strings, skipping the new-row placeholder.
        Return dgv.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(s).Value)).ToList()
    End Function

    ' The restart: the window closes, the start reads the parameters from the database again.
    Private Sub Neustart()
        Global.GalvaTor.My.MyProject.Forms.GalvaTor_Para.Close()
        Open_Para()
    End Sub

    <Test>
    Public Sub Datumsarten_NeuUndAendern()
        NeueDB("Datum")
        Dim f = Fenster(1)
        ' Neu opens an empty entry, and OK stores it as a new date type.
        f.bt_201_Neu.PerformClick()
        f.tx_201_Z1.Text = "geschätzt"
        f.bt_201_OK.PerformClick()
        ' Selecting the "vor" row turns the next OK into a change of that entry.
        Klick(f.dgv_Datum, 2, "vor")
        f.tx_201_Z1.Text = "vorher"
        f.bt_201_OK.PerformClick()
        Neustart()
        ' The renamed entry keeps its place as second, and the new one comes last.
        Assert.That(Spalte(Fenster(1).dgv_Datum, 2), [Is].EqualTo({"exakt", "vorher", "nach", "ca.", "errechnet", "geschätzt"}))
        ' The main window's date combo already carries the new entry.
        Assert.That(Haupt.cbx_10_GDat.Items.Cast(Of String)().Last(), [Is].EqualTo("geschätzt"))
    End Sub

    <Test>
    Public Sub Altersgrenzen_AendernWirktAufDieVaterpruefung()
        NeueDB("Alter")
        Person(1, "Muster", "Karl", "M", jj:="1888")
        Person(2, "Muster", "Hans", "M", 1, jj:="1900")
        Dim f = Fenster(2)
        ' each pair in its own category (a new database: mother 15-55, marriage 18-85, witness 20-85)
        Assert.That(f.tx_202_Mutter_Max.Text & " " & f.tx_202_Ehe_Min.Text & " " & f.tx_202_Zeuge_Min.Text, [Is].EqualTo("55 18 20"))
        f.tx_202_Vater_Min.Text = "10"
        f.tx_202_Pate_Min.Text = "1"      ' the number of the language, as the labels are read
        f.bt_201_OK.PerformClick()
        ' the search links the father, 12 years older than the child: too young at 15, right at 10
        For Each neu As Boolean In {False, True}
            ' A single-line If covers every statement after Then, so both the reset to 15 and the
            ' restart run only on the second pass.
            If neu Then int_Delta_Vater_Min = 15 : Neustart()
            dbl_ID = 2
            Cls_02_DB_Person_Read.Person_Read_01()
            dbl_Sel_ID = 1
            ' With dbl_Sel_ID 1 as the father found by the search, int_Merk_Plausi_Search must
            ' stay 0.
            Plausi_Vater()
            Assert.That(int_Merk_Plausi_Search, [Is].EqualTo(0))
        Next
        ' Both changed limits come back from the database.
        Assert.That(Fenster(2).tx_202_Vater_Min.Text & " " & Fenster(2).tx_202_Pate_Min.Text, [Is].EqualTo("10 1"))
    End Sub

    <Test>
    Public Sub Konfessionen_NeuUndAendern()
        NeueDB("Konf")
        Dim f = Fenster(3)
        f.bt_201_Neu.PerformClick()
        f.tx_201_Z1.Text = "ak"
        f.tx_201_Z2.Text = "altkatholisch"
        f.bt_201_OK.PerformClick()
        Klick(f.dgv_Konf, 2, "ev")
        f.tx_201_Z1.Text = "evl"
        f.tx_201_Z2.Text = "evangelisch-lutherisch"
        f.bt_201_OK.PerformClick()
        ' "ev", changed to "evl", keeps its second place in the main window's combo, and "ak"
        ' comes last.
        Assert.That(Haupt.cbx_11_Konf.Items.Cast(Of String)(), [Is].EqualTo({"rk", "evl", "NA", "ak"}))
        Neustart()
        ' Column 3 holds the long names, in the same order after the restart.
        Assert.That(Spalte(Fenster(3).dgv_Konf, 3), [Is].EqualTo({"römisch-katholisch", "evangelisch-lutherisch", "Neu-Apostolisch", "altkatholisch"}))
    End Sub

    <Test>
    Public Sub Namen_NeuaufbauNeuUndAendern()
        NeueDB("Namen")
        Person(1, "Muster", "Karl", "M")
        Person(2, "Weber", "Anna", "F")
        Person(3, "Muster", "Eva", "F")
        Dim f = Fenster(4)
        f.bt_201_kpl.PerformClick()
        ' Column 1 is the name and column 2 its count: Muster, used by persons 1 and 3, comes
        ' first with 2.
        Assert.That(f.dgv_Name.Rows(0).Cells(1).Value & f.dgv_Name.Rows(0).Cells(2).Value, [Is].EqualTo("Muster2"))
        f.bt_201_Neu.PerformClick()
        ' Neu shows the input field and the OK button.
        Assert.That(f.tx_201_Z1.Visible And f.bt_201_OK.Visible)
        f.tx_201_Z1.Text = "Schmitz"
        f.bt_201_OK.PerformClick()
        Klick(f.dgv_Name, 1, "Weber")
        f.tx_201_Z1.Text = "Wever"
        f.bt_201_OK.PerformClick()
        Neustart()
        ' After the restart the names come in alphabetical order, with Schmitz between Muster and
        ' Wever.
        Assert.That(Spalte(Fenster(4).dgv_Name, 1), [Is].EqualTo({"Muster", "Schmitz", "Wever"}))
    End Sub

    ' One person whose name, birth name and call name differ: more names than twice the persons.
    <Test>
    Public Sub Namen_Neuaufbau_DreiNamenEinerPerson()
        NeueDB("Namen")
        Person(1, "Muster", "Karl", "M")
        Sql("update t01_Person set t01_GebName = 'Weber', t01_Rufname = 'Kalle' where t01_ID = 1")
        Dim f = Fenster(4)
        f.bt_201_kpl.PerformClick()
        ' EquivalentTo ignores order; the test asks only that all three names of person 1 are
        ' listed.
        Assert.That(Spalte(f.dgv_Name, 1), [Is].EquivalentTo({"Muster", "Weber", "Kalle"}))
    End Sub

    <Test>
    Public Sub Vornamen_NeuaufbauNeuUndAendern()
        NeueDB("Vornamen")
        Person(1, "Muster", "Karl", "M")
        Person(2, "Muster", "Anna", "F")
        Person(3, "Weber", "Karl", "M")
        Dim f = Fenster(5)
        f.bt_201_kpl.PerformClick()
        ' Row 0 is Anna, and row 1 is Karl with count 2 from persons 1 and 3.
        Assert.That(f.dgv_Vorname.Rows(1).Cells(1).Value & f.dgv_Vorname.Rows(1).Cells(2).Value, [Is].EqualTo("Karl2"))
        f.bt_201_Neu.PerformClick()
        f.tx_201_Z1.Text = "Berta"
        f.bt_201_OK.PerformClick()
        ' more first names than family names (none): the change still finds its row
        Klick(f.dgv_Vorname, 1, "Karl")
        f.tx_201_Z1.Text = "Carl"
        f.bt_201_OK.PerformClick()
        Neustart()
        ' The list is alphabetical after the restart, with Carl in place of Karl.
        Assert.That(Spalte(Fenster(5).dgv_Vorname, 1), [Is].EqualTo({"Anna", "Berta", "Carl"}))
    End Sub

    <Test>
    Public Sub Berufe_NeuUndAendern()
        NeueDB("Beruf")
        Sql("insert into a06_Beruf values (1, 'Bäcker', 1)")
        Sql("insert into a06_Beruf values (2, 'Schmied', 1)")
        ' The parameters are read again, so the two inserted professions are in the lists the
        ' window shows.
        Open_Para()
        Dim f = Fenster(6)
        f.bt_201_Neu.PerformClick()
        f.tx_201_Z1.Text = "Müller"
        f.bt_201_OK.PerformClick()
        ' After OK, Neu is usable again for the next entry.
        Assert.That(f.bt_201_Neu.Enabled)
        Klick(f.dgv_Beruf, 1, "Schmied")
        f.tx_201_Z1.Text = "Hufschmied"
        f.bt_201_OK.PerformClick()
        ' the causes of death keep their own count
        f.tb_Para.SelectedIndex = 8
        ' The new profession did not end up in the death-cause grid.
        Assert.That(Spalte(f.dgv_Tod, 1), [Is].Empty)
        Neustart()
        ' The list is alphabetical after the restart, with Hufschmied in place of Schmied.
        Assert.That(Spalte(Fenster(6).dgv_Beruf, 1), [Is].EqualTo({"Bäcker", "Hufschmied", "Müller"}))
    End Sub

    <Test>
    Public Sub Orte_NeuaufbauNeuUndAendern()
        NeueDB("Orte")
        Person(1, "Muster", "Karl", "M", gort:="Köln")
        Person(2, "Muster", "Anna", "F", gort:="Bonn")
        Person(3, "Weber", "Eva", "F", gort:="Köln")
        Person(4, "Weber", "Udo", "M", gort:="Neustadt")
        Person(5, "Weber", "Ute", "F", gort:="Neustadt")
        Dim f = Fenster(7)
        f.bt_201_kpl.PerformClick()
        ' Column 4 holds the count: Köln, birth place of persons 1 and 3, is row 0 with 2.
        Assert.That(f.dgv_Ort.Rows(0).Cells(1).Value & f.dgv_Ort.Rows(0).Cells(4).Value, [Is].EqualTo("Köln2"))
        f.bt_201_Neu.PerformClick()
        f.tx_201_Z1.Text = "Aachen"
        f.bt_201_OK.PerformClick()
        Klick(f.dgv_Ort, 1, "Bonn")
        ' For a chosen place, the second field tx_201_Z2 takes the addition, here Beuel.
        Assert.That(f.tx_201_Z2.Visible And f.bt_201_OK.Visible)
        f.tx_201_Z2.Text = "Beuel"
        f.bt_201_OK.PerformClick()
        ' the second of two places with the same name
        f.bt_201_Neu.PerformClick()
        f.tx_201_Z1.Text = "Neustadt"
        f.bt_201_OK.PerformClick()
        ' Row 4 is the new Neustadt, coming after Köln, Bonn, the rebuilt Neustadt of persons 4
        ' and 5, and Aachen.
        Zeile_Klicken(f.dgv_Ort, 4)
        f.tx_201_Z2.Text = "Holstein"
        f.bt_201_OK.PerformClick()
        Neustart()
        Dim g = Fenster(7).dgv_Ort
        Assert.That(Spalte(g, 1), [Is].EqualTo({"Köln", "Bonn", "Neustadt", "Aachen", "Neustadt"}))
        ' The additions stay with their own rows: Beuel with Bonn, and Holstein only with the
        ' second Neustadt.
        Assert.That(Spalte(g, 2), [Is].EqualTo({"", "Beuel", "", "", "Holstein"}))
        ' The place list scA_Orte picks up the new place too.
        Assert.That(scA_Orte, Has.Member("Aachen"))
    End Sub

    <Test>
    Public Sub Todesursachen_NeuaufbauNeuUndAendern()
        NeueDB("Tod")
        Sql("insert into t03_Beerd (t03_ID, t03_Tod_Ursache) values (1, 'Fieber')")
        Sql("insert into t03_Beerd (t03_ID, t03_Tod_Ursache) values (2, 'Alter')")
        Sql("insert into t03_Beerd (t03_ID, t03_Tod_Ursache) values (3, 'Fieber')")
        Dim f = Fenster(8)
        f.bt_201_kpl.PerformClick()
        ' Row 0 is Alter, and row 1 is Fieber, the cause of death of two persons.
        Assert.That(f.dgv_Tod.Rows(1).Cells(1).Value & f.dgv_Tod.Rows(1).Cells(2).Value, [Is].EqualTo("Fieber2"))
        f.bt_201_Neu.PerformClick()
        f.tx_201_Z1.Text = "Typhus"
        f.bt_201_OK.PerformClick()
        ' not the last row
        Klick(f.dgv_Tod, 1, "Fieber")
        f.tx_201_Z1.Text = "Fleckfieber"
        f.bt_201_OK.PerformClick()
        Neustart()
        ' The list is alphabetical after the restart, with Fleckfieber in place of Fieber.
        Assert.That(Spalte(Fenster(8).dgv_Tod, 1), [Is].EqualTo({"Alter", "Fleckfieber", "Typhus"}))
    End Sub

    <Test>
    Public Sub NeuUndAbbruch_ListenBleibenBeimWiederoeffnen()
        NeueDB("Abbruch")
        Person(1, "Weber", "Karl", "M", gort:="Köln")
        Person(2, "Muster", "Anna", "F", gort:="Bonn")
        Sql("insert into a06_Beruf values (1, 'Schmied', 1), (2, 'Bäcker', 1)")
        Sql("insert into t03_Beerd (t03_ID, t03_Tod_Ursache) values (1, 'Fieber'), (2, 'Alter')")
        ' The parameters are read again, so the inserted professions are in the lists.
        Open_Para()
        ' Tabs 5, 7 and 8 are filled by their rebuild, while tab 6 shows the inserted professions.
        For Each t As Integer In {5, 7, 8}
            Fenster(t).bt_201_kpl.PerformClick()
        Next
        For Each t As Integer In {5, 6, 7, 8}
            Dim f = Fenster(t)
            ' Neu followed by Cancel on each tab must leave the lists as they were.
            f.bt_201_Neu.PerformClick()
            f.bt_201_Cancel.PerformClick()
        Next
        Assert.That(Spalte(Fenster(5).dgv_Vorname, 1), [Is].EqualTo({"Anna", "Karl"}))
        ' Without a restart the professions keep their insert order, Schmied before Bäcker.
        Assert.That(Spalte(Fenster(6).dgv_Beruf, 1), [Is].EqualTo({"Schmied", "Bäcker"}))
        Assert.That(Spalte(Fenster(7).dgv_Ort, 1), [Is].EqualTo({"Köln", "Bonn"}))
        Assert.That(Spalte(Fenster(8).dgv_Tod, 1), [Is].EqualTo({"Alter", "Fieber"}))
    End Sub

    <Test>
    Public Sub Pfad_WirktSofortUndNachNeustart()
        Dim d As String = NeueDB("Pfad")
        Dim f = Fenster(9)
        ' A new database starts with the path Pic.
        Assert.That(f.tx_DokPfad.Text, [Is].EqualTo("Pic"))
        f.tx_DokPfad.Text = d & "\Bilder"
        f.bt_201_OK.PerformClick()
        ' The global path changes at once on OK.
        Assert.That(str_Pfad_Pic, [Is].EqualTo(d & "\Bilder"))
        ' Cleared so that the value after the restart can only come from the database.
        str_Pfad_Pic = ""
        Neustart()
        Assert.That(Fenster(9).tx_DokPfad.Text, [Is].EqualTo(d & "\Bilder"))
    End Sub

End Class
