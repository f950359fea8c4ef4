''' <summary>
''' Holds database table names as string constants so that queries build their SQL from these names
''' instead of literals. They are grouped by feature: assessment check sheets 1 to 7, rehabilitation
''' and physician documents, daily work records, improvement reports with their lookup tables,
''' binary storage, and the R4 facility-use forms with their detail tables. FONT_M, a font face
''' name, sits alongside them.
''' </summary>
Module mAdo_Brivaria

    Public Const TBL_包括的自立支援プログラム_在宅 As String = "T_サービス計画_アセスメント_包括的自立支援_在宅医療の検討"
    Public Const TBL_包括的自立支援プログラム_ケアチェック表1 As String = "T_サービス計画_アセスメント_包括的自立支援_チェック1"
    Public Const TBL_包括的自立支援プログラム_ケアチェック表2 As String = "T_サービス計画_アセスメント_包括的自立支援_チェック2"
    Public Const TBL_包括的自立支援プログラム_ケアチェック表3 As String = "T_サービス計画_アセスメント_包括的自立支援_チェック3"
    Public Const TBL_包括的自立支援プログラム_ケアチェック表4 As String = "T_サービス計画_アセスメント_包括的自立支援_チェック4"
    Public Const TBL_包括的自立支援プログラム_ケアチェック表5 As String = "T_サービス計画_アセスメント_包括的自立支援_チェック5"
    Public Const TBL_包括的自立支援プログラム_ケアチェック表6 As String = "T_サービス計画_アセスメント_包括的自立支援_チェック6"
    Public Const TBL_包括的自立支援プログラム_ケアチェック表7 As String = "T_サービス計画_アセスメント_包括的自立支援_チェック7"

    Public Const TBL_リハビリテーション実施計画書 As String = "T_サービス計画_リハビリ実施計画書"
    Public Const TBL_主治医意見書 As String = "T_サービス計画_主治医意見書"
    Public Const TBL_FAX連絡票 As String = "T_日常業務_FAX連絡票"
    Public Const TBL_施設_排泄管理 As String = "T_日常業務_排泄記録"

    ''' <summary>
    ''' The 処理状態, 統計, フォロー_設定 and 発生場所 tables are read into memory by the reload routines in m改善報告,
    ''' so renaming one here changes which table those caches load.
    ''' </summary>
    Public Const TBL_改善報告 As String = "T_日常業務_改善報告"
    Public Const TBL_改善報告_フォロー As String = "T_日常業務_改善報告_フォロー"
    Public Const TBL_改善報告_処理状態 As String = "T_日常業務_改善報告_処理状態"
    Public Const TBL_改善報告_統計 As String = "T_日常業務_改善報告_統計"
    Public Const TBL_改善報告_フォロー_設定 As String = "T_日常業務_改善報告_フォロー_設定"
    Public Const TBL_改善報告_発生場所 As String = "T_日常業務_改善報告_発生場所"

    Public Const TBL_バイナリ管理 As String = "T_バイナリ"

    ''' <summary>
    ''' The R4 constants share the prefix T_施設利用管理_R4_ followed by the form number, and each detail
    ''' table extends its form's name with an underscore suffix.
    ''' </summary>
    Public Const TBL_R4_1_インテーク As String = "T_施設利用管理_R4_1_インテーク"
    Public Const TBL_R4_1_インテーク_緊急連絡先 As String = "T_施設利用管理_R4_1_インテーク_緊急連絡先"
    Public Const TBL_R4_1_インテーク_病歴 As String = "T_施設利用管理_R4_1_インテーク_病歴"
    Public Const TBL_R4_1_インテーク_介護サービス As String = "T_施設利用管理_R4_1_インテーク_介護サービス"
    Public Const TBL_R4_1_インテーク_一日の過ごし方 As String = "T_施設利用管理_R4_1_インテーク_一日の過ごし方"
    Public Const TBL_R4_1_インテーク_添付ファイル As String = "T_施設利用管理_R4_1_インテーク_添付ファイル"
    Public Const TBL_R4_1_インテーク_同居家族 As String = "T_施設利用管理_R4_1_インテーク_同居家族"
    Public Const TBL_R4_2_適正アセスメント As String = "T_施設利用管理_R4_2_適正アセスメント"
    Public Const TBL_R4_3_専門職コメント As String = "T_施設利用管理_R4_3_専門職コメント"
    Public Const TBL_R4_3_専門職コメント行 As String = "T_施設利用管理_R4_3_専門職コメント行"
    Public Const TBL_R4_4_判定会議 As String = "T_施設利用管理_R4_4_判定会議"
    Public Const TBL_R4_4_判定会議_出席者 As String = "T_施設利用管理_R4_4_判定会議_出席者"
    Public Const TBL_R4_5_暫定ケアプラン As String = "T_施設利用管理_R4_5_暫定ケアプラン"
    Public Const TBL_R4_5_暫定ケアプラン_内容 As String = "T_施設利用管理_R4_5_暫定ケアプラン_内容"
    Public Const TBL_R4_6_ICFアセスメント As String = "T_施設利用管理_R4_6_ICFアセスメント"
    Public Const TBL_R4_7_総合計画書1 As String = "T_施設利用管理_R4_7_総合計画書1"
    Public Const TBL_R4_8_総合計画書2 As String = "T_施設利用管理_R4_8_総合計画書2"
    Public Const TBL_R4_8_総合計画書2_内容 As String = "T_施設利用管理_R4_8_総合計画書2_内容"
    Public Const TBL_R4_9_週間サービス計画 As String = "T_施設利用管理_R4_9_週間サービス計画"
    Public Const TBL_R4_9_週間サービス計画_詳細 As String = "T_施設利用管理_R4_9_週間サービス計画_詳細"
    Public Const TBL_R4_12_見直し判定 As String = "T_施設利用管理_R4_12_見直し判定"

    Public Const TBL_入浴記録 As String = "T_日常業務_入浴記録"

    ''' <summary>
    ''' A font face name rather than a table, though it is kept in this module.
    ''' </summary>
    Public Const FONT_M As String = "ＭＳ 明朝"

End Module
