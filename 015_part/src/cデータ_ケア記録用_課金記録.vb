' Presents one charge record, whose fields come from cデータ_居住利用, through the report and care-record
' interfaces. The single timestamp 記録日時 serves both sorting and the date header. GetString内容
' assembles the target date, a unit-price-times-count line from Get計算式String and an optional
' comment. Members with no counterpart in a charge record return fixed values: an empty string,
' Integer.MinValue, Date.MinValue or Nothing.
Imports FCLib
Imports FCLib.fc
Imports FCLib.mAdo
Imports FCLib.DateJp

''' <summary>
''' TBL_課金記録用_課金
''' </summary>
Public Class cデータ_ケア記録用_課金記録
    Inherits cデータ_居住利用
    Implements Iデータ_ケア記録, Iデータ_レポート

    ''' <summary>
    ''' Sorts by the full 記録日時 value; there are no separate date and time fields to combine.
    ''' </summary>
    Public Readonly Property GetDateソート用日付() As Date Implements Iデータ_レポート.GetDateソート用日付
        Get
            Return Me.記録日時
        End Get
    End Property

    Public Readonly Property GetString記録者() As String Implements Iデータ_レポート.GetString記録者
        Get
            Return mCashManager.Get職員情報(Me.職員コード).氏名
        End Get
    End Property

    Public ReadOnly Property GetString職員情報() As String Implements Iデータ_レポート.GetString職員情報
        Get
            Return Me.職員コード
        End Get
    End Property


    Public Readonly Property GetString記録日時() As String Implements Iデータ_レポート.GetString記録日時
        Get
            ' Date, bracketed weekday and time all come from the one 記録日時 value.
            Return d日付関係.和暦YMD(Me.記録日時, False) & _
                    d日付関係.曜日_カッコつき1文字(Me.記録日時) & _
                        d日付関係.時間HM(Me.記録日時, False)
        End Get
    End Property

    Public ReadOnly Property GetString内容() As String Implements Iデータ_レポート.GetString内容
        Get
            Dim str As String = ""
            ' The target date always leads, followed by a blank line, even when the calculation
            ' line is empty.
            str &= "【対象年月日】" & d日付関係.和暦YMD(Me._対象年月日, False) & vbCrLf & vbCrLf

            str &= Get計算式String()

            ' The comment block, with its heading and separator, is added only when コメント is
            ' non-empty; SenteceToString gets 20 here.
            If "" <> Me.コメント Then
                str &= vbCrLf & vbCrLf & "【コメント】" & vbCrLf
                str &= " -------------------------------------------------------" & vbCrLf
                str &= m印刷処理.SenteceToString(Me.コメント, 20)
            End If
            Return str
        End Get
    End Property

    Private Function Get計算式String() As String
        ' Without a 課金名称, no calculation line is produced.
        If "" <> Me.課金名称 Then
            Dim 個数と単価を掛けて出た費用 As Integer
            Dim str As String = ""
            個数と単価を掛けて出た費用 = Me.単価 * Me.個数
            ' For 単価 300 and 個数 2 this builds 課金名称 followed by " \300×2 = \600".
            str = Me.課金名称 & " \" & Me.単価 & "×" & Me.個数 & " = \" & 個数と単価を掛けて出た費用
            Return str
        End If
        Return ""
    End Function

    Public ReadOnly Property GetString分類() As String Implements Iデータ_レポート.GetString分類
        Get
            ' Two lines: the residence service name from xConst, then the label that
            ' make課金記録表示用_記録名称 derives from ケア記録分類.
            Return xConst.Get居住サービス_名称() & vbCrLf & make課金記録表示用_記録名称(Me.ケア記録分類)
        End Get
    End Property

    Public ReadOnly Property GetString分類番号() As Integer Implements Iデータ_レポート.GetString分類番号
        Get
            ' 0 marks charge records; the progress record uses 1 and the meal record 2.
            Return 0
        End Get
    End Property

    Public ReadOnly Property GetString職種(arg検索中の職種 As String) As String Implements Iデータ_レポート.GetString職種
        Get
            ' IIf evaluates both arguments, so the staff lookup by 職員コード runs even when a job type
            ' is given.
            Return CStr(IIf("" = arg検索中の職種, mCashManager.Get職員情報(Me.GetString職員情報).職種(True), arg検索中の職種))
        End Get
    End Property

    Public ReadOnly Property GetString職種() As String Implements Iデータ_ケア記録.GetString職種
        Get
            Return mCashManager.Get職員情報(Me.GetString職員情報).職種(True)
        End Get
    End Property

    Public Sub Showデータtoケア記録行Ctl(Ctl As ケア記録行表示Ctl, m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        ' Unlike the other record classes, this passes the caller's m検索_職種 to the row unchanged.
        Ctl.ShowDataToScreen(Me, m検索_職種)
    End Sub

    Public Function CreateDlgケア記録(IsNew As Boolean, 設定画面ID As en.設定画面ID) As Form Implements Iデータ_レポート.CreateDlgケア記録, Iデータ_ケア記録.CreateDlgケア記録
        ' The dialog is built without arguments and 設定画面ID is not used; the new-record state is
        ' set afterwards through Is新規.
        Dim ret = New dケア記録_課金記録()
        ret.Is新規 = IsNew
        ret.mdata = Me
        Return ret
    End Function


    Public ReadOnly Property GetString利用者名() As String Implements Iデータ_レポート.GetString利用者名
        Get
            ' The resident name is not resolved for charge records, although GetString利用者キー still
            ' returns the resident key.
            Return ""
        End Get
    End Property


    Public ReadOnly Property GetInteger掲載期間() As Integer Implements Iデータ_レポート.GetInteger掲載期間
        Get
            ' A charge record has no posting period, so these two getters return the minimum
            ' Integer and Date values.
            Return Integer.MinValue
        End Get
    End Property

    Public ReadOnly Property GetDateソート用掲載期限日() As Date Implements Iデータ_レポート.GetDateソート用掲載期限日
        Get
            Return Date.MinValue
        End Get
    End Property


    Public ReadOnly Property GetStringソート用利用者名() As String Implements Iデータ_レポート.GetStringソート用利用者名
        Get
            Return ""
        End Get
    End Property


    Public ReadOnly Property GetString利用者キー() As String Implements Iデータ_レポート.GetString利用者キー
        Get
            Return Me.FK_利用者
        End Get
    End Property

    Public ReadOnly Property GetImage掲載() As System.Drawing.Image Implements Iデータ_レポート.GetImage掲載
        Get
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property GetImage内容() As System.Drawing.Image Implements Iデータ_レポート.GetImage内容
        Get
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property GetString分類補助情報() As String Implements Iデータ_レポート.GetString分類補助情報
        Get
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property GetString職員名() As String Implements Iデータ_レポート.GetString職員名
        Get
            Return Me.GetString記録者
        End Get
    End Property

    Public ReadOnly Property GetStringソート用利用者氏名カナ() As String Implements Iデータ_レポート.GetStringソート用利用者氏名カナ
        Get
            ' Still resolves the resident's kana through FK_利用者, although GetStringソート用利用者名
            ' returns an empty string.
            Return cCashComparer(Of Object).f_Adjustソート用_姓名(mCashManager.Get利用者情報(Me.GetString利用者キー).simeiKana)
        End Get
    End Property
End Class
