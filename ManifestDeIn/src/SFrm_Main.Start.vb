Partial Public Class SFrm_Main
    ''' <summary>
    ''' The system name: the message-box title and the program name set at start.
    ''' </summary>
    Private Const CstClsStr_SystemName As String = "マニフェスト伝票入力"
End Class
