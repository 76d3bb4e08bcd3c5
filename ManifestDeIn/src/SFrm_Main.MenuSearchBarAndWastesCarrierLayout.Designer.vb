Partial Class SFrm_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SFrm_Main))
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.PasteToolStripMenuItem.Text = "貼り付け(&P)"
        Me.PasteToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(186, 6)
        Me.ToolStripSeparator7.Visible = False
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Enabled = False
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SelectAllToolStripMenuItem.Text = "すべて選択(&A)"
        Me.SelectAllToolStripMenuItem.Visible = False
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Point_ToolStripMenuItem, Me.PointList_ToolStripMenuItem, Me.ToolStripSeparator10, Me.PointListLeftOrRight_ToolStripMenuItem1, Me.ToolStripSeparator15, Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem})
        Me.ViewMenu.Enabled = False
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(58, 20)
        Me.ViewMenu.Text = "表示(&V)"
        Me.ViewMenu.Visible = False
        '
        'Point_ToolStripMenuItem
        '
        Me.Point_ToolStripMenuItem.Name = "Point_ToolStripMenuItem"
        Me.Point_ToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Point_ToolStripMenuItem.Text = "グループ表示設定(P)"
        '
        'PointList_ToolStripMenuItem
        '
        Me.PointList_ToolStripMenuItem.Name = "PointList_ToolStripMenuItem"
        Me.PointList_ToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.PointList_ToolStripMenuItem.Text = "ポイントリストをグループ化(&G)"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(205, 6)
        '
        'PointListLeftOrRight_ToolStripMenuItem1
        '
        Me.PointListLeftOrRight_ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Left_ToolStripMenuItem, Me.Right_ToolStripMenuItem})
        Me.PointListLeftOrRight_ToolStripMenuItem1.Name = "PointListLeftOrRight_ToolStripMenuItem1"
        Me.PointListLeftOrRight_ToolStripMenuItem1.Size = New System.Drawing.Size(208, 22)
        Me.PointListLeftOrRight_ToolStripMenuItem1.Text = "ポイントリストの表示位置"
        '
        'Left_ToolStripMenuItem
        '
        Me.Left_ToolStripMenuItem.Name = "Left_ToolStripMenuItem"
        Me.Left_ToolStripMenuItem.Size = New System.Drawing.Size(86, 22)
        Me.Left_ToolStripMenuItem.Text = "左"
        '
        'Right_ToolStripMenuItem
        '
        Me.Right_ToolStripMenuItem.Name = "Right_ToolStripMenuItem"
        Me.Right_ToolStripMenuItem.Size = New System.Drawing.Size(86, 22)
        Me.Right_ToolStripMenuItem.Text = "右"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(205, 6)
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ToolBarToolStripMenuItem.Text = "ツール バー(&T)"
        Me.ToolBarToolStripMenuItem.Visible = False
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.StatusBarToolStripMenuItem.Text = "ステータス バー(&S)"
        '
        'TSMI_Visible
        '
        Me.TSMI_Visible.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_InputTxtSize, Me.TSMI_DispColor, Me.ToolStripSeparator1, Me.TSMI_DispSize})
        Me.TSMI_Visible.Name = "TSMI_Visible"
        Me.TSMI_Visible.Size = New System.Drawing.Size(58, 20)
        Me.TSMI_Visible.Text = "表示(&V)"
        '
        'TSMI_InputTxtSize
        '
        Me.TSMI_InputTxtSize.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_InputTxtSize_01, Me.TSMI_InputTxtSize_02, Me.TSMI_InputTxtSize_03, Me.TSMI_InputTxtSize_04, Me.TSMI_InputTxtSize_05, Me.TSMI_InputTxtSize_06})
        Me.TSMI_InputTxtSize.Name = "TSMI_InputTxtSize"
        Me.TSMI_InputTxtSize.Size = New System.Drawing.Size(182, 22)
        Me.TSMI_InputTxtSize.Text = "入力テキストのサイズ(&I)"
        '
        'TSMI_InputTxtSize_01
        '
        Me.TSMI_InputTxtSize_01.Name = "TSMI_InputTxtSize_01"
        Me.TSMI_InputTxtSize_01.Size = New System.Drawing.Size(114, 22)
        Me.TSMI_InputTxtSize_01.Text = "標準"
        '
        'TSMI_InputTxtSize_02
        '
        Me.TSMI_InputTxtSize_02.Name = "TSMI_InputTxtSize_02"
        Me.TSMI_InputTxtSize_02.Size = New System.Drawing.Size(114, 22)
        Me.TSMI_InputTxtSize_02.Text = "01Point"
        '
        'TSMI_InputTxtSize_03
        '
        Me.TSMI_InputTxtSize_03.Name = "TSMI_InputTxtSize_03"
        Me.TSMI_InputTxtSize_03.Size = New System.Drawing.Size(114, 22)
        Me.TSMI_InputTxtSize_03.Text = "02Point"
        '
        'TSMI_InputTxtSize_04
        '
        Me.TSMI_InputTxtSize_04.Name = "TSMI_InputTxtSize_04"
        Me.TSMI_InputTxtSize_04.Size = New System.Drawing.Size(114, 22)
        Me.TSMI_InputTxtSize_04.Text = "03Point"
        '
        'TSMI_InputTxtSize_05
        '
        Me.TSMI_InputTxtSize_05.Name = "TSMI_InputTxtSize_05"
        Me.TSMI_InputTxtSize_05.Size = New System.Drawing.Size(114, 22)
        Me.TSMI_InputTxtSize_05.Text = "04Point"
        '
        'TSMI_InputTxtSize_06
        '
        Me.TSMI_InputTxtSize_06.Name = "TSMI_InputTxtSize_06"
        Me.TSMI_InputTxtSize_06.Size = New System.Drawing.Size(114, 22)
        Me.TSMI_InputTxtSize_06.Text = "05Point"
        '
        'TSMI_DispColor
        '
        Me.TSMI_DispColor.Name = "TSMI_DispColor"
        Me.TSMI_DispColor.Size = New System.Drawing.Size(182, 22)
        Me.TSMI_DispColor.Text = "色の設定(&C)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(179, 6)
        '
        'TSMI_DispSize
        '
        Me.TSMI_DispSize.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_Size_Normal, Me.TSMI_Size_Middle, Me.TSMI_Size_Large})
        Me.TSMI_DispSize.Name = "TSMI_DispSize"
        Me.TSMI_DispSize.Size = New System.Drawing.Size(182, 22)
        Me.TSMI_DispSize.Text = "画面サイズ(&S)"
        '
        'TSMI_Size_Normal
        '
        Me.TSMI_Size_Normal.Name = "TSMI_Size_Normal"
        Me.TSMI_Size_Normal.Size = New System.Drawing.Size(98, 22)
        Me.TSMI_Size_Normal.Text = "標準"
        '
        'TSMI_Size_Middle
        '
        Me.TSMI_Size_Middle.Name = "TSMI_Size_Middle"
        Me.TSMI_Size_Middle.Size = New System.Drawing.Size(98, 22)
        Me.TSMI_Size_Middle.Text = "中"
        '
        'TSMI_Size_Large
        '
        Me.TSMI_Size_Large.Name = "TSMI_Size_Large"
        Me.TSMI_Size_Large.Size = New System.Drawing.Size(98, 22)
        Me.TSMI_Size_Large.Text = "大"
        '
        'Tool_ToolStripMenuItem1
        '
        Me.Tool_ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_SettingFileList, Me.ToolStripSeparator3, Me.TSMI_ReadDataStructure, Me.ToolStripSeparator4, Me.TSMI_PrintLayout, Me.TSMI_SerPrinter, Me.ToolStripSeparator5, Me.TSMI_Option})
        Me.Tool_ToolStripMenuItem1.Name = "Tool_ToolStripMenuItem1"
        Me.Tool_ToolStripMenuItem1.Size = New System.Drawing.Size(60, 20)
        Me.Tool_ToolStripMenuItem1.Text = "ツール(&T)"
        '
        'TSMI_SettingFileList
        '
        Me.TSMI_SettingFileList.Enabled = False
        Me.TSMI_SettingFileList.Name = "TSMI_SettingFileList"
        Me.TSMI_SettingFileList.Size = New System.Drawing.Size(205, 22)
        Me.TSMI_SettingFileList.Text = "設定ファイルリストの設定(&S)"
        Me.TSMI_SettingFileList.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(202, 6)
        Me.ToolStripSeparator3.Visible = False
        '
        'TSMI_ReadDataStructure
        '
        Me.TSMI_ReadDataStructure.Enabled = False
        Me.TSMI_ReadDataStructure.Name = "TSMI_ReadDataStructure"
        Me.TSMI_ReadDataStructure.Size = New System.Drawing.Size(205, 22)
        Me.TSMI_ReadDataStructure.Text = "読込データ構造設定(&D)"
        Me.TSMI_ReadDataStructure.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(202, 6)
        Me.ToolStripSeparator4.Visible = False
        '
        'TSMI_PrintLayout
        '
        Me.TSMI_PrintLayout.Name = "TSMI_PrintLayout"
        Me.TSMI_PrintLayout.Size = New System.Drawing.Size(205, 22)
        Me.TSMI_PrintLayout.Text = "レイアウト設定(&L)"
        '
        'TSMI_SerPrinter
        '
        Me.TSMI_SerPrinter.Name = "TSMI_SerPrinter"
        Me.TSMI_SerPrinter.Size = New System.Drawing.Size(205, 22)
        Me.TSMI_SerPrinter.Text = "印刷設定(&P)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(202, 6)
        '
        'TSMI_Option
        '
        Me.TSMI_Option.Name = "TSMI_Option"
        Me.TSMI_Option.Size = New System.Drawing.Size(205, 22)
        Me.TSMI_Option.Text = "オプション(&O)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HELP_ContentsToolStripMenuItem, Me.ToolStripSeparator9, Me.HPToolStripMenuItem, Me.ToolStripSeparator8, Me.ToolStripMenuItem2})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(65, 20)
        Me.ToolStripMenuItem1.Text = "ヘルプ(&H)"
        '
        'HELP_ContentsToolStripMenuItem
        '
        Me.HELP_ContentsToolStripMenuItem.Name = "HELP_ContentsToolStripMenuItem"
        Me.HELP_ContentsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.HELP_ContentsToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.HELP_ContentsToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(238, 6)
        '
        'HPToolStripMenuItem
        '
        Me.HPToolStripMenuItem.Image = CType(resources.GetObject("HPToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HPToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.HPToolStripMenuItem.Name = "HPToolStripMenuItem"
        Me.HPToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.HPToolStripMenuItem.Text = "サンプル社のホームページ(&N)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(238, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(241, 22)
        Me.ToolStripMenuItem2.Text = "バージョン情報(&A)..."
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 712)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(937, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 21
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Btn_Write
        '
        Me.Btn_Write.Location = New System.Drawing.Point(593, 102)
        Me.Btn_Write.Name = "Btn_Write"
        Me.Btn_Write.Size = New System.Drawing.Size(56, 23)
        Me.Btn_Write.TabIndex = 14
        Me.Btn_Write.Text = "登録"
        Me.Btn_Write.UseVisualStyleBackColor = True
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "BOOK3.ico")
        '
        'Time_MoveFirstCtrol
        '
        Me.Time_MoveFirstCtrol.Interval = 10
        '
        'GB_Search
        '
        Me.GB_Search.Border3D = False
        Me.GB_Search.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Search.BorderColor = System.Drawing.Color.White
        Me.GB_Search.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_Search.BorderWidth = 1
        Me.GB_Search.Controls.Add(Me.Txt_Search05)
        Me.GB_Search.Controls.Add(Me.Txt_Search04)
        Me.GB_Search.Controls.Add(Me.Txt_Search03)
        Me.GB_Search.Controls.Add(Me.Txt_Search02)
        Me.GB_Search.Controls.Add(Me.P_Search)
        Me.GB_Search.Controls.Add(Me.Cmb_SearchKeyName)
        Me.GB_Search.Controls.Add(Me.Txt_Search01)
        Me.GB_Search.Controls.Add(Me.Btn_HelpList)
        Me.GB_Search.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_Search.Location = New System.Drawing.Point(8, 29)
        Me.GB_Search.Name = "GB_Search"
        Me.GB_Search.Size = New System.Drawing.Size(563, 50)
        Me.GB_Search.TabIndex = 25
        Me.GB_Search.TabStop = False
        Me.GB_Search.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.BackColor
        '
        'Txt_Search05
        '
        Me.Txt_Search05.Enabled = False
        Me.Txt_Search05.HideSelection = False
        Me.Txt_Search05.Location = New System.Drawing.Point(593, 88)
        Me.Txt_Search05.Name = "Txt_Search05"
        Me.Txt_Search05.Size = New System.Drawing.Size(260, 19)
        Me.Txt_Search05.TabIndex = 38
        Me.Txt_Search05.Visible = False
        '
        'Txt_Search04
        '
        Me.Txt_Search04.Enabled = False
        Me.Txt_Search04.HideSelection = False
        Me.Txt_Search04.Location = New System.Drawing.Point(593, 63)
        Me.Txt_Search04.Name = "Txt_Search04"
        Me.Txt_Search04.Size = New System.Drawing.Size(260, 19)
        Me.Txt_Search04.TabIndex = 37
        Me.Txt_Search04.Visible = False
        '
        'Txt_Search03
        '
        Me.Txt_Search03.Enabled = False
        Me.Txt_Search03.HideSelection = False
        Me.Txt_Search03.Location = New System.Drawing.Point(593, 38)
        Me.Txt_Search03.Name = "Txt_Search03"
        Me.Txt_Search03.Size = New System.Drawing.Size(260, 19)
        Me.Txt_Search03.TabIndex = 36
        Me.Txt_Search03.Visible = False
        '
        'Txt_Search02
        '
        Me.Txt_Search02.Enabled = False
        Me.Txt_Search02.HideSelection = False
        Me.Txt_Search02.Location = New System.Drawing.Point(593, 17)
        Me.Txt_Search02.Name = "Txt_Search02"
        Me.Txt_Search02.Size = New System.Drawing.Size(260, 19)
        Me.Txt_Search02.TabIndex = 35
        Me.Txt_Search02.Visible = False
        '
        'P_Search
        '
        Me.P_Search.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.P_Search.Controls.Add(Me.P_NUD)
        Me.P_Search.Controls.Add(Me.Btn_FirstData)
        Me.P_Search.Controls.Add(Me.Btn_NextData)
        Me.P_Search.Controls.Add(Me.Btn_BeforeData)
        Me.P_Search.Controls.Add(Me.Lbl_MaxDataCount)
        Me.P_Search.Controls.Add(Me.Btn_LastData)
        Me.P_Search.Location = New System.Drawing.Point(158, 26)
        Me.P_Search.Name = "P_Search"
        Me.P_Search.Size = New System.Drawing.Size(375, 20)
        Me.P_Search.TabIndex = 6
        '
        'P_NUD
        '
        Me.P_NUD.Controls.Add(Me.NUD_DispData)
        Me.P_NUD.Location = New System.Drawing.Point(111, 1)
        Me.P_NUD.Name = "P_NUD"
        Me.P_NUD.Size = New System.Drawing.Size(78, 20)
        Me.P_NUD.TabIndex = 6
        '
        'NUD_DispData
        '
        Me.NUD_DispData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NUD_DispData.ForeColor = System.Drawing.Color.Black
        Me.NUD_DispData.Location = New System.Drawing.Point(0, 0)
        Me.NUD_DispData.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NUD_DispData.Name = "NUD_DispData"
        Me.NUD_DispData.Size = New System.Drawing.Size(78, 19)
        Me.NUD_DispData.TabIndex = 3
        Me.NUD_DispData.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_FirstData
        '
        Me.Btn_FirstData.ForeColor = System.Drawing.Color.Black
        Me.Btn_FirstData.Location = New System.Drawing.Point(1, 0)
        Me.Btn_FirstData.Name = "Btn_FirstData"
        Me.Btn_FirstData.Size = New System.Drawing.Size(56, 19)
        Me.Btn_FirstData.TabIndex = 1
        Me.Btn_FirstData.Text = "|<先頭"
        Me.Btn_FirstData.UseVisualStyleBackColor = True
        '
        'Btn_NextData
        '
        Me.Btn_NextData.ForeColor = System.Drawing.Color.Black
        Me.Btn_NextData.Location = New System.Drawing.Point(271, 0)
        Me.Btn_NextData.Name = "Btn_NextData"
        Me.Btn_NextData.Size = New System.Drawing.Size(47, 19)
        Me.Btn_NextData.TabIndex = 5
        Me.Btn_NextData.Text = "次へ>"
        Me.Btn_NextData.UseVisualStyleBackColor = True
        '
        'Btn_BeforeData
        '
        Me.Btn_BeforeData.ForeColor = System.Drawing.Color.Black
        Me.Btn_BeforeData.Location = New System.Drawing.Point(59, 0)
        Me.Btn_BeforeData.Name = "Btn_BeforeData"
        Me.Btn_BeforeData.Size = New System.Drawing.Size(48, 19)
        Me.Btn_BeforeData.TabIndex = 2
        Me.Btn_BeforeData.Text = "<前へ"
        Me.Btn_BeforeData.UseVisualStyleBackColor = True
        '
        'Lbl_MaxDataCount
        '
        Me.Lbl_MaxDataCount.ForeColor = System.Drawing.Color.Black
        Me.Lbl_MaxDataCount.Location = New System.Drawing.Point(192, 3)
        Me.Lbl_MaxDataCount.Name = "Lbl_MaxDataCount"
        Me.Lbl_MaxDataCount.Size = New System.Drawing.Size(78, 14)
        Me.Lbl_MaxDataCount.TabIndex = 4
        Me.Lbl_MaxDataCount.Text = "/999999"
        '
        'Btn_LastData
        '
        Me.Btn_LastData.ForeColor = System.Drawing.Color.Black
        Me.Btn_LastData.Location = New System.Drawing.Point(321, 0)
        Me.Btn_LastData.Name = "Btn_LastData"
        Me.Btn_LastData.Size = New System.Drawing.Size(53, 19)
        Me.Btn_LastData.TabIndex = 0
        Me.Btn_LastData.Text = "最終>|"
        Me.Btn_LastData.UseVisualStyleBackColor = True
        '
        'Cmb_SearchKeyName
        '
        Me.Cmb_SearchKeyName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_SearchKeyName.FormattingEnabled = True
        Me.Cmb_SearchKeyName.Location = New System.Drawing.Point(14, 7)
        Me.Cmb_SearchKeyName.Name = "Cmb_SearchKeyName"
        Me.Cmb_SearchKeyName.Size = New System.Drawing.Size(138, 20)
        Me.Cmb_SearchKeyName.TabIndex = 5
        '
        'Txt_Search01
        '
        Me.Txt_Search01.Location = New System.Drawing.Point(158, 7)
        Me.Txt_Search01.Name = "Txt_Search01"
        Me.Txt_Search01.Size = New System.Drawing.Size(375, 19)
        Me.Txt_Search01.TabIndex = 3
        '
        'Btn_HelpList
        '
        Me.Btn_HelpList.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_HelpList.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_HelpList.Location = New System.Drawing.Point(535, 7)
        Me.Btn_HelpList.Name = "Btn_HelpList"
        Me.Btn_HelpList.Size = New System.Drawing.Size(17, 18)
        Me.Btn_HelpList.TabIndex = 4
        Me.Btn_HelpList.TabStop = False
        Me.Btn_HelpList.UseVisualStyleBackColor = False
        '
        'GB_DenpyoNo
        '
        Me.GB_DenpyoNo.BackColor = System.Drawing.SystemColors.Control
        Me.GB_DenpyoNo.Border3D = False
        Me.GB_DenpyoNo.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_DenpyoNo.BorderColor = System.Drawing.Color.White
        Me.GB_DenpyoNo.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_DenpyoNo.BorderWidth = 1
        Me.GB_DenpyoNo.Controls.Add(Me.Lbl_JisyaDenpyouNo)
        Me.GB_DenpyoNo.Controls.Add(Me.Lbl_EditKind)
        Me.GB_DenpyoNo.Controls.Add(Me.Txt_JisyaDenpyouNo)
        Me.GB_DenpyoNo.Controls.Add(Me.Lbl_DenpyouKind)
        Me.GB_DenpyoNo.Controls.Add(Me.Cmb_DenpyouKind)
        Me.GB_DenpyoNo.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_DenpyoNo.Location = New System.Drawing.Point(8, 85)
        Me.GB_DenpyoNo.Name = "GB_DenpyoNo"
        Me.GB_DenpyoNo.Size = New System.Drawing.Size(507, 43)
        Me.GB_DenpyoNo.TabIndex = 0
        Me.GB_DenpyoNo.TabStop = False
        Me.GB_DenpyoNo.Text = "　"
        Me.GB_DenpyoNo.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.ControlText
        '
        'Lbl_JisyaDenpyouNo
        '
        Me.Lbl_JisyaDenpyouNo.AutoSize = True
        Me.Lbl_JisyaDenpyouNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_JisyaDenpyouNo.Location = New System.Drawing.Point(7, 22)
        Me.Lbl_JisyaDenpyouNo.Name = "Lbl_JisyaDenpyouNo"
        Me.Lbl_JisyaDenpyouNo.Size = New System.Drawing.Size(71, 12)
        Me.Lbl_JisyaDenpyouNo.TabIndex = 26
        Me.Lbl_JisyaDenpyouNo.Text = "自社伝票№："
        '
        'Lbl_EditKind
        '
        Me.Lbl_EditKind.AutoSize = True
        Me.Lbl_EditKind.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_EditKind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_EditKind.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_EditKind.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_EditKind.Location = New System.Drawing.Point(7, 0)
        Me.Lbl_EditKind.Name = "Lbl_EditKind"
        Me.Lbl_EditKind.Size = New System.Drawing.Size(56, 17)
        Me.Lbl_EditKind.TabIndex = 25
        Me.Lbl_EditKind.Text = "Label1"
        Me.Lbl_EditKind.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_JisyaDenpyouNo
        '
        Me.Txt_JisyaDenpyouNo.Location = New System.Drawing.Point(90, 17)
        Me.Txt_JisyaDenpyouNo.Name = "Txt_JisyaDenpyouNo"
        Me.Txt_JisyaDenpyouNo.Size = New System.Drawing.Size(69, 19)
        Me.Txt_JisyaDenpyouNo.TabIndex = 0
        Me.Txt_JisyaDenpyouNo.Text = "999999999"
        '
        'Lbl_DenpyouKind
        '
        Me.Lbl_DenpyouKind.AutoSize = True
        Me.Lbl_DenpyouKind.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_DenpyouKind.ForeColor = System.Drawing.Color.Black
        Me.Lbl_DenpyouKind.Location = New System.Drawing.Point(169, 20)
        Me.Lbl_DenpyouKind.Name = "Lbl_DenpyouKind"
        Me.Lbl_DenpyouKind.Size = New System.Drawing.Size(59, 12)
        Me.Lbl_DenpyouKind.TabIndex = 1
        Me.Lbl_DenpyouKind.Text = "伝票種類："
        '
        'Cmb_DenpyouKind
        '
        Me.Cmb_DenpyouKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_DenpyouKind.FormattingEnabled = True
        Me.Cmb_DenpyouKind.Location = New System.Drawing.Point(240, 17)
        Me.Cmb_DenpyouKind.Name = "Cmb_DenpyouKind"
        Me.Cmb_DenpyouKind.Size = New System.Drawing.Size(261, 20)
        Me.Cmb_DenpyouKind.TabIndex = 2
        '
        'GB_Manifest_Wastes
        '
        Me.GB_Manifest_Wastes.BackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_Wastes.Border3D = False
        Me.GB_Manifest_Wastes.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_Manifest_Wastes.BorderColor = System.Drawing.Color.White
        Me.GB_Manifest_Wastes.BorderStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.GB_Manifest_Wastes.BorderWidth = 1
        Me.GB_Manifest_Wastes.Controls.Add(Me.GB_CTIC)
        Me.GB_Manifest_Wastes.Controls.Add(Me.GB_KindQuantity)
        Me.GB_Manifest_Wastes.Controls.Add(Me.GB_SIN)
        Me.GB_Manifest_Wastes.Controls.Add(Me.GB_DenpyouCreater)
        Me.GB_Manifest_Wastes.Controls.Add(Me.GB_DischargeOfficePerson)
        Me.GB_Manifest_Wastes.Controls.Add(Me.GB_Create)
        Me.GB_Manifest_Wastes.GBBackColor = System.Drawing.SystemColors.Control
        Me.GB_Manifest_Wastes.Location = New System.Drawing.Point(1508, 134)
        Me.GB_Manifest_Wastes.Name = "GB_Manifest_Wastes"
        Me.GB_Manifest_Wastes.Size = New System.Drawing.Size(921, 573)
        Me.GB_Manifest_Wastes.TabIndex = 0
        Me.GB_Manifest_Wastes.TabStop = False
        Me.GB_Manifest_Wastes.Text = "一般廃棄物管理票"
        Me.GB_Manifest_Wastes.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.ControlText
        '
        'GB_CTIC
        '
        Me.GB_CTIC.BackColor = System.Drawing.SystemColors.Control
        Me.GB_CTIC.Border3D = False
        Me.GB_CTIC.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_CTIC.BorderColor = System.Drawing.Color.White
        Me.GB_CTIC.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_CTIC.BorderWidth = 1
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_06_Zip)
        Me.GB_CTIC.Controls.Add(Me.Btn_CTIC_03_Write)
        Me.GB_CTIC.Controls.Add(Me.Btn_CTIC_02_Write)
        Me.GB_CTIC.Controls.Add(Me.Btn_CTIC_05_Write)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_05)
        Me.GB_CTIC.Controls.Add(Me.Btn_CTIC_06_Zip)
        Me.GB_CTIC.Controls.Add(Me.Btn_CTIC_05)
        Me.GB_CTIC.Controls.Add(Me.Btn_CTIC_03)
        Me.GB_CTIC.Controls.Add(Me.Btn_CTIC_02)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_11)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_10)
        Me.GB_CTIC.Controls.Add(Me.GB_R)
        Me.GB_CTIC.Controls.Add(Me.Cmb_CarStyle)
        Me.GB_CTIC.Controls.Add(Me.Cmb_TransshipmentNo)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_12)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_04)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_09)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_08)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_07)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_06)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_03)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_02)
        Me.GB_CTIC.Controls.Add(Me.Txt_CTIC_01)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_11)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_10)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_09)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_04)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_08)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_07)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_06)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_05)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_03)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_02)
        Me.GB_CTIC.Controls.Add(Me.Lbl_CTIC_01)
        Me.GB_CTIC.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_CTIC.Location = New System.Drawing.Point(0, 387)
        Me.GB_CTIC.Name = "GB_CTIC"
        Me.GB_CTIC.Size = New System.Drawing.Size(921, 186)
        Me.GB_CTIC.TabIndex = 5
        Me.GB_CTIC.TabStop = False
        Me.GB_CTIC.Text = "収集・運搬業者"
        Me.GB_CTIC.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.ControlText
        '
        'Lbl_CTIC_06_Zip
        '
        Me.Lbl_CTIC_06_Zip.AutoSize = True
        Me.Lbl_CTIC_06_Zip.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_06_Zip.Location = New System.Drawing.Point(14, 42)
        Me.Lbl_CTIC_06_Zip.Name = "Lbl_CTIC_06_Zip"
        Me.Lbl_CTIC_06_Zip.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CTIC_06_Zip.TabIndex = 4
        Me.Lbl_CTIC_06_Zip.Text = "郵便番号"
        '
        'Btn_CTIC_03_Write
        '
        Me.Btn_CTIC_03_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CTIC_03_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_CTIC_03_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CTIC_03_Write.ImageKey = "(なし)"
        Me.Btn_CTIC_03_Write.Location = New System.Drawing.Point(580, 39)
        Me.Btn_CTIC_03_Write.Name = "Btn_CTIC_03_Write"
        Me.Btn_CTIC_03_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CTIC_03_Write.TabIndex = 24
        Me.Btn_CTIC_03_Write.TabStop = False
        Me.Btn_CTIC_03_Write.UseVisualStyleBackColor = False
        '
        'Btn_CTIC_02_Write
        '
        Me.Btn_CTIC_02_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CTIC_02_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_CTIC_02_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CTIC_02_Write.ImageKey = "(なし)"
        Me.Btn_CTIC_02_Write.Location = New System.Drawing.Point(580, 18)
        Me.Btn_CTIC_02_Write.Name = "Btn_CTIC_02_Write"
        Me.Btn_CTIC_02_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CTIC_02_Write.TabIndex = 19
        Me.Btn_CTIC_02_Write.TabStop = False
        Me.Btn_CTIC_02_Write.UseVisualStyleBackColor = False
        '
        'Btn_CTIC_05_Write
        '
        Me.Btn_CTIC_05_Write.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CTIC_05_Write.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_CTIC_05_Write.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CTIC_05_Write.ImageKey = "(なし)"
        Me.Btn_CTIC_05_Write.Location = New System.Drawing.Point(189, 18)
        Me.Btn_CTIC_05_Write.Name = "Btn_CTIC_05_Write"
        Me.Btn_CTIC_05_Write.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CTIC_05_Write.TabIndex = 3
        Me.Btn_CTIC_05_Write.TabStop = False
        Me.Btn_CTIC_05_Write.UseVisualStyleBackColor = False
        '
        'Txt_CTIC_05
        '
        Me.Txt_CTIC_05.Location = New System.Drawing.Point(103, 18)
        Me.Txt_CTIC_05.Name = "Txt_CTIC_05"
        Me.Txt_CTIC_05.Size = New System.Drawing.Size(69, 19)
        Me.Txt_CTIC_05.TabIndex = 1
        Me.Txt_CTIC_05.Text = "999999999"
        '
        'Btn_CTIC_06_Zip
        '
        Me.Btn_CTIC_06_Zip.Enabled = False
        Me.Btn_CTIC_06_Zip.Location = New System.Drawing.Point(212, 33)
        Me.Btn_CTIC_06_Zip.Name = "Btn_CTIC_06_Zip"
        Me.Btn_CTIC_06_Zip.Size = New System.Drawing.Size(69, 21)
        Me.Btn_CTIC_06_Zip.TabIndex = 33
        Me.Btn_CTIC_06_Zip.Text = "郵便番号"
        Me.Btn_CTIC_06_Zip.UseVisualStyleBackColor = True
        Me.Btn_CTIC_06_Zip.Visible = False
        '
        'Btn_CTIC_05
        '
        Me.Btn_CTIC_05.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CTIC_05.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CTIC_05.Location = New System.Drawing.Point(172, 18)
        Me.Btn_CTIC_05.Name = "Btn_CTIC_05"
        Me.Btn_CTIC_05.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CTIC_05.TabIndex = 2
        Me.Btn_CTIC_05.TabStop = False
        Me.Btn_CTIC_05.UseVisualStyleBackColor = False
        '
        'Btn_CTIC_03
        '
        Me.Btn_CTIC_03.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CTIC_03.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CTIC_03.Location = New System.Drawing.Point(563, 39)
        Me.Btn_CTIC_03.Name = "Btn_CTIC_03"
        Me.Btn_CTIC_03.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CTIC_03.TabIndex = 23
        Me.Btn_CTIC_03.TabStop = False
        Me.Btn_CTIC_03.UseVisualStyleBackColor = False
        '
        'Btn_CTIC_02
        '
        Me.Btn_CTIC_02.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CTIC_02.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_CTIC_02.Location = New System.Drawing.Point(563, 18)
        Me.Btn_CTIC_02.Name = "Btn_CTIC_02"
        Me.Btn_CTIC_02.Size = New System.Drawing.Size(17, 18)
        Me.Btn_CTIC_02.TabIndex = 18
        Me.Btn_CTIC_02.TabStop = False
        Me.Btn_CTIC_02.UseVisualStyleBackColor = False
        '
        'Txt_CTIC_11
        '
        Me.Txt_CTIC_11.Location = New System.Drawing.Point(428, 60)
        Me.Txt_CTIC_11.Name = "Txt_CTIC_11"
        Me.Txt_CTIC_11.Size = New System.Drawing.Size(15, 19)
        Me.Txt_CTIC_11.TabIndex = 26
        Me.Txt_CTIC_11.Text = "9"
        Me.Txt_CTIC_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CTIC_10
        '
        Me.Txt_CTIC_10.Location = New System.Drawing.Point(714, 18)
        Me.Txt_CTIC_10.Name = "Txt_CTIC_10"
        Me.Txt_CTIC_10.Size = New System.Drawing.Size(15, 19)
        Me.Txt_CTIC_10.TabIndex = 31
        Me.Txt_CTIC_10.Text = "9"
        Me.Txt_CTIC_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GB_R
        '
        Me.GB_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_R.Border3D = False
        Me.GB_R.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.GB_R.BorderColor = System.Drawing.Color.White
        Me.GB_R.BorderStyle = System.Windows.Forms.ButtonBorderStyle.Solid
        Me.GB_R.BorderWidth = 1
        Me.GB_R.Controls.Add(Me.P_Manifest_Wastes)
        Me.GB_R.Controls.Add(Me.Btn_R_Day)
        Me.GB_R.Controls.Add(Me.Txt_R_Day)
        Me.GB_R.GBBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GB_R.Location = New System.Drawing.Point(642, 120)
        Me.GB_R.Name = "GB_R"
        Me.GB_R.Size = New System.Drawing.Size(198, 51)
        Me.GB_R.TabIndex = 32
        Me.GB_R.TabStop = False
        Me.GB_R.Text = "受領日"
        Me.GB_R.TextBackStyle = NSDGroupBox.NSDGroupBox.NSDGroupBox_TextBackStyle.ControlText
        '
        'P_Manifest_Wastes
        '
        Me.P_Manifest_Wastes.Location = New System.Drawing.Point(141, 22)
        Me.P_Manifest_Wastes.Name = "P_Manifest_Wastes"
        Me.P_Manifest_Wastes.Size = New System.Drawing.Size(22, 14)
        Me.P_Manifest_Wastes.TabIndex = 4
        Me.P_Manifest_Wastes.Visible = False
        '
        'Btn_R_Day
        '
        Me.Btn_R_Day.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_R_Day.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_R_Day.Location = New System.Drawing.Point(78, 18)
        Me.Btn_R_Day.Name = "Btn_R_Day"
        Me.Btn_R_Day.Size = New System.Drawing.Size(17, 18)
        Me.Btn_R_Day.TabIndex = 3
        Me.Btn_R_Day.TabStop = False
        Me.Btn_R_Day.UseVisualStyleBackColor = False
        '
        'Txt_R_Day
        '
        Me.Txt_R_Day.Location = New System.Drawing.Point(6, 18)
        Me.Txt_R_Day.Name = "Txt_R_Day"
        Me.Txt_R_Day.Size = New System.Drawing.Size(72, 19)
        Me.Txt_R_Day.TabIndex = 1
        Me.Txt_R_Day.Text = "99"
        Me.Txt_R_Day.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cmb_CarStyle
        '
        Me.Cmb_CarStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_CarStyle.FormattingEnabled = True
        Me.Cmb_CarStyle.Location = New System.Drawing.Point(447, 60)
        Me.Cmb_CarStyle.Name = "Cmb_CarStyle"
        Me.Cmb_CarStyle.Size = New System.Drawing.Size(116, 20)
        Me.Cmb_CarStyle.TabIndex = 27
        Me.Cmb_CarStyle.TabStop = False
        '
        'Cmb_TransshipmentNo
        '
        Me.Cmb_TransshipmentNo.BackColor = System.Drawing.SystemColors.Window
        Me.Cmb_TransshipmentNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TransshipmentNo.FormattingEnabled = True
        Me.Cmb_TransshipmentNo.Location = New System.Drawing.Point(733, 18)
        Me.Cmb_TransshipmentNo.Name = "Cmb_TransshipmentNo"
        Me.Cmb_TransshipmentNo.Size = New System.Drawing.Size(116, 20)
        Me.Cmb_TransshipmentNo.TabIndex = 32
        Me.Cmb_TransshipmentNo.TabStop = False
        '
        'Txt_CTIC_12
        '
        Me.Txt_CTIC_12.Location = New System.Drawing.Point(428, 81)
        Me.Txt_CTIC_12.Name = "Txt_CTIC_12"
        Me.Txt_CTIC_12.Size = New System.Drawing.Size(28, 19)
        Me.Txt_CTIC_12.TabIndex = 29
        Me.Txt_CTIC_12.Text = "99"
        Me.Txt_CTIC_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CTIC_04
        '
        Me.Txt_CTIC_04.Location = New System.Drawing.Point(103, 123)
        Me.Txt_CTIC_04.Name = "Txt_CTIC_04"
        Me.Txt_CTIC_04.Size = New System.Drawing.Size(67, 19)
        Me.Txt_CTIC_04.TabIndex = 13
        Me.Txt_CTIC_04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_CTIC_09
        '
        Me.Txt_CTIC_09.Location = New System.Drawing.Point(103, 102)
        Me.Txt_CTIC_09.Name = "Txt_CTIC_09"
        Me.Txt_CTIC_09.Size = New System.Drawing.Size(142, 19)
        Me.Txt_CTIC_09.TabIndex = 11
        '
        'Txt_CTIC_08
        '
        Me.Txt_CTIC_08.Location = New System.Drawing.Point(103, 81)
        Me.Txt_CTIC_08.Name = "Txt_CTIC_08"
        Me.Txt_CTIC_08.Size = New System.Drawing.Size(207, 19)
        Me.Txt_CTIC_08.TabIndex = 9
        '
        'Txt_CTIC_07
        '
        Me.Txt_CTIC_07.Location = New System.Drawing.Point(103, 60)
        Me.Txt_CTIC_07.Name = "Txt_CTIC_07"
        Me.Txt_CTIC_07.Size = New System.Drawing.Size(207, 19)
        Me.Txt_CTIC_07.TabIndex = 7
        Me.Txt_CTIC_07.Text = "東京都見本区架空1-2-3"
        '
        'Txt_CTIC_06
        '
        Me.Txt_CTIC_06.Location = New System.Drawing.Point(103, 39)
        Me.Txt_CTIC_06.Name = "Txt_CTIC_06"
        Me.Txt_CTIC_06.Size = New System.Drawing.Size(59, 19)
        Me.Txt_CTIC_06.TabIndex = 5
        '
        'Txt_CTIC_03
        '
        Me.Txt_CTIC_03.Location = New System.Drawing.Point(428, 39)
        Me.Txt_CTIC_03.Name = "Txt_CTIC_03"
        Me.Txt_CTIC_03.Size = New System.Drawing.Size(135, 19)
        Me.Txt_CTIC_03.TabIndex = 22
        '
        'Txt_CTIC_02
        '
        Me.Txt_CTIC_02.Location = New System.Drawing.Point(428, 18)
        Me.Txt_CTIC_02.Name = "Txt_CTIC_02"
        Me.Txt_CTIC_02.Size = New System.Drawing.Size(135, 19)
        Me.Txt_CTIC_02.TabIndex = 17
        '
        'Txt_CTIC_01
        '
        Me.Txt_CTIC_01.Location = New System.Drawing.Point(103, 151)
        Me.Txt_CTIC_01.Name = "Txt_CTIC_01"
        Me.Txt_CTIC_01.Size = New System.Drawing.Size(70, 19)
        Me.Txt_CTIC_01.TabIndex = 15
        Me.Txt_CTIC_01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_CTIC_11
        '
        Me.Lbl_CTIC_11.AutoSize = True
        Me.Lbl_CTIC_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_11.Location = New System.Drawing.Point(363, 84)
        Me.Lbl_CTIC_11.Name = "Lbl_CTIC_11"
        Me.Lbl_CTIC_11.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CTIC_11.TabIndex = 28
        Me.Lbl_CTIC_11.Text = "車両重量"
        '
        'Lbl_CTIC_10
        '
        Me.Lbl_CTIC_10.AutoSize = True
        Me.Lbl_CTIC_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_10.Location = New System.Drawing.Point(387, 63)
        Me.Lbl_CTIC_10.Name = "Lbl_CTIC_10"
        Me.Lbl_CTIC_10.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_CTIC_10.TabIndex = 25
        Me.Lbl_CTIC_10.Text = "車種"
        '
        'Lbl_CTIC_09
        '
        Me.Lbl_CTIC_09.AutoSize = True
        Me.Lbl_CTIC_09.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_09.Location = New System.Drawing.Point(640, 21)
        Me.Lbl_CTIC_09.Name = "Lbl_CTIC_09"
        Me.Lbl_CTIC_09.Size = New System.Drawing.Size(59, 12)
        Me.Lbl_CTIC_09.TabIndex = 30
        Me.Lbl_CTIC_09.Text = "積替・保管"
        '
        'Lbl_CTIC_04
        '
        Me.Lbl_CTIC_04.AutoSize = True
        Me.Lbl_CTIC_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_04.Location = New System.Drawing.Point(14, 126)
        Me.Lbl_CTIC_04.Name = "Lbl_CTIC_04"
        Me.Lbl_CTIC_04.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_CTIC_04.TabIndex = 12
        Me.Lbl_CTIC_04.Text = "業者番号"
        '
        'Lbl_CTIC_08
        '
        Me.Lbl_CTIC_08.AutoSize = True
        Me.Lbl_CTIC_08.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lbl_CTIC_08.Location = New System.Drawing.Point(14, 105)
        Me.Lbl_CTIC_08.Name = "Lbl_CTIC_08"
        Me.Lbl_CTIC_08.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_CTIC_08.TabIndex = 10
        Me.Lbl_CTIC_08.Text = "☎"
        '
        'Lbl_CTIC_07
        '
        Me.Lbl_CTIC_07.AutoSize = True
    End Sub

End Class
