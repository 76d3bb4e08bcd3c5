' Collects the controls that show copy progress, then copies one file either with a single
' File.Copy or with chunked asynchronous stream reads, and reports the outcome through a
' caller-supplied end handler. AddControl builds NSD_DispControl entries into a list. CopyFile
' later walks that list to find the first suitable control and invokes an init or max call on its
' form. CopyFile checks the source, resolves the destination name, applies the overwrite,
' read-only and free-space rules, then chooses its route by comparing the source size with
' CopyFile_AsynchronizationSize. Synchronous runs and failed asynchronous starts raise the end
' event before returning, while a started read returns True at once and leaves the open streams
' and the running flag to EndReadCallback. All status is kept in instance fields, so a second call
' overwrites the state of the first.
Option Explicit On

Imports System.io

Partial Public Class NSDFile
    Implements IDisposable

    Partial Public Class NSD_Asynchronization_DispControl
        Implements IDisposable

        ''' <summary>
        ''' 引数の非同期処理に合わせた表示を行うコントロール項目の保存
        ''' </summary>
        ''' <param name="ObjVal_Control">表示処理を行うコントロールオブジェクト</param>
        ''' <param name="IntVal_ControlStyle">コントロール処理対象</param>
        ''' <param name="IntVal_DispStyle">表示処理内容</param>
        ''' <param name="StrVal_SourceText">表示処理（コントロール処理対象がTextプロパティ）を行うための元となる文字列。Nothingは何もしない。</param>
        ''' <param name="StrVal_AddBeforeText"></param>
        ''' <param name="StrVal_AddAfterText"></param>
        ''' <param name="IntVal_ControlKind">このフラグ毎に処理を行う内容</param>
        ''' <param name="ObjVal_OtherInfo">追加情報</param>
        ''' <returns>取得できた場合、True</returns>
        ''' <remarks></remarks>
        Public Function AddControl(ByVal ObjVal_Control As Object, _
                                   ByVal IntVal_ControlStyle As NSD_DispControl_Style, _
                                   ByVal IntVal_DispStyle As NSD_DispControl_TextStyle, _
                                   ByVal StrVal_SourceText As String, _
                                   ByVal StrVal_AddBeforeText As String, _
                                   ByVal StrVal_AddAfterText As String, _
                                   ByVal IntVal_ControlKind As NSD_DispControl_ControlKind, _
                                   ByVal ObjVal_OtherInfo As Object) As Boolean

            '返り値
            Dim BlnRtn As Boolean = False

            ' Any failure while building or storing the entry is swallowed by the inner Catch.
            ' This includes an ObjVal_OtherInfo that is not an Object array. The caller then sees
            ' only a False result, and no entry is added to the list.
            Try
                '戻り値の初期化
                BlnRtn = False


                Dim ObjCls_ListItem As NSD_DispControl

                Try

                    ObjCls_ListItem = New NSD_DispControl()
                    With ObjCls_ListItem
                        .Obj_Control = ObjVal_Control
                        .Int_ControlStyle = IntVal_ControlStyle
                        .Int_DispStyle = IntVal_DispStyle
                        .Int_ControlKind = IntVal_ControlKind
                        .Str_SourceText = StrVal_SourceText
                        ' A Nothing source text becomes an empty string. For a ChangeText entry it
                        ' is then replaced by the control's current Text, so the entry starts from
                        ' what the control shows at the moment it is added.
                        If .Str_SourceText Is Nothing Then
                            .Str_SourceText = ""


                            If .Int_ControlStyle = NSD_DispControl_Style.ChangeText Then

                                Try

                                    If Not (.Obj_Control Is Nothing) Then
                                        ' Text is read late-bound on the Object, so a control
                                        ' without a Text member throws here. That error is ignored
                                        ' and the source text stays empty.
                                        .Str_SourceText = .Obj_Control.Text
                                    End If

                                Catch ex As Exception

                                End Try
                            End If
                        End If
                        ' The prefix and suffix texts are normalised to empty strings in the same
                        ' way, so entries added here never hold Nothing in any of their three text
                        ' fields.
                        .Str_AddBeforeText = StrVal_AddBeforeText
                        If .Str_AddBeforeText Is Nothing Then
                            .Str_AddBeforeText = ""
                        End If
                        .Str_AddAfterText = StrVal_AddAfterText
                        If .Str_AddAfterText Is Nothing Then
                            .Str_AddAfterText = ""
                        End If
                        ' DirectCast accepts Nothing or an Object array. Any other value throws
                        ' InvalidCastException, so the entry never reaches the list.
                        .Obj_OtherInfo = DirectCast(ObjVal_OtherInfo, Object())
                    End With
                    ' The list is created on first use and keeps entries in the order they were
                    ' added. CopyFile stops at the first entry of kind NotSelect or
                    ' SelectCopyFile, so the earliest such entry decides which form is invoked.
                    If ObjCls_Control Is Nothing Then
                        ObjCls_Control = New ArrayList()
                    End If
                    ObjCls_Control.Add(ObjCls_ListItem)
                    BlnRtn = True


                Catch ex As Exception

                End Try
            Finally
            End Try

            '関数を終了する
            Return BlnRtn
        End Function


    End Class

    Partial Public Class NSDCopyFile
        Implements IDisposable

        'ファイルコピーで利用する
        Private BlnCls_CopySourceFolderAttributes As Boolean = False

        'ファイルコピーでコピー先にファイルがあった場合、Trueをセットする
        Private BlnCls_CopyDestinationFileExists As Boolean = False

        'ファイルコピーでコピー先にファイルがあった場合、上書きの有無する。
        Private BlnCls_CopyDestinationOverWriteNoErr As Boolean = False

        'ファイルコピーにてコピー中に定期的にエラーが発生するイベントを定期的に行う
        Private Event Event_CopyFileDataWrite As FileCopyEventHandler
        ''' <summary>
        ''' CopyFile attaches the caller's handler to Event_CopyFileEnd only around each RaiseEvent
        ''' and detaches it right after.
        ''' </summary>
        Private Event Event_CopyFileEnd As FileCopyEventHandler
        ''' <summary>
        ''' Holds the end or data-write handler most recently passed to CopyFile.
        ''' </summary>
        Private IntCls_Instance_Event_CopyFileDataWrite As FileCopyEventHandler = Nothing
        ''' <summary>
        ''' Each asynchronous start appends one NSDCopyFileEvents_Private record of handler and
        ''' paths to these lists. They keep growing across calls until Dispose clears them.
        ''' </summary>
        Private Instance_Event_CopyFileDataWrite As ArrayList = Nothing
        Private IntCls_Instance_Event_CopyFileEnd As FileCopyEventHandler = Nothing
        Private Instance_Event_CopyFileEnd As ArrayList = Nothing

        'ファイルコピーで利用する
        Private Cls_File As New NSDFile

        'ファイルコピーの実行フラグ
        '0 = 未実行状態
        '1 = 実行中
        Private IntCls_CopyFileRun As Integer = 0

        'ファイルコピーの非同期中止フラグ
        Private BlnCls_SynchronizationCopyFileEnd As Boolean = False

        'ファイルコピー中止フラグ
        Private BlnCls_StopCopyFile As Boolean = False

        'ファイルコピーサイズ単位
        Private LngCls_AsynchronizationSize As Long = 65536

        'ファイルコピーの途中でのコピー元パス
        Private StrCls_SourcePath As String = Nothing

        'ファイルコピーの途中でのコピー先パス
        Private StrCls_DestinationPath As String = Nothing


        ''' <summary>
        ''' Empties both record lists and disposes the helper NSDFile, leaving Cls_File as Nothing.
        ''' Each step checks for Nothing first and exceptions are ignored, so a repeated call just
        ''' skips what is already gone.
        ''' </summary>
        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            Try
                If Not (Instance_Event_CopyFileDataWrite Is Nothing) Then
                    Instance_Event_CopyFileDataWrite.Clear()
                End If
                If Not (Instance_Event_CopyFileEnd Is Nothing) Then
                    Instance_Event_CopyFileEnd.Clear()
                End If
                If Not (Cls_File Is Nothing) Then
                    Cls_File.Dispose()
                    Cls_File = Nothing
                End If
            Catch ex As Exception
            Finally
            End Try
        End Sub

        ''' <summary>
        ''' Casts the raw flag. CopyFile sets it to 1 on entry and back to 0 when the synchronous
        ''' route or a failed asynchronous start ends. After a started asynchronous read it still
        ''' reads 1.
        ''' </summary>
        Public ReadOnly Property IsCopyFileRunning() As NSD_File_Run_Style
            Get
                Return CType(IntCls_CopyFileRun, NSD_File_Run_Style)
            End Get
        End Property

        ''' <summary>
        ''' CopyFile only ever sets this to True. It does so at the end of each call that did not
        ''' start an asynchronous read, including calls that stopped early on a check.
        ''' </summary>
        Public ReadOnly Property SynchronizationCopyFileEnd() As Boolean
            Get
                Return BlnCls_SynchronizationCopyFileEnd
            End Get
        End Property

        ''' <summary>
        ''' The stored paths are updated only after every check has passed. After an early exit they
        ''' still show the previous call's paths, or Nothing. The destination includes the appended
        ''' file name when a folder was given.
        ''' </summary>
        Public ReadOnly Property SourceFile() As String
            Get
                Return StrCls_SourcePath
            End Get
        End Property

        Public ReadOnly Property DestinationFile() As String
            Get
                Return StrCls_DestinationPath
            End Get
        End Property

        ''' <summary>
        ''' CopyFile resets this to False at its start, so a stop requested before the call has no
        ''' effect on the new copy.
        ''' </summary>
        Public Property StopCopyFile() As Boolean
            Get
                Return BlnCls_StopCopyFile
            End Get
            Set(ByVal value As Boolean)
                BlnCls_StopCopyFile = value
            End Set
        End Property

        ''' <summary>
        ''' Sources of this size or smaller go through File.Copy unless a path has a full-width
        ''' space before a separator; larger ones use the stream route. With the default 65536, a
        ''' 65536-byte file uses File.Copy and a 65537-byte file uses streams.
        ''' </summary>
        Public Property CopyFile_AsynchronizationSize() As Long
            Get
                Return LngCls_AsynchronizationSize
            End Get
            Set(ByVal value As Long)
                LngCls_AsynchronizationSize = value
            End Set
        End Property

        Public Property CopySourceFolderAttributes() As Boolean
            Get
                Return BlnCls_CopySourceFolderAttributes
            End Get
            Set(ByVal value As Boolean)
                BlnCls_CopySourceFolderAttributes = value
            End Set
        End Property

        ''' <summary>
        ''' Reset to False on each call once the source is found, and set True when the destination
        ''' file already exists. If the source is missing, the call exits first and the previous
        ''' value remains.
        ''' </summary>
        Public ReadOnly Property IsDestinationFileExists() As Boolean
            Get
                Return BlnCls_CopyDestinationFileExists
            End Get
        End Property

        ''' <summary>
        ''' Changes only how a failed call with no specific end style is reported. When True, an
        ''' existing destination that was skipped or failed while OverWrite or OverWriteReadOnly was
        ''' False is reported as NoErr with the extra True argument, instead of ErrStop.
        ''' </summary>
        Public Property CopyDestinationOverWriteNoErr() As Boolean
            Get
                Return BlnCls_CopyDestinationOverWriteNoErr
            End Get
            Set(ByVal value As Boolean)
                BlnCls_CopyDestinationOverWriteNoErr = value
            End Set
        End Property

        ''' <summary>
        ''' Any value outside the seven listed cases keeps the unknown-error message assigned on the
        ''' declaration.
        ''' </summary>
        Public Function GetEndStyleMsg(ByVal IntVal_EndStyle As NSDFileCopy_EndStyle) As String
            '返り値
            Dim StrRtn As String = "不明なエラーで終了しました。"

            Try
                Select Case IntVal_EndStyle
                    Case NSDFileCopy_EndStyle.NoErr
                        StrRtn = "コピーが終了しました。"
                    Case NSDFileCopy_EndStyle.Running
                        StrRtn = "コピー中です。"
                    Case NSDFileCopy_EndStyle.ErrStop
                        StrRtn = "コピー中にエラーが発生しました。"
                    Case NSDFileCopy_EndStyle.UserStop
                        StrRtn = "コピー中を中止しました。"
                    Case NSDFileCopy_EndStyle.NotFreeSpace
                        StrRtn = "コピー先に空き容量がありません。"
                    Case NSDFileCopy_EndStyle.NotSourceFile
                        StrRtn = "コピー元ファイルがありません。"
                    Case NSDFileCopy_EndStyle.NotSourceFolder
                        StrRtn = "コピー元フォルダーがありません。"
                End Select
            Catch ex As Exception
            Finally
            End Try

            '関数を終了する
            Return StrRtn
        End Function

        ''' <summary>
        ''' Returns True when File.Copy finished or the first asynchronous read was queued. False
        ''' means a check failed or an exception occurred. On the synchronous route and on every
        ''' failure, the end handler, if given, has already run before this returns.
        ''' </summary>
        Public Function CopyFile(ByVal StrVal_SourceFile As String, _
                                 ByVal StrVal_DestinationFile As String, _
                                 ByVal BlnVal_OverWrite As Boolean, _
                                 ByVal BlnVal_OverWriteReadOnly As Boolean, _
                                 ByVal EventVal_CopyFileDataWrite As FileCopyEventHandler, _
                                 ByVal EventVal_CopyFileEnd As FileCopyEventHandler, _
                                 ByVal Val_Control As NSD_Asynchronization_DispControl, _
                                 ByVal Val_Object As Object) As Boolean

            Dim BlnAsynchronization As Boolean
            Dim BlnBeginRead As Boolean
            '返り値
            Dim BlnRtn As Boolean = False

            ' The running flag and the stop reset happen before any check, so even a call that
            ' fails at once reports running until its Finally block clears the flag.
            IntCls_CopyFileRun = 1
            BlnCls_StopCopyFile = False
            BlnBeginRead = False
            Dim ObjCopyFileInfo As New NSD_CopyFileInfo
            BlnAsynchronization = False
            Dim IntEndStyle As NSDFileCopy_EndStyle
            Dim StrDestinationPath As String
            Dim StrSourcePath As String = Nothing
            StrDestinationPath = Nothing
            IntEndStyle = NSDFileCopy_EndStyle.NoErr

            If Instance_Event_CopyFileDataWrite Is Nothing Then
                Instance_Event_CopyFileDataWrite = New ArrayList()
            End If
            If Instance_Event_CopyFileEnd Is Nothing Then
                Instance_Event_CopyFileEnd = New ArrayList()
            End If

            Dim BlnUseStream As Boolean
            Dim ObjDestinationFileInfo As FileInfo
            Dim IntReadSize As Integer
            Dim LngSourceSize As Long
            Dim LngFreeSpace As Long

            Try
                ' A missing source exits before the destination-exists flag is reset and before
                ' any path is resolved. The Finally block then measures both sizes as 0.
                If Not Cls_File.IsFile(StrVal_SourceFile) Then
                    IntEndStyle = NSDFileCopy_EndStyle.NotSourceFile
                    Exit Try
                End If

                StrSourcePath = Cls_File.GetRunFileName(StrVal_SourceFile)
                StrDestinationPath = Cls_File.GetRunFileName(StrVal_DestinationFile)
                ' When the destination names a folder, the source file name is appended, adding a
                ' separator only if one is missing. If the folder resolves to D:\Backup and the
                ' source is a.txt, the result is D:\Backup\a.txt.
                If Cls_File.IsFolder(StrVal_DestinationFile) Then
                    Dim ObjSourceFileInfo As New FileInfo(StrSourcePath)
                    Using ClsFile As New NSDFile
                        StrDestinationPath = ClsFile.GetRunFolderName(StrVal_DestinationFile)
                    End Using
                    If Not StrDestinationPath.EndsWith(Path.DirectorySeparatorChar) Then
                        StrDestinationPath &= Path.DirectorySeparatorChar
                    End If
                    StrDestinationPath &= ObjSourceFileInfo.Name
                End If

                ' Both exits in this block leave IntEndStyle at NoErr. The Finally block turns
                ' that into ErrStop or into the overwrite-no-error report, depending on
                ' CopyDestinationOverWriteNoErr.
                BlnCls_CopyDestinationFileExists = False
                If Not BlnVal_OverWrite Then
                    If Cls_File.IsFile(StrDestinationPath) Then
                        BlnCls_CopyDestinationFileExists = True
                        Exit Try
                    End If
                Else
                    ' With overwrite allowed, a read-only destination stops the copy unless
                    ' OverWriteReadOnly is True. In that case its attributes are reset to Normal
                    ' so that File.Copy or the stream open can write to it.
                    Dim ObjDestinationCheckInfo As New FileInfo(StrDestinationPath)
                    If ObjDestinationCheckInfo.Exists Then
                        BlnCls_CopyDestinationFileExists = True
                        If Not BlnVal_OverWriteReadOnly Then
                            If ObjDestinationCheckInfo.IsReadOnly Then
                                Exit Try
                            End If
                        Else
                            If ObjDestinationCheckInfo.IsReadOnly Then
                                ObjDestinationCheckInfo.Attributes = FileAttributes.Normal
                            End If
                        End If
                    End If
                    ObjDestinationCheckInfo = Nothing
                End If

                LngSourceSize = Cls_File.GetFileSize(StrSourcePath)
                ' The chunk size comes from the first matching case, checked from largest down. A
                ' 3,000,000-byte file reads 2,097,152 at a time, 600,000 reads 524,288, and
                ' 200,000 reads 131,072. Anything up to 131,072 keeps 65,536, because the last
                ' case sets nothing.
                IntReadSize = 65536
                Select Case LngSourceSize
                    Case Is > 2097152
                        IntReadSize = 2097152
                    Case Is > 1048576
                        IntReadSize = 1048576
                    Case Is > 524288
                        IntReadSize = 524288
                    Case Is > 262144
                        IntReadSize = 262144
                    Case Is > 131072
                        IntReadSize = 131072
                    Case Is > 65536
                End Select

                LngFreeSpace = Cls_File.GetDriveFreeSpace(StrDestinationPath)
                ' An existing destination will be replaced, so its size counts as free. For
                ' example, 10 MB free, a 15 MB source and a 6 MB old file gives 16 MB, which
                ' passes. A sum exactly equal to the source size also passes, as does free space
                ' equal to the source size in this first test.
                If LngFreeSpace < LngSourceSize Then
                    Dim BlnNotFreeSpace As Boolean = True
                    ' A destination size of -1 is treated as unreadable and adds nothing, so the
                    ' space check stays failed and NotFreeSpace is reported.
                    If Cls_File.IsFile(StrDestinationPath) Then
                        Dim LngDestinationSize As Long = Cls_File.GetFileSize(StrDestinationPath)
                        If -1 <> LngDestinationSize Then
                            LngFreeSpace = LngFreeSpace + LngDestinationSize
                            If LngFreeSpace >= LngSourceSize Then
                                BlnNotFreeSpace = False
                            End If
                        End If
                    End If
                    If BlnNotFreeSpace Then
                        IntEndStyle = NSDFileCopy_EndStyle.NotFreeSpace
                        Exit Try
                    End If
                End If

                ObjDestinationFileInfo = New FileInfo(StrDestinationPath)
                ' The whole destination folder chain is created, and folders that already exist
                ' are left as they are. A copy into a new subfolder therefore does not fail on a
                ' missing directory.
                Directory.CreateDirectory(ObjDestinationFileInfo.DirectoryName & Path.DirectorySeparatorChar)
                ' This copies the source folder's attributes onto the destination folder; any
                ' failure is ignored and the copy goes on.
                If BlnCls_CopySourceFolderAttributes Then
                    Try
                        Dim ObjSourceAttributeInfo As New DirectoryInfo(Path.GetDirectoryName(StrSourcePath))
                        Dim ObjDestinationFolder As New DirectoryInfo(ObjDestinationFileInfo.DirectoryName & Path.DirectorySeparatorChar)
                        ObjDestinationFolder.Attributes = ObjSourceAttributeInfo.Attributes
                    Catch ex As Exception
                    Finally
                    End Try
                End If

                StrCls_SourcePath = StrSourcePath
                StrCls_DestinationPath = StrDestinationPath

                BlnUseStream = False
                If LngSourceSize <= LngCls_AsynchronizationSize Then
                    ' A full-width space directly before a separator marks a folder name ending in
                    ' that character. Such paths take the stream route even when the file is
                    ' small, because only that route opens them by relative name.
                    If StrSourcePath.IndexOf("　" & Path.DirectorySeparatorChar) <> -1 OrElse StrDestinationPath.IndexOf("　" & Path.DirectorySeparatorChar) <> -1 Then
                        BlnUseStream = True
                    End If
                Else
                    BlnUseStream = True
                End If

                If Not BlnUseStream Then
                    ' On the File.Copy route, the state handed to SetControlMax_CopyFile carries a
                    ' one-byte buffer with MaxReadSize and SourceFileSize of 1, not the real
                    ' sizes.
                    IntReadSize = 1
                    With ObjCopyFileInfo
                        .SourceFile = StrSourcePath
                        .DestinationFile = StrDestinationPath
                        .DataBuff = New Byte(IntReadSize - 1) {}
                        .MaxReadSize = IntReadSize
                        .SourceFileSize = 1
                        If Not (Val_Control Is Nothing) Then
                            .Control = Val_Control
                            Dim ObjDispControl As NSD_DispControl
                            ' Only the first entry of kind NotSelect or SelectCopyFile is used.
                            ' Its form's Invoke runs the handler on that form's thread and blocks
                            ' until it returns. A control without a parent throws here, and the
                            ' call fails before File.Copy.
                            For Each ObjItem As Object In .Control.Control
                                ObjDispControl = CType(ObjItem, NSD_DispControl)
                                Select Case ObjDispControl.Int_ControlKind
                                    Case NSD_DispControl_ControlKind.NotSelect, NSD_DispControl_ControlKind.SelectCopyFile
                                        ObjDispControl.Obj_Control.Parent.FindForm.Invoke(New SetControlCopyFileHandler(AddressOf SetControlMax_CopyFile), ObjCopyFileInfo)
                                        Exit For
                                End Select
                                ObjDispControl = Nothing
                            Next
                        End If
                    End With
                    ' Overwrite is passed as True because the existing-file rules were already
                    ' applied above. The end event for this route is raised in the Finally block,
                    ' on the calling thread.
                    File.Copy(StrSourcePath, StrDestinationPath, True)
                Else
                    ' From here on, any failure is an exception. The asynchronous branch of the
                    ' Finally block reports it and closes whichever streams were opened.
                    BlnAsynchronization = True

                    Dim ObjSourceStream As FileStream = Nothing
                    Dim StrCurrentDirectory As String = Directory.GetCurrentDirectory()
                    ' For a source folder ending in a full-width space, the process-wide current
                    ' directory is switched to that folder and the file is opened by name alone.
                    ' The inner Finally restores the old directory even if the open throws.
                    If StrSourcePath.IndexOf("　" & Path.DirectorySeparatorChar) <> -1 Then
                        Dim ObjSourceNameInfo As New FileInfo(StrSourcePath)
                        Using ClsFile As New NSDFile
                            Dim StrSourceFolder As String = ClsFile.GetFolderPathName(StrSourcePath, True)
                            Directory.SetCurrentDirectory(StrSourceFolder)
                        End Using
                        Try
                            ObjSourceStream = New FileStream(ObjSourceNameInfo.Name, FileMode.Open, FileAccess.Read, FileShare.Read)
                        Finally
                            Directory.SetCurrentDirectory(StrCurrentDirectory)
                        End Try
                    Else
                        ObjSourceStream = New FileStream(StrSourcePath, FileMode.Open, FileAccess.Read, FileShare.Read)
                    End If
                    ObjCopyFileInfo.FS_Source = ObjSourceStream

                    Dim ObjDestinationStream As FileStream = Nothing
                    ' The destination is opened with the same relative-name handling as the
                    ' source, with the current directory restored afterwards.
                    If StrDestinationPath.IndexOf("　" & Path.DirectorySeparatorChar) <> -1 Then
                        Dim ObjDestinationNameInfo As New FileInfo(StrDestinationPath)
                        Using ClsFile As New NSDFile
                            Dim StrDestinationFolder As String = ClsFile.GetFolderPathName(StrDestinationPath, True)
                            Directory.SetCurrentDirectory(StrDestinationFolder)
                        End Using
                        Try
                            ObjDestinationStream = New FileStream(ObjDestinationNameInfo.Name, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.Read)
                        Finally
                            Directory.SetCurrentDirectory(StrCurrentDirectory)
                        End Try
                    Else
                        ObjDestinationStream = New FileStream(StrDestinationPath, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.Read)
                    End If
                    ' OpenOrCreate keeps any existing content, so the length is cut to zero.
                    ' Without this, a shorter source would leave the old file's tail bytes behind.
                    ObjDestinationStream.SetLength(0)

                    With ObjCopyFileInfo
                        .SourceFile = StrSourcePath
                        .DestinationFile = StrDestinationPath
                        .FS_Source = ObjSourceStream
                        .FS_Destination = ObjDestinationStream
                        ' Unlike the File.Copy route, the buffer and MaxReadSize here use the
                        ' chunk size chosen above, and SourceFileSize holds the real length.
                        .DataBuff = New Byte(IntReadSize - 1) {}
                        .MaxReadSize = IntReadSize
                        .SourceFileSize = LngSourceSize
                        If Not (Val_Control Is Nothing) Then
                            .Control = Val_Control
                            Dim ObjDispControl As NSD_DispControl
                            For Each ObjItem As Object In .Control.Control
                                ObjDispControl = CType(ObjItem, NSD_DispControl)
                                Select Case ObjDispControl.Int_ControlKind
                                    Case NSD_DispControl_ControlKind.NotSelect, NSD_DispControl_ControlKind.SelectCopyFile
                                        ObjDispControl.Obj_Control.Parent.FindForm.Invoke(New SetControlCopyFileHandler(AddressOf SetControlInit_CopyFile), ObjCopyFileInfo)
                                        Exit For
                                End Select
                                ObjDispControl = Nothing
                            Next
                        End If
                        .Obj_Source = Val_Object
                    End With

                    ' Each handler that was supplied is stored in its list together with the
                    ' stored paths. A data-write record exists only when that handler was passed.
                    If Not (EventVal_CopyFileDataWrite Is Nothing) Then
                        IntCls_Instance_Event_CopyFileDataWrite = EventVal_CopyFileDataWrite
                        Dim ObjEvents_DataWrite As New NSDCopyFileEvents_Private
                        ObjEvents_DataWrite.IntCls_Instance_Event_Handler = IntCls_Instance_Event_CopyFileDataWrite
                        ObjEvents_DataWrite.Str_SourceName = StrCls_SourcePath
                        ObjEvents_DataWrite.Str_Destinaton = StrCls_DestinationPath
                        Instance_Event_CopyFileDataWrite.Add(ObjEvents_DataWrite)
                    End If
                    If Not (EventVal_CopyFileEnd Is Nothing) Then
                        IntCls_Instance_Event_CopyFileEnd = EventVal_CopyFileEnd
                        Dim ObjEvents_End As New NSDCopyFileEvents_Private
                        ObjEvents_End.IntCls_Instance_Event_Handler = IntCls_Instance_Event_CopyFileEnd
                        ObjEvents_End.Str_SourceName = StrCls_SourcePath
                        ObjEvents_End.Str_Destinaton = StrCls_DestinationPath
                        Instance_Event_CopyFileEnd.Add(ObjEvents_End)
                    End If

                    BlnBeginRead = True
                    With ObjCopyFileInfo
                        ' The first chunk read is queued with ObjCopyFileInfo as its state, and
                        ' EndReadCallback receives it. CopyFile goes on to return True without
                        ' waiting for the copy to finish.
                        ObjSourceStream.BeginRead(.DataBuff, 0, .MaxReadSize, New AsyncCallback(AddressOf EndReadCallback), ObjCopyFileInfo)
                    End With
                End If

                BlnRtn = True

            Catch ex As Exception
            Finally
                ' After a started read (BlnRtn True), this branch does nothing. The streams stay
                ' open, Val_Control is kept and the running flag stays 1 for the callback.
                If BlnAsynchronization Then
                    If Not BlnRtn Then
                        ' Here IntEndStyle can only still be NoErr, since every check lies before
                        ' the asynchronous route. It is resolved below to ErrStop or to the
                        ' overwrite-no-error report.
                        Dim LngEndSourceSize As Long = Cls_File.GetFileSize(StrSourcePath)
                        Dim LngEndDestinationSize As Long = Cls_File.GetFileSize(StrDestinationPath)
                        Dim BlnOverWriteNoErr As Boolean = False
                        If IntEndStyle = NSDFileCopy_EndStyle.NoErr Then
                            If BlnCls_CopyDestinationOverWriteNoErr Then
                                If BlnCls_CopyDestinationFileExists AndAlso (Not BlnVal_OverWrite OrElse Not BlnVal_OverWriteReadOnly) Then
                                    BlnOverWriteNoErr = True
                                Else
                                    IntEndStyle = NSDFileCopy_EndStyle.ErrStop
                                End If
                            Else
                                IntEndStyle = NSDFileCopy_EndStyle.ErrStop
                            End If
                        End If

                        If Not (EventVal_CopyFileEnd Is Nothing) Then
                            IntCls_Instance_Event_CopyFileEnd = EventVal_CopyFileEnd
                            ' The caller's handler is attached for this one raise and removed in
                            ' Finally, so nothing stays wired to the event. Exceptions thrown by
                            ' the handler are ignored.
                            AddHandler Event_CopyFileEnd, IntCls_Instance_Event_CopyFileEnd
                            Try
                                Dim ObjEventArgs As NSDFileCopyEventArgs = Nothing
                                If BlnOverWriteNoErr Then
                                    ObjEventArgs = New NSDFileCopyEventArgs(LngEndSourceSize, LngEndDestinationSize, IntEndStyle, True, Val_Object)
                                Else
                                    ObjEventArgs = New NSDFileCopyEventArgs(LngEndSourceSize, LngEndDestinationSize, IntEndStyle, Val_Object)
                                End If
                                RaiseEvent Event_CopyFileEnd(Me, ObjEventArgs)
                                ObjEventArgs = Nothing
                            Catch ex As Exception
                            Finally
                                RemoveHandler Event_CopyFileEnd, IntCls_Instance_Event_CopyFileEnd
                            End Try
                        End If

                        With ObjCopyFileInfo
                            Try
                                ' Each stream is closed in its own Try, so a failing source close
                                ' does not leave the destination open.
                                If Not (.FS_Source Is Nothing) Then
                                    .FS_Source.Close()
                                    .FS_Source.Dispose()
                                    .FS_Source = Nothing
                                End If
                            Catch ex As Exception
                            Finally
                            End Try
                            Try
                                If Not (.FS_Destination Is Nothing) Then
                                    .FS_Destination.Close()
                                    .FS_Destination.Dispose()
                                    .FS_Destination = Nothing
                                End If
                            Catch ex As Exception
                            Finally
                            End Try
                        End With

                        ' On a failed asynchronous start, the display-control set passed in by the
                        ' caller is disposed here.
                        If Not (Val_Control Is Nothing) Then
                            Val_Control.Dispose()
                            Val_Control = Nothing
                        End If
                        IntCls_CopyFileRun = 0
                    End If
                Else
                    ' Sizes default to 0 when a path was never resolved, as when the source is
                    ' missing, so GetFileSize is not called with Nothing.
                    Dim LngEndSourceSize As Long = 0
                    If Not (StrSourcePath Is Nothing) Then
                        LngEndSourceSize = Cls_File.GetFileSize(StrSourcePath)
                    End If
                    Dim LngEndDestinationSize As Long = 0
                    If Not (StrDestinationPath Is Nothing) Then
                        LngEndDestinationSize = Cls_File.GetFileSize(StrDestinationPath)
                    End If
                    Dim BlnOverWriteNoErr As Boolean = False
                    ' For example, if the destination existed, OverWrite was False and
                    ' CopyDestinationOverWriteNoErr is True, the report is NoErr with the extra
                    ' True flag. If OverWrite and OverWriteReadOnly were both True, the same
                    ' failure becomes ErrStop.
                    If Not BlnRtn AndAlso IntEndStyle = NSDFileCopy_EndStyle.NoErr Then
                        If BlnCls_CopyDestinationOverWriteNoErr Then
                            If BlnCls_CopyDestinationFileExists AndAlso (Not BlnVal_OverWrite OrElse Not BlnVal_OverWriteReadOnly) Then
                                BlnOverWriteNoErr = True
                            Else
                                IntEndStyle = NSDFileCopy_EndStyle.ErrStop
                            End If
                        Else
                            IntEndStyle = NSDFileCopy_EndStyle.ErrStop
                        End If
                    End If

                    ' This raise happens for success and failure alike and runs on the caller's
                    ' thread before CopyFile returns. The handler is detached again in Finally.
                    If Not (EventVal_CopyFileEnd Is Nothing) Then
                        IntCls_Instance_Event_CopyFileEnd = EventVal_CopyFileEnd
                        AddHandler Event_CopyFileEnd, IntCls_Instance_Event_CopyFileEnd
                        Try
                            Dim ObjEventArgs As NSDFileCopyEventArgs = Nothing
                            If BlnOverWriteNoErr Then
                                ObjEventArgs = New NSDFileCopyEventArgs(LngEndSourceSize, LngEndDestinationSize, IntEndStyle, True, Val_Object)
                            Else
                                ObjEventArgs = New NSDFileCopyEventArgs(LngEndSourceSize, LngEndDestinationSize, IntEndStyle, Val_Object)
                            End If
                            RaiseEvent Event_CopyFileEnd(Me, ObjEventArgs)
                            ObjEventArgs = Nothing
                        Catch ex As Exception
                        Finally
                            RemoveHandler Event_CopyFileEnd, IntCls_Instance_Event_CopyFileEnd
                        End Try
                    End If

                    ' The running flag returns to 0, and SynchronizationCopyFileEnd records that
                    ' this call finished without handing the copy to the read callback.
                    IntCls_CopyFileRun = 0
                    BlnCls_SynchronizationCopyFileEnd = True
                End If
            End Try

            '関数を終了する
            Return BlnRtn
        End Function


    End Class


End Class
