''' <summary>The remembered input of the combo boxes in a screen's rows: each HistoryComboItem ties a row's
''' item (the field of the row data, and the combo named so or tagged with it) to a history name of
''' M_記録設定_選択項目. loadヒストリ項目 reads the choices, makeHistoryComboItem puts them in a row's combos,
''' saveヒストリ項目 remembers what a row holds.</summary>
Partial Public Class HistoryComboItemsManager
    Public listHistoryComboItems As New List(Of HistoryComboItem)

    Public Sub loadヒストリ項目()
        For Each h As HistoryComboItem In listHistoryComboItems
            h.選択肢 = MyHistoryCombo.Getヒストリ(h.ヒストリ項目名).Select(Function(c) c.ToString).ToArray
        Next
    End Sub

    Public Sub makeHistoryComboItem(row As Control)
        For Each h As HistoryComboItem In listHistoryComboItems
            If h.選択肢 Is Nothing Then Continue For
            For Each c As Control In row.Controls
                If c.Name <> h.項目名 AndAlso Split(CStr(If(c.Tag, "")), ",")(0) <> h.項目名 Then Continue For
                If TypeOf c Is MyHistoryCombo Then CType(c, MyHistoryCombo)._Myヒストリデータの追加(h.選択肢, True)
                If TypeOf c Is ComboBox Then CType(c, ComboBox).Items.Clear() : CType(c, ComboBox).Items.AddRange(h.選択肢)
            Next
        Next
    End Sub

    Public Sub saveヒストリ項目(row As Object)
        For Each h As HistoryComboItem In listHistoryComboItems
            MyHistoryCombo.Saveヒストリ(h.ヒストリ項目名, CStr(CallByName(row, h.項目名, CallType.Get)))
        Next
    End Sub
End Class

Public Class HistoryComboItem
    Public ReadOnly 項目名 As String, ヒストリ項目名 As String
    Public 選択肢 As String()

    Public Sub New(項目名 As String, ヒストリ項目名 As String)
        Me.項目名 = 項目名 : Me.ヒストリ項目名 = ヒストリ項目名
    End Sub
End Class
