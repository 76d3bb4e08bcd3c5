' Fills the print items of a layout with text from one transshipment manifest record, all through
' the single method SetReadDataToPrintData. The method first formats eleven record dates into a
' local array, using the layout's era style and leaving unset dates empty. It then walks the
' layout's EntryItems from position 0 upward, picking the record field that belongs at each
' position. Each date cell is split into a year taken from the front of the formatted text and a
' month and day taken from the Date itself. The walk ends at the first position with no case or at
' any exception, and in sample mode each visited item gets its own sample text instead.
Partial Public Class NSDManifest
    Implements ICloneable

    Partial Public Class NSDManifest_IndustrialWaste_A_Transshipment
        Implements IDisposable


        ''' <summary>
        ''' 読込DBデータを印刷データへセットする
        ''' </summary>
        ''' <param name="BlnVal_SampleDataSet"></param>
        ''' <remarks></remarks>
        Public Sub SetReadDataToPrintData(ByVal ClsVal_Data As NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info, _
                                          ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo, _
                                          Optional ByVal BlnVal_SampleDataSet As Boolean = False)
            ' Every statement sits inside this Try, whose Catch is empty, so any exception ends
            ' the method silently. One example is a Substring longer than a formatted date. Items
            ' already written keep their new text, and later items keep whatever they held before
            ' the call.
            Try
                '初期化
                Dim Int_Index As Integer = 0

                ' One formatter instance serves all eleven dates. Its GetDay_DateFormat takes a
                ' pattern name and a Date and returns the text that is stored in Ary_Ptn.
                Dim ClsPrintDay As New NSDDate

                ' Eleven slots, indexes 0 to 10, one per record date in the order of the Select
                ' below: 0 is the grant day, 1 to 3 the three conveyance dates, 4 and 5 the two
                ' disposal dates, and 6 to 10 the B2, B4, B6, D and E check dates. A slot stays
                ' Nothing when its date is blank or the era style is not one of the four handled.
                ' Every later year, month and day cell tests its slot for exactly that.
                Dim Ary_Ptn(10) As String

                ' Nothing for a Date is its default value, midnight on 1 January of year 1, so
                ' this serves as the marker for a date the record never set.
                Dim DateVal_BlankDay As Date = Nothing

                ' Declared outside the loop but assigned on every pass, because the Select covers
                ' each index from 0 to 10.
                Dim Dat_Tmp As Date
                ' Ary_Ptn.Length is 11, so each date is formatted exactly once before any print
                ' item is written. The second loop only reads these results.
                For Ary_Ptn_Index As Integer = 0 To Ary_Ptn.Length - 1
                    Select Case Ary_Ptn_Index
                        Case 0                                             '交付日
                            Dat_Tmp = ClsVal_Data.Date_GrantDay
                        Case 1                                             '運搬を委託した日
                            Dat_Tmp = ClsVal_Data.Date_TrustOfConveyance_1_Date
                        Case 2                                             '運搬を委託した日
                            Dat_Tmp = ClsVal_Data.Date_TrustOfConveyance_2_Date
                        Case 3                                             '運搬を委託した日
                            Dat_Tmp = ClsVal_Data.Date_TrustOfConveyance_3_Date
                        Case 4                                             '処分を委託した日
                            Dat_Tmp = ClsVal_Data.Date_CommissionOfDisposal_Date1
                        Case 5                                             '処分を委託した日
                            Dat_Tmp = ClsVal_Data.Date_CommissionOfDisposal_Date2
                        Case 6                                             '(B-2)
                            Dat_Tmp = ClsVal_Data.Date_CollationCheck_Date_B2
                        Case 7                                             '(B-4)
                            Dat_Tmp = ClsVal_Data.Date_CollationCheck_Date_B4
                        Case 8                                             '(B-6)
                            Dat_Tmp = ClsVal_Data.Date_CollationCheck_Date_B6
                        Case 9                                             '(D)
                            Dat_Tmp = ClsVal_Data.Date_CollationCheck_Date_D
                        Case 10                                            '(E)
                            Dat_Tmp = ClsVal_Data.Date_CollationCheck_Date_E
                    End Select

                    ' Date.Compare returns 0 only on an exact tick match, so only the untouched
                    ' default value counts as blank. A date on 1 January of year 1 with any
                    ' nonzero time would still be formatted.
                    If Date.Compare(Dat_Tmp, DateVal_BlankDay) <> 0 Then
                        ' The pattern name follows the layout's era style. A style outside these
                        ' four leaves the slot Nothing, which then blanks the matching year, month
                        ' and day cells as if the date were unset.
                        Select Case ClsRef_PPI.Int_EraStyle
                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2     '和暦yy.MM.dd    (08.01.30)
                                ' The four branches differ only in the pattern name. The resulting
                                ' text is what the year cells below cut from; the month and day
                                ' cells never read it.
                                Ary_Ptn(Ary_Ptn_Index) = ClsPrintDay.GetDay_DateFormat("和暦yyMMdd", Dat_Tmp)

                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2    '和暦B.yy.MM.dd  (H.20.01.30)
                                Ary_Ptn(Ary_Ptn_Index) = ClsPrintDay.GetDay_DateFormat("和暦ByyMMdd", Dat_Tmp)

                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2    '和暦gg.yy.MM.dd (平成20.01.30)
                                Ary_Ptn(Ary_Ptn_Index) = ClsPrintDay.GetDay_DateFormat("和暦ggyyMMdd", Dat_Tmp)

                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4     '年4桁           (2008.01.30)
                                Ary_Ptn(Ary_Ptn_Index) = ClsPrintDay.GetDay_DateFormat("yyyyMMdd", Dat_Tmp)
                        End Select
                    End If
                Next

                ' Int_Index is both the case label and the position in ClsRef_PPI.EntryItems, so
                ' the case numbers must run without gaps from 0 and follow the layout's item
                ' order. A gap would reach Case Else early and leave every later item untouched.
                ' Apart from an exception, the only exit is Case Else, which as written is reached
                ' at 148.
                While (True)
                    ' Reset to Nothing on every pass. A heading case with no body, or a date cell
                    ' whose slot is empty, therefore writes Nothing into its item rather than the
                    ' previous position's text.
                    Dim Str_Out As String = Nothing

                    ' Most cases copy one record field unchanged. The exceptions are the date
                    ' cells, which build their text from Ary_Ptn and the record's Date values.
                    Select Case Int_Index
                        ' Heading positions such as 0, 7, 13 and 19 have empty bodies. They still
                        ' take an entry in EntryItems and receive Nothing, or the sample text in
                        ' sample mode.
                        Case 0                      '交付日
                        Case 1                      '   年跨り
                            ' Year cell for the grant day, cut from the front of slot 0's
                            ' formatted text. The cut is 2 characters for STYLE_JAPAN_2, 3 for
                            ' STYLE_JAPAN_A2, and 4 for STYLE_JAPAN_K2 and STYLE_Year_4. For
                            ' example, if STYLE_Year_4 had formatted a date as 20080130, this cell
                            ' would get 2008. A formatted text shorter than the cut makes
                            ' Substring throw, which ends the whole method through the empty
                            ' Catch.
                            If Not String.IsNullOrEmpty(Ary_Ptn(0)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2     '和暦yy.MM.dd    (08.01.30)
                                        Str_Out = Ary_Ptn(0).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2    '和暦B.yy.MM.dd  (H.20.01.30)
                                        Str_Out = Ary_Ptn(0).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2    '和暦gg.yy.MM.dd (平成20.01.30)
                                        Str_Out = Ary_Ptn(0).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4     '年4桁           (2008.01.30)
                                        Str_Out = Ary_Ptn(0).Substring(0, 4)
                                End Select
                            End If

                        ' The month comes from the Date itself rather than from Ary_Ptn, but only
                        ' when the slot holds text. An unset date therefore leaves the year, month
                        ' and day cells blank together.
                        Case 2                      '   月
                            If Not String.IsNullOrEmpty(Ary_Ptn(0)) Then
                                ' Space(1) is a one-character string passed where PadLeft expects
                                ' a Char, so the pad is a single space to width 2. Month 3 becomes
                                ' a space followed by 3, and month 12 stays 12.
                                Str_Out = ClsVal_Data.Date_GrantDay.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 3                      '   日
                            If Not String.IsNullOrEmpty(Ary_Ptn(0)) Then
                                ' Padded the same way as the month, so day 5 becomes a space
                                ' followed by 5, and day 30 is unchanged.
                                Str_Out = ClsVal_Data.Date_GrantDay.Day.ToString.PadLeft(2, Space(1))
                            End If
                        ' Text fields such as the grant and reference numbers pass through
                        ' unchanged, Nothing included, with no check or trimming here.
                        Case 4                      '   交付番号
                            Str_Out = ClsVal_Data.Str_GrantNo
                        Case 5                      '   整理番号
                            Str_Out = ClsVal_Data.Str_ReferenceNo

                        Case 6                      '担当（換算）者
                            Str_Out = ClsVal_Data.Str_Tantousya_Name


                        ' Entrepreneur block, positions 7 to 12: one heading, then name, zip code,
                        ' phone and two address lines. The office block at 13 to 18 repeats the
                        ' same shape.
                        Case 7                      '1.事業者
                        Case 8                      '   氏名又は名称
                            Str_Out = ClsVal_Data.Str_Entrepreneur_Name
                        Case 9                      '   郵便番号
                            Str_Out = ClsVal_Data.Str_Entrepreneur_ZipCode
                        Case 10                      '   TEL
                            Str_Out = ClsVal_Data.Str_Entrepreneur_TelNo
                        Case 11                      '  所在地(1)
                            Str_Out = ClsVal_Data.Str_Entrepreneur_Address1
                        Case 12                      '  所在地(2)
                            Str_Out = ClsVal_Data.Str_Entrepreneur_Address2

                        Case 13                      '2.事業場
                        Case 14                      '   名称
                            Str_Out = ClsVal_Data.Str_Office_Name
                        Case 15                      '   郵便番号
                            Str_Out = ClsVal_Data.Str_Office_ZipCode
                        Case 16                      '   TEL
                            Str_Out = ClsVal_Data.Str_Office_TelNo
                        Case 17                      '  所在地(1)
                            Str_Out = ClsVal_Data.Str_Office_Address1
                        Case 18                      '  所在地(2)
                            Str_Out = ClsVal_Data.Str_Office_Address2

                        Case 19                     '3.産業廃棄物の種類
                        Case 20                      '   種類1
                            Str_Out = ClsVal_Data.Str_IndustrialWaste_Kind1
                        Case 21                      '   種類2
                            Str_Out = ClsVal_Data.Str_IndustrialWaste_Kind2
                        Case 22                      '   数量
                            Str_Out = ClsVal_Data.Str_IndustrialWaste_Suu
                        Case 23                      '   荷姿
                            Str_Out = ClsVal_Data.Str_IndustrialWaste_Nisugata
                        Case 24                      '   名称
                            Str_Out = ClsVal_Data.Str_IndustrialWaste_Name

                        ' Fields with the Bln_ prefix are assigned to the String Str_Out, so their
                        ' value reaches the item as text through implicit conversion. A Boolean
                        ' would arrive as True or False.
                        Case 25                      '   有害物質等(車線)
                            Str_Out = ClsVal_Data.Bln_IndustrialWaste_YuugaiBussitu_Syasen
                        Case 26                      '   有害物質等
                            Str_Out = ClsVal_Data.Str_IndustrialWaste_YuugaiBussitu
                        Case 27                      '   処分方法
                            Str_Out = ClsVal_Data.Str_IndustrialWaste_SyobunHouhou

                        ' Intermediate treatment block, 28 to 32: one heading, three flag fields,
                        ' then the facility name, all copied without formatting.
                        Case 28                      '4.中間処理施設
                        Case 29                      '　処分
                            Str_Out = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_1
                        Case 30                      '　再生利用
                            Str_Out = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_2
                        Case 31                      '　 軽微な処理方法
                            Str_Out = ClsVal_Data.Bln_IntermediateTreatmentIndustrialWaste_Syasen

                        Case 32                      '　 名称
                            Str_Out = ClsVal_Data.Str_IntermediateTreatmentIndustrialWaste_Name


                        ' Final disposal site block, 33 to 37. Here the name comes before the two
                        ' flags and the address after them, and the layout's items must follow
                        ' that same sequence.
                        Case 33                      '5.最終処分場
                        Case 34                      '　名称
                            Str_Out = ClsVal_Data.Str_PlaceFinalDisposal_Name

                        Case 35                      '　埋立処分
                            Str_Out = ClsVal_Data.Bln_PlaceFinalDisposal_1
                        Case 36                      '　再生利用
                            Str_Out = ClsVal_Data.Bln_PlaceFinalDisposal_2
                        Case 37                      '・所在地
                            Str_Out = ClsVal_Data.Str_PlaceFinalDisposal_Address

                        ' Conveyance trustee 1 spans 38 to 53, with headings at 38 and 45. It
                        ' holds the trustee's flag and contact fields, then the site's three flags
                        ' and contact fields. Trustees 2 and 3 repeat this 16-position shape at 54
                        ' to 69 and 70 to 85.
                        Case 38                      '7.運搬受託者
                        Case 39                      '(1)
                            Str_Out = ClsVal_Data.Bln_ConveyanceTrustee_1_Syasen
                        Case 40                      '　名称
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_1_Name
                        Case 41                      '   郵便番号
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_1_ZipCode
                        Case 42                      '   TEL
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_1_Tel
                        Case 43                      '   所在地(1)
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_1_Address1
                        Case 44                      '   所在地(2)
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_1_Address2

                        ' Site sub-block of trustee 1, 45 to 53: a heading, three flags at 46 to
                        ' 48, then name, zip code, phone and two address lines.
                        Case 45                      '　積替え又は保管を行う事業場
                        Case 46                      '　　済線
                            Str_Out = ClsVal_Data.Bln_ConveyanceTrustee_1_Office_Syasen
                        Case 47                      '　　処分をする施設
                            Str_Out = ClsVal_Data.Bln_ConveyanceTrustee_1_Office_DisposalInstitution
                        Case 48                      '　　積替え又は保管を行う事業場
                            Str_Out = ClsVal_Data.Bln_ConveyanceTrustee_1_Office_TransshipmentStorage
                        Case 49                      '　名称
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_1_Office_Name
                        Case 50                      '　　郵便番号
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_1_Office_ZipCode
                        Case 51                      '　　TEL
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_1_Office_Tel
                        Case 52                      '　　所在地(1)
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_1_Office_Address1
                        Case 53                      '　　所在地(2)
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_1_Office_Address2

                        ' Same shape as trustee 1 shifted by 16 positions, reading the _2_
                        ' members. For example, 40 plus 16 gives 56, the name cell.
                        Case 54                      '(2)
                        Case 55                      '　済線
                            Str_Out = ClsVal_Data.Bln_ConveyanceTrustee_2_Syasen
                        Case 56                      '　名称
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_2_Name
                        Case 57                      '　　郵便番号
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_2_ZipCode
                        Case 58                      '　　TEL
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_2_Tel
                        Case 59                      '　　所在地(1)
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_2_Address1
                        Case 60                      '　　所在地(2)
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_2_Address2

                        Case 61                      '　積替え又は保管を行う事業場
                        Case 62                      '　　済線
                            Str_Out = ClsVal_Data.Bln_ConveyanceTrustee_2_Office_Syasen
                        Case 63                      '　　処分をする施設
                            Str_Out = ClsVal_Data.Bln_ConveyanceTrustee_2_Office_DisposalInstitution
                        Case 64                      '　　積替え又は保管を行う事業場
                            Str_Out = ClsVal_Data.Bln_ConveyanceTrustee_2_Office_TransshipmentStorage
                        Case 65                      '　名称
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_2_Office_Name
                        Case 66                      '　　郵便番号
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_2_Office_ZipCode
                        Case 67                      '　　TEL
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_2_Office_Tel
                        Case 68                      '　　所在地(1)
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_2_Office_Address1
                        Case 69                      '　　所在地(2)
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_2_Office_Address2

                        ' Same shape again, shifted by 32 from trustee 1 and reading the _3_
                        ' members. For example, 44 plus 32 gives 76, the second address line.
                        Case 70                      '(3)
                        Case 71                      '　済線
                            Str_Out = ClsVal_Data.Bln_ConveyanceTrustee_3_Syasen
                        Case 72                      '　名称
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_3_Name
                        Case 73                      '　　郵便番号
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_3_ZipCode
                        Case 74                      '　　TEL
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_3_Tel
                        Case 75                      '　　所在地(1)
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_3_Address1
                        Case 76                      '　　所在地(2)
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_3_Address2

                        Case 77                      '　積替え又は保管を行う事業場
                        Case 78                      '　　済線
                            Str_Out = ClsVal_Data.Bln_ConveyanceTrustee_3_Office_Syasen
                        Case 79                      '　　処分をする施設
                            Str_Out = ClsVal_Data.Bln_ConveyanceTrustee_3_Office_DisposalInstitution
                        Case 80                      '　　積替え又は保管を行う事業場
                            Str_Out = ClsVal_Data.Bln_ConveyanceTrustee_3_Office_TransshipmentStorage
                        Case 81                      '　名称
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_3_Office_Name
                        Case 82                      '　　郵便番号
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_3_Office_ZipCode
                        Case 83                      '　　TEL
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_3_Office_Tel
                        Case 84                      '　　所在地(1)
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_3_Office_Address1
                        Case 85                      '　　所在地(2)
                            Str_Out = ClsVal_Data.Str_ConveyanceTrustee_3_Office_Address2

                        ' Disposal trustee block, 86 to 92: a heading, a flag, the name, and the
                        ' usual zip code, phone and two address lines.
                        Case 86                     '8.処分受託者
                        Case 87                     '済線
                            Str_Out = ClsVal_Data.Bln_DisposalTrustee_Syasen
                        Case 88                      '名称
                            Str_Out = ClsVal_Data.Str_DisposalTrustee_Name
                        Case 89                     '   郵便番号
                            Str_Out = ClsVal_Data.Str_DisposalTrustee_ZipCode
                        Case 90                     '   TEL
                            Str_Out = ClsVal_Data.Str_DisposalTrustee_Tel
                        Case 91                     '   所在地(1)
                            Str_Out = ClsVal_Data.Str_DisposalTrustee_Address1
                        Case 92                     '   所在地(2)
                            Str_Out = ClsVal_Data.Str_DisposalTrustee_Address2


                        ' Conveyance entrustment 1, 93 to 100: a heading, a flag, two person
                        ' names, then the year, month and day of Date_TrustOfConveyance_1_Date
                        ' through slot 1, then a quantity. Entries 2 and 3 repeat this 8-position
                        ' shape at 101 to 108 and 109 to 116, using slots 2 and 3.
                        Case 93                      '10.運搬を委託した日
                        Case 94                      '済線
                            Str_Out = ClsVal_Data.Bln_TrustOfConveyance_1_Syasen
                        Case 95                      '担当者氏名(1)
                            Str_Out = ClsVal_Data.Str_TrustOfConveyance_1_Name1
                        Case 96                      '担当者氏名(2)
                            Str_Out = ClsVal_Data.Str_TrustOfConveyance_1_Name2

                        ' Same year cut as at position 1, but on slot 1. Each of the eleven year
                        ' blocks repeats the same four lengths, so a change in the formatter's
                        ' output for a style affects every copy alike.
                        Case 97                      '   年跨り
                            If Not String.IsNullOrEmpty(Ary_Ptn(1)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2     '和暦yy.MM.dd    (08.01.30)
                                        Str_Out = Ary_Ptn(1).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2    '和暦B.yy.MM.dd  (H.20.01.30)
                                        Str_Out = Ary_Ptn(1).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2    '和暦gg.yy.MM.dd (平成20.01.30)
                                        Str_Out = Ary_Ptn(1).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4     '年4桁           (2008.01.30)
                                        Str_Out = Ary_Ptn(1).Substring(0, 4)
                                End Select
                            End If

                        ' Guarded by slot 1 rather than by the Date, so the month and day appear
                        ' exactly when the year cell was eligible.
                        Case 98                      '   月
                            If Not String.IsNullOrEmpty(Ary_Ptn(1)) Then
                                Str_Out = ClsVal_Data.Date_TrustOfConveyance_1_Date.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 99                      '   日
                            If Not String.IsNullOrEmpty(Ary_Ptn(1)) Then
                                Str_Out = ClsVal_Data.Date_TrustOfConveyance_1_Date.Day.ToString.PadLeft(2, Space(1))
                            End If

                        ' The quantity is copied as stored text, with no number formatting
                        ' applied.
                        Case 100                      '   数量1
                            Str_Out = ClsVal_Data.Str_TrustOfConveyance_1_Suu

                        ' Entry 2 mirrors entry 1 eight positions later. For example, 97 plus 8
                        ' gives 105, the year cell reading slot 2.
                        Case 101                      '(2)
                        Case 102                      '済線
                            Str_Out = ClsVal_Data.Bln_TrustOfConveyance_2_Syasen
                        Case 103                      '担当者氏名(1)
                            Str_Out = ClsVal_Data.Str_TrustOfConveyance_2_Name1
                        Case 104                      '担当者氏名(2)
                            Str_Out = ClsVal_Data.Str_TrustOfConveyance_2_Name2

                        Case 105                      '   年跨り
                            ' Slot 2 holds Date_TrustOfConveyance_2_Date as formatted in the first
                            ' loop.
                            If Not String.IsNullOrEmpty(Ary_Ptn(2)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2     '和暦yy.MM.dd    (08.01.30)
                                        Str_Out = Ary_Ptn(2).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2    '和暦B.yy.MM.dd  (H.20.01.30)
                                        Str_Out = Ary_Ptn(2).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2    '和暦gg.yy.MM.dd (平成20.01.30)
                                        Str_Out = Ary_Ptn(2).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4     '年4桁           (2008.01.30)
                                        Str_Out = Ary_Ptn(2).Substring(0, 4)
                                End Select
                            End If

                        Case 106                      '   月
                            If Not String.IsNullOrEmpty(Ary_Ptn(2)) Then
                                Str_Out = ClsVal_Data.Date_TrustOfConveyance_2_Date.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 107                      '   日
                            If Not String.IsNullOrEmpty(Ary_Ptn(2)) Then
                                Str_Out = ClsVal_Data.Date_TrustOfConveyance_2_Date.Day.ToString.PadLeft(2, Space(1))
                            End If

                        Case 108                      '   数量1
                            Str_Out = ClsVal_Data.Str_TrustOfConveyance_2_Suu

                        ' Entry 3 mirrors entry 1 sixteen positions later and reads slot 3 for its
                        ' date.
                        Case 109                     '(3)
                        Case 110                      '済線
                            Str_Out = ClsVal_Data.Bln_TrustOfConveyance_3_Syasen
                        Case 111                      '担当者氏名(1)
                            Str_Out = ClsVal_Data.Str_TrustOfConveyance_3_Name1
                        Case 112                      '担当者氏名(2)
                            Str_Out = ClsVal_Data.Str_TrustOfConveyance_3_Name2

                        Case 113                      '   年跨り
                            If Not String.IsNullOrEmpty(Ary_Ptn(3)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2     '和暦yy.MM.dd    (08.01.30)
                                        Str_Out = Ary_Ptn(3).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2    '和暦B.yy.MM.dd  (H.20.01.30)
                                        Str_Out = Ary_Ptn(3).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2    '和暦gg.yy.MM.dd (平成20.01.30)
                                        Str_Out = Ary_Ptn(3).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4     '年4桁           (2008.01.30)
                                        Str_Out = Ary_Ptn(3).Substring(0, 4)
                                End Select
                            End If
                        Case 114                     '   月
                            If Not String.IsNullOrEmpty(Ary_Ptn(3)) Then
                                Str_Out = ClsVal_Data.Date_TrustOfConveyance_3_Date.Month.ToString.PadLeft(2, Space(1))
                            End If


                        Case 115                      '   日
                            If Not String.IsNullOrEmpty(Ary_Ptn(3)) Then
                                Str_Out = ClsVal_Data.Date_TrustOfConveyance_3_Date.Day.ToString.PadLeft(2, Space(1))
                            End If

                        Case 116                      '   数量1
                            Str_Out = ClsVal_Data.Str_TrustOfConveyance_3_Suu


                        ' Disposal entrustment, 117 to 126: a heading, a flag and two names, then
                        ' two dates in a row. Date1 uses slot 4 at 121 to 123, and Date2 uses slot
                        ' 5 at 124 to 126. Unlike the conveyance entries, there is no quantity
                        ' cell.
                        Case 117                      '11.処分を委託した日
                        Case 118                      '済線
                            Str_Out = ClsVal_Data.Bln_CommissionOfDisposal_Syasen
                        Case 119                      '担当者氏名(1)
                            Str_Out = ClsVal_Data.Str_CommissionOfDisposal_Name1
                        Case 120                      '担当者氏名(2)
                            Str_Out = ClsVal_Data.Str_CommissionOfDisposal_Name2

                        Case 121                      '   年跨り
                            ' Slot 4 holds Date_CommissionOfDisposal_Date1.
                            If Not String.IsNullOrEmpty(Ary_Ptn(4)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2     '和暦yy.MM.dd    (08.01.30)
                                        Str_Out = Ary_Ptn(4).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2    '和暦B.yy.MM.dd  (H.20.01.30)
                                        Str_Out = Ary_Ptn(4).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2    '和暦gg.yy.MM.dd (平成20.01.30)
                                        Str_Out = Ary_Ptn(4).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4     '年4桁           (2008.01.30)
                                        Str_Out = Ary_Ptn(4).Substring(0, 4)
                                End Select
                            End If


                        Case 122                      '   月
                            If Not String.IsNullOrEmpty(Ary_Ptn(4)) Then
                                Str_Out = ClsVal_Data.Date_CommissionOfDisposal_Date1.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 123                      '   日
                            If Not String.IsNullOrEmpty(Ary_Ptn(4)) Then
                                Str_Out = ClsVal_Data.Date_CommissionOfDisposal_Date1.Day.ToString.PadLeft(2, Space(1))
                            End If

                        ' Second disposal date, slot 5. Its year, month and day cells follow the
                        ' first date's day cell directly, with no heading between them.
                        Case 124                      '   年跨り
                            If Not String.IsNullOrEmpty(Ary_Ptn(5)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2     '和暦yy.MM.dd    (08.01.30)
                                        Str_Out = Ary_Ptn(5).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2    '和暦B.yy.MM.dd  (H.20.01.30)
                                        Str_Out = Ary_Ptn(5).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2    '和暦gg.yy.MM.dd (平成20.01.30)
                                        Str_Out = Ary_Ptn(5).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4     '年4桁           (2008.01.30)
                                        Str_Out = Ary_Ptn(5).Substring(0, 4)
                                End Select
                            End If


                        Case 125                      '   月
                            If Not String.IsNullOrEmpty(Ary_Ptn(5)) Then
                                Str_Out = ClsVal_Data.Date_CommissionOfDisposal_Date2.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 126                      '   日
                            If Not String.IsNullOrEmpty(Ary_Ptn(5)) Then
                                Str_Out = ClsVal_Data.Date_CommissionOfDisposal_Date2.Day.ToString.PadLeft(2, Space(1))
                            End If

                        ' Final disposal place, 127 to 129: a heading, the name and the address.
                        Case 127                      '9.最終処分を行った場所
                        Case 128                      '名称
                            Str_Out = ClsVal_Data.Str_PlaceWhichPerformedFinalDisposal_Name
                        Case 129                      '所在地
                            Str_Out = ClsVal_Data.Str_PlaceWhichPerformedFinalDisposal_Address

                        ' Remarks heading at 130, with position 131 carrying Str_Bikou.
                        Case 130                     '備考
                        Case 131
                            Str_Out = ClsVal_Data.Str_Bikou

                        ' Check dates, 132 to 147: one heading, then five year, month and day
                        ' triples starting at 133, 136, 139, 142 and 145. These read slots 6 to 10
                        ' in the order B2, B4, B6, D and E. A triple's slot is 6 plus (its first
                        ' position minus 133) divided by 3; for example, 142 gives 6 + 9 / 3 = 9,
                        ' the D date.
                        Case 132                      '14.12.
                        Case 133                      '   年
                            ' Slot 6, the B2 check date.
                            If Not String.IsNullOrEmpty(Ary_Ptn(6)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2     '和暦yy.MM.dd    (08.01.30)
                                        Str_Out = Ary_Ptn(6).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2    '和暦B.yy.MM.dd  (H.20.01.30)
                                        Str_Out = Ary_Ptn(6).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2    '和暦gg.yy.MM.dd (平成20.01.30)
                                        Str_Out = Ary_Ptn(6).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4     '年4桁           (2008.01.30)
                                        Str_Out = Ary_Ptn(6).Substring(0, 4)
                                End Select
                            End If
                        Case 134                      '   月
                            If Not String.IsNullOrEmpty(Ary_Ptn(6)) Then
                                Str_Out = ClsVal_Data.Date_CollationCheck_Date_B2.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 135                      '   日
                            If Not String.IsNullOrEmpty(Ary_Ptn(6)) Then
                                Str_Out = ClsVal_Data.Date_CollationCheck_Date_B2.Day.ToString.PadLeft(2, Space(1))
                            End If

                        ' B4 triple, slot 7.
                        Case 136                      '   年
                            If Not String.IsNullOrEmpty(Ary_Ptn(7)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2     '和暦yy.MM.dd    (08.01.30)
                                        Str_Out = Ary_Ptn(7).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2    '和暦B.yy.MM.dd  (H.20.01.30)
                                        Str_Out = Ary_Ptn(7).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2    '和暦gg.yy.MM.dd (平成20.01.30)
                                        Str_Out = Ary_Ptn(7).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4     '年4桁           (2008.01.30)
                                        Str_Out = Ary_Ptn(7).Substring(0, 4)
                                End Select
                            End If
                        Case 137                      '   月
                            If Not String.IsNullOrEmpty(Ary_Ptn(7)) Then
                                Str_Out = ClsVal_Data.Date_CollationCheck_Date_B4.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 138                      '   日
                            If Not String.IsNullOrEmpty(Ary_Ptn(7)) Then
                                Str_Out = ClsVal_Data.Date_CollationCheck_Date_B4.Day.ToString.PadLeft(2, Space(1))
                            End If

                        ' B6 triple, slot 8.
                        Case 139                      '   年
                            If Not String.IsNullOrEmpty(Ary_Ptn(8)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2     '和暦yy.MM.dd    (08.01.30)
                                        Str_Out = Ary_Ptn(8).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2    '和暦B.yy.MM.dd  (H.20.01.30)
                                        Str_Out = Ary_Ptn(8).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2    '和暦gg.yy.MM.dd (平成20.01.30)
                                        Str_Out = Ary_Ptn(8).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4     '年4桁           (2008.01.30)
                                        Str_Out = Ary_Ptn(8).Substring(0, 4)
                                End Select
                            End If
                        Case 140                      '   月
                            If Not String.IsNullOrEmpty(Ary_Ptn(8)) Then
                                Str_Out = ClsVal_Data.Date_CollationCheck_Date_B6.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 141                      '   日
                            If Not String.IsNullOrEmpty(Ary_Ptn(8)) Then
                                Str_Out = ClsVal_Data.Date_CollationCheck_Date_B6.Day.ToString.PadLeft(2, Space(1))
                            End If

                        ' D triple, slot 9.
                        Case 142                      '   年
                            If Not String.IsNullOrEmpty(Ary_Ptn(9)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2     '和暦yy.MM.dd    (08.01.30)
                                        Str_Out = Ary_Ptn(9).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2    '和暦B.yy.MM.dd  (H.20.01.30)
                                        Str_Out = Ary_Ptn(9).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2    '和暦gg.yy.MM.dd (平成20.01.30)
                                        Str_Out = Ary_Ptn(9).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4     '年4桁           (2008.01.30)
                                        Str_Out = Ary_Ptn(9).Substring(0, 4)
                                End Select
                            End If
                        Case 143                      '   月
                            If Not String.IsNullOrEmpty(Ary_Ptn(9)) Then
                                Str_Out = ClsVal_Data.Date_CollationCheck_Date_D.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 144                      '   日
                            If Not String.IsNullOrEmpty(Ary_Ptn(9)) Then
                                Str_Out = ClsVal_Data.Date_CollationCheck_Date_D.Day.ToString.PadLeft(2, Space(1))
                            End If


                        ' E triple, slot 10, which is the last slot and the last case. Position
                        ' 148 falls to Case Else.
                        Case 145                      '   年
                            If Not String.IsNullOrEmpty(Ary_Ptn(10)) Then
                                Select Case ClsRef_PPI.Int_EraStyle
                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2     '和暦yy.MM.dd    (08.01.30)
                                        Str_Out = Ary_Ptn(10).Substring(0, 2)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2    '和暦B.yy.MM.dd  (H.20.01.30)
                                        Str_Out = Ary_Ptn(10).Substring(0, 3)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2    '和暦gg.yy.MM.dd (平成20.01.30)
                                        Str_Out = Ary_Ptn(10).Substring(0, 4)

                                    Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4     '年4桁           (2008.01.30)
                                        Str_Out = Ary_Ptn(10).Substring(0, 4)
                                End Select
                            End If
                        Case 146                      '   月
                            If Not String.IsNullOrEmpty(Ary_Ptn(10)) Then
                                Str_Out = ClsVal_Data.Date_CollationCheck_Date_E.Month.ToString.PadLeft(2, Space(1))
                            End If
                        Case 147                      '   日
                            If Not String.IsNullOrEmpty(Ary_Ptn(10)) Then
                                Str_Out = ClsVal_Data.Date_CollationCheck_Date_E.Day.ToString.PadLeft(2, Space(1))
                            End If

                        ' Any index beyond 147 leaves the Sub here, before EntryItems is touched.
                        ' Items from 148 on are never read or written by this method.
                        Case Else
                            Exit Sub
                    End Select

                    ' Fetched only after Str_Out is settled. If this lookup throws because
                    ' EntryItems is shorter than 148, the Catch ends the method with the earlier
                    ' items already filled.
                    Dim WK_m_PIF As NSDPrinterPrintInfo.NSDPPI_ItemInfo = ClsRef_PPI.EntryItems(Int_Index)
                    ' Sample mode replaces the computed text for every visited position, headings
                    ' included, with the item's own Str_SampleData. The record was still read and
                    ' the dates still formatted above, so an exception there stops sample mode
                    ' too.
                    If BlnVal_SampleDataSet Then
                        Str_Out = WK_m_PIF.Str_SampleData
                    End If
                    ' Str_PrintData is overwritten on each pass, including with Nothing. Text from
                    ' an earlier call therefore does not survive at any position this loop
                    ' reaches.
                    WK_m_PIF.Str_PrintData = Str_Out
                    ' Clears only the local reference before the next pass; the item itself stays
                    ' in EntryItems.
                    WK_m_PIF = Nothing

                    '次のカウントへ()
                    Int_Index += 1
                End While

            Catch ex As Exception
            End Try
        End Sub



    End Class

End Class
