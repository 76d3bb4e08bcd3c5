Partial Class SFrm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_CTIC_09 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CTIC_08 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CTIC_07 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CTIC_06 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CTIC_03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CTIC_02 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CTIC_01 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_CTIC_11 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CTIC_10 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CTIC_09 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CTIC_04 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CTIC_08 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CTIC_07 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CTIC_06 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CTIC_05 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CTIC_03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CTIC_02 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CTIC_01 As System.Windows.Forms.Label

    Friend WithEvents GB_KindQuantity As NSDGroupBox.NSDGroupBox
    Friend WithEvents Lbl_KQ_K01 As System.Windows.Forms.Label
    Friend WithEvents GB_KQ_1 As NSDGroupBox.NSDGroupBox
    Friend WithEvents Lbl_KQ_01_1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_K11 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_K10 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_K09 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_K08 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_K07 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_K06 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_K05 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_K04 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_K03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_K02 As System.Windows.Forms.Label
    Friend WithEvents Txt_KQ_N_10 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_KQ_10 As System.Windows.Forms.Label
    Friend WithEvents Txt_KQ_N_09 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_KQ_09 As System.Windows.Forms.Label
    Friend WithEvents Txt_KQ_N_08 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_KQ_08 As System.Windows.Forms.Label
    Friend WithEvents Txt_KQ_V_10 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_KQ_V_09 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_KQ_V_08 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_KQ_V_07 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_KQ_V_06 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_KQ_V_05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_KQ_V_04 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_KQ_V_03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_KQ_V_02 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_KQ_V_01 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_KQ_07 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_06 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_05 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_04 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_02 As System.Windows.Forms.Label
    Friend WithEvents Lbl_KQ_01 As System.Windows.Forms.Label
    Friend WithEvents Txt_KQ_All As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_KQ_All As System.Windows.Forms.Label

    Friend WithEvents GB_DischargeOfficePerson As NSDGroupBox.NSDGroupBox
    Friend WithEvents GB_SIN As NSDGroupBox.NSDGroupBox
    Friend WithEvents Txt_S_Day As System.Windows.Forms.TextBox
    Friend WithEvents Txt_DOP_DPName2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_DOP_DPName1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_DOP_DPAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_DOP_DPAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_DOP_DPNo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_DOP_TelNo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_DOP_TypeOfIndustry As System.Windows.Forms.TextBox
    Friend WithEvents Txt_DOP_EName As System.Windows.Forms.TextBox
    Friend WithEvents Txt_DOP_Address As System.Windows.Forms.TextBox
    Friend WithEvents Txt_DOP_Zip As System.Windows.Forms.TextBox

#Region "テキストマニフェスト：伝票登録者"
    Friend WithEvents GB_DenpyouCreater As NSDGroupBox.NSDGroupBox
    Friend WithEvents Txt_C_TelNo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_C_Name As System.Windows.Forms.TextBox
    Friend WithEvents Txt_C_Affiliation As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_DC_04 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DC_03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_DC_02 As System.Windows.Forms.Label
#End Region

    Friend WithEvents LB_DOP_09 As System.Windows.Forms.Label
    Friend WithEvents LB_DOP_08 As System.Windows.Forms.Label
    Friend WithEvents LB_DOP_07 As System.Windows.Forms.Label
    Friend WithEvents LB_DOP_05 As System.Windows.Forms.Label
    Friend WithEvents LB_DOP_04 As System.Windows.Forms.Label
    Friend WithEvents LB_DOP_03 As System.Windows.Forms.Label
    Friend WithEvents LB_DOP_02 As System.Windows.Forms.Label

#Region "出力日時"
    Friend WithEvents GB_Create As NSDGroupBox.NSDGroupBox
    Friend WithEvents Txt_CreateTime As System.Windows.Forms.TextBox
    Friend WithEvents Btn_CreateDate As System.Windows.Forms.Button
    Friend WithEvents Lbl_CreateDate As System.Windows.Forms.Label
    Friend WithEvents Txt_CreateDate As System.Windows.Forms.TextBox
#End Region

    Friend WithEvents Txt_PrintNo As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_PrintNo1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CreateTime As System.Windows.Forms.Label
    Friend WithEvents GB_Manifest_IndustrialWaste_A_Nonstop As NSDGroupBox.NSDGroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
End Class
