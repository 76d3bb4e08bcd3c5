' Deletes a folder tree through a file-and-folder walker, and counts the lines of a text file by
' scanning its raw bytes for a newline code. NSDDeleteFolder.DeleteFolder attaches the caller's
' three handlers and starts NSDFile.GetFileList with its own callbacks. Those callbacks delete
' each file and folder, raise per-item events that can ask to stop, and record the end state that
' the final event carries. Handler cleanup and the running state are reset in DeleteFolder when
' the walk could not start, or in the end callback when it finishes. NSDTextFile owns one NSDFile
' for file checks; its GetTotalLineCount and DeleteStartLineCount overloads only choose an
' Encoding and forward to a fuller overload.
Option Strict On
Option Explicit On
Imports System.IO
Imports System.IO.File
Imports System.Text

Partial Public Class NSDFile
    Implements IDisposable


#Region "クラス定義"

    Partial Public Class NSDDeleteFolder

        Implements IDisposable

#Region "変数定義"

        ''' <summary>
        ''' A new walker is created for each DeleteFolder call. The one left from the previous run
        ''' is disposed at the start of the next call, while the end callback only releases its
        ''' collections.
        ''' </summary>
        Private Cls_FileAndFolder_GetList As NSDFile
        ''' <summary>
        ''' Set to Running when DeleteFolder starts, and set back to NotRunning on the failure path
        ''' or when the walk ends.
        ''' </summary>
        Private IntCls_DeleteFolderRun As NSD_File_Run_Style
        ''' <summary>
        ''' Set when a per-item handler asks to stop. After that, every later callback skips
        ''' deleting and tells the walker to stop again. Each DeleteFolder call resets it to False.
        ''' </summary>
        Private BlnCls_StopDeleteFolder As Boolean
        ''' <summary>
        ''' This is the final state sent with the end event. The callbacks change it to UserStop,
        ''' or to ErrStop when a file or folder cannot be deleted.
        ''' </summary>
        Private IntCls_EndStyle As NSDDeleteFolder_EndStyle

#End Region

#Region "フォルダ削除"

        ''' <summary>
        ''' フォルダの削除を行う
        ''' </summary>
        ''' <param name="StrVal_FolderPath">削除するパス</param>
        '''<param name="EventVal_DeleteFolderOneFile">ファイル削除時点時イベント</param>
        '''<param name="EventVal_DeleteFolderOneFolder">フォルダ削除時点時イベント</param>
        '''<param name="EventVal_DeleteFolderEnd">削除完了時のイベント</param>
        Public Function DeleteFolder(StrVal_FolderPath As String, EventVal_DeleteFolderOneFile As DeleteFolderEventHandler, _
                                     EventVal_DeleteFolderOneFolder As DeleteFolderEventHandler, EventVal_DeleteFolderEnd As DeleteFolderEventHandler) As Boolean

            ' Holds the result of GetFileList. It stays False when the walk never started, and the
            ' Finally block uses it to decide whether it must do the cleanup itself.
            Dim BlnR As Boolean = False

            ''~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            IntCls_DeleteFolderRun = NSD_File_Run_Style.Running
            ' These are reset for each run, so a stop request or error from an earlier call does
            ' not carry over into this one.
            BlnCls_StopDeleteFolder = False
            IntCls_EndStyle = NSDDeleteFolder_EndStyle.NoErr
            ''~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            Try
                'フォルダの存在を確認する
                If Cls_File.IsFolder(StrVal_FolderPath) Then
                    'フォルダを削除する

                    'イベントを追加する
                    Call AddHandler_Event_DeleteFolderOneFile(EventVal_DeleteFolderOneFile)
                    ' Each Add helper ignores a Nothing handler, so any of the three event
                    ' arguments may be omitted.
                    Call AddHandler_Event_DeleteFolderOneFolder(EventVal_DeleteFolderOneFolder)
                    Call AddHandler_Event_DeleteFolderEnd(EventVal_DeleteFolderEnd)

                    ' A walker left from an earlier run is disposed before a new one is made,
                    ' because the end callback does not dispose it.
                    If Cls_FileAndFolder_GetList Is Nothing = False Then
                        Cls_FileAndFolder_GetList.Dispose()
                        Cls_FileAndFolder_GetList = Nothing
                    End If
                    Cls_FileAndFolder_GetList = New NSDFile
                    ' The three AddressOf arguments route each file, each folder and the end of
                    ' the walk into this class's callbacks, which do the deleting. The remaining
                    ' arguments are passed to GetFileList as they stand.
                    BlnR = Cls_FileAndFolder_GetList.GetFileList(StrVal_FolderPath, Nothing, True, Nothing, Nothing, _
                                                                 IO.FileAttributes.System, _
                                                                 AddressOf DeleteFolder_OneFileCallBack, Nothing, _
                                                                 AddressOf DeleteFolder_OneAllFolderCallBack, AddressOf DeleteFolder_EndCallBack)
                Else
                    ' A missing folder is not an exception. The run ends with NotDeleteFolder, and
                    ' because BlnR stays False, the Finally block reports it.
                    IntCls_EndStyle = NSDDeleteFolder_EndStyle.NotDeleteFolder
                End If
            Catch ex As Exception
                ' An exception from the existence check or from starting the walk ends the run
                ' with ErrStop.
                IntCls_EndStyle = NSDDeleteFolder_EndStyle.ErrStop
            Finally
                ' The cleanup below runs only when GetFileList failed or was never called. On
                ' success DeleteFolder_EndCallBack does it when the walk ends.
                If BlnR = False Then
                    ' GetFileList returned False and nothing else was recorded, so the run is
                    ' still reported as a failure.
                    If IntCls_EndStyle = NSDDeleteFolder_EndStyle.NoErr Then
                        IntCls_EndStyle = NSDDeleteFolder_EndStyle.ErrStop
                    End If

                    ' The end event is raised here only when no walker object exists, as on the
                    ' first call for a missing folder. The end handler is attached first so that
                    ' it receives this report even when the folder branch never attached it.
                    If Cls_FileAndFolder_GetList Is Nothing = True Then
                        Call AddHandler_Event_DeleteFolderEnd(EventVal_DeleteFolderEnd)
                        ' The end event carries no path, only the final state, for example
                        ' NotDeleteFolder (6) when the folder was not found.
                        Dim EventClass As New NSDDeleteFolderEventArgs(Nothing, IntCls_EndStyle)
                        RaiseEvent Event_DeleteFolderEnd(Nothing, EventClass)
                        EventClass = Nothing
                    End If

                    ' Handlers are detached so the next DeleteFolder call starts with none left
                    ' over from this run.
                    Call RemoveHandler_Event_DeleteFolderOneFile()
                    Call RemoveHandler_Event_DeleteFolderOneFolder()
                    Call RemoveHandler_Event_DeleteFolderEnd()

                    IntCls_DeleteFolderRun = NSD_File_Run_Style.NotRunning
                End If
            End Try

            ' True only means that GetFileList reported success. The outcome of the individual
            ' deletions is reported as EndStyle in the end event, not in this return value.
            Return BlnR
        End Function

#End Region

#Region "各ファイル、フォルダ削除完了時"

        ''' <summary>
        ''' Raised once per file before it is deleted. A handler can set DeleteStop on the args to
        ''' stop the walk instead of deleting that file.
        ''' </summary>
        Public Event Event_DeleteFolderOneFile As DeleteFolderEventHandler
        ''' <summary>
        ''' Raised once per folder before it is deleted, with the same DeleteStop option.
        ''' </summary>
        Public Event Event_DeleteFolderOneFolder As DeleteFolderEventHandler
        ''' <summary>
        ''' Raised at the end with no path and the final NSDDeleteFolder_EndStyle. DeleteStop on its
        ''' args tells whether a handler stopped the run.
        ''' </summary>
        Public Event Event_DeleteFolderEnd As DeleteFolderEventHandler
        ''' <summary>
        ''' Each field keeps the one delegate this class attached to the matching event, so the
        ''' Remove helper can detach exactly that delegate. Attaching again overwrites the field,
        ''' and only the newest delegate can then be detached.
        ''' </summary>
        Private IntCls_Instance_Event_DeleteFolderOneFile As DeleteFolderEventHandler
        Private IntCls_Instance_Event_DeleteFolderOneFolder As DeleteFolderEventHandler
        Private IntCls_Instance_Event_DeleteFolderEnd As DeleteFolderEventHandler

#End Region

#Region "AddHandler"

        ''' <summary>
        ''' Attaches the caller's handler and remembers it. Nothing is ignored, and any exception
        ''' from AddHandler is swallowed.
        ''' </summary>
        Private Sub AddHandler_Event_DeleteFolderOneFile(Ev As DeleteFolderEventHandler)
            Try
                If Ev Is Nothing = False Then
                    IntCls_Instance_Event_DeleteFolderOneFile = Ev
                    AddHandler Event_DeleteFolderOneFile, IntCls_Instance_Event_DeleteFolderOneFile
                End If
            Catch ex As Exception

            Finally

            End Try
        End Sub

        ''' <summary>
        ''' Same pattern as the file-event helper, applied to the per-folder event.
        ''' </summary>
        Private Sub AddHandler_Event_DeleteFolderOneFolder(Ev As DeleteFolderEventHandler)
            Try
                If Ev Is Nothing = False Then
                    IntCls_Instance_Event_DeleteFolderOneFolder = Ev
                    AddHandler Event_DeleteFolderOneFolder, IntCls_Instance_Event_DeleteFolderOneFolder
                End If
            Catch ex As Exception

            Finally

            End Try
        End Sub

        ''' <summary>
        ''' Same pattern for the end event. DeleteFolder also calls it from its Finally block to
        ''' report a run that never reached the walker.
        ''' </summary>
        Private Sub AddHandler_Event_DeleteFolderEnd(Ev As DeleteFolderEventHandler)
            Try
                If Ev Is Nothing = False Then
                    IntCls_Instance_Event_DeleteFolderEnd = Ev
                    AddHandler Event_DeleteFolderEnd, IntCls_Instance_Event_DeleteFolderEnd
                End If
            Catch ex As Exception

            Finally

            End Try
        End Sub

#End Region

#Region "RemoveHandler"

        ''' <summary>
        ''' Detaches only the delegate the Add helper remembered, then clears the field. A second
        ''' call, or a call with nothing attached, does nothing.
        ''' </summary>
        Private Sub RemoveHandler_Event_DeleteFolderOneFile()
            Try
                If IntCls_Instance_Event_DeleteFolderOneFile Is Nothing = False Then
                    RemoveHandler Event_DeleteFolderOneFile, IntCls_Instance_Event_DeleteFolderOneFile
                    IntCls_Instance_Event_DeleteFolderOneFile = Nothing
                End If
            Catch ex As Exception

            Finally

            End Try
        End Sub

        ''' <summary>
        ''' Same detach-and-clear pattern for the per-folder event.
        ''' </summary>
        Private Sub RemoveHandler_Event_DeleteFolderOneFolder()
            Try
                If IntCls_Instance_Event_DeleteFolderOneFolder Is Nothing = False Then
                    RemoveHandler Event_DeleteFolderOneFolder, IntCls_Instance_Event_DeleteFolderOneFolder
                    IntCls_Instance_Event_DeleteFolderOneFolder = Nothing
                End If
            Catch ex As Exception

            Finally

            End Try
        End Sub

        ''' <summary>
        ''' Same detach-and-clear pattern for the end event.
        ''' </summary>
        Private Sub RemoveHandler_Event_DeleteFolderEnd()
            Try
                If IntCls_Instance_Event_DeleteFolderEnd Is Nothing = False Then
                    RemoveHandler Event_DeleteFolderEnd, IntCls_Instance_Event_DeleteFolderEnd
                    IntCls_Instance_Event_DeleteFolderEnd = Nothing
                End If
            Catch ex As Exception

            Finally

            End Try
        End Sub

#End Region

#Region "フォルダを削除する"

        ''' <summary>
        ''' コールバック関数 ファイル単位で行う場合
        ''' </summary>
        Private Sub DeleteFolder_OneFileCallBack(sender As Object, e As NSDFileFolderListEventArgs)
            ' A failed delete is recorded as ErrStop and the walk goes on. Any other error is
            ' swallowed here.
            Try
                ' Once a stop has been requested, later files are neither reported nor deleted.
                If BlnCls_StopDeleteFolder = False Then
                    '中止を行っていない場合


                    Dim EventClass As New NSDDeleteFolderEventArgs(e.AddPath, NSDDeleteFolder_EndStyle.Running)
                    ' Raised with the file path and state Running before deletion, so the handler
                    ' sees the file while it still exists.
                    RaiseEvent Event_DeleteFolderOneFile(Nothing, EventClass)
                    ' The handler's stop request is read back from the same args object after
                    ' RaiseEvent returns.
                    If EventClass.DeleteStop = True Then
                        'ユーザーが中止を要求した

                        e.SearchStop = True
                        ' e.SearchStop tells the walker to stop, and the flag makes any callbacks
                        ' still arriving skip their work. The file in hand is left undeleted.
                        BlnCls_StopDeleteFolder = True
                        IntCls_EndStyle = NSDDeleteFolder_EndStyle.UserStop
                    Else
                        'ファイルを削除する
                        If Cls_File.DeleteFile(e.AddPath) = False Then
                            ' A failed delete does not stop the walk. ErrStop stays unless a later
                            ' stop request replaces it with UserStop.
                            IntCls_EndStyle = NSDDeleteFolder_EndStyle.ErrStop
                        End If
                    End If

                    EventClass = Nothing
                Else
                    '中止の場合
                    e.SearchStop = True
                    ' Callbacks that still arrive after a stop repeat the stop request and keep
                    ' UserStop as the end state.
                    IntCls_EndStyle = NSDDeleteFolder_EndStyle.UserStop
                End If
            Catch ex As Exception

            Finally

            End Try
        End Sub

        ''' <summary>
        ''' コールバック関数 すべてのフォルダ単位で行う場合
        ''' </summary>
        Private Sub DeleteFolder_OneAllFolderCallBack(sender As Object, e As NSDFileFolderListEventArgs)
            ' A failed folder delete, or any other error here, is recorded as ErrStop and the
            ' walk goes on.
            Try
                ' Stop handling is the same as in the file callback.
                If BlnCls_StopDeleteFolder = False Then
                    '中止を行っていない場合

                    Dim EventClass As New NSDDeleteFolderEventArgs(e.AddPath, NSDDeleteFolder_EndStyle.Running)
                    ' Per-folder event, raised with the folder path and state Running.
                    RaiseEvent Event_DeleteFolderOneFolder(Nothing, EventClass)
                    If EventClass.DeleteStop = True Then
                        'ユーザーが中止を要求した

                        e.SearchStop = True
                        BlnCls_StopDeleteFolder = True
                        IntCls_EndStyle = NSDDeleteFolder_EndStyle.UserStop
                    Else
                        ' If the folder is already gone, Exists is False and the attribute step is
                        ' skipped. The Delete below then throws, and the Catch records ErrStop.
                        Dim DirInfo As New IO.DirectoryInfo(e.AddPath)
                        ' Xor runs only when ReadOnly is set, so it clears that flag and leaves
                        ' the other attributes alone. For example, ReadOnly Or Directory becomes
                        ' Directory.
                        If DirInfo.Exists = True AndAlso (DirInfo.Attributes And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
                            DirInfo.Attributes = DirInfo.Attributes Xor IO.FileAttributes.ReadOnly
                        End If
                        ' DirectoryInfo.Delete without arguments removes only an empty folder. A
                        ' folder that still holds entries throws, and the Catch below records
                        ' ErrStop.
                        DirInfo.Delete()
                    End If

                    EventClass = Nothing
                Else
                    '中止の場合
                    e.SearchStop = True
                    IntCls_EndStyle = NSDDeleteFolder_EndStyle.UserStop
                End If
            Catch ex As Exception
                ' Unlike the file callback, any exception here, including one thrown by the folder
                ' handler, is recorded as ErrStop. A later stop request can still replace it with
                ' UserStop.
                IntCls_EndStyle = NSDDeleteFolder_EndStyle.ErrStop
            Finally

            End Try
        End Sub

        ''' <summary>
        ''' コールバック関数 終了時
        ''' </summary>
        Private Sub DeleteFolder_EndCallBack(sender As Object, e As NSDFileFolderListEventArgs)
            Try
                ' Reports the end state gathered by the callbacks: NoErr when no failure was
                ' recorded, ErrStop after any failed delete, or UserStop after a stop request.
                Dim EventClass As New NSDDeleteFolderEventArgs(Nothing, IntCls_EndStyle)
                ' True only when a handler asked to stop during this run.
                EventClass.DeleteStop = BlnCls_StopDeleteFolder
                RaiseEvent Event_DeleteFolderEnd(Nothing, EventClass)
                EventClass = Nothing
            Catch ex As Exception

            Finally
                ' The list's collections are released and the run's handlers detached even
                ' when the end handler throws.
                If Cls_FileAndFolder_GetList Is Nothing = False Then
                    ' Only the walker's collections are released here. The walker object itself is
                    ' disposed at the start of the next DeleteFolder call.
                    Call Cls_FileAndFolder_GetList.Dispose_GetFileList_Collections()
                End If
                Call RemoveHandler_Event_DeleteFolderOneFile()
                Call RemoveHandler_Event_DeleteFolderOneFolder()
                Call RemoveHandler_Event_DeleteFolderEnd()
                ' Matches the failure-path cleanup in DeleteFolder, so each run ends NotRunning
                ' with no handlers attached.
                IntCls_DeleteFolderRun = NSD_File_Run_Style.NotRunning
            End Try
        End Sub

#End Region

#Region "イベント引数"

        ''' <summary>
        ''' フォルダ削除時のイベント引数
        ''' </summary>
        Public Class NSDDeleteFolderEventArgs
            Inherits EventArgs

            ''' <summary>
            ''' DeleteStop is the only writable value. Handlers set it to ask the delete to stop.
            ''' </summary>
            Private Bln_Stop As Boolean = False
            Private StrCls_DeletePath As String = Nothing
            ''' <summary>
            ''' The end state is stored as its Integer value and converted back to the enum by
            ''' EndStyle.
            ''' </summary>
            Private IntCls_EndStyle As Integer = 0

            ''' <summary>
            ''' 初期化
            ''' </summary>
            ''' <param name="StrVal_DeleteName">削除するパス</param>
            ''' <param name="IntVal_EndStyle">終了状態</param>
            Public Sub New(StrVal_DeleteName As String, IntVal_EndStyle As NSDDeleteFolder_EndStyle)
                Try
                    StrCls_DeletePath = StrVal_DeleteName
                    IntCls_EndStyle = CInt(IntVal_EndStyle)
                Catch ex As Exception

                Finally

                End Try
            End Sub

            ''' <summary>
            ''' 削除するパス
            ''' </summary>
            Public ReadOnly Property DeleteName As String
                Get
                    Return StrCls_DeletePath
                End Get
            End Property

            ''' <summary>
            ''' 終了状態
            ''' </summary>
            Public ReadOnly Property EndStyle As NSDDeleteFolder_EndStyle
                Get
                    Return CType(IntCls_EndStyle, NSDDeleteFolder_EndStyle)
                End Get
            End Property

            ''' <summary>
            ''' 中止を要求する
            ''' </summary>
            Public Property DeleteStop As Boolean
                Get
                    Return Bln_Stop
                End Get
                Set(value As Boolean)
                    ' DeleteFolder's callbacks read this value after RaiseEvent returns. On the
                    ' end event it is preset to the run's stop flag.
                    Bln_Stop = value
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Signature shared by the three delete events. This class always raises them with sender
        ''' set to Nothing.
        ''' </summary>
        Public Delegate Sub DeleteFolderEventHandler(sender As Object, e As NSDDeleteFolderEventArgs)

        ''' <summary>
        ''' 削除の終了状態
        ''' </summary>
        Public Enum NSDDeleteFolder_EndStyle As Integer
            NoErr = 0
            ''' <summary>
            ''' Only the per-file and per-folder events carry Running. The end event always carries
            ''' one of the other members.
            ''' </summary>
            Running = 1
            ErrStop = 2
            UserStop = 3
            ''' <summary>
            ''' Sent when the target path is not a folder, so nothing was walked or deleted.
            ''' </summary>
            NotDeleteFolder = 6
        End Enum

#End Region

    End Class

    Partial Public Class NSDTextFile
        Implements IDisposable


#Region "変数"

        ''' <summary>
        ''' Created by the constructor and used for the file check in GetTotalLineCount.
        ''' </summary>
        Private Cls_File As NSDFile

#End Region

#Region "Disposeon"

#Region " IDisposable Support "

        '' IDisposable
        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            Try
                ' A second Dispose finds Nothing and does nothing. After Dispose,
                ' GetTotalLineCount returns 0 because the file check throws and the exception is
                ' caught.
                If Cls_File Is Nothing = False Then
                    Call Cls_File.Dispose()
                    Cls_File = Nothing
                End If
            Catch ex As Exception

            Finally

            End Try
        End Sub

#End Region

#End Region

#Region "初期化"

        Public Sub New()
            Cls_File = New NSDFile
        End Sub

#End Region

#Region "行数を数える"

#Region "行数を返す"

        ''' <summary>
        ''' 行数を返す
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名</param>
        Public Function GetTotalLineCount(StrVal_FileName As String) As Long
            Dim LngR As Long = 0
            Try
                ' Defaults to UTF-8, automatic newline detection (Nothing) and a 4096-byte read
                ' size. Any exception gives 0.
                Dim EncodeClass As Encoding = Encoding.GetEncoding("UTF-8")
                LngR = GetTotalLineCount(StrVal_FileName, EncodeClass, Nothing, 4096)
            Catch ex As Exception

            Finally

            End Try

            Return LngR
        End Function

        ''' <summary>
        ''' 行数を返す
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名</param>
        ''' <param name="StrVal_EncodeingName">文字コード名</param>
        Public Function GetTotalLineCount(StrVal_FileName As String, StrVal_EncodeingName As String) As Long
            Dim LngR As Long = 0
            Try
                ' Encoding.GetEncoding throws for an unknown name. The exception is caught, so an
                ' invalid name returns 0 instead of failing.
                Dim EncodeClass As Encoding = Encoding.GetEncoding(StrVal_EncodeingName)
                LngR = GetTotalLineCount(StrVal_FileName, EncodeClass, Nothing, 4096)
            Catch ex As Exception

            Finally

            End Try

            Return LngR
        End Function

        ''' <summary>
        ''' 行数を返す
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名</param>
        ''' <param name="IntVal_EncodeCodePage">文字コードページ</param>
        Public Function GetTotalLineCount(StrVal_FileName As String, IntVal_EncodeCodePage As Integer) As Long
            Dim LngR As Long = 0
            Try
                ' An unsupported code page number likewise makes GetEncoding throw, which gives 0.
                Dim EncodeClass As Encoding = Encoding.GetEncoding(IntVal_EncodeCodePage)
                LngR = GetTotalLineCount(StrVal_FileName, EncodeClass, Nothing, 4096)
            Catch ex As Exception

            Finally

            End Try

            Return LngR
        End Function

        ''' <summary>
        ''' 行数を返す
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名</param>
        ''' <param name="ClsVal_Encoding">文字コード</param>
        ''' <param name="StrVal_NewLineCode">改行コード(Nothing,""の場合自動判断を行う)</param>
        ''' <param name="IntVal_OneReadBufferSize">1回に読み込む量</param>
        Public Function GetTotalLineCount(StrVal_FileName As String, ClsVal_Encoding As Encoding, Optional StrVal_NewLineCode As String = Nothing, _
                                          Optional IntVal_OneReadBufferSize As Integer = 4096) As Long
            Dim LngR As Long = 0

            Try
                ' A path that IsFile rejects returns 0, the same result as an empty file.
                If Me.Cls_File.IsFile(StrVal_FileName) = True Then
                    'ファイルにアクセスできる

                    Dim BlnPartLine As Boolean
                    Dim BytArray_NewLineCode As Byte() = Nothing
                    ' IntLngSeekPoint is the carry: the number of leading newline-code bytes that
                    ' matched at the end of the previous buffer. Those bytes were cut off there
                    ' and are rescanned at the start of the next buffer.
                    Dim IntLngSeekPoint As Integer  'シーク位置
                    Dim IntOneSereachBuff As Integer 'シーク時に1度に取得するバイト数
                    Dim IntNextSereachBuff As Integer 'シーク時に次回に取得するバイト数
                    '改行コードを返す
                    Dim StrArray_NewLineCode As String() = GetNewLineCode(StrVal_NewLineCode, ClsVal_Encoding, BytArray_NewLineCode)

                    Dim StrmFile As FileStream = Nothing    'ファイルストリーム 

                    ' IntNextSereachBuff keeps the base chunk size, so the odd-carry adjustment
                    ' below is applied afresh on each pass and never builds up.
                    IntOneSereachBuff = GetOneReadBuffSize(IntVal_OneReadBufferSize)
                    IntNextSereachBuff = IntOneSereachBuff
                    IntLngSeekPoint = 0    'シーク位置
                    ' BlnPartLine records whether any bytes follow the last newline seen so far,
                    ' so a final line without a newline is still counted.
                    BlnPartLine = False

                    ' An exception while reading is caught here, and the count reached so far is
                    ' returned.
                    Try
                        'ファイルを開く
                        StrmFile = New FileStream(StrVal_FileName, FileMode.Open, FileAccess.Read, FileShare.Read)    'ファイルを開く

                        ' The loop runs until a read returns fewer bytes than requested, which is
                        ' taken as end of file.
                        Do While 1 = 1
                            Dim BytArray_Sereach As Byte() = Nothing  'シーク取得用
                            'シーク位置により、取得すべき量を変更する
                            IntOneSereachBuff = IntNextSereachBuff
                            ' An odd carry gets one extra byte read, which keeps the buffer length
                            ' even when the chunk size is even. For example, a 4096 chunk with
                            ' carry 1 reads 4097 bytes into a 4098-byte buffer.
                            If IntLngSeekPoint Mod 2 = 1 Then
                                '読み込み位置が奇数
                                IntOneSereachBuff += 1
                            End If
                            '読み込むサイズを定義
                            Dim IntEndStr As Integer = IntOneSereachBuff + IntLngSeekPoint
                            ReDim BytArray_Sereach(IntEndStr - 1)

                            ' Read fills the buffer from index IntLngSeekPoint, leaving the first
                            ' slots for the carried bytes. IntSeekEndPoint is the number of bytes
                            ' actually read.
                            Dim IntSeekEndPoint As Integer = StrmFile.Read(BytArray_Sereach, IntLngSeekPoint, IntOneSereachBuff)

                            ' The carried bytes are rebuilt from the newline code itself, because
                            ' they matched its first bytes. For example, a 0x0d cut from the
                            ' previous buffer becomes slot 0, so a 0x0d 0x0a pair split across two
                            ' reads is still seen as one newline.
                            Select Case IntLngSeekPoint
                                Case 0

                                Case 1
                                    BytArray_Sereach(0) = BytArray_NewLineCode(0)
                                Case 2
                                    BytArray_Sereach(0) = BytArray_NewLineCode(0)
                                    BytArray_Sereach(1) = BytArray_NewLineCode(1)
                                Case 3
                                    BytArray_Sereach(0) = BytArray_NewLineCode(0)
                                    BytArray_Sereach(1) = BytArray_NewLineCode(1)
                                    BytArray_Sereach(2) = BytArray_NewLineCode(2)
                                Case 4
                                    BytArray_Sereach(0) = BytArray_NewLineCode(0)
                                    BytArray_Sereach(1) = BytArray_NewLineCode(1)
                                    BytArray_Sereach(2) = BytArray_NewLineCode(2)
                                    BytArray_Sereach(3) = BytArray_NewLineCode(3)
                            End Select

                            ' When fewer bytes are read than the newline code is long, as on the
                            ' empty read at end of file, the scan is skipped and control goes
                            ' straight to the end-of-file check.
                            If IntSeekEndPoint >= BytArray_NewLineCode.Length Then
                                '1回の検索量が改行コードの大きさ以上ある場合

                                'データがあるかを確認する
                                ''~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                                ' 検索位置を確認する
                                IntLngSeekPoint = 0
                                ' The new carry is the longest newline prefix found in the last
                                ' bytes of the full-size buffer, tested from the whole code
                                ' downward. For the 2-byte code 0x0d 0x0a, a buffer ending in both
                                ' bytes gives 2 and one ending in 0x0d gives 1. For a 4-byte code,
                                ' only prefixes of 4, 3 and 2 bytes are tested.
                                Select Case BytArray_NewLineCode.Length
                                    Case 1
                                        'スペース 0x20
                                        If BytArray_Sereach(IntEndStr - 1) = BytArray_NewLineCode(0) Then
                                            IntLngSeekPoint = 1
                                        End If
                                    Case 2
                                        If BytArray_Sereach(IntEndStr - 2) = BytArray_NewLineCode(0) AndAlso _
                                            BytArray_Sereach(IntEndStr - 1) = BytArray_NewLineCode(1) Then
                                            '--- 2 byteがヒットする
                                            IntLngSeekPoint = 2
                                        ElseIf BytArray_Sereach(IntEndStr - 1) = BytArray_NewLineCode(0) Then
                                            '--- 改行コードの最後にヒットする
                                            IntLngSeekPoint = 1
                                        End If
                                    Case 4
                                        'UTF32
                                        If BytArray_Sereach(IntEndStr - 4) = BytArray_NewLineCode(0) AndAlso _
                                            BytArray_Sereach(IntEndStr - 3) = BytArray_NewLineCode(1) AndAlso _
                                            BytArray_Sereach(IntEndStr - 2) = BytArray_NewLineCode(2) AndAlso _
                                            BytArray_Sereach(IntEndStr - 1) = BytArray_NewLineCode(3) Then
                                            '--- 4 byteがヒットする
                                            IntLngSeekPoint = 4
                                        ElseIf BytArray_Sereach(IntEndStr - 3) = BytArray_NewLineCode(0) AndAlso _
                                            BytArray_Sereach(IntEndStr - 2) = BytArray_NewLineCode(1) AndAlso _
                                            BytArray_Sereach(IntEndStr - 1) = BytArray_NewLineCode(2) Then
                                            '--- 3 byteがヒットする
                                            IntLngSeekPoint = 3
                                        ElseIf BytArray_Sereach(IntEndStr - 2) = BytArray_NewLineCode(0) AndAlso _
                                            BytArray_Sereach(IntEndStr - 1) = BytArray_NewLineCode(1) Then
                                            '--- 2 byteがヒットする
                                            IntLngSeekPoint = 2
                                        End If
                                End Select

                                If IntLngSeekPoint <> 0 Then
                                    ' Cuts the carried prefix off this buffer, so it is counted
                                    ' only once, in the next buffer where it is rebuilt.
                                    ReDim Preserve BytArray_Sereach(IntEndStr - IntLngSeekPoint - 1)
                                End If

                                If IntSeekEndPoint < IntOneSereachBuff Then
                                    ' On a short read, the buffer is cut to the carried-in bytes
                                    ' plus the bytes read. For example, carry 1 with 10 bytes read
                                    ' leaves 11 bytes.
                                    ReDim Preserve BytArray_Sereach(IntSeekEndPoint + (IntEndStr - IntOneSereachBuff) - 1)
                                End If

                                '改行コードがあるかを確認する
                                Dim IntStartPoint As Integer = 0
                                ' Counts one line per whole newline match and skips the remaining
                                ' matched bytes so they are not rescanned. Any position that does
                                ' not match sets BlnPartLine.
                                Select Case BytArray_NewLineCode.Length
                                    Case 1
                                        Do While IntStartPoint <= BytArray_Sereach.Length - 1 - (BytArray_NewLineCode.Length - 1)    '0x20で改行の場合
                                            'スペース 0x20
                                            If BytArray_Sereach(IntStartPoint) = BytArray_NewLineCode(0) Then
                                                '改行コードが存在する
                                                BlnPartLine = False

                                                LngR += 1
                                            Else
                                                '改行コードがない。
                                                BlnPartLine = True

                                            End If

                                            IntStartPoint += 1
                                        Loop
                                    Case 2
                                        ' The loop stops where fewer than 2 bytes remain, leaving
                                        ' the last byte to the check after the loop.
                                        Do While IntStartPoint <= BytArray_Sereach.Length - 1 - (BytArray_NewLineCode.Length - 1)    '0x0d 0x0a=0x0d0a
                                            If BytArray_Sereach(IntStartPoint) = BytArray_NewLineCode(0) AndAlso _
                                                BytArray_Sereach(IntStartPoint + 1) = BytArray_NewLineCode(1) Then
                                                '改行コードが存在する
                                                BlnPartLine = False

                                                LngR += 1

                                                ' Together with the step at the end of the loop,
                                                ' this moves past both newline bytes.
                                                IntStartPoint += 1
                                            Else
                                                '改行コードがない。
                                                BlnPartLine = True

                                            End If

                                            IntStartPoint += 1
                                        Loop
                                    Case 4
                                        Do While IntStartPoint <= BytArray_Sereach.Length - 1 - (BytArray_NewLineCode.Length - 1)
                                            If BytArray_Sereach(IntStartPoint) = BytArray_NewLineCode(0) AndAlso _
                                                BytArray_Sereach(IntStartPoint + 1) = BytArray_NewLineCode(1) AndAlso _
                                                BytArray_Sereach(IntStartPoint + 2) = BytArray_NewLineCode(2) AndAlso _
                                               BytArray_Sereach(IntStartPoint + 3) = BytArray_NewLineCode(3) Then
                                                '改行コードが存在する
                                                BlnPartLine = False

                                                LngR += 1

                                                ' Skips the other three bytes of the 4-byte newline.
                                                IntStartPoint += 3
                                            Else
                                                '改行コードがない。
                                                BlnPartLine = True

                                            End If

                                            IntStartPoint += 1
                                        Loop
                                End Select
                                If IntStartPoint < BytArray_Sereach.Length Then BlnPartLine = True   '改行コードより短い末尾(例 CR LF の後の1文字)も最終行の文字
                            End If


                            ' A read shorter than requested means end of file. Trailing bytes
                            ' after the last newline count as one more line: 'a' 0x0d 0x0a 'b'
                            ' gives 1 newline plus 1 partial line, so 2, while 'a' 0x0d 0x0a gives
                            ' 1 and an empty file gives 0.
                            If IntSeekEndPoint < IntOneSereachBuff Then
                                '取得量が指定した量より少ない場合発生する

                                If BlnPartLine = True Then
                                    '改行があり、最後に文字がある場合

                                    LngR += 1
                                End If

                                Exit Do
                            End If
                        Loop

                        StrmFile.Close()
                    Catch ex As Exception

                    Finally
                        ' The stream is disposed on every path, after Close when reading succeeds.
                        If StrmFile Is Nothing = False Then
                            Call StrmFile.Dispose()
                            StrmFile = Nothing
                        End If
                    End Try

                End If
            Catch ex As Exception

            Finally

            End Try

            Return LngR
        End Function

#End Region

#End Region

#Region "スタート"

#Region "スタート"

        ''' <summary>
        ''' スタートから指定した行削除を行う
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名</param>
        ''' <param name="LngVal_CutLineCount">削除する行数</param>
        Public Function DeleteStartLineCount(StrVal_FileName As String, LngVal_CutLineCount As Long) As Long
            Dim LngR As Long = 0
            Try
                ' Uses the same UTF-8 and 4096-byte defaults as GetTotalLineCount. The result
                ' comes from the fuller overload, and any exception gives 0.
                Dim EncodeClass As Encoding = Encoding.GetEncoding("UTF-8")
                LngR = DeleteStartLineCount(StrVal_FileName, LngVal_CutLineCount, EncodeClass, Nothing, 4096)
            Catch ex As Exception

            Finally

            End Try

            Return LngR
        End Function

        ''' <summary>
        ''' スタートから指定した行削除を行う
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名</param>
        ''' <param name="LngVal_CutLineCount">削除する行数</param>
        ''' <param name="StrVal_EncodeingName">文字コード名</param>
        Public Function DeleteStartLineCount(StrVal_FileName As String, LngVal_CutLineCount As Long, _
                                             StrVal_EncodeingName As String) As Long
            Dim LngR As Long = 0
            Try
                ' An unknown encoding name makes GetEncoding throw, and the Catch turns that into
                ' a result of 0.
                Dim EncodeClass As Encoding = Encoding.GetEncoding(StrVal_EncodeingName)
                LngR = DeleteStartLineCount(StrVal_FileName, LngVal_CutLineCount, EncodeClass, Nothing, 4096)
            Catch ex As Exception

            Finally

            End Try

            Return LngR
        End Function

        ''' <summary>
        ''' スタートから指定した行削除を行う
        ''' </summary>
        ''' <param name="StrVal_FileName">ファイル名</param>
        ''' <param name="LngVal_CutLineCount">削除する行数</param>
        ''' <param name="IntVal_EncodeCodePage">文字コードページ</param>
        Public Function DeleteStartLineCount(StrVal_FileName As String, LngVal_CutLineCount As Long, _
                                             IntVal_EncodeCodePage As Integer) As Long
            Dim LngR As Long = 0
            Try
                ' An unsupported code page number likewise makes GetEncoding throw, which gives 0.
                Dim EncodeClass As Encoding = Encoding.GetEncoding(IntVal_EncodeCodePage)
                LngR = DeleteStartLineCount(StrVal_FileName, LngVal_CutLineCount, EncodeClass, Nothing, 4096)
            Catch ex As Exception

            Finally

            End Try

            Return LngR
        End Function

#End Region

#End Region

    End Class

#End Region


End Class
