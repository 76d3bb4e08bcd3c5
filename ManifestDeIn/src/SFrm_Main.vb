Imports NSD_DataFileInfo = Manifest_DeIn.NSDDataFile.NSD_DataFileInfo
Imports NSD_DataFileDataInfo = Manifest_DeIn.NSDDataFile.NSD_DataFileDataInfo
Imports NSD_SearchKeyInfo = Manifest_DeIn.NSDDataFile.NSD_DATA_SearchKeyInfo
Imports NSD_SearchGroupInfo = Manifest_DeIn.NSDDataFile.NSD_DATA_SearchGroupInfo
Imports NSD_DataGroupInfo = Manifest_DeIn.NSDDataFile.NSD_DATA_DataGroupInfo

Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Check and not-run condition codes are plain mutable fields, not constants; their values 1
    ''' and 2 only need to stay distinct, so code comparing against them must not reassign either
    ''' one.
    ''' </summary>
    Private CstIntCls_ConditionsCheck As Integer = 1
    Private CstIntCls_ConditionsNotRun As Integer = 2
    Private BlnCls_Start As Boolean = False
    Private BlnCls_NewClick As Boolean = False
    Private BlnCls_NewMessageSkip As Boolean = False
    Private BlnCls_NotClearDispDataNo As Boolean = False
    Private Cls_FileInfo As NSDDataFile.NSD_DataFileInfo = Nothing
    Private IntCls_DenpyouKind As NSDManifest.NSDManifest_D_Style = NSDManifest.NSDManifest_D_Style.Style_1
    Private Cls_NowDenpyouKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
    Private IntCls_PrintPageNo As Integer = 0
    Private IntCls_PrintEndPageNo As Integer = 0
    ''' <summary>
    ''' The array fields here and below start as Nothing rather than empty arrays, so reading Length
    ''' or indexing before they are assigned throws a NullReferenceException; callers must test for
    ''' Nothing first.
    ''' </summary>
    Private Cls_GB_Denpyou() As NSDGroupBox.NSDGroupBox = Nothing
    ''' <summary>
    ''' Unlike the other object fields, the current setting info is created eagerly, so it is
    ''' already a valid instance when the constructor body starts and needs no Nothing check.
    ''' </summary>
    Private Cls_NowSettingInfo As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo = New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo()
    Private BlnCls_Cmb_SettingFile_SelectedIndexChanged As Boolean = False
    Private Cls_DropDownComboButtonImage As System.Drawing.Bitmap = Nothing
    Private Cls_CmbBoxList As System.Collections.ArrayList = Nothing
    Private BlnCls_SearchKeyListClear As Boolean = False
    Private Cls_SearchKeyList() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
    Private SngCls_FontRate() As Single = Nothing
    Private IntCls64_ReadDataID As Long = 0
    Private StrCls_MyTableName As String = Nothing
    Private StrCls_MyTableListName As String = Nothing
    Private Int32Cls_ChangeCount As Integer = 0
    Private BlnCls_Restart As Boolean = False
    Private Cls_HelpList() As SFrm_HelpList = Nothing
    Private Cls_OtherForm() As NSD_PG_CtrlInfo.NSD_PG_OtherFormInfo = Nothing
    Private BlnCls_NUD_DispData_ValueChanged_Flag As Boolean = False
    ''' <summary>
    ''' The display data number and the search info number start at -1 rather than 0, so a fresh
    ''' form holds a value that 0 cannot be confused with.
    ''' </summary>
    Private IntCls_DispDataNo As Integer = -1
    Private Cls_SearchTextBox() As NSDTextBox = Nothing
    Private Cls_SearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO = Nothing
    Private IntCls_SearchInfoNo As Integer = -1
    Private Cls_SearchKey As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
    Private Cls_SearchFieldInfo() As NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO = Nothing
    Private Cls_HelpComboBoxList() As NSDSearchDataInfo.NSD_HelpSelsectDispInfo = Nothing
    Private StrCls_IME_KanaFilePath As String = Nothing
    Private BlnCls_CheckRun_ClearData As Boolean = False
    Private BlnCls_Skip_CheckNewDataUseReadData As Boolean = False
    Private IntCls_TextIndex_NoInput As Integer = 0
    Private Cls_TextBox_JDenpyouNo As System.Windows.Forms.TextBox = Nothing
    Private Cls_DenpyouNoInfo As NSDSystemTable.NSDDenpyouNo_Info = Nothing
    Private BlnCls_WriteProgramIni_NotSave As Boolean = False
    Private BlnCls_Form1_FormClosing As Boolean = False
    Private BlnCls_DenpyouPrint_SelectCount As Boolean = False
    Private IntCls_DenpyouPrint_SelectCount As Integer = 0
    Private BlnCls_Tmp_IndustrialWaste_Kind3_1 As Boolean = False
    Private BlnCls_Tmp_IndustrialWaste_Kind3_2 As Boolean = False
    Private BlnCls_Tmp_IndustrialWaste_Kind3_3 As Boolean = False
    Private BlnCls_Tmp_IndustrialWaste_Kind3_4 As Boolean = False
    Private BlnCls_Tmp_IndustrialWaste_Kind2_19 As Boolean = False
    ''' <summary>
    ''' Of the industrial waste kind flags, only this one starts as True; the others default to
    ''' False.
    ''' </summary>
    Private BlnCls_Tmp_IndustrialWaste_Kind2_7440 As Boolean = True
    Private BlnCls_Skip_Msg_NUD_DispData_ValueChanged As Boolean = False
    Private TxtCls_SettingCheckTextBox As System.Windows.Forms.TextBox = Nothing
    Private TxtCls_SettingClearTextBox As System.Windows.Forms.TextBox = Nothing
    Private BlnCls_SetData_AnyCtrl_LinkTextClear As Boolean = False
    ''' <summary>
    ''' Current and previous form position and size all start at zero, so until they are assigned
    ''' they hold no real window geometry.
    ''' </summary>
    Private Form_Top As Integer = 0
    Private Form_Left As Integer = 0
    Private Form_Height As Integer = 0
    Private Form_Width As Integer = 0
    Private Form_Before_Top As Integer = 0
    Private Form_Before_Left As Integer = 0
    Private Form_Before_Height As Integer = 0
    Private Form_Before_Width As Integer = 0

    ''' <summary>
    ''' Field initializers above run before this body, so every flag and default is already set when
    ''' InitializeComponent creates the controls and any handlers they raise run.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base form releases its own resources even when disposing the
        ' component container throws.
        Try
            ' Managed components are released only on an explicit Dispose call, where disposing is
            ' True; they are skipped when the runtime finalizes the form, and when no container
            ' was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same disposing flag is passed on, so the base Form makes the same
            ' managed-versus-unmanaged cleanup choice as this override.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
