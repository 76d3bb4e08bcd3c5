''' <summary>
''' 表示 > 色の設定: changes the display colours (Cls_SystemColorInfo) and saves them in the client
''' settings file. The program converts the colours only at start, so they show after the next start.
''' </summary>
Public Class Dialog_Color
    Inherits Form

    ''' <summary>
    ''' Lbl_Item and Btn_Color are parallel arrays with indices 0 to 3. Each button's BackColor
    ''' holds the colour being edited for the label at the same index. That index order must match
    ''' StrItemName and the four colour fields read in New and written in OK_Button_Click.
    ''' </summary>
    Private Lbl_Item(3) As Label
    Friend Btn_Color(3) As Button
    ''' <summary>
    ''' WithEvents lets OK_Button_Click attach via Handles. OK has no DialogResult, so the form
    ''' stays open until that handler has saved and closed it.
    ''' </summary>
    Friend WithEvents OK_Button As New Button
    Private Cancel_Button As New Button

    Public Sub New()
        Dim StrItemName() As String = {"入力中の背景色", "入力文字の色", "項目名の文字色", "変更項目の背景色"}

        Me.Text = "色の設定"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(300, 190)

        ' Rows are 32 pixels apart. Each button starts 4 pixels above its label and is 4 pixels
        ' taller.
        For IntCnt As Integer = 0 To 3
            Lbl_Item(IntCnt) = New Label
            Lbl_Item(IntCnt).SetBounds(16, 18 + IntCnt * 32, 150, 20)
            Lbl_Item(IntCnt).Text = StrItemName(IntCnt)
            Btn_Color(IntCnt) = New Button
            Btn_Color(IntCnt).SetBounds(176, 14 + IntCnt * 32, 100, 24)
            AddHandler Btn_Color(IntCnt).Click, AddressOf Btn_Color_Click
            Me.Controls.Add(Lbl_Item(IntCnt))
            Me.Controls.Add(Btn_Color(IntCnt))
        Next

        OK_Button.SetBounds(116, 150, 80, 26)
        OK_Button.Text = "OK"
        Cancel_Button.SetBounds(204, 150, 80, 26)
        Cancel_Button.Text = "キャンセル"
        Cancel_Button.DialogResult = DialogResult.Cancel
        Me.AcceptButton = OK_Button
        Me.CancelButton = Cancel_Button
        Me.Controls.Add(OK_Button)
        Me.Controls.Add(Cancel_Button)

        With ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo
            SetButtonColor(0, .Str_InputTextBackColor)
            SetButtonColor(1, .Str_TextForColor)
            SetButtonColor(2, .Str_TitleForColor)
            SetButtonColor(3, .Str_ChangeBackColor)
        End With
    End Sub

    ''' <summary>
    ''' Converts a stored HTML colour string to a Color through NSDHtmlColor. If the conversion
    ''' throws, the button keeps its default colour and the dialog still opens.
    ''' </summary>
    Private Sub SetButtonColor(ByVal IntVal_Index As Integer, ByVal StrVal_HtmlColor As String)
        Try
            Using objWork As New NSDHtmlColor
                Btn_Color(IntVal_Index).BackColor = objWork.GetColor(StrVal_HtmlColor)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four colour buttons; the sender tells which one. The button's current
    ''' colour preselects the ColorDialog, and cancelling that dialog leaves the button unchanged.
    ''' </summary>
    Private Sub Btn_Color_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Using ColorDlg As New ColorDialog
                ColorDlg.Color = CType(sender, Button).BackColor
                If ColorDlg.ShowDialog(Me) = DialogResult.OK Then
                    CType(sender, Button).BackColor = ColorDlg.Color
                End If
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Colours are written back as HTML strings by ColorTranslator.ToHtml, which gives a name for
    ''' named colours and #RRGGBB otherwise. The settings file is then written. If anything throws,
    ''' the dialog stays open and no result is set.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Try
            With ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo
                .Str_InputTextBackColor = ColorTranslator.ToHtml(Btn_Color(0).BackColor)
                .Str_TextForColor = ColorTranslator.ToHtml(Btn_Color(1).BackColor)
                .Str_TitleForColor = ColorTranslator.ToHtml(Btn_Color(2).BackColor)
                .Str_ChangeBackColor = ColorTranslator.ToHtml(Btn_Color(3).BackColor)
            End With
            WriteProgramIni(ClsPub_PgInfo, Nothing, Nothing, True)

            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

End Class
