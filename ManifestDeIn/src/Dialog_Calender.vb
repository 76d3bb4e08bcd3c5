''' <summary>
''' 日付入力ボタンから開くカレンダーダイアログ。
''' 選ぶ日付は Month_Calender（Tag にも同じものが入る）で受け渡す：
''' 開く側が SetDate で初期日付を入れ、OK で閉じたら SelectionStart を読む。
''' </summary>
Public Class Dialog_Calender
    Inherits Form

    ''' <summary>
    ''' Public so the caller can set the starting date before ShowDialog and read SelectionStart
    ''' after an OK close.
    ''' </summary>
    Public Month_Calender As NSDMonthCalendar
    Private WithEvents Btn_OK As Button
    Private WithEvents Btn_Cancel As Button

    Public Sub New()
        MyBase.New()
        Month_Calender = New NSDMonthCalendar
        Btn_OK = New Button
        Btn_Cancel = New Button

        Me.SuspendLayout()
        With Month_Calender
            .Location = New Point(8, 8)
            .Name = "Month_Calender"
            .TabIndex = 0
        End With
        ' Wired with AddHandler rather than Handles, because Month_Calender is not declared
        ' WithEvents.
        AddHandler Month_Calender.DateSelected, AddressOf Month_Calender_DateSelected

        ' The buttons sit 8 pixels below the calendar. Bottom is read after the calendar exists,
        ' so it reflects the calendar's own default height.
        Dim IntLoc_Bottom As Integer = Month_Calender.Bottom + 8
        With Btn_OK
            .Name = "Btn_OK"
            .Text = "OK"
            .Size = New Size(75, 23)
            .TabIndex = 1
            .DialogResult = DialogResult.OK
        End With
        With Btn_Cancel
            .Name = "Btn_Cancel"
            .Text = "キャンセル"
            .Size = New Size(75, 23)
            .TabIndex = 2
            .DialogResult = DialogResult.Cancel
        End With
        ' The width is the larger of two values: the calendar plus an 8-pixel margin, or both
        ' buttons with margins and a 6-pixel gap (8+75+6+75+8 = 172). Example: a calendar Right of
        ' 200 gives 208. Cancel then sits at 208-8-75 = 125 and OK at 125-6-75 = 44, so both are
        ' right-aligned.
        Dim IntLoc_Width As Integer = Math.Max(Month_Calender.Right + 8, 8 + Btn_OK.Width + 6 + Btn_Cancel.Width + 8)
        Btn_Cancel.Location = New Point(IntLoc_Width - 8 - Btn_Cancel.Width, IntLoc_Bottom)
        Btn_OK.Location = New Point(Btn_Cancel.Left - 6 - Btn_OK.Width, IntLoc_Bottom)

        Me.Controls.Add(Month_Calender)
        Me.Controls.Add(Btn_OK)
        Me.Controls.Add(Btn_Cancel)
        Me.AcceptButton = Btn_OK
        Me.CancelButton = Btn_Cancel
        Me.ClientSize = New Size(IntLoc_Width, Btn_OK.Bottom + 8)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Name = "Dialog_Calender"
        Me.Text = "カレンダー"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' 日付をダブルクリック（または Enter）で選んだら、そのまま決定して閉じる
    ''' </summary>
    Private Sub Month_Calender_DateSelected(sender As Object, e As DateRangeEventArgs)
        ' Setting DialogResult on a modal form closes it, so a selected date acts like pressing
        ' OK.
        Try
            '表示中のみ（開く前の SetDate では閉じない）
            If Me.Visible Then Me.DialogResult = DialogResult.OK
        Catch ex As Exception

        End Try
    End Sub

End Class
