''' <summary>
''' 伝票データ読取ファイル情報：読取データのレイアウトファイル
''' </summary>
Public Class NSD_Denpyou_ReadDataFile_Info
    ''' <summary>
    ''' ReadInfo_DenpyouReadDataFileInfo replaces the whole object that holds this path.
    ''' </summary>
    Public StrCls_DataLayoutFilePath As String = Nothing
End Class
