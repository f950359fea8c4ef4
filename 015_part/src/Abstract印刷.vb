Imports FCLib

''' <summary>
''' Base of the print controllers: DoPrint lays the pages out by doPrint各計画書毎の印刷 into
''' m印刷処理.PrintDataListOfList and shows them in c印刷プレビュー (Its印刷方向, titled 印刷ドキュメント名).
''' </summary>
Public MustInherit Class Abstract印刷
    Protected IsUpdate As Boolean

    Protected MustOverride Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))
    Protected MustOverride ReadOnly Property Its印刷方向 As en.印刷_方向
    Protected MustOverride ReadOnly Property 印刷ドキュメント名 As String

    Public Overridable Sub DoPrint()
        ' The preview is made first: it sets m印刷処理.PrintableSize for the direction.
        Dim prv As New c印刷プレビュー(Its印刷方向, 印刷ドキュメント名)
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        doPrint各計画書毎の印刷(m印刷処理.PrintDataListOfList)
        prv.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    End Sub
End Class
