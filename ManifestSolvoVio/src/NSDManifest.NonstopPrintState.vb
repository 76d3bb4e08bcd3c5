' Holds enums and a small helper class for two A industrial-waste slips. For the continuous-form
' slip there are three enums: print-state indices, old and new slip styles, and print item
' numbers. The first and last of these both run from 0 to 167 and pair up position for position.
' For the transshipment slip, the constructor creates a printer-info helper and a slip-reading
' helper, sets up both under one class-name constant, and adds this slip's style number to the
' shared registry in Mdl_Common if it is not already there. The two folder properties read and
' write straight through those helpers, so they work only between construction and Dispose. Option
' Strict Off lets implicit narrowing conversions and late binding compile in this file.
Option Strict Off
Option Explicit On

Partial Public Class NSDManifest
    Implements System.ICloneable


#Region "構造体定義 - A:産廃 伝票"
    Partial Public Class NSDManifest_IndustrialWaste_A_Nonstop
        Implements IDisposable


        ''' <summary>
        ''' 印字状態列挙定数（ステートインデックス定数）
        ''' </summary>
        ''' <remarks></remarks>
        Public Enum NSD_IndustrialWaste_A_Nonstop_Data_PrintState_Index As Integer
            ''' <summary>交付情報</summary>
            Grant_Info
            ''' <summary>交付情報（年）</summary>
            Grant_Info_Year
            ''' <summary>交付情報（月）</summary>
            Grant_Info_Month
            ''' <summary>交付情報（日）</summary>
            Grant_Info_Day
            ''' <summary>交付情報（交付番号）</summary>
            Grant_Info_No
            ''' <summary>交付情報（参照番号）</summary>
            Grant_Info_ReferenceNo
            ''' <summary>交付情報（担当者）</summary>
            Grant_Info_Tantousya

            ''' <summary>事業者</summary>
            Entrepreneur_Info
            ''' <summary>事業者（事業者名）</summary>
            Entrepreneur_Name
            ''' <summary>事業者（郵便番号－－）</summary>
            Entrepreneur_ZipCode
            ''' <summary>事業者（電話番号）</summary>
            Entrepreneur_TelNo
            ''' <summary>事業者（住所１）</summary>
            Entrepreneur_Address1
            ''' <summary>事業者（住所２）</summary>
            Entrepreneur_Address2

            ''' <summary>事業場</summary>
            Office_Info
            ''' <summary>事業場（事業場）</summary>
            Office_Name
            ''' <summary>事業場（郵便番号－－）</summary>
            Office_ZipCode
            ''' <summary>事業場（電話番号）</summary>
            Office_TelNo
            ''' <summary>事業場（住所１）</summary>
            Office_Address1
            ''' <summary>事業場（住所２）</summary>
            Office_Address2

            ''' <summary>産廃情報</summary>
            IndustrialWaste_Info
            ''' <summary>産廃情報（（１）燃え殻--）</summary>
            IndustrialWaste_Kind_ALL_1
            ''' <summary>産廃情報（（１）燃え殻</summary>
            IndustrialWaste_Kind1_0100
            ''' <summary>産廃情報（（１）ばいじん</summary>
            IndustrialWaste_Kind1_0200
            ''' <summary>産廃情報（（１）鉱さい</summary>
            IndustrialWaste_Kind1_0300
            ''' <summary>産廃情報（（１）廃プラスチック類</summary>
            IndustrialWaste_Kind1_0400
            ''' <summary>産廃情報（（１）紙くず</summary>
            IndustrialWaste_Kind1_0500
            ''' <summary>産廃情報（（１）木くず</summary>
            IndustrialWaste_Kind1_0600
            ''' <summary>産廃情報（（１）繊維くず</summary>
            IndustrialWaste_Kind1_0700
            ''' <summary>産廃情報（（１）動植物性残さ</summary>
            IndustrialWaste_Kind1_0800
            ''' <summary>産廃情報（（１）動物系固形不要物</summary>
            IndustrialWaste_Kind1_0900
            ''' <summary>産廃情報（（１）ゴムくず</summary>
            IndustrialWaste_Kind1_1000
            ''' <summary>産廃情報（（１）金属くず</summary>
            IndustrialWaste_Kind1_1100
            ''' <summary>産廃情報（（１）ガラス・コンクリート・陶磁器くず</summary>
            IndustrialWaste_Kind1_1200
            ''' <summary>産廃情報（（１）鉱さい</summary>
            IndustrialWaste_Kind1_1300
            ''' <summary>産廃情報（（１）がれき類</summary>
            IndustrialWaste_Kind1_1400
            ''' <summary>産廃情報（（１）家畜ふん尿</summary>
            IndustrialWaste_Kind1_1500
            ''' <summary>産廃情報（（１）家畜の死体</summary>
            IndustrialWaste_Kind1_1600
            ''' <summary>産廃情報（（１）汚泥</summary>
            IndustrialWaste_Kind1_1700
            ''' <summary>産廃情報（（１）汚水処理施設より発生した汚泥</summary>
            IndustrialWaste_Kind1_1800
            ''' <summary>産廃情報（（１）処理水</summary>
            IndustrialWaste_Kind1_1900
            ''' <summary>産廃情報（（１）上記の産廃を処分するために処理したもの</summary>
            IndustrialWaste_Kind1_4000
            ''' <summary>産廃情報（（１）括弧スペース１</summary>
            IndustrialWaste_Kind1_Space1
            ''' <summary>産廃情報（（１）括弧スペース１個参照</summary>
            IndustrialWaste_Kind1_Space1_Name
            ''' <summary>産廃情報（（１）括弧スペース２</summary>
            IndustrialWaste_Kind1_Space2
            ''' <summary>産廃情報（（１）括弧スペース２個参照</summary>
            IndustrialWaste_Kind1_Space2_Name

            ''' <summary>産廃情報（（２）廃油--）</summary>
            IndustrialWaste_Kind_ALL_2
            ''' <summary>産廃情報（（２）廃油</summary>
            IndustrialWaste_Kind2_7000
            ''' <summary>産廃情報（（２）廃酸</summary>
            IndustrialWaste_Kind2_7010
            ''' <summary>産廃情報（（２）廃アルカリ</summary>
            IndustrialWaste_Kind2_7100
            ''' <summary>産廃情報（（２）廃PCB</summary>
            IndustrialWaste_Kind2_7110
            ''' <summary>産廃情報（（２）廃PCB</summary>
            IndustrialWaste_Kind2_7200
            ''' <summary>産廃情報（（２）廃石綿等</summary>
            IndustrialWaste_Kind2_7210
            ''' <summary>産廃情報（（２）廃タール</summary>
            IndustrialWaste_Kind2_7300
            ''' <summary>産廃情報（（２）紙くず</summary>
            IndustrialWaste_Kind2_7410
            ''' <summary>産廃情報（（２）木くず</summary>
            IndustrialWaste_Kind2_7421
            ''' <summary>産廃情報（（２）繊維くず</summary>
            IndustrialWaste_Kind2_7422
            ''' <summary>産廃情報（（２）動植物性残さ</summary>
            IndustrialWaste_Kind2_7423
            ''' <summary>産廃情報（（２）動物系固形不要物</summary>
            IndustrialWaste_Kind2_7424
            ''' <summary>産廃情報（（２）動物のふん尿</summary>
            IndustrialWaste_Kind2_7425
            ''' <summary>産廃情報（（２）動物の死体</summary>
            IndustrialWaste_Kind2_7426
            ''' <summary>産廃情報（（２）ゴムくず</summary>
            IndustrialWaste_Kind2_7427
            ''' <summary>産廃情報（（２）金属くず</summary>
            IndustrialWaste_Kind2_7428
            ''' <summary>産廃情報（（２）ガラスくず、コンクリートくず及び陶磁器くず</summary>
            IndustrialWaste_Kind2_7429
            ''' <summary>産廃情報（（２）がれき類</summary>
            IndustrialWaste_Kind2_7430
            ''' <summary>産廃情報（（２）括弧スペース１</summary>
            IndustrialWaste_Kind2_Space1
            ''' <summary>産廃情報（（２）括弧スペース１個参照</summary>
            IndustrialWaste_Kind2_Space1_Name
            ''' <summary>産廃情報（（２）括弧スペース２</summary>
            IndustrialWaste_Kind2_Space2
            ''' <summary>産廃情報（（２）括弧スペース２個参照</summary>
            IndustrialWaste_Kind2_Space2_Name
            ''' <summary>産廃情報（（２）括弧スペース１</summary>
            IndustrialWaste_Kind2_Space3
            ''' <summary>産廃情報（（２）括弧スペース１個参照</summary>
            IndustrialWaste_Kind2_Space3_Name
            ''' <summary>産廃情報（（２）括弧スペース２</summary>
            IndustrialWaste_Kind2_Space4
            ''' <summary>産廃情報（（２）括弧スペース２個参照</summary>
            IndustrialWaste_Kind2_Space4_Name

            ''' <summary>産廃情報（数量）</summary>
            IndustrialWaste_Suu1
            ''' <summary>産廃情報（数量）</summary>
            IndustrialWaste_Suu2

            ''' <summary>産廃情報（荷姿）</summary>
            IndustrialWaste_Nisugata1
            ''' <summary>産廃情報（荷姿）</summary>
            IndustrialWaste_Nisugata2

            ''' <summary>産廃情報（産廃名称・種類）</summary>
            IndustrialWaste_SangyouHaikibutu_Name
            ''' <summary>産廃情報（有害物質（車線））</summary>
            IndustrialWaste_YuugaiBussitu_Syasen
            ''' <summary>産廃情報（有害物質）</summary>
            IndustrialWaste_YuugaiBussitu1
            ''' <summary>産廃情報（有害物質）</summary>
            IndustrialWaste_YuugaiBussitu2
            ''' <summary>産廃情報（処分方法）</summary>
            IndustrialWaste_SyobunHouhou1
            ''' <summary>産廃情報（処分方法）</summary>
            IndustrialWaste_SyobunHouhou2

            ''' <summary>産廃情報（備考（車線））</summary>
            IndustrialWaste_Bikou_Syasen
            ''' <summary>産廃情報（備考）</summary>
            IndustrialWaste_Bikou1
            ''' <summary>産廃情報（備考）</summary>
            IndustrialWaste_Bikou2
            ''' <summary>産廃情報（備考）</summary>
            IndustrialWaste_Bikou3

            ''' <summary>産業廃棄物処分方法（中間処理産業廃棄物情報）</summary>
            IntermediateTreatmentIndustrialWaste_Info
            ''' <summary>産業廃棄物処分方法（中間処理産業廃棄物情報（１））</summary>
            IntermediateTreatmentIndustrialWaste_Check1
            ''' <summary>産業廃棄物処分方法（中間処理産業廃棄物情報（２））</summary>
            IntermediateTreatmentIndustrialWaste_Check2
            ''' <summary>産業廃棄物処分方法（中間処理産業廃棄物情報（車線））</summary>
            IntermediateTreatmentIndustrialWaste_Syasen
            ''' <summary>産業廃棄物処分方法（中間処理産業廃棄物名称１）</summary>
            IntermediateTreatmentIndustrialWaste_Name1
            ''' <summary>産業廃棄物処分方法（中間処理産業廃棄物名称２）</summary>
            IntermediateTreatmentIndustrialWaste_Name2

            ''' <summary>産業廃棄物処分方法（最終処分の場所情報）</summary>
            PlaceFinalDisposal_Info
            ''' <summary>産業廃棄物処分方法（最終処分の場所情報（１））</summary>
            PlaceFinalDisposal_Check1
            ''' <summary>産業廃棄物処分方法（最終処分の場所情報（２））</summary>
            PlaceFinalDisposal_Check2
            ''' <summary>産業廃棄物処分方法（最終処分の場所名）</summary>
            PlaceFinalDisposal_Name
            ''' <summary>産業廃棄物処分方法（最終処分の場所所在地）</summary>
            PlaceFinalDisposal_Address
            ''' <summary>産業廃棄物処分方法（最終処分の場所電話番号）</summary>
            PlaceFinalDisposal_Tel

            ''' <summary>運搬受託者</summary>
            ConveyanceTrustee_Info
            ''' <summary>運搬受託者（運搬受託者（車線））</summary>
            ConveyanceTrustee_Syasen
            ''' <summary>運搬受託者（運搬受託者）</summary>
            ConveyanceTrustee_Name
            ''' <summary>運搬受託者（運搬受託者（郵便番号－－）</summary>
            ConveyanceTrustee_ZipCode
            ''' <summary>運搬受託者（運搬受託者（電話番号）</summary>
            ConveyanceTrustee_Tel
            ''' <summary>運搬受託者（運搬受託者（住所１））</summary>
            ConveyanceTrustee_Address1
            ''' <summary>運搬受託者（運搬受託者（住所２））</summary>
            ConveyanceTrustee_Address2

            ''' <summary>運搬事業場</summary>
            ConveyanceTrustee_Office_Info
            ''' <summary>運搬事業場（運搬受託者（運搬事業場（車線））</summary>
            ConveyanceTrustee_Office_Syasen
            ''' <summary>運搬事業場（運搬受託者（運搬事業場）</summary>
            ConveyanceTrustee_Office_Name
            ''' <summary>運搬事業場（運搬受託者（運搬事業場（郵便番号－－）</summary>
            ConveyanceTrustee_Office_ZipCode
            ''' <summary>運搬事業場（運搬受託者（運搬事業場（電話番号）</summary>
            ConveyanceTrustee_Office_Tel
            ''' <summary>運搬事業場（運搬受託者（運搬事業場（住所１））</summary>
            ConveyanceTrustee_Office_Address1
            ''' <summary>運搬事業場（運搬受託者（運搬事業場（住所２））</summary>
            ConveyanceTrustee_Office_Address2

            ''' <summary>処分受託者</summary>
            DisposalTrustee_Info
            ''' <summary>処分受託者（処分受託者（車線））</summary>
            DisposalTrustee_Syasen
            ''' <summary>処分受託者（処分受託者）</summary>
            DisposalTrustee_Name
            ''' <summary>処分受託者（処分受託者（郵便番号－－）</summary>
            DisposalTrustee_ZipCode
            ''' <summary>処分受託者（処分受託者（電話番号）</summary>
            DisposalTrustee_Tel
            ''' <summary>処分受託者（処分受託者（住所１））</summary>
            DisposalTrustee_Address1
            ''' <summary>処分受託者（処分受託者（住所２））</summary>
            DisposalTrustee_Address2

            ''' <summary>処分受託者（積替場所）</summary>
            DisposalTrustee_Transshipment_Info
            ''' <summary>処分受託者（積替場所（車線））</summary>
            DisposalTrustee_Transshipment_Syasen
            ''' <summary>処分受託者（積替場所名称等）</summary>
            DisposalTrustee_Transshipment_Name
            ''' <summary>処分受託者（積替場所（郵便番号－－））</summary>
            DisposalTrustee_Transshipment_ZipCode
            ''' <summary>処分受託者（積替場所（電話番号））</summary>
            DisposalTrustee_Transshipment_Tel
            ''' <summary>処分受託者（積替場所（住所１））</summary>
            DisposalTrustee_Transshipment_Address1
            ''' <summary>処分受託者（積替場所（住所２））</summary>
            DisposalTrustee_Transshipment_Address2

            ''' <summary>運搬委託契約</summary>
            TrustOfConveyance_Info
            ''' <summary>運搬委託契約（処）</summary>
            TrustOfConveyance_Syasen
            ''' <summary>運搬委託契約（運搬受託者名１）</summary>
            TrustOfConveyance_Name1
            ''' <summary>運搬委託契約（運搬受託者名２（(株).担当営業所））</summary>
            TrustOfConveyance_Name2
            ''' <summary>運搬委託契約（委託期間（）)（年）</summary>
            TrustOfConveyance_Date_Year
            ''' <summary>運搬委託契約（委託期間（）)（月）</summary>
            TrustOfConveyance_Date_Month
            ''' <summary>運搬委託契約（委託期間（）)（日）</summary>
            TrustOfConveyance_Date_Day
            ''' <summary>運搬委託契約（契約回数（第　　回契約）)</summary>
            TrustOfConveyance_Suu

            ''' <summary>処分委託契約</summary>
            CommissionOfDisposal_Info
            ''' <summary>処分委託契約（処）</summary>
            CommissionOfDisposal_Syasen
            ''' <summary>処分委託契約（処分受託者名１）</summary>
            CommissionOfDisposal_Name1
            ''' <summary>処分委託契約（処分受託者名２（(株).担当営業所））</summary>
            CommissionOfDisposal_Name2
            ''' <summary>処分委託契約（委託期間（１年間）)（年）</summary>
            CommissionOfDisposal_Date1_Year
            ''' <summary>処分委託契約（委託期間（１年間）)（月）</summary>
            CommissionOfDisposal_Date1_Month
            ''' <summary>処分委託契約（委託期間（１年間）)（日）</summary>
            CommissionOfDisposal_Date1_Day
            ''' <summary>処分委託契約（委託期間（上記処分受託業者へ返還する期日）)（年）</summary>
            CommissionOfDisposal_Date2_Year
            ''' <summary>処分委託契約（委託期間（上記処分受託業者へ返還する期日）)（月）</summary>
            CommissionOfDisposal_Date2_Month
            ''' <summary>処分委託契約（委託期間（上記処分受託業者へ返還する期日）)（日）</summary>
            CommissionOfDisposal_Date2_Day

            ''' <summary>最終処分を行なった場所</summary>
            PlaceWhichPerformedFinalDisposal_Info
            ''' <summary>最終処分を行なった場所（最終処分を行なった場所名）</summary>
            PlaceWhichPerformedFinalDisposal_Name
            ''' <summary>最終処分を行なった場所（最終処分を行なった場所所在地）</summary>
            PlaceWhichPerformedFinalDisposal_Address
            ''' <summary>最終処分を行なった場所（最終処分を行なった場所ＴＥＬ）</summary>
            PlaceWhichPerformedFinalDisposal_Tel

            ''' <summary>照合確認</summary>
            CollationCheck_Info
            ''' <summary>照合確認（Ｂ（年））</summary>
            CollationCheck_Date_B_Year
            ''' <summary>照合確認（Ｂ（月））</summary>
            CollationCheck_Date_B_Month
            ''' <summary>照合確認（Ｂ（日））</summary>
            CollationCheck_Date_B_Day
            ''' <summary>照合確認（Ｄ（年））</summary>
            CollationCheck_Date_D_Year
            ''' <summary>照合確認（Ｄ（月））</summary>
            CollationCheck_Date_D_Month
            ''' <summary>照合確認（Ｄ（日））</summary>
            CollationCheck_Date_D_Day
            ''' <summary>照合確認（Ｅ（年））</summary>
            CollationCheck_Date_E_Year
            ''' <summary>照合確認（Ｅ（月））</summary>
            CollationCheck_Date_E_Month
            ''' <summary>照合確認（Ｅ（日））</summary>
            CollationCheck_Date_E_Day

            '' ######## 以下印字項目は、産廃８号様式Ａ・連続用紙[A.12/16]にのみ表示される
            ''' <summary>産業廃棄物処分方法（中間処理産業廃棄物情報（１）車線：中間処分終了確認）</summary>
            IntermediateTreatmentIndustrialWaste_Syasen2
            ''' <summary>産業廃棄物情報（種類（２）７４．石綿含有産業廃棄物）</summary>
            IndustrialWaste_Kind2_7440
            ''' <summary>産業廃棄物情報（種類（３）１．１</summary>
            IndustrialWaste_Kind3_1
            ''' <summary>産業廃棄物情報（種類（３）２．コンクリート固型化物</summary>
            IndustrialWaste_Kind3_2
            ''' <summary>産業廃棄物情報（種類（３）３．焼却灰</summary>
            IndustrialWaste_Kind3_3
            ''' <summary>産業廃棄物情報（種類（３）４．不燃物</summary>
            IndustrialWaste_Kind3_4
            ''' <summary>産業廃棄物情報（備考車線：混合物等を構成する区分）</summary>
            IndustrialWaste_Bikou_Syasen2
            ''' <summary>産業廃棄物情報（備考／種類（３））</summary>
            IndustrialWaste_Kind3_Bikou1
            ''' <summary>産業廃棄物情報（備考／種類（３））</summary>
            IndustrialWaste_Kind3_Bikou2
            ''' <summary>産業廃棄物情報（備考／種類（３））</summary>
            IndustrialWaste_Kind3_Bikou3

            ''' <summary>
            ''' StartIndex is set to 0, so it has the same value as Grant_Info, the first member.
            ''' Because two names map to 0, Enum.GetName or ToString on value 0 may return either
            ''' name, so code that needs one particular name should not depend on that conversion.
            ''' </summary>
            StartIndex = 0
            ''' <summary>
            ''' Counting the members above from Grant_Info = 0 gives IndustrialWaste_Kind3_Bikou3 =
            ''' 167. So MaxIndex is 167, and a loop From StartIndex To MaxIndex visits 168 states. A
            ''' state added after Kind3_Bikou3 needs MaxIndex moved onto it, or such loops will skip
            ''' it. A state inserted earlier shifts every later value by one.
            ''' </summary>
            MaxIndex = IndustrialWaste_Kind3_Bikou3
        End Enum

        ''' <summary>
        ''' スタイル列挙定数
        ''' </summary>
        ''' <remarks></remarks>
        Public Enum NSD_IndustrialWaste_A_Nonstop_Denpyou_Style As Integer
            ''' <summary>スタイル(旧)</summary>
            Style_Old
            ''' <summary>スタイル(新-R520301)</summary>
            Style_New
        End Enum

        ''' <summary>
        ''' 印字項目番号列挙定数（EntryItemsの並び順 = Init_ManifestIndustrialWaste_A_Nonstop_Data_Item のCase番号）
        ''' </summary>
        ''' <remarks>値は EntryItems の添字（0～167）。SetReadDataToPrintData はこの値で項目を選ぶ</remarks>
        Public Enum E_NO_NSDPrint_NonStop As Integer
            ''' <summary>
            ''' No member has an explicit value, so each one is one more than the one before,
            ''' starting at 0, and the numbers in the trailing comments just follow that count. Each
            ''' position pairs with the member at the same position in
            ''' NSD_IndustrialWaste_A_Nonstop_Data_PrintState_Index. For example, 19 is
            ''' _NS_IndustrialWaste_Kind here and IndustrialWaste_Info there. Inserting or removing
            ''' a member in one enum without the same change in the other misaligns every later
            ''' pair.
            ''' </summary>
            _NS_BaseInfo '0 交付情報
            ''' <summary>
            ''' Each date takes three consecutive items: year 1, month 2, day 3. The same three-item
            ''' pattern repeats at 130–132, 138–140, 141–143 and 149–157.
            ''' </summary>
            _NS_Date_GrantDay_Era '1 年
            _NS_Date_GrantDay_Mon '2 月
            _NS_Date_GrantDay_Day '3 日
            ''' <summary>
            ''' The issue number (4) and the reference number (5) are separate items, so each can be
            ''' printed or left out on its own.
            ''' </summary>
            _NS_GrantNo '4 交付番号
            _NS_ReferenceNo '5 整理番号
            _NS_Tantousya_Name '6 交付担当者
            ''' <summary>
            ''' Entry 7 opens the discharger block, 7–12. Blocks here start with a heading item
            ''' followed by its fields, matching the *_Info members of the print-state enum;
            ''' Entrepreneur_Info is also 7 there.
            ''' </summary>
            _NS_Entrepreneur_Buisyo '7 事業者(排出者)
            _NS_Entrepreneur_Name '8 名称
            _NS_Entrepreneur_ZipCode '9 郵便番号
            _NS_Entrepreneur_TelNo '10 電話番号
            _NS_Entrepreneur_Address1 '11 事業者住所(上段)
            _NS_Entrepreneur_Address2 '12 事業者住所(下段)
            ''' <summary>
            ''' Block 13–18 uses the same six-item layout as 7–12: heading, name, zip, phone, and
            ''' two address rows. Each field therefore sits at the same offset from its heading in
            ''' both blocks; for example, phone is heading + 3, giving 10 and 16.
            ''' </summary>
            _NS_Office_Buisyo '13 事業場(排出事業場)
            _NS_Office_Name '14 名称
            _NS_Office_ZipCode '15 郵便番号
            _NS_Office_TelNo '16 電話番号
            _NS_Office_Address1 '17 事業場所在地(上段)
            _NS_Office_Address2 '18 事業場所在地(下段)
            ''' <summary>
            ''' Entry 19 heads the waste block, which runs through entry 85: kinds, quantity,
            ''' packing, name, hazardous substances, disposal method and remarks.
            ''' </summary>
            _NS_IndustrialWaste_Kind '19 産業廃棄物
            ''' <summary>
            ''' Entry 20 stands for the ordinary-waste category as a whole. It is followed by 20
            ''' individual codes at 21–40 and then two free item/name pairs at 41–44.
            ''' </summary>
            _NS_IndustrialWaste_Kind_ALL_1 '20 種類(普通の産業廃棄物)
            _NS_IndustrialWaste_Kind1_0100 '21 0100 燃えがら
            _NS_IndustrialWaste_Kind1_0200 '22 0200 汚泥
            _NS_IndustrialWaste_Kind1_0300 '23 0300 廃油
            _NS_IndustrialWaste_Kind1_0400 '24 0400 廃酸
            ''' <summary>
            ''' Each value in 21–39 rises by one per code, so the code n×100 (n from 1 to 19) sits
            ''' at 20 + n. For example, 0100 is 21 and 1900 is 39. Code 4000 at 40 does not follow
            ''' that formula.
            ''' </summary>
            _NS_IndustrialWaste_Kind1_0500 '25 0500 廃アルカリ
            _NS_IndustrialWaste_Kind1_0600 '26 0600 廃プラスチック類
            _NS_IndustrialWaste_Kind1_0700 '27 0700 紙くず
            _NS_IndustrialWaste_Kind1_0800 '28 0800 木くず
            _NS_IndustrialWaste_Kind1_0900 '29 0900 繊維くず
            _NS_IndustrialWaste_Kind1_1000 '30 1000 動植物性残さ
            _NS_IndustrialWaste_Kind1_1100 '31 1100 ゴムくず
            _NS_IndustrialWaste_Kind1_1200 '32 1200 金属くず
            _NS_IndustrialWaste_Kind1_1300 '33 1300 ガラス・コンクリート・陶磁器くず
            _NS_IndustrialWaste_Kind1_1400 '34 1400 鉱さい
            _NS_IndustrialWaste_Kind1_1500 '35 1500 がれき類
            _NS_IndustrialWaste_Kind1_1600 '36 1600 家畜のふん尿
            _NS_IndustrialWaste_Kind1_1700 '37 1700 家畜の死体
            _NS_IndustrialWaste_Kind1_1800 '38 1800 ばいじん
            _NS_IndustrialWaste_Kind1_1900 '39 1900 13号廃棄物
            _NS_IndustrialWaste_Kind1_4000 '40 4000 動物系固形不要物
            ''' <summary>
            ''' Free entries come in pairs, with an item followed by its name at the next value
            ''' (41/42, 43/44). So a name's value is always its item's value plus one.
            ''' </summary>
            _NS_IndustrialWaste_Kind1_Space1 '41 普通の産業廃棄物の追加項目1
            _NS_IndustrialWaste_Kind1_Space1_Name '42 普通の産業廃棄物の追加項目1の名前
            _NS_IndustrialWaste_Kind1_Space2 '43 普通の産業廃棄物の追加項目2
            _NS_IndustrialWaste_Kind1_Space2_Name '44 普通の産業廃棄物の追加項目2の名前
            ''' <summary>
            ''' Entry 45 stands for the special-control category as a whole. Its codes run from 46
            ''' to 63 (18 entries), followed by four free item/name pairs at 64–71.
            ''' </summary>
            _NS_IndustrialWaste_Kind_ALL_2 '45 種類(特別管理産業廃棄物)
            _NS_IndustrialWaste_Kind2_7000 '46 7000 引火性廃油
            _NS_IndustrialWaste_Kind2_7010 '47 7010 引火性廃油(有害)
            _NS_IndustrialWaste_Kind2_7100 '48 7100 強酸
            _NS_IndustrialWaste_Kind2_7110 '49 7110 強酸(有害)
            ''' <summary>
            ''' Codes 7000–7430 are not evenly spaced, so their values cannot be worked out from the
            ''' code number. For example, 7200 is 50 and 7421 is 54 only because of their order in
            ''' the list.
            ''' </summary>
            _NS_IndustrialWaste_Kind2_7200 '50 7200 強アルカリ
            _NS_IndustrialWaste_Kind2_7210 '51 7210 強アルカリ(有害)
            _NS_IndustrialWaste_Kind2_7300 '52 7300 感染性廃棄物
            _NS_IndustrialWaste_Kind2_7410 '53 7410 PCB等
            _NS_IndustrialWaste_Kind2_7421 '54 7421 廃石綿等
            _NS_IndustrialWaste_Kind2_7422 '55 7422 指定下水汚泥
            _NS_IndustrialWaste_Kind2_7423 '56 7423 鉱さい(有害)
            _NS_IndustrialWaste_Kind2_7424 '57 7424 燃えがら(有害)
            _NS_IndustrialWaste_Kind2_7425 '58 7425 廃油(有害)
            _NS_IndustrialWaste_Kind2_7426 '59 7426 汚泥(有害)
            _NS_IndustrialWaste_Kind2_7427 '60 7427 廃酸(有害)
            _NS_IndustrialWaste_Kind2_7428 '61 7428 廃アルカリ(有害)
            _NS_IndustrialWaste_Kind2_7429 '62 7429 ばいじん(有害)
            _NS_IndustrialWaste_Kind2_7430 '63 7430 13号廃棄物(有害)
            _NS_IndustrialWaste_Kind2_Space1 '64 特別管理産業廃棄物の追加項目1
            _NS_IndustrialWaste_Kind2_Space1_Name '65 特別管理産業廃棄物の追加項目1の名前
            _NS_IndustrialWaste_Kind2_Space2 '66 特別管理産業廃棄物の追加項目2
            _NS_IndustrialWaste_Kind2_Space2_Name '67 特別管理産業廃棄物の追加項目2の名前
            ''' <summary>
            ''' The special-control category has four free pairs, where the ordinary one has two, so
            ''' its block is four items longer after the fixed codes.
            ''' </summary>
            _NS_IndustrialWaste_Kind2_Space3 '68 特別管理産業廃棄物の追加項目3
            _NS_IndustrialWaste_Kind2_Space3_Name '69 特別管理産業廃棄物の追加項目3の名前
            _NS_IndustrialWaste_Kind2_Space4 '70 特別管理産業廃棄物の追加項目4
            _NS_IndustrialWaste_Kind2_Space4_Name '71 特別管理産業廃棄物の追加項目4の名前
            ''' <summary>
            ''' From 72 to 85, upper and lower rows are consecutive pairs: quantity 72/73, packing
            ''' 74/75, hazardous substances 78/79 and disposal method 80/81. The remarks take three
            ''' rows, 83–85.
            ''' </summary>
            _NS_Kind_Suu1 '72 数量(及び単位)(上段)
            _NS_Kind_Suu2 '73 数量(及び単位)(下段)
            _NS_Kind_Nisugata1 '74 荷姿(上段)
            _NS_Kind_Nisugata2 '75 荷姿(下段)
            _NS_Kind_SangyouHaikibutu_Name '76 産業廃棄物の名称
            ''' <summary>
            ''' Each slash item (77 and 82) sits directly before the rows it belongs to, so a block
            ''' of rows is always its slash followed by its text.
            ''' </summary>
            _NS_Kind_YuugaiBussitu_Syasen '77 有害物質等の斜線
            _NS_Kind_YuugaiBussitu1 '78 有害物質等(上段)
            _NS_Kind_YuugaiBussitu2 '79 有害物質等(下段)
            _NS_Kind_SyobunHouhou1 '80 処分方法(上段)
            _NS_Kind_SyobunHouhou2 '81 処分方法(下段)
            _NS_Kind_Bikou_Syasen '82 備考・通信欄の斜線
            _NS_Kind_Bikou1 '83 備考・通信欄(上段)
            _NS_Kind_Bikou2 '84 備考・通信欄(中段)
            _NS_Kind_Bikou3 '85 備考・通信欄(下段)
            ''' <summary>
            ''' Block 86–91 is a heading, two checkbox items (87/88), a slash (89) and two name
            ''' lines. Block 92–97 uses the same two-checkbox pattern at 93/94, followed by name,
            ''' address and phone.
            ''' </summary>
            _NS_IntermediateTreatmentIndustrialWaste '86 中間処理産業廃棄物
            _NS_IntermediateTreatmentIndustrialWaste_Check1 '87 帳簿記載のとおり
            _NS_IntermediateTreatmentIndustrialWaste_Check2 '88 当欄記載のとおり
            _NS_IntermediateTreatmentIndustrialWaste_Syasen '89 斜線
            _NS_IntermediateTreatmentIndustrialWaste_Name1 '90 管理票交付者(処分委託者)の氏名又は名称
            _NS_IntermediateTreatmentIndustrialWaste_Name2 '91 管理票の交付番号(登録番号)
            _NS_PlaceFinalDisposal '92 最終処分の場所
            _NS_PlaceFinalDisposal_Check1 '93 委託契約書記載のとおり
            _NS_PlaceFinalDisposal_Check2 '94 当欄記載のとおり
            _NS_PlaceFinalDisposal_Name '95 名称
            _NS_PlaceFinalDisposal_Address '96 所在地
            _NS_PlaceFinalDisposal_Tel '97 電話番号
            ''' <summary>
            ''' The trustee blocks at 98, 105, 112 and 119 each take seven items: heading, slash,
            ''' name, zip, phone and two address rows. Their headings are exactly 7 apart, so each
            ''' field sits at a fixed offset from its heading. For example, phone is heading + 4,
            ''' giving 102, 109, 116 and 123.
            ''' </summary>
            _NS_ConveyanceTrustee '98 運搬受託者
            _NS_ConveyanceTrustee_Syasen '99 斜線
            _NS_ConveyanceTrustee_Name '100 名称
            _NS_ConveyanceTrustee_ZipCode '101 郵便番号
            _NS_ConveyanceTrustee_Tel '102 電話番号
            _NS_ConveyanceTrustee_Address1 '103 住所(上段)
            _NS_ConveyanceTrustee_Address2 '104 住所(下段)
            ''' <summary>
            ''' Because of the extra slash item, phone in this block is at heading + 4 (109),
            ''' whereas in the six-item blocks at 7 and 13 it is at heading + 3.
            ''' </summary>
            _NS_ConveyanceTrustee_Office '105 運搬先の事業場(処分事業場)
            _NS_ConveyanceTrustee_Office_Syasen '106 斜線
            _NS_ConveyanceTrustee_Office_Name '107 名称
            _NS_ConveyanceTrustee_Office_ZipCode '108 郵便番号
            _NS_ConveyanceTrustee_Office_Tel '109 電話番号
            _NS_ConveyanceTrustee_Office_Address1 '110 所在地(上段)
            _NS_ConveyanceTrustee_Office_Address2 '111 所在地(下段)
            _NS_DisposalTrustee '112 処分受託者
            _NS_DisposalTrustee_Syasen '113 斜線
            _NS_DisposalTrustee_Name '114 名称
            _NS_DisposalTrustee_ZipCode '115 郵便番号
            _NS_DisposalTrustee_Tel '116 電話番号
            _NS_DisposalTrustee_Address1 '117 住所(上段)
            _NS_DisposalTrustee_Address2 '118 住所(下段)
            _NS_DisposalTrustee_Transshipment '119 積替え又は保管
            _NS_DisposalTrustee_Transshipment_Syasen '120 斜線
            _NS_DisposalTrustee_Transshipment_Name '121 名称
            _NS_DisposalTrustee_Transshipment_ZipCode '122 郵便番号
            _NS_DisposalTrustee_Transshipment_Tel '123 電話番号
            _NS_DisposalTrustee_Transshipment_Address1 '124 所在地(上段)
            _NS_DisposalTrustee_Transshipment_Address2 '125 所在地(下段)
            ''' <summary>
            ''' Block 126–133 is a heading, a slash, two name lines, one three-item date (130–132)
            ''' and one quantity item (133).
            ''' </summary>
            _NS_TrustOfConveyance '126 運搬の受託
            _NS_TrustOfConveyance_Syasen '127 斜線
            _NS_TrustOfConveyance_Name1 '128 受託者の氏名
            _NS_TrustOfConveyance_Name2 '129 運搬担当者の氏名
            _NS_Date_TrustOfConveyance_Day_Era '130 運搬終了年
            _NS_Date_TrustOfConveyance_Day_Mon '131 運搬終了月
            _NS_Date_TrustOfConveyance_Day_Day '132 運搬終了日
            _NS_TrustOfConveyance_Suu '133 有価物拾集量
            ''' <summary>
            ''' The disposal-commission block 134–143 has the same heading, slash and two names as
            ''' 126–129, then two three-item dates (138–140 and 141–143) instead of a date and a
            ''' quantity.
            ''' </summary>
            _NS_CommissionOfDisposal '134 処分の委託
            _NS_CommissionOfDisposal_Syasen '135 斜線
            _NS_CommissionOfDisposal_Name1 '136 受託者の氏名
            _NS_CommissionOfDisposal_Name2 '137 処分担当者の氏名
            _NS_Date_CommissionOfDisposal_Day1_Era '138 処分終了年
            _NS_Date_CommissionOfDisposal_Day1_Mon '139 処分終了月
            _NS_Date_CommissionOfDisposal_Day1_Day '140 処分終了日
            _NS_Date_CommissionOfDisposal_Day2_Era '141 最終処分終了年
            _NS_Date_CommissionOfDisposal_Day2_Mon '142 最終処分終了月
            _NS_Date_CommissionOfDisposal_Day2_Day '143 最終処分終了日
            ''' <summary>
            ''' Entry 144 heads a four-item block with no separate slash item, unlike the seven-item
            ''' blocks 98–125.
            ''' </summary>
            _NS_PlaceWhichPerformedFinalDisposal_Syasen '144 最終処分を行った場所
            _NS_PlaceWhichPerformedFinalDisposal_Name '145 名称
            _NS_PlaceWhichPerformedFinalDisposal_Address '146 住所
            _NS_PlaceWhichPerformedFinalDisposal_Tel '147 電話番号
            ''' <summary>
            ''' Entry 148 is followed by three dates, for B2, D and E, each as year, month and day.
            ''' So the year of date k is at 149 + 3×(k−1), giving 149, 152 and 155.
            ''' </summary>
            _NS_CollationCheck '148 照合確認
            _NS_Date_CollationCheck_Day1_Era '149 B2票(年)
            _NS_Date_CollationCheck_Day1_Mon '150 B2票(月)
            _NS_Date_CollationCheck_Day1_Day '151 B2票(日)
            _NS_Date_CollationCheck_Day2_Era '152 D 票(年)
            _NS_Date_CollationCheck_Day2_Mon '153 D 票(月)
            _NS_Date_CollationCheck_Day2_Day '154 D 票(日)
            _NS_Date_CollationCheck_Day3_Era '155 E 票(年)
            _NS_Date_CollationCheck_Day3_Mon '156 E 票(月)
            _NS_Date_CollationCheck_Day3_Day '157 E 票(日)
            ''' <summary>
            ''' Entries 158–167 come after everything else, so values 0–157 do not depend on them.
            ''' Reordering within 158–167 changes only these ten values and their pairs in the
            ''' print-state enum.
            ''' </summary>
            _NS_IntermediateTreatmentIndustrialWaste_RowCount '158 中間処理産業廃棄物の斜線2
            _NS_IndustrialWaste_Kind2_7440 '159 7440 廃水銀等
            _NS_IndustrialWaste_Kind3_1 '160 水銀使用製品産業廃棄物
            _NS_IndustrialWaste_Kind3_2 '161 水銀含有ばいじん等
            _NS_IndustrialWaste_Kind3_3 '162 石綿含有産業廃棄物
            _NS_IndustrialWaste_Kind3_4 '163 特定産業廃棄物
            ''' <summary>
            ''' Entries 164–167 are a slash item followed by three rows, the same shape as remarks
            ''' 82–85.
            ''' </summary>
            _NS_Kind_Bikou_RowCount '164 備考・通信欄の斜線2
            _NS_Kind_Bikou1_RowCount '165 備考・通信欄(上段)
            _NS_Kind_Bikou2_RowCount '166 備考・通信欄(中段)
            ''' <summary>
            ''' Entry 167 is the last value and equals MaxIndex in the print-state enum, so both
            ''' enums have 168 positions.
            ''' </summary>
            _NS_Kind_Bikou3_RowCount '167 備考・通信欄(下段)
        End Enum
    End Class
#End Region

#Region "構造体定義 - A:産廃（積替）伝票"
    Partial Public Class NSDManifest_IndustrialWaste_A_Transshipment
        Implements IDisposable

        ''' <summary>マイネーム</summary>
        Private Const StrCstCls_MyName As String = "ManifestIndustrialWaste_A_Transshipment"

        ''' <summary>プリンタ情報クラス</summary>
        Private Cls_PrinterInfo As NSDClass.NSD_PrinterInfo

        ''' <summary>伝票読取構造体情報クラス</summary>
        Private Cls_DenpyoReadStructureInfo As NSDClass.NSD_DenpyoReadStructureInfo

        ''' <summary>
        '''　コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' The steps run in order: printer info, then the shared style entry, then the
            ' slip-reading structure. If one step throws, the later steps are skipped and
            ' the exception is passed on to the caller, so no half-built object is
            ' returned.
            Try
                '//初期処理

                If Cls_PrinterInfo Is Nothing Then
                    ' Neither field has an initializer, so both start as Nothing in a new instance
                    ' and this object is created on every construction.
                    Me.Cls_PrinterInfo = New NSDClass.NSD_PrinterInfo
                End If
                ' The same StrCstCls_MyName constant is passed here, to the style registry and to
                ' the reading structure, so all three are keyed by that one name. Renaming the
                ' constant changes the key in all three places. What the True argument does is up
                ' to NSD_PrinterInfo.
                Me.Cls_PrinterInfo.SetInfomation(StrCstCls_MyName, True)

                ' ClsPub_DenpyouStyleInfo belongs to Mdl_Common, so every instance sees the same
                ' registry. The check stops a second construction from adding style 3 again. It
                ' tests only the style number and not the name, so if any caller has already
                ' registered style 3, no entry is added under this class's name. Like its
                ' siblings (1, 2, 4) it registers its own slip number, 3 (積替).
                If Mdl_Common.ClsPub_DenpyouStyleInfo.IsStyleNo(CstIntPub_DStyle_ManifestIndustrialWaste_A_Transshipment) = False Then
                    ' The name and the style number are passed together in one call, so the
                    ' registry entry for style 3 carries this class's name only when this call
                    ' makes it.
                    Mdl_Common.ClsPub_DenpyouStyleInfo.AddItem(StrCstCls_MyName, CstIntPub_DStyle_ManifestIndustrialWaste_A_Transshipment, True)
                End If

                ' This is the same create-if-Nothing pattern as for the printer info, and it also
                ' runs on every new instance. It comes after the registry step, so if AddItem
                ' throws, this field stays Nothing.
                If Cls_DenpyoReadStructureInfo Is Nothing Then
                    Me.Cls_DenpyoReadStructureInfo = New NSDClass.NSD_DenpyoReadStructureInfo
                End If
                ' This receives the same name and flag as the printer info's SetInfomation, so
                ' both helpers are set up alike for this slip class.
                Me.Cls_DenpyoReadStructureInfo.SetInfomation(StrCstCls_MyName, True)

            Catch ex As System.Exception
                '例外らん
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' デストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Overridable Sub Dispose() Implements System.IDisposable.Dispose
            ' Dispose only drops the two references. It calls nothing on the objects and leaves
            ' the style 3 registration in place. After Dispose, both folder properties throw
            ' NullReferenceException, because their fields are Nothing.
            Try
                '//メモリの開放
                If Cls_PrinterInfo IsNot Nothing Then
                    ' Once both fields are Nothing, a second Dispose skips both branches and does
                    ' nothing. Any exception thrown between the steps is caught by the empty Catch
                    ' and is not passed on.
                    Cls_PrinterInfo = Nothing
                End If

                ' Neither field depends on the other, so the order in which the two are cleared
                ' does not change the result.
                If Cls_DenpyoReadStructureInfo IsNot Nothing Then
                    Cls_DenpyoReadStructureInfo = Nothing
                End If

            Catch ex As System.Exception
            End Try
        End Sub

        ''' <summary>
        ''' 電子帳票保存時の基底アドレス[プロパティ]
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>プリンタ情報</remarks>
        Public Property PrinterInformationFolder() As String
            Get
                ' This reads straight from the printer-info helper and keeps no local copy, so it
                ' returns whatever that object holds at the time of the call.
                Return Me.Cls_PrinterInfo.InformationFolder
            End Get
            Set(ByVal Value As String)
                ' The value is passed through unchanged, with no check here for Nothing or an
                ' empty string, so any rule on the folder path belongs to NSD_PrinterInfo.
                Me.Cls_PrinterInfo.InformationFolder = Value

            End Set
        End Property

        ''' <summary>
        ''' 電子帳票保存時の基底アドレス[プロパティ]
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>産廃　伝票読取用構造体情報</remarks>
        Public Property DenpyoReadStructureInfoInformationFolder() As String
            Get
                ' This forwards to StdInformationFolder on the reading-structure helper, a
                ' different member name from the printer helper's InformationFolder, even though
                ' both properties carry the same summary.
                Return Me.Cls_DenpyoReadStructureInfo.StdInformationFolder
            End Get
            Set(ByVal Value As String)
                ' This writes through the same way. The two folder properties go to different
                ' helper objects, so each one has to be set separately.
                Me.Cls_DenpyoReadStructureInfo.StdInformationFolder = Value

            End Set
        End Property

    End Class
#End Region


End Class
