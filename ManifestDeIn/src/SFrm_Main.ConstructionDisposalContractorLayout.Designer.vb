Partial Class SFrm_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'Btn_IWCR_Waste_74
        '
        Me.Btn_IWCR_Waste_74.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_74.TabIndex = 2
        Me.Btn_IWCR_Waste_74.TabStop = False
        Me.Btn_IWCR_Waste_74.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_81
        '
        Me.Txt_IWCR_Waste_81.Location = New System.Drawing.Point(124, 165)
        Me.Txt_IWCR_Waste_81.Name = "Txt_IWCR_Waste_81"
        Me.Txt_IWCR_Waste_81.Size = New System.Drawing.Size(136, 19)
        Me.Txt_IWCR_Waste_81.TabIndex = 20
        '
        'Lbl_IWCR_Waste_81
        '
        Me.Lbl_IWCR_Waste_81.AutoSize = True
        Me.Lbl_IWCR_Waste_81.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_81.Location = New System.Drawing.Point(8, 168)
        Me.Lbl_IWCR_Waste_81.Name = "Lbl_IWCR_Waste_81"
        Me.Lbl_IWCR_Waste_81.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_81.TabIndex = 19
        Me.Lbl_IWCR_Waste_81.Text = "車種"
        '
        'Txt_IWCR_Waste_80
        '
        Me.Txt_IWCR_Waste_80.Location = New System.Drawing.Point(124, 144)
        Me.Txt_IWCR_Waste_80.Name = "Txt_IWCR_Waste_80"
        Me.Txt_IWCR_Waste_80.Size = New System.Drawing.Size(136, 19)
        Me.Txt_IWCR_Waste_80.TabIndex = 16
        '
        'Lbl_IWCR_Waste_80
        '
        Me.Lbl_IWCR_Waste_80.AutoSize = True
        Me.Lbl_IWCR_Waste_80.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_80.Location = New System.Drawing.Point(8, 147)
        Me.Lbl_IWCR_Waste_80.Name = "Lbl_IWCR_Waste_80"
        Me.Lbl_IWCR_Waste_80.Size = New System.Drawing.Size(101, 12)
        Me.Lbl_IWCR_Waste_80.TabIndex = 15
        Me.Lbl_IWCR_Waste_80.Text = "収集運搬車両番号"
        '
        'Cmb_IWCR_Waste_79
        '
        Me.Cmb_IWCR_Waste_79.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_IWCR_Waste_79.FormattingEnabled = True
        Me.Cmb_IWCR_Waste_79.Location = New System.Drawing.Point(155, 123)
        Me.Cmb_IWCR_Waste_79.Name = "Cmb_IWCR_Waste_79"
        Me.Cmb_IWCR_Waste_79.Size = New System.Drawing.Size(103, 20)
        Me.Cmb_IWCR_Waste_79.TabIndex = 14
        Me.Cmb_IWCR_Waste_79.TabStop = False
        '
        'Txt_IWCR_Waste_79
        '
        Me.Txt_IWCR_Waste_79.Location = New System.Drawing.Point(124, 123)
        Me.Txt_IWCR_Waste_79.Name = "Txt_IWCR_Waste_79"
        Me.Txt_IWCR_Waste_79.Size = New System.Drawing.Size(27, 19)
        Me.Txt_IWCR_Waste_79.TabIndex = 13
        Me.Txt_IWCR_Waste_79.Text = "0"
        Me.Txt_IWCR_Waste_79.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_79
        '
        Me.Lbl_IWCR_Waste_79.AutoSize = True
        Me.Lbl_IWCR_Waste_79.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_79.Location = New System.Drawing.Point(8, 126)
        Me.Lbl_IWCR_Waste_79.Name = "Lbl_IWCR_Waste_79"
        Me.Lbl_IWCR_Waste_79.Size = New System.Drawing.Size(68, 12)
        Me.Lbl_IWCR_Waste_79.TabIndex = 12
        Me.Lbl_IWCR_Waste_79.Text = "積替え・保管"
        '
        'Lbl_IWCR_Waste_77
        '
        Me.Lbl_IWCR_Waste_77.AutoSize = True
        Me.Lbl_IWCR_Waste_77.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_77.Location = New System.Drawing.Point(8, 84)
        Me.Lbl_IWCR_Waste_77.Name = "Lbl_IWCR_Waste_77"
        Me.Lbl_IWCR_Waste_77.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_IWCR_Waste_77.TabIndex = 8
        Me.Lbl_IWCR_Waste_77.Text = "氏名又は名称"
        '
        'Txt_IWCR_Waste_77
        '
        Me.Txt_IWCR_Waste_77.Location = New System.Drawing.Point(124, 81)
        Me.Txt_IWCR_Waste_77.Name = "Txt_IWCR_Waste_77"
        Me.Txt_IWCR_Waste_77.Size = New System.Drawing.Size(298, 19)
        Me.Txt_IWCR_Waste_77.TabIndex = 9
        '
        'Txt_IWCR_Waste_76
        '
        Me.Txt_IWCR_Waste_76.Location = New System.Drawing.Point(124, 60)
        Me.Txt_IWCR_Waste_76.Name = "Txt_IWCR_Waste_76"
        Me.Txt_IWCR_Waste_76.Size = New System.Drawing.Size(298, 19)
        Me.Txt_IWCR_Waste_76.TabIndex = 7
        Me.Txt_IWCR_Waste_76.Text = "東京都見本市架空町1-1"
        '
        'Lbl_IWCR_Waste_76
        '
        Me.Lbl_IWCR_Waste_76.AutoSize = True
        Me.Lbl_IWCR_Waste_76.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_76.Location = New System.Drawing.Point(8, 63)
        Me.Lbl_IWCR_Waste_76.Name = "Lbl_IWCR_Waste_76"
        Me.Lbl_IWCR_Waste_76.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_76.TabIndex = 6
        Me.Lbl_IWCR_Waste_76.Text = "住所"
        '
        'Txt_IWCR_Waste_78
        '
        Me.Txt_IWCR_Waste_78.Location = New System.Drawing.Point(124, 102)
        Me.Txt_IWCR_Waste_78.Name = "Txt_IWCR_Waste_78"
        Me.Txt_IWCR_Waste_78.Size = New System.Drawing.Size(106, 19)
        Me.Txt_IWCR_Waste_78.TabIndex = 11
        Me.Txt_IWCR_Waste_78.Text = "000-000-0000 0000"
        '
        'Lbl_IWCR_Waste_78
        '
        Me.Lbl_IWCR_Waste_78.AutoSize = True
        Me.Lbl_IWCR_Waste_78.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_78.Location = New System.Drawing.Point(8, 105)
        Me.Lbl_IWCR_Waste_78.Name = "Lbl_IWCR_Waste_78"
        Me.Lbl_IWCR_Waste_78.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_78.TabIndex = 10
        Me.Lbl_IWCR_Waste_78.Text = "電話番号"
        '
        'Txt_IWCR_Waste_75
        '
        Me.Txt_IWCR_Waste_75.Location = New System.Drawing.Point(124, 39)
        Me.Txt_IWCR_Waste_75.Name = "Txt_IWCR_Waste_75"
        Me.Txt_IWCR_Waste_75.Size = New System.Drawing.Size(59, 19)
        Me.Txt_IWCR_Waste_75.TabIndex = 5
        Me.Txt_IWCR_Waste_75.Text = "999-9999"
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage14.Controls.Add(Me.GB_IWCR_Waste_24)
        Me.TabPage14.Controls.Add(Me.GB_IWCR_Waste_23)
        Me.TabPage14.Controls.Add(Me.GB_IWCR_Waste_22)
        Me.TabPage14.Controls.Add(Me.GB_IWCR_Waste_21)
        Me.TabPage14.Controls.Add(Me.GB_IWCR_Waste_17)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(913, 455)
        Me.TabPage14.TabIndex = 4
        Me.TabPage14.Text = "運搬先・処分受託"
        '
        'GB_IWCR_Waste_24
        '
        Me.GB_IWCR_Waste_24.Border3D = False
        Me.GB_IWCR_Waste_24.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_24.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_24.BorderStyle = System.Windows.Forms.ButtonBorderStyle.[Solid]
        Me.GB_IWCR_Waste_24.BorderWidth = 1
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Btn_IWCR_Waste_122_Write)
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Btn_IWCR_Waste_122)
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Btn_IWCR_Waste_121_Write)
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Btn_IWCR_Waste_121)
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Btn_IWCR_Waste_123)
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Txt_IWCR_Waste_123)
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Lbl_IWCR_Waste_123)
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Txt_IWCR_Waste_122)
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Txt_IWCR_Waste_121)
        Me.GB_IWCR_Waste_24.Controls.Add(Me.Lbl_IWCR_Waste_121)
        Me.GB_IWCR_Waste_24.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_24.Location = New System.Drawing.Point(359, 310)
        Me.GB_IWCR_Waste_24.Name = "GB_IWCR_Waste_24"
        Me.GB_IWCR_Waste_24.Size = New System.Drawing.Size(330, 130)
        Me.GB_IWCR_Waste_24.TabIndex = 4
        Me.GB_IWCR_Waste_24.TabStop = False
        Me.GB_IWCR_Waste_24.Text = "処分の受託（処分）"
        Me.GB_IWCR_Waste_24.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Edge
        '
        'Btn_IWCR_Waste_122_Write
        '
        Me.Btn_IWCR_Waste_122_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_122_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_122_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_122_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_122_Write.Location = New System.Drawing.Point(296, 56)
        Me.Btn_IWCR_Waste_122_Write.Name = "Btn_IWCR_Waste_122_Write"
        Me.Btn_IWCR_Waste_122_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_122_Write.TabIndex = 6
        Me.Btn_IWCR_Waste_122_Write.TabStop = False
        Me.Btn_IWCR_Waste_122_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_122
        '
        Me.Btn_IWCR_Waste_122.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_122.Location = New System.Drawing.Point(279, 56)
        Me.Btn_IWCR_Waste_122.Name = "Btn_IWCR_Waste_122"
        Me.Btn_IWCR_Waste_122.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_122.TabIndex = 5
        Me.Btn_IWCR_Waste_122.TabStop = False
        Me.Btn_IWCR_Waste_122.UseVisualStyleBackColor = True
        '
        'Btn_IWCR_Waste_121_Write
        '
        Me.Btn_IWCR_Waste_121_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_121_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_121_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_121_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_121_Write.Location = New System.Drawing.Point(296, 35)
        Me.Btn_IWCR_Waste_121_Write.Name = "Btn_IWCR_Waste_121_Write"
        Me.Btn_IWCR_Waste_121_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_121_Write.TabIndex = 3
        Me.Btn_IWCR_Waste_121_Write.TabStop = False
        Me.Btn_IWCR_Waste_121_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_121
        '
        Me.Btn_IWCR_Waste_121.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_121.Location = New System.Drawing.Point(279, 35)
        Me.Btn_IWCR_Waste_121.Name = "Btn_IWCR_Waste_121"
        Me.Btn_IWCR_Waste_121.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_121.TabIndex = 2
        Me.Btn_IWCR_Waste_121.TabStop = False
        Me.Btn_IWCR_Waste_121.UseVisualStyleBackColor = True
        '
        'Btn_IWCR_Waste_123
        '
        Me.Btn_IWCR_Waste_123.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_123.Location = New System.Drawing.Point(159, 79)
        Me.Btn_IWCR_Waste_123.Name = "Btn_IWCR_Waste_123"
        Me.Btn_IWCR_Waste_123.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_123.TabIndex = 9
        Me.Btn_IWCR_Waste_123.TabStop = False
        Me.Btn_IWCR_Waste_123.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_123
        '
        Me.Txt_IWCR_Waste_123.Location = New System.Drawing.Point(83, 79)
        Me.Txt_IWCR_Waste_123.Name = "Txt_IWCR_Waste_123"
        Me.Txt_IWCR_Waste_123.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_123.TabIndex = 8
        Me.Txt_IWCR_Waste_123.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_123
        '
        Me.Lbl_IWCR_Waste_123.AutoSize = True
        Me.Lbl_IWCR_Waste_123.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_123.Location = New System.Drawing.Point(9, 84)
        Me.Lbl_IWCR_Waste_123.Name = "Lbl_IWCR_Waste_123"
        Me.Lbl_IWCR_Waste_123.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_IWCR_Waste_123.TabIndex = 7
        Me.Lbl_IWCR_Waste_123.Text = "処分終了日"
        '
        'Txt_IWCR_Waste_122
        '
        Me.Txt_IWCR_Waste_122.Location = New System.Drawing.Point(11, 56)
        Me.Txt_IWCR_Waste_122.Name = "Txt_IWCR_Waste_122"
        Me.Txt_IWCR_Waste_122.Size = New System.Drawing.Size(268, 19)
        Me.Txt_IWCR_Waste_122.TabIndex = 4
        '
        'Txt_IWCR_Waste_121
        '
        Me.Txt_IWCR_Waste_121.Location = New System.Drawing.Point(11, 35)
        Me.Txt_IWCR_Waste_121.Name = "Txt_IWCR_Waste_121"
        Me.Txt_IWCR_Waste_121.Size = New System.Drawing.Size(268, 19)
        Me.Txt_IWCR_Waste_121.TabIndex = 1
        '
        'Lbl_IWCR_Waste_121
        '
        Me.Lbl_IWCR_Waste_121.AutoSize = True
        Me.Lbl_IWCR_Waste_121.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_121.Location = New System.Drawing.Point(9, 18)
        Me.Lbl_IWCR_Waste_121.Name = "Lbl_IWCR_Waste_121"
        Me.Lbl_IWCR_Waste_121.Size = New System.Drawing.Size(225, 12)
        Me.Lbl_IWCR_Waste_121.TabIndex = 0
        Me.Lbl_IWCR_Waste_121.Text = "会社名及び運搬担当者名(署名又は受領印)"
        '
        'GB_IWCR_Waste_23
        '
        Me.GB_IWCR_Waste_23.Border3D = False
        Me.GB_IWCR_Waste_23.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_23.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_23.BorderStyle = System.Windows.Forms.ButtonBorderStyle.[Solid]
        Me.GB_IWCR_Waste_23.BorderWidth = 1
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Btn_IWCR_Waste_119_Write)
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Btn_IWCR_Waste_119)
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Btn_IWCR_Waste_118_Write)
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Btn_IWCR_Waste_118)
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Btn_IWCR_Waste_120)
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Txt_IWCR_Waste_120)
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Lbl_IWCR_Waste_120)
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Txt_IWCR_Waste_119)
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Txt_IWCR_Waste_118)
        Me.GB_IWCR_Waste_23.Controls.Add(Me.Lbl_IWCR_Waste_118)
        Me.GB_IWCR_Waste_23.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_23.Location = New System.Drawing.Point(17, 310)
        Me.GB_IWCR_Waste_23.Name = "GB_IWCR_Waste_23"
        Me.GB_IWCR_Waste_23.Size = New System.Drawing.Size(330, 130)
        Me.GB_IWCR_Waste_23.TabIndex = 3
        Me.GB_IWCR_Waste_23.TabStop = False
        Me.GB_IWCR_Waste_23.Text = "処分の受託（受領）"
        Me.GB_IWCR_Waste_23.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Edge
        '
        'Btn_IWCR_Waste_119_Write
        '
        Me.Btn_IWCR_Waste_119_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_119_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_119_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_119_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_119_Write.Location = New System.Drawing.Point(296, 56)
        Me.Btn_IWCR_Waste_119_Write.Name = "Btn_IWCR_Waste_119_Write"
        Me.Btn_IWCR_Waste_119_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_119_Write.TabIndex = 6
        Me.Btn_IWCR_Waste_119_Write.TabStop = False
        Me.Btn_IWCR_Waste_119_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_119
        '
        Me.Btn_IWCR_Waste_119.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_119.Location = New System.Drawing.Point(279, 56)
        Me.Btn_IWCR_Waste_119.Name = "Btn_IWCR_Waste_119"
        Me.Btn_IWCR_Waste_119.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_119.TabIndex = 5
        Me.Btn_IWCR_Waste_119.TabStop = False
        Me.Btn_IWCR_Waste_119.UseVisualStyleBackColor = True
        '
        'Btn_IWCR_Waste_118_Write
        '
        Me.Btn_IWCR_Waste_118_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_118_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_118_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_118_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_118_Write.Location = New System.Drawing.Point(296, 35)
        Me.Btn_IWCR_Waste_118_Write.Name = "Btn_IWCR_Waste_118_Write"
        Me.Btn_IWCR_Waste_118_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_118_Write.TabIndex = 3
        Me.Btn_IWCR_Waste_118_Write.TabStop = False
        Me.Btn_IWCR_Waste_118_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_118
        '
        Me.Btn_IWCR_Waste_118.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_118.Location = New System.Drawing.Point(279, 35)
        Me.Btn_IWCR_Waste_118.Name = "Btn_IWCR_Waste_118"
        Me.Btn_IWCR_Waste_118.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_118.TabIndex = 2
        Me.Btn_IWCR_Waste_118.TabStop = False
        Me.Btn_IWCR_Waste_118.UseVisualStyleBackColor = True
        '
        'Btn_IWCR_Waste_120
        '
        Me.Btn_IWCR_Waste_120.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_120.Location = New System.Drawing.Point(139, 79)
        Me.Btn_IWCR_Waste_120.Name = "Btn_IWCR_Waste_120"
        Me.Btn_IWCR_Waste_120.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_120.TabIndex = 9
        Me.Btn_IWCR_Waste_120.TabStop = False
        Me.Btn_IWCR_Waste_120.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_120
        '
        Me.Txt_IWCR_Waste_120.Location = New System.Drawing.Point(63, 79)
        Me.Txt_IWCR_Waste_120.Name = "Txt_IWCR_Waste_120"
        Me.Txt_IWCR_Waste_120.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_120.TabIndex = 8
        Me.Txt_IWCR_Waste_120.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_120
        '
        Me.Lbl_IWCR_Waste_120.AutoSize = True
        Me.Lbl_IWCR_Waste_120.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_120.Location = New System.Drawing.Point(9, 84)
        Me.Lbl_IWCR_Waste_120.Name = "Lbl_IWCR_Waste_120"
        Me.Lbl_IWCR_Waste_120.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_120.TabIndex = 7
        Me.Lbl_IWCR_Waste_120.Text = "受領日"
        '
        'Txt_IWCR_Waste_119
        '
        Me.Txt_IWCR_Waste_119.Location = New System.Drawing.Point(11, 56)
        Me.Txt_IWCR_Waste_119.Name = "Txt_IWCR_Waste_119"
        Me.Txt_IWCR_Waste_119.Size = New System.Drawing.Size(268, 19)
        Me.Txt_IWCR_Waste_119.TabIndex = 4
        '
        'Txt_IWCR_Waste_118
        '
        Me.Txt_IWCR_Waste_118.Location = New System.Drawing.Point(11, 35)
        Me.Txt_IWCR_Waste_118.Name = "Txt_IWCR_Waste_118"
        Me.Txt_IWCR_Waste_118.Size = New System.Drawing.Size(268, 19)
        Me.Txt_IWCR_Waste_118.TabIndex = 1
        '
        'Lbl_IWCR_Waste_118
        '
        Me.Lbl_IWCR_Waste_118.AutoSize = True
        Me.Lbl_IWCR_Waste_118.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_118.Location = New System.Drawing.Point(9, 18)
        Me.Lbl_IWCR_Waste_118.Name = "Lbl_IWCR_Waste_118"
        Me.Lbl_IWCR_Waste_118.Size = New System.Drawing.Size(225, 12)
        Me.Lbl_IWCR_Waste_118.TabIndex = 0
        Me.Lbl_IWCR_Waste_118.Text = "会社名及び運搬担当者名(署名又は受領印)"
        '
        'GB_IWCR_Waste_22
        '
        Me.GB_IWCR_Waste_22.Border3D = False
        Me.GB_IWCR_Waste_22.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_22.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_22.BorderStyle = System.Windows.Forms.ButtonBorderStyle.[Solid]
        Me.GB_IWCR_Waste_22.BorderWidth = 1
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Lbl_IWCR_Waste_112_Zip)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Btn_IWCR_Waste_112_Zip)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Txt_IWCR_Waste_111)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Chk_IWCR_Waste_111)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Btn_IWCR_Waste_111_Write)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Btn_IWCR_Waste_111)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Cmb_IWCR_Waste_117)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Txt_IWCR_Waste_117)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Lbl_IWCR_Waste_117)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Txt_IWCR_Waste_116)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Lbl_IWCR_Waste_116)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Cmb_IWCR_Waste_115)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Txt_IWCR_Waste_115)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Lbl_IWCR_Waste_115)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Txt_IWCR_Waste_113)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Lbl_IWCR_Waste_113)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Txt_IWCR_Waste_114)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Lbl_IWCR_Waste_114)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Txt_IWCR_Waste_112)
        Me.GB_IWCR_Waste_22.Controls.Add(Me.Lbl_IWCR_Waste_111)
        Me.GB_IWCR_Waste_22.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_22.Location = New System.Drawing.Point(464, 153)
        Me.GB_IWCR_Waste_22.Name = "GB_IWCR_Waste_22"
        Me.GB_IWCR_Waste_22.Size = New System.Drawing.Size(430, 151)
        Me.GB_IWCR_Waste_22.TabIndex = 2
        Me.GB_IWCR_Waste_22.TabStop = False
        Me.GB_IWCR_Waste_22.Text = "積替え又は保管"
        Me.GB_IWCR_Waste_22.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Edge
        '
        'Lbl_IWCR_Waste_112_Zip
        '
        Me.Lbl_IWCR_Waste_112_Zip.AutoSize = True
        Me.Lbl_IWCR_Waste_112_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_112_Zip.Location = New System.Drawing.Point(8, 42)
        Me.Lbl_IWCR_Waste_112_Zip.Name = "Lbl_IWCR_Waste_112_Zip"
        Me.Lbl_IWCR_Waste_112_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_112_Zip.TabIndex = 5
        Me.Lbl_IWCR_Waste_112_Zip.Text = "郵便番号"
        '
        'Btn_IWCR_Waste_112_Zip
        '
        Me.Btn_IWCR_Waste_112_Zip.Enabled = False
        Me.Btn_IWCR_Waste_112_Zip.Location = New System.Drawing.Point(232, 32)
        Me.Btn_IWCR_Waste_112_Zip.Name = "Btn_IWCR_Waste_112_Zip"
        Me.Btn_IWCR_Waste_112_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_IWCR_Waste_112_Zip.TabIndex = 19
        Me.Btn_IWCR_Waste_112_Zip.Text = "郵便番号"
        Me.Btn_IWCR_Waste_112_Zip.UseVisualStyleBackColor = True
        Me.Btn_IWCR_Waste_112_Zip.Visible = False
        '
        'Txt_IWCR_Waste_111
        '
        Me.Txt_IWCR_Waste_111.Location = New System.Drawing.Point(103, 18)
        Me.Txt_IWCR_Waste_111.Name = "Txt_IWCR_Waste_111"
        Me.Txt_IWCR_Waste_111.Size = New System.Drawing.Size(69, 19)
        Me.Txt_IWCR_Waste_111.TabIndex = 2
        Me.Txt_IWCR_Waste_111.Text = "999-9999"
        '
        'Chk_IWCR_Waste_111
        '
        Me.Chk_IWCR_Waste_111.AutoSize = True
        Me.Chk_IWCR_Waste_111.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_111.Location = New System.Drawing.Point(105, 0)
        Me.Chk_IWCR_Waste_111.Name = "Chk_IWCR_Waste_111"
        Me.Chk_IWCR_Waste_111.Size = New System.Drawing.Size(48, 16)
        Me.Chk_IWCR_Waste_111.TabIndex = 0
        Me.Chk_IWCR_Waste_111.Text = "斜線"
        Me.Chk_IWCR_Waste_111.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_111_Write
        '
        Me.Btn_IWCR_Waste_111_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_111_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_111_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_111_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_111_Write.Location = New System.Drawing.Point(189, 18)
        Me.Btn_IWCR_Waste_111_Write.Name = "Btn_IWCR_Waste_111_Write"
        Me.Btn_IWCR_Waste_111_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_111_Write.TabIndex = 4
        Me.Btn_IWCR_Waste_111_Write.TabStop = False
        Me.Btn_IWCR_Waste_111_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_111
        '
        Me.Btn_IWCR_Waste_111.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_111.Location = New System.Drawing.Point(172, 18)
        Me.Btn_IWCR_Waste_111.Name = "Btn_IWCR_Waste_111"
        Me.Btn_IWCR_Waste_111.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_111.TabIndex = 3
        Me.Btn_IWCR_Waste_111.TabStop = False
        Me.Btn_IWCR_Waste_111.UseVisualStyleBackColor = True
        '
        'Cmb_IWCR_Waste_117
        '
        Me.Cmb_IWCR_Waste_117.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_IWCR_Waste_117.FormattingEnabled = True
        Me.Cmb_IWCR_Waste_117.Location = New System.Drawing.Point(266, 123)
        Me.Cmb_IWCR_Waste_117.Name = "Cmb_IWCR_Waste_117"
        Me.Cmb_IWCR_Waste_117.Size = New System.Drawing.Size(155, 20)
        Me.Cmb_IWCR_Waste_117.TabIndex = 18
        Me.Cmb_IWCR_Waste_117.TabStop = False
        '
        'Txt_IWCR_Waste_117
        '
        Me.Txt_IWCR_Waste_117.Location = New System.Drawing.Point(246, 123)
        Me.Txt_IWCR_Waste_117.Name = "Txt_IWCR_Waste_117"
        Me.Txt_IWCR_Waste_117.Size = New System.Drawing.Size(16, 19)
        Me.Txt_IWCR_Waste_117.TabIndex = 17
        Me.Txt_IWCR_Waste_117.Text = "9"
        Me.Txt_IWCR_Waste_117.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_117
        '
        Me.Lbl_IWCR_Waste_117.AutoSize = True
        Me.Lbl_IWCR_Waste_117.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_117.Location = New System.Drawing.Point(213, 126)
        Me.Lbl_IWCR_Waste_117.Name = "Lbl_IWCR_Waste_117"
        Me.Lbl_IWCR_Waste_117.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_117.TabIndex = 16
        Me.Lbl_IWCR_Waste_117.Text = "単位"
        '
        'Txt_IWCR_Waste_116
        '
        Me.Txt_IWCR_Waste_116.Location = New System.Drawing.Point(103, 123)
        Me.Txt_IWCR_Waste_116.Name = "Txt_IWCR_Waste_116"
        Me.Txt_IWCR_Waste_116.Size = New System.Drawing.Size(46, 19)
        Me.Txt_IWCR_Waste_116.TabIndex = 15
        Me.Txt_IWCR_Waste_116.Text = "999999"
        Me.Txt_IWCR_Waste_116.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_116
        '
        Me.Lbl_IWCR_Waste_116.AutoSize = True
        Me.Lbl_IWCR_Waste_116.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_116.Location = New System.Drawing.Point(8, 126)
        Me.Lbl_IWCR_Waste_116.Name = "Lbl_IWCR_Waste_116"
        Me.Lbl_IWCR_Waste_116.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_116.TabIndex = 14
        Me.Lbl_IWCR_Waste_116.Text = "実績数量"
        '
        'Cmb_IWCR_Waste_115
        '
        Me.Cmb_IWCR_Waste_115.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_IWCR_Waste_115.FormattingEnabled = True
        Me.Cmb_IWCR_Waste_115.Location = New System.Drawing.Point(127, 102)
        Me.Cmb_IWCR_Waste_115.Name = "Cmb_IWCR_Waste_115"
        Me.Cmb_IWCR_Waste_115.Size = New System.Drawing.Size(103, 20)
        Me.Cmb_IWCR_Waste_115.TabIndex = 13
        Me.Cmb_IWCR_Waste_115.TabStop = False
        '
        'Txt_IWCR_Waste_115
        '
        Me.Txt_IWCR_Waste_115.Location = New System.Drawing.Point(103, 102)
        Me.Txt_IWCR_Waste_115.Name = "Txt_IWCR_Waste_115"
        Me.Txt_IWCR_Waste_115.Size = New System.Drawing.Size(18, 19)
        Me.Txt_IWCR_Waste_115.TabIndex = 12
        Me.Txt_IWCR_Waste_115.Text = "9"
        Me.Txt_IWCR_Waste_115.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_115
        '
        Me.Lbl_IWCR_Waste_115.AutoSize = True
        Me.Lbl_IWCR_Waste_115.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_115.Location = New System.Drawing.Point(8, 105)
        Me.Lbl_IWCR_Waste_115.Name = "Lbl_IWCR_Waste_115"
        Me.Lbl_IWCR_Waste_115.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_IWCR_Waste_115.TabIndex = 11
        Me.Lbl_IWCR_Waste_115.Text = "有価物拾集"
        '
        'Txt_IWCR_Waste_113
        '
        Me.Txt_IWCR_Waste_113.Location = New System.Drawing.Point(103, 60)
        Me.Txt_IWCR_Waste_113.Name = "Txt_IWCR_Waste_113"
        Me.Txt_IWCR_Waste_113.Size = New System.Drawing.Size(321, 19)
        Me.Txt_IWCR_Waste_113.TabIndex = 8
        Me.Txt_IWCR_Waste_113.Text = "東京都見本市架空町1-1"
        '
        'Lbl_IWCR_Waste_113
        '
        Me.Lbl_IWCR_Waste_113.AutoSize = True
        Me.Lbl_IWCR_Waste_113.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_113.Location = New System.Drawing.Point(8, 63)
        Me.Lbl_IWCR_Waste_113.Name = "Lbl_IWCR_Waste_113"
        Me.Lbl_IWCR_Waste_113.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_113.TabIndex = 7
        Me.Lbl_IWCR_Waste_113.Text = "所在地"
        '
        'Txt_IWCR_Waste_114
        '
        Me.Txt_IWCR_Waste_114.Location = New System.Drawing.Point(103, 81)
        Me.Txt_IWCR_Waste_114.Name = "Txt_IWCR_Waste_114"
        Me.Txt_IWCR_Waste_114.Size = New System.Drawing.Size(140, 19)
        Me.Txt_IWCR_Waste_114.TabIndex = 10
        Me.Txt_IWCR_Waste_114.Text = "000-000-0000 0000"
        '
        'Lbl_IWCR_Waste_114
        '
        Me.Lbl_IWCR_Waste_114.AutoSize = True
        Me.Lbl_IWCR_Waste_114.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_114.Location = New System.Drawing.Point(8, 84)
        Me.Lbl_IWCR_Waste_114.Name = "Lbl_IWCR_Waste_114"
        Me.Lbl_IWCR_Waste_114.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_114.TabIndex = 9
        Me.Lbl_IWCR_Waste_114.Text = "電話番号"
        '
        'Txt_IWCR_Waste_112
        '
        Me.Txt_IWCR_Waste_112.Location = New System.Drawing.Point(103, 39)
        Me.Txt_IWCR_Waste_112.Name = "Txt_IWCR_Waste_112"
        Me.Txt_IWCR_Waste_112.Size = New System.Drawing.Size(59, 19)
        Me.Txt_IWCR_Waste_112.TabIndex = 6
        Me.Txt_IWCR_Waste_112.Text = "999-9999"
        '
        'Lbl_IWCR_Waste_111
        '
        Me.Lbl_IWCR_Waste_111.AutoSize = True
        Me.Lbl_IWCR_Waste_111.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_111.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_IWCR_Waste_111.Name = "Lbl_IWCR_Waste_111"
        Me.Lbl_IWCR_Waste_111.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_111.TabIndex = 1
        Me.Lbl_IWCR_Waste_111.Text = "所在地№"
        '
        'GB_IWCR_Waste_21
        '
        Me.GB_IWCR_Waste_21.Border3D = False
        Me.GB_IWCR_Waste_21.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_21.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_21.BorderStyle = System.Windows.Forms.ButtonBorderStyle.[Solid]
        Me.GB_IWCR_Waste_21.BorderWidth = 1
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Lbl_IWCR_Waste_107_Zip)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Btn_IWCR_Waste_107_Zip)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Txt_IWCR_Waste_106)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Btn_IWCR_Waste_106_Write)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Btn_IWCR_Waste_106)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Lbl_IWCR_Waste_109)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Txt_IWCR_Waste_109)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Txt_IWCR_Waste_108)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Lbl_IWCR_Waste_108)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Txt_IWCR_Waste_110)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Lbl_IWCR_Waste_110)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Txt_IWCR_Waste_107)
        Me.GB_IWCR_Waste_21.Controls.Add(Me.Lbl_IWCR_Waste_106)
        Me.GB_IWCR_Waste_21.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_21.Location = New System.Drawing.Point(464, 9)
        Me.GB_IWCR_Waste_21.Name = "GB_IWCR_Waste_21"
        Me.GB_IWCR_Waste_21.Size = New System.Drawing.Size(430, 125)
        Me.GB_IWCR_Waste_21.TabIndex = 1
        Me.GB_IWCR_Waste_21.TabStop = False
        Me.GB_IWCR_Waste_21.Text = "処分受託者（処分業者）"
        Me.GB_IWCR_Waste_21.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Edge
        '
        'Lbl_IWCR_Waste_107_Zip
        '
        Me.Lbl_IWCR_Waste_107_Zip.AutoSize = True
        Me.Lbl_IWCR_Waste_107_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_107_Zip.Location = New System.Drawing.Point(8, 43)
        Me.Lbl_IWCR_Waste_107_Zip.Name = "Lbl_IWCR_Waste_107_Zip"
        Me.Lbl_IWCR_Waste_107_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_107_Zip.TabIndex = 4
        Me.Lbl_IWCR_Waste_107_Zip.Text = "郵便番号"
        '
        'Btn_IWCR_Waste_107_Zip
        '
        Me.Btn_IWCR_Waste_107_Zip.Enabled = False
        Me.Btn_IWCR_Waste_107_Zip.Location = New System.Drawing.Point(232, 34)
        Me.Btn_IWCR_Waste_107_Zip.Name = "Btn_IWCR_Waste_107_Zip"
        Me.Btn_IWCR_Waste_107_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_IWCR_Waste_107_Zip.TabIndex = 12
        Me.Btn_IWCR_Waste_107_Zip.Text = "郵便番号"
        Me.Btn_IWCR_Waste_107_Zip.UseVisualStyleBackColor = True
        Me.Btn_IWCR_Waste_107_Zip.Visible = False
        '
        'Txt_IWCR_Waste_106
        '
        Me.Txt_IWCR_Waste_106.Location = New System.Drawing.Point(103, 18)
        Me.Txt_IWCR_Waste_106.Name = "Txt_IWCR_Waste_106"
        Me.Txt_IWCR_Waste_106.Size = New System.Drawing.Size(69, 19)
        Me.Txt_IWCR_Waste_106.TabIndex = 1
        Me.Txt_IWCR_Waste_106.Text = "999-9999"
        '
        'Btn_IWCR_Waste_106_Write
        '
        Me.Btn_IWCR_Waste_106_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_106_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_106_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_106_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_106_Write.Location = New System.Drawing.Point(189, 18)
        Me.Btn_IWCR_Waste_106_Write.Name = "Btn_IWCR_Waste_106_Write"
        Me.Btn_IWCR_Waste_106_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_106_Write.TabIndex = 3
        Me.Btn_IWCR_Waste_106_Write.TabStop = False
        Me.Btn_IWCR_Waste_106_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_106
        '
        Me.Btn_IWCR_Waste_106.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_106.Location = New System.Drawing.Point(172, 18)
        Me.Btn_IWCR_Waste_106.Name = "Btn_IWCR_Waste_106"
        Me.Btn_IWCR_Waste_106.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_106.TabIndex = 2
        Me.Btn_IWCR_Waste_106.TabStop = False
        Me.Btn_IWCR_Waste_106.UseVisualStyleBackColor = True
        '
        'Lbl_IWCR_Waste_109
        '
        Me.Lbl_IWCR_Waste_109.AutoSize = True
        Me.Lbl_IWCR_Waste_109.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_109.Location = New System.Drawing.Point(8, 84)
        Me.Lbl_IWCR_Waste_109.Name = "Lbl_IWCR_Waste_109"
        Me.Lbl_IWCR_Waste_109.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_IWCR_Waste_109.TabIndex = 8
        Me.Lbl_IWCR_Waste_109.Text = "氏名又は名称"
        '
        'Txt_IWCR_Waste_109
        '
        Me.Txt_IWCR_Waste_109.Location = New System.Drawing.Point(103, 81)
        Me.Txt_IWCR_Waste_109.Name = "Txt_IWCR_Waste_109"
        Me.Txt_IWCR_Waste_109.Size = New System.Drawing.Size(321, 19)
        Me.Txt_IWCR_Waste_109.TabIndex = 9
        '
        'Txt_IWCR_Waste_108
        '
        Me.Txt_IWCR_Waste_108.Location = New System.Drawing.Point(103, 60)
        Me.Txt_IWCR_Waste_108.Name = "Txt_IWCR_Waste_108"
        Me.Txt_IWCR_Waste_108.Size = New System.Drawing.Size(321, 19)
        Me.Txt_IWCR_Waste_108.TabIndex = 7
        Me.Txt_IWCR_Waste_108.Text = "東京都見本市架空町1-1"
        '
        'Lbl_IWCR_Waste_108
        '
        Me.Lbl_IWCR_Waste_108.AutoSize = True
        Me.Lbl_IWCR_Waste_108.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_108.Location = New System.Drawing.Point(8, 63)
        Me.Lbl_IWCR_Waste_108.Name = "Lbl_IWCR_Waste_108"
        Me.Lbl_IWCR_Waste_108.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_108.TabIndex = 6
        Me.Lbl_IWCR_Waste_108.Text = "住所"
        '
        'Txt_IWCR_Waste_110
        '
        Me.Txt_IWCR_Waste_110.Location = New System.Drawing.Point(103, 102)
        Me.Txt_IWCR_Waste_110.Name = "Txt_IWCR_Waste_110"
        Me.Txt_IWCR_Waste_110.Size = New System.Drawing.Size(140, 19)
        Me.Txt_IWCR_Waste_110.TabIndex = 11
        Me.Txt_IWCR_Waste_110.Text = "000-000-0000 0000"
        '
        'Lbl_IWCR_Waste_110
        '
        Me.Lbl_IWCR_Waste_110.AutoSize = True
        Me.Lbl_IWCR_Waste_110.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_110.Location = New System.Drawing.Point(8, 105)
        Me.Lbl_IWCR_Waste_110.Name = "Lbl_IWCR_Waste_110"
        Me.Lbl_IWCR_Waste_110.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_110.TabIndex = 10
        Me.Lbl_IWCR_Waste_110.Text = "電話番号"
        '
        'Txt_IWCR_Waste_107
        '
        Me.Txt_IWCR_Waste_107.Location = New System.Drawing.Point(103, 39)
        Me.Txt_IWCR_Waste_107.Name = "Txt_IWCR_Waste_107"
        Me.Txt_IWCR_Waste_107.Size = New System.Drawing.Size(59, 19)
        Me.Txt_IWCR_Waste_107.TabIndex = 5
        Me.Txt_IWCR_Waste_107.Text = "999-9999"
        '
        'Lbl_IWCR_Waste_106
        '
        Me.Lbl_IWCR_Waste_106.AutoSize = True
        Me.Lbl_IWCR_Waste_106.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_106.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_IWCR_Waste_106.Name = "Lbl_IWCR_Waste_106"
        Me.Lbl_IWCR_Waste_106.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_106.TabIndex = 0
        Me.Lbl_IWCR_Waste_106.Text = "受託者№"
        '
        'GB_IWCR_Waste_17
        '
        Me.GB_IWCR_Waste_17.Border3D = False
        Me.GB_IWCR_Waste_17.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_17.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_17.BorderStyle = System.Windows.Forms.ButtonBorderStyle.[Solid]
        Me.GB_IWCR_Waste_17.BorderWidth = 1
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Lbl_IWCR_Waste_97_Zip)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Txt_IWCR_Waste_96)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Lbl_IWCR_Waste_96)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Btn_IWCR_Waste_97_Zip)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Btn_IWCR_Waste_96_Write)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Btn_IWCR_Waste_96)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.GB_IWCR_Waste_18)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Lbl_IWCR_Waste_99)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Txt_IWCR_Waste_99)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Txt_IWCR_Waste_98)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Lbl_IWCR_Waste_98)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Txt_IWCR_Waste_100)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Lbl_IWCR_Waste_100)
        Me.GB_IWCR_Waste_17.Controls.Add(Me.Txt_IWCR_Waste_97)
        Me.GB_IWCR_Waste_17.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_17.Location = New System.Drawing.Point(17, 9)
        Me.GB_IWCR_Waste_17.Name = "GB_IWCR_Waste_17"
        Me.GB_IWCR_Waste_17.Size = New System.Drawing.Size(430, 296)
        Me.GB_IWCR_Waste_17.TabIndex = 0
        Me.GB_IWCR_Waste_17.TabStop = False
        Me.GB_IWCR_Waste_17.Text = "運搬先の事業場（処分業者の処理施設）"
        Me.GB_IWCR_Waste_17.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Edge
        '
        'Lbl_IWCR_Waste_97_Zip
        '
        Me.Lbl_IWCR_Waste_97_Zip.AutoSize = True
        Me.Lbl_IWCR_Waste_97_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_97_Zip.Location = New System.Drawing.Point(18, 43)
        Me.Lbl_IWCR_Waste_97_Zip.Name = "Lbl_IWCR_Waste_97_Zip"
        Me.Lbl_IWCR_Waste_97_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_97_Zip.TabIndex = 4
        Me.Lbl_IWCR_Waste_97_Zip.Text = "郵便番号"
        '
        'Txt_IWCR_Waste_96
        '
        Me.Txt_IWCR_Waste_96.Location = New System.Drawing.Point(116, 18)
        Me.Txt_IWCR_Waste_96.Name = "Txt_IWCR_Waste_96"
        Me.Txt_IWCR_Waste_96.Size = New System.Drawing.Size(69, 19)
        Me.Txt_IWCR_Waste_96.TabIndex = 1
        Me.Txt_IWCR_Waste_96.Text = "999-9999"
        '
        'Lbl_IWCR_Waste_96
        '
        Me.Lbl_IWCR_Waste_96.AutoSize = True
        Me.Lbl_IWCR_Waste_96.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_96.Location = New System.Drawing.Point(18, 21)
        Me.Lbl_IWCR_Waste_96.Name = "Lbl_IWCR_Waste_96"
        Me.Lbl_IWCR_Waste_96.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_96.TabIndex = 0
        Me.Lbl_IWCR_Waste_96.Text = "事業場№"
        '
        'Btn_IWCR_Waste_97_Zip
        '
        Me.Btn_IWCR_Waste_97_Zip.Enabled = False
        Me.Btn_IWCR_Waste_97_Zip.Location = New System.Drawing.Point(225, 36)
        Me.Btn_IWCR_Waste_97_Zip.Name = "Btn_IWCR_Waste_97_Zip"
        Me.Btn_IWCR_Waste_97_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_IWCR_Waste_97_Zip.TabIndex = 13
        Me.Btn_IWCR_Waste_97_Zip.Text = "郵便番号"
        Me.Btn_IWCR_Waste_97_Zip.UseVisualStyleBackColor = True
        Me.Btn_IWCR_Waste_97_Zip.Visible = False
        '
        'Btn_IWCR_Waste_96_Write
        '
        Me.Btn_IWCR_Waste_96_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_96_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_96_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_96_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_96_Write.Location = New System.Drawing.Point(202, 18)
        Me.Btn_IWCR_Waste_96_Write.Name = "Btn_IWCR_Waste_96_Write"
    End Sub

End Class
