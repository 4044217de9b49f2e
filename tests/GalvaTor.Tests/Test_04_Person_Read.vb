''' <summary>
''' Builds a small family in a fresh database, then runs the program's own reading, paging,
''' grid-click and jump code and checks what the main window shows. Every test starts with Familie,
''' so each one gets its own folder and database through NeueDB. The global dbl_ID names the person
''' that Person_Read_01 reads, and p_int_ID reports where paging stands, so dbl_ID has to be set
''' before each read. Marriages and roles are stored once from each side, because each side's grids
''' read their own rows.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Test_04_Person_Read

    ' Three generations: 1 + 2 parents of 3 and 4; 3 married to 5; 6 child of 3 and 5; 7 godparent of 3.
    Private Sub Familie()
        ' A new folder and database for each test, so nothing from an earlier test is left in the
        ' grids or fields.
        NeueDB("Familie")
        ' Person stores the date parts and also builds from them "01.02.1850" and the sort key
        ' "18500201".
        Person(1, "Muster", "Karl", "M", tt:="01", mm:="02", jj:="1850", gort:="Köln")
        Person(2, "Beispiel", "Anna", "F")
        ' Hans (3) is the person most tests open: his parents are 1 and 2, and he was born on
        ' 24.12.1880 in Bonn.
        Person(3, "Muster", "Hans", "M", 1, 2, "24", "12", "1880", "Bonn")
        Person(4, "Muster", "Eva", "F", 1, 2)
        Person(5, "Weber", "Maria", "F")
        Person(6, "Muster", "Paul", "M", 3, 5)
        Person(7, "Pate", "Otto", "M")
        ' The baptism, burial and text rows are keyed by the person's own ID, here 3.
        Sql("insert into t02_Taufe (t02_ID, t02_Konf, t02_TDat_TT, t02_TDat_MM, t02_TDat_JJ, t02_TOrt, t02_Tkirche) values (3, 'rk', '26', '12', '1880', 'Bonn', 'St. Remigius')")
        Sql("insert into t03_Beerd (t03_ID, t03_BOrt, t03_Friedhof, t03_Tod_Ursache) values (3, 'Bonn', 'Alter Friedhof', 'Fieber')")
        ' The marriage-data row 1, which both t04_Ehe rows below name in their last value.
        Sql("insert into t041_EheDaten (t041_ID, t041_Dat1_TT, t041_Dat1_MM, t041_Dat1_JJ, t041_Ort1, t041_Kirche) values (1, '05', '06', '1905', 'Bonn', 'Münster')")
        ' One row for each partner, 3 to 5 and 5 to 3, so both partners list the marriage.
        Sql("insert into t04_Ehe values (1, 3, 5, 1)")
        Sql("insert into t04_Ehe values (2, 5, 3, 1)")
        ' The column order is row ID, person, role type, other person, as the query on t05_FK_t01,
        ' t05_Typ and t05_FK_Rolle further down reads it. Row 1 ties godparent 7 to person 3, and
        ' row 2 is the reverse link.
        Sql("insert into t05_Rolle values (1, 3, 6, 7)")
        Sql("insert into t05_Rolle values (2, 7, 5, 3)")
        ' With t06_Lfd 0 this address is the first row of dgv_14_Adr, and the place is in its
        ' column 4.
        Sql("insert into t06_Adr (t06_ID, t06_FK_t01, t06_Lfd, t06_Land, t06_ZIP, t06_Ort, t06_Strasse, t06_Dat_von) values (1, 3, 0, 'D', '53111', 'Bonn', 'Markt 1', '01.01.1900')")
        Sql("insert into t12_Text values (3, 'Lebenslauf')")
    End Sub

    <Test>
    Public Sub Person_Zeigt_JedenReiterUndDieVerwandten()
        Familie()
        ' Person_Read_01 reads the person whose ID is in dbl_ID and fills every tab.
        dbl_ID = 3
        Cls_02_DB_Person_Read.Person_Read_01()
        With Haupt
            Assert.That(.tx_10_Name.Text, [Is].EqualTo("Muster"))
            ' Day and year are joined for the check: "24" & "." & "1880".
            Assert.That(.tx_10_GDat_TT.Text & "." & .tx_10_GDat_JJ.Text, [Is].EqualTo("24.1880"))
            ' The parent boxes show "(ID) Name", so the check looks only for that part of the
            ' text.
            Assert.That(.lbx_01_Vater1.Text, [Does].Contain("(1) Muster"))
            Assert.That(.lbx_01_Mutter1.Text, [Does].Contain("(2) Beispiel"))
            Assert.That(.tx_11_Tauf_Kirche.Text, [Is].EqualTo("St. Remigius"))
            Assert.That(.tx_12_Tod_Ursache.Text, [Is].EqualTo("Fieber"))
            Assert.That(.tx_13_Dat1_JJ.Text, [Is].EqualTo("1905"))
            Assert.That(.tx_13_Kirche.Text, [Is].EqualTo("Münster"))
            Assert.That(.rtx_16_1.Text, [Is].EqualTo("Lebenslauf"))
            Assert.That(.dgv_14_Adr.Rows(0).Cells(4).Value, [Is].EqualTo("Bonn"))
            ' The grids hold IDs as text in column 0. Eva (4) shares both parents with Hans, Maria
            ' (5) is his partner, Paul (6) is his child and Otto (7) is his godparent.
            Assert.That(.dgv_Geschwister.Rows(0).Cells(0).Value, [Is].EqualTo("4"))
            Assert.That(.dgv_Ehen.Rows(0).Cells(0).Value, [Is].EqualTo("5"))
            Assert.That(.dgv_Kinder.Rows(0).Cells(0).Value, [Is].EqualTo("6"))
            Assert.That(.dgv_11_Paten.Rows(0).Cells(0).Value, [Is].EqualTo("7"))
        End With
        ' the godparent's page 17 lists the godchild
        dbl_ID = 7
        ' Reading person 7 fills page 17 from the reverse role row 2.
        Cls_02_DB_Person_Read.Person_Read_01()
        Assert.That(Haupt.dgv_17_Paten.Rows(0).Cells(0).Value, [Is].EqualTo("3"))
    End Sub

    <Test>
    Public Sub Blaettern_ErreichtJedePerson()
        Familie()
        Cls_20_Blaettern.Blaettern_First()
        ' Collects the distinct IDs that paging reaches, starting with the first person shown.
        Dim gesehen As New List(Of Double) From {p_int_ID}
        ' Eight steps for seven persons. A repeated ID is skipped, so the check covers the set of
        ' persons reached, not their order.
        For i As Integer = 1 To 8
            Cls_20_Blaettern.Blaettern_Next()
            If Not gesehen.Contains(p_int_ID) Then gesehen.Add(p_int_ID)
        Next
        Assert.That(gesehen, [Is].EquivalentTo({1.0, 2.0, 3.0, 4.0, 5.0, 6.0, 7.0}))
        ' From the end of the paging, one step back is expected to land on 6.
        Cls_20_Blaettern.Blaettern_Before()
        Assert.That(p_int_ID, [Is].EqualTo(6))
        ' Blaettern_Last is expected to show Otto, the person with the highest ID.
        Cls_20_Blaettern.Blaettern_Last()
        Assert.That(Haupt.tx_10_Vorname.Text, [Is].EqualTo("Otto"))
    End Sub

    <Test>
    Public Sub GridKlick_OeffnetKindGeschwisterPartnerPateUndZeuge()
        Familie()
        ' Witness 8 gets two rows: 3 to 8 with type 8, and the reverse 8 to 3 with type 7.
        Person(8, "Zeuge", "Zacharias", "M")
        Sql("insert into t05_Rolle values (3, 3, 8, 8)")
        Sql("insert into t05_Rolle values (4, 8, 7, 3)")
        ' Each pair names a grid and the first name that a click on its first row should show.
        For Each f As String() In {({"dgv_Kinder", "Paul"}), ({"dgv_Geschwister", "Eva"}), ({"dgv_Ehen", "Maria"}), ({"dgv_11_Paten", "Otto"}), ({"dgv_13_TZ1", "Zacharias"})}
            dbl_ID = 3
            ' Person 3 is read again each time, because every click has moved the window to
            ' another person.
            Cls_02_DB_Person_Read.Person_Read_01()
            ' With searchAllChildren set to True, Find also finds grids that sit inside tab pages.
            Zeile_Klicken(CType(Haupt.Controls.Find(f(0), True)(0), DataGridView), 0)
            ' f(0) is the failure message, so it names the grid that failed.
            Assert.That(Haupt.tx_10_Vorname.Text, [Is].EqualTo(f(1)), f(0))
        Next
        ' the witness's page 17 lists the married person
        Zeile_Klicken(Haupt.dgv_17_Zeugen, 0)
        ' The last loop pass left Zacharias on screen, so his witness grid leads back to Hans.
        Assert.That(Haupt.tx_10_Vorname.Text, [Is].EqualTo("Hans"))
    End Sub

    ' The delete column of the church witnesses removes the clicked witness, whatever was chosen before.
    <Test>
    Public Sub TrauzeugeKirche_Loeschen_NimmtDenGeklickten()
        Familie()
        Person(8, "Zeuge", "Zacharias", "M")
        ' Two rows of type 9 for person 3, one for Otto (7) and one for Zacharias (8).
        Sql("insert into t05_Rolle values (3, 3, 9, 7)")
        Sql("insert into t05_Rolle values (4, 3, 9, 8)")
        dbl_ID = 3
        Cls_02_DB_Person_Read.Person_Read_01()
        ' the godparent Otto's delete column, answered No
        Dialoge(Sub() Zeile_Klicken(Haupt.dgv_11_Paten, 0, 6), DialogResult.No)
        ' After the No on Otto's row, the witness row is found by the name in column 3, not by its
        ' position.
        Dim z As Integer = Haupt.dgv_13_TZ2.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(3).Value) = "Zacharias").Index
        Dialoge(Sub() Zeile_Klicken(Haupt.dgv_13_TZ2, z, 6), DialogResult.Yes)
        ' Only Otto's row is expected to remain; group_concat joins the remaining IDs into "7".
        Assert.That(Wert("select group_concat(t05_FK_Rolle) from t05_Rolle where t05_FK_t01 = 3 and t05_Typ = 9"), [Is].EqualTo("7"))
    End Sub

    <Test>
    Public Sub ZweiteEhe_WaehltIhreEhedaten()
        Familie()
        Person(9, "Zweit", "Frieda", "F")
        ' A second marriage to Frieda (9), with its own marriage-data row 2.
        Sql("insert into t041_EheDaten (t041_ID, t041_Dat1_JJ, t041_Ort1) values (2, '1920', 'Köln')")
        Sql("insert into t04_Ehe values (3, 3, 9, 2)")
        Sql("insert into t04_Ehe values (4, 9, 3, 2)")
        dbl_ID = 3
        Cls_02_DB_Person_Read.Person_Read_01()
        ' The partner list holds Maria and Frieda.
        Assert.That(Haupt.lby_13_Partner.Items.Count, [Is].EqualTo(2))
        ' A change of the selection is expected to load that marriage's data and set dbl_T41_ID.
        Haupt.lby_13_Partner.SelectedIndex = 1
        Assert.That(Haupt.tx_13_Ort1.Text & " " & Haupt.tx_13_Dat1_JJ.Text, [Is].EqualTo("Köln 1920"))
        Assert.That(dbl_T41_ID, [Is].EqualTo(2))
        Haupt.lby_13_Partner.SelectedIndex = 0
        ' Going back to the first partner shows data row 1 again.
        Assert.That(Haupt.tx_13_Ort1.Text, [Is].EqualTo("Bonn"))
    End Sub

    <Test>
    Public Sub NachNeu_ZeigtEineGespeichertePersonIhreInfoKnoepfe()
        Familie()
        ' After Person_Neu_Init the info button next to the first name is hidden.
        Global.GalvaTor.Cls_03_DB_Person_Neu.Person_Neu_Init()
        Assert.That(Haupt.bt_10_04_Vorname.Visible, [Is].False)
        dbl_ID = 3
        Cls_02_DB_Person_Read.Person_Read_01()
        ' Reading a stored person shows the button again.
        Assert.That(Haupt.bt_10_04_Vorname.Visible, [Is].True)
    End Sub

    <Test>
    Public Sub SprungZurID_UndZuVaterUndMutter()
        Familie()
        Haupt.tx_00_ID.Text = "3"
        ' The ID is typed and the jump button is pressed, the way a user does it.
        Haupt.bt_00_ID.PerformClick()
        Assert.That(Haupt.tx_10_Vorname.Text, [Is].EqualTo("Hans"))
        ' The mother button moves from Hans to his mother, Anna (2).
        Haupt.bt_01_Mutter.PerformClick()
        Assert.That(Haupt.tx_10_Vorname.Text, [Is].EqualTo("Anna"))
        ' an unknown ID shows an empty person, no crash
        dbl_ID = 99
        ' No person has ID 99.
        Cls_02_DB_Person_Read.Person_Read_01()
        Assert.That(Haupt.tx_10_Name.Text, [Is].EqualTo(""))
        ' an ID with a letter reads as 0; paging goes on from the persons, not from a slot after them
        Haupt.tx_00_ID.Text = "x"
        ' "x" reads as ID 0, and the next paging step must still reach a stored person.
        Haupt.bt_00_ID.PerformClick()
        Cls_20_Blaettern.Blaettern_Next()
        Assert.That(Haupt.tx_10_Name.Text, [Is].Not.Empty)
    End Sub

End Class
