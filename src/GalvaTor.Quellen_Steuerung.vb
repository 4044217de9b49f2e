' Event handlers for a form that edits person records and their sources. Each source button stores
' its own type number in shared state and calls Quellen, which sets the mask mode and version
' before switching to the source mask. After that switch, the button copies the matching
' p_str_Quelle slot into its label. Lost-focus handlers turn typed IDs into father, mother or
' partner lookups. The siblings grid colours each row by one column, and Enter in the ID box loads
' a person.
Imports System.Data.OleDb
Imports System.Globalization ' CultureInfo
Partial Public Class GalvaTor
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.

    Private Sub Mn64_QName_Click(sender As Object, e As EventArgs) Handles mn64_QName.Click
        ' Mode 0 is set here, whereas Quellen sets mode 2 before making the same switch call.
        int_QuellMask = 0
        Maskenwechsel_Quelle()
    End Sub

    Private Sub Mn_Hilfe_Click(sender As Object, e As EventArgs) Handles mn9_Hilfe.Click


    End Sub

    Private Sub Dgv_Geschwister_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgv_Geschwister.CellFormatting
        With dgv_Geschwister
            ' CellFormatting fires once per cell, so a row's colour is set again for every cell in
            ' it. The new-row placeholder is left unstyled.
            If Not (.Rows(e.RowIndex).IsNewRow) Then
                Dim newColor As Color
                ' Compare cell value against the current row
                Select Case Convert.ToString(.Rows(e.RowIndex).Cells(7).Value)
                    Case "F"
                        newColor = Color.Red
                    Case "M"
                        newColor = Color.Blue
                    Case ""
                        newColor = Color.Green
                    Case Else
                        newColor = Color.Black
                End Select
                .Rows(e.RowIndex).DefaultCellStyle.ForeColor = newColor
            End If
        End With
    End Sub

    Private Sub Bt_10_QG1_Click(sender As Object, e As EventArgs) Handles bt_10_QG1.Click
        ' Buttons use the numbers 1 to 11, and each number also indexes p_str_Quelle. The label is
        ' read only after Quellen returns, so it shows whatever that slot holds once the source
        ' mask has run.
        int_QuellenTyp = 1
        Quellen()
        lbl_10_IGurk.Text = p_str_Quelle(1)
        ' Refresh repaints at once, so the new label text is visible without waiting for the
        ' message loop.
        Refresh()
    End Sub

    Private Sub Bt_10_QG2_Click(sender As Object, e As EventArgs) Handles bt_10_QG2.Click
        int_QuellenTyp = 2
        Quellen()
        lbl_10_IGurk2.Text = p_str_Quelle(2)
        Refresh()
    End Sub

    Private Sub Bt_10_QS1_Click(sender As Object, e As EventArgs) Handles bt_10_QS1.Click
        int_QuellenTyp = 3
        Quellen()
        lbl_10_ISurk.Text = p_str_Quelle(3)
        Refresh()
    End Sub

    Private Sub Bt_10_QS2_Click(sender As Object, e As EventArgs) Handles bt_10_QS2.Click
        int_QuellenTyp = 4
        Quellen()
        lbl_10_ISUrk2.Text = p_str_Quelle(4)
        Refresh()
    End Sub

    Private Sub Bt_11_QT1_Click(sender As Object, e As EventArgs) Handles bt_11_QT1.Click
        int_QuellenTyp = 5
        Quellen()
        lbl_11_ITUrk.Text = p_str_Quelle(5)
        Refresh()
    End Sub

    Private Sub Bt_11_QK1_Click(sender As Object, e As EventArgs) Handles bt_11_QK1.Click
        int_QuellenTyp = 6
        Quellen()
        lbl_11_IFUrk.Text = p_str_Quelle(6)
        Refresh()
    End Sub

    Private Sub Bt_12_QB1_Click(sender As Object, e As EventArgs) Handles bt_12_QB1.Click
        int_QuellenTyp = 7
        Quellen()
        lbl_12_ISUrk.Text = p_str_Quelle(7)
        Refresh()
    End Sub

    Private Sub Bt_12_QB2_Click(sender As Object, e As EventArgs) Handles bt_12_QB2.Click
        int_QuellenTyp = 8
        Quellen()
        lbl_12_ISUrk2.Text = p_str_Quelle(8)
        Refresh()
    End Sub

    Private Sub Bt_13_QE1_Click(sender As Object, e As EventArgs) Handles bt_13_QE1.Click
        int_QuellenTyp = 9
        Quellen()
        lbl_13_IUrk1.Text = p_str_Quelle(9)
        Refresh()
    End Sub

    Private Sub Bt_13_QE2_Click(sender As Object, e As EventArgs) Handles bt_13_QE2.Click
        int_QuellenTyp = 10
        Quellen()
        lbl_13_IUrk2.Text = p_str_Quelle(10)
        Refresh()
    End Sub

    Private Sub Bt_13_QS1_Click(sender As Object, e As EventArgs) Handles bt_13_QS1.Click
        int_QuellenTyp = 11
        Quellen()
        lbl_13_IUrk3.Text = p_str_Quelle(11)
        Refresh()
    End Sub

    ''' <summary>
    ''' The method is Shared, so it can only use shared or module-level state. Mode 2 and version 1
    ''' are stored before Maskenwechsel_Quelle runs, so they are in place during the switch.
    ''' </summary>
    Public Shared Sub Quellen()
        int_QuellMask = 2
        int_QVersion = 1
        Maskenwechsel_Quelle()
    End Sub

#Region "Steuerung"

    Private Sub Tx_10_Vater_Lost(sender As Object, e As EventArgs) Handles tx_10_Vater.LostFocus
        ' Val reads leading digits, so "12abc" gives 12 and "abc" gives 0. Zero or less clears the
        ' stored ID instead of reading. Mask_Out_Vater runs in both cases.
        p_int_Vater = Val(tx_10_Vater.Text)
        If p_int_Vater > 0 Then
            Person_Read_Vater()
        Else
            v_lng_ID = 0
        End If
        Mask_Out_Vater()
    End Sub

    Private Sub Tx_10_Mutter_Lost(sender As Object, e As EventArgs) Handles tx_10_Mutter.LostFocus
        p_int_Mutter = Val(tx_10_Mutter.Text)
        If p_int_Mutter > 0 Then
            Person_Read_Mutter()
        Else
            m_lng_ID = 0
        End If
        Mask_Out_Mutter()
    End Sub

    Private Sub Tx_13_Partner_Lost(sender As Object, e As EventArgs) Handles tx_13_Partner.LostFocus
        ' The type is set to 5 before Plausi_Ehe runs. If the check leaves int_Merk_Plausi_Search
        ' at 1, the marriage is not inserted and the person is not reloaded.
        int_Merk_STyp = 5
        dbl_Sel_ID = Val(tx_13_Partner.Text)
        Plausi_Ehe()
        If int_Merk_Plausi_Search = 1 Then
            Exit Sub
        End If
        Person_Ehe_Insert()
        Person_Read_01()
    End Sub

    Private Sub Tx_10_GebName_TextChanged(sender As Object, e As EventArgs) Handles tx_10_GebName.TextChanged
    End Sub

    Private Sub Web_Brs1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles web_Brs1.DocumentCompleted
    End Sub

    Public Shared Sub Web_Brs1_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles web_Brs1.Navigating
    End Sub

    Private Sub Bt_Pic_Rotation_Click(sender As Object, e As EventArgs) Handles bt_Pic_Rotation.Click
        ' RotateFlip changes the shared image in place, turning it 270 degrees per click, so four
        ' clicks restore it. Assigning the image again makes the PictureBox show the change.
        Img_Pers.RotateFlip(RotateFlipType.Rotate270FlipNone)
        pbx_01_01.Image = Img_Pers
    End Sub

    Private Sub Tx_00_ID_TextChanged_1(sender As Object, e As EventArgs) Handles tx_00_ID.TextChanged
        ' Any edit of the ID text makes bt_00_ID the form's accept button.
        AcceptButton = bt_00_ID
    End Sub

    Private Sub Tx_00_ID_KeyDown(sender As Object, e As KeyEventArgs) Handles tx_00_ID.KeyDown
        ' Enter parses the text with Val, for example "42" gives 42, and loads that person.
        If e.KeyCode = Keys.Enter Then
            dbl_ID = Val(tx_00_ID.Text)
            Person_Read_01()
        End If
    End Sub

#End Region


End Class
