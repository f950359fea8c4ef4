Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class cV4_データ_売掛入金

    ''' <summary>
    ''' Closes a page of the list: below the last row the group's subtotal (i小計) and then the grand
    ''' total (i総額), each only when given, in the amount columns in the order of i金額; the page
    ''' number at the foot. The row cells (項目リスト) move down with each row printed.
    ''' </summary>
    Private Shared Sub print一覧印刷_Footer(ByRef pdList As List(Of c印刷_Cell), pageNo As Integer, i対象年月 As Integer, i支払い方法 As String, ByRef pCellリスト As List(Of c印刷_Cell), 項目リスト As List(Of c印刷_Cell), i小計 As Integer(), i総額 As Integer())
        For Each 行 As Integer() In {i小計, i総額}
            If 行 Is Nothing Then Continue For
            Dim 見出し As String = If(行 Is i小計, "小計 " & i支払い方法, "総合計")
            For i As Integer = 0 To 項目リスト.Count - 1
                Dim c As c印刷_Cell = 項目リスト(i).CellCopy(pdList, en.印刷セル_コピー方向.下)
                c.BackColor = Color.FromArgb(212, 212, 212)
                c.Text1 = If(i = 1, 見出し, If(2 <= i AndAlso i <= 9, edit数値(行(i - 2), 12, "#,##0", "\", " "), ""))
                項目リスト(i) = c
            Next
        Next
        With New c印刷_Cell(pdList)
            .top = 1700
            .width = pCellリスト(pCellリスト.Count - 1).left + pCellリスト(pCellリスト.Count - 1).width
            .height = 50
            .NoFrame = True
            .Text1 = fc.d日付関係.__和暦YM_MyDate内部用(fc.d日付関係.西暦YM_Int2Date月初(i対象年月)) & "分  - " & pageNo & " -"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センタリング_上詰め
        End With
    End Sub

End Class
