' Builds the print layout for one manifest form: a fixed table of 168 entries that says where and
' how each field is drawn, keyed by a numeric index. The single method fills a NSD_P_LayoutInfo
' that the caller passes ByRef, so a caller holding Nothing receives a new instance. A Do loop
' walks the index from 0 upward. Each pass resets every layout variable to a default, lets one
' Select Case branch override only the values that differ, and then copies the result into
' EntryItems at that index. Group-heading entries (Style_Name, not printed) mark where each block
' of the form begins. Data, check-mark and X-mark entries follow the heading they belong to.
Option Explicit On

Imports System.Xml.Serialization

Imports NSDClass
Imports NSDClass.NSD_Print_Horizontal_Setting_Style
Imports NSDClass.NSD_PrintOutItem_Style

Imports NSDHostCalendar.LeapYear.WarekiYMD


Imports Manifest_SolvoVio.NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop


Partial Public Class NSDManifest : Implements ICloneable
    Partial Public Class NSDManifest_IndustrialWaste_A_Nonstop : Implements IDisposable


        ''' <summary>
        ''' Replaces ClsRef_PPI.EntryItems wholesale on every call, so any entries or per-item
        ''' adjustments already held in that array are discarded. Because the parameter is ByRef,
        ''' the instance created when the caller passes Nothing is handed back through the caller's
        ''' variable. The only value read from the existing object is Cls_AllFont. It serves as the
        ''' base font for the one entry that overrides its font.
        ''' </summary>
        Public Sub Init_ManifestIndustrialWaste_A_Nonstop_Data_Item(ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo)
            ' Any exception raised while building the table is caught and ignored. The caller then
            ' gets whatever entries had been stored before the failure, and the remaining slots
            ' stay Nothing. Code that reads EntryItems after this call should not assume that
            ' every slot is filled.
            Try


                ' A missing layout object is created here, so the rest of the method can always
                ' write into ClsRef_PPI.EntryItems without a null check.
                If ClsRef_PPI Is Nothing = True Then
                    ClsRef_PPI = New NSDPrinterPrintInfo.NSD_P_LayoutInfo
                End If
                ' An upper bound of 167 gives 168 slots, indices 0 to 167. The Select Case below
                ' has a branch for every index in that range and none above it. The loop therefore
                ' stops at exactly 168 without indexing past the array. Adding an entry means
                ' raising this bound and adding the matching Case together. A branch number left
                ' out below this bound would end the loop early at that gap, and every later slot
                ' would stay Nothing.
                ClsRef_PPI.EntryItems = New NSDPrinterPrintInfo.NSDPPI_ItemInfo(167) {}


                Dim Cls_Font As New NSDClass.NSD_FontInfo.NSDFontInfo
                ' Cls_Font holds a copy of the form-wide font and is used only as the starting
                ' point for entries that need their own font. At present only index 4 uses it.
                ' Changing Cls_Font does not touch ClsRef_PPI.Cls_AllFont itself.
                Cls_Font = ClsRef_PPI.Cls_AllFont.Clone

                ' IntCount is at once the loop counter, the Select Case key and the EntryItems
                ' index. The number in each Case label is therefore the slot that entry occupies,
                ' whatever its position in the source.
                Dim IntCount As Integer = 0
                ' The variables declared from here down hold one entry's layout while it is being
                ' built. They are reset at the top of every pass and copied field by field into
                ' the new NSDPPI_ItemInfo at the end of the pass.
                Dim BlnPrint As Boolean = True
                Dim StrItemName As String
                Dim CurItemStyle As NSDClass.NSD_PrintOutItem_Style
                Dim SngX As Single
                Dim SngY As Single
                Dim IntPrintStyle As NSDClass.NSD_Print_Horizontal_Setting_Style
                Dim SngWidthCount As Single
                Dim IntWidthAlign As NSDClass.NSD_HorizontalAlignment
                Dim IntFixCount As Integer
                Dim IntFixAlign As NSDClass.NSD_HorizontalAlignment
                Dim SngWidthSpace As Single
                Dim IntItemSubStyle As Integer
                Dim SngPrintRowWidth As Single
                Dim IntPrintRowAlign As NSDClass.NSD_VerticalAlignment
                Dim SngHoseiX As Single
                Dim SngHoseiY As Single
                Dim Cls_EachFont As NSDClass.NSD_FontInfo.NSDFontInfo
                Dim StrSampleData As String
                ' The loop has no condition of its own. It ends only through Exit Do in Case Else,
                ' which is first reached when IntCount becomes 168, one past the last slot.
                Do
                    ' Every pass restores the defaults before the Select Case runs. A branch only
                    ' states what differs, so values such as a check-mark row width or a font set
                    ' for one index cannot carry over into the next. With no override, an entry is
                    ' a printed Style_Data item drawn at 0,0 with Style_Width, left alignment, one
                    ' row, top alignment, no own font and no sample text.
                    BlnPrint = True
                    StrItemName = Nothing
                    CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Data
                    SngX = 0
                    SngY = 0
                    IntPrintStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                    SngWidthCount = 0
                    IntWidthAlign = NSDClass.NSD_HorizontalAlignment.Left
                    IntFixCount = 0
                    IntFixAlign = NSDClass.NSD_HorizontalAlignment.Left
                    SngWidthSpace = 0
                    ' The default row value of 1 is what every plain text entry keeps. Check marks
                    ' use 0.6, and X marks use the taller values set in their branches.
                    SngPrintRowWidth = 1
                    IntPrintRowAlign = NSDClass.NSD_VerticalAlignment.Top
                    IntItemSubStyle = 0
                    ' No branch changes these two offsets or IntPrintRowAlign. Every entry
                    ' therefore leaves this method with zero X and Y offsets and top row
                    ' alignment.
                    SngHoseiX = 0
                    SngHoseiY = 0
                    Cls_EachFont = Nothing
                    StrSampleData = Nothing
                    ' Branches fall into four patterns. Style_Name headings are not printed.
                    ' Style_Data text fields have a position, a width and sample text.
                    ' Style_PrintCheckMark boxes all use width 0.8, row 0.6 and space 0.4 with
                    ' sample "1". Style_PrintX_Mark strokes use sub-style 1 and a width and row
                    ' value that span a whole block.
                    Select Case IntCount
                        ' Index 0 is a heading entry. It carries only a name and Style_Name, with
                        ' BlnPrint False and coordinates left at 0,0. The same three-line pattern
                        ' marks the start of each later block at indices 7, 13, 19, 86, 92, 98,
                        ' 105, 112, 119, 126, 134, 144 and 148.
                        Case 0
                            BlnPrint = False
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            StrItemName = "交付情報"
                        Case 1
                            ' The year field uses Style_Width with a width of 4 and right
                            ' alignment, which matches the four characters of its sample "9999".
                            ' Traced through the defaults, slot 1 ends as a printed Style_Data
                            ' entry at X 11.5, Y 2.9, row value 1, no fix count and no own font.
                            StrItemName = "年"
                            SngX = 11.5
                            SngY = 2.9
                            StrSampleData = "9999"
                            IntPrintStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            SngWidthCount = 4
                            IntWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 2
                            ' The month and day at indices 2 and 3 use the fixed-count style
                            ' instead of a width. Traced: IntFixCount 2, right fix alignment and
                            ' space 1 are stored, while Sng_Print_Width_Count stays at its reset
                            ' value 0 because this branch does not set it. Both sit on the same Y
                            ' 2.9 as the year, at X 16.8 and 19.9.
                            StrItemName = "月"
                            SngX = 16.8
                            SngY = 2.9
                            StrSampleData = "99"
                            IntPrintStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            IntFixCount = 2
                            IntFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                            SngWidthSpace = 1
                        Case 3
                            StrItemName = "日"
                            SngX = 19.9
                            SngY = 2.9
                            StrSampleData = "99"
                            IntPrintStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            IntFixCount = 2
                            IntFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                            SngWidthSpace = 1
                        Case 4
                            ' Index 4 is the only branch that gives an entry its own font. It
                            ' starts from a copy of the form-wide font and changes only the size
                            ' to 18. The entry is also stored with BlnPrint False, so it is
                            ' defined in the table but flagged as not printed. It uses the
                            ' fixed-count style with space 1.5, while its fix count keeps the
                            ' default 0.
                            StrItemName = "交付番号"
                            BlnPrint = False
                            SngX = 28
                            SngY = 2.2
                            StrSampleData = "99999999999"
                            IntPrintStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            SngWidthSpace = 1.5
                            Cls_EachFont = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_EachFont = Cls_Font.Clone
                            ' Only the per-entry copy is resized. Cls_Font, and through it the
                            ' form-wide font, keeps its original size for any later use.
                            Cls_EachFont.FontSize = 18
                        Case 5
                            StrItemName = "整理番号"
                            ' The reference number is a fixed-count field of 8 positions,
                            ' right-aligned. This matches the eight characters of the sample
                            ' "01234567", so shorter values line up against the right end of the
                            ' eight positions.
                            SngX = 50
                            SngY = 2.9
                            StrSampleData = "01234567"
                            IntPrintStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            IntFixCount = 8
                            IntFixAlign = NSDClass.NSD_HorizontalAlignment.Right
                            SngWidthSpace = 1
                        Case 6
                            ' Index 6 shares row Y 2.9 with the date and number fields. It is the
                            ' last entry of the first block and takes the default Style_Width with
                            ' a width of 17.
                            StrItemName = "交付担当者"
                            SngX = 64
                            SngY = 2.9
                            StrSampleData = "* 交付担当者名 *"
                            SngWidthCount = 17

                        Case 7
                            BlnPrint = False
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' This heading starts the first party block. Entries 8 to 12 fill its
                            ' left column at X 12 (the postal code at 16 and the phone at 30),
                            ' stepping down one unit per row from Y 4.9 to 7.9.
                            StrItemName = "事業者(排出者)"
                        Case 8
                            StrItemName = "名称"
                            SngX = 12
                            SngY = 4.9
                            StrSampleData = "* 事業者名 *"
                            SngWidthCount = 32
                        Case 9
                            ' No width is set for the postal code, so it keeps the reset value 0.
                            ' The same holds for the other postal-code entries at indices 15, 101,
                            ' 108, 115 and 122.
                            StrItemName = "郵便番号"
                            SngX = 16
                            SngY = 5.9
                            StrSampleData = "999-9999"
                        Case 10
                            StrItemName = "電話番号"
                            SngX = 30
                            SngY = 5.9
                            StrSampleData = "000-000-0000"
                            SngWidthCount = 15
                        Case 11
                            StrItemName = "事業者住所(上段)"
                            SngX = 12
                            SngY = 6.9
                            StrSampleData = "事業者の住所(上段)"
                            SngWidthCount = 32
                        Case 12
                            StrItemName = "事業者住所(下段)"
                            SngX = 12
                            SngY = 7.9
                            StrSampleData = "事業者の住所(下段)"
                            SngWidthCount = 32
                        Case 13
                            BlnPrint = False
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' This block is the right-hand counterpart of indices 7 to 12. It uses
                            ' the same rows Y 4.9 to 7.9 and the same field order, but starts at X
                            ' 51, with the postal code at 57 and the phone at 71 (width 14 instead
                            ' of 15).
                            StrItemName = "事業場(排出事業場)"
                        Case 14
                            StrItemName = "名称"
                            SngX = 51
                            SngY = 4.9
                            StrSampleData = "事業場の名称"
                            SngWidthCount = 32
                        Case 15
                            StrItemName = "郵便番号"
                            SngX = 57
                            SngY = 5.9
                            StrSampleData = "999-9999"
                        Case 16
                            StrItemName = "電話番号"
                            SngX = 71
                            SngY = 5.9
                            StrSampleData = "000-000-0000"
                            SngWidthCount = 14
                        Case 17
                            StrItemName = "事業場所在地(上段)"
                            SngX = 51
                            SngY = 6.9
                            StrSampleData = "事業場の所在地(上段)"
                            SngWidthCount = 32
                        Case 18
                            StrItemName = "事業場所在地(下段)"
                            SngX = 51
                            SngY = 7.9
                            StrSampleData = "事業場の所在地(下段)"
                            SngWidthCount = 32
                        Case 19
                            BlnPrint = False
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' This heading opens the largest block, indices 20 to 85 plus 159 to
                            ' 167. It mixes check boxes, free-text names, quantity and remarks
                            ' text, and X-mark strokes.
                            StrItemName = "産業廃棄物"
                        Case 20
                            ' This is the first check-mark entry. Every Style_PrintCheckMark
                            ' branch in this method repeats the same size values: width 0.8, row
                            ' 0.6, space 0.4 and sample "1". Only the name and position differ, so
                            ' a new check box can copy any of these branches and change X and Y.
                            StrItemName = "種類(普通の産業廃棄物)"
                            SngX = 15.2
                            SngY = 9
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 21
                            ' Indices 21 to 31 form one column of check boxes at X 11, one per row
                            ' from Y 10 to Y 20, so index n sits at Y n - 11. Inserting a box into
                            ' this column means shifting the Y values of the boxes below it.
                            StrItemName = "0100 燃えがら"
                            SngX = 11
                            SngY = 10
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 22
                            StrItemName = "0200 汚泥"
                            SngX = 11
                            SngY = 11
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 23
                            StrItemName = "0300 廃油"
                            SngX = 11
                            SngY = 12
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 24
                            StrItemName = "0400 廃酸"
                            SngX = 11
                            SngY = 13
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 25
                            StrItemName = "0500 廃アルカリ"
                            SngX = 11
                            SngY = 14
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 26
                            StrItemName = "0600 廃プラスチック類"
                            SngX = 11
                            SngY = 15
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 27
                            StrItemName = "0700 紙くず"
                            SngX = 11
                            SngY = 16
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 28
                            StrItemName = "0800 木くず"
                            SngX = 11
                            SngY = 17
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 29
                            StrItemName = "0900 繊維くず"
                            SngX = 11
                            SngY = 18
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 30
                            StrItemName = "1000 動植物性残さ"
                            SngX = 11
                            SngY = 19
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 31
                            StrItemName = "1100 ゴムくず"
                            SngX = 11
                            SngY = 20
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 32
                            ' Indices 32 to 44 form the second check-box column at X 23. It runs
                            ' down the same rows, Y 10 to 20, as the first column.
                            StrItemName = "1200 金属くず"
                            SngX = 23
                            SngY = 10
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 33
                            StrItemName = "1300 ガラス・コンクリート・陶磁器くず"
                            SngX = 23
                            SngY = 11
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 34
                            StrItemName = "1400 鉱さい"
                            SngX = 23
                            SngY = 12
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 35
                            StrItemName = "1500 がれき類"
                            SngX = 23
                            SngY = 13
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 36
                            StrItemName = "1600 家畜のふん尿"
                            SngX = 23
                            SngY = 14
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 37
                            StrItemName = "1700 家畜の死体"
                            SngX = 23
                            SngY = 15
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 38
                            StrItemName = "1800 ばいじん"
                            SngX = 23
                            SngY = 16
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 39
                            StrItemName = "1900 13号廃棄物"
                            SngX = 23
                            SngY = 17
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 40
                            StrItemName = "4000 動物系固形不要物"
                            SngX = 23
                            SngY = 18
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 41
                            ' The two extra items at the bottom of the second column come in
                            ' pairs. The check box sits at X 23, and its free-text label sits at X
                            ' 25 on the same row with width 9. Indices 41/42 use Y 19 and 43/44
                            ' use Y 20.
                            StrItemName = "普通の産業廃棄物の追加項目1"
                            SngX = 23
                            SngY = 19
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 42
                            StrItemName = "普通の産業廃棄物の追加項目1の名前"
                            SngX = 25
                            SngY = 19
                            StrSampleData = "追加項目1の名前"
                            SngWidthCount = 9
                        Case 43
                            StrItemName = "普通の産業廃棄物の追加項目2"
                            SngX = 23
                            SngY = 20
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 44
                            StrItemName = "普通の産業廃棄物の追加項目2の名前"
                            SngX = 25
                            SngY = 20
                            StrSampleData = "追加項目2の名前"
                            SngWidthCount = 9
                        Case 45
                            ' The header check box for the second group sits at X 39.2 on row Y 9.
                            ' That is the row used by the first group's header at X 15.2. Its
                            ' boxes then fill columns at X 35 (indices 46 to 56, Y 10 to 20) and X
                            ' 47 (57 onward).
                            StrItemName = "種類(特別管理産業廃棄物)"
                            SngX = 39.2
                            SngY = 9
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 46
                            StrItemName = "7000 引火性廃油"
                            SngX = 35
                            SngY = 10
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 47
                            StrItemName = "7010 引火性廃油(有害)"
                            SngX = 35
                            SngY = 11
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 48
                            StrItemName = "7100 強酸"
                            SngX = 35
                            SngY = 12
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 49
                            StrItemName = "7110 強酸(有害)"
                            SngX = 35
                            SngY = 13
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 50
                            StrItemName = "7200 強アルカリ"
                            SngX = 35
                            SngY = 14
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 51
                            StrItemName = "7210 強アルカリ(有害)"
                            SngX = 35
                            SngY = 15
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 52
                            StrItemName = "7300 感染性廃棄物"
                            SngX = 35
                            SngY = 16
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 53
                            StrItemName = "7410 PCB等"
                            SngX = 35
                            SngY = 17
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 54
                            StrItemName = "7421 廃石綿等"
                            SngX = 35
                            SngY = 18
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 55
                            StrItemName = "7422 指定下水汚泥"
                            SngX = 35
                            SngY = 19
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 56
                            StrItemName = "7423 鉱さい(有害)"
                            SngX = 35
                            SngY = 20
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 57
                            StrItemName = "7424 燃えがら(有害)"
                            SngX = 47
                            SngY = 10
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 58
                            StrItemName = "7425 廃油(有害)"
                            SngX = 47
                            SngY = 11
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 59
                            StrItemName = "7426 汚泥(有害)"
                            SngX = 47
                            SngY = 12
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 60
                            StrItemName = "7427 廃酸(有害)"
                            SngX = 47
                            SngY = 13
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 61
                            StrItemName = "7428 廃アルカリ(有害)"
                            SngX = 47
                            SngY = 14
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 62
                            StrItemName = "7429 ばいじん(有害)"
                            SngX = 47
                            SngY = 15
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 63
                            StrItemName = "7430 13号廃棄物(有害)"
                            SngX = 47
                            SngY = 16
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 159
                            ' Index 159 is listed here, between 63 and 64, because it belongs to
                            ' the X 47 column at Y 17, just below index 63 at Y 16. Its slot in
                            ' EntryItems is still 159, since only the Case value sets the index.
                            StrItemName = "7440 廃水銀等"
                            SngX = 47
                            SngY = 17
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 64
                            ' Index 64 has the same coordinates, X 47 and Y 17, as index 159
                            ' above, so both check boxes are placed at one spot. Indices 66 to 71
                            ' continue the column at Y 18 to 20, with their text labels at X 49,
                            ' width 9.
                            StrItemName = "特別管理産業廃棄物の追加項目1"
                            SngX = 47
                            SngY = 17
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 65
                            StrItemName = "特別管理産業廃棄物の追加項目1の名前"
                            SngX = 49
                            SngY = 17
                            StrSampleData = "追加項目1の名前"
                            SngWidthCount = 9
                        Case 66
                            StrItemName = "特別管理産業廃棄物の追加項目2"
                            SngX = 47
                            SngY = 18
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 67
                            StrItemName = "特別管理産業廃棄物の追加項目2の名前"
                            SngX = 49
                            SngY = 18
                            StrSampleData = "追加項目2の名前"
                            SngWidthCount = 9
                        Case 68
                            StrItemName = "特別管理産業廃棄物の追加項目3"
                            SngX = 47
                            SngY = 19
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 69
                            StrItemName = "特別管理産業廃棄物の追加項目3の名前"
                            SngX = 49
                            SngY = 19
                            StrSampleData = "追加項目3の名前"
                            SngWidthCount = 9
                        Case 70
                            StrItemName = "特別管理産業廃棄物の追加項目4"
                            SngX = 47
                            SngY = 20
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 71
                            StrItemName = "特別管理産業廃棄物の追加項目4の名前"
                            SngX = 49
                            SngY = 20
                            StrSampleData = "追加項目4の名前"
                            SngWidthCount = 9
                        Case 72
                            ' The quantity and packing entries form a two-by-two grid. Quantity is
                            ' at X 59 and packing at X 72, each 12 wide, on rows Y 9.9 and 10.9.
                            ' The waste name below them spans width 26 at Y 12.8.
                            StrItemName = "数量(及び単位)(上段)"
                            SngX = 59
                            SngY = 9.9
                            StrSampleData = "9999"
                            SngWidthCount = 12
                        Case 73
                            StrItemName = "数量(及び単位)(下段)"
                            SngX = 59
                            SngY = 10.9
                            StrSampleData = "9999"
                            SngWidthCount = 12
                        Case 74
                            StrItemName = "荷姿(上段)"
                            SngX = 72
                            SngY = 9.9
                            StrSampleData = "* 荷姿(上段) *"
                            SngWidthCount = 12
                        Case 75
                            StrItemName = "荷姿(下段)"
                            SngX = 72
                            SngY = 10.9
                            StrSampleData = "* 荷姿(下段) *"
                            SngWidthCount = 12
                        Case 76
                            StrItemName = "産業廃棄物の名称"
                            SngX = 59
                            SngY = 12.8
                            StrSampleData = "* 産業廃棄物の名称 *"
                            SngWidthCount = 26
                        Case 77
                            ' This is an X-mark entry. Its origin is X 58.5, Y 14.2, with width
                            ' 12.5 and row value 2.4, giving ends at X 71 and Y 16.6. That range
                            ' contains the two text rows at indices 78 and 79 (X 59, Y 14.8 and
                            ' 15.8), but not the X 72 column of indices 80 and 81.
                            StrItemName = "有害物質等の斜線"
                            SngX = 58.5
                            SngY = 14.2
                            StrSampleData = "1"
                            SngWidthCount = 12.5
                            SngPrintRowWidth = 2.4
                            SngWidthSpace = 0.5
                            IntItemSubStyle = 1
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 78
                            StrItemName = "有害物質等(上段)"
                            SngX = 59
                            SngY = 14.8
                            StrSampleData = "* 有害物質等(上段) *"
                            SngWidthCount = 12
                        Case 79
                            StrItemName = "有害物質等(下段)"
                            SngX = 59
                            SngY = 15.8
                            StrSampleData = "* 有害物質等(下段) *"
                            SngWidthCount = 12
                        Case 80
                            StrItemName = "処分方法(上段)"
                            SngX = 72
                            SngY = 14.8
                            StrSampleData = "* 処分方法(上段) *"
                            SngWidthCount = 12
                        Case 81
                            StrItemName = "処分方法(下段)"
                            SngX = 72
                            SngY = 15.8
                            StrSampleData = "* 処分方法(下段) *"
                            SngWidthCount = 12
                        Case 82
                            ' X 58.5 plus width 25.5 is 84, and Y 17.2 plus row 3.3 is 20.5. That
                            ' range covers the remark rows 83 to 85 (Y 17.7 to 19.7) and the check
                            ' boxes 160 to 162 (Y 18.2 to 20.2), but not index 163 at Y 21.2.
                            StrItemName = "備考・通信欄の斜線"
                            SngX = 58.5
                            SngY = 17.2
                            StrSampleData = "1"
                            SngWidthCount = 25.5
                            SngPrintRowWidth = 3.3
                            SngWidthSpace = 0.5
                            IntItemSubStyle = 1
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 164
                            ' Index 164 starts at the same origin as index 82, with a row value of
                            ' 9.3 instead of 3.3. Y 17.2 plus 9.3 is 26.5, so its range also
                            ' covers index 163 and the second set of remark rows, 165 to 167 at Y
                            ' 23 to 25.
                            StrItemName = "備考・通信欄の斜線2"
                            SngX = 58.5
                            SngY = 17.2
                            StrSampleData = "1"
                            SngWidthCount = 25.5
                            SngPrintRowWidth = 9.3
                            SngWidthSpace = 0.5
                            IntItemSubStyle = 1
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 160
                            ' Indices 160 to 163 are a column of check boxes at X 59, one per row
                            ' from Y 18.2 to 21.2. They fall within the X 59 range used by the
                            ' remark text rows 83 to 85, offset half a row from them.
                            StrItemName = "水銀使用製品産業廃棄物"
                            SngX = 59
                            SngY = 18.2
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 161
                            StrItemName = "水銀含有ばいじん等"
                            SngX = 59
                            SngY = 19.2
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 162
                            StrItemName = "石綿含有産業廃棄物"
                            SngX = 59
                            SngY = 20.2
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 163
                            StrItemName = "特定産業廃棄物"
                            SngX = 59
                            SngY = 21.2
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 83
                            ' Three remark rows of width 23 sit at X 59, one unit apart from Y
                            ' 17.7. Indices 165 to 167 below repeat the same names at Y 23 to 25,
                            ' so a lookup by Str_ItemName alone cannot tell the two sets apart;
                            ' the index can.
                            StrItemName = "備考・通信欄(上段)"
                            SngX = 59
                            SngY = 17.7
                            StrSampleData = "* 備考・通信欄(上段) *"
                            SngWidthCount = 23
                        Case 84
                            StrItemName = "備考・通信欄(中段)"
                            SngX = 59
                            SngY = 18.7
                            StrSampleData = "* 備考・通信欄(中段) *"
                            SngWidthCount = 23
                        Case 85
                            StrItemName = "備考・通信欄(下段)"
                            SngX = 59
                            SngY = 19.7
                            StrSampleData = "* 備考・通信欄(下段) *"
                            SngWidthCount = 23
                        Case 165
                            StrItemName = "備考・通信欄(上段)"
                            SngX = 59
                            SngY = 23
                            StrSampleData = "* 備考・通信欄(上段) *"
                            SngWidthCount = 23
                        Case 166
                            StrItemName = "備考・通信欄(中段)"
                            SngX = 59
                            SngY = 24
                            StrSampleData = "* 備考・通信欄(中段) *"
                            SngWidthCount = 23
                        Case 167
                            StrItemName = "備考・通信欄(下段)"
                            SngX = 59
                            SngY = 25
                            StrSampleData = "* 備考・通信欄(下段) *"
                            SngWidthCount = 23

                        Case 86
                            BlnPrint = False
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' The block headed by index 86 holds two check boxes at X 11 (Y 21.8
                            ' and 22.8). Beside them, two X marks and two text rows start at X 28.
                            StrItemName = "中間処理産業廃棄物"
                        Case 87
                            StrItemName = "帳簿記載のとおり"
                            SngX = 11
                            SngY = 21.8
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 88
                            StrItemName = "当欄記載のとおり"
                            SngX = 11
                            SngY = 22.8
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 89
                            ' X 28 plus width 56 is 84, and Y 21 plus row 2.5 is 23.5. That range
                            ' covers text rows 90 and 91 at Y 21.7 and 22.7. Index 158 below is a
                            ' narrower stroke from the same X: 28 plus 29 is 57, and 21.5 plus 2.1
                            ' is 23.6.
                            StrItemName = "斜線"
                            SngX = 28
                            SngY = 21
                            StrSampleData = "1"
                            SngWidthCount = 56
                            SngPrintRowWidth = 2.5
                            SngWidthSpace = 0.5
                            IntItemSubStyle = 1
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 158
                            StrItemName = "中間処理産業廃棄物の斜線2"
                            SngX = 28
                            SngY = 21.5
                            StrSampleData = "1"
                            SngWidthCount = 29
                            SngPrintRowWidth = 2.1
                            SngWidthSpace = 0.5
                            IntItemSubStyle = 1
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 90
                            ' Both text rows in this block use the full width 56 from X 28, the
                            ' same span as the X mark at index 89.
                            StrItemName = "管理票交付者(処分委託者)の氏名又は名称"
                            SngX = 28
                            SngY = 21.7
                            StrSampleData = "* 管理票交付者 *"
                            SngWidthCount = 56
                        Case 91
                            StrItemName = "管理票の交付番号(登録番号)"
                            SngX = 28
                            SngY = 22.7
                            StrSampleData = "9999999999"
                            SngWidthCount = 56
                        Case 92
                            BlnPrint = False
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' This block mirrors the one above it. Two check boxes sit at X 11 (Y
                            ' 24.8 and 25.8), and three full-width text rows run at X 28 from Y
                            ' 23.8 to 25.8. No X mark is defined for this block.
                            StrItemName = "最終処分の場所"
                        Case 93
                            StrItemName = "委託契約書記載のとおり"
                            SngX = 11
                            SngY = 24.8
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 94
                            StrItemName = "当欄記載のとおり"
                            SngX = 11
                            SngY = 25.8
                            StrSampleData = "1"
                            SngWidthCount = 0.8
                            SngPrintRowWidth = 0.6
                            SngWidthSpace = 0.4
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 95
                            StrItemName = "名称"
                            SngX = 28
                            SngY = 23.8
                            StrSampleData = "* 最終処分場所名 *"
                            SngWidthCount = 56
                        Case 96
                            StrItemName = "所在地"
                            SngX = 28
                            SngY = 24.8
                            StrSampleData = "* 最終処分場所の所在地 *"
                            SngWidthCount = 56
                        Case 97
                            StrItemName = "電話番号"
                            SngX = 28
                            SngY = 25.8
                            StrSampleData = "000-000-0000"
                            SngWidthCount = 56

                        Case 98
                            BlnPrint = False
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' The lower half of the form starts here. Four blocks of identical
                            ' shape are laid out as a two-by-two grid: indices 98 and 112 on the
                            ' left at X 10.5/12, indices 105 and 119 on the right at X 50.5/52.
                            ' The upper pair sits at Y 27.1 to 30.8 and the lower pair at Y 32 to
                            ' 35.7.
                            StrItemName = "運搬受託者"
                        Case 99
                            ' Each of the four grid blocks starts with an X mark of width 34 and
                            ' row 4.3. Here, Y 27.1 plus 4.3 is 31.4 and X 10.5 plus 34 is 44.5.
                            ' That range contains the name, postal code, phone and two address
                            ' rows (Y 27.7 to 30.8) whose fields start at X 12 and end at 43 with
                            ' width 31.
                            StrItemName = "斜線"
                            SngX = 10.5
                            SngY = 27.1
                            StrSampleData = "1"
                            SngWidthCount = 34
                            SngPrintRowWidth = 4.3
                            SngWidthSpace = 0.5
                            IntItemSubStyle = 1
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 100
                            StrItemName = "名称"
                            ' The name, postal-code, phone and address rows of this block step by
                            ' about one unit from Y 27.7. The postal code is at X 16 and the phone
                            ' at X 31, on the same row.
                            SngX = 12
                            SngY = 27.7
                            StrSampleData = "* 運搬受託者名 *"
                            SngWidthCount = 31
                        Case 101
                            StrItemName = "郵便番号"
                            SngX = 16
                            SngY = 28.8
                            StrSampleData = "999-9999"

                        Case 102
                            StrItemName = "電話番号"
                            SngX = 31
                            SngY = 28.8
                            StrSampleData = "000-000-0000"
                            SngWidthCount = 14
                        Case 103
                            StrItemName = "住所(上段)"
                            SngX = 12
                            SngY = 29.8
                            StrSampleData = "* 運搬受託者の住所(上段) *"
                            SngWidthCount = 31
                        Case 104
                            StrItemName = "住所(下段)"
                            SngX = 12
                            SngY = 30.8
                            StrSampleData = "* 運搬受託者の住所(下段) *"
                            SngWidthCount = 31

                        Case 105
                            BlnPrint = False
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' This block is the right-hand copy of indices 98 to 104. Every X
                            ' value is shifted by 40 (10.5 to 50.5, 12 to 52), apart from the
                            ' postal code and phone at 57 and 71. The Y values are unchanged.
                            StrItemName = "運搬先の事業場(処分事業場)"
                        Case 106
                            StrItemName = "斜線"
                            SngX = 50.5
                            SngY = 27.1
                            StrSampleData = "1"
                            SngWidthCount = 34
                            SngPrintRowWidth = 4.3
                            SngWidthSpace = 0.5
                            IntItemSubStyle = 1
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 107
                            StrItemName = "名称"
                            SngX = 52
                            SngY = 27.7
                            StrSampleData = "* 運搬先の事業場の名称 *"
                            SngWidthCount = 31
                        Case 108
                            StrItemName = "郵便番号"
                            SngX = 57
                            SngY = 28.8
                            StrSampleData = "999-9999"
                        Case 109
                            StrItemName = "電話番号"
                            SngX = 71
                            SngY = 28.8
                            StrSampleData = "000-000-0000"
                            SngWidthCount = 14
                        Case 110
                            StrItemName = "所在地(上段)"
                            SngX = 52
                            SngY = 29.8
                            StrSampleData = "* 運搬先の事業場所在地(上段) *"
                            SngWidthCount = 31
                        Case 111
                            StrItemName = "所在地(下段)"
                            SngX = 52
                            SngY = 30.8
                            StrSampleData = "* 運搬先の事業場所在地(下段) *"
                            SngWidthCount = 31

                        Case 112
                            BlnPrint = False
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' This block is the left-hand copy of indices 98 to 104, moved down by
                            ' 4.9 (27.1 to 32, 27.7 to 32.6). The X values are kept.
                            StrItemName = "処分受託者"
                        Case 113
                            StrItemName = "斜線"
                            SngX = 10.5
                            SngY = 32
                            StrSampleData = "1"
                            SngWidthCount = 34
                            SngPrintRowWidth = 4.3
                            SngWidthSpace = 0.5
                            IntItemSubStyle = 1
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 114
                            StrItemName = "名称"
                            SngX = 12
                            SngY = 32.6
                            StrSampleData = "* 処分受託者の名称 *"
                            SngWidthCount = 31
                        Case 115
                            StrItemName = "郵便番号"
                            SngX = 16
                            SngY = 33.7
                            StrSampleData = "999-9999"
                        Case 116
                            StrItemName = "電話番号"
                            SngX = 31
                            SngY = 33.7
                            StrSampleData = "000-000-0000"
                            SngWidthCount = 14
                        Case 117
                            StrItemName = "住所(上段)"
                            SngX = 12
                            SngY = 34.7
                            StrSampleData = "* 処分受託者の住所(上段) *"
                            SngWidthCount = 31
                        Case 118
                            StrItemName = "住所(下段)"
                            SngX = 12
                            SngY = 35.7
                            StrSampleData = "* 処分受託者の住所(下段) *"
                            SngWidthCount = 31

                        Case 119
                            BlnPrint = False
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' This block is the right-hand copy of indices 112 to 118, using the
                            ' same X shift as indices 105 to 111.
                            StrItemName = "積替え又は保管"
                        Case 120
                            StrItemName = "斜線"
                            SngX = 50.5
                            SngY = 32
                            StrSampleData = "1"
                            SngWidthCount = 34
                            SngPrintRowWidth = 4.3
                            SngWidthSpace = 0.5
                            IntItemSubStyle = 1
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 121
                            StrItemName = "名称"
                            SngX = 52
                            SngY = 32.6
                            StrSampleData = "* 積替え又は保管の名称 *"
                            SngWidthCount = 31
                        Case 122
                            StrItemName = "郵便番号"
                            SngX = 57
                            SngY = 33.7
                            StrSampleData = "999-9999"
                        Case 123
                            StrItemName = "電話番号"
                            SngX = 71
                            SngY = 33.7
                            StrSampleData = "000-000-0000"
                            SngWidthCount = 14
                        Case 124
                            StrItemName = "所在地(上段)"
                            SngX = 52
                            SngY = 34.7
                            StrSampleData = "積替え又は保管の所在地(上段)"
                            SngWidthCount = 31
                        Case 125
                            StrItemName = "所在地(下段)"
                            SngX = 52
                            SngY = 35.7
                            StrSampleData = "積替え又は保管の所在地(下段)"
                            SngWidthCount = 31

                        Case 126
                            BlnPrint = False
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            StrItemName = "運搬の受託"
                        Case 127
                            ' The X mark at index 127 starts at the same origin, X 21 and Y 37, as
                            ' the name field at index 128. Y 37 plus row 1.9 is 38.9, so its range
                            ' also covers index 129 at Y 38. X 21 plus 27 is 48, one past the
                            ' width-26 text fields.
                            StrItemName = "斜線"
                            SngX = 21
                            SngY = 37
                            StrSampleData = "1"
                            SngWidthCount = 27
                            SngPrintRowWidth = 1.9
                            SngWidthSpace = 0.5
                            IntItemSubStyle = 1
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 128
                            StrItemName = "受託者の氏名"
                            SngX = 21
                            SngY = 37
                            StrSampleData = "受託者の氏名"
                            SngWidthCount = 26

                        Case 129
                            StrItemName = "運搬担当者の氏名"
                            SngX = 21
                            SngY = 38
                            StrSampleData = "運搬担当者の氏名"
                            SngWidthCount = 26
                        Case 130
                            ' Only the year of each completion date uses Style_Width with width 4
                            ' and right alignment. The month and day at indices 131 and 132 keep
                            ' the default Style_Width with left alignment and width 1.5, unlike
                            ' the fixed-count month and day at indices 2 and 3.
                            StrItemName = "運搬終了年"
                            SngX = 59.5
                            SngY = 38.3
                            StrSampleData = "9999"
                            IntPrintStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            SngWidthCount = 4
                            IntWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 131
                            StrItemName = "運搬終了月"
                            SngX = 64.3
                            SngY = 38.3
                            StrSampleData = "99"
                            SngWidthCount = 1.5
                        Case 132
                            StrItemName = "運搬終了日"
                            SngX = 66.7
                            SngY = 38.3
                            StrSampleData = "99"
                            SngWidthCount = 1.5
                        Case 133
                            ' The amount field on the right of this block is 9 wide at X 75.5. It
                            ' sits 0.3 above the date row at Y 38.3 and aligns with the name row
                            ' at Y 38.
                            StrItemName = "有価物拾集量"
                            SngX = 75.5
                            SngY = 38
                            StrSampleData = "9999"
                            SngWidthCount = 9
                        Case 134
                            BlnPrint = False
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' This block repeats the layout of indices 126 to 133 (X mark, two
                            ' name rows, a year/month/day date) 2.5 lower. It then adds a second
                            ' date at X 75.5, 80.5 and 82.5 on the same row Y 40.8.
                            StrItemName = "処分の委託"
                        Case 135
                            StrItemName = "斜線"
                            SngX = 21
                            SngY = 39.5
                            StrSampleData = "1"
                            SngWidthCount = 27
                            SngPrintRowWidth = 1.9
                            SngWidthSpace = 0.5
                            IntItemSubStyle = 1
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 136
                            StrItemName = "受託者の氏名"
                            SngX = 21
                            SngY = 39.5
                            StrSampleData = "* 受託者名 *"
                            SngWidthCount = 26

                        Case 137
                            StrItemName = "処分担当者の氏名"
                            SngX = 21
                            SngY = 40.5
                            StrSampleData = "* 処分担当者名 *"
                            SngWidthCount = 26
                        Case 138
                            StrItemName = "処分終了年"
                            SngX = 59.5
                            SngY = 40.8
                            StrSampleData = "9999"
                            IntPrintStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            SngWidthCount = 4
                            IntWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 139
                            StrItemName = "処分終了月"
                            SngX = 64.3
                            SngY = 40.8
                            StrSampleData = "99"
                            SngWidthCount = 1.5
                        Case 140
                            StrItemName = "処分終了日"
                            SngX = 66.7
                            SngY = 40.8
                            StrSampleData = "99"
                            SngWidthCount = 1.5
                        Case 141
                            ' The second date uses the same width rules as the first: 4 and
                            ' right-aligned for the year, default 1.5 for month and day. Its month
                            ' and day are spaced 5 and 2 apart instead of 4.8 and 2.4.
                            StrItemName = "最終処分終了年"
                            SngX = 75.5
                            SngY = 40.8
                            StrSampleData = "9999"
                            IntPrintStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            SngWidthCount = 4
                            IntWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 142
                            StrItemName = "最終処分終了月"
                            SngX = 80.5
                            SngY = 40.8
                            StrSampleData = "99"
                            SngWidthCount = 1.5
                        Case 143
                            StrItemName = "最終処分終了日"
                            SngX = 82.5
                            SngY = 40.8
                            StrSampleData = "99"
                            SngWidthCount = 1.5

                        Case 144
                            BlnPrint = False
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' Three full-line text rows of width 48 sit at X 12, from Y 42.6 to
                            ' 44.6. This is the widest left-side field width in the lower half.
                            StrItemName = "最終処分を行った場所"
                        Case 145
                            StrItemName = "名称"
                            SngX = 12
                            SngY = 42.6
                            StrSampleData = "* 最終処分場所名 *"
                            SngWidthCount = 48
                        Case 146
                            StrItemName = "住所"
                            SngX = 12
                            SngY = 43.6
                            StrSampleData = "* 最終処分場所の住所 *"
                            SngWidthCount = 48
                        Case 147
                            StrItemName = "電話番号"
                            SngX = 12
                            SngY = 44.6
                            StrSampleData = "000-000-0000"
                            SngWidthCount = 48
                        Case 148
                            BlnPrint = False
                            CurItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' This heading opens the last block: three year/month/day dates
                            ' stacked at X 71, 77.5 and 81.5. The dates sit on rows Y 42.4, 44.2
                            ' and 45.9, so the gaps are 1.8 and 1.7 rather than equal.
                            StrItemName = "照合確認"
                        Case 149
                            StrItemName = "B2票(年)"
                            SngX = 71
                            SngY = 42.4
                            StrSampleData = "9999"
                            IntPrintStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            SngWidthCount = 4
                            IntWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 150
                            StrItemName = "B2票(月)"
                            SngX = 77.5
                            SngY = 42.4
                            StrSampleData = "99"
                            ' Month and day here are width 2, not the 1.5 used by the completion
                            ' dates. They are placed 4 apart at X 77.5 and 81.5.
                            SngWidthCount = 2
                        Case 151
                            StrItemName = "B2票(日)"
                            SngX = 81.5
                            SngY = 42.4
                            StrSampleData = "99"
                            SngWidthCount = 2
                        Case 152
                            StrItemName = "D 票(年)"
                            SngX = 71
                            SngY = 44.2
                            StrSampleData = "9999"
                            IntPrintStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            SngWidthCount = 4
                            IntWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 153
                            StrItemName = "D 票(月)"
                            SngX = 77.5
                            SngY = 44.2
                            StrSampleData = "99"
                            SngWidthCount = 2
                        Case 154
                            StrItemName = "D 票(日)"
                            SngX = 81.5
                            SngY = 44.2
                            StrSampleData = "99"
                            SngWidthCount = 2
                        Case 155
                            StrItemName = "E 票(年)"
                            SngX = 71
                            SngY = 45.9
                            StrSampleData = "9999"
                            IntPrintStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                            SngWidthCount = 4
                            IntWidthAlign = NSDClass.NSD_HorizontalAlignment.Right
                        Case 156
                            StrItemName = "E 票(月)"
                            SngX = 77.5
                            SngY = 45.9
                            StrSampleData = "99"
                            SngWidthCount = 2
                        Case 157
                            StrItemName = "E 票(日)"
                            SngX = 81.5
                            SngY = 45.9
                            StrSampleData = "99"
                            SngWidthCount = 2
                        ' The first index with no branch ends the loop before anything is stored
                        ' for it. With branches 0 to 167 all present, that happens at 168, one
                        ' past the array's last slot.
                        Case Else
                            Exit Do
                    End Select
                    ' A fresh item object is created for each slot, so no two slots share an
                    ' instance. Every field is then written from the working variables, including
                    ' those left at their defaults.
                    ClsRef_PPI.EntryItems(IntCount) = New NSDPrinterPrintInfo.NSDPPI_ItemInfo
                    With ClsRef_PPI.EntryItems(IntCount)
                        ' The names are stored as written above and need not be unique. For
                        ' example, several slots carry the same name text, such as the
                        ' heading-relative names at indices 8, 14, 95 and 100.
                        .Str_ItemName = StrItemName
                        .Int_ItemStyle = CurItemStyle
                        .Bln_Print = BlnPrint
                        .Sng_Print_X = SngX
                        .Sng_Print_Y = SngY
                        .Sng_Print_Hosei_X = SngHoseiX
                        .Sng_Print_Hosei_Y = SngHoseiY
                        .Int_HorizontalSettingStyle = IntPrintStyle
                        .Sng_Print_Width_Count = SngWidthCount
                        .Int_Print_Width_Align = IntWidthAlign
                        .Int_Print_FixCount = IntFixCount
                        .Int_Print_FixCount_Align = IntFixAlign
                        .Sng_Print_Width_Space = SngWidthSpace
                        .Int_ItemSubStyle = IntItemSubStyle
                        ' The row value set by the branches (1 by default, 0.6 for check marks,
                        ' larger for X marks) is stored in the row-count field.
                        .Sng_Print_Row_Count = SngPrintRowWidth
                        .Int_Print_Row_Align = IntPrintRowAlign

                        ' Entries without their own font store Nothing, which is every slot except
                        ' 4. Slot 4 stores the result of Clone on the resized font rather than the
                        ' working variable itself.
                        If Cls_EachFont Is Nothing = True Then
                            .Cls_Font = Nothing
                        Else
                            .Cls_Font = Cls_EachFont.Clone
                        End If
                        ' Sample text is set for every slot except the Style_Name headings, which
                        ' keep Nothing.
                        .Str_SampleData = StrSampleData

                    End With
                    ' The increment comes after the store, so the next pass builds the following
                    ' slot. The loop ends only through Case Else at 168.
                    IntCount += 1
                Loop

            Catch ex As Exception
                '処理しない
            End Try
        End Sub

    End Class

End Class
