''' <summary>
''' The excretion list view: one row per resident (name, then the target day and the four days
''' before it), each record drawn at its time in its colour. Double-clicking a name, a record, or an
''' empty place (a new record at that time) raises the matching event.
''' </summary>
Public Class Myビュー_日常業務_排泄一覧
    Inherits UserControl

    ''' <summary>One resident's row.</summary>
    Public Class 排泄一覧_パラメータ
        Public FK_利用者 As String
        Public 氏名 As String
        Public 一覧データ As c一覧表示_データクラス
        Public 個別パラメータリスト As List(Of c排泄_Data)
        Public 利用者キャッシュデータ As cCashRiyosya
        Public 利用者単位集計データ As 排泄_利用者単位集計データ
    End Class

    Public Event _My氏名DoubleClick(sender As Myビュー_日常業務_排泄一覧, SelectedFK_利用者 As String)
    Public Event _MyスケジュールDoubleClick(sender As Myビュー_日常業務_排泄一覧, Selectedスケジュール As c排泄_Data)

    Private Const 行高 As Integer = 20, 氏名幅 As Integer = 120, 日数 As Integer = 5
    Public Property 対象日 As Date = Today
    Public Property Items As New List(Of 排泄一覧_パラメータ)

    Public Sub New()
        DoubleBuffered = True
        AutoScroll = True
        BackColor = Color.White
    End Sub

    Private ReadOnly Property 開始日 As Date
        Get
            Return 対象日.Date.AddDays(1 - 日数)
        End Get
    End Property

    Private Function X座標(d As Date) As Single
        Return 氏名幅 + CSng((d - 開始日).TotalMinutes * (ClientSize.Width - 氏名幅) / (日数 * 1440))
    End Function

    Public Overrides Sub Refresh()
        AutoScrollMinSize = New Size(0, Items.Count * 行高)
        MyBase.Refresh()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g = e.Graphics
        g.TranslateTransform(0, AutoScrollPosition.Y)
        For i As Integer = 0 To 日数
            Dim x = X座標(開始日.AddDays(i))
            g.DrawLine(Pens.Gray, x, 0, x, Items.Count * 行高)
        Next
        For r As Integer = 0 To Items.Count - 1
            g.DrawString(Items(r).氏名, Font, Brushes.Black, 2, r * 行高 + 3)
            g.DrawLine(Pens.LightGray, 0, (r + 1) * 行高, ClientSize.Width, (r + 1) * 行高)
            For Each d In Items(r).個別パラメータリスト
                Using b As New SolidBrush(d._色)
                    g.FillRectangle(b, X座標(d.記録日時) - 3, r * 行高 + 3, 6, 行高 - 6)
                End Using
            Next
        Next
    End Sub

    Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
        MyBase.OnMouseDoubleClick(e)
        Dim r As Integer = (e.Y - AutoScrollPosition.Y) \ 行高
        If r < 0 OrElse r >= Items.Count Then Return
        If e.X < 氏名幅 Then
            RaiseEvent _My氏名DoubleClick(Me, Items(r).FK_利用者)
            Return
        End If
        For Each d In Items(r).個別パラメータリスト
            If Math.Abs(X座標(d.記録日時) - e.X) <= 3 Then
                RaiseEvent _MyスケジュールDoubleClick(Me, d)
                Return
            End If
        Next
        ' An empty place: a new record at that time, to the quarter hour.
        Dim 分 = CInt((e.X - 氏名幅) * 日数 * 1440.0 / (ClientSize.Width - 氏名幅)) \ 15 * 15
        RaiseEvent _MyスケジュールDoubleClick(Me, New c排泄_Data With {.FK_利用者 = Items(r).FK_利用者, .記録日時 = 開始日.AddMinutes(分), .Isダブルクリック新規 = True})
    End Sub
End Class

''' <summary>The colours of urination and defecation records in the excretion screens.</summary>
Public Module m排泄管理_色
    Public m排尿Color As Color = Color.Gold
    Public m排便Color As Color = Color.SaddleBrown
End Module
