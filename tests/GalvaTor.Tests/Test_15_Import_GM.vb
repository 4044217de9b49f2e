Imports System.Drawing
Imports System.Drawing.Imaging

<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Test_15_Import_GM

    ' The GenMaster tables, their columns in the order that Cls_02_DB_Import_GM reads them
    ' (fam 36-45 and the other unread columns take what they may hold in the source).
    Private Shared ReadOnly Tabellen As New Dictionary(Of String, String) From {
        {"fam", "NUMMER NAME VORNAME TITEL VATER MUTTER NOTIZ GESCHLECHT GEB_TAG GEB_MONAT GEB_JAHR ST_TAG ST_MONAT ST_JAHR GEB_ORT ST_ORT NAME2 GEB_NAME GEB_NR ST_NR KONFESSION TAUF_DAT TAUF_IN TAUF_REG TAUF_REG_IN KONF_DAT KONF_IN KONF_REG KONF_REG_IN GEB_REG_IN GES_REG_IN BEERD_DAT BEERD_IN GRAB_NR GRAB_IN TODESURSACHE FREI1 FREI2 FREI3 FREI4 FREI5 FREI6 FREI7 FREI8 FREI9 FREI10 ANL_DAT AEND_DAT"},
        {"famdat", "NUMMER ART PARTNER DATUM INHALT"},
        {"famadr", "NUMMER LAND PLZ ORT STRASSE TEL1 TEL2 VON BIS BEMERKUNG FAX MAIL"},
        {"fame", "MANN FRAU NOTIZ K_TAG K_MONAT K_JAHR K_ORT K_PRIESTER S_TAG S_MONAT S_JAHR S_ORT S_BEAMTER KENDE_TAG KENDE_MONAT KENDE_JAHR SENDE_TAG SENDE_MONAT SENDE_JAHR K_URK S_URK KENDE_URK SENDE_URK V_DAT V_ORT V_TEXT KIRCHE"},
        {"fabild", "NUMMER LFD PFAD BESCHREIBUNG"}}

    ' A row into a source table: the named columns get the values, all others ''.
    Private Sub GM(str_Tab As String, str_Spalten As String, ParamArray werte() As Object)
        mySelectGM.CommandText = "insert into " & str_Tab & " (" & str_Spalten & ") values (" & String.Join(", ", werte.Select(Function(w) "?")) & ")"
        mySelectGM.Parameters.Clear()
        For Each w As Object In werte
            mySelectGM.Parameters.AddWithValue("?", w)
        Next
        mySelectGM.ExecuteNonQuery()
        mySelectGM.Parameters.Clear()
    End Sub

    ' A new database and a source beside it, opened as the dialog's OK leaves it (str_PfadGM, the
    ' log file): 1 Karl and 2 Anna O'Hara (married 1875, her witness), their son 3 Hans (godparent,
    ' two pictures: one beside the source, one under a Windows path) married to 4 Maria in 1905.
    Private Function Quelle() As String
        Dim str_Dir As String = NeueDB("ImportGM")
        str_PfadGM = Path.Combine(str_Dir, "GenMaster.mdb")
        str_FileGM = str_PfadGM
        str_LogFile = Path.Combine(str_Dir, "LogImpGM.txt")
        File.WriteAllBytes(str_PfadGM, {})
        Cls_02_DB_Import_GM.Open_GM3()
        For Each t In Tabellen
            mySelectGM.CommandText = "create table " & t.Key & " (" & String.Join(", ", t.Value.Split(" "c).Select(Function(s) s & " text default ''")) & ")"
            mySelectGM.ExecuteNonQuery()
        Next
        Const P As String = "NUMMER, NAME, VORNAME, GESCHLECHT, VATER, MUTTER, GEB_TAG, GEB_MONAT, GEB_JAHR, GEB_ORT, ST_TAG, ST_MONAT, ST_JAHR, ST_ORT, TAUF_DAT, TAUF_IN, ANL_DAT"
        GM("fam", P, "1", "Muster ", "Karl", "M", "", "", "01", "02", "1850", "Köln", "<", "05", "1910", "Ahlen", "03021850", "Beckum", "01012000")
        GM("fam", P, "2", "O'Hara", "Anna", "F", "", "", "03", "04", "1855", "Bonn, Rhein", "", "", "", "", "05041855", "", "01012000")
        GM("fam", P, "3", "Muster", "Hans", "M", "1", "2", "<", "06", "1880", "Ahlen", "", "", "", "", "10061880", "Ahlen St. Marien", "01012000")
        GM("fam", P, "4", "Schmidt", "Maria", "F", "", "", "05", "05", "1882", "Beckum", "", "", "", "", "", "", "01012000")
        GM("famdat", "NUMMER, ART, INHALT", "3", "1", "Otto Pate")
        GM("famdat", "NUMMER, ART, INHALT", "3", "2", "Bäcker")
        GM("famdat", "NUMMER, ART, PARTNER, INHALT", "2", "4", "1", "Fritz Zeuge")
        GM("famadr", "NUMMER, LAND, PLZ, ORT, STRASSE, TEL1, VON, MAIL", "3", "D", "59227", "Ahlen", "Markt 1", "02382 1234", "01011910", "hans@example.org")
        GM("fame", "MANN, FRAU, NOTIZ, S_TAG, S_MONAT, S_JAHR, S_ORT, K_JAHR, KIRCHE", "1", "2", "", "07", "08", "1875", "Köln", "1875", "St. Maria")
        GM("fame", "MANN, FRAU, NOTIZ, S_TAG, S_MONAT, S_JAHR, S_ORT", "3", "4", "zweite Ehe", "09", "10", "1905", "Ahlen")
        Directory.CreateDirectory(Path.Combine(str_Dir, "Bilder"))
        Using b As New Bitmap(8, 8) : b.Save(Path.Combine(str_Dir, "Bilder", "hans.png"), ImageFormat.Png) : End Using
        GM("fabild", "NUMMER, LFD, PFAD, BESCHREIBUNG", "3", "1", str_Dir & "\Bilder\hans.png", "Hans 1900")
        GM("fabild", "NUMMER, LFD, PFAD, BESCHREIBUNG", "3", "2", "C:\GenMaster\Bilder\fehlt.jpg", "fehlt")
        Return str_Dir
    End Function

    ' The steps of Imp_GenMaster below the dialog, then the menu's read of the shown person; no
    ' message may come.
    Private Sub Import()
        Assert.That(Dialoge(Sub()
                                Cls_02_DB_Import_GM.Transfer_Tabellen()
                                conGM.Close()
                                Cls_02_DB_Person_Read.Person_Read_t01_Basis()
                            End Sub), [Is].Empty)
    End Sub

    <Test>
    Public Sub Import_PersonenMitIhrenDaten_ZaehlerImInfo()
        Quelle()
        ' started from the marriage tab, whose boxes take the imported marriages meanwhile
        Assert.That(Dialoge(Sub() Haupt.tb1.SelectTab(3)), [Is].Empty)
        Import()
        Assert.That(int_Merk_Import, [Is].EqualTo(0))
        Assert.That(Haupt.Enabled, [Is].True)
        With Global.GalvaTor.My.MyProject.Forms.NM_Info
            Assert.That({ .Lbl_Info01Z.Text, .Lbl_Info02Z.Text, .Lbl_Info04Z.Text, .Lbl_Info06Z.Text, .Lbl_Info07Z.Text, .Lbl_Info08Z.Text, .Lbl_Info09Z.Text, .Lbl_Info10Z.Text, .Lbl_Info11Z.Text},
                        [Is].EqualTo({"4", "3", "1", "2", "1", "2", "1", "1", "1"}))
        End With
        Assert.That(Wert("select count(*) from t01_Person"), [Is].EqualTo(4))
        ' each parent's role row once (the descendant list reads them)
        Assert.That(Wert("select count(*) from t05_Rolle"), [Is].EqualTo(2))
        dbl_ID = 3
        Cls_02_DB_Person_Read.Person_Read_01()
        With Haupt
            Assert.That(.tx_10_Name.Text & "," & .tx_10_Vorname.Text & "," & .tx_10_GDat_MM.Text & "." & .tx_10_GDat_JJ.Text & "," & .tx_10_GOrt.Text, [Is].EqualTo("Muster,Hans,06.1880,Ahlen"))
            Assert.That(.lbx_01_Vater1.Text, [Does].Contain("(1) Muster"))
            Assert.That(.lbx_01_Mutter1.Text, [Does].Contain("(2) O'Hara"))
            Assert.That(.tx_11_TDat_TT.Text & "." & .tx_11_TDat_MM.Text & "." & .tx_11_TDat_JJ.Text & " " & .tx_11_Tauf_Ort.Text & " " & .tx_11_Tauf_Kirche.Text, [Is].EqualTo("10.06.1880 Ahlen St. Marien"))
            Assert.That(.rtx_11_Bemerk.Text, [Is].EqualTo("Taufpaten: Otto Pate"))
            Assert.That(.dgv_Ehen.Rows(0).Cells(0).Value, [Is].EqualTo("4"))
            Assert.That(.tx_13_Dat1_JJ.Text & " " & .tx_13_Ort1.Text & " " & .rtx_13_Bemerk.Text, [Is].EqualTo("1905 Ahlen zweite Ehe"))
            Assert.That(.dgv_14_Adr.Rows(0).Cells(4).Value & " " & .dgv_14_Adr.Rows(0).Cells(5).Value, [Is].EqualTo("Ahlen Markt 1"))
            Assert.That(Wert("select t06_Telefon1 || '|' || t06_Mail from t06_Adr"), [Is].EqualTo("02382 1234|hans@example.org"))
            Assert.That(.dgv_15_Beruf.Rows(0).Cells(3).Value, [Is].EqualTo("Bäcker"))
        End With
        ' 1 has no address and occupation: their boxes hold no imported row, and leaving the
        ' address tab finds nothing to save
        dbl_ID = 1
        Cls_02_DB_Person_Read.Person_Read_01()
        Assert.That(Haupt.tx_14_Strasse.Text & Haupt.tx_15_Beruf.Text, [Is].Empty)
        Assert.That(Dialoge(Sub()
                                Haupt.tb1.SelectTab(4)
                                Haupt.tb1.SelectTab(0)
                            End Sub), [Is].Empty)
    End Sub

    <Test>
    Public Sub Abbrechen_ImDialog_ImportiertNichts()
        Quelle()
        conGM.Close()
        ' Cancel leaves no path: the steps below the dialog open nothing and import nothing.
        str_PfadGM = ""
        Cls_02_DB_Import_GM.Open_GM3()
        Import()
        Assert.That(conGM.State, [Is].EqualTo(ConnectionState.Closed))
        Assert.That(Wert("select count(*) from t01_Person"), [Is].EqualTo(0))
        Assert.That(Haupt.Enabled, [Is].True)
    End Sub

    ' A date marker in the day field gives the date kind and an empty day, for birth and death
    ' alike; names and places are stored as the source has them.
    <Test>
    Public Sub Datumsmarke_Apostroph_Komma_WieInDerQuelle()
        Quelle()
        Import()
        Assert.That(Wert("select t01_GDat_TT || '|' || t01_GDat_Art || '|' || t01_SDat_TT || '|' || t01_SDat_MM || '|' || t01_SDat_Art from t01_Person where t01_ID = 1"), [Is].EqualTo("01|1||05|2"))
        Assert.That(Wert("select t01_GDat_TT || '|' || t01_GDat_Art from t01_Person where t01_ID = 3"), [Is].EqualTo("|2"))
        Assert.That(Wert("select t01_Name || '|' || t01_GOrt from t01_Person where t01_ID = 2"), [Is].EqualTo("O'Hara|Bonn, Rhein"))
        ' a baptism without a place takes no church from the person before (Beckum, St. Stephanus)
        Assert.That(Wert("select t02_TOrt || '|' || t02_Tkirche from t02_Taufe where t02_ID = 2"), [Is].EqualTo("|"))
    End Sub

    ' Empty columns as NULL, as a real source holds them (and an address and an occupation of 4
    ' with NULL columns): no row takes a value of the row before.
    <Test>
    Public Sub LeereSpaltenAlsNull_NichtsVomVorigenSatz()
        Quelle()
        GM("famadr", "NUMMER, STRASSE", "4", "Markt 2")
        GM("famdat", "NUMMER, ART", "4", "2")
        For Each t In Tabellen
            For Each str_Sp As String In t.Value.Split(" "c)
                mySelectGM.CommandText = "update " & t.Key & " set " & str_Sp & " = NULL where " & str_Sp & " = ''"
                mySelectGM.ExecuteNonQuery()
            Next
        Next
        Import()
        Assert.That(Wert("select t01_SDat_JJ || '|' || t01_SOrt from t01_Person where t01_ID = 2"), [Is].EqualTo("|"))
        Assert.That(Wert("select t01_Vater || '|' || t01_Mutter from t01_Person where t01_ID = 4"), [Is].EqualTo("0|0"))
        Assert.That(Wert("select count(*) from t02_Taufe"), [Is].EqualTo(3))
        Assert.That(Wert("select t041_Kirche || '|' || t041_Dat2_JJ from t041_EheDaten d join t04_Ehe e on e.t04_FK_ID = d.t041_ID where e.t04_Partner1 = 3"), [Is].EqualTo("|"))
        Assert.That(Wert("select t06_Land || '|' || t06_Ort || '|' || t06_Mail from t06_Adr where t06_FK_t01 = 4"), [Is].EqualTo("||"))
        Assert.That(Wert("select count(*) from t07_Beruf"), [Is].EqualTo(1))
    End Sub

    ' The witness that 2 names for her marriage with 1 goes to that marriage, not to the one
    ' imported last (3 and 4), and the task to 2; a witness of 4 for a marriage that isn't there
    ' goes to no marriage.
    <Test>
    Public Sub Trauzeuge_AnDerRichtigenEhe()
        Quelle()
        GM("famdat", "NUMMER, ART, PARTNER, INHALT", "4", "4", "9", "Otto Zeuge")
        Import()
        Assert.That(Wert("select t041_Bemerkung from t041_EheDaten d join t04_Ehe e on e.t04_FK_ID = d.t041_ID where e.t04_Partner1 = 1"), [Is].EqualTo("Fritz Zeuge"))
        Assert.That(Wert("select t041_Bemerkung from t041_EheDaten d join t04_Ehe e on e.t04_FK_ID = d.t041_ID where e.t04_Partner1 = 3"), [Is].EqualTo("zweite Ehe"))
        Assert.That(Wert("select t99_FK_t01 from t99_Aufgabe where t99_Aktion like 'Anlage Trauzeugen%'"), [Is].EqualTo(2))
    End Sub

    ' A picture lands in the person's folder of the picture path, where the picture tab looks; a
    ' path that can't exist here is skipped and logged.
    <Test>
    Public Sub Bild_InDenPersonenordner_FehlenderPfadUebersprungen()
        Dim str_Dir As String = Quelle()
        Import()
        Assert.That(File.Exists(Path.Combine(str_Pfad_Pic, "#000003", "hans.png")), [Is].True)
        Assert.That(Wert("select t09_FK_t01 || '|' || t09_FileName || '|' || t09_Text from t09_Bild"), [Is].EqualTo("3|hans.png|Hans 1900"))
        Assert.That(File.ReadAllText(str_LogFile), [Does].Contain("Bild-Datei nicht vorhanden: C:\GenMaster\Bilder\fehlt.jpg"))
    End Sub

End Class
