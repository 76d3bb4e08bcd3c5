Option Explicit On

''' <summary>
''' 帳票出力（プログラム全体で１つ確保し、終了時に解放する）
''' </summary>
Public Class NSDPrintOut
    Implements IDisposable

    '**************************************************************
    '機能） デストラクタ（保持しているリソースはない）
    '
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
