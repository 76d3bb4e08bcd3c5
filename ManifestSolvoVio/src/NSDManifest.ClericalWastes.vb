Option Explicit On

Partial Public Class NSDManifest
    Implements ICloneable

    ''' <summary>
    ''' 伝票スタイル番号（伝票種類コンボの並び順 + 1。0 は未選択）
    ''' </summary>
    Public Enum NSDManifest_D_Style As Integer
        ''' <summary>一般廃棄物管理票</summary>
        Style_1 = 1
        ''' <summary>産業廃棄物 A票 直行用</summary>
        Style_2 = 2
        ''' <summary>産業廃棄物 A票 積替用</summary>
        Style_3 = 3
        ''' <summary>建設関連廃棄物</summary>
        Style_4 = 4
        ''' <summary>事務系一般廃棄物</summary>
        Style_5 = 5
    End Enum

    ''' <summary>
    ''' 事務系一般廃棄物管理票
    ''' </summary>
    Partial Public Class NSDManifest_ClericalWastes

        ''' <summary>
        ''' This name is the key passed to the printer info, the style registry and the
        ''' read-structure info, so the three share one identity for this slip type.
        ''' </summary>
        Private Const StrCstCls_MyName As String = "ManifestClericalWastes" '自クラス名称

        ''' <summary>
        ''' Assigned in the constructor. If construction fails before this line, it stays Nothing
        ''' and PrinterInformationFolder cannot be read.
        ''' </summary>
        Private Cls_PrinterInfo As NSDClass.NSD_PrinterInfo
        ''' <summary>
        ''' Assigned last in the constructor. It is therefore still Nothing whenever any earlier
        ''' constructor step threw.
        ''' </summary>
        Private Cls_DenpyoReadStructureInfo As NSDClass.NSD_DenpyoReadStructureInfo

        ''' <summary>
        ''' 印字項目番号（EntryItems の添字。Init_ManifestClericalWastes_Item と同じ並び）
        ''' </summary>
        Public Enum NSD_ClericalWastes_Data_PrintState_Index As Integer
            ''' <summary>
            ''' The values run from 0 upward in declaration order and serve directly as EntryItems
            ''' indexes. Init_ManifestClericalWastes_Item and SetReadDataToPrintData both select on
            ''' them, so inserting or reordering a member shifts every later item's slot in both
            ''' methods.
            ''' </summary>
            JisyaDenpyouNo              '自社伝票№
            ''' <summary>
            ''' Year, month and day are consecutive. The layout puts month and day on the same row
            ''' as the year.
            ''' </summary>
            Create_YMD_Year             '日付（年）
            Create_YMD_Month            '日付（月）
            Create_YMD_Day              '日付（日）
            DischargeOfficePerson_No    '排出事業者 事業者№
            DischargeOfficePerson_ZipCode
            DischargeOfficePerson_Address
            DischargeOfficePerson_EntrepreneurName
            DischargeOfficePerson_TelNo
            DischargeOfficePerson_PlaceNo
            DischargeOfficePerson_PlaceAddress1
            DischargeOfficePerson_PlaceAddress2
            DischargeOfficePerson_PlaceName1
            DischargeOfficePerson_PlaceName2
            DenpyouCreater_No           '伝票作成者 担当者№
            DenpyouCreater_Name
            DenpyouCreater_TelNo
            KindQuantity_01             '種類・量 1 生ごみ
            KindQuantity_02
            KindQuantity_03
            KindQuantity_04
            KindQuantity_05
            KindQuantity_06_Name
            KindQuantity_06_Value
            KindQuantity_07_Name
            KindQuantity_07_Value
            KindQuantity_All            '全体量
            ''' <summary>
            ''' The four destination marks must stay consecutive. SetReadDataToPrintData uses a To
            ''' range and computes the choice number as the offset from Destination_1 plus 1.
            ''' </summary>
            Destination_1               '搬入先（丸印）
            Destination_2
            Destination_3
            Destination_4
            Destination_Name            '搬入先 その他
            CTIC_No                     '収集・運搬業者 業者№
            CTIC_ZipCode
            CTIC_Address
            CTIC_Name
            CTIC_PermissionNo
            CTIC_Driver
            CTIC_DriverTelNo
            CTIC_CarNo
            ''' <summary>
            ''' The five vehicle-type marks must stay consecutive for the same reason: the To range,
            ''' with the offset from CTIC_CarStyle_1 plus 1.
            ''' </summary>
            CTIC_CarStyle_1             '車種（丸印）
            CTIC_CarStyle_2
            CTIC_CarStyle_3
            CTIC_CarStyle_4
            CTIC_CarStyle_5
            CTIC_CarWeight
            CTIC_ReceiptSeal
            Receipt_YMD_Year            '受領日
            Receipt_YMD_Month
            Receipt_YMD_Day
            Facility                    '処理施設
            Disposal_YMD_Year           '処理日
            Disposal_YMD_Month
            Disposal_YMD_Day
            DischargeSeal               '検印(排出業者)
            Total_Company               '累計(社)
            Total_Kg                    '累計(Kg)
            ''' <summary>
            ''' This is an alias of the last real item (Total_Kg = 56), not an extra slot. An array
            ''' declared with this upper bound has 57 elements, one per item. A new item added after
            ''' Total_Kg needs MaxIndex moved to it.
            ''' </summary>
            MaxIndex = Total_Kg
        End Enum

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
            ' Steps run in order: printer info, then style registration, then read-structure info.
            ' An exception stops at the failing step and is discarded, so later fields stay
            ' unassigned.
            Try
                Cls_PrinterInfo = New NSDClass.NSD_PrinterInfo
                Cls_PrinterInfo.SetInfomation(StrCstCls_MyName, True)

                '伝票帳票スタイル情報セット - スタイル 5 がない場合
                If Not Mdl_Common.ClsPub_DenpyouStyleInfo.IsStyleNo(CstIntPub_DStyle_ManifestClericalWastes) Then
                    Mdl_Common.ClsPub_DenpyouStyleInfo.AddItem(StrCstCls_MyName, CstIntPub_DStyle_ManifestClericalWastes, True)
                End If

                Cls_DenpyoReadStructureInfo = New NSDClass.NSD_DenpyoReadStructureInfo
                Cls_DenpyoReadStructureInfo.SetInfomation(StrCstCls_MyName, True)
            Catch ex As Exception
                '失敗。何もしない
            End Try
        End Sub

        ''' <summary>
        ''' プリンター情報 - 設定ファイルフォルダ
        ''' </summary>
        Public ReadOnly Property PrinterInformationFolder() As String
            Get
                ' Reads straight through to the printer info object created in the constructor.
                Return Cls_PrinterInfo.InformationFolder
            End Get
        End Property

        ''' <summary>
        ''' 伝票読込構造体情報 - 設定ファイルフォルダ
        ''' </summary>
        Public ReadOnly Property DenpyoReadStructureInfoInformationFolder() As String
            Get
                ' Reads the StdInformationFolder of the read-structure info, not its plain folder.
                Return Cls_DenpyoReadStructureInfo.StdInformationFolder
            End Get
        End Property

        ''' <summary>
        ''' 標準の印字レイアウトを作成する（伝票の項目を上から順に１行ずつ並べる）
        ''' </summary>
        ''' <param name="ClsRef_PPI">印刷情報クラス（Nothing の場合は作成する）</param>
        Public Sub Init_ManifestClericalWastes_Item(ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo)
            ' Because the parameter is ByRef, a caller passing Nothing receives the newly created
            ' layout object. An existing object keeps its other settings, but its EntryItems are
            ' always replaced wholesale.
            Try
                If ClsRef_PPI Is Nothing Then
                    ClsRef_PPI = New NSDPrinterPrintInfo.NSD_P_LayoutInfo
                End If
                ' The upper bound MaxIndex gives 57 slots, one for each enum value from 0 to
                ' Total_Kg. SetReadDataToPrintData later indexes this same array.
                ClsRef_PPI.EntryItems = New NSDPrinterPrintInfo.NSDPPI_ItemInfo(NSD_ClericalWastes_Data_PrintState_Index.MaxIndex) {}

                ' The vertical position starts at 2 and grows by 1.2 for each new row. Only items
                ' not flagged as same-row advance it.
                Dim SngY As Single = 2
                For Int_Cntr As Integer = 0 To NSD_ClericalWastes_Data_PrintState_Index.MaxIndex
                    Dim Str_ItemName As String = Nothing
                    Dim Int_ItemStyle As NSDClass.NSD_PrintOutItem_Style = NSDClass.NSD_PrintOutItem_Style.Style_Data
                    ' The defaults are X = 12 and a width of 30 characters. Cases below override
                    ' them only where an item is narrower or sits further right on a shared row.
                    Dim X As Single = 12
                    Dim Sng_Print_Width_Count As Single = 30
                    Dim Str_SampleData As String = Nothing
                    '同じ行に並べる項目（年月日・丸印）は行を進めない
                    Dim Bln_SameRow As Boolean = False

                    ' Each case sets the item name and sample text, plus any position or width
                    ' override. A case that sets no sample text is later turned into a circle
                    ' mark.
                    Select Case Int_Cntr
                        Case NSD_ClericalWastes_Data_PrintState_Index.JisyaDenpyouNo
                            Str_ItemName = "自社伝票№" : Str_SampleData = "01234567" : Sng_Print_Width_Count = 10
                        Case NSD_ClericalWastes_Data_PrintState_Index.Create_YMD_Year
                            Str_ItemName = "日付(年)" : Str_SampleData = "9999" : Sng_Print_Width_Count = 4
                        Case NSD_ClericalWastes_Data_PrintState_Index.Create_YMD_Month
                            ' Month at X = 17 and day at X = 20 share the year's row, because
                            ' Bln_SameRow keeps Y unchanged.
                            Str_ItemName = "日付(月)" : Str_SampleData = "99" : X = 17 : Sng_Print_Width_Count = 2 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.Create_YMD_Day
                            Str_ItemName = "日付(日)" : Str_SampleData = "99" : X = 20 : Sng_Print_Width_Count = 2 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_No
                            Str_ItemName = "排出事業者 事業者№" : Str_SampleData = "0123456"
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_ZipCode
                            Str_ItemName = "排出事業者 郵便番号" : Str_SampleData = "999-9999"
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_Address
                            Str_ItemName = "排出事業者 住所" : Str_SampleData = "* 排出事業者 住所 *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_EntrepreneurName
                            Str_ItemName = "排出事業者 事業者名" : Str_SampleData = "* 排出事業者 名称 *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_TelNo
                            Str_ItemName = "排出事業者 TEL" : Str_SampleData = "000-000-0000"
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_PlaceNo
                            Str_ItemName = "排出場所№" : Str_SampleData = "0123456"
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_PlaceAddress1
                            Str_ItemName = "排出場所住所(上段)" : Str_SampleData = "* 排出場所 住所(上段) *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_PlaceAddress2
                            Str_ItemName = "排出場所住所(下段)" : Str_SampleData = "* 排出場所 住所(下段) *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_PlaceName1
                            Str_ItemName = "排出場所名称(上段)" : Str_SampleData = "* 排出場所 名称(上段) *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_PlaceName2
                            Str_ItemName = "排出場所名称(下段)" : Str_SampleData = "* 排出場所 名称(下段) *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.DenpyouCreater_No
                            Str_ItemName = "担当者№" : Str_SampleData = "0123"
                        Case NSD_ClericalWastes_Data_PrintState_Index.DenpyouCreater_Name
                            Str_ItemName = "担当者 氏名" : Str_SampleData = "* 担当者名 *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.DenpyouCreater_TelNo
                            Str_ItemName = "担当者 TEL" : Str_SampleData = "000-000-0000"
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_01
                            Str_ItemName = "1 生ごみ" : Str_SampleData = "999999" : Sng_Print_Width_Count = 6
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_02
                            Str_ItemName = "2 木くず" : Str_SampleData = "999999" : Sng_Print_Width_Count = 6
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_03
                            Str_ItemName = "3 刈草・剪定枝" : Str_SampleData = "999999" : Sng_Print_Width_Count = 6
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_04
                            Str_ItemName = "4 紙くず" : Str_SampleData = "999999" : Sng_Print_Width_Count = 6
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_05
                            Str_ItemName = "5 大型ごみ" : Str_SampleData = "999999" : Sng_Print_Width_Count = 6
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_06_Name
                            Str_ItemName = "6 名称" : Str_SampleData = "* 種類6 *" : Sng_Print_Width_Count = 12
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_06_Value
                            ' The quantity for type 6 sits at X = 26 on the same row as its name.
                            Str_ItemName = "6 量" : Str_SampleData = "999999" : X = 26 : Sng_Print_Width_Count = 6 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_07_Name
                            Str_ItemName = "7 名称" : Str_SampleData = "* 種類7 *" : Sng_Print_Width_Count = 12
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_07_Value
                            Str_ItemName = "7 量" : Str_SampleData = "999999" : X = 26 : Sng_Print_Width_Count = 6 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_All
                            Str_ItemName = "全体量" : Str_SampleData = "999999" : Sng_Print_Width_Count = 6
                        Case NSD_ClericalWastes_Data_PrintState_Index.Destination_1
                            ' No sample is set here or for the other destination and vehicle-type
                            ' items. These are exactly the items the check below converts to
                            ' circle marks.
                            Str_ItemName = "搬入先(北部クリーンセンター)"
                        Case NSD_ClericalWastes_Data_PrintState_Index.Destination_2
                            Str_ItemName = "搬入先(環境美化センター)" : X = 20 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.Destination_3
                            Str_ItemName = "搬入先(大津クリーンセンター)" : X = 28 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.Destination_4
                            Str_ItemName = "搬入先(その他)" : X = 36 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.Destination_Name
                            Str_ItemName = "搬入先 その他の名称" : Str_SampleData = "* 搬入先 *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_No
                            Str_ItemName = "収集・運搬業者 業者№" : Str_SampleData = "0123"
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_ZipCode
                            Str_ItemName = "収集・運搬業者 郵便番号" : Str_SampleData = "999-9999"
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_Address
                            Str_ItemName = "収集・運搬業者 住所" : Str_SampleData = "* 収集・運搬業者 住所 *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_Name
                            Str_ItemName = "収集・運搬業者 事業者名" : Str_SampleData = "* 収集・運搬業者 名称 *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_PermissionNo
                            Str_ItemName = "許可番号" : Str_SampleData = "0123456789"
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_Driver
                            Str_ItemName = "運転者名" : Str_SampleData = "* 運転者名 *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_DriverTelNo
                            Str_ItemName = "運転者TEL" : Str_SampleData = "000-000-0000"
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_CarNo
                            Str_ItemName = "車両番号" : Str_SampleData = "* 車両番号 *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_CarStyle_1
                            ' The vehicle types step across one row at X = 12, 17, 22, 27 and 32.
                            Str_ItemName = "車種(ダンプ)"
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_CarStyle_2
                            Str_ItemName = "車種(平ボデー)" : X = 17 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_CarStyle_3
                            Str_ItemName = "車種(パッカー)" : X = 22 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_CarStyle_4
                            Str_ItemName = "車種(コンテナ)" : X = 27 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_CarStyle_5
                            Str_ItemName = "車種(その他)" : X = 32 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_CarWeight
                            ' The sample is two digits, but the width allows 6 characters.
                            Str_ItemName = "車両重量" : Str_SampleData = "99" : Sng_Print_Width_Count = 6
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_ReceiptSeal
                            Str_ItemName = "受領印(許可業者)" : Str_SampleData = "* 受領印 *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.Receipt_YMD_Year
                            Str_ItemName = "受領日(年)" : Str_SampleData = "9999" : Sng_Print_Width_Count = 4
                        Case NSD_ClericalWastes_Data_PrintState_Index.Receipt_YMD_Month
                            Str_ItemName = "受領日(月)" : Str_SampleData = "99" : X = 17 : Sng_Print_Width_Count = 2 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.Receipt_YMD_Day
                            Str_ItemName = "受領日(日)" : Str_SampleData = "99" : X = 20 : Sng_Print_Width_Count = 2 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.Facility
                            Str_ItemName = "処理施設" : Str_SampleData = "* 処理施設 *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.Disposal_YMD_Year
                            Str_ItemName = "処理日(年)" : Str_SampleData = "9999" : Sng_Print_Width_Count = 4
                        Case NSD_ClericalWastes_Data_PrintState_Index.Disposal_YMD_Month
                            Str_ItemName = "処理日(月)" : Str_SampleData = "99" : X = 17 : Sng_Print_Width_Count = 2 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.Disposal_YMD_Day
                            Str_ItemName = "処理日(日)" : Str_SampleData = "99" : X = 20 : Sng_Print_Width_Count = 2 : Bln_SameRow = True
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeSeal
                            Str_ItemName = "検印(排出業者)" : Str_SampleData = "* 検印 *"
                        Case NSD_ClericalWastes_Data_PrintState_Index.Total_Company
                            Str_ItemName = "累計(社)" : Str_SampleData = "999999" : Sng_Print_Width_Count = 6
                        Case NSD_ClericalWastes_Data_PrintState_Index.Total_Kg
                            Str_ItemName = "累計(Kg)" : Str_SampleData = "999999" : Sng_Print_Width_Count = 6
                    End Select

                    '丸印（搬入先・車種）は見本 "1"、幅 2.5
                    If Str_SampleData Is Nothing Then
                        ' Items without sample text become circle-mark items with sample "1" and a
                        ' width of 2.5. This matches the "1" that SetReadDataToPrintData writes
                        ' for the chosen destination or vehicle type.
                        Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                        Str_SampleData = "1"
                        Sng_Print_Width_Count = 2.5
                    End If
                    ' The first item keeps Y = 2. Later, every item not flagged same-row moves
                    ' down 1.2. Trace: index 0 is at 2; year is at 3.2; month and day stay at 3.2;
                    ' DischargeOfficePerson_No is at 4.4.
                    If Bln_SameRow = False AndAlso Int_Cntr > 0 Then SngY += 1.2!

                    ' Every item is created enabled for printing, width-based, left-aligned, one
                    ' row high and top-aligned. Only name, style, X, Y, width and sample differ
                    ' between items.
                    ClsRef_PPI.EntryItems(Int_Cntr) = New NSDPrinterPrintInfo.NSDPPI_ItemInfo
                    With ClsRef_PPI.EntryItems(Int_Cntr)
                        .Str_ItemName = Str_ItemName
                        .Int_ItemStyle = Int_ItemStyle
                        .Bln_Print = True
                        .Sng_Print_X = X
                        .Sng_Print_Y = SngY
                        .Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                        .Sng_Print_Width_Count = Sng_Print_Width_Count
                        .Int_Print_Width_Align = NSDClass.NSD_HorizontalAlignment.Left
                        .Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Left
                        .Sng_Print_Row_Count = 1
                        .Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Top
                        .Cls_Font = Nothing
                        .Str_SampleData = Str_SampleData
                    End With
                Next

            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' 伝票データを印字データにセットする
        ''' </summary>
        ''' <param name="ClsVal_Data">伝票データ</param>
        ''' <param name="ClsRef_PPI">印刷情報クラス（Init_ManifestClericalWastes_Item で作成したもの）</param>
        ''' <param name="BlnVal_SampleDataSet">True:見本データを印字データにする</param>
        Public Sub SetReadDataToPrintData(ByVal ClsVal_Data As NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info, _
                                          ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo, _
                                          Optional ByVal BlnVal_SampleDataSet As Boolean = False)
            ' This fills each EntryItems slot's print data from one slip record. It expects the
            ' array built by Init_ManifestClericalWastes_Item. If the array is missing or too
            ' short, the resulting exception is discarded and items already filled keep their new
            ' data.
            Try
                '和暦日付（0:日付 1:受領日 2:処理日）。未入力は Nothing
                Dim ClsNSDDate As New NSDDate
                ' Three slots, for the slip date, receipt date and disposal date. This is the same
                ' numbering that Int_DayNo uses below.
                Dim ArrStr_Year(2) As String
                ' Must stay in the same order as ArrStr_Year, or a year would be paired with
                ' another date's month and day.
                Dim ArrDt_Day() As Date = {ClsVal_Data.Date_GrantDay, ClsVal_Data.Date_Receipt_MonthDay, ClsVal_Data.Date_Disposal_Day}
                For i As Integer = 0 To ArrDt_Day.Length - 1
                    ' A date equal to the default Date value counts as not entered, so its year
                    ' stays Nothing and its year, month and day are left blank.
                    If ArrDt_Day(i) <> New Date Then
                        ' The layout's era style picks a format and keeps only the leading year
                        ' part: 2, 3 or 4 characters for the three Japanese-era styles, and 4 for
                        ' the Western style. An era style not listed leaves the year Nothing,
                        ' which also blanks that date's month and day.
                        Select Case ClsRef_PPI.Int_EraStyle
                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_2
                                ArrStr_Year(i) = ClsNSDDate.GetDay_DateFormat("和暦yyMMdd", ArrDt_Day(i)).Substring(0, 2)
                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_A2
                                ArrStr_Year(i) = ClsNSDDate.GetDay_DateFormat("和暦ByyMMdd", ArrDt_Day(i)).Substring(0, 3)
                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_JAPAN_K2
                                ArrStr_Year(i) = ClsNSDDate.GetDay_DateFormat("和暦ggyyMMdd", ArrDt_Day(i)).Substring(0, 4)
                            Case NSDPrinterPrintInfo.NSD_P_LayoutInfo.NSD_ERA_STYLE.STYLE_Year_4
                                ' The first four characters of yyyyMMdd are the four-digit year.
                                ArrStr_Year(i) = ClsNSDDate.GetDay_DateFormat("yyyyMMdd", ArrDt_Day(i)).Substring(0, 4)
                        End Select
                    End If
                Next

                ' Every index from 0 to MaxIndex is visited. Each slot is therefore written, even
                ' when its data is Nothing.
                For Int_Index As Integer = 0 To NSD_ClericalWastes_Data_PrintState_Index.MaxIndex
                    Dim Str_SetData As String = Nothing
                    '日付の年月日（年が作れた場合だけ月日も印字）
                    Dim Int_DayNo As Integer = -1

                    ' Most cases copy one record field. Date items only record which of the three
                    ' dates they belong to, and the actual text is set after this Select.
                    Select Case Int_Index
                        Case NSD_ClericalWastes_Data_PrintState_Index.JisyaDenpyouNo
                            Str_SetData = ClsVal_Data.Str_JisyaDenpyouNo
                        Case NSD_ClericalWastes_Data_PrintState_Index.Create_YMD_Year, NSD_ClericalWastes_Data_PrintState_Index.Create_YMD_Month, NSD_ClericalWastes_Data_PrintState_Index.Create_YMD_Day
                            ' The slip date is slot 0. Year, month and day all share it and are
                            ' split up in the date step below.
                            Int_DayNo = 0
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_No
                            Str_SetData = ClsVal_Data.Str_DischargeEntrepreneur_Code
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_ZipCode
                            Str_SetData = ClsVal_Data.Str_DischargeEntrepreneur_ZipCode
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_Address
                            Str_SetData = ClsVal_Data.Str_DischargeEntrepreneur_Address
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_EntrepreneurName
                            Str_SetData = ClsVal_Data.Str_Entrepreneur_Name
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_TelNo
                            Str_SetData = ClsVal_Data.Str_DischargeEntrepreneur_TelNo
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_PlaceNo
                            Str_SetData = ClsVal_Data.Str_DischargeEntrepreneur_Place_Code
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_PlaceAddress1
                            Str_SetData = ClsVal_Data.Str_DischargeEntrepreneur_Place_Address1
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_PlaceAddress2
                            Str_SetData = ClsVal_Data.Str_DischargeEntrepreneur_Place_Address2
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_PlaceName1
                            Str_SetData = ClsVal_Data.Str_Office_Name
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeOfficePerson_PlaceName2
                            Str_SetData = ClsVal_Data.Str_Office_Name2
                        Case NSD_ClericalWastes_Data_PrintState_Index.DenpyouCreater_No
                            Str_SetData = ClsVal_Data.Str_Create_Code
                        Case NSD_ClericalWastes_Data_PrintState_Index.DenpyouCreater_Name
                            Str_SetData = ClsVal_Data.Str_Tantousya_Name
                        Case NSD_ClericalWastes_Data_PrintState_Index.DenpyouCreater_TelNo
                            Str_SetData = ClsVal_Data.Str_Create_TelNo
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_01
                            ' Quantities go through PadQuantity, which right-aligns them to 6
                            ' characters. The type 6 and 7 name fields are copied unpadded.
                            Str_SetData = PadQuantity(ClsVal_Data.Str_Garbage_Quantity)
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_02
                            Str_SetData = PadQuantity(ClsVal_Data.Str_TreeWaste_Quantity)
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_03
                            Str_SetData = PadQuantity(ClsVal_Data.Str_GrassPruning_Quantity)
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_04
                            Str_SetData = PadQuantity(ClsVal_Data.Str_Wastepaper_Quantity)
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_05
                            Str_SetData = PadQuantity(ClsVal_Data.Str_BulkyGarbage_Quantity)
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_06_Name
                            Str_SetData = ClsVal_Data.Str_06_Quantity
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_06_Value
                            Str_SetData = PadQuantity(ClsVal_Data.Str_06_Quantity_Value)
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_07_Name
                            Str_SetData = ClsVal_Data.Str_07_Quantity
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_07_Value
                            Str_SetData = PadQuantity(ClsVal_Data.Str_07_Quantity_Value)
                        Case NSD_ClericalWastes_Data_PrintState_Index.KindQuantity_All
                            Str_SetData = PadQuantity(ClsVal_Data.Str_Total_Quantity)
                        ' The destination number is compared with the item's offset plus 1. Trace:
                        ' Int_Destination = 3 marks only Destination_3 (3 − 1 + 1 = 3 when
                        ' Destination_1 is position 1 of the range). A value of 0, or one outside
                        ' 1–4, marks none.
                        Case NSD_ClericalWastes_Data_PrintState_Index.Destination_1 To NSD_ClericalWastes_Data_PrintState_Index.Destination_4
                            '搬入先 1～4 の該当する枠だけ丸印（0:印刷なし）
                            If ClsVal_Data.Int_Destination = Int_Index - NSD_ClericalWastes_Data_PrintState_Index.Destination_1 + 1 Then Str_SetData = "1"
                        Case NSD_ClericalWastes_Data_PrintState_Index.Destination_Name
                            Str_SetData = ClsVal_Data.Str_Destination_Name
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_No
                            Str_SetData = ClsVal_Data.Str_Collection_Code
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_ZipCode
                            Str_SetData = ClsVal_Data.Str_Collection_ZipNo
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_Address
                            Str_SetData = ClsVal_Data.Str_Collection_Addres
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_Name
                            Str_SetData = ClsVal_Data.Str_Collection_Name
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_PermissionNo
                            Str_SetData = ClsVal_Data.Str_Collection_LicenseNo
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_Driver
                            Str_SetData = ClsVal_Data.Str_Collection_Driver
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_DriverTelNo
                            Str_SetData = ClsVal_Data.Str_Collection_DriverTelNo
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_CarNo
                            Str_SetData = ClsVal_Data.Str_Collection_CarNo
                        ' The vehicle-type number works the same way: a value from 1 to 5 puts "1"
                        ' on exactly one of the five items, and any other value leaves all five
                        ' Nothing.
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_CarStyle_1 To NSD_ClericalWastes_Data_PrintState_Index.CTIC_CarStyle_5
                            '車種 1～5 の該当する枠だけ丸印（0:印刷なし）
                            If ClsVal_Data.Int_Collection_CarStyle = Int_Index - NSD_ClericalWastes_Data_PrintState_Index.CTIC_CarStyle_1 + 1 Then Str_SetData = "1"
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_CarWeight
                            ' Vehicle weight is copied as stored, without the 6-character padding
                            ' that the quantities get.
                            Str_SetData = ClsVal_Data.Str_Car_Quantity
                        Case NSD_ClericalWastes_Data_PrintState_Index.CTIC_ReceiptSeal
                            Str_SetData = ClsVal_Data.Str_Receipt_Seal
                        Case NSD_ClericalWastes_Data_PrintState_Index.Receipt_YMD_Year, NSD_ClericalWastes_Data_PrintState_Index.Receipt_YMD_Month, NSD_ClericalWastes_Data_PrintState_Index.Receipt_YMD_Day
                            ' The receipt date is slot 1.
                            Int_DayNo = 1
                        Case NSD_ClericalWastes_Data_PrintState_Index.Facility
                            Str_SetData = ClsVal_Data.Str_Disposal_Facility
                        Case NSD_ClericalWastes_Data_PrintState_Index.Disposal_YMD_Year, NSD_ClericalWastes_Data_PrintState_Index.Disposal_YMD_Month, NSD_ClericalWastes_Data_PrintState_Index.Disposal_YMD_Day
                            ' The disposal date is slot 2.
                            Int_DayNo = 2
                        Case NSD_ClericalWastes_Data_PrintState_Index.DischargeSeal
                            Str_SetData = ClsVal_Data.Str_SealOfApproval
                        Case NSD_ClericalWastes_Data_PrintState_Index.Total_Company
                            Str_SetData = ClsVal_Data.Str_Total_Company
                        Case NSD_ClericalWastes_Data_PrintState_Index.Total_Kg
                            Str_SetData = ClsVal_Data.Str_Total_Kg
                    End Select

                    '年・月・日（月日は空白埋め２桁）
                    If Int_DayNo >= 0 AndAlso Not String.IsNullOrEmpty(ArrStr_Year(Int_DayNo)) Then
                        ' This runs only when the date's year string was produced. It then
                        ' replaces the item's text by part: the year string for year items, and
                        ' the month or day padded with spaces to two characters. Trace: month 3
                        ' gives " 3", and day 12 stays "12".
                        Select Case Int_Index
                            Case NSD_ClericalWastes_Data_PrintState_Index.Create_YMD_Year, NSD_ClericalWastes_Data_PrintState_Index.Receipt_YMD_Year, NSD_ClericalWastes_Data_PrintState_Index.Disposal_YMD_Year
                                Str_SetData = ArrStr_Year(Int_DayNo)
                            Case NSD_ClericalWastes_Data_PrintState_Index.Create_YMD_Month, NSD_ClericalWastes_Data_PrintState_Index.Receipt_YMD_Month, NSD_ClericalWastes_Data_PrintState_Index.Disposal_YMD_Month
                                Str_SetData = ArrDt_Day(Int_DayNo).Month.ToString.PadLeft(2, " "c)
                            Case Else
                                Str_SetData = ArrDt_Day(Int_DayNo).Day.ToString.PadLeft(2, " "c)
                        End Select
                    End If

                    With ClsRef_PPI.EntryItems(Int_Index)
                        ' In sample mode the stored sample text replaces whatever the record
                        ' produced. This also applies to circle items, which then all print "1".
                        If BlnVal_SampleDataSet Then
                            '印字データを見本用にセット
                            Str_SetData = .Str_SampleData
                        End If
                        ' The value is assigned even when it is Nothing. Data left from an earlier
                        ' slip is therefore cleared rather than kept.
                        .Str_PrintData = Str_SetData
                    End With
                Next

            Catch ex As Exception
                '回収できなかった
            End Try
        End Sub

        ''' <summary>
        ''' 量は右詰め６桁（未入力は Nothing）
        ''' </summary>
        Private Shared Function PadQuantity(ByVal StrVal_Quantity As String) As String
            ' Nothing and the empty string both return Nothing, so a blank quantity prints nothing
            ' instead of six spaces.
            If String.IsNullOrEmpty(StrVal_Quantity) Then Return Nothing
            ' Left-padding right-aligns the value in 6 characters: "125" becomes "   125". A value
            ' already 6 or more characters long is returned unchanged, not cut.
            Return StrVal_Quantity.PadLeft(6, " "c)
        End Function

    End Class

End Class
