''' <summary>
''' The inquiry rows (cデータ_照会内容_詳細) of a facility plan's inquiry sheet, one My照会内容行 each,
''' with buttons to add a row after the selected one and to remove the selected one.
''' </summary>
Public Class My照会内容パネル
    Inherits My詳細行パネル_基本

    Private ReadOnly Panel追加行 As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
    Private WithEvents btn行追加 As New Button With {.Text = "行追加", .Dock = DockStyle.Top}
    Private WithEvents btn行削除 As New Button With {.Text = "行削除", .Dock = DockStyle.Top}
    ''' <summary>The rows' heading: each column's upper and lower box, as My照会内容行 places them.</summary>
    Private ReadOnly pnl見出し As New Panel With {.Dock = DockStyle.Top, .Height = 36}

    Public Sub New()
        For Each col As String In {"照会先", "照会年月日", "照会内容", "回答者氏名", "回答年月日", "回答内容"}
            Dim i As Integer = pnl見出し.Controls.Count
            pnl見出し.Controls.Add(New Label With {.Text = col, .Location = New Point(If(i Mod 3 = 2, 420, (i Mod 3) * 210), 2 + (i \ 3) * 17), .AutoSize = True})
        Next
        Controls.AddRange({Panel追加行, pnl見出し, btn行削除, btn行追加})
    End Sub

    Public Overrides ReadOnly Property 画面_Pnl追加行 As Panel
        Get
            Return Panel追加行
        End Get
    End Property

    Public Overrides Function InvokeMakeGyoData() As My詳細行_基本
        Return New My照会内容行
    End Function

    Private Sub btn行追加_Click(sender As Object, e As EventArgs) Handles btn行追加.Click
        行追加(sender, e)
    End Sub

    Private Sub btn行削除_Click(sender As Object, e As EventArgs) Handles btn行削除.Click
        行削除(sender, e)
    End Sub
End Class

''' <summary>
''' One inquiry: to whom and when it was sent and what was asked, and who answered, when and what.
''' The controls stay bound to the columns their Tag names, whichever record the row shows.
''' </summary>
Public Class My照会内容行
    Inherits My詳細行_基本

    Private ReadOnly mItems As List(Of cItemData)

    Public Sub New()
        Size = New Size(940, 84)
        Dim list As New List(Of cItemData)
        Dim i As Integer = 0
        For Each col As String In {"照会先", "照会年月日ver3", "照会内容", "回答者氏名", "回答年月日ver3", "回答内容"}
            Dim t As New TextBox With {.Multiline = col.EndsWith("内容"), .Tag = col & ",varchar"}
            t.SetBounds(If(i Mod 3 = 2, 420, (i Mod 3) * 210), (i \ 3) * 42, If(i Mod 3 = 2, 510, 200), 38)
            Controls.Add(t)
            AddControl_List(t, CStr(t.Tag), list)
            AddHandler t.Enter, Sub(s, e) OnClick(e)
            i += 1
        Next
        mData = New cデータ_照会内容_詳細(list, FCLib.mAdo.TBL_KEIKAKUSYO_5_SYOSAI)
        mItems = mData.ItemList
    End Sub

    Public Overrides Sub Data2Screen()
        For Each item As cItemData In mItems
            cItemData.DispVal(item, mData)
        Next
    End Sub

    Public Overrides Function Screen2Data() As Boolean
        For Each item As cItemData In mItems
            cItemData.ReadVal(item, mData)
        Next
        Return True
    End Function
End Class
