''' <summary>
''' The program's message box: MessageBox with the title set by SetMsgAppTitleName.
''' </summary>
Public Module Mdl_Msg

    'メッセージボックスのタイトル（SetMsgAppTitleName が設定する）
    Public StrPub_MsgAppTitleName As String = Nothing

    ''' <summary>
    ''' Set by tests only: when set, it answers in place of the message box, which is not shown.
    ''' The program never sets it.
    ''' </summary>
    Friend FncPub_TestMsgAnswer As Func(Of String, MessageBoxButtons, DialogResult) = Nothing

    '**************************************************************
    '機能） メッセージボックスの表示
    '
    '返り値） 押されたボタン
    '
    '引数） ObjVal_Owner・ObjVal_Options : 呼び出し側はすべて Nothing（使わない）
    '
    Public Function NSDMsgBox(ByVal StrVal_Msg As String, ByVal IntVal_Buttons As MessageBoxButtons, ByVal ObjVal_Owner As Object, _
                              ByVal IntVal_Icon As MessageBoxIcon, ByVal IntVal_DefaultButton As MessageBoxDefaultButton, _
                              ByVal ObjVal_Options As Object) As DialogResult
        Dim IntResult As DialogResult = DialogResult.None

        Try
            If FncPub_TestMsgAnswer Is Nothing = False Then
                Return FncPub_TestMsgAnswer(StrVal_Msg, IntVal_Buttons)
            End If

            IntResult = MessageBox.Show(StrVal_Msg, StrPub_MsgAppTitleName, IntVal_Buttons, IntVal_Icon, IntVal_DefaultButton)
        Catch ex As Exception

        End Try

        Return IntResult
    End Function

End Module
