''' <summary>
''' The care-insurance service master by service type (see ServiceCodeManager for the entry layout), and the 国保連
''' exchange identifiers. The official tables are in no file of the project: the program loads the master file that
''' lies beside it (ServiceMaster.txt, the stand-in of stubs/ServiceMaster, which says at its top what it holds), each
''' type's entries by the month they apply from. Without the file the master is empty and a type gives an empty list.
''' </summary>
Public Class 国保連サービスコード
    Public Const ファイル名 As String = "ServiceMaster.txt"

    Public Class cマスタ
        Inherits Dictionary(Of String, String())
        Default Public Shadows Property Item(ByVal iサービス種類 As String) As String()
            Get
                Dim ret As String() = Nothing
                Return If(TryGetValue(iサービス種類, ret), ret, New String() {})
            End Get
            Set(value As String())
                MyBase.Item(iサービス種類) = value
            End Set
        End Property
    End Class
    ''' <summary>The masters by the month (YYYYMM) they apply from, oldest first.</summary>
    Private Shared ReadOnly m版 As New SortedList(Of Integer, cマスタ)
    Private Shared ReadOnly m空 As New cマスタ

    ''' <summary>Loads the master file beside the program and fills the add-on codes of the monthly schedules from it.</summary>
    Public Sub New()
        Load(FCLib.fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(ファイル名))
    End Sub

    Public Shared Sub Load(ByVal iPath As String)
        m版.Clear()
        cV4_データ_様式_共通.m交換識別番号.Clear()
        If IO.File.Exists(iPath) Then
            Dim 行リスト As New Dictionary(Of String, List(Of String))
            For Each 行 As String In IO.File.ReadAllLines(iPath, Text.Encoding.UTF8)
                If "" = 行.Trim OrElse 行.StartsWith("#") Then Continue For
                Dim s() As String = 行.Split(ControlChars.Tab)
                If "交換識別番号" = s(0) Then
                    cV4_データ_様式_共通.m交換識別番号(s(1)) = s(2)
                    Continue For
                End If
                Dim 月 As Integer = CInt(s(1))
                If Not m版.ContainsKey(月) Then m版.Add(月, New cマスタ)
                Dim key As String = 月 & "|" & s(0)
                If Not 行リスト.ContainsKey(key) Then 行リスト.Add(key, New List(Of String))
                行リスト(key).Add(s(2))
            Next
            For Each kv As KeyValuePair(Of String, List(Of String)) In 行リスト
                m版(CInt(kv.Key.Split("|"c)(0)))(kv.Key.Split("|"c)(1)) = kv.Value.ToArray
            Next
        End If
        ServiceCodeManager.InitServiceCodeTable()
    End Sub

    ''' <summary>The newest master.</summary>
    Public Shared Function get介護保険マスタDictionary() As cマスタ
        Return If(0 = m版.Count, m空, m版.Values(m版.Count - 1))
    End Function

    ''' <summary>The master in force in the month of i対象年月日 (a date, or a month as YYYYMM); the oldest before it.</summary>
    Public Shared Function get介護保険マスタDictionary(ByVal i対象年月日 As Object) As cマスタ
        If 0 = m版.Count Then Return m空
        Dim 月 As Integer = If(TypeOf i対象年月日 Is Date, CDate(i対象年月日).Year * 100 + CDate(i対象年月日).Month, FCLib.fc.ToInt(CStr(i対象年月日), False))
        If 月 > 999999 Then 月 \= 100
        Dim ret As cマスタ = m版.Values(0)
        For Each kv As KeyValuePair(Of Integer, cマスタ) In m版
            If kv.Key <= 月 Then ret = kv.Value
        Next
        Return ret
    End Function
End Class
