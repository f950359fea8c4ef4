' Returns service type codes as strings for facility, short-stay and preventive short-stay care,
' choosing one code set when fc.Is介護医療院版 is true and another otherwise. A leading minus marks the
' over-30-days form of a code, and the paired converters add or strip that minus for six known
' codes, passing any other string through unchanged.
Imports FCLib

Public Module 特別療養費と特定治療
    ' 療養費
    Public Function Get療養費_入所サービス種類コード() As String
        If fc.Is介護医療院版 Then
            Return "55"
        Else
            Return "52"
        End If
    End Function
    Public Function Get療養費_短期サービス種類コード(Optional over30 As Boolean = False) As String
        If fc.Is介護医療院版 Then
            ' IIf returns Object, so ToString turns the chosen value back into a String; over30 =
            ' True gives "-2A".
            Return IIf(over30, "-2A", "2A").ToString
        Else
            Return IIf(over30, "-22", "22").ToString()
        End If
    End Function
    Public Function Get療養費_予防短期サービス種類コード(Optional over30 As Boolean = False) As String
        If fc.Is介護医療院版 Then
            Return IIf(over30, "-2B", "2B").ToString
        Else
            Return IIf(over30, "-25", "25").ToString
        End If
    End Function
    Public Function Get療養費_短期合計サービス種類コード() As String
        If fc.Is介護医療院版 Then
            ' The combined code joins the short-stay and preventive short-stay codes, "2A" then
            ' "2B".
            Return "2A2B"
        Else
            Return "2225"
        End If
    End Function

    Public Function Get療養費_30日超サービス種類コード(syurui As String) As String
        Select Case syurui
            Case "22" : Return "-22"
            Case "25" : Return "-25"
            Case "2A" : Return "-2A"
            Case "2B" : Return "-2B"
            Case "52" : Return "-52"
            Case "55" : Return "-55"
            ' Codes that already carry the minus fall through here unchanged, so applying this
            ' twice gives the same result as once.
            Case Else : Return syurui
        End Select
    End Function
    Public Function Convert療養費_30日超to標準サービス種類コード(syurui As String) As String
        Select Case syurui
            Case "-22" : Return "22"
            Case "-25" : Return "25"
            Case "-2A" : Return "2A"
            Case "-2B" : Return "2B"
            Case "-52" : Return "52"
            Case "-55" : Return "55"
            Case Else : Return syurui
        End Select
    End Function
    ''' <summary>
    ''' Only the six codes without a minus count; combined codes such as "2225" return False.
    ''' </summary>
    Public Function Is療養費_標準サービス種類コード(syurui As String) As Boolean
        Select Case syurui
            Case "22", "25", "2A", "2B", "52", "55"
                Return True
            Case Else : Return False
        End Select
    End Function
    Public Function Is療養費_30日超サービス種類コード(syurui As String) As Boolean
        Select Case syurui
            Case "-22", "-25", "-2A", "-2B", "-52", "-55"
                Return True
            Case Else : Return False
        End Select
    End Function
    Public Function Is療養費_短期合計サービス種類コード(syurui As String) As Boolean
        Select Case syurui
            Case "2225", "2A2B"
                Return True
            Case Else : Return False
        End Select
    End Function
End Module
