Imports FCLib

''' <summary>
''' The weekly plan page (計画書3, f計画書_居宅_週間): the resident's plans (1) listed newest first; the
''' chosen plan's page 3 (the main daily activities in half-hour rows, the services outside the weekly
''' pattern and the weekly items) is loaded by its FK_計画_基準 (cデータ_計画書_計画書3 makes it on first
''' load), saved and printed with the plan's print dialog. A subclass names the tables and the page
''' button; c計画書_施設_計画書3 is the facility one, the only one the program opens.
''' </summary>
Public MustInherit Class c計画書_居宅_計画書3
    Inherits c島村_画面_基本_パターン01

    Public MustOverride ReadOnly Property MyPageButton As Control
    Public MustOverride ReadOnly Property TBL_計画書１ As String
    Public MustOverride ReadOnly Property TBL_計画書_週間 As String
    Public MustOverride ReadOnly Property TBL_計画書３ As String
    Public MustOverride ReadOnly Property mIs施設系 As Boolean

    Private WithEvents クライアントForm As f計画書_居宅_週間
    Private mData As cデータ_計画書_計画書3
    Private WithEvents m活動状況 As c計画書_活動状況リスト
    Private m印刷処理クラス As c印刷_サービス計画_施設サービス計画_1_2_3

    Public Sub New()
        クライアントForm = New f計画書_居宅_週間
        Dim pageButton As Control = MyPageButton
        クライアントForm.Controls.Add(pageButton)
        pageButton.BringToFront()
        m無視するコントロール = {pageButton}
        mFindKey = "[FK_計画_基準] = '{0}'"
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_計画書_計画書3(CreateControlList(), TBL_計画書３, TBL_計画書_週間)
        m活動状況 = New c計画書_活動状況リスト(クライアントForm.base主な日常生活上の活動, クライアントForm.scrl主な日常生活上の活動, クライアントForm.hist活動状況1)
        mSelIndex = mBrivariaModule.m計画書1SelectedIndex
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList As ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    Public Overrides ReadOnly Property PageChangeButton As MyAbstractPageChangeButton
        Get
            Return TryCast(m無視するコントロール(0), MyAbstractPageChangeButton)
        End Get
    End Property

    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    ''' <summary>The plans (1) of the resident; page 3 hangs on each one's FK_計画_基準.</summary>
    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        mViewList = cデータ_基本.MakeList(Of cデータ_施設計画書_計画書1)(TBL_計画書１, mV4_Ado.SQL_検索_FK_利用者(Selected利用者Key), "[計画書番号] desc", "")
        MyBase.InvokeMakeList()
    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim k1 As cデータ_施設計画書_計画書1 = DirectCast(d, cデータ_施設計画書_計画書1)
        Return New cComboData(If(k1.Is短期入所療養介護計画, "短:", "　 ") & Format(k1.計画書番号, "0#") & " " & fc.d日付関係.和暦YMD(k1.S計画変更日, False), CStr(k1.FK_計画_基準))
    End Function

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        mBrivariaModule.m計画書1SelectedIndex = mSelIndex
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        m活動状況.BeginUpdate()
        Dim lines() As String = Split(mData.主な日常生活上の活動 & "", vbCr)
        For i As Integer = 0 To Math.Min(lines.Length, m活動状況.Items.Length) - 1
            m活動状況.Items(i) = lines(i)
        Next
        m活動状況.EndUpdate()
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        If Not MyBase.InvokeScreen2Data() Then Return False
        mData.主な日常生活上の活動 = String.Join(vbCr, m活動状況.Items)
        Return True
    End Function

    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        m活動状況.ヒストリ保存()
        Return MyBase.InvokeSaveData(isNew)
    End Function

    ''' <summary>The half-hour rows start at the scroll bar's hour (it counts half-hours).</summary>
    Private Sub m活動状況_MyNeedViewTop時間(ByRef oTop時間_60分単位 As Integer) Handles m活動状況._MyNeedViewTop時間
        oTop時間_60分単位 = クライアントForm.scrl主な日常生活上の活動.Value \ 2
    End Sub

    Private Sub m活動状況_MyValueChanged(sender As c計画書_活動状況リスト, idx As Integer, changedData As String) Handles m活動状況._MyValueChanged
        IsUpdate = True
    End Sub

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        m印刷処理クラス = New c印刷_サービス計画_施設サービス計画_1_2_3(クライアントForm, Selected利用者Key, mViewList, mSelIndex, en.印刷_方向.横, mData, mData.FK_計画_基準, True)
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    ''' <summary>Only the weekly plan is printed from this page.</summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As EventArgs)
        With DirectCast(sender, Dlg印刷_サービス計画_施設サービス計画_1_2_3)
            For Each chk As CheckBox In {.chkサービス計画書1, .chkサービス計画書2, .chk週間計画表, .chk日課計画表, .chk担当者会議, .chk照会内容, .chk計画書1事業者用, .chk担当者会議_出席者捺印欄}
                chk.Checked = (chk Is .chk週間計画表)
                chk.Enabled = (chk Is .chk週間計画表)
            Next
        End With
    End Sub
End Class
