<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Test_02_Start

    <Test>
    Public Sub NeueDatenbank_OeffnetUndLaedtDieParameter()
        NeueDB("Start")
        Assert.That(Haupt.Stat1_DB.Text, [Is].EqualTo("Start"))
        ' Open_Para: date kinds, denominations and the tab captions from the new database
        Assert.That(str_Para_DA.Length, [Is].GreaterThan(2))
        Assert.That(str_Para_Konf_Bez.Length, [Is].GreaterThan(2))
        Assert.That(str_Tab_Text(1), [Is].EqualTo("Taufe"))
        Assert.That(dbl_Max, [Is].EqualTo(0))
    End Sub

End Class
