' Defines the category strings for meal and fluid-intake records. It exposes one such record,
' whose fields come from cデータ_食事摂取, through the report and care-record interfaces. The category in
' 食事摂取_区分 steers most getters: the sort time falls back to default meal times from
' mCashManager.m初期値情報, the date header appends either the category or the fluid time, and the
' content lists different intake items per category. Get食事摂取量From内部キー turns stored internal keys
' into display text by searching the combo lists.
Imports FCLib
Imports FCLib.fc
Imports FCLib.mAdo
Imports FCLib.DateJp
Imports FCLib.cアルファベット

''' <summary>
''' データアクセス用
''' </summary>
''' <remarks></remarks>
Public MustInherit Class 食事摂取記録_定数
    ''' <summary>
    ''' Matched by exact string against 食事摂取_区分. These are Shared fields rather than constants, so
    ''' reassigning one changes every comparison below.
    ''' </summary>
    Public Shared ASA_SYOKU As String = "朝食"
    Public Shared AM_OYATSU As String = "amおやつ"
    Public Shared HIRU_SYOKU As String = "昼食"
    Public Shared PM_OYATSU As String = "pmおやつ"
    Public Shared YORU_SYOKU As String = "夕食"
    Public Shared SUIBUN As String = "その他水分摂取"
End Class

''' <summary>
''' TBL_食事摂取記録
''' </summary>
''' <remarks></remarks>
Public Class cデータ_ケア記録用_食事摂取記録
    Inherits cデータ_食事摂取
    Implements Iデータ_ケア記録, Iデータ_レポート

    ''' <summary>
    ''' Builds a date string from 対象年月日, adds a time, and parses the result with DateJp.CDate.
    ''' </summary>
    Public Readonly Property GetDateソート用日付() As Date Implements Iデータ_ケア記録.GetDateソート用日付
        Get
            Dim str As String = d日付関係.西暦YMD_SQL形式111_Slash(Me.対象年月日)
            ' For any category except その他水分摂取, a non-null 食事摂取_時刻 is used as is and the getter
            ' returns early.
            If Me.食事摂取_区分 <> 食事摂取記録_定数.SUIBUN And mAdo.isNullDate(Me.食事摂取_時刻) = False Then
                str &= " " & Me.食事摂取_時刻.ToShortTimeString
                Return DateJp.CDate(str)
            End If

            'その他水分摂取の対応
            Select Case Me.食事摂取_区分
                ' Fallback: a meal or snack without a time sorts at the default time configured
                ' for its category. For example, a 昼食 record with a null time sorts at 食事時間_昼食 on
                ' its date.
                Case 食事摂取記録_定数.ASA_SYOKU
                    str &= " " & mCashManager.m初期値情報.食事時間_朝食.ToShortTimeString
                Case 食事摂取記録_定数.AM_OYATSU
                    str &= " " & mCashManager.m初期値情報.食事時間_amおやつ.ToShortTimeString
                Case 食事摂取記録_定数.HIRU_SYOKU
                    str &= " " & mCashManager.m初期値情報.食事時間_昼食.ToShortTimeString
                Case 食事摂取記録_定数.PM_OYATSU
                    str &= " " & mCashManager.m初期値情報.食事時間_pmおやつ.ToShortTimeString
                Case 食事摂取記録_定数.YORU_SYOKU
                    str &= " " & mCashManager.m初期値情報.食事時間_夕食.ToShortTimeString
                Case 食事摂取記録_定数.SUIBUN
                    ' The fluid category always takes its own その他水分摂取_時刻, formatted with 時間HM; the
                    ' meal cases use ToShortTimeString, whose output follows the current culture.
                    str &= " " & d日付関係.時間HM(Me.その他水分摂取_時刻, False)
            End Select

            ' A category that matches none of the cases is parsed from the date text alone.
            Return DateJp.CDate(str)
        End Get
    End Property

    ''' <summary>
    ''' 記録者
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>記録者として表示される文字列を取得します。</remarks>
    Public Readonly Property GetString記録者() As String Implements Iデータ_レポート.GetString記録者
        Get
            Return mCashManager.Get職員情報(Me.職員コード).氏名
        End Get
    End Property

    ''' <summary>
    ''' 職員情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString職員情報() As String Implements Iデータ_レポート.GetString職員情報
        Get
            Return Me.職員コード
        End Get
    End Property

    ''' <summary>
    ''' 記録日時
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Readonly Property GetString記録日時() As String Implements Iデータ_ケア記録.GetString記録日時
        Get
            ' Same body as GetString記録日時_change_Readonly. It serves both interfaces, as Iデータ_ケア記録
            ' inherits Iデータ_レポート.
            Dim ret = d日付関係.和暦YMD(Me.対象年月日, False) & _
                   d日付関係.曜日_カッコつき1文字(Me.対象年月日)

            ' Fluid records show their time after the weekday. Snack records put the category on a
            ' new line, indented by spaces. Other categories append the category directly after
            ' the weekday, with no time.
            Select Case Me.食事摂取_区分
                Case 食事摂取記録_定数.SUIBUN
                    ret &= d日付関係.時間HM(Me.その他水分摂取_時刻, False)
                Case 食事摂取記録_定数.AM_OYATSU, 食事摂取記録_定数.PM_OYATSU
                    ret &= vbCrLf
                    ret &= "                 " & Me.食事摂取_区分
                Case Else
                    ret &= Me.食事摂取_区分
            End Select

            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Private and used by nothing: GetString記録日時 serves both interfaces.
    ''' </summary>
    Private Readonly Property GetString記録日時_change_Readonly() As String
        Get
            Dim ret = d日付関係.和暦YMD(Me.対象年月日, False) & _
                   d日付関係.曜日_カッコつき1文字(Me.対象年月日)

            Select Case Me.食事摂取_区分
                Case 食事摂取記録_定数.SUIBUN
                    ret &= d日付関係.時間HM(Me.その他水分摂取_時刻, False)
                Case 食事摂取記録_定数.AM_OYATSU, 食事摂取記録_定数.PM_OYATSU
                    ret &= vbCrLf
                    ret &= "                 " & Me.食事摂取_区分
                Case Else
                    ret &= Me.食事摂取_区分
            End Select

            Return ret
        End Get
    End Property


    Public Readonly Property GetString内容() As String Implements Iデータ_レポート.GetString内容
        Get
            Dim str As String = ""
            Dim cacheStr As String = ""
            ' The items listed depend on the category and are joined without separators; a
            ' category that matches no case leaves only the memo part.
            Select Case Me.食事摂取_区分
                Case 食事摂取記録_定数.ASA_SYOKU, 食事摂取記録_定数.HIRU_SYOKU, 食事摂取記録_定数.YORU_SYOKU
                    ' Each amount is the display text for the stored internal key in its combo
                    ' list.
                    str &= String.Format("【主食】{0}", Me.Get食事摂取量From内部キー(ComboData_食事_主食, Me.食事_主食))
                    str &= String.Format("【副食】{0}", Me.Get食事摂取量From内部キー(ComboData_食事_副食, Me.食事_副食))

                    cacheStr = (Me.Get食事摂取量From内部キー(ComboData_食事_汁物, Me.食事_汁物))
                    str &= String.Format("【汁物】{0}", cacheStr)

                    cacheStr = (Me.Get食事摂取量From内部キー(ComboData_食事_お茶類, Me.食事_お茶類))
                    str &= String.Format("【お茶類】{0}", cacheStr)
                Case 食事摂取記録_定数.AM_OYATSU, 食事摂取記録_定数.PM_OYATSU
                    str &= String.Format("【おやつ】{0}", Me.Get食事摂取量From内部キー(ComboData_おやつ_おやつ, Me.おやつ_おやつ))

                    cacheStr = (Me.Get食事摂取量From内部キー(ComboData_おやつ_飲み物, Me.おやつ_飲み物))
                    str &= String.Format("【飲み物】{0}", cacheStr)
                Case 食事摂取記録_定数.SUIBUN
                    str &= "【区分】" & Me.食事摂取_区分 & vbCrLf
                    cacheStr = (Me.Get食事摂取量From内部キー(ComboData_その他_水分摂取, Me.その他水分摂取_水分))
                    str &= String.Format("【水分】{0}", cacheStr)
                    ' The fluid content is decoded from its stored form, and an empty result is
                    ' replaced by two spaces through fun空文字ならスペース返却.
                    str &= String.Format("【内容】{0}", fun空文字ならスペース返却(s文字関係.DecodeChar(Me.その他水分摂取_内容, True), 2))
            End Select

            ' The memo block is appended for any category when メモ is non-empty; SenteceToString
            ' gets 20 here.
            If Me.メモ <> "" Then
                str &= vbCrLf
                str &= vbCrLf & "メモ："
                str &= vbCrLf & " -------------------------------------------------------"
                str &= vbCrLf & m印刷処理.SenteceToString(Me.メモ, 20)
            End If

            Return str
        End Get
    End Property

    Public Readonly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
        Get
            ' Fixed label shared by meal and fluid records; GetString分類補助情報 gives the specific
            ' category.
            Return "食事/水分摂取記録"
        End Get
    End Property


    Public ReadOnly Property GetString分類番号() As Integer Implements Iデータ_レポート.GetString分類番号
        Get
            ' 2 marks meal and fluid records, compared with 0 for charge records and 1 for
            ' progress records.
            Return 2
        End Get
    End Property


    Public Sub Showデータtoケア記録行Ctl(Ctl As ケア記録行表示Ctl, m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        ' The row gets the recorder's own job type, not the m検索_職種 argument.
        Ctl.ShowDataToScreen(Me, Me.GetString職種(""))
    End Sub

    Public Function CreateDlgケア記録(IsNew As Boolean, 設定画面ID As en.設定画面ID) As Form Implements Iデータ_レポート.CreateDlgケア記録, Iデータ_ケア記録.CreateDlgケア記録
        ' The dialog receives this instance as mdata after construction.
        Dim ret = New dケア記録_食事水分(IsNew, 設定画面ID)
        ret.mdata = Me
        Return ret
    End Function



    ''' <summary>
    ''' 内部キーから食事摂取量を取得
    ''' </summary>
    ''' <param name="comboList"></param>
    ''' <param name="i内部キー"></param>
    ''' <returns></returns>
    ''' <remarks>予想表示するテキストを返却します。（短縮番号まで）
    ''' 食事摂取量の説明項目を非表示にした場合利用します。</remarks>
    Function Get食事摂取量From内部キー(comboList As FCLib.cComboData(), i内部キー As String) As String
        ' A missing or empty list, or an empty key, gives an empty string.
        If comboList Is Nothing OrElse 0 = comboList.Length Then Return ""
        If "" = i内部キー Then Return ""

        ' The first item whose 内部キー equals the key supplies the first entry of its 表示テキスト情報.
        For Each item In comboList
            If item.内部キー = i内部キー Then
                Return item.表示テキスト情報(0).表示テキスト
            End If
        Next

        'なかったら先頭を返す
        'なかったらスペースで2バイト空けて返す. 20080813
        Dim str取得テキスト = comboList(0).表示テキスト情報(0).表示テキスト
        ' With no match, the key is returned with the tail of the first item's first display text:
        ' the part from its last space to the end. Mid with InStrRev keeps that space, so key "k"
        ' with first text "x y" gives "k y", and a first text with no space gives just "k".
        If 0 < InStr(str取得テキスト, " ") Then
            str取得テキスト = Mid(str取得テキスト, InStrRev(str取得テキスト, " "))
        Else
            str取得テキスト = ""
        End If

        Return i内部キー & str取得テキスト
    End Function

    Function fun空文字ならスペース返却(ByVal iStr As String, ByVal iSpaces As Integer) As String
        ' iStr must not be Nothing, because its Length is read. An empty string becomes iSpaces
        ' spaces; for example, 2 gives two spaces.
        If (iStr.Length = 0) Then
            Return Space(iSpaces)
        End If
        Return iStr
    End Function

    Public ReadOnly Property GetString職種(arg検索中の職種 As String) As String Implements Iデータ_レポート.GetString職種
        Get
            ' IIf evaluates both arguments, so the staff lookup by 職員コード runs even when a job type
            ' is passed in.
            Return CStr(IIf("" = arg検索中の職種, mCashManager.Get職員情報(Me.GetString職員情報).職種(True), arg検索中の職種))
        End Get
    End Property

    Public ReadOnly Property GetString職種() As String Implements Iデータ_ケア記録.GetString職種
        Get
            Return mCashManager.Get職員情報(Me.GetString職員情報).職種(True)
        End Get
    End Property

    ''' <summary>
    ''' 利用者名
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString利用者名() As String Implements Iデータ_レポート.GetString利用者名
        Get
            ' The name comes straight from 本人_氏名, not from the resident lookup used for sorting.
            Return Me.本人_氏名
        End Get
    End Property

    ''' <summary>
    ''' 掲載期間(月数)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetInteger掲載期間() As Integer Implements Iデータ_レポート.GetInteger掲載期間
        Get
            ' The selected period is passed through; GetImage掲載 builds its image from the same
            ' value.
            Return Me.期間_選択項目
        End Get
    End Property

    ''' <summary>
    ''' ソート用掲載期限日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetDateソート用掲載期限日() As Date Implements Iデータ_レポート.GetDateソート用掲載期限日
        Get
            Return Me.掲載期限日
        End Get
    End Property

    ''' <summary>
    ''' Uses simeiKana_Trimなし as stored, whereas GetStringソート用利用者氏名カナ passes simeiKana through
    ''' cCashComparer.
    ''' </summary>
    Public ReadOnly Property GetStringソート用利用者名() As String Implements Iデータ_レポート.GetStringソート用利用者名
        Get
            ''20140515 Trim抜け
            Return mCashManager.Get利用者情報(Me.FK_利用者).simeiKana_Trimなし
        End Get
    End Property

    Public ReadOnly Property GetString利用者キー() As String Implements Iデータ_レポート.GetString利用者キー
        Get
            Return Me.FK_利用者
        End Get
    End Property

    Public ReadOnly Property GetImage掲載() As System.Drawing.Image Implements Iデータ_レポート.GetImage掲載
        Get
            Return cレポート一覧.Get掲載イメージ(Me.期間_選択項目, True)
        End Get
    End Property

    Public ReadOnly Property GetImage内容() As System.Drawing.Image Implements Iデータ_レポート.GetImage内容
        Get
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property GetString分類補助情報() As String Implements Iデータ_レポート.GetString分類補助情報
        Get
            ' The secondary category text is the category itself, such as 昼食 or その他水分摂取.
            Return Me.食事摂取_区分
        End Get
    End Property

    Public ReadOnly Property GetString職員名() As String Implements Iデータ_レポート.GetString職員名
        Get
            Return Me.GetString記録者
        End Get
    End Property

    Public ReadOnly Property GetStringソート用利用者氏名カナ() As String Implements Iデータ_レポート.GetStringソート用利用者氏名カナ
        Get
            Return cCashComparer(Of Object).f_Adjustソート用_姓名(mCashManager.Get利用者情報(Me.GetString利用者キー).simeiKana)
        End Get
    End Property
End Class


''' <summary>
''' レポート用データクラス
''' </summary>
''' <remarks></remarks>
Public Class cデータ_ケア記録用予約情報
    Inherits cデータ_予約情報

    Public Is入居日 As Boolean

    ''' <summary>
    ''' A stored value with no logic in this class, unlike the GetDateソート用日付 getters of the record
    ''' classes above.
    ''' </summary>
    Public ソート用日付 As Date

End Class
