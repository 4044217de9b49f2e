' Lists a person's tasks in a grid, filled on load, and acts on a clicked row through values
' shared in Cls_00_Def. Clicking column 7 deletes that task after confirmation and reloads the
' grid. Clicking any other cell closes the form, hands the row's person to the main window and
' opens the tab named in column 8.
Imports System.Data.Odbc

Public Class GalvaTor_ToDo

    Private Sub GalvaTor_ToDo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Cls_90_Mask_401.Mask_Pos_401()                    'Maskenposition
        Call Cls_02_DB_Person_Read.Person_Read_T99() 'Person_Read_T99

    End Sub

    Private Sub Dgv_401_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_401.CellContentClick

        Dim myBox As DialogResult

        ' The selection is set before the column check, so even a cancelled delete changes
        ' dbl_Sel_ID. dbl_ID, the person on the main window, changes only when a row opens.
        Cls_00_Def.dbl_Sel_ID = dgv_401.CurrentRow.Cells(0).Value
        Dim cell_2 = dgv_401.CurrentRow.Cells(1).Value
        Dim cell_3 = dgv_401.CurrentRow.Cells(2).Value
        Dim cell_5 = dgv_401.CurrentRow.Cells(3).Value
        Dim cell_6 = dgv_401.CurrentRow.Cells(4).Value
        Dim cell_7 = dgv_401.CurrentRow.Cells(5).Value
        Dim cell_8 = dgv_401.CurrentRow.Cells(6).Value

        ' Looks up the tab whose text matches column 8; for example, text equal to str_Tab_Text(3)
        ' gives int_Sel_Tab = 3. Without a match, the previous int_Sel_Tab stays.
        For int As Integer = 0 To 7
            If dgv_401.CurrentRow.Cells(8).Value = Cls_00_Def.str_Tab_Text(int) Then
                Cls_00_Def.int_Sel_Tab = int
            End If
        Next int

        'löschen?
        If e.ColumnIndex = 7 Then

            Dim myCaption As String

            myCaption = "Soll der Datensatz wirklich gelöscht werden? "

            ' The question is in the caption and the body is empty; Button2 as default makes Enter
            ' cancel.
            myBox = MessageBox.Show(
                "",
                myCaption,
                MessageBoxButtons.OKCancel,
                MessageBoxIcon.Question,
                MessageBoxDefaultButton.Button2
            )
            ' abbrechen
            If myBox = DialogResult.Cancel Then
                Exit Sub
            End If

            ' löschen 
            Cls_00_Def.mySelect.Connection = Cls_00_Def.con
            ' Removes the clicked task: the person and its running number (column 1).
            Cls_00_Def.mySelect.CommandText = "delete * from t99_Aufgabe where t99_FK_t01 = " + Cls_00_Def.dbl_Sel_ID.ToString() + " and t99_Lfd = " + cell_2.ToString()

            Try
                ' DB_Anz receives the number of deleted rows; on an error only the message is
                ' shown and the grid is still reloaded.
                Cls_00_Def.DB_Anz = Cls_00_Def.mySelect.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try


            ' actualisieren
            Call Cls_02_DB_Person_Read.Person_Read_T99()
            Me.dgv_401.Refresh()
            Me.Refresh()

        Else
            ' Close does not stop this handler, so the steps below still run; Person_Read_01 runs
            ' only after dbl_ID and the tab are set.
            Me.Close()
            Call Cls_04_Util.Tab_Reiter_Change()    'change tabReiter
            Cls_00_Def.dbl_ID = Cls_00_Def.dbl_Sel_ID
            GalvaTor.tb1.SelectTab(Cls_00_Def.int_Sel_Tab)

            Call Cls_02_DB_Person_Read.Person_Read_01()

        End If
    End Sub

    Private Sub Bt_401_Cancel_Click(sender As Object, e As EventArgs) Handles bt_401_Cancel.Click
        Me.Close()      'Übergang bestehend

    End Sub

End Class
