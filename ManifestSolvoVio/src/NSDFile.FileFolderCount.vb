' Walks a folder tree in the background to either collect folders into a plain or sorted list, or
' count the files and folders that match search patterns and attribute masks, raising an event for
' each hit and one at the end. GetFileFolderCount checks the path and patterns, resets the shared
' counters and stop flag, registers the caller's handlers, and starts GetFileFolderCountSub
' through the delegate's BeginInvoke. That worker recurses into subfolders and updates the
' class-level counters. The callback ends the call, raises the end event, removes the handlers and
' clears the running state. File deletion, folder removal to the recycle bin and a free-space
' query sit alongside.
Partial Public Class NSDFile

#Region " フォルダ名一覧取得 "

    '検索パターンデリミタ

    'フォルダ一覧取得（配列）
    'フォルダ一覧取得（ソート可能List）

    'フォルダ一覧のソートタイプ
    'フォルダ一覧取得の実行状態
    'フォルダ一覧取得の中止要求

    ''' <summary>任意のパスからフォルダ一覧を取得する関数（非同期）</summary>
    ''' <param name="ClsVal_FolderGetInfo">検索情報</param>
    ''' <param name="StrVal_Path">開始パス</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetFolderListSub(ByVal ClsVal_FolderGetInfo As FILE_GET_INFO, ByVal StrVal_Path As String) As Boolean
        ' False means the walk was stopped (or failed) and makes every caller up the recursion
        ' return at once; True lets the parent move on to the next sibling.
        Dim Bln_Ret As Boolean = False

        Try

            '検索中断フラグ
            Dim Bln_SearchStop As Boolean = False

            Dim Dir_Info As System.IO.DirectoryInfo
            ' GetRunFolderName is applied to the path before it is wrapped, and the same is done
            ' for every recursive call with the child's full name.
            Dir_Info = New System.IO.DirectoryInfo(GetRunFolderName(StrVal_Path))

            Dim Bln_Attributes_OK As Boolean

            '属性チェック(include)
            Bln_Attributes_OK = True

            ' The include mask passes only when every bit in it is set on the folder: (Not attrs)
            ' And mask leaves the required bits that are missing. For example, with a mask of
            ' Hidden|System (2|4=6) and a folder that is Directory|Hidden (16|2=18), Not 18 And 6
            ' gives 4, so the folder is dropped. A mask of 0 means no requirement.
            If (ClsVal_FolderGetInfo.Int_Attributes = 0) OrElse (((Not Dir_Info.Attributes) And ClsVal_FolderGetInfo.Int_Attributes) = 0) Then
            Else
                Bln_Attributes_OK = False
            End If
            '除外条件
            If (Dir_Info.Attributes And ClsVal_FolderGetInfo.Int_NotAttributes) = 0 Then
            Else
                ' The root of a drive is never excluded by Int_NotAttributes, because for a path
                ' such as C:\ both Root.Name and Name are the same. This lets a whole-drive scan
                ' start even though roots often carry excluded bits.
                If Dir_Info.Root.Name = Dir_Info.Name Then
                Else
                    Bln_Attributes_OK = False
                End If
            End If

            If Bln_Attributes_OK Then
                'フォルダの種類
                Dim Dir_Info_One() As System.IO.DirectoryInfo
                ' When Bln_AccessFolder is set, listing the subfolders serves as an access probe.
                ' A folder whose children cannot be listed is left out of the result, but Bln_Ret
                ' still becomes True further down, so its siblings are still scanned.
                If ClsVal_FolderGetInfo.Bln_AccessFolder = True Then
                    Try
                        'ここで配下のフォルダが確認できない場合はこのフォルダへのアクセス権限がない場合
                        Dir_Info_One = Dir_Info.GetDirectories

                    Catch ex As UnauthorizedAccessException
                        Bln_Attributes_OK = False

                    Catch ex As Exception
                        Bln_Attributes_OK = False

                    Finally

                    End Try
                End If

                If Bln_Attributes_OK Then
                    Dim Event_Args As NSDFileFolderListEventArgs
                    Event_Args = Nothing

                    ' The sort style picks which shared collection gets the folder. The sorted
                    ' list uses the DirectoryInfo itself as both key and value. Any other style
                    ' leaves Event_Args as Nothing, so reading SearchStop below throws, and the
                    ' outer Catch returns False.
                    Select Case IntCls_GetFolderList_SortStyle

                        Case NSD_FolderList_Sort_Style.UnKnown, NSD_FolderList_Sort_Style.LastSort

                            Cls_FolderInfo.Add(Dir_Info)
                            Event_Args = New NSDFileFolderListEventArgs(Cls_FolderInfo, Dir_Info.FullName)

                        Case NSD_FolderList_Sort_Style.SortOn

                            Cls_SFolderInfo.Add(Dir_Info, Dir_Info)
                            Event_Args = New NSDFileFolderListEventArgs(Cls_SFolderInfo, Dir_Info.FullName)

                    End Select
                    ' Handlers get Nothing as the sender and may set SearchStop on the args to end
                    ' the whole walk.
                    RaiseEvent Event_GetFolderListOneAdd(Nothing, Event_Args)
                    If Event_Args.SearchStop Then
                        Bln_SearchStop = True
                    End If
                    Event_Args = Nothing

                    ' A stop from the handler or from BlnCls_StopGetFolderList leaves Bln_Ret
                    ' False. The parent loop then returns False, and the recursion unwinds without
                    ' visiting any remaining folders.
                    If Not Bln_SearchStop Then
                        If Not BlnCls_StopGetFolderList Then
                            ' Descent happens when full recursion is requested or when the
                            ' remaining check count is still positive. The count is decremented
                            ' before descending, so with Bln_SubFolder off it limits how many
                            ' folders are expanded.
                            If (ClsVal_FolderGetInfo.Bln_SubFolder) OrElse _
                               (ClsVal_FolderGetInfo.Int_SubFolderCheckCount > 0) Then
                                'フォルダのチェック回数をデクリメント
                                ClsVal_FolderGetInfo.Int_SubFolderCheckCount -= 1

                                Try
                                    Dim Dir_Info_Sub() As System.IO.DirectoryInfo
                                    Dir_Info_Sub = Dir_Info.GetDirectories

                                    Dim Dir_Info_Sub_One As System.IO.DirectoryInfo
                                    For Each Dir_Info_Sub_One In Dir_Info_Sub
                                        ' An exception from one child is swallowed and the loop
                                        ' goes on to the next child. Only an explicit False return
                                        ' stops the walk.
                                        Try
                                            If GetFolderListSub(ClsVal_FolderGetInfo, Dir_Info_Sub_One.FullName) Then
                                            Else
                                                Return Bln_Ret
                                            End If
                                        Catch ex As Exception

                                        End Try
                                    Next Dir_Info_Sub_One

                                Catch ex As Exception

                                End Try
                            End If
                            ' True is set even when listing the subfolders failed, so an
                            ' unreadable branch does not abort its siblings.
                            Bln_Ret = True
                        End If
                    End If
                Else
                    Bln_Ret = True
                End If
            Else
                ' A folder rejected by the attribute checks is simply skipped (True) unless a stop
                ' was requested meanwhile.
                If Not BlnCls_StopGetFolderList Then
                    Bln_Ret = True
                End If
            End If

        Catch ex As Exception

        End Try

        Return Bln_Ret
    End Function
    ''' <summary>任意のパスからフォルダ一覧を取得する関数（非同期）（コールバック）</summary>
    ''' <param name="Ar">非同期操作のステータスを表す IAsyncResult</param>
    ''' <remarks></remarks>
    Private Sub GetFolderListSubCallBack(ByVal Ar As IAsyncResult)

        ' Runs on completion of the asynchronous walk; its Finally guarantees that the running
        ' state is cleared even if the end handler throws.
        Try

            Dim ClsLoc_Delegate As GetFolderListAll
            Try
                ' AsyncState holds the delegate passed to BeginInvoke; EndInvoke completes the
                ' call, and any exception raised inside the walk is swallowed here.
                ClsLoc_Delegate = Ar.AsyncState
                ClsLoc_Delegate.EndInvoke(Ar)
            Catch

            End Try

            '終了時の処理
            Dim Event_Args As NSDFileFolderListEventArgs
            Event_Args = Nothing

            ' The end event carries the same collection that was filled during the walk, with
            ' Nothing in place of a path to mark completion.
            Select Case IntCls_GetFolderList_SortStyle

                Case NSD_FolderList_Sort_Style.UnKnown, NSD_FolderList_Sort_Style.LastSort

                    Event_Args = New NSDFileFolderListEventArgs(Cls_FolderInfo, Nothing)

                Case NSD_FolderList_Sort_Style.SortOn

                    Event_Args = New NSDFileFolderListEventArgs(Cls_SFolderInfo, Nothing)

            End Select
            RaiseEvent Event_GetFolderListEnd(Nothing, Event_Args)
            Event_Args = Nothing

            ' Handlers are removed after the end event, so a later run starts with only the
            ' handlers passed to it.
            RemoveHandler_Event_GetFolderListOneAdd()
            RemoveHandler_Event_GetFolderListEnd()

        Catch

        Finally
            IntCls_GetFolderListRun = 0

        End Try

    End Sub
#End Region

#Region " ファイル数、フォルダ数を取得する処理 "

    ''' <summary>ファイル数、フォルダ数を取得する処理実行状況</summary>
    ''' <returns>実行状況</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property IsGetFileFolderCountRunning() As NSD_File_Run_Style
        Get
            ' Running is set by GetFileFolderCount at start; NotRunning is set by the callback, or
            ' by GetFileFolderCount itself when the background call was never reached.
            Return IntCls_GetFileFolderCountRun
        End Get
    End Property

    ''' <summary>ファイル数、フォルダ数を取得する処理 中止フラグ</summary>
    ''' <remarks></remarks>
    Public Property StopGetFileFolderCount() As Boolean
        Get
            ' The worker polls this flag before each file and before descending, so setting it
            ' True ends the count within one file or folder step; the counts gathered so far are
            ' still reported by the end event.
            Return BlnCls_StopGetFileFolderCount
        End Get
        Set(ByVal value As Boolean)
            BlnCls_StopGetFileFolderCount = value
        End Set
    End Property

    ''' <summary>検索パターン区切り文字列 ※System.IO.FileSystemWatcher.FilterプロパティやDirectory.GetFiles(String, String, SearchOption)メソッドのsearchPatternのデリミタはパイプ「|」</summary>
    ''' <remarks></remarks>
    Public Property SearchPatterndelimiter_FileFolderCount() As String
        Get
            ' The search pattern passed to GetFileFolderCount is split on this value, and empty
            ' pieces are discarded.
            Return StrCls_SearchPatterndelimiter_FileFolderCount
        End Get
        Set(ByVal value As String)
            StrCls_SearchPatterndelimiter_FileFolderCount = value
        End Set
    End Property

    'ファイル数
    'フォルダ数

    ''' <summary>任意のパスからファイル数、フォルダ数を取得する処理（非同期）</summary>
    ''' <param name="StrVal_Path">開始パス</param>
    ''' <param name="StrVal_SearchPattern">検索パターン ※System.IO.FileSystemWatcher.FilterプロパティやDirectory.GetFiles(String, String, SearchOption)メソッドのsearchPatternのデリミタはパイプ「|」</param>
    ''' <param name="BlnVal_SubFolder">サブフォルダも取得する場合True（サブフォルダのサブフォルダも取得します。）</param>
    ''' <param name="IntVal_Attributes">検索結果としてパス配下を取得するファイルの属性を正確に反映するフラグ（0指定で指定無しとなります。）</param>
    ''' <param name="IntVal_NotAttributes">検索結果としてパス配下を取得しない属性を少なくとも 1 つ含む属性を反映するフラグ</param>
    ''' <param name="IntVal_NotCheckFolderAttributes">検索結果としてパス配下を取得しないフォルダの属性を反映するフラグ（ルートフォルダ名と同じ名前の場合を除きます）</param>
    ''' <param name="EventVal_GetFileFolderCountOneAdd">1つファイル数、フォルダ数を取得する処理（イベント）</param>
    ''' <param name="EventVal_GetFileFolderCountOneFolderEnd">フォルダのチェックが終了する処理（イベント）</param>
    ''' <param name="EventVal_GetFileFolderCountEnd">ファイル数、フォルダ数を取得する処理終了（イベント）</param>
    ''' <returns>（True：成功／False：失敗）</returns>
    ''' <remarks></remarks>
    Public Function GetFileFolderCount(ByVal StrVal_Path As String, ByVal StrVal_SearchPattern As String, _
                            ByVal BlnVal_SubFolder As Boolean, _
                            ByVal IntVal_Attributes As System.IO.FileAttributes, _
                            ByVal IntVal_NotAttributes As System.IO.FileAttributes, _
                            ByVal IntVal_NotCheckFolderAttributes As System.IO.FileAttributes, _
                            ByVal EventVal_GetFileFolderCountOneAdd As FileFolderCountEventHandler, _
                            ByVal EventVal_GetFileFolderCountOneFolderEnd As FileFolderCountEventHandler, _
                            ByVal EventVal_GetFileFolderCountEnd As FileFolderCountEventHandler) As Boolean
        ' True only when the background count was actually started; all validation failures return
        ' False with no events raised.
        Dim Bln_Ret As Boolean = False

        '実行中にする
        IntCls_GetFileFolderCountRun = NSD_File_Run_Style.Running
        ' Clears any stop request left from a previous run, so a new count is not aborted at once.
        BlnCls_StopGetFileFolderCount = False
        ' Once this flag is set, resetting the running state is left to the callback; the Finally
        ' below resets it only for early exits.
        Dim BlnLoc_AsyncFlg As Boolean      '非同期処理実行開始フラグ
        BlnLoc_AsyncFlg = False

        ' The counters are class fields shared with the worker and read by the callback, so they
        ' are zeroed here, before the worker starts.
        IntCls_GetFileFolderCount_FileCount = 0
        IntCls_GetFileFolderCount_FolderCount = 0
        Try

#Region " ★変数宣言 "

            '非同期処理用
            Dim ClsLoc_Delegate As GetFileListAll
            Dim LocLoc_AsyncResult As IAsyncResult

            'ファイル取得情報
            Dim ClsLoc_FileGetInfo As FILE_GET_INFO

            '検索パターン
            Dim StrLoc_Temp As String
            Dim StrLoc_SearchPattern() As String
            Dim StrLoc_SearchPattern_Temp() As String
            Dim IntLoc_SearchPattern_Count As Integer
            Dim StrLoc_SearchPattern_One As String

#End Region

#Region " ★ファイル数、フォルダ数を取得する処理の事前チェック "

            ' The start path must be an existing folder; otherwise the method returns False and
            ' the state goes back to NotRunning.
            If IsFolder(GetRunFolderName(StrVal_Path)) Then
            Else
                Exit Try
            End If

#End Region

#Region " 引数の初期化"

            ClsLoc_FileGetInfo = New FILE_GET_INFO

            ' For example, "*.txt||*.csv|" split on "|" yields "*.txt", "", "*.csv", "", and the
            ' empty items are dropped, leaving two patterns and style 2.
            StrLoc_Temp = StrVal_SearchPattern

            '検索パターンを保持
            If Not String.IsNullOrEmpty(StrLoc_Temp) Then

                '区切り文字列で分離する
                StrLoc_SearchPattern = StrLoc_Temp.Split(StrCls_SearchPatterndelimiter_FileFolderCount)

                '空要素を削除
                StrLoc_SearchPattern_Temp = Nothing
                IntLoc_SearchPattern_Count = 0

                For Each StrLoc_SearchPattern_One In StrLoc_SearchPattern
                    If Not String.IsNullOrEmpty(StrLoc_SearchPattern_One) Then
                        ReDim Preserve StrLoc_SearchPattern_Temp(IntLoc_SearchPattern_Count)
                        StrLoc_SearchPattern_Temp(IntLoc_SearchPattern_Count) = StrLoc_SearchPattern_One
                        IntLoc_SearchPattern_Count += 1
                    End If
                Next StrLoc_SearchPattern_One

                ' When every piece is empty, no pattern list or style is assigned here, and the
                ' worker then chooses its branch from whatever value FILE_GET_INFO already holds.
                If Not IntLoc_SearchPattern_Count = 0 Then
                    '結果
                    ClsLoc_FileGetInfo.Str_SearchPattern = StrLoc_SearchPattern_Temp

                    ' Style 1 lets the worker pass the single pattern to GetFiles; style 2 makes
                    ' it list all files and test each name against every pattern.
                    If Not IntLoc_SearchPattern_Count = 1 Then
                        '複数検索パターン
                        ClsLoc_FileGetInfo.Int_SearchPatternStyle = 2
                    Else
                        '単一検索パターン
                        ClsLoc_FileGetInfo.Int_SearchPatternStyle = 1
                    End If

                    '階層チェック
                    For Each StrLoc_SearchPattern_One In ClsLoc_FileGetInfo.Str_SearchPattern
                        ' Patterns that could climb out of the folder are rejected: ".." followed
                        ' by either separator, for example "..\*.txt", or a trailing "..". Each
                        ' pattern must also pass the file-name and path-name checks. Any failure
                        ' exits with False before handlers are registered.
                        If StrLoc_SearchPattern_One.IndexOf(".." & System.IO.Path.DirectorySeparatorChar) = -1 Then
                        Else
                            Exit Try
                        End If
                        If StrLoc_SearchPattern_One.IndexOf(".." & System.IO.Path.AltDirectorySeparatorChar) = -1 Then
                        Else
                            Exit Try
                        End If
                        If StrLoc_SearchPattern_One.EndsWith("..") Then
                            Exit Try
                        End If
                        If IsUseOkFileName(StrLoc_SearchPattern_One, True) Then
                        Else
                            Exit Try
                        End If
                        If IsUseOkPathName(StrLoc_SearchPattern_One, False) Then
                        Else
                            Exit Try
                        End If
                    Next StrLoc_SearchPattern_One
                End If
            End If

            ' Int_Attributes and Int_NotAttributes filter files; Int_NotCheckFolderAttributes
            ' decides which folders are neither searched nor descended into.
            With ClsLoc_FileGetInfo
                '検索条件
                'サブフォルダへ降りるか
                .Bln_SubFolder = BlnVal_SubFolder
                '除外条件
                .Int_Attributes = IntVal_Attributes
                .Int_NotAttributes = IntVal_NotAttributes
                .Int_NotCheckFolderAttributes = IntVal_NotCheckFolderAttributes
            End With

#End Region

            'イベントを登録する
            AddHandler_Event_GetFileFolderCountOneAdd(EventVal_GetFileFolderCountOneAdd)
            AddHandler_Event_GetFileFolderCountOneFolderEnd(EventVal_GetFileFolderCountOneFolderEnd)
            AddHandler_Event_GetFileFolderCountEnd(EventVal_GetFileFolderCountEnd)
            ' The worker and the callback share the counters and the stop flag through class
            ' fields, so only one count can run on an instance at a time without mixing totals.
            ClsLoc_Delegate = New GetFileListAll(AddressOf GetFileFolderCountSub)

            BlnLoc_AsyncFlg = True

            '****非同期処理****
            '****************

            LocLoc_AsyncResult = ClsLoc_Delegate.BeginInvoke(ClsLoc_FileGetInfo, StrVal_Path, AddressOf GetFileFolderCountSubCallBack, ClsLoc_Delegate)

            '****************

            Bln_Ret = True

        Catch

        Finally
            If BlnLoc_AsyncFlg Then
            Else
                IntCls_GetFileFolderCountRun = NSD_File_Run_Style.NotRunning
            End If
        End Try

        Return Bln_Ret

    End Function
    ''' <summary>任意のパスからファイル数、フォルダ数を取得する処理（非同期）</summary>
    ''' <param name="ClsVal_FileGetInfo">ファイル情報</param>
    ''' <param name="StrVal_Path">開始パス</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetFileFolderCountSub(ByVal ClsVal_FileGetInfo As FILE_GET_INFO, ByVal StrVal_Path As String) As Boolean
        ' The return value follows the same convention as GetFolderListSub: False unwinds the
        ' recursion, True lets the parent continue with the next sibling.
        Dim Bln_Ret As Boolean = False

        Try

            'ファイル検索中断フラグ
            Dim Bln_SearchStop As Boolean = False
            'このフォルダ配下を取得できるか
            Dim Bln_SearchMy As Boolean = True

            Dim Dir_Info As System.IO.DirectoryInfo
            Dir_Info = New System.IO.DirectoryInfo(GetRunFolderName(StrVal_Path))

            'フォルダの属性チェック
            Dim Bln_Attributes_OK As Boolean = True

            ' A folder with any bit from Int_NotCheckFolderAttributes is not searched and not
            ' descended into, except for a drive root. It is still added to the folder count
            ' below.
            If ((Dir_Info.Attributes And ClsVal_FileGetInfo.Int_NotCheckFolderAttributes) = 0) OrElse _
                Dir_Info.Root.Name = Dir_Info.Name Then
            Else
                Bln_Attributes_OK = False
            End If

            If Bln_Attributes_OK Then

                Dim File_Info() As System.IO.FileInfo

                File_Info = Nothing
                ' Styles 0 and 2 list every file and filter afterwards; style 1, and any other
                ' value, lets GetFiles apply Str_SearchPattern(0) in this folder only.
                Select Case ClsVal_FileGetInfo.Int_SearchPatternStyle

                    Case 0, 2

                        '全ファイル所得
                        Try
                            ' An access denial marks the folder as unreadable, which skips both
                            ' file counting and descent; other errors leave File_Info as Nothing
                            ' but still allow descent.
                            File_Info = Dir_Info.GetFiles()

                        Catch Ea As UnauthorizedAccessException

                            '配下を取得できない場合
                            Bln_SearchMy = False

                        Catch Ex As Exception

                        End Try

                    Case Else

                        '単一検索パターンによる所得
                        Try
                            File_Info = Dir_Info.GetFiles(ClsVal_FileGetInfo.Str_SearchPattern(0), System.IO.SearchOption.TopDirectoryOnly)

                        Catch Ea As UnauthorizedAccessException

                            '配下を取得できない場合
                            Bln_SearchMy = False

                        Catch Ex As Exception

                        End Try

                End Select

                If Bln_SearchMy Then
                    If Not File_Info Is Nothing Then
                        Dim File_Info_One As System.IO.FileInfo
                        For Each File_Info_One In File_Info
                            Try
                                '中止要求が来てる？
                                If Bln_SearchStop Then
                                    Exit For
                                End If

                                If BlnCls_StopGetFileFolderCount Then
                                    Exit For
                                End If

                                '属性チェック(必須)
                                If (ClsVal_FileGetInfo.Int_Attributes) = 0 OrElse _
                                ((Not File_Info_One.Attributes) And ClsVal_FileGetInfo.Int_Attributes) = 0 Then
                                Else
                                    'ファイル条件に合わない
                                    Continue For
                                End If

                                ' Any overlap with the excluded mask skips the file. For example,
                                ' with Hidden (2) excluded, a file that is Archive|Hidden
                                ' (32|2=34) gives 34 And 2 = 2, so it is not counted.
                                If (ClsVal_FileGetInfo.Int_NotAttributes) = 0 OrElse _
                                (File_Info_One.Attributes And ClsVal_FileGetInfo.Int_NotAttributes) = 0 Then
                                Else
                                    'ファイル条件に合わない
                                    Continue For
                                End If

                                ' With several patterns, a file is accepted as soon as one pattern
                                ' matches its name; if none match, it is skipped.
                                If ClsVal_FileGetInfo.Int_SearchPatternStyle = 2 Then
                                    Dim Bln_OnePattern_OK As Boolean
                                    Bln_OnePattern_OK = False

                                    '複数検索パターンによるチェック
                                    Dim StrLoc_SearchPattern_One As String
                                    For Each StrLoc_SearchPattern_One In ClsVal_FileGetInfo.Str_SearchPattern

                                        Dim LngLoc_StartIndex As Integer
                                        Dim LngLoc_Length As Integer
                                        LngLoc_StartIndex = 0
                                        LngLoc_Length = 0
                                        If SearchWcString(File_Info_One.Name, StrLoc_SearchPattern_One, LngLoc_StartIndex, LngLoc_Length, 0, True) Then
                                            Bln_OnePattern_OK = True
                                            Exit For
                                        End If

                                    Next StrLoc_SearchPattern_One

                                    If Bln_OnePattern_OK Then
                                    Else
                                        'ファイル条件に合わない
                                        Continue For
                                    End If
                                End If

                                'ファイル数を１加算
                                IntCls_GetFileFolderCount_FileCount += 1

                                '１加算された旨通知する
                                Dim Event_Args As NSDFileFolderCountEventArgs
                                Event_Args = New NSDFileFolderCountEventArgs(IntCls_GetFileFolderCount_FileCount, IntCls_GetFileFolderCount_FolderCount)
                                RaiseEvent Event_GetFileFolderCountOneAdd(Nothing, Event_Args)
                                If Event_Args.SearchStop Then
                                    Bln_SearchStop = True
                                End If
                                Event_Args = Nothing

                                '中止要求が来てる？
                                If Bln_SearchStop Then
                                    Exit For
                                End If
                            Catch

                            End Try
                        Next File_Info_One
                    End If
                End If
            End If

            'フォルダ数を１加算
            IntCls_GetFileFolderCount_FolderCount += 1

            'フォルダのチェックが終了したことを通知する
            Dim Event_Args2 As NSDFileFolderCountEventArgs
            Event_Args2 = New NSDFileFolderCountEventArgs(IntCls_GetFileFolderCount_FileCount, IntCls_GetFileFolderCount_FolderCount)
            ' SearchStop on this event's args is not read, so only the per-file handler or the
            ' class flag can stop the walk.
            RaiseEvent Event_GetFileFolderCountOneFolderEnd(Nothing, Event_Args2)
            Event_Args2 = Nothing

            ' When stopped, Bln_Ret stays False and the parent's loop returns at once, so no
            ' further folders are counted.
            If Not Bln_SearchStop Then
                If Not BlnCls_StopGetFileFolderCount Then
                    If Bln_SearchMy Then

                        'サブフォルダへも
                        If Bln_Attributes_OK AndAlso ClsVal_FileGetInfo.Bln_SubFolder Then


                            Try
                                Dim Dir_Info_Sub() As System.IO.DirectoryInfo
                                Dir_Info_Sub = Dir_Info.GetDirectories

                                Dim Dir_Info_Sub_One As System.IO.DirectoryInfo
                                For Each Dir_Info_Sub_One In Dir_Info_Sub
                                    Try
                                        If GetFileFolderCountSub(ClsVal_FileGetInfo, Dir_Info_Sub_One.FullName) Then
                                        Else
                                            Return Bln_Ret
                                        End If
                                    Catch ex As Exception

                                    End Try
                                Next Dir_Info_Sub_One

                            Catch ex As Exception

                            End Try

                        End If
                    End If
                    ' True even when the subfolders could not be listed or the folder was skipped,
                    ' so siblings are still processed.
                    Bln_Ret = True
                End If
            End If

        Catch

        End Try

        Return Bln_Ret
    End Function
    ''' <summary>任意のパスからファイル数、フォルダ数を取得する処理（非同期）（コールバック）</summary>
    ''' <param name="Ar">非同期操作のステータスを表す IAsyncResult</param>
    ''' <remarks></remarks>
    Private Sub GetFileFolderCountSubCallBack(ByVal Ar As IAsyncResult)

        ' Runs on completion of the worker. The worker's Boolean result is not used; the final
        ' counters are what the end event reports.
        Try
            Dim ClsLoc_Delegate As GetFileListAll
            Try
                ClsLoc_Delegate = Ar.AsyncState
                ClsLoc_Delegate.EndInvoke(Ar)
            Catch

            End Try

            '終了時の処理
            Dim Event_Args As NSDFileFolderCountEventArgs
            ' The end event gets the totals as they stand, including counts made before a stop
            ' request.
            Event_Args = New NSDFileFolderCountEventArgs(IntCls_GetFileFolderCount_FileCount, IntCls_GetFileFolderCount_FolderCount)
            RaiseEvent Event_GetFileFolderCountEnd(Nothing, Event_Args)
            Event_Args = Nothing

            RemoveHandler_Event_GetFileFolderCountOneAdd()
            RemoveHandler_Event_GetFileFolderCountOneFolderEnd()
            RemoveHandler_Event_GetFileFolderCountEnd()

        Catch

        Finally
            ' The running state is cleared in Finally, so IsGetFileFolderCountRunning reports
            ' NotRunning even if the end handler throws.
            IntCls_GetFileFolderCountRun = NSD_File_Run_Style.NotRunning

        End Try

    End Sub

    '1つファイル数、フォルダ数を取得する処理（イベント）
    Private Sub AddHandler_Event_GetFileFolderCountOneAdd(ByVal Ev As FileFolderCountEventHandler)
        ' The delegate is kept in a field so that the matching remove method can detach exactly
        ' that instance later; a Nothing handler leaves the field untouched and nothing is
        ' attached.
        Try

            If Ev Is Nothing Then Exit Try

            IntCls_Instance_Event_GetFileFolderCountOneAdd = Ev

            AddHandler Event_GetFileFolderCountOneAdd, IntCls_Instance_Event_GetFileFolderCountOneAdd

        Catch ex As Exception

        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Does nothing when no handler was stored; otherwise it detaches the stored handler and clears
    ''' the field.
    ''' </summary>
    Private Sub RemoveHandler_Event_GetFileFolderCountOneAdd()
        Try

            If IntCls_Instance_Event_GetFileFolderCountOneAdd Is Nothing Then Exit Try

            RemoveHandler Event_GetFileFolderCountOneAdd, IntCls_Instance_Event_GetFileFolderCountOneAdd
            IntCls_Instance_Event_GetFileFolderCountOneAdd = Nothing

        Catch ex As Exception

        Finally

        End Try
    End Sub
    'フォルダのチェックが終了する処理（イベント）
    Private Sub AddHandler_Event_GetFileFolderCountOneFolderEnd(ByVal Ev As FileFolderCountEventHandler)
        ' Same pattern as the per-file handler, for the event raised after each folder is checked.
        Try

            If Ev Is Nothing Then Exit Try

            IntCls_Instance_Event_GetFileFolderCountOneFolderEnd = Ev

            AddHandler Event_GetFileFolderCountOneFolderEnd, IntCls_Instance_Event_GetFileFolderCountOneFolderEnd

        Catch ex As Exception

        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Detaches the stored folder-end handler if one was registered, and forgets it.
    ''' </summary>
    Private Sub RemoveHandler_Event_GetFileFolderCountOneFolderEnd()
        Try

            If IntCls_Instance_Event_GetFileFolderCountOneFolderEnd Is Nothing Then Exit Try

            RemoveHandler Event_GetFileFolderCountOneFolderEnd, IntCls_Instance_Event_GetFileFolderCountOneFolderEnd
            IntCls_Instance_Event_GetFileFolderCountOneFolderEnd = Nothing

        Catch ex As Exception

        Finally

        End Try
    End Sub
    'ファイル数、フォルダ数を取得する処理終了（イベント）
    Private Sub AddHandler_Event_GetFileFolderCountEnd(ByVal Ev As FileFolderCountEventHandler)
        ' Same pattern, for the event raised once by the callback with the final totals.
        Try

            If Ev Is Nothing Then Exit Try

            IntCls_Instance_Event_GetFileFolderCountEnd = Ev

            AddHandler Event_GetFileFolderCountEnd, IntCls_Instance_Event_GetFileFolderCountEnd

        Catch ex As Exception

        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Called by the callback after the end event has been raised, so the end handler runs before
    ''' it is detached.
    ''' </summary>
    Private Sub RemoveHandler_Event_GetFileFolderCountEnd()
        Try

            If IntCls_Instance_Event_GetFileFolderCountEnd Is Nothing Then Exit Try

            RemoveHandler Event_GetFileFolderCountEnd, IntCls_Instance_Event_GetFileFolderCountEnd
            IntCls_Instance_Event_GetFileFolderCountEnd = Nothing

        Catch ex As Exception

        Finally

        End Try
    End Sub

    ''' <summary>ファイルを削除する関数</summary>
    ''' <param name="StrVal_FileName">ファイル名称（ファイルパス）</param>
    ''' <returns>（True：成功／False：失敗）</returns>
    ''' <remarks>ファイルが存在しない場合は成功扱いとなります。</remarks>
    Public Function DeleteFile(ByVal StrVal_FileName As String) As Boolean
        Dim Bln_Ret As Boolean = False

        Try

            Dim File_Info As System.IO.FileInfo

            File_Info = New System.IO.FileInfo(GetRunFileName(StrVal_FileName))
            ' A missing file counts as success, since Bln_Ret is set True after this block either
            ' way.
            If File_Info.Exists Then
                ' The read-only bit is cleared with Xor only when it is set, so Xor always turns
                ' it off here; Delete would otherwise fail on a read-only file.
                If (File_Info.Attributes And System.IO.FileAttributes.ReadOnly) Then
                    File_Info.Attributes = File_Info.Attributes Xor System.IO.FileAttributes.ReadOnly
                End If
                File_Info.Delete()
            End If
            Bln_Ret = True

        Catch

        End Try

        Return Bln_Ret
    End Function
    ''' <summary>任意のフォルダを削除する関数</summary>
    ''' <param name="StrVal_FolderPath">フォルダのパス</param>
    ''' <returns>（True：成功／False：失敗）</returns>
    ''' <remarks>フォルダが存在しない場合は失敗扱いとなります。</remarks>
    Public Function RemoveFolder(ByVal StrVal_FolderPath As String) As Boolean
        Dim Bln_Ret As Boolean = False

        Try
            ' A missing folder returns False; existence is checked on the path as given, while
            ' deletion uses the GetRunFolderName form.
            If IsFolder(StrVal_FolderPath) Then
                'フォルダまで来てる時だけ

                Dim StrLoc_FolderPath As String
                StrLoc_FolderPath = GetRunFolderName(StrVal_FolderPath)
                ' The folder goes to the recycle bin, and only error dialogs are shown. A user
                ' cancel is ignored without an exception, so the method still returns True.
                My.Computer.FileSystem.DeleteDirectory(StrLoc_FolderPath, _
                                                       Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, _
                                                       Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, _
                                                       Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                Bln_Ret = True

            End If

        Catch

        End Try

        Return Bln_Ret
    End Function

#End Region

#Region " ハードディスク空き容量 "

    '*************************************************************************************************
    '  機能：ハードディスク空き容量を確認する
    '  引数：StrVal_Path：チェックするパス
    '  戻値：空き容量　例外時-1
    '*************************************************************************************************
    Public Overloads Function GetDriveFreeSpace(ByVal StrVal_Path As String) As Long

        ' -1 is the result whenever the call below throws.
        GetDriveFreeSpace = -1
        Try

            Dim LngLoc_GetDriveFreeSpace As Long
            LngLoc_GetDriveFreeSpace = 0

            ' The other overload is given a Long initialised to 0 as its second argument, and its
            ' return value is passed through unchanged.
            GetDriveFreeSpace = GetDriveFreeSpace(StrVal_Path, LngLoc_GetDriveFreeSpace)

        Catch

        End Try
    End Function

#End Region

End Class
