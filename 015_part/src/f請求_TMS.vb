' Builds the TMS sales screen in code. The top row holds the start-month list, a latest-only
' filter check box and three action buttons. Below it come a 20-high strip at y 40, a row of
' column captions at y 66, and the history list from y 86 down. All controls are declared
' WithEvents, but this class writes no handlers for them. Option Strict Off lets this file use
' late binding and implicit narrowing conversions.
Option Strict Off
Option Explicit On

''' <summary>
''' The TMS sales screen: the start month, the buttons that make and upload the sales data, the
''' totals strip (Panel1) and the column heads over the history list. c画面_TMS_アップロード fills it.
''' </summary>
Public Class f請求_TMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DropDownList allows only values already in the list, with no typed text.
    ''' </summary>
    Friend WithEvents cmb開始年月 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(80, 10), .Width = 140}
    Friend WithEvents CheckBox1 As New CheckBox With {.Text = "対象年月ごとに最新のみ表示", .Location = New Point(240, 12), .AutoSize = True}
    Friend WithEvents btn売上情報作成 As New Button With {.Text = "売上情報作成", .Location = New Point(520, 8), .Width = 130}
    Friend WithEvents btnアップロード売上 As New Button With {.Text = "売上情報アップロード", .Location = New Point(655, 8), .Width = 150}
    Friend WithEvents btnアップロード利用者職員 As New Button With {.Text = "利用者・職員アップロード", .Location = New Point(810, 8), .Width = 170}
    ''' <summary>
    ''' Panel1 spans y 40–60, the same band as lbl表示件数 at y 44.
    ''' </summary>
    Friend WithEvents Panel1 As New Panel With {.Location = New Point(0, 40), .Size = New Size(1000, 20)}
    Friend WithEvents lbl表示件数 As New Label With {.Location = New Point(10, 44), .AutoSize = True}
    ''' <summary>
    ''' Text captions sit at x 10, 110, 230 and 330. The money captions follow every 100 pixels from
    ''' 380 to 880, each 90 wide and right-aligned so they sit over right-aligned amounts; the last
    ''' ends at 970.
    ''' </summary>
    Friend WithEvents Label8 As New Label With {.Text = "対象年月", .Location = New Point(10, 66), .AutoSize = True}
    Friend WithEvents lbl一覧出力日時 As New Label With {.Text = "出力日時", .Location = New Point(110, 66), .AutoSize = True}
    Friend WithEvents lbl一覧実行結果 As New Label With {.Text = "実行結果", .Location = New Point(230, 66), .AutoSize = True}
    Friend WithEvents Label1 As New Label With {.Text = "人数", .Location = New Point(330, 66), .AutoSize = True}
    Friend WithEvents lbl費用総額 As New Label With {.Text = "費用総額", .Location = New Point(380, 66), .Width = 90, .TextAlign = ContentAlignment.MiddleRight}
    Friend WithEvents lbl国保連分 As New Label With {.Text = "国保連分", .Location = New Point(480, 66), .Width = 90, .TextAlign = ContentAlignment.MiddleRight}
    Friend WithEvents lbl利用者分 As New Label With {.Text = "利用者分", .Location = New Point(580, 66), .Width = 90, .TextAlign = ContentAlignment.MiddleRight}
    Friend WithEvents lbl介護保険分 As New Label With {.Text = "介護保険分", .Location = New Point(680, 66), .Width = 90, .TextAlign = ContentAlignment.MiddleRight}
    Friend WithEvents lbl保険外分 As New Label With {.Text = "保険外分", .Location = New Point(780, 66), .Width = 90, .TextAlign = ContentAlignment.MiddleRight}
    Friend WithEvents lblその他 As New Label With {.Text = "その他", .Location = New Point(880, 66), .Width = 90, .TextAlign = ContentAlignment.MiddleRight}
    ''' <summary>
    ''' 86 + 500 = 586, just inside the 590-high client area.
    ''' </summary>
    Friend WithEvents My一覧SelectListコントロール付き1 As New My一覧SelectListコントロール付き With {.Location = New Point(0, 86), .Size = New Size(1000, 500)}

    Public Sub New()
        Text = "TMS 売上情報" : ClientSize = New Size(1000, 590)
        Controls.AddRange({New Label With {.Text = "開始年月", .Location = New Point(10, 13), .AutoSize = True}, cmb開始年月, CheckBox1, btn売上情報作成, btnアップロード売上, btnアップロード利用者職員,
                           Panel1, lbl表示件数, Label8, lbl一覧出力日時, lbl一覧実行結果, Label1, lbl費用総額, lbl国保連分, lbl利用者分, lbl介護保険分, lbl保険外分, lblその他, My一覧SelectListコントロール付き1})
    End Sub
End Class
