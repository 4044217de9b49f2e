''' <summary>
''' The to-do list, the history window and the comments behind the info buttons.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Test_11_Aufgaben_Historie_Kommentar

    ''' <summary>
    ''' These are default instances: after Close, the next access gives a new form.
    ''' </summary>
    Private ReadOnly Property ToDo As Global.GalvaTor.GalvaTor_ToDo
        Get
            Return Global.GalvaTor.My.MyProject.Forms.GalvaTor_ToDo
        End Get
    End Property

    Private ReadOnly Property Komm As Global.GalvaTor.GalvaTor_Komm
        Get
            Return Global.GalvaTor.My.MyProject.Forms.GalvaTor_Komm
        End Get
    End Property

    ' The Click handler of an info button on the main window (a button hidden by an earlier
    ' Neu can't take PerformClick).
    Private Sub Klick(str_Handler As String)
        Handler(Haupt, str_Handler, Haupt, EventArgs.Empty)
    End Sub

    Private Sub Drei_Personen()
        NeueDB("Aufgaben")
        Person(1, "Muster", "Karl", "M", tt:="01", mm:="02", jj:="1850", gort:="Köln")
        Person(2, "Weber", "Anna", "F")
        Person(3, "Muster", "Hans", "M", 1, 2)
        ' This baptism row holds Köln, the old value the history test expects for Taufort.
        Sql("insert into t02_Taufe (t02_ID, t02_TOrt) values (1, 'Köln')")
    End Sub

    <Test>
    Public Sub Aufgaben_Der_Person_Und_Alle_Zeilenklick_Oeffnet_Person_Und_Reiter()
        Drei_Personen()
        ' Tasks 1 and 2 belong to person 1, and task 3 to person 3.
        Sql("insert into t99_Aufgabe values (1, 1, 1, 'Muster', 'Muster', 'Karl', '01.02.1850', 1, 0, 'Taufpaten suchen')")
        Sql("insert into t99_Aufgabe values (2, 1, 2, 'Muster', 'Muster', 'Karl', '01.02.1850', 3, 0, 'Trauzeugen suchen')")
        Sql("insert into t99_Aufgabe values (3, 3, 1, 'Muster', 'Muster', 'Hans', '', 0, 0, 'Geburt klären')")
        Haupt.bt_00_Todo.PerformClick()
        ' The main window's button lists 2 rows here, while the menu below lists all 3.
        Assert.That(ToDo.dgv_401.Rows.Count, [Is].EqualTo(2))
        ToDo.Close()
        Haupt.mn5_Aufgaben.PerformClick()
        Assert.That(ToDo.dgv_401.Rows.Count, [Is].EqualTo(3))
        ' a click on the second task (person 1, Ehe) opens person 1 on tab 3
        dbl_ID = 3
        Cls_02_DB_Person_Read.Person_Read_01()
        With ToDo.dgv_401
            .CurrentCell = .Rows(1).Cells(2)
            ' Column 8 shows the event of task 2 as the text Ehe.
            Assert.That(.Rows(1).Cells(8).Value, [Is].EqualTo("Ehe"))
        End With
        ' The handler is non-public, so it is invoked by reflection with column 2, row 1, the cell
        ' made current above.
        GetType(Global.GalvaTor.GalvaTor_ToDo).GetMethod("Dgv_401_CellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(ToDo, New Object() {ToDo.dgv_401, New DataGridViewCellEventArgs(2, 1)})
        Assert.That(Haupt.tx_10_Vorname.Text, [Is].EqualTo("Karl"))
        ' Tab index 3 is the one the Ehe task opens.
        Assert.That(Haupt.tb1.SelectedIndex, [Is].EqualTo(3))
    End Sub

    <Test>
    Public Sub Historie_Zeigt_Jede_Aenderung_Mit_Reiter_Und_Feld()
        Drei_Personen()
        dbl_ID = 1
        Cls_02_DB_Person_Read.Person_Read_01()
        ' what Tab_Reiter_Change_10 and _11 run on "Yes"
        Haupt.tx_10_Vorname.Text = "Carl"
        ' int_Sel_TabX is set to 0 here and 1 below, and the two history rows show Basis and Taufe
        ' for the two changes.
        int_Sel_TabX = 0
        Cls_50_Daten_10.Plausi_DB_Zeichen_Tab10()
        Cls_50_Daten_10.Check_Daten_Tab10()
        Cls_03_DB_Person_Update.Person_Update_T01()
        Tab_His_Insert()
        ' Re-read so the next change starts from the stored record.
        Cls_02_DB_Person_Read.Person_Read_01()
        Haupt.tx_11_Tauf_Ort.Text = "Aachen"
        int_Sel_TabX = 1
        Cls_50_Daten_11.Check_Daten_Tab11()
        Cls_03_DB_Person_Update.Person_Update_T02()
        Cls_03_DB_Person_Update.Person_Update_T01_ADat()
        Tab_His_Insert()
        Cls_02_DB_Person_Read.Person_Read_01()
        Haupt.bt_00_His.PerformClick()
        With Global.GalvaTor.My.MyProject.Forms.GalvaTor_His.dgv_His
            Assert.That(.Rows.Count, [Is].EqualTo(2))
            ' Column 4 holds the old value: Karl before Carl, and Köln before Aachen.
            Assert.That(.Rows(0).Cells(0).Value & "/" & .Rows(0).Cells(1).Value & "/" & .Rows(0).Cells(4).Value, [Is].EqualTo("Basis/Vorname/Karl"))
            Assert.That(.Rows(1).Cells(0).Value & "/" & .Rows(1).Cells(1).Value & "/" & .Rows(1).Cells(4).Value, [Is].EqualTo("Taufe/Taufort/Köln"))
            ' Column 2 holds the date of the change, the value of str_AktDatP.
            Assert.That(.Rows(1).Cells(2).Value, [Is].EqualTo(str_AktDatP))
        End With
        Global.GalvaTor.My.MyProject.Forms.GalvaTor_His.Close()
    End Sub

    <Test>
    Public Sub Kommentar_Zum_Vornamen_Anlegen_Aendern_Wieder_Zeigen()
        Drei_Personen()
        dbl_ID = 1
        Cls_02_DB_Person_Read.Person_Read_01()
        ' first comment of the person: t11 row and a new t10_KommNr row
        Klick("Bt_10_04_Vorname_Click")
        ' No comment exists yet, so the text starts empty.
        Assert.That(Komm.rbt_Komm_Text.Text, [Is].EqualTo(""))
        Komm.rbt_Komm_Text.Text = "Taufname Carolus"
        Komm.bt_Komm_OK.PerformClick()
        ' Three flags are joined: Komm04 of the first name is 1, while Komm01 and Komm65 stay 0,
        ' giving "100".
        Assert.That(Wert("select t10_Komm04 || t10_Komm01 || t10_Komm65 from t10_KommNr where t10_ID = 1"), [Is].EqualTo("100"))
        ' The button's colour marks that a comment exists.
        Assert.That(Haupt.bt_10_04_Vorname.BackColor, [Is].EqualTo(col_info2))
        ' changed, then shown again after paging away and back
        Klick("Bt_10_04_Vorname_Click")
        Assert.That(Komm.rbt_Komm_Text.Text, [Is].EqualTo("Taufname Carolus"))
        Komm.rbt_Komm_Text.Text = "Taufname Carolus Magnus"
        Komm.bt_Komm_OK.PerformClick()
        Cls_20_Blaettern.Blaettern_Next()
        ' Person 2, shown after paging, has no first-name comment, so its flag is "0".
        Assert.That(p_str_Komm_Vorname, [Is].EqualTo("0"))
        Cls_20_Blaettern.Blaettern_Before()
        Klick("Bt_10_04_Vorname_Click")
        ' Back on person 1, the changed text is read again.
        Assert.That(Komm.rbt_Komm_Text.Text, [Is].EqualTo("Taufname Carolus Magnus"))
        Komm.Close()
        ' the name-suffix button reads its own flag, not the name's
        Klick("Bt_10_03_NameZ_Click")
        Komm.rbt_Komm_Text.Text = "von und zu"
        Komm.bt_Komm_OK.PerformClick()
        Klick("Bt_10_03_NameZ_Click")
        Assert.That(Komm.rbt_Komm_Text.Text, [Is].EqualTo("von und zu"))
        Komm.Close()
        ' There are two rows: the first-name comment was changed in place rather than added again,
        ' and the suffix has its own.
        Assert.That(Wert("select count(*) from t11_Kommentar"), [Is].EqualTo(2))
    End Sub

End Class
