Imports System.Text.RegularExpressions
Imports FCLib

Partial Public Class c画面_国保連or包括

    ' The jobs, claim files and claims of the screen; the calculation fills them, Output請求ファイル writes them.
    Private m請求JOBリスト As cデータ_請求手順定義() = {}
    Private m伝送データ_リスト As New List(Of c伝送データ_フォーマット)
    Private m国保連データ_リスト As New List(Of cデータ_請求_国保連)

    Public Sub New()
        クライアントForm = New f請求_国保連or包括
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        With クライアントForm
            AddHandler .btn請求計算対象の登録と計算.Click, AddressOf クライアントForm_btn請求計算対象の登録と計算Click
            AddHandler .btn請求データ保存先の指定と出力.Click, Sub() disp請求データ出力先の指定と出力()
            For Each r As RadioButton In {.radio国保連伝送ソフトへ引継ぎ, .radio国保連伝送ソフトへ引継ぎ_インターネット請求, .radioMOフロッピィ, .radioCD_R用データ作成, .radioファーストケア伝送へ引き継ぎ, .radioTMSへ引き継ぎ}
                AddHandler r.Click, AddressOf クライアントForm_radio請求オプション_Click
            Next
            AddHandler .btnドライブ再表示.Click, AddressOf クライアントForm_btnドライブ再表示_Click
            AddHandler .btn選択先へ出力.Click, AddressOf クライアントForm_btn選択先へ出力_Click
            AddHandler .btn再表示.Click, AddressOf クライアントForm_btn再表示_Click
        End With
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        クライアントForm_btn請求計算対象の登録と計算Click(Nothing, Nothing)
    End Sub
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    ''' <summary>The screen keeps no record of its own to check.</summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>Claim data is made once the months are over: every job's month is before the current one.</summary>
    Private ReadOnly Property mIs請求データ出力可能 As Boolean
        Get
            Dim 当月 As Integer = fc.d日付関係.西暦YM_Int(fc.d日付関係.当日(False))
            Return m請求JOBリスト.All(Function(j) j.対象年月 < 当月)
        End Get
    End Property

    ''' <summary>The state of the chosen destination: the delete button is on when claim files are there.</summary>
    Private Sub クライアントForm_btn再表示_Click(sender As Object, e As EventArgs)
        With クライアントForm
            Dim 先 As String = ""
            If .radio国保連伝送ソフトへ引継ぎ.Checked OrElse .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked Then
                先 = "C:\kaigo\Kaigo_d\DataSend"
            ElseIf .radioMOフロッピィ.Checked AndAlso .cmbドライブ_国保連.SelectedItem IsNot Nothing Then
                先 = CType(.cmbドライブ_国保連.SelectedItem, cComboData).内部キー
            ElseIf .radioファーストケア伝送へ引き継ぎ.Checked OrElse .radioTMSへ引き継ぎ.Checked Then
                先 = getファーストケア伝送フォルダ名()
            End If
            .btnファイル削除.Enabled = "" <> 先 AndAlso IO.Directory.Exists(先) AndAlso
                IO.Directory.EnumerateFiles(先, "*.*", IO.SearchOption.AllDirectories).Any(Function(f) {".csv", ".lzh"}.Contains(IO.Path.GetExtension(f).ToLower))
        End With
    End Sub

    ''' <summary>The default CD-R output folder, next to the program.</summary>
    Private Function getCD_R出力フォルダ名() As String
        Return fc.aシステム関係.実行時のEXEパス() & "\CD_R請求データ"
    End Function

    ''' <summary>The folder the files for the FirstCare transmission (and TMS) are made in.</summary>
    Private Function getファーストケア伝送フォルダ名() As String
        Return fc.aシステム関係.実行時のEXEパス() & "\ファーストケア伝送"
    End Function

    ''' <summary>The file name the 国保連 specification asks for; no file of the project gives its rule, so the name stays.</summary>
    Private Function get国保連仕様のファイル名(ByVal iファイル名 As String) As String
        Return iファイル名
    End Function

    ''' <summary>An office folder of the transmission software: J or KJ and the prefecture digits, the 10-digit office number, then the kind digit.</summary>
    Private Function is国保連伝送データ用のフォルダ名(ByVal iフォルダ As String) As Boolean
        Return Regex.IsMatch(IO.Path.GetFileName(iフォルダ.TrimEnd("\"c)), "^(J\d{10}\d|KJ\d{2}\d{10})$")
    End Function

    ''' <summary>Writes every claim file again under i出力フォルダ\J(office); False when one could not be written.</summary>
    Private Function MakeFilesForValderia(ByVal i出力フォルダ As String, ByVal i媒体区分 As String) As Boolean
        If IO.Directory.Exists(i出力フォルダ) Then IO.Directory.Delete(i出力フォルダ, True)
        For Each d As c伝送データ_フォーマット In m伝送データ_リスト
            If Not c伝送データ_フォーマット.Save_File(True, i出力フォルダ & "\J" & d.事業所番号 & "\" & get国保連仕様のファイル名(d.ファイル名), i媒体区分, d) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Brings the job's residents up to date for the month: name and kana from the resident, insurer,
    ''' insured number, care level and 予防 from the insurance card in force at the end of the month.
    ''' </summary>
    Public Shared Function Remake請求JOB_利用者請求データ(ByVal i対象年月 As Integer, ByVal i利用者リスト As cデータ_請求手順_利用者別(), ParamArray iオプション() As Boolean) As cデータ_請求手順_利用者別()
        Dim 月末 As Date = fc.d日付関係.西暦YM_Int2Date月末(i対象年月)
        For Each u As cデータ_請求手順_利用者別 In i利用者リスト
            Dim r As cCashRiyosya = mCashManager.Get利用者情報(u.FK_利用者)
            If r Is Nothing Then Continue For
            u.氏名 = r.Sei & " " & r.Mei
            u.氏名_フリガナ = r.KanaSei & " " & r.KanaMei
            Dim h As cCashHokensyo = r.GetHokensyoInf(月末, True)
            If h Is Nothing OrElse "" = h.HokensyaNo & "" Then Continue For
            u.保険者番号 = h.HokensyaNo : u.被保険者番号 = h.HihoNo : u.要介護度 = h.Yokaigodo : u.Is予防 = h.IsYobo
        Next
        Return i利用者リスト
    End Function

    ''' <summary>
    ''' Writes the claim file of each office under 請求temp\(method) next to the program, where the claim viewer
    ''' reads them; False when there is nothing to write or a file could not be written.
    ''' </summary>
    Public Shared Function Write請求CSV(ByVal i請求計算方法 As en請求計算方法, ByVal i国保連データ_リスト As List(Of cデータ_請求_国保連)) As Boolean
        Dim フォルダ As String = fc.aシステム関係.実行時のEXEパス() & "\請求temp\" & i請求計算方法.ToString
        If IO.Directory.Exists(フォルダ) Then IO.Directory.Delete(フォルダ, True)
        If i国保連データ_リスト Is Nothing OrElse 0 = i国保連データ_リスト.Count Then Return False
        For Each k As cデータ_請求_国保連 In i国保連データ_リスト
            Dim d As c伝送データ_フォーマット = c伝送データ_フォーマット.Make(k)
            If Not c伝送データ_フォーマット.Save_File(True, フォルダ & "\J" & d.事業所番号 & "\" & d.ファイル名, "", d) Then Return False
        Next
        Return True
    End Function
End Class
