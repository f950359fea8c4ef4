''' <summary>
''' The plain form of a resident's sheet that keeps several rows of one table and that has no designer's form:
''' the list of the resident's rows, the chosen row's controls (each tagged with its column, as the registration
''' screens' controls are, and labelled with it) and the tagged buttons that add, save and delete.
''' </summary>
Public Class f利用者_行一覧
    Inherits Form

    Friend lst行 As New ListBox With {.Location = New Point(12, 12), .Size = New Size(420, 600)}
    ''' <summary>The chosen row's controls, scrolled when there are more than it shows.</summary>
    Friend pnl項目 As New Panel With {.Location = New Point(440, 4), .Size = New Size(570, 580), .AutoScroll = True}
    Friend btn新規 As New Button With {.Tag = "新規", .Text = "新規", .Location = New Point(760, 590), .Size = New Size(76, 28)}
    Friend btn保存 As New Button With {.Tag = "保存", .Text = "保存", .Location = New Point(842, 590), .Size = New Size(76, 28)}
    Friend btn削除 As New Button With {.Tag = "削除", .Text = "削除", .Location = New Point(924, 590), .Size = New Size(76, 28)}
    Private mY As Integer = 8

    Public Sub New()
        Controls.AddRange(New Control() {lst行, pnl項目, btn新規, btn保存, btn削除})
        ClientSize = New Size(1014, 630)
        FormBorderStyle = FormBorderStyle.None
    End Sub

    ''' <summary>
    ''' Places the controls one under another, each after a label that names its column (a check box names itself).
    ''' </summary>
    Protected Sub Add項目(ParamArray ByVal i項目() As Control)
        For Each c As Control In i項目
            If TypeOf c Is CheckBox Then
                c.Location = New Point(10, mY)
                If c.Text = "" Then c.Text = Split(CStr(c.Tag), ",")(0)
                CType(c, CheckBox).AutoSize = True
            Else
                pnl項目.Controls.Add(New Label With {.Text = Split(CStr(c.Tag), ",")(0), .Location = New Point(10, mY + 2), .AutoSize = True})
                c.Location = New Point(250, mY)
                c.Width = If(TypeOf c Is TextBox AndAlso CType(c, TextBox).Multiline, 300, 200)
            End If
            pnl項目.Controls.Add(c)
            mY += If(TypeOf c Is TextBox AndAlso CType(c, TextBox).Multiline, c.Height + 8, 24)
        Next
    End Sub
End Class
