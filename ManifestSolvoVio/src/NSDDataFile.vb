''' <summary>
''' 台帳データファイル（伝票・マスターの各台帳のレコード）
''' </summary>
''' <remarks>
''' 保存形式：データフォルダの下に台帳ごとのフォルダ（TableNo の名前）を置き、1レコード1ファイル
''' （レコード№.xml、XmlSerializer で NSD_DataRecordInfo = レコード№・変更回数・伝票様式・使用区分・レコードの型・レコード）
''' と、次のレコード№を持つファイル（NextRecordNo.xml、書込中は台帳のロックを兼ねる）を置く。
''' 検索キーはレコードからその都度作る：項目ごとに 2桁の使用区分マーク＋項目の値。比較は序数（Ordinal）。
''' </remarks>
Public Class NSDDataFile
    Implements IDisposable

#Region "定数・変数"
    ''' <summary>
    ''' Record files use this extension, and GetRecordFiles lists files by it. NextRecordNo.xml
    ''' shares the extension, but GetRecordFiles keeps a file only when its name without the
    ''' extension parses as a Long above zero, so the counter file is never read as a record.
    ''' </summary>
    Private Const CstStrCls_RecordFileExt As String = ".xml"
    ''' <summary>
    ''' Each table folder has one file with this name. It holds the next record number, and
    ''' OpenNextNoFile opens it exclusively so that it also acts as the table lock.
    ''' </summary>
    Private Const CstStrCls_NextNoFileName As String = "NextRecordNo.xml"

    ''' <summary>最後の処理のエラー番号</summary>
    Public ErrNo As NSD_DATAFILE_ERROR_NO = NSD_DATAFILE_ERROR_NO.ERR_SUCCESS
    ''' <summary>ERR_DUPLICATION_DATA の時、重複した項目の名前</summary>
    Public ErrItemInfo As String = Nothing
    ''' <summary>True の時、処理の始めに ErrNo を ERR_SUCCESS に戻さない（呼出し側で戻す）</summary>
    Public NOTSET_ERR_SUCCESS As Boolean = False

    ''' <summary>
    ''' Root folder given to the constructor. GetTableFolder combines every table folder under it.
    ''' </summary>
    Private StrCls_DataFolder As String = Nothing
    ''' <summary>
    ''' Registered table information, keyed by table number. Write_DenpyouFile returns False for any
    ''' table number that is not in this dictionary.
    ''' </summary>
    Private Cls_FileInfoList As New Dictionary(Of Integer, NSD_DataFileInfo)
    ''' <summary>
    ''' Table names, keyed by the same table number as Cls_FileInfoList. AddFileInfo always fills
    ''' both dictionaries together.
    ''' </summary>
    Private Cls_TableNameList As New Dictionary(Of Integer, NSD_UseTableNameInfo)

    ''' <summary>
    ''' Shared by all instances. It reads and writes the Long value stored in the counter file.
    ''' </summary>
    Private Shared ClsShr_NextNoSerializer As New System.Xml.Serialization.XmlSerializer(GetType(Long))
    ''' <summary>
    ''' Cache of record serializers, keyed by record type and shared by all instances.
    ''' GetRecordSerializer fills it under a SyncLock, so each type gets its serializer built once.
    ''' </summary>
    Private Shared ClsShr_RecordSerializer As New Dictionary(Of Type, System.Xml.Serialization.XmlSerializer)
#End Region

#Region "列挙・クラス"
    Public Enum NSD_DATAFILE_ERROR_NO
        ERR_SUCCESS = 0
        '他のクライアントでデータが変更されている（変更回数の不一致）
        ERR_CHANGE_DATA = 1
        '一意の値（伝票№・コード）が他のレコードに存在する
        ERR_DUPLICATION_DATA = 2
    End Enum

    ''' <summary>レコードの使用区分（検索キーの先頭2桁のマーク）。USE_UNKNOWN は検索・件数では「すべて」</summary>
    Public Enum NSD_DATA_USE_KIND
        ''' <summary>
        ''' GetUseKind stores 0 for tables without a use field. GetKeyRecords turns the stored value
        ''' into a two-digit mark: 0 becomes "00", and USE_OK becomes "10".
        ''' </summary>
        USE_UNKNOWN = 0
        USE_EXIST = 1
        USE_NOT_EXIST = 2
        USE_LOCK_ONLY = 3
        USE_EXIST_NOT_SET = 4
        '使用中のマスターレコード（キー "10"＋コード）
        USE_OK = 10
        '使用停止
        USE_STOP = 11
        '削除済み
        USE_DELETE = 12
    End Enum

    Public Enum NSD_DENPYOU_DATA_STYLE
        '1レコードにヘッダー1件（様式はレコードと一緒に保存）
        STYLE_ONE_ANY_STYLE_DATA = 0
    End Enum

    ''' <summary>伝票番号の採番様式（NSDDenpyouNo_Info.Int_DenpyoNoStyle And STYLE_MASK）</summary>
    Public Enum NSD_DENPYOU_NO_STYLE
        ''' <summary>
        ''' GetNewDenpyouNo uses only the low 16 bits of Int_DenpyouNoStyle to choose the prefix. It
        ''' still passes the full value to SetAutoNoCount.
        ''' </summary>
        STYLE_MASK = &HFFFF
        '番号のみ 8桁
        STYLE_NO = 1
        'yyMM＋4桁
        STYLE_Year4 = 2
        'yyMM＋5桁
        STYLE_Year5 = 4
        'yy＋6桁
        STYLE_Year6 = 8
        'yy＋7桁
        STYLE_Year7 = 16
    End Enum

    ''' <summary>ファイル番号（台帳番号と同じ値）</summary>
    Public Enum NSD_FILE_NO
        ''' <summary>
        ''' Write_DenpyouFile converts Int_HeaderFileNo(0) with CInt and looks it up in
        ''' Cls_FileInfoList, so the two must hold the same number.
        ''' </summary>
        File_DenpyouHead01 = NSDSystemTable.TableNo.Tbl_Denpyou
    End Enum

    Public Enum NSD_SEARCH_GET_DATA_RESULT
        RESULT_UNKNOWN = 0
    End Enum

    ''' <summary>
    ''' 開始キーとの比較。GET_LT / GET_LT_EQUAL は大きい方から小さい方へ（降順）、それ以外は昇順に取得する。
    ''' </summary>
    Public Enum NSD_SEARCH_GET_STYLE
        ''' <summary>
        ''' GetInputSearchKeyData applies these styles one key field at a time. Only element 0
        ''' decides whether results come back ascending or descending.
        ''' </summary>
        GET_EQUAL = 0
        GET_GT = 1
        GET_GT_EQUAL = 2
        GET_LT = 3
        GET_LT_EQUAL = 4
    End Enum

    ''' <summary>キー文字の比較（STYLE_SMALL：保存された文字のまま序数で比較）</summary>
    Public Enum NSD_SEARCH_GET_STYLE_LARGE_SAMLL
        STYLE_SMALL = 0
    End Enum

    ''' <summary>台帳のファイル情報</summary>
    Public Class NSD_DataFileInfo
        '台帳番号（NSDSystemTable.TableNo）
        Public FileNo As Integer
        '検索情報（0：主キー 伝票№・コード）
        Public SearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO()
        '自動採番・一意の項目名
        Public CountSpecifyFieldName As String
        '使用区分の項目名（伝票は Nothing）
        Public DataUseFieldName As String
    End Class

    ''' <summary>検索情報（検索キーの名前と項目）</summary>
    Public Class NSD_SEARCH_DATA_NAME_INFO
        ''' <summary>
        ''' GetItemName returns this name as ErrItemInfo when this entry searches exactly one field
        ''' and that field is the duplicated one.
        ''' </summary>
        Public Name As String
        Public FieldNames As String()
        Public SearchHelpDispInfo As NSDDataFile.NSD_SearchHelpDispInfo

        ''' <summary>
        ''' The single flag is wrapped in a one-element array, so DispHelpList(0) is the only entry
        ''' ever set here.
        ''' </summary>
        Public Sub New(ByVal StrVal_Name As String, ByVal StrVal_FieldNames As String(), ByVal BlnVal_DispHelpList As Boolean)
            Name = StrVal_Name
            FieldNames = StrVal_FieldNames
            SearchHelpDispInfo = New NSDDataFile.NSD_SearchHelpDispInfo
            SearchHelpDispInfo.DispHelpList = New Boolean() {BlnVal_DispHelpList}
        End Sub
    End Class

    ''' <summary>DispHelpList(0)：検索キー一覧（検索バー・一覧）に表示する</summary>
    Public Class NSD_SearchHelpDispInfo
        Public DispHelpList As Boolean()
    End Class

    Public Class NSD_SEARCH_KEY_FIELDS_INFO
        Public Item As NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO()
    End Class

    ''' <summary>検索キーの1項目：項目名と値（使用区分マーク＋値）</summary>
    Public Class NSD_SEARCH_KEY_FIELD_INFO
        Public FieldName As String
        ''' <summary>
        ''' SetDataClassSearchKeyData joins these pieces with no separator. For example, {"10",
        ''' "A001"} becomes "10A001", which matches the mark-plus-value form that GetKeyRecords
        ''' builds.
        ''' </summary>
        Public SearchData As String()
    End Class

    ''' <summary>検索の引数（GetArgumentInfo で作る）</summary>
    Public Class NSD_SEARCH_ARGUMENT_INFO
        Public FileInfo As NSDDataFile.NSD_DataFileInfo
        '開始キー（項目ごと）
        Public StartKey As String()
        '終了キー（項目ごと、Nothing：なし）。昇順ではこのキー未満、降順ではこのキー以上までを取得する
        Public EndKey As String()
    End Class

    ''' <summary>検索結果の1件</summary>
    Public Class NSD_DATA_SearchKeyInfo
        ''' <summary>
        ''' This is the only value a search returns. Callers read the record itself with
        ''' Read_DataFile.
        ''' </summary>
        Public Int64_RecodeNo As Long
    End Class

    ''' <summary>書込データ（ヘッダー1件）</summary>
    Public Class NSD_DENPYOU_DATA_STYLE_INFO
        ''' <summary>
        ''' Only element 0 of each array in this class is read or written by Write_DenpyouFile.
        ''' </summary>
        Public Cls_HeaerData As Object()
        '0：新規。書込後は書き込んだレコード№
        Public Int64_HeaderRecodeNo As Long()
        Public Int_HeaderFileNo As NSDDataFile.NSD_FILE_NO()
        Public Int_DataStyle As NSDDataFile.NSD_DENPYOU_DATA_STYLE
        '伝票№の項目名（未入力なら採番する）
        Public Str_DenpyouNoField As String
        Public Int_DenpyouNoStyle As Integer
        '採番の年月を取る項目名（Nothing：現在の日付）
        Public Str_DenpyouNoStyleYMField As String
        '読込時の変更回数。書込後は新しい変更回数
        Public Int32_HeaderChangeCount As Integer()
    End Class

    ''' <summary>台帳名</summary>
    Public Class NSD_UseTableNameInfo
        Public Name As String
        Public TableNo As Integer
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    ''' <summary>1レコードのファイル（XmlSerializer）</summary>
    Public Class NSD_DataRecordInfo
        ''' <summary>
        ''' Each record file serializes one of these. RecordNo repeats the number in the file name,
        ''' and Write_DenpyouFile compares it to skip the record being updated.
        ''' </summary>
        Public RecordNo As Long
        Public ChangeCount As Integer
        Public Style As Integer
        Public UseKind As Integer
        ''' <summary>
        ''' Assembly-qualified name without a version, written by SetRecord. GetRecord resolves it
        ''' with Type.GetType to rebuild the record.
        ''' </summary>
        Public RecordType As String
        ''' <summary>
        ''' XmlAnyElement keeps the record's own serialized XML as a child element, so the wrapper
        ''' can hold records of any type.
        ''' </summary>
        <System.Xml.Serialization.XmlAnyElement()>
        Public Record As System.Xml.XmlElement
    End Class

    '検索用：レコード№・キー
    Private Class NSD_KeyRecord
        ''' <summary>
        ''' Working pair for one record: one key string per search field, each starting with the
        ''' use-kind mark.
        ''' </summary>
        Public Int64_RecodeNo As Long
        Public Str_Key As String()
    End Class
#End Region

#Region "初期化・ファイル情報"
    ''' <summary>
    ''' The constructor only stores the folder path. It creates no folders; tables become usable
    ''' after AddFileInfo registers them.
    ''' </summary>
    Public Sub New(ByVal StrVal_DataFolder As String)
        StrCls_DataFolder = StrVal_DataFolder
    End Sub

    ''' <summary>台帳のファイル情報を登録する（Cls_Main_Init.InitDataFileInfo）</summary>
    Public Sub AddFileInfo(ByVal StrVal_TableName As String, ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal BlnVal_CreateFolder As Boolean)
        ' Any exception is swallowed. Both dictionaries are filled before the folder is created,
        ' so a failed folder creation still leaves the table registered.
        Try
            Dim ClsName As New NSD_UseTableNameInfo
            ClsName.Name = StrVal_TableName
            ClsName.TableNo = ClsVal_FileInfo.FileNo
            ' Assigning through the indexer replaces an earlier registration with the same table
            ' number instead of throwing.
            Cls_TableNameList(ClsVal_FileInfo.FileNo) = ClsName
            Cls_FileInfoList(ClsVal_FileInfo.FileNo) = ClsVal_FileInfo
            If BlnVal_CreateFolder Then
                System.IO.Directory.CreateDirectory(GetTableFolder(ClsVal_FileInfo.FileNo))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>台帳名からファイル情報を取得する（無ければ Nothing）</summary>
    Public Function GetFileInfo(ByVal StrVal_TableName As String) As NSD_DataFileInfo
        Try
            ' This is a linear scan by name. If two table numbers were registered under the same
            ' name, the first one enumerated wins.
            For Each ClsName As NSD_UseTableNameInfo In Cls_TableNameList.Values
                If ClsName.Name = StrVal_TableName Then
                    Return Cls_FileInfoList(ClsName.TableNo)
                End If
            Next
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    ''' <summary>台帳番号からファイル情報を取得する（無ければ Nothing）</summary>
    Public Function GetFileInfo(ByVal IntVal_TableNo As NSDSystemTable.TableNo) As NSD_DataFileInfo
        Dim ClsInfo As NSD_DataFileInfo = Nothing
        If Cls_FileInfoList.TryGetValue(CInt(IntVal_TableNo), ClsInfo) Then Return ClsInfo
        Return Nothing
    End Function

    ''' <summary>台帳番号の台帳名（.Name、ToString）</summary>
    Public Function UseTableName(ByVal IntVal_TableNo As Integer) As NSD_UseTableNameInfo
        Dim ClsName As NSD_UseTableNameInfo = Nothing
        If Cls_TableNameList.TryGetValue(IntVal_TableNo, ClsName) Then Return ClsName
        Return Nothing
    End Function
#End Region

#Region "検索キー"
    ''' <summary>検索キーの項目値から検索キー（項目ごとの文字列）を作る</summary>
    Public Function SetDataClassSearchKeyData(ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal ClsVal_KeyFields As NSD_SEARCH_KEY_FIELDS_INFO) As Object
        Dim StrKey As String() = Nothing
        Try
            ' If Item is Nothing, the exception is caught before StrKey is allocated, and the
            ' function returns Nothing.
            ReDim StrKey(ClsVal_KeyFields.Item.Length - 1)
            For IntCnt As Integer = 0 To ClsVal_KeyFields.Item.Length - 1
                StrKey(IntCnt) = ""
                ' A field with no SearchData gives an empty string. As a start key, an empty
                ' string compares as less than or equal to every stored key.
                If ClsVal_KeyFields.Item(IntCnt).SearchData Is Nothing = False Then
                    StrKey(IntCnt) = String.Concat(ClsVal_KeyFields.Item(IntCnt).SearchData)
                End If
            Next
        Catch ex As Exception
        End Try
        ' The array is returned typed as Object. GetArgumentInfo casts it back to String().
        Return StrKey
    End Function

    ''' <summary>検索の引数を作る</summary>
    ''' <param name="IntVal_HeaderIndex">ヘッダーの番号（この形式ではヘッダー1件、呼出し側は 0）</param>
    ''' <param name="ObjVal_StartKey">開始キー（SetDataClassSearchKeyData）</param>
    ''' <param name="ObjVal_EndKey">終了キー（Nothing：なし）</param>
    ''' <param name="IntVal_DetailIndex">明細の番号（この形式では明細なし、呼出し側は -1）</param>
    Public Function GetArgumentInfo(ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal IntVal_SearchInfoNo As Integer, ByVal IntVal_HeaderIndex As Integer, _
                                    ByVal ObjVal_StartKey As Object, ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, _
                                    ByVal ObjVal_EndKey As Object, ByVal IntVal_DetailIndex As Integer) As NSD_SEARCH_ARGUMENT_INFO
        Dim ClsArg As New NSD_SEARCH_ARGUMENT_INFO
        ClsArg.FileInfo = ClsVal_FileInfo
        ' TryCast gives Nothing when the object is not a String array. A Nothing start key puts no
        ' lower bound on the search.
        ClsArg.StartKey = TryCast(ObjVal_StartKey, String())
        ClsArg.EndKey = TryCast(ObjVal_EndKey, String())
        Return ClsArg
    End Function

    ''' <summary>
    ''' 開始キーから検索キーの順に最大 IntVal_MaxCount 件（0以下：すべて）のレコード№を取得する。
    ''' 項目ごとに IntVal_GetStyle(項目) で開始キーと比較し、終了キーがあれば昇順ではその未満、降順ではその以上まで。
    ''' </summary>
    ''' <returns>True：1件以上あった</returns>
    Public Function GetInputSearchKeyData(ByVal ClsVal_Argument As NSD_SEARCH_ARGUMENT_INFO, ByVal IntVal_GetStyle As NSD_SEARCH_GET_STYLE(), _
                                          ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, ByVal IntVal_SearchInfoNo As Integer, _
                                          ByRef ClsRef_SearchKey As NSD_DATA_SearchKeyInfo(), ByVal IntVal_MaxCount As Integer, _
                                          ByVal IntVal_LargeSmall As NSD_SEARCH_GET_STYLE_LARGE_SAMLL, ByVal BlnVal_Reserve As Boolean) As Boolean
        Dim BlnResult As Boolean = False
        ' The ByRef result is cleared first, so on an empty or failed search the caller always
        ' sees Nothing.
        ClsRef_SearchKey = Nothing
        Try
            ResetErr()

            ' GET_LT and GET_LT_EQUAL in element 0 turn on descending order. This also reverses
            ' how the end key is applied further down.
            Dim BlnDescending As Boolean = False
            If IntVal_GetStyle Is Nothing = False AndAlso IntVal_GetStyle.Length <> 0 Then
                Select Case IntVal_GetStyle(0)
                    Case NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                        BlnDescending = True
                End Select
            End If

            Dim Cls_Hit As New List(Of NSD_KeyRecord)
            ' Every record file in the table is read and deserialized, and its keys are rebuilt on
            ' each call, so the cost grows with the number of records.
            For Each ClsKey As NSD_KeyRecord In GetKeyRecords(ClsVal_Argument.FileInfo, ClsVal_SearchInfo)
                Dim BlnOk As Boolean = True
                ' Field i of the record's key is checked against field i of the start key and the
                ' end key. A record must pass on every field to be kept.
                For IntField As Integer = 0 To ClsKey.Str_Key.Length - 1
                    Dim IntCmp As Integer
                    ' Fields beyond the length of the start key get no start-key test.
                    If ClsVal_Argument.StartKey Is Nothing = False AndAlso IntField < ClsVal_Argument.StartKey.Length Then
                        IntCmp = String.CompareOrdinal(ClsKey.Str_Key(IntField), ClsVal_Argument.StartKey(IntField))
                        ' Fields without a matching style entry default to GET_GT_EQUAL. Example:
                        ' start "10A005" keeps "10A005", "10A010" and "11A001", and drops
                        ' "10A003".
                        Dim IntStyle As NSD_SEARCH_GET_STYLE = NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                        If IntVal_GetStyle Is Nothing = False AndAlso IntField < IntVal_GetStyle.Length Then IntStyle = IntVal_GetStyle(IntField)
                        Select Case IntStyle
                            Case NSD_SEARCH_GET_STYLE.GET_EQUAL
                                BlnOk = (IntCmp = 0)
                            Case NSD_SEARCH_GET_STYLE.GET_GT
                                BlnOk = (IntCmp > 0)
                            Case NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
                                BlnOk = (IntCmp >= 0)
                            Case NSD_SEARCH_GET_STYLE.GET_LT
                                BlnOk = (IntCmp < 0)
                            Case NSD_SEARCH_GET_STYLE.GET_LT_EQUAL
                                BlnOk = (IntCmp <= 0)
                        End Select
                    End If
                    ' In ascending order the end key is exclusive; in descending order it is
                    ' inclusive. Continuing the example with end key "11": "11A001" compares above
                    ' "11", so it fails, and "10A005" and "10A010" remain.
                    If BlnOk AndAlso ClsVal_Argument.EndKey Is Nothing = False AndAlso IntField < ClsVal_Argument.EndKey.Length Then
                        IntCmp = String.CompareOrdinal(ClsKey.Str_Key(IntField), ClsVal_Argument.EndKey(IntField))
                        If BlnDescending Then
                            BlnOk = (IntCmp >= 0)
                        Else
                            BlnOk = (IntCmp < 0)
                        End If
                    End If
                    If BlnOk = False Then Exit For
                Next
                If BlnOk Then Cls_Hit.Add(ClsKey)
            Next

            ' Hits are always sorted ascending first. For descending order the list is then
            ' reversed, so ties come out in descending record number.
            SortKeyRecords(Cls_Hit)
            If BlnDescending Then Cls_Hit.Reverse()
            ' Trimming happens after ordering, so the count limit keeps the records nearest the
            ' start key. A limit of 0 or less keeps all hits.
            If IntVal_MaxCount > 0 AndAlso Cls_Hit.Count > IntVal_MaxCount Then
                Cls_Hit.RemoveRange(IntVal_MaxCount, Cls_Hit.Count - IntVal_MaxCount)
            End If

            If Cls_Hit.Count <> 0 Then
                ReDim ClsRef_SearchKey(Cls_Hit.Count - 1)
                For IntCnt As Integer = 0 To Cls_Hit.Count - 1
                    ClsRef_SearchKey(IntCnt) = New NSD_DATA_SearchKeyInfo
                    ClsRef_SearchKey(IntCnt).Int64_RecodeNo = Cls_Hit(IntCnt).Int64_RecodeNo
                Next
                BlnResult = True
            End If
        Catch ex As Exception
            ' On an exception the result is Nothing and the function returns False. ErrNo is left
            ' unchanged.
            ClsRef_SearchKey = Nothing
            BlnResult = False
        End Try
        Return BlnResult
    End Function

    ''' <summary>検索キー順で最初のレコード</summary>
    Public Function GetFirstSearchKeyData(ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, ByVal IntVal_UseKind As NSD_DATA_USE_KIND, _
                                          ByVal IntVal_SearchInfoNo As Integer, ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                          ByRef ClsRef_SearchKey As NSD_DATA_SearchKeyInfo) As Boolean
        ' 1 selects the first position in sorted key order.
        Return GetSelectNoSearchKeyData(ClsVal_SearchInfo, IntVal_UseKind, IntVal_SearchInfoNo, ClsVal_FileInfo, 1, ClsRef_SearchKey)
    End Function

    ''' <summary>検索キー順で最後のレコード</summary>
    Public Function GetLastSearchKeyData(ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, ByVal IntVal_UseKind As NSD_DATA_USE_KIND, _
                                         ByVal IntVal_SearchInfoNo As Integer, ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                         ByRef ClsRef_SearchKey As NSD_DATA_SearchKeyInfo) As Boolean
        ' -1 is converted to the list count inside GetSelectNoSearchKeyData, which selects the
        ' last position.
        Return GetSelectNoSearchKeyData(ClsVal_SearchInfo, IntVal_UseKind, IntVal_SearchInfoNo, ClsVal_FileInfo, -1, ClsRef_SearchKey)
    End Function

    ''' <summary>
    ''' 検索キー順で IntVal_DataNo 番目（1ベース、検索バーの番号と同じ）のレコード（使用区分は未使用、呼出し側は USE_UNKNOWN）。
    ''' -1 は最後。範囲外は False。
    ''' </summary>
    Public Function GetSelectNoSearchKeyData(ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO, ByVal IntVal_UseKind As NSD_DATA_USE_KIND, _
                                             ByVal IntVal_SearchInfoNo As Integer, ByVal ClsVal_FileInfo As NSD_DataFileInfo, _
                                             ByVal IntVal_DataNo As Integer, ByRef ClsRef_SearchKey As NSD_DATA_SearchKeyInfo) As Boolean
        Dim BlnResult As Boolean = False
        ClsRef_SearchKey = Nothing
        Try
            ResetErr()
            ' Keys include the use-kind mark, so records of every use kind are ranked together.
            ' For example, all "10" records sort before "11" records.
            Dim Cls_List As List(Of NSD_KeyRecord) = GetKeyRecords(ClsVal_FileInfo, ClsVal_SearchInfo)
            SortKeyRecords(Cls_List)
            ' Example: with 5 records, -1 becomes 5 and index 4 is returned. A position of 0 or 6
            ' returns False and leaves the result Nothing.
            If IntVal_DataNo = -1 Then IntVal_DataNo = Cls_List.Count
            If IntVal_DataNo >= 1 AndAlso IntVal_DataNo <= Cls_List.Count Then
                ClsRef_SearchKey = New NSD_DATA_SearchKeyInfo
                ClsRef_SearchKey.Int64_RecodeNo = Cls_List(IntVal_DataNo - 1).Int64_RecodeNo
                BlnResult = True
            End If
        Catch ex As Exception
            ClsRef_SearchKey = Nothing
            BlnResult = False
        End Try
        Return BlnResult
    End Function

    ''' <summary>レコードの検索項目の値（使用区分マークなし、検索キーと同じ書式）</summary>
    Public Sub GetSearchKeyDataValue(ByVal ObjVal_Record As Object, ByVal StrVal_FieldNames As String(), ByRef ObjRef_Values As Object())
        ObjRef_Values = Nothing
        Try
            ' Values come from GetFieldKeyValue without the use-kind mark. If the field-name array
            ' is Nothing, the exception is caught and the result stays Nothing.
            ReDim ObjRef_Values(StrVal_FieldNames.Length - 1)
            For IntCnt As Integer = 0 To StrVal_FieldNames.Length - 1
                ObjRef_Values(IntCnt) = GetFieldKeyValue(ObjVal_Record, StrVal_FieldNames(IntCnt))
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>レコード数（使用区分 USE_UNKNOWN：すべて）</summary>
    Public Function GetDataCount(ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal IntVal_UseKind As NSD_DATA_USE_KIND) As Long
        Dim LngCount As Long = 0
        Try
            ResetErr()
            ' USE_UNKNOWN counts qualifying record files without reading them. Any other kind
            ' reads every file and counts only those whose stored UseKind matches, so unreadable
            ' files count only in the first case.
            If IntVal_UseKind = NSD_DATA_USE_KIND.USE_UNKNOWN Then
                LngCount = GetRecordFiles(ClsVal_FileInfo.FileNo).Length
            Else
                For Each StrFile As String In GetRecordFiles(ClsVal_FileInfo.FileNo)
                    Dim ClsRec As NSD_DataRecordInfo = ReadRecordInfo(StrFile)
                    If ClsRec Is Nothing = False AndAlso ClsRec.UseKind = IntVal_UseKind Then LngCount += 1
                Next
            End If
        Catch ex As Exception
        End Try
        Return LngCount
    End Function
#End Region

#Region "読込・書込・削除"
    ''' <summary>レコードを読み込む</summary>
    ''' <param name="ObjRef_Record">読み込んだレコード</param>
    ''' <param name="IntRef_ChangeCount">レコードの変更回数</param>
    ''' <param name="ObjVal_Reserve">呼出し側は Nothing</param>
    Public Function Read_DataFile(ByRef ObjRef_Record As Object, ByRef IntRef_ChangeCount As Integer, ByVal IntVal_FileNo As Integer, _
                                  ByVal Int64Val_RecodeNo As Long, ByVal ObjVal_Reserve As Object) As Boolean
        Dim IntStyle As Integer = 0
        ' The style returned by the inner call is dropped, and no style field name is passed.
        Return Read_AnyStyleDataFile(ObjRef_Record, IntRef_ChangeCount, IntVal_FileNo, Int64Val_RecodeNo, Nothing, IntStyle, ObjVal_Reserve)
    End Function

    ''' <summary>様式の違うレコードが混在する台帳（伝票）のレコードを読み込み、その様式も返す</summary>
    ''' <param name="StrVal_StyleFieldName">様式の項目名（レコードにこの項目があれば保存されている様式を入れる）</param>
    ''' <param name="IntRef_Style">書込時の様式（伝票種類 1～5）</param>
    Public Function Read_AnyStyleDataFile(ByRef ObjRef_Record As Object, ByRef IntRef_ChangeCount As Integer, ByVal IntVal_FileNo As Integer, _
                                          ByVal Int64Val_RecodeNo As Long, ByVal StrVal_StyleFieldName As String, ByRef IntRef_Style As Integer, _
                                          ByVal ObjVal_Reserve As Object) As Boolean
        Dim BlnResult As Boolean = False
        Try
            ResetErr()
            ' The path is built from the table number and the zero-padded record number. A missing
            ' or unreadable file leaves every ByRef output untouched and returns False.
            Dim ClsRec As NSD_DataRecordInfo = ReadRecordInfo(GetRecordFileName(IntVal_FileNo, Int64Val_RecodeNo))
            If ClsRec Is Nothing = False Then
                Dim ObjRecord As Object = GetRecord(ClsRec)
                If ObjRecord Is Nothing = False Then
                    ' The stored style is written into the named field only when the record type
                    ' has a public field of that name. Otherwise the style is returned only
                    ' through IntRef_Style.
                    If String.IsNullOrEmpty(StrVal_StyleFieldName) = False Then
                        Dim ClsField As System.Reflection.FieldInfo = ObjRecord.GetType.GetField(StrVal_StyleFieldName)
                        If ClsField Is Nothing = False Then ClsField.SetValue(ObjRecord, ClsRec.Style)
                    End If
                    ObjRef_Record = ObjRecord
                    ' Callers pass this count back in Int32_HeaderChangeCount(0), and
                    ' Write_DenpyouFile uses it to detect a change made by another client.
                    IntRef_ChangeCount = ClsRec.ChangeCount
                    IntRef_Style = ClsRec.Style
                    BlnResult = True
                End If
            End If
        Catch ex As Exception
            BlnResult = False
        End Try
        Return BlnResult
    End Function

    ''' <summary>
    ''' ヘッダーレコードを書き込む。新規（レコード№0）は新しいレコード№を Int64_HeaderRecodeNo(0) に返す。
    ''' 更新は保存されている変更回数が Int32_HeaderChangeCount(0) と違えば ERR_CHANGE_DATA で書き込まない。
    ''' 伝票№の項目（Str_DenpyouNoField）が未入力なら採番し、一意の項目の値が他のレコードにあれば ERR_DUPLICATION_DATA。
    ''' </summary>
    ''' <param name="IntVal_Style">レコードの様式（伝票種類 1～5、Read_AnyStyleDataFile で返す）</param>
    Public Function Write_DenpyouFile(ByVal ClsVal_Data As NSD_DENPYOU_DATA_STYLE_INFO, ByVal IntVal_Style As Integer) As Boolean
        Dim BlnResult As Boolean = False
        Dim StrNumberedField As String = Nothing
        Dim ObjRecord As Object = Nothing
        Try
            ResetErr()
            ' Only the first header is written. The record object is changed in place when a
            ' number is assigned.
            ObjRecord = ClsVal_Data.Cls_HeaerData(0)
            Dim IntFileNo As Integer = CInt(ClsVal_Data.Int_HeaderFileNo(0))
            Dim ClsFileInfo As NSD_DataFileInfo = Nothing
            ' An unregistered table or a Nothing record returns False with ErrNo still
            ' ERR_SUCCESS.
            If ObjRecord Is Nothing OrElse Cls_FileInfoList.TryGetValue(IntFileNo, ClsFileInfo) = False Then Return False

            ' The folder must exist before the counter file can be opened or created inside it.
            System.IO.Directory.CreateDirectory(GetTableFolder(IntFileNo))
            ' The exclusive counter file is held for the whole read-check-write sequence. Another
            ' writer or deleter on the same table waits in OpenNextNoFile's retry loop or gets
            ' False.
            Using FS_Lock As System.IO.FileStream = OpenNextNoFile(IntFileNo)
                If FS_Lock Is Nothing Then Return False

                Dim Int64RecodeNo As Long = ClsVal_Data.Int64_HeaderRecodeNo(0)
                ' New records start at change count 1. Updates replace it with the stored count
                ' plus one.
                Dim IntChangeCount As Integer = 1
                If Int64RecodeNo <> 0 Then
                    '更新：変更回数のチェック
                    Dim ClsOld As NSD_DataRecordInfo = ReadRecordInfo(GetRecordFileName(IntFileNo, Int64RecodeNo))
                    ' Updating a record whose file is missing or unreadable returns False with no
                    ' error number set.
                    If ClsOld Is Nothing Then Return False
                    ' Example: the caller read the record with count 3, and another client then
                    ' saved it as 4. Here 4 <> 3, so the write is refused with ERR_CHANGE_DATA.
                    If ClsOld.ChangeCount <> ClsVal_Data.Int32_HeaderChangeCount(0) Then
                        ErrNo = NSD_DATAFILE_ERROR_NO.ERR_CHANGE_DATA
                        Return False
                    End If
                    IntChangeCount = ClsOld.ChangeCount + 1
                End If

                '他のレコードのキー（一意の項目）
                Dim StrUniqueField As String = ClsVal_Data.Str_DenpyouNoField
                ' The slip-number field is the unique field when given. Otherwise the table's
                ' numbering field is used; if neither is set, no uniqueness check runs.
                If String.IsNullOrEmpty(StrUniqueField) Then StrUniqueField = ClsFileInfo.CountSpecifyFieldName
                Dim Cls_Others As New List(Of String)
                If String.IsNullOrEmpty(StrUniqueField) = False Then
                    For Each StrFile As String In GetRecordFiles(IntFileNo)
                        Dim ClsRec As NSD_DataRecordInfo = ReadRecordInfo(StrFile)
                        ' The record being updated is excluded. For a new record, number 0 never
                        ' matches, because GetRecordFiles keeps only numbers above zero.
                        If ClsRec Is Nothing OrElse ClsRec.RecordNo = Int64RecodeNo Then Continue For
                        ' If a stored record cannot be rebuilt, GetFieldKeyValue catches the error
                        ' and adds "" for it.
                        Cls_Others.Add(GetFieldKeyValue(GetRecord(ClsRec), StrUniqueField))
                    Next
                End If

                '伝票№の採番（未入力の場合）
                If String.IsNullOrEmpty(ClsVal_Data.Str_DenpyouNoField) = False AndAlso _
                   GetFieldKeyValue(ObjRecord, ClsVal_Data.Str_DenpyouNoField).Trim = "" Then
                    ' The next number is worked out from the other records' values collected
                    ' above, so it is computed while the table lock is held.
                    Dim StrNo As String = GetNewDenpyouNo(ClsVal_Data, ObjRecord, Cls_Others)
                    ' The number is written into a public field of the record by reflection, so
                    ' the field must be a String field.
                    ObjRecord.GetType.GetField(ClsVal_Data.Str_DenpyouNoField).SetValue(ObjRecord, StrNo)
                    ' Remembering the field lets the Finally block clear the number again if the
                    ' write fails.
                    StrNumberedField = ClsVal_Data.Str_DenpyouNoField
                End If

                '一意の値の重複チェック
                If String.IsNullOrEmpty(StrUniqueField) = False Then
                    Dim StrValue As String = GetFieldKeyValue(ObjRecord, StrUniqueField)
                    ' An empty value is never treated as a duplicate, so many records may leave
                    ' the unique field blank.
                    If StrValue <> "" AndAlso Cls_Others.Contains(StrValue) Then
                        ErrNo = NSD_DATAFILE_ERROR_NO.ERR_DUPLICATION_DATA
                        ErrItemInfo = GetItemName(ClsFileInfo, StrUniqueField)
                        Return False
                    End If
                End If

                If Int64RecodeNo = 0 Then
                    '新規：レコード№
                    Int64RecodeNo = ReadNextNo(FS_Lock)
                    Do While System.IO.File.Exists(GetRecordFileName(IntFileNo, Int64RecodeNo))
                        Int64RecodeNo += 1
                    Loop
                    WriteNextNo(FS_Lock, Int64RecodeNo + 1)
                End If

                Dim ClsNew As New NSD_DataRecordInfo
                ClsNew.RecordNo = Int64RecodeNo
                ClsNew.ChangeCount = IntChangeCount
                ClsNew.Style = IntVal_Style
                ' Slip tables store USE_UNKNOWN. Master tables store the value of their use field.
                ClsNew.UseKind = GetUseKind(ClsFileInfo, ObjRecord)
                SetRecord(ClsNew, ObjRecord)
                If WriteRecordInfo(GetRecordFileName(IntFileNo, Int64RecodeNo), ClsNew) = False Then Return False

                ' On success the caller's arrays are updated, so a following update without
                ' rereading passes the change-count check.
                ClsVal_Data.Int64_HeaderRecodeNo(0) = Int64RecodeNo
                ClsVal_Data.Int32_HeaderChangeCount(0) = IntChangeCount
                BlnResult = True
            End Using
        Catch ex As Exception
            BlnResult = False
        Finally
            '書けなかった時は採番した伝票№を戻す
            If BlnResult = False AndAlso StrNumberedField Is Nothing = False Then
                Try
                    ObjRecord.GetType.GetField(StrNumberedField).SetValue(ObjRecord, Nothing)
                Catch ex As Exception
                End Try
            End If
        End Try
        Return BlnResult
    End Function

    ''' <summary>レコードを削除する（使用区分は未使用、呼出し側は USE_UNKNOWN）</summary>
    Public Function Delete_DataFile(ByVal IntVal_FileNo As Integer, ByVal Int64Val_RecodeNo As Long, ByVal IntVal_UseKind As NSD_DATA_USE_KIND) As Boolean
        Dim BlnResult As Boolean = False
        Try
            ResetErr()
            Dim StrFile As String = GetRecordFileName(IntVal_FileNo, Int64Val_RecodeNo)
            ' A missing record returns False before the lock is taken, with ErrNo still
            ' ERR_SUCCESS.
            If System.IO.File.Exists(StrFile) = False Then Return False
            ' The table lock is taken so the delete cannot run in the middle of another client's
            ' write on the same table.
            Using FS_Lock As System.IO.FileStream = OpenNextNoFile(IntVal_FileNo)
                If FS_Lock Is Nothing Then Return False
                System.IO.File.Delete(StrFile)
                BlnResult = True
            End Using
        Catch ex As Exception
            BlnResult = False
        End Try
        Return BlnResult
    End Function
#End Region

#Region "伝票番号の採番"
    ''' <summary>
    ''' 新しい伝票№：同じ年月（様式による）の中で一番大きい番号の次。桁揃えは Mdl_SystemMain.SetAutoNoCount で行う。
    ''' </summary>
    Private Function GetNewDenpyouNo(ByVal ClsVal_Data As NSD_DENPYOU_DATA_STYLE_INFO, ByVal ObjVal_Record As Object, ByVal StrVal_Others As List(Of String)) As String
        ' STYLE_NO and any unknown style leave the prefix empty and the length 0. All other
        ' numbers in the table then take part in finding the maximum.
        Dim IntStyle As Integer = ClsVal_Data.Int_DenpyouNoStyle And NSD_DENPYOU_NO_STYLE.STYLE_MASK
        Dim StrPrefix As String = ""
        Dim IntLength As Integer = 0
        Select Case IntStyle
            Case NSD_DENPYOU_NO_STYLE.STYLE_Year4, NSD_DENPYOU_NO_STYLE.STYLE_Year5, NSD_DENPYOU_NO_STYLE.STYLE_Year6, NSD_DENPYOU_NO_STYLE.STYLE_Year7
                '年月を取る項目（無い・未入力は現在の日付）
                Dim DateYM As Date = Now
                Try
                    If String.IsNullOrEmpty(ClsVal_Data.Str_DenpyouNoStyleYMField) = False Then
                        ' A missing field makes GetField return Nothing, and the resulting
                        ' exception is caught, so the current date is kept.
                        Dim ObjYM As Object = ObjVal_Record.GetType.GetField(ClsVal_Data.Str_DenpyouNoStyleYMField).GetValue(ObjVal_Record)
                        If TypeOf ObjYM Is Date Then
                            ' Date.MinValue is treated as an unentered date and does not replace
                            ' the fallback.
                            If CDate(ObjYM) <> Date.MinValue Then DateYM = CDate(ObjYM)
                        ElseIf ObjYM Is Nothing = False AndAlso IsDate(ObjYM) Then
                            DateYM = CDate(ObjYM)
                        End If
                    End If
                Catch ex As Exception
                End Try
                Select Case IntStyle
                    Case NSD_DENPYOU_NO_STYLE.STYLE_Year4
                        ' "yyyyMM" gives six digits, and Substring(2) drops the century digits to
                        ' leave a four-character year-month prefix. The length 8 is that prefix
                        ' plus a four-digit sequence.
                        StrPrefix = DateYM.ToString("yyyyMM", Globalization.CultureInfo.InvariantCulture).Substring(2) : IntLength = 8
                    Case NSD_DENPYOU_NO_STYLE.STYLE_Year5
                        StrPrefix = DateYM.ToString("yyyyMM", Globalization.CultureInfo.InvariantCulture).Substring(2) : IntLength = 9
                    Case NSD_DENPYOU_NO_STYLE.STYLE_Year6
                        ' Here the prefix is only the two-digit year, and the stored length of 8
                        ' leaves six digits for the sequence.
                        StrPrefix = DateYM.ToString("yyyy", Globalization.CultureInfo.InvariantCulture).Substring(2) : IntLength = 8
                    Case NSD_DENPYOU_NO_STYLE.STYLE_Year7
                        StrPrefix = DateYM.ToString("yyyy", Globalization.CultureInfo.InvariantCulture).Substring(2) : IntLength = 9
                End Select
        End Select

        '同じ頭（年月）の一番大きい番号
        Dim Int64Max As Long = 0
        For Each StrNo As String In StrVal_Others
            If StrNo Is Nothing Then Continue For
            StrNo = StrNo.Trim
            ' When a length is set, only values of exactly that length that start with the current
            ' prefix count. Numbers from other months or years are ignored.
            If IntLength <> 0 AndAlso (StrNo.Length <> IntLength OrElse StrNo.StartsWith(StrPrefix, StringComparison.Ordinal) = False) Then Continue For
            Dim Int64No As Long
            ' NumberStyles.None accepts digits only. Example with no prefix: "00000005",
            ' "00000012" and "ABC" give a maximum of 12 and a next number of 13.
            If Long.TryParse(StrNo.Substring(StrPrefix.Length), Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture, Int64No) AndAlso Int64No > Int64Max Then
                Int64Max = Int64No
            End If
        Next

        '「頭-番号」を SetAutoNoCount の様式で桁揃えする
        Dim StrText As String = (Int64Max + 1).ToString(Globalization.CultureInfo.InvariantCulture)
        ' With a prefix, the text becomes the prefix, a hyphen and the number before padding.
        If StrPrefix <> "" Then StrText = StrPrefix & "-" & StrText
        Dim ClsNoInfo As New NSDSystemTable.NSDDenpyouNo_Info
        ClsNoInfo.Int_DenpyoNoStyle = ClsVal_Data.Int_DenpyouNoStyle
        Dim ClsNoFileInfo As New NSD_DataFileInfo
        ClsNoFileInfo.CountSpecifyFieldName = ClsVal_Data.Str_DenpyouNoField
        ' A one-field file information object is built for this call alone, with the numbering
        ' field as its only search field.
        ClsNoFileInfo.SearchInfo = New NSD_SEARCH_DATA_NAME_INFO() {New NSD_SEARCH_DATA_NAME_INFO(Nothing, New String() {ClsVal_Data.Str_DenpyouNoField}, False)}
        ' A temporary TextBox carries the text into SetAutoNoCount, and the padded result is read
        ' back from its Text.
        Using TextBox As New System.Windows.Forms.TextBox
            TextBox.Text = StrText
            Mdl_SystemMain.SetAutoNoCount(ClsNoFileInfo, NSDSystemTable.TableNo.Tbl_Denpyou, 0, ClsNoInfo, TextBox)
            StrText = TextBox.Text
        End Using
        Return StrText
    End Function
#End Region

#Region "内部処理"
    Private Sub ResetErr()
        ' When NOTSET_ERR_SUCCESS is True, an error number survives later calls until the caller
        ' clears it.
        If NOTSET_ERR_SUCCESS = False Then
            ErrNo = NSD_DATAFILE_ERROR_NO.ERR_SUCCESS
            ErrItemInfo = Nothing
        End If
    End Sub

    Private Function GetTableFolder(ByVal IntVal_FileNo As Integer) As String
        ' Known table numbers use their enum member name as the folder name. Unknown numbers fall
        ' back to "Tbl" followed by the number.
        Dim StrName As String = [Enum].GetName(GetType(NSDSystemTable.TableNo), IntVal_FileNo)
        If String.IsNullOrEmpty(StrName) Then StrName = "Tbl" & IntVal_FileNo.ToString
        Return System.IO.Path.Combine(StrCls_DataFolder, StrName)
    End Function

    Private Function GetRecordFileName(ByVal IntVal_FileNo As Integer, ByVal Int64Val_RecodeNo As Long) As String
        ' The number is padded to ten digits, so record 42 becomes "0000000042.xml". Within that
        ' width, name order matches numeric order.
        Return System.IO.Path.Combine(GetTableFolder(IntVal_FileNo), Int64Val_RecodeNo.ToString("0000000000") & CstStrCls_RecordFileExt)
    End Function

    Private Function GetRecordFiles(ByVal IntVal_FileNo As Integer) As String()
        Dim StrFolder As String = GetTableFolder(IntVal_FileNo)
        If System.IO.Directory.Exists(StrFolder) = False Then Return New String() {}
        Dim Cls_List As New List(Of String)
        For Each StrFile As String In System.IO.Directory.GetFiles(StrFolder, "*" & CstStrCls_RecordFileExt)
            Dim Int64No As Long
            ' Long.TryParse with the current culture rejects names that are not numeric, which
            ' excludes the counter file.
            If Long.TryParse(System.IO.Path.GetFileNameWithoutExtension(StrFile), Int64No) AndAlso Int64No > 0 Then Cls_List.Add(StrFile)
        Next
        Return Cls_List.ToArray
    End Function

    '使用区分：伝票は USE_UNKNOWN、マスターは使用区分の項目の値（未設定は USE_OK）
    Private Function GetUseKind(ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal ObjVal_Record As Object) As Integer
        ' Tables without a use field always store 0, so their keys start with the mark "00".
        If String.IsNullOrEmpty(ClsVal_FileInfo.DataUseFieldName) Then Return NSD_DATA_USE_KIND.USE_UNKNOWN
        Dim IntUseKind As Integer = 0
        Try
            Dim ClsField As System.Reflection.FieldInfo = ObjVal_Record.GetType.GetField(ClsVal_FileInfo.DataUseFieldName)
            If ClsField Is Nothing = False Then IntUseKind = CInt(ClsField.GetValue(ObjVal_Record))
        Catch ex As Exception
        End Try
        ' A missing field, a value that cannot be converted, or 0 all become USE_OK (10).
        If IntUseKind = NSD_DATA_USE_KIND.USE_UNKNOWN Then IntUseKind = NSD_DATA_USE_KIND.USE_OK
        Return IntUseKind
    End Function

    '検索キー・表示用の項目の値（日付 yyyy/MM/dd、未入力日付は ""、真偽 1/0）
    Private Function GetFieldKeyValue(ByVal ObjVal_Record As Object, ByVal StrVal_FieldName As String) As String
        Try
            Dim ClsField As System.Reflection.FieldInfo = ObjVal_Record.GetType.GetField(StrVal_FieldName)
            If ClsField Is Nothing Then Return ""
            Dim ObjValue As Object = ClsField.GetValue(ObjVal_Record)
            If ObjValue Is Nothing Then Return ""
            If TypeOf ObjValue Is Date Then
                ' Date.MinValue is treated as unentered and gives "". Other dates use
                ' "yyyy/MM/dd", so an ordinal comparison orders them by date.
                If CDate(ObjValue) = Date.MinValue Then Return ""
                Return CDate(ObjValue).ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
            End If
            ' Booleans map to "1" and "0", so False sorts before True.
            If TypeOf ObjValue Is Boolean Then Return If(CBool(ObjValue), "1", "0")
            ' Numbers are converted without padding, so ordinal comparison orders them as text:
            ' "10" comes before "9".
            Return Convert.ToString(ObjValue, Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
        End Try
        Return ""
    End Function

    '全レコードのキー（項目ごとに 使用区分マーク2桁＋値）
    Private Function GetKeyRecords(ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal ClsVal_SearchInfo As NSD_SEARCH_DATA_NAME_INFO) As List(Of NSD_KeyRecord)
        Dim Cls_List As New List(Of NSD_KeyRecord)
        For Each StrFile As String In GetRecordFiles(ClsVal_FileInfo.FileNo)
            Dim ClsRec As NSD_DataRecordInfo = ReadRecordInfo(StrFile)
            ' Unreadable files and records whose type cannot be resolved are skipped, so they
            ' never appear in search results or key positions.
            If ClsRec Is Nothing Then Continue For
            Dim ObjRecord As Object = GetRecord(ClsRec)
            If ObjRecord Is Nothing Then Continue For
            Dim ClsKey As New NSD_KeyRecord
            ClsKey.Int64_RecodeNo = ClsRec.RecordNo
            ReDim ClsKey.Str_Key(ClsVal_SearchInfo.FieldNames.Length - 1)
            ' The mark is put in front of every field's key, not only the first. Start keys must
            ' therefore carry the same mark for each field.
            Dim StrMark As String = ClsRec.UseKind.ToString("00")
            For IntCnt As Integer = 0 To ClsVal_SearchInfo.FieldNames.Length - 1
                ClsKey.Str_Key(IntCnt) = StrMark & GetFieldKeyValue(ObjRecord, ClsVal_SearchInfo.FieldNames(IntCnt))
            Next
            Cls_List.Add(ClsKey)
        Next
        Return Cls_List
    End Function

    'キー順（項目順に序数比較、同じならレコード№順）
    Private Sub SortKeyRecords(ByVal ClsRef_List As List(Of NSD_KeyRecord))
        ClsRef_List.Sort(Function(ClsA As NSD_KeyRecord, ClsB As NSD_KeyRecord)
                             ' Only the fields both keys share are compared. Equal keys are then
                             ' ordered by record number, which keeps the order the same from call
                             ' to call.
                             For IntCnt As Integer = 0 To Math.Min(ClsA.Str_Key.Length, ClsB.Str_Key.Length) - 1
                                 Dim IntCmp As Integer = String.CompareOrdinal(ClsA.Str_Key(IntCnt), ClsB.Str_Key(IntCnt))
                                 If IntCmp <> 0 Then Return IntCmp
                             Next
                             Return ClsA.Int64_RecodeNo.CompareTo(ClsB.Int64_RecodeNo)
                         End Function)
    End Sub

    '一意の項目の名前（その項目だけの検索情報の名前、無ければ項目名）
    Private Function GetItemName(ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal StrVal_FieldName As String) As String
        If ClsVal_FileInfo.SearchInfo Is Nothing = False Then
            For Each ClsSearch As NSD_SEARCH_DATA_NAME_INFO In ClsVal_FileInfo.SearchInfo
                ' Only a search entry made of that single field supplies a display name. Otherwise
                ' the raw field name is returned.
                If ClsSearch.FieldNames.Length = 1 AndAlso ClsSearch.FieldNames(0) = StrVal_FieldName Then Return ClsSearch.Name
            Next
        End If
        Return StrVal_FieldName
    End Function

    Private Function ReadRecordInfo(ByVal StrVal_FileName As String) As NSD_DataRecordInfo
        ' TryCast gives Nothing for any result that is not a record wrapper, and every caller
        ' treats Nothing as a missing record.
        Return TryCast(ReadXmlFile(StrVal_FileName, GetType(NSD_DataRecordInfo)), NSD_DataRecordInfo)
    End Function

    Private Function WriteRecordInfo(ByVal StrVal_FileName As String, ByVal ClsVal_Rec As NSD_DataRecordInfo) As Boolean
        Return WriteXmlFile(StrVal_FileName, GetType(NSD_DataRecordInfo), ClsVal_Rec)
    End Function

    'レコードを XML 要素にして入れる
    Private Sub SetRecord(ByVal ClsRef_Rec As NSD_DataRecordInfo, ByVal ObjVal_Record As Object)
        Dim ClsType As Type = ObjVal_Record.GetType
        ' The name is stored as the full type name plus the assembly's simple name, without a
        ' version, so Type.GetType can resolve the type later.
        ClsRef_Rec.RecordType = ClsType.FullName & ", " & ClsType.Assembly.GetName.Name
        Dim Doc As New System.Xml.XmlDocument
        Using MS As New System.IO.MemoryStream
            ' The record is serialized to memory and loaded into an XmlDocument. Its root element
            ' is what the wrapper stores in place of an embedded string.
            GetRecordSerializer(ClsType).Serialize(MS, ObjVal_Record)
            MS.Position = 0
            Doc.Load(MS)
        End Using
        ClsRef_Rec.Record = Doc.DocumentElement
    End Sub

    'XML 要素からレコードを作る
    Private Function GetRecord(ByVal ClsVal_Rec As NSD_DataRecordInfo) As Object
        Try
            If ClsVal_Rec.Record Is Nothing OrElse String.IsNullOrEmpty(ClsVal_Rec.RecordType) Then Return Nothing
            ' Passing False makes an unresolvable type name return Nothing, so that record is
            ' treated as unreadable instead of throwing.
            Dim ClsType As Type = Type.GetType(ClsVal_Rec.RecordType, False)
            If ClsType Is Nothing Then Return Nothing
            Return GetRecordSerializer(ClsType).Deserialize(New System.Xml.XmlNodeReader(ClsVal_Rec.Record))
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    'レコードの型の XmlSerializer（型ごとに1つ）
    Private Shared Function GetRecordSerializer(ByVal ClsVal_Type As Type) As System.Xml.Serialization.XmlSerializer
        ' The lock covers both the lookup and the insert, so two threads cannot add the same type
        ' at once.
        SyncLock ClsShr_RecordSerializer
            Dim ClsSerializer As System.Xml.Serialization.XmlSerializer = Nothing
            If ClsShr_RecordSerializer.TryGetValue(ClsVal_Type, ClsSerializer) = False Then
                ClsSerializer = New System.Xml.Serialization.XmlSerializer(ClsVal_Type)
                ClsShr_RecordSerializer(ClsVal_Type) = ClsSerializer
            End If
            Return ClsSerializer
        End SyncLock
    End Function

    '次のレコード№のファイルを排他で開く（書込・削除の間、台帳のロックになる）
    Private Function OpenNextNoFile(ByVal IntVal_FileNo As Integer) As System.IO.FileStream
        Dim StrFile As String = System.IO.Path.Combine(GetTableFolder(IntVal_FileNo), CstStrCls_NextNoFileName)
        Dim LngRCount As Integer = 0
        Do
            Try
                ' FileShare.None lets only one open handle exist at a time, across processes as
                ' well. OpenOrCreate makes an empty file the first time.
                Return New System.IO.FileStream(StrFile, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.ReadWrite, System.IO.FileShare.None)
            Catch ex As Exception
                LngRCount += 1
                ' After the configured number of failed attempts, Nothing is returned, and callers
                ' return False.
                If LngRCount >= IntPub_FileReadWriteRetryCount Then Return Nothing
                System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
            End Try
        Loop
    End Function

    Private Function ReadNextNo(ByVal FS As System.IO.FileStream) As Long
        Dim Int64No As Long = 1
        Try
            ' An empty, new counter file yields 1. So does an unreadable one, and any stored value
            ' below 1 is raised to 1.
            If FS.Length <> 0 Then
                FS.Position = 0
                Int64No = CLng(ClsShr_NextNoSerializer.Deserialize(FS))
            End If
        Catch ex As Exception
        End Try
        If Int64No < 1 Then Int64No = 1
        Return Int64No
    End Function

    Private Sub WriteNextNo(ByVal FS As System.IO.FileStream, ByVal Int64Val_No As Long)
        ' The file is truncated first so that shorter new content leaves no trailing bytes from
        ' the old value.
        FS.SetLength(0)
        FS.Position = 0
        ClsShr_NextNoSerializer.Serialize(FS, Int64Val_No)
        FS.Flush()
    End Sub
#End Region

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only the in-memory registrations are cleared. No files or streams are held between
        ' calls, so there is nothing else to release.
        Cls_FileInfoList.Clear()
        Cls_TableNameList.Clear()
    End Sub
End Class
