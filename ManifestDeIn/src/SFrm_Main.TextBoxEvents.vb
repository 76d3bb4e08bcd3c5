' Handles the events of the NSDTextBox controls on the main slip-entry form. Focus changes
' recolour the group boxes listed as the box's labels, and text changes recalculate
' auto-calculated items. Losing focus enables the write button when the text differs from its
' stored value and applies the item's conditional control changes. Key handlers route configured
' keys to help, record navigation, write and delete actions, and SearchLinkData looks up a linked
' master record. The handlers share per-item reentry flags, each box's SetCheckObject marker, the
' current slip kind in Cls_NowDenpyouKind and the settings in Mdl_Common, and each handler absorbs
' its own exceptions.
Imports NSD_DenpyoDataInfo
Imports NSDDataFile
Imports NSDSystemTable
Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

#Region "クラス変数宣言"

    '' <summary>項目チェックの種類(項目チェック)</summary>

    '' <summary>項目チェックの種類(未チェック)</summary>

    '' <summary>現在の表示データの伝票情報(伝票の種類情報)</summary>

    '' <summary>現在のマスタテーブルの種類(１行目のデータ情報の取得)</summary>

    '' <summary>自社伝票Noのコントロール</summary>

    '' <summary>フォーム閉じる時On</summary>

#End Region

#Region "テキストボックスGotFocus処理"

    ''' <summary>
    ''' [機能]  テキストボックスフォーカス得た時処理
    ''' </summary>
    ''' <param name="sender">イベントを発生させたコントロール</param>
    ''' <param name="e">イベントを発生させた情報</param>
    ''' <remarks></remarks>
    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As EventArgs)

        ' If sender is not an NSDTextBox, the cast throws and the empty Catch absorbs it, so the
        ' box simply gets no highlight.
        Try
            'テキストボックス情報を設定
            Dim ClsTextBox As NSDTextBox
            ClsTextBox = CType(sender, NSDTextBox)

            'テキストボックに色を設定
            TextBox_BorderColor(ClsTextBox, True)

            'テキストボックス情報を設定
            sender = CType(ClsTextBox, Object)

        Catch Exp As Exception

        End Try

    End Sub

#End Region

#Region "テキスト変更時の処理"
    ''' <summary>
    ''' テキストボックステキスト変更処理
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub TextBox_TextChanged(ByVal sender As Object,
                                    ByVal e As EventArgs)

        ' Recomputes the value of an auto-calculated item. Source items are refreshed first, then
        ' the operands are folded left to right into a Decimal that is written back as text.
        Try
            'テキストボックスクラスを設定
            Dim ClsTextBox As NSDTextBox
            ClsTextBox = CType(sender, NSDTextBox)

            '項目情報を取得
            If (ClsTextBox.SetObject IsNot Nothing) Then
                '項目情報を設定
                Dim ClsText_Info As NSD_PG_Text_DenpyoInfo
                ' SetObject holds the item definition together with Cls_CtrlList, the list of
                ' controls for the slip. All index arrays on the item refer to positions in that
                ' list.
                ClsText_Info = CType(ClsTextBox.SetObject, NSD_PG_Text_DenpyoInfo)

                Dim ClsText_ItemInfo As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
                ClsText_ItemInfo = ClsText_Info.Cls_Item

                'テキストチェック中のではない
                If (ClsText_ItemInfo.Bln_TextBox_TextChanged = False) Then
                    ' Bln_TextBox_TextChanged is set for the whole calculation and reset in
                    ' Finally. While it is True, any nested call for the same item does nothing:
                    ' for example, a cycle in which A lists B as a source and B lists A returns at
                    ' A instead of recursing forever.
                    Try
                        'チェック中に設定
                        ClsText_ItemInfo.Bln_TextBox_TextChanged = True

                        Dim IntCnt As Integer = 0

                        '自動計算コントロールか
                        If (ClsText_ItemInfo.Int_AutoCalcSourceIndexNo IsNot Nothing) Then
                            ' Each source control is recalculated recursively before this item
                            ' reads their texts, so chained totals are already current.
                            For IntCnt = 0 To ClsText_ItemInfo.Int_AutoCalcSourceIndexNo.Length - 1
                                Dim ClsTextInfo As NSDTextBox
                                ClsTextInfo = CType(ClsText_Info.Cls_CtrlList(ClsText_ItemInfo.Int_AutoCalcSourceIndexNo(IntCnt)), NSDTextBox)
                                '自動計算コントロールのテキスト変更をする
                                TextBox_TextChanged(ClsTextInfo, e)
                            Next
                        End If

                        '自動計算か
                        If (ClsText_ItemInfo.Bln_AutoCalc AndAlso
                                ClsText_ItemInfo.Int_AutoCalcItemIndex IsNot Nothing AndAlso
                                ClsText_ItemInfo.Int_AutoCalcItemFormulaNo IsNot Nothing) Then
                            ' Only positions present in both arrays are used. With 4 formula
                            ' numbers and 3 item indexes, Int_MaxCnt becomes 2.
                            Dim Int_MaxCnt = ClsText_ItemInfo.Int_AutoCalcItemFormulaNo.Length - 1
                            If (Int_MaxCnt > ClsText_ItemInfo.Int_AutoCalcItemIndex.Length - 1) Then
                                Int_MaxCnt = ClsText_ItemInfo.Int_AutoCalcItemIndex.Length - 1
                            End If

                            ' Starts True and stays True only if the first field and every operand
                            ' are empty.
                            Dim BlnnResult As Boolean = True

                            '１つめのコントロール位置
                            Dim FirstData As Object = CType(ClsText_Info.Cls_CtrlList(ClsText_ItemInfo.Int_AutoCalcItemIndex(0)), NSDTextBox).SetTextBox.Text
                            ' The first operand is the starting value, so formula number 0 is
                            ' never read.
                            If (Mdl_Common.NSDIsNullOrEmpty(CStr(FirstData)) = False) Then
                                BlnnResult = False
                            End If

                            '未入力か
                            If (IsNumeric(FirstData) = False) Then
                                ' A non-numeric or empty first field counts as 0, so "abc" + 5
                                ' gives 5.
                                FirstData = 0
                            End If

                            ' Operations apply strictly in list order with no precedence. With
                            ' first field 2 and operands (Plus 3, Multiplication 4), the result is
                            ' (2+3)*4 = 20, not 14. Empty operands are skipped entirely rather
                            ' than treated as 0.
                            For IntCnt = 1 To Int_MaxCnt
                                Dim TextBoxItemData As Object
                                ' A configured constant in Str_AutoCalcItemValue takes the place
                                ' of that position's control text.
                                TextBoxItemData = ClsText_ItemInfo.Str_AutoCalcItemValue(IntCnt)

                                If (TextBoxItemData Is Nothing) Then
                                    TextBoxItemData = CType(ClsText_Info.Cls_CtrlList(ClsText_ItemInfo.Int_AutoCalcItemIndex(IntCnt)), NSDTextBox).SetTextBox.Text
                                End If

                                '計算対象かどうか
                                If (Mdl_Common.NSDIsNullOrEmpty(CStr(TextBoxItemData)) = False) Then
                                    BlnnResult = False
                                    '未入力か
                                    If (IsNumeric(TextBoxItemData) = False) Then
                                        TextBoxItemData = 0
                                    End If

                                    ' A formula number not listed here leaves the running value as
                                    ' it is, but the operand still counts as entered.
                                    Select Case ClsText_ItemInfo.Int_AutoCalcItemFormulaNo(IntCnt)
                                        Case NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                            FirstData = CType(FirstData, Decimal) + CType(TextBoxItemData, Decimal)

                                        Case NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Minus
                                            FirstData = CType(FirstData, Decimal) - CType(TextBoxItemData, Decimal)

                                        Case NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Multiplication
                                            FirstData = CType(FirstData, Decimal) * CType(TextBoxItemData, Decimal)

                                        ' A zero divisor throws here. The inner Catch clears the
                                        ' target's text.
                                        Case NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Division
                                            FirstData = CType(FirstData, Decimal) / CType(TextBoxItemData, Decimal)
                                    End Select
                                End If
                            Next

                            ' The result is cleared here only when the first field and every operand
                            ' were empty. Any entered operand, even a non-numeric one, produces a
                            ' number.
                            If (BlnnResult) Then
                                '未入力
                                ClsTextBox.SetTextBox.Text = Nothing

                            Else
                                ' No rounding or formatting is applied, so 10 / 3 is written with
                                ' all Decimal digits. A Decimal overflow lands in the general
                                ' Catch and leaves the target text unchanged.
                                ClsTextBox.SetTextBox.Text = CType(FirstData, String)
                            End If
                        End If

                    Catch ex As DivideByZeroException
                        '計算できないため未入力にする
                        ClsTextBox.SetTextBox.Text = Nothing

                    Catch ex As Exception

                    Finally
                        'チェックフラグを未チェックに設定
                        ClsText_ItemInfo.Bln_TextBox_TextChanged = False
                    End Try
                End If
            End If

            'テキストボックス情報を解放
            ClsTextBox = Nothing

        Catch Exp As Exception

        End Try

    End Sub

#End Region

#Region "テキストボックスLostFocus処理"

    ''' <summary>
    ''' [機能]  テキストボックスフォーカス失う時処理
    ''' </summary>
    ''' <param name="sender">イベントを発生させたコントロール</param>
    ''' <param name="e">イベントを発生させた情報</param>
    ''' <remarks></remarks>
    Private Sub TextBox_LostFocus(ByVal sender As Object, ByVal e As EventArgs)

        ' While the form is closing, no checks run, so closing does not set off condition changes
        ' or enable the write button.
        Try
            'フォーム閉じかどうか
            If (BlnCls_Form1_FormClosing = False) Then

                '項目チェック処理
                TextBox_LostFocus_Sub(sender)
            End If

        Catch Exp As Exception

        End Try

    End Sub

    ''' <summary>
    ''' [機能]テキストボックスフォーカス失う時処理
    ''' </summary>
    ''' <param name="sender">イベントを発生させたコントロール</param>
    ''' <remarks></remarks>
    Private Sub TextBox_LostFocus_Sub(ByVal sender As Object)
        ' On focus loss, compares the text with the stored value to enable writing, removes the
        ' highlight, and applies each matching input condition of the item.
        Try
            'テキストボックスのクラスを設定
            Dim ClsTextBox As NSDTextBox
            ClsTextBox = CType(sender, NSDTextBox)

            ' SetCheckObject is the per-box reentry marker. Work runs only when it is Nothing, so
            ' a focus loss raised while conditions are being applied to this box is ignored.
            Try
                '未チェックの場合
                If (ClsTextBox.SetCheckObject Is Nothing) Then

                    ' チェック中に設定する(項目チェック)
                    ClsTextBox.SetCheckObject = CstIntCls_ConditionsCheck

                    'テキストボックスを取得
                    Dim textbox1 As TextBox
                    textbox1 = CType(sender, NSDTextBox).SetTextBox

                    'フォーカスを失う前の入力値を設定
                    Dim StrOldText As String

                    ' With no stored value the comparison uses Nothing. VB treats Nothing as equal
                    ' to "", so an empty box without a stored value does not enable the write
                    ' button.
                    StrOldText = Nothing

                    '比較の入力値を取得する
                    If (CType(sender, NSDTextBox).SetInputCheckObject IsNot Nothing) Then
                        StrOldText = CType(sender, NSDTextBox).SetInputCheckObject.ToString
                    End If

                    If (StrOldText <> textbox1.Text) Then
                        '書込みボタン使用可にする
                        SetEnabled_WriteButton(True)

                    Else

                    End If

                    ' Clears the highlight set in TextBox_GotFocus by painting the label group
                    ' boxes white.
                    ClsTextBox = CType(sender, NSDTextBox)
                    'テキストボックスに色を設定
                    TextBox_BorderColor(ClsTextBox, False)
                    'テキストボックス情報を設定
                    sender = CType(ClsTextBox, Object)

                    'テキストボックスの項目情報を取得
                    If (ClsTextBox.SetObject IsNot Nothing) Then
                        '項目情報を設定
                        Dim ClsText_Info As NSD_PG_Text_DenpyoInfo
                        ClsText_Info = CType(ClsTextBox.SetObject, NSD_PG_Text_DenpyoInfo)

                        Dim ClsText_ItemInfo As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
                        ClsText_ItemInfo = ClsText_Info.Cls_Item

                        ' An exception inside one condition stops the rest of the conditions for
                        ' this box without affecting the marker cleanup below.
                        Try
                            Dim IntCnt As Integer = 0

                            '項目の入力チェックがあるか
                            If (ClsText_ItemInfo.Cls_Conditions IsNot Nothing) Then
                                Dim BlnChangeFlg As Boolean = False
                                ' Every condition is tested independently and in array order.
                                ' Several can fire in one pass, and ChangeCtrlConditions runs for
                                ' each in turn, so a later one can override an earlier change.
                                For IntCnt = 0 To ClsText_ItemInfo.Cls_Conditions.Length - 1
                                    Dim ClsChangeInfo As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions
                                    ClsChangeInfo = ClsText_ItemInfo.Cls_Conditions(IntCnt)

                                    BlnChangeFlg = False
                                    Dim StrCheckValues() As String
                                    ' An empty Str_Value yields one Nothing element. Since Nothing
                                    ' equals "" in VB, Equal then fires only for an empty box.
                                    If (NSDIsNullOrEmpty(ClsChangeInfo.Str_Value)) Then
                                        ReDim StrCheckValues(0)
                                    Else
                                        ' Values are split on commas without trimming. "A, B"
                                        ' gives "A" and " B", so text "B" would not match the
                                        ' second value.
                                        StrCheckValues = ClsChangeInfo.Str_Value.Split(CType(",", Char))
                                    End If

                                    Dim ListCnt As Integer
                                    ListCnt = 0
                                    '比較方法により判定を行う
                                    Select Case ClsChangeInfo.Int_FormulaNo
                                        ' Equal fires when the text matches any listed value. With
                                        ' "A,B", text "B" fires and "C" does not.
                                        Case NSD_DenpyoDataInfo.NSD_D_DDI_FORMULA_NO.NO_Equal
                                            For ListCnt = 0 To StrCheckValues.Length - 1
                                                If (StrCheckValues(ListCnt) = ClsTextBox.SetTextBox.Text) Then
                                                    BlnChangeFlg = True
                                                    Exit For
                                                End If
                                            Next

                                        ' NotEqual fires only when the text matches none of the
                                        ' values. With "A,B", "C" fires and "A" does not. Other
                                        ' formula numbers never fire.
                                        Case NSD_DenpyoDataInfo.NSD_D_DDI_FORMULA_NO.NO_NotEqual
                                            Dim BlnCheck As Boolean = False

                                            For ListCnt = 0 To StrCheckValues.Length - 1
                                                If (StrCheckValues(ListCnt) = ClsTextBox.SetTextBox.Text) Then
                                                    BlnCheck = True
                                                    Exit For
                                                End If
                                            Next

                                            If (BlnCheck = False) Then
                                                BlnChangeFlg = True
                                            End If

                                    End Select

                                    '変更がある場合
                                    If (BlnChangeFlg) Then

                                        '項目の変更をする
                                        ChangeCtrlConditions(ClsText_Info, ClsChangeInfo.Int_Change_No, ClsChangeInfo.Str_ChangeValue)
                                    End If
                                Next
                            End If

                        Catch ex As Exception

                        Finally
                        End Try
                    End If
                End If
            Catch Exp As Exception

            Finally
                ' The marker is cleared for the next focus loss unless code run during the checks
                ' left it at CstIntCls_ConditionsNotRun, in which case that value is kept.
                If Not (ClsTextBox.SetCheckObject = CstIntCls_ConditionsNotRun) Then
                    'チェックフラグを未に設定する
                    ClsTextBox.SetCheckObject = Nothing
                End If
            End Try

            'テキストボックス情報を解放
            ClsTextBox = Nothing

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "次のコードへ移る、LinkDataを取得する"
    ''' <summary>
    ''' [機能]関連情報がある項目の場合、次のコードへ移る時（タブフォーカス移動時）
    '''               データ取得処理を行う
    ''' </summary>
    ''' <param name="IntRef_AfterCount">IntRef_AfterCount</param>
    ''' <param name="ClsRef_TextBox">ClsRef_TextBox</param>
    ''' <returns>Boolean値（True:成功した場合,False:失敗した場合）</returns>
    ''' <remarks></remarks>
    Private Function SearchLinkData(ByRef IntRef_AfterCount As Integer,
                                    ByRef ClsRef_TextBox As NSDTextBox) As Boolean

        ' The function reports True for every path that finishes, including no link, empty input,
        ' auto-search off and a failed lookup. It reports False only when an exception occurs.
        SearchLinkData = False

        Try
            SearchLinkData = True

            '関連情報が設定されていない場合
            If (ClsRef_TextBox.SetLinkInfoObject Is Nothing) Then Exit Function

            Dim StrSearchData As String = ClsRef_TextBox.SetTextBox.Text

            '入力値がない場合
            If (NSDIsNullOrEmpty(StrSearchData)) Then Exit Function

            Dim Cls_LinkInfo As NSD_PG_CtrlInfo.NSD_PG_Text_LinkInfo
            Cls_LinkInfo = CType(ClsRef_TextBox.SetLinkInfoObject, NSD_PG_CtrlInfo.NSD_PG_Text_LinkInfo)
            ' BlnVal_Result is set after the lookup and tells whether one unique record was found.
            Dim BlnVal_Result As Boolean

            '自動検索しない場合
            If (Cls_LinkInfo.BlnCls_AutoSearch = False) Then Exit Function

            '通常のテーブル検索を行う
            Dim Cls_AllFieldList As NSDDataFile.NSD_DataFileInfo

            Dim IntCnt_ListNo As Integer
            Dim IntVal_MGNo As Integer = 0

            'コントロールのコード
            StrSearchData = StrSearchData.Trim
            '桁数未満の場合
            If (Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(Cls_LinkInfo.IntCls_LinkTableNo) = True) _
                    AndAlso (Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(Cls_LinkInfo.IntCls_LinkTableNo) > StrSearchData.Length) Then

                ' When the link table has a fixed code length, shorter input is zero-padded on the
                ' left. With a length of 5, " 12 " is trimmed to "12" and becomes "00012".
                StrSearchData = StrSearchData.PadLeft(Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(Cls_LinkInfo.IntCls_LinkTableNo), CChar("0"))
            End If
            Cls_AllFieldList = Mdl_Common.ClsPub_DataFile.GetFileInfo(Cls_LinkInfo.IntCls_LinkTableNo)
            ' Search info 0 of the link table is always used. Its field count sets the size of
            ' both the match styles and the key array.
            Dim IntCnt_List As Integer = Cls_AllFieldList.SearchInfo(IntVal_MGNo).FieldNames.Length

            '検索の設定をする
            Dim SearchFlg(IntCnt_List - 1) As NSD_SEARCH_GET_STYLE
            Dim ListCnt2 As Integer
            ' Every key field is matched for equality.
            For ListCnt2 = 0 To SearchFlg.Length - 1
                SearchFlg(ListCnt2) = NSD_SEARCH_GET_STYLE.GET_EQUAL
            Next

            Dim StrExtend As String

            ' This evaluates to "10", which is prefixed to the code, so "00012" is searched as
            ' "1000012".
            StrExtend = System.Convert.ToString(10).PadLeft(2, CChar("0"))

            Dim CLS_SearchKeyInfo As New NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO

            ' Each key field of the search info receives the same single value, the prefixed code.
            ReDim CLS_SearchKeyInfo.Item(IntCnt_List - 1)
            For IntCnt_ListNo = 0 To IntCnt_List - 1
                CLS_SearchKeyInfo.Item(IntCnt_ListNo) = New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO
                With CLS_SearchKeyInfo.Item(IntCnt_ListNo)
                    .FieldName = CStr(Cls_AllFieldList.SearchInfo(IntVal_MGNo).FieldNames(IntCnt_ListNo).Clone)
                    ReDim .SearchData(0)
                    .SearchData(0) = StrExtend & StrSearchData

                End With
            Next

            Dim Cls_DNSearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO
            Cls_DNSearchInfo = Cls_AllFieldList.SearchInfo(IntVal_MGNo)

            Dim Cls_SearchKeyData As Object
            ' Converts the key list into the data file's key form for the link table, and then
            ' into the argument block used by the lookup.
            Cls_SearchKeyData = Mdl_Common.ClsPub_DataFile.SetDataClassSearchKeyData(Cls_AllFieldList, CLS_SearchKeyInfo)


            Dim Cls_ArgumentInfo As New NSDDataFile.NSD_SEARCH_ARGUMENT_INFO
            Cls_ArgumentInfo = Mdl_Common.ClsPub_DataFile.GetArgumentInfo(Cls_AllFieldList, IntVal_MGNo, 0, Cls_SearchKeyData, Cls_DNSearchInfo, Nothing, -1)

            Dim Int_DataCount As Integer
            ' Up to two records are requested; only a result array with exactly one element is
            ' treated as a hit below.
            Int_DataCount = 2

            Dim Cls_SearchDataInfo() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
            BlnVal_Result = False

            If (Mdl_Common.ClsPub_DataFile.GetInputSearchKeyData(Cls_ArgumentInfo,
                                                                 SearchFlg,
                                                                 Cls_DNSearchInfo,
                                                                 IntVal_MGNo,
                                                                 Cls_SearchDataInfo,
                                                                 Int_DataCount,
                                                                 NSDDataFile.NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL,
                                                                 False) = True) Then

                ' Zero matches, or several, leave BlnVal_Result False and fall through to the help
                ' button.
                If (Cls_SearchDataInfo.Length = 1) Then
                    BlnVal_Result = True

                End If
            End If

            ' Loads the found record by its record number into the controls of this box's style
            ' and index.
            If (BlnVal_Result = True) Then
                'データを設定する
                SetData_AnyCtrl(Cls_SearchDataInfo(0).Int64_RecodeNo, Cls_LinkInfo.IntCls_LinkTableNo, ClsRef_TextBox.StyleNo, ClsRef_TextBox.IndexNo)

            Else
                'BtnＨelp_Click実行
                If (ClsRef_TextBox.SetButton IsNot Nothing) Then
                    ' When there is no unique hit, IntRef_AfterCount is reset to 0 and the box's
                    ' help button is clicked so the user can pick a record. Without a button
                    ' nothing further happens.
                    IntRef_AfterCount = 0
                    ClsRef_TextBox.SetButton.PerformClick()
                End If
            End If

        Catch ex As Exception
            SearchLinkData = False
        End Try

    End Function
#End Region

#Region "テキストボックスキー押下時(その他の方向キーにて)処理"

    ''' <summary>
    ''' [機能]  テキストボックスキー押下時(その他の方向キーにて)処理
    ''' </summary>
    ''' <param name="sender">イベントを発生させたコントロール</param>
    ''' <param name="e">     イベントを発生させた情報</param>
    ''' <remarks></remarks>
    Private Sub TextBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        ' The configured key is compared with the full KeyData, so modifiers must match exactly.
        Try

            '書込み画面表示キーの場合
            If e.KeyData = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_ShowWritePg Then
                'コントロール情報取得
                Dim ClsTextBox As NSDTextBox
                ' The run information on the box supplies the button whose click handler opens the
                ' write screen.
                ClsTextBox = CType(sender, NSDTextBox)

                '書込み画面表示ボタン情報が設定されている場合
                If (ClsTextBox.SetOtherFormObject IsNot Nothing) AndAlso
                    (CType(ClsTextBox.SetOtherFormObject, NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo).Cls_Button IsNot Nothing) Then

                    '書込み画面表示動作を実行する
                    FromShow_Button_Click(CType(ClsTextBox.SetOtherFormObject, NSD_PG_CtrlInfo.NSD_PG_OtherFormRunInfo).Cls_Button, Nothing)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region


#Region "テキストボックスキー押下時処理"

    ''' <summary>
    ''' [機能]  テキストボックスキー押下時処理
    ''' </summary>
    ''' <param name="sender">イベントを発生させたコントロール</param>
    ''' <param name="e">     イベントを発生させた情報</param>
    ''' <remarks></remarks>
    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Handles Enter on the last control to write the slip, after blocking the key press for
        ' the configured help and navigation keys.
        Try

            'ヘルプキーの場合、
            If (Mdl_Common.ClsPub_PgInfo IsNot Nothing) AndAlso
                (Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo IsNot Nothing) AndAlso
                (Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo IsNot Nothing) Then
                If (e.KeyData = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList OrElse
                    e.KeyData = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_FirstData OrElse
                    e.KeyData = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_BeforeData OrElse
                    e.KeyData = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_AfterData OrElse
                    e.KeyData = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_LastData) Then

                    ' SuppressKeyPress stops those keys from also reaching the box as typed
                    ' characters. Their actions are handled in the PreviewKeyDown handlers.
                    e.SuppressKeyPress = True

                End If
            End If
            Select Case e.KeyCode


                Case Keys.Return
                    ' Shift+Enter never writes.
                    If (e.Shift = False) Then
                        '最終入力後書込みか
                        If (Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Bln_LastDataInputWrite = True AndAlso
                            Btn_Write.Enabled = True AndAlso
                            Cls_NowDenpyouKind IsNot Nothing AndAlso
                            Cls_NowDenpyouKind.Cls_CtrlMoveInfo IsNot Nothing AndAlso
                            Cls_NowDenpyouKind.Cls_CtrlMoveInfo.Cls_CtrlList IsNot Nothing) Then

                            Dim IntVal_EndIndex As Integer

                            ' The last entry of the control movement list marks the last input.
                            ' The sender must be that same object for WriteData to run.
                            IntVal_EndIndex = Cls_NowDenpyouKind.Cls_CtrlMoveInfo.Cls_CtrlList.Count - 1

                            '最終入力のコントロールであるかどうか
                            If (Cls_NowDenpyouKind.Cls_CtrlMoveInfo.Cls_CtrlList(IntVal_EndIndex).Equals(sender)) Then

                                'データの書込みをする
                                WriteData()
                            End If
                        End If
                    End If

            End Select

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "テキスト用キー押下時処理"

    ''' <summary>
    ''' [機能]  テキストボックスキー押下時処理
    ''' </summary>
    ''' <param name="sender">イベントを発生させたコントロール</param>
    ''' <param name="e">     イベントを発生させた情報</param>
    ''' <remarks></remarks>
    Private Sub TextKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' Adds slip-kind switching with PageUp and PageDown on the own-slip-number box, and the
        ' configured delete key, to the same key suppression as TextBox_KeyDown.
        Try

            'ヘルプキーの場合、
            If (Mdl_Common.ClsPub_PgInfo IsNot Nothing) AndAlso
                (Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo IsNot Nothing) AndAlso
                (Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo IsNot Nothing) Then
                If (e.KeyData = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList OrElse
                    e.KeyData = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_FirstData OrElse
                    e.KeyData = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_BeforeData OrElse
                    e.KeyData = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_AfterData OrElse
                    e.KeyData = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_LastData) Then

                    e.SuppressKeyPress = True

                End If
            End If
            Select Case e.KeyCode


                ' PageUp moves to the previous slip kind in the combo box, stopping at index 0. On
                ' other boxes it does nothing.
                Case Keys.PageUp
                    Dim ClsTextBox As NSDTextBox

                    ClsTextBox = CType(sender, NSDTextBox)
                    '自社伝票Noにいる場合
                    If (ClsTextBox.IndexNo = Cls_NowDenpyouKind.IntCls_JisyaDenpyouNo_TextBoxIndex) Then

                        '前伝票選択
                        '位置がある場合
                        If (Cmb_DenpyouKind.SelectedIndex <> 0) Then

                            Cmb_DenpyouKind.SelectedIndex -= 1
                        End If

                    Else

                    End If

                    ' The delete-key handling below runs only for keys other than PageUp and
                    ' PageDown.
                    Return


                ' Keys.Next is the PageDown key. It moves to the next slip kind and stops at the
                ' last item.
                Case Keys.Next
                    '自社伝票Noにいる場合
                    If (CType(sender, NSDTextBox).IndexNo = Cls_NowDenpyouKind.IntCls_JisyaDenpyouNo_TextBoxIndex) Then
                        '次伝票選択
                        If (Cmb_DenpyouKind.SelectedIndex < Cmb_DenpyouKind.Items.Count - 1) Then

                            Cmb_DenpyouKind.SelectedIndex += 1
                        End If

                    Else

                    End If

                    Return


                Case Else

                    If (Mdl_Common.ClsPub_PgInfo IsNot Nothing) AndAlso
                (Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo IsNot Nothing) AndAlso
                (Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo IsNot Nothing) Then
                        ' Only KeyCode is compared, so the delete key acts with any modifiers
                        ' held.
                        If (e.KeyCode = Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Delete) Then

                            '削除可能か
                            Dim BlnVal_EnableFlg As Boolean = True

                            ' On the own-slip-number box, deletion is allowed only while that box
                            ' is enabled. Other boxes are always allowed.
                            If Object.Equals(Cls_TextBox_JDenpyouNo, CType(sender, NSDTextBox).SetTextBox) Then
                                BlnVal_EnableFlg = Cls_TextBox_JDenpyouNo.Enabled
                            End If

                            '削除可能な場合
                            If (BlnVal_EnableFlg) Then

                                '削除時処理
                                Dim ClsKeyText As NSDTextBox
                                ClsKeyText = CType(sender, NSDTextBox)
                                With ClsKeyText
                                    If (.SetLinkInfoObject IsNot Nothing) Then

                                        Dim ClsInputInfo As NSDSystemTableWrite.NSDTableItemInputInfo
                                        ' The write-table entries for the main table and this
                                        ' box's style give each item's group and link field, plus
                                        ' the textbox index for each item.
                                        ClsInputInfo = ClsPub_SystemTableWrite.Item(IntCls_MainTableNo, ClsKeyText.StyleNo)

                                        Dim ClsIndexInfo As NSDSystemTableWrite.NSDTableItemIndexInfo
                                        ClsIndexInfo = ClsPub_SystemTableWrite.TableCtrlIndex(IntCls_MainTableNo, ClsKeyText.StyleNo)

                                        Dim IntCnt As Integer
                                        ' Group -1 means no group. Otherwise every item in the
                                        ' same group that has a link field, including this one,
                                        ' has its box cleared, so related code and name fields
                                        ' empty together.
                                        If (ClsInputInfo.Items(ClsKeyText.IndexNo).Int_GroupNo <> -1) Then
                                            For IntCnt = 0 To ClsInputInfo.Items.Length - 1
                                                If ((ClsInputInfo.Items(ClsKeyText.IndexNo).Int_GroupNo = ClsInputInfo.Items(IntCnt).Int_GroupNo) AndAlso
                                                    (NSDIsNullOrEmpty(ClsInputInfo.Items(IntCnt).Str_LinkFieldNo) = False)) Then
                                                    Cls_NowDenpyouKind.Cls_TextBox(ClsIndexInfo.Items(IntCnt)).SetTextBox.Text = Nothing

                                                    ' For items that keep an ID value in Tag, the Tag is
                                                    ' cleared too so that no stale ID remains after the
                                                    ' text is emptied.
                                                    If (ClsInputInfo.Items(IntCnt).Int_Specially_InputStyle = NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetIDValue) Then
                                                        '項目のTagの値を変更する
                                                        Cls_NowDenpyouKind.Cls_TextBox(ClsIndexInfo.Items(IntCnt)).SetTextBox.Tag = Nothing

                                                    End If
                                                End If
                                            Next
                                        End If
                                    End If

                                    '郵便番号であるかどうかをチェックする
                                    If (ClsKeyText.OtherTextChangeStyle = NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_ZipCodeToAddress) Then
                                        '変更元のコントロール
                                        ClsKeyText.SetTextBox.Text = Nothing

                                        Dim ItemInfo As NSD_PG_Text_DenpyoInfo
                                        ' For zip-code boxes the item's text list is searched for
                                        ' the box whose SetOtherTextBox is this box. The address
                                        ' boxes in its ChangeGetTextBox list are then cleared.
                                        ItemInfo = CType(ClsKeyText.SetObject, NSD_PG_Text_DenpyoInfo)

                                        Dim IntCnt_Text As Integer

                                        For IntCnt_Text = 0 To ItemInfo.Cls_TextList.Count - 1
                                            Dim ClsText As NSDTextBox
                                            ClsText = CType(ItemInfo.Cls_TextList(IntCnt_Text), NSDTextBox)

                                            If (Object.Equals(ClsText.SetOtherTextBox, ClsKeyText.SetTextBox) = True) Then
                                                ' Only the first matching entry is handled. A match
                                                ' with no target list ends the search without
                                                ' clearing anything else.
                                                If (ClsText.ChangeGetTextBox Is Nothing) Then
                                                    Exit For
                                                End If

                                                Dim IntCnt2 As Integer

                                                For IntCnt2 = 0 To ClsText.ChangeGetTextBox.Count - 1
                                                    Dim ClsChangeTextBox As NSDTextBox
                                                    ClsChangeTextBox = CType(ClsText.ChangeGetTextBox(IntCnt2), NSDTextBox)
                                                    '住所の項目を消す
                                                    ClsChangeTextBox.SetTextBox.Text = Nothing
                                                Next
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End With
                            End If
                        End If
                    End If
                    ' Every other key ends here after the optional delete handling.
                    Return
            End Select
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "テキストボックスの色設定処理"

    ''' <summary>
    ''' [機能]ボーダーの色を設定
    ''' </summary>
    ''' <param name="ClsRef_TextBox">テキストボックス</param>
    ''' <param name="BlnVal_GotFocus">True:フォーカスあり,False:フォーカスなし</param>
    ''' <remarks></remarks>
    Private Sub TextBox_BorderColor(ByRef ClsRef_TextBox As NSDTextBox,
                                    ByVal BlnVal_GotFocus As Boolean)

        ' Colours only the group boxes found in the label list; other label controls are skipped.
        ' Focus uses the box's GotFocus_LabelColor, and focus loss uses white.
        Try
            With ClsRef_TextBox

                'コントロールラベル情報が設定されている場合
                If (.LabelCtrlList IsNot Nothing) Then

                    Dim IntCnt As Integer
                    For IntCnt = 0 To .LabelCtrlList.Count - 1
                        'コントロールがグループボックスの場合
                        If (TypeOf (.LabelCtrlList(IntCnt)) Is NSDGroupBox.NSDGroupBox) Then
                            Dim ClsGroupBox As NSDGroupBox.NSDGroupBox
                            ClsGroupBox = CType(.LabelCtrlList(IntCnt), NSDGroupBox.NSDGroupBox)

                            'フォーカスあり場合
                            If (BlnVal_GotFocus) Then
                                ' Update forces an immediate repaint so the colour shows without
                                ' waiting for the next paint cycle.
                                ClsGroupBox.BorderColor = ClsRef_TextBox.GotFocus_LabelColor
                            Else
                                '白色にする
                                ClsGroupBox.BorderColor = Color.White
                            End If

                            'ボーダーの色を更新
                            ClsGroupBox.Update()
                            ClsGroupBox = Nothing

                        End If
                    Next
                End If
            End With

        Catch Exp As Exception

        End Try

    End Sub

#End Region

#Region "データ検索系テキストボックスキー押下時処理"

    ''' <summary>
    ''' [機能]  テキストボックスキー押下時処理
    ''' </summary>
    ''' <param name="sender">イベントを発生させたコントロール</param>
    ''' <param name="e">     イベントを発生させた情報</param>
    ''' <remarks></remarks>
    Private Sub Txt_SearchTextBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

        Try

            ' The Case values are the configured keys in the settings and are tested in order, so
            ' if two functions share a key, the earlier Case wins. Each action runs only while its
            ' button is enabled, so the key follows the button's availability.
            Select Case e.KeyData

                Case Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                    'HELPリストの場合

                    'HELP処理
                    If (Btn_HelpList.Enabled) Then
                        ' Bln_ListFlg starts False for each call to the help routine.
                        Dim Bln_ListFlg As Boolean = False
                        Btn_HelpList_Click_Sub(Bln_ListFlg)

                    End If

                    Return

                Case Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_FirstData
                    '先頭データ取得キーの場合

                    '先頭データ取得処理
                    If (Btn_FirstData.Enabled) Then
                        '先頭データ取得処理を行う
                        Btn_FirstData_Click_Sub()
                    End If

                    Return


                Case Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_BeforeData
                    '前データ取得キーの場合

                    '前データ取得処理
                    If (Btn_BeforeData.Enabled) Then
                        '前データ取得処理を行う
                        Btn_BeforeData_Click_Sub()
                    End If

                    Return


                Case Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_AfterData
                    '次データ取得キーの場合

                    '次データ取得処理
                    If (Btn_NextData.Enabled) Then
                        '次データ取得処理を行う
                        Btn_NextData_Click_Sub()

                        '一覧選択の場合
                        e.IsInputKey = False

                    End If

                    ' After moving to the next record through this key, IsInputKey is set to False
                    ' so the key is not treated as input for the box.
                    Return

                Case Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_LastData
                    '最終データ取得キーの場合

                    '最終データ取得処理
                    If (Btn_LastData.Enabled) Then
                        '最終データ取得処理を行う
                        Btn_LastData_Click_Sub()
                    End If


                    Return


            End Select

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
