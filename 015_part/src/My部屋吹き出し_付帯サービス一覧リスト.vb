''' <summary>
''' The list of attached services in the room-booking bubble: one row per item (Items) with a check box and its
''' name, a quantity (TextBox1 of the row template Panel2) and, where the derived list shows it, a unit price
''' (TextBox2). _ev行Changed is raised when a row is ticked or edited.
''' </summary>
Public Class My部屋吹き出し_付帯サービス一覧リスト
    Inherits UserControl

    Public Class c行
        Public コード As String = ""
        Public 名称 As String = ""
        Public Is選択済み As Boolean
        Public 個数 As String = ""
        Public 単価 As String = ""
    End Class

    Public Event _ev行Changed(ByVal sender As Object, ByVal e As EventArgs)

    Public ReadOnly Items As New List(Of c行)

    Protected Friend ReadOnly Panel1 As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
    ''' <summary>The row template: its controls' places and sizes are copied to every row.</summary>
    Protected Friend ReadOnly Panel2 As New Panel With {.Height = 22}
    Protected Friend ReadOnly Label1 As New Label With {.Text = "個", .AutoSize = True, .Top = 4}
    Protected Friend ReadOnly Label2 As New Label With {.Text = "円", .AutoSize = True, .Top = 4}
    Protected Friend ReadOnly Label3 As New Label With {.AutoSize = True, .Top = 4}
    Protected Friend ReadOnly Label4 As New Label With {.Text = "個数", .AutoSize = True, .Top = 4}
    Protected Friend ReadOnly Label5 As New Label With {.Text = "単価", .AutoSize = True, .Top = 4, .Visible = False}
    Protected Friend ReadOnly TextBox1 As New TextBox With {.Left = 200, .Width = 25, .MaxLength = 2}
    Protected Friend ReadOnly TextBox2 As New TextBox With {.Width = 50, .Visible = False}

    Public Sub New()
        Controls.Add(Panel1)
        Label1.Left = TextBox1.Right + 2
        Label4.Left = TextBox1.Left - Label4.Width - 4
        s_InitControls()
    End Sub

    ''' <summary>Lays out the row template; the derived lists move its controls first.</summary>
    Public Overridable Sub s_InitControls()
    End Sub

    ''' <summary>Shows Items, one row each, as the template places its controls.</summary>
    Public Sub s_Refresh()
        Panel1.Controls.Clear()
        For i As Integer = 0 To Items.Count - 1
            Dim 行 As c行 = Items(i)
            Dim p As New Panel With {.Top = i * Panel2.Height, .Width = Panel1.Width, .Height = Panel2.Height}
            Dim chk As New CheckBox With {.Text = 行.名称, .Checked = 行.Is選択済み, .Left = 4, .Width = Math.Max(40, Label4.Left - 8), .AutoEllipsis = True}
            Dim txt個数 As New TextBox With {.Text = 行.個数, .Left = TextBox1.Left, .Width = TextBox1.Width, .MaxLength = TextBox1.MaxLength}
            Dim txt単価 As New TextBox With {.Text = 行.単価, .Left = TextBox2.Left, .Width = TextBox2.Width, .Visible = TextBox2.Visible}
            AddHandler chk.CheckedChanged, Sub() s_行Changed(Sub() 行.Is選択済み = chk.Checked)
            AddHandler txt個数.TextChanged, Sub() s_行Changed(Sub() 行.個数 = txt個数.Text)
            AddHandler txt単価.TextChanged, Sub() s_行Changed(Sub() 行.単価 = txt単価.Text)
            p.Controls.AddRange({chk, txt個数, New Label With {.Text = Label1.Text, .Left = Label1.Left, .Top = 4, .AutoSize = True}, txt単価})
            If txt単価.Visible Then p.Controls.Add(New Label With {.Text = Label2.Text, .Left = Label2.Left, .Top = 4, .AutoSize = True})
            Panel1.Controls.Add(p)
        Next
    End Sub

    Private Sub s_行Changed(ByVal i更新 As Action)
        i更新()
        RaiseEvent _ev行Changed(Me, EventArgs.Empty)
    End Sub
End Class
