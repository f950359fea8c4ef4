' Holds the fixed Japanese strings of the bulk registration tool: the tool name, the check-all and
' filter labels, and the messages shown to users.
Namespace 福祉用具貸与品情報
Public Class 一括登録ツールテキスト
    ''' <summary>
    ''' Also the default base name of the usage form's config file.
    ''' </summary>
    Public Const 一括登録ツール As String = "一括登録ツール"
    Public Const 福祉用具貸与品情報_一括登録ツール As String = "福祉用具貸与品情報 一括登録ツール"

    Public Const 全てのチェックを外す As String = "全てのチェックを外す"
    Public Const 全てにチェックをつける As String = "全てにチェックをつける"
    Public Const 全ての事業所 As String = "全ての事業所"
    Public Const 全ての種類 As String = "全ての種類"

    Public Const 上限取込が行われていません As String = "令和元年10月以降の上限一覧の取り込みが行われていません。あらかじめ「上限一覧取り込み」ボタンより「全国平均貸与価格及び貸与価格の上限一覧」の取り込みを行なってください。"
    Public Const 新価格全て登録済み As String = "すべての商品について、令和元年10月以降の新価格を登録済みです。"
    Public Const 上限価格以下の価格を設定 As String = "上限価格以下の価格を設定してください。"
    ''' <summary>
    ''' {0} and {1} in these messages are placeholders filled by String.Format.
    ''' </summary>
    Public Const 上限価格以下の価格を設定2 As String = "「{0}」には上限価格以下の価格を設定してください。"

    Public Const n行目_商品名 As String = "{0}行目 商品名「{1}」"
End Class
End Namespace
