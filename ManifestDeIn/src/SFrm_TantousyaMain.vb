''' <summary>
''' 担当者の登録（台帳 Tbl_Tantousya のマスター登録）
''' </summary>
Public Class SFrm_TantousyaMain
    Inherits SFrm_WriteMain

    Public Sub New()
        MyBase.New()
        StartTableNo = NSDSystemTable.TableNo.Tbl_Tantousya
    End Sub
End Class
