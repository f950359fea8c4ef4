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
            AddHandler .btn請求計算対象の登録と計算.Click, AddressOf exec調定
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

    ''' <summary>
    ''' 調定 (after the button's own handler has reset the screen): the claim calculation for the 国保連 of last month's
    ''' residents (those with the month's results), for the forms checked. The offices' claims and their claim files are
    ''' kept for the output, each office's forms are recorded in the claim history (T_請求管理_請求履歴一覧), whose keys
    ''' the output marks, and the files are listed; then the output can be chosen.
    ''' </summary>
    Private Sub exec調定(sender As Object, e As EventArgs)
        Dim 当日 As Date = fc.d日付関係.当日(False)
        Dim job As New cデータ_請求手順定義 With {.対象年月 = fc.d日付関係.西暦YM_Int(New Date(当日.Year, 当日.Month, 1).AddMonths(-1))}
        m請求JOBリスト = {job}
        m伝送データ_リスト = New List(Of c伝送データ_フォーマット)
        m国保連データ_リスト = New List(Of cデータ_請求_国保連)
        Dim 利用者リスト As New List(Of cデータ_請求手順_利用者別)
        Dim ado As cAdo = fc.AdoObj_Seq
        ado.GetRs("Select Distinct [FK_利用者] From [T_実績管理_月間個人実績_月単位] Where [対象年月] = @p0 And [レコード削除情報] Is Null", job.対象年月)
        Do Until ado.EOF
            利用者リスト.Add(New cデータ_請求手順_利用者別 With {.作成番号 = job.作成番号, .FK_利用者 = ado.GetString("FK_利用者"), .請求区分_様式２_区分 = クライアントForm.chk様式2_3_6_8.Checked})
            ado.MoveNext()
        Loop
        Dim 結果 As New List(Of cV4_請求_利用者情報), エラー As New List(Of cデータ_請求手順_利用者別)
        Dim dlg As New d請求計算_進行状況
        dlg.Show()
        Try
            Calc請求計算_V4(en請求計算方法.国保連, job, 結果, エラー, m国保連データ_リスト, dlg, 利用者リスト)
        Finally
            dlg.Close()
        End Try
        If dlg.Is強制終了 Then
            m国保連データ_リスト.Clear()
            Return
        End If
        For Each k As cデータ_請求_国保連 In m国保連データ_リスト
            k.請求履歴_様式第二_更新キー = save請求履歴(k, "様式第二", k.V4_様式第二_リスト)
            k.請求履歴_様式第三_更新キー = save請求履歴(k, "様式第三", k.V4_様式第三_リスト)
            k.請求履歴_様式第四_更新キー = save請求履歴(k, "様式第四", k.V4_様式第四_リスト)
            k.請求履歴_様式第六_更新キー = save請求履歴(k, "様式第六", k.V4_様式第六_リスト.Concat(k.V4_様式第六_短期_リスト).ToList)
            k.請求履歴_様式第八_更新キー = save請求履歴(k, "様式第八", k.V4_様式第八_リスト)
            k.請求履歴_様式第九_更新キー = save請求履歴(k, "様式第九", k.V4_様式第九_リスト)
            m伝送データ_リスト.Add(c伝送データ_フォーマット.Make(k))
        Next
        With クライアントForm
            Dim n As Integer = 0
            For Each d As c伝送データ_フォーマット In m伝送データ_リスト
                n += 1
                .lst国保連ファイル.ListAdd(New cComboData("●　[" & n & "." & fc.d日付関係.和暦YM(d.対象年月_開始, False) & "]　J" & d.事業所番号 & "\" & d.ファイル名, CStr(n)))
            Next
            .lst国保連ファイル.Refresh()
            .btn請求データ保存先の指定と出力.Enabled = 0 < m伝送データ_リスト.Count
            .btn請求データ保存先の指定と出力.Refresh()
        End With
        MsgBox("調定が終了しました。 (請求ファイル：" & m伝送データ_リスト.Count & " 件、エラー人数：" & エラー.Where(Function(u) 0 < u.ErrMsg_リスト.Count).Count & " 名)" &
               String.Concat(エラー.SelectMany(Function(u) u.ErrMsg_リスト).Take(10).Select(Function(s) vbCr & s)))
    End Sub

    ''' <summary>The claim history record of one form of an office's claim (its residents in コメント); its key, or "" when the form holds no one.</summary>
    Private Shared Function save請求履歴(ByVal i国保連 As cデータ_請求_国保連, ByVal i内容 As String, ByVal i様式リスト As List(Of cV4_データ_様式_共通)) As String
        If 0 = i様式リスト.Count Then Return ""
        Dim h As New cデータ_請求履歴 With {.請求対象年月 = i国保連.請求対象年月, .請求先 = "国保連", .事業所番号 = i国保連.事業所番号, .該当者数 = i様式リスト.Select(Function(y) y.FK_利用者).Distinct.Count, .内容 = i内容}
        h.SetToコメント(i様式リスト)
        Return If(h.SaveData(True, "T_請求管理_請求履歴一覧"), h.更新キー, "")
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
