''' <summary>
''' レイアウト設定（印刷パターン毎の印字項目の位置・フォント・印字の有無）
''' </summary>
''' <remarks>
''' 位置は X が桁（1/10 インチ）、Y が行（1/6 インチ）。呼び出し元はレイアウト・設定の一覧の複写を渡し、
''' OK の時だけ一覧を受け取って保存する。
''' </remarks>
Public Class Dialog_PrnCoord

    '表示する印刷パターン番号（-1:先頭）
    Public PatternNo As Integer = -1
    '伝票種類
    Public DenpyouKind As NSD_DenpyoDataInfo.NSD_DENPYOU_KIND
    'プレビューの伝票イメージ（旧様式・新様式）
    Public DefalutImageIndex As Integer = 0
    '伝票名
    Public DenpyouName As String = Nothing
    '伝票の印刷実行情報
    Public RunInfo As NSDPrinterInfo.RunInfo = Nothing
    '印刷パターン毎の印字レイアウト・プリンタ設定
    Public PrintLayOutInfoList As NSDPrinterPrintInfo.NSD_P_LayoutInfo() = Nothing
    ''' <summary>
    ''' Indexed by the same pattern number as PrintLayOutInfoList. The preview reads both arrays at
    ''' IntCls_NowPatternNo, so they must follow the same pattern order.
    ''' </summary>
    Public PrintSettingInfoList As NSDPrinterInfo.SettingInfo() = Nothing
    '初期の印字レイアウト
    Public InitPrintLayOutInfo As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
    '伝票別の印刷ページ処理（プレビュー用）
    Public Event_P_PrintPreviewShow As PrintPageEventHandler = Nothing

    '表示中の印刷パターン番号
    Private IntCls_NowPatternNo As Integer = -1
    '項目を表示中（値の変更を項目に戻さない）
    Private BlnCls_ItemDisp As Boolean = False

    ''' <summary>
    ''' Load clones each layout in place, fills the pattern list from the layouts' names and selects
    ''' a pattern. The selection raises SelectedIndexChanged, which shows that pattern's items. Any
    ''' exception is swallowed and leaves the dialog partly filled.
    ''' </summary>
    Private Sub Dialog_PrnCoord_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Lbl_DenpyouName.Text = DenpyouName

            '渡された一覧は配列の複写なので、レイアウトも複写してから変更する（キャンセル時に元が変わらないように）
            For IntCount As Integer = 0 To PrintLayOutInfoList.Length - 1
                PrintLayOutInfoList(IntCount) = CType(PrintLayOutInfoList(IntCount).Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo)
            Next

            Cmb_PrintPattern.Items.Clear()
            For IntCount As Integer = 0 To PrintLayOutInfoList.Length - 1
                Cmb_PrintPattern.Items.Add(PrintLayOutInfoList(IntCount).Str_Name)
            Next
            ' An out-of-range PatternNo, including the default -1, falls back to the first
            ' pattern. With no patterns nothing is selected and no items are shown.
            If PatternNo >= 0 AndAlso PatternNo < Cmb_PrintPattern.Items.Count Then
                Cmb_PrintPattern.SelectedIndex = PatternNo
            ElseIf Cmb_PrintPattern.Items.Count > 0 Then
                Cmb_PrintPattern.SelectedIndex = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' IntCls_NowPatternNo must be set before DispItemList, because NowLayOut reads it.
    ''' </summary>
    Private Sub Cmb_PrintPattern_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_PrintPattern.SelectedIndexChanged
        Try
            IntCls_NowPatternNo = Cmb_PrintPattern.SelectedIndex
            DispItemList()
        Catch ex As Exception

        End Try
    End Sub

    '表示中のパターンの印字レイアウト
    Private ReadOnly Property NowLayOut() As NSDPrinterPrintInfo.NSD_P_LayoutInfo
        Get
            ' Throws while IntCls_NowPatternNo is still -1. The handlers that reach this property
            ' catch the exception.
            Return PrintLayOutInfoList(IntCls_NowPatternNo)
        End Get
    End Property

    '項目一覧を表示する（一覧の行 = 印字項目の番号）
    Private Sub DispItemList()
        ' BeginUpdate/EndUpdate suppress repainting while the rows are rebuilt. Row i is
        ' EntryItems(i), and every selection handler relies on that mapping to find its item.
        Lst_Item.BeginUpdate()
        Lst_Item.Items.Clear()
        For Each ClsItem As NSDPrinterPrintInfo.NSDPPI_ItemInfo In NowLayOut.EntryItems
            Lst_Item.Items.Add(GetItemText(ClsItem))
        Next
        Lst_Item.EndUpdate()
        Lbl_AllFont.Text = GetFontText(NowLayOut.Cls_AllFont)
        If Lst_Item.Items.Count > 0 Then
            ' Selecting row 0 raises Lst_Item_SelectedIndexChanged, which loads the first item
            ' into the edit controls.
            Lst_Item.SelectedIndex = 0
        End If
    End Sub

    '項目一覧の表示（見出しは■、印字しない項目は×）
    Private Function GetItemText(ByVal ClsVal_Item As NSDPrinterPrintInfo.NSDPPI_ItemInfo) As String
        If ClsVal_Item Is Nothing Then
            Return ""
        End If
        With ClsVal_Item
            ' Headings show only their name, since the edit controls are disabled for them.
            If .Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Name Then
                Return "■" & .Str_ItemName
            End If
            ' Example: a printed item at X 12.5, Y 3 reads as a full-width space, the name, then "
            ' (12.5, 3.0)". An unprinted item starts with × instead.
            Return If(.Bln_Print, "　", "×") & .Str_ItemName & "  (" & .Sng_Print_X.ToString("0.0") & ", " & .Sng_Print_Y.ToString("0.0") & ")"
        End With
    End Function

    'フォントの表示
    Private Function GetFontText(ByVal ClsVal_Font As NSDClass.NSD_FontInfo.NSDFontInfo) As String
        ' Nothing means the item uses the layout-wide font, so the label says that instead of
        ' naming a font.
        If ClsVal_Font Is Nothing Then
            Return "（全体のフォント）"
        End If
        ' The size uses "0.#": 10.5 shows as "10.5pt" and 10 as "10pt".
        Return ClsVal_Font.FontName & " " & ClsVal_Font.FontSize.ToString("0.#") & "pt"
    End Function

    Private Sub Lst_Item_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lst_Item.SelectedIndexChanged
        Try
            If Lst_Item.SelectedIndex < 0 Then
                Exit Sub
            End If
            ' The flag stays raised while the controls are filled, so their change events do not
            ' write back into the item. Finally clears it even on failure.
            BlnCls_ItemDisp = True
            With NowLayOut.EntryItems(Lst_Item.SelectedIndex)
                '見出しは印字しないので変更できない
                Dim BlnData As Boolean = (.Int_ItemStyle <> NSDClass.NSD_PrintOutItem_Style.Style_Name)
                Chk_Print.Enabled = BlnData
                Nud_X.Enabled = BlnData
                Nud_Y.Enabled = BlnData
                Btn_Font.Enabled = BlnData
                Btn_FontClear.Enabled = BlnData

                Chk_Print.Checked = .Bln_Print
                ' Clamped because assigning Value outside Minimum..Maximum throws. An out-of-range
                ' stored value is shown clamped. The clamped value is written into the item as
                ' soon as any of the three controls is edited, since Item_ValueChanged copies all
                ' three.
                Nud_X.Value = Math.Min(Nud_X.Maximum, Math.Max(Nud_X.Minimum, CDec(.Sng_Print_X)))
                Nud_Y.Value = Math.Min(Nud_Y.Maximum, Math.Max(Nud_Y.Minimum, CDec(.Sng_Print_Y)))
                Lbl_Font.Text = GetFontText(.Cls_Font)
            End With
        Catch ex As Exception

        Finally
            BlnCls_ItemDisp = False
        End Try
    End Sub

    '印字の有無・位置の変更を項目に戻す
    Private Sub Item_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Print.CheckedChanged, Nud_X.ValueChanged, Nud_Y.ValueChanged
        ' Any of the three controls writes all three values back, so the item matches the checkbox
        ' and both spinners together.
        Try
            If BlnCls_ItemDisp = True OrElse Lst_Item.SelectedIndex < 0 Then
                Exit Sub
            End If
            Dim IntIndex As Integer = Lst_Item.SelectedIndex
            With NowLayOut.EntryItems(IntIndex)
                .Bln_Print = Chk_Print.Checked
                .Sng_Print_X = CSng(Nud_X.Value)
                .Sng_Print_Y = CSng(Nud_Y.Value)
            End With
            ' Refreshes only this row, so the list shows the new flag and position.
            SetItemText(IntIndex)
        Catch ex As Exception

        End Try
    End Sub

    '一覧の１行を表示し直す（選択はそのまま）
    Private Sub SetItemText(ByVal IntVal_Index As Integer)
        ' The flag keeps Item_ValueChanged out while the row text is replaced. Reselecting the
        ' index restores a selection that the replacement may drop.
        BlnCls_ItemDisp = True
        Try
            Lst_Item.Items(IntVal_Index) = GetItemText(NowLayOut.EntryItems(IntVal_Index))
            Lst_Item.SelectedIndex = IntVal_Index
        Finally
            BlnCls_ItemDisp = False
        End Try
    End Sub

    '選んだ項目のフォント
    Private Sub Btn_Font_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Font.Click
        ' The FontDialog starts from the item's own font, or from the layout-wide font when the
        ' item has none.
        Try
            If Lst_Item.SelectedIndex < 0 Then
                Exit Sub
            End If
            With NowLayOut.EntryItems(Lst_Item.SelectedIndex)
                Dim ClsFont As NSDClass.NSD_FontInfo.NSDFontInfo = .Cls_Font
                If ClsFont Is Nothing Then
                    ClsFont = NowLayOut.Cls_AllFont
                End If
                ' SelectFont assigns a new object only on OK. The item therefore gets its own font
                ' object, and a layout-wide font it started from is not shared or changed.
                If SelectFont(ClsFont) = True Then
                    .Cls_Font = ClsFont
                    Lbl_Font.Text = GetFontText(.Cls_Font)
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    '選んだ項目は全体のフォントで印字する
    Private Sub Btn_FontClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FontClear.Click
        Try
            If Lst_Item.SelectedIndex < 0 Then
                Exit Sub
            End If
            ' Clearing to Nothing is what GetFontText shows as the layout-wide font.
            NowLayOut.EntryItems(Lst_Item.SelectedIndex).Cls_Font = Nothing
            Lbl_Font.Text = GetFontText(Nothing)
        Catch ex As Exception

        End Try
    End Sub

    'レイアウト全体のフォント
    Private Sub Btn_AllFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_AllFont.Click
        ' Changes only Cls_AllFont. Items given their own font with Btn_Font keep it.
        Try
            Dim ClsFont As NSDClass.NSD_FontInfo.NSDFontInfo = NowLayOut.Cls_AllFont
            If SelectFont(ClsFont) = True Then
                NowLayOut.Cls_AllFont = ClsFont
                Lbl_AllFont.Text = GetFontText(ClsFont)
            End If
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） フォントの選択
    '
    '引数） ClsRef_Font : (InP)今のフォント (OutP)選んだフォント（新しい情報）
    '
    '返り値） True:選んだ
    '
    Private Function SelectFont(ByRef ClsRef_Font As NSDClass.NSD_FontInfo.NSDFontInfo) As Boolean
        ' The current font is loaded in its own Try, so a Nothing or unusable font still opens the
        ' dialog with its default font.
        Using Dlg As New FontDialog
            Try
                Dlg.Font = ClsRef_Font.GetFont()
            Catch ex As Exception

            End Try
            If Dlg.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then
                Return False
            End If
            ' The result is a new object built from the chosen font's name, size in points and
            ' styles. The object passed in is not modified.
            ClsRef_Font = New NSDClass.NSD_FontInfo.NSDFontInfo
            With ClsRef_Font
                .FontName = Dlg.Font.Name
                .FontSize = Dlg.Font.SizeInPoints
                .Bold = Dlg.Font.Bold
                .Italic = Dlg.Font.Italic
                .Underline = Dlg.Font.Underline
                .Strikeout = Dlg.Font.Strikeout
            End With
            Return True
        End Using
    End Function

    '表示中のパターンを初期のレイアウトに戻す
    Private Sub Btn_Init_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Init.Click
        Try
            ' Nothing is reset before a pattern is shown, or when no initial layout was given.
            If InitPrintLayOutInfo Is Nothing OrElse IntCls_NowPatternNo < 0 Then
                Exit Sub
            End If
            ' The whole entry is replaced by a clone, so the initial layout itself stays intact.
            ' The name is kept and restored so the pattern list still matches.
            Dim StrName As String = NowLayOut.Str_Name
            PrintLayOutInfoList(IntCls_NowPatternNo) = CType(InitPrintLayOutInfo.Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo)
            NowLayOut.Str_Name = StrName
            DispItemList()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Previews the shown pattern with its printer setting and the working copy of its layout, so
    ''' unsaved edits appear.
    ''' </summary>
    Private Sub Btn_Preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Preview.Click
        Try
            ClsPub_DenpyouPrint.DispDenpyou_Preview(Me, RunInfo, PrintSettingInfoList(IntCls_NowPatternNo), _
                                                    NowLayOut, DefalutImageIndex, Event_P_PrintPreviewShow)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' OK tells the caller to take PrintLayOutInfoList, which now holds the cloned and edited
    ''' layouts.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
