Imports FCLib

''' <summary>
''' 面談報告: the interview report of the applicant picked in the 申込者 list. cmb面談日 lists the applicant's
''' applications (T_施設利用管理_利用申込み, newest first); the one picked is shown in the form's tagged controls,
''' and 保存 writes back what this screen reports: status, interview and meeting dates and the 特記事項 of each part
''' (cデータ_施設利用管理_利用申込み saved as from a screen other than the application screen).
''' </summary>
Friend Class c施設利用管理_面談報告
    Inherits c画面_基本

    Private WithEvents クライアントForm As f施設利用管理_面談報告
    Private mData As cデータ_施設利用管理_利用申込み
    ''' <summary>Index-aligned with the items of cmb面談日.</summary>
    Private mViewList() As cデータ_施設利用管理_利用申込み = {}
    Private mIsDisableEvent As Boolean
    Private m面談日SelectedIndex As Integer = 0
    ''' <summary>True while a switch saves the edits first: the screen is then not rebuilt after the save.</summary>
    Private mIs画面切替え直前 As Boolean

    Public Sub New()
        クライアントForm = New f施設利用管理_面談報告
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_施設利用管理_利用申込み(CreateControlList(), c施設利用管理_利用申込み管理.DB_TBL_NAME)
        mData.Is利用申込み画面以外の画面 = True
        AddHandler クライアントForm.cmb面談日.SelectedIndexChanged, AddressOf クライアントForm_cmb面談日Click
        m申込み者リスト.RenewCashAnd申込み者リスト(True)
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        InvokeClearData()
        InvokeMakeList()
        初期状態_コントロール全有効化(0 < mViewList.Length)
        If 0 < mViewList.Length Then クライアントForm.cmb面談日.SelectedIndex = Math.Min(mViewList.Length - 1, m面談日SelectedIndex)
        bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
        Notifyカテゴリ別共通リスト_Refresh()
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
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.申込者リスト
    End Function

    ''' <summary>The applicant's applications, newest first: number and reception date, keyed by 更新キー.</summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        mViewList = cデータ_基本.MakeList(Of cデータ_施設利用管理_利用申込み)(mData.SQL_TblName, String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[申込み番号] desc")
        mIsDisableEvent = True
        With クライアントForm.cmb面談日
            .Items.Clear()
            For Each row In mViewList
                .Items.Add(New cComboData(Format(row.申込み番号, "00") & " " & fc.d日付関係.和暦YMD(row.受付_日付, False), row.更新キー))
            Next
        End With
        mIsDisableEvent = False
    End Sub

    Private Sub クライアントForm_cmb面談日Click(sender As Object, e As EventArgs)
        If mIsDisableEvent OrElse クライアントForm.cmb面談日.SelectedIndex < 0 Then Exit Sub
        Dim isCancel As Boolean
        カテゴリ別共通リスト_Clicking(isCancel)
        If isCancel Then
            mIsDisableEvent = True
            クライアントForm.cmb面談日.SelectedIndex = m面談日SelectedIndex
            mIsDisableEvent = False
            Exit Sub
        End If
        m面談日SelectedIndex = クライアントForm.cmb面談日.SelectedIndex
        mData.LoadData(mData.SQL_TblName, String.Format("[更新キー] = '{0}'", Replace(mViewList(m面談日SelectedIndex).更新キー, "'", "''")))
        InvokeData2Screen()
    End Sub

    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        m利用者パネル情報.Set利用者パネル情報(クライアントForm.My利用者パネル1, mCashManager.Get利用者情報(PK_Key))
    End Sub

    Public Overrides Sub bc保存成功()
        If mIs画面切替え直前 Then Exit Sub
        m申込み者リスト.RenewCashAnd申込み者リスト(True)
        クライアントForm_Myプログラム開始()
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If PK_Riyosya = "" Then Exit Sub
        m面談日SelectedIndex = 0
        クライアントForm_Myプログラム開始()
    End Sub
End Class
