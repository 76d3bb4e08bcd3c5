Option Explicit On

Imports System.Xml.Serialization

''' <summary>
''' 帳票の印字レイアウト情報（XmlSerializer で保存・読込する）
''' </summary>
Public Class NSDPrinterPrintInfo

    ''' <summary>
    ''' 印字項目１件の情報
    ''' </summary>
    Public Class NSDPPI_ItemInfo
        ''' <summary>項目名</summary>
        Public Str_ItemName As String
        ''' <summary>項目の種類（NSDClass.NSD_PrintOutItem_Style）</summary>
        Public Int_ItemStyle As Integer
        ''' <summary>項目の補助種類（斜線の向き等）</summary>
        Public Int_ItemSubStyle As Integer
        ''' <summary>印字する</summary>
        Public Bln_Print As Boolean
        ''' <summary>印字位置</summary>
        Public Sng_Print_X As Single
        ''' <summary>
        ''' Y goes with Sng_Print_X as one print position.
        ''' </summary>
        Public Sng_Print_Y As Single
        ''' <summary>印字位置の補正</summary>
        Public Sng_Print_Hosei_X As Single
        Public Sng_Print_Hosei_Y As Single
        ''' <summary>横方向の印字位置の決め方（NSDClass.NSD_Print_Horizontal_Setting_Style）</summary>
        Public Int_HorizontalSettingStyle As Integer
        ''' <summary>幅（文字数）と揃え（NSDClass.NSD_HorizontalAlignment）</summary>
        Public Sng_Print_Width_Count As Single
        ''' <summary>
        ''' The alignment is stored as an Integer rather than as the enum type, so XmlSerializer
        ''' writes it as a plain number.
        ''' </summary>
        Public Int_Print_Width_Align As Integer
        ''' <summary>固定の入力枠数と揃え（NSDClass.NSD_HorizontalAlignment）</summary>
        Public Int_Print_FixCount As Integer
        Public Int_Print_FixCount_Align As Integer
        ''' <summary>文字間隔</summary>
        Public Sng_Print_Width_Space As Single
        ''' <summary>行の大きさと揃え（NSDClass.NSD_VerticalAlignment）</summary>
        Public Sng_Print_Row_Count As Single
        Public Int_Print_Row_Align As Integer
        ''' <summary>項目個別のフォント（Nothing:レイアウト全体のフォント）</summary>
        Public Cls_Font As NSDClass.NSD_FontInfo.NSDFontInfo
        ''' <summary>見本データ</summary>
        Public Str_SampleData As String
        ''' <summary>印字データ（印刷時に SetReadDataToPrintData が設定する。保存しない）</summary>
        <XmlIgnore()> Public Str_PrintData As String

        ''' <summary>
        ''' クローンの作成（フォントも複写する）
        ''' </summary>
        Public Function Clone() As Object
            ' MemberwiseClone also copies Str_PrintData. XmlIgnore only keeps that field out of
            ' serialization, not out of the clone.
            Dim ClsItem As NSDPPI_ItemInfo = DirectCast(Me.MemberwiseClone, NSDPPI_ItemInfo)
            ' Without this line the copy would share the same font object with the original. A
            ' Nothing font stays Nothing, so the copy still uses the layout-wide font.
            If Cls_Font IsNot Nothing Then ClsItem.Cls_Font = DirectCast(Cls_Font.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
            Return ClsItem
        End Function
    End Class

    ''' <summary>
    ''' 印字レイアウト（印刷パターン１つ分）
    ''' </summary>
    Public Class NSD_P_LayoutInfo

        ''' <summary>
        ''' 年の印字形式
        ''' </summary>
        Public Enum NSD_ERA_STYLE
            ''' <summary>和暦 yy (08)</summary>
            STYLE_JAPAN_2
            ''' <summary>和暦 B.yy (H20)</summary>
            STYLE_JAPAN_A2
            ''' <summary>和暦 gg.yy (平成20)</summary>
            STYLE_JAPAN_K2
            ''' <summary>西暦 yyyy (2008)</summary>
            STYLE_Year_4
        End Enum

        ''' <summary>パターン名</summary>
        Public Str_Name As String
        ''' <summary>年の印字形式（NSD_ERA_STYLE）</summary>
        Public Int_EraStyle As Integer = NSD_ERA_STYLE.STYLE_JAPAN_2
        ''' <summary>レイアウト全体のフォント</summary>
        Public Cls_AllFont As New NSDClass.NSD_FontInfo.NSDFontInfo
        ''' <summary>印字項目</summary>
        Public EntryItems As NSDPPI_ItemInfo()

        ''' <summary>
        ''' クローンの作成（フォント・印字項目も複写する）
        ''' </summary>
        Public Function Clone() As Object
            ' The shallow copy first shares the font and the item array. The steps below replace
            ' both with copies of their own.
            Dim ClsLayout As NSD_P_LayoutInfo = DirectCast(Me.MemberwiseClone, NSD_P_LayoutInfo)
            If Cls_AllFont IsNot Nothing Then ClsLayout.Cls_AllFont = DirectCast(Cls_AllFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
            If EntryItems IsNot Nothing Then
                ' VB array bounds are upper indexes, so Length - 1 gives the same size. For
                ' example, 8 items give slots 0 to 7, and an empty array gives an empty copy.
                ClsLayout.EntryItems = New NSDPPI_ItemInfo(EntryItems.Length - 1) {}
                For IntCnt As Integer = 0 To EntryItems.Length - 1
                    ' Slots that are Nothing stay Nothing in the copy rather than throwing on
                    ' Clone.
                    If EntryItems(IntCnt) IsNot Nothing Then
                        ClsLayout.EntryItems(IntCnt) = DirectCast(EntryItems(IntCnt).Clone, NSDPPI_ItemInfo)
                    End If
                Next
            End If
            Return ClsLayout
        End Function
    End Class

    ''' <summary>
    ''' 伝票スタイル番号
    ''' </summary>
    Public Class NSD_SCrBidPage_IDInfo
        ''' <summary>
        ''' The enum holds one member, with the explicit value 2.
        ''' </summary>
        Public Enum StIDINFO
            ''' <summary>A票 直行用</summary>
            NSD_ID_2 = 2
        End Enum
    End Class

End Class
