''' <summary>
''' 伝票種類。値は Cmb_DenpyouKind の項目の位置（0～4）。
''' </summary>
Public Enum EUF_DenKinds
    Wastes = 0
    IndustrialWaste_A_Nonstop = 1
    IndustrialWaste_A_Transshipment = 2
    IndustrialWaste_Construction_Relation_Waste = 3
    ClericalWastes = 4
End Enum
