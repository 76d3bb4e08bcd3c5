''' <summary>
''' Converts the HTML colour strings kept in the settings ("#FFFFC0", "Red") to Color.
''' </summary>
Public Class NSDHtmlColor
    Implements IDisposable

    '**************************************************************
    '機能） HTML 形式の色を Color に変換する
    '
    '返り値） 色（変換できない場合は Color.Empty）
    '
    Public Function GetColor(ByVal StrVal_HtmlColor As String) As Color
        Dim ClsResult As Color = Color.Empty

        Try
            If String.IsNullOrEmpty(StrVal_HtmlColor) = False Then
                ClsResult = ColorTranslator.FromHtml(StrVal_HtmlColor.Trim)
            End If
        Catch ex As Exception

        End Try

        Return ClsResult
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        '開放する資源はない
    End Sub
End Class
