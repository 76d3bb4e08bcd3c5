Imports System.IO

''' <summary>
''' The registration-key check at start stays in force: no key passes, the key dialog counts wrong keys and
''' closes at its limit, and the main form goes on only with the test's own verified state.
''' </summary>
<Collection("Globals")>
Public Class LicenceTests

    <Fact>
    Public Sub WrongKey_IsRefusedAndCounted_AndTheRetryLimitClosesTheDialog()
        Dim Messages As New List(Of String)
        Mdl_Msg.FncPub_TestMsgAnswer = Function(S, B)
                                           Messages.Add(S)
                                           Return DialogResult.OK
                                       End Function
        IntPub_RegKeyRetryCount = 0
        IntPub_RegKeyRetryMaxCount = 0                      ' the dialog makes it 3
        Try
            Using Dlg As New SFrm_RegKeyInput
                Dlg.Show()
                Application.DoEvents()
                Dlg.Text1.Text = "abcd-efgh-ijkl"
                Dlg._Command1_0.PerformClick()
                Assert.Equal(1, IntPub_RegKeyRetryCount)
                Assert.Contains("レジストリキーが違います", Messages.Last())
                Assert.True(Dlg.Visible)
                Assert.False(Dlg.Frm1.Visible)                 ' the registration page is not reached

                Dlg._Command1_0.PerformClick()
                Dlg._Command1_0.PerformClick()
                Application.DoEvents()
                Assert.Equal(3, IntPub_RegKeyRetryCount)
                Assert.Contains("レジストリキー登録を中止します", Messages.Last())
                Assert.True(Dlg.IsDisposed OrElse Not Dlg.Visible)
            End Using
        Finally
            Mdl_Msg.FncPub_TestMsgAnswer = Nothing
            IntPub_RegKeyRetryCount = 0
        End Try
    End Sub

    <Fact>
    Public Sub WithoutVerifiedRegistration_KeyDialogOpens_PriorityIsZero_AndTheMainFormCloses()
        Using H As New MainFormHarness(BlnVal_Registered:=False)
            ' A stored registration does not pass either.
            Dim Serializer As New Xml.Serialization.XmlSerializer(GetType(Mdl_RegKey.NSD_RegKeyInfo))
            Using Fs As New FileStream(Path.Combine(H.AppDataFolder, "RegKey.NSD"), FileMode.Create)
                Serializer.Serialize(Fs, New Mdl_RegKey.NSD_RegKeyInfo With {.Str_RegKey = "abcd", .Str_RegCode = "1234", .Str_Name = "Test Co."})
            End Using

            H.ShowMainForm()

            Assert.Equal(1, H.RegKeyDialogCount)
            Assert.Equal(0, ClsPub_PG_RUN_INFO.Int32_Priority01)
            Assert.Contains(H.Messages, Function(S) S.Contains("簡易版"))
            Assert.True(H.FormClosed)
        End Using
    End Sub

    <Fact>
    Public Sub WithTheTestsVerifiedState_Form1LoadGoesPastTheLicenceCheck()
        Mdl_Common.ClsPub_Table = Nothing
        Using H As New MainFormHarness(BlnVal_Registered:=True)
            H.ShowMainForm()

            Assert.Equal(0, H.RegKeyDialogCount)
            Assert.True(ClsPub_PG_RUN_INFO.Int32_Priority01 >= 2)
            Assert.DoesNotContain(H.Messages, Function(S) S.Contains("簡易版"))
            Assert.NotNull(Mdl_Common.ClsPub_Table)          ' set on the line after the check
        End Using
    End Sub
End Class
