<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GalvaTor_ToDo
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.dgv_401 = New System.Windows.Forms.DataGridView()
        Me.bt_401_Cancel = New System.Windows.Forms.Button()
        Me.Col1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Delete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.TabReiter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv_401, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv_401
        '
        Me.dgv_401.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_401.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col1, Me.col2, Me.Col3, Me.col4, Me.col5, Me.col6, Me.col7, Me.Delete, Me.TabReiter})
        Me.dgv_401.Location = New System.Drawing.Point(47, 40)
        Me.dgv_401.Name = "dgv_401"
        Me.dgv_401.Size = New System.Drawing.Size(925, 537)
        Me.dgv_401.TabIndex = 0
        '
        'bt_401_Cancel
        '
        Me.bt_401_Cancel.Location = New System.Drawing.Point(47, 602)
        Me.bt_401_Cancel.Name = "bt_401_Cancel"
        Me.bt_401_Cancel.Size = New System.Drawing.Size(64, 30)
        Me.bt_401_Cancel.TabIndex = 1
        Me.bt_401_Cancel.Text = "Ende"
        Me.bt_401_Cancel.UseVisualStyleBackColor = True
        '
        'Col1
        '
        Me.Col1.HeaderText = "ID"
        Me.Col1.Name = "Col1"
        '
        'col2
        '
        Me.col2.HeaderText = "lfdNr"
        Me.col2.Name = "col2"
        '
        'Col3
        '
        Me.Col3.HeaderText = "Name"
        Me.Col3.Name = "Col3"
        '
        'col4
        '
        Me.col4.HeaderText = "Geb.Name"
        Me.col4.Name = "col4"
        '
        'col5
        '
        Me.col5.HeaderText = "Vorname"
        Me.col5.Name = "col5"
        '
        'col6
        '
        Me.col6.HeaderText = "Geb.Dat"
        Me.col6.Name = "col6"
        '
        'col7
        '
        Me.col7.HeaderText = "Basis"
        Me.col7.Name = "col7"
        '
        'Delete
        '
        Me.Delete.HeaderText = "Löschen"
        Me.Delete.Name = "Delete"
        Me.Delete.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Delete.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'TabReiter
        '
        Me.TabReiter.HeaderText = "TabReiter"
        Me.TabReiter.Name = "TabReiter"
        '
        'GalvaTor_ToDo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1046, 644)
        Me.Controls.Add(Me.bt_401_Cancel)
        Me.Controls.Add(Me.dgv_401)
        Me.Name = "GalvaTor_ToDo"
        Me.Text = "GalvaTor_Aufgabenliste"
        CType(Me.dgv_401, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgv_401 As DataGridView
    Friend WithEvents bt_401_Cancel As Button
    Friend WithEvents Col1 As DataGridViewTextBoxColumn
    Friend WithEvents col2 As DataGridViewTextBoxColumn
    Friend WithEvents Col3 As DataGridViewTextBoxColumn
    Friend WithEvents col4 As DataGridViewTextBoxColumn
    Friend WithEvents col5 As DataGridViewTextBoxColumn
    Friend WithEvents col6 As DataGridViewTextBoxColumn
    Friend WithEvents col7 As DataGridViewTextBoxColumn
    Friend WithEvents Delete As DataGridViewButtonColumn
    Friend WithEvents TabReiter As DataGridViewTextBoxColumn
End Class
