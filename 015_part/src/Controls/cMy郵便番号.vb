''' <summary>A MyYubin that writes the address it finds into _p入力_都道府県, _p入力_市区町村 and _p入力_住所.
''' s_Disp値_警告メッセージ抑制あり shows a stored code without looking it up.</summary>
Partial Public Class cMy郵便番号
    Inherits MyYubin

    Public Property _p入力_都道府県 As MyHistoryCombo
    Public Property _p入力_市区町村 As MyHistoryCombo
    Public Property _p入力_住所 As TextBox
    Public Property is郵便番号住所取得可能 As Boolean
    Private mIs表示中 As Boolean

    Public Sub s_Disp値_警告メッセージ抑制あり(value As String)
        mIs表示中 = True
        TextBox1.Text = value
        mIs表示中 = False
    End Sub

    Private Sub Me_Searched(sender As MyYubin, addr As Yubin_Address) Handles Me.Searched
        If mIs表示中 Then Return
        If _p入力_都道府県 IsNot Nothing Then _p入力_都道府県._Myデータ取得または設定 = addr.PrefectureKanji
        If _p入力_市区町村 IsNot Nothing Then _p入力_市区町村._Myデータ取得または設定 = addr.CityKanji
        If _p入力_住所 IsNot Nothing Then _p入力_住所.Text = addr.AreaKanji
    End Sub
End Class
