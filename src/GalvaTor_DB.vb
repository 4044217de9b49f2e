' Lets the user pick a database name listed in GalvaTor.ini and switches the program to it. On
' load, DB_Change_Wahl collects the names from "[N2..]=" lines into the shared str_IN1 array and
' fills lbx_DBC. On OK, Change_Ini writes the chosen str_DBName into the [NM02] and [NM03] lines.
' The connection is then closed and the ini, database, parameters and first record are reloaded
' before the main form is shown.
Imports System.IO
Public Class GalvaTor_DB

    Private Sub GalvaTor_DB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DB_Change_Wahl()

        bt_DBC_OK.Focus()


        Me.Show()

    End Sub

    Private Sub Bt_DBC_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_DBC_OK.Click

        ' The chosen name is taken only when OK is clicked; with none chosen the open one stays.
        If lbx_DBC.SelectedItem IsNot Nothing Then str_DBName = lbx_DBC.SelectedItem.ToString
        Change_Ini()

        Me.Close()

        ' The connection is closed only after Change_Ini has rewritten the ini, so the reload
        ' steps that follow see the new name.
        con.Close()
        Load_INI()

        Open_DB()

        Open_Para()

        Grundwerte()

        Blaettern_First()

        My.Forms.GalvaTor.Show()


    End Sub

    Private Sub Bt_DBC_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_DBC_Cancel.Click
        Me.Close()
    End Sub

    Public Shared Sub DB_Change_Wahl()

        Dim buffer As String
        ' Slot 0 of str_IN1 stays unused, so after the loop i - 1 is the number of names found.
        Dim i As Integer = 1
        str_NM99 = ""

        str_ini = "GalvaTor.ini"

        Dim objStreamReader As New FileStream(str_ini, FileMode.Open, FileAccess.Read)
        Dim sr As New StreamReader(objStreamReader)
        Dim anz1 As Integer

        ReDim str_IN1(100)

        Try
            Do While sr.Peek() <> -1
                buffer = sr.ReadLine()

                ' A name line needs "[N2" at position 1 and "]=" at position 6, with the value
                ' from position 8 on; for example "[N201]=Kunde" yields "Kunde".
                If Mid(buffer, 1, 3) = "[N2" And Mid(buffer, 6, 2) = "]=" Then
                    str_IN1(i) = Mid(buffer, 8, Len(buffer) - 7)
                    i = i + 1
                End If

            Loop

            '--------------------------------------------------------------------
            sr.Close()
            '---------------------------------------------------------------------

        Catch e As Exception
            MsgBox(e.Message)
        End Try


        GalvaTor_DB.lbx_DBC.Items.Clear()

        ' Names whose text after "]=" is empty are not shown in the list.
        For anz1 = 1 To i - 1
            If str_IN1(anz1) <> "" Then GalvaTor_DB.lbx_DBC.Items.Add(str_IN1(anz1))
        Next

        GalvaTor_DB.lbx_DBC.Visible = True

    End Sub

    Public Shared Sub Change_Ini()

        Dim buffer As String
        Dim buffer_kz As String
        Dim i As Integer = 1
        str_NM99 = ""
        str_ini = "GalvaTor.ini"

        Dim objStreamReader As New FileStream(str_ini, FileMode.Open)
        Dim sr As New StreamReader(objStreamReader)
        Dim anz1 As Integer

        ReDim str_IN1(100)

        Try
            Do While sr.Peek() <> -1
                buffer = sr.ReadLine()

                buffer_kz = Mid(buffer, 1, 6)

                ' Only the first six characters are compared, so "[NM02]=old" becomes "[NM02]="
                ' followed by the new name, whatever followed the key before.
                If buffer_kz = "[NM02]" Or buffer_kz = "[NM03]" Then
                    buffer = buffer_kz + "=" + str_DBName
                End If

                ' Every line is kept, not just the two keys, because the whole file is written
                ' back.
                ReDim Preserve str_IN1(i)
                str_IN1(i) = Mid(buffer, 1, Len(buffer))
                i = i + 1

            Loop

            sr.Close()

        Catch exa As Exception
            MsgBox(exa.Message)
            ' The ini stays as it was rather than being written back in part.
            sr.Close()
            Exit Sub
        End Try

        ' FileMode.Create empties the ini before the buffered lines are written back in their
        ' original order.
        Dim objStream As New FileStream(str_ini, FileMode.Create)
        Dim sw As New StreamWriter(objStream)

        For anz1 = 1 To i - 1
            buffer = str_IN1(anz1)
            sw.WriteLine(buffer)
        Next
        sw.Close()


    End Sub

End Class
