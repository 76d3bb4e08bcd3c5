' Totals the byte size, file count and folder count under a folder. It hands per-file, per-folder
' and end callbacks to an NSDFile lister and turns each callback into a FolderSizeEventHandler
' event for the caller. GetFolderSize resets the shared counters, attaches the caller's three
' handlers and starts the lister. The callbacks add to the counters, refresh any text controls on
' the form's thread, and let a handler stop the run by setting SearchStop. The end callback, or
' GetFolderSize itself when the run fails to start, raises the end event and detaches the
' handlers. NSD_DispControl formats a number for one control from a packed style value, and
' NSD_Asynchronization_DispControl holds the list of such controls.
Option Strict Off
Option Explicit On
Imports System
Imports System.IO
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices

Partial Public Class NSDFile
    Implements IDisposable

    Partial Public Class NSDFolderSize
        Implements IDisposable
        'NSDFolderSizeイベント


        ''' <summary>
        ''' フォルダーサイズ取得
        ''' </summary>
        ''' <param name="StrVal_Folder">集計元フォルダー</param>
        ''' <param name="BlnVal_SubFolder">True:サブフォルダーも含める、False:指定フォルダーのみ</param>
        ''' <param name="EventVal_GetFolderSizeOneAdd"></param>
        ''' <param name="EventVal_GetFolderSizeOneFolderAdd"></param>
        ''' <param name="EventVal_GetFolderSizeEnd"></param>
        ''' <param name="Val_Control">非同期集計値表示コントロール</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetFolderSize(ByVal StrVal_Folder As String, _
                                      ByVal BlnVal_SubFolder As Boolean, _
                                      ByVal EventVal_GetFolderSizeOneAdd As FolderSizeEventHandler, _
                                      ByVal EventVal_GetFolderSizeOneFolderAdd As FolderSizeEventHandler, _
                                      ByVal EventVal_GetFolderSizeEnd As FolderSizeEventHandler, _
                                      ByVal Val_Control As NSD_Asynchronization_DispControl) As Boolean
            ' Marks a run as active and clears any stop request left from an earlier run; the end
            ' style starts as NoErr and is replaced only by a stop, an error or a missing source
            ' folder.
            GetFolderSize = False
            IntCls_GetFolderSizeRun = 1
            BlnCls_StopGetFolderSize = False
            IntCls_EndStyle = NSDFolderSize_EndStyle.NoErr
            ' A path that is not a folder ends the call before any counter is reset or handler
            ' attached; the Finally block then reports NotSourceFolder through the end event.
            Try
                '集計元がフォルダーでない場合は、そのままFalseを返す。
                If Cls_File.IsFolder(StrVal_Folder) = False Then
                    IntCls_EndStyle = NSDFolderSize_EndStyle.NotSourceFolder
                    Exit Function
                End If
                'ファイルカウントをクリアする
                LngCls_FolderSize = 0
                ' The counters are shared fields read by every callback and by both display
                ' routines, so they are zeroed before the lister can call back, and the handlers
                ' are attached next so the first file already raises an event.
                LngCls_FolderCount = 0
                LngCls_FileCount = 0
                Call AddHandler_Event_GetFolderSizeOneAdd(EventVal_GetFolderSizeOneAdd)
                Call AddHandler_Event_GetFolderSizeOneFolderAdd(EventVal_GetFolderSizeOneFolderAdd)
                Call AddHandler_Event_GetFolderSizeEnd(EventVal_GetFolderSizeEnd)
                ' Stored so the callbacks can find the controls to refresh; each call overwrites
                ' it.
                FolderSize_Control = Val_Control
                'ファイル一覧クラス生成
                If Cls_FileAndFolder_GetList Is Nothing = False Then
                    ' A lister left from an earlier call is disposed first, so only one lister at
                    ' a time feeds callbacks into these counters.
                    Call Cls_FileAndFolder_GetList.Dispose()
                    Cls_FileAndFolder_GetList = Nothing
                End If
                ' The lister is asked for the folder's files, recursing only when BlnVal_SubFolder
                ' is True, with its three callbacks pointed at this class; its Boolean result
                ' becomes the result of GetFolderSize.
                Cls_FileAndFolder_GetList = New NSDFile

                'フォルダーサイズを取得する
                GetFolderSize = Cls_FileAndFolder_GetList.GetFileList(StrVal_Folder, _
                                                                      Nothing, _
                                                                      BlnVal_SubFolder, _
                                                                      0, _
                                                                      0, _
                                                                      FileAttributes.System, _
                                                                      AddressOf GetFolderSize_OneFileCallBack, _
                                                                      AddressOf GetFolderSize_OneFolderCallBack, _
                                                                      AddressOf GetFolderSize_EndCallBack)
            Catch ex As Exception
                ' An exception here, including one from the lister, is not rethrown; it only sets
                ' ErrStop, and the result stays False because the assignment above never
                ' completed.
                IntCls_EndStyle = NSDFolderSize_EndStyle.ErrStop
            Finally
                ' A True result leaves the handlers attached and the run flag set, since the end
                ' callback then raises the end event and detaches them; only a False result is
                ' cleaned up here.
                If GetFolderSize = False Then
                    ' A False result with no recorded reason is reported as ErrStop, so the end
                    ' event never carries NoErr for a failed run.
                    If IntCls_EndStyle = NSDFolderSize_EndStyle.NoErr Then IntCls_EndStyle = NSDFolderSize_EndStyle.ErrStop
                    'ファイル一覧クラスの生成が行われていない場合、ファイル一覧クラスのエンドは呼ばれないため
                    '本関数を抜ける際に、自クラスのエンドイベントを発生させる。
                    If Cls_FileAndFolder_GetList Is Nothing = True OrElse IntCls_EndStyle = NSDFolderSize_EndStyle.NotSourceFolder Then
                        'エンドhandlerの設定
                        Call AddHandler_Event_GetFolderSizeEnd(EventVal_GetFolderSizeEnd)
                        ' With no lister run for this call, no end callback can come, so the end event is
                        ' raised here. The end handler is attached just above because an early
                        ' exit may come before the handlers were attached. The file size in these
                        ' arguments is 0.
                        Dim E As New NSDFolderSizeEventArgs(LngCls_FileCount, 0, LngCls_FolderCount, LngCls_FolderSize, IntCls_EndStyle)
                        ' Raised before the handlers are removed below; in the reverse order the
                        ' end handler would already be detached and the caller would never hear of
                        ' the failure.
                        RaiseEvent Event_GetFolderSizeEnd(Me, E)
                        E = Nothing
                    End If
                    'イベントハンドラを削除する
                    Call RemoveHandler_Event_GetFolderSizeOneAdd()
                    ' Each remove call detaches only the delegate its add call stored, so handlers
                    ' attached to these events by other code stay in place.
                    Call RemoveHandler_Event_GetFolderSizeOneFolderAdd()
                    Call RemoveHandler_Event_GetFolderSizeEnd()
                    '実行フラグオフ
                    IntCls_GetFolderSizeRun = 0
                End If
            End Try
        End Function

#Region "handler関連の関数"
        ''' <summary>
        ''' ハンドラー追加関数
        ''' </summary>
        ''' <param name="EV"></param>
        ''' <remarks></remarks>
        Private Sub AddHandler_Event_GetFolderSizeOneAdd(ByVal EV As FolderSizeEventHandler)
            ' The delegate is kept in a field because RemoveHandler needs that same delegate
            ' later; a Nothing handler is skipped and leaves the field as it was. The field holds
            ' one delegate, so the remove call detaches only the one stored last.
            Try
                If Not EV Is Nothing Then
                    IntCls_Instance_Event_GetFolderSizeOneAdd = EV
                    AddHandler Event_GetFolderSizeOneAdd, IntCls_Instance_Event_GetFolderSizeOneAdd
                End If
            Catch ex As Exception
            Finally
            End Try
        End Sub
        ''' <summary>
        ''' Same pattern as the file handler, for the per-folder event.
        ''' </summary>
        Private Sub AddHandler_Event_GetFolderSizeOneFolderAdd(ByVal EV As FolderSizeEventHandler)
            Try
                If Not EV Is Nothing Then
                    IntCls_Instance_Event_GetFolderSizeOneFolderAdd = EV
                    AddHandler Event_GetFolderSizeOneFolderAdd, IntCls_Instance_Event_GetFolderSizeOneFolderAdd
                End If
            Catch ex As Exception
            Finally
            End Try
        End Sub
        ''' <summary>
        ''' Also called from the Finally block of GetFolderSize when a run ends before the lister
        ''' starts, so the end event can still reach the caller.
        ''' </summary>
        Private Sub AddHandler_Event_GetFolderSizeEnd(ByVal EV As FolderSizeEventHandler)
            Try
                If Not EV Is Nothing Then
                    IntCls_Instance_Event_GetFolderSizeEnd = EV
                    AddHandler Event_GetFolderSizeEnd, IntCls_Instance_Event_GetFolderSizeEnd
                End If
            Catch ex As Exception
            Finally
            End Try
        End Sub

        ''' <summary>ハンドラー削除関数
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub RemoveHandler_Event_GetFolderSizeOneAdd()
            ' Clearing the field after RemoveHandler makes a second call do nothing, whether it
            ' comes from GetFolderSize or from the end callback.
            Try
                If Not IntCls_Instance_Event_GetFolderSizeOneAdd Is Nothing Then
                    RemoveHandler Event_GetFolderSizeOneAdd, IntCls_Instance_Event_GetFolderSizeOneAdd
                    IntCls_Instance_Event_GetFolderSizeOneAdd = Nothing
                End If
            Catch ex As Exception
            Finally
            End Try
        End Sub
        ''' <summary>ハンドラー削除関数
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub RemoveHandler_Event_GetFolderSizeOneFolderAdd()
            ' Same as the file handler removal, for the per-folder event.
            Try
                If Not IntCls_Instance_Event_GetFolderSizeOneFolderAdd Is Nothing Then
                    RemoveHandler Event_GetFolderSizeOneFolderAdd, IntCls_Instance_Event_GetFolderSizeOneFolderAdd
                    IntCls_Instance_Event_GetFolderSizeOneFolderAdd = Nothing
                End If
            Catch ex As Exception
            Finally
            End Try
        End Sub
        ''' <summary>ハンドラー削除関数
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub RemoveHandler_Event_GetFolderSizeEnd()
            ' Same as the file handler removal, for the end event.
            Try
                If Not IntCls_Instance_Event_GetFolderSizeEnd Is Nothing Then
                    RemoveHandler Event_GetFolderSizeEnd, IntCls_Instance_Event_GetFolderSizeEnd
                    IntCls_Instance_Event_GetFolderSizeEnd = Nothing
                End If
            Catch ex As Exception
            Finally
            End Try
        End Sub
#End Region

#Region "フォルダーサイズ取得用コールバック関数（ファイル）"
        ''' <summary>
        ''' 子ファイルが存在する場合に呼ばれる
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub GetFolderSize_OneFileCallBack(ByVal sender As Object, ByVal e As NSDFileFolderListEventArgs)
            ' Called by the lister for each file found. Any exception, for example from reading
            ' Length, is swallowed, and that file is then neither counted nor reported.
            Try
                Dim FileSize As Long                                        '取得したファイルサイズ
                Dim Cls_FileInfo As System.IO.FileInfo                      'ファイルインフォクラス

                ' Once a stop has been requested, later callbacks add nothing; they only set
                ' StopGetFileList on the lister and record UserStop.
                Try
                    '処理停止されていない場合
                    If BlnCls_StopGetFolderSize = False Then
                        FileSize = -1
                        'サイズ加算
                        With e.List
                            ' The newest file is read from the end of e.List, so this requires the
                            ' lister to append each file to that list before calling back.
                            Cls_FileInfo = .Item(.Count - 1)
                            FileSize = Cls_FileInfo.Length
                            ' Worked example: after files of 1000 and 2500 bytes the folder size
                            ' is 3500 and the file count 2, and the event carries 2500 as this
                            ' file's size. The display is refreshed before the event, so controls
                            ' show the totals even when a handler stops the run.
                            LngCls_FolderSize += FileSize
                        End With
                        'ファイルカウントを加算
                        LngCls_FileCount += 1
                        '非同期で集計値を表示する
                        Call SetControl_FolderSize()

                        'イベントを発生させる
                        Dim E1 As New NSDFolderSizeEventArgs(LngCls_FileCount, FileSize, LngCls_FolderCount, LngCls_FolderSize, _
                                                             NSDFolderSize_EndStyle.Running)
                        ' A handler asks to stop by setting SearchStop on E1. The request is
                        ' copied to the lister's own e.SearchStop and to this class's stop flag,
                        ' so both the lister and later callbacks see it, and the end style becomes
                        ' UserStop.
                        RaiseEvent Event_GetFolderSizeOneAdd(Me, E1)
                        '停止フラグを確認し、Trueの場合にフラグをオンにする。
                        If E1.SearchStop = True Then
                            BlnCls_StopGetFolderSize = True
                            e.SearchStop = True
                            IntCls_EndStyle = NSDFolderSize_EndStyle.UserStop
                        End If
                        E1 = Nothing
                    Else
                        'ファイル一覧クラスの動作を停止する。
                        If Cls_FileAndFolder_GetList Is Nothing = False Then
                            Cls_FileAndFolder_GetList.StopGetFileList = True
                        End If
                        IntCls_EndStyle = NSDFolderSize_EndStyle.UserStop
                    End If
                Catch ex As Exception

                End Try
            Finally
            End Try
        End Sub
#End Region

#Region "フォルダーサイズ取得用コールバック関数（フォルダー）"
        ''' <summary>
        ''' 子フォルダーが存在する場合に呼ばれる
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub GetFolderSize_OneFolderCallBack(ByVal sender As Object, ByVal e As NSDFileFolderListEventArgs)
            Try
                ' The folder count is replaced rather than incremented: it is the size of the
                ' lister's folder list minus one, so a list of 4 entries gives 3 folders. The
                ' event carries 0 as its file size, since no file was added.
                Try
                    '処理停止されていない場合
                    If BlnCls_StopGetFolderSize = False Then
                        'フォルダーカウントを加算
                        LngCls_FolderCount = e.List.Count - 1
                        '非同期で集計値を表示する
                        Call SetControl_FolderSize()
                        'イベントを発生させる
                        Dim E1 As New NSDFolderSizeEventArgs(LngCls_FileCount, 0, LngCls_FolderCount, LngCls_FolderSize, _
                                                             NSDFolderSize_EndStyle.Running)
                        ' Stop handling matches the file callback: SearchStop set by a handler
                        ' reaches both the lister and this class's stop flag.
                        RaiseEvent Event_GetFolderSizeOneFolderAdd(Me, E1)
                        '停止フラグを確認し、Trueの場合にフラグをオンにする。
                        If E1.SearchStop = True Then
                            BlnCls_StopGetFolderSize = True
                            e.SearchStop = True
                            IntCls_EndStyle = NSDFolderSize_EndStyle.UserStop
                        End If
                        E1 = Nothing
                    Else
                        'ファイル一覧クラスの動作を停止する。
                        If Cls_FileAndFolder_GetList Is Nothing = False Then
                            Cls_FileAndFolder_GetList.StopGetFileList = True
                        End If
                        IntCls_EndStyle = NSDFolderSize_EndStyle.UserStop
                    End If
                Catch ex As Exception

                End Try
            Finally
            End Try
        End Sub
#End Region

#Region "フォルダーサイズ取得用コールバック関数（エンド）"
        ''' <summary>
        ''' 検索処理が終了した時に呼ばれる
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub GetFolderSize_EndCallBack(ByVal sender As Object, ByVal e As NSDFileFolderListEventArgs)
            ' Runs when the lister reports the end of the search. The end event carries the end
            ' style recorded so far, such as UserStop after a handler stop. The Finally block
            ' detaches the handlers and clears the lister's collections even when raising the
            ' event throws, so a later GetFolderSize starts without stale handlers.
            Try
                Try
                    '非同期で集計値を表示する
                    Call SetControl_FolderSize()
                    'イベントを発生させる
                    Dim E1 As New NSDFolderSizeEventArgs(LngCls_FileCount, 0, LngCls_FolderCount, LngCls_FolderSize, _
                                                             IntCls_EndStyle)
                    ' Raised before the Finally block removes the end handler; in the other order
                    ' the caller would never receive it.
                    RaiseEvent Event_GetFolderSizeEnd(Me, E1)
                    E1 = Nothing
                Catch ex As Exception

                End Try
            Finally
                'イベントハンドラを削除する
                Call RemoveHandler_Event_GetFolderSizeOneAdd()
                Call RemoveHandler_Event_GetFolderSizeOneFolderAdd()
                Call RemoveHandler_Event_GetFolderSizeEnd()
                'リスト消去
                If Cls_FileAndFolder_GetList Is Nothing = False Then
                    ' Only the lister's collections are released; the lister object stays in
                    ' Cls_FileAndFolder_GetList until the next GetFolderSize disposes it.
                    Call Cls_FileAndFolder_GetList.Dispose_GetFileList_Collections()
                End If
            End Try
        End Sub
#End Region

#Region "図面動作系(取得ファイルカウント）"
        ''' <summary>
        ''' 図面データ動作ループ時に常に呼ばれる
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub SetControl_FolderSize()
            ' Called from the lister's callbacks, so it does not touch controls itself. At the
            ' first text control it finds, it marshals SetControl_FolderSize_Sub onto that
            ' control's form thread with Invoke, which waits until the update is done. It then
            ' returns, because SetControl_FolderSize_Sub refreshes every text control in one pass.
            ' Progress bar entries and entries without a control are passed over.
            Try
                Dim List_DispControl As ArrayList
                Dim IntVal_DispControlIndex As Integer

                Try
                    ' A Nothing display object or a Nothing list throws here and is swallowed, so
                    ' the run goes on without any display.
                    List_DispControl = FolderSize_Control.Control

                    For IntVal_DispControlIndex = 0 To List_DispControl.Count - 1
                        With CType(List_DispControl(IntVal_DispControlIndex), NSD_DispControl)
                            If .Obj_Control Is Nothing = False Then
                                Select Case .Int_ControlStyle
                                    Case NSD_DispControl_Style.ProgressBar
                                    Case NSD_DispControl_Style.ChangeText
                                        'フォームのスレッドで集計値を表示する
                                        .Obj_Control.Parent.FindForm.Invoke(New SetControlGetFolderSizeHandler(AddressOf SetControl_FolderSize_Sub))
                                        Exit Sub
                                End Select
                            End If
                        End With
                    Next
                Catch ex As Exception

                End Try
            Finally
            End Try
        End Sub
#End Region

#Region "図面動作系(別スレッド集計値のみ)"
        ''' <summary>
        ''' 別スレッド実行後、ループ終了後に呼ばれる
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub SetControl_FolderSize_Sub()
            ' Runs on the form's thread and rewrites the Text of each text-style control from the
            ' shared counters. Each counter is formatted with that control's own style, and the
            ' style's last three digits, returned through Cnt, pick which formatted value is
            ' shown.
            Try
                Dim List_DispControl As ArrayList
                Dim Cnt As Integer, IntVal_DispControlIndex As Integer

                Try
                    List_DispControl = FolderSize_Control.Control

                    For IntVal_DispControlIndex = 0 To List_DispControl.Count - 1
                        With CType(List_DispControl(IntVal_DispControlIndex), NSD_DispControl)
                            If .Obj_Control Is Nothing = False Then
                                Select Case .Int_ControlStyle
                                    Case NSD_DispControl_Style.ProgressBar
                                    ' Progress bar entries fall through with nothing done; only
                                    ' ChangeText entries get new text.
                                    Case NSD_DispControl_Style.ChangeText
                                        '呼び出し側の場合
                                        Dim Str_ReplaceCount As String, Str_ReplaceFileSize As String, Str_ReplaceFolderCount As String
                                        Cnt = 0
                                        Str_ReplaceCount = .GetDisp_Text(LngCls_FileCount, Cnt)
                                        Str_ReplaceFolderCount = .GetDisp_Text(LngCls_FolderCount, Cnt)
                                        ' All three strings follow the same unit rule, so a style
                                        ' that scales bytes to KB or MB also scales a file or
                                        ' folder count above 1024.
                                        Str_ReplaceFileSize = .GetDisp_Text(LngCls_FolderSize, Cnt)
                                        Select Case Cnt
                                            Case NSD_DispControl_TextStyle.FolderSize_FileCount
                                                ' The text is the source text, the before text, the
                                                ' chosen value and the after text, joined in that
                                                ' order. For example, a source of Files, a before
                                                ' text of a colon and space, a count of 12 and an
                                                ' empty after text give Files: 12.
                                                .Obj_Control.Text = .Str_SourceText & .Str_AddBeforeText & Str_ReplaceCount & .Str_AddAfterText
                                            Case NSD_DispControl_TextStyle.FolderSize_FolderCount
                                                .Obj_Control.Text = .Str_SourceText & .Str_AddBeforeText & Str_ReplaceFolderCount & .Str_AddAfterText
                                            Case NSD_DispControl_TextStyle.FolderSize_FileSize
                                                .Obj_Control.Text = .Str_SourceText & .Str_AddBeforeText & Str_ReplaceFileSize & .Str_AddAfterText
                                            Case NSD_DispControl_TextStyle.FolderSize_All
                                                ' FolderSize_All shows the file count, then the
                                                ' after text, then the folder count; the size string
                                                ' is not part of this text.
                                                .Obj_Control.Text = .Str_SourceText & .Str_AddBeforeText & Str_ReplaceCount & .Str_AddAfterText & Str_ReplaceFolderCount
                                        End Select
                                End Select
                            End If
                        End With
                    Next
                Catch ex As Exception

                End Try
            Finally
            End Try
        End Sub
#End Region

#Region "パブリック変数（イベント引数クラス）"
        ''' <summary>
        ''' Snapshot of the counters at the moment an event is raised. Only SearchStop can be
        ''' changed, and the callbacks read it back after RaiseEvent to learn whether a handler
        ''' asked to stop.
        ''' </summary>
        Public Class NSDFolderSizeEventArgs
            Inherits EventArgs
            '検索停止変数
            Private Bln_Stop As Boolean = False
            Private Lng_FileCount As Long = 0
            Private Lng_FileSize As Long = 0
            Private Lng_FolderCount As Long = 0
            Private Lng_FolderSize As Long = 0
            Private IntCls_EndStyle As Integer = 0
            Public Sub New(ByVal LngVal_FileCount As Long, ByVal LngVal_FileSize As Long, ByVal LngVal_FolderCount As Long, ByVal LngVal_FolderSize As Long, _
                           ByVal IntVal_EndStyle As NSDFolderSize_EndStyle)
                Try
                    Lng_FileCount = LngVal_FileCount
                    Lng_FileSize = LngVal_FileSize
                    Lng_FolderCount = LngVal_FolderCount
                    Lng_FolderSize = LngVal_FolderSize
                    IntCls_EndStyle = CType(IntVal_EndStyle, Integer)
                Catch ex As Exception
                Finally
                End Try
            End Sub
            ReadOnly Property FileCount() As Long
                Get
                    FileCount = Lng_FileCount
                End Get
            End Property
            ''' <summary>
            ''' Size of the single file that raised the event; the per-folder and end events pass 0.
            ''' </summary>
            ReadOnly Property FileSize() As Long
                Get
                    FileSize = Lng_FileSize
                End Get
            End Property
            ReadOnly Property FolderCount() As Long
                Get
                    FolderCount = Lng_FolderCount
                End Get
            End Property
            ''' <summary>
            ''' Running total of all file lengths counted so far, in bytes.
            ''' </summary>
            ReadOnly Property FolderSize() As Long
                Get
                    FolderSize = Lng_FolderSize
                End Get
            End Property
            ReadOnly Property EndStyle() As NSDFolderSize_EndStyle
                Get
                    EndStyle = CType(IntCls_EndStyle, NSDFolderSize_EndStyle)
                End Get
            End Property
            ''' <summary>
            ''' Starts False on every new event object, so a stop request has to be made inside the
            ''' handler of the event being raised.
            ''' </summary>
            Public Property SearchStop() As Boolean
                Get
                    SearchStop = Bln_Stop
                End Get
                Set(ByVal value As Boolean)
                    Bln_Stop = value
                End Set
            End Property
        End Class
        'フォルダーサイズ取得処理完了状況
        Public Enum NSDFolderSize_EndStyle As Integer
            ''' <summary>
            ''' Running is sent only with per-file and per-folder events; the end event carries one
            ''' of the other values.
            ''' </summary>
            NoErr = 0                   '正常終了
            Running = 1                 '実行中
            ErrStop = 2                 'エラーにより停止
            UserStop = 3                'ユーザー操作による停止
            NotSourceFolder = 6         '集計元がフォルダーではない（フォルダーサイズ取得では、フォルダー指定が必須のため）
        End Enum
        ''' <summary>
        ''' Signature shared by all three events; the sender is the NSDFolderSize instance.
        ''' </summary>
        Public Delegate Sub FolderSizeEventHandler(ByVal sender As Object, ByVal e As NSDFolderSizeEventArgs)
#End Region

    End Class

    ''' <summary>
    ''' Plain holder that pairs a style with an item array; it has no behaviour of its own.
    ''' </summary>
    Public Class NSD_DispControl_CountInfo
        Public Int_Style As NSD_DISPCONTROL_COUNT_INFO_STYLE
        Public Item() As Object
    End Class

    ''' <summary>
    ''' Describes one control to update: which control it is, whether it is a progress bar or a text
    ''' target, and the packed display style that GetDisp_Text decodes.
    ''' </summary>
    Public Class NSD_DispControl
        '制御対象コントロール
        Public Obj_Control As Object
        'コントロールによる制御スタイル
        Public Int_ControlStyle As NSD_DispControl_Style
        '表示スタイル
        Public Int_DispStyle As NSD_DispControl_TextStyle
        '対象のコントロールの種類（NSD_DispControl_Styleによって意味が異なる）
        Public Int_ControlKind As NSD_DispControl_ControlKind
        'ソーステキスト定数（これに文字列変換文字を付加した文字列を元に表示したい情報にて置き換え）
        '（使用しない場合は、空）
        Public Str_SourceText As String
        '変換対象に追加する文字列（前）
        Public Str_AddBeforeText As String
        '変換対象に追加する文字列（後）
        Public Str_AddAfterText As String
        'その他情報を入れる場合に利用
        Public Obj_OtherInfo() As Object

        ''' <summary>
        ''' The strings start as Nothing, which joins as an empty string when the display text is
        ''' built.
        ''' </summary>
        Public Sub New()
            Obj_Control = Nothing
            Str_SourceText = Nothing
            Str_AddBeforeText = Nothing
            Str_AddAfterText = Nothing
            Obj_OtherInfo = Nothing
        End Sub

#Region "表示文字列を取得する"
        ''' <summary>
        ''' 表示文字列を取得する
        ''' </summary>
        ''' <param name="LngVal_Data">変換するデータ</param>
        ''' <param name="IntVal_DispStyle">変換スタイル</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetDisp_Text(ByVal LngVal_Data As Long, ByRef IntVal_DispStyle As NSD_DispControl_TextStyle) As String
            ' The raw number is the fallback result, so an exception below still returns plain
            ' digits. The style is read from Int_DispStyle; IntVal_DispStyle is only an output and
            ' receives the style's last three digits.
            GetDisp_Text = LngVal_Data.ToString
            Try
                Dim Data As Long        '実体データ
                Dim IntCls_Style As Integer
                Dim BlnCusr_Int As Boolean      '3桁のカンマを追加するフラグ（TRUE:追加する、False:追加しない）
                Dim BlnCusr_Join As Boolean     '結合可能フラグ（TRUE:結合可能、False:結合不可）
                Try
                    Data = LngVal_Data
                    IntCls_Style = CType(Int_DispStyle, Integer) Mod 1000
                    IntVal_DispStyle = CType(IntCls_Style, NSD_DispControl_TextStyle)
                    BlnCusr_Int = False
                    BlnCusr_Join = False

                    ' Grouping is turned on only when the thousands digit is exactly 1: for style
                    ' 2005, 2005 Mod 10000 minus 5 is 2000, so no commas are added.
                    If ((CType(Int_DispStyle, Integer) Mod 10000) - IntCls_Style) = 1000 Then
                        BlnCusr_Int = True
                    End If
                    ' Units are used when the ten-thousands digit of the style is 1. So 10005
                    ' scales them without grouping, while 11005 scales them with grouping.
                    If (CType(Int_DispStyle, Integer) Mod 100000) - (CType(Int_DispStyle, Integer) Mod 10000) = 10000 Then
                        ' Boundaries are strict: exactly 1048576 bytes falls into the KB case and
                        ' shows as 1024 KB, and exactly 1024 bytes is shown as a bare number with
                        ' no unit.
                        Select Case Data
                            Case Is > 1048576   '1024 * 1024
                                ' MB keeps two decimals by truncation, not rounding: 2500000 bytes
                                ' gives 2500000 / 1048576 = 2.384..., times 100 is 238.4..., Fix
                                ' gives 238, and 238 / 100 shows as 2.38 MB.
                                Data = Fix((Data / 1048576) * 100)
                                If BlnCusr_Int = True Then
                                    GetDisp_Text = Format(Data / 100, "###,##0.##")
                                Else
                                    GetDisp_Text = Format(Data / 100, "##0.##")
                                End If
                                GetDisp_Text = GetDisp_Text & " MB"
                            Case Is > 1024
                                ' KB drops the fraction: 5000 bytes gives 5000 / 1024 = 4.88,
                                ' which Fix cuts to 4 KB.
                                Data = Fix((Data / 1024))
                                If BlnCusr_Int = True Then
                                    GetDisp_Text = Format(Data, "###,##0")
                                Else
                                    GetDisp_Text = Format(Data, "##0")
                                End If
                                GetDisp_Text = GetDisp_Text & " KB"
                            ' Values of 1024 or less are shown as they are, with no unit suffix.
                            Case Else
                                If BlnCusr_Int = True Then
                                    GetDisp_Text = Format(Data, "###,##0")
                                Else
                                    GetDisp_Text = Format(Data, "##0")
                                End If
                        End Select
                    Else
                        ' Without the unit digit the value is shown as a whole number, with the
                        ' current culture's group separator only when grouping is on, so 1234567
                        ' becomes 1,234,567 or 1234567.
                        If BlnCusr_Int = True Then
                            GetDisp_Text = Format(Data, "###,##0")
                        Else
                            GetDisp_Text = Format(Data, "##0")
                        End If
                    End If
                Catch ex As Exception

                End Try
            Finally
            End Try
        End Function
#End Region
    End Class
    Partial Public Class NSD_Asynchronization_DispControl
        Implements IDisposable
        'コントロール一覧（実体はNSD_DispControl）
        Private ObjCls_Control As ArrayList

        ''' <summary>
        ''' The list starts as Nothing, and Control returns it as held.
        ''' </summary>
        Public Sub New()
            ObjCls_Control = Nothing
        End Sub
        ''' <summary>
        ''' Dispose only empties the list; the controls themselves are left alone and the list
        ''' object stays assigned.
        ''' </summary>
        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            Try
                If ObjCls_Control Is Nothing = False Then ObjCls_Control.Clear()
            Catch ex As Exception
            Finally
            End Try
        End Sub
        ''' <summary>
        ''' Returns the live list, not a copy; both display routines read it to find the controls to
        ''' refresh.
        ''' </summary>
        ReadOnly Property Control() As ArrayList
            Get
                Control = ObjCls_Control
            End Get
        End Property
#Region "パブリック関数・プロシージャ"
        ''' <summary>
        ''' ProgressBarを追加する（プログレスバーの場合、表示方法のみ設定可能）
        ''' </summary>
        ''' <param name="ObjVal_Control"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function AddProgressBar(ByVal ObjVal_Control As Object) As Boolean
            ' A progress bar gets the CopyFile_NotText style and no texts. Both folder-size
            ' display routines skip progress bar entries, so such an entry is never updated by
            ' this file.
            AddProgressBar = False
            Try
                AddProgressBar = AddControl(ObjVal_Control, NSD_DispControl_Style.ProgressBar, _
                                            NSD_DispControl_TextStyle.CopyFile_NotText, Nothing, Nothing, Nothing)
            Catch ex As Exception
            Finally
            End Try
        End Function
        ''' <summary>
        ''' Same as the overload above, but passes the given control kind on instead of NotSelect.
        ''' </summary>
        Public Function AddProgressBar(ByVal ObjVal_Control As Object, ByVal IntVal_ControlKind As NSD_DispControl_ControlKind) As Boolean
            AddProgressBar = False
            Try
                AddProgressBar = AddControl(ObjVal_Control, NSD_DispControl_Style.ProgressBar, _
                                            NSD_DispControl_TextStyle.CopyFile_NotText, Nothing, Nothing, Nothing, _
                                            IntVal_ControlKind)
            Catch ex As Exception
            Finally
            End Try
        End Function

        ''' <summary>
        ''' 表示コントロール追加（表示文字列置き換えの場合）
        ''' </summary>
        ''' <param name="ObjVal_Control">追加する図面コントロール</param>
        ''' <param name="IntVal_ControlStyle">コントロールの種類</param>
        ''' <param name="IntVal_DispStyle">表示する内容の種類</param>
        ''' <param name="StrVal_SourceText">元となるテキスト</param>
        ''' <param name="StrVal_AddBeforeText">元となるテキストに追加する文字列(置き換え文字列の前)</param>
        ''' <param name="StrVal_AddAfterText">元となるテキストに追加する文字列(置き換え文字列の後)</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function AddControl(ByVal ObjVal_Control As Object, ByVal IntVal_ControlStyle As NSD_DispControl_Style, ByVal IntVal_DispStyle As NSD_DispControl_TextStyle, _
                                    ByVal StrVal_SourceText As String, ByVal StrVal_AddBeforeText As String, ByVal StrVal_AddAfterText As String) As Boolean
            ' Forwards with NotSelect as the control kind; an exception anywhere in the chain
            ' leaves the result False.
            AddControl = False
            Try
                AddControl = AddControl(ObjVal_Control, IntVal_ControlStyle, IntVal_DispStyle, StrVal_SourceText, StrVal_AddBeforeText, StrVal_AddAfterText, NSD_DispControl_ControlKind.NotSelect)
            Catch ex As Exception
            Finally
            End Try
        End Function
        Public Function AddControl(ByVal ObjVal_Control As Object, ByVal IntVal_ControlStyle As NSD_DispControl_Style, ByVal IntVal_DispStyle As NSD_DispControl_TextStyle, _
                                    ByVal StrVal_SourceText As String, ByVal StrVal_AddBeforeText As String, ByVal StrVal_AddAfterText As String, _
                                    ByVal IntVal_ControlKind As NSD_DispControl_ControlKind) As Boolean
            ' Forwards with Nothing as the extra information, the last step before the full
            ' overload; as with each overload, a throw below returns False.
            AddControl = False
            Try
                AddControl = AddControl(ObjVal_Control, IntVal_ControlStyle, IntVal_DispStyle, StrVal_SourceText, StrVal_AddBeforeText, StrVal_AddAfterText, IntVal_ControlKind, Nothing)
            Catch ex As Exception
            Finally
            End Try
        End Function

#End Region

    End Class
End Class
