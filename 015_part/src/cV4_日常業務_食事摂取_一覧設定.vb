Public Class cV4_日常業務_食事摂取_一覧設定
    Inherits c画面_簡易(Of fV4_日常業務_食事摂取_一覧設定)
    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
        AddHandler クライアントForm.btn利用者別設定.Click, Sub() Run.DispatchPage(Run.MajorNo, Run.MinorNo, 1)
    End Sub

    ''' <summary>A row of the meal entry sheet; the list sorts by フリガナ.</summary>
    Public Class c日常業務_食事摂取_記入用紙表示用
        Public フリガナ As String
    End Class

    ''' <summary>The amount an empty amount button takes when first clicked (keys of cデータ_食事摂取's lists).</summary>
    Public Shared 食事摂取_デフォルト値_食事_主食, 食事摂取_デフォルト値_食事_副食, 食事摂取_デフォルト値_食事_汁物, 食事摂取_デフォルト値_食事_お茶類 As String
    Public Shared 食事摂取_デフォルト値_おやつ_おやつ, 食事摂取_デフォルト値_おやつ_飲み物 As String

    ''' <summary>Sets the defaults: a whole portion (10 割) of each food, and no amount chosen for the drinks.</summary>
    Public Shared Sub Init食事摂取_デフォルト値()
        食事摂取_デフォルト値_食事_主食 = cデータ_食事摂取.ComboData_食事_主食(0).内部キー
        食事摂取_デフォルト値_食事_副食 = cデータ_食事摂取.ComboData_食事_副食(0).内部キー
        食事摂取_デフォルト値_食事_汁物 = cデータ_食事摂取.ComboData_食事_汁物(0).内部キー
        食事摂取_デフォルト値_おやつ_おやつ = cデータ_食事摂取.ComboData_おやつ_おやつ(0).内部キー
        食事摂取_デフォルト値_食事_お茶類 = ""
        食事摂取_デフォルト値_おやつ_飲み物 = ""
    End Sub
End Class

''' <summary>The meal list page: for now only the way to the per-resident page.</summary>
Public Class fV4_日常業務_食事摂取_一覧設定
    Inherits Form

    Friend WithEvents btn利用者別設定 As New Button With {.Text = "利用者別設定", .Location = New Point(12, 8), .Size = New Size(110, 28)}

    Public Sub New()
        Controls.Add(btn利用者別設定)
    End Sub
End Class
