''' <summary>
''' Test helper: each test gets its own folder, GalvaTor.ini and database, made by the program's
''' own code (the steps of Cls_02_DB_Neu.DB_Create after its InputBox) and opened as the start
''' opens it. No dialog may open in a test.
''' </summary>
Public Module TestDb

    ''' <summary>The default instance of the main window, which the program's code uses.</summary>
    Public ReadOnly Property Haupt As Global.GalvaTor.GalvaTor
        Get
            Return Global.GalvaTor.My.MyProject.Forms.GalvaTor
        End Get
    End Property

    ''' <param name="str_Dir">the folder of an earlier NeueDB, to add a second database beside it</param>
    Public Function NeueDB(Optional str_Name As String = "TestDB", Optional str_Dir As String = Nothing) As String
        If str_Dir Is Nothing Then str_Dir = Path.Combine(Path.GetTempPath(), "GalvaTorTest", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(str_Dir)
        Directory.SetCurrentDirectory(str_Dir)
        Dim str_Ini As String = "[NM01]=" & str_Dir & vbLf & "[NM02]=" & str_Name & vbLf & "[N200]=" & vbLf
        Dim n As Integer = 1
        For Each d As String In Directory.GetDirectories(str_Dir).Select(AddressOf Path.GetFileName).Concat({str_Name}).Distinct()
            str_Ini &= "[N2" & n.ToString("00") & "]=" & d & vbLf
            n += 1
        Next
        File.WriteAllText("GalvaTor.ini", str_Ini)
        If con.State = ConnectionState.Open Then con.Close()
        str_DBPfad1 = str_Dir
        str_DBName = str_Name
        str_Directory = str_DBPfad1 + "\" + str_DBName
        str_PicDirectory = str_Directory + "\" + "Pic"
        str_DBPfad3 = str_DBPfad1 + "\" + str_DBName + "\" + str_DBName + ".accdb"
        My.Computer.FileSystem.CreateDirectory(str_Directory)
        My.Computer.FileSystem.CreateDirectory(str_PicDirectory)
        CreateObject("ADOX.Catalog").Create("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" + str_DBPfad3)
        con.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" + str_DBPfad3 + ";"
        mySelect.Connection = con
        con.Open()
        Tab_Neu_a00() : Tab_Neu_a01() : Tab_Neu_a02() : Tab_Neu_a03() : Tab_Neu_a04()
        Tab_Neu_a061() : Tab_Neu_a06() : Tab_Neu_a07() : Tab_Neu_a08() : Tab_Neu_a09()
        Tab_Neu_t01() : Tab_Neu_t02() : Tab_Neu_t03() : Tab_Neu_t04() : Tab_Neu_t041()
        Tab_Neu_t05() : Tab_Neu_t06() : Tab_Neu_t07() : Tab_Neu_t08() : Tab_Neu_t09()
        Tab_Neu_t10() : Tab_Neu_t11() : Tab_Neu_t12() : Tab_Neu_t13() : Tab_Neu_t21()
        Tab_Neu_t31() : Tab_Basis_t31() : Tab_Neu_t32() : Tab_Neu_t33()
        Tab_Neu_t88() : Tab_Neu_t91() : Tab_Neu_t92() : Tab_Neu_t99()
        con.Close()
        ' The start: the first time the main window is shown (GalvaTor_Load), later its steps.
        If Haupt.Visible Then
            Load_INI()
            Open_DB()
            Open_Para()
            Grundwerte()
            ' what a fresh start has: no date kinds chosen, an empty mask on the first tab, so the
            ' save check of the paging finds nothing that an earlier test left
            int_GDat_Art = 0 : int_SDat_Art = 0 : int_TDat_Art = 0 : int_FDat_Art = 0
            int_EDat1_Art = 0 : int_EDat2_Art = 0 : int_EDat3_Art = 0 : int_BDat_Art = 0
            dbl_ID = 0
            Global.GalvaTor.Cls_02_DB_Person_Read.Person_Read_01()
            Haupt.tb1.SelectTab(0)
            Global.GalvaTor.Cls_20_Blaettern.Blaettern_First()
        Else
            Haupt.Show()
        End If
        Return str_Dir
    End Function

    ''' <summary>Calls a (private) event handler of a form, as its control would.</summary>
    Public Sub Handler(o As Object, str_Sub As String, ParamArray args() As Object)
        o.GetType().GetMethod(str_Sub, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(o, args)
    End Sub

    ''' <summary>A click on a grid row, as the user makes it: current cell, then the grid's CellClick event.</summary>
    Public Sub Zeile_Klicken(dgv As DataGridView, zeile As Integer, Optional spalte As Integer = 1)
        dgv.CurrentCell = dgv.Rows(zeile).Cells(spalte)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dgv, {New DataGridViewCellEventArgs(spalte, zeile)})
    End Sub

    ''' <summary>
    ''' Runs a step; a modal window that opens meanwhile (a message, its text kept) is closed, so a
    ''' fault fails the test instead of hanging it, or answered antwort (e.g. DialogResult.Yes
    ''' for Ja). Returns the messages.
    ''' </summary>
    Public Function Dialoge(schritt As Action, Optional antwort As DialogResult = DialogResult.None) As List(Of String)
        Dim gesehen As New List(Of String)
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not f.Modal Then Continue For
                                   gesehen.Add(f.Text & ": " & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)))
                                   If antwort <> DialogResult.None Then f.DialogResult = antwort Else f.Close()
                               Next
                           End Sub
        t.Start()
        Try
            schritt()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return gesehen
    End Function

    ''' <summary>Runs SQL on the open database, the values bound as parameters.</summary>
    Public Sub Sql(str_Sql As String, ParamArray werte() As Object)
        mySelect.Connection = con
        mySelect.CommandText = str_Sql
        mySelect.Parameters.Clear()
        For Each w As Object In werte
            mySelect.Parameters.AddWithValue("?", w)
        Next
        mySelect.ExecuteNonQuery()
        mySelect.Parameters.Clear()
    End Sub

    ''' <summary>The first column of the first row, Nothing for none.</summary>
    Public Function Wert(str_Sql As String) As Object
        mySelect.Connection = con
        mySelect.CommandText = str_Sql
        mySelect.Parameters.Clear()
        Dim o As Object = mySelect.ExecuteScalar()
        Return If(IsDBNull(o), Nothing, o)
    End Function

    ''' <summary>A person row as the program stores it (t01_Person, ID lookup list refreshed).</summary>
    Public Sub Person(id As Integer, name As String, vorname As String, geschl As String, Optional vater As Integer = 0, Optional mutter As Integer = 0, Optional tt As String = "", Optional mm As String = "", Optional jj As String = "", Optional gort As String = "")
        Sql("insert into t01_Person (t01_ID, t01_Name, t01_GebName, t01_NameZ, t01_Vorname, t01_Rufname, t01_SpitzN, t01_Titel, t01_Geschl, t01_Vater, t01_Mutter, t01_GDat_TT, t01_GDat_MM, t01_GDat_JJ, t01_GDat, t01_GDat_Sort, t01_GDat_Art, t01_GOrt, t01_SDat_TT, t01_SDat_MM, t01_SDat_JJ, t01_SDat, t01_SDat_Sort, t01_SDat_Art, t01_SOrt) values (?, ?, ?, '', ?, '', '', '', ?, ?, ?, ?, ?, ?, ?, ?, 0, ?, '', '', '', '..', '', 0, '')",
            id, name, name, vorname, geschl, vater, mutter, tt, mm, jj, tt & "." & mm & "." & jj, jj & mm & tt, gort)
        ID_Tab_Fuell()
    End Sub

End Module
