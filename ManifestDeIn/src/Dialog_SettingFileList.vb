''' <summary>
''' ツール > 設定ファイルリスト: the list of read-data setting files and the one used at start. The caller
''' hands in a copy (SettingFileList) and keeps or drops it by the dialog result.
''' </summary>
Public Class Dialog_SettingFileList
    Inherits Form

    ''' <summary>
    ''' OK replaces Cls_ItemList with a new array and writes IntCls_StartItemNo. Cancel writes
    ''' nothing.
    ''' </summary>
    Public SettingFileList As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo

    Private Lst_File As New ListBox
    Private Lbl_StartItem As New Label
    Private Nud_StartItem As New NumericUpDown
    Private WithEvents Btn_Delete As New Button
    Private WithEvents OK_Button As New Button
    Private Cancel_Button As New Button

    Public Sub New()
        Me.Text = "設定ファイルリスト"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(360, 260)

        Lst_File.SetBounds(12, 12, 336, 160)
        Lbl_StartItem.SetBounds(12, 184, 120, 20)
        Lbl_StartItem.Text = "起動時の設定番号"
        Nud_StartItem.SetBounds(140, 182, 60, 20)
        Btn_Delete.SetBounds(268, 180, 80, 26)
        Btn_Delete.Text = "削除"
        OK_Button.SetBounds(180, 222, 80, 26)
        OK_Button.Text = "OK"
        Cancel_Button.SetBounds(268, 222, 80, 26)
        Cancel_Button.Text = "キャンセル"
        Cancel_Button.DialogResult = DialogResult.Cancel
        Me.AcceptButton = OK_Button
        Me.CancelButton = Cancel_Button
        ' OK_Button has no DialogResult, so Enter runs OK_Button_Click, which saves before
        ' closing.
        Me.Controls.AddRange(New Control() {Lst_File, Lbl_StartItem, Nud_StartItem, Btn_Delete, OK_Button, Cancel_Button})
    End Sub

    Private Sub Dialog_SettingFileList_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            Lst_File.Items.Clear()
            If SettingFileList IsNot Nothing AndAlso SettingFileList.Cls_ItemList IsNot Nothing Then
                Lst_File.Items.AddRange(SettingFileList.Cls_ItemList)
                ' The start number is limited to 0..Length-1, and an empty list gives 0..0.
                ' Example: 3 files with a stored start of 7 show 2, and a negative stored start
                ' shows 0.
                Nud_StartItem.Maximum = Math.Max(0, SettingFileList.Cls_ItemList.Length - 1)
                Nud_StartItem.Value = Math.Max(0, Math.Min(SettingFileList.IntCls_StartItemNo, CInt(Nud_StartItem.Maximum)))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Removes the row from the ListBox only. SettingFileList changes only when OK is pressed.
    ''' </summary>
    Private Sub Btn_Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Delete.Click
        Try
            If Lst_File.SelectedIndex >= 0 Then
                Lst_File.Items.RemoveAt(Lst_File.SelectedIndex)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Try
            If SettingFileList IsNot Nothing Then
                ' The remaining rows, in displayed order, become the new array, so deleted rows
                ' drop out and the others keep their order.
                SettingFileList.Cls_ItemList = Lst_File.Items.Cast(Of NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo).ToArray()
                SettingFileList.IntCls_StartItemNo = CInt(Nud_StartItem.Value)
            End If
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

End Class
