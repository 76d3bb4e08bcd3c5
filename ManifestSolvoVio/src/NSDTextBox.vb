''' <summary>
''' 入力用テキストボックスの動作をまとめるクラス（コントロールではなく、SetTextBox の TextBox を包む）。
''' TextBox のイベントを自分を sender にして通知し、入力文字の制限、フォーカス時の色・文字サイズ、
''' ステータスバーの説明文、一覧／カレンダーの表示、数字キーによるコンボボックスの選択を行う。
''' </summary>
Public Class NSDTextBox

#Region "列挙型・デリゲート"
    ''' <summary>子フォーム（一覧・カレンダー）を閉じた時</summary>
    Public Delegate Sub SubFormClose(sender As Object)

    ''' <summary>入力できる文字</summary>
    Public Enum INPUT_STRING
        ''' <summary>すべて</summary>
        ALL = 0
        ''' <summary>数字のみ（未入力でフォーカスを失うと 0）</summary>
        Number_Null_Equal_Zero = 1
    End Enum

    ''' <summary>入力値で他のテキストボックスを変更する種類</summary>
    Public Enum NSD_TEXT_CHANGE_OTHER_TEXT_STYLE
        ''' <summary>
        ''' Default; any style other than STYLE_ZipCodeToAddress leaves other text boxes untouched.
        ''' </summary>
        STYLE_Nothing = 0
        ''' <summary>郵便番号から住所（住所データは持たない）</summary>
        STYLE_ZipCodeToAddress = 1
    End Enum

    ''' <summary>ヘルプキー・ボタンで開くもの</summary>
    Public Enum NSD_TEXT_HELP_STYLE
        ''' <summary>
        ''' Default; with this style the help key or button still opens SetDialogForm, but no Caller
        ''' is set on it.
        ''' </summary>
        Style_Nothing = 0
        ''' <summary>一覧（SetDialogForm の SFrm_HelpList）</summary>
        Style_HelpList = 1
    End Enum

    Public Enum NSD_TEXT_INPUT_STYLE
        INPUT_NORMAL = 0
    End Enum

    ''' <summary>フォーカス中の入力文字サイズ（SIZE_NORMAL は変更しない）</summary>
    Public Enum NSD_TEXT_INPUT_TEXT_SIZE
        ''' <summary>
        ''' Each value above SIZE_NORMAL is also the index into FontSizeRate that SetInputSize
        ''' reads. For example, SIZE_03 reads FontSizeRate(3).
        ''' </summary>
        SIZE_NORMAL = 0
        SIZE_01 = 1
        SIZE_02 = 2
        SIZE_03 = 3
        SIZE_04 = 4
        SIZE_05 = 5
    End Enum
#End Region

#Region "イベント"
    ''' <summary>
    ''' Each public event is raised with this wrapper as sender, not the TextBox, so handlers can
    ''' read IndexNo, StyleNo and the other fields. Each is raised after the internal handling, even
    ''' when that handling threw.
    ''' </summary>
    Public Event Event_TextGotFocus(sender As Object, e As EventArgs)
    Public Event Event_TextChanged(sender As Object, e As EventArgs)
    Public Event Event_TextLostFocus(sender As Object, e As EventArgs)
    Public Event Event_TextKeyDown(sender As Object, e As KeyEventArgs)
    Public Event Event_TextPreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs)
    ''' <summary>
    ''' Raised once after SetDialogForm closes, whatever the dialog result was.
    ''' </summary>
    Public Event Event_SubFormClose As NSDTextBox.SubFormClose
#End Region

#Region "公開変数"
    ''' <summary>
    ''' Applied on focus only when BackColorChange is True; an empty color leaves the back color to
    ''' the lost-focus rules.
    ''' </summary>
    Public GotFocusColor As Color = Color.Empty
    ''' <summary>
    ''' Used only when LabelColorChange is True; left empty, labels keep their color on focus but
    ''' still turn black on leave.
    ''' </summary>
    Public GotFocus_LabelColor As Color = Color.Empty
    ''' <summary>
    ''' A non-empty value also decides whether the combo's saved back color is restored on leave.
    ''' </summary>
    Public GotFocus_ComboBoxColor As Color = Color.Empty
    ''' <summary>
    ''' Ignored for read-only boxes, which always get the fixed grey.
    ''' </summary>
    Public LostFocusColor As Color = Color.Empty
    ''' <summary>入力文字サイズごとの文字幅の倍率（SIZE_NORMAL = 1）</summary>
    Public FontSizeRate As Single() = Nothing
    ''' <summary>フォーカスを失ったら標準の文字・大きさに戻す</summary>
    Public LostFocusSizeReturn As Boolean = False
    ''' <summary>項目インデックス（フィールド表の行）</summary>
    Public IndexNo As Integer = -1
    ''' <summary>伝票種類（フィールド表のスタイル）</summary>
    Public StyleNo As Integer = -1
    ''' <summary>フォーカス中の入力文字</summary>
    Public SetInputFont As Font = Nothing
    ''' <summary>
    ''' Selects the whole text on focus, so the first key typed replaces it.
    ''' </summary>
    Public GotFocusSelectedText As Boolean = False
    Public BackColorChange As Boolean = False
    Public LabelColorChange As Boolean = False
    ''' <summary>
    ''' Overwritten with InputCustomMsg on every focus and not cleared on leave, so the text stays
    ''' until another box takes focus.
    ''' </summary>
    Public SetToolStripStatusLabel As ToolStripStatusLabel = Nothing
    Public SetToolStripStatusLabel2 As ToolStripStatusLabel = Nothing
    ''' <summary>入力文字サイズに合わせてフォーカス中の幅を広げる</summary>
    Public InputTextChangeWidth As Boolean = False
    ''' <summary>編集前の値（変更確認の基準）</summary>
    Public SetInputCheckObject As Object = Nothing
    ''' <summary>チェック処理中などの目印（呼び出し側が使う）</summary>
    Public SetCheckObject As Object = Nothing
    Public SetOtherFormObject As Object = Nothing
    Public SetLinkInfoObject As Object = Nothing
    ''' <summary>フォーカス時に色を変えるラベル等（グループボックスを含む）</summary>
    Public LabelCtrlList As ArrayList = Nothing
    ''' <summary>値の変更時に変更されるテキストボックス</summary>
    Public ChangeGetTextBox As ArrayList = Nothing
    Public InputTextSize As NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE = NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL
    Public InputString As NSDTextBox.INPUT_STRING = INPUT_STRING.ALL
    Public OtherTextChangeStyle As NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE = NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_Nothing
    Public SetOtherTextBox As NSDTextBox = Nothing
    Public SetObject As Object = Nothing
    ''' <summary>ヘルプキー・ボタンで開くフォーム（一覧またはカレンダー）</summary>
    Public SetDialogForm As Form = Nothing
    Public SetLabel As Label = Nothing
    ''' <summary>フォーカスを失った時に値を整える（日付欄は yyyy/MM/dd にする）</summary>
    Public LostFocusDataChange As Boolean = False
    Public HelpStyle As NSDTextBox.NSD_TEXT_HELP_STYLE = NSD_TEXT_HELP_STYLE.Style_Nothing
    ''' <summary>
    ''' Compared against KeyData, which includes modifiers, so F4 here does not match Shift+F4.
    ''' </summary>
    Public HelpOnKey As Keys = Keys.None
    ''' <summary>IMEのかな状態の保存先（この環境ではIMEの状態は扱わない）</summary>
    Public IME_KanaFilePath As String = Nothing
    ''' <summary>ステータスバーの説明文</summary>
    Public InputCustomMsg As String = Nothing
    Public InputCustomMsg2 As String = Nothing
    ''' <summary>SetComboBox の項目を順に選ぶキー</summary>
    Public SelectKeyCodes As Keys() = Nothing
#End Region

#Region "内部変数"
    Private TxtCls_TextBox As TextBox = Nothing
    Private BtnCls_Button As Button = Nothing
    Private CmbCls_ComboBox As ComboBox = Nothing
    ''' <summary>
    ''' Kept so that the color can be applied again when SetTextBox is given a new TextBox.
    ''' </summary>
    Private ColorCls_TextBoxForColor As Color = Color.Empty
    ''' <summary>
    ''' Standard font and size captured by ResetStdFont; SetInputSize scales from these and restores
    ''' to them.
    ''' </summary>
    Private FntCls_StdFont As Font = Nothing
    Private SizeCls_StdSize As Size = Size.Empty
    ''' <summary>
    ''' The combo's own back color, captured when the combo is assigned and put back on leave.
    ''' </summary>
    Private ColorCls_ComboBackColor As Color = Color.Empty
    ''' <summary>
    ''' Re-entry guard so the help key and the button cannot open a second dialog while one is
    ''' showing.
    ''' </summary>
    Private BlnCls_DialogShowing As Boolean = False
    ''' <summary>
    ''' Set while one side of the text/combo pair writes the other, so the echoing event does not
    ''' write back and loop.
    ''' </summary>
    Private BlnCls_ComboSync As Boolean = False
    Private BlnCls_Enabled As Boolean = True
#End Region

#Region "コントロールの設定"
    ''' <summary>包むテキストボックス</summary>
    Public Property SetTextBox As TextBox
        Get
            Return TxtCls_TextBox
        End Get
        Set(value As TextBox)
            ' The old box is detached first; otherwise its events would still reach this wrapper
            ' after the swap.
            If TxtCls_TextBox IsNot Nothing Then
                RemoveHandler TxtCls_TextBox.GotFocus, AddressOf TextBox_GotFocus
                RemoveHandler TxtCls_TextBox.LostFocus, AddressOf TextBox_LostFocus
                RemoveHandler TxtCls_TextBox.TextChanged, AddressOf TextBox_TextChanged
                RemoveHandler TxtCls_TextBox.KeyDown, AddressOf TextBox_KeyDown
                RemoveHandler TxtCls_TextBox.KeyPress, AddressOf TextBox_KeyPress
                RemoveHandler TxtCls_TextBox.PreviewKeyDown, AddressOf TextBox_PreviewKeyDown
            End If
            TxtCls_TextBox = value
            If TxtCls_TextBox IsNot Nothing Then
                AddHandler TxtCls_TextBox.GotFocus, AddressOf TextBox_GotFocus
                AddHandler TxtCls_TextBox.LostFocus, AddressOf TextBox_LostFocus
                AddHandler TxtCls_TextBox.TextChanged, AddressOf TextBox_TextChanged
                AddHandler TxtCls_TextBox.KeyDown, AddressOf TextBox_KeyDown
                AddHandler TxtCls_TextBox.KeyPress, AddressOf TextBox_KeyPress
                AddHandler TxtCls_TextBox.PreviewKeyDown, AddressOf TextBox_PreviewKeyDown
                ' ResetStdFont records the new box's current font and size as standard. If the
                ' font is changed later, ResetStdFont must be called again.
                If ColorCls_TextBoxForColor.IsEmpty = False Then TxtCls_TextBox.ForeColor = ColorCls_TextBoxForColor
                ResetStdFont()
            End If
        End Set
    End Property

    ''' <summary>一覧・日付入力ボタン（クリックで SetDialogForm を開く）</summary>
    Public Property SetButton As Button
        Get
            Return BtnCls_Button
        End Get
        Set(value As Button)
            If BtnCls_Button IsNot Nothing Then RemoveHandler BtnCls_Button.Click, AddressOf Button_Click
            BtnCls_Button = value
            If BtnCls_Button IsNot Nothing Then AddHandler BtnCls_Button.Click, AddressOf Button_Click
        End Set
    End Property

    ''' <summary>テキストボックスの値（選択キー）と連動するコンボボックス</summary>
    Public Property SetComboBox As ComboBox
        Get
            Return CmbCls_ComboBox
        End Get
        Set(value As ComboBox)
            If CmbCls_ComboBox IsNot Nothing Then RemoveHandler CmbCls_ComboBox.SelectedIndexChanged, AddressOf ComboBox_SelectedIndexChanged
            CmbCls_ComboBox = value
            If CmbCls_ComboBox IsNot Nothing Then
                ' The back color is read here, once, so it must be final before assignment for the
                ' restore on leave to be right.
                ColorCls_ComboBackColor = CmbCls_ComboBox.BackColor
                AddHandler CmbCls_ComboBox.SelectedIndexChanged, AddressOf ComboBox_SelectedIndexChanged
            End If
        End Set
    End Property

    ''' <summary>入力文字の色</summary>
    Public Property TextBoxForColor As Color
        Get
            Return ColorCls_TextBoxForColor
        End Get
        Set(value As Color)
            ColorCls_TextBoxForColor = value
            ' An empty color is stored but not applied, so the box keeps its current ForeColor.
            If TxtCls_TextBox IsNot Nothing AndAlso value.IsEmpty = False Then TxtCls_TextBox.ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' False:この入力欄としては動作しない（イベントを通知しない）。自社伝票№のテキストボックスは全伝票種類で
    ''' 共用するので、選ばれていない伝票種類の側を止める（SFrm_Main.NewRecordAndSearch.vb）。TextBox の Enabled は変えない。
    ''' </summary>
    Public Property Enabled As Boolean
        Get
            Return BlnCls_Enabled
        End Get
        Set(value As Boolean)
            ' This only gates the handlers in this class; the TextBox keeps its colors, font and
            ' Enabled state as they were when the flag changed.
            BlnCls_Enabled = value
        End Set
    End Property

    ''' <summary>LabelCtrlList の i 番目</summary>
    Public ReadOnly Property LabelCtrl(ByVal IntVal_Index As Integer) As Control
        Get
            ' There is no bounds or Nothing check; an index outside the list, or a list not yet
            ' created, throws.
            Return CType(LabelCtrlList(IntVal_Index), Control)
        End Get
    End Property

    '**************************************************************
    '機能） フォーカス時に色を変えるラベル等を追加する
    '
    '引数） BlnVal_Option : 呼び出し側はすべて False（使わない）
    '
    Public Sub AddLabelCtrl(ByVal CtrlVal_Label As Control, ByVal BlnVal_Option As Boolean)
        Try
            ' The list is created on first use; a Nothing control is ignored, and the same control
            ' added twice is stored twice.
            If LabelCtrlList Is Nothing Then LabelCtrlList = New ArrayList
            If CtrlVal_Label IsNot Nothing Then LabelCtrlList.Add(CtrlVal_Label)
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 値の変更時に変更されるテキストボックスを追加する
    '
    Public Sub AddChangeGetTextBox(ByVal ClsVal_TextBox As NSDTextBox)
        Try
            If ChangeGetTextBox Is Nothing Then ChangeGetTextBox = New ArrayList
            If ClsVal_TextBox IsNot Nothing Then ChangeGetTextBox.Add(ClsVal_TextBox)
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 現在の文字・大きさを標準（フォーカスのない時）として覚える
    '
    Public Sub ResetStdFont()
        Try
            If TxtCls_TextBox Is Nothing Then Exit Sub
            ' If this runs while the box has focus and an enlarged font, the enlarged font and
            ' width become the standard that later focus losses restore.
            FntCls_StdFont = TxtCls_TextBox.Font
            SizeCls_StdSize = TxtCls_TextBox.Size
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 背景色をフォーカスの有無に合わせる
    '
    '引数） BlnVal_GotFocus : True:フォーカスあり
    '
    Public Sub ChangeColor(ByVal BlnVal_GotFocus As Boolean)
        Try
            If TxtCls_TextBox Is Nothing Then Exit Sub
            ' Priority order: focus color (only with BackColorChange), then read-only grey, then
            ' LostFocusColor, then the system window color.
            If BlnVal_GotFocus AndAlso BackColorChange AndAlso GotFocusColor.IsEmpty = False Then
                TxtCls_TextBox.BackColor = GotFocusColor
            ElseIf TxtCls_TextBox.ReadOnly Then
                ' Read-only boxes get this fixed grey even when LostFocusColor is set.
                TxtCls_TextBox.BackColor = Color.FromArgb(241, 241, 241)
            ElseIf LostFocusColor.IsEmpty = False Then
                TxtCls_TextBox.BackColor = LostFocusColor
            Else
                TxtCls_TextBox.BackColor = SystemColors.Window
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "TextBoxのイベント"
    Private Sub TextBox_GotFocus(sender As Object, e As EventArgs)
        ' A disabled wrapper does nothing and raises nothing, so another wrapper on the same
        ' TextBox can handle the focus.
        If BlnCls_Enabled = False Then Exit Sub
        Try
            ChangeColor(True)
            If CmbCls_ComboBox IsNot Nothing AndAlso GotFocus_ComboBoxColor.IsEmpty = False Then
                CmbCls_ComboBox.BackColor = GotFocus_ComboBoxColor
            End If
            If LabelColorChange Then SetLabelColor(GotFocus_LabelColor)

            If SetToolStripStatusLabel IsNot Nothing Then SetToolStripStatusLabel.Text = InputCustomMsg
            If SetToolStripStatusLabel2 IsNot Nothing Then SetToolStripStatusLabel2.Text = InputCustomMsg2

            SetInputSize(True)
            If GotFocusSelectedText Then TxtCls_TextBox.SelectAll()
        Catch ex As Exception

        End Try
        ' Raised outside the Try, so subscribers are notified even if the coloring above failed.
        RaiseEvent Event_TextGotFocus(Me, e)
    End Sub

    Private Sub TextBox_LostFocus(sender As Object, e As EventArgs)
        If BlnCls_Enabled = False Then Exit Sub
        Try
            '値を整える
            If String.IsNullOrEmpty(TxtCls_TextBox.Text) Then
                ' Writing "0" raises TextChanged, so a linked combo is synced to the key "0" if
                ' one exists.
                If InputString = INPUT_STRING.Number_Null_Equal_Zero Then TxtCls_TextBox.Text = "0"
            ElseIf LostFocusDataChange AndAlso SetDialogForm IsNot Nothing AndAlso TypeOf SetDialogForm.Tag Is MonthCalendar Then
                Dim DateLoc As Date
                If Date.TryParse(TxtCls_TextBox.Text, DateLoc) Then TxtCls_TextBox.Text = DateLoc.ToString("yyyy/MM/dd")
            End If

            ChangeColor(False)
            If CmbCls_ComboBox IsNot Nothing AndAlso GotFocus_ComboBoxColor.IsEmpty = False Then
                CmbCls_ComboBox.BackColor = ColorCls_ComboBackColor
            End If
            ' Labels always return to black, not to whatever color they had before focus.
            If LabelColorChange Then SetLabelColor(Color.Black)
            SetInputSize(False)
        Catch ex As Exception

        End Try
        RaiseEvent Event_TextLostFocus(Me, e)
    End Sub

    Private Sub TextBox_TextChanged(sender As Object, e As EventArgs)
        If BlnCls_Enabled = False Then Exit Sub
        Try
            'コンボボックスを値（選択キー）に合わせる
            If CmbCls_ComboBox IsNot Nothing AndAlso BlnCls_ComboSync = False Then
                Dim IntLoc_Index As Integer = GetSelectKeyIndex(TxtCls_TextBox.Text)
                ' The key must match and the combo must also have that many items; otherwise the
                ' selection is left as is.
                If IntLoc_Index <> -1 AndAlso IntLoc_Index < CmbCls_ComboBox.Items.Count Then
                    BlnCls_ComboSync = True
                    Try
                        CmbCls_ComboBox.SelectedIndex = IntLoc_Index
                    Finally
                        BlnCls_ComboSync = False
                    End Try
                End If
            End If
        Catch ex As Exception

        End Try
        RaiseEvent Event_TextChanged(Me, e)
    End Sub

    '伝票種類ごとのラッパーが同じテキストボックスを持つため、一つのキー押下は一度だけ処理する
    Private Shared ObjCls_LastKeyDown As KeyEventArgs = Nothing

    Private Sub TextBox_KeyDown(sender As Object, e As KeyEventArgs)
        ' Several wrappers can share one TextBox, and each receives the same KeyEventArgs
        ' instance. The reference test lets only the first enabled wrapper act on it and raise
        ' Event_TextKeyDown. A disabled wrapper exits before recording, so it does not block the
        ' others.
        If BlnCls_Enabled = False OrElse e Is ObjCls_LastKeyDown Then Exit Sub
        ObjCls_LastKeyDown = e
        Try
            'ヘルプキー：一覧・カレンダーを開く
            If HelpOnKey <> Keys.None AndAlso e.KeyData = HelpOnKey AndAlso SetDialogForm IsNot Nothing Then
                e.SuppressKeyPress = True
                ShowDialogForm()
            ElseIf CmbCls_ComboBox IsNot Nothing AndAlso SelectKeyCodes IsNot Nothing AndAlso e.Modifiers = Keys.None Then
                '選択キー：コンボボックスの項目を選ぶ
                Dim KeyLoc As Keys = e.KeyCode
                ' Numeric keypad keys are mapped onto the top-row digits, so NumPad7 becomes D7
                ' and matches a D7 entry in SelectKeyCodes.
                If KeyLoc >= Keys.NumPad0 AndAlso KeyLoc <= Keys.NumPad9 Then KeyLoc = CType(Keys.D0 + (KeyLoc - Keys.NumPad0), Keys)
                Dim IntLoc_Index As Integer = Array.IndexOf(SelectKeyCodes, KeyLoc)
                ' A read-only box is never changed by a select key; the key then falls through to
                ' KeyPress, where it is blocked.
                If IntLoc_Index <> -1 AndAlso IntLoc_Index < CmbCls_ComboBox.Items.Count AndAlso TxtCls_TextBox.ReadOnly = False Then
                    e.SuppressKeyPress = True
                    ' Selecting the item raises SelectedIndexChanged, which may already write the
                    ' key text. The assignment below keeps the text right either way, and
                    ' SelectAll lets the next select key overwrite it.
                    CmbCls_ComboBox.SelectedIndex = IntLoc_Index
                    TxtCls_TextBox.Text = GetSelectKeyText(IntLoc_Index)
                    TxtCls_TextBox.SelectAll()
                End If
            End If
        Catch ex As Exception

        End Try
        RaiseEvent Event_TextKeyDown(Me, e)
    End Sub

    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs)
        If BlnCls_Enabled = False Then Exit Sub
        Try
            ' Control characters such as Backspace are always let through, so editing still works
            ' under either filter.
            If Char.IsControl(e.KeyChar) Then Exit Sub
            ' With a linked combo and select keys, every printable character is blocked here;
            ' select keys were already handled and suppressed in KeyDown.
            If CmbCls_ComboBox IsNot Nothing AndAlso SelectKeyCodes IsNot Nothing Then
                '選択キー以外は入力しない（選択キーは KeyDown で処理済み）
                e.Handled = True
            ElseIf InputString = INPUT_STRING.Number_Null_Equal_Zero Then
                ' Only ASCII 0–9 pass, so full-width digits, signs and decimal points are
                ' rejected.
                If e.KeyChar < "0"c OrElse e.KeyChar > "9"c Then e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs)
        If BlnCls_Enabled = False Then Exit Sub
        RaiseEvent Event_TextPreviewKeyDown(Me, e)
    End Sub

    Private Sub Button_Click(sender As Object, e As EventArgs)
        If BlnCls_Enabled = False Then Exit Sub
        ShowDialogForm()
    End Sub

    Private Sub ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs)
        If BlnCls_Enabled = False Then Exit Sub
        Try
            'テキストボックスを選んだ項目の選択キーにする
            If BlnCls_ComboSync = False AndAlso TxtCls_TextBox IsNot Nothing AndAlso CmbCls_ComboBox.SelectedIndex <> -1 Then
                Dim StrLoc_Key As String = GetSelectKeyText(CmbCls_ComboBox.SelectedIndex)
                ' The write is skipped when the text already matches, which avoids a TextChanged
                ' that changes nothing.
                If TxtCls_TextBox.Text <> StrLoc_Key Then
                    BlnCls_ComboSync = True
                    Try
                        TxtCls_TextBox.Text = StrLoc_Key
                    Finally
                        BlnCls_ComboSync = False
                    End Try
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "内部処理"
    '**************************************************************
    '機能） SetDialogForm を開く（カレンダーは日付の受け渡し、一覧は呼び出し元の設定）
    '
    '機能説明) 一覧の結果は一覧フォーム自身が通知する（Event_HelpListResult）。
    '          閉じた後に Event_SubFormClose を通知する。
    '
    Private Sub ShowDialogForm()
        ' Records whether the dialog path was entered, so Event_SubFormClose fires only when a
        ' dialog was attempted, even if it threw.
        Dim BlnLoc_Show As Boolean = False
        Try
            If BlnCls_DialogShowing OrElse SetDialogForm Is Nothing OrElse TxtCls_TextBox Is Nothing Then Exit Sub
            ' A read-only or disabled box opens nothing and raises no close event.
            If TxtCls_TextBox.ReadOnly OrElse TxtCls_TextBox.Enabled = False Then Exit Sub
            BlnCls_DialogShowing = True
            BlnLoc_Show = True
            Dim FrmLoc_Owner As Form = TxtCls_TextBox.FindForm

            ' A form whose Tag is a MonthCalendar is treated as a calendar, and only an OK result
            ' writes the date back.
            If TypeOf SetDialogForm.Tag Is MonthCalendar Then
                'カレンダー
                Dim CalLoc As MonthCalendar = CType(SetDialogForm.Tag, MonthCalendar)
                Dim DateLoc As Date
                ' Text that does not parse, or a date outside the calendar's MinDate–MaxDate,
                ' falls back to today before SetDate.
                If Date.TryParse(TxtCls_TextBox.Text, DateLoc) = False Then DateLoc = Date.Today
                If DateLoc < CalLoc.MinDate OrElse DateLoc > CalLoc.MaxDate Then DateLoc = Date.Today
                CalLoc.SetDate(DateLoc)
                If SetDialogForm.ShowDialog(FrmLoc_Owner) = DialogResult.OK Then
                    ' When a range is selected, the first selected day is the one written.
                    TxtCls_TextBox.Text = CalLoc.SelectionStart.ToString("yyyy/MM/dd")
                End If
            Else
                ' For a list style, the wrapper is handed to the form through a late-bound Caller
                ' assignment. If the form has no such member, the error is swallowed by the Catch
                ' and the form is not shown.
                If HelpStyle = NSD_TEXT_HELP_STYLE.Style_HelpList Then
                    '一覧に呼び出し元を知らせる
                    CObj(SetDialogForm).Caller = Me
                End If
                SetDialogForm.ShowDialog(FrmLoc_Owner)
            End If
            ' Focus returns to the box, so the next key goes there and the GotFocus styling runs
            ' again.
            TxtCls_TextBox.Focus()
        Catch ex As Exception

        Finally
            ' The guard is cleared in Finally, so a failure while showing does not leave the
            ' dialog permanently blocked.
            BlnCls_DialogShowing = False
        End Try
        If BlnLoc_Show Then RaiseEvent Event_SubFormClose(Me)
    End Sub

    '**************************************************************
    '機能） SetLabel と LabelCtrlList のラベルの文字色を変える（グループボックスの枠は呼び出し側）
    '
    Private Sub SetLabelColor(ByVal ColorVal_Color As Color)
        ' An empty color means no change; this is why an unset GotFocus_LabelColor leaves labels
        ' untouched on focus.
        If ColorVal_Color.IsEmpty Then Exit Sub
        If SetLabel IsNot Nothing Then SetLabel.ForeColor = ColorVal_Color
        If LabelCtrlList IsNot Nothing Then
            For Each ObjLoc As Object In LabelCtrlList
                ' Only Label entries are recolored; other controls in the list, such as group
                ' boxes, are skipped here.
                If TypeOf ObjLoc Is Label Then CType(ObjLoc, Label).ForeColor = ColorVal_Color
            Next
        End If
    End Sub

    '**************************************************************
    '機能） フォーカス中の入力文字サイズ・幅を設定／標準に戻す
    '
    Private Sub SetInputSize(ByVal BlnVal_GotFocus As Boolean)
        ' Nothing happens until ResetStdFont has captured a standard font, which SetTextBox does.
        If TxtCls_TextBox Is Nothing OrElse FntCls_StdFont Is Nothing Then Exit Sub
        If BlnVal_GotFocus Then
            If InputTextSize = NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL Then Exit Sub
            Dim SngLoc_Rate As Single = 1
            ' The rate falls back to 1 when the array is missing, too short, or the entry is not
            ' positive. Example: FontSizeRate {1, 1.2, 1.5} with SIZE_02 gives rate 1.5, so a
            ' 9-point font becomes 13.5 points and a width of 100 becomes 150.
            If FontSizeRate IsNot Nothing AndAlso CInt(InputTextSize) < FontSizeRate.Length AndAlso FontSizeRate(CInt(InputTextSize)) > 0 Then
                SngLoc_Rate = FontSizeRate(CInt(InputTextSize))
            End If
            If SetInputFont IsNot Nothing Then
                ' SetInputFont replaces the scaled font, but the rate still drives the width
                ' change.
                TxtCls_TextBox.Font = SetInputFont
            Else
                TxtCls_TextBox.Font = New Font(FntCls_StdFont.FontFamily, FntCls_StdFont.Size * SngLoc_Rate, FntCls_StdFont.Style, FntCls_StdFont.Unit, FntCls_StdFont.GdiCharSet)
            End If
            ' The box only grows, never shrinks. BringToFront keeps the widened box drawn over its
            ' neighbours.
            If InputTextChangeWidth AndAlso SngLoc_Rate > 1 Then
                TxtCls_TextBox.Width = CInt(SizeCls_StdSize.Width * SngLoc_Rate)
                TxtCls_TextBox.BringToFront()
            End If
        ElseIf LostFocusSizeReturn Then
            ' Without LostFocusSizeReturn, the focused font and width stay after leaving.
            If TxtCls_TextBox.Font IsNot FntCls_StdFont Then TxtCls_TextBox.Font = FntCls_StdFont
            If TxtCls_TextBox.Size <> SizeCls_StdSize Then TxtCls_TextBox.Size = SizeCls_StdSize
        End If
    End Sub

    '**************************************************************
    '機能） コンボボックスの項目番号の選択キーの文字（D0 → "0"）
    '
    Private Function GetSelectKeyText(ByVal IntVal_Index As Integer) As String
        ' With no key for the index, the index itself is the text: with no SelectKeyCodes, index 3
        ' gives "3".
        If SelectKeyCodes Is Nothing OrElse IntVal_Index < 0 OrElse IntVal_Index >= SelectKeyCodes.Length Then Return CStr(IntVal_Index)
        Dim KeyLoc As Keys = SelectKeyCodes(IntVal_Index)
        ' Top-row digits give their digit ("0" to "9"); any other key gives its enum name, so
        ' Keys.A gives "A".
        If KeyLoc >= Keys.D0 AndAlso KeyLoc <= Keys.D9 Then Return CStr(KeyLoc - Keys.D0)
        Return KeyLoc.ToString
    End Function

    '**************************************************************
    '機能） 選択キーの文字からコンボボックスの項目番号（なければ -1）
    '
    Private Function GetSelectKeyIndex(ByVal StrVal_Text As String) As Integer
        If SelectKeyCodes Is Nothing OrElse String.IsNullOrEmpty(StrVal_Text) Then Return -1
        ' This is a linear search; if two entries produce the same text, the first one wins.
        For IntLoc As Integer = 0 To SelectKeyCodes.Length - 1
            If GetSelectKeyText(IntLoc) = StrVal_Text Then Return IntLoc
        Next
        Return -1
    End Function
#End Region

End Class
