Option Explicit On

''' <summary>
''' 台帳（テーブル）の番号・名称と伝票番号の設定。各台帳のレコードクラスは NSDSystemTable.Records.vb。
''' </summary>
''' <remarks>
''' 台帳番号は Tbl_ServerKanri から Tbl_MAX - 1 まで（SFrm_Main.FormLoad.vb の一覧・登録画面の作成ループ）。
''' 伝票台帳は 13 番（Tbl_Denpyou）。
''' </remarks>
Partial Public Class NSDSystemTable
    Implements IDisposable

    '台帳名称
    Public TableName As New NSDSystemTable.NSDTableNameInfo

    '**************************************************************
    '機能） 台帳番号
    '**************************************************************
    Public Enum TableNo
        'サーバー管理（一覧・登録画面なし）
        Tbl_ServerKanri = 0
        'クライアント管理（一覧・登録画面なし）
        Tbl_ClientKanri = 1
        '事業者・事業場
        Tbl_PBInfo = 2
        '担当者
        Tbl_Tantousya = 3
        '名称
        Tbl_NA = 4
        '屋号
        Tbl_Yago1 = 5
        '廃棄物最終処分の場所・施設（排出場所）
        Tbl_MtUnloadingSite = 6
        '主な処理の場所（排出場所）
        Tbl_MtFacility = 7
        '排出事業者（排出場所）
        Tbl_MtEmission = 8
        '運搬業者（排出場所）
        Tbl_MtCollector = 9
        '廃棄物最終処分の場所・施設（積替場所）
        Tbl_MtTransshipment = 10
        '運搬業者（積替場所）
        Tbl_MtTransshipmentCollector = 11
        '発生項目
        Tbl_Disposal = 12
        '伝票（マニフェスト）
        Tbl_Denpyou = 13
        '車両
        Tbl_Syaryou = 14
        '単位
        Tbl_Unit = 15
        '荷姿
        Tbl_Nisugata = 16
        '廃棄物の名称
        Tbl_HaikibutuName = 17
        '有害物質
        Tbl_ToxicSubstance = 18
        '処分方法
        Tbl_DisposalMethod = 19
        '備考
        Tbl_Bikou = 20
        '種類
        Tbl_Kind = 21
        '台帳数
        Tbl_MAX = 22
    End Enum

    '**************************************************************
    '機能） 台帳名称（フィールド名は TableNo の名前と同じ）
    '**************************************************************
    Public Class NSDTableNameInfo
        ''' <summary>
        ''' Item finds each name by reflection, so every field name must spell a TableNo member
        ''' exactly. For example, Item(TableNo.Tbl_Unit) reads the Tbl_Unit field and returns 単位台帳.
        ''' Renaming either a field or an enum member without the other makes Item return Nothing
        ''' for that register.
        ''' </summary>
        Public Tbl_ServerKanri As String = "サーバー管理台帳"
        Public Tbl_ClientKanri As String = "クライアント管理台帳"
        Public Tbl_PBInfo As String = "事業者・事業場台帳"
        Public Tbl_Tantousya As String = "担当者台帳"
        Public Tbl_NA As String = "名称台帳"
        Public Tbl_Yago1 As String = "屋号台帳"
        Public Tbl_MtUnloadingSite As String = "最終処分の場所・施設（排出場所）台帳"
        Public Tbl_MtFacility As String = "主な処理の場所（排出場所）台帳"
        Public Tbl_MtEmission As String = "排出事業者（排出場所）台帳"
        Public Tbl_MtCollector As String = "運搬業者（排出場所）台帳"
        Public Tbl_MtTransshipment As String = "最終処分の場所・施設（積替場所）台帳"
        Public Tbl_MtTransshipmentCollector As String = "運搬業者（積替場所）台帳"
        Public Tbl_Disposal As String = "発生項目台帳"
        Public Tbl_Denpyou As String = "伝票台帳"
        Public Tbl_Syaryou As String = "車両台帳"
        Public Tbl_Unit As String = "単位台帳"
        Public Tbl_Nisugata As String = "荷姿台帳"
        Public Tbl_HaikibutuName As String = "廃棄物の名称台帳"
        Public Tbl_ToxicSubstance As String = "有害物質台帳"
        Public Tbl_DisposalMethod As String = "処分方法台帳"
        Public Tbl_Bikou As String = "備考台帳"
        Public Tbl_Kind As String = "種類台帳"

        ''' <summary>台帳番号の名称（番号が台帳でなければ Nothing）</summary>
        Default Public ReadOnly Property Item(ByVal IntVal_TableNo As NSDSystemTable.TableNo) As String
            Get
                ' Enum ToString gives the member name, for example "Tbl_Denpyou", and GetField
                ' looks up a public instance field of that name. Tbl_MAX has no matching field,
                ' and a number with no enum member (for example 30) turns into the text "30", so
                ' both come back as Nothing.
                Dim ClsField As System.Reflection.FieldInfo = Me.GetType.GetField(IntVal_TableNo.ToString)
                If ClsField Is Nothing Then
                    Return Nothing
                End If
                ' GetValue reads this instance's field, so a caller that has replaced a name sees
                ' the new text here.
                Return CStr(ClsField.GetValue(Me))
            End Get
        End Property
    End Class

    '**************************************************************
    '機能） 伝票番号の設定（データフォルダの DenpyouNoInfo.NSD、XmlSerializer）
    '**************************************************************
    Public Class NSDDenpyouNo_Info
        '採番様式（NSDDataFile.NSD_DENPYOU_NO_STYLE、下位16ビットは入力時の0埋め桁の区分）
        'DenpyouNoInfo.NSD がない時は８桁の通し番号（番号の並びと検索キーの並びが合う）
        Public Int_DenpyoNoStyle As Integer = NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_NO
        '年月で採番する時の日付項目（Str_YmdFieldName の番号、-1:なし）
        Public Int_YmdFieldNo As Integer = -1
        '日付項目のレコードフィールド名（全伝票種類とも交付日）
        Public Str_YmdFieldName As String() = New String() {"Date_GrantDay"}
    End Class

    ''' <summary>
    ''' 台帳と伝票種類（伝票台帳のみ 1～5）のレコードクラス。該当なしは Nothing。
    ''' </summary>
    Public Shared Function GetTableDataType(ByVal IntVal_TableNo As NSDSystemTable.TableNo, ByVal IntVal_StyleNo As Integer) As Type
        ' The record class is chosen by register number. Tbl_ServerKanri, Tbl_ClientKanri and
        ' Tbl_MAX have no Case, so they fall through to the Nothing below.
        Select Case IntVal_TableNo
            Case TableNo.Tbl_Denpyou
                ' IntVal_StyleNo is only looked at for the slip register. A style outside 1 to 5
                ' matches nothing here, leaves both Select blocks, and ends at the final Return
                ' Nothing. For other registers the style value is ignored.
                Select Case IntVal_StyleNo
                    Case 1
                        Return GetType(NSDTbl_Manifest_Wastes_Info)
                    Case 2
                        Return GetType(NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info)
                    Case 3
                        Return GetType(NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info)
                    Case 4
                        Return GetType(NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info)
                    Case 5
                        Return GetType(NSDTbl_Manifest_ClericalWastes_Info)
                End Select
            Case TableNo.Tbl_PBInfo
                Return GetType(NSDTbl_PBInfo_Info)
            Case TableNo.Tbl_Tantousya
                Return GetType(NSDTbl_Tantousya_Info)
            Case TableNo.Tbl_Syaryou
                Return GetType(NSDTbl_Syaryou_Info)
            Case TableNo.Tbl_NA
                Return GetType(NSDTbl_NA_Info)
            Case TableNo.Tbl_Yago1
                Return GetType(NSDTbl_Yago1_Info)
            Case TableNo.Tbl_MtUnloadingSite
                Return GetType(NSDTbl_MtUnloadingSite_Info)
            Case TableNo.Tbl_MtFacility
                Return GetType(NSDTbl_MtFacility_Info)
            Case TableNo.Tbl_MtEmission
                Return GetType(NSDTbl_MtEmission_Info)
            Case TableNo.Tbl_MtCollector
                Return GetType(NSDTbl_MtCollector_Info)
            Case TableNo.Tbl_MtTransshipment
                Return GetType(NSDTbl_MtTransshipment_Info)
            Case TableNo.Tbl_MtTransshipmentCollector
                Return GetType(NSDTbl_MtTransshipmentCollector_Info)
            Case TableNo.Tbl_Disposal
                Return GetType(NSDTbl_Disposal_Info)
            Case TableNo.Tbl_Unit
                Return GetType(NSDTbl_Unit_Info)
            Case TableNo.Tbl_Nisugata
                Return GetType(NSDTbl_Nisugata_Info)
            Case TableNo.Tbl_HaikibutuName
                Return GetType(NSDTbl_HaikibutuName_Info)
            Case TableNo.Tbl_ToxicSubstance
                Return GetType(NSDTbl_ToxicSubstance_Info)
            Case TableNo.Tbl_DisposalMethod
                Return GetType(NSDTbl_DisposalMethod_Info)
            Case TableNo.Tbl_Bikou
                Return GetType(NSDTbl_Bikou_Info)
            Case TableNo.Tbl_Kind
                Return GetType(NSDTbl_Kind_Info)
        End Select
        ' This is reached for registers without a record class and for slip styles outside 1 to 5.
        Return Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Once this runs, TableName is Nothing, so indexing it afterwards, for example
        ' TableName(TableNo.Tbl_Unit), raises a null reference error.
        TableName = Nothing
    End Sub
End Class
