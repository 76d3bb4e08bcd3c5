' Menu handlers for the main form: deleting the loaded slip, closing, font and screen sizes, slip
' colors, the setting-file list, the read-data structure, print layout and the printer used. Most
' handlers give a modal dialog cloned copies of the current slip kind's settings and, only when it
' returns OK, clone the results back into the form's state and write them out. Deletion first
' rereads the record to compare its change count with the one held since loading, then deletes it
' and either resets to a new slip or drops the entry from the search-key list. Size choices reread
' the program ini before changing one value and writing it back. Errors inside these handlers are
' caught and go no further.
Option Explicit On


Imports NSD_PrintClass

Partial Public Class SFrm_Main
    Inherits Form

#Region "Controlプロパティ定義"

#End Region

#Region "クラス変数"

#End Region

#Region "読み込んでいるデータの削除"
    ''' <summary>
    ''' Acts only while a record is loaded, that is, when the stored ID is nonzero. The slip number
    ''' group and labels are tinted red while the confirmation is open so the user can see which
    ''' slip is meant; the actual deletion is in DeleteData.
    ''' </summary>
    Private Sub TSMI_Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSMI_Delete.Click

        Try
            If IntCls64_ReadDataID <> 0 Then

                With Cls_NowDenpyouKind
                    Dim StrMsgBoxMsg As String

                    StrMsgBoxMsg = Nothing
                    StrMsgBoxMsg = "伝票を削除します。"
                    StrMsgBoxMsg &= vbNewLine

                    ' The slip number in the message comes from the current slip kind's text box
                    ' at IntCls_TextIndex_NoInput.
                    StrMsgBoxMsg &= "削除する自社伝票№：" & .Cls_TextBox(IntCls_TextIndex_NoInput).SetTextBox.Text
                    StrMsgBoxMsg &= vbNewLine

                    StrMsgBoxMsg &= "よろしいですか？"

                    '自社伝票№の色を赤にする。
                    Dim GB_DenpyoNo_BackColor As Color
                    Dim Lbl_JisyaDenpyouNo_BackColor As Color
                    Dim Lbl_DenpyouKind_BackColor As Color

                    ' The original colors are saved so that the Finally block can restore them.
                    GB_DenpyoNo_BackColor = GB_DenpyoNo.GBBackColor
                    Lbl_JisyaDenpyouNo_BackColor = Lbl_JisyaDenpyouNo.BackColor
                    Lbl_DenpyouKind_BackColor = Lbl_DenpyouKind.BackColor

                    Try
                        GB_DenpyoNo.GBBackColor = Color.Red
                        Lbl_JisyaDenpyouNo.BackColor = Color.Red
                        Lbl_DenpyouKind.BackColor = Color.Red
                        GB_DenpyoNo.Refresh()

                        ' DoEvents lets the red tint paint before the modal message box blocks the
                        ' UI thread.
                        System.Windows.Forms.Application.DoEvents()
                        ' The second button (No) is the default, so pressing Enter cancels the
                        ' deletion.
                        If NSDMsgBox(StrMsgBoxMsg, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, Nothing) = DialogResult.No Then

                            '削除処理を中止する。
                            Return

                        End If

                        DeleteData()

                    Catch ex As Exception

                    Finally
                        ' Finally also runs after the Return above and after any exception, so the
                        ' colors come back on cancel, on success and on error.
                        Lbl_JisyaDenpyouNo.BackColor = Lbl_JisyaDenpyouNo_BackColor
                        Lbl_DenpyouKind.BackColor = Lbl_DenpyouKind_BackColor
                        GB_DenpyoNo.GBBackColor = GB_DenpyoNo_BackColor
                        GB_DenpyoNo.Refresh()

                    End Try

                End With

            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Rereads the loaded record by its ID, with the stored field name and file number, to get its
    ''' current change count before deleting. Afterwards the form either starts a blank slip or
    ''' shows the next entry of the search result.
    ''' </summary>
    Private Sub DeleteData()
        Try
            Dim ChangeCount As Integer
            Dim ReadDataID As Int64
            Dim ArrData As Object
            Dim RecordLen As Integer

            '読み込まれている伝票のデータをロック、読み込む
            ArrData = Nothing
            RecordLen = 0
            ChangeCount = 0
            ReadDataID = IntCls64_ReadDataID
            If ClsPub_DataFile.Read_AnyStyleDataFile(ArrData, ChangeCount, Cls_FileInfo.FileNo, ReadDataID, StrPub_Field_Name_DenpyouKind, RecordLen, Nothing) = True Then

                ' The count saved when the slip was loaded must still match. For example, if the
                ' slip was loaded at count 3 and another client has since saved it as 4, then 3 <>
                ' 4, the user is told to reload, and nothing is deleted.
                If Int32Cls_ChangeCount <> ChangeCount Then
                    NSDMsgBox("既に他のクライアントでデータが変更されています。" & vbNewLine &
                      "データの変更を行う前に、再度データを呼び出してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                    Exit Sub
                End If

                If ClsPub_DataFile.Delete_DataFile(Cls_FileInfo.FileNo, ReadDataID, NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN) = True Then
                    NSDMsgBox("伝票を削除しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)

                    ' With no search result, or only one entry, nothing is left to page to. The ID
                    ' is reset to 0, the key list is flagged to be cleared, the New-button logic
                    ' runs, and the maximum count comes from the total record count of the file.
                    If Cls_SearchKeyList Is Nothing OrElse Cls_SearchKeyList.Length <= 1 Then
                        Try
                            IntCls64_ReadDataID = 0
                            BlnCls_SearchKeyListClear = True

                            '新規ボタン押下処理実行
                            Btn_New_Click_Sub(False, True)

                        Catch ex As Exception

                        Finally

                        End Try

                        '最大伝票数設定
                        SetLbl_MaxDataCount(ClsPub_DataFile.GetDataCount(Cls_FileInfo, NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN))
                    Else
                        '検索キー情報
                        Dim SearchKeyList_Wk() As NSDDataFile.NSD_DATA_SearchKeyInfo
                        ' The new array is one element shorter. A list of 5 keys gives ReDim(3),
                        ' which is indices 0 to 3, four slots.
                        ReDim SearchKeyList_Wk(Cls_SearchKeyList.Length - 2)

                        '表示しているデータの検索キー情報のindexを取得
                        Dim DeleteIndex As Integer
                        ' The up-down value is the 1-based position of the shown entry. Showing
                        ' entry 3 gives DeleteIndex 2.
                        DeleteIndex = Convert.ToInt32(NUD_DispData.Value - 1)

                        '検索キー数
                        Dim loopCnt As Integer
                        Dim i As Integer
                        '検索キーを新しい配列に移行
                        loopCnt = 0
                        ' Copies every key except the deleted one and keeps their order. Keys
                        ' A,B,C,D,E with DeleteIndex 2 become A,B,D,E.
                        For i = 0 To Cls_SearchKeyList.Length - 1
                            If DeleteIndex <> i Then
                                SearchKeyList_Wk(loopCnt) = Cls_SearchKeyList(i)
                                loopCnt += 1
                            End If
                        Next
                        Cls_SearchKeyList = SearchKeyList_Wk
                        With NUD_DispData
                            '最大伝票数設定
                            SetLbl_MaxDataCount(Cls_SearchKeyList.Length)
                            ' Assigning a NumericUpDown the value it already has raises no
                            ' ValueChanged. In that case the handler is called directly so the
                            ' entry now at that position is loaded. Otherwise setting Value
                            ' triggers the reload.
                            If .Value = DeleteIndex + 1 Then
                                NUD_DispData_ValueChanged(NUD_DispData, Nothing)
                            Else
                                .Value = DeleteIndex + 1
                            End If
                        End With
                    End If
                Else
                    'データの削除に失敗
                    NSDMsgBox("伝票の削除に失敗しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                End If
            Else
                '削除する伝票が読み込めない。
                NSDMsgBox("削除する伝票を読み込めません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "終了"
    Private Sub TSMI_End_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSMI_End.Click

        Try
            PgEnd()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Closing the form goes through its normal close sequence.
    ''' </summary>
    Private Sub PgEnd()

        Try
            Me.Close()

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "フォント/目盛り表示"
    Private Sub TSMI_Visible_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSMI_Visible.Click

        Try

            'フォントサイズメニュー調整
            SetChecked_TSMI_Visible_Info()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Checks the menu item that matches each stored size setting. The item index equals the enum's
    ''' integer value: display size 1 checks only the Middle item, and input text size 0 checks only
    ''' the first input-size item.
    ''' </summary>
    Private Sub SetChecked_TSMI_Visible_Info()
        Dim TSMI_Size_Info() As Boolean
        Dim NowDispSize As NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE

        Dim InputTextSize As NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE
        Try


            NowDispSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize
            '選択されている項目を調整
            ReDim TSMI_Size_Info(3)
            For i As Integer = 0 To TSMI_Size_Info.Length - 1
                TSMI_Size_Info(i) = IIf(CInt(NowDispSize) = i, True, False)
            Next i

            TSMI_Size_Normal.Checked = TSMI_Size_Info(0)
            TSMI_Size_Middle.Checked = TSMI_Size_Info(1)
            TSMI_Size_Large.Checked = TSMI_Size_Info(2)

            InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
            ReDim TSMI_Size_Info(5)
            For i As Integer = 0 To TSMI_Size_Info.Length - 1
                TSMI_Size_Info(i) = IIf(CInt(InputTextSize) = i, True, False)
            Next i
            '入力文字サイズ
            TSMI_InputTxtSize_01.Text = "標準"
            TSMI_InputTxtSize_02.Text = GetTextFontSize(NowDispSize, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_01).ToString & "Point"
            TSMI_InputTxtSize_03.Text = GetTextFontSize(NowDispSize, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_02).ToString & "Point"
            TSMI_InputTxtSize_04.Text = GetTextFontSize(NowDispSize, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03).ToString & "Point"
            TSMI_InputTxtSize_05.Text = GetTextFontSize(NowDispSize, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_04).ToString & "Point"
            TSMI_InputTxtSize_06.Text = GetTextFontSize(NowDispSize, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_05).ToString & "Point"
            TSMI_InputTxtSize_01.Checked = TSMI_Size_Info(0)
            TSMI_InputTxtSize_02.Checked = TSMI_Size_Info(1)
            TSMI_InputTxtSize_03.Checked = TSMI_Size_Info(2)
            TSMI_InputTxtSize_04.Checked = TSMI_Size_Info(3)
            TSMI_InputTxtSize_05.Checked = TSMI_Size_Info(4)
            TSMI_InputTxtSize_06.Checked = TSMI_Size_Info(5)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' One handler serves all six input-size items; each item's Tag must hold its
    ''' NSD_TEXT_INPUT_TEXT_SIZE value. The ini is reread first so the write starts from the values
    ''' currently in the files, and then the new size is applied at once through ChangeDispFontSize,
    ''' without a restart.
    ''' </summary>
    Private Sub TSMI_InputTxtSize_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSMI_InputTxtSize_01.Click, TSMI_InputTxtSize_02.Click, TSMI_InputTxtSize_03.Click, TSMI_InputTxtSize_04.Click, TSMI_InputTxtSize_05.Click, TSMI_InputTxtSize_06.Click

        Try

            'プログラム情報の読み込み
            Call ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsPub_PgInfo)

            '入力文字サイズの設定
            ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize = CType(CType(sender, ToolStripMenuItem).Tag, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE)

            'プログラム情報の書き込み
            Call WriteProgramIni(ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, True)

            '入力文字サイズの再取得
            ChangeDispFontSize()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Computes one font size and applies it to every text box of every slip kind in
    ''' Cmb_DenpyouKind and to every search text box. Each box keeps its own font family and also
    ''' receives the stored input-size setting.
    ''' </summary>
    Private Sub ChangeDispFontSize()
        '画面のフォントサイズ
        Try

            Dim Cls_DenpyouKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo

            Dim TextFontSize As Single
            TextFontSize = GetTextFontSize(CType(-1, NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE), CType(-1, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE))
            ' All slip kinds are updated, not only the current one, so switching kinds later
            ' already shows the new size.
            For i As Integer = 0 To Cmb_DenpyouKind.Items.Count - 1

                Cls_DenpyouKind = CType(Cmb_DenpyouKind.Items(i), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)

                With Cls_DenpyouKind
                    For j As Integer = 0 To .Cls_TextBox.Length - 1
                        With .Cls_TextBox(j)
                            .SetInputFont = New Font(.SetTextBox.Font.FontFamily, TextFontSize)
                            .InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
                        End With
                    Next
                End With
            Next
            For i As Integer = 0 To Cls_SearchTextBox.Length - 1
                With Cls_SearchTextBox(i)
                    .SetInputFont = New Font(.SetTextBox.Font.FontFamily, TextFontSize)
                    .InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
                End With
            Next

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "伝票色"
    ''' <summary>
    ''' The color dialog is modal and disposed by Using. Its result is not examined here.
    ''' </summary>
    Private Sub TSMI_DispColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSMI_DispColor.Click

        Try
            Using DialogInfo_Color As New Dialog_Color
                With DialogInfo_Color
                    .ShowDialog(Me)
                End With
            End Using

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "画面サイズ"

    ''' <summary>
    ''' One handler serves the three screen-size items; each Tag holds its display style value. The
    ''' new size is written to the ini before the restart question, so it is kept even if the user
    ''' declines and it takes effect at the next start.
    ''' </summary>
    Private Sub TSMI_Size_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSMI_Size_Normal.Click, TSMI_Size_Middle.Click, TSMI_Size_Large.Click

        Try
            '確認
            If NSDMsgBox("画面サイズを変更する場合は、プログラムの再起動が必要になります。" & vbNewLine &
                "画面サイズを変更します。よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.Yes Then
                'プログラム情報の読み込み
                Call ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsPub_PgInfo)

                '画面表示サイズの設定
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize = CType(CType(sender, ToolStripMenuItem).Tag, NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE)

                'プログラム情報の書き込み
                Call WriteProgramIni(ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, True)
                If NSDMsgBox("プログラムを再起動します。" & vbNewLine &
                    "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.Yes Then
                    '再起動
                    BlnCls_Restart = True
                    ' Application.Restart shuts the application down and starts a new instance;
                    ' BlnCls_Restart is set before closing.
                    Me.Close()
                    Application.Restart()
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "設定ファイル名一覧"

    ''' <summary>
    ''' Takes a snapshot of the shared setting-file list (cloned items and start number) before
    ''' opening the dialog, and gives the dialog its own clone of the list. On OK, the dialog's
    ''' list, or Nothing, is cloned into the shared variable and written to the settings path. On
    ''' cancel, the snapshot is copied back.
    ''' </summary>
    Private Sub TSMI_SettingFileList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSMI_SettingFileList.Click

        Dim BackClsPub_DenpyouSettingFileList As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo = Nothing

        Try
            Using DialogInfo_SettingFileList As New Dialog_SettingFileList
                With DialogInfo_SettingFileList

                    BackClsPub_DenpyouSettingFileList = Nothing
                    ' A snapshot is taken only when the list and its item array exist. Otherwise a
                    ' cancel restores nothing and the dialog receives no list.
                    If ClsPub_DenpyouSettingFileList IsNot Nothing AndAlso
                        ClsPub_DenpyouSettingFileList.Cls_ItemList IsNot Nothing Then

                        BackClsPub_DenpyouSettingFileList = New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo

                        ReDim BackClsPub_DenpyouSettingFileList.Cls_ItemList(ClsPub_DenpyouSettingFileList.Cls_ItemList.Length - 1)

                        For i As Integer = 0 To BackClsPub_DenpyouSettingFileList.Cls_ItemList.Length - 1

                            BackClsPub_DenpyouSettingFileList.Cls_ItemList(i) = New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo

                            BackClsPub_DenpyouSettingFileList.Cls_ItemList(i) = CType(ClsPub_DenpyouSettingFileList.Cls_ItemList(i).Clone, NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)

                        Next i

                        BackClsPub_DenpyouSettingFileList.IntCls_StartItemNo = ClsPub_DenpyouSettingFileList.IntCls_StartItemNo


                        .SettingFileList = CType(ClsPub_DenpyouSettingFileList.Clone, NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo)

                    End If

                    If .ShowDialog = DialogResult.OK Then
                        Dim Cls_DenpyouInfo As New NSD_DenpyoDataInfo

                        Try
                            ' A dialog that returns no list clears the shared list, and Nothing is
                            ' then written.
                            If .SettingFileList Is Nothing Then
                                ClsPub_DenpyouSettingFileList = Nothing
                            Else
                                ClsPub_DenpyouSettingFileList = CType(.SettingFileList.Clone, NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo)
                            End If

                            Call Cls_DenpyouInfo.WriteInfo_DenpyouSettingFileList(StrPub_DenpyouReadDataSettingPath, ClsPub_DenpyouSettingFileList)

                        Catch ex As Exception

                        Finally
                            Cls_DenpyouInfo = Nothing

                        End Try

                    ElseIf BackClsPub_DenpyouSettingFileList IsNot Nothing Then

                        ' Items are copied back position by position into the existing array,
                        ' using the snapshot's length, together with the start item number.
                        For i As Integer = 0 To BackClsPub_DenpyouSettingFileList.Cls_ItemList.Length - 1

                            ClsPub_DenpyouSettingFileList.Cls_ItemList(i) = CType(BackClsPub_DenpyouSettingFileList.Cls_ItemList(i).Clone, NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)

                        Next i

                        ClsPub_DenpyouSettingFileList.IntCls_StartItemNo = BackClsPub_DenpyouSettingFileList.IntCls_StartItemNo

                    End If

                End With

            End Using

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "読み込みデータ構成"

    ''' <summary>
    ''' Edits the current slip kind's read-data structure on clones of its current info, initial
    ''' info and item info. On OK, the edited info replaces the current one and is written to the
    ''' kind's structure folder.
    ''' </summary>
    Private Sub TSMI_ReadDataStructure_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSMI_ReadDataStructure.Click

        Try
            With Cls_NowDenpyouKind

                Using DialogInfo_SettingReadDataStyle As New Dialog_SettingReadDataStyle

                    DialogInfo_SettingReadDataStyle.ReadDataInfo = CType(.Cls_Read_FileInfo.Clone, NSD_Denpyo_ReadData_Info)
                    DialogInfo_SettingReadDataStyle.ReadDataInitInfo = CType(.Cls_Read_InitFileInfo.Clone, NSD_Denpyo_ReadData_Info)

                    DialogInfo_SettingReadDataStyle.DenpyouDataItemInfo = CType(.Cls_DenpyouData_ItemInfo.Clone, NSD_DenpyoDataInfo.ItemInfo())

                    If DialogInfo_SettingReadDataStyle.ShowDialog(Me) = DialogResult.OK Then
                        .Cls_Read_FileInfo = CType(DialogInfo_SettingReadDataStyle.ReadDataInfo.Clone, NSD_Denpyo_ReadData_Info)
                        Dim I As Integer

                        I = 0
                        ' Text boxes and check boxes keep their item through the info object
                        ' attached to them. Each one is rebound to the item at its stored
                        ' Int_ItemIndex in the new list, because the old references still point
                        ' into the replaced object. Each index must be valid in the new list.
                        If .Cls_TextBox IsNot Nothing Then

                            For I = 0 To .Cls_TextBox.Length - 1

                                With CType(.Cls_TextBox(I).SetObject, NSD_PG_Text_DenpyoInfo)

                                    .Cls_Item = Cls_NowDenpyouKind.Cls_Read_FileInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(.Int_ItemIndex)

                                End With

                            Next I

                        End If

                        If .Cls_CheckBox IsNot Nothing Then

                            For I = 0 To .Cls_CheckBox.Length - 1

                                With CType(.Cls_CheckBox(I).SetObject, NSD_PG_Text_DenpyoInfo)

                                    .Cls_Item = Cls_NowDenpyouKind.Cls_Read_FileInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(.Int_ItemIndex)

                                End With

                            Next I

                        End If

                        Dim Cls_DenpyouInfo As New NSD_DenpyoDataInfo

                        ' The slip style is set to the current kind before writing, so the saved
                        ' structure records which kind it belongs to.
                        .Cls_Read_FileInfo.IntCls_DenpyouStyle = .Int_Kind

                        Cls_DenpyouInfo.WriteInfo_DenpyouReadData(.Str_DenpyoReadStructureInfoInformationFolder, .Cls_Read_FileInfo, False)

                        Cls_DenpyouInfo = Nothing

                    End If

                End Using

            End With


        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "印刷位置設定"
    ''' <summary>
    ''' The print object's run info is switched with SetDenpyouName_PRunInfo(True) before the layout
    ''' dialog and back with False afterwards. The second call is outside the Try, so it also runs
    ''' when the dialog code throws.
    ''' </summary>
    Private Sub TSMI_PrintLayout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSMI_PrintLayout.Click

        If ClsPub_DenpyouPrint IsNot Nothing Then

            Call ClsPub_DenpyouPrint.SetDenpyouName_PRunInfo(True)

        End If

        Try
            With Cls_NowDenpyouKind
                ClsPub_DenpyouPrint.DenpyouKind = IntCls_DenpyouKind

                Dim Cls_DenpyouKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo

                Using DialogInfo_PrnCoord As New Dialog_PrnCoord

                    DialogInfo_PrnCoord.PatternNo = Cmb_PrintPattern.SelectedIndex

                    ' For the nonstop industrial-waste manifest, the Cmb_DKind selection chooses
                    ' the variant: index 0 uses the first kind and default image 0, and any other
                    ' index uses the second kind and image 1. Every other kind is passed as it is.
                    Select Case .Int_Kind
                        Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop
                            Cls_DenpyouKind = CType(ClsPub_Denpyou_PRunInfo(CstIntPub_DStyle_ManifestIndustrialWaste_A_Nonstop).Obj_Info, NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)

                            If Cmb_DKind.SelectedIndex = 0 Then
                                DialogInfo_PrnCoord.DenpyouKind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop

                                DialogInfo_PrnCoord.DefalutImageIndex = 0
                            Else

                                DialogInfo_PrnCoord.DenpyouKind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop2

                                DialogInfo_PrnCoord.DefalutImageIndex = 1

                            End If


                        Case Else
                            DialogInfo_PrnCoord.DenpyouKind = .Int_Kind
                    End Select

                    DialogInfo_PrnCoord.DenpyouName = .Cls_RunInfo.Str_DenpyouPaperName
                    DialogInfo_PrnCoord.RunInfo = .Cls_RunInfo

                    ' The layout, its initial data and the printer settings are all cloned, so a
                    ' cancelled dialog leaves the kind's lists untouched.
                    DialogInfo_PrnCoord.PrintLayOutInfoList = CType(.Cls_PPI_List.Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo())
                    DialogInfo_PrnCoord.InitPrintLayOutInfo = CType(.Cls_PPI_InitData.Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo)
                    DialogInfo_PrnCoord.PrintSettingInfoList = CType(.Cls_Printer_SettingInfoList.Clone, NSDPrinterInfo.SettingInfo())

                    DialogInfo_PrnCoord.Event_P_PrintPreviewShow = .Int_Instance_Event_PrintPreviewShow

                    ' On OK, the edited lists are cloned back and both are written to the kind's
                    ' printer information folder.
                    If DialogInfo_PrnCoord.ShowDialog() = DialogResult.OK Then

                        .Cls_PPI_List = CType(DialogInfo_PrnCoord.PrintLayOutInfoList.Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo())
                        .Cls_Printer_SettingInfoList = CType(DialogInfo_PrnCoord.PrintSettingInfoList.Clone, NSDPrinterInfo.SettingInfo())

                        Dim Cls_PrinterInfo As New NSDPrinterInfo

                        Call Cls_PrinterInfo.WriteInfo_PrinterLayOut(
                        .Str_PrinterInformationFolder,
                        -1,
                        .Cls_PPI_List)

                        Call Cls_PrinterInfo.WriteInfo_PrinterSetting(.Str_PrinterInformationFolder, -1, .Cls_Printer_SettingInfoList)

                        Cls_PrinterInfo = Nothing

                    End If

                End Using

            End With

        Catch ex As Exception

        End Try

        If ClsPub_DenpyouPrint IsNot Nothing Then

            Call ClsPub_DenpyouPrint.SetDenpyouName_PRunInfo(False)

        End If

    End Sub

#End Region

#Region "使用プリンター"

    Private Sub TSMI_SerPrinter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TSMI_SerPrinter.Click

        Try
            With Cls_NowDenpyouKind

                ' The extra parentheses make the argument an expression, so even a ByRef parameter
                ' receives a temporary and cannot replace Cls_NowDenpyouKind itself.
                Call TSMI_SerPrinter_Click_Sub((Cls_NowDenpyouKind))

            End With

        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
