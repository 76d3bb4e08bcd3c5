Imports System.Math
Imports System.Data.SqlClient
Imports NSD_SQL
Imports NSD_Log
Imports NSD_DataFunc

Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Friend lets any code in the same assembly reach these controls directly, not only this form.
    ''' WithEvents lets methods in any part of this partial class attach with a Handles clause;
    ''' assigning a new control to one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GB_A_Nonstop_1 As NSDGroupBox.NSDGroupBox
    Friend WithEvents Txt_Nonstop_11 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Nonstop_10 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Nonstop_10 As System.Windows.Forms.Label
    Friend WithEvents Txt_Nonstop_9 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Nonstop_9 As System.Windows.Forms.Label
    Friend WithEvents Txt_Nonstop_8 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Nonstop_7 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Nonstop_7 As System.Windows.Forms.Label
    Friend WithEvents GB_A_Nonstop_2 As NSDGroupBox.NSDGroupBox
    Friend WithEvents Txt_Nonstop_17 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Nonstop_16 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Nonstop_16 As System.Windows.Forms.Label
    Friend WithEvents Txt_Nonstop_15 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Nonstop_15 As System.Windows.Forms.Label
    Friend WithEvents Txt_Nonstop_14 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Nonstop_13 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Nonstop_13 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The order of these field declarations does not set layout, tab order or which container
    ''' holds which control. GB_A_Nonstop_5 is declared before GB_A_Nonstop_4, so the order here
    ''' cannot be read as nesting.
    ''' </summary>
    Friend WithEvents GB_A_Nonstop_3 As NSDGroupBox.NSDGroupBox
    Friend WithEvents GB_A_Nonstop_5 As NSDGroupBox.NSDGroupBox
    Friend WithEvents Txt_Nonstop_23 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Nonstop_22 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Nonstop_21 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Nonstop_20 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The Kind2 boxes here and the Kind1 boxes below each run from 1 to 22. Adding or removing a
    ''' box in one set leaves the two sets unequal in size.
    ''' </summary>
    Friend WithEvents Chk_IndustrialWaste_Kind2_22 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_21 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_20 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_19 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_18 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_17 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_16 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_15 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_14 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_13 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_12 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_11 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_10 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_9 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_8 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_7 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_6 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_4 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind2_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GB_A_Nonstop_4 As NSDGroupBox.NSDGroupBox
    Friend WithEvents Txt_Nonstop_19 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Nonstop_18 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_22 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_21 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_20 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_19 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_18 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_17 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_16 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_15 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_14 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_13 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_12 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_11 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_10 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_9 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_8 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_7 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_6 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IndustrialWaste_Kind1_1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Not every text box has a Lbl_ field of the same number. Txt_Nonstop_34 and Txt_Nonstop_35
    ''' have none, so no label can be reached by number for them.
    ''' </summary>
    Friend WithEvents Txt_Nonstop_35 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Nonstop_34 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Nonstop_33 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Nonstop_33 As System.Windows.Forms.Label
    Friend WithEvents Txt_Nonstop_32 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Nonstop_31 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Nonstop_31 As System.Windows.Forms.Label
    Friend WithEvents Txt_Nonstop_30 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Nonstop_29 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Nonstop_29 As System.Windows.Forms.Label
    Friend WithEvents Txt_Nonstop_28 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Nonstop_28 As System.Windows.Forms.Label
    Friend WithEvents Txt_Nonstop_27 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Nonstop_26 As System.Windows.Forms.TextBox
End Class
