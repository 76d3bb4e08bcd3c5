''' <summary>
''' 伝票データ読取情報：伝票名、伝票仕様と、伝票項目（固定値、条件、自動計算）のＣＳＶ情報
''' </summary>
Public Class NSD_Denpyo_ReadData_Info
    Public StrCls_DenpyouName As String = Nothing
    ''' <summary>
    ''' ReadInfo_DenpyouReadData always takes this value from the file.
    ''' </summary>
    Public IntCls_DenpyouStyle As Integer = 0
    ''' <summary>
    ''' Holds the CSV item list used for the item-by-item overlay.
    ''' </summary>
    Public Cls_Csv_Info As NSD_Denpyou_CSV_Info.NSD_CSV_FileInfo = Nothing

    ''' <summary>浅いコピー。Cls_Csv_Info は元と同じものを指す。</summary>
    Public Function Clone() As Object
        Return Me.MemberwiseClone
    End Function
End Class
