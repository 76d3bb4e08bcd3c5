''' <summary>
''' 検索キー一覧（検索バーの検索キー名コンボボックス）の情報
''' </summary>
Public Class NSDSearchDataInfo
    ''' <summary>コンボボックスの1項目：表示名と、ファイル情報の SearchInfo の位置</summary>
    Public Class NSD_HelpSelsectDispInfo
        Public Name As String
        'ファイル情報の SearchInfo の位置（非表示の検索キーを飛ばすので、コンボボックスの位置とは違う）
        Public Int_Index As Integer
        ''' <summary>
        ''' The entry keeps its own search data alongside the index.
        ''' </summary>
        Public Cls_SearchDataNameInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO

        'コンボボックスに表示する名前
        Public Overrides Function ToString() As String
            ' The combo box lists items by ToString, so Name is the only text the user sees for an
            ' entry.
            Return Name
        End Function
    End Class
End Class
