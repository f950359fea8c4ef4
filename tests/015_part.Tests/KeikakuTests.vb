Imports Xunit

''' <summary>The inquiry rows of the facility plan's inquiry sheet (My照会内容パネル).</summary>
Public Class KeikakuTests
    <Fact>
    Public Sub 照会内容パネル_ShowsRows_ReadsEdits_KeepsRemovedStoredRowForDeleting()
        Dim p As New My照会内容パネル
        Dim stored As New cデータ_照会内容_詳細 With {.更新キー = "k1", .照会先 = "A病院", .照会内容 = "食事"}
        p.行Data2Screen({stored}, False)
        Dim row As Control = p.画面_Pnl追加行.Controls(0)
        Assert.Equal("A病院", row.Controls(0).Text)
        Assert.Equal("食事", row.Controls(2).Text)
        row.Controls(0).Text = "B病院"
        ' The row's own record (bound to its controls) holds the stored row's key and the edit.
        Dim read = CType(p.行Screen2Data().Single, cデータ_照会内容_詳細)
        Assert.Equal({"k1", "B病院", "食事"}, {read.更新キー, read.照会先, read.照会内容})
        p.選択行 = CType(row, My詳細行_基本)
        p.行削除(Nothing, EventArgs.Empty)
        Assert.Empty(p.行Screen2Data())
        Assert.Equal("k1", p.削除行データ.Single.更新キー)
    End Sub
End Class
