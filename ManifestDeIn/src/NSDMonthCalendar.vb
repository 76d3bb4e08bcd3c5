''' <summary>
''' 日付入力用のカレンダー（1日だけ選択する）
''' </summary>
Public Class NSDMonthCalendar
    Inherits MonthCalendar

    Public Sub New()
        MyBase.New()
        ' A limit of one keeps SelectionStart and SelectionEnd on the same date.
        Me.MaxSelectionCount = 1
    End Sub
End Class
