Imports System.IO
Imports _請求viewer
Imports Xunit

Public Class LoadTests
    ''' <summary>
    ''' 015's DDL differs from the database the viewer reads: it lacks these office columns, and its
    ''' certificate table has name columns that hide the resident's and the insurer's in the viewer's "Select *" join.
    ''' </summary>
    Private Const 事業所の種類 As String = "11_訪問介護 12_訪問入浴 13_訪問看護 14_訪問リハ 15_通所介護 16_通所リハ 21_短期生活 22_短期老健 23_短期医療 2A_短期医療院 31_療養指導 32_痴呆共同 33_特定施設 38_短期痴呆共同 51_老人福祉施設 52_老人保健施設 55_介護医療院 " &
        "61_介護予防訪問介護 62_介護予防訪問入浴 63_介護予防訪問看護 64_介護予防訪問リハ 65_介護予防通所介護 66_介護予防通所リハ 67_介護予防用具貸与 24_介護予防短期生活 25_介護予防短期老健 26_介護予防短期医療 2B_介護予防短期医療院 " &
        "34_介護予防療養指導 37_介護予防痴呆共同 35_介護予防特定施設 39_介護予防短期痴呆共同 71_夜間対応型訪問介護 72_地域密着通所介護 73_小規模多機能 74_地域密着通所介護 75_介護予防小規模多機能 99_保険外サービス " &
        "11_名称 12_名称 13_名称 14_名称 15_名称 16_名称 17_名称 21_名称 22_名称 23_名称 2A_短期医療院_名称 31_名称 32_名称 33_名称 51_老人福祉施設_名称 52_老人保健施設_名称 55_介護医療院_名称 " &
        "61_介護予防訪問介護_名称 62_介護予防訪問入浴_名称 63_介護予防訪問看護_名称 64_介護予防訪問リハ_名称 65_介護予防通所介護_名称 66_介護予防通所リハ_名称 67_介護予防用具貸与_名称 24_介護予防短期生活_名称 " &
        "25_介護予防短期老健_名称 26_介護予防短期医療_名称 2B_介護予防短期医療院_名称 34_介護予防療養指導_名称 37_介護予防痴呆共同_名称 35_介護予防特定施設_名称 71_夜間対応型訪問介護_名称 72_地域密着通所介護_名称 " &
        "73_小規模多機能_名称 74_介護予防地域密着通所介護_名称 75_介護予防小規模多機能_名称"

    <Fact>
    Public Sub Load_ResidentsAndOfficesFromTheDatabase()
        Dim hex姓 = String.Concat(Text.Encoding.UTF8.GetBytes("髙橋").Select(Function(b) b.ToString("X2")))
        Dim db = SqlStandIn.NewDatabase("VIEWER", SqlStandIn.DDL() & vbLf & "GO" & vbLf &
            String.Concat(事業所の種類.Split(" "c).Select(Function(c) "Alter Table [M_登録情報_サービス事業者] Add [種類" & c & "] nvarchar(100) NULL" & vbLf)) &
            String.Concat({"姓", "名", "姓_16進文字列", "名_16進文字列", "保険者名"}.Select(Function(c) "Alter Table [M_利用者情報_被保険者証] Drop Column [" & c & "]" & vbLf)) &
            "Insert Into [M_登録情報_保険者] ([保険者番号],[保険者名],[有効フラグ]) Values ('131016','千代田区','1')" & vbLf &
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_16進文字列],[姓_ﾌﾘｶﾞﾅ],[有効フラグ]) Values ('R1','高橋','一郎','" & hex姓 & "','ﾀｶﾊｼ','1')" & vbLf &
            "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[認定の有効期間_開始]) Values ('R1','131016','0000000001','2024-04-01')" & vbLf &
            "Insert Into [T_利用者情報_注意事項] ([FK_利用者],[分類],[年月日],[内容]) Values ('R1','主傷病','2024-05-01','脳梗塞')" & vbLf &
            "Insert Into [M_登録情報_サービス事業者] ([事業所番号],[名称],[有効フラグ],[種類51_老人福祉施設],[種類51_老人福祉施設_名称],[住所_都道府県],[住所_市区町村]) Values ('1310000001','特養A','1','1','特養A本館','東京都','千代田区')")
        Dim ini = Path.Combine(Path.GetTempPath(), db & ".ini")
        File.WriteAllText(ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & db & vbCrLf)
        fc.IniFc = New cIniFile(ini)

        Dim 利用者 As New cFC利用者情報データ
        利用者.Get主傷病From注意事項TBL()
        Dim r = 利用者.Get利用者情報("0000000001", "00131016", "202404", "202503")
        Assert.Equal("髙橋　一郎", r.利用者氏名)
        Assert.Equal("千代田区", r.保険者名)
        Assert.Equal("2024/04/01", r.有効期間_開始)
        Assert.Equal("脳梗塞", r.主傷病)

        Dim 事業所 As New cFC事業所データ
        事業所.LoadData()
        Dim j = cFC事業所データ.Get事業所情報From事業所AndサービスAnd識別番号("1310000001", "7183")
        Assert.Equal("特養A本館", j.サービス別名称)
        Assert.Equal("東京都千代田区", j.住所)
        Assert.Null(cFC事業所データ.Get事業所情報From事業所AndサービスAnd識別番号("1310000001", "7173").事業所番号)
    End Sub
End Class
