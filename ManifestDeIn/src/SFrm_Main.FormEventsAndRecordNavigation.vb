' Drives the main form's search bar, keyboard shortcuts, closing sequence and record navigation.
' At start-up, SetTextBoxInitInfo builds a table of font-width ratios and SetSearchKeyName fills
' the search-key combo, the per-search field arrays and up to five search text box wrappers.
' NUD_DispData is the record selector: 0 means a new, empty record and 1..Maximum pick an entry of
' the search result. The First/Before/Next/Last buttons move it, and its ValueChanged handler,
' guarded against re-entry, loads the record. On close the form asks for confirmation, saves
' settings unless a command run is active, then unhooks and disposes the wrappers attached to the
' combo boxes.
Imports CYRIBEX_PG.Pub_PgInfo.Cls_SystemInfo
Imports CYRIBEX_PG.Pub_PgInfo
Imports CYRIBEX_PG

Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds SngCls_FontRate, the width of the same sample text at each input text size relative
    ''' to size index 0, so later code can scale widths by a ratio instead of measuring again.
    ''' </summary>
    Private Sub SetTextBoxInitInfo()

        Try
#Region "デフォルト名称設定"
            ' Six slots, indexes 0 to 5, one per NSD_TEXT_INPUT_TEXT_SIZE value cast from the loop
            ' counter.
            SngCls_FontRate = New Single(5) {}
            ' The bitmap exists only to provide a Graphics object for MeasureString; nothing is
            ' drawn onto it.
            Using bmp As New Bitmap(50, 50)
                Dim gra As Graphics = Nothing
                Try
                    gra = Graphics.FromImage(bmp)
                    For LngCnt As Integer = 0 To SngCls_FontRate.Length - 1
                        ' The sample mixes a Latin and a Japanese character, so the ratio reflects
                        ' both kinds of glyph at the current display size setting.
                        Dim sizeF2 As System.Drawing.SizeF = gra.MeasureString("Aあ", New Font(Me.Font.FontFamily, Mdl_Common.GetTextFontSize(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize, CType(LngCnt, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE))))
                        SngCls_FontRate(LngCnt) = CSng(sizeF2.Width)
                    Next LngCnt
                Catch ex As Exception
                    'なので何もやらない。
                Finally
                    ' Disposed in Finally so the Graphics is released even if a measurement throws
                    ' partway through the loop.
                    If gra IsNot Nothing Then
                        gra.Dispose()
                        gra = Nothing
                    End If
                End Try
            End Using
            ' Divides each entry by the base width. For example, widths of 20, 24 and 30 become
            ' 1.2 and 1.5 for entries 1 and 2.
            For I As Integer = SngCls_FontRate.Length - 1 To 1 Step -1
                SngCls_FontRate(I) = SngCls_FontRate(I) / SngCls_FontRate(0)
            Next I
            ' Entry 0 is set to 1 only after the loop, because it is the divisor for all the other
            ' entries.
            SngCls_FontRate(0) = 1
#End Region

        Catch ex As Exception

        End Try

    End Sub

    '------------------------------------------------------------------------------------------------
    '	機能: コンボボックスにアイテムをセットする
    '------------------------------------------------------------------------------------------------
    Private Sub SetSearchKeyName()
        Dim LngCnt_SftNo As Integer
        Dim LngCnt_KeyFieldNo As Integer

        Dim IntCntFlag As Integer
        Try

            ' Clearing first keeps repeated calls from adding the same entries twice.
            Cmb_SearchKeyName.Items.Clear()

            With Cls_FileInfo

                '検索情報が無かったらそのまま放置
                If .SearchInfo Is Nothing Then Exit Sub


                IntCntFlag = 0

                For LngCnt_SftNo = 0 To .SearchInfo.Length - 1

                    ' Only searches whose first DispHelpList flag is set are offered. ReDim
                    ' Preserve up to the current index leaves the slots of skipped searches as
                    ' Nothing, so Cls_HelpComboBoxList stays indexed by the search number, not by
                    ' combo position.
                    If .SearchInfo(LngCnt_SftNo).SearchHelpDispInfo.DispHelpList(0) Then
                        ReDim Preserve Cls_HelpComboBoxList(LngCnt_SftNo)
                        Cls_HelpComboBoxList(LngCnt_SftNo) = New NSDSearchDataInfo.NSD_HelpSelsectDispInfo
                        Cls_HelpComboBoxList(LngCnt_SftNo).Cls_SearchDataNameInfo = .SearchInfo(LngCnt_SftNo)
                        Cls_HelpComboBoxList(LngCnt_SftNo).Name = CType(Cls_HelpComboBoxList(LngCnt_SftNo).Cls_SearchDataNameInfo.Name.Clone, String)
                        ' Int_Index keeps the original search number, because combo positions no
                        ' longer line up with SearchInfo once entries are skipped.
                        Cls_HelpComboBoxList(LngCnt_SftNo).Int_Index = LngCnt_SftNo
                        Cmb_SearchKeyName.Items.Add(Cls_HelpComboBoxList(LngCnt_SftNo))
                    End If
                Next

                ' Selecting index 0 raises the combo's SelectedIndexChanged when the selection
                ' actually changes.
                If Cmb_SearchKeyName.Items.Count <> 0 Then
                    Cmb_SearchKeyName.SelectedIndex = 0
                End If

            End With


            IntCntFlag = 0

            Cls_SearchFieldInfo = Nothing
            With Cls_FileInfo
                ' One entry for every search, including searches left out of the combo above.
                ReDim Cls_SearchFieldInfo(.SearchInfo.Length - 1)
                For LngCnt_SftNo = 0 To .SearchInfo.Length - 1

                    Cls_SearchFieldInfo(LngCnt_SftNo) = New NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO


                    ' IntCntFlag becomes the largest upper bound of FieldNames over all searches.
                    ' It starts at 0, so at least one text box is always created.
                    If IntCntFlag < .SearchInfo(LngCnt_SftNo).FieldNames.Length - 1 Then
                        IntCntFlag = .SearchInfo(LngCnt_SftNo).FieldNames.Length - 1
                    End If
                    ' Each item array is sized to that search's own number of key fields.
                    ReDim Preserve Cls_SearchFieldInfo(LngCnt_SftNo).Item(.SearchInfo(LngCnt_SftNo).FieldNames.Length - 1)
                    For LngCnt_KeyFieldNo = 0 To .SearchInfo(LngCnt_SftNo).FieldNames.Length - 1
                        Cls_SearchFieldInfo(LngCnt_SftNo).Item(LngCnt_KeyFieldNo) = New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO

                        With Cls_SearchFieldInfo(LngCnt_SftNo).Item(LngCnt_KeyFieldNo)
                            .FieldName = CType(Cls_FileInfo.SearchInfo(LngCnt_SftNo).FieldNames(LngCnt_KeyFieldNo).Clone, String)
                            ' Only the field names are kept; any previously entered search values
                            ' are dropped.
                            .SearchData = Nothing
                        End With

                    Next LngCnt_KeyFieldNo

                Next LngCnt_SftNo

            End With

            ' For example, searches with 2 and 3 key fields give IntCntFlag = 2, so three wrappers
            ' are created for Txt_Search01 to Txt_Search03.
            ReDim Cls_SearchTextBox(IntCntFlag)
            For LngCnt_KeyFieldNo = 0 To Cls_SearchTextBox.Length - 1
                Cls_SearchTextBox(LngCnt_KeyFieldNo) = New NSDTextBox

                ' Only five physical text boxes exist, so only indexes 0 to 4 get a control here.
                Select Case LngCnt_KeyFieldNo

                    Case 0
                        Cls_SearchTextBox(LngCnt_KeyFieldNo).SetTextBox = Txt_Search01
                    Case 1
                        Cls_SearchTextBox(LngCnt_KeyFieldNo).SetTextBox = Txt_Search02
                    Case 2
                        Cls_SearchTextBox(LngCnt_KeyFieldNo).SetTextBox = Txt_Search03
                    Case 3
                        Cls_SearchTextBox(LngCnt_KeyFieldNo).SetTextBox = Txt_Search04
                    Case 4
                        Cls_SearchTextBox(LngCnt_KeyFieldNo).SetTextBox = Txt_Search05
                End Select

                ' Only the first box is visible at start; the rest stay hidden until a search key
                ' with more fields needs them.
                If LngCnt_KeyFieldNo <> CInt(0) Then
                    Cls_SearchTextBox(LngCnt_KeyFieldNo).SetTextBox.Visible = False
                End If

                Cls_SearchTextBox(LngCnt_KeyFieldNo).AddLabelCtrl(GB_Search, False)
                With Cls_SearchTextBox(LngCnt_KeyFieldNo)
                    .InputString = NSDTextBox.INPUT_STRING.ALL
                    .GotFocusSelectedText = True
                    .BackColorChange = True
                    .LabelColorChange = True
                    .SetToolStripStatusLabel = ToolStripStatusLabel1
                    .SetToolStripStatusLabel2 = ToolStripStatusLabel2
                    .InputTextChangeWidth = False
                    .InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
                End With
                ' Every search box shares the same key handlers, so the handlers work for
                ' whichever box raised the event.
                AddHandler Cls_SearchTextBox(LngCnt_KeyFieldNo).SetTextBox.KeyDown, New KeyEventHandler(AddressOf Txt_SearchTextBox_KeyDown)
                AddHandler Cls_SearchTextBox(LngCnt_KeyFieldNo).SetTextBox.PreviewKeyDown, New PreviewKeyDownEventHandler(AddressOf Txt_SearchTextBox_PreviewKeyDown)
                InitControl_TextBox_SetStdInfo(Cls_SearchTextBox(LngCnt_KeyFieldNo))
            Next LngCnt_KeyFieldNo
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Handles form-level key presses by passing only the key code to SFrm_Main_KeyDown_Sub, which
    ''' holds the actual shortcut logic.
    ''' </summary>
    Private Sub SFrm_Main_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            SFrm_Main_KeyDown_Sub(e.KeyCode)
        Catch ex As Exception
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------
    '	機能:キー押下時処理
    '	引数:IntVal_Keys		In	Keys		:	キー定数
    '	戻値:なし
    '------------------------------------------------------------------------------------------------
    Private Sub SFrm_Main_KeyDown_Sub(IntVal_Keys As System.Windows.Forms.Keys)

        Dim BlnInput As Boolean

        Try

            Dim enmKeys As Keys = CType(IntVal_Keys, Keys)
            ' The shortcut keys come from the system settings rather than fixed constants. If two
            ' settings hold the same key, only the first matching Case runs.
            Select Case enmKeys

                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END
                    BlnInput = False

                    ' While any of these combo lists is dropped down, the END key does not end the
                    ' program.
                    If Cmb_CarStyle.DroppedDown = True Then BlnInput = True
                    If Cmb_DenpyouKind.DroppedDown = True Then BlnInput = True
                    If Cmb_IWCR_Waste_115.DroppedDown = True Then BlnInput = True
                    If Cmb_IWCR_Waste_117.DroppedDown = True Then BlnInput = True
                    If Cmb_IWCR_Waste_20.DroppedDown = True Then BlnInput = True
                    If Cmb_IWCR_Waste_70.DroppedDown = True Then BlnInput = True
                    If Cmb_IWCR_Waste_73.DroppedDown = True Then BlnInput = True
                    If Cmb_IWCR_Waste_79.DroppedDown = True Then BlnInput = True
                    If Cmb_IWCR_Waste_90.DroppedDown = True Then BlnInput = True
                    If Cmb_PrintPattern.DroppedDown = True Then BlnInput = True
                    If Cmb_SearchKeyName.DroppedDown = True Then BlnInput = True
                    If Cmb_TransshipmentNo.DroppedDown = True Then BlnInput = True
                    If Not BlnInput Then
                        PgEnd()
                        Exit Sub
                    End If

                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_NEWData
                    ' The flag is set before Btn_New_Click_Sub so the new-record routine also
                    ' clears the current search key list.
                    BlnCls_SearchKeyListClear = True
                    Btn_New_Click_Sub(True, True)

                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write
                    ' Saving by key follows the Write button's enabled state, so the shortcut
                    ' never writes when the button would not.
                    If Btn_Write.Enabled Then
                        WriteData()
                    End If

            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Raised for the whole handler and cleared in Finally, so other code can tell that a
            ' close is being processed.
            BlnCls_Form1_FormClosing = True
            ' During a command run the form closes without asking.
            If BlnPub_Command_Run Then
                Exit Sub
            End If
            ' The confirmation is shown only when the end message setting is on and the close is
            ' not a restart. Answering No cancels the close.
            If ClsPub_PgInfo.Cls_SystemInfo.Bln_PgEndMsg = True Then
                If BlnCls_Restart = False Then
                    If NSDMsgBox("プログラムを終了します。" & vbCrLf & "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.No Then
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
        Finally
            BlnCls_Form1_FormClosing = False
        End Try
    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dim LngCnt As Integer

        Try
            ' A command run skips saving both the user information and the program settings.
            If BlnPub_Command_Run Then
            Else
                WriteMyInfoData()
                If BlnCls_WriteProgramIni_NotSave = False Then
                    ' The current search key position is stored per main table before the settings
                    ' are written. It is -1 when nothing is selected.
                    ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Help_SearchKeyNo(CInt(IntCls_MainTableNo)) = Cmb_SearchKeyName.SelectedIndex
                    WriteProgramIni(ClsPub_PgInfo, Nothing, Nothing, True)
                End If
            End If

            ' The help list and other-form setup are torn down before the combo and slip wrappers
            ' are disposed.
            SetHelpList(False)
            SetOtherFormInfo(False)


            If Cls_CmbBoxList IsNot Nothing Then
                For LngCnt = 0 To Cls_CmbBoxList.Count - 1
                    Dim Info As NSDClass.NSD_Combobox_Info = CType(Cls_CmbBoxList(LngCnt), NSDClass.NSD_Combobox_Info)
                    ' RemoveHandler with a newly created delegate still removes the handler added
                    ' earlier, because delegates compare equal when their target and method are
                    ' the same.
                    RemoveHandler Info.Cls_Cmb.GotFocus, New EventHandler(AddressOf Cmb_GotFocus)
                    RemoveHandler Info.Cls_Cmb.LostFocus, New EventHandler(AddressOf Cmb_LostFocus)
                    RemoveHandler Info.Cls_Cmb.KeyDown, New KeyEventHandler(AddressOf Cmb_KeyDown)
                    Info.Dispose()
                    Info = Nothing
                Next LngCnt
                Cls_CmbBoxList.Clear()
                Cls_CmbBoxList = Nothing
            End If

            ' Each slip-kind entry owns wrappers that carry handlers back to this form; they are
            ' detached here before the entry is disposed.
            With Cmb_DenpyouKind
                For LngCnt = 0 To .Items.Count - 1
                    Dim Cls_Info As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = CType(.Items(LngCnt), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                    If Cls_Info IsNot Nothing Then
                        If Cls_Info.Cls_CtrlMoveInfo IsNot Nothing Then
                            RemoveHandler Cls_Info.Cls_CtrlMoveInfo.Event_GetAfterMoveCount, AddressOf GetAfterMoveCountEventHandler
                        End If
                        If Cls_Info.Cls_TextBox IsNot Nothing Then
                            Dim Cnt As Integer
                            For Cnt = 0 To Cls_Info.Cls_TextBox.Length - 1
                                If Cls_Info.Cls_TextBox(Cnt) IsNot Nothing Then
                                    RemoveHandler Cls_Info.Cls_TextBox(Cnt).Event_TextGotFocus, AddressOf TextBox_GotFocus
                                    RemoveHandler Cls_Info.Cls_TextBox(Cnt).Event_TextChanged, AddressOf TextBox_TextChanged
                                    RemoveHandler Cls_Info.Cls_TextBox(Cnt).Event_TextLostFocus, AddressOf TextBox_LostFocus
                                    RemoveHandler Cls_Info.Cls_TextBox(Cnt).SetTextBox.KeyDown, New KeyEventHandler(AddressOf TextBox_KeyDown)
                                    RemoveHandler Cls_Info.Cls_TextBox(Cnt).Event_TextKeyDown, AddressOf TextKeyDown
                                    RemoveHandler Cls_Info.Cls_TextBox(Cnt).Event_TextPreviewKeyDown, AddressOf TextBox_PreviewKeyDown
                                    RemoveHandler Cls_Info.Cls_TextBox(Cnt).Event_SubFormClose, New NSDTextBox.SubFormClose(AddressOf SubFormClose)
                                    If Cls_Info.Cls_TextBox(Cnt).SetOtherFormObject IsNot Nothing Then
                                        ' The linked other-form object's button loses its click
                                        ' handler and Tag before the object is disposed.
                                        With CType(Cls_Info.Cls_TextBox(Cnt).SetOtherFormObject, NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo)
                                            RemoveHandler .Cls_Button.Click, AddressOf FromShow_Button_Click
                                            .Cls_Button.Tag = Nothing
                                            .Dispose()
                                        End With
                                    End If

                                    Dispose_SubForm(Cls_Info.Cls_TextBox(Cnt))
                                End If
                            Next Cnt
                        End If
                        If Cls_Info.Cls_CheckBox IsNot Nothing Then
                            Dim Cnt As Integer
                            For Cnt = 0 To Cls_Info.Cls_CheckBox.Length - 1
                                If Cls_Info.Cls_CheckBox(Cnt) IsNot Nothing Then
                                    RemoveHandler Cls_Info.Cls_CheckBox(Cnt).Event_CheckBoxGotFocus, AddressOf CheckBox_GotFocus
                                    RemoveHandler Cls_Info.Cls_CheckBox(Cnt).Event_CheckBoxCheckedChanged, AddressOf CheckBox_CheckedChanged
                                    RemoveHandler Cls_Info.Cls_CheckBox(Cnt).Event_CheckBoxValidated, AddressOf CheckBox_Validated
                                End If
                            Next Cnt
                        End If
                        ' Setting Cls_Info to Nothing only clears the local variable; the disposed
                        ' object stays in the combo's Items.
                        Cls_Info.Dispose()
                        Cls_Info = Nothing
                    End If
                Next LngCnt
            End With

            If Cls_GB_Denpyou IsNot Nothing Then
                For LngCnt = 0 To Cls_GB_Denpyou.Length - 1
                    Cls_GB_Denpyou(LngCnt) = Nothing
                Next LngCnt
                Cls_GB_Denpyou = Nothing
            End If

            If Cls_NowDenpyouKind IsNot Nothing Then
                Cls_NowDenpyouKind.Dispose()
                Cls_NowDenpyouKind = Nothing
            End If

            If Cls_NowSettingInfo IsNot Nothing Then
                Cls_NowSettingInfo = Nothing
            End If

            If Cls_TextBox_JDenpyouNo IsNot Nothing Then
                Cls_TextBox_JDenpyouNo = Nothing
            End If



            ' Runs last, after all form-specific wrappers have been released.
            Pg_End_Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Tracks the window position so it can be written out when the form closes.
    ''' </summary>
    Private Sub Form1_Move(sender As Object, e As EventArgs) Handles Me.Move
        Try
            ' The position written on close follows the window once loading has finished, while it
            ' is not minimized (the border is fixed, so the size stays as loaded).
            If BlnCls_Start = True AndAlso Me.WindowState = FormWindowState.Normal Then
                Form_Top = Me.Top
                Form_Left = Me.Left
            End If
            ' Repaints so the border drawn in Form1_Paint follows the window.
            Refresh()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Draws a one-pixel line along the top of the client area in a darker shade of the menu
    ''' strip's background.
    ''' </summary>
    Private Sub Form1_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Dim ClientRect As Rectangle
        Dim Pen_GrayWidth As Integer
        Dim ShadowNo As Integer
        Dim BorderStyle As ButtonBorderStyle
        Dim Cnt As Integer
        Dim Cla_Gray As Color
        Dim IntNowColors() As Integer

        Try
            ClientRect = Me.ClientRectangle


            Pen_GrayWidth = 1
            ' Each colour channel is darkened by this amount.
            ShadowNo = 128
            BorderStyle = CType(ButtonBorderStyle.Solid, ButtonBorderStyle)

            ReDim IntNowColors(2)

            IntNowColors(0) = MenuStrip.BackColor.R
            IntNowColors(1) = MenuStrip.BackColor.G
            IntNowColors(2) = MenuStrip.BackColor.B

            For Cnt = 0 To IntNowColors.Length - 1
                ' Clamped at 0. For example, a back colour of (240, 240, 240) gives (112, 112,
                ' 112), and a channel of 100 gives 0.
                If IntNowColors(Cnt) - ShadowNo < 0 Then
                    IntNowColors(Cnt) = 0
                Else
                    IntNowColors(Cnt) -= ShadowNo
                End If
            Next Cnt

            ' RGB packs the channels into an OLE colour value, and FromOle turns it back into a
            ' Color.
            Cla_Gray = ColorTranslator.FromOle(RGB(IntNowColors(0), IntNowColors(1), IntNowColors(2)))

            ' Parameters run left, top, right, bottom, so only the top edge is drawn, as a solid
            ' line; the other three sides use None.
            ControlPaint.DrawBorder _
                    (e.Graphics _
                    , ClientRect _
                    , Cla_Gray, Pen_GrayWidth, ButtonBorderStyle.None _
                    , Cla_Gray, Pen_GrayWidth, BorderStyle _
                    , Cla_Gray, Pen_GrayWidth, ButtonBorderStyle.None _
                    , Cla_Gray, Pen_GrayWidth, ButtonBorderStyle.None)

        Catch ex As Exception
        End Try
    End Sub

#Region "ボタンフォーカス"
    ''' <summary>
    ''' Highlights the search group's border while any search bar button has focus.
    ''' </summary>
    Private Sub Btn_SearchData_GotFocus(sender As Object, e As EventArgs) Handles Btn_BeforeData.GotFocus _
                                                                             , Btn_FirstData.GotFocus _
                                                                             , Btn_LastData.GotFocus _
                                                                             , Btn_NextData.GotFocus _
                                                                             , Btn_HelpList.GotFocus
        Try
            GB_Search.BorderColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
            ' Refresh repaints the group box at once so the new border colour shows.
            GB_Search.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btn_SearchData_LostFocus(sender As Object, e As EventArgs) Handles Btn_BeforeData.LostFocus _
                                                                             , Btn_FirstData.LostFocus _
                                                                             , Btn_LastData.LostFocus _
                                                                             , Btn_NextData.LostFocus _
                                                                             , Btn_HelpList.LostFocus

        Try
            ' White border when focus leaves the buttons.
            GB_Search.BorderColor = Color.White
            GB_Search.Refresh()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "表示データ変更"
    ''' <summary>
    ''' Gives the record selector the input background colour and the font size returned for the -1
    ''' state and size values while it has focus.
    ''' </summary>
    Private Sub NUD_DispData_GotFocus(sender As Object, e As EventArgs) Handles NUD_DispData.GotFocus
        Try
            CType(sender, NumericUpDown).BackColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
            CType(sender, NumericUpDown).Font = New Font(CType(sender, NumericUpDown).Font.FontFamily, GetTextFontSize(CType(-1, NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE), CType(-1, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE)))
            GB_Search.BorderColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
            GB_Search.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Restores the white background and the normal-size font when focus leaves.
    ''' </summary>
    Private Sub NUD_DispData_LostFocus(sender As Object, e As EventArgs) Handles NUD_DispData.LostFocus
        Dim FontFlag As Single
        Try
            CType(sender, NumericUpDown).BackColor = Color.White

            FontFlag = GetTextFontSize(CType(-1, NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE), NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL)
            ' The font is replaced only when the size is non-zero, because a Font with a size of 0
            ' cannot be created.
            If FontFlag <> 0 Then
                CType(sender, NumericUpDown).Font = New Font(CType(sender, NumericUpDown).Font.FontFamily, GetTextFontSize(CType(-1, NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE), NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL))
            End If

            GB_Search.BorderColor = Color.White
            GB_Search.Refresh()
        Catch ex As Exception
        End Try
    End Sub


#Region "検索バーボタン"
    Private Sub Btn_FirstData_Click(sender As Object, e As EventArgs) Handles Btn_FirstData.Click
        Try
            Btn_FirstData_Click_Sub()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Moves to record 1.
    ''' </summary>
    Private Sub Btn_FirstData_Click_Sub()
        Try
            With NUD_DispData
                ' When the value is already 1, setting it again would not raise ValueChanged, so
                ' the first record is displayed directly instead.
                If .Value <> CDec(1) Then
                    .Value = 1
                Else
                    Disp_SearchData(NSDClass.NSD_PG_SearchDataNoStyle.Data_First, 0, -1)
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btn_BeforeData_Click(sender As Object, e As EventArgs) Handles Btn_BeforeData.Click
        Try
            Btn_BeforeData_Click_Sub()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Moves back one record.
    ''' </summary>
    Private Sub Btn_BeforeData_Click_Sub()
        Try
            With NUD_DispData
                ' Stops at 1, so this button never reaches 0, the new-record position. For
                ' example, 3 becomes 2 and 1 stays 1.
                If .Value <> CDec(1) Then
                    If .Value > .Minimum Then
                        .Value -= 1
                    End If
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btn_NextData_Click(sender As Object, e As EventArgs) Handles Btn_NextData.Click
        Try
            Btn_NextData_Click_Sub()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Moves forward one record.
    ''' </summary>
    Private Sub Btn_NextData_Click_Sub()
        Try
            With NUD_DispData
                ' Stops at Maximum, so the value never goes past the last record.
                If .Value <> .Maximum Then
                    If .Value < .Maximum Then
                        .Value += 1
                    End If
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btn_LastData_Click(sender As Object, e As EventArgs) Handles Btn_LastData.Click
        Try
            Btn_LastData_Click_Sub()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Moves to the last record.
    ''' </summary>
    Private Sub Btn_LastData_Click_Sub()
        Try
            With NUD_DispData
                ' When the value already equals Maximum, no ValueChanged would fire, so the last
                ' record is displayed directly.
                If .Value <> .Maximum Then
                    .Value = .Maximum
                Else
                    Disp_SearchData(NSDClass.NSD_PG_SearchDataNoStyle.Data_Last, CInt(.Maximum), -1)
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

#End Region
    Private Sub NUD_DispData_KeyDown(sender As Object, e As KeyEventArgs) Handles NUD_DispData.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter, Keys.Enter

            End Select
        Catch ex As Exception
        End Try
    End Sub


#Region "シリアルNo変更"


    ''' <summary>
    ''' Loads the record for the new selector value while blocking re-entry.
    ''' </summary>
    Private Sub NUD_DispData_ValueChanged(sender As Object, e As EventArgs) Handles NUD_DispData.ValueChanged
        Try
            ' The Sub below can set NUD_DispData.Value back to the previous number, which raises
            ' this event again. The flag makes that nested call return at once, so the restored
            ' value is not loaded a second time.
            If BlnCls_NUD_DispData_ValueChanged_Flag Then Exit Sub

            BlnCls_NUD_DispData_ValueChanged_Flag = True

            '更新時のみのチェックとする為に、日付チェックはフラグ解除してもらう。
            BlnCls_Skip_CheckNewDataUseReadData = True

            Try
                With CType(sender, NumericUpDown)
                    ' Value and Maximum are Decimal; they are converted to Integer for the Sub.
                    Call NUD_DispData_ValueChanged_Sub(CInt(.Value), CInt(.Maximum))
                End With
            Catch ex As Exception
            Finally
                ' Both flags are cleared in Finally, so an exception cannot leave later value
                ' changes ignored.
                BlnCls_NUD_DispData_ValueChanged_Flag = False
                BlnCls_Skip_CheckNewDataUseReadData = False
            End Try
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Turns a selector value into an action: 0 clears the form for a new record, and any other
    ''' value displays a record.
    ''' </summary>
    Private Sub NUD_DispData_ValueChanged_Sub(IntVal_DataNo As Integer, IntVal_Max As Integer)


        Try
            ' Without a search result there is nothing to protect, so 0 starts a new record at
            ' once, with no confirmation.
            If Cls_SearchKeyList Is Nothing OrElse Cls_SearchKeyList.Length = 0 Then
                If IntVal_DataNo = 0 Then
                    BlnCls_SearchKeyListClear = True
                    Btn_New_Click_Sub(True, True)
                Else
                    ' In this case the value is passed as it is, while the branch with a search
                    ' list passes value minus 1.
                    Disp_SearchData(NSDClass.NSD_PG_SearchDataNoStyle.Data_SelectNo, CInt(IntVal_DataNo), -1)
                End If
            Else
                If IntVal_DataNo = 0 Then
                    If BlnCls_Skip_Msg_NUD_DispData_ValueChanged Then
                        ' When the message is suppressed, 0 is refused and the previous number is
                        ' restored, as long as one was recorded (not -1). Exit Sub also skips
                        ' SetLbl_EditKind.
                        If IntCls_DispDataNo <> -1 Then NUD_DispData.Value = CDec(IntCls_DispDataNo) : Exit Sub
                    Else
                        ' With a loaded result, returning to 0 discards it, so the user must
                        ' confirm. Answering No restores the previous number.
                        If NSDMsgBox("呼び出しデータを初期化して、新規状態に戻します。" & vbCrLf & "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.Yes Then
                            BlnCls_SearchKeyListClear = True
                            Btn_New_Click_Sub(False, True)

                        Else
                            If IntCls_DispDataNo <> -1 Then NUD_DispData.Value = CDec(IntCls_DispDataNo) : Exit Sub
                        End If
                    End If
                Else
                    ' Selector values count from 1 while the data index counts from 0. For
                    ' example, a value of 3 displays data index 2.
                    Disp_SearchData(NSDClass.NSD_PG_SearchDataNoStyle.Data_SelectNo, CInt(IntVal_DataNo - 1), -1)
                End If
            End If
            ' Refreshes the edit-kind label after a new record or a record display. It also runs
            ' when 0 is refused but no previous number was recorded.
            SetLbl_EditKind()

        Catch ex As Exception

        Finally

        End Try

    End Sub
#End Region
#End Region
End Class
