Imports System.Data.OleDb
Imports GalvaTor.Cls_00_Def
Imports GalvaTor.Cls_02_DB
Imports GalvaTor.Cls_04_Util

Public Class Cls_91_DB_Para_08

    ''' <summary>
    ''' Fills dgv_Tod from the in-memory arrays rather than from the table, using slots 1 to
    ''' int_AnzTod. The first column is the slot number padded to four digits, so slot 7 shows as
    ''' "0007".
    ''' </summary>
    Public Shared Sub Para_Tod_Load()

        Dim i As Integer
        With GalvaTor_Para
            .dgv_Tod.Rows.Clear()
            For i = 1 To int_AnzTod
                .dgv_Tod.Rows.Add(i.ToString("0000"), str_Para_Tod_Text(i), int_Para_Tod_Anz(i))
            Next i
            ' Rows are sorted by the text column after filling, so the order of rows can differ
            ' from the slot numbers shown in column 0.
            .dgv_Tod.Sort(.dgv_Tod.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        End With

    End Sub
    ''' <summary>
    ''' Clears the entry box so a new text can be typed before Para_Tod_Insert runs.
    ''' </summary>
    Public Shared Sub Para_Tod_Neu()

        With GalvaTor_Para
            .tx_201_Z1.Text = ""
        End With

    End Sub
    Public Shared Sub Para_Tod_Insert()

        Dim int_Ident As Integer = 0

        ' dbl_Max_ID, as left after DB_Tab_High for the a08_ID column, is incremented so the new
        ' row takes the next ID.
        DB_Tab_High("a08_ID", "a08_Tod")
        dbl_Max_ID += 1
        int_AnzTod += 1
        ' The converted text is written back into the text box, so the inserted value and the
        ' displayed value are the same.
        GalvaTor_Para.tx_201_Z1.Text = DB_ZeichenString(GalvaTor_Para.tx_201_Z1.Text)
        str_DBD_a08 = " values ('" & dbl_Max_ID.ToString & "',"
        str_DBD_a08 = str_DBD_a08 & "'" & GalvaTor_Para.tx_201_Z1.Text & "',"
        ' The third value is int_Ident, which is 0 here, while Para_Tod_Aufbau_Insert puts a count
        ' into the same position.
        str_DBD_a08 = str_DBD_a08 & "'" & int_Ident.ToString & "')"

        ' str_DBS_a08 supplies the part of the insert statement that comes before the values list.
        str_Tab = str_DBS_a08 & str_DBD_a08
        mySelect.CommandText = "insert into a08_Tod " & str_Tab
        DB_Execute()
        ' Para_Tod_Load reads only the in-memory arrays, so it is called after Tab_Tod.
        Tab_Tod()

        Para_Tod_Load()

    End Sub
    ''' <summary>
    ''' Resolves the row selected in dgv_Tod to an ID in dbl_x by matching its text against
    ''' str_Para_Tod_Text. Para_Tod_Update2 uses dbl_x, so this must run first. If no text matches,
    ''' dbl_x keeps its previous value.
    ''' </summary>
    Public Shared Sub Para_Tod_Update()

        Dim myreader As OleDbDataReader
        Dim int_Ident As Integer = 1
        Dim i As Integer
        With GalvaTor_Para
            .tx_201_Z1.Text = .dgv_Tod.CurrentRow.Cells(1).Value
            For i = 0 To int_AnzTod
                If .tx_201_Z1.Text = str_Para_Tod_Text(i) Then
                    dbl_x = int_Para_Tod_Nr(i)
                    Exit For
                End If
            Next i
        End With

        mySelect.CommandText = "select * from a08_Tod where a08_ID = " & dbl_x.ToString

        ' Any error from the query is swallowed, which leaves dbl_x as the text match set it.
        Try
            myreader = mySelect.ExecuteReader()

            While myreader.Read
                myNull = IsDBNull(myreader.Item("a08_ID"))
                If myNull = False Then
                    dbl_x = myreader.Item("a08_ID")
                End If
            End While
            myreader.Close()
        Catch excpErrorDefault As Exception
        End Try
    End Sub
    Public Shared Sub Para_Tod_Update2()

        GalvaTor_Para.tx_201_Z1.Text = DB_ZeichenString(GalvaTor_Para.tx_201_Z1.Text)
        str_Tab = "a08_Text = '" & GalvaTor_Para.tx_201_Z1.Text & "'"
        mySelect.CommandText = "update a08_Tod set " & str_Tab & " where a08_ID = " & dbl_x.ToString
        DB_Execute()
        Tab_Tod()

        Para_Tod_Load()

    End Sub
    ''' <summary>
    ''' Rebuilds a08_Tod from scratch. Every row is deleted, each non-blank trimmed t03_Tod_Ursache
    ''' in t03_Beerd is counted, and one row is inserted for each distinct value, carrying its
    ''' count.
    ''' </summary>
    Public Shared Sub Para_Tod_Aufbau()

        Dim int_Anz As Integer = GetNumberOfRecords(con, "t03_Beerd")
        ' Sizing the arrays to the record count leaves room even if every value is distinct. Slot
        ' 0 stays unused because int_Anz_Ort starts at 1.
        ReDim str_Tab_Orte(int_Anz) : ReDim int_Para_Anzahl(int_Anz)
        int_Anz_Ort = 1

        mySelect.CommandText = "delete * from a08_Tod"
        DB_Execute()

        mySelect.CommandText = "select * from t03_Beerd"

        Dim str_blank As String
        Dim myreader As OleDbDataReader
        myreader = mySelect.ExecuteReader()

        While myreader.Read()
            str_blank = ""
            myNull = IsDBNull(myreader.Item("t03_Tod_Ursache"))
            If myNull = False Then str_blank = myreader.Item("t03_Tod_Ursache")
            str_blank = Trim(str_blank)
            ' Null values were turned into an empty string above, so nulls and whitespace-only
            ' values are both skipped here.
            If str_blank > "" Then
                Para_Tod_Tabelle(str_blank)
            End If

        End While
        myreader.Close()
        Para_Tod_Aufbau_Insert()

    End Sub

    ''' <summary>
    ''' Searches the filled slots 1 to int_Anz_Ort - 1, where int_Anz_Ort is the next free slot. For
    ''' "A", "B", "A" the result is slot 1 "A" with count 2, slot 2 "B" with count 1, and
    ''' int_Anz_Ort ends at 3.
    ''' </summary>
    Public Shared Sub Para_Tod_Tabelle(ByVal str_NX As String)

        Dim i As Integer
        For i = 1 To int_Anz_Ort - 1
            If str_Tab_Orte(i) = str_NX Then
                int_Para_Anzahl(i) += 1
                Exit Sub
            End If
        Next i
        str_Tab_Orte(int_Anz_Ort) = str_NX
        int_Para_Anzahl(int_Anz_Ort) = 1
        int_Anz_Ort += 1

    End Sub

    Public Shared Sub Para_Tod_Aufbau_Insert()

        ' New IDs count up from dbl_Max_ID after DB_Tab_High, one for each distinct value
        ' collected.
        DB_Tab_High("a08_ID", "a08_Tod")
        Dim i As Integer

        For i = 1 To int_Anz_Ort - 1
            dbl_Max_ID += 1
            ' The slot is overwritten with the converted text before it is placed in the
            ' statement.
            str_Tab_Orte(i) = DB_ZeichenString(str_Tab_Orte(i))
            str_DBD_a08 = " values ('" & dbl_Max_ID.ToString & "',"
            str_DBD_a08 = str_DBD_a08 & "'" & str_Tab_Orte(i).ToString & "',"
            str_DBD_a08 = str_DBD_a08 & "'" & int_Para_Anzahl(i).ToString & "')"

            str_Tab = str_DBS_a08 & str_DBD_a08
            mySelect.CommandText = "insert into a08_Tod " & str_Tab
            DB_Execute()
        Next i
        Tab_Tod()
        Para_Tod_Load()

    End Sub

End Class
