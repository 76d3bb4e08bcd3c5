''' <summary>
''' The registration-key (licence) check at start. The key scheme of the product is not part of this
''' code, so Fnc_InputRegKeyCheck knows no key and refuses every one: without a verified registration
''' ClsPub_PG_RUN_INFO.Int32_Priority01 stays 0 and the main window shows its simple-edition message
''' and closes (SFrm_Main.FormLoad.vb). Nothing in the program sets the verified state.
''' </summary>
Public Module Mdl_RegKey

    '----------------------------------------------------------------------------
    '　モジュールパブリック変数宣言（SFrm_RegKeyInput が使用）
    '----------------------------------------------------------------------------
    '登録コンピュータ名
    Public StrPub_MyConputerName As String = Nothing
    'レジストリキー入力のリトライ数・最大リトライ数（3 … 5）
    Public IntPub_RegKeyRetryCount As Integer = 0
    Public IntPub_RegKeyRetryMaxCount As Integer = 0
    '登録コード（文字コード）とその長さ
    Public IntPub_RegKey2Len As Integer = 0
    Public IntPub_RegKey As Integer() = Nothing
    'レジストリキーの日付・登録済みプログラムの日付
    Public DatePub_RegkeyDate As Date
    Public DatePub_OkProgramDate As Date
    Public BlnPub_SampleProgram As Boolean = False

    '起動情報（Int32_Priority01: 0 未登録, 2 以上 登録済み）
    Public ClsPub_PG_RUN_INFO As NSD_PG_RUN_INFO_T = Nothing

    '----------------------------------------------------------------------------
    '　モジュール内変数宣言
    '----------------------------------------------------------------------------
    '保存された登録情報のファイル名（プログラム設定フォルダ内）
    Private StrMdl_RegKeyFileName As String = "RegKey.NSD"
    '登録済みの優先度
    Private Const CstIntMdl_Priority_Registered As Integer = 2

    ''' <summary>
    ''' Set by tests only, through SetTestRegistered: a test's own verified registration. The program
    ''' never sets it.
    ''' </summary>
    Private BlnMdl_TestRegistered As Boolean = False

    ''' <summary>保存された登録情報</summary>
    Public Class NSD_RegKeyInfo
        Public Str_RegKey As String = Nothing
        Public Str_RegCode As String = Nothing
        Public Str_Name As String = Nothing
    End Class

    ''' <summary>
    ''' For tests only: lets a test start behind the licence check. Nothing in the program calls it.
    ''' </summary>
    Friend Sub SetTestRegistered(ByVal BlnVal_Registered As Boolean)
        BlnMdl_TestRegistered = BlnVal_Registered
    End Sub

    '**************************************************************
    '機能） 登録情報の確認とレジストリキー登録画面の表示
    '
    '機能説明) 保存された登録情報を Fnc_InputRegKeyCheck で確認し、有効でなければ登録画面を表示する。
    '          ClsPub_PG_RUN_INFO.Int32_Priority01 は確認済みの登録がある時だけ 2、それ以外は 0。
    '          IntVal_SerialNoDummy は使用しない（見せかけの番号）。
    '          BlnVal_ReInput が True なら登録済みでも登録画面を表示し、
    '          BlnVal_CheckOnly が True なら登録画面を表示しない。
    '
    Public Sub Fnc_RegInputShow(ByVal DateVal_Now As Date, ByVal IntVal_SerialNo As Integer, ByVal IntVal_SerialNoDummy As Integer, _
                                ByVal BlnVal_ReInput As Boolean, ByVal BlnVal_CheckOnly As Boolean)
        ClsPub_PG_RUN_INFO = New NSD_PG_RUN_INFO_T

        Try
            Dim BlnRegistered As Boolean = BlnMdl_TestRegistered

            If BlnRegistered = False Then
                '保存された登録情報の確認
                Dim ClsRegKeyInfo As NSD_RegKeyInfo = ReadRegKeyInfo()
                If ClsRegKeyInfo Is Nothing = False Then
                    BlnRegistered = (DateVal_Now = Fnc_InputRegKeyCheck(IntVal_SerialNo, ClsRegKeyInfo.Str_RegKey, ClsRegKeyInfo.Str_RegCode, _
                                                                        ClsRegKeyInfo.Str_Name, DateVal_Now, True))
                End If
            End If

            If (BlnRegistered = False OrElse BlnVal_ReInput = True) AndAlso BlnVal_CheckOnly = False Then
                'レジストリキー登録画面
                IntPub_RegKeyRetryCount = 0
                Using SFrm_RegKey As New SFrm_RegKeyInput
                    SFrm_RegKey.MyTitle = Mdl_Msg.StrPub_MsgAppTitleName
                    SFrm_RegKey.ShowDialog()
                End Using
            End If

            If BlnRegistered = True Then
                ClsPub_PG_RUN_INFO.Int32_Priority01 = CstIntMdl_Priority_Registered
            End If
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） レジストリキー・登録コードの確認
    '
    '返り値） 正しければ DateVal_Check、そうでなければそれ以外の日付
    '
    '機能説明) この製品のキーの方式はこのコードにないため、どのキーも正しくないとする。
    '
    Public Function Fnc_InputRegKeyCheck(ByVal IntVal_SerialNo As Integer, ByVal StrVal_RegKey As String, ByVal StrVal_RegCode As String, _
                                         ByVal StrVal_Name As String, ByVal DateVal_Check As Date, ByVal BlnVal_CodeCheck As Boolean) As Date
        If DateVal_Check = Date.MinValue Then
            Return Date.MaxValue
        End If
        Return Date.MinValue
    End Function

    '**************************************************************
    '機能） 登録番号表示の初期化（空白の画像を用意する）
    '
    Public Sub Init(ByVal ClsVal_Pic As PictureBox)
        Try
            Dim ClsImage As New Bitmap(Math.Max(ClsVal_Pic.ClientSize.Width, 1), Math.Max(ClsVal_Pic.ClientSize.Height, 1))
            Using ClsGraphics As Graphics = Graphics.FromImage(ClsImage)
                ClsGraphics.Clear(ClsVal_Pic.BackColor)
            End Using
            If ClsVal_Pic.Image Is Nothing = False Then
                ClsVal_Pic.Image.Dispose()
            End If
            ClsVal_Pic.Image = ClsImage
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 登録番号（シリアル№と登録コンピュータ）を描画する
    '
    Public Sub Fnc_SetRegNo2(ByVal ClsVal_Pic As PictureBox)
        Try
            If ClsVal_Pic.Image Is Nothing Then
                Init(ClsVal_Pic)
            End If

            Dim StrRegNo As String = "シリアル№ " & IntPub_ProgramSerialNo.ToString & vbCrLf & "登録コンピュータ " & StrPub_MyConputerName
            Using ClsGraphics As Graphics = Graphics.FromImage(ClsVal_Pic.Image)
                Using ClsFont As New Font(ClsVal_Pic.Font.FontFamily, 14.0F)
                    Using ClsBrush As New SolidBrush(ClsVal_Pic.ForeColor)
                        ClsGraphics.DrawString(StrRegNo, ClsFont, ClsBrush, 8.0F, 8.0F)
                    End Using
                End Using
            End Using
            ClsVal_Pic.Invalidate()
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 保存された登録情報の読込（なければ Nothing）
    '
    Private Function ReadRegKeyInfo() As NSD_RegKeyInfo
        Dim ClsResult As NSD_RegKeyInfo = Nothing

        Try
            Dim StrFileName As String
            Using DataFolderInfo As New NSDClass.NSD_DataFolderInfo
                StrFileName = System.IO.Path.Combine(DataFolderInfo.GetDataFolder(False), StrMdl_RegKeyFileName)
            End Using

            ClsResult = DirectCast(ReadXmlFile(StrFileName, GetType(NSD_RegKeyInfo)), NSD_RegKeyInfo)
        Catch ex As Exception

        End Try

        Return ClsResult
    End Function

End Module

''' <summary>
''' 起動情報
''' </summary>
Public Class NSD_PG_RUN_INFO_T
    '優先度（0,1: 簡易版 2 以上: 登録済み）
    Public Int32_Priority01 As Integer = 0
End Class
