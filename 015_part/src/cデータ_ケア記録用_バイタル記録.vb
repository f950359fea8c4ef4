' Adapts an inherited vital-signs record so the care-record list and the report list can show,
' sort and edit it through Iデータ_ケア記録 and Iデータ_レポート. Most members simply pass on inherited fields.
' Staff and user names are resolved by key through the mCashManager cache. GetString内容 builds the
' body text with six private formatter functions and packs their results into lines by byte
' length. CreateDlgケア記録 hands this same object to the vital-signs edit dialog, so any edits are
' made on this instance.
Imports FCLib

Public Class cデータ_ケア記録用_バイタル記録
    Inherits cデータ_バイタル
    Implements Iデータ_ケア記録
    Implements Iデータ_レポート


    '【Iデータ_ケア記録】
    Public ReadOnly Property GetDateソート用日付() As Date Implements Iデータ_ケア記録.GetDateソート用日付
        Get
            Return 記録日時
        End Get
    End Property
    Public ReadOnly Property GetString記録者() As String Implements Iデータ_ケア記録.GetString記録者
        Get
            ' Only the staff code is stored, so the displayed name comes from a cache lookup each
            ' time this is read.
            Return mCashManager.Get職員情報(職員コード).氏名
        End Get
    End Property
    ''' <summary> 記録修正処理のため、記録時の情報を、現在との関連性なしで読む
    ''' キーだけは返しちゃう。
    ''' </summary>
    Public ReadOnly Property GetString職員情報() As String Implements Iデータ_ケア記録.GetString職員情報
        Get
            ' Returns the raw staff code rather than a looked-up name, so the edit screen sees the
            ' key as it was recorded.
            Return 職員コード
        End Get
    End Property
    Public ReadOnly Property GetString記録日時() As String Implements Iデータ_ケア記録.GetString記録日時
        Get
            '画面表示。Header用(分立表示用ではない。)
            Return fc.d日付関係.和暦YMD(記録日時) & fc.d日付関係.曜日_カッコつき1文字(記録日時) & fc.d日付関係.時間HM(記録日時)
        End Get
    End Property
    Public ReadOnly Property GetString内容() As String Implements Iデータ_ケア記録.GetString内容
        Get
            'ただし、ここでは、全部出してしまう
            Dim Result As String = ""
            ' Maximum byte width of one line of vital entries before a line break is forced.
            Const Threshold = 68  '81だと、少なすぎる気がする。
            Dim Total As Integer = 0

            ' Each helper returns an empty string when its value is blank, and an empty entry adds
            ' no bytes, so it takes no space in the output.
            Dim D() As String = {Get体重String(体重), Get脈拍String(脈拍), Get呼吸String(呼吸), Get血圧String(血圧_高, 血圧_低), Get体温String(体温), Get酸素飽和度String(酸素)}
            For Each S As String In D
                ' An entry goes onto a new line when adding its byte length would bring the
                ' running total to 68 or more. For example, with 50 bytes already on the line, a
                ' 20-byte entry gives 70, so a line break comes first and the count restarts at
                ' 20.
                Select Case Total + fc.s文字関係.ByteLengthFromString(S)
                    Case Is >= Threshold
                        Result &= vbCrLf
                        Total = 0
                End Select
                Result &= S
                Total += fc.s文字関係.ByteLengthFromString(S)
            Next

            ' The memo comes after a blank line and a rule. It is wrapped by SenteceToString with
            ' 26, a different value from the bathing and excretion records.
            If "" <> コメント Then
                Result &= vbCrLf & vbCrLf & "メモ：" & vbCrLf
                Result &= " -------------------------------------------------------" & vbCrLf
                Result &= m印刷処理.SenteceToString(コメント, 26)
            End If
            Return Result
        End Get
    End Property
    Private Function Get体重String(ByVal arg体重 As String) As String
        ' A weight of "0.0" or "000.0" counts as not entered, the same as a blank. Val with CStr
        ' drops leading zeros, so "065.5" is shown as 65.5Kg.
        If ("" <> arg体重) And ("0.0" <> arg体重) And ("000.0" <> arg体重) Then
            '全角半角は、呼び出し元で処理する
            Return "【体重】" & CStr(Val(arg体重)) & "Kg"
        Else
            Return ""
        End If


    End Function
    Private Function Get脈拍String(ByVal arg脈拍 As String) As String
        ' Mid on the value plus three spaces gives exactly three characters: "72" is padded to "72
        ' " and longer values are cut to three characters.
        If "" <> arg脈拍 Then
            '全角半角は、呼び出し元で処理する
            Return "【脈拍】" & Mid(脈拍 & Space(3), 1, 3) & "回/分"

        Else
            Return ""
        End If
    End Function
    Private Function Get呼吸String(ByVal arg呼吸 As String) As String
        If "" <> arg呼吸 Then
            '全角半角は、呼び出し元で処理する
            Return "【呼吸】" & Mid(呼吸 & Space(3), 1, 3) & "回/分"
        Else
            Return ""
        End If
    End Function
    Private Function Get血圧String(ByVal arg血圧_高 As String, ByVal arg血圧_低 As String) As String
        ' Only the systolic value is checked. A blank diastolic value is still printed, as three
        ' spaces.
        If "" <> arg血圧_高 Then
            '全角半角は、呼び出し元で処理する
            Return "【血圧高/低】" & Mid(arg血圧_高 & Space(3), 1, 3) & "/" & Mid(arg血圧_低 & Space(3), 1, 3) & "mmHg"
        Else
            Return ""
        End If
    End Function
    Private Function Get体温String(ByVal arg体温 As String) As String
        If "" <> arg体温 Then
            '全角半角は、呼び出し元で処理する
            Return "【体温】" & Mid(arg体温 & Space(5), 1, 5) & "℃ "
        Else
            Return ""
        End If
    End Function
    Private Function Get酸素飽和度String(ByVal arg酸素 As String) As String
        If "" <> arg酸素 Then
            '全角半角は、呼び出し元で処理する
            Return "【血中酸素飽和度】" & Mid(arg酸素 & Space(3), 1, 3) & "％ "
        Else
            Return ""
        End If

    End Function

    Public ReadOnly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
        Get
            ' Category label and number (3 here, 4 for excretion, 5 for bathing) identify this
            ' kind of record in the care-record list.
            Return "バイタル記録"
        End Get
    End Property
    Public ReadOnly Property GetString分類番号() As Integer Implements Iデータ_ケア記録.GetString分類番号
        Get
            Return 3
        End Get
    End Property
    Public Sub Showデータtoケア記録行Ctl(Ctl As ケア記録行表示Ctl, m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        ' Passes an empty search job type, so the row always shows the recording staff member's
        ' own job type and the search filter is ignored.
        Ctl.ShowDataToScreen(Me, Me.GetString職種(""))
    End Sub

    Public Function CreateDlgケア記録(ByVal IsNew As Boolean, ByVal 設定画面ID As en.設定画面ID) As Form Implements Iデータ_ケア記録.CreateDlgケア記録, Iデータ_レポート.CreateDlgケア記録
        Dim d As 施設版.dケア記録_バイタル
        ' The dialog takes this record object itself and the IsNew flag, which switches between
        ' entering a new record and editing this one.
        d = New 施設版.dケア記録_バイタル(True, Me, IsNew, 設定画面ID)

        Return d
    End Function
    Public ReadOnly Property GetString職種(ByVal arg検索中の職種 As String) As String Implements Iデータ_ケア記録.GetString職種
        Get
            ' IIf evaluates both branches, so the staff lookup runs even when a search job type is
            ' supplied. That job type is returned only when it is not empty.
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
            Return 本人_氏名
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
            ' Sort key is the user's kana name without trimming. The separate kana sort key below
            ' uses the normalised form instead.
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
            ' The posting icon depends only on the chosen posting-period option.
            Return cレポート一覧.Get掲載イメージ(期間_選択項目, True)
        End Get
    End Property

    Public ReadOnly Property GetImage内容() As Image Implements Iデータ_レポート.GetImage内容
        Get
            ' Vital records supply no content image.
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
            Return GetString記録者
        End Get
    End Property

    Public ReadOnly Property GetStringソート用利用者氏名カナ() As String Implements Iデータ_レポート.GetStringソート用利用者氏名カナ
        Get
            Return cCashComparer(Of Object).f_Adjustソート用_姓名(mCashManager.Get利用者情報(GetString利用者キー).simeiKana)
        End Get
    End Property

End Class
