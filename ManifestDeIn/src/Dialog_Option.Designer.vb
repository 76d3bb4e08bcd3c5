<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_Option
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Lbl_StartDenpyou = New System.Windows.Forms.Label()
        Me.Cmb_DenpyouKind = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cmb_PrintPattern = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(283, 84)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(356, 84)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Lbl_StartDenpyou
        '
        Me.Lbl_StartDenpyou.AutoSize = True
        Me.Lbl_StartDenpyou.Location = New System.Drawing.Point(12, 9)
        Me.Lbl_StartDenpyou.Name = "Lbl_StartDenpyou"
        Me.Lbl_StartDenpyou.Size = New System.Drawing.Size(105, 12)
        Me.Lbl_StartDenpyou.TabIndex = 0
        Me.Lbl_StartDenpyou.Text = "起動時の伝票種類："
        '
        'Cmb_DenpyouKind
        '
        Me.Cmb_DenpyouKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_DenpyouKind.FormattingEnabled = True
        Me.Cmb_DenpyouKind.Location = New System.Drawing.Point(12, 24)
        Me.Cmb_DenpyouKind.Name = "Cmb_DenpyouKind"
        Me.Cmb_DenpyouKind.Size = New System.Drawing.Size(411, 20)
        Me.Cmb_DenpyouKind.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "起動時の印刷パターン№："
        '
        'Cmb_PrintPattern
        '
        Me.Cmb_PrintPattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_PrintPattern.FormattingEnabled = True
        Me.Cmb_PrintPattern.Location = New System.Drawing.Point(161, 54)
        Me.Cmb_PrintPattern.Name = "Cmb_PrintPattern"
        Me.Cmb_PrintPattern.Size = New System.Drawing.Size(76, 20)
        Me.Cmb_PrintPattern.TabIndex = 3
        '
        'Dialog_Option
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 120)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cmb_PrintPattern)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cmb_DenpyouKind)
        Me.Controls.Add(Me.Lbl_StartDenpyou)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_Option"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "オプション"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Lbl_StartDenpyou As System.Windows.Forms.Label
    Friend WithEvents Cmb_DenpyouKind As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Cmb_PrintPattern As System.Windows.Forms.ComboBox

End Class
