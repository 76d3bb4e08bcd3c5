Partial Class SFrm_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()

        '
        'Btn_Transshipment_14_Zip
        '
        Me.Btn_Transshipment_14_Zip.Enabled = False
        Me.Btn_Transshipment_14_Zip.Location = New System.Drawing.Point(228, 15)
        Me.Btn_Transshipment_14_Zip.Name = "Btn_Transshipment_14_Zip"
        Me.Btn_Transshipment_14_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_Transshipment_14_Zip.TabIndex = 13
        Me.Btn_Transshipment_14_Zip.Text = "郵便番号"
        Me.Btn_Transshipment_14_Zip.UseVisualStyleBackColor = True
        Me.Btn_Transshipment_14_Zip.Visible = False
        '
        'Btn_Transshipment_12_Write
        '
        Me.Btn_Transshipment_12_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_12_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_12_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_12_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_12_Write.Location = New System.Drawing.Point(186, 18)
        Me.Btn_Transshipment_12_Write.Name = "Btn_Transshipment_12_Write"
        Me.Btn_Transshipment_12_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_12_Write.TabIndex = 3
        Me.Btn_Transshipment_12_Write.TabStop = False
        Me.Btn_Transshipment_12_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_12
        '
        Me.Btn_Transshipment_12.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_12.Location = New System.Drawing.Point(169, 18)
        Me.Btn_Transshipment_12.Name = "Btn_Transshipment_12"
        Me.Btn_Transshipment_12.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_12.TabIndex = 2
        Me.Btn_Transshipment_12.TabStop = False
        Me.Btn_Transshipment_12.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_17
        '
        Me.Txt_Transshipment_17.Location = New System.Drawing.Point(100, 102)
        Me.Txt_Transshipment_17.Name = "Txt_Transshipment_17"
        Me.Txt_Transshipment_17.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_17.TabIndex = 12
        '
        'Txt_Transshipment_16
        '
        Me.Txt_Transshipment_16.Location = New System.Drawing.Point(100, 81)
        Me.Txt_Transshipment_16.Name = "Txt_Transshipment_16"
        Me.Txt_Transshipment_16.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_16.TabIndex = 11
        Me.Txt_Transshipment_16.Text = "東京都見本区例示町1-2-3"
        '
        'Lbl_Transshipment_16
        '
        Me.Lbl_Transshipment_16.AutoSize = True
        Me.Lbl_Transshipment_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_16.Location = New System.Drawing.Point(8, 84)
        Me.Lbl_Transshipment_16.Name = "Lbl_Transshipment_16"
        Me.Lbl_Transshipment_16.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Transshipment_16.TabIndex = 10
        Me.Lbl_Transshipment_16.Text = "所在地"
        '
        'Txt_Transshipment_15
        '
        Me.Txt_Transshipment_15.Location = New System.Drawing.Point(245, 60)
        Me.Txt_Transshipment_15.Name = "Txt_Transshipment_15"
        Me.Txt_Transshipment_15.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Transshipment_15.TabIndex = 9
        Me.Txt_Transshipment_15.Text = "000-000-0000 0000"
        '
        'Lbl_Transshipment_15
        '
        Me.Lbl_Transshipment_15.AutoSize = True
        Me.Lbl_Transshipment_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_15.Location = New System.Drawing.Point(186, 63)
        Me.Lbl_Transshipment_15.Name = "Lbl_Transshipment_15"
        Me.Lbl_Transshipment_15.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_15.TabIndex = 8
        Me.Lbl_Transshipment_15.Text = "電話番号"
        '
        'Txt_Transshipment_14
        '
        Me.Txt_Transshipment_14.Location = New System.Drawing.Point(100, 60)
        Me.Txt_Transshipment_14.Name = "Txt_Transshipment_14"
        Me.Txt_Transshipment_14.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_14.TabIndex = 7
        Me.Txt_Transshipment_14.Text = "999-9999"
        '
        'Txt_Transshipment_13
        '
        Me.Txt_Transshipment_13.Location = New System.Drawing.Point(100, 39)
        Me.Txt_Transshipment_13.Name = "Txt_Transshipment_13"
        Me.Txt_Transshipment_13.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_13.TabIndex = 5
        '
        'Lbl_Transshipment_13
        '
        Me.Lbl_Transshipment_13.AutoSize = True
        Me.Lbl_Transshipment_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_13.Location = New System.Drawing.Point(8, 41)
        Me.Lbl_Transshipment_13.Name = "Lbl_Transshipment_13"
        Me.Lbl_Transshipment_13.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_13.TabIndex = 4
        Me.Lbl_Transshipment_13.Text = "名称"
        '
        'GB_A_Transshipment_2
        '
        Me.GB_A_Transshipment_2.Border3D = False
        Me.GB_A_Transshipment_2.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_2.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_2.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_2.BorderWidth = 1
        Me.GB_A_Transshipment_2.Controls.Add(Me.Lbl_Transshipment_8_Zip)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Txt_Transshipment_6)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Lbl_Transshipment_6)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Btn_Transshipment_8_Zip)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Btn_Transshipment_6_Write)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Btn_Transshipment_6)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Txt_Transshipment_11)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Txt_Transshipment_10)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Lbl_Transshipment_10)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Txt_Transshipment_9)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Lbl_Transshipment_9)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Txt_Transshipment_8)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Txt_Transshipment_7)
        Me.GB_A_Transshipment_2.Controls.Add(Me.Lbl_Transshipment_7)
        Me.GB_A_Transshipment_2.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_2.Location = New System.Drawing.Point(17, 13)
        Me.GB_A_Transshipment_2.Name = "GB_A_Transshipment_2"
        Me.GB_A_Transshipment_2.Size = New System.Drawing.Size(430, 137)
        Me.GB_A_Transshipment_2.TabIndex = 0
        Me.GB_A_Transshipment_2.TabStop = False
        Me.GB_A_Transshipment_2.Text = "事業者(排出者)"
        Me.GB_A_Transshipment_2.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Gradation
        '
        'Lbl_Transshipment_8_Zip
        '
        Me.Lbl_Transshipment_8_Zip.AutoSize = True
        Me.Lbl_Transshipment_8_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_8_Zip.Location = New System.Drawing.Point(8, 63)
        Me.Lbl_Transshipment_8_Zip.Name = "Lbl_Transshipment_8_Zip"
        Me.Lbl_Transshipment_8_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_8_Zip.TabIndex = 6
        Me.Lbl_Transshipment_8_Zip.Text = "郵便番号"
        '
        'Txt_Transshipment_6
        '
        Me.Txt_Transshipment_6.Location = New System.Drawing.Point(100, 18)
        Me.Txt_Transshipment_6.Name = "Txt_Transshipment_6"
        Me.Txt_Transshipment_6.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Transshipment_6.TabIndex = 1
        '
        'Lbl_Transshipment_6
        '
        Me.Lbl_Transshipment_6.AutoSize = True
        Me.Lbl_Transshipment_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_6.Location = New System.Drawing.Point(8, 19)
        Me.Lbl_Transshipment_6.Name = "Lbl_Transshipment_6"
        Me.Lbl_Transshipment_6.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_6.TabIndex = 0
        Me.Lbl_Transshipment_6.Text = "事業者№"
        '
        'Btn_Transshipment_8_Zip
        '
        Me.Btn_Transshipment_8_Zip.Enabled = False
        Me.Btn_Transshipment_8_Zip.Location = New System.Drawing.Point(257, 16)
        Me.Btn_Transshipment_8_Zip.Name = "Btn_Transshipment_8_Zip"
        Me.Btn_Transshipment_8_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_Transshipment_8_Zip.TabIndex = 13
        Me.Btn_Transshipment_8_Zip.Text = "郵便番号"
        Me.Btn_Transshipment_8_Zip.UseVisualStyleBackColor = True
        Me.Btn_Transshipment_8_Zip.Visible = False
        '
        'Btn_Transshipment_6_Write
        '
        Me.Btn_Transshipment_6_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_6_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_6_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_6_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_6_Write.Location = New System.Drawing.Point(186, 18)
        Me.Btn_Transshipment_6_Write.Name = "Btn_Transshipment_6_Write"
        Me.Btn_Transshipment_6_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_6_Write.TabIndex = 3
        Me.Btn_Transshipment_6_Write.TabStop = False
        Me.Btn_Transshipment_6_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_6
        '
        Me.Btn_Transshipment_6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_6.Location = New System.Drawing.Point(169, 18)
        Me.Btn_Transshipment_6.Name = "Btn_Transshipment_6"
        Me.Btn_Transshipment_6.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_6.TabIndex = 2
        Me.Btn_Transshipment_6.TabStop = False
        Me.Btn_Transshipment_6.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_11
        '
        Me.Txt_Transshipment_11.Location = New System.Drawing.Point(100, 102)
        Me.Txt_Transshipment_11.Name = "Txt_Transshipment_11"
        Me.Txt_Transshipment_11.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_11.TabIndex = 12
        '
        'Txt_Transshipment_10
        '
        Me.Txt_Transshipment_10.Location = New System.Drawing.Point(100, 81)
        Me.Txt_Transshipment_10.Name = "Txt_Transshipment_10"
        Me.Txt_Transshipment_10.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_10.TabIndex = 11
        Me.Txt_Transshipment_10.Text = "東京都見本区例示町1-2-3"
        '
        'Lbl_Transshipment_10
        '
        Me.Lbl_Transshipment_10.AutoSize = True
        Me.Lbl_Transshipment_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_10.Location = New System.Drawing.Point(8, 87)
        Me.Lbl_Transshipment_10.Name = "Lbl_Transshipment_10"
        Me.Lbl_Transshipment_10.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_10.TabIndex = 10
        Me.Lbl_Transshipment_10.Text = "住所"
        '
        'Txt_Transshipment_9
        '
        Me.Txt_Transshipment_9.Location = New System.Drawing.Point(245, 60)
        Me.Txt_Transshipment_9.Name = "Txt_Transshipment_9"
        Me.Txt_Transshipment_9.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Transshipment_9.TabIndex = 9
        Me.Txt_Transshipment_9.Text = "000-000-0000 0000"
        '
        'Lbl_Transshipment_9
        '
        Me.Lbl_Transshipment_9.AutoSize = True
        Me.Lbl_Transshipment_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_9.Location = New System.Drawing.Point(186, 63)
        Me.Lbl_Transshipment_9.Name = "Lbl_Transshipment_9"
        Me.Lbl_Transshipment_9.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_9.TabIndex = 8
        Me.Lbl_Transshipment_9.Text = "電話番号"
        '
        'Txt_Transshipment_8
        '
        Me.Txt_Transshipment_8.Location = New System.Drawing.Point(100, 60)
        Me.Txt_Transshipment_8.Name = "Txt_Transshipment_8"
        Me.Txt_Transshipment_8.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_8.TabIndex = 7
        Me.Txt_Transshipment_8.Text = "999-9999"
        '
        'Txt_Transshipment_7
        '
        Me.Txt_Transshipment_7.Location = New System.Drawing.Point(100, 39)
        Me.Txt_Transshipment_7.Name = "Txt_Transshipment_7"
        Me.Txt_Transshipment_7.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_7.TabIndex = 5
        '
        'Lbl_Transshipment_7
        '
        Me.Lbl_Transshipment_7.AutoSize = True
        Me.Lbl_Transshipment_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_7.Location = New System.Drawing.Point(8, 39)
        Me.Lbl_Transshipment_7.Name = "Lbl_Transshipment_7"
        Me.Lbl_Transshipment_7.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Transshipment_7.TabIndex = 4
        Me.Lbl_Transshipment_7.Text = "氏名又は名称"
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage7.Controls.Add(Me.GB_A_Transshipment_13)
        Me.TabPage7.Controls.Add(Me.GB_A_Transshipment_12)
        Me.TabPage7.Controls.Add(Me.GB_A_Transshipment_11)
        Me.TabPage7.Controls.Add(Me.GB_A_Transshipment_10)
        Me.TabPage7.Controls.Add(Me.GB_A_Transshipment_9)
        Me.TabPage7.Controls.Add(Me.GB_A_Transshipment_8)
        Me.TabPage7.Controls.Add(Me.GB_A_Transshipment_7)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(913, 498)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "運搬受託者"
        '
        'GB_A_Transshipment_13
        '
        Me.GB_A_Transshipment_13.Border3D = False
        Me.GB_A_Transshipment_13.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_13.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_13.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_13.BorderWidth = 1
        Me.GB_A_Transshipment_13.Controls.Add(Me.Lbl_Transshipment_67_Zip)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Chk_Transshipment_65)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Txt_Transshipment_65)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Lbl_Transshipment_65)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Btn_Transshipment_67_Zip)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Btn_Transshipment_65_Write)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Btn_Transshipment_65)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Txt_Transshipment_70)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Txt_Transshipment_69)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Lbl_Transshipment_69)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Txt_Transshipment_68)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Lbl_Transshipment_68)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Txt_Transshipment_67)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Txt_Transshipment_66)
        Me.GB_A_Transshipment_13.Controls.Add(Me.Lbl_Transshipment_66)
        Me.GB_A_Transshipment_13.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_13.Location = New System.Drawing.Point(17, 378)
        Me.GB_A_Transshipment_13.Name = "GB_A_Transshipment_13"
        Me.GB_A_Transshipment_13.Size = New System.Drawing.Size(430, 118)
        Me.GB_A_Transshipment_13.TabIndex = 6
        Me.GB_A_Transshipment_13.TabStop = False
        Me.GB_A_Transshipment_13.Text = "処分受託者"
        Me.GB_A_Transshipment_13.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Gradation
        '
        'Lbl_Transshipment_67_Zip
        '
        Me.Lbl_Transshipment_67_Zip.AutoSize = True
        Me.Lbl_Transshipment_67_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_67_Zip.Location = New System.Drawing.Point(8, 60)
        Me.Lbl_Transshipment_67_Zip.Name = "Lbl_Transshipment_67_Zip"
        Me.Lbl_Transshipment_67_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_67_Zip.TabIndex = 7
        Me.Lbl_Transshipment_67_Zip.Text = "郵便番号"
        '
        'Chk_Transshipment_65
        '
        Me.Chk_Transshipment_65.AutoSize = True
        Me.Chk_Transshipment_65.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_65.Location = New System.Drawing.Point(87, 0)
        Me.Chk_Transshipment_65.Name = "Chk_Transshipment_65"
        Me.Chk_Transshipment_65.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Transshipment_65.TabIndex = 0
        Me.Chk_Transshipment_65.Text = "斜線"
        Me.Chk_Transshipment_65.UseVisualStyleBackColor = False
        '
        'Txt_Transshipment_65
        '
        Me.Txt_Transshipment_65.Location = New System.Drawing.Point(100, 18)
        Me.Txt_Transshipment_65.Name = "Txt_Transshipment_65"
        Me.Txt_Transshipment_65.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Transshipment_65.TabIndex = 2
        '
        'Lbl_Transshipment_65
        '
        Me.Lbl_Transshipment_65.AutoSize = True
        Me.Lbl_Transshipment_65.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_65.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Transshipment_65.Name = "Lbl_Transshipment_65"
        Me.Lbl_Transshipment_65.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_65.TabIndex = 1
        Me.Lbl_Transshipment_65.Text = "受託者№"
        '
        'Btn_Transshipment_67_Zip
        '
        Me.Btn_Transshipment_67_Zip.Enabled = False
        Me.Btn_Transshipment_67_Zip.Location = New System.Drawing.Point(232, 10)
        Me.Btn_Transshipment_67_Zip.Name = "Btn_Transshipment_67_Zip"
        Me.Btn_Transshipment_67_Zip.Size = New System.Drawing.Size(69, 19)
        Me.Btn_Transshipment_67_Zip.TabIndex = 14
        Me.Btn_Transshipment_67_Zip.Text = "郵便番号"
        Me.Btn_Transshipment_67_Zip.UseVisualStyleBackColor = True
        Me.Btn_Transshipment_67_Zip.Visible = False
        '
        'Btn_Transshipment_65_Write
        '
        Me.Btn_Transshipment_65_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_65_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_65_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_65_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_65_Write.Location = New System.Drawing.Point(186, 18)
        Me.Btn_Transshipment_65_Write.Name = "Btn_Transshipment_65_Write"
        Me.Btn_Transshipment_65_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_65_Write.TabIndex = 4
        Me.Btn_Transshipment_65_Write.TabStop = False
        Me.Btn_Transshipment_65_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_65
        '
        Me.Btn_Transshipment_65.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_65.Location = New System.Drawing.Point(169, 18)
        Me.Btn_Transshipment_65.Name = "Btn_Transshipment_65"
        Me.Btn_Transshipment_65.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_65.TabIndex = 3
        Me.Btn_Transshipment_65.TabStop = False
        Me.Btn_Transshipment_65.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_70
        '
        Me.Txt_Transshipment_70.Location = New System.Drawing.Point(100, 94)
        Me.Txt_Transshipment_70.Name = "Txt_Transshipment_70"
        Me.Txt_Transshipment_70.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_70.TabIndex = 13
        '
        'Txt_Transshipment_69
        '
        Me.Txt_Transshipment_69.Location = New System.Drawing.Point(100, 75)
        Me.Txt_Transshipment_69.Name = "Txt_Transshipment_69"
        Me.Txt_Transshipment_69.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_69.TabIndex = 12
        Me.Txt_Transshipment_69.Text = "東京都見本区例示町1-2-3"
        '
        'Lbl_Transshipment_69
        '
        Me.Lbl_Transshipment_69.AutoSize = True
        Me.Lbl_Transshipment_69.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_69.Location = New System.Drawing.Point(8, 78)
        Me.Lbl_Transshipment_69.Name = "Lbl_Transshipment_69"
        Me.Lbl_Transshipment_69.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_69.TabIndex = 11
        Me.Lbl_Transshipment_69.Text = "住所"
        '
        'Txt_Transshipment_68
        '
        Me.Txt_Transshipment_68.Location = New System.Drawing.Point(245, 56)
        Me.Txt_Transshipment_68.Name = "Txt_Transshipment_68"
        Me.Txt_Transshipment_68.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Transshipment_68.TabIndex = 10
        Me.Txt_Transshipment_68.Text = "000-000-0000 0000"
        '
        'Lbl_Transshipment_68
        '
        Me.Lbl_Transshipment_68.AutoSize = True
        Me.Lbl_Transshipment_68.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_68.Location = New System.Drawing.Point(186, 60)
        Me.Lbl_Transshipment_68.Name = "Lbl_Transshipment_68"
        Me.Lbl_Transshipment_68.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_68.TabIndex = 9
        Me.Lbl_Transshipment_68.Text = "電話番号"
        '
        'Txt_Transshipment_67
        '
        Me.Txt_Transshipment_67.Location = New System.Drawing.Point(100, 56)
        Me.Txt_Transshipment_67.Name = "Txt_Transshipment_67"
        Me.Txt_Transshipment_67.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_67.TabIndex = 8
        Me.Txt_Transshipment_67.Text = "999-9999"
        '
        'Txt_Transshipment_66
        '
        Me.Txt_Transshipment_66.Location = New System.Drawing.Point(100, 37)
        Me.Txt_Transshipment_66.Name = "Txt_Transshipment_66"
        Me.Txt_Transshipment_66.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_66.TabIndex = 6
        '
        'Lbl_Transshipment_66
        '
        Me.Lbl_Transshipment_66.AutoSize = True
        Me.Lbl_Transshipment_66.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_66.Location = New System.Drawing.Point(8, 40)
        Me.Lbl_Transshipment_66.Name = "Lbl_Transshipment_66"
        Me.Lbl_Transshipment_66.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Transshipment_66.TabIndex = 5
        Me.Lbl_Transshipment_66.Text = "氏名又は名称"
        '
        'GB_A_Transshipment_12
        '
        Me.GB_A_Transshipment_12.Border3D = False
        Me.GB_A_Transshipment_12.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_12.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_12.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_12.BorderWidth = 1
        Me.GB_A_Transshipment_12.Controls.Add(Me.Lbl_Transshipment_61_Zip)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Chk_Transshipment_59)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Txt_Transshipment_59)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Lbl_Transshipment_59)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Btn_Transshipment_61_Zip)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Btn_Transshipment_59_Write)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Btn_Transshipment_59)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Chk_Transshipment_10)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Chk_Transshipment_9)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Txt_Transshipment_64)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Txt_Transshipment_63)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Lbl_Transshipment_63)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Txt_Transshipment_62)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Lbl_Transshipment_62)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Txt_Transshipment_61)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Txt_Transshipment_60)
        Me.GB_A_Transshipment_12.Controls.Add(Me.Lbl_Transshipment_60)
        Me.GB_A_Transshipment_12.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_12.Location = New System.Drawing.Point(464, 254)
        Me.GB_A_Transshipment_12.Name = "GB_A_Transshipment_12"
        Me.GB_A_Transshipment_12.Size = New System.Drawing.Size(430, 118)
        Me.GB_A_Transshipment_12.TabIndex = 5
        Me.GB_A_Transshipment_12.TabStop = False
        Me.GB_A_Transshipment_12.Text = "運搬先の事業場"
        Me.GB_A_Transshipment_12.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Gradation
        '
        'Lbl_Transshipment_61_Zip
        '
        Me.Lbl_Transshipment_61_Zip.AutoSize = True
        Me.Lbl_Transshipment_61_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_61_Zip.Location = New System.Drawing.Point(8, 60)
        Me.Lbl_Transshipment_61_Zip.Name = "Lbl_Transshipment_61_Zip"
        Me.Lbl_Transshipment_61_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_61_Zip.TabIndex = 9
        Me.Lbl_Transshipment_61_Zip.Text = "郵便番号"
        '
        'Chk_Transshipment_59
        '
        Me.Chk_Transshipment_59.AutoSize = True
        Me.Chk_Transshipment_59.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_59.Location = New System.Drawing.Point(104, 0)
        Me.Chk_Transshipment_59.Name = "Chk_Transshipment_59"
        Me.Chk_Transshipment_59.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Transshipment_59.TabIndex = 0
        Me.Chk_Transshipment_59.Text = "斜線"
        Me.Chk_Transshipment_59.UseVisualStyleBackColor = False
        '
        'Txt_Transshipment_59
        '
        Me.Txt_Transshipment_59.Location = New System.Drawing.Point(100, 18)
        Me.Txt_Transshipment_59.Name = "Txt_Transshipment_59"
        Me.Txt_Transshipment_59.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Transshipment_59.TabIndex = 4
        '
        'Lbl_Transshipment_59
        '
        Me.Lbl_Transshipment_59.AutoSize = True
        Me.Lbl_Transshipment_59.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_59.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Transshipment_59.Name = "Lbl_Transshipment_59"
        Me.Lbl_Transshipment_59.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_59.TabIndex = 3
        Me.Lbl_Transshipment_59.Text = "事業場№"
        '
        'Btn_Transshipment_61_Zip
        '
        Me.Btn_Transshipment_61_Zip.Enabled = False
        Me.Btn_Transshipment_61_Zip.Location = New System.Drawing.Point(245, 18)
        Me.Btn_Transshipment_61_Zip.Name = "Btn_Transshipment_61_Zip"
        Me.Btn_Transshipment_61_Zip.Size = New System.Drawing.Size(69, 19)
        Me.Btn_Transshipment_61_Zip.TabIndex = 16
        Me.Btn_Transshipment_61_Zip.Text = "郵便番号"
        Me.Btn_Transshipment_61_Zip.UseVisualStyleBackColor = True
        Me.Btn_Transshipment_61_Zip.Visible = False
        '
        'Btn_Transshipment_59_Write
        '
        Me.Btn_Transshipment_59_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_59_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_59_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_59_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_59_Write.Location = New System.Drawing.Point(186, 18)
        Me.Btn_Transshipment_59_Write.Name = "Btn_Transshipment_59_Write"
        Me.Btn_Transshipment_59_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_59_Write.TabIndex = 6
        Me.Btn_Transshipment_59_Write.TabStop = False
        Me.Btn_Transshipment_59_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_59
        '
        Me.Btn_Transshipment_59.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_59.Location = New System.Drawing.Point(169, 18)
        Me.Btn_Transshipment_59.Name = "Btn_Transshipment_59"
        Me.Btn_Transshipment_59.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_59.TabIndex = 5
        Me.Btn_Transshipment_59.TabStop = False
        Me.Btn_Transshipment_59.UseVisualStyleBackColor = True
        '
        'Chk_Transshipment_10
        '
        Me.Chk_Transshipment_10.AutoSize = True
        Me.Chk_Transshipment_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_10.Location = New System.Drawing.Point(283, 0)
        Me.Chk_Transshipment_10.Name = "Chk_Transshipment_10"
        Me.Chk_Transshipment_10.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Transshipment_10.TabIndex = 2
        Me.Chk_Transshipment_10.Text = "積替保管"
        Me.Chk_Transshipment_10.UseVisualStyleBackColor = False
        '
        'Chk_Transshipment_9
        '
        Me.Chk_Transshipment_9.AutoSize = True
        Me.Chk_Transshipment_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_9.Location = New System.Drawing.Point(205, 0)
        Me.Chk_Transshipment_9.Name = "Chk_Transshipment_9"
        Me.Chk_Transshipment_9.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Transshipment_9.TabIndex = 1
        Me.Chk_Transshipment_9.Text = "処分施設"
        Me.Chk_Transshipment_9.UseVisualStyleBackColor = False
        '
        'Txt_Transshipment_64
        '
        Me.Txt_Transshipment_64.Location = New System.Drawing.Point(100, 94)
        Me.Txt_Transshipment_64.Name = "Txt_Transshipment_64"
        Me.Txt_Transshipment_64.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_64.TabIndex = 15
        '
        'Txt_Transshipment_63
        '
        Me.Txt_Transshipment_63.Location = New System.Drawing.Point(100, 75)
        Me.Txt_Transshipment_63.Name = "Txt_Transshipment_63"
        Me.Txt_Transshipment_63.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_63.TabIndex = 14
        Me.Txt_Transshipment_63.Text = "東京都見本区例示町1-2-3"
        '
        'Lbl_Transshipment_63
        '
        Me.Lbl_Transshipment_63.AutoSize = True
        Me.Lbl_Transshipment_63.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_63.Location = New System.Drawing.Point(8, 78)
        Me.Lbl_Transshipment_63.Name = "Lbl_Transshipment_63"
        Me.Lbl_Transshipment_63.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Transshipment_63.TabIndex = 13
        Me.Lbl_Transshipment_63.Text = "所在地"
        '
        'Txt_Transshipment_62
        '
        Me.Txt_Transshipment_62.Location = New System.Drawing.Point(245, 56)
        Me.Txt_Transshipment_62.Name = "Txt_Transshipment_62"
        Me.Txt_Transshipment_62.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Transshipment_62.TabIndex = 12
        Me.Txt_Transshipment_62.Text = "000-000-0000 0000"
        '
        'Lbl_Transshipment_62
        '
        Me.Lbl_Transshipment_62.AutoSize = True
        Me.Lbl_Transshipment_62.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_62.Location = New System.Drawing.Point(186, 60)
        Me.Lbl_Transshipment_62.Name = "Lbl_Transshipment_62"
        Me.Lbl_Transshipment_62.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_62.TabIndex = 11
        Me.Lbl_Transshipment_62.Text = "電話番号"
        '
        'Txt_Transshipment_61
        '
        Me.Txt_Transshipment_61.Location = New System.Drawing.Point(100, 56)
        Me.Txt_Transshipment_61.Name = "Txt_Transshipment_61"
        Me.Txt_Transshipment_61.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_61.TabIndex = 10
        Me.Txt_Transshipment_61.Text = "999-9999"
        '
        'Txt_Transshipment_60
        '
        Me.Txt_Transshipment_60.Location = New System.Drawing.Point(100, 37)
        Me.Txt_Transshipment_60.Name = "Txt_Transshipment_60"
        Me.Txt_Transshipment_60.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_60.TabIndex = 8
        '
        'Lbl_Transshipment_60
        '
        Me.Lbl_Transshipment_60.AutoSize = True
        Me.Lbl_Transshipment_60.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_60.Location = New System.Drawing.Point(8, 40)
        Me.Lbl_Transshipment_60.Name = "Lbl_Transshipment_60"
        Me.Lbl_Transshipment_60.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_60.TabIndex = 7
        Me.Lbl_Transshipment_60.Text = "名称"
        '
        'GB_A_Transshipment_11
        '
        Me.GB_A_Transshipment_11.Border3D = False
        Me.GB_A_Transshipment_11.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_11.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_11.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_11.BorderWidth = 1
        Me.GB_A_Transshipment_11.Controls.Add(Me.Lbl_Transshipment_55_Zip)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Chk_Transshipment_53)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Txt_Transshipment_53)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Lbl_Transshipment_53)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Btn_Transshipment_55_Zip)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Btn_Transshipment_53_Write)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Btn_Transshipment_53)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Txt_Transshipment_58)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Txt_Transshipment_57)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Lbl_Transshipment_57)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Txt_Transshipment_56)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Lbl_Transshipment_56)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Txt_Transshipment_55)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Txt_Transshipment_54)
        Me.GB_A_Transshipment_11.Controls.Add(Me.Lbl_Transshipment_54)
        Me.GB_A_Transshipment_11.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_11.Location = New System.Drawing.Point(17, 254)
        Me.GB_A_Transshipment_11.Name = "GB_A_Transshipment_11"
        Me.GB_A_Transshipment_11.Size = New System.Drawing.Size(430, 118)
        Me.GB_A_Transshipment_11.TabIndex = 4
        Me.GB_A_Transshipment_11.TabStop = False
        Me.GB_A_Transshipment_11.Text = "運搬受託者(区間3)"
        Me.GB_A_Transshipment_11.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Gradation
        '
        'Lbl_Transshipment_55_Zip
        '
        Me.Lbl_Transshipment_55_Zip.AutoSize = True
        Me.Lbl_Transshipment_55_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_55_Zip.Location = New System.Drawing.Point(8, 60)
        Me.Lbl_Transshipment_55_Zip.Name = "Lbl_Transshipment_55_Zip"
        Me.Lbl_Transshipment_55_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_55_Zip.TabIndex = 7
        Me.Lbl_Transshipment_55_Zip.Text = "郵便番号"
        '
        'Chk_Transshipment_53
        '
        Me.Chk_Transshipment_53.AutoSize = True
        Me.Chk_Transshipment_53.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_53.Location = New System.Drawing.Point(119, 0)
        Me.Chk_Transshipment_53.Name = "Chk_Transshipment_53"
        Me.Chk_Transshipment_53.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Transshipment_53.TabIndex = 0
        Me.Chk_Transshipment_53.Text = "斜線"
        Me.Chk_Transshipment_53.UseVisualStyleBackColor = False
        '
        'Txt_Transshipment_53
        '
        Me.Txt_Transshipment_53.Location = New System.Drawing.Point(100, 18)
        Me.Txt_Transshipment_53.Name = "Txt_Transshipment_53"
        Me.Txt_Transshipment_53.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Transshipment_53.TabIndex = 2
        '
        'Lbl_Transshipment_53
        '
        Me.Lbl_Transshipment_53.AutoSize = True
        Me.Lbl_Transshipment_53.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_53.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Transshipment_53.Name = "Lbl_Transshipment_53"
        Me.Lbl_Transshipment_53.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_53.TabIndex = 1
        Me.Lbl_Transshipment_53.Text = "受託者№"
        '
        'Btn_Transshipment_55_Zip
        '
        Me.Btn_Transshipment_55_Zip.Enabled = False
        Me.Btn_Transshipment_55_Zip.Location = New System.Drawing.Point(232, 15)
        Me.Btn_Transshipment_55_Zip.Name = "Btn_Transshipment_55_Zip"
        Me.Btn_Transshipment_55_Zip.Size = New System.Drawing.Size(69, 19)
        Me.Btn_Transshipment_55_Zip.TabIndex = 14
        Me.Btn_Transshipment_55_Zip.Text = "郵便番号"
        Me.Btn_Transshipment_55_Zip.UseVisualStyleBackColor = True
        Me.Btn_Transshipment_55_Zip.Visible = False
        '
        'Btn_Transshipment_53_Write
        '
        Me.Btn_Transshipment_53_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_53_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_53_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_53_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_53_Write.Location = New System.Drawing.Point(186, 18)
        Me.Btn_Transshipment_53_Write.Name = "Btn_Transshipment_53_Write"
        Me.Btn_Transshipment_53_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_53_Write.TabIndex = 4
        Me.Btn_Transshipment_53_Write.TabStop = False
        Me.Btn_Transshipment_53_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_53
        '
        Me.Btn_Transshipment_53.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_53.Location = New System.Drawing.Point(169, 18)
        Me.Btn_Transshipment_53.Name = "Btn_Transshipment_53"
        Me.Btn_Transshipment_53.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_53.TabIndex = 3
        Me.Btn_Transshipment_53.TabStop = False
        Me.Btn_Transshipment_53.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_58
        '
        Me.Txt_Transshipment_58.Location = New System.Drawing.Point(100, 94)
        Me.Txt_Transshipment_58.Name = "Txt_Transshipment_58"
        Me.Txt_Transshipment_58.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_58.TabIndex = 13
        '
        'Txt_Transshipment_57
        '
        Me.Txt_Transshipment_57.Location = New System.Drawing.Point(100, 75)
        Me.Txt_Transshipment_57.Name = "Txt_Transshipment_57"
        Me.Txt_Transshipment_57.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_57.TabIndex = 12
        Me.Txt_Transshipment_57.Text = "東京都見本区例示町1-2-3"
        '
        'Lbl_Transshipment_57
        '
        Me.Lbl_Transshipment_57.AutoSize = True
        Me.Lbl_Transshipment_57.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_57.Location = New System.Drawing.Point(8, 78)
        Me.Lbl_Transshipment_57.Name = "Lbl_Transshipment_57"
        Me.Lbl_Transshipment_57.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_57.TabIndex = 11
        Me.Lbl_Transshipment_57.Text = "住所"
        '
        'Txt_Transshipment_56
        '
        Me.Txt_Transshipment_56.Location = New System.Drawing.Point(245, 56)
        Me.Txt_Transshipment_56.Name = "Txt_Transshipment_56"
        Me.Txt_Transshipment_56.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Transshipment_56.TabIndex = 10
        Me.Txt_Transshipment_56.Text = "000-000-0000 0000"
        '
        'Lbl_Transshipment_56
        '
        Me.Lbl_Transshipment_56.AutoSize = True
        Me.Lbl_Transshipment_56.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_56.Location = New System.Drawing.Point(186, 60)
        Me.Lbl_Transshipment_56.Name = "Lbl_Transshipment_56"
        Me.Lbl_Transshipment_56.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_56.TabIndex = 9
        Me.Lbl_Transshipment_56.Text = "電話番号"
        '
        'Txt_Transshipment_55
        '
        Me.Txt_Transshipment_55.Location = New System.Drawing.Point(100, 56)
        Me.Txt_Transshipment_55.Name = "Txt_Transshipment_55"
        Me.Txt_Transshipment_55.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_55.TabIndex = 8
        Me.Txt_Transshipment_55.Text = "999-9999"
        '
        'Txt_Transshipment_54
        '
        Me.Txt_Transshipment_54.Location = New System.Drawing.Point(100, 37)
        Me.Txt_Transshipment_54.Name = "Txt_Transshipment_54"
        Me.Txt_Transshipment_54.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_54.TabIndex = 6
        '
        'Lbl_Transshipment_54
        '
        Me.Lbl_Transshipment_54.AutoSize = True
        Me.Lbl_Transshipment_54.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_54.Location = New System.Drawing.Point(8, 40)
        Me.Lbl_Transshipment_54.Name = "Lbl_Transshipment_54"
        Me.Lbl_Transshipment_54.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Transshipment_54.TabIndex = 5
        Me.Lbl_Transshipment_54.Text = "氏名又は名称"
        '
        'GB_A_Transshipment_10
        '
        Me.GB_A_Transshipment_10.Border3D = False
        Me.GB_A_Transshipment_10.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_10.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_10.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_10.BorderWidth = 1
        Me.GB_A_Transshipment_10.Controls.Add(Me.Lbl_Transshipment_49_Zip)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Chk_Transshipment_47)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Txt_Transshipment_47)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Lbl_Transshipment_47)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Btn_Transshipment_49_Zip)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Btn_Transshipment_47_Write)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Btn_Transshipment_47)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Chk_Transshipment_8)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Chk_Transshipment_7)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Txt_Transshipment_52)
        End Sub

End Class
