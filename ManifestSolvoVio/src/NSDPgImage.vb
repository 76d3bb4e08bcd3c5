Option Explicit On

''' <summary>
''' プログラムで使用するイメージ（ボタンのイメージ一覧）
''' </summary>
Public Class NSDPgImage
    Implements IDisposable

    'ボタンのイメージ一覧
    Public IMGList As ImageList

    '**************************************************************
    '機能） デストラクタ
    '
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Any exception raised while disposing the image list is caught and ignored, so Dispose
        ' itself never throws.
        Try
            If IMGList Is Nothing = False Then
                IMGList.Dispose()
                ' The field is cleared so a second Dispose call finds Nothing and skips the inner
                ' Dispose.
                IMGList = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
