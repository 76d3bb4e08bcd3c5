' Collects file-system helpers on one disposable class: existence checks, lock-free image loading,
' restoring the on-disk casing of a path through FindFirstFileW, splitting and rewriting paths,
' name validation, and locating the executing assembly. Public fields hold the options and results
' of file-list, folder-list and file/folder-count runs, alongside private stop flags, running
' states and event delegates. Dispose ties the list runs together by calling their stop routines
' with a check count of -1, which unhooks their event handlers at once without waiting. Each
' helper method catches its own exceptions and returns a fallback value (False, Nothing or the
' input) instead of throwing.
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports System.Globalization

Partial Public Class NSDFile
    Implements IDisposable

#Region "区切り文字"
    ''' <summary>ファイル一覧取得：区切り文字</summary>
    ''' <remarks>( for < .NET Framework 2.0 )</remarks>
    Private StrCls_SearchPatterndelimiter As String = "|"
#End Region

#Region "プロパティ 検索文字列の抽出結果"
    'Option1: list of System.IO.FileInfo
    Public Cls_FileInfo As ArrayList    'As ArrayList(Of System.IO.FileInfo)

    'Option2: SortedList(Of TKEy, System.IO.FileInfo)
    Public Cls_SFileInfo As SortedList  'As SortedList(Of TKey, System.IO.FileInfo)

#End Region

#Region "プロパティ Cls_GetFileList 戻り値"
    ''' <summary>
    ''' Result handle of an asynchronous file-list run; GetFileList_Dispose resets it to Nothing on
    ''' every exit from its wait loop.
    ''' </summary>
    Public Cls_GetFileListAr As IAsyncResult = Nothing
#End Region

#Region "プロパティ 文字列比較法"
    ''' <summary>文字列の比較法(既定)</summary>
    Public IntCls_StringComparison As StringComparison = StringComparison.Ordinal
#End Region

#Region "プロパティ 抽出サイズについて　取得関連"
    ''' <summary>指定されたサイズよりも大きい又は小さいサイズのファイルのみを取得するか否か False:No True:Yes</summary>
    Public BlnCls_GetFileList_SelectFileSize As Boolean = False

    ''' <summary>指定されたサイズよりも大きい又は小さい</summary>
    ''' <example><![CDATA[
    'Enum NSD_FILE_SIZE_FILTER_Style
    '    print = 0
    '    size_over = 1
    '    size_low = 2
    'End Enum]]></example>
    Public IntCls_GetFileList_SelectFileSize_Style As Integer = 0

    ''' <summary>指定するファイルサイズ(byte)</summary>
    Public IntCls_GetFileList_SelectFileSize_Size As Integer = 1024


    ''' <summary>指定された日付から作成・更新されたファイルのみを取得するか否か False:No True:Yes</summary>
    Public BlnCls_GetFileList_GetDate As Boolean = False

    ''' <summary>抽出区分：作成されたファイル   0</summary>
    Public IntCls_GetFileList_GetDate_Kind As Integer = 0

    ''' <summary>日付の種別</summary>
    ''' <example><![CDATA[
    'Enum FILE_DATE_STYLE
    '    day = 0
    '    month = 1
    '    year = 2
    'End Enum]]></example>
    Public IntCls_GetFileList_GetDate_Style As Integer = 0

    ''' <summary>開始月取得用(初期値)   1～12:月度設定 -1:設定なし</summary>
    Public IntCls_GetFileList_GetDate_Style_Month As Integer = 1

    ''' <summary>月度・選択区分が月度の場合の開始(初期値)  締め日(月度) 1～(月の日数) 及び 末日指定 -1、月末の前日 -2 のみセットされます</summary>
    Public IntCls_GetFileList_GetDate_Style_Day As Integer = 1

    ''' <summary>日付：使用してません</summary>
    Public DateCls_GetFileList_GetDate_Style_StartYMD As DateTime = Date.Today

    ''' <summary>日付：使用してません</summary>
    Public DateCls_GetFileList_GetDate_Style_EndYMD As DateTime = Date.Today

    Public ObjCls_Sender As Object = Nothing
#End Region

#Region "ValueStatic -> Cls_GetFileList 系プロパティ"
    ''' <summary>Cls_GetFileList 実行中フラグ</summary>
    Private IntCls_GetFileListRun As NSD_File_Run_Style = NSD_File_Run_Style.NotRunning

    ''' <summary>Cls_GetFileList ソート順 如何</summary>
    Private IntCls_GetFileList_SortStyle As NSD_FileList_Sort_Style = NSD_FileList_Sort_Style.UnKnown

    ''' <summary>ファイル一覧情報：データのソート順について 0:フルパス(降順) 1:フルパス(昇順) 2:擬似作成日付(降順) 3:擬似作成日付(昇順)</summary>
    Private IntCls_GetFileList_SortType As NSDFile.NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE = NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE.FullPathName

    ''' <summary>ユーザーによる中止フラグ</summary>
    Private BlnCls_StopGetFileList As Boolean = False
#End Region

#Region "イベント Cls_GetFileList 系"

#Region "イベント 定義部"
    '指定されたフォルダ内にて該当ファイルが見つかった時に発生します
    Public Event Event_GetFileListOneAdd As FileListEventHandler

    '１フォルダ内、検索が一周したタイミングに
    Public Event Event_GetFileListOneFolderEnd As FileListEventHandler

    '１フォルダ内の再帰処理が終わったタイミング
    Public Event Event_GetFileListOneAllFolderEnd As FileListEventHandler

    '処理が終わった時に発生します
    Public Event Event_GetFileListEnd As FileListEventHandler
#End Region

#Region "イベント変数 処理 作成"
    ''' <summary>
    ''' Delegate slots matching the four file-list events, each starting as Nothing.
    ''' </summary>
    Private IntCls_Instance_Event_GetFileListOneAdd As FileListEventHandler = Nothing
    Private IntCls_Instance_Event_GetFileListOneFolderEnd As FileListEventHandler = Nothing
    Private IntCls_Instance_Event_GetFileListOneAllFolderEnd As FileListEventHandler = Nothing
    Private IntCls_Instance_Event_GetFileListEnd As FileListEventHandler = Nothing
#End Region

#End Region

#Region "プロパティ Cls_GetFolderList 戻り値"
    ''' <summary>
    ''' Folder-list results in two shapes, an ArrayList and a SortedList, mirroring Cls_FileInfo and
    ''' Cls_SFileInfo on the file side.
    ''' </summary>
    Public Cls_FolderInfo As ArrayList
    Public Cls_SFolderInfo As SortedList
#End Region

#Region "ValueStatic -> Cls_GetFolderList 系プロパティ"
    Private IntCls_GetFolderList_SortStyle As NSD_FolderList_Sort_Style = NSD_FolderList_Sort_Style.UnKnown
    ''' <summary>ファイル一覧情報：データのソート順について 0:フルパス(降順) 1:フルパス(昇順) 2:擬似作成日付(降順) 3:擬似作成日付(昇順)</summary>
    Private IntCls_GetFolderList_SortType As NSDFile.NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE = NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE.FullPathName

    ''' <summary>NSDGetFolderList 実行中フラグ</summary>
    Private IntCls_GetFolderListRun As Integer = 0

    ''' <summary>ユーザーによる中止フラグ</summary>
    Private BlnCls_StopGetFolderList As Boolean = False

#End Region

#Region "イベント Cls_GetFolderList 系"

#Region "イベント 定義部"

    '指定されたフォルダ内にてファイが見つかった時に発生します
    Public Event Event_GetFolderListOneAdd As FileListEventHandler

    '処理が終わった時に発生します
    Public Event Event_GetFolderListEnd As FileListEventHandler
#End Region

#Region "イベント変数 処理 作成"
    Private IntCls_Instance_Event_GetFolderListOneAdd As FileListEventHandler = Nothing

    Private IntCls_Instance_Event_GetFolderListEnd As FileListEventHandler = Nothing
#End Region

#End Region

#Region "GetFileFolderCount 実行中フラグ"
    ''' <summary>GetFileFolderCount 実行中フラグ</summary>
    Private IntCls_GetFileFolderCountRun As NSD_File_Run_Style = NSD_File_Run_Style.NotRunning
#End Region

#Region "GetFileFolderCount を中止する"
    ''' <summary>GetFileFolderCount を中止する</summary>
    Private BlnCls_StopGetFileFolderCount As Boolean = False
#End Region

#Region "区切り文字"
    ''' <summary>ファイル一覧取得：区切り文字</summary>
    ''' <remarks>( for < .NET Framework 2.0 )</remarks>
    Private StrCls_SearchPatterndelimiter_FileFolderCount As String = "|"
#End Region

#Region "GetFileFolderCount(ファイル,フォルダの数を整える)の ファイル数"
    ''' <summary>
    ''' Number of files counted by the file/folder count run, paired with
    ''' IntCls_GetFileFolderCount_FolderCount.
    ''' </summary>
    Public IntCls_GetFileFolderCount_FileCount As Integer
#End Region

#Region "GetFileFolderCount(ファイル,フォルダの数を整える)の フォルダ数"
    ''' <summary>GetFileFolderCount(ファイル,フォルダの数を整える)の フォルダ数</summary>
    Public IntCls_GetFileFolderCount_FolderCount As Integer
#End Region

#Region "GetFileFolderCount 系イベント情報"
#Region "イベント 定義部"
    '指定されたフォルダ内にて該当ファイが見つかった時に発生します
    Public Event Event_GetFileFolderCountOneAdd As FileFolderCountEventHandler

    '１フォルダ内、検索が一周したタイミングに
    Public Event Event_GetFileFolderCountOneFolderEnd As FileFolderCountEventHandler

    '処理が終わった時に発生します
    Public Event Event_GetFileFolderCountEnd As FileFolderCountEventHandler
#End Region
#End Region

#Region "イベント変数 処理 作成"
    Private IntCls_Instance_Event_GetFileFolderCountOneAdd As FileFolderCountEventHandler = Nothing
    Private IntCls_Instance_Event_GetFileFolderCountOneFolderEnd As FileFolderCountEventHandler = Nothing
    Private IntCls_Instance_Event_GetFileFolderCountEnd As FileFolderCountEventHandler = Nothing
#End Region

#Region "Declareステートメント"
    ''' <summary>
    ''' Releases a search handle opened by FindFirstFileW; ChangeOriginalName calls it right after
    ''' each successful lookup so no handle is left open between path elements.
    ''' </summary>
    <DllImport("kernel32.dll", CharSet:=CharSet.Unicode, ExactSpelling:=True, SetLastError:=True)> _
    Private Shared Function FindClose(ByVal hFindFile As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' 圧縮ファイルサイズを取得する
    ''' </summary>
    ''' <param name="lpFileName">ファイルのフルパス</param>
    ''' <param name="lpFileSizeHigh">ファイルのサイズ値を返す変数(上位)</param>
    ''' <returns>圧縮ファイルサイズ。取得失敗時は-1</returns>
    <DllImport("kernel32.dll", CharSet:=CharSet.Unicode, ExactSpelling:=True, SetLastError:=True)> _
    Private Shared Function GetCompressedFileSizeW(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpFileName As String, _
                ByRef lpFileSizeHigh As Integer) As Integer
    End Function
#End Region

#Region "Ini ファイル読み書き"
    ' GetPrivateProfileString API関数の宣言
    <DllImportAttribute("kernel32", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function GetPrivateProfileString( _
                            <MarshalAs(UnmanagedType.LPTStr)> ByVal lpApplicationName As String, _
                            <MarshalAs(UnmanagedType.LPTStr)> ByVal lpKeyName As String, _
                            <MarshalAs(UnmanagedType.LPTStr)> ByVal lpDefault As String, _
                            <MarshalAs(UnmanagedType.LPTStr)> ByVal lpReturnedString As String, _
                            ByVal nSize As UInt32, _
                            <MarshalAs(UnmanagedType.LPTStr)> ByVal lpFileName As String _
                        ) As UInt32
    End Function

    ' GetPrivateProfileSection API関数の宣言
    <DllImportAttribute("kernel32", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function GetPrivateProfileSection( _
                        <MarshalAs(UnmanagedType.LPTStr)> ByVal lpAppName As String, _
                        <MarshalAs(UnmanagedType.LPTStr)> ByVal lpReturnedString As String, _
                        ByVal nSize As UInt32, _
                        <MarshalAs(UnmanagedType.LPTStr)> ByVal lpFileName As String _
                    ) As UInt32
    End Function

    ' WritePrivateProfileSection関数の宣言
    <DllImportAttribute("kernel32", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function WritePrivateProfileSection( _
                    <MarshalAs(UnmanagedType.LPTStr)> ByVal lpAppName As String, _
                    <MarshalAs(UnmanagedType.LPTStr)> ByVal lpString As String, _
                    <MarshalAs(UnmanagedType.LPTStr)> ByVal lpFileName As String _
                ) As UInt32
    End Function

    ' WritePrivateProfileStringAPI関数の宣言
    <DllImport("kernel32", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function WritePrivateProfileString( _
                            <MarshalAs(UnmanagedType.LPTStr)> ByVal lpApplicationName As String, _
                            <MarshalAs(UnmanagedType.LPTStr)> ByVal lpKeyName As String, _
                            <MarshalAs(UnmanagedType.LPTStr)> ByVal lpString As String, _
                            <MarshalAs(UnmanagedType.LPTStr)> ByVal lpFileName As String _
                            ) As UInt32
    End Function
#End Region

#Region "Dispose"
    ''' <summary>
    ''' Passing -1 makes both stop routines remove their handlers on the first pass without polling;
    ''' any exception from either is swallowed so Dispose itself never throws.
    ''' </summary>
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Try
            GetFileList_Dispose(-1)
            GetFolderList_Dispose(-1)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Polls a running file-list run: with a check count N of 0 or more, it sets the stop flag and
    ''' sleeps 100 ms up to N+1 times, then removes the four event handlers. With -1, the first test
    ''' 0 &gt; -1 is already true, so handlers are removed immediately and no stop is requested.
    ''' </summary>
    Private Sub GetFileList_Dispose(ByVal IntVal_CheckCount As Integer)
        Try
            Dim IntLcl_Count As Integer = 0
            Do
                If IntLcl_Count > IntVal_CheckCount Then
                    RemoveHandler_Event_GetFileListOneAdd()
                    RemoveHandler_Event_GetFileListOneFolderEnd()
                    RemoveHandler_Event_GetFileListOneAllFolderEnd()
                    RemoveHandler_Event_GetFileListEnd()
                    Exit Do
                End If
                ' When the run is not (or no longer) running, the loop ends here and the handlers
                ' stay attached; only the count branch above removes them.
                If IsGetFileRunning <> NSD_File_Run_Style.Running Then
                    Exit Do
                End If
                ' The stop flag is set again on every poll, so a run that starts checking it late
                ' still sees it.
                StopGetFileList = True
                System.Threading.Thread.Sleep(100)
                IntLcl_Count += 1
            Loop
            ' Cleared whether the loop ended by timeout, by the run finishing, or on the immediate
            ' -1 path.
            Cls_GetFileListAr = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same polling pattern as GetFileList_Dispose for the folder-list run, removing only its two
    ''' event handlers; there is no async result to clear here.
    ''' </summary>
    Private Sub GetFolderList_Dispose(ByVal IntVal_CheckCount As Integer)
        Try
            Dim IntLcl_Count As Integer = 0
            Do
                If IntLcl_Count > IntVal_CheckCount Then
                    RemoveHandler_Event_GetFolderListOneAdd()
                    RemoveHandler_Event_GetFolderListEnd()
                    Exit Do
                End If
                If IsGetFolderRunning <> NSD_File_Run_Style.Running Then
                    Exit Do
                End If
                StopGetFolderList = True
                System.Threading.Thread.Sleep(100)
                IntLcl_Count += 1
            Loop
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "ファイル・フォルダの存在確認"
    ''' <summary>ファイルが存在するか否か</summary>
    Public Function IsFile(ByVal StrVal_FileName As String) As Boolean
        Dim BlnLcl_Ret As Boolean = False
        Try
            ' The name goes through GetRunFileName before the check; any exception, such as from a
            ' malformed name, yields False.
            Dim StrLcl_FileName As String = GetRunFileName(StrVal_FileName)
            BlnLcl_Ret = System.IO.File.Exists(StrLcl_FileName)
        Catch ex As Exception
        End Try
        Return BlnLcl_Ret
    End Function

    ''' <summary>フォルダが存在するか否か</summary>
    Public Function IsFolder(ByVal StrVal_FolderName As String) As Boolean
        Dim BlnLcl_Ret As Boolean = False
        Try
            ' Folder counterpart of IsFile, using GetRunFolderName; exceptions give False.
            Dim StrLcl_FolderName As String = GetRunFolderName(StrVal_FolderName)
            BlnLcl_Ret = System.IO.Directory.Exists(StrLcl_FolderName)
        Catch ex As Exception
        End Try
        Return BlnLcl_Ret
    End Function
#End Region

#Region "画像ファイルの読み込み"
    ''' <summary>画像ファイルをロックせずに読み込む</summary>
    Public Function ReadImageFile(ByVal StrVal_FileName As String, ByRef ClsRef_Img As Image) As Boolean
        Dim BlnLcl_Ret As Boolean = False
        Try
            If IsFile(StrVal_FileName) Then
                ' Opened read-only; the file is held only while this Using block runs.
                Using ClsLcl_Stream As New System.IO.FileStream(StrVal_FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    Using ClsLcl_Orig As Image = Image.FromStream(ClsLcl_Stream)
                        ' The copy is made before the original image and its stream are disposed,
                        ' since an Image from FromStream needs its stream while in use; ClsRef_Img
                        ' receives only the copy.
                        ClsRef_Img = CType(ClsLcl_Orig.Clone(), Image)
                    End Using
                    ClsLcl_Stream.Close()
                End Using
                ' When the file check fails or opening or decoding throws, the result stays False
                ' and ClsRef_Img keeps the value passed in.
                BlnLcl_Ret = True
            End If
        Catch ex As Exception
        End Try
        Return BlnLcl_Ret
    End Function
#End Region

#Region "実際のファイル名(大文字・小文字)に変換する"
    ''' <summary>パスの各要素を、ディスク上の実際の名前に置き換える</summary>
    Public Function ChangeOriginalName(ByVal StrVal_FullPath As String) As String
        ' Rebuilds the path element by element, taking each name as the file system reports it.
        ' Returns Nothing for null or empty input or on an outer exception; a relative path, or a
        ' UNC path of only server and share, comes back unchanged because it has no sub-path to
        ' walk.
        Dim StrLcl_Ret As String = Nothing
        Try
            Dim BlnLcl_Unc As Boolean = False
            Dim StrLcl_Root As String = ""
            Dim StrLcl_SubPath As String = ""

            If String.IsNullOrEmpty(StrVal_FullPath) Then
                Return StrLcl_Ret
            End If

            ' UNC form: "\\srv\share\dir\file.txt" splits into root "\\srv\share" and sub-path
            ' "dir\file.txt"; the root itself is never looked up.
            If StrVal_FullPath.StartsWith(System.IO.Path.DirectorySeparatorChar & System.IO.Path.DirectorySeparatorChar) Then
                BlnLcl_Unc = True
                ' Searching from index 3 skips the leading pair and at least one server character,
                ' so this finds the separator after the server name; the next search finds the one
                ' after the share.
                Dim IntLcl_Index As Integer = StrVal_FullPath.IndexOf(System.IO.Path.DirectorySeparatorChar, 3)
                If IntLcl_Index = -1 Then
                    StrLcl_Root = StrVal_FullPath
                Else
                    IntLcl_Index = StrVal_FullPath.IndexOf(System.IO.Path.DirectorySeparatorChar, IntLcl_Index + 1)
                    ' With only "\\server\share" the whole input is the root and the sub-path
                    ' stays empty, so the loop below has nothing to correct.
                    If IntLcl_Index = -1 Then
                        StrLcl_Root = StrVal_FullPath
                    Else
                        StrLcl_Root = StrVal_FullPath.Substring(0, IntLcl_Index)
                        StrLcl_SubPath = StrVal_FullPath.Substring(IntLcl_Index + 1)
                    End If
                End If
            Else
                ' Drive form: "c:\Windows\system32" gives root "C:" (drive letter upper-cased) and
                ' sub-path "\Windows\system32". Without a colon the input is treated as the root
                ' and returned as given.
                Dim IntLcl_Volume As Integer = StrVal_FullPath.IndexOf(System.IO.Path.VolumeSeparatorChar)
                If IntLcl_Volume <> -1 Then
                    StrLcl_Root = StrVal_FullPath.Substring(0, IntLcl_Volume + 1).ToUpper()
                    StrLcl_SubPath = StrVal_FullPath.Substring(IntLcl_Volume + 1)
                Else
                    StrLcl_Root = StrVal_FullPath
                End If
            End If

            ' A leading or trailing separator yields empty parts that the check below skips;
            ' "\Windows\system32" splits into "", "Windows" and "system32".
            Dim StrLcl_Parts() As String = StrLcl_SubPath.Split(New Char() {System.IO.Path.DirectorySeparatorChar})
            Dim StrLcl_Result As String = StrLcl_Root

            For IntLcl_Part As Integer = 0 To StrLcl_Parts.Length - 1
                If StrLcl_Parts(IntLcl_Part) <> "" Then
                    ' Each element is looked up under the already-corrected prefix, so corrections
                    ' to earlier folders carry into later lookups.
                    Dim StrLcl_Search As String = StrLcl_Result
                    If Not StrLcl_Search.EndsWith(System.IO.Path.DirectorySeparatorChar) Then
                        StrLcl_Search &= System.IO.Path.DirectorySeparatorChar
                    End If
                    StrLcl_Search &= StrLcl_Parts(IntLcl_Part)

                    Dim ClsLcl_FindData As FindDataW = New FindDataW()
                    Dim IntLcl_Handle As IntPtr = New IntPtr(-1)
                    Try
                        If BlnLcl_Unc Then
                            IntLcl_Handle = FindDataLib.FindFirstFileW(StrLcl_Search, ClsLcl_FindData)
                        Else
                            ' Local lookups get the \\?\ prefix, the Win32 form that passes the
                            ' path through without normalization and beyond the usual length
                            ' limit; UNC lookups are made without it.
                            IntLcl_Handle = FindDataLib.FindFirstFileW(System.IO.Path.DirectorySeparatorChar & System.IO.Path.DirectorySeparatorChar & "?" & System.IO.Path.DirectorySeparatorChar & StrLcl_Search, ClsLcl_FindData)
                        End If
                        ' A handle of -1 is the invalid-handle value FindFirstFileW returns when
                        ' nothing matches.
                        If IntLcl_Handle <> New IntPtr(-1) Then
                            ' Closed and reset to -1 here so the Finally block does not close the
                            ' same handle a second time.
                            FindClose(IntLcl_Handle)
                            IntLcl_Handle = New IntPtr(-1)
                            If Not StrLcl_Result.EndsWith(System.IO.Path.DirectorySeparatorChar) Then
                                StrLcl_Result &= System.IO.Path.DirectorySeparatorChar
                            End If
                            ' fileName holds the element's name as stored on disk, which supplies
                            ' its real casing.
                            StrLcl_Result &= ClsLcl_FindData.fileName
                        Else
                            ' An element that is not found is kept as typed, and later elements
                            ' are then searched under that spelling.
                            StrLcl_Result = StrLcl_Search
                        End If
                    Catch exFind As Exception
                    Finally
                        ClsLcl_FindData = Nothing
                        ' Closes a handle only when an exception struck between the find and the
                        ' close above.
                        If IntLcl_Handle <> New IntPtr(-1) Then
                            Try
                                FindClose(IntLcl_Handle)
                                IntLcl_Handle = New IntPtr(-1)
                            Catch exClose As Exception
                            End Try
                        End If
                    End Try
                End If
            Next

            StrLcl_Ret = StrLcl_Result
            ' Restores a trailing separator that the split dropped, so "c:\temp\" comes back with
            ' its final separator.
            If Not String.IsNullOrEmpty(StrLcl_SubPath) AndAlso StrLcl_SubPath.EndsWith(System.IO.Path.DirectorySeparatorChar) AndAlso Not StrLcl_Ret.EndsWith(System.IO.Path.DirectorySeparatorChar) Then
                StrLcl_Ret &= System.IO.Path.DirectorySeparatorChar
            End If
        Catch ex As Exception
        End Try
        Return StrLcl_Ret
    End Function
#End Region

#Region "フルパスをパス・ファイル名・拡張子に分解する"
    ''' <summary>
    ''' Splits a path into folder, base name and extension without its dot: "C:\a\b.tar.gz" gives
    ''' "C:\a", "b.tar" and "gz". Null or empty input sets all three to Nothing and still returns
    ''' True; a path FileInfo rejects returns False, with any outputs set so far left in place.
    ''' </summary>
    Public Function DecompositionFileName(ByVal StrVal_FullPath As String, ByRef StrRef_Path As String, ByRef StrRef_FileName As String, ByRef StrRef_ExeName As String) As Boolean
        Dim BlnLcl_Ret As Boolean = False
        Try
            If String.IsNullOrEmpty(StrVal_FullPath) Then
                StrRef_Path = Nothing
                StrRef_FileName = Nothing
                StrRef_ExeName = Nothing
            Else
                Dim ClsLcl_FileInfo As New System.IO.FileInfo(StrVal_FullPath)
                StrRef_Path = ClsLcl_FileInfo.DirectoryName
                StrRef_FileName = ClsLcl_FileInfo.Name
                If Not String.IsNullOrEmpty(StrRef_FileName) Then
                    ' Only the text after the last dot is removed, so a leading-dot name such as
                    ' ".profile" yields an empty base name and the extension "profile".
                    Dim IntLcl_Index As Integer = StrRef_FileName.LastIndexOf("."c)
                    If IntLcl_Index <> -1 Then
                        StrRef_FileName = StrRef_FileName.Substring(0, IntLcl_Index)
                    End If
                End If
                StrRef_ExeName = ClsLcl_FileInfo.Extension
                If Not String.IsNullOrEmpty(StrRef_ExeName) AndAlso StrRef_ExeName.Substring(0, 1) = "." Then
                    StrRef_ExeName = StrRef_ExeName.Substring(1)
                End If
                ClsLcl_FileInfo = Nothing
            End If
            BlnLcl_Ret = True
        Catch ex As Exception
        End Try
        Return BlnLcl_Ret
    End Function
#End Region

#Region "ファイル名・パス名として使用可能か"
    ''' <summary>ファイル名として使用可能か否か BlnVal_SearchString=True の場合、* と ? は許可する</summary>
    Public Function IsUseOkFileName(ByVal StrVal_FileName As String, ByVal BlnVal_SearchString As Boolean) As Boolean
        ' False for null or empty input, or when any character from GetInvalidFileNameChars
        ' appears. With BlnVal_SearchString, the '*' and '?' entries of that set are skipped, so a
        ' pattern such as "*.txt" passes.
        Dim BlnLcl_Ret As Boolean = False
        Try
            If String.IsNullOrEmpty(StrVal_FileName) Then
                Return BlnLcl_Ret
            End If
            If BlnVal_SearchString Then
                For Each ChrLcl_Invalid As Char In System.IO.Path.GetInvalidFileNameChars()
                    Select Case ChrLcl_Invalid
                        Case "*"c, "?"c
                        Case Else
                            If StrVal_FileName.IndexOf(ChrLcl_Invalid) <> -1 Then
                                Return BlnLcl_Ret
                            End If
                    End Select
                Next
            Else
                For Each ChrLcl_Invalid As Char In System.IO.Path.GetInvalidFileNameChars()
                    If StrVal_FileName.IndexOf(ChrLcl_Invalid) <> -1 Then
                        Return BlnLcl_Ret
                    End If
                Next
            End If
            BlnLcl_Ret = True
        Catch ex As Exception
        End Try
        Return BlnLcl_Ret
    End Function

    ''' <summary>パス名として使用可能か否か BlnVal_SearchString=True の場合、* と ? は許可する</summary>
    Public Function IsUseOkPathName(ByVal StrVal_Path As String, ByVal BlnVal_SearchString As Boolean) As Boolean
        ' Same test against GetInvalidPathChars; the wildcard exemption only has an effect if that
        ' set contains '*' or '?' on the running framework.
        Dim BlnLcl_Ret As Boolean = False
        Try
            If String.IsNullOrEmpty(StrVal_Path) Then
                Return BlnLcl_Ret
            End If
            If BlnVal_SearchString Then
                For Each ChrLcl_Invalid As Char In System.IO.Path.GetInvalidPathChars()
                    Select Case ChrLcl_Invalid
                        Case "*"c, "?"c
                        Case Else
                            If StrVal_Path.IndexOf(ChrLcl_Invalid) <> -1 Then
                                Return BlnLcl_Ret
                            End If
                    End Select
                Next
            Else
                For Each ChrLcl_Invalid As Char In System.IO.Path.GetInvalidPathChars()
                    If StrVal_Path.IndexOf(ChrLcl_Invalid) <> -1 Then
                        Return BlnLcl_Ret
                    End If
                Next
            End If
            BlnLcl_Ret = True
        Catch ex As Exception
        End Try
        Return BlnLcl_Ret
    End Function
#End Region

#Region "自分自身の情報"
    ''' <summary>自分自身のフルパス(拡張子を変更)</summary>
    Public Function GetMyFullPathAndChengeExtension(ByVal StrVal_ExtensionName As String) As String
        Dim StrLcl_Ret As String = Nothing
        Try
            ' GetExecutingAssembly is the assembly holding this class, which is the library file
            ' rather than the host program when NSDFile is built into a DLL.
            Dim ClsLcl_FileInfo As New System.IO.FileInfo(Assembly.GetExecutingAssembly().Location)
            ' The extension is cut by length and the new one appended with a dot:
            ' "C:\app\tool.exe" with "ini" gives "C:\app\tool.ini"; Nothing or empty gives
            ' "C:\app\tool" with no dot.
            StrLcl_Ret = ClsLcl_FileInfo.DirectoryName & System.IO.Path.DirectorySeparatorChar & Left(ClsLcl_FileInfo.Name, ClsLcl_FileInfo.Name.Length - ClsLcl_FileInfo.Extension.Length)
            If Not String.IsNullOrEmpty(StrVal_ExtensionName) Then
                StrLcl_Ret = StrLcl_Ret & "." & StrVal_ExtensionName
            End If
        Catch ex As Exception
        End Try
        Return StrLcl_Ret
    End Function

    ''' <summary>自分自身のファイル名(拡張子なし)</summary>
    Public Function GetMyExeName() As String
        Dim StrLcl_Ret As String = Nothing
        Try
            Dim ClsLcl_FileInfo As New System.IO.FileInfo(Assembly.GetExecutingAssembly().Location)
            ' "tool.exe" gives "tool"; Nothing if the assembly location cannot be read.
            StrLcl_Ret = Left(ClsLcl_FileInfo.Name, ClsLcl_FileInfo.Name.Length - ClsLcl_FileInfo.Extension.Length)
        Catch ex As Exception
        End Try
        Return StrLcl_Ret
    End Function

    ''' <summary>自分自身のフォルダ</summary>
    Public Function GetMyPath() As String
        Dim StrLcl_Ret As String = Nothing
        Try
            Dim ClsLcl_FileInfo As New System.IO.FileInfo(Assembly.GetExecutingAssembly().Location)
            StrLcl_Ret = ClsLcl_FileInfo.DirectoryName
        Catch ex As Exception
        End Try
        Return StrLcl_Ret
    End Function
#End Region

#Region "パス操作"
    ''' <summary>パスの後ろに日時(yyyyMMddHHmmss)のフォルダ名を付加する</summary>
    Public Function AddFolder_yMdHHMMSS(ByVal StrVal_Path As String) As String
        Dim ClsLcl_Culture As CultureInfo
        Dim StrLcl_Ret As String = StrVal_Path
        ' Saved before the Try so the Finally block can restore it even when formatting throws.
        ClsLcl_Culture = CultureInfo.CurrentCulture
        Try
            ' Invariant culture fixes the Gregorian calendar and plain digits for the stamp,
            ' whatever the user's locale.
            System.Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
            If Not StrLcl_Ret.EndsWith(System.IO.Path.DirectorySeparatorChar) Then
                StrLcl_Ret &= System.IO.Path.DirectorySeparatorChar
            End If
            ' Appends 14 digits, year through second in 24-hour form, after a separator; a null
            ' path throws on EndsWith, and the function then returns Nothing.
            StrLcl_Ret &= Format(Now, "yyyyMMddHHmmss")
        Catch ex As Exception
        Finally
            System.Threading.Thread.CurrentThread.CurrentCulture = ClsLcl_Culture
        End Try
        Return StrLcl_Ret
    End Function

    ''' <summary>フルパスからフォルダ名を取得する(存在確認あり)</summary>
    Public Function GetFolderPathName(ByVal StrVal_FullPathName As String, ByVal BlnVal_LastSeparatorChar As Boolean) As String
        Dim StrLcl_Ret As String = Nothing
        Try
            Dim StrLcl_Path As String = StrVal_FullPathName
            ' An existing file yields the part before its last separator, and an existing folder
            ' is returned as is.
            If IsFile(StrLcl_Path) Then
                Dim IntLcl_Index As Integer = StrLcl_Path.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
                StrLcl_Ret = StrLcl_Path.Substring(0, IntLcl_Index)
            ElseIf IsFolder(StrLcl_Path) Then
                StrLcl_Ret = StrLcl_Path
            Else
                ' For a path that does not exist, the parent is returned only if it exists;
                ' otherwise the result stays Nothing, the separator step below throws on it, and
                ' Nothing is returned. A path with no separator makes Substring(0, -1) throw, also
                ' giving Nothing.
                Dim IntLcl_Index As Integer = StrLcl_Path.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
                Dim StrLcl_Folder As String = StrLcl_Path.Substring(0, IntLcl_Index)
                If IsFolder(StrLcl_Folder) Then
                    StrLcl_Ret = StrLcl_Folder
                End If
            End If
            ' The trailing separator is then forced on or off: "C:\a" with True gives "C:\a\", and
            ' "C:\a\" with False gives "C:\a".
            If BlnVal_LastSeparatorChar Then
                If Not StrLcl_Ret.EndsWith(System.IO.Path.DirectorySeparatorChar) Then
                    StrLcl_Ret &= System.IO.Path.DirectorySeparatorChar
                End If
            Else
                If StrLcl_Ret.EndsWith(System.IO.Path.DirectorySeparatorChar) Then
                    StrLcl_Ret = StrLcl_Ret.Substring(0, StrLcl_Ret.Length - 1)
                End If
            End If
        Catch ex As Exception
        End Try
        Return StrLcl_Ret
    End Function

    ''' <summary>ファイル名(拡張子なし)を取得する</summary>
    Friend Function GetFileNameOnly(ByVal StrVal_FileName As String) As String
        Dim StrLcl_Ret As String = Nothing
        Try
            Dim ClsLcl_FileInfo As System.IO.FileInfo
            Dim StrLcl_FileName As String = GetRunFileName(StrVal_FileName)
            ClsLcl_FileInfo = New System.IO.FileInfo(StrLcl_FileName)
            ' Strips the extension by its length: "report.v2.xlsx" gives "report.v2", and a name
            ' without extension is returned whole.
            StrLcl_Ret = ClsLcl_FileInfo.Name.Substring(0, ClsLcl_FileInfo.Name.Length - ClsLcl_FileInfo.Extension.Length)
            ClsLcl_FileInfo = Nothing
        Catch ex As Exception
        End Try
        Return StrLcl_Ret
    End Function

    ''' <summary>拡張子を変更する</summary>
    Friend Function ChangeExName(ByVal StrVal_FileName As String, ByVal StrVal_ExName As String) As String
        Dim StrLcl_Ret As String = StrVal_FileName
        Try
            Dim IntLcl_Index As Integer
            Dim StrLcl_FileName As String = GetRunFileName(StrVal_FileName)
            ' When the file name has no dot, the input is returned as given, not the GetRunFileName result.
            ' For example, "C:\a\b.txt" with "csv" gives "C:\a\b.csv". An empty new extension
            ' drops both the dot and the old extension.
            IntLcl_Index = StrLcl_FileName.LastIndexOf("."c)
            ' The dot must lie after the last separator, so "C:\a.b\c" is left alone instead of
            ' being cut at the folder's dot.
            If IntLcl_Index <> -1 AndAlso IntLcl_Index > StrLcl_FileName.LastIndexOf(System.IO.Path.DirectorySeparatorChar) Then
                StrLcl_Ret = StrLcl_FileName.Substring(0, IntLcl_Index)
                If Not String.IsNullOrEmpty(StrVal_ExName) Then
                    StrLcl_Ret = StrLcl_Ret & "." & StrVal_ExName
                End If
            End If
        Catch ex As Exception
        End Try
        Return StrLcl_Ret
    End Function

    ''' <summary>フルパスからフォルダ名を取得する</summary>
    Public Function GetFolderPath(ByVal StrVal_FullPathName As String, ByVal BlnVal_LastSeparatorChar As Boolean) As String
        Dim StrLcl_Ret As String = Nothing
        Try
            Dim StrLcl_Path As String = StrVal_FullPathName
            ' Unlike GetFolderPathName, only folder existence is checked; any other input is cut
            ' at its last separator without checking the file or parent. "C:\a\b.txt" gives
            ' "C:\a", and "C:\b.txt" gives "C:", which becomes "C:\" when BlnVal_LastSeparatorChar
            ' is True.
            If IsFolder(StrLcl_Path) Then
                StrLcl_Ret = StrLcl_Path
            Else
                Dim IntLcl_Index As Integer = StrLcl_Path.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
                If IntLcl_Index <> -1 Then
                    StrLcl_Ret = StrLcl_Path.Substring(0, IntLcl_Index)
                Else
                    ' With no separator the input is kept, so "b.txt" returns "b.txt", or "b.txt\"
                    ' when a trailing separator is requested; null input throws and Nothing is
                    ' returned.
                    StrLcl_Ret = StrLcl_Path
                End If
            End If
            If BlnVal_LastSeparatorChar Then
                If Not StrLcl_Ret.EndsWith(System.IO.Path.DirectorySeparatorChar) Then
                    StrLcl_Ret &= System.IO.Path.DirectorySeparatorChar
                End If
            Else
                If StrLcl_Ret.EndsWith(System.IO.Path.DirectorySeparatorChar) Then
                    StrLcl_Ret = StrLcl_Ret.Substring(0, StrLcl_Ret.Length - 1)
                End If
            End If
        Catch ex As Exception
        End Try
        Return StrLcl_Ret
    End Function
#End Region

End Class
