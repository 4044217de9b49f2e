<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GalvaTor_Info
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rtb_Info = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'rtb_Info
        '
        Me.rtb_Info.Location = New System.Drawing.Point(39, 37)
        Me.rtb_Info.Name = "rtb_Info"
        Me.rtb_Info.Size = New System.Drawing.Size(249, 106)
        Me.rtb_Info.TabIndex = 1
        Me.rtb_Info.Text = ""
        '
        'GalvaTor_Info
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(337, 178)
        Me.Controls.Add(Me.rtb_Info)
        Me.Name = "GalvaTor_Info"
        Me.Text = "GalvaTor_Info"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtb_Info As System.Windows.Forms.RichTextBox
End Class
