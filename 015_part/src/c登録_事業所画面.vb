Imports FCLib

''' <summary>
''' The office registration screen: one row of M_登録情報_サービス事業者 bound to the form's tagged controls, picked
''' in the side office list by its PK_サービス事業者 (Selected事業所Key); the services it offers are the rows of the
''' service list (one copy of the form's first row for each service type), each with the office's name for it.
''' </summary>
Public Class c登録_事業所画面
    Inherits c画面_基本
    Public Const DB_TBL_NAME As String = "M_登録情報_サービス事業者"
    Private WithEvents クライアントForm As f登録_事業所画面
    Private mData As cデータ_登録_事業所
    ' The service list's rows: the type, its check box and its name box.
    Private ReadOnly mサービス行 As New List(Of Tuple(Of Integer, CheckBox, TextBox))

    Public Sub New()
        クライアントForm = New f登録_事業所画面
        初期処理前_コントロール非表示()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_登録_事業所(CreateControlList(), DB_TBL_NAME)
        makeサービス種類リスト()
    End Sub

    ''' <summary>
    ''' One row a service type of the table, made after the form's first row (its check box names the type).
    ''' </summary>
    Private Sub makeサービス種類リスト()
        With クライアントForm
            .scrlサービス種類リスト.Visible = False
            .cmbレベル1.Visible = False
            .Panel14.AutoScroll = True
            Dim y As Integer = .chkサービス1.Top
            Dim h As Integer = .txtサービス種類別事業所名1.Height + 3
            For Each 列 As String In cCashJigyosyo.種類列
                Dim chk As New CheckBox With {.Text = Mid(列, 3, 2) & " " & Mid(列, 6), .Left = クライアントForm.chkサービス1.Left, .Top = y,
                                              .Width = クライアントForm.txtサービス種類別事業所名1.Left - クライアントForm.chkサービス1.Left, .Height = h - 3}
                Dim txt As New TextBox With {.Left = クライアントForm.txtサービス種類別事業所名1.Left, .Top = y, .Width = クライアントForm.txtサービス種類別事業所名1.Width}
                AddHandler chk.CheckedChanged, AddressOf Me.Event_値変更
                AddHandler txt.TextChanged, AddressOf Me.Event_値変更
                .Panel14.Controls.Add(chk)
                .Panel14.Controls.Add(txt)
                chk.BringToFront()
                txt.BringToFront()
                mサービス行.Add(Tuple.Create(CInt(Mid(列, 3, 2)), chk, txt))
                y += h
            Next
            .chkサービス1.Visible = False
            .lblサービス名1.Visible = False
            .txtサービス種類別事業所名1.Visible = False
        End With
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        mData.LoadData("", String.Format("[PK_サービス事業者] = '{0}'", Replace(mFirstCare_共通情報.Selected事業所Key, "'", "''")), "")
        InvokeData2Screen()
        初期処理前_コントロール全表示()
        初期状態_コントロール全有効化(mFirstCare_共通情報.Selected事業所Key <> "")
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overrides ReadOnly Property Is新規作成時の複写あり As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.事業所情報リスト
    End Function

    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As EventArgs)
        If クライアントForm Is Nothing Then
        ElseIf クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        For Each r In mサービス行
            Dim 名称 As String = ""
            mData.種類別名称.TryGetValue(r.Item1, 名称)
            r.Item2.Checked = mData(r.Item1)
            r.Item3.Text = 名称
        Next
        ' The number is the key's first part: it is entered for a new office only.
        クライアントForm.txt事業所番号.Enabled = mData.PK_サービス事業者 = ""
        IsUpdate = False
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        InvokeScreen2Data = MyBase.InvokeScreen2Data()
        For Each r In mサービス行
            mData(r.Item1) = r.Item2.Checked
            mData.種類別名称(r.Item1) = r.Item3.Text
        Next
    End Function

    ''' <summary>
    ''' The number (ten digits) and the name are needed; the number is checked in screen order first.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            If .事業所番号 = "" OrElse Not fc.s文字関係.Is数値(.事業所番号, True, True) OrElse Len(.事業所番号) <> 10 Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "事業所番号(10桁)")
                クライアントForm.txt事業所番号.Focus()
                Return False
            ElseIf .名称 = "" Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "名称")
                クライアントForm.txt名称.Focus()
                Return False
            End If
        End With
        Return True
    End Function

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        InvokeSaveData = MyBase.InvokeSaveData(isNew)
        If InvokeSaveData Then mFirstCare_共通情報.Selected事業所Key = mData.PK_サービス事業者
    End Function
    Public Overrides Sub bc保存成功()
        クライアントForm_Myプログラム開始()
    End Sub

    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()
        For Each r In mサービス行
            r.Item2.Checked = False
            r.Item3.Text = ""
        Next
        クライアントForm.txt事業所番号.Enabled = True
        Notifyカテゴリ別共通リスト_非選択状態()
    End Function
    Public Overrides Function InvokeDeleteData() As Boolean
        InvokeDeleteData = MyBase.InvokeDeleteData()
        If InvokeDeleteData Then m事業所リスト.UnSelectJigyosyoList()
    End Function

    ''' <summary>The side list gives the office's PK_サービス事業者; "" (a new row) loads nothing.</summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_サービス事業者 As String)
        If PK_サービス事業者 = "" Then Exit Sub
        mFirstCare_共通情報.Selected事業所Key = PK_サービス事業者
        クライアントForm_Myプログラム開始()
    End Sub
End Class
