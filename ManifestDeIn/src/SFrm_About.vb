''' <summary>
''' ヘルプ > バージョン情報: the program's name, version and copyright.
''' </summary>
Public Class SFrm_About
    Inherits Form

    Private Lbl_Product As New Label
    Private Lbl_Version As New Label
    Private Lbl_Copyright As New Label
    Private Btn_OK As New Button

    Public Sub New()
        Me.Text = "バージョン情報"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        ' The controls below are placed by fixed bounds inside this 360 by 140 client area, with
        ' OK at the lower right.
        Me.ClientSize = New Size(360, 140)

        Lbl_Product.SetBounds(16, 16, 330, 24)
        Lbl_Product.Font = New Font(Me.Font, FontStyle.Bold)
        Lbl_Version.SetBounds(16, 44, 330, 20)
        Lbl_Copyright.SetBounds(16, 68, 330, 20)
        Btn_OK.SetBounds(264, 100, 80, 26)
        Btn_OK.Text = "OK"
        ' The button closes the dialog with OK, and as both accept and cancel button it is also
        ' clicked by Enter and by Esc.
        Btn_OK.DialogResult = DialogResult.OK
        Me.AcceptButton = Btn_OK
        Me.CancelButton = Btn_OK
        Me.Controls.AddRange(New Control() {Lbl_Product, Lbl_Version, Lbl_Copyright, Btn_OK})

        With My.Application.Info
            Lbl_Product.Text = .ProductName
            Lbl_Version.Text = "Version " & .Version.ToString()
            Lbl_Copyright.Text = .Copyright
        End With
    End Sub

End Class
