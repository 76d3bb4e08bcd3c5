''' <summary>
''' The start-up splash. Form1_Load reports its progress through SetInitMessage: "IMAGE OFF" / "IMAGE ON"
''' hide and show the picture, "VISIBLE OFF" / "VISIBLE ON" hide and show the splash (while a message
''' box is open), any other text is shown as the status.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private BlnCls_HiddenByMessage As Boolean = False

    Public Sub SetInitMessage(ByVal StrVal_Message As String)
        Try
            ' The application framework shows the splash on its own thread.
            If Me.IsHandleCreated AndAlso Me.InvokeRequired Then
                Me.Invoke(New Action(Of String)(AddressOf SetInitMessage), StrVal_Message)
                Exit Sub
            End If

            Select Case StrVal_Message
                Case "IMAGE OFF"
                    Me.Pic_Image.Visible = False
                Case "IMAGE ON"
                    Me.Pic_Image.Visible = True
                Case "VISIBLE OFF"
                    BlnCls_HiddenByMessage = Me.Visible
                    Me.Visible = False
                Case "VISIBLE ON"
                    ' Only a splash that "VISIBLE OFF" hid is shown again.
                    If BlnCls_HiddenByMessage = True Then Me.Visible = True
                    BlnCls_HiddenByMessage = False
                Case Else
                    Me.Lbl_Message.Text = StrVal_Message
            End Select
            Me.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Lbl_Title.Text = My.Application.Info.ProductName
        Me.Lbl_Version.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub

End Class
