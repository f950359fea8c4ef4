Imports System.Text.RegularExpressions

''' <summary>
''' The form's controls, created and laid out in declaration order (see m宣言順レイアウト); then, as
''' their names tell, the column headings go into their tab's column body, the rows and sentence
''' frames into its detail body (headings and rows at its top left: the screen stacks them), and the
''' panels of each row's two texts into that row.
''' </summary>
Partial Class fリハビリテーション実施計画書

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim ctls As List(Of Control) = 宣言コントロール作成(Me)
        ' The inputs c/cデータ_リハビリテーション実施計画書 read and write, tagged for the base's binding, each after a label
        ' of its column (placed with it).
        For Each t In {(CType(MyDate1, Control), "作成年月日,datetime"), (cmb要介護度, "要介護度,varchar,10"), (TransTextbox70, "本人の希望,varchar")}
            t.Item1.Tag = t.Item2
            ctls.Insert(ctls.IndexOf(t.Item1), New Label With {.Name = t.Item2.Split(","c)(0), .AutoSize = True})
        Next
        宣言順に配置(Me, ctls, {}, {})
        Dim byName As Func(Of String, Control) = Function(n) ctls.Find(Function(x) x.Name = n)
        For Each c As Control In ctls
            Dim m As Match = Regex.Match(c.Name, "^(Pnlcolum|PnlLines|PnlSentFrame)(\d)_")
            If m.Success Then 置く(byName(If(m.Groups(1).Value = "Pnlcolum", "PnlColumBody", "PnlDetailBody") & m.Groups(2).Value), c, m.Groups(1).Value <> "PnlSentFrame")
            m = Regex.Match(c.Name, "^TrnsTxt(\d_\d+)[ab]$")
            If m.Success AndAlso c.Parent.GetType Is GetType(Panel) Then 置く(byName("PnlLines" & m.Groups(1).Value), c.Parent)
        Next
    End Sub
End Class
