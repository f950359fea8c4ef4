' Holds the currently selected keys, dates and callout positions shared across screens. The user
' and facility keys are not stored here: they read from and write to the list modules, with input
' checks. Clear resets the seven key selections but not the dates or other fields.
Imports FCLib

Module mFirstCare_共通情報
    ''' <summary>
    ''' The user and facility keys are reset through their property setters, so the setters' checks
    ''' and side effects apply.
    ''' </summary>
    Sub Clear()
        Selected利用者Key = ""
        Selected金融機関Key = ""
        Selected職員Key = ""
        Selected事業所Key = ""
        Selected保険外サービス提供者Key = ""
        Selected保険者Key = ""
        Selected保険外_更新Key = ""
    End Sub

    Public Property Selected利用者Key As String
        Get
            Return m利用者リスト.mClick利用者_内部キー
        End Get
        Set(value As String)
            ' An empty value is accepted and clears the selection. Otherwise the value must start
            ' with "KY" and contain no tab, or it is ignored without error.
            If "" = value Then
            ElseIf "KY" <> Mid(value, 1, 2) OrElse InStr(value, vbTab) > 0 Then
                Return
            End If
            If m利用者リスト.mClick利用者_内部キー <> value Then
                m利用者リスト.mClick利用者_内部キー = value
                ' The list is deselected only when the value actually changed to empty.
                If "" = value Then
                    m利用者リスト.UnSelectRiyosyaList()
                End If
            End If
        End Set
    End Property

    Public Selected金融機関Key As String = ""
    Public Selected基準年月 As Integer = 0
    Public Selected対象年月日 As Date
    Public Selected職員Key As String = ""
    Public Property Selected事業所Key As String
        Get
            Return m事業所リスト.Click事業所_内部キー
        End Get
        Set(value As String)
            ' Values whose first two characters fail the Is数値 check are ignored, and the current
            ' key stays.
            If fc.s文字関係.Is数値(Mid(value, 1, 2), True, True) = False Then Return
            m事業所リスト.Click事業所_内部キー = value
        End Set
    End Property

    Public Selected実績一覧用_基準年月日 As Date
    Public Selected付帯サービス_基準年月日 As Date
    Public Selected加減算設定_サービス種類 As String = ""

    Public Selected保険外サービス提供者Key As String = ""
    Public Selected保険者Key As String = ""

    Public Selected保険外_更新Key As String = ""

    ''' <summary>
    ''' Holds 100 points, indexes 0 to 99.
    ''' </summary>
    Public サービス種類吹き出し_XY座標(99) As Drawing.Point

    Public Selectedプラン一覧用_基準年月日 As Date

    Public Selected部屋情報Key As String = ""
    Public Selected担当職員管理_基準年月日 As Date
    Public Selected利用者請求_対象年月日 As Date

End Module
