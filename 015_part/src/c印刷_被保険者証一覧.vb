Imports FCLib

''' <summary>
''' The insurance certificate list, with the choices c印刷ダイアログ_被保険者証一覧 sets: a row per certificate of each
''' resident (氏名, 保険者番号, 被保険者番号, 要介護度, 認定有効期間), in 氏名 (reading) or insurer and insured number order;
''' only the certificates whose period starts (Is開始日付指定) or ends (Is終了日付指定) in the month of 指定年月日, or ends within
''' three months of today, when chosen; invalid residents, and those who died (退所後の状況 or サービス終了理由 死亡), left out when chosen.
''' </summary>
Public Class c印刷_被保険者証一覧
    Inherits cデータ_基本
    Public Shared Isソート順_氏名, Is開始日付指定, Is終了日付指定, Is無効の利用者を印刷しない, Is死亡した利用者を印刷しない, Is3ヶ月後以内に終了する利用者のみ印刷する As Boolean
    Public Shared 印刷日付, 指定年月日 As Date
    Private Shared ReadOnly 列幅() As Integer = {100, 400, 200, 300, 250, 650}

    Public Shared Sub Exec被保険者証一覧印刷()
        Dim 当日 As Date = fc.d日付関係.当日
        Dim rows As New List(Of Tuple(Of cCashRiyosya, cCashHokensyo))
        For Each r As cCashRiyosya In If(mCashManager.mRiyosya, {})
            If r Is Nothing OrElse r.PK_Key = "" OrElse (Is無効の利用者を印刷しない AndAlso Not r.IsYuko) Then Continue For
            If Is死亡した利用者を印刷しない AndAlso (r.TaisyoGoJokyo & r.serviceSyuryoRiyu).Contains("死亡") Then Continue For
            For Each h As cCashHokensyo In If(r.hokensyoData, {}).Skip(1)
                Dim 月 As Date = If(Is開始日付指定, h.hyojiKaisiBi, h.hyojiSyuryoBi)
                If (Is開始日付指定 OrElse Is終了日付指定) AndAlso fc.d日付関係.西暦YM_Int(月) <> fc.d日付関係.西暦YM_Int(指定年月日) Then Continue For
                If Is3ヶ月後以内に終了する利用者のみ印刷する AndAlso (h.hyojiSyuryoBi < 当日 OrElse 当日.AddMonths(3) < h.hyojiSyuryoBi) Then Continue For
                rows.Add(Tuple.Create(r, h))
            Next
        Next
        Dim sorted = rows.OrderBy(Function(t) If(Isソート順_氏名, t.Item1.KanaSei & " " & t.Item1.KanaMei, Right("000000" & t.Item2.HokensyaNo, 6) & Right("0000000000" & t.Item2.HihoNo, 10))).ToList

        Dim pages As New List(Of List(Of c印刷_Cell))
        Const 行数 As Integer = 42, 行高 As Integer = 60
        For i As Integer = 0 To sorted.Count - 1
            If i Mod 行数 = 0 Then
                pages.Add(New List(Of c印刷_Cell))
                行(pages.Last, 120, {"No.", "氏名", "保険者番号", "被保険者番号", "要介護度", "認定有効期間"}, en.印刷セル_テキスト印刷位置.中央)
            End If
            Dim h As cCashHokensyo = sorted(i).Item2
            行(pages.Last, 180 + (i Mod 行数) * 行高, {CStr(i + 1), sorted(i).Item1.simei, h.HokensyaNo, h.HihoNo, h.Yokaigodo,
                fc.d日付関係.和暦YMD(h.hyojiKaisiBi) & "～" & fc.d日付関係.和暦YMD(h.hyojiSyuryoBi)}, en.印刷セル_テキスト印刷位置.左詰め)
        Next
        m印刷処理.Add一覧表ページ(pages, "被保険者証一覧", 印刷日付)
    End Sub

    Private Shared Sub 行(ByVal page As List(Of c印刷_Cell), ByVal y As Integer, ByVal texts() As String, ByVal align As en.印刷セル_テキスト印刷位置)
        Dim x As Integer = 0
        For n As Integer = 0 To 列幅.Length - 1
            m印刷処理.AddCell(page, x, y, 列幅(n), 60, texts(n), 9, True, align)
            x += 列幅(n)
        Next
    End Sub
End Class
