<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SplashScreen1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Pic_Image = New System.Windows.Forms.PictureBox()
        Me.Lbl_Title = New System.Windows.Forms.Label()
        Me.Lbl_Version = New System.Windows.Forms.Label()
        Me.Lbl_Message = New System.Windows.Forms.Label()
        CType(Me.Pic_Image, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pic_Image
        '
        Me.Pic_Image.Location = New System.Drawing.Point(12, 12)
        Me.Pic_Image.Name = "Pic_Image"
        Me.Pic_Image.Size = New System.Drawing.Size(64, 64)
        Me.Pic_Image.TabStop = False
        '
        'Lbl_Title
        '
        Me.Lbl_Title.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Title.Location = New System.Drawing.Point(90, 16)
        Me.Lbl_Title.Name = "Lbl_Title"
        Me.Lbl_Title.Size = New System.Drawing.Size(300, 32)
        '
        'Lbl_Version
        '
        Me.Lbl_Version.Location = New System.Drawing.Point(90, 52)
        Me.Lbl_Version.Name = "Lbl_Version"
        Me.Lbl_Version.Size = New System.Drawing.Size(300, 20)
        '
        'Lbl_Message
        '
        Me.Lbl_Message.Location = New System.Drawing.Point(12, 96)
        Me.Lbl_Message.Name = "Lbl_Message"
        Me.Lbl_Message.Size = New System.Drawing.Size(378, 20)
        '
        'SplashScreen1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(402, 128)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pic_Image)
        Me.Controls.Add(Me.Lbl_Title)
        Me.Controls.Add(Me.Lbl_Version)
        Me.Controls.Add(Me.Lbl_Message)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.Pic_Image, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Pic_Image As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_Title As System.Windows.Forms.Label
    Friend WithEvents Lbl_Version As System.Windows.Forms.Label
    Friend WithEvents Lbl_Message As System.Windows.Forms.Label

End Class
