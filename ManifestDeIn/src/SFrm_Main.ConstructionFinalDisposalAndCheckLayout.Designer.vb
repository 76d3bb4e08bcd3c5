Partial Class SFrm_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        '
        'Btn_IWCR_Waste_96_Write
        '
        Me.Btn_IWCR_Waste_96_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_96_Write.TabIndex = 3
        Me.Btn_IWCR_Waste_96_Write.TabStop = False
        Me.Btn_IWCR_Waste_96_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_96
        '
        Me.Btn_IWCR_Waste_96.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_96.Location = New System.Drawing.Point(185, 18)
        Me.Btn_IWCR_Waste_96.Name = "Btn_IWCR_Waste_96"
        Me.Btn_IWCR_Waste_96.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_96.TabIndex = 2
        Me.Btn_IWCR_Waste_96.TabStop = False
        Me.Btn_IWCR_Waste_96.UseVisualStyleBackColor = True
        '
        'GB_IWCR_Waste_18
        '
        Me.GB_IWCR_Waste_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_18.Border3D = False
        Me.GB_IWCR_Waste_18.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_18.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_18.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_18.BorderWidth = 1
        Me.GB_IWCR_Waste_18.Controls.Add(Me.GB_IWCR_Waste_20)
        Me.GB_IWCR_Waste_18.Controls.Add(Me.GB_IWCR_Waste_19)
        Me.GB_IWCR_Waste_18.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_18.Location = New System.Drawing.Point(11, 124)
        Me.GB_IWCR_Waste_18.Name = "GB_IWCR_Waste_18"
        Me.GB_IWCR_Waste_18.Size = New System.Drawing.Size(405, 167)
        Me.GB_IWCR_Waste_18.TabIndex = 12
        Me.GB_IWCR_Waste_18.TabStop = False
        Me.GB_IWCR_Waste_18.Text = "処分方法"
        Me.GB_IWCR_Waste_18.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.None
        '
        'GB_IWCR_Waste_20
        '
        Me.GB_IWCR_Waste_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_20.Border3D = False
        Me.GB_IWCR_Waste_20.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_20.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_20.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_20.BorderWidth = 1
        Me.GB_IWCR_Waste_20.Controls.Add(Me.Chk_IWCR_Waste_53)
        Me.GB_IWCR_Waste_20.Controls.Add(Me.Chk_IWCR_Waste_52)
        Me.GB_IWCR_Waste_20.Controls.Add(Me.Chk_IWCR_Waste_51)
        Me.GB_IWCR_Waste_20.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_20.Location = New System.Drawing.Point(250, 19)
        Me.GB_IWCR_Waste_20.Name = "GB_IWCR_Waste_20"
        Me.GB_IWCR_Waste_20.Size = New System.Drawing.Size(149, 143)
        Me.GB_IWCR_Waste_20.TabIndex = 1
        Me.GB_IWCR_Waste_20.TabStop = False
        Me.GB_IWCR_Waste_20.Text = "最終処分"
        Me.GB_IWCR_Waste_20.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.None
        '
        'Chk_IWCR_Waste_53
        '
        Me.Chk_IWCR_Waste_53.AutoSize = True
        Me.Chk_IWCR_Waste_53.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_53.Location = New System.Drawing.Point(10, 62)
        Me.Chk_IWCR_Waste_53.Name = "Chk_IWCR_Waste_53"
        Me.Chk_IWCR_Waste_53.Size = New System.Drawing.Size(72, 16)
        Me.Chk_IWCR_Waste_53.TabIndex = 2
        Me.Chk_IWCR_Waste_53.Text = "3. 遮断型"
        Me.Chk_IWCR_Waste_53.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_52
        '
        Me.Chk_IWCR_Waste_52.AutoSize = True
        Me.Chk_IWCR_Waste_52.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_52.Location = New System.Drawing.Point(10, 40)
        Me.Chk_IWCR_Waste_52.Name = "Chk_IWCR_Waste_52"
        Me.Chk_IWCR_Waste_52.Size = New System.Drawing.Size(72, 16)
        Me.Chk_IWCR_Waste_52.TabIndex = 1
        Me.Chk_IWCR_Waste_52.Text = "2. 管理型"
        Me.Chk_IWCR_Waste_52.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_51
        '
        Me.Chk_IWCR_Waste_51.AutoSize = True
        Me.Chk_IWCR_Waste_51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_51.Location = New System.Drawing.Point(10, 18)
        Me.Chk_IWCR_Waste_51.Name = "Chk_IWCR_Waste_51"
        Me.Chk_IWCR_Waste_51.Size = New System.Drawing.Size(72, 16)
        Me.Chk_IWCR_Waste_51.TabIndex = 0
        Me.Chk_IWCR_Waste_51.Text = "1. 安定型"
        Me.Chk_IWCR_Waste_51.UseVisualStyleBackColor = False
        '
        'GB_IWCR_Waste_19
        '
        Me.GB_IWCR_Waste_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_19.Border3D = False
        Me.GB_IWCR_Waste_19.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_19.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_19.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_19.BorderWidth = 1
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Txt_IWCR_Waste_105)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Txt_IWCR_Waste_104)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_50)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_49)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Txt_IWCR_Waste_103)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Txt_IWCR_Waste_102)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Txt_IWCR_Waste_101)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_48)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_47)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_46)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_45)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_44)
        Me.GB_IWCR_Waste_19.Controls.Add(Me.Chk_IWCR_Waste_43)
        Me.GB_IWCR_Waste_19.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_19.Location = New System.Drawing.Point(6, 19)
        Me.GB_IWCR_Waste_19.Name = "GB_IWCR_Waste_19"
        Me.GB_IWCR_Waste_19.Size = New System.Drawing.Size(235, 143)
        Me.GB_IWCR_Waste_19.TabIndex = 0
        Me.GB_IWCR_Waste_19.TabStop = False
        Me.GB_IWCR_Waste_19.Text = "中間処理"
        Me.GB_IWCR_Waste_19.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.None
        '
        'Txt_IWCR_Waste_105
        '
        Me.Txt_IWCR_Waste_105.Location = New System.Drawing.Point(159, 41)
        Me.Txt_IWCR_Waste_105.Name = "Txt_IWCR_Waste_105"
        Me.Txt_IWCR_Waste_105.Size = New System.Drawing.Size(44, 19)
        Me.Txt_IWCR_Waste_105.TabIndex = 12
        '
        'Txt_IWCR_Waste_104
        '
        Me.Txt_IWCR_Waste_104.Location = New System.Drawing.Point(159, 18)
        Me.Txt_IWCR_Waste_104.Name = "Txt_IWCR_Waste_104"
        Me.Txt_IWCR_Waste_104.Size = New System.Drawing.Size(44, 19)
        Me.Txt_IWCR_Waste_104.TabIndex = 10
        '
        'Chk_IWCR_Waste_50
        '
        Me.Chk_IWCR_Waste_50.AutoSize = True
        Me.Chk_IWCR_Waste_50.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_50.Location = New System.Drawing.Point(121, 41)
        Me.Chk_IWCR_Waste_50.Name = "Chk_IWCR_Waste_50"
        Me.Chk_IWCR_Waste_50.Size = New System.Drawing.Size(32, 16)
        Me.Chk_IWCR_Waste_50.TabIndex = 11
        Me.Chk_IWCR_Waste_50.Text = "8."
        Me.Chk_IWCR_Waste_50.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_49
        '
        Me.Chk_IWCR_Waste_49.AutoSize = True
        Me.Chk_IWCR_Waste_49.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_49.Location = New System.Drawing.Point(121, 18)
        Me.Chk_IWCR_Waste_49.Name = "Chk_IWCR_Waste_49"
        Me.Chk_IWCR_Waste_49.Size = New System.Drawing.Size(32, 16)
        Me.Chk_IWCR_Waste_49.TabIndex = 9
        Me.Chk_IWCR_Waste_49.Text = "7."
        Me.Chk_IWCR_Waste_49.UseVisualStyleBackColor = False
        '
        'Txt_IWCR_Waste_103
        '
        Me.Txt_IWCR_Waste_103.Location = New System.Drawing.Point(47, 121)
        Me.Txt_IWCR_Waste_103.Name = "Txt_IWCR_Waste_103"
        Me.Txt_IWCR_Waste_103.Size = New System.Drawing.Size(44, 19)
        Me.Txt_IWCR_Waste_103.TabIndex = 8
        '
        'Txt_IWCR_Waste_102
        '
        Me.Txt_IWCR_Waste_102.Location = New System.Drawing.Point(47, 100)
        Me.Txt_IWCR_Waste_102.Name = "Txt_IWCR_Waste_102"
        Me.Txt_IWCR_Waste_102.Size = New System.Drawing.Size(44, 19)
        Me.Txt_IWCR_Waste_102.TabIndex = 6
        '
        'Txt_IWCR_Waste_101
        '
        Me.Txt_IWCR_Waste_101.Location = New System.Drawing.Point(47, 79)
        Me.Txt_IWCR_Waste_101.Name = "Txt_IWCR_Waste_101"
        Me.Txt_IWCR_Waste_101.Size = New System.Drawing.Size(44, 19)
        Me.Txt_IWCR_Waste_101.TabIndex = 4
        '
        'Chk_IWCR_Waste_48
        '
        Me.Chk_IWCR_Waste_48.AutoSize = True
        Me.Chk_IWCR_Waste_48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_48.Location = New System.Drawing.Point(10, 121)
        Me.Chk_IWCR_Waste_48.Name = "Chk_IWCR_Waste_48"
        Me.Chk_IWCR_Waste_48.Size = New System.Drawing.Size(32, 16)
        Me.Chk_IWCR_Waste_48.TabIndex = 7
        Me.Chk_IWCR_Waste_48.Text = "6."
        Me.Chk_IWCR_Waste_48.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_47
        '
        Me.Chk_IWCR_Waste_47.AutoSize = True
        Me.Chk_IWCR_Waste_47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_47.Location = New System.Drawing.Point(10, 100)
        Me.Chk_IWCR_Waste_47.Name = "Chk_IWCR_Waste_47"
        Me.Chk_IWCR_Waste_47.Size = New System.Drawing.Size(32, 16)
        Me.Chk_IWCR_Waste_47.TabIndex = 5
        Me.Chk_IWCR_Waste_47.Text = "5."
        Me.Chk_IWCR_Waste_47.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_46
        '
        Me.Chk_IWCR_Waste_46.AutoSize = True
        Me.Chk_IWCR_Waste_46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_46.Location = New System.Drawing.Point(10, 79)
        Me.Chk_IWCR_Waste_46.Name = "Chk_IWCR_Waste_46"
        Me.Chk_IWCR_Waste_46.Size = New System.Drawing.Size(32, 16)
        Me.Chk_IWCR_Waste_46.TabIndex = 3
        Me.Chk_IWCR_Waste_46.Text = "4."
        Me.Chk_IWCR_Waste_46.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_45
        '
        Me.Chk_IWCR_Waste_45.AutoSize = True
        Me.Chk_IWCR_Waste_45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_45.Location = New System.Drawing.Point(10, 60)
        Me.Chk_IWCR_Waste_45.Name = "Chk_IWCR_Waste_45"
        Me.Chk_IWCR_Waste_45.Size = New System.Drawing.Size(60, 16)
        Me.Chk_IWCR_Waste_45.TabIndex = 2
        Me.Chk_IWCR_Waste_45.Text = "3. 破砕"
        Me.Chk_IWCR_Waste_45.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_44
        '
        Me.Chk_IWCR_Waste_44.AutoSize = True
        Me.Chk_IWCR_Waste_44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_44.Location = New System.Drawing.Point(10, 39)
        Me.Chk_IWCR_Waste_44.Name = "Chk_IWCR_Waste_44"
        Me.Chk_IWCR_Waste_44.Size = New System.Drawing.Size(60, 16)
        Me.Chk_IWCR_Waste_44.TabIndex = 1
        Me.Chk_IWCR_Waste_44.Text = "2. 焼却"
        Me.Chk_IWCR_Waste_44.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_43
        '
        Me.Chk_IWCR_Waste_43.AutoSize = True
        Me.Chk_IWCR_Waste_43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_43.Location = New System.Drawing.Point(10, 18)
        Me.Chk_IWCR_Waste_43.Name = "Chk_IWCR_Waste_43"
        Me.Chk_IWCR_Waste_43.Size = New System.Drawing.Size(60, 16)
        Me.Chk_IWCR_Waste_43.TabIndex = 0
        Me.Chk_IWCR_Waste_43.Text = "1. 脱水"
        Me.Chk_IWCR_Waste_43.UseVisualStyleBackColor = False
        '
        'Lbl_IWCR_Waste_99
        '
        Me.Lbl_IWCR_Waste_99.AutoSize = True
        Me.Lbl_IWCR_Waste_99.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_99.Location = New System.Drawing.Point(18, 84)
        Me.Lbl_IWCR_Waste_99.Name = "Lbl_IWCR_Waste_99"
        Me.Lbl_IWCR_Waste_99.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_99.TabIndex = 8
        Me.Lbl_IWCR_Waste_99.Text = "名称"
        '
        'Txt_IWCR_Waste_99
        '
        Me.Txt_IWCR_Waste_99.Location = New System.Drawing.Point(116, 81)
        Me.Txt_IWCR_Waste_99.Name = "Txt_IWCR_Waste_99"
        Me.Txt_IWCR_Waste_99.Size = New System.Drawing.Size(300, 19)
        Me.Txt_IWCR_Waste_99.TabIndex = 9
        '
        'Txt_IWCR_Waste_98
        '
        Me.Txt_IWCR_Waste_98.Location = New System.Drawing.Point(116, 60)
        Me.Txt_IWCR_Waste_98.Name = "Txt_IWCR_Waste_98"
        Me.Txt_IWCR_Waste_98.Size = New System.Drawing.Size(300, 19)
        Me.Txt_IWCR_Waste_98.TabIndex = 7
        Me.Txt_IWCR_Waste_98.Text = "東京都見本区例町1-2-3"
        '
        'Lbl_IWCR_Waste_98
        '
        Me.Lbl_IWCR_Waste_98.AutoSize = True
        Me.Lbl_IWCR_Waste_98.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_98.Location = New System.Drawing.Point(18, 63)
        Me.Lbl_IWCR_Waste_98.Name = "Lbl_IWCR_Waste_98"
        Me.Lbl_IWCR_Waste_98.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_98.TabIndex = 6
        Me.Lbl_IWCR_Waste_98.Text = "所在地"
        '
        'Txt_IWCR_Waste_100
        '
        Me.Txt_IWCR_Waste_100.Location = New System.Drawing.Point(116, 102)
        Me.Txt_IWCR_Waste_100.Name = "Txt_IWCR_Waste_100"
        Me.Txt_IWCR_Waste_100.Size = New System.Drawing.Size(140, 19)
        Me.Txt_IWCR_Waste_100.TabIndex = 11
        Me.Txt_IWCR_Waste_100.Text = "000-000-0000 0000"
        '
        'Lbl_IWCR_Waste_100
        '
        Me.Lbl_IWCR_Waste_100.AutoSize = True
        Me.Lbl_IWCR_Waste_100.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_100.Location = New System.Drawing.Point(18, 105)
        Me.Lbl_IWCR_Waste_100.Name = "Lbl_IWCR_Waste_100"
        Me.Lbl_IWCR_Waste_100.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_100.TabIndex = 10
        Me.Lbl_IWCR_Waste_100.Text = "電話番号"
        '
        'Txt_IWCR_Waste_97
        '
        Me.Txt_IWCR_Waste_97.Location = New System.Drawing.Point(116, 39)
        Me.Txt_IWCR_Waste_97.Name = "Txt_IWCR_Waste_97"
        Me.Txt_IWCR_Waste_97.Size = New System.Drawing.Size(59, 19)
        Me.Txt_IWCR_Waste_97.TabIndex = 5
        Me.Txt_IWCR_Waste_97.Text = "999-9999"
        '
        'TabPage15
        '
        Me.TabPage15.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage15.Controls.Add(Me.GB_IWCR_Waste_27)
        Me.TabPage15.Controls.Add(Me.GB_IWCR_Waste_26)
        Me.TabPage15.Controls.Add(Me.GB_IWCR_Waste_25)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(913, 455)
        Me.TabPage15.TabIndex = 5
        Me.TabPage15.Text = "最終処分"
        '
        'GB_IWCR_Waste_27
        '
        Me.GB_IWCR_Waste_27.Border3D = False
        Me.GB_IWCR_Waste_27.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_27.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_27.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_27.BorderWidth = 1
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Btn_IWCR_Waste_129_Write)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Btn_IWCR_Waste_129)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_138)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_137)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_136)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_135)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_134)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_133)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_132)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_131)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_130)
        Me.GB_IWCR_Waste_27.Controls.Add(Me.Txt_IWCR_Waste_129)
        Me.GB_IWCR_Waste_27.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_27.Location = New System.Drawing.Point(17, 198)
        Me.GB_IWCR_Waste_27.Name = "GB_IWCR_Waste_27"
        Me.GB_IWCR_Waste_27.Size = New System.Drawing.Size(366, 235)
        Me.GB_IWCR_Waste_27.TabIndex = 2
        Me.GB_IWCR_Waste_27.TabStop = False
        Me.GB_IWCR_Waste_27.Text = "追加記載事項"
        Me.GB_IWCR_Waste_27.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.None
        '
        'Btn_IWCR_Waste_129_Write
        '
        Me.Btn_IWCR_Waste_129_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_129_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_129_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_129_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_129_Write.Location = New System.Drawing.Point(331, 18)
        Me.Btn_IWCR_Waste_129_Write.Name = "Btn_IWCR_Waste_129_Write"
        Me.Btn_IWCR_Waste_129_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_129_Write.TabIndex = 11
        Me.Btn_IWCR_Waste_129_Write.TabStop = False
        Me.Btn_IWCR_Waste_129_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_129
        '
        Me.Btn_IWCR_Waste_129.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_129.Location = New System.Drawing.Point(314, 18)
        Me.Btn_IWCR_Waste_129.Name = "Btn_IWCR_Waste_129"
        Me.Btn_IWCR_Waste_129.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_129.TabIndex = 10
        Me.Btn_IWCR_Waste_129.TabStop = False
        Me.Btn_IWCR_Waste_129.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_138
        '
        Me.Txt_IWCR_Waste_138.Location = New System.Drawing.Point(8, 207)
        Me.Txt_IWCR_Waste_138.Name = "Txt_IWCR_Waste_138"
        Me.Txt_IWCR_Waste_138.Size = New System.Drawing.Size(306, 19)
        Me.Txt_IWCR_Waste_138.TabIndex = 9
        '
        'Txt_IWCR_Waste_137
        '
        Me.Txt_IWCR_Waste_137.Location = New System.Drawing.Point(8, 186)
        Me.Txt_IWCR_Waste_137.Name = "Txt_IWCR_Waste_137"
        Me.Txt_IWCR_Waste_137.Size = New System.Drawing.Size(306, 19)
        Me.Txt_IWCR_Waste_137.TabIndex = 8
        '
        'Txt_IWCR_Waste_136
        '
        Me.Txt_IWCR_Waste_136.Location = New System.Drawing.Point(8, 165)
        Me.Txt_IWCR_Waste_136.Name = "Txt_IWCR_Waste_136"
        Me.Txt_IWCR_Waste_136.Size = New System.Drawing.Size(306, 19)
        Me.Txt_IWCR_Waste_136.TabIndex = 7
        '
        'Txt_IWCR_Waste_135
        '
        Me.Txt_IWCR_Waste_135.Location = New System.Drawing.Point(8, 144)
        Me.Txt_IWCR_Waste_135.Name = "Txt_IWCR_Waste_135"
        Me.Txt_IWCR_Waste_135.Size = New System.Drawing.Size(306, 19)
        Me.Txt_IWCR_Waste_135.TabIndex = 6
        '
        'Txt_IWCR_Waste_134
        '
        Me.Txt_IWCR_Waste_134.Location = New System.Drawing.Point(8, 123)
        Me.Txt_IWCR_Waste_134.Name = "Txt_IWCR_Waste_134"
        Me.Txt_IWCR_Waste_134.Size = New System.Drawing.Size(306, 19)
        Me.Txt_IWCR_Waste_134.TabIndex = 5
        '
        'Txt_IWCR_Waste_133
        '
        Me.Txt_IWCR_Waste_133.Location = New System.Drawing.Point(8, 102)
        Me.Txt_IWCR_Waste_133.Name = "Txt_IWCR_Waste_133"
        Me.Txt_IWCR_Waste_133.Size = New System.Drawing.Size(306, 19)
        Me.Txt_IWCR_Waste_133.TabIndex = 4
        '
        'Txt_IWCR_Waste_132
        '
        Me.Txt_IWCR_Waste_132.Location = New System.Drawing.Point(8, 81)
        Me.Txt_IWCR_Waste_132.Name = "Txt_IWCR_Waste_132"
        Me.Txt_IWCR_Waste_132.Size = New System.Drawing.Size(306, 19)
        Me.Txt_IWCR_Waste_132.TabIndex = 3
        '
        'Txt_IWCR_Waste_131
        '
        Me.Txt_IWCR_Waste_131.Location = New System.Drawing.Point(8, 60)
        Me.Txt_IWCR_Waste_131.Name = "Txt_IWCR_Waste_131"
        Me.Txt_IWCR_Waste_131.Size = New System.Drawing.Size(306, 19)
        Me.Txt_IWCR_Waste_131.TabIndex = 2
        '
        'Txt_IWCR_Waste_130
        '
        Me.Txt_IWCR_Waste_130.Location = New System.Drawing.Point(8, 39)
        Me.Txt_IWCR_Waste_130.Name = "Txt_IWCR_Waste_130"
        Me.Txt_IWCR_Waste_130.Size = New System.Drawing.Size(306, 19)
        Me.Txt_IWCR_Waste_130.TabIndex = 1
        '
        'Txt_IWCR_Waste_129
        '
        Me.Txt_IWCR_Waste_129.Location = New System.Drawing.Point(8, 18)
        Me.Txt_IWCR_Waste_129.Name = "Txt_IWCR_Waste_129"
        Me.Txt_IWCR_Waste_129.Size = New System.Drawing.Size(306, 19)
        Me.Txt_IWCR_Waste_129.TabIndex = 0
        '
        'GB_IWCR_Waste_26
        '
        Me.GB_IWCR_Waste_26.Border3D = False
        Me.GB_IWCR_Waste_26.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_26.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_26.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_26.BorderWidth = 1
        Me.GB_IWCR_Waste_26.Controls.Add(Me.Txt_IWCR_Waste_126)
        Me.GB_IWCR_Waste_26.Controls.Add(Me.Lbl_IWCR_Waste_126)
        Me.GB_IWCR_Waste_26.Controls.Add(Me.Btn_IWCR_Waste_126_Write)
        Me.GB_IWCR_Waste_26.Controls.Add(Me.Btn_IWCR_Waste_126)
        Me.GB_IWCR_Waste_26.Controls.Add(Me.Txt_IWCR_Waste_128)
        Me.GB_IWCR_Waste_26.Controls.Add(Me.Txt_IWCR_Waste_127)
        Me.GB_IWCR_Waste_26.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_26.Location = New System.Drawing.Point(17, 107)
        Me.GB_IWCR_Waste_26.Name = "GB_IWCR_Waste_26"
        Me.GB_IWCR_Waste_26.Size = New System.Drawing.Size(877, 85)
        Me.GB_IWCR_Waste_26.TabIndex = 1
        Me.GB_IWCR_Waste_26.TabStop = False
        Me.GB_IWCR_Waste_26.Text = "最終処分（埋立処分、再生等）を行った場所　所在地/名称（委託契約書記載の最終処分場所につい" &
    "ては、処分先№でも可）"
        Me.GB_IWCR_Waste_26.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.None
        '
        'Txt_IWCR_Waste_126
        '
        Me.Txt_IWCR_Waste_126.Location = New System.Drawing.Point(77, 18)
        Me.Txt_IWCR_Waste_126.Name = "Txt_IWCR_Waste_126"
        Me.Txt_IWCR_Waste_126.Size = New System.Drawing.Size(69, 19)
        Me.Txt_IWCR_Waste_126.TabIndex = 1
        '
        'Lbl_IWCR_Waste_126
        '
        Me.Lbl_IWCR_Waste_126.AutoSize = True
        Me.Lbl_IWCR_Waste_126.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_126.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_IWCR_Waste_126.Name = "Lbl_IWCR_Waste_126"
        Me.Lbl_IWCR_Waste_126.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_126.TabIndex = 0
        Me.Lbl_IWCR_Waste_126.Text = "所在地№"
        '
        'Btn_IWCR_Waste_126_Write
        '
        Me.Btn_IWCR_Waste_126_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_126_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_126_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_126_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_126_Write.Location = New System.Drawing.Point(163, 18)
        Me.Btn_IWCR_Waste_126_Write.Name = "Btn_IWCR_Waste_126_Write"
        Me.Btn_IWCR_Waste_126_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_126_Write.TabIndex = 3
        Me.Btn_IWCR_Waste_126_Write.TabStop = False
        Me.Btn_IWCR_Waste_126_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_126
        '
        Me.Btn_IWCR_Waste_126.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_126.Location = New System.Drawing.Point(146, 18)
        Me.Btn_IWCR_Waste_126.Name = "Btn_IWCR_Waste_126"
        Me.Btn_IWCR_Waste_126.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_126.TabIndex = 2
        Me.Btn_IWCR_Waste_126.TabStop = False
        Me.Btn_IWCR_Waste_126.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_128
        '
        Me.Txt_IWCR_Waste_128.Location = New System.Drawing.Point(8, 60)
        Me.Txt_IWCR_Waste_128.Name = "Txt_IWCR_Waste_128"
        Me.Txt_IWCR_Waste_128.Size = New System.Drawing.Size(854, 19)
        Me.Txt_IWCR_Waste_128.TabIndex = 5
        '
        'Txt_IWCR_Waste_127
        '
        Me.Txt_IWCR_Waste_127.Location = New System.Drawing.Point(8, 39)
        Me.Txt_IWCR_Waste_127.Name = "Txt_IWCR_Waste_127"
        Me.Txt_IWCR_Waste_127.Size = New System.Drawing.Size(854, 19)
        Me.Txt_IWCR_Waste_127.TabIndex = 4
        '
        'GB_IWCR_Waste_25
        '
        Me.GB_IWCR_Waste_25.Border3D = False
        Me.GB_IWCR_Waste_25.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_25.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_25.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_25.BorderWidth = 1
        Me.GB_IWCR_Waste_25.Controls.Add(Me.Btn_IWCR_Waste_125_Write)
        Me.GB_IWCR_Waste_25.Controls.Add(Me.Btn_IWCR_Waste_125)
        Me.GB_IWCR_Waste_25.Controls.Add(Me.Btn_IWCR_Waste_124)
        Me.GB_IWCR_Waste_25.Controls.Add(Me.Txt_IWCR_Waste_124)
        Me.GB_IWCR_Waste_25.Controls.Add(Me.Lbl_IWCR_Waste_124)
        Me.GB_IWCR_Waste_25.Controls.Add(Me.Txt_IWCR_Waste_125)
        Me.GB_IWCR_Waste_25.Controls.Add(Me.Lbl_IWCR_Waste_125)
        Me.GB_IWCR_Waste_25.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_25.Location = New System.Drawing.Point(17, 9)
        Me.GB_IWCR_Waste_25.Name = "GB_IWCR_Waste_25"
        Me.GB_IWCR_Waste_25.Size = New System.Drawing.Size(238, 92)
        Me.GB_IWCR_Waste_25.TabIndex = 0
        Me.GB_IWCR_Waste_25.TabStop = False
        Me.GB_IWCR_Waste_25.Text = "最終処分終了日（埋立処分、再生等）"
        Me.GB_IWCR_Waste_25.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.None
        '
        'Btn_IWCR_Waste_125_Write
        '
        Me.Btn_IWCR_Waste_125_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_125_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_125_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_125_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_125_Write.Location = New System.Drawing.Point(211, 61)
        Me.Btn_IWCR_Waste_125_Write.Name = "Btn_IWCR_Waste_125_Write"
        Me.Btn_IWCR_Waste_125_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_125_Write.TabIndex = 6
        Me.Btn_IWCR_Waste_125_Write.TabStop = False
        Me.Btn_IWCR_Waste_125_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_125
        '
        Me.Btn_IWCR_Waste_125.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_125.Location = New System.Drawing.Point(194, 61)
        Me.Btn_IWCR_Waste_125.Name = "Btn_IWCR_Waste_125"
        Me.Btn_IWCR_Waste_125.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_125.TabIndex = 5
        Me.Btn_IWCR_Waste_125.TabStop = False
        Me.Btn_IWCR_Waste_125.UseVisualStyleBackColor = True
        '
        'Btn_IWCR_Waste_124
        '
        Me.Btn_IWCR_Waste_124.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_124.Location = New System.Drawing.Point(128, 18)
        Me.Btn_IWCR_Waste_124.Name = "Btn_IWCR_Waste_124"
        Me.Btn_IWCR_Waste_124.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_124.TabIndex = 2
        Me.Btn_IWCR_Waste_124.TabStop = False
        Me.Btn_IWCR_Waste_124.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_124
        '
        Me.Txt_IWCR_Waste_124.Location = New System.Drawing.Point(52, 18)
        Me.Txt_IWCR_Waste_124.Name = "Txt_IWCR_Waste_124"
        Me.Txt_IWCR_Waste_124.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_124.TabIndex = 1
        Me.Txt_IWCR_Waste_124.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_124
        '
        Me.Lbl_IWCR_Waste_124.AutoSize = True
        Me.Lbl_IWCR_Waste_124.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_124.Location = New System.Drawing.Point(5, 21)
        Me.Lbl_IWCR_Waste_124.Name = "Lbl_IWCR_Waste_124"
        Me.Lbl_IWCR_Waste_124.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_124.TabIndex = 0
        Me.Lbl_IWCR_Waste_124.Text = "年月日"
        '
        'Txt_IWCR_Waste_125
        '
        Me.Txt_IWCR_Waste_125.Location = New System.Drawing.Point(8, 61)
        Me.Txt_IWCR_Waste_125.Name = "Txt_IWCR_Waste_125"
        Me.Txt_IWCR_Waste_125.Size = New System.Drawing.Size(186, 19)
        Me.Txt_IWCR_Waste_125.TabIndex = 4
        '
        'Lbl_IWCR_Waste_125
        '
        Me.Lbl_IWCR_Waste_125.AutoSize = True
        Me.Lbl_IWCR_Waste_125.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_125.Location = New System.Drawing.Point(6, 44)
        Me.Lbl_IWCR_Waste_125.Name = "Lbl_IWCR_Waste_125"
        Me.Lbl_IWCR_Waste_125.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_125.TabIndex = 3
        Me.Lbl_IWCR_Waste_125.Text = "確認者"
        '
        'TabPage16
        '
        Me.TabPage16.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage16.Controls.Add(Me.GB_IWCR_Waste_28)
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(913, 455)
        Me.TabPage16.TabIndex = 6
        Me.TabPage16.Text = "照合・確認日"
        '
        'GB_IWCR_Waste_28
        '
        Me.GB_IWCR_Waste_28.Border3D = False
        Me.GB_IWCR_Waste_28.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_28.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_28.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_28.BorderWidth = 1
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Chk_IWCR_Waste_139)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.P_Manifest_IndustrialWaste_Construction_Relation_Waste)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Lbl_IWCR_Waste_140)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Lbl_IWCR_Waste_139)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_145)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_143)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_141)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_139)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Btn_IWCR_Waste_146)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_146)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Lbl_IWCR_Waste_144)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Btn_IWCR_Waste_144)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_144)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Lbl_IWCR_Waste_143)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Btn_IWCR_Waste_142)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_142)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Lbl_IWCR_Waste_142)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Btn_IWCR_Waste_140)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Txt_IWCR_Waste_140)
        Me.GB_IWCR_Waste_28.Controls.Add(Me.Lbl_IWCR_Waste_141)
        Me.GB_IWCR_Waste_28.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_28.Location = New System.Drawing.Point(17, 9)
        Me.GB_IWCR_Waste_28.Name = "GB_IWCR_Waste_28"
        Me.GB_IWCR_Waste_28.Size = New System.Drawing.Size(877, 135)
        Me.GB_IWCR_Waste_28.TabIndex = 0
        Me.GB_IWCR_Waste_28.TabStop = False
        Me.GB_IWCR_Waste_28.Text = "照合確認"
        Me.GB_IWCR_Waste_28.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.None
        '
        'Chk_IWCR_Waste_139
        '
        Me.Chk_IWCR_Waste_139.AutoSize = True
        Me.Chk_IWCR_Waste_139.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_139.Location = New System.Drawing.Point(52, 37)
        Me.Chk_IWCR_Waste_139.Name = "Chk_IWCR_Waste_139"
        Me.Chk_IWCR_Waste_139.Size = New System.Drawing.Size(48, 16)
        Me.Chk_IWCR_Waste_139.TabIndex = 3
        Me.Chk_IWCR_Waste_139.Text = "斜線"
        Me.Chk_IWCR_Waste_139.UseVisualStyleBackColor = False
        '
        'P_Manifest_IndustrialWaste_Construction_Relation_Waste
        '
        Me.P_Manifest_IndustrialWaste_Construction_Relation_Waste.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.P_Manifest_IndustrialWaste_Construction_Relation_Waste.Location = New System.Drawing.Point(397, 101)
        Me.P_Manifest_IndustrialWaste_Construction_Relation_Waste.Name = "P_Manifest_IndustrialWaste_Construction_Relation_Waste"
        Me.P_Manifest_IndustrialWaste_Construction_Relation_Waste.Size = New System.Drawing.Size(10, 25)
        Me.P_Manifest_IndustrialWaste_Construction_Relation_Waste.TabIndex = 19
        '
        'Lbl_IWCR_Waste_140
        '
        Me.Lbl_IWCR_Waste_140.AutoSize = True
        Me.Lbl_IWCR_Waste_140.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_140.Location = New System.Drawing.Point(256, 16)
        Me.Lbl_IWCR_Waste_140.Name = "Lbl_IWCR_Waste_140"
        Me.Lbl_IWCR_Waste_140.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_140.TabIndex = 1
        Me.Lbl_IWCR_Waste_140.Text = "年月日"
        '
        'Lbl_IWCR_Waste_139
        '
        Me.Lbl_IWCR_Waste_139.AutoSize = True
        Me.Lbl_IWCR_Waste_139.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_139.Location = New System.Drawing.Point(101, 16)
        Me.Lbl_IWCR_Waste_139.Name = "Lbl_IWCR_Waste_139"
        Me.Lbl_IWCR_Waste_139.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_139.TabIndex = 0
        Me.Lbl_IWCR_Waste_139.Text = "名前"
        '
        'Txt_IWCR_Waste_145
        '
        Me.Txt_IWCR_Waste_145.Location = New System.Drawing.Point(103, 107)
        Me.Txt_IWCR_Waste_145.Name = "Txt_IWCR_Waste_145"
        Me.Txt_IWCR_Waste_145.Size = New System.Drawing.Size(149, 19)
        Me.Txt_IWCR_Waste_145.TabIndex = 16
        Me.Txt_IWCR_Waste_145.Text = "9999/99/99"
        '
        'Txt_IWCR_Waste_143
        '
        Me.Txt_IWCR_Waste_143.Location = New System.Drawing.Point(103, 84)
        Me.Txt_IWCR_Waste_143.Name = "Txt_IWCR_Waste_143"
        Me.Txt_IWCR_Waste_143.Size = New System.Drawing.Size(149, 19)
        Me.Txt_IWCR_Waste_143.TabIndex = 12
        Me.Txt_IWCR_Waste_143.Text = "9999/99/99"
        '
        'Txt_IWCR_Waste_141
        '
        Me.Txt_IWCR_Waste_141.Location = New System.Drawing.Point(103, 60)
        Me.Txt_IWCR_Waste_141.Name = "Txt_IWCR_Waste_141"
        Me.Txt_IWCR_Waste_141.Size = New System.Drawing.Size(149, 19)
        Me.Txt_IWCR_Waste_141.TabIndex = 8
        Me.Txt_IWCR_Waste_141.Text = "9999/99/99"
        '
        'Txt_IWCR_Waste_139
        '
        Me.Txt_IWCR_Waste_139.Location = New System.Drawing.Point(103, 35)
        Me.Txt_IWCR_Waste_139.Name = "Txt_IWCR_Waste_139"
        Me.Txt_IWCR_Waste_139.Size = New System.Drawing.Size(149, 19)
        Me.Txt_IWCR_Waste_139.TabIndex = 4
        Me.Txt_IWCR_Waste_139.Text = "9999/99/99"
        '
        'Btn_IWCR_Waste_146
        '
        Me.Btn_IWCR_Waste_146.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_146.Location = New System.Drawing.Point(334, 108)
        Me.Btn_IWCR_Waste_146.Name = "Btn_IWCR_Waste_146"
        Me.Btn_IWCR_Waste_146.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_146.TabIndex = 18
        Me.Btn_IWCR_Waste_146.TabStop = False
        Me.Btn_IWCR_Waste_146.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_146
        '
        Me.Txt_IWCR_Waste_146.Location = New System.Drawing.Point(258, 108)
        Me.Txt_IWCR_Waste_146.Name = "Txt_IWCR_Waste_146"
        Me.Txt_IWCR_Waste_146.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_146.TabIndex = 17
        Me.Txt_IWCR_Waste_146.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_144
        '
        Me.Lbl_IWCR_Waste_144.AutoSize = True
        Me.Lbl_IWCR_Waste_144.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_144.Location = New System.Drawing.Point(14, 109)
        Me.Lbl_IWCR_Waste_144.Name = "Lbl_IWCR_Waste_144"
        Me.Lbl_IWCR_Waste_144.Size = New System.Drawing.Size(24, 12)
        Me.Lbl_IWCR_Waste_144.TabIndex = 15
        Me.Lbl_IWCR_Waste_144.Text = "E票"
        '
        'Btn_IWCR_Waste_144
        '
        Me.Btn_IWCR_Waste_144.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_144.Location = New System.Drawing.Point(334, 83)
        Me.Btn_IWCR_Waste_144.Name = "Btn_IWCR_Waste_144"
        Me.Btn_IWCR_Waste_144.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_144.TabIndex = 14
        Me.Btn_IWCR_Waste_144.TabStop = False
        Me.Btn_IWCR_Waste_144.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_144
        '
        Me.Txt_IWCR_Waste_144.Location = New System.Drawing.Point(258, 83)
        Me.Txt_IWCR_Waste_144.Name = "Txt_IWCR_Waste_144"
        Me.Txt_IWCR_Waste_144.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_144.TabIndex = 13
        Me.Txt_IWCR_Waste_144.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_143
        '
        Me.Lbl_IWCR_Waste_143.AutoSize = True
        Me.Lbl_IWCR_Waste_143.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_143.Location = New System.Drawing.Point(13, 85)
        Me.Lbl_IWCR_Waste_143.Name = "Lbl_IWCR_Waste_143"
        Me.Lbl_IWCR_Waste_143.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_IWCR_Waste_143.TabIndex = 11
        Me.Lbl_IWCR_Waste_143.Text = "D票"
        '
        'Btn_IWCR_Waste_142
        '
        Me.Btn_IWCR_Waste_142.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_142.Location = New System.Drawing.Point(334, 59)
        Me.Btn_IWCR_Waste_142.Name = "Btn_IWCR_Waste_142"
        Me.Btn_IWCR_Waste_142.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_142.TabIndex = 10
        Me.Btn_IWCR_Waste_142.TabStop = False
        Me.Btn_IWCR_Waste_142.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_142
        '
        Me.Txt_IWCR_Waste_142.Location = New System.Drawing.Point(258, 59)
        Me.Txt_IWCR_Waste_142.Name = "Txt_IWCR_Waste_142"
        Me.Txt_IWCR_Waste_142.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_142.TabIndex = 9
        Me.Txt_IWCR_Waste_142.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_142
        '
        Me.Lbl_IWCR_Waste_142.AutoSize = True
        Me.Lbl_IWCR_Waste_142.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_142.Location = New System.Drawing.Point(13, 62)
        Me.Lbl_IWCR_Waste_142.Name = "Lbl_IWCR_Waste_142"
        Me.Lbl_IWCR_Waste_142.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_IWCR_Waste_142.TabIndex = 7
        Me.Lbl_IWCR_Waste_142.Text = "B2票"
        '
        'Btn_IWCR_Waste_140
        '
        Me.Btn_IWCR_Waste_140.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_140.Location = New System.Drawing.Point(334, 35)
        Me.Btn_IWCR_Waste_140.Name = "Btn_IWCR_Waste_140"
        Me.Btn_IWCR_Waste_140.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_140.TabIndex = 6
        Me.Btn_IWCR_Waste_140.TabStop = False
        Me.Btn_IWCR_Waste_140.UseVisualStyleBackColor = True
        '
        'Txt_IWCR_Waste_140
        '
        Me.Txt_IWCR_Waste_140.Location = New System.Drawing.Point(258, 35)
        Me.Txt_IWCR_Waste_140.Name = "Txt_IWCR_Waste_140"
        Me.Txt_IWCR_Waste_140.Size = New System.Drawing.Size(76, 19)
        Me.Txt_IWCR_Waste_140.TabIndex = 5
        Me.Txt_IWCR_Waste_140.Text = "9999/99/99"
        '
        'Lbl_IWCR_Waste_141
        '
        Me.Lbl_IWCR_Waste_141.AutoSize = True
        Me.Lbl_IWCR_Waste_141.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_141.Location = New System.Drawing.Point(13, 37)
        Me.Lbl_IWCR_Waste_141.Name = "Lbl_IWCR_Waste_141"
        Me.Lbl_IWCR_Waste_141.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_IWCR_Waste_141.TabIndex = 2
        Me.Lbl_IWCR_Waste_141.Text = "B1票"
        '
        'GB_IWCR_Waste_1
        '
        Me.GB_IWCR_Waste_1.BackColor = System.Drawing.SystemColors.Control
        Me.GB_IWCR_Waste_1.Border3D = False
        Me.GB_IWCR_Waste_1.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_1.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_1.BorderWidth = 1
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Txt_IWCR_Waste_7)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Lbl_IWCR_Waste_7)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.GB_IWCR_Waste_2)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Txt_IWCR_Waste_2)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Lbl_IWCR_Waste_2)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Txt_IWCR_Waste_6)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Lbl_IWCR_Waste_6)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Btn_IWCR_Waste_1)
        Me.GB_IWCR_Waste_1.Controls.Add(Me.Lbl_IWCR_Waste_1)
    End Sub

End Class
