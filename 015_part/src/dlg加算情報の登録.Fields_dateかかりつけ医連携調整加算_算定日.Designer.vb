Partial Class dlg加算情報の登録
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents dateかかりつけ医連携調整加算_算定日 As MyDate
    Friend WithEvents grp配置医師緊急時対応加算 As System.Windows.Forms.GroupBox
    Friend WithEvents txt配置医師緊急時対応加算_深夜 As System.Windows.Forms.TextBox
    Friend WithEvents txt配置医師緊急時対応加算_早朝夜間 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents grp褥瘡マネジメント加算 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txt褥瘡マネジメント加算 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents grp看取り介護加算_摘要 As System.Windows.Forms.GroupBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txt看取り介護加算_摘要 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents rb看取り介護加算Ⅱ As System.Windows.Forms.RadioButton
    Friend WithEvents rb看取り介護加算Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents grp入居継続支援加算Andサービス提供体制強化加算 As System.Windows.Forms.GroupBox
    Friend WithEvents My同時算定不可加算_入居継続支援Orサービス提供体制強化 As My同時算定不可加算_入居継続支援Orサービス提供体制強化
    Friend WithEvents rb入所前後訪問指導加算Ⅱ As System.Windows.Forms.RadioButton
    Friend WithEvents rb入所前後訪問指導加算Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents Label36_入所前後 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents grp退所前訪問指導加算 As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents date退所前訪問指導加算_算定日2 As MyDate
    Friend WithEvents btn退所前訪問指導加算_クリア As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents date退所前訪問指導加算_算定日1 As MyDate
    Friend WithEvents grp退所後訪問指導加算 As System.Windows.Forms.GroupBox
    Friend WithEvents btn退所後訪問指導加算_クリア As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents date退所後訪問指導加算_算定日 As MyDate
    Friend WithEvents grp退所時指導加算 As System.Windows.Forms.GroupBox
    Friend WithEvents btn退所時指導加算_クリア As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents date退所時指導加算_算定日 As MyDate
End Class
