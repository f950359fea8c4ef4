''' <summary>
''' A panel holding a list of detail rows (My詳細行_基本) stacked top to bottom in 画面_Pnl追加行:
''' rows are added after the selected one, removed (stored ones kept in 削除行データ for deleting),
''' moved up and down, and read from / written to their records in screen order.
''' </summary>
Public MustInherit Class My詳細行パネル_基本
    Inherits UserControl

    Public MustOverride ReadOnly Property 画面_Pnl追加行 As Panel
    Public Overridable ReadOnly Property 画面_Pnl追加行ベース As Panel
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property 画面_Lbl件数表示 As Label
        Get
            Return Nothing
        End Get
    End Property
    ''' <summary>Makes a new, empty row of the panel's kind.</summary>
    Public MustOverride Function InvokeMakeGyoData() As My詳細行_基本

    ''' <summary>Whether this panel is the one being edited on its screen.</summary>
    Public Property Selected As Boolean
    Public Property 選択行 As My詳細行_基本
    Public Property 削除行データ As New List(Of cデータ_基本)

    Public Overridable Sub 行_Init(ByRef 行 As My詳細行_基本, ByVal n As Integer)
        行.Name = "行Name_" & n
        AddHandler 行.TextChanged, AddressOf 行_Changed
        AddHandler 行.SizeChanged, AddressOf 行_SizeChanged
        AddHandler 行.Click, AddressOf 行_Click
        AddHandler 行.Leave, AddressOf 行_Leave
    End Sub

    Protected Sub 行_Changed(ByVal sender As Object, ByVal e As EventArgs)
        Me.OnTextChanged(e)
    End Sub

    Protected Sub 行_SizeChanged(ByVal sender As Object, ByVal e As EventArgs)
        行幅変更()
    End Sub

    Protected Sub 行_Click(ByVal sender As Object, ByVal e As EventArgs)
        If 選択行 IsNot Nothing AndAlso 選択行 IsNot sender Then 選択行._Selected = False
        選択行 = CType(sender, My詳細行_基本)
        選択行._Selected = True
    End Sub

    Public Overridable Sub 行_Leave(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>Stacks the rows in their order and shows their count.</summary>
    Protected Sub 行幅変更()
        Dim top As Integer = 0
        For Each r As Control In 画面_Pnl追加行.Controls
            r.Top = top
            r.Left = 0
            top += r.Height
        Next
        If 画面_Lbl件数表示 IsNot Nothing Then 画面_Lbl件数表示.Text = "全 " & 画面_Pnl追加行.Controls.Count & " 件"
    End Sub

    Public Sub 行追加(ByVal sender As Object, ByVal e As EventArgs)
        Dim r As My詳細行_基本 = InvokeMakeGyoData()
        行_Init(r, 画面_Pnl追加行.Controls.Count)
        画面_Pnl追加行.Controls.Add(r)
        If 選択行 IsNot Nothing Then 画面_Pnl追加行.Controls.SetChildIndex(r, 画面_Pnl追加行.Controls.GetChildIndex(選択行) + 1)
        ' The added row is the selected one (its callers deselect it or go on from it).
        行_Click(r, EventArgs.Empty)
        行幅変更()
        Me.OnTextChanged(e)
    End Sub

    Public Sub 行削除(ByVal sender As Object, ByVal e As EventArgs)
        If 選択行 Is Nothing Then Return
        If 選択行.mData IsNot Nothing AndAlso 選択行.mData.更新キー <> "" Then 削除行データ.Add(選択行.mData)
        画面_Pnl追加行.Controls.Remove(選択行)
        選択行 = Nothing
        行幅変更()
        Me.OnTextChanged(e)
    End Sub

    Public Sub 上下移動(ByVal sender As Object, ByVal e As EventArgs, ByVal is上 As Boolean)
        If 選択行 Is Nothing Then Return
        Dim i As Integer = 画面_Pnl追加行.Controls.GetChildIndex(選択行) + If(is上, -1, 1)
        If i < 0 OrElse 画面_Pnl追加行.Controls.Count <= i Then Return
        画面_Pnl追加行.Controls.SetChildIndex(選択行, i)
        行幅変更()
        Me.OnTextChanged(e)
    End Sub

    Public Sub 行ClearData()
        画面_Pnl追加行.Controls.Clear()
        削除行データ = New List(Of cデータ_基本)
        選択行 = Nothing
        行幅変更()
    End Sub

    ''' <summary>One row per record, in order (isAppend: after the rows already there).</summary>
    Public Sub 行Data2Screen(ByVal iデータ As IEnumerable(Of cデータ_基本), ByVal isAppend As Boolean)
        If Not isAppend Then 行ClearData()
        If iデータ Is Nothing Then Return
        For Each d As cデータ_基本 In iデータ
            Dim r As My詳細行_基本 = InvokeMakeGyoData()
            行_Init(r, 画面_Pnl追加行.Controls.Count)
            ' The row keeps the record its controls are bound to (made with the row) and takes the read one's values.
            cデータ_基本.CopyTo(d, r.mData)
            r.Data2Screen()
            画面_Pnl追加行.Controls.Add(r)
        Next
        行幅変更()
    End Sub

    ''' <summary>The rows' records with the screen's values, in screen order.</summary>
    Public Function 行Screen2Data() As cデータ_基本()
        Dim ret As New List(Of cデータ_基本)
        For Each r As My詳細行_基本 In 画面_Pnl追加行.Controls
            r.Screen2Data()
            ret.Add(r.mData)
        Next
        Return ret.ToArray
    End Function
End Class
