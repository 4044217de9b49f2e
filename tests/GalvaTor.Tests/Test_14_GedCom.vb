''' <summary>GEDCOM import (Datei > Import > GedCom) and export (Datei > Export > GedCom).</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Test_14_GedCom

    ' Three generations, two families; a burial, an occupation, an address; dates as day-month-year
    ' and year only.
    Private Shared ReadOnly Familie As String() = {
        "0 HEAD", "1 CHAR UTF-8",
        "0 @I1@ INDI", "1 NAME Johann /Meier/", "1 SEX M", "1 OCCU Bauer", "1 ADDR Hauptstraße 1",
        "1 BIRT", "2 DATE 12 MAR 1850", "2 PLAC Ahlen", "1 RELI rk", "1 CHR", "2 DATE 14 MAR 1850", "2 PLAC Ahlen",
        "1 DEAT", "2 DATE 1920", "2 PLAC Beckum", "1 BURI", "2 DATE 5 JAN 1921", "2 PLAC Beckum", "1 FAMS @F1@",
        "0 @I2@ INDI", "1 NAME Anna /Schulze/", "1 SEX F", "1 BIRT", "2 DATE 1852", "2 PLAC Münster", "1 FAMS @F1@",
        "0 @I3@ INDI", "1 NAME Heinrich /Meier/", "1 SEX M", "1 BIRT", "2 DATE 2 FEB 1876", "2 PLAC Ahlen", "1 FAMC @F1@", "1 FAMS @F2@",
        "0 @I4@ INDI", "1 NAME Maria /Meier/", "1 SEX F", "1 BIRT", "2 DATE 1878", "1 FAMC @F1@",
        "0 @I5@ INDI", "1 NAME Elisabeth /Koch/", "1 SEX F", "1 BIRT", "2 DATE 1880", "2 PLAC Münster", "1 FAMS @F2@",
        "0 @I6@ INDI", "1 NAME Franz /Meier/", "1 SEX M", "1 BIRT", "2 DATE 7 JUL 1901", "2 PLAC Münster", "1 FAMC @F2@",
        "0 @F1@ FAM", "1 HUSB @I1@", "1 WIFE @I2@", "1 MARR", "2 DATE 3 MAY 1875", "2 PLAC Ahlen", "1 CHIL @I3@", "1 CHIL @I4@",
        "0 @F2@ FAM", "1 HUSB @I3@", "1 WIFE @I5@", "1 MARR", "2 DATE 1900", "2 PLAC Münster", "1 CHIL @I6@",
        "0 TRLR"}

    Private Function Datei(str_Dir As String, zeilen As String()) As String
        Dim f As String = Path.Combine(str_Dir, "Test.ged")
        File.WriteAllLines(f, zeilen)
        Return f
    End Function

    ' What Imp_GedCom runs once the file dialog (GedCom_Auswahl) has given the file and started the log.
    Private Sub Einlesen(f As String)
        str_PfadGed = f
        str_FileGed = f
        str_LogFile = str_Directory & "/LogImpGed" & str_AktDat1 & ".txt"
        File.WriteAllText(str_LogFile, "Import GedCom" & vbLf)
        Cls_02_DB_Import_GedCom.Open_GedCom()
        Cls_02_DB_Import_GedCom.Transfer_Tabellen()
    End Sub

    Private Function Zeilen(str_Sql As String) As List(Of String)
        Dim lst As New List(Of String)
        mySelect.Connection = con
        mySelect.CommandText = str_Sql
        mySelect.Parameters.Clear()
        Dim r = mySelect.ExecuteReader
        While r.Read
            lst.Add(r.Item(0).ToString)
        End While
        r.Close()
        Return lst
    End Function

    ' Persons, baptisms, burials and marriages of the open database, one text a row.
    Private Function Inhalt() As List(Of String)
        Dim lst As List(Of String) = Zeilen("select t01_ID || '|' || t01_Name || '|' || t01_GebName || '|' || t01_Vorname || '|' || t01_Geschl || '|' || t01_Vater || '|' || t01_Mutter || '|' || t01_GDat || '|' || t01_GOrt || '|' || t01_SDat || '|' || t01_SOrt from t01_Person order by t01_ID")
        lst.AddRange(Zeilen("select t02_ID || '|' || t02_Konf || '|' || t02_TDat || '|' || t02_TOrt from t02_Taufe order by t02_ID"))
        lst.AddRange(Zeilen("select t03_ID || '|' || t03_BDat || '|' || t03_BOrt from t03_Beerd order by t03_ID"))
        lst.AddRange(Zeilen("select t04_Partner1 || '|' || t04_Partner2 || '|' || t041_Dat1 || '|' || t041_Ort1 from t04_Ehe, t041_EheDaten where t04_FK_ID = t041_ID order by t04_Partner1, t04_Partner2"))
        Return lst
    End Function

    ' The record that starts with the level 0 line str_Kopf, up to the next level 0 line.
    Private Function Satz(zeilen As String(), str_Kopf As String) As String()
        Return zeilen.SkipWhile(Function(z) z <> str_Kopf).Skip(1).TakeWhile(Function(z) Not z.StartsWith("0 ")).ToArray()
    End Function

    Private Sub Zeige(int_ID As Integer)
        Haupt.tx_00_ID.Text = int_ID.ToString
        Haupt.bt_00_ID.PerformClick()
    End Sub

    ' Job 1: import; each person with dates, places, parents, partners and marriage dates in the
    ' main window, burial, address and occupation stored, the counts in the log.
    <Test>
    Public Sub Import_ZeigtPersonenElternUndEhen()
        Dim str_Dir As String = NeueDB("Import")
        Einlesen(Datei(str_Dir, Familie))
        Assert.That(int_Merk_Import, [Is].EqualTo(0))
        Assert.That(Haupt.Enabled, [Is].True)
        ' the import leaves no address in the mask that leaving the address tab would offer to save
        Cls_50_Daten_14.Change_Pruef_Tab14()
        Assert.That(int_Merk_vgl, [Is].EqualTo(0))
        With Haupt
            Zeige(3)
            Assert.That(.tx_10_Vorname.Text & " " & .tx_10_Name.Text & " " & .tx_10_GebName.Text, [Is].EqualTo("Heinrich Meier Meier"))
            Assert.That(.tx_10_GDat_TT.Text & "." & .tx_10_GDat_MM.Text & "." & .tx_10_GDat_JJ.Text & " " & .tx_10_GOrt.Text, [Is].EqualTo("02.02.1876 Ahlen"))
            Assert.That(.lbx_01_Vater1.Text, [Does].Contain("(1)"))
            Assert.That(.lbx_01_Mutter1.Text, [Does].Contain("(2)"))
            Assert.That(.dgv_Ehen.Rows(0).Cells(0).Value, [Is].EqualTo("5"))
            Assert.That(.tx_13_Dat1_JJ.Text & " " & .tx_13_Ort1.Text, [Is].EqualTo("1900 Münster"))
            Zeige(2)
            Assert.That(.tx_10_Vorname.Text & " " & .tx_10_GebName.Text & " " & .tx_10_GDat_JJ.Text & " " & .tx_10_GOrt.Text, [Is].EqualTo("Anna Schulze 1852 Münster"))
            Zeige(1)
            Assert.That(.tx_10_SDat_JJ.Text & " " & .tx_10_SOrt.Text, [Is].EqualTo("1920 Beckum"))
            Assert.That(.tx_11_TDat_TT.Text & "." & .tx_11_TDat_MM.Text & "." & .tx_11_TDat_JJ.Text & " " & .tx_11_Tauf_Ort.Text, [Is].EqualTo("14.03.1850 Ahlen"))
            Assert.That(.tx_12_BDat_TT.Text & "." & .tx_12_BDat_MM.Text & "." & .tx_12_BDat_JJ.Text & " " & .tx_12_B_Ort.Text, [Is].EqualTo("05.01.1921 Beckum"))
            Assert.That(.tx_13_Dat1_TT.Text & "." & .tx_13_Dat1_MM.Text & "." & .tx_13_Dat1_JJ.Text & " " & .tx_13_Ort1.Text, [Is].EqualTo("03.05.1875 Ahlen"))
            Assert.That(.dgv_15_Beruf.Rows(0).Cells(3).Value, [Is].EqualTo("Bauer"))
        End With
        Assert.That(Wert("select t06_Strasse from t06_Adr where t06_FK_t01 = 1"), [Is].EqualTo("Hauptstraße 1"))
        Assert.That(Wert("select count(*) from t05_Rolle where t05_Typ = 3"), [Is].EqualTo(6))
        Dim str_Log As String = File.ReadAllText(str_LogFile)
        Assert.That(str_Log, [Does].Contain("Anzahl Datensätze Person    : 6").And.Contain("Anzahl Datensätze Ehe       : 2").And.Contain("Anzahl Datensätze Rolle     : 6"))
    End Sub

    ' Job 2: export; header, each person and family once, dates as GEDCOM writes them, the links.
    <Test>
    Public Sub Export_SchreibtPersonenUndFamilienMitVerweisen()
        NeueDB("Export")
        Person(1, "Meier", "Johann", "M", 0, 0, "12", "03", "1850", "Ahlen")
        Person(2, "Schulze", "Anna", "F", 0, 0, "", "", "1852")
        Person(3, "Meier", "Heinrich", "M", 1, 2, "02", "02", "1876", "Ahlen")
        Sql("update t01_Person set t01_SDat_JJ = '1920', t01_SOrt = 'Beckum' where t01_ID = 1")
        ' a cause of 120 characters: its last 20 on a continuation one level below CAUS
        Dim str_U As String = String.Concat(Enumerable.Repeat("Lungenentzündung nach langer Krankheit. ", 3))
        Sql("insert into t03_Beerd (t03_ID, t03_BDat_TT, t03_BDat_MM, t03_BDat_JJ, t03_BOrt, t03_Tod_Ursache) values (1, '05', '01', '1921', 'Beckum', ?)", str_U)
        Sql("insert into t041_EheDaten (t041_ID, t041_Dat1_TT, t041_Dat1_MM, t041_Dat1_JJ, t041_Ort1) values (7, '03', '05', '1875', 'Ahlen')")
        Sql("insert into t04_Ehe values (1, 1, 2, 7), (2, 2, 1, 7)")
        dbl_ID = 1
        Cls_02_DB_Person_Read.Person_Read_01()
        Cls_02_DB_Export_GedCom.Exp_GedCom()
        ' the person fields hold the shown person again, not the last one exported
        Assert.That(p_int_ID & "|" & p_str_Vorname & "|" & p_str_GDat_JJ, [Is].EqualTo("1|Johann|1850"))
        ' (a tag without data, as "1 MARR" or "0 TRLR", is written with a blank after it)
        Dim z As String() = File.ReadAllLines(str_LogFile).Select(Function(x) x.TrimEnd()).ToArray()
        Assert.That(z.First(), [Is].EqualTo("0 HEAD"))
        Assert.That(z.Last(), [Is].EqualTo("0 TRLR"))
        Assert.That(Satz(z, "0 HEAD").SkipWhile(Function(x) x <> "1 GEDC").Take(3), [Is].EqualTo({"1 GEDC", "2 VERS 5.5.1", "2 FORM Lineage Linked"}))
        Assert.That(Satz(z, "0 HEAD"), [Has].Member("1 SUBM @S1@"))
        Assert.That(Satz(z, "0 @S1@ SUBM"), [Is].EqualTo({"1 NAME Export"}))
        Assert.That(z.Where(Function(x) x.StartsWith("0 @")).ToArray(), [Is].EqualTo({"0 @S1@ SUBM", "0 @I1@ INDI", "0 @I2@ INDI", "0 @I3@ INDI", "0 @F7@ FAM"}))
        Assert.That(Satz(z, "0 @I1@ INDI"), [Is].SupersetOf({"1 NAME Johann /Meier/", "2 DATE 12 MAR 1850", "2 DATE 1920", "1 BURI", "2 DATE 05 JAN 1921", "1 FAMS @F7@"}))
        Assert.That(Satz(z, "0 @I1@ INDI"), [Is].SupersetOf({"2 CAUS " & Left(str_U, 100), "3 CONC " & Mid(str_U, 101).TrimEnd()}))
        Assert.That(Satz(z, "0 @I2@ INDI"), [Is].SupersetOf({"1 NAME Anna /Schulze/", "2 DATE 1852", "1 FAMS @F7@"}))
        Assert.That(Satz(z, "0 @I3@ INDI"), [Has].Member("1 FAMC @F7@").And.No.Member("1 FAMS @F7@"))
        Assert.That(Satz(z, "0 @F7@ FAM"), [Is].EqualTo({"1 HUSB @I1@", "1 WIFE @I2@", "1 CHIL @I3@", "1 MARR", "2 DATE 03 MAY 1875", "2 PLAC Ahlen,59227,Kreis Warendorf,NORDRHEIN-WESTFALEN,DEUTSCHLAND,", "3 MAP", "4 LATI N51.763380", "4 LONG E7.888700"}))
    End Sub

    ' Each family with the marriage source of its husband; no birth name: the name is the surname,
    ' and it comes back on import.
    <Test>
    Public Sub Export_EheQuelleJeFamilie_NameOhneGeburtsname()
        Dim str_Dir As String = NeueDB("Quellen")
        Person(1, "Meier", "Johann", "M")
        Person(2, "Schulze", "Anna", "F")
        Person(3, "Weber", "Paul", "M")
        Person(4, "Koch", "Eva", "F")
        Sql("update t01_Person set t01_GebName = '' where t01_ID = 3")
        Sql("insert into t041_EheDaten (t041_ID, t041_Dat1_JJ) values (7, '1875'), (8, '1900')")
        Sql("insert into t04_Ehe values (1, 1, 2, 7), (2, 2, 1, 7), (3, 3, 4, 8), (4, 4, 3, 8)")
        Sql("insert into t13_Quelle values (1, 1, 1, 9, 0, 0, 0, '', 'StA Ahlen 12', '', ''), (2, 3, 1, 9, 0, 0, 0, '', 'StA Beckum 5', '', '')")
        Cls_02_DB_Export_GedCom.Exp_GedCom()
        Dim z As String() = File.ReadAllLines(str_LogFile).Select(Function(x) x.TrimEnd()).ToArray()
        Assert.That(Satz(z, "0 @F7@ FAM").Where(Function(x) x.StartsWith("2 SOUR")).ToArray(), [Is].EqualTo({"2 SOUR StA Ahlen 12"}))
        Assert.That(Satz(z, "0 @F8@ FAM").Where(Function(x) x.StartsWith("2 SOUR")).ToArray(), [Is].EqualTo({"2 SOUR StA Beckum 5"}))
        Assert.That(Satz(z, "0 @I3@ INDI"), [Has].Member("1 NAME Paul /Weber/"))
        Dim str_Export As String = Path.Combine(str_Dir, "Export.ged")
        File.Copy(str_LogFile, str_Export)
        NeueDB("Zurueck", str_Dir)
        Einlesen(str_Export)
        Assert.That(Wert("select t01_Name || '|' || t01_Vorname from t01_Person where t01_ID = 3"), [Is].EqualTo("Weber|Paul"))
    End Sub

    ' Import, export, import the export into another new database: the same persons, dates, places,
    ' parents and marriages.
    <Test>
    Public Sub Export_DesImports_LiestSichGleichWiederEin()
        Dim str_Dir As String = NeueDB("Hin")
        Einlesen(Datei(str_Dir, Familie))
        Dim lst_Hin As List(Of String) = Inhalt()
        Cls_02_DB_Export_GedCom.Exp_GedCom()
        Dim str_Export As String = Path.Combine(str_Dir, "Export.ged")
        File.Copy(str_LogFile, str_Export)
        NeueDB("Zurueck", str_Dir)
        Einlesen(str_Export)
        Assert.That(lst_Hin.Count, [Is].EqualTo(6 + 1 + 1 + 4))
        Assert.That(Inhalt(), [Is].EqualTo(lst_Hin))
    End Sub

    ' Parser: a level 2 DATE/PLAC belongs to the level 1 line above it, a record's lines to that
    ' record (FAM, SUBM), BURI is the burial, a place is its first comma field, names split at "/".
    <Test>
    Public Sub Einlesen_OrdnetJedeZeileIhremSatzZu()
        Dim str_Dir As String = NeueDB("Parser")
        str_PfadGed = Datei(str_Dir, {"0 HEAD", "1 SUBM @S1@",
            "0 @I1@ INDI", "1 NAME Johann /Meier/", "1 DEAT", "2 DATE 1920", "2 PLAC Beckum", "1 OCCU Bauer", "2 DATE 1900",
            "1 BURI", "2 DATE 5 JAN 1921", "2 PLAC Beckum,59269,Kreis Warendorf,,,",
            "0 @F1@ FAM", "1 HUSB @I1@", "1 WIFE @I2@", "1 MARR", "2 DATE 3 MAY 1875", "2 PLAC Ahlen", "1 CHIL @I3@",
            "0 @I2@ INDI", "1 NAME Anna Maria /Schulze/", "1 BIRT", "2 DATE 1852",
            "0 @S1@ SUBM", "1 NAME Max Mustermann", "0 TRLR"})
        Cls_02_DB_Import_GedCom.Open_GedCom()
        Assert.That(int_GedAnz, [Is].EqualTo(2))
        Assert.That(Ged_StDatum(1) & "|" & Ged_StOrt(1) & "|" & Ged_Beruf(1), [Is].EqualTo("1920|Beckum|Bauer"))
        Assert.That(Ged_BeerdDatum(1) & "|" & Ged_BeerdOrt(1), [Is].EqualTo("5 JAN 1921|Beckum"))
        Assert.That(Ged_Name(2) & "|" & Ged_GebDatum(2), [Is].EqualTo("Anna Maria /Schulze/|1852"))
        Assert.That(int_Ged_Fam & "|" & Ged_P1(1) & "|" & Ged_P2(1) & "|" & Ged_EheDatum(1) & "|" & Ged_EheOrt(1), [Is].EqualTo("1|1|2|3 MAY 1875|Ahlen"))
        Assert.That(int_Ged_Kind & "|" & Ged_Kind(1) & "|" & Ged_KindFam(1), [Is].EqualTo("1|3|1"))
        Try
            Cls_02_DB_Import_GedCom.Trans_GedName(Ged_Name(2), "F")
            Assert.That(Haupt.tx_10_Vorname.Text & "|" & Haupt.tx_10_GebName.Text, [Is].EqualTo("Anna Maria|Schulze"))
            ' a surname alone, without given name
            Cls_02_DB_Import_GedCom.Trans_GedName("/Krause/", "M")
            Assert.That(Haupt.tx_10_Vorname.Text & "|" & Haupt.tx_10_Name.Text & "|" & Haupt.tx_10_GebName.Text, [Is].EqualTo("|Krause|Krause"))
        Finally
            Haupt.tx_10_Name.Text = ""
            ' the mask as it was, or the next paging asks to save the change
            Haupt.tx_10_Vorname.Text = ""
            Haupt.tx_10_GebName.Text = ""
        End Try
    End Sub

    ' Dates: GEDCOM to day, month, year on import and back on export, with ABT/BEF/AFT as day markers.
    <Test>
    Public Sub Datum_InBeideRichtungen()
        Dim str_Dir As String = NeueDB("Datum")
        Dim tt As String = "", mm As String = "", jj As String = ""
        For Each p As String() In {({"12 MAR 1850", "12|03|1850"}), ({"2 FEB 1876", "02|02|1876"}), ({"MAR 1850", "|03|1850"}),
                                   ({"1852", "||1852"}), ({"ABT 1850", "<>||1850"}), ({"BEF 1850", "<||1850"}), ({"AFT 1850", ">||1850"}), ({"", "||"})}
            Cls_02_DB_Import_GedCom.Ged_Datum(p(0), tt, mm, jj)
            Assert.That(tt & "|" & mm & "|" & jj, [Is].EqualTo(p(1)), p(0))
        Next
        str_LogFile = Path.Combine(str_Dir, "Datum.txt")
        File.WriteAllText(str_LogFile, "")
        str_Ged_Fil = " "
        For Each d As String() In {({"12", "03", "1850"}), ({"", "", "1852"}), ({"", "03", "1850"}), ({"<>", "", "1850"}), ({"<", "", "1850"}), ({">", "", "1850"}), ({"00", "04", "1920"})}
            Cls_02_DB_Export_GedCom.Gedcom_Datum(d(0), d(1), d(2))
        Next
        Assert.That(File.ReadAllLines(str_LogFile), [Is].EqualTo({"2 DATE 12 MAR 1850", "2 DATE 1852", "2 DATE MAR 1850", "2 DATE ABT 1850", "2 DATE BEF 1850", "2 DATE AFT 1850", "2 DATE APR 1920"}))
    End Sub

End Class
