' Shows one follow-up comment record and edits it. Data2Screen reads データ_コメント, which must be
' assigned first, and sets up the labels, writer combo, text and images according to the follow-up
' setting found by its key. Screen2Data writes the text, writer and image info back using the same
' setting. The control's height follows the text box, plus the photo panel when it is shown, and
' clicking the displayed image toggles that panel. Edits, double clicks and confirmed deletes
' reach the container as this control's own events.
Option Explicit On
Option Strict On
Public Class My改善報告_コメント
    Public データ_コメント As cデータ_改善報告_フォロー
    Public Event _MyDoubleClick(sender As My改善報告_コメント, 更新キー As String)

    Public Event SizeChanged(sender As Object, e As System.EventArgs)

    ''' <summary>
    ''' Keeps the panel 5 px under the text box and recomputes height from the current Is写真表示, so
    ''' the shown or hidden state survives text growth. Example: top 20, height 100, panel 150 gives
    ''' panel top 125 and height 280 when shown, 125 when hidden.
    ''' </summary>
    Private Sub txt内容_SizeChanged(sender As Object, e As EventArgs) Handles txt内容.SizeChanged
        Pnl写真.Top = txt内容.Top + txt内容.Height + 5
        If Is写真表示 = True Then
            Me.Height = txt内容.Top + txt内容.Height + 5 + Pnl写真.Height + 5
        Else
            Me.Height = txt内容.Top + txt内容.Height + 5
        End If
        RaiseEvent SizeChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Reads データ_コメント.更新キー, so the record must be assigned before any double click.
    ''' </summary>
    Private Sub My改善報告_コメント_DoubleClick(sender As Object, e As EventArgs) Handles lbl項目名.DoubleClick, txt内容.DoubleClick, Me.DoubleClick
        RaiseEvent _MyDoubleClick(Me, データ_コメント.更新キー)
    End Sub


    Private Sub My改善報告_コメント_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Routes the image controls' TextChanged to the same handler, so image edits surface as
        ' this control's TextChanged like text edits.
        Dim Img() As MyImage = {MyImage1, MyImage2, MyImage3, MyImage4, MyImage5, MyImage表示}

        For Each I As MyImage In Img
            AddHandler I.TextChanged, AddressOf txt内容_TextChanged
        Next
    End Sub

    Private Sub My改善報告_コメント_MouseHover(sender As Object, e As EventArgs) Handles txt内容.MouseHover, Me.MouseHover
        _Selected = True
    End Sub

    Private Sub My改善報告_コメント_MouseLeave(sender As Object, e As EventArgs) Handles txt内容.MouseLeave, Me.MouseLeave
        _Selected = False


    End Sub
    Private _seletected_value As Boolean = False
    ''' <summary>
    ''' Hover and leave on the text box or the control itself set this, and the setter reflects it
    ''' in the back color.
    ''' </summary>
    Public Property _Selected() As Boolean
        Get
            Return _seletected_value
        End Get
        Set(value As Boolean)
            _seletected_value = value
            If value = True Then
                Me.BackColor = System.Drawing.Color.AliceBlue

            Else
                Me.BackColor = System.Drawing.Color.WhiteSmoke

            End If
        End Set
    End Property
    ''' <summary>
    ''' With no matching setting, or a setting that is not multiple, only 画像情報1 is written, from the
    ''' displayed image. Multiple mode fills all five from MyImage1 to MyImage5 instead.
    ''' </summary>
    Public Sub Screen2Data(ByRef vd As cデータ_改善報告_フォロー)
        vd.内容 = txt内容.TextBox1.Text

        vd.記入者 = cmbScreen2Data(MyCombo記入者)
        Dim r As cデータ_改善報告_フォロー設定 = Get改善報告_フォロー設定(vd.FK_フォロー設定Key)
        If r Is Nothing Then
            vd.画像情報1 = MyImage表示._Screen2Data
        Else
            If r.写真設定 = m改善報告_写真設定_複数 Then
                vd.画像情報1 = MyImage1._Screen2Data
                vd.画像情報2 = MyImage2._Screen2Data
                vd.画像情報3 = MyImage3._Screen2Data
                vd.画像情報4 = MyImage4._Screen2Data
                vd.画像情報5 = MyImage5._Screen2Data
            Else
                vd.画像情報1 = MyImage表示._Screen2Data
            End If
        End If



    End Sub
    Public Sub Data2Screen()
        ' 事故,ヒヤリハット,苦情,提案,予防 
        Dim r As cデータ_改善報告_フォロー設定 = Get改善報告_フォロー設定(データ_コメント.FK_フォロー設定Key)

        ' Every label starts disabled and three start hidden, so each branch below only turns on
        ' what it needs.
        For Each a In {lbl事故, lblヒヤリ, lbl苦情, lbl提案, lbl予防}
            a.Enabled = False

        Next
        lbl苦情.Visible = False
        lbl提案.Visible = False
        lbl予防.Visible = False

        MyCombo記入者._InitCombo(Nothing)
        ' Without a setting, only the 事故 label shows, relabelled, the delete button and writer
        ' combo stay, the image accepts drops and a click on it toggles the panel.
        If r Is Nothing Then
            lbl項目名.Text = ""
            cmbData2Screen(MyCombo記入者, データ_コメント.記入者)
            For Each L As Label In {lbl事故, lblヒヤリ, lbl苦情, lbl提案, lbl予防}
                L.Visible = False
            Next
            lbl事故.Enabled = True
            lbl事故.Visible = True
            lbl事故.Text = "フォロー"
            MyImage表示._Data2Screen(データ_コメント.画像情報1)
            MyImage表示.AllowDrop = True
            If MyImage表示._MyOrgImage Is Nothing Then
                SetImage表示(MyImage表示.PictureBox1, "写真なし")
            End If
            ' Removed first, so a second Data2Screen leaves one handler and a click toggles once.
            RemoveHandler MyImage表示.Click, AddressOf MyImage表示_Click
            AddHandler MyImage表示.Click, AddressOf MyImage表示_Click
        Else
            ' With a setting, delete and writer are hidden, and each label is enabled only when
            ' its flag string is non-empty.
            btn削除.Visible = False
            lbl項目名.Text = r.項目名
            lbl記入者_タイトル.Visible = False
            MyCombo記入者.Visible = False
            If r.Is事故 <> "" Then lbl事故.Enabled = True
            If r.Isヒヤリハット <> "" Then lblヒヤリ.Enabled = True
            If r.Is苦情 <> "" Then lbl苦情.Enabled = True
            If r.Is提案 <> "" Then lbl提案.Enabled = True
            If r.Is予防 <> "" Then lbl予防.Enabled = True

            If r.写真設定 = m改善報告_写真設定_複数 Then
                ' Same remove-then-add pattern, but on the picture box's MouseDown, and drops are
                ' refused in this mode.
                RemoveHandler MyImage表示.PictureBox1.MouseDown, AddressOf MyImage表示_Click
                AddHandler MyImage表示.PictureBox1.MouseDown, AddressOf MyImage表示_Click
                MyImage表示._Data2Screen(データ_コメント.画像情報1)
                MyImage表示.AllowDrop = False
                If MyImage表示._MyOrgImage Is Nothing Then
                    SetImage表示(MyImage表示.PictureBox1, "写真なし")
                End If

            ElseIf r.写真設定 = m改善報告_写真設定_一枚 Then
                MyImage表示._Data2Screen(データ_コメント.画像情報1)
                MyImage表示.AllowDrop = True
                If MyImage表示._MyOrgImage Is Nothing Then
                    SetImage表示(MyImage表示.PictureBox1, "写真なし")
                End If
            Else
                ' Any other photo setting hides the displayed image, so no toggle handler is
                ' attached.
                MyImage表示.Visible = False

            End If
            ToolTip1.SetToolTip(Me, r.説明)
        End If


        ' All five image slots load in every case, so Screen2Data in multiple mode reads back what
        ' was loaded.
        txt内容._MyText = データ_コメント.内容
        MyImage1._Data2Screen(データ_コメント.画像情報1)
        MyImage2._Data2Screen(データ_コメント.画像情報2)
        MyImage3._Data2Screen(データ_コメント.画像情報3)
        MyImage4._Data2Screen(データ_コメント.画像情報4)
        MyImage5._Data2Screen(データ_コメント.画像情報5)

    End Sub
    ''' <summary>
    ''' Swaps in a blank bitmap sized to the box, disposes the old image only after the swap, then
    ''' draws the text. A 200 px wide box puts the text at x 50, y 100.
    ''' </summary>
    Private Sub SetImage表示(PicBox As PictureBox, Str表示 As String)
        Dim old As Image = PicBox.Image
        PicBox.Image = New Bitmap(PicBox.Width, PicBox.Height)
        If old IsNot Nothing Then old.Dispose()
        Dim g As Graphics = Graphics.FromImage(PicBox.Image)
        Using ft = New Font("ＭＳ ゴシック", 10.0F)
        g.DrawString(Str表示, ft, Brushes.Black, CInt(PicBox.Width / 4), CInt(PicBox.Width / 2))
        End Using
        g.Dispose()
    End Sub

    Public Event TextChanged(sender As Object, e As System.EventArgs)

    ''' <summary>
    ''' Combo selection changes raise TextChanged too.
    ''' </summary>
    Private Sub txt内容_TextChanged(sender As Object, e As EventArgs) Handles txt内容.TextChanged, MyCombo記入者.SelectedIndexChanged

        RaiseEvent TextChanged(sender, e)
    End Sub
    Public Event _MyClick_削除ボタン(ByRef ctl As My改善報告_コメント)

    ''' <summary>
    ''' TextChanged is raised before the delete event so listeners see a data change before handling
    ''' removal.
    ''' </summary>
    Private Sub btn削除__MyClick(sender As Object, e As EventArgs) Handles btn削除._MyClick
        If MsgBox("削除しますか？", vbYesNo) = vbYes Then
            ' データ変更
            RaiseEvent TextChanged(sender, e)
            RaiseEvent _MyClick_削除ボタン(Me)
        End If
    End Sub

    Private Sub chk写真表示_CheckedChanged(sender As Object, e As EventArgs)
        RaiseEvent TextChanged(sender, e)
        RaiseEvent SizeChanged(sender, e)

    End Sub
    Private Sub MyImage表示_Click(sender As Object, e As EventArgs)
        ' Passes the current state, which Change写真表示 then flips.
        Change写真表示(Is写真表示)
        RaiseEvent SizeChanged(sender, e)

    End Sub
    Private Is写真表示 As Boolean
    ''' <summary>
    ''' Is表示 is the current state, and the opposite is applied using the same height formula as the
    ''' text box resize handler.
    ''' </summary>
    Sub Change写真表示(Is表示 As Boolean)
        If Is表示 Then
            ' 表示なら消す
            Is写真表示 = False
            Me.Height = txt内容.Top + txt内容.Height + 5
        Else
            ' 非表示なら表示
            Is写真表示 = True
            Me.Height = txt内容.Top + txt内容.Height + 5 + Pnl写真.Height + 5
        End If

    End Sub

    ''' <summary>
    ''' Starts collapsed to the text box, matching Is写真表示 defaulting to False.
    ''' </summary>
    Public Sub New()


        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Height = txt内容.Top + txt内容.Height + 5
    End Sub
    ''' <summary>
    ''' A picture dropped on the first slot also becomes the displayed image's original.
    ''' </summary>
    Private Sub MyImage1_DragDrop(sender As Object, e As DragEventArgs) Handles MyImage1.DragDrop
        '' offset計算不要 
        MyImage表示._MyOrgImage = MyImage1._MyOrgImage

    End Sub

End Class
