Imports FCLib

''' <summary>
''' The beds on one day (対象日): a row per bed (floor, room, bed type) with whoever stays in it that day (name,
''' stay, admission or discharge that day, outing), narrowed by the 絞込み values. c施設利用管理_床部屋状況表示 builds
''' Items; 表示中_ベッド数 is the number of rows shown.
''' </summary>
Public Class Myビュー_施設利用管理_対象日の部屋別
    Inherits UserControl

    Public Property 対象日 As Date
    Public Property Items As List(Of Myビュー_予約管理_日付別_Data)
    Public 絞込み_フロア情報 As String = "", 絞込み_氏名ｶﾅ As String = ""
    Public 絞り込み_入所区分 As en.入所区分
    Public 絞込み_性別 As en.部屋情報_性別
    ''' <summary>When one of a pair is checked, only the rows of the checked kinds are shown.</summary>
    Public 絞込み_利用中, 絞込み_未利用, 絞込み_本日入所, 絞込み_本日退所 As Boolean
    Private mList As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .GridLines = True}

    Public Sub New()
        For Each h As String In {"フロア", "部屋", "ベッド", "利用者名", "期間", "状況"}
            mList.Columns.Add(h, If(h = "期間", 220, 120))
        Next
        Controls.Add(mList)
    End Sub

    Public ReadOnly Property 表示中_ベッド数 As Integer
        Get
            Return mList.Items.Count
        End Get
    End Property

    Private Function Is表示(d As Myビュー_予約管理_日付別_Data) As Boolean
        Dim 利用中 As Boolean = d.FK_利用者 <> ""
        If 絞込み_フロア情報 <> "" AndAlso d.フロア情報 <> 絞込み_フロア情報 Then Return False
        If (絞込み_利用中 OrElse 絞込み_未利用) AndAlso Not If(利用中, 絞込み_利用中, 絞込み_未利用) Then Return False
        If (絞込み_本日入所 OrElse 絞込み_本日退所) AndAlso Not ((絞込み_本日入所 AndAlso d.Is本日入所) OrElse (絞込み_本日退所 AndAlso d.Is本日退所)) Then Return False
        If 絞り込み_入所区分 = en.入所区分.入所 AndAlso Not (利用中 AndAlso Not d.Isショート) Then Return False
        If 絞り込み_入所区分 = en.入所区分.ショート AndAlso Not (利用中 AndAlso d.Isショート) Then Return False
        If 絞込み_性別 <> en.部屋情報_性別.指定なし AndAlso 利用中 AndAlso d.性別 <> 絞込み_性別 Then Return False
        Return 絞込み_氏名ｶﾅ = "" OrElse (利用中 AndAlso d.利用者名ｶﾅ.StartsWith(絞込み_氏名ｶﾅ))
    End Function

    Public Overrides Sub Refresh()
        mList.BeginUpdate()
        mList.Items.Clear()
        For Each d As Myビュー_予約管理_日付別_Data In If(Items, New List(Of Myビュー_予約管理_日付別_Data))
            If Not Is表示(d) Then Continue For
            Dim 期間 As String = If(d.FK_利用者 = "", "", fc.d日付関係.和暦MD(d.開始日, False) & " " & d.開始時刻 & " ～ " & fc.d日付関係.和暦MD(d.終了日, False) & " " & d.終了時刻)
            Dim 状況 As String = If(d.Is本日入所, "本日入所 ", "") & If(d.Is本日退所, "本日退所 ", "") & If(d.Is外泊中, "外泊 ", "") & If(d.FK_利用者 <> "" AndAlso Not d.予約確定, "（予）", "")
            mList.Items.Add(New ListViewItem({d.フロア情報, d.部屋名称, d.ベッド区分, d.利用者名, 期間, 状況}) With {.ForeColor = If(d.Isショート, Color.Blue, ForeColor)})
        Next
        mList.EndUpdate()
        MyBase.Refresh()
    End Sub

    ''' <summary>One bed of the day, and its occupant when a reservation covers the day.</summary>
    Public Class Myビュー_予約管理_日付別_Data
        Public コード, フロア情報, 部屋名称, ベッド区分 As String
        Public FK_利用者 As String = "", 利用者名 As String = "", 利用者名ｶﾅ As String = ""
        Public 開始日, 終了日 As Date
        Public 開始時刻, 終了時刻, ベッドの種類, 利用形態 As String
        Public 予約確定, Isショート, Is本日入所, Is本日退所, Is外泊中 As Boolean
        Public 性別 As en.部屋情報_性別

        ''' <summary>Adds the bed iコード ("room code.n") of a room.</summary>
        Public Shared Sub Add部屋情報(ioリスト As List(Of Myビュー_予約管理_日付別_Data), i外出外泊 As List(Of cデータ_外出外泊), iコード As String, iフロア情報 As String,
                                 i部屋名称 As String, iベッド区分 As String, i対象日 As Date, i日Index As Integer, i備考 As String)
            ioリスト.Add(New Myビュー_予約管理_日付別_Data With {.コード = iコード, .フロア情報 = iフロア情報, .部屋名称 = i部屋名称, .ベッド区分 = iベッド区分})
        End Sub

        ''' <summary>
        ''' Puts a reservation covering the day on its bed (the first one found stays). 本日入所/本日退所 are an admission
        ''' or discharge (not a room change) on the day; 外泊中 is an outing of the user spanning the day.
        ''' </summary>
        Public Shared Sub Add利用者情報(ioリスト As List(Of Myビュー_予約管理_日付別_Data), iFK_部屋コード As String, i対象日 As Date, i外出外泊 As List(Of cデータ_外出外泊),
                                  iFK_利用者 As String, i開始日 As Date, i開始時刻 As String, i終了日 As Date, i終了時刻 As String, i予約確定 As Boolean,
                                  iベッドの種類 As String, i利用形態 As String, iIs入所日 As Boolean, iIs開始転室日 As Boolean, iIs退所日 As Boolean, iIs終了転室日 As Boolean,
                                  iIsショート As Boolean, i利用者名 As String, i利用者名ｶﾅ As String, i性別 As en.部屋情報_性別)
            Dim d As Myビュー_予約管理_日付別_Data = ioリスト.Find(Function(x) x.コード = iFK_部屋コード)
            If d Is Nothing OrElse d.FK_利用者 <> "" Then Return
            d.FK_利用者 = iFK_利用者 : d.利用者名 = i利用者名 : d.利用者名ｶﾅ = If(i利用者名ｶﾅ, "") : d.性別 = i性別
            d.開始日 = i開始日 : d.開始時刻 = i開始時刻 : d.終了日 = i終了日 : d.終了時刻 = i終了時刻
            d.予約確定 = i予約確定 : d.ベッドの種類 = iベッドの種類 : d.利用形態 = i利用形態 : d.Isショート = iIsショート
            d.Is本日入所 = iIs入所日 AndAlso Not iIs開始転室日 AndAlso i開始日.Date = i対象日.Date
            d.Is本日退所 = iIs退所日 AndAlso Not iIs終了転室日 AndAlso i終了日.Date = i対象日.Date
            d.Is外泊中 = i外出外泊 IsNot Nothing AndAlso i外出外泊.Exists(Function(g) g.FK_利用者 = iFK_利用者 AndAlso g.開始日時.Date <= i対象日.Date AndAlso i対象日.Date <= g.終了日時.Date)
        End Sub

        ''' <summary>The floors of the beds, in order of first appearance, each keyed by itself.</summary>
        Public Shared Function Makeフロア情報リスト(iリスト As List(Of Myビュー_予約管理_日付別_Data)) As List(Of cComboData)
            Dim ret As New List(Of cComboData)
            For Each f As String In iリスト.Select(Function(x) x.フロア情報).Distinct()
                ret.Add(New cComboData(f, f))
            Next
            Return ret
        End Function
    End Class
End Class
