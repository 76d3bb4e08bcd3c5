Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

	'Windows フォーム デザイナは以下のプロシージャを使用します。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart14()
        'Btn_Transshipment_95
        '
        Me.Btn_Transshipment_95.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_95.Location = New System.Drawing.Point(128, 117)
        Me.Btn_Transshipment_95.Name = "Btn_Transshipment_95"
        Me.Btn_Transshipment_95.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_95.TabIndex = 14
        Me.Btn_Transshipment_95.TabStop = False
        Me.Btn_Transshipment_95.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_95
        '
        Me.Txt_Transshipment_95.Location = New System.Drawing.Point(52, 117)
        Me.Txt_Transshipment_95.Name = "Txt_Transshipment_95"
        Me.Txt_Transshipment_95.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_95.TabIndex = 13
        Me.Txt_Transshipment_95.Text = "9999/99/99"
        '
        'Lbl_Transshipment_95
        '
        Me.Lbl_Transshipment_95.AutoSize = True
        Me.Lbl_Transshipment_95.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_95.Location = New System.Drawing.Point(13, 121)
        Me.Lbl_Transshipment_95.Name = "Lbl_Transshipment_95"
        Me.Lbl_Transshipment_95.Size = New System.Drawing.Size(28, 12)
        Me.Lbl_Transshipment_95.TabIndex = 12
        Me.Lbl_Transshipment_95.Text = "E 票"
        '
        'Btn_Transshipment_94
        '
        Me.Btn_Transshipment_94.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_94.Location = New System.Drawing.Point(128, 93)
        Me.Btn_Transshipment_94.Name = "Btn_Transshipment_94"
        Me.Btn_Transshipment_94.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_94.TabIndex = 11
        Me.Btn_Transshipment_94.TabStop = False
        Me.Btn_Transshipment_94.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_94
        '
        Me.Txt_Transshipment_94.Location = New System.Drawing.Point(52, 93)
        Me.Txt_Transshipment_94.Name = "Txt_Transshipment_94"
        Me.Txt_Transshipment_94.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_94.TabIndex = 10
        Me.Txt_Transshipment_94.Text = "9999/99/99"
        '
        'Lbl_Transshipment_94
        '
        Me.Lbl_Transshipment_94.AutoSize = True
        Me.Lbl_Transshipment_94.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_94.Location = New System.Drawing.Point(13, 96)
        Me.Lbl_Transshipment_94.Name = "Lbl_Transshipment_94"
        Me.Lbl_Transshipment_94.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_94.TabIndex = 9
        Me.Lbl_Transshipment_94.Text = "D 票"
        '
        'Btn_Transshipment_93
        '
        Me.Btn_Transshipment_93.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_93.Location = New System.Drawing.Point(128, 68)
        Me.Btn_Transshipment_93.Name = "Btn_Transshipment_93"
        Me.Btn_Transshipment_93.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_93.TabIndex = 8
        Me.Btn_Transshipment_93.TabStop = False
        Me.Btn_Transshipment_93.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_93
        '
        Me.Txt_Transshipment_93.Location = New System.Drawing.Point(52, 68)
        Me.Txt_Transshipment_93.Name = "Txt_Transshipment_93"
        Me.Txt_Transshipment_93.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_93.TabIndex = 7
        Me.Txt_Transshipment_93.Text = "9999/99/99"
        '
        'Lbl_Transshipment_93
        '
        Me.Lbl_Transshipment_93.AutoSize = True
        Me.Lbl_Transshipment_93.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_93.Location = New System.Drawing.Point(13, 72)
        Me.Lbl_Transshipment_93.Name = "Lbl_Transshipment_93"
        Me.Lbl_Transshipment_93.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Transshipment_93.TabIndex = 6
        Me.Lbl_Transshipment_93.Text = "B6票"
        '
        'Btn_Transshipment_92
        '
        Me.Btn_Transshipment_92.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_92.Location = New System.Drawing.Point(128, 44)
        Me.Btn_Transshipment_92.Name = "Btn_Transshipment_92"
        Me.Btn_Transshipment_92.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_92.TabIndex = 5
        Me.Btn_Transshipment_92.TabStop = False
        Me.Btn_Transshipment_92.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_92
        '
        Me.Txt_Transshipment_92.Location = New System.Drawing.Point(52, 44)
        Me.Txt_Transshipment_92.Name = "Txt_Transshipment_92"
        Me.Txt_Transshipment_92.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_92.TabIndex = 4
        Me.Txt_Transshipment_92.Text = "9999/99/99"
        '
        'Lbl_Transshipment_92
        '
        Me.Lbl_Transshipment_92.AutoSize = True
        Me.Lbl_Transshipment_92.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_92.Location = New System.Drawing.Point(13, 47)
        Me.Lbl_Transshipment_92.Name = "Lbl_Transshipment_92"
        Me.Lbl_Transshipment_92.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Transshipment_92.TabIndex = 3
        Me.Lbl_Transshipment_92.Text = "B4票"
        '
        'Btn_Transshipment_91
        '
        Me.Btn_Transshipment_91.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_91.Location = New System.Drawing.Point(128, 20)
        Me.Btn_Transshipment_91.Name = "Btn_Transshipment_91"
        Me.Btn_Transshipment_91.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_91.TabIndex = 2
        Me.Btn_Transshipment_91.TabStop = False
        Me.Btn_Transshipment_91.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_91
        '
        Me.Txt_Transshipment_91.Location = New System.Drawing.Point(52, 20)
        Me.Txt_Transshipment_91.Name = "Txt_Transshipment_91"
        Me.Txt_Transshipment_91.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_91.TabIndex = 1
        Me.Txt_Transshipment_91.Text = "9999/99/99"
        '
        'Lbl_Transshipment_91
        '
        Me.Lbl_Transshipment_91.AutoSize = True
        Me.Lbl_Transshipment_91.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_91.Location = New System.Drawing.Point(13, 23)
        Me.Lbl_Transshipment_91.Name = "Lbl_Transshipment_91"
        Me.Lbl_Transshipment_91.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Transshipment_91.TabIndex = 0
        Me.Lbl_Transshipment_91.Text = "B2票"
        '
        'GB_A_Transshipment_1
        '
        Me.GB_A_Transshipment_1.BackColor = System.Drawing.SystemColors.Control
        Me.GB_A_Transshipment_1.Border3D = False
        Me.GB_A_Transshipment_1.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_1.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_1.BorderWidth = 1
        Me.GB_A_Transshipment_1.Controls.Add(Me.Txt_Transshipment_4)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Lbl_Transshipment_4)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Btn_Transshipment_4_Write)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Btn_Transshipment_4)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Txt_Transshipment_2)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Lbl_Transshipment_2)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Txt_Transshipment_5)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Lbl_Transshipment_5)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Txt_Transshipment_3)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Lbl_Transshipment_3)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Btn_Transshipment_1)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Lbl_Transshipment_1)
        Me.GB_A_Transshipment_1.Controls.Add(Me.Txt_Transshipment_1)
        Me.GB_A_Transshipment_1.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_1.Location = New System.Drawing.Point(0, 0)
        Me.GB_A_Transshipment_1.Name = "GB_A_Transshipment_1"
        Me.GB_A_Transshipment_1.Size = New System.Drawing.Size(921, 43)
        Me.GB_A_Transshipment_1.TabIndex = 1
        Me.GB_A_Transshipment_1.TabStop = False
        Me.GB_A_Transshipment_1.Text = "交付"
        Me.GB_A_Transshipment_1.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor_Inherit
        '
        'Txt_Transshipment_4
        '
        Me.Txt_Transshipment_4.Location = New System.Drawing.Point(528, 17)
        Me.Txt_Transshipment_4.Name = "Txt_Transshipment_4"
        Me.Txt_Transshipment_4.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Transshipment_4.TabIndex = 8
        '
        'Lbl_Transshipment_4
        '
        Me.Lbl_Transshipment_4.AutoSize = True
        Me.Lbl_Transshipment_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_4.Location = New System.Drawing.Point(465, 20)
        Me.Lbl_Transshipment_4.Name = "Lbl_Transshipment_4"
        Me.Lbl_Transshipment_4.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_4.TabIndex = 7
        Me.Lbl_Transshipment_4.Text = "担当者№"
        '
        'Btn_Transshipment_4_Write
        '
        Me.Btn_Transshipment_4_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_4_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_4_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_4_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_4_Write.Location = New System.Drawing.Point(614, 17)
        Me.Btn_Transshipment_4_Write.Name = "Btn_Transshipment_4_Write"
        Me.Btn_Transshipment_4_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_4_Write.TabIndex = 10
        Me.Btn_Transshipment_4_Write.TabStop = False
        Me.Btn_Transshipment_4_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_4
        '
        Me.Btn_Transshipment_4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_4.Location = New System.Drawing.Point(597, 17)
        Me.Btn_Transshipment_4.Name = "Btn_Transshipment_4"
        Me.Btn_Transshipment_4.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_4.TabIndex = 9
        Me.Btn_Transshipment_4.TabStop = False
        Me.Btn_Transshipment_4.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_2
        '
        Me.Txt_Transshipment_2.Location = New System.Drawing.Point(217, 17)
        Me.Txt_Transshipment_2.Name = "Txt_Transshipment_2"
        Me.Txt_Transshipment_2.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Transshipment_2.TabIndex = 4
        Me.Txt_Transshipment_2.Text = "12345678901"
        '
        'Lbl_Transshipment_2
        '
        Me.Lbl_Transshipment_2.AutoSize = True
        Me.Lbl_Transshipment_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_2.Location = New System.Drawing.Point(156, 20)
        Me.Lbl_Transshipment_2.Name = "Lbl_Transshipment_2"
        Me.Lbl_Transshipment_2.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_2.TabIndex = 3
        Me.Lbl_Transshipment_2.Text = "交付番号"
        '
        'Txt_Transshipment_5
        '
        Me.Txt_Transshipment_5.Location = New System.Drawing.Point(721, 17)
        Me.Txt_Transshipment_5.Name = "Txt_Transshipment_5"
        Me.Txt_Transshipment_5.Size = New System.Drawing.Size(118, 19)
        Me.Txt_Transshipment_5.TabIndex = 12
        '
        'Lbl_Transshipment_5
        '
        Me.Lbl_Transshipment_5.AutoSize = True
        Me.Lbl_Transshipment_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_5.Location = New System.Drawing.Point(648, 20)
        Me.Lbl_Transshipment_5.Name = "Lbl_Transshipment_5"
        Me.Lbl_Transshipment_5.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_Transshipment_5.TabIndex = 11
        Me.Lbl_Transshipment_5.Text = "交付担当者"
        '
        'Txt_Transshipment_3
        '
        Me.Txt_Transshipment_3.Location = New System.Drawing.Point(376, 17)
        Me.Txt_Transshipment_3.Name = "Txt_Transshipment_3"
        Me.Txt_Transshipment_3.Size = New System.Drawing.Size(58, 19)
        Me.Txt_Transshipment_3.TabIndex = 6
        Me.Txt_Transshipment_3.Text = "99999999"
        '
        'Lbl_Transshipment_3
        '
        Me.Lbl_Transshipment_3.AutoSize = True
        Me.Lbl_Transshipment_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_3.Location = New System.Drawing.Point(316, 20)
        Me.Lbl_Transshipment_3.Name = "Lbl_Transshipment_3"
        Me.Lbl_Transshipment_3.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_3.TabIndex = 5
        Me.Lbl_Transshipment_3.Text = "整理番号"
        '
        'Btn_Transshipment_1
        '
        Me.Btn_Transshipment_1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_1.Location = New System.Drawing.Point(117, 17)
        Me.Btn_Transshipment_1.Name = "Btn_Transshipment_1"
        Me.Btn_Transshipment_1.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_1.TabIndex = 2
        Me.Btn_Transshipment_1.TabStop = False
        Me.Btn_Transshipment_1.UseVisualStyleBackColor = True
        '
        'Lbl_Transshipment_1
        '
        Me.Lbl_Transshipment_1.AutoSize = True
        Me.Lbl_Transshipment_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_1.Location = New System.Drawing.Point(6, 20)
        Me.Lbl_Transshipment_1.Name = "Lbl_Transshipment_1"
        Me.Lbl_Transshipment_1.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_1.TabIndex = 0
        Me.Lbl_Transshipment_1.Text = "日付"
        '
        'Txt_Transshipment_1
        '
        Me.Txt_Transshipment_1.Location = New System.Drawing.Point(41, 17)
        Me.Txt_Transshipment_1.Name = "Txt_Transshipment_1"
        Me.Txt_Transshipment_1.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_1.TabIndex = 1
        Me.Txt_Transshipment_1.Text = "9999/99/99"
        '
        'GB_Manifest_IndustrialWaste_A_Nonstop
        '
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Border3D = False
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.BorderColor = System.Drawing.Color.White
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.BorderWidth = 1
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Controls.Add(Me.TabControl1)
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Controls.Add(Me.GB_Grant)
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.GBBackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Location = New System.Drawing.Point(8, 134)
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Name = "GB_Manifest_IndustrialWaste_A_Nonstop"
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Size = New System.Drawing.Size(921, 574)
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.TabIndex = 1
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.TabStop = False
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.Text = "産業廃棄物管理票（マニフェスト） 直行用"
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor_Inherit
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Location = New System.Drawing.Point(0, 49)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(921, 520)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GB_A_Nonstop_1)
        Me.TabPage1.Controls.Add(Me.GB_A_Nonstop_2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(913, 494)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "事業者"
        '
        'GB_A_Nonstop_1
        '
        Me.GB_A_Nonstop_1.Border3D = False
        Me.GB_A_Nonstop_1.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_1.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_1.BorderWidth = 1
        Me.GB_A_Nonstop_1.Controls.Add(Me.Lbl_Nonstop_8_Zip)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Txt_Nonstop_6)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Btn_Nonstop_8_Zip)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Lbl_Nonstop_6)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Btn_Nonstop_6_Write)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Btn_Nonstop_6)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Txt_Nonstop_11)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Txt_Nonstop_10)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Lbl_Nonstop_10)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Txt_Nonstop_9)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Lbl_Nonstop_9)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Txt_Nonstop_8)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Txt_Nonstop_7)
        Me.GB_A_Nonstop_1.Controls.Add(Me.Lbl_Nonstop_7)
        Me.GB_A_Nonstop_1.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_1.Location = New System.Drawing.Point(17, 9)
        Me.GB_A_Nonstop_1.Name = "GB_A_Nonstop_1"
        Me.GB_A_Nonstop_1.Size = New System.Drawing.Size(430, 142)
        Me.GB_A_Nonstop_1.TabIndex = 0
        Me.GB_A_Nonstop_1.TabStop = False
        Me.GB_A_Nonstop_1.Text = "事業者(排出者)"
        Me.GB_A_Nonstop_1.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor_Inherit
        '
        'Lbl_Nonstop_8_Zip
        '
        Me.Lbl_Nonstop_8_Zip.AutoSize = True
        Me.Lbl_Nonstop_8_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_8_Zip.Location = New System.Drawing.Point(8, 73)
        Me.Lbl_Nonstop_8_Zip.Name = "Lbl_Nonstop_8_Zip"
        Me.Lbl_Nonstop_8_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_8_Zip.TabIndex = 6
        Me.Lbl_Nonstop_8_Zip.Text = "郵便番号"
        '
        'Txt_Nonstop_6
        '
        Me.Txt_Nonstop_6.Location = New System.Drawing.Point(100, 21)
        Me.Txt_Nonstop_6.Name = "Txt_Nonstop_6"
        Me.Txt_Nonstop_6.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Nonstop_6.TabIndex = 1
        '
        'Btn_Nonstop_8_Zip
        '
        Me.Btn_Nonstop_8_Zip.Enabled = False
        Me.Btn_Nonstop_8_Zip.Location = New System.Drawing.Point(288, 15)
        Me.Btn_Nonstop_8_Zip.Name = "Btn_Nonstop_8_Zip"
        Me.Btn_Nonstop_8_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_Nonstop_8_Zip.TabIndex = 13
        Me.Btn_Nonstop_8_Zip.Text = "郵便番号"
        Me.Btn_Nonstop_8_Zip.UseVisualStyleBackColor = True
        Me.Btn_Nonstop_8_Zip.Visible = False
        '
        'Lbl_Nonstop_6
        '
        Me.Lbl_Nonstop_6.AutoSize = True
        Me.Lbl_Nonstop_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_6.Location = New System.Drawing.Point(8, 24)
        Me.Lbl_Nonstop_6.Name = "Lbl_Nonstop_6"
        Me.Lbl_Nonstop_6.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_6.TabIndex = 0
        Me.Lbl_Nonstop_6.Text = "事業者№"
        '
        'Btn_Nonstop_6_Write
        '
        Me.Btn_Nonstop_6_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_6_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_6_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_6_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_6_Write.Location = New System.Drawing.Point(186, 21)
        Me.Btn_Nonstop_6_Write.Name = "Btn_Nonstop_6_Write"
        Me.Btn_Nonstop_6_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_6_Write.TabIndex = 3
        Me.Btn_Nonstop_6_Write.TabStop = False
        Me.Btn_Nonstop_6_Write.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_6
        '
        Me.Btn_Nonstop_6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_6.Location = New System.Drawing.Point(169, 21)
        Me.Btn_Nonstop_6.Name = "Btn_Nonstop_6"
        Me.Btn_Nonstop_6.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_6.TabIndex = 2
        Me.Btn_Nonstop_6.TabStop = False
        Me.Btn_Nonstop_6.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop_11
        '
        Me.Txt_Nonstop_11.Location = New System.Drawing.Point(100, 117)
        Me.Txt_Nonstop_11.Name = "Txt_Nonstop_11"
        Me.Txt_Nonstop_11.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_11.TabIndex = 12
        '
        'Txt_Nonstop_10
        '
        Me.Txt_Nonstop_10.Location = New System.Drawing.Point(100, 96)
        Me.Txt_Nonstop_10.Name = "Txt_Nonstop_10"
        Me.Txt_Nonstop_10.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_10.TabIndex = 11
        Me.Txt_Nonstop_10.Text = "東京都見本市架空町1-2-3"
        '
        'Lbl_Nonstop_10
        '
        Me.Lbl_Nonstop_10.AutoSize = True
        Me.Lbl_Nonstop_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_10.Location = New System.Drawing.Point(8, 99)
        Me.Lbl_Nonstop_10.Name = "Lbl_Nonstop_10"
        Me.Lbl_Nonstop_10.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_10.TabIndex = 10
        Me.Lbl_Nonstop_10.Text = "住所"
        '
        'Txt_Nonstop_9
        '
        Me.Txt_Nonstop_9.Location = New System.Drawing.Point(245, 70)
        Me.Txt_Nonstop_9.Name = "Txt_Nonstop_9"
        Me.Txt_Nonstop_9.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Nonstop_9.TabIndex = 9
        Me.Txt_Nonstop_9.Text = "000-000-0000 1234"
        '
        'Lbl_Nonstop_9
        '
        Me.Lbl_Nonstop_9.AutoSize = True
        Me.Lbl_Nonstop_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_9.Location = New System.Drawing.Point(186, 73)
        Me.Lbl_Nonstop_9.Name = "Lbl_Nonstop_9"
        Me.Lbl_Nonstop_9.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_9.TabIndex = 8
        Me.Lbl_Nonstop_9.Text = "電話番号"
        '
        'Txt_Nonstop_8
        '
        Me.Txt_Nonstop_8.Location = New System.Drawing.Point(100, 70)
        Me.Txt_Nonstop_8.Name = "Txt_Nonstop_8"
        Me.Txt_Nonstop_8.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop_8.TabIndex = 7
        Me.Txt_Nonstop_8.Text = "999-9999"
        '
        'Txt_Nonstop_7
        '
        Me.Txt_Nonstop_7.Location = New System.Drawing.Point(100, 46)
        Me.Txt_Nonstop_7.Name = "Txt_Nonstop_7"
        Me.Txt_Nonstop_7.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_7.TabIndex = 5
        '
        'Lbl_Nonstop_7
        '
        Me.Lbl_Nonstop_7.AutoSize = True
        Me.Lbl_Nonstop_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_7.Location = New System.Drawing.Point(8, 49)
        Me.Lbl_Nonstop_7.Name = "Lbl_Nonstop_7"
        Me.Lbl_Nonstop_7.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Nonstop_7.TabIndex = 4
        Me.Lbl_Nonstop_7.Text = "氏名又は名称"
        '
        'GB_A_Nonstop_2
        '
        Me.GB_A_Nonstop_2.Border3D = False
        Me.GB_A_Nonstop_2.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_2.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_2.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_2.BorderWidth = 1
        Me.GB_A_Nonstop_2.Controls.Add(Me.Lbl_Nonstop_14_Zip)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Txt_Nonstop_12)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Lbl_Nonstop_12)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Btn_Nonstop_14_Zip)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Btn_Nonstop_12_Write)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Btn_Nonstop_12)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Txt_Nonstop_17)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Txt_Nonstop_16)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Lbl_Nonstop_16)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Txt_Nonstop_15)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Lbl_Nonstop_15)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Txt_Nonstop_14)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Txt_Nonstop_13)
        Me.GB_A_Nonstop_2.Controls.Add(Me.Lbl_Nonstop_13)
        Me.GB_A_Nonstop_2.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_2.Location = New System.Drawing.Point(17, 157)
        Me.GB_A_Nonstop_2.Name = "GB_A_Nonstop_2"
        Me.GB_A_Nonstop_2.Size = New System.Drawing.Size(430, 141)
        Me.GB_A_Nonstop_2.TabIndex = 1
        Me.GB_A_Nonstop_2.TabStop = False
        Me.GB_A_Nonstop_2.Text = "事業場(排出事業場)"
        Me.GB_A_Nonstop_2.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor_Inherit
        '
        'Lbl_Nonstop_14_Zip
        '
        Me.Lbl_Nonstop_14_Zip.AutoSize = True
        Me.Lbl_Nonstop_14_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_14_Zip.Location = New System.Drawing.Point(8, 75)
        Me.Lbl_Nonstop_14_Zip.Name = "Lbl_Nonstop_14_Zip"
        Me.Lbl_Nonstop_14_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_14_Zip.TabIndex = 6
        Me.Lbl_Nonstop_14_Zip.Text = "郵便番号"
        '
        'Txt_Nonstop_12
        '
        Me.Txt_Nonstop_12.Location = New System.Drawing.Point(100, 21)
        Me.Txt_Nonstop_12.Name = "Txt_Nonstop_12"
        Me.Txt_Nonstop_12.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Nonstop_12.TabIndex = 1
        '
        'Lbl_Nonstop_12
        '
        Me.Lbl_Nonstop_12.AutoSize = True
        Me.Lbl_Nonstop_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_12.Location = New System.Drawing.Point(8, 24)
        Me.Lbl_Nonstop_12.Name = "Lbl_Nonstop_12"
        Me.Lbl_Nonstop_12.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_12.TabIndex = 0
        Me.Lbl_Nonstop_12.Text = "事業場№"
        '
        'Btn_Nonstop_14_Zip
        '
        Me.Btn_Nonstop_14_Zip.Enabled = False
        Me.Btn_Nonstop_14_Zip.Location = New System.Drawing.Point(288, 15)
        Me.Btn_Nonstop_14_Zip.Name = "Btn_Nonstop_14_Zip"
        Me.Btn_Nonstop_14_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_Nonstop_14_Zip.TabIndex = 13
        Me.Btn_Nonstop_14_Zip.Text = "郵便番号"
        Me.Btn_Nonstop_14_Zip.UseVisualStyleBackColor = True
        Me.Btn_Nonstop_14_Zip.Visible = False
        '
        'Btn_Nonstop_12_Write
        '
        Me.Btn_Nonstop_12_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_12_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_12_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_12_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_12_Write.Location = New System.Drawing.Point(186, 21)
        Me.Btn_Nonstop_12_Write.Name = "Btn_Nonstop_12_Write"
        Me.Btn_Nonstop_12_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_12_Write.TabIndex = 3
        Me.Btn_Nonstop_12_Write.TabStop = False
        Me.Btn_Nonstop_12_Write.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_12
        '
        Me.Btn_Nonstop_12.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_12.Location = New System.Drawing.Point(169, 21)
        Me.Btn_Nonstop_12.Name = "Btn_Nonstop_12"
        Me.Btn_Nonstop_12.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_12.TabIndex = 2
        Me.Btn_Nonstop_12.TabStop = False
        Me.Btn_Nonstop_12.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop_17
        '
        Me.Txt_Nonstop_17.Location = New System.Drawing.Point(100, 117)
        Me.Txt_Nonstop_17.Name = "Txt_Nonstop_17"
        Me.Txt_Nonstop_17.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_17.TabIndex = 12
        '
        'Txt_Nonstop_16
        '
        Me.Txt_Nonstop_16.Location = New System.Drawing.Point(100, 96)
        Me.Txt_Nonstop_16.Name = "Txt_Nonstop_16"
        Me.Txt_Nonstop_16.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_16.TabIndex = 11
        Me.Txt_Nonstop_16.Text = "東京都見本市架空町1-2-3"
        '
        'Lbl_Nonstop_16
        '
        Me.Lbl_Nonstop_16.AutoSize = True
        Me.Lbl_Nonstop_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_16.Location = New System.Drawing.Point(8, 99)
        Me.Lbl_Nonstop_16.Name = "Lbl_Nonstop_16"
        Me.Lbl_Nonstop_16.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop_16.TabIndex = 10
        Me.Lbl_Nonstop_16.Text = "所在地"
        '
        'Txt_Nonstop_15
        '
        Me.Txt_Nonstop_15.Location = New System.Drawing.Point(245, 70)
        Me.Txt_Nonstop_15.Name = "Txt_Nonstop_15"
        Me.Txt_Nonstop_15.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Nonstop_15.TabIndex = 9
        Me.Txt_Nonstop_15.Text = "000-000-0000 1234"
        '
        'Lbl_Nonstop_15
        '
        Me.Lbl_Nonstop_15.AutoSize = True
        Me.Lbl_Nonstop_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_15.Location = New System.Drawing.Point(186, 73)
        Me.Lbl_Nonstop_15.Name = "Lbl_Nonstop_15"
        Me.Lbl_Nonstop_15.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_15.TabIndex = 8
        Me.Lbl_Nonstop_15.Text = "電話番号"
        '
        'Txt_Nonstop_14
        '
        Me.Txt_Nonstop_14.Location = New System.Drawing.Point(100, 70)
        Me.Txt_Nonstop_14.Name = "Txt_Nonstop_14"
        Me.Txt_Nonstop_14.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop_14.TabIndex = 7
        Me.Txt_Nonstop_14.Text = "999-9999"
        '
        'Txt_Nonstop_13
        '
        Me.Txt_Nonstop_13.Location = New System.Drawing.Point(100, 46)
        Me.Txt_Nonstop_13.Name = "Txt_Nonstop_13"
        Me.Txt_Nonstop_13.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_13.TabIndex = 5
        '
        'Lbl_Nonstop_13
        '
        Me.Lbl_Nonstop_13.AutoSize = True
        Me.Lbl_Nonstop_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_13.Location = New System.Drawing.Point(8, 49)
        Me.Lbl_Nonstop_13.Name = "Lbl_Nonstop_13"
        Me.Lbl_Nonstop_13.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_13.TabIndex = 4
        Me.Lbl_Nonstop_13.Text = "名称"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GB_A_Nonstop_3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(913, 494)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "産業廃棄物"
        '
        'GB_A_Nonstop_3
        '
        Me.GB_A_Nonstop_3.Border3D = False
        Me.GB_A_Nonstop_3.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_3.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_3.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_3.BorderWidth = 1
        Me.GB_A_Nonstop_3.Controls.Add(Me.Chk_IndustrialWaste_Kind3_4)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Chk_IndustrialWaste_Kind3_3)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Chk_IndustrialWaste_Kind3_2)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Chk_IndustrialWaste_Kind3_1)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Btn_Nonstop_24_Write)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Btn_Nonstop_24)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Chk_Nonstop_33)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Chk_Nonstop_29)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Btn_Nonstop_33_Write)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Btn_Nonstop_31_Write)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Btn_Nonstop_29_Write)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Btn_Nonstop_28_Write)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Btn_Nonstop_26_Write)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Btn_Nonstop_33)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Btn_Nonstop_31)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Btn_Nonstop_29)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Btn_Nonstop_28)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Btn_Nonstop_26)
        Me.GB_A_Nonstop_3.Controls.Add(Me.GB_A_Nonstop_5)
        Me.GB_A_Nonstop_3.Controls.Add(Me.GB_A_Nonstop_4)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_35)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_34)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_33)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Lbl_Nonstop_33)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_32)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_31)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Lbl_Nonstop_31)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_30)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_29)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Lbl_Nonstop_29)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_28)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Lbl_Nonstop_28)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_27)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_26)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Lbl_Nonstop_26)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_25)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Txt_Nonstop_24)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Lbl_Nonstop_24)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Chk_IndustrialWaste_Kind2)
        Me.GB_A_Nonstop_3.Controls.Add(Me.Chk_IndustrialWaste_Kind1)
        Me.GB_A_Nonstop_3.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_3.Location = New System.Drawing.Point(17, 9)
        Me.GB_A_Nonstop_3.Name = "GB_A_Nonstop_3"
        Me.GB_A_Nonstop_3.Size = New System.Drawing.Size(877, 479)
        Me.GB_A_Nonstop_3.TabIndex = 0
        Me.GB_A_Nonstop_3.TabStop = False
        Me.GB_A_Nonstop_3.Text = "産業廃棄物"
        Me.GB_A_Nonstop_3.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor_Inherit
        '
        'Chk_IndustrialWaste_Kind3_4
        '
        Me.Chk_IndustrialWaste_Kind3_4.AutoSize = True
        Me.Chk_IndustrialWaste_Kind3_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind3_4.Location = New System.Drawing.Point(11, 460)
        Me.Chk_IndustrialWaste_Kind3_4.Name = "Chk_IndustrialWaste_Kind3_4"
        Me.Chk_IndustrialWaste_Kind3_4.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste_Kind3_4.TabIndex = 39
        Me.Chk_IndustrialWaste_Kind3_4.Text = "特定産業廃棄物"
        Me.Chk_IndustrialWaste_Kind3_4.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind3_3
        '
        Me.Chk_IndustrialWaste_Kind3_3.AutoSize = True
        Me.Chk_IndustrialWaste_Kind3_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind3_3.Location = New System.Drawing.Point(11, 439)
        Me.Chk_IndustrialWaste_Kind3_3.Name = "Chk_IndustrialWaste_Kind3_3"
        Me.Chk_IndustrialWaste_Kind3_3.Size = New System.Drawing.Size(132, 16)
        Me.Chk_IndustrialWaste_Kind3_3.TabIndex = 38
        Me.Chk_IndustrialWaste_Kind3_3.Text = "石綿含有産業廃棄物"
        Me.Chk_IndustrialWaste_Kind3_3.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind3_2
        '
        Me.Chk_IndustrialWaste_Kind3_2.AutoSize = True
        Me.Chk_IndustrialWaste_Kind3_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind3_2.Location = New System.Drawing.Point(11, 418)
        Me.Chk_IndustrialWaste_Kind3_2.Name = "Chk_IndustrialWaste_Kind3_2"
        Me.Chk_IndustrialWaste_Kind3_2.Size = New System.Drawing.Size(123, 16)
        Me.Chk_IndustrialWaste_Kind3_2.TabIndex = 37
        Me.Chk_IndustrialWaste_Kind3_2.Text = "水銀含有ばいじん等"
        Me.Chk_IndustrialWaste_Kind3_2.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind3_1
        '
        Me.Chk_IndustrialWaste_Kind3_1.AutoSize = True
        Me.Chk_IndustrialWaste_Kind3_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind3_1.Location = New System.Drawing.Point(11, 397)
        Me.Chk_IndustrialWaste_Kind3_1.Name = "Chk_IndustrialWaste_Kind3_1"
        Me.Chk_IndustrialWaste_Kind3_1.Size = New System.Drawing.Size(156, 16)
        Me.Chk_IndustrialWaste_Kind3_1.TabIndex = 36
        Me.Chk_IndustrialWaste_Kind3_1.Text = "水銀使用製品産業廃棄物"
        Me.Chk_IndustrialWaste_Kind3_1.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_24_Write
        '
        Me.Btn_Nonstop_24_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_24_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_24_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_24_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_24_Write.Location = New System.Drawing.Point(124, 307)
        Me.Btn_Nonstop_24_Write.Name = "Btn_Nonstop_24_Write"
        Me.Btn_Nonstop_24_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_24_Write.TabIndex = 8
        Me.Btn_Nonstop_24_Write.TabStop = False
        Me.Btn_Nonstop_24_Write.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_24
        '
        Me.Btn_Nonstop_24.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_24.Location = New System.Drawing.Point(107, 307)
        Me.Btn_Nonstop_24.Name = "Btn_Nonstop_24"
        Me.Btn_Nonstop_24.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_24.TabIndex = 7
        Me.Btn_Nonstop_24.TabStop = False
        Me.Btn_Nonstop_24.UseVisualStyleBackColor = True
        '
        'Chk_Nonstop_33
        '
        Me.Chk_Nonstop_33.AutoSize = True
        Me.Chk_Nonstop_33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Nonstop_33.Location = New System.Drawing.Point(92, 378)
        Me.Chk_Nonstop_33.Name = "Chk_Nonstop_33"
        Me.Chk_Nonstop_33.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Nonstop_33.TabIndex = 30
        Me.Chk_Nonstop_33.Text = "斜線"
        Me.Chk_Nonstop_33.UseVisualStyleBackColor = False
        '
        'Chk_Nonstop_29
        '
        Me.Chk_Nonstop_29.AutoSize = True
        Me.Chk_Nonstop_29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Nonstop_29.Location = New System.Drawing.Point(567, 307)
        Me.Chk_Nonstop_29.Name = "Chk_Nonstop_29"
        Me.Chk_Nonstop_29.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Nonstop_29.TabIndex = 21
        Me.Chk_Nonstop_29.Text = "斜線"
        Me.Chk_Nonstop_29.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_33_Write
        '
        Me.Btn_Nonstop_33_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_33_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_33_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_33_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_33_Write.Location = New System.Drawing.Point(325, 376)
        Me.Btn_Nonstop_33_Write.Name = "Btn_Nonstop_33_Write"
        Me.Btn_Nonstop_33_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_33_Write.TabIndex = 35
        Me.Btn_Nonstop_33_Write.TabStop = False
        Me.Btn_Nonstop_33_Write.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_31_Write
        '
        Me.Btn_Nonstop_31_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_31_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_31_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_31_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_31_Write.Location = New System.Drawing.Point(784, 307)
        Me.Btn_Nonstop_31_Write.Name = "Btn_Nonstop_31_Write"
        Me.Btn_Nonstop_31_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_31_Write.TabIndex = 28
        Me.Btn_Nonstop_31_Write.TabStop = False
        Me.Btn_Nonstop_31_Write.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_29_Write
        '
        Me.Btn_Nonstop_29_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_29_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    End Sub

End Class
