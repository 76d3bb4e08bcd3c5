''' <summary>
''' 印刷設定（印刷パターン毎のプリンタ・印刷枚数の指定・伝票イメージの印刷）
''' </summary>
''' <remarks>
''' 呼び出し元は設定・レイアウトの一覧の複写を渡し、OK の時だけ一覧を受け取って保存する。
''' </remarks>
Public Class Dialog_SetPrinter

    '表示する印刷パターン番号（-1:先頭）
    Public PatternNo As Integer = -1
    '伝票種類（NSD_DenpyoDataInfo.NSD_DENPYOU_KIND）
    Public DenpyouKind As Integer
    '伝票名
    Public DenpyouName As String = Nothing
    '伝票の印刷実行情報
    Public RunInfo As NSDPrinterInfo.RunInfo = Nothing
    '印刷パターン毎のプリンタ設定・印字レイアウト
    Public PrintSettingInfoList As NSDPrinterInfo.SettingInfo() = Nothing
    ''' <summary>
    ''' Not cloned here. Only the preview reads it, at the same index as PrintSettingInfoList, so
    ''' both arrays must follow the same pattern order.
    ''' </summary>
    Public PrintLayoutInfoList As NSDPrinterPrintInfo.NSD_P_LayoutInfo() = Nothing
    '初期の印字レイアウト
    Public InitPrintLayOutInfo As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
    '伝票別の印刷ページ処理（プレビュー用）
    Public Event_P_PrintPreviewShow As PrintPageEventHandler = Nothing

    '表示中の印刷パターン番号
    Private IntCls_NowPatternNo As Integer = -1

    Private Sub Dialog_SetPrinter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Lbl_DenpyouName.Text = DenpyouName

            '渡された一覧は配列の複写なので、項目も複写してから変更する（キャンセル時に元が変わらないように）
            For IntCount As Integer = 0 To PrintSettingInfoList.Length - 1
                PrintSettingInfoList(IntCount) = CType(PrintSettingInfoList(IntCount).Clone, NSDPrinterInfo.SettingInfo)
            Next

            'インストールされているプリンタ
            Cmb_Printer.Items.Clear()
            ' Has its own Try, so a failure while listing printers leaves the printer list empty
            ' but the rest of Load still runs.
            Try
                For Each StrName As String In PrinterSettings.InstalledPrinters
                    Cmb_Printer.Items.Add(StrName)
                Next
            Catch ex As Exception

            End Try

            Cmb_PrintPattern.Items.Clear()
            For IntCount As Integer = 0 To PrintSettingInfoList.Length - 1
                Cmb_PrintPattern.Items.Add(PrintSettingInfoList(IntCount).Str_Name)
            Next
            ' Setting SelectedIndex raises SelectedIndexChanged, which shows that pattern.
            ' IntCls_NowPatternNo is still -1 at that point, so nothing is saved first.
            If PatternNo >= 0 AndAlso PatternNo < Cmb_PrintPattern.Items.Count Then
                Cmb_PrintPattern.SelectedIndex = PatternNo
            ElseIf Cmb_PrintPattern.Items.Count > 0 Then
                Cmb_PrintPattern.SelectedIndex = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SetCtrlToSetting writes the controls into the pattern at IntCls_NowPatternNo. It must run
    ''' before that index changes, or the old pattern's edits would land on the new one.
    ''' </summary>
    Private Sub Cmb_PrintPattern_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_PrintPattern.SelectedIndexChanged
        Try
            '表示中のパターンの設定を保存してから、選んだパターンを表示する
            SetCtrlToSetting()

            IntCls_NowPatternNo = Cmb_PrintPattern.SelectedIndex
            With PrintSettingInfoList(IntCls_NowPatternNo)
                ' A stored name that is not installed, or Nothing (mapped to ""), gives IndexOf -1
                ' and clears the selection. SetCtrlToSetting then keeps the stored name instead of
                ' overwriting it.
                Cmb_Printer.SelectedIndex = Cmb_Printer.Items.IndexOf(If(.Str_PrinterName, ""))
                Chk_NumberOfPrints.Checked = .Bln_DenIn_NumberOfPrints
                Chk_ImagePrints.Checked = .Bln_DenIn_ImagePrints
            End With
        Catch ex As Exception

        End Try
    End Sub

    '表示中のパターンの設定を保存する（プリンタを選んでいなければプリンタは変えない）
    Private Sub SetCtrlToSetting()
        ' -1 means no pattern has been shown yet, so there is nothing to save.
        If IntCls_NowPatternNo < 0 Then
            Exit Sub
        End If
        With PrintSettingInfoList(IntCls_NowPatternNo)
            If Cmb_Printer.SelectedIndex >= 0 Then
                .Str_PrinterName = CStr(Cmb_Printer.SelectedItem)
            End If
            .Bln_DenIn_NumberOfPrints = Chk_NumberOfPrints.Checked
            .Bln_DenIn_ImagePrints = Chk_ImagePrints.Checked
        End With
    End Sub

    ''' <summary>
    ''' The controls are saved first, so the preview uses the printer and checkboxes as currently
    ''' set.
    ''' </summary>
    Private Sub Btn_Preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Preview.Click
        Try
            SetCtrlToSetting()

            Dim IntImageIndex As Integer = 0
            ' The image index is 1 only for D_Manifest_IndustrialWaste_A_Nonstop2 and 0 for every
            ' other kind.
            If DenpyouKind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop2 Then
                IntImageIndex = 1
            End If
            ClsPub_DenpyouPrint.DispDenpyou_Preview(Me, RunInfo, PrintSettingInfoList(IntCls_NowPatternNo), _
                                                    PrintLayoutInfoList(IntCls_NowPatternNo), IntImageIndex, Event_P_PrintPreviewShow)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Controls are written back only on a pattern change, a preview or here. Saving first keeps
    ''' the shown pattern's latest edits.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            SetCtrlToSetting()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
