<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SFrm_WriteMain
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Pnl_Code = New System.Windows.Forms.Panel()
        Me.Lbl_Code = New System.Windows.Forms.Label()
        Me.Txt_Code = New System.Windows.Forms.TextBox()
        Me.Lbl_EditKind = New System.Windows.Forms.Label()
        Me.Pnl_Field = New System.Windows.Forms.Panel()
        Me.Pnl_Button = New System.Windows.Forms.Panel()
        Me.Btn_Write = New System.Windows.Forms.Button()
        Me.Btn_Delete = New System.Windows.Forms.Button()
        Me.Btn_New = New System.Windows.Forms.Button()
        Me.Btn_End = New System.Windows.Forms.Button()
        Me.Pnl_Code.SuspendLayout()
        Me.Pnl_Button.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pnl_Code
        '
        Me.Pnl_Code.Controls.Add(Me.Lbl_Code)
        Me.Pnl_Code.Controls.Add(Me.Txt_Code)
        Me.Pnl_Code.Controls.Add(Me.Lbl_EditKind)
        Me.Pnl_Code.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pnl_Code.Name = "Pnl_Code"
        Me.Pnl_Code.Size = New System.Drawing.Size(584, 40)
        Me.Pnl_Code.TabIndex = 0
        '
        'Lbl_Code
        '
        Me.Lbl_Code.Location = New System.Drawing.Point(12, 12)
        Me.Lbl_Code.Name = "Lbl_Code"
        Me.Lbl_Code.Size = New System.Drawing.Size(150, 18)
        Me.Lbl_Code.Text = "コード"
        Me.Lbl_Code.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_Code
        '
        Me.Txt_Code.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Txt_Code.Location = New System.Drawing.Point(168, 10)
        Me.Txt_Code.Name = "Txt_Code"
        Me.Txt_Code.Size = New System.Drawing.Size(120, 19)
        Me.Txt_Code.TabIndex = 0
        '
        'Lbl_EditKind
        '
        Me.Lbl_EditKind.Location = New System.Drawing.Point(300, 12)
        Me.Lbl_EditKind.Name = "Lbl_EditKind"
        Me.Lbl_EditKind.Size = New System.Drawing.Size(60, 18)
        Me.Lbl_EditKind.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_Field
        '
        Me.Pnl_Field.AutoScroll = True
        Me.Pnl_Field.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_Field.Name = "Pnl_Field"
        Me.Pnl_Field.TabIndex = 1
        '
        'Pnl_Button
        '
        Me.Pnl_Button.Controls.Add(Me.Btn_Write)
        Me.Pnl_Button.Controls.Add(Me.Btn_Delete)
        Me.Pnl_Button.Controls.Add(Me.Btn_New)
        Me.Pnl_Button.Controls.Add(Me.Btn_End)
        Me.Pnl_Button.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pnl_Button.Name = "Pnl_Button"
        Me.Pnl_Button.Size = New System.Drawing.Size(584, 44)
        Me.Pnl_Button.TabIndex = 2
        '
        'Btn_Write
        '
        Me.Btn_Write.Location = New System.Drawing.Point(12, 8)
        Me.Btn_Write.Name = "Btn_Write"
        Me.Btn_Write.Size = New System.Drawing.Size(88, 28)
        Me.Btn_Write.TabIndex = 0
        Me.Btn_Write.Text = "登録"
        '
        'Btn_Delete
        '
        Me.Btn_Delete.Location = New System.Drawing.Point(108, 8)
        Me.Btn_Delete.Name = "Btn_Delete"
        Me.Btn_Delete.Size = New System.Drawing.Size(88, 28)
        Me.Btn_Delete.TabIndex = 1
        Me.Btn_Delete.Text = "削除"
        '
        'Btn_New
        '
        Me.Btn_New.Location = New System.Drawing.Point(204, 8)
        Me.Btn_New.Name = "Btn_New"
        Me.Btn_New.Size = New System.Drawing.Size(88, 28)
        Me.Btn_New.TabIndex = 2
        Me.Btn_New.Text = "新規"
        '
        'Btn_End
        '
        Me.Btn_End.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_End.Location = New System.Drawing.Point(484, 8)
        Me.Btn_End.Name = "Btn_End"
        Me.Btn_End.Size = New System.Drawing.Size(88, 28)
        Me.Btn_End.TabIndex = 3
        Me.Btn_End.Text = "閉じる"
        '
        'SFrm_WriteMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Btn_End
        Me.ClientSize = New System.Drawing.Size(584, 461)
        Me.Controls.Add(Me.Pnl_Field)
        Me.Controls.Add(Me.Pnl_Code)
        Me.Controls.Add(Me.Pnl_Button)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SFrm_WriteMain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Pnl_Code.ResumeLayout(False)
        Me.Pnl_Code.PerformLayout()
        Me.Pnl_Button.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Pnl_Code As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Code As System.Windows.Forms.Label
    Friend WithEvents Txt_Code As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_EditKind As System.Windows.Forms.Label
    Friend WithEvents Pnl_Field As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Button As System.Windows.Forms.Panel
    Friend WithEvents Btn_Write As System.Windows.Forms.Button
    Friend WithEvents Btn_Delete As System.Windows.Forms.Button
    Friend WithEvents Btn_New As System.Windows.Forms.Button
    Friend WithEvents Btn_End As System.Windows.Forms.Button
End Class
