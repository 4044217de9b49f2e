<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GalvaTor_Sort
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
        Me.lbl_Sort_ID = New System.Windows.Forms.Label()
        Me.lbl_Sort_StOrt = New System.Windows.Forms.Label()
        Me.lbl_Sort_StDat = New System.Windows.Forms.Label()
        Me.lbl_Sort_GebOrt = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl_Sort_Vorname = New System.Windows.Forms.Label()
        Me.lbl_Sort_GebName = New System.Windows.Forms.Label()
        Me.lbl_Sort_NameZ = New System.Windows.Forms.Label()
        Me.gbx_Sort = New System.Windows.Forms.GroupBox()
        Me.Tx_Sort_StOrt = New System.Windows.Forms.TextBox()
        Me.Tx_Sort_StDat = New System.Windows.Forms.TextBox()
        Me.Tx_Sort_GebOrt = New System.Windows.Forms.TextBox()
        Me.Tx_Sort_Vorname = New System.Windows.Forms.TextBox()
        Me.Tx_Sort_GebDat = New System.Windows.Forms.TextBox()
        Me.Tx_Sort_GebName = New System.Windows.Forms.TextBox()
        Me.Tx_Sort_NameZ = New System.Windows.Forms.TextBox()
        Me.Tx_Sort_Name = New System.Windows.Forms.TextBox()
        Me.Tx_Sort_ID = New System.Windows.Forms.TextBox()
        Me.lbl_Sort_Name = New System.Windows.Forms.Label()
        Me.lbl_Sort_Text = New System.Windows.Forms.Label()
        Me.Bt_Sort_OK = New System.Windows.Forms.Button()
        Me.Bt_Sort_Cancel = New System.Windows.Forms.Button()
        Me.Bt_Sort_Clear = New System.Windows.Forms.Button()
        Me.gbx_Sort.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Sort_ID
        '
        Me.lbl_Sort_ID.AutoSize = True
        Me.lbl_Sort_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Sort_ID.Location = New System.Drawing.Point(17, 28)
        Me.lbl_Sort_ID.MinimumSize = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_ID.Name = "lbl_Sort_ID"
        Me.lbl_Sort_ID.Size = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_ID.TabIndex = 12
        Me.lbl_Sort_ID.Text = "ID"
        Me.lbl_Sort_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Sort_StOrt
        '
        Me.lbl_Sort_StOrt.AutoSize = True
        Me.lbl_Sort_StOrt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Sort_StOrt.Location = New System.Drawing.Point(17, 180)
        Me.lbl_Sort_StOrt.MinimumSize = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_StOrt.Name = "lbl_Sort_StOrt"
        Me.lbl_Sort_StOrt.Size = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_StOrt.TabIndex = 14
        Me.lbl_Sort_StOrt.Text = "Sterbeort"
        Me.lbl_Sort_StOrt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Sort_StDat
        '
        Me.lbl_Sort_StDat.AutoSize = True
        Me.lbl_Sort_StDat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Sort_StDat.Location = New System.Drawing.Point(17, 161)
        Me.lbl_Sort_StDat.MinimumSize = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_StDat.Name = "lbl_Sort_StDat"
        Me.lbl_Sort_StDat.Size = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_StDat.TabIndex = 15
        Me.lbl_Sort_StDat.Text = "Sterbedatum"
        Me.lbl_Sort_StDat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Sort_GebOrt
        '
        Me.lbl_Sort_GebOrt.AutoSize = True
        Me.lbl_Sort_GebOrt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Sort_GebOrt.Location = New System.Drawing.Point(17, 142)
        Me.lbl_Sort_GebOrt.MinimumSize = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_GebOrt.Name = "lbl_Sort_GebOrt"
        Me.lbl_Sort_GebOrt.Size = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_GebOrt.TabIndex = 16
        Me.lbl_Sort_GebOrt.Text = "Geburtsort"
        Me.lbl_Sort_GebOrt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(17, 123)
        Me.Label5.MinimumSize = New System.Drawing.Size(75, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 18)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Geburtsdatum"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Sort_Vorname
        '
        Me.lbl_Sort_Vorname.AutoSize = True
        Me.lbl_Sort_Vorname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Sort_Vorname.Location = New System.Drawing.Point(17, 104)
        Me.lbl_Sort_Vorname.MinimumSize = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_Vorname.Name = "lbl_Sort_Vorname"
        Me.lbl_Sort_Vorname.Size = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_Vorname.TabIndex = 18
        Me.lbl_Sort_Vorname.Text = "Vorname"
        Me.lbl_Sort_Vorname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Sort_GebName
        '
        Me.lbl_Sort_GebName.AutoSize = True
        Me.lbl_Sort_GebName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Sort_GebName.Location = New System.Drawing.Point(17, 85)
        Me.lbl_Sort_GebName.MinimumSize = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_GebName.Name = "lbl_Sort_GebName"
        Me.lbl_Sort_GebName.Size = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_GebName.TabIndex = 19
        Me.lbl_Sort_GebName.Text = "Geburtsname"
        Me.lbl_Sort_GebName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Sort_NameZ
        '
        Me.lbl_Sort_NameZ.AutoSize = True
        Me.lbl_Sort_NameZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Sort_NameZ.Location = New System.Drawing.Point(17, 66)
        Me.lbl_Sort_NameZ.MinimumSize = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_NameZ.Name = "lbl_Sort_NameZ"
        Me.lbl_Sort_NameZ.Size = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_NameZ.TabIndex = 20
        Me.lbl_Sort_NameZ.Text = "NameZusatz"
        Me.lbl_Sort_NameZ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbx_Sort
        '
        Me.gbx_Sort.Controls.Add(Me.Tx_Sort_StOrt)
        Me.gbx_Sort.Controls.Add(Me.Tx_Sort_StDat)
        Me.gbx_Sort.Controls.Add(Me.Tx_Sort_GebOrt)
        Me.gbx_Sort.Controls.Add(Me.Tx_Sort_Vorname)
        Me.gbx_Sort.Controls.Add(Me.Tx_Sort_GebDat)
        Me.gbx_Sort.Controls.Add(Me.Tx_Sort_GebName)
        Me.gbx_Sort.Controls.Add(Me.Tx_Sort_NameZ)
        Me.gbx_Sort.Controls.Add(Me.Tx_Sort_Name)
        Me.gbx_Sort.Controls.Add(Me.Tx_Sort_ID)
        Me.gbx_Sort.Controls.Add(Me.lbl_Sort_Name)
        Me.gbx_Sort.Controls.Add(Me.lbl_Sort_NameZ)
        Me.gbx_Sort.Controls.Add(Me.lbl_Sort_GebName)
        Me.gbx_Sort.Controls.Add(Me.lbl_Sort_Vorname)
        Me.gbx_Sort.Controls.Add(Me.Label5)
        Me.gbx_Sort.Controls.Add(Me.lbl_Sort_GebOrt)
        Me.gbx_Sort.Controls.Add(Me.lbl_Sort_StDat)
        Me.gbx_Sort.Controls.Add(Me.lbl_Sort_StOrt)
        Me.gbx_Sort.Controls.Add(Me.lbl_Sort_ID)
        Me.gbx_Sort.Location = New System.Drawing.Point(28, 49)
        Me.gbx_Sort.Name = "gbx_Sort"
        Me.gbx_Sort.Size = New System.Drawing.Size(158, 210)
        Me.gbx_Sort.TabIndex = 13
        Me.gbx_Sort.TabStop = False
        Me.gbx_Sort.Text = "Sortieren"
        '
        'Tx_Sort_StOrt
        '
        Me.Tx_Sort_StOrt.Location = New System.Drawing.Point(89, 179)
        Me.Tx_Sort_StOrt.MaximumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_StOrt.MinimumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_StOrt.Name = "Tx_Sort_StOrt"
        Me.Tx_Sort_StOrt.Size = New System.Drawing.Size(18, 20)
        Me.Tx_Sort_StOrt.TabIndex = 30
        '
        'Tx_Sort_StDat
        '
        Me.Tx_Sort_StDat.Location = New System.Drawing.Point(89, 160)
        Me.Tx_Sort_StDat.MaximumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_StDat.MinimumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_StDat.Name = "Tx_Sort_StDat"
        Me.Tx_Sort_StDat.Size = New System.Drawing.Size(18, 20)
        Me.Tx_Sort_StDat.TabIndex = 29
        '
        'Tx_Sort_GebOrt
        '
        Me.Tx_Sort_GebOrt.Location = New System.Drawing.Point(89, 141)
        Me.Tx_Sort_GebOrt.MaximumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_GebOrt.MinimumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_GebOrt.Name = "Tx_Sort_GebOrt"
        Me.Tx_Sort_GebOrt.Size = New System.Drawing.Size(18, 20)
        Me.Tx_Sort_GebOrt.TabIndex = 28
        '
        'Tx_Sort_Vorname
        '
        Me.Tx_Sort_Vorname.Location = New System.Drawing.Point(89, 103)
        Me.Tx_Sort_Vorname.MaximumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_Vorname.MinimumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_Vorname.Name = "Tx_Sort_Vorname"
        Me.Tx_Sort_Vorname.Size = New System.Drawing.Size(18, 20)
        Me.Tx_Sort_Vorname.TabIndex = 27
        '
        'Tx_Sort_GebDat
        '
        Me.Tx_Sort_GebDat.Location = New System.Drawing.Point(89, 122)
        Me.Tx_Sort_GebDat.MaximumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_GebDat.MinimumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_GebDat.Name = "Tx_Sort_GebDat"
        Me.Tx_Sort_GebDat.Size = New System.Drawing.Size(18, 20)
        Me.Tx_Sort_GebDat.TabIndex = 26
        '
        'Tx_Sort_GebName
        '
        Me.Tx_Sort_GebName.Location = New System.Drawing.Point(89, 84)
        Me.Tx_Sort_GebName.MaximumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_GebName.MinimumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_GebName.Name = "Tx_Sort_GebName"
        Me.Tx_Sort_GebName.Size = New System.Drawing.Size(18, 20)
        Me.Tx_Sort_GebName.TabIndex = 25
        '
        'Tx_Sort_NameZ
        '
        Me.Tx_Sort_NameZ.Location = New System.Drawing.Point(89, 65)
        Me.Tx_Sort_NameZ.MaximumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_NameZ.MinimumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_NameZ.Name = "Tx_Sort_NameZ"
        Me.Tx_Sort_NameZ.Size = New System.Drawing.Size(18, 20)
        Me.Tx_Sort_NameZ.TabIndex = 24
        '
        'Tx_Sort_Name
        '
        Me.Tx_Sort_Name.Location = New System.Drawing.Point(89, 46)
        Me.Tx_Sort_Name.MaximumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_Name.MinimumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_Name.Name = "Tx_Sort_Name"
        Me.Tx_Sort_Name.Size = New System.Drawing.Size(18, 20)
        Me.Tx_Sort_Name.TabIndex = 23
        '
        'Tx_Sort_ID
        '
        Me.Tx_Sort_ID.Location = New System.Drawing.Point(89, 27)
        Me.Tx_Sort_ID.MaximumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_ID.MinimumSize = New System.Drawing.Size(18, 18)
        Me.Tx_Sort_ID.Name = "Tx_Sort_ID"
        Me.Tx_Sort_ID.Size = New System.Drawing.Size(18, 20)
        Me.Tx_Sort_ID.TabIndex = 22
        '
        'lbl_Sort_Name
        '
        Me.lbl_Sort_Name.AutoSize = True
        Me.lbl_Sort_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Sort_Name.Location = New System.Drawing.Point(17, 47)
        Me.lbl_Sort_Name.MinimumSize = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_Name.Name = "lbl_Sort_Name"
        Me.lbl_Sort_Name.Size = New System.Drawing.Size(75, 18)
        Me.lbl_Sort_Name.TabIndex = 21
        Me.lbl_Sort_Name.Text = "Name"
        Me.lbl_Sort_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Sort_Text
        '
        Me.lbl_Sort_Text.AutoSize = True
        Me.lbl_Sort_Text.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Sort_Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Sort_Text.Location = New System.Drawing.Point(25, 7)
        Me.lbl_Sort_Text.Name = "lbl_Sort_Text"
        Me.lbl_Sort_Text.Size = New System.Drawing.Size(196, 17)
        Me.lbl_Sort_Text.TabIndex = 14
        Me.lbl_Sort_Text.Text = "Bitte Sortier-Reihenfolge festlegen"
        '
        'Bt_Sort_OK
        '
        Me.Bt_Sort_OK.Location = New System.Drawing.Point(28, 325)
        Me.Bt_Sort_OK.Name = "Bt_Sort_OK"
        Me.Bt_Sort_OK.Size = New System.Drawing.Size(60, 32)
        Me.Bt_Sort_OK.TabIndex = 15
        Me.Bt_Sort_OK.Text = "OK"
        Me.Bt_Sort_OK.UseVisualStyleBackColor = True
        '
        'Bt_Sort_Cancel
        '
        Me.Bt_Sort_Cancel.Location = New System.Drawing.Point(107, 325)
        Me.Bt_Sort_Cancel.Name = "Bt_Sort_Cancel"
        Me.Bt_Sort_Cancel.Size = New System.Drawing.Size(56, 32)
        Me.Bt_Sort_Cancel.TabIndex = 16
        Me.Bt_Sort_Cancel.Text = "Abbruch"
        Me.Bt_Sort_Cancel.UseVisualStyleBackColor = True
        '
        'Bt_Sort_Clear
        '
        Me.Bt_Sort_Clear.Location = New System.Drawing.Point(184, 326)
        Me.Bt_Sort_Clear.Name = "Bt_Sort_Clear"
        Me.Bt_Sort_Clear.Size = New System.Drawing.Size(56, 31)
        Me.Bt_Sort_Clear.TabIndex = 17
        Me.Bt_Sort_Clear.Text = "Löschen"
        Me.Bt_Sort_Clear.UseVisualStyleBackColor = True
        '
        'GalvaTor_Sort
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(309, 369)
        Me.Controls.Add(Me.Bt_Sort_Clear)
        Me.Controls.Add(Me.Bt_Sort_Cancel)
        Me.Controls.Add(Me.Bt_Sort_OK)
        Me.Controls.Add(Me.lbl_Sort_Text)
        Me.Controls.Add(Me.gbx_Sort)
        Me.Name = "GalvaTor_Sort"
        Me.Text = "Sortierfolge"
        Me.gbx_Sort.ResumeLayout(False)
        Me.gbx_Sort.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl_Sort_ID As Label
    Friend WithEvents lbl_Sort_StOrt As Label
    Friend WithEvents lbl_Sort_StDat As Label
    Friend WithEvents lbl_Sort_GebOrt As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lbl_Sort_Vorname As Label
    Friend WithEvents lbl_Sort_GebName As Label
    Friend WithEvents lbl_Sort_NameZ As Label
    Friend WithEvents gbx_Sort As GroupBox
    Friend WithEvents Tx_Sort_StOrt As TextBox
    Friend WithEvents Tx_Sort_StDat As TextBox
    Friend WithEvents Tx_Sort_GebOrt As TextBox
    Friend WithEvents Tx_Sort_Vorname As TextBox
    Friend WithEvents Tx_Sort_GebDat As TextBox
    Friend WithEvents Tx_Sort_GebName As TextBox
    Friend WithEvents Tx_Sort_NameZ As TextBox
    Friend WithEvents Tx_Sort_Name As TextBox
    Friend WithEvents Tx_Sort_ID As TextBox
    Friend WithEvents lbl_Sort_Name As Label
    Friend WithEvents lbl_Sort_Text As Label
    Friend WithEvents Bt_Sort_OK As Button
    Friend WithEvents Bt_Sort_Cancel As Button
    Friend WithEvents Bt_Sort_Clear As Button
End Class
