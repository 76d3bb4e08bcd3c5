''' <summary>
''' Shares retry settings for file reads and writes: attempt count and wait interval.
''' </summary>
Module Mdl_SystemFileCommon

    Sub setCodePagesEncodingProvider()

    End Sub

    '檔案讀寫的重試次數
    Public IntPub_FileReadWriteRetryCount As Integer = 5
    '檔案讀寫的重試間隔時間
    Public IntPub_FileReadWriteRetryTime As Integer = 10

End Module
