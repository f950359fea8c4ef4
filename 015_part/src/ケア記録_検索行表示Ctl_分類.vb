''' <summary>
''' Builds one row of a care-record search filter from designer-made controls, showing the rbすべて,
''' rbメモあり and rb非表示 radio buttons only when the matching flag is 1 and hiding and disabling them
''' otherwise. The constructor then sets the row's label, its internal 名称 and its Name, and applies
''' the starting choice through CheckedRadioBtn. CheckedRadioBtn turns the checked button into a
''' code: 0, 1 or 2.
''' </summary>
Public Class ケア記録_検索行表示Ctl_分類
    Protected Sub New()

        ' デザイナーでこの呼び出しが必要です。
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' 行の表示内容を変える。
    ''' </summary>
    ''' <param name="hasすべて">「すべて」を付けるならば1を指定する</param>
    ''' <param name="hasメモあり">「メモあり」を付けるならば1を指定する</param>
    ''' <param name="チェック位置">「なし：-1,すべて:0,「メモあり」:1</param>
    Public Sub New(ByVal hasすべて As Integer, ByVal hasメモあり As Integer, ByVal has表示 As Integer, Optional ByVal 名称表示 As String = "", Optional 名称内部 As String = "", Optional ByVal チェック位置 As Integer = -1, Optional コントロール名 As String = "")
        ' デザイナーでこの呼び出しが必要です。
        InitializeComponent()

        ''「すべて」を表示するならば・・・
        If hasすべて = 1 Then
            Me.rbすべて.visible = True
            rbすべて.enabled = True
        Else
            Me.rbすべて.visible = False
            Me.rbすべて.enabled = False
        End If
        ''「メモあり」を表示するならば・・・
        If hasメモあり = 1 Then
            Me.rbメモあり.visible = True
            rbメモあり.enabled = True
        Else
            Me.rbメモあり.visible = False
            rbメモあり.enabled = False
        End If

        '「表示」を表示するならば
        If has表示 = 1 Then
            Me.rb非表示.visible = True
            rb非表示.enabled = True
        Else
            Me.rb非表示.visible = False
            rb非表示.enabled = False
        End If
        Me.lbl名称.Text = 名称表示
        Me.名称 = 名称内部
        ' Any value other than 0 or 1, including the default -1, checks rb非表示, even when has表示 is
        ' not 1 and that button stays hidden.
        Me.CheckedRadioBtn = チェック位置
        Me.Name = コントロール名

    End Sub

    Public Property 名称 As String

    Public Property CheckedRadioBtn As Integer
        Get
            ' Only the first two buttons are tested, so 2 comes back whenever neither is checked;
            ' a row built with -1 reads back as 2.
            If rbすべて.Checked = True Then
                CheckedRadioBtn = 0
            ElseIf rbメモあり.Checked = True Then
                CheckedRadioBtn = 1
            Else
                CheckedRadioBtn = 2
            End If
        End Get
        Set(ByVal val As Integer)
            If val = 0 Then
                rbすべて.Checked = True
            ElseIf val = 1 Then
                rbメモあり.Checked = True
            Else
                rb非表示.Checked = True
            End If
        End Set
    End Property

    Public Property メモありキャプション As String
        Get
            Return rbメモあり.Text
        End Get
        Set(ByVal value As String)
            Me.rbメモあり.Text = value
        End Set
    End Property
End Class
