''' <summary>
''' The main window's start calls (Form1_Load) and the program-wide globals of ManifestDeIn.
''' </summary>
Public Module Mdl_PgCommon
    '伝票データの自社伝票№のフィールド名
    Public StrPub_Field_Name_JisyaDenpyouNo As String = "Str_JisyaDenpyouNo"
    'ホームページのアドレス
    Public StrPub_CYRIBEX_WebAddress As String = "http://www.vendor-site.example/products/"
    'コマンド実行中（終了時の確認をしない）
    Public BlnPub_Command_Run As Boolean = False

    'コマンドライン
    Public StrPub_PgCommandLineValue As String() = Nothing
    ''' <summary>
    ''' Kept separately from the length of StrPub_PgCommandLineValue.
    ''' </summary>
    Public IntPub_PgCommandLineValueCount As Integer = 0
    Public IntPub_PgLoaderCheckValue_Minus1 As Integer
    Public IntPub_PgLoaderSetNoValue_01 As Integer
    Public IntPub_PgLoaderSetNoValue_02 As Integer
    Public IntPub_PgLoaderSetNoValue_03 As Integer
    Public IntPub_PgLoaderSetNoValue_04 As Integer

    'プログラム名（SetSystemLProgramName が設定する）
    Public StrPub_SystemLProgramName As String = Nothing

    'リセット起動のコマンドラインスイッチ
    Private Const CstStrMdl_ResetSwitch As String = "RESET"
    'フォーム情報ファイルの拡張子
    Private Const CstStrMdl_ClassInfoExtension As String = ".Info"

    '**************************************************************
    '機能） プログラム名の設定
    '
    Public Sub SetSystemLProgramName(ByVal StrVal_ProgramName As String)
        StrPub_SystemLProgramName = StrVal_ProgramName
    End Sub

    '**************************************************************
    '機能） メッセージボックスのタイトルの設定
    '
    Public Sub SetMsgAppTitleName(ByVal StrVal_TitleName As String)
        ' The title is held in Mdl_Msg, not in this module.
        Mdl_Msg.StrPub_MsgAppTitleName = StrVal_TitleName
    End Sub

    '**************************************************************
    '機能） システムの初期化
    '
    '機能説明) BlnVal_SettingInit が True なら、設定情報を既定値で作り直す。
    '          （SetDefaultPgInfo が設定ファイルを読み込む前の状態にする）
    '
    Public Sub System_Initialize(ByVal StrVal_SystemName As String, ByVal BlnVal_SettingInit As Boolean)
        ' When BlnVal_SettingInit is False, this method does nothing.
        Try
            If BlnVal_SettingInit = True Then
                ' Both objects are replaced, which discards any settings already loaded into them.
                ' Later readers of ClsPub_PgInfo see the new objects' defaults.
                Mdl_Common.ClsPub_PgInfo = New ClsSystemMain.NSDPgInfo
                Mdl_Common.ClsPub_DenpyouStyleInfo = New ClsSystemMain.NSDDenpyouStyleInfo
            End If
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） メイン画面の初期化
    '
    '機能説明) 設定キー（Cls_SystemKeyInfo）をフォームで受け取り、タイトルをプログラム名にする。
    '
    Public Sub Init_PGControl(ByVal ClsVal_Form As Form)
        Try
            ' KeyPreview lets the form receive key events before the focused control does.
            ClsVal_Form.KeyPreview = True
            ' An empty or unset name leaves the form's existing title.
            If String.IsNullOrEmpty(StrPub_SystemLProgramName) = False Then
                ClsVal_Form.Text = StrPub_SystemLProgramName
            End If
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） プログラムのユーザー別データフォルダ（入力モードの状態ファイル等）
    '
    Public Function GetAppDataFolder() As String
        Dim StrResult As String = Nothing
        Try
            ' The folder helper is disposed right after the read. Any exception returns Nothing,
            ' so callers must allow for a Nothing folder.
            Using DataFolderInfo As New NSDClass.NSD_DataFolderInfo
                StrResult = DataFolderInfo.GetDataFolder(True)
            End Using
        Catch ex As Exception

        End Try
        Return StrResult
    End Function

    '**************************************************************
    '機能） プログラム（実行ファイル）のフォルダ
    '
    Public Function GetAppPath() As String
        Dim StrResult As String = Nothing
        Try
            ' Returns Nothing if StartupPath throws.
            StrResult = System.Windows.Forms.Application.StartupPath
        Catch ex As Exception

        End Try
        Return StrResult
    End Function

    '**************************************************************
    '機能） フォーム情報（ウインドウ位置）ファイル名
    '
    '返り値） <フォルダ>\<StrVal_ClassName><StrVal_SubName>.Info
    '
    '引数） BlnVal_AllClient : 呼び出し側はすべて False（使わない）
    '
    '機能説明) クライアント用データフォルダ。フォルダが未設定ならユーザー別データフォルダ。
    '
    Public Function GetMyClassInfoFileName(ByVal StrVal_ClassName As String, ByVal StrVal_SubName As String, _
                                           ByVal BlnVal_AllClient As Boolean) As String
        Dim StrResult As String = Nothing
        Try
            Dim StrFolder As String = Nothing
            ' If the settings have not been created yet, the code falls through to the per-user
            ' folder.
            If Mdl_Common.ClsPub_PgInfo Is Nothing = False Then
                StrFolder = Mdl_Common.ClsPub_PgInfo.Str_SystemClientDataFolder
            End If
            ' A configured folder that does not exist also falls back, so the name never points
            ' into that missing folder.
            If String.IsNullOrEmpty(StrFolder) = True OrElse System.IO.Directory.Exists(StrFolder) = False Then
                StrFolder = GetAppDataFolder()
            End If

            ' Example: the class name "Form1" with the sub-name "_Main" gives "Form1_Main.Info"
            ' inside the chosen folder. If GetAppDataFolder returned Nothing, Path.Combine throws
            ' and the method returns Nothing.
            StrResult = System.IO.Path.Combine(StrFolder, StrVal_ClassName & StrVal_SubName & CstStrMdl_ClassInfoExtension)
        Catch ex As Exception

        End Try
        Return StrResult
    End Function

    '**************************************************************
    '機能） リセット起動の判定
    '
    '機能説明) コマンドラインに /RESET（または -RESET）があればリセット起動
    '          （設定ファイル・ウインドウ位置を読み込まない）。
    '
    Public Sub SetStartResetFlag()
        Try
            ' Cleared before the scan, so a repeated call reflects only the current arguments.
            Mdl_Common.BlnPub_ResetStarting = False
            Dim StrArgs As String() = System.Environment.GetCommandLineArgs()
            ' Starts at 1 because GetCommandLineArgs puts the program path at index 0.
            For IntCount As Integer = 1 To StrArgs.Length - 1
                ' Leading slashes and hyphens are trimmed and case is ignored. So "/reset",
                ' "-RESET", "--Reset" and plain "RESET" all match.
                If String.Compare(StrArgs(IntCount).TrimStart("/"c, "-"c), CstStrMdl_ResetSwitch, True) = 0 Then
                    Mdl_Common.BlnPub_ResetStarting = True
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） デバッガで実行中か
    '
    Public Function Fnc_IsRunDebug() As Boolean
        ' True only while a debugger is attached, whatever the build configuration.
        Return System.Diagnostics.Debugger.IsAttached
    End Function
End Module
