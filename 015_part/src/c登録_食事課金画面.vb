Imports FCLib

''' <summary>
''' The meal charge screen: the rows of M_登録情報_食事課金 (cデータ_登録_食事課金), one row a meal type (食事区分, 主食形態,
''' 副食形態), in the form's list; the meal types come from 食種 (区分 0, 1, 2), the charge codes from the services
''' outside the insurance.
''' </summary>
Public Class c登録_食事課金画面
    Inherits c画面_行一覧(Of f登録_食事課金画面, cデータ_登録_食事課金)
    Private ReadOnly m食種名 As New Dictionary(Of Integer, String)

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
        End With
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
