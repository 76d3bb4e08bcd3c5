' Copies one construction-waste manifest record into the print layout's entry items, so that each
' position on the form gets its text. The single method works in two passes. The first pass
' formats the record's ten dates through NSDDate into a local array, choosing the pattern by the
' layout's era style. The second pass walks the entry items by index and takes each item's text
' from the record or from that array, so a date reaches the form only when the first pass produced
' text for it. Option Strict Off lets record members of other types be assigned to the String work
' variable by implicit conversion.
Option Strict Off
Option Explicit On

Partial Public Class NSDManifest
#Region "ｸﾗｽ定義 --- 産廃情報(update 2011.05.01)"
    ''-------------------------------------------------------------------
    '''<summary>
    '''<para>産廃情報</para>
    ''' </summary>
    ''' <remarks>パラメタ名</remarks>
    '''--------------------------------------------------------------------
    Partial Public Class NSDManifest_IndustrialWaste_Construction_Relation_Waste : Implements IDisposable

#Region "メソッド --- データ設定 帳票印刷データ <- 帳票印刷データ(Read)" 'Update 2011.05.01
        ''------------------------------------------------------
        '''<summary>
        '''<para>帳票項目数分のクラス(NSDPrinterPrintInfoクラス)に対して、帳票印刷データ(Read)をセットする
        '''<para>クラス : 项目
        '''</summary>
        '''<param name="ClsVal_Data">値(NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info Value)</param>
        '''<param name="ClsRef_PPI">印刷情報クラス項目(NSD_P_LayoutInfo Ref)</param>
        '''------------------------------------------------------
        Public Sub SetReadDataToPrintData(ByVal ClsVal_Data As NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info, _
            ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo, Optional ByVal BlnVal_SampleDataSet As Boolean = False)

            ' Fills ClsRef_PPI.EntryItems(0) to EntryItems(245) in layout order, one value per
            ' item, taken from the record or from each item's own sample text. EntryItems must
            ' hold at least 246 items. Any exception is passed on to the caller by the Catch, such
            ' as an index past the end of EntryItems or a Substring on a date string that is too
            ' short. Items before the failing index then hold new values and the rest keep
            ' whatever they held before.
            Try
                ' Both passes share this index. It runs 0 to 9 over the date array in the first
                ' pass, then from 0 upward over the entry items in the second. In the second pass
                ' it is both the Select key and the EntryItems subscript, so each case number is
                ' that item's position on the layout.
                Dim IntLoop As Integer = 0

                ' Holds the text for the current item. Its start value is never used, because each
                ' pass of the item loop resets it to Nothing before the Select.
                Dim WkString As String = ""

                ' Date picked for the current slot in the first pass. Every slot from 0 to 9 has
                ' its own case, so no slot inherits the date chosen for the one before it.
                Dim WkDate As DateTime


                ' Formatter used only in the first pass, to turn each set date into text in the
                ' pattern that matches the layout's era style.
                Dim NSDDateClass As New NSDDate

                ' Ten formatted dates, read later by the item loop as a year item followed by
                ' month and day items. Slot 0 feeds items 1 to 3, slot 1 feeds 141 to 143, slot 2
                ' feeds 157 to 159, slot 3 feeds 201 to 203, slot 4 feeds 207 to 209, slot 5 feeds
                ' 211 to 213, slot 6 feeds 231 to 233, slot 7 feeds 235 to 237, slot 8 feeds 239
                ' to 241 and slot 9 feeds 243 to 245. A slot left as Nothing blanks all three of
                ' its items.
                Dim PrintWarekiArray(9) As String
                ' New DateTime equals DateTime.MinValue, the value a DateTime holds when it was
                ' never set or was set to Nothing. A record date equal to it therefore counts as
                ' no date, and its slot stays Nothing.
                Dim WarekiDefaultValue As New DateTime  ' set default value 

                ' The array length is 10, so this loop visits slots 0 to 9 exactly once each.
                For IntLoop = 0 To PrintWarekiArray.Length - 1
                    ' The slot order here must match the date fields that the month and day cases
                    ' below read directly. If a slot pointed at a different field, the year would
                    ' come from one date while month and day came from another, and a set date
                    ' could be hidden because an unset date left its slot empty.
                    Select Case IntLoop
                        Case 0
                            WkDate = ClsVal_Data.Date_GrantDay
                        Case 1
                            WkDate = ClsVal_Data.Date_ConveyanceTrustee_1_Day
                        Case 2
                            WkDate = ClsVal_Data.Date_ConveyanceTrustee_2_Day
                        Case 3
                            WkDate = ClsVal_Data.Date_CommissionOfDisposal_1_Date
                        Case 4
                            WkDate = ClsVal_Data.Date_CommissionOfDisposal_2_Date
                        Case 5
                            WkDate = ClsVal_Data.Date_ConveyanceTrustee_Office_FinalDisposal_Day
                        Case 6
                            WkDate = ClsVal_Data.Date_CollationCheck_Date_B1
                        Case 7
                            WkDate = ClsVal_Data.Date_CollationCheck_Date_B2
                        Case 8
                            WkDate = ClsVal_Data.Date_CollationCheck_Date_D
                        Case 9
                            WkDate = ClsVal_Data.Date_CollationCheck_Date_E

                    End Select


                    ' The comparison is on the full value, so only an exact MinValue is skipped;
                    ' any date with a later day or any time of day is formatted.
                    If WkDate <> WarekiDefaultValue Then
                        ' Only these four era styles produce text. For any other style value the
                        ' slot stays Nothing, so every date on the form prints blank: year, month
                        ' and day alike.
                        Select Case ClsRef_PPI.Int_EraStyle
                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                                ' The year item later keeps the first two characters of this text.
                                ' Whatever NSDDate returns for this pattern is what those two
                                ' characters are taken from.
                                PrintWarekiArray(IntLoop) = NSDDateClass.GetDay_DateFormat("和暦yyMMdd", WkDate)
                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                                ' Paired with the three-character cut taken for this style in the
                                ' year cases below.
                                PrintWarekiArray(IntLoop) = NSDDateClass.GetDay_DateFormat("和暦ByyMMdd", WkDate)

                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                                ' Paired with the four-character cut taken for this style in the
                                ' year cases below.
                                PrintWarekiArray(IntLoop) = NSDDateClass.GetDay_DateFormat("和暦ggyyMMdd", WkDate)

                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                                ' Also cut to four characters in the year cases. Month and day are
                                ' never taken from this text but from the DateTime itself, so only
                                ' its leading part is printed.
                                PrintWarekiArray(IntLoop) = NSDDateClass.GetDay_DateFormat("yyyyMMdd", WkDate)

                        End Select
                    End If

                Next

                ' Restarts the shared index for the item pass, which begins at entry item 0.
                IntLoop = 0
                ' This loop has no condition. The Case Else branch is the only way out, reached as
                ' soon as IntLoop moves past the last numbered case.
                Do
                    ' Reset for every item, so that a case which sets nothing hands Nothing to its
                    ' item rather than the previous item's text. That covers blank separator cases
                    ' and option numbers that match no case.
                    WkString = Nothing

                    ' Each case number is an entry item position. Cases with an empty body are
                    ' items on the layout that this record never fills.
                    Select Case IntLoop
                        ' Item 0 gets no value from the record.
                        Case 0
                        ' Year part of the grant date, taken from slot 0.
                        Case 1
                            ' An empty slot means the date was unset or the era style is not one
                            ' of the four handled ones; the item then stays Nothing.
                            If Not String.IsNullOrEmpty(PrintWarekiArray(0)) Then
                                ' This uses the same style value as the first pass, so the cut
                                ' width always matches the pattern that produced the slot.
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                                        ' Substring(0, 2) keeps characters 0 and 1 of the
                                        ' formatted text.
                                        WkString = PrintWarekiArray(0).Substring(0, 2)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                                        ' Three leading characters for the A2 pattern.
                                        WkString = PrintWarekiArray(0).Substring(0, 3)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                                        ' K2 and Year_4 both keep four characters, even though
                                        ' their formatting patterns differ.
                                        WkString = PrintWarekiArray(0).Substring(0, 4)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                                        WkString = PrintWarekiArray(0).Substring(0, 4)
                                End Select
                            End If

                        ' Month of the grant date. It is printed only when slot 0 holds text, so
                        ' an unset date or an unknown era style blanks it together with the year.
                        Case 2  '月
                            If Not String.IsNullOrEmpty(PrintWarekiArray(0)) Then
                                ' The value comes from the DateTime, not from the formatted text.
                                ' Space(1) returns a String, which Option Strict Off converts to
                                ' its single Char for PadLeft, so a one-digit month gets a leading
                                ' space: month 7 gives " 7" and month 12 gives "12".
                                WkString = CInt(ClsVal_Data.Date_GrantDay.Month).ToString().PadLeft(2, Space(1))
                            End If
                        Case 3  '日
                            If Not String.IsNullOrEmpty(PrintWarekiArray(0)) Then
                                ' Same padding for the day: day 3 gives " 3" and day 15 gives
                                ' "15".
                                WkString = CInt(ClsVal_Data.Date_GrantDay.Day).ToString().PadLeft(2, Space(1))
                            End If
                        Case 4  '受付番号()
                            ' From here on, text members are copied as they stand; a member that
                            ' is Nothing leaves its item Nothing.
                            WkString = ClsVal_Data.Str_GrantNo

                        Case 5  '所属
                            WkString = ClsVal_Data.Str_GrantSyozoku

                        Case 6  '担当者
                            WkString = ClsVal_Data.Str_Tantousya_Name

                        Case 7  '参照番号
                            WkString = ClsVal_Data.Str_ReferenceNo

                        Case 8  '事前協議の有無//有=1,無=2，
                            ' Copied as stored. The code does not check it against the values
                            ' listed in the comment above.
                            WkString = ClsVal_Data.Str_GrantPriorConsultation

                        ' Item 9 gets no value.
                        Case 9 ' blank
                        ' Business group: name at item 10, then zip code, address, second name and
                        ' phone at items 11 to 14.
                        Case 10 '業者
                            WkString = ClsVal_Data.Str_Entrepreneur_Name

                        Case 11 '郵便番号
                            WkString = ClsVal_Data.Str_Entrepreneur_ZipCode

                        Case 12 '住所
                            WkString = ClsVal_Data.Str_Entrepreneur_Address

                        Case 13 '名称
                            WkString = ClsVal_Data.Str_Entrepreneur_Name2

                        Case 14 '電話番号
                            WkString = ClsVal_Data.Str_Entrepreneur_TelNo

                        ' Office group at items 15 to 19, in the same order as the business group.
                        Case 15 '事業所
                            WkString = ClsVal_Data.Str_Office_Name

                        Case 16     '郵便番号
                            WkString = ClsVal_Data.Str_Office_ZipCode

                        Case 17     '住所
                            WkString = ClsVal_Data.Str_Office_Address

                        Case 18     '名称
                            WkString = ClsVal_Data.Str_Office_Name2

                        Case 19     '電話番号
                            WkString = ClsVal_Data.Str_Office_TelNo

                        ' Items 20 and 25 are separators between groups. They always get Nothing
                        ' unless sample mode fills them.
                        Case 20 ' blank string break

                        Case 21 '産廃情報(単位:1)
                            ' Items 21 to 24 act as four check marks driven by one unit number,
                            ' and only the item whose position matches the number gets "1". With a
                            ' unit number of 3, item 23 gets "1" and items 21, 22 and 24 stay
                            ' Nothing. A number outside 1 to 4 marks none of them.
                            Select Case ClsVal_Data.Int_IndustrialWaste_UnitNo
                                Case 1
                                    WkString = "1"
                                Case Else
                            End Select
                        Case 22 '産廃情報(単位:2)
                            Select Case ClsVal_Data.Int_IndustrialWaste_UnitNo
                                Case 2
                                    WkString = "1"
                                Case Else
                            End Select

                        Case 23 '産廃情報(単位:3)
                            Select Case ClsVal_Data.Int_IndustrialWaste_UnitNo
                                Case 3
                                    WkString = "1"
                                Case Else
                            End Select


                        Case 24 '産廃情報(単位:4)
                            Select Case ClsVal_Data.Int_IndustrialWaste_UnitNo
                                Case 4
                                    WkString = "1"
                                Case Else
                            End Select

                        Case 25 ' blank string break

                        ' 【種類】に対する情報
                        '■項目ⅰ.
                        Case 26
                            ' Members named Bln are assigned to the String work variable by
                            ' implicit conversion. If they are Boolean, the item receives the text
                            ' True or False, not a mark character.
                            WkString = ClsVal_Data.Bln_IndustrialWaste_StableType_01

                        ' 【数量】に対する情報
                        Case 27
                            ' Each stable type fills two items in a row, its flag and then its
                            ' quantity. Types 09 to 12 add a name item between the two, so from
                            ' item 42 onward the pairs become triples, ending at item 53.
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_01_Suu

                        '■項目ⅱ.
                        Case 28  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_StableType_02

                        ' 【数量】に対する情報
                        Case 29
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_02_Suu

                        '■項目ⅲ.
                        Case 30  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_StableType_03

                        ' 【数量】に対する情報
                        Case 31
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_03_Suu

                        '■項目ⅳ.
                        Case 32  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_StableType_04

                        ' 【数量】に対する情報
                        Case 33
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_04_Suu

                        '■項目ⅴ.
                        Case 34  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_StableType_05

                        ' 【数量】に対する情報
                        Case 35
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_05_Suu

                        '■項目ⅵ.
                        Case 36 ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_StableType_06

                        ' 【数量】に対する情報
                        Case 37
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_06_Suu

                        '■項目ⅶ.
                        Case 38  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_StableType_07

                        ' 【数量】に対する情報
                        Case 39
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_07_Suu

                        '■項目ⅷ.
                        Case 40  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_StableType_08

                        ' 【数量】に対する情報
                        Case 41
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_08_Suu


                        '■項目ⅸ.
                        Case 42  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_StableType_09

                        ' Free-text name for type 09, placed between its flag and its quantity.
                        Case 43 '------------------'
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_09_Name
                        Case 44 ' 【数量】に対する情報
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_09_Suu

                        '■項目ⅹ.
                        Case 45  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_StableType_10

                        Case 46 '------------------'
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_10_Name
                        Case 47 ' 【数量】に対する情報
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_10_Suu

                        '■項目ⅺ.
                        Case 48  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_StableType_11

                        Case 49 '------------------'
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_11_Name
                        Case 50 ' 【数量】に対する情報
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_11_Suu


                        '■項目ⅻ.
                        Case 51  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_StableType_12

                        Case 52 '------------------'
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_12_Name
                        Case 53 ' 【数量】に対する情報
                            WkString = ClsVal_Data.Str_IndustrialWaste_StableType_12_Suu

                        ' Item 54 is another separator and gets no value.
                        Case 54 '------------------'

                        ' 【種類】に対する情報
                        Case 55
                            ' Managed types start here. Types 11 to 17 take a flag and a quantity
                            ' each, and types 18 to 20 take a flag, a name and a quantity each,
                            ' ending at item 77.
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagedType_11
                        ' 【数量】に対する情報
                        Case 56
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagedType_11_Suu

                        '■項目 B－ⅰ.
                        Case 57  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagedType_12
                        ' 【数量】に対する情報
                        Case 58
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagedType_12_Suu

                        '■項目 B－ⅱ.
                        Case 59  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagedType_13
                        ' 【数量】に対する情報
                        Case 60
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagedType_13_Suu

                        '■項目 B－ⅲ.
                        Case 61  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagedType_14
                        ' 【数量】に対する情報
                        Case 62
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagedType_14_Suu


                        '■項目 B－ⅳ.
                        Case 63  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagedType_15
                        ' 【数量】に対する情報
                        Case 64
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagedType_15_Suu


                        '■項目 B－ⅴ.
                        Case 65  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagedType_16
                        ' 【数量】に対する情報
                        Case 66
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagedType_16_Suu


                        '■項目 B－ⅵ.
                        Case 67  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagedType_17
                        ' 【数量】に対する情報
                        Case 68
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagedType_17_Suu

                        '■項目 B－ⅶ.
                        Case 69  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagedType_18

                        Case 70 '------------------'
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagedType_18_Name
                        ' 【数量】に対する情報
                        Case 71
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagedType_18_Suu


                        '■項目 B－ⅷ.
                        Case 72  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagedType_19

                        Case 73 '------------------'
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagedType_19_Name
                        ' 【数量】に対する情報
                        Case 74
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagedType_19_Suu


                        '■項目 B－ⅸ.
                        Case 75  ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagedType_20

                        Case 76 '------------------'
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagedType_20_Name
                        ' 【数量】に対する情報
                        Case 77
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagedType_20_Suu

                        ' Item 78 holds the total for the managed group.
                        Case 78 '数量合計が::数量その他 //インストアの修正版:数量合計そのまま印刷する、

                            ' The total is copied as stored; nothing in this method adds up the
                            ' quantities above it.
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagedType_Total_Suu

                        ' Item 79 is a heading position and gets no value.
                        Case 79 ' 【特別管理産業廃棄物の種類と数量】
                        ' Specially managed entries: type 21 has its flag and quantity at items 80
                        ' and 81. Types 22 to 26 then take three items each, flag, name and
                        ' quantity, ending at item 96.
                        Case 80
                            ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagesSpecially_21:   ' 【数量】に対する情報
                        Case 81
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_21_Suu

                        Case 82
                            ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagesSpecially_22:   ' 【数量】に対する情報
                        Case 83
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_22_Name
                        Case 84
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_22_Suu

                        Case 85
                            ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagesSpecially_23:   ' 【数量】に対する情報
                        Case 86
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_23_Name
                        Case 87
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_23_Suu

                        Case 88
                            ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagesSpecially_24:   ' 【数量】に対する情報
                        Case 89
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_24_Name
                        Case 90
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_24_Suu

                        Case 91
                            ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagesSpecially_25:   ' 【数量】に対する情報
                        Case 92
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_25_Name
                        Case 93
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_25_Suu

                        Case 94
                            ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_ManagesSpecially_26:   ' 【数量】に対する情報
                        Case 95
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_26_Name
                        Case 96
                            WkString = ClsVal_Data.Str_IndustrialWaste_ManagesSpecially_26_Suu

                        ' Item 97 heads the form group and gets no value. Flags 1 to 3 sit at
                        ' items 98 to 100, then flags 4 to 7 each pair with a name item, ending at
                        ' item 108.
                        Case 97
                            ' ■形状: 
                        Case 98
                            ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_Form_1:
                        ' The trailing colons are statement separators with nothing after them and
                        ' change nothing.
                        Case 99
                            WkString = ClsVal_Data.Bln_IndustrialWaste_Form_2:
                        Case 100
                            WkString = ClsVal_Data.Bln_IndustrialWaste_Form_3:
                        Case 101
                            WkString = ClsVal_Data.Bln_IndustrialWaste_Form_4:   ' 【数量】その他
                        Case 102
                            WkString = ClsVal_Data.Str_IndustrialWaste_Form_4_Name:
                        Case 103
                            WkString = ClsVal_Data.Bln_IndustrialWaste_Form_5:   ' 【数量】その他
                        Case 104
                            WkString = ClsVal_Data.Str_IndustrialWaste_Form_5_Name:
                        Case 105
                            WkString = ClsVal_Data.Bln_IndustrialWaste_Form_6:   ' 【数量】その他
                        Case 106
                            WkString = ClsVal_Data.Str_IndustrialWaste_Form_6_Name:
                        Case 107
                            WkString = ClsVal_Data.Bln_IndustrialWaste_Form_7:   ' 【数量】その他
                        Case 108
                            WkString = ClsVal_Data.Str_IndustrialWaste_Form_7_Name:


                        ' Item 109 heads the packing group. Flags 1 to 4 take items 110 to 113,
                        ' then flags 5 to 7 each pair with a name item, ending at item 119.
                        Case 109
                            ' ■荷姿区分:
                        Case 110
                            ' 【種類】に対する情報
                            WkString = ClsVal_Data.Bln_IndustrialWaste_Nisugata_1:
                        Case 111
                            WkString = ClsVal_Data.Bln_IndustrialWaste_Nisugata_2:
                        Case 112
                            WkString = ClsVal_Data.Bln_IndustrialWaste_Nisugata_3:
                        Case 113
                            WkString = ClsVal_Data.Bln_IndustrialWaste_Nisugata_4:
                        Case 114
                            WkString = ClsVal_Data.Bln_IndustrialWaste_Nisugata_5:
                        Case 115
                            WkString = ClsVal_Data.Str_IndustrialWaste_Nisugata_5_Name: ' 【種類】に対する情報
                        Case 116
                            WkString = ClsVal_Data.Bln_IndustrialWaste_Nisugata_6:  ' 【数量】
                        Case 117
                            WkString = ClsVal_Data.Str_IndustrialWaste_Nisugata_6_Name: ' 【種類】に対する情報
                        Case 118
                            WkString = ClsVal_Data.Bln_IndustrialWaste_Nisugata_7:  ' 【数量】
                        Case 119
                            WkString = ClsVal_Data.Str_IndustrialWaste_Nisugata_7_Name
                        ' Item 120 gets no value.
                        Case 120
                        ' Intermediate treatment: the flag goes to item 121 and the name to item
                        ' 122.
                        Case 121
                            ' 中間処理産業廃棄物の種類,事業所
                            WkString = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_Name_Syasen: ' 【中間処理】
                        Case 122
                            WkString = ClsVal_Data.Str_IntermediateTreatmentIndustrialWaste_Name:         ' 【産業廃棄物】
                        Case 123
                            ' Items 123 and 124 mark one of two places from the same number: 1
                            ' marks item 123, 2 marks item 124, and any other value marks neither.
                            Select Case ClsVal_Data.Int_IntermediateTreatmentIndustrialWaste_No
                                Case 1
                                    WkString = "1"  ' 【中間処理】【場所】1 :- "1" or " ":   
                                Case Else

                            End Select
                        Case 124
                            Select Case ClsVal_Data.Int_IntermediateTreatmentIndustrialWaste_No
                                Case 2
                                    WkString = "1"  ' 【中間処理】【場所】　2 :-  "1" or " " 
                                Case Else
                            End Select

                        ' Item 125 gets no value.
                        Case 125
                            'LMF_Place_1
                            'LMF_Place_2
                            ' 　【中間処理】
                        Case 126
                            ' The final disposal name goes to item 126, ahead of its two place
                            ' marks.
                            WkString = ClsVal_Data.Str_PlaceFinalDisposal_Name ' 【最終処分】
                        Case 127
                            ' Same one-of-two marking for the final disposal place, using items
                            ' 127 and 128.
                            Select Case ClsVal_Data.Int_PlaceFinalDisposal_No
                                Case 1
                                    WkString = "1"   ' 【最終処分】　--場所　1 
                                Case Else
                            End Select
                        Case 128
                            Select Case ClsVal_Data.Int_PlaceFinalDisposal_No
                                Case 2
                                    WkString = "1"  ' 【最終処分】　--場所　2
                                Case Else
                            End Select

                        ' Item 129 gets no value; the first conveyance group starts at item 130.
                        Case 129
                            'LMF_Place_1
                            'LMF_Place_2
                            ' 【運搬受託者　第１受託者】
                        Case 130
                            ' First conveyance group: zip code, address, name and phone at items
                            ' 130 to 133.
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_1_ZipCode  ' 【郵便番号】
                        Case 131
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_1_Address  ' 【住所】
                        Case 132
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_1_Name     ' 【名称】
                        Case 133
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_1_Tel      '　【電話番号】
                        Case 134
                            ' Items 134 and 135 mark the first conveyance's option by number, 1 or
                            ' 2. Any other value marks neither item.
                            Select Case ClsVal_Data.Int_ConveyanceTrustee_1_No
                                Case 1
                                    WkString = "1"      ' 【車種】それぞれが異なる項目
                                Case Else
                            End Select
                        Case 135
                            Select Case ClsVal_Data.Int_ConveyanceTrustee_1_No
                                Case 2
                                    WkString = "1"      ' 【車種】それぞれが異なる項目
                                Case Else

                            End Select
                        Case 136
                            ' Items 136 and 137 copy the car number and car kind as text.
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_1_CarNo       ' 【車種】その他
                        Case 137
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_1_CarKind ' 【車種】
                        ' Item 138 here, and item 154 in the second group, get no value.
                        Case 138
                        Case 139
                            ' Items 139 and 140 copy two more texts of the first conveyance.
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_1_Name1  '  【運賃】
                        Case 140
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_1_Name2
                        ' Year of the first conveyance date from slot 1, cut by era style as for
                        ' the grant date. Items 142 and 143 follow with month and day under the
                        ' same slot check.
                        Case 141
                            '   【認定番号】第１		               LMF_Year_1
                            If Not String.IsNullOrEmpty(PrintWarekiArray(1)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                                        WkString = PrintWarekiArray(1).Substring(0, 2)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                                        WkString = PrintWarekiArray(1).Substring(0, 3)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                                        WkString = PrintWarekiArray(1).Substring(0, 4)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                                        WkString = PrintWarekiArray(1).Substring(0, 4)
                                End Select
                            End If
                        Case 142
                            '                                   LMF_Month_1
                            If Not String.IsNullOrEmpty(PrintWarekiArray(1)) Then
                                ' Read from the same date field that filled slot 1, so month, day
                                ' and year always describe one date.
                                WkString = CInt(ClsVal_Data.Date_ConveyanceTrustee_1_Day.Month).ToString().PadLeft(2, Space(1))
                            End If
                        Case 143 'LMF_Day_1
                            If Not String.IsNullOrEmpty(PrintWarekiArray(1)) Then
                                WkString = CInt(ClsVal_Data.Date_ConveyanceTrustee_1_Day.Day).ToString().PadLeft(2, Space(1))
                            End If
                        ' Item 144 gets no value; the second conveyance group starts with its flag
                        ' at item 145.
                        Case 144
                            '                                   LMF_AuthorizationNumber_1
                        Case 145
                            ' 【運搬受託者　第２受託者】
                            WkString = ClsVal_Data.Bln_ConveyanceTrustee_2_Code_Syasen     ' 【運搬受託者　コード　車鮮】
                        Case 146
                            ' The second conveyance group mirrors the first: zip code to phone at
                            ' 146 to 149, option marks at 150 and 151, car texts at 152 and 153,
                            ' two texts at 155 and 156, and the date at 157 to 159.
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_2_ZipCode        ' 【郵便番号】
                        Case 147
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_2_Address        ' 【住所】
                        Case 148
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_2_Name         ' 【名称】
                        Case 149
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_2_Tel        '　【電話番号】
                        Case 150
                            ' Items 150 and 151 mark the second conveyance's option, 1 or 2, in
                            ' the same way items 134 and 135 do for the first.
                            Select Case ClsVal_Data.Int_ConveyanceTrustee_2_No
                                Case 1 : WkString = "1"      ' 【車種】それぞれが異なる項目
                                Case Else
                            End Select
                        Case 151
                            Select Case ClsVal_Data.Int_ConveyanceTrustee_2_No
                                Case 2 : WkString = "1"      ' 【車種】それぞれが異なる項目
                                Case Else
                            End Select

                        Case 152
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_2_CarNo
                        ' 【車種】その他
                        Case 153
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_2_CarKind  ' 【車種】
                        Case 154
                        Case 155
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_2_Name1  '  【運賃】
                        Case 156
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_2_Name2
                        ' Second conveyance date from slot 2 fills items 157 to 159.
                        Case 157
                            '   【認定番号】第２                                    LMF_Year_2
                            If Not String.IsNullOrEmpty(PrintWarekiArray(2)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                                        WkString = PrintWarekiArray(2).Substring(0, 2)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                                        WkString = PrintWarekiArray(2).Substring(0, 3)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                                        WkString = PrintWarekiArray(2).Substring(0, 4)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                                        WkString = PrintWarekiArray(2).Substring(0, 4)
                                End Select
                            End If
                        Case 158
                            '                                   LMF_Month_2:
                            If Not String.IsNullOrEmpty(PrintWarekiArray(2)) Then
                                WkString = CInt(ClsVal_Data.Date_ConveyanceTrustee_2_Day.Month).ToString().PadLeft(2, Space(1))
                            End If
                        Case 159
                            '                                   LMF_Day_2
                            If Not String.IsNullOrEmpty(PrintWarekiArray(2)) Then
                                WkString = CInt(ClsVal_Data.Date_ConveyanceTrustee_2_Day.Day).ToString().PadLeft(2, Space(1))
                            End If
                        ' Item 160 gets no value.
                        Case 160
                            '   【許可番号】第１													LMF_AuthorizationNumber_2
                            ' 運搬受託者の事務所.
                        Case 161
                            ' Conveyance office zip code, address, name and phone at items 161 to
                            ' 164.
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_Office_ZipCode  '   【郵便番号】
                        Case 162
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_Office_Address  '   【住所】
                        Case 163
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_Office_Name    '   【名称】
                        Case 164
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_Office_Tel     '   【電話番号】
                        ' Item 165 gets no value.
                        Case 165

                            ' 処理の場所of 運搬受託者.
                        Case 166
                            ' Treatment flags 1 to 3 take items 166 to 168. Flags 4 to 8 each pair
                            ' with a name item, ending at item 178.
                            WkString = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_1   ' 【中間処理】
                        Case 167
                            WkString = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_2   ' 【中間処理】
                        Case 168

                            WkString = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_3   ' 【中間処理】
                        Case 169
                            WkString = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_4   '　【中間処理】
                        Case 170
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_Office_IntermediateTreatment_4_Name
                        Case 171
                            WkString = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_5   '　【中間処理】
                        Case 172
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_Office_IntermediateTreatment_5_Name
                        Case 173
                            WkString = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_6    '　【中間処理】
                        Case 174
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_Office_IntermediateTreatment_6_Name
                        Case 175
                            WkString = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_7    '　【中間処理】
                        Case 176
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_Office_IntermediateTreatment_7_Name
                        Case 177
                            WkString = ClsVal_Data.Bln_ConveyanceTrustee_Office_IntermediateTreatment_8    '　【中間処理】
                        Case 178
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_Office_IntermediateTreatment_8_Name
                        ' Item 179 gets no value; final disposal flags 1 to 3 follow at items 180
                        ' to 182.
                        Case 179

                            'LMF_Place_1
                            'LMF_Place_2

                            ' 【最終処分】運搬受託者
                        Case 180
                            WkString = ClsVal_Data.Bln_ConveyanceTrustee_Office_FinalDisposal_1       ' 【最終処分】
                        Case 181
                            WkString = ClsVal_Data.Bln_ConveyanceTrustee_Office_FinalDisposal_2       ' 【最終処分】
                        Case 182
                            WkString = ClsVal_Data.Bln_ConveyanceTrustee_Office_FinalDisposal_3       ' 【最終処分】
                        ' Item 183 gets no value.
                        Case 183
                            ' 処分委託者
                        Case 184
                            ' Disposal group: zip code, address, name and phone at items 184 to
                            ' 187.
                            WkString = ClsVal_Data.Str_DisposalTrustee_ZipCode         ' 【郵便番号】
                        Case 185
                            WkString = ClsVal_Data.Str_DisposalTrustee_Address      ' 【住所】
                        Case 186
                            WkString = ClsVal_Data.Str_DisposalTrustee_Name         ' 【名称】
                        Case 187
                            WkString = ClsVal_Data.Str_DisposalTrustee_Tel       ' 【電話番号】
                        ' Item 188 gets no value.
                        Case 188
                            ' 積み替え
                        Case 189
                            ' Transshipment flag at item 189, then zip code, address and phone at
                            ' items 190 to 192. This group has no name item.
                            WkString = ClsVal_Data.Bln_Transshipment_Syasen          ' 【車鮮】
                        Case 190
                            WkString = ClsVal_Data.Str_Transshipment_ZipCode        ' 【郵便番号】
                        Case 191
                            WkString = ClsVal_Data.Str_Transshipment_Address        ' 【住所】
                        Case 192
                            WkString = ClsVal_Data.Str_Transshipment_Tel            ' 【電話番号】
                        Case 193
                            ' The transshipment place marks item 193 for 1 or item 194 for 2.
                            Select Case ClsVal_Data.Int_Transshipment_No
                                Case 1 : WkString = "1"      ' 【場所】1
                                Case Else
                            End Select
                        Case 194
                            Select Case ClsVal_Data.Int_Transshipment_No
                                Case 2 : WkString = "1"      ' 【場所】2
                                Case Else
                            End Select
                        Case 195
                            WkString = ClsVal_Data.Str_Transshipment_Suu    '【数量】
                        Case 196
                            ' The unit number marks item 196 for 1 or item 197 for 2. Any other
                            ' unit leaves both Nothing, while the quantity at item 195 is still
                            ' printed.
                            Select Case ClsVal_Data.Int_Transshipment_UnitNo
                                Case 1 : WkString = "1"
                                Case Else
                            End Select
                        Case 197
                            Select Case ClsVal_Data.Int_Transshipment_UnitNo
                                Case 2 : WkString = "1"
                                Case Else
                            End Select
                        ' Item 198 gets no value.
                        Case 198
                            ' 処分委託先:- 第１委託先
                        Case 199
                            ' First disposal commission: two texts at items 199 and 200, ahead of
                            ' its date.
                            WkString = ClsVal_Data.Str_CommissionOfDisposal_1_Name1 '【処理業者】
                        Case 200
                            WkString = ClsVal_Data.Str_CommissionOfDisposal_1_Name2 ' LMF_ReceiptDisposalFacility_1
                        Case 201
                            ' First disposal commission date from slot 3 fills items 201 to 203.
                            If Not String.IsNullOrEmpty(PrintWarekiArray(3)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                                        WkString = PrintWarekiArray(3).Substring(0, 2)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                                        WkString = PrintWarekiArray(3).Substring(0, 3)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                                        WkString = PrintWarekiArray(3).Substring(0, 4)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                                        WkString = PrintWarekiArray(3).Substring(0, 4)
                                End Select
                            End If
                        Case 202 'LMF_Month_3:
                            If Not String.IsNullOrEmpty(PrintWarekiArray(3)) Then
                                WkString = CInt(ClsVal_Data.Date_CommissionOfDisposal_1_Date.Month).ToString().PadLeft(2, Space(1))
                            End If
                        Case 203
                            If Not String.IsNullOrEmpty(PrintWarekiArray(3)) Then
                                WkString = CInt(ClsVal_Data.Date_CommissionOfDisposal_1_Date.Day).ToString().PadLeft(2, Space(1))
                            End If
                        ' Item 204 gets no value; the second commission's texts follow at items
                        ' 205 and 206.
                        Case 204
                            '   【認定番号】第１						   LMF_Day_3
                        Case 205
                            ' -- 第2委託先のコントロール枠
                            WkString = ClsVal_Data.Str_CommissionOfDisposal_2_Name1   ' 【処理業者】
                        Case 206 ' LMF_ReceiptDisposalFacility_2
                            WkString = ClsVal_Data.Str_CommissionOfDisposal_2_Name2   ' 【処分場名称】
                        Case 207
                            ' Second disposal commission date from slot 4 fills items 207 to 209.
                            If Not String.IsNullOrEmpty(PrintWarekiArray(4)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                                        WkString = PrintWarekiArray(4).Substring(0, 2)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                                        WkString = PrintWarekiArray(4).Substring(0, 3)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                                        WkString = PrintWarekiArray(4).Substring(0, 4)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                                        WkString = PrintWarekiArray(4).Substring(0, 4)
                                End Select
                            End If
                        Case 208
                            If Not String.IsNullOrEmpty(PrintWarekiArray(4)) Then
                                WkString = CInt(ClsVal_Data.Date_CommissionOfDisposal_2_Date.Month).ToString().PadLeft(2, Space(1))
                            End If
                        Case 209
                            If Not String.IsNullOrEmpty(PrintWarekiArray(4)) Then
                                WkString = CInt(ClsVal_Data.Date_CommissionOfDisposal_2_Date.Day).ToString().PadLeft(2, Space(1))
                            End If
                        ' Item 210 gets no value.
                        Case 210
                        Case 211
                            ' Final disposal date from slot 5 fills items 211 to 213. It is
                            ' followed by its name and two address lines at items 214 to 216.
                            If Not String.IsNullOrEmpty(PrintWarekiArray(5)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                                        WkString = PrintWarekiArray(5).Substring(0, 2)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                                        WkString = PrintWarekiArray(5).Substring(0, 3)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                                        WkString = PrintWarekiArray(5).Substring(0, 4)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                                        WkString = PrintWarekiArray(5).Substring(0, 4)
                                End Select
                            End If
                        Case 212
                            If Not String.IsNullOrEmpty(PrintWarekiArray(5)) Then
                                WkString = CInt(ClsVal_Data.Date_ConveyanceTrustee_Office_FinalDisposal_Day.Month).ToString().PadLeft(2, Space(1))
                            End If
                        Case 213
                            If Not String.IsNullOrEmpty(PrintWarekiArray(5)) Then
                                WkString = CInt(ClsVal_Data.Date_ConveyanceTrustee_Office_FinalDisposal_Day.Day).ToString().PadLeft(2, Space(1))
                            End If
                        Case 214
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_Office_FinalDisposal_Name
                        Case 215
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_Office_FinalDisposal_Address1
                        Case 216
                            WkString = ClsVal_Data.Str_ConveyanceTrustee_Office_FinalDisposal_Address2

                        ' Item 217 gets no value.
                        Case 217
                        Case 218
                            WkString = ClsVal_Data.Str_Bikou_1    ' 【備考】
                            '【■備】
                            '【■考】
                            '【以下／！】
                        Case 219 : WkString = ClsVal_Data.Str_Bikou_2
                        ' Remarks 2 to 10 take items 219 to 227, one line each, after remark 1 at
                        ' item 218.
                        Case 220 : WkString = ClsVal_Data.Str_Bikou_3
                        Case 221 : WkString = ClsVal_Data.Str_Bikou_4
                        Case 222 : WkString = ClsVal_Data.Str_Bikou_5
                        Case 223 : WkString = ClsVal_Data.Str_Bikou_6
                        Case 224 : WkString = ClsVal_Data.Str_Bikou_7
                        Case 225 : WkString = ClsVal_Data.Str_Bikou_8
                        Case 226 : WkString = ClsVal_Data.Str_Bikou_9
                        Case 227 : WkString = ClsVal_Data.Str_Bikou_10
                        ' Item 228 gets no value.
                        Case 228
                            'LMF_Bikou_1
                            'LMF_Bikou_2
                        Case 229
                            ' Check group B1: flag at item 229, name at item 230, and the date
                            ' from slot 6 at items 231 to 233.
                            WkString = ClsVal_Data.Bln_CollationCheck_Date_B1_Syasen         ' 【照合確認】　【欄Ｂ１】　【事業所】
                        Case 230
                            WkString = ClsVal_Data.Str_CollationCheck_Date_B1_Name           ' 【照合確認】　【欄Ｂ１】
                        Case 231
                            'LMF_Date_B1_Era；0:(S/H:西暦)
                            If Not String.IsNullOrEmpty(PrintWarekiArray(6)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                                        WkString = PrintWarekiArray(6).Substring(0, 2)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                                        WkString = PrintWarekiArray(6).Substring(0, 3)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                                        WkString = PrintWarekiArray(6).Substring(0, 4)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                                        WkString = PrintWarekiArray(6).Substring(0, 4)
                                End Select
                            End If
                        Case 232
                            ' 【照合確認】　【欄Ｂ１】　【日付】　【月】
                            If Not String.IsNullOrEmpty(PrintWarekiArray(6)) Then
                                WkString = CInt(ClsVal_Data.Date_CollationCheck_Date_B1.Month).ToString().PadLeft(2, Space(1))
                            End If
                        Case 233
                            ' 【照合確認】　【欄Ｂ１】　【日付】　【日】
                            If Not String.IsNullOrEmpty(PrintWarekiArray(6)) Then
                                WkString = CInt(ClsVal_Data.Date_CollationCheck_Date_B1.Day).ToString().PadLeft(2, Space(1))
                            End If
                        ' Groups B2, D and E have no flag item; each is a name followed by its
                        ' date. B2 uses items 234 to 237 with slot 7, D uses 238 to 241 with slot
                        ' 8, and E uses 242 to 245 with slot 9.
                        Case 234
                            ' 【照合確認】　【欄Ｂ２】
                            WkString = ClsVal_Data.Str_CollationCheck_Date_B2_Name
                            'LMF_Date_B2_Era；0:(S/H:西暦)
                        Case 235
                            ' 【照合確認】　【欄Ｂ２】　【日付】　【年】
                            If Not String.IsNullOrEmpty(PrintWarekiArray(7)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                                        WkString = PrintWarekiArray(7).Substring(0, 2)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                                        WkString = PrintWarekiArray(7).Substring(0, 3)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                                        WkString = PrintWarekiArray(7).Substring(0, 4)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                                        WkString = PrintWarekiArray(7).Substring(0, 4)
                                End Select
                            End If
                        Case 236
                            ' 【照合確認】　【欄Ｂ２】　【日付】　【月】
                            If Not String.IsNullOrEmpty(PrintWarekiArray(7)) Then
                                WkString = CInt(ClsVal_Data.Date_CollationCheck_Date_B2.Month).ToString().PadLeft(2, Space(1))
                            End If
                        Case 237
                            ' 【照合確認】　【欄Ｂ２】　【日付】　【日】
                            If Not String.IsNullOrEmpty(PrintWarekiArray(7)) Then
                                WkString = CInt(ClsVal_Data.Date_CollationCheck_Date_B2.Day).ToString().PadLeft(2, Space(1))
                            End If
                        ' Name for group D; its date follows from slot 8.
                        Case 238
                            ' 【照合確認】　【欄Ｄ２】
                            WkString = ClsVal_Data.Str_CollationCheck_Date_D_Name

                            'LMF_Date_D_Era；0:(S/H:西暦)
                        Case 239
                            ' 【照合確認】　【欄Ｄ２】　【日付】　【年】
                            If Not String.IsNullOrEmpty(PrintWarekiArray(8)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                                        WkString = PrintWarekiArray(8).Substring(0, 2)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                                        WkString = PrintWarekiArray(8).Substring(0, 3)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                                        WkString = PrintWarekiArray(8).Substring(0, 4)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                                        WkString = PrintWarekiArray(8).Substring(0, 4)
                                End Select
                            End If
                        Case 240
                            ' 【照合確認】　【欄Ｄ２】　【日付】　【月】
                            If Not String.IsNullOrEmpty(PrintWarekiArray(8)) Then
                                WkString = CInt(ClsVal_Data.Date_CollationCheck_Date_D.Month).ToString().PadLeft(2, Space(1))
                            End If
                        Case 241
                            ' 【照合確認】　【欄Ｄ２】　【日付】　【日】
                            If Not String.IsNullOrEmpty(PrintWarekiArray(8)) Then
                                WkString = CInt(ClsVal_Data.Date_CollationCheck_Date_D.Day).ToString().PadLeft(2, Space(1))
                            End If
                        Case 242
                            ' 【照合確認】　【欄Ｅ２】
                            WkString = ClsVal_Data.Str_CollationCheck_Date_E_Name
                            'LMF_Date_E_Era；0:(S/H:西暦)
                        Case 243
                            ' 【照合確認】　【欄Ｅ２】　【日付】　【年】
                            If Not String.IsNullOrEmpty(PrintWarekiArray(9)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                                        WkString = PrintWarekiArray(9).Substring(0, 2)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                                        WkString = PrintWarekiArray(9).Substring(0, 3)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                                        WkString = PrintWarekiArray(9).Substring(0, 4)
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                                        WkString = PrintWarekiArray(9).Substring(0, 4)
                                End Select
                            End If
                        Case 244 ' 【照合確認】　【欄Ｅ２】　【日付】　【月】
                            If Not String.IsNullOrEmpty(PrintWarekiArray(9)) Then
                                WkString = CInt(ClsVal_Data.Date_CollationCheck_Date_E.Month).ToString().PadLeft(2, Space(1))
                            End If
                        ' Month of group E. Item 245 after it is the last item that receives a
                        ' value.
                        Case 245
                            ' 【照合確認】　【欄Ｅ２】　【日付】　【日】
                            If Not String.IsNullOrEmpty(PrintWarekiArray(9)) Then
                                WkString = CInt(ClsVal_Data.Date_CollationCheck_Date_E.Day).ToString().PadLeft(2, Space(1))
                            End If
                        ' First reached when IntLoop is 246, since every index from 0 to 245 has a
                        ' case. The Sub returns here without touching item 246 or any item beyond
                        ' it.
                        Case Else

                            '***-----ITEM END.....
                            Exit Sub

                    End Select

                    'データ設定
                    With ClsRef_PPI.EntryItems(IntLoop)
                        ' Sample mode overrides the value chosen above for every item, blank ones
                        ' included. The record is still read and its dates formatted first, so a
                        ' record that makes a case throw stops sample mode as well.
                        If BlnVal_SampleDataSet Then
                            WkString = .Str_SampleData
                        End If
                        ' Written even when WkString is Nothing, so any text the item held before
                        ' is cleared at positions this record leaves empty.
                        .Str_PrintData = WkString
                    End With

                    ' Moves on to the next entry item. There is no other increment, and no exit
                    ' apart from Case Else.
                    IntLoop += 1

                Loop


            Catch ex As Exception
                ' Throw with no operand rethrows the caught exception with its original stack
                ' trace. No cleanup runs before it leaves.
                Throw
            End Try

        End Sub
#End Region

    End Class

#End Region

End Class
