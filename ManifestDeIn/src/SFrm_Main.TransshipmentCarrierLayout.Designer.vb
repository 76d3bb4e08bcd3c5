Imports NSDCalendar
Imports NSDListView
Imports WaitAnime

Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()

        Me.GB_A_Transshipment_10.Controls.Add(Me.Txt_Transshipment_51)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Lbl_Transshipment_51)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Txt_Transshipment_50)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Lbl_Transshipment_50)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Txt_Transshipment_49)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Txt_Transshipment_48)
        Me.GB_A_Transshipment_10.Controls.Add(Me.Lbl_Transshipment_48)
        Me.GB_A_Transshipment_10.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_10.Location = New System.Drawing.Point(464, 130)
        Me.GB_A_Transshipment_10.Name = "GB_A_Transshipment_10"
        Me.GB_A_Transshipment_10.Size = New System.Drawing.Size(430, 118)
        Me.GB_A_Transshipment_10.TabIndex = 3
        Me.GB_A_Transshipment_10.TabStop = False
        Me.GB_A_Transshipment_10.Text = "運搬先の事業場"
        Me.GB_A_Transshipment_10.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.SolidBack
        '
        'Lbl_Transshipment_49_Zip
        '
        Me.Lbl_Transshipment_49_Zip.AutoSize = True
        Me.Lbl_Transshipment_49_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_49_Zip.Location = New System.Drawing.Point(8, 60)
        Me.Lbl_Transshipment_49_Zip.Name = "Lbl_Transshipment_49_Zip"
        Me.Lbl_Transshipment_49_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_49_Zip.TabIndex = 9
        Me.Lbl_Transshipment_49_Zip.Text = "郵便番号"
        '
        'Chk_Transshipment_47
        '
        Me.Chk_Transshipment_47.AutoSize = True
        Me.Chk_Transshipment_47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_47.Location = New System.Drawing.Point(104, 0)
        Me.Chk_Transshipment_47.Name = "Chk_Transshipment_47"
        Me.Chk_Transshipment_47.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Transshipment_47.TabIndex = 0
        Me.Chk_Transshipment_47.Text = "斜線"
        Me.Chk_Transshipment_47.UseVisualStyleBackColor = False
        '
        'Txt_Transshipment_47
        '
        Me.Txt_Transshipment_47.Location = New System.Drawing.Point(100, 18)
        Me.Txt_Transshipment_47.Name = "Txt_Transshipment_47"
        Me.Txt_Transshipment_47.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Transshipment_47.TabIndex = 4
        '
        'Lbl_Transshipment_47
        '
        Me.Lbl_Transshipment_47.AutoSize = True
        Me.Lbl_Transshipment_47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_47.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Transshipment_47.Name = "Lbl_Transshipment_47"
        Me.Lbl_Transshipment_47.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_47.TabIndex = 3
        Me.Lbl_Transshipment_47.Text = "事業場№"
        '
        'Btn_Transshipment_49_Zip
        '
        Me.Btn_Transshipment_49_Zip.Enabled = False
        Me.Btn_Transshipment_49_Zip.Location = New System.Drawing.Point(245, 18)
        Me.Btn_Transshipment_49_Zip.Name = "Btn_Transshipment_49_Zip"
        Me.Btn_Transshipment_49_Zip.Size = New System.Drawing.Size(69, 19)
        Me.Btn_Transshipment_49_Zip.TabIndex = 16
        Me.Btn_Transshipment_49_Zip.Text = "郵便番号"
        Me.Btn_Transshipment_49_Zip.UseVisualStyleBackColor = True
        Me.Btn_Transshipment_49_Zip.Visible = False
        '
        'Btn_Transshipment_47_Write
        '
        Me.Btn_Transshipment_47_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_47_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_47_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_47_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_47_Write.Location = New System.Drawing.Point(186, 18)
        Me.Btn_Transshipment_47_Write.Name = "Btn_Transshipment_47_Write"
        Me.Btn_Transshipment_47_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_47_Write.TabIndex = 6
        Me.Btn_Transshipment_47_Write.TabStop = False
        Me.Btn_Transshipment_47_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_47
        '
        Me.Btn_Transshipment_47.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_47.Location = New System.Drawing.Point(169, 18)
        Me.Btn_Transshipment_47.Name = "Btn_Transshipment_47"
        Me.Btn_Transshipment_47.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_47.TabIndex = 5
        Me.Btn_Transshipment_47.TabStop = False
        Me.Btn_Transshipment_47.UseVisualStyleBackColor = True
        '
        'Chk_Transshipment_8
        '
        Me.Chk_Transshipment_8.AutoSize = True
        Me.Chk_Transshipment_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_8.Location = New System.Drawing.Point(283, 0)
        Me.Chk_Transshipment_8.Name = "Chk_Transshipment_8"
        Me.Chk_Transshipment_8.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Transshipment_8.TabIndex = 2
        Me.Chk_Transshipment_8.Text = "積替保管"
        Me.Chk_Transshipment_8.UseVisualStyleBackColor = False
        '
        'Chk_Transshipment_7
        '
        Me.Chk_Transshipment_7.AutoSize = True
        Me.Chk_Transshipment_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_7.Location = New System.Drawing.Point(205, 0)
        Me.Chk_Transshipment_7.Name = "Chk_Transshipment_7"
        Me.Chk_Transshipment_7.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Transshipment_7.TabIndex = 1
        Me.Chk_Transshipment_7.Text = "処分施設"
        Me.Chk_Transshipment_7.UseVisualStyleBackColor = False
        '
        'Txt_Transshipment_52
        '
        Me.Txt_Transshipment_52.Location = New System.Drawing.Point(100, 94)
        Me.Txt_Transshipment_52.Name = "Txt_Transshipment_52"
        Me.Txt_Transshipment_52.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_52.TabIndex = 15
        '
        'Txt_Transshipment_51
        '
        Me.Txt_Transshipment_51.Location = New System.Drawing.Point(100, 75)
        Me.Txt_Transshipment_51.Name = "Txt_Transshipment_51"
        Me.Txt_Transshipment_51.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_51.TabIndex = 14
        Me.Txt_Transshipment_51.Text = "東京都架空区見本町1-1"
        '
        'Lbl_Transshipment_51
        '
        Me.Lbl_Transshipment_51.AutoSize = True
        Me.Lbl_Transshipment_51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_51.Location = New System.Drawing.Point(8, 78)
        Me.Lbl_Transshipment_51.Name = "Lbl_Transshipment_51"
        Me.Lbl_Transshipment_51.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Transshipment_51.TabIndex = 13
        Me.Lbl_Transshipment_51.Text = "所在地"
        '
        'Txt_Transshipment_50
        '
        Me.Txt_Transshipment_50.Location = New System.Drawing.Point(245, 56)
        Me.Txt_Transshipment_50.Name = "Txt_Transshipment_50"
        Me.Txt_Transshipment_50.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Transshipment_50.TabIndex = 12
        Me.Txt_Transshipment_50.Text = "000-000-0000 0000"
        '
        'Lbl_Transshipment_50
        '
        Me.Lbl_Transshipment_50.AutoSize = True
        Me.Lbl_Transshipment_50.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_50.Location = New System.Drawing.Point(186, 60)
        Me.Lbl_Transshipment_50.Name = "Lbl_Transshipment_50"
        Me.Lbl_Transshipment_50.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_50.TabIndex = 11
        Me.Lbl_Transshipment_50.Text = "電話番号"
        '
        'Txt_Transshipment_49
        '
        Me.Txt_Transshipment_49.Location = New System.Drawing.Point(100, 56)
        Me.Txt_Transshipment_49.Name = "Txt_Transshipment_49"
        Me.Txt_Transshipment_49.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_49.TabIndex = 10
        Me.Txt_Transshipment_49.Text = "999-9999"
        '
        'Txt_Transshipment_48
        '
        Me.Txt_Transshipment_48.Location = New System.Drawing.Point(100, 37)
        Me.Txt_Transshipment_48.Name = "Txt_Transshipment_48"
        Me.Txt_Transshipment_48.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_48.TabIndex = 8
        '
        'Lbl_Transshipment_48
        '
        Me.Lbl_Transshipment_48.AutoSize = True
        Me.Lbl_Transshipment_48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_48.Location = New System.Drawing.Point(8, 40)
        Me.Lbl_Transshipment_48.Name = "Lbl_Transshipment_48"
        Me.Lbl_Transshipment_48.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_48.TabIndex = 7
        Me.Lbl_Transshipment_48.Text = "名称"
        '
        'GB_A_Transshipment_9
        '
        Me.GB_A_Transshipment_9.Border3D = False
        Me.GB_A_Transshipment_9.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_9.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_9.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_9.BorderWidth = 1
        Me.GB_A_Transshipment_9.Controls.Add(Me.Lbl_Transshipment_43_Zip)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Chk_Transshipment_41)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Txt_Transshipment_41)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Lbl_Transshipment_41)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Btn_Transshipment_43_Zip)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Btn_Transshipment_41_Write)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Btn_Transshipment_41)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Txt_Transshipment_46)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Txt_Transshipment_45)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Lbl_Transshipment_45)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Txt_Transshipment_44)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Lbl_Transshipment_44)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Txt_Transshipment_43)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Txt_Transshipment_42)
        Me.GB_A_Transshipment_9.Controls.Add(Me.Lbl_Transshipment_42)
        Me.GB_A_Transshipment_9.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_9.Location = New System.Drawing.Point(17, 130)
        Me.GB_A_Transshipment_9.Name = "GB_A_Transshipment_9"
        Me.GB_A_Transshipment_9.Size = New System.Drawing.Size(430, 118)
        Me.GB_A_Transshipment_9.TabIndex = 2
        Me.GB_A_Transshipment_9.TabStop = False
        Me.GB_A_Transshipment_9.Text = "運搬受託者(区間2)"
        Me.GB_A_Transshipment_9.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.SolidBack
        '
        'Lbl_Transshipment_43_Zip
        '
        Me.Lbl_Transshipment_43_Zip.AutoSize = True
        Me.Lbl_Transshipment_43_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_43_Zip.Location = New System.Drawing.Point(8, 60)
        Me.Lbl_Transshipment_43_Zip.Name = "Lbl_Transshipment_43_Zip"
        Me.Lbl_Transshipment_43_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_43_Zip.TabIndex = 7
        Me.Lbl_Transshipment_43_Zip.Text = "郵便番号"
        '
        'Chk_Transshipment_41
        '
        Me.Chk_Transshipment_41.AutoSize = True
        Me.Chk_Transshipment_41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_41.Location = New System.Drawing.Point(119, 0)
        Me.Chk_Transshipment_41.Name = "Chk_Transshipment_41"
        Me.Chk_Transshipment_41.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Transshipment_41.TabIndex = 0
        Me.Chk_Transshipment_41.Text = "斜線"
        Me.Chk_Transshipment_41.UseVisualStyleBackColor = False
        '
        'Txt_Transshipment_41
        '
        Me.Txt_Transshipment_41.Location = New System.Drawing.Point(100, 18)
        Me.Txt_Transshipment_41.Name = "Txt_Transshipment_41"
        Me.Txt_Transshipment_41.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Transshipment_41.TabIndex = 2
        '
        'Lbl_Transshipment_41
        '
        Me.Lbl_Transshipment_41.AutoSize = True
        Me.Lbl_Transshipment_41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_41.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Transshipment_41.Name = "Lbl_Transshipment_41"
        Me.Lbl_Transshipment_41.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_41.TabIndex = 1
        Me.Lbl_Transshipment_41.Text = "受託者№"
        '
        'Btn_Transshipment_43_Zip
        '
        Me.Btn_Transshipment_43_Zip.Enabled = False
        Me.Btn_Transshipment_43_Zip.Location = New System.Drawing.Point(232, 12)
        Me.Btn_Transshipment_43_Zip.Name = "Btn_Transshipment_43_Zip"
        Me.Btn_Transshipment_43_Zip.Size = New System.Drawing.Size(69, 19)
        Me.Btn_Transshipment_43_Zip.TabIndex = 14
        Me.Btn_Transshipment_43_Zip.Text = "郵便番号"
        Me.Btn_Transshipment_43_Zip.UseVisualStyleBackColor = True
        Me.Btn_Transshipment_43_Zip.Visible = False
        '
        'Btn_Transshipment_41_Write
        '
        Me.Btn_Transshipment_41_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_41_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_41_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_41_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_41_Write.Location = New System.Drawing.Point(186, 18)
        Me.Btn_Transshipment_41_Write.Name = "Btn_Transshipment_41_Write"
        Me.Btn_Transshipment_41_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_41_Write.TabIndex = 4
        Me.Btn_Transshipment_41_Write.TabStop = False
        Me.Btn_Transshipment_41_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_41
        '
        Me.Btn_Transshipment_41.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_41.Location = New System.Drawing.Point(169, 18)
        Me.Btn_Transshipment_41.Name = "Btn_Transshipment_41"
        Me.Btn_Transshipment_41.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_41.TabIndex = 3
        Me.Btn_Transshipment_41.TabStop = False
        Me.Btn_Transshipment_41.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_46
        '
        Me.Txt_Transshipment_46.Location = New System.Drawing.Point(100, 94)
        Me.Txt_Transshipment_46.Name = "Txt_Transshipment_46"
        Me.Txt_Transshipment_46.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_46.TabIndex = 13
        '
        'Txt_Transshipment_45
        '
        Me.Txt_Transshipment_45.Location = New System.Drawing.Point(100, 75)
        Me.Txt_Transshipment_45.Name = "Txt_Transshipment_45"
        Me.Txt_Transshipment_45.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_45.TabIndex = 12
        Me.Txt_Transshipment_45.Text = "東京都架空区見本町1-1"
        '
        'Lbl_Transshipment_45
        '
        Me.Lbl_Transshipment_45.AutoSize = True
        Me.Lbl_Transshipment_45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_45.Location = New System.Drawing.Point(8, 78)
        Me.Lbl_Transshipment_45.Name = "Lbl_Transshipment_45"
        Me.Lbl_Transshipment_45.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_45.TabIndex = 11
        Me.Lbl_Transshipment_45.Text = "住所"
        '
        'Txt_Transshipment_44
        '
        Me.Txt_Transshipment_44.Location = New System.Drawing.Point(245, 56)
        Me.Txt_Transshipment_44.Name = "Txt_Transshipment_44"
        Me.Txt_Transshipment_44.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Transshipment_44.TabIndex = 10
        Me.Txt_Transshipment_44.Text = "000-000-0000 0000"
        '
        'Lbl_Transshipment_44
        '
        Me.Lbl_Transshipment_44.AutoSize = True
        Me.Lbl_Transshipment_44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_44.Location = New System.Drawing.Point(186, 60)
        Me.Lbl_Transshipment_44.Name = "Lbl_Transshipment_44"
        Me.Lbl_Transshipment_44.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_44.TabIndex = 9
        Me.Lbl_Transshipment_44.Text = "電話番号"
        '
        'Txt_Transshipment_43
        '
        Me.Txt_Transshipment_43.Location = New System.Drawing.Point(100, 56)
        Me.Txt_Transshipment_43.Name = "Txt_Transshipment_43"
        Me.Txt_Transshipment_43.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_43.TabIndex = 8
        Me.Txt_Transshipment_43.Text = "999-9999"
        '
        'Txt_Transshipment_42
        '
        Me.Txt_Transshipment_42.Location = New System.Drawing.Point(100, 37)
        Me.Txt_Transshipment_42.Name = "Txt_Transshipment_42"
        Me.Txt_Transshipment_42.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_42.TabIndex = 6
        '
        'Lbl_Transshipment_42
        '
        Me.Lbl_Transshipment_42.AutoSize = True
        Me.Lbl_Transshipment_42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_42.Location = New System.Drawing.Point(8, 40)
        Me.Lbl_Transshipment_42.Name = "Lbl_Transshipment_42"
        Me.Lbl_Transshipment_42.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Transshipment_42.TabIndex = 5
        Me.Lbl_Transshipment_42.Text = "氏名又は名称"
        '
        'GB_A_Transshipment_8
        '
        Me.GB_A_Transshipment_8.Border3D = False
        Me.GB_A_Transshipment_8.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_8.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_8.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_8.BorderWidth = 1
        Me.GB_A_Transshipment_8.Controls.Add(Me.Lbl_Transshipment_37_Zip)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Chk_Transshipment_35)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Txt_Transshipment_35)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Lbl_Transshipment_35)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Btn_Transshipment_37_Zip)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Btn_Transshipment_35_Write)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Btn_Transshipment_35)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Chk_Transshipment_6)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Chk_Transshipment_5)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Txt_Transshipment_40)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Txt_Transshipment_39)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Lbl_Transshipment_39)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Txt_Transshipment_38)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Lbl_Transshipment_38)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Txt_Transshipment_37)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Txt_Transshipment_36)
        Me.GB_A_Transshipment_8.Controls.Add(Me.Lbl_Transshipment_36)
        Me.GB_A_Transshipment_8.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_8.Location = New System.Drawing.Point(464, 6)
        Me.GB_A_Transshipment_8.Name = "GB_A_Transshipment_8"
        Me.GB_A_Transshipment_8.Size = New System.Drawing.Size(430, 118)
        Me.GB_A_Transshipment_8.TabIndex = 1
        Me.GB_A_Transshipment_8.TabStop = False
        Me.GB_A_Transshipment_8.Text = "運搬先の事業場"
        Me.GB_A_Transshipment_8.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.SolidBack
        '
        'Lbl_Transshipment_37_Zip
        '
        Me.Lbl_Transshipment_37_Zip.AutoSize = True
        Me.Lbl_Transshipment_37_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_37_Zip.Location = New System.Drawing.Point(8, 60)
        Me.Lbl_Transshipment_37_Zip.Name = "Lbl_Transshipment_37_Zip"
        Me.Lbl_Transshipment_37_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_37_Zip.TabIndex = 9
        Me.Lbl_Transshipment_37_Zip.Text = "郵便番号"
        '
        'Chk_Transshipment_35
        '
        Me.Chk_Transshipment_35.AutoSize = True
        Me.Chk_Transshipment_35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_35.Location = New System.Drawing.Point(104, 0)
        Me.Chk_Transshipment_35.Name = "Chk_Transshipment_35"
        Me.Chk_Transshipment_35.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Transshipment_35.TabIndex = 0
        Me.Chk_Transshipment_35.Text = "斜線"
        Me.Chk_Transshipment_35.UseVisualStyleBackColor = False
        '
        'Txt_Transshipment_35
        '
        Me.Txt_Transshipment_35.Location = New System.Drawing.Point(100, 18)
        Me.Txt_Transshipment_35.Name = "Txt_Transshipment_35"
        Me.Txt_Transshipment_35.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Transshipment_35.TabIndex = 4
        '
        'Lbl_Transshipment_35
        '
        Me.Lbl_Transshipment_35.AutoSize = True
        Me.Lbl_Transshipment_35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_35.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Transshipment_35.Name = "Lbl_Transshipment_35"
        Me.Lbl_Transshipment_35.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_35.TabIndex = 3
        Me.Lbl_Transshipment_35.Text = "事業場№"
        '
        'Btn_Transshipment_37_Zip
        '
        Me.Btn_Transshipment_37_Zip.Enabled = False
        Me.Btn_Transshipment_37_Zip.Location = New System.Drawing.Point(245, 17)
        Me.Btn_Transshipment_37_Zip.Name = "Btn_Transshipment_37_Zip"
        Me.Btn_Transshipment_37_Zip.Size = New System.Drawing.Size(69, 19)
        Me.Btn_Transshipment_37_Zip.TabIndex = 16
        Me.Btn_Transshipment_37_Zip.Text = "郵便番号"
        Me.Btn_Transshipment_37_Zip.UseVisualStyleBackColor = True
        Me.Btn_Transshipment_37_Zip.Visible = False
        '
        'Btn_Transshipment_35_Write
        '
        Me.Btn_Transshipment_35_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_35_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_35_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_35_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_35_Write.Location = New System.Drawing.Point(186, 18)
        Me.Btn_Transshipment_35_Write.Name = "Btn_Transshipment_35_Write"
        Me.Btn_Transshipment_35_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_35_Write.TabIndex = 6
        Me.Btn_Transshipment_35_Write.TabStop = False
        Me.Btn_Transshipment_35_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_35
        '
        Me.Btn_Transshipment_35.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_35.Location = New System.Drawing.Point(169, 18)
        Me.Btn_Transshipment_35.Name = "Btn_Transshipment_35"
        Me.Btn_Transshipment_35.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_35.TabIndex = 5
        Me.Btn_Transshipment_35.TabStop = False
        Me.Btn_Transshipment_35.UseVisualStyleBackColor = True
        '
        'Chk_Transshipment_6
        '
        Me.Chk_Transshipment_6.AutoSize = True
        Me.Chk_Transshipment_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_6.Location = New System.Drawing.Point(283, 0)
        Me.Chk_Transshipment_6.Name = "Chk_Transshipment_6"
        Me.Chk_Transshipment_6.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Transshipment_6.TabIndex = 2
        Me.Chk_Transshipment_6.Text = "積替保管"
        Me.Chk_Transshipment_6.UseVisualStyleBackColor = False
        '
        'Chk_Transshipment_5
        '
        Me.Chk_Transshipment_5.AutoSize = True
        Me.Chk_Transshipment_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_5.Location = New System.Drawing.Point(205, 0)
        Me.Chk_Transshipment_5.Name = "Chk_Transshipment_5"
        Me.Chk_Transshipment_5.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Transshipment_5.TabIndex = 1
        Me.Chk_Transshipment_5.Text = "処分施設"
        Me.Chk_Transshipment_5.UseVisualStyleBackColor = False
        '
        'Txt_Transshipment_40
        '
        Me.Txt_Transshipment_40.Location = New System.Drawing.Point(100, 94)
        Me.Txt_Transshipment_40.Name = "Txt_Transshipment_40"
        Me.Txt_Transshipment_40.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_40.TabIndex = 15
        '
        'Txt_Transshipment_39
        '
        Me.Txt_Transshipment_39.Location = New System.Drawing.Point(100, 75)
        Me.Txt_Transshipment_39.Name = "Txt_Transshipment_39"
        Me.Txt_Transshipment_39.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_39.TabIndex = 14
        Me.Txt_Transshipment_39.Text = "東京都架空区見本町1-1"
        '
        'Lbl_Transshipment_39
        '
        Me.Lbl_Transshipment_39.AutoSize = True
        Me.Lbl_Transshipment_39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_39.Location = New System.Drawing.Point(8, 78)
        Me.Lbl_Transshipment_39.Name = "Lbl_Transshipment_39"
        Me.Lbl_Transshipment_39.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Transshipment_39.TabIndex = 13
        Me.Lbl_Transshipment_39.Text = "所在地"
        '
        'Txt_Transshipment_38
        '
        Me.Txt_Transshipment_38.Location = New System.Drawing.Point(245, 56)
        Me.Txt_Transshipment_38.Name = "Txt_Transshipment_38"
        Me.Txt_Transshipment_38.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Transshipment_38.TabIndex = 12
        Me.Txt_Transshipment_38.Text = "000-000-0000 0000"
        '
        'Lbl_Transshipment_38
        '
        Me.Lbl_Transshipment_38.AutoSize = True
        Me.Lbl_Transshipment_38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_38.Location = New System.Drawing.Point(186, 60)
        Me.Lbl_Transshipment_38.Name = "Lbl_Transshipment_38"
        Me.Lbl_Transshipment_38.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_38.TabIndex = 11
        Me.Lbl_Transshipment_38.Text = "電話番号"
        '
        'Txt_Transshipment_37
        '
        Me.Txt_Transshipment_37.Location = New System.Drawing.Point(100, 56)
        Me.Txt_Transshipment_37.Name = "Txt_Transshipment_37"
        Me.Txt_Transshipment_37.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_37.TabIndex = 10
        Me.Txt_Transshipment_37.Text = "999-9999"
        '
        'Txt_Transshipment_36
        '
        Me.Txt_Transshipment_36.Location = New System.Drawing.Point(100, 37)
        Me.Txt_Transshipment_36.Name = "Txt_Transshipment_36"
        Me.Txt_Transshipment_36.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_36.TabIndex = 8
        '
        'Lbl_Transshipment_36
        '
        Me.Lbl_Transshipment_36.AutoSize = True
        Me.Lbl_Transshipment_36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_36.Location = New System.Drawing.Point(8, 40)
        Me.Lbl_Transshipment_36.Name = "Lbl_Transshipment_36"
        Me.Lbl_Transshipment_36.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_36.TabIndex = 7
        Me.Lbl_Transshipment_36.Text = "名称"
        '
        'GB_A_Transshipment_7
        '
        Me.GB_A_Transshipment_7.Border3D = False
        Me.GB_A_Transshipment_7.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_7.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_7.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_7.BorderWidth = 1
        Me.GB_A_Transshipment_7.Controls.Add(Me.Lbl_Transshipment_31_Zip)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Chk_Transshipment_29)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Txt_Transshipment_29)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Lbl_Transshipment_29)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Btn_Transshipment_31_Zip)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Btn_Transshipment_29_Write)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Btn_Transshipment_29)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Txt_Transshipment_34)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Txt_Transshipment_33)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Lbl_Transshipment_33)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Txt_Transshipment_32)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Lbl_Transshipment_32)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Txt_Transshipment_31)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Txt_Transshipment_30)
        Me.GB_A_Transshipment_7.Controls.Add(Me.Lbl_Transshipment_30)
        Me.GB_A_Transshipment_7.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_7.Location = New System.Drawing.Point(17, 6)
        Me.GB_A_Transshipment_7.Name = "GB_A_Transshipment_7"
        Me.GB_A_Transshipment_7.Size = New System.Drawing.Size(430, 118)
        Me.GB_A_Transshipment_7.TabIndex = 0
        Me.GB_A_Transshipment_7.TabStop = False
        Me.GB_A_Transshipment_7.Text = "運搬受託者(区間1)"
        Me.GB_A_Transshipment_7.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.SolidBack
        '
        'Lbl_Transshipment_31_Zip
        '
        Me.Lbl_Transshipment_31_Zip.AutoSize = True
        Me.Lbl_Transshipment_31_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_31_Zip.Location = New System.Drawing.Point(8, 60)
        Me.Lbl_Transshipment_31_Zip.Name = "Lbl_Transshipment_31_Zip"
        Me.Lbl_Transshipment_31_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_31_Zip.TabIndex = 7
        Me.Lbl_Transshipment_31_Zip.Text = "郵便番号"
        '
        'Chk_Transshipment_29
        '
        Me.Chk_Transshipment_29.AutoSize = True
        Me.Chk_Transshipment_29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_Transshipment_29.Location = New System.Drawing.Point(119, 0)
        Me.Chk_Transshipment_29.Name = "Chk_Transshipment_29"
        Me.Chk_Transshipment_29.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Transshipment_29.TabIndex = 0
        Me.Chk_Transshipment_29.Text = "斜線"
        Me.Chk_Transshipment_29.UseVisualStyleBackColor = False
        '
        'Txt_Transshipment_29
        '
        Me.Txt_Transshipment_29.Location = New System.Drawing.Point(100, 18)
        Me.Txt_Transshipment_29.Name = "Txt_Transshipment_29"
        Me.Txt_Transshipment_29.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Transshipment_29.TabIndex = 2
        Me.Txt_Transshipment_29.Text = "9999999999"
        '
        'Lbl_Transshipment_29
        '
        Me.Lbl_Transshipment_29.AutoSize = True
        Me.Lbl_Transshipment_29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_29.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_Transshipment_29.Name = "Lbl_Transshipment_29"
        Me.Lbl_Transshipment_29.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_29.TabIndex = 1
        Me.Lbl_Transshipment_29.Text = "受託者№"
        '
        'Btn_Transshipment_31_Zip
        '
        Me.Btn_Transshipment_31_Zip.Enabled = False
        Me.Btn_Transshipment_31_Zip.Location = New System.Drawing.Point(232, 15)
        Me.Btn_Transshipment_31_Zip.Name = "Btn_Transshipment_31_Zip"
        Me.Btn_Transshipment_31_Zip.Size = New System.Drawing.Size(69, 19)
        Me.Btn_Transshipment_31_Zip.TabIndex = 14
        Me.Btn_Transshipment_31_Zip.Text = "郵便番号"
        Me.Btn_Transshipment_31_Zip.UseVisualStyleBackColor = True
        Me.Btn_Transshipment_31_Zip.Visible = False
        '
        'Btn_Transshipment_29_Write
        '
        Me.Btn_Transshipment_29_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_29_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_29_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_29_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_29_Write.Location = New System.Drawing.Point(186, 18)
        Me.Btn_Transshipment_29_Write.Name = "Btn_Transshipment_29_Write"
        Me.Btn_Transshipment_29_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_29_Write.TabIndex = 4
        Me.Btn_Transshipment_29_Write.TabStop = False
        Me.Btn_Transshipment_29_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_29
        '
        Me.Btn_Transshipment_29.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_29.Location = New System.Drawing.Point(169, 18)
        Me.Btn_Transshipment_29.Name = "Btn_Transshipment_29"
        Me.Btn_Transshipment_29.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_29.TabIndex = 3
        Me.Btn_Transshipment_29.TabStop = False
        Me.Btn_Transshipment_29.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_34
        '
        Me.Txt_Transshipment_34.Location = New System.Drawing.Point(100, 94)
        Me.Txt_Transshipment_34.Name = "Txt_Transshipment_34"
        Me.Txt_Transshipment_34.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_34.TabIndex = 13
        '
        'Txt_Transshipment_33
        '
        Me.Txt_Transshipment_33.Location = New System.Drawing.Point(100, 75)
        Me.Txt_Transshipment_33.Name = "Txt_Transshipment_33"
        Me.Txt_Transshipment_33.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_33.TabIndex = 12
        Me.Txt_Transshipment_33.Text = "東京都架空区見本町1-1"
        '
        'Lbl_Transshipment_33
        '
        Me.Lbl_Transshipment_33.AutoSize = True
        Me.Lbl_Transshipment_33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_33.Location = New System.Drawing.Point(8, 78)
        Me.Lbl_Transshipment_33.Name = "Lbl_Transshipment_33"
        Me.Lbl_Transshipment_33.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Transshipment_33.TabIndex = 11
        Me.Lbl_Transshipment_33.Text = "住所"
        '
        'Txt_Transshipment_32
        '
        Me.Txt_Transshipment_32.Location = New System.Drawing.Point(245, 56)
        Me.Txt_Transshipment_32.Name = "Txt_Transshipment_32"
        Me.Txt_Transshipment_32.Size = New System.Drawing.Size(172, 19)
        Me.Txt_Transshipment_32.TabIndex = 10
        Me.Txt_Transshipment_32.Text = "000-000-0000 0000"
        '
        'Lbl_Transshipment_32
        '
        Me.Lbl_Transshipment_32.AutoSize = True
        Me.Lbl_Transshipment_32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_32.Location = New System.Drawing.Point(186, 60)
        Me.Lbl_Transshipment_32.Name = "Lbl_Transshipment_32"
        Me.Lbl_Transshipment_32.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_Transshipment_32.TabIndex = 9
        Me.Lbl_Transshipment_32.Text = "電話番号"
        '
        'Txt_Transshipment_31
        '
        Me.Txt_Transshipment_31.Location = New System.Drawing.Point(100, 56)
        Me.Txt_Transshipment_31.Name = "Txt_Transshipment_31"
        Me.Txt_Transshipment_31.Size = New System.Drawing.Size(59, 19)
        Me.Txt_Transshipment_31.TabIndex = 8
        Me.Txt_Transshipment_31.Text = "999-9999"
        '
        'Txt_Transshipment_30
        '
        Me.Txt_Transshipment_30.Location = New System.Drawing.Point(100, 37)
        Me.Txt_Transshipment_30.Name = "Txt_Transshipment_30"
        Me.Txt_Transshipment_30.Size = New System.Drawing.Size(317, 19)
        Me.Txt_Transshipment_30.TabIndex = 6
        '
        'Lbl_Transshipment_30
        '
        Me.Lbl_Transshipment_30.AutoSize = True
        Me.Lbl_Transshipment_30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_30.Location = New System.Drawing.Point(8, 40)
        Me.Lbl_Transshipment_30.Name = "Lbl_Transshipment_30"
        Me.Lbl_Transshipment_30.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_Transshipment_30.TabIndex = 5
        Me.Lbl_Transshipment_30.Text = "氏名又は名称"
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage8.Controls.Add(Me.GB_A_Transshipment_19)
        Me.TabPage8.Controls.Add(Me.GB_A_Transshipment_18)
        Me.TabPage8.Controls.Add(Me.GB_A_Transshipment_17)
        Me.TabPage8.Controls.Add(Me.GB_A_Transshipment_16)
        Me.TabPage8.Controls.Add(Me.GB_A_Transshipment_15)
        Me.TabPage8.Controls.Add(Me.GB_A_Transshipment_14)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(913, 498)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "運搬の受託"
        '
        'GB_A_Transshipment_19
        '
        Me.GB_A_Transshipment_19.Border3D = False
        Me.GB_A_Transshipment_19.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_19.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_19.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_19.BorderWidth = 1
        Me.GB_A_Transshipment_19.Controls.Add(Me.Btn_Transshipment_90_Write)
        Me.GB_A_Transshipment_19.Controls.Add(Me.Btn_Transshipment_90)
        Me.GB_A_Transshipment_19.Controls.Add(Me.Txt_Transshipment_90)
        Me.GB_A_Transshipment_19.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_19.Location = New System.Drawing.Point(17, 390)
        Me.GB_A_Transshipment_19.Name = "GB_A_Transshipment_19"
        Me.GB_A_Transshipment_19.Size = New System.Drawing.Size(877, 56)
        Me.GB_A_Transshipment_19.TabIndex = 5
        Me.GB_A_Transshipment_19.TabStop = False
        Me.GB_A_Transshipment_19.Text = "備考・通信欄"
        Me.GB_A_Transshipment_19.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.SolidBack
        '
        'Btn_Transshipment_90_Write
        '
        Me.Btn_Transshipment_90_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_90_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Transshipment_90_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_90_Write.ImageKey = "(なし)"
        Me.Btn_Transshipment_90_Write.Location = New System.Drawing.Point(830, 21)
        Me.Btn_Transshipment_90_Write.Name = "Btn_Transshipment_90_Write"
        Me.Btn_Transshipment_90_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_90_Write.TabIndex = 2
        Me.Btn_Transshipment_90_Write.TabStop = False
        Me.Btn_Transshipment_90_Write.UseVisualStyleBackColor = False
        '
        'Btn_Transshipment_90
        '
        Me.Btn_Transshipment_90.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Transshipment_90.Location = New System.Drawing.Point(813, 21)
        Me.Btn_Transshipment_90.Name = "Btn_Transshipment_90"
        Me.Btn_Transshipment_90.Size = New System.Drawing.Size(17, 18)
        Me.Btn_Transshipment_90.TabIndex = 1
        Me.Btn_Transshipment_90.TabStop = False
        Me.Btn_Transshipment_90.UseVisualStyleBackColor = True
        '
        'Txt_Transshipment_90
        '
        Me.Txt_Transshipment_90.Location = New System.Drawing.Point(11, 21)
        Me.Txt_Transshipment_90.Name = "Txt_Transshipment_90"
        Me.Txt_Transshipment_90.Size = New System.Drawing.Size(802, 19)
        Me.Txt_Transshipment_90.TabIndex = 0
        '
        'GB_A_Transshipment_18
        '
        Me.GB_A_Transshipment_18.Border3D = False
        Me.GB_A_Transshipment_18.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_A_Transshipment_18.BorderColor = System.Drawing.Color.White
        Me.GB_A_Transshipment_18.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_A_Transshipment_18.BorderWidth = 1
        Me.GB_A_Transshipment_18.Controls.Add(Me.Txt_Transshipment_87)
        Me.GB_A_Transshipment_18.Controls.Add(Me.Lbl_Transshipment_87)
        Me.GB_A_Transshipment_18.Controls.Add(Me.Btn_Transshipment_87_Write)
        Me.GB_A_Transshipment_18.Controls.Add(Me.Btn_Transshipment_87)
        Me.GB_A_Transshipment_18.Controls.Add(Me.Lbl_Transshipment_65xx)
        Me.GB_A_Transshipment_18.Controls.Add(Me.Lbl_Transshipment_89)
        Me.GB_A_Transshipment_18.Controls.Add(Me.Lbl_Transshipment_88)
        Me.GB_A_Transshipment_18.Controls.Add(Me.Txt_Transshipment_89)
        Me.GB_A_Transshipment_18.Controls.Add(Me.Txt_Transshipment_88)
        Me.GB_A_Transshipment_18.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_A_Transshipment_18.Location = New System.Drawing.Point(17, 296)
        Me.GB_A_Transshipment_18.Name = "GB_A_Transshipment_18"
        Me.GB_A_Transshipment_18.Size = New System.Drawing.Size(877, 85)
        Me.GB_A_Transshipment_18.TabIndex = 4
        Me.GB_A_Transshipment_18.TabStop = False
        Me.GB_A_Transshipment_18.Text = "最終処分を行った場所"
        Me.GB_A_Transshipment_18.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.SolidBack
        '
        'Txt_Transshipment_87
        '
        Me.Txt_Transshipment_87.Location = New System.Drawing.Point(165, 18)
        Me.Txt_Transshipment_87.Name = "Txt_Transshipment_87"
        Me.Txt_Transshipment_87.Size = New System.Drawing.Size(69, 19)
        Me.Txt_Transshipment_87.TabIndex = 1
        '
        'Lbl_Transshipment_87
        '
        Me.Lbl_Transshipment_87.AutoSize = True
        Me.Lbl_Transshipment_87.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_Transshipment_87.Location = New System.Drawing.Point(13, 21)
        Me.Lbl_Transshipment_87.Name = "Lbl_Transshipment_87"
        Me.Lbl_Transshipment_87.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Transshipment_87.TabIndex = 0
        Me.Lbl_Transshipment_87.Text = "場所№"
        '
        'Btn_Transshipment_87_Write
        '
        Me.Btn_Transshipment_87_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Transshipment_87_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    End Sub

End Class
