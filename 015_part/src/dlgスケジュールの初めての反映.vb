''' <summary>
''' Modal dialog that collects options before a schedule is first reflected; the caller sets the
''' public fields before showing it. On load, the checkbox appears only in plan mode, and Label1's
''' format gets the target month in Japanese era form plus "予定" in actual mode or "実績" otherwise.
''' The exclusive-addition group appears only when PrepareIfNeeded returns True for the given user
''' and billing data. While it is visible, OK refuses to close until a value other than
''' Integer.MinValue, meaning nothing chosen, is selected.
''' </summary>
Public Class dlgスケジュールの初めての反映
    Public 予定または実績 As FCLib.en.プランまたは実績
    Public 対象年月YYYYMM_Int As Integer
    Public Is予定を新規に作成する As Boolean
    Public 部屋情報内訳 As String
    Public 利用者プロパティ As c利用者_プロパティ
    Public 請求計算情報 As cV4_請求_利用者情報

    Public ReadOnly Property 継続支援加算Orサービス提供体制強化加算() As Integer
        Get
            Return Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化.SelectedValue
        End Get
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If (grp同時算定不可.Visible = True) Then
            If Me.継続支援加算Orサービス提供体制強化加算 = Integer.MinValue Then
                MsgBox(String.Format("「{0}」が選択されていません。", grp同時算定不可.Text))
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

    Private Sub dlgスケジュールの初めての反映_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CheckBox1.Visible = 予定または実績 = FCLib.en.プランまたは実績.プラン

        Me.CheckBox1.Checked = Me.Is予定を新規に作成する
        Me.Label1.Text = String.Format(Me.Label1.Text,
                                       FCLib.fc.d日付関係.和暦YM(FCLib.fc.d日付関係.西暦YM_Int2Date月初(対象年月YYYYMM_Int), False),
                                       CStr(IIf(予定または実績 = FCLib.en.プランまたは実績.実績, "予定", "実績")))
        grp同時算定不可.Visible = Me.My同時算定不可加算_入居継続支援Orサービス提供体制強化.PrepareIfNeeded(利用者プロパティ, 請求計算情報, Integer.MinValue)
        If grp同時算定不可.Visible Then
            grp同時算定不可.Text &= String.Format("（{0}実績のみ）", fc_.Get入所Or入居())
        End If
    End Sub
End Class
