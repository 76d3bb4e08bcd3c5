''' <summary>
''' The program's shared settings and tables. ClsPub_PgInfo is created here with its whole tree,
''' so that SetDefaultPgInfo and ReadProgramIni find Cls_SystemInfo and its parts from the start;
''' System_Initialize creates it anew at each start of the main window.
''' </summary>
Public Module Mdl_Common

    '----------------------------------------------------------------------------
    '　モジュールパブリック変数宣言
    '----------------------------------------------------------------------------
    'プログラム設定情報
    Public ClsPub_PgInfo As New ClsSystemMain.NSDPgInfo
    '伝票仕様情報
    Public ClsPub_DenpyouStyleInfo As New ClsSystemMain.NSDDenpyouStyleInfo

    'テーブル（項目）情報・テーブル名・データファイル・画像
    Public ClsPub_SystemTableWrite As NSDSystemTableWrite = Nothing
    ''' <summary>
    ''' These three stay Nothing until they are created elsewhere. InitDataFileInfo disposes and
    ''' replaces ClsPub_DataFile each time it runs.
    ''' </summary>
    Public ClsPub_Table As NSDSystemTable = Nothing
    Public ClsPub_DataFile As NSDDataFile = Nothing
    Public ClsPub_PgImage As NSDPgImage = Nothing

    'リセット起動（設定ファイルを読み込まない）
    Public BlnPub_ResetStarting As Boolean = False

    '設定ファイル名（SetDefaultPgInfo が設定する）
    Public StrPub_ProgramIniFileName As String = Nothing
    Public StrPub_SystemIniFileName As String = Nothing
    ' 設定ファイル名をプログラム名以外にする場合の名前（未設定ならプログラム名）
    Public StrPub_LicenseFileName As String = Nothing

    '伝票データに伝票種類（1 … 5）を保存するフィールド名
    Public StrPub_Field_Name_DenpyouKind As String = "Int_DenpyouKind"

    '----------------------------------------------------------------------------
    '　画面サイズ毎の基本文字サイズ（標準／中／大）と入力文字サイズ１段階毎の増分
    '----------------------------------------------------------------------------
    Private CstSngMdl_DispFontSize As Single() = {9.0F, 11.0F, 13.0F}
    ''' <summary>
    ''' Each input-size step adds 2 points to the base size of the display size.
    ''' </summary>
    Private CstSngMdl_InputTextSizeStep As Single = 2.0F

    ''' <summary>文字列が Nothing または空か</summary>
    Public Function NSDIsNullOrEmpty(ByVal StrVal_Value As String) As Boolean
        Return String.IsNullOrEmpty(StrVal_Value)
    End Function

    '**************************************************************
    '機能） 入力文字のフォントサイズ
    '
    '返り値） フォントサイズ（ポイント）
    '
    '機能説明) 画面サイズの基本サイズに、入力文字サイズの段階分を加える。
    '          引数が -1 のときは現在の設定（ClsPub_PgInfo）を使う。
    '
    Public Function GetTextFontSize(ByVal IntVal_DispSize As NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE, _
                                    ByVal IntVal_InputTextSize As NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE) As Single
        ' The result starts at 9 points, the normal-screen base. It stays 9 when the display size
        ' is out of range or when anything throws.
        Dim SngResult As Single = CstSngMdl_DispFontSize(0)

        Try
            ' Any negative value, not only -1, is replaced by the current setting.
            If IntVal_DispSize < 0 Then
                IntVal_DispSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize
            End If
            If IntVal_InputTextSize < 0 Then
                IntVal_InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
            End If

            ' Only indexes 0 to 2 select a base size, which is 9, 11 or 13 points.
            If IntVal_DispSize >= 0 AndAlso IntVal_DispSize < CstSngMdl_DispFontSize.Length Then
                SngResult = CstSngMdl_DispFontSize(IntVal_DispSize)
            End If
            ' The increment applies only to values from 1 to SIZE_05. For example, display size 1
            ' with input size 2 gives 11 + 2 × 2 = 15 points, while an input size of 0 adds
            ' nothing.
            If IntVal_InputTextSize > 0 AndAlso IntVal_InputTextSize <= NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_05 Then
                SngResult += CstSngMdl_InputTextSizeStep * IntVal_InputTextSize
            End If
        Catch ex As Exception

        End Try

        Return SngResult
    End Function

    '**************************************************************
    '機能） ＸＭＬファイル読込（Mdl_SystemMain の設定ファイルと同じ手順・リトライ）
    '
    '返り値） 読み込んだ情報（ファイルがない・空・読めない時は Nothing）
    '
    Friend Function ReadXmlFile(ByVal StrVal_FileName As String, ByVal TypeVal As Type) As Object
        ' The result stays Nothing when the file is absent, empty or unreadable after all retries.
        Dim ObjRead As Object = Nothing
        Try
            ' A missing file returns Nothing at once, without any retry.
            If System.IO.File.Exists(StrVal_FileName) = True Then
                Dim BlnWorkDo As Boolean = False
                Dim LngRCount As Integer = 0
                ' Each failed open or deserialise counts once. With a retry count of 3, failures 1
                ' and 2 sleep and loop, failure 3 stops, and the result is then Nothing.
                Do
                    BlnWorkDo = False
                    Dim serializer As New System.Xml.Serialization.XmlSerializer(TypeVal)
                    Try
                        Using FS As New System.IO.FileStream(StrVal_FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                            ' The Long length converts to Boolean, so a zero-length file skips
                            ' Deserialize. It returns Nothing without counting as a failure.
                            If FS.Length Then
                                ObjRead = serializer.Deserialize(FS)
                            End If
                            FS.Close()
                        End Using
                    Catch ex As Exception
                        LngRCount += 1
                        If LngRCount < IntPub_FileReadWriteRetryCount Then
                            BlnWorkDo = True
                            System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                        End If
                    End Try
                    serializer = Nothing
                Loop While BlnWorkDo
            End If
        Catch ex As Exception

        End Try
        Return ObjRead
    End Function

    '**************************************************************
    '機能） ＸＭＬファイル書込（フォルダがなければ作成する）
    '
    '返り値） 書き込めた時 True
    '
    Friend Function WriteXmlFile(ByVal StrVal_FileName As String, ByVal TypeVal As Type, ByVal ObjVal As Object) As Boolean
        Dim BlnResult As Boolean = False
        Try
            ' For a bare file name, GetDirectoryName gives an empty string. No folder is created
            ' then, and the path is taken relative to the current directory.
            Dim StrFolder As String = System.IO.Path.GetDirectoryName(StrVal_FileName)
            If String.IsNullOrEmpty(StrFolder) = False AndAlso System.IO.Directory.Exists(StrFolder) = False Then
                System.IO.Directory.CreateDirectory(StrFolder)
            End If

            Dim BlnWorkDo As Boolean = False
            Dim LngRCount As Integer = 0
            Do
                BlnWorkDo = False
                Dim serializer As New System.Xml.Serialization.XmlSerializer(TypeVal)
                Try
                    ' FileMode.Create truncates any existing file, and each retry rewrites it from
                    ' the start.
                    Using FS As New System.IO.FileStream(StrVal_FileName, System.IO.FileMode.Create)
                        serializer.Serialize(FS, ObjVal)
                        FS.Close()
                    End Using
                    ' True is set only after Serialize and the stream close finish without an
                    ' exception.
                    BlnResult = True
                Catch ex As Exception
                    LngRCount += 1
                    ' This retry rule is the same as ReadXmlFile's. After the last failed attempt
                    ' the loop ends and the function returns False.
                    If LngRCount < IntPub_FileReadWriteRetryCount Then
                        BlnWorkDo = True
                        System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                    End If
                End Try
                serializer = Nothing
            Loop While BlnWorkDo
        Catch ex As Exception

        End Try
        Return BlnResult
    End Function

End Module
