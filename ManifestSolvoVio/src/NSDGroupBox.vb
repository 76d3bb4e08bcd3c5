Namespace NSDGroupBox
    ''' <summary>
    ''' 枠の色・太さと内側の背景色を指定できるグループボックス
    ''' （枠は見出しの高さの半分から描き、見出し文字は枠線を切って表示する）
    ''' </summary>
    Public Class NSDGroupBox
        Inherits GroupBox

        ''' <summary>
        ''' When True the frame is drawn with ControlPaint.DrawBorder3D in the Border3DStyle below,
        ''' and BorderColor, BorderWidth and BorderStyle are then ignored. When False those three
        ''' drive a flat border.
        ''' </summary>
        Private BlnCls_Border3D As Boolean = False
        Private IntCls_Border3DStyle As Border3DStyle = Border3DStyle.Adjust
        ''' <summary>
        ''' The flat border uses this one colour for all four sides.
        ''' </summary>
        Private ColorCls_BorderColor As Color = Color.White
        Private IntCls_BorderStyle As ButtonBorderStyle = ButtonBorderStyle.Solid
        ''' <summary>
        ''' The flat border uses this width on every side, passed straight to
        ''' ControlPaint.DrawBorder.
        ''' </summary>
        Private IntCls_BorderWidth As Integer = 1
        ''' <summary>
        ''' Fills only the framed area below the heading line. The strip above the frame and the
        ''' heading's own background use the control's BackColor instead.
        ''' </summary>
        Private ColorCls_GBBackColor As Color = SystemColors.Control
        Private IntCls_TextBackStyle As NSDGroupBox_TextBackStyle = NSDGroupBox_TextBackStyle.BackColor_Inherit

        ''' <summary>見出し文字の背景の種類（デザイナが設定する値）</summary>
        Public Enum NSDGroupBox_TextBackStyle
            BackColor
            BackColor_Inherit
            Background
            Color
            ControlText
            Edge
            Gradation
            GradationY
            LABEL_LIKE
            Light
            None
            Normal
            [Not]
            Solid
            SolidBack
            Thick
            _4_Line_3D
            frm_Color
            frm_none
        End Enum

        Public Sub New()
            MyBase.New()
            ' UserPaint hands all drawing to OnPaint instead of the base GroupBox.
            ' AllPaintingInWmPaint and OptimizedDoubleBuffer skip the separate background erase
            ' and draw off-screen, which avoids flicker. ResizeRedraw repaints the whole control
            ' on a resize, so the frame follows the new size.
            Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>True:3D枠で描く</summary>
        Public Property Border3D As Boolean
            Get
                Return BlnCls_Border3D
            End Get
            Set(value As Boolean)
                BlnCls_Border3D = value
                ' Every setter only stores the value and calls Invalidate, so the change shows on
                ' the next paint rather than at once.
                Me.Invalidate()
            End Set
        End Property

        ''' <summary>3D枠の種類</summary>
        Public Property Border3DStyle As Border3DStyle
            Get
                Return IntCls_Border3DStyle
            End Get
            Set(value As Border3DStyle)
                IntCls_Border3DStyle = value
                Me.Invalidate()
            End Set
        End Property

        ''' <summary>枠の色（変更すると再描画を要求する：呼び出し側は Update/Refresh で即時描画）</summary>
        Public Property BorderColor As Color
            Get
                Return ColorCls_BorderColor
            End Get
            Set(value As Color)
                ColorCls_BorderColor = value
                Me.Invalidate()
            End Set
        End Property

        ''' <summary>枠線の種類</summary>
        Public Property BorderStyle As ButtonBorderStyle
            Get
                Return IntCls_BorderStyle
            End Get
            Set(value As ButtonBorderStyle)
                IntCls_BorderStyle = value
                Me.Invalidate()
            End Set
        End Property

        ''' <summary>枠線の太さ</summary>
        Public Property BorderWidth As Integer
            Get
                Return IntCls_BorderWidth
            End Get
            Set(value As Integer)
                IntCls_BorderWidth = value
                Me.Invalidate()
            End Set
        End Property

        ''' <summary>枠の内側の背景色</summary>
        Public Property GBBackColor As Color
            Get
                Return ColorCls_GBBackColor
            End Get
            Set(value As Color)
                ColorCls_GBBackColor = value
                Me.Invalidate()
            End Set
        End Property

        ''' <summary>見出し文字の背景の種類</summary>
        Public Property TextBackStyle As NSDGroupBox_TextBackStyle
            Get
                Return IntCls_TextBackStyle
            End Get
            Set(value As NSDGroupBox_TextBackStyle)
                IntCls_TextBackStyle = value
                Me.Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Painting runs in a fixed order: measure the heading, place the frame top, fill the
        ''' interior, draw the border, then draw the heading. The heading must come last so its
        ''' background can cover the top border line where the text sits.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' An exception anywhere here ends the paint, leaving whatever had been drawn so far.
            Try
                ' This stays Size.Empty when Text is empty. Width 0 then skips the heading block,
                ' and the frame top falls back to half of Font.Height.
                Dim SizeLoc_Text As Size = Size.Empty
                If String.IsNullOrEmpty(Me.Text) = False Then
                    SizeLoc_Text = TextRenderer.MeasureText(e.Graphics, Me.Text, Me.Font)
                End If
                '枠は見出しの高さの半分から
                Dim IntLoc_Top As Integer = Math.Max(SizeLoc_Text.Height, Me.Font.Height) \ 2
                ' The frame starts halfway down the heading. For example, a measured text height
                ' of 18 and a font height of 15 give a top of 18 \ 2 = 9, so the rectangle spans y
                ' = 9 with height Height − 9.
                Dim RectLoc_Waku As New Rectangle(0, IntLoc_Top, Me.Width, Me.Height - IntLoc_Top)

                ' The interior is filled before the border is drawn, so the fill does not cover
                ' the border lines.
                Using BrushLoc_Back As New SolidBrush(ColorCls_GBBackColor)
                    e.Graphics.FillRectangle(BrushLoc_Back, RectLoc_Waku)
                End Using

                If BlnCls_Border3D Then
                    ControlPaint.DrawBorder3D(e.Graphics, RectLoc_Waku, IntCls_Border3DStyle)
                Else
                    ' The same colour, width and style are given for left, top, right and bottom,
                    ' so the flat frame is uniform.
                    ControlPaint.DrawBorder(e.Graphics, RectLoc_Waku,
                                            ColorCls_BorderColor, IntCls_BorderWidth, IntCls_BorderStyle,
                                            ColorCls_BorderColor, IntCls_BorderWidth, IntCls_BorderStyle,
                                            ColorCls_BorderColor, IntCls_BorderWidth, IntCls_BorderStyle,
                                            ColorCls_BorderColor, IntCls_BorderWidth, IntCls_BorderStyle)
                End If

                '見出し文字（背景はグループボックス外側の色で枠線を切る）
                If SizeLoc_Text.Width > 0 Then
                    ' The heading box sits at x = 6, y = 0 and has the measured text size, so its
                    ' lower half overlaps the top frame line at IntLoc_Top.
                    Dim RectLoc_Text As New Rectangle(New Point(6, 0), SizeLoc_Text)
                    ' Painting the box in BackColor erases the frame line under the text. This
                    ' makes the border appear cut by the heading.
                    Using BrushLoc_TextBack As New SolidBrush(Me.BackColor)
                        e.Graphics.FillRectangle(BrushLoc_TextBack, RectLoc_Text)
                    End Using
                    Dim ColorLoc_Text As Color = Me.ForeColor
                    ' A disabled control draws its heading in GrayText regardless of ForeColor.
                    If Me.Enabled = False Then ColorLoc_Text = SystemColors.GrayText
                    TextRenderer.DrawText(e.Graphics, Me.Text, Me.Font, RectLoc_Text, ColorLoc_Text, TextFormatFlags.Left Or TextFormatFlags.Top)
                End If
            Catch ex As Exception

            End Try
        End Sub

    End Class
End Namespace
