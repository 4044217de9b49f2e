<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GalvaTor_PersK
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
        Me.lbl_301_Header = New System.Windows.Forms.Label()
        Me.gbx_301_Pers = New System.Windows.Forms.GroupBox()
        Me.tx_301_Geschl = New System.Windows.Forms.TextBox()
        Me.lbl_301_Geschl = New System.Windows.Forms.Label()
        Me.tx_301_ID = New System.Windows.Forms.TextBox()
        Me.lbl_301_ID = New System.Windows.Forms.Label()
        Me.tx_301_GDat_P2 = New System.Windows.Forms.TextBox()
        Me.tx_301_GDat_P1 = New System.Windows.Forms.TextBox()
        Me.tx_301_GDat_JJ = New System.Windows.Forms.TextBox()
        Me.tx_301_GDat_MM = New System.Windows.Forms.TextBox()
        Me.tx_301_GDat_TT = New System.Windows.Forms.TextBox()
        Me.tx_301_GDat = New System.Windows.Forms.TextBox()
        Me.tx_301_Vorname = New System.Windows.Forms.TextBox()
        Me.tx_301_GebName = New System.Windows.Forms.TextBox()
        Me.tx_301_Name = New System.Windows.Forms.TextBox()
        Me.lbl_301_GDat = New System.Windows.Forms.Label()
        Me.lbl_301_Vorname = New System.Windows.Forms.Label()
        Me.lbl_301_GebName = New System.Windows.Forms.Label()
        Me.lbl_301_Name = New System.Windows.Forms.Label()
        Me.bt_301_OK = New System.Windows.Forms.Button()
        Me.bt_301_Cancel = New System.Windows.Forms.Button()
        Me.gbx_301_Pers.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_301_Header
        '
        Me.lbl_301_Header.AutoSize = True
        Me.lbl_301_Header.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_301_Header.Location = New System.Drawing.Point(21, 23)
        Me.lbl_301_Header.Name = "lbl_301_Header"
        Me.lbl_301_Header.Size = New System.Drawing.Size(172, 15)
        Me.lbl_301_Header.TabIndex = 0
        Me.lbl_301_Header.Text = "Kurzerfassung von Personendaten"
        '
        'gbx_301_Pers
        '
        Me.gbx_301_Pers.Controls.Add(Me.tx_301_Geschl)
        Me.gbx_301_Pers.Controls.Add(Me.lbl_301_Geschl)
        Me.gbx_301_Pers.Controls.Add(Me.tx_301_ID)
        Me.gbx_301_Pers.Controls.Add(Me.lbl_301_ID)
        Me.gbx_301_Pers.Controls.Add(Me.tx_301_GDat_P2)
        Me.gbx_301_Pers.Controls.Add(Me.tx_301_GDat_P1)
        Me.gbx_301_Pers.Controls.Add(Me.tx_301_GDat_JJ)
        Me.gbx_301_Pers.Controls.Add(Me.tx_301_GDat_MM)
        Me.gbx_301_Pers.Controls.Add(Me.tx_301_GDat_TT)
        Me.gbx_301_Pers.Controls.Add(Me.tx_301_GDat)
        Me.gbx_301_Pers.Controls.Add(Me.tx_301_Vorname)
        Me.gbx_301_Pers.Controls.Add(Me.tx_301_GebName)
        Me.gbx_301_Pers.Controls.Add(Me.tx_301_Name)
        Me.gbx_301_Pers.Controls.Add(Me.lbl_301_GDat)
        Me.gbx_301_Pers.Controls.Add(Me.lbl_301_Vorname)
        Me.gbx_301_Pers.Controls.Add(Me.lbl_301_GebName)
        Me.gbx_301_Pers.Controls.Add(Me.lbl_301_Name)
        Me.gbx_301_Pers.Location = New System.Drawing.Point(20, 79)
        Me.gbx_301_Pers.Name = "gbx_301_Pers"
        Me.gbx_301_Pers.Size = New System.Drawing.Size(616, 209)
        Me.gbx_301_Pers.TabIndex = 1
        Me.gbx_301_Pers.TabStop = False
        Me.gbx_301_Pers.Text = "Personendaten"
        '
        'tx_301_Geschl
        '
        Me.tx_301_Geschl.Location = New System.Drawing.Point(121, 116)
        Me.tx_301_Geschl.Name = "tx_301_Geschl"
        Me.tx_301_Geschl.Size = New System.Drawing.Size(100, 20)
        Me.tx_301_Geschl.TabIndex = 16
        '
        'lbl_301_Geschl
        '
        Me.lbl_301_Geschl.AutoSize = True
        Me.lbl_301_Geschl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_301_Geschl.Location = New System.Drawing.Point(19, 122)
        Me.lbl_301_Geschl.Name = "lbl_301_Geschl"
        Me.lbl_301_Geschl.Size = New System.Drawing.Size(63, 15)
        Me.lbl_301_Geschl.TabIndex = 15
        Me.lbl_301_Geschl.Text = "Geschlecht"
        '
        'tx_301_ID
        '
        Me.tx_301_ID.Location = New System.Drawing.Point(121, 11)
        Me.tx_301_ID.Name = "tx_301_ID"
        Me.tx_301_ID.Size = New System.Drawing.Size(100, 20)
        Me.tx_301_ID.TabIndex = 14
        '
        'lbl_301_ID
        '
        Me.lbl_301_ID.AutoSize = True
        Me.lbl_301_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_301_ID.Location = New System.Drawing.Point(19, 16)
        Me.lbl_301_ID.Name = "lbl_301_ID"
        Me.lbl_301_ID.Size = New System.Drawing.Size(20, 15)
        Me.lbl_301_ID.TabIndex = 13
        Me.lbl_301_ID.Text = "ID"
        '
        'tx_301_GDat_P2
        '
        Me.tx_301_GDat_P2.Location = New System.Drawing.Point(311, 122)
        Me.tx_301_GDat_P2.Name = "tx_301_GDat_P2"
        Me.tx_301_GDat_P2.Size = New System.Drawing.Size(10, 20)
        Me.tx_301_GDat_P2.TabIndex = 12
        '
        'tx_301_GDat_P1
        '
        Me.tx_301_GDat_P1.Location = New System.Drawing.Point(268, 122)
        Me.tx_301_GDat_P1.Name = "tx_301_GDat_P1"
        Me.tx_301_GDat_P1.Size = New System.Drawing.Size(10, 20)
        Me.tx_301_GDat_P1.TabIndex = 11
        '
        'tx_301_GDat_JJ
        '
        Me.tx_301_GDat_JJ.Location = New System.Drawing.Point(326, 122)
        Me.tx_301_GDat_JJ.Name = "tx_301_GDat_JJ"
        Me.tx_301_GDat_JJ.Size = New System.Drawing.Size(19, 20)
        Me.tx_301_GDat_JJ.TabIndex = 10
        '
        'tx_301_GDat_MM
        '
        Me.tx_301_GDat_MM.Location = New System.Drawing.Point(286, 122)
        Me.tx_301_GDat_MM.Name = "tx_301_GDat_MM"
        Me.tx_301_GDat_MM.Size = New System.Drawing.Size(19, 20)
        Me.tx_301_GDat_MM.TabIndex = 9
        '
        'tx_301_GDat_TT
        '
        Me.tx_301_GDat_TT.Location = New System.Drawing.Point(247, 122)
        Me.tx_301_GDat_TT.Name = "tx_301_GDat_TT"
        Me.tx_301_GDat_TT.Size = New System.Drawing.Size(15, 20)
        Me.tx_301_GDat_TT.TabIndex = 8
        '
        'tx_301_GDat
        '
        Me.tx_301_GDat.Location = New System.Drawing.Point(121, 142)
        Me.tx_301_GDat.Name = "tx_301_GDat"
        Me.tx_301_GDat.Size = New System.Drawing.Size(100, 20)
        Me.tx_301_GDat.TabIndex = 7
        '
        'tx_301_Vorname
        '
        Me.tx_301_Vorname.Location = New System.Drawing.Point(121, 89)
        Me.tx_301_Vorname.Name = "tx_301_Vorname"
        Me.tx_301_Vorname.Size = New System.Drawing.Size(100, 20)
        Me.tx_301_Vorname.TabIndex = 6
        '
        'tx_301_GebName
        '
        Me.tx_301_GebName.Location = New System.Drawing.Point(121, 65)
        Me.tx_301_GebName.Name = "tx_301_GebName"
        Me.tx_301_GebName.Size = New System.Drawing.Size(100, 20)
        Me.tx_301_GebName.TabIndex = 5
        '
        'tx_301_Name
        '
        Me.tx_301_Name.Location = New System.Drawing.Point(121, 40)
        Me.tx_301_Name.Name = "tx_301_Name"
        Me.tx_301_Name.Size = New System.Drawing.Size(100, 20)
        Me.tx_301_Name.TabIndex = 4
        '
        'lbl_301_GDat
        '
        Me.lbl_301_GDat.AutoSize = True
        Me.lbl_301_GDat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_301_GDat.Location = New System.Drawing.Point(19, 147)
        Me.lbl_301_GDat.Name = "lbl_301_GDat"
        Me.lbl_301_GDat.Size = New System.Drawing.Size(63, 15)
        Me.lbl_301_GDat.TabIndex = 3
        Me.lbl_301_GDat.Text = "Geb.Datum"
        '
        'lbl_301_Vorname
        '
        Me.lbl_301_Vorname.AutoSize = True
        Me.lbl_301_Vorname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_301_Vorname.Location = New System.Drawing.Point(19, 94)
        Me.lbl_301_Vorname.Name = "lbl_301_Vorname"
        Me.lbl_301_Vorname.Size = New System.Drawing.Size(51, 15)
        Me.lbl_301_Vorname.TabIndex = 2
        Me.lbl_301_Vorname.Text = "Vorname"
        '
        'lbl_301_GebName
        '
        Me.lbl_301_GebName.AutoSize = True
        Me.lbl_301_GebName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_301_GebName.Location = New System.Drawing.Point(19, 65)
        Me.lbl_301_GebName.Name = "lbl_301_GebName"
        Me.lbl_301_GebName.Size = New System.Drawing.Size(60, 15)
        Me.lbl_301_GebName.TabIndex = 1
        Me.lbl_301_GebName.Text = "Geb.Name"
        '
        'lbl_301_Name
        '
        Me.lbl_301_Name.AutoSize = True
        Me.lbl_301_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_301_Name.Location = New System.Drawing.Point(19, 39)
        Me.lbl_301_Name.Name = "lbl_301_Name"
        Me.lbl_301_Name.Size = New System.Drawing.Size(37, 15)
        Me.lbl_301_Name.TabIndex = 0
        Me.lbl_301_Name.Text = "Name"
        '
        'bt_301_OK
        '
        Me.bt_301_OK.Location = New System.Drawing.Point(27, 316)
        Me.bt_301_OK.Name = "bt_301_OK"
        Me.bt_301_OK.Size = New System.Drawing.Size(36, 33)
        Me.bt_301_OK.TabIndex = 2
        Me.bt_301_OK.Text = "OK"
        Me.bt_301_OK.UseVisualStyleBackColor = True
        '
        'bt_301_Cancel
        '
        Me.bt_301_Cancel.Location = New System.Drawing.Point(96, 316)
        Me.bt_301_Cancel.Name = "bt_301_Cancel"
        Me.bt_301_Cancel.Size = New System.Drawing.Size(36, 33)
        Me.bt_301_Cancel.TabIndex = 3
        Me.bt_301_Cancel.Text = "Abbruch"
        Me.bt_301_Cancel.UseVisualStyleBackColor = True
        '
        'GalvaTor_PersK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 447)
        Me.Controls.Add(Me.bt_301_Cancel)
        Me.Controls.Add(Me.bt_301_OK)
        Me.Controls.Add(Me.gbx_301_Pers)
        Me.Controls.Add(Me.lbl_301_Header)
        Me.Name = "GalvaTor_PersK"
        Me.Text = "GalvaTor Kurzerfassung"
        Me.gbx_301_Pers.ResumeLayout(False)
        Me.gbx_301_Pers.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl_301_Header As Label
    Friend WithEvents gbx_301_Pers As GroupBox
    Friend WithEvents tx_301_GDat As TextBox
    Friend WithEvents tx_301_Vorname As TextBox
    Friend WithEvents tx_301_GebName As TextBox
    Friend WithEvents tx_301_Name As TextBox
    Friend WithEvents lbl_301_GDat As Label
    Friend WithEvents lbl_301_Vorname As Label
    Friend WithEvents lbl_301_GebName As Label
    Friend WithEvents lbl_301_Name As Label
    Friend WithEvents tx_301_GDat_P2 As TextBox
    Friend WithEvents tx_301_GDat_P1 As TextBox
    Friend WithEvents tx_301_GDat_JJ As TextBox
    Friend WithEvents tx_301_GDat_MM As TextBox
    Friend WithEvents tx_301_GDat_TT As TextBox
    Friend WithEvents bt_301_OK As Button
    Friend WithEvents bt_301_Cancel As Button
    Friend WithEvents tx_301_ID As TextBox
    Friend WithEvents lbl_301_ID As Label
    Friend WithEvents tx_301_Geschl As TextBox
    Friend WithEvents lbl_301_Geschl As Label
End Class
