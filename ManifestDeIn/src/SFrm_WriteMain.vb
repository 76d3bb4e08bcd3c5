''' <summary>
''' マスター登録（台帳 StartTableNo のレコードの登録・修正・削除）
''' </summary>
''' <remarks>
''' 伝票の入力欄の登録ボタンから ShowDialog で開く（SFrm_Main.FromShow_Button_Click）。
''' 入力欄は台帳の項目表（ClsPub_SystemTableWrite）の行ごとに作る：項目名のラベルとテキストボックス（チェックボックスの行はチェックボックス）。
''' コードは台帳の一意の項目（FileInfo.CountSpecifyFieldName）、使用区分の項目（FileInfo.DataUseFieldName）は USE_OK で書く。
''' 書込は ClsPub_DataFile.Write_DenpyouFile（コードの重複は ERR_DUPLICATION_DATA）、削除は Delete_DataFile。
''' SFrm_PBMain・SFrm_TantousyaMain はこの画面の台帳を固定したもの。
''' </remarks>
Public Class SFrm_WriteMain

#Region "呼出し側が設定する項目"
    '伝票入力から呼ばれた（SFrm_Main が ShowDialog の前に True にする）
    Public CallDenpyouIn As Boolean = False
    '登録する台帳
    Public StartTableNo As NSDSystemTable.TableNo
#End Region

#Region "変数"
    '項目表の様式（マスターの台帳は様式一つ）
    Private Const CstIntCls_StyleNo As Integer = -1

    '入力欄を作った台帳（-1：未作成）
    Private IntCls_TableNo As Integer = -1
    ''' <summary>
    ''' Set by InitControl from the table being built. It supplies the file number, the unique code
    ''' field, the use-kind field and the first search info. Every later lookup, write and delete
    ''' reads it, so InitControl must run before any of them.
    ''' </summary>
    Private Cls_FileInfo As NSDDataFile.NSD_DataFileInfo = Nothing
    '入力欄（項目表の行ごと。項目の無い行は Nothing）
    Private Cls_FieldCtrl As Control() = Nothing
    ''' <summary>
    ''' The field name for each row of the item table, at the same index as Cls_FieldCtrl. It is
    ''' filled only for rows that got an input box; other rows stay Nothing.
    ''' </summary>
    Private StrCls_FieldName As String() = Nothing
    ''' <summary>
    ''' The display name for each row, used in the required-input and bad-value messages. It is
    ''' indexed like Cls_FieldCtrl.
    ''' </summary>
    Private StrCls_ItemName As String() = Nothing
    ''' <summary>
    ''' The required-input style for each row, checked in WriteData. Rows without a box keep the
    ''' default 0.
    ''' </summary>
    Private IntCls_NecessaryInput As Integer() = Nothing

    '読み込んでいるレコード（新規は Nothing、レコード№ 0）
    Private ObjCls_ReadData As Object = Nothing
    ''' <summary>
    ''' The record number of the loaded record, 0 when new. It is passed as the header record number
    ''' to Write_DenpyouFile and to Delete_DataFile. It also decides the 新規/編集 label and whether
    ''' Delete is enabled.
    ''' </summary>
    Private IntCls64_ReadDataID As Long = 0
    ''' <summary>
    ''' The change count returned by Read_DataFile with the record. It is sent back on write so the
    ''' data layer can answer ERR_CHANGE_DATA when another client changed the record in between.
    ''' </summary>
    Private Int32Cls_ChangeCount As Integer = 0
    ''' <summary>
    ''' The code last looked up, or Nothing after a reset. SearchCode skips the lookup when the code
    ''' is unchanged, so leaving the code box again does not overwrite values the user has typed
    ''' into the fields.
    ''' </summary>
    Private StrCls_ReadCode As String = Nothing
#End Region

#Region "表示"
    ''' <summary>
    ''' Runs when the form is shown, whether first or again, and rebuilds the fields only for a
    ''' different table. It always starts in the new-record state.
    ''' </summary>
    Private Sub SFrm_WriteMain_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Try
            ' VisibleChanged also fires when the form hides; only the showing case does anything.
            If Me.Visible = False Then Exit Sub
            ' Rebuild only when StartTableNo differs from the table whose boxes already exist.
            ' Reopening the same instance keeps its controls.
            If IntCls_TableNo <> CInt(StartTableNo) Then
                InitControl(StartTableNo)
            End If
            Btn_New_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：台帳の項目表から入力欄を作る
    '引数：(InP)IntVal_TableNo  : 台帳
    '********************************************************************************
    Private Sub InitControl(ByVal IntVal_TableNo As NSDSystemTable.TableNo)
        ' Layout is suspended while many controls are added. The Finally block resumes it even
        ' when an exception is swallowed.
        Pnl_Field.SuspendLayout()
        Try
            ' The collection is copied with ToArray first, because disposing a control removes it
            ' from Pnl_Field.Controls during the loop.
            For Each Ctrl As Control In Pnl_Field.Controls.Cast(Of Control).ToArray
                Ctrl.Dispose()
            Next
            Pnl_Field.Controls.Clear()
            Cls_FieldCtrl = Nothing
            StrCls_FieldName = Nothing
            StrCls_ItemName = Nothing
            IntCls_NecessaryInput = Nothing

            ' The table number is recorded here, so that VisibleChanged and GetCode work against
            ' this table.
            IntCls_TableNo = CInt(IntVal_TableNo)
            Cls_FileInfo = ClsPub_DataFile.GetFileInfo(IntVal_TableNo)
            '「～台帳」→「～登録」
            Me.Text = ClsPub_DataFile.UseTableName(IntVal_TableNo).ToString.Replace("台帳", "") & "登録"
            ' This is the default label text. It is replaced by the item name of the code row when
            ' that row is found in the loop.
            Lbl_Code.Text = "コード"

            Dim Cls_TableWrite As NSDSystemTableWrite.NSDTableItemInputInfo = ClsPub_SystemTableWrite(IntVal_TableNo, CstIntCls_StyleNo)
            ' IntMax is the last row index, since the loop runs 0 To IntMax. ReDim to IntMax
            ' therefore gives IntMax+1 slots, one per row.
            Dim IntMax As Integer = ClsPub_SystemTableWrite.GetTableFieldMaxCount(IntVal_TableNo, CstIntCls_StyleNo, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All)
            ReDim Cls_FieldCtrl(IntMax)
            ReDim StrCls_FieldName(IntMax)
            ReDim StrCls_ItemName(IntMax)
            ReDim IntCls_NecessaryInput(IntMax)

            ' IntTop is the next box's top; it advances 26 pixels per box. For example, the third
            ' box sits at 8+26+26 = 60.
            Dim IntTop As Integer = 8
            Dim IntTabIndex As Integer = 0
            For IntRow As Integer = 0 To IntMax
                Dim StrField As String = ClsPub_SystemTableWrite.GetTableFieldName(IntVal_TableNo, IntRow, CstIntCls_StyleNo)
                Dim ClsItem As NSDSystemTableWrite.NSDTableItemInputInfo_Entry = Cls_TableWrite.Items(IntRow)
                Dim StrItemName As String = ClsItem.Str_Name
                ' Rows with no display name fall back to the field name.
                If NSDIsNullOrEmpty(StrItemName) Then StrItemName = StrField
                ' The code has its own box at the top and the use-kind is written as in use; rows
                ' without a field of the record get no box.
                If StrField = Cls_FileInfo.CountSpecifyFieldName Then
                    Lbl_Code.Text = StrItemName
                    Continue For
                End If
                If NSDIsNullOrEmpty(StrField) OrElse StrField = Cls_FileInfo.DataUseFieldName Then
                    Continue For
                End If
                ' Only rows that reach this point fill the parallel arrays. Skipped rows leave
                ' Nothing in Cls_FieldCtrl, and every loop over it checks for that.
                StrCls_FieldName(IntRow) = StrField
                StrCls_ItemName(IntRow) = StrItemName
                IntCls_NecessaryInput(IntRow) = ClsItem.Int_NecessaryInput

                Dim Lbl As New Label
                Lbl.Text = StrItemName
                ' Labels share the code label's column and size. The +2 offset lines the label
                ' text up with the box beside it.
                Lbl.Location = New Point(Lbl_Code.Left, IntTop + 2)
                Lbl.Size = Lbl_Code.Size
                Lbl.TextAlign = ContentAlignment.MiddleLeft
                Pnl_Field.Controls.Add(Lbl)

                If ClsItem.Int_ControlKind = NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_CheckBox Then
                    Dim Chk As New CheckBox
                    Chk.Location = New Point(Txt_Code.Left, IntTop)
                    Chk.AutoSize = True
                    Cls_FieldCtrl(IntRow) = Chk
                Else
                    Dim Txt As New TextBox
                    Txt.Location = New Point(Txt_Code.Left, IntTop)
                    ' The box stretches to the panel width, less its left offset and a 24-pixel
                    ' margin. The anchor keeps it stretching when the form is resized.
                    Txt.Width = Pnl_Field.ClientSize.Width - Txt_Code.Left - 24
                    Txt.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                    Txt.ImeMode = ClsItem.Txt_IMEMode
                    Txt.ReadOnly = ClsItem.Txt_ReadOnly
                    Cls_FieldCtrl(IntRow) = Txt
                End If
                ' Tab order follows row order, so Enter and Tab move down the list.
                Cls_FieldCtrl(IntRow).TabIndex = IntTabIndex
                IntTabIndex += 1
                Pnl_Field.Controls.Add(Cls_FieldCtrl(IntRow))
                IntTop += 26
            Next
            '入力欄が収まる高さ（多い時はスクロール）
            Me.ClientSize = New Size(Me.ClientSize.Width, Math.Min(Pnl_Code.Height + IntTop + 8 + Pnl_Button.Height, 720))
        Catch ex As Exception

        Finally
            ' Resumed in Finally so the panel is never left with layout suspended.
            Pnl_Field.ResumeLayout()
        End Try
    End Sub

    '新規／編集の表示
    Private Sub SetLbl_EditKind()
        ' No record loaded gives red 新規. A loaded record gives blue 編集.
        If IntCls64_ReadDataID = 0 Then
            Lbl_EditKind.Text = "新規"
            Lbl_EditKind.ForeColor = Color.Red
        Else
            Lbl_EditKind.Text = "編集"
            Lbl_EditKind.ForeColor = Color.Blue
        End If
        ' Delete is only possible for a loaded record.
        Btn_Delete.Enabled = (IntCls64_ReadDataID <> 0)
    End Sub

    '入力欄にレコードの値を表示する（Nothing：空にする）
    Private Sub SetDataToControl(ByVal ObjVal_Record As Object)
        ' Walks every row slot. Rows without a box are skipped, and a Nothing record clears each
        ' box.
        For IntRow As Integer = 0 To Cls_FieldCtrl.Length - 1
            If Cls_FieldCtrl(IntRow) Is Nothing Then Continue For
            Dim StrValue As String = ""
            If ObjVal_Record Is Nothing = False Then
                Dim ObjValues As Object() = Nothing
                ' Each value is fetched as text through GetSearchKeyDataValue, one field at a
                ' time.
                ClsPub_DataFile.GetSearchKeyDataValue(ObjVal_Record, New String() {StrCls_FieldName(IntRow)}, ObjValues)
                ' When no value comes back, the box is set empty.
                If ObjValues Is Nothing = False Then StrValue = CStr(ObjValues(0))
            End If
            If TypeOf Cls_FieldCtrl(IntRow) Is CheckBox Then
                ' A checkbox is checked only for exactly "1", matching what WriteData stores.
                CType(Cls_FieldCtrl(IntRow), CheckBox).Checked = (StrValue = "1")
            Else
                Cls_FieldCtrl(IntRow).Text = StrValue
            End If
        Next
    End Sub
#End Region

#Region "コード"
    ''' <summary>
    ''' Leaving the code box triggers the lookup. WriteData also calls it before writing.
    ''' </summary>
    Private Sub Txt_Code_Leave(sender As Object, e As EventArgs) Handles Txt_Code.Leave
        Try
            SearchCode()
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：入力されたコードのレコードを読み込む
    '備考：コードは台帳の桁数に 0 で揃える（SFrm_Main.SearchLinkData と同じ）。
    '      有れば編集、無ければそのコードの新規にする（入力欄の値はそのまま）
    '********************************************************************************
    Private Sub SearchCode()
        ' The padded code is written back so the user sees the normalised form.
        Dim StrCode As String = GetCode()
        Txt_Code.Text = StrCode
        ' An empty code or the code already looked up causes no read, keeping the current inputs.
        If NSDIsNullOrEmpty(StrCode) OrElse StrCode = StrCls_ReadCode Then Exit Sub

        ' A result of 0 means no in-use record has this code. The short-circuit then skips
        ' Read_DataFile.
        Dim Int64RecodeNo As Long = GetCodeRecodeNo(StrCode)
        Dim ObjRecord As Object = Nothing
        Dim IntChangeCount As Integer = 0
        ' Read_DataFile also returns the change count kept for the later write.
        If Int64RecodeNo <> 0 AndAlso ClsPub_DataFile.Read_DataFile(ObjRecord, IntChangeCount, Cls_FileInfo.FileNo, Int64RecodeNo, Nothing) = True Then
            ObjCls_ReadData = ObjRecord
            IntCls64_ReadDataID = Int64RecodeNo
            Int32Cls_ChangeCount = IntChangeCount
            SetDataToControl(ObjRecord)
        Else
            ' When not found, the state becomes a new record for this code. SetDataToControl is
            ' not called, so typed values stay in the boxes.
            ObjCls_ReadData = Nothing
            IntCls64_ReadDataID = 0
            Int32Cls_ChangeCount = 0
        End If
        ' The code is remembered even when not found, so leaving the box again does not search
        ' again.
        StrCls_ReadCode = StrCode
        SetLbl_EditKind()
    End Sub

    '入力されたコード（台帳の桁数に 0 で揃える）
    Private Function GetCode() As String
        ' Surrounding spaces are trimmed before padding.
        Dim StrCode As String = Txt_Code.Text.Trim
        Try
            With ClsPub_PgInfo.Cls_SystemInfo
                ' Padding applies only when the system info marks this table as having a fixed
                ' digit count and the code is shorter. With a count of 5, "42" becomes "00042"; a
                ' code of 5 or more digits is left as is.
                If StrCode <> "" AndAlso .Bln_MasterTable_MasterCountNo(IntCls_TableNo) = True AndAlso
                    .Int_MasterTable_MasterCountNo(IntCls_TableNo) > StrCode.Length Then
                    StrCode = StrCode.PadLeft(.Int_MasterTable_MasterCountNo(IntCls_TableNo), CChar("0"))
                End If
            End With
        Catch ex As Exception

        End Try
        ' If reading the system info throws, the trimmed code comes back unpadded.
        Return StrCode
    End Function

    '********************************************************************************
    '機能：コードのレコード№（無ければ 0）
    '備考：使用中のマスターのキー "10"＋コード で検索情報 0 を探す（SFrm_Main.SearchLinkData と同じ）
    '********************************************************************************
    Private Function GetCodeRecodeNo(ByVal StrVal_Code As String) As Long
        ' Only the first search definition of the file is used. Its fields form the key.
        Dim ClsSearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO = Cls_FileInfo.SearchInfo(0)
        ' Every key field is matched with GET_EQUAL.
        Dim IntGetStyle(ClsSearchInfo.FieldNames.Length - 1) As NSDDataFile.NSD_SEARCH_GET_STYLE
        Dim ClsKeyFields As New NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO
        ReDim ClsKeyFields.Item(ClsSearchInfo.FieldNames.Length - 1)
        For IntCnt As Integer = 0 To ClsKeyFields.Item.Length - 1
            IntGetStyle(IntCnt) = NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL
            ClsKeyFields.Item(IntCnt) = New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO
            ClsKeyFields.Item(IntCnt).FieldName = ClsSearchInfo.FieldNames(IntCnt)
            ' Each key is the USE_OK value as two digits followed by the code. Only records marked
            ' in use can match.
            ClsKeyFields.Item(IntCnt).SearchData = New String() {CInt(NSDDataFile.NSD_DATA_USE_KIND.USE_OK).ToString("00") & StrVal_Code}
        Next
        Dim Cls_Argument As NSDDataFile.NSD_SEARCH_ARGUMENT_INFO = ClsPub_DataFile.GetArgumentInfo(Cls_FileInfo, 0, 0, ClsPub_DataFile.SetDataClassSearchKeyData(Cls_FileInfo, ClsKeyFields), ClsSearchInfo, Nothing, -1)
        Dim Cls_KeyList As NSDDataFile.NSD_DATA_SearchKeyInfo() = Nothing
        ' At most one key is requested. The record number of the first match is the result.
        If ClsPub_DataFile.GetInputSearchKeyData(Cls_Argument, IntGetStyle, ClsSearchInfo, 0, Cls_KeyList, 1,
                                                 NSDDataFile.NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, False) = True Then
            Return Cls_KeyList(0).Int64_RecodeNo
        End If
        ' Nothing found gives 0, which SearchCode treats as a new record.
        Return 0
    End Function
#End Region

#Region "登録"
    Private Sub Btn_Write_Click(sender As Object, e As EventArgs) Handles Btn_Write.Click
        Try
            WriteData()
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：入力欄の値をレコードにして書き込む（新規・修正）
    '戻値：True：書き込んだ
    '********************************************************************************
    Private Function WriteData() As Boolean
        ' The code is normalised and the loaded record reconciled with it before any check. The
        ' write then targets the record that the code box names.
        SearchCode()
        If NSDIsNullOrEmpty(Txt_Code.Text) Then
            NSDMsgBox("「" & Lbl_Code.Text & "」を入力してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)
            Txt_Code.Focus()
            Return False
        End If
        ' Only text boxes are checked for required input, since a checkbox always has a value.
        ' Both Style_ON and Style_FixON count as required.
        For IntRow As Integer = 0 To Cls_FieldCtrl.Length - 1
            If TypeOf Cls_FieldCtrl(IntRow) Is TextBox AndAlso NSDIsNullOrEmpty(Cls_FieldCtrl(IntRow).Text) AndAlso
                (IntCls_NecessaryInput(IntRow) = NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_ON OrElse
                 IntCls_NecessaryInput(IntRow) = NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_FixON) Then
                NSDMsgBox("「" & StrCls_ItemName(IntRow) & "」を入力してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)
                Cls_FieldCtrl(IntRow).Focus()
                Return False
            End If
        Next

        '修正は読み込んだレコード（入力欄の無い項目を残す）、新規は台帳のレコード
        Dim ObjRecord As Object = ObjCls_ReadData
        ' A new record is created empty from the table's data type. An edit reuses the loaded
        ' object, so fields without a box keep their stored values.
        If ObjRecord Is Nothing Then
            ObjRecord = Activator.CreateInstance(NSDSystemTable.GetTableDataType(CType(IntCls_TableNo, NSDSystemTable.TableNo), CstIntCls_StyleNo))
        End If
        ' The code and use-kind fields are set here. Their rows have no box, so the loop below
        ' never overwrites them.
        SetFieldValue(ObjRecord, Cls_FileInfo.CountSpecifyFieldName, Txt_Code.Text)
        If NSDIsNullOrEmpty(Cls_FileInfo.DataUseFieldName) = False Then
            SetFieldValue(ObjRecord, Cls_FileInfo.DataUseFieldName, CInt(NSDDataFile.NSD_DATA_USE_KIND.USE_OK).ToString)
        End If
        For IntRow As Integer = 0 To Cls_FieldCtrl.Length - 1
            If Cls_FieldCtrl(IntRow) Is Nothing Then Continue For
            Dim StrValue As String = Cls_FieldCtrl(IntRow).Text
            If TypeOf Cls_FieldCtrl(IntRow) Is CheckBox Then
                ' A checkbox is stored as "1" or "0", the same format SetDataToControl reads.
                StrValue = If(CType(Cls_FieldCtrl(IntRow), CheckBox).Checked, "1", "0")
            End If
            ' A value that will not convert to the field's type stops the write. The message names
            ' the item and focus moves to its box.
            If SetFieldValue(ObjRecord, StrCls_FieldName(IntRow), StrValue) = False Then
                NSDMsgBox("「" & StrCls_ItemName(IntRow) & "」を正しく入力してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)
                Cls_FieldCtrl(IntRow).Focus()
                Return False
            End If
        Next

        ClsPub_DataFile.NOTSET_ERR_SUCCESS = True
        ' ErrNo is preset to success, so the Select below sees only this write's result. The flag
        ' set beside it is cleared again right after the call.
        ClsPub_DataFile.ErrNo = NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS
        Dim WrtData As New NSDDataFile.NSD_DENPYOU_DATA_STYLE_INFO
        With WrtData
            .Cls_HeaerData = New Object() {ObjRecord}
            ' Record number 0 writes a new record; a nonzero number updates that record.
            .Int64_HeaderRecodeNo = New Long() {IntCls64_ReadDataID}
            .Int_HeaderFileNo = New NSDDataFile.NSD_FILE_NO() {CType(Cls_FileInfo.FileNo, NSDDataFile.NSD_FILE_NO)}
            .Int_DataStyle = NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_ANY_STYLE_DATA
            ' No number is given: the code is typed, and the layer refuses a code that another
            ' record already has (its unique field is the file's CountSpecifyFieldName).
            .Str_DenpyouNoField = Nothing
            ' The change count read earlier lets the layer report ERR_CHANGE_DATA on a conflicting
            ' update.
            .Int32_HeaderChangeCount = New Integer() {Int32Cls_ChangeCount}
        End With
        Dim BlnResult As Boolean = ClsPub_DataFile.Write_DenpyouFile(WrtData, 0)
        ClsPub_DataFile.NOTSET_ERR_SUCCESS = False
        If BlnResult = False Then
            ' Each error maps to a message. A change conflict asks for a reload, a duplicate names
            ' ErrItemInfo, and anything else gives a general failure.
            Select Case ClsPub_DataFile.ErrNo
                Case NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_CHANGE_DATA
                    NSDMsgBox("既に他のクライアントでデータが変更されています。" & vbCrLf & "データを読み込み直してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, Nothing)
                Case NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_DUPLICATION_DATA
                    NSDMsgBox("同一の" & ClsPub_DataFile.ErrItemInfo & "が存在します。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, Nothing)
                Case Else
                    NSDMsgBox("登録に失敗しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            End Select
            Return False
        End If

        NSDMsgBox("登録しました。" & vbCrLf & vbCrLf & Lbl_Code.Text & "：" & Txt_Code.Text, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)
        ' After a successful write, the form returns to the new-record state for the next entry.
        Btn_New_Click_Sub()
        Return True
    End Function

    '********************************************************************************
    '機能：レコードの項目に入力値を型に合わせて入れる
    '戻値：False：値が項目の型にならない
    '備考：日付・数値の空は既定値、真偽は "1"（GetSearchKeyDataValue の書式）
    '********************************************************************************
    Private Function SetFieldValue(ByVal ObjRef_Record As Object, ByVal StrVal_FieldName As String, ByVal StrVal_Value As String) As Boolean
        Try
            ' The field is found by name among the record type's public fields. A name that is not
            ' a field counts as success and is silently ignored.
            Dim ClsField As System.Reflection.FieldInfo = ObjRef_Record.GetType.GetField(StrVal_FieldName)
            If ClsField Is Nothing Then Return True
            Dim ClsType As Type = ClsField.FieldType
            Dim ObjValue As Object
            If ClsType Is GetType(String) Then
                ObjValue = StrVal_Value
            ElseIf ClsType Is GetType(Boolean) Then
                ' A Boolean accepts "1" or "True" in any case; every other value gives False.
                ObjValue = (StrVal_Value = "1" OrElse String.Compare(StrVal_Value, "True", True) = 0)
            ElseIf NSDIsNullOrEmpty(StrVal_Value) Then
                ' An empty value for a non-string, non-Boolean field becomes the type's default,
                ' such as 0 for numbers or the minimum date.
                ObjValue = Activator.CreateInstance(ClsType)
            ElseIf ClsType Is GetType(Date) Then
                ' Dates are parsed with CDate, so the current culture's date format applies.
                ObjValue = CDate(StrVal_Value)
            Else
                ' Other types use Convert.ChangeType. For example, "12" becomes 12 for an Integer
                ' field, while "abc" throws and the method returns False.
                ObjValue = Convert.ChangeType(StrVal_Value, ClsType)
            End If
            ClsField.SetValue(ObjRef_Record, ObjValue)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

#Region "削除・新規・閉じる"
    Private Sub Btn_Delete_Click(sender As Object, e As EventArgs) Handles Btn_Delete.Click
        Try
            ' The guard matches the disabled button: only a loaded record can be deleted.
            If IntCls64_ReadDataID = 0 Then Exit Sub
            ' The confirmation defaults to No and shows the code that was loaded.
            If NSDMsgBox("削除します。" & vbCrLf & vbCrLf & Lbl_Code.Text & "：" & StrCls_ReadCode, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, Nothing) <> DialogResult.Yes Then
                Exit Sub
            End If
            ' The record is deleted by its record number.
            If ClsPub_DataFile.Delete_DataFile(Cls_FileInfo.FileNo, IntCls64_ReadDataID, NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN) = True Then
                NSDMsgBox("削除しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
                ' After deletion, the form is cleared to the new-record state.
                Btn_New_Click_Sub()
            Else
                NSDMsgBox("削除に失敗しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_New_Click(sender As Object, e As EventArgs) Handles Btn_New.Click
        Try
            Btn_New_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub

    '新規入力状態にする
    Private Sub Btn_New_Click_Sub()
        ' Clears the loaded record. StrCls_ReadCode becomes Nothing, so typing the same code again
        ' triggers a fresh lookup.
        ObjCls_ReadData = Nothing
        IntCls64_ReadDataID = 0
        Int32Cls_ChangeCount = 0
        StrCls_ReadCode = Nothing
        Txt_Code.Text = ""
        ' The boxes are cleared only if InitControl has built the row array.
        If Cls_FieldCtrl Is Nothing = False Then SetDataToControl(Nothing)
        SetLbl_EditKind()
        ' Focus goes to the code box, the first input of each entry.
        Txt_Code.Focus()
    End Sub

    Private Sub Btn_End_Click(sender As Object, e As EventArgs) Handles Btn_End.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    'Enter で次の入力欄へ
    Private Sub SFrm_WriteMain_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Only a plain Enter in a text box moves on. SuppressKeyPress stops the key from
            ' reaching the box, and SelectNextControl goes forward through tab stops, wrapping at
            ' the end.
            If e.KeyCode = Keys.Enter AndAlso e.Modifiers = Keys.None AndAlso TypeOf Me.ActiveControl Is TextBox Then
                e.SuppressKeyPress = True
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
