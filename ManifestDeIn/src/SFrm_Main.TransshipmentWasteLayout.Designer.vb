Partial Class SFrm_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        '
        'GB_IWCR_Waste_1
        '
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Txt_IWCR_Waste_1)
        Me.GB_IWCR_Waste_1.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_1.Location = New System.Drawing.Point(0, 0)
        Me.GB_IWCR_Waste_1.Name = "GB_IWCR_Waste_1"
        Me.GB_IWCR_Waste_1.Size = New System.Drawing.Size(921, 85)
        Me.GB_IWCR_Waste_1.TabIndex = 0
        Me.GB_IWCR_Waste_1.TabStop = False
        Me.GB_IWCR_Waste_1.Text = "交付"
        Me.GB_IWCR_Waste_1.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Color
        '
        'Txt_IWCR_Waste_7
        '
        Me.Txt_IWCR_Waste_7.Location = New System.Drawing.Point(388, 59)
        Me.Txt_IWCR_Waste_7.Name = "Txt_IWCR_Waste_7"
        Me.Txt_IWCR_Waste_7.Size = New System.Drawing.Size(195, 19)
        Me.Txt_IWCR_Waste_7.TabIndex = 9
        Me.Txt_IWCR_Waste_7.Text = "01234567890123456789012345"
        '
        'Lbl_IWCR_Waste_7
        '
        Me.Lbl_IWCR_Waste_7.AutoSize = True
        Me.Lbl_IWCR_Waste_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_7.Location = New System.Drawing.Point(229, 63)
        Me.Lbl_IWCR_Waste_7.Name = "Lbl_IWCR_Waste_7"
        Me.Lbl_IWCR_Waste_7.Size = New System.Drawing.Size(139, 12)
        Me.Lbl_IWCR_Waste_7.TabIndex = 8
        Me.Lbl_IWCR_Waste_7.Text = "事前協議　番号/年月日等"
        '
        'GB_IWCR_Waste_2
        '
        Me.GB_IWCR_Waste_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_2.Border3D = False
        Me.GB_IWCR_Waste_2.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_2.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_2.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_2.BorderWidth = 1
        Me.GB_IWCR_Waste_2.Controls.Add(Me.Txt_IWCR_Waste_3)
        Me.GB_IWCR_Waste_2.Controls.Add(Me.Lbl_IWCR_Waste_3)
        Me.GB_IWCR_Waste_2.Controls.Add(Me.Btn_IWCR_Waste_3_Write)
        Me.GB_IWCR_Waste_2.Controls.Add(Me.Btn_IWCR_Waste_3)
        Me.GB_IWCR_Waste_2.Controls.Add(Me.Txt_IWCR_Waste_4)
        Me.GB_IWCR_Waste_2.Controls.Add(Me.Lbl_IWCR_Waste_4)
        Me.GB_IWCR_Waste_2.Controls.Add(Me.Lbl_IWCR_Waste_5)
        Me.GB_IWCR_Waste_2.Controls.Add(Me.Txt_IWCR_Waste_5)
        Me.GB_IWCR_Waste_2.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_2.Location = New System.Drawing.Point(407, 12)
        Me.GB_IWCR_Waste_2.Name = "GB_IWCR_Waste_2"
        Me.GB_IWCR_Waste_2.Size = New System.Drawing.Size(508, 41)
        Me.GB_IWCR_Waste_2.TabIndex = 5
        Me.GB_IWCR_Waste_2.TabStop = False
        Me.GB_IWCR_Waste_2.Text = "交付担当者"
        Me.GB_IWCR_Waste_2.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Color
        '
        'Txt_IWCR_Waste_3
        '
        Me.Txt_IWCR_Waste_3.Location = New System.Drawing.Point(70, 16)
        Me.Txt_IWCR_Waste_3.Name = "Txt_IWCR_Waste_3"
        Me.Txt_IWCR_Waste_3.Size = New System.Drawing.Size(69, 19)
        Me.Txt_IWCR_Waste_3.TabIndex = 1
        '
        'Lbl_IWCR_Waste_3
        '
        Me.Lbl_IWCR_Waste_3.AutoSize = True
        Me.Lbl_IWCR_Waste_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_3.Location = New System.Drawing.Point(9, 19)
        Me.Lbl_IWCR_Waste_3.Name = "Lbl_IWCR_Waste_3"
        Me.Lbl_IWCR_Waste_3.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_3.TabIndex = 0
        Me.Lbl_IWCR_Waste_3.Text = "担当者№"
        '
        'Btn_IWCR_Waste_3_Write
        '
        Me.Btn_IWCR_Waste_3_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_3_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_3_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_3_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_3_Write.Location = New System.Drawing.Point(156, 16)
        Me.Btn_IWCR_Waste_3_Write.Name = "Btn_IWCR_Waste_3_Write"
        Me.Btn_IWCR_Waste_3_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_3_Write.TabIndex = 3
        Me.Btn_IWCR_Waste_3_Write.TabStop = False
        Me.Btn_IWCR_Waste_3_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_3
        '
        Me.Btn_IWCR_Waste_3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_3.Location = New System.Drawing.Point(139, 16)
        Me.Btn_IWCR_Waste_3.Name = "Btn_IWCR_Waste_3"
        Me.Btn_IWCR_Waste_3.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_3.TabIndex = 2
        Me.Btn_IWCR_Waste_3.TabStop = False
        Me.Btn_IWCR_Waste_3.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_4
        '
        Me.Txt_IWCR_Waste_4.Location = New System.Drawing.Point(218, 16)
        Me.Txt_IWCR_Waste_4.Name = "Txt_IWCR_Waste_4"
        Me.Txt_IWCR_Waste_4.Size = New System.Drawing.Size(118, 19)
        Me.Txt_IWCR_Waste_4.TabIndex = 5
        '
        'Lbl_IWCR_Waste_4
        '
        Me.Lbl_IWCR_Waste_4.AutoSize = True
        Me.Lbl_IWCR_Waste_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_4.Location = New System.Drawing.Point(181, 19)
        Me.Lbl_IWCR_Waste_4.Name = "Lbl_IWCR_Waste_4"
        Me.Lbl_IWCR_Waste_4.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_4.TabIndex = 4
        Me.Lbl_IWCR_Waste_4.Text = "所属"
        '
        'Lbl_IWCR_Waste_5
        '
        Me.Lbl_IWCR_Waste_5.AutoSize = True
        Me.Lbl_IWCR_Waste_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_5.Location = New System.Drawing.Point(344, 19)
        Me.Lbl_IWCR_Waste_5.Name = "Lbl_IWCR_Waste_5"
        Me.Lbl_IWCR_Waste_5.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_5.TabIndex = 6
        Me.Lbl_IWCR_Waste_5.Text = "氏名"
        '
        'Txt_IWCR_Waste_5
        '
        Me.Txt_IWCR_Waste_5.Location = New System.Drawing.Point(380, 16)
        Me.Txt_IWCR_Waste_5.Name = "Txt_IWCR_Waste_5"
        Me.Txt_IWCR_Waste_5.Size = New System.Drawing.Size(118, 19)
        Me.Txt_IWCR_Waste_5.TabIndex = 7
        '
        'Txt_IWCR_Waste_2
        '
        Me.Txt_IWCR_Waste_2.Location = New System.Drawing.Point(290, 28)
        Me.Txt_IWCR_Waste_2.Name = "Txt_IWCR_Waste_2"
        Me.Txt_IWCR_Waste_2.Size = New System.Drawing.Size(78, 19)
        Me.Txt_IWCR_Waste_2.TabIndex = 4
        Me.Txt_IWCR_Waste_2.Text = "12345678901"
        '
        'Lbl_IWCR_Waste_2
        '
        Me.Lbl_IWCR_Waste_2.AutoSize = True
        Me.Lbl_IWCR_Waste_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_2.Location = New System.Drawing.Point(230, 31)
        Me.Lbl_IWCR_Waste_2.Name = "Lbl_IWCR_Waste_2"
        Me.Lbl_IWCR_Waste_2.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_2.TabIndex = 3
        Me.Lbl_IWCR_Waste_2.Text = "交付番号"
        '
        'Txt_IWCR_Waste_6
        '
        Me.Txt_IWCR_Waste_6.Location = New System.Drawing.Point(71, 59)
        Me.Txt_IWCR_Waste_6.Name = "Txt_IWCR_Waste_6"
        Me.Txt_IWCR_Waste_6.Size = New System.Drawing.Size(102, 19)
        Me.Txt_IWCR_Waste_6.TabIndex = 7
        Me.Txt_IWCR_Waste_6.Text = "012345678901234"
        '
        'Lbl_IWCR_Waste_6
        '
        Me.Lbl_IWCR_Waste_6.AutoSize = True
        Me.Lbl_IWCR_Waste_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_6.Location = New System.Drawing.Point(9, 63)
        Me.Lbl_IWCR_Waste_6.Name = "Lbl_IWCR_Waste_6"
        Me.Lbl_IWCR_Waste_6.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_6.TabIndex = 6
        Me.Lbl_IWCR_Waste_6.Text = "整理番号"
        '
        'Btn_IWCR_Waste_1
        '
        Me.Btn_IWCR_Waste_1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_1.Location = New System.Drawing.Point(120, 28)
        Me.Btn_IWCR_Waste_1.Name = "Btn_IWCR_Waste_1"
        Me.Btn_IWCR_Waste_1.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_1.TabIndex = 2
        Me.Btn_IWCR_Waste_1.TabStop = False
        Me.Btn_IWCR_Waste_1.UseVisualStyleBackColor = True
        '
        'Lbl_IWCR_Waste_1
        '
        Me.Lbl_IWCR_Waste_1.AutoSize = True
        Me.Lbl_IWCR_Waste_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_1.Location = New System.Drawing.Point(9, 31)
        Me.Lbl_IWCR_Waste_1.Name = "Lbl_IWCR_Waste_1"
        Me.Lbl_IWCR_Waste_1.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_1.TabIndex = 0
        Me.Lbl_IWCR_Waste_1.Text = "日付"
        '
        'Txt_IWCR_Waste_1
        '
        Me.Txt_IWCR_Waste_1.Location = New System.Drawing.Point(44, 28)
        Me.Txt_IWCR_Waste_1.Name = "Txt_IWCR_Waste_1"
        Me.Txt_IWCR_Waste_1.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_1.TabIndex = 1
        Me.Txt_IWCR_Waste_1.Text = "9999/99/99"
        '
        'GB_Manifest_IndustrialWaste_A_Transshipment
        '
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Border3D = False
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.BorderColor = System.Drawing.Color.White
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.BorderWidth = 1
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Controls.Add(Me.TabControl2)
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Controls.Add(Me.GB_A_Transshipment_1)
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.GBBackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Location = New System.Drawing.Point(1308, 134)
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Name = "GB_Manifest_IndustrialWaste_A_Transshipment"
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Size = New System.Drawing.Size(921, 576)
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.TabIndex = 2
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.TabStop = False
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.Text = "産業廃棄物管理票(マニフェスト) 積替用"
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Color
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl2.Location = New System.Drawing.Point(0, 49)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(921, 524)
        Me.TabControl2.TabIndex = 2
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.GB_A_Transshipment_6)
        Me.TabPage6.Controls.Add(Me.GB_A_Transshipment_5)
        Me.TabPage6.Controls.Add(Me.GB_A_Transshipment_4)
        Me.TabPage6.Controls.Add(Me.GB_A_Transshipment_3)
        Me.TabPage6.Controls.Add(Me.GB_A_Transshipment_2)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(913, 498)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "事業者"
        '
        'GB_A_Transshipment_6
        '
        Me.GB_A_Transshipment_6.Border3D = False
        Me.GB_A_Transshipment_6.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_6.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_6.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_6.BorderWidth = 1
        Me.GB_A_Transshipment_6.Controls.Add(Me.Txt_Transshipment_26)
        Me.GB_A_Transshipment_6.Controls.Add(Me.Lbl_Transshipment_26)
        Me.GB_A_Transshipment_6.Controls.Add(Me.Btn_Transshipment_26_Write)
        Me.GB_A_Transshipment_6.Controls.Add(Me.Btn_Transshipment_26)
        Me.GB_A_Transshipment_6.Controls.Add(Me.Lbl_Transshipment_27)
        Me.GB_A_Transshipment_6.Controls.Add(Me.Txt_Transshipment_28)
        Me.GB_A_Transshipment_6.Controls.Add(Me.Txt_Transshipment_27)
        Me.GB_A_Transshipment_6.Controls.Add(Me.Chk_Transshipment_4)
        Me.GB_A_Transshipment_6.Controls.Add(Me.Chk_Transshipment_3)
        Me.GB_A_Transshipment_6.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_6.Location = New System.Drawing.Point(17, 374)
        Me.GB_A_Transshipment_6.Name = "GB_A_Transshipment_6"
        Me.GB_A_Transshipment_6.Size = New System.Drawing.Size(877, 95)
        Me.GB_A_Transshipment_6.TabIndex = 4
        Me.GB_A_Transshipment_6.TabStop = False
        Me.GB_A_Transshipment_6.Text = "最終処分の場所"
        Me.GB_A_Transshipment_6.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Color
        '
        'Txt_Transshipment_26
        '
        Me.Txt_Transshipment_26.Location = New System.Drawing.Point(178, 18)
        Me.Txt_Transshipment_26.Name = "Txt_Transshipment_26"
        Me.Txt_Transshipment_26.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Transshipment_26.TabIndex = 1
        '
        'Lbl_Transshipment_26
        '
        Me.Lbl_Transshipment_26.AutoSize = True
        Me.Lbl_Transshipment_26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_26.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Transshipment_26.Name = "Lbl_Transshipment_26"
        Me.Lbl_Transshipment_26.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Transshipment_26.TabIndex = 0
        Me.Lbl_Transshipment_26.Text = "場所№"
        '
        'Btn_Transshipment_26_Write
        '
        Me.Btn_Transshipment_26_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_26_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_26_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_26_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_26_Write.Location = New System.Drawing.Point(264, 18)
        Me.Btn_Transshipment_26_Write.Name = "Btn_Transshipment_26_Write"
        Me.Btn_Transshipment_26_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_26_Write.TabIndex = 3
        Me.Btn_Transshipment_26_Write.TabStop = False
        Me.Btn_Transshipment_26_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_26
        '
        Me.Btn_Transshipment_26.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_26.Location = New System.Drawing.Point(247, 18)
        Me.Btn_Transshipment_26.Name = "Btn_Transshipment_26"
        Me.Btn_Transshipment_26.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_26.TabIndex = 2
        Me.Btn_Transshipment_26.TabStop = False
        Me.Btn_Transshipment_26.UseVisualStyleBackColor = True
        '
        'Lbl_Transshipment_27
        '
        Me.Lbl_Transshipment_27.AutoSize = True
        Me.Lbl_Transshipment_27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_27.Location = New System.Drawing.Point(8, 42)
        Me.Lbl_Transshipment_27.Name = "Lbl_Transshipment_27"
        Me.Lbl_Transshipment_27.Size = New System.Drawing.Size(137, 12)
        Me.Lbl_Transshipment_27.TabIndex = 4
        Me.Lbl_Transshipment_27.Text = "名称／所在地／電話番号"
        '
        'Txt_Transshipment_28
        '
        Me.Txt_Transshipment_28.Location = New System.Drawing.Point(309, 60)
        Me.Txt_Transshipment_28.Name = "Txt_Transshipment_28"
        Me.Txt_Transshipment_28.Size = New System.Drawing.Size(546, 19)
        Me.Txt_Transshipment_28.TabIndex = 8
        '
        'Txt_Transshipment_27
        '
        Me.Txt_Transshipment_27.Location = New System.Drawing.Point(178, 39)
        Me.Txt_Transshipment_27.Name = "Txt_Transshipment_27"
        Me.Txt_Transshipment_27.Size = New System.Drawing.Size(645, 19)
        Me.Txt_Transshipment_27.TabIndex = 5
        '
        'Chk_Transshipment_4
        '
        Me.Chk_Transshipment_4.AutoSize = True
        Me.Chk_Transshipment_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_4.Location = New System.Drawing.Point(178, 62)
        Me.Chk_Transshipment_4.Name = "Chk_Transshipment_4"
        Me.Chk_Transshipment_4.Size = New System.Drawing.Size(108, 16)
        Me.Chk_Transshipment_4.TabIndex = 7
        Me.Chk_Transshipment_4.Text = "当欄記載のとおり"
        Me.Chk_Transshipment_4.UseVisualStyleBackColor = False
        '
        'Chk_Transshipment_3
        '
        Me.Chk_Transshipment_3.AutoSize = True
        Me.Chk_Transshipment_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_3.Location = New System.Drawing.Point(10, 62)
        Me.Chk_Transshipment_3.Name = "Chk_Transshipment_3"
        Me.Chk_Transshipment_3.Size = New System.Drawing.Size(144, 16)
        Me.Chk_Transshipment_3.TabIndex = 6
        Me.Chk_Transshipment_3.Text = "委託契約書記載のとおり"
        Me.Chk_Transshipment_3.UseVisualStyleBackColor = False
        '
        'GB_A_Transshipment_5
        '
        Me.GB_A_Transshipment_5.Border3D = False
        Me.GB_A_Transshipment_5.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_5.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_5.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_5.BorderWidth = 1
        Me.GB_A_Transshipment_5.Controls.Add(Me.Chk_Transshipment_25)
        Me.GB_A_Transshipment_5.Controls.Add(Me.Btn_Transshipment_25_Write)
        Me.GB_A_Transshipment_5.Controls.Add(Me.Btn_Transshipment_25)
        Me.GB_A_Transshipment_5.Controls.Add(Me.Txt_Transshipment_25)
        Me.GB_A_Transshipment_5.Controls.Add(Me.Chk_Transshipment_2)
        Me.GB_A_Transshipment_5.Controls.Add(Me.Chk_Transshipment_1)
        Me.GB_A_Transshipment_5.Controls.Add(Me.Lbl_Transshipment_25)
        Me.GB_A_Transshipment_5.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_5.Location = New System.Drawing.Point(17, 295)
        Me.GB_A_Transshipment_5.Name = "GB_A_Transshipment_5"
        Me.GB_A_Transshipment_5.Size = New System.Drawing.Size(877, 73)
        Me.GB_A_Transshipment_5.TabIndex = 3
        Me.GB_A_Transshipment_5.TabStop = False
        Me.GB_A_Transshipment_5.Text = "中間処理産業廃棄物"
        Me.GB_A_Transshipment_5.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Color
        '
        'Chk_Transshipment_25
        '
        Me.Chk_Transshipment_25.AutoSize = True
        Me.Chk_Transshipment_25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_25.Location = New System.Drawing.Point(469, 21)
        Me.Chk_Transshipment_25.Name = "Chk_Transshipment_25"
        Me.Chk_Transshipment_25.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Transshipment_25.TabIndex = 4
        Me.Chk_Transshipment_25.Text = "斜線"
        Me.Chk_Transshipment_25.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_25_Write
        '
        Me.Btn_Transshipment_25_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_25_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_25_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_25_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_25_Write.Location = New System.Drawing.Point(838, 27)
        Me.Btn_Transshipment_25_Write.Name = "Btn_Transshipment_25_Write"
        Me.Btn_Transshipment_25_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_25_Write.TabIndex = 6
        Me.Btn_Transshipment_25_Write.TabStop = False
        Me.Btn_Transshipment_25_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_25
        '
        Me.Btn_Transshipment_25.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_25.Location = New System.Drawing.Point(821, 27)
        Me.Btn_Transshipment_25.Name = "Btn_Transshipment_25"
        Me.Btn_Transshipment_25.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_25.TabIndex = 5
        Me.Btn_Transshipment_25.TabStop = False
        Me.Btn_Transshipment_25.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_25
        '
        Me.Txt_Transshipment_25.Location = New System.Drawing.Point(309, 45)
        Me.Txt_Transshipment_25.Name = "Txt_Transshipment_25"
        Me.Txt_Transshipment_25.Size = New System.Drawing.Size(546, 19)
        Me.Txt_Transshipment_25.TabIndex = 3
        '
        'Chk_Transshipment_2
        '
        Me.Chk_Transshipment_2.AutoSize = True
        Me.Chk_Transshipment_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_2.Location = New System.Drawing.Point(178, 47)
        Me.Chk_Transshipment_2.Name = "Chk_Transshipment_2"
        Me.Chk_Transshipment_2.Size = New System.Drawing.Size(108, 16)
        Me.Chk_Transshipment_2.TabIndex = 2
        Me.Chk_Transshipment_2.Text = "当欄記載のとおり"
        Me.Chk_Transshipment_2.UseVisualStyleBackColor = False
        '
        'Chk_Transshipment_1
        '
        Me.Chk_Transshipment_1.AutoSize = True
        Me.Chk_Transshipment_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_1.Location = New System.Drawing.Point(10, 47)
        Me.Chk_Transshipment_1.Name = "Chk_Transshipment_1"
        Me.Chk_Transshipment_1.Size = New System.Drawing.Size(108, 16)
        Me.Chk_Transshipment_1.TabIndex = 1
        Me.Chk_Transshipment_1.Text = "帳簿記載のとおり"
        Me.Chk_Transshipment_1.UseVisualStyleBackColor = False
        '
        'Lbl_Transshipment_25
        '
        Me.Lbl_Transshipment_25.AutoSize = True
        Me.Lbl_Transshipment_25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_25.Location = New System.Drawing.Point(8, 23)
        Me.Lbl_Transshipment_25.Name = "Lbl_Transshipment_25"
        Me.Lbl_Transshipment_25.Size = New System.Drawing.Size(397, 12)
        Me.Lbl_Transshipment_25.TabIndex = 0
        Me.Lbl_Transshipment_25.Text = "管理票交付者(処分委託者)の氏名又は名称及び管理票の交付番号(登録番号)"
        '
        'GB_A_Transshipment_4
        '
        Me.GB_A_Transshipment_4.Border3D = False
        Me.GB_A_Transshipment_4.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_4.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_4.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_4.BorderWidth = 1
        Me.GB_A_Transshipment_4.Controls.Add(Me.Chk_Transshipment_23)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Btn_Transshipment_20_Write)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Btn_Transshipment_20)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Btn_Transshipment_24_Write)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Btn_Transshipment_21_Write)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Btn_Transshipment_23_Write)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Btn_Transshipment_22_Write)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Btn_Transshipment_18_Write)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Btn_Transshipment_24)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Btn_Transshipment_23)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Btn_Transshipment_21)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Btn_Transshipment_22)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Btn_Transshipment_18)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Txt_Transshipment_24)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Txt_Transshipment_23)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Txt_Transshipment_21)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Txt_Transshipment_20)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Lbl_Transshipment_24)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Lbl_Transshipment_23)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Lbl_Transshipment_21)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Lbl_Transshipment_20)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Txt_Transshipment_22)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Lbl_Transshipment_22)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Txt_Transshipment_19)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Txt_Transshipment_18)
        Me.GB_A_Transshipment_4.Controls.Add(Me.Lbl_Transshipment_18)
        Me.GB_A_Transshipment_4.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_4.Location = New System.Drawing.Point(17, 156)
        Me.GB_A_Transshipment_4.Name = "GB_A_Transshipment_4"
        Me.GB_A_Transshipment_4.Size = New System.Drawing.Size(877, 133)
        Me.GB_A_Transshipment_4.TabIndex = 2
        Me.GB_A_Transshipment_4.TabStop = False
        Me.GB_A_Transshipment_4.Text = "産業廃棄物"
        Me.GB_A_Transshipment_4.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Color
        '
        'Chk_Transshipment_23
        '
        Me.Chk_Transshipment_23.AutoSize = True
        Me.Chk_Transshipment_23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_23.Location = New System.Drawing.Point(656, 76)
        Me.Chk_Transshipment_23.Name = "Chk_Transshipment_23"
        Me.Chk_Transshipment_23.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Transshipment_23.TabIndex = 19
        Me.Chk_Transshipment_23.Text = "斜線"
        Me.Chk_Transshipment_23.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_20_Write
        '
        Me.Btn_Transshipment_20_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_20_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_20_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_20_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_20_Write.Location = New System.Drawing.Point(704, 25)
        Me.Btn_Transshipment_20_Write.Name = "Btn_Transshipment_20_Write"
        Me.Btn_Transshipment_20_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_20_Write.TabIndex = 7
        Me.Btn_Transshipment_20_Write.TabStop = False
        Me.Btn_Transshipment_20_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_20
        '
        Me.Btn_Transshipment_20.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_20.Location = New System.Drawing.Point(687, 25)
        Me.Btn_Transshipment_20.Name = "Btn_Transshipment_20"
        Me.Btn_Transshipment_20.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_20.TabIndex = 8
        Me.Btn_Transshipment_20.TabStop = False
        Me.Btn_Transshipment_20.UseVisualStyleBackColor = True
        '
        'Btn_Transshipment_24_Write
        '
        Me.Btn_Transshipment_24_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_24_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_24_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_24_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_24_Write.Location = New System.Drawing.Point(843, 77)
        Me.Btn_Transshipment_24_Write.Name = "Btn_Transshipment_24_Write"
        Me.Btn_Transshipment_24_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_24_Write.TabIndex = 24
        Me.Btn_Transshipment_24_Write.TabStop = False
        Me.Btn_Transshipment_24_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_21_Write
        '
        Me.Btn_Transshipment_21_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_21_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_21_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_21_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_21_Write.Location = New System.Drawing.Point(843, 25)
        Me.Btn_Transshipment_21_Write.Name = "Btn_Transshipment_21_Write"
        Me.Btn_Transshipment_21_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_21_Write.TabIndex = 12
        Me.Btn_Transshipment_21_Write.TabStop = False
        Me.Btn_Transshipment_21_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_23_Write
        '
        Me.Btn_Transshipment_23_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_23_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_23_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_23_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_23_Write.Location = New System.Drawing.Point(727, 77)
        Me.Btn_Transshipment_23_Write.Name = "Btn_Transshipment_23_Write"
        Me.Btn_Transshipment_23_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_23_Write.TabIndex = 20
        Me.Btn_Transshipment_23_Write.TabStop = False
        Me.Btn_Transshipment_23_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_22_Write
        '
        Me.Btn_Transshipment_22_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_22_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_22_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_22_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_22_Write.Location = New System.Drawing.Point(538, 95)
        Me.Btn_Transshipment_22_Write.Name = "Btn_Transshipment_22_Write"
        Me.Btn_Transshipment_22_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_22_Write.TabIndex = 17
        Me.Btn_Transshipment_22_Write.TabStop = False
        Me.Btn_Transshipment_22_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_18_Write
        '
        Me.Btn_Transshipment_18_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_18_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_18_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_18_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_18_Write.Location = New System.Drawing.Point(538, 20)
        Me.Btn_Transshipment_18_Write.Name = "Btn_Transshipment_18_Write"
        Me.Btn_Transshipment_18_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_18_Write.TabIndex = 4
        Me.Btn_Transshipment_18_Write.TabStop = False
        Me.Btn_Transshipment_18_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_24
        '
        Me.Btn_Transshipment_24.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_24.Location = New System.Drawing.Point(826, 77)
        Me.Btn_Transshipment_24.Name = "Btn_Transshipment_24"
        Me.Btn_Transshipment_24.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_24.TabIndex = 23
        Me.Btn_Transshipment_24.TabStop = False
        Me.Btn_Transshipment_24.UseVisualStyleBackColor = True
        '
        'Btn_Transshipment_23
        '
        Me.Btn_Transshipment_23.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_23.Location = New System.Drawing.Point(710, 77)
        Me.Btn_Transshipment_23.Name = "Btn_Transshipment_23"
        Me.Btn_Transshipment_23.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_23.TabIndex = 16
        Me.Btn_Transshipment_23.TabStop = False
        Me.Btn_Transshipment_23.UseVisualStyleBackColor = True
        '
        'Btn_Transshipment_21
        '
        Me.Btn_Transshipment_21.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_21.Location = New System.Drawing.Point(826, 25)
        Me.Btn_Transshipment_21.Name = "Btn_Transshipment_21"
        Me.Btn_Transshipment_21.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_21.TabIndex = 11
        Me.Btn_Transshipment_21.TabStop = False
        Me.Btn_Transshipment_21.UseVisualStyleBackColor = True
        '
        'Btn_Transshipment_22
        '
        Me.Btn_Transshipment_22.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_22.Location = New System.Drawing.Point(521, 95)
        Me.Btn_Transshipment_22.Name = "Btn_Transshipment_22"
        Me.Btn_Transshipment_22.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_22.TabIndex = 16
        Me.Btn_Transshipment_22.TabStop = False
        Me.Btn_Transshipment_22.UseVisualStyleBackColor = True
        '
        'Btn_Transshipment_18
        '
        Me.Btn_Transshipment_18.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_18.Location = New System.Drawing.Point(521, 20)
        Me.Btn_Transshipment_18.Name = "Btn_Transshipment_18"
        Me.Btn_Transshipment_18.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_18.TabIndex = 3
        Me.Btn_Transshipment_18.TabStop = False
        Me.Btn_Transshipment_18.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_24
        '
        Me.Txt_Transshipment_24.Location = New System.Drawing.Point(761, 95)
        Me.Txt_Transshipment_24.Name = "Txt_Transshipment_24"
        Me.Txt_Transshipment_24.Size = New System.Drawing.Size(99, 19)
        Me.Txt_Transshipment_24.TabIndex = 25
        '
        'Txt_Transshipment_23
        '
        Me.Txt_Transshipment_23.Location = New System.Drawing.Point(576, 95)
        Me.Txt_Transshipment_23.Name = "Txt_Transshipment_23"
        Me.Txt_Transshipment_23.Size = New System.Drawing.Size(168, 19)
        Me.Txt_Transshipment_23.TabIndex = 21
        '
        'Txt_Transshipment_21
        '
        Me.Txt_Transshipment_21.Location = New System.Drawing.Point(761, 43)
        Me.Txt_Transshipment_21.Name = "Txt_Transshipment_21"
        Me.Txt_Transshipment_21.Size = New System.Drawing.Size(99, 19)
        Me.Txt_Transshipment_21.TabIndex = 13
        '
        'Txt_Transshipment_20
        '
        Me.Txt_Transshipment_20.Location = New System.Drawing.Point(576, 43)
        Me.Txt_Transshipment_20.Name = "Txt_Transshipment_20"
        Me.Txt_Transshipment_20.Size = New System.Drawing.Size(145, 19)
        Me.Txt_Transshipment_20.TabIndex = 9
        '
        'Lbl_Transshipment_24
        '
        Me.Lbl_Transshipment_24.AutoSize = True
        Me.Lbl_Transshipment_24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_24.Location = New System.Drawing.Point(761, 76)
        Me.Lbl_Transshipment_24.Name = "Lbl_Transshipment_24"
        Me.Lbl_Transshipment_24.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_24.TabIndex = 22
        Me.Lbl_Transshipment_24.Text = "処分方法"
        '
        'Lbl_Transshipment_23
        '
        Me.Lbl_Transshipment_23.AutoSize = True
        Me.Lbl_Transshipment_23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_23.Location = New System.Drawing.Point(576, 76)
        Me.Lbl_Transshipment_23.Name = "Lbl_Transshipment_23"
        Me.Lbl_Transshipment_23.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_Transshipment_23.TabIndex = 18
        Me.Lbl_Transshipment_23.Text = "有害物質等"
        '
        'Lbl_Transshipment_21
        '
        Me.Lbl_Transshipment_21.AutoSize = True
        Me.Lbl_Transshipment_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_21.Location = New System.Drawing.Point(761, 26)
        Me.Lbl_Transshipment_21.Name = "Lbl_Transshipment_21"
        Me.Lbl_Transshipment_21.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_21.TabIndex = 10
        Me.Lbl_Transshipment_21.Text = "荷姿"
        '
        'Lbl_Transshipment_20
        '
        Me.Lbl_Transshipment_20.AutoSize = True
        Me.Lbl_Transshipment_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_20.Location = New System.Drawing.Point(576, 26)
        Me.Lbl_Transshipment_20.Name = "Lbl_Transshipment_20"
        Me.Lbl_Transshipment_20.Size = New System.Drawing.Size(83, 12)
        Me.Lbl_Transshipment_20.TabIndex = 5
        Me.Lbl_Transshipment_20.Text = "数量(及び単位)"
        '
        'Txt_Transshipment_22
        '
        Me.Txt_Transshipment_22.Location = New System.Drawing.Point(56, 95)
        Me.Txt_Transshipment_22.Name = "Txt_Transshipment_22"
        Me.Txt_Transshipment_22.Size = New System.Drawing.Size(465, 19)
        Me.Txt_Transshipment_22.TabIndex = 15
        '
        'Lbl_Transshipment_22
        '
        Me.Lbl_Transshipment_22.AutoSize = True
        Me.Lbl_Transshipment_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_22.Location = New System.Drawing.Point(15, 76)
        Me.Lbl_Transshipment_22.Name = "Lbl_Transshipment_22"
        Me.Lbl_Transshipment_22.Size = New System.Drawing.Size(99, 12)
        Me.Lbl_Transshipment_22.TabIndex = 14
        Me.Lbl_Transshipment_22.Text = "産業廃棄物の名称"
        '
        'Txt_Transshipment_19
        '
        Me.Txt_Transshipment_19.Location = New System.Drawing.Point(56, 43)
        Me.Txt_Transshipment_19.Name = "Txt_Transshipment_19"
        Me.Txt_Transshipment_19.Size = New System.Drawing.Size(465, 19)
        Me.Txt_Transshipment_19.TabIndex = 2
        '
        'Txt_Transshipment_18
        '
        Me.Txt_Transshipment_18.Location = New System.Drawing.Point(56, 20)
        Me.Txt_Transshipment_18.Name = "Txt_Transshipment_18"
        Me.Txt_Transshipment_18.Size = New System.Drawing.Size(465, 19)
        Me.Txt_Transshipment_18.TabIndex = 1
        '
        'Lbl_Transshipment_18
        '
        Me.Lbl_Transshipment_18.AutoSize = True
        Me.Lbl_Transshipment_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_18.Location = New System.Drawing.Point(15, 23)
        Me.Lbl_Transshipment_18.Name = "Lbl_Transshipment_18"
        Me.Lbl_Transshipment_18.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_18.TabIndex = 0
        Me.Lbl_Transshipment_18.Text = "種類"
        '
        'GB_A_Transshipment_3
        '
        Me.GB_A_Transshipment_3.Border3D = False
        Me.GB_A_Transshipment_3.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_3.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_3.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_3.BorderWidth = 1
        Me.GB_A_Transshipment_3.Controls.Add(Me.Lbl_Transshipment_14_Zip)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Txt_Transshipment_12)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Lbl_Transshipment_12)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Btn_Transshipment_14_Zip)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Btn_Transshipment_12_Write)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Btn_Transshipment_12)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Txt_Transshipment_17)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Txt_Transshipment_16)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Lbl_Transshipment_16)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Txt_Transshipment_15)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Lbl_Transshipment_15)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Txt_Transshipment_14)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Txt_Transshipment_13)
        Me.GB_A_Transshipment_3.Controls.Add(Me.Lbl_Transshipment_13)
        Me.GB_A_Transshipment_3.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_3.Location = New System.Drawing.Point(464, 13)
        Me.GB_A_Transshipment_3.Name = "GB_A_Transshipment_3"
        Me.GB_A_Transshipment_3.Size = New System.Drawing.Size(430, 137)
        Me.GB_A_Transshipment_3.TabIndex = 1
        Me.GB_A_Transshipment_3.TabStop = False
        Me.GB_A_Transshipment_3.Text = "事業場(排出事業場)"
        Me.GB_A_Transshipment_3.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Color
        '
        'Lbl_Transshipment_14_Zip
        '
        Me.Lbl_Transshipment_14_Zip.AutoSize = True
        Me.Lbl_Transshipment_14_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_14_Zip.Location = New System.Drawing.Point(8, 63)
        Me.Lbl_Transshipment_14_Zip.Name = "Lbl_Transshipment_14_Zip"
        Me.Lbl_Transshipment_14_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_14_Zip.TabIndex = 6
        Me.Lbl_Transshipment_14_Zip.Text = "郵便番号"
        '
        'Txt_Transshipment_12
        '
        Me.Txt_Transshipment_12.Location = New System.Drawing.Point(100, 18)
        Me.Txt_Transshipment_12.Name = "Txt_Transshipment_12"
        Me.Txt_Transshipment_12.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Transshipment_12.TabIndex = 1
        '
        'Lbl_Transshipment_12
        '
        Me.Lbl_Transshipment_12.AutoSize = True
        Me.Lbl_Transshipment_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_12.Location = New System.Drawing.Point(8, 19)
        Me.Lbl_Transshipment_12.Name = "Lbl_Transshipment_12"
        Me.Lbl_Transshipment_12.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_12.TabIndex = 0
        Me.Lbl_Transshipment_12.Text = "事業場№"
    End Sub
End Class
