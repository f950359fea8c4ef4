''' <summary>
''' Shows one report search row as a caption and two radio buttons, the first checked by default;
''' CheckedRadioBtn reports the choice as 0 or 2.
''' </summary>
Public Class レポート_検索行表示Ctl_職種
    'デザイナーでコンパイルエラーを屁られないための暫定措置
    Protected Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal 名称表示 As String, ByVal 名称内部 As String, ByVal コントロール名 As String)

        InitializeComponent()

        rbすべて.Text = "表示"
        Me.rbすべて.Visible = True
        Me.rbすべて.Enabled = True
        Me.rbすべて.Checked = True
        Me.rb非表示.Visible = True
        Me.rb非表示.Enabled = True
        Me.lbl名称.Text = 名称表示
        Me.名称 = 名称内部
        Me.Name = コントロール名

    End Sub
    Property 名称 As String
    Property CheckedRadioBtn As Integer
        '0=すべて
        '2=非表示
        Get
            If Me.rbすべて.Checked = True Then
                Return 0
            Else
                Return 2
            End If
        End Get
        Set(value As Integer)
            ' Any value other than 0, such as 1 or 2, selects rb非表示.
            If value = 0 Then
                Me.rbすべて.Checked = True
            Else
                Me.rb非表示.Checked = True
            End If
        End Set
    End Property
End Class
