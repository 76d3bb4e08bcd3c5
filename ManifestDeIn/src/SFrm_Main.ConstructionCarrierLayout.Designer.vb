Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()

        Me.GB_IWCR_Waste_12.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Solid
        '
        'Txt_IWCR_Waste_71
        '
        Me.Txt_IWCR_Waste_71.Location = New System.Drawing.Point(103, 18)
        Me.Txt_IWCR_Waste_71.Name = "Txt_IWCR_Waste_71"
        Me.Txt_IWCR_Waste_71.Size = New System.Drawing.Size(69, 19)
        Me.Txt_IWCR_Waste_71.TabIndex = 1
        Me.Txt_IWCR_Waste_71.Text = "99999999"
        '
        'Lbl_IWCR_Waste_71
        '
        Me.Lbl_IWCR_Waste_71.AutoSize = True
        Me.Lbl_IWCR_Waste_71.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_71.Location = New System.Drawing.Point(19, 20)
        Me.Lbl_IWCR_Waste_71.Name = "Lbl_IWCR_Waste_71"
        Me.Lbl_IWCR_Waste_71.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_71.TabIndex = 0
        Me.Lbl_IWCR_Waste_71.Text = "所在地№"
        '
        'Btn_IWCR_Waste_71_Write
        '
        Me.Btn_IWCR_Waste_71_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_71_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_71_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_71_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_71_Write.Location = New System.Drawing.Point(189, 18)
        Me.Btn_IWCR_Waste_71_Write.Name = "Btn_IWCR_Waste_71_Write"
        Me.Btn_IWCR_Waste_71_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_71_Write.TabIndex = 3
        Me.Btn_IWCR_Waste_71_Write.TabStop = False
        Me.Btn_IWCR_Waste_71_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_71
        '
        Me.Btn_IWCR_Waste_71.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_71.Location = New System.Drawing.Point(172, 18)
        Me.Btn_IWCR_Waste_71.Name = "Btn_IWCR_Waste_71"
        Me.Btn_IWCR_Waste_71.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_71.TabIndex = 2
        Me.Btn_IWCR_Waste_71.TabStop = False
        Me.Btn_IWCR_Waste_71.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_73
        '
        Me.Txt_IWCR_Waste_73.Location = New System.Drawing.Point(103, 60)
        Me.Txt_IWCR_Waste_73.Name = "Txt_IWCR_Waste_73"
        Me.Txt_IWCR_Waste_73.Size = New System.Drawing.Size(21, 19)
        Me.Txt_IWCR_Waste_73.TabIndex = 7
        Me.Txt_IWCR_Waste_73.Text = "9"
        Me.Txt_IWCR_Waste_73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_IWCR_Waste_73
        '
        Me.Cmb_IWCR_Waste_73.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_IWCR_Waste_73.FormattingEnabled = True
        Me.Cmb_IWCR_Waste_73.Location = New System.Drawing.Point(128, 60)
        Me.Cmb_IWCR_Waste_73.Name = "Cmb_IWCR_Waste_73"
        Me.Cmb_IWCR_Waste_73.Size = New System.Drawing.Size(144, 20)
        Me.Cmb_IWCR_Waste_73.TabIndex = 8
        Me.Cmb_IWCR_Waste_73.TabStop = False
        '
        'Lbl_IWCR_Waste_73
        '
        Me.Lbl_IWCR_Waste_73.AutoSize = True
        Me.Lbl_IWCR_Waste_73.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_73.Location = New System.Drawing.Point(37, 63)
        Me.Lbl_IWCR_Waste_73.Name = "Lbl_IWCR_Waste_73"
        Me.Lbl_IWCR_Waste_73.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_73.TabIndex = 6
        Me.Lbl_IWCR_Waste_73.Text = "記載種類"
        '
        'Txt_IWCR_Waste_72
        '
        Me.Txt_IWCR_Waste_72.Location = New System.Drawing.Point(103, 39)
        Me.Txt_IWCR_Waste_72.Name = "Txt_IWCR_Waste_72"
        Me.Txt_IWCR_Waste_72.Size = New System.Drawing.Size(716, 19)
        Me.Txt_IWCR_Waste_72.TabIndex = 5
        Me.Txt_IWCR_Waste_72.Text = "99999999"
        '
        'Lbl_IWCR_Waste_72
        '
        Me.Lbl_IWCR_Waste_72.AutoSize = True
        Me.Lbl_IWCR_Waste_72.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_72.Location = New System.Drawing.Point(16, 42)
        Me.Lbl_IWCR_Waste_72.Name = "Lbl_IWCR_Waste_72"
        Me.Lbl_IWCR_Waste_72.Size = New System.Drawing.Size(71, 12)
        Me.Lbl_IWCR_Waste_72.TabIndex = 4
        Me.Lbl_IWCR_Waste_72.Text = "所在地/名称"
        '
        'GB_IWCR_Waste_11
        '
        Me.GB_IWCR_Waste_11.Border3D = False
        Me.GB_IWCR_Waste_11.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_11.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_11.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_11.BorderWidth = 1
        Me.GB_IWCR_Waste_11.Controls.Add(Me.Chk_IWCR_Waste_69)
        Me.GB_IWCR_Waste_11.Controls.Add(Me.Btn_IWCR_Waste_69_Write)
        Me.GB_IWCR_Waste_11.Controls.Add(Me.Btn_IWCR_Waste_69)
        Me.GB_IWCR_Waste_11.Controls.Add(Me.Txt_IWCR_Waste_70)
        Me.GB_IWCR_Waste_11.Controls.Add(Me.Cmb_IWCR_Waste_70)
        Me.GB_IWCR_Waste_11.Controls.Add(Me.Lbl_IWCR_Waste_70)
        Me.GB_IWCR_Waste_11.Controls.Add(Me.Txt_IWCR_Waste_69)
        Me.GB_IWCR_Waste_11.Controls.Add(Me.Lbl_IWCR_Waste_69)
        Me.GB_IWCR_Waste_11.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_11.Location = New System.Drawing.Point(17, 9)
        Me.GB_IWCR_Waste_11.Name = "GB_IWCR_Waste_11"
        Me.GB_IWCR_Waste_11.Size = New System.Drawing.Size(877, 81)
        Me.GB_IWCR_Waste_11.TabIndex = 0
        Me.GB_IWCR_Waste_11.TabStop = False
        Me.GB_IWCR_Waste_11.Text = "中間処理産業廃棄物"
        Me.GB_IWCR_Waste_11.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Solid
        '
        'Chk_IWCR_Waste_69
        '
        Me.Chk_IWCR_Waste_69.AutoSize = True
        Me.Chk_IWCR_Waste_69.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_69.Location = New System.Drawing.Point(258, 15)
        Me.Chk_IWCR_Waste_69.Name = "Chk_IWCR_Waste_69"
        Me.Chk_IWCR_Waste_69.Size = New System.Drawing.Size(48, 16)
        Me.Chk_IWCR_Waste_69.TabIndex = 1
        Me.Chk_IWCR_Waste_69.Text = "斜線"
        Me.Chk_IWCR_Waste_69.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_69_Write
        '
        Me.Btn_IWCR_Waste_69_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_69_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_69_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_69_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_69_Write.Location = New System.Drawing.Point(835, 34)
        Me.Btn_IWCR_Waste_69_Write.Name = "Btn_IWCR_Waste_69_Write"
        Me.Btn_IWCR_Waste_69_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_69_Write.TabIndex = 4
        Me.Btn_IWCR_Waste_69_Write.TabStop = False
        Me.Btn_IWCR_Waste_69_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_69
        '
        Me.Btn_IWCR_Waste_69.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_69.Location = New System.Drawing.Point(818, 34)
        Me.Btn_IWCR_Waste_69.Name = "Btn_IWCR_Waste_69"
        Me.Btn_IWCR_Waste_69.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_69.TabIndex = 3
        Me.Btn_IWCR_Waste_69.TabStop = False
        Me.Btn_IWCR_Waste_69.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_70
        '
        Me.Txt_IWCR_Waste_70.Location = New System.Drawing.Point(258, 54)
        Me.Txt_IWCR_Waste_70.Name = "Txt_IWCR_Waste_70"
        Me.Txt_IWCR_Waste_70.Size = New System.Drawing.Size(21, 19)
        Me.Txt_IWCR_Waste_70.TabIndex = 6
        Me.Txt_IWCR_Waste_70.Text = "9"
        Me.Txt_IWCR_Waste_70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_IWCR_Waste_70
        '
        Me.Cmb_IWCR_Waste_70.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_IWCR_Waste_70.FormattingEnabled = True
        Me.Cmb_IWCR_Waste_70.Location = New System.Drawing.Point(283, 54)
        Me.Cmb_IWCR_Waste_70.Name = "Cmb_IWCR_Waste_70"
        Me.Cmb_IWCR_Waste_70.Size = New System.Drawing.Size(190, 20)
        Me.Cmb_IWCR_Waste_70.TabIndex = 7
        Me.Cmb_IWCR_Waste_70.TabStop = False
        '
        'Lbl_IWCR_Waste_70
        '
        Me.Lbl_IWCR_Waste_70.AutoSize = True
        Me.Lbl_IWCR_Waste_70.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_70.Location = New System.Drawing.Point(174, 57)
        Me.Lbl_IWCR_Waste_70.Name = "Lbl_IWCR_Waste_70"
        Me.Lbl_IWCR_Waste_70.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_70.TabIndex = 5
        Me.Lbl_IWCR_Waste_70.Text = "記載種類"
        '
        'Txt_IWCR_Waste_69
        '
        Me.Txt_IWCR_Waste_69.Location = New System.Drawing.Point(258, 34)
        Me.Txt_IWCR_Waste_69.Name = "Txt_IWCR_Waste_69"
        Me.Txt_IWCR_Waste_69.Size = New System.Drawing.Size(560, 19)
        Me.Txt_IWCR_Waste_69.TabIndex = 2
        Me.Txt_IWCR_Waste_69.Text = "99999999"
        '
        'Lbl_IWCR_Waste_69
        '
        Me.Lbl_IWCR_Waste_69.AutoSize = True
        Me.Lbl_IWCR_Waste_69.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_69.Location = New System.Drawing.Point(18, 37)
        Me.Lbl_IWCR_Waste_69.Name = "Lbl_IWCR_Waste_69"
        Me.Lbl_IWCR_Waste_69.Size = New System.Drawing.Size(209, 12)
        Me.Lbl_IWCR_Waste_69.TabIndex = 0
        Me.Lbl_IWCR_Waste_69.Text = "管理票交付者　及び　管理票の交付番号"
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage13.Controls.Add(Me.GB_IWCR_Waste_16)
        Me.TabPage13.Controls.Add(Me.GB_IWCR_Waste_14)
        Me.TabPage13.Controls.Add(Me.GB_IWCR_Waste_15)
        Me.TabPage13.Controls.Add(Me.GB_IWCR_Waste_13)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(913, 455)
        Me.TabPage13.TabIndex = 3
        Me.TabPage13.Text = "運搬委託者"
        '
        'GB_IWCR_Waste_16
        '
        Me.GB_IWCR_Waste_16.Border3D = False
        Me.GB_IWCR_Waste_16.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_16.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_16.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_16.BorderWidth = 1
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Btn_IWCR_Waste_94_Write)
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Btn_IWCR_Waste_94)
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Btn_IWCR_Waste_93_Write)
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Btn_IWCR_Waste_93)
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Btn_IWCR_Waste_95)
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Txt_IWCR_Waste_95)
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Lbl_IWCR_Waste_95)
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Txt_IWCR_Waste_94)
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Txt_IWCR_Waste_93)
        Me.GB_IWCR_Waste_16.Controls.Add(Me.Lbl_IWCR_Waste_93)
        Me.GB_IWCR_Waste_16.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_16.Location = New System.Drawing.Point(464, 223)
        Me.GB_IWCR_Waste_16.Name = "GB_IWCR_Waste_16"
        Me.GB_IWCR_Waste_16.Size = New System.Drawing.Size(430, 197)
        Me.GB_IWCR_Waste_16.TabIndex = 3
        Me.GB_IWCR_Waste_16.TabStop = False
        Me.GB_IWCR_Waste_16.Text = "運搬の受託(2)"
        Me.GB_IWCR_Waste_16.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Solid
        '
        'Btn_IWCR_Waste_94_Write
        '
        Me.Btn_IWCR_Waste_94_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_94_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_94_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_94_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_94_Write.Location = New System.Drawing.Point(380, 60)
        Me.Btn_IWCR_Waste_94_Write.Name = "Btn_IWCR_Waste_94_Write"
        Me.Btn_IWCR_Waste_94_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_94_Write.TabIndex = 6
        Me.Btn_IWCR_Waste_94_Write.TabStop = False
        Me.Btn_IWCR_Waste_94_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_94
        '
        Me.Btn_IWCR_Waste_94.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_94.Location = New System.Drawing.Point(363, 60)
        Me.Btn_IWCR_Waste_94.Name = "Btn_IWCR_Waste_94"
        Me.Btn_IWCR_Waste_94.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_94.TabIndex = 5
        Me.Btn_IWCR_Waste_94.TabStop = False
        Me.Btn_IWCR_Waste_94.UseVisualStyleBackColor = True
        '
        'Btn_IWCR_Waste_93_Write
        '
        Me.Btn_IWCR_Waste_93_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_93_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_93_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_93_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_93_Write.Location = New System.Drawing.Point(380, 39)
        Me.Btn_IWCR_Waste_93_Write.Name = "Btn_IWCR_Waste_93_Write"
        Me.Btn_IWCR_Waste_93_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_93_Write.TabIndex = 3
        Me.Btn_IWCR_Waste_93_Write.TabStop = False
        Me.Btn_IWCR_Waste_93_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_93
        '
        Me.Btn_IWCR_Waste_93.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_93.Location = New System.Drawing.Point(363, 39)
        Me.Btn_IWCR_Waste_93.Name = "Btn_IWCR_Waste_93"
        Me.Btn_IWCR_Waste_93.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_93.TabIndex = 2
        Me.Btn_IWCR_Waste_93.TabStop = False
        Me.Btn_IWCR_Waste_93.UseVisualStyleBackColor = True
        '
        'Btn_IWCR_Waste_95
        '
        Me.Btn_IWCR_Waste_95.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_95.Location = New System.Drawing.Point(199, 87)
        Me.Btn_IWCR_Waste_95.Name = "Btn_IWCR_Waste_95"
        Me.Btn_IWCR_Waste_95.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_95.TabIndex = 9
        Me.Btn_IWCR_Waste_95.TabStop = False
        Me.Btn_IWCR_Waste_95.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_95
        '
        Me.Txt_IWCR_Waste_95.Location = New System.Drawing.Point(123, 87)
        Me.Txt_IWCR_Waste_95.Name = "Txt_IWCR_Waste_95"
        Me.Txt_IWCR_Waste_95.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_95.TabIndex = 8
        Me.Txt_IWCR_Waste_95.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_95
        '
        Me.Lbl_IWCR_Waste_95.AutoSize = True
        Me.Lbl_IWCR_Waste_95.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_95.Location = New System.Drawing.Point(14, 92)
        Me.Lbl_IWCR_Waste_95.Name = "Lbl_IWCR_Waste_95"
        Me.Lbl_IWCR_Waste_95.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_IWCR_Waste_95.TabIndex = 7
        Me.Lbl_IWCR_Waste_95.Text = "運搬終了年月日"
        '
        'Txt_IWCR_Waste_94
        '
        Me.Txt_IWCR_Waste_94.Location = New System.Drawing.Point(16, 60)
        Me.Txt_IWCR_Waste_94.Name = "Txt_IWCR_Waste_94"
        Me.Txt_IWCR_Waste_94.Size = New System.Drawing.Size(347, 19)
        Me.Txt_IWCR_Waste_94.TabIndex = 4
        '
        'Txt_IWCR_Waste_93
        '
        Me.Txt_IWCR_Waste_93.Location = New System.Drawing.Point(16, 39)
        Me.Txt_IWCR_Waste_93.Name = "Txt_IWCR_Waste_93"
        Me.Txt_IWCR_Waste_93.Size = New System.Drawing.Size(347, 19)
        Me.Txt_IWCR_Waste_93.TabIndex = 1
        '
        'Lbl_IWCR_Waste_93
        '
        Me.Lbl_IWCR_Waste_93.AutoSize = True
        Me.Lbl_IWCR_Waste_93.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_93.Location = New System.Drawing.Point(14, 21)
        Me.Lbl_IWCR_Waste_93.Name = "Lbl_IWCR_Waste_93"
        Me.Lbl_IWCR_Waste_93.Size = New System.Drawing.Size(225, 12)
        Me.Lbl_IWCR_Waste_93.TabIndex = 0
        Me.Lbl_IWCR_Waste_93.Text = "会社名及び運搬担当者名(署名又は受領印)"
        '
        'GB_IWCR_Waste_14
        '
        Me.GB_IWCR_Waste_14.Border3D = False
        Me.GB_IWCR_Waste_14.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_14.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_14.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_14.BorderWidth = 1
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Btn_IWCR_Waste_83_Write)
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Btn_IWCR_Waste_83)
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Btn_IWCR_Waste_82_Write)
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Btn_IWCR_Waste_82)
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Btn_IWCR_Waste_84)
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Txt_IWCR_Waste_84)
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Lbl_IWCR_Waste_84)
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Txt_IWCR_Waste_83)
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Txt_IWCR_Waste_82)
        Me.GB_IWCR_Waste_14.Controls.Add(Me.Lbl_IWCR_Waste_82)
        Me.GB_IWCR_Waste_14.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_14.Location = New System.Drawing.Point(464, 9)
        Me.GB_IWCR_Waste_14.Name = "GB_IWCR_Waste_14"
        Me.GB_IWCR_Waste_14.Size = New System.Drawing.Size(430, 197)
        Me.GB_IWCR_Waste_14.TabIndex = 1
        Me.GB_IWCR_Waste_14.TabStop = False
        Me.GB_IWCR_Waste_14.Text = "運搬の受託(1)"
        Me.GB_IWCR_Waste_14.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Solid
        '
        'Btn_IWCR_Waste_83_Write
        '
        Me.Btn_IWCR_Waste_83_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_83_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_83_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_83_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_83_Write.Location = New System.Drawing.Point(380, 60)
        Me.Btn_IWCR_Waste_83_Write.Name = "Btn_IWCR_Waste_83_Write"
        Me.Btn_IWCR_Waste_83_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_83_Write.TabIndex = 6
        Me.Btn_IWCR_Waste_83_Write.TabStop = False
        Me.Btn_IWCR_Waste_83_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_83
        '
        Me.Btn_IWCR_Waste_83.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_83.Location = New System.Drawing.Point(363, 60)
        Me.Btn_IWCR_Waste_83.Name = "Btn_IWCR_Waste_83"
        Me.Btn_IWCR_Waste_83.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_83.TabIndex = 5
        Me.Btn_IWCR_Waste_83.TabStop = False
        Me.Btn_IWCR_Waste_83.UseVisualStyleBackColor = True
        '
        'Btn_IWCR_Waste_82_Write
        '
        Me.Btn_IWCR_Waste_82_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_82_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_82_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_82_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_82_Write.Location = New System.Drawing.Point(380, 39)
        Me.Btn_IWCR_Waste_82_Write.Name = "Btn_IWCR_Waste_82_Write"
        Me.Btn_IWCR_Waste_82_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_82_Write.TabIndex = 3
        Me.Btn_IWCR_Waste_82_Write.TabStop = False
        Me.Btn_IWCR_Waste_82_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_82
        '
        Me.Btn_IWCR_Waste_82.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_82.Location = New System.Drawing.Point(363, 39)
        Me.Btn_IWCR_Waste_82.Name = "Btn_IWCR_Waste_82"
        Me.Btn_IWCR_Waste_82.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_82.TabIndex = 2
        Me.Btn_IWCR_Waste_82.TabStop = False
        Me.Btn_IWCR_Waste_82.UseVisualStyleBackColor = True
        '
        'Btn_IWCR_Waste_84
        '
        Me.Btn_IWCR_Waste_84.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_84.Location = New System.Drawing.Point(199, 87)
        Me.Btn_IWCR_Waste_84.Name = "Btn_IWCR_Waste_84"
        Me.Btn_IWCR_Waste_84.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_84.TabIndex = 9
        Me.Btn_IWCR_Waste_84.TabStop = False
        Me.Btn_IWCR_Waste_84.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_84
        '
        Me.Txt_IWCR_Waste_84.Location = New System.Drawing.Point(123, 87)
        Me.Txt_IWCR_Waste_84.Name = "Txt_IWCR_Waste_84"
        Me.Txt_IWCR_Waste_84.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_84.TabIndex = 8
        Me.Txt_IWCR_Waste_84.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_84
        '
        Me.Lbl_IWCR_Waste_84.AutoSize = True
        Me.Lbl_IWCR_Waste_84.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_84.Location = New System.Drawing.Point(14, 92)
        Me.Lbl_IWCR_Waste_84.Name = "Lbl_IWCR_Waste_84"
        Me.Lbl_IWCR_Waste_84.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_IWCR_Waste_84.TabIndex = 7
        Me.Lbl_IWCR_Waste_84.Text = "運搬終了年月日"
        '
        'Txt_IWCR_Waste_83
        '
        Me.Txt_IWCR_Waste_83.Location = New System.Drawing.Point(16, 60)
        Me.Txt_IWCR_Waste_83.Name = "Txt_IWCR_Waste_83"
        Me.Txt_IWCR_Waste_83.Size = New System.Drawing.Size(347, 19)
        Me.Txt_IWCR_Waste_83.TabIndex = 4
        '
        'Txt_IWCR_Waste_82
        '
        Me.Txt_IWCR_Waste_82.Location = New System.Drawing.Point(16, 39)
        Me.Txt_IWCR_Waste_82.Name = "Txt_IWCR_Waste_82"
        Me.Txt_IWCR_Waste_82.Size = New System.Drawing.Size(347, 19)
        Me.Txt_IWCR_Waste_82.TabIndex = 1
        '
        'Lbl_IWCR_Waste_82
        '
        Me.Lbl_IWCR_Waste_82.AutoSize = True
        Me.Lbl_IWCR_Waste_82.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_82.Location = New System.Drawing.Point(14, 21)
        Me.Lbl_IWCR_Waste_82.Name = "Lbl_IWCR_Waste_82"
        Me.Lbl_IWCR_Waste_82.Size = New System.Drawing.Size(225, 12)
        Me.Lbl_IWCR_Waste_82.TabIndex = 0
        Me.Lbl_IWCR_Waste_82.Text = "会社名及び運搬担当者名(署名又は受領印)"
        '
        'GB_IWCR_Waste_15
        '
        Me.GB_IWCR_Waste_15.Border3D = False
        Me.GB_IWCR_Waste_15.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_15.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_15.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_15.BorderWidth = 1
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_86_Zip)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Chk_IWCR_Waste_85)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_85)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_85)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Btn_IWCR_Waste_86_Zip)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Btn_IWCR_Waste_91)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Btn_IWCR_Waste_91_Write)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Btn_IWCR_Waste_85_Write)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Btn_IWCR_Waste_85)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_92)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_92)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_91)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_91)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Cmb_IWCR_Waste_90)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_90)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_90)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_88)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_88)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_87)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_87)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_89)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Lbl_IWCR_Waste_89)
        Me.GB_IWCR_Waste_15.Controls.Add(Me.Txt_IWCR_Waste_86)
        Me.GB_IWCR_Waste_15.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_15.Location = New System.Drawing.Point(17, 221)
        Me.GB_IWCR_Waste_15.Name = "GB_IWCR_Waste_15"
        Me.GB_IWCR_Waste_15.Size = New System.Drawing.Size(430, 197)
        Me.GB_IWCR_Waste_15.TabIndex = 2
        Me.GB_IWCR_Waste_15.TabStop = False
        Me.GB_IWCR_Waste_15.Text = "運搬受託者（収集運搬業者）(2)"
        Me.GB_IWCR_Waste_15.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Solid
        '
        'Lbl_IWCR_Waste_86_Zip
        '
        Me.Lbl_IWCR_Waste_86_Zip.AutoSize = True
        Me.Lbl_IWCR_Waste_86_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_86_Zip.Location = New System.Drawing.Point(8, 43)
        Me.Lbl_IWCR_Waste_86_Zip.Name = "Lbl_IWCR_Waste_86_Zip"
        Me.Lbl_IWCR_Waste_86_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_86_Zip.TabIndex = 5
        Me.Lbl_IWCR_Waste_86_Zip.Text = "郵便番号"
        '
        'Chk_IWCR_Waste_85
        '
        Me.Chk_IWCR_Waste_85.AutoSize = True
        Me.Chk_IWCR_Waste_85.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_85.Location = New System.Drawing.Point(181, 0)
        Me.Chk_IWCR_Waste_85.Name = "Chk_IWCR_Waste_85"
        Me.Chk_IWCR_Waste_85.Size = New System.Drawing.Size(48, 16)
        Me.Chk_IWCR_Waste_85.TabIndex = 0
        Me.Chk_IWCR_Waste_85.Text = "斜線"
        Me.Chk_IWCR_Waste_85.UseVisualStyleBackColor = False
        '
        'Txt_IWCR_Waste_85
        '
        Me.Txt_IWCR_Waste_85.Location = New System.Drawing.Point(124, 18)
        Me.Txt_IWCR_Waste_85.Name = "Txt_IWCR_Waste_85"
        Me.Txt_IWCR_Waste_85.Size = New System.Drawing.Size(69, 19)
        Me.Txt_IWCR_Waste_85.TabIndex = 2
        Me.Txt_IWCR_Waste_85.Text = "999-9999"
        '
        'Lbl_IWCR_Waste_85
        '
        Me.Lbl_IWCR_Waste_85.AutoSize = True
        Me.Lbl_IWCR_Waste_85.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_85.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_IWCR_Waste_85.Name = "Lbl_IWCR_Waste_85"
        Me.Lbl_IWCR_Waste_85.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_85.TabIndex = 1
        Me.Lbl_IWCR_Waste_85.Text = "受託者№"
        '
        'Btn_IWCR_Waste_86_Zip
        '
        Me.Btn_IWCR_Waste_86_Zip.Enabled = False
        Me.Btn_IWCR_Waste_86_Zip.Location = New System.Drawing.Point(260, 21)
        Me.Btn_IWCR_Waste_86_Zip.Name = "Btn_IWCR_Waste_86_Zip"
        Me.Btn_IWCR_Waste_86_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_IWCR_Waste_86_Zip.TabIndex = 22
        Me.Btn_IWCR_Waste_86_Zip.Text = "郵便番号"
        Me.Btn_IWCR_Waste_86_Zip.UseVisualStyleBackColor = True
        Me.Btn_IWCR_Waste_86_Zip.Visible = False
        '
        'Btn_IWCR_Waste_91
        '
        Me.Btn_IWCR_Waste_91.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_91.Location = New System.Drawing.Point(260, 144)
        Me.Btn_IWCR_Waste_91.Name = "Btn_IWCR_Waste_91"
        Me.Btn_IWCR_Waste_91.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_91.TabIndex = 18
        Me.Btn_IWCR_Waste_91.TabStop = False
        Me.Btn_IWCR_Waste_91.UseVisualStyleBackColor = True
        '
        'Btn_IWCR_Waste_91_Write
        '
        Me.Btn_IWCR_Waste_91_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_91_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_91_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_91_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_91_Write.Location = New System.Drawing.Point(277, 144)
        Me.Btn_IWCR_Waste_91_Write.Name = "Btn_IWCR_Waste_91_Write"
        Me.Btn_IWCR_Waste_91_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_91_Write.TabIndex = 19
        Me.Btn_IWCR_Waste_91_Write.TabStop = False
        Me.Btn_IWCR_Waste_91_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_85_Write
        '
        Me.Btn_IWCR_Waste_85_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_85_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_85_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_85_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_85_Write.Location = New System.Drawing.Point(210, 18)
        Me.Btn_IWCR_Waste_85_Write.Name = "Btn_IWCR_Waste_85_Write"
        Me.Btn_IWCR_Waste_85_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_85_Write.TabIndex = 4
        Me.Btn_IWCR_Waste_85_Write.TabStop = False
        Me.Btn_IWCR_Waste_85_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_85
        '
        Me.Btn_IWCR_Waste_85.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_85.Location = New System.Drawing.Point(193, 18)
        Me.Btn_IWCR_Waste_85.Name = "Btn_IWCR_Waste_85"
        Me.Btn_IWCR_Waste_85.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_85.TabIndex = 3
        Me.Btn_IWCR_Waste_85.TabStop = False
        Me.Btn_IWCR_Waste_85.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_92
        '
        Me.Txt_IWCR_Waste_92.Location = New System.Drawing.Point(124, 165)
        Me.Txt_IWCR_Waste_92.Name = "Txt_IWCR_Waste_92"
        Me.Txt_IWCR_Waste_92.Size = New System.Drawing.Size(136, 19)
        Me.Txt_IWCR_Waste_92.TabIndex = 21
        '
        'Lbl_IWCR_Waste_92
        '
        Me.Lbl_IWCR_Waste_92.AutoSize = True
        Me.Lbl_IWCR_Waste_92.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_92.Location = New System.Drawing.Point(8, 168)
        Me.Lbl_IWCR_Waste_92.Name = "Lbl_IWCR_Waste_92"
        Me.Lbl_IWCR_Waste_92.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_92.TabIndex = 20
        Me.Lbl_IWCR_Waste_92.Text = "車種"
        '
        'Txt_IWCR_Waste_91
        '
        Me.Txt_IWCR_Waste_91.Location = New System.Drawing.Point(124, 144)
        Me.Txt_IWCR_Waste_91.Name = "Txt_IWCR_Waste_91"
        Me.Txt_IWCR_Waste_91.Size = New System.Drawing.Size(136, 19)
        Me.Txt_IWCR_Waste_91.TabIndex = 17
        '
        'Lbl_IWCR_Waste_91
        '
        Me.Lbl_IWCR_Waste_91.AutoSize = True
        Me.Lbl_IWCR_Waste_91.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_91.Location = New System.Drawing.Point(8, 147)
        Me.Lbl_IWCR_Waste_91.Name = "Lbl_IWCR_Waste_91"
        Me.Lbl_IWCR_Waste_91.Size = New System.Drawing.Size(101, 12)
        Me.Lbl_IWCR_Waste_91.TabIndex = 16
        Me.Lbl_IWCR_Waste_91.Text = "収集運搬車両番号"
        '
        'Cmb_IWCR_Waste_90
        '
        Me.Cmb_IWCR_Waste_90.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_IWCR_Waste_90.FormattingEnabled = True
        Me.Cmb_IWCR_Waste_90.Location = New System.Drawing.Point(155, 123)
        Me.Cmb_IWCR_Waste_90.Name = "Cmb_IWCR_Waste_90"
        Me.Cmb_IWCR_Waste_90.Size = New System.Drawing.Size(103, 20)
        Me.Cmb_IWCR_Waste_90.TabIndex = 15
        Me.Cmb_IWCR_Waste_90.TabStop = False
        '
        'Txt_IWCR_Waste_90
        '
        Me.Txt_IWCR_Waste_90.Location = New System.Drawing.Point(124, 123)
        Me.Txt_IWCR_Waste_90.Name = "Txt_IWCR_Waste_90"
        Me.Txt_IWCR_Waste_90.Size = New System.Drawing.Size(27, 19)
        Me.Txt_IWCR_Waste_90.TabIndex = 14
        Me.Txt_IWCR_Waste_90.Text = "0"
        Me.Txt_IWCR_Waste_90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_IWCR_Waste_90
        '
        Me.Lbl_IWCR_Waste_90.AutoSize = True
        Me.Lbl_IWCR_Waste_90.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_90.Location = New System.Drawing.Point(8, 126)
        Me.Lbl_IWCR_Waste_90.Name = "Lbl_IWCR_Waste_90"
        Me.Lbl_IWCR_Waste_90.Size = New System.Drawing.Size(68, 12)
        Me.Lbl_IWCR_Waste_90.TabIndex = 13
        Me.Lbl_IWCR_Waste_90.Text = "積替え・保管"
        '
        'Lbl_IWCR_Waste_88
        '
        Me.Lbl_IWCR_Waste_88.AutoSize = True
        Me.Lbl_IWCR_Waste_88.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_88.Location = New System.Drawing.Point(8, 84)
        Me.Lbl_IWCR_Waste_88.Name = "Lbl_IWCR_Waste_88"
        Me.Lbl_IWCR_Waste_88.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_IWCR_Waste_88.TabIndex = 9
        Me.Lbl_IWCR_Waste_88.Text = "氏名又は名称"
        '
        'Txt_IWCR_Waste_88
        '
        Me.Txt_IWCR_Waste_88.Location = New System.Drawing.Point(124, 81)
        Me.Txt_IWCR_Waste_88.Name = "Txt_IWCR_Waste_88"
        Me.Txt_IWCR_Waste_88.Size = New System.Drawing.Size(298, 19)
        Me.Txt_IWCR_Waste_88.TabIndex = 10
        '
        'Txt_IWCR_Waste_87
        '
        Me.Txt_IWCR_Waste_87.Location = New System.Drawing.Point(124, 60)
        Me.Txt_IWCR_Waste_87.Name = "Txt_IWCR_Waste_87"
        Me.Txt_IWCR_Waste_87.Size = New System.Drawing.Size(298, 19)
        Me.Txt_IWCR_Waste_87.TabIndex = 8
        Me.Txt_IWCR_Waste_87.Text = "見本県見本市見本町1-1"
        '
        'Lbl_IWCR_Waste_87
        '
        Me.Lbl_IWCR_Waste_87.AutoSize = True
        Me.Lbl_IWCR_Waste_87.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_87.Location = New System.Drawing.Point(8, 63)
        Me.Lbl_IWCR_Waste_87.Name = "Lbl_IWCR_Waste_87"
        Me.Lbl_IWCR_Waste_87.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_87.TabIndex = 7
        Me.Lbl_IWCR_Waste_87.Text = "住所"
        '
        'Txt_IWCR_Waste_89
        '
        Me.Txt_IWCR_Waste_89.Location = New System.Drawing.Point(124, 102)
        Me.Txt_IWCR_Waste_89.Name = "Txt_IWCR_Waste_89"
        Me.Txt_IWCR_Waste_89.Size = New System.Drawing.Size(106, 19)
        Me.Txt_IWCR_Waste_89.TabIndex = 12
        Me.Txt_IWCR_Waste_89.Text = "000-000-0000 0000"
        '
        'Lbl_IWCR_Waste_89
        '
        Me.Lbl_IWCR_Waste_89.AutoSize = True
        Me.Lbl_IWCR_Waste_89.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_89.Location = New System.Drawing.Point(8, 105)
        Me.Lbl_IWCR_Waste_89.Name = "Lbl_IWCR_Waste_89"
        Me.Lbl_IWCR_Waste_89.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_89.TabIndex = 11
        Me.Lbl_IWCR_Waste_89.Text = "電話番号"
        '
        'Txt_IWCR_Waste_86
        '
        Me.Txt_IWCR_Waste_86.Location = New System.Drawing.Point(124, 39)
        Me.Txt_IWCR_Waste_86.Name = "Txt_IWCR_Waste_86"
        Me.Txt_IWCR_Waste_86.Size = New System.Drawing.Size(59, 19)
        Me.Txt_IWCR_Waste_86.TabIndex = 6
        Me.Txt_IWCR_Waste_86.Text = "999-9999"
        '
        'GB_IWCR_Waste_13
        '
        Me.GB_IWCR_Waste_13.Border3D = False
        Me.GB_IWCR_Waste_13.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_13.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_13.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_13.BorderWidth = 1
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_75_Zip)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_74)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_74)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Btn_IWCR_Waste_75_Zip)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Btn_IWCR_Waste_80)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Btn_IWCR_Waste_80_Write)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Btn_IWCR_Waste_74_Write)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Btn_IWCR_Waste_74)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_81)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_81)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_80)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_80)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Cmb_IWCR_Waste_79)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_79)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_79)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_77)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_77)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_76)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_76)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_78)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Lbl_IWCR_Waste_78)
        Me.GB_IWCR_Waste_13.Controls.Add(Me.Txt_IWCR_Waste_75)
        Me.GB_IWCR_Waste_13.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_13.Location = New System.Drawing.Point(17, 9)
        Me.GB_IWCR_Waste_13.Name = "GB_IWCR_Waste_13"
        Me.GB_IWCR_Waste_13.Size = New System.Drawing.Size(430, 197)
        Me.GB_IWCR_Waste_13.TabIndex = 0
        Me.GB_IWCR_Waste_13.TabStop = False
        Me.GB_IWCR_Waste_13.Text = "運搬受託者（収集運搬業者）(1)"
        Me.GB_IWCR_Waste_13.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Solid
        '
        'Lbl_IWCR_Waste_75_Zip
        '
        Me.Lbl_IWCR_Waste_75_Zip.AutoSize = True
        Me.Lbl_IWCR_Waste_75_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_75_Zip.Location = New System.Drawing.Point(8, 42)
        Me.Lbl_IWCR_Waste_75_Zip.Name = "Lbl_IWCR_Waste_75_Zip"
        Me.Lbl_IWCR_Waste_75_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_75_Zip.TabIndex = 4
        Me.Lbl_IWCR_Waste_75_Zip.Text = "郵便番号"
        '
        'Txt_IWCR_Waste_74
        '
        Me.Txt_IWCR_Waste_74.Location = New System.Drawing.Point(124, 18)
        Me.Txt_IWCR_Waste_74.Name = "Txt_IWCR_Waste_74"
        Me.Txt_IWCR_Waste_74.Size = New System.Drawing.Size(69, 19)
        Me.Txt_IWCR_Waste_74.TabIndex = 1
        Me.Txt_IWCR_Waste_74.Text = "999-9999"
        '
        'Lbl_IWCR_Waste_74
        '
        Me.Lbl_IWCR_Waste_74.AutoSize = True
        Me.Lbl_IWCR_Waste_74.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_74.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_IWCR_Waste_74.Name = "Lbl_IWCR_Waste_74"
        Me.Lbl_IWCR_Waste_74.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_74.TabIndex = 0
        Me.Lbl_IWCR_Waste_74.Text = "受託者№"
        '
        'Btn_IWCR_Waste_75_Zip
        '
        Me.Btn_IWCR_Waste_75_Zip.Enabled = False
        Me.Btn_IWCR_Waste_75_Zip.Location = New System.Drawing.Point(257, 32)
        Me.Btn_IWCR_Waste_75_Zip.Name = "Btn_IWCR_Waste_75_Zip"
        Me.Btn_IWCR_Waste_75_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_IWCR_Waste_75_Zip.TabIndex = 21
        Me.Btn_IWCR_Waste_75_Zip.Text = "郵便番号"
        Me.Btn_IWCR_Waste_75_Zip.UseVisualStyleBackColor = True
        Me.Btn_IWCR_Waste_75_Zip.Visible = False
        '
        'Btn_IWCR_Waste_80
        '
        Me.Btn_IWCR_Waste_80.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_80.Location = New System.Drawing.Point(260, 144)
        Me.Btn_IWCR_Waste_80.Name = "Btn_IWCR_Waste_80"
        Me.Btn_IWCR_Waste_80.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_80.TabIndex = 17
        Me.Btn_IWCR_Waste_80.TabStop = False
        Me.Btn_IWCR_Waste_80.UseVisualStyleBackColor = True
        '
        'Btn_IWCR_Waste_80_Write
        '
        Me.Btn_IWCR_Waste_80_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_80_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_80_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_80_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_80_Write.Location = New System.Drawing.Point(277, 144)
        Me.Btn_IWCR_Waste_80_Write.Name = "Btn_IWCR_Waste_80_Write"
        Me.Btn_IWCR_Waste_80_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_80_Write.TabIndex = 18
        Me.Btn_IWCR_Waste_80_Write.TabStop = False
        Me.Btn_IWCR_Waste_80_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_74_Write
        '
        Me.Btn_IWCR_Waste_74_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_74_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_74_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_74_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_74_Write.Location = New System.Drawing.Point(210, 18)
        Me.Btn_IWCR_Waste_74_Write.Name = "Btn_IWCR_Waste_74_Write"
        Me.Btn_IWCR_Waste_74_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_74_Write.TabIndex = 3
        Me.Btn_IWCR_Waste_74_Write.TabStop = False
        Me.Btn_IWCR_Waste_74_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_74
        '
        Me.Btn_IWCR_Waste_74.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_74.Location = New System.Drawing.Point(193, 18)
        Me.Btn_IWCR_Waste_74.Name = "Btn_IWCR_Waste_74"
    End Sub

End Class
