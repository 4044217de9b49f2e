Imports System.Data.OleDb
Imports GalvaTor.Cls_00_Def
Imports GalvaTor.Cls_02_DB
Imports GalvaTor.Cls_04_Util

Public Class Cls_91_DB_Para_09

    ''' <summary>
    ''' Performs the same rebuild as Para_Tod_Aufbau, but over first names in t01_Person into
    ''' a09_Vornamen. Distinct names are collected in str_Name, with their counts in
    ''' int_Para_Anzahl.
    ''' </summary>
    Public Shared Sub Para_Vornamen_Aufbau()

        Dim int_Anz As Integer = GetNumberOfRecords(con, "t01_Person")
        ReDim str_Name(int_Anz) : ReDim int_Para_Anzahl(int_Anz)
        ' int_Anz_Ort is also used by the cause-of-death rebuild, so the two rebuilds must not
        ' interleave.
        int_Anz_Ort = 1

        mySelect.CommandText = "delete * from a09_Vornamen"
        DB_Execute()

        mySelect.CommandText = "select * from t01_Person"

        Dim myreader As OleDbDataReader
        Dim str_blank As String
        myreader = mySelect.ExecuteReader()

        While myreader.Read()
            str_blank = ""
            myNull = IsDBNull(myreader.Item("t01_Vorname"))
            If myNull = False Then str_blank = myreader.Item("t01_Vorname")
            myNull = IsDBNull(myreader.Item("t01_GebName"))
            str_blank = Trim(str_blank)
            ' Nulls became an empty string above, so nulls and blank names are both skipped.
            If str_blank > "" Then
                Para_Vornamen_Tabelle(str_blank)
            End If

        End While
        myreader.Close()
        Para_Vornamen_Aufbau_Insert()

    End Sub

    Public Shared Sub Para_Vornamen_Tabelle(ByVal str_NX As String)

        Dim i As Integer
        For i = 1 To int_Anz_Ort - 1
            If str_Name(i) = str_NX Then
                int_Para_Anzahl(i) += 1
                Exit Sub
            End If
        Next i
        str_Name(int_Anz_Ort) = str_NX
        ' Once the loop runs to completion, i equals int_Anz_Ort, so this line sets the count of
        ' the newly filled slot.
        int_Para_Anzahl(i) = 1
        int_Anz_Ort += 1

    End Sub

    ''' <summary>
    ''' IDs are the slot numbers 1 to int_Anz_Ort - 1, with no DB_Tab_High lookup. This works
    ''' because Para_Vornamen_Aufbau has just emptied a09_Vornamen.
    ''' </summary>
    Public Shared Sub Para_Vornamen_Aufbau_Insert()

        Dim i As Integer

        For i = 1 To int_Anz_Ort - 1
            ' The slot is overwritten with the converted name before it goes into the statement.
            str_Name(i) = DB_ZeichenString(str_Name(i))
            str_DBD_a09 = " values ('" & i.ToString & "',"
            str_DBD_a09 = str_DBD_a09 & "'" & str_Name(i).ToString & "',"
            str_DBD_a09 = str_DBD_a09 & "'" & int_Para_Anzahl(i).ToString & "')"

            str_Tab = str_DBS_a09 & str_DBD_a09

            mySelect.CommandText = "insert into a09_Vornamen " & str_Tab
            DB_Execute()
        Next i
        ' Tab_Vornamen runs before the grid reload, because Para_Vornamen_Load reads only
        ' in-memory arrays.
        Tab_Vornamen()
        Para_Vornamen_Load()

    End Sub

    ''' <summary>
    ''' Fills dgv_Vorname from str_Para_Nam2_Text and int_Para_Vorname_Anz for slots 1 to
    ''' int_AnzNam2, then sorts the rows by name.
    ''' </summary>
    Public Shared Sub Para_Vornamen_Load()

        Dim i As Integer
        With GalvaTor_Para
            .dgv_Vorname.Rows.Clear()
            For i = 1 To int_AnzNam2
                .dgv_Vorname.Rows.Add(i.ToString("0000"), str_Para_Nam2_Text(i), CInt(int_Para_Vorname_Anz(i)))
            Next
            .dgv_Vorname.Sort(.dgv_Vorname.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        End With
    End Sub

    ''' <summary>
    ''' Clears the entry box ready for Para_Vornamen_Insert.
    ''' </summary>
    Public Shared Sub Para_Vornamen_Neu()

        With GalvaTor_Para
            .tx_201_Z1.Text = ""
        End With

    End Sub


    ''' <summary>
    ''' Adds the name typed in tx_201_Z1 with a count of '0'. Its ID is dbl_Max_ID incremented after
    ''' DB_Tab_High on a09_ID.
    ''' </summary>
    Public Shared Sub Para_Vornamen_Insert()

        Dim int_Ident As Integer = 2
        DB_Tab_High("a09_ID", "a09_Vornamen")
        dbl_Max_ID += 1
        GalvaTor_Para.tx_201_Z1.Text = DB_ZeichenString(GalvaTor_Para.tx_201_Z1.Text)

        str_DBD_a09 = " values ('" & dbl_Max_ID.ToString & "',"
        str_DBD_a09 = str_DBD_a09 & "'" & GalvaTor_Para.tx_201_Z1.Text & "',"
        str_DBD_a09 = str_DBD_a09 & "'0')"

        str_Tab = str_DBS_a09 & str_DBD_a09
        mySelect.CommandText = "insert into a09_Vornamen " & str_Tab
        DB_Execute()
        Tab_Vornamen()
        Para_Vornamen_Load()

    End Sub

    ''' <summary>
    ''' Copies the name from the selected grid row into tx_201_Z1 and matches it against
    ''' str_Para_Nam2_Text, setting dbl_x from int_Para_Nam2_Nr for Para_Vornamen_Update2 to use.
    ''' </summary>
    Public Shared Sub Para_Vornamen_Update()

        Dim myreader As OleDbDataReader
        Dim int_Ident As Integer = 2
        Dim i As Integer
        With GalvaTor_Para
            .tx_201_Z1.Text = .dgv_Vorname.CurrentRow.Cells(1).Value
            For i = 0 To int_AnzNam2
                If .tx_201_Z1.Text = str_Para_Nam2_Text(i) Then
                    dbl_x = int_Para_Nam2_Nr(i)
                    Exit For
                End If
            Next
        End With
        ' The value 2 from int_Ident filters the query on the a09_Typ column.
        str_Where = "a09_Typ = " & int_Ident.ToString
        mySelect.CommandText = "select * from a09_Vornamen where " & str_Where

        Try
            myreader = mySelect.ExecuteReader()

            While myreader.Read
                myNull = IsDBNull(myreader.Item("a09_ID"))
                If myNull = False Then
                    dbl_x = myreader.Item("a09_ID")
                End If
            End While
            myreader.Close()
        Catch excpErrorDefault As Exception
        End Try
        Tab_Vornamen()
        Para_Vornamen_Load()

    End Sub

    ''' <summary>
    ''' Writes the edited text to the a09_Vornamen row whose ID is in dbl_x, so Para_Vornamen_Update
    ''' must have set dbl_x beforehand.
    ''' </summary>
    Public Shared Sub Para_Vornamen_Update2()

        GalvaTor_Para.tx_201_Z1.Text = DB_ZeichenString(GalvaTor_Para.tx_201_Z1.Text)
        str_Tab = "a09_Text = '" & GalvaTor_Para.tx_201_Z1.Text & "'"
        mySelect.CommandText = "update a09_Vornamen set " & str_Tab & " where a09_ID = " & dbl_x.ToString
        DB_Execute()
        Tab_Vornamen()
        Para_Vornamen_Load()
    End Sub

End Class
