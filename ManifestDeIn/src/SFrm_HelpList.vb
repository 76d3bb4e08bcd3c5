''' <summary>
''' 一覧（台帳のレコードを検索キーの順に並べ、選んだレコードを返す）
''' </summary>
''' <remarks>
''' 伝票一覧（SFrm_Main.Btn_HelpList_Click_Sub：新しく作って ShowDialog、DialogResult と SearchKeyList を見る）と、
''' 台帳ごとに一つ作っておくマスター一覧（SFrm_Main.SetHelpList：入力欄 NSDTextBox が SetDialogForm として表示し、
''' 結果は Event_HelpListResult で SFrm_Main.HelpListResultEvent に返る）の両方に使う。
''' 列は台帳の検索情報（FileInfo.SearchInfo のうち一覧に表示するもの）、行は ClsPub_DataFile から読む。
''' 決定：Enter・ダブルクリック・選択ボタン　取消：Esc・キャンセルボタン・閉じる
''' </remarks>
Public Class SFrm_HelpList

#Region "列挙"
    ''' <summary>
    ''' SetResult raises these through Event_HelpListResult and mirrors them in DialogResult, OK for
    ''' Style_OK and Cancel for Style_Cancel.
    ''' </summary>
    Public Enum NSD_HELPLIST_RESULT_STYLE
        Style_OK
        Style_Cancel
    End Enum
#End Region

#Region "呼出し側が設定・参照する項目"
    '画面のタイトル（「～一覧」）
    Public Title As String = Nothing
    '台帳のファイル情報
    Public FileInfo As NSDDataFile.NSD_DataFileInfo = Nothing
    '並べる検索キー（FileInfo.SearchInfo の番号）
    Public SearchInfoNo As Integer = 0
    '複数選択
    Public MultiSelect As Boolean = False
    '使用区分で絞る（呼出し側はすべて False：すべてのレコードを並べる）
    Public UseKind As Boolean = False
    '入力文字サイズごとの文字幅の比（SFrm_Main.SngCls_FontRate）
    Public FontSizeRate As Single() = Nothing
    '様式の違うレコードが混在する台帳（伝票）の様式の項目名（Nothing：Read_DataFile で読む）
    Public DataStyleFieldName As String = Nothing
    '表示した入力欄（NSDTextBox）。結果を受けた側が Nothing に戻す
    Public Caller As Object = Nothing
    '台帳番号（表示の時に FileInfo.FileNo から設定する）
    Public TableNo As NSDSystemTable.TableNo
    '選ばれたレコード（決定の時に設定する）
    Public SearchKeyList As NSDDataFile.NSD_DATA_SearchKeyInfo() = Nothing

    ''' <summary>
    ''' SetResult raises this at most once per showing. The sender is this form, so
    ''' HelpListResultEvent reads SearchKeyList, TableNo and Caller from it.
    ''' </summary>
    Public Event Event_HelpListResult(sender As Object, e As SFrm_HelpList.NSD_HELPLIST_RESULT_STYLE)
#End Region

    '今回の表示で結果を返したか（閉じる時に二重に返さない）
    Private BlnCls_ResultSet As Boolean = False

#Region "表示"
    ''' <summary>
    ''' VisibleChanged also fires on hide. The check below exits then, so hiding leaves
    ''' SearchKeyList as SetResult set it for the caller to read.
    ''' </summary>
    Private Sub SFrm_HelpList_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Try
            If Me.Visible = False Then Exit Sub
            ' Each show reads the records anew: the same list of a master table is shown again
            ' and again, and records may have been registered in between.
            BlnCls_ResultSet = False
            ' Cleared before loading, so a result from an earlier showing is never read as this
            ' one's.
            SearchKeyList = Nothing
            If FileInfo Is Nothing = False Then
                ' FileNo is cast straight to the table enum. Without FileInfo, TableNo keeps the
                ' value from the last showing.
                TableNo = CType(FileInfo.FileNo, NSDSystemTable.TableNo)
            End If
            Me.Text = Title
            LV_List.MultiSelect = MultiSelect
            ' The font is set before the data, so the automatic column widths set at the end of
            ' SetListData are measured with the new font.
            SetListFont()
            SetListData()
            ' Focus goes to the list so the arrow keys move through its rows straight away.
            LV_List.Focus()
        Catch ex As Exception

        End Try
    End Sub

    '一覧の文字サイズ：画面サイズの基本サイズ × 入力文字サイズの文字幅の比
    Private Sub SetListFont()
        Try
            Dim SngSize As Single = Mdl_Common.GetTextFontSize(CType(-1, NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE), NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL)
            Dim IntTextSize As Integer = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
            ' The rate applies only when the client's input text size is a valid index into
            ' FontSizeRate and the rate there is positive. For example, a base of 9 with a rate of
            ' 1.25 gives 11.25; otherwise the base size stands.
            If FontSizeRate Is Nothing = False AndAlso IntTextSize >= 0 AndAlso IntTextSize < FontSizeRate.Length AndAlso FontSizeRate(IntTextSize) > 0 Then
                SngSize = SngSize * FontSizeRate(IntTextSize)
            End If
            ' A zero or negative size is never applied, and an equal size keeps the existing Font
            ' object.
            If SngSize > 0 AndAlso LV_List.Font.Size <> SngSize Then
                LV_List.Font = New Font(LV_List.Font.FontFamily, SngSize)
            End If
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：台帳のレコードを検索キー（SearchInfoNo）の順に一覧に並べる
    '備考：列は一覧に表示する検索情報ごと（複数の項目の検索情報は値をつなげる）
    '********************************************************************************
    Private Sub SetListData()
        ' BeginUpdate pairs with EndUpdate in Finally. Every exit, including the early Exit Sub
        ' lines, still ends the update and sizes the columns.
        LV_List.BeginUpdate()
        Try
            LV_List.Items.Clear()
            LV_List.Columns.Clear()
            ' Without a file, its search info or the data file, the list is left with no columns
            ' and no rows.
            If FileInfo Is Nothing OrElse FileInfo.SearchInfo Is Nothing OrElse ClsPub_DataFile Is Nothing Then Exit Sub

            '列
            Dim Cls_DispSearch As New List(Of NSDDataFile.NSD_SEARCH_DATA_NAME_INFO)
            For Each ClsSearch As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO In FileInfo.SearchInfo
                ' A search key gets a column unless its first DispHelpList flag is False. Missing
                ' display info counts as shown.
                If ClsSearch.SearchHelpDispInfo Is Nothing OrElse ClsSearch.SearchHelpDispInfo.DispHelpList Is Nothing OrElse
                    ClsSearch.SearchHelpDispInfo.DispHelpList.Length = 0 OrElse ClsSearch.SearchHelpDispInfo.DispHelpList(0) Then
                    Cls_DispSearch.Add(ClsSearch)
                    LV_List.Columns.Add(ClsSearch.Name)
                End If
            Next

            'レコード（検索キーの順）
            Dim IntInfoNo As Integer = SearchInfoNo
            ' An out-of-range SearchInfoNo falls back to the first search key instead of failing.
            If IntInfoNo < 0 OrElse IntInfoNo >= FileInfo.SearchInfo.Length Then IntInfoNo = 0
            Dim ClsSearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO = FileInfo.SearchInfo(IntInfoNo)
            Dim Cls_Argument As NSDDataFile.NSD_SEARCH_ARGUMENT_INFO = ClsPub_DataFile.GetArgumentInfo(FileInfo, IntInfoNo, 0, Nothing, ClsSearchInfo, Nothing, -1)
            Dim IntGetStyle(ClsSearchInfo.FieldNames.Length - 1) As NSDDataFile.NSD_SEARCH_GET_STYLE
            For IntCnt As Integer = 0 To IntGetStyle.Length - 1
                IntGetStyle(IntCnt) = NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
            Next
            Dim Cls_KeyList As NSDDataFile.NSD_DATA_SearchKeyInfo() = Nothing
            ' If the key read fails, the list stays empty, though the columns already added
            ' remain.
            If ClsPub_DataFile.GetInputSearchKeyData(Cls_Argument, IntGetStyle, ClsSearchInfo, IntInfoNo, Cls_KeyList, 0,
                                                     NSDDataFile.NSD_SEARCH_GET_STYLE_LARGE_SAMLL.STYLE_SMALL, False) = False Then
                Exit Sub
            End If

            ' Rows are added in the order of Cls_KeyList, which is the key order of the chosen
            ' search info.
            For Each ClsKey As NSDDataFile.NSD_DATA_SearchKeyInfo In Cls_KeyList
                Dim ObjRecord As Object = Nothing
                Dim IntChangeCount As Integer = 0
                Dim IntStyle As Integer = 0
                Dim BlnRead As Boolean
                ' Without DataStyleFieldName each record is read by Read_DataFile. With it,
                ' Read_AnyStyleDataFile gets the style field so records of different styles can be
                ' read. The style number it returns is not used here.
                If NSDIsNullOrEmpty(DataStyleFieldName) Then
                    BlnRead = ClsPub_DataFile.Read_DataFile(ObjRecord, IntChangeCount, FileInfo.FileNo, ClsKey.Int64_RecodeNo, Nothing)
                Else
                    BlnRead = ClsPub_DataFile.Read_AnyStyleDataFile(ObjRecord, IntChangeCount, FileInfo.FileNo, ClsKey.Int64_RecodeNo, DataStyleFieldName, IntStyle, Nothing)
                End If
                ' A record that cannot be read is left out, and the list goes on with the next
                ' key.
                If BlnRead = False Then Continue For

                Dim Item As ListViewItem = Nothing
                For Each ClsSearch As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO In Cls_DispSearch
                    Dim ObjValues As Object() = Nothing
                    ClsPub_DataFile.GetSearchKeyDataValue(ObjRecord, ClsSearch.FieldNames, ObjValues)
                    Dim StrValue As String = ""
                    If ObjValues Is Nothing = False Then
                        For Each ObjValue As Object In ObjValues
                            ' The values of a multi-field key are joined with no separator, e.g.
                            ' "A" and "01" show as "A01".
                            StrValue = StrValue & CStr(ObjValue)
                        Next
                    End If
                    ' The first displayed key becomes the item text and the rest become sub-items,
                    ' in the same order as the columns built above.
                    If Item Is Nothing Then
                        Item = New ListViewItem(StrValue)
                    Else
                        Item.SubItems.Add(StrValue)
                    End If
                Next
                ' When no search key is displayed, no item is built and the record is skipped.
                If Item Is Nothing Then Continue For
                ' Tag keeps the key info, so SetResult can return the chosen records without
                ' reading them again.
                Item.Tag = ClsKey
                LV_List.Items.Add(Item)
            Next

            If LV_List.Items.Count <> 0 Then
                ' The first row is selected up front, so pressing OK at once returns it.
                LV_List.Items(0).Selected = True
                LV_List.Items(0).Focused = True
            End If
        Catch ex As Exception

        Finally
            For Each Column As ColumnHeader In LV_List.Columns
                ' Width -2 asks the ListView to size each column automatically. This runs even
                ' when loading stopped early.
                Column.Width = -2
            Next
            LV_List.EndUpdate()
        End Try
    End Sub
#End Region

#Region "決定・取消"
    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click
        Try
            SetResult(NSD_HELPLIST_RESULT_STYLE.Style_OK)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A double-click answers OK the same way as the button. With nothing selected, SetResult
    ''' returns without closing.
    ''' </summary>
    Private Sub LV_List_DoubleClick(sender As Object, e As EventArgs) Handles LV_List.DoubleClick
        Try
            SetResult(NSD_HELPLIST_RESULT_STYLE.Style_OK)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click
        Try
            ' Cancel always succeeds: it clears SearchKeyList and closes.
            SetResult(NSD_HELPLIST_RESULT_STYLE.Style_Cancel)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When the DialogResult set in SetResult closes a modal showing, this handler runs after the
    ''' flag is set, so no second result is raised.
    ''' </summary>
    Private Sub SFrm_HelpList_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing without a choice answers Cancel.
            If BlnCls_ResultSet = False AndAlso Me.Visible Then
                SetResult(NSD_HELPLIST_RESULT_STYLE.Style_Cancel)
            End If
        Catch ex As Exception

        End Try
    End Sub

    '********************************************************************************
    '機能：結果を設定して画面を閉じ、Event_HelpListResult を起こす
    '引数：(InP)IntVal_Result  : 決定／取消
    '備考：決定は選ばれたレコードが無ければ何もしない
    '********************************************************************************
    Private Sub SetResult(ByVal IntVal_Result As NSD_HELPLIST_RESULT_STYLE)
        ' Only the first call in a showing takes effect, whichever way it was triggered.
        If BlnCls_ResultSet = True Then Exit Sub
        If IntVal_Result = NSD_HELPLIST_RESULT_STYLE.Style_OK Then
            ' OK with no selection returns before the flag is set, so the form stays open and the
            ' user can still choose a row or cancel.
            If LV_List.SelectedItems.Count = 0 Then Exit Sub
            Dim Cls_List As New List(Of NSDDataFile.NSD_DATA_SearchKeyInfo)
            For Each Item As ListViewItem In LV_List.SelectedItems
                ' Tags are cast back to the key info stored by SetListData. The array follows the
                ' order of SelectedItems.
                Cls_List.Add(CType(Item.Tag, NSDDataFile.NSD_DATA_SearchKeyInfo))
            Next
            SearchKeyList = Cls_List.ToArray
        Else
            SearchKeyList = Nothing
        End If
        ' The flag is set before DialogResult, because setting DialogResult can close the form and
        ' run FormClosing, which must already see it.
        BlnCls_ResultSet = True

        If IntVal_Result = NSD_HELPLIST_RESULT_STYLE.Style_OK Then
            ' On a modal showing this closes the form. Btn_HelpList_Click_Sub then reads
            ' SearchKeyList once ShowDialog returns OK.
            Me.DialogResult = DialogResult.OK
        Else
            Me.DialogResult = DialogResult.Cancel
        End If
        ' Raised after DialogResult is set. HelpListResultEvent uses SearchKeyList(0) and Caller
        ' on OK, and clears Caller for either result.
        RaiseEvent Event_HelpListResult(Me, IntVal_Result)
    End Sub
#End Region

End Class
