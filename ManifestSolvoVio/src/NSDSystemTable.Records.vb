Option Explicit On

''' <summary>
''' 台帳のレコードクラス（データファイル層が XmlSerializer で保存する公開フィールドのクラス）。
''' 伝票の項目は NSDSystemTableWrite の項目表の行のフィールド名（Str_FieldName）と同じ名前。
''' マスタの項目は項目表の行番号で伝票の関連項目番号（Str_LinkFieldNo）から参照される。
''' 日付の未入力は Date.MinValue。
''' </summary>
Partial Public Class NSDSystemTable

    '**************************************************************
    '機能） 一般廃棄物管理票（伝票種類 1）
    '**************************************************************
    Public Class NSDTbl_Manifest_Wastes_Info
        Public Int_DenpyouKind As Integer                               '伝票種類（1～5、StrPub_Field_Name_DenpyouKind）
        Public Bln_DenpyouPrint As Boolean                              '印刷済
        Public Str_JisyaDenpyouNo As String                             '自社伝票№
        Public Date_GrantDay As Date                                    '作成日
        Public Str_CreateTime As String                                 '作成時間
        Public Str_ReferenceNo As String                                '発行番号
        Public Str_DischargeEntrepreneur_Code As String                 '事業者№
        Public Str_DischargeEntrepreneur_ZipCode As String              '事業者 郵便番号
        Public Str_DischargeEntrepreneur_Address As String              '事業者 住所
        Public Str_Entrepreneur_Name As String                          '事業者名
        Public Str_DischargeEntrepreneur_TypeOfIndustry As String       '事業者 業種
        Public Str_DischargeEntrepreneur_TelNo As String                '事業者 電話番号
        Public Str_DischargeEntrepreneur_Place_Code As String           '排出場所№
        Public Str_DischargeEntrepreneur_Place_No As String             '排出場所番号
        Public Str_DischargeEntrepreneur_Place_Address1 As String       '排出場所住所
        Public Str_DischargeEntrepreneur_Place_Address2 As String       '排出場所住所(2行目)
        Public Str_Office_Name As String                                '排出場所名称
        Public Str_Office_Name2 As String                               '排出場所名称(2行目)
        Public Str_Create_Code As String                                '伝票作成者 担当者№
        Public Str_Create_Affiliation As String                         '伝票作成者 所属
        Public Str_Tantousya_Name As String                             '伝票作成者 氏名
        Public Str_Create_TelNo As String                               '伝票作成者 電話番号
        Public Date_SealOfApproval_MonthDay As Date                     '検印日
        Public Str_KitchenWaste_Quantity As String                      '01 厨芥
        Public Str_Wastepaper_Quantity As String                        '02 紙くず
        Public Str_TreeWaste_Quantity As String                         '03 木くず
        Public Str_FiberWaste_Quantity As String                        '04 繊維くず
        Public Str_IncinerationResidualAsh_Quantity As String           '05 焼却残灰
        Public Str_RoadParkGarbage_Quantity As String                   '06 道路公園ごみ
        Public Str_SisaFusa_Quantity As String                          '07 しさ、ふさ
        Public Str_08_Quantity As String                                '08 種類
        Public Str_08_Quantity_Value As String                          '08 量
        Public Str_09_Quantity As String                                '09 種類
        Public Str_09_Quantity_Value As String                          '09 量
        Public Str_10_Quantity As String                                '10 種類
        Public Str_10_Quantity_Value As String                          '10 量
        Public Str_Total_Quantity As String                             '全体量
        Public Str_Collection_Code As String                            '収集・運搬業者 業者№
        Public Str_Collection_ZipNo As String                           '収集・運搬業者 郵便番号
        Public Str_Collection_Addres As String                          '収集・運搬業者 住所
        Public Str_Collection_Name As String                            '収集・運搬業者 業者名
        Public Str_Collection_TelNo As String                           '収集・運搬業者 電話番号
        Public Str_Collection_No As String                              '収集・運搬業者 業者番号
        Public Str_Collection_CarryingIn_No As String                   '持込み事業者登録番号
        Public Str_Collection_Driver As String                          '運転者名
        Public Str_Collection_CarNo As String                           '車両番号
        Public Int_Collection_CarStyle As Integer                       '車種
        Public Str_Car_Quantity As String                               '車両重量
        Public Int_Collection_TransshipmentNo As Integer                '積替・保管
        Public Date_Receipt_MonthDay As Date                            '受領日
    End Class

    '**************************************************************
    '機能） 産業廃棄物管理票 A票 直行用（伝票種類 2）
    '**************************************************************
    Public Class NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info
        Public Int_DenpyouKind As Integer                               '伝票種類（1～5、StrPub_Field_Name_DenpyouKind）
        Public Bln_DenpyouPrint As Boolean                              '印刷済
        Public Str_JisyaDenpyouNo As String                             '自社伝票№
        Public Date_GrantDay As Date                                    '交付 日付
        Public Str_GrantNo As String                                    '交付番号
        Public Str_ReferenceNo As String                                '整理番号
        Public Str_Tantousya_Code As String                             '交付担当者 担当者№
        Public Str_Tantousya_Name As String                             '交付担当者
        Public Str_Entrepreneur_Code As String                          '事業者 №
        Public Str_Entrepreneur_Name As String                          '事業者 氏名又は名称
        Public Str_Entrepreneur_ZipCode As String                       '事業者 郵便番号
        Public Str_Entrepreneur_TelNo As String                         '事業者 電話番号
        Public Str_Entrepreneur_Address1 As String                      '事業者 住所
        Public Str_Entrepreneur_Address2 As String                      '事業者 住所(2行目)
        Public Str_Office_Code As String                                '事業場 №
        Public Str_Office_Name As String                                '事業場 氏名又は名称
        Public Str_Office_ZipCode As String                             '事業場 郵便番号
        Public Str_Office_TelNo As String                               '事業場 電話番号
        Public Str_Office_Address1 As String                            '事業場 住所
        Public Str_Office_Address2 As String                            '事業場 住所(2行目)
        Public Bln_IndustrialWaste_Kind_ALL_1 As Boolean                '種類(普通の産業廃棄物)
        Public Bln_IndustrialWaste_Kind1_0100 As Boolean                '0100 燃えがら
        Public Bln_IndustrialWaste_Kind1_0200 As Boolean                '0200 汚泥
        Public Bln_IndustrialWaste_Kind1_0300 As Boolean                '0300 廃油
        Public Bln_IndustrialWaste_Kind1_0400 As Boolean                '0400 廃酸
        Public Bln_IndustrialWaste_Kind1_0500 As Boolean                '0500 廃アルカリ
        Public Bln_IndustrialWaste_Kind1_0600 As Boolean                '0600 廃プラスチック類
        Public Bln_IndustrialWaste_Kind1_0700 As Boolean                '0700 紙くず
        Public Bln_IndustrialWaste_Kind1_0800 As Boolean                '0800 木くず
        Public Bln_IndustrialWaste_Kind1_0900 As Boolean                '0900 繊維くず
        Public Bln_IndustrialWaste_Kind1_1000 As Boolean                '1000 動植物性残さ
        Public Bln_IndustrialWaste_Kind1_1100 As Boolean                '1100 ゴムくず
        Public Bln_IndustrialWaste_Kind1_1200 As Boolean                '1200 金属くず
        Public Bln_IndustrialWaste_Kind1_1300 As Boolean                '1300 ガラス・コンクリート・陶磁器くず
        Public Bln_IndustrialWaste_Kind1_1400 As Boolean                '1400 鉱さい
        Public Bln_IndustrialWaste_Kind1_1500 As Boolean                '1500 がれき類
        Public Bln_IndustrialWaste_Kind1_1600 As Boolean                '1600 家畜のふん尿
        Public Bln_IndustrialWaste_Kind1_1700 As Boolean                '1700 家畜の死体
        Public Bln_IndustrialWaste_Kind1_1800 As Boolean                '1800 ばいじん
        Public Bln_IndustrialWaste_Kind1_1900 As Boolean                '1900 13号廃棄物
        Public Bln_IndustrialWaste_Kind1_4000 As Boolean                '4000 動物系固形不要物
        Public Bln_IndustrialWaste_Kind1_Space1 As Boolean              '普通の産業廃棄物 追加項目1
        Public Str_IndustrialWaste_Kind1_Space1_Name As String          '普通の産業廃棄物 追加項目1 名称
        Public Bln_IndustrialWaste_Kind1_Space2 As Boolean              '普通の産業廃棄物 追加項目2
        Public Str_IndustrialWaste_Kind1_Space2_Name As String          '普通の産業廃棄物 追加項目2 名称
        Public Bln_IndustrialWaste_Kind_ALL_2 As Boolean                '種類(特別管理産業廃棄物)
        Public Bln_IndustrialWaste_Kind2_7000 As Boolean                '7000 引火性廃油
        Public Bln_IndustrialWaste_Kind2_7010 As Boolean                '7010 引火性廃油(有害)
        Public Bln_IndustrialWaste_Kind2_7100 As Boolean                '7100 強酸
        Public Bln_IndustrialWaste_Kind2_7110 As Boolean                '7110 強酸(有害)
        Public Bln_IndustrialWaste_Kind2_7200 As Boolean                '7200 強アルカリ
        Public Bln_IndustrialWaste_Kind2_7210 As Boolean                '7210 強アルカリ(有害)
        Public Bln_IndustrialWaste_Kind2_7300 As Boolean                '7300 感染性廃棄物
        Public Bln_IndustrialWaste_Kind2_7410 As Boolean                '7410 PCB等
        Public Bln_IndustrialWaste_Kind2_7421 As Boolean                '7421 廃石綿等
        Public Bln_IndustrialWaste_Kind2_7422 As Boolean                '7422 指定下水汚泥
        Public Bln_IndustrialWaste_Kind2_7423 As Boolean                '7423 鉱さい(有害)
        Public Bln_IndustrialWaste_Kind2_7424 As Boolean                '7424 燃えがら(有害)
        Public Bln_IndustrialWaste_Kind2_7425 As Boolean                '7425 廃油(有害)
        Public Bln_IndustrialWaste_Kind2_7426 As Boolean                '7426 汚泥(有害)
        Public Bln_IndustrialWaste_Kind2_7427 As Boolean                '7427 廃酸(有害)
        Public Bln_IndustrialWaste_Kind2_7428 As Boolean                '7428 廃アルカリ(有害)
        Public Bln_IndustrialWaste_Kind2_7429 As Boolean                '7429 ばいじん(有害)
        Public Bln_IndustrialWaste_Kind2_7430 As Boolean                '7430 13号廃棄物(有害)
        Public Bln_IndustrialWaste_Kind2_Space1 As Boolean              '特別管理産業廃棄物 追加項目1
        Public Str_IndustrialWaste_Kind2_Space1_Name As String          '特別管理産業廃棄物 追加項目1 名称
        Public Bln_IndustrialWaste_Kind2_Space2 As Boolean              '特別管理産業廃棄物 追加項目2
        Public Str_IndustrialWaste_Kind2_Space2_Name As String          '特別管理産業廃棄物 追加項目2 名称
        Public Bln_IndustrialWaste_Kind2_Space3 As Boolean              '特別管理産業廃棄物 追加項目3
        Public Str_IndustrialWaste_Kind2_Space3_Name As String          '特別管理産業廃棄物 追加項目3 名称
        Public Bln_IndustrialWaste_Kind2_Space4 As Boolean              '特別管理産業廃棄物 追加項目4
        Public Str_IndustrialWaste_Kind2_Space4_Name As String          '特別管理産業廃棄物 追加項目4 名称
        Public Str_Kind_Suu1 As String                                  '数量(及び単位)
        Public Str_Kind_Suu2 As String                                  '数量(及び単位)(2行目)
        Public Str_Kind_Nisugata1 As String                             '荷姿
        Public Str_Kind_Nisugata2 As String                             '荷姿(2行目)
        Public Str_Kind_SangyouHaikibutu_Name As String                 '産業廃棄物の名称
        Public Bln_Kind_YuugaiBussitu_Syasen As Boolean                 '有害物質等の斜線
        Public Str_Kind_YuugaiBussitu1 As String                        '有害物質等
        Public Str_Kind_YuugaiBussitu2 As String                        '有害物質等(2行目)
        Public Str_Kind_SyobunHouhou1 As String                         '処分方法
        Public Str_Kind_SyobunHouhou2 As String                         '処分方法(2行目)
        Public Bln_Kind_Bikou_Syasen As Boolean                         '備考・通信欄の斜線
        Public Str_Kind_Bikou1 As String                                '備考・通信欄
        Public Str_Kind_Bikou2 As String                                '備考・通信欄(2行目)
        Public Str_Kind_Bikou3 As String                                '備考・通信欄(3行目)
        Public Bln_IntermediateTreatmentIndustrialWaste_Check1 As Boolean '中間処理産業廃棄物 帳簿記載のとおり
        Public Bln_IntermediateTreatmentIndustrialWaste_Check2 As Boolean '中間処理産業廃棄物 当欄記載のとおり
        Public Bln_IntermediateTreatmentIndustrialWaste_Syasen As Boolean '中間処理産業廃棄物の斜線
        Public Str_IntermediateTreatmentIndustrialWaste_Name1 As String '中間処理産業廃棄物 名称
        Public Str_IntermediateTreatmentIndustrialWaste_Name2 As String '中間処理産業廃棄物 交付番号
        Public Bln_PlaceFinalDisposal_Check1 As Boolean                 '最終処分の場所 委託契約書記載のとおり
        Public Bln_PlaceFinalDisposal_Check2 As Boolean                 '最終処分の場所 当欄記載のとおり
        Public Str_PlaceFinalDisposal_Code As String                    '最終処分の場所 場所№
        Public Str_PlaceFinalDisposal_Name As String                    '最終処分の場所 名称
        Public Str_PlaceFinalDisposal_Address As String                 '最終処分の場所 所在地
        Public Str_PlaceFinalDisposal_Tel As String                     '最終処分の場所 電話番号
        Public Bln_ConveyanceTrustee_Syasen As Boolean                  '運搬受託者の斜線
        Public Str_ConveyanceTrustee_Code As String                     '運搬受託者 №
        Public Str_ConveyanceTrustee_Name As String                     '運搬受託者 氏名又は名称
        Public Str_ConveyanceTrustee_ZipCode As String                  '運搬受託者 郵便番号
        Public Str_ConveyanceTrustee_Tel As String                      '運搬受託者 電話番号
        Public Str_ConveyanceTrustee_Address1 As String                 '運搬受託者 住所
        Public Str_ConveyanceTrustee_Address2 As String                 '運搬受託者 住所(2行目)
        Public Bln_ConveyanceTrustee_Office_Syasen As Boolean           '運搬先の事業場の斜線
        Public Str_ConveyanceTrustee_Office_Code As String              '運搬先の事業場 №
        Public Str_ConveyanceTrustee_Office_Name As String              '運搬先の事業場 氏名又は名称
        Public Str_ConveyanceTrustee_Office_ZipCode As String           '運搬先の事業場 郵便番号
        Public Str_ConveyanceTrustee_Office_Tel As String               '運搬先の事業場 電話番号
        Public Str_ConveyanceTrustee_Office_Address1 As String          '運搬先の事業場 住所
        Public Str_ConveyanceTrustee_Office_Address2 As String          '運搬先の事業場 住所(2行目)
        Public Bln_DisposalTrustee_Syasen As Boolean                    '処分受託者の斜線
        Public Str_DisposalTrustee_Code As String                       '処分受託者 №
        Public Str_DisposalTrustee_Name As String                       '処分受託者 氏名又は名称
        Public Str_DisposalTrustee_ZipCode As String                    '処分受託者 郵便番号
        Public Str_DisposalTrustee_Tel As String                        '処分受託者 電話番号
        Public Str_DisposalTrustee_Address1 As String                   '処分受託者 住所
        Public Str_DisposalTrustee_Address2 As String                   '処分受託者 住所(2行目)
        Public Bln_DisposalTrustee_Transshipment_Syasen As Boolean      '積替え又は保管の斜線
        Public Str_DisposalTrustee_Transshipment_Code As String         '積替え又は保管 №
        Public Str_DisposalTrustee_Transshipment_Name As String         '積替え又は保管 氏名又は名称
        Public Str_DisposalTrustee_Transshipment_ZipCode As String      '積替え又は保管 郵便番号
        Public Str_DisposalTrustee_Transshipment_Tel As String          '積替え又は保管 電話番号
        Public Str_DisposalTrustee_Transshipment_Address1 As String     '積替え又は保管 住所
        Public Str_DisposalTrustee_Transshipment_Address2 As String     '積替え又は保管 住所(2行目)
        Public Bln_TrustOfConveyance_Syasen As Boolean                  '運搬の受託の斜線
        Public Str_TrustOfConveyance_Name1 As String                    '運搬の受託 受託者の氏名又は名称
        Public Str_TrustOfConveyance_Name2 As String                    '運搬の受託 運搬担当者の氏名
        Public Date_TrustOfConveyance_Day As Date                       '運搬終了年月日
        Public Str_TrustOfConveyance_Suu As String                      '有価物拾集量
        Public Bln_CommissionOfDisposal_Syasen As Boolean               '処分の受託の斜線
        Public Str_CommissionOfDisposal_Name1 As String                 '処分の受託 受託者の氏名又は名称
        Public Str_CommissionOfDisposal_Name2 As String                 '処分の受託 処分担当者の氏名
        Public Date_CommissionOfDisposal_Day1 As Date                   '処分終了年月日
        Public Date_CommissionOfDisposal_Day2 As Date                   '最終処分終了年月日
        Public Str_PlaceWhichPerformedFinalDisposal_Code As String      '最終処分を行った場所 場所№
        Public Str_PlaceWhichPerformedFinalDisposal_Name As String      '最終処分を行った場所 名称
        Public Str_PlaceWhichPerformedFinalDisposal_Address As String   '最終処分を行った場所 所在地
        Public Str_PlaceWhichPerformedFinalDisposal_Tel As String       '最終処分を行った場所 電話番号
        Public Date_CollationCheck_Day1 As Date                         '照合確認 B2票
        Public Date_CollationCheck_Day2 As Date                         '照合確認 D票
        Public Date_CollationCheck_Day3 As Date                         '照合確認 E票
        Public Bln_IndustrialWaste_Kind2_7440 As Boolean                '7440 廃水銀等
        Public Bln_IndustrialWaste_Kind3_1 As Boolean                   '水銀使用製品産業廃棄物
        Public Bln_IndustrialWaste_Kind3_2 As Boolean                   '水銀含有ばいじん等
        Public Bln_IndustrialWaste_Kind3_3 As Boolean                   '石綿含有産業廃棄物
        Public Bln_IndustrialWaste_Kind3_4 As Boolean                   '特定産業廃棄物
        Public Str_DenpyouSubKind As String                             '伝票様式
    End Class

    '**************************************************************
    '機能） 産業廃棄物管理票 A票 積替用（伝票種類 3）
    '**************************************************************
    Public Class NSDTbl_Manifest_IndustrialWaste_A_Transshipment_Info
        Public Int_DenpyouKind As Integer                               '伝票種類（1～5、StrPub_Field_Name_DenpyouKind）
        Public Bln_DenpyouPrint As Boolean                              '印刷済
        Public Str_JisyaDenpyouNo As String                             '自社伝票№
        Public Date_GrantDay As Date                                    '交付 日付
        Public Str_GrantNo As String                                    '交付番号
        Public Str_ReferenceNo As String                                '整理番号
        Public Str_Tantousya_Code As String                             '交付担当者 担当者№
        Public Str_Tantousya_Name As String                             '交付担当者
        Public Str_Entrepreneur_Code As String                          '事業者 №
        Public Str_Entrepreneur_Name As String                          '事業者 氏名又は名称
        Public Str_Entrepreneur_ZipCode As String                       '事業者 郵便番号
        Public Str_Entrepreneur_TelNo As String                         '事業者 電話番号
        Public Str_Entrepreneur_Address1 As String                      '事業者 住所
        Public Str_Entrepreneur_Address2 As String                      '事業者 住所(2行目)
        Public Str_Office_Code As String                                '事業場 №
        Public Str_Office_Name As String                                '事業場 氏名又は名称
        Public Str_Office_ZipCode As String                             '事業場 郵便番号
        Public Str_Office_TelNo As String                               '事業場 電話番号
        Public Str_Office_Address1 As String                            '事業場 住所
        Public Str_Office_Address2 As String                            '事業場 住所(2行目)
        Public Str_IndustrialWaste_Kind1 As String                      '産業廃棄物 種類
        Public Str_IndustrialWaste_Kind2 As String                      '産業廃棄物 種類(2行目)
        Public Str_IndustrialWaste_Suu As String                        '数量(及び単位)
        Public Str_IndustrialWaste_Nisugata As String                   '荷姿
        Public Str_IndustrialWaste_Name As String                       '産業廃棄物の名称
        Public Bln_IndustrialWaste_YuugaiBussitu_Syasen As Boolean      '有害物質等の斜線
        Public Str_IndustrialWaste_YuugaiBussitu As String              '有害物質等
        Public Str_IndustrialWaste_SyobunHouhou As String               '処分方法
        Public Bln_IntermediateTreatmentIndustrialWaste_1 As Boolean    '中間処理産業廃棄物 帳簿記載のとおり
        Public Bln_IntermediateTreatmentIndustrialWaste_2 As Boolean    '中間処理産業廃棄物 当欄記載のとおり
        Public Bln_IntermediateTreatmentIndustrialWaste_Syasen As Boolean '中間処理産業廃棄物の斜線
        Public Str_IntermediateTreatmentIndustrialWaste_Name As String  '管理票交付者の氏名又は名称及び管理票の交付番号
        Public Str_PlaceFinalDisposal_Code As String                    '最終処分の場所 場所№
        Public Str_PlaceFinalDisposal_Name As String                    '最終処分の場所 名称
        Public Bln_PlaceFinalDisposal_1 As Boolean                      '最終処分の場所 委託契約書記載のとおり
        Public Bln_PlaceFinalDisposal_2 As Boolean                      '最終処分の場所 当欄記載のとおり
        Public Str_PlaceFinalDisposal_Address As String                 '最終処分の場所 所在地
        Public Bln_ConveyanceTrustee_1_Syasen As Boolean                '運搬受託者(区間1)の斜線
        Public Str_ConveyanceTrustee_1_Code As String                   '運搬受託者(区間1) №
        Public Str_ConveyanceTrustee_1_Name As String                   '運搬受託者(区間1) 氏名又は名称
        Public Str_ConveyanceTrustee_1_ZipCode As String                '運搬受託者(区間1) 郵便番号
        Public Str_ConveyanceTrustee_1_Tel As String                    '運搬受託者(区間1) 電話番号
        Public Str_ConveyanceTrustee_1_Address1 As String               '運搬受託者(区間1) 住所
        Public Str_ConveyanceTrustee_1_Address2 As String               '運搬受託者(区間1) 住所(2行目)
        Public Bln_ConveyanceTrustee_1_Office_Syasen As Boolean         '運搬先の事業場(1)の斜線
        Public Bln_ConveyanceTrustee_1_Office_DisposalInstitution As Boolean '運搬先の事業場(1) 処分施設
        Public Bln_ConveyanceTrustee_1_Office_TransshipmentStorage As Boolean '運搬先の事業場(1) 積替保管
        Public Str_ConveyanceTrustee_1_Office_Code As String            '運搬先の事業場(1) №
        Public Str_ConveyanceTrustee_1_Office_Name As String            '運搬先の事業場(1) 氏名又は名称
        Public Str_ConveyanceTrustee_1_Office_ZipCode As String         '運搬先の事業場(1) 郵便番号
        Public Str_ConveyanceTrustee_1_Office_Tel As String             '運搬先の事業場(1) 電話番号
        Public Str_ConveyanceTrustee_1_Office_Address1 As String        '運搬先の事業場(1) 住所
        Public Str_ConveyanceTrustee_1_Office_Address2 As String        '運搬先の事業場(1) 住所(2行目)
        Public Bln_ConveyanceTrustee_2_Syasen As Boolean                '運搬受託者(区間2)の斜線
        Public Str_ConveyanceTrustee_2_Code As String                   '運搬受託者(区間2) №
        Public Str_ConveyanceTrustee_2_Name As String                   '運搬受託者(区間2) 氏名又は名称
        Public Str_ConveyanceTrustee_2_ZipCode As String                '運搬受託者(区間2) 郵便番号
        Public Str_ConveyanceTrustee_2_Tel As String                    '運搬受託者(区間2) 電話番号
        Public Str_ConveyanceTrustee_2_Address1 As String               '運搬受託者(区間2) 住所
        Public Str_ConveyanceTrustee_2_Address2 As String               '運搬受託者(区間2) 住所(2行目)
        Public Bln_ConveyanceTrustee_2_Office_Syasen As Boolean         '運搬先の事業場(2)の斜線
        Public Bln_ConveyanceTrustee_2_Office_DisposalInstitution As Boolean '運搬先の事業場(2) 処分施設
        Public Bln_ConveyanceTrustee_2_Office_TransshipmentStorage As Boolean '運搬先の事業場(2) 積替保管
        Public Str_ConveyanceTrustee_2_Office_Code As String            '運搬先の事業場(2) №
        Public Str_ConveyanceTrustee_2_Office_Name As String            '運搬先の事業場(2) 氏名又は名称
        Public Str_ConveyanceTrustee_2_Office_ZipCode As String         '運搬先の事業場(2) 郵便番号
        Public Str_ConveyanceTrustee_2_Office_Tel As String             '運搬先の事業場(2) 電話番号
        Public Str_ConveyanceTrustee_2_Office_Address1 As String        '運搬先の事業場(2) 住所
        Public Str_ConveyanceTrustee_2_Office_Address2 As String        '運搬先の事業場(2) 住所(2行目)
        Public Bln_ConveyanceTrustee_3_Syasen As Boolean                '運搬受託者(区間3)の斜線
        Public Str_ConveyanceTrustee_3_Code As String                   '運搬受託者(区間3) №
        Public Str_ConveyanceTrustee_3_Name As String                   '運搬受託者(区間3) 氏名又は名称
        Public Str_ConveyanceTrustee_3_ZipCode As String                '運搬受託者(区間3) 郵便番号
        Public Str_ConveyanceTrustee_3_Tel As String                    '運搬受託者(区間3) 電話番号
        Public Str_ConveyanceTrustee_3_Address1 As String               '運搬受託者(区間3) 住所
        Public Str_ConveyanceTrustee_3_Address2 As String               '運搬受託者(区間3) 住所(2行目)
        Public Bln_ConveyanceTrustee_3_Office_Syasen As Boolean         '運搬先の事業場(3)の斜線
        Public Bln_ConveyanceTrustee_3_Office_DisposalInstitution As Boolean '運搬先の事業場(3) 処分施設
        Public Bln_ConveyanceTrustee_3_Office_TransshipmentStorage As Boolean '運搬先の事業場(3) 積替保管
        Public Str_ConveyanceTrustee_3_Office_Code As String            '運搬先の事業場(3) №
        Public Str_ConveyanceTrustee_3_Office_Name As String            '運搬先の事業場(3) 氏名又は名称
        Public Str_ConveyanceTrustee_3_Office_ZipCode As String         '運搬先の事業場(3) 郵便番号
        Public Str_ConveyanceTrustee_3_Office_Tel As String             '運搬先の事業場(3) 電話番号
        Public Str_ConveyanceTrustee_3_Office_Address1 As String        '運搬先の事業場(3) 住所
        Public Str_ConveyanceTrustee_3_Office_Address2 As String        '運搬先の事業場(3) 住所(2行目)
        Public Bln_DisposalTrustee_Syasen As Boolean                    '処分受託者の斜線
        Public Str_DisposalTrustee_Code As String                       '処分受託者 №
        Public Str_DisposalTrustee_Name As String                       '処分受託者 氏名又は名称
        Public Str_DisposalTrustee_ZipCode As String                    '処分受託者 郵便番号
        Public Str_DisposalTrustee_Tel As String                        '処分受託者 電話番号
        Public Str_DisposalTrustee_Address1 As String                   '処分受託者 住所
        Public Str_DisposalTrustee_Address2 As String                   '処分受託者 住所(2行目)
        Public Bln_TrustOfConveyance_1_Syasen As Boolean                '運搬の受託(区間1)の斜線
        Public Str_TrustOfConveyance_1_Name1 As String                  '運搬の受託(区間1) 受託者の氏名又は名称
        Public Str_TrustOfConveyance_1_Name2 As String                  '運搬の受託(区間1) 運搬担当者の氏名
        Public Date_TrustOfConveyance_1_Date As Date                    '運搬の受託(区間1) 運搬終了年月日
        Public Str_TrustOfConveyance_1_Suu As String                    '運搬の受託(区間1) 有価物拾集量
        Public Bln_TrustOfConveyance_2_Syasen As Boolean                '運搬の受託(区間2)の斜線
        Public Str_TrustOfConveyance_2_Name1 As String                  '運搬の受託(区間2) 受託者の氏名又は名称
        Public Str_TrustOfConveyance_2_Name2 As String                  '運搬の受託(区間2) 運搬担当者の氏名
        Public Date_TrustOfConveyance_2_Date As Date                    '運搬の受託(区間2) 運搬終了年月日
        Public Str_TrustOfConveyance_2_Suu As String                    '運搬の受託(区間2) 有価物拾集量
        Public Bln_TrustOfConveyance_3_Syasen As Boolean                '運搬の受託(区間3)の斜線
        Public Str_TrustOfConveyance_3_Name1 As String                  '運搬の受託(区間3) 受託者の氏名又は名称
        Public Str_TrustOfConveyance_3_Name2 As String                  '運搬の受託(区間3) 運搬担当者の氏名
        Public Date_TrustOfConveyance_3_Date As Date                    '運搬の受託(区間3) 運搬終了年月日
        Public Str_TrustOfConveyance_3_Suu As String                    '運搬の受託(区間3) 有価物拾集量
        Public Bln_CommissionOfDisposal_Syasen As Boolean               '処分の受託の斜線
        Public Str_CommissionOfDisposal_Name1 As String                 '処分の受託 受託者の氏名又は名称
        Public Str_CommissionOfDisposal_Name2 As String                 '処分の受託 処分担当者の氏名
        Public Date_CommissionOfDisposal_Date1 As Date                  '処分終了年月日
        Public Date_CommissionOfDisposal_Date2 As Date                  '最終処分終了年月日
        Public Str_PlaceWhichPerformedFinalDisposal_Code As String      '最終処分を行った場所 場所№
        Public Str_PlaceWhichPerformedFinalDisposal_Name As String      '最終処分を行った場所 名称
        Public Str_PlaceWhichPerformedFinalDisposal_Address As String   '最終処分を行った場所 所在地
        Public Str_Bikou As String                                      '備考
        Public Date_CollationCheck_Date_B2 As Date                      '照合確認 B2票
        Public Date_CollationCheck_Date_B4 As Date                      '照合確認 B4票
        Public Date_CollationCheck_Date_B6 As Date                      '照合確認 B6票
        Public Date_CollationCheck_Date_D As Date                       '照合確認 D票
        Public Date_CollationCheck_Date_E As Date                       '照合確認 E票
    End Class

    '**************************************************************
    '機能） 建設系廃棄物管理票（伝票種類 4）
    '**************************************************************
    Public Class NSDTbl_IndustrialWaste_Construction_Relation_Waste_Data_Info
        Public Int_DenpyouKind As Integer                               '伝票種類（1～5、StrPub_Field_Name_DenpyouKind）
        Public Bln_DenpyouPrint As Boolean                              '印刷済
        Public Str_JisyaDenpyouNo As String                             '自社伝票№
        Public Date_GrantDay As Date                                    '交付 日付
        Public Str_GrantNo As String                                    '交付番号
        Public Str_Tantousya_Code As String                             '交付担当者 担当者№
        Public Str_GrantSyozoku As String                               '交付担当者 所属
        Public Str_Tantousya_Name As String                             '交付担当者 氏名
        Public Str_ReferenceNo As String                                '整理番号
        Public Str_GrantPriorConsultation As String                     '事前協議 番号/年月日等
        Public Str_Entrepreneur_Code As String                          '事業者№
        Public Str_Entrepreneur_Name As String                          '事業者
        Public Str_Entrepreneur_ZipCode As String                       '事業者 郵便番号
        Public Str_Entrepreneur_Address As String                       '事業者 住所
        Public Str_Entrepreneur_Name2 As String                         '事業者 氏名又は名称
        Public Str_Entrepreneur_TelNo As String                         '事業者 電話番号
        Public Str_Office_Code As String                                '事業場№
        Public Str_Office_Name As String                                '事業場(作業所)
        Public Str_Office_ZipCode As String                             '事業場 郵便番号
        Public Str_Office_Address As String                             '事業場 所在地
        Public Str_Office_Name2 As String                               '事業場 名称
        Public Str_Office_TelNo As String                               '事業場 電話番号
        Public Int_IndustrialWaste_UnitNo As Integer                    '単位
        Public Bln_IndustrialWaste_StableType_01 As Boolean             '安定型品目 01 コンクリートがら
        Public Str_IndustrialWaste_StableType_01_Suu As String          '安定型品目 01 コンクリートがら 数量
        Public Bln_IndustrialWaste_StableType_02 As Boolean             '安定型品目 02 アスコンがら
        Public Str_IndustrialWaste_StableType_02_Suu As String          '安定型品目 02 アスコンがら 数量
        Public Bln_IndustrialWaste_StableType_03 As Boolean             '安定型品目 03 その他がれき類
        Public Str_IndustrialWaste_StableType_03_Suu As String          '安定型品目 03 その他がれき類 数量
        Public Bln_IndustrialWaste_StableType_04 As Boolean             '安定型品目 04 ガラス・陶磁器くず
        Public Str_IndustrialWaste_StableType_04_Suu As String          '安定型品目 04 ガラス・陶磁器くず 数量
        Public Bln_IndustrialWaste_StableType_05 As Boolean             '安定型品目 05 廃プラスチック類
        Public Str_IndustrialWaste_StableType_05_Suu As String          '安定型品目 05 廃プラスチック類 数量
        Public Bln_IndustrialWaste_StableType_06 As Boolean             '安定型品目 06 金属くず
        Public Str_IndustrialWaste_StableType_06_Suu As String          '安定型品目 06 金属くず 数量
        Public Bln_IndustrialWaste_StableType_07 As Boolean             '安定型品目 07 混合（安定型のみ）
        Public Str_IndustrialWaste_StableType_07_Suu As String          '安定型品目 07 混合（安定型のみ） 数量
        Public Bln_IndustrialWaste_StableType_08 As Boolean             '安定型品目 08 石綿含有産業廃棄物
        Public Str_IndustrialWaste_StableType_08_Suu As String          '安定型品目 08 石綿含有産業廃棄物 数量
        Public Bln_IndustrialWaste_StableType_09 As Boolean             '安定型品目 09 追加項目
        Public Str_IndustrialWaste_StableType_09_Name As String         '安定型品目 09 品目
        Public Str_IndustrialWaste_StableType_09_Suu As String          '安定型品目 09 数量
        Public Bln_IndustrialWaste_StableType_10 As Boolean             '安定型品目 10 追加項目
        Public Str_IndustrialWaste_StableType_10_Name As String         '安定型品目 10 品目
        Public Str_IndustrialWaste_StableType_10_Suu As String          '安定型品目 10 数量
        Public Bln_IndustrialWaste_StableType_11 As Boolean             '安定型品目 11 追加項目
        Public Str_IndustrialWaste_StableType_11_Name As String         '安定型品目 11 品目
        Public Str_IndustrialWaste_StableType_11_Suu As String          '安定型品目 11 数量
        Public Bln_IndustrialWaste_StableType_12 As Boolean             '安定型品目 12 追加項目
        Public Str_IndustrialWaste_StableType_12_Name As String         '安定型品目 12 品目
        Public Str_IndustrialWaste_StableType_12_Suu As String          '安定型品目 12 数量
        Public Bln_IndustrialWaste_ManagedType_11 As Boolean            '管理型品目 11 建設汚泥
        Public Str_IndustrialWaste_ManagedType_11_Suu As String         '管理型品目 11 建設汚泥 数量
        Public Bln_IndustrialWaste_ManagedType_12 As Boolean            '管理型品目 12 紙くず
        Public Str_IndustrialWaste_ManagedType_12_Suu As String         '管理型品目 12 紙くず 数量
        Public Bln_IndustrialWaste_ManagedType_13 As Boolean            '管理型品目 13 木くず
        Public Str_IndustrialWaste_ManagedType_13_Suu As String         '管理型品目 13 木くず 数量
        Public Bln_IndustrialWaste_ManagedType_14 As Boolean            '管理型品目 14 繊維くず
        Public Str_IndustrialWaste_ManagedType_14_Suu As String         '管理型品目 14 繊維くず 数量
        Public Bln_IndustrialWaste_ManagedType_15 As Boolean            '管理型品目 15 廃石膏ボード
        Public Str_IndustrialWaste_ManagedType_15_Suu As String         '管理型品目 15 廃石膏ボード 数量
        Public Bln_IndustrialWaste_ManagedType_16 As Boolean            '管理型品目 16 混合(管理型含む)
        Public Str_IndustrialWaste_ManagedType_16_Suu As String         '管理型品目 16 混合(管理型含む) 数量
        Public Bln_IndustrialWaste_ManagedType_17 As Boolean            '管理型品目 17 石綿含有産業廃棄物
        Public Str_IndustrialWaste_ManagedType_17_Suu As String         '管理型品目 17 石綿含有産業廃棄物 数量
        Public Bln_IndustrialWaste_ManagedType_18 As Boolean            '管理型品目 18 追加項目
        Public Str_IndustrialWaste_ManagedType_18_Name As String        '管理型品目 18 品目
        Public Str_IndustrialWaste_ManagedType_18_Suu As String         '管理型品目 18 数量
        Public Bln_IndustrialWaste_ManagedType_19 As Boolean            '管理型品目 19 追加項目
        Public Str_IndustrialWaste_ManagedType_19_Name As String        '管理型品目 19 品目
        Public Str_IndustrialWaste_ManagedType_19_Suu As String         '管理型品目 19 数量
        Public Bln_IndustrialWaste_ManagedType_20 As Boolean            '管理型品目 20 追加項目
        Public Str_IndustrialWaste_ManagedType_20_Name As String        '管理型品目 20 品目
        Public Str_IndustrialWaste_ManagedType_20_Suu As String         '管理型品目 20 数量
        Public Str_IndustrialWaste_ManagedType_Total_Suu As String      '数量 合計
        Public Bln_IndustrialWaste_ManagesSpecially_21 As Boolean       '特別管理産廃 21 廃石綿等
        Public Str_IndustrialWaste_ManagesSpecially_21_Suu As String    '特別管理産廃 21 廃石綿等 数量
        Public Bln_IndustrialWaste_ManagesSpecially_22 As Boolean       '特別管理産廃 22 追加項目
        Public Str_IndustrialWaste_ManagesSpecially_22_Name As String   '特別管理産廃 22 品目
        Public Str_IndustrialWaste_ManagesSpecially_22_Suu As String    '特別管理産廃 22 数量
        Public Bln_IndustrialWaste_ManagesSpecially_23 As Boolean       '特別管理産廃 23 追加項目
        Public Str_IndustrialWaste_ManagesSpecially_23_Name As String   '特別管理産廃 23 品目
        Public Str_IndustrialWaste_ManagesSpecially_23_Suu As String    '特別管理産廃 23 数量
        Public Bln_IndustrialWaste_ManagesSpecially_24 As Boolean       '特別管理産廃 24 追加項目
        Public Str_IndustrialWaste_ManagesSpecially_24_Name As String   '特別管理産廃 24 品目
        Public Str_IndustrialWaste_ManagesSpecially_24_Suu As String    '特別管理産廃 24 数量
        Public Bln_IndustrialWaste_ManagesSpecially_25 As Boolean       '特別管理産廃 25 追加項目
        Public Str_IndustrialWaste_ManagesSpecially_25_Name As String   '特別管理産廃 25 品目
        Public Str_IndustrialWaste_ManagesSpecially_25_Suu As String    '特別管理産廃 25 数量
        Public Bln_IndustrialWaste_ManagesSpecially_26 As Boolean       '特別管理産廃 26 追加項目
        Public Str_IndustrialWaste_ManagesSpecially_26_Name As String   '特別管理産廃 26 品目
        Public Str_IndustrialWaste_ManagesSpecially_26_Suu As String    '特別管理産廃 26 数量
        Public Bln_IndustrialWaste_Form_1 As Boolean                    '形状 1 固形型
        Public Bln_IndustrialWaste_Form_2 As Boolean                    '形状 2 泥状
        Public Bln_IndustrialWaste_Form_3 As Boolean                    '形状 3 液状
        Public Bln_IndustrialWaste_Form_4 As Boolean                    '形状 4 追加項目
        Public Str_IndustrialWaste_Form_4_Name As String                '形状 4 追加項目 名称
        Public Bln_IndustrialWaste_Form_5 As Boolean                    '形状 5 追加項目
        Public Str_IndustrialWaste_Form_5_Name As String                '形状 5 追加項目 名称
        Public Bln_IndustrialWaste_Form_6 As Boolean                    '形状 6 追加項目
        Public Str_IndustrialWaste_Form_6_Name As String                '形状 6 追加項目 名称
        Public Bln_IndustrialWaste_Form_7 As Boolean                    '形状 7 追加項目
        Public Str_IndustrialWaste_Form_7_Name As String                '形状 7 追加項目 名称
        Public Bln_IndustrialWaste_Nisugata_1 As Boolean                '荷姿 1 バラ
        Public Bln_IndustrialWaste_Nisugata_2 As Boolean                '荷姿 2 コンテナ
        Public Bln_IndustrialWaste_Nisugata_3 As Boolean                '荷姿 3 ドラム缶
        Public Bln_IndustrialWaste_Nisugata_4 As Boolean                '荷姿 4 袋
        Public Bln_IndustrialWaste_Nisugata_5 As Boolean                '荷姿 5 追加項目
        Public Str_IndustrialWaste_Nisugata_5_Name As String            '荷姿 5 追加項目 名称
        Public Bln_IndustrialWaste_Nisugata_6 As Boolean                '荷姿 6 追加項目
        Public Str_IndustrialWaste_Nisugata_6_Name As String            '荷姿 6 追加項目 名称
        Public Bln_IndustrialWaste_Nisugata_7 As Boolean                '荷姿 7 追加項目
        Public Str_IndustrialWaste_Nisugata_7_Name As String            '荷姿 7 追加項目 名称
        Public Bln_IntermediateTreatmentIndustrialWaste_Name_Syasen As Boolean '中間処理産業廃棄物の斜線
        Public Str_IntermediateTreatmentIndustrialWaste_Name As String  '管理票交付者及び管理票の交付番号
        Public Int_IntermediateTreatmentIndustrialWaste_No As Integer   '中間処理産業廃棄物 記載種類
        Public Str_PlaceFinalDisposal_Code As String                    '最終処分の場所 所在地№
        Public Str_PlaceFinalDisposal_Name As String                    '最終処分の場所 所在地/名称
        Public Int_PlaceFinalDisposal_No As Integer                     '最終処分の場所 記載種類
        Public Str_ConveyanceTrustee_1_Code As String                   '運搬受託者(1) №
        Public Str_ConveyanceTrustee_1_ZipCode As String                '運搬受託者(1) 郵便番号
        Public Str_ConveyanceTrustee_1_Address As String                '運搬受託者(1) 住所
        Public Str_ConveyanceTrustee_1_Name As String                   '運搬受託者(1) 氏名又は名称
        Public Str_ConveyanceTrustee_1_Tel As String                    '運搬受託者(1) 電話番号
        Public Int_ConveyanceTrustee_1_No As Integer                    '運搬受託者(1) 積替え・保管
        Public Str_ConveyanceTrustee_1_CarNo As String                  '運搬受託者(1) 収集運搬車両番号
        Public Str_ConveyanceTrustee_1_CarKind As String                '運搬受託者(1) 車種
        Public Str_ConveyanceTrustee_1_Name1 As String                  '運搬の受託(1) 会社名
        Public Str_ConveyanceTrustee_1_Name2 As String                  '運搬の受託(1) 運搬担当者名
        Public Date_ConveyanceTrustee_1_Day As Date                     '運搬の受託(1) 運搬終了年月日
        Public Bln_ConveyanceTrustee_2_Code_Syasen As Boolean           '運搬受託者(2)の斜線
        Public Str_ConveyanceTrustee_2_Code As String                   '運搬受託者(2) №
        Public Str_ConveyanceTrustee_2_ZipCode As String                '運搬受託者(2) 郵便番号
        Public Str_ConveyanceTrustee_2_Address As String                '運搬受託者(2) 住所
        Public Str_ConveyanceTrustee_2_Name As String                   '運搬受託者(2) 氏名又は名称
        Public Str_ConveyanceTrustee_2_Tel As String                    '運搬受託者(2) 電話番号
        Public Int_ConveyanceTrustee_2_No As Integer                    '運搬受託者(2) 積替え・保管
        Public Str_ConveyanceTrustee_2_CarNo As String                  '運搬受託者(2) 収集運搬車両番号
        Public Str_ConveyanceTrustee_2_CarKind As String                '運搬受託者(2) 車種
        Public Str_ConveyanceTrustee_2_Name1 As String                  '運搬の受託(2) 会社名
        Public Str_ConveyanceTrustee_2_Name2 As String                  '運搬の受託(2) 運搬担当者名
        Public Date_ConveyanceTrustee_2_Day As Date                     '運搬の受託(2) 運搬終了年月日
        Public Str_ConveyanceTrustee_Office_Code As String              '運搬先の事業場 №
        Public Str_ConveyanceTrustee_Office_ZipCode As String           '運搬先の事業場 郵便番号
        Public Str_ConveyanceTrustee_Office_Address As String           '運搬先の事業場 住所
        Public Str_ConveyanceTrustee_Office_Name As String              '運搬先の事業場 氏名又は名称
        Public Str_ConveyanceTrustee_Office_Tel As String               '運搬先の事業場 電話番号
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_1 As Boolean '中間処理 1 脱水
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_2 As Boolean '中間処理 2 焼却
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_3 As Boolean '中間処理 3 破砕
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_4 As Boolean '中間処理 4 追加項目
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_4_Name As String '中間処理 4 追加項目 名称
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_5 As Boolean '中間処理 5 追加項目
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_5_Name As String '中間処理 5 追加項目 名称
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_6 As Boolean '中間処理 6 追加項目
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_6_Name As String '中間処理 6 追加項目 名称
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_7 As Boolean '中間処理 7 追加項目
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_7_Name As String '中間処理 7 追加項目 名称
        Public Bln_ConveyanceTrustee_Office_IntermediateTreatment_8 As Boolean '中間処理 8 追加項目
        Public Str_ConveyanceTrustee_Office_IntermediateTreatment_8_Name As String '中間処理 8 追加項目 名称
        Public Bln_ConveyanceTrustee_Office_FinalDisposal_1 As Boolean  '最終処分 1 安定型
        Public Bln_ConveyanceTrustee_Office_FinalDisposal_2 As Boolean  '最終処分 2 管理型
        Public Bln_ConveyanceTrustee_Office_FinalDisposal_3 As Boolean  '最終処分 3 遮断型
        Public Str_DisposalTrustee_Code As String                       '処分受託者 №
        Public Str_DisposalTrustee_ZipCode As String                    '処分受託者 郵便番号
        Public Str_DisposalTrustee_Address As String                    '処分受託者 住所
        Public Str_DisposalTrustee_Name As String                       '処分受託者 氏名又は名称
        Public Str_DisposalTrustee_Tel As String                        '処分受託者 電話番号
        Public Bln_Transshipment_Syasen As Boolean                      '積替え又は保管の斜線
        Public Str_Transshipment_Code As String                         '積替え又は保管 所在地№
        Public Str_Transshipment_ZipCode As String                      '積替え又は保管 郵便番号
        Public Str_Transshipment_Address As String                      '積替え又は保管 所在地
        Public Str_Transshipment_Tel As String                          '積替え又は保管 電話番号
        Public Int_Transshipment_No As Integer                          '積替え又は保管 有価物拾集
        Public Str_Transshipment_Suu As String                          '積替え又は保管 実績数量
        Public Int_Transshipment_UnitNo As Integer                      '積替え又は保管 単位
        Public Str_CommissionOfDisposal_1_Name1 As String               '処分の受託(受領) 会社名
        Public Str_CommissionOfDisposal_1_Name2 As String               '処分の受託(受領) 担当者名
        Public Date_CommissionOfDisposal_1_Date As Date                 '処分の受託(受領) 受領日
        Public Str_CommissionOfDisposal_2_Name1 As String               '処分の受託(処分) 会社名
        Public Str_CommissionOfDisposal_2_Name2 As String               '処分の受託(処分) 担当者名
        Public Date_CommissionOfDisposal_2_Date As Date                 '処分の受託(処分) 処分終了日
        Public Date_ConveyanceTrustee_Office_FinalDisposal_Day As Date  '最終処分終了日
        Public Str_ConveyanceTrustee_Office_FinalDisposal_Name As String '最終処分終了日 確認者
        Public Str_ConveyanceTrustee_Office_FinalDisposal_Code As String '最終処分 所在地№
        Public Str_ConveyanceTrustee_Office_FinalDisposal_Address1 As String '最終処分 所在地
        Public Str_ConveyanceTrustee_Office_FinalDisposal_Address2 As String '最終処分 名称
        Public Str_Bikou_1 As String                                    '追加記載事項
        Public Str_Bikou_2 As String                                    '追加記載事項(2行目)
        Public Str_Bikou_3 As String                                    '追加記載事項(3行目)
        Public Str_Bikou_4 As String                                    '追加記載事項(4行目)
        Public Str_Bikou_5 As String                                    '追加記載事項(5行目)
        Public Str_Bikou_6 As String                                    '追加記載事項(6行目)
        Public Str_Bikou_7 As String                                    '追加記載事項(7行目)
        Public Str_Bikou_8 As String                                    '追加記載事項(8行目)
        Public Str_Bikou_9 As String                                    '追加記載事項(9行目)
        Public Str_Bikou_10 As String                                   '追加記載事項(10行目)
        Public Bln_CollationCheck_Date_B1_Syasen As Boolean             '照合確認 B1票の斜線
        Public Str_CollationCheck_Date_B1_Name As String                '照合確認 B1票 確認者
        Public Date_CollationCheck_Date_B1 As Date                      '照合確認 B1票
        Public Str_CollationCheck_Date_B2_Name As String                '照合確認 B2票 確認者
        Public Date_CollationCheck_Date_B2 As Date                      '照合確認 B2票
        Public Str_CollationCheck_Date_D_Name As String                 '照合確認 D票 確認者
        Public Date_CollationCheck_Date_D As Date                       '照合確認 D票
        Public Str_CollationCheck_Date_E_Name As String                 '照合確認 E票 確認者
        Public Date_CollationCheck_Date_E As Date                       '照合確認 E票
    End Class

    '**************************************************************
    '機能） 事務系一般廃棄物管理票（伝票種類 5）
    '**************************************************************
    Public Class NSDTbl_Manifest_ClericalWastes_Info
        Public Int_DenpyouKind As Integer                               '伝票種類（1～5、StrPub_Field_Name_DenpyouKind）
        Public Bln_DenpyouPrint As Boolean                              '印刷済
        Public Str_JisyaDenpyouNo As String                             '自社伝票№
        Public Date_GrantDay As Date                                    '作成日
        Public Str_DischargeEntrepreneur_Code As String                 '事業者№
        Public Str_DischargeEntrepreneur_ZipCode As String              '事業者 郵便番号
        Public Str_DischargeEntrepreneur_Address As String              '事業者 住所
        Public Str_Entrepreneur_Name As String                          '事業者名
        Public Str_DischargeEntrepreneur_TelNo As String                '事業者 電話番号
        Public Str_DischargeEntrepreneur_Place_Code As String           '排出場所№
        Public Str_DischargeEntrepreneur_Place_Address1 As String       '排出場所住所
        Public Str_DischargeEntrepreneur_Place_Address2 As String       '排出場所住所(2行目)
        Public Str_Office_Name As String                                '排出場所名称
        Public Str_Office_Name2 As String                               '排出場所名称(2行目)
        Public Str_Create_Code As String                                '伝票作成者 担当者№
        Public Str_Tantousya_Name As String                             '伝票作成者 氏名
        Public Str_Create_TelNo As String                               '伝票作成者 電話番号
        Public Str_Garbage_Quantity As String                           '1 生ごみ
        Public Str_TreeWaste_Quantity As String                         '2 木くず
        Public Str_GrassPruning_Quantity As String                      '3 刈草・剪定枝
        Public Str_Wastepaper_Quantity As String                        '4 紙くず
        Public Str_BulkyGarbage_Quantity As String                      '5 大型ごみ
        Public Str_06_Quantity As String                                '6 種類
        Public Str_06_Quantity_Value As String                          '6 量
        Public Str_07_Quantity As String                                '7 種類
        Public Str_07_Quantity_Value As String                          '7 量
        Public Str_Total_Quantity As String                             '全体量
        Public Int_Destination As Integer                               '搬入先
        Public Str_Destination_Name As String                           '搬入先 その他
        Public Str_Collection_Code As String                            '収集・運搬業者 業者№
        Public Str_Collection_ZipNo As String                           '収集・運搬業者 郵便番号
        Public Str_Collection_Addres As String                          '収集・運搬業者 住所
        Public Str_Collection_Name As String                            '収集・運搬業者 事業者名
        Public Str_Collection_LicenseNo As String                       '収集・運搬業者 許可番号
        Public Str_Collection_Driver As String                          '運転者名
        Public Str_Collection_DriverTelNo As String                     '運転者電話番号
        Public Str_Collection_CarNo As String                           '車両番号
        Public Int_Collection_CarStyle As Integer                       '車種
        Public Str_Car_Quantity As String                               '車両重量
        Public Str_Receipt_Seal As String                               '受領印(許可業者)
        Public Date_Receipt_MonthDay As Date                            '受領日
        Public Str_Disposal_Facility As String                          '処理施設
        Public Date_Disposal_Day As Date                                '処理日
        Public Str_SealOfApproval As String                             '検印(排出業者)
        Public Str_Total_Company As String                              '累計(社)
        Public Str_Total_Kg As String                                   '累計(Kg)
    End Class

    '**************************************************************
    '機能） 事業者・事業場台帳（Tbl_PBInfo）
    '**************************************************************
    Public Class NSDTbl_PBInfo_Info
        Public Str_Code As String                                       '事業者・事業場№
        Public Str_Name As String                                       '氏名又は名称
        Public Str_Name2 As String                                      '名称(2行目)
        Public Str_ZipCode As String                                    '郵便番号
        Public Str_Address1 As String                                   '住所
        Public Str_Address2 As String                                   '住所(2行目)
        Public Str_TelNo As String                                      '電話番号
        Public Str_TypeOfIndustry As String                             '業種
        Public Str_PlaceNo As String                                    '場所番号
        Public Str_LicenseNo As String                                  '許可番号
        Public Str_RegistrationNo As String                             '登録番号
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 担当者台帳（Tbl_Tantousya）
    '**************************************************************
    Public Class NSDTbl_Tantousya_Info
        Public Str_Code As String                                       '担当者№
        Public Str_Name As String                                       '氏名
        Public Str_Affiliation As String                                '所属
        Public Str_TelNo As String                                      '電話番号
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 名称台帳（Tbl_NA）
    '**************************************************************
    Public Class NSDTbl_NA_Info
        Public Str_Code As String                                       '名称№
        Public Str_Name As String                                       '名称
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 屋号台帳（Tbl_Yago1）
    '**************************************************************
    Public Class NSDTbl_Yago1_Info
        Public Str_Code As String                                       '屋号№
        Public Str_Name As String                                       '屋号
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 最終処分の場所・施設（排出場所）台帳（Tbl_MtUnloadingSite）
    '**************************************************************
    Public Class NSDTbl_MtUnloadingSite_Info
        Public Str_Code As String                                       '場所№
        Public Str_Name As String                                       '最終処分の場所・施設
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 主な処理の場所（排出場所）台帳（Tbl_MtFacility）
    '**************************************************************
    Public Class NSDTbl_MtFacility_Info
        Public Str_Code As String                                       '場所№
        Public Str_Name As String                                       '主な処理の場所
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 排出事業者（排出場所）台帳（Tbl_MtEmission）
    '**************************************************************
    Public Class NSDTbl_MtEmission_Info
        Public Str_Code As String                                       '排出事業者№
        Public Str_Name As String                                       '排出事業者
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 運搬業者（排出場所）台帳（Tbl_MtCollector）
    '**************************************************************
    Public Class NSDTbl_MtCollector_Info
        Public Str_Code As String                                       '運搬業者№
        Public Str_Name As String                                       '運搬業者
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 最終処分の場所・施設（積替場所）台帳（Tbl_MtTransshipment）
    '**************************************************************
    Public Class NSDTbl_MtTransshipment_Info
        Public Str_Code As String                                       '場所№
        Public Str_Name As String                                       '最終処分の場所・施設
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 運搬業者（積替場所）台帳（Tbl_MtTransshipmentCollector）
    '**************************************************************
    Public Class NSDTbl_MtTransshipmentCollector_Info
        Public Str_Code As String                                       '運搬業者№
        Public Str_Name As String                                       '運搬業者
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 発生項目台帳（Tbl_Disposal）
    '**************************************************************
    Public Class NSDTbl_Disposal_Info
        Public Str_Code As String                                       '発生項目№
        Public Str_Name As String                                       '発生項目
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 車両台帳（Tbl_Syaryou）
    '**************************************************************
    Public Class NSDTbl_Syaryou_Info
        Public Str_Code As String                                       '車両№
        Public Str_Name As String                                       '車両名
        Public Str_CarNo As String                                      '車両番号
        Public Str_CarKind As String                                    '車種
        Public Str_CarWeight As String                                  '車両重量
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 単位台帳（Tbl_Unit）
    '**************************************************************
    Public Class NSDTbl_Unit_Info
        Public Str_Code As String                                       '単位№
        Public Str_Name As String                                       '単位
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 荷姿台帳（Tbl_Nisugata）
    '**************************************************************
    Public Class NSDTbl_Nisugata_Info
        Public Str_Code As String                                       '荷姿№
        Public Str_Name As String                                       '荷姿
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 廃棄物の名称台帳（Tbl_HaikibutuName）
    '**************************************************************
    Public Class NSDTbl_HaikibutuName_Info
        Public Str_Code As String                                       '廃棄物の名称№
        Public Str_Name As String                                       '廃棄物の名称
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 有害物質台帳（Tbl_ToxicSubstance）
    '**************************************************************
    Public Class NSDTbl_ToxicSubstance_Info
        Public Str_Code As String                                       '有害物質№
        Public Str_Name As String                                       '有害物質等
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 処分方法台帳（Tbl_DisposalMethod）
    '**************************************************************
    Public Class NSDTbl_DisposalMethod_Info
        Public Str_Code As String                                       '処分方法№
        Public Str_Name As String                                       '処分方法
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 備考台帳（Tbl_Bikou）
    '**************************************************************
    Public Class NSDTbl_Bikou_Info
        Public Str_Code As String                                       '備考№
        Public Str_Name As String                                       '備考
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class

    '**************************************************************
    '機能） 種類台帳（Tbl_Kind）
    '**************************************************************
    Public Class NSDTbl_Kind_Info
        Public Str_Code As String                                       '種類№
        Public Str_Name As String                                       '種類
        Public Int_DataUseKind As Integer                               '使用区分（NSDDataFile.NSD_DATA_USE_KIND）
    End Class
End Class
