Imports FCLib

''' <summary>
''' 入所判定 → 会議録's 印刷, after dlg判定会議事録印刷: the meeting shown (its date and times, place, attendees,
''' 議事要約), the day's judgments as the sheet lists them (name, 判定結果, 結論) and the ten approval boxes
''' 判定会承認欄1–10 with the names chosen in the dialog (M_初期値情報, their first five characters, as the dialog warns).
''' </summary>
Public Class c印刷_施設利用管理_判定会議事録 : Inherits Abstract印刷
    Private ReadOnly mData As cデータ_施設利用管理_判定会議事録
    Private ReadOnly m判定 As List(Of My判定会_結論.cMy記録用コントロール_Data)

    Sub New(ByVal argData As cデータ_施設利用管理_判定会議事録, ByVal arg判定 As List(Of My判定会_結論.cMy記録用コントロール_Data))
        mData = argData
        m判定 = If(arg判定, New List(Of My判定会_結論.cMy記録用コントロール_Data))
    End Sub

    Protected Overrides ReadOnly Property Its印刷方向 As en.印刷_方向
        Get
            Return en.印刷_方向.縦
        End Get
    End Property

    Protected Overrides ReadOnly Property 印刷ドキュメント名 As String
        Get
            Return "入所判定会議事録"
        End Get
    End Property

    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))
        Dim 項目() As Integer = {300, 1600}, 判定() As Integer = {400, 300, 1200}, 承認() As Integer = {380, 380, 380, 380, 380}
        Dim rows As New List(Of List(Of c印刷_Cell))
        With mData
            rows.Add(行(項目, "判定会実施日時", fc.d日付関係.和暦YMD(.判定会実施日, False) & "　" & fc.d日付関係.時間HM(.判定会実施_開始時間, False) & "～" & fc.d日付関係.時間HM(.判定会実施_終了時間, False)))
            rows.Add(行(項目, "場所", .判定会実施_場所))
            rows.Add(行(項目, "出席者", .判定会実施_出席者))
            ' The summary a paragraph a row, so a long one goes on to the next page.
            Dim 段落() As String = Split(Replace(If(.判定会実施_議事要約, ""), vbCrLf, vbLf), vbLf)
            rows.AddRange(段落.Select(Function(s, n) 行(項目, If(n = 0, "議事要約", ""), s)))
        End With
        rows.Add(行(判定, "氏名", "判定結果", "結論"))
        rows.AddRange(m判定.Select(Function(r) 行(判定, r.利用者_氏名, r.判定会実施_判定結果, fc.s文字関係.DecodeChar(r.判定会実施_結論, True))))
        With mCashManager.m初期値情報
            Dim 名前() As String = {.議事録印刷時_判定会メンバー1, .議事録印刷時_判定会メンバー2, .議事録印刷時_判定会メンバー3, .議事録印刷時_判定会メンバー4, .議事録印刷時_判定会メンバー5,
                                  .議事録印刷時_判定会メンバー6, .議事録印刷時_判定会メンバー7, .議事録印刷時_判定会メンバー8, .議事録印刷時_判定会メンバー9, .議事録印刷時_判定会メンバー10}
            ' A box: its caption, the name, room for the seal.
            Dim 欄() As String = 名前.Select(Function(s, n) "判定会承認欄" & (n + 1) & vbCrLf & Left(If(s, ""), 5) & vbCrLf & vbCrLf).ToArray
            rows.Add(行(承認, 欄.Take(5).ToArray))
            rows.Add(行(承認, 欄.Skip(5).ToArray))
        End With
        頁に並べる(arg印刷データ, "入所判定会議事録", fc.d日付関係.当日(False), "", rows)
    End Sub
End Class
