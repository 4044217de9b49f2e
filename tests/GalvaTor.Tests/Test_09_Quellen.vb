''' <summary>Sources (GalvaTor_Quelle): catalogue, source of an event, persons by source, rebuild.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Test_09_Quellen

    ''' <summary>
    ''' This is the default instance of the window: every access returns the same form until it is
    ''' closed, after which My.Forms hands out a new one.
    ''' </summary>
    Private ReadOnly Property Q As GalvaTor_Quelle
        Get
            Return Global.GalvaTor.My.MyProject.Forms.GalvaTor_Quelle
        End Get
    End Property

    ' Persons 1 to 3, 1 shown; catalogue Kirchenbuch (1, "KB") > St. Peter (1) > Taufen (1).
    Private Sub Daten(str_Name As String)
        ' A window left open by an earlier test would still show that test's data, so it is closed
        ' before the new database is made.
        If Q.Visible Then Q.Close()
        NeueDB(str_Name)
        Person(1, "Muster", "Karl", "M")
        Person(2, "Beispiel", "Anna", "F")
        Person(3, "Weber", "Hans", "M")
        ' Level 2 "St. Peter" gets ID 1 under level 1 ID 1, and level 3 "Taufen" gets ID 1 under
        ' that level 2 row.
        Sql("insert into t32_Q2 values (1, 1, 'St. Peter', '')")
        Sql("insert into t33_Q3 values (1, 1, 'Taufen', '')")
        ' The marriage rows give person 1 a civil marriage, the event stored under source type 9
        ' in the second test.
        Sql("insert into t04_Ehe values (1, 1, 2, 1), (2, 2, 1, 1)")
        Sql("insert into t041_EheDaten (t041_ID, t041_Ort1) values (1, 'Köln')")
        Tab_Quellen()
        dbl_ID = 1
        Cls_02_DB_Person_Read.Person_Read_01()
    End Sub

    ''' <summary>
    ''' Joins seven columns of person 1's source row for one type with "|". In SQLite a NULL in any
    ''' column makes the whole result NULL, so the expected strings also show that empty fields hold
    ''' empty text.
    ''' </summary>
    Private Function Zeile(int_Typ As Integer) As String
        Return Wert("select t13_Event || '|' || t13_Ort || '|' || t13_KB || '|' || t13_Detail || '|' || t13_Quelle || '|' || t13_Datum || '|' || t13_Bemerkung from t13_Quelle where t13_ID_t01 = 1 and t13_Typ = " & int_Typ)
    End Function

    <Test>
    Public Sub Katalog_DreiStufenAnlegenUndAendern_AuchBeiLueckeInDenIDs()
        Daten("Katalog")
        ' Leaves a gap: the 15 level 1 entries become 14, while the highest ID stays 15.
        Sql("delete from t31_Q1 where t31_ID = 14")
        Tab_Quellen()
        Haupt.bt_00_Quelle.PerformClick()
        Assert.That(Q.dgv_Q1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow), [Is].EqualTo(14))
        ' a new level 1 entry; the grid lists each entry once
        Q.tx_QN1_Bez.Text = "Kirchenbuch ev."
        Q.tx_QN1_Kurz.Text = "KBev"
        Q.bt_Q_OK.PerformClick()
        ' Because of the gap, the new entry takes ID 16 (one past the highest ID), not 15 (one
        ' past the count).
        Assert.That(Wert("select t31_Kurz from t31_Q1 where t31_ID = 16"), [Is].EqualTo("KBev"))
        Assert.That(Q.dgv_Q1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow), [Is].EqualTo(15))
        Assert.That(Q.lbx_E31.Items.Cast(Of String).Count(Function(s) s = "Kirchenbuch ev."), [Is].EqualTo(1))
        ' levels 2 and 3 below it
        Q.lbx_E31.SelectedItem = "Kirchenbuch ev."
        Q.tx_QN2_Bez.Text = "St. Paul"
        Q.tx_QN2_Bem.Text = "Pfarrei"
        Q.tx_QN3_Bez.Text = "Trauungen"
        Q.tx_QN3_Bem.Text = "Band 3"
        Q.bt_Q_OK.PerformClick()
        ' t32_Typ 16 links the level 2 row to the new level 1 entry. In t33_Q3 below, t33_Ort 2
        ' links the level 3 row to this level 2 row.
        Assert.That(Wert("select t32_Typ || '|' || t32_Ort || '|' || t32_Bemerkung from t32_Q2 where t32_ID = 2"), [Is].EqualTo("16|St. Paul|Pfarrei"))
        Assert.That(Wert("select t33_Ort || '|' || t33_Detail || '|' || t33_Bemerkung from t33_Q3 where t33_ID = 2"), [Is].EqualTo("2|Trauungen|Band 3"))
        Assert.That(Q.lbx_t33.Items.Cast(Of String).ToArray(), [Is].EqualTo({"Trauungen"}))
        ' another level 1 chosen and renamed: no level 2 or 3 choice from before goes with it
        Q.lbx_E31.SelectedItem = "Staatsarchiv"
        Q.tx_QN1_Bez.Text = "Staatsarchiv Kassel"
        Q.bt_Q_OK.PerformClick()
        Assert.That(Wert("select t31_Bezeichnung from t31_Q1 where t31_ID = 2"), [Is].EqualTo("Staatsarchiv Kassel"))
        ' There are still just two level 2 rows (ID 1 under type 1, ID 2 under type 16). Renaming
        ' the Staatsarchiv entry, ID 2, added none below it.
        Assert.That(Wert("select group_concat(t32_ID || '|' || t32_Typ) from t32_Q2"), [Is].EqualTo("1|1,2|16"))
        Assert.That(Wert("select count(*) from t33_Q3"), [Is].EqualTo(2))
        Q.Close()
        ' change a level 2 and a level 3 entry
        Haupt.bt_00_Quelle.PerformClick()
        Q.lbx_E31.SelectedItem = "Kirchenbuch"
        Q.lbx_t32.SelectedItem = "St. Peter"
        Q.lbx_t33.SelectedItem = "Taufen"
        Q.tx_QN2_Bez.Text = "St. Peter Köln"
        Q.tx_QN3_Bez.Text = "Taufen 1"
        Q.bt_Q_OK.PerformClick()
        ' The changed rows keep their IDs and their parents; only the names change.
        Assert.That(Wert("select t32_Typ || '|' || t32_Ort from t32_Q2 where t32_ID = 1"), [Is].EqualTo("1|St. Peter Köln"))
        Assert.That(Wert("select t33_Ort || '|' || t33_Detail from t33_Q3 where t33_ID = 1"), [Is].EqualTo("1|Taufen 1"))
        Q.Close()
        ' the window opened again offers the changed names
        Haupt.bt_00_Quelle.PerformClick()
        Q.lbx_E31.SelectedItem = "Kirchenbuch"
        Q.lbx_t32.SelectedItem = "St. Peter Köln"
        ' The lists are read anew on opening, so the renamed level 2 entry leads to the renamed
        ' level 3 entry.
        Assert.That(Q.lbx_t33.Items.Cast(Of String).ToArray(), [Is].EqualTo({"Taufen 1"}))
        Q.Close()
    End Sub

    <Test>
    Public Sub QuelleZweierEreignisse_BleibtNachBlaetternUndNeustart_AenderungNimmtDatum()
        Daten("Ereignis")
        ' birth (church), all three levels
        Haupt.bt_10_QG1.PerformClick()
        ' The label names the event the source belongs to.
        Assert.That(Q.lbl_3x_QTyp.Text, [Is].EqualTo("Ereignis: Geburt Kirche"))
        Q.lbx_E31.SelectedItem = "Kirchenbuch"
        Q.lbx_E32.SelectedItem = "St. Peter"
        Q.lbx_E33.SelectedItem = "Taufen"
        Q.tx_3x_Detail.Text = "Nr. 11"
        Q.tx_3x_Datum.Text = "03.02.1850"
        Q.tx_3x_Bem.Text = "gut lesbar"
        Q.bt_Q_OK.PerformClick()
        ' opened again before paging: the new row is shown, and a change updates that row
        Haupt.bt_10_QG1.PerformClick()
        Assert.That(Q.tx_3x_Detail.Text & "|" & Q.tx_3x_Datum.Text & "|" & Q.tx_3x_Bem.Text, [Is].EqualTo("Nr. 11|03.02.1850|gut lesbar"))
        Q.tx_3x_Detail.Text = "Nr. 12"
        Q.bt_Q_OK.PerformClick()
        ' The change updated the stored row, so there is still one type 1 row.
        Assert.That(Wert("select count(*) from t13_Quelle where t13_Typ = 1"), [Is].EqualTo(1))
        ' civil marriage (the first marriage row), level 1 only: nothing carried over from the birth
        Handler(Haupt, "Bt_13_QE1_Click", Haupt.bt_13_QE1, EventArgs.Empty)
        Assert.That(Q.lbl_3x_QTyp.Text, [Is].EqualTo("Ereignis: Ehe Standesamt"))
        Q.lbx_E31.SelectedItem = "Staatsarchiv"
        Q.tx_3x_Datum.Text = "12.10.1875"
        Q.bt_Q_OK.PerformClick()
        ' Worked row: levels 1, 2 and 3 have IDs 1, 1 and 1. The source text is the level 1 short
        ' name KB, the level 3 name Taufen, "/", the detail Nr. 12, "; " and the level 2 name St.
        ' Peter.
        Assert.That(Zeile(1), [Is].EqualTo("1|1|1|Nr. 12|KB Taufen/Nr. 12; St. Peter|03.02.1850|gut lesbar"))
        ' Only level 1 was chosen (Staatsarchiv, ID 2, shown as SA), so levels 2 and 3 are -1 and
        ' the text is just SA. Detail and remark stay empty, although the birth had both.
        Assert.That(Zeile(9), [Is].EqualTo("2|-1|-1||SA|12.10.1875|"))
        ' a source saved and deleted before paging is gone
        Handler(Haupt, "Bt_13_QE1_Click", Haupt.bt_13_QE1, EventArgs.Empty)
        Dialoge(Sub() Q.bt_Q_Del.PerformClick(), DialogResult.Yes)
        ' Deleting after the confirmation removes the type 9 row; the steps after it store the row
        ' again for the paging checks.
        Assert.That(Wert("select count(*) from t13_Quelle where t13_Typ = 9"), [Is].EqualTo(0))
        Handler(Haupt, "Bt_13_QE1_Click", Haupt.bt_13_QE1, EventArgs.Empty)
        Q.lbx_E31.SelectedItem = "Staatsarchiv"
        Q.tx_3x_Datum.Text = "12.10.1875"
        Q.bt_Q_OK.PerformClick()
        ' paging away and back, then a restart: each source on its own label
        Cls_20_Blaettern.Blaettern_Next()
        Cls_20_Blaettern.Blaettern_Before()
        Assert.That(Haupt.lbl_10_IGurk.Text, [Is].EqualTo("KB Taufen/Nr. 12; St. Peter"))
        Assert.That(Haupt.lbl_13_IUrk1.Text & "/" & Haupt.lbl_13_IUrk2.Text, [Is].EqualTo("SA/"))
        ' The connection is closed and the start sequence run again, so the labels below come from
        ' the database only.
        con.Close()
        Load_INI() : Open_DB() : Open_Para() : Grundwerte()
        Cls_20_Blaettern.Blaettern_First()
        Assert.That(Haupt.tx_10_Vorname.Text, [Is].EqualTo("Karl"))
        Assert.That(Haupt.lbl_10_IGurk.Text, [Is].EqualTo("KB Taufen/Nr. 12; St. Peter"))
        Assert.That(Haupt.lbl_13_IUrk1.Text, [Is].EqualTo("SA"))
        ' change: the stored values are offered, the entered date is written
        Haupt.bt_10_QG1.PerformClick()
        ' Reopened after the restart, the window offers the stored detail, date and remark.
        Assert.That(Q.tx_3x_Detail.Text & "|" & Q.tx_3x_Datum.Text & "|" & Q.tx_3x_Bem.Text, [Is].EqualTo("Nr. 12|03.02.1850|gut lesbar"))
        Q.lbx_E31.SelectedItem = "Kirchenbuch"
        Q.lbx_E32.SelectedItem = "St. Peter"
        Q.lbx_E33.SelectedItem = "Taufen"
        Q.tx_3x_Datum.Text = "04.02.1850"
        Q.bt_Q_OK.PerformClick()
        Assert.That(Zeile(1), [Is].EqualTo("1|1|1|Nr. 12|KB Taufen/Nr. 12; St. Peter|04.02.1850|gut lesbar"))
        ' only the date changed: the stored levels stay
        Haupt.bt_10_QG1.PerformClick()
        Q.tx_3x_Datum.Text = "05.02.1850"
        Q.bt_Q_OK.PerformClick()
        Assert.That(Zeile(1), [Is].EqualTo("1|1|1|Nr. 12|KB Taufen/Nr. 12; St. Peter|05.02.1850|gut lesbar"))
    End Sub

    <Test>
    Public Sub PersonenNachQuelle_ListeJeSucheNeu_AngezeigtePersonBleibt_ZeileOeffnetPerson()
        Daten("Suche")
        ' Person 2 cites Kirchenbuch > St. Peter > Taufen, while person 3 cites only a level 1
        ' source. So a search on Kirchenbuch and St. Peter matches person 2 alone.
        Sql("insert into t13_Quelle values (1, 2, 1, 1, 1, 1, 1, 'Nr. 3', 'KB Taufen/Nr. 3; St. Peter', '01.01.1855', '')")
        Sql("insert into t13_Quelle values (2, 3, 1, 3, 2, -1, -1, '', 'SA', '02.02.1900', '')")
        Haupt.mn64_QName.PerformClick()
        Q.cbx_t31_Bez.SelectedItem = "Kirchenbuch"
        Q.cbx_t32_Ort.SelectedItem = "St. Peter"
        Assert.That(Q.cbx_t33_Detail.Items.Cast(Of String).ToArray(), [Is].EqualTo({"Taufen"}))
        Q.bt_QGo.PerformClick()
        ' A second Go must not add to the list; the title and grid still show one person.
        Q.bt_QGo.PerformClick()
        Assert.That(Q.Text, [Is].EqualTo("GalvaTor_Quelle - selektiert: 1"))
        ' Columns 0, 2 and 3 hold ID, first name and event.
        Assert.That(Q.dgv_OrtName.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).Value & " " & r.Cells(2).Value & " " & r.Cells(3).Value).ToArray(), [Is].EqualTo({"2 Anna Geburt Kirche"}))
        ' the shown person is still the one a save writes to
        Assert.That(dbl_ID & " " & p_int_ID & " " & p_str_Vorname, [Is].EqualTo("1 1 Karl"))
        Q.dgv_OrtName.CurrentCell = Q.dgv_OrtName.Rows(0).Cells(0)
        ' Clicking the row opens person 2 on the main window.
        Handler(Q, "DataGridView1_CellContentClick", Q.dgv_OrtName, New DataGridViewCellEventArgs(0, 0))
        Assert.That(Haupt.tx_10_Vorname.Text, [Is].EqualTo("Anna"))
    End Sub

    <Test>
    Public Sub QuellenNeuAufbauen_SchreibtDieTexteAusDemKatalog()
        Daten("Neu")
        ' Both rows hold the stale text "alt", and row 2 marks its unused levels with 0 instead of
        ' -1.
        Sql("insert into t13_Quelle values (1, 2, 1, 1, 1, 1, 1, 'Nr. 3', 'alt', '', '')")
        Sql("insert into t13_Quelle values (2, 3, 1, 3, 2, 0, 0, '', 'alt', '', '')")
        ' The renamed level 2 entry must appear in the rebuilt text of row 1.
        Sql("update t32_Q2 set t32_Ort = 'St. Peter Köln' where t32_ID = 1")
        Tab_Quellen()
        Haupt.mn63_Quellen.PerformClick()
        Assert.That(Wert("select t13_Quelle from t13_Quelle where t13_ID = 1"), [Is].EqualTo("KB Taufen/Nr. 3; St. Peter Köln"))
        ' Row 2 gets just the short name SA, since its levels 2 and 3 are 0.
        Assert.That(Wert("select t13_Quelle from t13_Quelle where t13_ID = 2"), [Is].EqualTo("SA"))
    End Sub

End Class
