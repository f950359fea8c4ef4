' Holds one care-record entry that comes from an external linked system, with up to thirty
' free-text columns, and shows it in the care-record list and in reports through the two
' interfaces it implements. `_pDic独自項目名` decides which columns appear and how they are labelled.
' `GetString内容` walks that dictionary, resolves each key through `Get独自項目Value`, and joins the
' labelled values into one decoded text. Staff and user details are looked up in `mCashManager` by
' `職員コード` and `PK_利用者`. Several report-only members return fixed values. `_pDic独自項目名` must be
' assigned before `GetString内容` is read, because the `For Each` over it cannot run on Nothing.
Imports System.Collections.Generic
Imports System.Drawing
Imports FCLib


''' <summary>
''' 関連システム連携処理徹底にて追加
''' </summary>
Public Class cデータ_連携情報
    Inherits cデータ_基本
    Implements Iデータ_ケア記録
    Implements Iデータ_レポート

    ''' <summary>
    ''' Keys are column IDs "01"–"30" and values are the display labels. Lines in the content follow
    ''' this dictionary's enumeration order.
    ''' </summary>
    Public Property _pDic独自項目名 As Dictionary(Of String, String)
    ''' <summary>
    ''' Returned as the category by GetString分類, so each linked system shows under its own name.
    ''' </summary>
    Public Property _p連携システム名 As String
    Public 連携先ID As String
    Public 連携ファイルID As String
    Public 連携ファイルSUBID As String

    ''' <summary>
    ''' レコード作成時刻と同じ
    ''' </summary>
    Public 記録日時 As DateTime

    ''' <summary>
    ''' 利用者テーブルと文字数を合わせておきたく文字列を利用    2013/12/09
    ''' </summary>
    Public PK_利用者 As String

    ''' <summary>
    ''' Key used for the staff name and 職種 lookups in `mCashManager`.
    ''' </summary>
    Public 職員コード As String
    ''' <summary>
    ''' The thirty columns are read only through Get独自項目Value, which matches the two-digit key.
    ''' </summary>
    Public 独自項目_01 As String
    Public 独自項目_02 As String
    Public 独自項目_03 As String
    Public 独自項目_04 As String
    Public 独自項目_05 As String
    Public 独自項目_06 As String
    Public 独自項目_07 As String
    Public 独自項目_08 As String
    Public 独自項目_09 As String
    Public 独自項目_10 As String
    Public 独自項目_11 As String
    Public 独自項目_12 As String
    Public 独自項目_13 As String
    Public 独自項目_14 As String
    Public 独自項目_15 As String
    Public 独自項目_16 As String
    Public 独自項目_17 As String
    Public 独自項目_18 As String
    Public 独自項目_19 As String
    Public 独自項目_20 As String
    Public 独自項目_21 As String
    Public 独自項目_22 As String
    Public 独自項目_23 As String
    Public 独自項目_24 As String
    Public 独自項目_25 As String
    Public 独自項目_26 As String
    Public 独自項目_27 As String
    Public 独自項目_28 As String
    Public 独自項目_29 As String
    Public 独自項目_30 As String
    Public レコード作成情報 As String
    Public レコード更新情報 As String
    Public レコード削除情報 As String
    Public 更新ユーザー情報 As String

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    Public Shared ReadOnly Property _TBL名 As String
        Get
            Return "T_記録_共通"
        End Get
    End Property

#Region "コンストラクタ"
    ''' <summary>
    ''' Unlike the medication record, this constructor passes no item list or table name and runs no
    ''' field registration.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region

#Region "ケア記録必要メソッド"
    ''' <summary>
    ''' DateTime 記録日時 ソート時や null時表示等に利用
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetDateソート用日付() As DateTime Implements Iデータ_ケア記録.GetDateソート用日付
        Get
            ' Sorting uses the record time, which the field comment says equals the creation time.
            Return Me.記録日時
        End Get
    End Property


    ''' <summary>
    ''' 記録者(印刷書式あり○○様)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString記録者() As String Implements Iデータ_ケア記録.GetString記録者
        Get
            Return mCashManager.Get職員情報(Me.職員コード).氏名
        End Get
    End Property

    ''' <summary>
    ''' String 職員情報(表示させる意図のある内容ではなく内部情報　例 IDなど)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString職員情報() As String Implements Iデータ_ケア記録.GetString職員情報
        Get
            Return Me.職員コード
        End Get
    End Property

    ''' <summary>
    ''' String 記録日時(印刷書式あり、曜日つき)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString記録日時() As String Implements Iデータ_ケア記録.GetString記録日時
        Get
            ' Same layout as the medication record's date string, but built from `記録日時`.
            Return _
            FCLib.fc.d日付関係.和暦YMD(Me.記録日時) _
                & FCLib.fc.d日付関係.曜日_カッコつき1文字(Me.記録日時) _
                & FCLib.fc.d日付関係.時間HM(Me.記録日時)
        End Get
    End Property


    ''' <summary>
    ''' 内容(掲載文)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString内容() As String Implements Iデータ_ケア記録.GetString内容
        Get
            Dim sL As New List(Of String) ' 30
            Dim s As String

            Dim 項目名 As String

            ' Every dictionary entry produces a line, even one whose column is empty. Key "31"
            ' would yield "【label】" with nothing after it, because Get独自項目Value returns "".
            For Each data As KeyValuePair(Of String, String) In Me._pDic独自項目名
                ' 取得する独自項目の'項目ID取り出し

                項目名 = data.Value
                s = Get独自項目Value(data.Key)

                sL.Add("【" & 項目名 & "】" & s)
            Next

            Dim ss As String

            ' Lines are joined first so that a single decode pass covers the labels and values
            ' together.
            ss = String.Join(System.Environment.NewLine, sL.ToArray)

            '独自項目の内容に半角記号がある場合はここでdecode
            '日報_2012/12/08  

            ss = FCLib.fc.s文字関係.DecodeChar(ss, True)


            Return ss

        End Get
    End Property

    ''' <summary>
    ''' 内容に掲載する物を返す
    ''' </summary>
    ''' <param name="id">項目識別子</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Get独自項目Value(id As String) As String
        ' Matching is on the exact string, so "1" or " 01" does not select column 01 and falls to
        ' Case Else.
        Select Case id
            Case "01"
                Return 独自項目_01
            Case "02"
                Return Me.独自項目_02
            Case "03"
                Return Me.独自項目_03
            Case "04"
                Return Me.独自項目_04
            Case "05"
                Return Me.独自項目_05
            Case "06"
                Return Me.独自項目_06
            Case "07"
                Return Me.独自項目_07
            Case "08"
                Return Me.独自項目_08
            Case "09"
                Return Me.独自項目_09
            Case "10"
                Return Me.独自項目_10
            Case "11"
                Return Me.独自項目_11
            Case "12"
                Return Me.独自項目_12

            Case "13"
                Return Me.独自項目_13

            Case "14"
                Return Me.独自項目_14

            Case "15"
                Return Me.独自項目_15

            Case "16"
                Return Me.独自項目_16

            Case "17"
                Return Me.独自項目_17

            Case "18"
                Return Me.独自項目_18

            Case "19"
                Return Me.独自項目_19

            Case "20"
                Return Me.独自項目_20

            Case "21"
                Return Me.独自項目_21

            Case "22"
                Return Me.独自項目_22

            Case "23"
                Return Me.独自項目_23

            Case "24"
                Return Me.独自項目_24

            Case "25"
                Return Me.独自項目_25

            Case "26"
                Return Me.独自項目_26

            Case "27"
                Return Me.独自項目_27

            Case "28"
                Return Me.独自項目_28

            Case "29"
                Return Me.独自項目_29

            Case "30"
                Return Me.独自項目_30

            Case Else
                ' Unknown IDs yield an empty value rather than an error.
                Return ""

        End Select

    End Function

    ''' <summary>
    ''' 大分類(分類ごとに名称が違うので適切な文字を返すこと)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
        Get
            ' Returns Nothing when no system name has been set.
            Return Me._p連携システム名
        End Get
    End Property

    ''' <summary>
    ''' 小分類あるばあいはそれに一致した内容を返す
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString分類番号() As Integer Implements Iデータ_ケア記録.GetString分類番号
        Get
            ' Fixed subcategory number; the medication record uses 13.
            Return 12
        End Get
    End Property

    ''' <summary>
    ''' 画面で選択されているデータに対しデータの内容を表示させる
    ''' </summary>
    ''' <param name="Ctl"></param>
    Public Sub Showデータtoケア記録行Ctl(ByVal Ctl As ケア記録行表示Ctl, m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        ' Ignores the `m検索_職種` argument and always passes the staff's own 職种 resolved through
        ' GetString職種("").
        Ctl.ShowDataToScreen(Me, Me.GetString職種(""))
    End Sub

    ''' <summary>
    ''' New記録用ダイアログ
    ''' </summary>
    ''' <returns></returns>
    Public Function CreateDlgケア記録(ByVal IsNew As Boolean, 設定画面ID As en.設定画面ID) As Form Implements Iデータ_ケア記録.CreateDlgケア記録, Iデータ_レポート.CreateDlgケア記録
        Return Nothing
    End Function

    'レポート用
    Public ReadOnly Property GetString職種(ByVal arg検索中の職種 As String) As String Implements Iデータ_ケア記録.GetString職種
        Get
            ' Same fallback as the medication record: empty or Nothing means this record's staff
            ' 職種, and IIf still performs the lookup in both cases.
            Return IIf("" = arg検索中の職種, _
                        mCashManager.Get職員情報(Me.GetString職員情報).職種(True), _
                        arg検索中の職種
                        )
        End Get
    End Property

    ''' <summary>
    ''' The report interface's variant takes no argument and always looks up the staff's own 職種.
    ''' </summary>
    Public ReadOnly Property GetString職種() As String Implements Iデータ_レポート.GetString職種
        Get
            Return mCashManager.Get職員情報(Me.GetString職員情報).職種(True)
        End Get
    End Property

    ''' <summary>
    ''' 利用者名称 2013/12/09
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString利用者名() As String Implements Iデータ_レポート.GetString利用者名
        Get
            ' Full name of the user keyed by `PK_利用者`, for report display.
            Return mCashManager.Get利用者情報(Me.PK_利用者).simei
        End Get
    End Property

    ''' <summary>
    ''' 掲載期間
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property GetInteger掲載期間 As Integer Implements Iデータ_レポート.GetInteger掲載期間
        Get
            ' No posting period applies; reports always receive 0.
            Return 0
        End Get

    End Property

    ''' <summary>
    ''' 掲載期限日付
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property GetDateソート用掲載期限日 As DateTime Implements Iデータ_レポート.GetDateソート用掲載期限日
        Get
            ' No posting deadline; MinValue is returned so that any date comparison sees it as the
            ' earliest.
            Return DateTime.MinValue
        End Get
    End Property


    ''' <summary>
    ''' ソート用利用者氏名 2013/12/17
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetStringソート用利用者名 As String Implements Iデータ_レポート.GetStringソート用利用者名
        Get
            ' Returns Nothing; kana-based sorting is provided separately by GetStringソート用利用者氏名カナ.
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' 利用者ID(下記のキーの値を返すこと)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString利用者キー() As String Implements Iデータ_レポート.GetString利用者キー
        Get
            Return Me.PK_利用者
        End Get
    End Property

    ''' <summary>
    ''' 掲載開始日に表示されるイメージ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetImage掲載() As Image Implements Iデータ_レポート.GetImage掲載
        Get
            ' No image is attached to the posting start date.
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' 内容が表す状態を対応するイメージが存在すれば返す
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetImage内容() As Image Implements Iデータ_レポート.GetImage内容
        Get
            ' No status image is associated with the content.
            Return Nothing
        End Get

    End Property

    ''' <summary>
    ''' 表示用補助情報(記録者等の副次情報)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString分類補助情報() As String Implements Iデータ_レポート.GetString分類補助情報
        Get
            ' No supplementary display text for linked records.
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' 記録者(印刷書式あり○○様)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetString職員名() As String Implements Iデータ_レポート.GetString職員名
        Get
            ' Same value as GetString記録者, exposed under the report interface.
            Return GetString記録者
        End Get
    End Property

    ''' <summary>
    ''' ソート用利用者氏名カナ 2014/11/18
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetStringソート用利用者氏名カナ As String Implements Iデータ_レポート.GetStringソート用利用者氏名カナ
        Get
            ' Kana name of the user keyed by `PK_利用者`, normalised by the comparer for sorting.
            Return cCashComparer(Of Object).f_Adjustソート用_姓名(mCashManager.Get利用者情報(Me.GetString利用者キー).simeiKana)

        End Get
    End Property

#End Region
End Class
