Imports System.Reflection
Imports System.Xml.Serialization
Imports Manifest_SolvoVio

''' <summary>
''' 項目表（NSDSystemTableWrite）と台帳のレコードクラス（NSDSystemTable）。伝票入力画面の InitControl_*、
''' 登録（SetControlToBuff_Denpyou）、マスタからの取込み（SetData_AnyCtrl）が前提にしていること。
''' </summary>
Public Class TableDefinitionTests

    '伝票種類 1～5 の最後の行番号（SFrm_Main.*ControlInit.vb の配列の上限）
    Private Shared ReadOnly IntLastRow As Integer() = {-1, 47, 145, 118, 203, 43}

    Private Shared Function NewTables() As NSDSystemTableWrite
        Dim ClsTables As New NSDSystemTableWrite
        ClsTables.Init_InputInfo(Nothing, -1, -1)
        ClsTables.Init_DenpyouMoveInfo(Nothing, -1, False)
        Return ClsTables
    End Function

    ''' <summary>
    ''' Looks up the table by table number and slip style through the default property, then returns
    ''' the entry for one row from its Items array.
    ''' </summary>
    Private Shared Function Entry(ByVal ClsTables As NSDSystemTableWrite, ByVal IntTable As NSDSystemTable.TableNo, ByVal IntStyle As Integer, ByVal IntRow As Integer) As NSDSystemTableWrite.NSDTableItemInputInfo_Entry
        Return ClsTables(IntTable, IntStyle).Items(IntRow)
    End Function

    <Fact>
    Public Sub SlipTables_SizeTheFormBuffers_AndEveryRowStoresIntoItsRecordOnce()
        Dim ClsTables As NSDSystemTableWrite = NewTables()
        '伝票台帳は 13 番（SFrm_Main.NewRecordAndSearch.vb）、その行 145 は旧／新様式のコンボ
        Assert.Equal(13, CInt(NSDSystemTable.TableNo.Tbl_Denpyou))
        ' The bare number 13 is used on purpose here, and the assert above keeps it tied to
        ' Tbl_Denpyou. In slip style 2 the combo row is row 145, which is that style's last row.
        With ClsTables(13, 2).Items(145)
            Assert.Equal("Str_DenpyouSubKind", .Str_FieldName)
            ' A bitwise And against the flag is non-zero only when the row's special input style
            ' includes combo-box value setting.
            Assert.NotEqual(0, .Int_Specially_InputStyle And NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue)
            Assert.Contains(.Str_InitValue, {"0", "1"})
        End With

        ' Styles 1 to 5 index IntLastRow directly. Its element 0 is never read by this loop.
        For IntStyle As Integer = 1 To 5
            Dim ClsType As Type = NSDSystemTable.GetTableDataType(NSDSystemTable.TableNo.Tbl_Denpyou, IntStyle)
            ' With Style_All, the max count is the last row index, not a row count. For example,
            ' style 2 must report 145, the same row checked above.
            Assert.Equal(IntLastRow(IntStyle), ClsTables.GetTableFieldMaxCount(NSDSystemTable.TableNo.Tbl_Denpyou, IntStyle, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All))
            Assert.Equal("Str_JisyaDenpyouNo", Entry(ClsTables, NSDSystemTable.TableNo.Tbl_Denpyou, IntStyle, 0).Str_FieldName)
            ' Every slip record type must declare these common fields, whatever its style.
            For Each StrCommon As String In {"Str_JisyaDenpyouNo", "Bln_DenpyouPrint", Mdl_Common.StrPub_Field_Name_DenpyouKind, "Date_GrantDay"}
                Assert.NotNull(ClsType.GetField(StrCommon))
            Next

            ' Collects each row's field name so the set can be compared with the record's fields
            ' after the loop.
            Dim ClsStored As New List(Of String)
            For Each ClsEntry As NSDSystemTableWrite.NSDTableItemInputInfo_Entry In ClsTables(NSDSystemTable.TableNo.Tbl_Denpyou, IntStyle).Items
                ' GetField finds only public fields by this exact name. The message names the
                ' record type and the missing field, so a failure shows which style broke.
                Dim ClsField As FieldInfo = ClsType.GetField(ClsEntry.Str_FieldName)
                Assert.True(ClsField IsNot Nothing, ClsType.Name & " lacks " & ClsEntry.Str_FieldName)
                '項目名は入力時の案内と必須入力のメッセージに出る
                Assert.False(String.IsNullOrEmpty(ClsEntry.Str_Name) OrElse ClsEntry.Str_Name = ClsEntry.Str_FieldName, ClsEntry.Str_FieldName)
                '型は項目の入力方法に合う：チェックボックスは Boolean、コンボは番号、テキストは文字か日付
                If ClsEntry.Int_ControlKind = NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_CheckBox Then
                    Assert.Equal(GetType(Boolean), ClsField.FieldType)
                ElseIf (ClsEntry.Int_Specially_InputStyle And NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue) <> 0 Then
                    ' A combo row may store its selection as a number or as text.
                    Assert.Contains(ClsField.FieldType, {GetType(Integer), GetType(String)})
                Else
                    ' Any row that is neither a check box nor a combo is typed text and must land
                    ' in a String or Date field.
                    Assert.Contains(ClsField.FieldType, {GetType(String), GetType(Date)})
                End If
                ClsStored.Add(ClsEntry.Str_FieldName)
            Next
            '印字で読む項目を含め、レコードの項目はどれも１つの行から入力される
            Dim StrFields As String() = ClsType.GetFields().Select(Function(F) F.Name).Where(Function(S) S <> "Bln_DenpyouPrint" AndAlso S <> Mdl_Common.StrPub_Field_Name_DenpyouKind).ToArray
            ' Both sides are sorted ordinally and compared as sequences, so counts must match too.
            ' A field filled by two rows, or a record field no row fills, fails here. The two
            ' names excluded above are the only fields allowed to have no row.
            Assert.Equal(StrFields.OrderBy(Function(S) S, StringComparer.Ordinal), ClsStored.OrderBy(Function(S) S, StringComparer.Ordinal))
        Next
    End Sub

    <Fact>
    Public Sub ControlSlots_ArePermutationsPerKind_AndMoveOrdersVisitEveryRowOnce()
        Dim ClsTables As NSDSystemTableWrite = NewTables()
        For IntStyle As Integer = 1 To 5
            Dim ClsItems As NSDSystemTableWrite.NSDTableItemInputInfo_Entry() = ClsTables(NSDSystemTable.TableNo.Tbl_Denpyou, IntStyle).Items
            ' TableCtrlIndex gives each row the index of its control among controls of the same
            ' kind, so it must have exactly one slot per row.
            Dim IntSlots As Integer() = ClsTables.TableCtrlIndex(NSDSystemTable.TableNo.Tbl_Denpyou, IntStyle).Items
            Assert.Equal(ClsItems.Length, IntSlots.Length)
            For Each IntKind As NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND In {NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox, NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_CheckBox}
                Dim IntCount As Integer = ClsTables.GetTableFieldMaxCount(NSDSystemTable.TableNo.Tbl_Denpyou, IntStyle,
                    If(IntKind = NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_TextBoxCount, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_CheckBoxCount))
                ' Picks the slots of rows of the current kind only. Rows of any other control kind
                ' are not checked by this loop.
                Dim IntKindSlots As Integer() = Enumerable.Range(0, ClsItems.Length).Where(Function(R) ClsItems(R).Int_ControlKind = IntKind).Select(Function(R) IntSlots(R)).ToArray
                ' Sorted slots must equal 0 to count-1. For instance, three text-box rows must use
                ' slots 0, 1 and 2 in some order; a gap or a repeat fails.
                Assert.Equal(Enumerable.Range(0, IntCount), IntKindSlots.OrderBy(Function(N) N))
            Next
            '自社伝票№（行 0 = テキストボックス 0）が移動順の先頭（SFrm_Main.NewRecordAndSearch.vb の Cls_CtrlMoveInfo(0)）
            Assert.Equal(0, IntSlots(0))
            ' The move order lists row indexes in the order the cursor visits them.
            Dim IntMove As Integer() = ClsTables.DenpyouMoveInfo(IntStyle).List.Select(Function(M) M.IntCls_IndexNo).ToArray
            Assert.Equal(0, IntMove(0))
            ' Comparing the sorted order with 0 to length-1 makes every row appear exactly once.
            Assert.Equal(Enumerable.Range(0, ClsItems.Length), IntMove.OrderBy(Function(N) N))
            Dim ClsInfo As NSDSystemTableWrite.NSD_PG_TableFieldInfo = Nothing
            For Each IntRow As Integer In IntMove
                ' The same ClsInfo is passed on each call, and its control kind is then compared
                ' with the row's own kind.
                Assert.Equal(ClsItems(IntRow).Str_FieldName, ClsTables.GetTableFieldName(NSDSystemTable.TableNo.Tbl_Denpyou, IntRow, ClsInfo, IntStyle))
                Assert.Equal(CInt(ClsItems(IntRow).Int_ControlKind), ClsInfo.Int_ControlKind)
            Next
        Next
    End Sub

    <Fact>
    Public Sub LinkFields_NameFieldsOfTheLinkedMaster_AndEveryMasterHasAFieldTableOfItsRecord()
        Dim ClsTables As NSDSystemTableWrite = NewTables()
        For IntStyle As Integer = 1 To 5
            Dim ClsItems As NSDSystemTableWrite.NSDTableItemInputInfo_Entry() = ClsTables(NSDSystemTable.TableNo.Tbl_Denpyou, IntStyle).Items
            ' Only rows that carry link field numbers are checked.
            For Each ClsEntry As NSDSystemTableWrite.NSDTableItemInputInfo_Entry In ClsItems.Where(Function(E) String.IsNullOrEmpty(E.Str_LinkFieldNo) = False)
                Dim StrWhere As String = "style " & IntStyle & " " & ClsEntry.Str_FieldName
                'SetData_AnyCtrl は同じグループの行をテキストボックスとして埋める。グループの行は同じ台帳から
                Assert.True(ClsEntry.Int_GroupNo <> -1, StrWhere)
                Assert.Equal(NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox, ClsEntry.Int_ControlKind)
                Dim IntGroup As Integer = ClsEntry.Int_GroupNo
                Assert.True(ClsItems.Where(Function(E) E.Int_GroupNo = IntGroup).All(Function(E) E.Int_LinkTableNo = ClsEntry.Int_LinkTableNo), StrWhere)
                ' Style -1 asks for the master's record type, which does not vary by slip style.
                Dim ClsMasterType As Type = NSDSystemTable.GetTableDataType(ClsEntry.Int_LinkTableNo, -1)
                ' The link string is split on "O", then on "+". Non-numeric pieces are skipped,
                ' and each number is a row in the linked master's field table. For example,
                ' "3+4O7" checks rows 3, 4 and 7.
                For Each StrPart As String In ClsEntry.Str_LinkFieldNo.Split("O"c).SelectMany(Function(S) S.Split("+"c))
                    If IsNumeric(StrPart) = False Then Continue For
                    Dim StrField As String = ClsTables.GetTableFieldName(ClsEntry.Int_LinkTableNo, CInt(StrPart), -1)
                    Assert.True(StrField IsNot Nothing AndAlso ClsMasterType.GetField(StrField) IsNot Nothing, StrWhere & " -> " & StrPart)
                Next
            Next
        Next

        Dim ClsNames As New NSDSystemTable.NSDTableNameInfo
        ' Walks every table number from Tbl_ServerKanri up to, but not including, Tbl_MAX.
        For IntTable As NSDSystemTable.TableNo = NSDSystemTable.TableNo.Tbl_ServerKanri To NSDSystemTable.TableNo.Tbl_MAX - 1
            Assert.EndsWith("台帳", ClsNames(IntTable))
            Select Case IntTable
                Case NSDSystemTable.TableNo.Tbl_ServerKanri, NSDSystemTable.TableNo.Tbl_ClientKanri
                    ' The two management tables have no field table, so their max count is -1.
                    Assert.Equal(-1, ClsTables.GetTableFieldMaxCount(IntTable, 0, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All))
                Case NSDSystemTable.TableNo.Tbl_Denpyou
                Case Else
                    '登録画面・一覧が使う：マスタの項目表は伝票種類を問わない
                    Dim ClsType As Type = NSDSystemTable.GetTableDataType(IntTable, -1)
                    ' Masters return the same table object for style -1 and style 0.
                    Assert.Same(ClsTables(IntTable, -1), ClsTables(IntTable, 0))
                    ' Row 0 of every master's field table is its code field.
                    Assert.Equal("Str_Code", ClsTables.GetTableFieldName(IntTable, 0, -1))
                    For Each ClsEntry As NSDSystemTableWrite.NSDTableItemInputInfo_Entry In ClsTables(IntTable, 0).Items
                        Assert.True(ClsType.GetField(ClsEntry.Str_FieldName) IsNot Nothing, ClsType.Name & " lacks " & ClsEntry.Str_FieldName)
                    Next
            End Select
        Next
        '保存はデータファイル層の XmlSerializer
        For IntStyle As Integer = -1 To 5
            ' Styles -1 to 5 cover master and slip record types. Combinations with no record type
            ' return Nothing and are skipped.
            For IntTable As NSDSystemTable.TableNo = NSDSystemTable.TableNo.Tbl_ServerKanri To NSDSystemTable.TableNo.Tbl_MAX - 1
                Dim ClsType As Type = NSDSystemTable.GetTableDataType(IntTable, IntStyle)
                If ClsType IsNot Nothing Then
                    ' Constructing an XmlSerializer throws for a type it cannot map, so building
                    ' one is the whole check; nothing is serialized.
                    Dim ClsSerializer As New XmlSerializer(ClsType)
                End If
            Next
        Next
    End Sub
End Class
