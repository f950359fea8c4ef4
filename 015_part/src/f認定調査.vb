Imports System.Reflection

''' <summary>
''' The resident's certification surveys (their data class is cデータ_認定調査, with its printing
''' and judging; they have no designer's form): a control for each item of the data class (its public fields, each a column of
''' T_利用者情報_認定調査票), tagged with it; the numbers and the resident the data class sets itself are left out; the
''' tagged print button.
''' </summary>
Public Class f認定調査
    Inherits f利用者_行一覧

    Friend btn印刷 As New Button With {.Tag = "印刷", .Text = "印刷", .Location = New Point(678, 590), .Size = New Size(76, 28)}

    Public Sub New()
        For Each fi As FieldInfo In GetType(cデータ_認定調査).GetFields(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            If {"FK_利用者", "氏名", "登録seq番号", "作成番号"}.Contains(fi.Name) Then Continue For
            If fi.FieldType Is GetType(String) Then
                Add項目(New TextBox With {.Tag = fi.Name & ",varchar", .Name = "txt" & fi.Name})
            ElseIf fi.FieldType Is GetType(Boolean) Then
                Add項目(New CheckBox With {.Tag = fi.Name & ",varchar,1", .Name = "chk" & fi.Name})
            ElseIf fi.FieldType Is GetType(Date) Then
                Add項目(New MyDate With {.Tag = fi.Name & ",datetime", .Name = "date" & fi.Name})
            ElseIf fi.FieldType Is GetType(Integer) Then
                Add項目(New TextBox With {.Tag = fi.Name & ",int", .Name = "txt" & fi.Name, .ImeMode = ImeMode.Disable})
            End If
        Next
        Controls.Add(btn印刷)
        Text = "認定調査"
    End Sub

    ''' <summary>The control of a data class item.</summary>
    Friend Function 項目(ByVal i項目名 As String) As Control
        Return pnl項目.Controls.Cast(Of Control).First(Function(c) Split(CStr(c.Tag), ",")(0) = i項目名)
    End Function
End Class
