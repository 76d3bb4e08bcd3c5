Partial Class SFrm_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart17()
        '    'GB_A_Nonstop_9
        '    '
        Me.GB_A_Nonstop_9.Size = New System.Drawing.Size(430, 118)
        Me.GB_A_Nonstop_9.TabIndex = 2
        Me.GB_A_Nonstop_9.TabStop = False
        Me.GB_A_Nonstop_9.Text = "運搬先の事業場(処分事業場)"
        Me.GB_A_Nonstop_9.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.LABEL_LIKE
        '    '
        '    'Lbl_Nonstop_50_Zip
        '    '
        Me.Lbl_Nonstop_50_Zip.AutoSize = True
        Me.Lbl_Nonstop_50_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_50_Zip.Location = New System.Drawing.Point(8, 60)
        Me.Lbl_Nonstop_50_Zip.Name = "Lbl_Nonstop_50_Zip"
        Me.Lbl_Nonstop_50_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_50_Zip.TabIndex = 7
        Me.Lbl_Nonstop_50_Zip.Text = "郵便番号"
        '    '
        '    'Chk_Nonstop_48
        '    '
        Me.Chk_Nonstop_48.AutoSize = True
        Me.Chk_Nonstop_48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Nonstop_48.Location = New System.Drawing.Point(175, 0)
        Me.Chk_Nonstop_48.Name = "Chk_Nonstop_48"
        Me.Chk_Nonstop_48.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Nonstop_48.TabIndex = 0
        Me.Chk_Nonstop_48.Text = "斜線"
        Me.Chk_Nonstop_48.UseVisualStyleBackColor = False
        '    '
        '    'Txt_Nonstop_48
        '    '
        Me.Txt_Nonstop_48.Location = New System.Drawing.Point(100, 18)
        Me.Txt_Nonstop_48.Name = "Txt_Nonstop_48"
        Me.Txt_Nonstop_48.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Nonstop_48.TabIndex = 2
        '    '
        '    'Lbl_Nonstop_48
        '    '
        Me.Lbl_Nonstop_48.AutoSize = True
        Me.Lbl_Nonstop_48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_48.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Nonstop_48.Name = "Lbl_Nonstop_48"
        Me.Lbl_Nonstop_48.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_48.TabIndex = 1
        Me.Lbl_Nonstop_48.Text = "事業場№"
        '    '
        '    'Btn_Nonstop_50_Zip
        '    '
        Me.Btn_Nonstop_50_Zip.Enabled = False
        Me.Btn_Nonstop_50_Zip.Location = New System.Drawing.Point(259, 14)
        Me.Btn_Nonstop_50_Zip.Name = "Btn_Nonstop_50_Zip"
        Me.Btn_Nonstop_50_Zip.Size = New System.Drawing.Size(69, 19)
        Me.Btn_Nonstop_50_Zip.TabIndex = 14
        Me.Btn_Nonstop_50_Zip.Text = "郵便番号"
        Me.Btn_Nonstop_50_Zip.UseVisualStyleBackColor = True
        Me.Btn_Nonstop_50_Zip.Visible = False
        '    '
        '    'Btn_Nonstop_48_Write
        '    '
        Me.Btn_Nonstop_48_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_48_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_48_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_48_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_48_Write.Location = New System.Drawing.Point(186, 18)
        Me.Btn_Nonstop_48_Write.Name = "Btn_Nonstop_48_Write"
        Me.Btn_Nonstop_48_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_48_Write.TabIndex = 4
        Me.Btn_Nonstop_48_Write.TabStop = False
        Me.Btn_Nonstop_48_Write.UseVisualStyleBackColor = False
        '    '
        '    'Btn_Nonstop_48
        '    '
        Me.Btn_Nonstop_48.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_48.Location = New System.Drawing.Point(169, 18)
        Me.Btn_Nonstop_48.Name = "Btn_Nonstop_48"
        Me.Btn_Nonstop_48.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_48.TabIndex = 3
        Me.Btn_Nonstop_48.TabStop = False
        Me.Btn_Nonstop_48.UseVisualStyleBackColor = True
        '    '
        '    'Txt_Nonstop_53
        '    '
        Me.Txt_Nonstop_53.Location = New System.Drawing.Point(100, 94)
        Me.Txt_Nonstop_53.Name = "Txt_Nonstop_53"
        Me.Txt_Nonstop_53.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_53.TabIndex = 13
        '    '
        '    'Txt_Nonstop_52
        '    '
        Me.Txt_Nonstop_52.Location = New System.Drawing.Point(100, 75)
        Me.Txt_Nonstop_52.Name = "Txt_Nonstop_52"
        Me.Txt_Nonstop_52.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_52.TabIndex = 12
        Me.Txt_Nonstop_52.Text = "東京都見本区架空町1-2-3"
        '    '
        '    'Lbl_Nonstop_52
        '    '
        Me.Lbl_Nonstop_52.AutoSize = True
        Me.Lbl_Nonstop_52.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_52.Location = New System.Drawing.Point(8, 78)
        Me.Lbl_Nonstop_52.Name = "Lbl_Nonstop_52"
        Me.Lbl_Nonstop_52.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop_52.TabIndex = 11
        Me.Lbl_Nonstop_52.Text = "所在地"
        '    '
        '    'Txt_Nonstop_51
        '    '
        Me.Txt_Nonstop_51.Location = New System.Drawing.Point(245, 56)
        Me.Txt_Nonstop_51.Name = "Txt_Nonstop_51"
        Me.Txt_Nonstop_51.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Nonstop_51.TabIndex = 10
        Me.Txt_Nonstop_51.Text = "000-000-0000 0000"
        '    '
        '    'Lbl_Nonstop_51
        '    '
        Me.Lbl_Nonstop_51.AutoSize = True
        Me.Lbl_Nonstop_51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_51.Location = New System.Drawing.Point(186, 60)
        Me.Lbl_Nonstop_51.Name = "Lbl_Nonstop_51"
        Me.Lbl_Nonstop_51.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_51.TabIndex = 9
        Me.Lbl_Nonstop_51.Text = "電話番号"
        '    '
        '    'Txt_Nonstop_50
        '    '
        Me.Txt_Nonstop_50.Location = New System.Drawing.Point(100, 56)
        Me.Txt_Nonstop_50.Name = "Txt_Nonstop_50"
        Me.Txt_Nonstop_50.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop_50.TabIndex = 8
        Me.Txt_Nonstop_50.Text = "999-9999"
        '    '
        '    'Txt_Nonstop_49
        '    '
        Me.Txt_Nonstop_49.Location = New System.Drawing.Point(100, 37)
        Me.Txt_Nonstop_49.Name = "Txt_Nonstop_49"
        Me.Txt_Nonstop_49.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_49.TabIndex = 6
        '    '
        '    'Lbl_Nonstop_49
        '    '
        Me.Lbl_Nonstop_49.AutoSize = True
        Me.Lbl_Nonstop_49.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_49.Location = New System.Drawing.Point(8, 40)
        Me.Lbl_Nonstop_49.Name = "Lbl_Nonstop_49"
        Me.Lbl_Nonstop_49.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_49.TabIndex = 5
        Me.Lbl_Nonstop_49.Text = "名称"
        '    '
        '    'GB_A_Nonstop_8
        '    '
        Me.GB_A_Nonstop_8.Border3D = False
        Me.GB_A_Nonstop_8.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_8.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_8.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_8.BorderWidth = 1
        Me.GB_A_Nonstop_8.Controls.Add(Me.Lbl_Nonstop_44_Zip)
        Me.GB_A_Nonstop_8.Controls.Add(Me.Chk_Nonstop_42)
        Me.GB_A_Nonstop_8.Controls.Add(Me.Txt_Nonstop_42)
        Me.GB_A_Nonstop_8.Controls.Add(Me.Lbl_Nonstop_42)
        Me.GB_A_Nonstop_8.Controls.Add(Me.Btn_Nonstop_44_Zip)
        Me.GB_A_Nonstop_8.Controls.Add(Me.Btn_Nonstop_42_Write)
        Me.GB_A_Nonstop_8.Controls.Add(Me.Btn_Nonstop_42)
        Me.GB_A_Nonstop_8.Controls.Add(Me.Txt_Nonstop_47)
        Me.GB_A_Nonstop_8.Controls.Add(Me.Txt_Nonstop_46)
        Me.GB_A_Nonstop_8.Controls.Add(Me.Lbl_Nonstop_46)
        Me.GB_A_Nonstop_8.Controls.Add(Me.Txt_Nonstop_45)
        Me.GB_A_Nonstop_8.Controls.Add(Me.Lbl_Nonstop_45)
        Me.GB_A_Nonstop_8.Controls.Add(Me.Txt_Nonstop_44)
        Me.GB_A_Nonstop_8.Controls.Add(Me.Txt_Nonstop_43)
        Me.GB_A_Nonstop_8.Controls.Add(Me.Lbl_Nonstop_43)
        Me.GB_A_Nonstop_8.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_8.Location = New System.Drawing.Point(17, 6)
        Me.GB_A_Nonstop_8.Name = "GB_A_Nonstop_8"
        Me.GB_A_Nonstop_8.Size = New System.Drawing.Size(430, 118)
        Me.GB_A_Nonstop_8.TabIndex = 0
        Me.GB_A_Nonstop_8.TabStop = False
        Me.GB_A_Nonstop_8.Text = "運搬受託者"
        Me.GB_A_Nonstop_8.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.LABEL_LIKE
        '    '
        '    'Lbl_Nonstop_44_Zip
        '    '
        Me.Lbl_Nonstop_44_Zip.AutoSize = True
        Me.Lbl_Nonstop_44_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_44_Zip.Location = New System.Drawing.Point(8, 60)
        Me.Lbl_Nonstop_44_Zip.Name = "Lbl_Nonstop_44_Zip"
        Me.Lbl_Nonstop_44_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_44_Zip.TabIndex = 7
        Me.Lbl_Nonstop_44_Zip.Text = "郵便番号"
        '    '
        '    'Chk_Nonstop_42
        '    '
        Me.Chk_Nonstop_42.AutoSize = True
        Me.Chk_Nonstop_42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Nonstop_42.Location = New System.Drawing.Point(100, 0)
        Me.Chk_Nonstop_42.Name = "Chk_Nonstop_42"
        Me.Chk_Nonstop_42.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Nonstop_42.TabIndex = 0
        Me.Chk_Nonstop_42.Text = "斜線"
        Me.Chk_Nonstop_42.UseVisualStyleBackColor = False
        '    '
        '    'Txt_Nonstop_42
        '    '
        Me.Txt_Nonstop_42.Location = New System.Drawing.Point(100, 18)
        Me.Txt_Nonstop_42.Name = "Txt_Nonstop_42"
        Me.Txt_Nonstop_42.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Nonstop_42.TabIndex = 2
        '    '
        '    'Lbl_Nonstop_42
        '    '
        Me.Lbl_Nonstop_42.AutoSize = True
        Me.Lbl_Nonstop_42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_42.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Nonstop_42.Name = "Lbl_Nonstop_42"
        Me.Lbl_Nonstop_42.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_42.TabIndex = 1
        Me.Lbl_Nonstop_42.Text = "受託者№"
        '    '
        '    'Btn_Nonstop_44_Zip
        '    '
        Me.Btn_Nonstop_44_Zip.Enabled = False
        Me.Btn_Nonstop_44_Zip.Location = New System.Drawing.Point(244, 12)
        Me.Btn_Nonstop_44_Zip.Name = "Btn_Nonstop_44_Zip"
        Me.Btn_Nonstop_44_Zip.Size = New System.Drawing.Size(69, 19)
        Me.Btn_Nonstop_44_Zip.TabIndex = 14
        Me.Btn_Nonstop_44_Zip.Text = "郵便番号"
        Me.Btn_Nonstop_44_Zip.UseVisualStyleBackColor = True
        Me.Btn_Nonstop_44_Zip.Visible = False
        '    '
        '    'Btn_Nonstop_42_Write
        '    '
        Me.Btn_Nonstop_42_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_42_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_42_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_42_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_42_Write.Location = New System.Drawing.Point(186, 18)
        Me.Btn_Nonstop_42_Write.Name = "Btn_Nonstop_42_Write"
        Me.Btn_Nonstop_42_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_42_Write.TabIndex = 4
        Me.Btn_Nonstop_42_Write.TabStop = False
        Me.Btn_Nonstop_42_Write.UseVisualStyleBackColor = False
        '    '
        '    'Btn_Nonstop_42
        '    '
        Me.Btn_Nonstop_42.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_42.Location = New System.Drawing.Point(169, 18)
        Me.Btn_Nonstop_42.Name = "Btn_Nonstop_42"
        Me.Btn_Nonstop_42.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_42.TabIndex = 3
        Me.Btn_Nonstop_42.TabStop = False
        Me.Btn_Nonstop_42.UseVisualStyleBackColor = True
        '    '
        '    'Txt_Nonstop_47
        '    '
        Me.Txt_Nonstop_47.Location = New System.Drawing.Point(100, 94)
        Me.Txt_Nonstop_47.Name = "Txt_Nonstop_47"
        Me.Txt_Nonstop_47.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_47.TabIndex = 13
        '    '
        '    'Txt_Nonstop_46
        '    '
        Me.Txt_Nonstop_46.Location = New System.Drawing.Point(100, 75)
        Me.Txt_Nonstop_46.Name = "Txt_Nonstop_46"
        Me.Txt_Nonstop_46.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_46.TabIndex = 12
        Me.Txt_Nonstop_46.Text = "東京都見本区架空町1-2-3"
        '    '
        '    'Lbl_Nonstop_46
        '    '
        Me.Lbl_Nonstop_46.AutoSize = True
        Me.Lbl_Nonstop_46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_46.Location = New System.Drawing.Point(8, 78)
        Me.Lbl_Nonstop_46.Name = "Lbl_Nonstop_46"
        Me.Lbl_Nonstop_46.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_46.TabIndex = 11
        Me.Lbl_Nonstop_46.Text = "住所"
        '    '
        '    'Txt_Nonstop_45
        '    '
        Me.Txt_Nonstop_45.Location = New System.Drawing.Point(245, 56)
        Me.Txt_Nonstop_45.Name = "Txt_Nonstop_45"
        Me.Txt_Nonstop_45.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Nonstop_45.TabIndex = 10
        Me.Txt_Nonstop_45.Text = "000-000-0000 0000"
        '    '
        '    'Lbl_Nonstop_45
        '    '
        Me.Lbl_Nonstop_45.AutoSize = True
        Me.Lbl_Nonstop_45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_45.Location = New System.Drawing.Point(186, 60)
        Me.Lbl_Nonstop_45.Name = "Lbl_Nonstop_45"
        Me.Lbl_Nonstop_45.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_45.TabIndex = 9
        Me.Lbl_Nonstop_45.Text = "電話番号"
        '    '
        '    'Txt_Nonstop_44
        '    '
        Me.Txt_Nonstop_44.Location = New System.Drawing.Point(100, 56)
        Me.Txt_Nonstop_44.Name = "Txt_Nonstop_44"
        Me.Txt_Nonstop_44.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Nonstop_44.TabIndex = 8
        Me.Txt_Nonstop_44.Text = "999-9999"
        '    '
        '    'Txt_Nonstop_43
        '    '
        Me.Txt_Nonstop_43.Location = New System.Drawing.Point(100, 37)
        Me.Txt_Nonstop_43.Name = "Txt_Nonstop_43"
        Me.Txt_Nonstop_43.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Nonstop_43.TabIndex = 6
        '    '
        '    'Lbl_Nonstop_43
        '    '
        Me.Lbl_Nonstop_43.AutoSize = True
        Me.Lbl_Nonstop_43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_43.Location = New System.Drawing.Point(8, 40)
        Me.Lbl_Nonstop_43.Name = "Lbl_Nonstop_43"
        Me.Lbl_Nonstop_43.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Nonstop_43.TabIndex = 5
        Me.Lbl_Nonstop_43.Text = "氏名又は名称"
        '    '
        '    'GB_A_Nonstop_14
        '    '
        Me.GB_A_Nonstop_14.Border3D = False
        Me.GB_A_Nonstop_14.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_14.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_14.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_14.BorderWidth = 1
        Me.GB_A_Nonstop_14.Controls.Add(Me.Txt_Nonstop_74)
        Me.GB_A_Nonstop_14.Controls.Add(Me.Lbl_Nonstop_74)
        Me.GB_A_Nonstop_14.Controls.Add(Me.Btn_Nonstop_74_Write)
        Me.GB_A_Nonstop_14.Controls.Add(Me.Btn_Nonstop_74)
        Me.GB_A_Nonstop_14.Controls.Add(Me.Label66)
        Me.GB_A_Nonstop_14.Controls.Add(Me.Lbl_Nonstop_77)
        Me.GB_A_Nonstop_14.Controls.Add(Me.Lbl_Nonstop_76)
        Me.GB_A_Nonstop_14.Controls.Add(Me.Lbl_Nonstop_75)
        Me.GB_A_Nonstop_14.Controls.Add(Me.Txt_Nonstop_77)
        Me.GB_A_Nonstop_14.Controls.Add(Me.Txt_Nonstop_76)
        Me.GB_A_Nonstop_14.Controls.Add(Me.Txt_Nonstop_75)
        Me.GB_A_Nonstop_14.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_14.Location = New System.Drawing.Point(17, 389)
        Me.GB_A_Nonstop_14.Name = "GB_A_Nonstop_14"
        Me.GB_A_Nonstop_14.Size = New System.Drawing.Size(877, 98)
        Me.GB_A_Nonstop_14.TabIndex = 6
        Me.GB_A_Nonstop_14.TabStop = False
        Me.GB_A_Nonstop_14.Text = "最終処分を行った場所"
        Me.GB_A_Nonstop_14.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.LABEL_LIKE
        '    '
        '    'Txt_Nonstop_74
        '    '
        Me.Txt_Nonstop_74.Location = New System.Drawing.Point(158, 18)
        Me.Txt_Nonstop_74.Name = "Txt_Nonstop_74"
        Me.Txt_Nonstop_74.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Nonstop_74.TabIndex = 1
        '    '
        '    'Lbl_Nonstop_74
        '    '
        Me.Lbl_Nonstop_74.AutoSize = True
        Me.Lbl_Nonstop_74.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_74.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Nonstop_74.Name = "Lbl_Nonstop_74"
        Me.Lbl_Nonstop_74.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop_74.TabIndex = 0
        Me.Lbl_Nonstop_74.Text = "場所№"
        '    '
        '    'Btn_Nonstop_74_Write
        '    '
        Me.Btn_Nonstop_74_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_74_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_74_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_74_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_74_Write.Location = New System.Drawing.Point(244, 18)
        Me.Btn_Nonstop_74_Write.Name = "Btn_Nonstop_74_Write"
        Me.Btn_Nonstop_74_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_74_Write.TabIndex = 3
        Me.Btn_Nonstop_74_Write.TabStop = False
        Me.Btn_Nonstop_74_Write.UseVisualStyleBackColor = False
        '    '
        '    'Btn_Nonstop_74
        '    '
        Me.Btn_Nonstop_74.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_74.Location = New System.Drawing.Point(227, 18)
        Me.Btn_Nonstop_74.Name = "Btn_Nonstop_74"
        Me.Btn_Nonstop_74.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_74.TabIndex = 2
        Me.Btn_Nonstop_74.TabStop = False
        Me.Btn_Nonstop_74.UseVisualStyleBackColor = True
        '    '
        '    'Label66
        '    '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(344, 21)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(295, 12)
        Me.Label66.TabIndex = 4
        Me.Label66.Text = "(委託契約書記載の場所にあっては委託契約書記載の番号)"
        '    '
        '    'Lbl_Nonstop_77
        '    '
        Me.Lbl_Nonstop_77.AutoSize = True
        Me.Lbl_Nonstop_77.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_77.Location = New System.Drawing.Point(8, 78)
        Me.Lbl_Nonstop_77.Name = "Lbl_Nonstop_77"
        Me.Lbl_Nonstop_77.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_77.TabIndex = 9
        Me.Lbl_Nonstop_77.Text = "電話番号"
        '    '
        '    'Lbl_Nonstop_76
        '    '
        Me.Lbl_Nonstop_76.AutoSize = True
        Me.Lbl_Nonstop_76.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_76.Location = New System.Drawing.Point(8, 59)
        Me.Lbl_Nonstop_76.Name = "Lbl_Nonstop_76"
        Me.Lbl_Nonstop_76.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Nonstop_76.TabIndex = 7
        Me.Lbl_Nonstop_76.Text = "所在地"
        '    '
        '    'Lbl_Nonstop_75
        '    '
        Me.Lbl_Nonstop_75.AutoSize = True
        Me.Lbl_Nonstop_75.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_75.Location = New System.Drawing.Point(8, 40)
        Me.Lbl_Nonstop_75.Name = "Lbl_Nonstop_75"
        Me.Lbl_Nonstop_75.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_75.TabIndex = 5
        Me.Lbl_Nonstop_75.Text = "名称"
        '    '
        '    'Txt_Nonstop_77
        '    '
        Me.Txt_Nonstop_77.Location = New System.Drawing.Point(158, 75)
        Me.Txt_Nonstop_77.Name = "Txt_Nonstop_77"
        Me.Txt_Nonstop_77.Size = New System.Drawing.Size(481, 19)
        Me.Txt_Nonstop_77.TabIndex = 10
        '    '
        '    'Txt_Nonstop_76
        '    '
        Me.Txt_Nonstop_76.Location = New System.Drawing.Point(158, 56)
        Me.Txt_Nonstop_76.Name = "Txt_Nonstop_76"
        Me.Txt_Nonstop_76.Size = New System.Drawing.Size(481, 19)
        Me.Txt_Nonstop_76.TabIndex = 8
        '    '
        '    'Txt_Nonstop_75
        '    '
        Me.Txt_Nonstop_75.Location = New System.Drawing.Point(158, 37)
        Me.Txt_Nonstop_75.Name = "Txt_Nonstop_75"
        Me.Txt_Nonstop_75.Size = New System.Drawing.Size(481, 19)
        Me.Txt_Nonstop_75.TabIndex = 6
        '    '
        '    'GB_A_Nonstop_12
        '    '
        Me.GB_A_Nonstop_12.Border3D = False
        Me.GB_A_Nonstop_12.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_12.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_12.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_12.BorderWidth = 1
        Me.GB_A_Nonstop_12.Controls.Add(Me.Btn_Nonstop_67_Write)
        Me.GB_A_Nonstop_12.Controls.Add(Me.Btn_Nonstop_67)
        Me.GB_A_Nonstop_12.Controls.Add(Me.Chk_Nonstop_66)
        Me.GB_A_Nonstop_12.Controls.Add(Me.Btn_Nonstop_66_Write)
        Me.GB_A_Nonstop_12.Controls.Add(Me.Btn_Nonstop_66)
        Me.GB_A_Nonstop_12.Controls.Add(Me.Txt_Nonstop_69)
        Me.GB_A_Nonstop_12.Controls.Add(Me.Btn_Nonstop_68)
        Me.GB_A_Nonstop_12.Controls.Add(Me.Txt_Nonstop_68)
        Me.GB_A_Nonstop_12.Controls.Add(Me.Lbl_Nonstop_69)
        Me.GB_A_Nonstop_12.Controls.Add(Me.Lbl_Nonstop_68)
        Me.GB_A_Nonstop_12.Controls.Add(Me.Txt_Nonstop_67)
        Me.GB_A_Nonstop_12.Controls.Add(Me.Txt_Nonstop_66)
        Me.GB_A_Nonstop_12.Controls.Add(Me.Lbl_Nonstop_67)
        Me.GB_A_Nonstop_12.Controls.Add(Me.Lbl_Nonstop_66)
        Me.GB_A_Nonstop_12.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_12.Location = New System.Drawing.Point(18, 255)
        Me.GB_A_Nonstop_12.Name = "GB_A_Nonstop_12"
        Me.GB_A_Nonstop_12.Size = New System.Drawing.Size(877, 59)
        Me.GB_A_Nonstop_12.TabIndex = 4
        Me.GB_A_Nonstop_12.TabStop = False
        Me.GB_A_Nonstop_12.Text = "運搬の受託"
        Me.GB_A_Nonstop_12.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.LABEL_LIKE
        '    '
        '    'Btn_Nonstop_67_Write
        '    '
        Me.Btn_Nonstop_67_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_67_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_67_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_67_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_67_Write.Location = New System.Drawing.Point(598, 37)
        Me.Btn_Nonstop_67_Write.Name = "Btn_Nonstop_67_Write"
        Me.Btn_Nonstop_67_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_67_Write.TabIndex = 8
        Me.Btn_Nonstop_67_Write.TabStop = False
        Me.Btn_Nonstop_67_Write.UseVisualStyleBackColor = False
        '    '
        '    'Btn_Nonstop_67
        '    '
        Me.Btn_Nonstop_67.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_67.Location = New System.Drawing.Point(581, 37)
        Me.Btn_Nonstop_67.Name = "Btn_Nonstop_67"
        Me.Btn_Nonstop_67.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_67.TabIndex = 7
        Me.Btn_Nonstop_67.TabStop = False
        Me.Btn_Nonstop_67.UseVisualStyleBackColor = True
        '    '
        '    'Chk_Nonstop_66
        '    '
        Me.Chk_Nonstop_66.AutoSize = True
        Me.Chk_Nonstop_66.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Nonstop_66.Location = New System.Drawing.Point(83, 0)
        Me.Chk_Nonstop_66.Name = "Chk_Nonstop_66"
        Me.Chk_Nonstop_66.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Nonstop_66.TabIndex = 0
        Me.Chk_Nonstop_66.Text = "斜線"
        Me.Chk_Nonstop_66.UseVisualStyleBackColor = False
        '    '
        '    'Btn_Nonstop_66_Write
        '    '
        Me.Btn_Nonstop_66_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_66_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_66_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_66_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_66_Write.Location = New System.Drawing.Point(598, 18)
        Me.Btn_Nonstop_66_Write.Name = "Btn_Nonstop_66_Write"
        Me.Btn_Nonstop_66_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_66_Write.TabIndex = 4
        Me.Btn_Nonstop_66_Write.TabStop = False
        Me.Btn_Nonstop_66_Write.UseVisualStyleBackColor = False
        '    '
        '    'Btn_Nonstop_66
        '    '
        Me.Btn_Nonstop_66.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_66.Location = New System.Drawing.Point(581, 18)
        Me.Btn_Nonstop_66.Name = "Btn_Nonstop_66"
        Me.Btn_Nonstop_66.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_66.TabIndex = 3
        Me.Btn_Nonstop_66.TabStop = False
        Me.Btn_Nonstop_66.UseVisualStyleBackColor = True
        '    '
        '    'Txt_Nonstop_69
        '    '
        Me.Txt_Nonstop_69.Location = New System.Drawing.Point(764, 37)
        Me.Txt_Nonstop_69.Name = "Txt_Nonstop_69"
        Me.Txt_Nonstop_69.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop_69.TabIndex = 13
        '    '
        '    'Btn_Nonstop_68
        '    '
        Me.Btn_Nonstop_68.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_68.Location = New System.Drawing.Point(840, 18)
        Me.Btn_Nonstop_68.Name = "Btn_Nonstop_68"
        Me.Btn_Nonstop_68.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_68.TabIndex = 11
        Me.Btn_Nonstop_68.TabStop = False
        Me.Btn_Nonstop_68.UseVisualStyleBackColor = True
        '    '
        '    'Txt_Nonstop_68
        '    '
        Me.Txt_Nonstop_68.Location = New System.Drawing.Point(764, 18)
        Me.Txt_Nonstop_68.Name = "Txt_Nonstop_68"
        Me.Txt_Nonstop_68.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop_68.TabIndex = 10
        Me.Txt_Nonstop_68.Text = "9999/99/99"
        '    '
        '    'Lbl_Nonstop_69
        '    '
        Me.Lbl_Nonstop_69.AutoSize = True
        Me.Lbl_Nonstop_69.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_69.Location = New System.Drawing.Point(633, 40)
        Me.Lbl_Nonstop_69.Name = "Lbl_Nonstop_69"
        Me.Lbl_Nonstop_69.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_Nonstop_69.TabIndex = 12
        Me.Lbl_Nonstop_69.Text = "有価物拾集量"
        '    '
        '    'Lbl_Nonstop_68
        '    '
        Me.Lbl_Nonstop_68.AutoSize = True
        Me.Lbl_Nonstop_68.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_68.Location = New System.Drawing.Point(633, 21)
        Me.Lbl_Nonstop_68.Name = "Lbl_Nonstop_68"
        Me.Lbl_Nonstop_68.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_Nonstop_68.TabIndex = 9
        Me.Lbl_Nonstop_68.Text = "運搬終了年月日"
        '    '
        '    'Txt_Nonstop_67
        '    '
        Me.Txt_Nonstop_67.Location = New System.Drawing.Point(158, 37)
        Me.Txt_Nonstop_67.Name = "Txt_Nonstop_67"
        Me.Txt_Nonstop_67.Size = New System.Drawing.Size(423, 19)
        Me.Txt_Nonstop_67.TabIndex = 6
        '    '
        '    'Txt_Nonstop_66
        '    '
        Me.Txt_Nonstop_66.Location = New System.Drawing.Point(158, 18)
        Me.Txt_Nonstop_66.Name = "Txt_Nonstop_66"
        Me.Txt_Nonstop_66.Size = New System.Drawing.Size(423, 19)
        Me.Txt_Nonstop_66.TabIndex = 2
        '    '
        '    'Lbl_Nonstop_67
        '    '
        Me.Lbl_Nonstop_67.AutoSize = True
        Me.Lbl_Nonstop_67.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_67.Location = New System.Drawing.Point(8, 40)
        Me.Lbl_Nonstop_67.Name = "Lbl_Nonstop_67"
        Me.Lbl_Nonstop_67.Size = New System.Drawing.Size(107, 12)
        Me.Lbl_Nonstop_67.TabIndex = 5
        Me.Lbl_Nonstop_67.Text = "(運搬担当者の氏名)"
        '    '
        '    'Lbl_Nonstop_66
        '    '
        Me.Lbl_Nonstop_66.AutoSize = True
        Me.Lbl_Nonstop_66.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_66.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Nonstop_66.Name = "Lbl_Nonstop_66"
        Me.Lbl_Nonstop_66.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Nonstop_66.TabIndex = 1
        Me.Lbl_Nonstop_66.Text = "(受託者の氏名又は名称)"
        '    '
        '    'TabPage5
        '    '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.GB_A_Nonstop_15)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(913, 494)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "照合確認"
        '    '
        '    'GB_A_Nonstop_15
        '    '
        Me.GB_A_Nonstop_15.Border3D = False
        Me.GB_A_Nonstop_15.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Nonstop_15.BorderColor = System.Drawing.Color.White
        Me.GB_A_Nonstop_15.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Nonstop_15.BorderWidth = 1
        Me.GB_A_Nonstop_15.Controls.Add(Me.P_Manifest_IndustrialWaste_A_Nonstop)
        Me.GB_A_Nonstop_15.Controls.Add(Me.Btn_Nonstop_80)
        Me.GB_A_Nonstop_15.Controls.Add(Me.Txt_Nonstop_80)
        Me.GB_A_Nonstop_15.Controls.Add(Me.Lbl_Nonstop_80)
        Me.GB_A_Nonstop_15.Controls.Add(Me.Btn_Nonstop_79)
        Me.GB_A_Nonstop_15.Controls.Add(Me.Txt_Nonstop_79)
        Me.GB_A_Nonstop_15.Controls.Add(Me.Lbl_Nonstop_79)
        Me.GB_A_Nonstop_15.Controls.Add(Me.Btn_Nonstop_78)
        Me.GB_A_Nonstop_15.Controls.Add(Me.Txt_Nonstop_78)
        Me.GB_A_Nonstop_15.Controls.Add(Me.Lbl_Nonstop_78)
        Me.GB_A_Nonstop_15.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Nonstop_15.Location = New System.Drawing.Point(17, 9)
        Me.GB_A_Nonstop_15.Name = "GB_A_Nonstop_15"
        Me.GB_A_Nonstop_15.Size = New System.Drawing.Size(877, 100)
        Me.GB_A_Nonstop_15.TabIndex = 0
        Me.GB_A_Nonstop_15.TabStop = False
        Me.GB_A_Nonstop_15.Text = "照合確認"
        Me.GB_A_Nonstop_15.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.LABEL_LIKE
        '    '
        '    'P_Manifest_IndustrialWaste_A_Nonstop
        '    '
        Me.P_Manifest_IndustrialWaste_A_Nonstop.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.P_Manifest_IndustrialWaste_A_Nonstop.Location = New System.Drawing.Point(171, 73)
        Me.P_Manifest_IndustrialWaste_A_Nonstop.Name = "P_Manifest_IndustrialWaste_A_Nonstop"
        Me.P_Manifest_IndustrialWaste_A_Nonstop.Size = New System.Drawing.Size(18, 15)
        Me.P_Manifest_IndustrialWaste_A_Nonstop.TabIndex = 9
        '    '
        '    'Btn_Nonstop_80
        '    '
        Me.Btn_Nonstop_80.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_80.Location = New System.Drawing.Point(131, 68)
        Me.Btn_Nonstop_80.Name = "Btn_Nonstop_80"
        Me.Btn_Nonstop_80.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_80.TabIndex = 8
        Me.Btn_Nonstop_80.TabStop = False
        Me.Btn_Nonstop_80.UseVisualStyleBackColor = True
        '    '
        '    'Txt_Nonstop_80
        '    '
        Me.Txt_Nonstop_80.Location = New System.Drawing.Point(55, 68)
        Me.Txt_Nonstop_80.Name = "Txt_Nonstop_80"
        Me.Txt_Nonstop_80.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop_80.TabIndex = 7
        Me.Txt_Nonstop_80.Text = "9999/99/99"
        '    '
        '    'Lbl_Nonstop_80
        '    '
        Me.Lbl_Nonstop_80.AutoSize = True
        Me.Lbl_Nonstop_80.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_80.Location = New System.Drawing.Point(13, 71)
        Me.Lbl_Nonstop_80.Name = "Lbl_Nonstop_80"
        Me.Lbl_Nonstop_80.Size = New System.Drawing.Size(28, 12)
        Me.Lbl_Nonstop_80.TabIndex = 6
        Me.Lbl_Nonstop_80.Text = "E 票"
        '    '
        '    'Btn_Nonstop_79
        '    '
        Me.Btn_Nonstop_79.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_79.Location = New System.Drawing.Point(131, 44)
        Me.Btn_Nonstop_79.Name = "Btn_Nonstop_79"
        Me.Btn_Nonstop_79.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_79.TabIndex = 5
        Me.Btn_Nonstop_79.TabStop = False
        Me.Btn_Nonstop_79.UseVisualStyleBackColor = True
        '    '
        '    'Txt_Nonstop_79
        '    '
        Me.Txt_Nonstop_79.Location = New System.Drawing.Point(55, 44)
        Me.Txt_Nonstop_79.Name = "Txt_Nonstop_79"
        Me.Txt_Nonstop_79.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop_79.TabIndex = 4
        Me.Txt_Nonstop_79.Text = "9999/99/99"
        '    '
        '    'Lbl_Nonstop_79
        '    '
        Me.Lbl_Nonstop_79.AutoSize = True
        Me.Lbl_Nonstop_79.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_79.Location = New System.Drawing.Point(13, 47)
        Me.Lbl_Nonstop_79.Name = "Lbl_Nonstop_79"
        Me.Lbl_Nonstop_79.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Nonstop_79.TabIndex = 3
        Me.Lbl_Nonstop_79.Text = "D 票"
        '    '
        '    'Btn_Nonstop_78
        '    '
        Me.Btn_Nonstop_78.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_78.Location = New System.Drawing.Point(131, 20)
        Me.Btn_Nonstop_78.Name = "Btn_Nonstop_78"
        Me.Btn_Nonstop_78.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_78.TabIndex = 2
        Me.Btn_Nonstop_78.TabStop = False
        Me.Btn_Nonstop_78.UseVisualStyleBackColor = True
        '    '
        '    'Txt_Nonstop_78
        '    '
        Me.Txt_Nonstop_78.Location = New System.Drawing.Point(55, 20)
        Me.Txt_Nonstop_78.Name = "Txt_Nonstop_78"
        Me.Txt_Nonstop_78.Size = New System.Drawing.Size(76, 19)
        Me.Txt_Nonstop_78.TabIndex = 1
        Me.Txt_Nonstop_78.Text = "9999/99/99"
        '    '
        '    'Lbl_Nonstop_78
        '    '
        Me.Lbl_Nonstop_78.AutoSize = True
        Me.Lbl_Nonstop_78.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_78.Location = New System.Drawing.Point(13, 23)
        Me.Lbl_Nonstop_78.Name = "Lbl_Nonstop_78"
        Me.Lbl_Nonstop_78.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Nonstop_78.TabIndex = 0
        Me.Lbl_Nonstop_78.Text = "B2票"
        '    '
        '    'GB_Grant
        '    '
        Me.GB_Grant.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Grant.Border3D = False
        Me.GB_Grant.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Grant.BorderColor = System.Drawing.Color.White
        Me.GB_Grant.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Grant.BorderWidth = 1
        Me.GB_Grant.Controls.Add(Me.Txt_Nonstop_81)
        Me.GB_Grant.Controls.Add(Me.Cmb_DKind)
        Me.GB_Grant.Controls.Add(Me.Lbl_Nonstop_81)
        Me.GB_Grant.Controls.Add(Me.Lbl_Nonstop_4)
        Me.GB_Grant.Controls.Add(Me.Txt_Nonstop_4)
        Me.GB_Grant.Controls.Add(Me.Btn_Nonstop_4_Write)
        Me.GB_Grant.Controls.Add(Me.Btn_Nonstop_4)
        Me.GB_Grant.Controls.Add(Me.Txt_Nonstop_2)
        Me.GB_Grant.Controls.Add(Me.Lbl_Nonstop_2)
        Me.GB_Grant.Controls.Add(Me.Txt_Nonstop_5)
        Me.GB_Grant.Controls.Add(Me.Lbl_Nonstop_5)
        Me.GB_Grant.Controls.Add(Me.Txt_Nonstop_3)
        Me.GB_Grant.Controls.Add(Me.Lbl_Nonstop_3)
        Me.GB_Grant.Controls.Add(Me.Btn_Nonstop_1)
        Me.GB_Grant.Controls.Add(Me.Lbl_Nonstop_1)
        Me.GB_Grant.Controls.Add(Me.Txt_Nonstop_1)
        Me.GB_Grant.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_Grant.Location = New System.Drawing.Point(0, 0)
        Me.GB_Grant.Name = "GB_Grant"
        Me.GB_Grant.Size = New System.Drawing.Size(921, 43)
        Me.GB_Grant.TabIndex = 0
        Me.GB_Grant.TabStop = False
        Me.GB_Grant.Text = "交付"
        Me.GB_Grant.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.LABEL_LIKE
        '    '
        '    'Txt_Nonstop_81
        '    '
        Me.Txt_Nonstop_81.Location = New System.Drawing.Point(837, 17)
        Me.Txt_Nonstop_81.Name = "Txt_Nonstop_81"
        Me.Txt_Nonstop_81.Size = New System.Drawing.Size(16, 19)
        Me.Txt_Nonstop_81.TabIndex = 14
        Me.Txt_Nonstop_81.Text = "1"
        '    '
        '    'Cmb_DKind
        '    '
        Me.Cmb_DKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_DKind.FormattingEnabled = True
        Me.Cmb_DKind.Location = New System.Drawing.Point(859, 16)
        Me.Cmb_DKind.Name = "Cmb_DKind"
        Me.Cmb_DKind.Size = New System.Drawing.Size(60, 20)
        Me.Cmb_DKind.TabIndex = 15
        '    '
        '    'Lbl_Nonstop_81
        '    '
        Me.Lbl_Nonstop_81.AutoSize = True
        Me.Lbl_Nonstop_81.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_81.Location = New System.Drawing.Point(778, 20)
        Me.Lbl_Nonstop_81.Name = "Lbl_Nonstop_81"
        Me.Lbl_Nonstop_81.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_81.TabIndex = 13
        Me.Lbl_Nonstop_81.Text = "伝票様式"
        '    '
        '    'Lbl_Nonstop_4
        '    '
        Me.Lbl_Nonstop_4.AutoSize = True
        Me.Lbl_Nonstop_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_4.Location = New System.Drawing.Point(409, 20)
        Me.Lbl_Nonstop_4.Name = "Lbl_Nonstop_4"
        Me.Lbl_Nonstop_4.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_4.TabIndex = 7
        Me.Lbl_Nonstop_4.Text = "担当者№"
        '    '
        '    'Txt_Nonstop_4
        '    '
        Me.Txt_Nonstop_4.Location = New System.Drawing.Point(472, 17)
        Me.Txt_Nonstop_4.Name = "Txt_Nonstop_4"
        Me.Txt_Nonstop_4.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Nonstop_4.TabIndex = 8
        '    '
        '    'Btn_Nonstop_4_Write
        '    '
        Me.Btn_Nonstop_4_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Nonstop_4_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Nonstop_4_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_4_Write.ImageKey = "(なし)"
        Me.Btn_Nonstop_4_Write.Location = New System.Drawing.Point(558, 17)
        Me.Btn_Nonstop_4_Write.Name = "Btn_Nonstop_4_Write"
        Me.Btn_Nonstop_4_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_4_Write.TabIndex = 10
        Me.Btn_Nonstop_4_Write.TabStop = False
        Me.Btn_Nonstop_4_Write.UseVisualStyleBackColor = False
        '    '
        '    'Btn_Nonstop_4
        '    '
        Me.Btn_Nonstop_4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_4.Location = New System.Drawing.Point(541, 17)
        Me.Btn_Nonstop_4.Name = "Btn_Nonstop_4"
        Me.Btn_Nonstop_4.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_4.TabIndex = 9
        Me.Btn_Nonstop_4.TabStop = False
        Me.Btn_Nonstop_4.UseVisualStyleBackColor = True
        '    '
        '    'Txt_Nonstop_2
        '    '
        Me.Txt_Nonstop_2.Location = New System.Drawing.Point(201, 17)
        Me.Txt_Nonstop_2.Name = "Txt_Nonstop_2"
        Me.Txt_Nonstop_2.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Nonstop_2.TabIndex = 4
        Me.Txt_Nonstop_2.Text = "12345678901"
        '    '
        '    'Lbl_Nonstop_2
        '    '
        Me.Lbl_Nonstop_2.AutoSize = True
        Me.Lbl_Nonstop_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_2.Location = New System.Drawing.Point(140, 20)
        Me.Lbl_Nonstop_2.Name = "Lbl_Nonstop_2"
        Me.Lbl_Nonstop_2.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_2.TabIndex = 3
        Me.Lbl_Nonstop_2.Text = "交付番号"
        '    '
        '    'Txt_Nonstop_5
        '    '
        Me.Txt_Nonstop_5.Location = New System.Drawing.Point(654, 17)
        Me.Txt_Nonstop_5.Name = "Txt_Nonstop_5"
        Me.Txt_Nonstop_5.Size = New System.Drawing.Size(118, 19)
        Me.Txt_Nonstop_5.TabIndex = 12
        '    '
        '    'Lbl_Nonstop_5
        '    '
        Me.Lbl_Nonstop_5.AutoSize = True
        Me.Lbl_Nonstop_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_5.Location = New System.Drawing.Point(581, 20)
        Me.Lbl_Nonstop_5.Name = "Lbl_Nonstop_5"
        Me.Lbl_Nonstop_5.Size = New System.Drawing.Size(65, 12)
        Me.Lbl_Nonstop_5.TabIndex = 11
        Me.Lbl_Nonstop_5.Text = "交付担当者"
        '    '
        '    'Txt_Nonstop_3
        '    '
        Me.Txt_Nonstop_3.Location = New System.Drawing.Point(345, 17)
        Me.Txt_Nonstop_3.Name = "Txt_Nonstop_3"
        Me.Txt_Nonstop_3.Size = New System.Drawing.Size(58, 19)
        Me.Txt_Nonstop_3.TabIndex = 6
        Me.Txt_Nonstop_3.Text = "99999999"
        '    '
        '    'Lbl_Nonstop_3
        '    '
        Me.Lbl_Nonstop_3.AutoSize = True
        Me.Lbl_Nonstop_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Nonstop_3.Location = New System.Drawing.Point(285, 20)
        Me.Lbl_Nonstop_3.Name = "Lbl_Nonstop_3"
        Me.Lbl_Nonstop_3.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Nonstop_3.TabIndex = 5
        Me.Lbl_Nonstop_3.Text = "整理番号"
        '    '
        '    'Btn_Nonstop_1
        '    '
        Me.Btn_Nonstop_1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Nonstop_1.Location = New System.Drawing.Point(117, 17)
        Me.Btn_Nonstop_1.Name = "Btn_Nonstop_1"
        Me.Btn_Nonstop_1.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Nonstop_1.TabIndex = 2
        Me.Btn_Nonstop_1.TabStop = False
        Me.Btn_Nonstop_1.UseVisualStyleBackColor = True
        '    '
        '    'Lbl_Nonstop_1
        '    '
        Me.Lbl_Nonstop_1.AutoSize = True
    End Sub

End Class
