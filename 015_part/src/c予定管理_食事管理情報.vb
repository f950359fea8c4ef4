Imports FCLib

''' <summary>
''' A resident's meal forms (予定管理 食事_入浴 pages 0 and 1, fV4_予定管理_食事管理情報): page 0 the meal
''' prescriptions (食事箋, 食事管理ID 1), page 1 the meal notes (連絡票, 2). The resident's forms of the page are
''' listed (period, newest first); the one chosen is shown through the form's bound controls, 新規 starts one,
''' 保存 and 削除 write it (cデータ_食事管理情報), 印刷 prints the one shown once saved.
''' </summary>
Public Class c予定管理_食事管理情報
    Inherits c画面_基本_利用者リストあり

    Private WithEvents クライアントForm As fV4_予定管理_食事管理情報
    Private mData As cデータ_食事管理情報
    Private m食事管理ID As String
    Private mリスト As New List(Of cデータ_食事管理情報)

    Public Sub New()
        m食事管理ID = If(Run.PageNo = 1, "2", "1")
        クライアントForm = New fV4_予定管理_食事管理情報
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_食事管理情報(CreateControlList(), "T_予定管理_食事箋_連絡票")
        AddHandler クライアントForm.lst食事情報一覧._MyListClick, AddressOf 一覧_Click
        AddHandler クライアントForm.btn利用者情報から最新の注意事項を取得.Click, AddressOf btn利用者情報から最新の注意事項を取得_Click
    End Sub

    ''' <summary>The resident's newest 食事 note of 利用者情報 → 注意事項 goes into the form's 注意事項, saved with it (none: it stays).</summary>
    Private Sub btn利用者情報から最新の注意事項を取得_Click(sender As Object, e As EventArgs)
        Dim ado As New cAdo(False)
        ado.GetRs(mAdo.AdoMakeSqlSelectAll("T_利用者情報_注意事項", "[FK_利用者] = @p0 And [分類] = @p1 Order By [年月日] Desc, [Seq番号] Desc", False), mFirstCare_共通情報.Selected利用者Key, "食事")
        If ado.EOF Then Return
        Dim 注意事項 As New cデータ_利用者_注意事項
        注意事項.LoadData_Ado(ado)
        クライアントForm.TextBox2.Text = 注意事項.内容
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        Return True
    End Function

    Public Overrides ReadOnly Property Is新規作成の許可あり() As Boolean
        Get
            Return mFirstCare_共通情報.Selected利用者Key <> ""
        End Get
    End Property

    ''' <summary>The resident's forms of this page listed, the first (newest) shown; none: an empty form.</summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        mリスト = cデータ_食事管理情報.Make食事管理情報リスト(mFirstCare_共通情報.Selected利用者Key, 0, 0).
            Where(Function(d) d.食事管理ID = m食事管理ID AndAlso mFirstCare_共通情報.Selected利用者Key <> "").
            OrderByDescending(Function(d) d.期間_開始_年月日).ToList
        With クライアントForm.lst食事情報一覧
            .ListClear()
            For Each d As cデータ_食事管理情報 In mリスト
                .ListAdd(New cComboData(fc.d日付関係.和暦YMD(d.期間_開始_年月日, False) & " ～ " & If(mAdo.isNullDate(d.期間_終了_年月日), "", fc.d日付関係.和暦YMD(d.期間_終了_年月日, False)), d.更新キー))
            Next
            .Refresh()
        End With
        If mリスト.Count = 0 Then
            mData.ClearData()
            InvokeData2Screen()
        Else
            表示(mリスト(0).更新キー)
        End If
        bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
        IsUpdate = False
    End Sub

    Public Overrides Sub bcShow利用者パネル(PK_Key As String)
        m利用者パネル情報.Set利用者パネル情報(クライアントForm.My利用者パネル1, mCashManager.Get利用者情報(PK_Key))
    End Sub

    Private Sub 表示(更新キー As String)
        mData.LoadDataBy更新キー(更新キー)
        InvokeData2Screen()
        SetForm削除ボタン(True)
        IsUpdate = False
    End Sub

    Private Sub 一覧_Click(Index As Integer, ByRef obj As cComboData)
        Dim cancel As Boolean = False
        カテゴリ別共通リスト_Clicking(cancel)
        If Not cancel Then 表示(obj.内部キー)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)
        クライアントForm_Myプログラム開始()
    End Sub

    ''' <summary>A new form starts today, of this page's kind.</summary>
    Public Overrides Sub InvokeData2Screen()
        If mData.更新キー = "" AndAlso mAdo.isNullDate(mData.期間_開始_年月日) Then mData.期間_開始_年月日 = fc.d日付関係.当日(False).Date
        MyBase.InvokeData2Screen()
    End Sub

    ''' <summary>The form is the chosen resident's, of this page's kind.</summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If Not MyBase.InvokeScreen2Data() Then Return False
        mData.食事管理ID = m食事管理ID
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        mData.利用者名 = mCashManager.Get利用者情報(mData.FK_利用者).simei
        Return True
    End Function

    Public Overrides Sub bc保存成功()
        Dim key As String = mData.更新キー
        クライアントForm_Myプログラム開始()
        If key <> "" AndAlso mData.更新キー <> key Then 表示(key)
    End Sub

    ''' <summary>Print needs a saved form, as delete does.</summary>
    Public Overrides Sub SetForm削除ボタン(isEnabled As Boolean)
        MyBase.SetForm削除ボタン(isEnabled)
        SetForm印刷ボタン(isEnabled)
    End Sub

    ''' <summary>The form shown, as its 食事箋 or 連絡票, to the preview.</summary>
    Public Overrides Function InvokePrintData() As Boolean
        mData.Print個別_食事箋または連絡票(m食事管理ID = "1")
        Return True
    End Function

    Public Overrides Function InvokeDeleteData() As Boolean
        If Not MyBase.InvokeDeleteData() Then Return False
        クライアントForm_Myプログラム開始()
        Return True
    End Function
End Class
