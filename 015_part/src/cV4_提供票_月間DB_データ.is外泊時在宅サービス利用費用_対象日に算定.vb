' Answers, for one monthly service record, whether certain facility add-on items apply, and orders
' such records after the provision sheet loads. The out-of-facility home service cost applies to
' service types 51, 52 and 54, and the trial discharge and other-department consultation costs
' apply to type 55. Each item has a day check against planned or actual data, a getter for the
' item's code, and a property that matches the record's own サービスコード. Two nested helpers find a
' user's records in a list and sort them by group, time, office and code.
Partial Public Class cV4_提供票_月間DB_データ
    ''' <summary>
    ''' Holds the record's service code; the Is… properties test it against the item codes, and the
    ''' comparer uses it as its last sort key.
    ''' </summary>
    Public サービスコード As String

    ''' <summary>
    ''' Returns True only when the service type is 51, 52 or 54 and Get日付 returns a value above zero
    ''' for that type's item code on the given day; the empty matching branches fall through to
    ''' Return True.
    ''' </summary>
    Public Function is外泊時在宅サービス利用費用_対象日に算定(iプランまたは実績 As FCLib.en.プランまたは実績, day As Integer) As Boolean
        If Me.intサービス種類 = 51 AndAlso
            0 < Me.Get日付(iプランまたは実績, day, cV4_月間スケジュール51_福祉施設.Code外泊時在宅サービス利用費用) Then

        ElseIf Me.intサービス種類 = 52 AndAlso
            0 < Me.Get日付(iプランまたは実績, day, cV4_月間スケジュール52_保健施設.Code外泊時在宅サービス利用費用) Then

        ElseIf Me.intサービス種類 = 54 AndAlso
            0 < Me.Get日付(iプランまたは実績, day, cV4_月間スケジュール54_小規模特養.Code外泊時在宅サービス利用費用) Then

        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns String.Empty for any other service type, so an empty result means this item has no
    ''' code for the record.
    ''' </summary>
    Public Function get外泊時在宅サービス利用費用Code() As String
        Select Case Me.intサービス種類
            Case 51
                Return cV4_月間スケジュール51_福祉施設.Code外泊時在宅サービス利用費用
            Case 52
                Return cV4_月間スケジュール52_保健施設.Code外泊時在宅サービス利用費用
            Case 54
                Return cV4_月間スケジュール54_小規模特養.Code外泊時在宅サービス利用費用
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Unlike the day check, this matches the record's stored サービスコード, so the record itself counts
    ''' as this item regardless of day.
    ''' </summary>
    Public ReadOnly Property is外泊時在宅サービス利用費用() As Boolean
        Get
            If Me.intサービス種類 = 51 AndAlso
                Me.サービスコード = cV4_月間スケジュール51_福祉施設.Code外泊時在宅サービス利用費用 Then

            ElseIf Me.intサービス種類 = 52 AndAlso
                Me.サービスコード = cV4_月間スケジュール52_保健施設.Code外泊時在宅サービス利用費用 Then

            ElseIf Me.intサービス種類 = 54 AndAlso
                Me.サービスコード = cV4_月間スケジュール54_小規模特養.Code外泊時在宅サービス利用費用 Then

            Else
                Return False
            End If
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Same pattern as the out-of-facility check, but only service type 55 can return True.
    ''' </summary>
    Public Function Is試行的退所サービス費_対象日に算定(iプランまたは実績 As FCLib.en.プランまたは実績, day As Integer) As Boolean
        If Me.intサービス種類 = 55 AndAlso
        0 < Me.Get日付(iプランまたは実績, day, cV4_月間スケジュール55_介護医療院.Code試行的退所サービス費) Then
        Else
            Return False
        End If
        Return True
    End Function

    Public Function Get試行的退所サービス費Code() As String
        Select Case Me.intサービス種類
            Case 55
                Return cV4_月間スケジュール55_介護医療院.Code試行的退所サービス費
            Case Else
                Return String.Empty
        End Select
    End Function

    Public ReadOnly Property Is試行的退所サービス費() As Boolean
        Get
            If Me.intサービス種類 = 55 AndAlso
                Me.サービスコード = cV4_月間スケジュール55_介護医療院.Code試行的退所サービス費 Then
            Else
                Return False
            End If
            Return True
        End Get
    End Property

    Public Function Is他科受診時費用_対象日に算定(iプランまたは実績 As FCLib.en.プランまたは実績, day As Integer) As Boolean
        ' Passes the type-55 code to is加減算_オプション行Sub without testing intサービス種類 here.
        Return Me.is加減算_オプション行Sub(iプランまたは実績, day, cV4_月間スケジュール55_介護医療院.Code他科受診時費用)
    End Function

    Public Function Get他科受診時費用Code() As String
        Select Case Me.intサービス種類
            Case 55
                Return cV4_月間スケジュール55_介護医療院.Code他科受診時費用
            Case Else
                Return String.Empty
        End Select
    End Function

    Public ReadOnly Property Is他科受診時費用() As Boolean
        Get
            If Me.intサービス種類 = 55 AndAlso
                Me.サービスコード = cV4_月間スケジュール55_介護医療院.Code他科受診時費用 Then
            Else
                Return False
            End If
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Pairs a user key with that user's monthly records.
    ''' </summary>
    Public Class c検索データ
        Public FK_利用者 As String
        Public 月間データ_リスト As List(Of cV4_提供票_月間DB_データ)

        ''' <summary>
        ''' Linear search that returns the first entry with a matching user key, so a later
        ''' duplicate is never returned, and returns Nothing when no entry matches.
        ''' </summary>
        Public Shared Function Find(iリスト As List(Of c検索データ), iFK_利用者 As String) As c検索データ
            For Each d As c検索データ In iリスト
                If d.FK_利用者 = iFK_利用者 Then Return d
            Next
            Return Nothing
        End Function
    End Class

    Public Class cソート_提供票Load直後_居宅系時間_短期系_用具_親子順
        Implements System.Collections.Generic.IComparer(Of cV4_提供票_月間DB_データ)

        ''' <summary>
        ''' Nothing sorts before any record, and two Nothing values compare equal.
        ''' </summary>
        Public Function Compare(o1 As cV4_提供票_月間DB_データ, o2 As cV4_提供票_月間DB_データ) As Integer Implements IComparer(Of cV4_提供票_月間DB_データ).Compare
            If o1 Is Nothing AndAlso
                o2 Is Nothing Then
                Return 0
            ElseIf o1 Is Nothing AndAlso
                o2 IsNot Nothing Then
                Return -1
            ElseIf o1 IsNot Nothing AndAlso
                o2 Is Nothing Then
                Return 1
            End If

            Dim サービス種類1 As String = o1.strサービス種類
            Dim サービス種類2 As String = o2.strサービス種類

            ' The group prefix puts ordinary services first, then short-stay, then welfare
            ' equipment; for example, ordinary type "11" becomes "0011" and short-stay "21"
            ' becomes "2021", so the ordinary record comes first.
            If o1.Is福祉用具 Then
                サービス種類1 = "30" & o1.strサービス種類
            ElseIf o1.Is短期系 Then
                サービス種類1 = "20" & o1.strサービス種類
            Else
                サービス種類1 = "00" & o1.strサービス種類
            End If
            If o2.Is福祉用具 Then
                サービス種類2 = "30" & o2.strサービス種類
            ElseIf o2.Is短期系 Then
                サービス種類2 = "20" & o2.strサービス種類
            Else
                サービス種類2 = "00" & o2.strサービス種類
            End If

            If サービス種類1 < サービス種類2 Then
                Return -1
            ElseIf サービス種類1 > サービス種類2 Then
                Return 1
            End If


            '本来なら、親の子が来る前に親をリストに入れるところだが、
            '当面 開始時間を 代わりに使う
            If o1.Is福祉用具 = False AndAlso o1.Is短期系 = False Then
                ' Only ordinary services are ordered by start time and then end time; equipment
                ' and short-stay records skip straight to the office comparison.
                If o1.開始時間 < o2.開始時間 Then
                    Return -1
                ElseIf o1.開始時間 > o2.開始時間 Then
                    Return 1
                End If
                If o1.終了時間 < o2.終了時間 Then
                    Return -1
                ElseIf o1.終了時間 > o2.終了時間 Then
                    Return 1
                End If
            End If

            ' After the group and times tie, records are ordered by office and then by service
            ' code, and 0 is returned only when all keys match.
            If o1.FK_事業所 < o2.FK_事業所 Then
                Return -1
            ElseIf o1.FK_事業所 > o2.FK_事業所 Then
                Return 1
            End If

            If o1.サービスコード < o2.サービスコード Then
                Return -1
            ElseIf o1.サービスコード > o2.サービスコード Then
                Return 1
            Else
                Return 0
            End If
        End Function
    End Class

End Class
