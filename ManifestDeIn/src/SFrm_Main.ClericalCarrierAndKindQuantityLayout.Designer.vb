Partial Class SFrm_Main
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart18()
        '
        'Lbl_Nonstop_1
        '
        Me.Lbl_Nonstop_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_1.Location = New System.Drawing.Point(6, 20)
        Me.Lbl_Nonstop_1.Name = "Lbl_Nonstop_1"
        Me.Lbl_Nonstop_1.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_1.TabIndex = 0
        Me.Lbl_Nonstop_1.Text = "日付"
        '
        'Txt_Nonstop_1
        '
        Me.Txt_Nonstop_1.Location = New System.Drawing.Point(41, 17)
        Me.Txt_Nonstop_1.Name = "Txt_Nonstop_1"
        Me.Txt_Nonstop_1.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop_1.TabIndex = 1
        Me.Txt_Nonstop_1.Text = "9999/99/99"
        '
        'GB_Manifest_ClericalWastes
        '
        Me.GB_Manifest_ClericalWastes.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_ClericalWastes.Border3D = False
        Me.GB_Manifest_ClericalWastes.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Manifest_ClericalWastes.BorderColor = System.Drawing.Color.White
        Me.GB_Manifest_ClericalWastes.BorderStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.GB_Manifest_ClericalWastes.BorderWidth = 1
        Me.GB_Manifest_ClericalWastes.Controls.Add(Me.GB_CW_CTIC)
        Me.GB_Manifest_ClericalWastes.Controls.Add(Me.GB_CW_KindQuantity)
        Me.GB_Manifest_ClericalWastes.Controls.Add(Me.GB_CW_Destination)
        Me.GB_Manifest_ClericalWastes.Controls.Add(Me.GB_CW_DenpyouCreater)
        Me.GB_Manifest_ClericalWastes.Controls.Add(Me.GB_CW_DischargeOfficePerson)
        Me.GB_Manifest_ClericalWastes.Controls.Add(Me.GB_CW_Create)
        Me.GB_Manifest_ClericalWastes.GBBackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_ClericalWastes.Location = New System.Drawing.Point(1208, 134)
        Me.GB_Manifest_ClericalWastes.Name = "GB_Manifest_ClericalWastes"
        Me.GB_Manifest_ClericalWastes.Size = New System.Drawing.Size(921, 573)
        Me.GB_Manifest_ClericalWastes.TabIndex = 26
        Me.GB_Manifest_ClericalWastes.TabStop = False
        Me.GB_Manifest_ClericalWastes.Text = "一般廃棄物管理票"
        Me.GB_Manifest_ClericalWastes.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GradationY
        '
        'GB_CW_CTIC
        '
        Me.GB_CW_CTIC.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CW_CTIC.Border3D = False
        Me.GB_CW_CTIC.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_CTIC.BorderColor = System.Drawing.Color.White
        Me.GB_CW_CTIC.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_CTIC.BorderWidth = 1
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_02_Zip)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_10_1)
        Me.GB_CW_CTIC.Controls.Add(Me.Btn_CW_CTIC_08_Write)
        Me.GB_CW_CTIC.Controls.Add(Me.P_Manifest_ClericalWastes)
        Me.GB_CW_CTIC.Controls.Add(Me.Btn_CW_CTIC_06_Write)
        Me.GB_CW_CTIC.Controls.Add(Me.Btn_CW_CTIC_01_Write)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_01)
        Me.GB_CW_CTIC.Controls.Add(Me.Btn_CW_CTIC_02_Zip)
        Me.GB_CW_CTIC.Controls.Add(Me.Btn_CW_CTIC_01)
        Me.GB_CW_CTIC.Controls.Add(Me.Btn_CW_CTIC_08)
        Me.GB_CW_CTIC.Controls.Add(Me.Btn_CW_CTIC_06)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_09)
        Me.GB_CW_CTIC.Controls.Add(Me.GB_CW_R)
        Me.GB_CW_CTIC.Controls.Add(Me.Cmb_CW_CarStyle)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_10)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_05)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_07)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_04)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_03)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_02)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_08)
        Me.GB_CW_CTIC.Controls.Add(Me.Txt_CW_CTIC_06)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_10)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_09)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_05)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_07)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_04)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_03)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_01)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_08)
        Me.GB_CW_CTIC.Controls.Add(Me.Lbl_CW_CTIC_06)
        Me.GB_CW_CTIC.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_CTIC.Location = New System.Drawing.Point(0, 357)
        Me.GB_CW_CTIC.Name = "GB_CW_CTIC"
        Me.GB_CW_CTIC.Size = New System.Drawing.Size(921, 216)
        Me.GB_CW_CTIC.TabIndex = 5
        Me.GB_CW_CTIC.TabStop = False
        Me.GB_CW_CTIC.Text = "収集・運搬業者"
        Me.GB_CW_CTIC.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GradationY
        '
        'Lbl_CW_CTIC_02_Zip
        '
        Me.Lbl_CW_CTIC_02_Zip.AutoSize = True
        Me.Lbl_CW_CTIC_02_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_02_Zip.Location = New System.Drawing.Point(14, 42)
        Me.Lbl_CW_CTIC_02_Zip.Name = "Lbl_CW_CTIC_02_Zip"
        Me.Lbl_CW_CTIC_02_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_02_Zip.TabIndex = 4
        Me.Lbl_CW_CTIC_02_Zip.Text = "郵便番号"
        '
        'Lbl_CW_CTIC_10_1
        '
        Me.Lbl_CW_CTIC_10_1.AutoSize = True
        Me.Lbl_CW_CTIC_10_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_10_1.Location = New System.Drawing.Point(464, 117)
        Me.Lbl_CW_CTIC_10_1.Name = "Lbl_CW_CTIC_10_1"
        Me.Lbl_CW_CTIC_10_1.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_CTIC_10_1.TabIndex = 33
        Me.Lbl_CW_CTIC_10_1.Text = "Kg"
        '
        'Btn_CW_CTIC_08_Write
        '
        Me.Btn_CW_CTIC_08_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_CTIC_08_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_CW_CTIC_08_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CTIC_08_Write.ImageKey = "(なし)"
        Me.Btn_CW_CTIC_08_Write.Location = New System.Drawing.Point(580, 66)
        Me.Btn_CW_CTIC_08_Write.Name = "Btn_CW_CTIC_08_Write"
        Me.Btn_CW_CTIC_08_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CTIC_08_Write.TabIndex = 24
        Me.Btn_CW_CTIC_08_Write.TabStop = False
        Me.Btn_CW_CTIC_08_Write.UseVisualStyleBackColor = False
        '
        'P_Manifest_ClericalWastes
        '
        Me.P_Manifest_ClericalWastes.Location = New System.Drawing.Point(596, 172)
        Me.P_Manifest_ClericalWastes.Name = "P_Manifest_ClericalWastes"
        Me.P_Manifest_ClericalWastes.Size = New System.Drawing.Size(22, 14)
        Me.P_Manifest_ClericalWastes.TabIndex = 4
        Me.P_Manifest_ClericalWastes.Visible = False
        '
        'Btn_CW_CTIC_06_Write
        '
        Me.Btn_CW_CTIC_06_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_CTIC_06_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_CW_CTIC_06_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CTIC_06_Write.ImageKey = "(なし)"
        Me.Btn_CW_CTIC_06_Write.Location = New System.Drawing.Point(580, 18)
        Me.Btn_CW_CTIC_06_Write.Name = "Btn_CW_CTIC_06_Write"
        Me.Btn_CW_CTIC_06_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CTIC_06_Write.TabIndex = 19
        Me.Btn_CW_CTIC_06_Write.TabStop = False
        Me.Btn_CW_CTIC_06_Write.UseVisualStyleBackColor = False
        '
        'Btn_CW_CTIC_01_Write
        '
        Me.Btn_CW_CTIC_01_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_CTIC_01_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_CW_CTIC_01_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CTIC_01_Write.ImageKey = "(なし)"
        Me.Btn_CW_CTIC_01_Write.Location = New System.Drawing.Point(189, 18)
        Me.Btn_CW_CTIC_01_Write.Name = "Btn_CW_CTIC_01_Write"
        Me.Btn_CW_CTIC_01_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CTIC_01_Write.TabIndex = 3
        Me.Btn_CW_CTIC_01_Write.TabStop = False
        Me.Btn_CW_CTIC_01_Write.UseVisualStyleBackColor = False
        '
        'Txt_CW_CTIC_01
        '
        Me.Txt_CW_CTIC_01.Location = New System.Drawing.Point(103, 18)
        Me.Txt_CW_CTIC_01.Name = "Txt_CW_CTIC_01"
        Me.Txt_CW_CTIC_01.Size = New System.Drawing.Size(69, 19)
        Me.Txt_CW_CTIC_01.TabIndex = 1
        Me.Txt_CW_CTIC_01.Text = "999999999"
        '
        'Btn_CW_CTIC_02_Zip
        '
        Me.Btn_CW_CTIC_02_Zip.Enabled = False
        Me.Btn_CW_CTIC_02_Zip.Location = New System.Drawing.Point(172, 38)
        Me.Btn_CW_CTIC_02_Zip.Name = "Btn_CW_CTIC_02_Zip"
        Me.Btn_CW_CTIC_02_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_CW_CTIC_02_Zip.TabIndex = 34
        Me.Btn_CW_CTIC_02_Zip.Text = "郵便番号"
        Me.Btn_CW_CTIC_02_Zip.UseVisualStyleBackColor = True
        Me.Btn_CW_CTIC_02_Zip.Visible = False
        '
        'Btn_CW_CTIC_01
        '
        Me.Btn_CW_CTIC_01.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_CTIC_01.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CTIC_01.Location = New System.Drawing.Point(172, 18)
        Me.Btn_CW_CTIC_01.Name = "Btn_CW_CTIC_01"
        Me.Btn_CW_CTIC_01.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CTIC_01.TabIndex = 2
        Me.Btn_CW_CTIC_01.TabStop = False
        Me.Btn_CW_CTIC_01.UseVisualStyleBackColor = False
        '
        'Btn_CW_CTIC_08
        '
        Me.Btn_CW_CTIC_08.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_CTIC_08.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CTIC_08.Location = New System.Drawing.Point(563, 66)
        Me.Btn_CW_CTIC_08.Name = "Btn_CW_CTIC_08"
        Me.Btn_CW_CTIC_08.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CTIC_08.TabIndex = 23
        Me.Btn_CW_CTIC_08.TabStop = False
        Me.Btn_CW_CTIC_08.UseVisualStyleBackColor = False
        '
        'Btn_CW_CTIC_06
        '
        Me.Btn_CW_CTIC_06.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_CTIC_06.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CTIC_06.Location = New System.Drawing.Point(563, 18)
        Me.Btn_CW_CTIC_06.Name = "Btn_CW_CTIC_06"
        Me.Btn_CW_CTIC_06.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CTIC_06.TabIndex = 18
        Me.Btn_CW_CTIC_06.TabStop = False
        Me.Btn_CW_CTIC_06.UseVisualStyleBackColor = False
        '
        'Txt_CW_CTIC_09
        '
        Me.Txt_CW_CTIC_09.Location = New System.Drawing.Point(428, 89)
        Me.Txt_CW_CTIC_09.Name = "Txt_CW_CTIC_09"
        Me.Txt_CW_CTIC_09.Size = New System.Drawing.Size(15, 19)
        Me.Txt_CW_CTIC_09.TabIndex = 26
        Me.Txt_CW_CTIC_09.Text = "9"
        Me.Txt_CW_CTIC_09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GB_CW_R
        '
        Me.GB_CW_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_R.Border3D = False
        Me.GB_CW_R.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_R.BorderColor = System.Drawing.Color.White
        Me.GB_CW_R.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_R.BorderWidth = 1
        Me.GB_CW_R.Controls.Add(Me.Txt_CW_CTIC_17)
        Me.GB_CW_R.Controls.Add(Me.Lbl_CW_CTIC_17)
        Me.GB_CW_R.Controls.Add(Me.Txt_CW_CTIC_16)
        Me.GB_CW_R.Controls.Add(Me.Lbl_CW_CTIC_16)
        Me.GB_CW_R.Controls.Add(Me.Txt_CW_CTIC_15)
        Me.GB_CW_R.Controls.Add(Me.Lbl_CW_CTIC_15)
        Me.GB_CW_R.Controls.Add(Me.Btn_CW_CTIC_14)
        Me.GB_CW_R.Controls.Add(Me.Lbl_CW_CTIC_14)
        Me.GB_CW_R.Controls.Add(Me.Txt_CW_CTIC_14)
        Me.GB_CW_R.Controls.Add(Me.Txt_CW_CTIC_13)
        Me.GB_CW_R.Controls.Add(Me.Lbl_CW_CTIC_13)
        Me.GB_CW_R.Controls.Add(Me.Btn_CW_CTIC_12)
        Me.GB_CW_R.Controls.Add(Me.Lbl_CW_CTIC_12)
        Me.GB_CW_R.Controls.Add(Me.Txt_CW_CTIC_12)
        Me.GB_CW_R.Controls.Add(Me.Txt_CW_CTIC_11)
        Me.GB_CW_R.Controls.Add(Me.Lbl_CW_CTIC_11)
        Me.GB_CW_R.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_R.Location = New System.Drawing.Point(642, 17)
        Me.GB_CW_R.Name = "GB_CW_R"
        Me.GB_CW_R.Size = New System.Drawing.Size(268, 193)
        Me.GB_CW_R.TabIndex = 32
        Me.GB_CW_R.TabStop = False
        Me.GB_CW_R.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GradationY
        '
        'Txt_CW_CTIC_17
        '
        Me.Txt_CW_CTIC_17.Location = New System.Drawing.Point(120, 162)
        Me.Txt_CW_CTIC_17.Name = "Txt_CW_CTIC_17"
        Me.Txt_CW_CTIC_17.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_17.TabIndex = 27
        '
        'Lbl_CW_CTIC_17
        '
        Me.Lbl_CW_CTIC_17.AutoSize = True
        Me.Lbl_CW_CTIC_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_17.Location = New System.Drawing.Point(58, 165)
        Me.Lbl_CW_CTIC_17.Name = "Lbl_CW_CTIC_17"
        Me.Lbl_CW_CTIC_17.Size = New System.Drawing.Size(50, 12)
        Me.Lbl_CW_CTIC_17.TabIndex = 26
        Me.Lbl_CW_CTIC_17.Text = "累計(Kg)"
        '
        'Txt_CW_CTIC_16
        '
        Me.Txt_CW_CTIC_16.Location = New System.Drawing.Point(120, 137)
        Me.Txt_CW_CTIC_16.Name = "Txt_CW_CTIC_16"
        Me.Txt_CW_CTIC_16.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_16.TabIndex = 25
        '
        'Lbl_CW_CTIC_16
        '
        Me.Lbl_CW_CTIC_16.AutoSize = True
        Me.Lbl_CW_CTIC_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_16.Location = New System.Drawing.Point(59, 140)
        Me.Lbl_CW_CTIC_16.Name = "Lbl_CW_CTIC_16"
        Me.Lbl_CW_CTIC_16.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_CW_CTIC_16.TabIndex = 24
        Me.Lbl_CW_CTIC_16.Text = "累計(社)"
        '
        'Txt_CW_CTIC_15
        '
        Me.Txt_CW_CTIC_15.Location = New System.Drawing.Point(120, 112)
        Me.Txt_CW_CTIC_15.Name = "Txt_CW_CTIC_15"
        Me.Txt_CW_CTIC_15.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_15.TabIndex = 23
        '
        'Lbl_CW_CTIC_15
        '
        Me.Lbl_CW_CTIC_15.AutoSize = True
        Me.Lbl_CW_CTIC_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_15.Location = New System.Drawing.Point(29, 115)
        Me.Lbl_CW_CTIC_15.Name = "Lbl_CW_CTIC_15"
        Me.Lbl_CW_CTIC_15.Size = New System.Drawing.Size(85, 12)
        Me.Lbl_CW_CTIC_15.TabIndex = 22
        Me.Lbl_CW_CTIC_15.Text = "検印(排出業者)"
        '
        'Btn_CW_CTIC_14
        '
        Me.Btn_CW_CTIC_14.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_CTIC_14.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CTIC_14.Location = New System.Drawing.Point(194, 85)
        Me.Btn_CW_CTIC_14.Name = "Btn_CW_CTIC_14"
        Me.Btn_CW_CTIC_14.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CTIC_14.TabIndex = 21
        Me.Btn_CW_CTIC_14.TabStop = False
        Me.Btn_CW_CTIC_14.UseVisualStyleBackColor = False
        '
        'Lbl_CW_CTIC_14
        '
        Me.Lbl_CW_CTIC_14.AutoSize = True
        Me.Lbl_CW_CTIC_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_CW_CTIC_14.Location = New System.Drawing.Point(67, 91)
        Me.Lbl_CW_CTIC_14.Name = "Lbl_CW_CTIC_14"
        Me.Lbl_CW_CTIC_14.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_CW_CTIC_14.TabIndex = 19
        Me.Lbl_CW_CTIC_14.Text = "処理日"
        '
        'Txt_CW_CTIC_14
        '
        Me.Txt_CW_CTIC_14.Location = New System.Drawing.Point(120, 87)
        Me.Txt_CW_CTIC_14.Name = "Txt_CW_CTIC_14"
        Me.Txt_CW_CTIC_14.Size = New System.Drawing.Size(74, 19)
        Me.Txt_CW_CTIC_14.TabIndex = 20
        Me.Txt_CW_CTIC_14.Text = "9999/99/99"
        '
        'Txt_CW_CTIC_13
        '
        Me.Txt_CW_CTIC_13.Location = New System.Drawing.Point(120, 63)
        Me.Txt_CW_CTIC_13.Name = "Txt_CW_CTIC_13"
        Me.Txt_CW_CTIC_13.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_13.TabIndex = 18
        '
        'Lbl_CW_CTIC_13
        '
        Me.Lbl_CW_CTIC_13.AutoSize = True
        Me.Lbl_CW_CTIC_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_13.Location = New System.Drawing.Point(55, 66)
        Me.Lbl_CW_CTIC_13.Name = "Lbl_CW_CTIC_13"
        Me.Lbl_CW_CTIC_13.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_13.TabIndex = 17
        Me.Lbl_CW_CTIC_13.Text = "処理施設"
        '
        'Btn_CW_CTIC_12
        '
        Me.Btn_CW_CTIC_12.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_CTIC_12.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CTIC_12.Location = New System.Drawing.Point(194, 41)
        Me.Btn_CW_CTIC_12.Name = "Btn_CW_CTIC_12"
        Me.Btn_CW_CTIC_12.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CTIC_12.TabIndex = 16
        Me.Btn_CW_CTIC_12.TabStop = False
        Me.Btn_CW_CTIC_12.UseVisualStyleBackColor = False
        '
        'Lbl_CW_CTIC_12
        '
        Me.Lbl_CW_CTIC_12.AutoSize = True
        Me.Lbl_CW_CTIC_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_CW_CTIC_12.Location = New System.Drawing.Point(67, 44)
        Me.Lbl_CW_CTIC_12.Name = "Lbl_CW_CTIC_12"
        Me.Lbl_CW_CTIC_12.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_CW_CTIC_12.TabIndex = 14
        Me.Lbl_CW_CTIC_12.Text = "受領日"
        '
        'Txt_CW_CTIC_12
        '
        Me.Txt_CW_CTIC_12.Location = New System.Drawing.Point(120, 40)
        Me.Txt_CW_CTIC_12.Name = "Txt_CW_CTIC_12"
        Me.Txt_CW_CTIC_12.Size = New System.Drawing.Size(74, 19)
        Me.Txt_CW_CTIC_12.TabIndex = 15
        Me.Txt_CW_CTIC_12.Text = "9999/99/99"
        '
        'Txt_CW_CTIC_11
        '
        Me.Txt_CW_CTIC_11.Location = New System.Drawing.Point(120, 15)
        Me.Txt_CW_CTIC_11.Name = "Txt_CW_CTIC_11"
        Me.Txt_CW_CTIC_11.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_11.TabIndex = 13
        '
        'Lbl_CW_CTIC_11
        '
        Me.Lbl_CW_CTIC_11.AutoSize = True
        Me.Lbl_CW_CTIC_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_11.Location = New System.Drawing.Point(7, 18)
        Me.Lbl_CW_CTIC_11.Name = "Lbl_CW_CTIC_11"
        Me.Lbl_CW_CTIC_11.Size = New System.Drawing.Size(101, 12)
        Me.Lbl_CW_CTIC_11.TabIndex = 12
        Me.Lbl_CW_CTIC_11.Text = "受領印（許可業者）"
        '
        'Cmb_CW_CarStyle
        '
        Me.Cmb_CW_CarStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_CW_CarStyle.FormattingEnabled = True
        Me.Cmb_CW_CarStyle.Location = New System.Drawing.Point(447, 89)
        Me.Cmb_CW_CarStyle.Name = "Cmb_CW_CarStyle"
        Me.Cmb_CW_CarStyle.Size = New System.Drawing.Size(116, 20)
        Me.Cmb_CW_CarStyle.TabIndex = 27
        Me.Cmb_CW_CarStyle.TabStop = False
        '
        'Txt_CW_CTIC_10
        '
        Me.Txt_CW_CTIC_10.Location = New System.Drawing.Point(428, 112)
        Me.Txt_CW_CTIC_10.Name = "Txt_CW_CTIC_10"
        Me.Txt_CW_CTIC_10.Size = New System.Drawing.Size(28, 19)
        Me.Txt_CW_CTIC_10.TabIndex = 29
        Me.Txt_CW_CTIC_10.Text = "99"
        Me.Txt_CW_CTIC_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_CTIC_05
        '
        Me.Txt_CW_CTIC_05.Location = New System.Drawing.Point(103, 106)
        Me.Txt_CW_CTIC_05.Name = "Txt_CW_CTIC_05"
        Me.Txt_CW_CTIC_05.Size = New System.Drawing.Size(26, 19)
        Me.Txt_CW_CTIC_05.TabIndex = 13
        Me.Txt_CW_CTIC_05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_CTIC_07
        '
        Me.Txt_CW_CTIC_07.Location = New System.Drawing.Point(428, 43)
        Me.Txt_CW_CTIC_07.Name = "Txt_CW_CTIC_07"
        Me.Txt_CW_CTIC_07.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CW_CTIC_07.TabIndex = 11
        '
        'Txt_CW_CTIC_04
        '
        Me.Txt_CW_CTIC_04.Location = New System.Drawing.Point(103, 81)
        Me.Txt_CW_CTIC_04.Name = "Txt_CW_CTIC_04"
        Me.Txt_CW_CTIC_04.Size = New System.Drawing.Size(207, 19)
        Me.Txt_CW_CTIC_04.TabIndex = 9
        '
        'Txt_CW_CTIC_03
        '
        Me.Txt_CW_CTIC_03.Location = New System.Drawing.Point(103, 60)
        Me.Txt_CW_CTIC_03.Name = "Txt_CW_CTIC_03"
        Me.Txt_CW_CTIC_03.Size = New System.Drawing.Size(207, 19)
        Me.Txt_CW_CTIC_03.TabIndex = 7
        Me.Txt_CW_CTIC_03.Text = "東京都港区見本町1-2-3"
        '
        'Txt_CW_CTIC_02
        '
        Me.Txt_CW_CTIC_02.Location = New System.Drawing.Point(103, 39)
        Me.Txt_CW_CTIC_02.Name = "Txt_CW_CTIC_02"
        Me.Txt_CW_CTIC_02.Size = New System.Drawing.Size(59, 19)
        Me.Txt_CW_CTIC_02.TabIndex = 5
        '
        'Txt_CW_CTIC_08
        '
        Me.Txt_CW_CTIC_08.Location = New System.Drawing.Point(428, 66)
        Me.Txt_CW_CTIC_08.Name = "Txt_CW_CTIC_08"
        Me.Txt_CW_CTIC_08.Size = New System.Drawing.Size(135, 19)
        Me.Txt_CW_CTIC_08.TabIndex = 22
        '
        'Txt_CW_CTIC_06
        '
        Me.Txt_CW_CTIC_06.Location = New System.Drawing.Point(428, 18)
        Me.Txt_CW_CTIC_06.Name = "Txt_CW_CTIC_06"
        Me.Txt_CW_CTIC_06.Size = New System.Drawing.Size(135, 19)
        Me.Txt_CW_CTIC_06.TabIndex = 17
        '
        'Lbl_CW_CTIC_10
        '
        Me.Lbl_CW_CTIC_10.AutoSize = True
        Me.Lbl_CW_CTIC_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_10.Location = New System.Drawing.Point(363, 115)
        Me.Lbl_CW_CTIC_10.Name = "Lbl_CW_CTIC_10"
        Me.Lbl_CW_CTIC_10.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_10.TabIndex = 28
        Me.Lbl_CW_CTIC_10.Text = "車両重量"
        '
        'Lbl_CW_CTIC_09
        '
        Me.Lbl_CW_CTIC_09.AutoSize = True
        Me.Lbl_CW_CTIC_09.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_09.Location = New System.Drawing.Point(387, 92)
        Me.Lbl_CW_CTIC_09.Name = "Lbl_CW_CTIC_09"
        Me.Lbl_CW_CTIC_09.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CW_CTIC_09.TabIndex = 25
        Me.Lbl_CW_CTIC_09.Text = "車種"
        '
        'Lbl_CW_CTIC_05
        '
        Me.Lbl_CW_CTIC_05.AutoSize = True
        Me.Lbl_CW_CTIC_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_05.Location = New System.Drawing.Point(14, 109)
        Me.Lbl_CW_CTIC_05.Name = "Lbl_CW_CTIC_05"
        Me.Lbl_CW_CTIC_05.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_05.TabIndex = 12
        Me.Lbl_CW_CTIC_05.Text = "許可番号"
        '
        'Lbl_CW_CTIC_07
        '
        Me.Lbl_CW_CTIC_07.AutoSize = True
        Me.Lbl_CW_CTIC_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_07.Location = New System.Drawing.Point(363, 45)
        Me.Lbl_CW_CTIC_07.Name = "Lbl_CW_CTIC_07"
        Me.Lbl_CW_CTIC_07.Size = New System.Drawing.Size(61, 12)
        Me.Lbl_CW_CTIC_07.TabIndex = 10
        Me.Lbl_CW_CTIC_07.Text = "運転者TEL"
        '
        'Lbl_CW_CTIC_04
        '
        Me.Lbl_CW_CTIC_04.AutoSize = True
        Me.Lbl_CW_CTIC_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_04.Location = New System.Drawing.Point(14, 84)
        Me.Lbl_CW_CTIC_04.Name = "Lbl_CW_CTIC_04"
        Me.Lbl_CW_CTIC_04.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_04.TabIndex = 8
        Me.Lbl_CW_CTIC_04.Text = "事業者名"
        '
        'Lbl_CW_CTIC_03
        '
        Me.Lbl_CW_CTIC_03.AutoSize = True
        Me.Lbl_CW_CTIC_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_03.Location = New System.Drawing.Point(14, 63)
        Me.Lbl_CW_CTIC_03.Name = "Lbl_CW_CTIC_03"
        Me.Lbl_CW_CTIC_03.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CW_CTIC_03.TabIndex = 6
        Me.Lbl_CW_CTIC_03.Text = "住所"
        '
        'Lbl_CW_CTIC_01
        '
        Me.Lbl_CW_CTIC_01.AutoSize = True
        Me.Lbl_CW_CTIC_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_01.Location = New System.Drawing.Point(14, 21)
        Me.Lbl_CW_CTIC_01.Name = "Lbl_CW_CTIC_01"
        Me.Lbl_CW_CTIC_01.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_CW_CTIC_01.TabIndex = 0
        Me.Lbl_CW_CTIC_01.Text = "業者№"
        '
        'Lbl_CW_CTIC_08
        '
        Me.Lbl_CW_CTIC_08.AutoSize = True
        Me.Lbl_CW_CTIC_08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_08.Location = New System.Drawing.Point(363, 69)
        Me.Lbl_CW_CTIC_08.Name = "Lbl_CW_CTIC_08"
        Me.Lbl_CW_CTIC_08.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_08.TabIndex = 20
        Me.Lbl_CW_CTIC_08.Text = "車両番号"
        '
        'Lbl_CW_CTIC_06
        '
        Me.Lbl_CW_CTIC_06.AutoSize = True
        Me.Lbl_CW_CTIC_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CTIC_06.Location = New System.Drawing.Point(363, 21)
        Me.Lbl_CW_CTIC_06.Name = "Lbl_CW_CTIC_06"
        Me.Lbl_CW_CTIC_06.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_CTIC_06.TabIndex = 16
        Me.Lbl_CW_CTIC_06.Text = "運転者名"
        '
        'GB_CW_KindQuantity
        '
        Me.GB_CW_KindQuantity.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CW_KindQuantity.Border3D = False
        Me.GB_CW_KindQuantity.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_KindQuantity.BorderColor = System.Drawing.Color.White
        Me.GB_CW_KindQuantity.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_KindQuantity.BorderWidth = 1
        Me.GB_CW_KindQuantity.Controls.Add(Me.Lbl_CW_KQ_All_K01)
        Me.GB_CW_KindQuantity.Controls.Add(Me.GB_CW_KQ_1)
        Me.GB_CW_KindQuantity.Controls.Add(Me.Lbl_CW_KQ_All)
        Me.GB_CW_KindQuantity.Controls.Add(Me.Txt_CW_KQ_All)
        Me.GB_CW_KindQuantity.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_KindQuantity.Location = New System.Drawing.Point(479, 95)
        Me.GB_CW_KindQuantity.Name = "GB_CW_KindQuantity"
        Me.GB_CW_KindQuantity.Size = New System.Drawing.Size(447, 211)
        Me.GB_CW_KindQuantity.TabIndex = 4
        Me.GB_CW_KindQuantity.TabStop = False
        Me.GB_CW_KindQuantity.Text = "事務系一般廃棄物種類・量（㎏）"
        Me.GB_CW_KindQuantity.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GradationY
        '
        'Lbl_CW_KQ_All_K01
        '
        Me.Lbl_CW_KQ_All_K01.AutoSize = True
        Me.Lbl_CW_KQ_All_K01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_All_K01.Location = New System.Drawing.Point(324, 188)
        Me.Lbl_CW_KQ_All_K01.Name = "Lbl_CW_KQ_All_K01"
        Me.Lbl_CW_KQ_All_K01.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_All_K01.TabIndex = 3
        Me.Lbl_CW_KQ_All_K01.Text = "Kg"
        '
        'GB_CW_KQ_1
        '
        Me.GB_CW_KQ_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_KQ_1.Border3D = False
        Me.GB_CW_KQ_1.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_KQ_1.BorderColor = System.Drawing.Color.White
        Me.GB_CW_KQ_1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_KQ_1.BorderWidth = 1
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K07)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K06)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K05)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K04)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K03)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K02)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_K01)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_N_07)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_N_06)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_07)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_06)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_05)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_04)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_03)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_02)
        Me.GB_CW_KQ_1.Controls.Add(Me.Txt_CW_KQ_V_01)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_07)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_06)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_05)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_04)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_03)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_02)
        Me.GB_CW_KQ_1.Controls.Add(Me.Lbl_CW_KQ_01)
        Me.GB_CW_KQ_1.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_KQ_1.Location = New System.Drawing.Point(11, 18)
        Me.GB_CW_KQ_1.Name = "GB_CW_KQ_1"
        Me.GB_CW_KQ_1.Size = New System.Drawing.Size(420, 160)
        Me.GB_CW_KQ_1.TabIndex = 0
        Me.GB_CW_KQ_1.TabStop = False
        Me.GB_CW_KQ_1.Text = "内　訳"
        Me.GB_CW_KQ_1.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GradationY
        '
        'Lbl_CW_KQ_K07
        '
        Me.Lbl_CW_KQ_K07.AutoSize = True
        Me.Lbl_CW_KQ_K07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K07.Location = New System.Drawing.Point(313, 136)
        Me.Lbl_CW_KQ_K07.Name = "Lbl_CW_KQ_K07"
        Me.Lbl_CW_KQ_K07.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K07.TabIndex = 20
        Me.Lbl_CW_KQ_K07.Text = "Kg"
        '
        'Lbl_CW_KQ_K06
        '
        Me.Lbl_CW_KQ_K06.AutoSize = True
        Me.Lbl_CW_KQ_K06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K06.Location = New System.Drawing.Point(313, 116)
        Me.Lbl_CW_KQ_K06.Name = "Lbl_CW_KQ_K06"
        Me.Lbl_CW_KQ_K06.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K06.TabIndex = 17
        Me.Lbl_CW_KQ_K06.Text = "Kg"
        '
        'Lbl_CW_KQ_K05
        '
        Me.Lbl_CW_KQ_K05.AutoSize = True
        Me.Lbl_CW_KQ_K05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K05.Location = New System.Drawing.Point(313, 96)
        Me.Lbl_CW_KQ_K05.Name = "Lbl_CW_KQ_K05"
        Me.Lbl_CW_KQ_K05.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K05.TabIndex = 14
        Me.Lbl_CW_KQ_K05.Text = "Kg"
        '
        'Lbl_CW_KQ_K04
        '
        Me.Lbl_CW_KQ_K04.AutoSize = True
        Me.Lbl_CW_KQ_K04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K04.Location = New System.Drawing.Point(313, 76)
        Me.Lbl_CW_KQ_K04.Name = "Lbl_CW_KQ_K04"
        Me.Lbl_CW_KQ_K04.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K04.TabIndex = 11
        Me.Lbl_CW_KQ_K04.Text = "Kg"
        '
        'Lbl_CW_KQ_K03
        '
        Me.Lbl_CW_KQ_K03.AutoSize = True
        Me.Lbl_CW_KQ_K03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K03.Location = New System.Drawing.Point(313, 56)
        Me.Lbl_CW_KQ_K03.Name = "Lbl_CW_KQ_K03"
        Me.Lbl_CW_KQ_K03.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K03.TabIndex = 8
        Me.Lbl_CW_KQ_K03.Text = "Kg"
        '
        'Lbl_CW_KQ_K02
        '
        Me.Lbl_CW_KQ_K02.AutoSize = True
        Me.Lbl_CW_KQ_K02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K02.Location = New System.Drawing.Point(313, 36)
        Me.Lbl_CW_KQ_K02.Name = "Lbl_CW_KQ_K02"
        Me.Lbl_CW_KQ_K02.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K02.TabIndex = 5
        Me.Lbl_CW_KQ_K02.Text = "Kg"
        '
        'Lbl_CW_KQ_K01
        '
        Me.Lbl_CW_KQ_K01.AutoSize = True
        Me.Lbl_CW_KQ_K01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_K01.Location = New System.Drawing.Point(313, 16)
        Me.Lbl_CW_KQ_K01.Name = "Lbl_CW_KQ_K01"
        Me.Lbl_CW_KQ_K01.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_CW_KQ_K01.TabIndex = 2
        Me.Lbl_CW_KQ_K01.Text = "Kg"
        '
        'Txt_CW_KQ_N_07
        '
        Me.Txt_CW_KQ_N_07.Location = New System.Drawing.Point(60, 134)
        Me.Txt_CW_KQ_N_07.Name = "Txt_CW_KQ_N_07"
        Me.Txt_CW_KQ_N_07.Size = New System.Drawing.Size(84, 19)
        Me.Txt_CW_KQ_N_07.TabIndex = 26
        '
        'Txt_CW_KQ_N_06
        '
        Me.Txt_CW_KQ_N_06.Location = New System.Drawing.Point(60, 114)
        Me.Txt_CW_KQ_N_06.Name = "Txt_CW_KQ_N_06"
        Me.Txt_CW_KQ_N_06.Size = New System.Drawing.Size(84, 19)
        Me.Txt_CW_KQ_N_06.TabIndex = 22
        '
        'Txt_CW_KQ_V_07
        '
        Me.Txt_CW_KQ_V_07.Location = New System.Drawing.Point(244, 132)
        Me.Txt_CW_KQ_V_07.Name = "Txt_CW_KQ_V_07"
        Me.Txt_CW_KQ_V_07.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_07.TabIndex = 19
        Me.Txt_CW_KQ_V_07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_06
        '
        Me.Txt_CW_KQ_V_06.Location = New System.Drawing.Point(244, 112)
        Me.Txt_CW_KQ_V_06.Name = "Txt_CW_KQ_V_06"
        Me.Txt_CW_KQ_V_06.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_06.TabIndex = 16
        Me.Txt_CW_KQ_V_06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_05
        '
        Me.Txt_CW_KQ_V_05.Location = New System.Drawing.Point(244, 92)
        Me.Txt_CW_KQ_V_05.Name = "Txt_CW_KQ_V_05"
        Me.Txt_CW_KQ_V_05.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_05.TabIndex = 13
        Me.Txt_CW_KQ_V_05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_04
        '
        Me.Txt_CW_KQ_V_04.Location = New System.Drawing.Point(244, 72)
        Me.Txt_CW_KQ_V_04.Name = "Txt_CW_KQ_V_04"
        Me.Txt_CW_KQ_V_04.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_04.TabIndex = 10
        Me.Txt_CW_KQ_V_04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_03
        '
        Me.Txt_CW_KQ_V_03.Location = New System.Drawing.Point(244, 52)
        Me.Txt_CW_KQ_V_03.Name = "Txt_CW_KQ_V_03"
        Me.Txt_CW_KQ_V_03.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_03.TabIndex = 7
        Me.Txt_CW_KQ_V_03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_02
        '
        Me.Txt_CW_KQ_V_02.Location = New System.Drawing.Point(244, 32)
        Me.Txt_CW_KQ_V_02.Name = "Txt_CW_KQ_V_02"
        Me.Txt_CW_KQ_V_02.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_02.TabIndex = 4
        Me.Txt_CW_KQ_V_02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CW_KQ_V_01
        '
        Me.Txt_CW_KQ_V_01.Location = New System.Drawing.Point(244, 12)
        Me.Txt_CW_KQ_V_01.Name = "Txt_CW_KQ_V_01"
        Me.Txt_CW_KQ_V_01.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_V_01.TabIndex = 1
        Me.Txt_CW_KQ_V_01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_CW_KQ_07
        '
        Me.Lbl_CW_KQ_07.AutoSize = True
        Me.Lbl_CW_KQ_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_07.Location = New System.Drawing.Point(39, 136)
        Me.Lbl_CW_KQ_07.Name = "Lbl_CW_KQ_07"
        Me.Lbl_CW_KQ_07.Size = New System.Drawing.Size(119, 12)
        Me.Lbl_CW_KQ_07.TabIndex = 18
        Me.Lbl_CW_KQ_07.Text = "7 (　　　　　　　　　　　　)"
        '
        'Lbl_CW_KQ_06
        '
        Me.Lbl_CW_KQ_06.AutoSize = True
        Me.Lbl_CW_KQ_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_06.Location = New System.Drawing.Point(39, 116)
        Me.Lbl_CW_KQ_06.Name = "Lbl_CW_KQ_06"
        Me.Lbl_CW_KQ_06.Size = New System.Drawing.Size(119, 12)
        Me.Lbl_CW_KQ_06.TabIndex = 15
        Me.Lbl_CW_KQ_06.Text = "6 (　　　　　　　　　　　　)"
        '
        'Lbl_CW_KQ_05
        '
        Me.Lbl_CW_KQ_05.AutoSize = True
        Me.Lbl_CW_KQ_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_05.Location = New System.Drawing.Point(39, 96)
        Me.Lbl_CW_KQ_05.Name = "Lbl_CW_KQ_05"
        Me.Lbl_CW_KQ_05.Size = New System.Drawing.Size(83, 12)
        Me.Lbl_CW_KQ_05.TabIndex = 12
        Me.Lbl_CW_KQ_05.Text = "5 大  型  ご  み"
        '
        'Lbl_CW_KQ_04
        '
        Me.Lbl_CW_KQ_04.AutoSize = True
        Me.Lbl_CW_KQ_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_04.Location = New System.Drawing.Point(39, 76)
        Me.Lbl_CW_KQ_04.Name = "Lbl_CW_KQ_04"
        Me.Lbl_CW_KQ_04.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_CW_KQ_04.TabIndex = 9
        Me.Lbl_CW_KQ_04.Text = "4 紙    く    ず"
        '
        'Lbl_CW_KQ_03
        '
        Me.Lbl_CW_KQ_03.AutoSize = True
        Me.Lbl_CW_KQ_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_03.Location = New System.Drawing.Point(39, 56)
        Me.Lbl_CW_KQ_03.Name = "Lbl_CW_KQ_03"
        Me.Lbl_CW_KQ_03.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_CW_KQ_03.TabIndex = 6
        Me.Lbl_CW_KQ_03.Text = "3 刈草 ・ 剪定枝"
        '
        'Lbl_CW_KQ_02
        '
        Me.Lbl_CW_KQ_02.AutoSize = True
        Me.Lbl_CW_KQ_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_02.Location = New System.Drawing.Point(39, 36)
        Me.Lbl_CW_KQ_02.Name = "Lbl_CW_KQ_02"
        Me.Lbl_CW_KQ_02.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_CW_KQ_02.TabIndex = 3
        Me.Lbl_CW_KQ_02.Text = "2 木    く    ず"
        '
        'Lbl_CW_KQ_01
        '
        Me.Lbl_CW_KQ_01.AutoSize = True
        Me.Lbl_CW_KQ_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_01.Location = New System.Drawing.Point(39, 16)
        Me.Lbl_CW_KQ_01.Name = "Lbl_CW_KQ_01"
        Me.Lbl_CW_KQ_01.Size = New System.Drawing.Size(79, 12)
        Me.Lbl_CW_KQ_01.TabIndex = 0
        Me.Lbl_CW_KQ_01.Text = "1 生    ご    み"
        '
        'Lbl_CW_KQ_All
        '
        Me.Lbl_CW_KQ_All.AutoSize = True
        Me.Lbl_CW_KQ_All.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_KQ_All.Location = New System.Drawing.Point(43, 189)
        Me.Lbl_CW_KQ_All.Name = "Lbl_CW_KQ_All"
        Me.Lbl_CW_KQ_All.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_CW_KQ_All.TabIndex = 1
        Me.Lbl_CW_KQ_All.Text = "全体量"
        '
        'Txt_CW_KQ_All
        '
        Me.Txt_CW_KQ_All.Location = New System.Drawing.Point(255, 185)
        Me.Txt_CW_KQ_All.Name = "Txt_CW_KQ_All"
        Me.Txt_CW_KQ_All.Size = New System.Drawing.Size(63, 19)
        Me.Txt_CW_KQ_All.TabIndex = 2
        Me.Txt_CW_KQ_All.Text = "999999"
        Me.Txt_CW_KQ_All.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GB_CW_Destination
        '
        Me.GB_CW_Destination.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CW_Destination.Border3D = False
        Me.GB_CW_Destination.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_Destination.BorderColor = System.Drawing.Color.White
        Me.GB_CW_Destination.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_Destination.BorderWidth = 1
        Me.GB_CW_Destination.Controls.Add(Me.Txt_CW_Destination_Name)
        Me.GB_CW_Destination.Controls.Add(Me.Lbl_CW_Destination_Name)
        Me.GB_CW_Destination.Controls.Add(Me.Cmb_CW_Destination)
        Me.GB_CW_Destination.Controls.Add(Me.Lbl_CW_Destination)
        Me.GB_CW_Destination.Controls.Add(Me.Txt_CW_Destination)
        Me.GB_CW_Destination.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_Destination.Location = New System.Drawing.Point(479, 309)
        Me.GB_CW_Destination.Name = "GB_CW_Destination"
        Me.GB_CW_Destination.Size = New System.Drawing.Size(442, 42)
        Me.GB_CW_Destination.TabIndex = 3
        Me.GB_CW_Destination.TabStop = False
        Me.GB_CW_Destination.Text = "搬入先"
        Me.GB_CW_Destination.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.GradationY
        '
        'Txt_CW_Destination_Name
        '
        Me.Txt_CW_Destination_Name.Location = New System.Drawing.Point(327, 15)
        Me.Txt_CW_Destination_Name.Name = "Txt_CW_Destination_Name"
        Me.Txt_CW_Destination_Name.Size = New System.Drawing.Size(84, 19)
        Me.Txt_CW_Destination_Name.TabIndex = 35
        '
        'Lbl_CW_Destination_Name
        '
        Me.Lbl_CW_Destination_Name.AutoSize = True
        Me.Lbl_CW_Destination_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    End Sub

End Class
