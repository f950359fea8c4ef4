Option Strict Off
Option Explicit On

''' <summary>
''' The residents' invoice calculation run for the TMS sales data. While it runs, the billing code
''' takes the TMS rules (IsTMS_アップロード用の請求計算中).
''' </summary>
Public Class cTMS_請求計算

    Private Shared mIs計算中 As Boolean

    Public Shared Function IsTMS_アップロード用の請求計算中() As Boolean
        Return mIs計算中
    End Function

    ''' <summary>
    ''' Calculates the invoices of the residents for the month (yyyyMM) over every service type and
    ''' returns them; the flag is down again afterwards, also on an error.
    ''' </summary>
    Public Shared Function Exec請求計算(ByVal i対象年月_Int As Integer, ByVal i請求_利用者List() As cデータ_請求手順_利用者別, Optional ByVal hide進捗状況Progress As Boolean = False) As List(Of cデータ_請求_利用者請求書)
        Dim サービス種類 As New Dictionary(Of String, Boolean)
        For Each s As String In mCashManager.mServiceSyuruiCodeWithHokengai
            サービス種類(s) = True
        Next
        mIs計算中 = True
        Try
            Dim calc As New c印刷_利用者請求書
            calc.Exec利用者請求書印刷_請求計算(i対象年月_Int, i請求_利用者List, サービス種類, True, hide進捗状況Progress)
            Return If(c印刷_利用者請求書.請求書データ_リスト, New List(Of cデータ_請求_利用者請求書))
        Finally
            mIs計算中 = False
        End Try
    End Function

End Class
