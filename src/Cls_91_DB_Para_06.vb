' Loads, adds and renames professions in the a06_Beruf table through the shared mySelect command,
' and keeps the GalvaTor_Para grid and lookup tables in step. Para_Beruf_Neu clears the input box
' before Para_Beruf_Insert runs. Para_Beruf_Update resolves the selected row to an ID in dbl_x,
' which Para_Beruf_Update2 then uses, so Update must run first. Both writes rebuild the lookup
' tables and reload the grid.
Imports System.Data.OleDb.OleDbDataReader

Public Class Cls_91_DB_Para_06

#Region "Beruf a06"


    Public Shared Sub Para_Beruf_Load()

        With GalvaTor_Para
            .dgv_Beruf.Rows.Clear()
            For int_i = 1 To int_AnzBeruf
                ' Row numbers come from the loop and are zero-padded to four digits, so entry 7
                ' shows as 0007. Texts are read from indexes 1 through int_AnzBeruf.
                .dgv_Beruf.Rows.Add(int_i.ToString("0000"), str_Para_Beruf_Text(int_i))
            Next int_i
            .dgv_Beruf.Columns(1).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        End With

    End Sub

    Public Shared Sub Para_Beruf_Neu()

        With GalvaTor_Para
            ' The New button stays off after this call until Para_Beruf_Insert turns it back on.
            .bt_201_Neu.Enabled = False
            ' Nothing is written until Para_Beruf_Insert.
            .tx_201_Z1.Text = ""
        End With

    End Sub

    Public Shared Sub Para_Beruf_Insert()

        DB_Tab_High("a06_ID", "a06_Beruf")
        ' The new ID is one above the dbl_Max_ID left by DB_Tab_High.
        dbl_Max_ID += 1

        int_AnzBeruf += 1

        str_DBD_a06 = " values (?, ?, ?)"

        str_Tab = str_DBS_a06 & str_DBD_a06
        mySelect.CommandText = "insert into a06_Beruf " & str_Tab
        mySelect.Parameters.Clear()
        ' OleDb binds the ? placeholders by position, so these three values must follow the column
        ' order in str_DBS_a06.
        mySelect.Parameters.AddWithValue("@p1", dbl_Max_ID.ToString)
        mySelect.Parameters.AddWithValue("@p2", GalvaTor_Para.tx_201_Z1.Text)
        mySelect.Parameters.AddWithValue("@p3", 0)
        Try
            DB_Execute()
        Finally
            ' Clearing here keeps the shared command free of stale parameters even if DB_Execute
            ' throws. In that case the reload and the re-enabling below do not run.
            mySelect.Parameters.Clear()
        End Try

        Tab_Beruf()
        ID_TabBeruf_Fuell()
        Para_Beruf_Load()
        GalvaTor_Para.bt_201_Neu.Enabled = True

    End Sub

    Public Shared Sub Para_Beruf_Update()

        With GalvaTor_Para
            .tx_201_Z1.Text = .dgv_Beruf.CurrentRow.Cells(1).Value
            ' The ID is found by matching the grid text against tab_Beruf_Bez. If no entry
            ' matches, dbl_x keeps its earlier value.
            For int_i = 0 To dbl_Beruf_Max
                If .tx_201_Z1.Text = tab_Beruf_Bez(int_i) Then
                    dbl_x = tab_Beruf_ID(int_i)
                    Exit For
                End If
            Next int_i
        End With

        str_Where = "a06_ID = " & dbl_x.ToString
        mySelect.CommandText = "select * from a06_Beruf where " & str_Where

        Try
            ' Read errors are swallowed, which leaves dbl_x as the loop above set it.
            Dim myReader As System.Data.OleDb.OleDbDataReader = mySelect.ExecuteReader
            Do While myReader.Read()
                myNull = IsDBNull(myReader("a06_ID"))
                If myNull = False Then dbl_x = CDbl(myReader("a06_ID"))
            Loop
            myReader.Close()
        Catch ex As Exception
        End Try

    End Sub

    Public Shared Sub Para_Beruf_Update2()
        str_Tab = "a06_Beruf = ?"
        ' This uses the dbl_x left by Para_Beruf_Update, so that call must come first.
        mySelect.CommandText = "update a06_Beruf set " & str_Tab & " where a06_ID = " & dbl_x.ToString
        mySelect.Parameters.Clear()
        mySelect.Parameters.AddWithValue("@p1", GalvaTor_Para.tx_201_Z1.Text)
        Try
            DB_Execute()
        Finally
            mySelect.Parameters.Clear()
        End Try
        Tab_Beruf()
        ID_TabBeruf_Fuell()
        Para_Beruf_Load()
    End Sub

#End Region

End Class
