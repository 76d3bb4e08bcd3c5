Imports System.IO
Imports System.Reflection
Imports Manifest_SolvoVio

''' <summary>
''' Printing a slip, the printer setting and the print layout, through the loaded main form.
''' Pages are printed through a PreviewPrintController; under Mono that still needs an installed printer
''' (CUPS with cups-pdf: the tests use the first installed one).
''' </summary>
<Collection("Globals")>
Public Class PrintTests

    ''' <summary>
    ''' Drives the loaded main form to store slips, print them and check where the values land.
    ''' Pages are captured in one of two ways: PrintPages installs a PreviewPrintController in the
    ''' shared ClsPub_DenpyouPrint.Cls_PrintController, or a real PDF is read back as word boxes.
    ''' WithDialog starts an action that opens a modal dialog and uses a timer to fill in and close
    ''' that dialog while the modal loop is running. ShowSlipValues puts "P" plus a counter into the
    ''' slip's text fields, so HasInk and the PDF match can find each printed value at its layout
    ''' coordinates. The printer and layout tests close and reload the form to read back what was
    ''' stored. The last test calls the layout and setting file readers directly.
    ''' </summary>
    Private Shared Function Kind(ByVal Frm As SFrm_Main, ByVal IntIndex As Integer) As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
        Return CType(Frm.Cmb_DenpyouKind.Items(IntIndex), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
    End Function

    ''' <summary>
    ''' Pumps messages after showing the form so Form1_Load runs to the end before the test goes on.
    ''' </summary>
    Private Shared Function LoadedForm(ByVal H As MainFormHarness) As SFrm_Main
        Dim Frm As SFrm_Main = H.ShowMainForm()
        H.Pump(200)
        Assert.True(H.LoadCompleted, "Form1_Load did not finish")
        ' Both flags on the shared system info are switched off after every load, so each test
        ' starts from the same options whatever the stored settings held.
        Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Bln_WriteAfterNewData = False
        Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Bln_WriteAfterPrintData = False
        Return Frm
    End Function

    Private Shared Function FirstPrinter() As String
        ' Fails the test rather than skipping it, so a machine with no printer fails every print
        ' test here with this message.
        Assert.True(PrinterSettings.InstalledPrinters.Count > 0, "no printer installed (CUPS with cups-pdf)")
        Return PrinterSettings.InstalledPrinters(0)
    End Function

    ''' <summary>Runs StartAction (which opens a modal dialog of type T) and works the dialog with DialogAction.</summary>
    Private Shared Sub WithDialog(Of T As Form)(ByVal H As MainFormHarness, ByVal DialogAction As Action(Of T), ByVal StartAction As Action)
        ' Both locals are captured by the tick handler. The timer ticks on the UI thread, and that
        ' includes inside the modal loop StartAction opens, so the dialog is worked from within
        ' that loop.
        Dim BlnDone As Boolean = False
        Dim IntSeen As Integer = 0
        Using Tmr As New Timer With {.Interval = 50}
            AddHandler Tmr.Tick, Sub()
                                     Dim Dlg As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(F) F.Visible)
                                     If Dlg Is Nothing OrElse BlnDone Then Exit Sub
                                     IntSeen += 1
                                     ' Acts only on the second tick that finds a visible dialog.
                                     ' For example, if the dialog is first seen at the 50 ms tick,
                                     ' the action runs at the 100 ms tick, which gives the dialog
                                     ' one tick to finish showing.
                                     If IntSeen < 2 Then Exit Sub  '表示し終わってから
                                     ' Set before DialogAction runs, so a nested WithDialog that
                                     ' pumps messages cannot re-enter this handler and work the
                                     ' same dialog twice.
                                     BlnDone = True
                                     DialogAction(Dlg)
                                 End Sub
            Tmr.Start()
            ' StartAction returns only once the dialog has closed. The pump afterwards lets
            ' follow-up work finish before the timer is disposed.
            StartAction()
            H.Pump(100)
        End Using
        Assert.True(BlnDone, GetType(T).Name & " was not shown")
    End Sub

    ''' <summary>Prints through the form's own chain with a preview controller and returns the pages.</summary>
    Private Shared Function PrintPages(ByVal H As MainFormHarness, ByVal StartAction As Action) As PreviewPageInfo()
        ' While the controller sits in the shared field, the form's print path renders pages into
        ' images. The Finally clears it even if StartAction throws, so later prints, including the
        ' real PDF test, go to the printer again.
        Dim PC As New PreviewPrintController
        ClsPub_DenpyouPrint.Cls_PrintController = PC
        Try
            StartAction()
            H.Pump(100)
        Finally
            ClsPub_DenpyouPrint.Cls_PrintController = Nothing
        End Try
        ' Gives one entry per printed page, or an empty array when nothing was printed, as in the
        ' cancelled-count case.
        Return PC.GetPreviewPageInfo()
    End Function

    ''' <summary>Dark pixels in the item's box (X in tenths, Y in sixths of an inch; the preview page is 100 dpi).</summary>
    Private Shared Function HasInk(ByVal Page As PreviewPageInfo, ByVal ClsItem As NSDPrinterPrintInfo.NSDPPI_ItemInfo) As Boolean
        Dim Bmp As Bitmap = CType(Page.Image, Bitmap)
        ' Converts layout units to 100 dpi preview pixels: tenths of an inch times 10, sixths
        ' times 100/6. For example, X 12 and Y 3 give X0 = 120 and Y0 = 50.
        Dim X0 As Integer = CInt(ClsItem.Sng_Print_X * 10), Y0 As Integer = CInt(ClsItem.Sng_Print_Y * 100 / 6)
        ' The width is the larger of Sng_Print_Width_Count and fixed count × spacing, in tenths,
        ' and never under 30 px. For example, count 4 against 6 × 1.5 gives max(4, 9) × 10 = 90
        ' px.
        Dim IntW As Integer = CInt(Math.Max(30, Math.Max(ClsItem.Sng_Print_Width_Count, ClsItem.Int_Print_FixCount * ClsItem.Sng_Print_Width_Space) * 10))
        ' At least one row high: one row gives CInt(16.67) = 17 px, three rows give 50 px.
        Dim IntH As Integer = CInt(Math.Max(1, ClsItem.Sng_Print_Row_Count) * 100 / 6)
        ' Clamped to the bitmap on both axes so GetPixel never goes out of range for items near or
        ' past an edge. Both ends of the range are inclusive.
        For Y As Integer = Math.Max(0, Y0) To Math.Min(Bmp.Height - 1, Y0 + IntH)
            For X As Integer = Math.Max(0, X0) To Math.Min(Bmp.Width - 1, X0 + IntW)
                ' The first pixel below half brightness ends the scan, so one dark pixel anywhere
                ' in the box is enough.
                If Bmp.GetPixel(X, Y).GetBrightness() < 0.5 Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>Shows a slip on the screen as a stored slip is shown: every text field of the kind's record gets "P" and a number.</summary>
    Private Shared Sub ShowSlipValues(ByVal Frm As SFrm_Main, ByVal K As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal IntStyle As Integer)
        ' Calls the form's non-public SetControlToBuff_Denpyou by reflection. It runs first in the
        ' CONtoTBL direction with Nothing as the record, so the form builds the record from the
        ' kind's controls.
        Dim Mi As MethodInfo = GetType(SFrm_Main).GetMethod("SetControlToBuff_Denpyou", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim ObjArgs() As Object = {NSDClass.NSD_PG_SetCtrlBuffStyle.CONtoTBL, Nothing, K, IntStyle}
        Mi.Invoke(Frm, ObjArgs)
        ' Invoke writes ByRef arguments back into the array it was given, which is how the new
        ' record comes back here.
        Dim ObjRec As Object = ObjArgs(1)
        Dim N As Integer = 0
        ' Only public fields are visited. Each String field is numbered "P1", "P2" and so on in
        ' the order GetFields returns them.
        For Each Fld As FieldInfo In ObjRec.GetType().GetFields()
            ' The own slip-number field is skipped and keeps whatever the form put in it.
            If Fld.FieldType Is GetType(String) AndAlso Fld.Name <> StrPub_Field_Name_JisyaDenpyouNo Then
                N += 1
                Fld.SetValue(ObjRec, "P" & N)
            End If
        Next
        ' The second call runs BufferToCtrl with the edited record, which puts the "P" values back
        ' into the kind's controls.
        Mi.Invoke(Frm, New Object() {NSDClass.NSD_PG_SetCtrlBuffStyle.BufferToCtrl, ObjRec, K, IntStyle})
        'ユーザーが１項目を書き換えたように（登録ボタンが使えるようになる）
        Dim Txt() As TextBox = K.Cls_TextBox.Where(Function(T) T IsNot Nothing AndAlso T.SetTextBox IsNot Nothing AndAlso T.SetTextBox.Text.StartsWith("P")).Select(Function(T) T.SetTextBox).Take(2).ToArray()
        Txt(0).Focus()
        Application.DoEvents()
        Txt(0).Text &= "0"
        Txt(1).Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' For each of the five kinds: new slip, fill, store, then print with pattern 1 through the
    ''' preview controller and check that every "P" data item has ink at its position on the single
    ''' page.
    ''' </summary>
    <Fact>
    Public Sub PrintSlip_EachKind_PutsTheSlipsValuesAtTheLayoutPositions()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            Dim StrPrinter As String = FirstPrinter()
            For I As Integer = 0 To 4
                Frm.Cmb_DenpyouKind.SelectedIndex = I
                H.Pump(50)
                Frm.Btn_New.PerformClick()
                H.Pump(50)
                Dim K As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Kind(Frm, I)
                ' The style passed is I + 1, the Int_Kind of combo entry I.
                ShowSlipValues(Frm, K, I + 1)
                Frm.Btn_Write.PerformClick()
                H.Pump(100)
                ' Btn_Print becoming enabled is the sign that the write succeeded; otherwise the
                ' harness messages are joined into the failure text.
                Assert.True(Frm.Btn_Print.Enabled, "slip kind " & I & " was not stored: " & String.Join(" / ", H.Messages))

                ' Pattern 1 gets the installed printer and is then selected. The print therefore
                ' uses Cls_PPI_List(1), which the Assert.Same checks became the current Cls_PPI.
                K.Cls_Printer_SettingInfoList(1).Str_PrinterName = StrPrinter
                Frm.Cmb_PrintPattern.SelectedIndex = 1
                Dim Pages() As PreviewPageInfo = PrintPages(H, Sub() Frm.Btn_Print.PerformClick())

                Assert.Single(Pages)
                Assert.Same(K.Cls_PPI_List(1), K.Cls_PPI)
                ' Keeps only printed data items carrying a value set by ShowSlipValues; at least
                ' one must exist for the kind.
                Dim Printed = K.Cls_PPI.EntryItems.Where(Function(It) It.Bln_Print AndAlso It.Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Data AndAlso
                                                            It.Str_PrintData IsNot Nothing AndAlso It.Str_PrintData.StartsWith("P")).ToList()
                Assert.True(Printed.Count > 0, "kind " & I & ": no slip value in the print data")
                For Each It In Printed
                    Assert.True(HasInk(Pages(0), It), "kind " & I & ": " & It.Str_ItemName & " not printed at its position")
                Next
            Next
        End Using
    End Sub

    ''' <summary>A real print to the PDF printer (cups-pdf, into ~/PDF) puts a value at its layout position
    ''' (X in tenths, Y in sixths of an inch; the page read with pdftotext -bbox, in points).</summary>
    <Fact>
    Public Sub PrintSlip_ToThePdfPrinter_PutsAValueAtItsLayoutPosition()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            Frm.Cmb_DenpyouKind.SelectedIndex = 0
            H.Pump(50)
            Dim K As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Kind(Frm, 0)
            ShowSlipValues(Frm, K, 1)
            Frm.Btn_Write.PerformClick()
            H.Pump(100)
            K.Cls_Printer_SettingInfoList(1).Str_PrinterName = FirstPrinter()
            Frm.Cmb_PrintPattern.SelectedIndex = 1
            Dim StrPdfFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
            ' Goes back one second so a PDF whose write time is rounded down still counts as new.
            Dim DtStart As DateTime = DateTime.Now.AddSeconds(-1)
            Frm.Btn_Print.PerformClick()

            ' Keeps items whose text starts at the layout X: not spread over a fixed count and not
            ' right-aligned. Among them it takes the one with the largest X + Y.
            Dim ClsItem As NSDPrinterPrintInfo.NSDPPI_ItemInfo = K.Cls_PPI.EntryItems.Where(Function(It) It.Bln_Print AndAlso It.Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Data AndAlso
                It.Int_HorizontalSettingStyle <> NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount AndAlso It.Int_Print_Width_Align <> NSDClass.NSD_HorizontalAlignment.Right AndAlso
                It.Str_PrintData IsNot Nothing AndAlso It.Str_PrintData.StartsWith("P")).OrderBy(Function(It) It.Sng_Print_X + It.Sng_Print_Y).Last()
            Dim StrPdf As String = Nothing
            Dim Sw As Stopwatch = Stopwatch.StartNew()
            ' Polls for up to 60 seconds, pumping 500 ms per round, for a non-empty PDF written
            ' after DtStart.
            Do While StrPdf Is Nothing AndAlso Sw.ElapsedMilliseconds < 60000
                H.Pump(500)
                If Directory.Exists(StrPdfFolder) Then
                    StrPdf = New DirectoryInfo(StrPdfFolder).GetFiles("*.pdf").Where(Function(F) F.LastWriteTime > DtStart AndAlso F.Length > 0).Select(Function(F) F.FullName).FirstOrDefault()
                End If
            Loop
            Assert.True(StrPdf IsNot Nothing, "no PDF in " & StrPdfFolder)
            ' Waits a further second, since a file that already has some length may still be being
            ' written.
            H.Pump(1000)
            ' With -bbox and "-" as output, pdftotext writes each word with its box in points to
            ' standard output, which is read to the end before waiting for exit.
            Dim Psi As New ProcessStartInfo("pdftotext", "-bbox """ & StrPdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
            Dim StrBox As String
            Using P As Process = Process.Start(Psi)
                StrBox = P.StandardOutput.ReadToEnd()
                P.WaitForExit()
            End Using
            ' Captures xMin and yMin of the word whose whole text equals the item's print data.
            ' For example, "P12" matches only ">P12</word>", not "P120".
            Dim M As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(StrBox, "xMin=""([\d.]+)"" yMin=""([\d.]+)""[^>]*>" & ClsItem.Str_PrintData & "</word>")
            Assert.True(M.Success, ClsItem.Str_PrintData & " not on the page")
            ' PDF points are 72 per inch, so tenths scale by 7.2 and sixths by 12, after adding
            ' the Hosei offsets. For example, X 20 with offset 0 is 144 pt, accepted from 143 to
            ' 150. Y 10 with one row accepts 119 to 132, from the row's top to its bottom.
            Assert.InRange(CDbl(M.Groups(1).Value), (ClsItem.Sng_Print_X + ClsItem.Sng_Print_Hosei_X) * 7.2 - 1, (ClsItem.Sng_Print_X + ClsItem.Sng_Print_Hosei_X) * 7.2 + 6)
            Assert.InRange(CDbl(M.Groups(2).Value), (ClsItem.Sng_Print_Y + ClsItem.Sng_Print_Hosei_Y) * 12 - 1, (ClsItem.Sng_Print_Y + ClsItem.Sng_Print_Hosei_Y + ClsItem.Sng_Print_Row_Count) * 12)
        End Using
    End Sub

    ''' <summary>
    ''' Pattern 2 with Bln_DenIn_NumberOfPrints set makes Btn_Print ask for a count in
    ''' Dialog_SelectPrintCount. Three copies give three pages, and Cancel gives none.
    ''' </summary>
    <Fact>
    Public Sub PrintSlip_ThePatternsNumberOfCopiesIsAskedAndHonoured_CancelPrintsNothing()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            Frm.Cmb_DenpyouKind.SelectedIndex = 0
            H.Pump(50)
            Dim K As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Kind(Frm, 0)
            ShowSlipValues(Frm, K, 1)
            Frm.Btn_Write.PerformClick()
            H.Pump(100)
            K.Cls_Printer_SettingInfoList(2).Str_PrinterName = FirstPrinter()
            K.Cls_Printer_SettingInfoList(2).Bln_DenIn_NumberOfPrints = True
            Frm.Cmb_PrintPattern.SelectedIndex = 2

            Dim Pages() As PreviewPageInfo = Nothing
            ' PrintPages runs as the start action, so the preview controller is in place while the
            ' count dialog is open and for the print that follows OK.
            WithDialog(Of Dialog_SelectPrintCount)(H, Sub(D)
                                                           D.Nud_PrintCount.Value = 3
                                                           D.OK_Button.PerformClick()
                                                       End Sub,
                                                   Sub() Pages = PrintPages(H, Sub() Frm.Btn_Print.PerformClick()))
            Assert.Equal(3, Pages.Length)

            WithDialog(Of Dialog_SelectPrintCount)(H, Sub(D) D.Cancel_Button.PerformClick(),
                                                   Sub() Pages = PrintPages(H, Sub() Frm.Btn_Print.PerformClick()))
            ' After Cancel the controller has no pages, so the print never started.
            Assert.Empty(Pages)
        End Using
    End Sub

    ''' <summary>
    ''' Sets a printer for kind 2, pattern 3 through Dialog_SetPrinter and checks after a reload
    ''' that only that pair changed: pattern 4 and kind 1 stay unset.
    ''' </summary>
    <Fact>
    Public Sub SetPrinter_ForAPattern_IsSetAfterARestart()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            Dim StrPrinter As String = FirstPrinter()
            Frm.Cmb_DenpyouKind.SelectedIndex = 2
            Frm.Cmb_PrintPattern.SelectedIndex = 3
            H.Pump(50)
            Assert.False(ClsPub_DenpyouPrint.IsSettingOkPrinter(Kind(Frm, 2), 3))

            WithDialog(Of Dialog_SetPrinter)(H, Sub(D)
                                                    D.Cmb_Printer.SelectedItem = StrPrinter
                                                    D.Chk_ImagePrints.Checked = True
                                                    D.OK_Button.PerformClick()
                                                End Sub,
                                             Sub() Frm.TSMI_SerPrinter.PerformClick())

            ' Closing the form and showing it again runs Form1_Load anew. The assertions after it
            ' therefore read freshly loaded kinds, not the objects the dialog changed.
            Frm.Close()
            H.Pump(50)
            Frm = LoadedForm(H)
            Dim K As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Kind(Frm, 2)
            Assert.True(ClsPub_DenpyouPrint.IsSettingOkPrinter(K, 3))
            Assert.True(K.Cls_Printer_SettingInfoList(3).Bln_DenIn_ImagePrints)
            Assert.False(ClsPub_DenpyouPrint.IsSettingOkPrinter(K, 4))
            Assert.False(ClsPub_DenpyouPrint.IsSettingOkPrinter(Kind(Frm, 1), 3))
        End Using
    End Sub

    <Fact>
    Public Sub PrintLayout_MovedItem_IsMovedInThePreviewThePrintAndAfterARestart_CancelKeepsIt()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = LoadedForm(H)
            Frm.Cmb_DenpyouKind.SelectedIndex = 0
            Frm.Cmb_PrintPattern.SelectedIndex = 0
            H.Pump(50)
            Dim K As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Kind(Frm, 0)
            ' Picks the first printed data item with a positive width count. FindIndex gives -1 if
            ' none exists, and the indexing that follows then throws.
            Dim IntItem As Integer = Array.FindIndex(K.Cls_PPI_List(0).EntryItems, Function(It) It.Bln_Print AndAlso It.Int_ItemStyle = NSDClass.NSD_PrintOutItem_Style.Style_Data AndAlso It.Sng_Print_Width_Count > 0)
            Dim SngOldX As Single = K.Cls_PPI_List(0).EntryItems(IntItem).Sng_Print_X

            'キャンセル : 変わらない
            WithDialog(Of Dialog_PrnCoord)(H, Sub(D)
                                                  D.Lst_Item.SelectedIndex = IntItem
                                                  D.Nud_X.Value = 70
                                                  D.Cancel_Button.PerformClick()
                                              End Sub,
                                           Sub() Frm.TSMI_PrintLayout.PerformClick())
            ' Cancel must leave the layout untouched even though Nud_X was set to 70.
            Assert.Equal(SngOldX, K.Cls_PPI_List(0).EntryItems(IntItem).Sng_Print_X)

            '移動してプレビュー（見本データ）、OK
            WithDialog(Of Dialog_PrnCoord)(H, Sub(D)
                                                  D.Lst_Item.SelectedIndex = IntItem
                                                  D.Nud_X.Value = 70
                                                  D.Nud_Y.Value = 1
                                                  ' A nested WithDialog: both timers tick inside the
                                                  ' layout dialog's modal loop, and the preview is
                                                  ' closed as soon as it is seen.
                                                  WithDialog(Of PrintPreviewDialog)(H, Sub(P) P.Close(), Sub() D.Btn_Preview.PerformClick())
                                                  ' During the dialog the current Cls_PPI already
                                                  ' carries the new X, and its print data equals the
                                                  ' item's sample data, so the preview printed sample
                                                  ' values.
                                                  Assert.True(70.0! = K.Cls_PPI.EntryItems(IntItem).Sng_Print_X, "preview")
                                                  Assert.Equal(K.Cls_PPI.EntryItems(IntItem).Str_SampleData, K.Cls_PPI.EntryItems(IntItem).Str_PrintData)
                                                  D.OK_Button.PerformClick()
                                              End Sub,
                                           Sub() Frm.TSMI_PrintLayout.PerformClick())

            Frm.Close()
            H.Pump(50)
            Frm = LoadedForm(H)
            Frm.Cmb_DenpyouKind.SelectedIndex = 0
            Frm.Cmb_PrintPattern.SelectedIndex = 0
            H.Pump(50)
            K = Kind(Frm, 0)
            ' The item is looked up by the same index in the reloaded kind; X 70 and Y 1 must have
            ' survived.
            Dim ClsItem As NSDPrinterPrintInfo.NSDPPI_ItemInfo = K.Cls_PPI_List(0).EntryItems(IntItem)
            Assert.Equal(70.0!, ClsItem.Sng_Print_X)
            Assert.Equal(1.0!, ClsItem.Sng_Print_Y)

            ShowSlipValues(Frm, K, 1)
            Frm.Btn_Write.PerformClick()
            H.Pump(100)
            ' The printer is set only in memory, for this one print of pattern 0.
            K.Cls_Printer_SettingInfoList(0).Str_PrinterName = FirstPrinter()
            Dim Pages() As PreviewPageInfo = PrintPages(H, Sub() Frm.Btn_Print.PerformClick())
            Assert.Single(Pages)
            ' ClsItem is the object in Cls_PPI_List(0), and the print filled it with the slip's
            ' "P" value. HasInk then looks at the moved box, about 700 px in and 17 px down.
            Assert.StartsWith("P", ClsItem.Str_PrintData)
            Assert.True(HasInk(Pages(0), ClsItem))
        End Using
    End Sub

    <Fact>
    Public Sub PrinterInfo_ReadRules_ResetKeepsTheLayout_MissingFileKeepsIt_ShortFileIsFilledFromTheInitialLayout()
        ' A GUID-named temp folder, removed in the Finally even when an assertion fails.
        Dim StrFolder As String = Path.Combine(Path.GetTempPath(), "PrintTests_" & Guid.NewGuid().ToString("N"))
        Try
            Dim ClsMan As New NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop
            Dim ClsInit As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
            ClsMan.Init_ManifestIndustrialWaste_A_Nonstop_Data_Item(ClsInit)
            ' Eleven patterns, 0 to 10. Each gets its own clone of the initial layout and a
            ' setting naming printer "P" & I.
            Dim ClsList(10) As NSDPrinterPrintInfo.NSD_P_LayoutInfo
            Dim ClsSet(10) As NSDPrinterInfo.SettingInfo
            For I As Integer = 0 To 10
                ClsList(I) = CType(ClsInit.Clone, NSDPrinterPrintInfo.NSD_P_LayoutInfo)
                ClsSet(I) = New NSDPrinterInfo.SettingInfo With {.Str_PrinterName = "P" & I}
            Next
            '保存したのは項目が少ない古いレイアウト（パターン 4 だけ）。複写は項目とフォントまで別物
            With ClsList(4)
                .EntryItems(1).Sng_Print_X = 55
                .EntryItems(4).Cls_Font.FontSize = 9
                .Cls_AllFont.FontSize = 9
                .EntryItems(5).Str_PrintData = "印字データ"
            End With
            ' Confirms the edits to the clone did not reach ClsInit, so the item, font and
            ' all-font objects are separate copies.
            Assert.NotEqual(55.0!, ClsInit.EntryItems(1).Sng_Print_X)
            Assert.Equal(18.0!, ClsInit.EntryItems(4).Cls_Font.FontSize)
            Assert.NotEqual(9.0!, ClsInit.Cls_AllFont.FontSize)
            ' Cuts pattern 4 down to ten items, 0 to 9, which stands for a stored layout shorter
            ' than the current one.
            ReDim Preserve ClsList(4).EntryItems(9)
            Dim ClsPrn As New NSDPrinterInfo
            ' Only layout 4 is written. The settings go with index -1, and the later "P7" read
            ' shows they cover other patterns as well.
            ClsPrn.WriteInfo_PrinterLayOut(StrFolder, 4, ClsList)
            ClsPrn.WriteInfo_PrinterSetting(StrFolder, -1, ClsSet)

            Dim ClsRead(10) As NSDPrinterPrintInfo.NSD_P_LayoutInfo
            ' Entry 5 is preset so the Assert.Same can show that the read leaves an entry without
            ' a file as the same object.
            ClsRead(5) = ClsList(5)
            Dim ClsReadSet(10) As NSDPrinterInfo.SettingInfo
            ' With the last argument True nothing is taken from the files, so entry 4 stays
            ' Nothing in both arrays.
            ClsPrn.ReadInfo_PrinterLayOut(StrFolder, -1, ClsRead, ClsInit, True)
            ClsPrn.ReadInfo_PrinterSetting(StrFolder, -1, ClsReadSet, True)
            Assert.Null(ClsRead(4))
            Assert.Null(ClsReadSet(4))

            ' A normal read. Entry 4 gets back its X and font size, but its print data comes back
            ' Nothing. Items past the stored ten are taken from ClsInit, so the length and item
            ' 60's name match ClsInit.
            ClsPrn.ReadInfo_PrinterLayOut(StrFolder, -1, ClsRead, ClsInit, False)
            ClsPrn.ReadInfo_PrinterSetting(StrFolder, -1, ClsReadSet, False)
            Assert.Equal(55.0!, ClsRead(4).EntryItems(1).Sng_Print_X)
            Assert.Equal(9.0!, ClsRead(4).EntryItems(4).Cls_Font.FontSize)
            Assert.Null(ClsRead(4).EntryItems(5).Str_PrintData)
            Assert.Equal(ClsInit.EntryItems.Length, ClsRead(4).EntryItems.Length)
            Assert.Equal(ClsInit.EntryItems(60).Str_ItemName, ClsRead(4).EntryItems(60).Str_ItemName)
            Assert.Same(ClsList(5), ClsRead(5))
            ' Entry 6 was Nothing and has no stored layout, yet it comes back with as many items
            ' as ClsInit.
            Assert.Equal(ClsInit.EntryItems.Length, ClsRead(6).EntryItems.Length)
            Assert.Equal("P7", ClsReadSet(7).Str_PrinterName)
        Finally
            If Directory.Exists(StrFolder) Then Directory.Delete(StrFolder, True)
        End Try
    End Sub

End Class
