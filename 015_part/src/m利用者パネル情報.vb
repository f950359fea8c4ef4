Imports FCLib

''' <summary>
''' Fills the person panel at the top of a screen.
''' </summary>
Module m利用者パネル情報
    ''' <summary>
    ''' The resident's name, reading, sex and birth date, and the certificate valid on i基準日 (today
    ''' when none; with is日指定 that day rather than its month).
    ''' </summary>
    Public Sub Set利用者パネル情報(ByVal iパネル As My利用者パネル, ByVal i利用者 As cCashRiyosya, Optional ByVal i基準日 As Date = Nothing, Optional ByVal is日指定 As Boolean = False)
        If iパネル Is Nothing OrElse i利用者 Is Nothing Then Exit Sub
        With iパネル
            ._MyMajorNo = MajorNo
            ._My氏名_姓 = i利用者.Sei
            ._My氏名_名 = i利用者.Mei
            ._My氏名_姓_カナ = i利用者.KanaSei
            ._My氏名_名_カナ = i利用者.KanaMei
            ._My性別 = i利用者.seibetu
            ._My生年月日 = i利用者.birth
            Dim h As cCashHokensyo = i利用者.GetHokensyoInf(i基準日, is日指定)
            If h IsNot Nothing Then
                ._My申請区分 = h.SinseiKubun
                ._My要介護度 = h.Yokaigodo
                ._My認定有効期間_開始日 = h.hyojiKaisiBi
                ._My認定有効期間_終了日 = h.hyojiSyuryoBi
            End If
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' The enquiry screen has only the person's name and reading.
    ''' </summary>
    Public Sub Set利用者パネル情報_問合せ管理画面(ByVal iパネル As My利用者パネル, ByVal i氏名 As String, ByVal iフリガナ As String)
        With iパネル
            ._My氏名_姓 = i氏名
            ._My氏名_名 = ""
            ._My氏名_姓_カナ = iフリガナ
            ._My氏名_名_カナ = ""
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' A staff member's name and reading into the screen's labels; the staff record has no sex
    ''' or birth date, so those labels are cleared. A label passed as Nothing is left out.
    ''' </summary>
    Public Sub Set利用者パネル情報_職員(ByVal i職員 As cデータ_ログイン, ByVal lbl姓_かな As Label, ByVal lbl名_かな As Label,
                                  ByVal lbl姓 As Label, ByVal lbl名 As Label, ByVal lbl性別 As Label, ByVal lbl年齢 As Label)
        Dim values() As String = {i職員.SeiFurigana, i職員.MeiFurigana, i職員.Sei, i職員.Mei, "", ""}
        Dim labels() As Label = {lbl姓_かな, lbl名_かな, lbl姓, lbl名, lbl性別, lbl年齢}
        For i As Integer = 0 To labels.Length - 1
            If labels(i) IsNot Nothing Then labels(i).Text = values(i)
        Next
    End Sub
End Module
