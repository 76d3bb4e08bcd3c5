' Lists files under a folder in the background and answers file-size queries, with the size
' helpers returning -1 on any failure rather than throwing. Every GetFileList overload funnels
' into the ten-argument version, which validates the folder and search patterns, prepares plain or
' sorted result collections from the sort properties, and copies the filter properties into a
' FILE_GET_INFO snapshot. It then attaches the caller's handlers to the class events and starts
' GetFileListSub through a delegate's BeginInvoke, with GetFileListSubCallBack as the completion
' callback. Run state, the stop flag, the result collections and the stored handler delegates are
' class fields shared with that worker, so filter and sort properties must be set before the call.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class NSDFile
    Implements IDisposable


#Region "Class"

#End Region

#Region "Wind32API"

#End Region

#Region "GetFileSize"

    ''' <summary>
    ''' 階層のあるパスから、１階層だけ持ち上げたパスを受け取る関数
    ''' </summary>
    Public Function CutLastPath(ByVal StrVal_FullPathName As String) As String

        ' Stays Nothing when the input is Nothing, because EndsWith then throws and the empty
        ' Catch falls through to the Return.
        Dim Str_Answer As String = Nothing
        Try
            Dim Int_Point As Integer
            Dim Str_Temp As String

            Str_Temp = StrVal_FullPathName
            ' A single trailing separator is dropped first so that "C:\a\b\" and "C:\a\b" both
            ' lift to "C:\a"; only one separator is removed, so "C:\a\b\\" lifts only to "C:\a\b".
            If Str_Temp.EndsWith(System.IO.Path.DirectorySeparatorChar) = True Then
                Str_Temp = Str_Temp.Substring(0, Str_Temp.Length - 1)
            End If
            ' With no separator left, the trimmed text is returned as is: "C:\" becomes "C:" after
            ' trimming and then stays "C:", and a bare "file" comes back unchanged.
            Int_Point = Str_Temp.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
            If Int_Point <> -1 Then
                Str_Answer = Str_Temp.Substring(0, Int_Point)
            Else
                Str_Answer = Str_Temp
            End If
        Catch ex As Exception
        Finally
        End Try
        ' Any exception, including a Nothing argument, ends in a return of Nothing rather than a
        ' thrown error.
        Return Str_Answer

    End Function


    ''' <summary>
    ''' ファイルのサイズを取得する
    ''' </summary>
    ''' <param name="StrVal_FileName">ファイルのフルパスを設定する</param>
    ''' <returns>取得できたファイルのサイズを返す。失敗した場合は-1を返す</returns>
    Public Function GetFileSize(ByVal StrVal_FileName As String) As Long
        ' Stays -1 when the path names a directory or nothing at all, since FileInfo.Exists is
        ' False for directories, and also when name resolution or FileInfo construction throws.
        Dim Lng_Answer As Long = -1
        Try

            Dim Str_FileName As String = GetRunFileName(StrVal_FileName)
            Dim objFSO As FileInfo
            objFSO = New FileInfo(Str_FileName)
            ' Length is read only after the existence check, because FileInfo.Length throws for a
            ' missing file.
            If objFSO.Exists = True Then
                Lng_Answer = objFSO.Length
            End If

        Catch ex As Exception
        Finally
        End Try

        Return Lng_Answer

    End Function


    ''' <summary>
    ''' 圧縮されているファイルは、圧縮率を反映させてファイル容量を返す
    ''' </summary>
    ''' <param name="StrVal_FileName">ファイルの有無を確認したいパスを設定</param>
    ''' <returns>取得できたファイルのサイズを返す。失敗した場合は-1を返す</returns>
    Public Function GetCompressedFileSize(ByVal StrVal_FileName As String) As Long

        ' Stays -1 for an unresolvable name or a failed native call; otherwise it becomes the
        ' on-disk size, which can be smaller than the logical length for compressed or sparse
        ' files.
        Dim Lng_Answer As Long = -1

        Try
            Dim Int_FileSizeHigh As Integer
            Dim Int_FileSizeLow As Integer

            Dim Str_FileName As String = GetRunFileName(StrVal_FileName)
            Int_FileSizeHigh = 0
            ' The native call returns the low 32 bits and writes the high 32 bits into the ByRef
            ' argument, which is zeroed first.
            Int_FileSizeLow = GetCompressedFileSizeW(Str_FileName, Int_FileSizeHigh)
            ' A low part of -1 (all bits set) is also a valid size, so it counts as failure only
            ' when the last Win32 error is nonzero as well.
            If Int_FileSizeLow = -1 AndAlso Marshal.GetLastWin32Error() <> 0 Then
                Return Lng_Answer
            End If


            Try

                ' The low half goes at offset 0 and the high half at offset 4, and the eight bytes
                ' are then read back as one Long so that the high half supplies the upper 32 bits.
                Dim ByteAry(7) As Byte
                SetInt32DataToByteBuff(Int_FileSizeLow, ByteAry, 0)
                SetInt32DataToByteBuff(Int_FileSizeHigh, ByteAry, 4)

                Lng_Answer = SetByte8ToInt64(ByteAry)

            Catch ex As Exception
                'Nothing
            End Try


        Catch ex As Exception
            'Nothing
        End Try
        Return Lng_Answer
    End Function

#End Region

#Region "GetFileList"


    ''' <summary>
    ''' GetFileListの実行状態を返すプロパティー
    ''' </summary>
    ReadOnly Property IsGetFileRunning() As NSD_File_Run_Style
        Get
            ' Set to Running when GetFileList begins; it is put back to NotRunning here only when
            ' the launch fails, so after a successful start it stays Running until the background
            ' side changes it.
            Return IntCls_GetFileListRun

        End Get
    End Property


    ''' <summary>
    ''' 処理中のGetFileListを途中で中止したい場合、Trueをセットする
    ''' </summary>
    Public Property StopGetFileList() As Boolean
        Get
            ' The worker reads this flag to stop early; GetFileList forces it back to False at the
            ' start of each run, so setting it before the call has no effect.
            Return BlnCls_StopGetFileList
        End Get
        Set(ByVal value As Boolean)
            BlnCls_StopGetFileList = value
        End Set
    End Property

    ''' <summary>
    ''' 複数ファイルパス検索に１バイト文字を使用しない設定を行うとき、ここにファイル検索パスの区切り文字を設定すること
    ''' </summary>
    Public Property SearchPatterndelimiter() As String
        Get
            ' Only the first character of this string is used, because GetFileList converts it
            ' with CChar before splitting the search pattern.
            Return StrCls_SearchPatterndelimiter
        End Get
        Set(ByVal Value As String)
            StrCls_SearchPatterndelimiter = Value
        End Set
    End Property

    ''' <summary>
    ''' GetFileRuning中の検索条件を追加する。検索を行う前に設定を行うこと。これはファイル名の比較時に使用される
    ''' </summary>
    Public Property GetFileList_StringComparison() As StringComparison
        Get
            Return IntCls_StringComparison
        End Get
        Set(ByVal value As StringComparison)
            IntCls_StringComparison = value
        End Set
    End Property
    ''' <summary>
    ''' GetFileList処理中に、条件式でサイズの条件を設定したい場合、Trueを設定する
    ''' </summary>
    Public Property GetFileList_SelectFileSize() As Boolean
        Get
            ' Copied into the per-run FILE_GET_INFO when GetFileList starts, so changing it while
            ' a search runs does not affect that search; the same holds for every size and date
            ' filter property below and for the sender object.
            Return BlnCls_GetFileList_SelectFileSize
        End Get
        Set(ByVal value As Boolean)
            BlnCls_GetFileList_SelectFileSize = value
        End Set
    End Property

    ''' <summary>
    ''' Passed unchanged to the worker as the comparison style for the size condition; the meaning
    ''' of each value is decided there.
    ''' </summary>
    Public Property GetFileList_SelectFileSize_Style() As Integer
        Get
            Return IntCls_GetFileList_SelectFileSize_Style
        End Get
        Set(ByVal value As Integer)
            IntCls_GetFileList_SelectFileSize_Style = value
        End Set
    End Property

    ''' <summary>
    ''' GetFileList処理中に、条件式に使用されるサイズの基準値（バイト数）を設定する
    ''' </summary>
    Public Property GetFileList_SelectFileSize_Size() As Integer
        Get
            ' Byte count used as the reference for the size condition, limited to the Integer
            ' range.
            Return IntCls_GetFileList_SelectFileSize_Size
        End Get
        Set(ByVal value As Integer)
            IntCls_GetFileList_SelectFileSize_Size = value
        End Set
    End Property


    ''' <summary>
    ''' GetFileList処理中に、日付の条件式を設定したい場合、Trueをセットする
    ''' </summary>
    Public Property GetFileList_GetDate() As Boolean
        Get
            ' Enables the date condition; Kind, Style, Month, Day and the start and end dates are
            ' forwarded with it without checks.
            Return BlnCls_GetFileList_GetDate
        End Get
        Set(ByVal value As Boolean)
            BlnCls_GetFileList_GetDate = value
        End Set
    End Property

    Public Property GetFileList_GetDate_Kind() As Integer
        Get
            Return IntCls_GetFileList_GetDate_Kind
        End Get
        Set(ByVal value As Integer)
            IntCls_GetFileList_GetDate_Kind = value
        End Set
    End Property

    Public Property GetFileList_GetDate_Style() As Integer
        Get
            Return IntCls_GetFileList_GetDate_Style
        End Get
        Set(ByVal value As Integer)
            IntCls_GetFileList_GetDate_Style = value
        End Set
    End Property

    Public Property GetFileList_GetDate_Style_Month() As Integer
        Get
            Return IntCls_GetFileList_GetDate_Style_Month
        End Get
        Set(ByVal value As Integer)
            IntCls_GetFileList_GetDate_Style_Month = value
        End Set
    End Property
    Public Property GetFileList_GetDate_Style_Day() As Integer
        Get
            Return IntCls_GetFileList_GetDate_Style_Day
        End Get
        Set(ByVal value As Integer)
            IntCls_GetFileList_GetDate_Style_Day = value
        End Set
    End Property

    ''' <summary>
    ''' The start and end dates are copied as they stand, with no check made here that the start
    ''' precedes the end.
    ''' </summary>
    Public Property GetFileList_GetDate_Style_StartYMD() As DateTime
        Get
            Return DateCls_GetFileList_GetDate_Style_StartYMD
        End Get
        Set(ByVal value As DateTime)
            DateCls_GetFileList_GetDate_Style_StartYMD = value
        End Set
    End Property

    Public Property GetFileList_GetDate_Style_EndYMD() As DateTime
        Get
            Return DateCls_GetFileList_GetDate_Style_EndYMD
        End Get
        Set(ByVal value As DateTime)
            DateCls_GetFileList_GetDate_Style_EndYMD = value
        End Set
    End Property
    ''' <summary>
    ''' GetFileList実行時に、自己設定したデータ使用したい場合、ここに格納してGetFileListを行うと内部で引き渡される
    ''' </summary>
    Public Property GetFileList_SenderObject() As Object
        Get
            ' Passed through to the worker as Obj_Sender so that the caller's handlers can reach
            ' their own context data.
            Return ObjCls_Sender
        End Get
        Set(ByVal value As Object)
            ObjCls_Sender = value
        End Set
    End Property

    ''' <summary>
    ''' GetFileListの別サブルーチン。GetFileListの実体はこれが継承していく
    ''' </summary>
    ''' <param name="StrVal_Path">調べたい場所を設定する</param>
    ''' <param name="BlnVal_SubFolder">サブディレクトリを含めたディレクトリも調べたい場所に設定する。</param>
    ''' <param name="EventVal_GetFileListOneAdd">ファイルを１つ登録する時にイベントを実行する</param>
    ''' <param name="EventVal_GetFileListOneFolderEnd">フォルダの検索を１つ終了する時にイベントを実行する</param>
    ''' <param name="EventVal_GetFileListEnd">GetFileListの終了時にイベント処理を実行する</param>
    Public Function GetFileList(ByVal StrVal_Path As String, _
                                 ByVal BlnVal_SubFolder As Boolean, _
                                 ByVal EventVal_GetFileListOneAdd As FileListEventHandler, _
                                 ByVal EventVal_GetFileListOneFolderEnd As FileListEventHandler, _
                                 ByVal EventVal_GetFileListEnd As FileListEventHandler) As Boolean


        ' The shortest overload: no pattern, no attribute filters, System as the folder-skip
        ' attribute and no all-folders-end handler.
        Dim Bln_Answer As Boolean = False
        Try

            ' The two zero attribute values leave attribute filtering off, which also keeps the
            ' bulk-add path in the full overload possible.
            Bln_Answer = GetFileList(StrVal_Path, _
                                    Nothing, _
                                    BlnVal_SubFolder, _
                                    CType(0, FileAttributes), _
                                    CType(0, FileAttributes), _
                                    FileAttributes.System, _
                                    EventVal_GetFileListOneAdd, _
                                    EventVal_GetFileListOneFolderEnd, _
                                    Nothing, _
                                    EventVal_GetFileListEnd)

        Catch ex As Exception
        Finally
        End Try
        Return Bln_Answer

    End Function


    ''' <summary>
    ''' GetFileListの別サブルーチン。GetFileListの実体はこれが継承していく
    ''' </summary>
    ''' <param name="StrVal_Path">調べたい場所を設定する</param>
    ''' <param name="StrVal_SearchPattern">検索したいパスの文字列を設定する</param>
    ''' <param name="BlnVal_SubFolder">サブディレクトリを含めたディレクトリも調べたい場所に設定する。</param>
    ''' <param name="EventVal_GetFileListOneAdd">ファイルを１つ登録する時にイベントを実行する</param>
    ''' <param name="EventVal_GetFileListOneFolderEnd">フォルダの検索を１つ終了する時にイベントを実行する</param>
    ''' <param name="EventVal_GetFileListEnd">GetFileListの終了時にイベント処理を実行する</param>
    Public Function GetFileList(ByVal StrVal_Path As String, _
                                 ByVal StrVal_SearchPattern As String, _
                                 ByVal BlnVal_SubFolder As Boolean, _
                                 ByVal EventVal_GetFileListOneAdd As FileListEventHandler, _
                                 ByVal EventVal_GetFileListOneFolderEnd As FileListEventHandler, _
                                 ByVal EventVal_GetFileListEnd As FileListEventHandler) As Boolean


        Dim Bln_Answer As Boolean = False
        Try

            ' Same defaults as above, with the caller's pattern string; an empty or Nothing
            ' pattern disables pattern filtering.
            Bln_Answer = GetFileList(StrVal_Path, _
                                    StrVal_SearchPattern, _
                                    BlnVal_SubFolder, _
                                    CType(0, FileAttributes), _
                                    CType(0, FileAttributes), _
                                    FileAttributes.System, _
                                    EventVal_GetFileListOneAdd, _
                                    EventVal_GetFileListOneFolderEnd, _
                                    Nothing, _
                                    EventVal_GetFileListEnd)

        Catch ex As Exception
        Finally
        End Try
        Return Bln_Answer

    End Function


    ''' <summary>
    ''' GetFileListの別サブルーチン。GetFileListの実体はこれが継承していく
    ''' </summary>
    ''' <param name="StrVal_Path">調べたい場所を設定する</param>
    ''' <param name="StrVal_SearchPattern">検索したいパスの文字列を設定する</param>
    ''' <param name="BlnVal_SubFolder">サブディレクトリを含めたディレクトリも調べたい場所に設定する。</param>
    ''' <param name="IntVal_Attributes">条件に適用されるファイルの属性を設定する</param>
    ''' <param name="IntVal_NotAttributes">条件に適用されない属性を設定する</param>
    ''' <param name="EventVal_GetFileListOneAdd">ファイルを１つ登録する時にイベントを実行する</param>
    ''' <param name="EventVal_GetFileListOneFolderEnd">フォルダの検索を１つ終了する時にイベントを実行する</param>
    ''' <param name="EventVal_GetFileListEnd">GetFileListの終了時にイベント処理を実行する</param>
    Public Function GetFileList(ByVal StrVal_Path As String, _
                                 ByVal StrVal_SearchPattern As String, _
                                 ByVal BlnVal_SubFolder As Boolean, _
                                 ByVal IntVal_Attributes As FileAttributes, _
                                 ByVal IntVal_NotAttributes As FileAttributes, _
                                 ByVal EventVal_GetFileListOneAdd As FileListEventHandler, _
                                 ByVal EventVal_GetFileListOneFolderEnd As FileListEventHandler, _
                                 ByVal EventVal_GetFileListEnd As FileListEventHandler) As Boolean


        Dim Bln_Answer As Boolean = False
        Try

            ' Adds caller attribute filters; any nonzero value here rules out the bulk-add path in
            ' the full overload.
            Bln_Answer = GetFileList(StrVal_Path, _
                                    StrVal_SearchPattern, _
                                    BlnVal_SubFolder, _
                                    IntVal_Attributes, _
                                    IntVal_NotAttributes, _
                                    FileAttributes.System, _
                                    EventVal_GetFileListOneAdd, _
                                    EventVal_GetFileListOneFolderEnd, _
                                    Nothing, _
                                    EventVal_GetFileListEnd)

        Catch ex As Exception
        Finally
        End Try
        Return Bln_Answer

    End Function

    ''' <summary>
    ''' GetFileListの別サブルーチン。GetFileListの実体はこれが継承していく
    ''' </summary>
    ''' <param name="StrVal_Path">調べたい場所を設定する</param>
    ''' <param name="StrVal_SearchPattern">検索したいパスの文字列を設定する</param>
    ''' <param name="BlnVal_SubFolder">サブディレクトリを含めたディレクトリも調べたい場所に設定する。</param>
    ''' <param name="IntVal_Attributes">条件に適用されるファイルの属性を設定する</param>
    ''' <param name="IntVal_NotAttributes">条件に適用されない属性を設定する</param>
    ''' <param name="IntVal_NotCheckFolderAttributes">IntVal_NotAttributesにフラグが立っている場合Trueが設定されていればフォルダーは調べない</param>
    ''' <param name="EventVal_GetFileListOneAdd">ファイルを１つ登録する時にイベントを実行する</param>
    ''' <param name="EventVal_GetFileListOneFolderEnd">フォルダの検索を１つ終了する時にイベントを実行する</param>
    ''' <param name="EventVal_GetFileListEnd">GetFileListの終了時にイベント処理を実行する</param>
    Public Function GetFileList(ByVal StrVal_Path As String, _
                                 ByVal StrVal_SearchPattern As String, _
                                 ByVal BlnVal_SubFolder As Boolean, _
                                 ByVal IntVal_Attributes As FileAttributes, _
                                 ByVal IntVal_NotAttributes As FileAttributes, _
                                 ByVal IntVal_NotCheckFolderAttributes As FileAttributes, _
                                 ByVal EventVal_GetFileListOneAdd As FileListEventHandler, _
                                 ByVal EventVal_GetFileListOneFolderEnd As FileListEventHandler, _
                                 ByVal EventVal_GetFileListEnd As FileListEventHandler) As Boolean


        Dim Bln_Answer As Boolean = False
        Try

            ' Only the all-folders-end handler is left out; everything else is forwarded
            ' unchanged.
            Bln_Answer = GetFileList(StrVal_Path, _
                                    StrVal_SearchPattern, _
                                    BlnVal_SubFolder, _
                                    IntVal_Attributes, _
                                    IntVal_NotAttributes, _
                                    IntVal_NotCheckFolderAttributes, _
                                    EventVal_GetFileListOneAdd, _
                                    EventVal_GetFileListOneFolderEnd, _
                                    Nothing, _
                                    EventVal_GetFileListEnd)

        Catch ex As Exception
        Finally
        End Try
        Return Bln_Answer

    End Function

    ''' <summary>
    ''' GetFileListの別サブルーチン。GetFileListの実体はこれが継承していく
    ''' </summary>
    ''' <param name="StrVal_Path">調べたい場所を設定する</param>
    ''' <param name="StrVal_SearchPattern">検索したいパスの文字列を設定する</param>
    ''' <param name="BlnVal_SubFolder">サブディレクトリを含めたディレクトリも調べたい場所に設定する。</param>
    ''' <param name="IntVal_Attributes">条件に適用されるファイルの属性を設定する</param>
    ''' <param name="IntVal_NotAttributes">条件に適用されない属性を設定する</param>
    ''' <param name="IntVal_NotCheckFolderAttributes">IntVal_NotAttributesにフラグが立っている場合Trueが設定されていればフォルダーは調べない</param>
    ''' <param name="EventVal_GetFileListOneAdd">ファイルを１つ登録する時にイベントを実行する</param>
    ''' <param name="EventVal_GetFileListOneFolderEnd">フォルダの検索を１つ終了する時にイベントを実行する</param>
    ''' <param name="EventVal_GetFileListOneAllFolderEnd">フォルダの検索をフォルダー内の全てのフォルダーが終わった時にイベントを実行する</param>
    ''' <param name="EventVal_GetFileListEnd">GetFileListの終了時にイベント処理を実行する</param>
    Public Function GetFileList(ByVal StrVal_Path As String, _
                                 ByVal StrVal_SearchPattern As String, _
                                 ByVal BlnVal_SubFolder As Boolean, _
                                 ByVal IntVal_Attributes As FileAttributes, _
                                 ByVal IntVal_NotAttributes As FileAttributes, _
                                 ByVal IntVal_NotCheckFolderAttributes As FileAttributes, _
                                 ByVal EventVal_GetFileListOneAdd As FileListEventHandler, _
                                 ByVal EventVal_GetFileListOneFolderEnd As FileListEventHandler, _
                                 ByVal EventVal_GetFileListOneAllFolderEnd As FileListEventHandler, _
                                 ByVal EventVal_GetFileListEnd As FileListEventHandler) As Boolean


        ' True only once the background search has been launched; it does not mean the search has
        ' finished, since results come later through events and the callback.
        Dim Bln_Answer As Boolean = False
        IntCls_GetFileListRun = NSD_File_Run_Style.Running
        ' Clearing the stop request here keeps a stop left over from a previous run from ending
        ' this one at once.
        BlnCls_StopGetFileList = False

        Dim Bln_Error As Boolean


        Bln_Error = False
        Try

            Dim Str_SearchPathName As String
            Str_SearchPathName = GetRunFolderName(StrVal_Path)
            ' Returning early from inside the Try still runs the Finally block, which calls
            ' GetFileList_Dispose(-1) and sets the state to NotRunning; the same happens for each
            ' pattern rejection below.
            If IsFolder(Str_SearchPathName) = False Then
                Exit Function
            End If

            Dim ClsGetInfo As New FILE_GET_INFO


            Dim Str_PatternData As String
            Str_PatternData = StrVal_SearchPattern

            ' The pattern is split on the delimiter and empty pieces are dropped: with a delimiter
            ' of ";", the pattern "*.txt;;*.log" gives {"*.txt","*.log"}, and a pattern made only
            ' of delimiters leaves no pattern set.
            If Not String.IsNullOrEmpty(Str_PatternData) Then
                Dim StrAry_Filter() As String = Str_PatternData.Split(CChar(StrCls_SearchPatterndelimiter))
                Dim StrAry_New() As String = Nothing
                Dim Int_Dim As Integer = 0
                For Each Str_name As String In StrAry_Filter
                    If Not String.IsNullOrEmpty(Str_name) Then
                        ReDim Preserve StrAry_New(Int_Dim)
                        StrAry_New(Int_Dim) = Str_name
                        Int_Dim += 1
                    End If
                Next
                If Int_Dim <> 0 Then

                    ClsGetInfo.Str_SearchPattern = StrAry_New
                    'StrSearchPattenの数が1の時に、
                    '束縛条件を１にする
                    '束縛条件を１にしない場合、
                    'Str_SearchPattenの数が2つ以上設定されている場合、
                    'ファイル名の束縛条件により条件を設定する
                    If Int_Dim = 1 Then
                        ' Style 1 marks a single pattern and style 2 marks several, and style 2
                        ' disables the bulk-add path further down.
                        ClsGetInfo.Int_SearchPatternStyle = 1
                    Else
                        ClsGetInfo.Int_SearchPatternStyle = 2
                    End If

                    '配列に設定されている文字列の中に'..\'の設定が無いかを検索する
                    '見つかった時は検索中止
                    For Each StrFind_Path As String In ClsGetInfo.Str_SearchPattern

                        Dim Int_ToUpPoint As Integer
                        ' Any pattern that climbs up a level with ".." followed by either
                        ' separator, or that ends in "..", aborts the whole run, so the search
                        ' cannot leave the starting folder.
                        Int_ToUpPoint = StrFind_Path.IndexOf(".." & System.IO.Path.DirectorySeparatorChar)
                        If Int_ToUpPoint <> -1 Then
                            Exit Function
                        End If

                        Dim Int_ToUpPoint2 As Integer
                        Int_ToUpPoint2 = StrFind_Path.IndexOf(".." & System.IO.Path.AltDirectorySeparatorChar)
                        If Int_ToUpPoint2 <> -1 Then
                            Exit Function
                        End If

                        Dim Bln_Check1 As Boolean
                        Bln_Check1 = StrFind_Path.EndsWith("..")
                        If Bln_Check1 = True Then
                            Exit Function
                        End If

                        ' Each pattern must also pass the file-name check and the path-name check;
                        ' one failing pattern cancels the whole run, not just that entry.
                        If IsUseOkFileName(StrFind_Path, True) = False Then
                            Exit Function
                        End If

                        If IsUseOkPathName(StrFind_Path, False) = False Then
                            Exit Function
                        End If

                    Next

                End If

            End If

            ' The unsorted and last-sort modes collect into an ArrayList, while SortOn uses a
            ' SortedList keyed by a comparer; an existing collection is cleared and reused, so
            ' earlier results are lost when a new run starts.
            Select Case IntCls_GetFileList_SortStyle
                Case NSD_FileList_Sort_Style.UnKnown, _
                     NSD_FileList_Sort_Style.LastSort

                    If Cls_FileInfo IsNot Nothing Then
                        Cls_FileInfo.Clear()
                    Else
                        Cls_FileInfo = New ArrayList
                    End If

                Case NSD_FileList_Sort_Style.SortOn

                    ' A reused sorted list keeps the comparer it was built with, so a changed
                    ' GetFileList_SortType takes effect only after Dispose_GetFileList_Collections
                    ' has set the list to Nothing.
                    If Cls_SFileInfo IsNot Nothing Then
                        Cls_SFileInfo.Clear()
                    Else

                        ' Full-path and file-size ordering each have a dedicated comparer class;
                        ' every other sort type is handled by a configured
                        ' NSD_FILE_SEARCH_DATA_INFO.
                        Select Case IntCls_GetFileList_SortType

                            Case NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE.FullPathName
                                Dim Cls_IComparer_FFIS As New NSD_FILE_SEARCH_DATA_INFO_FullPathName
                                Cls_SFileInfo = New SortedList(Cls_IComparer_FFIS)

                            Case NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE.FileSize
                                Dim Cls_IComparer_FFIS As New NSD_FILE_SEARCH_DATA_INFO_FileSize
                                Cls_SFileInfo = New SortedList(Cls_IComparer_FFIS)

                            Case Else

                                Dim Cls_Temp As New NSD_FILE_SEARCH_DATA_INFO

                                Dim Type_GetType() As NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_TYPE = Nothing

                                ' FileName gets one ascending key and FileName_FileSize gets two
                                ' ascending keys; any other value leaves the key array as Nothing
                                ' when it is passed to SetSortType.
                                Select Case IntCls_GetFileList_SortType
                                    Case NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE.FileName
                                        ReDim Type_GetType(0)
                                        Type_GetType(0) = NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_TYPE.ASC
                                    Case NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE.FileName_FileSize
                                        ReDim Type_GetType(1)
                                        Type_GetType(0) = NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_TYPE.ASC
                                        Type_GetType(1) = NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_TYPE.ASC

                                End Select


                                Cls_Temp.SetSortType(Type_GetType)
                                Cls_Temp.SortStyle = GetFileList_SortType
                                Cls_SFileInfo = New SortedList(Cls_Temp)

                        End Select

                    End If

            End Select

            ' Folder results follow the same mode split as file results, but the sorted folder
            ' list always uses the NSD_FOLDER_SEARCH_DATA_INFO comparer whatever the sort type.
            Select Case IntCls_GetFileList_SortStyle
                Case NSD_FileList_Sort_Style.UnKnown, _
                     NSD_FileList_Sort_Style.LastSort
                    If Cls_FolderInfo IsNot Nothing Then
                        Cls_FolderInfo.Clear()
                    Else
                        Cls_FolderInfo = New ArrayList
                    End If

                Case NSD_FileList_Sort_Style.SortOn

                    If Cls_SFolderInfo IsNot Nothing Then
                        Cls_SFolderInfo.Clear()
                    Else
                        Dim Cls_Temp As New NSD_FOLDER_SEARCH_DATA_INFO
                        Cls_SFolderInfo = New SortedList(Cls_Temp)
                    End If

            End Select


            '----
            With ClsGetInfo
                .Bln_SubFolder = BlnVal_SubFolder
                .Int_Attributes = IntVal_Attributes
                .Int_NotAttributes = IntVal_NotAttributes
                .Int_NotCheckFolderAttributes = IntVal_NotCheckFolderAttributes
                ' The filter settings are copied by value into the snapshot, so the worker sees
                ' the property values as they stood at this moment.
                .Bln_GetFileList_SelectFileSize = BlnCls_GetFileList_SelectFileSize
                .Int_GetFileList_SelectFileSize_Style = IntCls_GetFileList_SelectFileSize_Style
                .Int_GetFileList_SelectFileSize_Size = IntCls_GetFileList_SelectFileSize_Size
                '2015/06/11に追加
                .Date_GetFileList_GetDate_StdYMD = Convert.ToDateTime((Date.UtcNow.ToString("yyyy/MM/dd")))

                ' The reference date set just above comes from formatting the current UTC date and
                ' parsing it back, which leaves it with no time part.
                .Bln_GetFileList_GetDate = BlnCls_GetFileList_GetDate
                .Int_GetFileList_GetDate_Kind = IntCls_GetFileList_GetDate_Kind
                .Int_GetFileList_GetDate_Style = IntCls_GetFileList_GetDate_Style
                .Int_GetFileList_GetDate_Style_Month = IntCls_GetFileList_GetDate_Style_Month
                .Int_GetFileList_GetDate_Style_Day = IntCls_GetFileList_GetDate_Style_Day
                .Date_GetFileList_GetDate_Style_StartYMD = DateCls_GetFileList_GetDate_Style_StartYMD
                .Date_GetFileList_GetDate_Style_EndYMD = DateCls_GetFileList_GetDate_Style_EndYMD

                .Obj_Sender = ObjCls_Sender
            End With

            ' Each non-Nothing handler is stored in a field and attached to its event; a Nothing
            ' argument leaves that event's stored handler untouched.
            Call AddHandler_Event_GetFileListOneAdd(EventVal_GetFileListOneAdd)
            Call AddHandler_Event_GetFileListOneFolderEnd(EventVal_GetFileListOneFolderEnd)
            Call AddHandler_Event_GetFileListOneAllFolderEnd(EventVal_GetFileListOneAllFolderEnd)
            Call AddHandler_Event_GetFileListEnd(EventVal_GetFileListEnd)

            With ClsGetInfo
                ' The bulk-add flag is reset on every run and set only when there are no attribute
                ' filters, at most one pattern, no per-file handler and an unsorted mode.
                .Bln_AddRange = False
                If (.Int_Attributes = 0 AndAlso _
                    .Int_NotAttributes = 0 AndAlso _
                    .Int_SearchPatternStyle <> 2 AndAlso _
                    IntCls_Instance_Event_GetFileListOneAdd Is Nothing) Then
                    Select Case IntCls_GetFileList_SortStyle
                        Case NSD_FileList_Sort_Style.UnKnown, _
                             NSD_FileList_Sort_Style.LastSort
                            .Bln_AddRange = True
                    End Select
                End If
            End With
            ' GetFileListSub is wrapped in a delegate so that it can be started with BeginInvoke;
            ' the delegate and the snapshot travel together as the async state for the completion
            ' callback.
            Dim GetFileListAllAry As New GetFileListAll(AddressOf GetFileListSub)
            Dim GetFileInfo As New NSDFILE_GET_INFO_2
            GetFileInfo.FileList = GetFileListAllAry
            GetFileInfo.ClsFileGetInfo = ClsGetInfo

            ' From this point a failure is reported to GetFileList_Dispose as 0 rather than -1,
            ' which tells it the setup got as far as launching the worker.
            Bln_Error = True

            '' 2008/07/14
            ' Start GetFileList
            '----
            Dim IntFileList As IAsyncResult = GetFileListAllAry.BeginInvoke(ClsGetInfo, _
                                                                            StrVal_Path, _
                                                                            New AsyncCallback(AddressOf GetFileListSubCallBack), _
                                                                            GetFileInfo)
            '----
            '' End of 2008/07/14
            Bln_Answer = True

        Catch ex As Exception
        Finally
            ' Cleanup runs only when the launch did not succeed; after a successful BeginInvoke
            ' the handlers, collections and Running state are left for the background side.
            If Bln_Answer = False Then
                If Bln_Error = True Then
                    Call GetFileList_Dispose(0)
                Else
                    Call GetFileList_Dispose(-1)
                End If

                ' Resetting the state here lets a caller polling IsGetFileRunning see that nothing
                ' is running after a rejected call.
                IntCls_GetFileListRun = NSD_File_Run_Style.NotRunning
            End If
        End Try
        ' False covers every rejection: a missing folder, a bad pattern or an exception before the
        ' worker started.
        Return Bln_Answer

    End Function


#End Region


#Region "Dispose_GetFileList_Collections"
    ''' <summary>
    ''' Releases only the file result collections and sets both to Nothing; the folder collections
    ''' are left as they are, and the next GetFileList builds fresh file collections.
    ''' </summary>
    Public Function Dispose_GetFileList_Collections() As Boolean

        Dim Bln_Answer As Boolean = False
        Try
            ' Each list is cleared before its reference is dropped, so any other holder of the
            ' same list object also sees it empty.
            If Cls_FileInfo IsNot Nothing Then
                Cls_FileInfo.Clear()
                Cls_FileInfo = Nothing
            End If
            If Cls_SFileInfo IsNot Nothing Then
                Cls_SFileInfo.Clear()
                Cls_SFileInfo = Nothing
            End If

            Bln_Answer = True
        Catch ex As Exception
        Finally
        End Try
        Return Bln_Answer

    End Function


#End Region

#Region "Event_GetFileListOneAdd"

    ''' <summary>
    ''' The delegate is kept in a field because RemoveHandler needs the same delegate instance to
    ''' detach it; each of the Add helpers below follows this pattern.
    ''' </summary>
    Private Sub AddHandler_Event_GetFileListOneAdd(ByVal Ev As FileListEventHandler)
        Try
            If Ev IsNot Nothing Then
                IntCls_Instance_Event_GetFileListOneAdd = Ev
                AddHandler Event_GetFileListOneAdd, IntCls_Instance_Event_GetFileListOneAdd
            End If

        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Detaches only when a handler was stored and then clears the field, so a repeated call does
    ''' nothing; each Remove helper below works the same way.
    ''' </summary>
    Private Sub RemoveHandler_Event_GetFileListOneAdd()
        Try
            If IntCls_Instance_Event_GetFileListOneAdd IsNot Nothing Then

                RemoveHandler Event_GetFileListOneAdd, IntCls_Instance_Event_GetFileListOneAdd
                IntCls_Instance_Event_GetFileListOneAdd = Nothing

            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub


#End Region

#Region "Event_GetFileListOneFolderEnd"

    ''' <summary>
    ''' Stores and attaches the handler raised when one folder's scan is finished.
    ''' </summary>
    Private Sub AddHandler_Event_GetFileListOneFolderEnd(ByVal Ev As FileListEventHandler)
        Try
            If Ev IsNot Nothing Then
                IntCls_Instance_Event_GetFileListOneFolderEnd = Ev
                AddHandler Event_GetFileListOneFolderEnd, IntCls_Instance_Event_GetFileListOneFolderEnd
            End If

        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Detaches the per-folder handler through the stored delegate.
    ''' </summary>
    Private Sub RemoveHandler_Event_GetFileListOneFolderEnd()
        Try
            If IntCls_Instance_Event_GetFileListOneFolderEnd IsNot Nothing Then

                RemoveHandler Event_GetFileListOneFolderEnd, IntCls_Instance_Event_GetFileListOneFolderEnd
                IntCls_Instance_Event_GetFileListOneFolderEnd = Nothing

            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub

#End Region

#Region "Event_GetFileListOneAllFolderEnd"

    ''' <summary>
    ''' Stores and attaches the handler for the all-folders-finished event; only the full
    ''' ten-argument overload can supply one.
    ''' </summary>
    Private Sub AddHandler_Event_GetFileListOneAllFolderEnd(ByVal Ev As FileListEventHandler)
        Try
            If Ev IsNot Nothing Then
                IntCls_Instance_Event_GetFileListOneAllFolderEnd = Ev
                AddHandler Event_GetFileListOneAllFolderEnd, IntCls_Instance_Event_GetFileListOneAllFolderEnd
            End If

        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Detaches the all-folders-finished handler through the stored delegate.
    ''' </summary>
    Private Sub RemoveHandler_Event_GetFileListOneAllFolderEnd()
        Try
            If IntCls_Instance_Event_GetFileListOneAllFolderEnd IsNot Nothing Then

                RemoveHandler Event_GetFileListOneAllFolderEnd, IntCls_Instance_Event_GetFileListOneAllFolderEnd
                IntCls_Instance_Event_GetFileListOneAllFolderEnd = Nothing

            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub

#End Region

#Region "Event_GetFileListEnd"

    ''' <summary>
    ''' Stores and attaches the handler for the end of the whole search.
    ''' </summary>
    Private Sub AddHandler_Event_GetFileListEnd(ByVal Ev As FileListEventHandler)
        Try
            If Ev IsNot Nothing Then
                IntCls_Instance_Event_GetFileListEnd = Ev
                AddHandler Event_GetFileListEnd, IntCls_Instance_Event_GetFileListEnd
            End If

        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Detaches the end-of-search handler through the stored delegate.
    ''' </summary>
    Private Sub RemoveHandler_Event_GetFileListEnd()
        Try
            If IntCls_Instance_Event_GetFileListEnd IsNot Nothing Then

                RemoveHandler Event_GetFileListEnd, IntCls_Instance_Event_GetFileListEnd
                IntCls_Instance_Event_GetFileListEnd = Nothing

            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub


#End Region

#Region "IntCls_GetFileList_SortStyle"
    ''' <summary>
    ''' Read when GetFileList starts to decide between ArrayList and SortedList storage and whether
    ''' bulk adding is allowed; changing it mid-run does not rebuild the collections.
    ''' </summary>
    Public Property GetFileList_SortStyle() As NSD_FileList_Sort_Style
        Get
            Return IntCls_GetFileList_SortStyle
        End Get
        Set(ByVal value As NSD_FileList_Sort_Style)
            IntCls_GetFileList_SortStyle = value
        End Set
    End Property

    ''' <summary>
    ''' Picks the comparer only when a new sorted file list is created, so it has no effect on a
    ''' sorted list that is being reused.
    ''' </summary>
    Public Property GetFileList_SortType() As NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE
        Get
            Return IntCls_GetFileList_SortType
        End Get
        Set(ByVal value As NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE)
            IntCls_GetFileList_SortType = value
        End Set
    End Property
#End Region


End Class
