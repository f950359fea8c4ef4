Option Strict Off
Option Explicit On

''' <summary>
''' The log of a month's expansion: per resident, the services, add-ons, attached services and residence services of
''' the expanded rows with their counts in the actual, written out as a Shift_JIS CSV ("月展開_" + month), one line
''' per item or, with is一行にまとめる, one line per resident.
''' </summary>
Public Class cログ_月展開スケジュール
    Private ReadOnly m対象年月 As Integer
    ''' <summary>Per resident: items as {区分, サービス種類, コード, 名称, 回数}.</summary>
    Private ReadOnly m項目 As New Dictionary(Of String, List(Of String()))

    Public Sub New(ByVal i対象年月YYYYMM As Integer)
        m対象年月 = i対象年月YYYYMM
    End Sub

    Private Shared Function f回数(ByVal f日 As Func(Of Integer, Integer)) As String
        Dim n As Integer = 0
        For i As Integer = 1 To 32
            n += Math.Max(0, f日(i))
        Next
        Return CStr(n)
    End Function

    Public Sub s_Make利用者_加算_付帯サービス_居住サービス(ByVal i利用者 As c利用者_プロパティ, ByVal i提供票リスト As List(Of cV4_提供票_月間DB_データ))
        Const 実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.実績
        For Each d As cV4_提供票_月間DB_データ In i提供票リスト
            Dim 項目 As List(Of String()) = f項目(d.FK_利用者)
            項目.Add({"サービス", d.strサービス種類, d.サービスコード, d.サービスコード名称, f回数(Function(i) If(i = 32, 0, d.Get日付(実績, i)))})
            For Each c As String In d.Getオプション_サービスコード_リスト
                Dim 名称 As String = "", 単位数 As Integer = 0
                ServiceCodeManager.GetKaigoMasterNameAndTanniSu(m対象年月, d.strサービス種類 & c, 名称, 単位数)
                項目.Add({"加算", d.strサービス種類, c, 名称, f回数(Function(i) d.Get日付(実績, i, c))})
            Next
            For Each c As String In d.Get付帯_サービスコード_リスト
                項目.Add({"付帯サービス", d.strサービス種類, c, mCashManager.Get保険外サービス情報(c).課金名称, f回数(Function(i) If(i = 32, 0, d.Get日付_付帯サービス(実績, i, c)))})
            Next
        Next
        For Each r As cデータ_居住利用 In i利用者.DB居住サービス_既存の展開済みデータ_リスト
            f項目(r.FK_利用者).Add({"居住サービス", "", r.課金コード, r.課金名称, CStr(r.単価)})
        Next
    End Sub

    Private Function f項目(ByVal iFK_利用者 As String) As List(Of String())
        If Not m項目.ContainsKey(iFK_利用者 & "") Then m項目.Add(iFK_利用者 & "", New List(Of String()))
        Return m項目(iFK_利用者 & "")
    End Function

    ''' <summary>Writes the log of the residents in order to a file in the temporary folder; its path ("" when not written).</summary>
    Public Function f_CSVファイル出力(ByVal i対象年月YYYYMM As Integer, ByVal iFK_利用者リスト As List(Of String), ByVal is一行にまとめる As Boolean) As String
        Dim q As Func(Of String, String) = Function(s) """" & Replace(s & "", """", """""") & """"
        Dim lines As New List(Of String) From {If(is一行にまとめる, "利用者コード,氏名,項目", "利用者コード,氏名,区分,サービス種類,コード,名称,回数")}
        For Each key As String In iFK_利用者リスト
            Dim 氏名 As String = mCashManager.Get利用者情報(key).simei
            Dim 項目 As List(Of String()) = If(m項目.ContainsKey(key), m項目(key), New List(Of String()))
            If is一行にまとめる Then
                lines.Add(String.Join(",", {q(key), q(氏名)}.Concat(項目.Select(Function(x) q(x(0) & ":" & x(3) & "(" & x(2) & ")×" & x(4))))))
            Else
                For Each x As String() In 項目
                    lines.Add(String.Join(",", {q(key), q(氏名)}.Concat(x.Select(q))))
                Next
            End If
        Next
        Dim path As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "月展開_" & i対象年月YYYYMM & "_" & Now.ToString("yyyyMMddHHmmss") & ".csv")
        Return If(cCsvFile.WriteAll(lines.ToArray, path), path, "")
    End Function
End Class
