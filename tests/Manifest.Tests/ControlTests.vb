Imports System.Reflection
Imports Manifest_SolvoVio

''' <summary>
''' The input control wrappers (NSDTextBox, NSDControlMove, screen size) on a bare form, and the main
''' form's copy between controls and slip records and its change tracking.
''' In "Globals" so that no other window test runs beside these focus checks.
''' </summary>
<Collection("Globals")>
Public Class ControlTests

    ''' <summary>Raises KeyDown on a control as a key press would.</summary>
    Friend Shared Sub Press(ByVal Ctrl As Control, ByVal KeyData As Keys)
        ' OnKeyDown is protected, so it is called through reflection to raise KeyDown without a
        ' real keystroke.
        Dim Mth As MethodInfo = GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic)
        Mth.Invoke(Ctrl, New Object() {New KeyEventArgs(KeyData)})
        ' DoEvents lets any focus change started by the handlers complete before the test checks
        ' ActiveControl.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Places IntCount text boxes 25 pixels apart and shows the form, because a control can only
    ''' take focus on a visible form.
    ''' </summary>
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
                ' The boxes are registered in the order 0 to 4, which becomes the move order.
                Dim Item As New NSDControlMove.NSD_CM_ItemInfo(Txt(I), NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox, I, True, Nothing, 1, 1, 1)
                ' Boxes 1 and 2 share skip group 7, so Enter from box 1 does not stop at box 2.
                If I = 1 OrElse I = 2 Then Item.SkipGroupNo = 7
                Move.AddControl(Item)
            Next
            ' With this set, Enter on the last box wraps around to the first box.
            Move.BlnCls_LastNextCtrl_MoveAndReturn = True
            ' Called only after every item and its SkipGroupNo have been set.
            Move.SetSkipList()
            Dim BlnKeep As Boolean = False
            ' The handler keeps the cursor where it is, by setting the count to 0, only once
            ' BlnKeep is True.
            AddHandler Move.Event_GetAfterMoveCount,
                Sub(ByRef IntRef_Count As Integer, e As NSDControlMove.NSDControlMoveEventArgs)
                    If BlnKeep Then IntRef_Count = 0
                End Sub
            ' Disabling box 3 checks that Enter also passes over a disabled box.
            Txt(3).Enabled = False

            Txt(0).Focus()
            Press(Txt(0), Keys.Enter)
            Assert.Same(Txt(1), Frm.ActiveControl)
            ' From box 1, Enter skips box 2 because of the skip group and box 3 because it is
            ' disabled, so focus lands on box 4.
            Press(Txt(1), Keys.Enter)                       ' 2 is in 1's skip group, 3 is disabled
            Assert.Same(Txt(4), Frm.ActiveControl)
            Press(Txt(4), Keys.Enter)                       ' past the last: back to the first
            Assert.Same(Txt(0), Frm.ActiveControl)
            Txt(1).Focus()
            ' Down moves exactly one step, so it lands on box 2 even though box 2 is in box 1's
            ' skip group.
            Press(Txt(1), Keys.Down)                        ' Down is one step, no skipping
            Assert.Same(Txt(2), Frm.ActiveControl)
            ' Shift+Enter moves back one box, from box 2 to box 1.
            Press(Txt(2), Keys.Shift Or Keys.Enter)
            Assert.Same(Txt(1), Frm.ActiveControl)

            ' With box 0 marked not movable, the wrap from box 4 passes box 0 and lands on box 1.
            Move(0) = False                                 ' not movable: neither target nor source
            Press(Txt(4), Keys.Enter)
            Assert.Same(Txt(1), Frm.ActiveControl)
            ' From this point a count of 0 is returned, so Enter leaves the cursor on box 1.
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
            ' Digit keys 0, 1 and 2 pick the combo items with those indexes, and the box shows the
            ' status message and turns yellow while it has focus.
            Dim ClsText As New NSDTextBox With {.SetTextBox = Txt(0), .SetComboBox = Cmb, .SelectKeyCodes = {Keys.D0, Keys.D1, Keys.D2},
                                                .InputCustomMsg = "欄を入力します。", .SetToolStripStatusLabel = Status,
                                                .BackColorChange = True, .GotFocusColor = Color.Yellow, .LostFocusColor = Color.White}
            Dim Senders As New List(Of Object)
            ' Records the sender of each event, to check that the events are raised with the
            ' NSDTextBox wrapper as sender and not the inner TextBox.
            AddHandler ClsText.Event_TextGotFocus, Sub(s, e) Senders.Add(s)
            AddHandler ClsText.Event_TextKeyDown, Sub(s, e) Senders.Add(s)

            ' Focusing the other box first makes Txt(0) really gain focus, so GotFocus fires.
            Txt(1).Focus()
            Txt(0).Focus()
            Application.DoEvents()
            Assert.Equal("欄を入力します。", Status.Text)
            Assert.Equal(Color.Yellow.ToArgb, Txt(0).BackColor.ToArgb)
            ' The numeric keypad 2 acts like the 2 key: it selects combo index 2 and writes "2" in
            ' the box.
            Press(Txt(0), Keys.NumPad2)
            Assert.Equal(2, Cmb.SelectedIndex)
            Assert.Equal("2", Txt(0).Text)
            ' Changing the combo writes the index into the box, and changing the box text selects
            ' the matching combo index, so the link works both ways.
            Cmb.SelectedIndex = 1
            Assert.Equal("1", Txt(0).Text)
            Txt(0).Text = "0"
            Assert.Equal(0, Cmb.SelectedIndex)
            ' At least the GotFocus and KeyDown events fired, and each of them carried ClsText as
            ' sender.
            Assert.True(Senders.Count >= 2 AndAlso Senders.TrueForAll(Function(s) s Is ClsText))

            ' This is a number box where an empty entry counts as zero.
            Dim ClsNumber As New NSDTextBox With {.SetTextBox = Txt(1), .InputString = NSDTextBox.INPUT_STRING.Number_Null_Equal_Zero}
            ' OnKeyPress is called through reflection as well; Handled set to True means the key
            ' was refused.
            Dim MthPress As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic)
            Dim ArgA As New KeyPressEventArgs("a"c), Arg5 As New KeyPressEventArgs("5"c)
            MthPress.Invoke(Txt(1), New Object() {ArgA})
            MthPress.Invoke(Txt(1), New Object() {Arg5})
            Assert.True(ArgA.Handled)
            Assert.False(Arg5.Handled)
            ' Moving focus away from the empty number box fills it with "0".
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
            ' The calendar dialog's Tag is set to its own calendar control.
            ClsText.SetDialogForm.Tag = CType(ClsText.SetDialogForm, Dialog_Calender).Month_Calender
            Dim IntClosed As Integer = 0
            AddHandler ClsText.Event_SubFormClose, Sub(s) IntClosed += 1
            Dim DateShown As Date = Date.MinValue
            ' PerformClick opens the calendar as a modal dialog and blocks, so a WinForms timer,
            ' which still ticks inside the modal message loop, does the picking while the dialog
            ' is open.
            Dim Tmr As New Timer With {.Interval = 100}
            AddHandler Tmr.Tick,
                Sub(s, e)
                    ' Works on a copy of OpenForms, because closing the dialog changes that
                    ' collection.
                    For Each F As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        If TypeOf F Is Dialog_Calender AndAlso F.Visible Then
                            ' Stopping first keeps a later tick from acting on the dialog a second
                            ' time.
                            Tmr.Stop()
                            Dim Cal As NSDMonthCalendar = CType(F, Dialog_Calender).Month_Calender
                            DateShown = Cal.SelectionStart
                            Cal.SetDate(New Date(2024, 3, 7))
                            ' Setting DialogResult to OK closes the modal dialog and lets
                            ' PerformClick return.
                            F.DialogResult = DialogResult.OK
                        End If
                    Next
                End Sub
            Txt(0).Text = "2024/3/5"
            Tmr.Start()
            Btn.PerformClick()
            Tmr.Dispose()

            ' The calendar opened on the date that was in the box, the picked date came back
            ' padded as yyyy/MM/dd, and the close event fired once.
            Assert.Equal(New Date(2024, 3, 5), DateShown)
            Assert.Equal("2024/03/07", Txt(0).Text)
            Assert.Equal(1, IntClosed)
            ClsText.SetDialogForm.Dispose()
        End Using
    End Sub

End Class

''' <summary>
''' The main form's copy between a slip's controls and its record (SetControlToBuff_Denpyou) and its change
''' tracking (SetTextBoxChangeBeforeValue / Is_ChangeInputData), on the loaded main window.
''' </summary>
<Collection("Globals")>
Public Class ControlFormTests

    ''' <summary>
    ''' Looks up a non-public instance method by name and exact parameter types, which chooses
    ''' between overloads such as the two Is_ChangeInputData methods. Reflection writes ByRef
    ''' results back into Args.
    ''' </summary>
    Private Shared Function Call_(ByVal Frm As SFrm_Main, ByVal StrName As String, ByVal Types() As Type, ByVal Args() As Object) As Object
        Dim Mth As MethodInfo = GetType(SFrm_Main).GetMethod(StrName, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, Types, Nothing)
        Return Mth.Invoke(Frm, Args)
    End Function

    ''' <summary>
    ''' Shows the main window, pumps messages, and fails if Form1_Load did not finish.
    ''' </summary>
    Private Shared Function LoadedForm(ByVal H As MainFormHarness) As SFrm_Main
        Dim Frm As SFrm_Main = H.ShowMainForm()
        H.Pump(200)
        Assert.True(H.LoadCompleted, "Form1_Load did not finish")
        Return Frm
    End Function

    ''' <summary>Every kind's screen has a control in each slot; control → record (created, typed fields) → cleared screen → record → control.</summary>
    <Fact>
    Public Sub SlipControls_CopyToARecordOfEachKind_AndBack_WithTheFieldTypes()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            Dim Tbl As NSDSystemTable.TableNo = NSDSystemTable.TableNo.Tbl_Denpyou
            ' MakeByRefType is needed so that the lookup matches the ByRef record and kind
            ' parameters of SetControlToBuff_Denpyou.
            Dim TypesBuff() As Type = {GetType(NSDClass.NSD_PG_SetCtrlBuffStyle), GetType(Object).MakeByRefType, GetType(NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo).MakeByRefType, GetType(Integer)}
            ' Record types in combo order; index 0 goes with style 1.
            Dim RecordTypes() As Type = {GetType(NSDSystemTable.NSDTbl_Manifest_Wastes_Info), GetType(NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info),
                                         GetType(NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info),
                                         GetType(NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info), GetType(NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info)}
            For IntKind As Integer = 0 To 4
                Frm.Cmb_DenpyouKind.SelectedIndex = IntKind
                H.Pump(30)
                Dim K As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = CType(Frm.Cmb_DenpyouKind.Items(IntKind), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                ' Combo index and style are one apart: index 0 is style 1, which is
                ' D_Manifest_Wastes.
                Dim IntStyle As Integer = IntKind + 1
                Dim Inputs As NSDSystemTableWrite.NSDTableItemInputInfo = Mdl_Common.ClsPub_SystemTableWrite(Tbl, IntStyle)
                ' Slots.Items(Row) gives the index, in Cls_TextBox or in Cls_CheckBox depending on
                ' the row's control kind, of the control for that field row.
                Dim Slots As NSDSystemTableWrite.NSDTableItemIndexInfo = Mdl_Common.ClsPub_SystemTableWrite.TableCtrlIndex(Tbl, IntStyle)

                ' InitControl_* wraps a designer control in every slot (a row whose kind disagrees with the screen's Case stops the build there).
                Dim IntTexts As Integer = Mdl_Common.ClsPub_SystemTableWrite.GetTableFieldMaxCount(Tbl, IntStyle, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_TextBoxCount)
                Dim IntChecks As Integer = Mdl_Common.ClsPub_SystemTableWrite.GetTableFieldMaxCount(Tbl, IntStyle, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_CheckBoxCount)
                Assert.Equal(IntTexts, K.Cls_TextBox.Length)
                Assert.True(K.Cls_TextBox.All(Function(T) T IsNot Nothing AndAlso T.SetTextBox IsNot Nothing), "style " & IntStyle & ": text box slot without a control")
                If IntChecks > 0 Then
                    Assert.Equal(IntChecks, K.Cls_CheckBox.Length)
                    Assert.True(K.Cls_CheckBox.All(Function(C) C IsNot Nothing AndAlso C.SetCheckBox IsNot Nothing), "style " & IntStyle & ": check box slot without a control")
                End If
                ' The slip number box is one control shared by every kind, so each kind's index
                ' must point at that same box.
                Assert.Same(Frm.Txt_JisyaDenpyouNo, K.Cls_TextBox(K.IntCls_JisyaDenpyouNo_TextBoxIndex).SetTextBox)
                Assert.Equal(IntTexts + IntChecks, K.Cls_CtrlList.Count)

                ' Fill every control with a value of its field's type.
                Dim Fields(Inputs.Items.Length - 1) As FieldInfo
                For Row As Integer = 0 To Inputs.Items.Length - 1
                    Fields(Row) = RecordTypes(IntKind).GetField(Inputs.Items(Row).Str_FieldName)
                    ' Rows whose field name is not found on the record type are skipped here and
                    ' in every later loop.
                    If Fields(Row) Is Nothing Then Continue For
                    If Inputs.Items(Row).Int_ControlKind = NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_CheckBox Then
                        ' Even rows are checked and odd rows are not, so both values go through
                        ' the copy.
                        K.Cls_CheckBox(Slots.Items(Row)).SetCheckBox.Checked = (Row Mod 2 = 0)
                    Else
                        Dim T As NSDTextBox = K.Cls_TextBox(Slots.Items(Row))
                        If T.SetComboBox IsNot Nothing Then
                            ' Picking the last item gives an index other than the first, so the
                            ' test can tell a copied index apart from the default.
                            T.SetComboBox.SelectedIndex = T.SetComboBox.Items.Count - 1
                        ElseIf Fields(Row).FieldType Is GetType(Date) Then
                            ' The day is kept between 1 and 28 so that it is valid in March; row
                            ' 30 gives 30 Mod 28 + 1 = 3, which is "2024/3/3".
                            T.SetTextBox.Text = "2024/3/" & (Row Mod 28 + 1)
                        ElseIf Fields(Row).FieldType Is GetType(String) Then
                            T.SetTextBox.Text = "値" & Row
                        Else
                            T.SetTextBox.Text = CStr(Row)
                        End If
                    End If
                Next
                H.Pump(30)
                ' The values are read back from the controls after the pump, so the expectations
                ' match what the controls show once their handlers have run.
                Dim Texts As New Dictionary(Of Integer, String), Checks As New Dictionary(Of Integer, Boolean)
                For Row As Integer = 0 To Inputs.Items.Length - 1
                    If Fields(Row) Is Nothing Then Continue For
                    If Inputs.Items(Row).Int_ControlKind = NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_CheckBox Then
                        Checks(Row) = K.Cls_CheckBox(Slots.Items(Row)).SetCheckBox.Checked
                    Else
                        Texts(Row) = K.Cls_TextBox(Slots.Items(Row)).SetTextBox.Text
                    End If
                Next
                ' More than ten filled text fields shows that the fill loop actually reached the
                ' controls.
                Assert.True(Texts.Count > 10)

                ' The record is passed as Nothing; for CONtoTBL the method creates the record and
                ' hands it back through the ByRef argument.
                Dim Args() As Object = {NSDClass.NSD_PG_SetCtrlBuffStyle.CONtoTBL, Nothing, K, IntStyle}
                Call_(Frm, "SetControlToBuff_Denpyou", TypesBuff, Args)
                Dim Rec As Object = Args(1)
                Assert.IsType(RecordTypes(IntKind), Rec)
                For Each Row As Integer In Texts.Keys
                    Dim Value As Object = Fields(Row).GetValue(Rec)
                    Dim T As NSDTextBox = K.Cls_TextBox(Slots.Items(Row))
                    If T.SetComboBox IsNot Nothing Then
                        ' A combo-backed field stores the selected index, not the text.
                        Assert.Equal(T.SetComboBox.Items.Count - 1, CInt(Value))
                    ElseIf TypeOf Value Is Date Then
                        ' An empty date box becomes Date.MinValue; any other text is stored as the
                        ' parsed date.
                        Assert.Equal(If(Texts(Row) = "", Date.MinValue, Date.Parse(Texts(Row))), CDate(Value))
                    ElseIf TypeOf Value Is String Then
                        Assert.Equal(Texts(Row), CStr(Value))
                    Else
                        ' Number fields are compared through Val of the text, so "12" and 12.0
                        ' count as equal.
                        Assert.Equal(Val(Texts(Row)), CDbl(Value))
                    End If
                Next
                For Each Row As Integer In Checks.Keys
                    Assert.Equal(Checks(Row), CBool(Fields(Row).GetValue(Rec)))
                Next

                Frm.Btn_New.PerformClick()
                H.Pump(30)
                ' This copies the same record back into the screen that New just cleared.
                Args = New Object() {NSDClass.NSD_PG_SetCtrlBuffStyle.BufferToCtrl, Rec, K, IntStyle}
                Call_(Frm, "SetControlToBuff_Denpyou", TypesBuff, Args)
                For Each Row As Integer In Texts.Keys
                    Dim StrText As String = K.Cls_TextBox(Slots.Items(Row)).SetTextBox.Text
                    ' Dates come back padded, so "2024/3/5" shows as "2024/03/05".
                    If Fields(Row).FieldType Is GetType(Date) AndAlso Texts(Row) <> "" Then
                        Assert.Equal(Date.Parse(Texts(Row)).ToString("yyyy/MM/dd"), StrText)
                    Else
                        Assert.Equal(Texts(Row), StrText)
                    End If
                Next
                For Each Row As Integer In Checks.Keys
                    Assert.Equal(Checks(Row), K.Cls_CheckBox(Slots.Items(Row)).SetCheckBox.Checked)
                Next
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Enter in the slip number box (one text box shared by all five kinds) moves to the next field of the
    ''' chosen kind only.
    ''' </summary>
    <Fact>
    Public Sub Enter_MovesFromTheSharedSlipNumberBox_ToTheChosenKindsNextField()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            Dim NextBox() As TextBox = {Frm.Txt_CreateDate, Frm.Txt_Nonstop_1}
            ' Kind 1 is chosen before kind 0, so the check shows that Enter follows the kind
            ' chosen now and not the kind set up earlier. Kind 0 moves to Txt_CreateDate and kind
            ' 1 to Txt_Nonstop_1.
            For IntKind As Integer = 1 To 0 Step -1
                Frm.Cmb_DenpyouKind.SelectedIndex = IntKind
                H.Pump(30)
                Frm.Txt_JisyaDenpyouNo.Focus()
                Assert.Same(Frm.Txt_JisyaDenpyouNo, Frm.ActiveControl)
                ControlTests.Press(Frm.Txt_JisyaDenpyouNo, Keys.Enter)
                Assert.Same(NextBox(IntKind), Frm.ActiveControl)
            Next
        End Using
    End Sub

    ''' <summary>Screen size 大: the window and every control and font at 1.5 times, except NUD_DispData.</summary>
    <Fact>
    Public Sub ScreenSizeLarge_ScalesTheWindowAndItsControls_ExceptTheNumberBox()
        Using H As New MainFormHarness()
            ' The Large screen size is saved to the settings files before the form is loaded, so
            ' the loaded form picks it up.
            ReadProgramIni(Mdl_Common.StrPub_ProgramIniFileName, Mdl_Common.StrPub_SystemIniFileName, Mdl_Common.ClsPub_PgInfo)
            Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize = NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_LARGE
            WriteProgramIni(Mdl_Common.ClsPub_PgInfo, Mdl_Common.StrPub_ProgramIniFileName, Mdl_Common.StrPub_SystemIniFileName, True)
            ' Plain is only constructed and never shown, so it keeps the designer sizes used as
            ' the baseline.
            Using Plain As New SFrm_Main
                Dim Frm As SFrm_Main = LoadedForm(H)
                ' CInt rounds halves to the even number, so a width of 801 becomes CInt(1201.5) =
                ' 1202.
                Assert.Equal(New Size(CInt(Plain.ClientSize.Width * 1.5), CInt(Plain.ClientSize.Height * 1.5)), Frm.ClientSize)
                Dim R As Rectangle = Plain.GB_DischargeOfficePerson.Bounds
                Assert.Equal(New Rectangle(CInt(R.X * 1.5), CInt(R.Y * 1.5), CInt(R.Width * 1.5), CInt(R.Height * 1.5)), Frm.GB_DischargeOfficePerson.Bounds)
                ' Font sizes are compared to two decimal places.
                Assert.Equal(Plain.Lbl_CreateDate.Font.Size * 1.5, Frm.Lbl_CreateDate.Font.Size, 2)
                Assert.Equal(Plain.NUD_DispData.Font.Size, Frm.NUD_DispData.Font.Size, 2)   ' docked: only its own font stays
            End Using
        End Using
    End Sub

    ''' <summary>A new slip is the baseline: no change before editing, a change after, none after a new baseline.</summary>
    <Fact>
    Public Sub ChangeCheck_SeesAnEditedTextOrCheckBox_AndNothingBefore()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            ' Index 1 is style 2, a kind that has both text boxes and check boxes.
            Frm.Cmb_DenpyouKind.SelectedIndex = 1                  ' A slip: text and check boxes
            H.Pump(30)
            Dim K As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = CType(Frm.Cmb_DenpyouKind.Items(1), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
            Dim TxtType() As Type = {GetType(NSDTextBox)}, ChkType() As Type = {GetType(NSDCheckBox)}
            ' Counts how many text boxes and check boxes report a change against the baseline.
            Dim Changed = Function() K.Cls_TextBox.Count(Function(T) CBool(Call_(Frm, "Is_ChangeInputData", TxtType, {T}))) +
                                     K.Cls_CheckBox.Count(Function(C) CBool(Call_(Frm, "Is_ChangeInputData", ChkType, {C})))

            Assert.Equal(0, Changed())
            Dim Txt As NSDTextBox = K.Cls_TextBox.First(Function(T) T.SetTextBox Is Frm.Txt_Nonstop_2)
            Txt.SetTextBox.Text = "12"
            Assert.True(CBool(Call_(Frm, "Is_ChangeInputData", TxtType, {Txt})))
            Assert.Equal(1, Changed())
            ' Putting the text back to empty returns the count to 0, so the check compares with
            ' the stored value rather than keeping a flag once it is set.
            Txt.SetTextBox.Text = ""
            Assert.Equal(0, Changed())
            ' Flips check box 3 whatever its state was, so it differs from the baseline either
            ' way.
            K.Cls_CheckBox(3).SetCheckBox.Checked = Not K.Cls_CheckBox(3).SetCheckBox.Checked
            Assert.True(CBool(Call_(Frm, "Is_ChangeInputData", ChkType, {K.Cls_CheckBox(3)})))

            ' Type.EmptyTypes picks the overload with no parameters; it takes the current values
            ' as the new baseline, so nothing counts as changed afterwards.
            Call_(Frm, "SetTextBoxChangeBeforeValue", Type.EmptyTypes, Nothing)
            Assert.Equal(0, Changed())
        End Using
    End Sub

End Class
