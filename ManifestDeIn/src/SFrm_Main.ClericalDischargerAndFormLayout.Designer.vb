Partial Class SFrm_Main
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart19()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SFrm_Main))
        '
        'Lbl_CW_Destination_Name
        '
        Me.Lbl_CW_Destination_Name.Location = New System.Drawing.Point(285, 18)
        Me.Lbl_CW_Destination_Name.Name = "Lbl_CW_Destination_Name"
        Me.Lbl_CW_Destination_Name.Size = New System.Drawing.Size(36, 12)
        Me.Lbl_CW_Destination_Name.TabIndex = 34
        Me.Lbl_CW_Destination_Name.Text = "その他"
        '
        'Cmb_CW_Destination
        '
        Me.Cmb_CW_Destination.BackColor = System.Drawing.SystemColors.Window
        Me.Cmb_CW_Destination.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_CW_Destination.FormattingEnabled = True
        Me.Cmb_CW_Destination.Location = New System.Drawing.Point(93, 14)
        Me.Cmb_CW_Destination.Name = "Cmb_CW_Destination"
        Me.Cmb_CW_Destination.Size = New System.Drawing.Size(178, 20)
        Me.Cmb_CW_Destination.TabIndex = 33
        Me.Cmb_CW_Destination.TabStop = False
        '
        'Lbl_CW_Destination
        '
        Me.Lbl_CW_Destination.AutoSize = True
        Me.Lbl_CW_Destination.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_Destination.Location = New System.Drawing.Point(25, 18)
        Me.Lbl_CW_Destination.Name = "Lbl_CW_Destination"
        Me.Lbl_CW_Destination.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_CW_Destination.TabIndex = 2
        Me.Lbl_CW_Destination.Text = "搬入先"
        '
        'Txt_CW_Destination
        '
        Me.Txt_CW_Destination.Location = New System.Drawing.Point(72, 15)
        Me.Txt_CW_Destination.Name = "Txt_CW_Destination"
        Me.Txt_CW_Destination.Size = New System.Drawing.Size(15, 19)
        Me.Txt_CW_Destination.TabIndex = 0
        Me.Txt_CW_Destination.Text = "9"
        Me.Txt_CW_Destination.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GB_CW_DenpyouCreater
        '
        Me.GB_CW_DenpyouCreater.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CW_DenpyouCreater.Border3D = False
        Me.GB_CW_DenpyouCreater.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_DenpyouCreater.BorderColor = System.Drawing.Color.White
        Me.GB_CW_DenpyouCreater.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_DenpyouCreater.BorderWidth = 1
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Btn_CW_C_No_Write)
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Lbl_CW_DC_01)
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Txt_CW_C_No)
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Btn_CW_C_No)
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Txt_CW_C_TelNo)
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Txt_CW_C_Name)
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Lbl_CW_DC_03)
        Me.GB_CW_DenpyouCreater.Controls.Add(Me.Lbl_CW_DC_02)
        Me.GB_CW_DenpyouCreater.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_DenpyouCreater.Location = New System.Drawing.Point(479, 0)
        Me.GB_CW_DenpyouCreater.Name = "GB_CW_DenpyouCreater"
        Me.GB_CW_DenpyouCreater.Size = New System.Drawing.Size(442, 87)
        Me.GB_CW_DenpyouCreater.TabIndex = 2
        Me.GB_CW_DenpyouCreater.TabStop = False
        Me.GB_CW_DenpyouCreater.Text = "伝票作成者"
        Me.GB_CW_DenpyouCreater.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Thick
        '
        'Btn_CW_C_No_Write
        '
        Me.Btn_CW_C_No_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_C_No_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_CW_C_No_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_C_No_Write.ImageKey = "(なし)"
        Me.Btn_CW_C_No_Write.Location = New System.Drawing.Point(171, 18)
        Me.Btn_CW_C_No_Write.Name = "Btn_CW_C_No_Write"
        Me.Btn_CW_C_No_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_C_No_Write.TabIndex = 3
        Me.Btn_CW_C_No_Write.TabStop = False
        Me.Btn_CW_C_No_Write.UseVisualStyleBackColor = False
        '
        'Lbl_CW_DC_01
        '
        Me.Lbl_CW_DC_01.AutoSize = True
        Me.Lbl_CW_DC_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_DC_01.Location = New System.Drawing.Point(9, 22)
        Me.Lbl_CW_DC_01.Name = "Lbl_CW_DC_01"
        Me.Lbl_CW_DC_01.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CW_DC_01.TabIndex = 0
        Me.Lbl_CW_DC_01.Text = "担当者№"
        '
        'Txt_CW_C_No
        '
        Me.Txt_CW_C_No.Location = New System.Drawing.Point(85, 18)
        Me.Txt_CW_C_No.Name = "Txt_CW_C_No"
        Me.Txt_CW_C_No.Size = New System.Drawing.Size(69, 19)
        Me.Txt_CW_C_No.TabIndex = 1
        Me.Txt_CW_C_No.Text = "999999999"
        '
        'Btn_CW_C_No
        '
        Me.Btn_CW_C_No.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_C_No.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_C_No.Location = New System.Drawing.Point(154, 18)
        Me.Btn_CW_C_No.Name = "Btn_CW_C_No"
        Me.Btn_CW_C_No.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_C_No.TabIndex = 2
        Me.Btn_CW_C_No.TabStop = False
        Me.Btn_CW_C_No.UseVisualStyleBackColor = False
        '
        'Txt_CW_C_TelNo
        '
        Me.Txt_CW_C_TelNo.Location = New System.Drawing.Point(85, 62)
        Me.Txt_CW_C_TelNo.Name = "Txt_CW_C_TelNo"
        Me.Txt_CW_C_TelNo.Size = New System.Drawing.Size(241, 19)
        Me.Txt_CW_C_TelNo.TabIndex = 9
        '
        'Txt_CW_C_Name
        '
        Me.Txt_CW_C_Name.Location = New System.Drawing.Point(85, 42)
        Me.Txt_CW_C_Name.Name = "Txt_CW_C_Name"
        Me.Txt_CW_C_Name.Size = New System.Drawing.Size(241, 19)
        Me.Txt_CW_C_Name.TabIndex = 7
        '
        'Lbl_CW_DC_03
        '
        Me.Lbl_CW_DC_03.AutoSize = True
        Me.Lbl_CW_DC_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_DC_03.Location = New System.Drawing.Point(9, 69)
        Me.Lbl_CW_DC_03.Name = "Lbl_CW_DC_03"
        Me.Lbl_CW_DC_03.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_CW_DC_03.TabIndex = 8
        Me.Lbl_CW_DC_03.Text = "TEL"
        '
        'Lbl_CW_DC_02
        '
        Me.Lbl_CW_DC_02.AutoSize = True
        Me.Lbl_CW_DC_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_DC_02.Location = New System.Drawing.Point(9, 48)
        Me.Lbl_CW_DC_02.Name = "Lbl_CW_DC_02"
        Me.Lbl_CW_DC_02.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CW_DC_02.TabIndex = 6
        Me.Lbl_CW_DC_02.Text = "氏名"
        '
        'GB_CW_DischargeOfficePerson
        '
        Me.GB_CW_DischargeOfficePerson.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CW_DischargeOfficePerson.Border3D = False
        Me.GB_CW_DischargeOfficePerson.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_DischargeOfficePerson.BorderColor = System.Drawing.Color.White
        Me.GB_CW_DischargeOfficePerson.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_DischargeOfficePerson.BorderWidth = 1
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.GB_CW_JGyousya)
        Me.GB_CW_DischargeOfficePerson.Controls.Add(Me.GB_CW_DOP_2)
        Me.GB_CW_DischargeOfficePerson.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_DischargeOfficePerson.Location = New System.Drawing.Point(0, 51)
        Me.GB_CW_DischargeOfficePerson.Name = "GB_CW_DischargeOfficePerson"
        Me.GB_CW_DischargeOfficePerson.Size = New System.Drawing.Size(468, 300)
        Me.GB_CW_DischargeOfficePerson.TabIndex = 1
        Me.GB_CW_DischargeOfficePerson.TabStop = False
        Me.GB_CW_DischargeOfficePerson.Text = "排　出　事　業　者"
        Me.GB_CW_DischargeOfficePerson.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Thick
        '
        'GB_CW_JGyousya
        '
        Me.GB_CW_JGyousya.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_JGyousya.Border3D = False
        Me.GB_CW_JGyousya.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_JGyousya.BorderColor = System.Drawing.Color.White
        Me.GB_CW_JGyousya.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_JGyousya.BorderWidth = 1
        Me.GB_CW_JGyousya.Controls.Add(Me.LB_CW_DOP_01_Zip)
        Me.GB_CW_JGyousya.Controls.Add(Me.Btn_CW_DOP_J_No01_Write)
        Me.GB_CW_JGyousya.Controls.Add(Me.Txt_CW_DOP_EName)
        Me.GB_CW_JGyousya.Controls.Add(Me.LB_CW_DOP_02)
        Me.GB_CW_JGyousya.Controls.Add(Me.LB_CW_DOP_03)
        Me.GB_CW_JGyousya.Controls.Add(Me.LB_CW_DOP_01)
        Me.GB_CW_JGyousya.Controls.Add(Me.LB_CW_DOP_04)
        Me.GB_CW_JGyousya.Controls.Add(Me.Txt_CW_DOP_J_No01)
        Me.GB_CW_JGyousya.Controls.Add(Me.Txt_CW_DOP_Zip)
        Me.GB_CW_JGyousya.Controls.Add(Me.Btn_CW_DOP_J_No01)
        Me.GB_CW_JGyousya.Controls.Add(Me.Txt_CW_DOP_Address)
        Me.GB_CW_JGyousya.Controls.Add(Me.Btn_CW_DOP_01_Zip)
        Me.GB_CW_JGyousya.Controls.Add(Me.Txt_CW_DOP_TelNo)
        Me.GB_CW_JGyousya.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_JGyousya.Location = New System.Drawing.Point(10, 20)
        Me.GB_CW_JGyousya.Name = "GB_CW_JGyousya"
        Me.GB_CW_JGyousya.Size = New System.Drawing.Size(448, 130)
        Me.GB_CW_JGyousya.TabIndex = 0
        Me.GB_CW_JGyousya.TabStop = False
        Me.GB_CW_JGyousya.Text = "事業者"
        Me.GB_CW_JGyousya.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Light
        '
        'LB_CW_DOP_01_Zip
        '
        Me.LB_CW_DOP_01_Zip.AutoSize = True
        Me.LB_CW_DOP_01_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_01_Zip.Location = New System.Drawing.Point(12, 43)
        Me.LB_CW_DOP_01_Zip.Name = "LB_CW_DOP_01_Zip"
        Me.LB_CW_DOP_01_Zip.Size = New System.Drawing.Size(53, 12)
        Me.LB_CW_DOP_01_Zip.TabIndex = 4
        Me.LB_CW_DOP_01_Zip.Text = "郵便番号"
        '
        'Btn_CW_DOP_J_No01_Write
        '
        Me.Btn_CW_DOP_J_No01_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_DOP_J_No01_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_CW_DOP_J_No01_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_DOP_J_No01_Write.ImageKey = "(なし)"
        Me.Btn_CW_DOP_J_No01_Write.Location = New System.Drawing.Point(199, 18)
        Me.Btn_CW_DOP_J_No01_Write.Name = "Btn_CW_DOP_J_No01_Write"
        Me.Btn_CW_DOP_J_No01_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_DOP_J_No01_Write.TabIndex = 3
        Me.Btn_CW_DOP_J_No01_Write.TabStop = False
        Me.Btn_CW_DOP_J_No01_Write.UseVisualStyleBackColor = False
        '
        'Txt_CW_DOP_EName
        '
        Me.Txt_CW_DOP_EName.Location = New System.Drawing.Point(113, 81)
        Me.Txt_CW_DOP_EName.Name = "Txt_CW_DOP_EName"
        Me.Txt_CW_DOP_EName.Size = New System.Drawing.Size(323, 19)
        Me.Txt_CW_DOP_EName.TabIndex = 9
        '
        'LB_CW_DOP_02
        '
        Me.LB_CW_DOP_02.AutoSize = True
        Me.LB_CW_DOP_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_02.Location = New System.Drawing.Point(12, 63)
        Me.LB_CW_DOP_02.Name = "LB_CW_DOP_02"
        Me.LB_CW_DOP_02.Size = New System.Drawing.Size(29, 12)
        Me.LB_CW_DOP_02.TabIndex = 6
        Me.LB_CW_DOP_02.Text = "住所"
        '
        'LB_CW_DOP_03
        '
        Me.LB_CW_DOP_03.AutoSize = True
        Me.LB_CW_DOP_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_03.Location = New System.Drawing.Point(12, 84)
        Me.LB_CW_DOP_03.Name = "LB_CW_DOP_03"
        Me.LB_CW_DOP_03.Size = New System.Drawing.Size(53, 12)
        Me.LB_CW_DOP_03.TabIndex = 8
        Me.LB_CW_DOP_03.Text = "事業者名"
        '
        'LB_CW_DOP_01
        '
        Me.LB_CW_DOP_01.AutoSize = True
        Me.LB_CW_DOP_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_01.Location = New System.Drawing.Point(12, 21)
        Me.LB_CW_DOP_01.Name = "LB_CW_DOP_01"
        Me.LB_CW_DOP_01.Size = New System.Drawing.Size(53, 12)
        Me.LB_CW_DOP_01.TabIndex = 0
        Me.LB_CW_DOP_01.Text = "事業者№"
        '
        'LB_CW_DOP_04
        '
        Me.LB_CW_DOP_04.AutoSize = True
        Me.LB_CW_DOP_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_04.Location = New System.Drawing.Point(12, 106)
        Me.LB_CW_DOP_04.Name = "LB_CW_DOP_04"
        Me.LB_CW_DOP_04.Size = New System.Drawing.Size(25, 12)
        Me.LB_CW_DOP_04.TabIndex = 10
        Me.LB_CW_DOP_04.Text = "TEL"
        '
        'Txt_CW_DOP_J_No01
        '
        Me.Txt_CW_DOP_J_No01.Location = New System.Drawing.Point(113, 18)
        Me.Txt_CW_DOP_J_No01.Name = "Txt_CW_DOP_J_No01"
        Me.Txt_CW_DOP_J_No01.Size = New System.Drawing.Size(69, 19)
        Me.Txt_CW_DOP_J_No01.TabIndex = 1
        Me.Txt_CW_DOP_J_No01.Text = "999999999"
        '
        'Txt_CW_DOP_Zip
        '
        Me.Txt_CW_DOP_Zip.Location = New System.Drawing.Point(113, 39)
        Me.Txt_CW_DOP_Zip.Name = "Txt_CW_DOP_Zip"
        Me.Txt_CW_DOP_Zip.Size = New System.Drawing.Size(59, 19)
        Me.Txt_CW_DOP_Zip.TabIndex = 5
        Me.Txt_CW_DOP_Zip.Text = "999-9999"
        '
        'Btn_CW_DOP_J_No01
        '
        Me.Btn_CW_DOP_J_No01.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_DOP_J_No01.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_DOP_J_No01.Location = New System.Drawing.Point(182, 18)
        Me.Btn_CW_DOP_J_No01.Name = "Btn_CW_DOP_J_No01"
        Me.Btn_CW_DOP_J_No01.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_DOP_J_No01.TabIndex = 2
        Me.Btn_CW_DOP_J_No01.TabStop = False
        Me.Btn_CW_DOP_J_No01.UseVisualStyleBackColor = False
        '
        'Txt_CW_DOP_Address
        '
        Me.Txt_CW_DOP_Address.Location = New System.Drawing.Point(113, 60)
        Me.Txt_CW_DOP_Address.Name = "Txt_CW_DOP_Address"
        Me.Txt_CW_DOP_Address.Size = New System.Drawing.Size(323, 19)
        Me.Txt_CW_DOP_Address.TabIndex = 7
        Me.Txt_CW_DOP_Address.Text = "架空県見本市例町1-2-3"
        '
        'Btn_CW_DOP_01_Zip
        '
        Me.Btn_CW_DOP_01_Zip.Enabled = False
        Me.Btn_CW_DOP_01_Zip.Location = New System.Drawing.Point(181, 38)
        Me.Btn_CW_DOP_01_Zip.Name = "Btn_CW_DOP_01_Zip"
        Me.Btn_CW_DOP_01_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_CW_DOP_01_Zip.TabIndex = 12
        Me.Btn_CW_DOP_01_Zip.Text = "郵便番号"
        Me.Btn_CW_DOP_01_Zip.UseVisualStyleBackColor = True
        Me.Btn_CW_DOP_01_Zip.Visible = False
        '
        'Txt_CW_DOP_TelNo
        '
        Me.Txt_CW_DOP_TelNo.Location = New System.Drawing.Point(113, 102)
        Me.Txt_CW_DOP_TelNo.Name = "Txt_CW_DOP_TelNo"
        Me.Txt_CW_DOP_TelNo.Size = New System.Drawing.Size(173, 19)
        Me.Txt_CW_DOP_TelNo.TabIndex = 11
        Me.Txt_CW_DOP_TelNo.Text = "012-345-6789 0000"
        '
        'GB_CW_DOP_2
        '
        Me.GB_CW_DOP_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_DOP_2.Border3D = False
        Me.GB_CW_DOP_2.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_DOP_2.BorderColor = System.Drawing.Color.White
        Me.GB_CW_DOP_2.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_DOP_2.BorderWidth = 1
        Me.GB_CW_DOP_2.Controls.Add(Me.Btn_CW_DOP_J_No02_Write)
        Me.GB_CW_DOP_2.Controls.Add(Me.LB_CW_DOP_05)
        Me.GB_CW_DOP_2.Controls.Add(Me.Txt_CW_DOP_J_No02)
        Me.GB_CW_DOP_2.Controls.Add(Me.LB_CW_DOP_06)
        Me.GB_CW_DOP_2.Controls.Add(Me.Btn_CW_DOP_J_No02)
        Me.GB_CW_DOP_2.Controls.Add(Me.LB_CW_DOP_07)
        Me.GB_CW_DOP_2.Controls.Add(Me.Txt_CW_DOP_DPName2)
        Me.GB_CW_DOP_2.Controls.Add(Me.Txt_CW_DOP_DPAddress1)
        Me.GB_CW_DOP_2.Controls.Add(Me.Txt_CW_DOP_DPName1)
        Me.GB_CW_DOP_2.Controls.Add(Me.Txt_CW_DOP_DPAddress2)
        Me.GB_CW_DOP_2.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_DOP_2.Location = New System.Drawing.Point(10, 161)
        Me.GB_CW_DOP_2.Name = "GB_CW_DOP_2"
        Me.GB_CW_DOP_2.Size = New System.Drawing.Size(448, 133)
        Me.GB_CW_DOP_2.TabIndex = 1
        Me.GB_CW_DOP_2.TabStop = False
        Me.GB_CW_DOP_2.Text = "排出場所"
        Me.GB_CW_DOP_2.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Light
        '
        'Btn_CW_DOP_J_No02_Write
        '
        Me.Btn_CW_DOP_J_No02_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_DOP_J_No02_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_CW_DOP_J_No02_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_DOP_J_No02_Write.ImageKey = "(なし)"
        Me.Btn_CW_DOP_J_No02_Write.Location = New System.Drawing.Point(199, 18)
        Me.Btn_CW_DOP_J_No02_Write.Name = "Btn_CW_DOP_J_No02_Write"
        Me.Btn_CW_DOP_J_No02_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_DOP_J_No02_Write.TabIndex = 2
        Me.Btn_CW_DOP_J_No02_Write.TabStop = False
        Me.Btn_CW_DOP_J_No02_Write.UseVisualStyleBackColor = False
        '
        'LB_CW_DOP_05
        '
        Me.LB_CW_DOP_05.AutoSize = True
        Me.LB_CW_DOP_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_05.Location = New System.Drawing.Point(12, 21)
        Me.LB_CW_DOP_05.Name = "LB_CW_DOP_05"
        Me.LB_CW_DOP_05.Size = New System.Drawing.Size(65, 12)
        Me.LB_CW_DOP_05.TabIndex = 0
        Me.LB_CW_DOP_05.Text = "排出場所№"
        '
        'Txt_CW_DOP_J_No02
        '
        Me.Txt_CW_DOP_J_No02.Location = New System.Drawing.Point(113, 18)
        Me.Txt_CW_DOP_J_No02.Name = "Txt_CW_DOP_J_No02"
        Me.Txt_CW_DOP_J_No02.Size = New System.Drawing.Size(69, 19)
        Me.Txt_CW_DOP_J_No02.TabIndex = 1
        Me.Txt_CW_DOP_J_No02.Text = "999999999"
        '
        'LB_CW_DOP_06
        '
        Me.LB_CW_DOP_06.AutoSize = True
        Me.LB_CW_DOP_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_06.Location = New System.Drawing.Point(12, 45)
        Me.LB_CW_DOP_06.Name = "LB_CW_DOP_06"
        Me.LB_CW_DOP_06.Size = New System.Drawing.Size(77, 12)
        Me.LB_CW_DOP_06.TabIndex = 5
        Me.LB_CW_DOP_06.Text = "排出場所住所"
        '
        'Btn_CW_DOP_J_No02
        '
        Me.Btn_CW_DOP_J_No02.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_DOP_J_No02.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_DOP_J_No02.Location = New System.Drawing.Point(182, 18)
        Me.Btn_CW_DOP_J_No02.Name = "Btn_CW_DOP_J_No02"
        Me.Btn_CW_DOP_J_No02.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_DOP_J_No02.TabIndex = 22
        Me.Btn_CW_DOP_J_No02.TabStop = False
        Me.Btn_CW_DOP_J_No02.UseVisualStyleBackColor = False
        '
        'LB_CW_DOP_07
        '
        Me.LB_CW_DOP_07.AutoSize = True
        Me.LB_CW_DOP_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_CW_DOP_07.Location = New System.Drawing.Point(12, 87)
        Me.LB_CW_DOP_07.Name = "LB_CW_DOP_07"
        Me.LB_CW_DOP_07.Size = New System.Drawing.Size(77, 12)
        Me.LB_CW_DOP_07.TabIndex = 8
        Me.LB_CW_DOP_07.Text = "排出場所名称"
        '
        'Txt_CW_DOP_DPName2
        '
        Me.Txt_CW_DOP_DPName2.Location = New System.Drawing.Point(113, 105)
        Me.Txt_CW_DOP_DPName2.Name = "Txt_CW_DOP_DPName2"
        Me.Txt_CW_DOP_DPName2.Size = New System.Drawing.Size(323, 19)
        Me.Txt_CW_DOP_DPName2.TabIndex = 10
        '
        'Txt_CW_DOP_DPAddress1
        '
        Me.Txt_CW_DOP_DPAddress1.Location = New System.Drawing.Point(113, 42)
        Me.Txt_CW_DOP_DPAddress1.Name = "Txt_CW_DOP_DPAddress1"
        Me.Txt_CW_DOP_DPAddress1.Size = New System.Drawing.Size(323, 19)
        Me.Txt_CW_DOP_DPAddress1.TabIndex = 6
        Me.Txt_CW_DOP_DPAddress1.Text = "架空県見本市例町1-2-3"
        '
        'Txt_CW_DOP_DPName1
        '
        Me.Txt_CW_DOP_DPName1.Location = New System.Drawing.Point(113, 84)
        Me.Txt_CW_DOP_DPName1.Name = "Txt_CW_DOP_DPName1"
        Me.Txt_CW_DOP_DPName1.Size = New System.Drawing.Size(323, 19)
        Me.Txt_CW_DOP_DPName1.TabIndex = 9
        '
        'Txt_CW_DOP_DPAddress2
        '
        Me.Txt_CW_DOP_DPAddress2.Location = New System.Drawing.Point(113, 63)
        Me.Txt_CW_DOP_DPAddress2.Name = "Txt_CW_DOP_DPAddress2"
        Me.Txt_CW_DOP_DPAddress2.Size = New System.Drawing.Size(323, 19)
        Me.Txt_CW_DOP_DPAddress2.TabIndex = 7
        '
        'GB_CW_Create
        '
        Me.GB_CW_Create.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CW_Create.Border3D = False
        Me.GB_CW_Create.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CW_Create.BorderColor = System.Drawing.Color.White
        Me.GB_CW_Create.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CW_Create.BorderWidth = 1
        Me.GB_CW_Create.Controls.Add(Me.Btn_CW_CreateDate)
        Me.GB_CW_Create.Controls.Add(Me.Lbl_CW_CreateDate)
        Me.GB_CW_Create.Controls.Add(Me.Txt_CW_CreateDate)
        Me.GB_CW_Create.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CW_Create.Location = New System.Drawing.Point(0, 0)
        Me.GB_CW_Create.Name = "GB_CW_Create"
        Me.GB_CW_Create.Size = New System.Drawing.Size(468, 43)
        Me.GB_CW_Create.TabIndex = 0
        Me.GB_CW_Create.TabStop = False
        Me.GB_CW_Create.Text = "伝票作成"
        Me.GB_CW_Create.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Thick
        '
        'Btn_CW_CreateDate
        '
        Me.Btn_CW_CreateDate.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CW_CreateDate.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CW_CreateDate.Location = New System.Drawing.Point(123, 18)
        Me.Btn_CW_CreateDate.Name = "Btn_CW_CreateDate"
        Me.Btn_CW_CreateDate.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CW_CreateDate.TabIndex = 2
        Me.Btn_CW_CreateDate.TabStop = False
        Me.Btn_CW_CreateDate.UseVisualStyleBackColor = False
        '
        'Lbl_CW_CreateDate
        '
        Me.Lbl_CW_CreateDate.AutoSize = True
        Me.Lbl_CW_CreateDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CW_CreateDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_CW_CreateDate.Location = New System.Drawing.Point(14, 21)
        Me.Lbl_CW_CreateDate.Name = "Lbl_CW_CreateDate"
        Me.Lbl_CW_CreateDate.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CW_CreateDate.TabIndex = 0
        Me.Lbl_CW_CreateDate.Text = "日付"
        '
        'Txt_CW_CreateDate
        '
        Me.Txt_CW_CreateDate.Location = New System.Drawing.Point(49, 17)
        Me.Txt_CW_CreateDate.Name = "Txt_CW_CreateDate"
        Me.Txt_CW_CreateDate.Size = New System.Drawing.Size(74, 19)
        Me.Txt_CW_CreateDate.TabIndex = 1
        Me.Txt_CW_CreateDate.Text = "9999/99/99"
        '
        'SFrm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 734)
        Me.Controls.Add(Me.GB_Manifest_ClericalWastes)
        Me.Controls.Add(Me.GB_Search)
        Me.Controls.Add(Me.Btn_End)
        Me.Controls.Add(Me.Lbl_Pattern)
        Me.Controls.Add(Me.Cmb_PrintPattern)
        Me.Controls.Add(Me.Btn_Write)
        Me.Controls.Add(Me.GB_DenpyoNo)
        Me.Controls.Add(Me.Btn_Print)
        Me.Controls.Add(Me.GB_Manifest_Wastes)
        Me.Controls.Add(Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste)
        Me.Controls.Add(Me.GB_Manifest_IndustrialWaste_A_Transshipment)
        Me.Controls.Add(Me.GB_Manifest_IndustrialWaste_A_Nonstop)
        Me.Controls.Add(Me.Btn_New)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "SFrm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "伝票入力"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GB_Search.ResumeLayout(False)
        Me.GB_Search.PerformLayout()
        Me.P_Search.ResumeLayout(False)
        Me.P_NUD.ResumeLayout(False)
        CType(Me.NUD_DispData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_DenpyoNo.ResumeLayout(False)
        Me.GB_DenpyoNo.PerformLayout()
        Me.GB_Manifest_Wastes.ResumeLayout(False)
        Me.GB_CTIC.ResumeLayout(False)
        Me.GB_CTIC.PerformLayout()
        Me.GB_R.ResumeLayout(False)
        Me.GB_R.PerformLayout()
        Me.GB_KindQuantity.ResumeLayout(False)
        Me.GB_KindQuantity.PerformLayout()
        Me.GB_KQ_1.ResumeLayout(False)
        Me.GB_KQ_1.PerformLayout()
        Me.GB_SIN.ResumeLayout(False)
        Me.GB_SIN.PerformLayout()
        Me.GB_DenpyouCreater.ResumeLayout(False)
        Me.GB_DenpyouCreater.PerformLayout()
        Me.GB_DischargeOfficePerson.ResumeLayout(False)
        Me.GB_JGyousya.ResumeLayout(False)
        Me.GB_JGyousya.PerformLayout()
        Me.GB_DOP_2.ResumeLayout(False)
        Me.GB_DOP_2.PerformLayout()
        Me.GB_Create.ResumeLayout(False)
        Me.GB_Create.PerformLayout()
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.GB_IWCR_Waste_4.ResumeLayout(False)
        Me.GB_IWCR_Waste_4.PerformLayout()
        Me.GB_IWCR_Waste_3.ResumeLayout(False)
        Me.GB_IWCR_Waste_3.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.GB_IWCR_Waste_5.ResumeLayout(False)
        Me.GB_IWCR_Waste_5.PerformLayout()
        Me.GB_IWCR_Waste_10.ResumeLayout(False)
        Me.GB_IWCR_Waste_10.PerformLayout()
        Me.GB_IWCR_Waste_9.ResumeLayout(False)
        Me.GB_IWCR_Waste_9.PerformLayout()
        Me.GB_IWCR_Waste_8.ResumeLayout(False)
        Me.GB_IWCR_Waste_8.PerformLayout()
        Me.GB_IWCR_Waste_7.ResumeLayout(False)
        Me.GB_IWCR_Waste_7.PerformLayout()
        Me.GB_IWCR_Waste_6.ResumeLayout(False)
        Me.GB_IWCR_Waste_6.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.GB_IWCR_Waste_12.ResumeLayout(False)
        Me.GB_IWCR_Waste_12.PerformLayout()
        Me.GB_IWCR_Waste_11.ResumeLayout(False)
        Me.GB_IWCR_Waste_11.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.GB_IWCR_Waste_16.ResumeLayout(False)
        Me.GB_IWCR_Waste_16.PerformLayout()
        Me.GB_IWCR_Waste_14.ResumeLayout(False)
        Me.GB_IWCR_Waste_14.PerformLayout()
        Me.GB_IWCR_Waste_15.ResumeLayout(False)
        Me.GB_IWCR_Waste_15.PerformLayout()
        Me.GB_IWCR_Waste_13.ResumeLayout(False)
        Me.GB_IWCR_Waste_13.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.GB_IWCR_Waste_24.ResumeLayout(False)
        Me.GB_IWCR_Waste_24.PerformLayout()
        Me.GB_IWCR_Waste_23.ResumeLayout(False)
        Me.GB_IWCR_Waste_23.PerformLayout()
        Me.GB_IWCR_Waste_22.ResumeLayout(False)
        Me.GB_IWCR_Waste_22.PerformLayout()
        Me.GB_IWCR_Waste_21.ResumeLayout(False)
        Me.GB_IWCR_Waste_21.PerformLayout()
        Me.GB_IWCR_Waste_17.ResumeLayout(False)
        Me.GB_IWCR_Waste_17.PerformLayout()
        Me.GB_IWCR_Waste_18.ResumeLayout(False)
        Me.GB_IWCR_Waste_20.ResumeLayout(False)
        Me.GB_IWCR_Waste_20.PerformLayout()
        Me.GB_IWCR_Waste_19.ResumeLayout(False)
        Me.GB_IWCR_Waste_19.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.GB_IWCR_Waste_27.ResumeLayout(False)
        Me.GB_IWCR_Waste_27.PerformLayout()
        Me.GB_IWCR_Waste_26.ResumeLayout(False)
        Me.GB_IWCR_Waste_26.PerformLayout()
        Me.GB_IWCR_Waste_25.ResumeLayout(False)
        Me.GB_IWCR_Waste_25.PerformLayout()
        Me.TabPage16.ResumeLayout(False)
        Me.GB_IWCR_Waste_28.ResumeLayout(False)
        Me.GB_IWCR_Waste_28.PerformLayout()
        Me.GB_IWCR_Waste_1.ResumeLayout(False)
        Me.GB_IWCR_Waste_1.PerformLayout()
        Me.GB_IWCR_Waste_2.ResumeLayout(False)
        Me.GB_IWCR_Waste_2.PerformLayout()
        Me.GB_Manifest_IndustrialWaste_A_Transshipment.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GB_A_Transshipment_6.ResumeLayout(False)
        Me.GB_A_Transshipment_6.PerformLayout()
        Me.GB_A_Transshipment_5.ResumeLayout(False)
        Me.GB_A_Transshipment_5.PerformLayout()
        Me.GB_A_Transshipment_4.ResumeLayout(False)
        Me.GB_A_Transshipment_4.PerformLayout()
        Me.GB_A_Transshipment_3.ResumeLayout(False)
        Me.GB_A_Transshipment_3.PerformLayout()
        Me.GB_A_Transshipment_2.ResumeLayout(False)
        Me.GB_A_Transshipment_2.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GB_A_Transshipment_13.ResumeLayout(False)
        Me.GB_A_Transshipment_13.PerformLayout()
        Me.GB_A_Transshipment_12.ResumeLayout(False)
        Me.GB_A_Transshipment_12.PerformLayout()
        Me.GB_A_Transshipment_11.ResumeLayout(False)
        Me.GB_A_Transshipment_11.PerformLayout()
        Me.GB_A_Transshipment_10.ResumeLayout(False)
        Me.GB_A_Transshipment_10.PerformLayout()
        Me.GB_A_Transshipment_9.ResumeLayout(False)
        Me.GB_A_Transshipment_9.PerformLayout()
        Me.GB_A_Transshipment_8.ResumeLayout(False)
        Me.GB_A_Transshipment_8.PerformLayout()
        Me.GB_A_Transshipment_7.ResumeLayout(False)
        Me.GB_A_Transshipment_7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.GB_A_Transshipment_19.ResumeLayout(False)
        Me.GB_A_Transshipment_19.PerformLayout()
        Me.GB_A_Transshipment_18.ResumeLayout(False)
        Me.GB_A_Transshipment_18.PerformLayout()
        Me.GB_A_Transshipment_17.ResumeLayout(False)
        Me.GB_A_Transshipment_17.PerformLayout()
        Me.GB_A_Transshipment_16.ResumeLayout(False)
        Me.GB_A_Transshipment_16.PerformLayout()
        Me.GB_A_Transshipment_15.ResumeLayout(False)
        Me.GB_A_Transshipment_15.PerformLayout()
        Me.GB_A_Transshipment_14.ResumeLayout(False)
        Me.GB_A_Transshipment_14.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.GB_A_Transshipment_20.ResumeLayout(False)
        Me.GB_A_Transshipment_20.PerformLayout()
        Me.GB_A_Transshipment_1.ResumeLayout(False)
        Me.GB_A_Transshipment_1.PerformLayout()
        Me.GB_Manifest_IndustrialWaste_A_Nonstop.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GB_A_Nonstop_1.ResumeLayout(False)
        Me.GB_A_Nonstop_1.PerformLayout()
        Me.GB_A_Nonstop_2.ResumeLayout(False)
        Me.GB_A_Nonstop_2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GB_A_Nonstop_3.ResumeLayout(False)
        Me.GB_A_Nonstop_3.PerformLayout()
        Me.GB_A_Nonstop_5.ResumeLayout(False)
        Me.GB_A_Nonstop_5.PerformLayout()
        Me.GB_A_Nonstop_4.ResumeLayout(False)
        Me.GB_A_Nonstop_4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GB_A_Nonstop_6.ResumeLayout(False)
        Me.GB_A_Nonstop_6.PerformLayout()
        Me.GB_A_Nonstop_7.ResumeLayout(False)
        Me.GB_A_Nonstop_7.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GB_A_Nonstop_13.ResumeLayout(False)
        Me.GB_A_Nonstop_13.PerformLayout()
        Me.GB_A_Nonstop_11.ResumeLayout(False)
        Me.GB_A_Nonstop_11.PerformLayout()
        Me.GB_A_Nonstop_10.ResumeLayout(False)
        Me.GB_A_Nonstop_10.PerformLayout()
        Me.GB_A_Nonstop_9.ResumeLayout(False)
        Me.GB_A_Nonstop_9.PerformLayout()
        Me.GB_A_Nonstop_8.ResumeLayout(False)
        Me.GB_A_Nonstop_8.PerformLayout()
        Me.GB_A_Nonstop_14.ResumeLayout(False)
        Me.GB_A_Nonstop_14.PerformLayout()
        Me.GB_A_Nonstop_12.ResumeLayout(False)
        Me.GB_A_Nonstop_12.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GB_A_Nonstop_15.ResumeLayout(False)
        Me.GB_A_Nonstop_15.PerformLayout()
        Me.GB_Grant.ResumeLayout(False)
        Me.GB_Grant.PerformLayout()
        Me.GB_Manifest_ClericalWastes.ResumeLayout(False)
        Me.GB_CW_CTIC.ResumeLayout(False)
        Me.GB_CW_CTIC.PerformLayout()
        Me.GB_CW_R.ResumeLayout(False)
        Me.GB_CW_R.PerformLayout()
        Me.GB_CW_KindQuantity.ResumeLayout(False)
        Me.GB_CW_KindQuantity.PerformLayout()
        Me.GB_CW_KQ_1.ResumeLayout(False)
        Me.GB_CW_KQ_1.PerformLayout()
        Me.GB_CW_Destination.ResumeLayout(False)
        Me.GB_CW_Destination.PerformLayout()
        Me.GB_CW_DenpyouCreater.ResumeLayout(False)
        Me.GB_CW_DenpyouCreater.PerformLayout()
        Me.GB_CW_DischargeOfficePerson.ResumeLayout(False)
        Me.GB_CW_JGyousya.ResumeLayout(False)
        Me.GB_CW_JGyousya.PerformLayout()
        Me.GB_CW_DOP_2.ResumeLayout(False)
        Me.GB_CW_DOP_2.PerformLayout()
        Me.GB_CW_Create.ResumeLayout(False)
        Me.GB_CW_Create.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
