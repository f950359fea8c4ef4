Imports FCLib

''' <summary>
''' One claim file of an office for the 国保連: its name, the months it covers and its records (one CSV line
''' each, as the records' Get伝送出力データ give them). The control record and the medium number of the
''' 国保連 specification are in no file of the project, so Save_File writes the records only.
''' </summary>
Public Class c伝送データ_フォーマット
    Public 事業所番号 As String = ""
    Public ファイル名 As String = ""
    Public Is様式第十一 As Boolean
    Public 対象年月List As New List(Of Date)
    Public 行リスト As New List(Of String)

    Public ReadOnly Property 対象年月_開始 As Date
        Get
            Return If(対象年月List.Count = 0, Nothing, 対象年月List.Min)
        End Get
    End Property

    ''' <summary>
    ''' Writes the file in Shift_JIS, making its folder. An existing file is replaced without asking when
    ''' is上書き確認なし (the work copies), otherwise after a Yes; False: the user declined or writing failed.
    ''' </summary>
    Public Shared Function Save_File(ByVal is上書き確認なし As Boolean, ByVal iファイル名 As String, ByVal i媒体区分 As String, ByVal iデータ As c伝送データ_フォーマット) As Boolean
        Try
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(iファイル名))
            If Not is上書き確認なし AndAlso IO.File.Exists(iファイル名) Then
                If MsgBox("「" & iファイル名 & "」は既にあります。上書きしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return False
            End If
            IO.File.WriteAllLines(iファイル名, iデータ.行リスト, System.Text.Encoding.GetEncoding(932))
            Return True
        Catch ex As Exception
            MsgBox("「" & iファイル名 & "」を書き込めませんでした。" & vbCr & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>The claim file of an office's claim: the 様式第一 lines, then each resident's records form by form.</summary>
    Public Shared Function Make(ByVal i国保連 As cデータ_請求_国保連) As c伝送データ_フォーマット
        Dim d As New c伝送データ_フォーマット With {.事業所番号 = i国保連.事業所番号}
        d.対象年月List.Add(i国保連.請求対象年月)
        d.ファイル名 = "H" & fc.d日付関係.__和暦YYYYMM_内部用(i国保連.請求対象年月) & "01.csv"
        If i国保連.V4_様式第一 IsNot Nothing Then d.行リスト.AddRange(i国保連.V4_様式第一.Get伝送出力データ)
        For Each l As List(Of cV4_データ_様式_共通) In {i国保連.V4_様式第二_リスト, i国保連.V4_様式第三_リスト, i国保連.V4_様式第四_リスト, i国保連.V4_様式第六_リスト, i国保連.V4_様式第六_短期_リスト, i国保連.V4_様式第八_リスト, i国保連.V4_様式第九_リスト}
            For Each y As cV4_データ_様式_共通 In l
                d.行リスト.Add(y.伝送_01_基本情報.Get伝送出力データ)
                d.行リスト.AddRange(y.伝送_02_明細情報_リスト.Select(Function(r) r.Get伝送出力データ))
                d.行リスト.AddRange(y.伝送_10_集計情報_リスト.Select(Function(r) r.Get伝送出力データ))
                d.行リスト.AddRange(y.伝送_11_特定入所者情報_リスト.Select(Function(r) r.Get伝送出力データ))
                d.行リスト.AddRange(y.伝送_12_社会福祉法人_リスト.Select(Function(r) r.Get伝送出力データ))
            Next
        Next
        Return d
    End Function
End Class
