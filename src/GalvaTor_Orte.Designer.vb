<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GalvaTor_Orte
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lbl_t08_Ort = New System.Windows.Forms.Label()
        Me.lbl_t08_Event = New System.Windows.Forms.Label()
        Me.bt_t08_Go = New System.Windows.Forms.Button()
        Me.bt_t08_Cancel = New System.Windows.Forms.Button()
        Me.dgv_Orte = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ereignis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Nachname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vorname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Datum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_t08_Neu = New System.Windows.Forms.Button()
        Me.cbx_t08_Event = New System.Windows.Forms.ComboBox()
        Me.cbx_t08_Ort = New System.Windows.Forms.ComboBox()
        CType(Me.dgv_Orte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_t08_Ort
        '
        Me.lbl_t08_Ort.AutoSize = True
        Me.lbl_t08_Ort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_t08_Ort.Location = New System.Drawing.Point(27, 28)
        Me.lbl_t08_Ort.Name = "lbl_t08_Ort"
        Me.lbl_t08_Ort.Size = New System.Drawing.Size(23, 15)
        Me.lbl_t08_Ort.TabIndex = 0
        Me.lbl_t08_Ort.Text = "Ort"
        '
        'lbl_t08_Event
        '
        Me.lbl_t08_Event.AutoSize = True
        Me.lbl_t08_Event.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_t08_Event.Location = New System.Drawing.Point(28, 56)
        Me.lbl_t08_Event.Name = "lbl_t08_Event"
        Me.lbl_t08_Event.Size = New System.Drawing.Size(46, 15)
        Me.lbl_t08_Event.TabIndex = 1
        Me.lbl_t08_Event.Text = "Ereignis"
        '
        'bt_t08_Go
        '
        Me.bt_t08_Go.Location = New System.Drawing.Point(219, 58)
        Me.bt_t08_Go.Name = "bt_t08_Go"
        Me.bt_t08_Go.Size = New System.Drawing.Size(33, 23)
        Me.bt_t08_Go.TabIndex = 4
        Me.bt_t08_Go.Text = "Start"
        Me.bt_t08_Go.UseVisualStyleBackColor = True
        '
        'bt_t08_Cancel
        '
        Me.bt_t08_Cancel.Location = New System.Drawing.Point(280, 58)
        Me.bt_t08_Cancel.Name = "bt_t08_Cancel"
        Me.bt_t08_Cancel.Size = New System.Drawing.Size(33, 23)
        Me.bt_t08_Cancel.TabIndex = 5
        Me.bt_t08_Cancel.Text = "Abbruch"
        Me.bt_t08_Cancel.UseVisualStyleBackColor = True
        '
        'dgv_Orte
        '
        Me.dgv_Orte.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Orte.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Ereignis, Me.Nachname, Me.Vorname, Me.Datum})
        Me.dgv_Orte.Location = New System.Drawing.Point(35, 149)
        Me.dgv_Orte.Name = "dgv_Orte"
        Me.dgv_Orte.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Orte.Size = New System.Drawing.Size(880, 345)
        Me.dgv_Orte.TabIndex = 6
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        '
        'Ereignis
        '
        Me.Ereignis.HeaderText = "Art"
        Me.Ereignis.Name = "Ereignis"
        '
        'Nachname
        '
        Me.Nachname.HeaderText = "Name"
        Me.Nachname.Name = "Nachname"
        '
        'Vorname
        '
        Me.Vorname.HeaderText = "Vorname"
        Me.Vorname.Name = "Vorname"
        '
        'Datum
        '
        Me.Datum.HeaderText = "Datum"
        Me.Datum.Name = "Datum"
        '
        'bt_t08_Neu
        '
        Me.bt_t08_Neu.Location = New System.Drawing.Point(729, 59)
        Me.bt_t08_Neu.Name = "bt_t08_Neu"
        Me.bt_t08_Neu.Size = New System.Drawing.Size(73, 33)
        Me.bt_t08_Neu.TabIndex = 7
        Me.bt_t08_Neu.Text = "Neuaufbau"
        Me.bt_t08_Neu.UseVisualStyleBackColor = True
        '
        'cbx_t08_Event
        '
        Me.cbx_t08_Event.FormattingEnabled = True
        Me.cbx_t08_Event.Location = New System.Drawing.Point(88, 59)
        Me.cbx_t08_Event.Name = "cbx_t08_Event"
        Me.cbx_t08_Event.Size = New System.Drawing.Size(42, 21)
        Me.cbx_t08_Event.TabIndex = 8
        '
        'cbx_t08_Ort
        '
        Me.cbx_t08_Ort.FormattingEnabled = True
        Me.cbx_t08_Ort.Location = New System.Drawing.Point(88, 30)
        Me.cbx_t08_Ort.Name = "cbx_t08_Ort"
        Me.cbx_t08_Ort.Size = New System.Drawing.Size(41, 21)
        Me.cbx_t08_Ort.TabIndex = 9
        '
        'GalvaTor_Orte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 561)
        Me.Controls.Add(Me.cbx_t08_Ort)
        Me.Controls.Add(Me.cbx_t08_Event)
        Me.Controls.Add(Me.bt_t08_Neu)
        Me.Controls.Add(Me.dgv_Orte)
        Me.Controls.Add(Me.bt_t08_Cancel)
        Me.Controls.Add(Me.bt_t08_Go)
        Me.Controls.Add(Me.lbl_t08_Event)
        Me.Controls.Add(Me.lbl_t08_Ort)
        Me.Name = "GalvaTor_Orte"
        Me.Text = "GalvaTor_Ortsindex"
        CType(Me.dgv_Orte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl_t08_Ort As Label
    Friend WithEvents lbl_t08_Event As Label
    Friend WithEvents bt_t08_Go As Button
    Friend WithEvents bt_t08_Cancel As Button
    Friend WithEvents dgv_Orte As DataGridView
    Friend WithEvents bt_t08_Neu As Button
    Friend WithEvents cbx_t08_Event As ComboBox
    Friend WithEvents cbx_t08_Ort As ComboBox
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents Ereignis As DataGridViewTextBoxColumn
    Friend WithEvents Nachname As DataGridViewTextBoxColumn
    Friend WithEvents Vorname As DataGridViewTextBoxColumn
    Friend WithEvents Datum As DataGridViewTextBoxColumn
End Class
