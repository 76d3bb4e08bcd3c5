''' <summary>
''' 入力用チェックボックスの動作をまとめるクラス（コントロールではなく、SetCheckBox の CheckBox を包む）。
''' CheckBox のイベントを自分を sender にして通知し、フォーカス時の色・枠とステータスバーの説明文を扱う。
''' </summary>
Public Class NSDCheckBox

    ''' <summary>
    ''' The three events are raised with this wrapper as sender, not the CheckBox, so a subscriber
    ''' must cast sender to NSDCheckBox and reach the control through SetCheckBox.
    ''' </summary>
    Public Event Event_CheckBoxGotFocus(sender As Object, e As EventArgs)
    Public Event Event_CheckBoxCheckedChanged(sender As Object, e As EventArgs)
    Public Event Event_CheckBoxValidated(sender As Object, e As EventArgs)

    ''' <summary>
    ''' Applied as the CheckBox background on focus only when BackColorChange is True and this color
    ''' is not Empty.
    ''' </summary>
    Public GotFocusColor As Color = Color.Empty
    ''' <summary>
    ''' Passed to SetLabelColor on focus when LabelColorChange is True. If left Empty, SetLabelColor
    ''' returns at once and the labels keep their color.
    ''' </summary>
    Public GotFocus_LabelColor As Color = Color.Empty
    ''' <summary>フォーカス中の文字色</summary>
    Public CheckBoxForColor As Color = Color.Empty
    ''' <summary>フォーカス中に描く枠の色</summary>
    Public BorderColor As Color = Color.Empty
    ''' <summary>
    ''' Recolored together with the Label entries of LabelCtrlList by SetLabelColor. Nothing skips
    ''' it.
    ''' </summary>
    Public SetLabel As Label = Nothing
    ''' <summary>フォーカス時に色を変えるラベル等（グループボックスを含む）</summary>
    Public LabelCtrlList As ArrayList = Nothing
    Public SetObject As Object = Nothing
    ''' <summary>チェック処理中などの目印（呼び出し側が使う）</summary>
    Public SetCheckObject As Object = Nothing
    ''' <summary>矢印キーを入力キーとして受ける（カーソル移動に使う）</summary>
    Public GetCursorKeyEvents As Boolean = False
    ''' <summary>
    ''' Gates only GotFocusColor. CheckBoxForColor has no such flag and applies whenever it is not
    ''' Empty.
    ''' </summary>
    Public BackColorChange As Boolean = False
    ''' <summary>
    ''' Gates label recoloring in both directions: to GotFocus_LabelColor on focus and to
    ''' Color.Black on LostFocus.
    ''' </summary>
    Public LabelColorChange As Boolean = False
    ''' <summary>フォーカス中に枠を描く</summary>
    Public PaintBorder As Boolean = False
    ''' <summary>
    ''' Receives CustomMsg on focus. SetToolStripStatusLabel2 is cleared at the same moment, so text
    ''' left by a previously focused control does not remain beside it.
    ''' </summary>
    Public SetToolStripStatusLabel As ToolStripStatusLabel = Nothing
    Public SetToolStripStatusLabel2 As ToolStripStatusLabel = Nothing
    ''' <summary>ステータスバーの説明文</summary>
    Public CustomMsg As String = Nothing
    ''' <summary>
    ''' Pen width in pixels for all four sides of the focus border. A value of 0 or less makes
    ''' CheckBox_Paint draw nothing.
    ''' </summary>
    Public BorderWidth As Integer = 1

    ''' <summary>
    ''' Backing field for SetCheckBox. Every private handler reads the CheckBox from here instead of
    ''' from sender.
    ''' </summary>
    Private ChkCls_CheckBox As CheckBox = Nothing
    ''' <summary>
    ''' Holds the colors captured at GotFocus for LostFocus to put back. They stay Empty until the
    ''' first focus, and while Empty, LostFocus leaves that color alone.
    ''' </summary>
    Private ColorCls_BackColor As Color = Color.Empty
    Private ColorCls_ForeColor As Color = Color.Empty

    ''' <summary>包むチェックボックス</summary>
    Public Property SetCheckBox As CheckBox
        Get
            Return ChkCls_CheckBox
        End Get
        Set(value As CheckBox)
            ' Detaches the handlers from the previous CheckBox first. Without this, reassigning
            ' the same control would subscribe each handler twice, and a replaced control would
            ' keep raising events through this wrapper.
            If ChkCls_CheckBox IsNot Nothing Then
                RemoveHandler ChkCls_CheckBox.GotFocus, AddressOf CheckBox_GotFocus
                RemoveHandler ChkCls_CheckBox.LostFocus, AddressOf CheckBox_LostFocus
                RemoveHandler ChkCls_CheckBox.CheckedChanged, AddressOf CheckBox_CheckedChanged
                RemoveHandler ChkCls_CheckBox.Validated, AddressOf CheckBox_Validated
                RemoveHandler ChkCls_CheckBox.Paint, AddressOf CheckBox_Paint
                RemoveHandler ChkCls_CheckBox.PreviewKeyDown, AddressOf CheckBox_PreviewKeyDown
            End If
            ChkCls_CheckBox = value
            ' Assigning Nothing only detaches, after which the wrapper reacts to no CheckBox
            ' events.
            If ChkCls_CheckBox IsNot Nothing Then
                AddHandler ChkCls_CheckBox.GotFocus, AddressOf CheckBox_GotFocus
                AddHandler ChkCls_CheckBox.LostFocus, AddressOf CheckBox_LostFocus
                AddHandler ChkCls_CheckBox.CheckedChanged, AddressOf CheckBox_CheckedChanged
                AddHandler ChkCls_CheckBox.Validated, AddressOf CheckBox_Validated
                AddHandler ChkCls_CheckBox.Paint, AddressOf CheckBox_Paint
                ' The PreviewKeyDown hook is what lets GetCursorKeyEvents mark arrow keys as input
                ' keys before WinForms treats them as focus navigation.
                AddHandler ChkCls_CheckBox.PreviewKeyDown, AddressOf CheckBox_PreviewKeyDown
            End If
        End Set
    End Property

    ''' <summary>LabelCtrlList の i 番目</summary>
    Default Public ReadOnly Property Item(ByVal IntVal_Index As Integer) As Control
        Get
            ' The index goes straight to the ArrayList, so an index out of range throws
            ' ArgumentOutOfRangeException, and a Nothing LabelCtrlList throws
            ' NullReferenceException.
            Return CType(LabelCtrlList(IntVal_Index), Control)
        End Get
    End Property

    '**************************************************************
    '機能） フォーカス時に色を変えるラベル等を追加する
    '
    Public Sub AddLabelCtrl(ByVal CtrlVal_Label As Control)
        Try
            ' The list is created lazily on the first call. Nothing arguments are dropped rather
            ' than stored, so entries added here are never Nothing.
            If LabelCtrlList Is Nothing Then LabelCtrlList = New ArrayList
            If CtrlVal_Label IsNot Nothing Then LabelCtrlList.Add(CtrlVal_Label)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CheckBox_GotFocus(sender As Object, e As EventArgs)
        Try
            ' Colors are saved on every focus rather than once. A color the caller set while the
            ' box was unfocused is therefore the one LostFocus brings back.
            ColorCls_BackColor = ChkCls_CheckBox.BackColor
            ColorCls_ForeColor = ChkCls_CheckBox.ForeColor
            If BackColorChange AndAlso GotFocusColor.IsEmpty = False Then ChkCls_CheckBox.BackColor = GotFocusColor
            If CheckBoxForColor.IsEmpty = False Then ChkCls_CheckBox.ForeColor = CheckBoxForColor
            If LabelColorChange Then SetLabelColor(GotFocus_LabelColor)
            ' A Nothing CustomMsg clears the status text.
            If SetToolStripStatusLabel IsNot Nothing Then SetToolStripStatusLabel.Text = CustomMsg
            If SetToolStripStatusLabel2 IsNot Nothing Then SetToolStripStatusLabel2.Text = Nothing
            ' Focused has just changed, so the repaint lets CheckBox_Paint draw the border here
            ' and omit it after LostFocus.
            ChkCls_CheckBox.Invalidate()
        Catch ex As Exception

        End Try
        ' Raised outside the Try, so subscribers are notified even when a color or status update
        ' threw.
        RaiseEvent Event_CheckBoxGotFocus(Me, e)
    End Sub

    Private Sub CheckBox_LostFocus(sender As Object, e As EventArgs)
        Try
            ' Only the CheckBox colors are restored exactly. Labels are set to Color.Black,
            ' because their earlier colors were never saved.
            If ColorCls_BackColor.IsEmpty = False Then ChkCls_CheckBox.BackColor = ColorCls_BackColor
            If ColorCls_ForeColor.IsEmpty = False Then ChkCls_CheckBox.ForeColor = ColorCls_ForeColor
            If LabelColorChange Then SetLabelColor(Color.Black)
            ChkCls_CheckBox.Invalidate()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CheckBox_CheckedChanged(sender As Object, e As EventArgs)
        ' Forwarded with Me as sender. The CheckBox that changed is available as SetCheckBox.
        RaiseEvent Event_CheckBoxCheckedChanged(Me, e)
    End Sub

    Private Sub CheckBox_Validated(sender As Object, e As EventArgs)
        ' Forwarded the same way, so validation handlers also receive this wrapper.
        RaiseEvent Event_CheckBoxValidated(Me, e)
    End Sub

    Private Sub CheckBox_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs)
        Try
            ' Marking Up, Down, Left and Right as input keys keeps the form from using them to
            ' move focus, so KeyDown handlers on the CheckBox receive them.
            If GetCursorKeyEvents Then
                Select Case e.KeyCode
                    Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                        e.IsInputKey = True
                End Select
            End If
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） フォーカス中のチェックボックスの周りに枠を描く
    '
    Private Sub CheckBox_Paint(sender As Object, e As PaintEventArgs)
        Try
            ' The border is drawn only while the box has focus. After LostFocus, the repaint
            ' simply omits it, which erases the border.
            If PaintBorder AndAlso ChkCls_CheckBox.Focused AndAlso BorderColor.IsEmpty = False AndAlso BorderWidth > 0 Then
                ' Drawn over ClientRectangle after the CheckBox painted itself. The border covers
                ' the outer BorderWidth pixels on each side, in the same color and solid style.
                ControlPaint.DrawBorder(e.Graphics, ChkCls_CheckBox.ClientRectangle,
                                        BorderColor, BorderWidth, ButtonBorderStyle.Solid,
                                        BorderColor, BorderWidth, ButtonBorderStyle.Solid,
                                        BorderColor, BorderWidth, ButtonBorderStyle.Solid,
                                        BorderColor, BorderWidth, ButtonBorderStyle.Solid)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SetLabelColor(ByVal ColorVal_Color As Color)
        ' An Empty color means not configured, so every label keeps its current color.
        If ColorVal_Color.IsEmpty Then Exit Sub
        If SetLabel IsNot Nothing Then SetLabel.ForeColor = ColorVal_Color
        If LabelCtrlList IsNot Nothing Then
            For Each ObjLoc As Object In LabelCtrlList
                ' Only Label entries are recolored. Other controls in the list, such as group
                ' boxes, pass through unchanged.
                If TypeOf ObjLoc Is Label Then CType(ObjLoc, Label).ForeColor = ColorVal_Color
            Next
        End If
    End Sub

End Class
