Partial Class SFrm_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Lbl_CTIC_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_07.Location = New System.Drawing.Point(14, 84)
        Me.Lbl_CTIC_07.Name = "Lbl_CTIC_07"
        Me.Lbl_CTIC_07.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_CTIC_07.TabIndex = 8
        Me.Lbl_CTIC_07.Text = "業者名"
        '
        'Lbl_CTIC_06
        '
        Me.Lbl_CTIC_06.AutoSize = True
        Me.Lbl_CTIC_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_06.Location = New System.Drawing.Point(14, 63)
        Me.Lbl_CTIC_06.Name = "Lbl_CTIC_06"
        Me.Lbl_CTIC_06.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CTIC_06.TabIndex = 6
        Me.Lbl_CTIC_06.Text = "住所"
        '
        'Lbl_CTIC_05
        '
        Me.Lbl_CTIC_05.AutoSize = True
        Me.Lbl_CTIC_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_05.Location = New System.Drawing.Point(14, 21)
        Me.Lbl_CTIC_05.Name = "Lbl_CTIC_05"
        Me.Lbl_CTIC_05.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_CTIC_05.TabIndex = 0
        Me.Lbl_CTIC_05.Text = "業者№"
        '
        'Lbl_CTIC_03
        '
        Me.Lbl_CTIC_03.AutoSize = True
        Me.Lbl_CTIC_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_03.Location = New System.Drawing.Point(363, 42)
        Me.Lbl_CTIC_03.Name = "Lbl_CTIC_03"
        Me.Lbl_CTIC_03.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CTIC_03.TabIndex = 20
        Me.Lbl_CTIC_03.Text = "車両番号"
        '
        'Lbl_CTIC_02
        '
        Me.Lbl_CTIC_02.AutoSize = True
        Me.Lbl_CTIC_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_02.Location = New System.Drawing.Point(363, 21)
        Me.Lbl_CTIC_02.Name = "Lbl_CTIC_02"
        Me.Lbl_CTIC_02.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CTIC_02.TabIndex = 16
        Me.Lbl_CTIC_02.Text = "運転者名"
        '
        'Lbl_CTIC_01
        '
        Me.Lbl_CTIC_01.AutoSize = True
        Me.Lbl_CTIC_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_01.Location = New System.Drawing.Point(14, 147)
        Me.Lbl_CTIC_01.Name = "Lbl_CTIC_01"
        Me.Lbl_CTIC_01.Size = New System.Drawing.Size(76, 24)
        Me.Lbl_CTIC_01.TabIndex = 14
        Me.Lbl_CTIC_01.Text = "持込み事業者" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "登録番号"
        '
        'GB_KindQuantity
        '
        Me.GB_KindQuantity.BackColor = System.Drawing.SystemColors.Control
        Me.GB_KindQuantity.Border3D = False
        Me.GB_KindQuantity.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_KindQuantity.BorderColor = System.Drawing.Color.White
        Me.GB_KindQuantity.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_KindQuantity.BorderWidth = 1
        Me.GB_KindQuantity.Controls.Add(Me.Lbl_KQ_K01)
        Me.GB_KindQuantity.Controls.Add(Me.GB_KQ_1)
        Me.GB_KindQuantity.Controls.Add(Me.Lbl_KQ_All)
        Me.GB_KindQuantity.Controls.Add(Me.Txt_KQ_All)
        Me.GB_KindQuantity.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_KindQuantity.Location = New System.Drawing.Point(479, 111)
        Me.GB_KindQuantity.Name = "GB_KindQuantity"
        Me.GB_KindQuantity.Size = New System.Drawing.Size(447, 267)
        Me.GB_KindQuantity.TabIndex = 4
        Me.GB_KindQuantity.TabStop = False
        Me.GB_KindQuantity.Text = "事務系一般廃棄物種類・量（㎏）"
        Me.GB_KindQuantity.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.frm_Color
        '
        'Lbl_KQ_K01
        '
        Me.Lbl_KQ_K01.AutoSize = True
        Me.Lbl_KQ_K01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K01.Location = New System.Drawing.Point(324, 246)
        Me.Lbl_KQ_K01.Name = "Lbl_KQ_K01"
        Me.Lbl_KQ_K01.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K01.TabIndex = 3
        Me.Lbl_KQ_K01.Text = "Kg"
        '
        'GB_KQ_1
        '
        Me.GB_KQ_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_KQ_1.Border3D = False
        Me.GB_KQ_1.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_KQ_1.BorderColor = System.Drawing.Color.White
        Me.GB_KQ_1.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_KQ_1.BorderWidth = 1
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_01_1)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K11)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K10)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K09)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K08)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K07)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K06)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K05)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K04)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K03)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_K02)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_N_10)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_10)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_N_09)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_09)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_N_08)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_08)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_10)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_09)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_08)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_07)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_06)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_05)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_04)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_03)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_02)
        Me.GB_KQ_1.Controls.Add(Me.Txt_KQ_V_01)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_07)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_06)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_05)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_04)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_03)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_02)
        Me.GB_KQ_1.Controls.Add(Me.Lbl_KQ_01)
        Me.GB_KQ_1.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_KQ_1.Location = New System.Drawing.Point(11, 18)
        Me.GB_KQ_1.Name = "GB_KQ_1"
        Me.GB_KQ_1.Size = New System.Drawing.Size(420, 221)
        Me.GB_KQ_1.TabIndex = 0
        Me.GB_KQ_1.TabStop = False
        Me.GB_KQ_1.Text = "内　訳"
        Me.GB_KQ_1.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.frm_Color
        '
        'Lbl_KQ_01_1
        '
        Me.Lbl_KQ_01_1.AutoSize = True
        Me.Lbl_KQ_01_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_01_1.Font = New System.Drawing.Font("MS UI Gothic", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_KQ_01_1.Location = New System.Drawing.Point(54, 11)
        Me.Lbl_KQ_01_1.Name = "Lbl_KQ_01_1"
        Me.Lbl_KQ_01_1.Size = New System.Drawing.Size(71, 8)
        Me.Lbl_KQ_01_1.TabIndex = 0
        Me.Lbl_KQ_01_1.Text = "ちゅう                  かい"
        '
        'Lbl_KQ_K11
        '
        Me.Lbl_KQ_K11.AutoSize = True
        Me.Lbl_KQ_K11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K11.Location = New System.Drawing.Point(313, 202)
        Me.Lbl_KQ_K11.Name = "Lbl_KQ_K11"
        Me.Lbl_KQ_K11.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K11.TabIndex = 32
        Me.Lbl_KQ_K11.Text = "Kg"
        '
        'Lbl_KQ_K10
        '
        Me.Lbl_KQ_K10.AutoSize = True
        Me.Lbl_KQ_K10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K10.Location = New System.Drawing.Point(313, 182)
        Me.Lbl_KQ_K10.Name = "Lbl_KQ_K10"
        Me.Lbl_KQ_K10.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K10.TabIndex = 28
        Me.Lbl_KQ_K10.Text = "Kg"
        '
        'Lbl_KQ_K09
        '
        Me.Lbl_KQ_K09.AutoSize = True
        Me.Lbl_KQ_K09.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K09.Location = New System.Drawing.Point(313, 162)
        Me.Lbl_KQ_K09.Name = "Lbl_KQ_K09"
        Me.Lbl_KQ_K09.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K09.TabIndex = 24
        Me.Lbl_KQ_K09.Text = "Kg"
        '
        'Lbl_KQ_K08
        '
        Me.Lbl_KQ_K08.AutoSize = True
        Me.Lbl_KQ_K08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K08.Location = New System.Drawing.Point(313, 142)
        Me.Lbl_KQ_K08.Name = "Lbl_KQ_K08"
        Me.Lbl_KQ_K08.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K08.TabIndex = 20
        Me.Lbl_KQ_K08.Text = "Kg"
        '
        'Lbl_KQ_K07
        '
        Me.Lbl_KQ_K07.AutoSize = True
        Me.Lbl_KQ_K07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K07.Location = New System.Drawing.Point(313, 122)
        Me.Lbl_KQ_K07.Name = "Lbl_KQ_K07"
        Me.Lbl_KQ_K07.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K07.TabIndex = 17
        Me.Lbl_KQ_K07.Text = "Kg"
        '
        'Lbl_KQ_K06
        '
        Me.Lbl_KQ_K06.AutoSize = True
        Me.Lbl_KQ_K06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K06.Location = New System.Drawing.Point(313, 102)
        Me.Lbl_KQ_K06.Name = "Lbl_KQ_K06"
        Me.Lbl_KQ_K06.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K06.TabIndex = 14
        Me.Lbl_KQ_K06.Text = "Kg"
        '
        'Lbl_KQ_K05
        '
        Me.Lbl_KQ_K05.AutoSize = True
        Me.Lbl_KQ_K05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K05.Location = New System.Drawing.Point(313, 82)
        Me.Lbl_KQ_K05.Name = "Lbl_KQ_K05"
        Me.Lbl_KQ_K05.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K05.TabIndex = 11
        Me.Lbl_KQ_K05.Text = "Kg"
        '
        'Lbl_KQ_K04
        '
        Me.Lbl_KQ_K04.AutoSize = True
        Me.Lbl_KQ_K04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K04.Location = New System.Drawing.Point(313, 62)
        Me.Lbl_KQ_K04.Name = "Lbl_KQ_K04"
        Me.Lbl_KQ_K04.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K04.TabIndex = 8
        Me.Lbl_KQ_K04.Text = "Kg"
        '
        'Lbl_KQ_K03
        '
        Me.Lbl_KQ_K03.AutoSize = True
        Me.Lbl_KQ_K03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K03.Location = New System.Drawing.Point(313, 42)
        Me.Lbl_KQ_K03.Name = "Lbl_KQ_K03"
        Me.Lbl_KQ_K03.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K03.TabIndex = 5
        Me.Lbl_KQ_K03.Text = "Kg"
        '
        'Lbl_KQ_K02
        '
        Me.Lbl_KQ_K02.AutoSize = True
        Me.Lbl_KQ_K02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_K02.Location = New System.Drawing.Point(313, 22)
        Me.Lbl_KQ_K02.Name = "Lbl_KQ_K02"
        Me.Lbl_KQ_K02.Size = New System.Drawing.Size(18, 12)
        Me.Lbl_KQ_K02.TabIndex = 2
        Me.Lbl_KQ_K02.Text = "Kg"
        '
        'Txt_KQ_N_10
        '
        Me.Txt_KQ_N_10.Location = New System.Drawing.Point(60, 198)
        Me.Txt_KQ_N_10.Name = "Txt_KQ_N_10"
        Me.Txt_KQ_N_10.Size = New System.Drawing.Size(84, 19)
        Me.Txt_KQ_N_10.TabIndex = 30
        '
        'Lbl_KQ_10
        '
        Me.Lbl_KQ_10.AutoSize = True
        Me.Lbl_KQ_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_10.Location = New System.Drawing.Point(31, 202)
        Me.Lbl_KQ_10.Name = "Lbl_KQ_10"
        Me.Lbl_KQ_10.Size = New System.Drawing.Size(125, 12)
        Me.Lbl_KQ_10.TabIndex = 29
        Me.Lbl_KQ_10.Text = "10 (　　　　　　　　　　　　)"
        '
        'Txt_KQ_N_09
        '
        Me.Txt_KQ_N_09.Location = New System.Drawing.Point(60, 178)
        Me.Txt_KQ_N_09.Name = "Txt_KQ_N_09"
        Me.Txt_KQ_N_09.Size = New System.Drawing.Size(84, 19)
        Me.Txt_KQ_N_09.TabIndex = 26
        '
        'Lbl_KQ_09
        '
        Me.Lbl_KQ_09.AutoSize = True
        Me.Lbl_KQ_09.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_09.Location = New System.Drawing.Point(31, 182)
        Me.Lbl_KQ_09.Name = "Lbl_KQ_09"
        Me.Lbl_KQ_09.Size = New System.Drawing.Size(125, 12)
        Me.Lbl_KQ_09.TabIndex = 25
        Me.Lbl_KQ_09.Text = "09 (　　　　　　　　　　　　)"
        '
        'Txt_KQ_N_08
        '
        Me.Txt_KQ_N_08.Location = New System.Drawing.Point(60, 158)
        Me.Txt_KQ_N_08.Name = "Txt_KQ_N_08"
        Me.Txt_KQ_N_08.Size = New System.Drawing.Size(84, 19)
        Me.Txt_KQ_N_08.TabIndex = 22
        '
        'Lbl_KQ_08
        '
        Me.Lbl_KQ_08.AutoSize = True
        Me.Lbl_KQ_08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_08.Location = New System.Drawing.Point(31, 162)
        Me.Lbl_KQ_08.Name = "Lbl_KQ_08"
        Me.Lbl_KQ_08.Size = New System.Drawing.Size(125, 12)
        Me.Lbl_KQ_08.TabIndex = 21
        Me.Lbl_KQ_08.Text = "08 (　　　　　　　　　　　　)"
        '
        'Txt_KQ_V_10
        '
        Me.Txt_KQ_V_10.Location = New System.Drawing.Point(244, 198)
        Me.Txt_KQ_V_10.Name = "Txt_KQ_V_10"
        Me.Txt_KQ_V_10.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_10.TabIndex = 31
        Me.Txt_KQ_V_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_09
        '
        Me.Txt_KQ_V_09.Location = New System.Drawing.Point(244, 178)
        Me.Txt_KQ_V_09.Name = "Txt_KQ_V_09"
        Me.Txt_KQ_V_09.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_09.TabIndex = 27
        Me.Txt_KQ_V_09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_08
        '
        Me.Txt_KQ_V_08.Location = New System.Drawing.Point(244, 158)
        Me.Txt_KQ_V_08.Name = "Txt_KQ_V_08"
        Me.Txt_KQ_V_08.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_08.TabIndex = 23
        Me.Txt_KQ_V_08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_07
        '
        Me.Txt_KQ_V_07.Location = New System.Drawing.Point(244, 138)
        Me.Txt_KQ_V_07.Name = "Txt_KQ_V_07"
        Me.Txt_KQ_V_07.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_07.TabIndex = 19
        Me.Txt_KQ_V_07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_06
        '
        Me.Txt_KQ_V_06.Location = New System.Drawing.Point(244, 118)
        Me.Txt_KQ_V_06.Name = "Txt_KQ_V_06"
        Me.Txt_KQ_V_06.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_06.TabIndex = 16
        Me.Txt_KQ_V_06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_05
        '
        Me.Txt_KQ_V_05.Location = New System.Drawing.Point(244, 98)
        Me.Txt_KQ_V_05.Name = "Txt_KQ_V_05"
        Me.Txt_KQ_V_05.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_05.TabIndex = 13
        Me.Txt_KQ_V_05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_04
        '
        Me.Txt_KQ_V_04.Location = New System.Drawing.Point(244, 78)
        Me.Txt_KQ_V_04.Name = "Txt_KQ_V_04"
        Me.Txt_KQ_V_04.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_04.TabIndex = 10
        Me.Txt_KQ_V_04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_03
        '
        Me.Txt_KQ_V_03.Location = New System.Drawing.Point(244, 58)
        Me.Txt_KQ_V_03.Name = "Txt_KQ_V_03"
        Me.Txt_KQ_V_03.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_03.TabIndex = 7
        Me.Txt_KQ_V_03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_02
        '
        Me.Txt_KQ_V_02.Location = New System.Drawing.Point(244, 38)
        Me.Txt_KQ_V_02.Name = "Txt_KQ_V_02"
        Me.Txt_KQ_V_02.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_02.TabIndex = 4
        Me.Txt_KQ_V_02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_KQ_V_01
        '
        Me.Txt_KQ_V_01.Location = New System.Drawing.Point(244, 18)
        Me.Txt_KQ_V_01.Name = "Txt_KQ_V_01"
        Me.Txt_KQ_V_01.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_V_01.TabIndex = 1
        Me.Txt_KQ_V_01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_KQ_07
        '
        Me.Lbl_KQ_07.AutoSize = True
        Me.Lbl_KQ_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_07.Location = New System.Drawing.Point(38, 142)
        Me.Lbl_KQ_07.Name = "Lbl_KQ_07"
        Me.Lbl_KQ_07.Size = New System.Drawing.Size(84, 12)
        Me.Lbl_KQ_07.TabIndex = 18
        Me.Lbl_KQ_07.Text = "07 し　さ 、ふ　さ"
        '
        'Lbl_KQ_06
        '
        Me.Lbl_KQ_06.AutoSize = True
        Me.Lbl_KQ_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_06.Location = New System.Drawing.Point(39, 122)
        Me.Lbl_KQ_06.Name = "Lbl_KQ_06"
        Me.Lbl_KQ_06.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_KQ_06.TabIndex = 15
        Me.Lbl_KQ_06.Text = "06 道路公園ごみ"
        '
        'Lbl_KQ_05
        '
        Me.Lbl_KQ_05.AutoSize = True
        Me.Lbl_KQ_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_05.Location = New System.Drawing.Point(39, 102)
        Me.Lbl_KQ_05.Name = "Lbl_KQ_05"
        Me.Lbl_KQ_05.Size = New System.Drawing.Size(93, 12)
        Me.Lbl_KQ_05.TabIndex = 12
        Me.Lbl_KQ_05.Text = "05 焼　却　残　灰"
        '
        'Lbl_KQ_04
        '
        Me.Lbl_KQ_04.AutoSize = True
        Me.Lbl_KQ_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_04.Location = New System.Drawing.Point(37, 82)
        Me.Lbl_KQ_04.Name = "Lbl_KQ_04"
        Me.Lbl_KQ_04.Size = New System.Drawing.Size(85, 12)
        Me.Lbl_KQ_04.TabIndex = 9
        Me.Lbl_KQ_04.Text = "04 繊　維　く　ず"
        '
        'Lbl_KQ_03
        '
        Me.Lbl_KQ_03.AutoSize = True
        Me.Lbl_KQ_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_03.Location = New System.Drawing.Point(39, 62)
        Me.Lbl_KQ_03.Name = "Lbl_KQ_03"
        Me.Lbl_KQ_03.Size = New System.Drawing.Size(81, 12)
        Me.Lbl_KQ_03.TabIndex = 6
        Me.Lbl_KQ_03.Text = "03 木　　く　　ず"
        '
        'Lbl_KQ_02
        '
        Me.Lbl_KQ_02.AutoSize = True
        Me.Lbl_KQ_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_02.Location = New System.Drawing.Point(39, 42)
        Me.Lbl_KQ_02.Name = "Lbl_KQ_02"
        Me.Lbl_KQ_02.Size = New System.Drawing.Size(81, 12)
        Me.Lbl_KQ_02.TabIndex = 3
        Me.Lbl_KQ_02.Text = "02 紙　　く　　ず"
        '
        'Lbl_KQ_01
        '
        Me.Lbl_KQ_01.AutoSize = True
        Me.Lbl_KQ_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_01.Location = New System.Drawing.Point(39, 22)
        Me.Lbl_KQ_01.Name = "Lbl_KQ_01"
        Me.Lbl_KQ_01.Size = New System.Drawing.Size(85, 12)
        Me.Lbl_KQ_01.TabIndex = 0
        Me.Lbl_KQ_01.Text = "01 厨　　　　　芥"
        '
        'Lbl_KQ_All
        '
        Me.Lbl_KQ_All.AutoSize = True
        Me.Lbl_KQ_All.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_KQ_All.Location = New System.Drawing.Point(43, 247)
        Me.Lbl_KQ_All.Name = "Lbl_KQ_All"
        Me.Lbl_KQ_All.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_KQ_All.TabIndex = 1
        Me.Lbl_KQ_All.Text = "全体量"
        '
        'Txt_KQ_All
        '
        Me.Txt_KQ_All.Location = New System.Drawing.Point(255, 243)
        Me.Txt_KQ_All.Name = "Txt_KQ_All"
        Me.Txt_KQ_All.Size = New System.Drawing.Size(63, 19)
        Me.Txt_KQ_All.TabIndex = 2
        Me.Txt_KQ_All.Text = "999999"
        Me.Txt_KQ_All.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GB_SIN
        '
        Me.GB_SIN.BackColor = System.Drawing.SystemColors.Control
        Me.GB_SIN.Border3D = False
        Me.GB_SIN.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_SIN.BorderColor = System.Drawing.Color.White
        Me.GB_SIN.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_SIN.BorderWidth = 1
        Me.GB_SIN.Controls.Add(Me.Btn_S_Day)
        Me.GB_SIN.Controls.Add(Me.Txt_S_Day)
        Me.GB_SIN.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_SIN.Location = New System.Drawing.Point(820, 0)
        Me.GB_SIN.Name = "GB_SIN"
        Me.GB_SIN.Size = New System.Drawing.Size(101, 105)
        Me.GB_SIN.TabIndex = 3
        Me.GB_SIN.TabStop = False
        Me.GB_SIN.Text = "検印日"
        Me.GB_SIN.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.frm_Color
        '
        'Btn_S_Day
        '
        Me.Btn_S_Day.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_S_Day.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_S_Day.Location = New System.Drawing.Point(73, 18)
        Me.Btn_S_Day.Name = "Btn_S_Day"
        Me.Btn_S_Day.Size = New System.Drawing.Size(17, 18)
        Me.Btn_S_Day.TabIndex = 1
        Me.Btn_S_Day.TabStop = False
        Me.Btn_S_Day.UseVisualStyleBackColor = False
        '
        'Txt_S_Day
        '
        Me.Txt_S_Day.Location = New System.Drawing.Point(6, 18)
        Me.Txt_S_Day.Name = "Txt_S_Day"
        Me.Txt_S_Day.Size = New System.Drawing.Size(67, 19)
        Me.Txt_S_Day.TabIndex = 0
        Me.Txt_S_Day.Text = "9999/99/99"
        Me.Txt_S_Day.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GB_DenpyouCreater
        '
        Me.GB_DenpyouCreater.BackColor = System.Drawing.SystemColors.Control
        Me.GB_DenpyouCreater.Border3D = False
        Me.GB_DenpyouCreater.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_DenpyouCreater.BorderColor = System.Drawing.Color.White
        Me.GB_DenpyouCreater.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_DenpyouCreater.BorderWidth = 1
        Me.GB_DenpyouCreater.Controls.Add(Me.Btn_C_No_Write)
        Me.GB_DenpyouCreater.Controls.Add(Me.Lbl_DC_01)
        Me.GB_DenpyouCreater.Controls.Add(Me.Txt_C_No)
        Me.GB_DenpyouCreater.Controls.Add(Me.Btn_C_No)
        Me.GB_DenpyouCreater.Controls.Add(Me.Txt_C_TelNo)
        Me.GB_DenpyouCreater.Controls.Add(Me.Txt_C_Name)
        Me.GB_DenpyouCreater.Controls.Add(Me.Txt_C_Affiliation)
        Me.GB_DenpyouCreater.Controls.Add(Me.Lbl_DC_04)
        Me.GB_DenpyouCreater.Controls.Add(Me.Lbl_DC_03)
        Me.GB_DenpyouCreater.Controls.Add(Me.Lbl_DC_02)
        Me.GB_DenpyouCreater.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_DenpyouCreater.Location = New System.Drawing.Point(479, 0)
        Me.GB_DenpyouCreater.Name = "GB_DenpyouCreater"
        Me.GB_DenpyouCreater.Size = New System.Drawing.Size(335, 105)
        Me.GB_DenpyouCreater.TabIndex = 2
        Me.GB_DenpyouCreater.TabStop = False
        Me.GB_DenpyouCreater.Text = "伝票作成者"
        Me.GB_DenpyouCreater.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.frm_Color
        '
        'Btn_C_No_Write
        '
        Me.Btn_C_No_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_C_No_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_C_No_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_C_No_Write.ImageKey = "(なし)"
        Me.Btn_C_No_Write.Location = New System.Drawing.Point(171, 18)
        Me.Btn_C_No_Write.Name = "Btn_C_No_Write"
        Me.Btn_C_No_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_C_No_Write.TabIndex = 3
        Me.Btn_C_No_Write.TabStop = False
        Me.Btn_C_No_Write.UseVisualStyleBackColor = False
        '
        'Lbl_DC_01
        '
        Me.Lbl_DC_01.AutoSize = True
        Me.Lbl_DC_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_DC_01.Location = New System.Drawing.Point(9, 22)
        Me.Lbl_DC_01.Name = "Lbl_DC_01"
        Me.Lbl_DC_01.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_DC_01.TabIndex = 0
        Me.Lbl_DC_01.Text = "担当者№"
        '
        'Txt_C_No
        '
        Me.Txt_C_No.Location = New System.Drawing.Point(85, 18)
        Me.Txt_C_No.Name = "Txt_C_No"
        Me.Txt_C_No.Size = New System.Drawing.Size(69, 19)
        Me.Txt_C_No.TabIndex = 1
        Me.Txt_C_No.Text = "999999999"
        '
        'Btn_C_No
        '
        Me.Btn_C_No.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_C_No.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_C_No.Location = New System.Drawing.Point(154, 18)
        Me.Btn_C_No.Name = "Btn_C_No"
        Me.Btn_C_No.Size = New System.Drawing.Size(17, 18)
        Me.Btn_C_No.TabIndex = 2
        Me.Btn_C_No.TabStop = False
        Me.Btn_C_No.UseVisualStyleBackColor = False
        '
        'Txt_C_TelNo
        '
        Me.Txt_C_TelNo.Location = New System.Drawing.Point(85, 78)
        Me.Txt_C_TelNo.Name = "Txt_C_TelNo"
        Me.Txt_C_TelNo.Size = New System.Drawing.Size(241, 19)
        Me.Txt_C_TelNo.TabIndex = 9
        '
        'Txt_C_Name
        '
        Me.Txt_C_Name.Location = New System.Drawing.Point(85, 58)
        Me.Txt_C_Name.Name = "Txt_C_Name"
        Me.Txt_C_Name.Size = New System.Drawing.Size(241, 19)
        Me.Txt_C_Name.TabIndex = 7
        '
        'Txt_C_Affiliation
        '
        Me.Txt_C_Affiliation.Location = New System.Drawing.Point(85, 38)
        Me.Txt_C_Affiliation.Name = "Txt_C_Affiliation"
        Me.Txt_C_Affiliation.Size = New System.Drawing.Size(241, 19)
        Me.Txt_C_Affiliation.TabIndex = 5
        '
        'Lbl_DC_04
        '
        Me.Lbl_DC_04.AutoSize = True
        Me.Lbl_DC_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_DC_04.Location = New System.Drawing.Point(9, 85)
        Me.Lbl_DC_04.Name = "Lbl_DC_04"
        Me.Lbl_DC_04.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_DC_04.TabIndex = 8
        Me.Lbl_DC_04.Text = "☎"
        '
        'Lbl_DC_03
        '
        Me.Lbl_DC_03.AutoSize = True
        Me.Lbl_DC_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_DC_03.Location = New System.Drawing.Point(9, 64)
        Me.Lbl_DC_03.Name = "Lbl_DC_03"
        Me.Lbl_DC_03.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_DC_03.TabIndex = 6
        Me.Lbl_DC_03.Text = "氏名"
        '
        'Lbl_DC_02
        '
        Me.Lbl_DC_02.AutoSize = True
        Me.Lbl_DC_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_DC_02.Location = New System.Drawing.Point(9, 41)
        Me.Lbl_DC_02.Name = "Lbl_DC_02"
        Me.Lbl_DC_02.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_DC_02.TabIndex = 4
        Me.Lbl_DC_02.Text = "所属"
        '
        'GB_DischargeOfficePerson
        '
        Me.GB_DischargeOfficePerson.BackColor = System.Drawing.SystemColors.Control
        Me.GB_DischargeOfficePerson.Border3D = False
        Me.GB_DischargeOfficePerson.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_DischargeOfficePerson.BorderColor = System.Drawing.Color.White
        Me.GB_DischargeOfficePerson.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_DischargeOfficePerson.BorderWidth = 1
        Me.GB_DischargeOfficePerson.Controls.Add(Me.GB_JGyousya)
        Me.GB_DischargeOfficePerson.Controls.Add(Me.GB_DOP_2)
        Me.GB_DischargeOfficePerson.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_DischargeOfficePerson.Location = New System.Drawing.Point(0, 51)
        Me.GB_DischargeOfficePerson.Name = "GB_DischargeOfficePerson"
        Me.GB_DischargeOfficePerson.Size = New System.Drawing.Size(468, 327)
        Me.GB_DischargeOfficePerson.TabIndex = 1
        Me.GB_DischargeOfficePerson.TabStop = False
        Me.GB_DischargeOfficePerson.Text = "排　出　事　業　者"
        Me.GB_DischargeOfficePerson.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.frm_Color
        '
        'GB_JGyousya
        '
        Me.GB_JGyousya.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_JGyousya.Border3D = False
        Me.GB_JGyousya.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_JGyousya.BorderColor = System.Drawing.Color.White
        Me.GB_JGyousya.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_JGyousya.BorderWidth = 1
        Me.GB_JGyousya.Controls.Add(Me.Lbl_DOP_01_Zip)
        Me.GB_JGyousya.Controls.Add(Me.Btn_DOP_J_No01_Write)
        Me.GB_JGyousya.Controls.Add(Me.Txt_DOP_EName)
        Me.GB_JGyousya.Controls.Add(Me.LB_DOP_02)
        Me.GB_JGyousya.Controls.Add(Me.LB_DOP_03)
        Me.GB_JGyousya.Controls.Add(Me.LB_DOP_01)
        Me.GB_JGyousya.Controls.Add(Me.LB_DOP_04)
        Me.GB_JGyousya.Controls.Add(Me.Txt_DOP_J_No01)
        Me.GB_JGyousya.Controls.Add(Me.LB_DOP_05)
        Me.GB_JGyousya.Controls.Add(Me.Txt_DOP_Zip)
        Me.GB_JGyousya.Controls.Add(Me.Btn_DOP_J_No01)
        Me.GB_JGyousya.Controls.Add(Me.Txt_DOP_Address)
        Me.GB_JGyousya.Controls.Add(Me.Btn_DOP_01_Zip)
        Me.GB_JGyousya.Controls.Add(Me.Txt_DOP_TypeOfIndustry)
        Me.GB_JGyousya.Controls.Add(Me.Txt_DOP_TelNo)
        Me.GB_JGyousya.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_JGyousya.Location = New System.Drawing.Point(10, 20)
        Me.GB_JGyousya.Name = "GB_JGyousya"
        Me.GB_JGyousya.Size = New System.Drawing.Size(448, 137)
        Me.GB_JGyousya.TabIndex = 0
        Me.GB_JGyousya.TabStop = False
        Me.GB_JGyousya.Text = "事業者"
        Me.GB_JGyousya.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.frm_none
        '
        'Lbl_DOP_01_Zip
        '
        Me.Lbl_DOP_01_Zip.AutoSize = True
        Me.Lbl_DOP_01_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_DOP_01_Zip.Location = New System.Drawing.Point(12, 43)
        Me.Lbl_DOP_01_Zip.Name = "Lbl_DOP_01_Zip"
        Me.Lbl_DOP_01_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_DOP_01_Zip.TabIndex = 4
        Me.Lbl_DOP_01_Zip.Text = "郵便番号"
        '
        'Btn_DOP_J_No01_Write
        '
        Me.Btn_DOP_J_No01_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_DOP_J_No01_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_DOP_J_No01_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_DOP_J_No01_Write.ImageKey = "(なし)"
        Me.Btn_DOP_J_No01_Write.Location = New System.Drawing.Point(199, 18)
        Me.Btn_DOP_J_No01_Write.Name = "Btn_DOP_J_No01_Write"
        Me.Btn_DOP_J_No01_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_DOP_J_No01_Write.TabIndex = 3
        Me.Btn_DOP_J_No01_Write.TabStop = False
        Me.Btn_DOP_J_No01_Write.UseVisualStyleBackColor = False
        '
        'Txt_DOP_EName
        '
        Me.Txt_DOP_EName.Location = New System.Drawing.Point(113, 81)
        Me.Txt_DOP_EName.Name = "Txt_DOP_EName"
        Me.Txt_DOP_EName.Size = New System.Drawing.Size(323, 19)
        Me.Txt_DOP_EName.TabIndex = 9
        '
        'LB_DOP_02
        '
        Me.LB_DOP_02.AutoSize = True
        Me.LB_DOP_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_02.Location = New System.Drawing.Point(12, 63)
        Me.LB_DOP_02.Name = "LB_DOP_02"
        Me.LB_DOP_02.Size = New System.Drawing.Size(29, 12)
        Me.LB_DOP_02.TabIndex = 6
        Me.LB_DOP_02.Text = "住所"
        '
        'LB_DOP_03
        '
        Me.LB_DOP_03.AutoSize = True
        Me.LB_DOP_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_03.Location = New System.Drawing.Point(12, 84)
        Me.LB_DOP_03.Name = "LB_DOP_03"
        Me.LB_DOP_03.Size = New System.Drawing.Size(53, 12)
        Me.LB_DOP_03.TabIndex = 8
        Me.LB_DOP_03.Text = "事業者名"
        '
        'LB_DOP_01
        '
        Me.LB_DOP_01.AutoSize = True
        Me.LB_DOP_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_01.Location = New System.Drawing.Point(12, 21)
        Me.LB_DOP_01.Name = "LB_DOP_01"
        Me.LB_DOP_01.Size = New System.Drawing.Size(53, 12)
        Me.LB_DOP_01.TabIndex = 0
        Me.LB_DOP_01.Text = "事業者№"
        '
        'LB_DOP_04
        '
        Me.LB_DOP_04.AutoSize = True
        Me.LB_DOP_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_04.Location = New System.Drawing.Point(12, 106)
        Me.LB_DOP_04.Name = "LB_DOP_04"
        Me.LB_DOP_04.Size = New System.Drawing.Size(41, 12)
        Me.LB_DOP_04.TabIndex = 10
        Me.LB_DOP_04.Text = "（業種）"
        '
        'Txt_DOP_J_No01
        '
        Me.Txt_DOP_J_No01.Location = New System.Drawing.Point(113, 18)
        Me.Txt_DOP_J_No01.Name = "Txt_DOP_J_No01"
        Me.Txt_DOP_J_No01.Size = New System.Drawing.Size(69, 19)
        Me.Txt_DOP_J_No01.TabIndex = 1
        Me.Txt_DOP_J_No01.Text = "999999999"
        '
        'LB_DOP_05
        '
        Me.LB_DOP_05.AutoSize = True
        Me.LB_DOP_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_05.Location = New System.Drawing.Point(294, 106)
        Me.LB_DOP_05.Name = "LB_DOP_05"
        Me.LB_DOP_05.Size = New System.Drawing.Size(17, 12)
        Me.LB_DOP_05.TabIndex = 12
        Me.LB_DOP_05.Text = "☎"
        '
        'Txt_DOP_Zip
        '
        Me.Txt_DOP_Zip.Location = New System.Drawing.Point(113, 39)
        Me.Txt_DOP_Zip.Name = "Txt_DOP_Zip"
        Me.Txt_DOP_Zip.Size = New System.Drawing.Size(59, 19)
        Me.Txt_DOP_Zip.TabIndex = 5
        Me.Txt_DOP_Zip.Text = "999-9999"
        '
        'Btn_DOP_J_No01
        '
        Me.Btn_DOP_J_No01.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_DOP_J_No01.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_DOP_J_No01.Location = New System.Drawing.Point(182, 18)
        Me.Btn_DOP_J_No01.Name = "Btn_DOP_J_No01"
        Me.Btn_DOP_J_No01.Size = New System.Drawing.Size(17, 18)
        Me.Btn_DOP_J_No01.TabIndex = 2
        Me.Btn_DOP_J_No01.TabStop = False
        Me.Btn_DOP_J_No01.UseVisualStyleBackColor = False
        '
        'Txt_DOP_Address
        '
        Me.Txt_DOP_Address.Location = New System.Drawing.Point(113, 60)
        Me.Txt_DOP_Address.Name = "Txt_DOP_Address"
        Me.Txt_DOP_Address.Size = New System.Drawing.Size(323, 19)
        Me.Txt_DOP_Address.TabIndex = 7
        Me.Txt_DOP_Address.Text = "架空県見本市例町1-1"
        '
        'Btn_DOP_01_Zip
        '
        Me.Btn_DOP_01_Zip.Enabled = False
        Me.Btn_DOP_01_Zip.Location = New System.Drawing.Point(242, 33)
        Me.Btn_DOP_01_Zip.Name = "Btn_DOP_01_Zip"
        Me.Btn_DOP_01_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_DOP_01_Zip.TabIndex = 14
        Me.Btn_DOP_01_Zip.Text = "郵便番号"
        Me.Btn_DOP_01_Zip.UseVisualStyleBackColor = True
        Me.Btn_DOP_01_Zip.Visible = False
        '
        'Txt_DOP_TypeOfIndustry
        '
        Me.Txt_DOP_TypeOfIndustry.Location = New System.Drawing.Point(113, 102)
        Me.Txt_DOP_TypeOfIndustry.Name = "Txt_DOP_TypeOfIndustry"
        Me.Txt_DOP_TypeOfIndustry.Size = New System.Drawing.Size(173, 19)
        Me.Txt_DOP_TypeOfIndustry.TabIndex = 11
        Me.Txt_DOP_TypeOfIndustry.Text = "一般廃棄物収集運搬処理業"
        '
        'Txt_DOP_TelNo
        '
        Me.Txt_DOP_TelNo.Location = New System.Drawing.Point(317, 102)
        Me.Txt_DOP_TelNo.Name = "Txt_DOP_TelNo"
        Me.Txt_DOP_TelNo.Size = New System.Drawing.Size(119, 19)
        Me.Txt_DOP_TelNo.TabIndex = 13
        Me.Txt_DOP_TelNo.Text = "000-000-0000 0000"
        '
        'GB_DOP_2
        '
        Me.GB_DOP_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_DOP_2.Border3D = False
        Me.GB_DOP_2.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_DOP_2.BorderColor = System.Drawing.Color.White
        Me.GB_DOP_2.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_DOP_2.BorderWidth = 1
        Me.GB_DOP_2.Controls.Add(Me.Btn_DOP_J_No02_Write)
        Me.GB_DOP_2.Controls.Add(Me.LB_DOP_06)
        Me.GB_DOP_2.Controls.Add(Me.Txt_DOP_J_No02)
        Me.GB_DOP_2.Controls.Add(Me.LB_DOP_07)
        Me.GB_DOP_2.Controls.Add(Me.LB_DOP_08)
        Me.GB_DOP_2.Controls.Add(Me.Btn_DOP_J_No02)
        Me.GB_DOP_2.Controls.Add(Me.LB_DOP_09)
        Me.GB_DOP_2.Controls.Add(Me.Txt_DOP_DPNo)
        Me.GB_DOP_2.Controls.Add(Me.Txt_DOP_DPName2)
        Me.GB_DOP_2.Controls.Add(Me.Txt_DOP_DPAddress1)
        Me.GB_DOP_2.Controls.Add(Me.Txt_DOP_DPName1)
        Me.GB_DOP_2.Controls.Add(Me.Txt_DOP_DPAddress2)
        Me.GB_DOP_2.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_DOP_2.Location = New System.Drawing.Point(10, 166)
        Me.GB_DOP_2.Name = "GB_DOP_2"
        Me.GB_DOP_2.Size = New System.Drawing.Size(448, 152)
        Me.GB_DOP_2.TabIndex = 1
        Me.GB_DOP_2.TabStop = False
        Me.GB_DOP_2.Text = "排出場所"
        Me.GB_DOP_2.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.frm_none
        '
        'Btn_DOP_J_No02_Write
        '
        Me.Btn_DOP_J_No02_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_DOP_J_No02_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_DOP_J_No02_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_DOP_J_No02_Write.ImageKey = "(なし)"
        Me.Btn_DOP_J_No02_Write.Location = New System.Drawing.Point(199, 18)
        Me.Btn_DOP_J_No02_Write.Name = "Btn_DOP_J_No02_Write"
        Me.Btn_DOP_J_No02_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_DOP_J_No02_Write.TabIndex = 2
        Me.Btn_DOP_J_No02_Write.TabStop = False
        Me.Btn_DOP_J_No02_Write.UseVisualStyleBackColor = False
        '
        'LB_DOP_06
        '
        Me.LB_DOP_06.AutoSize = True
        Me.LB_DOP_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_06.Location = New System.Drawing.Point(12, 21)
        Me.LB_DOP_06.Name = "LB_DOP_06"
        Me.LB_DOP_06.Size = New System.Drawing.Size(65, 12)
        Me.LB_DOP_06.TabIndex = 0
        Me.LB_DOP_06.Text = "排出場所№"
        '
        'Txt_DOP_J_No02
        '
        Me.Txt_DOP_J_No02.Location = New System.Drawing.Point(113, 18)
        Me.Txt_DOP_J_No02.Name = "Txt_DOP_J_No02"
        Me.Txt_DOP_J_No02.Size = New System.Drawing.Size(69, 19)
        Me.Txt_DOP_J_No02.TabIndex = 1
        Me.Txt_DOP_J_No02.Text = "999999999"
        '
        'LB_DOP_07
        '
        Me.LB_DOP_07.AutoSize = True
        Me.LB_DOP_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_07.Location = New System.Drawing.Point(12, 42)
        Me.LB_DOP_07.Name = "LB_DOP_07"
        Me.LB_DOP_07.Size = New System.Drawing.Size(77, 12)
        Me.LB_DOP_07.TabIndex = 3
        Me.LB_DOP_07.Text = "排出場所番号"
        '
        'LB_DOP_08
        '
        Me.LB_DOP_08.AutoSize = True
        Me.LB_DOP_08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_08.Location = New System.Drawing.Point(12, 63)
        Me.LB_DOP_08.Name = "LB_DOP_08"
        Me.LB_DOP_08.Size = New System.Drawing.Size(77, 12)
        Me.LB_DOP_08.TabIndex = 5
        Me.LB_DOP_08.Text = "排出場所住所"
        '
        'Btn_DOP_J_No02
        '
        Me.Btn_DOP_J_No02.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_DOP_J_No02.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_DOP_J_No02.Location = New System.Drawing.Point(182, 18)
        Me.Btn_DOP_J_No02.Name = "Btn_DOP_J_No02"
        Me.Btn_DOP_J_No02.Size = New System.Drawing.Size(17, 18)
        Me.Btn_DOP_J_No02.TabIndex = 22
        Me.Btn_DOP_J_No02.TabStop = False
        Me.Btn_DOP_J_No02.UseVisualStyleBackColor = False
        '
        'LB_DOP_09
        '
        Me.LB_DOP_09.AutoSize = True
        Me.LB_DOP_09.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LB_DOP_09.Location = New System.Drawing.Point(12, 105)
        Me.LB_DOP_09.Name = "LB_DOP_09"
        Me.LB_DOP_09.Size = New System.Drawing.Size(77, 12)
        Me.LB_DOP_09.TabIndex = 8
        Me.LB_DOP_09.Text = "排出場所名称"
        '
        'Txt_DOP_DPNo
        '
        Me.Txt_DOP_DPNo.Location = New System.Drawing.Point(113, 39)
        Me.Txt_DOP_DPNo.Name = "Txt_DOP_DPNo"
        Me.Txt_DOP_DPNo.Size = New System.Drawing.Size(55, 19)
        Me.Txt_DOP_DPNo.TabIndex = 4
        Me.Txt_DOP_DPNo.Text = "0123456"
        Me.Txt_DOP_DPNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
    End Sub

End Class
