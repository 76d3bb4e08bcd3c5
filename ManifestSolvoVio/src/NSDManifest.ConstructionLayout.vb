Imports Manifest_SolvoVio.NSDClass
Imports Manifest_SolvoVio.NSDPrinterPrintInfo
Partial Public Class NSDManifest
    Implements ICloneable


    Partial Public Class NSDManifest_IndustrialWaste_Construction_Relation_Waste
        Implements IDisposable

#Region "    印字位置初期設定 NSD_PrinterPrintInfoに設定"

        ''' <summary>
        ''' Fills ClsRef_PPI.EntryItems with one print item per form field, at indices 0 to 245.
        ''' Each pass of the loop starts from the same defaults, lets the Select Case for that index
        ''' overwrite only the values that differ, then copies every value into a new
        ''' NSDPPI_ItemInfo at that index. The index is the only key that tells entries apart,
        ''' because several item names repeat across the form.
        ''' </summary>
        Public Sub Init_ManifestIndustrialWaste_Construction_Relation_Waste_Data_Item(ByRef ClsRef_PPI As NSD_P_LayoutInfo)
            ' Any exception from here on is passed on to the caller. The slot being built and every
            ' later slot stay Nothing.
            Try

                ' ClsRef_PPI is ByRef, so a caller that passes Nothing gets this new layout back
                ' in its own variable.
                If ClsRef_PPI Is Nothing = True Then

                    ' A layout made here still needs Cls_AllFont set before the Clone below, since
                    ' nothing between this line and that Clone assigns it.
                    ClsRef_PPI = New NSD_P_LayoutInfo

                End If

                ' This is the last index, not the count. ReDim with 245 gives 246 slots, 0 to 245,
                ' and the loop runs to the same bound. Adding a field means raising this number
                ' and adding a matching Case.
                Dim Int_ItemCount As Integer = 245    '最後の項目

                ' ReDim without Preserve replaces the whole array, so any entries the caller
                ' already had are dropped and all 246 are rebuilt on every call.
                ReDim ClsRef_PPI.EntryItems(Int_ItemCount)

                ' The working overall font is declared outside the loop, so one copy serves all
                ' 246 passes. No statement in the loop assigns to its members; Case 4 only reads
                ' it through Clone before changing FontSize on the result.
                Dim ClsWk_AllFont As New NSD_FontInfo.NSDFontInfo
                ' The single per-item font override below starts from this working copy, so
                ' overrides are derived from the overall font rather than built from scratch. If
                ' Cls_AllFont is Nothing, the Clone call raises before any slot is filled, and the
                ' Catch leaves all 246 slots Nothing.
                ClsWk_AllFont = ClsRef_PPI.Cls_AllFont.Clone

                ' Every local below has an initializer, so VB resets it on each pass; a Case only
                ' sets what differs from these defaults. A local declared here without an
                ' initializer would keep the previous item's value.
                For Int_ItemFor As Integer = 0 To Int_ItemCount Step 1

                    ' Only the name-only entries and Case 4 set this to False.
                    Dim Bln_Print As Boolean = True    '印字の有無
                    ' Names are not unique, so an entry must be found by index. 郵便番号 appears in
                    ' Cases 11, 16, 130, 146, 161, 184 and 190. 電話番号 appears in Cases 14, 19, 133,
                    ' 149, 164, 187 and 192. 斜線 appears in Cases 121, 145 and 189, 記載種類 (当欄記載のとおり)
                    ' in Cases 124 and 128, and the three 運搬終了日 parts in both Cases 141 to 143 and
                    ' Cases 157 to 159.
                    Dim Str_ItemName As String = Nothing    '項目名

                    '印字するならフォントを指定
                    '例）文字ごと--Nothingを設定
                    Dim Int_ItemStyle As Integer = NSD_PrintOutItem_Style.Style_Data    '項目に対するスタイル個別

                    '------------------------------------------------------------
                    'セットすべきX・Y座標
                    'はあくまでも論理座標。実際の印字位置とは若干の補正が入ります
                    '------------------------------------------------------------
                    Dim Sng_Print_X As Single = 0.0    '実際の開始位置Ｘ
                    ' Printed positions in this layout run from X 6.0 to 96.9 and from Y 0.7 (Case
                    ' 7) to 45.1 (Case 216). Name-only entries keep 0, 0, which lies outside that
                    ' range.
                    Dim Sng_Print_Y As Single = 0.0    '実際の開始位置Ｙ
                    ' Style_FixInputCount is chosen by Cases 2, 3 and 4, by every (数量) field and
                    ' by the total in Case 78; all other items keep Style_Width. The year fields
                    ' assign Style_Width again, which leaves them on the same setting as this
                    ' default.
                    Dim Int_HorizontalSettingType As Integer = NSD_Print_Horizontal_Setting_Style.Style_Width    '印字タイプ
                    ' Widths in use range from 1.2 for each circle to 58.0 for the final disposal
                    ' lines in Cases 215 and 216. The comments below take X plus width as an
                    ' item's right edge when they work out the gaps, for example 40.0 + 16.0 =
                    ' 56.0 for Case 5.
                    Dim Sng_Print_Width_Count As Single = 0.0    '横幅の場合 論理文字数、インプットカウントの場合はカウント数
                    Dim Int_Print_Width_Align As Integer = NSD_HorizontalAlignment.Left    '行揃え
                    ' Only Style_FixInputCount items change this: 2 in Cases 2 and 3, and 4 in
                    ' every (数量) field and the total. Items on Style_Width keep 0 here.
                    Dim Int_Print_FixCount As Integer = 0    '印字するCount数 例） 10 数値で印字する　000000101001

                    ' This is set to Right in exactly the Cases that set Int_Print_FixCount, so
                    ' every field with a nonzero fixed count is right-aligned within its cells.
                    Dim Int_Print_FixCount_Align As Integer = NSD_HorizontalAlignment.Left    'Int_Print_Countのアライメント左右方向
                    ' Values in use are 0.3 for every circle, 0.5 for every X mark, 1.0 for month
                    ' and day in Cases 2 and 3, and 1.5 for Case 4. All text fields keep 0.
                    Dim Sng_Print_Width_Space As Single = 0.0    '文字間隔。文字ごとの場合


                    Dim Int_ItemSubStyle As Integer = 0     '現行 0 Style_VeticalTyoandCirclePlusSplit または 0 以外　次期以降。縦書き特殊処置を行うか？
                    ' Values other than 1.0 come only from circles, at 0.7, and from X marks,
                    ' whose row count sets their height: 0.9 in Case 121, 5.7 in Case 145, 3.7 in
                    ' Case 189 and 4.5 in Case 229.
                    Dim Sng_Print_Row_Count As Single = 1.0    '行数をセット＝行高さ
                    Dim Int_Print_Row_Align As Integer = NSD_VerticalAlignment.Top    '行揃え

                    Dim Sng_Print_Hosei_X As Single = 0.0    '印字開始位置の補正値 X
                    Dim Sng_Print_Hosei_Y As Single = 0.0    '印字開始位置の補正値 Y

                    ' Only Case 4 assigns a font here.
                    Dim ClsWkFont As NSD_FontInfo.NSDFontInfo = Nothing    'フォント 個別フォント 最強優先 項目、項目行、項目文字。未設定なら、全体のフォントを参照する

                    ' Every Case from 1 to 245 that is not name-only sets a sample, and so does
                    ' the unprinted Case 4. The samples show the expected shape, such as "1" for a
                    ' circle or mark, "99" for month and day, "9999" for a quantity and
                    ' "000-000-0000" for a phone number.
                    Dim Str_SampleData As String = Nothing    'サンプルデータ


                    ' Int_ItemFor is the slot in EntryItems, so renumbering a Case moves where
                    ' that field is stored. Every index from 0 to 245 has a Case. An index without
                    ' one would still get an entry, with all defaults and a Nothing name.
                    Select Case Int_ItemFor

                        ' This is a name-only entry. It stays unprinted at position 0, 0 with no
                        ' sample, and the Style_Name entries that follow use the same pattern.
                        ' Keeping them as their own slots is what makes the field indices run
                        ' without gaps.
                        Case 0

                            ' Name-only entries sit at Cases 0, 9, 20, 25, 54, 79, 97, 109, 120,
                            ' 125, 129, 138, 144, 154, 160, 165, 179, 183, 188, 198, 204, 210, 217
                            ' and 228, 24 in all. Each one comes right before the fields of its
                            ' group. Inserting a new group means adding its name-only entry too,
                            ' which shifts every later index.
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = ("交付情報")


                        Case 1
                            Str_ItemName = ("年")
                            ' This uses the default Style_Width: 6.0 logical characters,
                            ' left-aligned.
                            Sng_Print_X = 6.0
                            ' The year, month and day of the issue date share Y 2.7. The two
                            ' fixed-cell fields start at X 11.9 and 14.8, 2.9 apart.
                            Sng_Print_Y = 2.7
                            Str_SampleData = ("平成99")
                            Sng_Print_Width_Count = 6.0


                        ' Month and day use exactly two fixed input cells, right-aligned, with 1.0
                        ' spacing between characters. The width count is left at 0.
                        Case 2
                            Str_ItemName = ("月")
                            Sng_Print_X = 11.9
                            Sng_Print_Y = 2.7
                            Str_SampleData = "99"
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 2
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1


                        Case 3
                            Str_ItemName = ("日")
                            Sng_Print_X = 14.8
                            Sng_Print_Y = 2.7
                            Str_SampleData = "99"
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 2
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1.0

                        ' This item is not printed, yet it still gets a position, fixed-count
                        ' style, spacing and its own font. Setting Bln_Print to True would print
                        ' it with exactly these settings.
                        Case 4      '交付番号
                            Str_ItemName = ("交付番号")
                            Bln_Print = False
                            ' Y 2.4 puts this item 0.3 above the date row at Y 2.7.
                            Sng_Print_X = 21.0
                            Sng_Print_Y = 2.4
                            Str_SampleData = "99999999999"
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Sng_Print_Width_Space = 1.5
                            ' The override begins as a Clone of the working overall font, so only
                            ' FontSize differs from it. This is the only Case that sets ClsWkFont;
                            ' every other item leaves it Nothing.
                            ClsWkFont = New NSD_FontInfo.NSDFontInfo
                            ClsWkFont = ClsWk_AllFont.Clone
                            ClsWkFont.FontSize = 18

                        Case 5
                            Str_ItemName = ("交付担当者 所属")
                            ' The two issuer fields sit side by side on Y 3.0. The first ends at
                            ' 40.0 + 16.0 = 56.0, before the name at 58.0, and the name ends at
                            ' 58.0 + 12.0 = 70.0, before Case 8 at 73.0.
                            Sng_Print_X = 40.0
                            Sng_Print_Y = 3.0
                            Str_SampleData = ("* 交付担当者 所属 *")
                            Sng_Print_Width_Count = 16.0


                        Case 6
                            Str_ItemName = ("交付担当者 氏名")
                            Sng_Print_X = 58.0
                            Sng_Print_Y = 3.0
                            Str_SampleData = ("* 交付担当者 氏名 *")
                            Sng_Print_Width_Count = 12.0

                        Case 7
                            Str_ItemName = ("整理番号")
                            Sng_Print_X = 84.0
                            ' Y 0.7 is above the rest of the top row, which sits at 2.4 to 3.0.
                            Sng_Print_Y = 0.7
                            Str_SampleData = ("* 整理番号 *")
                            Sng_Print_Width_Count = 14.0

                        Case 8
                            Str_ItemName = ("事前協議　番号/年月日等")
                            ' 73.0 + 25.0 = 98.0 gives the same right edge as Case 7 (84.0 + 14.0
                            ' = 98.0), which sits higher at Y 0.7.
                            Sng_Print_X = 73.0
                            Sng_Print_Y = 3.0
                            Str_SampleData = ("* 事前協議　番号/年月日等 *")
                            Sng_Print_Width_Count = 25.0

                        Case 9
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' This group uses two blocks on the same rows, Y 4.9 to 8.9 in steps
                            ' of 1.0. The business block (Cases 10 to 14) is on the left and the
                            ' site block (Cases 15 to 19) is on the right.
                            Str_ItemName = ("排出事業者")

                        Case 10
                            Str_ItemName = ("事業者")
                            Sng_Print_X = 13.0
                            Sng_Print_Y = 4.9
                            Str_SampleData = ("* 事業者 *")
                            ' 13.0 + 22.0 = 35.0, the same right edge as the name in Case 13 (15.0
                            ' + 20.0). The address in Case 12 reaches 8.2 + 27.0 = 35.2.
                            Sng_Print_Width_Count = 22.0


                        Case 11
                            Str_ItemName = ("郵便番号")
                            Sng_Print_X = 13.0
                            Sng_Print_Y = 5.9
                            ' Postal codes set no width, so Sng_Print_Width_Count stays 0. Cases
                            ' 16, 130, 146, 161, 184 and 190 do the same.
                            Str_SampleData = ("999-9999")


                        Case 12
                            Str_ItemName = ("事業者 住所")
                            Sng_Print_X = 8.2
                            Sng_Print_Y = 6.9
                            Str_SampleData = ("* 事業者の住所 *")
                            Sng_Print_Width_Count = 27.0

                        Case 13
                            Str_ItemName = ("事業者 氏名")
                            Sng_Print_X = 15.0
                            Sng_Print_Y = 7.9
                            Str_SampleData = ("* 事業者 氏名 *")
                            Sng_Print_Width_Count = 20.0


                        Case 14
                            Str_ItemName = ("電話番号")
                            Sng_Print_X = 15.0
                            Sng_Print_Y = 8.9
                            Str_SampleData = ("000-000-0000")
                            Sng_Print_Width_Count = 14


                        Case 15
                            Str_ItemName = ("事業場(作業所)")
                            Sng_Print_X = 47.0
                            Sng_Print_Y = 4.9
                            Str_SampleData = ("* 事業場(作業所) *")
                            ' On the site side the text fields all end at 65.0: 47.0 + 18.0 here,
                            ' 39.0 + 26.0 for the location in Case 17, and 42.0 + 23.0 for the
                            ' name in Case 18.
                            Sng_Print_Width_Count = 18.0

                        Case 16
                            Str_ItemName = ("郵便番号")
                            Sng_Print_X = 44.0
                            Sng_Print_Y = 5.9
                            Str_SampleData = ("999-9999")


                        Case 17
                            Str_ItemName = ("事業場　所在地")
                            Sng_Print_X = 39.0
                            Sng_Print_Y = 6.9
                            Str_SampleData = ("* 事業場　所在地 *")
                            Sng_Print_Width_Count = 26.0

                        Case 18
                            Str_ItemName = ("事業場　名称")
                            Sng_Print_X = 42.0
                            Sng_Print_Y = 7.9
                            Str_SampleData = ("* 事業場　名称 *")
                            Sng_Print_Width_Count = 23.0

                        Case 19
                            Str_ItemName = ("電話番号")
                            Sng_Print_X = 44.0
                            Sng_Print_Y = 8.9
                            Str_SampleData = ("000-000-0000")
                            Sng_Print_Width_Count = 14

                        Case 20
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' The unit circles in Cases 21 to 24 come right after this name,
                            ' before the first type section starts at Case 25.
                            Str_ItemName = ("産業廃棄物の種類")


                        Case 21
                            Str_ItemName = ("単位(t)")
                            ' Every check circle on the form uses sample "1", width 1.2, row count
                            ' 0.7 and spacing 0.3. The four unit circles are stepped at X 25.2,
                            ' 27.0, 28.8 and 31.0.
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 25.2
                            ' The unit circles sit at Y 10.8, two rows above the first type row at
                            ' 12.8. The gaps between them are 1.8, 1.8 and 2.2.
                            Sng_Print_Y = 10.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 22
                            Str_ItemName = ("単位(Kg)")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 27.0
                            Sng_Print_Y = 10.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 23
                            Str_ItemName = ("単位(立法メートル(㎥))")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 28.8    '実際の開始位置Ｘ
                            Sng_Print_Y = 10.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 24
                            Str_ItemName = ("単位(リットル(ℓ))")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 31.0    '実際の開始位置Ｘ
                            Sng_Print_Y = 10.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 25
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' This section runs from Case 26 to Case 53: types 01 to 08 take two
                            ' slots each (16) and the added items 09 to 12 take three each (12),
                            ' for 28 slots.
                            Str_ItemName = ("安定型品目")


                        ' From here, each check circle is followed by its quantity at the next
                        ' index. Added items (09 to 12, 18 to 20, 22 to 26) take three slots
                        ' instead: circle, then name, then quantity. Each column holds rows at Y
                        ' 12.8 to 17.8 in steps of 1.0.
                        Case 26
                            Str_ItemName = ("01 コンクリートがら")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            ' Each type column pairs a circle with a quantity at a fixed distance
                            ' to its right: 6.0 with 18.0, 22.9 with 34.0, 38.9 with 50.0, 54.5
                            ' with 66.0, and 70.9 with 81.2.
                            Sng_Print_X = 6.0
                            ' A circle's Y is 0.05 below its quantity's Y on the same row, for
                            ' example 12.85 against 12.8. Keep that offset when moving a row.
                            Sng_Print_Y = 12.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 27
                            Str_ItemName = ("01 コンクリートがら(数量)")
                            Sng_Print_X = 18.0
                            Sng_Print_Y = 12.8
                            Str_SampleData = "9999"
                            ' A quantity's right edge stays left of the next column's circle: 18.0
                            ' + 4.0 = 22.0 against 22.9, 34.0 + 4.0 = 38.0 against 38.9, 50.0 +
                            ' 4.0 = 54.0 against 54.5, 66.0 + 4.0 = 70.0 against 70.9, and 81.2 +
                            ' 4.0 = 85.2 against the shape column at 86.5.
                            Sng_Print_Width_Count = 4.0
                            ' Quantities use 4 fixed cells, right-aligned, and the width is also
                            ' 4. The sample "9999" shows the largest digit count the field takes.
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right


                        Case 28
                            Str_ItemName = ("02 アスコンがら")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 6.0
                            Sng_Print_Y = 13.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 29
                            Str_ItemName = ("02 アスコンがら(数量)")
                            Sng_Print_X = 18.0
                            Sng_Print_Y = 13.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 30
                            Str_ItemName = ("03 その他がれき類")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 6.0
                            Sng_Print_Y = 14.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 31
                            Str_ItemName = ("03 その他がれき類(数量)")
                            Sng_Print_X = 18.0
                            Sng_Print_Y = 14.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right


                        Case 32
                            Str_ItemName = ("04 ガラス・陶磁器くず")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 6.0
                            Sng_Print_Y = 15.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 33
                            Str_ItemName = ("04 ガラス・陶磁器くず(数量)")
                            Sng_Print_X = 18.0
                            Sng_Print_Y = 15.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right


                        Case 34
                            Str_ItemName = ("05 廃プラスチック類")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 6.0
                            Sng_Print_Y = 16.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 35
                            Str_ItemName = ("05 廃プラスチック類(数量)")
                            Sng_Print_X = 18.0
                            Sng_Print_Y = 16.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 36
                            Str_ItemName = ("06 金属くず")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 6.0
                            Sng_Print_Y = 17.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 37
                            Str_ItemName = ("06 金属くず(数量)")
                            Sng_Print_X = 18.0
                            Sng_Print_Y = 17.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 38
                            Str_ItemName = ("07 混合(安定型のみ)")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            ' The second column starts with two fixed types, 07 and 08, on rows
                            ' 12.85 and 13.85. Its last four rows hold the added items 09 to 12.
                            Sng_Print_X = 22.9
                            Sng_Print_Y = 12.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 39
                            Str_ItemName = ("07 混合(安定型のみ)(数量)")
                            Sng_Print_X = 34.0
                            Sng_Print_Y = 12.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 40
                            Str_ItemName = ("08 石綿含有産業廃棄物")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 22.9
                            Sng_Print_Y = 13.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 41
                            Str_ItemName = ("08 石綿含有産業廃棄物(数量)")
                            Sng_Print_X = 34.0
                            Sng_Print_Y = 13.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 42
                            Str_ItemName = ("09 安定型品目追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 22.9
                            Sng_Print_Y = 14.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 43
                            Str_ItemName = ("09 安定型品目追加項目(名前)")
                            ' The name starts 0.1 right of its circle at 22.9, on the same row. It
                            ' ends at 23.0 + 11.0 = 34.0, exactly where the quantity at X 34.0
                            ' begins.
                            Sng_Print_X = 23.0
                            Sng_Print_Y = 14.8
                            Str_SampleData = "09 項目名"
                            Sng_Print_Width_Count = 11.0


                        Case 44
                            Str_ItemName = ("09 安定型品目追加項目(数量)")
                            Sng_Print_X = 34.0
                            Sng_Print_Y = 14.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 45
                            Str_ItemName = ("10 安定型品目追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 22.9
                            Sng_Print_Y = 15.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 46
                            Str_ItemName = ("10 安定型品目追加項目(名前)")
                            Sng_Print_X = 23.0
                            Sng_Print_Y = 15.8
                            Str_SampleData = "10 項目名"
                            Sng_Print_Width_Count = 11.0


                        Case 47
                            Str_ItemName = ("10 安定型品目追加項目(数量)")
                            Sng_Print_X = 34.0
                            Sng_Print_Y = 15.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right


                        Case 48
                            Str_ItemName = ("11 安定型品目追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 22.9
                            Sng_Print_Y = 16.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 49
                            Str_ItemName = ("11 安定型品目追加項目(名前)")
                            Sng_Print_X = 23.0
                            Sng_Print_Y = 16.8
                            Str_SampleData = "11 項目名"
                            Sng_Print_Width_Count = 11.0


                        Case 50
                            Str_ItemName = ("11 安定型品目追加項目(数量)")
                            Sng_Print_X = 34.0
                            Sng_Print_Y = 16.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 51
                            Str_ItemName = ("12 安定型品目追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 22.9
                            Sng_Print_Y = 17.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 52
                            Str_ItemName = ("12 安定型品目追加項目(名前)")
                            Sng_Print_X = 23.0
                            Sng_Print_Y = 17.8
                            Str_SampleData = "12 項目名"
                            Sng_Print_Width_Count = 11.0


                        Case 53
                            Str_ItemName = ("12 安定型品目追加項目(数量)")
                            Sng_Print_X = 34.0
                            Sng_Print_Y = 17.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right
                        Case 54
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' This section runs from Case 55 to Case 78: seven fixed types 11 to
                            ' 17 take two slots each (14), the added items 18 to 20 take three
                            ' each (9), and the total takes one, for 24 slots.
                            Str_ItemName = ("管理型品目")

                        Case 55
                            ' Labels restart at 11 here, so "11" and "12" also head the added
                            ' items in Cases 48 to 53. The full name strings still differ, for
                            ' example "11 建設汚泥" against "11 安定型品目追加項目".
                            Str_ItemName = ("11 建設汚泥")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 38.9
                            Sng_Print_Y = 12.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 56
                            Str_ItemName = ("11 建設汚泥(数量)")
                            Sng_Print_X = 50.0
                            Sng_Print_Y = 12.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right


                        Case 57
                            Str_ItemName = ("12 紙くず")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 38.9
                            Sng_Print_Y = 13.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 58
                            Str_ItemName = ("12 紙くず(数量)")
                            Sng_Print_X = 50.0
                            Sng_Print_Y = 13.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right


                        Case 59
                            Str_ItemName = ("13 木くず")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 38.9
                            Sng_Print_Y = 14.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 60
                            Str_ItemName = ("13 木くず(数量)")
                            Sng_Print_X = 50.0
                            Sng_Print_Y = 14.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 61
                            Str_ItemName = ("14 繊維くず")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 38.9
                            Sng_Print_Y = 15.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 62
                            Str_ItemName = ("14 繊維くず(数量)")
                            Sng_Print_X = 50.0
                            Sng_Print_Y = 15.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 63
                            Str_ItemName = ("15 廃石膏ボード")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 38.9
                            Sng_Print_Y = 16.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 64
                            Str_ItemName = ("15 廃石膏ボード(数量)")
                            Sng_Print_X = 50.0
                            Sng_Print_Y = 16.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 65
                            Str_ItemName = ("16 混合(管理型含む)")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 38.9
                            Sng_Print_Y = 17.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 66
                            Str_ItemName = ("16 混合(管理型含む)(数量)")
                            Sng_Print_X = 50.0
                            Sng_Print_Y = 17.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 67
                            ' The fourth column holds one fixed type in its first row and the
                            ' added items 18 to 20 in the next three rows. The total in Case 78
                            ' takes the space below them.
                            Str_ItemName = ("17 石綿含有産業廃棄物")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 54.5
                            Sng_Print_Y = 12.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 68
                            Str_ItemName = ("17 石綿含有産業廃棄物(数量)")
                            Sng_Print_X = 66.0
                            Sng_Print_Y = 12.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 69
                            Str_ItemName = ("18 管理型品目追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 54.5
                            Sng_Print_Y = 13.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 70
                            Str_ItemName = ("18 管理型品目追加項目(名前)")
                            ' The name starts 0.1 right of its circle at 54.5 and ends at 54.6 +
                            ' 11.0 = 65.6, before the quantity at 66.0.
                            Sng_Print_X = 54.6
                            Sng_Print_Y = 13.8
                            Str_SampleData = "18 項目名"
                            Sng_Print_Width_Count = 11.0


                        Case 71
                            Str_ItemName = ("18 管理型品目追加項目(数量)")
                            Sng_Print_X = 66.0
                            Sng_Print_Y = 13.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 72
                            Str_ItemName = ("19 管理型品目追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 54.5
                            Sng_Print_Y = 14.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 73
                            Str_ItemName = ("19 管理型品目追加項目(名前)")
                            Sng_Print_X = 54.6
                            Sng_Print_Y = 14.8
                            Str_SampleData = "19 項目名"
                            Sng_Print_Width_Count = 11.0


                        Case 74
                            Str_ItemName = ("19 管理型品目追加項目(数量)")
                            Sng_Print_X = 66.0
                            Sng_Print_Y = 14.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 75
                            Str_ItemName = ("20 管理型品目追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 54.5
                            Sng_Print_Y = 15.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 76
                            Str_ItemName = ("20 管理型品目追加項目(名前)")
                            Sng_Print_X = 54.6
                            Sng_Print_Y = 15.8
                            Str_SampleData = "20 項目名"
                            Sng_Print_Width_Count = 11.0

                        Case 77
                            Str_ItemName = ("20 管理型品目追加項目(数量)")
                            Sng_Print_X = 66.0
                            Sng_Print_Y = 15.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 78
                            ' The total sits in the quantity column at X 66.0, below the last
                            ' quantity row at 15.8 (Case 77). Y 17.3 is the only quantity position
                            ' here not on the 12.8 + n step.
                            Str_ItemName = ("総重量又は総容量")
                            Sng_Print_X = 66.0
                            Sng_Print_Y = 17.3
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right
                        Case 79
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' This section runs from Case 80 to Case 96: type 21 takes two slots
                            ' and the added items 22 to 26 take three each, for 17 slots.
                            Str_ItemName = ("特別管理産廃")


                        Case 80
                            Str_ItemName = ("21 廃石綿等")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            ' The fifth column holds one fixed type and the five added items 22 to
                            ' 26, which fill all six rows from 12.85 to 17.85.
                            Sng_Print_X = 70.9
                            Sng_Print_Y = 12.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 81
                            Str_ItemName = ("21 廃石綿等(数量)")
                            Sng_Print_X = 81.2
                            Sng_Print_Y = 12.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right


                        Case 82
                            Str_ItemName = ("22 特別管理産廃追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 70.9
                            Sng_Print_Y = 13.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 83
                            Str_ItemName = ("22 特別管理産廃追加項目(名前)")
                            Sng_Print_X = 71.0
                            Sng_Print_Y = 13.8
                            Str_SampleData = "22 項目名"
                            Sng_Print_Width_Count = 11.0


                        Case 84
                            Str_ItemName = ("22 特別管理産廃追加項目(数量)")
                            Sng_Print_X = 81.2
                            Sng_Print_Y = 13.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 85
                            Str_ItemName = ("23 特別管理産廃追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 70.9
                            Sng_Print_Y = 14.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 86
                            Str_ItemName = ("23 特別管理産廃追加項目(名前)")
                            Sng_Print_X = 71.0
                            Sng_Print_Y = 14.8
                            Str_SampleData = "23 項目名"
                            Sng_Print_Width_Count = 11.0


                        Case 87
                            Str_ItemName = ("23 特別管理産廃追加項目(数量)")
                            Sng_Print_X = 81.2
                            Sng_Print_Y = 14.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 88
                            Str_ItemName = ("24 特別管理産廃追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 70.9
                            Sng_Print_Y = 15.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 89
                            Str_ItemName = ("24 特別管理産廃追加項目(名前)")
                            Sng_Print_X = 71.0
                            Sng_Print_Y = 15.8
                            Str_SampleData = "24 項目名"
                            Sng_Print_Width_Count = 11.0


                        Case 90
                            Str_ItemName = ("24 特別管理産廃追加項目(数量)")
                            Sng_Print_X = 81.2
                            Sng_Print_Y = 15.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 91
                            Str_ItemName = ("25 特別管理産廃追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 70.9
                            Sng_Print_Y = 16.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 92
                            Str_ItemName = ("25 特別管理産廃追加項目(名前)")
                            Sng_Print_X = 71.0
                            Sng_Print_Y = 16.8
                            Str_SampleData = "25 項目名"
                            Sng_Print_Width_Count = 11.0


                        Case 93
                            Str_ItemName = ("25 特別管理産廃追加項目(数量)")
                            Sng_Print_X = 81.2
                            Sng_Print_Y = 16.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 94
                            Str_ItemName = ("26 特別管理産廃追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 70.9
                            Sng_Print_Y = 17.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 95
                            Str_ItemName = ("26 特別管理産廃追加項目(名前)")
                            Sng_Print_X = 71.0
                            Sng_Print_Y = 17.8
                            Str_SampleData = "26 項目名"
                            Sng_Print_Width_Count = 11.0


                        Case 96
                            Str_ItemName = ("26 特別管理産廃追加項目(数量)")
                            Sng_Print_X = 81.2
                            Sng_Print_Y = 17.8
                            Str_SampleData = "9999"
                            Sng_Print_Width_Count = 4.0
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSD_HorizontalAlignment.Right

                        Case 97
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' The shape column and the packing column start one row higher than
                            ' the type columns, at Y 11.85, so each holds seven circles down to
                            ' 17.85.
                            Str_ItemName = ("形状")


                        Case 98
                            Str_ItemName = ("1 固形型")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            ' Shapes 1 to 3 are circles only. Shapes 4 to 7 each add a name at the
                            ' next index, at the same X 86.5 and 0.05 higher.
                            Sng_Print_X = 86.5
                            Sng_Print_Y = 11.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 99
                            Str_ItemName = ("2 泥　状")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 86.5
                            Sng_Print_Y = 12.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 100
                            Str_ItemName = ("3 液　状")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 86.5
                            Sng_Print_Y = 13.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 101
                            Str_ItemName = ("4 形状追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 86.5
                            Sng_Print_Y = 14.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 102
                            Str_ItemName = ("4 形状追加項目(名前)")
                            ' The name shares X 86.5 with the circle in Case 101. Its width of 6.0
                            ' ends at 92.5, before the packing column starts at 93.5.
                            Sng_Print_X = 86.5
                            Sng_Print_Y = 14.8
                            Str_SampleData = "4 名前"
                            Sng_Print_Width_Count = 6.0


                        Case 103
                            Str_ItemName = ("5 形状追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 86.5
                            Sng_Print_Y = 15.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 104
                            Str_ItemName = ("5 形状追加項目(名前)")
                            Sng_Print_X = 86.5
                            Sng_Print_Y = 15.8
                            Str_SampleData = "5 名前"
                            Sng_Print_Width_Count = 6.0


                        Case 105
                            Str_ItemName = ("6 形状追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 86.5
                            Sng_Print_Y = 16.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 106
                            Str_ItemName = ("6 形状追加項目(名前)")
                            Sng_Print_X = 86.5
                            Sng_Print_Y = 16.8
                            Str_SampleData = "6 名前"
                            Sng_Print_Width_Count = 6.0


                        Case 107
                            Str_ItemName = ("7 形状追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 86.5
                            Sng_Print_Y = 17.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 108
                            Str_ItemName = ("7 形状追加項目(名前)")
                            Sng_Print_X = 86.5
                            Sng_Print_Y = 17.8
                            Str_SampleData = "7 名前"
                            Sng_Print_Width_Count = 6.0

                        Case 109
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = ("荷姿")


                        Case 110
                            Str_ItemName = ("1 バラ")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            ' The packing column at X 93.5 has four fixed circles, then added
                            ' items 5 to 7, whose names are 6.0 wide and end at 93.5 + 6.0 = 99.5.
                            Sng_Print_X = 93.5
                            Sng_Print_Y = 11.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 111
                            Str_ItemName = ("2 コンテナ")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 93.5
                            Sng_Print_Y = 12.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 112
                            Str_ItemName = ("3 ドラム缶")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 93.5
                            Sng_Print_Y = 13.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Width_Space = 0.3
                            Sng_Print_Row_Count = 0.7


                        Case 113
                            Str_ItemName = ("4 袋")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 93.5
                            Sng_Print_Y = 14.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 114
                            Str_ItemName = ("5 荷姿追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 93.5
                            Sng_Print_Y = 15.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 115
                            Str_ItemName = ("5 荷姿追加項目(名前)")
                            Sng_Print_X = 93.5
                            Sng_Print_Y = 15.8
                            Str_SampleData = "5 名前"
                            Sng_Print_Width_Count = 6.0

                        Case 116
                            Str_ItemName = ("6 荷姿追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 93.5
                            Sng_Print_Y = 16.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 117
                            Str_ItemName = ("6 荷姿追加項目(名前)")
                            Sng_Print_X = 93.5
                            Sng_Print_Y = 16.8
                            Str_SampleData = "6 名前"
                            Sng_Print_Width_Count = 6.0


                        Case 118
                            Str_ItemName = ("7 荷姿追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 93.5
                            Sng_Print_Y = 17.85
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 119
                            Str_ItemName = ("7 荷姿追加項目(名前)")
                            Sng_Print_X = 93.5
                            Sng_Print_Y = 17.8
                            Str_SampleData = "7 名前"
                            Sng_Print_Width_Count = 6.0

                        Case 120
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' This group holds Cases 121 to 124: the X mark and the issuer field
                            ' on Y 19.5, then two choice circles.
                            Str_ItemName = ("中間処理産業廃棄物")


                        ' X-mark entries are the only ones that set Int_ItemSubStyle, and they all
                        ' set it to 1. This one starts at the same X 66.0 and Y 19.5 as Case 122,
                        ' and is 33.0 wide against that field's 32.0, so it reaches 1.0 further
                        ' right.
                        Case 121    '斜線(①の上)
                            Str_ItemName = ("斜線")
                            Sng_Print_X = 66.0
                            Sng_Print_Y = 19.5
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 33.0
                            Sng_Print_Width_Space = 0.5
                            Sng_Print_Row_Count = 0.9
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark


                        Case 122
                            Str_ItemName = ("管理票交付者　及び　管理票の交付番号")
                            ' 66.0 + 32.0 = 98.0, the same right edge as the top fields in Cases 7
                            ' and 8.
                            Sng_Print_X = 66.0
                            Sng_Print_Y = 19.5
                            Str_SampleData = "* 管理票交付者　及び　管理票の交付番号 *"
                            Sng_Print_Width_Count = 32.0


                        Case 123
                            Str_ItemName = ("記載種類 (帳簿記載のとおり)")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            ' These circles sit at Y 19.9, 0.4 below the text row at 19.5.
                            Sng_Print_X = 38.5
                            Sng_Print_Y = 19.9
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 124
                            Str_ItemName = ("記載種類 (当欄記載のとおり)")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            ' The two choice circles on this row are 54.95 - 38.5 = 16.45 apart.
                            ' The pair in Cases 127 and 128 is 49.0 - 28.6 = 20.4 apart.
                            Sng_Print_X = 54.95
                            Sng_Print_Y = 19.9
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 125
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' This group holds Cases 126 to 128: one location/name field and two
                            ' choice circles.
                            Str_ItemName = ("最終処分(埋立処分、再生等)の場所(予定)")

                        Case 126
                            Str_ItemName = ("所在地/名称")
                            ' The field ends at 61.0 + 35.0 = 96.0. The circles on this row, Cases
                            ' 127 and 128, again sit 0.4 lower, at Y 21.9.
                            Sng_Print_X = 61.0
                            Sng_Print_Y = 21.5
                            Str_SampleData = "* 所在地/名称 *"
                            Sng_Print_Width_Count = 35.0


                        Case 127
                            Str_ItemName = ("記載種類 (委託契約書記載のとおり)")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 28.6
                            Sng_Print_Y = 21.9
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 128
                            Str_ItemName = ("記載種類 (当欄記載のとおり)")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 49.0
                            Sng_Print_Y = 21.9
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 129
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = ("運搬受託者(収集運搬業者)(1)")

                        Case 130
                            Str_ItemName = ("郵便番号")
                            ' The carrier (1) block rows step by 1.0 from Y 24.7 to 27.7. The
                            ' postal code is at X 11.0, the address at 6.0 (ending 6.0 + 29.0 =
                            ' 35.0), the name at 13.0 (ending 13.0 + 21.0 = 34.0) and the phone at
                            ' 11.0.
                            Sng_Print_X = 11.0
                            Sng_Print_Y = 24.7
                            Str_SampleData = ("999-9999")


                        Case 131
                            Str_ItemName = ("運搬受託者(1) 住所")
                            Sng_Print_X = 6.0
                            Sng_Print_Y = 25.7
                            Str_SampleData = "* 運搬受託者(1) 住所 *"
                            Sng_Print_Width_Count = 29.0


                        Case 132
                            Str_ItemName = ("運搬受託者(1) 名称")
                            Sng_Print_X = 13.0
                            Sng_Print_Y = 26.7
                            Str_SampleData = "* 運搬受託者(1) 名称 *"
                            Sng_Print_Width_Count = 21.0

                        Case 133
                            Str_ItemName = ("電話番号")
                            Sng_Print_X = 11.0
                            Sng_Print_Y = 27.7
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 14.0

                        Case 134
                            Str_ItemName = ("積替え・保管(有)")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 6.0
                            ' The storage circles sit on Y 29.8, 0.05 below the vehicle fields at
                            ' 29.75. That is the same offset the type rows use between a circle
                            ' and its quantity.
                            Sng_Print_Y = 29.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 135
                            Str_ItemName = ("積替え・保管(無)")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            ' The yes/no pair is 4.0 apart, 6.0 and 10.0. Carrier (2) uses the
                            ' same gap, 37.9 and 41.9.
                            Sng_Print_X = 10.0
                            Sng_Print_Y = 29.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 136
                            Str_ItemName = ("運搬受託者(1) 収集運搬車両番号")
                            ' 14.2 + 12.0 = 26.2 ends before the vehicle type at 27.0, and 27.0 +
                            ' 9.0 = 36.0 stays left of the carrier (2) circles at 37.9.
                            Sng_Print_X = 14.2
                            Sng_Print_Y = 29.75
                            Str_SampleData = "* 車両番号1 *"
                            Sng_Print_Width_Count = 12.0

                        Case 137
                            Str_ItemName = ("運搬受託者(1) 車種")
                            Sng_Print_X = 27.0
                            Sng_Print_Y = 29.75
                            Str_SampleData = "* 車種1 *"
                            Sng_Print_Width_Count = 9.0

                        Case 138
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' Each commission group (Cases 138, 154, 198 and 204) is followed by a
                            ' company column on Y 39.5 and 40.5, then a year, month and day on Y
                            ' 42.0.
                            Str_ItemName = ("運搬の受託(1)")

                        Case 139
                            Str_ItemName = ("運搬受託者(1) 会社名(上段)")
                            ' The upper and lower company lines sit at Y 39.5 and 40.5 and are
                            ' 11.0 wide. The four columns start at X 6.0, 18.0, 30.5 and 42.0
                            ' (Cases 139, 155, 199 and 205), and each ends before the next starts,
                            ' for example 6.0 + 11.0 = 17.0 < 18.0.
                            Sng_Print_X = 6.0
                            Sng_Print_Y = 39.5
                            Str_SampleData = "会社名1(上段)"
                            Sng_Print_Width_Count = 11.0

                        Case 140
                            Str_ItemName = ("運搬受託者(1) 会社名(下段)")
                            Sng_Print_X = 6.0
                            Sng_Print_Y = 40.5
                            Str_SampleData = "会社名1(下段)"
                            Sng_Print_Width_Count = 11.0

                        Case 141
                            Str_ItemName = ("運搬終了日(年)")
                            ' Years are plain Style_Width fields, 4 wide and right-aligned, not
                            ' fixed cells. Here 7.5 + 4.0 = 11.5 ends before the month at 12.0,
                            ' and the month's 12.0 + 1.5 = 13.5 ends before the day at 14.6. The
                            ' other date groups keep the year's end left of the month's start, for
                            ' example 90.4 + 4.0 = 94.4 against 94.7.
                            Sng_Print_X = 7.5
                            Sng_Print_Y = 42.0
                            Str_SampleData = "9999"
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4.0
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right

                        Case 142
                            Str_ItemName = ("運搬終了日(月)")
                            Sng_Print_X = 12.0
                            Sng_Print_Y = 42.0
                            Str_SampleData = "99"
                            ' The month and day are plain Style_Width fields, 1.5 wide and
                            ' left-aligned by default. The issue date in Cases 2 and 3 uses two
                            ' fixed cells instead. Every later date group sets month and day the
                            ' same way as here.
                            Sng_Print_Width_Count = 1.5


                        Case 143
                            Str_ItemName = ("運搬終了日(日)")
                            Sng_Print_X = 14.6
                            Sng_Print_Y = 42.0
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 144
                            Bln_Print = False

                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' This group opens with its X mark in Case 145, before the fields the
                            ' mark covers.
                            Str_ItemName = ("運搬受託者(収集運搬業者)(2)")


                        Case 145
                            Str_ItemName = ("斜線")
                            ' This mark spans X 38.0 to 67.5 (38.0 + 29.5) and Y 24.5 to 30.2
                            ' (24.5 + 5.7). That covers the carrier (2) fields in Cases 146 to
                            ' 153, whose Y values run from 24.7 to 29.8. Moving those fields means
                            ' resizing this box.
                            Sng_Print_X = 38.0
                            Sng_Print_Y = 24.5
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 29.5
                            Sng_Print_Width_Space = 0.5
                            Sng_Print_Row_Count = 5.7
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark


                        Case 146
                            Str_ItemName = ("郵便番号")
                            ' The carrier (2) postal code, address, name, phone and vehicle type
                            ' sit exactly 32.0 right of their carrier (1) counterparts on the same
                            ' Y, for example 11.0 to 43.0 and 6.0 to 38.0. The vehicle number
                            ' moves 31.8, from 14.2 to 46.0. The storage circles move 31.9, from
                            ' 6.0 and 10.0 to 37.9 and 41.9.
                            Sng_Print_X = 43.0
                            Sng_Print_Y = 24.7
                            Str_SampleData = ("999-9999")


                        Case 147
                            Str_ItemName = ("運搬受託者(2) 住所")
                            Sng_Print_X = 38.0
                            Sng_Print_Y = 25.7
                            Str_SampleData = "* 運搬受託者(2) 住所 *"
                            Sng_Print_Width_Count = 29.0


                        Case 148
                            Str_ItemName = ("運搬受託者(2) 名称")
                            ' 45.0 + 22.0 = 67.0, one wider than the carrier (1) name's 21.0. This
                            ' still ends inside the X mark's right edge at 67.5.
                            Sng_Print_X = 45.0
                            Sng_Print_Y = 26.7
                            Str_SampleData = "* 運搬受託者(2) 名称 *"
                            Sng_Print_Width_Count = 22.0

                        Case 149
                            Str_ItemName = ("電話番号")
                            Sng_Print_X = 43.0
                            Sng_Print_Y = 27.7
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 14.0

                        Case 150
                            Str_ItemName = ("積替え・保管(有)")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 37.9
                            Sng_Print_Y = 29.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 151
                            Str_ItemName = ("積替え・保管(無)")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 41.9
                            Sng_Print_Y = 29.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 152
                            Str_ItemName = ("運搬受託者(2) 収集運搬車両番号")
                            ' 46.0 + 12.0 = 58.0 ends before the vehicle type at 59.0.
                            Sng_Print_X = 46.0
                            Sng_Print_Y = 29.75
                            Str_SampleData = "* 車両番号2 *"
                            Sng_Print_Width_Count = 12.0

                        Case 153
                            Str_ItemName = ("運搬受託者(2) 車種")
                            Sng_Print_X = 59.0
                            Sng_Print_Y = 29.75
                            Str_SampleData = "* 車種2 *"
                            Sng_Print_Width_Count = 9.0

                        Case 154
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = ("運搬の受託(2)")


                        Case 155
                            Str_ItemName = ("運搬受託者(2) 会社名(上段)")
                            Sng_Print_X = 18.0
                            Sng_Print_Y = 39.5
                            Str_SampleData = "会社名2(上段)"
                            Sng_Print_Width_Count = 11.0

                        Case 156
                            Str_ItemName = ("運搬受託者(2) 会社名(下段)")
                            Sng_Print_X = 18.0
                            Sng_Print_Y = 40.5
                            Str_SampleData = "会社名2(下段)"
                            Sng_Print_Width_Count = 11.0

                        Case 157
                            Str_ItemName = ("運搬終了日(年)")
                            ' In the carrier (2) date group, 19.3 + 4.0 = 23.3 ends before the
                            ' month at 23.9, and 23.9 + 1.5 = 25.4 ends before the day at 26.4.
                            Sng_Print_X = 19.3
                            Sng_Print_Y = 42.0
                            Str_SampleData = "9999"
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4.0
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right

                        Case 158
                            Str_ItemName = ("運搬終了日(月)")
                            Sng_Print_X = 23.9
                            Sng_Print_Y = 42.0
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5


                        Case 159
                            Str_ItemName = ("運搬終了日(日)")
                            Sng_Print_X = 26.4
                            Sng_Print_Y = 42.0
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 160
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = ("運搬先の事業場")


                        Case 161
                            Str_ItemName = ("郵便番号")
                            ' The destination block uses the same rows as the carrier blocks, Y
                            ' 24.7 to 27.7. The address ends at 70.0 + 28.0 = 98.0 and the name at
                            ' 73.0 + 22.0 = 95.0.
                            Sng_Print_X = 76.0
                            Sng_Print_Y = 24.7
                            Str_SampleData = ("999-9999")


                        Case 162
                            Str_ItemName = ("運搬先の事業場 所在地")
                            Sng_Print_X = 70.0
                            Sng_Print_Y = 25.7
                            Str_SampleData = "* 運搬先の事業場 所在地 *"
                            Sng_Print_Width_Count = 28.0


                        Case 163
                            Str_ItemName = ("運搬先の事業場 名称")
                            Sng_Print_X = 73.0
                            Sng_Print_Y = 26.7
                            Str_SampleData = "* 運搬先の事業場 名称 *"
                            Sng_Print_Width_Count = 22.0

                        Case 164
                            Str_ItemName = ("電話番号")
                            Sng_Print_X = 75.0
                            Sng_Print_Y = 27.7
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 14.0

                        Case 165
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' This group holds eight processing items in Cases 166 to 178. Items 1
                            ' to 3 are circles only, and items 4 to 8 each take a circle followed
                            ' by a name at the next index.
                            Str_ItemName = ("中間処理")

                        Case 166
                            Str_ItemName = ("1.脱水")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            ' The first four processing circles on Y 28.9 sit at 76.9, 80.7, 84.5
                            ' and 88.4, steps of 3.8, 3.8 and 3.9. Items 5 and 6 continue at 92.1
                            ' and 95.9.
                            Sng_Print_X = 76.9
                            Sng_Print_Y = 28.9
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 167
                            Str_ItemName = ("2.焼却")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 80.7
                            Sng_Print_Y = 28.9
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 168
                            Str_ItemName = ("3.破砕")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 84.5
                            Sng_Print_Y = 28.9
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 169
                            Str_ItemName = ("4. 中間処理追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 88.4
                            Sng_Print_Y = 28.9
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 170
                            Str_ItemName = ("4. 中間処理追加項目(名前)")
                            ' The name starts 0.8 right of its circle at 88.4 and ends at 89.2 +
                            ' 2.5 = 91.7, before the next circle at 92.1. Cases 171 to 174 keep
                            ' the same spacing.
                            Sng_Print_X = 89.2
                            Sng_Print_Y = 28.9
                            Str_SampleData = "名④"
                            Sng_Print_Width_Count = 2.5

                        Case 171
                            Str_ItemName = ("5. 中間処理追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 92.1
                            Sng_Print_Y = 28.9
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 172
                            Str_ItemName = ("5. 中間処理追加項目(名前)")
                            ' The name starts 1.1 right of its circle at 92.1 and ends at 93.2 +
                            ' 2.5 = 95.7, before the next circle at 95.9. Item 6's name in Case
                            ' 174 starts 1.0 right of its circle and ends at 96.9 + 2.5 = 99.4.
                            Sng_Print_X = 93.2
                            Sng_Print_Y = 28.9
                            Str_SampleData = "名⑤"
                            Sng_Print_Width_Count = 2.5

                        Case 173
                            Str_ItemName = ("6. 中間処理追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 95.9
                            Sng_Print_Y = 28.9
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 174
                            Str_ItemName = ("6. 中間処理追加項目(名前)")
                            Sng_Print_X = 96.9
                            Sng_Print_Y = 28.9
                            Str_SampleData = "名⑥"
                            Sng_Print_Width_Count = 2.5

                        Case 175
                            Str_ItemName = ("7. 中間処理追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            ' Items 7 and 8 repeat the X positions of 5 and 6 one row lower, at Y
                            ' 29.8. That row also holds the final disposal circles at X 76.9, 82.0
                            ' and 87.2. On this row each name sits 0.1 below its circle, while on
                            ' row 28.9 circle and name share the same Y.
                            Sng_Print_X = 92.1
                            Sng_Print_Y = 29.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 176
                            Str_ItemName = ("7. 中間処理追加項目(名前)")
                            Sng_Print_X = 93.2
                            Sng_Print_Y = 29.9
                            Str_SampleData = "名⑦"
                            Sng_Print_Width_Count = 2.5

                        Case 177
                            Str_ItemName = ("8. 中間処理追加項目")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 95.9
                            Sng_Print_Y = 29.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3

                        Case 178
                            Str_ItemName = ("8. 中間処理追加項目(名前)")
                            Sng_Print_X = 96.9
                            Sng_Print_Y = 29.9
                            Str_SampleData = "名⑧"
                            Sng_Print_Width_Count = 2.5

                        Case 179
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = ("最終処分")

                        Case 180
                            Str_ItemName = ("1.安定型")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            ' X 76.9 is also the X of 1.脱水 in Case 166 one row up, so both rows
                            ' begin at the same X. The gaps on this row are 5.1 and 5.2.
                            Sng_Print_X = 76.9
                            Sng_Print_Y = 29.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 181
                            Str_ItemName = ("2.管理型")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 82.0
                            Sng_Print_Y = 29.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 182
                            Str_ItemName = ("3.遮断型")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 87.2
                            Sng_Print_Y = 29.8
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 183
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' Cases 184 to 187 form this group's address block.
                            Str_ItemName = ("処分受託者(処分業者)")

                        Case 184
                            Str_ItemName = ("郵便番号")
                            Sng_Print_X = 11.0
                            ' The disposer block reuses the carrier (1) X positions, 11.0, 6.0,
                            ' 13.0 and 11.0, moved 8.0 lower to Y 32.7 to 35.7.
                            Sng_Print_Y = 32.7
                            Str_SampleData = ("999-9999")

                        Case 185
                            Str_ItemName = ("処分受託者 住所")
                            Sng_Print_X = 6.0
                            Sng_Print_Y = 33.7
                            Str_SampleData = "* 処分受託者 住所 *"
                            Sng_Print_Width_Count = 29.0


                        Case 186
                            Str_ItemName = ("処分受託者 名称")
                            Sng_Print_X = 13.0
                            Sng_Print_Y = 34.7
                            Str_SampleData = "* 処分受託者 名称 *"
                            Sng_Print_Width_Count = 21.0

                        Case 187
                            Str_ItemName = ("電話番号")
                            Sng_Print_X = 11.0
                            Sng_Print_Y = 35.7
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 14.0

                        Case 188
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' Cases 189 to 197 belong here: the X mark first, then the address
                            ' rows, the yes/no circles, the actual quantity and its two unit
                            ' circles.
                            Str_ItemName = ("積替え又は保管")

                        Case 189
                            Str_ItemName = ("斜線")
                            ' This mark spans X 38.0 to 67.5 and Y 32.5 to 36.2 (32.5 + 3.7), over
                            ' the fields in Cases 190 to 197, whose Y values run from 32.7 to
                            ' 35.9.
                            Sng_Print_X = 38.0
                            Sng_Print_Y = 32.5
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 29.5
                            Sng_Print_Width_Space = 0.5
                            Sng_Print_Row_Count = 3.7
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark


                        Case 190
                            Str_ItemName = ("郵便番号")
                            ' This postal code is at 44.0, against 43.0 in carrier (2). The
                            ' address (38.0 + 28.0 = 66.0) and the phone at 43.0 follow carrier
                            ' (2)'s X positions.
                            Sng_Print_X = 44.0
                            Sng_Print_Y = 32.7
                            Str_SampleData = ("999-9999")


                        Case 191
                            Str_ItemName = ("積替え又は保管 所在地")
                            Sng_Print_X = 38.0
                            Sng_Print_Y = 33.7
                            Str_SampleData = "* 積替え又は保管 所在地 *"
                            Sng_Print_Width_Count = 28.0

                        Case 192
                            Str_ItemName = ("電話番号")
                            Sng_Print_X = 43.0
                            Sng_Print_Y = 34.7
                            Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 14.0

                        Case 193
                            Str_ItemName = ("有価物拾集 (有)")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            ' The yes/no circles are 48.9 - 45.0 = 3.9 apart. They sit at Y 35.9,
                            ' 0.1 below the actual quantity text at 35.8.
                            Sng_Print_X = 45.0
                            Sng_Print_Y = 35.9
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 194
                            Str_ItemName = ("有価物拾集 (無)")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 48.9
                            Sng_Print_Y = 35.9
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 195
                            Str_ItemName = ("実績数量")
                            ' The actual quantity is a plain Style_Width field 6.0 wide, not fixed
                            ' cells, sized to the 6-digit sample.
                            Sng_Print_X = 58.0
                            ' 58.0 + 6.0 = 64.0 ends before the first unit circle at 65.0.
                            Sng_Print_Y = 35.8
                            Str_SampleData = "999999"
                            Sng_Print_Width_Count = 6.0

                        Case 196
                            Str_ItemName = ("単位 (t)")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            ' The two unit circles are 66.8 - 65.0 = 1.8 apart, the same gap as
                            ' the first pair of unit circles in Cases 21 and 22.
                            Sng_Print_X = 65.0
                            Sng_Print_Y = 35.9
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 197
                            Str_ItemName = ("単位 (立法メートル(㎥))")
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintCircle
                            Sng_Print_X = 66.8
                            Sng_Print_Y = 35.9
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 1.2
                            Sng_Print_Row_Count = 0.7
                            Sng_Print_Width_Space = 0.3


                        Case 198
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = ("処分の委託(受領)")

                        Case 199
                            Str_ItemName = ("処分の委託(受領) 会社名(上段)")
                            Sng_Print_X = 30.5
                            Sng_Print_Y = 39.5
                            Str_SampleData = "会社名3(上段)"
                            Sng_Print_Width_Count = 11.0

                        Case 200
                            Str_ItemName = ("処分の委託(受領) 会社名(下段)")
                            Sng_Print_X = 30.5
                            Sng_Print_Y = 40.5
                            Str_SampleData = "会社名3(下段)"
                            Sng_Print_Width_Count = 11.0


                        Case 201
                            Str_ItemName = ("受領日(年)")
                            ' In the receipt date group, 31.0 + 4.0 = 35.0 ends before the month
                            ' at 36.0, and 36.0 + 1.5 = 37.5 ends before the day at 39.0.
                            Sng_Print_X = 31.0
                            Sng_Print_Y = 42.0
                            Str_SampleData = "99"
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4.0
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        Case 202
                            Str_ItemName = ("受領日(月)")
                            Sng_Print_X = 36.0
                            Sng_Print_Y = 42.0
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5


                        Case 203

                            Str_ItemName = ("受領日(日)")
                            Sng_Print_X = 39.0
                            Sng_Print_Y = 42.0
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 204
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = ("処分の委託(処分)")

                        Case 205
                            Str_ItemName = ("処分の委託(処分) 会社名(上段)")
                            Sng_Print_X = 42.0
                            Sng_Print_Y = 39.5
                            Str_SampleData = "会社名4(上段)"
                            Sng_Print_Width_Count = 11.0

                        Case 206
                            Str_ItemName = ("処分の委託(処分) 会社名(下段)")
                            Sng_Print_X = 42.0
                            Sng_Print_Y = 40.5
                            Str_SampleData = "会社名4(下段)"
                            Sng_Print_Width_Count = 11.0


                        Case 207
                            Str_ItemName = ("処分終了日(年)")
                            ' In the disposal date group, 43.9 + 4.0 = 47.9 ends before the month
                            ' at 48.4, and 48.4 + 1.5 = 49.9 ends before the day at 50.9.
                            Sng_Print_X = 43.9
                            Sng_Print_Y = 42.0
                            Str_SampleData = "9999"
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4.0
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right


                        Case 208
                            Str_ItemName = ("処分終了日(月)")
                            Sng_Print_X = 48.4
                            Sng_Print_Y = 42.0
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 209
                            Str_ItemName = ("処分終了日(日)")
                            Sng_Print_X = 50.9
                            Sng_Print_Y = 42.0
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 210
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' This group's date in Cases 211 to 213 sits at Y 38.9, above the
                            ' company rows at 39.5 and 40.5. The confirmer in Case 214 is on the
                            ' lower company row.
                            Str_ItemName = ("最終処分終了日(埋立処分、再生等)")

                        Case 211
                            Str_ItemName = ("最終処分終了日(年)")
                            ' 57.8 + 4.0 = 61.8 ends before the month at 62.5, and 62.5 + 1.5 =
                            ' 64.0 ends before the day at 65.5.
                            Sng_Print_X = 57.8
                            Sng_Print_Y = 38.9
                            Str_SampleData = "9999"
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4.0
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right

                        Case 212
                            Str_ItemName = ("最終処分終了日(月)")
                            Sng_Print_X = 62.5
                            Sng_Print_Y = 38.9
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 213
                            Str_ItemName = ("最終処分終了日(日)")
                            Sng_Print_X = 65.5
                            Sng_Print_Y = 38.9
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 214
                            Str_ItemName = ("最終処分終了日 確認者")
                            ' The confirmer ends at 55.5 + 11.0 = 66.5. The company columns end at
                            ' 42.0 + 11.0 = 53.0, so the confirmer starts 2.5 to their right.
                            Sng_Print_X = 55.5
                            Sng_Print_Y = 40.5
                            Str_SampleData = "* 確認者 *"
                            Sng_Print_Width_Count = 11.0


                        Case 215
                            Str_ItemName = ("最終処分　所在地")
                            ' The width of 58.0 runs from X 6.0 to 64.0. Case 216 uses the same
                            ' span one row lower.
                            Sng_Print_X = 6.0
                            Sng_Print_Y = 44.1
                            Str_SampleData = "* 最終処分　所在地 *"
                            Sng_Print_Width_Count = 58.0


                        Case 216
                            Str_ItemName = ("最終処分　名称")
                            Sng_Print_X = 6.0
                            Sng_Print_Y = 45.1
                            Str_SampleData = "* 最終処分　名称 *"
                            Sng_Print_Width_Count = 58.0

                        Case 217
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            Str_ItemName = ("追加記載事項")


                        Case 218
                            Str_ItemName = ("追加記載事項　記載事項1行目")
                            ' Ten lines share X 70.0 and width 28.0 and step down by 1.0, from Y
                            ' 33.0 to 42.0. An eleventh line would take Y 43.0.
                            Sng_Print_X = 70.0
                            Sng_Print_Y = 33.0
                            Str_SampleData = "* 追加記載事項　記載事項1 *"
                            Sng_Print_Width_Count = 28.0

                        Case 219
                            Str_ItemName = ("追加記載事項　記載事項2行目")
                            Sng_Print_X = 70.0
                            Sng_Print_Y = 34.0
                            Str_SampleData = "* 追加記載事項　記載事項2 *"
                            Sng_Print_Width_Count = 28.0

                        Case 220
                            Str_ItemName = ("追加記載事項　記載事項3行目")
                            Sng_Print_X = 70.0
                            Sng_Print_Y = 35.0
                            Str_SampleData = "* 追加記載事項　記載事項3 *"
                            Sng_Print_Width_Count = 28.0

                        Case 221
                            Str_ItemName = ("追加記載事項　記載事項4行目")
                            Sng_Print_X = 70.0
                            Sng_Print_Y = 36.0
                            Str_SampleData = "* 追加記載事項　記載事項4 *"
                            Sng_Print_Width_Count = 28.0

                        Case 222
                            Str_ItemName = ("追加記載事項　記載事項5行目")
                            Sng_Print_X = 70.0
                            Sng_Print_Y = 37.0
                            Str_SampleData = "* 追加記載事項　記載事項5 *"
                            Sng_Print_Width_Count = 28.0

                        Case 223
                            Str_ItemName = ("追加記載事項　記載事項6行目")
                            Sng_Print_X = 70.0
                            Sng_Print_Y = 38.0
                            Str_SampleData = "* 追加記載事項　記載事項6 *"
                            Sng_Print_Width_Count = 28.0

                        Case 224
                            Str_ItemName = ("追加記載事項　記載事項7行目")
                            Sng_Print_X = 70.0
                            Sng_Print_Y = 39.0
                            Str_SampleData = "* 追加記載事項　記載事項7 *"
                            Sng_Print_Width_Count = 28.0

                        Case 225
                            Str_ItemName = ("追加記載事項　記載事項8行目")
                            Sng_Print_X = 70.0
                            Sng_Print_Y = 40.0
                            Str_SampleData = "* 追加記載事項　記載事項8 *"
                            Sng_Print_Width_Count = 28.0

                        Case 226
                            Str_ItemName = ("追加記載事項　記載事項9行目")
                            Sng_Print_X = 70.0
                            Sng_Print_Y = 41.0
                            Str_SampleData = "* 追加記載事項　記載事項9 *"
                            Sng_Print_Width_Count = 28.0

                        Case 227
                            Str_ItemName = ("追加記載事項　記載事項10行目")
                            Sng_Print_X = 70.0
                            ' Y 42.0 matches the date rows in Cases 141 to 209, which all end left
                            ' of X 70.0. The rightmost of them, the disposal day, ends at 50.9 +
                            ' 1.5 = 52.4.
                            Sng_Print_Y = 42.0
                            Str_SampleData = "* 追加記載事項　記載事項10 *"
                            Sng_Print_Width_Count = 28.0

                        Case 228
                            Bln_Print = False
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_Name
                            ' Cases 229 to 245 hold four slip groups, 17 slots in all. B1 takes
                            ' five slots (X mark, name, year, month, day). B2, D and E take four
                            ' each (name, year, month, day).
                            Str_ItemName = ("照合確認")


                        Case 229
                            Str_ItemName = ("B1票の斜線")
                            ' This mark spans X 70.0 to 76.5 (70.0 + 6.5) and Y 5.0 to 9.5 (5.0 +
                            ' 4.5), over the B1 name at Y 7.0 and the B1 date row at Y 9.1.
                            Sng_Print_X = 70.0
                            Sng_Print_Y = 5.0
                            Str_SampleData = "1"
                            Sng_Print_Width_Count = 6.5
                            Sng_Print_Row_Count = 4.5
                            Sng_Print_Width_Space = 0.5
                            Int_ItemSubStyle = 1
                            Int_ItemStyle = NSD_PrintOutItem_Style.Style_PrintX_Mark


                        Case 230
                            Str_ItemName = ("B1票(名前)")
                            ' The four names, B1, B2, D and E, sit on Y 7.0 at X 70.0, 78.0, 85.0
                            ' and 92.5, each 6.0 wide. Their right edges at 76.0, 84.0 and 91.0
                            ' fall before the next name starts, and the last ends at 98.5. Only B1
                            ' is covered by an X mark.
                            Sng_Print_X = 70.0
                            Sng_Print_Y = 7.0
                            Str_SampleData = "B1名前"
                            Sng_Print_Width_Count = 6.0

                        Case 231
                            Str_ItemName = ("B1票(年)")
                            ' Each year field starts left of its name. 67.9 is 2.1 left of 70.0,
                            ' and D and E use the same 2.1 offset (82.9 and 90.4), while B2's year
                            ' at 75.4 is 2.6 left of 78.0. Within a group the year ends before the
                            ' month, for example 67.9 + 4.0 = 71.9 against 72.2.
                            Sng_Print_X = 67.9
                            Sng_Print_Y = 9.1
                            Str_SampleData = "9999"
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4.0
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        Case 232
                            Str_ItemName = ("B1票(月)")
                            Sng_Print_X = 72.2
                            Sng_Print_Y = 9.1
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 233
                            Str_ItemName = ("B1票(日)")
                            Sng_Print_X = 74.3
                            Sng_Print_Y = 9.1
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 234
                            Str_ItemName = ("B2票(名前)")
                            Sng_Print_X = 78.0
                            Sng_Print_Y = 7.0
                            Str_SampleData = "B2名前"
                            Sng_Print_Width_Count = 6.0

                        Case 235
                            Str_ItemName = ("B2票(年)")
                            Sng_Print_X = 75.4
                            Sng_Print_Y = 9.1
                            Str_SampleData = "9999"
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4.0
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        Case 236
                            Str_ItemName = ("B2票(月)")
                            Sng_Print_X = 79.7
                            Sng_Print_Y = 9.1
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 237
                            Str_ItemName = ("B2票(日)")
                            Sng_Print_X = 81.8
                            Sng_Print_Y = 9.1
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 238
                            Str_ItemName = ("D票(名前)")
                            Sng_Print_X = 85.0
                            Sng_Print_Y = 7.0
                            Str_SampleData = "D名前"
                            Sng_Print_Width_Count = 6.0

                        Case 239
                            Str_ItemName = ("D票(年)")
                            Sng_Print_X = 82.9
                            Sng_Print_Y = 9.1
                            Str_SampleData = "99"
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4.0
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right
                        Case 240
                            Str_ItemName = ("D票(月)")
                            Sng_Print_X = 87.2
                            Sng_Print_Y = 9.1
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 241
                            Str_ItemName = ("D票(日)")
                            Sng_Print_X = 89.3
                            Sng_Print_Y = 9.1
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 242
                            Str_ItemName = ("E票(名前)")
                            Sng_Print_X = 92.5
                            Sng_Print_Y = 7.0
                            Str_SampleData = "E名前"
                            Sng_Print_Width_Count = 6.0

                        Case 243
                            Str_ItemName = ("E票(年)")
                            Sng_Print_X = 90.4
                            Sng_Print_Y = 9.1
                            Str_SampleData = "9999"
                            Int_HorizontalSettingType = NSD_Print_Horizontal_Setting_Style.Style_Width
                            Sng_Print_Width_Count = 4.0
                            Int_Print_Width_Align = NSD_HorizontalAlignment.Right


                        Case 244
                            Str_ItemName = ("E票(月)")
                            Sng_Print_X = 94.7
                            Sng_Print_Y = 9.1
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5

                        Case 245
                            Str_ItemName = ("E票(日)")
                            Sng_Print_X = 96.7
                            Sng_Print_Y = 9.1
                            Str_SampleData = "99"
                            Sng_Print_Width_Count = 1.5


                    End Select

                    '-------------------------------------------------------------------------------------------------------

                    '項目の初期化
                    ClsRef_PPI.EntryItems(Int_ItemFor) = New NSDPPI_ItemInfo

                    ' Every slot gets a new entry, name-only ones included. After a run without
                    ' exceptions, no slot from 0 to 245 is Nothing.
                    With ClsRef_PPI.EntryItems(Int_ItemFor)

                        ' Each local is copied into the field of the same name, except
                        ' Int_HorizontalSettingType, which goes to Int_HorizontalSettingStyle. A
                        ' local added above needs its own assignment here too, or its value never
                        ' reaches the entry.
                        .Str_ItemName = Str_ItemName    '項目名

                        .Int_ItemStyle = Int_ItemStyle    '項目スタイル

                        .Bln_Print = Bln_Print    '印字の有無

                        .Sng_Print_X = Sng_Print_X    '印字開始位置 X
                        .Sng_Print_Y = Sng_Print_Y    '印字開始位置 Y

                        ' No Case sets the correction values, so both are always 0 from this
                        ' method.
                        .Sng_Print_Hosei_X = Sng_Print_Hosei_X    '印字開始位置の補正値(この調整はできない）
                        .Sng_Print_Hosei_Y = Sng_Print_Hosei_Y

                        .Int_HorizontalSettingStyle = Int_HorizontalSettingType    '印字タイプ

                        ' Fixed-cell items store 0 here for Cases 2 to 4, and 4.0 for the
                        ' quantities, where the width equals the cell count.
                        .Sng_Print_Width_Count = Sng_Print_Width_Count    '横幅の場合 論理文字数、インプットカウントの場合はカウント数

                        ' This stays Left except for the year fields, which set Right.
                        .Int_Print_Width_Align = Int_Print_Width_Align    '行揃え

                        .Int_Print_FixCount = Int_Print_FixCount    '印字するCount数 例） 10 数値で印字する　000000101001
                        .Int_Print_FixCount_Align = Int_Print_FixCount_Align    '固定カウント文字の行揃え

                        .Sng_Print_Width_Space = Sng_Print_Width_Space    '文字間隔。文字ごとの場合

                        ' This ends as 1 for the X marks in Cases 121, 145, 189 and 229, and as 0
                        ' for every other item.
                        .Int_ItemSubStyle = Int_ItemSubStyle

                        ' Circles store 0.7, the four X marks store their own heights, and all
                        ' text fields store 1.0.
                        .Sng_Print_Row_Count = Sng_Print_Row_Count    '行数をセット＝行高さ

                        ' No Case changes the row alignment, so every entry gets Top.
                        .Int_Print_Row_Align = Int_Print_Row_Align

                        ' A Nothing font must stay Nothing. Per the rule on ClsWkFont, the item
                        ' then follows the overall font, and calling Clone on Nothing would raise
                        ' and end the loop through the Catch.
                        If ClsWkFont Is Nothing Then
                            .Cls_Font = Nothing
                        Else
                            ' The entry keeps its own Clone rather than ClsWkFont. Only Case 4
                            ' reaches this branch.
                            .Cls_Font = ClsWkFont.Clone
                        End If

                        ' Name-only entries store Nothing here, while the unprinted Case 4 still
                        ' stores its sample.
                        .Str_SampleData = Str_SampleData

                    End With

                Next
            Catch ex As Exception
                ' Throw with no operand rethrows the caught exception with its stack trace intact,
                ' so the caller sees where it first failed. Slots filled before the failure keep
                ' their entries. Because the parameter is ByRef, a layout created at the start has
                ' already reached the caller's variable.
                Throw
            End Try

        End Sub

#End Region

    End Class

End Class
