''' <summary>
''' Helpers for file and folder names.
''' </summary>
Public Module Mdl_FileFolder

    ''' <summary>
    ''' Returns the folder name ending with the given mark (e.g. "\"), adding it only when it is missing.
    ''' </summary>
    Public Function CheckAndSetLastMark(ByVal StrVal_Folder As String, ByVal StrVal_Mark As String) As String
        Dim StrResult As String = StrVal_Folder
        Try
            If String.IsNullOrEmpty(StrVal_Mark) = False AndAlso StrResult.EndsWith(StrVal_Mark) = False Then
                StrResult &= StrVal_Mark
            End If
        Catch ex As Exception
        End Try
        Return StrResult
    End Function

End Module
