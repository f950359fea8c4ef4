Imports FCLib

''' <summary>
''' Numbering of plans and records, the plan figures kept in the resident's row (M_利用者_個人), the
''' copy of a record into 経過記録/注意事項/連絡メール, and small print helpers of the plan sheets.
''' </summary>
Partial Module mBrivariaModule
    ''' <summary>The tab last shown on each plan screen, kept while the program runs.</summary>
    Public m計画書1SelectedIndex, m照会内容SelectedIndex, m担当者会議SelectedIndex, m包括的自立支援SelIndex, mリハビリ計画SelIndex As Integer

    ''' <summary>Background of the heading cells of the printed sheets.</summary>
    Public mPrintBackColor_Gray As Color = Color.LightGray

    ''' <summary>
    ''' The next number of iColName in iTblName: the largest among the rows that iWhere selects (with
    ''' is削除済みを含む also the deleted rows, so a number is never given twice) plus 1; 1 for none.
    ''' </summary>
    Public Function Get最大_計画基準番号_改(ByVal adoObj As cAdo, ByVal iTblName As String, ByVal iColName As String, Optional ByVal is削除済みを含む As Boolean = False, Optional ByVal iWhere As String = "") As Integer
        Dim w As New List(Of String)
        If Not is削除済みを含む Then w.Add("[レコード削除情報] Is Null")
        If "" <> iWhere Then w.Add("(" & iWhere & ")")
        If adoObj Is Nothing Then adoObj = fc.AdoObj_Seq
        adoObj.GetRs("Select Max([" & iColName & "]) As 最大 From [" & iTblName & "]" & If(0 < w.Count, " Where " & String.Join(" And ", w), ""))
        Return If(adoObj.EOF, 0, mAdo.Null2Int(adoObj.GetInt("最大"))) + 1
    End Function

    ''' <summary>
    ''' The selected resident's plan figures in M_利用者_個人: is回数 → the number of rows and the
    ''' latest iDateCol; otherwise the largest iNoCol and the iDateCol of that row.
    ''' </summary>
    Public Sub 利用者個人_計画書作成日_update(ByVal iTblName As String, ByVal iNoCol As String, ByVal i個人_番号Col As String, ByVal iDateCol As String,
                                   ByVal i個人_日付Col As String, Optional ByVal is回数 As Boolean = False, Optional ByVal iWhere As String = "", Optional ByVal adoObj As cAdo = Nothing)
        s利用者個人_更新(mFirstCare_共通情報.Selected利用者Key, iTblName, iNoCol, i個人_番号Col, iDateCol, i個人_日付Col, is回数, iWhere, adoObj)
    End Sub

    ''' <summary>The resident's count and latest date of 経過記録 (提供 rows left out).</summary>
    Public Sub 経過記録作成日_Update(ByVal adoObj As cAdo, ByVal iFK_利用者 As String)
        s利用者個人_更新(iFK_利用者, mAdo.TBL_KAIGOSHIENKEIKA, "", "サービス計画書_支援経過_回数", "年月日", "サービス計画書_支援経過_最終更新日", True, "([サービス名称] <> '提供' Or [サービス名称] Is Null)", adoObj)
    End Sub

    Private Sub s利用者個人_更新(ByVal iFK_利用者 As String, ByVal iTblName As String, ByVal iNoCol As String, ByVal i個人_番号Col As String, ByVal iDateCol As String,
                              ByVal i個人_日付Col As String, ByVal is回数 As Boolean, ByVal iWhere As String, ByVal adoObj As cAdo)
        If adoObj Is Nothing Then adoObj = fc.AdoObj_Upd
        Dim 件数, 番号 As Integer
        Dim 日付 As Date = Date.MinValue
        ' The resident's rows are picked here, so the key never goes into the SQL text.
        adoObj.GetRs_SelectAll(iTblName, iWhere, "")
        Do Until adoObj.EOF
            If iFK_利用者 = adoObj.GetString("FK_利用者") Then
                件数 += 1
                Dim d As Date = adoObj.GetDate(iDateCol)
                If is回数 Then
                    If 日付 < d Then 日付 = d
                ElseIf 0 = 件数 - 1 OrElse 番号 < adoObj.GetInt(iNoCol) Then
                    番号 = adoObj.GetInt(iNoCol) : 日付 = d
                End If
            End If
            adoObj.MoveNext()
        Loop
        adoObj.GetRs_Update("M_利用者_個人", "")
        Do Until adoObj.EOF
            If iFK_利用者 = adoObj.GetString("PK_利用者") Then
                adoObj.SetInt(i個人_番号Col, If(is回数, 件数, If(0 = 件数, Integer.MinValue, 番号)))
                adoObj.SetDate(i個人_日付Col, 日付)
                adoObj.Update()
                Exit Do
            End If
            adoObj.MoveNext()
        Loop
        ' The management row's stamp makes the resident cache (and its list) read the resident again.
        mCashManager.Update管理情報_利用者基本(adoObj, iFK_利用者)
    End Sub

    ''' <summary>
    ''' The own facility's office (the first service type whose office number is the authenticated one)
    ''' and, in o事業所名, the facility's name.
    ''' </summary>
    Public Function Get_BRIVARIA_施設系_自社事業所情報(ByRef o事業所名 As String) As cCashJigyosyo
        o事業所名 = Get自社事業所名称()
        Return mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報().FK_事業所番号)
    End Function

    ''' <summary>
    ''' Copies a record of a care screen, as the checks ask, into the resident's 経過記録 and 注意事項
    ''' (経過記録 with the resident's next Seq番号), and mails it to the group i連絡メール_グループ名. False when the
    ''' resident is unknown.
    ''' </summary>
    Public Function DB経過記録や注意事項への保存Proc(ByVal is支援経過 As Boolean, ByVal is注意事項 As Boolean, ByVal is連絡メール As Boolean, ByVal iFK_利用者 As String,
            ByVal i登録日 As Date, ByVal i登録時刻 As Date, ByVal i分類 As String, ByVal i報告者 As String, ByVal i内容 As String,
            ByVal i連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ), ByVal i連絡メール_グループ名 As String,
            ByVal i登録日時 As Date, ByVal adoObj As cAdo) As Boolean
        Dim wRiyosya As cCashRiyosya = mCashManager.Get利用者情報(iFK_利用者)
        If "" = wRiyosya.PK_Key Then Return False
        If adoObj Is Nothing Then adoObj = fc.AdoObj_Upd

        Dim tbls As New List(Of String)
        If is支援経過 Then tbls.Add(mAdo.TBL_KAIGOSHIENKEIKA)
        If is注意事項 Then tbls.Add("T_利用者情報_注意事項")
        For Each tbl As String In tbls
            Dim seq As Integer = 0
            If tbl = mAdo.TBL_KAIGOSHIENKEIKA Then
                adoObj.GetRs_SelectAll(tbl, "", "")
                Do Until adoObj.EOF
                    If wRiyosya.PK_Key = adoObj.GetString("FK_利用者") Then seq = Math.Max(seq, mAdo.Null2Int(adoObj.GetInt("Seq番号")))
                    adoObj.MoveNext()
                Loop
            End If
            adoObj.GetRs_Update(tbl, "[更新キー] Is Null")
            adoObj.Append()
            adoObj.SetString("FK_利用者", wRiyosya.PK_Key)
            adoObj.SetDate("年月日", i登録日)
            adoObj.SetString("分類", i分類)
            adoObj.SetString("報告者", i報告者)
            If tbl = mAdo.TBL_KAIGOSHIENKEIKA Then
                adoObj.SetInt("Seq番号", seq + 1)
                adoObj.SetString("姓名", wRiyosya.simei)
                adoObj.SetDate("時刻", i登録時刻)
                adoObj.SetString("支援経過内容", fc.s文字関係.EncodeChar(i内容, True))
            Else
                adoObj.SetString("区分", "")
                adoObj.SetString("内容", fc.s文字関係.EncodeChar(Replace(fc.d日付関係.時間HM(i登録時刻, False), ":", "時") & "分 " & i分類 & vbCrLf & i内容, True))
            End If
            adoObj.Update()
            経過記録作成日_Update(adoObj, wRiyosya.PK_Key)
        Next

        If is連絡メール AndAlso i連絡メール_グループ_リスト IsNot Nothing Then
            For Each グループ As cデータ_連絡メール_グループ.cリスト_連絡メール_グループ In i連絡メール_グループ_リスト
                If グループ.グループ名 <> i連絡メール_グループ名 Then Continue For
                Dim 本文 As String = wRiyosya.simei & " さま" & vbCrLf & vbCrLf & fc.d日付関係.和暦YMD(i登録時刻, False) & " " &
                    Replace(fc.d日付関係.時間HM(i登録時刻, False), ":", "時") & "分 " & i分類 & " 【記録者】" & mCashManager.Get職員情報(i報告者).氏名 & vbCrLf & vbCrLf & i内容
                cデータ_連絡メール_グループ.メール_グループ送信(adoObj, グループ, PropRes.LoginUserId, i登録日時, i分類, fc.s文字関係.EncodeChar(本文, True))
                Exit For
            Next
        End If
        Return True
    End Function

    ''' <summary>iStr broken into lines of i横文字数 half-width places, with empty lines up to i最低行数.</summary>
    Public Function 行指定MakeSentence(ByVal iStr As String, ByVal i横文字数 As Integer, ByVal i最低行数 As Integer) As String()
        Dim 行 As New List(Of String)(fc.s文字関係.MakeSentence(iStr, i横文字数).Skip(1))
        Do While 行.Count < i最低行数
            行.Add("")
        Loop
        Return 行.ToArray
    End Function

    ''' <summary>
    ''' The column headings 提供, 家族 and 予定 of the 包括的自立支援 sheets, right of the 「ケアの内容」
    ''' heading iCell (80 high at iTop): 90, 90, a gap of 10, then 80 wide.
    ''' </summary>
    Public Sub Print包括的自立支援Header(ByVal iTop As Integer, ByVal i行高 As Integer, ByVal i行数 As Integer, ByVal iCell As c印刷_Cell, ByVal iCellList As List(Of c印刷_Cell))
        Dim x As Integer = iCell.left + iCell.width
        For Each 列 As String() In {New String() {"提供", "0", "90"}, New String() {"家族", "0", "90"}, New String() {"予定", "10", "80"}}
            Dim c As New c印刷_Cell
            iCellList.Add(c)
            c.FontName = iCell.FontName : c.Fontsize = iCell.Fontsize : c.NoFrame = False
            c.Text1 = 列(0) : c.TextAlignH = en.印刷セル_テキスト印刷位置.中央
            c.left = x + CInt(列(1)) : c.top = iTop : c.height = 80 : c.width = CInt(列(2))
            x = c.left + c.width
        Next
    End Sub
End Module
