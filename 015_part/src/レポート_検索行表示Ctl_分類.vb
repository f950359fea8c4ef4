''' <summary>
''' A user control with a label and up to three radio buttons (すべて, メモあり, 非表示), whose selection is
''' read and written as 0, 1 or 2 through CheckedRadioBtn. The public constructor shows or hides
''' each button by its flag, then sets the label, the internal 名称, the starting selection and the
''' control name.
''' </summary>
Public Class レポート_検索行表示Ctl_分類
    'デザイナーでコンパイルエラーを屁られないための暫定措置
    Protected Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal flg1 As Integer, ByVal flg2 As Integer, ByVal flg3 As Integer, Optional ByVal 名称表示 As String = "", Optional ByVal 名称内部 As String = "", Optional ByVal チェック位置 As Integer = -1, Optional ByVal コントロール名 As String = "")

        InitializeComponent()

        '表示切替
        If flg1 = 1 Then
            ' Only a flag of exactly 1 shows and enables the button; any other value, such as 2,
            ' hides and disables it.
            Me.rbすべて.Visible = True
            Me.rbすべて.Enabled = True
        Else
            Me.rbすべて.Visible = False
            Me.rbすべて.Enabled = False
        End If

        If flg2 = 1 Then
            Me.rbメモあり.Visible = True
            Me.rbメモあり.Enabled = True
        Else
            Me.rbメモあり.Visible = False
            Me.rbメモあり.Enabled = False
        End If

        If flg3 = 1 Then
            Me.rb非表示.Visible = True
            Me.rb非表示.Enabled = True
        Else
            Me.rb非表示.Visible = False
            Me.rb非表示.Enabled = False
        End If

        Me.lbl名称.Text = 名称表示
        ' 名称 is kept apart from the label text, so the shown and internal names can differ.
        Me.名称 = 名称内部
        ' Runs after the visibility steps. With flg3 = 0 and the default -1, すべて is checked instead of 非表示.
        If flg3 <> 1 AndAlso チェック位置 = -1 Then
            チェック位置 = 0
        End If
        ' A hidden button can still be checked here: with flg2 = 0 and チェック位置 = 1, the invisible
        ' メモあり becomes the selection.
        Me.CheckedRadioBtn = チェック位置
        Me.Name = コントロール名
    End Sub

    Property 名称 As String
    ''' <summary>
    ''' Set treats any value other than 0 or 1, including -1, as 2.
    ''' </summary>
    Property CheckedRadioBtn As Integer
        '0=すべて
        '1=メモあり
        '2=非表示
        Get
            If Me.rbすべて.Checked = True Then
                Return 0
            ElseIf Me.rbメモあり.Checked = True Then
                Return 1
            Else
                ' If neither of the first two buttons is checked, 2 is returned, even when 非表示 is
                ' not checked either.
                Return 2
            End If
        End Get
        Set(value As Integer)
            If value = 0 Then
                Me.rbすべて.Checked = True
            ElseIf value = 1 Then
                Me.rbメモあり.Checked = True
            Else
                Me.rb非表示.Checked = True
            End If
        End Set
    End Property
End Class
