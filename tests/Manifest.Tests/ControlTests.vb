Imports System.Reflection
Imports Manifest_SolvoVio

''' <summary>
''' The input control wrappers (NSDTextBox, NSDControlMove, screen size) on a bare form, and the main
''' form's copy between controls and slip records and its change tracking.
''' </summary>
Public Class ControlTests

    ''' <summary>Raises KeyDown on a control as a key press would.</summary>
    Private Shared Sub Press(ByVal Ctrl As Control, ByVal KeyData As Keys)
        Dim Mth As MethodInfo = GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic)
        Mth.Invoke(Ctrl, New Object() {New KeyEventArgs(KeyData)})
        Application.DoEvents()
    End Sub

    Private Shared Function NewForm(ByVal IntCount As Integer, ByRef Txt() As TextBox) As Form
        Dim Frm As New Form With {.ClientSize = New Size(400, 300), .StartPosition = FormStartPosition.Manual, .Location = New Point(10, 10)}
        ReDim Txt(IntCount - 1)
        For I As Integer = 0 To IntCount - 1
            Txt(I) = New TextBox With {.Location = New Point(10, 10 + I * 25), .Size = New Size(80, 19), .Name = "Txt" & I}
            Frm.Controls.Add(Txt(I))
        Next
        Frm.Show()
        Application.DoEvents()
        Return Frm
    End Function

    <Fact>
    Public Sub Enter_MovesInMoveOrder_SkippingTheSkipListAndDisabledBoxes_DownStepsOne()
        Dim Txt() As TextBox = Nothing
        Using Frm As Form = NewForm(5, Txt)
            Dim Move As New NSDControlMove.NSD_C_MoveInfo
            For I As Integer = 0 To 4
                Dim Item As New NSDControlMove.NSD_CM_ItemInfo(Txt(I), NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox, I, True, Nothing, 1, 1, 1)
                If I = 1 OrElse I = 2 Then Item.SkipGroupNo = 7
                Move.AddControl(Item)
            Next
            Move.BlnCls_LastNextCtrl_MoveAndReturn = True
            Move.SetSkipList()
            Dim BlnKeep As Boolean = False
            AddHandler Move.Event_GetAfterMoveCount,
                Sub(ByRef IntRef_Count As Integer, e As NSDControlMove.NSDControlMoveEventArgs)
                    If BlnKeep Then IntRef_Count = 0
                End Sub
            Txt(3).Enabled = False

            Txt(0).Focus()
            Press(Txt(0), Keys.Enter)
            Assert.Same(Txt(1), Frm.ActiveControl)
            Press(Txt(1), Keys.Enter)                       ' 2 is in 1's skip group, 3 is disabled
            Assert.Same(Txt(4), Frm.ActiveControl)
            Press(Txt(4), Keys.Enter)                       ' past the last: back to the first
            Assert.Same(Txt(0), Frm.ActiveControl)
            Txt(1).Focus()
            Press(Txt(1), Keys.Down)                        ' Down is one step, no skipping
            Assert.Same(Txt(2), Frm.ActiveControl)
            Press(Txt(2), Keys.Shift Or Keys.Enter)
            Assert.Same(Txt(1), Frm.ActiveControl)

            Move(0) = False                                 ' not movable: neither target nor source
            Press(Txt(4), Keys.Enter)
            Assert.Same(Txt(1), Frm.ActiveControl)
            BlnKeep = True                                  ' the form's handler keeps the cursor (count 0)
            Press(Txt(1), Keys.Enter)
            Assert.Same(Txt(1), Frm.ActiveControl)
        End Using
    End Sub

    <Fact>
    Public Sub TextBox_RaisesItsEventsAsItself_DigitKeysPickComboItems_AndNumberBoxesTakeOnlyDigits()
        Dim Txt() As TextBox = Nothing
        Using Frm As Form = NewForm(2, Txt)
            Dim Cmb As New ComboBox With {.Location = New Point(100, 10), .DropDownStyle = ComboBoxStyle.DropDownList}
            Cmb.Items.AddRange(New Object() {"印刷なし", "有", "無"})
            Frm.Controls.Add(Cmb)
            Dim Status As New ToolStripStatusLabel
            Dim ClsText As New NSDTextBox With {.SetTextBox = Txt(0), .SetComboBox = Cmb, .SelectKeyCodes = {Keys.D0, Keys.D1, Keys.D2},
                                                .InputCustomMsg = "欄を入力します。", .SetToolStripStatusLabel = Status,
                                                .BackColorChange = True, .GotFocusColor = Color.Yellow, .LostFocusColor = Color.White}
            Dim Senders As New List(Of Object)
            AddHandler ClsText.Event_TextGotFocus, Sub(s, e) Senders.Add(s)
            AddHandler ClsText.Event_TextKeyDown, Sub(s, e) Senders.Add(s)

            Txt(1).Focus()
            Txt(0).Focus()
            Application.DoEvents()
            Assert.Equal("欄を入力します。", Status.Text)
            Assert.Equal(Color.Yellow.ToArgb, Txt(0).BackColor.ToArgb)
            Press(Txt(0), Keys.NumPad2)
            Assert.Equal(2, Cmb.SelectedIndex)
            Assert.Equal("2", Txt(0).Text)
            Cmb.SelectedIndex = 1
            Assert.Equal("1", Txt(0).Text)
            Txt(0).Text = "0"
            Assert.Equal(0, Cmb.SelectedIndex)
            Assert.True(Senders.Count >= 2 AndAlso Senders.TrueForAll(Function(s) s Is ClsText))

            Dim ClsNumber As New NSDTextBox With {.SetTextBox = Txt(1), .InputString = NSDTextBox.INPUT_STRING.Number_Null_Equal_Zero}
            Dim MthPress As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic)
            Dim ArgA As New KeyPressEventArgs("a"c), Arg5 As New KeyPressEventArgs("5"c)
            MthPress.Invoke(Txt(1), New Object() {ArgA})
            MthPress.Invoke(Txt(1), New Object() {Arg5})
            Assert.True(ArgA.Handled)
            Assert.False(Arg5.Handled)
            Txt(1).Focus()
            Txt(0).Focus()
            Application.DoEvents()
            Assert.Equal("0", Txt(1).Text)                   ' left empty: 0
            Assert.Equal(Color.White.ToArgb, Txt(1).BackColor.ToArgb)
        End Using
    End Sub

    <Fact>
    Public Sub DateButton_OpensTheCalendarWithTheBoxDate_AndWritesThePickedDateBack()
        Dim Txt() As TextBox = Nothing
        Using Frm As Form = NewForm(1, Txt)
            Dim Btn As New Button With {.Location = New Point(100, 10), .Size = New Size(17, 18)}
            Frm.Controls.Add(Btn)
            Dim ClsText As New NSDTextBox With {.SetTextBox = Txt(0), .SetButton = Btn, .SetDialogForm = New Dialog_Calender, .LostFocusDataChange = True}
            ClsText.SetDialogForm.Tag = CType(ClsText.SetDialogForm, Dialog_Calender).Month_Calender
            Dim IntClosed As Integer = 0
            AddHandler ClsText.Event_SubFormClose, Sub(s) IntClosed += 1
            Dim DateShown As Date = Date.MinValue
            Dim Tmr As New Timer With {.Interval = 100}
            AddHandler Tmr.Tick,
                Sub(s, e)
                    For Each F As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        If TypeOf F Is Dialog_Calender AndAlso F.Visible Then
                            Tmr.Stop()
                            Dim Cal As NSDMonthCalendar = CType(F, Dialog_Calender).Month_Calender
                            DateShown = Cal.SelectionStart
                            Cal.SetDate(New Date(2024, 3, 7))
                            F.DialogResult = DialogResult.OK
                        End If
                    Next
                End Sub
            Txt(0).Text = "2024/3/5"
            Tmr.Start()
            Btn.PerformClick()
            Tmr.Dispose()

            Assert.Equal(New Date(2024, 3, 5), DateShown)
            Assert.Equal("2024/03/07", Txt(0).Text)
            Assert.Equal(1, IntClosed)
            ClsText.SetDialogForm.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub ScreenSize_ScalesEveryControlAndFont_ExceptTheNotSizeChangeControlsSize_AndNormalRestores()
        Dim Txt() As TextBox = Nothing
        Using Frm As Form = NewForm(1, Txt)
            Dim GB As New NSDGroupBox.NSDGroupBox With {.Location = New Point(10, 100), .Size = New Size(200, 80), .Text = "交付"}
            Dim Lbl As New Label With {.Location = New Point(20, 30), .Size = New Size(60, 12), .AutoSize = False}
            GB.Controls.Add(Lbl)
            Dim NUD As New NumericUpDown With {.Location = New Point(220, 100), .Size = New Size(60, 19)}
            Frm.Controls.Add(GB)
            Frm.Controls.Add(NUD)
            Dim SngFont As Single = Lbl.Font.Size
            Dim SizeClient As Size = Frm.ClientSize

            Using State As New NSDClass.NSD_ControlStateInfo
                State.GetInitState(Frm)
                State.AddNotSizeChangeCtrl(NUD)
                State.SetStateStyle(NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_LARGE)
                Assert.Equal(New Rectangle(15, 150, 300, 120), GB.Bounds)
                Assert.Equal(New Rectangle(30, 45, 90, 18), Lbl.Bounds)
                Assert.Equal(SngFont * 1.5!, Lbl.Font.Size, 2)
                Assert.Equal(New Size(600, 450), Frm.ClientSize)
                Assert.Equal(New Point(330, 150), NUD.Location)
                Assert.Equal(New Size(60, NUD.Height), NUD.Size)

                State.SetStateStyle(NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_NORMAL)
                Assert.Equal(New Rectangle(10, 100, 200, 80), GB.Bounds)
                Assert.Equal(SngFont, Lbl.Font.Size, 2)
                Assert.Equal(SizeClient, Frm.ClientSize)
            End Using
        End Using
    End Sub

End Class
