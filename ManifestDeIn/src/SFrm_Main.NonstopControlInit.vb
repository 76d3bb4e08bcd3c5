Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

#Region "伝票　産業廃棄物(通常) "
    ''' <summary>
    ''' コントロールの初期化(共通項目)
    ''' </summary>
    ''' <param name="ClsRef_DKind">対象とするマニフェスト像へのポインタ</param>
    Private Sub InitControl_Manifest_IndustrialWaste_A_Nonstop(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        ' The same start index goes to every table call below, so the field numbers in the Cases
        ' match table positions counted from it. Changing it in one call alone would shift those
        ' numbers.
        Try

            'テキストボックス開始インデックス
            Dim Int_StartIndex As Integer = 2
            'マニフェストテーブル番号
            Dim Int_TableNo As NSDSystemTable.TableNo = IntCls_MainTableNo
            '行数
            Dim Int_RowCount As Integer

            'グループボックスのフォーカスチェック用引数の初期化
            InitCtrol_SetForeColorBlack(GB_Manifest_IndustrialWaste_A_Nonstop)
            ' GB_Grant is later attached to fields 1 to 5 and, last of all, to the slip-kind field
            ' 145. It is reset here with the section groups, before either loop attaches it to a
            ' text box.
            InitCtrol_SetForeColorBlack(GB_Grant)
            ' GB_A_Nonstop_1 to GB_A_Nonstop_15 are the section groups that the two loops hand to
            ' SetObjCtrol. For example, GB_A_Nonstop_1 ends up on text fields 6 to 11, and
            ' GB_A_Nonstop_15 on the date fields 137 to 139.
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_1)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_2)
            ' GB_A_Nonstop_3 is the most widely shared group. Text fields 70 to 83 take it. In the
            ' checkbox loop, headers 18 and 43 take it too, and checkboxes 75 and 141 to 144 get
            ' it as a second label.
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_3)
            ' GB_A_Nonstop_4 and GB_A_Nonstop_5 each span both loops. _4 goes to checkboxes 19 to
            ' 41 and to text fields 40 and 42. _5 goes to checkboxes 44 to 68, to the 7440 box at
            ' field 140, and to text fields 63 to 69.
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_4)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_5)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_6)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_7)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_8)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_9)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_10)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_11)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_12)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_13)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_14)
            InitCtrol_SetForeColorBlack(GB_A_Nonstop_15)

            ' These six buttons go with Txt_Nonstop_8, 14, 44, 50, 56 and 62, the boxes given a
            ' _Zip label below (fields 8, 14, 98, 105, 112 and 119).
            InitCtrol_SetForeColorBlack(Btn_Nonstop_8_Zip)
            InitCtrol_SetForeColorBlack(Btn_Nonstop_14_Zip)
            InitCtrol_SetForeColorBlack(Btn_Nonstop_44_Zip)
            InitCtrol_SetForeColorBlack(Btn_Nonstop_50_Zip)
            InitCtrol_SetForeColorBlack(Btn_Nonstop_56_Zip)
            ' No helper in this method receives any of the six zip buttons. Their only link to the
            ' text boxes is the _Zip label set in the matching Cases.
            InitCtrol_SetForeColorBlack(Btn_Nonstop_62_Zip)

            '伝票区分コンボボックスの追加
            With Cmb_DKind
                ' Clearing first keeps the combo at exactly two items when this method runs again
                ' on the same form. Without it, each call would add another 旧様式/新様式 pair, and
                ' index 1 would no longer be the only 新様式 entry.
                .Items.Clear()
                .Items.Add("旧様式")
                .Items.Add("新様式")
                ' Index 0 is 旧様式, so the combo starts on the old format.
                .SelectedIndex = 0
            End With

            ' Called only after the items and the selection are in place.
            InitControl_ComboBox(Cmb_DKind, GB_Grant, Nothing)


            '行数は、テーブルの最大Index数 - 2　(マニフェストは "サブタイトル" と "修正欄" の列がある)
            Dim Const_L_TmpCSetList(145) As ArrayList

            '変数の初期化
            Int_RowCount = ClsPub_SystemTableWrite.GetTableFieldMaxCount(Int_TableNo, Int_StartIndex, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_TextBoxCount)
            ' Int_RowCount counts text boxes only and sizes Cls_TextBox. Int_MaxIndex covers every
            ' field kind and bounds both loops. This is why the array slot always comes from
            ' IndexInfo and never from the loop counter.
            Dim Int_MaxIndex As Integer = ClsPub_SystemTableWrite.GetTableFieldMaxCount(Int_TableNo, Int_StartIndex, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All)

            ' Items is indexed by field number from 0. The two loops read each entry's control
            ' kind, and the checkbox loop reads its read-only flag to set Enabled. The whole
            ' object is also passed to InitControl_OneTextBoxItem.
            Dim Cls_TableItemsInfo As NSDSystemTableWrite.NSDTableItemInputInfo = ClsPub_SystemTableWrite(Int_TableNo, Int_StartIndex)
            ' IndexInfo turns a field number into a slot in Cls_TextBox or Cls_CheckBox. That slot
            ' must be below the matching count, or the assignment fails.
            Dim ClsRef_IndexInfo As NSDSystemTableWrite.NSDTableItemIndexInfo = ClsPub_SystemTableWrite.TableCtrlIndex(Int_TableNo, Int_StartIndex)

            'テキストボックス
            ReDim ClsRef_DKind.Cls_TextBox(Int_RowCount - 1)
            ' The list is created only when missing and is not cleared here, while Cls_TextBox is
            ' re-dimensioned on every call. Each call appends one entry per text box to whatever
            ' the list already holds.
            If ClsRef_DKind.Cls_TextBoxList Is Nothing Then ClsRef_DKind.Cls_TextBoxList = New ArrayList
            ' Int_LoopCount is the field number for both loops and is reset to 0 between them. One
            ' value indexes Items, IndexInfo and Const_L_TmpCSetList together, so all three stay
            ' aligned on the same field.
            Dim Int_LoopCount As Integer = 0
            ' Obj_Ctrl holds the control attached as a label to the current field. It is filled by
            ' the SetObjCtrol calls inside the Cases and read after the Select. Field 0 sets it
            ' before any other text box is reached.
            Dim Obj_Ctrl As Object = Nothing
            ' Obj_LastCtrl is used only in the checkbox loop. There it is passed Nothing at the
            ' start of every item and set only for 75 and 141 to 144. Unlike Obj_Ctrl, it
            ' therefore never carries from one checkbox to the next.
            Dim Obj_LastCtrl As Object = Nothing
            ' The Cases below run in index order, not in the order they are written. 145 runs last
            ' although it is written after 5, and 140 in the checkbox loop runs after 139. The
            ' bound is inclusive, so Items needs Int_MaxIndex + 1 entries. Const_L_TmpCSetList has
            ' slots 0 to 145, so the loop needs Int_MaxIndex to be exactly 145: a higher value
            ' overflows that array, and a lower one never reaches the slip-kind field.
            Do Until (Int_LoopCount > Int_MaxIndex)
                '入力判定
                If Cls_TableItemsInfo.Items(Int_LoopCount).Int_ControlKind <> NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox Then
                    ' The index must advance before Continue, otherwise the loop would stay on a
                    ' non-text field.
                    Int_LoopCount += 1
                    Continue Do
                End If

                'TmpCSetListが未作成の場合は、作成する
                If Const_L_TmpCSetList(Int_LoopCount) Is Nothing Then Const_L_TmpCSetList(Int_LoopCount) = New ArrayList

                'テキストボックスインデックスの取得
                Dim Int_ObjectIndex As Integer = ClsRef_IndexInfo.Items(Int_LoopCount)

                Dim Int_MaxLimitByte As Integer = 0
                Dim Enum_Style As NSDTextBox.NSD_TEXT_INPUT_STYLE = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NORMAL
                ' Bln_OnlyNumber is not changed below, so every box is passed False at 567.
                Dim Bln_OnlyNumber As Boolean = False
                ' The slot is filled before InitControl_OneTextBox, which receives only the DKind
                ' and the index.
                ClsRef_DKind.Cls_TextBox(Int_ObjectIndex) = New NSDTextBox
                '単項目コントロールの初期化
                InitControl_OneTextBox(ClsRef_DKind, Int_ObjectIndex, Int_LoopCount, Int_StartIndex)

                'テキストボックス個別に設定する項目
                Select Case Int_LoopCount
                    ' Only the slip number sets LostFocusDataChange. Its array index is recorded
                    ' so other code can reach the box directly.
                    Case 0    '【字体注意】
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_JisyaDenpyouNo
                            .SetLabel = Lbl_JisyaDenpyouNo
                            ' GB_DenpyoNo is the label control for field 0 alone. Field 1 replaces
                            ' it with GB_Grant, which fields 2 to 5 then keep.
                            SetObjCtrol(Obj_Ctrl, GB_DenpyoNo)
                            .LostFocusDataChange = True
                        End With
                        ClsRef_DKind.IntCls_JisyaDenpyouNo_TextBoxIndex = Int_ObjectIndex
                    ' The set-day field's array index is recorded the same way.
                    Case 1    '【字体注意】
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_1
                            .SetLabel = Lbl_Nonstop_1
                            SetObjCtrol(Obj_Ctrl, GB_Grant)
                            ' Set_DateButton links a button to this slot through the DKind and the
                            ' array index. The same helper serves fields 126, 131, 132 and 137 to
                            ' 139, each with its own button.
                            Set_DateButton(ClsRef_DKind, Int_ObjectIndex, Btn_Nonstop_1)
                        End With
                        ClsRef_DKind.IntCls_SetDay_TextBoxIndex = Int_ObjectIndex
                    Case 2
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_2
                            .SetLabel = Lbl_Nonstop_2
                        End With
                    Case 3
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_3
                            .SetLabel = Lbl_Nonstop_3
                        End With
                    Case 4
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_4
                            .SetLabel = Lbl_Nonstop_4
                            ' Set_HelpList ties a text box slot to a system table, a list button
                            ' and a write button. The two trailing flags are always passed equal.
                            ' They are True for fields 4, 6, 12, 91, 96, 103, 110, 117 and 133,
                            ' and False for every other call in this method.
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_Tantousya, Btn_Nonstop_4, Btn_Nonstop_4_Write, True, True)
                        End With
                    Case 5
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_5
                            .SetLabel = Lbl_Nonstop_5
                        End With
                    ' Paired with Cmb_DKind. Keys 0 and 1 match the two items added at 52 to 55
                    ' (旧様式 at 0, 新様式 at 1), so adding an item there needs a matching key here.
                    ' Runs last in the loop because 145 is the highest field index.
                    Case 145
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            ' Control numbers do not follow field numbers. Field 145 drives
                            ' Txt_Nonstop_81, the number after Txt_Nonstop_80 on field 139, so the
                            ' control number cannot be worked out from the field index alone.
                            .SetTextBox = Txt_Nonstop_81
                            .SetLabel = Lbl_Nonstop_81
                            ' SetComboBox links the slip-kind text box to Cmb_DKind. The combo
                            ' already holds its two items and its selection at this point, because
                            ' it is filled and set before either loop starts.
                            .SetComboBox = Cmb_DKind
                            .SelectKeyCodes = {Keys.D0, Keys.D1}
                            .InputString = NSDTextBox.INPUT_STRING.Number_Null_Equal_Zero
                        End With
                        '短縮機能のため、伝票区分の設定時に参照するコントロールの追加
                        SetObjCtrol(Obj_Ctrl, GB_Grant)
                        ' Kept in a form field so the slip-kind box can be reached without knowing
                        ' its array index.
                        Txt_IndustrialWaste_A_Nonstop_DKIND = ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)

                    Case 6
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_6
                            .SetLabel = Lbl_Nonstop_6
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_1)
                            ' Tbl_PBInfo backs the first text box of the sections that start at
                            ' fields 6, 12, 87, 91, 96, 103, 110, 117, 124, 129 and 133. Only the
                            ' trailing flags differ between those calls.
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Nonstop_6, Btn_Nonstop_6_Write, True, True)
                        End With
                    Case 7
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_7
                            .SetLabel = Lbl_Nonstop_7
                        End With
                    Case 8
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_8
                            .SetLabel = Lbl_Nonstop_8_Zip
                        End With
                    Case 9
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_9
                            .SetLabel = Lbl_Nonstop_9
                        End With
                    Case 10
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_10
                            .SetLabel = Lbl_Nonstop_10
                        End With
                    ' The second box of a pair reuses the label of the first: 11 with 10, 17 with
                    ' 16, 71 with 70, and so on. 82 and 83 both reuse the label of 81.
                    Case 11
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_11
                            .SetLabel = Lbl_Nonstop_10
                        End With
                    Case 12
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_12
                            .SetLabel = Lbl_Nonstop_12
                            ' None of the Cases for fields 13 to 17 calls SetObjCtrol, so those
                            ' text boxes all keep GB_A_Nonstop_2 from here. The next change comes
                            ' at field 40, because fields 18 to 39 are handled only by the
                            ' checkbox loop.
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_2)
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Nonstop_12, Btn_Nonstop_12_Write, True, True)
                        End With

                    Case 13
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_13
                            .SetLabel = Lbl_Nonstop_13
                        End With
                    Case 14
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_14
                            .SetLabel = Lbl_Nonstop_14_Zip
                        End With
                    Case 15
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_15
                            .SetLabel = Lbl_Nonstop_15
                        End With
                    Case 16
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_16
                            .SetLabel = Lbl_Nonstop_16
                        End With
                    Case 17
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_17
                            .SetLabel = Lbl_Nonstop_16
                        End With
                    ' Fields 40, 42, 63, 65, 67 and 69 have no label of their own. Each one
                    ' follows one of the 追加項目 checkboxes one index earlier: 39, 41, 62, 64, 66 and
                    ' 68.
                    Case 40
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            ' From this point, control numbers and field numbers drift further
                            ' apart. Field 40 drives Txt_Nonstop_18 because the checkbox fields 18
                            ' to 39 between them take no text box.
                            .SetTextBox = Txt_Nonstop_18
                            ' GB_A_Nonstop_4 is the same group that checkboxes 19 to 41 get in the
                            ' checkbox loop. The extra-item text boxes 40 and 42 therefore share a
                            ' label control with the checkboxes they follow.
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_4)
                        End With
                    Case 42
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_19
                        End With
                    Case 63
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_20
                            ' GB_A_Nonstop_5 matches the group given to checkboxes 44 to 68, so
                            ' text fields 63, 65, 67 and 69 share it with the 特別管理 checkboxes that
                            ' come one index before each of them.
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_5)
                        End With
                    Case 65
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_21
                        End With
                    Case 67
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_22
                        End With
                    Case 69
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_23
                        End With
                    Case 70
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_24
                            .SetLabel = Lbl_Nonstop_24
                            ' Fields 70 to 83 all take GB_A_Nonstop_3 from here, since no Case
                            ' between them calls SetObjCtrol. Checkboxes 75 and 80, which sit in
                            ' this range, get their labels only in the checkbox loop.
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_3)
                            ' In this section the pairs 70-71, 72-73, 76-77 and 78-79, and the
                            ' trio 81-83, get a help list on their first field only. The following
                            ' fields reuse that first field's label and have no list of their own.
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_Unit, Btn_Nonstop_24, Btn_Nonstop_24_Write, False, False)
                        End With
                    Case 71
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_25
                            .SetLabel = Lbl_Nonstop_24
                        End With
                    Case 72
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_26
                            .SetLabel = Lbl_Nonstop_26
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_Nisugata, Btn_Nonstop_26, Btn_Nonstop_26_Write, False, False)
                        End With
                    Case 73
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_27
                            .SetLabel = Lbl_Nonstop_26
                        End With
                    Case 74
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_28
                            .SetLabel = Lbl_Nonstop_28
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_HaikibutuName, Btn_Nonstop_28, Btn_Nonstop_28_Write, False, False)

                        End With
                    ' Lbl_Nonstop_29 is attached here, to field 77, and also to checkbox 75 in the
                    ' checkbox loop. One label therefore serves both the text pair and the
                    ' checkbox just before it.
                    Case 76
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_29
                            .SetLabel = Lbl_Nonstop_29
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_ToxicSubstance, Btn_Nonstop_29, Btn_Nonstop_29_Write, False, False)
                        End With
                    Case 77
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_30
                            .SetLabel = Lbl_Nonstop_29
                        End With
                    Case 78
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_31
                            .SetLabel = Lbl_Nonstop_31

                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_DisposalMethod, Btn_Nonstop_31, Btn_Nonstop_31_Write, False, False)
                        End With
                    Case 79
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_32
                            .SetLabel = Lbl_Nonstop_31
                        End With
                    ' Lbl_Nonstop_33 is attached to fields 81 to 83 here. The checkbox loop
                    ' attaches it again to checkbox 80 and to checkboxes 141 to 144, so six
                    ' controls share it.
                    Case 81
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_33
                            .SetLabel = Lbl_Nonstop_33
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_Bikou, Btn_Nonstop_33, Btn_Nonstop_33_Write, False, False)
                        End With
                    Case 82
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_34
                            .SetLabel = Lbl_Nonstop_33
                        End With
                    Case 83
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_35
                            .SetLabel = Lbl_Nonstop_33
                        End With
                    ' Fields 84 to 86 are checkboxes, so 87 is the first text box under
                    ' GB_A_Nonstop_6. The checkbox loop gives the same group to 84, 85 and 86.
                    Case 87
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_36
                            .SetLabel = Lbl_Nonstop_36
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_6)
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Nonstop_36, Btn_Nonstop_36_Write, False, False)
                        End With
                    Case 88
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_37
                            .SetLabel = Lbl_Nonstop_37
                        End With
                    ' Fields 89 and 90 are checkboxes, so 91 opens the GB_A_Nonstop_7 text
                    ' section. Fields 92 to 94 keep that group because their Cases set no label
                    ' control.
                    Case 91
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_38
                            .SetLabel = Lbl_Nonstop_38
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_7)
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Nonstop_38, Btn_Nonstop_38_Write, True, True)
                        End With
                    Case 92
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_39
                            .SetLabel = Lbl_Nonstop_39
                        End With
                    Case 93
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_40
                            .SetLabel = Lbl_Nonstop_40
                        End With
                    Case 94
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_41
                            .SetLabel = Lbl_Nonstop_41
                        End With
                    ' The sections at GB_A_Nonstop_8 to _13 share a layout. Each starts with one
                    ' 斜線 checkbox one index below its first text box (95, 102, 109, 116, 123 and
                    ' 128). The checkbox loop gives that checkbox the same group as the text
                    ' fields after it.
                    Case 96
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_42
                            .SetLabel = Lbl_Nonstop_42
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_8)
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Nonstop_42, Btn_Nonstop_42_Write, True, True)
                        End With
                    Case 97
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_43
                            .SetLabel = Lbl_Nonstop_43
                        End With
                    Case 98
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_44
                            .SetLabel = Lbl_Nonstop_44_Zip
                        End With
                    Case 99
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_45
                            .SetLabel = Lbl_Nonstop_45
                        End With
                    Case 100
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_46
                            .SetLabel = Lbl_Nonstop_46
                        End With
                    Case 101
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_47
                            .SetLabel = Lbl_Nonstop_46
                        End With
                    Case 103
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_48
                            .SetLabel = Lbl_Nonstop_48
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_9)
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Nonstop_48, Btn_Nonstop_48_Write, True, True)
                        End With
                    Case 104
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_49
                            .SetLabel = Lbl_Nonstop_49
                        End With
                    Case 105
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_50
                            .SetLabel = Lbl_Nonstop_50_Zip
                        End With
                    Case 106
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_51
                            .SetLabel = Lbl_Nonstop_51
                        End With
                    Case 107
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_52
                            .SetLabel = Lbl_Nonstop_52
                        End With
                    Case 108
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_53
                            .SetLabel = Lbl_Nonstop_52
                        End With
                    Case 110
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_54
                            .SetLabel = Lbl_Nonstop_54
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_10)
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Nonstop_54, Btn_Nonstop_54_Write, True, True)
                        End With
                    Case 111
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_55
                            .SetLabel = Lbl_Nonstop_55
                        End With
                    Case 112
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_56
                            .SetLabel = Lbl_Nonstop_56_Zip
                        End With
                    Case 113
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_57
                            .SetLabel = Lbl_Nonstop_57
                        End With
                    Case 114
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_58
                            .SetLabel = Lbl_Nonstop_58
                        End With
                    Case 115
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_59
                            .SetLabel = Lbl_Nonstop_58
                        End With
                    Case 117
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_60
                            .SetLabel = Lbl_Nonstop_60
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_11)
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Nonstop_60, Btn_Nonstop_60_Write, True, True)
                        End With
                    Case 118
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_61
                            .SetLabel = Lbl_Nonstop_61
                        End With
                    Case 119
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_62
                            .SetLabel = Lbl_Nonstop_62_Zip
                        End With
                    Case 120
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_63
                            .SetLabel = Lbl_Nonstop_63
                        End With
                    Case 121
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_64
                            .SetLabel = Lbl_Nonstop_64
                        End With
                    Case 122
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_65
                            .SetLabel = Lbl_Nonstop_64
                        End With
                    ' Sections _12 and _13 differ from the earlier ones. After the PBInfo list,
                    ' the next field gets a Tbl_Tantousya list and the fields after that get date
                    ' buttons: 126 here, and 131 and 132 in the following section.
                    Case 124
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_66
                            .SetLabel = Lbl_Nonstop_66
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_12)
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Nonstop_66, Btn_Nonstop_66_Write, False, False)
                        End With
                    Case 125
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_67
                            .SetLabel = Lbl_Nonstop_67
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_Tantousya, Btn_Nonstop_67, Btn_Nonstop_67_Write, False, False)
                        End With
                    Case 126
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_68
                            .SetLabel = Lbl_Nonstop_68
                            Call Set_DateButton(ClsRef_DKind, Int_ObjectIndex, Btn_Nonstop_68)
                        End With
                    Case 127
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_69
                            .SetLabel = Lbl_Nonstop_69
                        End With
                    Case 129
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_70
                            .SetLabel = Lbl_Nonstop_70
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_13)
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Nonstop_70, Btn_Nonstop_70_Write, False, False)
                        End With
                    Case 130
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_71
                            .SetLabel = Lbl_Nonstop_71
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_Tantousya, Btn_Nonstop_71, Btn_Nonstop_71_Write, False, False)
                        End With
                    Case 131
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_72
                            .SetLabel = Lbl_Nonstop_72
                            Call Set_DateButton(ClsRef_DKind, Int_ObjectIndex, Btn_Nonstop_72)
                        End With
                    Case 132
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_73
                            .SetLabel = Lbl_Nonstop_73
                            Call Set_DateButton(ClsRef_DKind, Int_ObjectIndex, Btn_Nonstop_73)
                        End With
                    ' Section _14 has a help list only on field 133. Fields 134 to 136 keep their
                    ' own labels, get no helper, and inherit GB_A_Nonstop_14 as their label
                    ' control.
                    Case 133
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_74
                            .SetLabel = Lbl_Nonstop_74
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_14)
                            Call Set_HelpList(ClsRef_DKind, Int_ObjectIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Nonstop_74, Btn_Nonstop_74_Write, True, True)
                        End With
                    Case 134
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_75
                            .SetLabel = Lbl_Nonstop_75
                        End With
                    Case 135
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_76
                            .SetLabel = Lbl_Nonstop_76
                        End With
                    Case 136
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_77
                            .SetLabel = Lbl_Nonstop_77
                        End With
                    ' The last section is three date fields, 137 to 139. Each gets its own date
                    ' button and no help list, and all three take GB_A_Nonstop_15 from this Case.
                    Case 137
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_78
                            .SetLabel = Lbl_Nonstop_78
                            SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_15)
                            Call Set_DateButton(ClsRef_DKind, Int_ObjectIndex, Btn_Nonstop_78)
                        End With
                    Case 138
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_79
                            .SetLabel = Lbl_Nonstop_79
                            Call Set_DateButton(ClsRef_DKind, Int_ObjectIndex, Btn_Nonstop_79)
                        End With
                    Case 139
                        With ClsRef_DKind.Cls_TextBox(Int_ObjectIndex)
                            .SetTextBox = Txt_Nonstop_80
                            .SetLabel = Lbl_Nonstop_80
                            Call Set_DateButton(ClsRef_DKind, Int_ObjectIndex, Btn_Nonstop_80)
                        End With
                End Select

                '活字ラベルの追加
                If Obj_Ctrl IsNot Nothing Then
                    ' Obj_Ctrl is not cleared between iterations. A field whose Case makes no
                    ' SetObjCtrol call gets whatever the last call left, so fields 2 to 5 follow
                    ' field 1 and fields 7 to 11 follow field 6.
                    ClsRef_DKind.Cls_TextBox(Int_ObjectIndex).AddLabelCtrl(Obj_Ctrl, False)
                End If

                ' Runs after the Select, so the text box and label attached there are already set.
                Call InitControl_OneTextBoxItem(ClsRef_DKind, Int_ObjectIndex, Int_LoopCount, Cls_TableItemsInfo, Bln_OnlyNumber)
                ' For each field, the list and the array hold the same object.
                ClsRef_DKind.Cls_TextBoxList.Add(ClsRef_DKind.Cls_TextBox(Int_ObjectIndex))

                '初期設定項目
                Call InitControl_TextBox_SetStdInfo(ClsRef_DKind.Cls_TextBox(Int_ObjectIndex))

                ' This is the only advance for a text-box field. Together with the advance before
                ' Continue, it makes the loop visit every index from 0 to Int_MaxIndex exactly
                ' once and leave with Int_LoopCount at Int_MaxIndex + 1.
                Int_LoopCount += 1
            Loop

            'チェックボックス
            Int_RowCount = ClsPub_SystemTableWrite.GetTableFieldMaxCount(Int_TableNo, Int_StartIndex, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_CheckBoxCount)

            ' Sized by the checkbox count. A count of zero gives an empty array, and any checkbox
            ' field would then fail at 593.
            ReDim ClsRef_DKind.Cls_CheckBox(Int_RowCount - 1)
            ' The checkbox pass walks the same field range from 0. Without this reset it would
            ' start at Int_MaxIndex + 1 and end at once, leaving every Cls_CheckBox slot empty.
            Int_LoopCount = 0
            ' Cleared so the last text box's label control does not carry into the checkbox loop.
            Obj_Ctrl = Nothing
            ' Obj_LastCtrl_2 is Nothing until case 61 runs. If field 61 is not a checkbox, case
            ' 140 copies Nothing back into Obj_Ctrl, and the 7440 box gets no Obj_Ctrl label.
            Dim Obj_LastCtrl_2 As Object = Nothing
            ' The bound matches the text loop, so both passes see the same fields. Each pass picks
            ' out its own control kind, and no field is handled by both.
            Do Until (Int_LoopCount > Int_MaxIndex)
                '入力判定
                If Cls_TableItemsInfo.Items(Int_LoopCount).Int_ControlKind <> NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_CheckBox Then
                    Int_LoopCount += 1
                    Continue Do
                End If

                'コントロールインデックスの取得
                Dim Int_ObjectIndex As Integer = ClsRef_IndexInfo.Items(Int_LoopCount)

                ' Unlike the text boxes, checkboxes are added to no list here. They are kept only
                ' in Cls_CheckBox, at the slot that IndexInfo gives for the field.
                ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex) = New NSDCheckBox
                Call InitControl_OneCheckBox(ClsRef_DKind, Int_ObjectIndex, Int_LoopCount, Int_StartIndex)

                'その他項目
                SetObjCtrol(Obj_LastCtrl, Nothing)

                '単項目設定
                Select Case Int_LoopCount
                    'マニフェスト_産業廃棄物(通常)
                    Case 18
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1
                        ' Only the item name in brackets goes into CustomMsg here. The common
                        ' suffix is added after the Select, so every checkbox message ends the
                        ' same way.
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「種類(普通の産業廃棄物)」"
                        ' Obj_Ctrl is not cleared per checkbox, so 20 to 41 keep what case 19 left
                        ' and 45 to 61 keep what case 44 left.
                        SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_3)
                    ' Case 19 switches Obj_Ctrl to GB_A_Nonstop_4. The 普通の産業廃棄物 kind checkboxes
                    ' that follow keep it up to and including 41.
                    Case 19
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_1
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「0100 燃えがら」"
                        SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_4)
                    Case 20
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_2
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「0200 汚泥」"
                    Case 21
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_3
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「0300 廃油」"
                    Case 22
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_4
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「0400 廃酸」"
                    Case 23
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_5
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「0500 廃アルカリ」"
                    Case 24
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_6
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「0600 廃プラスチック類」"
                    Case 25
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_7
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「0700 紙くず」"
                    Case 26
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_8
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「0800 木くず」"
                    Case 27
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_9
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「0900 繊維くず」"
                    Case 28
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_10
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「1000 動植物性残さ」"
                    Case 29
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_11
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「1100 ゴムくず」"
                    Case 30
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_12
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「1200 金属くず」"
                    Case 31
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_13
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「1300 ガラス・コンクリート・陶磁器くず」"
                    Case 32
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_14
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「1400 鉱さい」"
                    Case 33
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_15
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「1500 がれき類」"
                    Case 34
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_16
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「1600 家畜のふん尿」"
                    Case 35
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_17
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「1700 家畜の死体」"
                    Case 36
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_18
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「1800 ばいじん」"
                    Case 37
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_19
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「1900 13号廃棄物」"
                    Case 38
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_20
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「4000 動物系固形不要物」"
                    ' Checkboxes 39 and 41 are the 追加項目 entries of the ordinary list. Their own
                    ' Cases set no label, so they keep GB_A_Nonstop_4, the same group their
                    ' following text fields 40 and 42 get in the text loop.
                    Case 39
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_21
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「普通の産業廃棄物 － 追加項目1」"
                    Case 41
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind1_22
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「普通の産業廃棄物 － 追加項目2」"
                    ' Header 43 goes back to GB_A_Nonstop_3, the same group as header 18, so both
                    ' kind headers share a label control while their item lists each have their
                    ' own group.
                    Case 43
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「種類(特別管理産業廃棄物)」"
                        SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_3)
                    ' Case 44 moves to GB_A_Nonstop_5. Case 61 saves that value so that the 7440
                    ' box at field 140 can get it back after the later sections have changed
                    ' Obj_Ctrl.
                    Case 44
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_1
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7000 引火性廃油」"
                        SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_5)
                    Case 45
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_2
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7010 引火性廃油(有害)」"
                    Case 46
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_3
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7100 強酸」"
                    Case 47
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_4
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7110 強酸(有害)」"
                    Case 48
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_5
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7200 強アルカリ」"
                    Case 49
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_6
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7210 強アルカリ(有害)」"
                    Case 50
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_7
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7300 感染性廃棄物」"
                    Case 51
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_8
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7410 PCB等」"
                    Case 52
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_9
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7421 廃石綿等」"
                    Case 53
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_10
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7422 指定下水汚泥」"
                    Case 54
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_11
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7423 鉱さい(有害)」"
                    Case 55
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_12
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7424 燃えがら(有害)」"
                    Case 56
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_13
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7425 廃油(有害)」"
                    Case 57
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_14
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7426 汚泥(有害)」"
                    Case 58
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_15
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7427 廃酸(有害)」"
                    Case 59
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_16
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7428 廃アルカリ(有害)」"
                    Case 60
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_17
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7429 ばいじん(有害)」"
                    Case 61
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_18
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7430 13号廃棄物(有害)」"
                        ' Saved here only for case 140; nothing else reads Obj_LastCtrl_2.
                        Obj_LastCtrl_2 = Obj_Ctrl
                    Case 140
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_7440
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「7440 廃水銀等」"
                        ' The loop runs in index order, so 140 comes after 139, long after 61, and
                        ' cases 75 to 128 have changed Obj_Ctrl since then. Restoring the value
                        ' saved at 61 gives the 7440 checkbox the same label control as the other
                        ' 7000-series checkboxes, even though its index sits apart from them.
                        Obj_Ctrl = Obj_LastCtrl_2
                    ' Checkboxes 62, 64, 66 and 68 set no Obj_Ctrl either, so the 特別管理 extra items
                    ' also keep GB_A_Nonstop_5. That matches the text fields 63 to 69 that follow
                    ' them.
                    Case 62
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_19
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「特別管理産業廃棄物 － 追加項目1」"
                    Case 64
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_20
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「特別管理産業廃棄物 － 追加項目2」"
                    Case 66
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_21
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「特別管理産業廃棄物 － 追加項目3」"
                    Case 68
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind2_22
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「特別管理産業廃棄物 － 追加項目4」"

                    Case 75
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_Nonstop_29
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「産業廃棄物 - 有害物質等の斜線」"
                        ' Checkboxes 75 and 141 get two label controls: a label in Obj_Ctrl and
                        ' GB_A_Nonstop_3 in Obj_LastCtrl.
                        SetObjCtrol(Obj_Ctrl, Lbl_Nonstop_29)
                        SetObjCtrol(Obj_LastCtrl, GB_A_Nonstop_3)
                    ' Checkbox 80 gets only Lbl_Nonstop_33. Obj_LastCtrl was reset at the top of
                    ' the item and is not set here, so unlike 75 and 141 it has a single label
                    ' control.
                    Case 80
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_Nonstop_33
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「産業廃棄物 - 備考・通信欄の斜線」"
                        SetObjCtrol(Obj_Ctrl, Lbl_Nonstop_33)
                    Case 141
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind3_1
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「備考・通信欄 － 水銀使用製品産業廃棄物」"
                        SetObjCtrol(Obj_Ctrl, Lbl_Nonstop_33)
                        SetObjCtrol(Obj_LastCtrl, GB_A_Nonstop_3)
                    Case 142
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind3_2
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「備考・通信欄 － 水銀含有ばいじん等」"
                        ' 142 to 144 make no call for Obj_Ctrl, so they keep what 141 left in it.
                        SetObjCtrol(Obj_LastCtrl, GB_A_Nonstop_3)
                    Case 143
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind3_3
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「備考・通信欄 － 石綿含有産業廃棄物」"
                        SetObjCtrol(Obj_LastCtrl, GB_A_Nonstop_3)
                    Case 144
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_Kind3_4
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「備考・通信欄 － 特定産業廃棄物」"
                        SetObjCtrol(Obj_LastCtrl, GB_A_Nonstop_3)
                    ' From 84 on, each checkbox takes the group of the text fields that follow it.
                    ' Checkboxes 85 and 86 set nothing and keep GB_A_Nonstop_6 from here.
                    Case 84
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_1
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「中間処理産業廃棄物 － 帳簿記載のとおり」"
                        SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_6)
                    Case 85
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_2
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「中間処理産業廃棄物 － 当欄記載のとおり」"
                    Case 86
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_Nonstop_36
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「中間処理産業廃棄物 － 斜線」"
                    ' Checkboxes 89 and 90 both end up under GB_A_Nonstop_7, set in case 89 and
                    ' kept by 90. Text fields 91 to 94 get the same group.
                    Case 89
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_3
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「最終処分の場所 － 委託契約書記載のとおり」"
                        SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_7)
                    Case 90
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_IndustrialWaste_4
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「最終処分の場所 － 当欄記載のとおり」"
                    Case 95
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_Nonstop_42
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「運搬受託者 - 斜線」"
                        SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_8)
                    Case 102
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_Nonstop_48
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「運搬先の事業場 - 斜線」"
                        SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_9)
                    Case 109
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_Nonstop_54
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「処分受託者 - 斜線」"
                        SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_10)
                    Case 116
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_Nonstop_60
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「積替え又は保管 - 斜線」"
                        SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_11)
                    Case 123
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_Nonstop_66
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「運搬の受託 - 斜線」"
                        SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_12)
                    Case 128
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox = Chk_Nonstop_70
                        ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).CustomMsg = "「処分の委託 - 斜線」"
                        SetObjCtrol(Obj_Ctrl, GB_A_Nonstop_13)

                        'その他
                    Case Else
                        ' Any checkbox field with no Case here ends the whole checkbox loop, not
                        ' just this item. The box created at 593 then keeps no SetCheckBox, and
                        ' every later checkbox index is left unset. A new checkbox field in the
                        ' table therefore needs its own Case here.
                        Exit Do
                End Select

                'チェックボックス個別設定(備考の設定)
                If String.IsNullOrEmpty(ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox.Text) = True Then
                    ' Reached only for boxes that got a SetCheckBox above, because Case Else
                    ' leaves the loop first. Only a box whose own Text is empty or Nothing gets
                    ' BorderWidth 2.
                    ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).BorderWidth = 2
                End If

                '活字ラベルの追加
                If Obj_Ctrl IsNot Nothing Then
                    ' Obj_Ctrl is added before Obj_LastCtrl. For 75 and 141 to 144 the label goes
                    ' on first and GB_A_Nonstop_3 second, and every other checkbox gets at most
                    ' the Obj_Ctrl entry.
                    ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).AddLabelCtrl(Obj_Ctrl)
                End If
                If Obj_LastCtrl IsNot Nothing Then
                    ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).AddLabelCtrl(Obj_LastCtrl)
                End If

                'CustomMsgの内容を、チェックがある場合に合わせる
                With ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex)
                    ' Appended once per call, because the NSDCheckBox is new each time at 593.
                    ' Example: 「0200 汚泥」 becomes 「0200 汚泥」の場合はチェックを付けます。
                    If NSDIsNullOrEmpty(.CustomMsg) = False Then .CustomMsg &= "の場合はチェックを付けます。"
                End With

                ' Enabled is the inverse of the table item's read-only flag.
                ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex).SetCheckBox.Enabled = Not Cls_TableItemsInfo.Items(Int_LoopCount).Txt_ReadOnly

                'その他項目
                Select Case Int_LoopCount
                    Case 140
                        ' The same value just given to Enabled, kept in form fields for these six
                        ' checkboxes only.
                        BlnCls_Tmp_IndustrialWaste_Kind2_7440 = Not Cls_TableItemsInfo.Items(Int_LoopCount).Txt_ReadOnly
                    Case 62
                        BlnCls_Tmp_IndustrialWaste_Kind2_19 = Not Cls_TableItemsInfo.Items(Int_LoopCount).Txt_ReadOnly
                    Case 141
                        BlnCls_Tmp_IndustrialWaste_Kind3_1 = Not Cls_TableItemsInfo.Items(Int_LoopCount).Txt_ReadOnly
                    Case 142
                        BlnCls_Tmp_IndustrialWaste_Kind3_2 = Not Cls_TableItemsInfo.Items(Int_LoopCount).Txt_ReadOnly
                    Case 143
                        BlnCls_Tmp_IndustrialWaste_Kind3_3 = Not Cls_TableItemsInfo.Items(Int_LoopCount).Txt_ReadOnly
                    Case 144
                        BlnCls_Tmp_IndustrialWaste_Kind3_4 = Not Cls_TableItemsInfo.Items(Int_LoopCount).Txt_ReadOnly
                End Select

                '初期設定項目
                Call InitControl_CheckBox_SetStdInfo(ClsRef_DKind.Cls_CheckBox(Int_ObjectIndex))

                ' This advance is reached only after a handled checkbox. Case Else leaves the loop
                ' before this point, so an unhandled field ends the pass with Int_LoopCount still
                ' on that field.
                Int_LoopCount += 1
            Loop

            'マニフェストコントロール追加の一括設定
            Call Set_AddChangeGetTextBox(ClsRef_DKind, Const_L_TmpCSetList, ClsRef_IndexInfo)

            '以下の設定は初期設定では為されない

            If ClsRef_DKind.Cls_CtrlMoveInfo Is Nothing Then
                ClsRef_DKind.Cls_CtrlMoveInfo = New NSDControlMove.NSD_C_MoveInfo
                ' The handler is attached only when the move info is created, so calling this
                ' method again for the same DKind does not register it twice.
                AddHandler ClsRef_DKind.Cls_CtrlMoveInfo.Event_GetAfterMoveCount, AddressOf GetAfterMoveCountEventHandler
            End If
            ' Like Cls_TextBoxList, this list is created only when missing and is kept across
            ' calls rather than replaced.
            If ClsRef_DKind.Cls_CtrlList Is Nothing Then
                ClsRef_DKind.Cls_CtrlList = New ArrayList
            End If

            '初期設定時の登録処理
            Dim Cls_PG_DCtrlInfo As New NSD_PG_DenpyouCtrlSettingInfo
            With Cls_PG_DCtrlInfo
                ' The settings object carries the DKind. The final SetSkipList call reaches the
                ' move info through Cls_PG_DCtrlInfo.Cls_DKind, so this assignment must come
                ' before that call.
                .Cls_DKind = ClsRef_DKind
                ' The move list sets the cursor order. Entries are taken in list order, which need
                ' not follow field numbers.
                Dim ClsRef_MInfo As NSDControlMove.NSD_CM_MoveInfo_List = ClsPub_SystemTableWrite.DenpyouMoveInfo(Int_StartIndex)

                Dim Ctrl_Tab As Object = Nothing
                ' One registration is made per entry in the move list, in list order. For an empty
                ' list, Length - 1 is -1, so the body never runs and SetSkipList works on whatever
                ' was registered before.
                For Each_Count As Integer = 0 To ClsRef_MInfo.List.Length - 1
                    Dim ClsRef_Item As NSDSystemTableWrite.NSD_PG_TableFieldInfo = Nothing
                    ' ClsRef_Item starts as Nothing on each pass. It is read right after this call
                    ' for the control kind and skip group, so the call must supply field info for
                    ' every index that appears in the move list.
                    Call ClsPub_SystemTableWrite.GetTableFieldName(Int_TableNo, ClsRef_MInfo.List(Each_Count).IntCls_IndexNo, ClsRef_Item, Int_StartIndex)


                    With Cls_PG_DCtrlInfo
                        ' Cls_PG_DCtrlInfo is one object reused for every entry. A field kind
                        ' other than text box or checkbox leaves Int_CStyle and both index fields
                        ' as the previous entry set them.
                        Select Case ClsRef_Item.Int_ControlKind
                            Case NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox
                                .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                                ' Maps the table field number to the array slot through the same
                                ' IndexInfo used by the loops, so the move list points at the same
                                ' slots that were filled there.
                                .Int_TxtBoxIndex = ClsRef_IndexInfo.Items(ClsRef_MInfo.List(Each_Count).IntCls_IndexNo)
                            Case NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                                .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                                .Int_CheckBoxIndex = ClsRef_IndexInfo.Items(ClsRef_MInfo.List(Each_Count).IntCls_IndexNo)
                        End Select
                        ' Example: an entry with index 100 falls in 95 To 136 and goes to
                        ' TabPage4. Index 141 matches the explicit list and goes to TabPage2.
                        ' Index 145 matches nothing and keeps the previous entry's tab.
                        Select Case ClsRef_MInfo.List(Each_Count).IntCls_IndexNo

                            ' Fields 6 to 17 are the GB_A_Nonstop_1 and GB_A_Nonstop_2 sections.
                            Case 6 To 17
                                Ctrl_Tab = TabPage1
                            ' 140 to 144 are numbered after the fifth tab's range, but they belong
                            ' to the waste-kind and remarks checkboxes. They are listed separately
                            ' so they stay on TabPage2.
                            Case 18 To 83, 140, 141, 142, 143, 144
                                Ctrl_Tab = TabPage2
                            ' Fields 84 to 94 cover the GB_A_Nonstop_6 and GB_A_Nonstop_7
                            ' sections, with their checkboxes and text fields together.
                            Case 84 To 94
                                Ctrl_Tab = TabPage3
                            ' Fields 95 to 136 span sections _8 to _14. Each 斜線 checkbox shares
                            ' the tab of the text fields after it.
                            Case 95 To 136
                                Ctrl_Tab = TabPage4
                            ' Fields 137 to 139 are the three date fields of GB_A_Nonstop_15.
                            Case 137 To 139
                                Ctrl_Tab = TabPage5

                        End Select
                        ' Ctrl_Tab is declared outside the loop and never cleared. An index that
                        ' matches no range above (0 to 5 and 145) takes the tab of the entry
                        ' before it, or Nothing if it comes first in the move list.
                        .Ctrl_TabPage = Ctrl_Tab
                        ' The skip group comes from the table item, not from the move entry.
                        .Int_SkipGroupNo = ClsRef_Item.Int_SkipGroupNo
                        ' Int_SIndex keeps the table field number. Int_TxtBoxIndex and
                        ' Int_CheckBoxIndex hold the array slot, so both numberings reach
                        ' InitControl_SetDenpyouCtrlInfo.
                        .Int_SIndex = ClsRef_MInfo.List(Each_Count).IntCls_IndexNo
                    End With

                    ' Set outside the With block, but on the same shared object.
                    Cls_PG_DCtrlInfo.Int_AfterMoveCount1 = ClsRef_MInfo.List(Each_Count).IntCls_AfterMoveCount
                    ' The same object goes in on every pass. Whatever
                    ' InitControl_SetDenpyouCtrlInfo needs from it has to be taken during this
                    ' call, because the next pass overwrites the fields.
                    Call InitControl_SetDenpyouCtrlInfo(Cls_PG_DCtrlInfo, Nothing)
                Next

                With ClsRef_DKind.Cls_CtrlMoveInfo
                    ' Txt_Search01 and P_Manifest_IndustrialWaste_A_Nonstop are the controls
                    ' before the first entry and after the last entry of the move list. Neither is
                    ' among the fields registered in the loop.
                    .Cls_FirstBeforeCtrl = Txt_Search01
                    .Cls_LastNextCtrl = P_Manifest_IndustrialWaste_A_Nonstop

                    ' These endpoint settings are written on every call, after the registrations.
                    ' They replace whatever an earlier call left on a reused move info.
                    .BlnCls_LastNextCtrl_MoveAndReturn = True
                End With
            End With

            ' Called after the loop, so every entry is registered before the skip list is set.
            Cls_PG_DCtrlInfo.Cls_DKind.Cls_CtrlMoveInfo.SetSkipList()
        Catch ex As Exception
            ' Any exception, such as an index past Const_L_TmpCSetList or an empty slot, stops
            ' setup at that step and is only shown. Controls after that point stay uninitialized,
            ' and nothing is rethrown to the caller.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

End Class
