Partial Class SFrm_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        '
        'Txt_Nonstop_25
        '
        Me.Txt_Nonstop_25.Name = "Txt_Nonstop_25"
        Me.Txt_Nonstop_25.Size = New System.Drawing.Size(130, 19)
        Me.Txt_Nonstop_25.TabIndex = 6
        '
        'Txt_Nonstop_24
        '
        Me.Txt_Nonstop_24.Location = New System.Drawing.Point(11, 325)
        Me.Txt_Nonstop_24.Name = "Txt_Nonstop_24"
        Me.Txt_Nonstop_24.Size = New System.Drawing.Size(130, 19)
        Me.Txt_Nonstop_24.TabIndex = 5
        '
        'Lbl_Nonstop_24
        '
        Me.Lbl_Nonstop_24.AutoSize = True
        Me.Lbl_Nonstop_24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_24.Location = New System.Drawing.Point(9, 311)
        Me.Lbl_Nonstop_24.Name = "Lbl_Nonstop_24"
        Me.Lbl_Nonstop_24.Size = New System.Drawing.Size(83, 12)
        Me.Lbl_Nonstop_24.TabIndex = 4
        Me.Lbl_Nonstop_24.Text = "数量(及び単位)"
        '
        'Chk_IndustrialWaste_Kind2
        '
        Me.Chk_IndustrialWaste_Kind2.AutoSize = True
        Me.Chk_IndustrialWaste_Kind2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind2.Location = New System.Drawing.Point(448, 18)
        Me.Chk_IndustrialWaste_Kind2.Name = "Chk_IndustrialWaste_Kind2"
        Me.Chk_IndustrialWaste_Kind2.Size = New System.Drawing.Size(164, 16)
        Me.Chk_IndustrialWaste_Kind2.TabIndex = 3
        Me.Chk_IndustrialWaste_Kind2.Text = "種類(特別管理産業廃棄物)"
        Me.Chk_IndustrialWaste_Kind2.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_Kind1
        '
        Me.Chk_IndustrialWaste_Kind1.AutoSize = True
        Me.Chk_IndustrialWaste_Kind1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_Kind1.Location = New System.Drawing.Point(14, 18)
        Me.Chk_IndustrialWaste_Kind1.Name = "Chk_IndustrialWaste_Kind1"
        Me.Chk_IndustrialWaste_Kind1.Size = New System.Drawing.Size(150, 16)
        Me.Chk_IndustrialWaste_Kind1.TabIndex = 1
        Me.Chk_IndustrialWaste_Kind1.Text = "種類(普通の産業廃棄物)"
        Me.Chk_IndustrialWaste_Kind1.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.GB_A_Nonstop_6)
        Me.TabPage3.Controls.Add(Me.GB_A_Nonstop_7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(913, 494)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "中間処理・最終処分"
        '
        'GB_A_Nonstop_6
        '
        Me.GB_A_Nonstop_6.Border3D = False
        Me.GB_A_Nonstop_6.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_6.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_6.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_6.BorderWidth = 1
        Me.GB_A_Nonstop_6.Controls.Add(Me.Chk_Nonstop_36)
        Me.GB_A_Nonstop_6.Controls.Add(Me.Btn_Nonstop_36_Write)
        Me.GB_A_Nonstop_6.Controls.Add(Me.Btn_Nonstop_36)
        Me.GB_A_Nonstop_6.Controls.Add(Me.Lbl_Nonstop_37)
        Me.GB_A_Nonstop_6.Controls.Add(Me.Lbl_Nonstop_36)
        Me.GB_A_Nonstop_6.Controls.Add(Me.Txt_Nonstop_37)
        Me.GB_A_Nonstop_6.Controls.Add(Me.Txt_Nonstop_36)
        Me.GB_A_Nonstop_6.Controls.Add(Me.Chk_IndustrialWaste_2)
        Me.GB_A_Nonstop_6.Controls.Add(Me.Chk_IndustrialWaste_1)
        Me.GB_A_Nonstop_6.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_6.Location = New System.Drawing.Point(17, 9)
        Me.GB_A_Nonstop_6.Name = "GB_A_Nonstop_6"
        Me.GB_A_Nonstop_6.Size = New System.Drawing.Size(877, 87)
        Me.GB_A_Nonstop_6.TabIndex = 0
        Me.GB_A_Nonstop_6.TabStop = False
        Me.GB_A_Nonstop_6.Text = "中間処理産業廃棄物"
        Me.GB_A_Nonstop_6.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Not
        '
        'Chk_Nonstop_36
        '
        Me.Chk_Nonstop_36.AutoSize = True
        Me.Chk_Nonstop_36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Nonstop_36.Location = New System.Drawing.Point(180, 15)
        Me.Chk_Nonstop_36.Name = "Chk_Nonstop_36"
        Me.Chk_Nonstop_36.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Nonstop_36.TabIndex = 3
        Me.Chk_Nonstop_36.Text = "斜線"
        Me.Chk_Nonstop_36.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_36_Write
        '
        Me.Btn_Nonstop_36_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_36_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_36_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_36_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_36_Write.Location = New System.Drawing.Point(836, 34)
        Me.Btn_Nonstop_36_Write.Name = "Btn_Nonstop_36_Write"
        Me.Btn_Nonstop_36_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_36_Write.TabIndex = 7
        Me.Btn_Nonstop_36_Write.TabStop = False
        Me.Btn_Nonstop_36_Write.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_36
        '
        Me.Btn_Nonstop_36.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_36.Location = New System.Drawing.Point(819, 34)
        Me.Btn_Nonstop_36.Name = "Btn_Nonstop_36"
        Me.Btn_Nonstop_36.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_36.TabIndex = 6
        Me.Btn_Nonstop_36.TabStop = False
        Me.Btn_Nonstop_36.UseVisualStyleBackColor = True
        '
        'Lbl_Nonstop_37
        '
        Me.Lbl_Nonstop_37.AutoSize = True
        Me.Lbl_Nonstop_37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_37.Location = New System.Drawing.Point(180, 63)
        Me.Lbl_Nonstop_37.Name = "Lbl_Nonstop_37"
        Me.Lbl_Nonstop_37.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_37.TabIndex = 8
        Me.Lbl_Nonstop_37.Text = "交付番号"
        '
        'Lbl_Nonstop_36
        '
        Me.Lbl_Nonstop_36.AutoSize = True
        Me.Lbl_Nonstop_36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_36.Location = New System.Drawing.Point(180, 38)
        Me.Lbl_Nonstop_36.Name = "Lbl_Nonstop_36"
        Me.Lbl_Nonstop_36.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_36.TabIndex = 4
        Me.Lbl_Nonstop_36.Text = "名称"
        '
        'Txt_Nonstop_37
        '
        Me.Txt_Nonstop_37.Location = New System.Drawing.Point(242, 59)
        Me.Txt_Nonstop_37.Name = "Txt_Nonstop_37"
        Me.Txt_Nonstop_37.Size = New System.Drawing.Size(577, 19)
        Me.Txt_Nonstop_37.TabIndex = 0
        '
        'Txt_Nonstop_36
        '
        Me.Txt_Nonstop_36.Location = New System.Drawing.Point(242, 34)
        Me.Txt_Nonstop_36.Name = "Txt_Nonstop_36"
        Me.Txt_Nonstop_36.Size = New System.Drawing.Size(577, 19)
        Me.Txt_Nonstop_36.TabIndex = 5
        '
        'Chk_IndustrialWaste_2
        '
        Me.Chk_IndustrialWaste_2.AutoSize = True
        Me.Chk_IndustrialWaste_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_2.Location = New System.Drawing.Point(10, 40)
        Me.Chk_IndustrialWaste_2.Name = "Chk_IndustrialWaste_2"
        Me.Chk_IndustrialWaste_2.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste_2.TabIndex = 2
        Me.Chk_IndustrialWaste_2.Text = "当欄記載のとおり"
        Me.Chk_IndustrialWaste_2.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_1
        '
        Me.Chk_IndustrialWaste_1.AutoSize = True
        Me.Chk_IndustrialWaste_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_1.Location = New System.Drawing.Point(10, 18)
        Me.Chk_IndustrialWaste_1.Name = "Chk_IndustrialWaste_1"
        Me.Chk_IndustrialWaste_1.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste_1.TabIndex = 1
        Me.Chk_IndustrialWaste_1.Text = "帳簿記載のとおり"
        Me.Chk_IndustrialWaste_1.UseVisualStyleBackColor = False
        '
        'GB_A_Nonstop_7
        '
        Me.GB_A_Nonstop_7.Border3D = False
        Me.GB_A_Nonstop_7.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_7.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_7.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_7.BorderWidth = 1
        Me.GB_A_Nonstop_7.Controls.Add(Me.Txt_Nonstop_38)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Lbl_Nonstop_38)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Btn_Nonstop_38_Write)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Btn_Nonstop_38)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Lbl_Nonstop_41)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Lbl_Nonstop_40)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Lbl_Nonstop_39)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Txt_Nonstop_41)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Txt_Nonstop_40)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Txt_Nonstop_39)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Chk_IndustrialWaste_4)
        Me.GB_A_Nonstop_7.Controls.Add(Me.Chk_IndustrialWaste_3)
        Me.GB_A_Nonstop_7.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_7.Location = New System.Drawing.Point(17, 109)
        Me.GB_A_Nonstop_7.Name = "GB_A_Nonstop_7"
        Me.GB_A_Nonstop_7.Size = New System.Drawing.Size(877, 115)
        Me.GB_A_Nonstop_7.TabIndex = 1
        Me.GB_A_Nonstop_7.TabStop = False
        Me.GB_A_Nonstop_7.Text = "最終処分の場所"
        Me.GB_A_Nonstop_7.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Not
        '
        'Txt_Nonstop_38
        '
        Me.Txt_Nonstop_38.Location = New System.Drawing.Point(242, 18)
        Me.Txt_Nonstop_38.Name = "Txt_Nonstop_38"
        Me.Txt_Nonstop_38.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Nonstop_38.TabIndex = 3
        '
        'Lbl_Nonstop_38
        '
        Me.Lbl_Nonstop_38.AutoSize = True
        Me.Lbl_Nonstop_38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_38.Location = New System.Drawing.Point(180, 21)
        Me.Lbl_Nonstop_38.Name = "Lbl_Nonstop_38"
        Me.Lbl_Nonstop_38.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop_38.TabIndex = 2
        Me.Lbl_Nonstop_38.Text = "場所№"
        '
        'Btn_Nonstop_38_Write
        '
        Me.Btn_Nonstop_38_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_38_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_38_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_38_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_38_Write.Location = New System.Drawing.Point(328, 18)
        Me.Btn_Nonstop_38_Write.Name = "Btn_Nonstop_38_Write"
        Me.Btn_Nonstop_38_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_38_Write.TabIndex = 5
        Me.Btn_Nonstop_38_Write.TabStop = False
        Me.Btn_Nonstop_38_Write.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_38
        '
        Me.Btn_Nonstop_38.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_38.Location = New System.Drawing.Point(311, 18)
        Me.Btn_Nonstop_38.Name = "Btn_Nonstop_38"
        Me.Btn_Nonstop_38.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_38.TabIndex = 4
        Me.Btn_Nonstop_38.TabStop = False
        Me.Btn_Nonstop_38.UseVisualStyleBackColor = True
        '
        'Lbl_Nonstop_41
        '
        Me.Lbl_Nonstop_41.AutoSize = True
        Me.Lbl_Nonstop_41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_41.Location = New System.Drawing.Point(180, 88)
        Me.Lbl_Nonstop_41.Name = "Lbl_Nonstop_41"
        Me.Lbl_Nonstop_41.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_41.TabIndex = 10
        Me.Lbl_Nonstop_41.Text = "電話番号"
        '
        'Lbl_Nonstop_40
        '
        Me.Lbl_Nonstop_40.AutoSize = True
        Me.Lbl_Nonstop_40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_40.Location = New System.Drawing.Point(180, 65)
        Me.Lbl_Nonstop_40.Name = "Lbl_Nonstop_40"
        Me.Lbl_Nonstop_40.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop_40.TabIndex = 8
        Me.Lbl_Nonstop_40.Text = "所在地"
        '
        'Lbl_Nonstop_39
        '
        Me.Lbl_Nonstop_39.AutoSize = True
        Me.Lbl_Nonstop_39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_39.Location = New System.Drawing.Point(180, 43)
        Me.Lbl_Nonstop_39.Name = "Lbl_Nonstop_39"
        Me.Lbl_Nonstop_39.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_39.TabIndex = 6
        Me.Lbl_Nonstop_39.Text = "名称"
        '
        'Txt_Nonstop_41
        '
        Me.Txt_Nonstop_41.Location = New System.Drawing.Point(242, 85)
        Me.Txt_Nonstop_41.Name = "Txt_Nonstop_41"
        Me.Txt_Nonstop_41.Size = New System.Drawing.Size(577, 19)
        Me.Txt_Nonstop_41.TabIndex = 11
        '
        'Txt_Nonstop_40
        '
        Me.Txt_Nonstop_40.Location = New System.Drawing.Point(242, 62)
        Me.Txt_Nonstop_40.Name = "Txt_Nonstop_40"
        Me.Txt_Nonstop_40.Size = New System.Drawing.Size(577, 19)
        Me.Txt_Nonstop_40.TabIndex = 9
        '
        'Txt_Nonstop_39
        '
        Me.Txt_Nonstop_39.Location = New System.Drawing.Point(242, 40)
        Me.Txt_Nonstop_39.Name = "Txt_Nonstop_39"
        Me.Txt_Nonstop_39.Size = New System.Drawing.Size(577, 19)
        Me.Txt_Nonstop_39.TabIndex = 7
        '
        'Chk_IndustrialWaste_4
        '
        Me.Chk_IndustrialWaste_4.AutoSize = True
        Me.Chk_IndustrialWaste_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_4.Location = New System.Drawing.Point(9, 40)
        Me.Chk_IndustrialWaste_4.Name = "Chk_IndustrialWaste_4"
        Me.Chk_IndustrialWaste_4.Size = New System.Drawing.Size(108, 16)
        Me.Chk_IndustrialWaste_4.TabIndex = 1
        Me.Chk_IndustrialWaste_4.Text = "当欄記載のとおり"
        Me.Chk_IndustrialWaste_4.UseVisualStyleBackColor = False
        '
        'Chk_IndustrialWaste_3
        '
        Me.Chk_IndustrialWaste_3.AutoSize = True
        Me.Chk_IndustrialWaste_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IndustrialWaste_3.Location = New System.Drawing.Point(9, 18)
        Me.Chk_IndustrialWaste_3.Name = "Chk_IndustrialWaste_3"
        Me.Chk_IndustrialWaste_3.Size = New System.Drawing.Size(144, 16)
        Me.Chk_IndustrialWaste_3.TabIndex = 0
        Me.Chk_IndustrialWaste_3.Text = "委託契約書記載のとおり"
        Me.Chk_IndustrialWaste_3.UseVisualStyleBackColor = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.GB_A_Nonstop_13)
        Me.TabPage4.Controls.Add(Me.GB_A_Nonstop_11)
        Me.TabPage4.Controls.Add(Me.GB_A_Nonstop_10)
        Me.TabPage4.Controls.Add(Me.GB_A_Nonstop_9)
        Me.TabPage4.Controls.Add(Me.GB_A_Nonstop_8)
        Me.TabPage4.Controls.Add(Me.GB_A_Nonstop_14)
        Me.TabPage4.Controls.Add(Me.GB_A_Nonstop_12)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(913, 494)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "運搬・処分"
        '
        'GB_A_Nonstop_13
        '
        Me.GB_A_Nonstop_13.Border3D = False
        Me.GB_A_Nonstop_13.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_13.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_13.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_13.BorderWidth = 1
        Me.GB_A_Nonstop_13.Controls.Add(Me.Chk_Nonstop_70)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Btn_Nonstop_71_Write)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Btn_Nonstop_71)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Btn_Nonstop_70_Write)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Btn_Nonstop_70)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Btn_Nonstop_73)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Txt_Nonstop_73)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Lbl_Nonstop_73)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Btn_Nonstop_72)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Txt_Nonstop_72)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Lbl_Nonstop_72)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Txt_Nonstop_71)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Txt_Nonstop_70)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Lbl_Nonstop_71)
        Me.GB_A_Nonstop_13.Controls.Add(Me.Lbl_Nonstop_70)
        Me.GB_A_Nonstop_13.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_13.Location = New System.Drawing.Point(17, 324)
        Me.GB_A_Nonstop_13.Name = "GB_A_Nonstop_13"
        Me.GB_A_Nonstop_13.Size = New System.Drawing.Size(877, 59)
        Me.GB_A_Nonstop_13.TabIndex = 5
        Me.GB_A_Nonstop_13.TabStop = False
        Me.GB_A_Nonstop_13.Text = "処分の受託"
        Me.GB_A_Nonstop_13.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Not
        '
        'Chk_Nonstop_70
        '
        Me.Chk_Nonstop_70.AutoSize = True
        Me.Chk_Nonstop_70.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Nonstop_70.Location = New System.Drawing.Point(83, 0)
        Me.Chk_Nonstop_70.Name = "Chk_Nonstop_70"
        Me.Chk_Nonstop_70.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Nonstop_70.TabIndex = 0
        Me.Chk_Nonstop_70.Text = "斜線"
        Me.Chk_Nonstop_70.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_71_Write
        '
        Me.Btn_Nonstop_71_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_71_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_71_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_71_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_71_Write.Location = New System.Drawing.Point(598, 37)
        Me.Btn_Nonstop_71_Write.Name = "Btn_Nonstop_71_Write"
        Me.Btn_Nonstop_71_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_71_Write.TabIndex = 8
        Me.Btn_Nonstop_71_Write.TabStop = False
        Me.Btn_Nonstop_71_Write.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_71
        '
        Me.Btn_Nonstop_71.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_71.Location = New System.Drawing.Point(581, 37)
        Me.Btn_Nonstop_71.Name = "Btn_Nonstop_71"
        Me.Btn_Nonstop_71.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_71.TabIndex = 7
        Me.Btn_Nonstop_71.TabStop = False
        Me.Btn_Nonstop_71.UseVisualStyleBackColor = True
        '
        'Btn_Nonstop_70_Write
        '
        Me.Btn_Nonstop_70_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_70_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_70_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_70_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_70_Write.Location = New System.Drawing.Point(598, 18)
        Me.Btn_Nonstop_70_Write.Name = "Btn_Nonstop_70_Write"
        Me.Btn_Nonstop_70_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_70_Write.TabIndex = 4
        Me.Btn_Nonstop_70_Write.TabStop = False
        Me.Btn_Nonstop_70_Write.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_70
        '
        Me.Btn_Nonstop_70.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_70.Location = New System.Drawing.Point(581, 18)
        Me.Btn_Nonstop_70.Name = "Btn_Nonstop_70"
        Me.Btn_Nonstop_70.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_70.TabIndex = 3
        Me.Btn_Nonstop_70.TabStop = False
        Me.Btn_Nonstop_70.UseVisualStyleBackColor = True
        '
        'Btn_Nonstop_73
        '
        Me.Btn_Nonstop_73.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_73.Location = New System.Drawing.Point(840, 37)
        Me.Btn_Nonstop_73.Name = "Btn_Nonstop_73"
        Me.Btn_Nonstop_73.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_73.TabIndex = 14
        Me.Btn_Nonstop_73.TabStop = False
        Me.Btn_Nonstop_73.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop_73
        '
        Me.Txt_Nonstop_73.Location = New System.Drawing.Point(764, 37)
        Me.Txt_Nonstop_73.Name = "Txt_Nonstop_73"
        Me.Txt_Nonstop_73.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop_73.TabIndex = 13
        Me.Txt_Nonstop_73.Text = "9999/99/99"
        '
        'Lbl_Nonstop_73
        '
        Me.Lbl_Nonstop_73.AutoSize = True
        Me.Lbl_Nonstop_73.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_73.Location = New System.Drawing.Point(633, 40)
        Me.Lbl_Nonstop_73.Name = "Lbl_Nonstop_73"
        Me.Lbl_Nonstop_73.Size = New System.Drawing.Size(113, 12)
        Me.Lbl_Nonstop_73.TabIndex = 12
        Me.Lbl_Nonstop_73.Text = "最終処分終了年月日"
        '
        'Btn_Nonstop_72
        '
        Me.Btn_Nonstop_72.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_72.Location = New System.Drawing.Point(840, 18)
        Me.Btn_Nonstop_72.Name = "Btn_Nonstop_72"
        Me.Btn_Nonstop_72.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_72.TabIndex = 11
        Me.Btn_Nonstop_72.TabStop = False
        Me.Btn_Nonstop_72.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop_72
        '
        Me.Txt_Nonstop_72.Location = New System.Drawing.Point(764, 18)
        Me.Txt_Nonstop_72.Name = "Txt_Nonstop_72"
        Me.Txt_Nonstop_72.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop_72.TabIndex = 10
        Me.Txt_Nonstop_72.Text = "9999/99/99"
        '
        'Lbl_Nonstop_72
        '
        Me.Lbl_Nonstop_72.AutoSize = True
        Me.Lbl_Nonstop_72.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_72.Location = New System.Drawing.Point(633, 21)
        Me.Lbl_Nonstop_72.Name = "Lbl_Nonstop_72"
        Me.Lbl_Nonstop_72.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Nonstop_72.TabIndex = 9
        Me.Lbl_Nonstop_72.Text = "処分終了年月日"
        '
        'Txt_Nonstop_71
        '
        Me.Txt_Nonstop_71.Location = New System.Drawing.Point(158, 37)
        Me.Txt_Nonstop_71.Name = "Txt_Nonstop_71"
        Me.Txt_Nonstop_71.Size = New System.Drawing.Size(423, 19)
        Me.Txt_Nonstop_71.TabIndex = 6
        '
        'Txt_Nonstop_70
        '
        Me.Txt_Nonstop_70.Location = New System.Drawing.Point(158, 18)
        Me.Txt_Nonstop_70.Name = "Txt_Nonstop_70"
        Me.Txt_Nonstop_70.Size = New System.Drawing.Size(423, 19)
        Me.Txt_Nonstop_70.TabIndex = 2
        '
        'Lbl_Nonstop_71
        '
        Me.Lbl_Nonstop_71.AutoSize = True
        Me.Lbl_Nonstop_71.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_71.Location = New System.Drawing.Point(8, 40)
        Me.Lbl_Nonstop_71.Name = "Lbl_Nonstop_71"
        Me.Lbl_Nonstop_71.Size = New System.Drawing.Size(107, 12)
        Me.Lbl_Nonstop_71.TabIndex = 5
        Me.Lbl_Nonstop_71.Text = "(処分担当者の氏名)"
        '
        'Lbl_Nonstop_70
        '
        Me.Lbl_Nonstop_70.AutoSize = True
        Me.Lbl_Nonstop_70.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_70.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Nonstop_70.Name = "Lbl_Nonstop_70"
        Me.Lbl_Nonstop_70.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Nonstop_70.TabIndex = 1
        Me.Lbl_Nonstop_70.Text = "(受託者の氏名又は名称)"
        '
        'GB_A_Nonstop_11
        '
        Me.GB_A_Nonstop_11.Border3D = False
        Me.GB_A_Nonstop_11.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_11.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_11.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_11.BorderWidth = 1
        Me.GB_A_Nonstop_11.Controls.Add(Me.Lbl_Nonstop_62_Zip)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Chk_Nonstop_60)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Txt_Nonstop_60)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Lbl_Nonstop_60)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Btn_Nonstop_62_Zip)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Btn_Nonstop_60_Write)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Btn_Nonstop_60)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Txt_Nonstop_65)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Txt_Nonstop_64)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Lbl_Nonstop_64)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Txt_Nonstop_63)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Lbl_Nonstop_63)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Txt_Nonstop_62)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Txt_Nonstop_61)
        Me.GB_A_Nonstop_11.Controls.Add(Me.Lbl_Nonstop_61)
        Me.GB_A_Nonstop_11.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_11.Location = New System.Drawing.Point(464, 131)
        Me.GB_A_Nonstop_11.Name = "GB_A_Nonstop_11"
        Me.GB_A_Nonstop_11.Size = New System.Drawing.Size(430, 118)
        Me.GB_A_Nonstop_11.TabIndex = 3
        Me.GB_A_Nonstop_11.TabStop = False
        Me.GB_A_Nonstop_11.Text = "積替え又は保管"
        Me.GB_A_Nonstop_11.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Not
        '
        'Lbl_Nonstop_62_Zip
        '
        Me.Lbl_Nonstop_62_Zip.AutoSize = True
        Me.Lbl_Nonstop_62_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_62_Zip.Location = New System.Drawing.Point(8, 60)
        Me.Lbl_Nonstop_62_Zip.Name = "Lbl_Nonstop_62_Zip"
        Me.Lbl_Nonstop_62_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_62_Zip.TabIndex = 7
        Me.Lbl_Nonstop_62_Zip.Text = "郵便番号"
        '
        'Chk_Nonstop_60
        '
        Me.Chk_Nonstop_60.AutoSize = True
        Me.Chk_Nonstop_60.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Nonstop_60.Location = New System.Drawing.Point(103, 0)
        Me.Chk_Nonstop_60.Name = "Chk_Nonstop_60"
        Me.Chk_Nonstop_60.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Nonstop_60.TabIndex = 0
        Me.Chk_Nonstop_60.Text = "斜線"
        Me.Chk_Nonstop_60.UseVisualStyleBackColor = False
        '
        'Txt_Nonstop_60
        '
        Me.Txt_Nonstop_60.Location = New System.Drawing.Point(100, 18)
        Me.Txt_Nonstop_60.Name = "Txt_Nonstop_60"
        Me.Txt_Nonstop_60.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Nonstop_60.TabIndex = 2
        '
        'Lbl_Nonstop_60
        '
        Me.Lbl_Nonstop_60.AutoSize = True
        Me.Lbl_Nonstop_60.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_60.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Nonstop_60.Name = "Lbl_Nonstop_60"
        Me.Lbl_Nonstop_60.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop_60.TabIndex = 1
        Me.Lbl_Nonstop_60.Text = "積替№"
        '
        'Btn_Nonstop_62_Zip
        '
        Me.Btn_Nonstop_62_Zip.Enabled = False
        Me.Btn_Nonstop_62_Zip.Location = New System.Drawing.Point(259, 14)
        Me.Btn_Nonstop_62_Zip.Name = "Btn_Nonstop_62_Zip"
        Me.Btn_Nonstop_62_Zip.Size = New System.Drawing.Size(69, 19)
        Me.Btn_Nonstop_62_Zip.TabIndex = 14
        Me.Btn_Nonstop_62_Zip.Text = "郵便番号"
        Me.Btn_Nonstop_62_Zip.UseVisualStyleBackColor = True
        Me.Btn_Nonstop_62_Zip.Visible = False
        '
        'Btn_Nonstop_60_Write
        '
        Me.Btn_Nonstop_60_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_60_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_60_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_60_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_60_Write.Location = New System.Drawing.Point(186, 18)
        Me.Btn_Nonstop_60_Write.Name = "Btn_Nonstop_60_Write"
        Me.Btn_Nonstop_60_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_60_Write.TabIndex = 4
        Me.Btn_Nonstop_60_Write.TabStop = False
        Me.Btn_Nonstop_60_Write.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_60
        '
        Me.Btn_Nonstop_60.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_60.Location = New System.Drawing.Point(169, 18)
        Me.Btn_Nonstop_60.Name = "Btn_Nonstop_60"
        Me.Btn_Nonstop_60.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_60.TabIndex = 3
        Me.Btn_Nonstop_60.TabStop = False
        Me.Btn_Nonstop_60.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop_65
        '
        Me.Txt_Nonstop_65.Location = New System.Drawing.Point(100, 94)
        Me.Txt_Nonstop_65.Name = "Txt_Nonstop_65"
        Me.Txt_Nonstop_65.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_65.TabIndex = 13
        '
        'Txt_Nonstop_64
        '
        Me.Txt_Nonstop_64.Location = New System.Drawing.Point(100, 75)
        Me.Txt_Nonstop_64.Name = "Txt_Nonstop_64"
        Me.Txt_Nonstop_64.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_64.TabIndex = 12
        Me.Txt_Nonstop_64.Text = "東京都見本区架空町1-2-3"
        '
        'Lbl_Nonstop_64
        '
        Me.Lbl_Nonstop_64.AutoSize = True
        Me.Lbl_Nonstop_64.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_64.Location = New System.Drawing.Point(8, 78)
        Me.Lbl_Nonstop_64.Name = "Lbl_Nonstop_64"
        Me.Lbl_Nonstop_64.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop_64.TabIndex = 11
        Me.Lbl_Nonstop_64.Text = "所在地"
        '
        'Txt_Nonstop_63
        '
        Me.Txt_Nonstop_63.Location = New System.Drawing.Point(245, 56)
        Me.Txt_Nonstop_63.Name = "Txt_Nonstop_63"
        Me.Txt_Nonstop_63.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Nonstop_63.TabIndex = 10
        Me.Txt_Nonstop_63.Text = "000-000-0000 0000"
        '
        'Lbl_Nonstop_63
        '
        Me.Lbl_Nonstop_63.AutoSize = True
        Me.Lbl_Nonstop_63.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_63.Location = New System.Drawing.Point(186, 60)
        Me.Lbl_Nonstop_63.Name = "Lbl_Nonstop_63"
        Me.Lbl_Nonstop_63.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_63.TabIndex = 9
        Me.Lbl_Nonstop_63.Text = "電話番号"
        '
        'Txt_Nonstop_62
        '
        Me.Txt_Nonstop_62.Location = New System.Drawing.Point(100, 56)
        Me.Txt_Nonstop_62.Name = "Txt_Nonstop_62"
        Me.Txt_Nonstop_62.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop_62.TabIndex = 8
        Me.Txt_Nonstop_62.Text = "999-9999"
        '
        'Txt_Nonstop_61
        '
        Me.Txt_Nonstop_61.Location = New System.Drawing.Point(100, 37)
        Me.Txt_Nonstop_61.Name = "Txt_Nonstop_61"
        Me.Txt_Nonstop_61.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_61.TabIndex = 6
        '
        'Lbl_Nonstop_61
        '
        Me.Lbl_Nonstop_61.AutoSize = True
        Me.Lbl_Nonstop_61.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_61.Location = New System.Drawing.Point(8, 40)
        Me.Lbl_Nonstop_61.Name = "Lbl_Nonstop_61"
        Me.Lbl_Nonstop_61.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_61.TabIndex = 5
        Me.Lbl_Nonstop_61.Text = "名称"
        '
        'GB_A_Nonstop_10
        '
        Me.GB_A_Nonstop_10.Border3D = False
        Me.GB_A_Nonstop_10.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_10.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_10.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_10.BorderWidth = 1
        Me.GB_A_Nonstop_10.Controls.Add(Me.Lbl_Nonstop_56_Zip)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Chk_Nonstop_54)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Txt_Nonstop_54)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Lbl_Nonstop_54)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Btn_Nonstop_56_Zip)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Btn_Nonstop_54_Write)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Btn_Nonstop_54)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Txt_Nonstop_59)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Txt_Nonstop_58)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Lbl_Nonstop_58)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Txt_Nonstop_57)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Lbl_Nonstop_57)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Txt_Nonstop_56)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Txt_Nonstop_55)
        Me.GB_A_Nonstop_10.Controls.Add(Me.Lbl_Nonstop_55)
        Me.GB_A_Nonstop_10.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_10.Location = New System.Drawing.Point(18, 131)
        Me.GB_A_Nonstop_10.Name = "GB_A_Nonstop_10"
        Me.GB_A_Nonstop_10.Size = New System.Drawing.Size(430, 118)
        Me.GB_A_Nonstop_10.TabIndex = 1
        Me.GB_A_Nonstop_10.TabStop = False
        Me.GB_A_Nonstop_10.Text = "処分受託者"
        Me.GB_A_Nonstop_10.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Not
        '
        'Lbl_Nonstop_56_Zip
        '
        Me.Lbl_Nonstop_56_Zip.AutoSize = True
        Me.Lbl_Nonstop_56_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_56_Zip.Location = New System.Drawing.Point(8, 60)
        Me.Lbl_Nonstop_56_Zip.Name = "Lbl_Nonstop_56_Zip"
        Me.Lbl_Nonstop_56_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_56_Zip.TabIndex = 7
        Me.Lbl_Nonstop_56_Zip.Text = "郵便番号"
        '
        'Chk_Nonstop_54
        '
        Me.Chk_Nonstop_54.AutoSize = True
        Me.Chk_Nonstop_54.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Nonstop_54.Location = New System.Drawing.Point(100, 0)
        Me.Chk_Nonstop_54.Name = "Chk_Nonstop_54"
        Me.Chk_Nonstop_54.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Nonstop_54.TabIndex = 0
        Me.Chk_Nonstop_54.Text = "斜線"
        Me.Chk_Nonstop_54.UseVisualStyleBackColor = False
        '
        'Txt_Nonstop_54
        '
        Me.Txt_Nonstop_54.Location = New System.Drawing.Point(100, 18)
        Me.Txt_Nonstop_54.Name = "Txt_Nonstop_54"
        Me.Txt_Nonstop_54.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Nonstop_54.TabIndex = 2
        '
        'Lbl_Nonstop_54
        '
        Me.Lbl_Nonstop_54.AutoSize = True
        Me.Lbl_Nonstop_54.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_54.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Nonstop_54.Name = "Lbl_Nonstop_54"
        Me.Lbl_Nonstop_54.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_Nonstop_54.TabIndex = 1
        Me.Lbl_Nonstop_54.Text = "処分受託者№"
        '
        'Btn_Nonstop_56_Zip
        '
        Me.Btn_Nonstop_56_Zip.Enabled = False
        Me.Btn_Nonstop_56_Zip.Location = New System.Drawing.Point(243, 14)
        Me.Btn_Nonstop_56_Zip.Name = "Btn_Nonstop_56_Zip"
        Me.Btn_Nonstop_56_Zip.Size = New System.Drawing.Size(69, 19)
        Me.Btn_Nonstop_56_Zip.TabIndex = 14
        Me.Btn_Nonstop_56_Zip.Text = "郵便番号"
        Me.Btn_Nonstop_56_Zip.UseVisualStyleBackColor = True
        Me.Btn_Nonstop_56_Zip.Visible = False
        '
        'Btn_Nonstop_54_Write
        '
        Me.Btn_Nonstop_54_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_54_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_54_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_54_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_54_Write.Location = New System.Drawing.Point(186, 18)
        Me.Btn_Nonstop_54_Write.Name = "Btn_Nonstop_54_Write"
        Me.Btn_Nonstop_54_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_54_Write.TabIndex = 4
        Me.Btn_Nonstop_54_Write.TabStop = False
        Me.Btn_Nonstop_54_Write.UseVisualStyleBackColor = False
        '
        'Btn_Nonstop_54
        '
        Me.Btn_Nonstop_54.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_54.Location = New System.Drawing.Point(169, 18)
        Me.Btn_Nonstop_54.Name = "Btn_Nonstop_54"
        Me.Btn_Nonstop_54.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_54.TabIndex = 3
        Me.Btn_Nonstop_54.TabStop = False
        Me.Btn_Nonstop_54.UseVisualStyleBackColor = True
        '
        'Txt_Nonstop_59
        '
        Me.Txt_Nonstop_59.Location = New System.Drawing.Point(100, 94)
        Me.Txt_Nonstop_59.Name = "Txt_Nonstop_59"
        Me.Txt_Nonstop_59.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_59.TabIndex = 13
        '
        'Txt_Nonstop_58
        '
        Me.Txt_Nonstop_58.Location = New System.Drawing.Point(100, 75)
        Me.Txt_Nonstop_58.Name = "Txt_Nonstop_58"
        Me.Txt_Nonstop_58.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_58.TabIndex = 12
        Me.Txt_Nonstop_58.Text = "東京都見本区架空町1-2-3"
        '
        'Lbl_Nonstop_58
        '
        Me.Lbl_Nonstop_58.AutoSize = True
        Me.Lbl_Nonstop_58.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_58.Location = New System.Drawing.Point(8, 78)
        Me.Lbl_Nonstop_58.Name = "Lbl_Nonstop_58"
        Me.Lbl_Nonstop_58.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_58.TabIndex = 11
        Me.Lbl_Nonstop_58.Text = "住所"
        '
        'Txt_Nonstop_57
        '
        Me.Txt_Nonstop_57.Location = New System.Drawing.Point(245, 56)
        Me.Txt_Nonstop_57.Name = "Txt_Nonstop_57"
        Me.Txt_Nonstop_57.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Nonstop_57.TabIndex = 10
        Me.Txt_Nonstop_57.Text = "000-000-0000 0000"
        '
        'Lbl_Nonstop_57
        '
        Me.Lbl_Nonstop_57.AutoSize = True
        Me.Lbl_Nonstop_57.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_57.Location = New System.Drawing.Point(186, 60)
        Me.Lbl_Nonstop_57.Name = "Lbl_Nonstop_57"
        Me.Lbl_Nonstop_57.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_57.TabIndex = 9
        Me.Lbl_Nonstop_57.Text = "電話番号"
        '
        'Txt_Nonstop_56
        '
        Me.Txt_Nonstop_56.Location = New System.Drawing.Point(100, 56)
        Me.Txt_Nonstop_56.Name = "Txt_Nonstop_56"
        Me.Txt_Nonstop_56.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop_56.TabIndex = 8
        Me.Txt_Nonstop_56.Text = "999-9999"
        '
        'Txt_Nonstop_55
        '
        Me.Txt_Nonstop_55.Location = New System.Drawing.Point(100, 37)
        Me.Txt_Nonstop_55.Name = "Txt_Nonstop_55"
        Me.Txt_Nonstop_55.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_55.TabIndex = 6
        '
        'Lbl_Nonstop_55
        '
        Me.Lbl_Nonstop_55.AutoSize = True
        Me.Lbl_Nonstop_55.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_55.Location = New System.Drawing.Point(8, 40)
        Me.Lbl_Nonstop_55.Name = "Lbl_Nonstop_55"
        Me.Lbl_Nonstop_55.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Nonstop_55.TabIndex = 5
        Me.Lbl_Nonstop_55.Text = "氏名又は名称"
        '
        'GB_A_Nonstop_9
        '
        Me.GB_A_Nonstop_9.Border3D = False
        Me.GB_A_Nonstop_9.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_9.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_9.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_9.BorderWidth = 1
        Me.GB_A_Nonstop_9.Controls.Add(Me.Lbl_Nonstop_50_Zip)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Chk_Nonstop_48)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Txt_Nonstop_48)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Lbl_Nonstop_48)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Btn_Nonstop_50_Zip)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Btn_Nonstop_48_Write)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Btn_Nonstop_48)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Txt_Nonstop_53)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Txt_Nonstop_52)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Lbl_Nonstop_52)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Txt_Nonstop_51)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Lbl_Nonstop_51)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Txt_Nonstop_50)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Txt_Nonstop_49)
        Me.GB_A_Nonstop_9.Controls.Add(Me.Lbl_Nonstop_49)
        Me.GB_A_Nonstop_9.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_9.Location = New System.Drawing.Point(464, 6)
        Me.GB_A_Nonstop_9.Name = "GB_A_Nonstop_9"
    End Sub

End Class
