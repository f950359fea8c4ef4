Imports FCLib

''' <summary>
''' The sheet's prints whose own dialog gathers the choices: 宛名ラベル印刷 (d宛名ラベル印刷, read through its
''' GetResult after OK), 利用者台帳 (c印刷ダイアログ_利用者台帳 with the resident list, as 実績一覧印刷 opens its dialog; its
''' preview button closes it with 戻る) and 被保険者証一覧印刷 (c印刷ダイアログ_被保険者証一覧, shown modal: it starts itself
''' and its buttons only close it, the preview button with 戻る); each printout is shown in the preview.
''' </summary>
Partial Public Class c利用者_一覧
    Private mold_selected利用者Key As String

    Private Sub print宛名ラベル()
        Using d As New d宛名ラベル印刷
            If d.ShowDialog() <> DialogResult.OK Then Exit Sub
            Preview("宛名ラベル", Sub() c印刷_宛名ラベル.Exec宛名ラベル印刷(d.GetResult()))
        End Using
    End Sub

    Private Sub print利用者台帳()
        mold_selected利用者Key = mFirstCare_共通情報.Selected利用者Key
        m利用者リスト.UnSelectRiyosyaList()
        Run.Show利用者一覧リスト付き_ダイアログ(New c印刷ダイアログ_利用者台帳, True, False)
    End Sub

    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.戻る Then Preview("利用者台帳", AddressOf c印刷_利用者台帳.Exec利用者台帳印刷)
        m利用者リスト.UnSelectRiyosyaList()
        mFirstCare_共通情報.Selected利用者Key = mold_selected利用者Key
    End Sub

    Private Sub print被保険者証一覧()
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.キャンセル_閉じる
        Call New c印刷ダイアログ_被保険者証一覧().クライアントForm.ShowDialog()
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.戻る Then Preview("被保険者証一覧", AddressOf c印刷_被保険者証一覧.Exec被保険者証一覧印刷)
    End Sub

    ''' <summary>The pages the print lays out (A4 portrait), in the preview.</summary>
    Private Sub Preview(ByVal iTitle As String, ByVal iPrint As Action)
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Dim pv As New c印刷プレビュー(en.印刷_方向.縦, iTitle)
        Using New cWaitカーソル(クライアントForm, True)
            iPrint()
        End Using
        pv.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    End Sub
End Class
