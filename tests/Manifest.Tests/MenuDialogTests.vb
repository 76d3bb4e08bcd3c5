''' <summary>
''' The main window's menus and dialogs whose results are settings: they must be written and be in force
''' at the next start.
''' </summary>
<Collection("Globals")>
Public Class MenuDialogTests

    ''' <summary>
    ''' Builds a fresh NSDPgInfo and fills it from the program and system ini files. Each check
    ''' below therefore reads what the menus and dialogs wrote to disk, not what the open form
    ''' holds.
    ''' </summary>
    Private Shared Function ReadClientInfo(ByVal H As MainFormHarness) As ClsSystemMain.NSDPgSystemCliantInfo
        Dim ClsPgInfo As New ClsSystemMain.NSDPgInfo
        ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsPgInfo)
        Return ClsPgInfo.Cls_SystemInfo.Cls_SystemCliantInfo
    End Function

    <Fact>
    Public Sub OptionsAndWindowPosition_AreInForceAtTheNextStart()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = H.ShowMainForm()
            Assert.True(H.LoadCompleted)

            ' The dialog is handed the main form's own combo boxes. The checks after the reopen
            ' expect its OK to have carried indexes 2 and 3 into the stored settings.
            Using Dlg As New Dialog_Option
                Dlg.DenpyouComboBox = Frm.Cmb_DenpyouKind
                Dlg.PrintPatternComboBox = Frm.Cmb_PrintPattern
                Dlg.Show()
                H.Pump(50)
                Dlg.Cmb_DenpyouKind.SelectedIndex = 2
                Dlg.Cmb_PrintPattern.SelectedIndex = 3
                Dlg.OK_Button.PerformClick()
            End Using
            Frm.Cmb_SearchKeyName.SelectedIndex = 1
            Frm.Location = New Point(Frm.Left + 31, Frm.Top + 17)
            ' The location is read back after the move rather than computed, so the later equality
            ' compares against whatever position the form actually took.
            Dim PtMoved As Point = Frm.Location
            ' Nothing is asserted on this form. Every check runs on the one returned by the second
            ' ShowMainForm, so the values must come back through the next start.
            Frm.Close()
            H.Pump(100)

            Frm = H.ShowMainForm()
            Assert.True(H.LoadCompleted)
            Assert.Equal(2, Frm.Cmb_DenpyouKind.SelectedIndex)
            Assert.Equal(3, Frm.Cmb_PrintPattern.SelectedIndex)
            Assert.Equal(1, Frm.Cmb_SearchKeyName.SelectedIndex)
            Assert.Equal(PtMoved, Frm.Location)
        End Using
    End Sub

    <Fact>
    Public Sub ColourDialogTextSizeAndScreenSizeMenus_AreWrittenToTheClientSettings()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = H.ShowMainForm()
            Assert.True(H.LoadCompleted)

            Using Dlg As New Dialog_Color
                Dlg.Show()
                Dlg.Btn_Color(0).BackColor = Color.FromArgb(&H12, &H34, &H56)
                Dlg.OK_Button.PerformClick()
            End Using
            ' With the first colour button set to RGB &H12, &H34, &H56, the test expects the file
            ' to hold the hex string "#123456".
            Assert.Equal("#123456", ReadClientInfo(H).Cls_SystemColorInfo.Str_InputTextBackColor)

            Frm.TSMI_InputTxtSize_04.PerformClick()
            ' The test expects the fourth text-size menu item to be stored as SIZE_03.
            Assert.Equal(NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03, ReadClientInfo(H).Cls_DispSize.Int_InputTextSize)

            ' Yes to the change, No to the restart: the size is written for the next start.
            H.Answer = Function(StrMsg, Buttons) If(StrMsg.Contains("再起動します。"), DialogResult.No, DialogResult.Yes)
            ' Because the restart prompt is answered No, this check passes only if STATE_LARGE was
            ' already written when the menu handler returned.
            Frm.TSMI_Size_Large.PerformClick()
            Assert.Equal(NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_LARGE, ReadClientInfo(H).Cls_DispSize.Int_DispSize)
        End Using
    End Sub

    ''' <summary>ヘルプ > バージョン情報 shows the program's version in a modal box.</summary>
    <Fact>
    Public Sub VersionMenu_ShowsTheProgramsVersion()
        Using H As New MainFormHarness()
            Dim Frm As SFrm_Main = H.ShowMainForm()
            Assert.True(H.LoadCompleted)
            Dim StrShown As String = Nothing
            ' A modal box blocks PerformClick until it closes. A 50 ms form timer, whose Tick
            ' still runs inside the modal loop, finds the visible SFrm_About, collects its label
            ' texts and closes it.
            Using Tmr As New Timer With {.Interval = 50}
                AddHandler Tmr.Tick, Sub()
                                         Dim Dlg As SFrm_About = Application.OpenForms.OfType(Of SFrm_About)().FirstOrDefault(Function(F) F.Visible)
                                         If Dlg Is Nothing Then Exit Sub
                                         ' The timer is stopped before the dialog is read and
                                         ' closed, so a later tick cannot act on it again.
                                         Tmr.Stop()
                                         StrShown = String.Join(" ", Dlg.Controls.OfType(Of Label)().Select(Function(L) L.Text))
                                         Dlg.Close()
                                     End Sub
                Tmr.Start()
                Frm.ToolStripMenuItem2.PerformClick()
            End Using
            Assert.Contains("Version " & GetType(SFrm_Main).Assembly.GetName().Version.ToString(), StrShown)
        End Using
    End Sub

End Class
