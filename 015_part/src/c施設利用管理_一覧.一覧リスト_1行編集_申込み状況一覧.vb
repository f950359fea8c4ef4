' Builds the display row for one list entry in each of four facility-use list views: applications,
' interviews, pre-assessment for the judging meeting, and waiting users. Each routine sets the
' row's internal key, starts a fresh text-item list, and then places columns left to right by
' adding fixed widths to a running x offset passed to Create表示項目. The assessment and waiting rows
' also read the class fields below, so those fields must be filled before those rows are built.
Option Strict On
Option Explicit On

Imports FCLib
Imports FCLib.mAdo

Partial Public Class c施設利用管理_一覧
    Inherits c一覧表示_基本クラス

#Region "表示関連"
    ''' <summary>
    ''' Room reservations that the waiting-list row searches by user FK. If this is Nothing when
    ''' that row is built, the For Each throws.
    ''' </summary>
    Private m部屋予約情報リスト As List(Of cデータ_予約情報)

    ''' <summary>
    ''' Job keys for the assessment row. Each entry gets its own 90-wide column, in array order.
    ''' </summary>
    Private m職務リスト() As String
    '施設に関わらずサービス名を取得するための変数
#End Region

#Region "オーバーライド(必要に応じて実装下さい)"
    Private Sub 一覧リスト_1行編集_申込み状況一覧(ByRef cd As c一覧ComboData, id As c一覧表示_データクラス)
        ' The key joins the user PK, the screen ID and a fixed label with tabs. All four row
        ' builders build it the same way.
        cd.内部キー = id.利用者キャッシュデータ.PK_Key & vbTab & 施設利用管理一覧画面ID.ToString() & vbTab & "施設一覧"
        cd.表示テキスト情報 = New List(Of FCLib.cComboData.ComboTextItem)

        Dim left = 4
        Dim col = Color.Black
        left += 0
        Create表示項目(cd, FCLib.fc.d日付関係.和暦YMD(id.施設利用_受付日付, False) & FCLib.fc.d日付関係.時間HM(id.施設利用_受付時間, False), left, col, False, False, 9)

        Dim つうしょうしょーと As String = ""
        If id.施設利用_通所系サービス Then
            つうしょうしょーと = ("　通所　")
        ElseIf id.施設利用_短期系サービス Then
            つうしょうしょーと = ("ショート")
        ElseIf id.施設利用_施設系サービス Then
            つうしょうしょーと = ("　入所　")
        End If
        ' Column x positions for this row run 4, 134, 202, 294, 335, 370, 490, 570, 642, 728 and
        ' 864.
        left += 130
        Create表示項目(cd, つうしょうしょーと, left, col, False, False, 9)


        left += 68
        Create表示項目(cd, Mid(id.施設利用_利用者名, 1, 7), left, col, False, False, 9)
        left += 92
        Create表示項目(cd, Mid(id.施設利用_性別, 1, 2), left, col, False, False, 9)
        left += 41
        Create表示項目(cd, FCLib.fc.d日付関係.年齢(id.利用者キャッシュデータ.birth, Date.MinValue) & "歳", left, col, False, False, 9)
        left += 35
        Create表示項目(cd, Mid(id.施設利用_申込者名, 1, 7), left, col, False, False, 9)
        left += 120
        Create表示項目(cd, Mid(id.施設利用_本人との関係, 1, 7), left, col, False, False, 9)

        Dim t = id.施設利用_申込み状態
        ' A status containing 面談 or 入所 is shown unchanged. Only the exact value その他 is replaced by
        ' its free-text detail.
        If InStr(t, "面談") > 0 Or InStr(t, "入所") > 0 Then
            t = t
        ElseIf t = "その他" Then
            t = id.施設利用_申込み状態_その他

        End If
        left += 80
        Create表示項目(cd, FCLib.fc.s文字関係.Mid_半角文字数指定(t, 12, True), left, col, False, False, 9)

        left += 72
        Create表示項目(cd, FCLib.fc.d日付関係.__和暦MD_MyDate内部用(id.施設利用_予定日, "", False), left, col, False, False, 9)


        Dim text = id.施設利用_利用希望時期_区分
        ' その他 is tested before 頃 here, and the free text is cut to 10 characters. The waiting-list
        ' row tests in the other order and cuts to 9.
        If text = "その他" Then
            text = Mid(id.施設利用_利用希望時期_その他, 1, 10)

        ElseIf InStr(text, "頃") > 0 Then
            text = id.施設利用_利用希望時期_期日 & "頃"

        End If
        left += 86
        Create表示項目(cd, text, left, col, False, False, 9)

        left += 136
        Create表示項目(cd, id.施設利用_要介護度, left, col, False, False, 9)
    End Sub

    Private Sub 一覧リスト_1行編集_面談状況一覧(ByRef cd As c一覧ComboData, id As c一覧表示_データクラス)
        cd.内部キー = id.利用者キャッシュデータ.PK_Key & vbTab & 施設利用管理一覧画面ID.ToString() & vbTab & "施設一覧"
        cd.表示テキスト情報 = New List(Of FCLib.cComboData.ComboTextItem)

        Dim left = 4
        Dim col = Color.Black
        left += 0
        Create表示項目(cd, FCLib.fc.d日付関係.__和暦MD_MyDate内部用(id.施設利用_面談日付, "", False) & " " & FCLib.fc.d日付関係.__西暦HH_MM_内部用(id.施設利用_面談時間), left, col, False, False, 9)
        left += 145
        Create表示項目(cd, Mid(id.施設利用_面談場所, 1, 8), left, col, False, False, 9)
        left += 106
        Create表示項目(cd, Mid(id.施設利用_利用者名, 1, 7), left, col, False, False, 9)
        left += 90
        Create表示項目(cd, id.施設利用_要介護度, left, col, False, False, 9)
        left += 114
        Create表示項目(cd, Mid(id.施設利用_申込者名, 1, 7), left, col, False, False, 9)
        left += 88
        Create表示項目(cd, Mid(id.施設利用_本人との関係, 1, 7), left, col, False, False, 9)
        ' Two widths are added with nothing drawn between them, which leaves a blank 214-wide gap
        ' before the reception date at 761.
        left += 118
        left += 96
        Create表示項目(cd, FCLib.fc.d日付関係.和暦MD(id.施設利用_受付日付, False) & FCLib.fc.d日付関係.時間HM(id.施設利用_受付時間, False), left, col, False, False, 9)
        left += 102
        Create表示項目(cd, Mid(id.施設利用_面談担当者, 1, 7), left, col, False, False, 9)
    End Sub

    Private Sub 一覧リスト_1行編集_判定会事前評価一覧(ByRef cd As c一覧ComboData, id As c一覧表示_データクラス)
        cd.内部キー = id.利用者キャッシュデータ.PK_Key & vbTab & 施設利用管理一覧画面ID.ToString() & vbTab & "施設一覧"
        cd.表示テキスト情報 = New List(Of FCLib.cComboData.ComboTextItem)

        Dim left = 0
        Dim col = Color.Black

        '左側項目----------------------
        left += 84
        ' The planned date lands at 0+84+69 = 153.
        left += 69
        Create表示項目(cd, FCLib.fc.d日付関係.__和暦MD_MyDate内部用(id.施設利用_予定日, "", False), left, col, False, False, 9)


        Dim 評価未入力あり = False
        ' Job i always draws at 212 + 90·i, for example i = 2 at 392, because every pass advances
        ' index, skipped or not.
        Dim index = 212
        For i = 0 To m職務リスト.Length - 1
            Dim サービス名 = ""
            Dim 現在状況 = ""
            Dim 更新日時 As Date = Nothing
            Dim 評価色 As Integer = 0
            c判定会職務別_評価.Get判定会職務別_情報(m判定会職務別_評価リスト, id.施設利用_FK_利用者, id.施設利用_申込み番号, m職務リスト(i), サービス名, 現在状況, 更新日時)

            ' With no service name, the column stays blank but its width is still used, so later
            ' jobs keep their positions.
            If サービス名 = "" Then
                '何も入ってないなら表示しません
                index += 90
                Continue For
            End If

            ' A service with no status draws nothing in its column but turns the user name blue.
            If 現在状況 = "" Then 評価未入力あり = True

            Dim 状態色 = Color.Black
            ' 保留 is drawn in green and 不可 in dark red. Any other non-empty status stays black.
            If 現在状況 = "保留" Then 状態色 = Color.FromArgb(0, 128, 0)
            If 現在状況 = "不可" Then 状態色 = Color.FromArgb(192, 0, 0)

            If 現在状況 <> "" Then Create表示項目(cd, FCLib.fc.d日付関係.__和暦MD_MyDate内部用(更新日時, "", False) & FCLib.fc.d日付関係.__西暦HH_MM_内部用(更新日時), index, 状態色, False, False, 9)
            index += 90
        Next

        ' 名前の色
        Dim 色_名前 = col
        If 評価未入力あり Then
            色_名前 = Color.Blue
        End If

        ' The name is placed at 4, after the loop, because its colour depends on the result of
        ' every job.
        left = 4
        Create表示項目(cd, Mid(id.施設利用_利用者名, 1, 7), left, 色_名前, False, False, 9)

    End Sub

    Private Sub 一覧リスト_1行編集_待機者状況一覧(ByRef cd As c一覧ComboData, id As c一覧表示_データクラス)
        cd.内部キー = id.利用者キャッシュデータ.PK_Key & vbTab & 施設利用管理一覧画面ID.ToString() & vbTab & "施設一覧"
        cd.表示テキスト情報 = New List(Of FCLib.cComboData.ComboTextItem)

        Dim left = 4
        Dim col = Color.Black
        Dim text = id.施設利用_利用希望時期_区分
        ' 頃 is checked first here, so a category containing 頃 never reaches the その他 branch.
        If InStr(text, "頃") > 0 Then
            text = id.施設利用_利用希望時期_期日 & "頃"

        ElseIf text = "その他" Then
            text = Mid(id.施設利用_利用希望時期_その他, 1, 9)
        End If
        left += 3
        Create表示項目(cd, text, left, col, False, False, 9)

        Dim 入所予定日 = ""
        If isNullDate(id.施設利用_入所予定日) = False Then
            入所予定日 = FCLib.fc.d日付関係.__和暦MD_MyDate内部用(id.施設利用_入所予定日, "", False)
        End If


        Dim 色 = col
        Dim fl = False
        ' Only the first reservation for this user counts. Its start date replaces the planned
        ' admission date, even when one is set.
        For Each room In m部屋予約情報リスト
            If id.施設利用_FK_利用者 = room.FK_利用者 Then
                入所予定日 = FCLib.fc.d日付関係.__和暦MD_MyDate内部用(room.開始日, "", False)
                fl = True
                Exit For
            End If
        Next
        ' The name is grey when a reservation was found. Otherwise it is blue when there is no
        ' planned admission date, and black when there is one.
        If fl = True Then
            色 = Color.FromArgb(128, 128, 128)
        Else
            If isNullDate(id.施設利用_入所予定日) = True Then
                色 = Color.Blue
            Else
                色 = Color.Black
            End If
        End If

        left += 125
        Create表示項目(cd, Mid(id.施設利用_利用者名, 1, 7), left, 色, False, False, 9)
        left += 88
        Create表示項目(cd, id.施設利用_性別, left, col, False, False, 9)
        left += 72
        Create表示項目(cd, Mid(id.施設利用_申込者名, 1, 7), left, col, False, False, 9)
        left += 95
        Create表示項目(cd, Mid(id.施設利用_本人との関係, 1, 7), left, col, False, False, 9)
        left += 93
        Create表示項目(cd, Mid(id.施設利用_希望する部屋, 1, 7), left, col, False, False, 9)
        left += 107
        Create表示項目(cd, id.施設利用_認知症度, left, col, False, False, 9)
        left += 60
        Create表示項目(cd, id.施設利用_要介護度, left, col, False, False, 9)
        left += 60

        '受付日時
        Create表示項目(cd, FCLib.fc.d日付関係.和暦YMD(id.施設利用_受付日付, False) & FCLib.fc.d日付関係.時間HM(id.施設利用_受付時間, False), left, col, False, False, 9)
        ' Reception sits at 707 and the planned admission date at 872.
        left += 165

        '入所予定日
        Create表示項目(cd, 入所予定日, left, col, False, False, 9)
    End Sub


#End Region

End Class
