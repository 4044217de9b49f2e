<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GalvaTor_Komm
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
        Me.rbt_Komm_Text = New System.Windows.Forms.RichTextBox()
        Me.bt_Komm_OK = New System.Windows.Forms.Button()
        Me.bt_Komm_Del = New System.Windows.Forms.Button()
        Me.bt_Komm_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'rbt_Komm_Text
        '
        Me.rbt_Komm_Text.Location = New System.Drawing.Point(25, 27)
        Me.rbt_Komm_Text.Name = "rbt_Komm_Text"
        Me.rbt_Komm_Text.Size = New System.Drawing.Size(359, 119)
        Me.rbt_Komm_Text.TabIndex = 0
        Me.rbt_Komm_Text.Text = ""
        '
        'bt_Komm_OK
        '
        Me.bt_Komm_OK.Location = New System.Drawing.Point(24, 181)
        Me.bt_Komm_OK.Name = "bt_Komm_OK"
        Me.bt_Komm_OK.Size = New System.Drawing.Size(78, 26)
        Me.bt_Komm_OK.TabIndex = 1
        Me.bt_Komm_OK.Text = "OK"
        Me.bt_Komm_OK.UseVisualStyleBackColor = True
        '
        'bt_Komm_Del
        '
        Me.bt_Komm_Del.Location = New System.Drawing.Point(170, 179)
        Me.bt_Komm_Del.Name = "bt_Komm_Del"
        Me.bt_Komm_Del.Size = New System.Drawing.Size(66, 24)
        Me.bt_Komm_Del.TabIndex = 2
        Me.bt_Komm_Del.Text = "Löschen"
        Me.bt_Komm_Del.UseVisualStyleBackColor = True
        '
        'bt_Komm_Cancel
        '
        Me.bt_Komm_Cancel.Location = New System.Drawing.Point(327, 181)
        Me.bt_Komm_Cancel.Name = "bt_Komm_Cancel"
        Me.bt_Komm_Cancel.Size = New System.Drawing.Size(57, 21)
        Me.bt_Komm_Cancel.TabIndex = 3
        Me.bt_Komm_Cancel.Text = "Abbruch"
        Me.bt_Komm_Cancel.UseVisualStyleBackColor = True
        '
        'GalvaTor_Komm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 261)
        Me.Controls.Add(Me.bt_Komm_Cancel)
        Me.Controls.Add(Me.bt_Komm_Del)
        Me.Controls.Add(Me.bt_Komm_OK)
        Me.Controls.Add(Me.rbt_Komm_Text)
        Me.Name = "GalvaTor_Komm"
        Me.Text = "GalvaTor Kommentar"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rbt_Komm_Text As System.Windows.Forms.RichTextBox
    Friend WithEvents bt_Komm_OK As System.Windows.Forms.Button
    Friend WithEvents bt_Komm_Del As System.Windows.Forms.Button
    Friend WithEvents bt_Komm_Cancel As System.Windows.Forms.Button
End Class
