' Runs an asynchronous file copy as a chain of callbacks and keeps bound display controls and
' event subscribers informed. Each finished read (EndReadCallback) starts a write of the bytes
' just read. Each finished write (EndWriteCallback) advances the offset, refreshes progress
' controls on their form's thread, raises the per-write event and reads the next chunk into the
' same buffer, so only one read or write is pending at a time. A zero-byte read, an error, a stop
' request from a handler or the BlnCls_StopCopyFile flag ends the chain in EndReadWriteCallback.
' That method closes both streams, copies file metadata, raises the end event and clears
' IntCls_CopyFileRun.
Imports System.IO

Partial Public Class NSDFile
    Partial Public Class NSDCopyFile

        ''' <summary>
        ''' Resets the bound controls before a copy starts, using a placeholder NSD_CopyFileInfo
        ''' whose sizes are all 1. Returns True when no exception occurs, including when Val_Control
        ''' is Nothing; any exception is swallowed and gives False.
        ''' </summary>
        Public Function SetControl_Init(ByVal Val_Control As NSDFile.NSD_Asynchronization_DispControl) As Boolean
            Dim Blnl_OK As Boolean = False
            Try
                '初期化
                Dim TmpInfo As New NSD_CopyFileInfo
                With TmpInfo
                    'バッファサイズ初期化
                    ReDim .DataBuff(0)
                    .MaxReadSize = 1
                    .SourceFileSize = 1

                    ' With no control set, nothing is drawn and the function still returns True.
                    If Not (Val_Control Is Nothing) Then
                        .Control = Val_Control
                        For Each TmpCtl1 In .Control.Control
                            Select Case CType(TmpCtl1, NSD_DispControl).Int_ControlKind
                                Case NSD_DispControl_ControlKind.NotSelect, _
                                    NSD_DispControl_ControlKind.SelectCopyFile
                                    With CType(TmpCtl1, NSD_DispControl)
                                        ' Invoke runs SetControlInit_CopyFile on the thread that
                                        ' owns the control's form and waits for it to finish. It
                                        ' needs Obj_Control and its Parent to be set, otherwise
                                        ' the exception ends the function with False.
                                        .Obj_Control.Parent.FindForm.Invoke( _
                                            New SetControlCopyFileHandler(AddressOf SetControlInit_CopyFile), _
                                            TmpInfo)
                                    End With
                                    ' Only the first entry of a matching kind triggers the call,
                                    ' because SetControlInit_CopyFile itself walks every entry in
                                    ' the list.
                                    GoTo Loop_for_TmpCtl1
                            End Select
                        Next TmpCtl1
Loop_for_TmpCtl1:
                    End If

                End With
                Blnl_OK = True
            Catch ex As Exception

            Finally

            End Try
            Return Blnl_OK
        End Function
#Region " ファイルコピー中イベント "

        '----------------------------------------------
        'パラメータ
        '  .Lng_TargetFileSize
        '     対象ファイルのサイズ
        '  .Lng_TargetReadSize
        '     対象ファイルの読込済みバイト数
        '  .EndStyle
        '     コピーの終了形態   Running=中  UserStop=ユーザーのストップ指示
        '                        ErrStop=異常終了
        '----------------------------------------------


        Private Sub RemoveHandler_Event_CopyFileDataWrite()
            Try
                ' The stored delegate is cleared after removal, so a second call does nothing.
                If Not (Me.IntCls_Instance_Event_CopyFileDataWrite Is Nothing) Then
                    RemoveHandler Me.Event_CopyFileDataWrite, Me.IntCls_Instance_Event_CopyFileDataWrite
                    Me.IntCls_Instance_Event_CopyFileDataWrite = Nothing
                End If
            Catch ex As Exception

            Finally

            End Try
        End Sub
        ''' <summary>
        ''' Same pattern as the data-write variant: detach the stored end handler once, then forget
        ''' it.
        ''' </summary>
        Private Sub RemoveHandler_Event_CopyFileEnd()
            Try
                If Not (Me.IntCls_Instance_Event_CopyFileEnd Is Nothing) Then
                    RemoveHandler Me.Event_CopyFileEnd, Me.IntCls_Instance_Event_CopyFileEnd
                    Me.IntCls_Instance_Event_CopyFileEnd = Nothing
                End If
            Catch ex As Exception

            Finally

            End Try
        End Sub
        ''' <summary>
        ''' Completion of a read started on FS_Source. It either hands the bytes to a write or ends
        ''' the copy. Every path that ends the copy goes through the Finally block, so
        ''' EndReadWriteCallback runs exactly once for that path.
        ''' </summary>
        Private Sub EndReadCallback(Ar As IAsyncResult)
            Dim BlnUpRead As Boolean = False  '更新
            Dim ClsUpInfo As NSD_CopyFileInfo = Nothing
            Dim BlnStopCopy As NSDFileCopy_EndStyle = NSDFileCopy_EndStyle.NoErr
            Try
                ClsUpInfo = CType(Ar.AsyncState, NSD_CopyFileInfo)
                ' EndRead returns the number of bytes placed in DataBuff. This count is later used
                ' both as the write length and, in EndWriteCallback, as the amount Offset grows
                ' by.
                ClsUpInfo.Lng_ReadSize = ClsUpInfo.FS_Source.EndRead(Ar)

                Dim BlnStop As Boolean = False
                Try
                    ' Zero bytes means end of file. Exit Sub still runs the outer Finally, which
                    ' finishes the copy with the NoErr end style.
                    If ClsUpInfo.Lng_ReadSize = 0 Then
                        '読み込み完了
                        BlnUpRead = True
                        Exit Sub
                    End If

                    With ClsUpInfo

                        ' A missing destination stream ends the copy as ErrStop instead of
                        ' writing.
                        If .FS_Destination Is Nothing Then
                            BlnUpRead = True
                            BlnStopCopy = NSDFileCopy_EndStyle.ErrStop
                            Exit Sub
                        End If

                        ' Writes exactly the bytes read, from the start of the shared buffer. No
                        ' new read starts until EndWriteCallback runs, so the buffer is not
                        ' overwritten while the write is pending.
                        .FS_Destination.BeginWrite(.DataBuff, 0, CInt(.Lng_ReadSize), AddressOf EndWriteCallback, ClsUpInfo)

                    End With
                Catch ex As Exception
                    ' A failure to start the write ends the copy as ErrStop.
                    BlnUpRead = True
                    BlnStopCopy = NSDFileCopy_EndStyle.ErrStop
                Finally

                End Try


            Catch ex As Exception
                BlnUpRead = True
                BlnStopCopy = NSDFileCopy_EndStyle.ErrStop
            Finally
                ' BlnUpRead stays False only when a write was started, because then
                ' EndWriteCallback continues the chain.
                If BlnUpRead = True Then
                    Call EndReadWriteCallback(ClsUpInfo, BlnStopCopy)
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Completion of a write. It advances progress, notifies controls and subscribers, checks
        ''' for stop requests and then either reads the next chunk or ends the copy.
        ''' </summary>
        Private Sub EndWriteCallback(Ar As IAsyncResult)
            Dim BlnUpRead As Boolean = False  '更新
            Dim ClsUpInfo As NSD_CopyFileInfo = Nothing
            Dim BlnStopCopy As NSDFileCopy_EndStyle = NSDFileCopy_EndStyle.NoErr
            Try
                ClsUpInfo = CType(Ar.AsyncState, NSD_CopyFileInfo)
                ClsUpInfo.FS_Destination.EndWrite(Ar)

                Dim BlnStop As Boolean = False
                Try
                    With ClsUpInfo
                        ' Offset is the running count of bytes written. For example, chunks of
                        ' 4,096 and 1,000 bytes from a 5,096-byte file leave Offset at 5,096,
                        ' equal to SourceFileSize.
                        .Offset = .Offset + ClsUpInfo.Lng_ReadSize

                        Try
                            ' UI update errors are caught here so that a control problem does not
                            ' stop the copy.
                            If Not (ClsUpInfo.Control Is Nothing) AndAlso _
                               ClsUpInfo.Control.Control.Count > 0 Then

                                Dim TmpColTempCtl As ArrayList = ClsUpInfo.Control.Control
                                For IntCategory As Integer = 0 To TmpColTempCtl.Count - 1
                                    Select Case CType(TmpColTempCtl(IntCategory), NSD_DispControl).Int_ControlKind
                                        Case NSD_DispControl_ControlKind.NotSelect, _
                                            NSD_DispControl_ControlKind.SelectCopyFile
                                            If Not (CType(TmpColTempCtl(IntCategory), NSD_DispControl).Obj_Control Is Nothing) Then
                                                With CType(TmpColTempCtl(IntCategory), NSD_DispControl)
                                                    ' Marshals SetControl_CopyFile to the form's thread,
                                                    ' because this callback runs on the thread that
                                                    ' completed the write. Only the first matching entry
                                                    ' triggers it; the handler updates every entry.
                                                    .Obj_Control.Parent.FindForm.Invoke( _
                                                        New SetControlCopyFileHandler(AddressOf SetControl_CopyFile), _
                                                        ClsUpInfo)
                                                End With
                                                GoTo Loop_for_TmpColCtl
                                            End If
                                    End Select
                                Next IntCategory
                            End If
Loop_for_TmpColCtl:
                        Catch ex As Exception
                        End Try

                        ' Instance_Event_CopyFileDataWrite holds registrations keyed by source and
                        ' destination path. Only the one whose paths match this copy is notified.
                        If Me.Instance_Event_CopyFileDataWrite.Count > 0 Then
                            Dim ClsTmpEvent As NSDCopyFileEvents_Private
                            ClsTmpEvent = Me.GetEvents_Event_CopyFile(Me.Instance_Event_CopyFileDataWrite, ClsUpInfo.SourceFile, _
                                                                   ClsUpInfo.DestinationFile)
                            If Not (ClsTmpEvent Is Nothing) Then
                                If Not (ClsTmpEvent.IntCls_Instance_Event_Handler Is Nothing) Then
                                    ' The matching registration's handler is attached just for
                                    ' this raise and removed right after it, so the raise reaches
                                    ' it along with any handler already attached to the event.
                                    AddHandler Me.Event_CopyFileDataWrite, ClsTmpEvent.IntCls_Instance_Event_Handler

                                    '--イベント引数クラス作成-----------------------------------------------
                                    Try
                                        Dim ClsTmpEvArgs As New NSDFileCopyEventArgs( _
                                               ClsUpInfo.SourceFileSize, _
                                               ClsUpInfo.Offset, _
                                               NSDFileCopy_EndStyle.Running, _
                                               ClsUpInfo.Obj_Source)

                                        ' Raised on the callback thread, not marshalled to a form.
                                        ' The sender is Nothing, and the arguments carry the total
                                        ' size, the bytes written so far and the Running end
                                        ' style.
                                        RaiseEvent Event_CopyFileDataWrite(Nothing, ClsTmpEvArgs)

                                        ' A handler asks to cancel by setting SearchStop, which
                                        ' ends the copy as UserStop after this write.
                                        If (ClsTmpEvArgs.SearchStop = True) Then
                                            BlnStop = True
                                            BlnStopCopy = NSDFileCopy_EndStyle.UserStop
                                        End If

                                        ClsTmpEvArgs = Nothing
                                    Catch ex As Exception
                                    Finally

                                    End Try
                                    '--------------------------------------------------------------------------

                                    '--イベントハンドル削除-------------------------------------------------
                                    RemoveHandler Me.Event_CopyFileDataWrite, ClsTmpEvent.IntCls_Instance_Event_Handler
                                    '--------------------------------------------------------------------------
                                End If
                            End If
                        End If

                        ' The flag is read after every write, so an external stop takes effect at
                        ' the next chunk boundary rather than mid-write.
                        If Me.BlnCls_StopCopyFile = True Then
                            '外部からの停止命令が発行している
                            BlnStop = True
                            BlnStopCopy = NSDFileCopy_EndStyle.UserStop
                        End If

                        ' Continuing reads at most MaxReadSize bytes into DataBuff. MaxReadSize
                        ' must not exceed the buffer length.
                        If BlnStop = False Then
                            If .FS_Source Is Nothing Then
                                BlnUpRead = True
                                BlnStopCopy = NSDFileCopy_EndStyle.ErrStop
                                Exit Sub
                            End If

                            ' Starts the next read. Its completion re-enters EndReadCallback,
                            ' closing the read and write loop.
                            .FS_Source.BeginRead(.DataBuff, 0, .MaxReadSize, AddressOf EndReadCallback, ClsUpInfo)

                        Else
                            '中止命令
                            BlnUpRead = True
                        End If

                    End With

                Catch ex As Exception
                    BlnUpRead = True
                    BlnStopCopy = NSDFileCopy_EndStyle.ErrStop
                Finally

                End Try

            Catch ex As Exception
                BlnUpRead = True
                BlnStopCopy = NSDFileCopy_EndStyle.ErrStop
            Finally
                If BlnUpRead = True Then
                    Call EndReadWriteCallback(ClsUpInfo, BlnStopCopy)
                End If
            End Try

        End Sub
        ''' <summary>
        ''' Ends the copy whatever the reason. It releases the streams, copies metadata, sends the
        ''' one end notification and marks the copy as no longer running. It does nothing but clear
        ''' IntCls_CopyFileRun when given Nothing.
        ''' </summary>
        Private Sub EndReadWriteCallback(ClsVal_FileCopyInfo As NSD_CopyFileInfo, IntVal_EndStyle As NSDFileCopy_EndStyle)
            Dim TmpFileSize As Long = -1
            Dim TmpLastPoint As Long = -1

            Try
                If ClsVal_FileCopyInfo Is Nothing Then
                    Exit Sub
                End If

                With ClsVal_FileCopyInfo

                    ' Both streams are closed before the destination is inspected, so FileInfo
                    ' sees the final length and the file is no longer held open when its times and
                    ' attributes are set.
                    If Not (.FS_Source Is Nothing) Then
                        With .FS_Source
                            .Close()
                            .Dispose()
                        End With

                        .FS_Source = Nothing
                    End If

                    If Not (.FS_Destination Is Nothing) Then
                        With .FS_Destination
                            .Close()
                            .Dispose()
                        End With

                        .FS_Destination = Nothing

                    End If

                End With

                '完了時間属性のコピー
                Dim TgInfo As New FileInfo(ClsVal_FileCopyInfo.SourceFile)
                ' Metadata is copied only when the on-disk lengths match. A user stop or error
                ' partway through leaves a shorter destination with its own times and attributes.
                Dim CrInfo As New System.IO.FileInfo(ClsVal_FileCopyInfo.DestinationFile)
                If TgInfo.Length = CrInfo.Length Then
                    ' Each metadata step has its own Try, so a failure in one still lets the later
                    ' ones run.
                    Try
                        CrInfo.CreationTimeUtc = TgInfo.CreationTimeUtc
                    Catch ex As Exception
                    End Try
                    Try
                        CrInfo.LastWriteTimeUtc = TgInfo.LastWriteTimeUtc
                    Catch ex As Exception
                    End Try

                    Try
                        CrInfo.SetAccessControl(TgInfo.GetAccessControl)
                    Catch ex As Exception
                    End Try

                    Try
                        CrInfo.Attributes = TgInfo.Attributes
                    Catch ex As Exception
                    End Try
                End If

                ' Captured only after every earlier step succeeds. If an exception occurs first,
                ' the end event reports -1 for both the size and the last position.
                TmpFileSize = ClsVal_FileCopyInfo.SourceFileSize
                TmpLastPoint = ClsVal_FileCopyInfo.Offset

            Catch ex As Exception
            Finally
                ' The end notification runs in Finally, so subscribers hear about errors raised
                ' during cleanup as well as about normal completion.
                Try
                    Dim obj_Tsource As Object = Nothing
                    If Not (ClsVal_FileCopyInfo Is Nothing) Then
                        obj_Tsource = ClsVal_FileCopyInfo.Obj_Source
                        '--終了時イベント---------------------------------------------------
                        If Me.Instance_Event_CopyFileEnd.Count > 0 Then
                            Dim ClsTmpEvent As NSDCopyFileEvents_Private
                            ' Looks up the registration for this source and destination pair, the
                            ' same way the per-write event does.
                            ClsTmpEvent = Me.GetEvents_Event_CopyFile(Instance_Event_CopyFileEnd, ClsVal_FileCopyInfo.SourceFile, _
                                                                   ClsVal_FileCopyInfo.DestinationFile)
                            If Not (ClsTmpEvent Is Nothing) Then
                                If Not (ClsTmpEvent.IntCls_Instance_Event_Handler Is Nothing) Then
                                    ' The handler is attached only for this single raise.
                                    ' Exceptions thrown by it are swallowed.
                                    AddHandler Event_CopyFileEnd, ClsTmpEvent.IntCls_Instance_Event_Handler

                                    '--イベント引数クラス作成-----------------------------------------------
                                    Dim ClsTmpEvArgs As New NSDFileCopyEventArgs( _
                                           TmpFileSize, _
                                           TmpLastPoint, _
                                           IntVal_EndStyle, _
                                           obj_Tsource)

                                    Try
                                        ' The end arguments report the captured size and offset
                                        ' plus the end style. For example, a 10,000-byte copy
                                        ' stopped after 4,096 bytes gives (10000, 4096, UserStop).
                                        RaiseEvent Event_CopyFileEnd(Nothing, ClsTmpEvArgs)
                                    Catch ex As Exception
                                    End Try

                                    ClsTmpEvArgs = Nothing
                                    '--------------------------------------------------------------------------

                                    '--イベントハンドル削除-------------------------------------------------
                                    RemoveHandler Event_CopyFileEnd, ClsTmpEvent.IntCls_Instance_Event_Handler
                                    '--------------------------------------------------------------------------
                                End If

                                '送信完了したイベントクラスを削除
                                Instance_Event_CopyFileEnd.Remove(ClsTmpEvent)

                            End If
                        End If
                        '------------------------------------------------------------------------------------
                    End If
                    ' Cleared even when the info was Nothing or an exception occurred, so a new
                    ' copy is not blocked by a failed one.
                    IntCls_CopyFileRun = 0
                Catch ex As Exception
                Finally
                End Try

            End Try
        End Sub
        ''' <summary>
        ''' Linear search that returns the first registration whose source and destination strings
        ''' both equal the given paths. Returns Nothing when the list is Nothing, holds no match, or
        ''' an item cannot be cast.
        ''' </summary>
        Private Function GetEvents_Event_CopyFile(List As ArrayList, StrVal_SourcePath As String, _
                                           StrVal_Destination As String) As NSDCopyFileEvents_Private
            Dim ClsReturn As NSDCopyFileEvents_Private = Nothing

            Try
                If Not (List Is Nothing) Then

                    ' Every item must be an NSDCopyFileEvents_Private; a different type throws and
                    ' yields Nothing.
                    For Each Tmp_Event As NSDCopyFileEvents_Private In List
                        If Tmp_Event.Str_SourceName = StrVal_SourcePath AndAlso _
                           Tmp_Event.Str_Destinaton = StrVal_Destination Then
                            ClsReturn = Tmp_Event
                            GoTo End_Function
                        End If
                    Next

                End If
End_Function:
            Catch ex As Exception
            End Try
            Return ClsReturn
        End Function

        ''' <summary>
        ''' Runs on the form's thread after each write and refreshes every bound control of a
        ''' copy-related kind from Offset and SourceFileSize.
        ''' </summary>
        Public Sub SetControl_CopyFile(ClsVal_CopyInfo As NSD_CopyFileInfo)
            Try
                With ClsVal_CopyInfo
                    Dim TmpColTempCtl As ArrayList = .Control.Control

                    For IntCategory As Integer = 0 To TmpColTempCtl.Count - 1
                        If Not (CType(TmpColTempCtl(IntCategory), NSD_DispControl).Obj_Control Is Nothing) Then

                            Select Case CType(TmpColTempCtl(IntCategory), NSD_DispControl).Int_ControlKind
                                Case NSD_DispControl_ControlKind.NotSelect, _
                                    NSD_DispControl_ControlKind.SelectCopyFile
                                    With CType(TmpColTempCtl(IntCategory), NSD_DispControl)
                                        Select Case .Int_ControlStyle
                                            Case NSD_DispControl_Style.ProgressBar
                                                ' The control is held as Object, so Value and
                                                ' Maximum are resolved by late binding and work with
                                                ' any control that exposes those members.
                                                Dim TmpProBar As Object
                                                TmpProBar = .Obj_Control
                                                ' When all bytes are written the bar jumps to
                                                ' Maximum. Otherwise it moves up one step per write,
                                                ' capped at Maximum.
                                                If ClsVal_CopyInfo.Offset = ClsVal_CopyInfo.SourceFileSize Then
                                                    '正常終了
                                                    TmpProBar.Value = TmpProBar.Maximum
                                                Else
                                                    ' One step per chunk fits the Maximum from
                                                    ' SetControlInit_CopyFile. For example, 10,000 bytes
                                                    ' with a 4,096-byte buffer gives Maximum 3; the
                                                    ' first write sets Value to 1 and the last write
                                                    ' sets it to 3.
                                                    If TmpProBar.Value < TmpProBar.Maximum Then
                                                        TmpProBar.Value = TmpProBar.Value + 1
                                                    End If
                                                End If
                                                TmpProBar = Nothing
                                            Case NSD_DispControl_Style.ChangeText
                                                Dim IntTmpTextMode As Integer = 0
                                                ' Both counts are formatted by GetDisp_Text, and the
                                                ' IntTmpTextMode value after these calls chooses the
                                                ' layout. Mode values other than 1 to 4 leave the
                                                ' text unchanged.
                                                Dim StrTmpInText As String = .GetDisp_Text(ClsVal_CopyInfo.Offset, _
                                                     IntTmpTextMode)
                                                Dim StrTmpOutText As String = .GetDisp_Text(ClsVal_CopyInfo.SourceFileSize, _
                                                     IntTmpTextMode)
                                                ' Mode 1 shows "done/total", mode 2 only the total
                                                ' and mode 3 only the amount done, each between the
                                                ' source text, prefix and suffix.
                                                Select Case IntTmpTextMode
                                                    Case 1
                                                        .Obj_Control.Text = .Str_SourceText + .Str_AddBeforeText + _
                                                            StrTmpInText + "/" + StrTmpOutText + .Str_AddAfterText
                                                    Case 2
                                                        .Obj_Control.Text = .Str_SourceText + .Str_AddBeforeText + _
                                                            StrTmpOutText + .Str_AddAfterText
                                                    Case 3
                                                        .Obj_Control.Text = .Str_SourceText + .Str_AddBeforeText + _
                                                            StrTmpInText + .Str_AddAfterText
                                                    Case 4  '%表示
                                                        ' Percentage truncated by Fix, and 0 for an empty
                                                        ' source to avoid dividing by zero. For example,
                                                        ' 9,999 of 10,000 bytes shows 99 and 2,500 of 10,000
                                                        ' shows 25.
                                                        .Obj_Control.Text = .Str_SourceText + .Str_AddBeforeText + _
                                                            CStr(If(ClsVal_CopyInfo.SourceFileSize = 0, 0, Fix(CDbl(ClsVal_CopyInfo.Offset) / CDbl(ClsVal_CopyInfo.SourceFileSize) * 100))) + _
                                                            .Str_AddAfterText
                                                End Select
                                        End Select
                                    End With
                            End Select
                        End If
                    Next IntCategory

                End With

            Catch ex As Exception
            Finally
            End Try

        End Sub
        ''' <summary>
        ''' Prepares each copy-related control: progress bars get their range and text controls get
        ''' their base text.
        ''' </summary>
        Public Sub SetControlInit_CopyFile(ClsVal_CopyInfo As NSD_CopyFileInfo)
            Try
                With ClsVal_CopyInfo

                    Dim TmpColTempCtl As ArrayList = .Control.Control

                    For IntCategory As Integer = 0 To TmpColTempCtl.Count - 1
                        If Not (CType(TmpColTempCtl(IntCategory), NSD_DispControl).Obj_Control Is Nothing) Then

                            Select Case CType(TmpColTempCtl(IntCategory), NSD_DispControl).Int_ControlKind
                                Case NSD_DispControl_ControlKind.NotSelect, _
                                    NSD_DispControl_ControlKind.SelectCopyFile
                                    With CType(TmpColTempCtl(IntCategory), NSD_DispControl)
                                        Select Case .Int_ControlStyle
                                            Case NSD_DispControl_Style.ProgressBar
                                                'プログレスバーの初期化
                                                Dim TmpProBar As Object
                                                TmpProBar = .Obj_Control
                                                TmpProBar.Minimum = 0
                                                TmpProBar.Value = 0
                                                ' One step per buffer-sized chunk plus one. For
                                                ' example, SourceFileSize 8,192 with a 4,096-byte
                                                ' buffer gives Fix(2) + 1 = 3. DataBuff must already
                                                ' be allocated, or the exception leaves the controls
                                                ' partly initialised.
                                                TmpProBar.Maximum = Fix(CDbl(ClsVal_CopyInfo.SourceFileSize) / CDbl(ClsVal_CopyInfo.DataBuff.Length)) + 1
                                                TmpProBar = Nothing

                                            Case NSD_DispControl_Style.ChangeText
                                                '一行テキストの初期化
                                                .Obj_Control.Text = .Str_SourceText

                                        End Select
                                    End With
                            End Select

                        End If
                    Next IntCategory

                End With

            Catch ex As Exception
            Finally
            End Try

        End Sub
#End Region
    End Class
End Class
