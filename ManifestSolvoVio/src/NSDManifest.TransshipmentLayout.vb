Option Strict On
Option Explicit On
Imports NSD = Manifest_SolvoVio.NSDClass.NSD_FontInfo
Imports NSDClass
Partial Public Class NSDManifest
    Implements System.ICloneable

#Region "印刷イメージ用関連"
    Partial Public Class NSDManifest_IndustrialWaste_A_Transshipment
        Implements IDisposable
        ''' <summary>
        ''' 産業廃棄物管理票(マニフェストpaper)
        ''' A票、B2、B4、B6票共通
        ''' </summary>
        ''' <param name="ClsRef_PPI">NSD_P_LayoutInfoを指定</param>
        ''' <remarks></remarks>
        Public Sub Init_ManifestIndustrialWaste_A_Transshipment_Data_Item(ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo)
            ' Fills EntryItems with the 148 items of the manifest layout, one per Case, in a fixed
            ' order from the issue date down to the E-copy check date. The array index is each
            ' item's only identity.
            Try
                ' ClsRef_PPI is ByRef so that a layout created here for a Nothing argument reaches
                ' the caller. An existing layout is kept, and only its EntryItems are rebuilt.
                If ClsRef_PPI Is Nothing = True Then
                    ' The new layout is assigned to the ByRef parameter itself, so the caller's
                    ' variable refers to it once the method returns. Apart from EntryItems, this
                    ' method sets none of the layout's fields, whether the layout is new or passed
                    ' in.
                    ClsRef_PPI = New NSDPrinterPrintInfo.NSD_P_LayoutInfo
                End If
                ' MaxLoopCount is the upper bound of EntryItems, so the array holds 148 slots, 0
                ' through 147. It must equal the highest Case number. A Case above it would index
                ' past the array. A bound above the last Case would leave the trailing slots
                ' Nothing, because the loop stops at the first index that has no Case.
                Const MaxLoopCount As Integer = 147
                ' ReDim without Preserve replaces any earlier EntryItems array, so calling this
                ' again discards every item a previous call stored.
                ReDim ClsRef_PPI.EntryItems(MaxLoopCount)
                ' ClsF is read in one place only: Case 4 clones the issue-number font from it. It
                ' is taken once, before the loop, so every pass reads the same ClsF however many
                ' items are built.
                Dim ClsF As New NSDClass.NSD_FontInfo.NSDFontInfo
                ' Clone is called on Cls_AllFont, so Cls_AllFont must not be Nothing when an
                ' existing layout is passed in.
                ClsF = CType(ClsRef_PPI.Cls_AllFont.Clone, NSD.NSDFontInfo)

                ' LoopCounter is both the Select Case key and the EntryItems index, so pass n
                ' builds Case n and stores it in slot n. An exception anywhere inside the Try, for
                ' example from the Cls_AllFont.Clone call, lands in the empty Catch. The method
                ' then returns without raising an error, and every slot not yet reached stays
                ' Nothing.
                Dim LoopCounter As Integer = 0
                ' Every local below is declared with an initializer inside the loop, so each pass
                ' starts from the same defaults. Those defaults are: printed, Style_Data,
                ' Style_Width, left aligned, row height 1, top aligned, no fixed count, and
                ' spacing and correction of 0. Each Case sets only what differs, and nothing set
                ' for one item carries over to the next.
                Do
                    ' The store step after the Select checks ClsFontInfo for Nothing to choose
                    ' between an empty Cls_Font and a cloned one. A Case that needs its own font
                    ' must therefore assign a non-Nothing object to it.
                    Dim ClsFontInfo As NSD.NSDFontInfo = Nothing
                    ' itemName becomes Str_ItemName, and every Case from 0 to 147 assigns it, so
                    ' no stored entry has a Nothing name. Names are not unique: 名称 alone is stored
                    ' at slots 8, 14, 40, 49, 56, 65, 72, 81 and 88.
                    Dim itemName As String = Nothing
                    ' SampleData becomes Str_SampleData. The 20 header Cases never set it, so
                    ' those entries store Nothing. Every check-mark and X-mark Case sets "1". Text
                    ' Cases set a placeholder shaped like the expected value, such as "999-9999"
                    ' for postal codes or "9999" for years.
                    Dim SampleData As String = Nothing
                    ' Print becomes Bln_Print. Apart from the 20 headers, Case 4 is the only Case
                    ' that sets it False. 交付番号 is therefore stored with a position, a sample and a
                    ' font but flagged not to print.
                    Dim Print As Boolean = True   '印刷するかしないか
                    ' ItemStyle becomes Int_ItemStyle. Four values occur: Style_Data by default,
                    ' Style_Name for the headers, Style_PrintCheckMark for the tick boxes and
                    ' Style_PrintX_Mark for the crosses. Each Case that needs a non-default style
                    ' sets it explicitly.
                    Dim ItemStyle As NSDClass.NSD_PrintOutItem_Style = _
                        NSD_PrintOutItem_Style.Style_Data  '基本データ
                    ' Sng_H_X and Sng_H_Y become Sng_Print_X and Sng_Print_Y. They share units
                    ' with the widths in Sng_H_CountW, so an end point is position plus width: an
                    ' item at X 12 with width 31 ends at 43.
                    Dim Sng_H_X As Single = 0
                    ' Y rises through the layout from the issue rows at 2.2 and 2.9 to the E 票
                    ' check date at 52.2, the largest Y of any item.
                    Dim Sng_H_Y As Single = 0
                    ' HorizontalSetStyle becomes Int_HorizontalSettingStyle. Only Cases 2, 3, 4
                    ' and 5 choose Style_FixInputCount. Every other item keeps or restates
                    ' Style_Width, and the fixed-count fields stay at their defaults for those
                    ' items.
                    Dim HorizontalSetStyle As NSD_Print_Horizontal_Setting_Style = _
                        NSD_Print_Horizontal_Setting_Style.Style_Width
                    ' Sng_H_CountW becomes Sng_Print_Width_Count. Text items use it as the field
                    ' width and the mark styles as the mark's width. It stays 0 for every header,
                    ' every postal code, the fixed-count month, day and 整理番号 items, and the
                    ' check-date months and days.
                    Dim Sng_H_CountW As Single = 0
                    ' Int_H_WAlign becomes Int_Print_Width_Align. It is Right only for the year
                    ' items that restate Style_Width: the issue year, the three completion years,
                    ' the disposal and final-disposal years, and the five check-date years. Every
                    ' other item stays Left.
                    Dim Int_H_WAlign As NSD_HorizontalAlignment = _
                        NSD_HorizontalAlignment.Left
                    ' Int_H_Fix_count becomes Int_Print_FixCount. It is 2 in Cases 2 and 3, 8 in
                    ' Case 5, and 0 everywhere else.
                    Dim Int_H_Fix_count As Integer = 0
                    ' Int_H_FxAlign becomes Int_Print_FixCount_Align. Cases 2, 3 and 5 set it to
                    ' Right, and all other items keep Left.
                    Dim Int_H_FxAlign As NSD_HorizontalAlignment = _
                        NSD_HorizontalAlignment.Left
                    ' Sng_H_SpaceW becomes Sng_Print_Width_Space. The values used are 1 for Cases
                    ' 2, 3 and 5, 1.5 for Case 4, 0.4 for every check box and 0.5 for every X
                    ' mark. Plain text items keep 0.
                    Dim Sng_H_SpaceW As Single = 0
                    ' Sng_V_RowH becomes Sng_Print_Row_Count. Text items keep one row and check
                    ' boxes use 0.6. X marks use 1.3 (Cases 25 and 31), 4.3 (the carrier,
                    ' destination and 処分受託者 sections) or 1.8 (the commission rows).
                    Dim Sng_V_RowH As Single = 1
                    ' Int_V_RowHF becomes Int_Print_Row_Align. No Case assigns it, so every entry
                    ' is stored top aligned.
                    Dim Int_V_RowHF As NSD_VerticalAlignment = _
                        NSD_VerticalAlignment.Top
                    Dim Int_V_RowF_count As Integer = 0
                    ' No Case assigns the correction values, so every item is stored with
                    ' Sng_Print_Hosei_X and Sng_Print_Hosei_Y of 0.
                    Dim Sng_Hosei_X As Single = 0
                    Dim Sng_Hosei_Y As Single = 0
                    ' Item names such as "名称", "郵便番号", "電話番号" and "斜線" repeat in several sections,
                    ' so only the Case number tells the items apart. Inserting or removing a Case
                    ' shifts every later EntryItems slot.
                    Select Case LoopCounter
                        ' Section headers (Print = False, Style_Name) carry only a name and keep
                        ' position 0,0. They mark where the next group of printed items starts in
                        ' EntryItems.
                        Case 0
                            '************************************
                            '交付情報
                            '************************************
                            Print = False
                            ' All 20 headers use Style_Name together with Print False. Their
                            ' position, widths and sample stay at the defaults.
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "交付情報"
                        ' Cases 1 to 6 are the printed items under the 交付情報 header. Every one
                        ' except 交付番号 sits on Y 2.9: the date, 整理番号 and 交付担当者.
                        Case 1
                            '交付年　1
                            itemName = "年"
                            ' Issue year, month and day share Y 2.9. The year uses Style_Width
                            ' with width 4, right aligned, so the 4-digit sample fills the width
                            ' and a shorter value sits at the right edge.
                            Sng_H_X = 12
                            Sng_H_Y = 2.9
                            SampleData = "9999"
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_H_CountW = 4
                            Int_H_WAlign = NSD_HorizontalAlignment.Right
                        Case 2
                            '交付月   2
                            itemName = "月"
                            ' The month starts 0.8 past the end of the year field, which runs from
                            ' 12 to 16 (12 + 4).
                            Sng_H_X = 16.8
                            Sng_H_Y = 2.9
                            SampleData = "99"
                            ' Month and day use Style_FixInputCount with 2 right-aligned positions
                            ' and a width space of 1. Their X values 16.8 and 19.8 are 3 apart.
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            ' The sample "99" fills exactly the 2 positions given here, so the
                            ' month preview shows both positions filled. The day in Case 3 repeats
                            ' the same count and sample.
                            Int_H_Fix_count = 2
                            Int_H_FxAlign = NSD_HorizontalAlignment.Right
                            Sng_H_SpaceW = 1
                        Case 3
                            '交付日  3
                            itemName = "日"
                            Sng_H_X = 19.8
                            Sng_H_Y = 2.9
                            SampleData = "99"
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_H_Fix_count = 2
                            Int_H_FxAlign = NSD_HorizontalAlignment.Right
                            Sng_H_SpaceW = 1
                        Case 4
                            '交付番号  4
                            itemName = "交付番号"
                            ' Print is False even though this item has a position, a sample and
                            ' the only per-item font. Bln_Print alone keeps it off the printed
                            ' page, while the rest of its settings stay in the layout.
                            Print = False
                            ' At Y 2.2, the issue number sits 0.7 above the date row at 2.9. Its X
                            ' of 27.6 lies between the day at 19.8 and 整理番号 at 49.9.
                            Sng_H_X = 27.6
                            Sng_H_Y = 2.2
                            ' The sample is 11 digits long, the longest all-digit sample in the
                            ' layout.
                            SampleData = "99999999999"
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            ' A spacing of 1.5 is half again the spacing of 1 that the month, day
                            ' and 整理番号 fixed-count items use.
                            Sng_H_SpaceW = 1.5
                            ClsFontInfo = New NSD.NSDFontInfo
                            ' The clone is taken from ClsF, which came from Cls_AllFont before the
                            ' loop. FontSize is the only property changed after it.
                            ClsFontInfo = CType(ClsF.Clone, NSD.NSDFontInfo)
                            ' The font object here comes from ClsF.Clone, and its size is raised
                            ' to 18. This is the only per-item font in the layout.
                            ClsFontInfo.FontSize = 18
                        Case 5
                            '整理番号    5
                            itemName = "整理番号"
                            ' 整理番号 shares the 2.9 row with the issue date and starts at X 49.9,
                            ' right of 交付番号 at 27.6.
                            Sng_H_X = 49.9
                            Sng_H_Y = 2.9
                            ' The sample "01234567" has exactly the 8 positions given in
                            ' Int_H_Fix_count, so the preview shows every position filled.
                            SampleData = "01234567"
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_H_Fix_count = 8
                            Int_H_FxAlign = NSD_HorizontalAlignment.Right
                            Sng_H_SpaceW = 1
                        Case 6
                            '交付担当者   6
                            itemName = "交付担当者"
                            ' Starting at 63 with width 18, the 交付担当者 field ends at 81.
                            Sng_H_X = 63
                            Sng_H_Y = 2.9
                            SampleData = "* 交付担当者名 *"
                            ' 交付担当者 keeps the default Style_Width with left alignment, so a
                            ' shorter name starts at X 63, unlike the right-aligned year.
                            Sng_H_CountW = 18
                        Case 7
                            '************************************
                            '事業者(排出者)
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "事業者(排出者)"
                        Case 8
                            '事業者名 8
                            itemName = "名称"
                            ' The owner block uses the left column. Name and both address lines
                            ' are at X 12 with width 31, ending at 43. The postal code is at 16
                            ' and the phone at 30 with width 14. The rows run from 4.9 to 7.9, one
                            ' unit apart.
                            Sng_H_X = 12
                            Sng_H_Y = 4.9
                            SampleData = "* 事業者名 *"
                            Sng_H_CountW = 31
                        Case 9
                            '排出事業者郵便番号   9
                            itemName = "郵便番号"
                            ' The postal code is 4 right of the name column, one row below the
                            ' name at 5.9.
                            Sng_H_X = 16
                            Sng_H_Y = 5.9
                            ' Postal codes keep CountW 0 under the default Style_Width. The sample
                            ' "999-9999" is 8 characters.
                            SampleData = "999-9999"
                        Case 10
                            '事業者電話番号   10
                            itemName = "電話番号"
                            ' 30 + 14 ends the phone field at 44, one unit past the 43 where the
                            ' name and address lines end.
                            Sng_H_X = 30
                            Sng_H_Y = 5.9
                            SampleData = "000-000-0000"
                            Sng_H_CountW = 14
                        Case 11
                            '事業者の住所(上段)  11
                            itemName = "事業者住所(上段)"
                            ' Both address rows, at 6.9 and 7.9, repeat the name's X and width, so
                            ' all three lines share the span 12 to 43.
                            Sng_H_X = 12
                            Sng_H_Y = 6.9
                            SampleData = "* 事業者の住所(上段) *"
                            Sng_H_CountW = 31
                        Case 12
                            '事業者の住所(下段)    12
                            itemName = "事業者住所(下段)"
                            Sng_H_X = 12
                            Sng_H_Y = 7.9
                            SampleData = "* 事業者の住所(下段) *"
                            Sng_H_CountW = 31
                        Case 13
                            '************************************
                            '事業場(排出事業場)
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "事業場(排出事業場)"
                        Case 14
                            '事業場名   14
                            itemName = "名称"
                            ' The workplace block repeats the owner rows 40 to the right for name
                            ' and address (12 to 52, ending at 83). Postal code and phone move 41
                            ' to the right (16 to 57, 30 to 71). The Y values are the same as the
                            ' owner block.
                            Sng_H_X = 52
                            Sng_H_Y = 4.9
                            SampleData = "* 事業場名 *"
                            Sng_H_CountW = 31
                        Case 15
                            '事業場郵便番号    15
                            itemName = "郵便番号"
                            Sng_H_X = 57
                            Sng_H_Y = 5.9
                            SampleData = "999-9999"
                        Case 16
                            '事業場電話番号   16
                            itemName = "電話番号"
                            ' 71 + 14 ends the workplace phone at 85, two units past the 83 where
                            ' the workplace name and address lines end.
                            Sng_H_X = 71
                            Sng_H_Y = 5.9
                            SampleData = "000-000-0000"
                            Sng_H_CountW = 14
                        Case 17
                            '事業場所在地(上段)  17
                            itemName = "事業場所在地(上段)"
                            ' Both 所在地 lines share X 52 and width 31 with the workplace name at
                            ' 4.9.
                            Sng_H_X = 52
                            Sng_H_Y = 6.9
                            SampleData = "* 事業場の所在地(上段) *"
                            Sng_H_CountW = 31
                        Case 18
                            '事業場所在地(下段)    18
                            itemName = "事業場所在地(下段)"
                            Sng_H_X = 52
                            Sng_H_Y = 7.9
                            SampleData = "* 事業場の所在地(下段) *"
                            Sng_H_CountW = 31
                        Case 19
                            '************************************
                            '産業廃棄物
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "産業廃棄物"
                        Case 20
                            '産業廃棄物の種類    20
                            Sng_H_X = 14
                            Sng_H_Y = 8.9
                            SampleData = "*- 種類1 -*"
                            Sng_H_CountW = 29
                            itemName = "種類(上段)"
                        Case 21
                            '産業廃棄物の種類   21
                            Sng_H_X = 14
                            ' The lower 種類 row at 9.9 shares its Y with 数量 and 荷姿.
                            Sng_H_Y = 9.9
                            SampleData = "*- 種類2 -*"
                            Sng_H_CountW = 29
                            itemName = "種類(下段)"
                        Case 22
                            '数量  22
                            Sng_H_X = 45
                            Sng_H_Y = 9.9
                            SampleData = "9999"
                            ' The quantity sample is only "9999", but width 18 is reserved,
                            ' matching the name "数量(及び単位)", which also holds the unit.
                            Sng_H_CountW = 18
                            itemName = "数量(及び単位)"
                        Case 23
                            '荷姿   23
                            Sng_H_X = 65
                            Sng_H_Y = 9.9
                            SampleData = "*- 荷姿 -*"
                            Sng_H_CountW = 18
                            itemName = "荷姿"
                        Case 24
                            '産業廃棄物の名称  24
                            Sng_H_X = 11
                            Sng_H_Y = 11.9
                            SampleData = "*- 産業廃棄物の名称 -*"
                            Sng_H_CountW = 18
                            itemName = "産業廃棄物の名称"
                        Case 25
                            '有害物質等の斜線  25
                            itemName = "有害物質等の斜線"
                            ' X-mark items (Style_PrintX_Mark) give a width in Sng_H_CountW and a
                            ' height in Sng_V_RowH. This one spans X 45.5 to 63.5 and Y 11.1 to
                            ' 12.4, which takes in the 有害物質等 text at X 45, Y 11.9.
                            Sng_H_X = 45.5
                            Sng_H_Y = 11.1
                            SampleData = "1"
                            Sng_H_CountW = 18
                            Sng_V_RowH = 1.3
                            ' Every X-mark item uses a spacing of 0.5, so only position, width and
                            ' height differ between the thirteen marks.
                            Sng_H_SpaceW = 0.5
                            ' Int_V_RowF_count is stored in Int_ItemSubStyle, not in a row field.
                            ' Every X-mark item sets it to 1, and every other item leaves it at 0.
                            Int_V_RowF_count = 1
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 26
                            '有害物質等 26
                            Sng_H_X = 45
                            ' 有害物質等 begins 0.5 left of the X mark at 45.5. It ends at 63 (45 +
                            ' 18), 0.5 before the mark's right edge at 63.5.
                            Sng_H_Y = 11.9
                            SampleData = "*- 有害物質等 -*"
                            Sng_H_CountW = 18
                            itemName = "有害物質等"
                        Case 27
                            '処分方法    27
                            Sng_H_X = 65
                            Sng_H_Y = 11.9
                            SampleData = "*- 処分方法 -*"
                            Sng_H_CountW = 18
                            itemName = "処分方法"
                        Case 28
                            '************************************
                            '中間処理産業廃棄物
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "中間処理産業廃棄物"
                        Case 29
                            '帳簿記載のとおり   29
                            itemName = "帳簿記載のとおり"
                            ' Check-mark items (Style_PrintCheckMark) all use width 0.8, height
                            ' 0.6, spacing 0.4 and sample "1". The two boxes of this section are
                            ' at X 11 and X 27 on Y 13.9, the same row as the text at X 40.
                            Sng_H_X = 11
                            Sng_H_Y = 13.9
                            SampleData = "1"
                            ' With width 0.8 and height 0.6, the box runs from X 11 to 11.8 and
                            ' from Y 13.9 to 14.5.
                            Sng_H_CountW = 0.8
                            Sng_V_RowH = 0.6
                            Sng_H_SpaceW = 0.4
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 30
                            '当欄記載のとおり 30
                            itemName = "当欄記載のとおり"
                            ' The second box is 16 right of the first (27 − 11). The same pair of
                            ' X values recurs for 最終処分の場所 in Cases 35 and 36.
                            Sng_H_X = 27
                            Sng_H_Y = 13.9
                            SampleData = "1"
                            Sng_H_CountW = 0.8
                            Sng_V_RowH = 0.6
                            Sng_H_SpaceW = 0.4
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 31
                            '中間処理産業廃棄物の斜線 31
                            itemName = "中間処理産業廃棄物の斜線"
                            ' This X mark spans X 40 to 84 and Y 13.2 to 14.5, covering the
                            ' 管理票交付者・管理票の交付番号 text at X 40, Y 13.9, width 43.
                            Sng_H_X = 40
                            Sng_H_Y = 13.2
                            SampleData = "1"
                            Sng_H_CountW = 44
                            ' The height of 1.3 matches the 有害物質等 mark in Case 25.
                            Sng_V_RowH = 1.3
                            Sng_H_SpaceW = 0.5
                            Int_V_RowF_count = 1
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 32
                            '管理票交付者・管理票の交付番号 32
                            itemName = "管理票交付者・管理票の交付番号"
                            Sng_H_X = 40
                            Sng_H_Y = 13.9
                            SampleData = "* 管理票交付者・管理票の交付番号 *"
                            Sng_H_CountW = 43
                        Case 33
                            '************************************
                            '最終処分の場所
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "最終処分の場所"
                        Case 34
                            '名称／電話番号   34
                            itemName = "名称／電話番号"
                            ' 名称／電話番号 reuses the X 40 and width 43 of Case 32, one row down at
                            ' 14.9.
                            Sng_H_X = 40
                            Sng_H_Y = 14.9
                            SampleData = "* 名称／電話番号 *"
                            Sng_H_CountW = 43
                        Case 35
                            '委託契約書記載のとおり 35
                            itemName = "委託契約書記載のとおり"
                            ' The check boxes for 最終処分の場所 repeat the X 11 and X 27 pair, two rows
                            ' lower at Y 15.9. They share that row with 所在地 at X 40.
                            Sng_H_X = 11
                            Sng_H_Y = 15.9
                            SampleData = "1"
                            Sng_H_CountW = 0.8
                            Sng_V_RowH = 0.6
                            Sng_H_SpaceW = 0.4
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 36
                            '当欄記載のとおり 36
                            itemName = "当欄記載のとおり"
                            Sng_H_X = 27
                            Sng_H_Y = 15.9
                            SampleData = "1"
                            Sng_H_CountW = 0.8
                            Sng_V_RowH = 0.6
                            Sng_H_SpaceW = 0.4
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 37
                            '所在地  37
                            itemName = "所在地"
                            ' 所在地 is the second line of 最終処分の場所. It has the same X 40 and width 43
                            ' as 名称／電話番号 and sits one row lower.
                            Sng_H_X = 40
                            Sng_H_Y = 15.9
                            SampleData = "* 所在地 *"
                            Sng_H_CountW = 43
                        Case 38
                            '************************************
                            '運搬受託者(区間1)
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "運搬受託者(区間1)"
                        Case 39
                            '斜線 39
                            itemName = "斜線"
                            ' This X mark spans X 10.5 to 44 and Y 17.2 to 21.5 (17.2 + 4.3). That
                            ' covers the five carrier rows of this section, from 17.9 to 20.9,
                            ' between X 12 and 43.
                            Sng_H_X = 10.5
                            Sng_H_Y = 17.2
                            SampleData = "1"
                            ' 10.5 + 33.5 = 44, the same right end as the phone field (30 + 14),
                            ' so the mark reaches the widest item in its section.
                            Sng_H_CountW = 33.5
                            ' From 17.2, a height of 4.3 reaches 21.5, which is 0.6 past the lower
                            ' address row at 20.9.
                            Sng_V_RowH = 4.3
                            Sng_H_SpaceW = 0.5
                            Int_V_RowF_count = 1
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 40
                            '区間1名称   40
                            itemName = "名称"
                            ' The name row at 17.9 is 0.7 below the mark's top at 17.2.
                            Sng_H_X = 12
                            Sng_H_Y = 17.9
                            SampleData = "* 運搬受託者名(区間1) *"
                            Sng_H_CountW = 31
                        Case 41
                            '郵便番号    41
                            itemName = "郵便番号"
                            ' Cases 40 to 44 repeat the owner rows of Cases 8 to 12 with every Y
                            ' raised by 13 (4.9 → 17.9, 7.9 → 20.9). They keep the same X values
                            ' and widths.
                            Sng_H_X = 16
                            Sng_H_Y = 18.9
                            SampleData = "999-9999"
                        Case 42
                            '電話番号   42
                            itemName = "電話番号"
                            Sng_H_X = 30
                            Sng_H_Y = 18.9
                            SampleData = "000-000-0000"
                            Sng_H_CountW = 14
                        Case 43
                            '運搬受託者の住所(上段)  43
                            itemName = "運搬受託者の住所(上段)"
                            Sng_H_X = 12
                            Sng_H_Y = 19.9
                            SampleData = "* 運搬受託者の住所1(上段) *"
                            Sng_H_CountW = 31
                        Case 44
                            '運搬受託者の住所(下段)    44
                            itemName = "運搬受託者の住所(下段)"
                            Sng_H_X = 12
                            Sng_H_Y = 20.9
                            SampleData = "* 運搬受託者の住所1(下段) *"
                            Sng_H_CountW = 31
                        Case 45
                            '************************************
                            '運搬先の事業場1
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "運搬先の事業場1"
                        Case 46
                            '斜線 46
                            itemName = "斜線"
                            ' This X mark spans X 50.5 to 83.5 and Y 17.2 to 21.5, over the
                            ' destination name and address at X 52 to 83. The 処分施設 and 積替保管 boxes
                            ' at X 45 fall left of it, outside the span.
                            Sng_H_X = 50.5
                            Sng_H_Y = 17.2
                            SampleData = "1"
                            ' Width 33 from 50.5 ends at 83.5, half a unit past the 83 where the
                            ' destination name and 所在地 lines end. The carrier mark beside it is
                            ' 33.5 wide.
                            Sng_H_CountW = 33
                            Sng_V_RowH = 4.3
                            Sng_H_SpaceW = 0.5
                            Int_V_RowF_count = 1
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 47
                            '処分施設    47
                            itemName = "処分施設"
                            ' The 処分施設 and 積替保管 boxes are at Y 19.8 and 20.8, 0.1 above the
                            ' address rows 19.9 and 20.9 they sit beside.
                            Sng_H_X = 45
                            Sng_H_Y = 19.8
                            SampleData = "1"
                            ' The box covers X 45 to 45.8, left of the X mark that starts at 50.5.
                            Sng_H_CountW = 0.8
                            Sng_V_RowH = 0.6
                            Sng_H_SpaceW = 0.4
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 48
                            '積替保管   48
                            itemName = "積替保管"
                            Sng_H_X = 45
                            Sng_H_Y = 20.8
                            SampleData = "1"
                            Sng_H_CountW = 0.8
                            Sng_V_RowH = 0.6
                            Sng_H_SpaceW = 0.4
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 49
                            '事業場名   49
                            itemName = "名称"
                            ' Cases 49 to 53 repeat the workplace rows of Cases 14 to 18 with
                            ' every Y raised by 13. They keep the same X values and widths.
                            Sng_H_X = 52
                            Sng_H_Y = 17.9
                            SampleData = "* 運搬先の事業場名1 *"
                            Sng_H_CountW = 31
                        Case 50
                            '事業場郵便番号    50
                            itemName = "郵便番号"
                            Sng_H_X = 57
                            Sng_H_Y = 18.9
                            SampleData = "999-9999"
                        Case 51
                            '事業場電話番号   51
                            itemName = "電話番号"
                            Sng_H_X = 71
                            Sng_H_Y = 18.9
                            SampleData = "000-000-0000"
                            Sng_H_CountW = 14
                        Case 52
                            '運搬先事業場の所在地(上段)  52
                            itemName = "運搬先事業場の所在地(上段)"
                            Sng_H_X = 52
                            Sng_H_Y = 19.9
                            SampleData = "* 運搬先事業場の所在地1(上段) *"
                            Sng_H_CountW = 31
                        Case 53
                            '運搬先事業場の所在地(下段)  53
                            itemName = "運搬先事業場の所在地(下段)"
                            Sng_H_X = 52
                            Sng_H_Y = 20.9
                            SampleData = "* 運搬先事業場の所在地1(下段) *"
                            Sng_H_CountW = 31
                        Case 54
                            '************************************
                            '運搬受託者(区間2)
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "運搬受託者(区間2)"
                        Case 55
                            '斜線   55
                            itemName = "斜線"
                            ' Each carrier section sits 5 below the previous one, with X marks at
                            ' 17.2, 22.2, 27.2 and 32.2 and names at 17.9, 22.9, 27.9 and 32.9. X
                            ' values and widths are identical across sections, so a change to one
                            ' section's X belongs in all of them.
                            Sng_H_X = 10.5
                            Sng_H_Y = 22.2
                            SampleData = "1"
                            Sng_H_CountW = 33.5
                            Sng_V_RowH = 4.3
                            Sng_H_SpaceW = 0.5
                            Int_V_RowF_count = 1
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 56
                            '区間2名称   56
                            itemName = "名称"
                            ' The section 2 rows follow section 1 at Y + 5: the name at 22.9,
                            ' postal code and phone at 23.9, and the addresses at 24.9 and 25.9.
                            Sng_H_X = 12
                            Sng_H_Y = 22.9
                            SampleData = "* 運搬受託者名(区間2) *"
                            Sng_H_CountW = 31
                        Case 57
                            '郵便番号    57
                            itemName = "郵便番号"
                            Sng_H_X = 16
                            Sng_H_Y = 23.9
                            SampleData = "999-9999"
                        Case 58
                            '電話番号   58
                            itemName = "電話番号"
                            Sng_H_X = 30
                            Sng_H_Y = 23.9
                            SampleData = "000-000-0000"
                            Sng_H_CountW = 14
                        Case 59
                            '運搬受託者の住所(上段)  59
                            itemName = "運搬受託者の住所(上段)"
                            Sng_H_X = 12
                            Sng_H_Y = 24.9
                            SampleData = "* 運搬受託者の住所2(上段) *"
                            Sng_H_CountW = 31
                        Case 60
                            '運搬受託者の住所(下段)    60
                            itemName = "運搬受託者の住所(下段)"
                            Sng_H_X = 12
                            Sng_H_Y = 25.9
                            SampleData = "* 運搬受託者の住所2(下段) *"
                            Sng_H_CountW = 31
                        Case 61
                            '************************************
                            '運搬先の事業場2
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "運搬先の事業場2"
                        Case 62
                            '斜線 62
                            itemName = "斜線"
                            ' The second destination block repeats the first at Y + 5. The X mark
                            ' is at 22.2, the check boxes at 24.8 and 25.8, and the rows run from
                            ' 22.9 to 25.9.
                            Sng_H_X = 50.5
                            Sng_H_Y = 22.2
                            SampleData = "1"
                            Sng_H_CountW = 33
                            Sng_V_RowH = 4.3
                            Sng_H_SpaceW = 0.5
                            Int_V_RowF_count = 1
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 63
                            '処分施設    63
                            itemName = "処分施設"
                            Sng_H_X = 45
                            Sng_H_Y = 24.8
                            SampleData = "1"
                            Sng_H_CountW = 0.8
                            Sng_V_RowH = 0.6
                            Sng_H_SpaceW = 0.4
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 64
                            '積替保管   64
                            itemName = "積替保管"
                            Sng_H_X = 45
                            Sng_H_Y = 25.8
                            SampleData = "1"
                            Sng_H_CountW = 0.8
                            Sng_V_RowH = 0.6
                            Sng_H_SpaceW = 0.4
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 65
                            '事業場名   65
                            itemName = "名称"
                            Sng_H_X = 52
                            Sng_H_Y = 22.9
                            SampleData = "* 運搬先の事業場名2 *"
                            Sng_H_CountW = 31
                        Case 66
                            '事業場郵便番号    66
                            itemName = "郵便番号"
                            Sng_H_X = 57
                            Sng_H_Y = 23.9
                            SampleData = "999-9999"
                        Case 67
                            '事業場電話番号   67
                            itemName = "電話番号"
                            Sng_H_X = 71
                            Sng_H_Y = 23.9
                            SampleData = "000-000-0000"
                            Sng_H_CountW = 14
                        Case 68
                            '運搬先事業場の所在地(上段)  68
                            itemName = "運搬先事業場の所在地(上段)"
                            Sng_H_X = 52
                            Sng_H_Y = 24.9
                            SampleData = "* 運搬先事業場の所在地2(上段) *"
                            Sng_H_CountW = 31
                        Case 69
                            '運搬先事業場の所在地(下段)  69
                            itemName = "運搬先事業場の所在地(下段)"
                            Sng_H_X = 52
                            Sng_H_Y = 25.9
                            SampleData = "* 運搬先事業場の所在地2(下段) *"
                            Sng_H_CountW = 31
                        Case 70
                            '************************************
                            '運搬受託者(区間3)
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "運搬受託者(区間3)"
                        Case 71
                            '斜線 71
                            itemName = "斜線"
                            ' Section 3 is section 1 with every Y raised by 10. The mark is at
                            ' 27.2, the name at 27.9, postal code and phone at 28.9, and the
                            ' addresses at 29.9 and 30.9.
                            Sng_H_X = 10.5
                            Sng_H_Y = 27.2
                            SampleData = "1"
                            Sng_H_CountW = 33.5
                            Sng_V_RowH = 4.3
                            Sng_H_SpaceW = 0.5
                            Int_V_RowF_count = 1
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 72
                            '名称   72
                            itemName = "名称"
                            Sng_H_X = 12
                            Sng_H_Y = 27.9
                            SampleData = "* 運搬受託者名(区間3) *"
                            Sng_H_CountW = 31
                        Case 73
                            '郵便番号    73
                            itemName = "郵便番号"
                            Sng_H_X = 16
                            Sng_H_Y = 28.9
                            SampleData = "999-9999"
                        Case 74
                            '電話番号   74
                            itemName = "電話番号"
                            Sng_H_X = 30
                            Sng_H_Y = 28.9
                            SampleData = "000-000-0000"
                            Sng_H_CountW = 14
                        Case 75
                            '運搬受託者の住所(上段)  75
                            itemName = "運搬受託者の住所(上段)"
                            Sng_H_X = 12
                            Sng_H_Y = 29.9
                            SampleData = "* 運搬受託者の住所3(上段) *"
                            Sng_H_CountW = 31
                        Case 76
                            '運搬受託者の住所(下段)    76
                            itemName = "運搬受託者の住所(下段)"
                            Sng_H_X = 12
                            Sng_H_Y = 30.9
                            SampleData = "* 運搬受託者の住所3(下段) *"
                            Sng_H_CountW = 31
                        Case 77
                            '************************************
                            '運搬先の事業場3
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "運搬先の事業場3"
                        Case 78
                            '斜線 78
                            itemName = "斜線"
                            ' Destination block 3 is block 1 with every Y raised by 10. The mark
                            ' is at 27.2, the boxes at 29.8 and 30.8, and the rows run from 27.9
                            ' to 30.9.
                            Sng_H_X = 50.5
                            Sng_H_Y = 27.2
                            SampleData = "1"
                            Sng_H_CountW = 33
                            Sng_V_RowH = 4.3
                            Sng_H_SpaceW = 0.5
                            Int_V_RowF_count = 1
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 79
                            '処分施設    79
                            itemName = "処分施設"
                            Sng_H_X = 45
                            Sng_H_Y = 29.8
                            SampleData = "1"
                            Sng_H_CountW = 0.8
                            Sng_V_RowH = 0.6
                            Sng_H_SpaceW = 0.4
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 80
                            '積替保管   80
                            itemName = "積替保管"
                            Sng_H_X = 45
                            Sng_H_Y = 30.8
                            SampleData = "1"
                            Sng_H_CountW = 0.8
                            Sng_V_RowH = 0.6
                            Sng_H_SpaceW = 0.4
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintCheckMark
                        Case 81
                            '事業場名   81
                            itemName = "名称"
                            Sng_H_X = 52
                            Sng_H_Y = 27.9
                            SampleData = "* 運搬先の事業場名3 *"
                            Sng_H_CountW = 31
                        Case 82
                            '事業場郵便番号    82
                            itemName = "郵便番号"
                            Sng_H_X = 57
                            Sng_H_Y = 28.9
                            SampleData = "999-9999"
                        Case 83
                            '事業場電話番号   83
                            itemName = "電話番号"
                            Sng_H_X = 71
                            Sng_H_Y = 28.9
                            SampleData = "000-000-0000"
                            Sng_H_CountW = 14
                        Case 84
                            '運搬先事業場の所在地(上段)  84
                            itemName = "運搬先事業場の所在地(上段)"
                            Sng_H_X = 52
                            Sng_H_Y = 29.9
                            SampleData = "* 運搬先事業場の所在地3(上段) *"
                            Sng_H_CountW = 31
                        Case 85
                            '運搬先事業場の所在地(下段)  85
                            itemName = "運搬先事業場の所在地(下段)"
                            Sng_H_X = 52
                            Sng_H_Y = 30.9
                            SampleData = "* 運搬先事業場の所在地3(下段) *"
                            Sng_H_CountW = 31
                        Case 86
                            '************************************
                            '処分受託者
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "処分受託者"
                        Case 87
                            '斜線 87
                            itemName = "斜線"
                            ' The 処分受託者 block follows the carrier pattern one step further down,
                            ' at 32.2 and 32.9 to 35.9. It has no destination block beside it.
                            Sng_H_X = 10.5
                            ' 32.2 is 27.2 + 5, one more carrier step below section 3.
                            Sng_H_Y = 32.2
                            SampleData = "1"
                            Sng_H_CountW = 33.5
                            Sng_V_RowH = 4.3
                            Sng_H_SpaceW = 0.5
                            Int_V_RowF_count = 1
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 88
                            '名称   88
                            itemName = "名称"
                            ' The 処分受託者 rows use the carrier columns. Name and addresses are at X
                            ' 12 with width 31, the postal code is at 16, and the phone is at 30
                            ' with width 14.
                            Sng_H_X = 12
                            Sng_H_Y = 32.9
                            SampleData = "* 処分受託者名 *"
                            Sng_H_CountW = 31
                        Case 89
                            '郵便番号    89
                            itemName = "郵便番号"
                            Sng_H_X = 16
                            Sng_H_Y = 33.9
                            SampleData = "999-9999"
                        Case 90
                            '電話番号   90
                            itemName = "電話番号"
                            Sng_H_X = 30
                            Sng_H_Y = 33.9
                            SampleData = "000-000-0000"
                            Sng_H_CountW = 14
                        Case 91
                            '処分受託者の住所(上段)  91
                            itemName = "処分受託者の住所(上段)"
                            Sng_H_X = 12
                            Sng_H_Y = 34.9
                            SampleData = "* 処分受託者の住所(上段) *"
                            Sng_H_CountW = 31
                        Case 92
                            '処分受託者の住所(下段)    92
                            itemName = "処分受託者の住所(下段)"
                            Sng_H_X = 12
                            Sng_H_Y = 35.9
                            SampleData = "* 処分受託者の住所(下段) *"
                            Sng_H_CountW = 31
                        Case 93
                            '************************************
                            '運搬の受託(区間1)
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "運搬の受託(区間1)"
                        Case 94
                            '斜線  94
                            itemName = "斜線"
                            ' The commission rows step by 2.5, with X marks at 37.1, 39.6, 42.1
                            ' and 44.6. Each mark is 42 wide and 1.8 high, so it spans X 10.5 to
                            ' 52.5 and covers the name row plus the person row 1 below (37.1 + 1.8
                            ' = 38.9).
                            Sng_H_X = 10.5
                            Sng_H_Y = 37.1
                            SampleData = "1"
                            Sng_H_CountW = 42
                            ' Height 1.8 is less than the 2.5 step, so neighbouring commission
                            ' marks leave a gap of 0.7. This mark ends at 38.9 and the next starts
                            ' at 39.6.
                            Sng_V_RowH = 1.8
                            Sng_H_SpaceW = 0.5
                            Int_V_RowF_count = 1
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 95
                            '受託者の氏名又は名称  95
                            itemName = "受託者の氏名又は名称"
                            ' The person and name fields are at X 21 with width 26, ending at 47,
                            ' inside the X-mark span that ends at 52.5.
                            Sng_H_X = 21
                            ' The name shares Y 37.1 with the top of the mark. In the carrier
                            ' sections, by contrast, the name sits 0.7 below the mark.
                            Sng_H_Y = 37.1
                            SampleData = "* 受託者の氏名又は名称 1 *"
                            Sng_H_CountW = 26
                        Case 96
                            '運搬担当者の氏名  96
                            itemName = "運搬担当者の氏名"
                            ' The person row is one unit below the name, at 38.1, and the mark's
                            ' bottom at 38.9 is 0.8 below that row.
                            Sng_H_X = 21
                            Sng_H_Y = 38.1
                            SampleData = "* 運搬担当者の氏名 1 *"
                            Sng_H_CountW = 26
                        Case 97
                            '運搬終了日付・年   97
                            itemName = "運搬終了年"
                            ' The completion year is at X 58.9 with width 4, right aligned, at Y
                            ' 38.4, 0.3 below the person row. Month and day use Style_Width with
                            ' width 1.5 at 63.9 and 65.9, not the fixed-count positions of the
                            ' issue date.
                            Sng_H_X = 58.9
                            Sng_H_Y = 38.4
                            SampleData = "9999"
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_H_CountW = 4
                            Int_H_WAlign = NSD_HorizontalAlignment.Right
                        Case 98
                            '運搬終了日付・月   98
                            itemName = "運搬終了月"
                            ' 63.9 leaves 1 unit after the year, which ends at 62.9 (58.9 + 4).
                            ' The month ends at 65.4 (63.9 + 1.5), 0.5 before the day at 65.9.
                            Sng_H_X = 63.9
                            Sng_H_Y = 38.4
                            SampleData = "99"
                            Sng_H_CountW = 1.5
                        Case 99
                            '運搬終了日付・日   99
                            itemName = "運搬終了日"
                            Sng_H_X = 65.9
                            Sng_H_Y = 38.4
                            SampleData = "99"
                            Sng_H_CountW = 1.5
                        Case 100
                            '有価物拾集量     100
                            itemName = "有価物拾集量"
                            ' 有価物拾集量 is at X 75.1 with width 10, on the person row Y 38.1 rather
                            ' than the date row 38.4.
                            Sng_H_X = 75.1
                            Sng_H_Y = 38.1
                            SampleData = "9999"
                            ' 75.1 + 10 puts the right edge at 85.1, the furthest right of any
                            ' item in this section.
                            Sng_H_CountW = 10
                        Case 101
                            '************************************
                            '運搬の受託(区間2)
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "運搬の受託(区間2)"
                        Case 102
                            '斜線 102
                            itemName = "斜線"
                            ' Section 2 is section 1 with every Y raised by 2.5. The mark and name
                            ' are at 39.6, the person and 有価物拾集量 at 40.6, and the dates at 40.9.
                            Sng_H_X = 10.5
                            Sng_H_Y = 39.6
                            SampleData = "1"
                            Sng_H_CountW = 42
                            Sng_V_RowH = 1.8
                            Sng_H_SpaceW = 0.5
                            Int_V_RowF_count = 1
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 103
                            '受託者の氏名又は名称 103
                            itemName = "受託者の氏名又は名称"
                            Sng_H_X = 21
                            Sng_H_Y = 39.6
                            SampleData = "* 受託者の氏名又は名称 2 *"
                            Sng_H_CountW = 26
                        Case 104
                            '運搬担当者の氏名 104
                            itemName = "運搬担当者の氏名"
                            Sng_H_X = 21
                            Sng_H_Y = 40.6
                            SampleData = "* 運搬担当者の氏名 2 *"
                            Sng_H_CountW = 26
                        Case 105
                            '運搬終了日付・年 105
                            itemName = "運搬終了年"
                            Sng_H_X = 58.9
                            Sng_H_Y = 40.9
                            SampleData = "9999"
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_H_CountW = 4
                            Int_H_WAlign = NSD_HorizontalAlignment.Right
                        Case 106
                            '運搬終了日付・月 106
                            itemName = "運搬終了月"
                            Sng_H_X = 63.9
                            Sng_H_Y = 40.9
                            SampleData = "99"
                            Sng_H_CountW = 1.5
                        Case 107
                            '運搬終了日付・日 107
                            itemName = "運搬終了日"
                            Sng_H_X = 65.9
                            Sng_H_Y = 40.9
                            SampleData = "99"
                            Sng_H_CountW = 1.5
                        Case 108
                            '有価物拾集量 108
                            itemName = "有価物拾集量"
                            ' As in section 1, 有価物拾集量 follows its section's person row (40.6), not
                            ' the date row (40.9).
                            Sng_H_X = 75.1
                            Sng_H_Y = 40.6
                            SampleData = "9999"
                            Sng_H_CountW = 10
                        Case 109
                            '************************************
                            '運搬の受託(区間3)
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "運搬の受託(区間3)"
                        Case 110
                            '斜線 110
                            itemName = "斜線"
                            ' Section 3 is section 1 with every Y raised by 5. The mark and name
                            ' are at 42.1, the person and 有価物拾集量 at 43.1, and the dates at 43.4.
                            Sng_H_X = 10.5
                            Sng_H_Y = 42.1
                            SampleData = "1"
                            Sng_H_CountW = 42
                            Sng_V_RowH = 1.8
                            Sng_H_SpaceW = 0.5
                            Int_V_RowF_count = 1
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 111
                            '受託者の氏名又は名称 111
                            itemName = "受託者の氏名又は名称"
                            Sng_H_X = 21
                            Sng_H_Y = 42.1
                            SampleData = "* 受託者の氏名又は名称 3 *"
                            Sng_H_CountW = 26
                        Case 112
                            '運搬担当者の氏名 112
                            itemName = "運搬担当者の氏名"
                            Sng_H_X = 21
                            Sng_H_Y = 43.1
                            SampleData = "* 運搬担当者の氏名 3 *"
                            Sng_H_CountW = 26
                        Case 113
                            '運搬終了日付・年 113
                            itemName = "運搬終了年"
                            Sng_H_X = 58.9
                            Sng_H_Y = 43.4
                            SampleData = "9999"
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_H_CountW = 4
                            Int_H_WAlign = NSD_HorizontalAlignment.Right
                        Case 114
                            '運搬終了日付・月 114
                            itemName = "運搬終了月"
                            Sng_H_X = 63.9
                            Sng_H_Y = 43.4
                            SampleData = "99"
                            Sng_H_CountW = 1.5
                        Case 115
                            '運搬終了日付・日 115
                            itemName = "運搬終了日"
                            Sng_H_X = 65.9
                            Sng_H_Y = 43.4
                            SampleData = "99"
                            Sng_H_CountW = 1.5
                        Case 116
                            '有価物拾集量 116
                            itemName = "有価物拾集量"
                            Sng_H_X = 75.1
                            Sng_H_Y = 43.1
                            SampleData = "9999"
                            Sng_H_CountW = 10
                        Case 117
                            '************************************
                            '処分の委託
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "処分の委託"
                        Case 118
                            '斜線 118
                            itemName = "斜線"
                            ' 処分の委託 continues the 2.5 step from section 3 (42.1 + 2.5 = 44.6). It
                            ' keeps the mark width of 42 and height of 1.8.
                            Sng_H_X = 10.5
                            Sng_H_Y = 44.6
                            SampleData = "1"
                            Sng_H_CountW = 42
                            Sng_V_RowH = 1.8
                            Sng_H_SpaceW = 0.5
                            Int_V_RowF_count = 1
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_PrintX_Mark
                        Case 119
                            '受託者の氏名又は名称 119
                            itemName = "受託者の氏名又は名称"
                            Sng_H_X = 21
                            Sng_H_Y = 44.6
                            ' Unlike the three commission sections, this sample carries no section
                            ' number.
                            SampleData = "* 受託者の氏名又は名称 *"
                            Sng_H_CountW = 26
                        Case 120
                            '処分担当者の氏名  120
                            itemName = "処分担当者の氏名"
                            Sng_H_X = 21
                            ' The second row, one unit below at 45.6, holds 処分担当者 in place of
                            ' 運搬担当者.
                            Sng_H_Y = 45.6
                            SampleData = "* 処分担当者の氏名 *"
                            Sng_H_CountW = 26
                        Case 121
                            '処分終了日付・年 121
                            itemName = "処分終了年"
                            ' The disposal date uses the completion-date columns 58.9, 63.9 and
                            ' 65.9. Its Y of 45.9 is 38.4 + 7.5, three 2.5 steps below section 1.
                            Sng_H_X = 58.9
                            Sng_H_Y = 45.9
                            SampleData = "9999"
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_H_CountW = 4
                            Int_H_WAlign = NSD_HorizontalAlignment.Right
                        Case 122
                            '処分終了日付・月 122
                            itemName = "処分終了月"
                            Sng_H_X = 63.9
                            Sng_H_Y = 45.9
                            SampleData = "99"
                            Sng_H_CountW = 1.5
                        Case 123
                            '処分終了日付・日 123
                            itemName = "処分終了日"
                            Sng_H_X = 65.9
                            Sng_H_Y = 45.9
                            SampleData = "99"
                            Sng_H_CountW = 1.5
                        Case 124
                            '最終処分終了日付・年 124
                            itemName = "最終処分終了年"
                            ' The final-disposal date shares Y 45.9 with the disposal date,
                            ' further right at X 75, 79.8 and 81.9. The year has width 4, and
                            ' month and day have width 1.5 each.
                            Sng_H_X = 75
                            Sng_H_Y = 45.9
                            SampleData = "9999"
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_H_CountW = 4
                            Int_H_WAlign = NSD_HorizontalAlignment.Right
                        Case 125
                            '最終処分終了日付・月 125
                            itemName = "最終処分終了月"
                            ' The month at 79.8 is 0.8 past the year's end at 79 (75 + 4). The day
                            ' at 81.9 is 0.6 past the month's end at 81.3 and itself ends at 83.4.
                            Sng_H_X = 79.8
                            Sng_H_Y = 45.9
                            SampleData = "99"
                            Sng_H_CountW = 1.5
                        Case 126
                            '最終処分終了日付・日 126
                            itemName = "最終処分終了日"
                            Sng_H_X = 81.9
                            Sng_H_Y = 45.9
                            SampleData = "99"
                            Sng_H_CountW = 1.5
                        Case 127
                            '************************************
                            '最終処分を行った場所
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "最終処分を行った場所"
                        Case 128
                            '名称／電話番号 128
                            itemName = "名称／電話番号"
                            ' Both lines of 最終処分を行った場所 start at X 11 with width 48, ending at 59,
                            ' left of the check dates at X 71.
                            Sng_H_X = 11
                            Sng_H_Y = 47.8
                            ' The sample joins a name and a phone number with "／" in one string,
                            ' because one field holds both.
                            SampleData = "* 名称／000-000-0000 *"
                            Sng_H_CountW = 48
                        Case 129
                            '住所   129
                            itemName = "住所"
                            ' 住所 is one row below 名称／電話番号, at 48.8, with the same X and width.
                            Sng_H_X = 11
                            Sng_H_Y = 48.8
                            SampleData = "* 住所 *"
                            Sng_H_CountW = 48
                        Case 130
                            '************************************
                            '備考
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "備考"
                        Case 131
                            '備考・通信欄   131
                            itemName = "備考・通信欄"
                            ' 備考 starts at X 7, further left than any other item, and runs to 60
                            ' with width 53.
                            Sng_H_X = 7
                            ' 備考 at 50.7 is 1.9 below 住所 at 48.8. Its right edge at 60 lies 11
                            ' left of the check-date year column at 71.
                            Sng_H_Y = 50.7
                            SampleData = "* 備考 *"
                            Sng_H_CountW = 53
                        Case 132
                            '************************************
                            '照合確認
                            '************************************
                            Print = False
                            ItemStyle = _
                                NSD_PrintOutItem_Style.Style_Name
                            itemName = "照合確認"
                        Case 133
                            'B2票(年)133
                            itemName = "B2票(年)"
                            ' The check dates for the B2, B4, B6, D and E copies step down by 1.2
                            ' (47.4, 48.6, 49.8, 51, 52.2) in columns X 71, 77 and 81. Only the
                            ' year sets a width of 4. Month and day keep CountW 0, unlike the
                            ' completion dates above.
                            Sng_H_X = 71
                            Sng_H_Y = 47.4
                            SampleData = "9999"
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_H_CountW = 4
                            Int_H_WAlign = NSD_HorizontalAlignment.Right
                        Case 134
                            'B2票(月)134
                            itemName = "B2票(月)"
                            ' The month at 77 is 2 past the year's end at 75 (71 + 4), and the day
                            ' at 81 is 4 right of the month.
                            Sng_H_X = 77
                            Sng_H_Y = 47.4
                            SampleData = "99"
                        Case 135

                            'B2票(日)135
                            itemName = "B2票(日)"
                            Sng_H_X = 81
                            Sng_H_Y = 47.4
                            SampleData = "99"
                        Case 136
                            'B4票(年)136
                            itemName = "B4票(年)"
                            Sng_H_X = 71
                            ' B4 is one 1.2 step below B2 (47.4 + 1.2 = 48.6). The B6, D and E
                            ' rows continue that step.
                            Sng_H_Y = 48.6
                            SampleData = "9999"
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_H_CountW = 4
                            Int_H_WAlign = NSD_HorizontalAlignment.Right
                        Case 137
                            'B4票(月)137
                            itemName = "B4票(月)"
                            Sng_H_X = 77
                            Sng_H_Y = 48.6
                            SampleData = "99"
                        Case 138
                            'B4票(日)138
                            itemName = "B4票(日)"
                            Sng_H_X = 81
                            Sng_H_Y = 48.6
                            SampleData = "99"
                        Case 139
                            'B6票(年)139
                            itemName = "B6票(年)"
                            Sng_H_X = 71
                            Sng_H_Y = 49.8
                            SampleData = "9999"
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_H_CountW = 4
                            Int_H_WAlign = NSD_HorizontalAlignment.Right
                        Case 140
                            'B6票(月)140
                            itemName = "B6票(月)"
                            Sng_H_X = 77
                            Sng_H_Y = 49.8
                            SampleData = "99"
                        Case 141
                            'B6票(日)141
                            itemName = "B6票(日)"
                            Sng_H_X = 81
                            Sng_H_Y = 49.8
                            SampleData = "99"
                        Case 142
                            'D 票(年)142
                            itemName = "D 票(年)"
                            Sng_H_X = 71
                            ' The D 票 row at 51 is 49.8 + 1.2.
                            Sng_H_Y = 51
                            SampleData = "9999"
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_H_CountW = 4
                            Int_H_WAlign = NSD_HorizontalAlignment.Right
                        Case 143
                            'D 票(月)143
                            itemName = "D 票(月)"
                            Sng_H_X = 77
                            Sng_H_Y = 51
                            SampleData = "99"
                        Case 144
                            'D 票(日)144
                            itemName = "D 票(日)"
                            Sng_H_X = 81
                            Sng_H_Y = 51
                            SampleData = "99"
                        Case 145
                            'E 票(年)145
                            itemName = "E 票(年)"
                            Sng_H_X = 73
                            Sng_H_Y = 52.2
                            SampleData = "99"
                            Sng_H_X = 71
                            Sng_H_Y = 52.2
                            SampleData = "9999"
                            HorizontalSetStyle = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_H_CountW = 4
                            Int_H_WAlign = NSD_HorizontalAlignment.Right
                        Case 146
                            'E 票(月)146
                            itemName = "E 票(月)"
                            ' The E 票 month and day keep the columns 77 and 81 on 52.2, the last
                            ' row of the layout.
                            Sng_H_X = 77
                            Sng_H_Y = 52.2
                            SampleData = "99"
                        Case 147
                            'E 票(日)147
                            itemName = "E 票(日)"
                            Sng_H_X = 81
                            Sng_H_Y = 52.2
                            SampleData = "99"
                        Case Else
                            ' This is the only normal way out of the Do loop. When LoopCounter
                            ' reaches 148, no Case matches and the method returns. The Case
                            ' numbers must therefore run without a gap from 0, since a gap would
                            ' end the layout at that index.
                            Exit Sub
                    End Select
                    ' ReDim left every slot Nothing, so each pass creates the item object before
                    ' filling it.
                    ClsRef_PPI.EntryItems(LoopCounter) = _
                        New NSDPrinterPrintInfo.NSDPPI_ItemInfo
                    ' The With block copies each local of this pass into the new entry. Any
                    ' NSDPPI_ItemInfo field not listed here keeps whatever the type's own
                    ' initialization gives it.
                    With ClsRef_PPI.EntryItems(LoopCounter)
                        .Str_ItemName = itemName
                        .Int_ItemStyle = ItemStyle
                        .Bln_Print = Print
                        .Sng_Print_X = Sng_H_X
                        .Sng_Print_Y = Sng_H_Y
                        .Sng_Print_Hosei_X = Sng_Hosei_X
                        .Sng_Print_Hosei_Y = Sng_Hosei_Y
                        .Int_HorizontalSettingStyle = HorizontalSetStyle
                        .Sng_Print_Width_Count = Sng_H_CountW
                        .Int_Print_Width_Align = Int_H_WAlign
                        .Int_Print_FixCount = Int_H_Fix_count
                        .Int_Print_FixCount_Align = Int_H_FxAlign
                        .Sng_Print_Width_Space = Sng_H_SpaceW
                        .Int_ItemSubStyle = Int_V_RowF_count
                        .Sng_Print_Row_Count = Sng_V_RowH
                        .Int_Print_Row_Align = Int_V_RowHF
                        ' Only the issue-number item sets ClsFontInfo, so every other item is
                        ' stored with Cls_Font = Nothing.
                        If ClsFontInfo Is Nothing = True Then
                            .Cls_Font = Nothing
                        Else
                            ' The entry receives the result of Clone rather than ClsFontInfo
                            ' itself.
                            .Cls_Font = CType(ClsFontInfo.Clone, NSD.NSDFontInfo)
                        End If
                        .Str_SampleData = SampleData
                    End With
                    ' Storing slot 147 raises LoopCounter to 148, and the next pass falls into
                    ' Case Else.
                    LoopCounter += 1
                Loop
            Catch ex As Exception
            End Try
        End Sub
    End Class


#End Region
End Class
