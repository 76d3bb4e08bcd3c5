' Fills the print-data slots of a layout object from one manifest data record, for one form
' layout. It runs in two stages. First it turns the record's seven dates into formatted strings
' chosen by the layout's era style. Then it walks the layout items by position: each position
' picks one record field, a slice of a date string, a padded month or day, or nothing, and stores
' it in the matching entry item. A sub-kind read from the record decides whether some items take
' data or stay blank. An optional sample mode replaces the data with each item's own sample text,
' except on items the sub-kind has blanked.
Partial Public Class NSDManifest
    Implements ICloneable

    Partial Public Class NSDManifest_IndustrialWaste_A_Nonstop
        Implements IDisposable

        ''' <summary>
        ''' データを印字データにをセット
        ''' </summary>
        ''' <param name="ClsVal_Data">データクラス</param>
        ''' <param name="ClsRef_PPI">印刷情報クラスは参照渡し（必須）</param>
        Public Sub SetReadDataToPrintData(ByVal ClsVal_Data As NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info, _
                                 ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo, _
                                 Optional ByVal BlnVal_SampleDataSet As Boolean = False)
            ' Every exception raised below is swallowed by the empty Catch, and the method simply
            ' returns. Entry items written before the failure keep their new values, and items
            ' after it keep whatever they held before the call. Failures this can hide include a
            ' short date string in Substring, a sub-kind string too large for Integer, and an
            ' EntryItems array shorter than the item list.
            Try
                ' Starts at zero so that the first pass matches the first item number and writes
                ' the first EntryItems slot.
                Dim i_LoopCnt As Integer = 0 'ループカウント 

                ''================================================================================================
                ''和暦日付をセット
                Dim NSDDate As New NSDDate
                ' Declared with upper bound 6, so the array has seven slots, 0 through 6. They
                ' hold, in order: the grant day, the conveyance-trust day, disposal days 1 and 2,
                ' and collation-check days 1 to 3. A slot left as Nothing means that date is
                ' unset. Every Era, Mon and Day item below tests its slot before printing
                ' anything.
                Dim ArrStr_DateDate(6) As String    '申請日・申請書(変更)受理日

                ' A new Date is Date.MinValue, midnight on 1 January of year 1. It serves as the
                ' "no date" marker, so a record date holding exactly that value is treated as
                ' blank and never printed.
                Dim Day_Default As New Date
                ' Needs no reset between passes, because the Select below assigns it for every
                ' index from 0 to 6.
                Dim Dt_Day As Date

                ' Runs seven times, once per array slot, with the same index mapping as the Select
                ' below.
                For i As Integer = 0 To ArrStr_DateDate.Length - 1

                    ' Maps the loop index to its record date. The order here must match the slot
                    ' numbers that the date items further down read.
                    Select Case i
                        Case 0 : Dt_Day = ClsVal_Data.Date_GrantDay
                        Case 1 : Dt_Day = ClsVal_Data.Date_TrustOfConveyance_Day
                        Case 2 : Dt_Day = ClsVal_Data.Date_CommissionOfDisposal_Day1
                        Case 3 : Dt_Day = ClsVal_Data.Date_CommissionOfDisposal_Day2
                        Case 4 : Dt_Day = ClsVal_Data.Date_CollationCheck_Day1
                        Case 5 : Dt_Day = ClsVal_Data.Date_CollationCheck_Day2
                        Case 6 : Dt_Day = ClsVal_Data.Date_CollationCheck_Day3
                    End Select
                    ' Fills the slot first with the "和暦yyMMdd" format. If the layout's era style
                    ' matches none of the four styles handled next, this first string is the one
                    ' that stays in the slot.
                    If Dt_Day <> Day_Default Then
                        Dim DayHit As String = NSDDate.GetDay_DateFormat("和暦yyMMdd", Dt_Day)
                        ArrStr_DateDate(i) = DayHit
                    End If

                    ' Same blank-date test as above. For a known era style, the slot is
                    ' overwritten with that style's format, so the earlier value only survives for
                    ' an unknown style.
                    If Dt_Day <> Day_Default Then

                        ' The era style picks the format string. The Era items later cut off a
                        ' fixed-length prefix of the result: 2 characters for STYLE_JAPAN_2, 3 for
                        ' STYLE_JAPAN_A2, and 4 for STYLE_JAPAN_K2 and STYLE_Year_4. Any change to
                        ' a format here must keep its leading part at that length.
                        Select Case ClsRef_PPI.Int_EraStyle
                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2 '和暦
                                ArrStr_DateDate(i) = NSDDate.GetDay_DateFormat("和暦yyMMdd", Dt_Day)

                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2 '和暦ｂ
                                ArrStr_DateDate(i) = NSDDate.GetDay_DateFormat("和暦ByyMMdd", Dt_Day)

                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2 '和暦
                                ArrStr_DateDate(i) = NSDDate.GetDay_DateFormat("和暦ggyyMMdd", Dt_Day)

                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4 '西暦
                                ' The only style that does not use a "和暦" format. Its Era items
                                ' take the first four characters of this string.
                                ArrStr_DateDate(i) = NSDDate.GetDay_DateFormat("yyyyMMdd", Dt_Day)
                        End Select
                    End If

                Next
                ''================================================================================================

                Dim Int_SubKind As Integer = 0  '帳票種類(1:変更申請[4],0:新規申請[3])

                '種類の種類を設定
                If IsNothing(ClsVal_Data.Str_DenpyouSubKind) = False Then
                    ' An empty string jumps straight past the numeric test, leaving the sub-kind
                    ' at 0. IsNumeric("") is False anyway, so both routes give the same result.
                    If ClsVal_Data.Str_DenpyouSubKind = "" Then
                        GoTo GoExceptionDenpyou
                    End If
                    ' IsNumeric also accepts text such as " 1" or "1.6". The implicit conversion
                    ' to Integer then rounds, so "1.6" becomes 2, which the Select below turns
                    ' back into 0. A numeric string larger than the Integer range raises an
                    ' overflow. The outer Catch absorbs it, and the method ends before any entry
                    ' item is written.
                    If IsNumeric(ClsVal_Data.Str_DenpyouSubKind) = True Then
                        ' With Option Strict off, this line converts the string to an Integer on
                        ' assignment.
                        Int_SubKind = ClsVal_Data.Str_DenpyouSubKind
                    End If
                End If
' Jump target for the empty-string case. The null, empty, non-numeric and numeric paths all meet
' here with Int_SubKind set.
GoExceptionDenpyou:

                ' Only 0 and 1 are kept as sub-kinds. Every other number is folded into 0 by the
                ' Case Else.
                Select Case Int_SubKind
                    Case 0 '新規申請[交付]
                    Case 1 '変更申請[交付]
                    Case Else
                        ' Nothing assigned to an Integer is 0. An unknown sub-kind such as 2 or -1
                        ' is therefore treated like kind 0, the new-application form.
                        Int_SubKind = Nothing
                End Select

                ' Walks the layout items by position. i_LoopCnt is matched against the
                ' E_NO_NSDPrint_NonStop members and is also the index into EntryItems at 868.
                ' The members must therefore run 0, 1, 2 and so on without gaps, in the same order
                ' as EntryItems. The first count that matches no Case ends the loop at 864, so no
                ' item after a gap is ever filled.
                While True

                    ' Because this Dim has an initializer, it runs again on every pass, and each
                    ' item starts from Nothing. Without the "= Nothing", VB would keep the
                    ' previous pass's value in this loop-scoped local.
                    Dim Str_PrintData As String = Nothing '印字データ
                    ' Set to True when the sub-kind rules this item out. It stops sample text from
                    ' being placed in the item in sample mode, and it is reset to False on every
                    ' pass by its initializer.
                    Dim Bln_SubKindNoCandypara As Boolean = False

                    ' Compares the integer counter with the enum members. Each matched Case either
                    ' fills Str_PrintData or leaves it as Nothing, and the write below runs either
                    ' way.
                    Select Case i_LoopCnt

                        ' Group-heading items like this one have empty Case bodies. They must
                        ' still be listed: an unlisted number falls into Case Else and ends the
                        ' whole loop. Their slot receives Nothing, or its sample text in sample
                        ' mode.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_BaseInfo
                            '基本情報

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_GrantDay_Era

                            '================================================================================================
                            '事業者受付年月日（年号）
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(0)) Then
                                ' Takes a prefix of the grant-day string whose length depends on
                                ' the era style: 2, 3, 4 or 4 characters. If the era style is none
                                ' of the four, no Case matches and the item stays Nothing,
                                ' although the month and day items still print.
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2 '和暦
                                        ' Substring(0, 2) throws if the formatted string is
                                        ' shorter than two characters. The outer Catch then ends
                                        ' the method.
                                        Str_PrintData = ArrStr_DateDate(0).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2 '和暦ｂ1桁
                                        Str_PrintData = ArrStr_DateDate(0).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2 '和暦
                                        Str_PrintData = ArrStr_DateDate(0).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4 '西暦
                                        ' Both STYLE_JAPAN_K2 and STYLE_Year_4 take four
                                        ' characters, so the two styles share the same slice
                                        ' length on every Era item.
                                        Str_PrintData = ArrStr_DateDate(0).Substring(0, 4)
                                End Select
                            End If
                            '================================================================================================

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_GrantDay_Mon

                            '事業者受付年月日（月）
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(0)) Then
                                '空白埋め月（Str型）
                                Str_PrintData = CStr(ClsVal_Data.Date_GrantDay.Month.ToString.PadLeft(2, Space(1)))
                            End If

                        ' The month item and this day item read the Date value itself, not the
                        ' formatted string. The slot test only decides whether anything prints.
                        ' PadLeft takes the first character of Space(1) and pads to width 2: day 5
                        ' prints as " 5", day 28 as "28".
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_GrantDay_Day

                            '事業者受付年月日（日）
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(0)) Then
                                '空白埋め日にち（Str型）
                                Str_PrintData = CStr(ClsVal_Data.Date_GrantDay.Day.ToString.PadLeft(2, Space(1)))
                            End If

                        ' Plain string copies start here. A Nothing field passes through as
                        ' Nothing, and an empty string passes through as empty. No trimming or
                        ' length check is done before the value reaches the entry item.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_GrantNo
                            Str_PrintData = ClsVal_Data.Str_GrantNo '受付番号

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ReferenceNo
                            Str_PrintData = ClsVal_Data.Str_ReferenceNo '管理番号

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Tantousya_Name
                            Str_PrintData = ClsVal_Data.Str_Tantousya_Name  '記入者

                            'XXXX＠事業者
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Entrepreneur_Buisyo
                            '不要

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Entrepreneur_Name
                            ' The name, zip code, telephone number and two address lines are
                            ' copied one field per item, in the order the layout lists them.
                            Str_PrintData = ClsVal_Data.Str_Entrepreneur_Name   '事業者の氏名又は名称

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Entrepreneur_ZipCode
                            Str_PrintData = ClsVal_Data.Str_Entrepreneur_ZipCode   '事業者の郵便番号

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Entrepreneur_TelNo
                            Str_PrintData = ClsVal_Data.Str_Entrepreneur_TelNo   '事業者の電話番号

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Entrepreneur_Address1
                            Str_PrintData = ClsVal_Data.Str_Entrepreneur_Address1   '事業者の住所1

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Entrepreneur_Address2
                            Str_PrintData = ClsVal_Data.Str_Entrepreneur_Address2   '事業者の住所2


                            'XXXX＠事業の場所・事務所
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Office_Buisyo
                            '不要

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Office_Name
                            ' The office block mirrors the business-operator block above, with one
                            ' data field per item and no conversion.
                            Str_PrintData = ClsVal_Data.Str_Office_Name   '事業の場所・事務所の名称

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Office_ZipCode
                            Str_PrintData = ClsVal_Data.Str_Office_ZipCode   '事業の場所・事務所の郵便番号

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Office_TelNo
                            Str_PrintData = ClsVal_Data.Str_Office_TelNo   '事業の場所・事務所の電話番号

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Office_Address1
                            Str_PrintData = ClsVal_Data.Str_Office_Address1   '事業の場所・事務所の住所1

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Office_Address2
                            Str_PrintData = ClsVal_Data.Str_Office_Address2   '事業の場所・事務所の住所2


                            '排出する産業廃棄物の種類
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind

                        ' Assigning a Boolean to a String gives the text "True" or "False". Each
                        ' checkbox item below therefore receives one of those two words, never a
                        ' blank, whatever the box's state.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind_ALL_1
                            ' An unset Boolean field is False, so this item prints "False" rather
                            ' than staying Nothing.
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind_ALL_1

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_0100
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0100

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_0200
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0200

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_0300
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0300

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_0400
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0400

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_0500
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0500

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_0600
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0600

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_0700
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0700

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_0800
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0800

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_0900
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_0900

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_1000
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1000

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_1100
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1100

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_1200
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1200

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_1300
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1300

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_1400
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1400

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_1500
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1500

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_1600
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1600

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_1700
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1700

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_1800
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1800

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_1900
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_1900

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_4000
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_4000

                        ' The blank-entry checkboxes come in pairs. The Boolean goes to one item
                        ' as "True" or "False", and the free-text name goes to the next item as a
                        ' plain string.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_Space1
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_Space1

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_Space1_Name
                            Str_PrintData = ClsVal_Data.Str_IndustrialWaste_Kind1_Space1_Name

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_Space2
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind1_Space2

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind1_Space2_Name
                            Str_PrintData = ClsVal_Data.Str_IndustrialWaste_Kind1_Space2_Name

                        ' Second group-level checkbox, converted to "True" or "False" like the
                        ' first. The items of this second group follow it.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind_ALL_2
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind_ALL_2


                        ' The second-group checkboxes up to 7430 are copied whatever the sub-kind.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7000
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7000

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7010
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7010

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7100
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7100

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7110
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7110

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7200
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7200

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7210
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7210

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7300
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7300

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7410
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7410

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7421
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7421

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7422
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7422

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7423
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7423

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7424
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7424

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7425
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7425

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7426
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7426

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7427
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7427

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7428
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7428

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7429
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7429

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7430
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7430

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_7440
                            ' The 7440 checkbox only takes data when the sub-kind is 1. For kind 0
                            ' its slot gets Nothing, and the flag also keeps sample text out of
                            ' it.
                            If Int_SubKind = 1 Then
                                Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_7440
                            Else
                                Bln_SubKindNoCandypara = True
                            End If

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_Space1
                            ' The first blank entry of the second group and its name only take
                            ' data for sub-kind 0. Under kind 1 both items are left empty, even in
                            ' sample mode.
                            If Int_SubKind = 0 Then
                                Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_Space1
                            Else
                                Bln_SubKindNoCandypara = True

                            End If

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_Space1_Name
                            ' Same sub-kind rule as the checkbox above, so the name and its
                            ' checkbox are always shown or hidden together.
                            If Int_SubKind = 0 Then
                                Str_PrintData = ClsVal_Data.Str_IndustrialWaste_Kind2_Space1_Name
                            Else
                                Bln_SubKindNoCandypara = True

                            End If

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_Space2
                            ' From the second blank entry onward, the checkboxes and names are
                            ' copied for both sub-kinds.
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_Space2

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_Space2_Name
                            Str_PrintData = ClsVal_Data.Str_IndustrialWaste_Kind2_Space2_Name

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_Space3
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_Space3

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_Space3_Name
                            Str_PrintData = ClsVal_Data.Str_IndustrialWaste_Kind2_Space3_Name

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_Space4
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind2_Space4

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind2_Space4_Name
                            Str_PrintData = ClsVal_Data.Str_IndustrialWaste_Kind2_Space4_Name

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_Suu1
                            ' The quantity, packaging, waste-name, hazardous-substance and
                            ' disposal-method fields are plain string copies, two lines each where
                            ' the record has two.
                            Str_PrintData = ClsVal_Data.Str_Kind_Suu1

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_Suu2
                            Str_PrintData = ClsVal_Data.Str_Kind_Suu2

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_Nisugata1
                            Str_PrintData = ClsVal_Data.Str_Kind_Nisugata1

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_Nisugata2
                            Str_PrintData = ClsVal_Data.Str_Kind_Nisugata2

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_SangyouHaikibutu_Name
                            Str_PrintData = ClsVal_Data.Str_Kind_SangyouHaikibutu_Name

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_YuugaiBussitu_Syasen
                            ' A Boolean converted to "True" or "False", with no sub-kind
                            ' condition, unlike the remarks line flag further down.
                            Str_PrintData = ClsVal_Data.Bln_Kind_YuugaiBussitu_Syasen

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_YuugaiBussitu1
                            Str_PrintData = ClsVal_Data.Str_Kind_YuugaiBussitu1

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_YuugaiBussitu2
                            Str_PrintData = ClsVal_Data.Str_Kind_YuugaiBussitu2

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_SyobunHouhou1
                            Str_PrintData = ClsVal_Data.Str_Kind_SyobunHouhou1

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_SyobunHouhou2
                            Str_PrintData = ClsVal_Data.Str_Kind_SyobunHouhou2

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_Bikou_Syasen
                            ' The remarks line flag prints only for sub-kind 0. For kind 1 the
                            ' same field goes to _NS_Kind_Bikou_RowCount instead.
                            If Int_SubKind = 0 Then
                                Str_PrintData = ClsVal_Data.Bln_Kind_Bikou_Syasen
                            Else
                                Bln_SubKindNoCandypara = True
                            End If

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind3_1
                            ' The Kind3 checkboxes are always copied, but they are flagged when
                            ' the sub-kind is not 1. Outside sample mode the flag has no effect,
                            ' so the value prints for both kinds. In sample mode a kind-0 form
                            ' keeps this real value instead of the sample text.
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind3_1
                            If Int_SubKind <> 1 Then Bln_SubKindNoCandypara = True

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind3_2
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind3_2
                            ' Same copy-then-flag order as the item above. Moving the flag before
                            ' the copy would change nothing, because the flag is only read at the
                            ' write stage.
                            If Int_SubKind <> 1 Then Bln_SubKindNoCandypara = True

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind3_3
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind3_3
                            If Int_SubKind <> 1 Then Bln_SubKindNoCandypara = True

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IndustrialWaste_Kind3_4
                            Str_PrintData = ClsVal_Data.Bln_IndustrialWaste_Kind3_4
                            If Int_SubKind <> 1 Then Bln_SubKindNoCandypara = True

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_Bikou1
                            If Int_SubKind = 0 Then
                                Str_PrintData = ClsVal_Data.Str_Kind_Bikou1
                            Else
                                Bln_SubKindNoCandypara = True

                            End If

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_Bikou2
                            If Int_SubKind = 0 Then
                                Str_PrintData = ClsVal_Data.Str_Kind_Bikou2
                            Else
                                Bln_SubKindNoCandypara = True
                            End If

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_Bikou3
                            If Int_SubKind = 0 Then
                                Str_PrintData = ClsVal_Data.Str_Kind_Bikou3
                            Else
                                Bln_SubKindNoCandypara = True
                            End If

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_Bikou_RowCount
                            ' The RowCount items reuse the same record fields for sub-kind 1. For
                            ' example, Str_Kind_Bikou1 goes to _NS_Kind_Bikou1 when the kind is 0
                            ' and to _NS_Kind_Bikou1_RowCount when it is 1. The other item of each
                            ' pair is left Nothing, so a value is never printed twice.
                            If Int_SubKind = 1 Then
                                Str_PrintData = ClsVal_Data.Bln_Kind_Bikou_Syasen
                            Else
                                Bln_SubKindNoCandypara = True
                            End If

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_Bikou1_RowCount
                            ' Like the items near it, this one takes the kind-1 position of a
                            ' field that kind 0 prints elsewhere.
                            If Int_SubKind = 1 Then
                                Str_PrintData = ClsVal_Data.Str_Kind_Bikou1
                            Else
                                Bln_SubKindNoCandypara = True
                            End If

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_Bikou2_RowCount
                            If Int_SubKind = 1 Then
                                Str_PrintData = ClsVal_Data.Str_Kind_Bikou2
                            Else
                                Bln_SubKindNoCandypara = True
                            End If

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Kind_Bikou3_RowCount
                            If Int_SubKind = 1 Then
                                Str_PrintData = ClsVal_Data.Str_Kind_Bikou3
                            Else
                                Bln_SubKindNoCandypara = True
                            End If
                            '================================================================================================


                            '================================================================================================
                            '中間処理産業廃棄物の保管を行う場合において
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IntermediateTreatmentIndustrialWaste

                        ' The two checkboxes of the intermediate-treatment block print "True" or
                        ' "False" for both sub-kinds.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IntermediateTreatmentIndustrialWaste_Check1
                            Str_PrintData = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_Check1 'チェックボックス１

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IntermediateTreatmentIndustrialWaste_Check2
                            Str_PrintData = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_Check2 'チェックボックス２

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IntermediateTreatmentIndustrialWaste_Syasen
                            ' The intermediate-treatment line flag follows the same split as the
                            ' remarks: this item serves kind 0, and the RowCount item below serves
                            ' kind 1, with the same Boolean field.
                            If Int_SubKind = 0 Then
                                Str_PrintData = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_Syasen
                            Else
                                Bln_SubKindNoCandypara = True

                            End If

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IntermediateTreatmentIndustrialWaste_RowCount
                            ' Kind-1 position of the same flag. For kind 0 this slot gets Nothing
                            ' and no sample text.
                            If Int_SubKind = 1 Then
                                Str_PrintData = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_Syasen
                            Else
                                Bln_SubKindNoCandypara = True
                            End If

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IntermediateTreatmentIndustrialWaste_Name1
                            ' The name-and-quantity lines are copied for both sub-kinds.
                            Str_PrintData = ClsVal_Data.Str_IntermediateTreatmentIndustrialWaste_Name1 '中間処理産業廃棄物の名称・数量１

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_IntermediateTreatmentIndustrialWaste_Name2
                            Str_PrintData = ClsVal_Data.Str_IntermediateTreatmentIndustrialWaste_Name2 '中間処理産業廃棄物の名称・数量２
                            '================================================================================================


                            '================================================================================================
                            '最終処分の場所の所在地
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_PlaceFinalDisposal

                        ' The final-disposal checkboxes give "True" or "False". The name, address
                        ' and telephone that follow are plain string copies.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_PlaceFinalDisposal_Check1
                            Str_PrintData = ClsVal_Data.Bln_PlaceFinalDisposal_Check1 ' チェックボックス１

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_PlaceFinalDisposal_Check2
                            Str_PrintData = ClsVal_Data.Bln_PlaceFinalDisposal_Check2 ' チェックボックス２

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_PlaceFinalDisposal_Name
                            Str_PrintData = ClsVal_Data.Str_PlaceFinalDisposal_Name '名称

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_PlaceFinalDisposal_Address
                            Str_PrintData = ClsVal_Data.Str_PlaceFinalDisposal_Address '所在地

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_PlaceFinalDisposal_Tel
                            Str_PrintData = ClsVal_Data.Str_PlaceFinalDisposal_Tel '電話番号
                            '================================================================================================


                            '================================================================================================
                            '運搬受託者
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ConveyanceTrustee

                        ' Each trustee block begins with a Boolean line flag printed as "True" or
                        ' "False", followed by string copies of name, zip code, telephone and two
                        ' address lines. The same pattern repeats for the trustee office, the
                        ' disposal trustee and its facility.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ConveyanceTrustee_Syasen
                            Str_PrintData = ClsVal_Data.Bln_ConveyanceTrustee_Syasen

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ConveyanceTrustee_Name
                            Str_PrintData = ClsVal_Data.Str_ConveyanceTrustee_Name '名称

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ConveyanceTrustee_ZipCode
                            Str_PrintData = ClsVal_Data.Str_ConveyanceTrustee_ZipCode '郵便番号

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ConveyanceTrustee_Tel
                            Str_PrintData = ClsVal_Data.Str_ConveyanceTrustee_Tel '電話番号

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ConveyanceTrustee_Address1
                            Str_PrintData = ClsVal_Data.Str_ConveyanceTrustee_Address1 '所在地１

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ConveyanceTrustee_Address2
                            Str_PrintData = ClsVal_Data.Str_ConveyanceTrustee_Address2 '所在地２
                            '================================================================================================


                            '================================================================================================
                            '運搬受託者営業所
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ConveyanceTrustee_Office

                        ' Same layout as the block above. The fields differ only in their Office
                        ' part.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ConveyanceTrustee_Office_Syasen
                            Str_PrintData = ClsVal_Data.Bln_ConveyanceTrustee_Office_Syasen

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ConveyanceTrustee_Office_Name
                            Str_PrintData = ClsVal_Data.Str_ConveyanceTrustee_Office_Name '名称

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ConveyanceTrustee_Office_ZipCode
                            Str_PrintData = ClsVal_Data.Str_ConveyanceTrustee_Office_ZipCode '郵便番号

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ConveyanceTrustee_Office_Tel
                            Str_PrintData = ClsVal_Data.Str_ConveyanceTrustee_Office_Tel '電話番号

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ConveyanceTrustee_Office_Address1
                            Str_PrintData = ClsVal_Data.Str_ConveyanceTrustee_Office_Address1 '所在地１

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_ConveyanceTrustee_Office_Address2
                            Str_PrintData = ClsVal_Data.Str_ConveyanceTrustee_Office_Address2 '所在地２
                            '================================================================================================


                            '================================================================================================
                            '処分受託者
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_DisposalTrustee

                        ' The disposal-trustee block has the same item order as the
                        ' conveyance-trustee block: flag, name, zip code, telephone, address 1,
                        ' address 2.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_DisposalTrustee_Syasen
                            Str_PrintData = ClsVal_Data.Bln_DisposalTrustee_Syasen

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_DisposalTrustee_Name
                            Str_PrintData = ClsVal_Data.Str_DisposalTrustee_Name '名称

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_DisposalTrustee_ZipCode
                            Str_PrintData = ClsVal_Data.Str_DisposalTrustee_ZipCode '郵便番号

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_DisposalTrustee_Tel
                            Str_PrintData = ClsVal_Data.Str_DisposalTrustee_Tel '電話番号

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_DisposalTrustee_Address1
                            Str_PrintData = ClsVal_Data.Str_DisposalTrustee_Address1 '所在地１

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_DisposalTrustee_Address2
                            Str_PrintData = ClsVal_Data.Str_DisposalTrustee_Address2 '所在地２
                            '================================================================================================


                            '================================================================================================
                            '処分受託者中間処理施設
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_DisposalTrustee_Transshipment

                        ' The facility block follows the same order again. Its Boolean prints as
                        ' "True" or "False".
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_DisposalTrustee_Transshipment_Syasen
                            Str_PrintData = ClsVal_Data.Bln_DisposalTrustee_Transshipment_Syasen

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_DisposalTrustee_Transshipment_Name
                            Str_PrintData = ClsVal_Data.Str_DisposalTrustee_Transshipment_Name '名称

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_DisposalTrustee_Transshipment_ZipCode
                            Str_PrintData = ClsVal_Data.Str_DisposalTrustee_Transshipment_ZipCode '郵便番号

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_DisposalTrustee_Transshipment_Tel
                            Str_PrintData = ClsVal_Data.Str_DisposalTrustee_Transshipment_Tel '電話番号

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_DisposalTrustee_Transshipment_Address1
                            Str_PrintData = ClsVal_Data.Str_DisposalTrustee_Transshipment_Address1 '所在地１

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_DisposalTrustee_Transshipment_Address2
                            Str_PrintData = ClsVal_Data.Str_DisposalTrustee_Transshipment_Address2 '所在地２
                            '================================================================================================

                            '================================================================================================
                            '運行車両の譲渡に関する事項
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_TrustOfConveyance

                        ' The transfer block has a Boolean line flag and two plain name lines,
                        ' followed by an Era, month and day triple for the agreement date.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_TrustOfConveyance_Syasen
                            Str_PrintData = ClsVal_Data.Bln_TrustOfConveyance_Syasen


                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_TrustOfConveyance_Name1
                            Str_PrintData = ClsVal_Data.Str_TrustOfConveyance_Name1 '譲渡しようとする産業廃棄物の種類1

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_TrustOfConveyance_Name2
                            Str_PrintData = ClsVal_Data.Str_TrustOfConveyance_Name2 '譲渡しようとする産業廃棄物の種類2

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_TrustOfConveyance_Day_Era
                            '譲渡契約・合意日（年号）
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(1)) Then
                                ' Uses slot 1, the conveyance-trust day, with the same 2, 3, 4, 4
                                ' prefix lengths as the grant day.
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2 '和暦
                                        Str_PrintData = ArrStr_DateDate(1).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2 '和暦ｂ
                                        Str_PrintData = ArrStr_DateDate(1).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2 '和暦
                                        Str_PrintData = ArrStr_DateDate(1).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4 '西暦
                                        Str_PrintData = ArrStr_DateDate(1).Substring(0, 4)
                                End Select
                            End If

                        ' Reads the Date field's Month directly and pads it to two characters:
                        ' month 7 prints as " 7". It prints only when slot 1 holds a formatted
                        ' string.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_TrustOfConveyance_Day_Mon
                            '譲渡契約・合意日（月）
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(1)) Then
                                '空白埋め月（Str型）
                                Str_PrintData = CStr(ClsVal_Data.Date_TrustOfConveyance_Day.Month.ToString.PadLeft(2, Space(1)))
                            End If

                        ' Day counterpart of the month item above, gated on the same slot 1.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_TrustOfConveyance_Day_Day
                            '譲渡契約・合意日（日）
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(1)) Then
                                '空白埋め日にち（Str型）
                                Str_PrintData = CStr(ClsVal_Data.Date_TrustOfConveyance_Day.Day.ToString.PadLeft(2, Space(1)))
                            End If

                        ' The vehicle count is a string field and is copied without any numeric
                        ' check.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_TrustOfConveyance_Suu
                            Str_PrintData = ClsVal_Data.Str_TrustOfConveyance_Suu '譲渡しようとする運搬車両の台数
                            '================================================================================================


                            '================================================================================================
                            '処分の委託に関する事項 
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_CommissionOfDisposal

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_CommissionOfDisposal_Syasen
                            ' Same pattern as the transfer block: Boolean flag, then two plain
                            ' name lines.
                            Str_PrintData = ClsVal_Data.Bln_CommissionOfDisposal_Syasen


                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_CommissionOfDisposal_Name1
                            Str_PrintData = ClsVal_Data.Str_CommissionOfDisposal_Name1 '委託処分を行う産業廃棄物の種類1

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_CommissionOfDisposal_Name2
                            Str_PrintData = ClsVal_Data.Str_CommissionOfDisposal_Name2 '委託処分を行う産業廃棄物の種類2

                        ' Slot 2 holds disposal day 1. Its Era, month and day items all depend on
                        ' that one slot being filled.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CommissionOfDisposal_Day1_Era
                            '処分委託契約期間１（年号）
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(2)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2 '和暦
                                        Str_PrintData = ArrStr_DateDate(2).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2 '和暦
                                        Str_PrintData = ArrStr_DateDate(2).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2 '和暦
                                        Str_PrintData = ArrStr_DateDate(2).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4 '西暦
                                        Str_PrintData = ArrStr_DateDate(2).Substring(0, 4)
                                End Select
                            End If

                        ' Month of disposal day 1, space-padded. For example, 11 prints as "11"
                        ' and 1 as " 1".
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CommissionOfDisposal_Day1_Mon
                            '処分委託契約期間１（月）
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(2)) Then
                                '空白埋め月（Str型）
                                Str_PrintData = CStr(ClsVal_Data.Date_CommissionOfDisposal_Day1.Month.ToString.PadLeft(2, Space(1)))
                            End If

                        ' Day of disposal day 1. It reads the Date field, so it agrees with slot 2
                        ' only while that slot was built from the same value.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CommissionOfDisposal_Day1_Day
                            '処分委託契約期間１（日）
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(2)) Then
                                '空白埋め日にち（Str型）
                                Str_PrintData = CStr(ClsVal_Data.Date_CommissionOfDisposal_Day1.Day.ToString.PadLeft(2, Space(1)))
                            End If


                        ' Slot 3 holds disposal day 2, the second date of the contract period,
                        ' with the same era slicing.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CommissionOfDisposal_Day2_Era
                            '処分委託契約期間２（年号）
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(3)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2 '和暦
                                        Str_PrintData = ArrStr_DateDate(3).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2 '和暦
                                        Str_PrintData = ArrStr_DateDate(3).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2 '和暦
                                        Str_PrintData = ArrStr_DateDate(3).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4 '西暦
                                        Str_PrintData = ArrStr_DateDate(3).Substring(0, 4)
                                End Select
                            End If

                        ' Month of disposal day 2, gated on slot 3.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CommissionOfDisposal_Day2_Mon
                            '処分委託契約期間２（月）
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(3)) Then
                                '空白埋め月（Str型）
                                Str_PrintData = CStr(ClsVal_Data.Date_CommissionOfDisposal_Day2.Month.ToString.PadLeft(2, Space(1)))
                            End If

                        ' Day of disposal day 2, gated on slot 3.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CommissionOfDisposal_Day2_Day
                            '処分委託契約期間２（日）
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(3)) Then
                                '空白埋め日にち（Str型）
                                Str_PrintData = CStr(ClsVal_Data.Date_CommissionOfDisposal_Day2.Day.ToString.PadLeft(2, Space(1)))
                            End If
                            '================================================================================================


                            '================================================================================================
                            ' 実際に最終処分を行った場所

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_PlaceWhichPerformedFinalDisposal_Syasen
                            '未使用


                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_PlaceWhichPerformedFinalDisposal_Name
                            ' The name, address and telephone of this block are plain copies. Its
                            ' line-flag item has an empty Case and always gets Nothing, or its
                            ' sample text.
                            Str_PrintData = ClsVal_Data.Str_PlaceWhichPerformedFinalDisposal_Name    '名称

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_PlaceWhichPerformedFinalDisposal_Address
                            Str_PrintData = ClsVal_Data.Str_PlaceWhichPerformedFinalDisposal_Address '所在地

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_PlaceWhichPerformedFinalDisposal_Tel
                            Str_PrintData = ClsVal_Data.Str_PlaceWhichPerformedFinalDisposal_Tel '電話番号
                            '================================================================================================


                            '================================================================================================
                            '最終処分終了日

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_CollationCheck
                            '未使用
                            '================================================================================================


                            '================================================================================================
                            '処理終了日

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CollationCheck_Day1_Era
                            ' Slots 4, 5 and 6 feed the three collation-check dates. Each date has
                            ' its own Era, month and day items with the same slicing and padding
                            ' rules as the dates above.
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(4)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2 '和暦
                                        Str_PrintData = ArrStr_DateDate(4).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2 '和暦
                                        Str_PrintData = ArrStr_DateDate(4).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2 '和暦
                                        Str_PrintData = ArrStr_DateDate(4).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4 '西暦
                                        Str_PrintData = ArrStr_DateDate(4).Substring(0, 4)
                                End Select
                            End If

                        ' Month of collation date 1, space-padded, printed only when slot 4 is
                        ' filled.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CollationCheck_Day1_Mon
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(4)) Then
                                '空白埋め月（Str型）
                                Str_PrintData = CStr(ClsVal_Data.Date_CollationCheck_Day1.Month.ToString.PadLeft(2, Space(1)))
                            End If

                        ' Day of collation date 1, gated on slot 4.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CollationCheck_Day1_Day
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(4)) Then
                                '空白埋め日にち（Str型）
                                Str_PrintData = CStr(ClsVal_Data.Date_CollationCheck_Day1.Day.ToString.PadLeft(2, Space(1)))
                            End If

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CollationCheck_Day2_Era
                            ' Slot 5 is the second collation date. A Date.MinValue value leaves it
                            ' Nothing, and all three of its items then stay blank.
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(5)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2 '和暦
                                        Str_PrintData = ArrStr_DateDate(5).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2 '和暦
                                        Str_PrintData = ArrStr_DateDate(5).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2 '和暦
                                        Str_PrintData = ArrStr_DateDate(5).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4 '西暦
                                        Str_PrintData = ArrStr_DateDate(5).Substring(0, 4)
                                End Select
                            End If

                        ' Month of collation date 2.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CollationCheck_Day2_Mon
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(5)) Then
                                '空白埋め月（Str型）
                                Str_PrintData = CStr(ClsVal_Data.Date_CollationCheck_Day2.Month.ToString.PadLeft(2, Space(1)))
                            End If

                        ' Day of collation date 2.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CollationCheck_Day2_Day
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(5)) Then
                                '空白埋め日にち（Str型）
                                Str_PrintData = CStr(ClsVal_Data.Date_CollationCheck_Day2.Day.ToString.PadLeft(2, Space(1)))
                            End If

                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CollationCheck_Day3_Era
                            ' Slot 6 is the third collation date, the last slot the first loop
                            ' fills.
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(6)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2 '和暦
                                        Str_PrintData = ArrStr_DateDate(6).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2 '和暦
                                        Str_PrintData = ArrStr_DateDate(6).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2 '和暦
                                        Str_PrintData = ArrStr_DateDate(6).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4 '西暦
                                        Str_PrintData = ArrStr_DateDate(6).Substring(0, 4)
                                End Select
                            End If

                        ' Month of collation date 3.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CollationCheck_Day3_Mon
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(6)) Then
                                '空白埋め月（Str型）
                                Str_PrintData = CStr(ClsVal_Data.Date_CollationCheck_Day3.Month.ToString.PadLeft(2, Space(1)))
                            End If

                        ' Day of collation date 3. Its Case is the last one listed, so the next
                        ' count falls into Case Else.
                        Case NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop.E_NO_NSDPrint_NonStop._NS_Date_CollationCheck_Day3_Day
                            If Not String.IsNullOrEmpty(ArrStr_DateDate(6)) Then
                                '空白埋め日にち（Str型）
                                Str_PrintData = CStr(ClsVal_Data.Date_CollationCheck_Day3.Day.ToString.PadLeft(2, Space(1)))
                            End If
                            '================================================================================================

                        Case Else
                            ' Leaves the loop before the write below. The count that matches no
                            ' Case never touches its EntryItems slot, and nor does any slot after
                            ' it.
                            Exit While

                    End Select

                    ' Indexes EntryItems by the counter, which only works if the array has a slot
                    ' for every listed item. An index past its end raises an exception, and the
                    ' outer Catch stops the method.
                    With ClsRef_PPI.EntryItems(i_LoopCnt)

                        ' In sample mode, each item's own Str_SampleData replaces the value chosen
                        ' above. Items the sub-kind ruled out keep their computed value instead,
                        ' which is Nothing for most and real data for the Kind3 checkboxes.
                        If BlnVal_SampleDataSet = True AndAlso Bln_SubKindNoCandypara = False Then
                            '印字データを見本用にセット
                            Str_PrintData = .Str_SampleData
                        End If

                        ' Every visited slot is overwritten, including with Nothing. Values from
                        ' an earlier call or an earlier record never survive in these items.
                        .Str_PrintData = Str_PrintData '印字データ

                    End With

                    ' Moves to the next item number. The loop only ends through Exit While or an
                    ' exception.
                    i_LoopCnt += 1

                End While

            Catch ex As Exception

            End Try

        End Sub


    End Class

End Class
