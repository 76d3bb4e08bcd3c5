Imports System.IO
Imports System.Threading

''' <summary>
''' Program settings (ReadProgramIni / WriteProgramIni / SetDefaultPgInfo), the data-folder check at start and
''' slip-number padding, each test in its own temporary folder.
''' </summary>
<Collection("Globals")>
Public Class SettingsTests
    Implements IDisposable

    ''' <summary>
    ''' Checks that settings written by WriteProgramIni come back through ReadProgramIni, and that a
    ''' client-only write changes only the client info. It also checks that reads retry a locked
    ''' file and ignore an empty one, covers the data-folder check at start, and tests the padding
    ''' SetAutoNoCount applies. Each instance gets its own GUID-named temp folder with a Data\Client
    ''' subfolder. The constructor and Dispose reset the shared module state (ClsPub_PgInfo, file
    ''' names, retry values, test data folder) so tests in the "Globals" collection do not see each
    ''' other's settings.
    ''' </summary>
    Private ReadOnly StrDir As String = Path.Combine(Path.GetTempPath(), "SettingsTests_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly StrIn2 As String = Path.Combine(StrDir, "Prog.In2")
    Private Const StrSys As String = "Prog.NSD"
    ''' <summary>
    ''' The module-wide retry values are saved here and restored in Dispose, because the lock test
    ''' changes them.
    ''' </summary>
    Private ReadOnly IntSaveRetryCount As Integer = IntPub_FileReadWriteRetryCount
    Private ReadOnly IntSaveRetryTime As Integer = IntPub_FileReadWriteRetryTime

    Public Sub New()
        ' One call creates both Data and Data\Client. The printer folder that NewPgInfo names is
        ' not created.
        Directory.CreateDirectory(Path.Combine(StrDir, "Data", "Client"))
        Mdl_Common.ClsPub_PgInfo = New ClsSystemMain.NSDPgInfo
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IntPub_FileReadWriteRetryCount = IntSaveRetryCount
        IntPub_FileReadWriteRetryTime = IntSaveRetryTime
        Mdl_Common.ClsPub_PgInfo = New ClsSystemMain.NSDPgInfo
        Mdl_Common.StrPub_ProgramIniFileName = Nothing
        Mdl_Common.StrPub_SystemIniFileName = Nothing
        NSDClass.NSD_DataFolderInfo.StrCls_TestDataFolder = Nothing
        ' A recursive delete removes everything the test wrote under its folder.
        Directory.Delete(StrDir, True)
    End Sub

    ''' <summary>Settings naming the temporary data and client folders, with non-default values in every file.</summary>
    Private Function NewPgInfo() As ClsSystemMain.NSDPgInfo
        ' Puts a non-default value into each of the three files, so each file's read-back can be
        ' checked separately.
        Dim Pg As New ClsSystemMain.NSDPgInfo
        Pg.Str_SystemDataFolder = Path.Combine(StrDir, "Data")
        Pg.Str_SystemClientDataFolder = Path.Combine(StrDir, "Data", "Client")
        Pg.Str_SystemPrinterInfoFolder = Path.Combine(StrDir, "Data", "Printer")
        Pg.Cls_SystemInfo.Bln_PgEndMsg = False
        Pg.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write = Keys.F9
        With Pg.Cls_SystemInfo.Cls_SystemCliantInfo
            .Int_StartDenpyouKind = 2
            .Int_PrintPatternNo = 3
            .Cls_DispSize.Int_DispSize = NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_LARGE
            .Cls_DispSize.Int_InputTextSize = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03
            .Cls_SystemColorInfo.Str_InputTextBackColor = "#102030"
        End With
        Return Pg
    End Function

    <Fact>
    Public Sub FullWrite_IsReadBackFromAllThreeFiles_WithColoursConverted()
        ' A full write (last argument False) takes explicit program and system file names. It is
        ' read back into the fresh ClsPub_PgInfo set up by the constructor.
        WriteProgramIni(NewPgInfo(), StrIn2, StrSys, False)

        ReadProgramIni(StrIn2, StrSys, Mdl_Common.ClsPub_PgInfo)

        With Mdl_Common.ClsPub_PgInfo
            Assert.Equal(Path.Combine(StrDir, "Data", "Printer"), .Str_SystemPrinterInfoFolder)   ' program file
            Assert.False(.Cls_SystemInfo.Bln_PgEndMsg)                                            ' system file
            Assert.Equal(Keys.F9, .Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write)
            With .Cls_SystemInfo.Cls_SystemCliantInfo                                            ' ClientInfo.NSD
                Assert.Equal(2, .Int_StartDenpyouKind)
                Assert.Equal(3, .Int_PrintPatternNo)
                Assert.Equal(NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_LARGE, .Cls_DispSize.Int_DispSize)
                Assert.Equal(NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03, .Cls_DispSize.Int_InputTextSize)
                ' "#102030" becomes R 0x10, G 0x20, B 0x30. ToArgb compares alpha as well.
                Assert.Equal(Color.FromArgb(&H10, &H20, &H30).ToArgb(), .Cls_SystemColorInfo.Color_InputTextBackColor.ToArgb())
            End With
        End With
    End Sub

    <Fact>
    Public Sub ClientOnlyWrite_ChangesOnlyClientInfo()
        Dim Pg As ClsSystemMain.NSDPgInfo = NewPgInfo()
        WriteProgramIni(Pg, StrIn2, StrSys, False)
        Pg.Str_SystemPrinterInfoFolder = "changed"
        Pg.Cls_SystemInfo.Bln_PgEndMsg = True
        Pg.Cls_SystemInfo.Cls_SystemCliantInfo.Int_StartDenpyouKind = 4
        ' The client-only write passes no file names, so it relies on StrPub_ProgramIniFileName
        ' set here.
        Mdl_Common.StrPub_ProgramIniFileName = StrIn2

        WriteProgramIni(Pg, Nothing, Nothing, True)             ' as Dialog_Option and FormClosed write

        ReadProgramIni(StrIn2, StrSys, Mdl_Common.ClsPub_PgInfo)
        ' The printer folder and end message keep the first write's values, while the start kind
        ' comes back as the new 4.
        Assert.Equal(Path.Combine(StrDir, "Data", "Printer"), Mdl_Common.ClsPub_PgInfo.Str_SystemPrinterInfoFolder)
        Assert.False(Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Bln_PgEndMsg)
        Assert.Equal(4, Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_StartDenpyouKind)
    End Sub

    <Fact>
    Public Sub LockedFile_IsRetried_ZeroLengthFileIsIgnored()
        WriteProgramIni(NewPgInfo(), StrIn2, Nothing, False)
        ' A shorter retry interval keeps the locked-file cases quick.
        IntPub_FileReadWriteRetryTime = 50

        ' Locked for the whole read with a single try: nothing is read.
        IntPub_FileReadWriteRetryCount = 1
        Using FsLock As New FileStream(StrIn2, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            ReadProgramIni(StrIn2, Nothing, Mdl_Common.ClsPub_PgInfo)
        End Using
        ' A single try against FileShare.None gets nothing, so the field keeps the Nothing of a
        ' fresh NSDPgInfo.
        Assert.Null(Mdl_Common.ClsPub_PgInfo.Str_SystemDataFolder)

        ' Released during the retries: read.
        IntPub_FileReadWriteRetryCount = 10
        ' Another thread disposes the held stream after 120 ms. With ten tries the read succeeds
        ' once the file is free, and Join makes sure the stream is gone before the assertion.
        Dim FsHeld As New FileStream(StrIn2, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
        Dim ThRelease As New Thread(Sub()
                                        Thread.Sleep(120)
                                        FsHeld.Dispose()
                                    End Sub)
        ThRelease.Start()
        ReadProgramIni(StrIn2, Nothing, Mdl_Common.ClsPub_PgInfo)
        ThRelease.Join()
        Assert.Equal(Path.Combine(StrDir, "Data"), Mdl_Common.ClsPub_PgInfo.Str_SystemDataFolder)

        ' A zero-length file leaves the settings as they were.
        File.WriteAllBytes(StrIn2, New Byte() {})
        Mdl_Common.ClsPub_PgInfo.Str_SystemDataFolder = "kept"
        ReadProgramIni(StrIn2, Nothing, Mdl_Common.ClsPub_PgInfo)
        Assert.Equal("kept", Mdl_Common.ClsPub_PgInfo.Str_SystemDataFolder)
    End Sub

    <Fact>
    Public Sub DataFolderCheck_StartGoesOnOnlyWithARegisteredFolder()
        Dim Pg As ClsSystemMain.NSDPgInfo = NewPgInfo()
        ' True for the existing Data folder; false for a path that does not exist and for Nothing.
        Assert.True(IsSetOkMainDataFolder(Pg))
        Pg.Str_SystemDataFolder = Path.Combine(StrDir, "Missing")
        Assert.False(IsSetOkMainDataFolder(Pg))
        Pg.Str_SystemDataFolder = Nothing
        Assert.False(IsSetOkMainDataFolder(Pg))

        ' Through Form1_Load: without a registered folder the code's own message is shown and the form closes.
        Using H As New MainFormHarness(BlnVal_WriteSettings:=False)
            H.ShowMainForm()
            Assert.Contains(H.Messages, Function(S) S.Contains("データ用フォルダが設定されていません"))
            Assert.True(H.FormClosed)
        End Using
    End Sub

    <Fact>
    Public Sub SetAutoNoCount_PadsSlipNumbersPerStyle_AndMasterCodesToTheirWidth()
        ' Slip numbers are counted in the "Str_No" field, with one search entry for it.
        Dim Info As New NSDDataFile.NSD_DataFileInfo With {
            .CountSpecifyFieldName = "Str_No",
            .SearchInfo = {New NSDDataFile.NSD_SEARCH_DATA_NAME_INFO("No", {"Str_No"}, True)}}
        ' Two-digit year and year-month from the current clock, as the dated styles embed them.
        Dim StrYY As String = Now.ToString("yyyy").Substring(2)
        Dim StrYYMM As String = Now.ToString("yyyyMM").Substring(2)
        ' STYLE_NO pads to 8 digits ("123" → "00000123"). Year4 splits at the hyphen into 2 + 4
        ' digits after YY, and Year5 pads to 5 after YYMM. Year6 splits into 2 + 6 digits with no
        ' date, and Year7 pads to 7 after YY.
        Dim Cases As Object()() = {
            New Object() {NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_NO, "123", "00000123"},
            New Object() {NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year4, "3-12", StrYY & "03" & "0012"},
            New Object() {NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year5, "5", StrYYMM & "00005"},
            New Object() {NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year6, "3-5", "03000005"},
            New Object() {NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year7, "5", StrYY & "0000005"}}
        For Each C As Object() In Cases
            Dim Txt As New TextBox With {.Text = CStr(C(1))}
            Dim No As New NSDSystemTable.NSDDenpyouNo_Info With {.Int_DenpyoNoStyle = CInt(C(0))}
            Assert.True(SetAutoNoCount(Info, NSDSystemTable.TableNo.Tbl_Denpyou, 0, No, Txt))
            Assert.Equal(CStr(C(2)), Txt.Text)
        Next

        ' The search bar passes its NSDTextBox boxes (SFrm_Main.NewRecordAndSearch.vb).
        Dim TxtSearch() As NSDTextBox = {New NSDTextBox With {.SetTextBox = New TextBox With {.Text = "7"}}}
        SetAutoNoCount(Info, NSDSystemTable.TableNo.Tbl_Denpyou, 0,
                       New NSDSystemTable.NSDDenpyouNo_Info With {.Int_DenpyoNoStyle = NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_NO}, TxtSearch)
        Assert.Equal("00000007", TxtSearch(0).SetTextBox.Text)

        ' Master codes: SetDefaultPgInfo lays down the widths (7 for Tbl_MtFacility).
        NSDClass.NSD_DataFolderInfo.StrCls_TestDataFolder = StrDir
        Assert.True(SetDefaultPgInfo(Mdl_Common.ClsPub_PgInfo))
        Dim TxtCode As New TextBox With {.Text = "12"}
        SetAutoNoCount(Info, NSDSystemTable.TableNo.Tbl_MtFacility, 0, Nothing, TxtCode)
        Assert.Equal("0000012", TxtCode.Text)
    End Sub
End Class
