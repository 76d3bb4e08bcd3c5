Partial Public Class SFrm_Main

    ''' <summary>変更確認の基準値（チェックボックス）</summary>
    Private ClsCls_CheckBoxBeforeValue As New Dictionary(Of NSDCheckBox, Boolean)

    '********************************************************************************
    '機能：伝票のコントロールと伝票データ（レコード）の間で値を移す
    '引数：(InP)IntVal_Style       : CONtoTBL:コントロール→レコード　BufferToCtrl:レコード→コントロール
    '   　(I/O)ObjRef_Buff         : レコード（Nothing なら伝票種類のレコードを作成して返す）
    '   　(InP)ClsRef_DKind        : 伝票種別コントロール情報
    '   　(InP)IntVal_StyleNo      : 伝票種類（フィールド表のスタイル 1～5）
    '戻値：なし
    '備考：フィールド表の各行のフィールド名（GetTableFieldName）のフィールドに、TableCtrlIndex の
    '      テキストボックス／チェックボックスの値を型（Date_/Int_/Lng_/Sng_/Bln_/Str_）に合わせて移す。
    '      空の日付は Date.MinValue。コンボボックス入力の行はコンボボックスの項目番号（＝キー）を移す。
    '********************************************************************************
    Private Sub SetControlToBuff_Denpyou(ByVal IntVal_Style As NSDClass.NSD_PG_SetCtrlBuffStyle, ByRef ObjRef_Buff As Object, ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal IntVal_StyleNo As Integer)
        Try
            ' Without slip-kind controls nothing moves, and a Nothing buffer stays Nothing.
            If ClsRef_DKind Is Nothing Then Exit Sub
            If ObjRef_Buff Is Nothing Then
                Dim TypLoc_Record As Type = NSDSystemTable.GetTableDataType(IntCls_MainTableNo, IntVal_StyleNo)
                If TypLoc_Record Is Nothing Then Exit Sub
                ' A record is created only when none was passed in. Its type comes from the main
                ' table and style number, so the caller's ByRef argument receives a record of that
                ' style. With no known type, nothing is created.
                ObjRef_Buff = Activator.CreateInstance(TypLoc_Record)
            End If

            ' Input info, control index map and row count all come from the same table and style,
            ' so row N means the same field in each.
            Dim ClsLoc_InputList As NSDSystemTableWrite.NSDTableItemInputInfo = ClsPub_SystemTableWrite(IntCls_MainTableNo, IntVal_StyleNo)
            Dim ClsLoc_IndexList As NSDSystemTableWrite.NSDTableItemIndexInfo = ClsPub_SystemTableWrite.TableCtrlIndex(IntCls_MainTableNo, IntVal_StyleNo)
            ' The loop bound is inclusive: rows 0 through this value are visited.
            Dim IntLoc_MaxIndex As Integer = ClsPub_SystemTableWrite.GetTableFieldMaxCount(IntCls_MainTableNo, IntVal_StyleNo, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All)
            ' Fields are looked up by name on the record's runtime type, so only public fields
            ' with the listed names are moved.
            Dim TypLoc_Buff As Type = ObjRef_Buff.GetType

            For IntLoc_Row As Integer = 0 To IntLoc_MaxIndex
                ' Each row has its own Try. A failing field skips only that row, and the other
                ' rows still move.
                Try
                    Dim ClsLoc_FieldInfo As NSDSystemTableWrite.NSD_PG_TableFieldInfo = Nothing
                    Dim StrLoc_FieldName As String = ClsPub_SystemTableWrite.GetTableFieldName(IntCls_MainTableNo, IntLoc_Row, ClsLoc_FieldInfo, IntVal_StyleNo)
                    If String.IsNullOrEmpty(StrLoc_FieldName) Then Continue For
                    Dim FldLoc As System.Reflection.FieldInfo = TypLoc_Buff.GetField(StrLoc_FieldName)
                    'レコードにないフィールドは移さない
                    If FldLoc Is Nothing Then Continue For
                    ' The slot is the row's index into the slip kind's text box or check box
                    ' array, which need not equal the row number.
                    Dim IntLoc_Slot As Integer = ClsLoc_IndexList.Items(IntLoc_Row)

                    Select Case ClsLoc_InputList.Items(IntLoc_Row).Int_ControlKind
                        Case NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox
                            Dim ClsLoc_Text As NSDTextBox = ClsRef_DKind.Cls_TextBox(IntLoc_Slot)
                            If ClsLoc_Text Is Nothing OrElse ClsLoc_Text.SetTextBox Is Nothing Then Continue For
                            'コンボボックス入力の行
                            Dim CmbLoc As ComboBox = Nothing
                            ' This is a bit test, so the combo box style is found even when
                            ' Int_Specially_InputStyle holds other special styles as well.
                            If (ClsLoc_InputList.Items(IntLoc_Row).Int_Specially_InputStyle And NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue) <> 0 Then
                                CmbLoc = ClsLoc_Text.SetComboBox
                            End If

                            If IntVal_Style = NSDClass.NSD_PG_SetCtrlBuffStyle.CONtoTBL Then
                                If CmbLoc IsNot Nothing Then
                                    ' The combo box's SelectedIndex is stored as the key. For
                                    ' example, no selection stores -1 in an Integer field.
                                    FldLoc.SetValue(ObjRef_Buff, ConvertBuffValue(CmbLoc.SelectedIndex, FldLoc.FieldType))
                                Else
                                    ' ConvertBuffValue turns empty or unreadable date text into
                                    ' Date.MinValue, and empty or non-numeric number text into 0.
                                    FldLoc.SetValue(ObjRef_Buff, ConvertBuffValue(ClsLoc_Text.SetTextBox.Text, FldLoc.FieldType))
                                End If
                            Else
                                Dim ObjLoc_Value As Object = FldLoc.GetValue(ObjRef_Buff)
                                If CmbLoc IsNot Nothing Then
                                    ' The stored value goes back through ConvertBuffValue as an
                                    ' Integer, so a non-numeric value gives key 0.
                                    Dim IntLoc_Key As Integer = CInt(ConvertBuffValue(ObjLoc_Value, GetType(Integer)))
                                    ' A key outside the combo box's items clears both the
                                    ' selection and the text, e.g. key 5 with 3 items.
                                    If IntLoc_Key >= 0 AndAlso IntLoc_Key < CmbLoc.Items.Count Then
                                        CmbLoc.SelectedIndex = IntLoc_Key
                                        ' The text box shows the key number, the same value the
                                        ' combo box side stores.
                                        ClsLoc_Text.SetTextBox.Text = CStr(IntLoc_Key)
                                    Else
                                        CmbLoc.SelectedIndex = -1
                                        ClsLoc_Text.SetTextBox.Text = Nothing
                                    End If
                                ElseIf TypeOf ObjLoc_Value Is Date Then
                                    ' Date.MinValue is the empty-date marker, so it shows as a
                                    ' blank box.
                                    If CDate(ObjLoc_Value) = Date.MinValue Then
                                        ClsLoc_Text.SetTextBox.Text = Nothing
                                    Else
                                        ' The "/" in the format is the current culture's date
                                        ' separator.
                                        ClsLoc_Text.SetTextBox.Text = CDate(ObjLoc_Value).ToString("yyyy/MM/dd")
                                    End If
                                ElseIf ObjLoc_Value Is Nothing Then
                                    ClsLoc_Text.SetTextBox.Text = Nothing
                                Else
                                    ' Other values show through CStr, so numbers use the current
                                    ' culture's formatting and Booleans show as True or False.
                                    ClsLoc_Text.SetTextBox.Text = CStr(ObjLoc_Value)
                                End If
                            End If

                        Case NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                            Dim ClsLoc_Check As NSDCheckBox = ClsRef_DKind.Cls_CheckBox(IntLoc_Slot)
                            If ClsLoc_Check Is Nothing OrElse ClsLoc_Check.SetCheckBox Is Nothing Then Continue For
                            If IntVal_Style = NSDClass.NSD_PG_SetCtrlBuffStyle.CONtoTBL Then
                                FldLoc.SetValue(ObjRef_Buff, ConvertBuffValue(ClsLoc_Check.SetCheckBox.Checked, FldLoc.FieldType))
                            Else
                                ' Field values that are not Boolean are turned into the check
                                ' state by NSD_CalcInfo.CBoolean inside ConvertBuffValue.
                                ClsLoc_Check.SetCheckBox.Checked = CBool(ConvertBuffValue(FldLoc.GetValue(ObjRef_Buff), GetType(Boolean)))
                            End If
                    End Select
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：値をレコードのフィールドの型に変換する
    '引数：(InP)ObjVal_Value : 値（テキスト、項目番号、チェック状態、レコードの値）
    '   　(InP)TypVal_Type   : 変換先の型
    '戻値：変換した値（空・変換できない値は 日付:Date.MinValue、数値:0、Boolean:False）
    '********************************************************************************
    Private Function ConvertBuffValue(ByVal ObjVal_Value As Object, ByVal TypVal_Type As Type) As Object
        Dim StrLoc_Value As String = Nothing
        ' Most branches below work from the text form. A Nothing value keeps Nothing as its text.
        If ObjVal_Value IsNot Nothing Then StrLoc_Value = CStr(ObjVal_Value)

        If TypVal_Type Is GetType(String) Then
            ' String fields get the text as it is, so Nothing stays Nothing and other values take
            ' their CStr form.
            Return StrLoc_Value
        ElseIf TypVal_Type Is GetType(Date) Then
            Dim DateLoc As Date = Date.MinValue
            ' A Date passes through unchanged. Text that Date.TryParse cannot read, such as "abc",
            ' gives Date.MinValue, the same as empty text.
            If TypeOf ObjVal_Value Is Date Then
                DateLoc = CDate(ObjVal_Value)
            ElseIf String.IsNullOrEmpty(StrLoc_Value) OrElse Date.TryParse(StrLoc_Value, DateLoc) = False Then
                DateLoc = Date.MinValue
            End If
            Return DateLoc
        ElseIf TypVal_Type Is GetType(Boolean) Then
            ' A real Boolean passes through. Anything else, such as check text, goes to
            ' NSD_CalcInfo.CBoolean as text.
            If TypeOf ObjVal_Value Is Boolean Then Return CBool(ObjVal_Value)
            Dim ClsLoc_Calc As New NSDClass.NSD_CalcInfo
            Return ClsLoc_Calc.CBoolean(StrLoc_Value)
        ElseIf TypVal_Type.IsPrimitive OrElse TypVal_Type Is GetType(Decimal) Then
            '数値
            If TypeOf ObjVal_Value Is Boolean Then Return Convert.ChangeType(If(CBool(ObjVal_Value), 1, 0), TypVal_Type)
            ' By this point a Boolean has already become 1 or 0. Empty or non-numeric text gives
            ' zero in the field's own type, e.g. "" into an Integer field gives 0.
            If String.IsNullOrEmpty(StrLoc_Value) OrElse IsNumeric(StrLoc_Value) = False Then Return Convert.ChangeType(0, TypVal_Type)
            ' Converting through Decimal keeps any fraction until ChangeType, which rounds for
            ' integer types to the nearest even value: "12.5" gives 12 and "13.5" gives 14.
            Return Convert.ChangeType(CDec(StrLoc_Value), TypVal_Type)
        End If
        ' Types that are neither primitive nor String, Date or Decimal, such as enums, get the
        ' value unchanged.
        Return ObjVal_Value
    End Function

    '********************************************************************************
    '機能：表示中の伝票種類の全コントロールの値を、変更確認の基準として覚える
    '備考：テキストボックスは SetInputCheckObject（編集前の値）に入れる。
    '********************************************************************************
    Private Sub SetTextBoxChangeBeforeValue()
        Try
            ' Old check box entries are cleared first, so boxes of a previous slip kind no longer
            ' have a baseline.
            ClsCls_CheckBoxBeforeValue.Clear()
            ' With no current slip kind the dictionary stays empty, so every check box then reads
            ' as changed.
            If Cls_NowDenpyouKind Is Nothing Then Exit Sub
            With Cls_NowDenpyouKind
                If .Cls_TextBox IsNot Nothing Then
                    For Each ClsLoc_Text As NSDTextBox In .Cls_TextBox
                        If ClsLoc_Text IsNot Nothing AndAlso ClsLoc_Text.SetTextBox IsNot Nothing Then
                            ' The text itself is the text box's baseline, held on the box in
                            ' SetInputCheckObject.
                            ClsLoc_Text.SetInputCheckObject = ClsLoc_Text.SetTextBox.Text
                        End If
                    Next
                End If
                If .Cls_CheckBox IsNot Nothing Then
                    For Each ClsLoc_Check As NSDCheckBox In .Cls_CheckBox
                        If ClsLoc_Check IsNot Nothing AndAlso ClsLoc_Check.SetCheckBox IsNot Nothing Then
                            ' This is indexer assignment, so a box listed twice just overwrites
                            ' its own entry.
                            ClsCls_CheckBoxBeforeValue(ClsLoc_Check) = ClsLoc_Check.SetCheckBox.Checked
                        End If
                    Next
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：テキストボックスの値が基準（SetTextBoxChangeBeforeValue の時点）から変わったか
    '戻値：True:変更あり（基準のない場合を含む：新規に使う読込データ 20.vb の「条件の初期化」）
    '********************************************************************************
    Private Function Is_ChangeInputData(ByVal ClsVal_TextBox As NSDTextBox) As Boolean
        Try
            ' A missing control counts as unchanged.
            If ClsVal_TextBox Is Nothing OrElse ClsVal_TextBox.SetTextBox Is Nothing Then Return False
            If ClsVal_TextBox.SetInputCheckObject Is Nothing Then Return True
            ' The comparison is by text, so "1" and "01" count as different.
            Return (ClsVal_TextBox.SetInputCheckObject.ToString <> ClsVal_TextBox.SetTextBox.Text)
        Catch ex As Exception
            ' An error is read as no change.
            Return False
        End Try
    End Function

    '********************************************************************************
    '機能：チェックボックスの状態が基準（SetTextBoxChangeBeforeValue の時点）から変わったか
    '戻値：True:変更あり（基準のない場合を含む）
    '********************************************************************************
    Private Function Is_ChangeInputData(ByVal ClsVal_CheckBox As NSDCheckBox) As Boolean
        Try
            If ClsVal_CheckBox Is Nothing OrElse ClsVal_CheckBox.SetCheckBox Is Nothing Then Return False
            Dim BlnLoc_Before As Boolean
            ' A box with no entry, e.g. one that was not in the current slip kind when the
            ' baseline was taken, counts as changed.
            If ClsCls_CheckBoxBeforeValue.TryGetValue(ClsVal_CheckBox, BlnLoc_Before) = False Then Return True
            ' Only the current state is compared with the baseline, so a box toggled twice back to
            ' its first state counts as unchanged.
            Return (BlnLoc_Before <> ClsVal_CheckBox.SetCheckBox.Checked)
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
