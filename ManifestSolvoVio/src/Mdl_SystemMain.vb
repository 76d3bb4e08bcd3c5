' Holds the program-wide state and setup routines for printing waste manifest forms. It builds the
' settings file paths, fills default master-code widths, and loads and saves the program, system,
' client, form-style and slip-number settings as XML, retrying each file after a pause. Each Init_
' method wires one form style into a kind-control object: its shared form object, its run-info
' slot, eleven printer layouts and two read-data records, and for three styles an auto-sum item
' linked to its source items. SetDefaultPgInfo must run first, because it sets
' StrPub_SystemIniFileName and the width arrays that IsSystemIniFile and SetAutoNoCount read.
' SetAutoNoCount zero-pads numbers typed into text boxes, and Pg_End_Dispose releases the shared
' objects at exit.
Option Strict Off
Option Explicit On

Imports NSDClass.NSD_FontInfo
Imports NSDSystemTable
Imports NSDClass.NSD_DataFolderInfo

''' <summary>
''' A Dim at module level is Private, so the file names just below are visible only inside this
''' module. The Public fields can be read and replaced from anywhere in the program, so every form
''' works on one shared copy of the settings, the print helper and the per-form objects.
''' </summary>
Module Mdl_SystemMain

    '----------------------------------------------------------------------------
    '　モジュール内変数宣言
    '----------------------------------------------------------------------------

    '・ＩＮＩファイルからの情報
    Dim StrMdl_ClientFileName As String = "ClientInfo.NSD"

    ''' <summary>
    ''' Each of these names is joined to a configured folder, with a separator added only when the
    ''' folder lacks one. ClientInfo.NSD goes under the client data folder, PrinterInfo.NSD under
    ''' the printer-info folder and DenpyouNoInfo.NSD under the system data folder. KanriIn.exe and
    ''' KeyHelp.NSD are looked for next to the running exe.
    ''' </summary>
    Dim StrMdl_PrinterInfoFileName As String = "PrinterInfo.NSD"
    '伝票毎のファイル名を決める。
    Dim StrMdl_DenpyouNoInfoFileName As String = "DenpyouNoInfo.NSD"

    '管理台帳登録のプログラム
    Dim StrMdl_ProgramName_KanriIn As String = "KanriIn.exe"

    '・キーリストのヘルプ
    Dim StrMdl_KeyListHelp As String = "KeyHelp.NSD"


    '----------------------------------------------------------------------------
    '　モジュール内定数宣言
    '----------------------------------------------------------------------------
    '・イメージファイル格納領域
    Private CstIntMdl_PicNo_ManifestWastes_1 As Integer = 0
    ''' <summary>
    ''' These are indexes into the image-name array that the caller passes to each Init_ method, not
    ''' style numbers. The general waste form reads slots 0, 1, 5 and 6, the nonstop form reads 2
    ''' and 7, the transshipment form reads 3 and 8, the construction form reads 4, and the clerical
    ''' form reads 9. To initialize every style, the array needs at least ten entries.
    ''' </summary>
    Private CstIntMdl_PicNo_ManifestWastes_2 As Integer = 1

    Private CstIntMdl_PicNo_ManifestIndustrialWaste_A_Nonstop As Integer = 2

    Private CstIntMdl_PicNo_ManifestIndustrialWaste_A_Transshipment As Integer = 3

    Private CstIntMdl_PicNo_ManifestIndustrialWaste_Construction_Relation_Waste As Integer = 4
    ''' <summary>
    ''' Slots 5 to 8 hold the extra pages of the three multi-page forms. They come after the
    ''' first-page slots 0 to 4, so the first-page numbering stayed unchanged when pages were added.
    ''' </summary>
    Private CstIntMdl_PicNo_ManifestWastes_3 As Integer = 5
    Private CstIntMdl_PicNo_ManifestWastes_4 As Integer = 6
    Private CstIntMdl_PicNo_ManifestIndustrialWaste_A_Nonstop2 As Integer = 7
    Private CstIntMdl_PicNo_ManifestIndustrialWaste_A_Transshipment2 As Integer = 8

    '　伝票毎のＩＮＤＥＳＸ Pub
    Public CstIntPub_DStyle_Unknown As Integer = 0
    ''' <summary>
    ''' The style numbers double as indexes into ClsPub_Denpyou_PRunInfo. They match the literal
    ''' form numbers that each Init_ method passes to GetTableFieldMaxCount, so both must change
    ''' together. None of the Init_ methods here fills slot 0.
    ''' </summary>
    Public CstIntPub_DStyle_ManifestWastes As Integer = 1
    Public CstIntPub_DStyle_ManifestIndustrialWaste_A_Nonstop As Integer = 2
    Public CstIntPub_DStyle_ManifestIndustrialWaste_A_Transshipment As Integer = 3
    Public CstIntPub_DStyle_ManifestIndustrialWaste_Construction_Relation_Waste As Integer = 4
    Public CstIntPub_DStyle_ManifestClericalWastes As Integer = 5


    '----------------------------------------------------------------------------
    '　モジュール内外部宣言
    '----------------------------------------------------------------------------
    '----------------------------------------------------------------------------
    '　モジュールパブリック変数宣言
    '----------------------------------------------------------------------------
    Public ClsPub_NSDPBPS As New NSDPrintOut

    '帳票で使用するフォント情報
    Public ClsPub_AllFont As New NSDFontInfo
    ''' <summary>
    ''' Pg_End_Dispose disposes this check font but only drops its reference to ClsPub_AllFont.
    ''' </summary>
    Public ClsPub_CheckFont As New NSDClass.NSD_FontInfo


    ''' <summary>
    ''' Only Pg_Initialize creates this helper, and only when the data-print flag is set. In every
    ''' other start mode it stays Nothing, so any use must test it first.
    ''' </summary>
    Public ClsPub_DenpyouPrint As NSDDenpyouPrint = Nothing

    '伝票毎のデータバージョン
    Public IntPub64_DataVersion_Major = 1
    ''' <summary>
    ''' Like the Major field above, these version fields are declared without As. A module-level
    ''' field does not get inferred typing, so under Option Strict Off all three are Object fields
    ''' holding boxed integers.
    ''' </summary>
    Public IntPub64_DataVersion_Minor = 0
    Public IntPub64_DataVersion_Build = 0

    '伝票読取情報 基本情報フォルダ名
    Public StrPub_DenpyouReadDataSettingPath As String = Nothing

    '伝票読取データの構造ファイル情報格納ＩＮＦＯ
    Public ClsPub_DenpyouSettingFileList As New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo

    '伝票毎のＰＲＵＮ情報
    Public ClsPub_Denpyou_PRunInfo() As NSDPrinterInfo.RunInfo = Nothing

    '一般廃棄物管理票（マニフェスト）
    Public ClsPub_ManifestWastes As NSDManifest.NSDManifest_Wastes = Nothing
    ''' <summary>
    ''' Each manifest kind keeps three globals. The form object and the _Data table object are
    ''' created on demand by that kind's Init_ method, and the _FileData slot stays Nothing in this
    ''' module. Pg_End_Dispose disposes the form object and only drops the two table references.
    ''' </summary>
    Public ClsPub_ManifestWastes_Data As NSDSystemTable.NSDTbl_Manifest_Wastes_Info = Nothing
    Public ClsPub_ManifestWastes_FileData As NSDSystemTable.NSDTbl_Manifest_Wastes_Info = Nothing

    'A票 直行用
    Public ClsPub_ManifestIndustrialWaste_A_Nonstop As NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop = Nothing
    Public ClsPub_ManifestIndustrialWaste_A_Nonstop_Data As NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info = Nothing
    Public ClsPub_ManifestIndustrialWaste_A_Nonstop_FileData As NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info = Nothing

    'A票 積替用
    Public ClsPub_ManifestIndustrialWaste_A_Transshipment As NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment = Nothing
    Public ClsPub_ManifestIndustrialWaste_A_Transshipment_Data As NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info = Nothing
    Public ClsPub_ManifestIndustrialWaste_A_Transshipment_FileData As NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info = Nothing

    '建設関連廃棄物用
    Public ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste As NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste = Nothing
    Public ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_Data As NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info = Nothing
    Public ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_FileData As NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info = Nothing


    '----------------------------------------------------------------------------
    '　モジュールパブリック定数宣言
    '----------------------------------------------------------------------------

    '----------------------------------------------------------------------------
    '　モジュールパブリック構造体宣言
    '----------------------------------------------------------------------------

    '----------------------------------------------------------------------------
    '　モジュールパブリックプロシージャー
    '----------------------------------------------------------------------------

    '**************************************************************
    '機能） プログラムイニシヤライズ
    '
    '返り値） なし
    '
    '機能説明)
    '
    '備考)
    '
    Public Sub Pg_Initialize(ByRef Form1 As Windows.Forms.Form, ByVal IntVal_PGStyle As Cls_Main_Init.NSD_Program_Style)
        ' The style value is tested with And, so it may combine several program flags. Only the
        ' PG_DataPrint bit matters here, and an existing print helper is kept, so repeated calls
        ' never replace or leak it. Any failure during construction is swallowed and leaves the
        ' field Nothing.
        Try
            If (IntVal_PGStyle And Cls_Main_Init.NSD_Program_Style.PG_DataPrint) <> 0 Then
                'データ印字の場合
                If ClsPub_DenpyouPrint Is Nothing Then
                    '伝票印刷用を確保する。
                    ClsPub_DenpyouPrint = New NSDDenpyouPrint
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


    '----------------------------------------------------------------------------
    '　初期値設定
    '----------------------------------------------------------------------------
    '**************************************************************
    '機能） ＰＣＯＮのデフォルト設定
    '
    '返り値） なし
    '
    '機能説明)
    '
    '備考)
    '
    Public Function SetDefaultPgInfo(ByRef ClsRef_PgInfo As ClsSystemMain.NSDPgInfo) As Boolean
        '返り値
        Dim BlnResult As Boolean = False

        ' The two names built here are used by the rest of the program. The program ini is a full
        ' path in the data folder. The system ini is only a bare file name; ReadProgramIni,
        ' WriteProgramIni and IsSystemIniFile each prefix it with a folder when they use it.
        Try
            Using NSDFile As New NSDFile
                Using DataFolderInfo As New NSDClass.NSD_DataFolderInfo
                    ' GetDataFolder(True) gives the folder and a separator is always appended. The
                    ' base name comes from the licence name when one is set and from the exe name
                    ' otherwise.
                    StrPub_ProgramIniFileName = DataFolderInfo.GetDataFolder(True) & System.IO.Path.DirectorySeparatorChar

                    If String.IsNullOrEmpty(StrPub_LicenseFileName) = True Then
                        StrPub_ProgramIniFileName &= NSDFile.GetMyExeName()                 'NSDExe.Name
                        StrPub_SystemIniFileName = NSDFile.GetMyExeName()
                    Else
                        StrPub_ProgramIniFileName &= StrPub_LicenseFileName
                        StrPub_SystemIniFileName = StrPub_LicenseFileName
                    End If

                    ' With data folder D and exe name N and no licence name, the program ini
                    ' becomes D\N.In2 and the system ini name becomes N.NSD. Setting a licence
                    ' name L changes them to D\L.In2 and L.NSD, so several licences can keep
                    ' separate settings side by side.
                    StrPub_ProgramIniFileName &= ".In2"
                    StrPub_SystemIniFileName &= ".NSD"
                End Using
            End Using

            'マスターコードの初期値
            '最大有効渡数
            ClsRef_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo = New Integer(NSDSystemTable.TableNo.Tbl_MAX - 1) {}

            ' Both arrays get Tbl_MAX slots, one per table number, so any TableNo value can index
            ' them directly. The integer array holds the digit count that SetAutoNoCount zero-pads
            ' master codes to. The Boolean array is set True for every table that gets a width
            ' below.
            ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo = New Boolean(NSDSystemTable.TableNo.Tbl_MAX - 1) {}

            ' Select Case compares the integer loop index with the TableNo members. Tbl_NA and
            ' Tbl_Yago1 keep False and 0, each listed master table gets its own width, and every
            ' other table falls to the Case Else width of 5. For example, Tbl_MtFacility gets 7,
            ' so a code typed as 12 is later padded to 0000012.
            For LngCount As Integer = 0 To ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo.Length - 1
                Select Case LngCount
                    Case NSDSystemTable.TableNo.Tbl_NA, NSDSystemTable.TableNo.Tbl_Yago1
                        '特に処理はなし。

                    Case NSDSystemTable.TableNo.Tbl_MtUnloadingSite
                        '廃棄物最終処分の場所・施設（排出場所）
                        ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(LngCount) = True
                        ClsRef_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(LngCount) = 2
                    Case NSDSystemTable.TableNo.Tbl_MtFacility
                        '主な処理の場所（排出場所）
                        ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(LngCount) = True
                        ClsRef_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(LngCount) = 7
                    Case NSDSystemTable.TableNo.Tbl_MtEmission
                        '排出事業者（排出場所）
                        ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(LngCount) = True
                        ClsRef_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(LngCount) = 2
                    Case NSDSystemTable.TableNo.Tbl_MtCollector
                        '運搬業者（排出場所）
                        ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(LngCount) = True
                        ClsRef_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(LngCount) = 3
                    Case NSDSystemTable.TableNo.Tbl_MtTransshipment
                        '廃棄物最終処分の場所・施設（積替場所）
                        ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(LngCount) = True
                        ClsRef_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(LngCount) = 7
                    Case NSDSystemTable.TableNo.Tbl_MtTransshipmentCollector
                        '運搬業者（積替場所）
                        ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(LngCount) = True
                        ' A width of 1 means SetAutoNoCount never pads this table, because any
                        ' non-empty input already has at least one character.
                        ClsRef_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(LngCount) = 1
                    Case NSDSystemTable.TableNo.Tbl_Disposal
                        '発生項目
                        ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(LngCount) = True
                        ClsRef_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(LngCount) = 2
                    Case Else
                        ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(LngCount) = True
                        ClsRef_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(LngCount) = 5
                End Select
            Next

            ' During a reset start the files are skipped, so only the defaults built above remain.
            ' Otherwise ReadProgramIni may replace the caller's object, and then its whole system
            ' info, with what the files hold.
            If BlnPub_ResetStarting = False Then
                'システム初期化の場合,iniファイルを読み込まない
                '情報を読み込み
                ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsRef_PgInfo)
            End If

            'クライアント設定が未設定ならばInit情報を設定する。
            CheckAndSetDefaultClientDataInfo()

            ' The stored string colours are turned into Color values through NSDHtmlColor. This
            ' works on the shared ClsPub_PgInfo rather than on ClsRef_PgInfo, so the conversion
            ' lands on whatever object that global holds at this point.
            Using objWork As New NSDHtmlColor
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor _
                    = objWork.GetColor(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Str_InputTextBackColor)
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor _
                    = objWork.GetColor(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Str_TextForColor)
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor _
                    = objWork.GetColor(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Str_TitleForColor)
            End Using

            ' The Tbl_MAX length is applied again after the files are read, because a deserialized
            ' system info may carry shorter, longer or missing arrays. ReDim Preserve grows an
            ' array with 0 or False, trims extra entries, or creates the array when it is Nothing.
            ' Afterwards every TableNo index is in range for SetAutoNoCount.
            ReDim Preserve ClsRef_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(TableNo.Tbl_MAX - 1)
            ReDim Preserve ClsRef_PgInfo.Cls_SystemInfo.Bln_MasterTable_MasterCountNo(TableNo.Tbl_MAX - 1)

            ' The result is True only when nothing above threw. After an exception the function
            ' returns False, but whatever defaults were already set stay in place.
            BlnResult = True
        Catch ex As Exception

        End Try

        Return BlnResult
    End Function
    '**************************************************************
    '機能） クライアント設定が未設定ならばInit情報を設定する。
    '
    '返り値） なし
    '
    '機能説明)
    '
    '備考)
    '
    Private Sub CheckAndSetDefaultClientDataInfo()

        Try
            ' This works on ClsPub_PgInfo. A missing Int_Help_SearchKeyNo is the sign that no
            ' key-help settings were loaded. When a client file supplied the array, all three help
            ' arrays are left as the file gave them.
            With ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo
                'キーリストのヘルプ情報が読み込まれていなければ、初期化する。
                If .Int_Help_SearchKeyNo Is Nothing Then

                    ' ReDim Preserve on a Nothing array allocates Tbl_MAX elements. The key
                    ' numbers therefore start at 0, each search-string slot is then set to "4",
                    ' and each auto-check flag is set to True.
                    ReDim Preserve .Int_Help_SearchKeyNo(TableNo.Tbl_MAX - 1)
                    ReDim Preserve .Str_Help_SearchStringNo(TableNo.Tbl_MAX - 1)
                    For IntCount As Integer = 0 To .Str_Help_SearchStringNo.Length - 1
                        .Str_Help_SearchStringNo(IntCount) = "4"
                    Next

                    ReDim Preserve .Bln_Help_AutoStringCheck(TableNo.Tbl_MAX - 1)

                    For IntCount As Integer = 0 To .Bln_Help_AutoStringCheck.Length - 1
                        .Bln_Help_AutoStringCheck(IntCount) = True
                    Next
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） プログラムini情報読込
    '
    '返り値） なし
    '
    '機能説明)プログラム項目ＩＮＩファイルの読込処理をおこなう。
    '         プログラムＩＮＩファイルがない場合は、内部で確保する
    '
    '備考)
    '
    Public Sub ReadProgramIni(ByVal StrVal_PgInfoFileName As String, ByVal StrVal_SystemInfoFileName As String, _
                               ByRef ClsRef_PgInfo As ClsSystemMain.NSDPgInfo)

        ' Up to three XML files are read in a fixed order. First comes the named program file,
        ' then the system file under Str_SystemDataFolder, then ClientInfo.NSD under
        ' Str_SystemClientDataFolder. Each later file replaces part of what the earlier ones
        ' built. The folders for the second and third files come from the object the first file
        ' produced, so the first file decides where the others are looked for.
        Try
            'プログラム全体の設定情報を取得
            If String.IsNullOrEmpty(StrVal_PgInfoFileName) = False AndAlso System.IO.File.Exists(StrVal_PgInfoFileName) = True Then
                'プログラムＩＮＩファイルが存在する場合
                Dim BlnSystemInfoSaveStatus As Boolean = False
                ' The current system info is set aside and restored after the program file is
                ' read. That way the defaults from SetDefaultPgInfo survive the NSDPgInfo read,
                ' and only the system file below may replace them. The new instance created here
                ' is discarded whenever a system info already exists.
                Dim ClsWorkSystemInfo As New ClsSystemMain.NSDPgSystemInfo
                If ClsRef_PgInfo.Cls_SystemInfo Is Nothing = False Then
                    ClsWorkSystemInfo = ClsRef_PgInfo.Cls_SystemInfo
                    BlnSystemInfoSaveStatus = True
                End If

                Dim BlnWorkDo As Boolean = False
                Dim LngRCount As Integer = 0

                'ファイルを読み込む
                Do
                    BlnWorkDo = False

                    ' Each failed open or deserialize counts as one attempt. While the count stays
                    ' below IntPub_FileReadWriteRetryCount, the loop sleeps
                    ' IntPub_FileReadWriteRetryTime milliseconds and tries again. With a count of
                    ' 3 the file is tried at most three times, and the last failure is dropped
                    ' silently, leaving the object as it was.
                    Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDPgInfo))
                    Try
                        Using FS As New System.IO.FileStream(StrVal_PgInfoFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)

                            ' FS.Length is a Long used as a condition, which Option Strict Off
                            ' allows: any non-zero length counts as True. A zero-length file is
                            ' opened but not deserialized, so it leaves the current settings
                            ' untouched instead of throwing and retrying.
                            If FS.Length Then
                                ' Deserialize returns a new NSDPgInfo, and because the parameter
                                ' is ByRef the caller's variable now points to that new object
                                ' instead of the one passed in.
                                ClsRef_PgInfo = CType(serializer.Deserialize(FS), ClsSystemMain.NSDPgInfo)
                            End If
                            FS.Close()
                        End Using
                    Catch ex As Exception
                        LngRCount += 1
                        If LngRCount < IntPub_FileReadWriteRetryCount Then
                            BlnWorkDo = True
                            System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                        End If
                    Finally

                    End Try

                    serializer = Nothing
                Loop While BlnWorkDo

                If BlnSystemInfoSaveStatus = True Then
                    'システム設定情報を復元する。
                    ClsRef_PgInfo.Cls_SystemInfo = ClsWorkSystemInfo
                End If

            End If

            'プログラム全体の設定情報を取得
            If String.IsNullOrEmpty(ClsRef_PgInfo.Str_SystemDataFolder) = False _
                        AndAlso String.IsNullOrEmpty(StrVal_SystemInfoFileName) = False Then
                'システムデータフォルダが削除されていなければ、システム情報Iniファイルを読み込む

                Dim StrWorkSystemInfoNIFileName As String
                ' The folder comes from the object just read, so changing Str_SystemDataFolder in
                ' the program file redirects this read. A separator is added only when missing:
                ' folder D becomes D\, and then D\N.NSD for the name built by SetDefaultPgInfo.
                StrWorkSystemInfoNIFileName = ClsRef_PgInfo.Str_SystemDataFolder
                If StrWorkSystemInfoNIFileName.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                    StrWorkSystemInfoNIFileName &= System.IO.Path.DirectorySeparatorChar
                End If
                StrWorkSystemInfoNIFileName &= StrVal_SystemInfoFileName

                If System.IO.File.Exists(StrWorkSystemInfoNIFileName) = True Then
                    'プログラムＩＮＩファイルが存在する場合
                    Dim BlnWorkDo As Boolean = False
                    Dim LngRCount As Integer = 0

                    'ファイルを読み込む
                    Do
                        BlnWorkDo = False

                        Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDPgSystemInfo))
                        Try
                            Using FS As New System.IO.FileStream(StrWorkSystemInfoNIFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)

                                If FS.Length Then
                                    ' This replaces the whole system info, including the master
                                    ' width arrays and the client info. That is why
                                    ' SetDefaultPgInfo resizes the width arrays to Tbl_MAX again
                                    ' after this routine returns.
                                    ClsRef_PgInfo.Cls_SystemInfo = DirectCast(serializer.Deserialize(FS), ClsSystemMain.NSDPgSystemInfo)
                                End If
                                FS.Close()
                            End Using
                        Catch ex As Exception
                            LngRCount += 1
                            If LngRCount < IntPub_FileReadWriteRetryCount Then
                                BlnWorkDo = True
                                System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                            End If
                        Finally
                        End Try
                        serializer = Nothing
                    Loop While BlnWorkDo
                End If
            End If

            'プログラム全体の設定情報を取得
            If String.IsNullOrEmpty(ClsRef_PgInfo.Str_SystemClientDataFolder) = False Then

                Dim StrWorkSystemClientInfoIniFileName As String
                ' The client file replaces only Cls_SystemCliantInfo, inside whatever system info
                ' the two reads above left in place. Client colours and key-help settings can
                ' therefore differ per client folder while the system file is shared.
                StrWorkSystemClientInfoIniFileName = ClsRef_PgInfo.Str_SystemClientDataFolder
                If StrWorkSystemClientInfoIniFileName.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                    StrWorkSystemClientInfoIniFileName &= System.IO.Path.DirectorySeparatorChar
                End If
                StrWorkSystemClientInfoIniFileName &= StrMdl_ClientFileName

                If System.IO.File.Exists(StrWorkSystemClientInfoIniFileName) = True Then
                    'プログラムＩＮＩファイルが存在する場合
                    Dim BlnWorkDo As Boolean = False
                    Dim LngRCount As Integer = 0

                    'ファイルを読み込む
                    Do
                        BlnWorkDo = False

                        Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDPgSystemCliantInfo))
                        Try
                            Using FS As New System.IO.FileStream(StrWorkSystemClientInfoIniFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)

                                If FS.Length Then
                                    ClsRef_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo = _
                                        DirectCast(serializer.Deserialize(FS), ClsSystemMain.NSDPgSystemCliantInfo)
                                End If
                                FS.Close()
                            End Using
                        Catch ex As Exception
                            LngRCount += 1
                            If LngRCount < IntPub_FileReadWriteRetryCount Then
                                BlnWorkDo = True
                                System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                            End If
                        Finally
                        End Try
                        serializer = Nothing
                    Loop While BlnWorkDo
                End If
            End If

            ' The colours are converted again here, now including the change-back colour, because
            ' the client file may have replaced their string forms. As in SetDefaultPgInfo, they
            ' are set on ClsPub_PgInfo.
            Using objWork As New NSDHtmlColor
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor _
                    = objWork.GetColor(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Str_InputTextBackColor)
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor _
                    = objWork.GetColor(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Str_TextForColor)
                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor _
                    = objWork.GetColor(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Str_TitleForColor)

                ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_ChangeBackColor _
                    = objWork.GetColor(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Str_ChangeBackColor)
            End Using

        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） プログラムini情報書込
    '
    '返り値） なし
    '
    '機能説明)プログラムＩＮＩファイル書込処理をおこなう。
    '
    '備考)
    '
    Public Sub WriteProgramIni(ByVal ClsVal_PgInfo As ClsSystemMain.NSDPgInfo, Optional ByVal StrVal_PgInfoFileName As String = Nothing, _
                    Optional ByVal StrVal_SystemInfoFileName As String = Nothing, _
                               Optional ByVal BlnVal_ClientOnly As Boolean = False)
        Dim FindIndex As Integer

        ' The same three files that ReadProgramIni reads are written here. Each is opened with
        ' FileMode.Create, so an existing file is overwritten from the start, and each write uses
        ' the same count-and-sleep retry loop as the reads.
        Try
            Dim StrWorkIniFileName As String = StrVal_PgInfoFileName
            ' When no name is given, the program file goes to StrPub_ProgramIniFileName, the path
            ' set by SetDefaultPgInfo.
            If String.IsNullOrEmpty(StrWorkIniFileName) = True Then
                StrWorkIniFileName = StrPub_ProgramIniFileName
            End If

            'ディレクトリーの存在の有無をチェックし、なければ作成する。
            Dim StrWorkFolderName As String = StrWorkIniFileName
            ' The folder is everything before the last separator. It is created when missing, so
            ' the first save can produce the file even before the data folder exists.
            FindIndex = StrWorkFolderName.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
            If FindIndex <> -1 Then
                StrWorkFolderName = StrWorkFolderName.Substring(0, FindIndex)
            End If
            If System.IO.Directory.Exists(StrWorkFolderName) = False Then
                System.IO.Directory.CreateDirectory(StrWorkFolderName)
            End If
            'プログラム全体の設定情報を取得
            Dim serializer As System.Xml.Serialization.XmlSerializer = Nothing
            ' BlnVal_ClientOnly skips only the program file. The system and client files below are
            ' still written whenever their folders are set.
            If BlnVal_ClientOnly = False Then
                Dim BlnWorkDo As Boolean = False
                Dim LngRCount As Integer = 0

                Do
                    BlnWorkDo = False
                    serializer = New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDPgInfo))
                    Try

                        Using FS As New System.IO.FileStream(StrWorkIniFileName, System.IO.FileMode.Create)
                            serializer.Serialize(FS, ClsVal_PgInfo)
                            FS.Close()
                        End Using
                    Catch ex As Exception

                        LngRCount += 1
                        If LngRCount < IntPub_FileReadWriteRetryCount Then
                            BlnWorkDo = True
                            System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                        End If
                    Finally
                    End Try
                    serializer = Nothing
                Loop While BlnWorkDo
            End If

            'プログラム全体の設定情報を取得
            If String.IsNullOrEmpty(ClsVal_PgInfo.Str_SystemDataFolder) = False AndAlso String.IsNullOrEmpty(StrVal_SystemInfoFileName) = False Then
                ' The system file is written only when the caller passes its name. If that
                ' optional argument is left Nothing, this step is skipped even when the system
                ' data folder is set.
                Dim StrWorkSystemInfoNIFileName As String = ClsVal_PgInfo.Str_SystemDataFolder
                If StrWorkSystemInfoNIFileName.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                    StrWorkSystemInfoNIFileName &= System.IO.Path.DirectorySeparatorChar
                End If
                StrWorkSystemInfoNIFileName &= StrVal_SystemInfoFileName

                Dim BlnWorkDo As Boolean = False
                Dim LngRCount As Integer = 0

                Do
                    BlnWorkDo = False
                    serializer = New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDPgSystemInfo))
                    Try

                        Using FS As New System.IO.FileStream(StrWorkSystemInfoNIFileName, System.IO.FileMode.Create)
                            serializer.Serialize(FS, ClsVal_PgInfo.Cls_SystemInfo)
                            FS.Close()
                        End Using
                    Catch ex As Exception
                        LngRCount += 1
                        If LngRCount < IntPub_FileReadWriteRetryCount Then
                            BlnWorkDo = True
                            System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                        End If
                    Finally
                    End Try
                    serializer = Nothing
                Loop While BlnWorkDo
            End If

            ' The client part is written whenever the client folder is set, including in
            ' client-only mode. Neither this folder nor the system data folder is created here; if
            ' one is missing, every attempt fails and that part is dropped after the retries.
            If String.IsNullOrEmpty(ClsVal_PgInfo.Str_SystemClientDataFolder) = False Then

                Dim StrWorkSystemClientInfoIniFileName As String = ClsVal_PgInfo.Str_SystemClientDataFolder
                If StrWorkSystemClientInfoIniFileName.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                    StrWorkSystemClientInfoIniFileName &= System.IO.Path.DirectorySeparatorChar
                End If
                StrWorkSystemClientInfoIniFileName &= StrMdl_ClientFileName

                Dim BlnWorkDo As Boolean = False
                Dim LngRCount As Integer = 0

                Do
                    BlnWorkDo = False
                    serializer = New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDPgSystemCliantInfo))
                    Try

                        Using FS As New System.IO.FileStream(StrWorkSystemClientInfoIniFileName, System.IO.FileMode.Create)
                            serializer.Serialize(FS, ClsVal_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo)
                            FS.Close()
                        End Using
                    Catch ex As Exception
                        LngRCount += 1
                        If LngRCount < IntPub_FileReadWriteRetryCount Then
                            BlnWorkDo = True
                            System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                        End If
                    Finally
                    End Try
                    serializer = Nothing
                Loop While BlnWorkDo
            End If

        Catch ex As Exception

        End Try
    End Sub
    '**************************************************************
    '機能） 伝票仕様情報読込
    '
    '返り値） なし
    '
    '機能説明)伝票仕様情報の読込処理をおこなう。
    '         伝票仕様ＩＮＩファイルがない場合は、内部で確保する
    '
    '備考)
    '
    Public Sub ReadDenpyouStyleInfo(ByRef ClsRef_DenpyouStyleInfo As ClsSystemMain.NSDDenpyouStyleInfo)
        Dim StrIniFileName As String

        Try
            ' The form-style info lives in PrinterInfo.NSD under Str_SystemPrinterInfoFolder. When
            ' no folder is set, or the file is absent or empty, ClsRef_DenpyouStyleInfo is left
            ' exactly as passed in, so the caller's object serves as the default.
            StrIniFileName = ClsPub_PgInfo.Str_SystemPrinterInfoFolder
            If String.IsNullOrEmpty(StrIniFileName) = False Then
                If StrIniFileName.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                    StrIniFileName &= System.IO.Path.DirectorySeparatorChar
                End If
                StrIniFileName &= StrMdl_PrinterInfoFileName

                If String.IsNullOrEmpty(StrIniFileName) = False AndAlso System.IO.File.Exists(StrIniFileName) = True Then
                    'プログラムＩＮＩファイルが存在する場合
                    Dim BlnWorkDo As Boolean = False
                    Dim LngRCount As Integer = 0

                    'ファイルを読み込む
                    Do
                        BlnWorkDo = False

                        Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDDenpyouStyleInfo))
                        Try
                            Using FS As New System.IO.FileStream(StrIniFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)

                                If FS.Length Then
                                    ' The caller's reference is replaced by the newly deserialized
                                    ' object, so it is not the instance that was passed in.
                                    ClsRef_DenpyouStyleInfo = DirectCast(serializer.Deserialize(FS), ClsSystemMain.NSDDenpyouStyleInfo)
                                End If
                                FS.Close()
                            End Using
                        Catch ex As Exception
                            LngRCount += 1
                            If LngRCount < IntPub_FileReadWriteRetryCount Then
                                BlnWorkDo = True
                                System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                            End If
                        Finally

                        End Try

                        serializer = Nothing
                    Loop While BlnWorkDo
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 伝票仕様情報書込
    '
    '返り値） なし
    '
    '機能説明)伝票仕様情報ＩＮＩファイル書込処理をおこなう。
    '
    '備考)
    '
    Public Sub WriteDenpyouStyleInfo(ByVal ClsVal_DenpyouStyleInfo As ClsSystemMain.NSDDenpyouStyleInfo)
        Dim StrIniFileName As String
        Dim FindIndex As Integer
        Try
            ' No empty check is made here. With Str_SystemPrinterInfoFolder Nothing, EndsWith
            ' throws, the outer Catch takes it and nothing is written.
            StrIniFileName = ClsPub_PgInfo.Str_SystemPrinterInfoFolder
            If StrIniFileName.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                StrIniFileName &= System.IO.Path.DirectorySeparatorChar
            End If
            StrIniFileName &= StrMdl_PrinterInfoFileName

            Dim StrWorkFileName As String

            StrWorkFileName = StrIniFileName

            'ディレクトリーの存在の有無をチェックし、なければ作成する。
            FindIndex = StrWorkFileName.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
            If FindIndex <> -1 Then
                StrWorkFileName = StrWorkFileName.Substring(0, FindIndex)
            End If
            If System.IO.Directory.Exists(StrWorkFileName) = False Then
                System.IO.Directory.CreateDirectory(StrWorkFileName)
            End If

            Dim BlnWorkDo As Boolean = False
            Dim LngRCount As Integer = 0

            Do
                BlnWorkDo = False
                Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(ClsSystemMain.NSDDenpyouStyleInfo))
                Try

                    Using FS As New System.IO.FileStream(StrIniFileName, System.IO.FileMode.Create)
                        serializer.Serialize(FS, ClsVal_DenpyouStyleInfo)
                        FS.Close()
                    End Using
                Catch ex As Exception
                    LngRCount += 1
                    If LngRCount < IntPub_FileReadWriteRetryCount Then
                        BlnWorkDo = True
                        System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                    End If
                Finally
                End Try
                serializer = Nothing
            Loop While BlnWorkDo

        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能）データ用フォルダが設定されているか
    '
    '返り値)True:設定されている False:設定されていない
    '
    '機能説明)
    '備考)
    '
    Public Function IsSetOkMainDataFolder(ByVal ClsVal_PgInfo As ClsSystemMain.NSDPgInfo) As Boolean
        Dim BlnResult As Boolean = False

        Try
            ' Exit Try skips the line that sets BlnResult, so an empty folder name, or a path that
            ' NSDFile.IsFolder rejects, returns False. Leaving a Using block this way still
            ' disposes objFolder.
            If String.IsNullOrEmpty(ClsVal_PgInfo.Str_SystemDataFolder) = True Then
                Exit Try
            End If


            Using objFolder As New NSDFile
                If objFolder.IsFolder(ClsVal_PgInfo.Str_SystemDataFolder) = False Then
                    Exit Try
                End If
            End Using

            'OKとする。
            BlnResult = True
        Catch ex As Exception

        End Try

        Return BlnResult
    End Function

    '**************************************************************
    '機能） プログラム終了
    '
    '返り値) 無し
    '
    '機能説明)各種格納された領域を解放する。
    '
    '備考)
    '
    Public Sub Pg_End_Dispose()
        Dim IntCount As Integer
        Dim IntWorkCount As Integer

        ' Every shared object is checked for Nothing, then disposed where this code calls Dispose,
        ' then set to Nothing. A second call therefore finds everything Nothing and does nothing.
        ' The Init_ methods test their form objects for Nothing, so they would create new ones if
        ' called afterwards.
        Try
            If ClsPub_NSDPBPS Is Nothing = False Then
                ClsPub_NSDPBPS.Dispose()
                ClsPub_NSDPBPS = Nothing
            End If


            ' The all-font object is only released here, while the check font just below is
            ' disposed before it is released.
            If ClsPub_AllFont Is Nothing = False Then
                ClsPub_AllFont = Nothing
            End If
            If ClsPub_CheckFont Is Nothing = False Then
                ClsPub_CheckFont.Dispose()
                ClsPub_CheckFont = Nothing
            End If

            ' The field is cleared through Mdl_Common, which qualifies the name. Every settings
            ' routine in this module dereferences ClsPub_PgInfo, so after this line they fail
            ' inside their own Try blocks.
            If ClsPub_PgInfo Is Nothing = False Then
                Mdl_Common.ClsPub_PgInfo = Nothing
            End If

            If ClsPub_DenpyouSettingFileList Is Nothing = False Then
                ClsPub_DenpyouSettingFileList = Nothing
            End If

            If ClsPub_Denpyou_PRunInfo Is Nothing = False Then
                ' The run-info slots are cleared one by one before the array itself is dropped.
                For IntCount = 0 To ClsPub_Denpyou_PRunInfo.Length - 1
                    ClsPub_Denpyou_PRunInfo(IntCount) = Nothing
                Next
                ClsPub_Denpyou_PRunInfo = Nothing
            End If

            If ClsPub_SystemTableWrite Is Nothing = False Then
                ClsPub_SystemTableWrite.Dispose()
                ClsPub_SystemTableWrite = Nothing
            End If
            If ClsPub_PgImage Is Nothing = False Then
                ClsPub_PgImage.Dispose()
                ClsPub_PgImage = Nothing
            End If

            If ClsPub_DenpyouPrint Is Nothing = False Then
                ClsPub_DenpyouPrint.Dispose()
                ClsPub_DenpyouPrint = Nothing
            End If

            ' The form-style info is emptied piece by piece: the style-number array is dropped and
            ' each printer-info folder string is cleared before the object itself is released.
            If ClsPub_DenpyouStyleInfo Is Nothing = False Then
                If ClsPub_DenpyouStyleInfo.IntCls_DenpyouStyleNo Is Nothing = False Then
                    ClsPub_DenpyouStyleInfo.IntCls_DenpyouStyleNo = Nothing
                End If

                If ClsPub_DenpyouStyleInfo.StrCls_DenpyouPrinterInfoFolder Is Nothing = False Then
                    For IntWorkCount = 0 To ClsPub_DenpyouStyleInfo.StrCls_DenpyouPrinterInfoFolder.Length - 1
                        ClsPub_DenpyouStyleInfo.StrCls_DenpyouPrinterInfoFolder(IntWorkCount) = Nothing
                    Next
                End If
                ClsPub_DenpyouStyleInfo = Nothing
            End If
            If ClsPub_Table Is Nothing = False Then
                ClsPub_Table.Dispose()
                ClsPub_Table = Nothing
            End If

            '****************************************************************************************
            '事前準備
            If ClsPub_SystemTableWrite Is Nothing = False Then
                ClsPub_SystemTableWrite.Dispose()
                ClsPub_SystemTableWrite = Nothing
            End If
            '****************************************************************************************

            If ClsPub_ManifestWastes Is Nothing = False Then
                ' For each manifest kind, the form object is disposed, while its _Data and
                ' _FileData table objects, which get no Dispose call here, are only released.
                ClsPub_ManifestWastes.Dispose()
                ClsPub_ManifestWastes = Nothing
            End If

            If ClsPub_ManifestWastes_Data Is Nothing = False Then
                ClsPub_ManifestWastes_Data = Nothing
            End If

            If ClsPub_ManifestWastes_FileData Is Nothing = False Then
                ClsPub_ManifestWastes_FileData = Nothing
            End If


            'A票 直行用
            If ClsPub_ManifestIndustrialWaste_A_Nonstop Is Nothing = False Then
                ClsPub_ManifestIndustrialWaste_A_Nonstop.Dispose()
                ClsPub_ManifestIndustrialWaste_A_Nonstop = Nothing
            End If

            If ClsPub_ManifestIndustrialWaste_A_Nonstop_Data Is Nothing = False Then
                ClsPub_ManifestIndustrialWaste_A_Nonstop_Data = Nothing
            End If

            If ClsPub_ManifestIndustrialWaste_A_Nonstop_FileData Is Nothing = False Then
                ClsPub_ManifestIndustrialWaste_A_Nonstop_FileData = Nothing
            End If

            'A票 積替用
            If ClsPub_ManifestIndustrialWaste_A_Transshipment Is Nothing = False Then
                ClsPub_ManifestIndustrialWaste_A_Transshipment.Dispose()
                ClsPub_ManifestIndustrialWaste_A_Transshipment = Nothing
            End If

            If ClsPub_ManifestIndustrialWaste_A_Transshipment_Data Is Nothing = False Then
                ClsPub_ManifestIndustrialWaste_A_Transshipment_Data = Nothing
            End If

            If ClsPub_ManifestIndustrialWaste_A_Transshipment_FileData Is Nothing = False Then
                ClsPub_ManifestIndustrialWaste_A_Transshipment_FileData = Nothing
            End If

            '建設関連廃棄物用
            If ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste Is Nothing = False Then
                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste.Dispose()
                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste = Nothing
            End If

            If ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_Data Is Nothing = False Then
                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_Data = Nothing
            End If

            If ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_FileData Is Nothing = False Then
                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_FileData = Nothing
            End If


            If ClsPub_DataFile Is Nothing = False Then
                ClsPub_DataFile.Dispose()
                ClsPub_DataFile = Nothing
            End If


        Catch ex As Exception

        End Try

    End Sub

    Public Sub RunKanriPg()
        ' The message always opens by saying that the data folder is not set. Whether the user is
        ' offered to start the ledger program depends on GetKanriPgPathName finding KanriIn.exe
        ' beside this exe.
        Try
            '管理台帳登録を起動する
            Dim StrKanriPg As String = GetKanriPgPathName()
            Dim StrMsg As String = Nothing
            StrMsg = "データ用フォルダが設定されていません。" & ControlChars.CrLf

            If String.IsNullOrEmpty(StrKanriPg) = False Then
                StrMsg &= "管理台帳登録で先にデータ用フォルダを登録後に起動してください。" & ControlChars.CrLf
                StrMsg &= ControlChars.CrLf
                StrMsg &= "管理台帳登録を起動します。" & ControlChars.CrLf
                StrMsg &= "よろしいですか？"

                '確認メッセージの表示
                Dim ObjValue As Object = Mdl_Msg.NSDMsgBox(StrMsg, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Warning, _
                               MessageBoxDefaultButton.Button1, Nothing)

                ' Only a Yes answer starts the program. Process.Start returns at once, and this
                ' routine neither waits for the program nor checks the folder again.
                If DirectCast(ObjValue, System.Windows.Forms.DialogResult) = Windows.Forms.DialogResult.Yes Then
                    System.Diagnostics.Process.Start(StrKanriPg)
                End If
            Else
                'ない場合
                StrMsg &= "管理台帳登録で先にデータ用フォルダを登録後に起動してください。"
                ' When the ledger program is not found, only an OK error box is shown, with the
                ' same first line and a request to register the folder first.
                Mdl_Msg.NSDMsgBox(StrMsg, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, _
                                                    MessageBoxDefaultButton.Button1, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function GetKanriPgPathName() As String
        Dim StrResult As String = Nothing

        ' The exe folder from GetMyPath is joined to KanriIn.exe, with a separator added when
        ' needed. The result is Nothing when that file is absent or anything throws, and
        ' RunKanriPg treats Nothing as the program being absent.
        Try
            Using NSDFile As New NSDFile
                'プログラムとパスの設定を行う。
                StrResult = NSDFile.GetMyPath()

                If StrResult.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                    StrResult &= System.IO.Path.DirectorySeparatorChar
                End If
                StrResult &= StrMdl_ProgramName_KanriIn

                If NSDFile.IsFile(StrResult) = False Then
                    'ファイルがない場合
                    StrResult = Nothing
                End If
            End Using
        Catch ex As Exception

        End Try

        Return StrResult
    End Function

    Public Function GetKeyHelpFileName() As String
        Dim StrResult As String = Nothing

        ' This builds the same kind of path for KeyHelp.NSD but does not check that the file
        ' exists. Callers get a path even when the file is missing, and Nothing only if an
        ' exception occurs.
        Try
            Using NSDFile As New NSDFile
                'プログラムとパスの設定を行う。
                StrResult = NSDFile.GetMyPath()

                If StrResult.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                    StrResult &= System.IO.Path.DirectorySeparatorChar
                End If
                StrResult &= StrMdl_KeyListHelp
            End Using
        Catch ex As Exception

        End Try

        Return StrResult
    End Function

    '**************************************************************
    '機能）システムＩＮＩファイルが存在するかどうかを返す。
    '      （結合時用）
    '
    '返り値)True:存在する false:存在しない
    '
    '機能説明)
    '備考)
    '
    Public Function IsSystemIniFile(ByVal StrVal_Folder As String) As Boolean
        Dim BlnResult As Boolean = False

        ' The routine looks for StrPub_SystemIniFileName in the given folder, so it depends on
        ' SetDefaultPgInfo having set that name. An empty folder returns False without touching
        ' the disk.
        Try
            Dim StrWork As String = StrVal_Folder

            If String.IsNullOrEmpty(StrWork) = False Then
                If StrWork.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                    StrWork &= System.IO.Path.DirectorySeparatorChar
                End If
                StrWork &= StrPub_SystemIniFileName

                Using NSDFile As New NSDFile
                    BlnResult = NSDFile.IsFile(StrWork)
                End Using
            End If
        Catch ex As Exception

        End Try

        Return BlnResult
    End Function

    '**************************************************************
    '機能）伝票番号システム内で使用する情報が存在するかどうかを返す。
    '
    '返り値)True:存在する false:存在しない
    '
    '機能説明)
    '備考)
    '
    Public Function IsDenpyouNoInfo(ByVal StrVal_FileName As String) As Boolean
        Dim BlnResult As Boolean = False

        ' The parameter is treated as a folder, not a file: a separator and DenpyouNoInfo.NSD are
        ' appended, so D becomes D\DenpyouNoInfo.NSD.
        Try
            Dim StrWork As String = StrVal_FileName

            If String.IsNullOrEmpty(StrWork) = False Then
                If StrWork.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                    StrWork &= System.IO.Path.DirectorySeparatorChar
                End If
                StrWork &= StrMdl_DenpyouNoInfoFileName

                Using NSDFile As New NSDFile
                    BlnResult = NSDFile.IsFile(StrWork)
                End Using
            End If
        Catch ex As Exception

        End Try

        Return BlnResult
    End Function

    '**************************************************************
    '機能） 伝票番号システム情報読込
    '
    '返り値） なし
    '
    '機能説明)伝票番号のシステム情報読込処理をおこなう。
    '         伝票番号ＩＮＩファイルがない場合は、内部で確保する
    '
    '備考)$01
    '
    Public Sub ReadDenpyouNoInfo(ByRef ClsRef_DenpyouNoInfo As NSDSystemTable.NSDDenpyouNo_Info)
        Dim StrIniFileName As String

        Try
            ' DenpyouNoInfo.NSD is read from Str_SystemDataFolder, the same file
            ' WriteDenpyouNoInfo writes. SetAutoNoCount calls this routine when it is given no
            ' slip-number info. A missing or empty file leaves ClsRef_DenpyouNoInfo as passed in.
            StrIniFileName = ClsPub_PgInfo.Str_SystemDataFolder
            If String.IsNullOrEmpty(StrIniFileName) = False Then
                If StrIniFileName.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                    StrIniFileName &= System.IO.Path.DirectorySeparatorChar
                End If
                StrIniFileName &= StrMdl_DenpyouNoInfoFileName

                If String.IsNullOrEmpty(StrIniFileName) = False AndAlso System.IO.File.Exists(StrIniFileName) = True Then
                    'プログラムＩＮＩファイルが存在する場合
                    Dim BlnWorkDo As Boolean = False
                    Dim LngRCount As Integer = 0

                    'ファイルを読み込む
                    Do
                        BlnWorkDo = False

                        Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(NSDSystemTable.NSDDenpyouNo_Info))
                        Try
                            Using FS As New System.IO.FileStream(StrIniFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)

                                If FS.Length Then
                                    ClsRef_DenpyouNoInfo = DirectCast(serializer.Deserialize(FS), NSDSystemTable.NSDDenpyouNo_Info)
                                End If
                                FS.Close()
                            End Using
                        Catch ex As Exception
                            LngRCount += 1
                            If LngRCount < IntPub_FileReadWriteRetryCount Then
                                BlnWorkDo = True
                                System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                            End If
                        Finally

                        End Try

                        serializer = Nothing
                    Loop While BlnWorkDo
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 伝票番号システム情報書込
    '
    '返り値） なし
    '
    '機能説明)伝票番号のシステム情報ＩＮＩファイル書込処理をおこなう。
    '
    '備考)$01
    '
    Public Sub WriteDenpyouNoInfo(ByVal ClsVal_DenpyouNoInfo As NSDSystemTable.NSDDenpyouNo_Info)
        Dim StrIniFileName As String
        Dim FindIndex As Integer
        Try
            ' Unlike the read, there is no empty check on the data folder. A Nothing folder makes
            ' EndsWith throw, and the write is skipped without notice.
            StrIniFileName = ClsPub_PgInfo.Str_SystemDataFolder
            If StrIniFileName.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                StrIniFileName &= System.IO.Path.DirectorySeparatorChar
            End If
            StrIniFileName &= StrMdl_DenpyouNoInfoFileName

            Dim StrWorkFileName As String

            StrWorkFileName = StrIniFileName

            'ディレクトリーの存在の有無をチェックし、なければ作成する。
            FindIndex = StrWorkFileName.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
            ' Cutting at the last separator leaves the system data folder itself. It is created
            ' when missing, before the file is overwritten with FileMode.Create.
            If FindIndex <> -1 Then
                StrWorkFileName = StrWorkFileName.Substring(0, FindIndex)
            End If
            If System.IO.Directory.Exists(StrWorkFileName) = False Then
                System.IO.Directory.CreateDirectory(StrWorkFileName)
            End If

            Dim BlnWorkDo As Boolean = False
            Dim LngRCount As Integer = 0

            Do
                BlnWorkDo = False
                Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(NSDSystemTable.NSDDenpyouNo_Info))
                Try

                    Using FS As New System.IO.FileStream(StrIniFileName, System.IO.FileMode.Create)
                        serializer.Serialize(FS, ClsVal_DenpyouNoInfo)
                        FS.Close()
                    End Using
                Catch ex As Exception
                    LngRCount += 1
                    If LngRCount < IntPub_FileReadWriteRetryCount Then
                        BlnWorkDo = True
                        System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                    End If
                Finally
                End Try
                serializer = Nothing
            Loop While BlnWorkDo

        Catch ex As Exception

        End Try
    End Sub


    '****************************************************************************************
    '****************************************************************************************
    '****************************************************************************************
    '****************************************************************************************
    '****************************************************************************************
    '****************************************************************************************
    '****************************************************************************************
    '****************************************************************************************

    '**************************************************************
    '機能 一般廃棄物管理票（マニフェスト）情報の初期化
    '
    '機能説明)各コントロールのデフォルト値を設定する。
    '
    '備考)
    '
    Public Sub Init_ManifestWastes(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal StrVal_ImageFileName() As String)
        ' The steps run in a fixed order: form object, layout-file name, table object, run-info
        ' slot, printer layouts, run-info values, then the two read-data records. Init_CSVInfo
        ' copies the paper name from the run info, so the With block that sets that name must stay
        ' before the record loop.
        Dim IntDStyleNo As Integer = CstIntPub_DStyle_ManifestWastes

        Dim ClsManifestWastes As NSDManifest.NSDManifest_Wastes
        Dim DStyleCount As Integer
        Dim ClsPrinterInfo As NSDPrinterInfo

        Dim ClsReadDataInfo As NSD_Denpyo_ReadData_Info

        Dim ClsDenpyoDataInfo As NSD_DenpyoDataInfo

        Dim CountAddress As Integer

        Try
            ' The shared form object is kept across calls, and only a missing one is created. Its
            ' DenpyoReadStructureInfoInformationFolder must be stored in the kind object before
            ' Init_DenpyouKind runs, because that routine reads from the folder.
            If ClsPub_ManifestWastes Is Nothing Then
                ClsPub_ManifestWastes = New NSDManifest.NSDManifest_Wastes
            End If


            'クラスデータを伝票別情報に設定


            'データファイル格納先のフォルダーを設定
            ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder = ClsPub_ManifestWastes.DenpyoReadStructureInfoInformationFolder
            '伝票の最も大切なデータ部分への参照情報
            Init_DenpyouKind(ClsRef_DKind)

            ' The table object is only created here; nothing in this routine fills it.
            If ClsPub_ManifestWastes_Data Is Nothing Then
                ClsPub_ManifestWastes_Data = New NSDSystemTable.NSDTbl_Manifest_Wastes_Info
            End If


            ' The layout template is created once and refilled below by the form's item
            ' initializer. It is then passed to every ReadInfo_PrinterLayOut call alongside the
            ' list.
            If ClsRef_DKind.Cls_PPI_InitData Is Nothing Then
                ClsRef_DKind.Cls_PPI_InitData = New NSDPrinterPrintInfo.NSD_P_LayoutInfo
            End If

            'ＰＲＵＮ情報
            Init_DenpyouPRunInfo(IntDStyleNo)

            'プリンタ設定とプリンタレイアウト情報
            ReDim Preserve ClsRef_DKind.Cls_PPI_List(10)
            ' ReDim Preserve with upper bound 10 gives eleven slots in both lists and keeps any
            ' entries from an earlier call. The loop below walks all eleven and names each one.
            ReDim Preserve ClsRef_DKind.Cls_Printer_SettingInfoList(10)

            '****************************************************************************************
            '事前準備
            ClsManifestWastes = New NSDManifest.NSDManifest_Wastes
            '印刷位置の格納フォルダをコピー
            ClsRef_DKind.Str_PrinterInformationFolder = ClsManifestWastes.PrinterInformationFolder
            '****************************************************************************************

            'リンタ設定とプリンタレイアウト情報
            ClsPrinterInfo = New NSDPrinterInfo()
            ' The local ClsManifestWastes, not the shared ClsPub_ManifestWastes, provides the
            ' printer-information folder and the default item values used for every layout here
            ' and for the structure folder in the second record pass.
            Using PrinterLayoutStdInfo As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                '初期化用の情報を設定（全部一緒）
                ClsManifestWastes.Init_ManifestWastes_Item(ClsRef_DKind.Cls_PPI_InitData)

                ' For each pattern index from 0 to 10, the default items are written first.
                ' ReadInfo_PrinterLayOut then gets the folder, the index, the whole list and the
                ' template. A fresh SettingInfo is created before ReadInfo_PrinterSetting fills
                ' it. BlnPub_ResetStarting is forwarded to both reads.
                For DStyleCount = 0 To ClsRef_DKind.Cls_PPI_List.Length - 1
                    ClsManifestWastes.Init_ManifestWastes_Item(ClsRef_DKind.Cls_PPI_List(DStyleCount))

                    ClsPrinterInfo.ReadInfo_PrinterLayOut(ClsManifestWastes.PrinterInformationFolder, _
                                      DStyleCount, ClsRef_DKind.Cls_PPI_List, ClsRef_DKind.Cls_PPI_InitData, BlnPub_ResetStarting)

                    'プリンター設定情報もそのまま設定
                    ClsRef_DKind.Cls_Printer_SettingInfoList(DStyleCount) = New NSDPrinterInfo.SettingInfo
                    ClsPrinterInfo.ReadInfo_PrinterSetting(ClsManifestWastes.PrinterInformationFolder, _
                                      DStyleCount, ClsRef_DKind.Cls_Printer_SettingInfoList, BlnPub_ResetStarting)

                    ' The names are set after the reads, so any name that a stored layout or
                    ' setting carried is replaced by the standard pattern name for that index.
                    ClsRef_DKind.Cls_PPI_List(DStyleCount).Str_Name = _
                            PrinterLayoutStdInfo.GetStdPattenName(DStyleCount)
                    ClsRef_DKind.Cls_Printer_SettingInfoList(DStyleCount).Str_Name = _
                            PrinterLayoutStdInfo.GetStdPattenName(DStyleCount)
                Next
            End Using
            ClsPrinterInfo = Nothing
            '**************************************************
            'ＰＲＵＮ情報
            With ClsPub_Denpyou_PRunInfo(IntDStyleNo)
                ' This paper name is what Init_CSVInfo later copies into each read-data record as
                ' StrCls_DenpyouName.
                .Str_DenpyouPaperName = "一般廃棄物管理票（マニフェスト）"

                ' Four page images (upper bound 3) are taken from image slots 0, 1, 5 and 6. The
                ' margin and rotation arrays below have the same four entries, one per page, so
                ' the page count must change in all four places together.
                ReDim .Str_DenpyouPictureFileName(3)

                .Str_DenpyouPictureFileName(0) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestWastes_1)
                .Str_DenpyouPictureFileName(1) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestWastes_2)
                .Str_DenpyouPictureFileName(2) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestWastes_3)
                .Str_DenpyouPictureFileName(3) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestWastes_4)

                ' The paper is 9.0 by 6.0 inches and the image area 8.5 by 6.0, so the image is
                ' half an inch narrower than the paper at the same height.
                .Sng_PaperSize_Inch_Width = 9.0!          'デフォルト伝票サイズ幅
                .Sng_PaperSize_Inch_Height = 6.0!          'デフォルト伝票サイズ長さ

                .Sng_Picture_PaperSize_Inch_Width = 8.5!  'デフォルトイメージ部分幅
                .Sng_Picture_PaperSize_Inch_Height = 6.0! 'デフォルトイメージ部分高さ

                '----------------------------------------------------
                ReDim .Sng_Preview_Margin_Left(3)
                .Sng_Preview_Margin_Left(0) = 0.0!
                .Sng_Preview_Margin_Left(1) = 0.0!
                .Sng_Preview_Margin_Left(2) = 0.0!
                .Sng_Preview_Margin_Left(3) = 0.0!

                ReDim .Sng_Preview_Margin_Top(3)
                .Sng_Preview_Margin_Top(0) = 0.0!
                .Sng_Preview_Margin_Top(1) = 0.0!
                .Sng_Preview_Margin_Top(2) = 0.0!
                .Sng_Preview_Margin_Top(3) = 0.0!

                ReDim .Sng_ImageRotate(3)
                .Sng_ImageRotate(0) = 0.0!
                .Sng_ImageRotate(1) = 0.0!
                .Sng_ImageRotate(2) = 0.0!
                .Sng_ImageRotate(3) = 0.0!
                '----------------------------------------------------
                .Obj_Info = ClsRef_DKind
            End With

            'クラスデータのＲＵＮ情報を更新
            ClsRef_DKind.Cls_RunInfo = ClsPub_Denpyou_PRunInfo(IntDStyleNo)

            ' Pass 0 prepares Cls_Read_InitFileInfo and pass 1 prepares Cls_Read_FileInfo. Each
            ' record is created if missing and then worked on through ClsReadDataInfo. That
            ' variable refers to the same object, since the type is tested with Is Nothing and is
            ' therefore a reference type.
            For CountAddress = 0 To 1
                ClsReadDataInfo = Nothing
                Select Case CountAddress
                    Case 0
                        'データ読取情報  - 初期画面
                        If ClsRef_DKind.Cls_Read_InitFileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_InitFileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsReadDataInfo = ClsRef_DKind.Cls_Read_InitFileInfo

                    Case 1
                        'データ読取情報  - ファイル情報
                        If ClsRef_DKind.Cls_Read_FileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_FileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsReadDataInfo = ClsRef_DKind.Cls_Read_FileInfo
                End Select

                ' Without ClsPub_SystemTableWrite no CSV info is built, and the record keeps
                ' whatever Cls_Csv_Info it already had. Otherwise a new one replaces it, sized
                ' from the field count for table Tbl_Denpyou and form number 1.
                If ClsPub_SystemTableWrite Is Nothing = False Then
                    '最も大切なデータ欄のＣＳＶ関連情報
                    Init_CSVInfo(ClsReadDataInfo, IntDStyleNo, _
                                 ClsPub_SystemTableWrite.GetTableFieldMaxCount(NSDSystemTable.TableNo.Tbl_Denpyou, 1, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All))
                End If

                Select Case CountAddress
                    Case 0
                        '****************************************************************************************
                        '事前準備
                        '初期値の設定を行う
                    Case 1
                        '****************************************************************************************
                        '最も大切なデータ欄設定情報を読込する。
                        'データ読取情報を設定
                        ClsDenpyoDataInfo = New NSD_DenpyoDataInfo
                        ' Only pass 1 loads the stored read-data settings from the structure
                        ' folder into the record just prepared; pass 0 keeps the freshly built
                        ' defaults. The record is then stored back into Cls_Read_FileInfo, so
                        ' whichever object the read leaves in ClsReadDataInfo is the one kept.
                        ClsDenpyoDataInfo.ReadInfo_DenpyouReadData(ClsManifestWastes.DenpyoReadStructureInfoInformationFolder, _
                                                                    ClsReadDataInfo, BlnPub_ResetStarting, False)

                        'クラスデータに設定
                        ClsRef_DKind.Cls_Read_FileInfo = ClsReadDataInfo
                        ClsDenpyoDataInfo = Nothing
                End Select

                ' This step runs on both records after the read, so for the items listed below the
                ' auto-calc links set here override whatever the stored file held. Every empty
                ' item slot is filled with a new item first, so the With block always has an
                ' object to write to.
                If ClsReadDataInfo.Cls_Csv_Info Is Nothing = False Then
                    For CountInfo As Integer = 0 To ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length - 1
                        If ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo) Is Nothing Then
                            ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo) = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
                        End If
                        With ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo)
                            Select Case CountInfo
                                ' Item 34 becomes an automatic sum of ten source items: 21 to 27,
                                ' 29, 31 and 33, in that order. The formula array is sized to the
                                ' same length as the index array.
                                Case 34
                                    .Bln_AutoCalc = True
                                    .Bln_SetConditions = False
                                    ReDim .Int_AutoCalcItemIndex(9)
                                    ReDim .Int_AutoCalcItemFormulaNo(.Int_AutoCalcItemIndex.Length - 1)
                                    .Int_AutoCalcItemIndex(0) = 21
                                    .Int_AutoCalcItemFormulaNo(0) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(1) = 22
                                    .Int_AutoCalcItemFormulaNo(1) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(2) = 23
                                    .Int_AutoCalcItemFormulaNo(2) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(3) = 24
                                    .Int_AutoCalcItemFormulaNo(3) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(4) = 25
                                    .Int_AutoCalcItemFormulaNo(4) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(5) = 26
                                    .Int_AutoCalcItemFormulaNo(5) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(6) = 27
                                    .Int_AutoCalcItemFormulaNo(6) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(7) = 29
                                    .Int_AutoCalcItemFormulaNo(7) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(8) = 31
                                    .Int_AutoCalcItemFormulaNo(8) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(9) = 33


                                ' Each source item points back to 34 through a one-element
                                ' Int_AutoCalcSourceIndexNo, so the sum and its parts are linked
                                ' in both directions. An item list with fewer than 35 entries
                                ' never reaches item 34, and then no sum is set.
                                Case 21, 22, 23, 24, 25, 26, 27, 29, 31, 33
                                    .Bln_SetConditions = False
                                    ReDim .Int_AutoCalcSourceIndexNo(0)
                                    .Int_AutoCalcSourceIndexNo(0) = 34
                            End Select

                            ' Str_AutoCalcItemValue gets one slot per source index, ten for item
                            ' 34. Preserve keeps any values already present, and items without
                            ' source indexes are left alone.
                            If .Int_AutoCalcItemIndex Is Nothing = False Then
                                ReDim Preserve .Str_AutoCalcItemValue(.Int_AutoCalcItemIndex.Length - 1)
                            End If
                        End With
                    Next
                End If
            Next


        Catch ex As Exception

        End Try

    End Sub

    '******************************************************************************
    '機能:         A票 直行用情報の初期化
    '
    '返り値:       なし
    '
    '機能説明:     各コントロールのデフォルト値を設定する。
    '******************************************************************************
    Public Sub Init_ManifestIndustrialWaste_A_Nonstop(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal StrVal_ImageFileName() As String)
        ' These are the same steps as for the general waste form, applied to style 2, which has
        ' two pages and no built-in auto-sum.
        Dim IntDStyleNo As Integer = CstIntPub_DStyle_ManifestIndustrialWaste_A_Nonstop

        Dim ClsManifestIndustrialWaste_A_Nonstop As NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop
        Dim DStyleCount As Integer
        Dim ClsPrinterInfo As NSDPrinterInfo

        Dim ClsReadDataInfo As NSD_Denpyo_ReadData_Info

        Dim ClsDenpyoDataInfo As NSD_DenpyoDataInfo

        Dim CountAddress As Integer


        Try
            If ClsPub_ManifestIndustrialWaste_A_Nonstop Is Nothing Then
                ClsPub_ManifestIndustrialWaste_A_Nonstop = New NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop
            End If

            'クラスデータを伝票別情報に設定


            'データファイル格納先のフォルダーを設定
            ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder = ClsPub_ManifestIndustrialWaste_A_Nonstop.DenpyoReadStructureInfoInformationFolder
            '伝票の最も大切なデータ部分への参照情報
            Init_DenpyouKind(ClsRef_DKind)


            If ClsPub_ManifestIndustrialWaste_A_Nonstop_Data Is Nothing Then
                ClsPub_ManifestIndustrialWaste_A_Nonstop_Data = New NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info
            End If

            If ClsRef_DKind.Cls_PPI_InitData Is Nothing Then
                ClsRef_DKind.Cls_PPI_InitData = New NSDPrinterPrintInfo.NSD_P_LayoutInfo
            End If

            'ＰＲＵＮ情報
            Init_DenpyouPRunInfo(IntDStyleNo)

            'プリンタ設定とプリンタレイアウト情報
            ReDim Preserve ClsRef_DKind.Cls_PPI_List(10)
            ReDim Preserve ClsRef_DKind.Cls_Printer_SettingInfoList(10)


            '****************************************************************************************
            '事前準備
            ClsManifestIndustrialWaste_A_Nonstop = New NSDManifest.NSDManifest_IndustrialWaste_A_Nonstop
            '印刷位置の格納フォルダをコピー
            ClsRef_DKind.Str_PrinterInformationFolder = ClsManifestIndustrialWaste_A_Nonstop.PrinterInformationFolder
            '****************************************************************************************

            'リンタ設定とプリンタレイアウト情報
            ClsPrinterInfo = New NSDPrinterInfo()
            Using PrinterLayoutStdInfo As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                '初期化用の情報を設定（全部一緒）
                ClsManifestIndustrialWaste_A_Nonstop.Init_ManifestIndustrialWaste_A_Nonstop_Data_Item(ClsRef_DKind.Cls_PPI_InitData)

                For DStyleCount = 0 To ClsRef_DKind.Cls_PPI_List.Length - 1
                    ClsManifestIndustrialWaste_A_Nonstop.Init_ManifestIndustrialWaste_A_Nonstop_Data_Item(ClsRef_DKind.Cls_PPI_List(DStyleCount))

                    'プリンタレイアウトのデータを読込む
                    ClsPrinterInfo.ReadInfo_PrinterLayOut(ClsManifestIndustrialWaste_A_Nonstop.PrinterInformationFolder, _
                                          DStyleCount, ClsRef_DKind.Cls_PPI_List, ClsRef_DKind.Cls_PPI_InitData, BlnPub_ResetStarting)

                    'プリンター設定情報もそのまま設定
                    ClsRef_DKind.Cls_Printer_SettingInfoList(DStyleCount) = New NSDPrinterInfo.SettingInfo
                    ClsPrinterInfo.ReadInfo_PrinterSetting(ClsManifestIndustrialWaste_A_Nonstop.PrinterInformationFolder, _
                                          DStyleCount, ClsRef_DKind.Cls_Printer_SettingInfoList, BlnPub_ResetStarting)

                    ClsRef_DKind.Cls_PPI_List(DStyleCount).Str_Name = _
                            PrinterLayoutStdInfo.GetStdPattenName(DStyleCount)
                    ClsRef_DKind.Cls_Printer_SettingInfoList(DStyleCount).Str_Name = _
                            PrinterLayoutStdInfo.GetStdPattenName(DStyleCount)
                Next
            End Using
            ClsPrinterInfo = Nothing
            '**************************************************
            'ＰＲＵＮ情報
            With ClsPub_Denpyou_PRunInfo(IntDStyleNo)
                .Str_DenpyouPaperName = "産業廃棄物管理票(マニフェスト) 直行用"

                ' The form has two pages, using image slots 2 and 7, with two-entry margin and
                ' rotation arrays to match.
                ReDim .Str_DenpyouPictureFileName(1)

                .Str_DenpyouPictureFileName(0) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestIndustrialWaste_A_Nonstop)
                .Str_DenpyouPictureFileName(1) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestIndustrialWaste_A_Nonstop2)

                ' The paper is 9.2 by 8.0 inches and the image area 8.8 by 8.0.
                .Sng_PaperSize_Inch_Width = 9.2!          'デフォルト伝票サイズ幅
                .Sng_PaperSize_Inch_Height = 8.0!          'デフォルト伝票サイズ長さ

                .Sng_Picture_PaperSize_Inch_Width = 8.8!  'デフォルトイメージ部分幅
                .Sng_Picture_PaperSize_Inch_Height = 8.0! 'デフォルトイメージ部分高さ


                ReDim .Sng_Preview_Margin_Left(1)
                .Sng_Preview_Margin_Left(0) = 0.0!
                .Sng_Preview_Margin_Left(1) = 0.0!

                ReDim .Sng_Preview_Margin_Top(1)
                .Sng_Preview_Margin_Top(0) = 0.0!
                ' The second page gets a top margin of -0.9, and the two pages get rotations of
                ' 0.045 and 0.05. These are the only non-zero preview offsets among the styles in
                ' this module.
                .Sng_Preview_Margin_Top(1) = -0.9!

                ReDim .Sng_ImageRotate(1)
                .Sng_ImageRotate(0) = 0.045!
                .Sng_ImageRotate(1) = 0.05!
                '----------------------------------------------------
                .Obj_Info = ClsRef_DKind
            End With

            'クラスデータのＲＵＮ情報を更新
            ClsRef_DKind.Cls_RunInfo = ClsPub_Denpyou_PRunInfo(IntDStyleNo)

            For CountAddress = 0 To 1
                ClsReadDataInfo = Nothing
                Select Case CountAddress
                    Case 0
                        'データ読取情報  - 初期画面
                        If ClsRef_DKind.Cls_Read_InitFileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_InitFileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsReadDataInfo = ClsRef_DKind.Cls_Read_InitFileInfo

                    Case 1
                        'データ読取情報  - ファイル情報
                        If ClsRef_DKind.Cls_Read_FileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_FileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsReadDataInfo = ClsRef_DKind.Cls_Read_FileInfo
                End Select

                ' The field count is taken for form number 2, matching this style.
                If ClsPub_SystemTableWrite Is Nothing = False Then
                    '最も大切なデータ欄のＣＳＶ関連情報
                    Init_CSVInfo(ClsReadDataInfo, IntDStyleNo, _
                                 ClsPub_SystemTableWrite.GetTableFieldMaxCount(NSDSystemTable.TableNo.Tbl_Denpyou, 2, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All))
                End If

                Select Case CountAddress
                    Case 0
                        '****************************************************************************************
                        '事前準備
                        '初期値の設定を行う
                    Case 1
                        '****************************************************************************************
                        '最も大切なデータ欄設定情報を読込する。
                        'データ読取情報を設定
                        ClsDenpyoDataInfo = New NSD_DenpyoDataInfo
                        ClsDenpyoDataInfo.ReadInfo_DenpyouReadData(ClsManifestIndustrialWaste_A_Nonstop.DenpyoReadStructureInfoInformationFolder, _
                                                                    ClsReadDataInfo, BlnPub_ResetStarting, False)

                        'クラスデータに設定
                        ClsRef_DKind.Cls_Read_FileInfo = ClsReadDataInfo
                        ClsDenpyoDataInfo = Nothing
                End Select

                ' No item is given an auto-sum here. The loop only fills empty item slots and
                ' sizes the value arrays for any sources that the stored settings define.
                If ClsReadDataInfo.Cls_Csv_Info Is Nothing = False Then
                    For CountInfo As Integer = 0 To ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length - 1
                        If ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo) Is Nothing Then
                            ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo) = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
                        End If
                        With ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo)
                            If .Int_AutoCalcItemIndex Is Nothing = False Then
                                ReDim Preserve .Str_AutoCalcItemValue(.Int_AutoCalcItemIndex.Length - 1)
                            End If
                        End With
                    Next
                End If
            Next


        Catch ex As Exception

        End Try

    End Sub

    '******************************************************************************
    '機能:         A票 積替用情報の初期化
    '
    '返り値:       なし
    '
    '機能説明:     各コントロールのデフォルト値を設定する。
    '******************************************************************************
    Public Sub Init_ManifestIndustrialWaste_A_Transshipment(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal StrVal_ImageFileName() As String)
        ' Style 3 follows the same steps, using image slots 3 and 8 and zero for every preview
        ' offset.
        Dim IntDStyleNo As Integer = CstIntPub_DStyle_ManifestIndustrialWaste_A_Transshipment

        Dim ClsManifestIndustrialWaste_A_Transshipment As NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment
        Dim DStyleCount As Integer
        Dim ClsPrinterInfo As NSDPrinterInfo

        Dim ClsReadDataInfo As NSD_Denpyo_ReadData_Info

        Dim ClsDenpyoDataInfo As NSD_DenpyoDataInfo

        Dim CountAddress As Integer


        Try
            If ClsPub_ManifestIndustrialWaste_A_Transshipment Is Nothing Then
                ClsPub_ManifestIndustrialWaste_A_Transshipment = New NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment
            End If

            'クラスデータを伝票別情報に設定


            'データファイル格納先のフォルダーを設定
            ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder = ClsPub_ManifestIndustrialWaste_A_Transshipment.DenpyoReadStructureInfoInformationFolder
            '伝票の最も大切なデータ部分への参照情報
            Init_DenpyouKind(ClsRef_DKind)


            If ClsPub_ManifestIndustrialWaste_A_Transshipment_Data Is Nothing Then
                ClsPub_ManifestIndustrialWaste_A_Transshipment_Data = New NSDSystemTable.NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info
            End If

            If ClsRef_DKind.Cls_PPI_InitData Is Nothing Then
                ClsRef_DKind.Cls_PPI_InitData = New NSDPrinterPrintInfo.NSD_P_LayoutInfo
            End If

            'ＰＲＵＮ情報
            Init_DenpyouPRunInfo(IntDStyleNo)

            'プリンタ設定とプリンタレイアウト情報
            ReDim Preserve ClsRef_DKind.Cls_PPI_List(10)
            ReDim Preserve ClsRef_DKind.Cls_Printer_SettingInfoList(10)


            '****************************************************************************************
            '事前準備
            ClsManifestIndustrialWaste_A_Transshipment = New NSDManifest.NSDManifest_IndustrialWaste_A_Transshipment
            '印刷位置の格納フォルダをコピー
            ClsRef_DKind.Str_PrinterInformationFolder = ClsManifestIndustrialWaste_A_Transshipment.PrinterInformationFolder
            '****************************************************************************************

            'リンタ設定とプリンタレイアウト情報
            ClsPrinterInfo = New NSDPrinterInfo()
            Using PrinterLayoutStdInfo As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                '初期化用の情報を設定（全部一緒）
                ClsManifestIndustrialWaste_A_Transshipment.Init_ManifestIndustrialWaste_A_Transshipment_Data_Item(ClsRef_DKind.Cls_PPI_InitData)

                For DStyleCount = 0 To ClsRef_DKind.Cls_PPI_List.Length - 1
                    ClsManifestIndustrialWaste_A_Transshipment.Init_ManifestIndustrialWaste_A_Transshipment_Data_Item(ClsRef_DKind.Cls_PPI_List(DStyleCount))

                    'プリンタレイアウトのデータを読込む
                    ClsPrinterInfo.ReadInfo_PrinterLayOut(ClsManifestIndustrialWaste_A_Transshipment.PrinterInformationFolder, _
                                          DStyleCount, ClsRef_DKind.Cls_PPI_List, ClsRef_DKind.Cls_PPI_InitData, BlnPub_ResetStarting)

                    'プリンター設定情報もそのまま設定
                    ClsRef_DKind.Cls_Printer_SettingInfoList(DStyleCount) = New NSDPrinterInfo.SettingInfo
                    ClsPrinterInfo.ReadInfo_PrinterSetting(ClsManifestIndustrialWaste_A_Transshipment.PrinterInformationFolder, _
                                          DStyleCount, ClsRef_DKind.Cls_Printer_SettingInfoList, BlnPub_ResetStarting)

                    ClsRef_DKind.Cls_PPI_List(DStyleCount).Str_Name = _
                            PrinterLayoutStdInfo.GetStdPattenName(DStyleCount)
                    ClsRef_DKind.Cls_Printer_SettingInfoList(DStyleCount).Str_Name = _
                            PrinterLayoutStdInfo.GetStdPattenName(DStyleCount)
                Next
            End Using
            ClsPrinterInfo = Nothing
            '**************************************************
            'ＰＲＵＮ情報
            With ClsPub_Denpyou_PRunInfo(IntDStyleNo)
                .Str_DenpyouPaperName = "産業廃棄物管理票(マニフェスト) 積替用"

                ReDim .Str_DenpyouPictureFileName(1)

                .Str_DenpyouPictureFileName(0) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestIndustrialWaste_A_Transshipment)
                .Str_DenpyouPictureFileName(1) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestIndustrialWaste_A_Transshipment2)

                ' The paper is 9.2 by 9.0 inches, one inch taller than the nonstop form, and the
                ' image area is 8.8 by 9.0.
                .Sng_PaperSize_Inch_Width = 9.2!          'デフォルト伝票サイズ幅
                .Sng_PaperSize_Inch_Height = 9.0!          'デフォルト伝票サイズ長さ

                .Sng_Picture_PaperSize_Inch_Width = 8.8!  'デフォルトイメージ部分幅
                .Sng_Picture_PaperSize_Inch_Height = 9.0! 'デフォルトイメージ部分高さ

                ReDim .Sng_Preview_Margin_Left(1)
                .Sng_Preview_Margin_Left(0) = 0.0!
                .Sng_Preview_Margin_Left(1) = 0.0!

                ReDim .Sng_Preview_Margin_Top(1)
                .Sng_Preview_Margin_Top(0) = 0.0!
                .Sng_Preview_Margin_Top(1) = 0.0!

                ReDim .Sng_ImageRotate(1)
                .Sng_ImageRotate(0) = 0.0!
                .Sng_ImageRotate(1) = 0.0!
                '----------------------------------------------------
                .Obj_Info = ClsRef_DKind
            End With

            'クラスデータのＲＵＮ情報を更新
            ClsRef_DKind.Cls_RunInfo = ClsPub_Denpyou_PRunInfo(IntDStyleNo)

            For CountAddress = 0 To 1
                ClsReadDataInfo = Nothing
                Select Case CountAddress
                    Case 0
                        'データ読取情報  - 初期画面
                        If ClsRef_DKind.Cls_Read_InitFileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_InitFileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsReadDataInfo = ClsRef_DKind.Cls_Read_InitFileInfo

                    Case 1
                        'データ読取情報  - ファイル情報
                        If ClsRef_DKind.Cls_Read_FileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_FileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsReadDataInfo = ClsRef_DKind.Cls_Read_FileInfo
                End Select

                ' The field count is taken for form number 3.
                If ClsPub_SystemTableWrite Is Nothing = False Then
                    '最も大切なデータ欄のＣＳＶ関連情報
                    Init_CSVInfo(ClsReadDataInfo, IntDStyleNo, _
                                 ClsPub_SystemTableWrite.GetTableFieldMaxCount(NSDSystemTable.TableNo.Tbl_Denpyou, 3, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All))
                End If

                Select Case CountAddress
                    Case 0
                        '****************************************************************************************
                        '事前準備
                        '初期値の設定を行う
                    Case 1
                        '****************************************************************************************
                        '最も大切なデータ欄設定情報を読込する。
                        'データ読取情報を設定
                        ClsDenpyoDataInfo = New NSD_DenpyoDataInfo
                        ClsDenpyoDataInfo.ReadInfo_DenpyouReadData(ClsManifestIndustrialWaste_A_Transshipment.DenpyoReadStructureInfoInformationFolder, _
                                                                    ClsReadDataInfo, BlnPub_ResetStarting, False)

                        'クラスデータに設定
                        ClsRef_DKind.Cls_Read_FileInfo = ClsReadDataInfo
                        ClsDenpyoDataInfo = Nothing
                End Select

                If ClsReadDataInfo.Cls_Csv_Info Is Nothing = False Then
                    For CountInfo As Integer = 0 To ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length - 1
                        If ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo) Is Nothing Then
                            ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo) = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
                        End If
                        With ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo)
                            If .Int_AutoCalcItemIndex Is Nothing = False Then
                                ReDim Preserve .Str_AutoCalcItemValue(.Int_AutoCalcItemIndex.Length - 1)
                            End If
                        End With
                    Next
                End If
            Next

        Catch ex As Exception

        End Try

    End Sub

    '******************************************************************************
    '機能:         建設関連廃棄物マニフェスト情報の初期化
    '
    '返り値:       なし
    '
    '機能説明:     各コントロールのデフォルト値を設定する。
    '******************************************************************************
    Public Sub Init_ManifestIndustrialWaste_Construction_Relation_Waste(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal StrVal_ImageFileName() As String)
        ' Style 4 uses a single page image from slot 4 and has the largest auto-sum in this
        ' module.
        Dim IntDStyleNo As Integer = CstIntPub_DStyle_ManifestIndustrialWaste_Construction_Relation_Waste

        Dim ClsManifestIndustrialWaste_Construction_Relation_Waste As NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste
        Dim DStyleCount As Integer
        Dim ClsPrinterInfo As NSDPrinterInfo

        Dim ClsReadDataInfo As NSD_Denpyo_ReadData_Info

        Dim ClsDenpyoDataInfo As NSD_DenpyoDataInfo

        Dim CountAddress As Integer


        Try
            If ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste Is Nothing Then
                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste = New NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste
            End If

            'クラスデータを伝票別情報に設定


            'データファイル格納先のフォルダーを設定
            ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder = ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste.DenpyoReadStructureInfoInformationFolder
            '伝票の最も大切なデータ部分への参照情報
            Init_DenpyouKind(ClsRef_DKind)


            If ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_Data Is Nothing Then
                ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_Data = New NSDSystemTable.NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
            End If

            If ClsRef_DKind.Cls_PPI_InitData Is Nothing Then
                ClsRef_DKind.Cls_PPI_InitData = New NSDPrinterPrintInfo.NSD_P_LayoutInfo
            End If

            'ＰＲＵＮ情報
            Init_DenpyouPRunInfo(IntDStyleNo)

            'プリンタ設定とプリンタレイアウト情報
            ReDim Preserve ClsRef_DKind.Cls_PPI_List(10)
            ReDim Preserve ClsRef_DKind.Cls_Printer_SettingInfoList(10)


            '****************************************************************************************
            '事前準備
            ClsManifestIndustrialWaste_Construction_Relation_Waste = New NSDManifest.NSDManifest_IndustrialWaste_Construction_Relation_Waste
            '印刷位置の格納フォルダをコピー
            ClsRef_DKind.Str_PrinterInformationFolder = ClsManifestIndustrialWaste_Construction_Relation_Waste.PrinterInformationFolder
            '****************************************************************************************

            'リンタ設定とプリンタレイアウト情報
            ClsPrinterInfo = New NSDPrinterInfo()
            Using PrinterLayoutStdInfo As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                '初期化用の情報を設定（全部一緒）
                ClsManifestIndustrialWaste_Construction_Relation_Waste.Init_ManifestIndustrialWaste_Construction_Relation_Waste_Data_Item(ClsRef_DKind.Cls_PPI_InitData)

                For DStyleCount = 0 To ClsRef_DKind.Cls_PPI_List.Length - 1
                    ClsManifestIndustrialWaste_Construction_Relation_Waste.Init_ManifestIndustrialWaste_Construction_Relation_Waste_Data_Item(ClsRef_DKind.Cls_PPI_List(DStyleCount))

                    'プリンタレイアウトのデータを読込む
                    ClsPrinterInfo.ReadInfo_PrinterLayOut(ClsManifestIndustrialWaste_Construction_Relation_Waste.PrinterInformationFolder, _
                                          DStyleCount, ClsRef_DKind.Cls_PPI_List, ClsRef_DKind.Cls_PPI_InitData, BlnPub_ResetStarting)

                    'プリンター設定情報もそのまま設定
                    ClsRef_DKind.Cls_Printer_SettingInfoList(DStyleCount) = New NSDPrinterInfo.SettingInfo
                    ClsPrinterInfo.ReadInfo_PrinterSetting(ClsManifestIndustrialWaste_Construction_Relation_Waste.PrinterInformationFolder, _
                                          DStyleCount, ClsRef_DKind.Cls_Printer_SettingInfoList, BlnPub_ResetStarting)

                    ClsRef_DKind.Cls_PPI_List(DStyleCount).Str_Name = _
                            PrinterLayoutStdInfo.GetStdPattenName(DStyleCount)
                    ClsRef_DKind.Cls_Printer_SettingInfoList(DStyleCount).Str_Name = _
                            PrinterLayoutStdInfo.GetStdPattenName(DStyleCount)
                Next
            End Using
            ClsPrinterInfo = Nothing
            '**************************************************
            'ＰＲＵＮ情報
            With ClsPub_Denpyou_PRunInfo(IntDStyleNo)
                .Str_DenpyouPaperName = "産業廃棄物管理票(建設関連廃棄物マニフェスト)"

                ReDim .Str_DenpyouPictureFileName(0)

                .Str_DenpyouPictureFileName(0) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestIndustrialWaste_Construction_Relation_Waste)

                ' The paper is 10.7 by 8.0 inches with a 10.2 by 8.0 image area, the widest of the
                ' styles here.
                .Sng_PaperSize_Inch_Width = 10.7!          'デフォルト伝票サイズ幅
                .Sng_PaperSize_Inch_Height = 8.0!          'デフォルト伝票サイズ長さ

                .Sng_Picture_PaperSize_Inch_Width = 10.2!  'デフォルトイメージ部分幅
                .Sng_Picture_PaperSize_Inch_Height = 8.0! 'デフォルトイメージ部分高さ

                ReDim .Sng_Preview_Margin_Left(0)
                .Sng_Preview_Margin_Left(0) = 0.0!

                ReDim .Sng_Preview_Margin_Top(0)
                .Sng_Preview_Margin_Top(0) = 0.0!

                ReDim .Sng_ImageRotate(0)
                .Sng_ImageRotate(0) = 0.0!
                '----------------------------------------------------
                .Obj_Info = ClsRef_DKind
            End With

            'クラスデータのＲＵＮ情報を更新
            ClsRef_DKind.Cls_RunInfo = ClsPub_Denpyou_PRunInfo(IntDStyleNo)

            For CountAddress = 0 To 1
                ClsReadDataInfo = Nothing
                Select Case CountAddress
                    Case 0
                        'データ読取情報  - 初期画面
                        If ClsRef_DKind.Cls_Read_InitFileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_InitFileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsReadDataInfo = ClsRef_DKind.Cls_Read_InitFileInfo

                    Case 1
                        'データ読取情報  - ファイル情報
                        If ClsRef_DKind.Cls_Read_FileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_FileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsReadDataInfo = ClsRef_DKind.Cls_Read_FileInfo
                End Select

                ' The field count is taken for form number 4.
                If ClsPub_SystemTableWrite Is Nothing = False Then
                    '最も大切なデータ欄のＣＳＶ関連情報
                    Init_CSVInfo(ClsReadDataInfo, IntDStyleNo, _
                                 ClsPub_SystemTableWrite.GetTableFieldMaxCount(NSDSystemTable.TableNo.Tbl_Denpyou, 4, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All))
                End If

                Select Case CountAddress
                    Case 0
                        '****************************************************************************************
                        '事前準備
                        '初期値の設定を行う
                    Case 1
                        '****************************************************************************************
                        '最も大切なデータ欄設定情報を読込する。
                        'データ読取情報を設定
                        ClsDenpyoDataInfo = New NSD_DenpyoDataInfo
                        ClsDenpyoDataInfo.ReadInfo_DenpyouReadData(ClsManifestIndustrialWaste_Construction_Relation_Waste.DenpyoReadStructureInfoInformationFolder, _
                                                                    ClsReadDataInfo, BlnPub_ResetStarting, False)


                        'クラスデータに設定
                        ClsRef_DKind.Cls_Read_FileInfo = ClsReadDataInfo
                        ClsDenpyoDataInfo = Nothing
                End Select

                If ClsReadDataInfo.Cls_Csv_Info Is Nothing = False Then
                    For CountInfo As Integer = 0 To ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length - 1
                        If ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo) Is Nothing Then
                            ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo) = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
                        End If
                        With ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo)
                            Select Case CountInfo
                                ' Item 72 sums 28 source items (upper bound 27): 22 to 36 in steps
                                ' of 2, 39 to 48 in steps of 3, 50 to 62 in steps of 2, then 65 to
                                ' 89 in steps of 3.
                                Case 72
                                    .Bln_AutoCalc = True
                                    .Bln_SetConditions = False
                                    ReDim .Int_AutoCalcItemIndex(27)
                                    ReDim .Int_AutoCalcItemFormulaNo(.Int_AutoCalcItemIndex.Length - 1)
                                    .Int_AutoCalcItemIndex(0) = 22
                                    .Int_AutoCalcItemFormulaNo(0) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(1) = 24
                                    .Int_AutoCalcItemFormulaNo(1) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(2) = 26
                                    .Int_AutoCalcItemFormulaNo(2) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(3) = 28
                                    .Int_AutoCalcItemFormulaNo(3) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(4) = 30
                                    .Int_AutoCalcItemFormulaNo(4) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(5) = 32
                                    .Int_AutoCalcItemFormulaNo(5) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(6) = 34
                                    .Int_AutoCalcItemFormulaNo(6) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(7) = 36
                                    .Int_AutoCalcItemFormulaNo(7) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(8) = 39
                                    .Int_AutoCalcItemFormulaNo(8) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(9) = 42
                                    .Int_AutoCalcItemFormulaNo(9) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(10) = 45
                                    .Int_AutoCalcItemFormulaNo(10) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(11) = 48
                                    .Int_AutoCalcItemFormulaNo(11) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(12) = 50
                                    .Int_AutoCalcItemFormulaNo(12) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(13) = 52
                                    .Int_AutoCalcItemFormulaNo(13) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(14) = 54
                                    .Int_AutoCalcItemFormulaNo(14) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(15) = 56
                                    .Int_AutoCalcItemFormulaNo(15) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(16) = 58
                                    .Int_AutoCalcItemFormulaNo(16) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(17) = 60
                                    .Int_AutoCalcItemFormulaNo(17) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(18) = 62
                                    .Int_AutoCalcItemFormulaNo(18) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(19) = 65
                                    .Int_AutoCalcItemFormulaNo(19) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(20) = 68
                                    .Int_AutoCalcItemFormulaNo(20) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(21) = 71
                                    .Int_AutoCalcItemFormulaNo(21) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(22) = 74
                                    .Int_AutoCalcItemFormulaNo(22) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(23) = 77
                                    .Int_AutoCalcItemFormulaNo(23) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(24) = 80
                                    .Int_AutoCalcItemFormulaNo(24) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(25) = 83
                                    .Int_AutoCalcItemFormulaNo(25) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(26) = 86
                                    .Int_AutoCalcItemFormulaNo(26) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(27) = 89

                                ' Together the three Case groups list exactly the 28 sources of
                                ' item 72 and treat them alike: each gets SetConditions False and
                                ' a back link to 72. A new source has to be added both to the
                                ' index list above and to one of these groups.
                                Case 22, 24, 26, 28, 30, 32, 34, 36, 39, 42, 45, 48
                                    .Bln_SetConditions = False
                                    ReDim .Int_AutoCalcSourceIndexNo(0)
                                    .Int_AutoCalcSourceIndexNo(0) = 72

                                Case 50, 52, 54, 56, 58, 60, 62, 65, 68, 71
                                    .Bln_SetConditions = False
                                    ReDim .Int_AutoCalcSourceIndexNo(0)
                                    .Int_AutoCalcSourceIndexNo(0) = 72

                                Case 74, 77, 80, 83, 86, 89
                                    .Bln_SetConditions = False
                                    ReDim .Int_AutoCalcSourceIndexNo(0)
                                    .Int_AutoCalcSourceIndexNo(0) = 72
                            End Select

                            If .Int_AutoCalcItemIndex Is Nothing = False Then
                                ReDim Preserve .Str_AutoCalcItemValue(.Int_AutoCalcItemIndex.Length - 1)
                            End If
                        End With
                    Next
                End If
            Next

        Catch ex As Exception

        End Try

    End Sub



    Private Sub Init_DenpyouKind(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        Dim ClsDenpyoDataInfo As NSD_DenpyoDataInfo
        Dim ClsWorkDataFileInfo As NSD_Denpyou_ReadDataFile_Info

        Try
            ' The data-file info stored under the structure folder is read; the caller must set
            ' that folder beforehand. When the read yields nothing, the layout file name is set to
            ' Nothing rather than kept from an earlier call.
            ClsDenpyoDataInfo = New NSD_DenpyoDataInfo
            ClsWorkDataFileInfo = Nothing
            'データ読取情報から伝票仕様を特定する。
            ClsDenpyoDataInfo.ReadInfo_DenpyouReadDataFileInfo(ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder, _
                                                               ClsWorkDataFileInfo, BlnPub_ResetStarting, False)

            If ClsWorkDataFileInfo Is Nothing = False Then
                ClsRef_DKind.Str_DenpyoReadDataLayoutFileName = ClsWorkDataFileInfo.StrCls_DataLayoutFilePath
            Else
                ClsRef_DKind.Str_DenpyoReadDataLayoutFileName = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub Write_DenpyouKindInfo(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        Dim ClsDenpyoDataInfo As NSD_DenpyoDataInfo
        Dim ClsWorkDataFileInfo As NSD_Denpyou_ReadDataFile_Info

        Try
            ' This is the counterpart of Init_DenpyouKind. It wraps only the layout file name in a
            ' new info object and writes it to the same structure folder, so the object written
            ' carries nothing else from the kind.
            ClsDenpyoDataInfo = New NSD_DenpyoDataInfo

            ClsWorkDataFileInfo = New NSD_Denpyou_ReadDataFile_Info
            ClsWorkDataFileInfo.StrCls_DataLayoutFilePath = ClsRef_DKind.Str_DenpyoReadDataLayoutFileName

            'データ読取情報から伝票仕様を書き込む。
            ClsDenpyoDataInfo.WriteInfo_DenpyouReadDataFileInfo(ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder, _
                                                               ClsWorkDataFileInfo, False)

        Catch ex As Exception

        End Try
    End Sub

    '******************************************************************************
    '機能:         ＰＲＵＮ情報を初期化する。
    '
    '返り値:       なし
    '
    '機能説明:     ＰＲＵＮ情報にデフォルト値と伝票仕様デフォルト値が反映する。
    '
    '******************************************************************************
    Private Sub Init_DenpyouPRunInfo(ByVal IntVal_DStyleNo As Integer)
        Try
            ' The shared array is grown to hold the style number, and that slot is created, only
            ' when the array is too short. Starting from Nothing, style 1 gives two slots (0
            ' empty, 1 new), and style 2 then grows it to three. A slot is created only by the
            ' call that grows the array past it. A slot that already exists keeps its RunInfo,
            ' which the caller then overwrites.
            If ClsPub_Denpyou_PRunInfo Is Nothing OrElse ClsPub_Denpyou_PRunInfo.Length - 1 < IntVal_DStyleNo Then
                ReDim Preserve ClsPub_Denpyou_PRunInfo(IntVal_DStyleNo)
                ClsPub_Denpyou_PRunInfo(IntVal_DStyleNo) = New NSDPrinterInfo.RunInfo
            End If
        Catch ex As Exception

        End Try
    End Sub

    '******************************************************************************
    '機能:         帳票項目情報を初期化する。
    '
    '返り値:       なし
    '
    '機能説明:     帳票項目情報にデフォルト値と伝票仕様デフォルト値が反映する。
    '
    '******************************************************************************
    Private Sub Init_CSVInfo(ByRef ClsRef_DRDInfo As NSD_Denpyo_ReadData_Info, ByVal IntVal_DStyleNo As Integer, ByVal IntVal_ItemMaxIndex As Integer)
        Try
            ' This needs the run-info slot for the style to exist and hold its paper name; the
            ' Init_ methods set both before they call here.
            ClsRef_DRDInfo.StrCls_DenpyouName = ClsPub_Denpyou_PRunInfo(IntVal_DStyleNo).Str_DenpyouPaperName
            ' A new CSV info is always built, with one line per data record, and any earlier one
            ' is discarded. ReDim takes the passed value as an upper bound, so a value of 89 gives
            ' 90 empty item slots.
            ClsRef_DRDInfo.Cls_Csv_Info = New NSD_Denpyou_CSV_Info.NSD_CSV_FileInfo
            ClsRef_DRDInfo.Cls_Csv_Info.Int_DataStructure = NSD_Denpyou_CSV_Info.NSD_D_CSV_FILE_DATA_STRUCTURE_STYLE.STYLE_OneLineOneData
            ClsRef_DRDInfo.Cls_Csv_Info.Cls_DataChangeInfo = New NSD_DenpyoDataInfo.NSD_DDI_DataChangeInfo
            ReDim ClsRef_DRDInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntVal_ItemMaxIndex)
        Catch ex As Exception

        End Try
    End Sub
    '****************************************************************************
    '  機能：自動採番を行う
    '
    ' 戻り：なし
    '
    ' 備考：
    '
    ' 機能説明:
    '   コントロールに直接設定される値をチェックする。
    '****************************************************************************
    Public Function SetAutoNoCount(ByVal ClsVal_FileInfo As NSDDataFile.NSD_DataFileInfo, ByVal IntVal_TableNo As NSDSystemTable.TableNo, _
                                          ByVal IntVal_SearchInfoNo As Integer, ByVal ClsVal_DenpyouNoInfo As NSDSystemTable.NSDDenpyouNo_Info, _
                                          ByRef ClsRef_TextBox() As NSDTextBox) As Boolean
        Dim BlnResult As Boolean = False
        Dim FindFieldMaxCount As Integer
        Dim FindFieldIndex As Integer

        Dim StrValue As String
        Dim ClsDenyouNoInfo As NSDSystemTable.NSDDenpyouNo_Info

        Dim IntCount_ColumnMaxCount As Integer
        Dim StrDate_FY As String
        Dim StrDate_Count As String
        Dim DenpyouNoStr() As String

        Dim IntCount As Integer

        Dim ClsWorkNSDDate As NSDDate

        Try

            ' Nothing happens unless the file info names a count field. The search fields are then
            ' scanned in order, and the text boxes are matched by the same index, so
            ' ClsRef_TextBox needs at least as many entries as FieldNames.
            If String.IsNullOrEmpty(ClsVal_FileInfo.CountSpecifyFieldName) = False Then
                '自動採番が設定されていれば

                'コントロールの数をチェックし、存在すれば値を設定する。
                FindFieldMaxCount = ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).FieldNames.Length

                For FindFieldIndex = 0 To FindFieldMaxCount - 1
                    ' A box is used only when its field name equals the count field and the box is
                    ' visible. Empty or blank text is left as it is, so padding never invents a
                    ' number from nothing.
                    If ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).FieldNames(FindFieldIndex) = ClsVal_FileInfo.CountSpecifyFieldName _
                        AndAlso ClsRef_TextBox(FindFieldIndex).SetTextBox.Visible = True Then
                        'フィールド名と一致し、コントロールが表示されている場合（一致するコントロールは一つ）

                        '現在設定されているコントロールの値を取得する。
                        StrValue = ClsRef_TextBox(FindFieldIndex).SetTextBox.Text

                        If String.IsNullOrEmpty(StrValue) = False AndAlso String.IsNullOrEmpty(StrValue.Trim) = False Then
                            '入力データがあれば、入力データをチェックし、足りない部分があれば補完
                            StrValue = StrValue.Trim

                            ' Slip numbers are formatted according to the numbering style in the
                            ' slip-number info. Any other table is padded to the master width set
                            ' up by SetDefaultPgInfo; for example, Tbl_MtCollector has width 3 and
                            ' turns 7 into 007.
                            If IntVal_TableNo = NSDSystemTable.TableNo.Tbl_Denpyou Then
                                '対象が伝票の番号だった時
                                ClsDenyouNoInfo = Nothing
                                ' An info object passed in is used as is. Without one, a new
                                ' object is filled from DenpyouNoInfo.NSD; if that file is absent,
                                ' the new object's default style decides the format.
                                If ClsVal_DenpyouNoInfo Is Nothing Then
                                    If ClsDenyouNoInfo Is Nothing Then
                                        'システム情報を読込む
                                        ClsDenyouNoInfo = New NSDSystemTable.NSDDenpyouNo_Info
                                    End If
                                    ReadDenpyouNoInfo(ClsDenyouNoInfo)
                                Else
                                    ClsDenyouNoInfo = ClsVal_DenpyouNoInfo
                                End If

                                IntCount_ColumnMaxCount = 0

                                ' The style is masked with STYLE_MASK, so bits outside the mask do
                                ' not affect which format is chosen.
                                Select Case ClsDenyouNoInfo.Int_DenpyoNoStyle And NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_MASK
                                    Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_NO
                                        'Noのみの場合
                                        IntCount_ColumnMaxCount = 8

                                        ' STYLE_NO pads to eight digits, so 123 becomes 00000123.
                                        ' Input that already has eight or more characters is left
                                        ' alone and the scan moves on with Continue For. A padded
                                        ' value ends the scan with Exit For, since only one box
                                        ' matches.
                                        If StrValue.Length >= IntCount_ColumnMaxCount Then
                                            '入力項目の数を超えていたら
                                            Continue For
                                        Else
                                            'なら追加する
                                            ClsRef_TextBox(FindFieldIndex).SetTextBox.Text = StrValue.PadLeft(IntCount_ColumnMaxCount, "0"c)
                                            Application.DoEvents()
                                            Exit For
                                        End If


                                    Case Else
                                        '年月－Noの形式の場合
                                        '自動採番を行う場合における伝票番号におけることになっている。
                                        '前半分が必ず数値であることがふまえられている。

                                        StrDate_FY = Nothing
                                        StrDate_Count = Nothing
                                        ' The part before the first dash is the year part and the
                                        ' next part is the count. Appending two dashes makes sure
                                        ' index 1 exists, so input like 12- gives year part 12 and
                                        ' an empty count. Input without a dash is treated entirely
                                        ' as the count.
                                        If String.IsNullOrEmpty(StrValue) = False Then
                                            If StrValue.IndexOf("-"c) <> -1 Then
                                                '中に－が存在する場合

                                                DenpyouNoStr = (StrValue & "--").Split("-"c)
                                                StrDate_FY = DenpyouNoStr(0)
                                                StrDate_Count = DenpyouNoStr(1)
                                            Else
                                                'ない場合
                                                StrDate_Count = StrValue
                                            End If
                                        End If

                                        ClsWorkNSDDate = Nothing
                                        ' Formatting errors are caught inside the loop, so the
                                        ' scan goes on to the next field instead of ending the
                                        ' function.
                                        Try
                                            ClsWorkNSDDate = New NSDDate

                                            ' Styles other than the four year forms match no case
                                            ' here and leave the box unchanged.
                                            Select Case ClsDenyouNoInfo.Int_DenpyoNoStyle And NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_MASK
                                                Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year4, NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year5
                                                    'yyyymm形式の場合
                                                    IntCount = 0
                                                    Select Case ClsDenyouNoInfo.Int_DenpyoNoStyle And NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_MASK
                                                        Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year4
                                                            'yyyy形式の場合
                                                            IntCount_ColumnMaxCount = 8
                                                            IntCount = 4
                                                        Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year5
                                                            'yyyyy形式の場合
                                                            IntCount_ColumnMaxCount = 9
                                                            IntCount = 5
                                                    End Select

                                                    ' The limit is checked on the whole trimmed input,
                                                    ' dash included. Under Year4, 1234-0001 has nine
                                                    ' characters, so it is left as typed even though its
                                                    ' digits alone would fit.
                                                    If StrValue.Length >= IntCount_ColumnMaxCount Then
                                                        '入力項目の数を超えていたら
                                                        Continue For
                                                    Else
                                                        'なら追加する
                                                        If String.IsNullOrEmpty(StrDate_FY) = True Then

                                                            'システムの年月
                                                            StrDate_FY = ClsWorkNSDDate.DateFormat(Now, "yyyyMM").Substring(2)
                                                        Else
                                                            ' A missing year part becomes the yyyyMM string from
                                                            ' NSDDate without its first two characters. A one-
                                                            ' or two-digit part is zero-padded to two digits and
                                                            ' put after the current two-digit year. A
                                                            ' three-digit part is padded to four digits, and
                                                            ' longer parts are kept as typed. For example, 5-3
                                                            ' under Year4 becomes the current two-digit year,
                                                            ' then 05, then 0003.
                                                            Select Case StrDate_FY.Length
                                                                Case 1, 2
                                                                    StrDate_FY = ClsWorkNSDDate.DateFormat(Now, "yyyy").Substring(2) & StrDate_FY.PadLeft(2, "0"c)
                                                                Case 3
                                                                    StrDate_FY = StrDate_FY.PadLeft(4, "0"c)
                                                            End Select
                                                        End If
                                                        ' An empty count becomes 1 before padding, so 12-
                                                        ' under Year4 gives the current two-digit year
                                                        ' followed by 12 and 0001.
                                                        If String.IsNullOrEmpty(StrDate_Count) = True Then
                                                            StrDate_Count = "1"
                                                        End If
                                                        StrDate_Count = StrDate_Count.PadLeft(IntCount, "0"c)

                                                        ClsRef_TextBox(FindFieldIndex).SetTextBox.Text = StrDate_FY & StrDate_Count
                                                        Application.DoEvents()

                                                        Exit For
                                                    End If

                                                Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year6, NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year7
                                                    'yymmdd,yymm形式の場合

                                                    Dim IntCount_DayMonth As Integer = 0

                                                    ' For Year6 and Year7 the year part is only padded
                                                    ' to two digits, or taken as the current two-digit
                                                    ' year when absent, and the count is padded to 6 or
                                                    ' 7 digits. For example, 3-45 under Year6 becomes
                                                    ' 03000045.
                                                    Select Case ClsDenyouNoInfo.Int_DenpyoNoStyle And NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_MASK
                                                        Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year6
                                                            'yyyymmdd形式の場合
                                                            IntCount_ColumnMaxCount = 8
                                                            IntCount_DayMonth = 6
                                                        Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year7

                                                            'yyyyymm形式の場合
                                                            IntCount_ColumnMaxCount = 9
                                                            IntCount_DayMonth = 7
                                                    End Select

                                                    If StrValue.Length >= IntCount_ColumnMaxCount Then
                                                        '入力項目の数を超えていたら
                                                        Continue For
                                                    Else
                                                        'なら追加する
                                                        If String.IsNullOrEmpty(StrDate_FY) = True Then
                                                            'システムの年月
                                                            StrDate_FY = ClsWorkNSDDate.DateFormat(Now, "yyyy").Substring(2)
                                                        Else
                                                            ' A year part longer than two characters is kept
                                                            ' whole, because PadLeft never shortens a string.
                                                            StrDate_FY = StrDate_FY.PadLeft(2, "0"c)
                                                        End If
                                                        If String.IsNullOrEmpty(StrDate_Count) = True Then
                                                            StrDate_Count = "1"
                                                        End If
                                                        StrDate_Count = StrDate_Count.PadLeft(IntCount_DayMonth, "0"c)
                                                        ClsRef_TextBox(FindFieldIndex).SetTextBox.Text = StrDate_FY & StrDate_Count
                                                        Application.DoEvents()
                                                        Exit For
                                                    End If
                                            End Select
                                        Catch ex As Exception

                                        Finally
                                            ClsWorkNSDDate = Nothing
                                        End Try

                                End Select

                            Else
                                '対象がマスターの番号だった時（データ数が不足していれば補充）
                                If StrValue.Length < ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(IntVal_TableNo) Then
                                    'マスター番号が定義されている時

                                    ClsRef_TextBox(FindFieldIndex).SetTextBox.Text = _
                                        StrValue.PadLeft(ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(IntVal_TableNo), "0"c)
                                    ' DoEvents processes pending window messages, so the padded
                                    ' text is shown before the scan ends.
                                    Application.DoEvents()
                                    Exit For
                                End If
                            End If
                        End If

                    End If
                Next

            End If

            ' True means only that no exception escaped; it does not say whether any box was
            ' changed.
            BlnResult = True
        Catch ex As Exception

        End Try

        Return BlnResult
    End Function

    '****************************************************************************
    '  機能：自動採番を行う
    '
    ' 戻り：なし
    '
    ' 備考：
    '
    ' 機能説明:
    '   コントロールの値（名前が同じもの）に不足があれば追加する（0に設定された文字数分）
    '****************************************************************************
    Public Function SetAutoNoCount(ByVal ClsVal_FileInfo As NSDDataFile.NSD_DataFileInfo, ByVal IntVal_TableNo As NSDSystemTable.TableNo, _
                                          ByVal IntVal_SearchInfoNo As Integer, ByVal ClsVal_DenpyouNoInfo As NSDSystemTable.NSDDenpyouNo_Info, _
                                          ByRef ClsRef_TextBox As Windows.Forms.TextBox) As Boolean
        Dim BlnResult As Boolean = False
        Dim FindFieldMaxCount As Integer
        Dim FindFieldIndex As Integer

        Dim StrValue As String
        Dim ClsDenyouNoInfo As NSDSystemTable.NSDDenpyouNo_Info

        Dim IntCount_ColumnMaxCount As Integer
        Dim StrDate_FY As String
        Dim StrDate_Count As String
        Dim DenpyouNoStr() As String

        Dim IntCount As Integer

        Dim ClsWorkNSDDate As NSDDate

        Try

            ' The rules are the same as in the array overload but apply to a single TextBox. The
            ' field loop only checks that the count field is among the search fields. The single
            ' box's visibility and text are used whatever the matching index is.
            If String.IsNullOrEmpty(ClsVal_FileInfo.CountSpecifyFieldName) = False Then
                '自動採番が設定されていれば

                'コントロールの数をチェックし、存在すれば値を設定する。
                FindFieldMaxCount = ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).FieldNames.Length

                For FindFieldIndex = 0 To FindFieldMaxCount - 1
                    If ClsVal_FileInfo.SearchInfo(IntVal_SearchInfoNo).FieldNames(FindFieldIndex) = ClsVal_FileInfo.CountSpecifyFieldName _
                        AndAlso ClsRef_TextBox.Visible = True Then
                        'フィールド名と一致し、コントロールが表示されている場合（一致するコントロールは一つ）

                        '現在設定されているコントロールの値を取得する。
                        StrValue = ClsRef_TextBox.Text

                        If String.IsNullOrEmpty(StrValue) = False AndAlso String.IsNullOrEmpty(StrValue.Trim) = False Then
                            '入力データがあれば、入力データをチェックし、足りない部分があれば補完
                            StrValue = StrValue.Trim

                            If IntVal_TableNo = NSDSystemTable.TableNo.Tbl_Denpyou Then
                                '対象が伝票の番号だった時
                                ClsDenyouNoInfo = Nothing
                                If ClsVal_DenpyouNoInfo Is Nothing Then
                                    If ClsDenyouNoInfo Is Nothing Then
                                        'システム情報を読込む
                                        ClsDenyouNoInfo = New NSDSystemTable.NSDDenpyouNo_Info
                                    End If
                                    ReadDenpyouNoInfo(ClsDenyouNoInfo)
                                Else
                                    ClsDenyouNoInfo = ClsVal_DenpyouNoInfo
                                End If

                                IntCount_ColumnMaxCount = 0

                                Select Case ClsDenyouNoInfo.Int_DenpyoNoStyle And NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_MASK
                                    Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_NO
                                        'Noのみの場合
                                        IntCount_ColumnMaxCount = 8

                                        If StrValue.Length >= IntCount_ColumnMaxCount Then
                                            '入力項目の数を超えていたら
                                            Continue For
                                        Else
                                            'なら追加する
                                            ClsRef_TextBox.Text = StrValue.PadLeft(IntCount_ColumnMaxCount, "0"c)
                                            Application.DoEvents()
                                            Exit For
                                        End If


                                    Case Else
                                        '年月－Noの形式の場合
                                        '自動採番を行う場合における伝票番号におけることになっている。
                                        '前半分が必ず数値であることがふまえられている。

                                        StrDate_FY = Nothing
                                        StrDate_Count = Nothing
                                        If String.IsNullOrEmpty(StrValue) = False Then
                                            If StrValue.IndexOf("-"c) <> -1 Then
                                                '中に－が存在する場合

                                                DenpyouNoStr = (StrValue & "--").Split("-"c)
                                                StrDate_FY = DenpyouNoStr(0)
                                                StrDate_Count = DenpyouNoStr(1)
                                            Else
                                                'ない場合
                                                StrDate_Count = StrValue
                                            End If
                                        End If

                                        ClsWorkNSDDate = Nothing
                                        Try
                                            ClsWorkNSDDate = New NSDDate

                                            Select Case ClsDenyouNoInfo.Int_DenpyoNoStyle And NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_MASK
                                                Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year4, NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year5
                                                    'yyyymm形式の場合
                                                    IntCount = 0
                                                    Select Case ClsDenyouNoInfo.Int_DenpyoNoStyle And NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_MASK
                                                        Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year4
                                                            'yyyy形式の場合
                                                            IntCount_ColumnMaxCount = 8
                                                            IntCount = 4
                                                        Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year5
                                                            'yyyyy形式の場合
                                                            IntCount_ColumnMaxCount = 9
                                                            IntCount = 5
                                                    End Select

                                                    If StrValue.Length >= IntCount_ColumnMaxCount Then
                                                        '入力項目の数を超えていたら
                                                        Continue For
                                                    Else
                                                        'なら追加する
                                                        If String.IsNullOrEmpty(StrDate_FY) = True Then

                                                            'システムの年月
                                                            StrDate_FY = ClsWorkNSDDate.DateFormat(Now, "yyyyMM").Substring(2)
                                                        Else
                                                            Select Case StrDate_FY.Length
                                                                Case 1, 2
                                                                    StrDate_FY = ClsWorkNSDDate.DateFormat(Now, "yyyy").Substring(2) & StrDate_FY.PadLeft(2, "0"c)
                                                                Case 3
                                                                    StrDate_FY = StrDate_FY.PadLeft(4, "0"c)
                                                            End Select
                                                        End If
                                                        If String.IsNullOrEmpty(StrDate_Count) = True Then
                                                            StrDate_Count = "1"
                                                        End If
                                                        StrDate_Count = StrDate_Count.PadLeft(IntCount, "0"c)

                                                        ' The result goes into the single box, and Exit For
                                                        ' ends the scan because there is no other box to
                                                        ' update.
                                                        ClsRef_TextBox.Text = StrDate_FY & StrDate_Count
                                                        Application.DoEvents()

                                                        Exit For
                                                    End If

                                                Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year6, NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year7
                                                    'yymmdd,yymm形式の場合

                                                    Dim IntCount_DayMonth As Integer = 0

                                                    Select Case ClsDenyouNoInfo.Int_DenpyoNoStyle And NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_MASK
                                                        Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year6
                                                            'yyyymmdd形式の場合
                                                            IntCount_ColumnMaxCount = 8
                                                            IntCount_DayMonth = 6
                                                        Case NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year7

                                                            'yyyyymm形式の場合
                                                            IntCount_ColumnMaxCount = 9
                                                            IntCount_DayMonth = 7
                                                    End Select

                                                    If StrValue.Length >= IntCount_ColumnMaxCount Then
                                                        '入力項目の数を超えていたら
                                                        Continue For
                                                    Else
                                                        'なら追加する
                                                        If String.IsNullOrEmpty(StrDate_FY) = True Then
                                                            'システムの年月
                                                            StrDate_FY = ClsWorkNSDDate.DateFormat(Now, "yyyy").Substring(2)
                                                        Else
                                                            StrDate_FY = StrDate_FY.PadLeft(2, "0"c)
                                                        End If
                                                        If String.IsNullOrEmpty(StrDate_Count) = True Then
                                                            StrDate_Count = "1"
                                                        End If
                                                        StrDate_Count = StrDate_Count.PadLeft(IntCount_DayMonth, "0"c)
                                                        ClsRef_TextBox.Text = StrDate_FY & StrDate_Count
                                                        Application.DoEvents()
                                                        Exit For
                                                    End If
                                            End Select
                                        Catch ex As Exception

                                        Finally
                                            ClsWorkNSDDate = Nothing
                                        End Try

                                End Select

                            Else
                                '対象がマスターの番号だった時（データ数が不足していれば補充）
                                If StrValue.Length < ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(IntVal_TableNo) Then
                                    'マスター番号が定義されている時

                                    ClsRef_TextBox.Text = _
                                        StrValue.PadLeft(ClsPub_PgInfo.Cls_SystemInfo.Int_MasterTable_MasterCountNo(IntVal_TableNo), "0"c)
                                    Application.DoEvents()
                                    Exit For
                                End If
                            End If
                        End If

                    End If
                Next

            End If

            ' As in the array overload, True means only that no exception escaped.
            BlnResult = True
        Catch ex As Exception

        End Try

        Return BlnResult
    End Function


    '事務系
    Public ClsPub_ManifestClericalWastes As NSDManifest.NSDManifest_ClericalWastes = Nothing
    ''' <summary>
    ''' The clerical form keeps the same three globals as the other kinds, but Pg_End_Dispose
    ''' contains no release step for them.
    ''' </summary>
    Public ClsPub_ManifestClericalWastes_Data As NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info = Nothing
    Public ClsPub_ManifestClericalWastes_FileData As NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info = Nothing

    ''' <summary>
    ''' Image slot 9 comes after slots 0 to 8, which the other four styles use.
    ''' </summary>
    Private CstIntMdl_PicNo_ManifestClericalWastes As Integer = 9

    '******************************************************************************
    '機能:         事務系マニフェスト情報の初期化
    '
    '返り値:       なし
    '
    '機能説明:     各コントロールのデフォルト値を設定する。
    '******************************************************************************
    Public Sub Init_ManifestClericalWastes(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo, ByVal StrVal_ImageFileName() As String)
        ' Same steps for style 5, with one image and the auto-sum on item 24.
        Dim IntDStyleNo As Integer = CstIntPub_DStyle_ManifestClericalWastes

        Dim ClsManifestClericalWastes As NSDManifest.NSDManifest_ClericalWastes
        Dim DStyleCount As Integer
        Dim ClsPrinterInfo As NSDPrinterInfo

        Dim ClsReadDataInfo As NSD_Denpyo_ReadData_Info

        Dim ClsDenpyoDataInfo As NSD_DenpyoDataInfo

        Dim CountAddress As Integer


        Try
            If ClsPub_ManifestClericalWastes Is Nothing Then
                ClsPub_ManifestClericalWastes = New NSDManifest.NSDManifest_ClericalWastes
            End If

            'データファイル格納先のフォルダーを設定
            ClsRef_DKind.Str_DenpyoReadStructureInfoInformationFolder = ClsPub_ManifestClericalWastes.DenpyoReadStructureInfoInformationFolder
            '伝票の最も大切なデータ部分への参照情報
            Init_DenpyouKind(ClsRef_DKind)


            If ClsPub_ManifestClericalWastes_Data Is Nothing Then
                ClsPub_ManifestClericalWastes_Data = New NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info
            End If

            If ClsRef_DKind.Cls_PPI_InitData Is Nothing Then
                ClsRef_DKind.Cls_PPI_InitData = New NSDPrinterPrintInfo.NSD_P_LayoutInfo
            End If

            'ＰＲＵＮ情報
            Init_DenpyouPRunInfo(IntDStyleNo)

            'プリンタ設定とプリンタレイアウト情報
            ReDim Preserve ClsRef_DKind.Cls_PPI_List(10)
            ReDim Preserve ClsRef_DKind.Cls_Printer_SettingInfoList(10)


            '****************************************************************************************
            '事前準備
            ClsManifestClericalWastes = New NSDManifest.NSDManifest_ClericalWastes
            '印刷位置の格納フォルダをコピー
            ClsRef_DKind.Str_PrinterInformationFolder = ClsManifestClericalWastes.PrinterInformationFolder
            '****************************************************************************************

            'リンタ設定とプリンタレイアウト情報
            ClsPrinterInfo = New NSDPrinterInfo()
            Using PrinterLayoutStdInfo As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                '初期化用の情報を設定（全部一緒）
                ClsManifestClericalWastes.Init_ManifestClericalWastes_Item(ClsRef_DKind.Cls_PPI_InitData)

                For DStyleCount = 0 To ClsRef_DKind.Cls_PPI_List.Length - 1
                    ClsManifestClericalWastes.Init_ManifestClericalWastes_Item(ClsRef_DKind.Cls_PPI_List(DStyleCount))

                    'プリンタレイアウトのデータを読込む
                    ClsPrinterInfo.ReadInfo_PrinterLayOut(ClsManifestClericalWastes.PrinterInformationFolder, _
                                          DStyleCount, ClsRef_DKind.Cls_PPI_List, ClsRef_DKind.Cls_PPI_InitData, BlnPub_ResetStarting)

                    'プリンター設定情報もそのまま設定
                    ClsRef_DKind.Cls_Printer_SettingInfoList(DStyleCount) = New NSDPrinterInfo.SettingInfo
                    ClsPrinterInfo.ReadInfo_PrinterSetting(ClsManifestClericalWastes.PrinterInformationFolder, _
                                          DStyleCount, ClsRef_DKind.Cls_Printer_SettingInfoList, BlnPub_ResetStarting)

                    ClsRef_DKind.Cls_PPI_List(DStyleCount).Str_Name = _
                            PrinterLayoutStdInfo.GetStdPattenName(DStyleCount)
                    ClsRef_DKind.Cls_Printer_SettingInfoList(DStyleCount).Str_Name = _
                            PrinterLayoutStdInfo.GetStdPattenName(DStyleCount)
                Next
            End Using
            ClsPrinterInfo = Nothing
            '**************************************************
            'ＰＲＵＮ情報
            With ClsPub_Denpyou_PRunInfo(IntDStyleNo)
                .Str_DenpyouPaperName = "一般廃棄物管理票（事務系）"

                ReDim .Str_DenpyouPictureFileName(0)

                .Str_DenpyouPictureFileName(0) = StrVal_ImageFileName(CstIntMdl_PicNo_ManifestClericalWastes)

                '一列の標準レイアウト（52 行目まで）が入る高さ
                .Sng_PaperSize_Inch_Width = 9.0!          'デフォルト伝票サイズ幅
                ' The paper is 9.0 by 9.0 inches and the image area 8.5 by 9.0: the same widths as
                ' style 1, but three inches taller.
                .Sng_PaperSize_Inch_Height = 9.0!          'デフォルト伝票サイズ長さ

                .Sng_Picture_PaperSize_Inch_Width = 8.5!  'デフォルトイメージ部分幅
                .Sng_Picture_PaperSize_Inch_Height = 9.0! 'デフォルトイメージ部分高さ

                ReDim .Sng_Preview_Margin_Left(0)
                .Sng_Preview_Margin_Left(0) = 0.0!

                ReDim .Sng_Preview_Margin_Top(0)
                .Sng_Preview_Margin_Top(0) = 0.0!

                ReDim .Sng_ImageRotate(0)
                .Sng_ImageRotate(0) = 0.0!
                '----------------------------------------------------
                .Obj_Info = ClsRef_DKind
            End With

            'クラスデータのＲＵＮ情報を更新
            ClsRef_DKind.Cls_RunInfo = ClsPub_Denpyou_PRunInfo(IntDStyleNo)

            For CountAddress = 0 To 1
                ClsReadDataInfo = Nothing
                Select Case CountAddress
                    Case 0
                        'データ読取情報  - 初期画面
                        If ClsRef_DKind.Cls_Read_InitFileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_InitFileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsReadDataInfo = ClsRef_DKind.Cls_Read_InitFileInfo

                    Case 1
                        'データ読取情報  - ファイル情報
                        If ClsRef_DKind.Cls_Read_FileInfo Is Nothing Then
                            ClsRef_DKind.Cls_Read_FileInfo = New NSD_Denpyo_ReadData_Info
                        End If
                        ClsReadDataInfo = ClsRef_DKind.Cls_Read_FileInfo
                End Select

                ' The field count is taken for form number 5, matching
                ' CstIntPub_DStyle_ManifestClericalWastes.
                If ClsPub_SystemTableWrite Is Nothing = False Then
                    '最も大切なデータ欄のＣＳＶ関連情報
                    Init_CSVInfo(ClsReadDataInfo, IntDStyleNo, _
                                 ClsPub_SystemTableWrite.GetTableFieldMaxCount(NSDSystemTable.TableNo.Tbl_Denpyou, 5, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All))
                End If

                Select Case CountAddress
                    Case 0
                        '****************************************************************************************
                        '事前準備
                        '初期値の設定を行う
                    Case 1
                        '****************************************************************************************
                        '最も大切なデータ欄設定情報を読込する。
                        'データ読取情報を設定
                        ClsDenpyoDataInfo = New NSD_DenpyoDataInfo
                        ClsDenpyoDataInfo.ReadInfo_DenpyouReadData(ClsManifestClericalWastes.DenpyoReadStructureInfoInformationFolder, _
                                                                    ClsReadDataInfo, BlnPub_ResetStarting, False)

                        'クラスデータに設定
                        ClsRef_DKind.Cls_Read_FileInfo = ClsReadDataInfo
                        ClsDenpyoDataInfo = Nothing
                End Select

                If ClsReadDataInfo.Cls_Csv_Info Is Nothing = False Then
                    For CountInfo As Integer = 0 To ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length - 1
                        If ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo) Is Nothing Then
                            ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo) = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
                        End If
                        With ClsReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(CountInfo)
                            Select Case CountInfo
                                ' Item 24 (全体量) is the total of items 15 to 19, 21 and 23, as
                                ' item 34 is for style 1.
                                Case 24
                                    .Bln_AutoCalc = True
                                    .Bln_SetConditions = False
                                    ReDim .Int_AutoCalcItemIndex(6)
                                    ReDim .Int_AutoCalcItemFormulaNo(.Int_AutoCalcItemIndex.Length - 1)
                                    .Int_AutoCalcItemIndex(0) = 15
                                    .Int_AutoCalcItemFormulaNo(0) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(1) = 16
                                    .Int_AutoCalcItemFormulaNo(1) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(2) = 17
                                    .Int_AutoCalcItemFormulaNo(2) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(3) = 18
                                    .Int_AutoCalcItemFormulaNo(3) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(4) = 19
                                    .Int_AutoCalcItemFormulaNo(4) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(5) = 21
                                    .Int_AutoCalcItemFormulaNo(5) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus
                                    .Int_AutoCalcItemIndex(6) = 23
                                    .Int_AutoCalcItemFormulaNo(6) = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo.Formula_Plus

                                ' Each of the seven sources links back to 24. As with the other
                                ' auto-sums, the index list above and this Case list must name the
                                ' same items.
                                Case 15, 16, 17, 18, 19, 21, 23
                                    .Bln_SetConditions = False
                                    ReDim .Int_AutoCalcSourceIndexNo(0)
                                    .Int_AutoCalcSourceIndexNo(0) = 24
                            End Select

                            ' Str_AutoCalcItemValue gets seven slots for item 24, matching its
                            ' source list. Items without source indexes are left unsized.
                            If .Int_AutoCalcItemIndex Is Nothing = False Then
                                ReDim Preserve .Str_AutoCalcItemValue(.Int_AutoCalcItemIndex.Length - 1)
                            End If
                        End With
                    Next
                End If
            Next

        Catch ex As Exception

        End Try

    End Sub
End Module
