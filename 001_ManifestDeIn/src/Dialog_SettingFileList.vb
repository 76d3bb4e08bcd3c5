' SKELETON: generated declarations; every member marked 'SKELETON still needs its real body.
Public Class Dialog_SettingFileList
    Inherits Form
    Public SettingFileList As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileListInfo
End Class
