' Holds one type-12 record of a claim transmission for a user-charge reduction, filled from a
' resident's claim, the basic claim data and a reduction entry, checked, and written as one
' comma-separated line. The constructor sets the exchange identifier and stores the form type and
' preventive flag, which エラーチェック later uses to choose the allowed service kinds. Set請求_社会福祉法人データから
' derives the rate, the reduction and the reduced charge. エラーチェック rebuilds the error list read
' through the エラー情報 indexer, and Get伝送出力データ only reads the fields.
Option Strict On

Option Explicit On

Imports FCLib

Public Class c伝送データ_12_社会福祉法人

    '項番01～12
    Public 項番01_交換情報識別番号 As String         '対/須
    Public 項番02_レコード種別コード As String = "12" '対/須  "12": 社会福祉法人レコード クラス生成時に設定
    Public 項番03_サービス提供年月 As Integer         '対/須
    Public 項番04_事業所番号 As String         '対/須
    Public 項番05_保険者番号 As String          '対/須

    Public 項番06_被保険者番号 As String         '対/須
    Public 項番07_軽減率 As Integer '対/須 
    Public 項番08_サービス種類コード As String          '対/須
    Public 項番09_受領すべき利用者負担の総額 As Integer         '対/須
    Public 項番10_軽減額 As Integer         '対/須
    Public 項番11_軽減後利用者負担額 As Integer         '対/須
    Public 項番12_備考 As String         '対/四

    Private mエラー情報 As List(Of String) = New List(Of String)

    Public ReadOnly Property エラー情報(ByVal Index As Integer) As String
        Get
            If 0 <= Index AndAlso Index < mエラー情報.Count Then
                Return mエラー情報.Item(Index)
            Else
                Return ""
            End If
        End Get
    End Property


    Private m伝送様式_タイプ As en.伝送様式_タイプ
    Private mIs予防 As Boolean

    Private a利用者氏名 As String

    Public Sub New(ByVal i伝送様式_タイプ As en.伝送様式_タイプ, ByVal is予防 As Boolean)
        MyBase.New()
        ''''''項番01_交換情報識別番号
        Me.m伝送様式_タイプ = i伝送様式_タイプ
        Me.mIs予防 = is予防

        Me.項番01_交換情報識別番号 = cV4_データ_様式_共通.Get交換識別番号(Me.m伝送様式_タイプ, is予防, False, False)

    End Sub

    ''' <summary>
    ''' The stored rate is the entry's rate times 10, truncated. The reduction is the charge times
    ''' the rate / 100 plus the adjustment value, truncated toward zero. With a charge of 10,000, a
    ''' rate of 25 and an adjustment of 0 this gives 軽減率 250, 軽減額 2,500 and a reduced charge of
    ''' 7,500. An adjustment of 0.5 would instead round a positive reduction half up.
    ''' </summary>
    Public Sub Set請求_社会福祉法人データから(ByVal i請求利用者データ As cV4_請求_利用者情報, ByVal sd As cV4_請求_基本, ByVal dt As c請求_負担額減額, ByVal i利用者負担額 As Integer, ByVal i事業所番号 As String)
        Me.項番03_サービス提供年月 = fc.d日付関係.西暦YM_Int(i請求利用者データ.請求年月_月初)
        Me.項番04_事業所番号 = i事業所番号

        Me.項番05_保険者番号 = i請求利用者データ.保険証情報.保険者番号
        Me.項番06_被保険者番号 = i請求利用者データ.保険証情報.被保険者番号

        Me.a利用者氏名 = i請求利用者データ.氏名

        Me.項番07_軽減率 = CInt(Fix(dt.率 * 10))
        Me.項番08_サービス種類コード = CStr(sd.intサービス種類)
        Me.項番09_受領すべき利用者負担の総額 = i利用者負担額
        Dim i軽減額 As Integer = CInt(Fix(dt._p小数点以下調整値 + i利用者負担額 * dt.率 / 100#))
        Me.項番10_軽減額 = i軽減額
        Me.項番11_軽減後利用者負担額 = Me.項番09_受領すべき利用者負担の総額 - i軽減額
        Me.項番12_備考 = dt.備考

    End Sub

    Public Sub エラーチェック()
        mエラー情報 = New List(Of String)
        Dim h As String = "【社会福祉法人】"

        If "" = Me.項番01_交換情報識別番号 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF"))
        End If


        Dim iサービス種類 As Integer = fc.ToInt(Me.項番08_サービス種類コード, False)


        ' A kind that converts to 0 is reported here whatever the form type.
        If 0 = iサービス種類 Then
            '期待値： 11、15、71、72、73、
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iサービス種類)
        End If
        ' The allowed-kind list is checked only for the facility form type, and the preventive
        ' flag from the constructor chooses which list applies; other form types skip this check.
        If Me.m伝送様式_タイプ = en.伝送様式_タイプ.V4_施設 Then
            If mIs予防 Then
                If 61 <> iサービス種類 AndAlso 65 <> iサービス種類 AndAlso 67 <> iサービス種類 AndAlso 74 <> iサービス種類 AndAlso 75 <> iサービス種類 Then
                    mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " サービス種類コードエラー 介護予防でない：" & iサービス種類)
                End If
            Else
                If 11 <> iサービス種類 AndAlso 15 <> iサービス種類 AndAlso 71 <> iサービス種類 AndAlso 72 <> iサービス種類 AndAlso 73 <> iサービス種類 Then
                    mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " サービス種類コードエラー 介護給付でない：" & iサービス種類)
                End If
            End If
        End If
        If 0 = Me.項番03_サービス提供年月 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス提供年月が未設定")
        End If

        If "" = Me.項番04_事業所番号 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("D0") & "事業所番号(項番04)未定義エラー")
        End If
        If "" = Me.項番05_保険者番号 OrElse 6 <> Len(Me.項番05_保険者番号) Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("Q7") & " 番号：" & Me.項番05_保険者番号)
        End If
        If "" = Me.項番06_被保険者番号 OrElse 10 <> Len(Me.項番06_被保険者番号) Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BR") & " 番号：" & Me.項番06_被保険者番号)
        End If

        ' The rate and all three amounts must be non-zero, so a reduction that truncates to 0, or
        ' a reduced charge of 0, is reported.
        If 0 = Me.項番07_軽減率 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 軽減率が未設定")
        End If
        If 0 = 項番09_受領すべき利用者負担の総額 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 受領すべき利用者負担の総額が０")
        End If
        If 0 = Me.項番10_軽減額 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 軽減額が０")
        End If
        If 0 = Me.項番11_軽減後利用者負担額 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 軽減後の利用者負担額が０")
        End If
        ' The reduced charge is the total minus the reduction, so this check fires only when the
        ' reduction is negative.
        If Me.項番09_受領すべき利用者負担の総額 < Me.項番11_軽減後利用者負担額 Then
            mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 利用者負担額が矛盾： 受領すべき額=" & Me.項番09_受領すべき利用者負担の総額 & " 軽減後=" & 項番11_軽減後利用者負担額)
        End If


    End Sub

#Region "         伝送出力データ"

    ''' <summary>
    ''' Produces twelve fields: 01 to 08 and the note in double quotes, and the three amounts bare,
    ''' zero-padded to at least eight digits. The rate is padded to four digits inside its quotes,
    ''' e.g. 250 becomes "0250". The insurer number gets two leading zeros, so a valid six-character
    ''' number becomes eight characters.
    ''' </summary>
    Public Function Get伝送出力データ() As String

        Dim k As String

        Dim sida As String = "{0}""{1}"",""{2}"",""{3}"",""{4}"",""{5}"",""{6}"",""{7}"",""{8}"",{9},{10},{11},""{12}"""
        k = String.Format(sida, "" _
             , Me.項番01_交換情報識別番号 _
             , Me.項番02_レコード種別コード _
             , Me.項番03_サービス提供年月 _
             , Me.項番04_事業所番号 _
             , "00" & Me.項番05_保険者番号 _
             , Me.項番06_被保険者番号 _
             , Format(Me.項番07_軽減率, "0000") _
             , Me.項番08_サービス種類コード _
             , Format(Me.項番09_受領すべき利用者負担の総額, "00000000") _
             , Format(Me.項番10_軽減額, "00000000") _
             , Format(Me.項番11_軽減後利用者負担額, "00000000") _
             , Me.項番12_備考 _
             )

        Return k

    End Function

#End Region

End Class
