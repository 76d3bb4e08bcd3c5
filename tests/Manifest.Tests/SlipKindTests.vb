Imports System.Reflection
Imports Manifest_SolvoVio

''' <summary>
''' The five slip kinds of the main window, a new blank slip and entering fields,
''' through the loaded main form.
''' </summary>
<Collection("Globals")>
Public Class SlipKindTests

    ''' <summary>
    ''' Works with the main form's five slip kinds. Kind reads the NSD_DenpyouKindCtrlInfo behind
    ''' each entry of Cmb_DenpyouKind. Wrapper and Item go from a designer text box to its
    ''' NSDTextBox and to the field item behind it, so a test can change an item's fixed value or
    ''' conditions before driving the form. EnterAndLeave moves focus into a box and on to another,
    ''' with pumping, which the condition test needs; setting Text alone is enough for the automatic
    ''' total. The last test writes and reads stored read data directly in a temp folder.
    ''' </summary>
    Private Shared Function Kind(ByVal Frm As SFrm_Main, ByVal IntIndex As Integer) As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
        Return CType(Frm.Cmb_DenpyouKind.Items(IntIndex), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
    End Function

    ''' <summary>The kind's NSDTextBox wrapping a designer text box.</summary>
    Private Shared Function Wrapper(ByVal K As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal Txt As TextBox) As NSDTextBox
        ' Entries of Nothing are skipped, and First throws if this kind does not wrap the box.
        Return K.Cls_TextBox.First(Function(T) T IsNot Nothing AndAlso T.SetTextBox Is Txt)
    End Function

    Private Shared Function Item(ByVal K As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal Txt As TextBox) As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
        ' Cls_Item is the item the running form uses, so changes made through it take effect at
        ' once.
        Return CType(Wrapper(K, Txt).SetObject, SFrm_Main.NSD_PG_Text_DenpyoInfo).Cls_Item
    End Function

    ''' <summary>Leaves a field as the user does: focus into it, then on to another.</summary>
    Private Shared Sub EnterAndLeave(ByVal H As MainFormHarness, ByVal Txt As TextBox, ByVal StrValue As String, ByVal TxtNext As TextBox)
        ' Pumping after the focus lets the form's enter handling run before the text changes;
        ' focusing TxtNext then triggers the leave handling.
        Txt.Focus()
        H.Pump(30)
        Txt.Text = StrValue
        TxtNext.Focus()
        H.Pump(50)
    End Sub

    Private Shared Function LoadedForm(ByVal H As MainFormHarness) As SFrm_Main
        Dim Frm As SFrm_Main = H.ShowMainForm()
        H.Pump(200)
        Assert.True(H.LoadCompleted, "Form1_Load did not finish")
        Return Frm
    End Function

    <Fact>
    Public Sub KindList_HoldsFiveKindsInStyleOrder_AndSwitchingShowsOnlyThatKindsBox()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            Dim GB() As Control = {Frm.GB_Manifest_Wastes, Frm.GB_Manifest_IndustrialWaste_A_Nonstop, Frm.GB_Manifest_IndustrialWaste_A_Transshipment,
                                   Frm.GB_Manifest_IndustrialWaste_Construction_Relation_Waste, Frm.GB_Manifest_ClericalWastes}

            Assert.Equal(5, Frm.Cmb_DenpyouKind.Items.Count)
            Assert.Equal(0, Frm.Cmb_DenpyouKind.SelectedIndex)          ' the start kind of the default settings
            For I As Integer = 0 To 4
                Assert.Equal(I + 1, Kind(Frm, I).Int_Kind)
                Assert.Same(GB(I), Kind(Frm, I).Cls_GB)
                Assert.False(String.IsNullOrEmpty(Frm.Cmb_DenpyouKind.GetItemText(Frm.Cmb_DenpyouKind.Items(I))))
            Next

            ' Runs from kind 4 down to 0. After each switch only the selected kind's box is
            ' visible.
            For I As Integer = 4 To 0 Step -1
                Frm.Cmb_DenpyouKind.SelectedIndex = I
                H.Pump(50)
                For J As Integer = 0 To 4
                    Assert.Equal(I = J, GB(J).Visible)
                Next
                ' at the slip location: left edge, below the slip-number bar
                Assert.True(GB(I).Left < 20 AndAlso GB(I).Top >= Frm.GB_DenpyoNo.Bottom, GB(I).Bounds.ToString())
            Next
        End Using
    End Sub

    ''' <summary>PageDown and PageUp in the slip-number box (shared by the five kinds) step one kind per press.</summary>
    <Fact>
    Public Sub PageDownAndPageUp_InTheSlipNumberBox_StepOneKind()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            Frm.Cmb_DenpyouKind.SelectedIndex = 0
            H.Pump(50)

            ' Keys.Next is the same value as PageDown: one press moves to kind 1, and PageUp moves
            ' back to 0.
            ControlTests.Press(Frm.Txt_JisyaDenpyouNo, Keys.Next)
            Assert.Equal(1, Frm.Cmb_DenpyouKind.SelectedIndex)
            ControlTests.Press(Frm.Txt_JisyaDenpyouNo, Keys.PageUp)
            Assert.Equal(0, Frm.Cmb_DenpyouKind.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub NewSlip_ClearsTheFields_AndSetsFixedValuesAndTodaysDate()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            Frm.Cmb_DenpyouKind.SelectedIndex = 0
            H.Pump(50)
            Dim K As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Kind(Frm, 0)
            ' With the PC-date option on, the date box must show today's date as yyyy/MM/dd. The
            ' fixed value "12" is given to V_02's item before the new slip.
            Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Bln_DayPcDateTime = True
            Item(K, Frm.Txt_KQ_V_02).Str_FixValue = "12"

            Frm.Txt_KQ_V_01.Text = "5"
            Frm.Txt_KQ_V_02.Text = "6"
            Frm.Btn_New.PerformClick()
            H.Pump(50)

            ' The new slip clears V_01, while V_02 takes its fixed value instead of the typed "6".
            Assert.Equal("", Frm.Txt_KQ_V_01.Text)
            Assert.Equal("12", Frm.Txt_KQ_V_02.Text)
            Assert.Equal(Now.ToString("yyyy/MM/dd"), K.Cls_TextBox(K.IntCls_SetDay_TextBoxIndex).SetTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AutomaticTotal_SumsItsSourceFields()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            Frm.Cmb_DenpyouKind.SelectedIndex = 0
            H.Pump(50)

            ' The total follows each Text change without any focus moves: 10 + 20.5 = 30.5, and
            ' clearing V_01 leaves 20.5.
            Frm.Txt_KQ_V_01.Text = "10"
            Frm.Txt_KQ_V_02.Text = "20.5"
            Assert.Equal("30.5", Frm.Txt_KQ_All.Text)
            Frm.Txt_KQ_V_01.Text = ""
            Assert.Equal("20.5", Frm.Txt_KQ_All.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Condition_SetsItsTargetControl_OnlyWhenTheValueMatches()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            Frm.Cmb_DenpyouKind.SelectedIndex = 0
            H.Pump(50)
            Dim K As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Kind(Frm, 0)
            ' The condition fires when the value equals one of "1,3" and writes "7" into the
            ' control at V_03's wrapper index in Cls_CtrlList.
            Dim ClsCond As New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions With {
                .Str_Value = "1,3", .Int_FormulaNo = NSD_DenpyoDataInfo.NSD_D_DDI_FORMULA_NO.NO_Equal,
                .Int_Change_No = K.Cls_CtrlList.IndexOf(Wrapper(K, Frm.Txt_KQ_V_03)), .Str_ChangeValue = "7"}
            Item(K, Frm.Txt_KQ_V_01).Cls_Conditions = {ClsCond}

            ' "2" matches neither listed value, so V_03 stays empty; "3" matches and sets "7" on
            ' leaving.
            EnterAndLeave(H, Frm.Txt_KQ_V_01, "2", Frm.Txt_KQ_V_02)
            Assert.Equal("", Frm.Txt_KQ_V_03.Text)
            EnterAndLeave(H, Frm.Txt_KQ_V_01, "3", Frm.Txt_KQ_V_02)
            Assert.Equal("7", Frm.Txt_KQ_V_03.Text)
        End Using
    End Sub

    ''' <summary>A new A slip takes the field table's 旧/新様式, and switching it swaps the form's check boxes.</summary>
    <Fact>
    Public Sub ASlipVariant_NewSlipTakesTheInitialValue_AndSwitchingSwapsTheCheckBoxes()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            Frm.Cmb_DenpyouKind.SelectedIndex = 1
            H.Pump(50)
            ' The initial variant comes from item 145 of the slip table's entry for index 2. The
            ' combo is first set to the other value, so the new slip visibly changes it back.
            Dim IntInit As Integer = CInt(Mdl_Common.ClsPub_SystemTableWrite(NSDSystemTable.TableNo.Tbl_Denpyou, 2).Items(145).Str_InitValue)
            Frm.Cmb_DKind.SelectedIndex = 1 - IntInit
            Frm.Btn_New.PerformClick()
            H.Pump(50)
            Assert.Equal(IntInit, Frm.Cmb_DKind.SelectedIndex)

            ' Variant 0 enables Kind2_19 and Nonstop_20; variant 1 enables Kind2_7440 and Kind3_1.
            For IntVariant As Integer = 0 To 1
                Frm.Cmb_DKind.SelectedIndex = IntVariant
                Assert.Equal(IntVariant = 0, Frm.Chk_IndustrialWaste_Kind2_19.Enabled)
                Assert.Equal(IntVariant = 0, Frm.Txt_Nonstop_20.Enabled)
                Assert.Equal(IntVariant = 1, Frm.Chk_IndustrialWaste_Kind2_7440.Enabled)
                Assert.Equal(IntVariant = 1, Frm.Chk_IndustrialWaste_Kind3_1.Enabled)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StoredReadData_IsLaidOverTheFieldTableItems_AndNotReadOnResetStart()
        Dim StrFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "SlipKindTests_" & Guid.NewGuid().ToString("N"))
        Try
            Dim ClsInfo As New NSD_DenpyoDataInfo
            ' Three stored items, of which item 1 has a fixed value and one condition. The read
            ' goes into a five-item list.
            Dim ClsStored As NSD_Denpyo_ReadData_Info = NewReadData(3)
            ClsStored.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(1) = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item With {.Str_FixValue = "固定"}
            ClsStored.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(1).Cls_Conditions = {New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions With {.Str_Value = "1", .Int_Change_No = 2, .Str_ChangeValue = "X"}}
            ClsInfo.WriteInfo_DenpyouReadData(StrFolder, ClsStored, False)

            Dim ClsRead As NSD_Denpyo_ReadData_Info = NewReadData(5)
            ' With the third argument True nothing is read, so item 1 stays Nothing.
            ClsInfo.ReadInfo_DenpyouReadData(StrFolder, ClsRead, True, False)
            Assert.Null(ClsRead.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(1))

            ' With False the stored items are laid over the list. The length stays 5, and item 4,
            ' past the stored count, stays Nothing.
            ClsInfo.ReadInfo_DenpyouReadData(StrFolder, ClsRead, False, False)
            With ClsRead.Cls_Csv_Info.Cls_DataChangeInfo
                Assert.Equal(5, .Cls_ItemList.Length)
                Assert.Equal("固定", .Cls_ItemList(1).Str_FixValue)
                Assert.Equal("X", .Cls_ItemList(1).Cls_Conditions(0).Str_ChangeValue)
                Assert.Null(.Cls_ItemList(4))
            End With
        Finally
            If IO.Directory.Exists(StrFolder) Then IO.Directory.Delete(StrFolder, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds CSV info with a change-info list of IntCount entries, all Nothing; ReDim takes the
    ''' upper bound IntCount - 1.
    ''' </summary>
    Private Shared Function NewReadData(ByVal IntCount As Integer) As NSD_Denpyo_ReadData_Info
        Dim ClsInfo As New NSD_Denpyo_ReadData_Info With {.Cls_Csv_Info = New NSD_Denpyou_CSV_Info.NSD_CSV_FileInfo}
        ClsInfo.Cls_Csv_Info.Cls_DataChangeInfo = New NSD_DenpyoDataInfo.NSD_DDI_DataChangeInfo
        ReDim ClsInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntCount - 1)
        Return ClsInfo
    End Function

End Class
