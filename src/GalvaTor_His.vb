''' <summary>
''' Shows the history view. On load it sets up the mask and reads person data through shared
''' routines. The grid's click handler does nothing, and the end button closes the form.
''' </summary>
Public Class GalvaTor_His

    Private Sub GalvaTor_His_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Mask_Pos_501()

        Person_Read_T88()

    End Sub

    Private Sub Dgv_His_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_His.CellContentClick

    End Sub

    Private Sub Bt_His_Ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_His_Ende.Click
        Me.Close()
    End Sub

End Class
