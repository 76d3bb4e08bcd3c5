' Binds one slip kind's system-table fields to this form's text boxes, check boxes and combo
' boxes, then registers every bound control for keyboard movement. The single method reads field
' counts, per-field definitions and a field-to-slot map for that kind. It walks all fields twice,
' first text boxes and then check boxes, creating wrapper objects in the caller's ClsRef_DKind and
' attaching the matching form controls, labels and group boxes. It then walks the kind's move list
' to record each control's style, slot, tab page and skip group. Both wrapper arrays are sized
' before their pass, and the move list is processed only after both passes have filled them.
Partial Class SFrm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the caller's ClsRef_DKind in place for slip kind 4. Cls_TextBox and Cls_CheckBox are
    ''' replaced by freshly sized arrays on every call. Cls_TextBoxList, Cls_CtrlMoveInfo and
    ''' Cls_CtrlList are created only when they are still Nothing; otherwise they are reused as they
    ''' are. Nothing is returned. If an exception occurs, whatever was filled up to that point stays
    ''' in ClsRef_DKind, and the error is only reported to the user.
    ''' </summary>
    Private Sub InitControl_Manifest_IndustrialWaste_Construction_Relation_Waste( _
                ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo _
                )

        ' One Try covers every step. A failure in any table lookup, array index or binding
        ' therefore ends the whole setup at that point. The remaining text-box fields, the
        ' check-box pass and the move list are then left unprocessed, and the Catch at the end
        ' only shows the message.
        Try
            '伝票種類
            Dim IntT_TableKindNo As Integer = 4

            ' Table number used by every GetTableFieldMaxCount, Item, TableCtrlIndex and
            ' GetTableFieldName call below. Together with IntT_TableKindNo it selects which field
            ' definitions drive both passes and the move list.
            Dim IntT_TableNo As NSDSystemTable.TableNo
            IntT_TableNo = Me.IntCls_MainTableNo

            '---------------------------------------
            '初期カラーセット
            InitCtrol_SetForeColorBlack(Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste)
            ' Every group box from 1 to 28 is passed through InitCtrol_SetForeColorBlack before
            ' any field is bound. These group boxes are the ones later handed to SetObjCtrol and
            ' attached to wrappers as extra label controls. The slip's outer group box is handled
            ' the same way just above.
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_1)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_2)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_3)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_4)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_5)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_6)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_7)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_8)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_9)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_10)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_11)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_12)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_13)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_14)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_15)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_16)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_17)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_18)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_19)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_20)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_21)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_22)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_23)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_24)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_25)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_26)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_27)
            InitCtrol_SetForeColorBlack(Me.GB_IWCR_Waste_28)


            ' Only these seven postal-code buttons get the same call. Their numbers match the text
            ' boxes whose labels end in _Zip: 10, 16, 75, 86, 97, 107 and 112.
            InitCtrol_SetForeColorBlack(Me.Btn_IWCR_Waste_10_Zip)
            InitCtrol_SetForeColorBlack(Me.Btn_IWCR_Waste_16_Zip)
            InitCtrol_SetForeColorBlack(Me.Btn_IWCR_Waste_75_Zip)
            InitCtrol_SetForeColorBlack(Me.Btn_IWCR_Waste_86_Zip)
            InitCtrol_SetForeColorBlack(Me.Btn_IWCR_Waste_97_Zip)
            InitCtrol_SetForeColorBlack(Me.Btn_IWCR_Waste_107_Zip)
            InitCtrol_SetForeColorBlack(Me.Btn_IWCR_Waste_112_Zip)

            ' Unit combo for the first quantity field. Its item at index 0 is the no-print choice,
            ' and SelectedIndex 0 makes the combo start on it. It holds five items, matching the
            ' five digit keys D0 to D4 that the field-20 wrapper receives in the text-box pass, so
            ' the list and the key array need to be kept in step when either is edited.
            With Me.Cmb_IWCR_Waste_20
                .Items.Clear()
                .Items.Add("印刷なし")
                .Items.Add("t")
                .Items.Add("㎏")
                .Items.Add("立法メートル(㎥)")
                .Items.Add("リットル(ℓ)")
                .SelectedIndex = 0
            End With
            ' Each combo is handed to InitControl_ComboBox together with the group box of the
            ' field that binds it, and Nothing as the third argument. Here that is group box 5,
            ' the same one field 20 opens through SetObjCtrol in the text-box pass.
            InitControl_ComboBox(Me.Cmb_IWCR_Waste_20, Me.GB_IWCR_Waste_5, Nothing)
            ' Three items here (no print plus two choices), matching the three digit keys D0 to D2
            ' given to field 113, the field that binds this combo. Group box 11 is the one field
            ' 112 opens just before field 113.
            With Me.Cmb_IWCR_Waste_70
                .Items.Clear()
                .Items.Add("印刷なし")
                .Items.Add("帳簿記載のとおり")
                .Items.Add("当欄記載のとおり")
                .SelectedIndex = 0
            End With
            InitControl_ComboBox(Me.Cmb_IWCR_Waste_70, Me.GB_IWCR_Waste_11, Nothing)
            With Me.Cmb_IWCR_Waste_73
                .Items.Clear()
                .Items.Add("印刷なし")
                .Items.Add("委託契約書記載のとおり")
                .Items.Add("当欄記載のとおり")
                .SelectedIndex = 0
            End With
            InitControl_ComboBox(Me.Cmb_IWCR_Waste_73, Me.GB_IWCR_Waste_12, Nothing)
            ' Cmb_IWCR_Waste_79, _90 and _115 all carry the same three-item list: no print, then
            ' yes, then no. Each is paired with a different group box (13, 15 and 22), matching
            ' the group box carried by the field that binds it: 122, 134 and 171.
            With Me.Cmb_IWCR_Waste_79
                .Items.Clear()
                .Items.Add("印刷なし")
                .Items.Add("有")
                .Items.Add("無")
                .SelectedIndex = 0
            End With
            InitControl_ComboBox(Me.Cmb_IWCR_Waste_79, Me.GB_IWCR_Waste_13, Nothing)
            With Me.Cmb_IWCR_Waste_90
                .Items.Clear()
                .Items.Add("印刷なし")
                .Items.Add("有")
                .Items.Add("無")
                .SelectedIndex = 0
            End With
            InitControl_ComboBox(Me.Cmb_IWCR_Waste_90, Me.GB_IWCR_Waste_15, Nothing)
            With Me.Cmb_IWCR_Waste_115
                .Items.Clear()
                .Items.Add("印刷なし")
                .Items.Add("有")
                .Items.Add("無")
                .SelectedIndex = 0
            End With
            InitControl_ComboBox(Me.Cmb_IWCR_Waste_115, Me.GB_IWCR_Waste_22, Nothing)
            ' Cmb_IWCR_Waste_117 gets group box 22, the same as Cmb_IWCR_Waste_115. Fields 171 and
            ' 173, which bind these two combos, both inherit group box 22 from field 167 in the
            ' text-box pass. This combo offers two units after no print, so field 173 gets three
            ' digit keys.
            With Me.Cmb_IWCR_Waste_117
                .Items.Clear()
                .Items.Add("印刷なし")
                .Items.Add("t")
                .Items.Add("立法メートル(㎥)")
                .SelectedIndex = 0
            End With
            InitControl_ComboBox(Me.Cmb_IWCR_Waste_117, Me.GB_IWCR_Waste_22, Nothing)
            '---------------------------------------
            Const INT_LIST_SIZE = 203
            ' Per-field lists indexed by field number. The declared bound 203 gives 204 slots,
            ' from 0 to 203. The text-box pass puts an empty ArrayList only at indices that are
            ' text-box fields, so any text-box field index must stay within 0 to 203. The array is
            ' handed to Set_AddChangeGetTextBox after both passes.
            Dim T_ArrayLists(INT_LIST_SIZE) As ArrayList

            Dim IntT_MaxTextBox As Integer
            ' IntT_MaxTextBox sizes the text-box wrapper array. IntT_FieldSize is used by both
            ' While loops as the last field index, inclusive. For example, a field size of 203
            ' makes each pass visit fields 0 to 203, which is 204 fields in all.
            Dim IntT_FieldSize As Integer

            'テキストボックスの数を取得する
            IntT_MaxTextBox = ClsPub_SystemTableWrite.GetTableFieldMaxCount(IntT_TableNo, _
                                IntT_TableKindNo, _
                                NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_TextBoxCount)
            IntT_FieldSize = ClsPub_SystemTableWrite.GetTableFieldMaxCount(IntT_TableNo, _
                                IntT_TableKindNo, _
                                NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All)

            '_Pri.Dat_Table_物件のテーブル用テキストボックス数だけﾃｰﾌﾞﾙが存在する
            Dim ClsT_SystemTable As NSDSystemTableWrite.NSDTableItemInputInfo
            ' ClsT_SystemTable gives each field's definition by field index: control kind,
            ' read-only flag and skip group. ClsT_SystemCtrl maps a field index to its slot in the
            ' array for that control kind. Text-box and check-box slots therefore index two
            ' separate arrays, and each must fall within its own array's bounds.
            Dim ClsT_SystemCtrl As NSDSystemTableWrite.NSDTableItemIndexInfo

            ClsT_SystemTable = ClsPub_SystemTableWrite.Item(IntT_TableNo, IntT_TableKindNo)
            ClsT_SystemCtrl = ClsPub_SystemTableWrite.TableCtrlIndex(IntT_TableNo, IntT_TableKindNo)

            ' ReDim without Preserve discards any wrappers left from an earlier run and leaves
            ' IntT_MaxTextBox empty slots, numbered from 0 to the count minus one. Every text-box
            ' field's mapped slot must lie in that range. Otherwise the assignment of the new
            ' wrapper throws, and the Catch ends the setup.
            ReDim ClsRef_DKind.Cls_TextBox(IntT_MaxTextBox - 1)

            ' The list is created only when it is missing. An existing list is appended to and
            ' never cleared here, so its entries accumulate if this method runs again on the same
            ' ClsRef_DKind.
            If ClsRef_DKind.Cls_TextBoxList Is Nothing Then
                ClsRef_DKind.Cls_TextBoxList = New ArrayList
            End If

            Dim IntT_I As Integer = 0
            ' OneC1 holds the group box to attach to each wrapper. It is cleared only before the
            ' loop, not per field. Whatever SetObjCtrol last left in it therefore carries on to
            ' every following text box until another SetObjCtrol replaces it. For example, field 3
            ' sets group box 2, fields 4 and 5 inherit it, and field 6 switches back to group box
            ' 1.
            Dim OneC1 As New Object
            OneC1 = Nothing
            ' Visits every field index from 0 to IntT_FieldSize inclusive, so
            ' ClsT_SystemTable.Items must have an entry at IntT_FieldSize. Both branches advance
            ' IntT_I by exactly one, which is what ends the loop.
            While (IntT_I <= IntT_FieldSize)
                If ClsT_SystemTable.Items(IntT_I).Int_ControlKind <> _
                    NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox Then

                    ' Fields of any other control kind, including check boxes, are only stepped
                    ' over here. The second pass picks up the check boxes.
                    IntT_I += 1
                Else
                    ' Only text-box fields receive an ArrayList. Every other index in T_ArrayLists
                    ' stays Nothing when it reaches Set_AddChangeGetTextBox.
                    If T_ArrayLists(IntT_I) Is Nothing Then
                        T_ArrayLists(IntT_I) = New ArrayList
                    End If

                    Dim IntT_ToIndex As Integer
                    Dim BlnT_MaxData As Boolean
                    Dim TextBox1 As NSDTextBox.NSD_TEXT_INPUT_STYLE
                    Dim intT_Len As Integer

                    ' Turns the field index into the text-box slot. From here on the wrapper is
                    ' addressed by IntT_ToIndex, while the Select below still switches on the
                    ' field index IntT_I. Two different fields therefore must never map to the
                    ' same slot.
                    IntT_ToIndex = ClsT_SystemCtrl.Items(IntT_I)

                    intT_Len = 0
                    TextBox1 = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NORMAL
                    BlnT_MaxData = False

                    ' The wrapper has to exist before InitControl_OneTextBox and the Select run.
                    ' Both reach it through Cls_TextBox(IntT_ToIndex), and the freshly ReDimmed
                    ' slot would otherwise still hold Nothing.
                    ClsRef_DKind.Cls_TextBox(IntT_ToIndex) = New NSDTextBox
                    ' Receives the slot, the field index and the kind number together. This lets
                    ' the new wrapper be prepared from its field definition before any form
                    ' control is attached to it.
                    Call InitControl_OneTextBox(ClsRef_DKind, _
                                                IntT_ToIndex, _
                                                IntT_I, IntT_TableKindNo)

                    'テキストボックスとコントロールの関連付け
                    Select Case IntT_I
                        ' Field 0 is bound to the slip-number text box and label and opens the
                        ' slip-number group box. Its slot is stored in
                        ' IntCls_JisyaDenpyouNo_TextBoxIndex, so other code can reach this wrapper
                        ' directly by slot. It is the only field in this method that sets
                        ' LostFocusDataChange.
                        Case 0 'テキストボックス番号：000000
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_JisyaDenpyouNo
                                .SetLabel = Me.Lbl_JisyaDenpyouNo

                                '計上書込み対象
                                .LostFocusDataChange = True

                                ' SetObjCtrol calls are the only statements in this loop that
                                ' replace OneC1. Placing the call inside the With has no effect on
                                ' which wrapper receives the group box; that happens after the
                                ' Select.
                                Call SetObjCtrol(OneC1, Me.GB_DenpyoNo)
                            End With

                            '----- 一連№  ----------------------------------------
                            ClsRef_DKind.IntCls_JisyaDenpyouNo_TextBoxIndex = IntT_ToIndex
                            '------------------------------------------------------
                        Case 1 '1. 日付
                            '_Denpyou    intC_001(07)          '1. 日付  003

                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                'テキストボックス
                                .SetTextBox = Me.Txt_IWCR_Waste_1
                                ' Field 1 opens group box 1 and gets its own date button through
                                ' Set_DateButton. Like field 0, it records its slot in a dedicated
                                ' property, here IntCls_SetDay_TextBoxIndex.
                                .SetLabel = Me.Lbl_IWCR_Waste_1

                                'グループボックス
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_1)
                            End With

                            '日付　ボタン移動対象
                            Call Set_DateButton(ClsRef_DKind, _
                                                 IntT_ToIndex, _
                                                 Me.Btn_IWCR_Waste_1)
                            '----- 日付  ------------------------------------------
                            ClsRef_DKind.IntCls_SetDay_TextBoxIndex = IntT_ToIndex
                            '------------------------------------------------------

                        Case 2 '2. ページ数
                            '_Denpyou    intC_002(02)          '2. ページ数  048
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                ' Field 2 makes no SetObjCtrol call, so it inherits group box 1
                                ' from field 1.
                                .SetTextBox = Me.Txt_IWCR_Waste_2
                                .SetLabel = Me.Lbl_IWCR_Waste_2
                            End With

                        ' Field 3 opens group box 2 and gets a lookup against Tbl_Tantousya, wired
                        ' to a lookup button and a write button, with both trailing flags True.
                        ' Fields 8 and 14 repeat this pattern against Tbl_PBInfo.
                        Case 3 '3. 責任者コード
                            '_Denpyou    txtC_01_01(06)        '3. 責任者コード  004
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_3
                                .SetLabel = Me.Lbl_IWCR_Waste_3
                                'グループボックス
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_2)

                                '入力があるなしに関わらず最新を読みに行く
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_Tantousya, _
                                                    Me.Btn_IWCR_Waste_3, _
                                                    Me.Btn_IWCR_Waste_3_Write, True, True)
                            End With

                        ' Fields 4 and 5 bind only a text box and a label, and keep group box 2
                        ' from field 3.
                        Case 4 '4. 事業場名１
                            '_Denpyou    txtC_01_02(40)        '4. 事業場名１  005
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_4
                                .SetLabel = Me.Lbl_IWCR_Waste_4
                            End With

                        Case 5 '5. 事業場名２
                            '_Denpyou    txtC_01_03(40)        '5. 事業場名２  006
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_5
                                .SetLabel = Me.Lbl_IWCR_Waste_5
                            End With


                        ' Field 6 returns to group box 1, the one field 1 opened. Fields 6 and 7
                        ' are therefore attached to the same group box as fields 1 and 2, even
                        ' though field 3 sits between them.
                        Case 6 '6. 管理票交付担当者
                            '_Denpyou    txtC_00_01_02(20)     '6. 管理票交付担当者  051
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_6
                                .SetLabel = Me.Lbl_IWCR_Waste_6
                                'グループボックス
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_1)
                            End With


                        Case 7 '7. 担当者名
                            '_Denpyou    txtC_00_02_12(20)     '7. 担当者名  007
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_7
                                .SetLabel = Me.Lbl_IWCR_Waste_7
                            End With


                        ' Fields 8 to 13 form one block under group box 3, headed by the
                        ' Tbl_PBInfo lookup on field 8. Fields 14 to 19 repeat the same layout
                        ' under group box 4, headed by field 14.
                        Case 8 '8. 運搬受託者(1)-はき荷コード
                            '_Denpyou    nuC_02_01_01(06)      '8. 運搬受託者(1)-はき荷コード  008
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_8
                                .SetLabel = Me.Lbl_IWCR_Waste_8
                                'グループボックス
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_3)

                                '入力があるなしに関わらず最新を読みに行く
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_PBInfo, _
                                                    Me.Btn_IWCR_Waste_8, _
                                                    Me.Btn_IWCR_Waste_8_Write, True, True)
                            End With

                        Case 9 '9. 運搬受託者(1)-法人(個人)名
                            '_Denpyou    txtC_02_01_02(40)     '9. 運搬受託者(1)-法人(個人)名  009
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_9
                                .SetLabel = Me.Lbl_IWCR_Waste_9
                            End With

                        ' Field 10 takes the _Zip label belonging to Btn_IWCR_Waste_10_Zip, one of
                        ' the seven buttons passed through InitCtrol_SetForeColorBlack at the
                        ' start. Field 16 does the same with its own _Zip label.
                        Case 10 '10. 運搬受託者(1)-郵便番号
                            '_Denpyou    txtC_02_01_05(07)     '10. 運搬受託者(1)-郵便番号  010
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_10
                                .SetLabel = Me.Lbl_IWCR_Waste_10_Zip
                            End With

                        Case 11  '11. 運搬受託者(1)-住所1
                            '_Denpyou    txtC_02_01_03(40)     '11. 運搬受託者(1)-住所1  011
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_11
                                .SetLabel = Me.Lbl_IWCR_Waste_11
                            End With


                        Case 12 '12. 運搬受託者(1)-住所2
                            '_Denpyou    txtC_02_01_04(40)     '12. 運搬受託者(1)-住所2  012
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_12
                                .SetLabel = Me.Lbl_IWCR_Waste_12
                            End With


                        Case 13 '13. 運搬受託者(1)-電話番号
                            '_Denpyou    txtC_02_01_06(15)     '13. 運搬受託者(1)-電話番号  013
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_13
                                .SetLabel = Me.Lbl_IWCR_Waste_13
                            End With


                        Case 14 '14. 運搬受託者(2)-はき荷コード
                            '_Denpyou    nuC_03_01_01(06)      '14. 運搬受託者(2)-はき荷コード  014
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_14
                                .SetLabel = Me.Lbl_IWCR_Waste_14
                                'グループボックス
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_4)

                                '入力があるなしに関わらず最新を読みに行く
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_PBInfo, _
                                                    Me.Btn_IWCR_Waste_14, _
                                                    Me.Btn_IWCR_Waste_14_Write, True, True)
                            End With

                        Case 15 '15. 運搬受託者(2)-法人(個人)名
                            '_Denpyou    txtC_03_01_02(40)     '15. 運搬受託者(2)-法人(個人)名  015
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_15
                                .SetLabel = Me.Lbl_IWCR_Waste_15
                            End With


                        Case 16 '16. 運搬受託者(2)-郵便番号
                            '_Denpyou    txtC_03_01_05(07)     '16. 運搬受託者(2)-郵便番号  016
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_16
                                .SetLabel = Me.Lbl_IWCR_Waste_16_Zip
                            End With

                        Case 17  '17. 運搬受託者(2)-住所1
                            '_Denpyou    txtC_03_01_03(40)     '17. 運搬受託者(2)-住所1  017
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_17
                                .SetLabel = Me.Lbl_IWCR_Waste_17
                            End With

                        Case 18 '18. 運搬受託者(2)-住所2
                            '_Denpyou    txtC_03_01_04(40)     '18. 運搬受託者(2)-住所2  018
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_18
                                .SetLabel = Me.Lbl_IWCR_Waste_18
                            End With

                        Case 19 '19. 運搬受託者(2)-電話番号
                            '_Denpyou    txtC_03_01_06(15)     '19. 運搬受託者(2)-電話番号  019
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_19
                                .SetLabel = Me.Lbl_IWCR_Waste_19
                            End With

                        ' Field 20 both opens group box 5 and binds the five-item unit combo
                        ' prepared at the start. Group box 5 is also the one that combo was paired
                        ' with in InitControl_ComboBox.
                        Case 20 '20. 取り扱い数量１　数字部
                            '_Denpyou    nuC_04_01_01(07)      '20. 取り扱い数量１　数字部  020
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_20
                                .SetLabel = Me.Lbl_IWCR_Waste_20

                                'コンボボックス
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_5)
                                .SetComboBox = Me.Cmb_IWCR_Waste_20

                                ' Declaring the array with bound 4 gives five elements, one digit
                                ' key from D0 to D4 for each of the five combo items.
                                Dim SelKeys(4) As Keys
                                SelKeys(0) = Keys.D0
                                SelKeys(1) = Keys.D1
                                SelKeys(2) = Keys.D2
                                SelKeys(3) = Keys.D3
                                SelKeys(4) = Keys.D4
                                .SelectKeyCodes = SelKeys
                            End With

                        ' Field numbers jump here because the odd fields from 21 to 37 are check
                        ' boxes, handled in the second pass. Field 22 opens group box 6, which the
                        ' check-box pass also gives to field 21, so the quantity text boxes and
                        ' their check boxes share one group box.
                        Case 22 '22. 取り扱い数量１単位
                            '_Denpyou    nuC_04_01_02(02)      '22. 取り扱い数量１単位  021
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_21
                                .SetLabel = Me.Lbl_IWCR_Waste_22

                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_6)

                            End With

                        ' Fields 24 to 48 reuse a few shared labels (Lbl_IWCR_Waste_22, _23 and
                        ' _24) instead of one label per field. None of them calls SetObjCtrol, so
                        ' all of them keep group box 6 from field 22.
                        Case 24 '24. 取り扱い数量２　数字部
                            '_Denpyou    nuC_04_02_01(07)      '24. 取り扱い数量２　数字部  022
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_22
                                .SetLabel = Me.Lbl_IWCR_Waste_22
                            End With

                        Case 26 '26. 取り扱い数量２単位
                            '_Denpyou    nuC_04_02_02(02)      '26. 取り扱い数量２単位  023
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_23
                                .SetLabel = Me.Lbl_IWCR_Waste_22
                            End With

                        Case 28 '28. 取り扱い数量３　数字部
                            '_Denpyou    nuC_04_03_01(07)      '28. 取り扱い数量３　数字部  024
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_24
                                .SetLabel = Me.Lbl_IWCR_Waste_22
                            End With

                        Case 30 '30. 取り扱い数量３単位
                            '_Denpyou    nuC_04_03_02(02)      '30. 取り扱い数量３単位  025
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_25
                                .SetLabel = Me.Lbl_IWCR_Waste_22
                            End With

                        Case 32 '32. 取り扱い数量４　数字部
                            '_Denpyou    nuC_04_04_01(07)      '32. 取り扱い数量４　数字部  026
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_26
                                .SetLabel = Me.Lbl_IWCR_Waste_22
                            End With

                        Case 34 '34. 取り扱い数量４単位
                            '_Denpyou    nuC_04_04_02(02)      '34. 取り扱い数量４単位  027
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_27
                                .SetLabel = Me.Lbl_IWCR_Waste_24
                            End With

                        Case 36 '36. 取り扱い数量５　数字部
                            '_Denpyou    nuC_04_05_01(07)      '36. 取り扱い数量５　数字部  028
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_28
                                .SetLabel = Me.Lbl_IWCR_Waste_24
                            End With

                        Case 38 '38. 取り扱い数量５単位
                            '_Denpyou    nuC_04_05_02(02)      '38. 取り扱い数量５単位  029
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_29
                                .SetLabel = Me.Lbl_IWCR_Waste_23
                            End With

                        ' Fields 39 to 48 continue group box 6. Their labels alternate between
                        ' Lbl_IWCR_Waste_24 and _23, and the gaps at 40, 43 and 46 are check
                        ' boxes.
                        Case 39 '39. 運搬場所１
                            '_Denpyou    txtC_04_01(20)        '39. 運搬場所１  030
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_30
                                .SetLabel = Me.Lbl_IWCR_Waste_24
                            End With

                        Case 41 '41. 運搬場所２
                            '_Denpyou    txtC_04_02(22)        '41. 運搬場所２  031
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_31
                                .SetLabel = Me.Lbl_IWCR_Waste_23
                            End With

                        Case 42 '42. 運搬場所２　追加
                            '_Denpyou    txtC_04_02_plus(22)   '42. 運搬場所２　追加  032
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_32
                                .SetLabel = Me.Lbl_IWCR_Waste_24
                            End With

                        Case 44 '44. 運搬場所３
                            '_Denpyou    txtC_04_03(22)        '44. 運搬場所３  033
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_33
                                .SetLabel = Me.Lbl_IWCR_Waste_23
                            End With

                        Case 45 '45. 運搬場所３　追加
                            '_Denpyou    txtC_04_03_plus(22)   '45. 運搬場所３　追加  034
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_34
                                .SetLabel = Me.Lbl_IWCR_Waste_24
                            End With

                        Case 47 '47. 整理番号１
                            '_Denpyou    nuC_04_01_03(05)      '47. 整理番号１  035
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_35
                                .SetLabel = Me.Lbl_IWCR_Waste_23
                            End With

                        Case 48 '48. 整理番号２
                            '_Denpyou    nuC_04_02_03(05)      '48. 整理番号２  036
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_36
                                .SetLabel = Me.Lbl_IWCR_Waste_24
                            End With

                        ' Field 50 opens group box 7. Fields 52 to 60 share Lbl_IWCR_Waste_38 with
                        ' it and keep group box 7. The odd fields from 49 to 61 in between are
                        ' check boxes.
                        Case 50 '50. 摘要
                            '_Denpyou    txtC_05_00_00(100)    '50. 摘要  063
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_37
                                .SetLabel = Me.Lbl_IWCR_Waste_38
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_7)
                            End With

                        Case 52 '52. 摘要1
                            '_Denpyou    txtC_05_00_01(40)     '52. 摘要1  109
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_38
                                .SetLabel = Me.Lbl_IWCR_Waste_38
                            End With

                        Case 54 '54. 摘要2
                            '_Denpyou    txtC_05_00_02(40)     '54. 摘要2  110
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_39
                                .SetLabel = Me.Lbl_IWCR_Waste_38
                            End With

                        Case 56 '56. 摘要3
                            '_Denpyou    txtC_05_00_03(40)     '56. 摘要3  111
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_40
                                .SetLabel = Me.Lbl_IWCR_Waste_38
                            End With

                        Case 58 '58. 摘要4
                            '_Denpyou    txtC_05_00_04(40)     '58. 摘要4  112
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_41
                                .SetLabel = Me.Lbl_IWCR_Waste_38
                            End With

                        Case 60 '60. 摘要5
                            '_Denpyou    txtC_05_00_05(40)     '60. 摘要5  113
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_42
                                .SetLabel = Me.Lbl_IWCR_Waste_38
                            End With

                        ' Fields 62 to 72 make no SetObjCtrol call, so they still carry group box
                        ' 7 from field 50. Their labels alternate between Lbl_IWCR_Waste_39 and
                        ' _40.
                        Case 62 '62. 処分終了日
                            '_Denpyou    intC_006(06)          '62. 処分終了日  064
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_43
                                .SetLabel = Me.Lbl_IWCR_Waste_40
                            End With

                        Case 64 '64. 処分終了日　年
                            '_Denpyou    intC_006_02(02)       '64. 処分終了日　年  104
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_44
                                .SetLabel = Me.Lbl_IWCR_Waste_39
                            End With

                        Case 65 '65. 処分終了日　月
                            '_Denpyou    intC_006_03(02)       '65. 処分終了日　月  105
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_45
                                .SetLabel = Me.Lbl_IWCR_Waste_40
                            End With

                        Case 67 '67. 処分終了日(2)　年
                            '_Denpyou    intC_101_02(02)       '67. 処分終了日(2)　年  108
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_46
                                .SetLabel = Me.Lbl_IWCR_Waste_39
                            End With

                        Case 68 '68. 処分終了日(2)　月
                            '_Denpyou    intC_101_03(02)       '68. 処分終了日(2)　月  109
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_47
                                .SetLabel = Me.Lbl_IWCR_Waste_40
                            End With

                        Case 70 '70. 処分終了日(3)　年
                            '_Denpyou    intC_102_02(02)       '70. 処分終了日(3)　年  110
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_48
                                .SetLabel = Me.Lbl_IWCR_Waste_39
                            End With

                        Case 71 '71. 処分終了日(3)　月
                            '_Denpyou    intC_102_03(02)       '71. 処分終了日(3)　月  111
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_49
                                .SetLabel = Me.Lbl_IWCR_Waste_40
                            End With

                        ' Field 72 gets one extra label, Lbl_IWCR_Waste_50, through AddLabelCtrl
                        ' with False. This comes on top of its main label and the carried group
                        ' box 7, which is attached after the Select.
                        Case 72 '72. 処分終了日(3)
                            '_Denpyou    intC_102(06)          '72. 処分終了日(3)  112
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_50
                                .SetLabel = Me.Lbl_IWCR_Waste_40
                                'ラベル追加
                                .AddLabelCtrl(Me.Lbl_IWCR_Waste_50, False)
                            End With

                        ' Field 74 opens group box 8. Fields 76 to 89 keep it, with labels
                        ' alternating between Lbl_IWCR_Waste_51 and _52.
                        Case 74 '74. 処分事業場の所在地
                            '_Denpyou    txtC_11_01_01(40)     '74. 処分事業場の所在地  065
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_51
                                .SetLabel = Me.Lbl_IWCR_Waste_52
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_8)
                            End With

                        Case 76 '76. 事業場の名称
                            '_Denpyou    txtC_11_02_01(40)     '76. 事業場の名称  066
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_52
                                .SetLabel = Me.Lbl_IWCR_Waste_51
                            End With

                        Case 77 '77. 事業場の名称(2)
                            '_Denpyou    txtC_11_02_02(40)     '77. 事業場の名称(2)  067
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_53
                                .SetLabel = Me.Lbl_IWCR_Waste_52
                            End With

                        Case 79 '79. 電話番号（大）
                            '_Denpyou    txtC_11_02_03(15)     '79. 電話番号（大）  068
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_54
                                .SetLabel = Me.Lbl_IWCR_Waste_51
                            End With

                        Case 80 '80. 電話番号（小）
                            '_Denpyou    txtC_11_02_04(15)     '80. 電話番号（小）  069
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_55
                                .SetLabel = Me.Lbl_IWCR_Waste_52
                            End With

                        Case 82 '82. 代表者名（大）
                            '_Denpyou    txtC_11_02_05(40)     '82. 代表者名（大）  070
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_56
                                .SetLabel = Me.Lbl_IWCR_Waste_51
                            End With

                        Case 83 '83. 代表者名（小）
                            '_Denpyou    txtC_11_02_06(40)     '83. 代表者名（小）  071
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_57
                                .SetLabel = Me.Lbl_IWCR_Waste_52
                            End With

                        Case 85 '85. 担当者名（大）
                            '_Denpyou    txtC_11_02_07(40)     '85. 担当者名（大）  072
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_58
                                .SetLabel = Me.Lbl_IWCR_Waste_51
                            End With

                        Case 86 '86. 担当者名（小）
                            '_Denpyou    txtC_11_02_08(40)     '86. 担当者名（小）  073
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_59
                                .SetLabel = Me.Lbl_IWCR_Waste_52
                            End With

                        Case 88 '88. Fax　番号（大）
                            '_Denpyou    txtC_11_02_09(15)     '88. Fax　番号（大）  074
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_60
                                .SetLabel = Me.Lbl_IWCR_Waste_51
                            End With

                        Case 89 '89. FAX　番号（小）
                            '_Denpyou    txtC_11_02_10(15)     '89. FAX　番号（小）  075
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_61
                                .SetLabel = Me.Lbl_IWCR_Waste_52
                            End With


                        ' Field 94 opens group box 9. Like fields 96 to 110, it sets no label at
                        ' all. These wrappers are attached only to their text box and the carried
                        ' group box.
                        Case 94 '94. 産業廃棄物の名称
                            '_Denpyou    txtC_11_02_11(60)     '94. 産業廃棄物の名称  076
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_62
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_9)
                            End With


                        Case 96 '96. 数量数字部
                            '_Denpyou    txtC_11_02_12(07)     '96. 数量数字部  077
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_63
                            End With


                        Case 98 '98. 数量単位
                            '_Denpyou    txtC_11_02_13(20)     '98. 数量単位  180
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_64
                            End With


                        Case 100 '100. 実行日
                            '_Denpyou    txtC_11_02_14(10)     '100. 実行日  181
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_65
                            End With


                        ' Field 106 opens group box 10, which fields 108 and 110 keep. The
                        ' check-box pass gives the same group box to fields 101 to 109.
                        Case 106 '106. 運搬先の事業場名１
                            '_Denpyou    txtC_12_01_01(40)     '106. 運搬先の事業場名１  077
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_66
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_10)
                            End With


                        Case 108 '108. 運搬先の事業場名２
                            '_Denpyou    txtC_12_01_02(40)     '108. 運搬先の事業場名２  078
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_67
                            End With


                        Case 110 '110. 追加
                            '_Denpyou    txtC_12_01_plus(40)   '110. 追加  079
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_68
                            End With


                        ' Field 112 opens group box 11 and gets a Tbl_PBInfo lookup with both
                        ' trailing flags False, unlike the True, True of fields 3, 8 and 14.
                        Case 112 '112. 中間処分前の産業廃棄物の種類（大括弧）
                            '_Denpyou    txtC_00_07(14)        '112. 中間処分前の産業廃棄物の種類（大括弧）  081
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_69
                                .SetLabel = Me.Lbl_IWCR_Waste_69
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_11)
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_PBInfo, _
                                                    Me.Btn_IWCR_Waste_69, _
                                                    Me.Btn_IWCR_Waste_69_Write, False, False)
                            End With


                        ' Field 113 binds the three-item combo initialized with group box 11 and
                        ' receives three digit keys, D0 to D2.
                        Case 113 '113. 中間処分前の産業廃棄物の種類
                            '_Denpyou    txtC_00_07_01(14)     '113. 中間処分前の産業廃棄物の種類  081
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_70
                                .SetLabel = Me.Lbl_IWCR_Waste_70
                                'コンボボックス
                                .SetComboBox = Me.Cmb_IWCR_Waste_70

                                Dim SelKeys(2) As Keys
                                SelKeys(0) = Keys.D0
                                SelKeys(1) = Keys.D1
                                SelKeys(2) = Keys.D2
                                .SelectKeyCodes = SelKeys
                            End With

                        ' Field 114 opens group box 12 with a Tbl_PBInfo lookup, flags True. Field
                        ' 116 then binds Cmb_IWCR_Waste_73, which was paired with this same group
                        ' box at the start.
                        Case 114 '114. 性状
                            '_Denpyou    txtC_00_07_02(14)     '114. 性状  082
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_71
                                .SetLabel = Me.Lbl_IWCR_Waste_71
                                'グループボックス
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_12)
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_PBInfo, _
                                                    Me.Btn_IWCR_Waste_71, _
                                                    Me.Btn_IWCR_Waste_71_Write, True, True)
                            End With

                        Case 115 '115. 数字部
                            '_Denpyou    txtC_00_07_03(07)     '115. 数字部  083
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_72
                                .SetLabel = Me.Lbl_IWCR_Waste_72
                            End With


                        Case 116 '116. 単位
                            '_Denpyou    txtC_00_07_06(10)     '116. 単位  084
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_73
                                .SetLabel = Me.Lbl_IWCR_Waste_73
                                'コンボボックス
                                .SetComboBox = Me.Cmb_IWCR_Waste_73

                                Dim SelKeys(2) As Keys
                                SelKeys(0) = Keys.D0
                                SelKeys(1) = Keys.D1
                                SelKeys(2) = Keys.D2
                                .SelectKeyCodes = SelKeys
                            End With

                        ' Field 117 opens group box 13, which fields 118 to 124 keep. These
                        ' include field 122, which binds Cmb_IWCR_Waste_79, the combo paired with
                        ' group box 13 at the start.
                        Case 117 '117. 最終処分前の産業廃棄物の種類（大括弧）
                            '_Denpyou    txtC_10_04(14)        '117. 最終処分前の産業廃棄物の種類（大括弧）  085
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_74
                                .SetLabel = Me.Lbl_IWCR_Waste_74
                                'グループボックス
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_13)
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_PBInfo, _
                                                    Me.Btn_IWCR_Waste_74, _
                                                    Me.Btn_IWCR_Waste_74_Write, True, True)
                            End With

                        Case 118 '118. 産業廃棄物の種類
                            '118. 産業廃棄物の種類
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_75
                                .SetLabel = Me.Lbl_IWCR_Waste_75_Zip
                            End With


                        Case 119 '119. 数字部
                            '_Denpyou    txtC_10_05(07)        '119. 数字部  087
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_76
                                .SetLabel = Me.Lbl_IWCR_Waste_76
                            End With


                        Case 120 '120. 単位
                            '_Denpyou    txtC_10_06(10)        '120. 単位  088
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_77
                                .SetLabel = Me.Lbl_IWCR_Waste_77
                            End With


                        Case 121 '121. 処分方法
                            '_Denpyou    txtC_10_07(20)        '121. 処分方法  089
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_78
                                .SetLabel = Me.Lbl_IWCR_Waste_78
                            End With


                        Case 122 '122. 輸送
                            '_Denpyou    txtC_10_08(14)        '122. 輸送  090
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_79
                                .SetLabel = Me.Lbl_IWCR_Waste_79
                                'コンボボックス
                                .SetComboBox = Me.Cmb_IWCR_Waste_79

                                Dim SelKeys(2) As Keys
                                SelKeys(0) = Keys.D0
                                SelKeys(1) = Keys.D1
                                SelKeys(2) = Keys.D2
                                .SelectKeyCodes = SelKeys
                            End With

                        ' Field 123 is looked up against Tbl_Syaryou with both flags False. Field
                        ' 135 repeats exactly this setup with its own buttons.
                        Case 123 '123. 運搬車両等
                            '_Denpyou    intC_007_01(06)       '123. 運搬車両等  091
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_80
                                .SetLabel = Me.Lbl_IWCR_Waste_80

                                '車両確認
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_Syaryou, _
                                                    Me.Btn_IWCR_Waste_80, _
                                                    Me.Btn_IWCR_Waste_80_Write, False, False)
                            End With

                        Case 124 '124. 能力
                            '_Denpyou    intC_007_02(05)       '124. 能力  044
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_81
                                .SetLabel = Me.Lbl_IWCR_Waste_81
                            End With


                        ' Field 125 opens group box 14 with a Tbl_PBInfo lookup, flags False.
                        ' Field 126 keeps group box 14 and also reuses Lbl_IWCR_Waste_82.
                        Case 125 ''125. 最終処分
                            '_Denpyou    txtC_10_09(30)        '125. 最終処分  092
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_82
                                .SetLabel = Me.Lbl_IWCR_Waste_82
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_14)
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                NSDSystemTable.TableNo.Tbl_PBInfo, _
                                                Me.Btn_IWCR_Waste_82, _
                                                Me.Btn_IWCR_Waste_82_Write, False, False)
                            End With

                        ' Fields 126, 138, 175 and 178 each use a Tbl_Tantousya lookup with both
                        ' flags False and reuse the label of the field just before them. Field 181
                        ' uses the same lookup but has a label of its own.
                        Case 126 '126. 受渡確認者
                            '_Denpyou    txtC_10_11(20)        '104. 受渡確認者  093
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_83
                                .SetLabel = Me.Lbl_IWCR_Waste_82
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_Tantousya, _
                                                    Me.Btn_IWCR_Waste_83, _
                                                    Me.Btn_IWCR_Waste_83_Write, False, False)
                            End With

                        ' Fields 1, 127, 139, 176, 179 and 180, and the odd fields from 197 to
                        ' 203, each get their own button through Set_DateButton. The call is made
                        ' inside the With, after the wrapper already has its text box.
                        Case 127 '127. 受渡確認日
                            '_Denpyou    intC_008(06)          '1127. 受渡確認日  094
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_84
                                .SetLabel = Me.Lbl_IWCR_Waste_84
                                '日付　ボタン移動対象
                                Call Set_DateButton(ClsRef_DKind, _
                                                     IntT_ToIndex, _
                                                     Me.Btn_IWCR_Waste_84)
                            End With

                        ' Field 129 opens group box 15 with a Tbl_PBInfo lookup, flags True. Check
                        ' box 128 gets the same group box in the second pass.
                        Case 129 '129. 処分担当者
                            '_Denpyou    txtC_10_10(20)        '129. 処分担当者  095
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_85
                                .SetLabel = Me.Lbl_IWCR_Waste_85

                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_15)

                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_PBInfo, _
                                                    Me.Btn_IWCR_Waste_85, _
                                                    Me.Btn_IWCR_Waste_85_Write, True, True)
                            End With

                        ' Fields 130 to 134 make no SetObjCtrol call and keep group box 15 from
                        ' field 129. Field 134 binds Cmb_IWCR_Waste_90, which was paired with that
                        ' same group box at the start.
                        Case 130 '130. 処理終了日
                            '_Denpyou    intC_009(06)          '130. 処理終了日  096
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_86
                                .SetLabel = Me.Lbl_IWCR_Waste_86_Zip
                            End With

                        Case 131 '131. 処理終了日　年
                            '_Denpyou    intC_009_02(02)       '131. 処理終了日　年  097
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_87
                                .SetLabel = Me.Lbl_IWCR_Waste_87
                            End With


                        Case 132 '132. 処理終了日　月
                            '_Denpyou    intC_009_03(02)       '132. 処理終了日　月  098
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_88
                                .SetLabel = Me.Lbl_IWCR_Waste_88
                            End With


                        Case 133 '133. 処理終了日　日
                            '_Denpyou    intC_009_04(02)       '133. 処理終了日　日  099
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_89
                                .SetLabel = Me.Lbl_IWCR_Waste_89
                            End With

                        ' Like fields 113, 116 and 122, field 134 binds a three-item combo with
                        ' the three keys D0 to D2.
                        Case 134 '134. 処理終了日　区分
                            '_Denpyou    txtC_00_07_05(9)      '134. 処理終了日　区分  100
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_90
                                .SetLabel = Me.Lbl_IWCR_Waste_90
                                'コンボボックス
                                .SetComboBox = Me.Cmb_IWCR_Waste_90

                                Dim SelKeys(2) As Keys
                                SelKeys(0) = Keys.D0
                                SelKeys(1) = Keys.D1
                                SelKeys(2) = Keys.D2
                                .SelectKeyCodes = SelKeys
                            End With
                        Case 135 '135. 運搬車両
                            '_Denpyou    intC_010_01(06)       '135. 運搬車両  101
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_91
                                .SetLabel = Me.Lbl_IWCR_Waste_91

                                '車両確認
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_Syaryou, _
                                                    Me.Btn_IWCR_Waste_91, _
                                                    Me.Btn_IWCR_Waste_91_Write, False, False)
                            End With
                        Case 136 '136. 能力
                            '_Denpyou    intC_010_02(05)       '136. 能力  102
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_92
                                .SetLabel = Me.Lbl_IWCR_Waste_92
                            End With

                        ' Field 137 opens group box 16 with a Tbl_PBInfo lookup using flags False.
                        ' Fields 138 and 139 keep it.
                        Case 137 '137. 処分年月日
                            '_Denpyou    txtC_10_12(40)        '137. 処分年月日  103
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_93
                                .SetLabel = Me.Lbl_IWCR_Waste_93
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_16)

                                '入力があるなしに関わらず最新を読みに行く
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_PBInfo, _
                                                    Me.Btn_IWCR_Waste_93, _
                                                    Me.Btn_IWCR_Waste_93_Write, False, False)
                            End With

                        Case 138 '138. 処分担当者(2)
                            '_Denpyou    txtC_10_13(20)        '138. 処分担当者(2)  104
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_94
                                .SetLabel = Me.Lbl_IWCR_Waste_93
                                '担当者入力があるなしに関わらず最新を読みに行く
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_Tantousya, _
                                                    Me.Btn_IWCR_Waste_94, _
                                                    Me.Btn_IWCR_Waste_94_Write, False, False)
                            End With

                        Case 139 '139. 処分終了日(2)
                            '_Denpyou    intC_012(06)          '139. 処分終了日(2)  105
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_95
                                .SetLabel = Me.Lbl_IWCR_Waste_95
                                '日付　ボタン移動対象
                                Call Set_DateButton(ClsRef_DKind, _
                                                     IntT_ToIndex, _
                                                     Me.Btn_IWCR_Waste_95)
                            End With

                        ' Field 140 opens group box 17 with a Tbl_PBInfo lookup, flags True.
                        ' Fields 141 to 144 keep it. Group box 18 is never handed to SetObjCtrol
                        ' in either pass.
                        Case 140 '140. 処理終了年月日
                            '_Denpyou    intC_009_01(10)       '140. 処理終了年月日  179
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_96
                                .SetLabel = Me.Lbl_IWCR_Waste_96
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_17)
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_PBInfo, _
                                                    Me.Btn_IWCR_Waste_96, _
                                                    Me.Btn_IWCR_Waste_96_Write, True, True)
                            End With

                        Case 141 '141. 中間処分地の所在
                            '_Denpyou    txtC_11_01_01(40)     '141. 中間処分地の所在  001
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_97
                                .SetLabel = Me.Lbl_IWCR_Waste_97_Zip
                            End With
                        Case 142 '142. 産業廃棄物の種類
                            '_Denpyou    txtC_11_02_01(40)     '142. 産業廃棄物の種類  002
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_98
                                .SetLabel = Me.Lbl_IWCR_Waste_98
                            End With
                        Case 143 '143. 事業場　名称
                            '_Denpyou    txtC_11_02_02(40)     '143. 事業場　名称  003
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_99
                                .SetLabel = Me.Lbl_IWCR_Waste_99
                            End With
                        Case 144 '144. 電話　番号
                            '_Denpyou    txtC_11_02_03(15)     '144. 電話　番号  004
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_100
                                .SetLabel = Me.Lbl_IWCR_Waste_100
                            End With
                        ' Field 149 opens group box 19. The check-box pass gives the same group
                        ' box to fields 145 to 156, so the checks and text fields in that range
                        ' end up under one group box. Fields 149 to 157 set no label.
                        Case 149 '149. 数量
                            '_Denpyou    txtC_11_02_18(40)     '149. 数量  008
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_101
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_19)
                            End With

                        Case 151 '151. 残量　中間処分後　数量数字部
                            '_Denpyou    nuC_11_01_01(07)      '151. 残量　中間処分後　数量数字部  009
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_102
                            End With
                        Case 153 '153. 中間処分後　数量単位
                            '_Denpyou    txtC_11_01_19(10)     '153. 中間処分後　数量単位  010
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_103
                            End With
                        Case 155 '155. 積替え保管後　数量数字部
                            '_Denpyou    nuC_11_02_01(07)      '155. 積替え保管後　数量数字部  011
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_104
                            End With
                        Case 157 '157. 積替え保管後　数量単位
                            '_Denpyou    txtC_11_02_19(10)     '157. 積替え保管後　数量単位  012
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_105
                            End With
                        ' Field 161 opens group box 21 with a Tbl_PBInfo lookup, flags True.
                        ' Fields 162 to 165 inherit it, and field 162 uses a _Zip label.
                        Case 161 '161. 運搬先の事業場　住所1
                            '_Denpyou    txtC_12_01_09(40)     '161. 運搬先の事業場　住所1  054
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_106
                                .SetLabel = Me.Lbl_IWCR_Waste_106
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_21)
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_PBInfo, _
                                                    Me.Btn_IWCR_Waste_106, _
                                                    Me.Btn_IWCR_Waste_106_Write, True, True)
                            End With

                        Case 162 '162. 運搬先の事業場名１　郵便番号
                            '_Denpyou    txtC_13_01_05(07)     '162. 運搬先の事業場名１　郵便番号  183
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_107
                                .SetLabel = Me.Lbl_IWCR_Waste_107_Zip
                            End With

                        Case 163 '163. 運搬先の事業場名１　住所1
                            '_Denpyou    txtC_13_01_03(40)     '163. 運搬先の事業場名１　住所1  184
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_108
                                .SetLabel = Me.Lbl_IWCR_Waste_108
                            End With

                        Case 164 '164. 運搬先の事業場名１　住所2
                            '_Denpyou    txtC_13_01_04(40)     '164. 運搬先の事業場名１　住所2  185
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_109
                                .SetLabel = Me.Lbl_IWCR_Waste_109
                            End With

                        Case 165 '165. 運搬先の事業場名１　電話番号
                            '_Denpyou    txtC_13_01_06(15)     '165. 運搬先の事業場名１　電話番号  186
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_110
                                .SetLabel = Me.Lbl_IWCR_Waste_110
                            End With

                        ' Field 167 opens group box 22. The same box was paired with
                        ' Cmb_IWCR_Waste_115 and Cmb_IWCR_Waste_117 at the start, and check box
                        ' 166 gets it in the second pass.
                        Case 167 '167. 中間処分地の所在1
                            '_Denpyou    txtC_10_02(30)        '167. 中間処分地の所在1  055
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_111
                                .SetLabel = Me.Lbl_IWCR_Waste_111
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_22)
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_PBInfo, _
                                                    Me.Btn_IWCR_Waste_111, _
                                                    Me.Btn_IWCR_Waste_111_Write, True, True)
                            End With
                        Case 168
                            '_Denpyou    txtC_10_01_01(07)     '168. 中間処分地　郵便番号  056
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_112
                                .SetLabel = Me.Lbl_IWCR_Waste_112_Zip
                            End With

                        Case 169 '169. 中間処分地の所在1_1
                            '_Denpyou    txtC_10_02_01(40)     '169. 中間処分地の所在1_1  057
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_113
                                .SetLabel = Me.Lbl_IWCR_Waste_113
                            End With

                        Case 170 '170. 中間処分地の所在1_2
                            '_Denpyou    txtC_10_02_02(40)     '170. 中間処分地の所在1_2  058
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_114
                                .SetLabel = Me.Lbl_IWCR_Waste_114
                            End With

                        ' Fields 171 and 173 each bind one of the combos paired with group box 22.
                        ' Each gets three digit keys, matching the three items of its combo.
                        Case 171 '171. 中間処分地に運搬した 理由（番）
                            '_Denpyou    txtC_10_03(14)        '171. 中間処分地に運搬した 理由（番）  059
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_115
                                .SetLabel = Me.Lbl_IWCR_Waste_115
                                'コンボボックス
                                .SetComboBox = Me.Cmb_IWCR_Waste_115

                                Dim SelKeys(2) As Keys
                                SelKeys(0) = Keys.D0
                                SelKeys(1) = Keys.D1
                                SelKeys(2) = Keys.D2
                                .SelectKeyCodes = SelKeys
                            End With

                        Case 172 '172. 理由（文字）
                            '_Denpyou    txtC_10_03_01(14)     '172. 理由（文字）  060
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_116
                                .SetLabel = Me.Lbl_IWCR_Waste_116
                            End With

                        Case 173 '173. 最終処分日　数字部
                            '_Denpyou    txtC_10_04_02(07)     '173. 最終処分日　数字部  061
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_117
                                .SetLabel = Me.Lbl_IWCR_Waste_117
                                'コンボボックス
                                .SetComboBox = Me.Cmb_IWCR_Waste_117

                                Dim SelKeys(2) As Keys
                                SelKeys(0) = Keys.D0
                                SelKeys(1) = Keys.D1
                                SelKeys(2) = Keys.D2
                                .SelectKeyCodes = SelKeys
                            End With
                        ' Fields 174 to 185 open a new group box at intervals (23 at 174, 24 at
                        ' 177, 25 at 180, 26 at 182, 27 at 185). The fields in between inherit it
                        ' and mix lookups with date buttons.
                        Case 174 '最終処分の場所の名称
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_118
                                .SetLabel = Me.Lbl_IWCR_Waste_118

                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_23)
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_PBInfo, _
                                                    Me.Btn_IWCR_Waste_118, _
                                                    Me.Btn_IWCR_Waste_118_Write, False, False)
                            End With
                        Case 175 '確認者
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_119
                                .SetLabel = Me.Lbl_IWCR_Waste_118

                                '入力があるなしに関わらず最新を読みに行く
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_Tantousya, _
                                                    Me.Btn_IWCR_Waste_119, _
                                                    Me.Btn_IWCR_Waste_119_Write, False, False)
                            End With
                        Case 176 '確認日
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_120
                                .SetLabel = Me.Lbl_IWCR_Waste_120
                                Call Set_DateButton(ClsRef_DKind, _
                                                     IntT_ToIndex, _
                                                     Me.Btn_IWCR_Waste_120)
                            End With
                        ' Field 177 opens group box 24 with a Tbl_PBInfo lookup, flags False.
                        ' Fields 178 and 179 follow it with a Tbl_Tantousya lookup and a date
                        ' button.
                        Case 177
                            '入力があるなしに関わらず最新を読みに行く
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_121
                                .SetLabel = Me.Lbl_IWCR_Waste_121
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_24)
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_PBInfo, _
                                                    Me.Btn_IWCR_Waste_121, _
                                                    Me.Btn_IWCR_Waste_121_Write, False, False)
                            End With
                        Case 178 '確認者
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_122
                                .SetLabel = Me.Lbl_IWCR_Waste_121

                                '入力があるなしに関わらず最新を読みに行く
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_Tantousya, _
                                                    Me.Btn_IWCR_Waste_122, _
                                                    Me.Btn_IWCR_Waste_122_Write, False, False)
                            End With
                        Case 179 '確認日
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_123
                                .SetLabel = Me.Lbl_IWCR_Waste_123
                                Call Set_DateButton(ClsRef_DKind, _
                                                     IntT_ToIndex, _
                                                     Me.Btn_IWCR_Waste_123)
                            End With
                        ' Field 180 opens group box 25 and gets a date button rather than a
                        ' lookup. Field 181 keeps the group box.
                        Case 180 '上記の処分業者が運搬先の場所で受け入れた日
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_124
                                .SetLabel = Me.Lbl_IWCR_Waste_124
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_25)
                                Call Set_DateButton(ClsRef_DKind, _
                                                     IntT_ToIndex, _
                                                     Me.Btn_IWCR_Waste_124)
                            End With
                        Case 181 '確認者
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_125
                                .SetLabel = Me.Lbl_IWCR_Waste_125

                                '入力があるなしに関わらず最新を読みに行く
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_Tantousya, _
                                                    Me.Btn_IWCR_Waste_125, _
                                                    Me.Btn_IWCR_Waste_125_Write, False, False)
                            End With
                        Case 182 '上記の数量を処分した処分 業者の処分の場所の名称
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_126
                                .SetLabel = Me.Lbl_IWCR_Waste_126
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_26)

                                '入力があるなしに関わらず最新を読みに行く
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_PBInfo, _
                                                    Me.Btn_IWCR_Waste_126, _
                                                    Me.Btn_IWCR_Waste_126_Write, True, True)
                            End With

                        Case 183 '184. 残量　中間処分後　数量数字部
                            '_Denpyou    nuC_11_01_01(07)      '184. 残量　中間処分後　数量数字部  009
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_127
                            End With
                        Case 184 '中間処分後
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_128
                            End With
                        ' Field 185 is the only field looked up against Tbl_Bikou. It also opens
                        ' group box 27.
                        Case 185 '上記の中間処分後の産業廃棄物の処理委託に係る当社の状況
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_129
                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_27)
                                '入力があるなしに関わらず最新を読みに行く
                                Call Set_HelpList(ClsRef_DKind, IntT_ToIndex, _
                                                    NSDSystemTable.TableNo.Tbl_Bikou, _
                                                    Me.Btn_IWCR_Waste_129, _
                                                    Me.Btn_IWCR_Waste_129_Write, False, False)
                            End With
                        ' Fields 186 to 194 bind only a text box and inherit group box 27 from
                        ' field 185. Field 195 is a check box.
                        Case 186
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_130
                            End With
                        Case 187
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_131
                            End With
                        Case 188
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_132
                            End With
                        Case 189
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_133
                            End With
                        Case 190
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_134
                            End With
                        Case 191
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_135
                            End With
                        Case 192
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_136
                            End With
                        Case 193
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_137
                            End With
                        Case 194
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_138
                            End With
                        ' Fields 196 to 203 form pairs. Even fields add Lbl_IWCR_Waste_139 as an
                        ' extra label. Odd fields add Lbl_IWCR_Waste_140 and get a date button.
                        ' Each pair shares a main label (141, 142, 143, 144). Field 196 opens
                        ' group box 28, which check box 195 also gets.
                        Case 196
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_139
                                .SetLabel = Me.Lbl_IWCR_Waste_141
                                .AddLabelCtrl(Me.Lbl_IWCR_Waste_139, False)

                                Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_28)
                            End With
                        Case 197
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_140
                                .SetLabel = Me.Lbl_IWCR_Waste_141
                                .AddLabelCtrl(Me.Lbl_IWCR_Waste_140, False)
                                Call Set_DateButton(ClsRef_DKind, _
                                                    IntT_ToIndex, _
                                                    Me.Btn_IWCR_Waste_140)
                            End With
                        Case 198
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_141
                                .SetLabel = Me.Lbl_IWCR_Waste_142
                                .AddLabelCtrl(Me.Lbl_IWCR_Waste_139, False)
                            End With
                        Case 199
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_142
                                .SetLabel = Me.Lbl_IWCR_Waste_142
                                .AddLabelCtrl(Me.Lbl_IWCR_Waste_140, False)
                                Call Set_DateButton(ClsRef_DKind, _
                                                    IntT_ToIndex, _
                                                    Me.Btn_IWCR_Waste_142)
                            End With
                        Case 200
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_143
                                .SetLabel = Me.Lbl_IWCR_Waste_143
                                .AddLabelCtrl(Me.Lbl_IWCR_Waste_139, False)
                            End With
                        Case 201
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_144
                                .SetLabel = Me.Lbl_IWCR_Waste_143
                                .AddLabelCtrl(Me.Lbl_IWCR_Waste_140, False)
                                Call Set_DateButton(ClsRef_DKind, _
                                                    IntT_ToIndex, _
                                                    Me.Btn_IWCR_Waste_144)
                            End With
                        Case 202
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_145
                                .SetLabel = Me.Lbl_IWCR_Waste_144
                                .AddLabelCtrl(Me.Lbl_IWCR_Waste_139, False)
                            End With
                        Case 203
                            With ClsRef_DKind.Cls_TextBox(IntT_ToIndex)
                                .SetTextBox = Me.Txt_IWCR_Waste_146
                                .SetLabel = Me.Lbl_IWCR_Waste_144
                                .AddLabelCtrl(Me.Lbl_IWCR_Waste_140, False)
                                Call Set_DateButton(ClsRef_DKind, _
                                                    IntT_ToIndex, _
                                                    Me.Btn_IWCR_Waste_146)
                            End With
                    End Select

                    ' Attaches the carried group box, if there is one, as an extra label control.
                    ' Then, for every text-box field whether or not a Case matched, three steps
                    ' run in a fixed order: InitControl_OneTextBoxItem with the field definition
                    ' and a False flag, appending the wrapper to Cls_TextBoxList, and
                    ' InitControl_TextBox_SetStdInfo. A field with no Case still goes through all
                    ' three, just without a form control.
                    If OneC1 IsNot Nothing Then
                        Call ClsRef_DKind.Cls_TextBox(IntT_ToIndex).AddLabelCtrl(OneC1, False)
                    End If
                    '0数にした時の_Data移動
                    Call InitControl_OneTextBoxItem(ClsRef_DKind, _
                                                     IntT_ToIndex, _
                                                     IntT_I, _
                                                     ClsT_SystemTable, _
                                                     BlnT_MaxData)

                    'テキストボックスのリストに追加 11月25日言枠追加
                    ClsRef_DKind.Cls_TextBoxList.Add(ClsRef_DKind.Cls_TextBox(IntT_ToIndex))

                    '初期値のセット_Data
                    Call InitControl_TextBox_SetStdInfo(ClsRef_DKind.Cls_TextBox(IntT_ToIndex))

                    ' IntT_I advances only after every per-field step, so it stays equal to the
                    ' field index used by the Select and by InitControl_OneTextBoxItem for the
                    ' whole iteration.
                    IntT_I += 1
                End If
            End While


            'チェックボックスの数を取得する_Data
            Dim IntT_MaxCheckBox As Integer

            ' The check-box count sizes the second wrapper array, just as the text-box count sized
            ' the first. Field indices are still bounded by IntT_FieldSize.
            IntT_MaxCheckBox = ClsPub_SystemTableWrite.GetTableFieldMaxCount(IntT_TableNo, _
                                IntT_TableKindNo, _
                                NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_CheckBoxCount)

            ' Same sizing rule as for text boxes. ReDim without Preserve gives IntT_MaxCheckBox
            ' empty slots, and every check-box field's mapped slot must fall inside them.
            ReDim ClsRef_DKind.Cls_CheckBox(IntT_MaxCheckBox - 1)

            ' The second pass restarts at field 0 and clears OneC1, so a group box left from the
            ' end of the text-box pass does not attach to the first check box.
            IntT_I = 0
            OneC1 = Nothing

            ' OneC2 carries a second label in the same way OneC1 carries the group box. It stays
            ' set across iterations until SetObjCtrol replaces it or it is set back to Nothing.
            Dim OneC2 As New Object
            OneC2 = Nothing
            ' Same inclusive walk as the text-box pass. Each branch advances IntT_I by one.
            While IntT_I <= IntT_FieldSize

                If ClsT_SystemTable.Items(IntT_I).Int_ControlKind <> _
                    NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_CheckBox Then

                    IntT_I += 1
                Else
                    'テキストボックスとコントロールの関連付け
                    Dim IntT_ToIndex As Integer
                    ' The same ClsT_SystemCtrl map is used here, now yielding a slot in
                    ' Cls_CheckBox.
                    IntT_ToIndex = ClsT_SystemCtrl.Items(IntT_I)

                    ' The wrapper is created before InitControl_OneCheckBox and the Select, both
                    ' of which address the new slot.
                    ClsRef_DKind.Cls_CheckBox(IntT_ToIndex) = New NSDCheckBox
                    Call InitControl_OneCheckBox(ClsRef_DKind, _
                                                IntT_ToIndex, _
                                                IntT_I, IntT_TableKindNo)

                    Select Case IntT_I
                        ' Field 21 sets both carried values: group box 6 and label
                        ' Lbl_IWCR_Waste_21. Fields 23 to 31 set neither, so they receive the same
                        ' two extra label controls. Every Case also sets CustomMsg to a bracketed
                        ' item name, which gets a common suffix after the Select.
                        Case 21 'チェックボックス 021
                            '_Denpyou    nuC_04_01_02(02)      '21. チェックボックス 001
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_1
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「安定型品目 － 01 コンクリートがら」"
                            Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_6)
                            Call SetObjCtrol(OneC2, Me.Lbl_IWCR_Waste_21)

                        Case 23 'チェックボックス 023
                            '_Denpyou    nuC_04_02_02(02)      '23. チェックボックス 002
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_2
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「安定型品目 － 02 アスコンがら」"
                        Case 25 'チェックボックス 025
                            '_Denpyou    nuC_04_03_02(02)      '25. チェックボックス 003
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_3
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「安定型品目 － 03 その他がれき類」"
                        Case 27 'チェックボックス 027
                            '_Denpyou    nuC_04_04_02(02)      '27. チェックボックス 004
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_4
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「安定型品目 － 04 ガラス・陶磁器くず」"
                        Case 29 'チェックボックス 029
                            '_Denpyou    nuC_04_05_02(02)      '29. チェックボックス 005
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_5
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「安定型品目 － 05 廃プラスチック類」"

                        Case 31 'チェックボックス 033
                            '_Denpyou    nuC_04_07_02(02)      '31. チェックボックス 006
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_6
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「安定型品目 － 06 金属くず」"

                        Case 33 'チェックボックス 035
                            '_Denpyou    nuC_04_08_02(02)      '33. チェックボックス 007
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_7
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「安定型品目 － 07 混合（安定型のみ）」"
                            ' Field 33 replaces only OneC2, with Lbl_IWCR_Waste_23. OneC1 is still
                            ' group box 6, so fields 33 to 46 get group box 6 together with this
                            ' new label.
                            Call SetObjCtrol(OneC2, Me.Lbl_IWCR_Waste_23)

                        Case 35 'チェックボックス 037
                            '_Denpyou    nuC_04_06_02(02)      '35. チェックボックス 008
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_8
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「安定型品目 － 08 石綿含有産業廃棄物」"

                        Case 37 'チェックボックス 009
                            '_Denpyou    nuC_04_06_02(02)      '37. チェックボックス 009
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_9
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「安定型品目 － 09 追加項目」"

                        Case 40 'チェックボックス 041
                            '_Denpyou    nuC_04_09_02(02)      '40. チェックボックス 010
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_10
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「安定型品目 － 10 追加項目」"

                        Case 43 'チェックボックス 042
                            '_Denpyou    nuC_04_10_02(02)      '43. チェックボックス 011
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_11
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「安定型品目 － 11 追加項目」"

                        Case 46 'チェックボックス 045
                            '_Denpyou    nuC_04_11_02(02)      '46. チェックボックス 012
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_12
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「安定型品目 － 12 追加項目」"

                        ' Field 49 switches both values, to group box 7 and Lbl_IWCR_Waste_37.
                        ' Group box 7 is the same one the text-box pass opens at field 50. Field
                        ' 61 later changes only the label, to Lbl_IWCR_Waste_39.
                        Case 49 'チェックボックス 047
                            '_Denpyou    nuC_04_01_01(02)      '49. チェックボックス 013
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_13
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「管理型品目 － 11 建設汚泥」"
                            Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_7)
                            Call SetObjCtrol(OneC2, Me.Lbl_IWCR_Waste_37)

                        Case 51 'チェックボックス 048
                            '_Denpyou    nuC_04_02_02(02)      '51. チェックボックス 014
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_14
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「管理型品目 － 12 紙くず」"

                        Case 53 'チェックボックス 049
                            '_Denpyou    nuC_04_03_02(02)      '53. チェックボックス 015
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_15
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「管理型品目 － 13 木くず」"

                        Case 55 'チェックボックス 050
                            '_Denpyou    nuC_04_04_02(02)      '55. チェックボックス 016
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_16
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「管理型品目 － 14 繊維くず」"

                        Case 57 'チェックボックス 051
                            '_Denpyou    nuC_04_05_02(02)      '57. チェックボックス 017
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_17
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「管理型品目 － 15 廃石膏ボード」"

                        Case 59 'チェックボックス 052
                            '_Denpyou    nuC_04_06_02(02)      '59. チェックボックス 018
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_18
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「管理型品目 － 16 混合(管理型含む)」"

                        Case 61 'チェックボックス 053
                            '_Denpyou    nuC_04_07_02(02)      '61. チェックボックス 019
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_19
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「管理型品目 － 17 石綿含有産業廃棄物」"
                            Call SetObjCtrol(OneC2, Me.Lbl_IWCR_Waste_39)

                        Case 63 'チェックボックス 054
                            '_Denpyou    nuC_04_08_02(02)      '63. チェックボックス 020
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_20
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「管理型品目 － 18 追加項目」"

                        Case 66 'チェックボックス 056
                            '_Denpyou    nuC_04_09_02(02)      '66. チェックボックス 021
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_21
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「管理型品目 － 19 追加項目」"

                        Case 69 'チェックボックス 057
                            '_Denpyou    nuC_04_10_02(02)      '69. チェックボックス 022
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_22
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「管理型品目 － 20 追加項目」"

                        ' Field 73 switches both values, to group box 8 and Lbl_IWCR_Waste_51.
                        ' Fields 75 to 87 keep them.
                        Case 73 'チェックボックス 000058
                            '_Denpyou    nuC_00_00_058(02)     '73. チェックボックス 023
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_23
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「特別管理産廃 － 21 廃石綿等」"
                            Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_8)
                            Call SetObjCtrol(OneC2, Me.Lbl_IWCR_Waste_51)
                        Case 75 'チェックボックス 000059
                            '_Denpyou    nuC_00_00_059(02)     '75. チェックボックス 024
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_24
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「特別管理産廃 － 22 追加項目」"

                        Case 78 'チェックボックス 000060
                            '_Denpyou    nuC_00_00_060(02)     '78. チェックボックス 025
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_25
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「特別管理産廃 － 23 追加項目」"

                        Case 81 'チェックボックス 000061
                            '_Denpyou    nuC_00_00_061(02)     '81. チェックボックス 026
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_26
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「特別管理産廃 － 24 追加項目」"

                        Case 84 'チェックボックス 000062
                            '_Denpyou    nuC_00_00_062(02)     '84. チェックボックス 027
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_27
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「特別管理産廃 － 25 追加項目」"

                        Case 87 'チェックボックス 000063
                            '_Denpyou    nuC_00_00_063(02)     '87. チェックボックス 028
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_28
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「特別管理産廃 － 26 追加項目」"

                        ' At field 90 OneC2 is set directly to Nothing, and no later case sets it
                        ' again in this pass. Every check box from 90 onward therefore gets only
                        ' its group box as an extra label.
                        Case 90 'チェックボックス 000002
                            '_Denpyou    nuC_04_01_03(02)      '90. チェックボックス 029
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_29
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「形状 － 1 固形型」"
                            Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_9)
                            OneC2 = Nothing

                        Case 91 'チェックボックス 000063
                            '_Denpyou    nuC_04_02_03(02)      '91. チェックボックス 030
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_30
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「形状 － 2 泥　状」"

                        Case 92 'チェックボックス 000065
                            '_Denpyou    nuC_04_03_03(02)      '92. チェックボックス 031
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_31
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「形状 － 3 液　状」"

                        Case 93 'チェックボックス 000066
                            '_Denpyou    nuC_04_04_03(02)      '93. チェックボックス 032
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_32
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「形状 － 4 追加項目」"

                        Case 95 'チェックボックス 000067
                            '_Denpyou    nuC_04_05_03(02)      '95. チェックボックス 033
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_33
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「形状 － 5 追加項目」"

                        Case 97 'チェックボックス 000068
                            '_Denpyou    nuC_04_06_03(02)      '97. チェックボックス 034
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_34
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「形状 － 6 追加項目」"

                        Case 99 'チェックボックス 000069
                            '_Denpyou    nuC_04_07_03(02)      '99. チェックボックス 035
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_35
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「形状 － 7 追加項目」"

                        ' From here on, each case that calls SetObjCtrol starts a new group: group
                        ' box 10 at 101, 11 at 111, 15 at 128, 19 at 145, 20 at 158, 22 at 166 and
                        ' 28 at 195. The cases between them inherit the last one.
                        Case 101 'チェックボックス 000002
                            '_Denpyou    nuC_05_01_02(02)      '101. チェックボックス 036
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_36
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「荷姿 － 1 バラ」"
                            Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_10)

                        Case 102 'チェックボックス 000003
                            '_Denpyou    nuC_05_02_02(02)      '102. チェックボックス 037
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_37
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「荷姿 － 2 コンテナ」"

                        Case 103 'チェックボックス 000005
                            '_Denpyou    nuC_05_03_02(02)      '103. チェックボックス 038
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_38
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「荷姿 － 3 ドラム缶」"

                        Case 104 'チェックボックス 000006
                            '_Denpyou    nuC_05_04_02(02)      '104. チェックボックス 039
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_39
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「荷姿 － 4 袋」"

                        Case 105 'チェックボックス 000007
                            '_Denpyou    nuC_05_05_02(02)      '105. チェックボックス 040
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_40
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「荷姿 － 5 追加項目」"

                        Case 107 'チェックボックス 000008
                            '_Denpyou    nuC_05_06_02(02)      '107. チェックボックス 041
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_41
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「荷姿 － 6 追加項目」"

                        Case 109 'チェックボックス 000009
                            '_Denpyou    nuC_05_07_02(02)      '109. チェックボックス 042
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_42
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「荷姿 － 7 追加項目」"

                        ' Field 111 binds Chk_IWCR_Waste_69 and field 166 binds
                        ' Chk_IWCR_Waste_111. The control number therefore does not follow the
                        ' field order; each field's control is fixed only by its Case.
                        Case 111 'チェックボックス 000070
                            '_Denpyou    nuC_04_06_02(02)      '111. チェックボックス 069
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_69
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「中間処理産業廃棄物 - 斜線」"
                            Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_11)

                        Case 128 'チェックボックス 00088
                            '_Denpyou    nuC_04_06_06(02)      '128. チェックボックス 085
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_85
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「運搬受託者(2) - 斜線」"
                            Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_15)


                        ' Fields 145 to 156 are attached to group box 19. Field 149, a text box in
                        ' that group, opens the same box in the first pass.
                        Case 145 'チェックボックス 00088
                            '_Denpyou    nuC_05_11_02(02)      '145. チェックボックス 043
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_43
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 1. 脱水」"
                            Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_19)

                        Case 146 'チェックボックス 00089
                            '_Denpyou    nuC_05_06_06(02)      '146. チェックボックス 044
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_44
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 2. 焼却」"

                        Case 147 'チェックボックス 00090
                            '_Denpyou    nuC_05_07_06(02)      '147. チェックボックス 045
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_45
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 3. 破砕」"

                        Case 148 'チェックボックス 00091
                            '_Denpyou    nuC_05_08_06(02)      '148. チェックボックス 046
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_46
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 4.追加項目」"

                        Case 150 'チェックボックス 00091
                            '_Denpyou    nuC_05_08_06(02)      '148. チェックボックス 047
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_47
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 5.追加項目」"

                        Case 152 'チェックボックス 00091
                            '_Denpyou    nuC_05_08_06(02)      '148. チェックボックス 048
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_48
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 6.追加項目」"

                        Case 154 'チェックボックス 00091
                            '_Denpyou    nuC_05_08_06(02)      '148. チェックボックス 049
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_49
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 7.追加項目」"

                        Case 156 'チェックボックス 00091
                            '_Denpyou    nuC_05_08_06(02)      '148. チェックボックス 050
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_50
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 中間処理 － 8.追加項目」"

                        ' Field 158 opens group box 20, which is kept by fields 159 and 160. Group
                        ' box 20 appears only in this pass.
                        Case 158 'チェックボックス 00091
                            '_Denpyou    nuC_05_08_06(02)      '148. チェックボックス 051
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_51
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 最終処分 － 1. 安定型」"
                            Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_20)

                        Case 159 'チェックボックス 00091
                            '_Denpyou    nuC_05_08_06(02)      '148. チェックボックス 052
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_52
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 最終処分 － 2. 管理型」"

                        Case 160 'チェックボックス 00091
                            '_Denpyou    nuC_05_08_06(02)      '148. チェックボックス 053
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_53
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「運搬先の事業場(処分業者の処理施設) － 最終処分 － 3. 遮断型」"

                        Case 166 'チェックボックス 00091
                            '_Denpyou    nuC_05_08_06(02)      '148. チェックボックス 112
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_111
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「積替え又は保管 - 斜線」"
                            Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_22)

                        ' Field 195 is the last check box. It opens group box 28, the one text
                        ' fields 196 to 203 share in the first pass.
                        Case 195
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox = Me.Chk_IWCR_Waste_139
                            ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).CustomMsg = "「 照合確認 - B1票の斜線」"

                            Call SetObjCtrol(OneC1, Me.GB_IWCR_Waste_28)

                    End Select

                    'テキストボックスに初期化が行われていない場合は枠で囲む
                    If String.IsNullOrEmpty(ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox.Text) Then
                        ' A bound check box whose Text is Nothing or empty gets a border width of
                        ' 2. Boxes with caption text keep their default border.
                        ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).BorderWidth = 2
                    End If



                    ' The group box and the second label are attached after the border decision.
                    ' Each goes through AddLabelCtrl with a single argument, whereas the text-box
                    ' pass passes False as a second argument.
                    If OneC1 IsNot Nothing Then
                        Call ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).AddLabelCtrl(OneC1)
                    End If

                    If OneC2 IsNot Nothing Then
                        Call ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).AddLabelCtrl(OneC2)
                    End If

                    With ClsRef_DKind.Cls_CheckBox(IntT_ToIndex)
                        ' The suffix is appended only when CustomMsg has content. For field 21 the
                        ' message becomes 「安定型品目 － 01 コンクリートがら」 followed by the suffix, which
                        ' tells the user to tick the box in that case.
                        If NSDIsNullOrEmpty(.CustomMsg) = False Then
                            .CustomMsg &= "の場合はチェックを付けます。"
                        End If
                    End With

                    ' A field whose definition is flagged Txt_ReadOnly gets a disabled check box.
                    ' Every other bound check box is enabled, regardless of its previous state.
                    ClsRef_DKind.Cls_CheckBox(IntT_ToIndex).SetCheckBox.Enabled = Not ClsT_SystemTable.Items(IntT_I).Txt_ReadOnly

                    '初期値のセット
                    Call InitControl_CheckBox_SetStdInfo(ClsRef_DKind.Cls_CheckBox(IntT_ToIndex))

                    ' When the loop ends, Set_AddChangeGetTextBox receives T_ArrayLists and the
                    ' field-to-slot map. By then T_ArrayLists holds an empty ArrayList at each
                    ' text-box field index and Nothing everywhere else.
                    IntT_I += 1

                End If
            End While

            '更に追加
            Call Set_AddChangeGetTextBox(ClsRef_DKind, T_ArrayLists, ClsT_SystemCtrl)


            '移動コントロールの生成
            If ClsRef_DKind.Cls_CtrlMoveInfo Is Nothing Then
                ' The move-info object and its Event_GetAfterMoveCount handler are created
                ' together, and only when no move info exists yet. Running this method again on
                ' the same ClsRef_DKind therefore does not register GetAfterMoveCountEventHandler
                ' a second time.
                ClsRef_DKind.Cls_CtrlMoveInfo = New NSDControlMove.NSD_C_MoveInfo
                'イベントの登録
                AddHandler ClsRef_DKind.Cls_CtrlMoveInfo.Event_GetAfterMoveCount, _
                            AddressOf GetAfterMoveCountEventHandler
            End If

            '-----移動コントロールのリスト ------
            If ClsRef_DKind.Cls_CtrlList Is Nothing Then
                ' Like the move info, the control list is created once and then reused.
                ClsRef_DKind.Cls_CtrlList = New ArrayList
            End If

            ' One settings object serves every move entry. Its Cls_DKind is set once here. Its
            ' other fields are overwritten per entry before each call to
            ' InitControl_SetDenpyouCtrlInfo.
            Dim PgCtrlInf1 As New NSD_PG_DenpyouCtrlSettingInfo
            PgCtrlInf1.Cls_DKind = ClsRef_DKind

            Dim PgMoveInf1 As NSDControlMove.NSD_CM_MoveInfo_List

            ' Ordered list of move entries for the kind. Each entry supplies a field index and an
            ' after-move count.
            PgMoveInf1 = ClsPub_SystemTableWrite.DenpyouMoveInfo(IntT_TableKindNo)

            Dim PgTableField As NSDSystemTableWrite.NSD_PG_TableFieldInfo
            Dim TabPageWk As New Object

            'ページの計算スキップ
            TabPageWk = Nothing

            ' IntT_I is now a position in the move list, not a field index. The tab-page Select
            ' below switches on that position.
            For IntT_I = 0 To PgMoveInf1.List.Length - 1

                PgTableField = Nothing
                ' Looks up the definition of the entry's field. Its control kind chooses the style
                ' and slot, and its skip group is copied into the settings.
                Call ClsPub_SystemTableWrite.GetTableFieldName(IntT_TableNo, _
                                            PgMoveInf1.List(IntT_I).IntCls_IndexNo, _
                                            PgTableField, IntT_TableKindNo)

                With PgCtrlInf1
                    ' Only the slot matching the control kind is written. The index for the other
                    ' kind keeps its value from an earlier entry, so Int_CStyle is what says which
                    ' of the two applies. The slot comes from the same ClsT_SystemCtrl map used in
                    ' both passes.
                    Select Case PgTableField.Int_ControlKind
                        Case NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                            .Int_TxtBoxIndex = ClsT_SystemCtrl.Items(PgMoveInf1.List(IntT_I).IntCls_IndexNo)

                        Case NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                            .Int_CheckBoxIndex = ClsT_SystemCtrl.Items(PgMoveInf1.List(IntT_I).IntCls_IndexNo)

                    End Select

                    ' Tab pages switch at list positions 8, 20, 111, 117, 140, 180 and 195, and
                    ' TabPageWk persists between entries. Entries 0 to 7 get Nothing, 8 to 19
                    ' TabPage10, 20 to 110 TabPage11, 111 to 116 TabPage12, 117 to 139 TabPage13,
                    ' 140 to 179 TabPage14, 180 to 194 TabPage15, and 195 onward TabPage16.
                    Select Case IntT_I
                        Case 8
                            TabPageWk = Me.TabPage10
                        Case 20
                            TabPageWk = Me.TabPage11

                        Case 111
                            TabPageWk = Me.TabPage12

                        Case 117
                            TabPageWk = Me.TabPage13

                        Case 140
                            TabPageWk = Me.TabPage14

                        Case 180
                            TabPageWk = Me.TabPage15

                        Case 195
                            TabPageWk = Me.TabPage16

                    End Select

                    ' Entries before position 8 have Nothing as their tab page, because TabPageWk
                    ' starts as Nothing.
                    .Ctrl_TabPage = TabPageWk

                    ' The skip group comes from the field definition, and Int_SIndex keeps the
                    ' entry's field index itself rather than its slot.
                    .Int_SkipGroupNo = PgTableField.Int_SkipGroupNo
                    .Int_SIndex = PgMoveInf1.List(IntT_I).IntCls_IndexNo
                End With

                ' Set outside the With but before the call, so each entry's own after-move count
                ' is in place when it is registered.
                PgCtrlInf1.Int_AfterMoveCount1 = PgMoveInf1.List(IntT_I).IntCls_AfterMoveCount

                ' Called once per move entry with the shared settings object and Nothing as the
                ' second argument.
                Call InitControl_SetDenpyouCtrlInfo(PgCtrlInf1, Nothing)

            Next

            With ClsRef_DKind.Cls_CtrlMoveInfo

                ' Sets the movement boundaries: Txt_Search01 is the control before the first
                ' entry, and the slip's panel is the control after the last, with MoveAndReturn
                ' set to True.
                .Cls_FirstBeforeCtrl = Me.Txt_Search01
                .Cls_LastNextCtrl = Me.P_Manifest_IndustrialWaste_Construction_Relation_Waste
                .BlnCls_LastNextCtrl_MoveAndReturn = True

            End With


            With PgCtrlInf1
                ' SetSkipList runs once, after every move entry has been registered and the
                ' boundary controls have been set.
                .Cls_DKind.Cls_CtrlMoveInfo.SetSkipList()
            End With

        Catch ex As Exception
            ' Any exception is shown with the form caption as its title and an error icon. It is
            ' not rethrown, so the caller continues with whatever ClsRef_DKind holds at that
            ' moment.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
