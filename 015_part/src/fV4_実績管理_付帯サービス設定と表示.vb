''' <summary>
''' fV4_実績管理_付帯サービス設定と表示 の画面（付帯サービスの設定と表示）：コントローラのコードが使うコントロールだけを持つ。
''' 上段に種類・頁・年月のコントロール、中段に一括設定と合計、その下に付帯サービスの列コンボ、下段に一覧。
''' 列 N（1～6）のコンボ・一括設定ボタン・件数・金額は同じ横位置に並ぶ。
''' </summary>
Public Class fV4_実績管理_付帯サービス設定と表示
    Inherits Form

    Friend WithEvents MyBtn居宅 As New MyButton With {._My文字列 = "居宅"}
    Friend WithEvents MyBtn予防 As New MyButton With {._My文字列 = "予防"}
    Friend WithEvents btn訪問介護11 As New MyButton With {._My文字列 = "訪問介護"}
    Friend WithEvents btn訪問入浴12 As New MyButton With {._My文字列 = "訪問入浴"}
    Friend WithEvents btn訪問看護13 As New MyButton With {._My文字列 = "訪問看護"}
    Friend WithEvents btn訪問リハ14 As New MyButton With {._My文字列 = "訪問リハ"}
    Friend WithEvents btn通所介護15 As New MyButton With {._My文字列 = "通所介護"}
    Friend WithEvents btn通所リハ16 As New MyButton With {._My文字列 = "通所リハ"}
    Friend WithEvents btn福祉用具17 As New MyButton With {._My文字列 = "福祉用具"}
    Friend WithEvents btn療養管理31 As New MyButton With {._My文字列 = "療養管理"}
    Friend WithEvents btn認知通所72 As New MyButton With {._My文字列 = "認知通所"}
    Friend WithEvents btn夜間訪問71 As New MyButton With {._My文字列 = "夜間訪問"}
    ''' <summary>
    ''' Unlike the other kind buttons, this one has no caption set.
    ''' </summary>
    Friend WithEvents btn種類_99 As New MyButton
    Friend WithEvents btn日付別設定_全利用者 As New MyButton With {._My文字列 = "日付別設定（全利用者）"}
    Friend WithEvents btn利用者別設定_基準年月 As New MyButton With {._My文字列 = "利用者別設定（基準年月）"}
    Friend WithEvents btn月別表示_日付毎 As New MyButton With {._My文字列 = "月別表示（日付毎）"}
    Friend WithEvents btn月別表示_利用者毎 As New MyButton With {._My文字列 = "月別表示（利用者毎）"}
    Friend WithEvents btn保存 As New Button With {.Text = "保存"}
    Friend WithEvents btn印刷 As New Button With {.Text = "印刷"}
    Friend WithEvents date対象年月日 As New MyDate
    Friend WithEvents cmb基準年月 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents cmb分類 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents lbl対象日 As New Label With {.Text = "対象日"}
    Friend WithEvents lbl基準年月 As New Label With {.Text = "基準年月"}
    Friend WithEvents lbl年月_タイトル_年号 As New Label
    Friend WithEvents lbl年月_年 As New Label
    Friend WithEvents lbl年月_タイトル_年 As New Label With {.Text = "年"}
    Friend WithEvents lbl年月_月 As New Label
    Friend WithEvents lbl年月_タイトル_月 As New Label With {.Text = "月"}
    Friend WithEvents lbl年月_日 As New Label
    Friend WithEvents lbl年月_タイトル_日 As New Label With {.Text = "日"}
    Friend WithEvents lbl年月_曜日 As New Label
    Friend WithEvents lbl姓_かな As New Label
    Friend WithEvents lbl名_かな As New Label
    Friend WithEvents lbl姓 As New Label
    Friend WithEvents lbl名 As New Label
    Friend WithEvents lbl画面別_対象XX合計 As New Label
    Friend WithEvents lbl表示件数 As New Label
    Friend WithEvents lbl利用者名_月日 As New Label With {.Text = "利用者名"}
    Friend WithEvents lbl開始時間 As New Label With {.Text = "開始時間"}
    Friend WithEvents lbl介護保険サービス名称 As New Label With {.Text = "介護保険サービス名称"}
    Friend WithEvents zBase一括設定 As New Panel
    Friend WithEvents radio一括設定 As New RadioButton With {.Text = "一括設定", .Checked = True}
    Friend WithEvents radio一括解除 As New RadioButton With {.Text = "一括解除"}
    Friend WithEvents btn一括設定1 As New Button With {.Text = "一括設定"}
    Friend WithEvents btn一括設定2 As New Button With {.Text = "一括設定"}
    Friend WithEvents btn一括設定3 As New Button With {.Text = "一括設定"}
    Friend WithEvents btn一括設定4 As New Button With {.Text = "一括設定"}
    Friend WithEvents btn一括設定5 As New Button With {.Text = "一括設定"}
    Friend WithEvents btn一括設定6 As New Button With {.Text = "一括設定"}
    Friend WithEvents zBase合計 As New Panel
    ''' <summary>列 1～6 の件数</summary>
    Friend WithEvents Label1, Label3, Label6, Label10, Label11, Label14 As New Label
    ''' <summary>列 1～6 の金額</summary>
    Friend WithEvents Label23, Label22, Label21, Label18, Label16, Label15 As New Label
    ''' <summary>
    ''' With As New, each of the six names gets its own ComboBox, not one shared instance.
    ''' </summary>
    Friend WithEvents cmb付帯サービス1, cmb付帯サービス2, cmb付帯サービス3, cmb付帯サービス4, cmb付帯サービス5, cmb付帯サービス6 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    ''' <summary>
    ''' The list fills the bottom of the form, under the column header panel.
    ''' </summary>
    Friend WithEvents My一覧SelectList1 As New My一覧SelectList_付帯ボタン
    Friend WithEvents ToolTip1 As New ToolTip

    Public Sub New()
        ClientSize = New Size(1020, 667)
        Dim i As Integer = 0
        ' 38 controls are placed on a grid six columns wide, in this order.
        For Each c As Control In New Control() {MyBtn居宅, MyBtn予防, btn訪問介護11, btn訪問入浴12, btn訪問看護13, btn訪問リハ14, btn通所介護15, btn通所リハ16, btn福祉用具17, btn療養管理31, btn認知通所72, btn夜間訪問71, btn種類_99,
                btn日付別設定_全利用者, btn利用者別設定_基準年月, btn月別表示_日付毎, btn月別表示_利用者毎, btn保存, btn印刷, date対象年月日, cmb基準年月, cmb分類, lbl対象日, lbl基準年月,
                lbl年月_タイトル_年号, lbl年月_年, lbl年月_タイトル_年, lbl年月_月, lbl年月_タイトル_月, lbl年月_日, lbl年月_タイトル_日, lbl年月_曜日, lbl姓_かな, lbl名_かな, lbl姓, lbl名, lbl画面別_対象XX合計, lbl表示件数}
            ' Index i goes to column i Mod 6 and row i \ 6; e.g. btn日付別設定_全利用者 is i = 13, at (8 +
            ' 168, 8 + 48) = (176, 56). The last, i = 37, sits at y 152 and ends at 174, above the
            ' panel at 200.
            c.SetBounds(8 + (i Mod 6) * 168, 8 + (i \ 6) * 24, 164, 22)
            Controls.Add(c)
            i += 1
        Next
        ' Both panels span the full width, stacked under the grid: 一括設定 at 200 and 合計 at 228.
        zBase一括設定.SetBounds(0, 200, 1020, 26)
        zBase合計.SetBounds(0, 228, 1020, 44)
        ' The two radios share this panel, so they exclude each other and not other radios on the
        ' form.
        radio一括設定.SetBounds(8, 2, 90, 22)
        radio一括解除.SetBounds(100, 2, 90, 22)
        zBase一括設定.Controls.AddRange({radio一括設定, radio一括解除})
        ' Index i of these four arrays is column i + 1, matching the declared order of the labels,
        ' buttons and combos.
        Dim 件数() As Label = {Label1, Label3, Label6, Label10, Label11, Label14}
        Dim 金額() As Label = {Label23, Label22, Label21, Label18, Label16, Label15}
        Dim 一括() As Button = {btn一括設定1, btn一括設定2, btn一括設定3, btn一括設定4, btn一括設定5, btn一括設定6}
        Dim 列() As ComboBox = {cmb付帯サービス1, cmb付帯サービス2, cmb付帯サービス3, cmb付帯サービス4, cmb付帯サービス5, cmb付帯サービス6}
        ' 列のコンボは左端 0 のパネルに入れる（コントローラは コンボの Left + Parent.Left を一覧の列の位置にする）
        Dim 列見出し As New Panel With {.Bounds = New Rectangle(0, 274, 1020, 26)}
        For i = 0 To 5
            ' Column N starts at 400 + (N − 1) × 100, e.g. column 3 at 600, and is 96 wide.
            Dim x As Integer = 400 + i * 100
            一括(i).SetBounds(x, 2, 96, 22)
            件数(i).SetBounds(x, 2, 96, 20)
            金額(i).SetBounds(x, 22, 96, 20)
            列(i).SetBounds(x, 2, 96, 22)
            ' Each control of a column goes into its own panel, so one x gives all four the same
            ' horizontal place.
            zBase一括設定.Controls.Add(一括(i))
            zBase合計.Controls.AddRange({件数(i), 金額(i)})
            列見出し.Controls.Add(列(i))
        Next
        ' The row headers fill 8 to 390 in the header panel, just left of column 1 at 400.
        lbl利用者名_月日.SetBounds(8, 4, 120, 20)
        lbl開始時間.SetBounds(130, 4, 120, 20)
        lbl介護保険サービス名称.SetBounds(250, 4, 140, 20)
        列見出し.Controls.AddRange({lbl利用者名_月日, lbl開始時間, lbl介護保険サービス名称})
        ' The list starts at 302, just under the header panel that ends at 300.
        My一覧SelectList1.SetBounds(8, 302, 1004, 358)
        Controls.AddRange({zBase一括設定, zBase合計, 列見出し, My一覧SelectList1})
    End Sub
End Class
