' Two-stage registration dialog. In the first stage (Frm0) a key typed in Text1 is checked by
' Fnc_InputRegKeyCheck; on success it draws serial data on Pic1, resets the shared retry counter,
' and swaps to the Frm1 panel in a larger, recentred window. In the second stage the customer name
' in Txt2 and a second code in Text2 are checked against the shared IntPub_RegKey array, then the
' check runs again with the last argument True. Both stages share the module-level retry counters,
' so attempts carry across form instances. Load must run first because every later resize
' recentres from the Sng_* geometry it saves.
Option Strict Off
Option Explicit On
Friend Class SFrm_RegKeyInput

	''' <summary>
	''' Default instance of the form, created lazily by DefInstance or adopted by the constructor.
	''' </summary>
	Private Shared m_vb6FormDefInstance As SFrm_RegKeyInput
	Private Shared m_InitializingDefInstance As Boolean

	'***************************************
	'* (START) プロジェクト内共通項目
	'***************************************
	'For 大量印刷
	Private StrMdl_RegKey() As String
	''' <summary>
	''' Cleared at the start of each Fnc_IsNameOk call and tested right after that call in
	''' _Command3_0_Click.
	''' </summary>
	Private BlnMdl_Flase As Boolean
	''' <summary>
	''' Activated fires every time the form regains focus, so this flag limits the Text1.Show call
	''' to the first activation.
	''' </summary>
	Private BlnMdl_Start As Boolean = False

	''' <summary>
	''' Current window rectangle: each resize centres the new size over this rectangle and then
	''' overwrites it with the result.
	''' </summary>
	Private Sng_StdTop As Single '基本位置
	Private Sng_Std_Left As Single '基本位置
	Private Sng_Std_Width As Single '基本サイズ
	Private Sng_Std_Height As Single '基本サイズ

	'起動時のタイトル
	Private StrMdl_MyTitle As String = Nothing

	''' <summary>
	''' The new form becomes the default instance only if DefInstance is constructing it (flag set)
	''' or if its type declares the assembly entry point. A failing reflection lookup is swallowed.
	''' </summary>
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'スタートアップ フォームの場合は、既定のインスタンスとして設定
					If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
		Form_Initialize_Renamed()
	End Sub

	''' <summary>
	''' Recreates the form when none exists or the old one is disposed. The flag raised around New
	''' makes the constructor store the new object as the default.
	''' </summary>
	Public Shared Property DefInstance() As SFrm_RegKeyInput
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New SFrm_RegKeyInput()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal value As SFrm_RegKeyInput)
			m_vb6FormDefInstance = value
		End Set
	End Property

	''' <summary>
	''' A non-empty value replaces the assembly title in Load, so it must be set before the form is
	''' first shown.
	''' </summary>
	Public Property MyTitle() As String
		Get
			Return StrMdl_MyTitle
		End Get
		Set(ByVal value As String)
			StrMdl_MyTitle = value
		End Set
	End Property
	'***************************************
	'* (END) プロジェクト内共通項目
	'***************************************

	Private Sub Form_Initialize_Renamed()

		' Any shared retry maximum outside 3 to 5, including an uninitialised 0, is forced to 3.
		Try
			'レジストリキーのリトライ数のランダム設定
			Select Case IntPub_RegKeyRetryMaxCount
				Case 3, 4, 5
					'何もしない
				Case Else
					IntPub_RegKeyRetryMaxCount = 3
			End Select

		Catch ex As Exception

		End Try

	End Sub

	Private Sub SFrm_RegKeyInput_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
		Try
			If BlnMdl_Start = False Then
				BlnMdl_Start = True
				Me.Text1.Show()
			End If
		Catch ex As Exception

		End Try
	End Sub

	Private Sub SFrm_RegKeyInput_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Try

			'タイトルバーの起動パラメータ処理
			Dim StrTitle As String
			Dim StrMsg As String

			'オリジナル値設定
			Sng_StdTop = Me.Top
			Sng_Std_Left = Me.Left

			Sng_Std_Width = Me.Width
			Sng_Std_Height = Me.Height

			With Frm0
				.Top = 4
				.Left = 8
				.Visible = True
			End With

			With Frm1
				.Top = 4
				.Left = 8
				.Visible = False
			End With

			'プロジェクトプロパティの情報を取得
			Dim myTitleAttribute As System.Reflection.AssemblyTitleAttribute = CType(System.Attribute.GetCustomAttribute(System.Reflection.Assembly.GetExecutingAssembly(), GetType(System.Reflection.AssemblyTitleAttribute)), System.Reflection.AssemblyTitleAttribute)
			'アセンブリの Title 属性の取得
			StrTitle = myTitleAttribute.Title
			' A blank assembly Title falls back to the assembly name, and a non-empty MyTitle then
			' overrides either.
			If "" = Trim(StrTitle) Then
				'命令埋め込みが優先（空値の場合）にはアセンブリ名を設定
				StrTitle = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name
			End If

			If String.IsNullOrEmpty(StrMdl_MyTitle) = False Then
				'外部起動にタイトル文字列が与えられている場合は、置き換え
				StrTitle = StrMdl_MyTitle
			End If

			'自身のタイトルバーを有効化(アセンブリのTitle)
			Me.Text = StrTitle & " レジストリキー登録"

			'***************************************
			'画面 Frm0
			'***************************************
			StrMsg = "下のボックスにレジストリキーをすべて半角で小文字で入力してください。" & vbCrLf
			StrMsg = StrMsg & vbCrLf
			StrMsg = StrMsg & "レジストリキーの登録がなければ使用制限がかかります。" & vbCrLf
			StrMsg = StrMsg & "レジストリキーは商品ご購入時に通知されます。" & vbCrLf
			Me.Label1.Text = StrMsg
			With _Lbl_URL_0
				'位置指定_開始
				.Left = Me.Label1.Left
				' The three labels are chained left to right: each one starts at the previous
				' label's Left plus Width, so the sentence reads as one line.
				.Top = Me.Label1.Top + Me.Label1.Height
				.Text = "レジストリキーのご購入は　"
				'位置指定_終了
			End With
			With Lbl_Link1
				'位置指定_開始
				.Left = _Lbl_URL_0.Left + _Lbl_URL_0.Width
				.Top = _Lbl_URL_0.Top
				.Text = "http://www.vendor-site.example/products/"
				'位置指定_終了
			End With
			With _Lbl_URL_2
				'位置指定_開始
				.Left = Lbl_Link1.Left + Lbl_Link1.Width
				.Top = _Lbl_URL_0.Top
				.Text = " をご参照ください。"
				'位置指定_終了
			End With

			'コンピュータ名を表示
			StrPub_MyConputerName = System.Windows.Forms.SystemInformation.ComputerName

			Lbl_MyComputer.Text = StrPub_MyConputerName
			'オリジナルサイズ指定
			Me.Width = (502 * Me.AutoScaleFactor.Width)
			Me.Height = (230 * Me.AutoScaleFactor.Height)

			Me.AutoSize = True

			' Centring example: original Top 100 and Height 300 with a new Height of 230 gives Top
			' = 100 + (300 - 230) / 2 = 135.
			Me.Top = Sng_StdTop + (Sng_Std_Height - Me.Height) / 2

			Me.Left = Sng_Std_Left + (Sng_Std_Width - Me.Width) / 2
			'再設定
			Sng_StdTop = Me.Top
			Sng_Std_Left = Me.Left

			Sng_Std_Width = Me.Width
			Sng_Std_Height = Me.Height

		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' Rejects a trimmed name that repeats a single character, that is a run of consecutive
	''' character codes starting from its first character, or that is shorter than 3. For example,
	''' "aaa" and "abc" fail, and "abd" passes. Any exception also yields False.
	''' </summary>
	Private Function Fnc_IsNameOk() As Boolean

		Dim BlnOk As Boolean = False
		Dim StrRegData1 As String
		Dim StrRegData2 As String
		Dim StrRegData4 As String
		Dim StrRegData5 As String
		Dim I As Integer
		Dim IntLen As Integer

		Try
			BlnMdl_Flase = False '使用不可の確認（事前処理）

			StrRegData1 = Trim(Txt2.Text) '名前（カラムIDチェック用）
			IntLen = Len(StrRegData1) '(（カラムIDチェック用）

			StrRegData5 = Mid(StrRegData1, 1, 1) '(（カラムIDチェック用）
			' The start argument 1 still removes every occurrence, so an empty result means the
			' name is that one character repeated.
			StrRegData4 = Replace(StrRegData1, StrRegData5, "", 1)

			If "" = StrRegData4 Then Exit Function

			StrRegData2 = ""
			For I = 0 To IntLen - 1
				' Builds the run that starts at the first character's code. For "abc" this gives
				' "a", "b", "c", which equals the input.
				StrRegData2 = StrRegData2 & Chr(Asc(StrRegData5) + I)
			Next I

			If StrRegData1 = StrRegData2 Then Exit Function
			If 3 > IntLen Then Exit Function

			BlnOk = True

		Catch ex As Exception
			BlnMdl_Flase = False '使用不可の確認
		End Try

		Fnc_IsNameOk = BlnOk

	End Function

	Private Sub Lbl_Link1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lbl_Link1.LinkClicked
		'ブラウザ起動
		Try
			' Opens the link text through the shell's default handler; any failure is ignored.
			System.Diagnostics.Process.Start(DirectCast(sender, LinkLabel).Text)
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' Stage one: the key passes when Fnc_InputRegKeyCheck returns exactly the timestamp it was
	''' given.
	''' </summary>
	Private Sub _Command1_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command1_0.Click
		Try
			Dim IntRtn As Integer = 0
			Dim StrDate() As String = Nothing '日付変換
			Dim StrDateView() As String = Nothing

			Dim StrMsgData As String = Nothing
			Dim I As Integer = 0

			Dim StrDataName As String = Nothing

			Dim StrRegKey As String = Nothing
			Dim DatePreData As Date

			Dim StrVesion As String = ""
			Dim StrProduct As String = ""

			' CR and LF are stripped so a key pasted over several lines is compared as one string.
			StrRegKey = Text1.Text 'キーデータ
			StrRegKey = Replace(StrRegKey, vbCr, "")
			StrRegKey = Replace(StrRegKey, vbLf, "")

			DatePreData = Now()

			If DatePreData = Fnc_InputRegKeyCheck(IntPub_ProgramSerialNo, StrRegKey, StrVesion, StrProduct, DatePreData, False) Then
				'シリアルNo.情報連結
				Init(Pic1)
				Fnc_SetRegNo2(Pic1)
				IntPub_RegKeyRetryCount = 0 'リトライカウント初期化
				' Int(Rnd() * 6) yields 0 to 5; values 0 to 2 are raised to 3, so the new maximum
				' is 3, 4 or 5.
				IntPub_RegKeyRetryMaxCount = Int(Rnd() * 6) 'リトライカウント最大ランダム再決定
				Select Case IntPub_RegKeyRetryMaxCount
					Case 3, 4, 5
						'何もしない
					Case 0, 1, 2
						IntPub_RegKeyRetryMaxCount = 3 '最低値
					Case Else
						IntPub_RegKeyRetryMaxCount = 4 '最高値
				End Select

				Me.Frm0.Visible = False
				Me.Frm0.Enabled = False
				'確認取得ＯＫの時には、登録キー入力へ分岐
				Me.Width = (580 * Me.AutoScaleFactor.Width)
				Me.Height = (450 * Me.AutoScaleFactor.Height)
				Frm1.Visible = True

				Me.Top = Sng_StdTop + (Sng_Std_Height - Me.Height) / 2
				Me.Left = Sng_Std_Left + (Sng_Std_Width - Me.Width) / 2
				'再設定
				Sng_StdTop = Me.Top
				Sng_Std_Left = Me.Left
				Sng_Std_Width = Me.Width
				Sng_Std_Height = Me.Height

				Exit Sub
			Else
				' Each failure raises the shared counter. With a maximum of 3, the third wrong key
				' closes the form.
				IntPub_RegKeyRetryCount = IntPub_RegKeyRetryCount + 1

				If IntPub_RegKeyRetryMaxCount <= IntPub_RegKeyRetryCount Then
					'リトライオーバー
					StrMsgData = "複数回、正しくないレジストリキーが入力されましたので、レジストリキー登録を中止します。"
					NSDMsgBox(StrMsgData, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
					Me.Close()
				ElseIf 6 <= IntPub_RegKeyRetryMaxCount Then
					'逸脱にてリトライオーバー（Re:ver2.1.0.2)
					StrMsgData = "レジストリキーが違います。" & vbCrLf & "レジストリキーを確認して下さい。"
					NSDMsgBox(StrMsgData, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
					Me.Close()
				Else
					'不正値
					StrMsgData = "レジストリキーが違います。" & vbCrLf & "レジストリキーを確認して下さい。"
					NSDMsgBox(StrMsgData, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
					Exit Sub
				End If
			End If

		Catch ex As Exception

		End Try
	End Sub

	Private Sub _Command1_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command1_1.Click
		Try
			Me.Close()
		Catch ex As Exception

		End Try
	End Sub

	Private Sub _Command3_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command3_0.Click
		Try

			Dim DatePrevData As Date
			Dim LenData As Integer
			Dim I As Integer

			Dim StrMsgData As String

			Dim StrRegKey As String

			Dim StrString1 As String
			Dim StrString2 As String
			Dim StrString5 As String

			Dim BlnChk As Boolean

			' The name is required and must be confirmed; No is the default button, so pressing
			' Enter returns the user to the name box.
			If "" = Trim(Txt2.Text) Then
				NSDMsgBox("お客様の氏名もしくは会社名を入力してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
				Txt2.Focus()
				Exit Sub
			End If

			If System.Windows.Forms.DialogResult.No = NSDMsgBox("お客様の氏名もしくは会社名は、「" & Txt2.Text & "」でよろしいですか。", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, Nothing) Then
				Txt2.Focus()
				Exit Sub
			End If

			'******************************
			'* 使用できない文字と、機種依存文字
			'* を使用できないようにする処理
			'******************************
			If False = Fnc_IsNameOk() Then
				NSDMsgBox("入力しているお客様の氏名もしくは会社名は使用できません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
				Txt2.Focus()
				Exit Sub
			End If

			'******************************
			'* 使用できない文字と、機種依存文字
			'* を使用できないようにする処理
			'(2) 一連の連続数字や文字列の判定用
			'******************************
			If True = BlnMdl_Flase Then
				NSDMsgBox("入力しているお客様の氏名もしくは会社名は使用できません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
				Txt2.Focus()

				Exit Sub
			End If

			StrString1 = Trim(Txt2.Text)

			StrRegKey = Trim(Text2.Text)
			LenData = Len(StrRegKey)

			BlnChk = True

			' Text2 must have length IntPub_RegKey2Len and match IntPub_RegKey code by code (AscW,
			' UTF-16). Mid is 1-based, hence I + 1.
			If LenData <> IntPub_RegKey2Len Then
				BlnChk = False
			Else
				For I = 0 To IntPub_RegKey2Len - 1
					If AscW(Mid(StrRegKey, I + 1, 1)) <> IntPub_RegKey(I) Then
						BlnChk = False
						Exit For
					End If
				Next I

				If BlnChk = True Then
					StrString2 = StrRegKey 'キーデータ
					' Key入力日付を取得
					DatePrevData = Now()
					' Unlike stage one, the Text1 key is also trimmed before the check runs again.
					StrString5 = Trim(Text1.Text)
					StrString5 = Replace(StrString5, vbCr, "")
					StrString5 = Replace(StrString5, vbLf, "")
					'チェック対象数増
					If DatePrevData = Fnc_InputRegKeyCheck(IntPub_ProgramSerialNo, StrString5, StrString2, StrString1, DatePrevData, True) Then
						'OK
					Else
						BlnChk = False
					End If
				End If
			End If

			If BlnChk = True Then
				'ok
				StrMsgData = "ご利用ありがとうございます。" & vbCrLf & "ご不明な点、ご要望がございましたら" & vbCrLf & "メールで support@vendor-site.example までご連絡ください。"
				NSDMsgBox(StrMsgData, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
				' On success, the shared date and sample flag are set before closing so the caller
				' can read them after the dialog ends.
				DatePub_OkProgramDate = DatePub_RegkeyDate
				' ┌─────────────────
				' │********* (START) テストサンプル
				' └─────────────────
				BlnPub_SampleProgram = True
				' ┌─────────────────
				' │********* (END) テストサンプル
				' └─────────────────
				Me.Close()

				Exit Sub
			End If


			' The limit is tested before the counter is raised. With a maximum of 3 and the
			' counter reset by stage one, wrong codes 1 to 3 each show a warning, and the fourth
			' failed attempt closes the form.
			If IntPub_RegKeyRetryMaxCount <= IntPub_RegKeyRetryCount Then
				'リトライオーバー
				NSDMsgBox("複数回、正しくない登録キーが入力されましたので、登録を中止します", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
				Me.Close()
			ElseIf BlnChk = False Then
				IntPub_RegKeyRetryCount = IntPub_RegKeyRetryCount + 1
				NSDMsgBox("登録コードが違います。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, Nothing)
			End If
		Catch ex As Exception

		End Try

	End Sub

	''' <summary>
	''' Cancel closes the dialog without changing any shared state.
	''' </summary>
	Private Sub _Command3_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command3_1.Click
		Try
			Me.Close()
		Catch ex As Exception

		End Try
	End Sub

End Class
