''' <summary>
''' A modal options dialog that lets the user pick a starting document kind and a print pattern from
''' lists borrowed from two caller-supplied combo boxes. On load it copies those lists and
''' preselects the indexes held in the shared ClsPub_PgInfo client info. OK writes the chosen
''' indexes back into that same object and passes it to WriteProgramIni before closing. Cancel
''' closes without touching it. DataClear empties both combo boxes and releases them.
''' </summary>
Public Class Dialog_Option

    ''↓ 20151120
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' An exception escaping the worker is discarded, so a click never raises an unhandled
        ' error; the worker shows its own failures.
        Try
            OK_Button_Click_Sub()
        Catch ex As Exception

        End Try

    End Sub

    ''↓ 20151120
    Private Sub OK_Button_Click_Sub()

        ' SelectedIndex is -1 when nothing is chosen. Both values are stored before
        ' WriteProgramIni runs, so they remain in the shared object even if that call throws.
        Try
            'Int_StartDenpyouKind
            ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_StartDenpyouKind = Cmb_DenpyouKind.SelectedIndex
            'Int_PrintPatternNo
            ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_PrintPatternNo = Cmb_PrintPattern.SelectedIndex

            ' If this throws, the catch shows the message and the dialog stays open, because
            ' DialogResult is not yet set.
            WriteProgramIni(ClsPub_PgInfo, Nothing, Nothing, True)

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''↓ 20151120
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Try
            Cancel_Button_Click_Sub()
        Catch ex As Exception

        End Try

    End Sub

    ''↓ 20151120
    Private Sub Cancel_Button_Click_Sub()

        ' The shared client info is left unchanged.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Dim Cls_DenpyouComboBox As ComboBox = Nothing
    ''' <summary>
    ''' This must be set before the form loads. While it is Nothing, Cmb_DenpyouKind is not
    ''' refilled.
    ''' </summary>
    Public Property DenpyouComboBox() As ComboBox
        Get
            Return Cls_DenpyouComboBox
        End Get
        Set(ByVal value As ComboBox)
            Cls_DenpyouComboBox = value
        End Set
    End Property

    Dim Cls_PrintPatternComboBox As ComboBox = Nothing
    Public Property PrintPatternComboBox() As ComboBox
        Get
            Return Cls_PrintPatternComboBox
        End Get
        Set(ByVal value As ComboBox)
            Cls_PrintPatternComboBox = value
        End Set
    End Property

    '↓20160125
    Private Sub Dialog_Option_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            Dim Intx As Integer

            '起動時の伝票種類
            If Cls_DenpyouComboBox IsNot Nothing Then
                With Cmb_DenpyouKind
                    .Items.Clear()
                    ' Items are copied one by one, so indexes match the source. For example, with
                    ' 3 source items and a stored index of 5, the SelectedIndex assignment throws,
                    ' and the print-pattern block below is skipped.
                    For Intx = 0 To Cls_DenpyouComboBox.Items.Count - 1
                        .Items.Add(Cls_DenpyouComboBox.Items(Intx))
                    Next
                    .DisplayMember = Cls_DenpyouComboBox.DisplayMember
                    .SelectedIndex = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_StartDenpyouKind
                End With
            End If

            '起動時の印刷パターンNO
            If Cls_PrintPatternComboBox IsNot Nothing Then
                With Cmb_PrintPattern
                    .Items.Clear()
                    For Intx = 0 To Cls_PrintPatternComboBox.Items.Count - 1
                        .Items.Add(Cls_PrintPatternComboBox.Items(Intx))
                    Next
                    .DisplayMember = Cls_PrintPatternComboBox.DisplayMember
                    .SelectedIndex = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_PrintPatternNo
                End With
            End If

        Catch ex As Exception
        End Try

    End Sub
    '↑20160125

    ''↓20160125------------------------
    ''' <summary>
    ''' データクリア
    ''' </summary>
    Public Function DataClear() As Boolean
        ' No path sets the result to True.
        DataClear = False

        Try

            If Cmb_DenpyouKind IsNot Nothing Then
                Cmb_DenpyouKind.Items.Clear()
                ' A later call finds both fields Nothing and does nothing.
                Cmb_DenpyouKind = Nothing
            End If
            If Cmb_PrintPattern IsNot Nothing Then
                Cmb_PrintPattern.Items.Clear()
                Cmb_PrintPattern = Nothing
            End If

        Catch ex As Exception
        End Try

    End Function
    ''↑20160125------------------------

End Class
