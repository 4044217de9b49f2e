<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GalvaTor_DB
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
        Me.bt_DBC_OK = New System.Windows.Forms.Button
        Me.bt_DBC_Cancel = New System.Windows.Forms.Button
        Me.lbx_DBC = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'bt_DBC_OK
        '
        Me.bt_DBC_OK.Location = New System.Drawing.Point(35, 152)
        Me.bt_DBC_OK.Name = "bt_DBC_OK"
        Me.bt_DBC_OK.Size = New System.Drawing.Size(78, 26)
        Me.bt_DBC_OK.TabIndex = 1
        Me.bt_DBC_OK.Text = "OK"
        Me.bt_DBC_OK.UseVisualStyleBackColor = True
        '
        'bt_DBC_Cancel
        '
        Me.bt_DBC_Cancel.Location = New System.Drawing.Point(143, 157)
        Me.bt_DBC_Cancel.Name = "bt_DBC_Cancel"
        Me.bt_DBC_Cancel.Size = New System.Drawing.Size(91, 21)
        Me.bt_DBC_Cancel.TabIndex = 3
        Me.bt_DBC_Cancel.Text = "Abbruch"
        Me.bt_DBC_Cancel.UseVisualStyleBackColor = True
        '
        'lbx_DBC
        '
        Me.lbx_DBC.FormattingEnabled = True
        Me.lbx_DBC.Location = New System.Drawing.Point(35, 32)
        Me.lbx_DBC.Name = "lbx_DBC"
        Me.lbx_DBC.Size = New System.Drawing.Size(199, 95)
        Me.lbx_DBC.TabIndex = 4
        '
        'GalvaTor_DB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(269, 211)
        Me.Controls.Add(Me.lbx_DBC)
        Me.Controls.Add(Me.bt_DBC_Cancel)
        Me.Controls.Add(Me.bt_DBC_OK)
        Me.Name = "GalvaTor_DB"
        Me.Text = "GalvaTor DB-Auswahl"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bt_DBC_OK As System.Windows.Forms.Button
    Friend WithEvents bt_DBC_Cancel As System.Windows.Forms.Button
    Friend WithEvents lbx_DBC As System.Windows.Forms.ListBox
End Class
