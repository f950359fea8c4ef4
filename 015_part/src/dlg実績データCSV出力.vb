''' <summary>
''' 実績データのＣＳＶ出力の検索条件・並び順のダイアログ：cCSV_実績データ が使うコントロールだけを持つ（配置は左から順）。
''' 昇順/降順の組と年月指定/期日指定の組は、それぞれ一つのパネルに入る。
''' </summary>
Public Class dlg実績データCSV出力
    Inherits Form

    Friend WithEvents cmbサービス種類選択 As New ComboBox
    Friend WithEvents radio両方 As New RadioButton With {.Text = "両方"}
    Friend WithEvents chk期間指定 As New CheckBox With {.Text = "期間指定"}
    Friend WithEvents radio年月指定 As New RadioButton With {.Text = "年月指定"}
    Friend WithEvents radio期日指定 As New RadioButton With {.Text = "期日指定"}
    Friend WithEvents cmb年月から As New ComboBox
    Friend WithEvents num月間 As New NumericUpDown
    Friend WithEvents date期日から As New MyDate
    Friend WithEvents date期日まで As New MyDate
    Friend WithEvents chk利用者有効性 As New CheckBox With {.Text = "利用者有効性"}
    Friend WithEvents cmb利用者有効性 As New ComboBox
    Friend WithEvents chk利用者名 As New CheckBox With {.Text = "利用者名"}
    Friend WithEvents cmb利用者名 As New ComboBox
    Friend WithEvents chk性別 As New CheckBox With {.Text = "性別"}
    Friend WithEvents cmb性別 As New ComboBox
    Friend WithEvents chk要介護度 As New CheckBox With {.Text = "要介護度"}
    Friend WithEvents cmb要介護度 As New ComboBox
    Friend WithEvents chk保険者名 As New CheckBox With {.Text = "保険者名"}
    Friend WithEvents cmb保険者名 As New ComboBox
    Friend WithEvents chk事業所名 As New CheckBox With {.Text = "事業所名"}
    Friend WithEvents cmb事業所名 As New ComboBox
    ''' <summary>
    ''' With As New, each of the three names gets its own new ComboBox, not one shared instance.
    ''' </summary>
    Friend WithEvents cmbソートキー1, cmbソートキー2, cmbソートキー3 As New ComboBox
    ''' <summary>
    ''' Likewise three separate radio buttons, all captioned 昇順.
    ''' </summary>
    Friend WithEvents radio昇順1, radio昇順2, radio昇順3 As New RadioButton With {.Text = "昇順"}
    Friend WithEvents radio降順1, radio降順2, radio降順3 As New RadioButton With {.Text = "降順"}

    Public Sub New()
        ClientSize = New Size(640, 300)
        ' Each inner array is one exclusive pair: the date mode, then the ascending/descending
        ' choice for each of the three sort keys.
        Dim 組()() As RadioButton = {New RadioButton() {radio年月指定, radio期日指定}, New RadioButton() {radio昇順1, radio降順1}, New RadioButton() {radio昇順2, radio降順2}, New RadioButton() {radio昇順3, radio降順3}}
        ' Upper bound 3, so four panels, one per pair in 組.
        Dim p(3) As Panel
        For i As Integer = 0 To 3
            p(i) = New Panel
            For j As Integer = 0 To 1
                組(i)(j).SetBounds(j * 100, 0, 96, 20)
                ' Each pair gets its own panel because radio buttons exclude each other per
                ' container; on one panel, checking 降順2 would also clear 年月指定 and 昇順1.
                p(i).Controls.Add(組(i)(j))
            Next
        Next
        ' The panels are passed instead of their buttons, each right after the control it belongs
        ' to; radio両方 stays on the form, alone in its group.
        mフォーム配置.Place(Me, cmbサービス種類選択, radio両方, chk期間指定, p(0), cmb年月から, num月間, date期日から, date期日まで, chk利用者有効性, cmb利用者有効性, chk利用者名, cmb利用者名,
                        chk性別, cmb性別, chk要介護度, cmb要介護度, chk保険者名, cmb保険者名, chk事業所名, cmb事業所名, cmbソートキー1, p(1), cmbソートキー2, p(2), cmbソートキー3, p(3))
    End Sub
End Class
