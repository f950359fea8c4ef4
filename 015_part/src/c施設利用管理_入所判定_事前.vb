Imports FCLib

''' <summary>
''' 入所判定 (事前, 実施): the judgment of the applicant picked in the 入所判定 list. cmb判定会予定日 lists the
''' applicant's applications (T_施設利用管理_利用申込み, newest first, by their meeting date); the one picked is
''' shown in the form's tagged controls with its opinions by post (My判定会_意見_グループ), and 保存 writes back what
''' the judgment sheets report (cデータ_施設利用管理_利用申込み saved as from a screen other than the application
''' screen; its opinions through _MySave職務別意見; on 実施, page 1, the meeting's minutes row and the status).
''' The three page buttons open the judgment's pages.
''' </summary>
Public MustInherit Class c施設利用管理_入所判定_基本
    Inherits c画面_基本

    Protected MustOverride ReadOnly Property 画面_判定会予定日 As ComboBox
    Protected MustOverride ReadOnly Property 画面_意見 As My判定会_意見_グループ
    Protected MustOverride ReadOnly Property 画面_利用者パネル As My利用者パネル
    Protected MustOverride ReadOnly Property 画面_ページボタン As MyButton()

    Private mData As cデータ_施設利用管理_利用申込み
    ''' <summary>Index-aligned with the items of 画面_判定会予定日.</summary>
    Private mViewList() As cデータ_施設利用管理_利用申込み = {}
    Private mIsDisableEvent As Boolean
    Private mSelectedIndex As Integer = 0
    ''' <summary>True while a switch saves the edits first: the screen is then not rebuilt after the save.</summary>
    Private mIs画面切替え直前 As Boolean

    ''' <summary>Joins the form (made and handed to Run by the screen) to the application data and the opinions.</summary>
    Protected Sub Init()
        mData = New cデータ_施設利用管理_利用申込み(CreateControlList(), c施設利用管理_利用申込み管理.DB_TBL_NAME)
        mData.Is利用申込み画面以外の画面 = True
        AddHandler mData._MySave職務別意見, Sub(adoObj As cAdo, ByRef isOK As Boolean) 画面_意見._MySaveData(adoObj)
        AddHandler 画面_判定会予定日.SelectedIndexChanged, AddressOf 判定会予定日_SelectedIndexChanged
        AddHandler 画面_意見._MyIsUpdated, Sub() Me.IsUpdate = True
        For i As Integer = 0 To 画面_ページボタン.Length - 1
            Dim page As Integer = i
            AddHandler 画面_ページボタン(i)._MyClick, Sub(sender As Object, e As EventArgs) Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_入所判定管理, page)
        Next
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        InvokeClearData()
        画面_意見.Items = New List(Of My判定会_意見.cMy記録用コントロール_Data)
        InvokeMakeList()
        初期状態_コントロール全有効化(0 < mViewList.Length)
        For Each b In 画面_ページボタン
            b.Enabled = True
        Next
        If 0 < mViewList.Length Then 画面_判定会予定日.SelectedIndex = Math.Min(mViewList.Length - 1, mSelectedIndex)
        bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.入所判定リスト
    End Function

    ''' <summary>The applicant's applications, newest first: number and meeting date, keyed by 更新キー.</summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        mViewList = cデータ_基本.MakeList(Of cデータ_施設利用管理_利用申込み)(mData.SQL_TblName, String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[申込み番号] desc")
        mIsDisableEvent = True
        With 画面_判定会予定日
            .Items.Clear()
            For Each row In mViewList
                .Items.Add(New cComboData(Format(row.申込み番号, "00") & " " & fc.d日付関係.和暦YMD(row.判定会予定日, False), row.更新キー))
            Next
        End With
        mIsDisableEvent = False
    End Sub

    Private Sub 判定会予定日_SelectedIndexChanged(sender As Object, e As EventArgs)
        If mIsDisableEvent OrElse 画面_判定会予定日.SelectedIndex < 0 Then Exit Sub
        Dim isCancel As Boolean
        カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then
            mIsDisableEvent = True
            画面_判定会予定日.SelectedIndex = mSelectedIndex
            mIsDisableEvent = False
            Exit Sub
        End If
        mSelectedIndex = 画面_判定会予定日.SelectedIndex
        mData.LoadData(mData.SQL_TblName, String.Format("[更新キー] = '{0}'", Replace(mViewList(mSelectedIndex).更新キー, "'", "''")))
        mData.読込み直後_判定会予定日 = mData.判定会予定日
        InvokeData2Screen()
        画面_意見._MyLoadData(mData.FK_利用者, mData.申込み番号)
        m入所判定リスト.入所判定リスト対象年月日 = mData.判定会予定日
        Me.IsUpdate = False
    End Sub

    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        m利用者パネル情報.Set利用者パネル情報(画面_利用者パネル, mCashManager.Get利用者情報(PK_Key))
    End Sub

    Public Overrides Sub bc保存成功()
        If mIs画面切替え直前 Then Exit Sub
        m入所判定リスト.RenewCashAnd入所判定リスト(True)
        クライアントForm_Myプログラム開始()
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If PK_Riyosya = "" Then Exit Sub
        mSelectedIndex = 0
        クライアントForm_Myプログラム開始()
    End Sub
End Class

''' <summary>入所判定 事前 (page 0): the opinions by post before the meeting, on f施設利用管理_入所判定_事前.</summary>
Friend Class c施設利用管理_入所判定_事前
    Inherits c施設利用管理_入所判定_基本

    Private WithEvents クライアントForm As f施設利用管理_入所判定_事前

    Public Sub New()
        クライアントForm = New f施設利用管理_入所判定_事前
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        Init()
    End Sub

    Protected Overrides ReadOnly Property 画面_判定会予定日 As ComboBox
        Get
            Return クライアントForm.cmb判定会予定日
        End Get
    End Property
    Protected Overrides ReadOnly Property 画面_意見 As My判定会_意見_グループ
        Get
            Return クライアントForm.My記録用コントロール_グループ1
        End Get
    End Property
    Protected Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Protected Overrides ReadOnly Property 画面_ページボタン As MyButton()
        Get
            Return {クライアントForm.btn判定会事前確認, クライアントForm.btn判定会実施, クライアントForm.btn判定会議事録}
        End Get
    End Property
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
End Class
