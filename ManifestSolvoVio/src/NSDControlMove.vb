''' <summary>
''' 伝票の入力コントロール間のカーソル移動（Enter・Tab・↓で次へ、Shift+Enter・Shift+Tab・↑で前へ）
''' </summary>
Public Class NSDControlMove

    ''' <summary>
    ''' 移動前に通知する内容（押されたキーと移動元の項目）
    ''' </summary>
    Public Class NSDControlMoveEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' The original key arguments, so Event_GetAfterMoveCount handlers can see which key and
        ''' modifiers caused the move.
        ''' </summary>
        Public Keys As KeyEventArgs
        Public Cls_Item As NSDControlMove.NSD_CM_ItemInfo

        Public Sub New(ByVal ClsVal_Keys As KeyEventArgs, ByVal ClsVal_Item As NSDControlMove.NSD_CM_ItemInfo)
            Keys = ClsVal_Keys
            Cls_Item = ClsVal_Item
        End Sub
    End Class

    Public Enum NSD_CM_Ctrl_Style
        Style_TextBox
        Style_CheckBox
        Style_ComboBox
    End Enum

    ''' <summary>
    ''' 移動順の1項目
    ''' </summary>
    Public Class NSD_CM_ItemInfo
        Public Ctrl_Control As Control
        Public Int_CStyle As NSDControlMove.NSD_CM_Ctrl_Style
        Public Int_MIndex As Integer
        ''' <summary>True:移動できる（移動先・移動元として扱う）</summary>
        Public Bln_Move As Boolean
        ''' <summary>コントロールのあるタブページ（移動時にこのページを選ぶ）</summary>
        Public Ctrl_TabPage As TabPage
        ''' <summary>前へ戻る数</summary>
        Public Int_BeforeMoveCount As Integer
        ''' <summary>Enter で進む数</summary>
        Public Int_AfterMoveCount1 As Integer
        ''' <summary>Tab で進む数</summary>
        Public Int_AfterMoveCount2 As Integer
        Public NSDControl As NSDTextBox = Nothing
        ''' <summary>スキップグループ（-1:なし）：Enter・Tab で同じグループの他の項目を飛ばす</summary>
        Public SkipGroupNo As Integer = -1
        ''' <summary>項目インデックス</summary>
        Public SIndexNo As Integer = -1

        ''' <summary>
        ''' NSDControl, SkipGroupNo and SIndexNo are not set here and keep their defaults until
        ''' assigned.
        ''' </summary>
        Public Sub New(ByVal CtrlVal_Control As Control, ByVal IntVal_CStyle As NSDControlMove.NSD_CM_Ctrl_Style, ByVal IntVal_MIndex As Integer, ByVal BlnVal_Move As Boolean, ByVal CtrlVal_TabPage As TabPage, ByVal IntVal_BeforeMoveCount As Integer, ByVal IntVal_AfterMoveCount1 As Integer, ByVal IntVal_AfterMoveCount2 As Integer)
            Ctrl_Control = CtrlVal_Control
            Int_CStyle = IntVal_CStyle
            Int_MIndex = IntVal_MIndex
            Bln_Move = BlnVal_Move
            Ctrl_TabPage = CtrlVal_TabPage
            Int_BeforeMoveCount = IntVal_BeforeMoveCount
            Int_AfterMoveCount1 = IntVal_AfterMoveCount1
            Int_AfterMoveCount2 = IntVal_AfterMoveCount2
        End Sub
    End Class
    Public Class NSD_CM_MoveInfo
        Public IntCls_IndexNo As Integer
        Public IntCls_AfterMoveCount As Integer
    End Class
    Public Class NSD_CM_MoveInfo_List
        Public List As NSDControlMove.NSD_CM_MoveInfo()
    End Class
    ''' <summary>
    ''' 1伝票分の移動順と移動処理
    ''' </summary>
    Public Class NSD_C_MoveInfo
        ''' <summary>Enter・Tab・↓で進む前に、進む数を決めさせる（0 以下なら移動しない）</summary>
        Public Event Event_GetAfterMoveCount(ByRef IntRef_AfterCount As Integer, e As NSDControlMove.NSDControlMoveEventArgs)
        ''' <summary>最初の項目から前へ戻る時の移動先</summary>
        Public Cls_FirstBeforeCtrl As TextBox = Nothing
        ''' <summary>最後の項目から進む時の移動先</summary>
        Public Cls_LastNextCtrl As Panel = Nothing
        ''' <summary>True:最後の項目から進むと最初の項目へ戻る</summary>
        Public BlnCls_LastNextCtrl_MoveAndReturn As Boolean = False
        ''' <summary>移動順のコントロール</summary>
        Public Cls_CtrlList As New ArrayList

        ''' <summary>
        ''' Must stay in step with Cls_CtrlList, because the key handlers find the item by the
        ''' sender's index in Cls_CtrlList and read the same index here.
        ''' </summary>
        Private Cls_ItemList As New List(Of NSD_CM_ItemInfo)
        ''' <summary>
        ''' Nothing until SetSkipList runs. Entry i lists the indexes of the other items in item i's
        ''' group. Items added afterwards have no entry until SetSkipList is called again.
        ''' </summary>
        Private Cls_SkipList As List(Of Integer)() = Nothing

        '**************************************************************
        '機能） 移動順の最後に項目を追加する
        '
        Public Sub AddControl(ByVal ClsVal_Item As NSDControlMove.NSD_CM_ItemInfo)
            Try
                ' Nothing items are ignored. An item whose control is Nothing is still added,
                ' which keeps both lists aligned; IsMoveOk always rejects it.
                If ClsVal_Item Is Nothing Then Exit Sub
                Cls_ItemList.Add(ClsVal_Item)
                Cls_CtrlList.Add(ClsVal_Item.Ctrl_Control)
                If ClsVal_Item.Ctrl_Control IsNot Nothing Then
                    AddHandler ClsVal_Item.Ctrl_Control.PreviewKeyDown, AddressOf Ctrl_PreviewKeyDown
                    AddHandler ClsVal_Item.Ctrl_Control.KeyDown, AddressOf Ctrl_KeyDown
                End If
            Catch ex As Exception

            End Try
        End Sub

        '**************************************************************
        '機能） スキップリストを作る（項目ごとに、同じスキップグループの他の項目）
        '
        Public Sub SetSkipList()
            Try
                ' With no items, ReDim to -1 yields a zero-length array.
                ReDim Cls_SkipList(Cls_ItemList.Count - 1)
                For IntLoc_Index As Integer = 0 To Cls_ItemList.Count - 1
                    Cls_SkipList(IntLoc_Index) = New List(Of Integer)
                    ' For example, items 2, 3 and 5 in group 1 give item 2 the list {3, 5} and
                    ' item 3 the list {2, 5}. Items in group -1 get an empty list.
                    If Cls_ItemList(IntLoc_Index).SkipGroupNo <> -1 Then
                        For IntLoc_Other As Integer = 0 To Cls_ItemList.Count - 1
                            If IntLoc_Other <> IntLoc_Index AndAlso Cls_ItemList(IntLoc_Other).SkipGroupNo = Cls_ItemList(IntLoc_Index).SkipGroupNo Then
                                Cls_SkipList(IntLoc_Index).Add(IntLoc_Other)
                            End If
                        Next
                    End If
                Next
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>移動順の i 番目の項目が移動できるか</summary>
        Default Public Property Item(ByVal IntVal_Index As Integer) As Boolean
            Get
                ' Changing this at run time disables an item both as a source of moves and as a
                ' target.
                Return Cls_ItemList(IntVal_Index).Bln_Move
            End Get
            Set(value As Boolean)
                Cls_ItemList(IntVal_Index).Bln_Move = value
            End Set
        End Property

        Private Sub Ctrl_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs)
            Try
                ' IndexOf compares references. A control added twice maps to its first position.
                Dim IntLoc_Pos As Integer = Cls_CtrlList.IndexOf(sender)
                If IntLoc_Pos = -1 OrElse Cls_ItemList(IntLoc_Pos).Bln_Move = False Then Exit Sub
                Select Case e.KeyCode
                    Case Keys.Tab, Keys.Enter
                        ' Tab and Enter are made input keys so they reach Ctrl_KeyDown, instead of
                        ' being consumed by the form as focus change or accept button.
                        e.IsInputKey = True
                    Case Keys.Up, Keys.Down
                        ' A multiline TextBox keeps Up and Down for moving its caret.
                        If Not IsMultiline(sender) Then e.IsInputKey = True
                End Select
            Catch ex As Exception

            End Try
        End Sub

        Private Sub Ctrl_KeyDown(sender As Object, e As KeyEventArgs)
            Try
                ' Skips keys that an earlier KeyDown handler has already handled.
                If e.Handled Then Exit Sub
                Dim IntLoc_Pos As Integer = Cls_CtrlList.IndexOf(sender)
                If IntLoc_Pos = -1 OrElse Cls_ItemList(IntLoc_Pos).Bln_Move = False Then Exit Sub
                With Cls_ItemList(IntLoc_Pos)
                    Select Case e.KeyCode
                        Case Keys.Enter
                            '<Ctrl>+<Enter> は改行
                            If e.Control OrElse e.Alt Then Exit Sub
                            e.Handled = True
                            ' Suppressing KeyPress stops the key from also reaching the control as
                            ' a character, such as a newline or tab in a multiline TextBox.
                            e.SuppressKeyPress = True
                            If e.Shift Then
                                ' Shift+Enter and Shift+Tab both go back Int_BeforeMoveCount steps
                                ' (at least 1), with no skip list.
                                MoveBefore(IntLoc_Pos, .Int_BeforeMoveCount)
                            Else
                                ' Enter advances by Int_AfterMoveCount1 and Tab by
                                ' Int_AfterMoveCount2, and both honor the skip list.
                                MoveAfter(IntLoc_Pos, e, .Int_AfterMoveCount1, True)
                            End If
                        Case Keys.Tab
                            If e.Control OrElse e.Alt Then Exit Sub
                            e.Handled = True
                            e.SuppressKeyPress = True
                            If e.Shift Then
                                MoveBefore(IntLoc_Pos, .Int_BeforeMoveCount)
                            Else
                                MoveAfter(IntLoc_Pos, e, .Int_AfterMoveCount2, True)
                            End If
                        Case Keys.Down
                            ' With any modifier, or in a multiline TextBox, Down stays with the
                            ' control. Otherwise it moves exactly one step and ignores skip
                            ' groups.
                            If e.Modifiers <> Keys.None OrElse IsMultiline(sender) Then Exit Sub
                            e.Handled = True
                            MoveAfter(IntLoc_Pos, e, 1, False)
                        Case Keys.Up
                            ' Up mirrors Down, going back one step through MoveBefore.
                            If e.Modifiers <> Keys.None OrElse IsMultiline(sender) Then Exit Sub
                            e.Handled = True
                            MoveBefore(IntLoc_Pos, 1)
                    End Select
                End With
            Catch ex As Exception

            End Try
        End Sub

        '**************************************************************
        '機能） 次の項目へ進む
        '
        '引数） IntVal_Count : 進む数（Event_GetAfterMoveCount で変更される）
        '       BlnVal_Skip  : True:スキップリストの項目を飛ばす
        '
        Private Sub MoveAfter(ByVal IntVal_Pos As Integer, ByVal e As KeyEventArgs, ByVal IntVal_Count As Integer, ByVal BlnVal_Skip As Boolean)
            Dim IntLoc_Count As Integer = IntVal_Count
            Dim ClsLoc_Args As New NSDControlMoveEventArgs(e, Cls_ItemList(IntVal_Pos))
            ' Handlers receive the count ByRef. Setting it to 0 or below cancels the move, even
            ' though the key is already marked handled.
            RaiseEvent Event_GetAfterMoveCount(IntLoc_Count, ClsLoc_Args)
            If IntLoc_Count <= 0 Then Exit Sub

            Dim ClsLoc_Skip As List(Of Integer) = Nothing
            ' The skip list applies only when requested (Enter and Tab) and only if SetSkipList
            ' has covered this position.
            If BlnVal_Skip AndAlso Cls_SkipList IsNot Nothing AndAlso IntVal_Pos < Cls_SkipList.Length Then ClsLoc_Skip = Cls_SkipList(IntVal_Pos)

            Dim IntLoc_Pos As Integer = IntVal_Pos
            Dim BlnLoc_Return As Boolean = False
            ' Only items that pass IsMoveOk use up the count. For example, from item 2 with count
            ' 2, when item 3 is disabled: item 3 is passed over, item 4 counts one, item 5 counts
            ' two, and focus goes to 5.
            Do
                IntLoc_Pos += 1
                If IntLoc_Pos >= Cls_ItemList.Count Then
                    ' Wrap-around happens at most once. The position restarts before 0 and the
                    ' count becomes 1, so the first eligible item wins whatever count remained.
                    If BlnCls_LastNextCtrl_MoveAndReturn AndAlso BlnLoc_Return = False Then
                        '最初の移動できる項目へ戻る
                        BlnLoc_Return = True
                        IntLoc_Pos = -1
                        IntLoc_Count = 1
                        Continue Do
                    End If
                    ' Without wrap-around, leaving the last item focuses Cls_LastNextCtrl if it
                    ' can take focus. After a wrap that found no target, focus stays where it is.
                    If BlnLoc_Return = False AndAlso Cls_LastNextCtrl IsNot Nothing AndAlso Cls_LastNextCtrl.CanFocus Then
                        Cls_LastNextCtrl.Focus()
                    End If
                    Exit Sub
                End If
                ' Reaching the starting item again after wrapping means no other item qualifies,
                ' so focus does not change.
                If BlnLoc_Return AndAlso IntLoc_Pos = IntVal_Pos Then Exit Sub
                If IsMoveOk(IntLoc_Pos, ClsLoc_Skip) Then
                    IntLoc_Count -= 1
                    If IntLoc_Count <= 0 Then Exit Do
                End If
            Loop
            FocusItem(IntLoc_Pos)
        End Sub

        '**************************************************************
        '機能） 前の項目へ戻る
        '
        Private Sub MoveBefore(ByVal IntVal_Pos As Integer, ByVal IntVal_Count As Integer)
            ' A count below 1 becomes 1, so going back always moves at least one step. MoveAfter
            ' differs: a count of 0 there cancels the move.
            Dim IntLoc_Count As Integer = Math.Max(1, IntVal_Count)
            Dim IntLoc_Pos As Integer = IntVal_Pos
            Do
                IntLoc_Pos -= 1
                ' Going back past the first item moves to Cls_FirstBeforeCtrl if it can take
                ' focus. There is no backward wrap-around.
                If IntLoc_Pos < 0 Then
                    If Cls_FirstBeforeCtrl IsNot Nothing AndAlso Cls_FirstBeforeCtrl.CanFocus Then Cls_FirstBeforeCtrl.Focus()
                    Exit Sub
                End If
                ' Passing Nothing means skip groups never affect backward movement.
                If IsMoveOk(IntLoc_Pos, Nothing) Then
                    IntLoc_Count -= 1
                    If IntLoc_Count <= 0 Then Exit Do
                End If
            Loop
            FocusItem(IntLoc_Pos)
        End Sub

        '**************************************************************
        '機能） 移動先にできるか（移動可、スキップリストにない、使用可で表示されている）
        '
        Private Function IsMoveOk(ByVal IntVal_Pos As Integer, ByVal ClsVal_Skip As List(Of Integer)) As Boolean
            With Cls_ItemList(IntVal_Pos)
                ' Checks run in order: movable flag and existing control, then skip list, then
                ' Enabled, then visibility.
                If .Bln_Move = False OrElse .Ctrl_Control Is Nothing Then Return False
                If ClsVal_Skip IsNot Nothing AndAlso ClsVal_Skip.Contains(IntVal_Pos) Then Return False
                If .Ctrl_Control.Enabled = False Then Return False
                ' A control on an unselected page reports Visible as False. Judging by the
                ' TabControl instead lets moves reach other pages, and FocusItem then selects the
                ' page.
                If .Ctrl_TabPage IsNot Nothing AndAlso TypeOf .Ctrl_TabPage.Parent Is TabControl Then
                    '選ばれていないタブページは表示されていないので、タブコントロールの表示で判断する
                    Return .Ctrl_TabPage.Parent.Visible
                End If
                ' Visible is False when any parent is hidden, so controls on hidden panels are
                ' passed over.
                Return .Ctrl_Control.Visible
            End With
        End Function

        Private Sub FocusItem(ByVal IntVal_Pos As Integer)
            With Cls_ItemList(IntVal_Pos)
                If .Ctrl_TabPage IsNot Nothing AndAlso TypeOf .Ctrl_TabPage.Parent Is TabControl Then
                    Dim TabLoc As TabControl = CType(.Ctrl_TabPage.Parent, TabControl)
                    ' The page is selected first because Focus does nothing on a control that is
                    ' not visible.
                    If TabLoc.SelectedTab IsNot .Ctrl_TabPage Then TabLoc.SelectedTab = .Ctrl_TabPage
                End If
                .Ctrl_Control.Focus()
            End With
        End Sub

        Private Function IsMultiline(ByVal ObjVal_Ctrl As Object) As Boolean
            ' Only TextBox and its subclasses count, and only when Multiline is set. Any other
            ' control, even a multiline one, is treated as single-line.
            Return TypeOf ObjVal_Ctrl Is TextBox AndAlso CType(ObjVal_Ctrl, TextBox).Multiline
        End Function
    End Class
End Class
