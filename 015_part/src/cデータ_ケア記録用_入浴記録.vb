' Adapts an inherited bathing record to the care-record list and the report list through Iデータ_ケア記録
' and Iデータ_レポート. Unlike the other record kinds, the bath time may be missing, so the sort date and
' the header text fall back to the AM/PM slot (時間帯). The body text joins whether the bath was
' given, the bathing method and a wrapped memo. The edit dialog is created first and then given
' this object through mdata.
Imports FCLib

Public Class cデータ_ケア記録用_入浴記録
    Inherits cデータ_入浴記録
    Implements Iデータ_ケア記録
    Implements Iデータ_レポート

    Public ReadOnly Property GetDateソート用日付() As Date Implements Iデータ_ケア記録.GetDateソート用日付
        Get
            ' Builds a slash-separated date string and appends a time to it, because sorting needs
            ' a full date-time.
            Dim st As String = fc.d日付関係.西暦YMD_SQL形式111_Slash(対象年月日)
            If mAdo.isNullDate(入浴時刻) Then
                ' With no recorded time, a 午前 slot sorts as 10:00 and a 午後 slot as 15:00 on the
                ' same day. Any other value sorts at midnight.
                Select Case 時間帯
                    Case "午前"
                        st &= " 10:00"
                    Case "午後"
                        st &= " 15:00"
                    Case Else
                        st &= " 00:00"
                End Select

            Else
                st &= " " & fc.d日付関係.時間HM(入浴時刻)
            End If

            ' Parses the built string back into a Date, using a date with no time part of its own.
            Return DateJp.CDate(st)


        End Get
    End Property
    Public ReadOnly Property GetString記録者() As String Implements Iデータ_ケア記録.GetString記録者
        Get
            Return mCashManager.Get職員情報(職員コード).氏名
        End Get
    End Property
    ''' <summary> 記録修正処理のため、記録時の情報を、現在との関連性なしで読む
    ''' キーだけは返しちゃう。
    ''' </summary>
    Public ReadOnly Property GetString職員情報() As String Implements Iデータ_ケア記録.GetString職員情報
        Get
            Return 職員コード
        End Get
    End Property
    Public ReadOnly Property GetString記録日時() As String Implements Iデータ_ケア記録.GetString記録日時
        Get
            '画面表示。Header用(分立表示用ではない。)
            If Not mAdo.isNullDate(入浴時刻) Then
                Return fc.d日付関係.和暦YMD(対象年月日) & fc.d日付関係.曜日_カッコつき1文字(対象年月日) & fc.d日付関係.時間HM(入浴時刻)
            Else
                ' With no bath time, the header shows the slot text in place of hours and minutes.
                Return fc.d日付関係.和暦YMD(対象年月日) & fc.d日付関係.曜日_カッコつき1文字(対象年月日) & 時間帯

            End If
        End Get
    End Property
    Public ReadOnly Property GetString内容() As String Implements Iデータ_ケア記録.GetString内容
        Get
            'ただし、ここでは、全部出してしまう
            Dim Result As String = ""
            Result &= 入浴実施
            If 入浴方法 <> "" Then
                ' The method is stored encoded and is decoded with DecodeChar for display.
                Result &= vbCrLf & "【入浴方法】" & fc.s文字関係.DecodeChar(入浴方法)
            End If

            If "" <> メモ Then
                Result &= vbCrLf & vbCrLf & "メモ：" & vbCrLf
                Result &= " -------------------------------------------------------" & vbCrLf
                ' Memo lines are wrapped with a narrower value (20) than the vital (26) and
                ' excretion (29) records use.
                Result &= m印刷処理.SenteceToString(メモ, 20)
            End If
            Return Result
        End Get
    End Property
    Public ReadOnly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
        Get
            Return "入浴記録"
        End Get
    End Property
    Public ReadOnly Property GetString分類番号() As Integer Implements Iデータ_ケア記録.GetString分類番号
        Get
            Return 5
        End Get
    End Property
    Public Sub Showデータtoケア記録行Ctl(Ctl As ケア記録行表示Ctl, m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        ' Unlike the vital and excretion records, passes on the search job type, so the row shows
        ' that job type when one is given.
        Ctl.ShowDataToScreen(Me, Me.GetString職種(m検索_職種))
    End Sub

    Public Function CreateDlgケア記録(ByVal IsNew As Boolean, ByVal 設定画面ID As en.設定画面ID) As Form Implements Iデータ_ケア記録.CreateDlgケア記録, Iデータ_レポート.CreateDlgケア記録
        Dim d As 施設版.dケア記録_入浴
        ' This dialog's constructor does not take the record, so the object is attached through
        ' the mdata property straight after it is built.
        d = New 施設版.dケア記録_入浴(IsNew, 設定画面ID) With {
            .mdata = Me
        }

        Return d
    End Function
    Public ReadOnly Property GetString職種(ByVal arg検索中の職種 As String) As String Implements Iデータ_ケア記録.GetString職種
        Get
            Return IIf("" = arg検索中の職種, mCashManager.Get職員情報(GetString職員情報).職種(True), arg検索中の職種)

        End Get
    End Property
    Public ReadOnly Property GetString職種() As String Implements Iデータ_ケア記録.GetString職種
        Get
            Return mCashManager.Get職員情報(GetString職員情報).職種(True)

        End Get
    End Property
    Public ReadOnly Property GetString利用者名() As String Implements Iデータ_ケア記録.GetString利用者名
        Get
            Return 氏名
        End Get
    End Property
    Public ReadOnly Property GetInteger掲載期間() As Integer Implements Iデータ_レポート.GetInteger掲載期間
        Get
            Return 期間_選択項目
        End Get
    End Property
    Public ReadOnly Property GetDateソート用掲載期限日() As Date Implements Iデータ_レポート.GetDateソート用掲載期限日
        Get
            Return 掲載期限日
        End Get
    End Property
    Public ReadOnly Property GetStringソート用利用者名() As String Implements Iデータ_レポート.GetStringソート用利用者名
        Get
            Return mCashManager.Get利用者情報(FK_利用者).simeiKana_Trimなし
        End Get
    End Property
    Public ReadOnly Property GetString利用者キー() As String Implements Iデータ_レポート.GetString利用者キー
        Get
            Return FK_利用者
        End Get
    End Property


    Public ReadOnly Property GetImage掲載() As Image Implements Iデータ_レポート.GetImage掲載
        Get
            Return cレポート一覧.Get掲載イメージ(期間_選択項目, True)
        End Get
    End Property

    Public ReadOnly Property GetImage内容() As Image Implements Iデータ_レポート.GetImage内容
        Get
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property GetString分類補助情報() As String Implements Iデータ_レポート.GetString分類補助情報
        Get
            ' The time-of-day slot serves as extra category information in the report list. The
            ' other record kinds return an empty string here.
            Return 時間帯
        End Get
    End Property

    Public ReadOnly Property GetString職員名() As String Implements Iデータ_レポート.GetString職員名
        Get
            Return GetString記録者
        End Get
    End Property

    Public ReadOnly Property GetStringソート用利用者氏名カナ() As String Implements Iデータ_レポート.GetStringソート用利用者氏名カナ
        Get
            Return cCashComparer(Of Object).f_Adjustソート用_姓名(mCashManager.Get利用者情報(GetString利用者キー).simeiKana)
        End Get
    End Property

End Class
