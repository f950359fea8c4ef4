Imports FCLib

''' <summary>
''' The office list of the side window (f事業所リスト): the offices of the cache, of the kana row
''' picked (0 is all), valid ones only unless 無効 is checked, and in a service balloon only those
''' providing its service type (JigyosyoListOptionFukidasiSyurui, else JigyosyoListOptionSyurui).
''' </summary>
Module m事業所リスト
    Public JigyosyoList() As cCashJigyosyo = {}
    Public JigyosyoListOptionYomi As Integer = 0
    Public JigyosyoListOptionYuko As Boolean = True
    Public JigyosyoListOptionSyurui As Integer = 0
    Public JigyosyoListOptionFukidasiSyurui As Integer = 0
    Public Property Click事業所_内部キー As String = ""
    Private mIs再帰呼び出し回避 As Boolean = False

    Public Sub 事業所リスト_Init(ByVal cmbサービス種類 As ComboBox)
        If 事業所リストForm IsNot Nothing Then Exit Sub
        事業所リストForm = New f事業所リスト
        事業所リストForm.Icon = fc_.iアイコン関係.Getアイコン()
        事業所リストForm.Tag = en.XXリスト表示.事業所情報リスト.ToString
        AddHandler 事業所リストForm.MyNameList1._MyClicking, AddressOf 事業所リストForm_MyClicking
        AddHandler 事業所リストForm.MyNameList1._MyClick, AddressOf 事業所リストForm_MyClick
        AddHandler 事業所リストForm.MyNameList1._MySelectYomi, AddressOf 事業所リストForm_MySelectYomi
        AddHandler 事業所リストForm.chk無効.Click, AddressOf 事業所リストForm_無効_Click
        XXリストForm_リスト.Add(事業所リストForm)
        XXリストForm_Show_リスト.Add(AddressOf Show事業所リスト)
    End Sub

    Public Sub Show事業所リスト(ByVal isVisible As Boolean)
        If 事業所リストForm Is Nothing Then Exit Sub
        事業所リストForm.Visible = isVisible
        If Not isVisible Then 事業所リストForm.TopMost = False
    End Sub

    ''' <summary>
    ''' Draws one row (also of the insurer list, whose picked key is i選択キー).
    ''' </summary>
    Public Sub Disp行情報(ByVal sender As MyButton, ByVal Index As Integer, ByVal g As System.Drawing.Graphics,
                          ByVal Status As FCLib.en.ボタン_表示状態, ByRef cd As cComboData, ByRef isNoDisp As Boolean,
                          Optional ByVal i選択キー As String = Nothing)
        isNoDisp = True
        Dim ColorMain As Color = Color.FromArgb(247, 250, 254)
        If Status = FCLib.en.ボタン_表示状態.クリック OrElse If(i選択キー, Click事業所_内部キー) = cd.内部キー Then
            ColorMain = Color.FromArgb(192, 192, 192)
        ElseIf Status = FCLib.en.ボタン_表示状態.ホバー Then
            ColorMain = Color.FromArgb(225, 241, 253)
        End If
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, ColorMain, ColorMain, 1)
        For Each ct As cComboData.ComboTextItem In cd.表示テキスト情報
            fc.gグラフィック関係.draw文字列(g, ct.表示位置, 2, ct.表示テキスト, ct.表示色, "ＭＳ ゴシック", 9, False)
        Next
    End Sub

    Private Sub 事業所リストForm_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData,
                                           ByRef クリック直前のObj As cComboData, ByRef クリックされようとしているObj As cComboData)
        If クライアントClass Is Nothing Then Exit Sub
        クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
    End Sub

    Private Sub 事業所リストForm_MyClick(ByVal Index As Integer, ByRef obj As cComboData)
        If クライアントClass Is Nothing OrElse mIs再帰呼び出し回避 Then Exit Sub
        If Click事業所_内部キー = obj.内部キー Then Exit Sub
        mIs再帰呼び出し回避 = True
        Click事業所_内部キー = obj.内部キー
        クライアントClass.カテゴリ別共通リスト_Click(obj.内部キー)
        mIs再帰呼び出し回避 = False
    End Sub

    Private Sub 事業所リストForm_MySelectYomi(ByVal Index As Integer)
        JigyosyoListOptionYomi = Index - 1   'MyNameList counts 1 as all
        Renew事業所リスト(True)
    End Sub

    Private Sub 事業所リストForm_無効_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Checked shows the invalid offices too.
        JigyosyoListOptionYuko = Not DirectCast(sender, CheckBox).Checked
        Renew事業所リスト(True)
    End Sub

    Public Sub UnSelectJigyosyoList()
        Click事業所_内部キー = ""
        If 事業所リストForm IsNot Nothing Then 事業所リストForm.MyNameList1.ListIndex = -1
    End Sub

    ''' <summary>
    ''' Takes the offices shown afresh from the cache and repaints them.
    ''' </summary>
    Public Sub RefreshJigyosyoList()
        For i As Integer = 0 To JigyosyoList.Length - 1
            JigyosyoList(i) = mCashManager.Get_サービス事業所情報_PK_Key(JigyosyoList(i).PK_サービス事業者)
        Next
        If 事業所リストForm IsNot Nothing Then 事業所リストForm.MyNameList1.Refresh()
    End Sub

    ''' <summary>
    ''' Takes up a change of the office cache once: the list is rebuilt (not with isNoUpdate). True when there was a change.
    ''' </summary>
    Public Function キャッシュ自動更新(ByVal isNoUpdate As Boolean) As Boolean
        Dim 更新状態 As FCLib.en.キャッシュ更新状態 = mCashManager.IsCash更新あり_事業所情報
        mCashManager.IsCash更新あり_事業所情報 = FCLib.en.キャッシュ更新状態.更新なし
        If 更新状態 = FCLib.en.キャッシュ更新状態.更新なし Then Return False
        ' 更新あり and 更新削除有り are one value: a row added or deleted is only known by rebuilding the list.
        If Not isNoUpdate Then Renew事業所リスト(True)
        Return True
    End Function

    Public Sub RenewCashAndJigyosyoList(Optional ByVal isRenew As Boolean = False)
        キャッシュ自動更新(isRenew)
        If isRenew Then Renew事業所リスト(True)
    End Sub

    Public Sub Renew事業所リスト(Optional ByVal isRenew As Boolean = False)
        事業所リスト_Init(Nothing)
        Dim 種類 As Integer = If(0 < JigyosyoListOptionFukidasiSyurui, JigyosyoListOptionFukidasiSyurui, JigyosyoListOptionSyurui)
        JigyosyoList = If(mCashManager.mJigyosyoJoho_V2, {}).Where(Function(j) j IsNot Nothing AndAlso "" <> j.PK_サービス事業者 AndAlso
                            (Not JigyosyoListOptionYuko OrElse "" <> j.有効フラグ) AndAlso (0 = 種類 OrElse j.GetTantoService(種類)) AndAlso
                            (0 = JigyosyoListOptionYomi OrElse よみ行(j.名称_フリガナ) = JigyosyoListOptionYomi)).ToArray
        With 事業所リストForm.MyNameList1
            .BeginUpdate()
            .ListClear()
            Dim idxSelected As Integer = -1
            For Each j As cCashJigyosyo In JigyosyoList
                If j.PK_サービス事業者 = Click事業所_内部キー Then idxSelected = .ListCount
                Dim cd As New cComboData(j.名称, j.PK_サービス事業者)
                cd.表示テキスト情報(0).表示位置 = 2
                .ListAdd(cd)
            Next
            .EndUpdate()
            .ListIndex = idxSelected
        End With
    End Sub

    ''' <summary>
    ''' The kana row (1 あ to 10 わ) of the reading's first character; 11 for any other.
    ''' </summary>
    Friend Function よみ行(ByVal iフリガナ As String) As Integer
        Dim 行() As String = {"", "あいうえお", "かきくけこがぎぐげご", "さしすせそざじずぜぞ", "たちつてとだぢづでど", "なにぬねの",
                              "はひふへほばびぶべぼぱぴぷぺぽ", "まみむめも", "やゆよ", "らりるれろ", "わ"}
        Dim c As String = fc.s文字関係.To全角ひらがな(Mid(iフリガナ, 1, 1))
        For i As Integer = 1 To 10
            If "" <> c AndAlso 0 < InStr(行(i), c) Then Return i
        Next
        Return 11
    End Function

    Public Sub 事業所リスト_ヘッダ描画(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByVal i表面色 As Color, Optional ByVal i見出し As String = "事業所名")
        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, Color.FromArgb(212, 216, 220), Color.FromArgb(228, 230, 233))
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, sender.Height - 2, sender.Width, sender.Height, i表面色, i表面色, 1)
        fc.gグラフィック関係.draw文字列(g, 50, 4, i見出し, Color.Black, "ＭＳ ゴシック", 9, True)
    End Sub

    Public Sub 事業所リスト_フッタ描画(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByVal i表面色 As Color)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, i表面色, i表面色, 1)
        Dim str As String = "事業所数：" & Format(JigyosyoList.Length, "##,##0") & "件"
        Using fontX As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
            fc.gグラフィック関係.draw文字列(g, sender.Width - CInt(g.MeasureString(str, fontX).Width) - 8, 4, str, Color.Black, fontX)
        End Using
    End Sub
End Module
