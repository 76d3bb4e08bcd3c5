''' <summary>
''' 台帳データファイルの初期化（Mdl_Common.ClsPub_DataFile に台帳ごとのファイル情報を登録する）
''' </summary>
Public Class Cls_Main_Init
    Implements IDisposable

    ''' <summary>プログラムの種類（フラグ）</summary>
    <Flags()>
    Public Enum NSD_Program_Style
        'データの登録（台帳フォルダを作る）
        PG_DataWrite = 1
        'データの印刷（伝票印刷を確保する）
        PG_DataPrint = 4
    End Enum

    '伝票の項目名（伝票№・交付年月日・排出事業者名は五つの伝票レコードに共通）
    Private Const CstStr_Field_JisyaDenpyouNo As String = "Str_JisyaDenpyouNo"
    ''' <summary>
    ''' These field names are written into the search definitions below and must match the property
    ''' names of the record classes.
    ''' </summary>
    Private Const CstStr_Field_GrantDay As String = "Date_GrantDay"
    Private Const CstStr_Field_EntrepreneurName As String = "Str_Entrepreneur_Name"
    'マスターの項目名（コード・名称・使用区分）
    Private Const CstStr_Field_MasterCode As String = "Str_Code"
    Private Const CstStr_Field_MasterName As String = "Str_Name"
    ''' <summary>
    ''' Every master table shares these three field names: code, name and use kind.
    ''' </summary>
    Private Const CstStr_Field_MasterUseKind As String = "Int_DataUseKind"

    ''' <summary>
    ''' ClsPub_DataFile を作り直し、NSDSystemTable.TableNo の台帳ごとにファイル情報を登録する。
    ''' </summary>
    ''' <param name="StrVal_DataFolder">データフォルダ（各台帳のフォルダを置く）</param>
    ''' <param name="StrVal_ClientDataFolder">クライアント用データフォルダ（レコードは置かない）</param>
    ''' <param name="IntVal_PGStyle">PG_DataWrite があれば台帳フォルダを作る</param>
    Public Sub InitDataFileInfo(ByVal StrVal_DataFolder As String, ByVal StrVal_ClientDataFolder As String, ByVal IntVal_PGStyle As NSD_Program_Style)
        ' Any exception is swallowed. Tables registered before the failure remain in
        ' ClsPub_DataFile.
        Try
            ' The previous instance is disposed before it is replaced, so calling this again
            ' rebuilds the registrations from nothing instead of adding to them.
            If ClsPub_DataFile Is Nothing = False Then
                ClsPub_DataFile.Dispose()
                ClsPub_DataFile = Nothing
            End If
            ClsPub_DataFile = New NSDDataFile(StrVal_DataFolder)

            ' This is a bit test on the flags. PG_DataWrite Or PG_DataPrint is 5, and 5 And 1 = 1
            ' gives True. PG_DataPrint alone is 4, and 4 And 1 = 0, so no folders are created.
            Dim BlnCreateFolder As Boolean = ((IntVal_PGStyle And NSD_Program_Style.PG_DataWrite) <> 0)
            Using ClsTable As New NSDSystemTable
                ' Enum.GetValues returns every member, sorted by value. Each table is registered
                ' in that order.
                For Each IntTableNo As NSDSystemTable.TableNo In [Enum].GetValues(GetType(NSDSystemTable.TableNo))
                    ' Tbl_MAX is skipped, so no file info is registered for it.
                    If IntTableNo = NSDSystemTable.TableNo.Tbl_MAX Then Continue For

                    Dim ClsFileInfo As New NSDDataFile.NSD_DataFileInfo
                    ' The file number is the table's enum value, which lets callers look files up
                    ' by TableNo.
                    ClsFileInfo.FileNo = CInt(IntTableNo)
                    ' Only the slip table gets the slip layout. Every other TableNo is treated as
                    ' a master.
                    If IntTableNo = NSDSystemTable.TableNo.Tbl_Denpyou Then
                        '伝票：使用区分なし、検索 0 は伝票№
                        ClsFileInfo.CountSpecifyFieldName = CstStr_Field_JisyaDenpyouNo
                        ' Slips have no use-kind field, so the name is left Nothing.
                        ClsFileInfo.DataUseFieldName = Nothing
                        ' The order fixes the search index: 0 is the slip number, 1 the grant
                        ' date, 2 the discharger name.
                        ClsFileInfo.SearchInfo = New NSDDataFile.NSD_SEARCH_DATA_NAME_INFO() { _
                            New NSDDataFile.NSD_SEARCH_DATA_NAME_INFO("自社伝票№", New String() {CstStr_Field_JisyaDenpyouNo}, True), _
                            New NSDDataFile.NSD_SEARCH_DATA_NAME_INFO("交付年月日", New String() {CstStr_Field_GrantDay}, True), _
                            New NSDDataFile.NSD_SEARCH_DATA_NAME_INFO("排出事業者", New String() {CstStr_Field_EntrepreneurName}, True)}
                    Else
                        'マスター：使用区分あり、検索 0 はコード
                        ClsFileInfo.CountSpecifyFieldName = CstStr_Field_MasterCode
                        ' Masters carry a use-kind field, and search index 0 is the code and 1 the
                        ' name.
                        ClsFileInfo.DataUseFieldName = CstStr_Field_MasterUseKind
                        ClsFileInfo.SearchInfo = New NSDDataFile.NSD_SEARCH_DATA_NAME_INFO() { _
                            New NSDDataFile.NSD_SEARCH_DATA_NAME_INFO("コード", New String() {CstStr_Field_MasterCode}, True), _
                            New NSDDataFile.NSD_SEARCH_DATA_NAME_INFO("名称", New String() {CstStr_Field_MasterName}, True)}
                    End If
                    ' Each table is registered under its name from NSDSystemTable, and its folder
                    ' is created only when BlnCreateFolder is set.
                    ClsPub_DataFile.AddFileInfo(ClsTable.TableName(IntTableNo), ClsFileInfo, BlnCreateFolder)
                Next
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Dispose holds no resources. It exists so that the class can be used in a Using block.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
