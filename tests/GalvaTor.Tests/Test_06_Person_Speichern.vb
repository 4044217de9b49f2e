''' <summary>
''' A person's tabs edited and saved with history. The prompt "Änderungen speichern ?"
''' (Wechselabfrage) can't open here, so Ja/Nein run what Tab_Reiter_Change_1x runs below it.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Test_06_Person_Speichern

    ' Person 1 with baptism, burial, marriage to 2 (t041_ID 7) and one address; person 1 shown.
    Private Sub Person_Mit_Allen_Reitern()
        ' Each call creates a new database named "Speichern".
        NeueDB("Speichern")
        Person(1, "Muster", "Karl", "M", tt:="01", mm:="02", jj:="1850", gort:="Köln")
        Person(2, "Weber", "Anna", "F")
        ' Baptism data 03.02.1850, Köln, St. Peter; these are the old values that the tab-1
        ' history must record.
        Sql("insert into t02_Taufe (t02_ID, t02_Konf, t02_TDat_TT, t02_TDat_MM, t02_TDat_JJ, t02_TOrt, t02_Tkirche) values (1, 'rk', '03', '02', '1850', 'Köln', 'St. Peter')")
        Sql("insert into t03_Beerd (t03_ID, t03_BDat_TT, t03_BDat_MM, t03_BDat_JJ, t03_BOrt, t03_Tod_Ursache) values (1, '10', '03', '1920', 'Bonn', 'Fieber')")
        ' The marriage-data ID 7 matches no person ID, so the checks on t041_ID = 7 only pass if
        ' the data are found through t04_Ehe.
        Sql("insert into t041_EheDaten (t041_ID, t041_Dat1_TT, t041_Dat1_MM, t041_Dat1_JJ, t041_Ort1) values (7, '05', '06', '1878', 'Köln')")
        Sql("insert into t04_Ehe values (1, 1, 2, 7)")
        Sql("insert into t04_Ehe values (2, 2, 1, 7)")
        ' The only address of person 1, with t06_Lfd 1.
        Sql("insert into t06_Adr (t06_ID, t06_FK_t01, t06_Lfd, t06_Land, t06_ZIP, t06_Ort, t06_Strasse) values (1, 1, 1, 'D', '50667', 'Köln', 'Domplatz 1')")
        dbl_ID = 1
        Cls_02_DB_Person_Read.Person_Read_01()
    End Sub

    ' Answer Yes on leaving tab int_Tab of an existing person (Tab_Reiter_Change_1x, update path).
    ' A failing statement is logged (import mode of DB_Execute) instead of opening a message box.
    Private Sub Ja(int_Tab As Integer)
        ' int_Sel_TabX names the tab that is being left, which the check and update code reads.
        int_Sel_TabX = int_Tab
        ' It is set back to 0 after the update, so any later failure shows its message again.
        int_Merk_Import = 1
        ' The log file goes into the test database's folder, which NeueDB set in str_Directory.
        str_LogFile = str_Directory & "/LogFile.txt"
        ' For each tab the steps are: plausibility check, then the character check (which tab 1
        ' lacks), then the change check, then the update of that tab's table.
        Select Case int_Tab
            Case 0
                Cls_50_Daten_10.Plausi_Daten_Tab10()
                Cls_50_Daten_10.Plausi_DB_Zeichen_Tab10()
                Cls_50_Daten_10.Check_Daten_Tab10()
                Cls_03_DB_Person_Update.Person_Update_T01()
            Case 1
                Cls_50_Daten_11.Plausi_Daten_Tab11()
                Cls_50_Daten_11.Check_Daten_Tab11()
                Cls_03_DB_Person_Update.Person_Update_T02()
            Case 2
                Cls_50_Daten_12.Plausi_Daten_Tab12()
                Cls_50_Daten_12.Plausi_DB_Zeichen_Tab12()
                Cls_50_Daten_12.Check_Daten_Tab12()
                Cls_03_DB_Person_Update.Person_Update_T03()
            Case 3
                Cls_50_Daten_13.Plausi_Daten_Tab13()
                Cls_50_Daten_13.Plausi_DB_Zeichen_Tab13()
                Cls_50_Daten_13.Check_Daten_Tab13()
                Cls_03_DB_Person_Update.Person_Update_T041()
            Case 4
                Cls_50_Daten_14.Plausi_Daten_Tab14()
                Cls_50_Daten_14.Plausi_DB_Zeichen_Tab14()
                Cls_50_Daten_14.Check_Daten_Tab14()
                Cls_03_DB_Person_Update.Person_Update_T06()
        End Select
        ' The tabs other than the base data also run Person_Update_T01_ADat.
        If int_Tab > 0 Then Cls_03_DB_Person_Update.Person_Update_T01_ADat()
        ' History rows are written only when int_His_Count has counted changes.
        If int_His_Count > 0 Then Tab_His_Insert()
        int_Merk_Import = 0
        ' The person is read back from the database, so the fields show what was stored; the
        ' address tab also needs Person_Adresse_Zeigen.
        Cls_02_DB_Person_Read.Person_Read_01()
        If int_Tab = 4 Then Cls_02_DB_Person_Read.Person_Adresse_Zeigen()
    End Sub

    ' Answer No: the stored values come back on the screen.
    Private Sub Nein()
        ' The stored person values return to the fields; the address is shown separately.
        Cls_09_Mask_Person.Mask_Out_Person()
        Cls_02_DB_Person_Read.Person_Adresse_Zeigen()
    End Sub

    Private Function Historie(int_Tab As Integer) As String
        Dim str_H As String = ""
        ' Gets person 1's history for one tab in t88_ID order. The result has the form "field=old
        ' text;", for example "1=Muster;".
        mySelect.CommandText = "select t88_Feld, t88_Text from t88_Historie where t88_FK_t01 = 1 and t88_Tab = " & int_Tab & " order by t88_ID"
        Dim r = mySelect.ExecuteReader()
        While r.Read()
            str_H &= r.Item(0).ToString & "=" & r.Item(1).ToString & ";"
        End While
        ' The reader is closed before returning, because mySelect is shared with Sql and Wert.
        r.Close()
        Return str_H
    End Function

    <Test>
    Public Sub Grunddaten_Aendern_Ja_Speichert_Und_Schreibt_Historie()
        Person_Mit_Allen_Reitern()
        ' The value holds a comma and an apostrophe, and both must be stored unchanged.
        Haupt.tx_10_Name.Text = "Meier, geb. O'Hara"
        ' Day 24 cannot be a month, so the date must be read day first: "24.02.1850", sort key
        ' "18500224".
        Haupt.tx_10_GDat_TT.Text = "24"
        ' A value of int_Merk_vgl above 0 means the tab has something to save.
        Cls_50_Daten_10.Change_Pruef_Tab10()
        Assert.That(int_Merk_vgl, [Is].GreaterThan(0))
        Ja(0)
        ' comma kept, apostrophe stored once, day above 12 parsed German
        Assert.That(Wert("select t01_Name from t01_Person where t01_ID = 1"), [Is].EqualTo("Meier, geb. O'Hara"))
        Assert.That(Wert("select t01_GDat || '|' || t01_GDat_Sort from t01_Person where t01_ID = 1"), [Is].EqualTo("24.02.1850|18500224"))
        ' The old values are recorded: field 1 held "Muster" and field 11 held "01.02.1850".
        Assert.That(Historie(0), [Is].EqualTo("1=Muster;11=01.02.1850;"))
        ' read again: leaving the tab once more finds nothing to save
        Assert.That(Haupt.tx_10_Name.Text, [Is].EqualTo("Meier, geb. O'Hara"))
        Cls_50_Daten_10.Change_Pruef_Tab10()
        Assert.That(int_Merk_vgl, [Is].EqualTo(0))
    End Sub

    ' An unknown day ("00") of a death date in a 30-day month is stored as the month's last day.
    <Test>
    Public Sub Sterbedatum_Ohne_Tag_Im_April()
        Person_Mit_Allen_Reitern()
        ' Day "00" in April 1920 is expected to be stored as "30.04.1920".
        Haupt.tx_10_SDat_TT.Text = "00"
        Haupt.tx_10_SDat_MM.Text = "04"
        Haupt.tx_10_SDat_JJ.Text = "1920"
        Ja(0)
        Assert.That(Wert("select t01_SDat from t01_Person where t01_ID = 1"), [Is].EqualTo("30.04.1920"))
    End Sub

    <Test>
    Public Sub Nein_Zeigt_Die_Gespeicherten_Werte()
        Person_Mit_Allen_Reitern()
        ' int_Adr_Akt 1 selects the first address to show on tab 4.
        int_Adr_Akt = 1
        Cls_02_DB_Person_Read.Person_Adresse_Zeigen()
        ' Edits on three tabs, none of them saved.
        Haupt.tx_10_Vorname.Text = "Carl"
        Haupt.tx_11_Tauf_Ort.Text = "Aachen"
        Haupt.tx_14_Strasse.Text = "Domplatz 2"
        Nein()
        Assert.That(Haupt.tx_10_Vorname.Text, [Is].EqualTo("Karl"))
        Assert.That(Haupt.tx_11_Tauf_Ort.Text, [Is].EqualTo("Köln"))
        Assert.That(Haupt.tx_14_Strasse.Text, [Is].EqualTo("Domplatz 1"))
        Assert.That(Wert("select t01_Vorname from t01_Person where t01_ID = 1"), [Is].EqualTo("Karl"))
        ' After Nein the address tab has nothing left to save.
        Cls_50_Daten_14.Change_Pruef_Tab14()
        Assert.That(int_Merk_vgl, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub Taufe_Beerdigung_Ehe_Adresse_Ja_Speichern_Je_Reiter()
        Person_Mit_Allen_Reitern()
        With Haupt
            ' Tab 1 edits: the place, a church name with an apostrophe, baptism day 27, and a
            ' complete date that was stored as "..".
            .tx_11_Tauf_Ort.Text = "Aachen"
            .tx_11_Tauf_Kirche.Text = "St. Mary's"
            .tx_11_TDat_TT.Text = "27"
            .tx_11_FDat_TT.Text = "15"
            .tx_11_FDat_MM.Text = "04"
            .tx_11_FDat_JJ.Text = "1864"
            Ja(1)
            .tx_12_Tod_Ursache.Text = "Alter"
            ' Burial day 13 with the stored month and year gives "13.03.1920".
            .tx_12_BDat_TT.Text = "13"
            Ja(2)
            .tx_13_Kirche.Text = "St. Mary's"
            Cls_50_Daten_13.Change_Pruef_Tab13()
            ' A change to the church name alone counts as one change.
            Assert.That(int_Merk_vgl, [Is].EqualTo(1))
            .tx_13_Dat1_TT.Text = "24"
            .rtx_13_Bemerk.Text = "Aufgebot"
            Ja(3)
            ' the kind of the second marriage date alone is a change
            .cbx_13_EDat2_Art.SelectedIndex = 2
            Cls_50_Daten_13.Change_Pruef_Tab13()
            Assert.That(int_Merk_vgl, [Is].EqualTo(1))
            .cbx_13_EDat2_Art.SelectedIndex = 0
            int_Adr_Akt = 1
            Cls_02_DB_Person_Read.Person_Adresse_Zeigen()
            .tx_14_Strasse.Text = "Domplatz 2"
            ' The street change is saved when tab 4 is left.
            Ja(4)
        End With
        Assert.That(Wert("select t02_TOrt || '|' || t02_Tkirche || '|' || t02_TDat || '|' || t02_FDat from t02_Taufe where t02_ID = 1"), [Is].EqualTo("Aachen|St. Mary's|27.02.1850|15.04.1864"))
        Assert.That(Wert("select t03_Tod_Ursache || '|' || t03_BDat_TT || '|' || t03_BDat from t03_Beerd where t03_ID = 1"), [Is].EqualTo("Alter|13|13.03.1920"))
        Assert.That(Wert("select t041_Dat1_TT || '|' || t041_Dat1 || '|' || t041_Bemerkung || '|' || t041_Kirche from t041_EheDaten where t041_ID = 7"), [Is].EqualTo("24|24.06.1878|Aufgebot|St. Mary's"))
        Assert.That(Wert("select t06_Strasse from t06_Adr where t06_ID = 1"), [Is].EqualTo("Domplatz 2"))
        ' each change once, under its own tab
        Assert.That(Historie(1), [Is].EqualTo("1=03.02.1850;3=Köln;4=St. Peter;15=..;"))
        Assert.That(Historie(2), [Is].EqualTo("1=10.03.1920;8=Fieber;"))
        Assert.That(Historie(3), [Is].EqualTo("1=05.06.1878;15=;14=;"))
        Assert.That(Historie(4), [Is].EqualTo("4=Domplatz 1;"))
        ' read again: leaving the address tab once more finds nothing to save
        Cls_50_Daten_14.Change_Pruef_Tab14()
        Assert.That(int_Merk_vgl, [Is].EqualTo(0))
    End Sub

    ' Paging shows each person's own address; one typed for a person without any is stored on
    ' leaving the tab with Ja; after Neu the untouched address tab has nothing to save.
    <Test>
    Public Sub Adresse_Beim_Blaettern_Neu_Mit_Ja_Und_Nach_Neu()
        Person_Mit_Allen_Reitern()
        int_Adr_Akt = 1
        Cls_02_DB_Person_Read.Person_Adresse_Zeigen()
        ' Person 2 has no address, so an empty street shows that person 1's address was not
        ' carried over.
        dbl_ID = 2
        Cls_02_DB_Person_Read.Person_Read_01()
        With Haupt
            Assert.That(.tx_14_Strasse.Text, [Is].Empty)
            .tx_14_Ort.Text = "Bonn"
            ' Leaving tab 4 for tab 5.
            int_Sel_TabX = 4 : int_Sel_Tab = 5
            ' Tab_Reiter_Change asks exactly once, and the answer Yes stores the typed place as a
            ' new address of person 2.
            Assert.That(Dialoge(AddressOf Tab_Reiter_Change, DialogResult.Yes).Count, [Is].EqualTo(1))
            Assert.That(Wert("select t06_Ort from t06_Adr where t06_FK_t01 = 2"), [Is].EqualTo("Bonn"))
            ' likewise the first baptism row, its text bound as typed
            .tx_11_Tauf_Kirche.Text = "St. Mary's"
            ' On the baptism tab the first baptism row of person 2 is inserted the same way.
            int_Sel_TabX = 1
            Dialoge(AddressOf Tab_Reiter_Change, DialogResult.Yes)
            Assert.That(Wert("select t02_Tkirche from t02_Taufe where t02_ID = 2"), [Is].EqualTo("St. Mary's"))
            dbl_ID = 1 : int_Sel_Tab = 0
            Cls_02_DB_Person_Read.Person_Read_01()
            Assert.That(.tx_14_Strasse.Text, [Is].EqualTo("Domplatz 1"))
            ' After Neu the address tab, which was not touched, must have nothing to save.
            .bt_00_Neu.PerformClick()
        End With
        Cls_50_Daten_14.Change_Pruef_Tab14()
        Assert.That(int_Merk_vgl, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub Datumsfelder_Springen_Geschlecht_Gross_Neuer_Ort_In_Die_Orte()
        Person_Mit_Allen_Reitern()
        With Haupt
            ' The window is activated, so its fields can take the focus and the focus moves can be
            ' checked.
            .Activate()
            .tb1.SelectedIndex = 0
            .tx_10_GDat_TT.Focus()
            .tx_10_GDat_TT.Text = "24"
            ' Two digits in the day field move the focus on to the month.
            Assert.That(.tx_10_GDat_MM.Focused, [Is].True)
            .tx_10_Geschl.Text = "w"
            Assert.That(.tx_10_Geschl.Text, [Is].EqualTo("W"))
            .tx_10_GOrt.Text = "Xanten"
            .tx_10_GOrt.Focus()
            ' Moving from the birth place to the death place is expected to add "Xanten" to
            ' a04_Orte once.
            .tx_10_SOrt.Focus()
        End With
        Assert.That(Wert("select count(*) from a04_Orte where a04_Ort1 = 'Xanten'"), [Is].EqualTo(1))
        ' Nein puts the stored values back, so none of the edits are saved.
        Nein()
    End Sub

    ' Tab int_Tab chosen as the user does; a question is answered with the button str_Knopf.
    Private Function Reiter(int_Tab As Integer, Optional str_Knopf As String = "") As Integer
        Dim int_Fragen As Integer = 0
        ' The Windows Forms timer also ticks inside the message loop of a modal question, so it
        ' can answer a question that SelectTab opens.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                   int_Fragen += 1
                                   ' The button is found by its text, such as "Yes". With no text
                                   ' given no button matches, and the window is closed.
                                   Dim b As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(x) x.Text = str_Knopf)
                                   If b Is Nothing Then f.Close() Else b.PerformClick()
                               Next
                           End Sub
        t.Start()
        Haupt.tb1.SelectTab(int_Tab)
        t.Stop() : t.Dispose()
        ' The number of questions seen; 0 means leaving the tab asked nothing.
        Return int_Fragen
    End Function

    <Test>
    Public Sub Text_Aendern_Ja_Speichert_Nein_Gibt_Zurueck()
        Person_Mit_Allen_Reitern()
        Sql("insert into t12_Text (t12_ID, t12_Text) values (1, 'alt')")
        ' Read again so the text tab shows "alt".
        Cls_02_DB_Person_Read.Person_Read_01()
        Assert.That(Reiter(6), [Is].EqualTo(0))
        Haupt.rtx_16_1.Text = "weg"
        ' Leaving the changed text asks once, and the answer No brings "alt" back.
        Assert.That(Reiter(0, "No"), [Is].EqualTo(1))
        Assert.That(Haupt.rtx_16_1.Text, [Is].EqualTo("alt"))
        ' Ja: person 1's text is updated, person 2's first text inserted; each read again
        For Each id As Integer In {1, 2}
            dbl_ID = id
            Cls_02_DB_Person_Read.Person_Read_01()
            Assert.That(Reiter(6), [Is].EqualTo(0))
            Haupt.rtx_16_1.Text = "neu, O'Hara " & id
            Assert.That(Reiter(0, "Yes"), [Is].EqualTo(1))
            Assert.That(Wert("select t12_Text from t12_Text where t12_ID = " & id), [Is].EqualTo("neu, O'Hara " & id))
            Assert.That(Haupt.rtx_16_1.Text, [Is].EqualTo("neu, O'Hara " & id))
        Next
        ' Two rows prove that the Yes for person 1 updated its row instead of inserting a second
        ' one.
        Assert.That(Wert("select count(*) from t12_Text"), [Is].EqualTo(2))
    End Sub

End Class
