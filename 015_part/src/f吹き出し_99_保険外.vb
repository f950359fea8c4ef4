''' <summary>
''' f吹き出し_99_保険外 の吹き出し画面。クラスのコードが使うコントロールだけを持つ。配置は m吹き出し_月間_配置 (f吹き出し_25_予防短期老健 に倣う)。
''' </summary>
Public Class f吹き出し_99_保険外
    Inherits Form

    ''' <summary>
    ''' The fields are built with their captions and sizes but no positions. The constructor passes
    ''' each one to 配置, so the only place that sets their placement is that call.
    ''' </summary>
    Friend WithEvents ToolTip1 As New ToolTip
    Friend WithEvents base背景 As New PictureBox
    Friend WithEvents btnCancel As New Button With {.Text = "キャンセル"}
    Friend WithEvents btnOK As New Button With {.Text = "OK"}
    Friend WithEvents btn削除 As New Button With {.Text = "削除"}
    Friend WithEvents chk時間重複 As New CheckBox With {.Text = "時間重複チェック"}
    Friend WithEvents dateカレンダー As New MyCalendar
    Friend WithEvents lblDuration As New Label With {.Width = 80}
    Friend WithEvents lblMsg As New Label
    Friend WithEvents lblサービス種類タイトル As New Label With {.Text = "保険外サービス"}
    Friend WithEvents lbl事業所名称 As New Label With {.Width = 260}
    Friend WithEvents lbl分類 As New Label With {.Width = 165}
    Friend WithEvents lbl単位数 As New Label
    ''' <summary>
    ''' The price and fee displays are My3Dパネル rather than labels, so they are sized through Size,
    ''' 80×20, instead of Width alone.
    ''' </summary>
    Friend WithEvents lbl単価 As New My3Dパネル With {.Size = New Size(80, 20)}
    Friend WithEvents lbl単価単位 As New Label With {.Width = 70}
    Friend WithEvents lbl提供者 As New Label With {.Width = 165}
    Friend WithEvents lbl料金 As New My3Dパネル With {.Size = New Size(80, 20)}
    Friend WithEvents lbl料金計算式 As New Label With {.Width = 330}
    Friend WithEvents num単価 As New MyNumeric With {.Width = 70}
    Friend WithEvents picタイトル As New PictureBox
    Friend WithEvents radio指定あり As New RadioButton With {.Text = "指定あり"}
    Friend WithEvents radio指定なし As New RadioButton With {.Text = "指定なし"}
    Friend WithEvents time終了時間 As New MyTime With {.Width = 50}
    Friend WithEvents time開始時間 As New MyTime With {.Width = 50}

    ''' <summary>
    ''' The nine fixed controls come first. The arrays that follow mix caption strings with
    ''' controls, and moving a control on the bubble means moving it inside these arrays, whose
    ''' order is the order 配置 receives.
    ''' </summary>
    Public Sub New()
        配置(Me, base背景, picタイトル, dateカレンダー, lblMsg, lbl単位数, btn削除, btnOK, btnCancel,
            {"名称", lbl事業所名称}, {lbl分類, lbl提供者}, {"時間指定", radio指定なし, radio指定あり},
            {"開始時間", time開始時間, "終了時間", time終了時間, lblDuration}, {chk時間重複},
            {"単価", lbl単価, num単価, lbl単価単位}, {"料金", lbl料金}, {lbl料金計算式})
    End Sub
End Class
