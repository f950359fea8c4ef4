Imports FCLib

''' <summary>
''' Screen controller for a resident's basic information (M_利用者_個人): shows the resident picked in
''' the list and saves new and changed residents. With the TMS link on, 新規登録 (TMS) picks the TMS
''' resident that the save then ties to this resident (u保存前処理). 入退所履歴 edits the resident's stays
''' (cデータ_利用者_基本._入退所情報リスト, saved with the resident); 入所・退所情報 shows the stay of today.
''' </summary>
Partial Public Class c利用者_基本画面
    Private WithEvents mData As cデータ_利用者_基本
    Private mTmsCsuId As String = String.Empty
    Private WithEvents クライアントForm As f利用者_基本画面

    Sub New()
        Me.クライアントForm = New f利用者_基本画面
        AddHandler クライアントForm.btn新規登録_TM.Click, AddressOf btn新規登録_TM_Click
        ' The items a loaded 預金科目 is written as (cデータ_利用者_基本.LoadData_Ado), as the office's own screen lists them.
        クライアントForm.cmb預金科目.Items.AddRange({New cComboData("1.普通預金", "1.普通預金"), New cComboData("2.当座預金", "2.当座預金")})
        ' 送付先指定 (請求書住所区分, nvarchar(8)) stores the number 宛名ラベル印刷 and the invoice read; its labels show that addressee.
        クライアントForm.cmb請求書送付先.Items.AddRange({New cComboData("0.利用者宅住所", "0"), New cComboData("1.連絡先1", "1"), New cComboData("2.連絡先2", "2"), New cComboData("3.連絡先3", "3")})
        AddHandler クライアントForm.cmb請求書送付先.SelectedIndexChanged, Sub() Show送付先()
        With クライアントForm
            .cmb入退所情報_入所前の状況.Items.AddRange(mComSub.Get_入所前の状況())
            .cmb入退所情報_退所後の状況.Items.AddRange(mComSub.Get_退所後の状況())
            AddHandler .lst入退所情報._MyListClick, AddressOf lst入退所情報_Click
            AddHandler .btn入退所情報_新規.Click, Sub() 入退所情報_反映(New cデータ_入退所情報)
            AddHandler .btn入退所情報_更新.Click, Sub() If .lst入退所情報.ListIndex >= 0 Then 入退所情報_反映(mData._入退所情報リスト(.lst入退所情報.ListIndex))
            AddHandler .btn入退所情報_削除.Click, AddressOf btn入退所情報_削除_Click
            AddHandler .btn入退所情報_クリア.Click, Sub() 入退所情報_入力クリア()
        End With
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        Me.mData = New cデータ_利用者_基本(MyBase.CreateControlList(), "M_利用者_個人")
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        If Selected利用者Key = "" Then
            InvokeClearData()
        Else
            mData.LoadDataBy更新キー(mCashManager.Get利用者情報(Selected利用者Key).更新キー)
            InvokeData2Screen()
        End If
        クライアントForm.btn新規登録_TM.Visible = IsVisibleBtnTmsから取得()
        bcShow利用者パネル(Selected利用者Key)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
        クライアントForm_Myプログラム開始()
    End Sub

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        Return True
    End Function

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        Show入退所情報() : Show送付先()
    End Sub

    ''' <summary>An empty sheet has no stays.</summary>
    Public Overrides Function InvokeClearData() As Boolean
        mData._入退所情報リスト.Clear() : mData._入退所情報_削除済みデータリスト.Clear()
        InvokeClearData = MyBase.InvokeClearData()
        Show入退所情報() : Show送付先()
    End Function

    ''' <summary>A copy is another resident: the stays shown are not its own (saved, they would move to it).</summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        mData._入退所情報リスト.Clear() : mData._入退所情報_削除済みデータリスト.Clear()
        Show入退所情報()
    End Sub

    ''' <summary>The saved resident shown again (no edits pending), 入所・退所情報 from the cache that now holds the saved stays.</summary>
    Public Overrides Sub bc保存成功()
        mCashManager.ReloadCashData()
        InvokeData2Screen()
    End Sub

    ''' <summary>
    ''' 入退所履歴's list (the stays in order of admission, under the headings) with empty inputs, and
    ''' 入所・退所情報: what the cache gives for today (the resident's own fields when no stay holds it;
    ''' nothing for a resident not yet saved).
    ''' </summary>
    Private Sub Show入退所情報()
        mData._入退所情報リスト.Sort(Function(a, b) a.入所日.CompareTo(b.入所日))
        Dim o入所日, o退所日 As Date, o入所前の状況 As String = "", o退所後の状況 As String = ""
        mCashManager.Get利用者情報(If(mData.更新キー = "", "", mData.PK_利用者)).s_Get施設入所日By入退所履歴(fc.d日付関係.当日(True), o入所日, o入所前の状況, o退所日, o退所後の状況, False)
        With クライアントForm
            .lst入退所情報.ListClear()
            For Each d As cデータ_入退所情報 In mData._入退所情報リスト
                .lst入退所情報.ListAdd(New cComboData(fc.d日付関係.和暦YMD(d.入所日), .Label61.Left - 1, fc.d日付関係.和暦YMD(d.退所日), .Label62.Left - 1,
                                                   d.入所前の状況, .Label63.Left - 1, d.退所後の状況, .Label77.Left - 1, ""))
            Next
            .lst入退所情報.Refresh()
            入退所情報_入力クリア()
            .lbl入所日付.Text = fc.d日付関係.和暦YMD(o入所日) : .lbl退所日付.Text = fc.d日付関係.和暦YMD(o退所日)
            .lbl入所前の状況.Text = o入所前の状況 : .lbl退所後の状況.Text = o退所後の状況
        End With
    End Sub

    ''' <summary>送付先指定's labels: the chosen addressee's postal code, and address and name, as saved (nothing for a resident not yet saved).</summary>
    Private Sub Show送付先()
        Dim a As String() = mCashManager.Get利用者情報(If(mData.更新キー = "", "", mData.PK_利用者)).Get請求書送付先(クライアントForm.cmb請求書送付先.SelectedIndex)
        クライアントForm.lbl送付先指定_郵便番号.Text = If(a(0) = "", "", "〒" & a(0))
        クライアントForm.lbl送付先指定_住所と氏名情報.Text = If(a(1) & a(3) = "", "", (a(1) & a(2) & "　" & a(3)).Trim("　"c) & If(a(4) = "", "", "　（" & a(4) & "）"))
    End Sub

    Private Sub lst入退所情報_Click(i As Integer, ByRef obj As cComboData)
        Dim d As cデータ_入退所情報 = mData._入退所情報リスト(i)
        With クライアントForm
            .date入退所情報_入所日._My日付 = d.入所日 : .date入退所情報_退所日._My日付 = d.退所日
            .cmb入退所情報_入所前の状況.SelectedIndex = .cmb入退所情報_入所前の状況.Items.IndexOf(d.入所前の状況)
            .cmb入退所情報_退所後の状況.SelectedIndex = .cmb入退所情報_退所後の状況.Items.IndexOf(d.退所後の状況)
        End With
    End Sub

    ''' <summary>新規 (a new stay) and 確定 (the stay picked): the inputs written into the stay, which needs its 入所日付; 保存 stores it.</summary>
    Private Sub 入退所情報_反映(d As cデータ_入退所情報)
        With クライアントForm
            If mAdo.isNullDate(.date入退所情報_入所日._My日付) Then PropMsg.Show("6201", MsgBoxStyle.OkOnly, "入所日付") : Return
            d.入所日 = .date入退所情報_入所日._My日付 : d.退所日 = .date入退所情報_退所日._My日付
            d.入所前の状況 = .cmb入退所情報_入所前の状況.Text : d.退所後の状況 = .cmb入退所情報_退所後の状況.Text
            If Not mData._入退所情報リスト.Contains(d) Then mData._入退所情報リスト.Add(d)
            Show入退所情報()
            .lst入退所情報.ListIndex = mData._入退所情報リスト.IndexOf(d)
        End With
        Me.IsUpdate = True
    End Sub

    ''' <summary>The stay picked goes to the deleted ones, which 保存 removes from the table.</summary>
    Private Sub btn入退所情報_削除_Click(sender As Object, e As EventArgs)
        Dim i As Integer = クライアントForm.lst入退所情報.ListIndex
        If i < 0 Then Return
        mData._入退所情報_削除済みデータリスト.Add(mData._入退所情報リスト(i))
        mData._入退所情報リスト.RemoveAt(i)
        Show入退所情報()
        Me.IsUpdate = True
    End Sub

    Private Sub 入退所情報_入力クリア()
        With クライアントForm
            .date入退所情報_入所日._My日付 = Nothing : .date入退所情報_退所日._My日付 = Nothing
            .cmb入退所情報_入所前の状況.SelectedIndex = -1 : .cmb入退所情報_退所後の状況.SelectedIndex = -1
            .lst入退所情報.ListIndexWithNoEvent = -1
        End With
    End Sub

    ''' <summary>The TMS buttons show only with the TMS option and the resident link switched on.</summary>
    Private Function IsVisibleBtnTmsから取得() As Boolean
        Return m認証.IsTMSアップロード AndAlso mCashManager.m初期値情報.TMSと利用者情報の連携を行う
    End Function

    Private Sub btn新規登録_TM_Click(sender As Object, e As EventArgs)
        Using dlg As New dlgTMS利用者検索
            If dlg.ShowDialog() = DialogResult.OK Then mTmsCsuId = dlg.mTmsCsuId
        End Using
    End Sub

    ''' <summary>PK_利用者 is set by now, so the TMS resident can be tied to it.</summary>
    Private Sub mData_MySaveData_Lock直後(adoObj As cAdo, ByRef isCancel As Boolean) Handles mData._MySaveData_Lock直後
        u保存前処理()
    End Sub
End Class
