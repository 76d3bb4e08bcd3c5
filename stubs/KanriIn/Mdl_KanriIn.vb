''' <summary>
''' STAND-IN for 管理台帳登録 (KanriIn.exe), the product's separate admin program, which is not part of this
''' code. The main program starts it through RunKanriPg when no data folder is set. This stand-in only
''' registers a data folder: it creates the folder (the one given on its command line, or a default under
''' the user's documents) with its client and printer-info folders, and writes the program settings file
''' naming them through the program's own settings classes and WriteProgramIni, then ends.
''' </summary>
Module Mdl_KanriIn

    '既定のデータ用フォルダ（マイドキュメントの下）
    Private Const CstStrMdl_DefaultDataFolder As String = "ManifestData"

    Public Function Main(ByVal StrVal_Args As String()) As Integer
        Dim IntResult As Integer = 1

        Try
            Mdl_Msg.StrPub_MsgAppTitleName = "管理台帳登録"

            Dim StrDataFolder As String
            If StrVal_Args.Length > 0 AndAlso String.IsNullOrEmpty(StrVal_Args(0)) = False Then
                StrDataFolder = System.IO.Path.GetFullPath(StrVal_Args(0))
            Else
                StrDataFolder = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), CstStrMdl_DefaultDataFolder)
            End If

            '設定ファイル名を決め、登録済みの設定があれば読み込む
            SetDefaultPgInfo(Mdl_Common.ClsPub_PgInfo)

            With Mdl_Common.ClsPub_PgInfo
                .Str_SystemDataFolder = StrDataFolder
                .Str_SystemClientDataFolder = System.IO.Path.Combine(StrDataFolder, "Client")
                .Str_SystemPrinterInfoFolder = System.IO.Path.Combine(StrDataFolder, "PrinterInfo")
                System.IO.Directory.CreateDirectory(.Str_SystemDataFolder)
                System.IO.Directory.CreateDirectory(.Str_SystemClientDataFolder)
                System.IO.Directory.CreateDirectory(.Str_SystemPrinterInfoFolder)
            End With

            'プログラム設定ファイル・システムファイル・クライアントファイルを書き込む
            WriteProgramIni(Mdl_Common.ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, False)

            If System.IO.File.Exists(StrPub_ProgramIniFileName) = True Then
                IntResult = 0
                Mdl_Msg.NSDMsgBox("データ用フォルダを登録しました。" & vbCrLf & StrDataFolder, MessageBoxButtons.OK, Nothing, _
                                  MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
            Else
                Mdl_Msg.NSDMsgBox("データ用フォルダを登録できませんでした。" & vbCrLf & StrDataFolder, MessageBoxButtons.OK, Nothing, _
                                  MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            End If
        Catch ex As Exception

        End Try

        Return IntResult
    End Function

End Module
