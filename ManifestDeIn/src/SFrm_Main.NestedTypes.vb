' Declares the main form's nested helper types and its slip-kind combo handler. The enums fix the
' form's slip location, the slip-kind combo indexes and the printer print modes. The classes are
' plain field holders for display-control state, settings, saved window geometry, control-movement
' settings and frame sizes. On a change of slip kind, the handler turns the selected index into
' three flags and applies each flag only to controls whose matching BlnCls_Tmp_ flag is True. It
' then repaints GB_A_Nonstop_5.
Partial Public Class SFrm_Main
    Inherits System.Windows.Forms.Form


    Private Enum NSD_PG_Denpyou_Location
        X = 8
        Y = 134
    End Enum


#Region "表示コントロール操作動作管理クラス"
    ''' <summary>
    ''' Holds one displayed item's control state. Both indexes start at -1 and both lists start at
    ''' Nothing, so a fresh instance must be filled before its lists are indexed.
    ''' </summary>
    Public Class NSD_PG_Text_DenpyoInfo
        Public Int_CtrlStyle As NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_Nothing
        Public Int_ItemIndex As Integer = -1
        Public Int_TextIndex As Integer = -1
        Public Cls_TextList As ArrayList = Nothing
        Public Cls_CtrlList As ArrayList = Nothing
        Public Cls_Item As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item = Nothing
    End Class
#End Region


#Region "SettingInfo"
    ''' <summary>
    ''' Only values 0 and 1 have their own Case in Cmb_DKind_SelectedIndexChanged; values 2 to 4
    ''' keep that handler's default flags.
    ''' </summary>
    Private Enum NSD_PG_DenpyouKind_Cmb_Style
        D_Manifest_Wastes = 0       'マニュフェスト　（産業、事業）
        D_Manifest_IndustrialWaste_A_Nonstop = 1
        D_Manifest_IndustrialWaste_A_Transshipment = 2
        D_Manifest_IndustrialWaste_Construction_Relation_Waste = 3
        D_Manifest_ClericalWastes = 4
    End Enum

    Private Enum NSD_PG_PrinterPrintType
        Type_Nothing = 0
        Type_OneUnit = 1
        Type_AllUnit = 2
    End Enum

    Public Class NSD_PG_SettingInfo
        Public Int_SelectNo As Integer = 0
        Public Int_DataFileStyle As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE
    End Class
#End Region


#Region "ConfigInfo"
    ''' <summary>
    ''' Info.State stays Nothing until a WindowState instance is assigned, so its Top, Left, Height
    ''' and Width cannot be read before then.
    ''' </summary>
    Public Class myInfoData
        Public Class WindowState
            Public WindowState As Integer
            Public Top As Integer
            Public Left As Integer
            Public Height As Integer
            Public Width As Integer
        End Class
        Public Class Info
            Public State As WindowState
        End Class

    End Class
#End Region

#Region "データ制御クラス"
    ''' <summary>
    ''' The three move counters start at 1, while Int_SkipGroupNo starts at -1 and all other indexes
    ''' start at 0.
    ''' </summary>
    Public Class NSD_PG_DenpyouCtrlSettingInfo
        Public Int_CStyle As NSDControlMove.NSD_CM_Ctrl_Style = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
        Public Cls_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
        Public Ctrl_TabPage As TabPage = Nothing
        Public Int_MIndex As Integer = 0
        Public Int_TxtBoxIndex As Integer = 0
        Public Int_CheckBoxIndex As Integer = 0
        Public Int_CmbBoxIndex As Integer = 0
        Public Int_BeforeMoveCount As Integer = 1
        Public Int_AfterMoveCount1 As Integer = 1
        Public Int_AfterMoveCount2 As Integer = 1
        Public Int_SkipGroupNo As Integer = -1
        Public Int_SIndex As Integer = 0      '数字入力の際に使用
    End Class
#End Region

#Region "表示用枠位置・大きさ保存クラス"
    ''' <summary>
    ''' Bln_SetOk starts False, the SetBound and Bounds arrays start as Nothing, and the numeric
    ''' sizes start at -1 until they are filled.
    ''' </summary>
    Public Class NSD_PG_TagItemSize
        Public Bln_SetOk As Boolean = False
        Public SetBound As Boolean()
        Public Bounds As Rectangle()
        Public Int_TabWakuWidth As Integer = -1
        Public Int_AfterSpaceX As Integer = -1
        Public Int_AfterSpaceWidth As Integer = -1
        Public Sng_Height As Single = -1
    End Class
#End Region
    Private Sub Cmb_DKind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_DKind.SelectedIndexChanged
        Try
            ' These defaults apply when no Case matches. For example, an index of 3, or -1 with
            ' nothing selected, leaves the Kind2_19 group and Kind2_7440 shown and enabled and the
            ' Kind3 boxes disabled.
            Dim blnUseFlag2 As Boolean = True
            Dim blnUseFlag3 As Boolean = True
            Dim blnKind3 As Boolean = False

            ' SelectedIndex is compared directly with the values of
            ' NSD_PG_DenpyouKind_Cmb_Style, so the combo's item order must follow that
            ' numbering.
            Select Case CType(sender, ComboBox).SelectedIndex
                Case NSD_PG_DenpyouKind_Cmb_Style.D_Manifest_Wastes
                    blnUseFlag2 = True
                    blnUseFlag3 = False
                    blnKind3 = False

                Case NSD_PG_DenpyouKind_Cmb_Style.D_Manifest_IndustrialWaste_A_Nonstop
                    blnUseFlag2 = False
                    blnUseFlag3 = True
                    blnKind3 = True
            End Select

            ' A group is changed only when its BlnCls_Tmp_ flag is True; when the flag is False,
            ' its controls keep their current visibility and enabled state.
            If BlnCls_Tmp_IndustrialWaste_Kind2_19 = True Then
                Me.Chk_IndustrialWaste_Kind2_19.Visible = blnUseFlag2
                Me.Chk_IndustrialWaste_Kind2_19.Enabled = blnUseFlag2
                Me.Txt_Nonstop_20.Visible = blnUseFlag2
                Me.Txt_Nonstop_20.Enabled = blnUseFlag2
            End If

            If BlnCls_Tmp_IndustrialWaste_Kind2_7440 = True Then
                Me.Chk_IndustrialWaste_Kind2_7440.Visible = blnUseFlag3
                Me.Chk_IndustrialWaste_Kind2_7440.Enabled = blnUseFlag3
            End If

            ' The Kind3 check boxes only change Enabled, so they stay visible for every slip kind.
            If BlnCls_Tmp_IndustrialWaste_Kind3_1 = True Then
                Me.Chk_IndustrialWaste_Kind3_1.Enabled = blnKind3
            End If
            If BlnCls_Tmp_IndustrialWaste_Kind3_2 = True Then
                Me.Chk_IndustrialWaste_Kind3_2.Enabled = blnKind3
            End If
            If BlnCls_Tmp_IndustrialWaste_Kind3_3 = True Then
                Me.Chk_IndustrialWaste_Kind3_3.Enabled = blnKind3
            End If
            If BlnCls_Tmp_IndustrialWaste_Kind3_4 = True Then
                Me.Chk_IndustrialWaste_Kind3_4.Enabled = blnKind3
            End If

            ' Repaints the group box straight away so the new visible and enabled states appear
            ' without waiting for the next paint.
            Me.GB_A_Nonstop_5.Refresh()

        Catch ex As Exception
        End Try
    End Sub

End Class
