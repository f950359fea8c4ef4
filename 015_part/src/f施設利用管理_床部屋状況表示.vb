''' <summary>
''' The bed status of a day: the calendar (marked with free beds), the filter (入所抽出条件), the clock, the bed count
''' and the beds of the chosen day. c施設利用管理_床部屋状況表示 fills it.
''' </summary>
Public Class f施設利用管理_床部屋状況表示
    Inherits Form

    Friend Timer1 As New Timer
    Friend dateカレンダー As New MyCalendar With {.Location = New Point(12, 12), .Size = New Size(220, 190)}
    Friend My日付表示パネル1 As New My日付表示パネル With {.Location = New Point(250, 12), .Size = New Size(300, 24)}
    Friend usr入所抽出条件 As New 入所抽出条件 With {.Location = New Point(250, 44), .Size = New Size(660, 84)}
    Friend lbl件数_全スケジュール As New Label With {.Location = New Point(250, 180), .AutoSize = True}
    Friend baseビュー_日常業務 As New Panel With {.Location = New Point(12, 210), .Size = New Size(990, 410), .BorderStyle = BorderStyle.Fixed3D}
    Friend Myビュー_予約管理_ベッド単位1 As New Myビュー_施設利用管理_対象日の部屋別 With {.Dock = DockStyle.Fill}

    Public Sub New()
        ' The clock stops with the form, so no tick reaches the screen after it is closed.
        AddHandler FormClosed, Sub() Timer1.Dispose()
        baseビュー_日常業務.Controls.Add(Myビュー_予約管理_ベッド単位1)
        Controls.AddRange(New Control() {dateカレンダー, My日付表示パネル1, usr入所抽出条件, lbl件数_全スケジュール, baseビュー_日常業務})
        ClientSize = New Size(1014, 630)
        FormBorderStyle = FormBorderStyle.None
        Text = "床部屋状況表示"
    End Sub
End Class
