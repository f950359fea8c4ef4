' An ActiveReports section report that prints the rows added through _AddRowデータ, with one detail
' band per table row. Before each band prints, the item and text boxes are levelled to one height,
' and the risk caption and marker are shown or hidden from that row's values. rowCounter pairs
' each band with its table row, so rows are added before the report runs.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Controls
Imports System.Math
Public Class rpt_s栄養ケア_通常テーブル
    Inherits SectionReport

    '行カウンター
    Private rowCounter As Integer = 0

    ' The designer's Top of the risk marker; each flagged row places it from there.
    Private ReadOnly m低栄養状態のリスク_Top As Single

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.mDt = New DataTable
        Me.m低栄養状態のリスク_Top = Me.txt低栄養状態のリスク.Top


        'テーブルに列を追加
        With Me.mDt.Columns
            ' _AddRowデータ fills columns by position, so this order defines the argument order.
            .Add("項目名")
            .Add("表示文字列")
            .Add("PageBreak")
            .Add("低栄養状態のリスク")
            .Add("IsFirst")
        End With

        Me.DataSource = Me.mDt
    End Sub

#Region "動的設定（データーセット用）"
    Private mDt As DataTable

    '作れるのは行追加のみ
    Public Sub _AddRowデータ(ByVal ParamArray 文字列_配列() As String)

        Dim dr As DataRow = mDt.NewRow

        ' Three arguments set 項目名, 表示文字列 and PageBreak and leave the rest null; a sixth argument
        ' would fail on the index.
        For i As Integer = 0 To 文字列_配列.Length - 1
            dr.Item(i) = 文字列_配列(i)
        Next

        mDt.Rows.Add(dr)

    End Sub
#End Region

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint

        BeforePrint_高さの調整処理()

    End Sub

    Private Sub BeforePrint_高さの調整処理()

        ' Heights 0.2 and 0.5 both become 0.5.
        Dim height As Single = Math.Max(txt項目名.Height, Me.txt表示文字列.Height)
        If txt項目名.Height < height Then txt項目名.Height = height
        If Me.txt表示文字列.Height < height Then Me.txt表示文字列.Height = height

        If Not Me.DataSource Is Nothing Then
            ' Past the last row, the previous band's visibility settings carry over unchanged.
            If CType(Me.DataSource, DataTable).Rows.Count > rowCounter Then


                If CType(Me.DataSource, DataTable).Rows(rowCounter).Item("低栄養状態のリスク").ToString <> "" Then
                    Me.txt低栄養状態のリスク_文章.Visible = True
                    Me.txt低栄養状態のリスク_文章.Height = 0.3011811

                    Me.txt低栄養状態のリスク.Visible = True
                    Me.txt低栄養状態のリスク.Top = Me.m低栄養状態のリスク_Top + 0.01

                    ' Any value other than these three keeps the marker's previous Left.
                    Select Case CType(Me.DataSource, DataTable).Rows(rowCounter).Item("低栄養状態のリスク").ToString
                        Case "低"
                            Me.txt低栄養状態のリスク.Left = 3.19
                        Case "中"
                            Me.txt低栄養状態のリスク.Left = 3.6
                        Case "高"
                            Me.txt低栄養状態のリスク.Left = 4.01
                        Case Else
                    End Select
                Else

                    ' Matches only the text "True".
                    If CType(Me.DataSource, DataTable).Rows(rowCounter).Item("IsFirst").ToString = True.ToString Then
                        Me.txt低栄養状態のリスク_文章.Visible = True
                        Me.txt低栄養状態のリスク_文章.Height = 0.3011811
                        Me.txt低栄養状態のリスク.Visible = False
                    Else
                        Me.txt低栄養状態のリスク_文章.Visible = False
                        Me.txt低栄養状態のリスク.Visible = False
                    End If

                End If

            End If

        End If

        rowCounter += 1

    End Sub


End Class
