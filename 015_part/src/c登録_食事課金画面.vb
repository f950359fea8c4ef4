Imports FCLib

''' <summary>
''' The meal charge screen: the rows of M_登録情報_食事課金 (cデータ_登録_食事課金), one row a meal type (食事区分, 主食形態,
''' 副食形態), in the form's list; the meal types come from 食種 (区分 0, 1, 2), the charge codes from the services
''' outside the insurance.
''' </summary>
Public Class c登録_食事課金画面
    Inherits c画面_行一覧(Of f登録_食事課金画面, cデータ_登録_食事課金)
    Private ReadOnly m食種名 As New Dictionary(Of Integer, String)
    Private m一括設定 As List(Of cデータ_登録_食事課金) ' the rows 一括設定 changed, written with 保存

    Public Sub New()
        MyBase.New(cデータ_登録_食事課金.TBL_NAME)
        With クライアントForm
            For Each 食種 In cデータ_基本.MakeList(Of cデータ_登録_食種)(cデータ_登録_食種.TBL_NAME, "", "[PK_食種]")
                m食種名(食種.PK_食種) = 食種.名称
                Dim cmb As ComboBox = Choose(食種.区分 + 1, .cmb食事区分, .cmb主食形態, .cmb副食形態)
                If cmb IsNot Nothing Then cmb.Items.Add(New cComboData(食種.名称, CStr(食種.PK_食種)))
            Next
            For Each cmb In {.cmb朝食_課金コード, .cmb昼食_課金コード, .cmb夕食_課金コード}
                For Each s In If(mCashManager.mHokengaiService, {})
                    If s IsNot Nothing Then cmb.Items.Add(New cComboData(s.課金コード & " " & s.課金名称, s.課金コード))
                Next
            Next
            AddHandler .btn一括設定.Click, AddressOf btn一括設定_Click
        End With
    End Sub

    ''' <summary>
    ''' 一括設定: the codes picked in dlg登録_食事課金_一括設定 (a meal left blank keeps its codes) set on every row of the
    ''' list and on the screen's, written with 保存.
    ''' </summary>
    Private Sub btn一括設定_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim 課金 As New Dictionary(Of String, String)
        For Each s In If(mCashManager.mHokengaiService, {})
            If s IsNot Nothing Then 課金(s.課金コード) = s.課金コード & " " & s.課金名称
        Next
        Using dlg As New dlg登録_食事課金_一括設定(課金)
            AddHandler dlg.SetServiceCode, AddressOf 一括設定
            dlg.ShowDialog()
        End Using
    End Sub

    Private Sub 一括設定(ByVal 朝 As String, ByVal 昼 As String, ByVal 夕 As String)
        m一括設定 = 行リスト().ToList
        For i As Integer = 0 To m一括設定.Count - 1
            With m一括設定(i)
                .朝食_課金コード = If(朝 = "", .朝食_課金コード, 朝)
                .昼食_課金コード = If(昼 = "", .昼食_課金コード, 昼)
                .夕食_課金コード = If(夕 = "", .夕食_課金コード, 夕)
                リスト.Items(i) = New cComboData(行の表示(m一括設定(i)), .更新キー)
            End With
        Next
        Dim pick = Sub(cmb As ComboBox, key As String)
                       Dim item = cmb.Items.Cast(Of cComboData).FirstOrDefault(Function(x) x.内部キー = key)
                       If item IsNot Nothing Then cmb.SelectedItem = item
                   End Sub
        With クライアントForm
            pick(.cmb朝食_課金コード, 朝) : pick(.cmb昼食_課金コード, 昼) : pick(.cmb夕食_課金コード, 夕)
        End With
        IsUpdate = True
    End Sub

    ''' <summary>保存 writes the screen's row (with none open, no row picked and no 新規, the inputs are off), then the other rows 一括設定 changed.</summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        InvokeSaveData = Not クライアントForm.cmb食事区分.Enabled OrElse MyBase.InvokeSaveData(isNew)
        If Not InvokeSaveData OrElse m一括設定 Is Nothing Then Return InvokeSaveData
        For Each r In m一括設定.Where(Function(x) x.更新キー <> mData.更新キー)
            r.SaveData(False)
        Next
    End Function

    ''' <summary>A row read (picked, or again after 保存) drops what 一括設定 left unsaved.</summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        m一括設定 = Nothing
        MyBase.クライアントForm_Myプログラム開始()
        クライアントForm.btn一括設定.Enabled = リスト.Items.Count > 0 ' with no row picked too, as the page strip
        クライアントForm.My登録情報_その他情報PageButton1.Enabled = True
    End Sub

    Protected Overrides ReadOnly Property リスト As ListBox
        Get
            Return クライアントForm.lst食事課金
        End Get
    End Property
    Protected Overrides ReadOnly Property 並び順 As String
        Get
            Return "[FK食種_食事区分],[FK食種_主食形態],[FK食種_副食形態]"
        End Get
    End Property
    ''' <summary>The meal type (食事区分・主食形態・副食形態) and the three charge codes.</summary>
    Protected Overrides Function 行の表示(ByVal r As cデータ_登録_食事課金) As String
        Dim 名(2) As String
        m食種名.TryGetValue(r.FK食種_食事区分, 名(0)) : m食種名.TryGetValue(r.FK食種_主食形態, 名(1)) : m食種名.TryGetValue(r.FK食種_副食形態, 名(2))
        Return String.Join("・", 名) & " " & r.朝食_課金コード & "/" & r.昼食_課金コード & "/" & r.夕食_課金コード
    End Function

    ''' <summary>
    ''' One row a meal type: the monthly expansion (d実績の一括月展開) keys its charges by it.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            Dim ado As cAdo = fc.AdoObj_Seq
            ado.GetRs("Select [更新キー] From [M_登録情報_食事課金] Where [レコード削除情報] Is Null And [FK食種_食事区分] = @p0 And [FK食種_主食形態] = @p1 And [FK食種_副食形態] = @p2 And [更新キー] <> @p3",
                      .FK食種_食事区分, .FK食種_主食形態, .FK食種_副食形態, .更新キー)
            If Not ado.EOF Then
                PropMsg.Show("8101", MsgBoxStyle.OkOnly, "食種")
                Return False
            End If
        End With
        Return True
    End Function
End Class
