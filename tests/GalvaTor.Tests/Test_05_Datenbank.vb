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
        NeueDB("Zweite", str_Dir)
        Person(1, "Zweitmann", "Zora", "F")
        Auswahl.Show()
        Assert.That(Auswahl.lbx_DBC.Items.Cast(Of String).Where(Function(x) x <> ""), [Is].EqualTo({"Erste", "Zweite"}))
        Auswahl.lbx_DBC.SelectedItem = "Erste"
        Auswahl.bt_DBC_OK.PerformClick()
        Assert.That(File.ReadAllText("GalvaTor.ini"), [Does].Contain("[NM02]=Erste"))
        Assert.That(Haupt.Stat_DB.Text, [Is].EqualTo("Erste"))
        Assert.That(Haupt.tx_10_Name.Text, [Is].EqualTo("Erstmann"))
        Assert.That(str_Para_DA.Length, [Is].GreaterThan(2))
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
        Haupt.tx_00_ID.Text = "2"
        int_Monitor = 2
        Parameter_Save()
        int_Monitor = 1
        Tab_Para()
        Assert.That(int_Monitor, [Is].EqualTo(2))
        Global.GalvaTor.Cls_20_Blaettern.Blaettern_First()
        Assert.That(Haupt.tx_10_Vorname.Text, [Is].EqualTo("Berta"))
    End Sub

End Class
