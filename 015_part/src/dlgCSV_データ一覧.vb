''' <summary>
''' The rows of one TMS sales-data run (TMSデータ_CSVリスト, month 対象年月): resident, record kind, service,
''' name, count and the amounts, one line per row.
''' </summary>
Public Class dlgCSV_データ一覧
    Inherits System.Windows.Forms.Form

    Public TMSデータ_CSVリスト As List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ)
    Public 対象年月 As Integer

    Private lst As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .GridLines = True}

    Public Sub New()
        ClientSize = New Size(900, 500) : StartPosition = FormStartPosition.CenterParent
        For Each h As String In {"利用者", "区分", "種類", "コード", "名称", "回数", "費用総額", "保険請求額", "公費負担額", "利用者負担額"}
            lst.Columns.Add(h, If(h = "名称", 220, 80))
        Next
        Controls.Add(lst)
    End Sub

    Private Sub dlgCSV_データ一覧_Load(sender As Object, e As EventArgs) Handles Me.Load
        Text = "売上情報データ " & FCLib.fc.d日付関係.和暦YM(FCLib.fc.d日付関係.西暦YM_Int2Date月初(対象年月)) & "分"
        For Each d As cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ In TMSデータ_CSVリスト
            lst.Items.Add(New ListViewItem({d.利用者名, d.レコード区分, d.サービス種類, d.コード, d.名称, CStr(d.回数), Format(d.費用総額, "#,##0"), Format(d.保険請求額, "#,##0"), Format(d.公費負担額, "#,##0"), Format(d.利用者負担額, "#,##0")}))
        Next
    End Sub
End Class
