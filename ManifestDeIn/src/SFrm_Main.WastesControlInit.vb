' Sets up the waste-manifest section of the form by pairing each text-box row of a system table
' with its form text box, label, group box and helper buttons, and then registering the
' focus-movement order for those controls. InitControl_ManifestWastes reads three views of the
' same table through ClsPub_SystemTableWrite: per-row input info, a row-to-slot index map and a
' movement list, all keyed by the table number and start index 1. The wired NSDTextBox objects are
' stored in the caller's NSD_DenpyouKindCtrlInfo, which carries the shared state between this
' setup and the later movement handling. The two combo boxes are filled before the rows are wired
' because two of the rows link to them.
Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wires the text boxes and the movement order for the table in IntCls_MainTableNo into
    ''' ClsRef_DKind. Cls_TextBox is re-dimensioned on every call, while Cls_TextBoxList and
    ''' Cls_CtrlMoveInfo are created only when they are still Nothing. A second call therefore
    ''' starts a fresh slot array but appends to the existing list and reuses the existing movement
    ''' object, without adding its event handler a second time.
    ''' </summary>
    Private Sub InitControl_ManifestWastes(ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        Try
            ' A single settings object is reused for every movement entry in the loop near the
            ' end, so any field not set in an iteration keeps the value from an earlier entry.
            Dim ItmBuff As NSD_PG_DenpyouCtrlSettingInfo
            Dim CtrlMI_List As NSDControlMove.NSD_CM_MoveInfo_List
            ' Maps a table row number to the slot in Cls_TextBox (or to a check-box index) that
            ' the row's control occupies.
            Dim TCtrlList As NSDSystemTableWrite.NSDTableItemIndexInfo

            Dim TInputList As NSDSystemTableWrite.NSDTableItemInputInfo

            ' Every table lookup in this method uses this same start index, so the input list, the
            ' slot map, the counts and the movement list all describe the same set of rows.
            Dim InitStartIndex As Integer = 1

            Dim TableNo As NSDSystemTable.TableNo = IntCls_MainTableNo

            ' The group boxes and the two zip buttons get their fore colour set before any text
            ' box is attached to them.
            InitCtrol_SetForeColorBlack(Me.GB_Manifest_Wastes)
            InitCtrol_SetForeColorBlack(Me.GB_Create)
            InitCtrol_SetForeColorBlack(Me.GB_DischargeOfficePerson)
            InitCtrol_SetForeColorBlack(Me.GB_DenpyouCreater)
            InitCtrol_SetForeColorBlack(Me.GB_SIN)
            InitCtrol_SetForeColorBlack(Me.GB_KindQuantity)
            InitCtrol_SetForeColorBlack(Me.GB_KQ_1)
            InitCtrol_SetForeColorBlack(Me.GB_CTIC)
            InitCtrol_SetForeColorBlack(Me.GB_R)

            InitCtrol_SetForeColorBlack(Me.Btn_DOP_01_Zip)
            InitCtrol_SetForeColorBlack(Me.Btn_CTIC_06_Zip)

            With Me.Cmb_TransshipmentNo 'ComboBox
                .Items.Clear()
                ' Items are added in enum order, so each item's list position equals its
                ' underlying value, from 0 to 2.
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("印刷なし", NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN)) 'USE_UNKNOWN = 0,
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("有", NSDDataFile.NSD_DATA_USE_KIND.USE_EXIST)) 'USE_EXIST = 1,
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("無", NSDDataFile.NSD_DATA_USE_KIND.USE_NOT_EXIST)) 'USE_NOT_EXIST = 2,
                ' Index 0 selects the USE_UNKNOWN item as the default.
                .SelectedIndex = 0
            End With
            ' Both combo boxes are filled and initialised here, before the row loop, because rows
            ' 46 and 44 attach them to their text boxes through SetComboBox.
            InitControl_ComboBox(Me.Cmb_TransshipmentNo, Me.GB_CTIC, Nothing)

            With Me.Cmb_CarStyle 'ComboBox
                .Items.Clear()
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("印刷なし", NSDDataFile.NSD_DATA_USE_KIND.USE_UNKNOWN)) 'USE_UNKNOWN = 0,
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("ダンプ", NSDDataFile.NSD_DATA_USE_KIND.USE_EXIST)) 'USE_EXIST = 1,
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("平ボデー", NSDDataFile.NSD_DATA_USE_KIND.USE_NOT_EXIST)) 'USE_NOT_EXIST = 2,
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("パッカー", NSDDataFile.NSD_DATA_USE_KIND.USE_LOCK_ONLY)) 'USE_LOCK_ONLY = 3,
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("コンテナ", NSDDataFile.NSD_DATA_USE_KIND.USE_EXIST_NOT_SET)) 'USE_EXIST_NOT_SET = 4
                ' The sixth item takes its value by casting the literal 5, which continues the 0
                ' to 4 sequence of the items above, so position and value still match.
                .Items.Add(New NSD_PG_CtrlInfo.NSD_PG_HelpList_UseKindInfo("その他", CType(5, NSDDataFile.NSD_DATA_USE_KIND)))
                .SelectedIndex = 0
            End With
            InitControl_ComboBox(Me.Cmb_CarStyle, Me.GB_CTIC, Nothing)

            ' Holds one ArrayList per table row, indexed by row number. It is created lazily for
            ' text-box rows only, and the whole array is handed to Set_AddChangeGetTextBox after
            ' the loop.
            Dim BytBuff(47) As ArrayList
            ' TextBoxMaxCount sizes the slot array. ItemMaxCount bounds the row loop and counts
            ' every control kind, not only text boxes.
            Dim TextBoxMaxCount As Integer = ClsPub_SystemTableWrite.GetTableFieldMaxCount(TableNo, InitStartIndex, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_TextBoxCount)
            Dim ItemMaxCount As Integer = ClsPub_SystemTableWrite.GetTableFieldMaxCount(TableNo, InitStartIndex, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All)

            ' The default indexer of ClsPub_SystemTableWrite returns the per-row input info, whose
            ' Int_ControlKind decides which rows the loop wires.
            TInputList = ClsPub_SystemTableWrite(TableNo, InitStartIndex)

            TCtrlList = ClsPub_SystemTableWrite.TableCtrlIndex(TableNo, InitStartIndex)

            ' Gives slots 0 to TextBoxMaxCount-1. For example, a count of 48 yields slots 0 to 47.
            ' Because ReDim is used without Preserve, any NSDTextBox objects stored by an earlier
            ' call are dropped.
            ReDim ClsRef_DKind.Cls_TextBox(TextBoxMaxCount - 1)
            If ClsRef_DKind.Cls_TextBoxList Is Nothing Then
                ClsRef_DKind.Cls_TextBoxList = New ArrayList
            End If
            Dim fCnt As Integer = 0
            ' Declared outside the loop and never cleared, so whatever it holds when a row
            ' finishes is attached to that row and carries over into the next row.
            Dim OnFocusObj As Object = Nothing
            ' The loop bound is inclusive, so rows 0 through ItemMaxCount are visited. fCnt is
            ' advanced by hand on both the skip path and the normal path.
            Do Until fCnt > ItemMaxCount
                ' Rows of any other control kind, such as check boxes, get no NSDTextBox here.
                ' They only appear later through the movement list.
                If TInputList.Items(fCnt).Int_ControlKind <> NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox Then
                    fCnt = fCnt + 1
                    Continue Do
                End If
                If BytBuff(fCnt) Is Nothing Then
                    BytBuff(fCnt) = New ArrayList
                End If

                ' Converts the table row into its slot. For example, if TCtrlList.Items(34) were
                ' 21, the text box for row 34 would live in Cls_TextBox(21).
                Dim GetCtrlIndex As Integer = TCtrlList.Items(fCnt)
                Dim OneSkip As Integer = 0
                Dim OneInputStyle As NSDTextBox.NSD_TEXT_INPUT_STYLE = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NORMAL
                ' Stays False for every row, because no case below changes it before it is passed
                ' to InitControl_OneTextBoxItem.
                Dim BlnCheckZeroGet As Boolean = False

                ' The NSDTextBox must exist before InitControl_OneTextBox and the case block below
                ' set properties on this slot.
                ClsRef_DKind.Cls_TextBox(GetCtrlIndex) = New NSDTextBox
                InitControl_OneTextBox(ClsRef_DKind, GetCtrlIndex, fCnt, InitStartIndex)
                ' Cases match on the table row number, not on their order in the source, so row 34
                ' is handled correctly even though its case sits between rows 20 and 21.
                Select Case fCnt
                    Case 0 '	『自社伝票№』	Txt_JisyaDenpyouNo	Lbl_JisyaDenpyouNo		GB_DenpyoNo
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_JisyaDenpyouNo
                            .SetLabel = Me.Lbl_JisyaDenpyouNo
                            SetObjCtrol(OnFocusObj, Me.GB_DenpyoNo)
                            ' Only this row turns LostFocusDataChange on.
                            .LostFocusDataChange = True

                        End With
                        ' Records the slot so other code can reach this text box by index without
                        ' scanning the list.
                        ClsRef_DKind.IntCls_JisyaDenpyouNo_TextBoxIndex = GetCtrlIndex
                    Case 1 '	作成日	Txt_CreateDate	Lbl_CreateDate		GB_Create		Btn_CreateDate
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_CreateDate
                            .SetLabel = Me.Lbl_CreateDate
                            SetObjCtrol(OnFocusObj, Me.GB_Create)
                            ' Rows 1, 20 and 47 use a date button instead of a help list.
                            Set_DateButton(ClsRef_DKind, GetCtrlIndex, Me.Btn_CreateDate)
                        End With
                        ' Records the slot of the creation-date box, in the same way as the slot
                        ' stored for row 0.
                        ClsRef_DKind.IntCls_SetDay_TextBoxIndex = GetCtrlIndex
                    Case 2 '	作成時間	Txt_CreateTime	Lbl_CreateTime
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_CreateTime
                            .SetLabel = Me.Lbl_CreateTime

                        End With
                    Case 3 '	発行（交付）№	Txt_PrintNo	Lbl_PrintNo1
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_PrintNo
                            .SetLabel = Me.Lbl_PrintNo1

                        End With
                    Case 4 '	事業場№	Txt_DOP_J_No01	LB_DOP_01		GB_JGyousya		Btn_DOP_J_No01	Btn_DOP_J_No01_Write
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_DOP_J_No01
                            .SetLabel = Me.LB_DOP_01
                            SetObjCtrol(OnFocusObj, Me.GB_JGyousya)
                            ' Rows 4, 10 and 35 take their help list from Tbl_PBInfo and row 16
                            ' from Tbl_Tantousya, all with both trailing flags True. Rows 42 and
                            ' 43 pass False, False.
                            Set_HelpList(ClsRef_DKind, GetCtrlIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Me.Btn_DOP_J_No01, Me.Btn_DOP_J_No01_Write, True, True)
                        End With
                    Case 5 '	〒	Txt_DOP_Zip	Lbl_DOP_01_Zip
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_DOP_Zip
                            .SetLabel = Me.Lbl_DOP_01_Zip

                        End With
                    Case 6 '	住所	Txt_DOP_Address	LB_DOP_02
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_DOP_Address
                            .SetLabel = Me.LB_DOP_02

                        End With
                    Case 7 '	（フリガナ）	Txt_DOP_EName	LB_DOP_03
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_DOP_EName
                            .SetLabel = Me.LB_DOP_03

                        End With
                    Case 8 '	（名称）	Txt_DOP_TypeOfIndustry	LB_DOP_04
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_DOP_TypeOfIndustry
                            .SetLabel = Me.LB_DOP_04

                        End With
                    Case 9 '	電話番号	Txt_DOP_TelNo	LB_DOP_05
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_DOP_TelNo
                            .SetLabel = Me.LB_DOP_05

                        End With
                    Case 10 '	事業場№	Txt_DOP_J_No02	LB_DOP_06		GB_DOP_2		Btn_DOP_J_No02	Btn_DOP_J_No02_Write
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_DOP_J_No02
                            .SetLabel = Me.LB_DOP_06
                            SetObjCtrol(OnFocusObj, Me.GB_DOP_2)
                            Set_HelpList(ClsRef_DKind, GetCtrlIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Me.Btn_DOP_J_No02, Me.Btn_DOP_J_No02_Write, True, True)
                        End With
                    Case 11 '	〒	Txt_DOP_DPNo	LB_DOP_07
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_DOP_DPNo
                            .SetLabel = Me.LB_DOP_07

                        End With
                    Case 12 '	住所	Txt_DOP_DPAddress1	LB_DOP_08
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_DOP_DPAddress1
                            .SetLabel = Me.LB_DOP_08

                        End With
                    ' Rows 12 and 13 share LB_DOP_08, and rows 14 and 15 share LB_DOP_09, so each
                    ' of those labels is attached to two text boxes.
                    Case 13 '	住所	Txt_DOP_DPAddress2	LB_DOP_08
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_DOP_DPAddress2
                            .SetLabel = Me.LB_DOP_08

                        End With
                    Case 14 '	名称	Txt_DOP_DPName1	LB_DOP_09
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_DOP_DPName1
                            .SetLabel = Me.LB_DOP_09

                        End With
                    Case 15 '	名称	Txt_DOP_DPName2	LB_DOP_09
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_DOP_DPName2
                            .SetLabel = Me.LB_DOP_09

                        End With
                    Case 16 '	『社員№』	Txt_C_No	Lbl_DC_01		GB_DenpyouCreater		Btn_C_No	Btn_C_No_Write
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_C_No
                            .SetLabel = Me.Lbl_DC_01
                            SetObjCtrol(OnFocusObj, Me.GB_DenpyouCreater)
                            Set_HelpList(ClsRef_DKind, GetCtrlIndex, NSDSystemTable.TableNo.Tbl_Tantousya, Me.Btn_C_No, Me.Btn_C_No_Write, True, True)
                        End With
                    Case 17 '	　所属	Txt_C_Affiliation	Lbl_DC_02
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_C_Affiliation
                            .SetLabel = Me.Lbl_DC_02

                        End With
                    Case 18 '	　名前	Txt_C_Name	Lbl_DC_03
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_C_Name
                            .SetLabel = Me.Lbl_DC_03

                        End With
                    Case 19 '	電話番号	Txt_C_TelNo	Lbl_DC_04
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_C_TelNo
                            .SetLabel = Me.Lbl_DC_04

                        End With
                    ' This row and row 47 set no primary label. Only the text box, the group box
                    ' and the date button are wired.
                    Case 20 '	排出事業者による引渡し及び当該引渡しをする旨	Txt_S_Day		GB_SIN		Btn_S_Day
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_S_Day
                            SetObjCtrol(OnFocusObj, Me.GB_SIN)
                            Set_DateButton(ClsRef_DKind, GetCtrlIndex, Me.Btn_S_Day)
                        End With
                    ' Along with its own label, this row attaches Lbl_KQ_K01 as an extra label
                    ' control.
                    Case 34 '	収集運搬実施期間	Txt_KQ_All	Lbl_KQ_All	Lbl_KQ_K01	GB_KindQuantity
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_KQ_All
                            .SetLabel = Me.Lbl_KQ_All
                            .AddLabelCtrl(Me.Lbl_KQ_K01, False)
                            SetObjCtrol(OnFocusObj, Me.GB_KindQuantity)

                        End With
                    ' Rows 21 to 33 form the quantity block. Each of rows 21 to 27 attaches its
                    ' own K label, from K02 to K08. From row 28 on, the rows come in pairs, an N
                    ' box and a V box, that share one label, and only the V box adds the next K
                    ' label.
                    Case 21 '	（廃棄物の分類コード 1）	Txt_KQ_V_01	Lbl_KQ_01	Lbl_KQ_01_1	Lbl_KQ_K02	GB_KQ_1
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_KQ_V_01
                            .SetLabel = Me.Lbl_KQ_01
                            .AddLabelCtrl(Me.Lbl_KQ_01_1, False)
                            .AddLabelCtrl(Me.Lbl_KQ_K02, False)
                            SetObjCtrol(OnFocusObj, Me.GB_KQ_1)

                        End With
                    Case 22 '	（廃棄物の分類コード 2）	Txt_KQ_V_02	Lbl_KQ_02	Lbl_KQ_K03
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_KQ_V_02
                            .SetLabel = Me.Lbl_KQ_02
                            .AddLabelCtrl(Me.Lbl_KQ_K03, False)

                        End With
                    Case 23 '	（廃棄物の分類コード 3）	Txt_KQ_V_03	Lbl_KQ_03	Lbl_KQ_K04
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_KQ_V_03
                            .SetLabel = Me.Lbl_KQ_03
                            .AddLabelCtrl(Me.Lbl_KQ_K04, False)

                        End With
                    Case 24 '	（廃棄物の分類コード 4）	Txt_KQ_V_04	Lbl_KQ_04	Lbl_KQ_K05
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_KQ_V_04
                            .SetLabel = Me.Lbl_KQ_04
                            .AddLabelCtrl(Me.Lbl_KQ_K05, False)

                        End With
                    Case 25 '	（廃棄物の分類コード 5）	Txt_KQ_V_05	Lbl_KQ_05	Lbl_KQ_K06
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_KQ_V_05
                            .SetLabel = Me.Lbl_KQ_05
                            .AddLabelCtrl(Me.Lbl_KQ_K06, False)

                        End With
                    Case 26 '	（廃棄物の分類コード 6）	Txt_KQ_V_06	Lbl_KQ_06	Lbl_KQ_K07
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_KQ_V_06
                            .SetLabel = Me.Lbl_KQ_06
                            .AddLabelCtrl(Me.Lbl_KQ_K07, False)

                        End With
                    Case 27 '	（廃棄物の分類コード 7）	Txt_KQ_V_07	Lbl_KQ_07	Lbl_KQ_K08
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_KQ_V_07
                            .SetLabel = Me.Lbl_KQ_07
                            .AddLabelCtrl(Me.Lbl_KQ_K08, False)

                        End With
                    Case 28 '	（廃棄物の分類コード 8）	Txt_KQ_N_08	Lbl_KQ_08
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_KQ_N_08
                            .SetLabel = Me.Lbl_KQ_08

                        End With
                    Case 29 '	（廃棄物の分類コード 8）	Txt_KQ_V_08	Lbl_KQ_08	Lbl_KQ_K09
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_KQ_V_08
                            .SetLabel = Me.Lbl_KQ_08
                            .AddLabelCtrl(Me.Lbl_KQ_K09, False)

                        End With
                    Case 30 '	（廃棄物の分類コード 9）	Txt_KQ_N_09	Lbl_KQ_09
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_KQ_N_09
                            .SetLabel = Me.Lbl_KQ_09

                        End With
                    Case 31 '	（廃棄物の分類コード 9）	Txt_KQ_V_09	Lbl_KQ_09	Lbl_KQ_K10
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_KQ_V_09
                            .SetLabel = Me.Lbl_KQ_09
                            .AddLabelCtrl(Me.Lbl_KQ_K10, False)

                        End With
                    Case 32 '	（廃棄物の分類コード 10）	Txt_KQ_N_10	Lbl_KQ_10
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_KQ_N_10
                            .SetLabel = Me.Lbl_KQ_10

                        End With
                    Case 33 '	（廃棄物の分類コード 10）	Txt_KQ_V_10	Lbl_KQ_10	Lbl_KQ_K11
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_KQ_V_10
                            .SetLabel = Me.Lbl_KQ_10
                            .AddLabelCtrl(Me.Lbl_KQ_K11, False)

                        End With
                    Case 35 '	積替え又は保管を行う場所	Txt_CTIC_05	Lbl_CTIC_05		GB_CTIC		Btn_CTIC_05	Btn_CTIC_05_Write
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_CTIC_05
                            .SetLabel = Me.Lbl_CTIC_05
                            SetObjCtrol(OnFocusObj, Me.GB_CTIC)
                            Set_HelpList(ClsRef_DKind, GetCtrlIndex, NSDSystemTable.TableNo.Tbl_PBInfo, Me.Btn_CTIC_05, Me.Btn_CTIC_05_Write, True, True)
                        End With
                    Case 36 '	〒	Txt_CTIC_06	Lbl_CTIC_06_Zip
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_CTIC_06
                            .SetLabel = Me.Lbl_CTIC_06_Zip

                        End With
                    Case 37 '	　住所	Txt_CTIC_07	Lbl_CTIC_06
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_CTIC_07
                            .SetLabel = Me.Lbl_CTIC_06

                        End With
                    Case 38 '	　施設の名称	Txt_CTIC_08	Lbl_CTIC_07
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_CTIC_08
                            .SetLabel = Me.Lbl_CTIC_07

                        End With
                    Case 39 '	　連絡先（電話番号）	Txt_CTIC_09	Lbl_CTIC_08
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_CTIC_09
                            .SetLabel = Me.Lbl_CTIC_08

                        End With
                    ' Rows 40 to 46 are not listed in numeric order here, which is harmless
                    ' because matching is by value.
                    Case 41 '	【中継保管】前	Txt_CTIC_01	Lbl_CTIC_01
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_CTIC_01
                            .SetLabel = Me.Lbl_CTIC_01

                        End With
                    Case 42 '	　責任者名	Txt_CTIC_02	Lbl_CTIC_02				Btn_CTIC_02	Btn_CTIC_02_Write
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_CTIC_02
                            .SetLabel = Me.Lbl_CTIC_02
                            ' Unlike the help lists in rows 4, 10, 16 and 35, this one and row 43
                            ' pass False for both trailing flags. Row 43 uses the vehicle table
                            ' instead of the staff table.
                            Set_HelpList(ClsRef_DKind, GetCtrlIndex, NSDSystemTable.TableNo.Tbl_Tantousya, Me.Btn_CTIC_02, Me.Btn_CTIC_02_Write, False, False)
                        End With
                    Case 43 '	　車両番号	Txt_CTIC_03	Lbl_CTIC_03				Btn_CTIC_03	Btn_CTIC_03_Write
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_CTIC_03
                            .SetLabel = Me.Lbl_CTIC_03
                            Set_HelpList(ClsRef_DKind, GetCtrlIndex, NSDSystemTable.TableNo.Tbl_Syaryou, Me.Btn_CTIC_03, Me.Btn_CTIC_03_Write, False, False)
                        End With
                    Case 40 '	　運搬処分期間	Txt_CTIC_04	Lbl_CTIC_04
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_CTIC_04
                            .SetLabel = Me.Lbl_CTIC_04

                        End With
                    Case 46 '	積替え品目とが異なるものの割合	Txt_CTIC_10	Lbl_CTIC_09
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_CTIC_10
                            .SetLabel = Me.Lbl_CTIC_09
                            .SetComboBox = Me.Cmb_TransshipmentNo
                            ' There are three key codes, one for each item in Cmb_TransshipmentNo.
                            Dim KeyCodeList() As Keys = {Keys.D0, Keys.D1, Keys.D2}
                            .SelectKeyCodes = KeyCodeList

                        End With
                    Case 44 '	運搬の最大積載量が10トン以上である車両の使用の有無	Txt_CTIC_11									Cmb_CarStyle
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_CTIC_11
                            .SetLabel = Me.Lbl_CTIC_10
                            .SetComboBox = Me.Cmb_CarStyle
                            ' There are six key codes, one for each item in Cmb_CarStyle,
                            ' including the one cast from 5.
                            Dim KeyCodeList() As Keys = {Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5}
                            .SelectKeyCodes = KeyCodeList

                        End With
                    Case 45 '	（乙）	Txt_CTIC_12	Lbl_CTIC_11
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_CTIC_12
                            .SetLabel = Me.Lbl_CTIC_11

                        End With
                    Case 47 '	当該産業廃棄物の運搬又は処分を終了した旨	Txt_R_Day		GB_R		Btn_R_Day
                        With ClsRef_DKind.Cls_TextBox(GetCtrlIndex)
                            .SetTextBox = Me.Txt_R_Day
                            SetObjCtrol(OnFocusObj, Me.GB_R)
                            Set_DateButton(ClsRef_DKind, GetCtrlIndex, Me.Btn_R_Day)
                        End With
                    ' A text-box row with no case here ends the whole loop, not just that row. Its
                    ' NSDTextBox has already been created and passed to InitControl_OneTextBox,
                    ' but it is never added to Cls_TextBoxList, and the steps after the loop still
                    ' run with the rows handled so far.
                    Case Else
                        Exit Do
                End Select

                ' Attaches the group box that OnFocusObj currently refers to as an extra label
                ' control of this text box.
                If OnFocusObj IsNot Nothing Then
                    ClsRef_DKind.Cls_TextBox(GetCtrlIndex).AddLabelCtrl(OnFocusObj, False)
                End If

                ' Runs only after the case block has assigned the form controls, so the per-row
                ' settings from TInputList apply to a fully wired text box.
                InitControl_OneTextBoxItem(ClsRef_DKind, GetCtrlIndex, fCnt, TInputList, BlnCheckZeroGet)
                ' The list gains entries in row order, which can differ from slot order when the
                ' slot map reorders rows.
                ClsRef_DKind.Cls_TextBoxList.Add(ClsRef_DKind.Cls_TextBox(GetCtrlIndex))
                InitControl_TextBox_SetStdInfo(ClsRef_DKind.Cls_TextBox(GetCtrlIndex))
                fCnt = fCnt + 1
            Loop

            ' Runs only after every row has been wired, because it receives the full per-row
            ' buffers together with the slot map.
            Set_AddChangeGetTextBox(ClsRef_DKind, BytBuff, TCtrlList)

            If ClsRef_DKind.Cls_CtrlMoveInfo Is Nothing Then
                ClsRef_DKind.Cls_CtrlMoveInfo = New NSDControlMove.NSD_C_MoveInfo

                ' The guard above makes sure the handler is attached once, even when this method
                ' runs again on the same ClsRef_DKind.
                AddHandler ClsRef_DKind.Cls_CtrlMoveInfo.Event_GetAfterMoveCount, AddressOf GetAfterMoveCountEventHandler
            End If

            If ClsRef_DKind.Cls_CtrlList Is Nothing Then
                ClsRef_DKind.Cls_CtrlList = New ArrayList
            End If

            ItmBuff = New NSD_PG_DenpyouCtrlSettingInfo

            ItmBuff.Cls_DKind = ClsRef_DKind

            ' Each entry names a table row and the move count that follows it. An empty list
            ' registers no movement entries but still sets the boundaries below.
            CtrlMI_List = ClsPub_SystemTableWrite.DenpyouMoveInfo(InitStartIndex)

            For mCnt As Integer = 0 To CtrlMI_List.List.Length - 1
                Dim TCIptFld As NSDSystemTableWrite.NSD_PG_TableFieldInfo = Nothing
                ' Fills TCIptFld for the entry's row, and both the control-kind switch and the
                ' skip group below read from it.
                ClsPub_SystemTableWrite.GetTableFieldName(TableNo, CtrlMI_List.List(mCnt).IntCls_IndexNo, TCIptFld, InitStartIndex)

                With ItmBuff

                    ' Kinds other than text box and check box set neither the style nor an index
                    ' here, so ItmBuff keeps whatever an earlier entry left in those fields.
                    Select Case TCIptFld.Int_ControlKind
                        Case NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_TextBox
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
                            ' IndexNo is a table row, mapped through the same TCtrlList as
                            ' GetCtrlIndex in the loop, so the movement order reaches the same
                            ' NSDTextBox slots wired above.
                            .Int_TxtBoxIndex = TCtrlList.Items(CtrlMI_List.List(mCnt).IntCls_IndexNo)

                        Case NSDSystemTableWrite.NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                            .Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_CheckBox
                            ' Check-box rows use the same slot map as text boxes, so the index
                            ' here is the check box's own slot, not the table row.
                            .Int_CheckBoxIndex = TCtrlList.Items(CtrlMI_List.List(mCnt).IntCls_IndexNo)

                    End Select

                    ' No tab page is set for any of these controls.
                    .Ctrl_TabPage = Nothing

                    .Int_SkipGroupNo = TCIptFld.Int_SkipGroupNo

                    ' Int_SIndex keeps the raw table row, while the index fields above hold the
                    ' mapped slot.
                    .Int_SIndex = CtrlMI_List.List(mCnt).IntCls_IndexNo

                End With

                ' This is set on the same reused ItmBuff, outside the With block, before the entry
                ' is registered.
                ItmBuff.Int_AfterMoveCount1 = CtrlMI_List.List(mCnt).IntCls_AfterMoveCount

                ' The reused ItmBuff is passed once per entry, carrying Cls_DKind so the
                ' registration reaches this form's movement object.
                InitControl_SetDenpyouCtrlInfo(ItmBuff, Nothing)

            Next

            With ClsRef_DKind.Cls_CtrlMoveInfo
                ' Sets the movement boundaries: Txt_Search01 is the control before the first
                ' entry, and P_Manifest_Wastes is the control after the last one, with
                ' move-and-return turned on for that last step.
                .Cls_FirstBeforeCtrl = Me.Txt_Search01
                .Cls_LastNextCtrl = P_Manifest_Wastes
                .BlnCls_LastNextCtrl_MoveAndReturn = True
            End With

            ' Called last, once every entry and both boundaries have been registered.
            ' ItmBuff.Cls_DKind is the same object as ClsRef_DKind.
            ItmBuff.Cls_DKind.Cls_CtrlMoveInfo.SetSkipList()

        Catch ex As Exception
            ' Any failure stops the setup at the failing step and shows the message under the
            ' form's title. Slots, list entries and movement entries made before the failure
            ' remain in place.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
