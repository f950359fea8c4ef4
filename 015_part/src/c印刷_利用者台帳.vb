Imports FCLib

''' <summary>
''' The resident register, with the choices c印刷ダイアログ_利用者台帳 sets: a page per resident (the one chosen, else
''' every valid resident, or those with a confirmed 入所 or ショートステイ room booking in 基準年月 as 入退所区分 says),
''' in 名前 (reading) or insurer and insured number order, with the resident's 基本 data and the certificate in force
''' at 基準年月 (today without one); 保険者 / 被保険者番号 left out under the dialog's 被保険者情報を印刷しない.
''' </summary>
Public Class c印刷_利用者台帳
    Inherits cデータ_基本
    Public Shared 選択利用者Key As String
    Public Shared Isソート順_氏名 As Boolean
    Public Shared 印刷日付, 基準年月 As Date
    ''' <summary>Index of the dialog's combo: 0 all, 1 admitted or resident, 2 short stay.</summary>
    Public Shared 入退所区分 As Integer

    Public Shared Sub Exec利用者台帳印刷()
        Dim list As List(Of cCashRiyosya)
        If If(選択利用者Key, "") <> "" Then
            list = {mCashManager.Get利用者情報(選択利用者Key)}.ToList
        Else
            Dim 対象 As New HashSet(Of String)
            If 入退所区分 > 0 Then
                Dim ado = fc.AdoObj_Seq
                ado.GetRs("SELECT DISTINCT FK_利用者, 利用形態 FROM T_施設利用管理_部屋予約 WHERE レコード削除情報 IS NULL AND 予約確定フラグ = '1' AND 開始日 <= @p0 AND 終了日 >= @p1",
                          fc.d日付関係.月末(基準年月), fc.d日付関係.月初(基準年月))
                Do Until ado.EOF
                    ' The booking's usage ショート用 is a short stay, any other an admission (as d宛名ラベル印刷 reads it).
                    If (ado.GetString("利用形態") = "ショート用") = (入退所区分 = 2) Then 対象.Add(ado.GetString("FK_利用者"))
                    ado.MoveNext()
                Loop
            End If
            list = If(mCashManager.mRiyosya, {}).Where(Function(r) r IsNot Nothing AndAlso r.PK_Key <> "" AndAlso r.IsYuko AndAlso (入退所区分 = 0 OrElse 対象.Contains(r.PK_Key))).ToList
        End If
        list = list.OrderBy(Function(r)
                                Dim h As cCashHokensyo = r.GetHokensyoInf(基準年月)
                                Return If(Isソート順_氏名, r.KanaSei & " " & r.KanaMei, Right("000000" & h.HokensyaNo, 6) & Right("0000000000" & h.HihoNo, 10))
                            End Function).ToList

        Dim pages As New List(Of List(Of c印刷_Cell))
        For Each r As cCashRiyosya In list
            Dim h As cCashHokensyo = r.GetHokensyoInf(基準年月)
            Dim 項目 As New List(Of String()) From {
                ({"氏名", r.simei}), ({"フリガナ", r.simeiKana}), ({"性別", r.seibetu}), ({"生年月日", fc.d日付関係.和暦YMD(r.birth)}),
                ({"住所", If(r.yubinNo = "", "", "〒" & r.yubinNo & "　") & r.jusyo}), ({"電話", r.TEL})}
            If Not FCLib.PropIni.PrintOption利用者台帳_被保険者情報を印刷しない Then 項目.AddRange({({"保険者番号", h.HokensyaNo}), ({"被保険者番号", h.HihoNo})})
            項目.AddRange({({"要介護度", h.Yokaigodo}), ({"認定有効期間", If(h.hyojiSyuryoBi = Nothing, "", fc.d日付関係.和暦YMD(h.hyojiKaisiBi) & "～" & fc.d日付関係.和暦YMD(h.hyojiSyuryoBi))}),
                           ({"入所日", fc.d日付関係.和暦YMD(r.SisetuNyusyoBi)}), ({"退所日", fc.d日付関係.和暦YMD(r.SisetuTaisyoBi)})})
            Dim 連絡先()() As String = {({r.Renraku1_Simei, r.Renraku1_Kankei, r.Renraku1_TEL, r.Renraku1_JusyoKen & r.Renraku1_JusyoSiku & r.Renraku1_JusyoSonota1 & r.Renraku1_JusyoSonota2}),
                                        ({r.Renraku2_Simei, r.Renraku2_Kankei, r.Renraku2_TEL, r.Renraku2_JusyoKen & r.Renraku2_JusyoSiku & r.Renraku2_JusyoSonota1 & r.Renraku2_JusyoSonota2}),
                                        ({r.Renraku3_Simei, r.Renraku3_Kankei, r.Renraku3_TEL, r.Renraku3_JusyoKen & r.Renraku3_JusyoSiku & r.Renraku3_JusyoSonota1 & r.Renraku3_JusyoSonota2})}
            For i As Integer = 0 To 2
                Dim c() As String = 連絡先(i)
                項目.Add({"連絡先" & (i + 1), c(0) & If(c(1) = "", "", "（" & c(1) & "）") & "　" & c(2) & "　" & c(3)})
            Next
            Dim page As New List(Of c印刷_Cell)
            For n As Integer = 0 To 項目.Count - 1
                m印刷処理.AddCell(page, 0, 150 + n * 80, 350, 80, 項目(n)(0), 10, True, en.印刷セル_テキスト印刷位置.中央)
                m印刷処理.AddCell(page, 350, 150 + n * 80, m印刷処理.PrintableSize.Width - 350, 80, 項目(n)(1), 10)
            Next
            pages.Add(page)
        Next
        m印刷処理.Add一覧表ページ(pages, "利用者台帳", 印刷日付)
    End Sub
End Class
