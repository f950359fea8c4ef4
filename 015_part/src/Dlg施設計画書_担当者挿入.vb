' Dialog whose caller reads 値 after it closes: Insert fills it from the ListBox selections, Cancel
' empties it.
Imports FCLib

Public Class Dlg施設計画書_担当者挿入
    Public 値 As String
    Dim KoumokuMei As String = ""
    Public Sub New(ByVal MyObjectName As String)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

    End Sub
    Private Sub btn挿入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn挿入.Click

        Dim ii As Integer
        Dim ReRc As Boolean = True
        ' Appends the selections joined by ・ with none after the last, so A and B give A・B.
        For ii = 0 To ListBox1.SelectedItems.Count - 1
            値 = 値 & ListBox1.SelectedItems(ii).ToString
            If Not (ii = ListBox1.SelectedItems.Count - 1) Then
                値 = 値 & "・"
            End If
        Next
        Me.Close()

    End Sub
    Private Sub btnキャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnキャンセル.Click
        値 = ""
        Me.Close()
    End Sub

End Class
