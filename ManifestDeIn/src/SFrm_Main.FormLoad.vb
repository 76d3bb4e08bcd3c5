' Loads the main form: it sets up program and system settings, checks the data folder and the
' run-priority level, then builds the tables, help lists, per-table subforms, slip-kind combo
' entries and default selections before starting a new entry. Form1_Load drives this sequence.
' SetHelpList and SetOtherFormInfo each fill (True) or tear down (False) a form-level array
' indexed by NSDSystemTable.TableNo, and both skip the server and client management entries. The
' early exits that close the form set BlnCls_Restart and BlnCls_WriteProgramIni_NotSave to True,
' and BlnCls_Start becomes True only when the whole load completes.
Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents Txt_CW_DOP_DPAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_DOP_DPName1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CW_DOP_DPAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents GB_CW_Create As NSDGroupBox.NSDGroupBox
    Friend WithEvents Btn_CW_CreateDate As System.Windows.Forms.Button
    Friend WithEvents Lbl_CW_CreateDate As System.Windows.Forms.Label
    Friend WithEvents Txt_CW_CreateDate As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Lbl_CW_CTIC_02_Zip As System.Windows.Forms.Label
    Friend WithEvents LB_CW_DOP_01_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nonstop_8_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nonstop_14_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nonstop_44_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nonstop_43 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nonstop_50_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nonstop_56_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Nonstop_62_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Transshipment_14_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Transshipment_8_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Transshipment_37_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Transshipment_31_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Transshipment_43_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Transshipment_55_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Transshipment_49_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Transshipment_61_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_Transshipment_67_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_IWCR_Waste_16_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_IWCR_Waste_10_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_IWCR_Waste_86_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_IWCR_Waste_75_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_IWCR_Waste_112_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_IWCR_Waste_107_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_IWCR_Waste_97_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_CTIC_06_Zip As System.Windows.Forms.Label
    Friend WithEvents Lbl_DOP_01_Zip As System.Windows.Forms.Label

#Region "Form_Load"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception in this block is reported and the form closes; loading stops where it was
        ' thrown, so later steps are skipped and BlnCls_Start stays False.
        Try
            ' The same system-name constant is passed to the program-name, system-initialization
            ' and message-title setup calls.
            Call SetStartResetFlag()
            Call SetSystemLProgramName(CstClsStr_SystemName)
            Call System_Initialize(CstClsStr_SystemName, True)
            Call SetMsgAppTitleName(CstClsStr_SystemName)
            ' Cleared here; every failure path below sets it back to True along with
            ' BlnCls_WriteProgramIni_NotSave.
            BlnCls_Restart = False
            BlnCls_Form1_FormClosing = False 'フォームのClosingイベントは1回のみ

            Call Init_PGControl(Me)
            '==============================================================================
            '   Kanaの状態を保存するフォルダ
            StrCls_IME_KanaFilePath = GetAppDataFolder()
            ' GetCommandLineArgs puts the executable path in element 0, so the count includes it:
            ' launched with two arguments, the array has upper bound 2 and the count becomes 3.
            StrPub_PgCommandLineValue = System.Environment.GetCommandLineArgs()
            IntPub_PgCommandLineValueCount = StrPub_PgCommandLineValue.GetUpperBound(0) + 1
            IntPub_PgLoaderCheckValue_Minus1 = -1
            IntPub_PgLoaderSetNoValue_01 = 1
            IntPub_PgLoaderSetNoValue_02 = 2
            IntPub_PgLoaderSetNoValue_03 = 3
            ' The fourth set-number value is 5, not 4, so code comparing against these must use
            ' the fields rather than assume a 1-to-4 sequence.
            IntPub_PgLoaderSetNoValue_04 = 5

            'Runモード中ならEnd
            If Fnc_IsRunDebug() Then
                End
            End If

            '==============================================================================
            SplashScreen1.SetInitMessage("IMAGE OFF")
            SplashScreen1.SetInitMessage("プログラムの初期データを読み込み中。")
            ' Runs while the splash image is switched off by the message just above; the image is
            ' switched back on right after.
            Call Fnc_RegInputShow(Now, IntPub_ProgramSerialNo, IntPub_ProgramSerialNoDummy, False, False)
            SplashScreen1.SetInitMessage("IMAGE ON")
            Call Pg_Initialize(Me, CType(5, Cls_Main_Init.NSD_Program_Style))
            ' A result of -2 sets both flags, shows the restart message, closes the form and calls
            ' Application.Restart; Exit Sub keeps the rest of the load from running on the closing
            ' form.
            If SetDefaultPgInfo(ClsPub_PgInfo) = -2 Then
                BlnCls_Restart = True
                BlnCls_WriteProgramIni_NotSave = True
                NSDMsgBox("プログラムを再起動します。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                Me.Close()
                Application.Restart()
                Exit Sub
            End If

            ' When the data-folder check fails, RunKanriPg runs and the form closes, with no
            ' Application.Restart call on this path.
            If IsSetOkMainDataFolder(ClsPub_PgInfo) = False Then
                Call RunKanriPg()
                BlnCls_Restart = True
                BlnCls_WriteProgramIni_NotSave = True
                Me.Close()
                Exit Sub
            End If

            Dim StrMsg As String
            ' Values 0 and 1 stop the load with the license message; 2 or more fall through. A
            ' negative value matches no case and also continues loading.
            Select Case ClsPub_PG_RUN_INFO.Int32_Priority01
                Case 0, 1
                    StrMsg = "現在お使いのライセンスキー（レジストリキー）は簡易版のため、この機能はご利用いただけません。"
                    StrMsg += vbCrLf
                    StrMsg += "アップグレード用のライセンスキーをご購入いただくことで、すべて利用可能になります。"
                    BlnCls_Restart = True
                    BlnCls_WriteProgramIni_NotSave = True

                    ' The splash is switched to VISIBLE OFF only while the message box is shown,
                    ' the same bracketing used in the Catch block.
                    SplashScreen1.SetInitMessage("VISIBLE OFF")
                    Call NSDMsgBox(StrMsg, MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                    SplashScreen1.SetInitMessage("VISIBLE ON")

                    Me.Close()
                    Exit Sub
                Case Is >= 2
            End Select

            SplashScreen1.SetInitMessage("IMAGE ON")

            ClsPub_Table = New NSDSystemTable
            StrCls_MyTableName = ClsPub_Table.TableName.Tbl_Denpyou
            ' The list name is the table name with "台帳" removed, so "X台帳" yields "X".
            StrCls_MyTableListName = StrCls_MyTableName.Replace("台帳", "")

            '------------------------------------------------
            'ファイル情報の初期化
            '------------------------------------------------
            'TableNoに対応した処理
            Using Cls_Main_Init As New Cls_Main_Init
                ' This runs before the ClsPub_DataFile lookups at the next step and in
                ' SetHelpList; the Using block disposes the initializer once the call returns.
                Call Cls_Main_Init.InitDataFileInfo(ClsPub_PgInfo.Str_SystemDataFolder, ClsPub_PgInfo.Str_SystemClientDataFolder, _
                                           Cls_Main_Init.NSD_Program_Style.PG_DataWrite)
            End Using

            IntCls_MainTableNo = NSDSystemTable.TableNo.Tbl_Denpyou
            Cls_FileInfo = ClsPub_DataFile.GetFileInfo(ClsPub_Table.TableName.Tbl_Denpyou)

            ' Only created when missing, so an existing instance is reused and its slip-number
            ' data read into it again.
            If Cls_DenpyouNoInfo Is Nothing Then
                Cls_DenpyouNoInfo = New NSDSystemTable.NSDDenpyouNo_Info
            End If
            Call ReadDenpyouNoInfo(Cls_DenpyouNoInfo)
            ' Also created only once; its input and move info start with Nothing and -1 arguments.
            If ClsPub_SystemTableWrite Is Nothing Then
                ClsPub_SystemTableWrite = New NSDSystemTableWrite
                ClsPub_SystemTableWrite.Init_InputInfo(Nothing, -1, -1)
                ClsPub_SystemTableWrite.Init_DenpyouMoveInfo(Nothing, -1, False)
            End If
            ' Builds help lists from ClsPub_DataFile table names and file info, so it has to
            ' follow the data-file initialization above.
            Call SetHelpList(True)
            Call SetOtherFormInfo(True)
            Call SetTextBoxInitInfo()
            Call SetSearchKeyName()
            ' Cmb_DenpyouKind has to hold at least five items after this call; the With block
            ' below reads Items(0) through Items(4), and a missing index or an item of another
            ' type throws into the Catch.
            Call Init_DenpyouComboBox()

            Dim DenpyouInfo As New NSD_DenpyoDataInfo
            ' The image file names are read once and shared by all five manifest-kind initializers
            ' below.
            Dim StrImageFileName As String() = DenpyouInfo.ReadDenpyouImageFileName()

            With Cmb_DenpyouKind
                Dim DenpyoCtrlInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
                ' Each combo index is bound to one manifest kind here, so reordering the combo
                ' items changes which initializer receives which entry.
                DenpyoCtrlInfo = CType(.Items(0), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                Call Init_ManifestWastes(DenpyoCtrlInfo, StrImageFileName)

                DenpyoCtrlInfo = Nothing
                DenpyoCtrlInfo = CType(.Items(1), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                Call Init_ManifestIndustrialWaste_A_Nonstop(DenpyoCtrlInfo, StrImageFileName)

                DenpyoCtrlInfo = Nothing
                DenpyoCtrlInfo = CType(.Items(2), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                Call Init_ManifestIndustrialWaste_A_Transshipment(DenpyoCtrlInfo, StrImageFileName)

                DenpyoCtrlInfo = Nothing
                DenpyoCtrlInfo = CType(.Items(3), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                Call Init_ManifestIndustrialWaste_Construction_Relation_Waste(DenpyoCtrlInfo, StrImageFileName)

                DenpyoCtrlInfo = Nothing
                DenpyoCtrlInfo = CType(.Items(4), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
                Call Init_ManifestClericalWastes(DenpyoCtrlInfo, StrImageFileName)
            End With
            Call WriteDenpyouStyleInfo(ClsPub_DenpyouStyleInfo)
            Call Init_Control()

            ' The saved indexes are applied after Init_Control; an out-of-range stored value makes
            ' SelectedIndex throw, which ends the load through the Catch.
            Cmb_DenpyouKind.SelectedIndex = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_StartDenpyouKind
            Cmb_PrintPattern.SelectedIndex = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_PrintPatternNo
            ' The search-key index is looked up per table, using IntCls_MainTableNo set earlier to
            ' the Denpyou table.
            Cmb_SearchKeyName.SelectedIndex = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Help_SearchKeyNo(IntCls_MainTableNo)

            '===============================================================
            '登録者ファイルの読み込み
            Call ReadMyInfoData()

            BlnCls_NewClick = True
            BlnCls_SearchKeyListClear = True
            ' Both flags are set immediately before this call, so Btn_New_Click_Sub sees them True
            ' on this first run.
            Call Btn_New_Click_Sub(False, True)

            Using NSD_WindowsStartPosition As New NSDClass.NSD_WindowsStartPosition
                Call NSD_WindowsStartPosition.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using
            Call ChangeDispFontSize()

            ' Reached only when no step above threw or exited early.
            BlnCls_Start = True
        Catch ex As Exception
            BlnCls_Restart = True
            BlnCls_WriteProgramIni_NotSave = True
            SplashScreen1.SetInitMessage("VISIBLE OFF")
            Call NSDMsgBox(ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            SplashScreen1.SetInitMessage("VISIBLE ON")
            Me.Close()
        End Try
    End Sub
#End Region

#Region "フォーム情報登録(自台帳専用)"
    '******************************************************************************************************************************
    '機能： フォーム情報登録
    '
    '引数： BlnVal_Set       ：TRUE  --> 保存情報セット
    '                          FALSE --> 保存情報クリア
    '
    '戻値： なし
    '
    '備考：
    '******************************************************************************************************************************
    Private Sub SetOtherFormInfo(ByVal BlnVal_Set As Boolean)
        ' Any exception is swallowed with no message, so a failure partway leaves Cls_OtherForm
        ' partly built or partly cleared.
        Try
            If BlnVal_Set = (False) Then

                ' Each entry's form is disposed before the slot is cleared; a second call finds
                ' Cls_OtherForm Nothing and does nothing.
                If Cls_OtherForm Is Nothing = False Then
                    For Index As Integer = 0 To Cls_OtherForm.Length - 1
                        If Cls_OtherForm(Index) Is Nothing Then
                            Continue For
                        End If
                        If Cls_OtherForm(Index).Cls_Form Is Nothing = False Then
                            Cls_OtherForm(Index).Cls_Form.Dispose()
                            Cls_OtherForm(Index).Cls_Form = Nothing
                        End If
                        Cls_OtherForm(Index) = Nothing
                    Next

                    Cls_OtherForm = Nothing
                End If

            ElseIf BlnVal_Set = (True) Then

                Dim IntLoopCnt As NSDSystemTable.TableNo

                ' ReDim replaces any existing array, so forms from an earlier True call are not
                ' disposed here; clearing goes through the False branch.
                ReDim Cls_OtherForm(NSDSystemTable.TableNo.Tbl_Max - 1)

                For IntLoopCnt = NSDSystemTable.TableNo.Tbl_ServerKanri To NSDSystemTable.TableNo.Tbl_Max - 1
                    Select Case IntLoopCnt
                        ' Server and client management entries and the Denpyou table get no
                        ' subform, so their slots stay Nothing; readers must null-check as the
                        ' False branch does.
                        Case NSDSystemTable.TableNo.Tbl_ServerKanri, NSDSystemTable.TableNo.Tbl_ClientKanri
                        Case NSDSystemTable.TableNo.Tbl_Denpyou
                        Case Else
                            Dim OtherFormInfo As NSD_PG_CtrlInfo.NSD_PG_OtherFormInfo
                            Cls_OtherForm(IntLoopCnt) = New NSD_PG_CtrlInfo.NSD_PG_OtherFormInfo
                            OtherFormInfo = Cls_OtherForm(IntLoopCnt)
                            OtherFormInfo.Int_Form_TableNo = IntLoopCnt
                            Select Case IntLoopCnt
                                ' The PBInfo and Tantousya tables get their own form types; every
                                ' other table shares SFrm_WriteMain.
                                Case NSDSystemTable.TableNo.Tbl_PBInfo
                                    OtherFormInfo.Cls_Form = New SFrm_PBMain
                                Case NSDSystemTable.TableNo.Tbl_Tantousya
                                    OtherFormInfo.Cls_Form = New SFrm_TantousyaMain
                                Case Else
                                    OtherFormInfo.Cls_Form = New SFrm_WriteMain
                            End Select
                            ' Only the local reference is dropped; the array keeps the object.
                            OtherFormInfo = Nothing
                    End Select
                Next

            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region 'フォーム情報登録(自台帳専用)

#Region "ヘルプリスト情報登録(自台帳専用)"
    ''' <summary>
    ''' True builds one SFrm_HelpList per table and subscribes to its result event; False
    ''' unsubscribes, disposes and clears them. Unlike SetOtherFormInfo, the Denpyou table also gets
    ''' a help list. Exceptions are swallowed silently.
    ''' </summary>
    Private Sub SetHelpList(ByVal BlnVal_Set As Boolean)
        Try
            If BlnVal_Set = False Then

                If Cls_HelpList Is Nothing = False Then
                    For Index As Integer = 0 To Cls_HelpList.Length - 1
                        If Cls_HelpList(Index) Is Nothing = False Then
                            ' The handler is removed before Dispose so the list no longer calls
                            ' HelpListResultEvent after teardown.
                            RemoveHandler Cls_HelpList(Index).Event_HelpListResult, AddressOf HelpListResultEvent
                            Cls_HelpList(Index).Dispose()
                            Cls_HelpList(Index) = Nothing
                        End If
                    Next
                    Cls_HelpList = Nothing
                End If


            ElseIf BlnVal_Set = True Then
                Dim IntLoopCnt As NSDSystemTable.TableNo
                Dim HelpList As SFrm_HelpList

                ReDim Cls_HelpList(NSDSystemTable.TableNo.Tbl_Max - 1)
                ' Only the server and client management entries are skipped; their slots stay
                ' Nothing.
                For IntLoopCnt = NSDSystemTable.TableNo.Tbl_ServerKanri To NSDSystemTable.TableNo.Tbl_Max - 1
                    Select Case IntLoopCnt
                        Case NSDSystemTable.TableNo.Tbl_ServerKanri, NSDSystemTable.TableNo.Tbl_ClientKanri
                        Case Else
                            Cls_HelpList(IntLoopCnt) = New SFrm_HelpList
                            HelpList = Cls_HelpList(IntLoopCnt)
                            ' The title is the table name without "台帳" plus "一覧", so "X台帳" becomes
                            ' "X一覧".
                            HelpList.Title = ClsPub_DataFile.UseTableName(IntLoopCnt).ToString.Replace("台帳", "") & "一覧"
                            HelpList.FileInfo = ClsPub_DataFile.GetFileInfo(ClsPub_DataFile.UseTableName(IntLoopCnt).Name)
                            HelpList.SearchInfoNo = 0
                            HelpList.MultiSelect = False
                            HelpList.UseKind = False
                            ' The font rate is copied at creation; later changes to
                            ' SngCls_FontRate are not applied by this routine.
                            HelpList.FontSizeRate = SngCls_FontRate
                            ' The matching RemoveHandler is in the False branch, so lists should
                            ' be torn down through SetHelpList(False).
                            AddHandler HelpList.Event_HelpListResult, AddressOf HelpListResultEvent
                            HelpList = Nothing
                    End Select
                Next

            End If


        Catch ex As Exception
        End Try
    End Sub
#End Region


End Class
