''' <summary>
''' ツール > 読込データ構造設定: the fixed values of the current slip kind's items. The caller hands in
''' copies of the read-data settings (ReadDataInfo, whose item list is the kind's own, and
''' ReadDataInitInfo, the standard values); OK writes the edited fixed values into the items.
''' </summary>
Public Class Dialog_SettingReadDataStyle
    Inherits Form

    ''' <summary>
    ''' OK edits this object's item list in place.
    ''' </summary>
    Public ReadDataInfo As NSD_Denpyo_ReadData_Info
    Public ReadDataInitInfo As NSD_Denpyo_ReadData_Info
    Public DenpyouDataItemInfo As NSD_DenpyoDataInfo.ItemInfo()

    Private Dgv_Item As New DataGridView
    Private WithEvents Btn_Init As New Button
    Private WithEvents OK_Button As New Button
    Private Cancel_Button As New Button

    Public Sub New()
        Me.Text = "読込データ構造設定"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(420, 420)

        Dgv_Item.SetBounds(12, 12, 396, 356)
        Dgv_Item.AllowUserToAddRows = False
        Dgv_Item.AllowUserToDeleteRows = False
        Dgv_Item.RowHeadersVisible = False
        ' Column 0 shows the item's index and is read-only; column 1 holds the editable fixed
        ' value. Rows map to items by position, which Btn_Init_Click and OK_Button_Click rely on.
        Dgv_Item.Columns.Add("No", "項目番号")
        Dgv_Item.Columns.Add("FixValue", "固定値")
        Dgv_Item.Columns(0).ReadOnly = True
        Dgv_Item.Columns(1).Width = 280
        Btn_Init.SetBounds(12, 382, 100, 26)
        Btn_Init.Text = "初期値に戻す"
        OK_Button.SetBounds(240, 382, 80, 26)
        OK_Button.Text = "OK"
        Cancel_Button.SetBounds(328, 382, 80, 26)
        Cancel_Button.Text = "キャンセル"
        Cancel_Button.DialogResult = DialogResult.Cancel
        ' No AcceptButton is set, so only clicking OK saves the grid.
        Me.CancelButton = Cancel_Button
        Me.Controls.AddRange(New Control() {Dgv_Item, Btn_Init, OK_Button, Cancel_Button})
    End Sub

    ''' <summary>
    ''' Follows Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList and returns Nothing if any link is
    ''' missing, so callers need only one null check.
    ''' </summary>
    Private Function GetItemList(ByVal ClsVal_Info As NSD_Denpyo_ReadData_Info) As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item()
        If ClsVal_Info Is Nothing OrElse ClsVal_Info.Cls_Csv_Info Is Nothing OrElse ClsVal_Info.Cls_Csv_Info.Cls_DataChangeInfo Is Nothing Then
            Return Nothing
        End If
        Return ClsVal_Info.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList
    End Function

    Private Sub Dialog_SettingReadDataStyle_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            Dim ClsItem() As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item = GetItemList(ReadDataInfo)
            Dgv_Item.Rows.Clear()
            If ClsItem IsNot Nothing Then
                For IntCnt As Integer = 0 To ClsItem.Length - 1
                    ' A Nothing item shows as an empty cell.
                    Dgv_Item.Rows.Add(IntCnt, If(ClsItem(IntCnt) Is Nothing, "", ClsItem(IntCnt).Str_FixValue))
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the standard values into the grid only; the items are not changed until OK. If the
    ''' standard list is shorter, the extra rows keep their values. If it is longer, its extra
    ''' entries are ignored.
    ''' </summary>
    Private Sub Btn_Init_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Init.Click
        Try
            Dim ClsInit() As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item = GetItemList(ReadDataInitInfo)
            If ClsInit Is Nothing Then Exit Sub
            For IntCnt As Integer = 0 To Math.Min(ClsInit.Length, Dgv_Item.Rows.Count) - 1
                Dgv_Item.Rows(IntCnt).Cells(1).Value = If(ClsInit(IntCnt) Is Nothing, "", ClsInit(IntCnt).Str_FixValue)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Try
            ' EndEdit commits a cell that is still being edited, so a value typed but not yet left
            ' is included.
            Dgv_Item.EndEdit()
            Dim ClsItem() As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item = GetItemList(ReadDataInfo)
            If ClsItem IsNot Nothing Then
                For IntCnt As Integer = 0 To Math.Min(ClsItem.Length, Dgv_Item.Rows.Count) - 1
                    ' Items that are Nothing are skipped. Their rows showed empty, and there is no
                    ' object to write to.
                    If ClsItem(IntCnt) Is Nothing Then Continue For
                    Dim StrValue As String = CStr(Dgv_Item.Rows(IntCnt).Cells(1).Value)
                    ' An empty or Nothing cell is stored as Nothing, not as an empty string; any
                    ' other text is stored as typed.
                    ClsItem(IntCnt).Str_FixValue = If(String.IsNullOrEmpty(StrValue), Nothing, StrValue)
                Next
            End If
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

End Class
