' Handles three jobs for the main form: reacting when focus leaves an input box, setting up input
' controls, and printing. After focus moves on, the code checks the slip-number box, looks up
' linked data, pads and numbers the entry, then either shows the found slip or opens the help
' list. Setup helpers fill the text-box and check-box entries of a slip-kind control info object,
' and text boxes must be set up before their item details are applied. Five print-page handlers
' each copy screen values into their own data object, hand it to the shared printer, then use a
' copy counter to ask for more pages. State shared across calls includes each text box's
' SetCheckObject marker, the link-clear fields set before SearchLinkData, and the print copy
' counter; almost every method swallows its own exceptions.
Option Strict Off
Option Explicit On

Imports Microsoft

Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Table number handed to SetAutoNoCount when a newly entered slip number is numbered.
    ''' </summary>
    Private IntCls_MainTableNo As NSDSystemTable.TableNo

    '--------------------------------------------------------------------------
    '機能：移動後のコントロールの移動数を設定する（Down時は１をセットする）
    '   　個別に設定したい場合は、このプロシージャを記述する
    '引数：int              : 移動後コントロールの移動数記憶変数
    '   　NSDControlMoveEventArgs : 移動後イベントの内容
    '戻値：なし
    '備考：
    '--------------------------------------------------------------------------
    Public Sub GetAfterMoveCountEventHandler(ByRef IntRef_AfterCount As Integer, ByVal e As NSDControlMove.NSDControlMoveEventArgs)
        ' Reports through IntRef_AfterCount how far focus should move after leaving a control;
        ' setting it to 0 keeps focus from moving on. Every exception is caught, so this handler
        ' never fails its caller.
        Try
            ' Pressing Down always moves one control and skips every check and search below.
            If e.Keys.KeyData = Keys.Down Then
                IntRef_AfterCount = 1
                Exit Sub
            End If
            ' Only a move from a control wrapped in an NSD text box gets checked; otherwise the
            ' count is left as the caller passed it.
            If e.Cls_Item.NSDControl Is Nothing Then Exit Sub
            ' Option Strict Off lets the wrapped control be assigned here without a cast; a
            ' different type raises an exception that the outer Catch absorbs.
            Dim NSDTextBoxObject As NSDTextBox = e.Cls_Item.NSDControl
            With NSDTextBoxObject
                Dim Bln_CheckStarted As Boolean = False
                Try
                    ' Checks run only while SetCheckObject is Nothing. Setting it to
                    ' CstIntCls_ConditionsCheck marks a check in progress, so a nested call made
                    ' by the searches or focus changes below skips the checks. The Finally block
                    ' of the call that set it sets it back to Nothing.
                    If .SetCheckObject Is Nothing Then
                        'チェックを実施する
                        .SetCheckObject = CstIntCls_ConditionsCheck
                        ' Marks this call as the owner of the in-progress marker, so its Finally
                        ' block may clear it.
                        Bln_CheckStarted = True

                        Dim SetTextBox As TextBox = .SetTextBox
                        ' Holds the value the box had when editing began, as a string, for
                        ' comparison with the current text.
                        Dim Str_InputCheckObject As String = Nothing

                        If NSDTextBoxObject.SetInputCheckObject IsNot Nothing Then
                            Str_InputCheckObject = NSDTextBoxObject.SetInputCheckObject.ToString
                        End If

                        '最後に更新があったコントロール(以降、更新有と命名)により測定テキストボックスを自動クリアする
                        TxtCls_SettingCheckTextBox = Nothing
                        TxtCls_SettingClearTextBox = Nothing
                        BlnCls_SetData_AnyCtrl_LinkTextClear = False

                        ' Object.Equals on two controls compares references, so this only matches
                        ' when the edited box is that exact control.
                        If Object.Equals(SetTextBox, Txt_DOP_J_No02) = True Then
                            '更新有が「Txt_DOP_J_No02」の場合
                            If NSDIsNullOrEmpty(SetTextBox.Text.ToString) = False AndAlso (Str_InputCheckObject <> SetTextBox.Text) = True Then
                                TxtCls_SettingCheckTextBox = Txt_DOP_DPName2
                                TxtCls_SettingClearTextBox = Txt_DOP_DPName1
                                BlnCls_SetData_AnyCtrl_LinkTextClear = True
                            End If
                        ElseIf Object.Equals(SetTextBox, Txt_CW_DOP_J_No02) = True Then
                            '更新有が「Txt_CW_DOP_J_No02」の場合
                            If NSDIsNullOrEmpty(SetTextBox.Text.ToString) = False AndAlso (Str_InputCheckObject <> SetTextBox.Text) = True Then
                                TxtCls_SettingCheckTextBox = Txt_CW_DOP_DPName2
                                TxtCls_SettingClearTextBox = Txt_CW_DOP_DPName1
                                BlnCls_SetData_AnyCtrl_LinkTextClear = True
                            End If
                        End If

                        ' SearchLinkData runs with the link-clear settings in force, and the flag
                        ' is turned off right after, so only this search sees it set.
                        Call SearchLinkData(IntRef_AfterCount, NSDTextBoxObject)
                        BlnCls_SetData_AnyCtrl_LinkTextClear = False

                        ' The slip-number handling below runs only for the box whose item index is
                        ' the number-entry index.
                        If .IndexNo = IntCls_TextIndex_NoInput Then
                            '伝票番号入力用
                            Dim Str_DenpyouNo As String = NSDTextBoxObject.SetTextBox.Text
                            '前後にスペースがあればトリム
                            If String.IsNullOrEmpty(Str_DenpyouNo) = False Then Str_DenpyouNo = Str_DenpyouNo.Trim
                            ' A box holding only spaces trims to empty and skips the whole lookup.
                            If String.IsNullOrEmpty(Str_DenpyouNo) = False Then
                                '伝票が入力されており、値に変更がある場合
                                Dim Bln_ChangeValue As Boolean = True
                                ' A change counts unless the value is the same as at the start;
                                ' this compares untrimmed text, so a start of "123" and text "
                                ' 123" still counts as a change.
                                If NSDTextBoxObject.SetInputCheckObject Is Nothing Then
                                    If String.IsNullOrEmpty(NSDTextBoxObject.SetTextBox.Text) = True Then
                                        '編集前と後の両方が未入力の場合
                                        Bln_ChangeValue = False
                                    End If
                                Else
                                    If String.IsNullOrEmpty(NSDTextBoxObject.SetTextBox.Text) = False AndAlso
                                        NSDTextBoxObject.SetInputCheckObject.ToString = NSDTextBoxObject.SetTextBox.Text Then
                                        '編集前後で値に変更が無い場合（文字列が一致）
                                        Bln_ChangeValue = False
                                    End If
                                End If

                                ' Nothing is padded, numbered or searched when the value is the
                                ' same as before.
                                If Bln_ChangeValue Then
                                    '0埋め先頭文字数
                                    Dim Int_Str0Pad As Integer = 0
                                    ' Only the low 16 bits of the style choose the pad width:
                                    ' styles 1, 2 and 8 pad to 8 characters and 4 and 16 to 9. Any
                                    ' other style leaves the width at 0, and PadLeft(0) changes
                                    ' nothing. For example, "4567" under style 4 becomes
                                    ' "000004567".
                                    Select Case (Cls_DenpyouNoInfo.Int_DenpyoNoStyle And CInt(&HFFFF))
                                        Case 1 '5&10桁ダイレクト(999999-9999999999)
                                            Int_Str0Pad = 8
                                        Case 8 '13桁ダイレクト入力または開始年２桁＋９桁（99-999999999）
                                            Int_Str0Pad = 8
                                        Case 16 '連番（9-99x999999999 or 990）
                                            Int_Str0Pad = 9
                                        Case 2 '5桁ダイレクト入力
                                            Int_Str0Pad = 8
                                        Case 4 '前０９桁
                                            Int_Str0Pad = 9
                                    End Select
                                    '項目編集
                                    Str_DenpyouNo = Str_DenpyouNo.PadLeft(Int_Str0Pad, "0")

                                    '値をセット
                                    '連番自動の場合ここで入力時点で採番される
                                    Call SetAutoNoCount(Cls_FileInfo, IntCls_MainTableNo, 0, Cls_DenpyouNoInfo, SetTextBox)
                                    '採番された値を取得
                                    Str_DenpyouNo = SetTextBox.Text

                                    ' After numbering, the slip number is read back from the text
                                    ' box, so that text is the key for this lookup.
                                    If GetSearchOneDataNo(Str_DenpyouNo) = True Then
                                        '検索実行後　値があれば、伝票データを画面にセット
                                        '伝票種別変更イベントが発生する可能性があるため、
                                        'サーチレコード分割ファイルに移されていないことを確認する
                                        Dim Int_Old_DenpyouKindIndex As Integer = Cmb_DenpyouKind.SelectedIndex
                                        ' Showing the found record can change the slip kind in the
                                        ' combo box, so its index is saved first and compared
                                        ' afterwards.
                                        Call Disp_SearchData(NSDClass.NSD_PG_SearchDataNoStyle.Data_SelectNo, 0, Cls_SearchKey.Int64_RecodeNo)
                                        ' When the kind changed, focus does not advance; instead a
                                        ' timer moves it to the first control.
                                        If Cmb_DenpyouKind.SelectedIndex <> Int_Old_DenpyouKindIndex Then
                                            IntRef_AfterCount = 0
                                            'サーチレコード先頭へフォーカスを移動する
                                            Time_MoveFirstCtrol.Enabled = True
                                        End If
                                    Else
                                        ' No matching slip: focus stays here and the help list
                                        ' opens for the user to choose one.
                                        IntRef_AfterCount = 0
                                        'ヘルプ一覧を実行
                                        Dim Bln_HelpListCancel As Boolean = False
                                        Call Btn_HelpList_Click_Sub(Bln_HelpListCancel)
                                        ' When the help list leaves the flag False, focus is put
                                        ' back into the slip-number box.
                                        If Bln_HelpListCancel = False Then
                                            '検索なし→キャンセルの場合
                                            SetTextBox.Focus()
                                        End If

                                    End If
                                End If
                            End If
                        End If
                    End If

                Catch ex As Exception

                Finally
                    '発生イベントを実行しない指定以外は、発生イベントを実行に戻す
                    If Not (.SetCheckObject = CstIntCls_ConditionsNotRun) AndAlso (Bln_CheckStarted OrElse Not (.SetCheckObject = CstIntCls_ConditionsCheck)) Then
                        ' CstIntCls_ConditionsNotRun is the one marker that survives this reset.
                        ' A nested call leaves the outer call's in-progress marker in place.
                        ' Every other value goes back to Nothing, even when an exception was
                        ' swallowed above.
                        .SetCheckObject = Nothing
                    End If
                End Try
            End With


        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：オブジェクトにコントロールをセットする
    '引数：(OutP)ObjRef_Object : セット先オブジェクト
    '   　(InP)ObjRef_Ctrl     : セットするコントロール
    '戻値：なし
    '備考：
    '********************************************************************************
    Private Sub SetObjCtrol(ByRef ObjRef_Object As Object, ByRef ObjRef_Ctrl As Object)
        ' Because the first parameter is ByRef, the caller's variable ends up holding whatever the
        ' second argument held.
        Try
            ObjRef_Object = Nothing
            ObjRef_Object = ObjRef_Ctrl
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：テキストボックスに日付入力ボタン（カレンダー）を設定する
    '引数：(InP)ClsRef_DKind      : 伝票種別コントロール情報
    '   　(InP)IntVal_SetIndex    : テキストボックスのインデックス
    '   　(InP)ClsVal_DateButton  : 日付ボタン
    '戻値：なし
    '備考：
    '********************************************************************************
    Private Sub Set_DateButton(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal IntVal_SetIndex As Integer, ByVal ClsVal_DateButton As Button)
        ' Links the text box entry at IntVal_SetIndex to the given date button and to a calendar
        ' dialog made for this call. Losing focus then counts as a data change.
        Try
            With ClsRef_DKind.Cls_TextBox(IntVal_SetIndex)
                .SetButton = ClsVal_DateButton
                .SetDialogForm = New Dialog_Calender
                ' The dialog's Tag holds its month-calendar control, so code that only has
                ' SetDialogForm can reach the calendar through Tag.
                .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                .LostFocusDataChange = True
            End With
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：テキストボックスにヘルプ一覧を設定する
    '引数：(InP)ClsRef_DKind               : 伝票種別コントロール情報
    '   　(InP)IntVal_SetIndex             : テキストボックスのインデックス
    '   　(InP)IntVal_TableNo              : テーブル番号
    '   　(InP)ClsVal_ListButton           : 一覧ボタン
    '   　(InP)ClsVal_WritePgButton        : 登録画面起動ボタン
    '   　(InP)BlnVal_LostFocusDataChange  : フォーカス喪失時のデータ変更
    '   　(InP)BlnVal_AutoSearch           : 自動検索
    '戻値：なし
    '備考：
    '********************************************************************************
    Private Sub Set_HelpList(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal IntVal_SetIndex As Integer, ByVal IntVal_TableNo As NSDSystemTable.TableNo, ByVal ClsVal_ListButton As Button, ByVal ClsVal_WritePgButton As Button, ByVal BlnVal_LostFocusDataChange As Boolean, ByVal BlnVal_AutoSearch As Boolean)
        ' Sets up the text box at IntVal_SetIndex to use the help list for IntVal_TableNo: its
        ' dialog, its list button, link info for the search, and a button that opens the entry
        ' form.
        Dim Int_TableIndex As Integer
        Try
            With ClsRef_DKind.Cls_TextBox(IntVal_SetIndex)
                .LostFocusDataChange = BlnVal_LostFocusDataChange
                .SetDialogForm = Cls_HelpList(IntVal_TableNo)
                .SetButton = ClsVal_ListButton
                Int_TableIndex = ClsPub_SystemTableWrite.GetTableNoIndex(IntVal_TableNo, -1)
                ' An image is given to the entry-form button only when it has none yet and the
                ' shared image list has at least one image; the first image is used.
                If ClsVal_WritePgButton.Image Is Nothing AndAlso ClsPub_PgImage IsNot Nothing AndAlso ClsPub_PgImage.IMGList IsNot Nothing AndAlso ClsPub_PgImage.IMGList.Images.Count > 0 Then
                    ClsVal_WritePgButton.ImageList = ClsPub_PgImage.IMGList
                    ClsVal_WritePgButton.ImageIndex = 0
                End If
                ' The link info pairs the table number with the index found for it, and records
                ' whether searching starts on its own.
                .SetLinkInfoObject = New NSD_PG_CtrlInfo.NSD_PG_Text_LinkInfo(IntVal_TableNo, Int_TableIndex)
                ' SetLinkInfoObject is a general-purpose property, so a cast is needed to reach
                ' the auto-search flag.
                CType(.SetLinkInfoObject, NSD_PG_CtrlInfo.NSD_PG_Text_LinkInfo).BlnCls_AutoSearch = BlnVal_AutoSearch
                .HelpStyle = NSDTextBox.NSD_TEXT_HELP_STYLE.Style_HelpList
                .SetOtherFormObject = New NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo(IntVal_TableNo, ClsVal_WritePgButton)
            End With
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：テキストボックス１つを初期設定する
    '引数：(InP)ClsRef_DKind      : 伝票種別コントロール情報
    '   　(InP)IntVal_SetIndex    : テキストボックスのインデックス
    '   　(InP)IntVal_Index       : 項目インデックス
    '   　(InP)IntVal_DataStyle   : データスタイル
    '戻値：なし
    '備考：
    '********************************************************************************
    Private Sub InitControl_OneTextBox(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal IntVal_SetIndex As Integer, ByVal IntVal_Index As Integer, ByVal IntVal_DataStyle As Integer)
        ' Applies the defaults every text box shares: any input is allowed, text is selected on
        ' focus, colours change, status-bar labels and the help key are set. Then it stores the
        ' item index and data style. InitControl_OneTextBoxItem later overwrites InputString, so
        ' when both run on one entry, the item setting wins.
        Try
            With ClsRef_DKind.Cls_TextBox(IntVal_SetIndex)
                .InputString = NSDTextBox.INPUT_STRING.ALL
                .GotFocusSelectedText = True
                .BackColorChange = True
                .LabelColorChange = True
                .SetToolStripStatusLabel = ToolStripStatusLabel1
                .SetToolStripStatusLabel2 = ToolStripStatusLabel2
                .InputTextChangeWidth = True
                ' Input width comes from the client display-size settings held in the program
                ' info.
                .InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
                .IndexNo = IntVal_Index
                .StyleNo = IntVal_DataStyle
                .HelpOnKey = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                .IME_KanaFilePath = StrCls_IME_KanaFilePath
            End With
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：テキストボックス１つに項目の入力情報を設定する
    '引数：(InP)ClsRef_DKind               : 伝票種別コントロール情報
    '   　(InP)IntVal_SetIndex             : テキストボックスのインデックス
    '   　(InP)IntVal_Index                : 項目インデックス
    '   　(InP)ClsVal_TableItemInputInfo   : テーブル項目入力情報
    '   　(InP)BlnVal_ButtonImageSkip      : ボタン画像の設定を省略する
    '戻値：なし
    '備考：
    '********************************************************************************
    Private Sub InitControl_OneTextBoxItem(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal IntVal_SetIndex As Integer, ByVal IntVal_Index As Integer, ByVal ClsVal_TableItemInputInfo As NSDSystemTableWrite.NSDTableItemInputInfo, ByVal BlnVal_ButtonImageSkip As Boolean)
        ' Applies one table item's input rules to the text box at IntVal_SetIndex: its message,
        ' input characters, IME mode, read-only state, multiline setting and colours.
        Try
            With ClsRef_DKind.Cls_TextBox(IntVal_SetIndex)
                ' The message is reset from the item name on every call, so repeated calls do not
                ' pile up the suffix added further down.
                .InputCustomMsg = ClsVal_TableItemInputInfo.Items(IntVal_Index).Str_Name
                .InputString = ClsVal_TableItemInputInfo.Items(IntVal_Index).Txt_InputString
                ' Without a wrapped text box, only the message and input characters are set, and
                ' everything else is skipped.
                If IsNothing(.SetTextBox) Then
                Else
                    .SetTextBox.ImeMode = ClsVal_TableItemInputInfo.Items(IntVal_Index).Txt_IMEMode
                    .SetTextBox.ReadOnly = ClsVal_TableItemInputInfo.Items(IntVal_Index).Txt_ReadOnly
                    ' A read-only item disables its help button, its entry-form button and its
                    ' combo box. An editable item leaves them as they were.
                    If ClsVal_TableItemInputInfo.Items(IntVal_Index).Txt_ReadOnly Then
                        If .SetButton IsNot Nothing Then
                            .SetButton.Enabled = False
                        End If
                        If .SetOtherFormObject IsNot Nothing AndAlso CType(.SetOtherFormObject, NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo).Cls_Button IsNot Nothing Then
                            CType(.SetOtherFormObject, NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo).Cls_Button.Enabled = False
                        End If
                        If .SetComboBox IsNot Nothing Then
                            .SetComboBox.Enabled = False
                        End If
                    End If
                    .SetTextBox.Multiline = ClsVal_TableItemInputInfo.Items(IntVal_Index).Bln_Multiline
                    If .SetTextBox.ReadOnly Then
                        ' Read-only boxes get a light grey background and editable ones white. The
                        ' lost-focus colour is white in both cases.
                        .SetTextBox.BackColor = ColorTranslator.FromOle(RGB(241, 241, 241))
                    Else
                        .SetTextBox.BackColor = Color.White
                    End If
                    .LostFocusColor = Color.White
                    ' The input message suffix is added only when the item has a name.
                    If NSDIsNullOrEmpty(.InputCustomMsg) = False Then
                        .InputCustomMsg &= "を入力します。"
                    End If
                    ' Multiline boxes get a second message hinting at the line-break keys. The
                    ' hint is not cleared when the box is single-line.
                    If .SetTextBox IsNot Nothing AndAlso .SetTextBox.Multiline Then
                        .InputCustomMsg2 = " (改行入力:<Ctrl>+<Enter>)"
                    End If
                    If .SetButton IsNot Nothing AndAlso Cls_DropDownComboButtonImage IsNot Nothing AndAlso BlnVal_ButtonImageSkip = False Then
                        ' Each button gets its own clone of the drop-down image rather than
                        ' sharing one Image object. BlnVal_ButtonImageSkip turns this off.
                        .SetButton.BackgroundImage = CType(Cls_DropDownComboButtonImage.Clone(), Image)
                    End If
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：チェックボックス１つを初期設定する
    '引数：(InP)ClsRef_DKind      : 伝票種別コントロール情報
    '   　(InP)IntVal_SetIndex    : チェックボックスのインデックス
    '   　(InP)IntVal_Index       : 項目インデックス
    '   　(InP)IntVal_DataStyle   : データスタイル
    '戻値：なし
    '備考：
    '********************************************************************************
    Private Sub InitControl_OneCheckBox(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal IntVal_SetIndex As Integer, ByVal IntVal_Index As Integer, ByVal IntVal_DataStyle As Integer)
        ' Applies the shared check-box defaults: cursor-key events, colour changes, a painted
        ' border and the status-bar labels.
        Try
            With ClsRef_DKind.Cls_CheckBox(IntVal_SetIndex)
                .GetCursorKeyEvents = True
                .BackColorChange = True
                .LabelColorChange = True
                .PaintBorder = True
                .SetToolStripStatusLabel = ToolStripStatusLabel1
                .SetToolStripStatusLabel2 = ToolStripStatusLabel2
            End With
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：変更時に値を取得するテキストボックスを登録する
    '引数：(InP)ClsRef_DKind                    : 伝票種別コントロール情報
    '   　(InP)ClsRef_AddChangeGetTextBoxList   : 登録するテキストボックスの一覧（登録後クリア）
    '   　(InP)ClsVal_TableCtrlIndexInfo        : テーブル項目のコントロールインデックス
    '戻値：なし
    '備考：
    '********************************************************************************
    Private Sub Set_AddChangeGetTextBox(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByRef ClsRef_AddChangeGetTextBoxList() As ArrayList, ByVal ClsVal_TableCtrlIndexInfo As NSDSystemTableWrite.NSDTableItemIndexInfo)
        ' The list array is indexed by table item. Each list holds item numbers whose text boxes
        ' are registered on that item's text box, so they are read when it changes. Both sides go
        ' through ClsVal_TableCtrlIndexInfo.Items to turn item numbers into control indexes. For
        ' example, list(3) = {5, 7} with Items(3)=10, Items(5)=12 and Items(7)=14 registers boxes
        ' 12 and 14 on box 10.
        Dim Int_ListIndex As Integer
        Dim Int_ItemIndex As Integer
        Dim Int_CtrlIndex As Integer
        Try
            ' The array is used up as it goes: each list that is not Nothing is cleared and set to
            ' Nothing, even when empty. Because the array is ByRef, the caller sees this. If an
            ' exception occurs, the lists not yet reached stay as they were.
            For Int_ListIndex = 0 To ClsRef_AddChangeGetTextBoxList.Length - 1
                If ClsRef_AddChangeGetTextBoxList(Int_ListIndex) IsNot Nothing Then
                    If ClsRef_AddChangeGetTextBoxList(Int_ListIndex).Count <> 0 Then
                        For Int_ItemIndex = 0 To ClsRef_AddChangeGetTextBoxList(Int_ListIndex).Count - 1
                            ' The target control index depends only on the outer list, so it comes
                            ' out the same on every inner pass.
                            Int_CtrlIndex = ClsVal_TableCtrlIndexInfo.Items(Int_ListIndex)
                            With ClsRef_DKind.Cls_TextBox(Int_CtrlIndex)
                                ' List entries are stored as objects, so CInt turns each one back
                                ' into an item number before it is mapped to a control.
                                .AddChangeGetTextBox(ClsRef_DKind.Cls_TextBox(ClsVal_TableCtrlIndexInfo.Items(CInt(ClsRef_AddChangeGetTextBoxList(Int_ListIndex)(Int_ItemIndex)))))
                            End With
                        Next
                    End If
                    ClsRef_AddChangeGetTextBoxList(Int_ListIndex).Clear()
                    ClsRef_AddChangeGetTextBoxList(Int_ListIndex) = Nothing
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：コントロールの文字色を黒にする
    '引数：(InP)CtrlRef_Control : 対象コントロール
    '戻値：なし
    '備考：
    '********************************************************************************
    Private Sub InitCtrol_SetForeColorBlack(ByRef CtrlRef_Control As Control)
        Try
            CtrlRef_Control.ForeColor = Color.Black
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：残部数があれば、印刷ページを増やす
    '引数：(InP)e : 印刷ページイベントの内容
    '戻値：なし
    '備考：
    '********************************************************************************
    Private Sub CheckPrintCount(ByRef e As System.Drawing.Printing.PrintPageEventArgs)
        '残部数があれば、印刷ページを増やす
        If BlnCls_DenpyouPrint_SelectCount = True Then
            ' Each printed page uses up one copy. A count of 3 gives 2 (more), then 1 (more), then
            ' 0 (stop), so the count is the total number of copies.
            IntCls_DenpyouPrint_SelectCount = IntCls_DenpyouPrint_SelectCount - 1
            ' The count only ever sets HasMorePages to True. When counting is off, or the count
            ' has reached 0, the value left by PrintPage_End stands.
            If IntCls_DenpyouPrint_SelectCount >= 1 Then
                e.HasMorePages = True
            End If
        End If
    End Sub

    '********************************************************************************
    '機能：デリゲートの実体(引数なし)
    '引数：なし
    '戻値：なし
    '備考：
    '********************************************************************************
    Private Sub ManifestWastes_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        ' Print handler for the waste manifest. Each page runs the same steps: start the page,
        ' copy screen values into this form's data object, turn them into print data, end the
        ' page, then count copies.
        Try
            Dim ClsWk_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
            Dim BlnWk_PgChk As Boolean = False
            Dim BlnWk_EmptyDataChk As Boolean = False '内訳千葉特別対応（空白行印字有無）

            ' PrintPage_Start fills in the slip-kind control info and both flags through its ByRef
            ' parameters. If it leaves the control info as Nothing, the Cls_PPI access below
            ' throws, and that page ends without requesting more.
            Call ClsPub_DenpyouPrint.PrintPage_Start(sender, e, ClsWk_DKind, BlnWk_PgChk, BlnWk_EmptyDataChk)

            '画面から印刷用テーブルへデータ移行_______________________
            Call SetControlToBuff_Denpyou(NSDClass.NSD_PG_SetCtrlBuffStyle.CONtoTBL, ClsPub_ManifestWastes_Data, ClsWk_DKind, 1)
            '__________________________________________________________

            Call ClsPub_ManifestWastes.SetReadDataToPrintData(ClsPub_ManifestWastes_Data, ClsWk_DKind.Cls_PPI, BlnWk_EmptyDataChk) 'ポインタ

            Call ClsPub_DenpyouPrint.PrintPage_End(sender, e, ClsWk_DKind, BlnWk_PgChk)

            ' The copy count is checked only after the page is finished. An exception earlier in
            ' the page skips it.
            Call CheckPrintCount(e)

        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：デリゲートの実体(引数なし)
    '引数：なし
    '戻値：なし
    '備考：
    '********************************************************************************
    Private Sub ManifestIndustrialWaste_A_Nonstop_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        ' Print handler for industrial-waste form A, special case without a breakdown waste. It
        ' follows the same steps as the waste handler but uses its own data object, printer object
        ' and the constant 2.
        Try
            Dim ClsWk_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
            Dim BlnWk_PgChk As Boolean = False
            Dim BlnWk_EmptyDataChk As Boolean = False '内訳千葉特別対応（空白行印字有無）


            ' The control info must come back from PrintPage_Start, because
            ' SetControlToBuff_Denpyou and Cls_PPI both need it.
            Call ClsPub_DenpyouPrint.PrintPage_Start(sender, e, ClsWk_DKind, BlnWk_PgChk, BlnWk_EmptyDataChk)

            '画面から印刷用テーブルへデータ移行_______________________
            Call SetControlToBuff_Denpyou(NSDClass.NSD_PG_SetCtrlBuffStyle.CONtoTBL, ClsPub_ManifestIndustrialWaste_A_Nonstop_Data, ClsWk_DKind, 2)
            '__________________________________________________________
            Call ClsPub_ManifestIndustrialWaste_A_Nonstop.SetReadDataToPrintData(ClsPub_ManifestIndustrialWaste_A_Nonstop_Data, ClsWk_DKind.Cls_PPI, BlnWk_EmptyDataChk) 'ポインタ

            Call ClsPub_DenpyouPrint.PrintPage_End(sender, e, ClsWk_DKind, BlnWk_PgChk)
            ' Runs after PrintPage_End so that one finished page uses up one copy.
            Call CheckPrintCount(e)


        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：デリゲートの実体(引数なし)
    '引数：なし
    '戻値：なし
    '備考：
    '********************************************************************************
    Private Sub ManifestIndustrialWaste_A_Transshipment_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        ' Print handler for industrial-waste form A with transfer storage. It uses its own data
        ' and printer objects and passes 3, the same constant its copy helper uses.
        Try
            Dim ClsWk_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
            Dim BlnWk_PgChk As Boolean = False
            Dim BlnWk_EmptyDataChk As Boolean = False '内訳千葉特別対応（空白行印字有無）


            ' Start, copy, convert and end must run in this order, because each step works on the
            ' control info the start step supplied.
            Call ClsPub_DenpyouPrint.PrintPage_Start(sender, e, ClsWk_DKind, BlnWk_PgChk, BlnWk_EmptyDataChk)

            '画面から印刷用テーブルへデータ移行_______________________
            Call SetControlToBuff_Denpyou(NSDClass.NSD_PG_SetCtrlBuffStyle.CONtoTBL, ClsPub_ManifestIndustrialWaste_A_Transshipment_Data, ClsWk_DKind, 3)
            '__________________________________________________________
            Call ClsPub_ManifestIndustrialWaste_A_Transshipment.SetReadDataToPrintData(ClsPub_ManifestIndustrialWaste_A_Transshipment_Data, ClsWk_DKind.Cls_PPI, BlnWk_EmptyDataChk) 'ポインタ
            Call ClsPub_DenpyouPrint.PrintPage_End(sender, e, ClsWk_DKind, BlnWk_PgChk)


            ' Asks for a further page only while copies remain.
            Call CheckPrintCount(e)

        Catch ex As Exception

        End Try
    End Sub


    '********************************************************************************
    '機能：デリゲートの実体(引数なし)
    '引数：なし
    '戻値：なし
    '備考：
    '********************************************************************************
    Private Sub ManifestIndustrialWaste_Construction_Relation_Waste_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        ' Print handler for the construction-related industrial-waste manifest. It uses the
        ' constant 4, which is also used by its copy helper.
        Try
            Dim ClsWk_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
            Dim BlnWk_PgChk As Boolean = False
            Dim BlnWk_EmptyDataChk As Boolean = False '内訳千葉特別対応（空白行印字有無）


            ' The empty-row flag set by the start step is passed on to SetReadDataToPrintData and
            ' decides whether blank rows are printed.
            Call ClsPub_DenpyouPrint.PrintPage_Start(sender, e, ClsWk_DKind, BlnWk_PgChk, BlnWk_EmptyDataChk)

            '画面から印刷用テーブルへデータ移行_______________________
            Call SetControlToBuff_Denpyou(NSDClass.NSD_PG_SetCtrlBuffStyle.CONtoTBL, ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_Data, ClsWk_DKind, 4)
            '__________________________________________________________
            Call ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste.SetReadDataToPrintData(ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_Data, ClsWk_DKind.Cls_PPI, BlnWk_EmptyDataChk) 'ポインタ
            Call ClsPub_DenpyouPrint.PrintPage_End(sender, e, ClsWk_DKind, BlnWk_PgChk)

            ' Copy counting for this form, the same as for the other handlers.
            Call CheckPrintCount(e)

        Catch ex As Exception

        End Try
    End Sub




    '********************************************************************************
    '機能：デリゲートの実体(引数なし)
    '引数：なし
    '戻値：なし
    '備考：
    '********************************************************************************
    Private Sub ManifestClericalWastes_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        ' Print handler for the clerical-waste manifest, passing the constant 5. None of the copy
        ' helpers below uses 5.
        Try
            Dim ClsWk_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
            Dim BlnWk_PgChk As Boolean = False
            Dim BlnWk_EmptyDataChk As Boolean = False '内訳千葉特別対応（空白行印字有無）

            ' All five handlers share this start and end pair on the shared slip printer. Only the
            ' data object, the printer object and the constant change.
            Call ClsPub_DenpyouPrint.PrintPage_Start(sender, e, ClsWk_DKind, BlnWk_PgChk, BlnWk_EmptyDataChk)

            '画面から印刷用テーブルへデータ移行_______________________
            Call SetControlToBuff_Denpyou(NSDClass.NSD_PG_SetCtrlBuffStyle.CONtoTBL, ClsPub_ManifestClericalWastes_Data, ClsWk_DKind, 5)
            '__________________________________________________________
            Call ClsPub_ManifestClericalWastes.SetReadDataToPrintData(ClsPub_ManifestClericalWastes_Data, ClsWk_DKind.Cls_PPI, BlnWk_EmptyDataChk) 'ポインタ

            Call ClsPub_DenpyouPrint.PrintPage_End(sender, e, ClsWk_DKind, BlnWk_PgChk)

            ' Ends the page by checking the copy count.
            Call CheckPrintCount(e)

        Catch ex As Exception

        End Try
    End Sub


    '********************************************************************************
    '機能：　データをマニフェスト廃棄物(Wastes)システムテーブルにセット
    '引数：　(OutP)ClsSys ：システムテーブル（各種マスタのデータ保管場所）
    '戻値：　なし
    '備考：Sub SetControlToBuff_Wastes(ByRef ClsRef_Wastes As NSDTbl_Manifest_Wastes_Info)　　★内部で使われているだけ
    '********************************************************************************
    Private Sub SetControlToBuff_ManifestWastes(ByRef ClsRef_Wastes As NSDSystemTable.NSDTbl_Manifest_Wastes_Info)

        ' Copies the current screen values into a waste table object. A new one is created when
        ' the caller passes Nothing, and the caller receives it through ByRef. The Finally block
        ' is empty; errors are handled by the inner Catch.
        Try

            Dim CtrlWk As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
            Try
                ' The combo box items hold the slip-kind control info, and the enum value picks
                ' the waste kind. With Option Strict Off the item is converted without a cast, and
                ' a wrong type is caught just below.
                CtrlWk = Cmb_DenpyouKind.Items(EUF_DenKinds.Wastes) '廃棄物
                If ClsRef_Wastes Is Nothing Then ClsRef_Wastes = New NSDSystemTable.NSDTbl_Manifest_Wastes_Info
                '廃棄物データ
                Call SetControlToBuff_Denpyou(NSDClass.NSD_PG_SetCtrlBuffStyle.CONtoTBL, ClsRef_Wastes, CtrlWk, 1)
            Catch ex As Exception
            End Try

        Finally

        End Try

    End Sub

    '********************************************************************************
    '機能：　データをマニフェスト産業廃棄物（A票、内訳書廃棄物なし特例/2枚目以降）を
    '　　　　マニフェスト産業廃棄物（A票、内訳書廃棄物なし特例/2枚目以降）システムテーブルにセット
    '引数：　(OutP)ClsSys ：システムテーブル（各種マスタのデータ保管場所）
    '戻値：　なし
    '備考：Sub SetControlToBuff_NSDManifest_IndustrialWaste_A_Nonstop(ByRef ClsRef_IndustrialWaste_A_Nonstop As NSDTbl_Manifest_IndustrialWaste_A_Nonstop_Info)　　★内部で使われているだけ
    '********************************************************************************
    Private Sub SetControlToBuff_NSDManifest_IndustrialWaste_A_Nonstop(ByRef ClsRef_IndustrialWaste_A_Nonstop As NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info)

        ' Copies the screen into the form A special-case table object, creating it when Nothing,
        ' with the same constant 2 as its print handler.
        Dim CtrlWk As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
        Try
            ' Takes the control info for this kind from the slip-kind combo box. Any failure,
            ' including a wrong item type, is caught without telling the caller.
            CtrlWk = Cmb_DenpyouKind.Items(EUF_DenKinds.IndustrialWaste_A_Nonstop) '廃棄物
            If ClsRef_IndustrialWaste_A_Nonstop Is Nothing Then ClsRef_IndustrialWaste_A_Nonstop = New NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info
            '廃棄物データ
            Call SetControlToBuff_Denpyou(NSDClass.NSD_PG_SetCtrlBuffStyle.CONtoTBL, ClsRef_IndustrialWaste_A_Nonstop, CtrlWk, 2)
        Catch ex As Exception
        End Try

    End Sub

    '********************************************************************************
    '機能：　データをマニフェスト産業廃棄物（A票、積み替え保管/2枚目以降）を
    '　　　　マニフェスト産業廃棄物（A票、積み替え保管/2枚目以降）システムテーブルにセット
    '引数：　(OutP)ClsSys ：システムテーブル（各種マスタのデータ保管場所）
    '戻値：　なし
    '備考：Sub SetControlToBuff_NSDManifest_IndustrialWaste_A_Transshipment(ByRef ClsRef_IndustrialWaste_A_Transshipment As NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info)　　★内部で使われているだけ
    '********************************************************************************
    Private Sub SetControlToBuff_NSDManifest_IndustrialWaste_A_Transshipment(ByRef ClsRef_IndustrialWaste_A_Transshipment As NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info)

        ' Copies the screen into the form A transfer-storage table object, creating it when
        ' Nothing, using 3 as its print handler does.
        Dim CtrlWk As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
        Try
            ' The enum value chooses which combo-box entry supplies the controls to copy from.
            CtrlWk = Cmb_DenpyouKind.Items(EUF_DenKinds.IndustrialWaste_A_Transshipment) '廃棄物
            If ClsRef_IndustrialWaste_A_Transshipment Is Nothing Then ClsRef_IndustrialWaste_A_Transshipment = New NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info
            '廃棄物データ
            Call SetControlToBuff_Denpyou(NSDClass.NSD_PG_SetCtrlBuffStyle.CONtoTBL, ClsRef_IndustrialWaste_A_Transshipment, CtrlWk, 3)
        Catch ex As Exception
        End Try

    End Sub

    '********************************************************************************
    '機能：　データをマニフェスト産業廃棄物（A票、建設関連特殊マニ/2枚目以降）を
    '　　　　マニフェスト産業廃棄物（A票、建設関連特殊マニ/2枚目以降）システムテーブルにセット
    '引数：　(OutP)ClsSys ：システムテーブル（各種マスタのデータ保管場所）
    '戻値：　なし
    '備考：Sub SetControlToBuff_IndustrialWaste_Construction_Relation_Waste(ByRef ClsRef_IndustrialWaste_Construction_Relation_Waste As NSDTbl_Manifest_IndustrialWaste_Construction_Relation_Waste_Info)　　★内部で使われているだけ
    '********************************************************************************
    Private Sub SetControlToBuff_NSDManifest_IndustrialWaste_Construction_Relation_Waste(ByRef ClsRef_IndustrialWaste_Construction_Relation_Waste As NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info)

        ' Copies the screen into the construction-related waste table object, creating it when
        ' Nothing, using 4 as its print handler does.
        Dim CtrlWk As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
        Try
            CtrlWk = Cmb_DenpyouKind.Items(EUF_DenKinds.IndustrialWaste_Construction_Relation_Waste) '廃棄物
            ' Because the parameter is ByRef, a table object created here is returned to the
            ' caller.
            If ClsRef_IndustrialWaste_Construction_Relation_Waste Is Nothing Then ClsRef_IndustrialWaste_Construction_Relation_Waste = New NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
            '廃棄物データ
            Call SetControlToBuff_Denpyou(NSDClass.NSD_PG_SetCtrlBuffStyle.CONtoTBL, ClsRef_IndustrialWaste_Construction_Relation_Waste, CtrlWk, 4)
        Catch ex As Exception
        End Try

    End Sub




End Class
