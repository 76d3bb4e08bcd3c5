Imports System.Reflection
Imports Manifest_SolvoVio

''' <summary>
''' Master data through the loaded main form: the slip list, a master picked from a field's list,
''' a master registered from a field's write button and found by its code on leaving the field.
''' </summary>
<Collection("Globals")>
Public Class MasterDataTests

    ''' <summary>
    ''' Shows the main form and waits until Form1_Load has finished. It then selects the first slip
    ''' kind so that the entry fields belong to a known kind before a test uses them.
    ''' </summary>
    Private Shared Function LoadedForm(ByVal H As MainFormHarness) As SFrm_Main
        Dim Frm As SFrm_Main = H.ShowMainForm()
        H.Pump(200)
        Assert.True(H.LoadCompleted, "Form1_Load did not finish")
        Frm.Cmb_DenpyouKind.SelectedIndex = 0
        H.Pump(50)
        Return Frm
    End Function

    ''' <summary>Runs ActVal_Action on the first visible form of type T once a modal loop shows it.</summary>
    Private Shared Sub OnModal(Of T As Form)(ByVal ActVal_Action As Action(Of T))
        ' Must be armed before the click that opens the modal form, because PerformClick does not
        ' return until that form closes. The timer ticks inside the modal loop, stops and disposes
        ' itself, and then runs the action once.
        Dim Tmr As New Timer With {.Interval = 50}
        AddHandler Tmr.Tick, Sub(sender As Object, e As EventArgs)
                                 Dim Frm As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(F) F.Visible)
                                 If Frm Is Nothing Then Exit Sub
                                 Tmr.Stop()
                                 Tmr.Dispose()
                                 ActVal_Action(Frm)
                             End Sub
        Tmr.Start()
    End Sub

    ''' <summary>Chooses row IntVal_Row of an open list and presses Enter (the list's accept button).</summary>
    Private Shared Sub ChooseRow(ByVal Lst As SFrm_HelpList, ByVal IntVal_Row As Integer)
        ' Clears any earlier selection so that only the requested row is picked.
        Lst.LV_List.SelectedItems.Clear()
        Lst.LV_List.Items(IntVal_Row).Selected = True
        CType(Lst.AcceptButton, Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Writes one record as a one-record slip and returns the record number left in
    ''' Int64_HeaderRecodeNo(0) after the write. The first test compares that number with the main
    ''' form's search key.
    ''' </summary>
    Private Shared Function WriteRecord(ByVal IntVal_Table As NSDSystemTable.TableNo, ByVal ObjVal_Record As Object, ByVal IntVal_Style As Integer) As Long
        Dim ClsW As New NSDDataFile.NSD_DENPYOU_DATA_STYLE_INFO
        With ClsW
            .Cls_HeaerData = New Object() {ObjVal_Record}
            .Int64_HeaderRecodeNo = New Long() {0}
            .Int_HeaderFileNo = New NSDDataFile.NSD_FILE_NO() {CType(IntVal_Table, NSDDataFile.NSD_FILE_NO)}
            .Int_DataStyle = NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_ANY_STYLE_DATA
            .Int32_HeaderChangeCount = New Integer() {0}
        End With
        Assert.True(Mdl_Common.ClsPub_DataFile.Write_DenpyouFile(ClsW, IntVal_Style))
        Return ClsW.Int64_HeaderRecodeNo(0)
    End Function

    ''' <summary>
    ''' All masters share the zip, address and phone, so only the code and name tell them apart.
    ''' </summary>
    Private Shared Function PB(ByVal StrCode As String, ByVal StrName As String) As NSDSystemTable.NSDTbl_PBInfo_Info
        Return New NSDSystemTable.NSDTbl_PBInfo_Info With {.Str_Code = StrCode, .Str_Name = StrName, .Str_ZipCode = "520-0001",
                                                           .Str_Address1 = "大津市", .Str_Address2 = "一丁目", .Str_TelNo = "077-000-0000"}
    End Function

    <Fact>
    Public Sub SlipList_ReturnsTheChosenSlipsKey_AndTheMainFormShowsThatSlip()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            Dim LngNo(2) As Long
            For I As Integer = 0 To 2
                Dim Slip As New NSDSystemTable.NSDTbl_Manifest_Wastes_Info
                ' Writes the slip numbers "00000003", "00000002" and "00000001" in that order.
                Slip.Str_JisyaDenpyouNo = "0000000" & (3 - I)
                LngNo(I) = WriteRecord(NSDSystemTable.TableNo.Tbl_Denpyou, Slip, 1)
            Next

            ' Rows follow the slip number: row 1 is "00000002", written second.
            OnModal(Of SFrm_HelpList)(Sub(Lst) ChooseRow(Lst, 1))
            Frm.Btn_HelpList.PerformClick()
            H.Pump(100)

            ' Reads the private Cls_SearchKeyList field by reflection. A single key holding the
            ' record number of the second write shows that the list returned the chosen slip.
            Dim Keys() As NSDDataFile.NSD_DATA_SearchKeyInfo = CType(GetType(SFrm_Main).GetField("Cls_SearchKeyList", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Frm), NSDDataFile.NSD_DATA_SearchKeyInfo())
            Assert.Equal(1, Keys.Length)
            Assert.Equal(LngNo(1), Keys(0).Int64_RecodeNo)
            Assert.Equal("00000002", Frm.Txt_JisyaDenpyouNo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MasterPickedFromTheList_FillsEveryLinkedFieldOfItsGroupOnly()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            ' Written in reverse code order, yet row 1 below is "00002", so this list is also
            ' ordered by code rather than by write order.
            WriteRecord(NSDSystemTable.TableNo.Tbl_PBInfo, PB("00002", "二番商店"), 0)
            WriteRecord(NSDSystemTable.TableNo.Tbl_PBInfo, PB("00001", "一番商店"), 0)

            OnModal(Of SFrm_HelpList)(Sub(Lst) ChooseRow(Lst, 1))
            Frm.Btn_DOP_J_No01.PerformClick()
            H.Pump(100)

            Assert.Equal("00002", Frm.Txt_DOP_J_No01.Text)
            Assert.Equal("520-0001", Frm.Txt_DOP_Zip.Text)
            ' The address field joins Address1 and Address2 without a separator.
            Assert.Equal("大津市一丁目", Frm.Txt_DOP_Address.Text)
            Assert.Equal("二番商店", Frm.Txt_DOP_EName.Text)
            Assert.Equal("077-000-0000", Frm.Txt_DOP_TelNo.Text)
            ' The 排出場所 box is of another group of the same master table.
            Assert.Equal("", Frm.Txt_DOP_J_No02.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MasterRegisteredFromTheWriteButton_IsFoundByItsCodeOnLeavingTheField()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)

            ' Fills the code and the first text box of Pnl_Field, which the later assert shows to
            ' be the name. It then writes the master and closes the window.
            OnModal(Of SFrm_PBMain)(Sub(W)
                                        W.Txt_Code.Text = "7"
                                        W.Pnl_Field.Controls.OfType(Of TextBox)().First().Text = "七番商店"
                                        W.Btn_Write.PerformClick()
                                        W.Btn_End.PerformClick()
                                    End Sub)
            Frm.Btn_DOP_J_No01_Write.PerformClick()
            H.Pump(100)
            Assert.Contains(H.Messages, Function(M) M.StartsWith("登録しました。"))

            ' Type the short code and press Enter: it is padded and its record fills the group.
            Frm.Txt_DOP_J_No01.Focus()
            H.Pump(30)
            Frm.Txt_DOP_J_No01.Text = "7"
            ControlTests.Press(Frm.Txt_DOP_J_No01, Keys.Enter)
            H.Pump(100)

            ' The single-digit code "7" is padded to the five-digit form before the lookup finds
            ' the record.
            Assert.Equal("00007", Frm.Txt_DOP_J_No01.Text)
            Assert.Equal("七番商店", Frm.Txt_DOP_EName.Text)
        End Using
    End Sub

End Class
