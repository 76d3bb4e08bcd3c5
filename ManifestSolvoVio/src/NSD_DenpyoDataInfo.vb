''' <summary>
''' 伝票種類ごとの情報（画面コントロール、印刷、読取データ構造）と、その設定ファイルの読込・書込
''' </summary>
Public Class NSD_DenpyoDataInfo

    '読取データ構造の設定ファイル名（伝票クラスごとのフォルダに格納）
    Private Const StrCstCls_ReadDataFileName As String = "DenpyouReadData.NSD"
    ''' <summary>
    ''' Name of the file that holds one NSD_Denpyou_ReadDataFile_Info; GetFileName joins it to the
    ''' folder handed to ReadInfo_DenpyouReadDataFileInfo and WriteInfo_DenpyouReadDataFileInfo.
    ''' </summary>
    Private Const StrCstCls_ReadDataFileInfoFileName As String = "DenpyouReadDataFile.NSD"
    '設定ファイル名一覧
    Private Const StrCstCls_SettingFileListFileName As String = "DenpyouSettingFileList.NSD"

    '伝票イメージ（プログラムと同じ場所の Images フォルダ）
    Private Const StrCstCls_ImageFolderName As String = "Images"
    ''' <summary>
    ''' 伝票イメージのファイル名。並びは Mdl_SystemMain の CstIntMdl_PicNo_* の番号（0～9）。
    ''' </summary>
    Private StrCls_ImageFileName() As String = {"ManifestWastes_1.png", _
                                                "ManifestWastes_2.png", _
                                                "ManifestIndustrialWaste_A_Nonstop.png", _
                                                "ManifestIndustrialWaste_A_Transshipment.png", _
                                                "ManifestIndustrialWaste_Construction_Relation_Waste.png", _
                                                "ManifestWastes_3.png", _
                                                "ManifestWastes_4.png", _
                                                "ManifestIndustrialWaste_A_Nonstop2.png", _
                                                "ManifestIndustrialWaste_A_Transshipment2.png", _
                                                "ManifestClericalWastes.png"}

#Region "伝票種類"
    ''' <summary>
    ''' 伝票種類。値は伝票仕様（Mdl_SystemMain.CstIntPub_DStyle_*）と同じ 1～5。
    ''' D_Manifest_IndustrialWaste_A_Nonstop2 は直行用の新様式で、印刷設定の画面だけが使う。
    ''' </summary>
    Public Enum NSD_DENPYOU_KIND
        ''' <summary>
        ''' No member has the value 0, so a kind number of 0, such as the default of
        ''' NSD_DenpyouKindCtrlInfo.Int_Kind, names no slip kind.
        ''' </summary>
        D_Manifest_Wastes = 1
        D_Manifest_IndustrialWaste_A_Nonstop = 2
        D_Manifest_IndustrialWaste_A_Transshipment = 3
        D_Manifest_IndustrialWaste_Construction_Relation_Waste = 4
        D_Manifest_ClericalWastes = 5
        ''' <summary>
        ''' Its value 6 lies outside the range 1 to 5 that the other members share with the slip
        ''' styles.
        ''' </summary>
        D_Manifest_IndustrialWaste_A_Nonstop2 = 6
    End Enum

    '項目の比較方法（条件）
    Public Enum NSD_D_DDI_FORMULA_NO
        ''' <summary>
        ''' Being 0, this is also the value a new NSD_DDI_DCI_Item_Conditions starts with in
        ''' Int_FormulaNo.
        ''' </summary>
        NO_Equal = 0
        NO_NotEqual = 1
    End Enum

    '項目のコントロール種類
    Public Enum NSD_D_DDI_ITEM_CTRL_STYLE
        ''' <summary>
        ''' The value 0 means the item has no input control.
        ''' </summary>
        Style_Nothing = 0
        Style_TextBox = 1
        Style_CheckBox = 2
    End Enum

    '自動計算の演算子（未設定の 0 は加算）
    Public Enum NSD_D_DDI_ITEM_FormulaNo
        ''' <summary>
        ''' Int_AutoCalcItemFormulaNo stores these numbers as plain integers, so an element that was
        ''' never set reads 0 and adds.
        ''' </summary>
        Formula_Plus = 0
        Formula_Minus = 1
        Formula_Multiplication = 2
        ''' <summary>
        ''' Division is one of the four operators that can be stored in Int_AutoCalcItemFormulaNo.
        ''' </summary>
        Formula_Division = 3
    End Enum
#End Region

#Region "伝票種類ごとのコントロール情報"
    ''' <summary>
    ''' Cmb_DenpyouKind の１項目。表示名は Str_Name（ToString）。
    ''' </summary>
    Public Class NSD_DenpyouKindCtrlInfo
        Implements IDisposable

        '伝票種類（NSD_DENPYOU_KIND）
        Public Int_Kind As Integer = 0
        '表示名
        Public Str_Name As String = Nothing
        '伝票のグループボックス
        Public Cls_GB As NSDGroupBox.NSDGroupBox = Nothing

        '入力コントロール
        Public Cls_TextBox As NSDTextBox() = Nothing
        ''' <summary>
        ''' The screen tests only compare this array with the field table when the kind has check
        ''' boxes.
        ''' </summary>
        Public Cls_CheckBox As NSDCheckBox() = Nothing
        Public Cls_TextBoxList As ArrayList = Nothing
        ''' <summary>
        ''' The tests expect this list to hold every text box and check box of the kind, so its
        ''' count is the two counts added together.
        ''' </summary>
        Public Cls_CtrlList As ArrayList = Nothing
        ''' <summary>
        ''' Focus order for Enter and the arrow keys across this kind's controls.
        ''' </summary>
        Public Cls_CtrlMoveInfo As NSDControlMove.NSD_C_MoveInfo = Nothing
        ''' <summary>
        ''' Index into Cls_TextBox of the slip number box; the default 0 points at the first text
        ''' box.
        ''' </summary>
        Public IntCls_JisyaDenpyouNo_TextBoxIndex As Integer = 0
        ''' <summary>
        ''' The default -1 means no text box has been set here.
        ''' </summary>
        Public IntCls_SetDay_TextBoxIndex As Integer = -1
        Public Cls_ReadData As ArrayList = Nothing

        '読取データ構造
        Public Str_DenpyoReadStructureInfoInformationFolder As String = Nothing
        ''' <summary>
        ''' File name of the layout used for the read data, kept next to the folder above.
        ''' </summary>
        Public Str_DenpyoReadDataLayoutFileName As String = Nothing
        ''' <summary>
        ''' Both of these fields are NSD_Denpyo_ReadData_Info, the type that
        ''' ReadInfo_DenpyouReadData overlays item by item.
        ''' </summary>
        Public Cls_Read_InitFileInfo As NSD_Denpyo_ReadData_Info = Nothing
        Public Cls_Read_FileInfo As NSD_Denpyo_ReadData_Info = Nothing
        ''' <summary>
        ''' List of slip items that the read data settings screen shows.
        ''' </summary>
        Public Cls_DenpyouData_ItemInfo As NSD_DenpyoDataInfo.ItemInfo() = Nothing

        '印刷
        Public Str_PrinterInformationFolder As String = Nothing
        ''' <summary>
        ''' Print layouts for this kind: one initial layout, the list of layouts, and the layout
        ''' currently used.
        ''' </summary>
        Public Cls_PPI_InitData As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
        Public Cls_PPI_List As NSDPrinterPrintInfo.NSD_P_LayoutInfo() = Nothing
        Public Cls_PPI As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
        ''' <summary>
        ''' Printer settings and run settings used when this kind is printed.
        ''' </summary>
        Public Cls_Printer_SettingInfoList As NSDPrinterInfo.SettingInfo() = Nothing
        Public Cls_RunInfo As NSDPrinterInfo.RunInfo = Nothing
        '１ページ印刷の処理（伝票種類ごとの PrintPage）
        Public Int_Instance_Event_PrintPreviewShow As PrintPageEventHandler = Nothing

        ''' <summary>
        ''' The kind combo box displays this text, so an item with no Str_Name set shows no label.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Str_Name
        End Function

        ''' <summary>
        ''' Only the references are cleared; Dispose is not called on the group box, the controls or
        ''' the lists, so whatever owns those controls still owns them.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Try
                Cls_GB = Nothing
                Cls_TextBox = Nothing
                Cls_CheckBox = Nothing
                Cls_TextBoxList = Nothing
                Cls_CtrlList = Nothing
                Cls_CtrlMoveInfo = Nothing
                Cls_ReadData = Nothing
                Cls_Read_InitFileInfo = Nothing
                Cls_Read_FileInfo = Nothing
                Cls_DenpyouData_ItemInfo = Nothing
                Cls_PPI_InitData = Nothing
                Cls_PPI_List = Nothing
                Cls_PPI = Nothing
                Cls_Printer_SettingInfoList = Nothing
                Cls_RunInfo = Nothing
                Int_Instance_Event_PrintPreviewShow = Nothing
            Catch ex As Exception
            End Try
        End Sub
    End Class

    ''' <summary>読取データ構造設定で一覧にする伝票項目</summary>
    Public Class ItemInfo
    End Class
#End Region

#Region "読取データ項目"
    ''' <summary>
    ''' 伝票項目ひとつの読取データ情報：固定値、条件、自動計算
    ''' </summary>
    Public Class NSD_DDI_DCI_Item
        '固定値（新規時に設定）
        Public Str_FixValue As String = Nothing
        '条件
        Public Bln_SetConditions As Boolean = False
        ''' <summary>
        ''' Each entry is one rule: a match on the entered value sets another item to a given value.
        ''' </summary>
        Public Cls_Conditions As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions() = Nothing
        '自動計算（計算する項目番号と演算子、項目の代わりの固定値）
        Public Bln_AutoCalc As Boolean = False
        ''' <summary>
        ''' Holds the numbers of the items that take part in the calculation.
        ''' </summary>
        Public Int_AutoCalcItemIndex As Integer() = Nothing
        ''' <summary>
        ''' Holds NSD_D_DDI_ITEM_FormulaNo values; an element left at 0 counts as Formula_Plus.
        ''' </summary>
        Public Int_AutoCalcItemFormulaNo As Integer() = Nothing
        ''' <summary>
        ''' Holds fixed values that can stand in place of items in the calculation.
        ''' </summary>
        Public Str_AutoCalcItemValue As String() = Nothing
        '自動計算で参照される場合の計算先の項目番号
        Public Int_AutoCalcSourceIndexNo As Integer() = Nothing
        'テキスト変更処理中（保存しない）
        <System.Xml.Serialization.XmlIgnore()> Public Bln_TextBox_TextChanged As Boolean = False
    End Class

    ''' <summary>
    ''' 条件：入力値が Str_Value（カンマ区切り）に Int_FormulaNo で合えば、項目 Int_Change_No を Str_ChangeValue にする
    ''' </summary>
    Public Class NSD_DDI_DCI_Item_Conditions
        ''' <summary>
        ''' Holds the values to compare against, separated by commas, so one rule can match several
        ''' values.
        ''' </summary>
        Public Str_Value As String = Nothing
        ''' <summary>
        ''' The operator is stored as an Integer, and it starts as NO_Equal.
        ''' </summary>
        Public Int_FormulaNo As Integer = NSD_D_DDI_FORMULA_NO.NO_Equal
        ''' <summary>
        ''' The default -1 names no item to change.
        ''' </summary>
        Public Int_Change_No As Integer = -1
        Public Str_ChangeValue As String = Nothing
    End Class

    ''' <summary>伝票項目の一覧</summary>
    Public Class NSD_DDI_DataChangeInfo
        ''' <summary>
        ''' Items are indexed by item number, and ReadInfo_DenpyouReadData overlays them by that
        ''' same position.
        ''' </summary>
        Public Cls_ItemList As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item() = Nothing
    End Class
#End Region

#Region "設定ファイル名一覧"
    ''' <summary>設定ファイル１件</summary>
    Public Class NSD_DenpyouSettingFileInfo
        ''' <summary>
        ''' CSV is the only file style defined.
        ''' </summary>
        Public Enum NSD_DENPYOU_READ_DATA_FILE_STYLE
            STYLE_CSV = 0
        End Enum

        ''' <summary>
        ''' A shallow copy made by MemberwiseClone: every reference field of the copy points at the
        ''' same object as the original's.
        ''' </summary>
        Public Function Clone() As Object
            Return Me.MemberwiseClone
        End Function
    End Class

    ''' <summary>設定ファイルの一覧。Clone は浅いコピーで、項目は元と同じものを指す。</summary>
    Public Class NSD_DenpyouSettingFileListInfo
        ''' <summary>
        ''' Clone shares this array itself, so replacing an element through the copy also changes
        ''' the original; give the copy a new array to keep the two apart.
        ''' </summary>
        Public Cls_ItemList As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo() = Nothing
        ''' <summary>
        ''' Starts at item number 0.
        ''' </summary>
        Public IntCls_StartItemNo As Integer = 0

        ''' <summary>
        ''' Returns Object, so the caller must cast the result back to
        ''' NSD_DenpyouSettingFileListInfo.
        ''' </summary>
        Public Function Clone() As Object
            Return Me.MemberwiseClone
        End Function
    End Class
#End Region

#Region "設定ファイルの読込・書込"
    '**************************************************************
    '機能） 伝票データ読取情報読込
    '
    '機能説明)フォルダの設定ファイルを読み、ClsRef_ReadDataInfo の項目に重ねる。
    '         項目数は ClsRef_ReadDataInfo のまま（フィールド表の項目数）。
    '         BlnVal_Reset が True（リセット起動）の場合は読まない。
    '         BlnVal_InitInfo は未使用（呼出し側は False）。
    '
    Public Sub ReadInfo_DenpyouReadData(ByVal StrVal_Folder As String, ByRef ClsRef_ReadDataInfo As NSD_Denpyo_ReadData_Info, _
                                        ByVal BlnVal_Reset As Boolean, ByVal BlnVal_InitInfo As Boolean)
        ' Holds the contents of DenpyouReadData.NSD after they are deserialized.
        Dim ClsWork As NSD_Denpyo_ReadData_Info
        Dim IntCount As Integer
        ' Any exception ends the method quietly, and the caller keeps whatever overlay had been
        ' applied up to that point.
        Try
            ' On a reset start the file is not read at all, and the caller's object stays exactly
            ' as it was passed in.
            If BlnVal_Reset = True Then Exit Sub
            ' If ReadXmlFile gives Nothing, for example when nothing could be read, the caller's
            ' object stays as it is.
            ClsWork = ReadXmlFile(GetFileName(StrVal_Folder, StrCstCls_ReadDataFileName), GetType(NSD_Denpyo_ReadData_Info))
            If ClsWork Is Nothing Then Exit Sub

            ' When the caller has no item list at any level, the object from the file replaces it
            ' whole, and the item count then comes from the file.
            If ClsRef_ReadDataInfo Is Nothing OrElse ClsRef_ReadDataInfo.Cls_Csv_Info Is Nothing _
                OrElse ClsRef_ReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo Is Nothing _
                OrElse ClsRef_ReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList Is Nothing Then
                ClsRef_ReadDataInfo = ClsWork
                Exit Sub
            End If

            ' The style is always taken from the file, while StrCls_DenpyouName is never copied,
            ' so the caller's name is kept.
            ClsRef_ReadDataInfo.IntCls_DenpyouStyle = ClsWork.IntCls_DenpyouStyle
            If ClsWork.Cls_Csv_Info Is Nothing = False Then
                ' The data structure is copied only when the file has CSV info; otherwise the
                ' caller's value stays.
                ClsRef_ReadDataInfo.Cls_Csv_Info.Int_DataStructure = ClsWork.Cls_Csv_Info.Int_DataStructure
                If ClsWork.Cls_Csv_Info.Cls_DataChangeInfo Is Nothing = False AndAlso ClsWork.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList Is Nothing = False Then
                    With ClsRef_ReadDataInfo.Cls_Csv_Info.Cls_DataChangeInfo
                        ' The loop runs only over positions that both lists have. If the caller
                        ' has 30 items and the file has 25, items 0 to 24 are replaced and items
                        ' 25 to 29 keep the caller's values. If the file has 40 items, only the
                        ' first 30 are used.
                        For IntCount = 0 To Math.Min(.Cls_ItemList.Length, ClsWork.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList.Length) - 1
                            ' A position that is Nothing in the file keeps the caller's item.
                            If ClsWork.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntCount) Is Nothing = False Then
                                ' The item object itself is assigned, not a copy, so after the
                                ' read the caller's list holds the file's objects.
                                .Cls_ItemList(IntCount) = ClsWork.Cls_Csv_Info.Cls_DataChangeInfo.Cls_ItemList(IntCount)
                            End If
                        Next
                    End With
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 伝票データ読取情報書込
    '
    Public Sub WriteInfo_DenpyouReadData(ByVal StrVal_Folder As String, ByVal ClsVal_ReadDataInfo As NSD_Denpyo_ReadData_Info, ByVal BlnVal_InitInfo As Boolean)
        Try
            ' Writes to the folder's DenpyouReadData.NSD; BlnVal_InitInfo is not used, and because
            ' errors are swallowed the caller gets no sign of a failure.
            WriteXmlFile(GetFileName(StrVal_Folder, StrCstCls_ReadDataFileName), GetType(NSD_Denpyo_ReadData_Info), ClsVal_ReadDataInfo)
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 伝票データ読取ファイル情報読込
    '
    '機能説明)ファイルがない場合、リセット起動の場合は ClsRef_FileInfo をそのままにする。
    '         BlnVal_InitInfo は未使用（呼出し側は False）。
    '
    Public Sub ReadInfo_DenpyouReadDataFileInfo(ByVal StrVal_Folder As String, ByRef ClsRef_FileInfo As NSD_Denpyou_ReadDataFile_Info, _
                                                ByVal BlnVal_Reset As Boolean, ByVal BlnVal_InitInfo As Boolean)
        Dim ClsWork As NSD_Denpyou_ReadDataFile_Info
        Try
            ' A reset start leaves ClsRef_FileInfo untouched, just as a file that can't be read
            ' does.
            If BlnVal_Reset = True Then Exit Sub
            ClsWork = ReadXmlFile(GetFileName(StrVal_Folder, StrCstCls_ReadDataFileInfoFileName), GetType(NSD_Denpyou_ReadDataFile_Info))
            If ClsWork Is Nothing = False Then
                ' Unlike ReadInfo_DenpyouReadData, the whole object is replaced here; nothing is
                ' merged field by field.
                ClsRef_FileInfo = ClsWork
            End If
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 伝票データ読取ファイル情報書込
    '
    Public Sub WriteInfo_DenpyouReadDataFileInfo(ByVal StrVal_Folder As String, ByVal ClsVal_FileInfo As NSD_Denpyou_ReadDataFile_Info, ByVal BlnVal_InitInfo As Boolean)
        Try
            ' Writes to the folder's DenpyouReadDataFile.NSD; errors are swallowed.
            WriteXmlFile(GetFileName(StrVal_Folder, StrCstCls_ReadDataFileInfoFileName), GetType(NSD_Denpyou_ReadDataFile_Info), ClsVal_FileInfo)
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 設定ファイル名一覧書込
    '
    Public Sub WriteInfo_DenpyouSettingFileList(ByVal StrVal_Folder As String, ByVal ClsVal_SettingFileList As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo)
        Try
            ' Writes to the folder's DenpyouSettingFileList.NSD; errors are swallowed.
            WriteXmlFile(GetFileName(StrVal_Folder, StrCstCls_SettingFileListFileName), GetType(NSD_DenpyouSettingFileListInfo), ClsVal_SettingFileList)
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 伝票イメージファイル名
    '
    '返り値） 伝票イメージのファイル名（フルパス）。番号は Mdl_SystemMain の CstIntMdl_PicNo_*。
    '
    Public Function ReadDenpyouImageFileName() As String()
        ' Starts as Nothing, so if an exception is thrown before the ReDim the caller receives
        ' Nothing.
        Dim StrResult() As String = Nothing
        Dim StrFolder As String = Nothing
        Dim IntCount As Integer
        Try
            Using NSDFile As New NSDFile
                ' The images are found in the Images folder under the path that NSDFile.GetMyPath
                ' returns.
                StrFolder = System.IO.Path.Combine(NSDFile.GetMyPath(), StrCstCls_ImageFolderName)
            End Using
            ' The result has one slot for each name, and the order is kept, so the path at index i
            ' belongs to image number i.
            ReDim StrResult(StrCls_ImageFileName.Length - 1)
            For IntCount = 0 To StrCls_ImageFileName.Length - 1
                StrResult(IntCount) = System.IO.Path.Combine(StrFolder, StrCls_ImageFileName(IntCount))
            Next
        Catch ex As Exception

        End Try
        Return StrResult
    End Function

    'フォルダとファイル名をつなぐ
    Private Function GetFileName(ByVal StrVal_Folder As String, ByVal StrVal_FileName As String) As String
        ' Path.Combine throws when the folder is Nothing; the callers' Try blocks catch it, so no
        ' read or write happens in that case.
        Return System.IO.Path.Combine(StrVal_Folder, StrVal_FileName)
    End Function

#End Region

End Class
