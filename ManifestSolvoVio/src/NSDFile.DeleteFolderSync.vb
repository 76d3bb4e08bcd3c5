' Turns the event-driven folder deletion into a blocking call. DeleteFolder(path) clears a
' completion flag, starts the four-argument DeleteFolder overload with Event_DeleteFolderEnd_S as
' its end handler, then sleeps in 1 ms steps until that handler sets the flag. After the wait it
' decides the result by checking whether the folder still exists. The two properties read run
' state and read or write the stop flag, and GetEndStyleMsg turns an end style into a status
' message.
#Region "Imports"
Imports System.IO
Imports System.Security.AccessControl
#End Region

Partial Public Class NSDFile
#Region "End Class Definition"
    Partial Public Class NSDDeleteFolder : Implements IDisposable
#Region "Member Variables"
        Private Cls_File As New NSDFile
#End Region
#Region "Constructors and Destructors"
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Event handlers are detached first, then both NSDFile helpers are disposed and set
        ''' to Nothing, so a second Dispose finds nothing left to release.
        ''' </summary>
        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            Try
                RemoveHandler_Event_DeleteFolderOneFile()
                RemoveHandler_Event_DeleteFolderOneFolder()
                RemoveHandler_Event_DeleteFolderEnd()
                If Cls_FileAndFolder_GetList IsNot Nothing Then
                    Cls_FileAndFolder_GetList.Dispose()
                    Cls_FileAndFolder_GetList = Nothing
                End If

                If Cls_File IsNot Nothing Then
                    Cls_File.Dispose()
                    Cls_File = Nothing
                End If

            Catch ex As Exception
            Finally
            End Try
        End Sub
#End Region
#Region "Member Variables"
#Region "   Delete Folder Function"
        ''' <summary>
        ''' Completion flag shared by the blocking DeleteFolder and its end handler: DeleteFolder
        ''' clears it and only Event_DeleteFolderEnd_S sets it. Because it lives on the instance,
        ''' two blocking calls on one object would release each other's wait.
        ''' </summary>
        Private BlnCls_DeleteFolderEnd_Events As Boolean = False
#End Region
#End Region

#Region "Property Methods"
        ReadOnly Property IsDeleteFolderRunning As NSD_File_Run_Style
            Get
                Return IntCls_DeleteFolderRun
            End Get
        End Property
        Property StopDeleteFolder As Boolean
            Get
                Return BlnCls_StopDeleteFolder
            End Get
            Set(Val As Boolean)
                BlnCls_StopDeleteFolder = Val
            End Set
        End Property
        ''' <summary>
        ''' Any end style outside the five cases keeps the default unknown-error message, so a new
        ''' enum value needs its own Case here to get a specific message.
        ''' </summary>
        Public Function GetEndStyleMsg(IntVal_EndStyle As NSDDeleteFolder_EndStyle) As String
            Dim StrRet As String = "不明なエラーで終了しました。"
            Try

                Select Case IntVal_EndStyle
                    Case NSDDeleteFolder_EndStyle.NoErr
                        StrRet = "削除が終了しました。"
                    Case NSDDeleteFolder_EndStyle.Running
                        StrRet = "削除中です。"
                    Case NSDDeleteFolder_EndStyle.ErrStop
                        StrRet = "削除中にエラーが発生しました。"
                    Case NSDDeleteFolder_EndStyle.UserStop
                        StrRet = "削除を中止しました。"
                    Case NSDDeleteFolder_EndStyle.NotDeleteFolder
                        StrRet = "削除フォルダーがありません。"
                End Select

            Catch ex As Exception
            Finally
            End Try
            Return StrRet
        End Function

#End Region
#Region "Delete Folder Function"
#Region "End Class Delegates and Events"
#Region "Event_DeleteFolderEndEvent_S Delegates and Events"
#End Region
#End Region
#Region "Event_DeleteFolderEndEvent_S Execution Methods"
        Public Function DeleteFolder(ByVal StrVal_FolderPath As String) As Boolean
            Dim FlagRet As Boolean = False
            Try
                ' Cleared before starting, so a flag left True by an earlier run cannot end this
                ' wait at once.
                BlnCls_DeleteFolderEnd_Events = False

                ' The overload's return value is kept as the result unless the folder turns out to
                ' be gone after the wait.
                FlagRet = DeleteFolder(StrVal_FolderPath, Nothing, Nothing, AddressOf Event_DeleteFolderEnd_S)

                ' Polls every millisecond. The loop ends only when the end handler has set the
                ' flag.
                Do While BlnCls_DeleteFolderEnd_Events = False
                    Threading.Thread.Sleep(1)
                Loop
                ' The existence check decides the outcome: a folder that is absent gives True even
                ' if the overload returned False, and a folder that remains keeps the overload's
                ' value.
                Dim Cls_Folder As New System.IO.DirectoryInfo(StrVal_FolderPath)
                If Cls_Folder.Exists = False Then
                    FlagRet = True
                End If
            Catch ex As Exception
            Finally
            End Try
            Return FlagRet
        End Function
        Private Sub Event_DeleteFolderEnd_S(ByVal sender As Object, ByVal e As NSDFile.NSDDeleteFolder.NSDDeleteFolderEventArgs)
            Try
                BlnCls_DeleteFolderEnd_Events = True
            Catch ex As Exception
            Finally
            End Try
        End Sub
#End Region
#End Region
    End Class

#End Region
End Class
