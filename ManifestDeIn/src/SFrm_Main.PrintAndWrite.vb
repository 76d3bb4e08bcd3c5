' Runs the main slip form's print, save, exit, clear, fixed-value and edit-state logic.
' IntCls64_ReadDataID is the shared state that ties the parts together: 0 means no stored slip is
' shown, which blocks printing, labels the screen as new and is sent as the record number when
' saving. WriteData checks for changes and required fields, copies the controls into the record
' buffer for the current slip kind and writes it through ClsPub_DataFile. On success it stores the
' returned record number and change count, and can then call Btn_Print_Click_Sub, clear the screen
' or redisplay the saved slip. The fixed-value, clear and label routines all work on the control
' arrays of the current slip-kind object.
Option Explicit On


Partial Public Class SFrm_Main
    Inherits Form

#Region "クラス内変数宣言"
#End Region

#Region "印刷処理"
    '************************************************************************************************
    '* 名称  印刷処理
    '* 機能　印刷処理を行う
    '* 備考  なし
    '************************************************************************************************
    Private Sub Btn_Print_Click_Sub()
        Try
            ' Printing reads the slip back by its record number, so a slip that was never saved or
            ' loaded (ID 0) has nothing to print.
            If IntCls64_ReadDataID = 0 Then
                'データを読み込んでいないので脱出
                NSDMsgBox("印刷する伝票を呼び出してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)
                Exit Sub
            End If

            Dim Cls_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Cls_NowDenpyouKind
            Dim StrPrint As String = "伝票を印刷します。" & vbCrLf & "よろしいですか？"

            ' The slip kind's name goes into the prompt only when the kind combo does not hold
            ' exactly one item, so a single-kind setup shows just the plain question.
            If Me.Cmb_DenpyouKind.Items.Count <> 1 Then
                StrPrint = "伝票種類：" & Cls_DKind.Str_Name & vbCrLf & vbCrLf & StrPrint
            End If

            ' Any answer other than No continues, including a dialog closed by some other result.
            If NSDMsgBox(StrPrint, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' The chosen pattern index also picks the printer setting entry below. With no pattern
            ' selected (-1) that lookup throws, and the outer Catch ends printing with an error message.
            Cls_DKind.Cls_RunInfo.Int_PatternNo = Cmb_PrintPattern.SelectedIndex
            'プリンタが定義されているか
            If Not ClsPub_DenpyouPrint.IsSettingOkPrinter(Cls_DKind, Cmb_PrintPattern.SelectedIndex) Then
                ' Printing continues whichever answer is given here; the setup dialog only offers
                ' a chance to fix the printer before the job is sent.
                If NSDMsgBox("印刷するプリンターが設定されていません。" & vbCrLf & "プリンターを設定しますか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.Yes Then
                    TSMI_SerPrinter_Click_Sub(Cls_DKind)
                End If
            End If

            Dim Int_StartPage As Integer = 0
            Dim Int_EndPage As Integer = 0

            ' The count flag and value are reset on every call, so a count chosen for an earlier
            ' print is never reused.
            BlnCls_DenpyouPrint_SelectCount = False
            IntCls_DenpyouPrint_SelectCount = 0
            ' When the chosen pattern's setting asks for a print count, the user picks it here;
            ' cancelling leaves the count at 0, and the check below stops printing.
            If Cls_DKind.Cls_Printer_SettingInfoList(Cmb_PrintPattern.SelectedIndex).Bln_DenIn_NumberOfPrints Then
                '印刷枚数選択
                BlnCls_DenpyouPrint_SelectCount = True
                Using F_Obj As New Dialog_SelectPrintCount
                    With F_Obj
                        If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            IntCls_DenpyouPrint_SelectCount = .PrintCount
                        End If
                    End With
                End Using

                If IntCls_DenpyouPrint_SelectCount = 0 Then
                    Exit Sub
                End If
            ElseIf Int_StartPage <> Int_EndPage Then
                'ページを選択して印刷(印刷ドキュメントの印刷に委ねる)
                Using F_Obj As New Dialog_SelectPrintPage
                    With F_Obj
                        '印刷ページ数がある場合は初期化
                        .StartNo = Int_StartPage
                        .EndNo = Int_EndPage

                        If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            Int_StartPage = .StartNo
                            Int_EndPage = .EndNo
                        Else
                            Exit Sub
                        End If
                    End With
                End Using
            End If


            ' The image-print flag is copied from the chosen pattern's printer setting into the
            ' kind's run info before printing starts.
            Cls_DKind.Cls_RunInfo.Bln_PrintImage = Cls_DKind.Cls_Printer_SettingInfoList(Cmb_PrintPattern.SelectedIndex).Bln_DenIn_ImagePrints

            'ページを設定
            IntCls_PrintPageNo = Int_StartPage - 1
            ' With both page values left at 0, the start page counter is set to -1 and the end
            ' page to 0.
            IntCls_PrintEndPageNo = Int_EndPage

            ' The print object counts slip kinds from 1, so combo index 0 becomes kind 1 and index
            ' 2 becomes kind 3.
            ClsPub_DenpyouPrint.DenpyouKind = Me.Cmb_DenpyouKind.SelectedIndex + 1
            Dim Cls_SearchKey As New NSDDataFile.NSD_DATA_SearchKeyInfo
            Cls_SearchKey.Int64_RecodeNo = IntCls64_ReadDataID

            '印刷する伝票を設定
            If Not (ClsPub_DenpyouPrint.KeysList Is Nothing) Then
                ClsPub_DenpyouPrint.KeysList.Clear()
                ClsPub_DenpyouPrint.KeysList = Nothing
            End If
            ' The key list is rebuilt as a fresh list holding only the current record's key, so
            ' exactly one slip is printed.
            ClsPub_DenpyouPrint.KeysList = New ArrayList
            ClsPub_DenpyouPrint.KeysList.Add(Cls_SearchKey)

            ClsPub_DenpyouPrint.DispDenpyou_Print(Cls_DKind, Me.Cmb_PrintPattern.SelectedIndex)

        Catch ex As Exception
            NSDMsgBox("印刷に失敗しました。" & vbCrLf & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try
    End Sub
#End Region

#Region "データの書込み"
    '************************************************************************************************
    '* 名称  書込ボタンクリック
    '* 機能　表示している伝票の書込みを行う
    '* 備考  なし
    '************************************************************************************************
    Private Sub Btn_Write_Click(sender As Object, e As EventArgs) Handles Btn_Write.Click
        ' Errors from WriteData end here with no message shown; WriteData shows its own messages
        ' for the failures it catches.
        Try
            WriteData()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub WriteData()
        Try
            ' With no slip kind selected (0 or below), saving does nothing.
            If IntCls_DenpyouKind <= 0 Then
                Exit Sub
            End If

            Dim Cls_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Cls_NowDenpyouKind
            Try
                '入力データ存在チェック/変更チェック
                Dim Bln_ChangeData As Boolean = False
                'テキストボックス
                Dim K As Integer = 0
                ' The scan stops at the first changed text box, so Bln_ChangeData is True as soon
                ' as any one control differs.
                For K = 0 To Cls_DKind.Cls_TextBox.Length - 1
                    Bln_ChangeData = Is_ChangeInputData(Cls_DKind.Cls_TextBox(K))
                    If Bln_ChangeData Then
                        Exit For
                    End If
                Next
                'チェックボックス
                Dim L As Integer = 0
                ' Check boxes are only looked at when no text box changed and the kind has a check
                ' box array.
                If Bln_ChangeData = False AndAlso Cls_DKind.Cls_CheckBox IsNot Nothing Then
                    For L = 0 To Cls_DKind.Cls_CheckBox.Length - 1
                        Bln_ChangeData = Is_ChangeInputData(Cls_DKind.Cls_CheckBox(L))
                        If Bln_ChangeData Then
                            Exit For
                        End If
                    Next
                End If

                ' Exit Try skips all checks and the write and leaves through the empty Finally,
                ' and the write button is disabled until something changes.
                If Bln_ChangeData = False Then
                    NSDMsgBox("入力データが無いか、データの変更が行われていません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)
                    SetEnabled_WriteButton(False)
                    Exit Try
                End If

                ' データ書込
                '  ファイル書込の詳細
                Dim I As Integer = 0

                'メインファイルの書込みテーブル種類をセット
                Select Case DirectCast(Cmb_DenpyouKind.SelectedItem, NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo).Int_Kind
                    Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_Wastes
                        '建設系廃棄物
                        I = 1
                    Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop
                        '産業廃棄物（Ａ票)
                        I = 2
                    Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Transshipment
                        '産業廃棄物（Ａ票)
                        I = 3
                    Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_Construction_Relation_Waste
                        '産業廃棄物（Ａ票)
                        I = 4
                    Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_ClericalWastes
                        '事務系廃棄物
                        I = 5
                End Select

                Dim J As Integer = 0
                ' The same index J selects both the table field and the text box, so Cls_TextBox
                ' must follow the table's field order.
                Dim Int_FieldCount As Integer = ClsPub_SystemTableWrite.GetTableFieldMaxCount(IntCls_MainTableNo, I, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All)
                Dim TmpSetClass As NSDSystemTableWrite.NSDTableItemInputInfo_Entry
                ' The loop runs through Int_FieldCount inclusive, so a count of 10 checks items 0
                ' to 10.
                For J = 0 To Int_FieldCount
                    TmpSetClass = ClsPub_SystemTableWrite(IntCls_MainTableNo, I).Items(J)
                    ' Only fields marked as required (ON or FixON) are checked. A combo field
                    ' fails when nothing is selected (-1), and any other field fails on empty
                    ' text. Each failure shows the field name, moves focus to it and ends the
                    ' save.
                    Select Case TmpSetClass.Int_NecessaryInput
                        Case NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_ON, NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixON
                            '必須入力項目
                            If (TmpSetClass.Int_Specially_InputStyle And NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue) <> 0 Then
                                'コンボボックス入力
                                If Cls_DKind.Cls_TextBox(J).SetComboBox.SelectedIndex = -1 Then
                                    NSDMsgBox("「" & TmpSetClass.Str_Name & "」を選択してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)
                                    Cls_DKind.Cls_TextBox(J).SetComboBox.Focus()
                                    '中止
                                    Exit Sub
                                End If
                            Else
                                'テキストボックス入力
                                If String.IsNullOrEmpty(Cls_DKind.Cls_TextBox(J).SetTextBox.Text) Then
                                    NSDMsgBox("「" & TmpSetClass.Str_Name & "」を入力してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)
                                    Cls_DKind.Cls_TextBox(J).SetTextBox.Focus()
                                    '中止
                                    Exit Sub
                                End If
                            End If
                    End Select
                Next

                ' The confirmation is shown only when the system setting asks for one.
                If ClsPub_PgInfo.Cls_SystemInfo.Bln_BeforeWriteMsg Then
                    If NSDMsgBox("登録します。" & vbCrLf & "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If

                '書込データをデータ構造のデータへ
                Dim ClsWrite As Object = Nothing

                ' The form's control values are copied into the shared record buffer for this
                ' kind, and ClsWrite points at that buffer so the code below can treat every kind
                ' the same way through reflection.
                Select Case DirectCast(Cmb_DenpyouKind.SelectedItem, NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo).Int_Kind
                    Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_Wastes
                        '建設系廃棄物
                        SetControlToBuff_ManifestWastes(ClsPub_ManifestWastes_FileData)
                        ClsWrite = ClsPub_ManifestWastes_FileData
                    Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop
                        '産業廃棄物（Ａ票)
                        SetControlToBuff_NSDManifest_IndustrialWaste_A_Nonstop(ClsPub_ManifestIndustrialWaste_A_Nonstop_FileData)
                        ClsWrite = ClsPub_ManifestIndustrialWaste_A_Nonstop_FileData
                    Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Transshipment
                        '産業廃棄物（Ａ票)
                        SetControlToBuff_NSDManifest_IndustrialWaste_A_Transshipment(ClsPub_ManifestIndustrialWaste_A_Transshipment_FileData)
                        ClsWrite = ClsPub_ManifestIndustrialWaste_A_Transshipment_FileData
                    Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_Construction_Relation_Waste
                        '産業廃棄物（Ａ票)
                        SetControlToBuff_NSDManifest_IndustrialWaste_Construction_Relation_Waste(ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_FileData)
                        ClsWrite = ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_FileData
                    Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_ClericalWastes
                        '事務系廃棄物
                        SetControlToBuff_ManifestClericalWastes(ClsPub_ManifestClericalWastes_FileData)
                        ClsWrite = ClsPub_ManifestClericalWastes_FileData
                End Select

                ' DataAllSelect is taken before the write because a successful write replaces
                ' IntCls64_ReadDataID; True means this save creates a new slip.
                Dim DataAllSelect As Boolean = True
                If Not IntCls64_ReadDataID = 0 Then '新規ではない場合
                    DataAllSelect = False
                End If

                If ClsPub_PgInfo.Cls_SystemInfo.Bln_ChangeWriteNewPrintData Then
                    ' Every record class written here must have a public field named
                    ' Bln_DenpyouPrint. Otherwise GetField returns Nothing, SetValue throws, and
                    ' the Catch below ends the write with an error message. When this setting is on,
                    ' every save stores the slip as not printed.
                    ClsWrite.GetType.GetField("Bln_DenpyouPrint").SetValue(ClsWrite, False)
                Else
                    ' When an existing slip is edited and the setting above is off, the stored
                    ' record's print flag is read and copied to the new data, so re-saving keeps
                    ' its printed or not-printed state. If the stored record has no readable flag,
                    ' False is used.
                    If Not IntCls64_ReadDataID = 0 Then
                        Dim Recode As Object = Nothing
                        Dim Recode_Size As Integer = 0
                        Dim Recode_Count As Integer = 0
                        If ClsPub_DataFile.Read_AnyStyleDataFile(Recode, Recode_Size, Cls_FileInfo.FileNo, IntCls64_ReadDataID, StrPub_Field_Name_DenpyouKind, Recode_Count, Nothing) Then
                            Dim Bln_DenpyouPrint As Boolean = False
                            Try
                                Bln_DenpyouPrint = Recode.GetType.GetField("Bln_DenpyouPrint").GetValue(Recode)
                            Catch ex As Exception

                            End Try
                            ClsWrite.GetType.GetField("Bln_DenpyouPrint").SetValue(ClsWrite, Bln_DenpyouPrint)
                        End If
                    End If
                End If

                ' The data file's error number is set to ERR_SUCCESS before the write; after a
                ' failed write, the Select on ErrNo below chooses the message.
                ClsPub_DataFile.NOTSET_ERR_SUCCESS = True
                ClsPub_DataFile.ErrNo = NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS
                Dim WrtDenpyouData As New NSDDataFile.NSD_DENPYOU_DATA_STYLE_INFO
                ' ファイル書込
                With WrtDenpyouData
                    ' Each header array holds one element for this single slip: the record buffer,
                    ' its record number (0 for a new slip), the head file number and the change
                    ' count.
                    ReDim .Cls_HeaerData(0)
                    .Cls_HeaerData(0) = ClsWrite
                    ReDim .Int64_HeaderRecodeNo(0)
                    .Int64_HeaderRecodeNo(0) = IntCls64_ReadDataID
                    ReDim .Int_HeaderFileNo(0)
                    .Int_HeaderFileNo(0) = NSDDataFile.NSD_FILE_NO.File_DenpyouHead01
                    .Int_DataStyle = NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_ANY_STYLE_DATA
                    .Str_DenpyouNoField = StrPub_Field_Name_JisyaDenpyouNo
                    .Int_DenpyouNoStyle = Cls_DenpyouNoInfo.Int_DenpyoNoStyle
                    ' An Int_YmdFieldNo of -1 means the slip number style uses no year/month
                    ' field; any other value picks the field name from Str_YmdFieldName.
                    If Cls_DenpyouNoInfo.Int_YmdFieldNo = -1 Then
                        .Str_DenpyouNoStyleYMField = Nothing
                    Else
                        .Str_DenpyouNoStyleYMField = Cls_DenpyouNoInfo.Str_YmdFieldName(Cls_DenpyouNoInfo.Int_YmdFieldNo)
                    End If
                    ' The change count held since the slip was read is passed with the write;
                    ' ERR_CHANGE_DATA below is the case where another client has changed the data.
                    ReDim .Int32_HeaderChangeCount(0)
                    .Int32_HeaderChangeCount(0) = Int32Cls_ChangeCount
                End With

                If ClsPub_DataFile.Write_DenpyouFile(WrtDenpyouData, I) Then
                    Dim Str_DenpyouNo As String = Nothing

                    With WrtDenpyouData
                        ' The company slip number is read by reflection from the written record,
                        ' using the field name set in Str_DenpyouNoField.
                        Str_DenpyouNo = .Cls_HeaerData(0).GetType.GetField(.Str_DenpyouNoField).GetValue(.Cls_HeaerData(0))
                    End With

                    ' The record number and change count are taken back from the structure, so the
                    ' next save of this slip is sent as an update with the current count.
                    IntCls64_ReadDataID = WrtDenpyouData.Int64_HeaderRecodeNo(0)
                    Int32Cls_ChangeCount = WrtDenpyouData.Int32_HeaderChangeCount(0)

                    SetEnabled_PrintButton()
                    NSDMsgBox("登録しました。" & vbCrLf & vbCrLf & "自社伝票№：" & Str_DenpyouNo, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)

                    ' The print runs after IntCls64_ReadDataID has been updated, so the check for
                    ' a saved slip at the start of Btn_Print_Click_Sub passes.
                    If ClsPub_PgInfo.Cls_SystemInfo.Bln_WriteAfterPrintData Then
                        '登録後印刷を行う
                        Btn_Print_Click_Sub()
                    End If

                    ' The screen is cleared only when no search key list is loaded; with search
                    ' keys present, this branch leaves the screen as it is.
                    If ClsPub_PgInfo.Cls_SystemInfo.Bln_WriteAfterNewData Then
                        '画面クリアもする
                        Dim BlnClear As Boolean = False
                        If Cls_SearchKeyList Is Nothing OrElse Cls_SearchKeyList.Length = 0 Then
                            '検索キー存在しない場合クリア
                            BlnClear = True
                        End If

                        If BlnClear Then
                            Btn_New_Click_Sub(False, True)
                        End If
                    Else
                        ' Without the clear-after-save setting, the label switches to edit mode. A
                        ' newly created slip is then shown by its new record number, and the
                        ' record count label is refreshed.
                        SetLbl_EditKind()

                        If DataAllSelect Then
                            Disp_SearchData(NSDClass.NSD_PG_SearchDataNoStyle.Data_SelectNo, 0, IntCls64_ReadDataID)
                            SetLbl_MaxDataCount(ClsPub_DataFile.GetDataCount(Cls_FileInfo, NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN))
                        End If
                    End If
                    ' The timer is started after every successful save, whichever of the branches
                    ' above ran.
                    Me.Time_MoveFirstCtrol.Enabled = True
                Else
                    ' ERR_CHANGE_DATA asks the user to load the slip again, ERR_DUPLICATION_DATA
                    ' names the duplicated item from ErrItemInfo, and any other code gives a
                    ' general failure message.
                    Select Case ClsPub_DataFile.ErrNo
                        Case NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_CHANGE_DATA
                            NSDMsgBox("既に他のクライアントでデータが変更されています。" & vbCrLf & _
                                      "データの変更を行う前に、再度データを呼び出してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                        Case NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_DUPLICATION_DATA
                            NSDMsgBox("同一の" & ClsPub_DataFile.ErrItemInfo & "が存在します。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                        Case Else
                            NSDMsgBox("登録に失敗しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                    End Select
                End If
            Catch ex As Exception
                NSDMsgBox("登録に失敗しました。" & vbCrLf & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            Finally
            End Try

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "終了処理"
    ''' <summary>
    ''' The status bar describes the exit button while it has focus, and the second status label is
    ''' cleared.
    ''' </summary>
    Private Sub Btn_End_GotFocus(sender As Object, e As EventArgs) Handles Btn_End.GotFocus
        Try
            With Me
                .ToolStripStatusLabel1.Text = "アプリケーションを終了します。"
                .ToolStripStatusLabel2.Text = Nothing
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closing the form raises the normal form closing events; an error here is caught and not
    ''' shown.
    ''' </summary>
    Private Sub Btn_End_Click(sender As Object, e As EventArgs) Handles Btn_End.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "クリア処理"
    ''' <summary>
    ''' Resets every input control of the given slip kind. A Nothing kind or control array is
    ''' skipped.
    ''' </summary>
    Private Sub ClearAllDenpyouCtrl(Cls_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        Try
            If Cls_DKind Is Nothing = False Then
                With Cls_DKind
                    If .Cls_TextBox Is Nothing = False Then
                        Dim I As Integer = 0
                        For I = 0 To .Cls_TextBox.Length - 1
                            With .Cls_TextBox(I)
                                ' Combos go back to their first item (index 0) rather than to no
                                ' selection, and text boxes lose both their text and their Tag.
                                If .SetComboBox Is Nothing = False Then
                                    .SetComboBox.SelectedIndex = 0
                                End If
                                .SetTextBox.Text = Nothing
                                .SetTextBox.Tag = Nothing
                            End With
                        Next
                    End If

                    ' Every check box of the kind is unchecked.
                    If .Cls_CheckBox Is Nothing = False Then
                        Dim I As Integer = 0
                        For I = 0 To .Cls_CheckBox.Length - 1
                            With .Cls_CheckBox(I)
                                .SetCheckBox.Checked = False
                            End With
                        Next
                    End If
                End With
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "固定値のセット"
    '************************************************************************************************
    '* 名称　固定値のセット
    '* 機能　固定値があればセット
    '* 引数  ByVal ClsVal_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo：伝票情報コントロール
    '* 戻値　なし
    '* 備考  なし
    '************************************************************************************************
    Private Sub SetFixData(ByVal ClsVal_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        ' Fills each control with its item's fixed value from the slip definition. Only entries
        ' whose control style matches the control type are touched.
        Try
            With ClsVal_DKind
                If .Cls_TextBox Is Nothing = False Then
                    Dim I As Integer = 0
                    Dim Bln_SetFixValue As Boolean = False
                    Dim Str_SetFixValue As String = Nothing
                    Dim Cls_SetDay As NSDDate
                    For I = 0 To .Cls_TextBox.Length - 1
                        Bln_SetFixValue = False
                        Str_SetFixValue = Nothing
                        If .Cls_TextBox(I).SetObject Is Nothing = False Then
                            Dim ClsPg As NSD_PG_Text_DenpyoInfo = .Cls_TextBox(I).SetObject
                            If ClsPg.Int_CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_TextBox AndAlso ClsPg.Cls_Item Is Nothing = False Then
                                ' The text is set even when the fixed value is empty, so a text
                                ' box with an item definition is also cleared of earlier input.
                                ClsVal_DKind.Cls_TextBox(I).SetTextBox.Text = ClsPg.Cls_Item.Str_FixValue
                                If String.IsNullOrEmpty(ClsPg.Cls_Item.Str_FixValue) = False Then
                                    Str_SetFixValue = ClsPg.Cls_Item.Str_FixValue.Clone()
                                End If
                                Bln_SetFixValue = True
                            End If
                        End If

                        ' For the registration-day text box, when the PC date setting is on,
                        ' today's date in yyyy/MM/dd format is written only if the item's fixed
                        ' value is empty, so a fixed value takes precedence over the date.
                        If .IntCls_SetDay_TextBoxIndex = I AndAlso ClsPub_PgInfo.Cls_SystemInfo.Bln_DayPcDateTime Then
                            '登録日
                            If Bln_SetFixValue AndAlso String.IsNullOrEmpty(Str_SetFixValue) Then
                                Cls_SetDay = Nothing
                                Try
                                    Cls_SetDay = New NSDDate
                                    ClsVal_DKind.Cls_TextBox(I).SetTextBox.Text = Cls_SetDay.GetDay_DateFormat("yyyy/MM/dd", Now)
                                Catch ex As Exception

                                Finally
                                    Cls_SetDay = Nothing
                                End Try
                            End If
                        End If
                    Next
                End If

                If .Cls_CheckBox Is Nothing = False Then
                    Dim I As Integer = 0
                    Dim BlnPub_NSD_CalcInfo As New NSDClass.NSD_CalcInfo
                    For I = 0 To .Cls_CheckBox.Length - 1
                        If .Cls_CheckBox(I).SetObject Is Nothing = False Then
                            Dim ClsPg As NSD_PG_Text_DenpyoInfo = .Cls_CheckBox(I).SetObject
                            If ClsPg.Int_CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_CheckBox AndAlso ClsPg.Cls_Item Is Nothing = False Then
                                ' Check boxes take their state from the fixed value converted to
                                ' Boolean by NSD_CalcInfo.CBoolean.
                                ClsVal_DKind.Cls_CheckBox(I).SetCheckBox.Checked = BlnPub_NSD_CalcInfo.CBoolean(ClsPg.Cls_Item.Str_FixValue)
                            End If
                        End If
                    Next
                    BlnPub_NSD_CalcInfo = Nothing
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "入力状態表示"
    '************************************************************************************************
    '* 名称  入力状態表示
    '* 機能　入力状態表示（新規入力/編集）をセット
    '* 備考  なし
    '************************************************************************************************
    Private Sub SetLbl_EditKind()
        Try
            Dim C As NSDTextBox = Nothing
            ' The text box at IntCls_TextIndex_NoInput is editable only for a new slip and
            ' read-only while an existing slip is edited.
            If Cls_NowDenpyouKind Is Nothing = False AndAlso Cls_NowDenpyouKind.Cls_TextBox(IntCls_TextIndex_NoInput) Is Nothing = False Then
                C = Cls_NowDenpyouKind.Cls_TextBox(IntCls_TextIndex_NoInput)
            End If

            ' With ID 0 the label shows new-entry mode in red; any loaded slip shows edit mode in
            ' blue.
            If IntCls64_ReadDataID = 0 Then
                'データを読み込んでいない
                Me.Lbl_EditKind.ForeColor = Color.Red
                Me.Lbl_EditKind.Text = "新規"
                If C Is Nothing = False Then
                    C.SetTextBox.ReadOnly = False
                End If
            Else
                Me.Lbl_EditKind.ForeColor = Color.Blue
                Me.Lbl_EditKind.Text = "編集"
                If C Is Nothing = False Then
                    C.SetTextBox.ReadOnly = True
                End If
            End If

            ' The colour is redrawn as focused only when that text box is the active control; with
            ' no active control it is drawn as unfocused.
            If C Is Nothing = False Then
                If Me.ActiveControl Is Nothing Then
                    C.ChangeColor(False)
                Else
                    C.ChangeColor(Me.ActiveControl.Equals(C.SetTextBox))
                End If
            End If

            'ボタンの状態変更
            SetEnabled_PrintButton()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "伝票種類選択"
    ''' <summary>
    ''' While the kind combo has focus, the slip number group border and the kind label use the
    ''' system title colour, and Refresh repaints the border at once.
    ''' </summary>
    Private Sub Cmb_DenpyouKind_GotFocus(sender As Object, e As EventArgs) Handles Cmb_DenpyouKind.GotFocus
        Try
            With Me
                .ToolStripStatusLabel1.Text = "伝票種類を選択します。"
                .ToolStripStatusLabel2.Text = Nothing
                .GB_DenpyoNo.BorderColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
                .GB_DenpyoNo.Refresh()
                .Lbl_DenpyouKind.ForeColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' On leaving the combo, the border goes back to white and the label to black.
    ''' </summary>
    Private Sub Cmb_DenpyouKind_LostFocus(sender As Object, e As EventArgs) Handles Cmb_DenpyouKind.LostFocus
        Try
            With Me
                .GB_DenpyoNo.BorderColor = Color.White
                .GB_DenpyoNo.Refresh()
                .Lbl_DenpyouKind.ForeColor = Color.Black
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The real work is done in Cmb_DenpyouKind_SelectedIndexChanged_Sub; any error it raises is
    ''' caught here and not shown.
    ''' </summary>
    Private Sub Cmb_DenpyouKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_DenpyouKind.SelectedIndexChanged
        Try
            Cmb_DenpyouKind_SelectedIndexChanged_Sub()
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
