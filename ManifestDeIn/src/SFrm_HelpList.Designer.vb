<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SFrm_HelpList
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
        Me.LV_List = New System.Windows.Forms.ListView()
        Me.Pnl_Button = New System.Windows.Forms.Panel()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Pnl_Button.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV_List
        '
        Me.LV_List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LV_List.FullRowSelect = True
        Me.LV_List.GridLines = True
        Me.LV_List.HideSelection = False
        Me.LV_List.MultiSelect = False
        Me.LV_List.Name = "LV_List"
        Me.LV_List.TabIndex = 0
        Me.LV_List.UseCompatibleStateImageBehavior = False
        Me.LV_List.View = System.Windows.Forms.View.Details
        '
        'Pnl_Button
        '
        Me.Pnl_Button.Controls.Add(Me.Btn_OK)
        Me.Pnl_Button.Controls.Add(Me.Btn_Cancel)
        Me.Pnl_Button.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pnl_Button.Name = "Pnl_Button"
        Me.Pnl_Button.Size = New System.Drawing.Size(584, 40)
        Me.Pnl_Button.TabIndex = 1
        '
        'Btn_OK
        '
        Me.Btn_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_OK.Location = New System.Drawing.Point(392, 8)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(88, 26)
        Me.Btn_OK.TabIndex = 0
        Me.Btn_OK.Text = "選択"
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Cancel.Location = New System.Drawing.Point(488, 8)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(88, 26)
        Me.Btn_Cancel.TabIndex = 1
        Me.Btn_Cancel.Text = "キャンセル"
        '
        'SFrm_HelpList
        '
        Me.AcceptButton = Me.Btn_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Btn_Cancel
        Me.ClientSize = New System.Drawing.Size(584, 401)
        Me.Controls.Add(Me.LV_List)
        Me.Controls.Add(Me.Pnl_Button)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SFrm_HelpList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Pnl_Button.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LV_List As System.Windows.Forms.ListView
    Friend WithEvents Pnl_Button As System.Windows.Forms.Panel
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
End Class
