Option Explicit On

''' <summary>
''' 帳票印刷で使用する共通クラス（フォント情報・印字スタイル・設定フォルダ情報）
''' </summary>
Partial Public Class NSDClass

#Region "フォント情報"
    ''' <summary>
    ''' 帳票で使用するフォント情報
    ''' </summary>
    Public Class NSD_FontInfo
        Implements IDisposable

        ''' <summary>
        ''' デストラクタ（保持しているリソースはない）
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>
        ''' 印字フォント（レイアウト全体のフォント・項目個別のフォント）
        ''' レイアウトと一緒にXMLで保存される。
        ''' </summary>
        Public Class NSDFontInfo
            ''' <summary>フォント名</summary>
            Public FontName As String = "ＭＳ 明朝"
            ''' <summary>フォントサイズ（ポイント）</summary>
            Public FontSize As Single = 10.0!
            ''' <summary>太字</summary>
            Public Bold As Boolean = False
            ''' <summary>斜体</summary>
            Public Italic As Boolean = False
            ''' <summary>下線</summary>
            Public Underline As Boolean = False
            ''' <summary>取消線</summary>
            Public Strikeout As Boolean = False

            ''' <summary>
            ''' クローンの作成（フィールドはすべて値なので複写で独立する）
            ''' </summary>
            Public Function Clone() As Object
                ' Shallow copy, but the only fields are a String and value types, so changing the
                ' clone's fields never alters the original. The result is typed Object and must be
                ' cast back to NSDFontInfo.
                Return Me.MemberwiseClone
            End Function

            ''' <summary>
            ''' 印字用のフォントを作成する（呼び出し元で Dispose すること）
            ''' </summary>
            Public Function GetFont() As Font
                ' Styles combine as bit flags. For example, Bold and Underline both True give
                ' Regular(0) Or Bold Or Underline, a bold underlined font.
                Dim IntStyle As FontStyle = FontStyle.Regular
                If Bold Then IntStyle = IntStyle Or FontStyle.Bold
                If Italic Then IntStyle = IntStyle Or FontStyle.Italic
                If Underline Then IntStyle = IntStyle Or FontStyle.Underline
                If Strikeout Then IntStyle = IntStyle Or FontStyle.Strikeout
                ' GraphicsUnit.Point keeps FontSize in points on any device. A FontSize of zero or
                ' less makes the Font constructor throw ArgumentException.
                Return New Font(FontName, FontSize, IntStyle, GraphicsUnit.Point)
            End Function
        End Class
    End Class
#End Region

#Region "印字スタイル"
    ''' <summary>横方向の揃え</summary>
    Public Enum NSD_HorizontalAlignment
        ''' <summary>
        ''' Members take 0 and 1 in declaration order, so inserting a member before an existing one
        ''' shifts that member's value.
        ''' </summary>
        Left
        Right
    End Enum

    ''' <summary>縦方向の揃え</summary>
    Public Enum NSD_VerticalAlignment
        ''' <summary>
        ''' Top is 0 and Center is 1. The same ordering rule applies as for the horizontal enum.
        ''' </summary>
        Top
        Center
    End Enum

    ''' <summary>印字項目の種類</summary>
    Public Enum NSD_PrintOutItem_Style
        ''' <summary>データ（Str_PrintData を文字で印字）</summary>
        Style_Data
        ''' <summary>見出し（印字しない）</summary>
        Style_Name
        ''' <summary>斜線（×）</summary>
        Style_PrintX_Mark
        ''' <summary>チェックマーク</summary>
        Style_PrintCheckMark
        ''' <summary>丸印</summary>
        Style_PrintCircle
    End Enum

    ''' <summary>横方向の印字位置の決め方</summary>
    Public Enum NSD_Print_Horizontal_Setting_Style
        ''' <summary>幅（文字数）で指定</summary>
        Style_Width
        ''' <summary>固定の入力枠数で指定</summary>
        Style_FixInputCount
    End Enum
#End Region

#Region "設定フォルダ情報"
    ''' <summary>
    ''' 伝票別の設定ファイルフォルダ（基準フォルダ\伝票クラス名）を求める
    ''' </summary>
    ''' <param name="StrVal_BaseFolder">基準フォルダ</param>
    ''' <param name="StrVal_ClassName">伝票クラス名</param>
    ''' <returns>基準フォルダが未設定なら Nothing</returns>
    Private Shared Function GetInfomationFolder(ByVal StrVal_BaseFolder As String, ByVal StrVal_ClassName As String) As String
        ' Both parts must be non-empty. For example, base "D:\Sys\Prn" and class "Invoice" give
        ' "D:\Sys\Prn\Invoice", while a missing part returns Nothing instead of a partial path. If
        ' the class name is itself rooted, Path.Combine returns the class name alone.
        If String.IsNullOrEmpty(StrVal_BaseFolder) OrElse String.IsNullOrEmpty(StrVal_ClassName) Then Return Nothing
        Return System.IO.Path.Combine(StrVal_BaseFolder, StrVal_ClassName)
    End Function

    ''' <summary>
    ''' プリンタ情報（印字レイアウト・プリンタ設定）の格納先
    ''' </summary>
    Public Class NSD_PrinterInfo
        ''' <summary>
        ''' Stays Nothing until SetInfomation computes a folder or InformationFolder is assigned.
        ''' </summary>
        Private StrCls_InformationFolder As String = Nothing

        ''' <summary>
        ''' 伝票クラス名を設定する
        ''' </summary>
        ''' <param name="StrVal_ClassName">伝票クラス名（フォルダ名になる）</param>
        ''' <param name="BlnVal_FolderSet">True:プリンタ情報フォルダ\伝票クラス名 を格納先にする</param>
        Public Sub SetInfomation(ByVal StrVal_ClassName As String, ByVal BlnVal_FolderSet As Boolean)
            ' When BlnVal_FolderSet is False or no program info is loaded, the current folder is
            ' kept, not cleared. A True call whose printer-info folder setting is empty stores
            ' Nothing.
            If BlnVal_FolderSet = True AndAlso Mdl_Common.ClsPub_PgInfo IsNot Nothing Then
                StrCls_InformationFolder = GetInfomationFolder(Mdl_Common.ClsPub_PgInfo.Str_SystemPrinterInfoFolder, StrVal_ClassName)
            End If
        End Sub

        ''' <summary>設定ファイルフォルダ</summary>
        Public Property InformationFolder() As String
            Get
                Return StrCls_InformationFolder
            End Get
            Set(ByVal Value As String)
                ' Direct assignment bypasses GetInfomationFolder, so no empty check or path
                ' combining happens.
                StrCls_InformationFolder = Value
            End Set
        End Property

        ''' <summary>
        ''' 標準の印刷パターン情報
        ''' </summary>
        Public Class NSD_PrinterLayoutStdInfo
            Implements IDisposable

            ''' <summary>標準の印刷パターン名（パターン番号 0～10）</summary>
            Private Shared ReadOnly StrCstCls_StdPattenName() As String = _
                {"標準", "パターン1", "パターン2", "パターン3", "パターン4", "パターン5", _
                 "パターン6", "パターン7", "パターン8", "パターン9", "パターン10"}

            ''' <summary>
            ''' 標準の印刷パターン名
            ''' </summary>
            ''' <param name="IntVal_PatternNo">パターン番号（0～10）</param>
            ''' <returns>範囲外は Nothing</returns>
            Public Function GetStdPattenName(ByVal IntVal_PatternNo As Integer) As String
                ' Valid numbers run from 0 to Length-1, that is 0 to 10 for the eleven names. For
                ' example, 3 gives the fourth name, while -1 or 11 gives Nothing instead of
                ' throwing.
                If IntVal_PatternNo < 0 OrElse IntVal_PatternNo >= StrCstCls_StdPattenName.Length Then Return Nothing
                Return StrCstCls_StdPattenName(IntVal_PatternNo)
            End Function

            ''' <summary>
            ''' デストラクタ（保持しているリソースはない）
            ''' </summary>
            Public Sub Dispose() Implements IDisposable.Dispose
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' 伝票読込構造体情報（データ読取設定）の格納先
    ''' </summary>
    Public Class NSD_DenpyoReadStructureInfo
        ''' <summary>
        ''' Follows the same rules as NSD_PrinterInfo's folder, but is rooted in the system data
        ''' folder.
        ''' </summary>
        Private StrCls_StdInformationFolder As String = Nothing

        ''' <summary>
        ''' 伝票クラス名を設定する
        ''' </summary>
        ''' <param name="StrVal_ClassName">伝票クラス名（フォルダ名になる）</param>
        ''' <param name="BlnVal_FolderSet">True:システムデータフォルダ\伝票クラス名 を格納先にする</param>
        Public Sub SetInfomation(ByVal StrVal_ClassName As String, ByVal BlnVal_FolderSet As Boolean)
            ' As in NSD_PrinterInfo, a False flag or missing program info keeps the current value.
            ' An empty data folder setting stores Nothing.
            If BlnVal_FolderSet = True AndAlso Mdl_Common.ClsPub_PgInfo IsNot Nothing Then
                StrCls_StdInformationFolder = GetInfomationFolder(Mdl_Common.ClsPub_PgInfo.Str_SystemDataFolder, StrVal_ClassName)
            End If
        End Sub

        ''' <summary>設定ファイルフォルダ</summary>
        Public Property StdInformationFolder() As String
            Get
                Return StrCls_StdInformationFolder
            End Get
            Set(ByVal Value As String)
                ' Assigned as given, without the empty check or combining that SetInfomation
                ' applies.
                StrCls_StdInformationFolder = Value
            End Set
        End Property
    End Class
#End Region

End Class
