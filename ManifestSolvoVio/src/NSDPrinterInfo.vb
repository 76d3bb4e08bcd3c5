Option Explicit On

''' <summary>
''' 伝票のプリンタ情報（印刷実行情報・プリンタ設定）と、印刷パターン毎の
''' 印字レイアウト・プリンタ設定ファイルの読込／書込
''' </summary>
''' <remarks>
''' ファイルは伝票別のプリンタ情報フォルダに、印刷パターン（0～10）毎に１ファイル。
''' Mdl_SystemMain の設定ファイルと同じく XmlSerializer で読み書きする。
''' </remarks>
Public Class NSDPrinterInfo

    '印字レイアウトファイル名（＋パターン番号２桁＋拡張子）
    Private Const CstStrCls_LayOutFileName As String = "PrinterLayOut"
    'プリンタ設定ファイル名（＋パターン番号２桁＋拡張子）
    Private Const CstStrCls_SettingFileName As String = "PrinterSetting"
    ''' <summary>
    ''' Both the layout file and the settings file use this one extension, after a two-digit pattern
    ''' number added by GetFileName.
    ''' </summary>
    Private Const CstStrCls_FileExtension As String = ".NSD"

    ''' <summary>
    ''' 伝票毎の印刷実行情報（用紙・伝票イメージ・今回の印刷パターン）
    ''' </summary>
    Public Class RunInfo
        '伝票（用紙）名
        Public Str_DenpyouPaperName As String
        '伝票イメージファイル（旧様式・新様式等）
        Public Str_DenpyouPictureFileName As String()
        '用紙サイズ（インチ）
        Public Sng_PaperSize_Inch_Width As Single
        ''' <summary>
        ''' Width and height are kept as a pair of inch values for the whole paper.
        ''' </summary>
        Public Sng_PaperSize_Inch_Height As Single
        '伝票イメージ部分のサイズ（インチ）
        Public Sng_Picture_PaperSize_Inch_Width As Single
        ''' <summary>
        ''' These two inch values cover only the image area, separate from the full paper size
        ''' above.
        ''' </summary>
        Public Sng_Picture_PaperSize_Inch_Height As Single
        '伝票イメージ毎の印字開始位置（インチ）と傾き補正（度）
        Public Sng_Preview_Margin_Left As Single()
        Public Sng_Preview_Margin_Top As Single()
        ''' <summary>
        ''' One rotation value is held per image, in the same array form as the two margin arrays.
        ''' </summary>
        Public Sng_ImageRotate As Single()
        'この印刷実行情報を持つ伝票（NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo）
        Public Obj_Info As Object
        '今回の印刷パターン番号
        Public Int_PatternNo As Integer
        '伝票イメージを印刷する
        Public Bln_PrintImage As Boolean
    End Class

    ''' <summary>
    ''' 印刷パターン毎のプリンタ設定
    ''' </summary>
    Public Class SettingInfo
        'パターン名
        Public Str_Name As String
        '印刷するプリンタ名（Nothing:未設定）
        Public Str_PrinterName As String
        '伝票入力で印刷時に枚数を指定する
        Public Bln_DenIn_NumberOfPrints As Boolean
        '伝票入力で伝票イメージも印刷する
        Public Bln_DenIn_ImagePrints As Boolean

        ''' <summary>
        ''' クローンの作成（フィールドはすべて値・文字列なので複写で独立する）
        ''' </summary>
        Public Function Clone() As Object
            ' MemberwiseClone returns Object, so callers DirectCast the result back to
            ' SettingInfo.
            Return Me.MemberwiseClone
        End Function
    End Class

    '**************************************************************
    '機能） 印字レイアウト読込
    '
    '引数） StrVal_Folder     : 伝票別のプリンタ情報フォルダ
    '       IntVal_Index      : 印刷パターン番号（-1:全パターン）
    '       ClsRef_PPIList    : 読込先のレイアウト一覧
    '       ClsRef_InitPPI    : 初期レイアウト
    '       BlnVal_Reset      : True:初期化起動（読み込まない）
    '
    '機能説明) ファイルがない時はレイアウトをそのままにする（未設定なら初期レイアウト）。
    '          保存時より項目が増えている時は、増えた項目を初期レイアウトから補う。
    '
    Public Sub ReadInfo_PrinterLayOut(ByVal StrVal_Folder As String, ByVal IntVal_Index As Integer, _
                                      ByRef ClsRef_PPIList As NSDPrinterPrintInfo.NSD_P_LayoutInfo(), _
                                      ByRef ClsRef_InitPPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo, _
                                      ByVal BlnVal_Reset As Boolean)
        ' If any step throws, the Catch ends the whole loop without a report. Patterns handled
        ' earlier keep their new values, and later ones stay as they were. A Nothing list also
        ' lands here through its Length.
        Try
            ' On a reset start the list is left exactly as passed, so entries that are Nothing are
            ' not filled from the initial layout.
            If BlnVal_Reset = True Then Exit Sub

            ' GetIndexList yields every pattern for -1, one index when it is in range, and nothing
            ' otherwise.
            For Each IntIndex As Integer In GetIndexList(IntVal_Index, ClsRef_PPIList.Length)
                ' Pattern 3 reads Folder\PrinterLayOut03.NSD and deserializes it as
                ' NSD_P_LayoutInfo.
                Dim ObjRead As Object = ReadXmlFile(GetFileName(StrVal_Folder, CstStrCls_LayOutFileName, IntIndex), GetType(NSDPrinterPrintInfo.NSD_P_LayoutInfo))
                If ObjRead Is Nothing = False Then
                    Dim ClsPPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo = DirectCast(ObjRead, NSDPrinterPrintInfo.NSD_P_LayoutInfo)
                    '保存時より増えた項目を初期レイアウトから補う
                    Dim IntOldCount As Integer = 0
                    ' A saved file with no item array counts as zero items, so every item is then
                    ' copied from the initial layout.
                    If ClsPPI.EntryItems Is Nothing = False Then IntOldCount = ClsPPI.EntryItems.Length
                    ' Only a shorter saved array is extended. A saved array as long as or longer
                    ' than the initial one is kept unchanged.
                    If IntOldCount < ClsRef_InitPPI.EntryItems.Length Then
                        ' ReDim Preserve keeps the saved items. For example, 5 saved items against
                        ' 8 initial ones grow the array to 8 slots, and slots 5 to 7 are filled
                        ' below.
                        ReDim Preserve ClsPPI.EntryItems(ClsRef_InitPPI.EntryItems.Length - 1)
                        For IntItem As Integer = IntOldCount To ClsRef_InitPPI.EntryItems.Length - 1
                            ' Each added item is a clone, so later edits to the loaded layout do
                            ' not change the initial layout.
                            ClsPPI.EntryItems(IntItem) = DirectCast(ClsRef_InitPPI.EntryItems(IntItem).Clone, NSDPrinterPrintInfo.NSDPPI_ItemInfo)
                        Next
                    End If
                    ' Elements of the caller's array are replaced in place, so the caller sees the
                    ' loaded layout at this index.
                    ClsRef_PPIList(IntIndex) = ClsPPI
                ElseIf ClsRef_PPIList(IntIndex) Is Nothing Then
                    'ファイルがなく、レイアウトもない場合は初期レイアウト
                    ClsRef_PPIList(IntIndex) = DirectCast(ClsRef_InitPPI.Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo)
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 印字レイアウト書込
    '
    '引数） StrVal_Folder     : 伝票別のプリンタ情報フォルダ（なければ作成する）
    '       IntVal_Index      : 印刷パターン番号（-1:全パターン）
    '       ClsVal_PPIList    : レイアウト一覧
    '
    Public Sub WriteInfo_PrinterLayOut(ByVal StrVal_Folder As String, ByVal IntVal_Index As Integer, _
                                       ByVal ClsVal_PPIList As NSDPrinterPrintInfo.NSD_P_LayoutInfo())
        ' Exceptions are swallowed here as well, so a failed write stops the remaining patterns
        ' silently.
        Try
            For Each IntIndex As Integer In GetIndexList(IntVal_Index, ClsVal_PPIList.Length)
                ' Entries that are Nothing are skipped, so no file is written for them and any
                ' existing file stays as it was.
                If ClsVal_PPIList(IntIndex) Is Nothing = False Then
                    WriteXmlFile(GetFileName(StrVal_Folder, CstStrCls_LayOutFileName, IntIndex), GetType(NSDPrinterPrintInfo.NSD_P_LayoutInfo), ClsVal_PPIList(IntIndex))
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） プリンタ設定読込
    '
    '引数） StrVal_Folder     : 伝票別のプリンタ情報フォルダ
    '       IntVal_Index      : 印刷パターン番号（-1:全パターン）
    '       ClsRef_SettingList: 読込先の設定一覧
    '       BlnVal_Reset      : True:初期化起動（読み込まない）
    '
    '機能説明) ファイルがない時は設定をそのままにする。
    '
    Public Sub ReadInfo_PrinterSetting(ByVal StrVal_Folder As String, ByVal IntVal_Index As Integer, _
                                       ByRef ClsRef_SettingList As NSDPrinterInfo.SettingInfo(), _
                                       ByVal BlnVal_Reset As Boolean)
        Try
            If BlnVal_Reset = True Then Exit Sub

            For Each IntIndex As Integer In GetIndexList(IntVal_Index, ClsRef_SettingList.Length)
                ' The same path scheme as the layouts is used with the PrinterSetting name, for
                ' example Folder\PrinterSetting07.NSD for pattern 7.
                Dim ObjRead As Object = ReadXmlFile(GetFileName(StrVal_Folder, CstStrCls_SettingFileName, IntIndex), GetType(NSDPrinterInfo.SettingInfo))
                ' A Nothing result leaves the caller's current setting for this pattern untouched,
                ' and no default is filled in.
                If ObjRead Is Nothing = False Then
                    ClsRef_SettingList(IntIndex) = DirectCast(ObjRead, NSDPrinterInfo.SettingInfo)
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） プリンタ設定書込
    '
    '引数） StrVal_Folder     : 伝票別のプリンタ情報フォルダ（なければ作成する）
    '       IntVal_Index      : 印刷パターン番号（-1:全パターン）
    '       ClsVal_SettingList: 設定一覧
    '
    Public Sub WriteInfo_PrinterSetting(ByVal StrVal_Folder As String, ByVal IntVal_Index As Integer, _
                                        ByVal ClsVal_SettingList As NSDPrinterInfo.SettingInfo())
        Try
            For Each IntIndex As Integer In GetIndexList(IntVal_Index, ClsVal_SettingList.Length)
                ' As with layouts, Nothing entries produce no file.
                If ClsVal_SettingList(IntIndex) Is Nothing = False Then
                    WriteXmlFile(GetFileName(StrVal_Folder, CstStrCls_SettingFileName, IntIndex), GetType(NSDPrinterInfo.SettingInfo), ClsVal_SettingList(IntIndex))
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    '対象の印刷パターン番号（-1:全部）
    Private Function GetIndexList(ByVal IntVal_Index As Integer, ByVal IntVal_Count As Integer) As List(Of Integer)
        Dim ClsList As New List(Of Integer)
        ' -1 selects all patterns. With a count of 11 the list is 0 to 10.
        If IntVal_Index = -1 Then
            ' A count of zero gives an empty list.
            For IntIndex As Integer = 0 To IntVal_Count - 1
                ClsList.Add(IntIndex)
            Next
        ElseIf IntVal_Index >= 0 AndAlso IntVal_Index < IntVal_Count Then
            ' An in-range index gives a single-element list. Any other value, such as -2 or an
            ' index equal to the count, gives an empty list, so callers do nothing.
            ClsList.Add(IntVal_Index)
        End If
        Return ClsList
    End Function

    'フォルダ\ファイル名＋パターン番号２桁.NSD
    Private Function GetFileName(ByVal StrVal_Folder As String, ByVal StrVal_Name As String, ByVal IntVal_Index As Integer) As String
        ' ToString("00") pads to two digits: 3 becomes "03" and 10 stays "10". A value of 100 or
        ' more would produce three digits.
        Return System.IO.Path.Combine(StrVal_Folder, StrVal_Name & IntVal_Index.ToString("00") & CstStrCls_FileExtension)
    End Function
End Class
