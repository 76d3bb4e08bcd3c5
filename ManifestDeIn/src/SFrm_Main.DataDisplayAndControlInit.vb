' Partial form code that loads one stored slip record onto the screen and builds the slip-entry
' controls. Disp_SearchData finds a record number in one of three ways: a caller-given number, the
' cached key list, or a first, last or nth key lookup through ClsPub_DataFile. It then reads the
' record, selects the matching slip kind and pushes the buffer into the controls. Init_Control
' must run Init_StdControl first and Init_End_StdControl last, because the drop-down image made at
' the start is disposed at the end. In between it runs the five per-kind initializers, captures
' the initial layout state, and resets fonts. The helpers below wire events to single controls and
' register them in the per-kind lists used for cursor movement and data binding.
Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

#Region "プライベート変数"

#End Region

#Region "データ取得 システム固有処理"
    ''' <summary>
    ''' 検索データを指定して画面を表示します
    ''' </summary>
    ''' <param name="IntVal_SearchStyle">検索条件</param>
    ''' <param name="IntVal_DataNo">Int64Val_ReadNo 指定なしとして検索データNo指定時のデータ指し位置</param>
    ''' <param name="Int64Val_ReadNo">検索キー情報を発生させないで画面表示する場合の各データのレコード№</param>
    ''' <remarks></remarks>
    Private Sub Disp_SearchData(ByVal IntVal_SearchStyle As NSDClass.NSD_PG_SearchDataNoStyle, _
                                ByVal IntVal_DataNo As Integer, _
                                Optional ByVal Int64Val_ReadNo As Long = -1)
        Dim BlnLoc_SKResult As Boolean
        Dim Int64Loc_RecodeNo As Long
        Try
            ' With no file information loaded there is nothing to search, so the method returns
            ' without any message.
            If Cls_FileInfo Is Nothing = True Then Exit Sub
            BlnLoc_SKResult = False
            Int64Loc_RecodeNo = 0
            ' A value of -1 means no record number was given, so one is resolved from the search
            ' style and position. A given number is used as is and only proves invalid when the
            ' read fails.
            If Int64Val_ReadNo = -1 Then
                '-----------------------------------------------------------------------------
                ' 指し示す位置情報のデータ番号を決定
                '-----------------------------------------------------------------------------
                Dim SearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO
                Dim SResult As NSDDataFile.NSD_SEARCH_GET_DATA_RESULT
                Dim BlnLoc_SerchContinue As Boolean
                Dim BlnLoc_SearchReturn As Boolean
                ' The active search definition chosen by IntCls_SearchInfoNo. The same index later
                ' supplies the field names for the search text boxes.
                SearchInfo = Cls_FileInfo.SearchInfo(IntCls_SearchInfoNo)
                SResult = NSDDataFile.NSD_SEARCH_GET_DATA_RESULT.RESULT_UNKNOWN
                BlnLoc_SerchContinue = False
                BlnLoc_SearchReturn = False
                ' With no cached key list, the data file is asked for the key directly. Otherwise
                ' the record number is taken from the list in memory.
                If Cls_SearchKeyList Is Nothing = True OrElse Cls_SearchKeyList.Length = 0 Then
                    Select Case IntVal_SearchStyle
                        Case NSDClass.NSD_PG_SearchDataNoStyle.Data_First
                            '最初の検索キーを取得
                            Cls_SearchKey = Nothing
                            BlnLoc_SKResult = Mdl_Common.ClsPub_DataFile.GetFirstSearchKeyData(SearchInfo, _
                                                                                               NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN, _
                                                                                               IntCls_SearchInfoNo, _
                                                                                               Cls_FileInfo, _
                                                                                               Cls_SearchKey)
                        Case NSDClass.NSD_PG_SearchDataNoStyle.Data_Last
                            '最後の検索キーを取得
                            Cls_SearchKey = Nothing
                            BlnLoc_SKResult = Mdl_Common.ClsPub_DataFile.GetLastSearchKeyData(SearchInfo, _
                                                                                              NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN, _
                                                                                              IntCls_SearchInfoNo, _
                                                                                              Cls_FileInfo, _
                                                                                              Cls_SearchKey)
                        Case Else
                            '一覧に使用されているキーを指定された順No取得
                            Cls_SearchKey = Nothing
                            BlnLoc_SKResult = Mdl_Common.ClsPub_DataFile.GetSelectNoSearchKeyData(SearchInfo, _
                                                                                                  NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN, _
                                                                                                  IntCls_SearchInfoNo, _
                                                                                                  Cls_FileInfo, _
                                                                                                  IntVal_DataNo, _
                                                                                                  Cls_SearchKey)
                    End Select
                    ' A success flag with a Nothing key is treated as "no data".
                    If BlnLoc_SKResult = True Then
                        If Cls_SearchKey Is Nothing = False Then
                            Int64Loc_RecodeNo = Cls_SearchKey.Int64_RecodeNo
                        Else
                            BlnLoc_SKResult = False
                        End If
                    End If
                Else
                    ' Data_Last ignores IntVal_DataNo and takes the final entry. For example, a
                    ' list of 5 keys gives index 4.
                    If IntVal_SearchStyle = NSDClass.NSD_PG_SearchDataNoStyle.Data_Last Then
                        '最後のデータを取得するときはデータ数＋0ベース分データ
                        Int64Loc_RecodeNo = Cls_SearchKeyList(Cls_SearchKeyList.Length - 1).Int64_RecodeNo
                        BlnLoc_SKResult = True
                    Else
                        ' IntVal_DataNo is a 0-based index into the list. With 5 keys, positions 0
                        ' to 4 succeed and position 5 falls through to the "no data" message.
                        If Cls_SearchKeyList.Length - 1 >= IntVal_DataNo Then
                            Int64Loc_RecodeNo = Cls_SearchKeyList(IntVal_DataNo).Int64_RecodeNo
                            BlnLoc_SKResult = True
                        Else
                            '指定された位置にデータ無し
                            BlnLoc_SKResult = False
                        End If
                    End If
                End If
            Else
                '指し示す位置情報レコード番号指定
                Int64Loc_RecodeNo = Int64Val_ReadNo
                BlnLoc_SKResult = True
            End If
            ' The flag is reused: it is set back to False so that only a successful read and
            ' display clears the "cannot read" message below.
            If BlnLoc_SKResult = True Then
                '☆ データが存在する
                BlnLoc_SKResult = False
                ' Both flags stay set for the whole load, and the Finally block clears them even
                ' if an exception occurs.
                BlnCls_Skip_CheckNewDataUseReadData = True
                '-----------------------------------------------------------------------------
                ' バッファに読込
                '-----------------------------------------------------------------------------
                '[000000] 読込・表示
                Dim Obj_LocRead As Object = Nothing
                Dim IntLoc_D_Item_Style As Integer = 0
                ' Read_AnyStyleDataFile fills Obj_LocRead with the record and IntLoc_D_Item_Style
                ' with the slip style stored in the slip-kind field. It also receives
                ' Int32Cls_ChangeCount.
                If Mdl_Common.ClsPub_DataFile.Read_AnyStyleDataFile(Obj_LocRead, _
                                                                    Int32Cls_ChangeCount, _
                                                                    Cls_FileInfo.FileNo, _
                                                                    Int64Loc_RecodeNo, _
                                                                    Mdl_Common.StrPub_Field_Name_DenpyouKind, _
                                                                    IntLoc_D_Item_Style, _
                                                                    Nothing) = True Then
                    '-----------------------------------------------------------------------------
                    ' 読込データ反映
                    '-----------------------------------------------------------------------------
                    Dim IntLoc_T_ChangeCount As Integer
                    Dim Cls_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
                    ' The change count is saved before the controls are filled and written back
                    ' afterwards, so any changes counted while populating the screen are
                    ' discarded.
                    IntLoc_T_ChangeCount = Int32Cls_ChangeCount
                    BlnCls_NotClearDispDataNo = True
                    ' The slip style is 1-based and the combo index is 0-based. Style 3, for
                    ' example, selects item 2.
                    Cmb_DenpyouKind.SelectedIndex = IntLoc_D_Item_Style - 1  'WasteKindStyleは1ベース
                    ' Maps each style constant to the combo item holding that kind's control set,
                    ' in the order Init_Control builds them. A style matching no case leaves
                    ' Cls_DKind as Nothing when it is passed on.
                    Select Case IntLoc_D_Item_Style
                        Case Mdl_SystemMain.CstIntPub_DStyle_ManifestWastes
                            Cls_DKind = CType(Cmb_DenpyouKind.Items(0), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                        Case Mdl_SystemMain.CstIntPub_DStyle_ManifestIndustrialWaste_A_Nonstop
                            Cls_DKind = CType(Cmb_DenpyouKind.Items(1), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                        Case Mdl_SystemMain.CstIntPub_DStyle_ManifestIndustrialWaste_A_Transshipment
                            Cls_DKind = CType(Cmb_DenpyouKind.Items(2), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                        Case Mdl_SystemMain.CstIntPub_DStyle_ManifestIndustrialWaste_Construction_Relation_Waste
                            Cls_DKind = CType(Cmb_DenpyouKind.Items(3), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                        Case Mdl_SystemMain.CstIntPub_DStyle_ManifestClericalWastes
                            Cls_DKind = CType(Cmb_DenpyouKind.Items(4), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                    End Select
                    ' BufferToCtrl copies the record buffer into the controls of the chosen slip
                    ' kind.
                    SetControlToBuff_Denpyou(NSDClass.NSD_PG_SetCtrlBuffStyle.BufferToCtrl, Obj_LocRead, Cls_DKind, IntLoc_D_Item_Style)

                    '検索項目を表示
                    Dim LocObj_CmpKey() As Object = Nothing
                    Dim LocInt_CmpKeyCount As Integer
                    ' Extracts from the record the values of the current search definition's key
                    ' fields. Each value goes to the search text box with the same index, so there
                    ' must be at least as many boxes as key fields.
                    Mdl_Common.ClsPub_DataFile.GetSearchKeyDataValue(Obj_LocRead, Cls_FileInfo.SearchInfo(IntCls_SearchInfoNo).FieldNames, LocObj_CmpKey)

                    For LocInt_CmpKeyCount = 0 To LocObj_CmpKey.Length - 1
                        Cls_SearchTextBox(LocInt_CmpKeyCount).SetTextBox.Text = CStr(LocObj_CmpKey(LocInt_CmpKeyCount))
                    Next
                    ' Records the just-loaded texts as the baseline for detecting later edits.
                    SetTextBoxChangeBeforeValue()

                    Int32Cls_ChangeCount = IntLoc_T_ChangeCount

                    ' The loaded record number becomes the current read ID before the edit-kind
                    ' label is refreshed.
                    IntCls64_ReadDataID = Int64Loc_RecodeNo
                    SetLbl_EditKind()
                    IntCls_DispDataNo = CInt(NUD_DispData.Value)
                    ' A freshly loaded record has no pending edits, so writing is disabled until
                    ' something changes.
                    SetEnabled_WriteButton(False)

                    SetEnabled_PrintButton()
                    BlnLoc_SKResult = True
                    '-----------------------------------------------------------------------------
                End If

                ' Reached only when the read failed or the display step did not finish.
                If BlnLoc_SKResult = False Then
                    'エラーメッセージ
                    Mdl_Msg.NSDMsgBox("データが読み込めません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
                End If
            Else
                'エラーメッセージ
                Mdl_Msg.NSDMsgBox("データがありません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
            End If
        Catch ex As Exception
        Finally
            ' Any exception is swallowed with no message. Only these two flags are restored.
            BlnCls_NotClearDispDataNo = False
            BlnCls_Skip_CheckNewDataUseReadData = False
        End Try
    End Sub
#End Region

#Region "コントロール初期化用処理"
    ''' <summary>
    ''' 全コントロールの初期化設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Init_Control()
        ' The order matters here. Init_StdControl prepares shared resources first, and
        ' Init_End_StdControl disposes the drop-down image only after every kind has been built.
        Try
            '共通サイズ設定
            Init_StdControl()

            ' Items 0 to 4 of Cmb_DenpyouKind must already hold NSD_DenpyouKindCtrlInfo objects.
            ' Their order is the one Disp_SearchData relies on when mapping slip styles.
            With Cmb_DenpyouKind
                ''コンボボックス作成
                Dim Cls_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
                'マニフェスト
                Cls_DKind = CType(.Items(0), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                InitControl_ManifestWastes(Cls_DKind)
                'マニフェスト_産業廃棄物_A_非常設
                Cls_DKind = CType(.Items(1), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                'タブコントロールの影響を受けない（枠のみ）
                SetTabInitInfo(TabControl1)
                InitControl_Manifest_IndustrialWaste_A_Nonstop(Cls_DKind)
                'マニフェスト_産業廃棄物_A_中間処理
                Cls_DKind = CType(.Items(2), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                'タブコントロールの影響を受けない（枠のみ）
                SetTabInitInfo(TabControl2)
                InitControl_Manifest_IndustrialWaste_A_Transshipment(Cls_DKind)
                'マニフェスト_産業廃棄物_建設系
                Cls_DKind = CType(.Items(3), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                'タブコントロールの影響を受けない（枠のみ）
                SetTabInitInfo(TabControl3)
                InitControl_Manifest_IndustrialWaste_Construction_Relation_Waste(Cls_DKind)
                'マニフェスト_事務系
                Cls_DKind = CType(.Items(4), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                InitControl_ManifestClericalWastes(Cls_DKind)
            End With

            '初期状態保持
            Using LocCls_State As New NSDClass.NSD_ControlStateInfo
                ' The state is captured only after all five kinds are built, so the snapshot
                ' includes every control. NUD_DispData is then excluded from resizing, and the
                ' configured display size is applied.
                LocCls_State.GetInitState(Me)

                'サイズ変更を行わないオブジェクトを追加
                LocCls_State.AddNotSizeChangeCtrl(NUD_DispData)

                LocCls_State.SetStateStyle(Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
            End Using


            'サイズ再設定
            With Cmb_DenpyouKind
                '伝票項目全部
                Dim Cls_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
                ' Fonts are reset after the size style is applied, so each text box returns to its
                ' standard font at the new scale.
                Cls_DKind = CType(.Items(0), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                RestTextStdFont(Cls_DKind)

                'マニフェスト_産業廃棄物_A_非常設
                Cls_DKind = CType(.Items(1), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                RestTextStdFont(Cls_DKind)

                Cls_DKind = CType(.Items(2), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                RestTextStdFont(Cls_DKind)

                Cls_DKind = CType(.Items(3), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                RestTextStdFont(Cls_DKind)

                Cls_DKind = CType(.Items(4), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                RestTextStdFont(Cls_DKind)
            End With

            ' The search text boxes are not part of any slip kind, so their fonts are reset
            ' separately.
            For LocInt_BufCount = 0 To Cls_SearchTextBox.Length - 1
                Cls_SearchTextBox(LocInt_BufCount).ResetStdFont()
            Next

            '-----------------------------------------------------------------
            ' 使用終了時処理
            '-----------------------------------------------------------------
            Init_End_StdControl()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 伝票区分分の標準コントロール(テキストボックス、コンボボックス)文字列設定の復帰時処理
    ''' </summary>
    ''' <param name="ClsRef_DKind">伝票区分参照変数</param>
    ''' <remarks></remarks>
    Private Sub RestTextStdFont(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        Dim IntLoc_Index2 As Integer

        Try
            ' Only the kind's text boxes are reset. If Cls_TextBox is Nothing, the exception is
            ' swallowed and nothing is reset.
            With ClsRef_DKind

                'テキストボックス
                For IntLoc_Index2 = 0 To .Cls_TextBox.Length - 1
                    .Cls_TextBox(IntLoc_Index2).ResetStdFont()
                Next
            End With

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 標準コントロール(テキストボックス、コンボボックス、リストボックス)の共通設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Init_StdControl()
        Dim ClsLoc_Ci As NSDClass.NSD_ControlInfo
        Dim IntLoc_Index As Int32
        Try
            ' Both status-bar texts start empty.
            ToolStripStatusLabel1.Text = Nothing
            ToolStripStatusLabel2.Text = Nothing
            ' Fills the print-pattern list with the standard pattern names for indices 0 to 10,
            ' which is 11 entries, and selects the first. The layout helper is disposed once the
            ' names are copied.
            Using LocClsLoc_PageLayout As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                With Cmb_PrintPattern
                    .Items.Clear()
                    '出力パターン（NVマニュフェストを作成に変更）
                    For IntLoc_Index = 0 To 10
                        .Items.Add(LocClsLoc_PageLayout.GetStdPattenName(IntLoc_Index))
                    Next
                    .SelectedIndex = 0
                End With
            End Using
            'コンボボックスのドロップダウンボタンに表示イメージを設定する
            If Cls_DropDownComboButtonImage Is Nothing = True Then
                ClsLoc_Ci = New NSDClass.NSD_ControlInfo
                Cls_DropDownComboButtonImage = ClsLoc_Ci.GetDropDownComboButtonImage
                ClsLoc_Ci = Nothing
                If Cls_DropDownComboButtonImage Is Nothing = False Then
                    Btn_HelpList.BackgroundImage = CType(Cls_DropDownComboButtonImage.Clone, Image)
                End If
            End If
            '自社伝票Noオブジェクト取得
            If Cls_TextBox_JDenpyouNo Is Nothing = True Then
                Cls_TextBox_JDenpyouNo = Me.Txt_JisyaDenpyouNo
            End If

            '-----------------------------------------------------------------
            ' 文字列設定込みの初期値設定が出来ないためここで設定
            '-----------------------------------------------------------------
            With NUD_DispData
                ' The text color comes from the system color settings, shared with the other input
                ' controls.
                .ForeColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor
            End With

            ' Each text-size menu item carries its input text size value in Tag, from normal up to
            ' size 05.
            TSMI_InputTxtSize_01.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL
            TSMI_InputTxtSize_02.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_01
            TSMI_InputTxtSize_03.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_02
            TSMI_InputTxtSize_04.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03
            TSMI_InputTxtSize_05.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_04
            TSMI_InputTxtSize_06.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_05

            ' Each screen-size menu item carries its display state in Tag: normal, middle or
            ' large.
            TSMI_Size_Normal.Tag = NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_NORMAL
            TSMI_Size_Middle.Tag = NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_MIDDLE
            TSMI_Size_Large.Tag = NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_LARGE

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 標準コントロール(テキストボックス、コンボボックス、リストボックス)の共通設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Init_End_StdControl()
        Try
            ' Released at the end of initialization and set to Nothing, so the next
            ' Init_StdControl creates a fresh image.
            If Cls_DropDownComboButtonImage Is Nothing = False Then
                Cls_DropDownComboButtonImage.Dispose()
                Cls_DropDownComboButtonImage = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' テキストボックスコントロールの標準設定処理
    ''' </summary>
    ''' <param name="ClsRef_TextBox">対象コントロール参照</param>
    ''' <remarks></remarks>
    Private Sub InitControl_TextBox_SetStdInfo(ByRef ClsRef_TextBox As NSDTextBox)
        Dim IntLoc_Index As Integer
        Dim ClsLoc_WriteNo As NSD_PG_CtrlInfo.NSD_PG_WriteButtonInfo
        Dim ClsLoc_OF As NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo

        Try
            With ClsRef_TextBox
                ' Clears the text and applies focus and text colors from the system color
                ' settings. Labels are reset to black.
                .SetTextBox.Text = Nothing
                .GotFocusColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                .GotFocus_LabelColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
                .GotFocus_ComboBoxColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                .TextBoxForColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor
                If .SetLabel Is Nothing = False Then
                    .SetLabel.ForeColor = Color.Black
                End If
                If .LabelCtrlList Is Nothing = False Then
                    For IntLoc_Index = 0 To .LabelCtrlList.Count - 1
                        .LabelCtrl(IntLoc_Index).ForeColor = Color.Black
                    Next
                End If

                ' The text box takes the form's font rate, and its size returns to normal when it
                ' loses focus.
                .FontSizeRate = Me.SngCls_FontRate
                .LostFocusSizeReturn = True

                'イベント定義
                AddHandler .Event_TextGotFocus, AddressOf TextBox_GotFocus
                ' Handlers are added on every call without being removed first. Each text box
                ' should therefore pass through here once, or every event would be handled more
                ' than once.
                AddHandler .Event_TextChanged, AddressOf TextBox_TextChanged
                AddHandler .Event_TextLostFocus, AddressOf TextBox_LostFocus
                AddHandler ClsRef_TextBox.SetTextBox.KeyDown, AddressOf TextBox_KeyDown
                AddHandler ClsRef_TextBox.Event_TextKeyDown, AddressOf TextKeyDown
                AddHandler .Event_TextPreviewKeyDown, AddressOf TextBox_PreviewKeyDown
                AddHandler .Event_SubFormClose, AddressOf SubFormClose

                '子フォーム対応
                '親要素由来で子にコピーされてきた情報を設定
                If .SetOtherFormObject Is Nothing = False Then
                    ' The button's Tag is replaced with the table number and this text box, so the
                    ' button click works with the text box registered last.
                    ClsLoc_OF = CType(.SetOtherFormObject, NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo)
                    '☆ 親要素を追加
                    '※ すべて同じイベントを共有するため最後に読み込んだ親要素が読み込まれる為に常に追加する必要あり
                    ClsLoc_WriteNo = New NSD_PG_CtrlInfo.NSD_PG_WriteButtonInfo
                    '***** 登録タグ初期化 *****
                    'タブコントロール
                    ClsLoc_WriteNo.Int_TableNo = ClsLoc_OF.Int_Form_TableNo
                    'テキストボックス
                    ClsLoc_WriteNo.Cls_TextBox = ClsRef_TextBox
                    ClsLoc_OF.Cls_Button.Tag = ClsLoc_WriteNo
                    'イベント定義
                    ' Removed first, so a button shared by several text boxes runs the handler
                    ' once per click.
                    RemoveHandler ClsLoc_OF.Cls_Button.Click, AddressOf FromShow_Button_Click
                    AddHandler ClsLoc_OF.Cls_Button.Click, AddressOf FromShow_Button_Click
                End If
            End With

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' チェックボックスコントロールの標準設定処理
    ''' </summary>
    ''' <param name="ClsRef_CheckBox">対象コントロール参照</param>
    ''' <remarks></remarks>
    Private Sub InitControl_CheckBox_SetStdInfo(ByRef ClsRef_CheckBox As NSDCheckBox)
        Dim IntLoc_Index As Integer
        Try
            With ClsRef_CheckBox
                ' Starts unchecked, with the check box and its labels in black.
                .SetCheckBox.Checked = False
                If .SetCheckBox Is Nothing = False Then
                    .SetCheckBox.ForeColor = Color.Black
                End If
                If .SetLabel Is Nothing = False Then
                    .SetLabel.ForeColor = Color.Black
                End If

                If .LabelCtrlList Is Nothing = False Then
                    For IntLoc_Index = 0 To .LabelCtrlList.Count - 1
                        .Item(IntLoc_Index).ForeColor = Color.Black
                    Next
                End If

                'イベント定義
                AddHandler .Event_CheckBoxGotFocus, AddressOf CheckBox_GotFocus
                ' The focus, check-change and validation handlers are added once per call. Calling
                ' this twice on the same check box would double them.
                AddHandler .Event_CheckBoxCheckedChanged, AddressOf CheckBox_CheckedChanged
                AddHandler .Event_CheckBoxValidated, AddressOf CheckBox_Validated

                ' Focus, text and border colors come from the same system color settings used for
                ' text boxes.
                .GotFocusColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
                .GotFocus_LabelColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
                .CheckBoxForColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor
                .BorderColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor

            End With

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' コンボボックスコントロールの標準設定処理
    ''' </summary>
    ''' <param name="ClsRef_Cmb">対象コントロール参照</param>
    ''' <param name="ClsRef_ParentBColorChange">親コントロールのバックカラー変更</param>
    ''' <param name="ClsRef_TabControl">タブコントロール</param>
    ''' <remarks></remarks>
    Private Sub InitControl_ComboBox(ByRef ClsRef_Cmb As ComboBox, _
                                     ByRef ClsRef_ParentBColorChange As Object, _
                                     ByRef ClsRef_TabControl As Object)
        Try
            ' The list is created lazily on first use. Each call then appends one record binding
            ' the combo to its parent color target and tab control.
            If Cls_CmbBoxList Is Nothing = True Then
                Cls_CmbBoxList = New ArrayList
            End If
            Cls_CmbBoxList.Add(New NSDClass.NSD_Combobox_Info(ClsRef_Cmb, ClsRef_ParentBColorChange, ClsRef_TabControl))

            'イベント定義
            AddHandler ClsRef_Cmb.GotFocus, AddressOf Cmb_GotFocus
            ' The focus and key handlers are added on every call, so each combo box should be
            ' registered only once.
            AddHandler ClsRef_Cmb.LostFocus, AddressOf Cmb_LostFocus
            AddHandler ClsRef_Cmb.KeyDown, AddressOf Cmb_KeyDown
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 各コントロール位置、表示要素の初期情報を設定
    ''' </summary>
    ''' <param name="ClsRef_DCSI">設定対象コントロール</param>
    ''' <param name="ClsRef_TableCtrlTextIndexInfo">EnterCtrlのインデックス制御共通オブジェクト</param>
    ''' <remarks></remarks>
    Private Sub InitControl_SetDenpyouCtrlInfo(ByRef ClsRef_DCSI As NSD_PG_DenpyouCtrlSettingInfo, _
                                               Optional ByVal ClsRef_TableCtrlTextIndexInfo As NSDSystemTableWrite.NSDTableItemIndexInfo = Nothing)
        Dim ClsLoc_CI As NSDControlMove.NSD_CM_ItemInfo
        Dim ClsLoc_TextDI As NSD_PG_Text_DenpyoInfo
        Try
            With ClsRef_DCSI
                ' Every branch adds exactly one entry to Cls_CtrlList. The list therefore grows in
                ' step with Int_MIndex, and each item index maps to its control, or to Nothing for
                ' combo boxes and other styles.
                Select Case .Int_CStyle
                    Case NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                        Dim Ctrl_TextBox As Control = .Cls_DKind.Cls_TextBox(.Int_TxtBoxIndex).SetTextBox
                        ' Registers the text box for cursor movement, giving its item index, tab
                        ' page, move counts, skip group and S index.
                        ClsLoc_CI = New NSDControlMove.NSD_CM_ItemInfo(Ctrl_TextBox, .Int_CStyle, .Int_MIndex, True, .Ctrl_TabPage, .Int_BeforeMoveCount, .Int_AfterMoveCount1, .Int_AfterMoveCount2)
                        ClsLoc_CI.SkipGroupNo = ClsRef_DCSI.Int_SkipGroupNo
                        ClsLoc_CI.SIndexNo = ClsRef_DCSI.Int_SIndex
                        ClsLoc_CI.NSDControl = .Cls_DKind.Cls_TextBox(.Int_TxtBoxIndex)
                        .Cls_DKind.Cls_CtrlMoveInfo.AddControl(ClsLoc_CI)

                        'コントロールに伝票オブジェクト情報を設定する
                        ClsLoc_TextDI = New NSD_PG_Text_DenpyoInfo
                        ClsLoc_TextDI.Int_TextIndex = .Int_TxtBoxIndex
                        ClsLoc_TextDI.Int_ItemIndex = .Int_MIndex
                        ClsLoc_TextDI.Int_CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox
                        ClsLoc_TextDI.Cls_TextList = .Cls_DKind.Cls_TextBoxList
                        ClsLoc_TextDI.Cls_Item = .Cls_DKind.Cls_Read_FileInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(.Int_MIndex)
                        .Cls_DKind.Cls_TextBox(.Int_TxtBoxIndex).SetObject = ClsLoc_TextDI
                        .Cls_DKind.Cls_CtrlList.Add(.Cls_DKind.Cls_TextBox(.Int_TxtBoxIndex))
                        ' Cls_CtrlList is held by reference, so controls added by later calls can
                        ' also be reached from this text box's info.
                        ClsLoc_TextDI.Cls_CtrlList = .Cls_DKind.Cls_CtrlList

                    Case NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                        Dim Ctrl_CheckBox As Control = .Cls_DKind.Cls_CheckBox(.Int_CheckBoxIndex).SetCheckBox
                        ClsLoc_CI = New NSDControlMove.NSD_CM_ItemInfo(Ctrl_CheckBox, .Int_CStyle, .Int_MIndex, True, .Ctrl_TabPage, .Int_BeforeMoveCount, .Int_AfterMoveCount1, .Int_AfterMoveCount2)
                        ClsLoc_CI.SkipGroupNo = ClsRef_DCSI.Int_SkipGroupNo
                        ClsLoc_CI.SIndexNo = ClsRef_DCSI.Int_SIndex
                        .Cls_DKind.Cls_CtrlMoveInfo.AddControl(ClsLoc_CI)
                        ClsLoc_TextDI = New NSD_PG_Text_DenpyoInfo
                        ' A text index of -1 marks a check box, which has no entry in the text box
                        ' list.
                        ClsLoc_TextDI.Int_TextIndex = -1
                        ClsLoc_TextDI.Int_ItemIndex = .Int_MIndex
                        ClsLoc_TextDI.Int_CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox
                        ClsLoc_TextDI.Cls_TextList = Nothing
                        ClsLoc_TextDI.Cls_Item = .Cls_DKind.Cls_Read_FileInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(.Int_MIndex)
                        .Cls_DKind.Cls_CheckBox(.Int_CheckBoxIndex).SetObject = ClsLoc_TextDI
                        .Cls_DKind.Cls_CtrlList.Add(.Cls_DKind.Cls_CheckBox(.Int_CheckBoxIndex))
                        ClsLoc_TextDI.Cls_CtrlList = .Cls_DKind.Cls_CtrlList

                    Case NSDControlMove.NSD_CM_Ctrl_Style.Style_ComboBox
                        ' A Nothing placeholder keeps later item indexes aligned with their
                        ' positions in Cls_CtrlList.
                        .Cls_DKind.Cls_CtrlList.Add(Nothing)
                    Case Else
                        .Cls_DKind.Cls_CtrlList.Add(Nothing)
                End Select
                ' The settings object is passed ByRef, so consecutive calls with it take item
                ' indexes 0, 1, 2 and so on. If an exception occurs, the increment is skipped.
                .Int_MIndex += 1
            End With
        Catch ex As Exception

        End Try
    End Sub
#End Region
End Class
