Option Explicit On

Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

#Region "設計メソッド"

    ''' <summary>
    ''' 設計項目のコンポーネントを初期化する時に使用します
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'Txt_DOP_DPName2
        '
        Me.Txt_DOP_DPName2.Location = New System.Drawing.Point(113, 123)
        Me.Txt_DOP_DPName2.Name = "Txt_DOP_DPName2"
        Me.Txt_DOP_DPName2.Size = New System.Drawing.Size(323, 19)
        Me.Txt_DOP_DPName2.TabIndex = 10
        '
        'Txt_DOP_DPAddress1
        '
        Me.Txt_DOP_DPAddress1.Location = New System.Drawing.Point(113, 60)
        Me.Txt_DOP_DPAddress1.Name = "Txt_DOP_DPAddress1"
        Me.Txt_DOP_DPAddress1.Size = New System.Drawing.Size(323, 19)
        Me.Txt_DOP_DPAddress1.TabIndex = 6
        Me.Txt_DOP_DPAddress1.Text = "東京都架空区見本町1-2-3"
        '
        'Txt_DOP_DPName1
        '
        Me.Txt_DOP_DPName1.Location = New System.Drawing.Point(113, 102)
        Me.Txt_DOP_DPName1.Name = "Txt_DOP_DPName1"
        Me.Txt_DOP_DPName1.Size = New System.Drawing.Size(323, 19)
        Me.Txt_DOP_DPName1.TabIndex = 9
        '
        'Txt_DOP_DPAddress2
        '
        Me.Txt_DOP_DPAddress2.Location = New System.Drawing.Point(113, 81)
        Me.Txt_DOP_DPAddress2.Name = "Txt_DOP_DPAddress2"
        Me.Txt_DOP_DPAddress2.Size = New System.Drawing.Size(323, 19)
        Me.Txt_DOP_DPAddress2.TabIndex = 7
        '
        'GB_Create
        '
        Me.GB_Create.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Create.Border3D = False
        Me.GB_Create.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Create.BorderColor = System.Drawing.Color.White
        Me.GB_Create.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Create.BorderWidth = 1
        Me.GB_Create.Controls.Add(Me.Txt_CreateTime)
        Me.GB_Create.Controls.Add(Me.Btn_CreateDate)
        Me.GB_Create.Controls.Add(Me.Lbl_CreateDate)
        Me.GB_Create.Controls.Add(Me.Txt_CreateDate)
        Me.GB_Create.Controls.Add(Me.Txt_PrintNo)
        Me.GB_Create.Controls.Add(Me.Lbl_PrintNo1)
        Me.GB_Create.Controls.Add(Me.Lbl_CreateTime)
        Me.GB_Create.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_Create.Location = New System.Drawing.Point(0, 0)
        Me.GB_Create.Name = "GB_Create"
        Me.GB_Create.Size = New System.Drawing.Size(468, 43)
        Me.GB_Create.TabIndex = 0
        Me.GB_Create.TabStop = False
        Me.GB_Create.Text = "伝票作成"
        Me.GB_Create.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Background
        '
        'Txt_CreateTime
        '
        Me.Txt_CreateTime.Location = New System.Drawing.Point(146, 18)
        Me.Txt_CreateTime.MaxLength = 2
        Me.Txt_CreateTime.Name = "Txt_CreateTime"
        Me.Txt_CreateTime.Size = New System.Drawing.Size(26, 19)
        Me.Txt_CreateTime.TabIndex = 3
        Me.Txt_CreateTime.Text = "99"
        Me.Txt_CreateTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_CreateDate
        '
        Me.Btn_CreateDate.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CreateDate.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CreateDate.Location = New System.Drawing.Point(123, 18)
        Me.Btn_CreateDate.Name = "Btn_CreateDate"
        Me.Btn_CreateDate.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CreateDate.TabIndex = 2
        Me.Btn_CreateDate.TabStop = False
        Me.Btn_CreateDate.UseVisualStyleBackColor = False
        '
        'Lbl_CreateDate
        '
        Me.Lbl_CreateDate.AutoSize = True
        Me.Lbl_CreateDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CreateDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_CreateDate.Location = New System.Drawing.Point(14, 21)
        Me.Lbl_CreateDate.Name = "Lbl_CreateDate"
        Me.Lbl_CreateDate.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CreateDate.TabIndex = 0
        Me.Lbl_CreateDate.Text = "日付"
        '
        'Txt_CreateDate
        '
        Me.Txt_CreateDate.Location = New System.Drawing.Point(49, 17)
        Me.Txt_CreateDate.Name = "Txt_CreateDate"
        Me.Txt_CreateDate.Size = New System.Drawing.Size(74, 19)
        Me.Txt_CreateDate.TabIndex = 1
        Me.Txt_CreateDate.Text = "9999/99/99"
        '
        'Txt_PrintNo
        '
        Me.Txt_PrintNo.Location = New System.Drawing.Point(389, 18)
        Me.Txt_PrintNo.Name = "Txt_PrintNo"
        Me.Txt_PrintNo.Size = New System.Drawing.Size(44, 19)
        Me.Txt_PrintNo.TabIndex = 6
        Me.Txt_PrintNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_PrintNo1
        '
        Me.Lbl_PrintNo1.AutoSize = True
        Me.Lbl_PrintNo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_PrintNo1.Location = New System.Drawing.Point(329, 21)
        Me.Lbl_PrintNo1.Name = "Lbl_PrintNo1"
        Me.Lbl_PrintNo1.Size = New System.Drawing.Size(117, 12)
        Me.Lbl_PrintNo1.TabIndex = 5
        Me.Lbl_PrintNo1.Text = "発行番号(　　　　　　　)"
        '
        'Lbl_CreateTime
        '
        Me.Lbl_CreateTime.AutoSize = True
        Me.Lbl_CreateTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CreateTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_CreateTime.Location = New System.Drawing.Point(178, 21)
        Me.Lbl_CreateTime.Name = "Lbl_CreateTime"
        Me.Lbl_CreateTime.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_CreateTime.TabIndex = 4
        Me.Lbl_CreateTime.Text = "時"
        '
        'GB_Manifest_IndustrialWaste_Construction_Relation_Waste
        '
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Border3D = False
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.BorderColor = System.Drawing.Color.White
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.BorderWidth = 1
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Controls.Add(Me.TabControl3)
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Controls.Add(Me.GB_IWCR_Waste_1)
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.GBBackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Location = New System.Drawing.Point(1408, 134)
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Name = "GB_Manifest_IndustrialWaste_Construction_Relation_Waste"
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Size = New System.Drawing.Size(921, 579)
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.TabIndex = 4
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.TabStop = False
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.Text = "産業廃棄物管理票(建設関連廃棄物マニフェスト)"
        Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Background
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage10)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Controls.Add(Me.TabPage12)
        Me.TabControl3.Controls.Add(Me.TabPage13)
        Me.TabControl3.Controls.Add(Me.TabPage14)
        Me.TabControl3.Controls.Add(Me.TabPage15)
        Me.TabControl3.Controls.Add(Me.TabPage16)
        Me.TabControl3.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl3.Location = New System.Drawing.Point(0, 92)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(921, 481)
        Me.TabControl3.TabIndex = 1
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage10.Controls.Add(Me.GB_IWCR_Waste_4)
        Me.TabPage10.Controls.Add(Me.GB_IWCR_Waste_3)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(913, 455)
        Me.TabPage10.TabIndex = 0
        Me.TabPage10.Text = "排出事業者"
        '
        'GB_IWCR_Waste_4
        '
        Me.GB_IWCR_Waste_4.Border3D = False
        Me.GB_IWCR_Waste_4.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_4.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_4.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_4.BorderWidth = 1
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Lbl_IWCR_Waste_16_Zip)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Txt_IWCR_Waste_14)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Lbl_IWCR_Waste_14)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Btn_IWCR_Waste_16_Zip)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Btn_IWCR_Waste_14_Write)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Btn_IWCR_Waste_14)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Lbl_IWCR_Waste_18)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Txt_IWCR_Waste_18)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Txt_IWCR_Waste_17)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Lbl_IWCR_Waste_17)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Txt_IWCR_Waste_19)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Lbl_IWCR_Waste_19)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Txt_IWCR_Waste_16)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Txt_IWCR_Waste_15)
        Me.GB_IWCR_Waste_4.Controls.Add(Me.Lbl_IWCR_Waste_15)
        Me.GB_IWCR_Waste_4.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_4.Location = New System.Drawing.Point(464, 9)
        Me.GB_IWCR_Waste_4.Name = "GB_IWCR_Waste_4"
        Me.GB_IWCR_Waste_4.Size = New System.Drawing.Size(430, 150)
        Me.GB_IWCR_Waste_4.TabIndex = 1
        Me.GB_IWCR_Waste_4.TabStop = False
        Me.GB_IWCR_Waste_4.Text = "事業場"
        Me.GB_IWCR_Waste_4.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Background
        '
        'Lbl_IWCR_Waste_16_Zip
        '
        Me.Lbl_IWCR_Waste_16_Zip.AutoSize = True
        Me.Lbl_IWCR_Waste_16_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_16_Zip.Location = New System.Drawing.Point(8, 63)
        Me.Lbl_IWCR_Waste_16_Zip.Name = "Lbl_IWCR_Waste_16_Zip"
        Me.Lbl_IWCR_Waste_16_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_16_Zip.TabIndex = 6
        Me.Lbl_IWCR_Waste_16_Zip.Text = "郵便番号"
        '
        'Txt_IWCR_Waste_14
        '
        Me.Txt_IWCR_Waste_14.Location = New System.Drawing.Point(106, 18)
        Me.Txt_IWCR_Waste_14.Name = "Txt_IWCR_Waste_14"
        Me.Txt_IWCR_Waste_14.Size = New System.Drawing.Size(69, 19)
        Me.Txt_IWCR_Waste_14.TabIndex = 1
        '
        'Lbl_IWCR_Waste_14
        '
        Me.Lbl_IWCR_Waste_14.AutoSize = True
        Me.Lbl_IWCR_Waste_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_14.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_IWCR_Waste_14.Name = "Lbl_IWCR_Waste_14"
        Me.Lbl_IWCR_Waste_14.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_14.TabIndex = 0
        Me.Lbl_IWCR_Waste_14.Text = "事業場№"
        '
        'Btn_IWCR_Waste_16_Zip
        '
        Me.Btn_IWCR_Waste_16_Zip.Enabled = False
        Me.Btn_IWCR_Waste_16_Zip.Location = New System.Drawing.Point(233, 11)
        Me.Btn_IWCR_Waste_16_Zip.Name = "Btn_IWCR_Waste_16_Zip"
        Me.Btn_IWCR_Waste_16_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_IWCR_Waste_16_Zip.TabIndex = 14
        Me.Btn_IWCR_Waste_16_Zip.Text = "郵便番号"
        Me.Btn_IWCR_Waste_16_Zip.UseVisualStyleBackColor = True
        Me.Btn_IWCR_Waste_16_Zip.Visible = False
        '
        'Btn_IWCR_Waste_14_Write
        '
        Me.Btn_IWCR_Waste_14_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_14_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_14_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_14_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_14_Write.Location = New System.Drawing.Point(192, 18)
        Me.Btn_IWCR_Waste_14_Write.Name = "Btn_IWCR_Waste_14_Write"
        Me.Btn_IWCR_Waste_14_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_14_Write.TabIndex = 3
        Me.Btn_IWCR_Waste_14_Write.TabStop = False
        Me.Btn_IWCR_Waste_14_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_14
        '
        Me.Btn_IWCR_Waste_14.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_14.Location = New System.Drawing.Point(175, 18)
        Me.Btn_IWCR_Waste_14.Name = "Btn_IWCR_Waste_14"
        Me.Btn_IWCR_Waste_14.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_14.TabIndex = 2
        Me.Btn_IWCR_Waste_14.TabStop = False
        Me.Btn_IWCR_Waste_14.UseVisualStyleBackColor = True
        '
        'Lbl_IWCR_Waste_18
        '
        Me.Lbl_IWCR_Waste_18.AutoSize = True
        Me.Lbl_IWCR_Waste_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_18.Location = New System.Drawing.Point(8, 105)
        Me.Lbl_IWCR_Waste_18.Name = "Lbl_IWCR_Waste_18"
        Me.Lbl_IWCR_Waste_18.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_18.TabIndex = 10
        Me.Lbl_IWCR_Waste_18.Text = "名称"
        '
        'Txt_IWCR_Waste_18
        '
        Me.Txt_IWCR_Waste_18.Location = New System.Drawing.Point(106, 102)
        Me.Txt_IWCR_Waste_18.Name = "Txt_IWCR_Waste_18"
        Me.Txt_IWCR_Waste_18.Size = New System.Drawing.Size(315, 19)
        Me.Txt_IWCR_Waste_18.TabIndex = 11
        '
        'Txt_IWCR_Waste_17
        '
        Me.Txt_IWCR_Waste_17.Location = New System.Drawing.Point(106, 81)
        Me.Txt_IWCR_Waste_17.Name = "Txt_IWCR_Waste_17"
        Me.Txt_IWCR_Waste_17.Size = New System.Drawing.Size(315, 19)
        Me.Txt_IWCR_Waste_17.TabIndex = 9
        Me.Txt_IWCR_Waste_17.Text = "東京都架空区見本町1-2-3"
        '
        'Lbl_IWCR_Waste_17
        '
        Me.Lbl_IWCR_Waste_17.AutoSize = True
        Me.Lbl_IWCR_Waste_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_17.Location = New System.Drawing.Point(8, 84)
        Me.Lbl_IWCR_Waste_17.Name = "Lbl_IWCR_Waste_17"
        Me.Lbl_IWCR_Waste_17.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_17.TabIndex = 8
        Me.Lbl_IWCR_Waste_17.Text = "所在地"
        '
        'Txt_IWCR_Waste_19
        '
        Me.Txt_IWCR_Waste_19.Location = New System.Drawing.Point(106, 123)
        Me.Txt_IWCR_Waste_19.Name = "Txt_IWCR_Waste_19"
        Me.Txt_IWCR_Waste_19.Size = New System.Drawing.Size(140, 19)
        Me.Txt_IWCR_Waste_19.TabIndex = 13
        Me.Txt_IWCR_Waste_19.Text = "000-000-0000 0000"
        '
        'Lbl_IWCR_Waste_19
        '
        Me.Lbl_IWCR_Waste_19.AutoSize = True
        Me.Lbl_IWCR_Waste_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_19.Location = New System.Drawing.Point(8, 126)
        Me.Lbl_IWCR_Waste_19.Name = "Lbl_IWCR_Waste_19"
        Me.Lbl_IWCR_Waste_19.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_19.TabIndex = 12
        Me.Lbl_IWCR_Waste_19.Text = "電話番号"
        '
        'Txt_IWCR_Waste_16
        '
        Me.Txt_IWCR_Waste_16.Location = New System.Drawing.Point(106, 60)
        Me.Txt_IWCR_Waste_16.Name = "Txt_IWCR_Waste_16"
        Me.Txt_IWCR_Waste_16.Size = New System.Drawing.Size(59, 19)
        Me.Txt_IWCR_Waste_16.TabIndex = 7
        Me.Txt_IWCR_Waste_16.Text = "999-9999"
        '
        'Txt_IWCR_Waste_15
        '
        Me.Txt_IWCR_Waste_15.Location = New System.Drawing.Point(106, 39)
        Me.Txt_IWCR_Waste_15.Name = "Txt_IWCR_Waste_15"
        Me.Txt_IWCR_Waste_15.Size = New System.Drawing.Size(273, 19)
        Me.Txt_IWCR_Waste_15.TabIndex = 5
        '
        'Lbl_IWCR_Waste_15
        '
        Me.Lbl_IWCR_Waste_15.AutoSize = True
        Me.Lbl_IWCR_Waste_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_15.Location = New System.Drawing.Point(8, 42)
        Me.Lbl_IWCR_Waste_15.Name = "Lbl_IWCR_Waste_15"
        Me.Lbl_IWCR_Waste_15.Size = New System.Drawing.Size(85, 12)
        Me.Lbl_IWCR_Waste_15.TabIndex = 4
        Me.Lbl_IWCR_Waste_15.Text = "事業場(作業所)"
        '
        'GB_IWCR_Waste_3
        '
        Me.GB_IWCR_Waste_3.Border3D = False
        Me.GB_IWCR_Waste_3.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_3.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_3.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_3.BorderWidth = 1
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Lbl_IWCR_Waste_10_Zip)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Txt_IWCR_Waste_8)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Lbl_IWCR_Waste_8)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Btn_IWCR_Waste_10_Zip)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Btn_IWCR_Waste_8_Write)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Btn_IWCR_Waste_8)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Lbl_IWCR_Waste_12)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Txt_IWCR_Waste_12)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Txt_IWCR_Waste_11)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Lbl_IWCR_Waste_11)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Txt_IWCR_Waste_13)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Lbl_IWCR_Waste_13)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Txt_IWCR_Waste_10)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Txt_IWCR_Waste_9)
        Me.GB_IWCR_Waste_3.Controls.Add(Me.Lbl_IWCR_Waste_9)
        Me.GB_IWCR_Waste_3.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_3.Location = New System.Drawing.Point(17, 9)
        Me.GB_IWCR_Waste_3.Name = "GB_IWCR_Waste_3"
        Me.GB_IWCR_Waste_3.Size = New System.Drawing.Size(430, 150)
        Me.GB_IWCR_Waste_3.TabIndex = 0
        Me.GB_IWCR_Waste_3.TabStop = False
        Me.GB_IWCR_Waste_3.Text = "事業者"
        Me.GB_IWCR_Waste_3.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Background
        '
        'Lbl_IWCR_Waste_10_Zip
        '
        Me.Lbl_IWCR_Waste_10_Zip.AutoSize = True
        Me.Lbl_IWCR_Waste_10_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_10_Zip.Location = New System.Drawing.Point(8, 63)
        Me.Lbl_IWCR_Waste_10_Zip.Name = "Lbl_IWCR_Waste_10_Zip"
        Me.Lbl_IWCR_Waste_10_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_10_Zip.TabIndex = 6
        Me.Lbl_IWCR_Waste_10_Zip.Text = "郵便番号"
        '
        'Txt_IWCR_Waste_8
        '
        Me.Txt_IWCR_Waste_8.Location = New System.Drawing.Point(106, 18)
        Me.Txt_IWCR_Waste_8.Name = "Txt_IWCR_Waste_8"
        Me.Txt_IWCR_Waste_8.Size = New System.Drawing.Size(69, 19)
        Me.Txt_IWCR_Waste_8.TabIndex = 1
        '
        'Lbl_IWCR_Waste_8
        '
        Me.Lbl_IWCR_Waste_8.AutoSize = True
        Me.Lbl_IWCR_Waste_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_8.Location = New System.Drawing.Point(8, 21)
        Me.Lbl_IWCR_Waste_8.Name = "Lbl_IWCR_Waste_8"
        Me.Lbl_IWCR_Waste_8.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_8.TabIndex = 0
        Me.Lbl_IWCR_Waste_8.Text = "事業者№"
        '
        'Btn_IWCR_Waste_10_Zip
        '
        Me.Btn_IWCR_Waste_10_Zip.Enabled = False
        Me.Btn_IWCR_Waste_10_Zip.Location = New System.Drawing.Point(235, 10)
        Me.Btn_IWCR_Waste_10_Zip.Name = "Btn_IWCR_Waste_10_Zip"
        Me.Btn_IWCR_Waste_10_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_IWCR_Waste_10_Zip.TabIndex = 14
        Me.Btn_IWCR_Waste_10_Zip.Text = "郵便番号"
        Me.Btn_IWCR_Waste_10_Zip.UseVisualStyleBackColor = True
        Me.Btn_IWCR_Waste_10_Zip.Visible = False
        '
        'Btn_IWCR_Waste_8_Write
        '
        Me.Btn_IWCR_Waste_8_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IWCR_Waste_8_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_IWCR_Waste_8_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_8_Write.ImageKey = "(なし)"
        Me.Btn_IWCR_Waste_8_Write.Location = New System.Drawing.Point(192, 18)
        Me.Btn_IWCR_Waste_8_Write.Name = "Btn_IWCR_Waste_8_Write"
        Me.Btn_IWCR_Waste_8_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_8_Write.TabIndex = 3
        Me.Btn_IWCR_Waste_8_Write.TabStop = False
        Me.Btn_IWCR_Waste_8_Write.UseVisualStyleBackColor = False
        '
        'Btn_IWCR_Waste_8
        '
        Me.Btn_IWCR_Waste_8.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IWCR_Waste_8.Location = New System.Drawing.Point(175, 18)
        Me.Btn_IWCR_Waste_8.Name = "Btn_IWCR_Waste_8"
        Me.Btn_IWCR_Waste_8.Size = New System.Drawing.Size(17, 18)
        Me.Btn_IWCR_Waste_8.TabIndex = 2
        Me.Btn_IWCR_Waste_8.TabStop = False
        Me.Btn_IWCR_Waste_8.UseVisualStyleBackColor = True
        '
        'Lbl_IWCR_Waste_12
        '
        Me.Lbl_IWCR_Waste_12.AutoSize = True
        Me.Lbl_IWCR_Waste_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_12.Location = New System.Drawing.Point(8, 105)
        Me.Lbl_IWCR_Waste_12.Name = "Lbl_IWCR_Waste_12"
        Me.Lbl_IWCR_Waste_12.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_IWCR_Waste_12.TabIndex = 10
        Me.Lbl_IWCR_Waste_12.Text = "氏名又は名称"
        '
        'Txt_IWCR_Waste_12
        '
        Me.Txt_IWCR_Waste_12.Location = New System.Drawing.Point(106, 102)
        Me.Txt_IWCR_Waste_12.Name = "Txt_IWCR_Waste_12"
        Me.Txt_IWCR_Waste_12.Size = New System.Drawing.Size(315, 19)
        Me.Txt_IWCR_Waste_12.TabIndex = 11
        '
        'Txt_IWCR_Waste_11
        '
        Me.Txt_IWCR_Waste_11.Location = New System.Drawing.Point(106, 81)
        Me.Txt_IWCR_Waste_11.Name = "Txt_IWCR_Waste_11"
        Me.Txt_IWCR_Waste_11.Size = New System.Drawing.Size(315, 19)
        Me.Txt_IWCR_Waste_11.TabIndex = 9
        Me.Txt_IWCR_Waste_11.Text = "東京都架空区見本町1-2-3"
        '
        'Lbl_IWCR_Waste_11
        '
        Me.Lbl_IWCR_Waste_11.AutoSize = True
        Me.Lbl_IWCR_Waste_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_11.Location = New System.Drawing.Point(8, 84)
        Me.Lbl_IWCR_Waste_11.Name = "Lbl_IWCR_Waste_11"
        Me.Lbl_IWCR_Waste_11.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_IWCR_Waste_11.TabIndex = 8
        Me.Lbl_IWCR_Waste_11.Text = "住所"
        '
        'Txt_IWCR_Waste_13
        '
        Me.Txt_IWCR_Waste_13.Location = New System.Drawing.Point(106, 123)
        Me.Txt_IWCR_Waste_13.Name = "Txt_IWCR_Waste_13"
        Me.Txt_IWCR_Waste_13.Size = New System.Drawing.Size(140, 19)
        Me.Txt_IWCR_Waste_13.TabIndex = 13
        Me.Txt_IWCR_Waste_13.Text = "000-000-0000 0000"
        '
        'Lbl_IWCR_Waste_13
        '
        Me.Lbl_IWCR_Waste_13.AutoSize = True
        Me.Lbl_IWCR_Waste_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_13.Location = New System.Drawing.Point(8, 126)
        Me.Lbl_IWCR_Waste_13.Name = "Lbl_IWCR_Waste_13"
        Me.Lbl_IWCR_Waste_13.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_IWCR_Waste_13.TabIndex = 12
        Me.Lbl_IWCR_Waste_13.Text = "電話番号"
        '
        'Txt_IWCR_Waste_10
        '
        Me.Txt_IWCR_Waste_10.Location = New System.Drawing.Point(106, 60)
        Me.Txt_IWCR_Waste_10.Name = "Txt_IWCR_Waste_10"
        Me.Txt_IWCR_Waste_10.Size = New System.Drawing.Size(59, 19)
        Me.Txt_IWCR_Waste_10.TabIndex = 7
        Me.Txt_IWCR_Waste_10.Text = "999-9999"
        '
        'Txt_IWCR_Waste_9
        '
        Me.Txt_IWCR_Waste_9.Location = New System.Drawing.Point(106, 39)
        Me.Txt_IWCR_Waste_9.Name = "Txt_IWCR_Waste_9"
        Me.Txt_IWCR_Waste_9.Size = New System.Drawing.Size(273, 19)
        Me.Txt_IWCR_Waste_9.TabIndex = 5
        '
        'Lbl_IWCR_Waste_9
        '
        Me.Lbl_IWCR_Waste_9.AutoSize = True
        Me.Lbl_IWCR_Waste_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_IWCR_Waste_9.Location = New System.Drawing.Point(8, 42)
        Me.Lbl_IWCR_Waste_9.Name = "Lbl_IWCR_Waste_9"
        Me.Lbl_IWCR_Waste_9.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_IWCR_Waste_9.TabIndex = 4
        Me.Lbl_IWCR_Waste_9.Text = "事業者"
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage11.Controls.Add(Me.GB_IWCR_Waste_5)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(913, 455)
        Me.TabPage11.TabIndex = 1
        Me.TabPage11.Text = "産業廃棄物の種類"
        '
        'GB_IWCR_Waste_5
        '
        Me.GB_IWCR_Waste_5.Border3D = False
        Me.GB_IWCR_Waste_5.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_5.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_5.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_5.BorderWidth = 1
        Me.GB_IWCR_Waste_5.Controls.Add(Me.GB_IWCR_Waste_10)
        Me.GB_IWCR_Waste_5.Controls.Add(Me.GB_IWCR_Waste_9)
        Me.GB_IWCR_Waste_5.Controls.Add(Me.GB_IWCR_Waste_8)
        Me.GB_IWCR_Waste_5.Controls.Add(Me.GB_IWCR_Waste_7)
        Me.GB_IWCR_Waste_5.Controls.Add(Me.GB_IWCR_Waste_6)
        Me.GB_IWCR_Waste_5.Controls.Add(Me.Cmb_IWCR_Waste_20)
        Me.GB_IWCR_Waste_5.Controls.Add(Me.Txt_IWCR_Waste_20)
        Me.GB_IWCR_Waste_5.Controls.Add(Me.Lbl_IWCR_Waste_20)
        Me.GB_IWCR_Waste_5.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_5.Location = New System.Drawing.Point(13, 9)
        Me.GB_IWCR_Waste_5.Name = "GB_IWCR_Waste_5"
        Me.GB_IWCR_Waste_5.Size = New System.Drawing.Size(887, 436)
        Me.GB_IWCR_Waste_5.TabIndex = 0
        Me.GB_IWCR_Waste_5.TabStop = False
        Me.GB_IWCR_Waste_5.Text = "産業廃棄物の種類"
        Me.GB_IWCR_Waste_5.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Background
        '
        'GB_IWCR_Waste_10
        '
        Me.GB_IWCR_Waste_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_10.Border3D = False
        Me.GB_IWCR_Waste_10.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_10.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_10.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_10.BorderWidth = 1
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Chk_IWCR_Waste_42)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Txt_IWCR_Waste_68)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Txt_IWCR_Waste_67)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Txt_IWCR_Waste_66)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Chk_IWCR_Waste_41)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Chk_IWCR_Waste_40)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Chk_IWCR_Waste_39)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Chk_IWCR_Waste_38)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Chk_IWCR_Waste_37)
        Me.GB_IWCR_Waste_10.Controls.Add(Me.Chk_IWCR_Waste_36)
        Me.GB_IWCR_Waste_10.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_10.Location = New System.Drawing.Point(449, 243)
        Me.GB_IWCR_Waste_10.Name = "GB_IWCR_Waste_10"
        Me.GB_IWCR_Waste_10.Size = New System.Drawing.Size(111, 186)
        Me.GB_IWCR_Waste_10.TabIndex = 7
        Me.GB_IWCR_Waste_10.TabStop = False
        Me.GB_IWCR_Waste_10.Text = "荷姿"
        Me.GB_IWCR_Waste_10.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Background
        '
        'Chk_IWCR_Waste_42
        '
        Me.Chk_IWCR_Waste_42.AutoSize = True
        Me.Chk_IWCR_Waste_42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_42.Location = New System.Drawing.Point(6, 158)
        Me.Chk_IWCR_Waste_42.Name = "Chk_IWCR_Waste_42"
        Me.Chk_IWCR_Waste_42.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_42.TabIndex = 8
        Me.Chk_IWCR_Waste_42.UseVisualStyleBackColor = False
        '
        'Txt_IWCR_Waste_68
        '
        Me.Txt_IWCR_Waste_68.Location = New System.Drawing.Point(27, 155)
        Me.Txt_IWCR_Waste_68.Name = "Txt_IWCR_Waste_68"
        Me.Txt_IWCR_Waste_68.Size = New System.Drawing.Size(64, 19)
        Me.Txt_IWCR_Waste_68.TabIndex = 9
        '
        'Txt_IWCR_Waste_67
        '
        Me.Txt_IWCR_Waste_67.Location = New System.Drawing.Point(27, 132)
        Me.Txt_IWCR_Waste_67.Name = "Txt_IWCR_Waste_67"
        Me.Txt_IWCR_Waste_67.Size = New System.Drawing.Size(64, 19)
        Me.Txt_IWCR_Waste_67.TabIndex = 7
        '
        'Txt_IWCR_Waste_66
        '
        Me.Txt_IWCR_Waste_66.Location = New System.Drawing.Point(27, 109)
        Me.Txt_IWCR_Waste_66.Name = "Txt_IWCR_Waste_66"
        Me.Txt_IWCR_Waste_66.Size = New System.Drawing.Size(64, 19)
        Me.Txt_IWCR_Waste_66.TabIndex = 5
        '
        'Chk_IWCR_Waste_41
        '
        Me.Chk_IWCR_Waste_41.AutoSize = True
        Me.Chk_IWCR_Waste_41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_41.Location = New System.Drawing.Point(6, 135)
        Me.Chk_IWCR_Waste_41.Name = "Chk_IWCR_Waste_41"
        Me.Chk_IWCR_Waste_41.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_41.TabIndex = 6
        Me.Chk_IWCR_Waste_41.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_40
        '
        Me.Chk_IWCR_Waste_40.AutoSize = True
        Me.Chk_IWCR_Waste_40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_40.Location = New System.Drawing.Point(6, 112)
        Me.Chk_IWCR_Waste_40.Name = "Chk_IWCR_Waste_40"
        Me.Chk_IWCR_Waste_40.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_40.TabIndex = 4
        Me.Chk_IWCR_Waste_40.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_39
        '
        Me.Chk_IWCR_Waste_39.AutoSize = True
        Me.Chk_IWCR_Waste_39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_39.Location = New System.Drawing.Point(6, 89)
        Me.Chk_IWCR_Waste_39.Name = "Chk_IWCR_Waste_39"
        Me.Chk_IWCR_Waste_39.Size = New System.Drawing.Size(46, 16)
        Me.Chk_IWCR_Waste_39.TabIndex = 3
        Me.Chk_IWCR_Waste_39.Text = "4 袋"
        Me.Chk_IWCR_Waste_39.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_38
        '
        Me.Chk_IWCR_Waste_38.AutoSize = True
        Me.Chk_IWCR_Waste_38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_38.Location = New System.Drawing.Point(6, 66)
        Me.Chk_IWCR_Waste_38.Name = "Chk_IWCR_Waste_38"
        Me.Chk_IWCR_Waste_38.Size = New System.Drawing.Size(73, 16)
        Me.Chk_IWCR_Waste_38.TabIndex = 2
        Me.Chk_IWCR_Waste_38.Text = "3 ドラム缶"
        Me.Chk_IWCR_Waste_38.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_37
        '
        Me.Chk_IWCR_Waste_37.AutoSize = True
        Me.Chk_IWCR_Waste_37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_37.Location = New System.Drawing.Point(6, 43)
        Me.Chk_IWCR_Waste_37.Name = "Chk_IWCR_Waste_37"
        Me.Chk_IWCR_Waste_37.Size = New System.Drawing.Size(70, 16)
        Me.Chk_IWCR_Waste_37.TabIndex = 1
        Me.Chk_IWCR_Waste_37.Text = "2 コンテナ"
        Me.Chk_IWCR_Waste_37.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_36
        '
        Me.Chk_IWCR_Waste_36.AutoSize = True
        Me.Chk_IWCR_Waste_36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_36.Location = New System.Drawing.Point(6, 20)
        Me.Chk_IWCR_Waste_36.Name = "Chk_IWCR_Waste_36"
        Me.Chk_IWCR_Waste_36.Size = New System.Drawing.Size(52, 16)
        Me.Chk_IWCR_Waste_36.TabIndex = 0
        Me.Chk_IWCR_Waste_36.Text = "1 バラ"
        Me.Chk_IWCR_Waste_36.UseVisualStyleBackColor = False
        '
        'GB_IWCR_Waste_9
        '
        Me.GB_IWCR_Waste_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_9.Border3D = False
        Me.GB_IWCR_Waste_9.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_9.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_9.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_9.BorderWidth = 1
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Chk_IWCR_Waste_35)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Txt_IWCR_Waste_65)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Txt_IWCR_Waste_64)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Txt_IWCR_Waste_63)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Txt_IWCR_Waste_62)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Chk_IWCR_Waste_34)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Chk_IWCR_Waste_33)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Chk_IWCR_Waste_32)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Chk_IWCR_Waste_31)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Chk_IWCR_Waste_30)
        Me.GB_IWCR_Waste_9.Controls.Add(Me.Chk_IWCR_Waste_29)
        Me.GB_IWCR_Waste_9.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_9.Location = New System.Drawing.Point(245, 243)
        Me.GB_IWCR_Waste_9.Name = "GB_IWCR_Waste_9"
        Me.GB_IWCR_Waste_9.Size = New System.Drawing.Size(193, 186)
        Me.GB_IWCR_Waste_9.TabIndex = 6
        Me.GB_IWCR_Waste_9.TabStop = False
        Me.GB_IWCR_Waste_9.Text = "形状"
        Me.GB_IWCR_Waste_9.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Background
        '
        'Chk_IWCR_Waste_35
        '
        Me.Chk_IWCR_Waste_35.AutoSize = True
        Me.Chk_IWCR_Waste_35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_35.Location = New System.Drawing.Point(6, 158)
        Me.Chk_IWCR_Waste_35.Name = "Chk_IWCR_Waste_35"
        Me.Chk_IWCR_Waste_35.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_35.TabIndex = 9
        Me.Chk_IWCR_Waste_35.UseVisualStyleBackColor = False
        '
        'Txt_IWCR_Waste_65
        '
        Me.Txt_IWCR_Waste_65.Location = New System.Drawing.Point(27, 155)
        Me.Txt_IWCR_Waste_65.Name = "Txt_IWCR_Waste_65"
        Me.Txt_IWCR_Waste_65.Size = New System.Drawing.Size(64, 19)
        Me.Txt_IWCR_Waste_65.TabIndex = 10
        '
        'Txt_IWCR_Waste_64
        '
        Me.Txt_IWCR_Waste_64.Location = New System.Drawing.Point(27, 132)
        Me.Txt_IWCR_Waste_64.Name = "Txt_IWCR_Waste_64"
        Me.Txt_IWCR_Waste_64.Size = New System.Drawing.Size(64, 19)
        Me.Txt_IWCR_Waste_64.TabIndex = 8
        '
        'Txt_IWCR_Waste_63
        '
        Me.Txt_IWCR_Waste_63.Location = New System.Drawing.Point(27, 109)
        Me.Txt_IWCR_Waste_63.Name = "Txt_IWCR_Waste_63"
        Me.Txt_IWCR_Waste_63.Size = New System.Drawing.Size(64, 19)
        Me.Txt_IWCR_Waste_63.TabIndex = 6
        '
        'Txt_IWCR_Waste_62
        '
        Me.Txt_IWCR_Waste_62.Location = New System.Drawing.Point(27, 86)
        Me.Txt_IWCR_Waste_62.Name = "Txt_IWCR_Waste_62"
        Me.Txt_IWCR_Waste_62.Size = New System.Drawing.Size(64, 19)
        Me.Txt_IWCR_Waste_62.TabIndex = 4
        '
        'Chk_IWCR_Waste_34
        '
        Me.Chk_IWCR_Waste_34.AutoSize = True
        Me.Chk_IWCR_Waste_34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_34.Location = New System.Drawing.Point(6, 135)
        Me.Chk_IWCR_Waste_34.Name = "Chk_IWCR_Waste_34"
        Me.Chk_IWCR_Waste_34.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_34.TabIndex = 7
        Me.Chk_IWCR_Waste_34.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_33
        '
        Me.Chk_IWCR_Waste_33.AutoSize = True
        Me.Chk_IWCR_Waste_33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_33.Location = New System.Drawing.Point(6, 112)
        Me.Chk_IWCR_Waste_33.Name = "Chk_IWCR_Waste_33"
        Me.Chk_IWCR_Waste_33.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_33.TabIndex = 5
        Me.Chk_IWCR_Waste_33.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_32
        '
        Me.Chk_IWCR_Waste_32.AutoSize = True
        Me.Chk_IWCR_Waste_32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_32.Location = New System.Drawing.Point(6, 89)
        Me.Chk_IWCR_Waste_32.Name = "Chk_IWCR_Waste_32"
        Me.Chk_IWCR_Waste_32.Size = New System.Drawing.Size(15, 14)
        Me.Chk_IWCR_Waste_32.TabIndex = 3
        Me.Chk_IWCR_Waste_32.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_31
        '
        Me.Chk_IWCR_Waste_31.AutoSize = True
        Me.Chk_IWCR_Waste_31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_31.Location = New System.Drawing.Point(6, 66)
        Me.Chk_IWCR_Waste_31.Name = "Chk_IWCR_Waste_31"
        Me.Chk_IWCR_Waste_31.Size = New System.Drawing.Size(66, 16)
        Me.Chk_IWCR_Waste_31.TabIndex = 2
        Me.Chk_IWCR_Waste_31.Text = "3 液　状"
        Me.Chk_IWCR_Waste_31.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_30
        '
        Me.Chk_IWCR_Waste_30.AutoSize = True
        Me.Chk_IWCR_Waste_30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_30.Location = New System.Drawing.Point(6, 43)
        Me.Chk_IWCR_Waste_30.Name = "Chk_IWCR_Waste_30"
        Me.Chk_IWCR_Waste_30.Size = New System.Drawing.Size(66, 16)
        Me.Chk_IWCR_Waste_30.TabIndex = 1
        Me.Chk_IWCR_Waste_30.Text = "2 泥　状"
        Me.Chk_IWCR_Waste_30.UseVisualStyleBackColor = False
        '
        'Chk_IWCR_Waste_29
        '
        Me.Chk_IWCR_Waste_29.AutoSize = True
        Me.Chk_IWCR_Waste_29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Chk_IWCR_Waste_29.Location = New System.Drawing.Point(6, 20)
        Me.Chk_IWCR_Waste_29.Name = "Chk_IWCR_Waste_29"
        Me.Chk_IWCR_Waste_29.Size = New System.Drawing.Size(70, 16)
        Me.Chk_IWCR_Waste_29.TabIndex = 0
        Me.Chk_IWCR_Waste_29.Text = "1 固形型"
        Me.Chk_IWCR_Waste_29.UseVisualStyleBackColor = False
        '
        'GB_IWCR_Waste_8
        '
        Me.GB_IWCR_Waste_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_8.Border3D = False
        Me.GB_IWCR_Waste_8.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_IWCR_Waste_8.BorderColor = System.Drawing.Color.White
        Me.GB_IWCR_Waste_8.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_IWCR_Waste_8.BorderWidth = 1
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_60)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_58)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Lbl_IWCR_Waste_52)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_56)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_54)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_52)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_61)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_59)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_57)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_55)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_53)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Txt_IWCR_Waste_51)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Lbl_IWCR_Waste_51)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Chk_IWCR_Waste_28)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Chk_IWCR_Waste_27)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Chk_IWCR_Waste_26)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Chk_IWCR_Waste_25)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Chk_IWCR_Waste_24)
        Me.GB_IWCR_Waste_8.Controls.Add(Me.Chk_IWCR_Waste_23)
        Me.GB_IWCR_Waste_8.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_IWCR_Waste_8.Location = New System.Drawing.Point(11, 243)
        Me.GB_IWCR_Waste_8.Name = "GB_IWCR_Waste_8"
        Me.GB_IWCR_Waste_8.Size = New System.Drawing.Size(228, 186)
        Me.GB_IWCR_Waste_8.TabIndex = 5
        Me.GB_IWCR_Waste_8.TabStop = False
        Me.GB_IWCR_Waste_8.Text = "特別管理産廃"
        Me.GB_IWCR_Waste_8.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.Background
        '
        'Txt_IWCR_Waste_60
        '
        Me.Txt_IWCR_Waste_60.Location = New System.Drawing.Point(27, 155)
        Me.Txt_IWCR_Waste_60.Name = "Txt_IWCR_Waste_60"
        Me.Txt_IWCR_Waste_60.Size = New System.Drawing.Size(127, 19)
        Me.Txt_IWCR_Waste_60.TabIndex = 17
        '
        'Txt_IWCR_Waste_58
        '
        Me.Txt_IWCR_Waste_58.Location = New System.Drawing.Point(27, 132)
    End Sub
#End Region

End Class
