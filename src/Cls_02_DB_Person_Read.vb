''' <summary>
''' Reads one person and their relatives from the database into the shared p_, v_, m_ and t?_
''' fields of Cls_00_Def, and shows them through Cls_09_Mask_Person. Every routine reuses mySelect
''' on con. Counters are last indexes, -1 for none.
''' </summary>
Public Class Cls_02_DB_Person_Read
    '**************************************************************************************************
    ' Text of a column, "" for NULL or when there is no row (myReader Nothing).
    Private Shared Function Txt(myReader As OleDb.OleDbDataReader, str_Feld As String) As String
        ' Callers pass Nothing when Read found no row, so every field gets "" and a value left
        ' from the previously shown person is overwritten instead of kept.
        If myReader Is Nothing Then Return ""
        myNull = IsDBNull(myReader.Item(str_Feld))
        If myNull = False Then Return CStr(myReader.Item(str_Feld))
        Return ""
    End Function
    ' Number of a column, 0 for NULL or when there is no row.
    Private Shared Function Num(myReader As OleDb.OleDbDataReader, str_Feld As String) As Double
        ' Same rule as Txt: a missing row or a NULL column gives 0, so fields filled from an
        ' absent row are written with 0 rather than left unchanged.
        If myReader Is Nothing Then Return 0
        myNull = IsDBNull(myReader.Item(str_Feld))
        ' Val parses the column's text from the left and stops at the first character that cannot
        ' be part of a number, e.g. "12a" gives 12 and "abc" gives 0.
        If myNull = False Then Return Val(myReader.Item(str_Feld))
        Return 0
    End Function
    ' Splits a stored "TT.MM.JJJJ" into its parts.
    Private Shared Function DatTeil(str_Dat As String, int_Teil As Integer) As String
        ' "07.03.1850" splits into "07", "03" and "1850", so part 0 is the day, part 1 the month
        ' and part 2 the year.
        Dim str_Teile() As String = Split(str_Dat, ".")
        If str_Teile.Length <> 3 Then Return ""
        Return Trim(str_Teile(int_Teil))
    End Function
    '**************************************************************************************************
    Public Shared Sub Person_Read_01()
        ' Eingabe dbl_ID: die ganze Person lesen und anzeigen
        If dbl_ID <> p_int_ID Then int_Merk_Neu = 1   ' another person: new-person mode (OK) ends
        Mask_Clear()
        'Bei Index-Change Zeiger korrigieren
        If dbl_ID <> lng_ID(int_Zeig_Pers) Then
            ' lng_ID(int_Zeig_Pers) is the ID at the current pointer position; the pointer is
            ' corrected only when it no longer matches the requested dbl_ID.
            Ermitteln_TabPos()
        End If
        ' Basis must run first: it loads p_int_Vater and p_int_Mutter, which the parent and
        ' sibling reads below depend on, and the reads after it are keyed on p_int_ID.
        Person_Read_t01_Basis()
        ' Set to dbl_ID even when no t01_Person row was found, so every following query is keyed
        ' on the requested ID either way.
        p_int_ID = dbl_ID
        Person_Read_Vater()
        Person_Read_Mutter()
        Person_Read_t02()
        ' Each Rollen_Fuellen call resizes one group of relative arrays and returns its last
        ' index. Role type 6 fills the tp1 group, 8 the tz1 group, 9 the tz2 group, 5 the tp group
        ' and 7 the tz group.
        int_Pate1 = Rollen_Fuellen(Rollen_IDs(6), tp1_lng_ID, tp1_str_Name, tp1_str_GebName, tp1_str_Vorname, tp1_str_GDat_TT, tp1_str_GDat_MM, tp1_str_GDat_JJ, tp1_str_GOrt, tp1_str_SDat_TT, tp1_str_SDat_MM, tp1_str_SDat_JJ, tp1_str_SOrt, tp1_str_Geschl)
        Person_Read_t03()
        Person_Read_t04()
        int_Zeuge1 = Rollen_Fuellen(Rollen_IDs(8), tz1_lng_ID, tz1_str_Name, tz1_str_GebName, tz1_str_Vorname, tz1_str_GDat_TT, tz1_str_GDat_MM, tz1_str_GDat_JJ, tz1_str_GOrt, tz1_str_SDat_TT, tz1_str_SDat_MM, tz1_str_SDat_JJ, tz1_str_SOrt, tz1_str_Geschl)
        int_Zeuge2 = Rollen_Fuellen(Rollen_IDs(9), tz2_lng_ID, tz2_str_Name, tz2_str_GebName, tz2_str_Vorname, tz2_str_GDat_TT, tz2_str_GDat_MM, tz2_str_GDat_JJ, tz2_str_GOrt, tz2_str_SDat_TT, tz2_str_SDat_MM, tz2_str_SDat_JJ, tz2_str_SOrt, tz2_str_Geschl)
        ' Uses p_int_Vater and p_int_Mutter from Basis, so it must come after
        ' Person_Read_t01_Basis.
        Person_Read_t05_Geschwister()
        Person_Read_Kinder()
        int_Pate = Rollen_Fuellen(Rollen_IDs(5), tp_lng_ID, tp_str_Name, tp_str_GebName, tp_str_Vorname, tp_str_GDat_TT, tp_str_GDat_MM, tp_str_GDat_JJ, tp_str_GOrt, tp_str_SDat_TT, tp_str_SDat_MM, tp_str_SDat_JJ, tp_str_SOrt, tp_str_Geschl)
        int_Zeuge = Rollen_Fuellen(Rollen_IDs(7), tz_lng_ID, tz_str_Name, tz_str_GebName, tz_str_Vorname, tz_str_GDat_TT, tz_str_GDat_MM, tz_str_GDat_JJ, tz_str_GOrt, tz_str_SDat_TT, tz_str_SDat_MM, tz_str_SDat_JJ, tz_str_SOrt, tz_str_Geschl)
        ' Person_Read_Adresse fills the ta_ arrays with every address. Person_Adresse_Zeigen then
        ' shows only the address whose t06_Lfd equals int_Adr_Akt, which is not reset here, so the
        ' shown entry depends on the value left by earlier code.
        Person_Read_Adresse()
        Person_Adresse_Zeigen()
        Person_Read_Beruf()
        Person_Read_Text()
        Person_Read_t13()
        ' In a single-line If the colon keeps both calls under the condition, so the picture tab
        ' and the picture load run only when rb_01_Pic is checked.
        If GalvaTor.rb_01_Pic.Checked Then Tab_Bilder() : Bilder_Load() ' the picture view shown lists this person
        ' Keyed on dbl_ID, not p_int_ID; the two are equal at this point because of the assignment
        ' above.
        Person_Komm_Nr()

        ' The counters are last indexes, so >= 0 means at least one entry; e.g. two addresses give
        ' int_Adr = 1 and the flag 1, none gives -1 and 0.
        int_Merk_Tab_Anschr = If(int_Adr >= 0, 1, 0)
        int_Merk_Tab_Beruf = If(int_Beruf >= 0, 1, 0)
        ' Only the tp and tz groups decide this flag; the tp1, tz1 and tz2 groups filled above do
        ' not affect it.
        int_Merk_Tab_Paten = If(int_Pate >= 0 Or int_Zeuge >= 0, 1, 0)
        ' A stored person has comments: the info buttons that a new person's mask hides come back.
        Change_Info_10(True)

        ' Runs last, after every shared field and array for this person has been filled.
        Cls_09_Mask_Person.Mask_Out_Person()
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_t01_Basis()
        ' t01_Person der Person dbl_ID; dbl_ID bleibt unverändert
        Dim myReader As OleDb.OleDbDataReader
        mySelect.Connection = con
        mySelect.CommandText = "select * from t01_Person where t01_ID = " & dbl_ID.ToString
        myReader = mySelect.ExecuteReader
        ' Read moves to the first row. When there is none, r is Nothing and every field below
        ' falls back to "" or 0. Only the first matching row is used.
        Dim r As OleDb.OleDbDataReader = If(myReader.Read, myReader, Nothing)
        If r IsNot Nothing Then
            ' int_Merk_Tab_Grund is set to 1 only when the row exists; this routine never sets it
            ' to 0.
            p_int_ID = Num(r, "t01_ID")
            int_Merk_Tab_Grund = 1
        End If
        p_str_Name = Txt(r, "t01_Name")
        p_str_GebName = Txt(r, "t01_GebName")
        p_str_NameZ = Txt(r, "t01_NameZ")
        p_str_Vorname = Txt(r, "t01_Vorname")
        p_str_Rufname = Txt(r, "t01_Rufname")
        p_str_SpitzN = Txt(r, "t01_SpitzN")
        p_str_Titel = Txt(r, "t01_Titel")
        p_str_Geschl = Txt(r, "t01_Geschl")
        p_int_Vater = Num(r, "t01_Vater")
        p_int_Mutter = Num(r, "t01_Mutter")
        ' Copies of the parent IDs as loaded. Later changes to p_int_Vater or p_int_Mutter leave
        ' these copies holding the stored values.
        p_int_Vater_Save = p_int_Vater
        p_int_Mutter_Save = p_int_Mutter
        p_str_GDat_TT = Txt(r, "t01_GDat_TT")
        p_str_GDat_MM = Txt(r, "t01_GDat_MM")
        p_str_GDat_JJ = Txt(r, "t01_GDat_JJ")
        p_int_GArt = Num(r, "t01_GDat_Art")
        p_str_GOrt = Txt(r, "t01_GOrt")
        p_str_SDat_TT = Txt(r, "t01_SDat_TT")
        p_str_SDat_MM = Txt(r, "t01_SDat_MM")
        p_str_SDat_JJ = Txt(r, "t01_SDat_JJ")
        p_int_SArt = Num(r, "t01_SDat_Art")
        p_str_SOrt = Txt(r, "t01_SOrt")
        myReader.Close()

        ' Val of an empty part gives 0, so a missing day, month or year becomes 0 in these int_Old
        ' values.
        int_Old1_T = Val(p_str_GDat_TT)
        int_Old1_M = Val(p_str_GDat_MM)
        int_Old1_J = Val(p_str_GDat_JJ)
        int_Old2_T = Val(p_str_SDat_TT)
        int_Old2_M = Val(p_str_SDat_MM)
        int_Old2_J = Val(p_str_SDat_JJ)
        ' Jahr, Monat, Tag als Zahl, z.B. 18500307
        p_str_GDat = Val(p_str_GDat_JJ & p_str_GDat_MM & p_str_GDat_TT)
        p_str_SDat = Val(p_str_SDat_JJ & p_str_SDat_MM & p_str_SDat_TT)
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_Vater()
        ' Thin wrapper; the parent read itself is done by Person_Read_98_Vater.
        Person_Read_98_Vater()
    End Sub
    Public Shared Sub Person_Read_Mutter()
        Person_Read_98_Mutter()
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_t02()
        ' Taufe und Firmung
        Dim myReader As OleDb.OleDbDataReader
        mySelect.Connection = con
        ' Keyed on p_int_ID, which Person_Read_01 has already set to dbl_ID; only the first
        ' matching row is read.
        mySelect.CommandText = "select * from t02_Taufe where t02_ID = " & p_int_ID.ToString
        myReader = mySelect.ExecuteReader
        Dim r As OleDb.OleDbDataReader = If(myReader.Read, myReader, Nothing)
        p_str_Konf = Txt(r, "t02_Konf")
        p_str_TDat_TT = Txt(r, "t02_TDat_TT")
        p_str_TDat_MM = Txt(r, "t02_TDat_MM")
        p_str_TDat_JJ = Txt(r, "t02_TDat_JJ")
        p_int_TDat_Art = Num(r, "t02_TDat_Art")
        p_str_TOrt = Txt(r, "t02_TOrt")
        p_str_TKirche = Txt(r, "t02_Tkirche")
        p_str_TPriester = Txt(r, "t02_TPriester")
        p_str_FDat_TT = Txt(r, "t02_FDat_TT")
        p_str_FDat_MM = Txt(r, "t02_FDat_MM")
        p_str_FDat_JJ = Txt(r, "t02_FDat_JJ")
        p_int_FDat_Art = Num(r, "t02_FDat_Art")
        p_str_FOrt = Txt(r, "t02_FOrt")
        p_str_FKirche = Txt(r, "t02_Fkirche")
        p_str_FPriester = Txt(r, "t02_FPriester")
        p_str_TBemerk = Txt(r, "t02_Bemerk")
        ' The tab flag is 0 when no t02_Taufe row exists. In that case all the baptism and
        ' confirmation fields above are "" or 0.
        int_Merk_Tab_Taufe = If(r Is Nothing, 0, 1)
        myReader.Close()
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_t03()
        ' Beerdigung
        Dim myReader As OleDb.OleDbDataReader
        mySelect.Connection = con
        mySelect.CommandText = "select * from t03_Beerd where t03_ID = " & p_int_ID.ToString
        myReader = mySelect.ExecuteReader
        Dim r As OleDb.OleDbDataReader = If(myReader.Read, myReader, Nothing)
        p_str_BDat_TT = Txt(r, "t03_BDat_TT")
        p_str_BDat_MM = Txt(r, "t03_BDat_MM")
        p_str_BDat_JJ = Txt(r, "t03_BDat_JJ")
        p_int_BDat_Art = Num(r, "t03_BDat_Art")
        p_str_BOrt = Txt(r, "t03_BOrt")
        p_str_BArt = Txt(r, "t03_BArt")
        p_str_BPriester = Txt(r, "t03_BPriester")
        p_str_Friedhof = Txt(r, "t03_Friedhof")
        p_str_Grablage = Txt(r, "t03_Grablage")
        p_str_TodUrsache = Txt(r, "t03_Tod_Ursache")
        p_str_BBemerk = Txt(r, "t03_Bemerk")
        int_Merk_Tab_Beerd = If(r Is Nothing, 0, 1)
        myReader.Close()
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_t04()
        ' Ehepartner; der erste ist der angezeigte
        int_Ehe = Rollen_Fuellen(IDs_Lesen("select t04_Partner2 from t04_Ehe where t04_Partner1 = " & p_int_ID.ToString & " order by t04_ID"), te_lng_ID, te_str_Name, te_str_GebName, te_str_Vorname, te_str_GDat_TT, te_str_GDat_MM, te_str_GDat_JJ, te_str_GOrt, te_str_SDat_TT, te_str_SDat_MM, te_str_SDat_JJ, te_str_SOrt, te_str_Geschl)
        ' p_int_Ehe41 is the first partner's ID, or 0 when there is none; Person_Read_EheDaten
        ' looks up the marriage data with it.
        p_int_Ehe41 = If(int_Ehe >= 0, te_lng_ID(0), 0)
        int_Merk_Tab_Ehe = If(int_Ehe >= 0, 1, 0)
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_EheDaten()
        ' Works in two steps: t04_Ehe gives t04_FK_ID, then t041_EheDaten is read by that key.
        ' mySelect.Connection is not set here, so it must already be con from an earlier read.
        Dim myReader_98_04D As OleDb.OleDbDataReader
        ' This selects the t04_Ehe row linking this person to partner p_int_Ehe41. Its t04_FK_ID
        ' is the key into t041_EheDaten.
        str_Where = " where t04_Partner1 = " & p_int_ID.ToString & " and t04_Partner2 = " & p_int_Ehe41.ToString
        mySelect.CommandText = "select * from t04_Ehe" & str_Where
        ' Reset before the lookup. If no t04_Ehe row matches, the second query is run with t041_ID
        ' = 0.
        dbl_Ehe41 = 0
        ' An exception in this block is caught with no action, and the routine continues to the
        ' second query with whatever dbl_Ehe41 holds at that moment.
        Try
            myReader_98_04D = mySelect.ExecuteReader
            If myReader_98_04D.HasRows = True Then
                While myReader_98_04D.Read
                    ' If several rows match, the last one read wins.
                    dbl_Ehe41 = CDbl(myReader_98_04D.Item("t04_FK_ID"))
                End While
            End If
            myReader_98_04D.Close()
        Catch exc As Exception
        End Try
        ' The marriage update keys on dbl_T41_ID.
        dbl_T41_ID = dbl_Ehe41
        int_Gedcom = 0
        str_Where = " where t041_ID = " & dbl_Ehe41.ToString
        mySelect.CommandText = "select * from t041_EheDaten" & str_Where
        Try
            myReader_98_04D = mySelect.ExecuteReader
            If myReader_98_04D.HasRows = True Then
                While myReader_98_04D.Read
                    ' int_Gedcom stays 0 unless a t041_EheDaten row was found.
                    int_Gedcom = 1
                    ' Unlike Txt, a NULL date column here leaves the existing p_str_EDat field
                    ' untouched rather than writing "", so a value from an earlier read can
                    ' remain.
                    myNull = IsDBNull(myReader_98_04D.Item("t041_Dat1_TT"))
                    If myNull = False Then p_str_EDat1_TT = CStr(myReader_98_04D.Item("t041_Dat1_TT"))
                    myNull = IsDBNull(myReader_98_04D.Item("t041_Dat1_MM"))
                    If myNull = False Then p_str_EDat1_MM = CStr(myReader_98_04D.Item("t041_Dat1_MM"))
                    myNull = IsDBNull(myReader_98_04D.Item("t041_Dat1_JJ"))
                    If myNull = False Then p_str_EDat1_JJ = CStr(myReader_98_04D.Item("t041_Dat1_JJ"))
                    myNull = IsDBNull(myReader_98_04D.Item("t041_Dat2_TT"))
                    If myNull = False Then p_str_EDat2_TT = CStr(myReader_98_04D.Item("t041_Dat2_TT"))
                    myNull = IsDBNull(myReader_98_04D.Item("t041_Dat2_MM"))
                    If myNull = False Then p_str_EDat2_MM = CStr(myReader_98_04D.Item("t041_Dat2_MM"))
                    myNull = IsDBNull(myReader_98_04D.Item("t041_Dat2_JJ"))
                    If myNull = False Then p_str_Edat2_JJ = CStr(myReader_98_04D.Item("t041_Dat2_JJ"))
                    myNull = IsDBNull(myReader_98_04D.Item("t041_Dat3_TT"))
                    If myNull = False Then p_str_EDat3_TT = CStr(myReader_98_04D.Item("t041_Dat3_TT"))
                    myNull = IsDBNull(myReader_98_04D.Item("t041_Dat3_MM"))
                    If myNull = False Then p_str_EDat3_MM = CStr(myReader_98_04D.Item("t041_Dat3_MM"))
                    myNull = IsDBNull(myReader_98_04D.Item("t041_Dat3_JJ"))
                    If myNull = False Then p_str_EDat3_JJ = CStr(myReader_98_04D.Item("t041_Dat3_JJ"))
                    ' The remaining columns go through Num and Txt, so NULL becomes 0 or "". If
                    ' several rows match, the last row read wins for every field.
                    p_int_EDat1_Art = Num(myReader_98_04D, "t041_Dat1_Art")
                    p_int_EDat2_Art = Num(myReader_98_04D, "t041_Dat2_Art")
                    p_int_EDat3_Art = Num(myReader_98_04D, "t041_Dat3_Art")
                    p_str_EOrt1 = Txt(myReader_98_04D, "t041_Ort1")
                    p_str_EBeamter = Txt(myReader_98_04D, "t041_Beamter")
                    p_str_EOrt2 = Txt(myReader_98_04D, "t041_Ort2")
                    p_str_EKirche = Txt(myReader_98_04D, "t041_Kirche")
                    p_str_EPriester = Txt(myReader_98_04D, "t041_Priester")
                    p_str_E_Bemerk = Txt(myReader_98_04D, "t041_Bemerkung")
                End While
            End If
            ' Close is reached only when no exception occurred in this block.
            myReader_98_04D.Close()
        Catch exc As Exception
        End Try
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_t04_Gedcom()
        ' Eine Familie je Ehe (t041): Ged_P1 der Mann, Ged_P2 die Frau, ab Index 1
        Dim lst_Ehe As New List(Of Double)
        ' lst_Ehe, lst_P1 and lst_P2 are parallel lists: the same index always describes the same
        ' marriage.
        Dim lst_P1 As New List(Of Double)
        Dim lst_P2 As New List(Of Double)
        Dim myReader As OleDb.OleDbDataReader
        mySelect.Connection = con
        ' Sorting by t04_FK_ID and then t04_ID makes the lowest-t04_ID row of each marriage the
        ' one that supplies the partners; later rows with the same t04_FK_ID are skipped.
        mySelect.CommandText = "select * from t04_Ehe order by t04_FK_ID, t04_ID"
        myReader = mySelect.ExecuteReader
        While myReader.Read
            If Not lst_Ehe.Contains(Num(myReader, "t04_FK_ID")) Then
                lst_Ehe.Add(Num(myReader, "t04_FK_ID"))
                lst_P1.Add(Num(myReader, "t04_Partner1"))
                lst_P2.Add(Num(myReader, "t04_Partner2"))
            End If
        End While
        myReader.Close()
        ' With three distinct marriages, dbl_Max_T04 is 3 and the Ged_ arrays are dimensioned
        ' 0..3. Slot 0 is never filled, and entries sit at indexes 1..3.
        dbl_Max_T04 = lst_Ehe.Count
        ReDim Ged_Ehe(lst_Ehe.Count)
        ReDim Ged_P1(lst_Ehe.Count)
        ReDim Ged_P2(lst_Ehe.Count)
        For i As Integer = 0 To lst_Ehe.Count - 1
            Ged_Ehe(i + 1) = lst_Ehe(i)
            Ged_P1(i + 1) = lst_P1(i)
            Ged_P2(i + 1) = lst_P2(i)
            ' The gender of t04_Partner1 is read into r_str_Geschl. If it is "F", the pair is
            ' swapped, e.g. Partner1 12 (F) and Partner2 7 give Ged_P1 = 7 and Ged_P2 = 12. Any
            ' other value, including "", keeps the stored order.
            lng_Pers = lst_P1(i)
            Person_Read_Rolle()
            If r_str_Geschl = "F" Then
                Ged_P1(i + 1) = lst_P2(i)
                Ged_P2(i + 1) = lst_P1(i)
            End If
        Next
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_t05_Geschwister()
        ' Kinder von p_int_Vater / p_int_Mutter ohne die Person selbst
        Dim lst_ID As New List(Of Double)
        Dim lst_V As New List(Of Double)
        Dim lst_M As New List(Of Double)
        Dim myReader As OleDb.OleDbDataReader
        ' A parent ID of 0 or less is replaced by -1, so an unknown parent does not match every
        ' person whose parent is also 0. E.g. Vater 0 and Mutter 15 give "t01_Vater = -1 or
        ' t01_Mutter = 15". Half-siblings through either parent are included.
        str_Where = " where (t01_Vater = " & If(p_int_Vater > 0, p_int_Vater, -1).ToString & " or t01_Mutter = " & If(p_int_Mutter > 0, p_int_Mutter, -1).ToString & ") and t01_ID <> " & p_int_ID.ToString
        mySelect.Connection = con
        ' Ordered by t01_ID, so lst_V and lst_M stay index-aligned with the tg_ arrays filled from
        ' lst_ID.
        mySelect.CommandText = "select t01_ID, t01_Vater, t01_Mutter from t01_Person" & str_Where & " order by t01_ID"
        myReader = mySelect.ExecuteReader
        While myReader.Read
            lst_ID.Add(Num(myReader, "t01_ID"))
            lst_V.Add(Num(myReader, "t01_Vater"))
            lst_M.Add(Num(myReader, "t01_Mutter"))
        End While
        myReader.Close()
        int_Ges = Rollen_Fuellen(lst_ID, tg_lng_ID, tg_str_Name, tg_str_GebName, tg_str_Vorname, tg_str_GDat_TT, tg_str_GDat_MM, tg_str_GDat_JJ, tg_str_GOrt, tg_str_SDat_TT, tg_str_SDat_MM, tg_str_SDat_JJ, tg_str_SOrt, tg_str_Geschl)
        ' These arrays have exactly one element per sibling, while Rollen_Fuellen's arrays have
        ' one extra slot; the same index refers to the same sibling in both.
        tg_lng_IDV = lst_V.ToArray
        tg_lng_IDM = lst_M.ToArray
    End Sub
    '**************************************************************************************************
    Private Shared Sub Person_Read_Kinder()
        ' Finds every person who names this ID as father or as mother, so children of any partner
        ' are included.
        str_Where = " where t01_Vater = " & p_int_ID.ToString & " or t01_Mutter = " & p_int_ID.ToString
        int_Kind = Rollen_Fuellen(IDs_Lesen("select t01_ID from t01_Person" & str_Where & " order by t01_ID"), tk_lng_ID, tk_str_Name, tk_str_GebName, tk_str_Vorname, tk_str_GDat_TT, tk_str_GDat_MM, tk_str_GDat_JJ, tk_str_GOrt, tk_str_SDat_TT, tk_str_SDat_MM, tk_str_SDat_JJ, tk_str_SOrt, tk_str_Geschl)
    End Sub
    '**************************************************************************************************
    ' IDs of the t05_Rolle rows of the person with the given role type.
    Private Shared Function Rollen_IDs(int_Typ As Integer) As List(Of Double)
        ' The values returned come from the t05_FK_Rolle column, and Rollen_Fuellen treats them as
        ' person IDs, ordered by t05_ID.
        Return IDs_Lesen("select t05_FK_Rolle from t05_Rolle where t05_FK_t01 = " & p_int_ID.ToString & " and t05_Typ = " & int_Typ.ToString & " order by t05_ID")
    End Function
    Private Shared Function IDs_Lesen(str_Sql As String) As List(Of Double)
        ' Only the first column is read. NULL values are skipped, so the list can be shorter than
        ' the number of rows.
        Dim lst_ID As New List(Of Double)
        Dim myReader As OleDb.OleDbDataReader
        mySelect.Connection = con
        mySelect.CommandText = str_Sql
        myReader = mySelect.ExecuteReader
        While myReader.Read
            myNull = IsDBNull(myReader.Item(0))
            If myNull = False Then lst_ID.Add(Val(myReader.Item(0)))
        End While
        myReader.Close()
        Return lst_ID
    End Function
    ' Reads each person of lst_ID through Person_Read_Rolle into one group of relative arrays and
    ' returns the last index, -1 for none.
    Private Shared Function Rollen_Fuellen(lst_ID As List(Of Double), ByRef a_ID As Double(), ByRef a_Name As String(), ByRef a_GebName As String(), ByRef a_Vorname As String(), ByRef a_GDat_TT As String(), ByRef a_GDat_MM As String(), ByRef a_GDat_JJ As String(), ByRef a_GOrt As String(), ByRef a_SDat_TT As String(), ByRef a_SDat_MM As String(), ByRef a_SDat_JJ As String(), ByRef a_SOrt As String(), ByRef a_Geschl As String()) As Integer
        ' The arrays are dimensioned 0..n, one more than needed. E.g. three IDs fill indexes 0..2,
        ' leave slot 3 empty and return 2, while an empty list gives one-slot arrays and returns
        ' -1.
        Dim n As Integer = lst_ID.Count
        ReDim a_ID(n) : ReDim a_Name(n) : ReDim a_GebName(n) : ReDim a_Vorname(n)
        ReDim a_GDat_TT(n) : ReDim a_GDat_MM(n) : ReDim a_GDat_JJ(n) : ReDim a_GOrt(n)
        ReDim a_SDat_TT(n) : ReDim a_SDat_MM(n) : ReDim a_SDat_JJ(n) : ReDim a_SOrt(n) : ReDim a_Geschl(n)
        For i As Integer = 0 To n - 1
            ' lng_Pers and the r_str_ fields are shared. The r_str_ values are copied right after
            ' each call, before the next pass calls Person_Read_Rolle again and overwrites them.
            lng_Pers = lst_ID(i)
            Person_Read_Rolle()
            ' The ID is taken from the list, not from the read, so it is stored even if no data
            ' was found for it.
            a_ID(i) = lst_ID(i)
            a_Name(i) = r_str_Name
            a_GebName(i) = r_str_GebName
            a_Vorname(i) = r_str_Vorname
            a_GDat_TT(i) = r_str_GDat_TT
            a_GDat_MM(i) = r_str_GDat_MM
            a_GDat_JJ(i) = r_str_GDat_JJ
            a_GOrt(i) = r_str_GOrt
            a_SDat_TT(i) = r_str_SDat_TT
            a_SDat_MM(i) = r_str_SDat_MM
            a_SDat_JJ(i) = r_str_SDat_JJ
            a_SOrt(i) = r_str_SOrt
            a_Geschl(i) = r_str_Geschl
        Next
        Return n - 1
    End Function
    '**************************************************************************************************
    Private Shared Sub Person_Read_Adresse()
        Dim myReader As OleDb.OleDbDataReader
        Dim lst As New List(Of Double)
        mySelect.Connection = con
        ' Record count minus 1 gives the last index, -1 for none. The arrays get int_Adr + 2 slots
        ' (0..int_Adr+1).
        int_Adr = GetNumberOfRecordsTyp(con, "t06_Adr", " where t06_FK_t01 = " & p_int_ID.ToString) - 1
        ReDim ta_lng_ID(int_Adr + 1) : ReDim ta_int_LFD(int_Adr + 1) : ReDim ta_dt_DatVon(int_Adr + 1) : ReDim ta_dt_DatBis(int_Adr + 1)
        ReDim ta_str_PLZ(int_Adr + 1) : ReDim ta_str_Ort(int_Adr + 1) : ReDim ta_str_Land(int_Adr + 1) : ReDim ta_str_Strasse(int_Adr + 1)
        ReDim ta_str_Tel1(int_Adr + 1) : ReDim ta_str_Tel2(int_Adr + 1) : ReDim ta_str_Fax(int_Adr + 1) : ReDim ta_str_Mail(int_Adr + 1) : ReDim ta_str_www(int_Adr + 1)
        mySelect.CommandText = "select * from t06_Adr where t06_FK_t01 = " & p_int_ID.ToString & " order by t06_Lfd"
        myReader = mySelect.ExecuteReader
        Dim i As Integer = 0
        ' Stops at whichever comes first, the end of the reader or the counted number of rows.
        ' This keeps i within the arrays even if more rows match than were counted.
        While myReader.Read And i <= int_Adr
            ta_lng_ID(i) = Num(myReader, "t06_ID")
            ta_int_LFD(i) = Num(myReader, "t06_Lfd")
            ta_dt_DatVon(i) = Txt(myReader, "t06_Dat_von")
            ta_dt_DatBis(i) = Txt(myReader, "t06_Dat_bis")
            ta_str_PLZ(i) = Txt(myReader, "t06_ZIP")
            ta_str_Ort(i) = Txt(myReader, "t06_Ort")
            ta_str_Land(i) = Txt(myReader, "t06_Land")
            ta_str_Strasse(i) = Txt(myReader, "t06_Strasse")
            ta_str_Tel1(i) = Txt(myReader, "t06_Telefon1")
            ta_str_Tel2(i) = Txt(myReader, "t06_Telefon2")
            ta_str_Fax(i) = Txt(myReader, "t06_Telefax")
            ta_str_Mail(i) = Txt(myReader, "t06_Mail")
            ta_str_www(i) = Txt(myReader, "t06_Homepage")
            i += 1
        End While
        myReader.Close()
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_Beruf()
        Dim myReader As OleDb.OleDbDataReader
        mySelect.Connection = con
        ' Same pattern as the addresses: the last index comes from the record count, and the
        ' arrays get one spare slot.
        int_Beruf = GetNumberOfRecordsTyp(con, "t07_Beruf", " where t07_FK_t01 = " & p_int_ID.ToString) - 1
        ReDim tb_lng_ID(int_Beruf + 1) : ReDim tb_int_LFD(int_Beruf + 1) : ReDim tb_dt_DatVon(int_Beruf + 1) : ReDim tb_dt_DatBis(int_Beruf + 1) : ReDim tb_str_Beruf(int_Beruf + 1)
        mySelect.CommandText = "select * from t07_Beruf where t07_FK_t01 = " & p_int_ID.ToString & " order by t07_Lfd"
        myReader = mySelect.ExecuteReader
        Dim i As Integer = 0
        While myReader.Read And i <= int_Beruf
            tb_lng_ID(i) = Num(myReader, "t07_ID")
            tb_int_LFD(i) = Num(myReader, "t07_Lfd")
            tb_dt_DatVon(i) = Txt(myReader, "t07_Dat_von")
            tb_dt_DatBis(i) = Txt(myReader, "t07_Dat_bis")
            ' The stored value is an occupation ID; it is turned into its name through the tables
            ' loaded in tab_Beruf_ID and tab_Beruf_Bez.
            tb_str_Beruf(i) = Beruf_Bez(Num(myReader, "t07_Beruf_t77"))
            i += 1
        End While
        myReader.Close()
    End Sub
    ' Name of an occupation from a06_Beruf (tab_Beruf_ID / tab_Beruf_Bez).
    Private Shared Function Beruf_Bez(dbl_Beruf As Double) As String
        ' Linear scan over the first dbl_Beruf_Max entries. An ID that is not found, such as 0
        ' from a missing row, gives "".
        For lauf As Integer = 0 To dbl_Beruf_Max - 1
            If tab_Beruf_ID(lauf) = dbl_Beruf Then Return tab_Beruf_Bez(lauf)
        Next
        Return ""
    End Function
    '**************************************************************************************************
    Private Shared Sub Person_Read_Text()
        Dim myReader As OleDb.OleDbDataReader
        mySelect.Connection = con
        ' The text row shares the person's ID as its key, so there is at most one memo per person.
        mySelect.CommandText = "select * from t12_Text where t12_ID = " & p_int_ID.ToString
        myReader = mySelect.ExecuteReader
        Dim r As OleDb.OleDbDataReader = If(myReader.Read, myReader, Nothing)
        p_str_Memo = Txt(r, "t12_Text")
        int_Merk_Tab_Text = If(r Is Nothing, 0, 1)
        myReader.Close()
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_t13()
        ' Quellen je Ereignis: Index = t13_Typ
        Dim myReader As OleDb.OleDbDataReader
        Dim k As Integer
        ' All 13 slots are cleared first so sources of a previously shown person do not remain for
        ' event types this person lacks.
        For k = 0 To 12
            p_str_Quelle(k) = ""
            t13_Tab_ID(k) = 0
            int_Event_OK(k) = 0
        Next
        mySelect.Connection = con
        mySelect.CommandText = "select * from t13_Quelle where t13_ID_t01 = " & p_int_ID.ToString
        myReader = mySelect.ExecuteReader
        While myReader.Read
            ' The event type selects the slot. Types outside 0..12 are ignored, and a second row
            ' with the same type overwrites the first.
            k = Num(myReader, "t13_Typ")
            If k >= 0 And k <= 12 Then
                p_str_Quelle(k) = Txt(myReader, "t13_Quelle")
                t13_Tab_ID(k) = Num(myReader, "t13_ID")
                int_Event_OK(k) = 1
            End If
        End While
        myReader.Close()
        ' Slots 1..11 are copied to the named source fields; slots 0 and 12 are kept only in
        ' p_str_Quelle, t13_Tab_ID and int_Event_OK.
        p_str_GUrk = p_str_Quelle(1)
        p_str_GUrk2 = p_str_Quelle(2)
        p_str_SUrk = p_str_Quelle(3)
        p_str_SUrk2 = p_str_Quelle(4)
        p_str_TUrk = p_str_Quelle(5)
        p_str_FUrk = p_str_Quelle(6)
        p_str_BUrk1 = p_str_Quelle(7)
        p_str_BUrk2 = p_str_Quelle(8)
        p_str_EUrk1 = p_str_Quelle(9)
        p_str_EUrk2 = p_str_Quelle(10)
        p_str_EUrk3 = p_str_Quelle(11)
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Komm_Nr()
        ' Kommentar-Merker t10_Komm01 .. t10_Komm65 der Person dbl_ID; die Spalte ist der Code des Info-Buttons
        Dim str_K(65) As String
        Dim myReader As OleDb.OleDbDataReader
        mySelect.Connection = con
        mySelect.CommandText = "select * from t10_KommNr where t10_ID = " & dbl_ID.ToString
        myReader = mySelect.ExecuteReader
        Dim r As OleDb.OleDbDataReader = If(myReader.Read, myReader, Nothing)
        For i As Integer = 1 To 65
            ' The "00" format builds the column name, e.g. i = 7 gives "t10_Komm07". With no row,
            ' Txt returns "" without touching the columns.
            str_K(i) = Txt(r, "t10_Komm" & i.ToString("00"))
            ' Any value other than "1", including "" for a missing row, becomes "0", so every flag
            ' is exactly "0" or "1".
            If str_K(i) <> "1" Then str_K(i) = "0"
        Next
        myReader.Close()
        ' The copies follow numbered blocks: 1..15 go to the name, birth and death flags, 21..26
        ' to the T fields, 31..35 to F, 41..49 to B and 51..63 to E.
        p_str_Komm_Name = str_K(1)
        p_str_Komm_GebName = str_K(2)
        p_str_Komm_NameZ = str_K(3)
        p_str_Komm_Vorname = str_K(4)
        p_str_Komm_Rufname = str_K(5)
        p_str_Komm_SpitzN = str_K(6)
        p_str_Komm_Titel = str_K(7)
        p_str_Komm_GDat = str_K(8)
        p_str_Komm_GOrt = str_K(9)
        p_str_Komm_Geb1 = str_K(10)
        p_str_Komm_Geb2 = str_K(11)
        p_str_Komm_SDat = str_K(12)
        p_str_Komm_SOrt = str_K(13)
        p_str_Komm_Sterb1 = str_K(14)
        p_str_Komm_Sterb2 = str_K(15)
        p_str_Komm_TDat = str_K(21)
        p_str_Komm_TOrt = str_K(22)
        p_str_Komm_TKirch = str_K(23)
        p_str_Komm_TKonf = str_K(24)
        p_str_Komm_TPriester = str_K(25)
        p_str_Komm_TUrk = str_K(26)
        p_str_Komm_FDat = str_K(31)
        p_str_Komm_FOrt = str_K(32)
        p_str_Komm_FKirche = str_K(33)
        p_str_Komm_FPriester = str_K(34)
        p_str_Komm_FUrk = str_K(35)
        p_str_Komm_BDat = str_K(41)
        p_str_Komm_BOrt = str_K(42)
        p_str_Komm_BArt = str_K(43)
        p_str_Komm_BPriester = str_K(44)
        p_str_Komm_Friedhof = str_K(45)
        p_str_Komm_Grablage = str_K(46)
        p_str_Komm_TodUrsache = str_K(47)
        p_str_Komm_BUrk1 = str_K(48)
        p_str_Komm_BUrk2 = str_K(49)
        p_str_Komm_EDat1 = str_K(51)
        p_str_Komm_EOrt1 = str_K(52)
        p_str_Komm_EBeamt = str_K(53)
        p_str_Komm_EUrk1 = str_K(54)
        p_str_Komm_ETZ1 = str_K(55)
        p_str_Komm_EDat2 = str_K(56)
        p_str_Komm_EOrt2 = str_K(57)
        p_str_Komm_EKirche = str_K(58)
        p_str_Komm_EPriester = str_K(59)
        p_str_Komm_EUrk2 = str_K(60)
        p_str_Komm_ETZ2 = str_K(61)
        p_str_Komm_EDat3 = str_K(62)
        p_str_Komm_EUrk3 = str_K(63)
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Adresse_Zeigen()
        ' Die Adresse mit t06_Lfd = int_Adr_Akt in die Felder von Tab 14
        Dim myReader As OleDb.OleDbDataReader
        mySelect.Connection = con
        ' Selects by t06_Lfd, not by array index. If no row has that Lfd, every field below
        ' becomes "".
        mySelect.CommandText = "select * from t06_Adr where t06_FK_t01 = " & p_int_ID.ToString & " and t06_Lfd = " & int_Adr_Akt.ToString
        myReader = mySelect.ExecuteReader
        Dim r As OleDb.OleDbDataReader = If(myReader.Read, myReader, Nothing)
        ' Records the requested Lfd even when no row matched.
        p_int_Adr_Lfd = int_Adr_Akt
        p_str_Adr_Land = Txt(r, "t06_Land")
        p_str_Adr_ZIP = Txt(r, "t06_ZIP")
        p_str_Adr_Ort = Txt(r, "t06_Ort")
        p_str_Adr_Strasse = Txt(r, "t06_Strasse")
        p_str_Adr_DatV = Txt(r, "t06_Dat_von")
        p_str_Adr_DatB = Txt(r, "t06_Dat_bis")
        p_str_Adr_Tel1 = Txt(r, "t06_Telefon1")
        p_str_Adr_Tel2 = Txt(r, "t06_Telefon2")
        p_str_Adr_Fax = Txt(r, "t06_Telefax")
        p_str_Adr_Mail = Txt(r, "t06_Mail")
        p_str_Adr_www = Txt(r, "t06_Homepage")
        myReader.Close()
        ' E.g. "01.05.1900" gives "01", "05" and "1900"; text in any other shape leaves all three
        ' date boxes empty.
        p_str_Adr_DatV_TT = DatTeil(p_str_Adr_DatV, 0)
        p_str_Adr_DatV_MM = DatTeil(p_str_Adr_DatV, 1)
        p_str_Adr_DatV_JJ = DatTeil(p_str_Adr_DatV, 2)
        p_str_Adr_DatB_TT = DatTeil(p_str_Adr_DatB, 0)
        p_str_Adr_DatB_MM = DatTeil(p_str_Adr_DatB, 1)
        p_str_Adr_DatB_JJ = DatTeil(p_str_Adr_DatB, 2)
        ' Writes straight into the tab 14 text boxes, replacing whatever they showed.
        With GalvaTor
            .tx_14_Land.Text = p_str_Adr_Land
            .tx_14_PLZ.Text = p_str_Adr_ZIP
            .tx_14_Ort.Text = p_str_Adr_Ort
            .tx_14_Strasse.Text = p_str_Adr_Strasse
            .tx_14_Dat1_TT.Text = p_str_Adr_DatV_TT
            .tx_14_Dat1_MM.Text = p_str_Adr_DatV_MM
            .tx_14_Dat1_JJ.Text = p_str_Adr_DatV_JJ
            .tx_14_Dat2_TT.Text = p_str_Adr_DatB_TT
            .tx_14_Dat2_MM.Text = p_str_Adr_DatB_MM
            .tx_14_Dat2_JJ.Text = p_str_Adr_DatB_JJ
            .tx_14_Tel1.Text = p_str_Adr_Tel1
            .tx_14_Tel2.Text = p_str_Adr_Tel2
            .tx_14_Fax.Text = p_str_Adr_Fax
            .tx_14_Mail.Text = p_str_Adr_Mail
            .tx_14_www.Text = p_str_Adr_www
        End With
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Beruf_Zeigen()
        ' Der Beruf mit t07_Lfd = int_Adr_Akt in die Felder von Tab 15
        Dim myReader As OleDb.OleDbDataReader
        mySelect.Connection = con
        ' Uses int_Adr_Akt as its t07_Lfd, the same variable the address view uses.
        mySelect.CommandText = "select * from t07_Beruf where t07_FK_t01 = " & p_int_ID.ToString & " and t07_Lfd = " & int_Adr_Akt.ToString
        myReader = mySelect.ExecuteReader
        Dim r As OleDb.OleDbDataReader = If(myReader.Read, myReader, Nothing)
        p_int_Ber_Lfd = int_Adr_Akt
        ' With no row, Num gives 0, and Beruf_Bez returns "" unless the table holds an occupation
        ' with ID 0.
        p_str_Beruf = Beruf_Bez(Num(r, "t07_Beruf_t77"))
        p_str_Ber_DatV = Txt(r, "t07_Dat_von")
        p_str_Ber_DatB = Txt(r, "t07_Dat_bis")
        myReader.Close()
        p_str_Ber_DatV_TT = DatTeil(p_str_Ber_DatV, 0)
        p_str_Ber_DatV_MM = DatTeil(p_str_Ber_DatV, 1)
        p_str_Ber_DatV_JJ = DatTeil(p_str_Ber_DatV, 2)
        p_str_Ber_DatB_TT = DatTeil(p_str_Ber_DatB, 0)
        p_str_Ber_DatB_MM = DatTeil(p_str_Ber_DatB, 1)
        p_str_Ber_DatB_JJ = DatTeil(p_str_Ber_DatB, 2)
        With GalvaTor
            .tx_15_Beruf.Text = p_str_Beruf
            .tx_15_Dat1_TT.Text = p_str_Ber_DatV_TT
            .tx_15_Dat1_MM.Text = p_str_Ber_DatV_MM
            .tx_15_Dat1_JJ.Text = p_str_Ber_DatV_JJ
            .tx_15_Dat2_TT.Text = p_str_Ber_DatB_TT
            .tx_15_Dat2_MM.Text = p_str_Ber_DatB_MM
            .tx_15_Dat2_JJ.Text = p_str_Ber_DatB_JJ
        End With
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_T88()
        ' Historie der Person dbl_ID
        Dim myReader As OleDb.OleDbDataReader
        ' The grid is cleared first so repeated calls do not stack up rows.
        GalvaTor_His.dgv_His.Rows.Clear()
        mySelect.Connection = con
        mySelect.CommandText = "select * from t88_Historie where t88_FK_t01 = " & dbl_ID.ToString & " order by t88_ID"
        myReader = mySelect.ExecuteReader
        While myReader.Read
            Dim int_Tab As Integer = Num(myReader, "t88_Tab")
            Dim int_Feld As Integer = Num(myReader, "t88_Feld")
            a_str_t88_Tabbez = ""
            a_str_t88_Feldbez = ""
            ' str_Tab_Text covers tab codes 0..7 and str_Feld_Text field codes 0..25 per tab;
            ' codes outside these ranges leave the descriptions blank.
            If int_Tab >= 0 And int_Tab <= 7 Then a_str_t88_Tabbez = str_Tab_Text(int_Tab)
            If int_Tab >= 0 And int_Tab <= 7 And int_Feld >= 0 And int_Feld <= 25 Then a_str_t88_Feldbez = str_Feld_Text(int_Tab, int_Feld)
            a_str_t88_Datum = Txt(myReader, "t88_Datum")
            ' For text such as "07.03.1850 14:22:05", Left(…,10) gives the date "07.03.1850" and
            ' Mid(…,12) gives the time "14:22:05"; character 11 is skipped.
            a_str_t88_Zeit = Mid(a_str_t88_Datum, 12)
            a_str_t88_Text = Txt(myReader, "t88_Text")
            GalvaTor_His.dgv_His.Rows.Add(a_str_t88_Tabbez, a_str_t88_Feldbez, Left(a_str_t88_Datum, 10), a_str_t88_Zeit, a_str_t88_Text)
        End While
        myReader.Close()
    End Sub
    '**************************************************************************************************
    Public Shared Sub Person_Read_T99()
        ' Aufgaben: lng_HID > 0 nur die der Person, sonst alle
        Dim myReader As OleDb.OleDbDataReader
        GalvaTor_ToDo.dgv_401.Rows.Clear()
        mySelect.Connection = con
        mySelect.CommandText = "select * from t99_Aufgabe"
        ' The filter replaces the whole command; lng_HID of 0 or less keeps the unfiltered select.
        If lng_HID > 0 Then mySelect.CommandText = "select * from t99_Aufgabe where t99_FK_t01 = " & lng_HID.ToString
        ' The sort clause is appended to whichever command was chosen above.
        mySelect.CommandText &= " order by t99_FK_t01, t99_Lfd"
        myReader = mySelect.ExecuteReader
        While myReader.Read
            a_dbl_t99 = Num(myReader, "t99_FK_t01")
            a_int_Lfd = Num(myReader, "t99_Lfd")
            a_str_Name = Txt(myReader, "t99_Name")
            a_str_GebName = Txt(myReader, "t99_GebName")
            a_str_Vorname = Txt(myReader, "t99_Vorname")
            a_str_GDat = Txt(myReader, "t99_GDat")
            ' Defaults to the text for tab 0, which stays in place when t99_TabIndex is outside
            ' 0..7.
            a_str_TI = str_Tab_Text(0)
            Dim int_TI As Integer = Num(myReader, "t99_TabIndex")
            If int_TI >= 0 And int_TI <= 7 Then a_str_TI = str_Tab_Text(int_TI)
            a_str_Aktion = Txt(myReader, "t99_Aktion")
            ' "###0" prints the person ID without decimals, e.g. 42.0 as "42"; the eighth column
            ' always receives the text "OK".
            GalvaTor_ToDo.dgv_401.Rows.Add(New Object() {a_dbl_t99.ToString("###0"), a_int_Lfd, a_str_Name, a_str_GebName, a_str_Vorname, a_str_GDat, a_str_Aktion, "OK", a_str_TI})
        End While
        myReader.Close()
    End Sub
    '**************************************************************************************************
End Class
