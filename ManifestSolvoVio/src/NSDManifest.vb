<System.Xml.Serialization.XmlRoot("N_M_F")>
Partial Public Class NSDManifest
    Implements ICloneable
    ''' <summary>
    ''' クローンの作成
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        ' MemberwiseClone makes a shallow copy. Reference-type fields of the clone point at the
        ' same objects as the original.
        Return Me.MemberwiseClone
    End Function

    ''' <summary>
    ''' 伝票内容クラス
    ''' </summary>
    Partial Public Class NSDManifest_Wastes
        Implements IDisposable

        ''' <summary>
        ''' One constant names this slip for the printer settings, the read-structure settings and
        ''' the style list, so all three are registered under the same name.
        ''' </summary>
        Private Const StrCstCls_MyName As String = "ManifestWastes"

        '--------------------------------------------------------------------------
        Private Cls_PrinterInfo As NSDClass.NSD_PrinterInfo
        ''' <summary>
        ''' Holds the read-structure settings for this slip. The constructor creates and loads it,
        ''' DenpyoReadStructureInfoInformationFolder reads and writes its StdInformationFolder, and
        ''' Dispose sets it back to Nothing.
        ''' </summary>
        Private Cls_DenpyoReadStructureInfo As NSDClass.NSD_DenpyoReadStructureInfo

        '----------------------------------------------------------------------------------
        ' 機能      : コンストラクタ
        '           : 
        ' 返り値    : なし
        '           : 
        ' 機能説明  : 初期処理
        '           : 
        ' 備考      : なし
        '----------------------------------------------------------------------------------
        Public Sub New()
            ' Any exception during setup is passed on to the caller, so no half-built object is
            ' returned.
            Try
                ' The field has no initializer, so on a new instance it is Nothing here and this
                ' branch creates the object. The check keeps an object that has already been
                ' assigned.
                If Cls_PrinterInfo Is Nothing Then
                    ' The object must exist before SetInfomation is called on the next line, and
                    ' PrinterInformationFolder depends on it from here until Dispose.
                    Cls_PrinterInfo = New NSDClass.NSD_PrinterInfo
                End If
                ' The printer settings are loaded under the slip name before the style list is
                ' touched. If this call throws, the style registration and the read-structure
                ' setup below never run.
                Cls_PrinterInfo.SetInfomation(StrCstCls_MyName, True)

                ' The style list in Mdl_Common is shared by every instance. Checking for style 1
                ' first stops a second instance from adding it again.
                If Not Mdl_Common.ClsPub_DenpyouStyleInfo.IsStyleNo(CstIntPub_DStyle_ManifestWastes) Then
                    ' The same name goes with the style constant. Because the list lives in
                    ' Mdl_Common rather than in the instance, Dispose leaves this registration in
                    ' place.
                    Mdl_Common.ClsPub_DenpyouStyleInfo.AddItem(StrCstCls_MyName, CstIntPub_DStyle_ManifestWastes, True)
                End If

                ' The same create-then-load pattern as the printer settings. It runs only after
                ' the style check, so both settings objects are set up only when everything before
                ' them succeeded.
                If Cls_DenpyoReadStructureInfo Is Nothing Then
                    ' This object backs DenpyoReadStructureInfoInformationFolder, which uses it
                    ' until Dispose clears the field.
                    Cls_DenpyoReadStructureInfo = New NSDClass.NSD_DenpyoReadStructureInfo
                End If
                ' The read-structure settings are loaded under the same slip name as the printer
                ' settings, with the same True argument.
                Cls_DenpyoReadStructureInfo.SetInfomation(StrCstCls_MyName, True)

            Catch ex As Exception
                ' Throw with no operand rethrows the caught exception with its original stack
                ' trace, so the caller sees where inside the setup calls the failure began.
                Throw
            End Try

        End Sub
        '----------------------------------------------------------------------------------
        ' 機能      : デストラクタ
        '           : 
        '
        ' 返り値    : なし
        '           : 
        ' 機能説明  : メモリーの開放
        '           : 
        ' 備考      : なし
        '----------------------------------------------------------------------------------
        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            ' Dispose is Overridable, so a derived class that overrides it replaces this clearing
            ' unless the override calls MyBase.Dispose.
            Try
                ' Dispose only drops the references, and the Nothing checks let it run more than
                ' once. After it, both folder properties throw NullReferenceException.
                If Cls_PrinterInfo Is Nothing = False Then
                    ' Only the reference is dropped; no Dispose call is made on the printer
                    ' settings object itself.
                    Cls_PrinterInfo = Nothing
                End If
                If Cls_DenpyoReadStructureInfo Is Nothing = False Then
                    ' Nothing but the constructor creates these objects, so a disposed instance
                    ' cannot be set up again. A new NSDManifest_Wastes is needed.
                    Cls_DenpyoReadStructureInfo = Nothing
                End If

            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' This passes straight through to the printer settings object and is only usable between
        ''' construction and Dispose.
        ''' </summary>
        Public Property PrinterInformationFolder() As String
            Get
                ' The value comes straight from the printer settings object, and this class keeps
                ' no copy of the folder of its own.
                Return Cls_PrinterInfo.InformationFolder
            End Get
            Set(ByVal value As String)
                ' The value is passed on unchanged. This class does no checking of the path before
                ' storing it.
                Cls_PrinterInfo.InformationFolder = value
            End Set
        End Property
        ''' <summary>
        ''' This maps to StdInformationFolder, unlike the printer property, which maps to
        ''' InformationFolder.
        ''' </summary>
        Public Property DenpyoReadStructureInfoInformationFolder() As String
            Get
                ' The value is read from the read-structure object created in New, so it reflects
                ' whatever that object holds at the time of the call.
                Return Cls_DenpyoReadStructureInfo.StdInformationFolder
            End Get
            Set(ByVal value As String)
                ' The value is handed over unchanged, with no checking of the path in this class.
                Cls_DenpyoReadStructureInfo.StdInformationFolder = value
            End Set
        End Property

        '----------------------------------------------------------------------------------
        ' 機能      : プリント要素を設定する
        '           : 
        ' 返り値    : なし
        '
        ' 機能説明  : 
        '           : 
        ' 備考      : なし
        '----------------------------------------------------------------------------------
        Public Sub Init_ManifestWastes_Item(ByRef ClsRef_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo)
            ' The Catch passes any exception on to the caller. If a step fails part way, the slots
            ' already filled stay in place and every later slot is Nothing, but the caller is told
            ' of the failure.
            Try
                ' ClsRef_PPI is ByRef, so a layout created here replaces the caller's Nothing.
                If ClsRef_PPI Is Nothing Then
                    ' A newly created layout goes through the same steps below as one passed in,
                    ' including the Cls_AllFont clone.
                    ClsRef_PPI = New NSDPrinterPrintInfo.NSD_P_LayoutInfo
                End If
                ' An upper bound of 60 gives 61 slots, indices 0 to 60. This bound, the loop
                ' bounds and the Case numbers must change together. Any EntryItems array already
                ' on the layout is replaced, not merged.
                ClsRef_PPI.EntryItems = New NSDPrinterPrintInfo.NSDPPI_ItemInfo(60) {}

                ' 標準フォント
                Dim ClsStdFont As New NSDClass.NSD_FontInfo.NSDFontInfo
                ' Cloning here means Cls_AllFont is never touched when item fonts are changed
                ' below. If Cls_AllFont is Nothing, this line throws, the exception reaches the
                ' caller, and EntryItems holds 61 Nothing entries.
                ClsStdFont = DirectCast(ClsRef_PPI.Cls_AllFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)

                ' The counter is both the Select Case key and the array index. Entry n therefore
                ' always holds the item that Case n describes, and callers must find items by
                ' index.
                Dim Int_Cntr As Integer
                ' There is no Case Else. An index with no matching Case still gets an entry built
                ' from the defaults: printed, at 0,0, with Str_ItemName and sample data Nothing.
                For Int_Cntr = 0 To 60
                    ' Every local here has an initializer on purpose. In VB, a Dim inside a loop
                    ' without one keeps its value from the previous pass, so a Case that skips a
                    ' field would inherit the last item's font, width or sample instead of the
                    ' default.
                    Dim Bln_Print As Boolean = True
                    ' Item names repeat across sections: 月 at 2, 22 and 59, 日 at 3, 23 and 60, ☎
                    ' at 11, 20 and 46, 〒 at 7 and 43, and 住所 at 8 and 44. Only the index tells
                    ' these entries apart.
                    Dim Str_ItemName As String = Nothing
                    ' Only the nine Style_Name headings and the seven Style_PrintCircle entries
                    ' (49, 50 and 52 to 56) change this. Every other item stays a Style_Data
                    ' field.
                    Dim Int_ItemStyle As NSDClass.NSD_PrintOutItem_Style = NSDClass.NSD_PrintOutItem_Style.Style_Data
                    ' X and Y are the item's print position. For example, Case 1 puts the year at
                    ' 16,6 and Case 2 puts the month at 22.5,6 on the same row.
                    Dim X As Single = 0
                    Dim Y As Single = 0
                    ' No Case sets the correction offsets, so every item leaves this method with
                    ' HoseiX and HoseiY equal to 0.
                    Dim HoseiX As Single = 0
                    Dim HoseiY As Single = 0
                    ' Cases that keep Style_Width give the size through Sng_Print_Width_Count. The
                    ' 18 cases that switch to Style_FixInputCount give it through
                    ' Int_Print_FixCount instead and leave the width count at 0.
                    Dim SettingStyle As NSDClass.NSD_Print_Horizontal_Setting_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                    ' Eight Style_Width data items never set this and keep 0: the year, 7, 22, 23,
                    ' 43, 57, 59 and 60.
                    Dim Sng_Print_Width_Count As Single = 0
                    ' No Case assigns this, so every entry is stored with Left width alignment.
                    ' Only the fixed-count alignment is set to Right.
                    Dim Int_Print_Width_Align As NSDClass.NSD_HorizontalAlignment = NSDClass.NSD_HorizontalAlignment.Left
                    ' The count stays 0 for every item that does not switch to
                    ' Style_FixInputCount.
                    Dim Int_Print_FixCount As Integer = 0
                    ' Every fixed-count case sets this to Right, so the digits line up at the
                    ' right end of their boxes.
                    Dim Int_Print_FixCount_Align As NSDClass.NSD_HorizontalAlignment = NSDClass.NSD_HorizontalAlignment.Left
                    ' The spacing stays 0 for plain width fields. It is 1 for the header boxes (2
                    ' to 5) and the circles, 3.3 for the amount rows, 3.2 for 40 and 47, and 3.4
                    ' for 12.
                    Dim Sng_Print_Width_Space As Single = 0
                    ' No Case sets a value other than 1. The circle cases assign 1 again
                    ' explicitly, so every entry has one row.
                    Dim Sng_Print_Row_Count As Single = 1
                    ' Top stays in effect for every item that does not switch to Center.
                    Dim Int_Print_Row_Align As NSDClass.NSD_VerticalAlignment = NSDClass.NSD_VerticalAlignment.Top
                    Dim Sng_Print_Row_Height As Single = 0
                    Dim Sng_Print_Row_Space As Single = 0
                    ' A font is set only in the 14 enlarged cases: 12, 25 to 32, 34, 36, 38, 40
                    ' and 47. Every other entry is stored with Cls_Font Nothing.
                    Dim Cls_NSD_Font As NSDClass.NSD_FontInfo.NSDFontInfo = Nothing
                    ' Every non-heading case sets a sample, so Nothing remains only on the nine
                    ' Style_Name entries.
                    Dim Str_SampleData As String = Nothing

                    ' Of the 61 entries, 24 have Bln_Print False: the nine headings, 33 to 38, 40,
                    ' 49, 50 and 52 to 57. The other 37 are printed.
                    Select Case Int_Cntr
                        ' Style_Name entries (0, 6, 17, 21, 24, 39, 48, 51 and 58) set only a name
                        ' and Bln_Print False. Their position stays 0,0 and their sample stays
                        ' Nothing.
                        Case 0
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' This heading is followed by the date and issue-number fields in
                            ' cases 1 to 5, which all sit on row Y = 6.
                            Str_ItemName = "伝票作成"

                        Case 1
                            Str_ItemName = "年"
                            ' Style_Width is already the default. The year is the only date part
                            ' not set to a fixed count, so its width count stays 0.
                            X = 16 : Y = 6 : Str_SampleData = "9999"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                        Case 2
                            Str_ItemName = "月"
                            ' The date parts step across the row at X = 16, 22.5, 27.5 and 32.5,
                            ' gaps of 6.5, 5 and 5. The two-digit boxes share the same right
                            ' alignment and spacing.
                            X = 22.5 : Y = 6 : Str_SampleData = "99"
                            ' For fixed-count fields the sample has exactly Int_Print_FixCount
                            ' characters: 2 for "99" here, 6 for "012345", 7 for "0123456", and 4
                            ' for "9999" and "0123". Keep the two equal when changing either.
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 2
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1
                        Case 3
                            Str_ItemName = "日"
                            X = 27.5 : Y = 6 : Str_SampleData = "99"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 2
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1
                        Case 4
                            Str_ItemName = "時"
                            X = 32.5 : Y = 6 : Str_SampleData = "99"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 2
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1

                        Case 5
                            Str_ItemName = "発行番号"
                            ' The issue number continues the header row at Y = 6, well to the
                            ' right at X = 51, with a 6-digit box.
                            X = 51 : Y = 6 : Str_SampleData = "012345"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 1


                        Case 6
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' This heading groups cases 7 to 16: the emitter's postcode, address,
                            ' name, business type, phone, site number, and site address and name
                            ' lines.
                            Str_ItemName = "排出事務者"

                        Case 7
                            Str_ItemName = "〒"
                            ' The postcode and the address share X = 9, with the address 0.9 lower
                            ' at Y = 9.9. The postcode uses Style_Width with no width count.
                            X = 9 : Y = 9 : Str_SampleData = "999-9999"
                        Case 8
                            Str_ItemName = "住所"
                            X = 9 : Y = 9.9 : Str_SampleData = "* 排出事務者 住所 *"
                            Sng_Print_Width_Count = 35
                        Case 9
                            Str_ItemName = "事業者名"
                            X = 11 : Y = 11 : Str_SampleData = "* 排出事務者 名称 *"
                            Sng_Print_Width_Count = 33
                        Case 10
                            Str_ItemName = "（業種）"
                            ' The sample has 12 characters, the same as the width count of 12 set
                            ' on the next line.
                            X = 11 : Y = 12.5 : Str_SampleData = "一般廃棄物収集運搬処理業"
                            Sng_Print_Width_Count = 12
                            ' Centre vertical alignment is set only on cases 10, 41, 42, 44, 45
                            ' and 46; every other item keeps Top.
                            Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Center
                        Case 11
                            Str_ItemName = "☎"
                            ' The phone shares row Y = 12.5 with the business type, placed further
                            ' right at X = 26.
                            X = 26 : Y = 12.5 : Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 18

                        Case 12
                            Str_ItemName = "排出場所番号"
                            ' Seven right-aligned digits at 14 points, the only enlarged field in
                            ' the emitter section.
                            X = 20.5 : Y = 14.8 : Str_SampleData = "0123456"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 7
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            ' The 14-point boxed fields use a spacing of 3.2 to 3.4, while the
                            ' normal-size boxed fields use 1.
                            Sng_Print_Width_Space = 3.4
                            Cls_NSD_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            ' Each enlarged item clones the standard font, so setting FontSize to
                            ' 14 changes only this item's copy. ClsStdFont stays as the common
                            ' base for the other cases.
                            Cls_NSD_Font = DirectCast(ClsStdFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_NSD_Font.FontSize = 14

                        Case 13
                            ' The four site lines share X = 14 and width 30 at Y = 17, 18, 19.5
                            ' and 20.5. Each pair is 1 apart, with a 1.5 gap between the address
                            ' pair and the name pair.
                            Str_ItemName = "排出場所住所(上段)"
                            X = 14 : Y = 17 : Str_SampleData = "排出場所の住所(上段)"
                            Sng_Print_Width_Count = 30
                        Case 14
                            Str_ItemName = "排出場所住所(下段)"
                            X = 14 : Y = 18 : Str_SampleData = "排出場所の住所(下段)"
                            Sng_Print_Width_Count = 30
                        Case 15
                            Str_ItemName = "排出場所名称(上段)"
                            X = 14 : Y = 19.5 : Str_SampleData = "排出場所の名称(上段)"
                            Sng_Print_Width_Count = 30
                        Case 16
                            Str_ItemName = "排出場所名称(下段)"
                            X = 14 : Y = 20.5 : Str_SampleData = "排出場所の名称(下段)"
                            Sng_Print_Width_Count = 30

                        Case 17
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' This heading covers cases 18 to 20, which stack at X = 16 on Y =
                            ' 22.5, 24 and 25.3.
                            Str_ItemName = "伝票作成者"

                        Case 18
                            Str_ItemName = "所属"
                            X = 16 : Y = 22.5 : Str_SampleData = "伝票作成者の所属"
                            Sng_Print_Width_Count = 20
                        Case 19
                            Str_ItemName = "氏名"
                            X = 16 : Y = 24 : Str_SampleData = "伝票作成者の氏名"
                            Sng_Print_Width_Count = 18
                        Case 20
                            Str_ItemName = "☎"
                            X = 16 : Y = 25.3 : Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 18

                        Case 21
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' Cases 22 and 23 under this heading are plain Style_Width fields with
                            ' width count 0, unlike the fixed-count month and day in the header
                            ' row.
                            Str_ItemName = "検印"

                        Case 22
                            Str_ItemName = "月"
                            ' The check month at X = 36.5 and the day at X = 40 share row Y = 24
                            ' with the slip creator's name in Case 19.
                            X = 36.5 : Y = 24 : Str_SampleData = "99"
                        Case 23
                            Str_ItemName = "日"
                            X = 40 : Y = 24 : Str_SampleData = "99"

                        Case 24
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' This heading covers the total and the amount rows, cases 25 to 38.
                            Str_ItemName = "事務系一般廃棄物種類・量（㎏）"

                        Case 25
                            Str_ItemName = "全体量"
                            ' The amount rows share X = 58 and 6 right-aligned digits at 14
                            ' points. 全体量 sits at Y = 9.7, then the rows run from 11 in steps of
                            ' 1.5: 11, 12.5, 14, up to 24.5 for item 10.
                            X = 58 : Y = 9.7 : Str_SampleData = "999999"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3
                            Cls_NSD_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_NSD_Font = DirectCast(ClsStdFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_NSD_Font.FontSize = 14

                        Case 26
                            Str_ItemName = "01 厨茶"
                            X = 58 : Y = 11 : Str_SampleData = "999999"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3
                            Cls_NSD_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_NSD_Font = DirectCast(ClsStdFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_NSD_Font.FontSize = 14

                        Case 27
                            Str_ItemName = "02 紙くず"
                            X = 58 : Y = 12.5 : Str_SampleData = "999999"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3
                            Cls_NSD_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_NSD_Font = DirectCast(ClsStdFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_NSD_Font.FontSize = 14

                        Case 28
                            Str_ItemName = "03 木くず"
                            X = 58 : Y = 14 : Str_SampleData = "999999"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3
                            Cls_NSD_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_NSD_Font = DirectCast(ClsStdFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_NSD_Font.FontSize = 14

                        Case 29
                            Str_ItemName = "04 繊維くず"
                            X = 58 : Y = 15.5 : Str_SampleData = "999999"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3
                            Cls_NSD_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_NSD_Font = DirectCast(ClsStdFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_NSD_Font.FontSize = 14

                        Case 30
                            Str_ItemName = "05 焼却残灰"
                            X = 58 : Y = 17 : Str_SampleData = "999999"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3
                            Cls_NSD_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_NSD_Font = DirectCast(ClsStdFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_NSD_Font.FontSize = 14

                        Case 31
                            Str_ItemName = "06 道路公園ごみ"
                            X = 58 : Y = 18.5 : Str_SampleData = "999999"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3
                            Cls_NSD_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_NSD_Font = DirectCast(ClsStdFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_NSD_Font.FontSize = 14

                        Case 32
                            Str_ItemName = "07 しさ、ふさ"
                            X = 58 : Y = 20 : Str_SampleData = "999999"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3
                            Cls_NSD_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_NSD_Font = DirectCast(ClsStdFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_NSD_Font.FontSize = 14

                        ' Items 08 to 10 are laid out but not printed. The name is at X = 50 with
                        ' a width of 6, and the value is at X = 58 on the same row, continuing the
                        ' 1.5 step after row 07 at Y = 20.
                        Case 33
                            Bln_Print = False
                            Str_ItemName = "08 (名前)"
                            ' The name slot has sample "名前8", width 6 and no font of its own. Only
                            ' its value partner in Case 34 is enlarged.
                            X = 50 : Y = 21.5 : Str_SampleData = "名前8"
                            Sng_Print_Width_Count = 6

                        Case 34
                            Bln_Print = False
                            Str_ItemName = "08 ( 値 )"
                            X = 58 : Y = 21.5 : Str_SampleData = "999999"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3
                            Cls_NSD_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_NSD_Font = DirectCast(ClsStdFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_NSD_Font.FontSize = 14

                        Case 35
                            Bln_Print = False
                            Str_ItemName = "09 (名前)"
                            X = 50 : Y = 23 : Str_SampleData = "名前9"
                            Sng_Print_Width_Count = 6

                        Case 36
                            Bln_Print = False
                            Str_ItemName = "09 ( 値 )"
                            X = 58 : Y = 23 : Str_SampleData = "999999"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3
                            Cls_NSD_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_NSD_Font = DirectCast(ClsStdFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_NSD_Font.FontSize = 14

                        Case 37
                            Bln_Print = False
                            Str_ItemName = "10 (名前)"
                            X = 50 : Y = 24.5 : Str_SampleData = "名前10"
                            Sng_Print_Width_Count = 6

                        Case 38
                            Bln_Print = False
                            Str_ItemName = "10 ( 値 )"
                            X = 58 : Y = 24.5 : Str_SampleData = "999999"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 6
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.3
                            Cls_NSD_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_NSD_Font = DirectCast(ClsStdFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_NSD_Font.FontSize = 14

                        Case 39
                            Bln_Print = False
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                            ' This heading covers cases 40 to 47: the registration number, the
                            ' driver and vehicle fields, and the collector's address, name, phone
                            ' and number.
                            Str_ItemName = "収集・運搬業者"

                        Case 40
                            Bln_Print = False
                            Str_ItemName = "持込み事業者登録番号"
                            ' Among the enlarged fixed-count fields, only this one and the 08 to
                            ' 10 values in 34, 36 and 38 are stored with Bln_Print False.
                            X = 13 : Y = 29 : Str_SampleData = "9999"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.2
                            Cls_NSD_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_NSD_Font = DirectCast(ClsStdFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_NSD_Font.FontSize = 14

                        Case 41
                            Str_ItemName = "運転者名"
                            ' The driver and the vehicle number share X = 12 and width 14 at Y =
                            ' 31 and 32.5, both centred vertically.
                            X = 12 : Y = 31 : Str_SampleData = "* - 運転者名 - *"
                            Sng_Print_Width_Count = 14
                            Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Center
                        Case 42
                            Str_ItemName = "車両番号"
                            X = 12 : Y = 32.5 : Str_SampleData = "●●●●nnn x 00-00"
                            Sng_Print_Width_Count = 14
                            Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Center
                        Case 43
                            Str_ItemName = "〒"
                            ' Here the postcode at X = 36 and the address at X = 44 share row Y =
                            ' 28.3, unlike the emitter section, where the address sits below the
                            ' postcode.
                            X = 36 : Y = 28.3 : Str_SampleData = "999-9999"
                        Case 44
                            Str_ItemName = "住所"
                            X = 44 : Y = 28.3 : Str_SampleData = "* 収集・運搬業者　住所 *"
                            Sng_Print_Width_Count = 16
                            Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Center
                        Case 45
                            Str_ItemName = "業者名"
                            ' The collector's name and phone share X = 33 at Y = 29.6 and 31, with
                            ' widths 27 and 29.
                            X = 33 : Y = 29.6 : Str_SampleData = "* 収集・運搬業者　名称 *"
                            Sng_Print_Width_Count = 27
                            Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Center
                        Case 46
                            Str_ItemName = "☎"
                            X = 33 : Y = 31 : Str_SampleData = "000-000-0000"
                            Sng_Print_Width_Count = 29
                            Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Center
                        Case 47
                            Str_ItemName = "業者番号"
                            ' The four-digit collector number uses the same X = 58 as the amount
                            ' column, above it at Y = 26.8, with spacing 3.2 instead of 3.3.
                            X = 58 : Y = 26.8 : Str_SampleData = "0123"
                            SettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                            Int_Print_FixCount = 4
                            Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                            Sng_Print_Width_Space = 3.2
                            Cls_NSD_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
                            Cls_NSD_Font = DirectCast(ClsStdFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                            Cls_NSD_Font.FontSize = 14

                        Case 48
                            Bln_Print = False
                            Str_ItemName = "積替・保管"
                            ' This heading precedes the two transfer and storage circles, 49 and
                            ' 50. Setting the name before the style has no effect on the result.
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                        Case 49
                            Bln_Print = False
                            Str_ItemName = "積替・保管(有り)"
                            ' Style_PrintCircle entries have sample "1" and one row. 49 and 50
                            ' share Y = 30.4 at X = 61.7 and 67, each 2.2 wide.
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            X = 61.7 : Y = 30.4 : Str_SampleData = "1"
                            Sng_Print_Width_Count = 2.2
                            Sng_Print_Row_Count = 1
                            Sng_Print_Width_Space = 1
                        Case 50
                            Bln_Print = False
                            Str_ItemName = "積替・保管(無し)"
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            X = 67 : Y = 30.4 : Str_SampleData = "1"
                            Sng_Print_Width_Count = 2.2
                            Sng_Print_Row_Count = 1
                            Sng_Print_Width_Space = 1

                        Case 51
                            Bln_Print = False
                            Str_ItemName = "車情報"
                            ' This heading precedes the five vehicle-type circles and the vehicle
                            ' weight, cases 52 to 57.
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                        Case 52
                            Bln_Print = False
                            Str_ItemName = "車種(ダンプ)"
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            ' The five vehicle-type circles share Y = 32.5 at X = 33, 38, 44, 51
                            ' and 57, each 2.5 wide, and all are off by default.
                            X = 33 : Y = 32.5 : Str_SampleData = "1"
                            Sng_Print_Width_Count = 2.5
                            Sng_Print_Row_Count = 1
                            Sng_Print_Width_Space = 1
                        Case 53
                            Bln_Print = False
                            Str_ItemName = "車種(平ボデー)"
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            X = 38 : Y = 32.5 : Str_SampleData = "1"
                            Sng_Print_Width_Count = 2.5
                            Sng_Print_Row_Count = 1
                            Sng_Print_Width_Space = 1
                        Case 54
                            Bln_Print = False
                            Str_ItemName = "車種(パッカー)"
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            X = 44 : Y = 32.5 : Str_SampleData = "1"
                            Sng_Print_Width_Count = 2.5
                            Sng_Print_Row_Count = 1
                            Sng_Print_Width_Space = 1
                        Case 55
                            Bln_Print = False
                            Str_ItemName = "車種(コンテナ)"
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            X = 51 : Y = 32.5 : Str_SampleData = "1"
                            Sng_Print_Width_Count = 2.5
                            Sng_Print_Row_Count = 1
                            Sng_Print_Width_Space = 1
                        Case 56
                            Bln_Print = False
                            Str_ItemName = "車種(その他)"
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                            X = 57 : Y = 32.5 : Str_SampleData = "1"
                            Sng_Print_Width_Count = 2.5
                            Sng_Print_Row_Count = 1
                            Sng_Print_Width_Space = 1

                        Case 57
                            Bln_Print = False
                            Str_ItemName = "車両重量"
                            ' The weight shares row Y = 32.5 with the vehicle-type circles but is
                            ' a plain Style_Width field with no width count, and it is not
                            ' printed.
                            X = 73 : Y = 32.5 : Str_SampleData = "99"
                        Case 58
                            Bln_Print = False
                            Str_ItemName = "受領印"
                            ' This heading precedes the receipt month and day in 59 and 60, which
                            ' are printed.
                            Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name
                        Case 59
                            Str_ItemName = "月"
                            ' The receipt month and day sit on row Y = 28 at X = 72 and 76, the
                            ' furthest right of the dated fields.
                            X = 72 : Y = 28 : Str_SampleData = "99"
                        Case 60
                            Str_ItemName = "日"
                            X = 76 : Y = 28 : Str_SampleData = "99"

                    End Select
                    ' A new item object is created each pass, so no two entries share state.
                    ClsRef_PPI.EntryItems(Int_Cntr) = New NSDPrinterPrintInfo.NSDPPI_ItemInfo
                    ' Each listed member is assigned explicitly, default or not, so these values
                    ' come from the locals above rather than from the item's own initial values.
                    With ClsRef_PPI.EntryItems(Int_Cntr)
                        .Str_ItemName = Str_ItemName
                        .Int_ItemStyle = Int_ItemStyle
                        .Bln_Print = Bln_Print
                        .Sng_Print_X = X
                        .Sng_Print_Y = Y
                        .Sng_Print_Hosei_X = HoseiX
                        .Sng_Print_Hosei_Y = HoseiY
                        .Int_HorizontalSettingStyle = SettingStyle
                        .Sng_Print_Width_Count = Sng_Print_Width_Count
                        .Int_Print_Width_Align = Int_Print_Width_Align
                        .Int_Print_FixCount = Int_Print_FixCount
                        .Int_Print_FixCount_Align = Int_Print_FixCount_Align
                        .Sng_Print_Width_Space = Sng_Print_Width_Space
                        .Sng_Print_Row_Count = Sng_Print_Row_Count
                        .Int_Print_Row_Align = Int_Print_Row_Align
                        ' For the 14 enlarged cases, Cls_NSD_Font already holds a clone of
                        ' ClsStdFont sized 14, and the branch below clones it once more.
                        If Cls_NSD_Font Is Nothing = True Then
                            .Cls_Font = Nothing
                        Else
                            ' The font is cloned again when stored, so the item owns a copy
                            ' separate from the loop variable. An item with no font of its own
                            ' keeps Nothing here; it is not given the standard font.
                            .Cls_Font = DirectCast(Cls_NSD_Font.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                        End If
                        ' The sample is stored as set above. For the nine headings it stays
                        ' Nothing.
                        .Str_SampleData = Str_SampleData
                    End With
                Next

            Catch ex As Exception
                ' When the caller passes a plain variable, a layout created at the top is already
                ' visible through that variable when this rethrows.
                Throw
            End Try

        End Sub

    End Class
End Class
