' Adapts an inherited excretion record to the care-record list and the report list through
' Iデータ_ケア記録 and Iデータ_レポート. The recording staff key is in the 記録者 field, and names and job types
' are looked up from it in the mCashManager cache. GetString内容 decodes the stored coded fields
' into tagged text. It writes in order the aids used, incontinence, a urine line and a stool line,
' then the memo. A missing urine or stool amount is written out as "none" rather than left out.
Imports FCLib

Public Class cデータ_ケア記録用_排泄記録
    Inherits cデータ_排泄管理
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
            ' Here 記録者 holds the staff key, not a name, so the name is fetched from the cache.
            Return mCashManager.Get職員情報(記録者).氏名
        End Get
    End Property
    ''' <summary> 記録修正処理のため、記録時の情報を、現在との関連性なしで読む
    ''' キーだけは返しちゃう。
    ''' </summary>
    Public ReadOnly Property GetString職員情報() As String Implements Iデータ_ケア記録.GetString職員情報
        Get
            Return 記録者
        End Get
    End Property
    Public ReadOnly Property GetString記録日時() As String Implements Iデータ_ケア記録.GetString記録日時
        Get
            '画面表示。Header用(分立表示用ではない。)
            Return fc.d日付関係.和暦YMD(記録日時) & fc.d日付関係.曜日_カッコつき1文字(記録日時) & fc.d日付関係.時間HM(記録日時)
        End Get
    End Property
    Private ReadOnly Property Get表示用_排泄用具() As String
        Get
            ' Stores several aids as one encoded string. After decoding, tabs separate the items
            ' and are turned into commas, so two aids show as "A,B".
            Dim Result As String = fc.s文字関係.DecodeChar(排泄用具)
            Return Result.Replace(vbTab, ",")
        End Get
    End Property
    Public ReadOnly Property GetString内容() As String Implements Iデータ_ケア記録.GetString内容
        Get
            Dim Result As String = ""
            If "" <> 排泄用具 Then
                ' The aids line is wrapped at 34 and always ends with a line break.
                Result &= m印刷処理.SenteceToString("【排泄用具】" & Get表示用_排泄用具, 34) & vbCrLf

            End If
            ' Any non-empty value counts as incontinence. Only the word is shown, never the stored
            ' value.
            If "" <> 失禁 Then
                Result &= "失禁" & vbCrLf
            End If

            ' A blank urine amount is written as "none", so the urine line is never empty.
            If "" <> 排尿量 Then
                Result &= "【排尿量】" & fc.s文字関係.DecodeChar(排尿量)
            Else
                Result &= "【排尿】なし"
            End If

            If "" <> 排尿形態 Then
                ' The urine form goes on the same line as the amount, with no separator other than
                ' its bracketed tag.
                Result &= "【排尿形態】" & fc.s文字関係.DecodeChar(排尿形態)
            End If
            ' Both urine branches above write text that contains 排尿, so this line break separating
            ' urine from stool is added whenever this point is reached.
            If InStr(Result, "排尿") > 0 Then
                Result &= vbCrLf
            End If

            If "" <> 排便量 Then
                Result &= "【排便量】" & fc.s文字関係.DecodeChar(排便量)
            Else
                ' Like urine, a blank stool amount is written as "none". This line has no trailing
                ' break, and the memo block starts its own blank line.
                Result &= "【排便】なし"
            End If

            If "" <> 排便形態 Then
                Result &= "【排便形態】" & fc.s文字関係.DecodeChar(排便形態)

            End If

            If "" <> コメント Then
                Result &= vbCrLf & vbCrLf & "メモ：" & vbCrLf
                Result &= " -------------------------------------------------------" & vbCrLf
                ' Memo lines are wrapped with 29, wider than the vital and bathing records use.
                Result &= m印刷処理.SenteceToString(コメント, 29)
            End If
            Return Result
        End Get
    End Property
    Public ReadOnly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
        Get
            Return "排泄記録"
        End Get
    End Property
    Public ReadOnly Property GetString分類番号() As Integer Implements Iデータ_ケア記録.GetString分類番号
        Get
            Return 4
        End Get
    End Property
    Public Sub Showデータtoケア記録行Ctl(Ctl As ケア記録行表示Ctl, m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        ' Passes an empty search job type, so the row always shows the recording staff member's
        ' own job type.
        Ctl.ShowDataToScreen(Me, Me.GetString職種(""))
    End Sub

    Public Function CreateDlgケア記録(ByVal IsNew As Boolean, ByVal 設定画面ID As en.設定画面ID) As Form Implements Iデータ_ケア記録.CreateDlgケア記録, Iデータ_レポート.CreateDlgケア記録
        ' The dialog receives this record object directly, so edits in it act on this instance.
        Dim d As New 施設版.dケア記録_排泄(True, Me, IsNew, 設定画面ID)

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
            ' Excretion records have no extra category information for the report list.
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
            ' The kana name is normalised by f_Adjustソート用_姓名 before use as a sort key, unlike the
            ' untrimmed key above.
            Return cCashComparer(Of Object).f_Adjustソート用_姓名(mCashManager.Get利用者情報(GetString利用者キー).simeiKana)
        End Get
    End Property

End Class
