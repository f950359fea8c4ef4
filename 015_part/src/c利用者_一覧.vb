''' <summary>
''' The list of residents: each resident of the cache (the invalid ones too while 無効表示 is checked) with reading,
''' insured's number, application, care level, share, certificate's period, person in charge, stop and address
''' of the certificate in force today, under the form's column titles; a row clicked picks the resident in the side list.
''' 統計情報 opens the statistics print dialog; 利用者一覧, 宛名ラベル印刷 and 注意事項一覧 their print dialogs.
''' </summary>
Partial Public Class c利用者_一覧
    Inherits c画面_簡易(Of f利用者_一覧)
    Public Sub New()
        MyBase.New(en.XXリスト表示.利用者情報リスト)
        AddHandler クライアントForm.chk無効.CheckedChanged, Sub() make利用者一覧()
        AddHandler クライアントForm.My一覧SelectList1._MyListClick, Sub(i As Integer, ByRef obj As c一覧ComboData) m利用者リスト.s_利用者リスト_行を選択(obj.内部キー)
        AddHandler クライアントForm.btn統計情報.Click, Sub() Call New d統計情報印刷().ShowDialog()
        AddHandler クライアントForm.btn利用者一覧.Click, Sub() Call New cNew印刷_利用者一覧().s_一覧印刷()
        AddHandler クライアントForm.btn利用者台帳.Click, Sub() print利用者台帳()
        AddHandler クライアントForm.btn被保険者証一覧印刷.Click, Sub() print被保険者証一覧()
        AddHandler クライアントForm.btn宛名ラベル印刷.Click, Sub() print宛名ラベル()
        AddHandler クライアントForm.btn注意事項印刷.Click, Sub() Call New c印刷_利用者情報_注意事項(クライアントForm, Selected利用者Key).DoPrint()
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()
        make利用者一覧()
    End Sub

    Private Sub make利用者一覧()
        Dim 当日 As Date = fc.d日付関係.当日(True)
        With クライアントForm
            .My一覧SelectList1.ListClear()
            For Each r As cCashRiyosya In If(mCashManager.mRiyosya, {})
                If r Is Nothing OrElse r.PK_Key = "" OrElse Not (r.IsYuko OrElse .chk無効.Checked) Then Continue For
                Dim h As cCashHokensyo = r.GetHokensyoInf(当日, False, "")
                Dim cd As New c一覧ComboData(False, False, "", "", r.simei, r.PK_Key)
                For Each t In {Tuple.Create(h.HihoNo, CType(.被保険者番号, Control)),
                               Tuple.Create(h.SinseiKubun, CType(.申請区分, Control)), Tuple.Create(h.Yokaigodo, CType(.Label9, Control)),
                               Tuple.Create(getSiteikyufuSeigen_Futanritu(r, h, 当日), CType(.Label2, Control)),
                               Tuple.Create(If(h.hyojiSyuryoBi = Nothing, "", fc.d日付関係.西暦YMD(h.hyojiKaisiBi) & "～" & fc.d日付関係.西暦YMD(h.hyojiSyuryoBi)), CType(.被保険者証有効期限, Control)),
                               Tuple.Create(r.TantosyaSimei, CType(.Label10, Control)), Tuple.Create(r.jusyo, CType(.住所, Control))}
                    ' The texts stand under the column titles of Panel2 (the list starts one pixel to the right of it).
                    cd.表示テキスト情報.Add(New FCLib.cComboData.ComboTextItem With {.表示テキスト = t.Item1, .表示位置 = t.Item2.Left - 1})
                Next
                .My一覧SelectList1.ListAdd(cd)
            Next
            .My一覧SelectList1.EndUpdate()
            .lbl表示件数.Text = "表示件数：" & .My一覧SelectList1.List.Count & " 件"
        End With
    End Sub
End Class
