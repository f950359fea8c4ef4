''' <summary>
''' A modal dialog that asks whether to keep or recreate the ancillary and residence services, and
''' can also ask for one of two additions that may not be calculated together. The caller sets the
''' public Is flags before showing it. Load uses those flags to pick the default radio button, then
''' passes the constructor's stored values to PrepareIfNeeded to decide whether the addition group
''' appears. OK stays open while that visible group has no selection, and the caller reads the
''' choice through the read-only property afterwards.
''' </summary>
Public Class d付帯サービスと居住サービスの再作成

    '新規作成のため強制で再作成をデフォルトとする
    Public Is新規作成のため強制で再作成をデフォルトとする As Boolean
    Public Is既存の付帯サービスあり As Boolean
    Public Is既存の居住サービスあり As Boolean
    Public m居住サービス_文言 As String = "・居住サービス"

    Private m利用者プロパティ As c利用者_プロパティ
    Private m請求計算情報 As cV4_請求_利用者情報
    Private mDefault継続支援加算Orサービス提供体制強化加算 As Integer

    Public Property 継続支援加算Orサービス提供体制強化加算Visible As Boolean
    ''' <summary>
    ''' Read live from the list control, so it holds a chosen value only after OK has passed its
    ''' check.
    ''' </summary>
    Public ReadOnly Property 継続支援加算Orサービス提供体制強化加算 As Integer
        Get
            Return Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化.SelectedValue
        End Get
    End Property

    ''' <summary>
    ''' These values are only stored here, and Load reads them later when the form is shown.
    ''' </summary>
    Public Sub New(ByVal i利用者プロパティ As c利用者_プロパティ,
                   ByVal i請求計算情報 As cV4_請求_利用者情報,
                   ByVal iDefault継続支援加算Orサービス提供体制強化加算 As Integer)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        m利用者プロパティ = i利用者プロパティ
        m請求計算情報 = i請求計算情報
        mDefault継続支援加算Orサービス提供体制強化加算 = iDefault継続支援加算Orサービス提供体制強化加算
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The check runs only while the group is visible, so a hidden group lets OK close with no
        ' selection.
        If Me.grp同時算定不可.Visible = True Then
            If FCLib.mAdo.isNullInt(Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化.SelectedValue) Then
                MsgBox(String.Format("「{0}／サービス提供体制強化加算」が選択されていません。", ServiceCodeManager.Get継続支援加算名称()))
                Exit Sub
            End If
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub d付帯サービスと居住サービスの再作成_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Me.Is新規作成のため強制で再作成をデフォルトとする = True Then
            Me.RadioButton2.Checked = True
        Else
            Me.RadioButton1.Checked = True '初期は質問に対し、継続なので変更しない
            ' When neither existing service is present there is nothing to keep, so keeping is
            ' disabled and recreating is forced.
            If Me.Is既存の居住サービスあり = False Then
                If Me.Is既存の付帯サービスあり = False Then
                    '共に存在しない場合
                    Me.RadioButton1.Enabled = False '変更しない不可
                    Me.RadioButton2.Checked = True '再作成を選択
                End If
            End If
        End If
        Me.継続支援加算Orサービス提供体制強化加算Visible = False
        If Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化.PrepareIfNeeded(Me.m利用者プロパティ, Me.m請求計算情報, Me.mDefault継続支援加算Orサービス提供体制強化加算) Then
            ' The group is asked for only when PrepareIfNeeded returns True and the caller passed
            ' no default.
            If FCLib.mAdo.isNullInt(Me.mDefault継続支援加算Orサービス提供体制強化加算) Then
                Me.継続支援加算Orサービス提供体制強化加算Visible = True
            End If
        End If
        If Me.継続支援加算Orサービス提供体制強化加算Visible Then
            Me.grp同時算定不可.Visible = True
        Else
            Me.grp同時算定不可.Visible = False
            ' The form shrinks by the hidden group's height so that no blank gap is left.
            Me.Height -= Me.grp同時算定不可.Height
        End If
        Me.grp同時算定不可.Text = String.Format("同時算定不可の加算（{0}実績のみ）", fc_.Get入所Or入居())
    End Sub

End Class
