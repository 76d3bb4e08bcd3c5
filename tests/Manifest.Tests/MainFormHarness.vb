Imports System.IO
Imports System.Reflection

''' <summary>
''' Test helper for trying the main window. Use it from tests in the "Globals" collection:
'''
'''   Using H As New MainFormHarness()          ' temp folders, settings file, verified licence, answered messages
'''       Dim Frm As SFrm_Main = H.ShowMainForm() ' Form1_Load runs
'''       H.Pump(200)
'''       Assert.True(H.LoadCompleted)          ' Form1_Load reached BlnCls_Start = True
'''       H.Screenshot("/tmp/x.png")
'''   End Using                                 ' closes the form, restores the globals, deletes the folder
'''
''' NSD_DataFolderInfo is pointed at a temporary folder and the program settings file is written there as the
''' KanriIn stand-in writes it, so no test touches the user's folders. Message boxes are answered by Answer
''' (default: OK / Yes / Cancel) and recorded in Messages; a key dialog (SFrm_RegKeyInput) that opens is closed
''' and counted in RegKeyDialogCount.
''' </summary>
Friend Class MainFormHarness
    Implements IDisposable

    Public ReadOnly RootFolder As String
    Public ReadOnly AppDataFolder As String
    Public ReadOnly DataFolder As String
    Public ReadOnly ClientDataFolder As String
    Public ReadOnly PrinterInfoFolder As String
    Public ReadOnly Messages As New List(Of String)
    Public RegKeyDialogCount As Integer = 0
    Public Form As SFrm_Main = Nothing

    ''' <summary>Answers each message box; the default answers OK, Yes or Cancel.</summary>
    Public Answer As Func(Of String, MessageBoxButtons, DialogResult) = AddressOf DefaultAnswer

    Private ReadOnly TmrDialogWatch As Timer

    ''' <param name="BlnVal_Registered">True: the test's own verified licence state (the form loads past the check).</param>
    ''' <param name="BlnVal_WriteSettings">True: register the data folder (program settings file) as KanriIn does.</param>
    Public Sub New(Optional ByVal BlnVal_Registered As Boolean = True, Optional ByVal BlnVal_WriteSettings As Boolean = True)
        RootFolder = Path.Combine(Path.GetTempPath(), "ManifestTest_" & Guid.NewGuid().ToString("N"))
        AppDataFolder = Path.Combine(RootFolder, "AppData")
        DataFolder = Path.Combine(RootFolder, "Data")
        ClientDataFolder = Path.Combine(DataFolder, "Client")
        PrinterInfoFolder = Path.Combine(DataFolder, "PrinterInfo")
        Directory.CreateDirectory(AppDataFolder)

        NSDClass.NSD_DataFolderInfo.StrCls_TestDataFolder = AppDataFolder
        Mdl_Msg.FncPub_TestMsgAnswer = AddressOf OnMessage
        Mdl_RegKey.SetTestRegistered(BlnVal_Registered)
        Mdl_Common.BlnPub_ResetStarting = False
        Mdl_Common.StrPub_LicenseFileName = Nothing
        Mdl_Common.ClsPub_PgInfo = New ClsSystemMain.NSDPgInfo
        Mdl_Common.ClsPub_DenpyouStyleInfo = New ClsSystemMain.NSDDenpyouStyleInfo

        If BlnVal_WriteSettings Then
            WriteSettings()
        End If

        TmrDialogWatch = New Timer With {.Interval = 50}
        AddHandler TmrDialogWatch.Tick, AddressOf OnDialogWatch
        TmrDialogWatch.Start()
    End Sub

    ''' <summary>Writes the program settings file naming the data folders (as the KanriIn stand-in does).</summary>
    Public Sub WriteSettings()
        Directory.CreateDirectory(DataFolder)
        Directory.CreateDirectory(ClientDataFolder)
        Directory.CreateDirectory(PrinterInfoFolder)
        Dim ClsPgInfo As New ClsSystemMain.NSDPgInfo
        Mdl_Common.ClsPub_PgInfo = ClsPgInfo
        SetDefaultPgInfo(Mdl_Common.ClsPub_PgInfo)        ' file names StrPub_ProgramIniFileName / StrPub_SystemIniFileName
        With Mdl_Common.ClsPub_PgInfo
            .Str_SystemDataFolder = DataFolder
            .Str_SystemClientDataFolder = ClientDataFolder
            .Str_SystemPrinterInfoFolder = PrinterInfoFolder
        End With
        WriteProgramIni(Mdl_Common.ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, False)
        Mdl_Common.ClsPub_PgInfo = New ClsSystemMain.NSDPgInfo
    End Sub

    ''' <summary>Creates SFrm_Main and shows it (Form1_Load runs), then pumps events briefly.</summary>
    Public Function ShowMainForm() As SFrm_Main
        Form = New SFrm_Main()
        Form.Show()
        Pump(100)
        Return Form
    End Function

    ''' <summary>True when Form1_Load ran to its end (BlnCls_Start = True).</summary>
    Public ReadOnly Property LoadCompleted As Boolean
        Get
            If Form Is Nothing Then Return False
            Dim Fld As FieldInfo = GetType(SFrm_Main).GetField("BlnCls_Start", BindingFlags.Instance Or BindingFlags.NonPublic)
            Return CBool(Fld.GetValue(Form))
        End Get
    End Property

    ''' <summary>True when the main form has been closed.</summary>
    Public ReadOnly Property FormClosed As Boolean
        Get
            Return Form Is Nothing OrElse Form.IsDisposed OrElse Form.Visible = False
        End Get
    End Property

    ''' <summary>Processes window events for about IntVal_Milliseconds.</summary>
    Public Sub Pump(Optional ByVal IntVal_Milliseconds As Integer = 100)
        Dim Sw As Stopwatch = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Sw.ElapsedMilliseconds < IntVal_Milliseconds
    End Sub

    ''' <summary>Saves a picture of the whole display (import -window root), or of the form when that fails.</summary>
    Public Sub Screenshot(ByVal StrVal_PngPath As String)
        Pump(50)
        Try
            Dim Psi As New ProcessStartInfo("import", "-window root """ & StrVal_PngPath & """") With {.UseShellExecute = False}
            Using P As Process = Process.Start(Psi)
                P.WaitForExit(10000)
                If P.ExitCode = 0 AndAlso File.Exists(StrVal_PngPath) Then Exit Sub
            End Using
        Catch ex As Exception
        End Try
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then
            Using Bmp As New Bitmap(Math.Max(Form.Width, 1), Math.Max(Form.Height, 1))
                Form.DrawToBitmap(Bmp, New Rectangle(0, 0, Bmp.Width, Bmp.Height))
                Bmp.Save(StrVal_PngPath, Imaging.ImageFormat.Png)
            End Using
        End If
    End Sub

    Private Function OnMessage(ByVal StrVal_Msg As String, ByVal IntVal_Buttons As MessageBoxButtons) As DialogResult
        Messages.Add(StrVal_Msg)
        Return Answer(StrVal_Msg, IntVal_Buttons)
    End Function

    Public Shared Function DefaultAnswer(ByVal StrVal_Msg As String, ByVal IntVal_Buttons As MessageBoxButtons) As DialogResult
        Select Case IntVal_Buttons
            Case MessageBoxButtons.YesNo, MessageBoxButtons.YesNoCancel
                Return DialogResult.Yes
            Case MessageBoxButtons.RetryCancel
                Return DialogResult.Cancel
            Case MessageBoxButtons.AbortRetryIgnore
                Return DialogResult.Ignore
            Case Else
                Return DialogResult.OK
        End Select
    End Function

    Private Sub OnDialogWatch(sender As Object, e As EventArgs)
        For Each Frm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If TypeOf Frm Is SFrm_RegKeyInput AndAlso Frm.Visible Then
                RegKeyDialogCount += 1
                Frm.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Form IsNot Nothing AndAlso Not Form.IsDisposed Then
                Form.Close()
                Pump(50)
                Form.Dispose()
            End If
        Catch ex As Exception
        End Try
        TmrDialogWatch.Stop()
        TmrDialogWatch.Dispose()
        Mdl_Msg.FncPub_TestMsgAnswer = Nothing
        Mdl_RegKey.SetTestRegistered(False)
        NSDClass.NSD_DataFolderInfo.StrCls_TestDataFolder = Nothing
        Mdl_Common.ClsPub_PgInfo = New ClsSystemMain.NSDPgInfo
        Mdl_Common.ClsPub_DenpyouStyleInfo = New ClsSystemMain.NSDDenpyouStyleInfo
        Mdl_Common.StrPub_ProgramIniFileName = Nothing
        Mdl_Common.StrPub_SystemIniFileName = Nothing
        Try
            Directory.Delete(RootFolder, True)
        Catch ex As Exception
        End Try
    End Sub
End Class
