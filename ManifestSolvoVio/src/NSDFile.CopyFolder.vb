' Copies a source folder tree into a destination folder and drives optional progress controls,
' alongside the event-argument and state types used for single-file copies. CopyFolder checks the
' source, adds a trailing separator to both roots, resets the counters and attaches the caller's
' handlers. When display controls are given, it initializes the first matching control on its
' form's thread and starts a separate listing that counts files and folders. It then hands the
' walk to a new NSDFile listing with callbacks on this class. If that listing does not start,
' CopyFolder detaches every handler and marks the run as not running, and it raises the end event
' itself when the listing object was never created. Dispose detaches the stored handlers and
' disposes the helper NSDFile instances.
Imports System.IO

Partial Public Class NSDFile
    Implements System.IDisposable

    Partial Public Class NSDCopyFile
        Implements System.IDisposable

        #Region "Class"
        ''' <summary>
        ''' Its signature matches SetControlMax_CopyFile, so that method can be wrapped in it and
        ''' passed to a form's Invoke the same way the folder variant is below.
        ''' </summary>
        Public Delegate Sub SetControlCopyFileHandler(ByVal Val_FileCopyInfo As NSD_CopyFileInfo)

        ''' <summary>
        ''' Puts each display control of kind NotSelect or SelectCopyFile into its finished state: a
        ''' progress bar ends with range 0 to 1 and value 1, and a text control gets Str_SourceText
        ''' back. Entries of other kinds, and entries whose Obj_Control is Nothing, are skipped. Any
        ''' exception is swallowed, so the controls after the failing one stay unchanged.
        ''' </summary>
        Public Sub SetControlMax_CopyFile(ByVal ClsVal_CopyInfo As NSD_CopyFileInfo)
            Try
                With ClsVal_CopyInfo
                    Dim TempControlArray As ArrayList = .Control.Control
                    Dim Ct As Integer
                    For Ct = 0 To TempControlArray.Count - 1
                        Dim DispControl As NSD_DispControl = DirectCast(TempControlArray.Item(Ct), NSD_DispControl)

                        If DispControl.Obj_Control IsNot Nothing Then
                            Select Case DispControl.Int_ControlKind
                                ' The empty case lets these two kinds fall through to the style
                                ' handling; every other kind jumps to the next control.
                                Case NSD_DispControl_ControlKind.NotSelect, NSD_DispControl_ControlKind.SelectCopyFile
                                Case Else
                                    Continue For

                            End Select

                            Select Case DispControl.Int_ControlStyle
                                Case NSD_DispControl_Style.ProgressBar
                                    ' Held as Object, so Minimum, Value and Maximum are resolved
                                    ' at run time; a control lacking those members fails only when
                                    ' this runs, and the Catch hides that failure.
                                    Dim ProgressBar As Object = DispControl.Obj_Control
                                    '最大値の初期化
                                    ProgressBar.Minimum = 0
                                    ' Value goes to 0 before Maximum is lowered to 1, so the value
                                    ' always lies inside the range while the range is changed.
                                    ProgressBar.Value = 0
                                    ProgressBar.Maximum = 1
                                    ' With Maximum 1 and Value 1 the bar shows as full.
                                    ProgressBar.Value = 1

                                Case NSD_DispControl_Style.ChangeText
                                    DispControl.Obj_Control.Text = DispControl.Str_SourceText
                            End Select
                        End If
                    Next
                End With

            Catch ex As Exception

            Finally

            End Try
        End Sub

        ''' <summary>
        ''' Result codes for a copy run. Running marks a copy still in progress, and GetEndStyleMsg
        ''' maps each value to a message.
        ''' </summary>
        Public Enum NSDFileCopy_EndStyle
            NoErr = 0
            Running = 1
            ErrStop = 2
            UserStop = 3
            NotFreeSpace = 4
            NotSourceFile = 5
            NotSourceFolder = 6
        End Enum

        ''' <summary>
        ''' Event data for file-copy handlers. Sizes, end code and skip flag are fixed at
        ''' construction, while CallbackObj and SearchStop can be changed by the handler. Whether a
        ''' changed SearchStop has any effect depends on the code that raises the event, since
        ''' nothing here reads it.
        ''' </summary>
        Public Class NSDFileCopyEventArgs
            Inherits EventArgs

            Dim BlnCls_Stop As Boolean = False

            Dim LngCls_FileSize As Long = 0
            Dim LngCls_CopySize As Long = 0
            ''' <summary>
            ''' Stored as Integer and converted back to the enum by EndStyle; the enum values 0 to 6
            ''' round-trip unchanged.
            ''' </summary>
            Dim IntCls_EndStyle As Integer = 0

            Dim ObjCls_Callback As Object = Nothing
            Dim BlnCls_SkipData As Boolean = False

            ''' <summary>
            ''' With this overload SkipData stays False; only the five-argument constructor can set
            ''' it.
            ''' </summary>
            Sub New(ByVal LngVal_FileSize As Long, ByVal LngVal_CopySize As Long, ByVal IntVal_EndStyle As NSDFileCopy_EndStyle, ByVal Val_Object As Object)
                Try
                    LngCls_FileSize = LngVal_FileSize
                    LngCls_CopySize = LngVal_CopySize
                    IntCls_EndStyle = IntVal_EndStyle
                    ObjCls_Callback = Val_Object

                Catch ex As Exception

                Finally

                End Try
            End Sub

            ''' <summary>
            ''' Same as the four-argument constructor, plus the skip flag; the Try cannot fail on
            ''' plain field assignments, so the Catch never runs here.
            ''' </summary>
            Sub New(ByVal LngVal_FileSize As Long, ByVal LngVal_CopySize As Long, ByVal IntVal_EndStyle As NSDFileCopy_EndStyle, ByVal BlnVal_SkipData As Boolean, ByVal Val_Object As Object)
                Try
                    LngCls_FileSize = LngVal_FileSize
                    LngCls_CopySize = LngVal_CopySize
                    IntCls_EndStyle = IntVal_EndStyle
                    BlnCls_SkipData = BlnVal_SkipData
                    ObjCls_Callback = Val_Object

                Catch ex As Exception

                Finally

                End Try
            End Sub

            ReadOnly Property SourceFileSize() As Long
                Get
                    Return LngCls_FileSize
                End Get
            End Property

            ReadOnly Property CopySize() As Long
                Get
                    Return LngCls_CopySize
                End Get
            End Property

            ReadOnly Property EndStyle() As NSDFileCopy_EndStyle
                Get
                    Return IntCls_EndStyle
                End Get
            End Property

            ''' <summary>
            ''' True only when the five-argument constructor was given True.
            ''' </summary>
            ReadOnly Property SkipData() As Boolean
                Get
                    Return BlnCls_SkipData
                End Get
            End Property

            Public Property CallbackObj() As Object
                Get
                    Return ObjCls_Callback
                End Get
                Set(value As Object)
                    ObjCls_Callback = value
                End Set
            End Property

            Property SearchStop() As Boolean
                Get
                    Return BlnCls_Stop
                End Get
                Set(ByVal value As Boolean)
                    BlnCls_Stop = value
                End Set
            End Property

        End Class
        Public Delegate Sub FileCopyEventHandler(ByVal sender As Object, ByVal e As NSDFileCopyEventArgs)

        ''' <summary>
        ''' Mutable state for one file copy: paths, the two streams, the buffer and the read
        ''' position. Fields are public and set directly by the copying code. Nothing in this class
        ''' opens or closes the streams, so whoever assigns FS_Source and FS_Destination is
        ''' responsible for them.
        ''' </summary>
        Public Class NSD_CopyFileInfo
            Public SourceFile As String = Nothing  'コピー元ファイルのフルパス
            Public DestinationFile As String = Nothing   'コピー先ファイルのフルパス
            Public FS_Source As FileStream = Nothing
            Public FS_Destination As FileStream = Nothing
            Public DataBuff() As Byte = Nothing  '一時的にデータを格納するバッファの配列
            Public Lng_ReadSize As Long = -1   '一度に読み込むサイズ
            Public Offset As Long = 0   'ストリームの位置
            Public MaxReadSize As Integer = 64   '読み込めるファイルの最大サイズ
            Public SourceFileSize As Long = 0
            Public Control As NSD_Asynchronization_DispControl = Nothing
            Public Obj_Source As Object = Nothing
        End Class

        #End Region


        #Region "Event"
        ''' <summary>
        ''' Pairs a handler delegate with source and destination names; keeping the delegate
        ''' instance is what lets RemoveHandler detach the same subscription.
        ''' </summary>
        Class NSDCopyFileEvents_Private
            '現在のインスタンスのイベントハンドラ

            Public IntCls_Instance_Event_Handler As FileCopyEventHandler = Nothing
            Public Str_SourceName As String = Nothing
            Public Str_Destinaton As String = Nothing
        End Class
        #End Region
    End Class

    Partial Public Class NSDCopyFolder
        Implements IDisposable

        #Region "Class"
        '-----------------------------------------------
        '   フォルダコピー
        '-----------------------------------------------
        Dim IntCls_CreateFolderStyle As NSD_CREATE_FOLDER_STYLE = NSDCopyFolder.NSD_CREATE_FOLDER_STYLE.CreateAll     '空のフォルダーをコピーするか？
        Dim BlnCls_OverWrite As Boolean = True  '同名ファイルの上書きをコピーするか？
        Dim BlnCls_OverWriteReadOnly As Boolean = True  '同名ファイルに読み取り専用があれば上書きをコピーするか？
        Dim BlnCls_OverWriteFileErrSkip As Boolean = False  '同名ファイルの上書き時にエラーが発生したら？（True=ファイルをスキップして処理を継続する、False=処理を中止して終了する)

        ''' <summary>
        ''' Read through IsCopyFolderRunning; CopyFolder sets it to Running before any check, so
        ''' even a call that fails at once passes through Running.
        ''' </summary>
        Dim IntCls_CopyFolderRun As NSD_File_Run_Style = NSD_File_Run_Style.NotRunning
        ''' <summary>
        ''' Cleared to False at the start of each CopyFolder, so a stop requested before the call is
        ''' discarded.
        ''' </summary>
        Dim BlnCls_StopCopyFolder As Boolean = False
        ''' <summary>
        ''' Used here only to test that the source is a folder. Dispose sets it to Nothing, so a
        ''' later CopyFolder throws inside its Try and ends with ErrStop.
        ''' </summary>
        Dim Cls_File As NSDFile = New NSDFile
        ''' <summary>
        ''' Listing that drives the copy through its callbacks; each CopyFolder disposes any
        ''' previous one and creates a fresh one.
        ''' </summary>
        Dim Cls_FileAndFolder_GetList As NSDFile = Nothing
        ''' <summary>
        ''' Separate listing that counts files and folders for the progress display; created only
        ''' when a matching control was initialized.
        ''' </summary>
        Dim Cls_FileAndFolder_GetListFolderCount As NSDFile = Nothing
        ''' <summary>
        ''' Display controls from the last CopyFolder call that received controls; SetControl_Init
        ''' reuses them. A later call without controls leaves the old value in place.
        ''' </summary>
        Dim Cls_DispControl As NSD_Asynchronization_DispControl = Nothing

        Dim StrCls_CopyFolder_Source_RootFolder As String

        ''' <summary>
        ''' Includes the trailing separator added in CopyFolder; for a source of "C:\src" the root
        ''' becomes "C:\src\" and this length is 7.
        ''' </summary>
        Dim IntCls_CopyFolder_Source_RootFolderLength As Integer
        Dim StrCls_CopyFolder_Destination_RootFolder As String
        Dim IntCls_CopyFolder_Destination_RootFolderLength As Integer
        Public IntCls_CopyFolder_CopyFileCounter As Integer = 0
        ''' <summary>
        ''' Not validated; CopySimultaneouslyCount writes any value, including zero or a negative
        ''' number, straight into this field.
        ''' </summary>
        Public IntCls_CopyFolder_Copy_SimultaneouslyCounter As Integer = 1 '同時にコピーできるファイル数（デフォルトは1ファイル)
        Public BlnCls_CopyFolder_WaiteCopyFile As Boolean = False '同時にコピーできるファイル数を超えていたらのコピーを待機する
        Public IntCls_CopyFolder_CheckWaiteTime As Integer = 1    '待機中の検査時間（デフォルトは1秒に設定）

        ''' <summary>
        ''' Final result code of the run. CopyFolder resets it to NoErr and overwrites it on a
        ''' missing source or an exception.
        ''' </summary>
        Public IntCls_CopyFolder_EndStyle As NSDFileCopy_EndStyle = NSDFileCopy_EndStyle.NoErr

        ''' <summary>
        ''' These five counters are reset to zero by CopyFolder before the handlers are attached.
        ''' </summary>
        Public IntCls_AllFileCount As Integer   '全体のファイル数
        Public IntCls_CopyFileCount As Integer  'コピーしたファイル数
        Public IntCls_SkipFileCount As Integer  'コピーをスキップしたファイル数
        Public IntCls_AllFodlerCount As Integer '全体のファイル数
        Public IntCls_CopyFolderCount As Integer    'コピーしたファイル数

        ''' <summary>
        ''' Detaches the stored handlers first, then disposes the count listing, the copy listing
        ''' and Cls_File in that order. Each field is set to Nothing, so a second Dispose skips it.
        ''' An exception ends the sequence early without being reported.
        ''' </summary>
        Public Overridable Sub Dispose() Implements System.IDisposable.Dispose
            Try
                Call RemoveHandler_Event_CopyFolderOneAdd()
                Call RemoveHandler_Event_CopyFolder_FileDataWrite()
                Call RemoveHandler_Event_CopyFolder_FileCopyEnd()
                Call RemoveHandler_Event_CopyFolderOneFolderEnd()
                Call RemoveHandler_Event_CopyFolderEnd()

                If Cls_FileAndFolder_GetListFolderCount IsNot Nothing Then
                    Call Cls_FileAndFolder_GetListFolderCount.Dispose()
                    Cls_FileAndFolder_GetListFolderCount = Nothing
                End If

                If Cls_FileAndFolder_GetList IsNot Nothing Then
                    Call Cls_FileAndFolder_GetList.Dispose()
                    Cls_FileAndFolder_GetList = Nothing
                End If

                If Cls_File IsNot Nothing Then
                    Call Cls_File.Dispose()
                    Cls_File = Nothing
                End If

            Catch ex As Exception

            Finally

            End Try
        End Sub

        ''' <summary>
        ''' Returns the run style, not a Boolean. It is Running from the start of CopyFolder and
        ''' NotRunning after a failed start or the end of the run.
        ''' </summary>
        Public ReadOnly Property IsCopyFolderRunning() As NSD_File_Run_Style
            Get
                Return IntCls_CopyFolderRun
            End Get
        End Property

        Public Property StopCopyFolder() As Boolean
            Get
                Return BlnCls_StopCopyFolder
            End Get
            Set(ByVal value As Boolean)
                BlnCls_StopCopyFolder = value
            End Set
        End Property

        Public Property CopySimultaneouslyCount() As Integer
            Get
                Return IntCls_CopyFolder_Copy_SimultaneouslyCounter
            End Get
            Set(ByVal value As Integer)
                IntCls_CopyFolder_Copy_SimultaneouslyCounter = value
            End Set
        End Property

        Public Property CreateFolderStyle() As NSD_CREATE_FOLDER_STYLE
            Get
                Return IntCls_CreateFolderStyle
            End Get
            Set(ByVal value As NSD_CREATE_FOLDER_STYLE)
                IntCls_CreateFolderStyle = value
            End Set
        End Property

        Public Property OverWrite() As Boolean
            Get
                Return BlnCls_OverWrite
            End Get
            Set(ByVal value As Boolean)
                BlnCls_OverWrite = value
            End Set
        End Property

        Public Property OverWriteReadOnly() As Boolean
            Get
                Return BlnCls_OverWriteReadOnly
            End Get
            Set(ByVal value As Boolean)
                BlnCls_OverWriteReadOnly = value
            End Set
        End Property

        Public Property OverWriteFileErrSkip() As Boolean
            Get
                Return BlnCls_OverWriteFileErrSkip
            End Get
            Set(ByVal value As Boolean)
                BlnCls_OverWriteFileErrSkip = value
            End Set
        End Property

        ''' <summary>
        ''' Returns a fixed message for each end code. A value outside the enum keeps the initial
        ''' unknown-error text, because the empty Case Else leaves it unchanged.
        ''' </summary>
        Public Function GetEndStyleMsg(ByVal IntVal_EndStyle As NSDFileCopy_EndStyle) As String
            Dim StrLoc_EndMsg As String = "不明なエラーで終了しました。"
            Try
                Select Case IntVal_EndStyle
                    Case NSDFileCopy_EndStyle.ErrStop
                        StrLoc_EndMsg = "コピー中にエラーが発生しました。"

                    Case NSDFileCopy_EndStyle.NotFreeSpace
                        StrLoc_EndMsg = "コピー先に空き容量がありません。"

                    Case NSDFileCopy_EndStyle.NoErr
                        StrLoc_EndMsg = "コピーが終了しました。"

                    Case NSDFileCopy_EndStyle.NotSourceFile
                        StrLoc_EndMsg = "コピー元ファイルがありません。"

                    Case NSDFileCopy_EndStyle.NotSourceFolder
                        StrLoc_EndMsg = "コピー元フォルダーがありません。"

                    Case NSDFileCopy_EndStyle.Running
                        StrLoc_EndMsg = "コピー中です。"

                    Case NSDFileCopy_EndStyle.UserStop
                        StrLoc_EndMsg = "コピー中を中止しました。"

                    Case Else

                End Select

            Catch ex As Exception

            Finally

            End Try

            Return StrLoc_EndMsg
        End Function

        ''' <summary>
        ''' Returns True only when the copy listing started. On False, the reason is in
        ''' IntCls_CopyFolder_EndStyle and the run state is already NotRunning. BlnVal_SubFolder is
        ''' passed unchanged to both the count listing and the copy listing.
        ''' </summary>
        Public Function CopyFolder(ByVal StrVal_SourceFolder As String, ByVal StrVal_DestinationFolder As String, ByVal BlnVal_SubFolder As Boolean, ByVal EventVal_CopyFolderOneAdd As CopyFolderEventHandler, ByVal EventVal_CopyFolder_FileDataWrite As NSDCopyFile.FileCopyEventHandler, ByVal EventVal_CopyFolder_FileCopyEnd As NSDCopyFile.FileCopyEventHandler, ByVal EventVal_CopyFolderOneFolderEnd As CopyFolderEventHandler, ByVal EventVal_CopyFolderEnd As CopyFolderEventHandler, ByVal Val_Control As NSD_Asynchronization_DispControl) As Boolean
            Dim BlnLoc_Return As Boolean = False
            '処理の中断チェック後ならばTrue、そうでなければ False を返す

            IntCls_CopyFolderRun = NSD_File_Run_Style.Running

            ' Reset before validation, so the stop flag and result code of an earlier run never
            ' carry into this one.
            BlnCls_StopCopyFolder = False
            IntCls_CopyFolder_EndStyle = NSDFileCopy_EndStyle.NoErr

            Try
                ' Exit Try skips the rest of the setup but still runs Finally, where the False
                ' return value triggers the failure cleanup.
                If Cls_File.IsFolder(StrVal_SourceFolder) = False Then
                    IntCls_CopyFolder_EndStyle = NSDFileCopy_EndStyle.NotSourceFolder
                    Exit Try
                End If

                StrCls_CopyFolder_Source_RootFolder = StrVal_SourceFolder
                ' The separator is appended only when missing, so "D:\data" and "D:\data\" both
                ' become "D:\data\" and yield the same root length.
                If StrCls_CopyFolder_Source_RootFolder.EndsWith(Path.DirectorySeparatorChar) = False Then
                    StrCls_CopyFolder_Source_RootFolder = StrCls_CopyFolder_Source_RootFolder + Path.DirectorySeparatorChar
                End If

                IntCls_CopyFolder_Source_RootFolderLength = StrCls_CopyFolder_Source_RootFolder.Length
                StrCls_CopyFolder_Destination_RootFolder = StrVal_DestinationFolder
                If StrCls_CopyFolder_Destination_RootFolder.EndsWith(Path.DirectorySeparatorChar) = False Then
                    StrCls_CopyFolder_Destination_RootFolder = StrCls_CopyFolder_Destination_RootFolder + Path.DirectorySeparatorChar
                End If

                IntCls_CopyFolder_Destination_RootFolderLength = StrCls_CopyFolder_Destination_RootFolder.Length

                IntCls_AllFileCount = 0
                IntCls_CopyFileCount = 0
                IntCls_SkipFileCount = 0
                IntCls_AllFodlerCount = 0
                IntCls_CopyFolderCount = 0

                'イベント追加
                Call AddHandler_Event_CopyFolderOneAdd(EventVal_CopyFolderOneAdd)
                ' All handlers are attached before either listing starts, so the first callbacks
                ' already reach them.
                Call AddHandler_Event_CopyFolder_FileDataWrite(EventVal_CopyFolder_FileDataWrite)
                Call AddHandler_Event_CopyFolder_FileCopyEnd(EventVal_CopyFolder_FileCopyEnd)
                Call AddHandler_Event_CopyFolderOneFolderEnd(EventVal_CopyFolderOneFolderEnd)
                Call AddHandler_Event_CopyFolderEnd(EventVal_CopyFolderEnd)


                ' Control setup is optional; without controls, no count listing is started and
                ' Cls_DispControl keeps any earlier value.
                If Val_Control IsNot Nothing Then
                    '初期設定

                    'まず、不必要なメンバーを初期化
                    Dim BlnTemp_ControlInit As Boolean = False

                    Cls_DispControl = Val_Control

                    ' Only the first control of kind NotSelect or SelectCopyFolder with a non-null
                    ' Obj_Control is initialized; the flag blocks further Invokes for later
                    ' matches.
                    For Each TempControl In Val_Control.Control
                        Dim TmpCtl As NSD_DispControl = DirectCast(TempControl, NSD_DispControl)

                        Select Case TmpCtl.Int_ControlKind
                            Case NSD_DispControl_ControlKind.NotSelect, NSD_DispControl_ControlKind.SelectCopyFolder
                                If BlnTemp_ControlInit = False Then
                                    If TmpCtl.Obj_Control IsNot Nothing Then
                                        '最大値の初期化
                                        Dim TempFileCopyInfo As New NSD_CopyFolderInfo
                                        ' Invoke runs SetControlInit_CopyFolder_Sub synchronously
                                        ' on the thread that owns the control's form, with an
                                        ' empty NSD_CopyFolderInfo. This needs the control to have
                                        ' a parent on a form; otherwise the call throws and the
                                        ' run ends as ErrStop.
                                        TmpCtl.Obj_Control.Parent.FindForm.Invoke(New SetControlCopyFolderHandler(AddressOf SetControlInit_CopyFolder_Sub), TempFileCopyInfo)
                                        TempFileCopyInfo = Nothing
                                        '一回、実行されればいい
                                        BlnTemp_ControlInit = True
                                    End If
                                End If
                        End Select

                        TmpCtl = Nothing
                    Next

                    ' The count listing starts only when a control was actually initialized, so a
                    ' list whose matching entries all have Nothing controls triggers no count.
                    If BlnTemp_ControlInit = True Then
                        '初期設定でコントロールの表示に必要なファイル数を取得する
                        If Cls_FileAndFolder_GetListFolderCount IsNot Nothing Then
                            ' A count listing left from an earlier run is disposed before being
                            ' replaced.
                            Call Cls_FileAndFolder_GetListFolderCount.Dispose()
                            Cls_FileAndFolder_GetListFolderCount = Nothing
                        End If

                        Cls_FileAndFolder_GetListFolderCount = New NSDFile

                        ' Counting runs as its own listing with its own callbacks, separate from
                        ' the copy listing started below.
                        Cls_FileAndFolder_GetListFolderCount.GetFileFolderCount(StrVal_SourceFolder, Nothing, BlnVal_SubFolder, 0, 0, FileAttributes.System, AddressOf Me.CopyFolder_FileFolderCountOneFileCallBack, Nothing, AddressOf Me.CopyFolder_FileFolderCountEndCallBack)

                    End If
                End If

                '------ここからフォルダーのコピー処理

                IntCls_CopyFolder_CopyFileCounter = 0 '非同期のファイルコピー数をカウントする変数を初期化
                BlnCls_CopyFolder_WaiteCopyFile = False   '待機しながら同時にコピーできるファイル数を超えているならば待機する

                If Cls_FileAndFolder_GetList IsNot Nothing Then
                    Call Cls_FileAndFolder_GetList.Dispose()
                    Cls_FileAndFolder_GetList = Nothing
                End If

                Cls_FileAndFolder_GetList = New NSDFile

                ' Its result becomes this method's return value. An exception here leaves it
                ' False, sets ErrStop and sends Finally into the failure cleanup.
                BlnLoc_Return = Cls_FileAndFolder_GetList.GetFileList(StrVal_SourceFolder, Nothing, BlnVal_SubFolder, 0, 0, FileAttributes.System, AddressOf Me.CopyFolder_OneFileCallBack, Nothing, AddressOf Me.CopyFolder_OneAllFolderCallBack, AddressOf Me.CopyFolder_EndCallBack)

            Catch ex As Exception
                ' Any exception ends as ErrStop, including the one raised when Cls_File has been
                ' disposed.
                IntCls_CopyFolder_EndStyle = NSDFileCopy_EndStyle.ErrStop

            Finally
                ' This cleanup runs only when the listing did not start. When GetFileList returns
                ' True, CopyFolder_EndCallBack does it when the run ends.
                If BlnLoc_Return = False Then
                    ' Still Nothing when the failure came before the copy listing was created,
                    ' such as a missing source on the first call. The end handler is attached
                    ' again here because the failure may have come before the earlier attachment.
                    If Cls_FileAndFolder_GetList Is Nothing Then
                        '未初期設定で終了を入る
                        Call AddHandler_Event_CopyFolderEnd(EventVal_CopyFolderEnd)
                        ' The event carries Nothing for both paths and the current result code,
                        ' such as NotSourceFolder or ErrStop.
                        RaiseEvent Event_CopyFolderEnd(Me, New NSDCopyFolderEventArgs(Nothing, Nothing, IntCls_CopyFolder_EndStyle))
                    End If

                    ' Every handler is detached, so a failed start leaves no subscription behind
                    ' for the next call.
                    Call RemoveHandler_Event_CopyFolderOneAdd()
                    Call RemoveHandler_Event_CopyFolder_FileDataWrite()
                    Call RemoveHandler_Event_CopyFolder_FileCopyEnd()
                    Call RemoveHandler_Event_CopyFolderOneFolderEnd()
                    Call RemoveHandler_Event_CopyFolderEnd()

                    IntCls_CopyFolderRun = NSD_File_Run_Style.NotRunning
                End If
            End Try

            Return BlnLoc_Return
        End Function

        ''' <summary>
        ''' Works on the controls stored by the last CopyFolder call that received a control, and
        ''' only on kinds NotSelect and SelectCopyFolder. Before such a call it does nothing and still
        ''' returns True. It returns False only when an exception occurs.
        ''' </summary>
        Public Function SetControl_Init(ByVal Val_Control As NSD_Asynchronization_DispControl) As Boolean
            Dim BlnLoc_Return As Boolean = False
            Dim TmpCtl As NSD_DispControl

            Try
                If Cls_DispControl IsNot Nothing Then
                    If Cls_DispControl.Control IsNot Nothing Then
                        If Cls_DispControl.Control.Count > 0 Then
                            ' File-copy controls are reset first through a temporary NSDCopyFile,
                            ' which is disposed right after; the folder control is handled below.
                            Using Cls_CopyFile As NSDCopyFile = New NSDCopyFile
                                Cls_CopyFile.SetControl_Init(Cls_DispControl)
                            End Using

                            '初期設定
                            Dim TempFileCopyInfo As New NSD_CopyFolderInfo

                            Dim TempControlArray As ArrayList = Cls_DispControl.Control
                            Dim Ct As Integer
                            For Ct = 0 To TempControlArray.Count - 1
                                TmpCtl = DirectCast(TempControlArray.Item(Ct), NSD_DispControl)

                                Select Case TmpCtl.Int_ControlKind
                                    Case NSD_DispControl_ControlKind.NotSelect, NSD_DispControl_ControlKind.SelectCopyFolder
                                        If TmpCtl.Obj_Control IsNot Nothing Then
                                            '最大値の初期化
                                            TmpCtl.Obj_Control.Parent.FindForm.Invoke(New SetControlCopyFolderHandler(AddressOf SetControlInit_CopyFolder_Sub), TempFileCopyInfo)
                                            ' Stops after the first matching control, giving the
                                            ' same single initialization that CopyFolder performs.
                                            Exit For
                                        End If
                                End Select

                                TmpCtl = Nothing
                            Next
                        End If
                    End If
                End If

                BlnLoc_Return = True

            Catch ex As Exception

            Finally

            End Try

            Return BlnLoc_Return
        End Function

#Region "Event"
        Public Event Event_CopyFolderOneAdd As NSDCopyFolder.CopyFolderEventHandler

        Public Event Event_CopyFolder_FileDataWrite As NSDCopyFile.FileCopyEventHandler
        'ファイルコピー中に発生します。コピーしているファイルサイズの情報がやってきます。

        Public Event Event_CopyFolder_FileCopyEnd As NSDCopyFile.FileCopyEventHandler
        '１ファイルのコピー終了時に発生します。

        Public Event Event_CopyFolderOneFolderEnd As NSDCopyFolder.CopyFolderEventHandler
        '１フォルダのコピー終了時に発生します。

        Public Event Event_CopyFolderEnd As NSDCopyFolder.CopyFolderEventHandler
        '終了時にイベントを発生します。ファイルコピー数が渡されてます。

        Private IntCls_Instance_Event_CopyFolderOneAdd As CopyFolderEventHandler = Nothing
        ''' <summary>
        ''' Each handler passed to CopyFolder is kept in one of these fields, so the matching
        ''' RemoveHandler call can detach that exact delegate.
        ''' </summary>
        Private IntCls_Instance_Event_CopyFolder_FileDataWrite As NSDCopyFile.FileCopyEventHandler = Nothing
        Private IntCls_Instance_Event_CopyFolder_FileCopyEnd As NSDCopyFile.FileCopyEventHandler = Nothing
        Private IntCls_Instance_Event_CopyFolderOneFolderEnd As CopyFolderEventHandler = Nothing
        Private IntCls_Instance_Event_CopyFolderEnd As CopyFolderEventHandler = Nothing

        ''' <summary>
        ''' Ignores Nothing; otherwise it stores the delegate and subscribes it. The field holds
        ''' only the latest delegate passed in.
        ''' </summary>
        Private Sub AddHandler_Event_CopyFolderOneAdd(ByVal Ev As CopyFolderEventHandler)
            Try
                If Ev IsNot Nothing Then
                    IntCls_Instance_Event_CopyFolderOneAdd = Ev
                    AddHandler Event_CopyFolderOneAdd, IntCls_Instance_Event_CopyFolderOneAdd
                End If

            Catch ex As Exception

            Finally

            End Try
        End Sub
#End Region
        #End Region
    End Class

End Class
