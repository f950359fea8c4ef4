' A user-control row that groups seven multi-line text boxes, two plain period boxes and a heading
' combo box, and keeps them at one shared height. On load, each box gets a context menu keyed by
' its Tag (the period boxes are keyed by "期間"), the combo loads its data, and the row is sized.
' Every text change re-runs the sizing, then re-raises TextChanged. Clicks are re-raised as
' _MyClick, and _MySelected recolours the whole row.
Imports FCLib
Public Class My施設計画書_計画書2_行


    Public m更新キー As String = ""
    Public PK_計画書2 As Integer = 0

    '--------------------------------
    '--TextChangedイベント
    ' 動的にTextChangedイベントをつくるためのプロシージャ群
    ' 1)メンバーにイベントハンドラ追加
    Public Event TextChanged(ByVal sender As Object, _
                            ByVal e As System.EventArgs)
    ' 2)呼出しトリガの処理(グローバルなイベントパス) 
    Private Sub TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        ttb居宅_計画書2_課題.TextChanged, _
        ttb居宅_計画書2_短期目標.TextChanged, _
        ttb居宅_計画書2_長期目標.TextChanged, _
        txt長期_期間.TextChanged, _
        txt短期_期間.TextChanged, _
        ttb居宅_計画書2_頻度.TextChanged, _
        ttb居宅_計画書2_サービス内容.TextChanged, _
        ttb居宅_計画書2_サービス事業所.TextChanged, _
        ttb居宅_計画書2_期間.TextChanged, _
        cmb課題見出し._MyTextChanged
        '引き上げイベントを発生させる
        GetMaxBox()
        ' GetMaxBox runs first, so listeners see the row already resized. The inner control is
        ' passed on as sender, while _MyClick passes Me.
        RaiseEvent TextChanged(sender, e) '必要な引数をセットする
    End Sub
    '--------------------------------
    '--Clickイベント
    ' 動的にClickイベントをつくるためのプロシージャ群

    ' 1)メンバーにイベントハンドラ追加
    Public Event _MyClick(ByVal sender As Object,
                            ByVal e As System.EventArgs)
    ' 2)呼出しトリガの処理(グローバルなイベントパス) 

    Private Sub TextBox_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        ttb居宅_計画書2_課題.Click, _
        ttb居宅_計画書2_短期目標.Click, _
        ttb居宅_計画書2_長期目標.Click, _
        ttb居宅_計画書2_サービス事業所.Click, _
        txt長期_期間.Click, _
        txt短期_期間.Click, _
        ttb居宅_計画書2_頻度.Click, _
        ttb居宅_計画書2_サービス内容.Click, _
        ttb居宅_計画書2_期間.Click, _
        cmb課題見出し.Click

        '呼び出し元に制御を戻す時の処理

        '引き上げイベントを発生させる
        RaiseEvent _MyClick(Me, e) '必要な引数をセットする
    End Sub

    '---------------------------
    '選択状態、プロパティの利用と背景色の変更も同時に行なう
    Private mSelected As Boolean = False
    ''' <summary>
    ''' The getter only returns the flag. Only the setter repaints: AliceBlue when selected, White
    ''' otherwise.
    ''' </summary>
    Public Property _MySelected() As Boolean
        Get
            Return mSelected
        End Get
        Set(ByVal value As Boolean)
            ' The combo box is left out of this TextBox array because its inner control is
            ' ComboBox1, so it is recoloured separately.
            Dim arr As TextBox() =
            {
            Me.ttb居宅_計画書2_課題.TextBox1,
            Me.ttb居宅_計画書2_長期目標.TextBox1,
            Me.ttb居宅_計画書2_短期目標.TextBox1,
            Me.txt長期_期間,
            Me.txt短期_期間,
            Me.ttb居宅_計画書2_サービス内容.TextBox1,
            Me.ttb居宅_計画書2_サービス事業所.TextBox1,
            Me.ttb居宅_計画書2_頻度.TextBox1,
            Me.ttb居宅_計画書2_期間.TextBox1
            }

            mSelected = value
            If mSelected Then
                For Each item As TextBox In arr
                    item.BackColor = Color.AliceBlue
                Next
                Me.cmb課題見出し.ComboBox1.BackColor = Color.AliceBlue
            Else
                For Each item As TextBox In arr
                    item.BackColor = Color.White
                Next
                Me.cmb課題見出し.ComboBox1.BackColor = Color.White
            End If
        End Set
    End Property
    Private MaxGyo As Integer

    Private Sub TransTextBox2_Sizehanged(sender As Object, e As EventArgs) Handles ttb居宅_計画書2_長期目標.SizeChanged
        ' Keeps the long-term period box directly under its goal box whenever that box's height
        ' changes. The short-term pair below works the same way.
        txt長期_期間.Top = ttb居宅_計画書2_長期目標.Top + ttb居宅_計画書2_長期目標.Height
    End Sub
    Private Sub TransTextBox3_Sizehanged(sender As Object, e As EventArgs) Handles ttb居宅_計画書2_短期目標.SizeChanged
        txt短期_期間.Top = ttb居宅_計画書2_短期目標.Top + ttb居宅_計画書2_短期目標.Height
    End Sub
    Private Sub TransTextGroup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim arr As TransTextbox() = {
            Me.ttb居宅_計画書2_課題,
            Me.ttb居宅_計画書2_長期目標,
            Me.ttb居宅_計画書2_短期目標,
            Me.ttb居宅_計画書2_サービス内容,
            Me.ttb居宅_計画書2_サービス事業所,
            Me.ttb居宅_計画書2_頻度,
            Me.ttb居宅_計画書2_期間
            }
        Dim temp() As String
        For Each ttb As TransTextbox In arr
            ' Only the first comma-separated field of the Tag is used, as the column key for the
            ' menu.
            temp = Split(ttb.Tag, ",")
            ttb.TextBox1.ContextMenuStrip =
                New cMyContextMenu(mAdo.TBL_KEIKAKUSYO_2, temp(0), "", "", Nothing, Nothing)
        Next

        Me.txt長期_期間.ContextMenuStrip = New cMyContextMenu(mAdo.TBL_KEIKAKUSYO_2, "期間", "", "", Nothing, Nothing)
        Me.txt短期_期間.ContextMenuStrip = New cMyContextMenu(mAdo.TBL_KEIKAKUSYO_2, "期間", "", "", Nothing, Nothing)

        Me.cmb課題見出し._Myデータ読込み("")
        ' Sizing runs after the combo loads, so the row starts at its computed height.
        GetMaxBox()
    End Sub
    Private Sub GetMaxBox()
        Dim arr As New List(Of TransTextbox)
        ' n(7) is never set and stays 0. Since aa starts at 0, it never changes the maximum.
        Dim n(7) As Integer
        n(0) = Me.ttb居宅_計画書2_課題.入力行数 + 2
        ' The goal boxes get 3 extra lines to leave room for their period box. For example, 8 goal
        ' lines count as 11. If 11 is the maximum, the goal boxes are capped at 8 and the others
        ' at 11.
        n(1) = Me.ttb居宅_計画書2_長期目標.入力行数 + 3
        n(2) = Me.ttb居宅_計画書2_短期目標.入力行数 + 3
        n(3) = Me.ttb居宅_計画書2_サービス内容.入力行数
        n(4) = Me.ttb居宅_計画書2_サービス事業所.入力行数
        n(5) = Me.ttb居宅_計画書2_頻度.入力行数
        n(6) = Me.ttb居宅_計画書2_期間.入力行数

        Dim aa = 0
        For Each k As Integer In n
            If k > aa Then aa = k
        Next

        ' There is a floor of 9 lines, so the goal boxes are never allowed fewer than 6.
        If aa < 9 Then aa = 9


        Me.ttb居宅_計画書2_課題.グループ最大行数 = aa
        Me.ttb居宅_計画書2_長期目標.グループ最大行数 = aa - 3
        Me.ttb居宅_計画書2_短期目標.グループ最大行数 = aa - 3
        Me.ttb居宅_計画書2_サービス内容.グループ最大行数 = aa
        Me.ttb居宅_計画書2_サービス事業所.グループ最大行数 = aa
        Me.ttb居宅_計画書2_頻度.グループ最大行数 = aa
        Me.ttb居宅_計画書2_期間.グループ最大行数 = aa

        ' Row height is font height times lines. For example, 15 × 9 gives 135.
        Me.Height = ttb居宅_計画書2_課題.fontHeight * aa

        Me.ttb居宅_計画書2_課題.ChangeHeight()
        Me.ttb居宅_計画書2_長期目標.ChangeHeight()
        Me.ttb居宅_計画書2_短期目標.ChangeHeight()
        Me.ttb居宅_計画書2_サービス内容.ChangeHeight()
        Me.ttb居宅_計画書2_サービス事業所.ChangeHeight()
        Me.ttb居宅_計画書2_頻度.ChangeHeight()
        Me.ttb居宅_計画書2_期間.ChangeHeight()

        ' The period boxes fill the space left under their goal boxes. This must follow
        ' ChangeHeight, which sets those goal heights.
        Me.txt長期_期間.Height = Me.Height - Me.ttb居宅_計画書2_長期目標.Height
        Me.txt短期_期間.Height = Me.Height - Me.ttb居宅_計画書2_短期目標.Height
    End Sub

End Class
