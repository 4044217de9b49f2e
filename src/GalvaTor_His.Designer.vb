<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GalvaTor_His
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
        Me.dgv_His = New System.Windows.Forms.DataGridView
        Me.bt_His_Ende = New System.Windows.Forms.Button
        Me.dgv_His_Tab = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgv_his_Feld = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgv_His_Datum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgv_his_Zeit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgv_his_Text = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgv_His, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv_His
        '
        Me.dgv_His.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_His.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgv_His_Tab, Me.dgv_his_Feld, Me.dgv_His_Datum, Me.dgv_his_Zeit, Me.dgv_his_Text})
        Me.dgv_His.Location = New System.Drawing.Point(19, 32)
        Me.dgv_His.Name = "dgv_His"
        Me.dgv_His.Size = New System.Drawing.Size(501, 428)
        Me.dgv_His.TabIndex = 0
        '
        'bt_His_Ende
        '
        Me.bt_His_Ende.Location = New System.Drawing.Point(19, 488)
        Me.bt_His_Ende.Name = "bt_His_Ende"
        Me.bt_His_Ende.Size = New System.Drawing.Size(58, 30)
        Me.bt_His_Ende.TabIndex = 1
        Me.bt_His_Ende.Text = "Ende"
        Me.bt_His_Ende.UseVisualStyleBackColor = True
        '
        'dgv_His_Tab
        '
        Me.dgv_His_Tab.HeaderText = "Tab.Register"
        Me.dgv_His_Tab.Name = "dgv_His_Tab"
        '
        'dgv_his_Feld
        '
        Me.dgv_his_Feld.HeaderText = "Feld"
        Me.dgv_his_Feld.Name = "dgv_his_Feld"
        '
        'dgv_His_Datum
        '
        Me.dgv_His_Datum.HeaderText = "Datum"
        Me.dgv_His_Datum.Name = "dgv_His_Datum"
        '
        'dgv_his_Zeit
        '
        Me.dgv_his_Zeit.HeaderText = "Uhrzeit"
        Me.dgv_his_Zeit.Name = "dgv_his_Zeit"
        '
        'dgv_his_Text
        '
        Me.dgv_his_Text.HeaderText = "Inhalt"
        Me.dgv_his_Text.Name = "dgv_his_Text"
        '
        'GalvaTor_His
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(544, 582)
        Me.Controls.Add(Me.bt_His_Ende)
        Me.Controls.Add(Me.dgv_His)
        Me.Name = "GalvaTor_His"
        Me.Text = "GalvaTor_His"
        CType(Me.dgv_His, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgv_His As System.Windows.Forms.DataGridView
    Friend WithEvents bt_His_Ende As System.Windows.Forms.Button
    Friend WithEvents dgv_His_Tab As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_his_Feld As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_His_Datum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_his_Zeit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv_his_Text As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
