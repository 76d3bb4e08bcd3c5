' Resets the main form to a blank entry and looks up stored records through ClsPub_DataFile.
' Choosing an item in Cmb_DenpyouKind shows only its group box and changes which own-number box is
' validated, then resets the form through Btn_New_Click_Sub, which the New button, the New menu
' item and the search-key combo also call. GetSearchDataList fills Cls_SearchKeyList for paging
' with NUD_DispData, GetSearchOneDataNo stores one exact match in Cls_SearchKey, and GetLastNo
' finds the highest stored number. Each lookup builds keys as a two-character mark followed by
' field text. Shared flags such as BlnCls_CheckRun_ClearData, BlnCls_NewClick and
' BlnCls_SearchKeyListClear decide how each reset behaves.
Imports NSD_DenpyoDataInfo
Imports NSDClass
Imports NSDDataFile
Imports NSDSearchDataInfo
Imports NSDSystemTable

Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

#Region "変数定義"
    ''' <summary>
    ''' Text box that receives a default value from the system table when a new record of the
    ''' D_Manifest_IndustrialWaste_A_Nonstop kind is started. While it is Nothing, Btn_New_Click_Sub
    ''' skips that step.
    ''' </summary>
    Private Txt_IndustrialWaste_A_Nonstop_DKIND As NSDTextBox

#End Region


    ''' <summary>
    ''' Applies the chosen item to the form: the group box for that item becomes the only one
    ''' enabled and shown, and the form is then reset for new input. Any exception ends the work
    ''' silently, so a partial update can remain.
    ''' </summary>
    Private Sub Cmb_DenpyouKind_SelectedIndexChanged_Sub()
        Try
            ' The combo index is zero-based and the enum is taken as one higher. With no
            ' selection, SelectedIndex is -1, which gives 0, so the block below is skipped and
            ' nothing changes.
            Me.IntCls_DenpyouKind = CType(Me.Cmb_DenpyouKind.SelectedIndex + 1, NSDManifest.NSDManifest_D_Style)
            '伝票種類が入力された場合
            If Me.IntCls_DenpyouKind > 0 Then
                Me.Cls_NowDenpyouKind = Nothing
                With Cmb_DenpyouKind
                    ' Kept in Cls_NowDenpyouKind because Btn_New_Click_Sub works only on this item
                    ' when it clears, fixes and focuses fields.
                    Me.Cls_NowDenpyouKind = DirectCast(.Items(.SelectedIndex), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                    Dim IntLoop As Integer
                    Dim Cls_WorkDenpyoDatqInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                    Dim BlnLoop_EnBledValue As Boolean
                    ' Walks every combo item by index and pairs it with Cls_GB_Denpyou at the same
                    ' index. Cls_GB_Denpyou must therefore hold at least as many entries as the
                    ' combo has items.
                    For IntLoop = 0 To .Items.Count - 1
                        '伝票分表示設定
                        BlnLoop_EnBledValue = Cls_GB_Denpyou(IntLoop).Equals(Cls_NowDenpyouKind.Cls_GB)
                        ' A group box counts as selected only when it is the same object as the
                        ' chosen item's Cls_GB. Enabled and Visible are set together, so hidden
                        ' boxes cannot take input.
                        Cls_GB_Denpyou(IntLoop).Enabled = BlnLoop_EnBledValue
                        Cls_GB_Denpyou(IntLoop).Visible = BlnLoop_EnBledValue
                        Cls_WorkDenpyoDatqInfo = Nothing
                        Cls_WorkDenpyoDatqInfo = DirectCast(.Items(IntLoop), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                        '動作設定
                        If BlnLoop_EnBledValue = True Then
                            '選択された伝票種類、事業者伝票種類
                            Cls_WorkDenpyoDatqInfo.Cls_TextBox(Cls_WorkDenpyoDatqInfo.IntCls_JisyaDenpyouNo_TextBoxIndex).SetCheckObject = Nothing
                            ' The chosen item's own-number box has its check object removed and is
                            ' enabled, so its number is checked again when entered. Move flag 0 is
                            ' set to True.
                            Cls_WorkDenpyoDatqInfo.Cls_TextBox(Cls_WorkDenpyoDatqInfo.IntCls_JisyaDenpyouNo_TextBoxIndex).Enabled = True
                            '移動不可
                            Cls_WorkDenpyoDatqInfo.Cls_CtrlMoveInfo(0) = True
                        Else
                            '伝票NOは条件を満たしているものとする
                            Cls_WorkDenpyoDatqInfo.Cls_TextBox(Cls_WorkDenpyoDatqInfo.IntCls_JisyaDenpyouNo_TextBoxIndex).SetCheckObject = Me.CstIntCls_ConditionsNotRun
                            ' Boxes of items that were not chosen get CstIntCls_ConditionsNotRun,
                            ' so their hidden own-number boxes do not block validation. They are
                            ' also disabled and move flag 0 is cleared.
                            Cls_WorkDenpyoDatqInfo.Cls_TextBox(Cls_WorkDenpyoDatqInfo.IntCls_JisyaDenpyouNo_TextBoxIndex).Enabled = False
                            Cls_WorkDenpyoDatqInfo.Cls_CtrlMoveInfo(0) = False
                        End If
                    Next
                End With
                ' The reset runs with BlnCls_NewMessageSkip set so no confirmation is shown.
                ' Finally clears the flag again even when the reset throws, so later resets from
                ' the New button still ask for confirmation.
                Try
                    Me.BlnCls_NewMessageSkip = True
                    ' Message False and focus True: the form is reset quietly and the first box of
                    ' the newly chosen group takes focus.
                    Me.Btn_New_Click_Sub(False, True)
                Catch ex As Exception
                Finally
                    Me.BlnCls_NewMessageSkip = False
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows a status-bar hint for the New button while it has focus and clears the second status
    ''' label.
    ''' </summary>
    Private Sub Btn_New_GotFocus(sender As Object, e As System.EventArgs) Handles Btn_New.GotFocus
        Try
            Me.ToolStripStatusLabel1.Text = "新規入力状態にします。"
            Me.ToolStripStatusLabel2.Text = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets BlnCls_SearchKeyListClear first because Btn_New_Click_Sub resets that flag in its
    ''' Finally block. Without it, the search result list from the last search would be kept.
    ''' </summary>
    Private Sub Btn_New_Click(sender As System.Object, e As System.EventArgs) Handles Btn_New.Click
        Try
            Me.BlnCls_SearchKeyListClear = True
            Me.Btn_New_Click_Sub(True, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to new-input state. BlnVal_Message allows the confirmation prompt, and
    ''' BlnVal_SetFocus moves focus to the first box of the current group. Clearing runs only when
    ''' neither guard flag shows another clear in progress. BlnCls_SearchKeyListClear is always
    ''' reset at the end, so callers must set it before each call.
    ''' </summary>
    Private Sub Btn_New_Click_Sub(Optional ByVal BlnVal_Message As Boolean = False, Optional ByVal BlnVal_SetFocus As Boolean = True)
        Try
            ' Re-entry guard. A nested call, for example one made from an event raised while
            ' controls are being cleared, sees True here and does nothing.
            If Me.BlnCls_CheckRun_ClearData = False Then
                Try
                    Me.BlnCls_CheckRun_ClearData = True
                    '安全策
                    If Me.BlnCls_NewClick = False Then Exit Try
                    '新規入力メッセージを出す場合で、スタート時ではない場合
                    If BlnVal_Message = True AndAlso Me.BlnCls_Start = True AndAlso Me.BlnCls_NewMessageSkip = False Then
                        'データ存在時、メッセージを発する
                        If Me.IntCls64_ReadDataID <> 0 AndAlso
                            Mdl_Msg.NSDMsgBox("新規入力状態に戻します。" & vbCrLf & "よろしいですか？",
                                       MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.No Then
                            ' The user said No to returning to new input, so nothing is cleared.
                            ' The Finally blocks still reset the guard and
                            ' BlnCls_SearchKeyListClear.
                            Exit Try
                        End If
                    End If
                    ' True means every field is cleared. It becomes False only when the user
                    ' chooses to keep the loaded record's values as the start of a new record.
                    Dim BlnLoop_DataClear As Boolean = True
                    Try
                        ' BlnCls_NewClick is held False while clearing so that a reset started
                        ' during this work exits at the check above. The inner Finally restores
                        ' it.
                        Me.BlnCls_NewClick = False
                        Dim Cls_WorkDenpyoDataInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                        Cls_WorkDenpyoDataInfo = Me.Cls_NowDenpyouKind
                        '安全策
                        If ClsPub_PgInfo.Cls_SystemInfo.Bln_CheckNewDataUseReadData = True _
                            AndAlso Me.IntCls64_ReadDataID <> 0 AndAlso Me.BlnCls_Skip_CheckNewDataUseReadData = False _
                            AndAlso Mdl_Msg.NSDMsgBox("読込データの内容を新規データにしますか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.Yes Then
                            ' The loaded values are kept and only the text box at
                            ' IntCls_TextIndex_NoInput is emptied, so the copy is saved as a new
                            ' record instead of reusing the loaded one.
                            BlnLoop_DataClear = False
                            If Cls_WorkDenpyoDataInfo Is Nothing = False _
                                AndAlso Cls_WorkDenpyoDataInfo.Cls_TextBox(IntCls_TextIndex_NoInput) Is Nothing = False _
                                AndAlso Cls_WorkDenpyoDataInfo.Cls_TextBox(IntCls_TextIndex_NoInput).SetTextBox Is Nothing = False Then
                                Cls_WorkDenpyoDataInfo.Cls_TextBox(IntCls_TextIndex_NoInput).SetTextBox.Text = Nothing
                            End If
                        End If
                        '移動回数の初期化
                        Int32Cls_ChangeCount = 0
                        ' Reset only after both prompts, because each prompt tests
                        ' IntCls64_ReadDataID to see whether a record is loaded. From here on, the
                        ' form counts as holding no stored record.
                        Me.IntCls64_ReadDataID = 0
                        If BlnLoop_DataClear = True Then
                            '共通データのクリア
                            Call Me.ClearAllDenpyouCtrl(Cls_WorkDenpyoDataInfo)
                        End If
                        ' Called after the read ID is reset, so the print button state reflects
                        ' that no stored record is shown.
                        Call SetEnabled_PrintButton()
                        If Cls_WorkDenpyoDataInfo Is Nothing = False Then
                            If Cls_WorkDenpyoDataInfo.Cls_ReadData Is Nothing = False Then
                                ' The item's cached read data is always emptied, even when the
                                ' on-screen values are kept.
                                Cls_WorkDenpyoDataInfo.Cls_ReadData.Clear()
                            End If
                            '運用以外でクリア
                            If BlnLoop_DataClear = True Then
                                '固定データの設定
                                Call SetFixData(Cls_WorkDenpyoDataInfo)
                                If Cls_WorkDenpyoDataInfo.Int_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop Then
                                    If IsNothing(Txt_IndustrialWaste_A_Nonstop_DKIND) = False Then
                                        ' The default comes from item 145 of the Tbl_Denpyou
                                        ' system table row for this kind. It is applied after
                                        ' SetFixData, so this value is the one that remains on
                                        ' screen.
                                        Txt_IndustrialWaste_A_Nonstop_DKIND.SetTextBox.Text = ClsPub_SystemTableWrite(TableNo.Tbl_Denpyou, NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop).Items(145).Str_InitValue
                                    End If
                                End If
                            End If
                        End If
                        '専用検索クリア時、データを初期化
                        If Me.BlnCls_SearchKeyListClear = True Then
                            ' Without this flag, an earlier search result list stays available for
                            ' paging after the reset.
                            Me.Cls_SearchKeyList = Nothing
                        End If
                        '表示NOは運用によりクリアする
                        With NUD_DispData
                            ' When BlnCls_NotClearDispDataNo is True, the page number and maximum
                            ' are left as they are. Otherwise the page goes to 0 and the maximum
                            ' becomes the file's total count for USE_UNKNOWN.
                            If Me.BlnCls_NotClearDispDataNo = False Then
                                If .Value <> 0 Then
                                    ' Value is written only when it differs from 0, so no change
                                    ' event is raised for a value that is already 0.
                                    .Value = 0
                                End If
                                Call Me.SetLbl_MaxDataCount(ClsPub_DataFile.GetDataCount(Cls_FileInfo, NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN))
                            End If
                        End With
                        ' Takes the after-clear values as the baseline, so later edits can be
                        ' compared against the blank or kept values instead of the previous
                        ' record.
                        Call SetTextBoxChangeBeforeValue()
                        Call SetLbl_EditKind()
                        If Cls_WorkDenpyoDataInfo Is Nothing = False Then
                            '新規時に選択されているグループボックスの第一項目にフォーカスをセットする
                            If BlnVal_SetFocus = True Then
                                ' Text box index 0 of the current group gets focus.
                                ' Cmb_SearchKeyName passes False so that focus stays on the combo.
                                Cls_WorkDenpyoDataInfo.Cls_TextBox(0).SetTextBox.Focus()
                            End If
                        End If
                        'クリアの場合入力時点に達してない
                        If BlnLoop_DataClear = False Then
                            '条件の初期化
                            If Cls_WorkDenpyoDataInfo Is Nothing = False AndAlso Cls_WorkDenpyoDataInfo.Cls_TextBox Is Nothing = False Then
                                Dim IntLoop As Integer
                                ' When loaded values are kept, the loop finds the first text box
                                ' whose Text is not Nothing, removes its input check object and
                                ' stops. Only that one box is changed.
                                For IntLoop = 0 To Cls_WorkDenpyoDataInfo.Cls_TextBox.Length - 1
                                    With Cls_WorkDenpyoDataInfo.Cls_TextBox(IntLoop)
                                        If .SetTextBox.Text Is Nothing = False Then
                                            .SetInputCheckObject = Nothing
                                            Exit For
                                        End If
                                    End With
                                Next
                            End If
                            '条件の設定を行う
                            Call SetEnabled_WriteButton(True)
                        End If
                    Catch ex As Exception
                    Finally
                        ' Restored even after an exception, otherwise every later reset would stop
                        ' at the BlnCls_NewClick check.
                        Me.BlnCls_NewClick = True
                    End Try
                Catch ex As Exception
                Finally
                    Me.BlnCls_CheckRun_ClearData = False
                    Me.BlnCls_SearchKeyListClear = False
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Gives the search group box the title colour from the system colour settings while the
    ''' search-key combo has focus. Refresh repaints it at once.
    ''' </summary>
    Private Sub Cmb_SearchKeyName_GotFocus(sender As Object, e As System.EventArgs) Handles Cmb_SearchKeyName.GotFocus
        Try
            With Me.GB_Search
                .BorderColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
                .Refresh()
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the search group box border to white when the search-key combo loses focus.
    ''' </summary>
    Private Sub Cmb_SearchKeyName_LostFocus(sender As Object, e As System.EventArgs) Handles Cmb_SearchKeyName.LostFocus
        Try
            With Me.GB_Search
                .BorderColor = Color.White
                .Refresh()
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Switches the active search index to the item's Int_Index and its field-name info, then
    ''' resets the form. If no item is selected, Cls_HelpSelect is Nothing, the next line throws,
    ''' and Cls_SearchInfo stays Nothing.
    ''' </summary>
    Private Sub Cmb_SearchKeyName_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Cmb_SearchKeyName.SelectedIndexChanged
        Try
            Me.Cls_SearchInfo = Nothing
            Dim Cls_HelpSelect As NSDSearchDataInfo.NSD_HelpSelsectDispInfo
            Cls_HelpSelect = DirectCast(Me.Cmb_SearchKeyName.SelectedItem, NSDSearchDataInfo.NSD_HelpSelsectDispInfo)
            Me.Cls_SearchInfo = Cls_HelpSelect.Cls_SearchDataNameInfo
            Me.IntCls_SearchInfoNo = Cls_HelpSelect.Int_Index
            '専用検索クリア時、データを初期化
            Me.BlnCls_SearchKeyListClear = True
            ' Resets with a confirmation but without moving focus, so the user can keep working in
            ' the combo. BlnCls_SearchKeyListClear was set just before, so the old result list is
            ' dropped.
            Me.Btn_New_Click_Sub(True, False)
            '入力されていない項目は、テキストを保存する
            Call Me.SetBeforeSearchText()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SetBeforeSearchText()
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Searches the active search index from the text in the visible search boxes and returns the
    ''' record number of the first match, or 0. No search runs, and no message appears, unless at
    ''' least one visible box holds text that is not blank. Any exception returns the value reached
    ''' so far.
    ''' </summary>
    Private Function GetSearchDataList() As Long
        Dim Int64Rtn_ID As Long = 0
        Try
            Dim BlnLoop_GetValue As Boolean = True, IntLoop_FieldCount As Integer = 0
            Try
                '読込フィールド数の取得
                IntLoop_FieldCount = Me.Cls_FileInfo.SearchInfo(Me.IntCls_SearchInfoNo).FieldNames.Length
                Dim Sng_GetSearchF As NSDDataFile.NSD_SEARCH_GET_STYLE()
                ' One search style per key field, and all are GET_GT_EQUAL. Because of this, the
                ' upper key built below keeps only its plain mark.
                ReDim Sng_GetSearchF(IntLoop_FieldCount - 1)
                Dim IntLoop As Integer
                For IntLoop = 0 To Sng_GetSearchF.Length - 1
                    Sng_GetSearchF(IntLoop) = NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                Next
                ' Called before the text is read because it works on Cls_SearchTextBox,
                ' Cls_DenpyouNoInfo and the search index that supply the key values below.
                Call Mdl_SystemMain.SetAutoNoCount(Me.Cls_FileInfo,
                                                     Me.IntCls_MainTableNo,
                                                     Me.IntCls_SearchInfoNo,
                                                     Me.Cls_DenpyouNoInfo,
                                                     Me.Cls_SearchTextBox)
                Dim BlnLoop_NowControl As Boolean = False
                ' Cls_SearchTextBox is indexed by field position, so it must hold at least as many
                ' boxes as the search index has fields.
                For IntLoop = 0 To IntLoop_FieldCount - 1
                    If Me.Cls_SearchTextBox(IntLoop).SetTextBox.Visible = True Then
                        Dim StrLoop_LtoD As String
                        StrLoop_LtoD = Me.Cls_SearchTextBox(IntLoop).SetTextBox.Text
                        ' Text made only of spaces does not count, so a search does not start from
                        ' blank input.
                        If String.IsNullOrEmpty(StrLoop_LtoD) = False AndAlso String.IsNullOrEmpty(StrLoop_LtoD.Trim) = False Then
                            BlnLoop_NowControl = True
                            Exit For
                        End If
                    End If
                Next
                If BlnLoop_NowControl = True Then
                    '検索キーの作成
                    Dim SearchKeyMarks_A() As String
                    ReDim SearchKeyMarks_A(1)
                    '過去のデータだったら
                    If Cls_FileInfo.DataUseFieldName Is Nothing Then
                        ' Marks are padded to two characters. Without DataUseFieldName the pair is
                        ' "00" and "01", and with it the pair is "10" and "11". Every key value
                        ' therefore starts with exactly two mark characters.
                        SearchKeyMarks_A(0) = Convert.ToString(0).PadLeft(2, "0"c)
                        SearchKeyMarks_A(1) = Convert.ToString(1).PadLeft(2, "0"c)
                    Else
                        SearchKeyMarks_A(0) = Convert.ToString(10).PadLeft(2, "0"c)
                        SearchKeyMarks_A(1) = Convert.ToString(11).PadLeft(2, "0"c)
                    End If
                    '検索キー＋値の設定
                    Dim SearchKey As NSD_SEARCH_KEY_FIELDS_INFO()
                    ReDim SearchKey(1)
                    Dim IntLoop2 As Integer
                    ' Key 0 is the lower key: the first mark plus each visible box's text, for
                    ' example "00" followed by the typed text. Key 1 is the upper key: the second
                    ' mark alone for every field.
                    For IntLoop = 0 To SearchKey.Length - 1
                        SearchKey(IntLoop) = New NSD_SEARCH_KEY_FIELDS_INFO
                        ReDim SearchKey(IntLoop).Item(IntLoop_FieldCount - 1)
                        For IntLoop2 = 0 To IntLoop_FieldCount - 1
                            SearchKey(IntLoop).Item(IntLoop2) = New NSD_SEARCH_KEY_FIELD_INFO
                            With SearchKey(IntLoop).Item(IntLoop2)
                                .FieldName = CStr(Me.Cls_FileInfo.SearchInfo(Me.IntCls_SearchInfoNo).FieldNames(IntLoop2).Clone)
                                ReDim .SearchData(0)
                                .SearchData(0) = SearchKeyMarks_A(IntLoop)
                                If IntLoop = 0 Then
                                    If Me.Cls_SearchTextBox(IntLoop2).SetTextBox.Visible = True Then
                                        .SearchData(0) &= Me.Cls_SearchTextBox(IntLoop2).SetTextBox.Text.Clone
                                    End If
                                Else
                                    ' Every style here is GET_GT_EQUAL, so the first case matches
                                    ' and the upper key keeps SearchKeyMarks_A(1). The Case Else
                                    ' line, which would replace it with the lower mark, is never
                                    ' reached.
                                    Select Case Sng_GetSearchF(IntLoop2)
                                        Case NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT, NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL, NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                        Case NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT, NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                        Case Else
                                            .SearchData(0) = SearchKeyMarks_A(0)
                                    End Select
                                End If
                            End With
                        Next
                    Next
                    Dim SearchKeyObjects As Object()
                    ReDim SearchKeyObjects(1)
                    SearchKeyObjects(0) = ClsPub_DataFile.SetDataClassSearchKeyData(Me.Cls_FileInfo, SearchKey(0))
                    SearchKeyObjects(1) = ClsPub_DataFile.SetDataClassSearchKeyData(Me.Cls_FileInfo, SearchKey(1))
                    '検索用パラメータのセット
                    Dim SearchArgument As New NSD_SEARCH_ARGUMENT_INFO
                    ' The lower and upper key objects are passed as the start and end of the
                    ' range, with Cls_SearchInfo describing the index fields.
                    SearchArgument = ClsPub_DataFile.GetArgumentInfo(Me.Cls_FileInfo, Me.IntCls_SearchInfoNo, 0, SearchKeyObjects(0), Me.Cls_SearchInfo, SearchKeyObjects(1), -1)

                    'データの取得
                    Dim IntCls_GetSearchCount As Integer
                    ' The most keys to fetch at once comes from the client settings. This number
                    ' bounds the size of Cls_SearchKeyList.
                    IntCls_GetSearchCount = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_GetSearchCount
                    Dim Cls_SearchKey_A As NSDDataFile.NSD_DATA_SearchKeyInfo()
                    Cls_SearchKey_A = Nothing
                    Dim BlnLoop_SearchKeyFlag As Boolean
                    BlnLoop_SearchKeyFlag = ClsPub_DataFile.GetInputSearchKeyData(SearchArgument, Sng_GetSearchF, Me.Cls_SearchInfo, Me.IntCls_SearchInfoNo, Cls_SearchKey_A, IntCls_GetSearchCount, NSDDataFile.NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, False)
                    If BlnLoop_SearchKeyFlag = True AndAlso Cls_SearchKey_A Is Nothing = False Then
                        Me.Cls_SearchKey = Nothing
                        Me.Cls_SearchKeyList = Nothing
                        ' A clone of the returned array is stored, so the list used for paging is
                        ' a separate array from the one the lookup returned. Its first entry
                        ' supplies the return value.
                        Me.Cls_SearchKeyList = DirectCast(Cls_SearchKey_A.Clone, NSDDataFile.NSD_DATA_SearchKeyInfo())
                        Int64Rtn_ID = Cls_SearchKeyList(0).Int64_RecodeNo
                        With Me.NUD_DispData
                            ' Sets the paging range to the number of matches. If the page is
                            ' already 1, assigning 1 raises no ValueChanged event, so the first
                            ' match is shown by a direct call instead.
                            Call Me.SetLbl_MaxDataCount(Me.Cls_SearchKeyList.Length)
                            If .Value = 1 Then
                                Call Me.Disp_SearchData(NSDClass.NSD_PG_SearchDataNoStyle.Data_First, 0, -1)
                            Else
                                .Value = 1
                            End If
                            ' With exactly one match, focus moves to the own-number box for the
                            ' next entry.
                            If Me.Cls_SearchKeyList Is Nothing = False AndAlso Me.Cls_SearchKeyList.Length = 1 AndAlso Me.Cls_TextBox_JDenpyouNo Is Nothing = False Then
                                Call Me.Cls_TextBox_JDenpyouNo.Focus()
                            End If
                        End With
                    Else
                        Call Mdl_Msg.NSDMsgBox("検索データが見つかりません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
                    End If
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
        Finally
        End Try
        Return Int64Rtn_ID
    End Function

    ''' <summary>
    ''' Looks up StrVal_Data as an exact match on every field of search index 0, with the
    ''' USE_UNKNOWN mark in front, and fetches one key. On success the key goes to Cls_SearchKey and
    ''' True is returned. If there is no match or an exception occurs, the result is False and
    ''' Cls_SearchKey is not changed.
    ''' </summary>
    Private Function GetSearchOneDataNo(ByVal StrVal_Data As String) As Boolean
        Dim BlnRtn_GetData As Boolean = False
        Try
            Dim IntWork_FieldCount As Integer = 0, IntLoopIndex As Integer = 0
            Dim Cls_SearchDataNameInfo_W As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO = Me.Cls_FileInfo.SearchInfo(IntLoopIndex)
            'フィールド数取得
            IntWork_FieldCount = Me.Cls_FileInfo.SearchInfo(IntLoopIndex).FieldNames.Length
            Dim IntLoop As Integer
            Dim Sng_GetSearchF As NSDDataFile.NSD_SEARCH_GET_STYLE()
            ReDim Sng_GetSearchF(IntWork_FieldCount - 1)
            For IntLoop = 0 To Sng_GetSearchF.Length - 1
                Sng_GetSearchF(IntLoop) = NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL
            Next

            Dim UseKind As NSDDataFile.NSD_DATA_USE_KIND
            UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN
            '検索キーの作成
            Dim SearchKeyMarks_A As String
            ' The enum value of USE_UNKNOWN as a number, padded to two characters. A one-digit
            ' value gains a leading zero.
            SearchKeyMarks_A = Convert.ToString(CInt(UseKind)).PadLeft(2, "0"c)
            '検索キー＋値の設定
            Dim SearchKey As New NSD_SEARCH_KEY_FIELDS_INFO
            With SearchKey
                ReDim .Item(IntWork_FieldCount - 1)
            End With
            Dim IntLoop2 As Integer
            For IntLoop2 = 0 To IntWork_FieldCount - 1
                SearchKey.Item(IntLoop2) = New NSD_SEARCH_KEY_FIELD_INFO
                With SearchKey.Item(IntLoop2)
                    .FieldName = CStr(Me.Cls_FileInfo.SearchInfo(IntLoopIndex).FieldNames(IntLoop2).Clone)
                    ReDim .SearchData(0)
                    ' Every field gets the same text: the mark followed by the value passed in.
                    .SearchData(0) = SearchKeyMarks_A & StrVal_Data
                End With
            Next

            Dim SearchKeyObjects As Object
            SearchKeyObjects = ClsPub_DataFile.SetDataClassSearchKeyData(Me.Cls_FileInfo, SearchKey)
            '検索用パラメータのセット
            Dim SearchArgument As New NSD_SEARCH_ARGUMENT_INFO
            ' Nothing is passed as the upper key, so only the single key built above, combined
            ' with GET_EQUAL, limits the search.
            SearchArgument = ClsPub_DataFile.GetArgumentInfo(Me.Cls_FileInfo, IntLoopIndex, 0, SearchKeyObjects, Cls_SearchDataNameInfo_W, Nothing, -1)
            'データの取得
            Dim IntCls_GetSearchCount As Integer = 1
            Dim Cls_SearchKey_A As NSDDataFile.NSD_DATA_SearchKeyInfo()
            Cls_SearchKey_A = Nothing
            Dim BlnLoop_SearchKeyFlag As Boolean = False
            BlnLoop_SearchKeyFlag = ClsPub_DataFile.GetInputSearchKeyData(SearchArgument, Sng_GetSearchF, Cls_SearchDataNameInfo_W, IntLoopIndex, Cls_SearchKey_A, IntCls_GetSearchCount, NSDDataFile.NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, False)
            If BlnLoop_SearchKeyFlag = True AndAlso Cls_SearchKey_A Is Nothing = False Then
                Me.Cls_SearchKey = Nothing
                Me.Cls_SearchKey = Cls_SearchKey_A(0)
                BlnRtn_GetData = True
            End If
        Catch ex As Exception
        End Try
        Return BlnRtn_GetData
    End Function

    ''' <summary>
    ''' Returns the highest value of the first search field of index 0 found across the USE_OK,
    ''' USE_STOP and USE_DELETE marks, or 0 if none is found. For each mark, one key is fetched with
    ''' GET_LT, its record is read, and the field text is turned into a Single.
    ''' </summary>
    Private Function GetLastNo() As Single
        Dim Sng_LastNo As Single = 0
        Try
            Dim IntLoop_FieldCount As Integer = 0, IntLoopIndex As Integer = 0
            Dim Cls_SearchDataNameInfo_W As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO
            Try
                Cls_SearchDataNameInfo_W = Me.Cls_FileInfo.SearchInfo(IntLoopIndex)
                '読込フィールド数の取得
                IntLoop_FieldCount = Me.Cls_FileInfo.SearchInfo(IntLoopIndex).FieldNames.Length
                Dim Sng_GetSearchF As NSDDataFile.NSD_SEARCH_GET_STYLE()
                ReDim Sng_GetSearchF(IntLoop_FieldCount - 1)
                Dim IntLoop As Integer
                For IntLoop = 0 To Sng_GetSearchF.Length - 1
                    Sng_GetSearchF(IntLoop) = NSDDataFile.NSD_SEARCH_GET_STYLE.GET_LT
                Next
                'UseKindの初期化
                Dim UseKind As NSDDataFile.NSD_DATA_USE_KIND = Nothing
                ' Runs the same lookup once for each of the three use kinds. Sng_LastNo keeps the
                ' largest value across all of them.
                For IntLoop = 0 To 2
                    Select Case IntLoop
                        Case 0
                            UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_OK
                        Case 1
                            UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_STOP
                        Case 2
                            UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_DELETE
                    End Select
                    '検索キーの作成
                    Dim SearchKeyMarks_A() As String
                    ReDim SearchKeyMarks_A(1)
                    ' Mark 0 uses the kind's number plus one and mark 1 uses the kind's own
                    ' number, each padded to two characters. The value from the next kind is
                    ' passed as the first key object below.
                    SearchKeyMarks_A(0) = Convert.ToString(CInt(UseKind) + 1).PadLeft(2, "0"c)
                    SearchKeyMarks_A(1) = Convert.ToString(CInt(UseKind)).PadLeft(2, "0"c)
                    '検索キー＋値の設定
                    Dim SearchKey As NSD_SEARCH_KEY_FIELDS_INFO()
                    ReDim SearchKey(1)
                    Dim IntLoop2 As Integer
                    Dim IntLoop3 As Integer
                    For IntLoop2 = 0 To SearchKey.Length - 1
                        SearchKey(IntLoop2) = New NSD_SEARCH_KEY_FIELDS_INFO
                        ReDim SearchKey(IntLoop2).Item(IntLoop_FieldCount - 1)
                        For IntLoop3 = 0 To IntLoop_FieldCount - 1
                            SearchKey(IntLoop2).Item(IntLoop3) = New NSD_SEARCH_KEY_FIELD_INFO
                            With SearchKey(IntLoop2).Item(IntLoop3)
                                .FieldName = CStr(Me.Cls_FileInfo.SearchInfo(IntLoopIndex).FieldNames(IntLoop3).Clone)
                                ReDim .SearchData(0)
                                .SearchData(0) = SearchKeyMarks_A(IntLoop2)
                            End With
                        Next
                    Next
                    Dim SearchKeyObjects As Object()
                    ReDim SearchKeyObjects(1)
                    SearchKeyObjects(0) = ClsPub_DataFile.SetDataClassSearchKeyData(Me.Cls_FileInfo, SearchKey(0))
                    SearchKeyObjects(1) = ClsPub_DataFile.SetDataClassSearchKeyData(Me.Cls_FileInfo, SearchKey(1))
                    '検索用パラメータのセット
                    Dim SearchArgument As New NSD_SEARCH_ARGUMENT_INFO
                    SearchArgument = ClsPub_DataFile.GetArgumentInfo(Me.Cls_FileInfo, IntLoopIndex, 0, SearchKeyObjects(0), _
                                                                     Cls_SearchDataNameInfo_W, SearchKeyObjects(1), -1)
                    'データの取得
                    Dim IntCls_GetSearchCount As Integer = 1
                    Dim Cls_SearchKey_A As NSDDataFile.NSD_DATA_SearchKeyInfo()
                    Cls_SearchKey_A = Nothing
                    Dim BlnLoop_SearchKeyFlag As Boolean = False
                    BlnLoop_SearchKeyFlag = ClsPub_DataFile.GetInputSearchKeyData(SearchArgument, Sng_GetSearchF, Cls_SearchDataNameInfo_W, IntLoopIndex, Cls_SearchKey_A, IntCls_GetSearchCount, NSDDataFile.NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, False)
                    If BlnLoop_SearchKeyFlag = True AndAlso Cls_SearchKey_A Is Nothing = False Then
                        Dim Obj_GetRecode As Object = Nothing
                        ' Reads the full record for the single returned key. If the read fails,
                        ' this use kind adds nothing to the result.
                        If ClsPub_DataFile.Read_DataFile(Obj_GetRecode, Me.Int32Cls_ChangeCount, Me.Cls_FileInfo.FileNo, _
                                                         Cls_SearchKey_A(0).Int64_RecodeNo, Nothing) = True Then
                            Dim Str_Data As Object() = Nothing
                            ClsPub_DataFile.GetSearchKeyDataValue(Obj_GetRecode, Me.Cls_FileInfo.SearchInfo(IntLoopIndex).FieldNames, Str_Data)
                            Dim StrLoopData As String
                            StrLoopData = CStr(Str_Data(0))
                            '主キーがマスターカウントの場合
                            If ClsPub_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(Me.IntCls_MainTableNo) = True Then
                                ' When the main table uses a master count, a decimal point goes in
                                ' at the configured position, but only when the text is longer
                                ' than that position. For example, "000123" with position 4
                                ' becomes "0001.23", which converts to 1.23.
                                If StrLoopData.Length > ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(Me.IntCls_MainTableNo) Then
                                    StrLoopData = StrLoopData.Insert(ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(Me.IntCls_MainTableNo), ".")
                                End If
                            End If
                            ' Convert.ToSingle follows the current culture. Text that cannot be
                            ' converted throws, and the function then returns the highest value
                            ' found so far.
                            If Sng_LastNo < Convert.ToSingle(StrLoopData) Then
                                Sng_LastNo = Convert.ToSingle(StrLoopData)
                            End If
                        End If
                    End If
                Next
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
        Return Sng_LastNo
    End Function

    ''' <summary>
    ''' Sets the paging control's upper limit and the total label. For example, 1234 gives "/1,234".
    ''' </summary>
    Private Sub SetLbl_MaxDataCount(ByVal Int64_Count As Long)
        Try
            Me.NUD_DispData.Maximum = Int64_Count
            Me.Lbl_MaxDataCount.Text = "/" & Int64_Count.ToString("#,0")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Write menu item runs the same save routine as writing from the form.
    ''' </summary>
    Private Sub TSMI_Write_Click(sender As Object, e As System.EventArgs) Handles TSMI_Write.Click
        Try
            Call WriteData()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same path as the New button: the search result list is dropped and the reset asks for
    ''' confirmation and moves focus.
    ''' </summary>
    Private Sub TSMI_New_Click(sender As Object, e As System.EventArgs) Handles TSMI_New.Click
        Try
            Me.BlnCls_SearchKeyListClear = True
            Me.Btn_New_Click_Sub(True, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Print menu item runs the same routine as the Print button.
    ''' </summary>
    Private Sub TSMI_Print_Click(sender As Object, e As System.EventArgs) Handles TSMI_Print.Click
        Try
            Call Me.Btn_Print_Click_Sub()
        Catch ex As Exception
        End Try
    End Sub

End Class
