''' <summary>The place index (GalvaTor_Orte): rebuild, list by place and event, open a person.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Test_09_Orte

    ' Places 1 Köln, 2 Bonn, 3 Aachen. 1 born Köln, died Bonn, married 2 (civil Köln, church Bonn);
    ' 2 born Bonn, baptised Köln; 3 born Köln, buried Aachen, not married (read after the marriage).
    Private Function Orte() As GalvaTor_Orte
        NeueDB("Orte")
        ' Combo index 1, 2 and 3 in the tests below pick Köln, Bonn and Aachen, the places given
        ' here with a04_lfd 1, 2 and 3.
        Sql("insert into a04_Orte (a04_ID, a04_Typ, a04_lfd, a04_Ort1) values (1, 1, 1, 'Köln'), (2, 1, 2, 'Bonn'), (3, 1, 3, 'Aachen')")
        Tab_Orte()
        Person(1, "Muster", "Karl", "M", tt:="01", mm:="02", jj:="1850", gort:="Köln")
        ' Person 1's death place is set straight in the table, and the Bonn list for event 3
        ' expects exactly this row as 1/Tod.
        Sql("update t01_Person set t01_SOrt = 'Bonn' where t01_ID = 1")
        Person(2, "Beispiel", "Anna", "F", gort:="Bonn")
        Person(3, "Weber", "Hans", "M", tt:="07", mm:="08", jj:="1860", gort:="Köln")
        Sql("insert into t02_Taufe (t02_ID, t02_TDat_TT, t02_TDat_MM, t02_TDat_JJ, t02_TOrt) values (2, '07', '06', '1855', 'Köln')")
        Sql("insert into t03_Beerd (t03_ID, t03_BOrt) values (3, 'Aachen')")
        ' There are two rows, one per spouse, and both carry marriage data ID 1. So the civil
        ' place Köln and the church place Bonn each count once for person 1 and once for person 2.
        Sql("insert into t04_Ehe values (1, 1, 2, 1), (2, 2, 1, 1)")
        Sql("insert into t041_EheDaten (t041_ID, t041_Dat1_TT, t041_Dat1_MM, t041_Dat1_JJ, t041_Ort1, t041_Ort2) values (1, '10', '10', '1875', 'Köln', 'Bonn')")
        ' Person 1 is shown when the window opens. The second test relies on this when it checks
        ' that listing leaves dbl_ID at 1.
        dbl_ID = 1
        Cls_02_DB_Person_Read.Person_Read_01()
        Dim f As GalvaTor_Orte = Global.GalvaTor.My.MyProject.Forms.GalvaTor_Orte
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Picks place and event by combo index and runs Go. Returns the grid as "ID/event" pairs
    ''' joined by spaces, skipping the new-row placeholder, so an empty grid gives an empty string.
    ''' </summary>
    Private Function Liste(f As GalvaTor_Orte, int_Ort As Integer, int_Event As Integer) As String
        f.cbx_t08_Ort.SelectedIndex = int_Ort
        f.cbx_t08_Event.SelectedIndex = int_Event
        f.bt_t08_Go.PerformClick()
        Return String.Join(" ", f.dgv_Orte.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).Value & "/" & r.Cells(1).Value))
    End Function

    <Test>
    Public Sub Neuaufbau_ListetJeOrtUndEreignisGenauDiePersonen()
        Dim f As GalvaTor_Orte = Orte()
        f.bt_t08_Neu.PerformClick()
        ' one row per person, event and place; none for the unmarried 3 nor for an empty slot
        Assert.That(Wert("select count(*) from t08_Orte"), [Is].EqualTo(10))
        Assert.That(Wert("select count(*) from t08_Orte where t08_t01_ID not in (1, 2, 3)"), [Is].EqualTo(0))
        Assert.That(Liste(f, 1, 1), [Is].EqualTo("1/Geburt 3/Geburt"))
        Assert.That(Liste(f, 1, 2), [Is].EqualTo("2/Taufe"))
        Assert.That(Liste(f, 1, 5), [Is].EqualTo("1/Ehe Standesamt 2/Ehe Standesamt"))
        Assert.That(Liste(f, 2, 6), [Is].EqualTo("1/Ehe Kirche 2/Ehe Kirche"))
        Assert.That(Liste(f, 2, 3), [Is].EqualTo("1/Tod"))
        Assert.That(Liste(f, 3, 4), [Is].EqualTo("3/Beerdigung"))
        ' Event index 7 gives the same list as index 4 here, because the only row at Aachen is
        ' person 3's burial.
        Assert.That(Liste(f, 3, 7), [Is].EqualTo("3/Beerdigung"))
        f.Close()
    End Sub

    <Test>
    Public Sub NachIndexUndListe_SpeichertNurDieAngezeigtePerson_ZeileOeffnetPerson()
        Dim f As GalvaTor_Orte = Orte()
        f.bt_t08_Neu.PerformClick()
        Assert.That(Liste(f, 1, 1), [Is].EqualTo("1/Geburt 3/Geburt"))
        ' the shown person 1 is still the one a tab change saves (Tab_Reiter_Change_10, answer Yes)
        Assert.That(dbl_ID, [Is].EqualTo(1))
        Haupt.tx_10_Rufname.Text = "Charly"
        Cls_50_Daten_10.Plausi_Daten_Tab10()
        Cls_50_Daten_10.Change_Pruef_Tab10()
        ' int_Merk_vgl is 1 once the changed call name is noticed, and the update below runs on
        ' that basis.
        Assert.That(int_Merk_vgl, [Is].EqualTo(1))
        Cls_50_Daten_10.Check_Daten_Tab10()
        Cls_03_DB_Person_Update.Person_Update_T01()
        Assert.That(Wert("select t01_Rufname from t01_Person where t01_ID = 1"), [Is].EqualTo("Charly"))
        ' Person 3, who is also listed in the grid, keeps his name. Exactly one Karl means the
        ' save updated the row rather than adding one.
        Assert.That(Wert("select t01_Vorname from t01_Person where t01_ID = 3"), [Is].EqualTo("Hans"))
        Assert.That(Wert("select count(*) from t01_Person where t01_Vorname = 'Karl'"), [Is].EqualTo(1))
        ' a row click (CellClick) opens that person
        f.dgv_Orte.CurrentCell = f.dgv_Orte.Rows(1).Cells(0)
        ' The handler is non-public, so it is called by reflection with the event arguments for
        ' column 0, row 1.
        f.GetType().GetMethod("Dgv_Orte_CellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f.dgv_Orte, New DataGridViewCellEventArgs(0, 1)})
        Assert.That(Haupt.tx_10_Vorname.Text, [Is].EqualTo("Hans"))
        Assert.That(p_int_ID, [Is].EqualTo(3))
    End Sub

End Class
