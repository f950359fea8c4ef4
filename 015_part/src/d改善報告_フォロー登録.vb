''' <summary>
''' Dialog for entering or editing one follow-up comment, exchanging data with the caller through
''' shared fields. Load reads those fields into the controls, hiding the writer or delete controls
''' depending on 設定Key and 更新キー. OK writes the text and writer back. Delete records 更新キー in
''' List削除コメント and sets Is削除. Both buttons return DialogResult.OK, so callers check Is削除 afterwards.
''' </summary>
Public Class d改善報告_フォロー登録

    Public Shared Is削除 As Boolean = False
    Public Shared List削除コメント As List(Of String) = New List(Of String)

    Public Shared フォローKey As Integer
    Public Shared 設定Key As Integer
    Public Shared 更新キー As String
    Public Shared 内容 As String
    Public Shared 記入者 As String
    Public Shared 画像情報 As String

    ''' <summary>
    ''' Every shared field is reset here, so callers must assign the input fields after constructing
    ''' the form and before showing it.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        フォローKey = 0
        設定Key = 0
        更新キー = ""
        内容 = ""
        記入者 = ""
        画像情報 = ""
        List削除コメント = New List(Of String)
        Is削除 = False

    End Sub

    '**********************************************************
    ' 機能：ＯＫボタン押下時の処理
    ' 返り：なし
    ' 引数：sender (Object) - このボタンのオブジェクト
    '       e (EventArgs)   - このイベントに添付する追加情報
    ' 機能説明: 処理条件を満たした場合に選択データを返す
    '**********************************************************
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        内容 = TextBox1.Text
        記入者 = m改善報告.cmbScreen2Data(Me.ComboBox1)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub d改善報告_コメント登録_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        MakeCombo報告者(ComboBox1)
        Dim data_フォロー設定 As cデータ_改善報告_フォロー設定 = Get改善報告_フォロー設定(設定Key)

        If 更新キー = "" Then
            btn削除.Visible = False
        End If

        If data_フォロー設定 Is Nothing Then
            lbl項目_タイトル.Visible = False
            lbl項目名.Visible = False
        Else
            lbl項目名.Text = data_フォロー設定.項目名
            lbl記入者_タイトル.Visible = False
            ComboBox1.Visible = False
            btn削除.Visible = False
        End If

        TextBox1.Text = 内容

        cmbData2Screen(ComboBox1, 記入者)


    End Sub

    Private Sub btn削除_Click(sender As Object, e As EventArgs) Handles btn削除.Click
        List削除コメント.Add(更新キー)
        Is削除 = True
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
