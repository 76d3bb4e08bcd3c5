''' <summary>
''' 印刷枚数の選択（OK:PrintCount に枚数、キャンセル:0）
''' </summary>
Public Class Dialog_SelectPrintCount

    '印刷枚数（0:キャンセル）
    Public PrintCount As Integer = 0

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' Stored before closing, so the caller can read it once ShowDialog returns OK. A
            ' failure leaves the dialog open.
            PrintCount = CInt(Nud_PrintCount.Value)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Set to 0 so a caller that checks only PrintCount treats a cancel as nothing to print.
        PrintCount = 0
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
