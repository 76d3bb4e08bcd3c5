Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form

#Region "伝票種類コンボボックス"
    'デザイナーの AutoScaleDimensions（NSD_PG_Denpyou_Location はこの単位）
    Private ReadOnly CstSngCls_DesignScaleDimensions As New SizeF(6.0!, 12.0!)

    '********************************************************************************
    '機能：伝票種類コンボボックスの作成
    '備考：伝票仕様（1～5）の順に５項目。各項目にグループボックスと１ページ印刷の処理を持たせ、
    '　　　グループボックスは伝票の表示位置に移す。選択は -1 のままにして、起動時の選択で変更処理を通す。
    '********************************************************************************
    Private Sub Init_DenpyouComboBox()
        Dim ClsLoc_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
        Dim IntLoc_Count As Integer
        Try
            ' The four arrays here and Cls_GB_Denpyou are parallel: position i of each describes
            ' the same slip kind, so a kind is added or moved by changing all five at the same
            ' position. The loop runs over Cls_GB_Denpyou.Length, so a shorter array makes it
            ' throw, and the swallowed exception leaves the combo box partly filled.
            Dim IntLoc_Kind() As Integer = {NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_Wastes, _
                                            NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop, _
                                            NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Transshipment, _
                                            NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_Construction_Relation_Waste, _
                                            NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_ClericalWastes}
            Dim StrLoc_Name() As String = {"一般廃棄物管理票（マニフェスト）", _
                                           "産業廃棄物管理票(マニフェスト) 直行用", _
                                           "産業廃棄物管理票(マニフェスト) 積替用", _
                                           "産業廃棄物管理票(建設関連廃棄物マニフェスト)", _
                                           "一般廃棄物管理票（事務系）"}
            Dim EvtLoc_PrintPage() As PrintPageEventHandler = {AddressOf ManifestWastes_PrintPage, _
                                                               AddressOf ManifestIndustrialWaste_A_Nonstop_PrintPage, _
                                                               AddressOf ManifestIndustrialWaste_A_Transshipment_PrintPage, _
                                                               AddressOf ManifestIndustrialWaste_Construction_Relation_Waste_PrintPage, _
                                                               AddressOf ManifestClericalWastes_PrintPage}

            ' Kept in a form field, so the group boxes stay reachable after this routine in the
            ' same order as the combo items.
            Cls_GB_Denpyou = New NSDGroupBox.NSDGroupBox() {Me.GB_Manifest_Wastes, _
                                                            Me.GB_Manifest_IndustrialWaste_A_Nonstop, _
                                                            Me.GB_Manifest_IndustrialWaste_A_Transshipment, _
                                                            Me.GB_Manifest_IndustrialWaste_Construction_Relation_Waste, _
                                                            Me.GB_Manifest_ClericalWastes}

            With Cmb_DenpyouKind
                ' Clearing first lets the routine run again without duplicating the five items.
                .Items.Clear()
                For IntLoc_Count = 0 To Cls_GB_Denpyou.Length - 1
                    ' A new info object per item, so each combo entry holds its own kind, name,
                    ' group box and handler.
                    ClsLoc_DKind = New NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                    ClsLoc_DKind.Int_Kind = IntLoc_Kind(IntLoc_Count)
                    ClsLoc_DKind.Str_Name = StrLoc_Name(IntLoc_Count)
                    ClsLoc_DKind.Cls_GB = Cls_GB_Denpyou(IntLoc_Count)
                    ' The handler stored here is what the print layout menu passes to its dialog
                    ' as the preview event for this kind.
                    ClsLoc_DKind.Int_Instance_Event_PrintPreviewShow = EvtLoc_PrintPage(IntLoc_Count)
                    '伝票の表示位置（デザイナーの単位。フォントにより拡大されたデザイナーの位置と同じ倍率にする）
                    Cls_GB_Denpyou(IntLoc_Count).Location = New Point(CInt(NSD_PG_Denpyou_Location.X * Me.CurrentAutoScaleDimensions.Width / CstSngCls_DesignScaleDimensions.Width), _
                                                                      CInt(NSD_PG_Denpyou_Location.Y * Me.CurrentAutoScaleDimensions.Height / CstSngCls_DesignScaleDimensions.Height))
                    ' Every group box is moved to the same point. Example: with
                    ' NSD_PG_Denpyou_Location at (12, 24) and a current scale of 7 by 14, the box
                    ' goes to (14, 28).
                    .Items.Add(ClsLoc_DKind)
                Next
                .SelectedIndex = -1
            End With
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "事務系の画面データ"
    '********************************************************************************
    '機能：　データをマニフェスト事務系廃棄物(ClericalWastes)システムテーブルにセット
    '引数：　(OutP)ClsRef_ClericalWastes ：システムテーブル
    '戻値：　なし
    '********************************************************************************
    Private Sub SetControlToBuff_ManifestClericalWastes(ByRef ClsRef_ClericalWastes As NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info)

        Dim CtrlWk As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
        ' If the combo box is not yet filled, the item lookup fails and the swallowed exception
        ' leaves the table as it was passed in.
        Try
            ' EUF_DenKinds.ClericalWastes is used as a position in the combo list, so it must
            ' match the clerical entry, which Init_DenpyouComboBox adds fifth; that routine has to
            ' run first.
            CtrlWk = Cmb_DenpyouKind.Items(EUF_DenKinds.ClericalWastes) '事務系
            ' Because the parameter is ByRef, a caller passing Nothing gets back the newly created
            ' table.
            If ClsRef_ClericalWastes Is Nothing Then ClsRef_ClericalWastes = New NSDSystemTable.NSDTbl_Manifest_ClericalWastes_Info
            '事務系データ
            Call SetControlToBuff_Denpyou(NSDClass.NSD_PG_SetCtrlBuffStyle.CONtoTBL, ClsRef_ClericalWastes, CtrlWk, 5)
        Catch ex As Exception
        End Try

    End Sub
#End Region

End Class
