' Fills the print layout of a waste manifest slip from one waste record, and sets up the printer
' and slip-reading settings for the non-stop industrial waste A slip. SetReadDataToPrintData
' formats the grant date once for the layout's era style. It then walks the print-state index from
' 0 upward, picks a string from the record for each index, and writes it into the layout entry at
' the same position. Each month slot stashes its day in a local so that the next index can print
' it. The constructor of NSDManifest_IndustrialWaste_A_Nonstop creates both settings objects and
' adds style ID 2 to ClsPub_DenpyouStyleInfo if it is missing. Its folder properties pass through
' to those objects, so they work only while the constructor's objects still exist.
Option Explicit On

Imports NSD_DBInfoClass
Imports NSDClass
Imports Manifest_SolvoVio.NSDSystemTable
Imports Manifest_SolvoVio.NSDPrinterPrintInfo
Imports Manifest_SolvoVio.NSDPrinter
Imports Manifest_SolvoVio.NSDRTF
Imports Manifest_SolvoVio.NSD_System_Info

Partial Public Class NSDManifest
    Implements ICloneable

    Partial Public Class NSDManifest_Wastes
        Implements IDisposable


        ''' <summary>
        ''' Each member is used directly as a position in the layout's EntryItems list, so the
        ''' declared order must match the layout's item order. The members run from 0
        ''' (Create_YMD_Name) to 60 (Receipt_Day), which is 61 slots. A new member added after
        ''' Receipt_Day is never visited unless MaxIndex and the loop's cases are changed to match.
        ''' </summary>
        Public Enum NSD_Wastes_Data_PrintState_Index As Integer
            Create_YMD_Name
            Create_YMD_Year
            Create_YMD_Month
            Create_YMD_Day
            Create_YMD_Hour
            Create_YMD_PrintNo

            DischargeOfficePerson
            DischargeOfficePerson_ZipCode
            DischargeOfficePerson_Address
            DischargeOfficePerson_EntrepreneurName
            DischargeOfficePerson_TypeOfIndustry
            DischargeOfficePerson_TellNo
            DischargeOfficePerson_DischargePlaceNumber
            DischargeOfficePerson_DischargePlaceAddress1
            DischargeOfficePerson_DischargePlaceAddress2
            DischargeOfficePerson_DischargePlaceName1
            DischargeOfficePerson_DischargePlaceName2

            Checkmaker
            Checkmaker_Affiliation
            Checkmaker_Name
            Checkmaker_TellNo

            SealOfApproval
            SealOfApproval_Month
            SealOfApproval_Day

            KindQuantity
            KindQuantity_Total
            KindQuantity_KitchenWaste
            KindQuantity_Wastepaper
            KindQuantity_TreeWaste
            KindQuantity_FiberWaste
            KindQuantity_IncinerationResidualAsh
            KindQuantity_RoadParkGarbage_Quantity
            KindQuantity_SisaFusa
            KindQuantity_08_Name
            KindQuantity_08_Value
            KindQuantity_09_Name
            KindQuantity_09_Value
            KindQuantity_10_Name
            KindQuantity_10_Value

            CollectionTransportIndustryCompany
            CollectionTransportIndustryCompany_Number
            CollectionTransportIndustryCompany_Driver
            CollectionTransportIndustryCompany_CarNo
            CollectionTransportIndustryCompany_ZipCode
            CollectionTransportIndustryCompany_Address
            CollectionTransportIndustryCompany_Name
            CollectionTransportIndustryCompany_TellNo
            CollectionTransportIndustryCompany_No
            CollectionTransportIndustryCompany_Storage '格納数
            CollectionTransportIndustryCompany_Storage_BeFound '格納数 - ある
            CollectionTransportIndustryCompany_Storage_Nothing '格納数 - なし
            CollectionTransportIndustryCompany_CarStyle '車種
            CollectionTransportIndustryCompany_CarStyle_1
            CollectionTransportIndustryCompany_CarStyle_2
            CollectionTransportIndustryCompany_CarStyle_3
            CollectionTransportIndustryCompany_CarStyle_4
            CollectionTransportIndustryCompany_CarStyle_5
            CollectionTransportIndustryCompany_CarQuantity '台数

            Receipt
            Receipt_Month
            Receipt_Day

            ''' <summary>
            ''' These two aliases take the values of existing members (0 and 60) rather than adding
            ''' new slots. They mark the range that the fill loop walks.
            ''' </summary>
            StartIndex = NSD_Wastes_Data_PrintState_Index.Create_YMD_Name
            MaxIndex = NSD_Wastes_Data_PrintState_Index.Receipt_Day
        End Enum

        ''' <summary>
        ''' 該当項目の転写データセット
        ''' </summary>
        ''' <param name="ClsVal_Wastes_Data"></param>
        ''' <param name="ClsRef_PPI"></param>
        ''' <remarks></remarks>
        Public Sub SetReadDataToPrintData(ByVal ClsVal_Wastes_Data As NSDTbl_Manifest_Wastes_Info,
                                                ByRef ClsRef_PPI As NSD_P_LayoutInfo,
                                                Optional ByVal BlnVal_SampleDataSet As Boolean = False)
            ' Any exception ends the fill early and is swallowed, for example a layout with fewer
            ' than 61 entries or a date string shorter than the slice taken from it. Entries
            ' already written keep their new values and the rest keep their old ones.
            Try
                Dim Int_Index As Integer
                Dim Cls_NSDDate As NSDDate
                Dim Str_YMD As String

                Dim Str_Era_Day As String

                ' Start at 0 (Create_YMD_Name) and step up by one each pass until the Case Else
                ' exit.
                Int_Index = 0
                Cls_NSDDate = New NSDDate
                Str_YMD = Nothing
                ' A default DateTime (DateTime.MinValue) marks "no date": the grant, approval and
                ' receipt dates are compared against it before use.
                Dim DateTime_Null As New DateTime

                '発行日付がある場合 - 和暦の年,月,日を作成する
                If Not ClsVal_Wastes_Data.Date_GrantDay = DateTime_Null Then
                    '----------------------------------------------------------------
                    '該当帳票パターン情報にセットする行をセット
                    '----------------------------------------------------------------
                    Select Case ClsRef_PPI.Int_EraStyle
                        ' Str_YMD is built only for these four era styles. For any other style it
                        ' stays Nothing, and the year, month and day slots below all print
                        ' nothing.
                        Case NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                            Str_YMD = Cls_NSDDate.GetDay_DateFormat("和暦yyMMdd", ClsVal_Wastes_Data.Date_GrantDay)
                        Case NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                            Str_YMD = Cls_NSDDate.GetDay_DateFormat("和暦ByyMMdd", ClsVal_Wastes_Data.Date_GrantDay)
                        Case NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                            Str_YMD = Cls_NSDDate.GetDay_DateFormat("和暦ggyyMMdd", ClsVal_Wastes_Data.Date_GrantDay)
                        Case NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                            Str_YMD = Cls_NSDDate.GetDay_DateFormat("yyyyMMdd", ClsVal_Wastes_Data.Date_GrantDay)
                    End Select
                    '----------------------------------------------------------------
                End If
                Str_Era_Day = Nothing

                While True
                    Dim Str_SetData As String = Nothing
                    '該当転写項目が対象の場合はデータをセットする
                    Select Case Int_Index
                        Case NSD_Wastes_Data_PrintState_Index.Create_YMD_Name

                        Case NSD_Wastes_Data_PrintState_Index.Create_YMD_Year
                            If Not String.IsNullOrEmpty(Str_YMD) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                                        ' The year is cut from the front of the formatted string,
                                        ' with a width that depends on the style: 2, 3 or 4
                                        ' characters. For yyyyMMdd the string is eight digits, and
                                        ' the first four are the year. A formatted string shorter
                                        ' than the cut length throws, which the outer Catch
                                        ' swallows.
                                        Str_SetData = Str_YMD.Substring(0, 2)
                                    Case NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                                        Str_SetData = Str_YMD.Substring(0, 3)
                                    Case NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                                        Str_SetData = Str_YMD.Substring(0, 4)
                                    Case NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                                        Str_SetData = Str_YMD.Substring(0, 4)
                                End Select
                            End If

                        ' Month and day are read from the DateTime itself, not sliced from
                        ' Str_YMD, so they are unpadded: month 3 prints "3". They still print only
                        ' when Str_YMD was built, which ties them to a known era style.
                        Case NSD_Wastes_Data_PrintState_Index.Create_YMD_Month
                            If Not String.IsNullOrEmpty(Str_YMD) Then
                                Str_SetData = ClsVal_Wastes_Data.Date_GrantDay.Month.ToString()
                            End If

                        Case NSD_Wastes_Data_PrintState_Index.Create_YMD_Day
                            If Not String.IsNullOrEmpty(Str_YMD) Then
                                Str_SetData = ClsVal_Wastes_Data.Date_GrantDay.Day.ToString()
                            End If

                        ' Time and reference number are copied as they are, whether or not a grant
                        ' date exists.
                        Case NSD_Wastes_Data_PrintState_Index.Create_YMD_Hour
                            Str_SetData = ClsVal_Wastes_Data.Str_CreateTime

                        Case NSD_Wastes_Data_PrintState_Index.Create_YMD_PrintNo
                            Str_SetData = ClsVal_Wastes_Data.Str_ReferenceNo

                        ' Heading indexes like this one set no value, so Str_SetData stays Nothing
                        ' and the loop writes Nothing into that entry, clearing any earlier print
                        ' data there.
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson                             '排出事業者

                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_ZipCode                 '郵便番号
                            Str_SetData = ClsVal_Wastes_Data.Str_DischargeEntrepreneur_ZipCode
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_Address                 '住所
                            Str_SetData = ClsVal_Wastes_Data.Str_DischargeEntrepreneur_Address
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_EntrepreneurName       '事業者名
                            Str_SetData = ClsVal_Wastes_Data.Str_Entrepreneur_Name
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_TypeOfIndustry           '業種
                            Str_SetData = ClsVal_Wastes_Data.Str_DischargeEntrepreneur_TypeOfIndustry
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_TellNo                   '電話番号
                            Str_SetData = ClsVal_Wastes_Data.Str_DischargeEntrepreneur_TelNo
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_DischargePlaceNumber    '場所番号
                            Str_SetData = ClsVal_Wastes_Data.Str_DischargeEntrepreneur_Place_No
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_DischargePlaceAddress1  '排出事業場所住所
                            Str_SetData = ClsVal_Wastes_Data.Str_DischargeEntrepreneur_Place_Address1
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_DischargePlaceAddress2  '排出事業場所住所2
                            Str_SetData = ClsVal_Wastes_Data.Str_DischargeEntrepreneur_Place_Address2
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_DischargePlaceName1
                            Str_SetData = ClsVal_Wastes_Data.Str_Office_Name    '事業者名
                        Case NSD_Wastes_Data_PrintState_Index.DischargeOfficePerson_DischargePlaceName2
                            Str_SetData = ClsVal_Wastes_Data.Str_Office_Name2

                        Case NSD_Wastes_Data_PrintState_Index.Checkmaker                                    '点検者

                        Case NSD_Wastes_Data_PrintState_Index.Checkmaker_Affiliation                        '所属部署
                            Str_SetData = ClsVal_Wastes_Data.Str_Create_Affiliation
                        Case NSD_Wastes_Data_PrintState_Index.Checkmaker_Name                                       '担当者名
                            Str_SetData = ClsVal_Wastes_Data.Str_Tantousya_Name
                        Case NSD_Wastes_Data_PrintState_Index.Checkmaker_TellNo                                     '電話番号
                            Str_SetData = ClsVal_Wastes_Data.Str_Create_TelNo

                        Case NSD_Wastes_Data_PrintState_Index.SealOfApproval                                '承認印

                        Case NSD_Wastes_Data_PrintState_Index.SealOfApproval_Month                                  '月
                            '------------------------------------------------------------------------------
                            Str_Era_Day = Nothing
                            '承認印 - 月/日がある場合
                            If Not ClsVal_Wastes_Data.Date_SealOfApproval_MonthDay = DateTime_Null Then
                                ' The month is padded to width 2, so month 3 becomes " 3". The
                                ' day, padded the same way, is kept in Str_Era_Day for the next
                                ' index. This works only because SealOfApproval_Day follows
                                ' SealOfApproval_Month directly in the enum.
                                Str_SetData = ClsVal_Wastes_Data.Date_SealOfApproval_MonthDay.Month.ToString().PadLeft(2, " "c)
                                Str_Era_Day = ClsVal_Wastes_Data.Date_SealOfApproval_MonthDay.Day.ToString().PadLeft(2, " "c)
                            End If
                            '------------------------------------------------------------------------------
                        Case NSD_Wastes_Data_PrintState_Index.SealOfApproval_Day
                            '------------------------------------------------------------------------------
                            If String.IsNullOrEmpty(Str_Era_Day) Then
                                ' If the approval date was missing, Str_Era_Day was reset to
                                ' Nothing one step earlier, so the day slot is cleared as well.
                                Str_SetData = Nothing
                            Else
                                Str_SetData = CStr(Str_Era_Day.Clone())
                            End If
                            ' Clearing the stash here keeps an approval day from being printed by
                            ' a later slot.
                            Str_Era_Day = Nothing
                            '------------------------------------------------------------------------------

                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity '種類_数量

                        ' Quantities are right-aligned in a 6-character field, so "12.5" becomes "
                        ' 12.5". A value longer than 6 characters passes through unchanged. A null
                        ' or empty value leaves the slot as Nothing instead of six spaces.
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_Total                            '合計
                            If Not String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_Total_Quantity) Then
                                Str_SetData = ClsVal_Wastes_Data.Str_Total_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_KitchenWaste
                            If Not String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_KitchenWaste_Quantity) Then
                                Str_SetData = ClsVal_Wastes_Data.Str_KitchenWaste_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_Wastepaper
                            If Not String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_Wastepaper_Quantity) Then
                                Str_SetData = ClsVal_Wastes_Data.Str_Wastepaper_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_TreeWaste
                            If Not String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_TreeWaste_Quantity) Then
                                Str_SetData = ClsVal_Wastes_Data.Str_TreeWaste_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_FiberWaste
                            If Not String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_FiberWaste_Quantity) Then
                                Str_SetData = ClsVal_Wastes_Data.Str_FiberWaste_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_IncinerationResidualAsh
                            If Not String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_IncinerationResidualAsh_Quantity) Then
                                Str_SetData = ClsVal_Wastes_Data.Str_IncinerationResidualAsh_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_RoadParkGarbage_Quantity
                            If Not String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_RoadParkGarbage_Quantity) Then
                                Str_SetData = ClsVal_Wastes_Data.Str_RoadParkGarbage_Quantity.PadLeft(6, " "c)
                            End If
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_SisaFusa
                            If Not String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_SisaFusa_Quantity) Then
                                Str_SetData = ClsVal_Wastes_Data.Str_SisaFusa_Quantity.PadLeft(6, " "c)
                            End If

                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_08_Name
                            ' The free-form kind names for rows 08 to 10 are copied without
                            ' padding, and a null name simply clears the slot. Only their paired
                            ' values are right-aligned.
                            Str_SetData = ClsVal_Wastes_Data.Str_08_Quantity
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_08_Value
                            If Not String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_08_Quantity_Value) Then
                                Str_SetData = ClsVal_Wastes_Data.Str_08_Quantity_Value.PadLeft(6, " "c)
                            End If

                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_09_Name
                            Str_SetData = ClsVal_Wastes_Data.Str_09_Quantity
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_09_Value
                            If Not String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_09_Quantity_Value) Then
                                Str_SetData = ClsVal_Wastes_Data.Str_09_Quantity_Value.PadLeft(6, " "c)
                            End If

                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_10_Name
                            Str_SetData = ClsVal_Wastes_Data.Str_10_Quantity
                        Case NSD_Wastes_Data_PrintState_Index.KindQuantity_10_Value
                            If Not String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_10_Quantity_Value) Then
                                Str_SetData = ClsVal_Wastes_Data.Str_10_Quantity_Value.PadLeft(6, " "c)
                            End If

                        ' This heading case has an empty body. VB Select Case does not fall
                        ' through, so the Number case below is handled on its own.
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany                        '収集運搬業者
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_Number                '台帳No
                            Str_SetData = ClsVal_Wastes_Data.Str_Collection_CarryingIn_No
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_Driver           '運転者
                            Str_SetData = ClsVal_Wastes_Data.Str_Collection_Driver
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarNo                    '車両No
                            Str_SetData = ClsVal_Wastes_Data.Str_Collection_CarNo
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_ZipCode                '郵便番号
                            Str_SetData = ClsVal_Wastes_Data.Str_Collection_ZipNo
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_Address                '住所
                            Str_SetData = ClsVal_Wastes_Data.Str_Collection_Addres
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_Name                      '氏名
                            Str_SetData = ClsVal_Wastes_Data.Str_Collection_Name
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_TellNo                       '電話
                            Str_SetData = ClsVal_Wastes_Data.Str_Collection_TelNo
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_No                 '積替えNo
                            Str_SetData = ClsVal_Wastes_Data.Str_Collection_No
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_Storage                '格納数

                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_Storage_BeFound                '格納数ある
                            ' TransshipmentNo selects one of two check slots. 1 puts "1" in
                            ' BeFound, and 2 puts "1" in the Nothing slot. With 0 or any other
                            ' value, both slots stay empty, so at most one of them is ever marked.
                            Str_SetData = Nothing
                            Select Case ClsVal_Wastes_Data.Int_Collection_TransshipmentNo
                                Case 0
                                    '何もしない
                                Case 1
                                    Str_SetData = "1"
                                Case Else
                            End Select
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_Storage_Nothing              '格納数ない
                            Str_SetData = Nothing
                            Select Case ClsVal_Wastes_Data.Int_Collection_TransshipmentNo
                                Case 0, 1
                                    '何もしない
                                Case 2
                                    Str_SetData = "1"
                                Case Else
                            End Select

                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarStyle                          '運搬車種

                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarStyle_1                           '1ｔ未満
                            ' Int_Collection_CarStyle values 1 to 5 each mark exactly one of these
                            ' five slots with "1". Any other value leaves all five empty.
                            Str_SetData = Nothing
                            Select Case ClsVal_Wastes_Data.Int_Collection_CarStyle
                                Case 1
                                    Str_SetData = "1"
                            End Select
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarStyle_2                           '2ｔ車以下
                            Str_SetData = Nothing
                            Select Case ClsVal_Wastes_Data.Int_Collection_CarStyle
                                Case 2
                                    Str_SetData = "1"
                            End Select
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarStyle_3                           '4ｔ車以下
                            Str_SetData = Nothing
                            Select Case ClsVal_Wastes_Data.Int_Collection_CarStyle
                                Case 3
                                    Str_SetData = "1"
                            End Select
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarStyle_4                           '10ｔ車以下
                            Str_SetData = Nothing
                            Select Case ClsVal_Wastes_Data.Int_Collection_CarStyle
                                Case 4
                                    Str_SetData = "1"
                            End Select
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarStyle_5                           '11ｔ車以上
                            Str_SetData = Nothing
                            Select Case ClsVal_Wastes_Data.Int_Collection_CarStyle
                                Case 5
                                    Str_SetData = "1"
                            End Select
                        Case NSD_Wastes_Data_PrintState_Index.CollectionTransportIndustryCompany_CarQuantity          '台数
                            If Not String.IsNullOrEmpty(ClsVal_Wastes_Data.Str_Car_Quantity) Then
                                ' The car count is copied without padding, unlike the waste
                                ' quantities.
                                Str_SetData = ClsVal_Wastes_Data.Str_Car_Quantity
                            End If

                        Case NSD_Wastes_Data_PrintState_Index.Receipt                                      '受領日時

                        Case NSD_Wastes_Data_PrintState_Index.Receipt_Month
                            '------------------------------------------------------------------------------
                            Str_Era_Day = Nothing
                            '受領 - 月/日がある場合
                            If Not ClsVal_Wastes_Data.Date_Receipt_MonthDay = DateTime_Null Then
                                ' Same pairing as the approval date: the month prints here, padded
                                ' to width 2, and the padded day is stashed for Receipt_Day, which
                                ' must stay the very next index.
                                Str_SetData = ClsVal_Wastes_Data.Date_Receipt_MonthDay.Month.ToString().PadLeft(2, " "c)
                                Str_Era_Day = ClsVal_Wastes_Data.Date_Receipt_MonthDay.Day.ToString().PadLeft(2, " "c)
                            End If
                            '------------------------------------------------------------------------------
                        Case NSD_Wastes_Data_PrintState_Index.Receipt_Day
                            ' The stash is not cleared here. That causes no harm because
                            ' Receipt_Day is the last index before the loop ends.
                            Str_SetData = Str_Era_Day

                        Case Else
                            ' Every value from 0 to 60 has its own case, so only index 61, one
                            ' past MaxIndex, reaches here and ends the loop.
                            Exit While      '終了
                    End Select

                    ' The entry is looked up by position, so the layout must hold at least 61
                    ' entries in the same order as the enum.
                    Dim Cls_PPI_II As NSDPPI_ItemInfo = ClsRef_PPI.EntryItems(Int_Index)

                    If BlnVal_SampleDataSet Then
                        ' In sample mode the value built from the record is discarded and the
                        ' entry's own sample text is printed in its place. The record is still
                        ' read above, so a faulty record can still end the fill early.
                        Str_SetData = Cls_PPI_II.Str_SampleData
                    End If
                    ' Nothing is written too. Slots with no data are therefore cleared rather than
                    ' keeping text from an earlier fill.
                    Cls_PPI_II.Str_PrintData = Str_SetData
                    Cls_PPI_II = Nothing

                    ' Moving on by exactly one is what lets each month slot hand its stashed day
                    ' to the following slot.
                    Int_Index += 1
                End While

            Catch ex As Exception
                '回収できなかった
            End Try

        End Sub

    End Class

    ''' <summary>
    ''' 産業廃棄物　Ａ票算出（複写式　ノンストッパー付き）
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class NSDManifest_IndustrialWaste_A_Nonstop
        Implements IDisposable
        '----------------------------------------------------------------------------------------------------
        '変数 - 共通
        '----------------------------------------------------------------------------------------------------
        Private Const StrCstCls_MyName As String = "ManifestIndustrialWaste_A_Nonstop" '自クラス名称
        ''' <summary>
        ''' Both objects are created in the constructor and read by the folder properties below.
        ''' They are set to Nothing again only by Dispose.
        ''' </summary>
        Private Cls_PrinterInfo As NSD_PrinterInfo
        Private Cls_DenpyoReadStructureInfo As NSD_DenpyoReadStructureInfo

        '**************************************************************************************************
        'コンストラクタ
        '**************************************************************************************************
        Public Sub New()
            ' Any failure during setup is swallowed, so an object may still be Nothing afterwards,
            ' and a later folder property access would then throw.
            Try

                '----------------------------------------------------------------------------------------------------
                'プリンター設定ファイルフォルダセット
                '----------------------------------------------------------------------------------------------------
                If Cls_PrinterInfo Is Nothing Then Cls_PrinterInfo = New NSD_PrinterInfo()
                ' The class-name constant is passed as the key for the printer settings. The same
                ' key is used for the style entry and the read-structure settings, so all three
                ' refer to this slip.
                Cls_PrinterInfo.SetInfomation(StrCstCls_MyName, True) '必要ないかもしれないがデータ先入れ
                '----------------------------------------------------------------------------------------------------
                'ID 2 情報セット
                '----------------------------------------------------------------------------------------------------
                '伝票帳票スタイル情報セット - スタイルがない場合
                If Not ClsPub_DenpyouStyleInfo.IsStyleNo(NSDPrinterPrintInfo.NSD_SCrBidPage_IDInfo.StIDINFO.NSD_ID_2) Then
                    '行追加
                    ClsPub_DenpyouStyleInfo.AddItem(StrCstCls_MyName, NSDPrinterPrintInfo.NSD_SCrBidPage_IDInfo.StIDINFO.NSD_ID_2, True)
                End If
                '----------------------------------------------------------------------------------------------------
                If Cls_DenpyoReadStructureInfo Is Nothing Then Cls_DenpyoReadStructureInfo = New NSD_DenpyoReadStructureInfo()
                ' This runs after style ID 2 has been checked and added if missing. A second
                ' instance therefore adds no duplicate style entry but still builds its own
                ' read-structure settings.
                Cls_DenpyoReadStructureInfo.SetInfomation(StrCstCls_MyName, True) '必要ないかもしれないがデータ先入れ
                '----------------------------------------------------------------------------------------------------

            Catch ex As Exception
                '失敗。何もしない
            Finally

            End Try

        End Sub

        ''' <summary>
        ''' Dispose only drops the two references and does not call anything on the objects. After
        ''' it runs, both folder properties fail because their backing fields are Nothing.
        ''' </summary>
        Public Overridable Overloads Sub Dispose() Implements IDisposable.Dispose
            ' Errors while releasing are ignored, so Dispose never throws to its caller.
            Try
                'プリンター情報解放
                If Not Cls_PrinterInfo Is Nothing Then
                    ' The null checks only avoid needless assignments, so Dispose can be called
                    ' more than once with the same result.
                    Cls_PrinterInfo = Nothing
                End If

                '伝票読込構造体情報解放
                If Not Cls_DenpyoReadStructureInfo Is Nothing Then
                    Cls_DenpyoReadStructureInfo = Nothing
                End If


            Catch ex As Exception
                '失敗。何もしない
            Finally

            End Try
        End Sub

        ''' <summary>
        ''' プリンター情報 - 設定ファイルフォルダ
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property PrinterInformationFolder() As String
            Get
                ' Reads and writes go straight through to the printer settings object; no copy of
                ' the folder path is kept in this class.
                Return Cls_PrinterInfo.InformationFolder
            End Get
            Set(ByVal Value As String)
                Cls_PrinterInfo.InformationFolder = Value
            End Set

        End Property

        ''' <summary>
        ''' 所有で使用している伝票読込構造体情報 - 設定ファイルフォルダ
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property DenpyoReadStructureInfoInformationFolder() As String
            Get
                ' This is mapped to StdInformationFolder on the read-structure settings, not to a
                ' folder of this class. It needs the constructor's object to exist, the same as
                ' the printer folder property.
                Return Cls_DenpyoReadStructureInfo.StdInformationFolder
            End Get
            Set(ByVal Value As String)
                Cls_DenpyoReadStructureInfo.StdInformationFolder = Value
            End Set
        End Property

    End Class

End Class
