' Holds the display strings and titles for the bulk registration screens, where {0} and {1} are
' String.Format slots.
Namespace 保険外サービス
Public Class 一括登録ツールテキスト
    Public Const 一括登録ツール As String = "一括登録ツール_保険外サービス"
    Public Const 保険外サービス_一括登録ツール As String = "保険外サービス 新金額一括登録ツール（{0}）"

    Public Const 全てのチェックを外す As String = "全てのチェックを外す"
    Public Const 全てにチェックをつける As String = "全てにチェックをつける"
    Public Const 日割単価を表示する As String = "日割単価を表示する"

    Public Const 全ての課金単位 As String = "全ての課金単位"

    Public Const 保険外サービスすべて登録済み As String = "すべての保険外サービスについて、令和元年10月以降の新しい金額を登録済みです。{0}画面を終了します。"
    Public Const 保険外サービスすべて登録済み_サービス別 As String = "「{0}」はすべて令和元年10月以降の新しい金額を登録済みです。{1}画面を終了します。"
    ''' <summary>
    ''' Takes the grid row number as {0} and the 課金名称 as {1}, like n行目_課金名称.
    ''' </summary>
    Public Const 楽観ロック As String = "{0}行目 課金名称「{1}」は編集中に他のユーザーによって追加されたため、更新をスキップしました。"

    Public Const n行目_課金名称 As String = "{0}行目 課金名称「{1}」"

End Class
End Namespace
