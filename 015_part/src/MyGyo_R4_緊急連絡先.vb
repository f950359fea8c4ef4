''' <summary>
''' Represents one emergency-contact entry and reports its edits and its removal to the parent as
''' events. An edit in any watched field is passed on as one TextChanged, and a postal-code search
''' fills in the prefecture, city and first address line.
''' </summary>
Public Class MyGyo_R4_緊急連絡先

    Public 更新キー As String

    Public Event _MyDelete(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' The control is disposed before either event is raised, so handlers receive it already
    ''' disposed. The TextChanged that follows lets the parent treat the removal like an edit.
    ''' </summary>
    Private Sub btn削除__MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn削除._MyClick
        Me.Dispose()
        RaiseEvent _MyDelete(sender, e)
        RaiseEvent TextChanged(sender, e)
    End Sub

    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub TextBox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged, txt住所1_連絡先1.TextChanged,
        txt住所2_連絡先1.TextChanged, MyHistoryCombo4._MyTextChanged,
        hist市区町村_連絡先1._MyTextChanged, hist都道府県_連絡先1._MyTextChanged

        RaiseEvent TextChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Only these three fields are filled, so the second address line keeps its text.
    ''' </summary>
    Private Sub クライアントForm_SearchedMyYubin(ByVal sender As MyYubin, ByVal addr As MyYubin.Yubin_Address) Handles zip連絡先1.Searched
        hist都道府県_連絡先1._Myデータ取得または設定 = addr.PrefectureKanji
        hist市区町村_連絡先1._Myデータ取得または設定 = addr.CityKanji
        txt住所1_連絡先1.Text = addr.AreaKanji
    End Sub

End Class
