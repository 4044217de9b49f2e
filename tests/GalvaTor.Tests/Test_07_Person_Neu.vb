<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Test_07_Person_Neu

    ' Mother 1 with an address and an occupation, partner 2, the occupation "Bäcker" known.
    Private Sub Vorgaben()
        Person(1, "Beispiel", "Anna", "F")
        Person(2, "Weber", "Maria", "F")
        Sql("insert into a06_Beruf values (1, 'Bäcker', 1)")
        ID_TabBeruf_Fuell()
        Sql("insert into t06_Adr (t06_ID, t06_FK_t01, t06_Lfd, t06_Ort) values (1, 1, 0, 'Bonn')")
        Sql("insert into t07_Beruf (t07_ID, t07_FK_t01, t07_Lfd, t07_Beruf_t77) values (1, 1, 1, 1)")
    End Sub

    ' Job 1: toolbar Neu, each tab filled and saved with OK; the person shows again after paging.
    ' int_Sel_Tab is the tab the user is on (Tb1_Selected sets it before the tab-change check).
    <Test>
    Public Sub Neu_JederReiterMitOk_ZeigtSichNachDemBlaettern()
        NeueDB("Neu")
        Vorgaben()
        dbl_ID = 1
        Cls_02_DB_Person_Read.Person_Read_01()
        int_Adr_Akt = 0 : Cls_02_DB_Person_Read.Person_Adresse_Zeigen()     ' as picking them in the grids
        int_Adr_Akt = 1 : Cls_02_DB_Person_Read.Person_Beruf_Zeigen()
        With Haupt
            .bt_00_Neu.PerformClick()
            Assert.That(p_int_ID, [Is].EqualTo(3))
            ' the previous person's addresses and occupations are gone from the mask
            Assert.That(.dgv_14_Adr.Rows.Count + .dgv_15_Beruf.Rows.Count, [Is].EqualTo(0))
            Assert.That(.tx_14_Ort.Text & .tx_15_Beruf.Text, [Is].Empty)
            .tx_10_Name.Text = "Muster" : .tx_10_Vorname.Text = "Hans" : .tx_10_Geschl.Text = "M"
            .tx_10_Mutter.Text = "1"
            .tx_10_GDat_TT.Text = "24" : .tx_10_GDat_MM.Text = "12" : .tx_10_GDat_JJ.Text = "1880"
            .tx_10_GOrt.Text = "Bonn" : .tx_10_SOrt.Text = "Köln"
            .bt_xx_OK.PerformClick()
            int_Sel_Tab = 1
            .tx_11_TDat_JJ.Text = "1880" : .tx_11_Tauf_Kirche.Text = "St. Remigius"
            .bt_xx_OK.PerformClick()
            int_Sel_Tab = 2
            .tx_12_Friedhof.Text = "Alter Friedhof"
            .bt_xx_OK.PerformClick()
            int_Sel_Tab = 3
            dbl_Sel_ID = 2          ' the partner, as leaving the partner field sets it
            .tx_13_Dat1_JJ.Text = "1905" : .tx_13_Kirche.Text = "Münster"
            .bt_xx_OK.PerformClick()
            int_Sel_Tab = 4 : Tab_Reiter_Neu()
            ' the address and occupation boxes take input for a person without any
            Assert.That(.tx_14_Ort.Enabled And Not .tx_15_Beruf.ReadOnly, [Is].True)
            .tx_14_Ort.Text = "Köln" : .tx_14_Tel1.Text = "0221 1"
            .bt_xx_OK.PerformClick()
            int_Sel_Tab = 5
            .tx_15_Beruf.Text = "Bäcker" : .tx_15_Dat1_JJ.Text = "1900"
            .bt_xx_OK.PerformClick()
            int_Sel_Tab = 0

            .bt_00_First.PerformClick()
            Assert.That(.tx_10_Vorname.Text, [Is].EqualTo("Anna"))
            .tx_00_ID.Text = "3"
            .bt_00_ID.PerformClick()
            Assert.That(.tx_10_Vorname.Text & " " & .tx_10_Name.Text, [Is].EqualTo("Hans Muster"))
            Assert.That(.tx_10_GDat_JJ.Text & " " & .tx_10_GOrt.Text & " " & .tx_10_SOrt.Text, [Is].EqualTo("1880 Bonn Köln"))
            Assert.That(.lbx_01_Mutter1.Text, [Does].Contain("(1) Beispiel"))
            Assert.That(.tx_11_Tauf_Kirche.Text, [Is].EqualTo("St. Remigius"))
            Assert.That(.tx_12_Friedhof.Text, [Is].EqualTo("Alter Friedhof"))
            Assert.That(.dgv_Ehen.Rows(0).Cells(0).Value, [Is].EqualTo("2"))
            Assert.That(.tx_13_Dat1_JJ.Text & " " & .tx_13_Kirche.Text, [Is].EqualTo("1905 Münster"))
            Assert.That(.dgv_14_Adr.Rows(0).Cells(4).Value, [Is].EqualTo("Köln"))
            Assert.That(.dgv_15_Beruf.Rows(0).Cells(3).Value, [Is].EqualTo("Bäcker"))
        End With
        Assert.That(Wert("select t06_Telefon1 from t06_Adr where t06_FK_t01 = 3"), [Is].EqualTo("0221 1"))
        ' the mother's role row and the comment-number row
        Assert.That(Wert("select count(*) from t05_Rolle where t05_FK_t01 = 1 and t05_Typ = 3 and t05_FK_Rolle = 3"), [Is].EqualTo(1))
        Assert.That(Wert("select count(*) from t10_KommNr where t10_ID = 3"), [Is].EqualTo(1))
        ' the partner sees the marriage too
        dbl_ID = 2
        Cls_02_DB_Person_Read.Person_Read_01()
        Assert.That(Haupt.dgv_Ehen.Rows(0).Cells(0).Value, [Is].EqualTo("3"))
    End Sub

    ' Neu on a tab above Basis adds one more entry to the person shown: a second occupation. An
    ' unknown occupation whose creation is cancelled stores nothing.
    <Test>
    Public Sub Neu_AufDemBerufsreiter_ZweiterBerufDerPerson()
        NeueDB("NeuBeruf")
        Vorgaben()
        dbl_ID = 1
        Cls_02_DB_Person_Read.Person_Read_01()
        With Haupt
            .tb1.SelectTab(5)
            .bt_00_Neu.PerformClick()
            Assert.That(p_int_ID, [Is].EqualTo(1))
            ' Basis keeps the person: going there and on asks nothing
            Assert.That(Dialoge(Sub()
                                    .tb1.SelectTab(0)
                                    .tb1.SelectTab(5)
                                End Sub), [Is].Empty)
            .tx_15_Beruf.Text = "Bäcker" : .tx_15_Dat1_JJ.Text = "1910"
            .bt_xx_OK.PerformClick()
            .bt_00_Neu.PerformClick()
            .tx_15_Beruf.Text = "Küfer"
            Assert.That(Dialoge(AddressOf .bt_xx_OK.PerformClick, DialogResult.Cancel).Count, [Is].EqualTo(1))
            .tb1.SelectTab(0)
        End With
        Assert.That(Wert("select group_concat(t07_Beruf_t77 || '/' || ifnull(t07_Dat_von, ''), '|') from t07_Beruf where t07_FK_t01 = 1"), [Is].EqualTo("1/|1/..1910"))
        Assert.That(Wert("select count(*) from t01_Person") & " " & Wert("select count(*) from a06_Beruf"), [Is].EqualTo("2 1"))
    End Sub

    ' A new person with an apostrophe, stored by leaving tab 0 with Ja (one question) and by OK;
    ' then on a stored person OK and Bearbeiten > Neuanlage write nothing.
    <Test>
    Public Sub Neu_Apostroph_Eine_Frage_Danach_Ok_Schreibt_Nichts()
        NeueDB("Neu27")
        Person(1, "Beispiel", "Anna", "F")
        With Haupt
            .bt_00_Neu.PerformClick()
            .tx_10_Name.Text = "O'Brien" : .tx_10_Vorname.Text = "Sean" : .tx_10_Mutter.Text = "1"
            Assert.That(Dialoge(Sub() .tb1.SelectTab(1), DialogResult.Yes).Count, [Is].EqualTo(1))
            .tb1.SelectTab(0)
            .bt_00_Neu.PerformClick()
            .tx_10_Name.Text = "O'Hara" : .tx_10_Vorname.Text = "Kate"
            .bt_xx_OK.PerformClick()
            .bt_00_First.PerformClick()
            .tx_10_Vorname.Text = "Anne"
            Assert.That(Dialoge(Sub()
                                    .bt_xx_OK.PerformClick()
                                    .mn21_Person_Neu.PerformClick()
                                End Sub), [Is].Empty)
            .tx_10_Vorname.Text = "Anna"
        End With
        Assert.That(Wert("select group_concat(t01_Name, '|') from t01_Person"), [Is].EqualTo("Beispiel|O'Brien|O'Hara"))
        Assert.That(Wert("select count(*) from t05_Rolle") & " " & Wert("select count(*) from t88_Historie"), [Is].EqualTo("1 0"))
    End Sub

    ' The GEDCOM and GM imports call the same inserts with int_Merk_Import = 1 (a failing insert
    ' goes to the log, no dialog): every insert fits its table, a new occupation goes to a06_Beruf.
    <Test>
    Public Sub Import_JedeEinfuegungPasstZuIhrerTabelle()
        Dim str_Dir As String = NeueDB("Import")
        Person(1, "Weber", "Maria", "F")
        str_LogFile = Path.Combine(str_Dir, "Log.txt")
        File.WriteAllText(str_LogFile, "")
        Try
            int_Merk_Import = 1
            p_int_ID = 2
            With Haupt
                .tx_10_Name.Text = "Muster" : .tx_10_Vorname.Text = "Hans"
                .tx_10_Vater.Text = "0" : .tx_10_Mutter.Text = "0"
                Cls_03_DB_Person_Neu.Person_Insert()
                .tx_11_Tauf_Ort.Text = "Bonn"
                Cls_03_DB_Person_Neu.Person_Taufe_Insert()
                .tx_12_B_Ort.Text = "Bonn"
                Cls_03_DB_Person_Neu.Person_Beerd_Insert()
                dbl_ID = 2 : dbl_Sel_ID = 1
                .tx_13_Ort1.Text = "Bonn"
                Cls_03_DB_Person_Neu.Person_Ehe_041()
                .tx_14_Ort.Text = "Bonn"
                Cls_03_DB_Person_Neu.Person_Adresse_Insert()
                .tx_15_Beruf.Text = "Küfer"
                Cls_03_DB_Person_Neu.Person_Beruf_Insert()
                .rtx_16_1.Text = "Lebenslauf"
                Cls_03_DB_Person_Neu.Person_Text_Insert()
            End With
        Finally
            int_Merk_Import = 0
            ' the mask shows what is stored again, as after an import
            Cls_02_DB_Person_Read.Person_Read_01()
        End Try
        Assert.That(File.ReadAllText(str_LogFile), [Is].Empty)
        For Each str_Sql As String In {"select count(*) from t01_Person where t01_ID = 2", "select count(*) from t10_KommNr where t10_ID = 2",
                                       "select count(*) from t02_Taufe where t02_TOrt = 'Bonn'", "select count(*) from t03_Beerd where t03_BOrt = 'Bonn'",
                                       "select count(*) from t041_EheDaten where t041_Ort1 = 'Bonn'", "select count(*) from t04_Ehe where t04_Partner1 = 1 and t04_Partner2 = 2",
                                       "select count(*) from t06_Adr where t06_Ort = 'Bonn'", "select count(*) from t12_Text where t12_ID = 2",
                                       "select count(*) from t07_Beruf, a06_Beruf where t07_FK_t01 = 2 and t07_Beruf_t77 = a06_ID and a06_Beruf = 'Küfer'"}
            Assert.That(Wert(str_Sql), [Is].EqualTo(1), str_Sql)
        Next
    End Sub

    ' Job 2: Person_Delete after its question is answered OK (the question itself is a dialog),
    ' with the same counts and flags deciding each delete.
    Private Sub Loeschen_Nach_Ok()
        Dim str_W As String = " where t05_FK_t01 = " & p_int_ID.ToString & " and t05_Typ "
        If GetNumberOfRecordsTyp(con, "t05_Rolle", str_W & "in (5, 6)") > 0 Then Cls_03_DB_Person_Delete.Person_Del_Paten()
        If GetNumberOfRecordsTyp(con, "t05_Rolle", str_W & "in (7, 8, 9)") > 0 Then Cls_03_DB_Person_Delete.Person_Del_Zeugen()
        If GetNumberOfRecordsTyp(con, "t05_Rolle", str_W & "= 3") > 0 Then Cls_03_DB_Person_Delete.Person_Del_Eltern()
        If GetNumberOfRecordsTyp(con, "t11_Kommentar", " where t11_FK_t01 = " & p_int_ID.ToString) > 0 Then Cls_03_DB_Person_Delete.Person_Del_Kommentar()
        If GetNumberOfRecordsTyp(con, "t09_Bild", " where t09_FK_t01 = " & p_int_ID.ToString) > 0 Then Cls_03_DB_Person_Delete.Person_Del_Bilder()
        If int_Merk_Tab_Anschr > 0 Then Cls_03_DB_Person_Delete.Person_Del_Adresse()
        If int_Merk_Tab_Beruf > 0 Then Cls_03_DB_Person_Delete.Person_Del_Beruf()
        If int_Merk_Tab_Text > 0 Then Cls_03_DB_Person_Delete.Person_Del_Text()
        If int_Merk_Tab_Beerd > 0 Then Cls_03_DB_Person_Delete.Person_Del_Beerd()
        If int_Merk_Tab_Taufe > 0 Then Cls_03_DB_Person_Delete.Person_Del_Taufe()
        If int_Merk_Tab_Ehe > 0 Then Cls_03_DB_Person_Delete.Person_Del_Ehe()
        Cls_03_DB_Person_Delete.Person_Del_Basis()
        ID_Tab_Fuell()
        Cls_20_Blaettern.Blaettern_First()
    End Sub

    ' 1 married to 2, 3 married to 2 as well; 1 has every kind of row. Deleting 1 takes its rows;
    ' 2, 3 and their marriage stay. Deleting the rest, down to the last person, does not crash.
    <Test>
    Public Sub Loeschen_NimmtDiePersonUndIhreZeilen_AndereEheBleibt()
        NeueDB("Loeschen")
        Person(1, "Muster", "Hans", "M")
        Person(2, "Weber", "Maria", "F")
        Person(3, "Schmitz", "Karl", "M")
        Sql("insert into t041_EheDaten (t041_ID, t041_Ort1) values (1, 'Bonn')")
        Sql("insert into t041_EheDaten (t041_ID, t041_Ort1) values (2, 'Köln')")
        Sql("insert into t04_Ehe values (1, 1, 2, 1)")
        Sql("insert into t04_Ehe values (2, 2, 1, 1)")
        Sql("insert into t04_Ehe values (3, 3, 2, 2)")
        Sql("insert into t04_Ehe values (4, 2, 3, 2)")
        Sql("insert into t02_Taufe (t02_ID, t02_TOrt) values (1, 'Bonn')")
        Sql("insert into t03_Beerd (t03_ID, t03_BOrt) values (1, 'Bonn')")
        Sql("insert into t06_Adr (t06_ID, t06_FK_t01, t06_Lfd, t06_Ort) values (1, 1, 0, 'Bonn')")
        Sql("insert into t07_Beruf (t07_ID, t07_FK_t01, t07_Lfd, t07_Beruf_t77) values (1, 1, 1, 0)")
        Sql("insert into t12_Text values (1, 'Lebenslauf')")
        Sql("insert into t10_KommNr (t10_ID) values (1)")
        Sql("insert into t13_Quelle (t13_ID, t13_ID_t01, t13_Typ, t13_Quelle) values (1, 1, 1, 'KB Bonn')")
        Sql("insert into t05_Rolle values (1, 1, 6, 3)")
        dbl_ID = 1
        Cls_02_DB_Person_Read.Person_Read_01()
        Loeschen_Nach_Ok()
        For Each str_Tab As String In {"t01_Person where t01_ID", "t02_Taufe where t02_ID", "t03_Beerd where t03_ID", "t06_Adr where t06_FK_t01",
                                       "t07_Beruf where t07_FK_t01", "t12_Text where t12_ID", "t10_KommNr where t10_ID", "t13_Quelle where t13_ID_t01",
                                       "t05_Rolle where t05_FK_t01", "t04_Ehe where t04_Partner1", "t04_Ehe where t04_Partner2", "t041_EheDaten where t041_ID"}
            Assert.That(Wert("select count(*) from " & str_Tab & " = 1"), [Is].EqualTo(0), str_Tab)
        Next
        Assert.That(Wert("select count(*) from t04_Ehe where t04_FK_ID = 2"), [Is].EqualTo(2))
        Assert.That(Wert("select count(*) from t041_EheDaten where t041_ID = 2"), [Is].EqualTo(1))
        Assert.That(Haupt.tx_10_Vorname.Text, [Is].EqualTo("Maria"))
        Assert.That(Haupt.dgv_Ehen.Rows(0).Cells(0).Value, [Is].EqualTo("3"))

        Loeschen_Nach_Ok()
        Loeschen_Nach_Ok()
        Assert.That(Wert("select count(*) from t01_Person"), [Is].EqualTo(0))
        Assert.That(dbl_Max, [Is].EqualTo(0))
        Assert.That(Haupt.tx_10_Name.Text, [Is].EqualTo(""))
    End Sub

End Class
