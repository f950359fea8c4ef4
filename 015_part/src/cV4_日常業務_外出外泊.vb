Imports FCLib

''' <summary>
''' Outings and overnight stays away (外出外泊, cデータ_外出外泊) of a month: the beds with their stays
''' (Myビュー_日常業務_外出外泊管理) and the month's outings drawn over them and listed below (外出, 外泊 or
''' なし: all); double-clicking a stay enters an outing of its resident from the day clicked, double-clicking an
''' outing changes it (d日常業務_外出外泊); each is saved at once and shown again.
''' </summary>
Public Class cV4_日常業務_外出外泊
    Inherits c画面_簡易(Of fV4_日常業務_外出外泊)

    Private m予約リスト As New List(Of cデータ_予約情報)
    Private m全外出外泊 As New List(Of cデータ_外出外泊)
    Private m表示用外出外泊 As New List(Of cデータ_外出外泊)

    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
        With クライアントForm
            Dim 当月 As Date = fc.d日付関係.月初(fc.d日付関係.当日(False))
            For i As Integer = -12 To 3
                Dim m As Date = 当月.AddMonths(i)
                .cmb対象年月.Items.Add(New cComboData(m.ToString("yyyy年MM月"), m.ToString("yyyy/MM/dd")))
            Next
            .cmb対象年月.SelectedIndex = 12
            .radioなし.Checked = True
            AddHandler .cmb対象年月.SelectedIndexChanged, Sub() 表示()
            For Each r In {.radio外出, .radio外泊, .radioなし}
                AddHandler r.CheckedChanged, Sub() 一覧表示()
            Next
            AddHandler .Myビュー_日常業務_外出外泊._My予約情報DoubleClick, AddressOf ビュー_予約情報DoubleClick
            AddHandler .Myビュー_日常業務_外出外泊._My外出外泊DoubleClick, AddressOf ビュー_外出外泊DoubleClick
            AddHandler .MyGradSelectList1._MyListDoubleClick, AddressOf 一覧_DoubleClick
        End With
        表示()
    End Sub

    Private ReadOnly Property 月初 As Date
        Get
            Return CDate(CType(クライアントForm.cmb対象年月.SelectedItem, cComboData).内部キー)
        End Get
    End Property

    ''' <summary>The beds (each bed of each room) with the month's stays, and the month's outings.</summary>
    Private Sub 表示()
        Dim 月末 As Date = fc.d日付関係.月末_最終時間(月初)
        Dim beds As New List(Of Myビュー_日常業務_外出外泊管理.Myビュー_部屋情報_Data)
        For Each room As cデータ_NewType_登録_部屋情報 In mCashManager.mRoom
            If room Is Nothing Then Continue For
            Dim 区分() As String = {room.ベッド区分1, room.ベッド区分2, room.ベッド区分3, room.ベッド区分4}
            For i As Integer = 0 To 3
                If 区分(i) <> "" Then Call New Myビュー_日常業務_外出外泊管理.Myビュー_部屋情報_Data().Add部屋情報(beds, room.コード & "." & (i + 1), room.フロア情報, room.部屋名称, 区分(i))
            Next
        Next
        m予約リスト = New List(Of cデータ_予約情報)
        For Each ado As cAdo In New SelectAll("T_施設利用管理_部屋予約", "", "[開始日], [開始時刻], [終了日] DESC", Nothing)
            Dim r As New cデータ_予約情報()
            r.LoadData_Ado(ado)
            m予約リスト.Add(r)
        Next
        For Each r As cデータ_予約情報 In cデータ_予約情報.FilterBy期間(m予約リスト, 月初, 月末)
            Myビュー_日常業務_外出外泊管理.Myビュー_部屋情報_Data.Add予約情報(beds, r)
        Next
        cデータ_外出外泊.Fillリスト(m予約リスト, m全外出外泊, m表示用外出外泊, 月初, 月末)
        With クライアントForm.Myビュー_日常業務_外出外泊
            .対象日 = 月初
            .Items = beds
            .Items_外出外泊 = m表示用外出外泊
            .Refresh()
        End With
        一覧表示()
    End Sub

    ''' <summary>The month's outings listed (外出: within a day, 外泊: over night, なし: all).</summary>
    Private Sub 一覧表示()
        With クライアントForm
            .MyGradSelectList1.ListClear()
            Dim n As Integer = 0
            For Each d As cデータ_外出外泊 In m表示用外出外泊
                If (.radio外出.Checked AndAlso Not d.Is外出) OrElse (.radio外泊.Checked AndAlso d.Is外出) Then Continue For
                .MyGradSelectList1.ListAdd(New cComboData(fc.d日付関係.西暦YMDHM(d.開始日時) & "～" & fc.d日付関係.西暦YMDHM(d.終了日時), d.利用者名, 206, d.外出外泊先, 307, d.コメント, 448, fc.d日付関係.西暦YMDHM(d.報告日時), 791, d.更新キー))
                n += 1
            Next
            .lbl件数_外出外泊.Text = n & " 件"
        End With
    End Sub

    ''' <summary>A stay double-clicked: an outing of its resident from the day clicked.</summary>
    Private Sub ビュー_予約情報DoubleClick(sender As Myビュー_日常業務_外出外泊管理, 予約 As cデータ_予約情報)
        If 予約 Is Nothing Then Return
        Dim 日 As Date = 月初.AddDays(Math.Max(1, sender._MyEvent日付) - 1)
        Dim d As New cデータ_外出外泊(予約.FK_利用者) With {.開始日時 = 日, .終了日時 = 日}
        d.利用者名 = mCashManager.Get利用者情報(d.FK_利用者).simei
        入力と保存(d)
    End Sub

    Private Sub ビュー_外出外泊DoubleClick(sender As Myビュー_日常業務_外出外泊管理, 外出外泊 As cデータ_外出外泊)
        If 外出外泊 IsNot Nothing Then 入力と保存(外出外泊)
    End Sub

    Private Sub 一覧_DoubleClick(Index As Integer, ByRef obj As cComboData)
        Dim key As String = obj.内部キー
        Dim d = m表示用外出外泊.FirstOrDefault(Function(x) x.更新キー = key)
        If d IsNot Nothing Then 入力と保存(d)
    End Sub

    ''' <summary>The outing is entered in its dialog and, when OK, saved under the logged-in staff member.</summary>
    Private Sub 入力と保存(d As cデータ_外出外泊)
        Using dlg As New d日常業務_外出外泊(d)
            If dlg.ShowDialog() <> DialogResult.OK Then Return
        End Using
        d.職員コード = PropRes.LoginUserId
        d.職員名 = PropRes.LoginUserName
        d.Is更新あり = True
        Dim ado As cAdo = mLock.LockDB()
        If ado Is Nothing Then Return
        Try
            cデータ_外出外泊.Saveデータ(ado, New List(Of cデータ_外出外泊) From {d})
            mLock.UnLockDB(ado)
        Catch ex As Exception
            mLock.CancelLockDB(ado)
            MsgBox("更新に失敗しました - " & ex.Message)
        End Try
        表示()
    End Sub
End Class

''' <summary>An outing's entry: from and until (day and time), where to, and a note.</summary>
Public Class d日常業務_外出外泊
    Inherits Form

    Friend WithEvents date開始 As New MyDate
    Friend WithEvents time開始 As New MyTime
    Friend WithEvents date終了 As New MyDate
    Friend WithEvents time終了 As New MyTime
    Friend WithEvents txt外出外泊先 As New TextBox
    Friend WithEvents txtコメント As New TextBox With {.Multiline = True}
    Friend WithEvents btnOK As New Button With {.Text = "OK"}
    Friend WithEvents btnキャンセル As New Button With {.Text = "キャンセル", .DialogResult = DialogResult.Cancel}
    Private mData As cデータ_外出外泊

    Public Sub New(data As cデータ_外出外泊)
        mData = data
        Text = mData.利用者名
        ClientSize = New Size(420, 300)
        Dim y As Integer = 8
        For Each p In {("開始", CType(date開始, Control), CType(time開始, Control)), ("終了", date終了, time終了), ("外出外泊先", txt外出外泊先, Nothing), ("コメント", txtコメント, Nothing)}
            Controls.Add(New Label With {.Text = p.Item1, .Location = New Point(8, y + 3), .Size = New Size(80, 20)})
            p.Item2.SetBounds(90, y, If(p.Item3 Is Nothing, 320, 160), If(p.Item2 Is txtコメント, 80, 24))
            Controls.Add(p.Item2)
            If p.Item3 IsNot Nothing Then
                p.Item3.SetBounds(260, y, 80, 24)
                Controls.Add(p.Item3)
            End If
            y += p.Item2.Height + 8
        Next
        btnOK.SetBounds(220, y, 90, 30) : btnキャンセル.SetBounds(320, y, 90, 30)
        Controls.AddRange({btnOK, btnキャンセル})
        AcceptButton = btnOK : CancelButton = btnキャンセル
        ' A new outing (not stored yet) starts with its day and no times.
        Dim isNew As Boolean = mData.更新キー = ""
        date開始._My日付 = mData.開始日時.Date : time開始.Text = If(isNew, "", mData.開始日時.ToString("HH:mm"))
        date終了._My日付 = mData.終了日時.Date : time終了.Text = If(isNew, "", mData.終了日時.ToString("HH:mm"))
        txt外出外泊先.Text = mData.外出外泊先
        txtコメント.Text = mData.コメント
    End Sub

    ''' <summary>The times must make a period (its end after its start).</summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim t1, t2 As Date
        If Not Date.TryParse(time開始.Text, t1) OrElse Not Date.TryParse(time終了.Text, t2) Then
            MsgBox("時刻を入力してください。")
            Return
        End If
        Dim 開始 As Date = date開始._My日付.Date.Add(t1.TimeOfDay), 終了 As Date = date終了._My日付.Date.Add(t2.TimeOfDay)
        If 終了 <= 開始 Then
            MsgBox("終了は開始より後にしてください。")
            Return
        End If
        mData.開始日時 = 開始
        mData.終了日時 = 終了
        mData.外出外泊先 = txt外出外泊先.Text
        mData.コメント = txtコメント.Text
        DialogResult = DialogResult.OK
    End Sub
End Class
