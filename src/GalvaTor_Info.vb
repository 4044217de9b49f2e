''' <summary>
''' Shows one of three shared info texts chosen by int_Info_Type. A 1 or 2 selects the matching
''' text, and any other value keeps str_Info_00.
''' </summary>
Public Class GalvaTor_Info

    Private Sub GalvaTor_Info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
              Handles MyBase.Load

        Me.rtb_Info.Text = str_Info_00

        If int_Info_Type = 1 Then
            Me.rtb_Info.Text = str_Info_01
        End If

        If int_Info_Type = 2 Then
            Me.rtb_Info.Text = str_Info_02
        End If

        Me.Cursor = Cursors.WaitCursor

    End Sub

End Class
