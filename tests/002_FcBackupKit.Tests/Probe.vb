Imports Xunit
Public Class Probe
    <Fact> Public Sub P()
        Dim f As New Form
        Dim shown = False
        AddHandler f.Shown, Sub()
                                shown = True
                                Dim t As New Timer With {.Interval = 200}
                                AddHandler t.Tick, Sub()
                                                       t.Stop()
                                                       Console.WriteLine("forms: " & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(x) x.GetType.FullName & "/" & x.Text)))
                                                       For Each x In Application.OpenForms.Cast(Of Form).ToList
                                                           If x IsNot f Then x.Close()
                                                       Next
                                                   End Sub
                                t.Start()
                                MsgBox("hello", MsgBoxStyle.OkOnly, Nothing)
                                f.Close()
                            End Sub
        f.ShowDialog()
        Assert.True(shown)
        Dim dt As New DataTable
        Dim tbl As New DataTable("t")
        tbl.Columns.Add("a", GetType(Integer)).AutoIncrement = True
        Dim ds As New DataSet : ds.Tables.Add(tbl) : tbl.Rows.Add(5)
        ds.ExtendedProperties("Version") = "1.2.3.4"
        Dim ms As New IO.MemoryStream : ds.WriteXml(ms, XmlWriteMode.WriteSchema) : ms.Position = 0
        Dim d2 As New DataSet : d2.ReadXml(ms, XmlReadMode.ReadSchema)
        Console.WriteLine("ver " & CStr(d2.ExtendedProperties("Version")) & " auto " & d2.Tables(0).Columns(0).AutoIncrement & " v " & d2.Tables(0).Rows(0)(0))
        Console.WriteLine("appver " & My.Application.Info.Version.ToString)
    End Sub
End Class
