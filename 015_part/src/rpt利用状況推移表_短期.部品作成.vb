' この帳票のデザイナのコード（InitializeComponent）はないため、宣言した部品から作る。
' 出力条件を受け取るコンストラクタは、ビルドから外した重複部分（rpt利用状況推移表_短期.New.NotCompiled.vb）にあったものと同じ。
Partial Public Class rpt利用状況推移表_短期
    ''' <summary>
    ''' InitializeComponent must run first so the text boxes exist, and each CInt or CDate here
    ''' throws if its 出力条件 key is missing or cannot be converted.
    ''' </summary>
    Public Sub New(ByVal 出力条件 As Hashtable)
        InitializeComponent()
        月数 = CInt(出力条件("月数"))
        定員 = CInt(出力条件("短期定員"))
        期間開始 = CDate(出力条件("対象期間開始"))
        期間終了 = CDate(出力条件("対象期間終了"))
        集計日 = CDate(出力条件("集計日"))
        SetControlProperty()
        TxtPrintDate.Text = "印刷日：" & FCLib.fc.d日付関係.和暦YMD(CDate(出力条件("印刷日付")), False)
        ' A 12-month period that starts in April prints as one fiscal year with 度, and the era
        ' text 平成31年 becomes 令和元年; any other period prints as a start–end month range.
        If 期間開始.Month.Equals(4) AndAlso 月数.Equals(12) Then
            TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦Y(期間開始, False).Replace("平成31年", "令和元年") & "度"
        Else
            TxtHiduke.Text = "対象期間：" & FCLib.fc.d日付関係.和暦YM(期間開始, False) & " ～ " & FCLib.fc.d日付関係.和暦YM(期間終了, False)
        End If
        TxtShukeibi.Text = "集計日時：" & FCLib.fc.d日付関係.和暦YMDHM(集計日)
        ' When no office name is returned, the box prints blank.
        TxtJigyosho.Text = If(mBrivariaModule.Get自社事業所名称(), "")
    End Sub

    Private Sub InitializeComponent()
        年次報告集計資料共通.NJ部品作成(Me, AddressOf 年次報告集計資料共通.NJ利用状況推移表の配置)
    End Sub
End Class
