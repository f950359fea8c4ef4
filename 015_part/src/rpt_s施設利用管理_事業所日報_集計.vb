' Report class that takes its rows from a DataTable set as DataSource, either a table the caller
' passes in or a sample table built by the parameterless constructor.
Imports GrapeCity.ActiveReports

''' <summary>
''' rpt_s施設利用管理_事業所日報_集計 の概要の説明です。
''' </summary>
Public Class rpt_s施設利用管理_事業所日報_集計

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="集計結果テーブル">集計結果テーブル</param>
    Public Sub New(集計結果テーブル As DataTable)

        ' この呼び出しは、ActiveReports デザイナで必要です。
        InitializeComponent()

        ' A Nothing table leaves DataSource unset.
        If (集計結果テーブル IsNot Nothing) Then
            Me.DataSource = 集計結果テーブル
        End If
    End Sub
    Public Sub New()

        ' この呼び出しは、ActiveReports デザイナで必要です。
        InitializeComponent()
        ' Columns are named by joining each category with each suffix, e.g. "入院者" & "女" gives
        ' "入院者女", giving 15 count columns after ユニット名.
        Dim utiNames() As String = New String() {"在籍者", "入所者", "入院者", "外泊者", "短期入所者"}
        Dim seibetsu() As String = New String() {"男", "女", "計"}
        Dim dt As New DataTable
        dt.Columns.Add("ユニット名")
        For Each utiName As String In utiNames
            For Each seibetu As String In seibetsu
                dt.Columns.Add(utiName & seibetu)

            Next
        Next

        ' 0 To 5 is inclusive, so six rows are added, and each column of row i holds i.
        For i As Integer = 0 To 5
            Dim dr As DataRow = dt.NewRow
            dr.Item("ユニット名") = i
            dr.Item("在籍者男") = i
            dr.Item("入所者男") = i
            dr.Item("入院者男") = i
            dr.Item("外泊者男") = i
            dr.Item("短期入所者男") = i

            dr.Item("在籍者女") = i
            dr.Item("入所者女") = i
            dr.Item("入院者女") = i
            dr.Item("外泊者女") = i
            dr.Item("短期入所者女") = i

            dr.Item("在籍者計") = i
            dr.Item("入所者計") = i
            dr.Item("入院者計") = i
            dr.Item("外泊者計") = i
            dr.Item("短期入所者計") = i
            dt.Rows.Add(dr)

        Next


        Me.DataSource = dt

    End Sub
End Class
