<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Test_05_Datenbank

    Private ReadOnly Property Auswahl As Global.GalvaTor.GalvaTor_DB
        Get
            Return Global.GalvaTor.My.MyProject.Forms.GalvaTor_DB
        End Get
    End Property

    <Test>
    Public Sub AuswahlDB_ZeigtJedenNamenEinmal_UndOeffnetDieGewaehlte()
        Dim str_Dir As String = NeueDB("Erste")
        Person(1, "Erstmann", "Emil", "M")
        Person(2, "Erstfrau", "Erna", "F")
        NeueDB("Zweite", str_Dir)
        Person(1, "Zweitmann", "Zora", "F")
        ' shown with a death date kind; the persons of the next database have none
        Sql("update t01_Person set t01_SDat_JJ = '1970', t01_SDat_Art = 1")
        Global.GalvaTor.Cls_20_Blaettern.Blaettern_First()
        Auswahl.Show()
        Assert.That(Auswahl.lbx_DBC.Items.Cast(Of String), [Is].EqualTo({"Erste", "Zweite"}))
        ' a pick that is cancelled is not taken by a later OK with none chosen
        Auswahl.lbx_DBC.SelectedItem = "Erste"
        Auswahl.bt_DBC_Cancel.PerformClick()
        Auswahl.Show()
        Assert.That(Dialoge(AddressOf Auswahl.bt_DBC_OK.PerformClick), [Is].Empty)
        Assert.That(Haupt.Stat1_DB.Text, [Is].EqualTo("Zweite"))
        ' an ini of more than 100 lines keeps every line
        File.AppendAllLines("GalvaTor.ini", Enumerable.Range(1, 100).Select(Function(n) "; " & n))
        Auswahl.Show()
        Auswahl.lbx_DBC.SelectedItem = "Erste"
        Assert.That(Dialoge(AddressOf Auswahl.bt_DBC_OK.PerformClick), [Is].Empty)
        Assert.That(File.ReadAllText("GalvaTor.ini"), [Does].Contain("[NM02]=Erste"))
        Assert.That(File.ReadAllLines("GalvaTor.ini").Last(), [Is].EqualTo("; 100"))
        Assert.That(Haupt.Stat1_DB.Text, [Is].EqualTo("Erste"))
        Assert.That(Haupt.tx_10_Name.Text, [Is].EqualTo("Erstmann"))
        Assert.That(str_Para_DA.Length, [Is].GreaterThan(2))
        ' paging from the untouched person asks nothing
        Assert.That(Dialoge(AddressOf Global.GalvaTor.Cls_20_Blaettern.Blaettern_Next), [Is].Empty)
        Assert.That(Haupt.tx_10_Name.Text, [Is].EqualTo("Erstfrau"))
    End Sub

    <Test>
    Public Sub Monitor_LegtDieMaskeNeuAn()
        NeueDB("Monitor")
        For Each m As Integer In {3, 2, 1}
            int_Monitor = m
            Global.GalvaTor.Cls_10_Mask.Mask_Pos()
            Assert.That(int_Screen_W, [Is].EqualTo({0, 1920, 1280, 1024}(m)))
        Next
    End Sub

    <Test>
    Public Sub Ende_SpeichertDiePerson_UndDerNaechsteStartKommtZuIhrZurueck()
        NeueDB("Ende")
        Person(1, "Anfang", "Anton", "M")
        Person(2, "Ende", "Berta", "F")
        Person(3, "Dritt", "Carl", "M")
        ' jump to 3, page back to 2: the person shown is saved, not the ID box
        Haupt.tx_00_ID.Text = "3"
        Haupt.bt_00_ID.PerformClick()
        Global.GalvaTor.Cls_20_Blaettern.Blaettern_Before()
        int_Monitor = 2
        Parameter_Save()
        int_Monitor = 1
        Tab_Para()
        Assert.That(int_Monitor, [Is].EqualTo(2))
        Global.GalvaTor.Cls_20_Blaettern.Blaettern_First()
        Assert.That(Haupt.tx_10_Vorname.Text, [Is].EqualTo("Berta"))
    End Sub

End Class
