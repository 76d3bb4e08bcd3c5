''' <summary>
''' 事業者・事業場の登録（台帳 Tbl_PBInfo のマスター登録）
''' </summary>
Public Class SFrm_PBMain
    Inherits SFrm_WriteMain

    Public Sub New()
        MyBase.New()
        StartTableNo = NSDSystemTable.TableNo.Tbl_PBInfo
    End Sub
End Class
