Imports System.Drawing
Imports System.Drawing.Imaging

<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Test_12_Bilder

    ' Person 1 with two PNGs (40x20, 30x60) in its folder, person 2 without a folder. The picture
    ' folder is the parameter "Pic" beside the program (here the test folder) with the placeholder
    ' that the build ships there.
    Private Function Bilder() As String
        Dim str_Dir As String = NeueDB("Bilder")
        Person(1, "Muster", "Karl", "M")
        Person(2, "Muster", "Eva", "F")
        Dim str_Leer As String = Path.Combine(str_Dir, "Pic", "#000000")
        Directory.CreateDirectory(str_Leer)
        File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, "Pic", "#000000", "NoPicDirectory.png"), Path.Combine(str_Leer, "NoPicDirectory.png"))
        Dim str_Pers As String = Path.Combine(str_Dir, "Pic", "#000001")
        Directory.CreateDirectory(str_Pers)
        Using b As New Bitmap(40, 20) : b.Save(Path.Combine(str_Pers, "a.png"), ImageFormat.Png) : End Using
        Using b As New Bitmap(30, 60) : b.Save(Path.Combine(str_Pers, "b.png"), ImageFormat.Png) : End Using
        dbl_ID = 1
        Cls_02_DB_Person_Read.Person_Read_01()
        Haupt.rb_01_Daten.Checked = True
        Haupt.rb_01_Pic.Checked = True
        Return str_Pers
    End Function

    ' Back to the data view, so a later start reads no pictures (no placeholder there).
    <TearDown>
    Public Sub Ende()
        Haupt.rb_01_Daten.Checked = True
    End Sub

    ' A click on row i: current cell, then the grid's click handler.
    Private Sub Zeile(i As Integer)
        Haupt.dgv_Pictures.CurrentCell = Haupt.dgv_Pictures.Rows(i).Cells(0)
        Handler(Haupt, "Dgv_Pictures_CellContentClick", Haupt.dgv_Pictures, New DataGridViewCellEventArgs(0, i))
    End Sub

    <Test>
    Public Sub Bilder_ListeMitNeuUndPlatzhalterOhneOrdner()
        Bilder()
        With Haupt.dgv_Pictures
            Assert.That(.Rows.Count, [Is].EqualTo(2))
            Assert.That(.Rows(0).Cells(1).Value & .Rows(1).Cells(1).Value, [Is].EqualTo("NEUNEU"))
            Assert.That(.Rows(0).Cells(2).Value & .Rows(1).Cells(2).Value, [Is].EqualTo("a.pngb.png"))
        End With
        ' a person without a folder, read while the view is shown: the placeholder, an empty list
        dbl_ID = 2
        Cls_02_DB_Person_Read.Person_Read_01()
        Assert.That(Haupt.dgv_Pictures.Rows.Count, [Is].EqualTo(0))
        Assert.That(Haupt.pbx_01_01.Image, [Is].SameAs(Img_Pers))
        Assert.That(Img_Pers.Size, [Is].EqualTo(New Size(16, 16)))
        dbl_ID = 1
        Cls_02_DB_Person_Read.Person_Read_01()
        Assert.That(Haupt.dgv_Pictures.Rows.Count, [Is].EqualTo(2))
    End Sub

    ' A folder with more files than the 25 slots that no database entry gives.
    <Test>
    Public Sub Bilder_DreissigNeueDateien()
        Dim str_Pers As String = Bilder()
        For i As Integer = 1 To 30
            File.Copy(Path.Combine(str_Pers, "a.png"), Path.Combine(str_Pers, "c" & i & ".png"))
        Next
        Cls_03_DB_Bilder.Tab_Bilder()
        Assert.That(Haupt.dgv_Pictures.Rows.Count, [Is].EqualTo(32))
    End Sub

    <Test>
    Public Sub Zeile_ZeigtDasBild_DrehenDrehtEs()
        Bilder()
        Zeile(0)
        Assert.That(Haupt.pbx_01_01.Image.Size, [Is].EqualTo(New Size(40, 20)))
        Zeile(1)
        Assert.That(Haupt.pbx_01_01.Image.Size, [Is].EqualTo(New Size(30, 60)))
        Haupt.bt_Pic_Rotation.PerformClick()
        Assert.That(Haupt.pbx_01_01.Image.Size, [Is].EqualTo(New Size(60, 30)))
    End Sub

    <Test>
    Public Sub Text_Speichern_UndBildLoeschen()
        Dim str_Pers As String = Bilder()
        Zeile(0)
        Haupt.tx_01_Bez.Text = "Taufe"
        Haupt.bt_01_PicOK.PerformClick()
        Zeile(1)
        Haupt.tx_01_Bez.Text = "Hochzeit"
        Haupt.bt_01_PicOK.PerformClick()
        Assert.That(Wert("select t09_Text from t09_Bild where t09_FK_t01 = 1 and t09_lfd = 1 and t09_FileName = 'a.png'"), [Is].EqualTo("Taufe"))
        Assert.That(Wert("select t09_Text from t09_Bild where t09_FK_t01 = 1 and t09_lfd = 2 and t09_FileName = 'b.png'"), [Is].EqualTo("Hochzeit"))
        ' a second save of the same row changes its text, adds no row, also after a Neu in the parameter window
        Zeile(1)
        int_Para_DB = 1
        Haupt.tx_01_Bez.Text = "Hochzeit 1900"
        Haupt.bt_01_PicOK.PerformClick()
        Assert.That(Wert("select count(*) from t09_Bild"), [Is].EqualTo(2))
        Assert.That(Haupt.dgv_Pictures.Rows(1).Cells(1).Value, [Is].EqualTo("Hochzeit 1900"))
        ' delete the first (the handler's steps after its Yes): row and file gone, the second renumbered
        Zeile(0)
        Cls_03_DB_Bilder.Bild_Delete()
        File.Delete(str_Path_2)
        Cls_03_DB_Bilder.Tab_Bilder()
        Assert.That(File.Exists(Path.Combine(str_Pers, "a.png")), [Is].False)
        Assert.That(Wert("select t09_FileName from t09_Bild where t09_lfd = 1"), [Is].EqualTo("b.png"))
        Assert.That(Wert("select count(*) from t09_Bild"), [Is].EqualTo(1))
        Assert.That(Haupt.dgv_Pictures.Rows.Count, [Is].EqualTo(1))
    End Sub

End Class
