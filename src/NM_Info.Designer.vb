<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NM_Info
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lbl_Info00 = New System.Windows.Forms.Label()
        Me.Lbl_Info01 = New System.Windows.Forms.Label()
        Me.Lbl_Info02 = New System.Windows.Forms.Label()
        Me.Lbl_Info03 = New System.Windows.Forms.Label()
        Me.Lbl_Info04 = New System.Windows.Forms.Label()
        Me.Lbl_Info05 = New System.Windows.Forms.Label()
        Me.Lbl_Info06 = New System.Windows.Forms.Label()
        Me.Lbl_Info07 = New System.Windows.Forms.Label()
        Me.Lbl_Info08 = New System.Windows.Forms.Label()
        Me.Lbl_Info01Z = New System.Windows.Forms.Label()
        Me.Lbl_Info02Z = New System.Windows.Forms.Label()
        Me.Lbl_Info03Z = New System.Windows.Forms.Label()
        Me.Lbl_Info05Z = New System.Windows.Forms.Label()
        Me.Lbl_Info06Z = New System.Windows.Forms.Label()
        Me.Lbl_Info07Z = New System.Windows.Forms.Label()
        Me.Lbl_Info08Z = New System.Windows.Forms.Label()
        Me.Lbl_Info04Z = New System.Windows.Forms.Label()
        Me.Lbl_Info09 = New System.Windows.Forms.Label()
        Me.Lbl_Info09Z = New System.Windows.Forms.Label()
        Me.Lbl_Info10 = New System.Windows.Forms.Label()
        Me.Lbl_Info11 = New System.Windows.Forms.Label()
        Me.Lbl_Info10Z = New System.Windows.Forms.Label()
        Me.Lbl_Info11Z = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_Info00
        '
        Me.Lbl_Info00.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl_Info00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Info00.Location = New System.Drawing.Point(17, 9)
        Me.Lbl_Info00.Name = "lbl_Info00"
        Me.Lbl_Info00.Size = New System.Drawing.Size(340, 26)
        Me.Lbl_Info00.TabIndex = 0
        Me.Lbl_Info00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info01
        '
        Me.Lbl_Info01.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl_Info01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info01.Location = New System.Drawing.Point(16, 55)
        Me.Lbl_Info01.Name = "lbl_Info01"
        Me.Lbl_Info01.Size = New System.Drawing.Size(200, 20)
        Me.Lbl_Info01.TabIndex = 1
        Me.Lbl_Info01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info02
        '
        Me.Lbl_Info02.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl_Info02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info02.Location = New System.Drawing.Point(16, 85)
        Me.Lbl_Info02.Name = "lbl_Info02"
        Me.Lbl_Info02.Size = New System.Drawing.Size(200, 20)
        Me.Lbl_Info02.TabIndex = 2
        Me.Lbl_Info02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info03
        '
        Me.Lbl_Info03.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl_Info03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info03.Location = New System.Drawing.Point(16, 115)
        Me.Lbl_Info03.Name = "lbl_Info03"
        Me.Lbl_Info03.Size = New System.Drawing.Size(200, 20)
        Me.Lbl_Info03.TabIndex = 3
        Me.Lbl_Info03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info04
        '
        Me.Lbl_Info04.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl_Info04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info04.Location = New System.Drawing.Point(16, 146)
        Me.Lbl_Info04.Name = "lbl_Info04"
        Me.Lbl_Info04.Size = New System.Drawing.Size(200, 20)
        Me.Lbl_Info04.TabIndex = 4
        Me.Lbl_Info04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info05
        '
        Me.Lbl_Info05.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl_Info05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info05.Location = New System.Drawing.Point(16, 177)
        Me.Lbl_Info05.Name = "lbl_Info05"
        Me.Lbl_Info05.Size = New System.Drawing.Size(200, 20)
        Me.Lbl_Info05.TabIndex = 5
        Me.Lbl_Info05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info06
        '
        Me.Lbl_Info06.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl_Info06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info06.Location = New System.Drawing.Point(16, 207)
        Me.Lbl_Info06.Name = "lbl_Info06"
        Me.Lbl_Info06.Size = New System.Drawing.Size(200, 20)
        Me.Lbl_Info06.TabIndex = 6
        Me.Lbl_Info06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info07
        '
        Me.Lbl_Info07.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl_Info07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info07.Location = New System.Drawing.Point(17, 240)
        Me.Lbl_Info07.Name = "lbl_Info07"
        Me.Lbl_Info07.Size = New System.Drawing.Size(200, 20)
        Me.Lbl_Info07.TabIndex = 7
        Me.Lbl_Info07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info08
        '
        Me.Lbl_Info08.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl_Info08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info08.Location = New System.Drawing.Point(16, 271)
        Me.Lbl_Info08.Name = "lbl_Info08"
        Me.Lbl_Info08.Size = New System.Drawing.Size(200, 20)
        Me.Lbl_Info08.TabIndex = 8
        Me.Lbl_Info08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info01Z
        '
        Me.Lbl_Info01Z.AutoSize = True
        Me.Lbl_Info01Z.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_Info01Z.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info01Z.Location = New System.Drawing.Point(257, 56)
        Me.Lbl_Info01Z.MaximumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info01Z.MinimumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info01Z.Name = "lbl_Info01Z"
        Me.Lbl_Info01Z.Size = New System.Drawing.Size(100, 20)
        Me.Lbl_Info01Z.TabIndex = 9
        Me.Lbl_Info01Z.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info02Z
        '
        Me.Lbl_Info02Z.AutoSize = True
        Me.Lbl_Info02Z.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_Info02Z.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info02Z.Location = New System.Drawing.Point(257, 86)
        Me.Lbl_Info02Z.MaximumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info02Z.MinimumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info02Z.Name = "lbl_Info02Z"
        Me.Lbl_Info02Z.Size = New System.Drawing.Size(100, 20)
        Me.Lbl_Info02Z.TabIndex = 10
        Me.Lbl_Info02Z.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info03Z
        '
        Me.Lbl_Info03Z.AutoSize = True
        Me.Lbl_Info03Z.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_Info03Z.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info03Z.Location = New System.Drawing.Point(257, 116)
        Me.Lbl_Info03Z.MaximumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info03Z.MinimumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info03Z.Name = "lbl_Info03Z"
        Me.Lbl_Info03Z.Size = New System.Drawing.Size(100, 20)
        Me.Lbl_Info03Z.TabIndex = 11
        Me.Lbl_Info03Z.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info05Z
        '
        Me.Lbl_Info05Z.AutoSize = True
        Me.Lbl_Info05Z.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_Info05Z.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info05Z.Location = New System.Drawing.Point(257, 178)
        Me.Lbl_Info05Z.MaximumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info05Z.MinimumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info05Z.Name = "lbl_Info05Z"
        Me.Lbl_Info05Z.Size = New System.Drawing.Size(100, 20)
        Me.Lbl_Info05Z.TabIndex = 12
        Me.Lbl_Info05Z.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info06Z
        '
        Me.Lbl_Info06Z.AutoSize = True
        Me.Lbl_Info06Z.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_Info06Z.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info06Z.Location = New System.Drawing.Point(257, 207)
        Me.Lbl_Info06Z.MaximumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info06Z.MinimumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info06Z.Name = "lbl_Info06Z"
        Me.Lbl_Info06Z.Size = New System.Drawing.Size(100, 20)
        Me.Lbl_Info06Z.TabIndex = 13
        Me.Lbl_Info06Z.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info07Z
        '
        Me.Lbl_Info07Z.AutoSize = True
        Me.Lbl_Info07Z.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_Info07Z.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info07Z.Location = New System.Drawing.Point(257, 240)
        Me.Lbl_Info07Z.MaximumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info07Z.MinimumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info07Z.Name = "lbl_Info07Z"
        Me.Lbl_Info07Z.Size = New System.Drawing.Size(100, 20)
        Me.Lbl_Info07Z.TabIndex = 14
        Me.Lbl_Info07Z.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info08Z
        '
        Me.Lbl_Info08Z.AutoSize = True
        Me.Lbl_Info08Z.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_Info08Z.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info08Z.Location = New System.Drawing.Point(257, 272)
        Me.Lbl_Info08Z.MaximumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info08Z.MinimumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info08Z.Name = "lbl_Info08Z"
        Me.Lbl_Info08Z.Size = New System.Drawing.Size(100, 20)
        Me.Lbl_Info08Z.TabIndex = 15
        Me.Lbl_Info08Z.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info04Z
        '
        Me.Lbl_Info04Z.AutoSize = True
        Me.Lbl_Info04Z.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_Info04Z.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info04Z.Location = New System.Drawing.Point(257, 147)
        Me.Lbl_Info04Z.MaximumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info04Z.MinimumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info04Z.Name = "lbl_Info04Z"
        Me.Lbl_Info04Z.Size = New System.Drawing.Size(100, 20)
        Me.Lbl_Info04Z.TabIndex = 16
        Me.Lbl_Info04Z.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info09
        '
        Me.Lbl_Info09.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl_Info09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info09.Location = New System.Drawing.Point(16, 307)
        Me.Lbl_Info09.Name = "lbl_Info09"
        Me.Lbl_Info09.Size = New System.Drawing.Size(200, 20)
        Me.Lbl_Info09.TabIndex = 17
        Me.Lbl_Info09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info09Z
        '
        Me.Lbl_Info09Z.AutoSize = True
        Me.Lbl_Info09Z.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_Info09Z.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info09Z.Location = New System.Drawing.Point(257, 308)
        Me.Lbl_Info09Z.MaximumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info09Z.MinimumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info09Z.Name = "lbl_Info09Z"
        Me.Lbl_Info09Z.Size = New System.Drawing.Size(100, 20)
        Me.Lbl_Info09Z.TabIndex = 18
        Me.Lbl_Info09Z.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info10
        '
        Me.Lbl_Info10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl_Info10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info10.Location = New System.Drawing.Point(17, 340)
        Me.Lbl_Info10.Name = "lbl_Info10"
        Me.Lbl_Info10.Size = New System.Drawing.Size(200, 20)
        Me.Lbl_Info10.TabIndex = 19
        Me.Lbl_Info10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info11
        '
        Me.Lbl_Info11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lbl_Info11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info11.Location = New System.Drawing.Point(17, 375)
        Me.Lbl_Info11.Name = "lbl_Info11"
        Me.Lbl_Info11.Size = New System.Drawing.Size(200, 20)
        Me.Lbl_Info11.TabIndex = 20
        Me.Lbl_Info11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info10Z
        '
        Me.Lbl_Info10Z.AutoSize = True
        Me.Lbl_Info10Z.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_Info10Z.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info10Z.Location = New System.Drawing.Point(257, 341)
        Me.Lbl_Info10Z.MaximumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info10Z.MinimumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info10Z.Name = "lbl_Info10Z"
        Me.Lbl_Info10Z.Size = New System.Drawing.Size(100, 20)
        Me.Lbl_Info10Z.TabIndex = 21
        Me.Lbl_Info10Z.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Info11Z
        '
        Me.Lbl_Info11Z.AutoSize = True
        Me.Lbl_Info11Z.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Lbl_Info11Z.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Info11Z.Location = New System.Drawing.Point(257, 376)
        Me.Lbl_Info11Z.MaximumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info11Z.MinimumSize = New System.Drawing.Size(100, 20)
        Me.Lbl_Info11Z.Name = "lbl_Info11Z"
        Me.Lbl_Info11Z.Size = New System.Drawing.Size(100, 20)
        Me.Lbl_Info11Z.TabIndex = 22
        Me.Lbl_Info11Z.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NM_Info
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 465)
        Me.Controls.Add(Me.Lbl_Info11Z)
        Me.Controls.Add(Me.Lbl_Info10Z)
        Me.Controls.Add(Me.Lbl_Info11)
        Me.Controls.Add(Me.Lbl_Info10)
        Me.Controls.Add(Me.Lbl_Info09Z)
        Me.Controls.Add(Me.Lbl_Info09)
        Me.Controls.Add(Me.Lbl_Info04Z)
        Me.Controls.Add(Me.Lbl_Info08Z)
        Me.Controls.Add(Me.Lbl_Info07Z)
        Me.Controls.Add(Me.Lbl_Info06Z)
        Me.Controls.Add(Me.Lbl_Info05Z)
        Me.Controls.Add(Me.Lbl_Info03Z)
        Me.Controls.Add(Me.Lbl_Info02Z)
        Me.Controls.Add(Me.Lbl_Info01Z)
        Me.Controls.Add(Me.Lbl_Info08)
        Me.Controls.Add(Me.Lbl_Info07)
        Me.Controls.Add(Me.Lbl_Info06)
        Me.Controls.Add(Me.Lbl_Info05)
        Me.Controls.Add(Me.Lbl_Info04)
        Me.Controls.Add(Me.Lbl_Info03)
        Me.Controls.Add(Me.Lbl_Info02)
        Me.Controls.Add(Me.Lbl_Info01)
        Me.Controls.Add(Me.Lbl_Info00)
        Me.Name = "NM_Info"
        Me.Text = "Info"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lbl_Info00 As Label
    Friend WithEvents Lbl_Info01 As Label
    Friend WithEvents Lbl_Info02 As Label
    Friend WithEvents Lbl_Info03 As Label
    Friend WithEvents Lbl_Info04 As Label
    Friend WithEvents Lbl_Info05 As Label
    Friend WithEvents Lbl_Info06 As Label
    Friend WithEvents Lbl_Info07 As Label
    Friend WithEvents Lbl_Info08 As Label
    Friend WithEvents Lbl_Info01Z As Label
    Friend WithEvents Lbl_Info02Z As Label
    Friend WithEvents Lbl_Info03Z As Label
    Friend WithEvents Lbl_Info05Z As Label
    Friend WithEvents Lbl_Info06Z As Label
    Friend WithEvents Lbl_Info07Z As Label
    Friend WithEvents Lbl_Info08Z As Label
    Friend WithEvents Lbl_Info04Z As Label
    Friend WithEvents Lbl_Info09 As Label
    Friend WithEvents Lbl_Info09Z As Label
    Friend WithEvents Lbl_Info10 As Label
    Friend WithEvents Lbl_Info11 As Label
    Friend WithEvents Lbl_Info10Z As Label
    Friend WithEvents Lbl_Info11Z As Label
End Class
