<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_SelectPrintPage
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
        Me.Lbl_StartNo = New System.Windows.Forms.Label()
        Me.Nud_StartNo = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_EndNo = New System.Windows.Forms.Label()
        Me.Nud_EndNo = New System.Windows.Forms.NumericUpDown()
        CType(Me.Nud_StartNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nud_EndNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_StartNo
        '
        Me.Lbl_StartNo.AutoSize = True
        Me.Lbl_StartNo.Location = New System.Drawing.Point(12, 16)
        Me.Lbl_StartNo.Name = "Lbl_StartNo"
        Me.Lbl_StartNo.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_StartNo.TabIndex = 0
        Me.Lbl_StartNo.Text = "印刷開始ページ："
        '
        'Nud_StartNo
        '
        Me.Nud_StartNo.Location = New System.Drawing.Point(120, 12)
        Me.Nud_StartNo.Name = "Nud_StartNo"
        Me.Nud_StartNo.Size = New System.Drawing.Size(70, 19)
        Me.Nud_StartNo.TabIndex = 1
        '
        'Lbl_EndNo
        '
        Me.Lbl_EndNo.AutoSize = True
        Me.Lbl_EndNo.Location = New System.Drawing.Point(12, 44)
        Me.Lbl_EndNo.Name = "Lbl_EndNo"
        Me.Lbl_EndNo.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_EndNo.TabIndex = 2
        Me.Lbl_EndNo.Text = "印刷終了ページ："
        '
        'Nud_EndNo
        '
        Me.Nud_EndNo.Location = New System.Drawing.Point(120, 40)
        Me.Nud_EndNo.Name = "Nud_EndNo"
        Me.Nud_EndNo.Size = New System.Drawing.Size(70, 19)
        Me.Nud_EndNo.TabIndex = 3
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(36, 76)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(117, 76)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Dialog_SelectPrintPage
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(204, 109)
        Me.Controls.Add(Me.Lbl_StartNo)
        Me.Controls.Add(Me.Nud_StartNo)
        Me.Controls.Add(Me.Lbl_EndNo)
        Me.Controls.Add(Me.Nud_EndNo)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_SelectPrintPage"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印刷ページ"
        CType(Me.Nud_StartNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nud_EndNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl_StartNo As System.Windows.Forms.Label
    Friend WithEvents Nud_StartNo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbl_EndNo As System.Windows.Forms.Label
    Friend WithEvents Nud_EndNo As System.Windows.Forms.NumericUpDown

End Class
