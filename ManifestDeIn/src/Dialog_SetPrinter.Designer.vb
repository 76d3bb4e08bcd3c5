<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_SetPrinter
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
        Me.Lbl_DenpyouName = New System.Windows.Forms.Label()
        Me.Lbl_PrintPattern = New System.Windows.Forms.Label()
        Me.Cmb_PrintPattern = New System.Windows.Forms.ComboBox()
        Me.Lbl_Printer = New System.Windows.Forms.Label()
        Me.Cmb_Printer = New System.Windows.Forms.ComboBox()
        Me.Chk_NumberOfPrints = New System.Windows.Forms.CheckBox()
        Me.Chk_ImagePrints = New System.Windows.Forms.CheckBox()
        Me.Btn_Preview = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl_DenpyouName
        '
        Me.Lbl_DenpyouName.AutoSize = True
        Me.Lbl_DenpyouName.Location = New System.Drawing.Point(12, 12)
        Me.Lbl_DenpyouName.Name = "Lbl_DenpyouName"
        Me.Lbl_DenpyouName.Size = New System.Drawing.Size(0, 12)
        Me.Lbl_DenpyouName.TabIndex = 0
        '
        'Lbl_PrintPattern
        '
        Me.Lbl_PrintPattern.AutoSize = True
        Me.Lbl_PrintPattern.Location = New System.Drawing.Point(12, 40)
        Me.Lbl_PrintPattern.Name = "Lbl_PrintPattern"
        Me.Lbl_PrintPattern.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_PrintPattern.TabIndex = 1
        Me.Lbl_PrintPattern.Text = "印刷パターン："
        '
        'Cmb_PrintPattern
        '
        Me.Cmb_PrintPattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_PrintPattern.Location = New System.Drawing.Point(110, 36)
        Me.Cmb_PrintPattern.Name = "Cmb_PrintPattern"
        Me.Cmb_PrintPattern.Size = New System.Drawing.Size(140, 20)
        Me.Cmb_PrintPattern.TabIndex = 2
        '
        'Lbl_Printer
        '
        Me.Lbl_Printer.AutoSize = True
        Me.Lbl_Printer.Location = New System.Drawing.Point(12, 70)
        Me.Lbl_Printer.Name = "Lbl_Printer"
        Me.Lbl_Printer.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_Printer.TabIndex = 3
        Me.Lbl_Printer.Text = "プリンター："
        '
        'Cmb_Printer
        '
        Me.Cmb_Printer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Printer.Location = New System.Drawing.Point(110, 66)
        Me.Cmb_Printer.Name = "Cmb_Printer"
        Me.Cmb_Printer.Size = New System.Drawing.Size(300, 20)
        Me.Cmb_Printer.TabIndex = 4
        '
        'Chk_NumberOfPrints
        '
        Me.Chk_NumberOfPrints.AutoSize = True
        Me.Chk_NumberOfPrints.Location = New System.Drawing.Point(110, 98)
        Me.Chk_NumberOfPrints.Name = "Chk_NumberOfPrints"
        Me.Chk_NumberOfPrints.Size = New System.Drawing.Size(172, 16)
        Me.Chk_NumberOfPrints.TabIndex = 5
        Me.Chk_NumberOfPrints.Text = "印刷時に印刷枚数を指定する"
        '
        'Chk_ImagePrints
        '
        Me.Chk_ImagePrints.AutoSize = True
        Me.Chk_ImagePrints.Location = New System.Drawing.Point(110, 122)
        Me.Chk_ImagePrints.Name = "Chk_ImagePrints"
        Me.Chk_ImagePrints.Size = New System.Drawing.Size(160, 16)
        Me.Chk_ImagePrints.TabIndex = 6
        Me.Chk_ImagePrints.Text = "伝票のイメージも印刷する"
        '
        'Btn_Preview
        '
        Me.Btn_Preview.Location = New System.Drawing.Point(12, 156)
        Me.Btn_Preview.Name = "Btn_Preview"
        Me.Btn_Preview.Size = New System.Drawing.Size(100, 25)
        Me.Btn_Preview.TabIndex = 7
        Me.Btn_Preview.Text = "プレビュー"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(254, 156)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.TabIndex = 8
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(335, 156)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.TabIndex = 9
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Dialog_SetPrinter
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(424, 189)
        Me.Controls.Add(Me.Lbl_DenpyouName)
        Me.Controls.Add(Me.Lbl_PrintPattern)
        Me.Controls.Add(Me.Cmb_PrintPattern)
        Me.Controls.Add(Me.Lbl_Printer)
        Me.Controls.Add(Me.Cmb_Printer)
        Me.Controls.Add(Me.Chk_NumberOfPrints)
        Me.Controls.Add(Me.Chk_ImagePrints)
        Me.Controls.Add(Me.Btn_Preview)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_SetPrinter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印刷設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_DenpyouName As System.Windows.Forms.Label
    Friend WithEvents Lbl_PrintPattern As System.Windows.Forms.Label
    Friend WithEvents Cmb_PrintPattern As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Printer As System.Windows.Forms.Label
    Friend WithEvents Cmb_Printer As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_NumberOfPrints As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_ImagePrints As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Preview As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
