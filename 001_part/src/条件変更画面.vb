''' <summary>
''' A filter dialog that fills its office and item-type combos from a Params object. On the close
''' button it writes the choices back into that same object, which the caller still holds. It also
''' sets 表示条件の変更を適用, so the caller can tell a confirmed close from any other close.
''' </summary>
Public Class 条件変更画面
    Dim p As Params

    ''' <summary>
    ''' The defaults mean no filter: an empty code and key, with the all-types and all-offices
    ''' labels.
    ''' </summary>
    Public Class Params
        Public 貸与品の種類コード As String = String.Empty
        Public PK事業者 As String = String.Empty
        Public 貸与品の種類名称 As String = 福祉用具貸与品情報.一括登録ツールテキスト.全ての種類
        Public 事業所名 As String = 福祉用具貸与品情報.一括登録ツールテキスト.全ての事業所
        Public 貸与品フルテキスト As String = String.Empty
        Public 表示条件の変更を適用 As Boolean = False
    End Class

    ''' <summary>
    ''' サービス事業者名はFKであり、PKとしては事業者番号が送られるため、画面は番号でコントロールする
    ''' </summary>
    Sub New(p As Params)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        福祉用具貸与品情報.cmb福祉用具Extension.サービス事業者データソース設定(cmb事業者)
        ' The data source is bound first, so the office is selected by its PK value.
        cmb事業者.SelectedValue = p.PK事業者
        cmb貸与品の種類.SelectedItem = p.貸与品フルテキスト

        Me.p = p
    End Sub

    Private Sub btn終了_Click(sender As Object, e As EventArgs) Handles btn終了.Click
        p.表示条件の変更を適用 = True
        p.貸与品の種類コード = 福祉用具貸与品情報.cmb福祉用具Extension.貸与品の種類コード生成(cmb貸与品の種類)
        p.貸与品の種類名称 = 福祉用具貸与品情報.cmb福祉用具Extension.貸与品の種類名称取得(cmb貸与品の種類)
        p.貸与品フルテキスト = Convert.ToString(cmb貸与品の種類.SelectedItem)
        p.PK事業者 = Convert.ToString(cmb事業者.SelectedValue)
        p.事業所名 = 福祉用具貸与品情報.cmb福祉用具Extension.事業所名称取得(cmb事業者)
        Me.Close()
    End Sub
End Class
