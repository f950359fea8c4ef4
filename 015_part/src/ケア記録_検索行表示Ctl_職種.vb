''' <summary>
''' One search-filter row for a job type, offering only "show" and "hide": rbすべて is relabelled "表示"
''' and checked at construction. CheckedRadioBtn maps the choice to 0 or 2.
''' </summary>
Public Class ケア記録_検索行表示Ctl_職種
    Protected Sub New()

        ' デザイナーでこの呼び出しが必要です。
        InitializeComponent()

    End Sub

    Public Sub New(ByVal 名称表示 As String, ByVal 名称内部 As String, ByVal コントロール名 As String)

        ' デザイナーでこの呼び出しが必要です。
        InitializeComponent()

        rbすべて.Text = "表示"
        Me.rbすべて.visible = True
        rbすべて.enabled = True
        rbすべて.Checked = True
        Me.rb非表示.visible = True
        rb非表示.enabled = True
        Me.lbl名称.Text = 名称表示
        Me.名称 = 名称内部
        Me.Name = コントロール名

    End Sub

    Public Property 名称 As String

    Public Property CheckedRadioBtn As Integer
        Get
            ' Only 0 or 2 is returned; on write, any value except 0 checks rb非表示, so 1 and -1 both
            ' read back as 2.
            If rbすべて.Checked = True Then
                CheckedRadioBtn = 0
            Else
                CheckedRadioBtn = 2
            End If
        End Get
        Set(ByVal val As Integer)
            If val = 0 Then
                rbすべて.Checked = True
            Else
                rb非表示.Checked = True
            End If
        End Set
    End Property

End Class
