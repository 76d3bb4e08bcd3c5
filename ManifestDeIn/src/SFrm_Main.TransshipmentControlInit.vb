' Binds the intermediate-processing layout of the industrial waste A manifest to the form's
' controls and then builds the keyboard movement order across that layout. The one method walks
' system table entry 3 of the current main table twice. The first pass creates an NSDTextBox for
' each text-box row and the second creates an NSDCheckBox for each check-box row, each stored in
' ClsRef_DKind at the slot given by the table's control index map. Group boxes, and one label,
' captured through SetObjCtrol are attached to the fields as label controls. After both passes it
' hands per-row lists to Set_AddChangeGetTextBox, replays the table's move list into
' ClsRef_DKind.Cls_CtrlMoveInfo with tab pages chosen by list position, and finally builds the
' skip list.
Imports System.Windows.Forms
Imports NSD_DenpyoDataInfo

Partial Public Class SFrm_Main
    Inherits Form

#Region "産業廃棄物A"

    ''' <summary>
    ''' 管理票種類 産業廃棄物A 中間処理版の項目初期化
    ''' </summary>
    Private Sub InitControl_Manifest_IndustrialWaste_A_Transshipment(ByRef ClsRef_DKind As NSD_DenpyouKindCtrlInfo)
        ' The whole initialization sits in one Try. If any step throws, the remaining steps are
        ' skipped and ClsRef_DKind keeps whatever arrays, lists and bindings were filled before
        ' the failure.
        Try
            ' Every system table lookup below is keyed by this entry number together with TabNo.
            ' That way the text box pass, the check box pass and the move list all read the same
            ' field layout.
            Dim Int_TableNo As Integer = 3
            ' The table family comes from the form-level IntCls_MainTableNo, so that field must be
            ' set before this method is called.
            Dim TabNo As NSDSystemTable.TableNo = IntCls_MainTableNo
            ' Each of the twenty block group boxes of this layout, and after them each postal-code
            ' button, is passed to InitCtrol_SetForeColorBlack before any field is bound.
            Call InitCtrol_SetForeColorBlack(GB_Manifest_IndustrialWaste_A_Transshipment)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_1)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_2)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_3)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_4)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_5)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_6)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_7)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_8)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_9)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_10)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_11)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_12)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_13)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_14)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_15)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_16)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_17)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_18)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_19)
            Call InitCtrol_SetForeColorBlack(GB_A_Transshipment_20)
            ' 2023/5/22 郵便番号の枝番の色を修正
            Call InitCtrol_SetForeColorBlack(Btn_Transshipment_8_Zip)
            Call InitCtrol_SetForeColorBlack(Btn_Transshipment_14_Zip)
            Call InitCtrol_SetForeColorBlack(Btn_Transshipment_31_Zip)
            Call InitCtrol_SetForeColorBlack(Btn_Transshipment_37_Zip)
            Call InitCtrol_SetForeColorBlack(Btn_Transshipment_43_Zip)
            Call InitCtrol_SetForeColorBlack(Btn_Transshipment_49_Zip)
            Call InitCtrol_SetForeColorBlack(Btn_Transshipment_55_Zip)
            Call InitCtrol_SetForeColorBlack(Btn_Transshipment_61_Zip)
            Call InitCtrol_SetForeColorBlack(Btn_Transshipment_67_Zip)

            ' AryCtrl has 119 slots, indexes 0 to 118, addressed by table row number rather than
            ' by slot number. The text box pass puts an empty ArrayList in the slot of each
            ' text-box row, and the whole array goes to Set_AddChangeGetTextBox after both passes.
            ' A text-box row above 118 would raise IndexOutOfRangeException at the first use of
            ' AryCtrl(Int_Index).
            Dim AryCtrl(118) As ArrayList

            '産業廃棄物A
            Dim TxtMaxCount As Integer = ClsPub_SystemTableWrite.GetTableFieldMaxCount(TabNo, Int_TableNo, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_TextBoxCount) ' テキストボックスの最大数を取得
            ' MaxCount is an inclusive upper bound: both passes run Int_Index from 0 through
            ' MaxCount. If it returned 118, each loop would visit 119 rows, exactly the size of
            ' AryCtrl.
            Dim MaxCount As Integer = ClsPub_SystemTableWrite.GetTableFieldMaxCount(TabNo, Int_TableNo, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All) ' 分類項目の最大数を取得
            ' The per-row input settings read by both passes come from this object, mainly
            ' Int_ControlKind to choose the pass and Txt_ReadOnly for check boxes.
            Dim ClsSysWriteTable As NSDSystemTableWrite.NSDTableItemInputInfo = ClsPub_SystemTableWrite(TabNo, Int_TableNo)
            ' The index map turns a table row number into a slot in the array for that row's
            ' control kind. The same map serves text-box rows, check-box rows and move-list
            ' entries, so a slot number only has meaning together with the row's control kind.
            Dim ClsTextBoxCtrlIndex As NSDSystemTableWrite.NSDTableItemIndexInfo = ClsPub_SystemTableWrite.TableCtrlIndex(TabNo, Int_TableNo)
            ' ReDim without Preserve replaces any earlier array, so every slot starts as Nothing.
            ' A count of 10, for example, gives slots 0 to 9, and every slot number the index map
            ' returns for a text-box row must fall in that range.
            ReDim ClsRef_DKind.Cls_TextBox(TxtMaxCount - 1)
            ' The list is created only when absent. An existing list is kept and the new text
            ' boxes are appended to it below.
            If ClsRef_DKind.Cls_TextBoxList Is Nothing Then ClsRef_DKind.Cls_TextBoxList = New ArrayList
            ' Int_Index is the table row number. It is reused from 0 by the check box pass.
            Dim Int_Index As Integer = 0
            ' Obj_GB is declared outside the loop and is not cleared per row. Whatever SetObjCtrol
            ' leaves in it keeps applying to each later text-box row until another case replaces
            ' it. For example, rows 1 to 5 are all attached to GB_A_Transshipment_1 and rows 6 to
            ' 11 to GB_A_Transshipment_2.
            Dim Obj_GB As Object = Nothing
            ' Only the check box pass uses this second attachment, and it is reset before that
            ' pass starts.
            Dim Obj_GBSend As Object = Nothing
            ' Rows are visited in ascending order. Rows of any other control kind are skipped by
            ' incrementing before Continue While, which keeps the loop from revisiting the same
            ' row forever.
            While Int_Index <= MaxCount
                If ClsSysWriteTable.Items(Int_Index).Int_ControlKind <> NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox Then
                    Int_Index += 1
                    Continue While
                End If
                ' A slot is filled only for text-box rows, so slots of check-box rows and slots
                ' past MaxCount stay Nothing when the array is handed on.
                If AryCtrl(Int_Index) Is Nothing Then AryCtrl(Int_Index) = New ArrayList
                ' This slot number, not Int_Index, addresses Cls_TextBox. The two can differ,
                ' because check-box rows take row numbers but no text box slots.
                Dim Int_DLLIndex As Integer = ClsTextBoxCtrlIndex.Items(Int_Index)
                Dim ReadOnlyResult As Integer = 0
                Dim NumericResult As NSDTextBox.NSD_TEXT_INPUT_STYLE = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NORMAL
                ' The flag starts False for every row and is passed to InitControl_OneTextBoxItem
                ' after the form controls are bound.
                Dim JibanResult As Boolean = False
                ' A new NSDTextBox is stored in its slot before InitControl_OneTextBox runs. That
                ' helper is given the slot number and row number rather than the object itself.
                ClsRef_DKind.Cls_TextBox(Int_DLLIndex) = New NSDTextBox
                Call InitControl_OneTextBox(ClsRef_DKind, Int_DLLIndex, Int_Index, Int_TableNo)
                ' Cases are table row numbers, not control name suffixes. From row 24 on, the
                ' Txt_Transshipment suffix lags the row number: row 24 binds Txt_Transshipment_23
                ' and row 118 binds Txt_Transshipment_95. A text-box row with no case still gets
                ' an initialized NSDTextBox, but no form control is bound to it here.
                Select Case Int_Index
                    Case 0 '自社伝票番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_JisyaDenpyouNo
                            .SetLabel = Lbl_JisyaDenpyouNo
                            ' Row 0 is the only row in this method given LostFocusDataChange =
                            ' True.
                            .LostFocusDataChange = True
                        End With
                        ' Row 0 is attached to GB_DenpyoNo. Row 1 then replaces it with the first
                        ' transshipment block.
                        Call SetObjCtrol(Obj_GB, GB_DenpyoNo)
                        ' The slot of row 0 is recorded so other code can reach this text box
                        ' without knowing the table layout.
                        ClsRef_DKind.IntCls_JisyaDenpyouNo_TextBoxIndex = Int_DLLIndex

                    Case 1 '自社　整理番号　－　日付
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_1
                            .SetLabel = Lbl_Transshipment_1
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_1)
                        ' Row 1 gets a date button, and its slot is recorded in
                        ' IntCls_SetDay_TextBoxIndex for later lookup.
                        Call Set_DateButton(ClsRef_DKind, Int_DLLIndex, Btn_Transshipment_1)
                        ClsRef_DKind.IntCls_SetDay_TextBoxIndex = Int_DLLIndex

                    Case 2 '自社　整理番号　－　伝票番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_2
                            .SetLabel = Lbl_Transshipment_2
                        End With

                    Case 3 '自社　整理番号　－　管理番号的なやつ
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_3
                            .SetLabel = Lbl_Transshipment_3
                        End With

                    Case 4 '自社の連絡先　担当者名
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_4
                            .SetLabel = Lbl_Transshipment_4
                        End With
                        ' Set_HelpList ties the row to a lookup table and to a list button and a
                        ' write button. The two trailing flags are True, True for the contact,
                        ' business, final-disposal and disposal-contractor block heads. They are
                        ' False, False for the waste-detail rows and the section rows.
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_Tantousya, Btn_Transshipment_4, Btn_Transshipment_4_Write, True, True)

                    Case 5 '自社の連絡先　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_5
                            .SetLabel = Lbl_Transshipment_5
                        End With

                    Case 6 '事業場　名称
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_6
                            .SetLabel = Lbl_Transshipment_6
                        End With
                        ' Row 6 opens the second block. Rows 7 to 11, which have no SetObjCtrol
                        ' call, inherit GB_A_Transshipment_2 through Obj_GB.
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_2)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_6, Btn_Transshipment_6_Write, True, True)

                    Case 7 '事業者　業種　－　土地
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_7
                            .SetLabel = Lbl_Transshipment_7
                        End With

                    Case 8 '事業者　業種　－　郵便番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_8
                            ' Postal-code rows bind the label named with a _Zip suffix. The
                            ' matching _Zip buttons were passed to InitCtrol_SetForeColorBlack at
                            ' the start.
                            .SetLabel = Lbl_Transshipment_8_Zip
                        End With

                    Case 9 '事業者　業種　－　住所
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_9
                            .SetLabel = Lbl_Transshipment_9
                        End With

                    Case 10 '事業者　業種　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_10
                            .SetLabel = Lbl_Transshipment_10
                        End With

                    Case 11 '事業者　業種　－　FAX番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_11
                            ' Row 11 is bound to Lbl_Transshipment_10, the same label as row 10.
                            ' Rows 17, 19, 34, 41, 50, 57, 66, 73, 82 and 89 likewise bind the
                            ' label of the preceding text-box row.
                            .SetLabel = Lbl_Transshipment_10
                        End With

                    Case 12 '事業者　業者　－　事業部
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_12
                            .SetLabel = Lbl_Transshipment_12
                        End With
                        ' Row 12 opens the third block, which rows 13 to 17 inherit.
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_3)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_12, Btn_Transshipment_12_Write, True, True)

                    Case 13 '事業者　業者　－　土地
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_13
                            .SetLabel = Lbl_Transshipment_13
                        End With

                    Case 14 '事業者　業者　－　郵便番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_14
                            .SetLabel = Lbl_Transshipment_14_Zip
                        End With

                    Case 15 '事業者　業者　－　住所ー１
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_15
                            .SetLabel = Lbl_Transshipment_15
                        End With

                    Case 16 '事業者　業者　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_16
                            .SetLabel = Lbl_Transshipment_16
                        End With

                    Case 17 '事業者　業者　－　FAX番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_17
                            .SetLabel = Lbl_Transshipment_16
                        End With

                    '中間処理場での記入
                    Case 18 '産業廃棄物A　種類　－　種類
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_18
                            .SetLabel = Lbl_Transshipment_18
                        End With
                        ' Row 18 opens the fourth block. The check box pass also attaches this
                        ' same group box to check-box row 23, as that row's second label control.
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_4)
                        ' The waste-type row draws from Tbl_Kind. Rows 20, 21 and 22 below draw
                        ' from Tbl_Unit, Tbl_Nisugata and Tbl_HaikibutuName respectively.
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_Kind, Btn_Transshipment_18, Btn_Transshipment_18_Write, False, False)

                    Case 19 '産業廃棄物A　種類　－　数量
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_19
                            .SetLabel = Lbl_Transshipment_18
                        End With

                    Case 20 '産業廃棄物A　種類　－　単位
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_20
                            .SetLabel = Lbl_Transshipment_20
                        End With
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_Unit, Btn_Transshipment_20, Btn_Transshipment_20_Write, False, False)

                    Case 21 '産業廃棄物A　荷姿　－　名
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_21
                            .SetLabel = Lbl_Transshipment_21
                        End With
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_Nisugata, Btn_Transshipment_21, Btn_Transshipment_21_Write, False, False)

                    Case 22 '産業廃棄物A　荷姿　－　数
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_22
                            .SetLabel = Lbl_Transshipment_22
                        End With
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_HaikibutuName, Btn_Transshipment_22, Btn_Transshipment_22_Write, False, False)

                    ' Row 23 is handled by the check box pass, so the text box numbering drops one
                    ' behind from here. Rows 24 and 25 still inherit GB_A_Transshipment_4.
                    Case 24 '有害物質　－　有害物質等
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_23
                            .SetLabel = Lbl_Transshipment_23
                        End With
                        ' Rows 24 and 25 draw their lists from Tbl_ToxicSubstance and
                        ' Tbl_DisposalMethod.
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_ToxicSubstance, Btn_Transshipment_23, Btn_Transshipment_23_Write, False, False)

                    Case 25 '有害物質　－　処分方法
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_24
                            .SetLabel = Lbl_Transshipment_24
                        End With
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_DisposalMethod, Btn_Transshipment_24, Btn_Transshipment_24_Write, False, False)


                    ' Rows 26 to 28 are check-box rows. Row 29 opens the fifth block with
                    ' Tbl_PBInfo lookup and flags False, False.
                    Case 29 '中間処理　業者　－　事業部
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_25
                            .SetLabel = Lbl_Transshipment_25
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_5)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_25, Btn_Transshipment_25_Write, False, False)


                    ' Row 30 opens the sixth block. Row 31 inherits it, rows 32 and 33 are
                    ' check-box rows, and row 34 inherits it too.
                    Case 30 '最終処分場所　－　事業部
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_26
                            .SetLabel = Lbl_Transshipment_26
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_6)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_26, Btn_Transshipment_26_Write, True, True)

                    Case 31 '最終処分場所　－　土地
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_27
                            .SetLabel = Lbl_Transshipment_27
                        End With

                    Case 34 '最終処分場所　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_28
                            .SetLabel = Lbl_Transshipment_27
                        End With

                    ' Row 35 is the block's check box. Row 36 opens the seventh block, which rows
                    ' 37 to 41 inherit.
                    Case 36 '運搬受託者　－　事業部
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_29
                            .SetLabel = Lbl_Transshipment_29
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_7)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_29, Btn_Transshipment_29_Write, True, True)

                    Case 37 '運搬受託者　－　住所ー１
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_30
                            .SetLabel = Lbl_Transshipment_30
                        End With

                    Case 38 '運搬受託者　－　郵便番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_31
                            .SetLabel = Lbl_Transshipment_31_Zip
                        End With

                    Case 39 '運搬受託者　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_32
                            .SetLabel = Lbl_Transshipment_32
                        End With

                    Case 40 '運搬受託者　－　FAX番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_33
                            .SetLabel = Lbl_Transshipment_33
                        End With

                    Case 41 '運搬受託者　－　積替施設の所在地　－　土地
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_34
                            .SetLabel = Lbl_Transshipment_33
                        End With

                    ' Rows 42 to 44 are check-box rows. Row 45 opens the eighth block, inherited
                    ' through row 50.
                    Case 45 '運搬先の事業場　－　事業部
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_35
                            .SetLabel = Lbl_Transshipment_35
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_8)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_35, Btn_Transshipment_35_Write, True, True)

                    Case 46 '運搬先の事業場　－　住所ー１
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_36
                            .SetLabel = Lbl_Transshipment_36
                        End With

                    Case 47 '運搬先の事業場　－　郵便番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_37
                            .SetLabel = Lbl_Transshipment_37_Zip
                        End With

                    Case 48 '運搬先の事業場　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_38
                            .SetLabel = Lbl_Transshipment_38
                        End With

                    Case 49 '運搬先の事業場　－　FAX番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_39
                            .SetLabel = Lbl_Transshipment_39
                        End With

                    Case 50 '運搬先の事業場　－　積替施設の所在地　－　土地
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_40
                            .SetLabel = Lbl_Transshipment_39
                        End With

                    ' Row 51 is a check box. Row 52 opens the ninth block, inherited by rows 53 to
                    ' 57.
                    Case 52 '処分を受託した者　－　事業部
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_41
                            .SetLabel = Lbl_Transshipment_41
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_9)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_41, Btn_Transshipment_41_Write, True, True)

                    Case 53 '処分を受託した者　－　住所ー１
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_42
                            .SetLabel = Lbl_Transshipment_42
                        End With

                    Case 54 '処分を受託した者　－　郵便番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_43
                            .SetLabel = Lbl_Transshipment_43_Zip
                        End With

                    Case 55 '処分を受託した者　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_44
                            .SetLabel = Lbl_Transshipment_44
                        End With

                    Case 56 '処分を受託した者　－　FAX番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_45
                            .SetLabel = Lbl_Transshipment_45
                        End With

                    Case 57 '処分を受託した者　－　積替施設の所在地　－　土地
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_46
                            .SetLabel = Lbl_Transshipment_45
                        End With

                    ' Rows 58 to 60 are check-box rows. Row 61 opens the tenth block with the same
                    ' six-row layout: head, address, postal code, telephone, fax and site.
                    Case 61 '処分を受託した者　－　事業部
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_47
                            .SetLabel = Lbl_Transshipment_47
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_10)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_47, Btn_Transshipment_47_Write, True, True)

                    Case 62 '処分を受託した者　－　住所ー１
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_48
                            .SetLabel = Lbl_Transshipment_48
                        End With

                    Case 63 '処分を受託した者　－　郵便番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_49
                            .SetLabel = Lbl_Transshipment_49_Zip
                        End With

                    Case 64 '処分を受託した者　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_50
                            .SetLabel = Lbl_Transshipment_50
                        End With

                    Case 65 '処分を受託した者　－　FAX番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_51
                            .SetLabel = Lbl_Transshipment_51
                        End With

                    Case 66 '処分を受託した者　－　積替施設の所在地　－　土地
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_52
                            .SetLabel = Lbl_Transshipment_51
                        End With

                    ' Row 67 is a check box. Row 68 opens the eleventh block.
                    Case 68 '最終処分の場所　－　事業部
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_53
                            .SetLabel = Lbl_Transshipment_53
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_11)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_53, Btn_Transshipment_53_Write, True, True)

                    Case 69 '最終処分の場所　－　住所ー１
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_54
                            .SetLabel = Lbl_Transshipment_54
                        End With

                    Case 70 '最終処分の場所　－　郵便番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_55
                            .SetLabel = Lbl_Transshipment_55_Zip
                        End With

                    Case 71 '最終処分の場所　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_56
                            .SetLabel = Lbl_Transshipment_56
                        End With

                    Case 72 '最終処分の場所　－　FAX番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_57
                            .SetLabel = Lbl_Transshipment_57
                        End With

                    Case 73 '最終処分の場所　－　積替施設の所在地　－　土地
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_58
                            .SetLabel = Lbl_Transshipment_57
                        End With

                    ' Rows 74 to 76 are check-box rows. Row 77 opens the twelfth block.
                    Case 77 '処分を受託した者　－　事業部
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_59
                            .SetLabel = Lbl_Transshipment_59
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_12)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_59, Btn_Transshipment_59_Write, True, True)

                    Case 78 '処分を受託した者　－　住所ー１
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_60
                            .SetLabel = Lbl_Transshipment_60
                        End With

                    Case 79 '処分を受託した者　－　郵便番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_61
                            .SetLabel = Lbl_Transshipment_61_Zip
                        End With

                    Case 80 '処分を受託した者　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_62
                            .SetLabel = Lbl_Transshipment_62
                        End With

                    Case 81 '処分を受託した者　－　FAX番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_63
                            .SetLabel = Lbl_Transshipment_63
                        End With

                    Case 82 '処分を受託した者　－　積替施設の所在地　－　土地
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_64
                            .SetLabel = Lbl_Transshipment_63
                        End With

                    ' Row 83 is a check box. Row 84 opens the thirteenth block, inherited through
                    ' row 89.
                    Case 84 '処分を受託した者　－　事業部
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_65
                            .SetLabel = Lbl_Transshipment_65
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_13)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_65, Btn_Transshipment_65_Write, True, True)

                    Case 85 '処分を受託した者　－　住所ー１
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_66
                            .SetLabel = Lbl_Transshipment_66
                        End With

                    Case 86 '処分を受託した者　－　郵便番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_67
                            .SetLabel = Lbl_Transshipment_67_Zip
                        End With

                    Case 87 '処分を受託した者　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_68
                            .SetLabel = Lbl_Transshipment_68
                        End With

                    Case 88 '処分を受託した者　－　FAX番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_69
                            .SetLabel = Lbl_Transshipment_69
                        End With

                    Case 89 '処分を受託した者　－　積替施設の所在地　－　土地
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_70
                            .SetLabel = Lbl_Transshipment_69
                        End With

                    ' Row 90 is the section-1 check box. Row 91 opens the fourteenth block of four
                    ' rows. In each section block the first row uses Tbl_PBInfo, the second
                    ' Tbl_Tantousya and the third a date button.
                    Case 91 '運搬の受託(区間)1　－　日付
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_71
                            .SetLabel = Lbl_Transshipment_71
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_14)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_71, Btn_Transshipment_71_Write, False, False)

                    Case 92 '管理責任者(区間)1　－　担当者名
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_72
                            .SetLabel = Lbl_Transshipment_72
                        End With
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_Tantousya, Btn_Transshipment_72, Btn_Transshipment_72_Write, False, False)

                    Case 93 '管理責任者(区間)1　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_73
                            .SetLabel = Lbl_Transshipment_73
                        End With
                        Call Set_DateButton(ClsRef_DKind, Int_DLLIndex, Btn_Transshipment_73)

                    Case 94 '管理責任者(区間)1　－　FAX番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_74
                            .SetLabel = Lbl_Transshipment_74
                        End With

                    Case 96 '運搬の受託(区間)2　－　日付
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_75
                            .SetLabel = Lbl_Transshipment_75
                        End With
                        ' Row 95 is the section-2 check box. Rows 96 to 99 form the fifteenth
                        ' block in the same four-row pattern.
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_15)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_75, Btn_Transshipment_75_Write, False, False)

                    Case 97 '管理責任者(区間)2　－　担当者名
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_76
                            .SetLabel = Lbl_Transshipment_76
                        End With
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_Tantousya, Btn_Transshipment_76, Btn_Transshipment_76_Write, False, False)

                    Case 98 '管理責任者(区間)2　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_77
                            .SetLabel = Lbl_Transshipment_77
                        End With
                        Call Set_DateButton(ClsRef_DKind, Int_DLLIndex, Btn_Transshipment_77)

                    Case 99 '管理責任者(区間)2　－　FAX番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_78
                            .SetLabel = Lbl_Transshipment_78
                        End With

                    Case 101 '運搬の受託(区間)3　－　日付
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_79
                            .SetLabel = Lbl_Transshipment_79
                        End With
                        ' Row 100 is the section-3 check box. Rows 101 to 104 form the sixteenth
                        ' block.
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_16)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_79, Btn_Transshipment_79_Write, False, False)

                    Case 102 '管理責任者(区間)１　－　担当者名
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_80
                            .SetLabel = Lbl_Transshipment_80
                        End With
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_Tantousya, Btn_Transshipment_80, Btn_Transshipment_80_Write, False, False)

                    Case 103 '管理責任者(区間)２　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_81
                            .SetLabel = Lbl_Transshipment_81
                        End With
                        Call Set_DateButton(ClsRef_DKind, Int_DLLIndex, Btn_Transshipment_81)

                    Case 104 '管理責任者(区間)３　－　FAX番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_82
                            .SetLabel = Lbl_Transshipment_82
                        End With

                    Case 106 '処分の委託　－　日付
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_83
                            .SetLabel = Lbl_Transshipment_83
                        End With
                        ' Row 105 is a check box. Rows 106 to 109 form the seventeenth block,
                        ' where both row 108 and row 109 get date buttons.
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_17)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_83, Btn_Transshipment_83_Write, False, False)

                    Case 107 '管理責任者　－　担当者名
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_84
                            .SetLabel = Lbl_Transshipment_84
                        End With
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_Tantousya, Btn_Transshipment_84, Btn_Transshipment_84_Write, False, False)

                    Case 108 '管理責任者　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_85
                            .SetLabel = Lbl_Transshipment_85
                        End With
                        Call Set_DateButton(ClsRef_DKind, Int_DLLIndex, Btn_Transshipment_85)

                    Case 109 '管理責任者　－　FAX番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_86
                            .SetLabel = Lbl_Transshipment_86
                        End With
                        Call Set_DateButton(ClsRef_DKind, Int_DLLIndex, Btn_Transshipment_86)

                    '最終処分
                    Case 110 '最終処分　－　事業部
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_87
                            .SetLabel = Lbl_Transshipment_87
                        End With
                        ' Row 110 opens the eighteenth block with flags True, True. Rows 111 and
                        ' 112 inherit it.
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_18)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Btn_Transshipment_87, Btn_Transshipment_87_Write, True, True)

                    Case 111 '最終処分　－　住所ー１
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_88
                            .SetLabel = Lbl_Transshipment_88
                        End With

                    Case 112 '最終処分　－　郵便番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_89
                            .SetLabel = Lbl_Transshipment_89
                        End With


                    ' Row 113 sets no SetLabel, only the text box. It opens the nineteenth block
                    ' with a Tbl_Bikou lookup.
                    Case 113 '最終処分　－　電話番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_90
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_19)
                        Call Set_HelpList(ClsRef_DKind, Int_DLLIndex, NSDSystemTable.TableNo.Tbl_Bikou, Btn_Transshipment_90, Btn_Transshipment_90_Write, False, False)

                    Case 114 '管理票交付者　－　ビル
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_91
                            .SetLabel = Lbl_Transshipment_91
                        End With
                        ' Row 114 opens the twentieth block. Rows 114 to 118 each get a date
                        ' button and share this group box.
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_20)
                        Call Set_DateButton(ClsRef_DKind, Int_DLLIndex, Btn_Transshipment_91)

                    Case 115 '管理票交付者　－　管理票の交付年月日
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_92
                            .SetLabel = Lbl_Transshipment_92
                        End With
                        Call Set_DateButton(ClsRef_DKind, Int_DLLIndex, Btn_Transshipment_92)

                    Case 116 '管理票交付者　－　管理票交付番号
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_93
                            .SetLabel = Lbl_Transshipment_93
                        End With
                        Call Set_DateButton(ClsRef_DKind, Int_DLLIndex, Btn_Transshipment_93)

                    Case 117 '交付日
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_94
                            .SetLabel = Lbl_Transshipment_94
                        End With
                        Call Set_DateButton(ClsRef_DKind, Int_DLLIndex, Btn_Transshipment_94)

                    Case 118 '返送日
                        With ClsRef_DKind.Cls_TextBox(Int_DLLIndex)
                            .SetTextBox = Txt_Transshipment_95
                            .SetLabel = Lbl_Transshipment_95
                        End With
                        Call Set_DateButton(ClsRef_DKind, Int_DLLIndex, Btn_Transshipment_95)

                End Select
                ' The group box attached is the one current for this row, which may have been
                ' stored by an earlier row's case. It is passed with False as the second argument.
                If Obj_GB IsNot Nothing Then
                    Call ClsRef_DKind.Cls_TextBox(Int_DLLIndex).AddLabelCtrl(Obj_GB, False)
                End If
                ' This call runs after the case has bound the form text box and label, so it works
                ' with the controls already assigned.
                Call InitControl_OneTextBoxItem(ClsRef_DKind, Int_DLLIndex, Int_Index, ClsSysWriteTable, JibanResult)

                ' Text boxes are added only after full configuration. The list order follows
                ' ascending table row order, not slot order.
                ClsRef_DKind.Cls_TextBoxList.Add(ClsRef_DKind.Cls_TextBox(Int_DLLIndex))
                ' Standard settings are applied last, after all per-row configuration.
                Call InitControl_TextBox_SetStdInfo(ClsRef_DKind.Cls_TextBox(Int_DLLIndex))
                Int_Index += 1
            End While
            ' The check box array is sized the same way as the text box array, from a per-kind
            ' count rather than from MaxCount.
            Dim CheckMaxCount As Integer = ClsPub_SystemTableWrite.GetTableFieldMaxCount(TabNo, Int_TableNo, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_CheckBoxCount)
            ' As with the text box array, ReDim discards any earlier check box objects and leaves
            ' every slot Nothing until its row is reached.
            ReDim ClsRef_DKind.Cls_CheckBox(CheckMaxCount - 1)
            Int_Index = 0
            ' Both attachments are reset here. Without this, GB_A_Transshipment_20 from the last
            ' text-box row would be attached to each check box until the first case replaced it.
            Obj_GB = Nothing
            Obj_GBSend = Nothing
            While Int_Index <= MaxCount
                ' The same skip rule as the first pass, this time keeping only check-box rows.
                If ClsSysWriteTable.Items(Int_Index).Int_ControlKind <> NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_CheckBox Then
                    Int_Index += 1
                    Continue While
                End If
                ' The same row-to-slot map gives the check box slot. Its values for check-box rows
                ' index Cls_CheckBox, not Cls_TextBox.
                Dim Int_DLLIndex As Integer = ClsTextBoxCtrlIndex.Items(Int_Index)
                ClsRef_DKind.Cls_CheckBox(Int_DLLIndex) = New NSDCheckBox
                ' As in the text box pass, the new object is stored before the per-row helper is
                ' called with the slot and row numbers.
                Call InitControl_OneCheckBox(ClsRef_DKind, Int_DLLIndex, Int_Index, Int_TableNo)
                ' Each case binds a form check box and sets CustomMsg, the quoted item name that
                ' gets a suffix after the Select.
                Select Case Int_Index
                    Case 23 '処分の受託　－　斜線１
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_23
                            .CustomMsg = "「産業廃棄物 - 有害物質等の斜線」"
                        End With
                        ' Row 23 attaches a label, Lbl_Transshipment_23, rather than a group box
                        ' as its first label control. It also attaches GB_A_Transshipment_4
                        ' through Obj_GBSend.
                        Call SetObjCtrol(Obj_GB, Lbl_Transshipment_23)
                        Call SetObjCtrol(Obj_GBSend, GB_A_Transshipment_4)

                    Case 26 '事業者　－　斜線３
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_1
                            .CustomMsg = "「中間処理産業廃棄物 － 帳簿記載のとおり」"
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_5)
                        ' Obj_GBSend is cleared inside this case, before the attachment check
                        ' below, so row 26 gets only GB_A_Transshipment_5. Among the rows these
                        ' cases handle, only row 23 gets a second attachment.
                        Obj_GBSend = Nothing

                    Case 27 '事業者　－　斜線４
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_2
                            .CustomMsg = "「中間処理産業廃棄物 － 当欄記載のとおり」"
                        End With
                    ' Row 28 and row 27 set no group box themselves and inherit
                    ' GB_A_Transshipment_5 from row 26.
                    Case 28 '処分中　－　斜線
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_25
                            .CustomMsg = "「中間処理産業廃棄物 - 中間処理産業廃棄物の斜線」"
                        End With


                    ' Row 32 attaches GB_A_Transshipment_6, and row 33 inherits it.
                    Case 32 '最終処分の場所　－　斜線１
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_3
                            .CustomMsg = "「最終処分の場所 － 委託契約書記載のとおり」"
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_6)

                    Case 33 '最終処分の場所　－　斜線２
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_4
                            .CustomMsg = "「最終処分の場所 － 当欄記載のとおり」"
                        End With

                    Case 35 '運搬受託者　－　斜線
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_29
                            .CustomMsg = "「運搬受託者(区間1) - 斜線」"
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_7)

                    Case 42 '運搬先の事業場　－　斜線
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_35
                            .CustomMsg = "「運搬先の事業場(1) － 斜線」"
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_8)

                    ' Rows 43 and 44 inherit GB_A_Transshipment_8 from row 42. The same holds for
                    ' rows 59 and 60 under row 58, and rows 75 and 76 under row 74.
                    Case 43 '運搬先の事業場　－　処分施設
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_5
                            .CustomMsg = "「運搬先の事業場(1) － 処分施設」"
                        End With

                    Case 44 '運搬先の事業場　－　積替保管
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_6
                            .CustomMsg = "「運搬先の事業場(1) － 積替保管」"
                        End With

                    Case 51 '処分を受託したもの　－　斜線
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_41
                            .CustomMsg = "「運搬受託者(区間2) － 斜線」"
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_9)

                    Case 58 '処分を受託したもの　－　斜線
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_47
                            .CustomMsg = "「運搬先の事業場(2) － 斜線」"
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_10)

                    Case 59 '処分を受託したもの　－　処分の場所
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_7
                            .CustomMsg = "「運搬先の事業場(2) － 処分施設」"
                        End With

                    Case 60 '処分を受託したもの　－　積替保管
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_8
                            .CustomMsg = "「運搬先の事業場(2) － 積替保管」"
                        End With

                    Case 67 '処分を受託したもの　－ 斜線
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_53
                            .CustomMsg = "「運搬受託者(区間3) － 斜線」"
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_11)

                    Case 74 '処分を受託したもの　－ 斜線
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_59
                            .CustomMsg = "「運搬先の事業場(3) － 斜線」"
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_12)

                    Case 75 '処分を受託したもの　－ 処分の場所
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_9
                            .CustomMsg = "「運搬先の事業場(3) － 処分施設」"
                        End With

                    Case 76 '処分を受託したもの　－　積替保管
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_10
                            .CustomMsg = "「運搬先の事業場(3) － 積替保管」"
                        End With

                    ' Row 83 attaches GB_A_Transshipment_13. Rows 90, 95, 100 and 105 below each
                    ' attach the group box of the section they head.
                    Case 83 '処分を受託したもの　－　斜線
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_65
                            .CustomMsg = "「処分受託者 - 斜線」"
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_13)

                    Case 90 '運搬の受託(区間1)　－　斜線
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_71
                            .CustomMsg = "「運搬の受託(区間1) - 斜線」"
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_14)

                    Case 95 '運搬の受託(区間2)　－　斜線
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_75
                            .CustomMsg = "「運搬の受託(区間2) - 斜線」"
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_15)

                    Case 100 '運搬の受託(区間3)　－　斜線
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_79
                            .CustomMsg = "「運搬の受託(区間3) - 斜線」"
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_16)

                    Case 105 '処分の委託　－　斜線
                        With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                            .SetCheckBox = Chk_Transshipment_83
                            .CustomMsg = "「処分の委託 - 斜線」"
                        End With
                        Call SetObjCtrol(Obj_GB, GB_A_Transshipment_17)


                End Select
                ' A check box whose caption text is null or empty gets BorderWidth 2. Captioned
                ' boxes keep the width set by the earlier helpers.
                If String.IsNullOrEmpty(ClsRef_DKind.Cls_CheckBox(Int_DLLIndex).SetCheckBox.Text) = True Then
                    ClsRef_DKind.Cls_CheckBox(Int_DLLIndex).BorderWidth = 2
                End If
                With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                    ' The suffix is appended only to a non-empty message. Because each row gets a
                    ' fresh NSDCheckBox, it is added once per initialization. For example, row 32
                    ' ends with "「最終処分の場所 － 委託契約書記載のとおり」の場合はチェックを付けます。".
                    If NSDIsNullOrEmpty(.CustomMsg) = False Then
                        .CustomMsg &= "の場合はチェックを付けます。"
                    End If
                End With
                ' The current Obj_GB, whether set by this row or carried from an earlier one, is
                ' attached first. Obj_GBSend follows only when it is still set.
                If Obj_GB IsNot Nothing Then
                    With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                        .AddLabelCtrl(Obj_GB)
                    End With
                End If
                If Obj_GBSend IsNot Nothing Then
                    With ClsRef_DKind.Cls_CheckBox(Int_DLLIndex)
                        .AddLabelCtrl(Obj_GBSend)
                    End With
                End If
                ClsRef_DKind.Cls_CheckBox(Int_DLLIndex).SetCheckBox.Enabled = Not ClsSysWriteTable.Items(Int_Index).Txt_ReadOnly ' コントロールが読み取り専用設定のものは変更不可
                ' Standard check box settings are applied last, after the Enabled state is taken
                ' from the row's read-only flag.
                Call InitControl_CheckBox_SetStdInfo(ClsRef_DKind.Cls_CheckBox(Int_DLLIndex))
                ' The counter is advanced for check-box rows too, so that the loop reaches
                ' MaxCount.
                Int_Index += 1
            End While
            ' This runs after both passes, so both slot arrays are filled. It receives the per-row
            ' ArrayLists and the row-to-slot map.
            Call Set_AddChangeGetTextBox(ClsRef_DKind, AryCtrl, ClsTextBoxCtrlIndex)

            '移動情報作成
            If ClsRef_DKind.Cls_CtrlMoveInfo Is Nothing Then
                ' The move info object and its Event_GetAfterMoveCount handler are created
                ' together and only once. A repeated call therefore reuses the object and does not
                ' add a second handler.
                ClsRef_DKind.Cls_CtrlMoveInfo = New NSDControlMove.NSD_C_MoveInfo
                AddHandler ClsRef_DKind.Cls_CtrlMoveInfo.Event_GetAfterMoveCount, AddressOf GetAfterMoveCountEventHandler
            End If
            ' The control list is created only when absent, so a repeated call keeps the existing
            ' list.
            If ClsRef_DKind.Cls_CtrlList Is Nothing Then
                ClsRef_DKind.Cls_CtrlList = New ArrayList
            End If

            ' One settings object is reused for every move-list entry. Fields an entry does not
            ' assign keep the previous entry's values: a check-box entry leaves Int_TxtBoxIndex as
            ' the last text-box entry set it.
            Dim ClsSettingInfo As New NSD_PG_DenpyouCtrlSettingInfo
            ClsSettingInfo.Cls_DKind = ClsRef_DKind
            ' The move list is requested with Int_TableNo alone, while the field lookups below
            ' also pass TabNo.
            Dim ClsMoveOBJ As NSDControlMove.NSD_CM_MoveInfo_List = ClsPub_SystemTableWrite.DenpyouMoveInfo(Int_TableNo)
            Dim ObjTabPage As Object = Nothing
            ' Entries are replayed in list order. An empty list registers nothing, and control
            ' still reaches the endpoint settings below.
            For Int_Count As Integer = 0 To ClsMoveOBJ.List.Length - 1
                Dim ClsResult As NSDSystemTableWrite.NSD_PG_TableFieldInfo = Nothing
                ' GetTableFieldName fills ClsResult with the field information for the table row
                ' named by the entry. Its control kind decides which index field is set.
                ClsPub_SystemTableWrite.GetTableFieldName(TabNo, ClsMoveOBJ.List(Int_Count).IntCls_IndexNo, ClsResult, Int_TableNo)
                With ClsSettingInfo
                    Select Case ClsResult.Int_ControlKind
                        Case NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                            ' Both kinds translate the entry's row number through the same map
                            ' used in the two passes. That keeps each move entry aligned with the
                            ' slot its control was stored in.
                            .Int_TxtBoxIndex = ClsTextBoxCtrlIndex.Items(ClsMoveOBJ.List(Int_Count).IntCls_IndexNo)
                        Case NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                            .Int_CheckBoxIndex = ClsTextBoxCtrlIndex.Items(ClsMoveOBJ.List(Int_Count).IntCls_IndexNo)
                    End Select
                    ' Int_Count is the position in the move list, not a table row. ObjTabPage
                    ' persists across iterations, so entries 0 to 5 carry Nothing, 6 to 34
                    ' TabPage6, 35 to 89 TabPage7, 90 to 113 TabPage8, and 114 onward TabPage9.
                    Select Case Int_Count
                        Case 6
                            ObjTabPage = TabPage6
                        Case 35
                            ObjTabPage = TabPage7
                        Case 90
                            ObjTabPage = TabPage8
                        Case 114
                            ObjTabPage = TabPage9
                    End Select
                    .Ctrl_TabPage = ObjTabPage
                    ' The skip group number is copied from the field information, and Int_SIndex
                    ' records the entry's table row number.
                    .Int_SkipGroupNo = ClsResult.Int_SkipGroupNo
                    .Int_SIndex = ClsMoveOBJ.List(Int_Count).IntCls_IndexNo
                End With
                ' The return target is stored after the With block but before registration, so
                ' InitControl_SetDenpyouCtrlInfo sees it for this entry.
                ClsSettingInfo.Int_AfterMoveCount1 = ClsMoveOBJ.List(Int_Count).IntCls_AfterMoveCount ' 戻る時の移動先の番号を保存
                ' Each registration reads the shared settings object at the moment of the call,
                ' with Nothing as the second argument.
                Call InitControl_SetDenpyouCtrlInfo(ClsSettingInfo, Nothing)
            Next
            ' The endpoints set here are the control before the first field, Txt_Search01, and the
            ' control after the last field, the layout panel, with move-and-return enabled. They
            ' are set after every entry is registered and before SetSkipList, the final step.
            With ClsRef_DKind.Cls_CtrlMoveInfo
                .Cls_FirstBeforeCtrl = Txt_Search01
                .Cls_LastNextCtrl = P_Manifest_IndustrialWaste_A_Transshipment
                .BlnCls_LastNextCtrl_MoveAndReturn = True
            End With
            '============= コントロール移動に必要な情報を作成 =============
            ClsSettingInfo.Cls_DKind.Cls_CtrlMoveInfo.SetSkipList()
        Catch ex As Exception
            ' The exception's message is shown in an error box captioned with the form's title,
            ' and the method then returns normally to its caller.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

End Class
