Partial Class SFrm_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        '
        'Btn_Transshipment_87_Write
        '
        Me.Btn_Transshipment_87_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_87_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_87_Write.Location = New System.Drawing.Point(251, 18)
        Me.Btn_Transshipment_87_Write.Name = "Btn_Transshipment_87_Write"
        Me.Btn_Transshipment_87_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_87_Write.TabIndex = 3
        Me.Btn_Transshipment_87_Write.TabStop = False
        Me.Btn_Transshipment_87_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_87
        '
        Me.Btn_Transshipment_87.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_87.Location = New System.Drawing.Point(234, 18)
        Me.Btn_Transshipment_87.Name = "Btn_Transshipment_87"
        Me.Btn_Transshipment_87.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_87.TabIndex = 2
        Me.Btn_Transshipment_87.TabStop = False
        Me.Btn_Transshipment_87.UseVisualStyleBackColor = True
        '
        'Lbl_Transshipment_65xx
        '
        Me.Lbl_Transshipment_65xx.AutoSize = True
        Me.Lbl_Transshipment_65xx.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_65xx.Location = New System.Drawing.Point(297, 21)
        Me.Lbl_Transshipment_65xx.Name = "Lbl_Transshipment_65xx"
        Me.Lbl_Transshipment_65xx.Size = New System.Drawing.Size(295, 12)
        Me.Lbl_Transshipment_65xx.TabIndex = 4
        Me.Lbl_Transshipment_65xx.Text = "(委託契約書記載の場所にあっては委託契約書記載の番号)"
        '
        'Lbl_Transshipment_89
        '
        Me.Lbl_Transshipment_89.AutoSize = True
        Me.Lbl_Transshipment_89.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_89.Location = New System.Drawing.Point(13, 63)
        Me.Lbl_Transshipment_89.Name = "Lbl_Transshipment_89"
        Me.Lbl_Transshipment_89.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Transshipment_89.TabIndex = 7
        Me.Lbl_Transshipment_89.Text = "所在地"
        '
        'Lbl_Transshipment_88
        '
        Me.Lbl_Transshipment_88.AutoSize = True
        Me.Lbl_Transshipment_88.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_88.Location = New System.Drawing.Point(13, 42)
        Me.Lbl_Transshipment_88.Name = "Lbl_Transshipment_88"
        Me.Lbl_Transshipment_88.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Transshipment_88.TabIndex = 5
        Me.Lbl_Transshipment_88.Text = "名称／電話番号"
        '
        'Txt_Transshipment_89
        '
        Me.Txt_Transshipment_89.Location = New System.Drawing.Point(165, 60)
        Me.Txt_Transshipment_89.Name = "Txt_Transshipment_89"
        Me.Txt_Transshipment_89.Size = New System.Drawing.Size(682, 19)
        Me.Txt_Transshipment_89.TabIndex = 8
        '
        'Txt_Transshipment_88
        '
        Me.Txt_Transshipment_88.Location = New System.Drawing.Point(165, 39)
        Me.Txt_Transshipment_88.Name = "Txt_Transshipment_88"
        Me.Txt_Transshipment_88.Size = New System.Drawing.Size(682, 19)
        Me.Txt_Transshipment_88.TabIndex = 6
        '
        'GB_A_Transshipment_17
        '
        Me.GB_A_Transshipment_17.Border3D = False
        Me.GB_A_Transshipment_17.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_17.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_17.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_17.BorderWidth = 1
        Me.GB_A_Transshipment_17.Controls.Add(Me.Btn_Transshipment_84_Write)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Btn_Transshipment_84)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Chk_Transshipment_83)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Btn_Transshipment_83_Write)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Btn_Transshipment_83)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Btn_Transshipment_86)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Txt_Transshipment_86)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Lbl_Transshipment_86)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Btn_Transshipment_85)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Txt_Transshipment_85)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Lbl_Transshipment_85)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Txt_Transshipment_84)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Txt_Transshipment_83)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Lbl_Transshipment_84)
        Me.GB_A_Transshipment_17.Controls.Add(Me.Lbl_Transshipment_83)
        Me.GB_A_Transshipment_17.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_17.Location = New System.Drawing.Point(17, 222)
        Me.GB_A_Transshipment_17.Name = "GB_A_Transshipment_17"
        Me.GB_A_Transshipment_17.Size = New System.Drawing.Size(877, 63)
        Me.GB_A_Transshipment_17.TabIndex = 3
        Me.GB_A_Transshipment_17.TabStop = False
        Me.GB_A_Transshipment_17.Text = "処分の受託"
        Me.GB_A_Transshipment_17.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle._4_Line_3D
        '
        'Btn_Transshipment_84_Write
        '
        Me.Btn_Transshipment_84_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_84_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_84_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_84_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_84_Write.Location = New System.Drawing.Point(581, 39)
        Me.Btn_Transshipment_84_Write.Name = "Btn_Transshipment_84_Write"
        Me.Btn_Transshipment_84_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_84_Write.TabIndex = 8
        Me.Btn_Transshipment_84_Write.TabStop = False
        Me.Btn_Transshipment_84_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_84
        '
        Me.Btn_Transshipment_84.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_84.Location = New System.Drawing.Point(563, 39)
        Me.Btn_Transshipment_84.Name = "Btn_Transshipment_84"
        Me.Btn_Transshipment_84.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_84.TabIndex = 7
        Me.Btn_Transshipment_84.TabStop = False
        Me.Btn_Transshipment_84.UseVisualStyleBackColor = True
        '
        'Chk_Transshipment_83
        '
        Me.Chk_Transshipment_83.AutoSize = True
        Me.Chk_Transshipment_83.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_83.Location = New System.Drawing.Point(122, 0)
        Me.Chk_Transshipment_83.Name = "Chk_Transshipment_83"
        Me.Chk_Transshipment_83.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Transshipment_83.TabIndex = 0
        Me.Chk_Transshipment_83.Text = "斜線"
        Me.Chk_Transshipment_83.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_83_Write
        '
        Me.Btn_Transshipment_83_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_83_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_83_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_83_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_83_Write.Location = New System.Drawing.Point(581, 18)
        Me.Btn_Transshipment_83_Write.Name = "Btn_Transshipment_83_Write"
        Me.Btn_Transshipment_83_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_83_Write.TabIndex = 4
        Me.Btn_Transshipment_83_Write.TabStop = False
        Me.Btn_Transshipment_83_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_83
        '
        Me.Btn_Transshipment_83.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_83.Location = New System.Drawing.Point(563, 18)
        Me.Btn_Transshipment_83.Name = "Btn_Transshipment_83"
        Me.Btn_Transshipment_83.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_83.TabIndex = 3
        Me.Btn_Transshipment_83.TabStop = False
        Me.Btn_Transshipment_83.UseVisualStyleBackColor = True
        '
        'Btn_Transshipment_86
        '
        Me.Btn_Transshipment_86.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_86.Location = New System.Drawing.Point(830, 39)
        Me.Btn_Transshipment_86.Name = "Btn_Transshipment_86"
        Me.Btn_Transshipment_86.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_86.TabIndex = 14
        Me.Btn_Transshipment_86.TabStop = False
        Me.Btn_Transshipment_86.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_86
        '
        Me.Txt_Transshipment_86.Location = New System.Drawing.Point(754, 39)
        Me.Txt_Transshipment_86.Name = "Txt_Transshipment_86"
        Me.Txt_Transshipment_86.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_86.TabIndex = 13
        Me.Txt_Transshipment_86.Text = "9999/99/99"
        '
        'Lbl_Transshipment_86
        '
        Me.Lbl_Transshipment_86.AutoSize = True
        Me.Lbl_Transshipment_86.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_86.Location = New System.Drawing.Point(624, 42)
        Me.Lbl_Transshipment_86.Name = "Lbl_Transshipment_86"
        Me.Lbl_Transshipment_86.Size = New System.Drawing.Size(113, 12)
        Me.Lbl_Transshipment_86.TabIndex = 12
        Me.Lbl_Transshipment_86.Text = "最終処分終了年月日"
        '
        'Btn_Transshipment_85
        '
        Me.Btn_Transshipment_85.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_85.Location = New System.Drawing.Point(830, 18)
        Me.Btn_Transshipment_85.Name = "Btn_Transshipment_85"
        Me.Btn_Transshipment_85.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_85.TabIndex = 11
        Me.Btn_Transshipment_85.TabStop = False
        Me.Btn_Transshipment_85.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_85
        '
        Me.Txt_Transshipment_85.Location = New System.Drawing.Point(754, 18)
        Me.Txt_Transshipment_85.Name = "Txt_Transshipment_85"
        Me.Txt_Transshipment_85.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_85.TabIndex = 10
        Me.Txt_Transshipment_85.Text = "9999/99/99"
        '
        'Lbl_Transshipment_85
        '
        Me.Lbl_Transshipment_85.AutoSize = True
        Me.Lbl_Transshipment_85.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_85.Location = New System.Drawing.Point(624, 21)
        Me.Lbl_Transshipment_85.Name = "Lbl_Transshipment_85"
        Me.Lbl_Transshipment_85.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Transshipment_85.TabIndex = 9
        Me.Lbl_Transshipment_85.Text = "処分終了年月日"
        '
        'Txt_Transshipment_84
        '
        Me.Txt_Transshipment_84.Location = New System.Drawing.Point(165, 39)
        Me.Txt_Transshipment_84.Name = "Txt_Transshipment_84"
        Me.Txt_Transshipment_84.Size = New System.Drawing.Size(398, 19)
        Me.Txt_Transshipment_84.TabIndex = 6
        '
        'Txt_Transshipment_83
        '
        Me.Txt_Transshipment_83.Location = New System.Drawing.Point(165, 18)
        Me.Txt_Transshipment_83.Name = "Txt_Transshipment_83"
        Me.Txt_Transshipment_83.Size = New System.Drawing.Size(398, 19)
        Me.Txt_Transshipment_83.TabIndex = 2
        '
        'Lbl_Transshipment_84
        '
        Me.Lbl_Transshipment_84.AutoSize = True
        Me.Lbl_Transshipment_84.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_84.Location = New System.Drawing.Point(13, 42)
        Me.Lbl_Transshipment_84.Name = "Lbl_Transshipment_84"
        Me.Lbl_Transshipment_84.Size = New System.Drawing.Size(107, 12)
        Me.Lbl_Transshipment_84.TabIndex = 5
        Me.Lbl_Transshipment_84.Text = "(処分担当者の氏名)"
        '
        'Lbl_Transshipment_83
        '
        Me.Lbl_Transshipment_83.AutoSize = True
        Me.Lbl_Transshipment_83.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_83.Location = New System.Drawing.Point(13, 21)
        Me.Lbl_Transshipment_83.Name = "Lbl_Transshipment_83"
        Me.Lbl_Transshipment_83.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Transshipment_83.TabIndex = 1
        Me.Lbl_Transshipment_83.Text = "(受託者の氏名又は名称)"
        '
        'GB_A_Transshipment_16
        '
        Me.GB_A_Transshipment_16.Border3D = False
        Me.GB_A_Transshipment_16.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_16.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_16.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_16.BorderWidth = 1
        Me.GB_A_Transshipment_16.Controls.Add(Me.Btn_Transshipment_80_Write)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Btn_Transshipment_80)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Chk_Transshipment_79)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Btn_Transshipment_79_Write)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Btn_Transshipment_79)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Txt_Transshipment_82)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Btn_Transshipment_81)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Txt_Transshipment_81)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Lbl_Transshipment_82)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Lbl_Transshipment_81)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Txt_Transshipment_80)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Txt_Transshipment_79)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Lbl_Transshipment_80)
        Me.GB_A_Transshipment_16.Controls.Add(Me.Lbl_Transshipment_79)
        Me.GB_A_Transshipment_16.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_16.Location = New System.Drawing.Point(17, 154)
        Me.GB_A_Transshipment_16.Name = "GB_A_Transshipment_16"
        Me.GB_A_Transshipment_16.Size = New System.Drawing.Size(877, 63)
        Me.GB_A_Transshipment_16.TabIndex = 2
        Me.GB_A_Transshipment_16.TabStop = False
        Me.GB_A_Transshipment_16.Text = "運搬の受託(区間3)"
        Me.GB_A_Transshipment_16.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle._4_Line_3D
        '
        'Btn_Transshipment_80_Write
        '
        Me.Btn_Transshipment_80_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_80_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_80_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_80_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_80_Write.Location = New System.Drawing.Point(581, 39)
        Me.Btn_Transshipment_80_Write.Name = "Btn_Transshipment_80_Write"
        Me.Btn_Transshipment_80_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_80_Write.TabIndex = 11
        Me.Btn_Transshipment_80_Write.TabStop = False
        Me.Btn_Transshipment_80_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_80
        '
        Me.Btn_Transshipment_80.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_80.Location = New System.Drawing.Point(563, 39)
        Me.Btn_Transshipment_80.Name = "Btn_Transshipment_80"
        Me.Btn_Transshipment_80.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_80.TabIndex = 10
        Me.Btn_Transshipment_80.TabStop = False
        Me.Btn_Transshipment_80.UseVisualStyleBackColor = True
        '
        'Chk_Transshipment_79
        '
        Me.Chk_Transshipment_79.AutoSize = True
        Me.Chk_Transshipment_79.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_79.Location = New System.Drawing.Point(122, 0)
        Me.Chk_Transshipment_79.Name = "Chk_Transshipment_79"
        Me.Chk_Transshipment_79.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Transshipment_79.TabIndex = 0
        Me.Chk_Transshipment_79.Text = "斜線"
        Me.Chk_Transshipment_79.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_79_Write
        '
        Me.Btn_Transshipment_79_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_79_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_79_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_79_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_79_Write.Location = New System.Drawing.Point(581, 18)
        Me.Btn_Transshipment_79_Write.Name = "Btn_Transshipment_79_Write"
        Me.Btn_Transshipment_79_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_79_Write.TabIndex = 4
        Me.Btn_Transshipment_79_Write.TabStop = False
        Me.Btn_Transshipment_79_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_79
        '
        Me.Btn_Transshipment_79.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_79.Location = New System.Drawing.Point(563, 18)
        Me.Btn_Transshipment_79.Name = "Btn_Transshipment_79"
        Me.Btn_Transshipment_79.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_79.TabIndex = 3
        Me.Btn_Transshipment_79.TabStop = False
        Me.Btn_Transshipment_79.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_82
        '
        Me.Txt_Transshipment_82.Location = New System.Drawing.Point(754, 39)
        Me.Txt_Transshipment_82.Name = "Txt_Transshipment_82"
        Me.Txt_Transshipment_82.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_82.TabIndex = 13
        '
        'Btn_Transshipment_81
        '
        Me.Btn_Transshipment_81.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_81.Location = New System.Drawing.Point(830, 18)
        Me.Btn_Transshipment_81.Name = "Btn_Transshipment_81"
        Me.Btn_Transshipment_81.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_81.TabIndex = 7
        Me.Btn_Transshipment_81.TabStop = False
        Me.Btn_Transshipment_81.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_81
        '
        Me.Txt_Transshipment_81.Location = New System.Drawing.Point(754, 18)
        Me.Txt_Transshipment_81.Name = "Txt_Transshipment_81"
        Me.Txt_Transshipment_81.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_81.TabIndex = 6
        Me.Txt_Transshipment_81.Text = "9999/99/99"
        '
        'Lbl_Transshipment_82
        '
        Me.Lbl_Transshipment_82.AutoSize = True
        Me.Lbl_Transshipment_82.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_82.Location = New System.Drawing.Point(624, 42)
        Me.Lbl_Transshipment_82.Name = "Lbl_Transshipment_82"
        Me.Lbl_Transshipment_82.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_Transshipment_82.TabIndex = 12
        Me.Lbl_Transshipment_82.Text = "有価物拾集量"
        '
        'Lbl_Transshipment_81
        '
        Me.Lbl_Transshipment_81.AutoSize = True
        Me.Lbl_Transshipment_81.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_81.Location = New System.Drawing.Point(624, 21)
        Me.Lbl_Transshipment_81.Name = "Lbl_Transshipment_81"
        Me.Lbl_Transshipment_81.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Transshipment_81.TabIndex = 5
        Me.Lbl_Transshipment_81.Text = "運搬終了年月日"
        '
        'Txt_Transshipment_80
        '
        Me.Txt_Transshipment_80.Location = New System.Drawing.Point(165, 39)
        Me.Txt_Transshipment_80.Name = "Txt_Transshipment_80"
        Me.Txt_Transshipment_80.Size = New System.Drawing.Size(398, 19)
        Me.Txt_Transshipment_80.TabIndex = 9
        '
        'Txt_Transshipment_79
        '
        Me.Txt_Transshipment_79.Location = New System.Drawing.Point(165, 18)
        Me.Txt_Transshipment_79.Name = "Txt_Transshipment_79"
        Me.Txt_Transshipment_79.Size = New System.Drawing.Size(398, 19)
        Me.Txt_Transshipment_79.TabIndex = 2
        '
        'Lbl_Transshipment_80
        '
        Me.Lbl_Transshipment_80.AutoSize = True
        Me.Lbl_Transshipment_80.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_80.Location = New System.Drawing.Point(13, 42)
        Me.Lbl_Transshipment_80.Name = "Lbl_Transshipment_80"
        Me.Lbl_Transshipment_80.Size = New System.Drawing.Size(107, 12)
        Me.Lbl_Transshipment_80.TabIndex = 8
        Me.Lbl_Transshipment_80.Text = "(運搬担当者の氏名)"
        '
        'Lbl_Transshipment_79
        '
        Me.Lbl_Transshipment_79.AutoSize = True
        Me.Lbl_Transshipment_79.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_79.Location = New System.Drawing.Point(13, 21)
        Me.Lbl_Transshipment_79.Name = "Lbl_Transshipment_79"
        Me.Lbl_Transshipment_79.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Transshipment_79.TabIndex = 1
        Me.Lbl_Transshipment_79.Text = "(受託者の氏名又は名称)"
        '
        'GB_A_Transshipment_15
        '
        Me.GB_A_Transshipment_15.Border3D = False
        Me.GB_A_Transshipment_15.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_15.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_15.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_15.BorderWidth = 1
        Me.GB_A_Transshipment_15.Controls.Add(Me.Btn_Transshipment_76_Write)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Btn_Transshipment_76)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Chk_Transshipment_75)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Btn_Transshipment_75_Write)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Btn_Transshipment_75)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Txt_Transshipment_78)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Btn_Transshipment_77)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Txt_Transshipment_77)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Lbl_Transshipment_78)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Lbl_Transshipment_77)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Txt_Transshipment_76)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Txt_Transshipment_75)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Lbl_Transshipment_76)
        Me.GB_A_Transshipment_15.Controls.Add(Me.Lbl_Transshipment_75)
        Me.GB_A_Transshipment_15.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_15.Location = New System.Drawing.Point(17, 83)
        Me.GB_A_Transshipment_15.Name = "GB_A_Transshipment_15"
        Me.GB_A_Transshipment_15.Size = New System.Drawing.Size(877, 63)
        Me.GB_A_Transshipment_15.TabIndex = 1
        Me.GB_A_Transshipment_15.TabStop = False
        Me.GB_A_Transshipment_15.Text = "運搬の受託(区間2)"
        Me.GB_A_Transshipment_15.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle._4_Line_3D
        '
        'Btn_Transshipment_76_Write
        '
        Me.Btn_Transshipment_76_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_76_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_76_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_76_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_76_Write.Location = New System.Drawing.Point(581, 39)
        Me.Btn_Transshipment_76_Write.Name = "Btn_Transshipment_76_Write"
        Me.Btn_Transshipment_76_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_76_Write.TabIndex = 8
        Me.Btn_Transshipment_76_Write.TabStop = False
        Me.Btn_Transshipment_76_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_76
        '
        Me.Btn_Transshipment_76.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_76.Location = New System.Drawing.Point(563, 39)
        Me.Btn_Transshipment_76.Name = "Btn_Transshipment_76"
        Me.Btn_Transshipment_76.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_76.TabIndex = 7
        Me.Btn_Transshipment_76.TabStop = False
        Me.Btn_Transshipment_76.UseVisualStyleBackColor = True
        '
        'Chk_Transshipment_75
        '
        Me.Chk_Transshipment_75.AutoSize = True
        Me.Chk_Transshipment_75.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_75.Location = New System.Drawing.Point(122, 0)
        Me.Chk_Transshipment_75.Name = "Chk_Transshipment_75"
        Me.Chk_Transshipment_75.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Transshipment_75.TabIndex = 0
        Me.Chk_Transshipment_75.Text = "斜線"
        Me.Chk_Transshipment_75.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_75_Write
        '
        Me.Btn_Transshipment_75_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_75_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_75_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_75_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_75_Write.Location = New System.Drawing.Point(581, 18)
        Me.Btn_Transshipment_75_Write.Name = "Btn_Transshipment_75_Write"
        Me.Btn_Transshipment_75_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_75_Write.TabIndex = 4
        Me.Btn_Transshipment_75_Write.TabStop = False
        Me.Btn_Transshipment_75_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_75
        '
        Me.Btn_Transshipment_75.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_75.Location = New System.Drawing.Point(563, 18)
        Me.Btn_Transshipment_75.Name = "Btn_Transshipment_75"
        Me.Btn_Transshipment_75.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_75.TabIndex = 3
        Me.Btn_Transshipment_75.TabStop = False
        Me.Btn_Transshipment_75.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_78
        '
        Me.Txt_Transshipment_78.Location = New System.Drawing.Point(754, 39)
        Me.Txt_Transshipment_78.Name = "Txt_Transshipment_78"
        Me.Txt_Transshipment_78.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_78.TabIndex = 13
        '
        'Btn_Transshipment_77
        '
        Me.Btn_Transshipment_77.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_77.Location = New System.Drawing.Point(830, 18)
        Me.Btn_Transshipment_77.Name = "Btn_Transshipment_77"
        Me.Btn_Transshipment_77.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_77.TabIndex = 11
        Me.Btn_Transshipment_77.TabStop = False
        Me.Btn_Transshipment_77.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_77
        '
        Me.Txt_Transshipment_77.Location = New System.Drawing.Point(754, 18)
        Me.Txt_Transshipment_77.Name = "Txt_Transshipment_77"
        Me.Txt_Transshipment_77.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_77.TabIndex = 10
        Me.Txt_Transshipment_77.Text = "9999/99/99"
        '
        'Lbl_Transshipment_78
        '
        Me.Lbl_Transshipment_78.AutoSize = True
        Me.Lbl_Transshipment_78.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_78.Location = New System.Drawing.Point(624, 42)
        Me.Lbl_Transshipment_78.Name = "Lbl_Transshipment_78"
        Me.Lbl_Transshipment_78.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_Transshipment_78.TabIndex = 12
        Me.Lbl_Transshipment_78.Text = "有価物拾集量"
        '
        'Lbl_Transshipment_77
        '
        Me.Lbl_Transshipment_77.AutoSize = True
        Me.Lbl_Transshipment_77.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_77.Location = New System.Drawing.Point(624, 21)
        Me.Lbl_Transshipment_77.Name = "Lbl_Transshipment_77"
        Me.Lbl_Transshipment_77.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Transshipment_77.TabIndex = 9
        Me.Lbl_Transshipment_77.Text = "運搬終了年月日"
        '
        'Txt_Transshipment_76
        '
        Me.Txt_Transshipment_76.Location = New System.Drawing.Point(165, 39)
        Me.Txt_Transshipment_76.Name = "Txt_Transshipment_76"
        Me.Txt_Transshipment_76.Size = New System.Drawing.Size(398, 19)
        Me.Txt_Transshipment_76.TabIndex = 6
        '
        'Txt_Transshipment_75
        '
        Me.Txt_Transshipment_75.Location = New System.Drawing.Point(165, 18)
        Me.Txt_Transshipment_75.Name = "Txt_Transshipment_75"
        Me.Txt_Transshipment_75.Size = New System.Drawing.Size(398, 19)
        Me.Txt_Transshipment_75.TabIndex = 2
        '
        'Lbl_Transshipment_76
        '
        Me.Lbl_Transshipment_76.AutoSize = True
        Me.Lbl_Transshipment_76.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_76.Location = New System.Drawing.Point(13, 42)
        Me.Lbl_Transshipment_76.Name = "Lbl_Transshipment_76"
        Me.Lbl_Transshipment_76.Size = New System.Drawing.Size(107, 12)
        Me.Lbl_Transshipment_76.TabIndex = 5
        Me.Lbl_Transshipment_76.Text = "(運搬担当者の氏名)"
        '
        'Lbl_Transshipment_75
        '
        Me.Lbl_Transshipment_75.AutoSize = True
        Me.Lbl_Transshipment_75.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_75.Location = New System.Drawing.Point(13, 21)
        Me.Lbl_Transshipment_75.Name = "Lbl_Transshipment_75"
        Me.Lbl_Transshipment_75.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Transshipment_75.TabIndex = 1
        Me.Lbl_Transshipment_75.Text = "(受託者の氏名又は名称)"
        '
        'GB_A_Transshipment_14
        '
        Me.GB_A_Transshipment_14.Border3D = False
        Me.GB_A_Transshipment_14.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_14.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_14.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_14.BorderWidth = 1
        Me.GB_A_Transshipment_14.Controls.Add(Me.Btn_Transshipment_72_Write)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Btn_Transshipment_72)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Chk_Transshipment_71)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Btn_Transshipment_71_Write)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Btn_Transshipment_71)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Txt_Transshipment_74)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Btn_Transshipment_73)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Txt_Transshipment_73)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Lbl_Transshipment_74)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Lbl_Transshipment_73)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Txt_Transshipment_72)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Txt_Transshipment_71)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Lbl_Transshipment_72)
        Me.GB_A_Transshipment_14.Controls.Add(Me.Lbl_Transshipment_71)
        Me.GB_A_Transshipment_14.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_14.Location = New System.Drawing.Point(17, 13)
        Me.GB_A_Transshipment_14.Name = "GB_A_Transshipment_14"
        Me.GB_A_Transshipment_14.Size = New System.Drawing.Size(877, 63)
        Me.GB_A_Transshipment_14.TabIndex = 0
        Me.GB_A_Transshipment_14.TabStop = False
        Me.GB_A_Transshipment_14.Text = "運搬の受託(区間1)"
        Me.GB_A_Transshipment_14.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle._4_Line_3D
        '
        'Btn_Transshipment_72_Write
        '
        Me.Btn_Transshipment_72_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_72_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_72_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_72_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_72_Write.Location = New System.Drawing.Point(581, 39)
        Me.Btn_Transshipment_72_Write.Name = "Btn_Transshipment_72_Write"
        Me.Btn_Transshipment_72_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_72_Write.TabIndex = 8
        Me.Btn_Transshipment_72_Write.TabStop = False
        Me.Btn_Transshipment_72_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_72
        '
        Me.Btn_Transshipment_72.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_72.Location = New System.Drawing.Point(563, 39)
        Me.Btn_Transshipment_72.Name = "Btn_Transshipment_72"
        Me.Btn_Transshipment_72.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_72.TabIndex = 7
        Me.Btn_Transshipment_72.TabStop = False
        Me.Btn_Transshipment_72.UseVisualStyleBackColor = True
        '
        'Chk_Transshipment_71
        '
        Me.Chk_Transshipment_71.AutoSize = True
        Me.Chk_Transshipment_71.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_71.Location = New System.Drawing.Point(122, 0)
        Me.Chk_Transshipment_71.Name = "Chk_Transshipment_71"
        Me.Chk_Transshipment_71.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Transshipment_71.TabIndex = 0
        Me.Chk_Transshipment_71.Text = "斜線"
        Me.Chk_Transshipment_71.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_71_Write
        '
        Me.Btn_Transshipment_71_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_71_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_71_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_71_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_71_Write.Location = New System.Drawing.Point(581, 18)
        Me.Btn_Transshipment_71_Write.Name = "Btn_Transshipment_71_Write"
        Me.Btn_Transshipment_71_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_71_Write.TabIndex = 4
        Me.Btn_Transshipment_71_Write.TabStop = False
        Me.Btn_Transshipment_71_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_71
        '
        Me.Btn_Transshipment_71.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_71.Location = New System.Drawing.Point(563, 18)
        Me.Btn_Transshipment_71.Name = "Btn_Transshipment_71"
        Me.Btn_Transshipment_71.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_71.TabIndex = 3
        Me.Btn_Transshipment_71.TabStop = False
        Me.Btn_Transshipment_71.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_74
        '
        Me.Txt_Transshipment_74.Location = New System.Drawing.Point(754, 39)
        Me.Txt_Transshipment_74.Name = "Txt_Transshipment_74"
        Me.Txt_Transshipment_74.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_74.TabIndex = 13
        '
        'Btn_Transshipment_73
        '
        Me.Btn_Transshipment_73.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_73.Location = New System.Drawing.Point(830, 18)
        Me.Btn_Transshipment_73.Name = "Btn_Transshipment_73"
        Me.Btn_Transshipment_73.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_73.TabIndex = 11
        Me.Btn_Transshipment_73.TabStop = False
        Me.Btn_Transshipment_73.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_73
        '
        Me.Txt_Transshipment_73.Location = New System.Drawing.Point(754, 18)
        Me.Txt_Transshipment_73.Name = "Txt_Transshipment_73"
        Me.Txt_Transshipment_73.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Transshipment_73.TabIndex = 10
        Me.Txt_Transshipment_73.Text = "9999/99/99"
        '
        'Lbl_Transshipment_74
        '
        Me.Lbl_Transshipment_74.AutoSize = True
        Me.Lbl_Transshipment_74.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_74.Location = New System.Drawing.Point(624, 42)
        Me.Lbl_Transshipment_74.Name = "Lbl_Transshipment_74"
        Me.Lbl_Transshipment_74.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_Transshipment_74.TabIndex = 12
        Me.Lbl_Transshipment_74.Text = "有価物拾集量"
        '
        'Lbl_Transshipment_73
        '
        Me.Lbl_Transshipment_73.AutoSize = True
        Me.Lbl_Transshipment_73.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_73.Location = New System.Drawing.Point(624, 21)
        Me.Lbl_Transshipment_73.Name = "Lbl_Transshipment_73"
        Me.Lbl_Transshipment_73.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Transshipment_73.TabIndex = 9
        Me.Lbl_Transshipment_73.Text = "運搬終了年月日"
        '
        'Txt_Transshipment_72
        '
        Me.Txt_Transshipment_72.Location = New System.Drawing.Point(165, 39)
        Me.Txt_Transshipment_72.Name = "Txt_Transshipment_72"
        Me.Txt_Transshipment_72.Size = New System.Drawing.Size(398, 19)
        Me.Txt_Transshipment_72.TabIndex = 6
        '
        'Txt_Transshipment_71
        '
        Me.Txt_Transshipment_71.Location = New System.Drawing.Point(165, 18)
        Me.Txt_Transshipment_71.Name = "Txt_Transshipment_71"
        Me.Txt_Transshipment_71.Size = New System.Drawing.Size(398, 19)
        Me.Txt_Transshipment_71.TabIndex = 2
        '
        'Lbl_Transshipment_72
        '
        Me.Lbl_Transshipment_72.AutoSize = True
        Me.Lbl_Transshipment_72.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_72.Location = New System.Drawing.Point(13, 42)
        Me.Lbl_Transshipment_72.Name = "Lbl_Transshipment_72"
        Me.Lbl_Transshipment_72.Size = New System.Drawing.Size(107, 12)
        Me.Lbl_Transshipment_72.TabIndex = 5
        Me.Lbl_Transshipment_72.Text = "(運搬担当者の氏名)"
        '
        'Lbl_Transshipment_71
        '
        Me.Lbl_Transshipment_71.AutoSize = True
        Me.Lbl_Transshipment_71.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_71.Location = New System.Drawing.Point(13, 21)
        Me.Lbl_Transshipment_71.Name = "Lbl_Transshipment_71"
        Me.Lbl_Transshipment_71.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Transshipment_71.TabIndex = 1
        Me.Lbl_Transshipment_71.Text = "(受託者の氏名又は名称)"
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage9.Controls.Add(Me.GB_A_Transshipment_20)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(913, 498)
        Me.TabPage9.TabIndex = 3
        Me.TabPage9.Text = "照合確認"
        '
        'GB_A_Transshipment_20
        '
        Me.GB_A_Transshipment_20.Border3D = False
        Me.GB_A_Transshipment_20.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_20.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_20.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_20.BorderWidth = 1
        Me.GB_A_Transshipment_20.Controls.Add(Me.P_Manifest_IndustrialWaste_A_Transshipment)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Btn_Transshipment_95)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Txt_Transshipment_95)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Lbl_Transshipment_95)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Btn_Transshipment_94)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Txt_Transshipment_94)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Lbl_Transshipment_94)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Btn_Transshipment_93)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Txt_Transshipment_93)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Lbl_Transshipment_93)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Btn_Transshipment_92)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Txt_Transshipment_92)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Lbl_Transshipment_92)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Btn_Transshipment_91)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Txt_Transshipment_91)
        Me.GB_A_Transshipment_20.Controls.Add(Me.Lbl_Transshipment_91)
        Me.GB_A_Transshipment_20.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_20.Location = New System.Drawing.Point(13, 12)
        Me.GB_A_Transshipment_20.Name = "GB_A_Transshipment_20"
        Me.GB_A_Transshipment_20.Size = New System.Drawing.Size(865, 145)
        Me.GB_A_Transshipment_20.TabIndex = 0
        Me.GB_A_Transshipment_20.TabStop = False
        Me.GB_A_Transshipment_20.Text = "照合確認"
        Me.GB_A_Transshipment_20.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle._4_Line_3D
        '
        'P_Manifest_IndustrialWaste_A_Transshipment
        '
        Me.P_Manifest_IndustrialWaste_A_Transshipment.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.P_Manifest_IndustrialWaste_A_Transshipment.Location = New System.Drawing.Point(171, 120)
        Me.P_Manifest_IndustrialWaste_A_Transshipment.Name = "P_Manifest_IndustrialWaste_A_Transshipment"
        Me.P_Manifest_IndustrialWaste_A_Transshipment.Size = New System.Drawing.Size(18, 14)
        Me.P_Manifest_IndustrialWaste_A_Transshipment.TabIndex = 15
    End Sub

End Class
