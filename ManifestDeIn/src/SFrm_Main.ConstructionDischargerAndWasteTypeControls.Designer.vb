Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every field here is Friend WithEvents, so a Handles clause naming it follows whatever
    ''' control the field holds. Assigning a new control moves those handlers to it, and assigning
    ''' Nothing detaches them. Declaring a field does not put a control on the form; the control
    ''' shows only once it is created and added to a parent's Controls collection.
    ''' </summary>
    Friend WithEvents Txt_Transshipment_95 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Transshipment_95 As System.Windows.Forms.Label
    Friend WithEvents Btn_Transshipment_94 As System.Windows.Forms.Button
    Friend WithEvents Txt_Transshipment_94 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Transshipment_94 As System.Windows.Forms.Label
    Friend WithEvents Btn_Transshipment_93 As System.Windows.Forms.Button
    Friend WithEvents Txt_Transshipment_93 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Transshipment_93 As System.Windows.Forms.Label
    Friend WithEvents Btn_Transshipment_92 As System.Windows.Forms.Button
    Friend WithEvents Txt_Transshipment_92 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Transshipment_92 As System.Windows.Forms.Label
    Friend WithEvents Btn_Transshipment_91 As System.Windows.Forms.Button
    Friend WithEvents Txt_Transshipment_91 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Transshipment_91 As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend makes these fields reachable from anywhere in the assembly, so renaming one breaks
    ''' every reference to it in the assembly, not only in this class.
    ''' </summary>
    Friend WithEvents GB_A_Transshipment_1 As NSDGroupBox.NSDGroupBox
    Friend WithEvents Txt_Transshipment_2 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Transshipment_2 As System.Windows.Forms.Label
    Friend WithEvents Txt_Transshipment_5 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Transshipment_5 As System.Windows.Forms.Label
    Friend WithEvents Txt_Transshipment_3 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Transshipment_3 As System.Windows.Forms.Label
    Friend WithEvents Btn_Transshipment_1 As System.Windows.Forms.Button
    Friend WithEvents Lbl_Transshipment_1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Transshipment_1 As System.Windows.Forms.TextBox
    Friend WithEvents GB_Manifest_IndustrialWaste_Construction_Relation_Waste As NSDGroupBox.NSDGroupBox
    ''' <summary>
    ''' A TabPage field keeps its page object even when the page is not in TabControl3.TabPages. The
    ''' page is shown only while it is in that collection, and the collection's order sets the order
    ''' of the tabs.
    ''' </summary>
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A control drawn inside this group box belongs to the box's Controls collection, not the
    ''' form's. Code that searches only Me.Controls will not find it without looking inside nested
    ''' containers.
    ''' </summary>
    Friend WithEvents GB_IWCR_Waste_4 As NSDGroupBox.NSDGroupBox
    Friend WithEvents Lbl_IWCR_Waste_18 As System.Windows.Forms.Label
    Friend WithEvents Txt_IWCR_Waste_18 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_17 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_IWCR_Waste_17 As System.Windows.Forms.Label
    Friend WithEvents Txt_IWCR_Waste_19 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_IWCR_Waste_19 As System.Windows.Forms.Label
    Friend WithEvents Txt_IWCR_Waste_16 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_15 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_IWCR_Waste_15 As System.Windows.Forms.Label
    Friend WithEvents GB_IWCR_Waste_3 As NSDGroupBox.NSDGroupBox
    Friend WithEvents Lbl_IWCR_Waste_12 As System.Windows.Forms.Label
    Friend WithEvents Txt_IWCR_Waste_12 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_11 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_IWCR_Waste_11 As System.Windows.Forms.Label
    Friend WithEvents Txt_IWCR_Waste_13 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_IWCR_Waste_13 As System.Windows.Forms.Label
    Friend WithEvents Txt_IWCR_Waste_10 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_9 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_IWCR_Waste_9 As System.Windows.Forms.Label
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents GB_IWCR_Waste_5 As NSDGroupBox.NSDGroupBox
    Friend WithEvents GB_IWCR_Waste_10 As NSDGroupBox.NSDGroupBox
    Friend WithEvents Chk_IWCR_Waste_42 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_IWCR_Waste_68 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_67 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_66 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_IWCR_Waste_41 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IWCR_Waste_40 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IWCR_Waste_39 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IWCR_Waste_38 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IWCR_Waste_37 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IWCR_Waste_36 As System.Windows.Forms.CheckBox
    Friend WithEvents GB_IWCR_Waste_9 As NSDGroupBox.NSDGroupBox
    Friend WithEvents Chk_IWCR_Waste_35 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_IWCR_Waste_65 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_64 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_63 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_62 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_IWCR_Waste_34 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IWCR_Waste_33 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IWCR_Waste_32 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IWCR_Waste_31 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IWCR_Waste_30 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IWCR_Waste_29 As System.Windows.Forms.CheckBox
    Friend WithEvents GB_IWCR_Waste_8 As NSDGroupBox.NSDGroupBox
    Friend WithEvents Txt_IWCR_Waste_60 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_58 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_IWCR_Waste_52 As System.Windows.Forms.Label
    Friend WithEvents Txt_IWCR_Waste_56 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_54 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_52 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_61 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_59 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_57 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_55 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_53 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IWCR_Waste_51 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_IWCR_Waste_51 As System.Windows.Forms.Label
    Friend WithEvents Chk_IWCR_Waste_28 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IWCR_Waste_27 As System.Windows.Forms.CheckBox
End Class
