' Shows the side window's list of services outside the insurance, built from
' mCashManager.mHokengaiService. The form is made once, on the first rebuild, and registered in
' the shared side-window lists. A click runs MyClicking first, where the screen may cancel, and
' then MyClick, which records the 課金コード and hands over the cache row's 更新キー. The cache change flag
' is read and cleared by キャッシュ自動更新. Each rebuild reselects the row whose code matches the last
' recorded click.
Imports FCLib

''' <summary>
''' The list of services outside the insurance in the side window (f保険外サービスリスト): those of
''' the cache, valid ones only unless 無効 is checked, keyed by 課金コード; a click hands the screen the row's 更新キー.
''' </summary>
Module m保険外サービスリスト
    ''' <summary>
    ''' The rows of the last rebuild, in list order; empty until the first Renew.
    ''' </summary>
    Public HokengaiList() As cデータ_登録_保険外サービス = {}
    Public HokengaiListOptionYuko As Boolean = True
    ''' <summary>
    ''' Renew reselects the row with this code, and a click on the same code is ignored.
    ''' </summary>
    Public Property Click保険外サービス_課金コード As String = ""
    ''' <summary>
    ''' The code of the row being clicked, set before the screen is asked whether it may change.
    ''' </summary>
    Public Property Clickされようとしている保険外サービス_課金コード As String = ""
    ''' <summary>
    ''' Set while the screen handles a click, so any list click it causes in turn is dropped instead
    ''' of being handled again.
    ''' </summary>
    Private mIs再帰呼び出し回避 As Boolean = False

    Private Sub 保険外サービスリスト_Init()
        ' The form and its handlers are made only while the form is Nothing, so later calls never
        ' add a second handler.
        If 保険外サービスリストForm IsNot Nothing Then Exit Sub
        保険外サービスリストForm = New f保険外サービスリスト
        保険外サービスリストForm.Icon = fc_.iアイコン関係.Getアイコン()
        保険外サービスリストForm.Tag = en.XXリスト表示.保険外サービス情報リスト.ToString
        AddHandler 保険外サービスリストForm.MyNameList1._MyClicking, AddressOf 保険外サービスリストForm_MyClicking
        AddHandler 保険外サービスリストForm.MyNameList1._MyClick, AddressOf 保険外サービスリストForm_MyClick
        AddHandler 保険外サービスリストForm.chk無効.Click, AddressOf 保険外サービスリストForm_無効_Click
        XXリストForm_リスト.Add(保険外サービスリストForm)
        XXリストForm_Show_リスト.Add(AddressOf Show保険外サービスリスト)
    End Sub

    Public Sub Show保険外サービスリスト(ByVal isVisible As Boolean)
        If 保険外サービスリストForm Is Nothing Then Exit Sub
        保険外サービスリストForm.Visible = isVisible
        If Not isVisible Then 保険外サービスリストForm.TopMost = False
    End Sub

    Private Sub 保険外サービスリストForm_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData,
                                                 ByRef クリック直前のObj As cComboData, ByRef クリックされようとしているObj As cComboData)
        ' With no screen, or no row about to be clicked, isCancel is left as it came.
        If クライアントClass Is Nothing OrElse クリックされようとしているObj Is Nothing Then Exit Sub
        Clickされようとしている保険外サービス_課金コード = クリックされようとしているObj.内部キー
        クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
    End Sub

    Private Sub 保険外サービスリストForm_MyClick(ByVal Index As Integer, ByRef obj As cComboData)
        ' A click on the row already recorded does nothing, so picking the same row again causes
        ' no second screen change.
        If クライアントClass Is Nothing OrElse mIs再帰呼び出し回避 OrElse Click保険外サービス_課金コード = obj.内部キー Then Exit Sub
        mIs再帰呼び出し回避 = True
        ' Recorded before the screen runs, so a rebuild during the screen's work reselects this
        ' row.
        Click保険外サービス_課金コード = obj.内部キー
        クライアントClass.カテゴリ別共通リスト_Click(mCashManager.Get保険外サービス情報(obj.内部キー).更新キー)
        mIs再帰呼び出し回避 = False
    End Sub

    Private Sub 保険外サービスリストForm_無効_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Checked shows the invalid rows too, so the filter flag is its negation.
        HokengaiListOptionYuko = Not DirectCast(sender, CheckBox).Checked
        Renew保険外サービスリスト(isRenew:=True)
    End Sub

    Public Sub UnSelectHokengaiList()
        ' Clearing the record makes a later click on that same row count again.
        Click保険外サービス_課金コード = ""
        If 保険外サービスリストForm IsNot Nothing Then 保険外サービスリストForm.MyNameList1.ListIndex = -1
    End Sub

    Public Sub RefreshHokengaiList()
        If 保険外サービスリストForm IsNot Nothing Then 保険外サービスリストForm.MyNameList1.Refresh()
    End Sub

    ''' <summary>
    ''' Takes up a change of the charge cache once and, unless isNoUpdate, rebuilds the list. True
    ''' when there was a change.
    ''' </summary>
    Public Function キャッシュ自動更新(ByVal isNoUpdate As Boolean) As Boolean
        ' The flag is read and reset before anything else, so each change is taken up once.
        Dim 更新状態 As FCLib.en.キャッシュ更新状態 = mCashManager.IsCash更新あり_課金情報
        mCashManager.IsCash更新あり_課金情報 = FCLib.en.キャッシュ更新状態.更新なし
        If 更新状態 = FCLib.en.キャッシュ更新状態.更新なし Then Return False
        ' With isNoUpdate the change is consumed but the list stays as it was.
        If Not isNoUpdate Then Renew保険外サービスリスト(isRenew:=True)
        Return True
    End Function

    Public Sub RenewCashAndHokengaiList(Optional ByVal isRenew As Boolean = False)
        キャッシュ自動更新(isRenew)
        ' キャッシュ自動更新 gets isRenew as isNoUpdate: with isRenew it only clears the flag and this
        ' rebuild runs once; without it, the list is rebuilt only when the cache changed.
        If isRenew Then Renew保険外サービスリスト(isRenew:=True)
    End Sub

    Public Sub Renew保険外サービスリスト(Optional ByVal iMajorNo As en.タブボタン_番号 = en.タブボタン_番号.非初期化,
                                        Optional ByVal iMinorNo As en.タブシート_番号 = en.タブシート_番号.非初期化,
                                        Optional ByVal iPageNo As Integer = -1, Optional ByVal isRenew As Boolean = False)
        保険外サービスリスト_Init()
        ' Only values of 0 or more overwrite MajorNo, MinorNo and PageNo; the -1 default leaves
        ' PageNo as it is.
        If iMajorNo >= 0 Then MajorNo = iMajorNo
        If iMinorNo >= 0 Then MinorNo = iMinorNo
        If iPageNo >= 0 Then PageNo = iPageNo
        ' A Nothing cache gives an empty list; while HokengaiListOptionYuko is set, only rows with
        ' 有効フラグ stay.
        HokengaiList = If(mCashManager.mHokengaiService, {}).Where(Function(s) s IsNot Nothing AndAlso (Not HokengaiListOptionYuko OrElse s.有効フラグ)).ToArray
        With 保険外サービスリストForm.MyNameList1
            .BeginUpdate()
            .ListClear()
            Dim idxSelected As Integer = -1
            For Each s As cデータ_登録_保険外サービス In HokengaiList
                ' ListCount before ListAdd is the new row's index (the third row gives 2); with
                ' duplicate codes the last match wins.
                If s.課金コード = Click保険外サービス_課金コード Then idxSelected = .ListCount
                Dim cd As New cComboData(s.課金名称, s.課金コード)
                cd.表示テキスト情報(0).表示位置 = 2
                .ListAdd(cd)
            Next
            .EndUpdate()
            ' Stays -1 when the recorded code is no longer shown, so no row is picked.
            .ListIndex = idxSelected
        End With
    End Sub
End Module
