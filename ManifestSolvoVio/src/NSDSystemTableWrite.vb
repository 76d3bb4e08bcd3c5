Option Explicit On

''' <summary>
''' 台帳・伝票種類毎の項目表（入力項目の定義）と、伝票入力画面のカーソル移動順（Mdl_Common.ClsPub_SystemTableWrite）。
''' </summary>
''' <remarks>
''' 項目表は伝票台帳（TableNo.Tbl_Denpyou）が伝票種類 1～5 毎に１つ、その他の台帳が１つ（伝票種類の指定は問わない）。
''' 行番号が項目番号で、SFrm_Main.*ControlInit.vb の InitControl_* の Case 番号と同じ。Str_Name は画面に出す項目名
''' （入力時の案内・必須入力のメッセージ）、Str_FieldName は項目を保存するレコード（NSDSystemTable.Records.vb）の
''' フィールド名で、GetTableFieldName が返す。
''' 関連項目番号（Str_LinkFieldNo）は関連台帳（Int_LinkTableNo）の項目表の行番号を "+" で結合し、
''' "O" で区切った候補を先頭から使う（SFrm_Main.CheckBoxAndHelpListEvents.vb SetData_AnyCtrl）。'～' は文字のまま付ける。
''' </remarks>
Public Class NSDSystemTableWrite
    Implements IDisposable

    '伝票種類の数（伝票台帳の項目表は伝票種類 1～5）
    Private Const CstIntCls_DenpyouStyleMax As Integer = 5

    '項目表（台帳番号, 伝票種類：伝票台帳以外は 0）
    Private Cls_InputInfo(,) As NSDSystemTableWrite.NSDTableItemInputInfo = Nothing
    '項目毎のテキストボックス／チェックボックス番号（同上）
    Private Cls_CtrlIndex(,) As NSDSystemTableWrite.NSDTableItemIndexInfo = Nothing
    '伝票種類毎のカーソル移動順（1～5）
    Private Cls_MoveInfo() As NSDControlMove.NSD_CM_MoveInfo_List = Nothing

#Region "項目表の型"
    ''' <summary>項目毎のコントロール番号（Items(行番号) = テキストボックス、またはチェックボックスの中の番号）</summary>
    Public Class NSDTableItemIndexInfo
        ''' <summary>
        ''' Items runs parallel to the item table's Items array. Entry i holds the position of row i
        ''' among the rows of the same control kind, as counted by Init_InputInfo.
        ''' </summary>
        Public Items As Integer()
    End Class

    ''' <summary>台帳・伝票種類の項目表（Items(行番号)）</summary>
    Public Class NSDTableItemInputInfo
        ''' <summary>
        ''' The array position is the row number. Link strings in other tables and the Case numbers
        ''' of the screen setup code refer to these positions, so inserting or reordering rows
        ''' shifts every later number.
        ''' </summary>
        Public Items As NSDSystemTableWrite.NSDTableItemInputInfo_Entry()
    End Class

    ''' <summary>項目表の１行</summary>
    Public Class NSDTableItemInputInfo_Entry
        '項目名（画面表示）
        Public Str_Name As String = Nothing
        'レコードのフィールド名（GetTableFieldName）
        Public Str_FieldName As String = Nothing
        'コントロールの種類
        Public Int_ControlKind As NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND = NSD_INPUT_CONTROL_KIND.Kind_TextBox
        '入力文字
        Public Txt_InputString As NSDTextBox.INPUT_STRING = NSDTextBox.INPUT_STRING.ALL
        'ＩＭＥモード
        Public Txt_IMEMode As ImeMode = ImeMode.NoControl
        '読込専用
        Public Txt_ReadOnly As Boolean = False
        '複数行入力
        Public Bln_Multiline As Boolean = False
        '必須入力（NSD_NecessaryInput_Style）
        Public Int_NecessaryInput As Integer = NSD_NecessaryInput_Style.Style_OFF
        '特殊な入力（コンボボックスの値・レコード№）
        Public Int_Specially_InputStyle As NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE = NSD_INPUT_SPECIALLY_STYLE.Style_Normal
        '関連台帳から一緒に設定する項目のグループ（-1:なし）
        Public Int_GroupNo As Integer = -1
        '関連台帳の項目番号（"+" で結合、"O" で区切った候補）
        Public Str_LinkFieldNo As String = Nothing
        '関連台帳
        Public Int_LinkTableNo As NSDSystemTable.TableNo = NSDSystemTable.TableNo.Tbl_ServerKanri
        '関連台帳の値の設定方法（NSD_FIELDINFO_LINK_SELECT_STYLE）
        Public Int_LinkSelectStyle As Integer = NSD_FIELDINFO_LINK_SELECT_STYLE.STYLE_CHANGE
        '新規伝票の初期値
        Public Str_InitValue As String = Nothing
        'カーソル移動の読み飛ばしグループ（-1:なし）
        Public Int_SkipGroupNo As Integer = -1
    End Class

    ''' <summary>GetTableFieldName が返す項目の情報</summary>
    Public Class NSD_PG_TableFieldInfo
        ''' <summary>
        ''' This is filled by GetTableFieldName from the matching table row. The defaults here (text
        ''' box, no skip group) are only what callers see on a freshly made object.
        ''' </summary>
        Public Int_ControlKind As Integer = NSD_INPUT_CONTROL_KIND.Kind_TextBox
        Public Int_SkipGroupNo As Integer = -1
    End Class

    ''' <summary>
    ''' Zero is the text box value, so a new Entry counts as a text box unless it is set otherwise.
    ''' Only AddCheck sets Kind_CheckBox.
    ''' </summary>
    Public Enum NSD_INPUT_CONTROL_KIND
        Kind_TextBox = 0
        Kind_CheckBox = 1
    End Enum

    '値はビットで判定される（SFrm_Main.PrintAndWrite.vb の And Style_SetComboBoxValue）
    Public Enum NSD_INPUT_SPECIALLY_STYLE
        ''' <summary>
        ''' The values are separate bits (1 and 2), so a combined value such as 3 can carry both
        ''' flags. Only AddCombo sets Style_SetComboBoxValue in this class, and no builder here sets
        ''' Style_SetIDValue.
        ''' </summary>
        Style_Normal = 0
        'レコード№を TextBox.Tag に持つ
        Style_SetIDValue = 1
        'コンボボックスの値（数字キーで選択）
        Style_SetComboBoxValue = 2
    End Enum

    ''' <summary>
    ''' AddCode is the only place in this class that raises a row above Style_OFF, and it uses
    ''' Style_ON. No builder here sets Style_FixON.
    ''' </summary>
    Public Enum NSD_NecessaryInput_Style
        Style_OFF = 0
        Style_ON = 1
        Style_FixON = 2
    End Enum

    ''' <summary>
    ''' AddText uses STYLE_CHANGE unless told otherwise. Only two rows pass STYLE_ADD_Unit: the slip
    ''' type 2 quantity row 70 and the slip type 3 quantity row 20. No row passes STYLE_ADD_LAST.
    ''' </summary>
    Public Enum NSD_FIELDINFO_LINK_SELECT_STYLE
        '関連台帳の値に置き換える
        STYLE_CHANGE = 0
        '入力済みの数値の後に関連台帳の値（単位）を付ける
        STYLE_ADD_Unit = 1
        '入力済みの文字の後に関連台帳の値を付ける
        STYLE_ADD_LAST = 2
    End Enum

    ''' <summary>
    ''' Style_All gives the last row index, not a count. For example, slip type 2 has 146 rows and
    ''' reports 145, while the two count styles return totals that add up to 146.
    ''' </summary>
    Public Enum NSD_MAX_INDEX_STYLE
        '最後の行番号
        Style_All = 0
        'テキストボックスの数
        Style_TextBoxCount = 1
        'チェックボックスの数
        Style_CheckBoxCount = 2
    End Enum
#End Region

#Region "項目表の参照"
    '**************************************************************
    '機能） 台帳・伝票種類の項目表の格納位置
    '返り値） 伝票台帳は伝票種類（1～5）、その他の台帳は 0、該当なしは -1
    '**************************************************************
    Private Function GetStyleIndex(ByVal IntVal_TableNo As NSDSystemTable.TableNo, ByVal IntVal_KindNo As Integer) As Integer
        ' Any number outside the declared registers, including Tbl_MAX itself (22), is rejected
        ' before it can index the 22-row arrays.
        If IntVal_TableNo < 0 OrElse IntVal_TableNo >= NSDSystemTable.TableNo.Tbl_MAX Then
            Return -1
        End If
        ' Slip item tables are stored in columns 1 to 5 by slip type, so a type of 0, -1 or 6 has
        ' no table and returns -1.
        If IntVal_TableNo = NSDSystemTable.TableNo.Tbl_Denpyou Then
            If IntVal_KindNo < 1 OrElse IntVal_KindNo > CstIntCls_DenpyouStyleMax Then
                Return -1
            End If
            Return IntVal_KindNo
        End If
        ' Every other register uses column 0 whatever kind number is passed. This is why master
        ' lookups made with -1 still succeed.
        Return 0
    End Function

    ''' <summary>台帳・伝票種類の項目表（なければ Nothing）</summary>
    Default Public ReadOnly Property Item(ByVal IntVal_TableNo As NSDSystemTable.TableNo, ByVal IntVal_KindNo As Integer) As NSDSystemTableWrite.NSDTableItemInputInfo
        Get
            ' A -1 from GetStyleIndex, or tables not yet built by Init_InputInfo, both give
            ' Nothing. The array cell itself can also be Nothing, for example for Tbl_ServerKanri
            ' or for column 0 of the slip register.
            Dim IntStyle As Integer = GetStyleIndex(IntVal_TableNo, IntVal_KindNo)
            If IntStyle = -1 OrElse Cls_InputInfo Is Nothing Then
                Return Nothing
            End If
            ' The enum value is used directly as the first array index. The range check in
            ' GetStyleIndex keeps it between 0 and 21.
            Return Cls_InputInfo(IntVal_TableNo, IntStyle)
        End Get
    End Property

    ''' <summary>項目毎のテキストボックス／チェックボックス番号（なければ Nothing）</summary>
    Public Function TableCtrlIndex(ByVal IntVal_TableNo As NSDSystemTable.TableNo, ByVal IntVal_KindNo As Integer) As NSDSystemTableWrite.NSDTableItemIndexInfo
        ' This uses the same slot rules as Item, so the index table and the item table for a
        ' register and kind are always built and looked up as a pair.
        Dim IntStyle As Integer = GetStyleIndex(IntVal_TableNo, IntVal_KindNo)
        If IntStyle = -1 OrElse Cls_CtrlIndex Is Nothing Then
            Return Nothing
        End If
        ' Within one register and kind, the text box positions and the check box positions each
        ' count up from 0 independently.
        Return Cls_CtrlIndex(IntVal_TableNo, IntStyle)
    End Function

    ''' <summary>
    ''' 項目表の大きさ。Style_All は最後の行番号（項目表がなければ -1）、その他はコントロールの数。
    ''' </summary>
    Public Function GetTableFieldMaxCount(ByVal IntVal_TableNo As NSDSystemTable.TableNo, ByVal IntVal_KindNo As Integer, ByVal IntVal_MaxStyle As NSDSystemTableWrite.NSD_MAX_INDEX_STYLE) As Integer
        ' The table is looked up through Item, so an unknown register or kind, or tables that are
        ' not built yet, give -1 for Style_All and 0 for both count styles.
        Dim ClsInfo As NSDSystemTableWrite.NSDTableItemInputInfo = Item(IntVal_TableNo, IntVal_KindNo)
        If IntVal_MaxStyle = NSD_MAX_INDEX_STYLE.Style_All Then
            If ClsInfo Is Nothing Then
                Return -1
            End If
            ' If Init_InputInfo has not run, this gives -1. Init_DenpyouMoveInfo then builds an
            ' empty move list, because AddMoveRange(…, 0, -1) adds nothing.
            Return ClsInfo.Items.Length - 1
        End If

        ' The two counts are worked out by scanning the table rather than being stored. For
        ' example, slip type 2 rows 18 to 39 are 22 check boxes.
        Dim IntCount As Integer = 0
        If ClsInfo IsNot Nothing Then
            For Each ClsEntry As NSDSystemTableWrite.NSDTableItemInputInfo_Entry In ClsInfo.Items
                Select Case IntVal_MaxStyle
                    Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                        If ClsEntry.Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_TextBox Then IntCount += 1
                    Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                        If ClsEntry.Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox Then IntCount += 1
                End Select
            Next
        End If
        Return IntCount
    End Function

    ''' <summary>
    ''' 項目のフィールド名。ClsRef_FieldInfo にコントロールの種類と読み飛ばしグループを返す（項目がなければ Nothing）。
    ''' </summary>
    Public Function GetTableFieldName(ByVal IntVal_TableNo As NSDSystemTable.TableNo, ByVal IntVal_FieldNo As Integer, ByRef ClsRef_FieldInfo As NSDSystemTableWrite.NSD_PG_TableFieldInfo, ByVal IntVal_KindNo As Integer) As String
        ' The output is cleared first, so on every failure path the caller gets Nothing for both
        ' the name and the info.
        ClsRef_FieldInfo = Nothing
        Dim ClsInfo As NSDSystemTableWrite.NSDTableItemInputInfo = Item(IntVal_TableNo, IntVal_KindNo)
        ' Row numbers outside 0 to Items.Length-1 are rejected here instead of raising an
        ' exception. For example, row 48 of slip type 1 (which has rows 0 to 47) returns Nothing.
        If ClsInfo Is Nothing OrElse IntVal_FieldNo < 0 OrElse IntVal_FieldNo >= ClsInfo.Items.Length Then
            Return Nothing
        End If
        ' A new info object is made on each call, so callers may keep or change it without
        ' affecting the table row.
        With ClsInfo.Items(IntVal_FieldNo)
            ClsRef_FieldInfo = New NSDSystemTableWrite.NSD_PG_TableFieldInfo
            ClsRef_FieldInfo.Int_ControlKind = .Int_ControlKind
            ClsRef_FieldInfo.Int_SkipGroupNo = .Int_SkipGroupNo
            Return .Str_FieldName
        End With
    End Function

    ''' <summary>項目のフィールド名（マスタの関連項目は伝票種類 -1 で呼ばれる）</summary>
    Public Function GetTableFieldName(ByVal IntVal_TableNo As NSDSystemTable.TableNo, ByVal IntVal_FieldNo As Integer, ByVal IntVal_KindNo As Integer) As String
        ' The info produced by the full overload is dropped. Only the field name, or Nothing,
        ' comes back.
        Dim ClsFieldInfo As NSDSystemTableWrite.NSD_PG_TableFieldInfo = Nothing
        Return GetTableFieldName(IntVal_TableNo, IntVal_FieldNo, ClsFieldInfo, IntVal_KindNo)
    End Function

    ''' <summary>台帳の番号（台帳一覧の中の位置、台帳でなければ -1）</summary>
    Public Function GetTableNoIndex(ByVal IntVal_TableNo As NSDSystemTable.TableNo, ByVal IntVal_KindNo As Integer) As Integer
        ' Only the range is checked. The kind number is ignored, and the position is simply the
        ' enum's numeric value, for example Tbl_Unit gives 15.
        If IntVal_TableNo < 0 OrElse IntVal_TableNo >= NSDSystemTable.TableNo.Tbl_MAX Then
            Return -1
        End If
        Return CInt(IntVal_TableNo)
    End Function

    ''' <summary>伝票種類（1～5）のカーソル移動順（なければ Nothing）</summary>
    Public Function DenpyouMoveInfo(ByVal IntVal_KindNo As Integer) As NSDControlMove.NSD_CM_MoveInfo_List
        ' Slot 0 of Cls_MoveInfo is never filled, so only types 1 to 5 are accepted. Before
        ' Init_DenpyouMoveInfo has run, the result is Nothing.
        If Cls_MoveInfo Is Nothing OrElse IntVal_KindNo < 1 OrElse IntVal_KindNo > CstIntCls_DenpyouStyleMax Then
            Return Nothing
        End If
        ' The caller gets the stored list object itself, not a copy.
        Return Cls_MoveInfo(IntVal_KindNo)
    End Function
#End Region

#Region "項目表の作成"
    '**************************************************************
    '機能） 全台帳・全伝票種類の項目表を作成する
    '引数） 未使用（SFrm_Main.FormLoad.vb の起動時に (Nothing, -1, -1)）
    '**************************************************************
    Public Sub Init_InputInfo(ByVal ObjVal_Owner As Object, ByVal IntVal_TableNo As Integer, ByVal IntVal_KindNo As Integer)
        Try
            ' ReDim without Preserve throws away any tables from an earlier call, so calling this
            ' again rebuilds everything. The arrays have 22 registers by 6 columns: column 0 is
            ' for the master registers and columns 1 to 5 are for slip types.
            ReDim Cls_InputInfo(NSDSystemTable.TableNo.Tbl_MAX - 1, CstIntCls_DenpyouStyleMax)
            ReDim Cls_CtrlIndex(NSDSystemTable.TableNo.Tbl_MAX - 1, CstIntCls_DenpyouStyleMax)
            ' Every (register, column) pair is tried. GetTableItemList returns Nothing for the
            ' pairs with no table, and those cells stay Nothing.
            For IntTable As Integer = 0 To NSDSystemTable.TableNo.Tbl_MAX - 1
                For IntStyle As Integer = 0 To CstIntCls_DenpyouStyleMax
                    ' Pairs left empty include column 0 of the slip register, columns 1 to 5 of
                    ' every other register, and both management registers in every column.
                    Dim ClsList As ArrayList = GetTableItemList(CType(IntTable, NSDSystemTable.TableNo), IntStyle)
                    If ClsList Is Nothing Then Continue For

                    Dim ClsInput As New NSDSystemTableWrite.NSDTableItemInputInfo
                    ' ToArray with the entry type makes a strongly typed array. Anything in the
                    ' list that is not an Entry would make this conversion throw.
                    ClsInput.Items = CType(ClsList.ToArray(GetType(NSDSystemTableWrite.NSDTableItemInputInfo_Entry)), NSDSystemTableWrite.NSDTableItemInputInfo_Entry())
                    'テキストボックス、チェックボックスそれぞれ行番号順に 0 から
                    Dim ClsIndex As New NSDSystemTableWrite.NSDTableItemIndexInfo
                    ' The index array has one slot per row, so it lines up with ClsInput.Items
                    ' position by position.
                    ReDim ClsIndex.Items(ClsInput.Items.Length - 1)
                    Dim IntTextCount As Integer = 0
                    Dim IntCheckCount As Integer = 0
                    For IntRow As Integer = 0 To ClsInput.Items.Length - 1
                        ' Text boxes and check boxes are numbered separately in row order. For
                        ' example, in slip type 2, row 18 becomes check box 0, row 39 becomes
                        ' check box 21, row 40 becomes text box 18, row 41 becomes check box 22
                        ' and row 42 becomes text box 19.
                        If ClsInput.Items(IntRow).Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox Then
                            ClsIndex.Items(IntRow) = IntCheckCount
                            IntCheckCount += 1
                        Else
                            ClsIndex.Items(IntRow) = IntTextCount
                            IntTextCount += 1
                        End If
                    Next
                    ' Both tables for a pair are stored together after they are fully built. If an
                    ' exception escapes to the Catch below, later pairs are left as Nothing and
                    ' the earlier ones stay filled.
                    Cls_InputInfo(IntTable, IntStyle) = ClsInput
                    Cls_CtrlIndex(IntTable, IntStyle) = ClsIndex
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub

    '**************************************************************
    '機能） 全伝票種類のカーソル移動順を作成する（項目表の作成後）
    '引数） 未使用（SFrm_Main.FormLoad.vb の起動時に (Nothing, -1, False)）
    '**************************************************************
    Public Sub Init_DenpyouMoveInfo(ByVal ObjVal_Owner As Object, ByVal IntVal_KindNo As Integer, ByVal BlnVal_Reset As Boolean)
        Try
            ' This has 6 slots so that the slip type can be used as the index. Slot 0 stays
            ' Nothing.
            ReDim Cls_MoveInfo(CstIntCls_DenpyouStyleMax)
            For IntStyle As Integer = 1 To CstIntCls_DenpyouStyleMax
                ' This needs the slip item tables from Init_InputInfo. Without them IntLast is -1
                ' and every type gets an empty move list.
                Dim IntLast As Integer = GetTableFieldMaxCount(NSDSystemTable.TableNo.Tbl_Denpyou, IntStyle, NSD_MAX_INDEX_STYLE.Style_All)
                Dim ClsList As New ArrayList
                ' Only type 2 has a move order that differs from row order. Its rows 140 to 145
                ' were added to the table after row 139, but they sit elsewhere on the screen.
                Select Case IntStyle
                    Case 2
                        '伝票様式（145）は交付欄の最後、7440 廃水銀等（140）は 7430 の次、
                        '水銀使用製品産業廃棄物等（141～144）は備考・通信欄の次（画面の並び）
                        Call AddMoveRange(ClsList, 0, 5)
                        ' Together the seven ranges cover rows 0 to 145, each exactly once: 6 + 1
                        ' + 56 + 1 + 22 + 4 + 56 = 146 rows. Adding a row to type 2 means adding
                        ' it to one of these ranges, otherwise Enter never reaches it.
                        Call AddMoveRange(ClsList, 145, 145)
                        Call AddMoveRange(ClsList, 6, 61)
                        Call AddMoveRange(ClsList, 140, 140)
                        Call AddMoveRange(ClsList, 62, 83)
                        Call AddMoveRange(ClsList, 141, 144)
                        Call AddMoveRange(ClsList, 84, 139)
                    ' For types 1, 3, 4 and 5 the cursor visits 0 to IntLast in row order, for
                    ' example rows 0 to 203 for type 4.
                    Case Else
                        '行番号順（画面の並び。種類３・４の InitControl_* はこの位置でタブページを切り替える）
                        Call AddMoveRange(ClsList, 0, IntLast)
                End Select

                ' The list keeps the order rows were added, and that order is the order the cursor
                ' moves in.
                Dim ClsMove As New NSDControlMove.NSD_CM_MoveInfo_List
                ' As in Init_InputInfo, ToArray with the element type makes a typed array of move
                ' entries.
                ClsMove.List = CType(ClsList.ToArray(GetType(NSDControlMove.NSD_CM_MoveInfo)), NSDControlMove.NSD_CM_MoveInfo())
                Cls_MoveInfo(IntStyle) = ClsMove
            Next
        Catch ex As Exception

        End Try
    End Sub

    'カーソル移動順に行番号 IntVal_From～IntVal_To を追加する（Enter で次の項目へ）
    Private Sub AddMoveRange(ByVal ClsRef_List As ArrayList, ByVal IntVal_From As Integer, ByVal IntVal_To As Integer)
        ' The range includes both ends, and nothing is added when IntVal_From is greater than
        ' IntVal_To.
        For IntRow As Integer = IntVal_From To IntVal_To
            Dim ClsMove As New NSDControlMove.NSD_CM_MoveInfo
            ClsMove.IntCls_IndexNo = IntRow
            ' Each entry says to move one step forward in the list, so Enter goes to the next
            ' entry in the order built above.
            ClsMove.IntCls_AfterMoveCount = 1
            ClsRef_List.Add(ClsMove)
        Next
    End Sub

    '**************************************************************
    '機能） 台帳・伝票種類の項目表の行（項目表がなければ Nothing）
    '**************************************************************
    Private Function GetTableItemList(ByVal IntVal_TableNo As NSDSystemTable.TableNo, ByVal IntVal_StyleIndex As Integer) As ArrayList
        ' Slip tables are chosen by type 1 to 5. Any other value for the slip register, including
        ' column 0, gives Nothing.
        If IntVal_TableNo = NSDSystemTable.TableNo.Tbl_Denpyou Then
            Select Case IntVal_StyleIndex
                Case 1
                    Return InitItem_ManifestWastes()
                Case 2
                    Return InitItem_Manifest_IndustrialWaste_A_Nonstop()
                Case 3
                    Return InitItem_Manifest_IndustrialWaste_A_Transshipment()
                Case 4
                    Return InitItem_Manifest_IndustrialWaste_Construction_Relation_Waste()
                Case 5
                    Return InitItem_ManifestClericalWastes()
            End Select
            Return Nothing
        End If
        ' Master tables exist only in column 0. This keeps columns 1 to 5 of non-slip registers
        ' empty.
        If IntVal_StyleIndex <> 0 Then
            Return Nothing
        End If
        ' InitItem_Master itself returns Nothing for the two management registers and for the slip
        ' register.
        Return InitItem_Master(IntVal_TableNo)
    End Function

    'テキストボックスの行
    Private Sub AddText(ByVal ClsRef_List As ArrayList, ByVal StrVal_FieldName As String, ByVal StrVal_Name As String, ByVal IntVal_IMEMode As ImeMode,
                        Optional ByVal IntVal_GroupNo As Integer = -1,
                        Optional ByVal IntVal_LinkTableNo As NSDSystemTable.TableNo = NSDSystemTable.TableNo.Tbl_ServerKanri,
                        Optional ByVal StrVal_LinkFieldNo As String = Nothing,
                        Optional ByVal IntVal_LinkSelectStyle As NSD_FIELDINFO_LINK_SELECT_STYLE = NSD_FIELDINFO_LINK_SELECT_STYLE.STYLE_CHANGE)
        ' Each call makes a new row and adds it to the end of the list, so the order of calls
        ' fixes the row numbers.
        Dim ClsEntry As New NSDSystemTableWrite.NSDTableItemInputInfo_Entry
        With ClsEntry
            .Str_Name = StrVal_Name
            .Str_FieldName = StrVal_FieldName
            .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_TextBox
            .Txt_IMEMode = IntVal_IMEMode
            .Int_GroupNo = IntVal_GroupNo
            ' Without a link, the related register defaults to Tbl_ServerKanri, the link string is
            ' Nothing and the group is -1. Rows without a link all keep these defaults.
            .Int_LinkTableNo = IntVal_LinkTableNo
            .Str_LinkFieldNo = StrVal_LinkFieldNo
            .Int_LinkSelectStyle = IntVal_LinkSelectStyle
        End With
        ClsRef_List.Add(ClsEntry)
    End Sub

    'チェックボックスの行
    Private Sub AddCheck(ByVal ClsRef_List As ArrayList, ByVal StrVal_FieldName As String, ByVal StrVal_Name As String)
        ' A check box row keeps the Entry defaults for everything else: no group, no link, not
        ' required.
        Dim ClsEntry As New NSDSystemTableWrite.NSDTableItemInputInfo_Entry
        With ClsEntry
            .Str_Name = StrVal_Name
            .Str_FieldName = StrVal_FieldName
            .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_CheckBox
        End With
        ClsRef_List.Add(ClsEntry)
    End Sub

    'コンボボックスの値を数字で入力するテキストボックスの行
    Private Sub AddCombo(ByVal ClsRef_List As ArrayList, ByVal StrVal_FieldName As String, ByVal StrVal_Name As String, Optional ByVal StrVal_InitValue As String = Nothing)
        ' A combo value row is a text box that accepts digits only. Its IME is disabled and it is
        ' flagged so the screen treats the digit as the combo box value.
        Dim ClsEntry As New NSDSystemTableWrite.NSDTableItemInputInfo_Entry
        With ClsEntry
            .Str_Name = StrVal_Name
            .Str_FieldName = StrVal_FieldName
            .Int_ControlKind = NSD_INPUT_CONTROL_KIND.Kind_TextBox
            ' With Number_Null_Equal_Zero as the input style, the value is entered as a number
            ' only.
            .Txt_InputString = NSDTextBox.INPUT_STRING.Number_Null_Equal_Zero
            .Txt_IMEMode = ImeMode.Disable
            .Int_Specially_InputStyle = NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue
            ' Only the type 2 slip style row 145 passes a start value here ("1"). Every other
            ' combo row leaves it Nothing.
            .Str_InitValue = StrVal_InitValue
        End With
        ClsRef_List.Add(ClsEntry)
    End Sub

    'マスタのコードの行（必須入力）
    Private Sub AddCode(ByVal ClsRef_List As ArrayList, ByVal StrVal_FieldName As String, ByVal StrVal_Name As String)
        ' The code row is a normal text box with the IME disabled, no group and no link.
        Call AddText(ClsRef_List, StrVal_FieldName, StrVal_Name, ImeMode.Disable)
        ' AddText has just added this row, so it is the last element of the list. Marking it here
        ' makes row 0 of every master table required.
        CType(ClsRef_List(ClsRef_List.Count - 1), NSDSystemTableWrite.NSDTableItemInputInfo_Entry).Int_NecessaryInput = NSD_NecessaryInput_Style.Style_ON
    End Sub
#End Region

#Region "伝票の項目表"
    '**************************************************************
    '機能） 伝票種類 1 一般廃棄物管理票（SFrm_Main.WastesControlInit.vb InitControl_ManifestWastes）
    '**************************************************************
    Private Function InitItem_ManifestWastes() As ArrayList
        ' The builder returns a list even when an exception occurs part way. The rows added so far
        ' are kept, and later row numbers would then be missing.
        Dim ClsWk_List As New ArrayList
        Try
            ' The trailing numbers are row positions. Each one must equal the count of calls above
            ' it, because that position is the item number used by links and by the screen setup
            ' code.
            Call AddText(ClsWk_List, "Str_JisyaDenpyouNo", "自社伝票№", ImeMode.Disable)                                  '0
            Call AddText(ClsWk_List, "Date_GrantDay", "作成日", ImeMode.Disable)                                         '1
            Call AddText(ClsWk_List, "Str_CreateTime", "作成時間", ImeMode.Disable)                                       '2
            Call AddText(ClsWk_List, "Str_ReferenceNo", "発行番号", ImeMode.Disable)                                      '3
            ' Rows 4 to 9 share group 1 and all link to Tbl_PBInfo, so picking one business record
            ' fills all six rows. Each row takes the master row named in its link string, for
            ' example "0" takes the code and "3" takes the postal code.
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_Code", "事業者№", ImeMode.Disable, 1, TableNo.Tbl_PBInfo, "0") '4
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_ZipCode", "事業者 郵便番号", ImeMode.Disable, 1, TableNo.Tbl_PBInfo, "3") '5
            ' "4+5" joins master rows 4 and 5 (Str_Address1 and Str_Address2) into this one
            ' address box.
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_Address", "事業者 住所", ImeMode.Hiragana, 1, TableNo.Tbl_PBInfo, "4+5") '6
            Call AddText(ClsWk_List, "Str_Entrepreneur_Name", "事業者名", ImeMode.Hiragana, 1, TableNo.Tbl_PBInfo, "1")   '7
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_TypeOfIndustry", "事業者 業種", ImeMode.Hiragana, 1, TableNo.Tbl_PBInfo, "7") '8
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_TelNo", "事業者 電話番号", ImeMode.Disable, 1, TableNo.Tbl_PBInfo, "6") '9
            ' Rows 10 to 15 use group 2, which is a second Tbl_PBInfo record separate from group
            ' 1. The discharge place and the business can therefore come from different master
            ' records.
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_Place_Code", "排出場所№", ImeMode.Disable, 2, TableNo.Tbl_PBInfo, "0") '10
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_Place_No", "排出場所番号", ImeMode.Disable, 2, TableNo.Tbl_PBInfo, "8") '11
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_Place_Address1", "排出場所住所", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "4") '12
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_Place_Address2", "排出場所住所(2行目)", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "5") '13
            Call AddText(ClsWk_List, "Str_Office_Name", "排出場所名称", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "1")       '14
            Call AddText(ClsWk_List, "Str_Office_Name2", "排出場所名称(2行目)", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "2") '15
            ' Group 3 reads the Tbl_Tantousya master. "2" is Str_Affiliation, "1" is Str_Name and
            ' "3" is Str_TelNo, following that table's row numbers.
            Call AddText(ClsWk_List, "Str_Create_Code", "伝票作成者 担当者№", ImeMode.Disable, 3, TableNo.Tbl_Tantousya, "0") '16
            Call AddText(ClsWk_List, "Str_Create_Affiliation", "伝票作成者 所属", ImeMode.Hiragana, 3, TableNo.Tbl_Tantousya, "2") '17
            Call AddText(ClsWk_List, "Str_Tantousya_Name", "伝票作成者 氏名", ImeMode.Hiragana, 3, TableNo.Tbl_Tantousya, "1") '18
            Call AddText(ClsWk_List, "Str_Create_TelNo", "伝票作成者 電話番号", ImeMode.Disable, 3, TableNo.Tbl_Tantousya, "3") '19
            Call AddText(ClsWk_List, "Date_SealOfApproval_MonthDay", "検印日", ImeMode.Disable)                          '20
            Call AddText(ClsWk_List, "Str_KitchenWaste_Quantity", "01 厨芥", ImeMode.Disable)                           '21
            Call AddText(ClsWk_List, "Str_Wastepaper_Quantity", "02 紙くず", ImeMode.Disable)                            '22
            Call AddText(ClsWk_List, "Str_TreeWaste_Quantity", "03 木くず", ImeMode.Disable)                             '23
            Call AddText(ClsWk_List, "Str_FiberWaste_Quantity", "04 繊維くず", ImeMode.Disable)                           '24
            Call AddText(ClsWk_List, "Str_IncinerationResidualAsh_Quantity", "05 焼却残灰", ImeMode.Disable)              '25
            Call AddText(ClsWk_List, "Str_RoadParkGarbage_Quantity", "06 道路公園ごみ", ImeMode.Disable)                    '26
            Call AddText(ClsWk_List, "Str_SisaFusa_Quantity", "07 しさ、ふさ", ImeMode.Disable)                            '27
            Call AddText(ClsWk_List, "Str_08_Quantity", "08 種類", ImeMode.Hiragana)                                    '28
            Call AddText(ClsWk_List, "Str_08_Quantity_Value", "08 量", ImeMode.Disable)                                '29
            Call AddText(ClsWk_List, "Str_09_Quantity", "09 種類", ImeMode.Hiragana)                                    '30
            Call AddText(ClsWk_List, "Str_09_Quantity_Value", "09 量", ImeMode.Disable)                                '31
            Call AddText(ClsWk_List, "Str_10_Quantity", "10 種類", ImeMode.Hiragana)                                    '32
            Call AddText(ClsWk_List, "Str_10_Quantity_Value", "10 量", ImeMode.Disable)                                '33
            Call AddText(ClsWk_List, "Str_Total_Quantity", "全体量", ImeMode.Disable)                                    '34
            ' Group 4 is the carrier, taken from Tbl_PBInfo again. Rows 40 and 41 read master rows
            ' 9 and 10, the licence and registration numbers, which the earlier groups do not use.
            Call AddText(ClsWk_List, "Str_Collection_Code", "収集・運搬業者 業者№", ImeMode.Disable, 4, TableNo.Tbl_PBInfo, "0") '35
            Call AddText(ClsWk_List, "Str_Collection_ZipNo", "収集・運搬業者 郵便番号", ImeMode.Disable, 4, TableNo.Tbl_PBInfo, "3") '36
            Call AddText(ClsWk_List, "Str_Collection_Addres", "収集・運搬業者 住所", ImeMode.Hiragana, 4, TableNo.Tbl_PBInfo, "4+5") '37
            Call AddText(ClsWk_List, "Str_Collection_Name", "収集・運搬業者 業者名", ImeMode.Hiragana, 4, TableNo.Tbl_PBInfo, "1") '38
            Call AddText(ClsWk_List, "Str_Collection_TelNo", "収集・運搬業者 電話番号", ImeMode.Disable, 4, TableNo.Tbl_PBInfo, "6") '39
            Call AddText(ClsWk_List, "Str_Collection_No", "収集・運搬業者 業者番号", ImeMode.Disable, 4, TableNo.Tbl_PBInfo, "9") '40
            Call AddText(ClsWk_List, "Str_Collection_CarryingIn_No", "持込み事業者登録番号", ImeMode.Disable, 4, TableNo.Tbl_PBInfo, "10") '41
            ' This row alone forms group 5 and takes only the name (row 1) from Tbl_Tantousya.
            Call AddText(ClsWk_List, "Str_Collection_Driver", "運転者名", ImeMode.Hiragana, 5, TableNo.Tbl_Tantousya, "1") '42
            ' Rows 43 and 45 share group 6 and read Tbl_Syaryou rows 2 (car number) and 4
            ' (weight). Row 44 between them is a combo row, which has no group, so choosing a
            ' vehicle leaves it unchanged.
            Call AddText(ClsWk_List, "Str_Collection_CarNo", "車両番号", ImeMode.Disable, 6, TableNo.Tbl_Syaryou, "2")    '43
            Call AddCombo(ClsWk_List, "Int_Collection_CarStyle", "車種")                                                '44
            Call AddText(ClsWk_List, "Str_Car_Quantity", "車両重量", ImeMode.Disable, 6, TableNo.Tbl_Syaryou, "4")        '45
            Call AddCombo(ClsWk_List, "Int_Collection_TransshipmentNo", "積替・保管")                                      '46
            Call AddText(ClsWk_List, "Date_Receipt_MonthDay", "受領日", ImeMode.Disable)                                 '47
        Catch ex As Exception

        End Try
        ' Slip type 1 ends with 48 rows, 0 to 47, all of them text boxes.
        Return ClsWk_List
    End Function

    '**************************************************************
    '機能） 伝票種類 2 産業廃棄物管理票 A票 直行用（SFrm_Main.NonstopControlInit.vb）。行 145 は旧様式(0)／新様式(1)
    '**************************************************************
    Private Function InitItem_Manifest_IndustrialWaste_A_Nonstop() As ArrayList
        ' Group numbers start again at 1 in each slip builder, so a group number only means
        ' something within one slip type.
        Dim ClsWk_List As New ArrayList
        Try
            Call AddText(ClsWk_List, "Str_JisyaDenpyouNo", "自社伝票№", ImeMode.Disable)                                  '0
            Call AddText(ClsWk_List, "Date_GrantDay", "交付 日付", ImeMode.Disable)                                       '1
            Call AddText(ClsWk_List, "Str_GrantNo", "交付番号", ImeMode.Disable)                                          '2
            Call AddText(ClsWk_List, "Str_ReferenceNo", "整理番号", ImeMode.Disable)                                      '3
            Call AddText(ClsWk_List, "Str_Tantousya_Code", "交付担当者 担当者№", ImeMode.Disable, 1, TableNo.Tbl_Tantousya, "0") '4
            Call AddText(ClsWk_List, "Str_Tantousya_Name", "交付担当者", ImeMode.Hiragana, 1, TableNo.Tbl_Tantousya, "1")  '5
            Call AddText(ClsWk_List, "Str_Entrepreneur_Code", "事業者 №", ImeMode.Disable, 2, TableNo.Tbl_PBInfo, "0")   '6
            Call AddText(ClsWk_List, "Str_Entrepreneur_Name", "事業者 氏名又は名称", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "1") '7
            Call AddText(ClsWk_List, "Str_Entrepreneur_ZipCode", "事業者 郵便番号", ImeMode.Disable, 2, TableNo.Tbl_PBInfo, "3") '8
            Call AddText(ClsWk_List, "Str_Entrepreneur_TelNo", "事業者 電話番号", ImeMode.Disable, 2, TableNo.Tbl_PBInfo, "6") '9
            Call AddText(ClsWk_List, "Str_Entrepreneur_Address1", "事業者 住所", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "4") '10
            Call AddText(ClsWk_List, "Str_Entrepreneur_Address2", "事業者 住所(2行目)", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "5") '11
            Call AddText(ClsWk_List, "Str_Office_Code", "事業場 №", ImeMode.Disable, 3, TableNo.Tbl_PBInfo, "0")         '12
            Call AddText(ClsWk_List, "Str_Office_Name", "事業場 氏名又は名称", ImeMode.Hiragana, 3, TableNo.Tbl_PBInfo, "1")   '13
            Call AddText(ClsWk_List, "Str_Office_ZipCode", "事業場 郵便番号", ImeMode.Disable, 3, TableNo.Tbl_PBInfo, "3")   '14
            Call AddText(ClsWk_List, "Str_Office_TelNo", "事業場 電話番号", ImeMode.Disable, 3, TableNo.Tbl_PBInfo, "6")     '15
            Call AddText(ClsWk_List, "Str_Office_Address1", "事業場 住所", ImeMode.Hiragana, 3, TableNo.Tbl_PBInfo, "4")   '16
            Call AddText(ClsWk_List, "Str_Office_Address2", "事業場 住所(2行目)", ImeMode.Hiragana, 3, TableNo.Tbl_PBInfo, "5") '17
            ' Rows 18 to 39 are check boxes only. Because text boxes and check boxes are counted
            ' separately, row 40 is text box 18 even though it follows 22 check boxes.
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind_ALL_1", "種類(普通の産業廃棄物)")                               '18
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_0100", "0100 燃えがら")                                  '19
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_0200", "0200 汚泥")                                    '20
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_0300", "0300 廃油")                                    '21
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_0400", "0400 廃酸")                                    '22
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_0500", "0500 廃アルカリ")                                 '23
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_0600", "0600 廃プラスチック類")                              '24
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_0700", "0700 紙くず")                                   '25
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_0800", "0800 木くず")                                   '26
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_0900", "0900 繊維くず")                                  '27
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_1000", "1000 動植物性残さ")                                '28
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_1100", "1100 ゴムくず")                                  '29
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_1200", "1200 金属くず")                                  '30
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_1300", "1300 ガラス・コンクリート・陶磁器くず")                      '31
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_1400", "1400 鉱さい")                                   '32
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_1500", "1500 がれき類")                                  '33
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_1600", "1600 家畜のふん尿")                                '34
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_1700", "1700 家畜の死体")                                 '35
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_1800", "1800 ばいじん")                                  '36
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_1900", "1900 13号廃棄物")                                '37
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_4000", "4000 動物系固形不要物")                              '38
            ' The extra items alternate between a check box and its name text box, so their two
            ' control counters move forward in turn.
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_Space1", "普通の産業廃棄物 追加項目1")                           '39
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Kind1_Space1_Name", "普通の産業廃棄物 追加項目1 名称", ImeMode.Hiragana)  '40
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind1_Space2", "普通の産業廃棄物 追加項目2")                           '41
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Kind1_Space2_Name", "普通の産業廃棄物 追加項目2 名称", ImeMode.Hiragana)  '42
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind_ALL_2", "種類(特別管理産業廃棄物)")                              '43
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7000", "7000 引火性廃油")                                 '44
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7010", "7010 引火性廃油(有害)")                             '45
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7100", "7100 強酸")                                    '46
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7110", "7110 強酸(有害)")                                '47
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7200", "7200 強アルカリ")                                 '48
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7210", "7210 強アルカリ(有害)")                             '49
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7300", "7300 感染性廃棄物")                                '50
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7410", "7410 PCB等")                                  '51
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7421", "7421 廃石綿等")                                  '52
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7422", "7422 指定下水汚泥")                                '53
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7423", "7423 鉱さい(有害)")                               '54
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7424", "7424 燃えがら(有害)")                              '55
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7425", "7425 廃油(有害)")                                '56
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7426", "7426 汚泥(有害)")                                '57
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7427", "7427 廃酸(有害)")                                '58
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7428", "7428 廃アルカリ(有害)")                             '59
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7429", "7429 ばいじん(有害)")                              '60
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7430", "7430 13号廃棄物(有害)")                            '61
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_Space1", "特別管理産業廃棄物 追加項目1")                          '62
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Kind2_Space1_Name", "特別管理産業廃棄物 追加項目1 名称", ImeMode.Hiragana) '63
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_Space2", "特別管理産業廃棄物 追加項目2")                          '64
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Kind2_Space2_Name", "特別管理産業廃棄物 追加項目2 名称", ImeMode.Hiragana) '65
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_Space3", "特別管理産業廃棄物 追加項目3")                          '66
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Kind2_Space3_Name", "特別管理産業廃棄物 追加項目3 名称", ImeMode.Hiragana) '67
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_Space4", "特別管理産業廃棄物 追加項目4")                          '68
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Kind2_Space4_Name", "特別管理産業廃棄物 追加項目4 名称", ImeMode.Hiragana) '69
            ' The unit link adds the Tbl_Unit name (row 1) after the quantity already typed
            ' instead of replacing it. The second line, row 71, has no link.
            Call AddText(ClsWk_List, "Str_Kind_Suu1", "数量(及び単位)", ImeMode.Disable, 4, TableNo.Tbl_Unit, "1", NSD_FIELDINFO_LINK_SELECT_STYLE.STYLE_ADD_Unit) '70
            Call AddText(ClsWk_List, "Str_Kind_Suu2", "数量(及び単位)(2行目)", ImeMode.Disable)                               '71
            ' Groups 5 to 9 each link a single row to its own master (packing, waste name, toxic
            ' substance, disposal method, remarks), always reading master row 1.
            Call AddText(ClsWk_List, "Str_Kind_Nisugata1", "荷姿", ImeMode.Hiragana, 5, TableNo.Tbl_Nisugata, "1")      '72
            Call AddText(ClsWk_List, "Str_Kind_Nisugata2", "荷姿(2行目)", ImeMode.Hiragana)                               '73
            Call AddText(ClsWk_List, "Str_Kind_SangyouHaikibutu_Name", "産業廃棄物の名称", ImeMode.Hiragana, 6, TableNo.Tbl_HaikibutuName, "1") '74
            ' Strike-through check boxes such as this one sit between linked rows but never belong
            ' to a group.
            Call AddCheck(ClsWk_List, "Bln_Kind_YuugaiBussitu_Syasen", "有害物質等の斜線")                                    '75
            Call AddText(ClsWk_List, "Str_Kind_YuugaiBussitu1", "有害物質等", ImeMode.Hiragana, 7, TableNo.Tbl_ToxicSubstance, "1") '76
            Call AddText(ClsWk_List, "Str_Kind_YuugaiBussitu2", "有害物質等(2行目)", ImeMode.Hiragana)                       '77
            Call AddText(ClsWk_List, "Str_Kind_SyobunHouhou1", "処分方法", ImeMode.Hiragana, 8, TableNo.Tbl_DisposalMethod, "1") '78
            Call AddText(ClsWk_List, "Str_Kind_SyobunHouhou2", "処分方法(2行目)", ImeMode.Hiragana)                         '79
            Call AddCheck(ClsWk_List, "Bln_Kind_Bikou_Syasen", "備考・通信欄の斜線")                                           '80
            Call AddText(ClsWk_List, "Str_Kind_Bikou1", "備考・通信欄", ImeMode.Hiragana, 9, TableNo.Tbl_Bikou, "1")        '81
            Call AddText(ClsWk_List, "Str_Kind_Bikou2", "備考・通信欄(2行目)", ImeMode.Hiragana)                              '82
            Call AddText(ClsWk_List, "Str_Kind_Bikou3", "備考・通信欄(3行目)", ImeMode.Hiragana)                              '83
            Call AddCheck(ClsWk_List, "Bln_IntermediateTreatmentIndustrialWaste_Check1", "中間処理産業廃棄物 帳簿記載のとおり")        '84
            Call AddCheck(ClsWk_List, "Bln_IntermediateTreatmentIndustrialWaste_Check2", "中間処理産業廃棄物 当欄記載のとおり")        '85
            Call AddCheck(ClsWk_List, "Bln_IntermediateTreatmentIndustrialWaste_Syasen", "中間処理産業廃棄物の斜線")              '86
            ' Row 87 takes only the name (row 1) from a Tbl_PBInfo record in group 10. The next
            ' row, the issue number, has no link.
            Call AddText(ClsWk_List, "Str_IntermediateTreatmentIndustrialWaste_Name1", "中間処理産業廃棄物 名称", ImeMode.Hiragana, 10, TableNo.Tbl_PBInfo, "1") '87
            Call AddText(ClsWk_List, "Str_IntermediateTreatmentIndustrialWaste_Name2", "中間処理産業廃棄物 交付番号", ImeMode.Hiragana) '88
            Call AddCheck(ClsWk_List, "Bln_PlaceFinalDisposal_Check1", "最終処分の場所 委託契約書記載のとおり")                         '89
            Call AddCheck(ClsWk_List, "Bln_PlaceFinalDisposal_Check2", "最終処分の場所 当欄記載のとおり")                            '90
            ' Group 11 gives this location block "4+5" as a single address box, while the trustee
            ' blocks from group 12 onward use separate address rows 4 and 5.
            Call AddText(ClsWk_List, "Str_PlaceFinalDisposal_Code", "最終処分の場所 場所№", ImeMode.Disable, 11, TableNo.Tbl_PBInfo, "0") '91
            Call AddText(ClsWk_List, "Str_PlaceFinalDisposal_Name", "最終処分の場所 名称", ImeMode.Hiragana, 11, TableNo.Tbl_PBInfo, "1") '92
            Call AddText(ClsWk_List, "Str_PlaceFinalDisposal_Address", "最終処分の場所 所在地", ImeMode.Hiragana, 11, TableNo.Tbl_PBInfo, "4+5") '93
            Call AddText(ClsWk_List, "Str_PlaceFinalDisposal_Tel", "最終処分の場所 電話番号", ImeMode.Disable, 11, TableNo.Tbl_PBInfo, "6") '94
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_Syasen", "運搬受託者の斜線")                                     '95
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Code", "運搬受託者 №", ImeMode.Disable, 12, TableNo.Tbl_PBInfo, "0") '96
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Name", "運搬受託者 氏名又は名称", ImeMode.Hiragana, 12, TableNo.Tbl_PBInfo, "1") '97
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_ZipCode", "運搬受託者 郵便番号", ImeMode.Disable, 12, TableNo.Tbl_PBInfo, "3") '98
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Tel", "運搬受託者 電話番号", ImeMode.Disable, 12, TableNo.Tbl_PBInfo, "6") '99
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Address1", "運搬受託者 住所", ImeMode.Hiragana, 12, TableNo.Tbl_PBInfo, "4") '100
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Address2", "運搬受託者 住所(2行目)", ImeMode.Hiragana, 12, TableNo.Tbl_PBInfo, "5") '101
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_Office_Syasen", "運搬先の事業場の斜線")                            '102
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_Code", "運搬先の事業場 №", ImeMode.Disable, 13, TableNo.Tbl_PBInfo, "0") '103
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_Name", "運搬先の事業場 氏名又は名称", ImeMode.Hiragana, 13, TableNo.Tbl_PBInfo, "1") '104
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_ZipCode", "運搬先の事業場 郵便番号", ImeMode.Disable, 13, TableNo.Tbl_PBInfo, "3") '105
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_Tel", "運搬先の事業場 電話番号", ImeMode.Disable, 13, TableNo.Tbl_PBInfo, "6") '106
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_Address1", "運搬先の事業場 住所", ImeMode.Hiragana, 13, TableNo.Tbl_PBInfo, "4") '107
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_Address2", "運搬先の事業場 住所(2行目)", ImeMode.Hiragana, 13, TableNo.Tbl_PBInfo, "5") '108
            Call AddCheck(ClsWk_List, "Bln_DisposalTrustee_Syasen", "処分受託者の斜線")                                       '109
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Code", "処分受託者 №", ImeMode.Disable, 14, TableNo.Tbl_PBInfo, "0") '110
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Name", "処分受託者 氏名又は名称", ImeMode.Hiragana, 14, TableNo.Tbl_PBInfo, "1") '111
            Call AddText(ClsWk_List, "Str_DisposalTrustee_ZipCode", "処分受託者 郵便番号", ImeMode.Disable, 14, TableNo.Tbl_PBInfo, "3") '112
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Tel", "処分受託者 電話番号", ImeMode.Disable, 14, TableNo.Tbl_PBInfo, "6") '113
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Address1", "処分受託者 住所", ImeMode.Hiragana, 14, TableNo.Tbl_PBInfo, "4") '114
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Address2", "処分受託者 住所(2行目)", ImeMode.Hiragana, 14, TableNo.Tbl_PBInfo, "5") '115
            Call AddCheck(ClsWk_List, "Bln_DisposalTrustee_Transshipment_Syasen", "積替え又は保管の斜線")                       '116
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Transshipment_Code", "積替え又は保管 №", ImeMode.Disable, 15, TableNo.Tbl_PBInfo, "0") '117
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Transshipment_Name", "積替え又は保管 氏名又は名称", ImeMode.Hiragana, 15, TableNo.Tbl_PBInfo, "1") '118
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Transshipment_ZipCode", "積替え又は保管 郵便番号", ImeMode.Disable, 15, TableNo.Tbl_PBInfo, "3") '119
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Transshipment_Tel", "積替え又は保管 電話番号", ImeMode.Disable, 15, TableNo.Tbl_PBInfo, "6") '120
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Transshipment_Address1", "積替え又は保管 住所", ImeMode.Hiragana, 15, TableNo.Tbl_PBInfo, "4") '121
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Transshipment_Address2", "積替え又は保管 住所(2行目)", ImeMode.Hiragana, 15, TableNo.Tbl_PBInfo, "5") '122
            Call AddCheck(ClsWk_List, "Bln_TrustOfConveyance_Syasen", "運搬の受託の斜線")                                     '123
            Call AddText(ClsWk_List, "Str_TrustOfConveyance_Name1", "運搬の受託 受託者の氏名又は名称", ImeMode.Hiragana, 16, TableNo.Tbl_PBInfo, "1") '124
            ' The two names in this block come from different registers: row 124 from Tbl_PBInfo
            ' in group 16 and row 125 from Tbl_Tantousya in group 17. Choosing one does not fill
            ' the other.
            Call AddText(ClsWk_List, "Str_TrustOfConveyance_Name2", "運搬の受託 運搬担当者の氏名", ImeMode.Hiragana, 17, TableNo.Tbl_Tantousya, "1") '125
            Call AddText(ClsWk_List, "Date_TrustOfConveyance_Day", "運搬終了年月日", ImeMode.Disable)                        '126
            Call AddText(ClsWk_List, "Str_TrustOfConveyance_Suu", "有価物拾集量", ImeMode.Disable)                          '127
            Call AddCheck(ClsWk_List, "Bln_CommissionOfDisposal_Syasen", "処分の受託の斜線")                                  '128
            Call AddText(ClsWk_List, "Str_CommissionOfDisposal_Name1", "処分の受託 受託者の氏名又は名称", ImeMode.Hiragana, 18, TableNo.Tbl_PBInfo, "1") '129
            Call AddText(ClsWk_List, "Str_CommissionOfDisposal_Name2", "処分の受託 処分担当者の氏名", ImeMode.Hiragana, 19, TableNo.Tbl_Tantousya, "1") '130
            Call AddText(ClsWk_List, "Date_CommissionOfDisposal_Day1", "処分終了年月日", ImeMode.Disable)                    '131
            Call AddText(ClsWk_List, "Date_CommissionOfDisposal_Day2", "最終処分終了年月日", ImeMode.Disable)                  '132
            Call AddText(ClsWk_List, "Str_PlaceWhichPerformedFinalDisposal_Code", "最終処分を行った場所 場所№", ImeMode.Disable, 20, TableNo.Tbl_PBInfo, "0") '133
            Call AddText(ClsWk_List, "Str_PlaceWhichPerformedFinalDisposal_Name", "最終処分を行った場所 名称", ImeMode.Hiragana, 20, TableNo.Tbl_PBInfo, "1") '134
            Call AddText(ClsWk_List, "Str_PlaceWhichPerformedFinalDisposal_Address", "最終処分を行った場所 所在地", ImeMode.Hiragana, 20, TableNo.Tbl_PBInfo, "4+5") '135
            Call AddText(ClsWk_List, "Str_PlaceWhichPerformedFinalDisposal_Tel", "最終処分を行った場所 電話番号", ImeMode.Disable, 20, TableNo.Tbl_PBInfo, "6") '136
            Call AddText(ClsWk_List, "Date_CollationCheck_Day1", "照合確認 B2票", ImeMode.Disable)                         '137
            Call AddText(ClsWk_List, "Date_CollationCheck_Day2", "照合確認 D票", ImeMode.Disable)                          '138
            Call AddText(ClsWk_List, "Date_CollationCheck_Day3", "照合確認 E票", ImeMode.Disable)                          '139
            ' Rows 140 to 145 come after row 139 in this table, and Init_DenpyouMoveInfo moves
            ' them in the cursor order to where they appear on the screen. New rows for this type
            ' should be added after 145 to keep the existing numbers.
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind2_7440", "7440 廃水銀等")                                  '140
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind3_1", "水銀使用製品産業廃棄物")                                   '141
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind3_2", "水銀含有ばいじん等")                                     '142
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind3_3", "石綿含有産業廃棄物")                                     '143
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Kind3_4", "特定産業廃棄物")                                       '144
            ' A new type 2 slip starts this combo at "1", which the header names as the new style.
            Call AddCombo(ClsWk_List, "Str_DenpyouSubKind", "伝票様式", "1")                                              '145
        Catch ex As Exception

        End Try
        ' Slip type 2 ends with 146 rows, 0 to 145.
        Return ClsWk_List
    End Function

    '**************************************************************
    '機能） 伝票種類 3 産業廃棄物管理票 A票 積替用（SFrm_Main.TransshipmentControlInit.vb）
    '**************************************************************
    Private Function InitItem_Manifest_IndustrialWaste_A_Transshipment() As ArrayList
        ' Rows 0 to 17 repeat the type 2 layout exactly, but field names and row numbers after
        ' that differ, so the two types cannot share row numbers.
        Dim ClsWk_List As New ArrayList
        Try
            Call AddText(ClsWk_List, "Str_JisyaDenpyouNo", "自社伝票№", ImeMode.Disable)                                  '0
            Call AddText(ClsWk_List, "Date_GrantDay", "交付 日付", ImeMode.Disable)                                       '1
            Call AddText(ClsWk_List, "Str_GrantNo", "交付番号", ImeMode.Disable)                                          '2
            Call AddText(ClsWk_List, "Str_ReferenceNo", "整理番号", ImeMode.Disable)                                      '3
            Call AddText(ClsWk_List, "Str_Tantousya_Code", "交付担当者 担当者№", ImeMode.Disable, 1, TableNo.Tbl_Tantousya, "0") '4
            Call AddText(ClsWk_List, "Str_Tantousya_Name", "交付担当者", ImeMode.Hiragana, 1, TableNo.Tbl_Tantousya, "1")  '5
            Call AddText(ClsWk_List, "Str_Entrepreneur_Code", "事業者 №", ImeMode.Disable, 2, TableNo.Tbl_PBInfo, "0")   '6
            Call AddText(ClsWk_List, "Str_Entrepreneur_Name", "事業者 氏名又は名称", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "1") '7
            Call AddText(ClsWk_List, "Str_Entrepreneur_ZipCode", "事業者 郵便番号", ImeMode.Disable, 2, TableNo.Tbl_PBInfo, "3") '8
            Call AddText(ClsWk_List, "Str_Entrepreneur_TelNo", "事業者 電話番号", ImeMode.Disable, 2, TableNo.Tbl_PBInfo, "6") '9
            Call AddText(ClsWk_List, "Str_Entrepreneur_Address1", "事業者 住所", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "4") '10
            Call AddText(ClsWk_List, "Str_Entrepreneur_Address2", "事業者 住所(2行目)", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "5") '11
            Call AddText(ClsWk_List, "Str_Office_Code", "事業場 №", ImeMode.Disable, 3, TableNo.Tbl_PBInfo, "0")         '12
            Call AddText(ClsWk_List, "Str_Office_Name", "事業場 氏名又は名称", ImeMode.Hiragana, 3, TableNo.Tbl_PBInfo, "1")   '13
            Call AddText(ClsWk_List, "Str_Office_ZipCode", "事業場 郵便番号", ImeMode.Disable, 3, TableNo.Tbl_PBInfo, "3")   '14
            Call AddText(ClsWk_List, "Str_Office_TelNo", "事業場 電話番号", ImeMode.Disable, 3, TableNo.Tbl_PBInfo, "6")     '15
            Call AddText(ClsWk_List, "Str_Office_Address1", "事業場 住所", ImeMode.Hiragana, 3, TableNo.Tbl_PBInfo, "4")   '16
            Call AddText(ClsWk_List, "Str_Office_Address2", "事業場 住所(2行目)", ImeMode.Hiragana, 3, TableNo.Tbl_PBInfo, "5") '17
            ' Here the kind is typed text linked to Tbl_Kind row 1, instead of the check box list
            ' used by type 2.
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Kind1", "産業廃棄物 種類", ImeMode.Hiragana, 4, TableNo.Tbl_Kind, "1") '18
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Kind2", "産業廃棄物 種類(2行目)", ImeMode.Hiragana)                  '19
            ' As in type 2 row 70, the Tbl_Unit name is added after the number already entered.
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Suu", "数量(及び単位)", ImeMode.Disable, 5, TableNo.Tbl_Unit, "1", NSD_FIELDINFO_LINK_SELECT_STYLE.STYLE_ADD_Unit) '20
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Nisugata", "荷姿", ImeMode.Hiragana, 6, TableNo.Tbl_Nisugata, "1") '21
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Name", "産業廃棄物の名称", ImeMode.Hiragana, 7, TableNo.Tbl_HaikibutuName, "1") '22
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_YuugaiBussitu_Syasen", "有害物質等の斜線")                         '23
            Call AddText(ClsWk_List, "Str_IndustrialWaste_YuugaiBussitu", "有害物質等", ImeMode.Hiragana, 8, TableNo.Tbl_ToxicSubstance, "1") '24
            Call AddText(ClsWk_List, "Str_IndustrialWaste_SyobunHouhou", "処分方法", ImeMode.Hiragana, 9, TableNo.Tbl_DisposalMethod, "1") '25
            Call AddCheck(ClsWk_List, "Bln_IntermediateTreatmentIndustrialWaste_1", "中間処理産業廃棄物 帳簿記載のとおり")             '26
            Call AddCheck(ClsWk_List, "Bln_IntermediateTreatmentIndustrialWaste_2", "中間処理産業廃棄物 当欄記載のとおり")             '27
            Call AddCheck(ClsWk_List, "Bln_IntermediateTreatmentIndustrialWaste_Syasen", "中間処理産業廃棄物の斜線")              '28
            Call AddText(ClsWk_List, "Str_IntermediateTreatmentIndustrialWaste_Name", "管理票交付者の氏名又は名称及び管理票の交付番号", ImeMode.Hiragana, 10, TableNo.Tbl_PBInfo, "1") '29
            ' Rows 30, 31 and 34 share group 11. The check boxes 32 and 33 between them have no
            ' group, so choosing a place fills the code, name and joined address but leaves the
            ' check boxes as they are.
            Call AddText(ClsWk_List, "Str_PlaceFinalDisposal_Code", "最終処分の場所 場所№", ImeMode.Disable, 11, TableNo.Tbl_PBInfo, "0") '30
            Call AddText(ClsWk_List, "Str_PlaceFinalDisposal_Name", "最終処分の場所 名称", ImeMode.Hiragana, 11, TableNo.Tbl_PBInfo, "1") '31
            Call AddCheck(ClsWk_List, "Bln_PlaceFinalDisposal_1", "最終処分の場所 委託契約書記載のとおり")                              '32
            Call AddCheck(ClsWk_List, "Bln_PlaceFinalDisposal_2", "最終処分の場所 当欄記載のとおり")                                 '33
            Call AddText(ClsWk_List, "Str_PlaceFinalDisposal_Address", "最終処分の場所 所在地", ImeMode.Hiragana, 11, TableNo.Tbl_PBInfo, "4+5") '34
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_1_Syasen", "運搬受託者(区間1)の斜線")                              '35
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Code", "運搬受託者(区間1) №", ImeMode.Disable, 12, TableNo.Tbl_PBInfo, "0") '36
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Name", "運搬受託者(区間1) 氏名又は名称", ImeMode.Hiragana, 12, TableNo.Tbl_PBInfo, "1") '37
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_ZipCode", "運搬受託者(区間1) 郵便番号", ImeMode.Disable, 12, TableNo.Tbl_PBInfo, "3") '38
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Tel", "運搬受託者(区間1) 電話番号", ImeMode.Disable, 12, TableNo.Tbl_PBInfo, "6") '39
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Address1", "運搬受託者(区間1) 住所", ImeMode.Hiragana, 12, TableNo.Tbl_PBInfo, "4") '40
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Address2", "運搬受託者(区間1) 住所(2行目)", ImeMode.Hiragana, 12, TableNo.Tbl_PBInfo, "5") '41
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_1_Office_Syasen", "運搬先の事業場(1)の斜線")                       '42
            ' Each route section repeats the same pattern: a strike-through check box, two
            ' destination-kind check boxes, and a six-row block of one Tbl_PBInfo group. Sections
            ' 1 to 3 use groups 12 and 13, 14 and 15, and 16 and 17.
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_1_Office_DisposalInstitution", "運搬先の事業場(1) 処分施設")        '43
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_1_Office_TransshipmentStorage", "運搬先の事業場(1) 積替保管")       '44
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Office_Code", "運搬先の事業場(1) №", ImeMode.Disable, 13, TableNo.Tbl_PBInfo, "0") '45
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Office_Name", "運搬先の事業場(1) 氏名又は名称", ImeMode.Hiragana, 13, TableNo.Tbl_PBInfo, "1") '46
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Office_ZipCode", "運搬先の事業場(1) 郵便番号", ImeMode.Disable, 13, TableNo.Tbl_PBInfo, "3") '47
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Office_Tel", "運搬先の事業場(1) 電話番号", ImeMode.Disable, 13, TableNo.Tbl_PBInfo, "6") '48
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Office_Address1", "運搬先の事業場(1) 住所", ImeMode.Hiragana, 13, TableNo.Tbl_PBInfo, "4") '49
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Office_Address2", "運搬先の事業場(1) 住所(2行目)", ImeMode.Hiragana, 13, TableNo.Tbl_PBInfo, "5") '50
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_2_Syasen", "運搬受託者(区間2)の斜線")                              '51
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Code", "運搬受託者(区間2) №", ImeMode.Disable, 14, TableNo.Tbl_PBInfo, "0") '52
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Name", "運搬受託者(区間2) 氏名又は名称", ImeMode.Hiragana, 14, TableNo.Tbl_PBInfo, "1") '53
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_ZipCode", "運搬受託者(区間2) 郵便番号", ImeMode.Disable, 14, TableNo.Tbl_PBInfo, "3") '54
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Tel", "運搬受託者(区間2) 電話番号", ImeMode.Disable, 14, TableNo.Tbl_PBInfo, "6") '55
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Address1", "運搬受託者(区間2) 住所", ImeMode.Hiragana, 14, TableNo.Tbl_PBInfo, "4") '56
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Address2", "運搬受託者(区間2) 住所(2行目)", ImeMode.Hiragana, 14, TableNo.Tbl_PBInfo, "5") '57
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_2_Office_Syasen", "運搬先の事業場(2)の斜線")                       '58
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_2_Office_DisposalInstitution", "運搬先の事業場(2) 処分施設")        '59
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_2_Office_TransshipmentStorage", "運搬先の事業場(2) 積替保管")       '60
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Office_Code", "運搬先の事業場(2) №", ImeMode.Disable, 15, TableNo.Tbl_PBInfo, "0") '61
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Office_Name", "運搬先の事業場(2) 氏名又は名称", ImeMode.Hiragana, 15, TableNo.Tbl_PBInfo, "1") '62
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Office_ZipCode", "運搬先の事業場(2) 郵便番号", ImeMode.Disable, 15, TableNo.Tbl_PBInfo, "3") '63
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Office_Tel", "運搬先の事業場(2) 電話番号", ImeMode.Disable, 15, TableNo.Tbl_PBInfo, "6") '64
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Office_Address1", "運搬先の事業場(2) 住所", ImeMode.Hiragana, 15, TableNo.Tbl_PBInfo, "4") '65
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Office_Address2", "運搬先の事業場(2) 住所(2行目)", ImeMode.Hiragana, 15, TableNo.Tbl_PBInfo, "5") '66
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_3_Syasen", "運搬受託者(区間3)の斜線")                              '67
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_3_Code", "運搬受託者(区間3) №", ImeMode.Disable, 16, TableNo.Tbl_PBInfo, "0") '68
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_3_Name", "運搬受託者(区間3) 氏名又は名称", ImeMode.Hiragana, 16, TableNo.Tbl_PBInfo, "1") '69
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_3_ZipCode", "運搬受託者(区間3) 郵便番号", ImeMode.Disable, 16, TableNo.Tbl_PBInfo, "3") '70
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_3_Tel", "運搬受託者(区間3) 電話番号", ImeMode.Disable, 16, TableNo.Tbl_PBInfo, "6") '71
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_3_Address1", "運搬受託者(区間3) 住所", ImeMode.Hiragana, 16, TableNo.Tbl_PBInfo, "4") '72
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_3_Address2", "運搬受託者(区間3) 住所(2行目)", ImeMode.Hiragana, 16, TableNo.Tbl_PBInfo, "5") '73
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_3_Office_Syasen", "運搬先の事業場(3)の斜線")                       '74
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_3_Office_DisposalInstitution", "運搬先の事業場(3) 処分施設")        '75
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_3_Office_TransshipmentStorage", "運搬先の事業場(3) 積替保管")       '76
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_3_Office_Code", "運搬先の事業場(3) №", ImeMode.Disable, 17, TableNo.Tbl_PBInfo, "0") '77
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_3_Office_Name", "運搬先の事業場(3) 氏名又は名称", ImeMode.Hiragana, 17, TableNo.Tbl_PBInfo, "1") '78
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_3_Office_ZipCode", "運搬先の事業場(3) 郵便番号", ImeMode.Disable, 17, TableNo.Tbl_PBInfo, "3") '79
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_3_Office_Tel", "運搬先の事業場(3) 電話番号", ImeMode.Disable, 17, TableNo.Tbl_PBInfo, "6") '80
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_3_Office_Address1", "運搬先の事業場(3) 住所", ImeMode.Hiragana, 17, TableNo.Tbl_PBInfo, "4") '81
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_3_Office_Address2", "運搬先の事業場(3) 住所(2行目)", ImeMode.Hiragana, 17, TableNo.Tbl_PBInfo, "5") '82
            Call AddCheck(ClsWk_List, "Bln_DisposalTrustee_Syasen", "処分受託者の斜線")                                       '83
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Code", "処分受託者 №", ImeMode.Disable, 18, TableNo.Tbl_PBInfo, "0") '84
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Name", "処分受託者 氏名又は名称", ImeMode.Hiragana, 18, TableNo.Tbl_PBInfo, "1") '85
            Call AddText(ClsWk_List, "Str_DisposalTrustee_ZipCode", "処分受託者 郵便番号", ImeMode.Disable, 18, TableNo.Tbl_PBInfo, "3") '86
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Tel", "処分受託者 電話番号", ImeMode.Disable, 18, TableNo.Tbl_PBInfo, "6") '87
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Address1", "処分受託者 住所", ImeMode.Hiragana, 18, TableNo.Tbl_PBInfo, "4") '88
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Address2", "処分受託者 住所(2行目)", ImeMode.Hiragana, 18, TableNo.Tbl_PBInfo, "5") '89
            ' Each transport acceptance section links its company name and its person name to
            ' separate groups: 19 and 20, 21 and 22, 23 and 24.
            Call AddCheck(ClsWk_List, "Bln_TrustOfConveyance_1_Syasen", "運搬の受託(区間1)の斜線")                              '90
            Call AddText(ClsWk_List, "Str_TrustOfConveyance_1_Name1", "運搬の受託(区間1) 受託者の氏名又は名称", ImeMode.Hiragana, 19, TableNo.Tbl_PBInfo, "1") '91
            Call AddText(ClsWk_List, "Str_TrustOfConveyance_1_Name2", "運搬の受託(区間1) 運搬担当者の氏名", ImeMode.Hiragana, 20, TableNo.Tbl_Tantousya, "1") '92
            Call AddText(ClsWk_List, "Date_TrustOfConveyance_1_Date", "運搬の受託(区間1) 運搬終了年月日", ImeMode.Disable)          '93
            Call AddText(ClsWk_List, "Str_TrustOfConveyance_1_Suu", "運搬の受託(区間1) 有価物拾集量", ImeMode.Disable)             '94
            Call AddCheck(ClsWk_List, "Bln_TrustOfConveyance_2_Syasen", "運搬の受託(区間2)の斜線")                              '95
            Call AddText(ClsWk_List, "Str_TrustOfConveyance_2_Name1", "運搬の受託(区間2) 受託者の氏名又は名称", ImeMode.Hiragana, 21, TableNo.Tbl_PBInfo, "1") '96
            Call AddText(ClsWk_List, "Str_TrustOfConveyance_2_Name2", "運搬の受託(区間2) 運搬担当者の氏名", ImeMode.Hiragana, 22, TableNo.Tbl_Tantousya, "1") '97
            Call AddText(ClsWk_List, "Date_TrustOfConveyance_2_Date", "運搬の受託(区間2) 運搬終了年月日", ImeMode.Disable)          '98
            Call AddText(ClsWk_List, "Str_TrustOfConveyance_2_Suu", "運搬の受託(区間2) 有価物拾集量", ImeMode.Disable)             '99
            Call AddCheck(ClsWk_List, "Bln_TrustOfConveyance_3_Syasen", "運搬の受託(区間3)の斜線")                              '100
            Call AddText(ClsWk_List, "Str_TrustOfConveyance_3_Name1", "運搬の受託(区間3) 受託者の氏名又は名称", ImeMode.Hiragana, 23, TableNo.Tbl_PBInfo, "1") '101
            Call AddText(ClsWk_List, "Str_TrustOfConveyance_3_Name2", "運搬の受託(区間3) 運搬担当者の氏名", ImeMode.Hiragana, 24, TableNo.Tbl_Tantousya, "1") '102
            Call AddText(ClsWk_List, "Date_TrustOfConveyance_3_Date", "運搬の受託(区間3) 運搬終了年月日", ImeMode.Disable)          '103
            Call AddText(ClsWk_List, "Str_TrustOfConveyance_3_Suu", "運搬の受託(区間3) 有価物拾集量", ImeMode.Disable)             '104
            Call AddCheck(ClsWk_List, "Bln_CommissionOfDisposal_Syasen", "処分の受託の斜線")                                  '105
            Call AddText(ClsWk_List, "Str_CommissionOfDisposal_Name1", "処分の受託 受託者の氏名又は名称", ImeMode.Hiragana, 25, TableNo.Tbl_PBInfo, "1") '106
            Call AddText(ClsWk_List, "Str_CommissionOfDisposal_Name2", "処分の受託 処分担当者の氏名", ImeMode.Hiragana, 26, TableNo.Tbl_Tantousya, "1") '107
            Call AddText(ClsWk_List, "Date_CommissionOfDisposal_Date1", "処分終了年月日", ImeMode.Disable)                   '108
            Call AddText(ClsWk_List, "Date_CommissionOfDisposal_Date2", "最終処分終了年月日", ImeMode.Disable)                 '109
            Call AddText(ClsWk_List, "Str_PlaceWhichPerformedFinalDisposal_Code", "最終処分を行った場所 場所№", ImeMode.Disable, 27, TableNo.Tbl_PBInfo, "0") '110
            Call AddText(ClsWk_List, "Str_PlaceWhichPerformedFinalDisposal_Name", "最終処分を行った場所 名称", ImeMode.Hiragana, 27, TableNo.Tbl_PBInfo, "1") '111
            Call AddText(ClsWk_List, "Str_PlaceWhichPerformedFinalDisposal_Address", "最終処分を行った場所 所在地", ImeMode.Hiragana, 27, TableNo.Tbl_PBInfo, "4+5") '112
            ' The single remarks row links to Tbl_Bikou row 1 in group 28, the last group in this
            ' type.
            Call AddText(ClsWk_List, "Str_Bikou", "備考", ImeMode.Hiragana, 28, TableNo.Tbl_Bikou, "1")                 '113
            ' Rows 114 to 118 are plain date boxes. Slip type 3 ends with 119 rows, 0 to 118.
            Call AddText(ClsWk_List, "Date_CollationCheck_Date_B2", "照合確認 B2票", ImeMode.Disable)                      '114
            Call AddText(ClsWk_List, "Date_CollationCheck_Date_B4", "照合確認 B4票", ImeMode.Disable)                      '115
            Call AddText(ClsWk_List, "Date_CollationCheck_Date_B6", "照合確認 B6票", ImeMode.Disable)                      '116
            Call AddText(ClsWk_List, "Date_CollationCheck_Date_D", "照合確認 D票", ImeMode.Disable)                        '117
            Call AddText(ClsWk_List, "Date_CollationCheck_Date_E", "照合確認 E票", ImeMode.Disable)                        '118
        Catch ex As Exception

        End Try
        Return ClsWk_List
    End Function

    '**************************************************************
    '機能） 伝票種類 4 建設系廃棄物管理票（SFrm_Main.ConstructionControlInit.vb）。行 72 は自動集計の合計
    '**************************************************************
    Private Function InitItem_Manifest_IndustrialWaste_Construction_Relation_Waste() As ArrayList
        ' The order of this builder differs from types 2 and 3. For example, the reference number
        ' is row 6 here, not row 3.
        Dim ClsWk_List As New ArrayList
        Try
            Call AddText(ClsWk_List, "Str_JisyaDenpyouNo", "自社伝票№", ImeMode.Disable)                                  '0
            Call AddText(ClsWk_List, "Date_GrantDay", "交付 日付", ImeMode.Disable)                                       '1
            Call AddText(ClsWk_List, "Str_GrantNo", "交付番号", ImeMode.Disable)                                          '2
            ' Group 1 reads the person code, affiliation and name from Tbl_Tantousya rows 0, 2 and
            ' 1.
            Call AddText(ClsWk_List, "Str_Tantousya_Code", "交付担当者 担当者№", ImeMode.Disable, 1, TableNo.Tbl_Tantousya, "0") '3
            Call AddText(ClsWk_List, "Str_GrantSyozoku", "交付担当者 所属", ImeMode.Hiragana, 1, TableNo.Tbl_Tantousya, "2") '4
            Call AddText(ClsWk_List, "Str_Tantousya_Name", "交付担当者 氏名", ImeMode.Hiragana, 1, TableNo.Tbl_Tantousya, "1") '5
            Call AddText(ClsWk_List, "Str_ReferenceNo", "整理番号", ImeMode.Disable)                                      '6
            Call AddText(ClsWk_List, "Str_GrantPriorConsultation", "事前協議 番号/年月日等", ImeMode.Hiragana)                  '7
            ' Row 12 takes master row 2 (Str_Name2) into a separate box, next to the name in row
            ' 9.
            Call AddText(ClsWk_List, "Str_Entrepreneur_Code", "事業者№", ImeMode.Disable, 2, TableNo.Tbl_PBInfo, "0")    '8
            Call AddText(ClsWk_List, "Str_Entrepreneur_Name", "事業者", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "1")    '9
            Call AddText(ClsWk_List, "Str_Entrepreneur_ZipCode", "事業者 郵便番号", ImeMode.Disable, 2, TableNo.Tbl_PBInfo, "3") '10
            ' This slip keeps the address in one box fed by "4+5", and does so for every address
            ' in this type.
            Call AddText(ClsWk_List, "Str_Entrepreneur_Address", "事業者 住所", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "4+5") '11
            Call AddText(ClsWk_List, "Str_Entrepreneur_Name2", "事業者 氏名又は名称", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "2") '12
            Call AddText(ClsWk_List, "Str_Entrepreneur_TelNo", "事業者 電話番号", ImeMode.Disable, 2, TableNo.Tbl_PBInfo, "6") '13
            Call AddText(ClsWk_List, "Str_Office_Code", "事業場№", ImeMode.Disable, 3, TableNo.Tbl_PBInfo, "0")          '14
            Call AddText(ClsWk_List, "Str_Office_Name", "事業場(作業所)", ImeMode.Hiragana, 3, TableNo.Tbl_PBInfo, "1")     '15
            Call AddText(ClsWk_List, "Str_Office_ZipCode", "事業場 郵便番号", ImeMode.Disable, 3, TableNo.Tbl_PBInfo, "3")   '16
            Call AddText(ClsWk_List, "Str_Office_Address", "事業場 所在地", ImeMode.Hiragana, 3, TableNo.Tbl_PBInfo, "4+5") '17
            Call AddText(ClsWk_List, "Str_Office_Name2", "事業場 名称", ImeMode.Hiragana, 3, TableNo.Tbl_PBInfo, "2")      '18
            Call AddText(ClsWk_List, "Str_Office_TelNo", "事業場 電話番号", ImeMode.Disable, 3, TableNo.Tbl_PBInfo, "6")     '19
            ' This combo is the only unit for all the quantities that follow. No quantity row in
            ' this type links to Tbl_Unit.
            Call AddCombo(ClsWk_List, "Int_IndustrialWaste_UnitNo", "単位")                                             '20
            ' From here the rows run in check box and quantity pairs. Items 09 to 12 add a name
            ' box, making three rows per item.
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_StableType_01", "安定型品目 01 コンクリートがら")                       '21
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_01_Suu", "安定型品目 01 コンクリートがら 数量", ImeMode.Disable) '22
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_StableType_02", "安定型品目 02 アスコンがら")                         '23
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_02_Suu", "安定型品目 02 アスコンがら 数量", ImeMode.Disable)  '24
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_StableType_03", "安定型品目 03 その他がれき類")                        '25
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_03_Suu", "安定型品目 03 その他がれき類 数量", ImeMode.Disable) '26
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_StableType_04", "安定型品目 04 ガラス・陶磁器くず")                      '27
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_04_Suu", "安定型品目 04 ガラス・陶磁器くず 数量", ImeMode.Disable) '28
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_StableType_05", "安定型品目 05 廃プラスチック類")                       '29
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_05_Suu", "安定型品目 05 廃プラスチック類 数量", ImeMode.Disable) '30
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_StableType_06", "安定型品目 06 金属くず")                           '31
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_06_Suu", "安定型品目 06 金属くず 数量", ImeMode.Disable)    '32
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_StableType_07", "安定型品目 07 混合（安定型のみ）")                      '33
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_07_Suu", "安定型品目 07 混合（安定型のみ） 数量", ImeMode.Disable) '34
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_StableType_08", "安定型品目 08 石綿含有産業廃棄物")                      '35
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_08_Suu", "安定型品目 08 石綿含有産業廃棄物 数量", ImeMode.Disable) '36
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_StableType_09", "安定型品目 09 追加項目")                           '37
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_09_Name", "安定型品目 09 品目", ImeMode.Hiragana)       '38
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_09_Suu", "安定型品目 09 数量", ImeMode.Disable)         '39
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_StableType_10", "安定型品目 10 追加項目")                           '40
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_10_Name", "安定型品目 10 品目", ImeMode.Hiragana)       '41
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_10_Suu", "安定型品目 10 数量", ImeMode.Disable)         '42
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_StableType_11", "安定型品目 11 追加項目")                           '43
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_11_Name", "安定型品目 11 品目", ImeMode.Hiragana)       '44
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_11_Suu", "安定型品目 11 数量", ImeMode.Disable)         '45
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_StableType_12", "安定型品目 12 追加項目")                           '46
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_12_Name", "安定型品目 12 品目", ImeMode.Hiragana)       '47
            Call AddText(ClsWk_List, "Str_IndustrialWaste_StableType_12_Suu", "安定型品目 12 数量", ImeMode.Disable)         '48
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagedType_11", "管理型品目 11 建設汚泥")                          '49
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagedType_11_Suu", "管理型品目 11 建設汚泥 数量", ImeMode.Disable)   '50
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagedType_12", "管理型品目 12 紙くず")                           '51
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagedType_12_Suu", "管理型品目 12 紙くず 数量", ImeMode.Disable)    '52
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagedType_13", "管理型品目 13 木くず")                           '53
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagedType_13_Suu", "管理型品目 13 木くず 数量", ImeMode.Disable)    '54
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagedType_14", "管理型品目 14 繊維くず")                          '55
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagedType_14_Suu", "管理型品目 14 繊維くず 数量", ImeMode.Disable)   '56
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagedType_15", "管理型品目 15 廃石膏ボード")                        '57
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagedType_15_Suu", "管理型品目 15 廃石膏ボード 数量", ImeMode.Disable) '58
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagedType_16", "管理型品目 16 混合(管理型含む)")                     '59
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagedType_16_Suu", "管理型品目 16 混合(管理型含む) 数量", ImeMode.Disable) '60
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagedType_17", "管理型品目 17 石綿含有産業廃棄物")                     '61
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagedType_17_Suu", "管理型品目 17 石綿含有産業廃棄物 数量", ImeMode.Disable) '62
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagedType_18", "管理型品目 18 追加項目")                          '63
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagedType_18_Name", "管理型品目 18 品目", ImeMode.Hiragana)      '64
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagedType_18_Suu", "管理型品目 18 数量", ImeMode.Disable)        '65
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagedType_19", "管理型品目 19 追加項目")                          '66
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagedType_19_Name", "管理型品目 19 品目", ImeMode.Hiragana)      '67
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagedType_19_Suu", "管理型品目 19 数量", ImeMode.Disable)        '68
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagedType_20", "管理型品目 20 追加項目")                          '69
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagedType_20_Name", "管理型品目 20 品目", ImeMode.Hiragana)      '70
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagedType_20_Suu", "管理型品目 20 数量", ImeMode.Disable)        '71
            ' The total sits between the managed items and the specially managed items. Rows moved
            ' around it would change its number.
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagedType_Total_Suu", "数量 合計", ImeMode.Disable)           '72
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagesSpecially_21", "特別管理産廃 21 廃石綿等")                    '73
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagesSpecially_21_Suu", "特別管理産廃 21 廃石綿等 数量", ImeMode.Disable) '74
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagesSpecially_22", "特別管理産廃 22 追加項目")                    '75
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagesSpecially_22_Name", "特別管理産廃 22 品目", ImeMode.Hiragana) '76
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagesSpecially_22_Suu", "特別管理産廃 22 数量", ImeMode.Disable)  '77
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagesSpecially_23", "特別管理産廃 23 追加項目")                    '78
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagesSpecially_23_Name", "特別管理産廃 23 品目", ImeMode.Hiragana) '79
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagesSpecially_23_Suu", "特別管理産廃 23 数量", ImeMode.Disable)  '80
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagesSpecially_24", "特別管理産廃 24 追加項目")                    '81
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagesSpecially_24_Name", "特別管理産廃 24 品目", ImeMode.Hiragana) '82
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagesSpecially_24_Suu", "特別管理産廃 24 数量", ImeMode.Disable)  '83
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagesSpecially_25", "特別管理産廃 25 追加項目")                    '84
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagesSpecially_25_Name", "特別管理産廃 25 品目", ImeMode.Hiragana) '85
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagesSpecially_25_Suu", "特別管理産廃 25 数量", ImeMode.Disable)  '86
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_ManagesSpecially_26", "特別管理産廃 26 追加項目")                    '87
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagesSpecially_26_Name", "特別管理産廃 26 品目", ImeMode.Hiragana) '88
            Call AddText(ClsWk_List, "Str_IndustrialWaste_ManagesSpecially_26_Suu", "特別管理産廃 26 数量", ImeMode.Disable)  '89
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Form_1", "形状 1 固形型")                                       '90
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Form_2", "形状 2 泥状")                                        '91
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Form_3", "形状 3 液状")                                        '92
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Form_4", "形状 4 追加項目")                                      '93
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Form_4_Name", "形状 4 追加項目 名称", ImeMode.Hiragana)             '94
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Form_5", "形状 5 追加項目")                                      '95
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Form_5_Name", "形状 5 追加項目 名称", ImeMode.Hiragana)             '96
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Form_6", "形状 6 追加項目")                                      '97
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Form_6_Name", "形状 6 追加項目 名称", ImeMode.Hiragana)             '98
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Form_7", "形状 7 追加項目")                                      '99
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Form_7_Name", "形状 7 追加項目 名称", ImeMode.Hiragana)             '100
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Nisugata_1", "荷姿 1 バラ")                                    '101
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Nisugata_2", "荷姿 2 コンテナ")                                  '102
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Nisugata_3", "荷姿 3 ドラム缶")                                  '103
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Nisugata_4", "荷姿 4 袋")                                     '104
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Nisugata_5", "荷姿 5 追加項目")                                  '105
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Nisugata_5_Name", "荷姿 5 追加項目 名称", ImeMode.Hiragana)         '106
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Nisugata_6", "荷姿 6 追加項目")                                  '107
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Nisugata_6_Name", "荷姿 6 追加項目 名称", ImeMode.Hiragana)         '108
            Call AddCheck(ClsWk_List, "Bln_IndustrialWaste_Nisugata_7", "荷姿 7 追加項目")                                  '109
            Call AddText(ClsWk_List, "Str_IndustrialWaste_Nisugata_7_Name", "荷姿 7 追加項目 名称", ImeMode.Hiragana)         '110
            Call AddCheck(ClsWk_List, "Bln_IntermediateTreatmentIndustrialWaste_Name_Syasen", "中間処理産業廃棄物の斜線")         '111
            ' Group numbers continue from 4 after the unlinked item rows, so group 4 here is the
            ' intermediate waste issuer. It is not the same as group 4 in the other types.
            Call AddText(ClsWk_List, "Str_IntermediateTreatmentIndustrialWaste_Name", "管理票交付者及び管理票の交付番号", ImeMode.Hiragana, 4, TableNo.Tbl_PBInfo, "1") '112
            ' A combo row placed between linked blocks has no group or link, so choosing a related
            ' record never changes it.
            Call AddCombo(ClsWk_List, "Int_IntermediateTreatmentIndustrialWaste_No", "中間処理産業廃棄物 記載種類")                '113
            Call AddText(ClsWk_List, "Str_PlaceFinalDisposal_Code", "最終処分の場所 所在地№", ImeMode.Disable, 5, TableNo.Tbl_PBInfo, "0") '114
            Call AddText(ClsWk_List, "Str_PlaceFinalDisposal_Name", "最終処分の場所 所在地/名称", ImeMode.Hiragana, 5, TableNo.Tbl_PBInfo, "1") '115
            Call AddCombo(ClsWk_List, "Int_PlaceFinalDisposal_No", "最終処分の場所 記載種類")                                    '116
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Code", "運搬受託者(1) №", ImeMode.Disable, 6, TableNo.Tbl_PBInfo, "0") '117
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_ZipCode", "運搬受託者(1) 郵便番号", ImeMode.Disable, 6, TableNo.Tbl_PBInfo, "3") '118
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Address", "運搬受託者(1) 住所", ImeMode.Hiragana, 6, TableNo.Tbl_PBInfo, "4+5") '119
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Name", "運搬受託者(1) 氏名又は名称", ImeMode.Hiragana, 6, TableNo.Tbl_PBInfo, "1") '120
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Tel", "運搬受託者(1) 電話番号", ImeMode.Disable, 6, TableNo.Tbl_PBInfo, "6") '121
            Call AddCombo(ClsWk_List, "Int_ConveyanceTrustee_1_No", "運搬受託者(1) 積替え・保管")                                '122
            ' Rows 123 and 124 share group 7 and read Tbl_Syaryou rows 2 and 3 (car number and car
            ' kind). Types 1 and 5 read rows 2 and 4 instead.
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_CarNo", "運搬受託者(1) 収集運搬車両番号", ImeMode.Disable, 7, TableNo.Tbl_Syaryou, "2") '123
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_CarKind", "運搬受託者(1) 車種", ImeMode.Hiragana, 7, TableNo.Tbl_Syaryou, "3") '124
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Name1", "運搬の受託(1) 会社名", ImeMode.Hiragana, 8, TableNo.Tbl_PBInfo, "1") '125
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_1_Name2", "運搬の受託(1) 運搬担当者名", ImeMode.Hiragana, 9, TableNo.Tbl_Tantousya, "1") '126
            Call AddText(ClsWk_List, "Date_ConveyanceTrustee_1_Day", "運搬の受託(1) 運搬終了年月日", ImeMode.Disable)             '127
            ' The second carrier has a strike-through check box but the first does not. Its block
            ' (group 10) otherwise repeats rows 117 to 127 with groups 10 to 13.
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_2_Code_Syasen", "運搬受託者(2)の斜線")                           '128
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Code", "運搬受託者(2) №", ImeMode.Disable, 10, TableNo.Tbl_PBInfo, "0") '129
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_ZipCode", "運搬受託者(2) 郵便番号", ImeMode.Disable, 10, TableNo.Tbl_PBInfo, "3") '130
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Address", "運搬受託者(2) 住所", ImeMode.Hiragana, 10, TableNo.Tbl_PBInfo, "4+5") '131
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Name", "運搬受託者(2) 氏名又は名称", ImeMode.Hiragana, 10, TableNo.Tbl_PBInfo, "1") '132
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Tel", "運搬受託者(2) 電話番号", ImeMode.Disable, 10, TableNo.Tbl_PBInfo, "6") '133
            Call AddCombo(ClsWk_List, "Int_ConveyanceTrustee_2_No", "運搬受託者(2) 積替え・保管")                                '134
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_CarNo", "運搬受託者(2) 収集運搬車両番号", ImeMode.Disable, 11, TableNo.Tbl_Syaryou, "2") '135
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_CarKind", "運搬受託者(2) 車種", ImeMode.Hiragana, 11, TableNo.Tbl_Syaryou, "3") '136
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Name1", "運搬の受託(2) 会社名", ImeMode.Hiragana, 12, TableNo.Tbl_PBInfo, "1") '137
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_2_Name2", "運搬の受託(2) 運搬担当者名", ImeMode.Hiragana, 13, TableNo.Tbl_Tantousya, "1") '138
            Call AddText(ClsWk_List, "Date_ConveyanceTrustee_2_Day", "運搬の受託(2) 運搬終了年月日", ImeMode.Disable)             '139
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_Code", "運搬先の事業場 №", ImeMode.Disable, 14, TableNo.Tbl_PBInfo, "0") '140
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_ZipCode", "運搬先の事業場 郵便番号", ImeMode.Disable, 14, TableNo.Tbl_PBInfo, "3") '141
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_Address", "運搬先の事業場 住所", ImeMode.Hiragana, 14, TableNo.Tbl_PBInfo, "4+5") '142
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_Name", "運搬先の事業場 氏名又は名称", ImeMode.Hiragana, 14, TableNo.Tbl_PBInfo, "1") '143
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_Tel", "運搬先の事業場 電話番号", ImeMode.Disable, 14, TableNo.Tbl_PBInfo, "6") '144
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_Office_IntermediateTreatment_1", "中間処理 1 脱水")            '145
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_Office_IntermediateTreatment_2", "中間処理 2 焼却")            '146
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_Office_IntermediateTreatment_3", "中間処理 3 破砕")            '147
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_Office_IntermediateTreatment_4", "中間処理 4 追加項目")          '148
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_IntermediateTreatment_4_Name", "中間処理 4 追加項目 名称", ImeMode.Hiragana) '149
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_Office_IntermediateTreatment_5", "中間処理 5 追加項目")          '150
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_IntermediateTreatment_5_Name", "中間処理 5 追加項目 名称", ImeMode.Hiragana) '151
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_Office_IntermediateTreatment_6", "中間処理 6 追加項目")          '152
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_IntermediateTreatment_6_Name", "中間処理 6 追加項目 名称", ImeMode.Hiragana) '153
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_Office_IntermediateTreatment_7", "中間処理 7 追加項目")          '154
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_IntermediateTreatment_7_Name", "中間処理 7 追加項目 名称", ImeMode.Hiragana) '155
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_Office_IntermediateTreatment_8", "中間処理 8 追加項目")          '156
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_IntermediateTreatment_8_Name", "中間処理 8 追加項目 名称", ImeMode.Hiragana) '157
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_Office_FinalDisposal_1", "最終処分 1 安定型")                   '158
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_Office_FinalDisposal_2", "最終処分 2 管理型")                   '159
            Call AddCheck(ClsWk_List, "Bln_ConveyanceTrustee_Office_FinalDisposal_3", "最終処分 3 遮断型")                   '160
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Code", "処分受託者 №", ImeMode.Disable, 15, TableNo.Tbl_PBInfo, "0") '161
            Call AddText(ClsWk_List, "Str_DisposalTrustee_ZipCode", "処分受託者 郵便番号", ImeMode.Disable, 15, TableNo.Tbl_PBInfo, "3") '162
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Address", "処分受託者 住所", ImeMode.Hiragana, 15, TableNo.Tbl_PBInfo, "4+5") '163
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Name", "処分受託者 氏名又は名称", ImeMode.Hiragana, 15, TableNo.Tbl_PBInfo, "1") '164
            Call AddText(ClsWk_List, "Str_DisposalTrustee_Tel", "処分受託者 電話番号", ImeMode.Disable, 15, TableNo.Tbl_PBInfo, "6") '165
            Call AddCheck(ClsWk_List, "Bln_Transshipment_Syasen", "積替え又は保管の斜線")                                       '166
            Call AddText(ClsWk_List, "Str_Transshipment_Code", "積替え又は保管 所在地№", ImeMode.Disable, 16, TableNo.Tbl_PBInfo, "0") '167
            Call AddText(ClsWk_List, "Str_Transshipment_ZipCode", "積替え又は保管 郵便番号", ImeMode.Disable, 16, TableNo.Tbl_PBInfo, "3") '168
            Call AddText(ClsWk_List, "Str_Transshipment_Address", "積替え又は保管 所在地", ImeMode.Hiragana, 16, TableNo.Tbl_PBInfo, "4+5") '169
            Call AddText(ClsWk_List, "Str_Transshipment_Tel", "積替え又は保管 電話番号", ImeMode.Disable, 16, TableNo.Tbl_PBInfo, "6") '170
            Call AddCombo(ClsWk_List, "Int_Transshipment_No", "積替え又は保管 有価物拾集")                                        '171
            Call AddText(ClsWk_List, "Str_Transshipment_Suu", "積替え又は保管 実績数量", ImeMode.Disable)                        '172
            Call AddCombo(ClsWk_List, "Int_Transshipment_UnitNo", "積替え又は保管 単位")                                       '173
            ' Each acceptance pair links the company to Tbl_PBInfo and the person to Tbl_Tantousya
            ' as separate groups, here 17 and 18, then 19 and 20.
            Call AddText(ClsWk_List, "Str_CommissionOfDisposal_1_Name1", "処分の受託(受領) 会社名", ImeMode.Hiragana, 17, TableNo.Tbl_PBInfo, "1") '174
            Call AddText(ClsWk_List, "Str_CommissionOfDisposal_1_Name2", "処分の受託(受領) 担当者名", ImeMode.Hiragana, 18, TableNo.Tbl_Tantousya, "1") '175
            Call AddText(ClsWk_List, "Date_CommissionOfDisposal_1_Date", "処分の受託(受領) 受領日", ImeMode.Disable)            '176
            Call AddText(ClsWk_List, "Str_CommissionOfDisposal_2_Name1", "処分の受託(処分) 会社名", ImeMode.Hiragana, 19, TableNo.Tbl_PBInfo, "1") '177
            Call AddText(ClsWk_List, "Str_CommissionOfDisposal_2_Name2", "処分の受託(処分) 担当者名", ImeMode.Hiragana, 20, TableNo.Tbl_Tantousya, "1") '178
            Call AddText(ClsWk_List, "Date_CommissionOfDisposal_2_Date", "処分の受託(処分) 処分終了日", ImeMode.Disable)          '179
            Call AddText(ClsWk_List, "Date_ConveyanceTrustee_Office_FinalDisposal_Day", "最終処分終了日", ImeMode.Disable)   '180
            ' The checker name comes alone from Tbl_Tantousya in group 21. The final disposal
            ' place that follows is group 22.
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_FinalDisposal_Name", "最終処分終了日 確認者", ImeMode.Hiragana, 21, TableNo.Tbl_Tantousya, "1") '181
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_FinalDisposal_Code", "最終処分 所在地№", ImeMode.Disable, 22, TableNo.Tbl_PBInfo, "0") '182
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_FinalDisposal_Address1", "最終処分 所在地", ImeMode.Hiragana, 22, TableNo.Tbl_PBInfo, "4+5") '183
            Call AddText(ClsWk_List, "Str_ConveyanceTrustee_Office_FinalDisposal_Address2", "最終処分 名称", ImeMode.Hiragana, 22, TableNo.Tbl_PBInfo, "1") '184
            Call AddText(ClsWk_List, "Str_Bikou_1", "追加記載事項", ImeMode.Hiragana, 23, TableNo.Tbl_Bikou, "1")           '185
            Call AddText(ClsWk_List, "Str_Bikou_2", "追加記載事項(2行目)", ImeMode.Hiragana)                                  '186
            Call AddText(ClsWk_List, "Str_Bikou_3", "追加記載事項(3行目)", ImeMode.Hiragana)                                  '187
            Call AddText(ClsWk_List, "Str_Bikou_4", "追加記載事項(4行目)", ImeMode.Hiragana)                                  '188
            Call AddText(ClsWk_List, "Str_Bikou_5", "追加記載事項(5行目)", ImeMode.Hiragana)                                  '189
            Call AddText(ClsWk_List, "Str_Bikou_6", "追加記載事項(6行目)", ImeMode.Hiragana)                                  '190
            Call AddText(ClsWk_List, "Str_Bikou_7", "追加記載事項(7行目)", ImeMode.Hiragana)                                  '191
            Call AddText(ClsWk_List, "Str_Bikou_8", "追加記載事項(8行目)", ImeMode.Hiragana)                                  '192
            Call AddText(ClsWk_List, "Str_Bikou_9", "追加記載事項(9行目)", ImeMode.Hiragana)                                  '193
            Call AddText(ClsWk_List, "Str_Bikou_10", "追加記載事項(10行目)", ImeMode.Hiragana)                                '194
            ' Only B1 has a strike-through check box. Each check ends with a name box followed by
            ' a date box. Slip type 4 ends with 204 rows, 0 to 203.
            Call AddCheck(ClsWk_List, "Bln_CollationCheck_Date_B1_Syasen", "照合確認 B1票の斜線")                             '195
            Call AddText(ClsWk_List, "Str_CollationCheck_Date_B1_Name", "照合確認 B1票 確認者", ImeMode.Hiragana)             '196
            Call AddText(ClsWk_List, "Date_CollationCheck_Date_B1", "照合確認 B1票", ImeMode.Disable)                      '197
            Call AddText(ClsWk_List, "Str_CollationCheck_Date_B2_Name", "照合確認 B2票 確認者", ImeMode.Hiragana)             '198
            Call AddText(ClsWk_List, "Date_CollationCheck_Date_B2", "照合確認 B2票", ImeMode.Disable)                      '199
            Call AddText(ClsWk_List, "Str_CollationCheck_Date_D_Name", "照合確認 D票 確認者", ImeMode.Hiragana)               '200
            Call AddText(ClsWk_List, "Date_CollationCheck_Date_D", "照合確認 D票", ImeMode.Disable)                        '201
            Call AddText(ClsWk_List, "Str_CollationCheck_Date_E_Name", "照合確認 E票 確認者", ImeMode.Hiragana)               '202
            Call AddText(ClsWk_List, "Date_CollationCheck_Date_E", "照合確認 E票", ImeMode.Disable)                        '203
        Catch ex As Exception

        End Try
        ' The list is returned with 204 rows, the largest table in this class.
        Return ClsWk_List
    End Function

    '**************************************************************
    '機能） 伝票種類 5 事務系一般廃棄物管理票（SFrm_Main.ClericalControlInit.vb）
    '**************************************************************
    Private Function InitItem_ManifestClericalWastes() As ArrayList
        ' Slip type 5 shares field names with type 1 but numbers its rows differently. For
        ' example, the business code is row 2 here and row 4 in type 1.
        Dim ClsWk_List As New ArrayList
        Try
            Call AddText(ClsWk_List, "Str_JisyaDenpyouNo", "自社伝票№", ImeMode.Disable)                                  '0
            Call AddText(ClsWk_List, "Date_GrantDay", "作成日", ImeMode.Disable)                                         '1
            ' Group 1 repeats the type 1 business block without the industry row.
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_Code", "事業者№", ImeMode.Disable, 1, TableNo.Tbl_PBInfo, "0") '2
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_ZipCode", "事業者 郵便番号", ImeMode.Disable, 1, TableNo.Tbl_PBInfo, "3") '3
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_Address", "事業者 住所", ImeMode.Hiragana, 1, TableNo.Tbl_PBInfo, "4+5") '4
            Call AddText(ClsWk_List, "Str_Entrepreneur_Name", "事業者名", ImeMode.Hiragana, 1, TableNo.Tbl_PBInfo, "1")   '5
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_TelNo", "事業者 電話番号", ImeMode.Disable, 1, TableNo.Tbl_PBInfo, "6") '6
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_Place_Code", "排出場所№", ImeMode.Disable, 2, TableNo.Tbl_PBInfo, "0") '7
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_Place_Address1", "排出場所住所", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "4") '8
            Call AddText(ClsWk_List, "Str_DischargeEntrepreneur_Place_Address2", "排出場所住所(2行目)", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "5") '9
            Call AddText(ClsWk_List, "Str_Office_Name", "排出場所名称", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "1")       '10
            Call AddText(ClsWk_List, "Str_Office_Name2", "排出場所名称(2行目)", ImeMode.Hiragana, 2, TableNo.Tbl_PBInfo, "2") '11
            Call AddText(ClsWk_List, "Str_Create_Code", "伝票作成者 担当者№", ImeMode.Disable, 3, TableNo.Tbl_Tantousya, "0") '12
            Call AddText(ClsWk_List, "Str_Tantousya_Name", "伝票作成者 氏名", ImeMode.Hiragana, 3, TableNo.Tbl_Tantousya, "1") '13
            Call AddText(ClsWk_List, "Str_Create_TelNo", "伝票作成者 電話番号", ImeMode.Disable, 3, TableNo.Tbl_Tantousya, "3") '14
            Call AddText(ClsWk_List, "Str_Garbage_Quantity", "1 生ごみ", ImeMode.Disable)                                '15
            Call AddText(ClsWk_List, "Str_TreeWaste_Quantity", "2 木くず", ImeMode.Disable)                              '16
            Call AddText(ClsWk_List, "Str_GrassPruning_Quantity", "3 刈草・剪定枝", ImeMode.Disable)                        '17
            Call AddText(ClsWk_List, "Str_Wastepaper_Quantity", "4 紙くず", ImeMode.Disable)                             '18
            Call AddText(ClsWk_List, "Str_BulkyGarbage_Quantity", "5 大型ごみ", ImeMode.Disable)                          '19
            Call AddText(ClsWk_List, "Str_06_Quantity", "6 種類", ImeMode.Hiragana)                                     '20
            Call AddText(ClsWk_List, "Str_06_Quantity_Value", "6 量", ImeMode.Disable)                                 '21
            Call AddText(ClsWk_List, "Str_07_Quantity", "7 種類", ImeMode.Hiragana)                                     '22
            Call AddText(ClsWk_List, "Str_07_Quantity_Value", "7 量", ImeMode.Disable)                                 '23
            Call AddText(ClsWk_List, "Str_Total_Quantity", "全体量", ImeMode.Disable)                                    '24
            ' The destination combo is followed by a free text row for other destinations. Neither
            ' row has a group.
            Call AddCombo(ClsWk_List, "Int_Destination", "搬入先")                                                       '25
            Call AddText(ClsWk_List, "Str_Destination_Name", "搬入先 その他", ImeMode.Hiragana)                             '26
            Call AddText(ClsWk_List, "Str_Collection_Code", "収集・運搬業者 業者№", ImeMode.Disable, 4, TableNo.Tbl_PBInfo, "0") '27
            Call AddText(ClsWk_List, "Str_Collection_ZipNo", "収集・運搬業者 郵便番号", ImeMode.Disable, 4, TableNo.Tbl_PBInfo, "3") '28
            Call AddText(ClsWk_List, "Str_Collection_Addres", "収集・運搬業者 住所", ImeMode.Hiragana, 4, TableNo.Tbl_PBInfo, "4+5") '29
            Call AddText(ClsWk_List, "Str_Collection_Name", "収集・運搬業者 事業者名", ImeMode.Hiragana, 4, TableNo.Tbl_PBInfo, "1") '30
            ' Master row 9 (Str_LicenseNo) feeds the licence number here, and the same master row
            ' feeds the carrier number in type 1.
            Call AddText(ClsWk_List, "Str_Collection_LicenseNo", "収集・運搬業者 許可番号", ImeMode.Disable, 4, TableNo.Tbl_PBInfo, "9") '31
            ' Group 5 here fills both the driver name (row 1) and phone (row 3) from one
            ' Tbl_Tantousya record.
            Call AddText(ClsWk_List, "Str_Collection_Driver", "運転者名", ImeMode.Hiragana, 5, TableNo.Tbl_Tantousya, "1") '32
            Call AddText(ClsWk_List, "Str_Collection_DriverTelNo", "運転者電話番号", ImeMode.Disable, 5, TableNo.Tbl_Tantousya, "3") '33
            Call AddText(ClsWk_List, "Str_Collection_CarNo", "車両番号", ImeMode.Disable, 6, TableNo.Tbl_Syaryou, "2")    '34
            Call AddCombo(ClsWk_List, "Int_Collection_CarStyle", "車種")                                                '35
            Call AddText(ClsWk_List, "Str_Car_Quantity", "車両重量", ImeMode.Disable, 6, TableNo.Tbl_Syaryou, "4")        '36
            Call AddText(ClsWk_List, "Str_Receipt_Seal", "受領印(許可業者)", ImeMode.Hiragana)                               '37
            Call AddText(ClsWk_List, "Date_Receipt_MonthDay", "受領日", ImeMode.Disable)                                 '38
            Call AddText(ClsWk_List, "Str_Disposal_Facility", "処理施設", ImeMode.Hiragana)                               '39
            Call AddText(ClsWk_List, "Date_Disposal_Day", "処理日", ImeMode.Disable)                                     '40
            Call AddText(ClsWk_List, "Str_SealOfApproval", "検印(排出業者)", ImeMode.Hiragana)                              '41
            Call AddText(ClsWk_List, "Str_Total_Company", "累計(社)", ImeMode.Disable)                                   '42
            Call AddText(ClsWk_List, "Str_Total_Kg", "累計(Kg)", ImeMode.Disable)                                       '43
        Catch ex As Exception

        End Try
        ' Slip type 5 ends with 44 rows, 0 to 43.
        Return ClsWk_List
    End Function

#End Region

#Region "マスタの項目表"
    '**************************************************************
    '機能） マスタ台帳の項目表（行番号は伝票の関連項目番号）
    '**************************************************************
    Private Function InitItem_Master(ByVal IntVal_TableNo As NSDSystemTable.TableNo) As ArrayList
        ' The row positions built here are the targets of every slip link string. For example,
        ' "4+5" on a Tbl_PBInfo link means Str_Address1 and Str_Address2 below, so moving a master
        ' row changes what every linked slip box receives.
        Dim ClsWk_List As New ArrayList
        Try
            ' Each Case builds the whole table for one register. Row 0 is always the required
            ' code, added by AddCode.
            Select Case IntVal_TableNo
                Case TableNo.Tbl_PBInfo
                    ' Tbl_PBInfo has 11 rows, 0 to 10. Slip links use all of them except row 2 in
                    ' types 1 and 5, and they use row 2 in type 4.
                    Call AddCode(ClsWk_List, "Str_Code", "事業者・事業場№")                                '0
                    Call AddText(ClsWk_List, "Str_Name", "氏名又は名称", ImeMode.Hiragana)                '1
                    Call AddText(ClsWk_List, "Str_Name2", "名称(2行目)", ImeMode.Hiragana)              '2
                    Call AddText(ClsWk_List, "Str_ZipCode", "郵便番号", ImeMode.Disable)                '3
                    Call AddText(ClsWk_List, "Str_Address1", "住所", ImeMode.Hiragana)                '4
                    Call AddText(ClsWk_List, "Str_Address2", "住所(2行目)", ImeMode.Hiragana)           '5
                    Call AddText(ClsWk_List, "Str_TelNo", "電話番号", ImeMode.Disable)                  '6
                    Call AddText(ClsWk_List, "Str_TypeOfIndustry", "業種", ImeMode.Hiragana)          '7
                    Call AddText(ClsWk_List, "Str_PlaceNo", "場所番号", ImeMode.Disable)                '8
                    Call AddText(ClsWk_List, "Str_LicenseNo", "許可番号", ImeMode.Disable)              '9
                    Call AddText(ClsWk_List, "Str_RegistrationNo", "登録番号", ImeMode.Disable)         '10
                ' The Tbl_Tantousya row order (name 1, affiliation 2, phone 3) matches the "1",
                ' "2" and "3" links in the slip tables.
                Case TableNo.Tbl_Tantousya
                    Call AddCode(ClsWk_List, "Str_Code", "担当者№")                                    '0
                    Call AddText(ClsWk_List, "Str_Name", "氏名", ImeMode.Hiragana)                    '1
                    Call AddText(ClsWk_List, "Str_Affiliation", "所属", ImeMode.Hiragana)             '2
                    Call AddText(ClsWk_List, "Str_TelNo", "電話番号", ImeMode.Disable)                  '3
                Case TableNo.Tbl_NA
                    Call AddCode(ClsWk_List, "Str_Code", "名称№")                                     '0
                    Call AddText(ClsWk_List, "Str_Name", "名称", ImeMode.Hiragana)                    '1
                Case TableNo.Tbl_Yago1
                    Call AddCode(ClsWk_List, "Str_Code", "屋号№")                                     '0
                    Call AddText(ClsWk_List, "Str_Name", "屋号", ImeMode.Hiragana)                    '1
                Case TableNo.Tbl_MtUnloadingSite
                    Call AddCode(ClsWk_List, "Str_Code", "場所№")                                     '0
                    Call AddText(ClsWk_List, "Str_Name", "最終処分の場所・施設", ImeMode.Hiragana)            '1
                Case TableNo.Tbl_MtFacility
                    Call AddCode(ClsWk_List, "Str_Code", "場所№")                                     '0
                    Call AddText(ClsWk_List, "Str_Name", "主な処理の場所", ImeMode.Hiragana)               '1
                Case TableNo.Tbl_MtEmission
                    Call AddCode(ClsWk_List, "Str_Code", "排出事業者№")                                  '0
                    Call AddText(ClsWk_List, "Str_Name", "排出事業者", ImeMode.Hiragana)                 '1
                Case TableNo.Tbl_MtCollector
                    Call AddCode(ClsWk_List, "Str_Code", "運搬業者№")                                   '0
                    Call AddText(ClsWk_List, "Str_Name", "運搬業者", ImeMode.Hiragana)                  '1
                Case TableNo.Tbl_MtTransshipment
                    Call AddCode(ClsWk_List, "Str_Code", "場所№")                                     '0
                    Call AddText(ClsWk_List, "Str_Name", "最終処分の場所・施設", ImeMode.Hiragana)            '1
                Case TableNo.Tbl_MtTransshipmentCollector
                    Call AddCode(ClsWk_List, "Str_Code", "運搬業者№")                                   '0
                    Call AddText(ClsWk_List, "Str_Name", "運搬業者", ImeMode.Hiragana)                  '1
                Case TableNo.Tbl_Disposal
                    Call AddCode(ClsWk_List, "Str_Code", "発生項目№")                                   '0
                    Call AddText(ClsWk_List, "Str_Name", "発生項目", ImeMode.Hiragana)                  '1
                ' Tbl_Syaryou rows 2, 3 and 4 feed the slip car number, car kind and weight boxes.
                ' Row 4 uses the Hiragana IME, unlike the weight box on the slips.
                Case TableNo.Tbl_Syaryou
                    Call AddCode(ClsWk_List, "Str_Code", "車両№")                                     '0
                    Call AddText(ClsWk_List, "Str_Name", "車両名", ImeMode.Hiragana)                   '1
                    Call AddText(ClsWk_List, "Str_CarNo", "車両番号", ImeMode.Disable)                  '2
                    Call AddText(ClsWk_List, "Str_CarKind", "車種", ImeMode.Hiragana)                 '3
                    Call AddText(ClsWk_List, "Str_CarWeight", "車両重量", ImeMode.Hiragana)             '4
                Case TableNo.Tbl_Unit
                    Call AddCode(ClsWk_List, "Str_Code", "単位№")                                     '0
                    Call AddText(ClsWk_List, "Str_Name", "単位", ImeMode.Hiragana)                    '1
                Case TableNo.Tbl_Nisugata
                    Call AddCode(ClsWk_List, "Str_Code", "荷姿№")                                     '0
                    Call AddText(ClsWk_List, "Str_Name", "荷姿", ImeMode.Hiragana)                    '1
                Case TableNo.Tbl_HaikibutuName
                    Call AddCode(ClsWk_List, "Str_Code", "廃棄物の名称№")                                 '0
                    Call AddText(ClsWk_List, "Str_Name", "廃棄物の名称", ImeMode.Hiragana)                '1
                Case TableNo.Tbl_ToxicSubstance
                    Call AddCode(ClsWk_List, "Str_Code", "有害物質№")                                   '0
                    Call AddText(ClsWk_List, "Str_Name", "有害物質等", ImeMode.Hiragana)                 '1
                Case TableNo.Tbl_DisposalMethod
                    Call AddCode(ClsWk_List, "Str_Code", "処分方法№")                                   '0
                    Call AddText(ClsWk_List, "Str_Name", "処分方法", ImeMode.Hiragana)                  '1
                Case TableNo.Tbl_Bikou
                    Call AddCode(ClsWk_List, "Str_Code", "備考№")                                     '0
                    Call AddText(ClsWk_List, "Str_Name", "備考", ImeMode.Hiragana)                    '1
                Case TableNo.Tbl_Kind
                    Call AddCode(ClsWk_List, "Str_Code", "種類№")                                     '0
                    Call AddText(ClsWk_List, "Str_Name", "種類", ImeMode.Hiragana)                    '1
                ' Returning Nothing here, rather than an empty list, is what makes Init_InputInfo
                ' leave these cells empty.
                Case Else
                    'サーバー・クライアント管理、伝票は対象外
                    Return Nothing
            End Select
        Catch ex As Exception

        End Try
        ' Every handled register returns a list of at least two rows: the code and the name.
        Return ClsWk_List
    End Function
#End Region

    Public Sub Dispose() Implements IDisposable.Dispose
        ' After this, Item, TableCtrlIndex and DenpyouMoveInfo return Nothing until Init_InputInfo
        ' and Init_DenpyouMoveInfo are run again.
        Cls_InputInfo = Nothing
        Cls_CtrlIndex = Nothing
        Cls_MoveInfo = Nothing
    End Sub
End Class
