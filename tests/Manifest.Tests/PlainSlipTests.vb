''' <summary>
''' Plain slips on the jobs' paths, each driven through the loaded main form as a user does.
''' </summary>
<Collection("Globals")>
Public Class PlainSlipTests

    Private Shared Function LoadedForm(ByVal H As MainFormHarness, ByVal IntKindIndex As Integer) As SFrm_Main
        Dim Frm As SFrm_Main = H.ShowMainForm()
        H.Pump(200)
        Assert.True(H.LoadCompleted, "Form1_Load did not finish")
        Frm.Cmb_DenpyouKind.SelectedIndex = IntKindIndex
        H.Pump(50)
        Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Bln_BeforeWriteMsg = False
        Return Frm
    End Function

    ''' <summary>Leaves a field as the user does: focus into it, then on to another.</summary>
    Private Shared Sub EnterAndLeave(ByVal H As MainFormHarness, ByVal Ctrl As Control, ByVal ActSet As Action, ByVal CtrlNext As Control)
        Ctrl.Focus()
        H.Pump(30)
        ActSet()
        CtrlNext.Focus()
        H.Pump(50)
    End Sub

    Private Shared Sub ShowTabOf(ByVal H As MainFormHarness, ByVal Ctrl As Control)
        Do While Ctrl IsNot Nothing AndAlso Not TypeOf Ctrl Is TabPage
            Ctrl = Ctrl.Parent
        Loop
        If Ctrl IsNot Nothing Then CType(Ctrl.Parent, TabControl).SelectedTab = CType(Ctrl, TabPage)
        H.Pump(50)
    End Sub

    ''' <summary>After saving an edited slip the change count follows the record, so it can be saved again and deleted.</summary>
    <Fact>
    Public Sub EditedSlip_CanBeSavedAgainAndDeleted()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H, 0)
            Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Bln_WriteAfterNewData = False
            For Each StrName As String In {"新規", "編集1", "編集2"}
                EnterAndLeave(H, Frm.Txt_DOP_EName, Sub() Frm.Txt_DOP_EName.Text = StrName, Frm.Txt_KQ_V_01)
                Frm.Btn_Write.PerformClick()
                H.Pump(100)
            Next
            Frm.TSMI_Delete.PerformClick()
            H.Pump(100)

            Assert.Equal(3, H.Messages.FindAll(Function(S) S.StartsWith("登録しました。")).Count)
            Assert.Contains("伝票を削除しました。", H.Messages)
            Assert.Equal("/0", Frm.Lbl_MaxDataCount.Text)
        End Using
    End Sub

    ''' <summary>On a kind with check boxes, a slip whose only change is in a text box is saved.</summary>
    <Fact>
    Public Sub KindWithCheckBoxes_TextOnlyChange_IsSaved()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H, 1)
            Frm.Txt_Nonstop_2.Text = "A-1"
            Frm.Btn_Write.PerformClick()
            H.Pump(100)

            Assert.DoesNotContain("入力データが無いか、データの変更が行われていません。", H.Messages)
            Assert.Equal("/1", Frm.Lbl_MaxDataCount.Text)
        End Using
    End Sub

    ''' <summary>Ticking a check box of a loaded slip enables 登録 when the box is left, as a changed text box does.</summary>
    <Fact>
    Public Sub LoadedSlip_TickedCheckBox_EnablesWrite()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H, 1)
            Frm.Txt_Nonstop_2.Text = "A-1"
            Frm.Btn_Write.PerformClick()
            H.Pump(100)
            Frm.Btn_FirstData.PerformClick()
            H.Pump(100)
            Assert.Equal("00000001", Frm.Txt_JisyaDenpyouNo.Text)
            Assert.False(Frm.Btn_Write.Enabled)

            ShowTabOf(H, Frm.Chk_IndustrialWaste_Kind1_1)
            EnterAndLeave(H, Frm.Chk_IndustrialWaste_Kind1_1, Sub() Frm.Chk_IndustrialWaste_Kind1_1.Checked = True, Frm.Chk_IndustrialWaste_Kind1_2)

            Assert.True(Frm.Btn_Write.Enabled)
            Assert.True(Frm.TSMI_Write.Enabled)
        End Using
    End Sub

    ''' <summary>On the construction slip (check boxes between the fields) the automatic total of the
    ''' quantities lands in its 数量 合計 box, not in the box at the same text-box position.</summary>
    <Fact>
    Public Sub ConstructionSlip_QuantityTotal_IsShownInItsTotalBox()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H, 3)
            Frm.Txt_IWCR_Waste_21.Text = "10"     ' 安定型品目 01 数量
            Frm.Txt_IWCR_Waste_22.Text = "5"      ' 安定型品目 02 数量

            Assert.Equal("15", Frm.Txt_IWCR_Waste_50.Text)     ' 数量 合計
            Assert.Equal("", Frm.Txt_IWCR_Waste_72.Text)       ' 最終処分の場所 所在地/名称
        End Using
    End Sub

    ''' <summary>After a search that finds nothing, navigation goes over all stored slips, not the earlier hits.</summary>
    <Fact>
    Public Sub SearchWithNoHit_NavigationGoesOverAllSlips()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H, 0)
            For Each StrName As String In {"一", "二", "三"}
                EnterAndLeave(H, Frm.Txt_DOP_EName, Sub() Frm.Txt_DOP_EName.Text = StrName, Frm.Txt_KQ_V_01)
                Frm.Btn_Write.PerformClick()
                H.Pump(100)
            Next
            For Each StrKey As String In {"2", "9"}      ' slips from 00000002 on: two hits; from 00000009 on: none
                Frm.Txt_Search01.Text = StrKey
                ControlTests.Press(Frm.Txt_Search01, Keys.Enter)
                H.Pump(100)
            Next
            Assert.Contains("検索データが見つかりません。", H.Messages)
            Frm.Btn_FirstData.PerformClick()
            H.Pump(100)

            Assert.Equal("00000001", Frm.Txt_JisyaDenpyouNo.Text)
            Assert.Equal("/3", Frm.Lbl_MaxDataCount.Text)
        End Using
    End Sub

End Class
