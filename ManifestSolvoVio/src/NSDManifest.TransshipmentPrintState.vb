Partial Public Class NSDManifest
    Implements ICloneable


#Region "A票 委託者控"
    Partial Public Class NSDManifest_IndustrialWaste_A_Transshipment
        Implements IDisposable

        ''' <summary>
        ''' データ印字状態(Index順フィールド)
        ''' </summary>
        ''' <remarks></remarks>
        Enum NSD_IndustrialWaste_A_Transshipment_Data_PrintState_Index As Integer
            ''' <summary>交付情報</summary>
            Grant_Info = 0
            ''' <summary>交付情報 年</summary>
            Grant_Info_Year = 1
            ''' <summary>交付情報 月</summary>
            Grant_Info_Month = 2
            ''' <summary>交付情報 日</summary>
            Grant_Info_Day = 3
            ''' <summary>交付情報 番号</summary>
            Grant_Info_No = 4
            ''' <summary>交付情報 参照番号</summary>
            Grant_Info_ReferenceNo = 5
            ''' <summary>交付情報 担当者</summary>
            Grant_Info_Tantousya = 6
            ''' <summary>事業者（排出事業者）情報</summary>
            Entrepreneur_Info = 7
            ''' <summary>事業者（排出事業者）情報 氏名又は名称</summary>
            Entrepreneur_Info_Name = 8
            ''' <summary>事業者（排出事業者）情報 郵便番号</summary>
            Entrepreneur_Info_ZipCode = 9
            ''' <summary>事業者（排出事業者）情報 電話番号</summary>
            Entrepreneur_Info_TelNo = 10
            ''' <summary>事業者（排出事業者）情報 住所1</summary>
            Entrepreneur_Info_Address1 = 11
            ''' <summary>事業者（排出事業者）情報 住所2</summary>
            Entrepreneur_Info_Address2 = 12
            ''' <summary>事業所情報</summary>
            Office_Info = 13
            ''' <summary>事業所情報 氏名又は名称</summary>
            Office_Info_Name = 14
            ''' <summary>事業所情報 郵便番号</summary>
            Office_Info_ZipCode = 15
            ''' <summary>事業所情報 電話番号</summary>
            Office_Info_TelNo = 16
            ''' <summary>事業所情報 住所1</summary>
            Office_Info_Address1 = 17
            ''' <summary>事業所情報 住所2</summary>
            Office_Info_Address2 = 18
            ''' <summary>産業廃棄物情報</summary>
            IndustrialWaste_Info = 19
            ''' <summary>産業廃棄物情報 種類1</summary>
            IndustrialWaste_Info_Kind1 = 20
            ''' <summary>産業廃棄物情報 種類2</summary>
            IndustrialWaste_Info_Kind2 = 21
            ''' <summary>産業廃棄物情報 数量</summary>
            IndustrialWaste_Info_Suu = 22
            ''' <summary>産業廃棄物情報 荷姿</summary>
            IndustrialWaste_Info_Nisugata = 23
            ''' <summary>産業廃棄物情報 品目</summary>
            IndustrialWaste_Info_Name = 24
            ''' <summary>産業廃棄物情報 有害物質が含まれている産業廃棄物</summary>
            IndustrialWaste_YuugaiBussitu_Syasen = 25
            ''' <summary>産業廃棄物情報 有害物質が含まれている産業廃棄物 有害物質</summary>
            IndustrialWaste_Info_YuugaiBussitu = 26
            ''' <summary>産業廃棄物情報 廃棄物の処分方法</summary>
            IndustrialWaste_Info_SyobunHouhou = 27
            ''' <summary>中間処理産業廃棄物情報</summary>
            IntermediateTreatmentIndustrialWaste_Info = 28
            ''' <summary>中間処理産業廃棄物情報 1</summary>
            IntermediateTreatmentIndustrialWaste_Info_1 = 29
            ''' <summary>中間処理産業廃棄物情報 2</summary>
            IntermediateTreatmentIndustrialWaste_Info_2 = 30
            ''' <summary>中間処理産業廃棄物情報 車線</summary>
            IntermediateTreatmentIndustrialWaste_Syasen = 31
            ''' <summary>中間処理産業廃棄物情報 名称</summary>
            IntermediateTreatmentIndustrialWaste_Info_Name = 32
            ''' <summary>最終処分の場所</summary>
            PlaceFinalDisposal_Info = 33
            ''' <summary>最終処分の場所 名称</summary>
            PlaceFinalDisposal_Info_Name = 34
            ''' <summary>最終処分の場所 1</summary>
            PlaceFinalDisposal_Info_1 = 35
            ''' <summary>最終処分の場所 2</summary>
            PlaceFinalDisposal_Info_2 = 36
            ''' <summary>最終処分の場所 住所</summary>
            PlaceFinalDisposal_Info_Address = 37
            ''' <summary>運搬受託者1</summary>
            ConveyanceTrustee_1_Info = 38
            ''' <summary>運搬受託者1 車線</summary>
            ConveyanceTrustee_1_Syasen = 39
            ''' <summary>運搬受託者1 氏名又は名称</summary>
            ConveyanceTrustee_1_Info_Name = 40
            ''' <summary>運搬受託者1 郵便番号</summary>
            ConveyanceTrustee_1_Info_ZipCode = 41
            ''' <summary>運搬受託者1 電話番号</summary>
            ConveyanceTrustee_1_Info_Tel = 42
            ''' <summary>運搬受託者1 住所1</summary>
            ConveyanceTrustee_1_Info_Address1 = 43
            ''' <summary>運搬受託者1 住所2</summary>
            ConveyanceTrustee_1_Info_Address2 = 44
            ''' <summary>運搬受託者1 積替保管をする場合の事業所情報</summary>
            ConveyanceTrustee_1_Office_Info = 45
            ''' <summary>運搬受託者1 積替保管をする場合の事業所情報 車線</summary>
            ConveyanceTrustee_1_Office_Syasen = 46
            ''' <summary>運搬受託者1 積替保管をする場合の事業所情報 処分までの委託契約</summary>
            ConveyanceTrustee_1_Office_Info_DisposalInstitution = 47
            ''' <summary>運搬受託者1 積替保管をする場合の事業所情報 積替保管</summary>
            ConveyanceTrustee_1_Office_Info_TransshipmentStorage = 48
            ''' <summary>運搬受託者1 積替保管をする場合の事業所情報 氏名又は名称</summary>
            ConveyanceTrustee_1_Office_Info_Name = 49
            ''' <summary>運搬受託者1 積替保管をする場合の事業所情報 郵便番号</summary>
            ConveyanceTrustee_1_Office_Info_ZipCode = 50
            ''' <summary>運搬受託者1 積替保管をする場合の事業所情報 電話番号</summary>
            ConveyanceTrustee_1_Office_Info_Tel = 51
            ''' <summary>運搬受託者1 積替保管をする場合の事業所情報 住所1</summary>
            ConveyanceTrustee_1_Office_Info_Address1 = 52
            ''' <summary>運搬受託者1 積替保管をする場合の事業所情報 住所2</summary>
            ConveyanceTrustee_1_Office_Info_Address2 = 53
            ''' <summary>運搬受託者2</summary>
            ConveyanceTrustee_2_Info = 54
            ''' <summary>運搬受託者2 車線</summary>
            ConveyanceTrustee_2_Syasen = 55
            ''' <summary>運搬受託者2 氏名又は名称</summary>
            ConveyanceTrustee_2_Info_Name = 56
            ''' <summary>運搬受託者2 郵便番号</summary>
            ConveyanceTrustee_2_Info_ZipCode = 57
            ''' <summary>運搬受託者2 電話番号</summary>
            ConveyanceTrustee_2_Info_Tel = 58
            ''' <summary>運搬受託者2 住所1</summary>
            ConveyanceTrustee_2_Info_Address1 = 59
            ''' <summary>運搬受託者2 住所2</summary>
            ConveyanceTrustee_2_Info_Address2 = 60
            ''' <summary>運搬受託者2 積替保管をする場合の事業所情報</summary>
            ConveyanceTrustee_2_Office_Info = 61
            ''' <summary>運搬受託者2 積替保管をする場合の事業所情報 車線</summary>
            ConveyanceTrustee_2_Office_Syasen = 62
            ''' <summary>運搬受託者2 積替保管をする場合の事業所情報 処分までの委託契約</summary>
            ConveyanceTrustee_2_Office_Info_DisposalInstitution = 63
            ''' <summary>運搬受託者2 積替保管をする場合の事業所情報 積替保管</summary>
            ConveyanceTrustee_2_Office_Info_TransshipmentStorage = 64
            ''' <summary>運搬受託者2 積替保管をする場合の事業所情報 氏名又は名称</summary>
            ConveyanceTrustee_2_Office_Info_Name = 65
            ''' <summary>運搬受託者2 積替保管をする場合の事業所情報 郵便番号</summary>
            ConveyanceTrustee_2_Office_Info_ZipCode = 66
            ''' <summary>運搬受託者2 積替保管をする場合の事業所情報 電話番号</summary>
            ConveyanceTrustee_2_Office_Info_Tel = 67
            ''' <summary>運搬受託者2 積替保管をする場合の事業所情報 住所1</summary>
            ConveyanceTrustee_2_Office_Info_Address1 = 68
            ''' <summary>運搬受託者2 積替保管をする場合の事業所情報 住所2</summary>
            ConveyanceTrustee_2_Office_Info_Address2 = 69
            ''' <summary>運搬受託者3</summary>
            ConveyanceTrustee_3_Info = 70
            ''' <summary>運搬受託者3 車線</summary>
            ConveyanceTrustee_3_Syasen = 71
            ''' <summary>運搬受託者3 氏名又は名称</summary>
            ConveyanceTrustee_3_Info_Name = 72
            ''' <summary>運搬受託者3 郵便番号</summary>
            ConveyanceTrustee_3_Info_ZipCode = 73
            ''' <summary>運搬受託者3 電話番号</summary>
            ConveyanceTrustee_3_Info_Tel = 74
            ''' <summary>運搬受託者3 住所1</summary>
            ConveyanceTrustee_3_Info_Address1 = 75
            ''' <summary>運搬受託者3 住所2</summary>
            ConveyanceTrustee_3_Info_Address2 = 76
            ''' <summary>運搬受託者3 積替保管をする場合の事業所情報</summary>
            ConveyanceTrustee_3_Office_Info = 77
            ''' <summary>運搬受託者3 積替保管をする場合の事業所情報 車線</summary>
            ConveyanceTrustee_3_Office_Syasen = 78
            ''' <summary>運搬受託者3 積替保管をする場合の事業所情報 処分までの委託契約</summary>
            ConveyanceTrustee_3_Office_Info_DisposalInstitution = 79
            ''' <summary>運搬受託者3 積替保管をする場合の事業所情報 積替保管</summary>
            ConveyanceTrustee_3_Office_Info_TransshipmentStorage = 80
            ''' <summary>運搬受託者3 積替保管をする場合の事業所情報 氏名又は名称</summary>
            ConveyanceTrustee_3_Office_Info_Name = 81
            ''' <summary>運搬受託者3 積替保管をする場合の事業所情報 郵便番号</summary>
            ConveyanceTrustee_3_Office_Info_ZipCode = 82
            ''' <summary>運搬受託者3 積替保管をする場合の事業所情報 電話番号</summary>
            ConveyanceTrustee_3_Office_Info_Tel = 83
            ''' <summary>運搬受託者3 積替保管をする場合の事業所情報 住所1</summary>
            ConveyanceTrustee_3_Office_Info_Address1 = 84
            ''' <summary>運搬受託者3 積替保管をする場合の事業所情報 住所2</summary>
            ConveyanceTrustee_3_Office_Info_Address2 = 85
            ''' <summary>処分受託者</summary>
            DisposalTrustee_Info = 86
            ''' <summary>処分受託者 車線</summary>
            DisposalTrustee_Syasen = 87
            ''' <summary>処分受託者 氏名又は名称</summary>
            DisposalTrustee_Info_Name = 88
            ''' <summary>処分受託者 郵便番号</summary>
            DisposalTrustee_Info_ZipCode = 89
            ''' <summary>処分受託者 電話番号</summary>
            DisposalTrustee_Info_Tel = 90
            ''' <summary>処分受託者 住所1</summary>
            DisposalTrustee_Info_Address1 = 91
            ''' <summary>処分受託者 住所2</summary>
            DisposalTrustee_Info_Address2 = 92
            ''' <summary>運搬の委託</summary>
            TrustOfConveyance_1_Info = 93
            ''' <summary>運搬の委託1 車線</summary>
            TrustOfConveyance_1_Syasen = 94
            ''' <summary>運搬の委託1 氏名又は名称1</summary>
            TrustOfConveyance_1_Info_Name1 = 95
            ''' <summary>運搬の委託1 氏名又は名称2</summary>
            TrustOfConveyance_1_Info_Name2 = 96
            ''' <summary>運搬の委託 日付年</summary>
            TrustOfConveyance_1_Info_Date_Year = 97
            ''' <summary>運搬の委託 日付月</summary>
            TrustOfConveyance_1_Info_Date_Month = 98
            ''' <summary>運搬の委託 日付日</summary>
            TrustOfConveyance_1_Info_Date_Day = 99
            ''' <summary>運搬の委託 合計数量</summary>
            TrustOfConveyance_1_Info_Suu = 100
            ''' <summary>運搬の委託</summary>
            TrustOfConveyance_2_Info = 101
            ''' <summary>運搬の委託2 車線</summary>
            TrustOfConveyance_2_Syasen = 102
            ''' <summary>運搬の委託2 氏名又は名称1</summary>
            TrustOfConveyance_2_Info_Name1 = 103
            ''' <summary>運搬の委託2 氏名又は名称2</summary>
            TrustOfConveyance_2_Info_Name2 = 104
            ''' <summary>運搬の委託 日付年</summary>
            TrustOfConveyance_2_Info_Date_Year = 105
            ''' <summary>運搬の委託 日付月</summary>
            TrustOfConveyance_2_Info_Date_Month = 106
            ''' <summary>運搬の委託 日付日</summary>
            TrustOfConveyance_2_Info_Date_Day = 107
            ''' <summary>運搬の委託 合計数量</summary>
            TrustOfConveyance_2_Info_Suu = 108
            ''' <summary>運搬の委託</summary>
            TrustOfConveyance_3_Info = 109
            ''' <summary>運搬の委託3 車線</summary>
            TrustOfConveyance_3_Syasen = 110
            ''' <summary>運搬の委託3 氏名又は名称1</summary>
            TrustOfConveyance_3_Info_Name1 = 111
            ''' <summary>運搬の委託3 氏名又は名称2</summary>
            TrustOfConveyance_3_Info_Name2 = 112
            ''' <summary>運搬の委託 日付年</summary>
            TrustOfConveyance_3_Info_Date_Year = 113
            ''' <summary>運搬の委託 日付月</summary>
            TrustOfConveyance_3_Info_Date_Month = 114
            ''' <summary>運搬の委託 日付日</summary>
            TrustOfConveyance_3_Info_Date_Day = 115
            ''' <summary>運搬の委託 合計数量</summary>
            TrustOfConveyance_3_Info_Suu = 116
            ''' <summary>処分の委託</summary>
            CommissionOfDisposal_Info = 117
            ''' <summary>処分の委託 車線</summary>
            CommissionOfDisposal_Syasen = 118
            ''' <summary>処分の委託 氏名又は名称1</summary>
            CommissionOfDisposal_Info_Name1 = 119
            ''' <summary>処分の委託 氏名又は名称2</summary>
            CommissionOfDisposal_Info_Name2 = 120
            ''' <summary>処分の委託 日付１ 年</summary>
            CommissionOfDisposal_Info_Date1_Year = 121
            ''' <summary>処分の委託 日付１ 月</summary>
            CommissionOfDisposal_Info_Date1_Month = 122
            ''' <summary>処分の委託 日付１ 日</summary>
            CommissionOfDisposal_Info_Date1_Day = 123
            ''' <summary>処分の委託 日付２ 年</summary>
            CommissionOfDisposal_Info_Date2_Year = 124
            ''' <summary>処分の委託 日付２ 月</summary>
            CommissionOfDisposal_Info_Date2_Month = 125
            ''' <summary>処分の委託 日付２ 日</summary>
            CommissionOfDisposal_Info_Date2_Day = 126
            ''' <summary>最終処分を行った場所</summary>
            PlaceWhichPerformedFinalDisposal_Info = 127
            ''' <summary>最終処分を行った場所 名称</summary>
            PlaceWhichPerformedFinalDisposal_Info_Name = 128
            ''' <summary>最終処分を行った場所 住所</summary>
            PlaceWhichPerformedFinalDisposal_Info_Address = 129
            ''' <summary>備考</summary>
            Bikou_Info = 130
            ''' <summary>備考 1</summary>
            Bikou_Info_1 = 131
            ''' <summary>照合確認</summary>
            CollationCheck_Info = 132
            ''' <summary>照合確認 B2 年</summary>
            CollationCheck_Info_Date_B2_Year = 133
            ''' <summary>照合確認 B2 月</summary>
            CollationCheck_Info_Date_B2_Month = 134
            ''' <summary>照合確認 B2 日</summary>
            CollationCheck_Info_Date_B2_Day = 135
            ''' <summary>照合確認 B4 年</summary>
            CollationCheck_Info_Date_B4_Year = 136
            ''' <summary>照合確認 B4 月</summary>
            CollationCheck_Info_Date_B4_Month = 137
            ''' <summary>照合確認 B4 日</summary>
            CollationCheck_Info_Date_B4_Day = 138
            ''' <summary>照合確認 B6 年</summary>
            CollationCheck_Info_Date_B6_Year = 139
            ''' <summary>照合確認 B6 月</summary>
            CollationCheck_Info_Date_B6_Month = 140
            ''' <summary>照合確認 B6 日</summary>
            CollationCheck_Info_Date_B6_Day = 141
            ''' <summary>照合確認 D 年</summary>
            CollationCheck_Info_Date_D_Year = 142
            ''' <summary>照合確認 D 月</summary>
            CollationCheck_Info_Date_D_Month = 143
            ''' <summary>照合確認 D 日</summary>
            CollationCheck_Info_Date_D_Day = 144
            ''' <summary>照合確認 E 年</summary>
            CollationCheck_Info_Date_E_Year = 145
            ''' <summary>照合確認 E 月</summary>
            CollationCheck_Info_Date_E_Month = 146
            ''' <summary>照合確認 E 日</summary>
            CollationCheck_Info_Date_E_Day = 147

            ''' <summary>列挙子の開始を表す数値</summary>
            ''' <remarks>印字状態コレクションのインデックスを表す</remarks>
            StartIndex = NSD_IndustrialWaste_A_Transshipment_Data_PrintState_Index.Grant_Info
            ''' <summary>列挙子の終端を表す数値</summary>
            ''' <remarks>印字状態コレクションのインデックス最大値を表す</remarks>
            MaxIndex = NSD_IndustrialWaste_A_Transshipment_Data_PrintState_Index.CollationCheck_Info_Date_E_Day

        End Enum


    End Class
#End Region

#Region "特別管理産業廃棄物（石綿含有産業廃棄物等）含有状況確認書類"

#Region "NSDManifestIndustrialWaste_Construction_Relation_Waste_Class"
    Partial Public Class NSDManifest_IndustrialWaste_Construction_Relation_Waste
        Implements IDisposable

#Region "メンバー定数"
        ''' <summary>クラス名</summary>
        Private Const StrCstCls_MyName As String = "ManifestIndustrialWaste_Construction_Relation_Waste"
#End Region

#Region "関連クラス　メンバー変数"
        ''' <summary>関連クラス プリンタ情報</summary>
        Private Cls_PrinterInfo As NSDClass.NSD_PrinterInfo
        ''' <summary>関連クラス データ読込構成情報</summary>
        Private Cls_DenpyoReadStructureInfo As NSDClass.NSD_DenpyoReadStructureInfo
#End Region

#Region "コンストラクタ"
        ''' <summary>コンストラクタ</summary>
        Public Sub New()
            ' All three setup steps share this one Try, so an exception in the printer step
            ' skips the style registration and the data-reading setup. The Catch rethrows,
            ' so construction fails when a step fails.
            Try
                '起動時処理
                '印字関連クラス　プリンタ
                If (Cls_PrinterInfo Is Nothing) = True Then
                    ' Fields of a new instance start as Nothing, so in this constructor this
                    ' line always runs and creates the printer info object.
                    Cls_PrinterInfo = New NSDClass.NSD_PrinterInfo
                End If
                ' StrCstCls_MyName is the key for this settings load. The same key is passed
                ' to the style registration and the data-reading setup below, so changing the
                ' constant changes all three lookups together.
                Call Cls_PrinterInfo.SetInfomation(StrCstCls_MyName, True)

                ' The check comes before AddItem so that style number 4 is added only when it
                ' is missing. Constructing this class again then does not register the same
                ' number a second time. IsStyleNo and AddItem must use the same number, or the
                ' check no longer guards the add.
                If ClsPub_DenpyouStyleInfo.IsStyleNo(CstIntPub_DStyle_ManifestIndustrialWaste_Construction_Relation_Waste) = False Then
                    'RD(txtStyle1)に登録されていない場合
                    '帳票定義に登録されていなければ・・・
                    ClsPub_DenpyouStyleInfo.AddItem(StrCstCls_MyName, CstIntPub_DStyle_ManifestIndustrialWaste_Construction_Relation_Waste, True)

                End If

                'データ読込定義　アセンブリ情報設定用
                If Cls_DenpyoReadStructureInfo Is Nothing = True Then
                    ' As with the printer info, this field is Nothing in a new instance, so
                    ' the object is always created here.
                    Cls_DenpyoReadStructureInfo = New NSDClass.NSD_DenpyoReadStructureInfo
                End If
                ' This load runs after the style registration and uses the same class-name
                ' key. If the printer step or the style step throws, this line never runs and
                ' the field may still be Nothing.
                Call Cls_DenpyoReadStructureInfo.SetInfomation(StrCstCls_MyName, True)

            Catch ex As Exception
                Throw

            Finally
            End Try
        End Sub
#End Region

#Region "デストラクタ"
        ''' <summary>デストラクタ</summary>
        Public Overridable Overloads Sub Dispose() Implements IDisposable.Dispose
            ' Dispose only clears the two references and calls nothing on the objects they
            ' held. Calling it twice does nothing more, because both fields are just set to
            ' Nothing again. After Dispose, both folder properties read through a Nothing
            ' field, so they raise NullReferenceException; do not use them on a disposed
            ' instance.
            Try

                ' This check does not change the result, since assigning Nothing to a field
                ' that is already Nothing has no effect.
                If Cls_PrinterInfo Is Nothing = False Then
                    Cls_PrinterInfo = Nothing
                End If

                'データ読込構成情報削除
                If Cls_DenpyoReadStructureInfo Is Nothing = False Then
                    Cls_DenpyoReadStructureInfo = Nothing
                End If

            Catch ex As Exception

            Finally
            End Try
        End Sub
#End Region

#Region "関連クラス プリンタ情報 プロパティ"
        ''' <summary>関連クラス プリンタ情報フォルダ</summary>
        ''' <value>関連クラス プリンタ情報フォルダ</value>
        ''' <returns>関連クラス プリンタ情報フォルダ</returns>
        Public Property PrinterInformationFolder() As String
            Get
                ' This needs Cls_PrinterInfo to be set. It is Nothing after Dispose, and also
                ' when the constructor failed before creating it, and in both cases this read
                ' raises NullReferenceException.
                Return Cls_PrinterInfo.InformationFolder
            End Get
            Set(ByVal Value As String)
                ' The value goes straight to the printer info object. Nothing in this class
                ' calls SetInfomation again after the folder changes. So the settings loaded
                ' in the constructor came from whatever folder was in effect at that time.
                Cls_PrinterInfo.InformationFolder() = Value
            End Set

        End Property
#End Region
        ''' <summary>関連クラス データ読込構成情報フォルダ</summary>
        ''' <value>関連クラス データ読込構成情報フォルダ</value>
        ''' <returns>関連クラス データ読込構成情報フォルダ</returns>
        Public Property DenpyoReadStructureInfoInformationFolder() As String
            Get
                ' This property maps to StdInformationFolder, not to InformationFolder as the
                ' printer property does. Keep the two names distinct when adding further
                ' folder properties.
                Return Cls_DenpyoReadStructureInfo.StdInformationFolder
            End Get
            Set(ByVal value As String)
                ' Like the printer folder setter, this passes the value straight through and
                ' does not repeat the load done in the constructor. It also needs
                ' Cls_DenpyoReadStructureInfo to be set, so it fails after Dispose or when the
                ' constructor stopped before creating the object.
                Cls_DenpyoReadStructureInfo.StdInformationFolder() = value
            End Set

        End Property
    End Class
#End Region

#End Region


End Class
