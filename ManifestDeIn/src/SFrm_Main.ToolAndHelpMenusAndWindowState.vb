' Handles the main form's tool and help menu commands, saves and restores its window placement,
' owner-draws the headers of three tab controls, and routes combo box focus and keys. The printer
' command gives a dialog clones of a slip kind's layout and setting lists, and only on OK copies
' them back and writes them to disk. ReadMyInfoData and WriteMyInfoData share the Form_* fields:
' reading fills them from the restored window, and writing serializes them to XML, each retrying
' failed file access. Tab drawing keeps per-tab bounds in a NSD_PG_TagItemSize tag, which
' SetTabInitInfo must size before the first header is drawn, and the focus handlers repaint the
' tabs so the active marker follows focus.
Imports CYRIBEX_DenpyoDataInfo.CYRIBEX_DefineCommon
Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the printer setup dialog for one slip kind and, on OK, stores and saves the edited
    ''' printer layout and settings. ClsRef_DKind is updated in place only when the dialog returns
    ''' OK.
    ''' </summary>
    Private Sub TSMI_SerPrinter_Click_Sub(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)

        ' SetDenpyouName_PRunInfo is switched on here and back off after the Try. The Catch shows
        ' the error instead of leaving the method, so the switch-off still runs when the dialog
        ' fails.
        If ClsPub_DenpyouPrint IsNot Nothing Then
            ClsPub_DenpyouPrint.SetDenpyouName_PRunInfo(True)
        End If

        Try
            ClsPub_DenpyouPrint.DenpyouKind = CInt(IntCls_DenpyouKind)

            Using R_Dlg As New Dialog_SetPrinter
                With R_Dlg

                    ' The dialog receives the selected print pattern index. It is -1 when no
                    ' pattern is selected.
                    .PatternNo = Cmb_PrintPattern.SelectedIndex

                    ' The nonstop industrial waste kind is split in two by the slip kind combo
                    ' box. Index 0 keeps the base kind, and any other index selects the "2"
                    ' variant. Every other kind is passed through unchanged.
                    Select Case ClsRef_DKind.Int_Kind
                        Case NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop
                            Dim ClsDKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                            ClsDKind = CType(ClsPub_Denpyou_PRunInfo(CstIntPub_DStyle_ManifestIndustrialWaste_A_Nonstop).Obj_Info, NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                            If Cmb_DKind.SelectedIndex = 0 Then
                                .DenpyouKind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop
                            Else
                                .DenpyouKind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop2
                            End If


                        Case Else
                            .DenpyouKind = ClsRef_DKind.Int_Kind
                    End Select

                    .DenpyouName = ClsRef_DKind.Cls_RunInfo.Str_DenpyouPaperName
                    .RunInfo = ClsRef_DKind.Cls_RunInfo
                    ' Clones are passed so that edits made in the dialog do not touch the kind's
                    ' own arrays unless the user confirms with OK. Cancel leaves the originals as
                    ' they were.
                    .PrintSettingInfoList = CType(ClsRef_DKind.Cls_Printer_SettingInfoList.Clone(), NSDPrinterInfo.SettingInfo())
                    .PrintLayoutInfoList = CType(ClsRef_DKind.Cls_PPI_List.Clone(), NSDPrinterPrintInfo.NSD_P_LayoutInfo())
                    .InitPrintLayOutInfo = CType(ClsRef_DKind.Cls_PPI_InitData.Clone(), NSDPrinterPrintInfo.NSD_P_LayoutInfo)
                    .Event_P_PrintPreviewShow = ClsRef_DKind.Int_Instance_Event_PrintPreviewShow

                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        ' On OK the dialog's lists are cloned again before being stored. The kind
                        ' therefore owns arrays that are separate from the dialog's, which is
                        ' disposed at End Using.
                        ClsRef_DKind.Cls_PPI_List = CType(.PrintLayoutInfoList.Clone(), NSDPrinterPrintInfo.NSD_P_LayoutInfo())
                        ClsRef_DKind.Cls_Printer_SettingInfoList = CType(.PrintSettingInfoList.Clone(), NSDPrinterInfo.SettingInfo())

                        'プリンター情報(レイアウト・設定)を保存する
                        Dim RCls As New NSDPrinterInfo
                        ' Layout and settings are written to the kind's printer information
                        ' folder, and -1 is passed as the second argument to both writers. The
                        ' in-memory lists were replaced first, so memory matches what the writers
                        ' receive.
                        RCls.WriteInfo_PrinterLayOut(ClsRef_DKind.Str_PrinterInformationFolder, -1I,
                                                       ClsRef_DKind.Cls_PPI_List)
                        RCls.WriteInfo_PrinterSetting(ClsRef_DKind.Str_PrinterInformationFolder, -1I,
                                                       ClsRef_DKind.Cls_Printer_SettingInfoList)
                        RCls = Nothing

                    End If
                End With
            End Using
        Catch ex As Exception
            ' Any failure while building, showing or saving the dialog is reported as a message
            ' box with the exception text, and the method then carries on.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

        If ClsPub_DenpyouPrint IsNot Nothing Then
            ClsPub_DenpyouPrint.SetDenpyouName_PRunInfo(False)
        End If

    End Sub

    ''' <summary>
    ''' Shows the option dialog with the live slip kind and print pattern combo boxes, so the dialog
    ''' can read or change them directly. DataClear runs after the dialog closes. Exceptions are
    ''' swallowed.
    ''' </summary>
    Private Sub TSMI_Option_Click(sender As Object, e As EventArgs) Handles TSMI_Option.Click
        Try
            Using ODgl As New Dialog_Option
                With ODgl
                    .DenpyouComboBox = Cmb_DenpyouKind
                    .PrintPatternComboBox = Cmb_PrintPattern
                    .ShowDialog()
                    .DataClear()
                End With

            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the bundled help page. The path is the application folder, passed to
    ''' CheckAndSetLastMark with "\", followed by HELP\HELP.HTM. Nothing happens when the file is
    ''' absent, and start failures are ignored.
    ''' </summary>
    Private Sub HELP_ContentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HELP_ContentsToolStripMenuItem.Click
        Try
            Dim Str_File As String
            Str_File = Mdl_FileFolder.CheckAndSetLastMark(
                                GetAppPath(), "\") & "HELP\HELP.HTM"

            If System.IO.File.Exists(Str_File) = True Then
                System.Diagnostics.Process.Start(Str_File)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Passes the web address held in the shared string to Process.Start. Any failure to launch it
    ''' is swallowed silently.
    ''' </summary>
    Private Sub HPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HPToolStripMenuItem.Click
        Try
            System.Diagnostics.Process.Start(StrPub_CYRIBEX_WebAddress)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the About form modally and disposes it on close.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Try
            Using SDlg As New SFrm_About
                SDlg.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the Write button and the Write menu item in step, so both are always enabled or
    ''' disabled together.
    ''' </summary>
    Private Sub SetEnabled_WriteButton(BlnVal_Enabled As Boolean)
        Try
            Btn_Write.Enabled = BlnVal_Enabled
            TSMI_Write.Enabled = BlnVal_Enabled
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Print and Delete are enabled only while a record ID is loaded. A ReadDataID of 0 means that
    ''' no record is loaded, and it disables Print, the Print menu item and Delete.
    ''' </summary>
    Private Sub SetEnabled_PrintButton()
        Try
            Dim BlnWk As Boolean
            BlnWk = CBool(IntCls64_ReadDataID <> 0L)

            Btn_Print.Enabled = BlnWk
            TSMI_Print.Enabled = BlnWk
            TSMI_Delete.Enabled = BlnWk
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Restores the form's saved position, size and maximized state from the XML file for this
    ''' form, and then records the resulting bounds in the Form_* fields. It returns True when it
    ''' gets that far, even if no file was found or every read attempt failed. It returns False only
    ''' if an exception escapes the outer Try.
    ''' </summary>
    Private Function ReadMyInfoData() As Boolean
        ReadMyInfoData = False

        Try
            Dim BlnReset As Boolean = False
            Dim StrFName As String

            StrFName = GetMyClassInfoFileName(Me.Name, "", False)
            ' The restore is skipped when the file is missing or when BlnPub_ResetStarting is set.
            ' The form then keeps its default placement, and only the Form_* fields are filled
            ' below.
            If System.IO.File.Exists(StrFName) = True AndAlso BlnPub_ResetStarting = False Then
                Dim BlnReTry As Boolean
                Dim IntCnt As Integer
                'ファイルが存在
                '------------------------------------------
                '情報が壊れている場合、ファイルを作り直すと表示位置が初期化されてしまう為、読込みをリトライする
                '　リトライの間隔は、「Sleep」ステートメントで指定ミリ秒スリープすることで間隔を開ける
                '------------------------------------------
                BlnReTry = False
                IntCnt = 0
                ' Each failed attempt increments IntCnt and retries while IntCnt stays below
                ' IntPub_FileReadWriteRetryCount, sleeping IntPub_FileReadWriteRetryTime ms
                ' between attempts. With a count of 3, a file that always fails is read three
                ' times. A count of 0 or 1 gives a single attempt.
                Do
                    BlnReTry = False
                    Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(myInfoData.Info))
                    Try
                    Using RFS As New System.IO.FileStream(StrFName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                        Dim myInfoData0 As myInfoData.Info =
                            DirectCast(serializer.Deserialize(RFS), myInfoData.Info)
                        Try
                            Dim BlnSet_OK As Boolean
                            Dim IntLeft As Integer
                            Dim IntTop As Integer
                            Dim IntRight As Integer
                            Dim IntBottom As Integer
                            ' Opposite extremes are used as seeds so that the first screen
                            ' examined replaces all four values. After the loop they hold the
                            ' bounding box that encloses every connected monitor.
                            IntLeft = 9999999
                            IntTop = 9999999
                            IntRight = -99999
                            IntBottom = -99999
                            '------------------------------------------------------------------
                            '接続されているモニタの表示範囲から、ウインドウが表示可能な領域を取得する
                            '------------------------------------------------------------------
                            For Each MonInfo As System.Windows.Forms.Screen In System.Windows.Forms.Screen.AllScreens
                                If IntLeft > MonInfo.Bounds.Left Then IntLeft = MonInfo.Bounds.Left
                                If IntTop > MonInfo.Bounds.Top Then IntTop = MonInfo.Bounds.Top
                                If IntRight < MonInfo.Bounds.Right Then IntRight = MonInfo.Bounds.Right
                                If IntBottom < MonInfo.Bounds.Bottom Then IntBottom = MonInfo.Bounds.Bottom
                            Next

                            ' BlnSet_OK = True here means "do not restore". It stays True only
                            ' when Top, Left, Height and Width are all 0, which is treated as
                            ' never having been saved.
                            BlnSet_OK = True
                            'ウインドウズデフォルト設定の場合は、セットしない様にする
                            If myInfoData0.State.Top <> 0 Then BlnSet_OK = False
                            If myInfoData0.State.Left <> 0 Then BlnSet_OK = False
                            If myInfoData0.State.Height <> 0 Then BlnSet_OK = False
                            If myInfoData0.State.Width <> 0 Then BlnSet_OK = False

                            'ウインドウ座標設定判定
                            If BlnSet_OK = False Then
                                If IntLeft > myInfoData0.State.Left Then
                                    BlnSet_OK = True
                                End If
                                If IntTop > myInfoData0.State.Top Then
                                    BlnSet_OK = True
                                End If
                                If IntRight <= myInfoData0.State.Left Then
                                    BlnSet_OK = True
                                End If
                                If IntBottom <= myInfoData0.State.Top Then
                                    BlnSet_OK = True
                                End If
                            End If

                            'ウインドウ座標復元
                            If BlnSet_OK = False Then
                                ' Form_* take the saved values, so a later WriteMyInfoData writes
                                ' them back even when the window is maximized below.
                                Form_Top = myInfoData0.State.Top
                                Form_Left = myInfoData0.State.Left
                                Form_Height = myInfoData0.State.Height
                                Form_Width = myInfoData0.State.Width

                                ' Mono applies CenterScreen after Load; Manual keeps the restored position.
                                Me.StartPosition = FormStartPosition.Manual
                                Me.Top = myInfoData0.State.Top
                                Me.Left = myInfoData0.State.Left
                                ' Fixed-border styles keep their designed size, and only the
                                ' position is restored. Sizable styles apply only a positive saved
                                ' height or width, so a 0 in either one keeps the designer size.
                                Select Case Me.FormBorderStyle
                                    Case FormBorderStyle.None, FormBorderStyle.FixedSingle,
                                         FormBorderStyle.Fixed3D, FormBorderStyle.FixedDialog,
                                         FormBorderStyle.FixedToolWindow
                                        'ウィンドウサイズ考慮せず

                                    Case Else
                                        If myInfoData0.State.Height > 0 Then Me.Height = myInfoData0.State.Height
                                        If myInfoData0.State.Width > 0 Then Me.Width = myInfoData0.State.Width

                                End Select

                            End If
                            ' The Form_Before_* fields record the bounds in effect after any
                            ' restore, whether or not the restore was applied.
                            Form_Before_Top = Me.Top
                            Form_Before_Left = Me.Left
                            Form_Before_Height = Me.Height
                            Form_Before_Width = Me.Width

                            'ウインドウ状態復元
                            If myInfoData0.State.WindowState = System.Windows.Forms.FormWindowState.Maximized Then
                                Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
                            End If

                        Finally
                            RFS.Close()
                            ' Setting the references to Nothing in Finally only drops the
                            ' deserialized data. The Using block still closes the stream if
                            ' Deserialize itself throws.
                            myInfoData0.State = Nothing
                            myInfoData0 = Nothing
                        End Try
                    End Using
                    Catch ex As Exception
                        'エラーが発生したら、読込みをリトライする
                        IntCnt += 1
                        If IntCnt < IntPub_FileReadWriteRetryCount Then
                            BlnReTry = True
                            System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                        End If
                    End Try
                    serializer = Nothing
                Loop While BlnReTry = True
                '------------------------------------------

            End If

            ' The Form_* fields are overwritten with the form's actual bounds. After a restore
            ' they equal the values just applied, and otherwise they hold the default placement.
            Form_Top = Me.Top
            Form_Left = Me.Left
            Form_Height = Me.Height
            Form_Width = Me.Width

            ReadMyInfoData = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Serializes the Form_* fields and the current WindowState to this form's XML file. It saves
    ''' the Form_* values rather than the live bounds, so whatever last updated those fields decides
    ''' the saved position.
    ''' </summary>
    Private Sub WriteMyInfoData()
        Try
            Dim StrFName As String = GetMyClassInfoFileName(Me.Name, "", False)
            Dim myInfo As New myInfoData.Info
            myInfo.State = New myInfoData.WindowState
            myInfo.State.WindowState = CInt(Me.WindowState)

            myInfo.State.Top = Form_Top
            myInfo.State.Left = Form_Left
            myInfo.State.Height = Form_Height
            myInfo.State.Width = Form_Width

            '------------------------------------------
            '書込みに失敗した場合、書込みをリトライする
            '　リトライの間隔は、「Sleep」ステートメントで指定ミリ秒スリープすることで間隔を開ける
            '------------------------------------------
            Dim BlnReTry As Boolean
            ' The write retry follows the same rule as the read: attempts continue while IntCnt is
            ' below IntPub_FileReadWriteRetryCount, with a sleep between attempts. When every
            ' attempt fails, the failure is dropped without any message.
            Dim IntCnt As Integer
            BlnReTry = False
            IntCnt = 0
            Do
                BlnReTry = False
                Try
                    Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(myInfoData.Info))
                    ' FileMode.Create truncates any existing file, so a write that fails partway
                    ' can leave a damaged file. ReadMyInfoData's retry and catch path handles such
                    ' a file by keeping the default placement.
                    Using WSW As New System.IO.FileStream(StrFName, System.IO.FileMode.Create)
                        serializer.Serialize(WSW, myInfo)
                        WSW.Close()
                    End Using
                    serializer = Nothing
                Catch ex As Exception
                    IntCnt += 1
                    If IntCnt < IntPub_FileReadWriteRetryCount Then
                        BlnReTry = True
                        System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                    End If
                Finally

                End Try
            Loop While BlnReTry = True
            '------------------------------------------

            myInfo.State = Nothing
            myInfo = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' While the print pattern combo has focus, the first status label shows a hint about choosing
    ''' the printer setting pattern, and the second label is cleared.
    ''' </summary>
    Private Sub Cmb_PrintPattern_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_PrintPattern.GotFocus
        Try
            ToolStripStatusLabel1.Text = "プリンターの設定パターンを選択します。"
            ToolStripStatusLabel2.Text = vbNullString
        Catch ex As Exception
        End Try
    End Sub
#Region "TabとGroupboxの色を同じにする"
    ''' <summary>
    ''' Sizes the tag arrays to one slot per tab page, and Preserve keeps slots already recorded. A
    ''' tab without a tag gets a new NSD_PG_TagItemSize first.
    ''' </summary>
    Private Sub SetTabInitInfo(ByRef CtrlRef_Tab As TabControl)
        Dim ClsWk_TagInfo As NSD_PG_TagItemSize
        Try
            ' Creates the tag on first use. TabControl_DrawItem casts Tab.Tag to
            ' NSD_PG_TagItemSize, so any other tag type makes its cast fail.
            If CtrlRef_Tab.Tag Is Nothing Then
                CtrlRef_Tab.Tag = New NSD_PG_TagItemSize()
            End If

            ClsWk_TagInfo = CType(CtrlRef_Tab.Tag, NSD_PG_TagItemSize)
            With ClsWk_TagInfo
                ' With zero tab pages the upper bound is -1, which gives empty arrays.
                ReDim Preserve .Bounds(CtrlRef_Tab.TabPages.Count - 1)
                ReDim Preserve .SetBound(CtrlRef_Tab.TabPages.Count - 1)
            End With

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Owner-draws each tab header. On the first draws it collects every tab's bounds, then fills
    ''' the strip right of the last tab and the gaps around the headers with the parent group box
    ''' colour, so the header row blends into the box. The selected tab gets a blue top line while
    ''' focus is inside this tab control.
    ''' </summary>
    Private Sub TabControl_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem, TabControl2.DrawItem, TabControl3.DrawItem
        Try
            Dim Tab As TabControl = CType(sender, TabControl)
            Dim TitleStr As String = Tab.TabPages(e.Index).Text
            ' A default frame width of 2 px is used until the measured width replaces it after
            ' every tab has been seen.
            Dim WidthWk As Integer = 2  'ボーダーの幅にすると良さそう！

            If Tab.Tag IsNot Nothing Then
                Dim TagInfoWk As NSD_PG_TagItemSize = CType(Tab.Tag, NSD_PG_TagItemSize)
                With TagInfoWk
                    If .Int_TabWakuWidth <> -1 Then
                        WidthWk = .Int_TabWakuWidth
                    End If
                    '------------------------------------------------------
                    '初回のみ初期情報を格納
                    '------------------------------------------------------
                    If .Bln_SetOk = False Then
                        ' Each tab records its bounds the first time it is drawn. The index must
                        ' fit the arrays that SetTabInitInfo sized, or the Catch ends drawing for
                        ' this header.
                        If .SetBound(e.Index) = False Then
                            .Bounds(e.Index) = e.Bounds
                            .SetBound(e.Index) = True

                        End If

                        Dim BlnChk As Boolean = True
                        Dim IntCnt As Integer
                        Dim IntMaxHeight As Integer = 99999
                        ' Measurement waits until every tab has reported its bounds. Meanwhile
                        ' IntMaxHeight collects the smallest header height seen, despite its name.
                        For IntCnt = 0 To .SetBound.Length - 1
                            If .SetBound(IntCnt) = False Then
                                BlnChk = False
                                Exit For
                            Else
                                '最初の枠にあわせる
                                If IntMaxHeight > .Bounds(IntCnt).Height Then
                                    IntMaxHeight = .Bounds(IntCnt).Height
                                End If
                            End If
                        Next

                        If BlnChk = True Then
                            Dim LastIDX As Integer = .Bounds.Length - 1

                            ' Example: ItemSize.Height 24 with the smallest tab 22 high gives a
                            ' frame width of 2. A last tab at X 150, 80 wide, gives AfterSpaceX
                            ' 150+80+2 = 232. In a 400 px wide control the fill strip is then 168
                            ' px wide. Bln_SetOk stops this measurement from running again.
                            .Int_TabWakuWidth = Tab.ItemSize.Height - IntMaxHeight
                            .Int_AfterSpaceX = .Bounds(LastIDX).X + .Bounds(LastIDX).Width + WidthWk
                            .Int_AfterSpaceWidth = Tab.Width - .Int_AfterSpaceX
                            .Bln_SetOk = True
                        End If
                    End If

                    If .Bln_SetOk = True Then
                        ' The parent must be a NSDGroupBox. Otherwise the cast throws and the
                        ' Catch ends drawing for this header.
                        Using SB As New SolidBrush(CType(Tab.Parent, NSDGroupBox.NSDGroupBox).GBBackColor)
                            ' The strip starts at y 0 and is one pixel taller than the header row,
                            ' so it also covers the top border line.
                            Dim RectWk As New Rectangle(.Int_AfterSpaceX, 0, .Int_AfterSpaceWidth, Tab.ItemSize.Height + 1)
                            e.Graphics.FillRectangle(SB, RectWk)
                        End Using
                    End If


                End With
            End If
            Dim TabTitleFontSize As Size = Tab.ItemSize

            Using SBBlack As New SolidBrush(Color.Black)
                ' Each header is painted with its own page's back colour before the title is drawn
                ' centred over it in black.
                Using SB As New SolidBrush(Tab.TabPages(e.Index).BackColor)
                    Using sf As New StringFormat
                        sf.Alignment = StringAlignment.Center
                        sf.LineAlignment = StringAlignment.Center
                        e.Graphics.FillRectangle(SB, e.Bounds)

                        If ((e.State And DrawItemState.Selected) = DrawItemState.Selected) Then
                            ' The marker is drawn only when the focused control is this tab
                            ' control or sits inside it, so a selected tab in an unfocused control
                            ' stays plain. The Enter, Leave and GotFocus handlers repaint so that
                            ' this check runs again.
                            If IsActiveOk(Me.ActiveControl, CType(sender, Control)) = True Then
                                Const CstIntLineWidth As Integer = 3

                                'Activeなタブの場合、上の線を追加
                                Dim Rect As New Rectangle(
                                    e.Bounds.X, e.Bounds.Y + CstIntLineWidth, e.Bounds.Size.Width, e.Bounds.Size.Height - CstIntLineWidth)
                                Dim SBblue As SolidBrush = Nothing
                                Try
                                    Dim RectBlue As New Rectangle(
                                    e.Bounds.Location.X, e.Bounds.Location.Y, e.Bounds.Size.Width, CstIntLineWidth)
                                    ' RGB(0,0,255) is converted through OLE colour order to pure
                                    ' blue. A 3 px bar is drawn along the top edge of the selected
                                    ' header.
                                    SBblue = New SolidBrush(ColorTranslator.FromOle(RGB(0, 0, 255)))
                                    e.Graphics.FillRectangle(SBblue, RectBlue)
                                    RectBlue = Nothing
                                Catch ex As Exception

                                Finally
                                    If SBblue IsNot Nothing Then
                                        SBblue.Dispose()
                                        SBblue = Nothing
                                    End If
                                End Try
                            End If
                        End If

                        Dim RectFWk As RectangleF
                        RectFWk = e.Bounds
                        e.Graphics.DrawString(TitleStr, e.Font, SBBlack, RectFWk, sf)
                    End Using
                End Using
            End Using
            ' Headers drawn below the top edge (Y not 0) leave a band above them. That band is
            ' filled with the group box colour and widened by WidthWk on each side. Example: X 1
            ' and WidthWk 2 give IntX -1, which is clamped to 0 with the width cut by 1.
            If e.Bounds.Y <> 0 Then
                Dim RectWk As Rectangle = e.Bounds
                Dim IntX As Integer = RectWk.X - WidthWk
                Dim IntW As Integer = e.Bounds.Width + (WidthWk * 2)

                If IntX < 0 Then
                    IntW += IntX
                    IntX = 0
                End If

                Dim RectW As New Rectangle(IntX, 0, IntW, e.Bounds.Y + WidthWk)
                Using SB As New SolidBrush(CType(Tab.Parent, NSDGroupBox.NSDGroupBox).GBBackColor)
                    e.Graphics.FillRectangle(SB, RectW)
                End Using
            End If
            ' The first tab can start to the right of x 0. The gap to its left is filled down to
            ' just below the header so that no control-coloured corner shows.
            If e.Index = 0 Then
                If e.Bounds.X <> 0 Then
                    Using SB As New SolidBrush(CType(Tab.Parent, NSDGroupBox.NSDGroupBox).GBBackColor)
                        Dim RectW As New Rectangle(0, 0, e.Bounds.X, e.Bounds.Height + WidthWk + 1)
                        e.Graphics.FillRectangle(SB, RectW)
                    End Using
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when ObjVal_Ctrl is CtrlVal_Tab or is nested anywhere inside it. It does this
    ''' by walking up the Parent chain recursively. A Nothing control throws on the Parent access,
    ''' which is caught and gives False.
    ''' </summary>
    Private Function IsActiveOk(
                                ObjVal_Ctrl As Control, CtrlVal_Tab As Control) As Boolean
        IsActiveOk = False
        Try
            If ObjVal_Ctrl Is CtrlVal_Tab Then
                IsActiveOk = True
            ElseIf ObjVal_Ctrl.Parent IsNot Nothing Then
                IsActiveOk = IsActiveOk(ObjVal_Ctrl.Parent, CtrlVal_Tab)
            End If
        Catch ex As Exception

        End Try
    End Function
#End Region

    ''' <summary>
    ''' Focus changes only trigger a repaint. This lets TabControl_DrawItem re-evaluate IsActiveOk
    ''' and add or remove the blue marker on the selected tab.
    ''' </summary>
    Private Sub Tab_Customer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.GotFocus, TabControl2.GotFocus, TabControl3.GotFocus
        Try
            Dim TabWk As TabControl
            TabWk = CType(sender, TabControl)
            TabWk.Refresh()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Tab_Customer_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Leave, TabControl2.Leave, TabControl3.Leave
        Try
            Dim TabWk As TabControl
            TabWk = CType(sender, TabControl)
            TabWk.Refresh()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Tab_Customer_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Enter, TabControl2.Enter, TabControl3.Enter
        Try
            Dim TabWk As TabControl
            TabWk = CType(sender, TabControl)
            TabWk.Refresh()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Acts as a one-shot timer: it disables itself first so it cannot fire again, then puts focus
    ''' on the first text box of the current slip kind. A missing text box is swallowed by the
    ''' Catch.
    ''' </summary>
    Private Sub Time_MoveFirstCtrol_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Time_MoveFirstCtrol.Tick
        Try
            Dim TmWk As Timer = CType(sender, Timer)
            TmWk.Enabled = False
            TmWk = Nothing

            Cls_NowDenpyouKind.Cls_TextBox(0).SetTextBox.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Finds the info entry whose combo box raised the event and colours its paired border control
    ''' with the system title colour. The method has no Handles clause, so it runs only when
    ''' attached with AddHandler or called directly.
    ''' </summary>
    Private Sub Cmb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Cls_CmbBoxList IsNot Nothing Then
                Dim IntCnt As Integer
                For IntCnt = 0 To Cls_CmbBoxList.Count - 1
                    Dim ClsCmb As NSDClass.NSD_Combobox_Info = CType(Cls_CmbBoxList(IntCnt), NSDClass.NSD_Combobox_Info)
                    If sender.Equals(ClsCmb.Cls_Cmb) = True Then
                        Try
                            If ClsCmb.Cls_BColorChangeCtrl IsNot Nothing Then
                                ClsCmb.Cls_BColorChangeCtrl.BorderColor = ClsPub_PgInfo.Cls_SystemInfo.
                                                    Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
                                ClsCmb.Cls_BColorChangeCtrl.Refresh()
                            End If
                            ' The loop stops at the first matching entry, even when setting the
                            ' colour throws, so at most one border is changed.
                            Exit For
                        Catch ex As Exception
                            Exit For
                        End Try
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirrors Cmb_GotFocus: the border of the matching combo's paired control goes back to white,
    ''' and the loop stops at the first match either way.
    ''' </summary>
    Private Sub Cmb_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Cls_CmbBoxList IsNot Nothing Then
                Dim IntCnt As Integer
                For IntCnt = 0 To Cls_CmbBoxList.Count - 1
                    Dim ClsCmb As NSDClass.NSD_Combobox_Info = CType(Cls_CmbBoxList(IntCnt), NSDClass.NSD_Combobox_Info)
                    If sender.Equals(ClsCmb.Cls_Cmb) = True Then
                        Try
                            If ClsCmb.Cls_BColorChangeCtrl IsNot Nothing Then
                                ClsCmb.Cls_BColorChangeCtrl.BorderColor = Color.White
                                ClsCmb.Cls_BColorChangeCtrl.Refresh()
                            End If
                            Exit For
                        Catch ex As Exception
                            Exit For
                        End Try
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cmb_KeyDown(sender As Object, e As KeyEventArgs) _
        Handles Cmb_DenpyouKind.KeyDown, Cmb_PrintPattern.KeyDown,
                Cmb_CarStyle.KeyDown,
                Cmb_TransshipmentNo.KeyDown, Cmb_SearchKeyName.KeyDown,
                Cmb_IWCR_Waste_20.KeyDown, Cmb_IWCR_Waste_73.KeyDown,
                Cmb_IWCR_Waste_70.KeyDown, Cmb_IWCR_Waste_90.KeyDown,
                Cmb_IWCR_Waste_79.KeyDown, Cmb_IWCR_Waste_117.KeyDown,
                Cmb_IWCR_Waste_115.KeyDown
        Try
            ' The help-list key opens the dropdown of any listed combo box. The Case values are
            ' tested in order, so if that key were set to Enter, the Enter branch would never be
            ' reached.
            Select Case e.KeyCode
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                    CType(sender, ComboBox).DroppedDown = True

                Case Keys.Enter

                    ' Enter on the search key combo moves focus to the first search text box that
                    ' is both visible and enabled. Enter on the slip kind combo moves focus to the
                    ' own slip number box only when that box can take focus. For the other combo
                    ' boxes, Enter does nothing here.
                    If Object.Equals(sender, Cmb_SearchKeyName) = True Then
                        For IntCnt As Integer = 0 To Cls_SearchTextBox.Length - 1
                            With Cls_SearchTextBox(IntCnt).SetTextBox
                                If .Visible = True AndAlso .Enabled = True Then
                                    .Focus()
                                    Exit For
                                End If
                            End With
                        Next
                    ElseIf Object.Equals(sender, Cmb_DenpyouKind) = True Then
                        With Txt_JisyaDenpyouNo
                            If .Visible = True AndAlso .Enabled = True Then
                                .Focus()
                            End If
                        End With
                    End If

            End Select
        Catch ex As Exception

        End Try
    End Sub

End Class
