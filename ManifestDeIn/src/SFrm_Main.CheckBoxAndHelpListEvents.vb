' Handles keyboard navigation across the search-key text boxes, checkbox focus and condition
' rules, modal launching of related forms and the help list, calendar sub-dialog lifetime, and the
' copying of linked fields from a record picked in a help list. Search boxes move focus among the
' visible entries of Cls_SearchTextBox, and pressing past the last one runs the search. Checkbox
' changes drive ChangeCtrlConditions, which can set other controls and so cascade further events.
' HelpListResultEvent passes the chosen record to SetData_AnyCtrl, which fills text boxes of
' Cls_NowDenpyouKind using the write definitions in ClsPub_SystemTableWrite.
Imports NSDDataFile.NSDDataFile
Imports NSDDataFile.NSD_DataFileInfo
Imports NSDSystemTable.NSDSystemTable
Imports NSDSystemTableWrite.NSDSystemTableWrite
Imports NSD_DenpyoDataInfo
Imports NSD_PG_CtrlInfo
Imports NSD_SystemTableInfo.NSD_SystemTableInfo

Imports NSDCalendar
Imports NSDCalendar.NSDCalendar
Imports NSDGroupBox
Imports NSDClass

Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

    Private Sub Txt_SearchTextBox_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            ' The suppression check runs only when the whole system key chain is loaded, so a
            ' missing configuration leaves every key unsuppressed while the navigation below still
            ' runs.
            If ClsPub_PgInfo IsNot Nothing AndAlso
                ClsPub_PgInfo.Cls_SystemInfo IsNot Nothing AndAlso
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo IsNot Nothing Then
                'システムキー情報にて設定されているキーでのキー押下は全てキーを押下した扱いしない
                Select Case e.KeyData
                    Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                        e.SuppressKeyPress = True
                    Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_FirstData
                        e.SuppressKeyPress = True
                    Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_BeforeData
                        e.SuppressKeyPress = True
                    Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_AfterData
                        e.SuppressKeyPress = True
                    Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_LastData
                        e.SuppressKeyPress = True
                End Select
            End If
            Select Case e.KeyCode
                ' PageUp and PageDown step the search key combo by one and stop at either end, so
                ' index 0 and Items.Count - 1 act as hard limits instead of wrapping.
                Case Keys.PageUp
                    'コンボボックスのインデックスが0なら何もしない
                    If Cmb_SearchKeyName.SelectedIndex = 0 Then Exit Sub
                    'コンボボックスが押されているキーの一つ前を選択されるようにする
                    Cmb_SearchKeyName.SelectedIndex -= 1
                Case Keys.PageDown
                    'コンボボックスのインデックスがサーチキーコンボボックスアイテム数－１以上なら何もしない
                    If Cmb_SearchKeyName.SelectedIndex >= Cmb_SearchKeyName.Items.Count - 1 Then Exit Sub
                    'コンボボックスが押されているキーの一つ後を選択されるようにする
                    Cmb_SearchKeyName.SelectedIndex += 1
                Case Keys.Up
                    ' IntNo stays -1 when the sender is not one of the search boxes; the backward
                    ' loop then runs from -2 to 0 with Step -1, never iterates, and nothing gets
                    ' focus.
                    Dim IntNo As Integer = -1
                    For i As Integer = 0 To Cls_SearchTextBox.Length - 1
                        If Cls_SearchTextBox(i).SetTextBox Is sender Then
                            IntNo = i
                            Exit For
                        End If
                    Next
                    '送信元が一つ目のサーチキーなら何もしない
                    If IntNo = 0 Then Exit Sub
                    '前のキーを探す
                    Dim IntForcusNo As Integer = -1
                    ' Hidden boxes are skipped, so with boxes 0 and 2 visible and box 1 hidden, Up
                    ' in box 2 moves focus to box 0.
                    For i As Integer = IntNo - 1 To 0 Step -1
                        If Cls_SearchTextBox(i).SetTextBox.Visible = True Then
                            IntForcusNo = i
                            Exit For
                        End If
                    Next
                    '前のキーが見つかればフォーカス設定
                    If IntForcusNo <> -1 Then
                        Cls_SearchTextBox(IntForcusNo).SetTextBox.Focus()
                    End If
                Case Keys.Enter, Keys.Down
                    ' If the sender is not found, IntNo is -1 and the forward loop starts at 0, so
                    ' the first visible search box receives focus.
                    Dim IntNo As Integer = -1
                    For i As Integer = 0 To Cls_SearchTextBox.Length - 1
                        If Cls_SearchTextBox(i).SetTextBox Is sender Then
                            IntNo = i
                            Exit For
                        End If
                    Next
                    '置き換えない場所でのキー押下なら次のサーチキーにフォーカスを設定
                    Dim IntForcusNo As Integer = -1
                    For i As Integer = IntNo + 1 To Cls_SearchTextBox.Length - 1
                        If Cls_SearchTextBox(i).SetTextBox.Visible = True Then
                            IntForcusNo = i
                            Exit For
                        End If
                    Next
                    '後のキーが見つからなければ検索処理
                    If IntForcusNo = -1 Then
                        Dim BlnSelect As Boolean = False
                        ' A nonzero return from GetSearchDataList is taken as a hit and passed on
                        ' as the third argument of Disp_SearchData with the Data_SelectNo style;
                        ' zero falls through to the new-entry path.
                        Dim Lng_Get As Long = GetSearchDataList()
                        If Lng_Get <> 0 Then
                            BlnSelect = True
                        End If
                        '検索結果一件なら詳細情報へフォーカス設定
                        If BlnSelect Then
                            Disp_SearchData(NSD_PG_SearchDataNoStyle.Data_SelectNo, 0, Lng_Get)

                            'それ以外なら新規情報へフォーカス設定
                        Else
                            ' The flag is raised before Btn_New_Click_Sub so that routine sees it
                            ' while preparing a new entry.
                            BlnCls_SearchKeyListClear = True
                            Btn_New_Click_Sub(True, True)
                        End If

                        '後のキーが見つかればフォーカス設定
                    Else
                        Cls_SearchTextBox(IntForcusNo).SetTextBox.Focus()
                    End If
                Case Keys.RButton Or Keys.MButton Or Keys.Back, Keys.LButton Or Keys.RButton Or Keys.MButton Or Keys.Back, Keys.ShiftKey, Keys.ControlKey, Keys.Menu, Keys.Pause, Keys.CapsLock, Keys.KanaMode, Keys.RButton Or Keys.MButton Or Keys.ShiftKey, Keys.JunjaMode, Keys.FinalMode, Keys.HanjaMode, Keys.RButton Or Keys.Back Or Keys.ShiftKey, Keys.Escape, Keys.IMEConvert, Keys.IMENonconvert, Keys.IMEAccept, Keys.IMEModeChange, Keys.Space, Keys.End, Keys.Home, Keys.Left, Keys.Right

                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Focus highlight is drawn on the group box frames tied to the checkbox, not on the checkbox
    ''' itself.
    ''' </summary>
    Private Sub CheckBox_GotFocus(sender As Object, e As EventArgs)
        Try
            CheckBoxChange_BorderColor(sender, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs)
        Try
            CheckBox_CheckedChanged_Sub(sender)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies the item's condition rules after a checkbox changes: each rule lists comma-separated
    ''' boolean values and a formula, and a satisfied rule writes Str_ChangeValue into the control
    ''' at Int_Change_No.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged_Sub(sender As Object)
        Try
            Dim SetCheckBox As NSDCheckBox = CType(sender, NSDCheckBox)
            If SetCheckBox.SetObject Is Nothing = False Then
                Dim SetDInfo As NSD_PG_Text_DenpyoInfo = CType(SetCheckBox.SetObject, NSD_PG_Text_DenpyoInfo)
                Dim DDI_T As NSD_DDI_DCI_Item = SetDInfo.Cls_Item
                Try
                    Dim ConditionsCnt As Integer = 0
                    If DDI_T.Cls_Conditions Is Nothing = False Then
                        ' SetCheckObject works as a re-entry guard: while rules are applied it is
                        ' non-Nothing, so a CheckedChanged raised on this same checkbox by
                        ' ChangeCtrlConditions skips the rules instead of recursing.
                        If SetCheckBox.SetCheckObject Is Nothing Then
                            Dim Cls_Calc As New NSD_CalcInfo
                            Try
                                SetCheckBox.SetCheckObject = CstIntCls_ConditionsCheck
                                Dim ConditionsOK As Boolean = False
                                ' Every rule is evaluated in order and each satisfied one applies
                                ' its change, so a later rule targeting the same control
                                ' overwrites an earlier one.
                                For ConditionsCnt = 0 To DDI_T.Cls_Conditions.Length - 1
                                    With DDI_T.Cls_Conditions(ConditionsCnt)
                                        ConditionsOK = False
                                        Dim StrHikaku As String() = Nothing
                                        ' An empty Str_Value yields a one-element array whose only
                                        ' entry is Nothing, so exactly one comparison still runs
                                        ' against the checkbox state.
                                        If NSDIsNullOrEmpty(.Str_Value) = True Then
                                            ReDim StrHikaku(0)
                                        Else
                                            ' For example, "True,False" gives two candidates and
                                            ' the Equal formula then passes whatever the checkbox
                                            ' state is.
                                            StrHikaku = .Str_Value.Split(CChar(","))
                                        End If
                                        '配列に持っている値すべてと比較元の値を比較し同じ値が存在するかどうか
                                        Dim ArrayCnt As Integer = 0
                                        ' Formula numbers other than Equal and NotEqual leave
                                        ' ConditionsOK False, so such rules never change anything.
                                        Select Case .Int_FormulaNo
                                            Case NSD_D_DDI_FORMULA_NO.NO_Equal
                                                'イコールなので比較元の値と同じ値があればＯK
                                                For ArrayCnt = 0 To StrHikaku.Length - 1
                                                    If Cls_Calc.CBoolean(StrHikaku(ArrayCnt)) = SetCheckBox.SetCheckBox.Checked Then
                                                        ConditionsOK = True
                                                        Exit For
                                                    End If
                                                Next
                                            ' NotEqual passes only when no candidate matches: with
                                            ' "True" and the box unchecked, no match is found and
                                            ' the rule applies.
                                            Case NSD_D_DDI_FORMULA_NO.NO_NotEqual
                                                Dim BlnOK As Boolean = False
                                                'イコール以外なので比較元の値と同じ値があればＮＧ
                                                For ArrayCnt = 0 To StrHikaku.Length - 1
                                                    If Cls_Calc.CBoolean(StrHikaku(ArrayCnt)) = SetCheckBox.SetCheckBox.Checked Then
                                                        BlnOK = True
                                                        Exit For
                                                    End If
                                                Next
                                                If BlnOK = False Then
                                                    ConditionsOK = True
                                                End If
                                        End Select

                                        If ConditionsOK = True Then
                                            '条件に合った場合データ変更
                                            ChangeCtrlConditions(SetDInfo, .Int_Change_No, .Str_ChangeValue)
                                        End If
                                    End With
                                Next
                            Catch ex As Exception

                            Finally
                                ' The guard is cleared in Finally so that an exception part way
                                ' through the rules does not leave the checkbox permanently
                                ' blocked from later rule checks.
                                SetCheckBox.SetCheckObject = Nothing
                                Cls_Calc = Nothing
                            End Try
                        End If
                    End If
                Catch ex As Exception

                Finally
                End Try
            End If
            SetCheckBox = Nothing

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validated restores the normal border and, as text boxes do on losing focus, enables the
    ''' write button only when Is_ChangeInputData reports the input as changed.
    ''' </summary>
    Private Sub CheckBox_Validated(sender As Object, e As EventArgs)
        Try
            CheckBoxChange_BorderColor(sender, False)
            '書込みボタン使用可にする（テキストボックスの TextBox_LostFocus と同じ）
            If Is_ChangeInputData(CType(sender, NSDCheckBox)) Then SetEnabled_WriteButton(True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only entries of LabelCtrlList that are NSDGroupBox controls are recolored; other label
    ''' controls in the list are left untouched.
    ''' </summary>
    Private Sub CheckBoxChange_BorderColor(ByRef ClsRef_CheckBox As NSDCheckBox, BlnVal_GotFocus As Boolean)
        Try
            With ClsRef_CheckBox
                If .LabelCtrlList IsNot Nothing Then
                    For i As Integer = 0 To .LabelCtrlList.Count - 1
                        If TypeOf .LabelCtrlList(i) Is NSDGroupBox.NSDGroupBox Then
                            Dim SetGroupBox As NSDGroupBox.NSDGroupBox = CType(.LabelCtrlList(i), NSDGroupBox.NSDGroupBox)
                            If BlnVal_GotFocus = True Then
                                SetGroupBox.BorderColor = ClsRef_CheckBox.GotFocus_LabelColor
                            Else
                                SetGroupBox.BorderColor = Color.White
                            End If
                            ' Update forces the new border color to paint immediately rather than
                            ' waiting for the next paint cycle.
                            SetGroupBox.Update()
                            SetGroupBox = Nothing
                        End If
                    Next
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The button's Tag carries an NSD_PG_WriteButtonInfo whose table number selects both the entry
    ''' in Cls_OtherForm and the form type to cast it to.
    ''' </summary>
    Private Sub FromShow_Button_Click(sender As Object, e As EventArgs)
        Try
            Dim Sender_Button As Button = CType(sender, Button)
            If Sender_Button.Tag IsNot Nothing Then
                Select Case CType(Sender_Button.Tag, NSD_PG_WriteButtonInfo).Int_TableNo
                    ' Server and client management buttons, like the Denpyou table further down,
                    ' open nothing.
                    Case TableNo.Tbl_ServerKanri
                    Case TableNo.Tbl_ClientKanri

                    Case TableNo.Tbl_PBInfo
                        ' A form is shown only if its Cls_OtherForm slot and that slot's Cls_Form
                        ' are both set; otherwise the click does nothing.
                        If Cls_OtherForm(CInt(CType(Sender_Button.Tag, NSD_PG_WriteButtonInfo).Int_TableNo)) IsNot Nothing AndAlso
                            Cls_OtherForm(CInt(CType(Sender_Button.Tag, NSD_PG_WriteButtonInfo).Int_TableNo)).Cls_Form IsNot Nothing Then
                            Dim SetForm As SFrm_PBMain = CType(Cls_OtherForm(CInt(CType(Sender_Button.Tag, NSD_PG_WriteButtonInfo).Int_TableNo)).Cls_Form, SFrm_PBMain)
                            ' CallDenpyouIn is set before ShowDialog, and after the modal form
                            ' closes focus returns to the text box linked to the button.
                            SetForm.CallDenpyouIn = True
                            SetForm.ShowDialog()
                            CType(CType(sender, Button).Tag, NSD_PG_WriteButtonInfo).Cls_TextBox.SetTextBox.Focus()
                            SetForm = Nothing
                        End If
                    Case TableNo.Tbl_Tantousya
                        If Cls_OtherForm(CInt(CType(Sender_Button.Tag, NSD_PG_WriteButtonInfo).Int_TableNo)) IsNot Nothing AndAlso
                            Cls_OtherForm(CInt(CType(Sender_Button.Tag, NSD_PG_WriteButtonInfo).Int_TableNo)).Cls_Form IsNot Nothing Then
                            Dim SetForm As SFrm_TantousyaMain = CType(Cls_OtherForm(CInt(CType(Sender_Button.Tag, NSD_PG_WriteButtonInfo).Int_TableNo)).Cls_Form, SFrm_TantousyaMain)
                            SetForm.CallDenpyouIn = True
                            SetForm.ShowDialog()
                            CType(CType(sender, Button).Tag, NSD_PG_WriteButtonInfo).Cls_TextBox.SetTextBox.Focus()
                            SetForm = Nothing
                        End If
                    Case TableNo.Tbl_Denpyou    'ここに来ることはない
                    ' Any remaining table shares SFrm_WriteMain, so StartTableNo passes the slot's
                    ' Int_Form_TableNo to choose which table it opens on.
                    Case Else
                        '他の画面起動処理
                        If Cls_OtherForm(CInt(CType(Sender_Button.Tag, NSD_PG_WriteButtonInfo).Int_TableNo)) IsNot Nothing AndAlso
                            Cls_OtherForm(CInt(CType(Sender_Button.Tag, NSD_PG_WriteButtonInfo).Int_TableNo)).Cls_Form IsNot Nothing Then
                            Dim SetForm As SFrm_WriteMain = CType(Cls_OtherForm(CInt(CType(Sender_Button.Tag, NSD_PG_WriteButtonInfo).Int_TableNo)).Cls_Form, SFrm_WriteMain)
                            SetForm.CallDenpyouIn = True
                            SetForm.StartTableNo = Cls_OtherForm(CInt(CType(Sender_Button.Tag, NSD_PG_WriteButtonInfo).Int_TableNo)).Int_Form_TableNo
                            SetForm.ShowDialog()
                            CType(CType(sender, Button).Tag, NSD_PG_WriteButtonInfo).Cls_TextBox.SetTextBox.Focus()
                            SetForm = Nothing
                        End If
                End Select
            End If
            Sender_Button = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_HelpList_Click(sender As Object, e As EventArgs) Handles Btn_HelpList.Click
        Try
            Dim BlnSelectDataFlg As Boolean = False
            Btn_HelpList_Click_Sub(BlnSelectDataFlg)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The ByRef flag turns True only when the help list closes with OK; a cancel leaves the
    ''' caller's value as it was.
    ''' </summary>
    Private Sub Btn_HelpList_Click_Sub(Optional ByRef BlnRef_SelectData As Boolean = False)
        Try
            Using NewForm As New SFrm_HelpList
                With NewForm
                    .Title = StrCls_MyTableListName & "一覧"
                    .FileInfo = Cls_FileInfo
                    .SearchInfoNo = IntCls_SearchInfoNo
                    .UseKind = False
                    .FontSizeRate = SngCls_FontRate
                    .DataStyleFieldName = StrPub_Field_Name_DenpyouKind
                    If .ShowDialog(Me) = DialogResult.OK Then
                        ' The returned search key array is cloned so Cls_SearchKeyList does not
                        ' share the dialog's array, which goes out of use when the Using block
                        ' disposes the form.
                        Cls_SearchKeyList = CType(.SearchKeyList.Clone, NSD_DATA_SearchKeyInfo())
                        With NUD_DispData
                            ' The maximum count label is refreshed from the new list length before
                            ' moving to the first record.
                            Call SetLbl_MaxDataCount(Cls_SearchKeyList.Length)
                            If .Value = 1 Then
                                'すでに１件目を表示していた場合手動でデータを表示する
                                'すでに１件目を表示していた場合バリューの値を１に設定し直しても変更されないためイベントが走らない為
                                Disp_SearchData(NSD_PG_SearchDataNoStyle.Data_First, 0, -1)
                            Else
                                '１件目ではなかった場合バリューの値を１に設定するとイベントが走り１件目が表示される
                                .Value = 1
                            End If

                            ' Focus moves to the automatic slip number box only when exactly one
                            ' record came back and that box exists.
                            If Cls_SearchKeyList IsNot Nothing AndAlso
                                Cls_SearchKeyList.Length = 1 AndAlso
                                Cls_TextBox_JDenpyouNo IsNot Nothing Then
                                '自動字伝票データが存在すればフォーカスを設定
                                Cls_TextBox_JDenpyouNo.Focus()
                            End If
                        End With
                        BlnRef_SelectData = True
                    End If
                End With
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only a text box whose dialog Tag holds an NSDMonthCalendar is handled; any other sub-dialog
    ''' is left open and untouched.
    ''' </summary>
    Private Sub SubFormClose(sender As Object)
        Try
            'カレンダーを閉じたタイミングでカレンダーのダイアログフォームは破棄
            With CType(sender, NSDTextBox)
                If .SetDialogForm IsNot Nothing AndAlso
                    .SetDialogForm.Tag IsNot Nothing AndAlso
                    TypeOf .SetDialogForm.Tag Is NSDMonthCalendar Then
                    ' After disposal a fresh Dialog_Calender is built and its Month_Calender
                    ' stored in Tag, so the text box again has a calendar dialog ready for the
                    ' next use.
                    Dispose_SubForm(CType(sender, NSDTextBox))
                    .SetDialogForm = New Dialog_Calender
                    .SetDialogForm.Tag = CType(.SetDialogForm, Dialog_Calender).Month_Calender
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Disposes the calendar held in Tag before the dialog form itself, then clears both references
    ''' so later checks on SetDialogForm see Nothing.
    ''' </summary>
    Private Sub Dispose_SubForm(ByRef ClsRef_TextBox As NSDTextBox)
        Try
            With ClsRef_TextBox
                If .SetDialogForm IsNot Nothing Then
                    If .SetDialogForm.Tag IsNot Nothing AndAlso
                        TypeOf ClsRef_TextBox.SetDialogForm.Tag Is NSDMonthCalendar Then
                        Dim SetCalendar As NSDMonthCalendar = CType(.SetDialogForm.Tag, NSDMonthCalendar)
                        SetCalendar.Dispose()
                        SetCalendar = Nothing
                        .SetDialogForm.Tag = Nothing
                    End If
                    .SetDialogForm.Dispose()
                    .SetDialogForm = Nothing
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Handles the help list result: on OK the first entry of its SearchKeyList gives the record
    ''' number, and the calling text box supplies the item index and style to fill.
    ''' </summary>
    Private Sub HelpListResultEvent(sender As Object, e As SFrm_HelpList.NSD_HELPLIST_RESULT_STYLE)
        Try
            Select Case e
                Case SFrm_HelpList.NSD_HELPLIST_RESULT_STYLE.Style_OK
                    Dim IntTableNo As TableNo = TableNo.Tbl_ServerKanri
                    Dim IntStyleNo As Integer = 0
                    Dim LngDataNo As Long = 0
                    Dim IntIndexNo As Integer = 0

                    With CType(sender, SFrm_HelpList)
                        IntTableNo = CType(.TableNo, TableNo)
                        LngDataNo = .SearchKeyList(0).Int64_RecodeNo
                        IntIndexNo = CType(.Caller, NSDTextBox).IndexNo
                        IntStyleNo = CType(.Caller, NSDTextBox).StyleNo
                    End With
                    ' A StyleNo of -1 is mapped to style 0 before the write definition is looked
                    ' up.
                    If IntStyleNo = -1 Then IntStyleNo = 0

                    '取得した情報から画面にセットすべき値を設定
                    SetData_AnyCtrl(LngDataNo, CInt(IntTableNo), IntStyleNo, IntIndexNo)
                Case SFrm_HelpList.NSD_HELPLIST_RESULT_STYLE.Style_Cancel
                    '取得した情報は使わないので何もしない
            End Select
            ' Caller is cleared for both OK and Cancel, so the dialog keeps no reference to the
            ' text box afterwards.
            CType(sender, SFrm_HelpList).Caller = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the chosen record from its table, then fills every text box in the same input group as
    ''' the calling item from that item's link specification.
    ''' </summary>
    Private Sub SetData_AnyCtrl(IntVal_Int64_DataRecodeNo As Long, IntVal_TableNo As Integer, IntVal_StyleNo As Integer, IntVal_IndexNo As Integer)
        'テーブルから該当データを取得し指定された連結項目に指定された設定情報を結合する。
        Try
            Dim NowData As Object = Nothing

            ' The file number is resolved from the table name, so IntVal_TableNo must index a
            ' table known to ClsPub_DataFile; a failed read leaves every control unchanged.
            Dim FileInfo As NSD_DataFileInfo = ClsPub_DataFile.GetFileInfo(ClsPub_DataFile.UseTableName(IntVal_TableNo).Name)
            Dim TmpInt As Integer = 0
            If ClsPub_DataFile.Read_DataFile(NowData, TmpInt, FileInfo.FileNo, IntVal_Int64_DataRecodeNo, Nothing) = True Then
                ' The definitions come from the main table for the given style; SetTableIndexWrite
                ' maps each item position to the index of its text box in Cls_NowDenpyouKind.
                Dim SetTableWrite As NSDTableItemInputInfo = ClsPub_SystemTableWrite(CInt(IntCls_MainTableNo), IntVal_StyleNo)
                Dim SetTableIndexWrite As NSDTableItemIndexInfo = ClsPub_SystemTableWrite.TableCtrlIndex(CInt(IntCls_MainTableNo), IntVal_StyleNo)

                ' Group -1 means the calling item is not grouped, and then no field is filled.
                If SetTableWrite.Items(IntVal_IndexNo).Int_GroupNo <> -1 Then
                    Dim FieldCnt As Integer = 0
                    Dim BeforeLinkField As String() = Nothing
                    For FieldCnt = 0 To SetTableWrite.Items.Length - 1
                        If SetTableWrite.Items(IntVal_IndexNo).Int_GroupNo = SetTableWrite.Items(FieldCnt).Int_GroupNo Then
                            If NSDIsNullOrEmpty(SetTableWrite.Items(FieldCnt).Str_LinkFieldNo) = False Then
                                Dim AndValue As String = Nothing
                                ' The link spec is a list of alternatives split on "O", each being
                                ' parts joined by "+"; for example "'No'+3O5" gives "'No'+3" and
                                ' "5".
                                BeforeLinkField = SetTableWrite.Items(FieldCnt).Str_LinkFieldNo.Split(CChar("O"))
                                Dim OrCnt As Integer = 0
                                For OrCnt = 0 To BeforeLinkField.Length - 1
                                    Dim BeforeFieldNo As String() = BeforeLinkField(OrCnt).Split(CChar("+"))
                                    For AndCnt As Integer = 0 To BeforeFieldNo.Length - 1
                                        ' A numeric part is a field number of the linked table and
                                        ' its value is read from the record by reflection; any
                                        ' other nonempty part is literal text with its single
                                        ' quotes removed.
                                        If NSDIsNullOrEmpty(BeforeFieldNo(AndCnt)) = True OrElse IsNumeric(BeforeFieldNo(AndCnt)) = False Then
                                            If NSDIsNullOrEmpty(BeforeFieldNo(AndCnt)) = False Then
                                                '初めのシングルコーテーション消去
                                                Dim ReplaceValue As String = BeforeFieldNo(AndCnt).Replace("'", "")
                                                If String.IsNullOrEmpty(ReplaceValue) = False Then
                                                    AndValue = AndValue & ReplaceValue
                                                End If
                                            End If
                                        Else
                                            '指定されているフィールド名を設定
                                            Dim FieldName As String = ClsPub_SystemTableWrite.GetTableFieldName(CType(SetTableWrite.Items(FieldCnt).Int_LinkTableNo, TableNo), CInt(BeforeFieldNo(AndCnt)), -1)
                                            AndValue = AndValue & NowData.GetType.GetField(FieldName).GetValue(NowData)
                                        End If
                                    Next
                                    ' The first alternative that produces a nonempty string is
                                    ' used, so in the example field 5 is read only when "'No'+3"
                                    ' comes out empty.
                                    If NSDIsNullOrEmpty(AndValue) = False Then
                                        '値が設定されるルートだった場合、今後のルートをチェックせず値のセットを行う。
                                        Exit For
                                    End If
                                Next
                                ' STYLE_CHANGE keeps the built value as is, replacing the box
                                ' text; the two ADD styles prefix it with the box's current
                                ' content.
                                Select Case SetTableWrite.Items(FieldCnt).Int_LinkSelectStyle
                                    Case NSD_FIELDINFO_LINK_SELECT_STYLE.STYLE_CHANGE

                                    ' ADD_Unit keeps only the digits and the characters '.', ','
                                    ' and '-' of the current text, so "1,200円" followed by a
                                    ' linked "kg" becomes "1,200kg".
                                    Case NSD_FIELDINFO_LINK_SELECT_STYLE.STYLE_ADD_Unit
                                        Dim NowValue As String = Cls_NowDenpyouKind.Cls_TextBox(SetTableIndexWrite.Items(FieldCnt)).SetTextBox.Text
                                        If String.IsNullOrEmpty(NowValue) = False Then
                                            Dim SetValue As String = Nothing
                                            For ValueInputCnt As Integer = 0 To NowValue.Length - 1
                                                Dim BlnNoCheck As Boolean = False
                                                Dim StrCheck As String = NowValue.Substring(ValueInputCnt, 1)
                                                If IsNumeric(StrCheck) = True Then
                                                    BlnNoCheck = True
                                                Else
                                                    Select Case NowValue.Substring(ValueInputCnt, 1)
                                                        Case "."
                                                            BlnNoCheck = True
                                                        Case ","
                                                            BlnNoCheck = True
                                                        Case "-"
                                                            BlnNoCheck = True
                                                    End Select
                                                End If
                                                If BlnNoCheck = True Then
                                                    SetValue = SetValue & StrCheck
                                                End If
                                            Next
                                            AndValue = SetValue & AndValue
                                        End If

                                    ' ADD_LAST puts the whole current text in front, so the linked
                                    ' value is appended at the end.
                                    Case NSD_FIELDINFO_LINK_SELECT_STYLE.STYLE_ADD_LAST
                                        AndValue = Cls_NowDenpyouKind.Cls_TextBox(SetTableIndexWrite.Items(FieldCnt)).SetTextBox.Text & AndValue
                                End Select
                                Cls_NowDenpyouKind.Cls_TextBox(SetTableIndexWrite.Items(FieldCnt)).SetTextBox.Text = AndValue
                                ' When the clear flag is set and the box just filled is the
                                ' watched TxtCls_SettingCheckTextBox, the paired
                                ' TxtCls_SettingClearTextBox is emptied.
                                If BlnCls_SetData_AnyCtrl_LinkTextClear = True AndAlso
                                    TxtCls_SettingCheckTextBox IsNot Nothing AndAlso
                                    Cls_NowDenpyouKind.Cls_TextBox(SetTableIndexWrite.Items(FieldCnt)).SetTextBox Is TxtCls_SettingCheckTextBox AndAlso
                                    TxtCls_SettingClearTextBox IsNot Nothing Then
                                    TxtCls_SettingClearTextBox.Text = ""
                                End If
                                ' For SetIDValue items the record number is also kept in the text
                                ' box Tag alongside the displayed text.
                                If SetTableWrite.Items(FieldCnt).Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue Then

                                    Cls_NowDenpyouKind.Cls_TextBox(SetTableIndexWrite.Items(FieldCnt)).SetTextBox.Tag = IntVal_Int64_DataRecodeNo

                                End If
                            End If
                        End If
                    Next
                End If

            End If

        Catch ex As Exception
            ' Unlike the other handlers here, a failure while filling controls is reported to the
            ' user in a message box.
            MessageBox.Show(Me, ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a condition rule's value into the target control chosen by IntVal_ChangeNo, picking
    ''' the branch from the control's runtime type; controls of other types are ignored.
    ''' </summary>
    Private Sub ChangeCtrlConditions(ByRef ClsRef_DInfo As NSD_PG_Text_DenpyoInfo, IntVal_ChangeNo As Integer, StrVal_ChangeValue As String)
        Try
            Select Case True
                Case TypeOf ClsRef_DInfo.Cls_CtrlList(IntVal_ChangeNo) Is NSDTextBox
                    Dim SetTxtBox As NSDTextBox = CType(ClsRef_DInfo.Cls_CtrlList(IntVal_ChangeNo), NSDTextBox)
                    SetTxtBox.SetTextBox.Text = StrVal_ChangeValue
                    ' TextBox_LostFocus_Sub runs so the new text goes through the same handling as
                    ' when the user leaves the box.
                    TextBox_LostFocus_Sub(SetTxtBox)
                Case TypeOf ClsRef_DInfo.Cls_CtrlList(IntVal_ChangeNo) Is NSDCheckBox
                    Dim SetNewValue As New NSD_CalcInfo
                    Dim SetChkBox As NSDCheckBox = CType(ClsRef_DInfo.Cls_CtrlList(IntVal_ChangeNo), NSDCheckBox)
                    ' Setting Checked on a different checkbox raises its CheckedChanged, so its
                    ' own rules can run in turn and chain changes across controls.
                    SetChkBox.SetCheckBox.Checked = SetNewValue.CBoolean(StrVal_ChangeValue)

            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Focusing the print button shows its action in the first status label and clears the second.
    ''' </summary>
    Private Sub Btn_Print_GotFocus(sender As Object, e As EventArgs) Handles Btn_Print.GotFocus
        Try
            ToolStripStatusLabel1.Text = "伝票を印刷します。"
            ToolStripStatusLabel2.Text = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The click delegates all printing work to Btn_Print_Click_Sub.
    ''' </summary>
    Private Sub Btn_Print_Click(sender As Object, e As EventArgs) Handles Btn_Print.Click
        Try
            Btn_Print_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub
End Class
