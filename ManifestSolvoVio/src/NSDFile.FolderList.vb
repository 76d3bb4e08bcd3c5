' Builds file and folder lists for NSDFile by walking a folder tree, filtering entries and storing
' them in shared collections. Cls_FileInfo and Cls_FolderInfo are used when the sort style is
' UnKnown or LastSort, and Cls_SFileInfo and Cls_SFolderInfo when it is SortOn. GetFileListSub
' visits one folder, raises per-file and per-folder events and recurses into subfolders.
' GetFileListSubCallBack runs after the asynchronous walk ends: it sorts, raises the end event,
' detaches the per-run handlers and clears the running flag. GetFolderList resets the folder
' collection and stop flag, attaches the caller's handlers and then starts its worker through a
' delegate's BeginInvoke, so results arrive through events rather than through the return value.
Imports System.IO



Partial Public Class NSDFile
    Implements IDisposable
#Region "クラス、列挙型定義"

#End Region
#Region "クラス内関数"
    ''' <summary>
    ''' 指定フォルダー内のファイルを取得する（サブフォルダーは再帰）
    ''' </summary>
    ''' <param name="ClsVal_FileGetInfo">取得条件</param>
    ''' <param name="StrVal_Path">対象フォルダー名</param>
    ''' <returns>True:継続　False:中断</returns>
    Private Function GetFileListSub(ByVal ClsVal_FileGetInfo As FILE_GET_INFO, ByVal StrVal_Path As String) As Boolean
        ' Walks one folder and, when Bln_SubFolder is set, its subfolders depth-first. It returns
        ' True when the folder and its subtree finished, and False when a stop was requested or an
        ' exception escaped. A False from a child makes every caller up the chain return False at
        ' once, so remaining siblings are not visited.
        Dim BlnLb_RtnVal As Boolean = False

        Try
            Dim BlnLb_Stop As Boolean = False
            Dim BlnLb_Access As Boolean = True
            ' The path is normalized by GetRunFolderName here, so callers may pass the raw path
            ' they received.
            Dim ClsLb_Folder As New DirectoryInfo(GetRunFolderName(StrVal_Path))
            Dim BlnLb_CheckFolder As Boolean = True

            ' A folder whose attributes share any bit with Int_NotCheckFolderAttributes has its
            ' files skipped and is not descended into. A drive root, whose Name equals its Root's
            ' Name, keeps BlnLb_CheckFolder True even when it carries such attributes.
            If (ClsLb_Folder.Attributes And ClsVal_FileGetInfo.Int_NotCheckFolderAttributes) <> 0 AndAlso ClsLb_Folder.Root.Name <> ClsLb_Folder.Name Then
                BlnLb_CheckFolder = False
            End If

            If BlnLb_CheckFolder = True Then
                Dim ClsLb_Files As FileInfo() = Nothing

                ' Styles 0 and 2 list every file, and style 2 filters them later by wildcard. Any
                ' other style passes only the first entry of Str_SearchPattern to GetFiles, so
                ' further patterns are ignored in that mode.
                Select Case ClsVal_FileGetInfo.Int_SearchPatternStyle
                    Case 0, 2
                        Try
                            ClsLb_Files = ClsLb_Folder.GetFiles()
                        Catch ex As UnauthorizedAccessException
                            ' An access denial marks the folder unreadable, which also suppresses
                            ' subfolder recursion below. Other errors leave ClsLb_Files as
                            ' Nothing, so the folder contributes no files but is still recorded
                            ' and recursed.
                            BlnLb_Access = False
                        Catch ex As Exception

                        End Try
                    Case Else
                        Try
                            ClsLb_Files = ClsLb_Folder.GetFiles(ClsVal_FileGetInfo.Str_SearchPattern(0), SearchOption.TopDirectoryOnly)
                        Catch ex As UnauthorizedAccessException
                            BlnLb_Access = False
                        Catch ex As Exception

                        End Try
                End Select

                If BlnLb_Access = True AndAlso ClsLb_Files Is Nothing = False Then
                    ' Bulk mode appends the whole array with no attribute, name, size or date
                    ' filtering and raises no per-file event. With SortOn nothing is added in this
                    ' branch, so bulk mode only collects files for UnKnown and LastSort.
                    If ClsVal_FileGetInfo.Bln_AddRange = True Then
                        'まとめて追加
                        Select Case IntCls_GetFileList_SortStyle
                            Case NSD_FileList_Sort_Style.UnKnown, NSD_FileList_Sort_Style.LastSort
                                If ClsLb_Files.Length <> 0 Then
                                    Cls_FileInfo.AddRange(ClsLb_Files)
                                End If
                        End Select
                    Else
                        For Each ClsLb_File As FileInfo In ClsLb_Files
                            Try
                                ' Checked before each file, so a stop requested by an event
                                ' handler, or by BlnCls_StopGetFileList being set elsewhere, ends
                                ' the loop at the next file.
                                If BlnLb_Stop = True OrElse BlnCls_StopGetFileList = True Then
                                    Exit For
                                End If

                                '属性
                                If ClsVal_FileGetInfo.Int_Attributes <> 0 AndAlso (ClsLb_File.Attributes And ClsVal_FileGetInfo.Int_Attributes) = 0 Then
                                    Continue For
                                End If
                                ' A nonzero Int_NotAttributes drops any file that shares at least
                                ' one bit with it. A file that matches both masks is therefore
                                ' dropped.
                                If ClsVal_FileGetInfo.Int_NotAttributes <> 0 AndAlso (ClsLb_File.Attributes And ClsVal_FileGetInfo.Int_NotAttributes) <> 0 Then
                                    Continue For
                                End If

                                'ファイル名パターン
                                If ClsVal_FileGetInfo.Int_SearchPatternStyle = 2 Then
                                    ' Style 2 keeps a file when its name matches any one pattern
                                    ' through SearchWcString, stopping at the first match. The
                                    ' position, length and start variables are fresh for each
                                    ' pattern and are not read afterwards.
                                    Dim BlnLb_Match As Boolean = False
                                    For Each StrLb_Pattern As String In ClsVal_FileGetInfo.Str_SearchPattern
                                        Dim IntLb_Pos As Integer = 0
                                        Dim IntLb_Len As Integer = 0
                                        Dim IntLb_Start As Integer = 0
                                        Dim BlnLb_SearchOption As Boolean = True
                                        If SearchWcString(ClsLb_File.Name, StrLb_Pattern, IntLb_Pos, IntLb_Len, IntLb_Start, BlnLb_SearchOption) Then
                                            BlnLb_Match = True
                                            Exit For
                                        End If
                                    Next
                                    If BlnLb_Match = False Then
                                        Continue For
                                    End If
                                End If

                                'ファイルサイズ
                                If ClsVal_FileGetInfo.Bln_GetFileList_SelectFileSize = True Then
                                    ' Style 0 keeps files at least Size bytes long and style 1
                                    ' keeps files at most Size bytes long, both bounds inclusive.
                                    ' For Size = 1024, a 1024-byte file passes both styles. Any
                                    ' other style value applies no size limit.
                                    Select Case ClsVal_FileGetInfo.Int_GetFileList_SelectFileSize_Style
                                        Case 0
                                            If ClsLb_File.Length < ClsVal_FileGetInfo.Int_GetFileList_SelectFileSize_Size Then
                                                Continue For
                                            End If
                                        Case 1
                                            If ClsLb_File.Length > ClsVal_FileGetInfo.Int_GetFileList_SelectFileSize_Size Then
                                                Continue For
                                            End If
                                    End Select
                                End If

                                '日付
                                If ClsVal_FileGetInfo.Bln_GetFileList_GetDate = True Then
                                    ' Kind 0 compares the last-write time and kind 1 the creation
                                    ' time, both in UTC. Any other kind leaves the target at
                                    ' Nothing, which for DateTime is DateTime.MinValue.
                                    Dim DateLb_Target As DateTime = Nothing
                                    Select Case ClsVal_FileGetInfo.Int_GetFileList_GetDate_Kind
                                        Case 0
                                            DateLb_Target = ClsLb_File.LastWriteTimeUtc
                                        Case 1
                                            DateLb_Target = ClsLb_File.CreationTimeUtc
                                    End Select

                                    Select Case ClsVal_FileGetInfo.Int_GetFileList_GetDate_Style
                                        Case 0
                                            ' Style 0 opens the window Month months before the
                                            ' base date; with Month = 1 and a base date on the
                                            ' 15th, the window starts on the 15th of the previous
                                            ' month. The file is dropped when either day
                                            ' difference below is negative: window start to file
                                            ' date, or file date to base date.
                                            Dim DateLb_StartMonth As DateTime = DateAdd(DateInterval.Month, ClsVal_FileGetInfo.Int_GetFileList_GetDate_Style_Month * -1, ClsVal_FileGetInfo.Date_GetFileList_GetDate_StdYMD)
                                            Dim ClsLb_DiffMonth As New NSDDate.NSDDateDiff
                                            With ClsLb_DiffMonth
                                                If .DateDiff(DateInterval.Day, DateLb_StartMonth, DateLb_Target, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                                                    Continue For
                                                End If
                                                If .DateDiff(DateInterval.Day, DateLb_Target, ClsVal_FileGetInfo.Date_GetFileList_GetDate_StdYMD, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                                                    Continue For
                                                End If
                                            End With
                                        Case 1
                                            ' Style 1 is the same two-sided check, with the window
                                            ' opened Day days before the base date instead of a
                                            ' number of months.
                                            Dim DateLb_StartDay As DateTime = DateAdd(DateInterval.Day, ClsVal_FileGetInfo.Int_GetFileList_GetDate_Style_Day * -1, ClsVal_FileGetInfo.Date_GetFileList_GetDate_StdYMD)
                                            Dim ClsLb_DiffDay As New NSDDate.NSDDateDiff
                                            With ClsLb_DiffDay
                                                If .DateDiff(DateInterval.Day, DateLb_StartDay, DateLb_Target, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                                                    Continue For
                                                End If
                                                If .DateDiff(DateInterval.Day, DateLb_Target, ClsVal_FileGetInfo.Date_GetFileList_GetDate_StdYMD, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                                                    Continue For
                                                End If
                                            End With
                                        Case 2
                                            Dim ClsLb_DiffRange As New NSDDate.NSDDateDiff
                                            With ClsLb_DiffRange
                                                ' Style 2 checks against an explicit StartYMD to
                                                ' EndYMD range. The file is dropped when its day
                                                ' difference from StartYMD is negative or its day
                                                ' difference from EndYMD is positive.
                                                If 0 > .DateDiff(DateInterval.Day, ClsVal_FileGetInfo.Date_GetFileList_GetDate_Style_StartYMD, DateLb_Target, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) OrElse _
                                                   0 < .DateDiff(DateInterval.Day, ClsVal_FileGetInfo.Date_GetFileList_GetDate_Style_EndYMD, DateLb_Target, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) Then
                                                    Continue For
                                                End If
                                            End With
                                    End Select
                                End If

                                '追加
                                Select Case IntCls_GetFileList_SortStyle
                                    ' SortOn stores the FileInfo as both key and value, so the
                                    ' order comes from the collection's comparer. If an add
                                    ' throws, the per-file Catch swallows it and that file is
                                    ' skipped without an event.
                                    Case NSD_FileList_Sort_Style.UnKnown, NSD_FileList_Sort_Style.LastSort
                                        Cls_FileInfo.Add(ClsLb_File)
                                    Case NSD_FileList_Sort_Style.SortOn
                                        Cls_SFileInfo.Add(ClsLb_File, ClsLb_File)
                                End Select

                                ' The per-file event is only built when a handler was registered.
                                ' Its arguments carry the live collection being filled together
                                ' with the file's full path.
                                If IntCls_Instance_Event_GetFileListOneAdd Is Nothing = False Then
                                    Dim ClsLb_OneAddArgs As NSDFileFolderListEventArgs = Nothing
                                    Select Case IntCls_GetFileList_SortStyle
                                        Case NSD_FileList_Sort_Style.UnKnown, NSD_FileList_Sort_Style.LastSort
                                            ClsLb_OneAddArgs = New NSDFileFolderListEventArgs(Cls_FileInfo, ClsLb_File.FullName)
                                        Case NSD_FileList_Sort_Style.SortOn
                                            ClsLb_OneAddArgs = New NSDFileFolderListEventArgs(Cls_SFileInfo, ClsLb_File.FullName)
                                    End Select

                                    RaiseEvent Event_GetFileListOneAdd(ClsVal_FileGetInfo.Obj_Sender, ClsLb_OneAddArgs)

                                    ' SearchStop sets two flags. The local flag ends this folder's
                                    ' loop and skips its folder add and recursion. The class flag
                                    ' halts every enclosing level when that level checks it.
                                    If ClsLb_OneAddArgs.SearchStop = True Then
                                        BlnLb_Stop = True
                                        BlnCls_StopGetFileList = True
                                    End If
                                    ClsLb_OneAddArgs = Nothing
                                End If

                                If BlnLb_Stop = True Then
                                    Exit For
                                End If
                            Catch ex As Exception

                            End Try
                        Next
                    End If
                End If
            End If

            'フォルダーの追加
            If BlnLb_Stop = False Then
                ' The folder is recorded after its own files and before its subfolders, giving
                ' pre-order. It is recorded even when its files were skipped by
                ' Int_NotCheckFolderAttributes or were unreadable, but not when a handler stopped
                ' the search inside it.
                Select Case IntCls_GetFileList_SortStyle
                    Case NSD_FileList_Sort_Style.UnKnown, NSD_FileList_Sort_Style.LastSort
                        Cls_FolderInfo.Add(ClsLb_Folder)
                    Case NSD_FileList_Sort_Style.SortOn
                        Cls_SFolderInfo.Add(ClsLb_Folder, ClsLb_Folder)
                End Select
            End If

            ' The folder-end event fires for each folder that reaches this point, including one
            ' where the search was just stopped. It reports the folder collection rather than the
            ' file collection.
            If IntCls_Instance_Event_GetFileListOneFolderEnd Is Nothing = False Then
                Dim ClsLb_FolderEndArgs As NSDFileFolderListEventArgs = Nothing
                Select Case IntCls_GetFileList_SortStyle
                    Case NSD_FileList_Sort_Style.UnKnown, NSD_FileList_Sort_Style.LastSort
                        ClsLb_FolderEndArgs = New NSDFileFolderListEventArgs(Cls_FolderInfo, ClsLb_Folder.FullName)
                    Case NSD_FileList_Sort_Style.SortOn
                        ClsLb_FolderEndArgs = New NSDFileFolderListEventArgs(Cls_SFolderInfo, ClsLb_Folder.FullName)
                End Select

                RaiseEvent Event_GetFileListOneFolderEnd(ClsVal_FileGetInfo.Obj_Sender, ClsLb_FolderEndArgs)

                ClsLb_FolderEndArgs = Nothing
            End If

            ' Both flags are tested because the class flag may have been set deeper in the tree,
            ' or from outside, while this folder was processed.
            If BlnLb_Stop = False AndAlso BlnCls_StopGetFileList = False Then
                'サブフォルダー
                If BlnLb_Access = True Then
                    If BlnLb_CheckFolder = True AndAlso ClsVal_FileGetInfo.Bln_SubFolder = True Then
                        Try
                            ' Each subfolder is visited with the same FILE_GET_INFO. An exception
                            ' from one child is swallowed so its siblings are still visited, but
                            ' an exception from GetDirectories itself abandons all children of
                            ' this folder.
                            For Each ClsLb_SubFolder As DirectoryInfo In ClsLb_Folder.GetDirectories()
                                Try
                                    ' A False from the child means the search was stopped below.
                                    ' This level then returns False immediately, without raising
                                    ' its own all-folder-end event.
                                    If GetFileListSub(ClsVal_FileGetInfo, ClsLb_SubFolder.FullName) = False Then
                                        Return BlnLb_RtnVal
                                    End If
                                Catch ex As Exception

                                End Try
                            Next
                        Catch ex As Exception

                        End Try
                    End If
                End If

                ' Raised after all subfolders have returned, so for nested folders the innermost
                ' one reports first and the starting folder reports last.
                If IntCls_Instance_Event_GetFileListOneAllFolderEnd Is Nothing = False Then
                    Dim ClsLb_AllFolderEndArgs As NSDFileFolderListEventArgs = Nothing
                    Select Case IntCls_GetFileList_SortStyle
                        Case NSD_FileList_Sort_Style.UnKnown, NSD_FileList_Sort_Style.LastSort
                            ClsLb_AllFolderEndArgs = New NSDFileFolderListEventArgs(Cls_FolderInfo, ClsLb_Folder.FullName)
                        Case NSD_FileList_Sort_Style.SortOn
                            ClsLb_AllFolderEndArgs = New NSDFileFolderListEventArgs(Cls_SFolderInfo, ClsLb_Folder.FullName)
                    End Select

                    RaiseEvent Event_GetFileListOneAllFolderEnd(ClsVal_FileGetInfo.Obj_Sender, ClsLb_AllFolderEndArgs)
                End If

                ' Reached only when no stop was seen, so True means this folder and everything
                ' beneath it were processed.
                BlnLb_RtnVal = True
            End If
        Catch ex As Exception

        End Try

        Return BlnLb_RtnVal
    End Function

    ''' <summary>
    ''' Completion callback for the asynchronous list run. It completes the delegate call, prepares
    ''' the final collection, raises the end event, detaches the per-run handlers and marks the run
    ''' as finished.
    ''' </summary>
    Private Sub GetFileListSubCallBack(ByVal Ar As IAsyncResult)
        Try
            Dim ClsLb_A As FILE_GET_INFO = Nothing
            Dim Obj_Sender As Object
            Try
                Obj_Sender = Nothing
                ClsLb_A = Nothing
                '呼び先の完了
                Dim ClsLb_B As NSDFILE_GET_INFO_2
                Try
                    ' AsyncState is expected to be an NSDFILE_GET_INFO_2 carrying the settings and
                    ' the delegate. If the cast fails, the error is swallowed and the end event is
                    ' still raised with a Nothing sender; because the settings are read before
                    ' EndInvoke, a worker exception rethrown by EndInvoke keeps the sender.
                    ClsLb_B = CType(Ar.AsyncState, NSDFILE_GET_INFO_2)

                    '設定
                    ClsLb_A = ClsLb_B.ClsFileGetInfo

                    '呼び先完了
                    ClsLb_B.FileList.EndInvoke(Ar)
                Catch ex As Exception

                End Try

                Dim ClsLb_C As NSDFileFolderListEventArgs = Nothing
                ' For LastSort, the flat list is sorted once here, after the walk, using the
                ' class's sort type and string comparison. A stopped run skips the sort and
                ' reports the list in collection order. SortOn already kept its collection ordered
                ' while adding, and UnKnown is reported unsorted.
                Select Case IntCls_GetFileList_SortStyle
                    Case NSD_FileList_Sort_Style.UnKnown
                        ClsLb_C = New NSDFileFolderListEventArgs(Cls_FileInfo, Nothing)
                    Case NSD_FileList_Sort_Style.LastSort
                        If BlnCls_StopGetFileList = False Then
                            Using NsdFileListSortCls As New NSDFileListSort
                                NsdFileListSortCls.SortFileList(Cls_FileInfo, Me.IntCls_GetFileList_SortType, Me.IntCls_StringComparison)
                            End Using
                        End If
                        ClsLb_C = New NSDFileFolderListEventArgs(Cls_FileInfo, Nothing)
                    Case NSD_FileList_Sort_Style.SortOn
                        ClsLb_C = New NSDFileFolderListEventArgs(Cls_SFileInfo, Nothing)
                End Select

                If ClsLb_A Is Nothing = False Then
                    Obj_Sender = ClsLb_A.Obj_Sender
                End If

                RaiseEvent Event_GetFileListEnd(Obj_Sender, ClsLb_C)

                ClsLb_C = Nothing

                ' Handlers are removed after the end event so they still receive it. Removing them
                ' on every run means the next call starts with only the handlers it attaches.
                RemoveHandler_Event_GetFileListOneAdd()
                RemoveHandler_Event_GetFileListOneFolderEnd()
                RemoveHandler_Event_GetFileListOneAllFolderEnd()
                RemoveHandler_Event_GetFileListEnd()

            Catch ex As Exception

            End Try
        Finally
            ' Placed in Finally so the running state returns to NotRunning even when the end-event
            ' handler throws.
            IntCls_GetFileListRun = NSD_File_Run_Style.NotRunning
        End Try
    End Sub
#End Region
#Region "クラス内変数"


#End Region
#Region "プロパティ"

    ''' <summary>終了要求FLAG　True:終了要求　False:通常</summary>
    Public Property StopGetFolderList As Boolean
        Get
            Return BlnCls_StopGetFolderList
        End Get
        Set(ByVal value As Boolean)
            ' GetFolderList resets this flag to False when a run starts, so setting it only has an
            ' effect while a run is in progress.
            BlnCls_StopGetFolderList = value
        End Set
    End Property

#Region "IsGetFolderRunning　フォルダーを取得中かのFLAGを返す"
    ''' <summary>
    ''' フォルダーを取得中かのFLAGを返す
    ''' </summary>
    ''' <value></value>
    ''' <returns>NSD_File_Run_Style</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property IsGetFolderRunning() As NSD_File_Run_Style
        Get
            ' GetFolderList sets this to 1 when a run begins and back to 0 when the run fails to
            ' start.
            Return IntCls_GetFolderListRun
        End Get
    End Property
#End Region


#Region "GetFolderList_SortStyle　フォルダ、ファイルリストの並び替え順序"
    ''' <summary>フォルダ、ファイルリストの並び替え順序 Set、Get</summary>
    ''' <value>
    ''' フォルダ、ファイルリストの並び替え順序
    ''' </value>
    ''' <returns>
    ''' フォルダ、ファイルリストの並び替え順序
    ''' </returns>
    ''' <remarks>
    ''' GetFolderList_SortTypeが並び替え方法を設定するプロパティなのに対しGetFolderList_SortStyle
    ''' は並び替え順序を設定する
    ''' </remarks>
    Public Property GetFolderList_SortStyle() As NSD_FileList_Sort_Style
        Get
            ' The value is stored as NSD_FolderList_Sort_Style and converted by its underlying
            ' number in both directions. The two enumerations must share numeric values for a
            ' setting to read back as the same member.
            Return CType(IntCls_GetFolderList_SortStyle, NSD_FileList_Sort_Style)
        End Get
        Set(ByVal Value As NSD_FileList_Sort_Style)
            IntCls_GetFolderList_SortStyle = CType(Value, NSD_FolderList_Sort_Style)
        End Set
    End Property

#End Region
#Region "GetFolderList_SortType　並び替え方法　ファイル名、作成更新時刻　生成、更新時刻　更新時刻"
    ''' <summary>
    ''' フォルダおよびファイルリストの並び替え方法
    ''' </summary>
    ''' <returns>フォルダおよびファイルリストの並び替え方法</returns>
    Public Property GetFolderList_SortType() As NSD_FOLDER_SEARCH_DATA_INFO.NSD_FOLDER_SEARCH_SORT_STYLE
        Get
            ' The getter and setter likewise convert by number between the folder and file
            ' sort-style enumerations; the field holds the file form.
            Return CType(IntCls_GetFolderList_SortType, NSD_FOLDER_SEARCH_DATA_INFO.NSD_FOLDER_SEARCH_SORT_STYLE)
        End Get
        Set(ByVal Value As NSD_FOLDER_SEARCH_DATA_INFO.NSD_FOLDER_SEARCH_SORT_STYLE)
            IntCls_GetFolderList_SortType = CType(Value, NSD_FILE_SEARCH_DATA_INFO.NSD_FILE_SEARCH_SORT_STYLE)
        End Set
    End Property

#End Region

#End Region
#Region "公開関数"

    ''' <summary>
    ''' 指定フォルダー以下の全フォルダーを取得する
    ''' </summary>
    ''' <param name="StrVal_Path">基準フォルダー名</param>
    ''' <param name="BlnVal_SubFolder">サブフォルダーも調べるFLAG　True:サブフォルダーも調べる</param>
    ''' <param name="EventVal_GetFolderListOneAdd">一つのフォルダー取得イベントのイベントハンドラー　Nothing:イベント発生なし</param>
    ''' <param name="EventVal_GetFolderListEnd">全てのフォルダー取得イベントのイベントハンドラー　Nothing:イベント発生なし</param>
    ''' <returns>True:開始　False:失敗</returns>
    ''' <remarks></remarks>
    Public Function GetFolderList(ByVal StrVal_Path As String, _
                            ByVal BlnVal_SubFolder As Boolean, _
                            ByVal EventVal_GetFolderListOneAdd As FileListEventHandler, _
                            ByVal EventVal_GetFolderListEnd As FileListEventHandler) As Boolean
        Dim BlnLb_RtnVal As Boolean = False

        Try
            ' Shortest overload: applies no attribute filtering (0 for both masks), sets
            ' BlnVal_AccessFolder to True and delegates to the full overload.
            BlnLb_RtnVal = GetFolderList(StrVal_Path, BlnVal_SubFolder, _
                                 0, 0, True, _
                                 EventVal_GetFolderListOneAdd, _
                                 EventVal_GetFolderListEnd)
        Catch ex As Exception

        End Try

        Return BlnLb_RtnVal
    End Function


    ''' <summary>
    ''' 指定フォルダー以下の全フォルダーを取得する
    ''' </summary>
    ''' <param name="StrVal_Path">基準フォルダー名</param>
    ''' <param name="BlnVal_SubFolder">サブフォルダーも調べるFLAG　True:サブフォルダーも調べる</param>
    ''' <param name="IntVal_Attributes">取得するフォルダーの属性　属性が一致しているフォルダーを取得する
    ''' <para>0:属性を見ない</para>
    ''' </param>
    ''' <param name="IntVal_NotAttributes">取得するフォルダーの属性　指定されたフォルダーをのぞく
    ''' <para>0:除外しない　指定ファイル・フォルダー名を除外する</para>
    ''' </param>
    ''' <param name="EventVal_GetFolderListOneAdd">一つのフォルダー取得イベントのイベントハンドラー　Nothing:イベント発生なし</param>
    ''' <param name="EventVal_GetFolderListEnd">全てのフォルダー取得イベントのイベントハンドラー　Nothing:イベント発生なし</param>
    ''' <returns>True:開始　False:失敗</returns>
    ''' <remarks></remarks>
    Public Function GetFolderList(ByVal StrVal_Path As String, _
                                  ByVal BlnVal_SubFolder As Boolean, _
                                  ByVal IntVal_Attributes As FileAttributes, _
                                  ByVal IntVal_NotAttributes As FileAttributes, _
                                  ByVal EventVal_GetFolderListOneAdd As FileListEventHandler, _
                                  ByVal EventVal_GetFolderListEnd As FileListEventHandler) As Boolean
        Dim BlnLb_RtnVal As Boolean = False

        Try
            ' Same as the full overload, with BlnVal_AccessFolder fixed to True.
            BlnLb_RtnVal = GetFolderList(StrVal_Path, BlnVal_SubFolder, _
                                 IntVal_Attributes, IntVal_NotAttributes, True, _
                                 EventVal_GetFolderListOneAdd, _
                                 EventVal_GetFolderListEnd)
        Catch ex As Exception

        End Try

        Return BlnLb_RtnVal
    End Function


    ''' <summary>
    ''' 指定フォルダー以下の全フォルダーを取得する
    ''' </summary>
    ''' <param name="StrVal_Path">基準フォルダー名</param>
    ''' <param name="BlnVal_SubFolder">サブフォルダーも調べるFLAG　True:サブフォルダーも調べる</param>
    ''' <param name="EventVal_GetFolderListOneAdd">一つのフォルダー取得イベントのイベントハンドラー　Nothing:イベント発生なし</param>
    ''' <param name="EventVal_GetFolderListEnd">全てのフォルダー取得イベントのイベントハンドラー　Nothing:イベント発生なし</param>
    ''' <param name="IntVal_Attributes">取得するフォルダーの属性　属性が一致しているフォルダーを取得する
    ''' <para>0:属性を見ない</para>
    ''' </param>
    ''' <returns>True:開始　False:失敗</returns>
    ''' <remarks></remarks>
    Public Function GetFolderList(ByVal StrVal_Path As String, _
                                  ByVal BlnVal_SubFolder As Boolean, _
                                  ByVal IntVal_Attributes As FileAttributes, _
                                  ByVal IntVal_NotAttributes As FileAttributes, _
                                  ByVal BlnVal_AccessFolder As Boolean, _
                                  ByVal EventVal_GetFolderListOneAdd As FileListEventHandler, _
                                  ByVal EventVal_GetFolderListEnd As FileListEventHandler) As Boolean
        ' Starts an asynchronous folder walk and returns True only once the worker has been
        ' launched. Folder results arrive through the registered handlers, not through this return
        ' value.
        Dim BlnLb_RtnVal As Boolean = False

        ' The run is marked running and the stop flag cleared before any check, so an earlier stop
        ' request never carries over. The Finally resets the running flag to 0 if the launch
        ' fails.
        IntCls_GetFolderListRun = 1
        BlnCls_StopGetFolderList = False

        Dim BlnLb_GetListOn As Boolean = False
        Try
            Dim StrLb_FolderName As String
            StrLb_FolderName = GetRunFolderName(StrVal_Path)
            ' A path that does not resolve to an existing folder leaves the Try with nothing
            ' started, which the Finally treats as a full failure.
            If IsFolder(StrLb_FolderName) = False Then
                Exit Try
            End If


            Dim ClsLb_GetFileInfo As New FILE_GET_INFO

            ' Only the collection matching the current folder sort style is reset. The other
            ' collection keeps whatever an earlier run left until
            ' Dispose_GetFolderList_Collections releases it. With SortOn, the sorted list is
            ' ordered by an NSD_FOLDER_SEARCH_DATA_INFO comparer.
            Select Case IntCls_GetFolderList_SortStyle
                Case NSD_FolderList_Sort_Style.UnKnown, NSD_FolderList_Sort_Style.LastSort
                    If Cls_FolderInfo Is Nothing = False Then
                        Cls_FolderInfo.Clear()
                    Else
                        Cls_FolderInfo = New ArrayList
                    End If
                Case NSD_FolderList_Sort_Style.SortOn
                    If Cls_SFolderInfo Is Nothing = False Then
                        Cls_SFolderInfo.Clear()
                    Else
                        Cls_SFolderInfo = New SortedList(New NSD_FOLDER_SEARCH_DATA_INFO)
                    End If
            End Select

            With ClsLb_GetFileInfo
                .Bln_SubFolder = BlnVal_SubFolder
                .Int_SubFolderCheckCount = 1
                .Int_Attributes = IntVal_Attributes
                .Int_NotAttributes = IntVal_NotAttributes
                .Bln_AccessFolder = BlnVal_AccessFolder
            End With

            ' Handlers are attached before BeginInvoke so the worker cannot raise an event before
            ' anyone listens. A Nothing handler attaches nothing.
            AddHandler_Event_GetFolderListOneAdd(EventVal_GetFolderListOneAdd)
            AddHandler_Event_GetFolderListEnd(EventVal_GetFolderListEnd)

            '呼び出し先本体の宣言
            Dim NsdAll As New GetFolderListAll(AddressOf GetFolderListSub)

            ' Set before launching so the Finally can tell a failure during BeginInvoke, after
            ' handlers were attached, from a failure before that point.
            BlnLb_RtnVal = True

            '呼び先の実行　メイン処理!!!　ココで処理がはじまる・・・
            Dim ClsLb_RtnItem As IAsyncResult = NsdAll.BeginInvoke(ClsLb_GetFileInfo, StrVal_Path, AddressOf GetFolderListSubCallBack, NsdAll)

            ' Reached only if BeginInvoke returned. GetFolderListSub then runs on a thread-pool
            ' thread with the unresolved StrVal_Path, GetFolderListSubCallBack as its completion
            ' and the delegate itself as the async state.
            BlnLb_GetListOn = True
        Catch ex As Exception

        Finally
            ' A launch that failed after handlers were attached is cleaned up with
            ' GetFolderList_Dispose(0), and an earlier failure with GetFolderList_Dispose(-1). In
            ' both cases the running flag goes back to 0.
            If BlnLb_GetListOn = False Then
                If BlnLb_RtnVal = True Then
                    '失敗はしたんだけど・・・;

                    GetFolderList_Dispose(0)
                Else
                    'まるで失敗！
                    GetFolderList_Dispose(-1)
                End If
                IntCls_GetFolderListRun = 0
            End If
        End Try

        Return BlnLb_GetListOn
    End Function

#Region "フォルダーコレクション　ファイル情報取得後の終了処理　アプリケーション終了時にコール　Dispose_GetFolderList_Collections(3)タイプ"
    ''' <summary>
    ''' フォルダーコレクション　ファイル情報取得後の終了処理　アプリケーション終了時にコール　Dispose_GetFolderList_Collections(3)タイプ
    ''' </summary>
    ''' <returns>戻り値</returns>
    Public Function Dispose_GetFolderList_Collections() As Boolean
        ' Releases both folder collections regardless of sort style; the next GetFolderList
        ' recreates whichever one its sort style needs. Returns True unless clearing throws.
        Dim BlnLb_RtnVal As Boolean = False

        Try
            'コレクションの解放***
            If Cls_FolderInfo Is Nothing = False Then
                Cls_FolderInfo.Clear()
                Cls_FolderInfo = Nothing
            End If
            If Cls_SFolderInfo Is Nothing = False Then
                Cls_SFolderInfo.Clear()
                Cls_SFolderInfo = Nothing
            End If

            BlnLb_RtnVal = True
        Catch ex As Exception

        End Try

        Return BlnLb_RtnVal
    End Function
#End Region
#End Region
#Region "公開イベント"

#Region "★一つのフォルダー取得イベント"
#End Region
#Region "★全てのフォルダー取得イベント"
#End Region

#End Region

#Region "★フォルダー一つ取得 ハンドル追加処理"
    ''' <summary>
    ''' フォルダー一つ取得 ハンドル追加処理
    ''' </summary>
    ''' <param name="Ev"></param>
    ''' <remarks></remarks>
    Private Sub AddHandler_Event_GetFolderListOneAdd(ByVal Ev As FileListEventHandler)
        ' The delegate is stored so the matching remove routine can later detach exactly this
        ' instance, and so the walk can test whether anyone listens. Passing Nothing leaves any
        ' previously stored delegate unchanged.
        Try
            If Ev Is Nothing = False Then
                '追加
                IntCls_Instance_Event_GetFolderListOneAdd = Ev
                AddHandler Event_GetFolderListOneAdd, IntCls_Instance_Event_GetFolderListOneAdd
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' フォルダー全て取得 ハンドル追加
    ''' </summary>
    ''' <param name="Ev"></param>
    ''' <remarks></remarks>
    Private Sub AddHandler_Event_GetFolderListEnd(ByVal Ev As FileListEventHandler)
        ' Same pattern as the one-folder routine, for the end-of-list event.
        Try
            If Ev Is Nothing = False Then
                '追加
                IntCls_Instance_Event_GetFolderListEnd = Ev
                AddHandler Event_GetFolderListEnd, IntCls_Instance_Event_GetFolderListEnd
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' フォルダー一つ取得 ハンドル削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemoveHandler_Event_GetFolderListOneAdd()
        ' Detaches the delegate stored by the add routine and clears the field. It does nothing
        ' when none was stored, so calling it twice has no further effect.
        Try
            If IntCls_Instance_Event_GetFolderListOneAdd Is Nothing = False Then
                '削除
                RemoveHandler Event_GetFolderListOneAdd, IntCls_Instance_Event_GetFolderListOneAdd
                IntCls_Instance_Event_GetFolderListOneAdd = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' フォルダー全て取得 ハンドル削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemoveHandler_Event_GetFolderListEnd()
        ' Same as the one-folder removal, for the end-of-list handler.
        Try
            If IntCls_Instance_Event_GetFolderListEnd Is Nothing = False Then
                '削除
                RemoveHandler Event_GetFolderListEnd, IntCls_Instance_Event_GetFolderListEnd
                IntCls_Instance_Event_GetFolderListEnd = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
