' Dialog form whose buttons each close it: OK first calls Cls_60_Info.Info_Anlegen, delete first
' calls Cls_60_Info.Info_Loeschen, and cancel closes without any call.
Partial Public Class GalvaTor_Komm

    Private Sub bt_Komm_OK_Click(sender As Object, e As EventArgs) Handles bt_Komm_OK.Click
        Call Cls_60_Info.Info_Anlegen()
        Me.Close()
    End Sub

    Private Sub bt_Komm_del_Click(sender As Object, e As EventArgs) Handles bt_Komm_Del.Click
        Call Cls_60_Info.Info_Loeschen()
        Me.Close()
    End Sub

    Private Sub bt_Komm_Cancel_Click(sender As Object, e As EventArgs) Handles bt_Komm_Cancel.Click
        Me.Close()
    End Sub

    Private Sub GalvaTor_Komm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Loading does no setup of its own beyond calling the base Show.
        MyBase.Show()
    End Sub
End Class
