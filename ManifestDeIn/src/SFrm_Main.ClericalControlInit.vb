' Wires the clerical waste-manifest tab of the main form to a slip management object passed in by
' reference. It first fills the destination and car-style combo boxes. It then walks every field
' of system table index 5, read through ClsPub_SystemTableWrite. For each text-box field it
' creates an NSDTextBox and binds it to its form TextBox, label, group box, date button, help-list
' buttons or combo box. Once all boxes exist, it registers each entry of the table's move list
' with the control-move manager and sets the two ends of the move chain.
Option Explicit On
Imports System
Imports System.Runtime.InteropServices
Imports NSD_CONTROL
Imports NSD_PRINT
Imports NSD_DATAFILE


Partial Public Class SFrm_Main
    Inherits Form



#Region "「マニフェスト＿廃棄物」伝票管理情報の登録"
    ''' <summary> 「マニフェスト＿廃棄物」伝票管理情報の登録 </summary>
    ''' <param name="ClsRef_DKind">(OUT)管理情報クラス</param>
    Private Sub InitControl_ManifestClericalWastes(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)

        Try
            'フォーム上で使用するテーブルインデックス番号
            Dim Int_TableNo As Integer = 5

            '------------------------------------------------------------------------------
            'テーブル＿伝票制御情報（テーブルTable_DenpyouCtrlInfo）の参照テーブル番号
            Dim Tbl_No As NSDSystemTable.TableNo = IntCls_MainTableNo


            ' Fore colors of the tab's group boxes and the two zip buttons are set before any text
            ' box is bound to them in the loop below.
            Call InitCtrol_SetForeColorBlack(Me.GB_Manifest_ClericalWastes)

            Call InitCtrol_SetForeColorBlack(Me.GB_CW_Create)
            Call InitCtrol_SetForeColorBlack(Me.GB_CW_DischargeOfficePerson)
            Call InitCtrol_SetForeColorBlack(Me.GB_CW_DenpyouCreater)
            Call InitCtrol_SetForeColorBlack(Me.GB_CW_Destination)
            Call InitCtrol_SetForeColorBlack(Me.GB_CW_KindQuantity)
            Call InitCtrol_SetForeColorBlack(Me.GB_CW_KQ_1)
            Call InitCtrol_SetForeColorBlack(Me.GB_CW_CTIC)
            Call InitCtrol_SetForeColorBlack(Me.GB_CW_R)
            Call InitCtrol_SetForeColorBlack(Me.Btn_CW_DOP_01_Zip)
            Call InitCtrol_SetForeColorBlack(Me.Btn_CW_CTIC_02_Zip)


            ' Clearing first means a repeated call does not duplicate entries. Each entry pairs
            ' display text with an NSD_DATA_USE_KIND value. The first uses USE_UNKNOWN and the
            ' rest cast 1 to 4 onto the enum in list order, so position and value agree: the entry
            ' at position 3 carries 3.
            With Me.Cmb_CW_Destination
                .Items.Clear()
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("印刷なし", NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN))
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("北部クリーンセンター", CType(1, NSDDataFile.NSD_DATA_USE_KIND)))

                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("環境美化センター", CType(2, NSDDataFile.NSD_DATA_USE_KIND)))
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("大津クリーンセンター", CType(3, NSDDataFile.NSD_DATA_USE_KIND)))
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("その他", CType(4, NSDDataFile.NSD_DATA_USE_KIND)))
                ' Selecting index 0 before InitControl_ComboBox runs makes the USE_UNKNOWN entry
                ' the starting choice.
                .SelectedIndex = 0
            End With
            Call InitControl_ComboBox(Me.Cmb_CW_Destination, Me.GB_CW_Destination, Nothing)
            ' Same pattern as the destination list, but with six entries: USE_UNKNOWN at position
            ' 0, then values 1 to 5. The text box for table index 35 later takes this combo with
            ' six select keys, D0 to D5, one per entry.
            With Me.Cmb_CW_CarStyle
                .Items.Clear()
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("印刷なし", NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN))
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("ダンプ", CType(1, NSDDataFile.NSD_DATA_USE_KIND)))
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("平ボデー", CType(2, NSDDataFile.NSD_DATA_USE_KIND)))
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("パッカー", CType(3, NSDDataFile.NSD_DATA_USE_KIND)))
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("コンテナ", CType(4, NSDDataFile.NSD_DATA_USE_KIND)))
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("その他", CType(5, NSDDataFile.NSD_DATA_USE_KIND)))
                .SelectedIndex = 0

            End With
            ' The car-style combo is registered under GB_CW_CTIC, the group box that index 27
            ' later hands to SetObjCtrol, rather than under a group of its own.
            Call InitControl_ComboBox(Me.Cmb_CW_CarStyle, Me.GB_CW_CTIC, Nothing)

            '------------------------------------------------------------------------------
            '入力枠配列のコピー 
            '入力枠配列を使用
            'テーブル設定情報（テーブルTable_DenpyouCtrlInfo）の入力枠可能項目を示す配列作成
            'テーブルインデックスで初期化
            Dim Arr_Index(43) As ArrayList


            'テーブル設定情報（テーブルTable_DenpyouCtrlInfo）の入力枠可能項目を示す配列作成
            'テーブルインデックスで初期化
            Dim Int_TableFieldMaxCount As Integer = ClsPub_SystemTableWrite.GetTableFieldMaxCount(Tbl_No, Int_TableNo, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_TextBoxCount)

            ' Two counts are read. The text-box count above sizes the NSDTextBox array, while this
            ' one bounds the loop over all table indexes, including fields that are not text
            ' boxes. With 44 indexes of which 40 are text boxes, the loop visits 44 entries and
            ' the array has 40 slots.
            Dim Int_IndexCountMax As Integer = ClsPub_SystemTableWrite.GetTableFieldMaxCount(Tbl_No, Int_TableNo, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All)   'システムテーブル最大インデックス（入力項目以外も含む）

            'システムテーブル指定の項目情報
            Dim Typ_FieldInfo As NSDSystemTableWrite.NSDTableItemInputInfo '項目情報
            ' Default-property access on ClsPub_SystemTableWrite gives the per-index item info;
            ' its Int_ControlKind decides which indexes the loop handles.
            Typ_FieldInfo = ClsPub_SystemTableWrite(Tbl_No, Int_TableNo)

            '指定テーブル内の各インデックスとテキストボックスクラスのインデックスが対応しているクラス
            Dim Cls_FieldTextIndex As NSDSystemTableWrite.NSDTableItemIndexInfo 'インデックス対応クラス（ComboBox/CheckBox）
            ' Turns a table index into a slot in the form's control arrays. For text-box fields
            ' that slot indexes ClsRef_DKind.Cls_TextBox, so the slot can be lower than the table
            ' index when earlier indexes are not text boxes.
            Cls_FieldTextIndex = ClsPub_SystemTableWrite.TableCtrlIndex(Tbl_No, Int_TableNo)

            'テキストボックスバッファー数の初期化
            ReDim ClsRef_DKind.Cls_TextBox(Int_TableFieldMaxCount - 1)
            ' The ReDim above has no Preserve and drops earlier NSDTextBox objects. The list,
            ' though, is only created when missing, so a second call appends to the existing
            ' Cls_TextBoxList instead of replacing it.
            If ClsRef_DKind.Cls_TextBoxList Is Nothing Then ClsRef_DKind.Cls_TextBoxList = New ArrayList
            Dim Int_HoInc As Integer  '可能インデックス番号
            ' Declared outside the loop and never reset to Nothing inside it, so whatever Obj_Ctrl
            ' holds after one index is still there for the next, and the check after the Select
            ' sees that carried value.
            Dim Obj_Ctrl As Object = Nothing
            ' The upper bound is inclusive, so indexes 0 through Int_IndexCountMax are visited in
            ' ascending order. Non-text-box indexes are skipped at once. Each text-box index gets
            ' a new NSDTextBox, a form binding chosen by table index, its item settings and a
            ' place in Cls_TextBoxList.
            For Int_HoInc = 0 To Int_IndexCountMax
                '------------------------------------------------------------------------------
                '使用する項目のみ処理
                If Typ_FieldInfo.Items(Int_HoInc).Int_ControlKind <> NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox Then Continue For
                '------------------------------------------------------------------------------

                '入力枠配列の項目数初期化
                If Arr_Index(Int_HoInc) Is Nothing Then Arr_Index(Int_HoInc) = New ArrayList


                'フォーム上の処理位置
                Dim Int_DInc As Integer = Cls_FieldTextIndex.Items(Int_HoInc)
                Dim Int_ENo As Integer = 0

                'テキストボックスバッファI/F型初期化
                Dim NSD_Type_Style As NSDTextBox.NSD_TEXT_INPUT_STYLE = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NORMAL
                ' Stays False throughout this method and is passed unchanged to
                ' InitControl_OneTextBoxItem.
                Dim Blnb_SetObjCtrol As Boolean = False
                ' The object must exist before InitControl_OneTextBox runs, because that call and
                ' every case of the Select below work on ClsRef_DKind.Cls_TextBox(Int_DInc).
                ClsRef_DKind.Cls_TextBox(Int_DInc) = New NSDTextBox

                '------------------------------------------------------------------------------
                'テキストボックス（フォーム上）の初期化
                'テキストボックスクラス作成（フォーム上のテキストボックスとなる）
                Call InitControl_OneTextBox(ClsRef_DKind, Int_DInc, Int_HoInc, Int_TableNo)

                '------------------------------------------------------------------------------
                '選択キー情報（半角数字）設定値
                Dim Int_SelectKey() As Keys

                '選択用PictureBoxが無く、選択キーにテキストボックスコントロールを反応さ
                '入力テキスト値専用フォームコントロールTextBoxとラベルコントロール関連付け
                Select Case Int_HoInc

                    ' The Select keys on the table index, not the array slot, so each case names a
                    ' fixed slip field wherever Cls_FieldTextIndex places its box.
                    Case 0
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_JisyaDenpyouNo '自社伝票No
                            .SetLabel = Me.Lbl_JisyaDenpyouNo
                            'グループボックス配置コントロール
                            Call SetObjCtrol(Obj_Ctrl, Me.GB_DenpyoNo)
                            ' This is the only field in this method that turns on
                            ' LostFocusDataChange.
                            .LostFocusDataChange = True
                        End With

                        ' Records on the management object which slot holds this slip-number box.
                        ClsRef_DKind.IntCls_JisyaDenpyouNo_TextBoxIndex = Int_DInc
                    Case 1 '日付はボタンが必要
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CreateDate
                            .SetLabel = Me.Lbl_CW_CreateDate
                            Call SetObjCtrol(Obj_Ctrl, Me.GB_CW_Create)
                            ' Set_DateButton ties Btn_CW_CreateDate to this slot; indexes 38 and
                            ' 40 use the same helper with their own buttons.
                            Call Set_DateButton(ClsRef_DKind, Int_DInc, Me.Btn_CW_CreateDate)
                        End With


                        ' Only the creation-date slot is stored in IntCls_SetDay_TextBoxIndex; the
                        ' date boxes at indexes 38 and 40 are not recorded this way.
                        ClsRef_DKind.IntCls_SetDay_TextBoxIndex = Int_DInc
                    Case 2
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_DOP_J_No01
                            .SetLabel = Me.LB_CW_DOP_01
                            Call SetObjCtrol(Obj_Ctrl, Me.GB_CW_JGyousya)
                            ' Help list on Tbl_PBInfo with both trailing flags True. Indexes 7 and
                            ' 27 match this, index 12 uses Tbl_Tantousya with True, True, and
                            ' indexes 32 and 34 pass False for both flags.
                            Call Set_HelpList(ClsRef_DKind, Int_DInc,
                                NSDSystemTable.TableNo.Tbl_PBInfo, Me.Btn_CW_DOP_J_No01, Me.Btn_CW_DOP_J_No01_Write, True, True)
                        End With

                    ' Indexes 3 to 6 bind only a text box and label and make no SetObjCtrol call,
                    ' so Obj_Ctrl keeps whatever the index 2 call left in it.
                    Case 3
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_DOP_Zip
                            .SetLabel = Me.LB_CW_DOP_01_Zip

                        End With
                    Case 4
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_DOP_Address
                            .SetLabel = Me.LB_CW_DOP_02

                        End With
                    Case 5
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_DOP_EName
                            .SetLabel = Me.LB_CW_DOP_03

                        End With
                    Case 6
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_DOP_TelNo
                            .SetLabel = Me.LB_CW_DOP_04

                        End With
                    Case 7
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_DOP_J_No02
                            .SetLabel = Me.LB_CW_DOP_05
                            Call SetObjCtrol(Obj_Ctrl, Me.GB_CW_DOP_2)
                            Call Set_HelpList(ClsRef_DKind, Int_DInc,
                                NSDSystemTable.TableNo.Tbl_PBInfo, Me.Btn_CW_DOP_J_No02, Me.Btn_CW_DOP_J_No02_Write, True, True)
                        End With
                    Case 8
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_DOP_DPAddress1
                            .SetLabel = Me.LB_CW_DOP_06

                        End With
                    Case 9
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_DOP_DPAddress2
                            ' Indexes 8 and 9 share LB_CW_DOP_06, and 10 and 11 share
                            ' LB_CW_DOP_07, so one label is bound to two text boxes.
                            .SetLabel = Me.LB_CW_DOP_06

                        End With
                    Case 10
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_DOP_DPName1
                            .SetLabel = Me.LB_CW_DOP_07

                        End With
                    Case 11
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_DOP_DPName2
                            .SetLabel = Me.LB_CW_DOP_07

                        End With
                    Case 12
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_C_No
                            .SetLabel = Me.Lbl_CW_DC_01
                            Call SetObjCtrol(Obj_Ctrl, Me.GB_CW_DenpyouCreater)
                            Call Set_HelpList(ClsRef_DKind, Int_DInc,
                                NSDSystemTable.TableNo.Tbl_Tantousya, Me.Btn_CW_C_No, Me.Btn_CW_C_No_Write, True, True)
                        End With
                    Case 13
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_C_Name
                            .SetLabel = Me.Lbl_CW_DC_02
                        End With

                    Case 14
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_C_TelNo
                            .SetLabel = Me.Lbl_CW_DC_03
                        End With
                    ' Select Case matches by value, so writing 24 before 15 changes nothing.
                    ' Because the loop runs in ascending index order, index 15 (GB_CW_KQ_1) is
                    ' handled before index 24 (GB_CW_KindQuantity).
                    Case 24
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_KQ_All
                            .SetLabel = Me.Lbl_CW_KQ_All
                            .AddLabelCtrl(Me.Lbl_CW_KQ_All_K01, False)

                            Call SetObjCtrol(Obj_Ctrl, Me.GB_CW_KindQuantity)

                        End With
                    Case 15
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_KQ_V_01
                            .SetLabel = Me.Lbl_CW_KQ_01
                            ' AddLabelCtrl with False attaches a second label. Indexes 15 to 19,
                            ' 21 and 23 each add their own K label, K01 to K07.
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K01, False)

                            Call SetObjCtrol(Obj_Ctrl, Me.GB_CW_KQ_1)

                        End With

                    Case 16
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_KQ_V_02
                            .SetLabel = Me.Lbl_CW_KQ_02
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K02, False)
                        End With


                    Case 17
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_KQ_V_03
                            .SetLabel = Me.Lbl_CW_KQ_03
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K03, False)

                        End With
                    Case 18
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_KQ_V_04
                            .SetLabel = Me.Lbl_CW_KQ_04
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K04, False)

                        End With
                    Case 19

                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_KQ_V_05
                            .SetLabel = Me.Lbl_CW_KQ_05
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K05, False)

                        End With
                    Case 20
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_KQ_N_06
                            ' Indexes 20 and 21 share Lbl_CW_KQ_06, and 22 and 23 share
                            ' Lbl_CW_KQ_07. Only the V boxes of each pair get an extra K label.
                            .SetLabel = Me.Lbl_CW_KQ_06

                        End With
                    Case 21
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_KQ_V_06
                            .SetLabel = Me.Lbl_CW_KQ_06
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K06, False)
                        End With
                    Case 22
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_KQ_N_07
                            .SetLabel = Me.Lbl_CW_KQ_07
                        End With
                    Case 23
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_KQ_V_07
                            .SetLabel = Me.Lbl_CW_KQ_07
                            .AddLabelCtrl(Me.Lbl_CW_KQ_K07, False)
                        End With
                    Case 25
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_Destination
                            .SetLabel = Me.Lbl_CW_Destination
                            ' Binds the destination combo filled at the top. The select key array
                            ' holds five keys, D0 to D4, one for each of the five combo entries.
                            .SetComboBox = Me.Cmb_CW_Destination
                            Int_SelectKey = New Keys() {Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4}
                            .SelectKeyCodes = Int_SelectKey
                            Call SetObjCtrol(Obj_Ctrl, Me.GB_CW_Destination)

                        End With
                    Case 26
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_Destination_Name
                            .SetLabel = Me.Lbl_CW_Destination_Name

                        End With
                    Case 27
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_01
                            .SetLabel = Me.Lbl_CW_CTIC_01
                            Call SetObjCtrol(Obj_Ctrl, Me.GB_CW_CTIC)
                            Call Set_HelpList(ClsRef_DKind, Int_DInc,
                                NSDSystemTable.TableNo.Tbl_PBInfo, Me.Btn_CW_CTIC_01, Me.Btn_CW_CTIC_01_Write, True, True)
                        End With
                    Case 28
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_02
                            .SetLabel = Me.Lbl_CW_CTIC_02_Zip
                        End With

                    Case 29
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_03
                            .SetLabel = Me.Lbl_CW_CTIC_03
                        End With
                    Case 30
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_04
                            .SetLabel = Me.Lbl_CW_CTIC_04
                        End With
                    Case 31
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_05
                            .SetLabel = Me.Lbl_CW_CTIC_05
                        End With
                    Case 32
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_06
                            .SetLabel = Me.Lbl_CW_CTIC_06
                            Call Set_HelpList(ClsRef_DKind, Int_DInc,
                            NSDSystemTable.TableNo.Tbl_Tantousya, Me.Btn_CW_CTIC_06, Me.Btn_CW_CTIC_06_Write, False, False)

                        End With
                    Case 33
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_07
                            .SetLabel = Me.Lbl_CW_CTIC_07
                        End With
                    Case 34
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_08
                            .SetLabel = Me.Lbl_CW_CTIC_08
                            Call Set_HelpList(ClsRef_DKind, Int_DInc,
                            NSDSystemTable.TableNo.Tbl_Syaryou, Me.Btn_CW_CTIC_08, Me.Btn_CW_CTIC_08_Write, False, False)
                        End With
                    Case 35
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_09
                            .SetLabel = Me.Lbl_CW_CTIC_09
                            ' Same combo pattern for car style, with six keys for six entries.
                            ' Int_SelectKey gets a new array in each case, so the two boxes do not
                            ' share one.
                            .SetComboBox = Me.Cmb_CW_CarStyle
                            Int_SelectKey = New Keys() {Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5}
                            .SelectKeyCodes = Int_SelectKey
                        End With
                    Case 36
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_10
                            .SetLabel = Me.Lbl_CW_CTIC_10
                            .AddLabelCtrl(Me.Lbl_CW_CTIC_10_1, False)

                        End With
                    Case 37
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_11
                            .SetLabel = Me.Lbl_CW_CTIC_11
                            ' GB_CW_R is set here for index 37, and indexes 38 onward carry it in
                            ' Obj_Ctrl.
                            Call SetObjCtrol(Obj_Ctrl, Me.GB_CW_R)
                        End With
                    Case 38
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_12
                            .SetLabel = Me.Lbl_CW_CTIC_12
                            Call Set_DateButton(ClsRef_DKind, Int_DInc, Me.Btn_CW_CTIC_12)

                        End With
                    Case 39
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_13
                            .SetLabel = Me.Lbl_CW_CTIC_13
                        End With
                    Case 40
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_14
                            .SetLabel = Me.Lbl_CW_CTIC_14
                            Call Set_DateButton(ClsRef_DKind, Int_DInc, Me.Btn_CW_CTIC_14)
                        End With
                    Case 41
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_15
                            .SetLabel = Me.Lbl_CW_CTIC_15
                        End With
                    Case 42
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_16
                            .SetLabel = Me.Lbl_CW_CTIC_16
                        End With
                    Case 43
                        With ClsRef_DKind.Cls_TextBox(Int_DInc)
                            .SetTextBox = Me.Txt_CW_CTIC_17
                            .SetLabel = Me.Lbl_CW_CTIC_17
                        End With
                    ' Any text-box index outside 0 to 43 ends the whole loop, so later indexes are
                    ' not processed. The box for that index was already created and passed to
                    ' InitControl_OneTextBox above, but it does not reach Cls_TextBoxList.
                    Case Else
                        Exit For
                End Select


                'フォーム上のラベル設定個数が1以上でコントロールオブジェクトがある場合
                If Not Obj_Ctrl Is Nothing Then
                    ' Runs for every handled index. The group box in Obj_Ctrl is therefore added
                    ' to each box after the SetObjCtrol call that set it, until another call
                    ' changes it.
                    ClsRef_DKind.Cls_TextBox(Int_DInc).AddLabelCtrl(Obj_Ctrl, False)
                End If


                '------------------------------------------------------------------------------
                'テーブル設定情報（テーブルTable_DenpyouCtrlInfo）の入力項目（伝票上の項目）設定
                Call InitControl_OneTextBoxItem(ClsRef_DKind, Int_DInc, Int_HoInc, Typ_FieldInfo, Blnb_SetObjCtrol)

                '------------------------------------------------------------------------------
                'テキストボックスコレクション追加

                ClsRef_DKind.Cls_TextBoxList.Add(ClsRef_DKind.Cls_TextBox(Int_DInc))
                ' Runs last for each box, after InitControl_OneTextBoxItem has applied the table's
                ' item settings and the box has been appended to Cls_TextBoxList.
                Call InitControl_TextBox_SetStdInfo(ClsRef_DKind.Cls_TextBox(Int_DInc))

            Next Int_HoInc

            ' Called once after the loop. Only text-box indexes got an ArrayList in Arr_Index, the
            ' rest stay Nothing, and this method puts no elements in any of them.
            Call Set_AddChangeGetTextBox(ClsRef_DKind, Arr_Index, Cls_FieldTextIndex)


            '------------------------------------------------------------------------------
            'フォーム上のコントロール（テキストボックス・チェックボックス）の移動指定
            '管理クラスが作成されていない場合
            If ClsRef_DKind.Cls_CtrlMoveInfo Is Nothing Then
                ' The handler is attached only when the move manager is first created, so repeated
                ' calls do not subscribe GetAfterMoveCountEventHandler a second time.
                ClsRef_DKind.Cls_CtrlMoveInfo = New NSDControlMove.NSD_C_MoveInfo
                AddHandler ClsRef_DKind.Cls_CtrlMoveInfo.Event_GetAfterMoveCount, AddressOf GetAfterMoveCountEventHandler  'イベント追加
            End If
            'フォーム上のコントロールを関連付ける伝票管理クラスが作成されていない場合
            If ClsRef_DKind.Cls_CtrlList Is Nothing Then ClsRef_DKind.Cls_CtrlList = New ArrayList

            ' One settings object is reused for every move entry. A field not assigned in an
            ' iteration, such as Int_CheckBoxIndex for a text-box entry, keeps the value from an
            ' earlier one.
            Dim Cls_SettingInfo As New NSD_PG_DenpyouCtrlSettingInfo
            Cls_SettingInfo.Cls_DKind = ClsRef_DKind
            ' The move list is fetched by Int_TableNo alone, while the field lookups below also
            ' pass Tbl_No.
            Dim Typ_DenpyoInfo As NSDControlMove.NSD_CM_MoveInfo_List = ClsPub_SystemTableWrite.DenpyouMoveInfo(Int_TableNo)  'テーブル番号の処理項目情報

            Dim IntInc As Integer
            ' Walks every move entry in list order. An empty List skips the loop and registers
            ' nothing before SetSkipList runs.
            For IntInc = 0 To Typ_DenpyoInfo.List.Length - 1

                Dim typ_FiledInfo As NSDSystemTableWrite.NSD_PG_TableFieldInfo = Nothing

                ' Fills typ_FiledInfo by reference with the field description for the entry's
                ' table index. Its control kind and skip group drive the settings below.
                ClsPub_SystemTableWrite.GetTableFieldName(Tbl_No,
             Typ_DenpyoInfo.List(IntInc).IntCls_IndexNo, typ_FiledInfo, Int_TableNo)

                With Cls_SettingInfo
                    'システムテーブルインデックスにより分類
                    Select Case typ_FiledInfo.Int_ControlKind

                        'テキストボックス
                        Case NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox
                            ' Text-box entries use Cls_FieldTextIndex to turn the table index into
                            ' the Cls_TextBox slot, the same mapping used when the boxes were
                            ' built.
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                            .Int_TxtBoxIndex = Cls_FieldTextIndex.Items(Typ_DenpyoInfo.List(IntInc).IntCls_IndexNo)
                            'チェックボックス

                        Case NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                            ' Check-box entries take their slot from the same index map; this
                            ' method creates no check boxes itself.
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                            .Int_CheckBoxIndex = Cls_FieldTextIndex.Items(Typ_DenpyoInfo.List(IntInc).IntCls_IndexNo)

                    End Select
                    '管理オブジェクト
                    .Ctrl_TabPage = Nothing             '伝票シート配置ページ
                    ' Skip group and table index are copied for every entry. That includes kinds
                    ' matched by neither case, whose Int_CStyle then keeps its previous value.
                    .Int_SkipGroupNo = typ_FiledInfo.Int_SkipGroupNo

                    .Int_SIndex = Typ_DenpyoInfo.List(IntInc).IntCls_IndexNo

                End With
                'コントロール移動項目管理クラス
                '項目移動値
                Cls_SettingInfo.Int_AfterMoveCount1 = Typ_DenpyoInfo.List(IntInc).IntCls_AfterMoveCount
                'フォーム上のコントロールを関連付ける伝票管理クラスに追加

                Call InitControl_SetDenpyouCtrlInfo(Cls_SettingInfo, Nothing)
            Next IntInc

            'テキストボックス関連付けクラス初期化
            With ClsRef_DKind.Cls_CtrlMoveInfo
                ' Both ends of the move chain and the MoveAndReturn flag are set after every move
                ' entry has been registered.
                .Cls_FirstBeforeCtrl = Me.Txt_Search01
                .Cls_LastNextCtrl = Me.P_Manifest_ClericalWastes
                ' SetSkipList runs last through Cls_SettingInfo.Cls_DKind, which is ClsRef_DKind
                ' itself, once all entries and both chain ends are in place.
                .BlnCls_LastNextCtrl_MoveAndReturn = True
            End With

            'コントロール移動指定クラス 項目移動初期化

            Cls_SettingInfo.Cls_DKind.Cls_CtrlMoveInfo.SetSkipList()

        Catch ex As Exception
            ' The exception is shown and not rethrown, so the caller gets no signal that setup
            ' stopped partway.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any exception ends setup with a message. ClsRef_DKind then holds only what was
            ' filled before the failure.
            Exit Sub
        End Try

    End Sub
#End Region
End Class
