' SKELETON: generated declarations; every member marked 'SKELETON still needs its real body.
Public Class Dialog_SettingReadDataStyle
    Inherits Form
    Public ReadDataInfo As NSD_Denpyo_ReadData_Info
    Public ReadDataInitInfo As NSD_Denpyo_ReadData_Info
    Public DenpyouDataItemInfo As NSD_DenpyoDataInfo.ItemInfo()
End Class
