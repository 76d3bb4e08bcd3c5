Option Explicit On

''' <summary>
''' 伝票印刷
''' </summary>
''' <remarks>
''' 印刷ページの処理は伝票別の印刷ページ処理（NSD_DenpyouKindCtrlInfo.Int_Instance_Event_PrintPreviewShow）が
''' 行い、その中から PrintPage_Start（伝票・レイアウト・伝票イメージ）と PrintPage_End（印字項目）が呼ばれる。
''' 印字位置は X が 1/10 インチ（１桁）、Y が 1/6 インチ（１行）単位。
''' </remarks>
Public Class NSDDenpyouPrint
    Implements IDisposable

    '印字位置の単位（1/100 インチ。用紙サイズ・プレビューの GraphicsUnit.Display）
    Private Const CstSngCls_Unit_Inch As Single = 100.0!      '１インチ
    ''' <summary>
    ''' One print column is 10 hundredths of an inch, so 10 columns span one inch.
    ''' </summary>
    Private Const CstSngCls_Unit_X As Single = 10.0!          '１桁 = 1/10 インチ
    ''' <summary>
    ''' One row is about 16.67 hundredths of an inch, so 6 rows make one inch.
    ''' </summary>
    Private Const CstSngCls_Unit_Y As Single = 100.0! / 6.0!  '１行 = 1/6 インチ
    '印字位置の倍率（プレビュー:1 印刷:0.72 = GraphicsUnit.Point。Mono のプリンタは文字の位置をページ単位によらずポイントで扱う）
    Private SngCls_UnitScale As Single = 1.0!

    '印刷する伝票種類（伝票スタイル番号 1～ : ClsPub_Denpyou_PRunInfo の添字）
    Public DenpyouKind As Integer
    '印刷する伝票（NSDDataFile.NSD_DATA_SearchKeyInfo）の一覧
    Public KeysList As ArrayList

    '設定画面のプレビューで印字するレイアウト（Nothing:印刷パターンのレイアウト）
    Private ClsCls_PreviewLayOutInfo As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
    '印刷する伝票イメージ（Str_DenpyouPictureFileName の添字）
    Private IntCls_ImageIndex As Integer = 0

    '印刷コントローラ（Nothing:標準。テストはプレビュー用を渡す）
    Friend Cls_PrintController As PrintController = Nothing

    '設定画面（印刷設定・レイアウト設定）を表示中 : 見本データを印字する
    Private BlnCls_SettingMode As Boolean = False

    '**************************************************************
    '機能） 印刷するプリンタが設定されているか
    '
    '返り値） True:パターンのプリンタが設定されていて、インストールされている
    '
    Public Function IsSettingOkPrinter(ByVal ClsVal_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal IntVal_PatternNo As Integer) As Boolean
        ' Any exception, for example from looking up a pattern number the list does not have,
        ' falls through to False.
        Try
            Dim StrPrinterName As String = ClsVal_DKind.Cls_Printer_SettingInfoList(IntVal_PatternNo).Str_PrinterName
            If String.IsNullOrEmpty(StrPrinterName) Then
                Return False
            End If
            ' The pattern's printer counts only if its name equals, by =, one of the names the
            ' system reports as installed.
            For Each StrName As String In PrinterSettings.InstalledPrinters
                If StrName = StrPrinterName Then
                    Return True
                End If
            Next
        Catch ex As Exception

        End Try
        Return False
    End Function

    '**************************************************************
    '機能） 設定画面（印刷設定・レイアウト設定）の表示開始・終了
    '
    '引数） BlnVal_Setting : True:表示開始 False:表示終了
    '
    '機能説明) 表示中の印刷（プレビュー）は、伝票名・項目名の見本データを印字する。
    '
    Public Sub SetDenpyouName_PRunInfo(ByVal BlnVal_Setting As Boolean)
        ' PrintPage_Start reads this flag, and it switches to sample data only when
        ' DispDenpyou_Preview has also supplied a preview layout.
        BlnCls_SettingMode = BlnVal_Setting
    End Sub

    '**************************************************************
    '機能） 伝票印刷
    '
    '引数） ClsVal_DKind     : 印刷する伝票
    '       IntVal_PatternNo : 印刷パターン番号
    '
    '機能説明) KeysList の伝票（画面の伝票１件）を、パターンのプリンタ・伝票の用紙サイズで印刷する。
    '          ページの印字は伝票別の印刷ページ処理が行う（部数もそこで増やす）。
    '
    Public Sub DispDenpyou_Print(ByVal ClsVal_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal IntVal_PatternNo As Integer)
        Try
            ' With no slip keys nothing is printed, and the document is never created.
            If KeysList Is Nothing OrElse KeysList.Count = 0 Then
                Exit Sub
            End If

            ' This must be stored before printing, because PrintPage_Start picks the layout from
            ' Cls_PPI_List using Cls_RunInfo.Int_PatternNo.
            ClsVal_DKind.Cls_RunInfo.Int_PatternNo = IntVal_PatternNo

            ' Print runs the page events to completion before returning, so disposing the document
            ' at the end of the Using block is safe; any failure is swallowed.
            Using Doc As PrintDocument = GetPrintDocument(ClsVal_DKind.Cls_RunInfo, ClsVal_DKind.Cls_Printer_SettingInfoList(IntVal_PatternNo), _
                                                          ClsVal_DKind.Int_Instance_Event_PrintPreviewShow)
                Doc.Print()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 設定画面（印刷設定・レイアウト設定）からの印刷プレビュー
    '
    '引数） ClsVal_Owner      : 設定画面
    '       ClsVal_RunInfo    : 伝票の印刷実行情報
    '       ClsVal_Setting    : 印刷パターンのプリンタ設定
    '       ClsVal_PPI        : 設定中の印字レイアウト（見本データを印字する）
    '       IntVal_ImageIndex : 伝票イメージ（旧様式・新様式）
    '       Evt_PrintPage     : 伝票別の印刷ページ処理
    '
    Public Sub DispDenpyou_Preview(ByVal ClsVal_Owner As IWin32Window, ByVal ClsVal_RunInfo As NSDPrinterInfo.RunInfo, _
                                   ByVal ClsVal_Setting As NSDPrinterInfo.SettingInfo, ByVal ClsVal_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo, _
                                   ByVal IntVal_ImageIndex As Integer, ByVal Evt_PrintPage As PrintPageEventHandler)
        Try
            ' Both values are kept in fields because the page events, which fire inside
            ' ShowDialog, read them through PrintPage_Start and DrawDenpyouImage.
            ClsCls_PreviewLayOutInfo = ClsVal_PPI
            IntCls_ImageIndex = IntVal_ImageIndex

            Using Doc As PrintDocument = GetPrintDocument(ClsVal_RunInfo, ClsVal_Setting, Evt_PrintPage)
                Using Dlg As New PrintPreviewDialog
                    Dlg.Document = Doc
                    Dlg.Text = ClsVal_RunInfo.Str_DenpyouPaperName
                    '画面の大きさに合わせる
                    Dlg.StartPosition = FormStartPosition.CenterScreen
                    ' The dialog takes 80% of the primary screen's working width and 90% of its
                    ' working height.
                    Dlg.Size = New Size(CInt(Screen.PrimaryScreen.WorkingArea.Width * 0.8), CInt(Screen.PrimaryScreen.WorkingArea.Height * 0.9))
                    ' The dialog is modal, so the preview pages are rendered while it is open,
                    ' with the fields above still set.
                    Dlg.ShowDialog(ClsVal_Owner)
                End Using
            End Using
        Catch ex As Exception

        End Try
        ' These are reset after the dialog closes, even on error, so a later DispDenpyou_Print
        ' uses the pattern layout and image 0.
        ClsCls_PreviewLayOutInfo = Nothing
        IntCls_ImageIndex = 0
    End Sub

    '**************************************************************
    '機能） 伝票の印刷ドキュメントを作成する
    '
    '引数） ClsVal_RunInfo  : 伝票の印刷実行情報（用紙）
    '       ClsVal_Setting  : 印刷パターンのプリンタ設定
    '       Evt_PrintPage   : 伝票別の印刷ページ処理
    '
    '返り値） 印刷ドキュメント（呼び出し元で Dispose すること）
    '
    Private Function GetPrintDocument(ByVal ClsVal_RunInfo As NSDPrinterInfo.RunInfo, ByVal ClsVal_Setting As NSDPrinterInfo.SettingInfo, _
                                     ByVal Evt_PrintPage As PrintPageEventHandler) As PrintDocument
        Dim Doc As New PrintDocument

        ' The paper name serves both as the document name and as the name of the custom PaperSize
        ' below, whose size is inches × 100; for example, a 9.5 × 5.5 inch slip becomes 950 × 550.
        Doc.DocumentName = ClsVal_RunInfo.Str_DenpyouPaperName
        ' An empty printer name leaves the document on the system default printer.
        If String.IsNullOrEmpty(ClsVal_Setting.Str_PrinterName) = False Then
            Doc.PrinterSettings.PrinterName = ClsVal_Setting.Str_PrinterName
        End If

        '伝票の用紙サイズ（1/100 インチ）
        Doc.DefaultPageSettings.PaperSize = New PaperSize(ClsVal_RunInfo.Str_DenpyouPaperName, _
                                                          CInt(ClsVal_RunInfo.Sng_PaperSize_Inch_Width * CstSngCls_Unit_Inch), _
                                                          CInt(ClsVal_RunInfo.Sng_PaperSize_Inch_Height * CstSngCls_Unit_Inch))
        ' With zero margins, the page's margin bounds equal the whole paper size.
        Doc.DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)

        ' The slip-specific page handler is attached here and is never removed, because the
        ' document is disposed by the caller after one print or preview.
        AddHandler Doc.PrintPage, Evt_PrintPage

        ' An assigned controller, such as a preview controller in tests, replaces the default one;
        ' PrintPage_Start checks its IsPreview to choose the drawing units.
        If Cls_PrintController Is Nothing = False Then
            Doc.PrintController = Cls_PrintController
        End If

        Return Doc
    End Function

    '**************************************************************
    '機能） 印刷ページの開始
    '
    '引数） sender, e              : 印刷ページイベント
    '       ClsRef_DKind           : (OutP)印刷する伝票（Cls_PPI に印字レイアウトを設定）
    '       BlnRef_PageCheck       : (OutP)True:ページを印字できる
    '       BlnRef_SampleDataCheck : (OutP)True:見本データを印字する（設定画面のプレビュー）
    '
    '機能説明) 伝票イメージを印刷する時（プレビューも）は伝票イメージを描く。
    '
    Public Sub PrintPage_Start(ByVal sender As Object, ByVal e As PrintPageEventArgs, _
                               ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, _
                               ByRef BlnRef_PageCheck As Boolean, ByRef BlnRef_SampleDataCheck As Boolean)
        ' The outputs are cleared first so that any exception below leaves BlnRef_PageCheck False,
        ' and PrintPage_End then draws nothing for this page.
        BlnRef_PageCheck = False
        BlnRef_SampleDataCheck = False
        Try
            ' The slip info is always reloaded from ClsPub_Denpyou_PRunInfo by DenpyouKind,
            ' replacing whatever the caller passed in.
            ClsRef_DKind = CType(ClsPub_Denpyou_PRunInfo(DenpyouKind).Obj_Info, NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)

            With ClsRef_DKind
                ' The sample layout is used only when the setting screen is open and a preview
                ' layout was given; otherwise the layout comes from the pattern number.
                If BlnCls_SettingMode = True AndAlso ClsCls_PreviewLayOutInfo Is Nothing = False Then
                    .Cls_PPI = ClsCls_PreviewLayOutInfo
                    BlnRef_SampleDataCheck = True
                Else
                    .Cls_PPI = .Cls_PPI_List(.Cls_RunInfo.Int_PatternNo)
                End If

                ' Preview draws in Display units (1/100 inch) with scale 1, while the printer
                ' draws in points (1/72 inch) with scale 0.72. One column is then 10 × 0.72 = 7.2
                ' points, still 1/10 inch. The scale is a field, so it must be set here before
                ' DrawDenpyouImage and DrawItem use it.
                If CType(sender, PrintDocument).PrintController.IsPreview Then
                    e.Graphics.PageUnit = GraphicsUnit.Display
                    SngCls_UnitScale = 1.0!
                Else
                    e.Graphics.PageUnit = GraphicsUnit.Point
                    SngCls_UnitScale = 0.72!
                End If

                ' The slip image is drawn in this start step, before PrintPage_End draws the
                ' items, so the printed data lies on top of it.
                If .Cls_RunInfo.Bln_PrintImage = True OrElse BlnRef_SampleDataCheck = True Then
                    DrawDenpyouImage(e.Graphics, .Cls_RunInfo, IntCls_ImageIndex)
                End If
            End With

            BlnRef_PageCheck = True
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 印刷ページの終了
    '
    '引数） sender, e        : 印刷ページイベント
    '       ClsVal_DKind     : 印刷する伝票（Cls_PPI の印字データを印字する）
    '       BlnVal_PageCheck : PrintPage_Start の結果
    '
    '機能説明) 印字する項目の印字データを、位置・フォント・揃えに従って描く。
    '
    Public Sub PrintPage_End(ByVal sender As Object, ByVal e As PrintPageEventArgs, _
                             ByVal ClsVal_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal BlnVal_PageCheck As Boolean)
        Try
            ' The result of PrintPage_Start gates the whole page, so a failed start draws no
            ' items.
            If BlnVal_PageCheck = False Then
                Exit Sub
            End If

            With ClsVal_DKind.Cls_PPI
                For Each ClsItem As NSDPrinterPrintInfo.NSDPPI_ItemInfo In .EntryItems
                    ' An item is drawn only if it exists, is flagged for printing, is not a
                    ' name-only style, and has data; the item's own font wins over the layout-wide
                    ' Cls_AllFont.
                    If ClsItem Is Nothing = False AndAlso ClsItem.Bln_Print = True AndAlso _
                       ClsItem.Int_ItemStyle <> NSDClass.NSD_PrintOutItem_Style.Style_Name AndAlso _
                       String.IsNullOrEmpty(ClsItem.Str_PrintData) = False Then
                        If ClsItem.Cls_Font Is Nothing = False Then
                            DrawItem(e.Graphics, ClsItem, ClsItem.Cls_Font)
                        Else
                            DrawItem(e.Graphics, ClsItem, .Cls_AllFont)
                        End If
                    End If
                Next
            End With
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 伝票イメージを描く（位置・傾きを補正して、伝票イメージ部分のサイズで）
    '
    Private Sub DrawDenpyouImage(ByVal G As Graphics, ByVal ClsVal_RunInfo As NSDPrinterInfo.RunInfo, ByVal IntVal_ImageIndex As Integer)
        Try
            With ClsVal_RunInfo
                ' Drawing is skipped when the file name array is missing, the index is outside it,
                ' the name is empty, or the file does not exist.
                If .Str_DenpyouPictureFileName Is Nothing OrElse IntVal_ImageIndex < 0 OrElse IntVal_ImageIndex >= .Str_DenpyouPictureFileName.Length Then
                    Exit Sub
                End If
                Dim StrFileName As String = .Str_DenpyouPictureFileName(IntVal_ImageIndex)
                If String.IsNullOrEmpty(StrFileName) OrElse System.IO.File.Exists(StrFileName) = False Then
                    Exit Sub
                End If

                ' The image is disposed after drawing, so the file is only held open while this
                ' page is drawn.
                Using Img As Image = Image.FromFile(StrFileName)
                    ' Saving and restoring the graphics state keeps this translation and rotation
                    ' from shifting the items drawn later.
                    Dim ClsState As Drawing2D.GraphicsState = G.Save()
                    ' Offsets are in inches, e.g. 0.2 inch gives 20 units in preview and 0.2 × 100
                    ' × 0.72 = 14.4 points on paper. The rotation is applied after the move, so it
                    ' turns the image about its own top-left corner.
                    G.TranslateTransform(.Sng_Preview_Margin_Left(IntVal_ImageIndex) * CstSngCls_Unit_Inch * SngCls_UnitScale, _
                                         .Sng_Preview_Margin_Top(IntVal_ImageIndex) * CstSngCls_Unit_Inch * SngCls_UnitScale)
                    G.RotateTransform(.Sng_ImageRotate(IntVal_ImageIndex))
                    ' The image is stretched to the image area's size in inches, not drawn at its
                    ' pixel size.
                    G.DrawImage(Img, 0.0!, 0.0!, .Sng_Picture_PaperSize_Inch_Width * CstSngCls_Unit_Inch * SngCls_UnitScale, _
                                .Sng_Picture_PaperSize_Inch_Height * CstSngCls_Unit_Inch * SngCls_UnitScale)
                    G.Restore(ClsState)
                End Using
            End With
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 印字項目を描く
    '
    '機能説明) 枠は X,Y（＋補正）から 幅＝Sng_Print_Width_Count 桁、高さ＝Sng_Print_Row_Count 行。
    '          データは枠の中で左右・上下に揃える。固定入力枠数の時は１文字ずつ文字間隔の枠に置く。
    '          チェックマーク・丸印・斜線（×）は印字データが "1"・"True" の時、枠に描く。
    '
    Private Sub DrawItem(ByVal G As Graphics, ByVal ClsVal_Item As NSDPrinterPrintInfo.NSDPPI_ItemInfo, ByVal ClsVal_Font As NSDClass.NSD_FontInfo.NSDFontInfo)
        With ClsVal_Item
            ' The position is the item's column plus its correction, e.g. (12 + 0.5) × 10 = 125
            ' units (1.25 inch) in preview, or 90 points on paper. Rows use 100/6, so row 3 is 50
            ' units, half an inch.
            Dim SngX As Single = (.Sng_Print_X + .Sng_Print_Hosei_X) * CstSngCls_Unit_X * SngCls_UnitScale
            Dim SngY As Single = (.Sng_Print_Y + .Sng_Print_Hosei_Y) * CstSngCls_Unit_Y * SngCls_UnitScale
            Dim SngWidth As Single = .Sng_Print_Width_Count * CstSngCls_Unit_X * SngCls_UnitScale
            Dim SngHeight As Single = .Sng_Print_Row_Count * CstSngCls_Unit_Y * SngCls_UnitScale
            Dim RectItem As New RectangleF(SngX, SngY, SngWidth, SngHeight)

            Select Case .Int_ItemStyle
                Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark, NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle, _
                     NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                    '印の項目は印字データが "1" か "True"（チェックボックスの値）の時だけ描く
                    Dim BlnMark As Boolean = False
                    ' TryParse accepts "True" or "False" in any case; other data goes through Val,
                    ' so "1" draws the mark and "0" or non-numeric text does not.
                    If Boolean.TryParse(.Str_PrintData, BlnMark) = False Then
                        BlnMark = (Val(.Str_PrintData) <> 0)
                    End If
                    If BlnMark = False Then
                        Exit Sub
                    End If
            End Select

            Select Case .Int_ItemStyle
                Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                    Using PenMark As New Pen(Color.Black, 1.5!)
                        ' The check mark is one polyline from the left middle, down to 40% of the
                        ' way along the bottom, and up to the top-right corner.
                        G.DrawLines(PenMark, New PointF() { _
                            New PointF(RectItem.Left, RectItem.Top + RectItem.Height * 0.5!), _
                            New PointF(RectItem.Left + RectItem.Width * 0.4!, RectItem.Bottom), _
                            New PointF(RectItem.Right, RectItem.Top)})
                    End Using

                Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                    Using PenMark As New Pen(Color.Black, 1.0!)
                        ' The circle is the ellipse inscribed in the item rectangle.
                        G.DrawEllipse(PenMark, RectItem)
                    End Using

                Case NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                    Using PenMark As New Pen(Color.Black, 1.0!)
                        ' The X mark is the two diagonals of the item rectangle.
                        G.DrawLine(PenMark, RectItem.Left, RectItem.Top, RectItem.Right, RectItem.Bottom)
                        G.DrawLine(PenMark, RectItem.Left, RectItem.Bottom, RectItem.Right, RectItem.Top)
                    End Using

                Case Else
                    ' A new Font is created for each item and disposed when the item is done.
                    Using FontItem As Font = ClsVal_Font.GetFont()
                        Using SF As New StringFormat
                            ' NoWrap with NoClip keeps the text on one line and lets it run past
                            ' the rectangle instead of being cut off.
                            SF.FormatFlags = SF.FormatFlags Or StringFormatFlags.NoClip Or StringFormatFlags.NoWrap
                            ' Only Center centres the text vertically; any other setting draws it
                            ' from the top of the rectangle.
                            If .Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Center Then
                                SF.LineAlignment = StringAlignment.Center
                            Else
                                SF.LineAlignment = StringAlignment.Near
                            End If

                            If .Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount AndAlso .Int_Print_FixCount > 0 Then
                                '固定の入力枠 : 1文字ずつ、文字間隔（桁）毎の枠の中央に置く
                                Dim StrData As String = .Str_PrintData
                                ' When there are more characters than boxes, only the rightmost
                                ' ones are kept, e.g. "123456" in 4 boxes keeps "3456".
                                If StrData.Length > .Int_Print_FixCount Then
                                    StrData = StrData.Substring(StrData.Length - .Int_Print_FixCount)
                                End If
                                Dim IntStart As Integer = 0
                                ' Right alignment shifts the first character so the data ends in
                                ' the last box, e.g. "12" in 4 boxes starts at box 2.
                                If .Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right Then
                                    IntStart = .Int_Print_FixCount - StrData.Length
                                End If
                                ' The box pitch comes from Sng_Print_Width_Space in columns; a
                                ' zero or negative value falls back to the measured width of "0"
                                ' in this font.
                                Dim SngPitch As Single = .Sng_Print_Width_Space * CstSngCls_Unit_X * SngCls_UnitScale
                                If SngPitch <= 0 Then
                                    SngPitch = G.MeasureString("0", FontItem, New PointF(0, 0), SF).Width
                                End If
                                SF.Alignment = StringAlignment.Center
                                ' Each character is centred in its own box of width SngPitch,
                                ' placed at X + (start + i) × pitch.
                                For IntChar As Integer = 0 To StrData.Length - 1
                                    G.DrawString(StrData.Substring(IntChar, 1), FontItem, Brushes.Black, _
                                                 New RectangleF(SngX + (IntStart + IntChar) * SngPitch, SngY, SngPitch, SngHeight), SF)
                                Next
                            Else
                                '幅（桁）の中で揃える（幅 0 は X から左揃え）。折り返さない
                                If .Int_Print_Width_Align = NSDClass.NSD_HorizontalAlignment.Right AndAlso SngWidth > 0 Then
                                    ' Right alignment applies only when the item has a width; with
                                    ' a zero width the text always starts at X.
                                    SF.Alignment = StringAlignment.Far
                                Else
                                    SF.Alignment = StringAlignment.Near
                                End If
                                If SngWidth <= 0 Then
                                    ' A zero or negative width is replaced by the measured text
                                    ' width plus one unit, so the rectangle fits the string drawn
                                    ' from X.
                                    RectItem.Width = G.MeasureString(.Str_PrintData, FontItem, New PointF(0, 0), SF).Width + 1.0!
                                End If
                                G.DrawString(.Str_PrintData, FontItem, Brushes.Black, RectItem, SF)
                            End If
                        End Using
                    End Using
            End Select
        End With
    End Sub

    '**************************************************************
    '機能） デストラクタ
    '
    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            ' Dispose only clears and drops the key list and releases the references to the
            ' preview layout and the controller; a second call finds KeysList already Nothing and
            ' does nothing harmful.
            If KeysList Is Nothing = False Then
                KeysList.Clear()
                KeysList = Nothing
            End If
            ClsCls_PreviewLayOutInfo = Nothing
            Cls_PrintController = Nothing
        Catch ex As Exception

        End Try
    End Sub

End Class
