<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NM_Print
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NM_Print))
        Me.lbl_P_ID = New System.Windows.Forms.Label()
        Me.tx_P_ID = New System.Windows.Forms.TextBox()
        Me.bt_P_Cancel = New System.Windows.Forms.Button()
        Me.bt_P_Search = New System.Windows.Forms.Button()
        Me.dgv_Print = New System.Windows.Forms.DataGridView()
        Me.PrintDialogS = New System.Windows.Forms.PrintDialog()
        Me.bt_P_Print = New System.Windows.Forms.Button()
        Me.lbl_P_Name = New System.Windows.Forms.Label()
        Me.PrintPrev1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.bt_P_Vorschau = New System.Windows.Forms.Button()
        CType(Me.dgv_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_P_ID
        '
        Me.lbl_P_ID.AutoSize = True
        Me.lbl_P_ID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_P_ID.Location = New System.Drawing.Point(14, 31)
        Me.lbl_P_ID.MinimumSize = New System.Drawing.Size(50, 20)
        Me.lbl_P_ID.Name = "lbl_P_ID"
        Me.lbl_P_ID.Size = New System.Drawing.Size(50, 20)
        Me.lbl_P_ID.TabIndex = 0
        Me.lbl_P_ID.Text = "Start_ID"
        '
        'tx_P_ID
        '
        Me.tx_P_ID.Location = New System.Drawing.Point(70, 31)
        Me.tx_P_ID.Name = "tx_P_ID"
        Me.tx_P_ID.Size = New System.Drawing.Size(73, 20)
        Me.tx_P_ID.TabIndex = 1
        '
        'bt_P_Cancel
        '
        Me.bt_P_Cancel.Image = My.Resources.Resources._109_AllAnnotations_Error_32x32_72
        Me.bt_P_Cancel.Location = New System.Drawing.Point(24, 200)
        Me.bt_P_Cancel.MinimumSize = New System.Drawing.Size(40, 40)
        Me.bt_P_Cancel.Name = "bt_P_Cancel"
        Me.bt_P_Cancel.Size = New System.Drawing.Size(40, 40)
        Me.bt_P_Cancel.TabIndex = 3
        Me.bt_P_Cancel.UseVisualStyleBackColor = True
        '
        'bt_P_Search
        '
        Me.bt_P_Search.Image = My.Resources.Resources.NM_Lupe_Grün
        Me.bt_P_Search.Location = New System.Drawing.Point(384, 31)
        Me.bt_P_Search.MinimumSize = New System.Drawing.Size(40, 40)
        Me.bt_P_Search.Name = "bt_P_Search"
        Me.bt_P_Search.Size = New System.Drawing.Size(40, 40)
        Me.bt_P_Search.TabIndex = 4
        Me.bt_P_Search.UseVisualStyleBackColor = True
        '
        'dgv_Print
        '
        Me.dgv_Print.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Print.Location = New System.Drawing.Point(402, 224)
        Me.dgv_Print.Name = "dgv_Print"
        Me.dgv_Print.Size = New System.Drawing.Size(22, 16)
        Me.dgv_Print.TabIndex = 5
        Me.dgv_Print.Visible = False
        '
        'PrintDialogS
        '
        Me.PrintDialogS.UseEXDialog = True
        '
        'bt_P_Print
        '
        Me.bt_P_Print.Image = My.Resources.Resources.Apps_preferences_desktop_printer_icon_1_
        Me.bt_P_Print.Location = New System.Drawing.Point(210, 203)
        Me.bt_P_Print.Name = "bt_P_Print"
        Me.bt_P_Print.Size = New System.Drawing.Size(41, 40)
        Me.bt_P_Print.TabIndex = 51
        Me.bt_P_Print.UseVisualStyleBackColor = True
        '
        'lbl_P_Name
        '
        Me.lbl_P_Name.AutoSize = True
        Me.lbl_P_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_P_Name.Location = New System.Drawing.Point(138, 31)
        Me.lbl_P_Name.MinimumSize = New System.Drawing.Size(200, 20)
        Me.lbl_P_Name.Name = "lbl_P_Name"
        Me.lbl_P_Name.Size = New System.Drawing.Size(200, 20)
        Me.lbl_P_Name.TabIndex = 52
        '
        'PrintPrev1
        '
        Me.PrintPrev1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPrev1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPrev1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPrev1.Enabled = True
        Me.PrintPrev1.Icon = CType(resources.GetObject("PrintPrev1.Icon"), System.Drawing.Icon)
        Me.PrintPrev1.Name = "PrintPrev"
        Me.PrintPrev1.Visible = False
        '
        'bt_P_Vorschau
        '
        Me.bt_P_Vorschau.Image = My.Resources.Resources.application_view_columns_icon_1_
        Me.bt_P_Vorschau.Location = New System.Drawing.Point(112, 203)
        Me.bt_P_Vorschau.Name = "bt_P_Vorschau"
        Me.bt_P_Vorschau.Size = New System.Drawing.Size(40, 40)
        Me.bt_P_Vorschau.TabIndex = 53
        Me.bt_P_Vorschau.UseVisualStyleBackColor = True
        '
        'NM_Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 275)
        Me.Controls.Add(Me.bt_P_Vorschau)
        Me.Controls.Add(Me.lbl_P_Name)
        Me.Controls.Add(Me.bt_P_Print)
        Me.Controls.Add(Me.dgv_Print)
        Me.Controls.Add(Me.bt_P_Search)
        Me.Controls.Add(Me.bt_P_Cancel)
        Me.Controls.Add(Me.tx_P_ID)
        Me.Controls.Add(Me.lbl_P_ID)
        Me.Name = "NM_Print"
        Me.Text = "NM_Ausgabe"
        CType(Me.dgv_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl_P_ID As Label
    Friend WithEvents tx_P_ID As TextBox
    Friend WithEvents bt_P_Cancel As Button
    Friend WithEvents bt_P_Search As Button
    Friend WithEvents dgv_Print As DataGridView
    Friend WithEvents PrintDialogS As PrintDialog
    Friend WithEvents bt_P_Print As Button
    Friend WithEvents lbl_P_Name As Label
    Friend WithEvents PrintPrev As PrintPreviewDialog
    Friend WithEvents bt_P_Vorschau As Button
    Friend WithEvents PrintPrev1 As PrintPreviewDialog
End Class
