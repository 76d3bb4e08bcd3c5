''' <summary>
''' The program's settings as XmlSerializer writes them (Mdl_SystemMain.ReadProgramIni/WriteProgramIni):
''' NSDPgInfo is the program file (.In2), NSDPgSystemInfo the system file (.NSD) in the data folder,
''' NSDPgSystemCliantInfo ClientInfo.NSD in the client folder, NSDDenpyouStyleInfo PrinterInfo.NSD.
''' Every class has a parameterless constructor that builds its whole tree with the program's defaults,
''' so that members missing from a file keep their defaults and no caller meets Nothing.
''' </summary>
Public Class ClsSystemMain

    '**************************************************************
    '機能） プログラム全体の設定情報（プログラムＩＮＩファイル）
    '**************************************************************
    Public Class NSDPgInfo
        'データ用フォルダ（管理台帳登録で設定）
        Public Str_SystemDataFolder As String = Nothing
        'クライアント用データフォルダ
        Public Str_SystemClientDataFolder As String = Nothing
        'プリンタ情報フォルダ
        Public Str_SystemPrinterInfoFolder As String = Nothing
        'システム設定情報
        Public Cls_SystemInfo As ClsSystemMain.NSDPgSystemInfo

        ''' <summary>
        ''' Only the nested settings tree is built here. The three folder strings stay Nothing until
        ''' something assigns them. Because XmlSerializer runs this parameterless constructor before
        ''' it reads the elements, a file with no element for Cls_SystemInfo still gives a usable
        ''' object.
        ''' </summary>
        Public Sub New()
            Cls_SystemInfo = New ClsSystemMain.NSDPgSystemInfo
        End Sub
    End Class

    '**************************************************************
    '機能） システム設定情報（データフォルダのシステムファイル）
    '**************************************************************
    Public Class NSDPgSystemInfo
        ' マスターコードの桁数（SetDefaultPgInfo が TableNo 毎に設定する）
        Public Int_MasterTable_MasterCountNo As Integer() = Nothing
        ''' <summary>
        ''' Both master-code arrays start as Nothing, and XmlSerializer leaves them Nothing when the
        ''' file has no element for them. Any reader must check for Nothing before indexing either
        ''' array.
        ''' </summary>
        Public Bln_MasterTable_MasterCountNo As Boolean() = Nothing

        '最終入力項目でEnterキーを押すと登録する
        Public Bln_LastDataInputWrite As Boolean = True
        '登録前に確認メッセージを表示する
        Public Bln_BeforeWriteMsg As Boolean = True
        '変更して登録した伝票を未印刷にする
        Public Bln_ChangeWriteNewPrintData As Boolean = True
        '登録後に印刷する
        Public Bln_WriteAfterPrintData As Boolean = False
        '登録後に新規入力にする
        Public Bln_WriteAfterNewData As Boolean = True
        '登録日にパソコンの日付を設定する
        Public Bln_DayPcDateTime As Boolean = True
        '新規時に読込データを使うか確認する
        Public Bln_CheckNewDataUseReadData As Boolean = False
        '終了時に確認メッセージを表示する
        Public Bln_PgEndMsg As Boolean = True

        'クライアント設定情報
        Public Cls_SystemCliantInfo As ClsSystemMain.NSDPgSystemCliantInfo
        'キー設定情報
        Public Cls_SystemKeyInfo As ClsSystemMain.NSDPgSystemKeyInfo

        ''' <summary>
        ''' This builds the client and key parts so that neither is ever Nothing after construction.
        ''' The Boolean options above keep their field initialisers unless the file overrides them.
        ''' </summary>
        Public Sub New()
            Cls_SystemCliantInfo = New ClsSystemMain.NSDPgSystemCliantInfo
            Cls_SystemKeyInfo = New ClsSystemMain.NSDPgSystemKeyInfo
        End Sub
    End Class

    '**************************************************************
    '機能） クライアント設定情報（ClientInfo.NSD）
    '**************************************************************
    Public Class NSDPgSystemCliantInfo
        ' 一覧（ヘルプリスト）の検索キー番号・検索文字数・自動検索（TableNo 毎）
        ' Nothing のままなら CheckAndSetDefaultClientDataInfo が初期値を設定する。
        Public Int_Help_SearchKeyNo As Integer() = Nothing
        ''' <summary>
        ''' This array and the next are read alongside Int_Help_SearchKeyNo, one entry per TableNo.
        ''' All three stay Nothing until a file or the default routine fills them, so an index may
        ''' be missing.
        ''' </summary>
        Public Str_Help_SearchStringNo As String() = Nothing
        Public Bln_Help_AutoStringCheck As Boolean() = Nothing

        '色情報
        Public Cls_SystemColorInfo As ClsSystemMain.NSDSystemColorInfo

        '起動時の伝票種類（0:一般廃棄物 … 4:事務系）
        Public Int_StartDenpyouKind As Integer = 0
        '印刷パターン番号（0 … 10）
        Public Int_PrintPatternNo As Integer = 0
        '検索時の取得件数
        Public Int_GetSearchCount As Integer = 100

        '画面サイズ・入力文字サイズ
        Public Cls_DispSize As ClsSystemMain.NSDPgDispSizeInfo

        ''' <summary>
        ''' Both nested objects are created here, so a ClientInfo file that lacks the colour or size
        ''' element still yields the default colours and the default display size.
        ''' </summary>
        Public Sub New()
            Cls_SystemColorInfo = New ClsSystemMain.NSDSystemColorInfo
            Cls_DispSize = New ClsSystemMain.NSDPgDispSizeInfo
        End Sub
    End Class

    '**************************************************************
    '機能） 色情報（HTML 形式で保存し、起動時に Color_* へ変換する）
    '**************************************************************
    Public Class NSDSystemColorInfo
        '入力中テキストの背景色
        Public Str_InputTextBackColor As String = "#FFFFC0"
        ''' <summary>
        ''' XmlIgnore keeps each Color_ field out of the file, so after loading it holds this
        ''' initial value until it is rebuilt from its Str_ partner. The default here, 255, 255, 192
        ''' (&amp;HFF, &amp;HFF, &amp;HC0), is the same colour as "#FFFFC0".
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Color_InputTextBackColor As Color = Color.FromArgb(&HFF, &HFF, &HC0)
        'テキストの文字色
        Public Str_TextForColor As String = "#000000"
        ''' <summary>
        ''' Color.Black is the same colour as the default string "#000000".
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Color_TextForColor As Color = Color.Black
        '項目名（タイトル）の文字色
        Public Str_TitleForColor As String = "#0000FF"
        ''' <summary>
        ''' Color.Blue is the same colour as the default string "#0000FF".
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Color_TitleForColor As Color = Color.Blue
        '変更項目の背景色
        Public Str_ChangeBackColor As String = "#FFC0C0"
        ''' <summary>
        ''' The values 255, 192, 192 (&amp;HFF, &amp;HC0, &amp;HC0) are the same colour as
        ''' "#FFC0C0".
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Color_ChangeBackColor As Color = Color.FromArgb(&HFF, &HC0, &HC0)
    End Class

    '**************************************************************
    '機能） 画面サイズ情報
    '**************************************************************
    Public Class NSDPgDispSizeInfo
        '入力文字サイズ
        Public Int_InputTextSize As NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL
        '画面サイズ
        Public Int_DispSize As NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE = NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_NORMAL
    End Class

    '**************************************************************
    '機能） キー設定情報（KeyCode / KeyData と比較する）
    '**************************************************************
    Public Class NSDPgSystemKeyInfo
        '一覧（ヘルプリスト）
        Public Int_Key_HELPList As Keys = Keys.F1
        '新規
        Public Int_Key_NEWData As Keys = Keys.F2
        '書込み画面（マスター登録）表示
        Public Int_Key_ShowWritePg As Keys = Keys.F3
        '先頭・前・次・最終データ
        Public Int_Key_FirstData As Keys = Keys.F5
        ''' <summary>
        ''' The navigation keys run in sequence: F5 first, F6 previous, F7 next, F8 last.
        ''' </summary>
        Public Int_Key_BeforeData As Keys = Keys.F6
        Public Int_Key_AfterData As Keys = Keys.F7
        Public Int_Key_LastData As Keys = Keys.F8
        '登録
        Public Int_Key_Write As Keys = Keys.F12
        '項目の削除（リンク項目のクリア）
        Public Int_Key_Delete As Keys = Keys.Delete
        '終了（ドロップダウン表示中は一覧を閉じるだけ）
        Public Int_Key_END As Keys = Keys.Escape
    End Class

    '**************************************************************
    '機能） 伝票仕様情報（PrinterInfo.NSD）
    '       伝票毎のスタイル番号とプリンタ情報フォルダ名を同じ位置に持つ。
    '**************************************************************
    Public Class NSDDenpyouStyleInfo
        ''' <summary>
        ''' This array and the next are parallel. Entry i of the style numbers owns entry i of the
        ''' folder names, and AddItem always grows both to the same length.
        ''' </summary>
        Public IntCls_DenpyouStyleNo As Integer() = Nothing
        Public StrCls_DenpyouPrinterInfoFolder As String() = Nothing

        ''' <summary>スタイル番号が登録済みか</summary>
        Public Function IsStyleNo(ByVal IntVal_StyleNo As Integer) As Boolean
            ' False is returned when the array is Nothing or when anything throws.
            Dim BlnResult As Boolean = False
            Try
                If IntCls_DenpyouStyleNo Is Nothing = False Then
                    ' Array.IndexOf searches from the start and returns -1 when the number is
                    ' absent, so any hit at all means the number is registered.
                    BlnResult = (Array.IndexOf(IntCls_DenpyouStyleNo, IntVal_StyleNo) <> -1)
                End If
            Catch ex As Exception

            End Try
            Return BlnResult
        End Function

        ''' <summary>
        ''' スタイル番号とプリンタ情報フォルダ名を追加する。
        ''' BlnVal_Replace が True で既に登録済みの番号なら、フォルダ名を置き換える。
        ''' </summary>
        Public Sub AddItem(ByVal StrVal_PrinterInfoFolder As String, ByVal IntVal_StyleNo As Integer, ByVal BlnVal_Replace As Boolean)
            Try
                Dim IntIndex As Integer = -1
                If IntCls_DenpyouStyleNo Is Nothing = False Then
                    IntIndex = Array.IndexOf(IntCls_DenpyouStyleNo, IntVal_StyleNo)
                End If

                ' An index of -1 covers both an absent number and a Nothing array, and in either
                ' case a new pair is appended.
                If IntIndex = -1 Then
                    ' IntCount is both the old length and the index of the new slot. For example,
                    ' with 2 entries the arrays become length 3 and the new pair goes at index 2.
                    Dim IntCount As Integer = 0
                    If IntCls_DenpyouStyleNo Is Nothing = False Then
                        IntCount = IntCls_DenpyouStyleNo.Length
                    End If
                    ' ReDim Preserve on a Nothing array creates it, so the first call gives length
                    ' 1 with IntCount 0.
                    ReDim Preserve IntCls_DenpyouStyleNo(IntCount)
                    ' The folder array is sized from the style array's count, not from its own
                    ' length, which keeps the two aligned index for index.
                    ReDim Preserve StrCls_DenpyouPrinterInfoFolder(IntCount)
                    IntCls_DenpyouStyleNo(IntCount) = IntVal_StyleNo
                    StrCls_DenpyouPrinterInfoFolder(IntCount) = StrVal_PrinterInfoFolder
                ElseIf BlnVal_Replace = True Then
                    StrCls_DenpyouPrinterInfoFolder(IntIndex) = StrVal_PrinterInfoFolder
                End If
            Catch ex As Exception

            End Try
        End Sub
    End Class

End Class
