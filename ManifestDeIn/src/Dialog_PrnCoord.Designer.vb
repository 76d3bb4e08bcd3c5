<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog_PrnCoord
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
        Me.Lst_Item = New System.Windows.Forms.ListBox()
        Me.Chk_Print = New System.Windows.Forms.CheckBox()
        Me.Lbl_X = New System.Windows.Forms.Label()
        Me.Nud_X = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_Y = New System.Windows.Forms.Label()
        Me.Nud_Y = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_FontTitle = New System.Windows.Forms.Label()
        Me.Lbl_Font = New System.Windows.Forms.Label()
        Me.Btn_Font = New System.Windows.Forms.Button()
        Me.Btn_FontClear = New System.Windows.Forms.Button()
        Me.Lbl_AllFontTitle = New System.Windows.Forms.Label()
        Me.Lbl_AllFont = New System.Windows.Forms.Label()
        Me.Btn_AllFont = New System.Windows.Forms.Button()
        Me.Btn_Init = New System.Windows.Forms.Button()
        Me.Btn_Preview = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        CType(Me.Nud_X, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nud_Y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_DenpyouName
        '
        Me.Lbl_DenpyouName.AutoSize = True
        Me.Lbl_DenpyouName.Location = New System.Drawing.Point(12, 12)
        Me.Lbl_DenpyouName.Size = New System.Drawing.Size(0, 12)
        Me.Lbl_DenpyouName.Name = "Lbl_DenpyouName"
        Me.Lbl_DenpyouName.TabIndex = 0
        '
        'Lbl_PrintPattern
        '
        Me.Lbl_PrintPattern.AutoSize = True
        Me.Lbl_PrintPattern.Location = New System.Drawing.Point(12, 40)
        Me.Lbl_PrintPattern.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_PrintPattern.Text = "印刷パターン："
        Me.Lbl_PrintPattern.Name = "Lbl_PrintPattern"
        Me.Lbl_PrintPattern.TabIndex = 1
        '
        'Cmb_PrintPattern
        '
        Me.Cmb_PrintPattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_PrintPattern.Location = New System.Drawing.Point(100, 36)
        Me.Cmb_PrintPattern.Size = New System.Drawing.Size(140, 20)
        Me.Cmb_PrintPattern.Name = "Cmb_PrintPattern"
        Me.Cmb_PrintPattern.TabIndex = 2
        '
        'Lst_Item
        '
        Me.Lst_Item.IntegralHeight = False
        Me.Lst_Item.Location = New System.Drawing.Point(12, 66)
        Me.Lst_Item.Size = New System.Drawing.Size(300, 360)
        Me.Lst_Item.Name = "Lst_Item"
        Me.Lst_Item.TabIndex = 3
        '
        'Chk_Print
        '
        Me.Chk_Print.AutoSize = True
        Me.Chk_Print.Location = New System.Drawing.Point(330, 70)
        Me.Chk_Print.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Print.Text = "印字する"
        Me.Chk_Print.Name = "Chk_Print"
        Me.Chk_Print.TabIndex = 4
        '
        'Lbl_X
        '
        Me.Lbl_X.AutoSize = True
        Me.Lbl_X.Location = New System.Drawing.Point(330, 102)
        Me.Lbl_X.Size = New System.Drawing.Size(95, 12)
        Me.Lbl_X.Text = "横位置 X（桁）："
        Me.Lbl_X.Name = "Lbl_X"
        Me.Lbl_X.TabIndex = 5
        '
        'Nud_X
        '
        Me.Nud_X.DecimalPlaces = 1
        Me.Nud_X.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nud_X.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.Nud_X.Location = New System.Drawing.Point(440, 98)
        Me.Nud_X.Size = New System.Drawing.Size(80, 19)
        Me.Nud_X.Name = "Nud_X"
        Me.Nud_X.TabIndex = 6
        '
        'Lbl_Y
        '
        Me.Lbl_Y.AutoSize = True
        Me.Lbl_Y.Location = New System.Drawing.Point(330, 130)
        Me.Lbl_Y.Size = New System.Drawing.Size(95, 12)
        Me.Lbl_Y.Text = "縦位置 Y（行）："
        Me.Lbl_Y.Name = "Lbl_Y"
        Me.Lbl_Y.TabIndex = 7
        '
        'Nud_Y
        '
        Me.Nud_Y.DecimalPlaces = 1
        Me.Nud_Y.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nud_Y.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.Nud_Y.Location = New System.Drawing.Point(440, 126)
        Me.Nud_Y.Size = New System.Drawing.Size(80, 19)
        Me.Nud_Y.Name = "Nud_Y"
        Me.Nud_Y.TabIndex = 8
        '
        'Lbl_FontTitle
        '
        Me.Lbl_FontTitle.AutoSize = True
        Me.Lbl_FontTitle.Location = New System.Drawing.Point(330, 162)
        Me.Lbl_FontTitle.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_FontTitle.Text = "フォント："
        Me.Lbl_FontTitle.Name = "Lbl_FontTitle"
        Me.Lbl_FontTitle.TabIndex = 9
        '
        'Lbl_Font
        '
        Me.Lbl_Font.AutoSize = True
        Me.Lbl_Font.Location = New System.Drawing.Point(400, 162)
        Me.Lbl_Font.Size = New System.Drawing.Size(0, 12)
        Me.Lbl_Font.Name = "Lbl_Font"
        Me.Lbl_Font.TabIndex = 10
        '
        'Btn_Font
        '
        Me.Btn_Font.Location = New System.Drawing.Point(330, 182)
        Me.Btn_Font.Size = New System.Drawing.Size(100, 25)
        Me.Btn_Font.Text = "フォント..."
        Me.Btn_Font.Name = "Btn_Font"
        Me.Btn_Font.TabIndex = 11
        '
        'Btn_FontClear
        '
        Me.Btn_FontClear.Location = New System.Drawing.Point(426, 182)
        Me.Btn_FontClear.Size = New System.Drawing.Size(146, 25)
        Me.Btn_FontClear.Text = "全体のフォントにする"
        Me.Btn_FontClear.Name = "Btn_FontClear"
        Me.Btn_FontClear.TabIndex = 12
        '
        'Lbl_AllFontTitle
        '
        Me.Lbl_AllFontTitle.AutoSize = True
        Me.Lbl_AllFontTitle.Location = New System.Drawing.Point(330, 230)
        Me.Lbl_AllFontTitle.Size = New System.Drawing.Size(101, 12)
        Me.Lbl_AllFontTitle.Text = "全体のフォント："
        Me.Lbl_AllFontTitle.Name = "Lbl_AllFontTitle"
        Me.Lbl_AllFontTitle.TabIndex = 13
        '
        'Lbl_AllFont
        '
        Me.Lbl_AllFont.AutoSize = True
        Me.Lbl_AllFont.Location = New System.Drawing.Point(436, 230)
        Me.Lbl_AllFont.Size = New System.Drawing.Size(0, 12)
        Me.Lbl_AllFont.Name = "Lbl_AllFont"
        Me.Lbl_AllFont.TabIndex = 14
        '
        'Btn_AllFont
        '
        Me.Btn_AllFont.Location = New System.Drawing.Point(330, 250)
        Me.Btn_AllFont.Size = New System.Drawing.Size(100, 25)
        Me.Btn_AllFont.Text = "フォント..."
        Me.Btn_AllFont.Name = "Btn_AllFont"
        Me.Btn_AllFont.TabIndex = 15
        '
        'Btn_Init
        '
        Me.Btn_Init.Location = New System.Drawing.Point(330, 300)
        Me.Btn_Init.Size = New System.Drawing.Size(120, 25)
        Me.Btn_Init.Text = "初期値に戻す"
        Me.Btn_Init.Name = "Btn_Init"
        Me.Btn_Init.TabIndex = 16
        '
        'Btn_Preview
        '
        Me.Btn_Preview.Location = New System.Drawing.Point(12, 438)
        Me.Btn_Preview.Size = New System.Drawing.Size(100, 25)
        Me.Btn_Preview.Text = "プレビュー"
        Me.Btn_Preview.Name = "Btn_Preview"
        Me.Btn_Preview.TabIndex = 17
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(420, 438)
        Me.OK_Button.Size = New System.Drawing.Size(75, 25)
        Me.OK_Button.Text = "OK"
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.TabIndex = 18
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(501, 438)
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 25)
        Me.Cancel_Button.Text = "キャンセル"
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.TabIndex = 19
        '
        'Dialog_PrnCoord
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(590, 471)
        Me.Controls.Add(Me.Lbl_DenpyouName)
        Me.Controls.Add(Me.Lbl_PrintPattern)
        Me.Controls.Add(Me.Cmb_PrintPattern)
        Me.Controls.Add(Me.Lst_Item)
        Me.Controls.Add(Me.Chk_Print)
        Me.Controls.Add(Me.Lbl_X)
        Me.Controls.Add(Me.Nud_X)
        Me.Controls.Add(Me.Lbl_Y)
        Me.Controls.Add(Me.Nud_Y)
        Me.Controls.Add(Me.Lbl_FontTitle)
        Me.Controls.Add(Me.Lbl_Font)
        Me.Controls.Add(Me.Btn_Font)
        Me.Controls.Add(Me.Btn_FontClear)
        Me.Controls.Add(Me.Lbl_AllFontTitle)
        Me.Controls.Add(Me.Lbl_AllFont)
        Me.Controls.Add(Me.Btn_AllFont)
        Me.Controls.Add(Me.Btn_Init)
        Me.Controls.Add(Me.Btn_Preview)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog_PrnCoord"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "レイアウト設定"
        CType(Me.Nud_X, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nud_Y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_DenpyouName As System.Windows.Forms.Label
    Friend WithEvents Lbl_PrintPattern As System.Windows.Forms.Label
    Friend WithEvents Cmb_PrintPattern As System.Windows.Forms.ComboBox
    Friend WithEvents Lst_Item As System.Windows.Forms.ListBox
    Friend WithEvents Chk_Print As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_X As System.Windows.Forms.Label
    Friend WithEvents Nud_X As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbl_Y As System.Windows.Forms.Label
    Friend WithEvents Nud_Y As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbl_FontTitle As System.Windows.Forms.Label
    Friend WithEvents Lbl_Font As System.Windows.Forms.Label
    Friend WithEvents Btn_Font As System.Windows.Forms.Button
    Friend WithEvents Btn_FontClear As System.Windows.Forms.Button
    Friend WithEvents Lbl_AllFontTitle As System.Windows.Forms.Label
    Friend WithEvents Lbl_AllFont As System.Windows.Forms.Label
    Friend WithEvents Btn_AllFont As System.Windows.Forms.Button
    Friend WithEvents Btn_Init As System.Windows.Forms.Button
    Friend WithEvents Btn_Preview As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
