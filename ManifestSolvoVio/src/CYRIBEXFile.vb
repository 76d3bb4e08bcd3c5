' Copies a folder tree by responding to callbacks from a file-and-folder listing. Each listed
' folder is mapped under the destination root and, in CreateAll style, created. Each listed file
' is copied by its own NSDCopyFile, and the end-of-search callback waits for outstanding copies
' before raising the final event. The callbacks share Interlocked counters for in-flight, copied
' and skipped files, along with a stop flag and an end style where the first value wins. Any
' listener can halt the run by setting SearchStop on its arguments; after that, later callbacks
' only pass the stop along, and the end callback detaches the run's handlers.
Option Explicit On

Imports System.IO
Imports System.Threading

Partial Public Class NSDFile
    Implements IDisposable

    Partial Public Class NSDCopyFolder
        Implements IDisposable

        ''' <summary>
        ''' ファイルデータ書込みイベントのハンドラー登録
        ''' </summary>
        Private Sub AddHandler_Event_CopyFolder_FileDataWrite(ByVal Ev As NSDFile.NSDCopyFile.FileCopyEventHandler)

            Try

                ' A Nothing argument leaves the event without a subscriber, and any exception is
                ' swallowed, so registration never throws to the caller.
                If Ev IsNot Nothing Then
                    ' The delegate is kept in a field so that the same instance can later be
                    ' passed to RemoveHandler, which only detaches a delegate equal to the one
                    ' that was added.
                    IntCls_Instance_Event_CopyFolder_FileDataWrite = Ev
                    AddHandler Event_CopyFolder_FileDataWrite, IntCls_Instance_Event_CopyFolder_FileDataWrite
                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' ファイル複製終了イベントのハンドラー登録
        ''' </summary>
        Private Sub AddHandler_Event_CopyFolder_FileCopyEnd(ByVal Ev As NSDFile.NSDCopyFile.FileCopyEventHandler)

            Try

                If Ev IsNot Nothing Then
                    IntCls_Instance_Event_CopyFolder_FileCopyEnd = Ev
                    AddHandler Event_CopyFolder_FileCopyEnd, IntCls_Instance_Event_CopyFolder_FileCopyEnd
                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' フォルダー1件終了イベントのハンドラー登録
        ''' </summary>
        Private Sub AddHandler_Event_CopyFolderOneFolderEnd(ByVal Ev As NSDFile.NSDCopyFolder.CopyFolderEventHandler)

            Try

                If Ev IsNot Nothing Then
                    IntCls_Instance_Event_CopyFolderOneFolderEnd = Ev
                    AddHandler Event_CopyFolderOneFolderEnd, IntCls_Instance_Event_CopyFolderOneFolderEnd
                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' フォルダー複製終了イベントのハンドラー登録
        ''' </summary>
        Private Sub AddHandler_Event_CopyFolderEnd(ByVal Ev As NSDFile.NSDCopyFolder.CopyFolderEventHandler)

            Try

                If Ev IsNot Nothing Then
                    IntCls_Instance_Event_CopyFolderEnd = Ev
                    AddHandler Event_CopyFolderEnd, IntCls_Instance_Event_CopyFolderEnd
                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' ファイル1件追加イベントのハンドラー解除
        ''' </summary>
        Private Sub RemoveHandler_Event_CopyFolderOneAdd()

            Try

                ' Detaching uses the stored delegate instance, and the field is then cleared, so a
                ' second call finds Nothing and does nothing.
                If IntCls_Instance_Event_CopyFolderOneAdd IsNot Nothing Then
                    RemoveHandler Event_CopyFolderOneAdd, IntCls_Instance_Event_CopyFolderOneAdd
                    IntCls_Instance_Event_CopyFolderOneAdd = Nothing
                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' ファイルデータ書込みイベントのハンドラー解除
        ''' </summary>
        Private Sub RemoveHandler_Event_CopyFolder_FileDataWrite()

            Try

                If IntCls_Instance_Event_CopyFolder_FileDataWrite IsNot Nothing Then
                    RemoveHandler Event_CopyFolder_FileDataWrite, IntCls_Instance_Event_CopyFolder_FileDataWrite
                    IntCls_Instance_Event_CopyFolder_FileDataWrite = Nothing
                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' ファイル複製終了イベントのハンドラー解除
        ''' </summary>
        Private Sub RemoveHandler_Event_CopyFolder_FileCopyEnd()

            Try

                If IntCls_Instance_Event_CopyFolder_FileCopyEnd IsNot Nothing Then
                    RemoveHandler Event_CopyFolder_FileCopyEnd, IntCls_Instance_Event_CopyFolder_FileCopyEnd
                    IntCls_Instance_Event_CopyFolder_FileCopyEnd = Nothing
                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' フォルダー1件終了イベントのハンドラー解除
        ''' </summary>
        Private Sub RemoveHandler_Event_CopyFolderOneFolderEnd()

            Try

                If IntCls_Instance_Event_CopyFolderOneFolderEnd IsNot Nothing Then
                    RemoveHandler Event_CopyFolderOneFolderEnd, IntCls_Instance_Event_CopyFolderOneFolderEnd
                    IntCls_Instance_Event_CopyFolderOneFolderEnd = Nothing
                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' フォルダー複製終了イベントのハンドラー解除
        ''' </summary>
        Private Sub RemoveHandler_Event_CopyFolderEnd()

            Try

                If IntCls_Instance_Event_CopyFolderEnd IsNot Nothing Then
                    RemoveHandler Event_CopyFolderEnd, IntCls_Instance_Event_CopyFolderEnd
                    IntCls_Instance_Event_CopyFolderEnd = Nothing
                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' ファイル1件取得時のコールバック（ファイル複製）
        ''' </summary>
        Private Sub CopyFolder_OneFileCallBack(ByVal sender As Object, ByVal e As NSDFile.NSDFileFolderListEventArgs)

            Try

                Dim Cls_EventArgs As NSDFile.NSDCopyFolder.NSDCopyFolderEventArgs
                Dim Fi_Source As FileInfo
                Dim Str_Destination As String
                Dim Str_SubPath As String
                Dim Cls_SkipInfo As NSDFile.NSDCopyFolder.NSD_CopyFolderInfo
                Dim Cls_CopyFile As NSDFile.NSDCopyFile
                Dim Cls_ExistsInfo As NSDFile.NSDCopyFolder.NSD_CopyFolderInfo

                If Not BlnCls_StopCopyFolder Then

                    ' Set before the wait and cleared at the end of the file step, or in the
                    ' Catch when the step fails.
                    ' CopyFolder_EndCallBack waits on this flag, so the end event cannot fire
                    ' while a file has been found but not yet counted in
                    ' IntCls_CopyFolder_CopyFileCounter.
                    BlnCls_CopyFolder_WaiteCopyFile = True

                    '同時複製数の上限に達している間は待機
                    If IntCls_CopyFolder_Copy_SimultaneouslyCounter > 0 Then
                        ' The loop waits while the in-flight count has reached the limit. For
                        ' example, with a limit of 3 it waits at 3 copies and continues at 2. A
                        ' count of 0 always passes, so a file is never blocked when no copy is
                        ' running.
                        Do While IntCls_CopyFolder_CopyFileCounter <> 0 AndAlso _
                                IntCls_CopyFolder_CopyFileCounter >= IntCls_CopyFolder_Copy_SimultaneouslyCounter
                            Thread.Sleep(IntCls_CopyFolder_CheckWaiteTime)
                        Loop
                    End If

                    With e

                        ' The listed path is resolved through Cls_File.GetRunFileName before
                        ' FileInfo normalises it into FullName, which the relative path below is
                        ' cut from.
                        Fi_Source = New FileInfo(Cls_File.GetRunFileName(e.AddPath))
                        ' The path relative to the source root comes from removing the first
                        ' IntCls_CopyFolder_Source_RootFolderLength characters. For example, if
                        ' that length is 6 for "C:\src", then "C:\src\a\b.txt" gives "\a\b.txt",
                        ' and destination root "D:\dst" then gives "D:\dst\a\b.txt".
                        Str_SubPath = Fi_Source.FullName.Substring(IntCls_CopyFolder_Source_RootFolderLength)
                        Str_Destination = StrCls_CopyFolder_Destination_RootFolder & Str_SubPath

                        Cls_EventArgs = New NSDFile.NSDCopyFolder.NSDCopyFolderEventArgs( _
                                Fi_Source.FullName, Str_Destination, NSDFile.NSDCopyFile.NSDFileCopy_EndStyle.NoErr)

                        ' Listeners can set SkipFile to pass over this file or SearchStop to end
                        ' the run. Both flags are read back from the same argument object right
                        ' after the event.
                        RaiseEvent Event_CopyFolderOneAdd(Me, Cls_EventArgs)

                        ' A skipped file is counted and reported as progress without being copied,
                        ' so it never touches the in-flight counter.
                        If Cls_EventArgs.SkipFile Then

                            Interlocked.Increment(IntCls_SkipFileCount)

                            Cls_SkipInfo = New NSDFile.NSDCopyFolder.NSD_CopyFolderInfo
                            Cls_SkipInfo.Int_FileCount = IntCls_CopyFileCount
                            Cls_SkipInfo.Int_SkipFileCount = IntCls_SkipFileCount
                            Cls_SkipInfo.Int_AllFileCount = IntCls_AllFileCount
                            SetControl_CopyFolder(Cls_SkipInfo)

                        ElseIf Not Cls_EventArgs.SearchStop AndAlso Not BlnCls_StopCopyFolder Then

                            ' The in-flight count goes up before the copy starts so that the
                            ' throttle loop and CopyFolder_EndCallBack both see it.
                            ' CopyFolder_CopyFileEndCallback lowers it again.
                            Interlocked.Increment(IntCls_CopyFolder_CopyFileCounter)

                            Cls_CopyFile = New NSDFile.NSDCopyFile

                            ' In CreateFileFolder style, folders are only made as files need them,
                            ' so the copy is asked to bring the source folder's attributes along.
                            If IntCls_CreateFolderStyle = NSDFile.NSDCopyFolder.NSD_CREATE_FOLDER_STYLE.CreateFileFolder Then
                                Cls_CopyFile.CopySourceFolderAttributes = True
                            End If

                            Cls_CopyFile.CopyDestinationOverWriteNoErr = BlnCls_OverWriteFileErrSkip

                            ' Progress for each chunk and completion of the file come back through
                            ' CopyFolder_CopyFileDataWriteCallback and
                            ' CopyFolder_CopyFileEndCallback, which carry them to this class's own
                            ' events and counters.
                            If Not Cls_CopyFile.CopyFile(Fi_Source.FullName, Str_Destination, _
                                    BlnCls_OverWrite, BlnCls_OverWriteReadOnly, _
                                    New NSDFile.NSDCopyFile.FileCopyEventHandler(AddressOf CopyFolder_CopyFileDataWriteCallback), _
                                    New NSDFile.NSDCopyFile.FileCopyEventHandler(AddressOf CopyFolder_CopyFileEndCallback), _
                                    Cls_DispControl, Cls_CopyFile) Then

                                ' When the copy returns False because the destination exists and
                                ' overwriting, or overwriting read-only files, is not allowed, the
                                ' unchanged counts are still pushed to the display unless the
                                ' listing has been stopped.
                                If Cls_CopyFile.IsDestinationFileExists Then
                                    If Not BlnCls_OverWrite OrElse Not BlnCls_OverWriteReadOnly Then
                                        If Not e.SearchStop Then

                                            Cls_ExistsInfo = New NSDFile.NSDCopyFolder.NSD_CopyFolderInfo
                                            Cls_ExistsInfo.Int_FileCount = IntCls_CopyFileCount
                                            Cls_ExistsInfo.Int_SkipFileCount = IntCls_SkipFileCount
                                            Cls_ExistsInfo.Int_AllFileCount = IntCls_AllFileCount
                                            SetControl_CopyFolder(Cls_ExistsInfo)

                                        End If
                                    End If
                                End If

                            End If

                        Else

                            ' Reached when a listener asked for SearchStop or the stop flag was
                            ' set during the event. The listing is halted and UserStop is recorded
                            ' if no error came first.
                            StopSet_GetFileCallback(e)

                        End If

                        ' Cleared only after the file has either been skipped, handed to a copy or
                        ' turned into a stop, which lets CopyFolder_EndCallBack stop waiting.
                        BlnCls_CopyFolder_WaiteCopyFile = False

                        Cls_EventArgs = Nothing
                        Fi_Source = Nothing

                    End With

                Else

                    ' Once stopped, every further file callback only tells the listing to stop and
                    ' copies nothing.
                    StopSet_GetFileCallback(e)

                End If

            Catch ex As Exception

                ' Without this, a failure in the file step would leave the flag set, and
                ' CopyFolder_EndCallBack would wait forever.
                BlnCls_CopyFolder_WaiteCopyFile = False

            End Try

        End Sub

        ''' <summary>
        ''' フォルダー1件取得時のコールバック（フォルダー作成）
        ''' </summary>
        Private Sub CopyFolder_OneAllFolderCallBack(ByVal sender As Object, ByVal e As NSDFile.NSDFileFolderListEventArgs)

            Try

                Dim Cls_EventArgs As NSDFile.NSDCopyFolder.NSDCopyFolderEventArgs
                Dim Di_Source As DirectoryInfo
                Dim Str_Destination As String
                Dim Str_DestinationPath As String
                Dim Str_SubPath As String
                Dim Di_Destination As DirectoryInfo

                If Not BlnCls_StopCopyFolder Then

                    With e

                        Di_Source = New DirectoryInfo(.AddPath)

                        Str_SubPath = Di_Source.FullName

                        ' A folder path shorter than the root length maps to an empty relative
                        ' path, so it lands on the destination root itself. For example, if the
                        ' root length is 7 for "C:\src\", then "C:\src" at 6 characters maps to
                        ' the root.
                        If Str_SubPath.Length < IntCls_CopyFolder_Source_RootFolderLength Then
                            Str_SubPath = ""
                        Else
                            Str_SubPath = Str_SubPath.Substring(IntCls_CopyFolder_Source_RootFolderLength)
                        End If

                        Str_DestinationPath = StrCls_CopyFolder_Destination_RootFolder & Str_SubPath
                        Str_Destination = Str_DestinationPath

                        ' Only CreateAll style makes every folder here, including empty ones.
                        ' Other styles leave creation to the file copies, and the event then
                        ' reports the computed destination path instead.
                        If IntCls_CreateFolderStyle = NSDFile.NSDCopyFolder.NSD_CREATE_FOLDER_STYLE.CreateAll Then

                            Di_Destination = New DirectoryInfo(Str_DestinationPath)
                            Di_Destination.Create()
                            ' The folder's attributes are copied after Create, so an existing
                            ' destination folder also takes on the source folder's attributes.
                            Di_Destination.Attributes = Di_Source.Attributes
                            Str_Destination = Di_Destination.FullName

                        End If

                        ' The event carries the end style recorded so far, so listeners can see an
                        ' earlier error or stop.
                        Cls_EventArgs = New NSDFile.NSDCopyFolder.NSDCopyFolderEventArgs( _
                                Di_Source.FullName, Str_Destination, IntCls_CopyFolder_EndStyle)

                        RaiseEvent Event_CopyFolderOneFolderEnd(Me, Cls_EventArgs)

                        ' Listeners stop the run by setting SearchStop on the event arguments. The
                        ' listing is then halted through its own argument object.
                        If Cls_EventArgs.SearchStop Then
                            StopSet_GetFileCallback(e)
                        End If

                        Cls_EventArgs = Nothing

                    End With

                Else

                    StopSet_GetFileCallback(e)

                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' 検索終了時のコールバック（複製終了待ち）
        ''' </summary>
        Private Sub CopyFolder_EndCallBack(ByVal sender As Object, ByVal e As NSDFile.NSDFileFolderListEventArgs)

            Try

                Dim Cls_EventArgs As NSDFile.NSDCopyFolder.NSDCopyFolderEventArgs

                ' No wait or end event happens without a listing object, but the Finally block
                ' still cleans up.
                If Cls_FileAndFolder_GetList IsNot Nothing Then

                    ' The loop waits until no copy is in flight and no file step is between being
                    ' found and being counted. Only then are the counts and end style final.
                    Do While IntCls_CopyFolder_CopyFileCounter > 0 OrElse BlnCls_CopyFolder_WaiteCopyFile
                        Thread.Sleep(IntCls_CopyFolder_CheckWaiteTime)
                    Loop

                    ' The final event has no paths and carries the first end style recorded, or
                    ' NoErr if nothing failed or stopped.
                    Cls_EventArgs = New NSDFile.NSDCopyFolder.NSDCopyFolderEventArgs( _
                            Nothing, Nothing, IntCls_CopyFolder_EndStyle)

                    RaiseEvent Event_CopyFolderEnd(Me, Cls_EventArgs)

                    Cls_EventArgs = Nothing

                End If

            Catch ex As Exception

            Finally

                ' Runs on every path, including exceptions, so the list collections are always
                ' released and the run's handlers detached.
                If Cls_FileAndFolder_GetList IsNot Nothing Then
                    Cls_FileAndFolder_GetList.Dispose_GetFileList_Collections()
                End If
                Call RemoveHandler_Event_CopyFolderOneAdd()
                Call RemoveHandler_Event_CopyFolder_FileDataWrite()
                Call RemoveHandler_Event_CopyFolder_FileCopyEnd()
                Call RemoveHandler_Event_CopyFolderOneFolderEnd()
                Call RemoveHandler_Event_CopyFolderEnd()
                IntCls_CopyFolderRun = NSD_File_Run_Style.NotRunning

            End Try

        End Sub

        ''' <summary>
        ''' ファイルデータ書込み時のコールバック
        ''' </summary>
        Public Sub CopyFolder_CopyFileDataWriteCallback(ByVal sender As Object, ByVal e As NSDFile.NSDCopyFile.NSDFileCopyEventArgs)

            Try

                Dim Cls_EventArgs As NSDFile.NSDCopyFile.NSDFileCopyEventArgs

                If Not BlnCls_StopCopyFolder Then

                    ' A new argument object is built so that a listener's SearchStop can be read
                    ' back separately from the copy's own arguments.
                    Cls_EventArgs = New NSDFile.NSDCopyFile.NSDFileCopyEventArgs( _
                            e.SourceFileSize, e.CopySize, NSDFile.NSDCopyFile.NSDFileCopy_EndStyle.NoErr, e.CallbackObj)

                    ' The event is raised with a Nothing sender, so listeners must identify the
                    ' file through CallbackObj.
                    RaiseEvent Event_CopyFolder_FileDataWrite(Nothing, Cls_EventArgs)

                    ' A stop asked for during a chunk is passed to the copy's arguments, which
                    ' also sets the stop flag and records UserStop.
                    If Cls_EventArgs.SearchStop Then
                        StopSet_GetFileCallback(e)
                    End If

                    Cls_EventArgs = Nothing

                Else

                    StopSet_GetFileCallback(e)

                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' ファイル複製終了時のコールバック
        ''' </summary>
        Public Sub CopyFolder_CopyFileEndCallback(ByVal sender As Object, ByVal e As NSDFile.NSDCopyFile.NSDFileCopyEventArgs)

            Try

                Dim Cls_EventArgs As NSDFile.NSDCopyFile.NSDFileCopyEventArgs
                Dim Cls_Info As NSDFile.NSDCopyFolder.NSD_CopyFolderInfo

                ' Each finished file counts as either skipped or copied. The counts are raised
                ' before the in-flight count drops, so CopyFolder_EndCallBack never ends with a
                ' file missing from the totals.
                If e.SkipData Then
                    Interlocked.Increment(IntCls_SkipFileCount)
                Else
                    Interlocked.Increment(IntCls_CopyFileCount)
                End If

                ' Lowering the in-flight count frees a waiting file callback under the throttle
                ' and, at zero, lets the end wait move on.
                Interlocked.Decrement(IntCls_CopyFolder_CopyFileCounter)

                If Not BlnCls_StopCopyFolder Then

                    Cls_EventArgs = New NSDFile.NSDCopyFile.NSDFileCopyEventArgs( _
                            e.SourceFileSize, e.CopySize, NSDFile.NSDCopyFile.NSDFileCopy_EndStyle.NoErr, e.SkipData, e.CallbackObj)

                    RaiseEvent Event_CopyFolder_FileCopyEnd(Nothing, Cls_EventArgs)

                    ' The listener's stop request is written straight into the copy's arguments,
                    ' along with UserStop and the stop flag.
                    If Cls_EventArgs.SearchStop Then
                        e.SearchStop = True
                        SetEndStyle(NSDFile.NSDCopyFile.NSDFileCopy_EndStyle.UserStop)
                        BlnCls_StopCopyFolder = True
                    End If

                    Cls_EventArgs = Nothing

                    ' A copy error is recorded only if no end style is set yet, so a stop already
                    ' recorded as UserStop is kept. Any error also stops the run.
                    If e.EndStyle <> NSDFile.NSDCopyFile.NSDFileCopy_EndStyle.NoErr Then
                        SetEndStyle(e.EndStyle)
                        StopSet_GetFileCallback(e)
                    End If

                Else

                    StopSet_GetFileCallback(e)

                End If

                ' Progress is only reported while the run has not been stopped, because every stop
                ' path above sets e.SearchStop.
                If Not e.SearchStop Then

                    Cls_Info = New NSDFile.NSDCopyFolder.NSD_CopyFolderInfo
                    Cls_Info.Int_FileCount = IntCls_CopyFileCount
                    Cls_Info.Int_SkipFileCount = IntCls_SkipFileCount
                    Cls_Info.Int_AllFileCount = IntCls_AllFileCount
                    SetControl_CopyFolder(Cls_Info)

                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' ファイル数カウント中のコールバック
        ''' </summary>
        Private Sub CopyFolder_FileFolderCountOneFileCallBack(ByVal sender As Object, ByVal e As NSDFile.NSDFileFolderCountEventArgs)

            Try

                If Not BlnCls_StopCopyFolder Then

                    ' This limits display updates during counting to jumps of more than 50 files.
                    ' For example, after 100 was reported, 150 is ignored and 151 is shown.
                    If IntCls_AllFileCount + 50 < e.FileCount Then

                        ' Only the value shown is stored, so the next comparison is made against
                        ' the last count actually displayed.
                        IntCls_AllFileCount = e.FileCount

                        Dim Cls_Info As New NSDFile.NSDCopyFolder.NSD_CopyFolderInfo
                        Cls_Info.Int_SetNo = 1
                        Cls_Info.Int_AllFileCount = IntCls_AllFileCount
                        Cls_Info.Int_FileCount = IntCls_CopyFileCount
                        Cls_Info.Int_SkipFileCount = IntCls_SkipFileCount
                        SetControl_CopyFolder(Cls_Info)
                        Cls_Info = Nothing

                    End If

                Else

                    ' When the copy has stopped, setting SearchStop on the counting arguments
                    ' halts the count as well.
                    e.SearchStop = True

                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' ファイル数カウント終了時のコールバック
        ''' </summary>
        Private Sub CopyFolder_FileFolderCountEndCallBack(ByVal sender As Object, ByVal e As NSDFile.NSDFileFolderCountEventArgs)

            Try

                If Not BlnCls_StopCopyFolder Then

                    ' The final totals replace the 50-file steps, so the displayed total is exact
                    ' once counting ends.
                    IntCls_AllFileCount = e.FileCount
                    IntCls_AllFodlerCount = e.FolderCount

                    Dim Cls_Info As New NSDFile.NSDCopyFolder.NSD_CopyFolderInfo
                    Cls_Info.Int_SetNo = 1
                    Cls_Info.Int_AllFileCount = IntCls_AllFileCount
                    Cls_Info.Int_SkipFileCount = IntCls_SkipFileCount
                    Cls_Info.Int_FileCount = IntCls_CopyFileCount
                    SetControl_CopyFolder(Cls_Info)
                    Cls_Info = Nothing

                Else

                    e.SearchStop = True

                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' 検索停止の設定
        ''' </summary>
        Private Sub StopSet_GetFileCallback(ByVal e As Object)

            Try

                ' The argument type is Object and the property is set through late binding. Any
                ' argument type passed here therefore needs a writable SearchStop, and a failure
                ' is swallowed.
                e.SearchStop = True

                ' The separate file-and-folder count runs apart from the listing, so it is stopped
                ' through its own flag.
                If Cls_FileAndFolder_GetListFolderCount IsNot Nothing Then
                    Cls_FileAndFolder_GetListFolderCount.StopGetFileFolderCount = True
                End If

                ' Records UserStop unless a copy error has already recorded its own end style.
                ' SetEndStyle keeps whichever value came first.
                SetEndStyle(NSDFile.NSDCopyFile.NSDFileCopy_EndStyle.UserStop)

                BlnCls_StopCopyFolder = True

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' 終了状態の設定（最初の状態のみ保持）
        ''' </summary>
        Private Sub SetEndStyle(ByVal IntVal_EndStyle As NSDFile.NSDCopyFile.NSDFileCopy_EndStyle)

            Try

                ' The first value that is not NoErr is kept. For example, an error followed by
                ' UserStop leaves the error, and passing NoErr never changes anything.
                If IntCls_CopyFolder_EndStyle = NSDFile.NSDCopyFile.NSDFileCopy_EndStyle.NoErr Then
                    IntCls_CopyFolder_EndStyle = IntVal_EndStyle
                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' 表示コントロールへの進捗反映
        ''' </summary>
        Public Sub SetControl_CopyFolder(ByVal ClsVal_CF As NSDFile.NSDCopyFolder.NSD_CopyFolderInfo)

            Try

                Dim Arr_Control As ArrayList
                Dim Int_Count As Integer

                ' The method does nothing when there is no display control list or the list is
                ' empty.
                If Cls_DispControl IsNot Nothing AndAlso _
                        Cls_DispControl.Control IsNot Nothing AndAlso _
                        Cls_DispControl.Control.Count > 0 Then

                    Arr_Control = Cls_DispControl.Control

                    For Int_Count = 0 To Arr_Control.Count - 1

                        With CType(Arr_Control(Int_Count), NSDFile.NSD_DispControl)

                            ' Only entries of these two kinds are updated. Other kinds are skipped
                            ' and the search continues.
                            Select Case .Int_ControlKind

                                Case NSDFile.NSD_DispControl_ControlKind.NotSelect, _
                                        NSDFile.NSD_DispControl_ControlKind.SelectCopyFile

                                    If .Obj_Control IsNot Nothing Then

                                        ' Invoke runs SetControl_CopyFolder_Sub on the thread that
                                        ' owns the control's form and blocks the copy thread until
                                        ' the update returns.
                                        .Obj_Control.Parent.FindForm.Invoke( _
                                                New NSDFile.NSDCopyFolder.SetControlCopyFolderHandler(AddressOf SetControl_CopyFolder_Sub), _
                                                ClsVal_CF)

                                        ' Only the first matching control is updated on each call.
                                        Exit For

                                    End If

                            End Select

                        End With

                    Next

                End If

            Catch ex As Exception

            End Try

        End Sub

    End Class

End Class
