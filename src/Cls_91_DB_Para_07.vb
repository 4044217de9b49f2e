' Maintains the a07_Namen table of distinct name strings, each with usage counts per person field,
' and shows it in the GalvaTor_Para grid. Para_Namen_Aufbau rebuilds the whole table. It empties
' the table, reads t01_Name, t01_GebName, t01_NameZ and t01_RufName for every person, and passes
' each non-empty trimmed value to Para_Namen_Tabelle. That method collects distinct strings in
' str_Name and their counts in int_Anz_Name. Para_Namen_Aufbau_Insert then writes one row per
' string and reloads the grid. The single-entry methods use dbl_x to pass the selected ID from
' Para_Namen_Update to Para_Namen_Update2.
Imports System.Data.OleDb.OleDbDataReader
Imports System.ComponentModel
Imports System.Windows.Forms.DataGridViewColumnSortMode


Public Class Cls_91_DB_Para_07

#Region "Name a07"


    Public Shared Sub Para_Namen_Load()

        ' The row count comes from the table, not from the arrays, so str_Para_Nam1_Text and
        ' int_Anz_Name must hold at least that many entries from index 1.
        int_AnzNam1 = GetNumberOfRecords(con, "a07_Namen")

        With GalvaTor_Para
            .dgv_Name.Rows.Clear()
            For int_i = 1 To int_AnzNam1
                .dgv_Name.Rows.Add(int_i.ToString("0000"),
                    str_Para_Nam1_Text(int_i),
                    int_Anz_Name(int_i, 0),
                    int_Anz_Name(int_i, 1),
                    int_Anz_Name(int_i, 2),
                    int_Anz_Name(int_i, 3))
            Next int_i
            ' The grid is sorted by the name text column, so its order can differ from the
            ' numbered order.
            .dgv_Name.Sort(.dgv_Name.Columns(1), ListSortDirection.Ascending)
        End With

    End Sub

    Public Shared Sub Para_Namen_Neu()

        With GalvaTor_Para
            ' The count is raised before anything is saved. Para_Namen_Load later resets it from
            ' the table's record count.
            int_AnzNam1 += 1
            .tx_201_Z1.Text = ""
        End With

    End Sub

    Public Shared Sub Para_Namen_Insert()

        Dim int_x As Integer = 0

        DB_Tab_High("a07_ID", "a07_Namen")
        dbl_Max_ID += 1

        str_DBD_a07 = " values (?, ?, ?, ?, ?, ?)"

        str_Tab = str_DBS_a07 & str_DBD_a07

        mySelect.CommandText = "insert into a07_Namen " & str_Tab
        mySelect.Parameters.Clear()
        ' A new row starts with all four counts at 0, passed as text. The values bind by position
        ' in the column order of str_DBS_a07.
        mySelect.Parameters.AddWithValue("@p1", dbl_Max_ID.ToString)
        mySelect.Parameters.AddWithValue("@p2", GalvaTor_Para.tx_201_Z1.Text)
        mySelect.Parameters.AddWithValue("@p3", int_x.ToString)
        mySelect.Parameters.AddWithValue("@p4", int_x.ToString)
        mySelect.Parameters.AddWithValue("@p5", int_x.ToString)
        mySelect.Parameters.AddWithValue("@p6", int_x.ToString)
        Try
            DB_Execute()
        Finally
            mySelect.Parameters.Clear()
        End Try

        Tab_Namen()
        Para_Namen_Load()

    End Sub

    Public Shared Sub Para_Namen_Update()

        With GalvaTor_Para
            .tx_201_Z1.Text = .dgv_Name.CurrentRow.Cells(1).Value
            ' This searches indexes 0 through int_AnzNam1 for the grid text. If nothing matches,
            ' dbl_x keeps its previous value, and Para_Namen_Update2 would then use it.
            For int_i = 0 To int_AnzNam1
                If .tx_201_Z1.Text = str_Para_Nam1_Text(int_i) Then
                    dbl_x = int_Para_Nam1_Nr(int_i)
                    Exit For
                End If
            Next int_i
        End With

        mySelect.CommandText = "select * from a07_Namen where a07_ID = " & dbl_x.ToString
        Try
            Dim myReader As System.Data.OleDb.OleDbDataReader = mySelect.ExecuteReader
            Do While myReader.Read()
                myNull = IsDBNull(myReader("a07_ID"))
                If myNull = False Then dbl_x = CDbl(myReader("a07_ID"))
            Loop
            myReader.Close()
        Catch ex As Exception
        End Try

    End Sub

    Public Shared Sub Para_Namen_Update2()
        str_Tab = "a07_Text = ?"
        mySelect.CommandText = "update a07_Namen set " & str_Tab & " where a07_ID = " & dbl_x.ToString
        mySelect.Parameters.Clear()
        mySelect.Parameters.AddWithValue("@p1", GalvaTor_Para.tx_201_Z1.Text)
        Try
            DB_Execute()
        Finally
            mySelect.Parameters.Clear()
        End Try
        Tab_Namen()
        Para_Namen_Load()
    End Sub

#End Region

    Public Shared Sub Para_Namen_Aufbau()

        Dim int_Anz As Integer = GetNumberOfRecords(con, "t01_Person")

        ' The arrays are sized at four times the person count, one slot per name field. Index 0
        ' stays unused, since entries start at 1.
        ReDim str_Name(int_Anz * 4)
        ReDim int_Anz_Name(int_Anz * 4, 3)
        ' int_Anz_Ort is the next free slot, so starting at 1 means no names have been collected
        ' yet.
        int_Anz_Ort = 1

        ' The table is emptied before any reading, so a failure later in the read or the inserts
        ' leaves it partly or wholly empty.
        mySelect.CommandText = "delete * from a07_Namen"
        DB_Execute()

        mySelect.CommandText = "select * from t01_Person"

        Dim str_Nam As String
        Dim str_gebNam As String
        Dim str_NamZus As String
        Dim str_RufNam As String
        Dim myReader As System.Data.OleDb.OleDbDataReader = mySelect.ExecuteReader
        Try
        Do While myReader.Read()
            str_Nam = ""
            str_gebNam = ""
            str_NamZus = ""
            str_RufNam = ""
            myNull = IsDBNull(myReader("t01_Name"))
            If myNull = False Then str_Nam = myReader("t01_Name")
            myNull = IsDBNull(myReader("t01_GebName"))
            If myNull = False Then str_gebNam = myReader("t01_GebName")
            myNull = IsDBNull(myReader("t01_NameZ"))
            If myNull = False Then str_NamZus = myReader("t01_NameZ")
            myNull = IsDBNull(myReader("t01_RufName"))
            If myNull = False Then str_RufNam = myReader("t01_RufName")
            str_Nam = Trim(str_Nam)
            str_gebNam = Trim(str_gebNam)
            str_NamZus = Trim(str_NamZus)
            str_RufNam = Trim(str_RufNam)
            ' Only non-empty values are counted. The second argument, 0 to 3, picks the count
            ' column for the field the name came from.
            If str_Nam > "" Then Para_Namen_Tabelle(str_Nam, 0)
            If str_gebNam > "" Then Para_Namen_Tabelle(str_gebNam, 1)
            If str_NamZus > "" Then Para_Namen_Tabelle(str_NamZus, 2)
            If str_RufNam > "" Then Para_Namen_Tabelle(str_RufNam, 3)
        Loop
        Finally
            myReader.Close()
        End Try
        Para_Namen_Aufbau_Insert()

    End Sub

    Public Shared Sub Para_Namen_Tabelle(ByVal str_NX As String, ByVal int_Typ As Integer)

        ' A linear search runs over the names gathered so far, and a match only raises the count
        ' for this field. For example, a string seen once in t01_Name and once in t01_GebName ends
        ' with counts 1, 1, 0, 0.
        For int_i = 1 To int_Anz_Ort - 1
            If str_Name(int_i) = str_NX Then
                int_Anz_Name(int_i, int_Typ) += 1
                Exit Sub
            End If
        Next int_i
        ' An unseen string takes the next free slot. Each person adds at most four values, so
        ' slots sized at four times the person count cannot run out.
        str_Name(int_Anz_Ort) = str_NX
        int_Anz_Name(int_Anz_Ort, int_Typ) += 1
        int_Anz_Ort += 1

    End Sub

    Public Shared Sub Para_Namen_Aufbau_Insert()

        For int_i = 1 To int_Anz_Ort - 1
            str_DBD_a07 = " values (?, ?, ?, ?, ?, ?)"
            str_Tab = str_DBS_a07 & str_DBD_a07
            mySelect.CommandText = "insert into a07_Namen " & str_Tab
            mySelect.Parameters.Clear()
            ' The position in str_Name becomes the row ID, so after each rebuild the IDs run from
            ' 1 upward with no gaps.
            mySelect.Parameters.AddWithValue("@p1", int_i.ToString)                     'a07_Name,             Text 100
            mySelect.Parameters.AddWithValue("@p2", str_Name(int_i).ToString)           'a07_Text,             Text 100
            mySelect.Parameters.AddWithValue("@p3", int_Anz_Name(int_i, 0).ToString)    'a07_Anz_Vo,           int
            mySelect.Parameters.AddWithValue("@p4", int_Anz_Name(int_i, 1).ToString)    'a07_Anz_Ge,           int
            mySelect.Parameters.AddWithValue("@p5", int_Anz_Name(int_i, 2).ToString)    'a07_Anz_Zu,           int
            mySelect.Parameters.AddWithValue("@p6", int_Anz_Name(int_i, 3).ToString)    'a07_Anz_Ru,           int
            Try
                DB_Execute()
            Finally
                mySelect.Parameters.Clear()
            End Try
        Next int_i

        Tab_Namen()
        Para_Namen_Load()

    End Sub


End Class
