Imports Manifest_SolvoVio

''' <summary>
''' 伝票種類ごとの標準レイアウト作成と印字データ作成（SetReadDataToPrintData）
''' </summary>
<Collection("Globals")>
Public Class ManifestPrintDataTests

    ' 平成20年1月30日（和暦 yy=20, B=H, gg=平成）
    Private Shared ReadOnly DtGrant As New Date(2008, 1, 30)

    ''' <summary>
    ''' Reads the print text of one slot in the layout's EntryItems. Slots that receive no data read
    ''' back Nothing, so the tests assert Null for empty boxes rather than comparing with a string.
    ''' </summary>
    Private Shared Function Item(ByVal ClsVal_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo, ByVal IntVal_No As Integer) As String
        Return ClsVal_PPI.EntryItems(IntVal_No).Str_PrintData
    End Function

    ''' <summary>
    ''' Traces one waste slip record through its standard layout: the dates are split into parts,
    ''' the quantity is right-aligned and the car style becomes a single mark.
    ''' </summary>
    <Fact>
    Public Sub Wastes_FillsDatesQuantitiesAndCarStyleMark()
        Dim ClsMan As New NSDManifest.NSDManifest_Wastes
        Dim ClsPPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
        ' ClsPPI is Nothing before this call and holds the built layout afterwards, so the Init
        ' method fills its argument by reference. The length pins the slot count for this slip
        ' kind.
        ClsMan.Init_ManifestWastes_Item(ClsPPI)
        Assert.Equal(61, ClsPPI.EntryItems.Length)

        Dim ClsRec As New NSDSystemTable.NSDTbl_Manifest_Wastes_Info
        ClsRec.Date_GrantDay = DtGrant
        ClsRec.Str_Entrepreneur_Name = "排出事業者"
        ClsRec.Str_Total_Quantity = "12.5"
        ClsRec.Int_Collection_CarStyle = 3
        ClsRec.Date_SealOfApproval_MonthDay = New Date(2008, 3, 9)
        ' Only a few fields are set. The other fields keep their defaults, and the Null asserts on
        ' CarStyle_1 and Receipt_Day depend on that.
        ClsMan.SetReadDataToPrintData(ClsRec, ClsPPI)

        Assert.Equal("20", Item(ClsPPI, NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_PrintState_Index.Create_YMD_Year))
        ' The creation month prints unpadded here ("1"), while the seal-of-approval month and day
        ' below are padded to two columns (" 3", " 9"). The width therefore depends on the slot,
        ' not only on the value.
        Assert.Equal("1", Item(ClsPPI, NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_PrintState_Index.Create_YMD_Month))
        Assert.Equal("30", Item(ClsPPI, NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_PrintState_Index.Create_YMD_Day))
        Assert.Equal("排出事業者", Item(ClsPPI, NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_EntrepreneurName))
        ' "12.5" is right-aligned to six characters, giving "  12.5".
        Assert.Equal("  12.5", Item(ClsPPI, NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_PrintState_Index.KindQuantity_Total))
        Assert.Equal(" 3", Item(ClsPPI, NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_PrintState_Index.SealOfApproval_Month))
        Assert.Equal(" 9", Item(ClsPPI, NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_PrintState_Index.SealOfApproval_Day))
        '車種は該当する枠だけに "1"
        Assert.Equal("1", Item(ClsPPI, NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarStyle_3))
        ' With Int_Collection_CarStyle = 3, only the CarStyle_3 slot gets "1". The other car style
        ' slots stay Nothing.
        Assert.Null(Item(ClsPPI, NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarStyle_1))
        '受領日なし → 空白
        Assert.Null(Item(ClsPPI, NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_PrintState_Index.Receipt_Day))
    End Sub

    ''' <summary>
    ''' Reuses one record and one layout for every case below. Each SetReadDataToPrintData call must
    ''' therefore overwrite what the previous call left in the slots.
    ''' </summary>
    <Fact>
    Public Sub EraStyles_GiveYearPartAndEmptyDatePrintsNothing_SampleModeUsesSampleData()
        Dim ClsMan As New NSDManifest.NSDManifest_Wastes
        Dim ClsPPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
        ClsMan.Init_ManifestWastes_Item(ClsPPI)
        Dim IntYear As Integer = NSDManifest.NSDManifest_Wastes.NSD_Wastes_Data_PrintState_Index.Create_YMD_Year
        Dim ClsRec As New NSDSystemTable.NSDTbl_Manifest_Wastes_Info
        ClsRec.Date_GrantDay = DtGrant

        ' Expected year text for 2008-01-30 in each style: the two-digit era year, the era letter
        ' plus year, the era name plus year, and the four-digit western year.
        Dim Expected As New Dictionary(Of NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE, String) From {
            {NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2, "20"},
            {NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2, "H20"},
            {NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2, "平成20"},
            {NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4, "2008"}}
        For Each Pair In Expected
            ' Changing Int_EraStyle on the same layout between calls is enough.
            ' SetReadDataToPrintData reads it each time it runs.
            ClsPPI.Int_EraStyle = Pair.Key
            ClsMan.SetReadDataToPrintData(ClsRec, ClsPPI)
            Assert.Equal(Pair.Value, Item(ClsPPI, IntYear))
        Next

        ' Nothing assigned to a Date gives its default value, which the slip treats as no date.
        ' Both the year slot and the slot after it go back to Nothing, replacing the "2008" left
        ' by the last loop pass.
        ClsRec.Date_GrantDay = Nothing
        ClsMan.SetReadDataToPrintData(ClsRec, ClsPPI)
        Assert.Null(Item(ClsPPI, IntYear))
        Assert.Null(Item(ClsPPI, IntYear + 1))

        ' The third argument True switches to sample mode, which prints each slot's Str_SampleData
        ' even though the record has no date. The NotNull check keeps the equality from passing
        ' trivially with Nothing on both sides.
        ClsMan.SetReadDataToPrintData(ClsRec, ClsPPI, True)
        Assert.Equal(ClsPPI.EntryItems(IntYear).Str_SampleData, Item(ClsPPI, IntYear))
        Assert.NotNull(Item(ClsPPI, IntYear))
    End Sub

    ''' <summary>
    ''' Slots here are checked by raw index, so this test also pins the layout order of the non-stop
    ''' slip.
    ''' </summary>
    <Fact>
    Public Sub A_Nonstop_FillsByLayoutOrder_AndSubKindPicksNewOrChangeItems()
        Dim ClsMan As New NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop
        Dim ClsPPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
        ClsMan.Init_ManifestIndustrialWaste_A_Nonstop_Data_Item(ClsPPI)
        Assert.Equal(168, ClsPPI.EntryItems.Length)

        Dim ClsRec As New NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info
        ClsRec.Date_GrantDay = DtGrant
        ClsRec.Str_GrantNo = "12345678901"
        ClsRec.Str_PlaceWhichPerformedFinalDisposal_Name = "最終処分場"
        ClsRec.Date_CollationCheck_Day3 = New Date(2008, 2, 9)
        ClsRec.Bln_IndustrialWaste_Kind2_7440 = True
        ClsRec.Str_Kind_Bikou1 = "備考1"
        ' Str_DenpyouSubKind "1" selects the change-form slots: the 7440 kind mark at 159 and the
        ' remarks at 165 are filled, and the remarks slot 83 stays empty.
        ClsRec.Str_DenpyouSubKind = "1"   '変更
        ClsMan.SetReadDataToPrintData(ClsRec, ClsPPI)

        Assert.Equal("20", Item(ClsPPI, 1))
        ' Unlike the waste slip's creation month, this slip pads the month to two columns.
        Assert.Equal(" 1", Item(ClsPPI, 2))
        Assert.Equal("30", Item(ClsPPI, 3))
        Assert.Equal("12345678901", Item(ClsPPI, 4))
        Assert.Equal("最終処分場", Item(ClsPPI, 145))
        Assert.Equal(" 9", Item(ClsPPI, 157))            'E 票(日)
        ' A true Boolean prints as the text "True". The item name shows which kind the slot stands
        ' for.
        Assert.Equal("7440 廃水銀等", ClsPPI.EntryItems(159).Str_ItemName)
        Assert.Equal("True", Item(ClsPPI, 159))
        Assert.Null(Item(ClsPPI, 83))                   '備考(新規の位置)
        Assert.Equal("備考1", Item(ClsPPI, 165))         '備考(変更の位置)

        ' Switching to "0" on the same layout swaps the slots: 159 and 165 are cleared and the
        ' remarks move to 83.
        ClsRec.Str_DenpyouSubKind = "0"   '新規
        ClsMan.SetReadDataToPrintData(ClsRec, ClsPPI)
        Assert.Null(Item(ClsPPI, 159))
        Assert.Equal("備考1", Item(ClsPPI, 83))
        Assert.Null(Item(ClsPPI, 165))
    End Sub

    ''' <summary>
    ''' Checks text fields, check marks and the three-part date of one transport section on the
    ''' transshipment slip.
    ''' </summary>
    <Fact>
    Public Sub A_Transshipment_FillsItemsAndCheckMarks()
        Dim ClsMan As New NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment
        Dim ClsPPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
        ClsMan.Init_ManifestIndustrialWaste_A_Transshipment_Data_Item(ClsPPI)
        Assert.Equal(148, ClsPPI.EntryItems.Length)

        Dim ClsRec As New NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info
        ClsRec.Date_GrantDay = DtGrant
        ClsRec.Str_GrantNo = "G-1"
        ClsRec.Str_Entrepreneur_Name = "排出事業者"
        ClsRec.Bln_ConveyanceTrustee_1_Syasen = True
        ClsRec.Date_CollationCheck_Date_E = New Date(2008, 12, 5)
        ClsRec.Date_TrustOfConveyance_3_Date = New Date(2008, 2, 9)
        ClsMan.SetReadDataToPrintData(ClsRec, ClsPPI)

        Assert.Equal("20", Item(ClsPPI, 1))
        Assert.Equal(" 1", Item(ClsPPI, 2))
        Assert.Equal("G-1", Item(ClsPPI, 4))
        Assert.Equal("排出事業者", Item(ClsPPI, 8))
        ' Bln_ConveyanceTrustee_1_Syasen = True prints as "True" at slot 39. Slot 55 reads "False"
        ' rather than Nothing.
        Assert.Equal("True", Item(ClsPPI, 39))
        Assert.Equal("False", Item(ClsPPI, 55))
        ' Date_CollationCheck_Date_E 2008-12-05 fills slots 145 to 147 with "20", "12" and " 5". A
        ' two-digit month needs no padding, while the day is padded.
        Assert.Equal("20", Item(ClsPPI, 145))
        Assert.Equal("12", Item(ClsPPI, 146))
        Assert.Equal(" 5", Item(ClsPPI, 147))
        '区間3の運搬終了年月日
        Assert.Equal("20", Item(ClsPPI, 113))
        Assert.Equal(" 2", Item(ClsPPI, 114))
        Assert.Equal(" 9", Item(ClsPPI, 115))
    End Sub

    ''' <summary>
    ''' Checks that a plain text field is copied and that a numbered choice becomes a circle mark in
    ''' one slot.
    ''' </summary>
    <Fact>
    Public Sub Construction_FillsItemsAndUnitCircleMark()
        Dim ClsMan As New NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste
        Dim ClsPPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
        ClsMan.Init_ManifestIndustrialWaste_Construction_Relation_Waste_Data_Item(ClsPPI)
        Assert.Equal(246, ClsPPI.EntryItems.Length)

        Dim ClsRec As New NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
        ClsRec.Date_GrantDay = DtGrant
        ' The zip code is copied unchanged into slot 16.
        ClsRec.Str_Office_ZipCode = "100-0001"
        ClsRec.Int_IndustrialWaste_UnitNo = 2
        ClsRec.Bln_IndustrialWaste_StableType_01 = True
        ClsMan.SetReadDataToPrintData(ClsRec, ClsPPI)

        Assert.Equal("20", Item(ClsPPI, 1))
        Assert.Equal("100-0001", Item(ClsPPI, 16))
        ' Int_IndustrialWaste_UnitNo = 2 marks only slot 22 with "1", while 21 and 23 stay
        ' Nothing. This matches a one-based choice laid onto consecutive slots from 21 (21 + 2 - 1
        ' = 22).
        Assert.Null(Item(ClsPPI, 21))
        Assert.Equal("1", Item(ClsPPI, 22))
        Assert.Null(Item(ClsPPI, 23))
        Assert.Equal("True", Item(ClsPPI, 26))
    End Sub

    <Fact>
    Public Sub ClericalWastes_FillsItemsAndChoiceCircles()
        Dim ClsMan As New NSDManifest.NSDManifest_ClericalWastes
        Dim ClsPPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
        ClsMan.Init_ManifestClericalWastes_Item(ClsPPI)
        Dim IntMax As Integer = NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_PrintState_Index.MaxIndex
        ' MaxIndex is the last slot index, so the layout holds MaxIndex + 1 slots.
        Assert.Equal(IntMax + 1, ClsPPI.EntryItems.Length)

        Dim ClsRec As New NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info
        ClsRec.Date_GrantDay = DtGrant
        ClsRec.Str_Entrepreneur_Name = "排出事業者"
        ClsRec.Str_Total_Quantity = "120"
        ClsRec.Int_Destination = 2
        ClsRec.Int_Collection_CarStyle = 5
        ClsRec.Str_Total_Kg = "3000"
        ClsMan.SetReadDataToPrintData(ClsRec, ClsPPI)

        Assert.Equal("20", Item(ClsPPI, NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_PrintState_Index.Create_YMD_Year))
        Assert.Equal(" 1", Item(ClsPPI, NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_PrintState_Index.Create_YMD_Month))
        Assert.Equal("30", Item(ClsPPI, NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_PrintState_Index.Create_YMD_Day))
        Assert.Equal("排出事業者", Item(ClsPPI, NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_EntrepreneurName))
        ' "120" is right-aligned to six characters ("   120"), the same width as the waste slip
        ' quantity.
        Assert.Equal("   120", Item(ClsPPI, NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_All))
        ' Int_Destination = 2 marks only Destination_2. Int_Collection_CarStyle = 5 follows the
        ' same pattern in CTIC_CarStyle_5.
        Assert.Null(Item(ClsPPI, NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_PrintState_Index.Destination_1))
        Assert.Equal("1", Item(ClsPPI, NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_PrintState_Index.Destination_2))
        Assert.Equal("1", Item(ClsPPI, NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_PrintState_Index.CTIC_CarStyle_5))
        ' No receipt date was set, so the receipt year stays Nothing.
        Assert.Null(Item(ClsPPI, NSDManifest.NSDManifest_ClericalWastes.NSD_ClericalWastes_Data_PrintState_Index.Receipt_YMD_Year))
        ' Str_Total_Kg lands unpadded in the last slot, MaxIndex.
        Assert.Equal("3000", Item(ClsPPI, IntMax))
    End Sub

    ''' <summary>
    ''' Constructing the transshipment class registers style 3 in the shared style info. It also
    ''' names its folders by adding its own folder name under the printer-info and data folders.
    ''' </summary>
    <Fact>
    Public Sub A_Transshipment_RegistersStyle3AndPerKindFolders()
        ' These globals are shared by the Globals collection. They are saved here and restored in
        ' Finally so that later tests see the originals.
        Dim ClsSavePg = Mdl_Common.ClsPub_PgInfo
        Dim ClsSaveStyle = Mdl_Common.ClsPub_DenpyouStyleInfo
        ' Only the paths built from this folder name are compared.
        Dim StrTmp As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "mani_" & Guid.NewGuid.ToString("N"))
        Try
            Mdl_Common.ClsPub_PgInfo = New ClsSystemMain.NSDPgInfo
            Mdl_Common.ClsPub_PgInfo.Str_SystemPrinterInfoFolder = System.IO.Path.Combine(StrTmp, "P")
            Mdl_Common.ClsPub_PgInfo.Str_SystemDataFolder = System.IO.Path.Combine(StrTmp, "D")
            ' A fresh style info means IsStyleNo(3) can only become true through the constructor
            ' below.
            Mdl_Common.ClsPub_DenpyouStyleInfo = New ClsSystemMain.NSDDenpyouStyleInfo

            Dim ClsMan As New NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment
            Assert.True(Mdl_Common.ClsPub_DenpyouStyleInfo.IsStyleNo(3))
            Assert.Equal(System.IO.Path.Combine(StrTmp, "P", "ManifestIndustrialWaste_A_Transshipment"), ClsMan.PrinterInformationFolder)
            Assert.Equal(System.IO.Path.Combine(StrTmp, "D", "ManifestIndustrialWaste_A_Transshipment"), ClsMan.DenpyoReadStructureInfoInformationFolder)
        Finally
            Mdl_Common.ClsPub_PgInfo = ClsSavePg
            Mdl_Common.ClsPub_DenpyouStyleInfo = ClsSaveStyle
        End Try
    End Sub

End Class
