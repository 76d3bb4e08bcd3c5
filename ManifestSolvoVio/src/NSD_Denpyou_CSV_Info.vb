''' <summary>
''' 伝票データのＣＳＶファイル情報
''' </summary>
Public Class NSD_Denpyou_CSV_Info
    'ファイルのデータ構造
    Public Enum NSD_D_CSV_FILE_DATA_STRUCTURE_STYLE
        STYLE_OneLineOneData = 0       '１行１データ
    End Enum

    Public Class NSD_CSV_FileInfo
        ''' <summary>
        ''' ReadInfo_DenpyouReadData copies this value from the file whenever the file has CSV info.
        ''' </summary>
        Public Int_DataStructure As NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_DATA_STRUCTURE_STYLE = NSD_D_CSV_FILE_DATA_STRUCTURE_STYLE.STYLE_OneLineOneData
        ''' <summary>
        ''' Holds the list of slip items.
        ''' </summary>
        Public Cls_DataChangeInfo As NSD_DenpyoDataInfo.NSD_DDI_DataChangeInfo = Nothing
    End Class
End Class
