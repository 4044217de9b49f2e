''' <summary>
''' Keeps comment texts in t11_Kommentar, keyed by record dbl_ID, type int_Info01 and number
''' int_Info02, and keeps one flag per number (1 to 65) in a t10_KommNr row, all through the
''' GalvaTor_Komm form. Read_Info_01 sets the keys and loads any existing text; Info_Anlegen later
''' inserts or updates depending on str_InfoTyp, and Info_Loeschen deletes. The methods share
''' module-level state (con, mySelect, str_Where, str_Tab, the key fields and p_akt_Komm), so
''' Read_Info_01 must run first to fix the keys that saving and deleting reuse. Every change ends
''' with Aktuell_Info to redraw the mask.
''' </summary>
Public Class Cls_60_Info
    Public Shared Sub Read_Info_01(int_x1 As Integer, int_x2 As Integer)
        int_Merk_info = 1
        p_akt_Komm = ""
        int_Info01 = int_x1
        int_Info02 = int_x2
        Dim myReader As OleDb.OleDbDataReader
        ' Only mode "A" queries the table; in any other mode p_akt_Komm stays empty and the form
        ' opens blank.
        If str_InfoTyp = "A" Then
            str_Where = " where t11_FK_t01 = " & dbl_ID.ToString
            str_Where = str_Where & " and t11_Typ = " & int_x1.ToString
            str_Where = str_Where & " and t11_Nummer = " & int_x2.ToString
            mySelect.Connection = con
            int_Anz_Komm = GetNumberOfRecordsTyp(con, "t11_Kommentar", str_Where)
            mySelect1.CommandText = "select * from t11_Kommentar" & str_Where
            ' Exactly one matching row loads its text; zero or several rows clear the box and
            ' switch to mode "N", so the next save inserts instead of updating.
            If int_Anz_Komm = 1 Then
                Try
                    myReader = mySelect1.ExecuteReader()
                    ' A NULL t11_Text leaves p_akt_Komm as the empty string set above.
                    Do While myReader.Read()
                        myNull = IsDBNull(myReader.Item("t11_Text"))
                        If myNull = False Then
                            p_akt_Komm = myReader.Item("t11_Text")
                        End If
                    Loop
                    myReader.Close()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            Else
                With GalvaTor
                    GalvaTor_Komm.rbt_Komm_Text.Text = ""
                    str_InfoTyp = "N"
                End With
            End If
        End If
        With GalvaTor
            GalvaTor_Komm.Text = "Hinweis " & str_Info01
            GalvaTor_Komm.rbt_Komm_Text.Text = p_akt_Komm
        End With
        Info_Button()
        Maskenwechsel_Komm()
    End Sub
    Public Shared Sub Info_Button()
        With GalvaTor
            GalvaTor_Komm.bt_Komm_OK.Visible = True
            GalvaTor_Komm.bt_Komm_Cancel.Visible = True
            GalvaTor_Komm.bt_Komm_Del.Visible = True
            GalvaTor_Komm.rbt_Komm_Text.Focus()
        End With
    End Sub
    Public Shared Sub Info_Anlegen()
        ' The edited text is taken from the form before branching, so both insert and update store
        ' what the user typed.
        p_akt_Komm = GalvaTor_Komm.rbt_Komm_Text.Text
        ' A mode other than "N" or "A" saves nothing but still refreshes the mask.
        If str_InfoTyp = "N" Then
            Info_Anlegen_Neu_t11()
            Info_Anlegen_Neu_t10()
        End If
        If str_InfoTyp = "A" Then
            Info_Anlegen_Update()
        End If
        Aktuell_Info()
    End Sub
    Public Shared Sub Info_Anlegen_Neu_t11()
        DB_Tab_High("t11_ID", "t11_Kommentar")
        ' The new t11_ID is one above dbl_Max_ID as it stands after DB_Tab_High.
        dbl_Max_ID += 1
        str_DBD_t11 = " values ('" & dbl_Max_ID.ToString & "', '"
        str_DBD_t11 = str_DBD_t11 & dbl_ID.ToString & "', '"
        str_DBD_t11 = str_DBD_t11 & int_Info01.ToString & "', '"
        str_DBD_t11 = str_DBD_t11 & int_Info02.ToString & "', "
        ' The text goes in as a positional OleDb parameter bound to this "?", while the key values
        ' are spliced in as quoted literals in the column order of str_DBS_t11.
        str_DBD_t11 = str_DBD_t11 & "?)"
        str_Tab = str_DBS_t11 & str_DBD_t11
        mySelect.Connection = con
        mySelect.CommandText = "insert into t11_Kommentar " & str_Tab
        mySelect.Parameters.Clear()
        mySelect.Parameters.AddWithValue("@t11_Text", p_akt_Komm)
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The parameter is removed even on failure, so later commands on the shared mySelect
            ' carry no stale value.
            mySelect.Parameters.Clear()
        End Try
    End Sub
    Public Shared Sub Info_Anlegen_Neu_t10()
        str_Where = " where t10_ID = " & dbl_ID.ToString
        mySelect.Connection = con
        int_Anz_Komm = GetNumberOfRecordsTyp(con, "t10_KommNr", str_Where)
        ' With no flag row yet, a full row is inserted. Example: int_Info02 = 3 gives values
        ' ('ID', '0', '0', '1', '0', …) with 65 flags, the third being '1'.
        If int_Anz_Komm = 0 Then
            str_DBD_t10 = "values ('"
            str_DBD_t10 = str_DBD_t10 & dbl_ID.ToString & "', "
            ' If int_Info02 lies outside 1 to 65, every flag is '0'.
            For i As Integer = 1 To 65
                If i = int_Info02 Then
                    str_DBD_t10 = str_DBD_t10 & "'1'"
                Else
                    str_DBD_t10 = str_DBD_t10 & "'0'"
                End If
                If i < 65 Then
                    str_DBD_t10 = str_DBD_t10 & ", "
                Else
                    str_DBD_t10 = str_DBD_t10 & ") "
                End If
            Next
            str_Tab = str_DBS_t10 & str_DBD_t10
            mySelect.Connection = con
            mySelect.CommandText = "insert into t10_KommNr " & str_Tab
            Try
                DB_Anz = mySelect.ExecuteNonQuery
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
        ' An existing row only has the single column for this number set to 1.
        If int_Anz_Komm = 1 Then
            Info_Nummer_Update(1)
        End If
        ' Info_Anlegen calls Aktuell_Info again after this, so a new entry refreshes the mask
        ' twice.
        Aktuell_Info()
    End Sub
    Public Shared Sub Info_Anlegen_Update()
        str_Where = " where t11_FK_t01 = " & dbl_ID.ToString
        str_Where = str_Where & " and t11_Typ = " & int_Info01.ToString
        str_Where = str_Where & " and t11_Nummer = " & int_Info02.ToString
        mySelect.Connection = con
        str_Tab = "t11_Text = ? "
        mySelect.CommandText = "update t11_Kommentar set " & str_Tab & str_Where
        mySelect.Parameters.Clear()
        mySelect.Parameters.AddWithValue("@t11_Text", p_akt_Komm)
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            mySelect.Parameters.Clear()
        End Try
        Aktuell_Info()
    End Sub
    Public Shared Sub Info_Loeschen()
        Dim strNachricht As String = "Soll ein Kommentar wirklich gelöscht werden "
        ' DefaultButton2 preselects No, so pressing Enter cancels the delete.
        Dim int_Flag As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2
        Dim Rückmeldung As MsgBoxResult = MsgBox(strNachricht, int_Flag, str_Info01)
        If Rückmeldung = MsgBoxResult.No Then
            Exit Sub
        ElseIf Rückmeldung = MsgBoxResult.Yes Then
            str_Where = " where t11_FK_t01 = " & dbl_ID.ToString
            str_Where = str_Where & " and t11_Typ = " & int_Info01.ToString
            str_Where = str_Where & " and t11_Nummer = " & int_Info02.ToString
            mySelect.Connection = con
            mySelect.CommandText = "delete * from t11_Kommentar" & str_Where
            Try
                DB_Anz = mySelect.ExecuteNonQuery
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' After the delete, the flag for this number is reset to 0, keeping t10 in step with
            ' t11.
            Info_Nummer_Update(0)
        End If
        Aktuell_Info()
    End Sub
    Public Shared Sub Info_Nummer_Update(int_Wert As Integer)
        ' Format "00" builds the two-digit column name, e.g. int_Info02 = 7 and int_Wert = 1 give
        ' "set t10_Komm07 = 1".
        str_Tab = "set t10_Komm" & int_Info02.ToString("00") & " = " & int_Wert.ToString
        mySelect.Connection = con
        mySelect.CommandText = "update t10_KommNr " & str_Tab _
                            & " where t10_ID = " & dbl_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Shared Sub Aktuell_Info()
        ' The mask is cleared first, then refilled by the three following calls in this order.
        Mask_Clear_Komm()
        Person_Komm_Nr()
        Mask_Out_Komm()
        Mask_Out_Komm_Ehe()
    End Sub
End Class
