' Shows the side window's insurer list, built from mCashManager.mHokensyaJoho. The picked insurer
' is kept in two places, Click保険者_内部キー and the shared Selected保険者Key. A click sets both, and
' clearing the selection empties both. Each rebuild copies the shared key back, so a selection
' made elsewhere is reselected here. A click passes through the screen's Clicking check before
' MyClick hands over the 更新キー. The cache change flag is consumed once by キャッシュ自動更新.
Imports FCLib

''' <summary>
''' The insurer list of the side window (f保険者リスト): the insurers of the cache, valid ones only
''' unless 無効 is checked. The picked insurer's 更新キー is mFirstCare_共通情報.Selected保険者Key.
''' </summary>
Module m保険者リスト
    Public HokensyaList() As cデータ_保険者 = {}
    Public HokensyaListOptionYuko As Boolean = True
    ''' <summary>
    ''' Each Renew overwrites this from Selected保険者Key.
    ''' </summary>
    Public Property Click保険者_内部キー As String = ""
    ''' <summary>
    ''' Set while the screen handles a click, so any list click it causes is dropped.
    ''' </summary>
    Private mIs再帰呼び出し回避 As Boolean = False

    Private Sub 保険者リスト_Init()
        ' The form and its handlers are made only once, while the form is Nothing.
        If 保険者リストForm IsNot Nothing Then Exit Sub
        保険者リストForm = New f保険者リスト
        保険者リストForm.Icon = fc_.iアイコン関係.Getアイコン()
        保険者リストForm.Tag = en.XXリスト表示.保険者情報リスト.ToString
        AddHandler 保険者リストForm.MyNameList1._MyClicking, AddressOf 保険者リストForm_MyClicking
        AddHandler 保険者リストForm.MyNameList1._MyClick, AddressOf 保険者リストForm_MyClick
        AddHandler 保険者リストForm.chk無効.Click, AddressOf 保険者リストForm_無効_Click
        XXリストForm_リスト.Add(保険者リストForm)
        XXリストForm_Show_リスト.Add(AddressOf Show保険者リスト)
    End Sub

    Public Sub Show保険者リスト(ByVal isVisible As Boolean)
        If 保険者リストForm Is Nothing Then Exit Sub
        保険者リストForm.Visible = isVisible
        If Not isVisible Then 保険者リストForm.TopMost = False
    End Sub

    Private Sub 保険者リストForm_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData,
                                           ByRef クリック直前のObj As cComboData, ByRef クリックされようとしているObj As cComboData)
        ' The screen is only asked whether the row may change; nothing about the coming row is
        ' recorded here.
        If クライアントClass IsNot Nothing Then クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
    End Sub

    Private Sub 保険者リストForm_MyClick(ByVal Index As Integer, ByRef obj As cComboData)
        ' A click on the insurer already recorded does nothing.
        If クライアントClass Is Nothing OrElse mIs再帰呼び出し回避 OrElse Click保険者_内部キー = obj.内部キー Then Exit Sub
        mIs再帰呼び出し回避 = True
        Click保険者_内部キー = obj.内部キー
        ' Both records are set before the screen runs, so code reading Selected保険者Key during the
        ' screen's work sees the new insurer.
        mFirstCare_共通情報.Selected保険者Key = obj.内部キー
        クライアントClass.カテゴリ別共通リスト_Click(obj.内部キー)
        mIs再帰呼び出し回避 = False
    End Sub

    Private Sub 保険者リストForm_無効_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Checked shows the invalid insurers too, so the filter flag is its negation.
        HokensyaListOptionYuko = Not DirectCast(sender, CheckBox).Checked
        RenewHokensyaList(isRenew:=True)
    End Sub

    Public Sub UnSelectHokensyaList()
        Click保険者_内部キー = ""
        ' Both records must be cleared, because Renew copies Selected保険者Key back into
        ' Click保険者_内部キー and would otherwise reselect the row.
        mFirstCare_共通情報.Selected保険者Key = ""
        If 保険者リストForm IsNot Nothing Then 保険者リストForm.MyNameList1.ListIndex = -1
    End Sub

    Public Sub RefreshHokensyaList()
        If 保険者リストForm IsNot Nothing Then 保険者リストForm.MyNameList1.Refresh()
    End Sub

    ''' <summary>
    ''' Takes up a change of the insurer cache once and, unless isNoUpdate, rebuilds the list.
    ''' True when there was a change.
    ''' </summary>
    Public Function キャッシュ自動更新(ByVal isNoUpdate As Boolean) As Boolean
        Dim 更新状態 As FCLib.en.キャッシュ更新状態 = mCashManager.IsCash更新あり_保険者情報
        ' The flag is reset before acting, so each change is taken up once.
        mCashManager.IsCash更新あり_保険者情報 = FCLib.en.キャッシュ更新状態.更新なし
        If 更新状態 = FCLib.en.キャッシュ更新状態.更新なし Then Return False
        If Not isNoUpdate Then RenewHokensyaList(isRenew:=True)
        Return True
    End Function

    Public Sub RenewCashAndHokensyaList(Optional ByVal isRenew As Boolean = False)
        キャッシュ自動更新(isRenew)
        ' With isRenew, キャッシュ自動更新 only clears the flag and this is the single rebuild.
        If isRenew Then RenewHokensyaList(isRenew:=True)
    End Sub

    Public Sub RenewHokensyaList(Optional ByVal iMajorNo As en.タブボタン_番号 = en.タブボタン_番号.非初期化,
                                 Optional ByVal iMinorNo As en.タブシート_番号 = en.タブシート_番号.非初期化,
                                 Optional ByVal iPageNo As Integer = -1, Optional ByVal isRenew As Boolean = False)
        保険者リスト_Init()
        ' Only values of 0 or more overwrite MajorNo, MinorNo and PageNo.
        If iMajorNo >= 0 Then MajorNo = iMajorNo
        If iMinorNo >= 0 Then MinorNo = iMinorNo
        If iPageNo >= 0 Then PageNo = iPageNo
        ' Taken from the shared key, so a selection set elsewhere is reselected; an unknown key
        ' leaves no row picked.
        Click保険者_内部キー = mFirstCare_共通情報.Selected保険者Key
        ' A Nothing cache gives an empty list; IsYuko filters rows unless 無効 is checked.
        HokensyaList = If(mCashManager.mHokensyaJoho, {}).Where(Function(h) h IsNot Nothing AndAlso (Not HokensyaListOptionYuko OrElse h.IsYuko)).ToArray
        With 保険者リストForm.MyNameList1
            .BeginUpdate()
            .ListClear()
            Dim idxSelected As Integer = -1
            For Each h As cデータ_保険者 In HokensyaList
                If h.更新キー = Click保険者_内部キー Then idxSelected = .ListCount
                ' Each row shows 保険者番号, a space and 保険者名, and is keyed by 更新キー, the value
                ' Selected保険者Key holds.
                Dim cd As New cComboData(h.保険者番号 & " " & h.保険者名, h.更新キー)
                cd.表示テキスト情報(0).表示位置 = 2
                .ListAdd(cd)
            Next
            .EndUpdate()
            ' Set after EndUpdate; stays -1 when no shown row has the recorded key.
            .ListIndex = idxSelected
        End With
    End Sub
End Module
