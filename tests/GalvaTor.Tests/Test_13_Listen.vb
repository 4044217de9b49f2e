Imports System.Drawing.Printing

<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Test_13_Listen

    Private Shared ReadOnly Property Druck As NM_Print
        Get
            Return Global.GalvaTor.My.MyProject.Forms.NM_Print
        End Get
    End Property

    ' A person with the parent-child rows (t05, type 3) that the program writes.
    Private Shared Sub Kind(id As Integer, name As String, vorname As String, geschl As String, vater As Integer, mutter As Integer, jj As String)
        Person(id, name, vorname, geschl, vater, mutter, "01", "05", jj)
        If vater > 0 Then Sql("insert into t05_Rolle values (?, ?, 3, ?)", 1000 + id * 2, vater, id)
        If mutter > 0 Then Sql("insert into t05_Rolle values (?, ?, 3, ?)", 1001 + id * 2, mutter, id)
    End Sub

    ' 1 + 2 have the sons 3..6 (born in reverse order of their IDs); each son has nine children,
    ' 7..42: 40 descendants of 1. 6 is married to 43; 1 is the son of 44 + 45.
    Private Shared Sub Familie()
        NeueDB("Listen")
        Person(44, "Ur", "Georg", "M")
        Person(45, "Ur", "Gerda", "F")
        Kind(1, "Stamm", "Johann", "M", 44, 45, "1800")
        Person(2, "Alt", "Anna", "F")
        Person(43, "Berg", "Berta", "F")
        For s As Integer = 3 To 6
            Kind(s, "Stamm", "Sohn" & s, "M", 1, 2, (1839 - s).ToString())
        Next
        For k As Integer = 7 To 42
            Dim s As Integer = 3 + (k - 7) \ 9
            Kind(k, "Stamm", "Enkel" & k, If(k Mod 2 = 0, "F", "M"), s, If(s = 6, 43, 0), (1860 + k).ToString())
        Next
    End Sub

    ' The dialog's list kind and start person, as the menu and the ID box set them.
    Private Shared Sub Start(int_Liste As Integer, int_ID As Integer)
        int_Merk_Liste = int_Liste
        Druck.tx_P_ID.Text = int_ID.ToString()
    End Sub

    ' Renders NM_Print's document as the preview does and counts its pages (at most 10).
    Private Class Seiten
        Inherits PreviewPrintController
        Public Anzahl As Integer
        Public Overrides Sub OnEndPage(document As PrintDocument, e As PrintPageEventArgs)
            MyBase.OnEndPage(document, e)
            Anzahl += 1
            If Anzahl >= 10 Then e.Cancel = True
        End Sub
    End Class

    Private Shared Function Drucken() As Integer
        Dim doc As PrintDocument = GetType(NM_Print).GetProperty("PrintDoc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Druck)
        Dim s As New Seiten
        doc.PrintController = s
        doc.Print()
        Return s.Anzahl
    End Function

    ' The list's DB_ID column.
    Private Shared Function IDs() As List(Of String)
        Return Enumerable.Range(0, Gen_Zeilen + 1).Select(Function(i) Gen_Zeil4(i)).ToList()
    End Function

    ' Mask and p_ fields alike again, so that the next start asks nothing.
    <TearDown>
    Public Sub Neu_Lesen()
        Cls_02_DB_Person_Read.Person_Read_01()
    End Sub

    <Test>
    Public Sub Nachfahren_JederEinmal_ZweiSeiten_AuchAusDerVorschau()
        Familie()
        Start(2, 1)
        Assert.That(Druck.lbl_P_Name.Text, [Is].EqualTo("Stamm, Johann"))
        Cls_40_Print_Nachfahren.Read_Start_Person_Nachfahren()
        Dim l As List(Of String) = IDs()
        Assert.That(l.Count, [Is].EqualTo(41))
        Assert.That(l, [Is].Unique)
        ' the sons by birth, each followed by his children
        Assert.That(l.Take(3), [Is].EqualTo({"1", "6", "34"}))
        Assert.That(l(11) & "|" & Gen_Zeil2(11) & "|" & Gen_Zeil1(11), [Is].EqualTo("5|Sohn|1 "))
        Assert.That(Gen_Zeil3(12), [Is].EqualTo("..Stamm, Enkel25"))
        Assert.That(int_Anz_Seit, [Is].EqualTo(2))
        ' the preview renders the pages, its toolbar prints them again
        Assert.That(Drucken(), [Is].EqualTo(2))
        Assert.That(Gen_Merk_Zeile, [Is].EqualTo(41))
        Assert.That(Drucken(), [Is].EqualTo(2))
        ' closing the preview closes the dialog too
        Dim d As NM_Print = Druck
        d.Show()
        Dialoge(Sub() Handler(d, "Bt_P_Vorschau_Click", Nothing, EventArgs.Empty))
        Assert.That(d.IsDisposed, [Is].True)
    End Sub

    <Test>
    Public Sub Nachfahren_Stammlinie()
        ' a line of 15 generations, one child each
        NeueDB("Linie")
        Person(1, "Linie", "P1", "M")
        For i As Integer = 2 To 15
            Kind(i, "Linie", "P" & i, "M", i - 1, 0, (1800 + i * 25).ToString())
        Next
        Start(2, 1)
        Cls_40_Print_Nachfahren.Read_Start_Person_Nachfahren()
        Assert.That(IDs(), [Is].EqualTo(Enumerable.Range(1, 15).Select(Function(i) i.ToString())))
        Assert.That(Gen_Zeil1(14), [Is].EqualTo("14 "))
    End Sub

    <Test>
    Public Sub Nachfahren_Seitenzahl()
        ' 1 with three children of twenty children each: 64 rows, 32 a page
        NeueDB("Seiten")
        Person(1, "Viel", "P1", "M")
        For i As Integer = 2 To 64
            Kind(i, "Viel", "P" & i, "M", If(i < 5, 1, 2 + (i - 5) \ 20), 0, (1800 + i).ToString())
        Next
        Start(2, 1)
        Cls_40_Print_Nachfahren.Read_Start_Person_Nachfahren()
        Assert.That(Gen_Zeilen & " " & int_Anz_Seit, [Is].EqualTo("63 2"))
        Assert.That(Drucken(), [Is].EqualTo(2))
        Start(2, 64)
        Cls_40_Print_Nachfahren.Read_Start_Person_Nachfahren()
        Assert.That(Gen_Zeilen & " " & int_Anz_Seit, [Is].EqualTo("0 1"))
    End Sub

    <Test>
    Public Sub Nachfahren_VetternHeiraten()
        ' the cousins 5 and 6 (grandchildren of 1) have six children, or a line of six generations
        For Each breit As Boolean In {True, False}
            NeueDB("Vettern")
            Person(1, "Stamm", "Adam", "M")
            Kind(3, "Stamm", "Kain", "M", 1, 0, "1820")
            Kind(4, "Stamm", "Lea", "F", 1, 0, "1822")
            Kind(5, "Stamm", "Karl", "M", 3, 0, "1850")
            Kind(6, "Stamm", "Lina", "F", 0, 4, "1852")
            Kind(7, "Stamm", "K7", "M", 5, 6, "1877")
            For i As Integer = 8 To 12
                Kind(i, "Stamm", "K" & i, "M", If(breit, 5, i - 1), If(breit, 6, 0), (1870 + i).ToString())
            Next
            Start(2, 1)
            Assert.That(Dialoge(AddressOf Cls_40_Print_Nachfahren.Read_Start_Person_Nachfahren), [Is].Empty)
            Assert.That(IDs().Distinct(), [Is].EquivalentTo(Enumerable.Range(1, 12).Except({2}).Select(Function(i) i.ToString())))
        Next
    End Sub

    <Test>
    Public Sub Vorfahren_MitKekuleNummern()
        Familie()
        Start(1, 34)
        Cls_40_Print_Vorfahren.Read_Start_Person_Vorfahren()
        Assert.That(IDs(), [Is].EqualTo({"34", "6", "43", "1", "2", "44", "45"}))
        Assert.That(Enumerable.Range(0, 7).Select(Function(i) Gen_Zeil5(i)), [Is].EqualTo({"1", "2", "3", "4", "5", "8", "9"}))
        Assert.That(Gen_Zeil2(5) & Gen_Zeil3(5), [Is].EqualTo("Urgroßeltern...Ur, Georg"))
        Assert.That(Drucken(), [Is].EqualTo(1))
        Start(1, 44)
        Cls_40_Print_Vorfahren.Read_Start_Person_Vorfahren()
        Assert.That(Gen_Zeilen & " " & int_Anz_Seit, [Is].EqualTo("0 1"))
    End Sub

    <Test>
    Public Sub Vorfahren_AhnIstZweimalDa()
        ' 5 is the child of the siblings 3 and 4: their parents 1 and 2 appear twice
        NeueDB("Ahnen")
        Person(1, "Ahn", "Adam", "M")
        Person(2, "Ahn", "Eva", "F")
        Kind(3, "Ahn", "Kain", "M", 1, 2, "1820")
        Kind(4, "Ahn", "Lea", "F", 1, 2, "1822")
        Kind(5, "Ahn", "Kind", "M", 3, 4, "1850")
        Start(1, 5)
        Cls_40_Print_Vorfahren.Read_Start_Person_Vorfahren()
        Assert.That(IDs(), [Is].EqualTo({"5", "3", "4", "1", "2", "1", "2"}))
        Assert.That(Gen_Zeil5(6), [Is].EqualTo("7"))
    End Sub

    <Test>
    Public Sub NachDerListe_SpeichertNurDieGezeigtePerson()
        Familie()
        dbl_ID = 3
        Cls_02_DB_Person_Read.Person_Read_01()
        Dim Gezeigt = Sub() Assert.That(dbl_ID & " " & p_str_Vorname, [Is].EqualTo("3 Sohn3"))
        Start(2, 1) : Gezeigt()
        Cls_40_Print_Nachfahren.Read_Start_Person_Nachfahren() : Gezeigt()
        Start(1, 34)
        Cls_40_Print_Vorfahren.Read_Start_Person_Vorfahren() : Gezeigt()
        Haupt.tx_10_Vorname.Text = "Peter"
        ' the steps of a tab change or paging after its "save?" Yes
        Cls_50_Daten_10.Change_Pruef_Tab10()
        Assert.That(int_Merk_vgl, [Is].EqualTo(1))
        Cls_50_Daten_10.Check_Daten_Tab10()
        Cls_03_DB_Person_Update.Person_Update_T01()
        Assert.That(Wert("select t01_Vorname from t01_Person where t01_ID = 3"), [Is].EqualTo("Peter"))
        Assert.That(Wert("select count(*) from t01_Person where t01_Vorname = 'Peter'"), [Is].EqualTo(1))
    End Sub

End Class
