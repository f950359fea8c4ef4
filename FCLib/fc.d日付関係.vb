Imports System.Globalization

Partial Public Module xData
    ''' <summary>
    ''' Date helpers, Western and Japanese-era (eras from DateJp.元号一覧). Japanese-era text has the era
    ''' name and a two-digit year, "元" for an era's first year ("令和元年05月01日"); the _YearAsNumber
    ''' forms write that year as "01". A Boolean isNull空白 gives "" for the empty date (mAdo.isNullDate).
    ''' </summary>
    Partial Public Class d日付関係_DATA
        ''' <summary>
        ''' Now, or with is日付のみ today at 00:00.
        ''' </summary>
        Public Shared Function 当日(Optional ByVal is日付のみ As Boolean = False) As Date
            If is日付のみ Then Return Today
            Return Now
        End Function

        Public Shared ReadOnly Property JapanseCalendarCultureInfo As CultureInfo
            Get
                Dim ci As New CultureInfo("ja-JP")
                ci.DateTimeFormat.Calendar = New JapaneseCalendar
                Return ci
            End Get
        End Property

#Region "和暦"
        ''' <summary>
        ''' The era of iDate: its name, letter and year (1 for the first year); "" and the Western year
        ''' before 明治.
        ''' </summary>
        Private Shared Sub get元号と年(ByVal iDate As Date, ByRef o元号 As String, ByRef o年 As Integer, Optional ByRef o略号 As String = "")
            For i As Integer = 0 To DateJp.元号一覧.GetLength(0) - 1
                Dim 開始 As Date = CDate(DateJp.元号一覧(i, 2))
                If 開始 <= iDate Then
                    o元号 = CStr(DateJp.元号一覧(i, 0))
                    o略号 = CStr(DateJp.元号一覧(i, 1))
                    o年 = iDate.Year - 開始.Year + 1
                    Return
                End If
            Next
            o元号 = "" : o略号 = ""
            o年 = iDate.Year
        End Sub

        ''' <summary>
        ''' e.g. "令和06年" ("令和元年"); with is年数字 "令和01年"; with is空白 a space after the era.
        ''' </summary>
        Private Shared Function 和暦年(ByVal iDate As Date, Optional ByVal is年数字 As Boolean = False, Optional ByVal is空白 As Boolean = False) As String
            Return Get元号(iDate) & If(is空白, " ", "") & If(is年数字, 年2桁(iDate), GetJapaneseEraYearAs元Or00(iDate)) & "年"
        End Function

        Private Shared Function 年2桁(ByVal iDate As Date) As String
            Dim g As String = "", y As Integer
            get元号と年(iDate, g, y)
            Return y.ToString("00")
        End Function

        Public Shared Function Get元号(Optional ByVal iDate As Date = Nothing) As String
            If iDate = Nothing Then iDate = Today
            Dim g As String = "", y As Integer
            get元号と年(iDate, g, y)
            Return g
        End Function

        ''' <summary>
        ''' The year in its era: "元" for the first, else two digits ("06").
        ''' </summary>
        Public Shared Function GetJapaneseEraYearAs元Or00(ByVal iDate As Date) As String
            Dim s As String = 年2桁(iDate)
            Return If(s = "01", "元", s)
        End Function

        Public Shared Function 和暦Y(ByVal iDate As Date, Optional ByVal isNull空白 As Boolean = True) As String
            If isNull空白 AndAlso mAdo.isNullDate(iDate) Then Return ""
            Return 和暦年(iDate)
        End Function

        Public Shared Function 和暦YM(ByVal iDate As Date, Optional ByVal isNull空白 As Boolean = True) As String
            If isNull空白 AndAlso mAdo.isNullDate(iDate) Then Return ""
            Return 和暦年(iDate) & iDate.ToString("MM月")
        End Function

        Public Shared Function 和暦YMD(ByVal iDate As Date, Optional ByVal isNull空白 As Boolean = True) As String
            If isNull空白 AndAlso mAdo.isNullDate(iDate) Then Return ""
            Return 和暦年(iDate) & iDate.ToString("MM月dd日")
        End Function

        Public Shared Function 和暦MD(ByVal iDate As Date, Optional ByVal isNull空白 As Boolean = True) As String
            If isNull空白 AndAlso mAdo.isNullDate(iDate) Then Return ""
            Return iDate.ToString("MM月dd日")
        End Function

        ''' <summary>
        ''' e.g. "令和06年04月01日 09:05".
        ''' </summary>
        Public Shared Function 和暦YMDHM(ByVal iDate As Date) As String
            Return 和暦年(iDate) & iDate.ToString("MM月dd日 HH\:mm")
        End Function

        ''' <summary>
        ''' e.g. "令和06年04月01日 09時05分00秒" (no "/" or ":", so it can name a file).
        ''' </summary>
        Public Shared Function 和暦YMDHMS(ByVal iDate As Date) As String
            Return 和暦年(iDate) & iDate.ToString("MM月dd日 HH時mm分ss秒")
        End Function

        Public Shared Function 和暦Y_YearAsNumber(ByVal iDate As Date, Optional ByVal isNull空白 As Boolean = True) As String
            If isNull空白 AndAlso mAdo.isNullDate(iDate) Then Return ""
            Return 和暦年(iDate, True)
        End Function

        Public Shared Function 和暦YM_YearAsNumber(ByVal iDate As Date, Optional ByVal isNull空白 As Boolean = True) As String
            If isNull空白 AndAlso mAdo.isNullDate(iDate) Then Return ""
            Return 和暦年(iDate, True) & iDate.ToString("MM月")
        End Function

        Public Shared Function 和暦YMD_YearAsNumber(ByVal iDate As Date, Optional ByVal isNull空白 As Boolean = True) As String
            If isNull空白 AndAlso mAdo.isNullDate(iDate) Then Return ""
            Return 和暦年(iDate, True) & iDate.ToString("MM月dd日")
        End Function

        Public Shared Function 和暦YMDHM_YearAsNumber(ByVal iDate As Date) As String
            Return 和暦年(iDate, True) & iDate.ToString("MM月dd日 HH\:mm")
        End Function

        Public Shared Function 和暦YMDHMS_YearAsNumber(ByVal iDate As Date) As String
            Return 和暦年(iDate, True) & iDate.ToString("MM月dd日 HH時mm分ss秒")
        End Function

        ''' <summary>
        ''' e.g. "04月01日 09:05".
        ''' </summary>
        Public Shared Function 和暦MM月DD日空白HH_colon_MM(ByVal iDate As Date) As String
            Return iDate.ToString("MM月dd日 HH\:mm")
        End Function

        ''' <summary>
        ''' e.g. "R06.04.01"; "" for the empty date.
        ''' </summary>
        Public Shared Function 和暦簡略Dot表示YMD(ByVal iDate As Date) As String
            If mAdo.isNullDate(iDate) Then Return ""
            Dim g As String = "", y As Integer, r As String = ""
            get元号と年(iDate, g, y, r)
            Return r & y.ToString("00") & iDate.ToString("\.MM\.dd")
        End Function

        Public Shared Function __和暦HYYdotMMdotDD_内部用(ByVal iDate As Date) As String
            Return 和暦簡略Dot表示YMD(iDate)
        End Function

        ''' <summary>
        ''' Era letter, year and month, e.g. "R0604".
        ''' </summary>
        Public Shared Function __和暦YYYYMM_内部用(ByVal iDate As Date) As String
            Return 和暦簡略Dot表示YMD(iDate).Substring(0, 6).Replace(".", "")
        End Function

        ''' <summary>
        ''' The text of a date field: i見出し, a space, then e.g. "令和 06年04月01日"; "" for the empty
        ''' date with isNull空白.
        ''' </summary>
        Public Shared Function __和暦YMD_MyDate内部用(ByVal iDate As Date, Optional ByVal i見出し As String = "", Optional ByVal isNull空白 As Boolean = True) As String
            If isNull空白 AndAlso mAdo.isNullDate(iDate) Then Return ""
            Return 見出し付き(i見出し, 和暦年(iDate, False, True) & iDate.ToString("MM月dd日"))
        End Function

        Public Shared Function __和暦YM_MyDate内部用(ByVal iDate As Date, Optional ByVal i見出し As String = "", Optional ByVal isNull空白 As Boolean = True) As String
            If isNull空白 AndAlso mAdo.isNullDate(iDate) Then Return ""
            Return 見出し付き(i見出し, 和暦年(iDate, False, True) & iDate.ToString("MM月"))
        End Function

        Public Shared Function __和暦MD_MyDate内部用(ByVal iDate As Date, Optional ByVal i見出し As String = "", Optional ByVal isNull空白 As Boolean = True) As String
            If isNull空白 AndAlso mAdo.isNullDate(iDate) Then Return ""
            Return 見出し付き(i見出し, iDate.ToString("MM月dd日"))
        End Function

        ''' <summary>
        ''' For print: i見出し and e.g. "令和06年04月01日"; the empty date gives iNull時 (e.g. a blank
        ''' "　　  年  月  日" to fill in by hand).
        ''' </summary>
        Public Shared Function __和暦YMD_印刷用_年号の後に空白無し(ByVal iDate As Date, Optional ByVal i見出し As String = "", Optional ByVal iNull時 As String = "") As String
            If mAdo.isNullDate(iDate) Then Return 見出し付き(i見出し, iNull時)
            Return 見出し付き(i見出し, 和暦YMD(iDate))
        End Function

        Public Shared Function __和暦YMDHM_年号の後に空白無し(ByVal iDate As Date, Optional ByVal i見出し As String = "") As String
            If mAdo.isNullDate(iDate) Then Return ""
            Return 見出し付き(i見出し, 和暦YMDHM(iDate))
        End Function

        Private Shared Function 見出し付き(ByVal i見出し As String, ByVal iText As String) As String
            Return If(i見出し = "", iText, i見出し & " " & iText)
        End Function
#End Region

#Region "西暦"
        ''' <summary>
        ''' e.g. "2024-04-01 09:05:00": the form of the レコード*情報 stamps that the program writes (CONVERT
        ''' style 121, 001's hyphened dates) and that 010's upload and the caches compare them with.
        ''' </summary>
        Public Shared Function 西暦YMDHMS(ByVal iDate As Date) As String
            Return iDate.ToString("yyyy\-MM\-dd HH\:mm\:ss")
        End Function

        Public Shared Function 西暦YMDHM(ByVal iDate As Date) As String
            Return iDate.ToString("yyyy\/MM\/dd HH\:mm")
        End Function

        Public Shared Function 西暦YMD(ByVal iDate As Date) As String
            Return iDate.ToString("yyyy\/MM\/dd")
        End Function

        ''' <summary>
        ''' yyyy/mm/dd, as SQL Server's CONVERT style 111.
        ''' </summary>
        Public Shared Function 西暦YMD_SQL形式111_Slash(ByVal iDate As Date) As String
            Return 西暦YMD(iDate)
        End Function

        Public Shared Function __西暦YYYYMMDD_内部用(ByVal iDate As Date) As String
            Return iDate.ToString("yyyyMMdd")
        End Function

        Public Shared Function __西暦YYYYMMDDHHMMSS_内部用(ByVal iDate As Date) As String
            Return iDate.ToString("yyyyMMddHHmmss")
        End Function

        Public Shared Function __西暦YYYY_MM_DD_HH_MM_SS_内部用(ByVal iDate As Date) As String
            Return 西暦YMDHMS(iDate) ' the form of the レコード*情報 stamps, which its callers compare with
        End Function

        Public Shared Function __西暦MMDD_内部用_スラッシュ付き(ByVal iDate As Date) As String
            If mAdo.isNullDate(iDate) Then Return ""
            Return iDate.ToString("MM\/dd")
        End Function

        Public Shared Function __西暦HH_MM_内部用(ByVal iDate As Date) As String
            Return iDate.ToString("HH\:mm")
        End Function

        Public Shared Function 時間HM(ByVal iDate As Date, Optional ByVal isNull空白 As Boolean = True) As String
            If isNull空白 AndAlso mAdo.isNullDate(iDate) Then Return ""
            Return iDate.ToString("HH\:mm")
        End Function

        Public Shared Function 時間HMS(ByVal iDate As Date, Optional ByVal isNull空白 As Boolean = True) As String
            If isNull空白 AndAlso mAdo.isNullDate(iDate) Then Return ""
            Return iDate.ToString("HH\:mm\:ss")
        End Function

        ''' <summary>
        ''' e.g. "9時5分".
        ''' </summary>
        Public Shared Function H時M分(ByVal iDate As Date, Optional ByVal isNull空白 As Boolean = True) As String
            If isNull空白 AndAlso mAdo.isNullDate(iDate) Then Return ""
            Return iDate.Hour & "時" & iDate.Minute & "分"
        End Function

        Public Shared Function 西暦Y_Int(ByVal iDate As Date) As Integer
            Return iDate.Year
        End Function

        Public Shared Function 西暦M_Int(ByVal iDate As Date) As Integer
            Return iDate.Month
        End Function

        Public Shared Function 日付D_Int(ByVal iDate As Date) As Integer
            Return iDate.Day
        End Function

        Public Shared Function 西暦D_Int(ByVal iDate As Date) As Integer
            Return iDate.Day
        End Function

        ''' <summary>
        ''' The date without its time.
        ''' </summary>
        Public Shared Function 日付D(ByVal iDate As Date) As Date
            Return iDate.Date
        End Function

        Public Shared Function 西暦YMD_年月日のみ(ByVal iDate As Date) As Date
            Return iDate.Date
        End Function

        ''' <summary>
        ''' The day at 23:59:59.
        ''' </summary>
        Public Shared Function 西暦YMD_最終時間つき(ByVal iDate As Date) As Date
            Return iDate.Date.AddDays(1).AddSeconds(-1)
        End Function

        ''' <summary>
        ''' yyyymm, e.g. 202404.
        ''' </summary>
        Public Shared Function 西暦YM_Int(ByVal iDate As Date) As Integer
            Return iDate.Year * 100 + iDate.Month
        End Function

        Public Shared Function 西暦YM_Int2Date日指定(ByVal iYM As Integer, ByVal i日 As Integer) As Date
            Return New Date(iYM \ 100, iYM Mod 100, i日)
        End Function

        Public Shared Function 西暦YM_Int2Date月初(ByVal iYM As Integer) As Date
            Return 西暦YM_Int2Date日指定(iYM, 1)
        End Function

        ''' <summary>
        ''' As VB's DateSerial reads it: the day before the first of the next month (a year-month not yet set, 0, gives
        ''' 1999/12/31, as a record read before its month is set asks for it).
        ''' </summary>
        Public Shared Function 西暦YM_Int2Date月末(ByVal iYM As Integer) As Date
            Return DateSerial(iYM \ 100, iYM Mod 100 + 1, 0)
        End Function

        Public Shared Function 西暦YM_Int翌月または前月(ByVal iYM As Integer, ByVal i月数 As Integer) As Integer
            Return 西暦YM_Int(西暦YM_Int2Date月初(iYM).AddMonths(i月数))
        End Function

        ''' <summary>
        ''' Day i日 of iDate's month.
        ''' </summary>
        Public Shared Function 西暦YMD_Date日指定(ByVal iDate As Date, ByVal i日 As Integer) As Date
            Return New Date(iDate.Year, iDate.Month, i日)
        End Function

        ''' <summary>
        ''' The first day of a month given as a date or as yyyymm.
        ''' </summary>
        Public Shared Function 月初(ByVal iDate As Object) As Date
            If TypeOf iDate Is Integer Then Return 西暦YM_Int2Date月初(CInt(iDate))
            Dim d As Date = DateJp.CDate(iDate)
            Return New Date(d.Year, d.Month, 1)
        End Function

        Public Shared Function 月末(ByVal iDate As Object) As Date
            Return 月初(iDate).AddMonths(1).AddDays(-1)
        End Function

        Public Shared Function 月末_最終時間(ByVal iDate As Object) As Date
            Return 西暦YMD_最終時間つき(月末(iDate))
        End Function

        Public Shared Function 翌日または前日(ByVal iDate As Date, ByVal i日数 As Integer) As Date
            Return iDate.AddDays(i日数)
        End Function

        Public Shared Function 翌月または前月(ByVal iDate As Date, ByVal i月数 As Integer) As Date
            Return iDate.AddMonths(i月数)
        End Function

        Public Shared Function 翌年または前年(ByVal iDate As Date, ByVal i年数 As Integer) As Date
            Return iDate.AddYears(i年数)
        End Function

        ''' <summary>
        ''' Full years on i基準日 (today when omitted).
        ''' </summary>
        Public Shared Function 年齢(ByVal i生年月日 As Date, Optional ByVal i基準日 As Date = Nothing) As Integer
            If mAdo.isNullDate(i基準日) Then i基準日 = Today
            Dim ret As Integer = i基準日.Year - i生年月日.Year
            If i基準日.Month * 100 + i基準日.Day < i生年月日.Month * 100 + i生年月日.Day Then ret -= 1
            Return ret
        End Function
#End Region

#Region "曜日・時刻・期間"
        ''' <summary>
        ''' 1 to 7 from Sunday (Mid("日月火水木金土", n, 1)); without is日曜始まり from Monday.
        ''' </summary>
        Public Shared Function 曜日_Index(ByVal iDate As Date, Optional ByVal is日曜始まり As Boolean = True) As Integer
            Return If(is日曜始まり, Weekday(iDate, FirstDayOfWeek.Sunday), Weekday(iDate, FirstDayOfWeek.Monday))
        End Function

        ''' <summary>
        ''' e.g. "月曜日".
        ''' </summary>
        Public Shared Function 曜日_String(ByVal iDate As Date) As String
            Return Mid("日月火水木金土", 曜日_Index(iDate), 1) & "曜日"
        End Function

        ''' <summary>
        ''' e.g. "(月)".
        ''' </summary>
        Public Shared Function 曜日_カッコつき1文字(ByVal iDate As Date) As String
            Return "(" & Mid("日月火水木金土", 曜日_Index(iDate), 1) & ")"
        End Function

        ''' <summary>
        ''' A time text ("9:30") as the time of day; none is 00:00.
        ''' </summary>
        Public Shared Function Parse開始時刻(ByVal iTime As String) As TimeSpan
            If iTime Is Nothing OrElse iTime.Trim = "" Then Return TimeSpan.Zero
            Return CDate(iTime).TimeOfDay
        End Function

        ''' <summary>
        ''' As Parse開始時刻, but none is the end of the day, 23:59:59.
        ''' </summary>
        Public Shared Function Parse終了時刻(ByVal iTime As String) As TimeSpan
            If iTime Is Nothing OrElse iTime.Trim = "" Then Return New TimeSpan(23, 59, 59)
            Return Parse開始時刻(iTime)
        End Function

        ''' <summary>
        ''' True when the periods share a moment; with is端を含む a period ending as the other starts counts.
        ''' </summary>
        Public Shared Function Isお互いの期間が重なっている(ByVal iA開始 As Date, ByVal iA終了 As Date, ByVal iB開始 As Date, ByVal iB終了 As Date, Optional ByVal is端を含む As Boolean = True) As Boolean
            If is端を含む Then Return iA開始 <= iB終了 AndAlso iB開始 <= iA終了
            Return iA開始 < iB終了 AndAlso iB開始 < iA終了
        End Function

        ''' <summary>
        ''' True when the period iB lies wholly within the period iA.
        ''' </summary>
        Public Shared Function Is期間の中に完全に含まれる(ByVal iA開始 As Date, ByVal iA終了 As Date, ByVal iB開始 As Date, ByVal iB終了 As Date) As Boolean
            Return iA開始 <= iB開始 AndAlso iB終了 <= iA終了
        End Function
#End Region
    End Class
End Module
