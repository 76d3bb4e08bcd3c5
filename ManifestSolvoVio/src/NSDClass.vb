Partial Public Class NSDClass
    ''' <summary>
    ''' 計算・変換用クラス
    ''' </summary>
    Public Class NSD_CalcInfo
        '**************************************************************
        '機能） 文字列をBoolean値に変換する
        '
        '返り値） True:"True"(大小文字区別なし)、0以外の数値　False:それ以外(未設定を含む)
        '
        Public Function CBoolean(ByVal StrVal_Value As String) As Boolean
            ' Starts as False, so empty, Nothing and unparsable text all return False.
            Dim BlnResult As Boolean = False
            Try
                If String.IsNullOrEmpty(StrVal_Value) = False Then
                    ' Trimming also helps IsNumeric, so " 1 " counts as numeric.
                    StrVal_Value = StrVal_Value.Trim
                    ' TryParse accepts "True" and "False" in any letter case. When it fails,
                    ' BlnResult is False and numeric text decides instead: "0" or "0.00" gives
                    ' False, while "-1" or "2.5" gives True.
                    If Boolean.TryParse(StrVal_Value, BlnResult) = False AndAlso IsNumeric(StrVal_Value) Then
                        ' Text that IsNumeric accepts but Decimal cannot hold, such as "1E+40",
                        ' makes CDec throw, and the Catch returns False.
                        BlnResult = (CDec(StrVal_Value) <> 0)
                    End If
                End If
            Catch ex As Exception
                BlnResult = False
            End Try
            Return BlnResult
        End Function
    End Class

    ''' <summary>
    ''' コンボボックスと、そのフォーカス時に枠の色を変えるグループボックスの組
    ''' </summary>
    Public Class NSD_Combobox_Info
        Implements IDisposable
        Public Cls_Cmb As ComboBox
        Public Cls_BColorChangeCtrl As NSDGroupBox.NSDGroupBox

        '引数） ObjVal_TabControl : 所属タブコントロール（保持しない）
        Public Sub New(ByVal ClsVal_Cmb As ComboBox, ByVal ObjVal_ParentBColorChange As Object, ByVal ObjVal_TabControl As Object)
            Cls_Cmb = ClsVal_Cmb
            ' TryCast leaves Cls_BColorChangeCtrl as Nothing when the parent is not an
            ' NSDGroupBox, instead of throwing.
            Cls_BColorChangeCtrl = TryCast(ObjVal_ParentBColorChange, NSDGroupBox.NSDGroupBox)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Dispose only drops the references. Neither the ComboBox nor the group box is
            ' disposed here.
            Cls_Cmb = Nothing
            Cls_BColorChangeCtrl = Nothing
        End Sub
    End Class

    ''' <summary>
    ''' コントロール表示用の共通情報
    ''' </summary>
    Public Class NSD_ControlInfo
        '**************************************************************
        '機能） コンボボックスのドロップダウンボタンと同じ絵を作成する
        '
        '返り値） ボタンの背景イメージ（一覧ボタン 17×18 の大きさ）
        '
        Public Function GetDropDownComboButtonImage() As Bitmap
            Dim BmpResult As Bitmap = Nothing
            Try
                ' The image is 17 pixels wide and 18 high.
                BmpResult = New Bitmap(17, 18)
                ' Using disposes only the Graphics. The returned bitmap belongs to the caller, who
                ' must dispose it.
                Using GraLoc As Graphics = Graphics.FromImage(BmpResult)
                    ControlPaint.DrawComboButton(GraLoc, New Rectangle(0, 0, BmpResult.Width, BmpResult.Height), ButtonState.Normal)
                End Using
            Catch ex As Exception
                ' On failure, the partly built bitmap is released and Nothing is returned, so
                ' callers need to check for Nothing.
                If BmpResult IsNot Nothing Then BmpResult.Dispose()
                BmpResult = Nothing
            End Try
            Return BmpResult
        End Function
    End Class

    ''' <summary>
    ''' 画面サイズ（標準/中/大）：フォームの全コントロールの初期位置・大きさ・フォントを保持し、
    ''' 指定の倍率で並べ直す
    ''' </summary>
    Public Class NSD_ControlStateInfo
        Implements IDisposable

        ''' <summary>画面サイズ</summary>
        Public Enum NSD_CONTROL_STATE_STYLE
            ''' <summary>
            ''' GetStateRate turns these into factors. Any value outside the three falls back to
            ''' 1.0.
            ''' </summary>
            STATE_NORMAL = 0
            STATE_MIDDLE = 1
            STATE_LARGE = 2
        End Enum

        ''' <summary>1コントロールの初期状態</summary>
        Private Class NSD_ControlState
            Public Ctrl As Control
            Public Rect_Bounds As Rectangle
            ''' <summary>
            ''' Holds the font read at capture time. Because SetStateStyle assigns new Font objects
            ''' and never touches this one, every later scale starts from the unscaled base.
            ''' </summary>
            Public Fnt_Font As Font
        End Class

        ''' <summary>
        ''' Nothing until GetInitState runs. Until then SetStateStyle returns without doing
        ''' anything.
        ''' </summary>
        Private Cls_Form As Form = Nothing
        ''' <summary>
        ''' Unscaled client size used as the base on every call, so switching STATE_LARGE to
        ''' STATE_MIDDLE gives 1.25 of the original, not of the enlarged size.
        ''' </summary>
        Private Size_FormClient As Size
        ''' <summary>
        ''' Filled depth-first, parent before its children. SetStateStyle relies on this order.
        ''' </summary>
        Private Cls_StateList As New List(Of NSD_ControlState)
        ''' <summary>
        ''' Controls listed here are repositioned but keep their size and font, and everything
        ''' nested inside them is left untouched.
        ''' </summary>
        Private Cls_NotSizeChangeList As New List(Of Control)

        '**************************************************************
        '機能） 画面サイズの倍率（標準 1、中 1.25、大 1.5）
        '
        Private Shared Function GetStateRate(ByVal IntVal_Style As NSD_CONTROL_STATE_STYLE) As Single
            ' For example, STATE_MIDDLE on a 400×300 client gives 500×375.
            Select Case IntVal_Style
                Case NSD_CONTROL_STATE_STYLE.STATE_MIDDLE
                    Return 1.25!
                Case NSD_CONTROL_STATE_STYLE.STATE_LARGE
                    Return 1.5!
                Case Else
                    Return 1.0!
            End Select
        End Function

        '**************************************************************
        '機能） フォームと全コントロール（子を含む）の初期状態を取得する
        '
        Public Sub GetInitState(ByVal ClsVal_Form As Form)
            Try
                ' Calling again replaces the baseline with the form's current state. If the form
                ' is already scaled, that scaled state becomes the new 1.0.
                Cls_Form = ClsVal_Form
                ' Cls_NotSizeChangeList is not cleared here, so its registrations survive a
                ' re-capture.
                Cls_StateList.Clear()
                Size_FormClient = ClsVal_Form.ClientSize
                AddCtrlState(ClsVal_Form)
            Catch ex As Exception

            End Try
        End Sub

        Private Sub AddCtrlState(ByVal CtrlVal_Parent As Control)
            ' Each child is recorded right before its own children. For a Panel holding a TextBox,
            ' the list gets the Panel and then the TextBox.
            For Each CtrlLoc As Control In CtrlVal_Parent.Controls
                Dim ClsLoc_State As New NSD_ControlState
                ClsLoc_State.Ctrl = CtrlLoc
                ClsLoc_State.Rect_Bounds = CtrlLoc.Bounds
                ' Control.Font returns the inherited font when the control sets none. The
                ' effective font is therefore recorded, and later assigned explicitly to every
                ' control.
                ClsLoc_State.Fnt_Font = CtrlLoc.Font
                Cls_StateList.Add(ClsLoc_State)
                AddCtrlState(CtrlLoc)
            Next
        End Sub

        '**************************************************************
        '機能） サイズ変更を行わないコントロールを追加する（位置のみ倍率に合わせ、大きさ・文字・中のコントロールはそのまま）
        '
        Public Sub AddNotSizeChangeCtrl(ByVal CtrlVal_Control As NumericUpDown)
            Try
                ' Contains prevents duplicates and Nothing is ignored. Only NumericUpDown controls
                ' can be registered.
                If CtrlVal_Control IsNot Nothing AndAlso Cls_NotSizeChangeList.Contains(CtrlVal_Control) = False Then
                    Cls_NotSizeChangeList.Add(CtrlVal_Control)
                End If
            Catch ex As Exception

            End Try
        End Sub

        '**************************************************************
        '機能） 画面サイズを設定する（初期状態に倍率を掛けて位置・大きさ・フォントを設定）
        '
        Public Sub SetStateStyle(ByVal IntVal_Style As NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE)
            Dim SngLoc_Rate As Single
            Try
                If Cls_Form Is Nothing Then Exit Sub
                SngLoc_Rate = GetStateRate(IntVal_Style)

                ' CInt rounds to the nearest integer, with halves going to even. For example, a
                ' width of 301 at 1.25 is 376.25, which becomes 376.
                Cls_Form.ClientSize = New Size(CInt(Size_FormClient.Width * SngLoc_Rate), CInt(Size_FormClient.Height * SngLoc_Rate))
                '親から順に設定する（取得順）
                For Each ClsLoc_State As NSD_ControlState In Cls_StateList
                    ' The Try is per control, so one failing control does not stop the rest of the
                    ' list.
                    Try
                        With ClsLoc_State
                            Dim RectLoc As Rectangle = .Rect_Bounds
                            ' Location is always scaled from the stored unscaled bounds. For
                            ' example, X = 10 at rate 1.5 gives 15.
                            Dim PntLoc As New Point(CInt(RectLoc.X * SngLoc_Rate), CInt(RectLoc.Y * SngLoc_Rate))
                            ' Parents come earlier in the list and get the enlarged font first. A
                            ' registered control that only inherited its font would take on that
                            ' larger size unless its captured font is assigned back here.
                            If Cls_NotSizeChangeList.Contains(.Ctrl) Then
                                '親から受け継ぐ文字も元のまま
                                .Ctrl.Font = .Fnt_Font
                                .Ctrl.Bounds = New Rectangle(PntLoc, RectLoc.Size)
                            ' IsNotSizeChangeChild walks the whole parent chain, so controls
                            ' nested at any depth under a registered control are skipped.
                            ElseIf .Ctrl.Parent IsNot Nothing AndAlso IsNotSizeChangeChild(.Ctrl.Parent) Then
                                'サイズ変更を行わないコントロールの中はそのまま
                            Else
                                ' The new size is the captured size times the rate, in the
                                ' captured unit; for example, 9pt at 1.25 gives 11.25pt. Family,
                                ' style, unit and character set are kept.
                                .Ctrl.Font = New Font(.Fnt_Font.FontFamily, .Fnt_Font.Size * SngLoc_Rate, .Fnt_Font.Style, .Fnt_Font.Unit, .Fnt_Font.GdiCharSet)
                                'タブページの位置・大きさはタブコントロールが決める
                                If Not TypeOf .Ctrl Is TabPage Then
                                    ' Width and height are scaled like the location. For example,
                                    ' a 120×23 box at 1.5 becomes 180×35 (34.5 rounds to the even
                                    ' 34? no: CInt(34.5) is 34), so heights ending in .5 round to
                                    ' even.
                                    .Ctrl.Bounds = New Rectangle(PntLoc, New Size(CInt(RectLoc.Width * SngLoc_Rate), CInt(RectLoc.Height * SngLoc_Rate)))
                                End If
                            End If
                        End With
                    Catch ex As Exception

                    End Try
                Next
            Catch ex As Exception

            End Try
        End Sub

        'サイズ変更を行わないコントロール（またはその中）か
        Private Function IsNotSizeChangeChild(ByVal CtrlVal_Control As Control) As Boolean
            ' Starts at the given control itself and walks up through its parents. It returns True
            ' for a registered control and for anything nested inside one.
            Dim CtrlLoc As Control = CtrlVal_Control
            Do While CtrlLoc IsNot Nothing
                If Cls_NotSizeChangeList.Contains(CtrlLoc) Then Return True
                CtrlLoc = CtrlLoc.Parent
            Loop
            Return False
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Only the lists and the form reference are cleared. Controls and fonts are not
            ' disposed.
            Cls_StateList.Clear()
            Cls_NotSizeChangeList.Clear()
            Cls_Form = Nothing
        End Sub
    End Class
    ''' <summary>
    ''' The per-user folder of the program, where its program settings file (.In2) lives:
    ''' the user's application data folder + StrCls_ProductFolder.
    ''' </summary>
    Public Class NSD_DataFolderInfo
        Implements IDisposable

        '製品のフォルダ名（アプリケーションデータフォルダの下）
        Private Const StrCls_ProductFolder As String = "NSD\Manifest"

        ''' <summary>
        ''' Set by tests only: when set, this folder is used in place of the user's folder.
        ''' </summary>
        Friend Shared StrCls_TestDataFolder As String = Nothing

        Public Sub Dispose() Implements IDisposable.Dispose
            '開放する資源はない
        End Sub

        '**************************************************************
        '機能） プログラム設定フォルダの取得
        '
        '返り値） フォルダ名（最後の区切り文字なし）
        '
        '機能説明) BlnVal_Create が True ならフォルダがなければ作成する。
        '
        Public Function GetDataFolder(ByVal BlnVal_Create As Boolean) As String
            ' Stays Nothing if building the path throws, and that Nothing is returned.
            Dim StrResult As String = Nothing

            Try
                ' A non-empty test folder always wins over the user's folder.
                If String.IsNullOrEmpty(StrCls_TestDataFolder) = False Then
                    StrResult = StrCls_TestDataFolder
                Else
                    ' The constant is written with backslashes. Replacing them with the platform
                    ' separator keeps the path valid where the separator differs, giving
                    ' <ApplicationData>\NSD\Manifest.
                    StrResult = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), _
                                                       StrCls_ProductFolder.Replace("\"c, System.IO.Path.DirectorySeparatorChar))
                End If
                ' Strips trailing separators so callers can append one themselves. For example, a
                ' test folder "C:\tmp\" becomes "C:\tmp". Only DirectorySeparatorChar is trimmed,
                ' not the alternate separator.
                StrResult = StrResult.TrimEnd(System.IO.Path.DirectorySeparatorChar)

                ' CreateDirectory also creates missing parent folders. If creation fails, the
                ' exception is swallowed and the path is still returned.
                If BlnVal_Create = True AndAlso System.IO.Directory.Exists(StrResult) = False Then
                    System.IO.Directory.CreateDirectory(StrResult)
                End If
            Catch ex As Exception

            End Try

            Return StrResult
        End Function
    End Class
    Public Enum NSD_PG_SearchDataNoStyle
        Data_First
        Data_Last
        Data_SelectNo
    End Enum
    Public Enum NSD_PG_SetCtrlBuffStyle
        BufferToCtrl
        CONtoTBL
    End Enum
    ''' <summary>
    ''' ウインドウの表示位置
    ''' </summary>
    Public Class NSD_WindowsStartPosition
        Implements IDisposable

        Public Enum NSD_FORM_START_POSITION
            POSITION_CENTER
        End Enum

        '**************************************************************
        '機能） フォームを画面の作業領域の中央に置く
        '
        '機能説明) 保存されていた位置に戻されたフォームはそのままにし、作業領域に
        '          収まっていない場合（画面サイズ変更で大きくなった場合を含む）に中央へ移す。
        '
        Public Sub SetPosition(ByVal ClsVal_Form As Form, ByVal IntVal_Position As NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION)
            Try
                ' Only a form in the Normal window state is moved.
                If ClsVal_Form Is Nothing OrElse ClsVal_Form.WindowState <> FormWindowState.Normal Then Exit Sub
                ' Screen.FromControl picks the screen holding the largest part of the form, so
                ' centering happens on that monitor's working area, excluding the taskbar.
                Dim RectLoc_Work As Rectangle = Screen.FromControl(ClsVal_Form).WorkingArea
                Select Case IntVal_Position
                    Case NSD_FORM_START_POSITION.POSITION_CENTER
                        ' Contains is True only when the whole form lies inside the area. A form
                        ' partly off screen, or larger than the area, gets moved.
                        If RectLoc_Work.Contains(ClsVal_Form.Bounds) = False Then
                            ' Integer division centers the form, and Math.Max(0, ...) pins a form
                            ' larger than the area to the area's top-left instead of a negative
                            ' offset. For example, an area of 1920×1040 at (0,0) and a form of
                            ' 800×600 give (560, 220).
                            ClsVal_Form.Location = New Point(RectLoc_Work.Left + Math.Max(0, (RectLoc_Work.Width - ClsVal_Form.Width) \ 2),
                                                             RectLoc_Work.Top + Math.Max(0, (RectLoc_Work.Height - ClsVal_Form.Height) \ 2))
                        End If
                End Select
            Catch ex As Exception

            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            '開放する資源はない
        End Sub
    End Class
End Class
