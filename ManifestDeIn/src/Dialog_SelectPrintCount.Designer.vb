<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_SelectPrintCount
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Lbl_PrintCount = New System.Windows.Forms.Label()
        Me.Nud_PrintCount = New System.Windows.Forms.NumericUpDown()
        CType(Me.Nud_PrintCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_PrintCount
        '
        Me.Lbl_PrintCount.AutoSize = True
        Me.Lbl_PrintCount.Location = New System.Drawing.Point(12, 16)
        Me.Lbl_PrintCount.Name = "Lbl_PrintCount"
        Me.Lbl_PrintCount.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_PrintCount.TabIndex = 0
        Me.Lbl_PrintCount.Text = "印刷枚数："
        '
        'Nud_PrintCount
        '
        Me.Nud_PrintCount.Location = New System.Drawing.Point(100, 12)
        Me.Nud_PrintCount.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Nud_PrintCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nud_PrintCount.Name = "Nud_PrintCount"
        Me.Nud_PrintCount.Size = New System.Drawing.Size(60, 19)
        Me.Nud_PrintCount.TabIndex = 1
        Me.Nud_PrintCount.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(40, 48)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(121, 48)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Dialog_SelectPrintCount
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(212, 85)
        Me.Controls.Add(Me.Lbl_PrintCount)
        Me.Controls.Add(Me.Nud_PrintCount)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_SelectPrintCount"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印刷枚数"
        CType(Me.Nud_PrintCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl_PrintCount As System.Windows.Forms.Label
    Friend WithEvents Nud_PrintCount As System.Windows.Forms.NumericUpDown

End Class
