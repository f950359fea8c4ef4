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
End Class
