''' <summary>
''' 印刷ページの選択（StartNo～EndNo を渡し、OK で選ばれたページを返す）
''' </summary>
Public Class Dialog_SelectPrintPage

    '印刷開始ページ・終了ページ
    Public StartNo As Integer = 0
    Public EndNo As Integer = 0

    ''' <summary>
    ''' Both spinners get the same range whatever order StartNo and EndNo arrive in. Example:
    ''' StartNo 5 and EndNo 2 give a range of 2..5, with the start set to 2 and the end to 5.
    ''' </summary>
    Private Sub Dialog_SelectPrintPage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            '渡されたページの範囲から選ぶ
            Dim IntMin As Integer = Math.Min(StartNo, EndNo)
            Dim IntMax As Integer = Math.Max(StartNo, EndNo)
            For Each Nud As NumericUpDown In New NumericUpDown() {Nud_StartNo, Nud_EndNo}
                Nud.Minimum = IntMin
                Nud.Maximum = IntMax
            Next
            Nud_StartNo.Value = IntMin
            Nud_EndNo.Value = IntMax
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' The two spinners are independent, so the start can be moved past the end. OK refuses
            ' that case and keeps the dialog open, leaving StartNo and EndNo as they were passed
            ' in.
            If Nud_StartNo.Value > Nud_EndNo.Value Then
                NSDMsgBox("印刷開始ページが印刷終了ページより後です。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, Nothing)
                Exit Sub
            End If
            StartNo = CInt(Nud_StartNo.Value)
            EndNo = CInt(Nud_EndNo.Value)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
