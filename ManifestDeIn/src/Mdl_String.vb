''' <summary>
''' Reports whether a string is null, empty or whitespace only.
''' </summary>
Module Mdl_String
    ''' <summary>
    ''' 檢查此值是否為Null、Empty、WhiteSpace or Vbnullstring
    ''' </summary>
    Friend Function IsNullOrEmpty_Trim(ByVal StrVal_Data As String) As Boolean
        Dim BolVal_Result As Boolean = 1

        Try
            ' Comparing with 0 means the check was False; on any exception the result stays True.
            If String.IsNullOrEmpty(StrVal_Data) = 0 AndAlso
               String.IsNullOrEmpty(StrVal_Data.Trim) = 0 Then
                BolVal_Result = 0
            End If
        Catch ex As Exception

        End Try

        Return BolVal_Result
    End Function

End Module
