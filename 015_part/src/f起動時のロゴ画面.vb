''' <summary>
''' Splash form that shows a "starting up" label until other parts of the program signal that it
''' should go away. Loading the form starts a one-second timer, and each tick first checks three
''' shared flags: login dialog shown, double launch detected, or splash dismissal. If any flag is
''' set, the form closes. Otherwise the tick advances mTimerCnt to animate the label, and the
''' picture box paints its own gray border.
''' </summary>
Public NotInheritable Class f起動時のロゴ画面
    Private is初回チェック済み As Boolean = False
    ''' <summary>
    ''' Animation step, cycling 0, 1, 2, then back to 0; one step per tick.
    ''' </summary>
    Private mTimerCnt As Integer = 0

    Private Sub fTOP画面_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True   ' 以下のイベントを生成する
        Timer1.Interval = 1000  ' イベント発生間隔をミリ秒単位で設定

        Label1.ForeColor = Color.FromArgb(&HC0, &HC0, &HC0)
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        Dim canvas As Graphics = e.Graphics
        Dim pen As Pen
        Dim rect As Rectangle

        With rect
            .X = 0
            .Y = 0
            ' DrawRectangle covers Width+1 by Height+1 pixels, so subtracting 1 keeps the right
            ' and bottom edges visible.
            .Width = PictureBox1.Width - 1
            .Height = PictureBox1.Height - 1
        End With

        pen = New Pen(Color.FromArgb(&HC0, &HC0, &HC0))

        canvas.DrawRectangle(pen, rect) 'PictureBox1枠
        ' A new pen is made on every paint, so it is released here each time.
        pen.Dispose()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' ログインダイアログの表示が行われていれば、自身を閉じる。
        If fc_.__Isログインダイアログ表示済み Then
            Me.Close()
            ' Return skips the label update on a form that is already closing.
            Return
        End If

        ' 二重起動の検知をされていれば以降の処理は中止してアクションへ
        If fc_.Is二重起動を検知 Then
            Timer1.Enabled = False   ' 自身を起動しないように
            Me.Close()               ' 自身を閉じる
            Return
        End If

        If FCLib.fc.Isスプラッシュスクリーン消去 Then
            ' スプラッシュ画面最前面表示
            '２重起動してる場合は、終了処理後、
            'Messege BOX表示中のまま処理続行する弊害を回避する
            Timer1.Enabled = False   ' 自身を起動しないように
            Me.Close()               ' 自身を閉じる
            Return
        End If

        ' Each branch sets the text and gray shade for the current step, so the dots change 3, 1,
        ' 2 and repeat every three seconds.
        If mTimerCnt = 0 Then
            Label1.ForeColor = Color.FromArgb(&HA0, &HA0, &HA0)
            Label1.Text = "起動中です..."
            mTimerCnt = mTimerCnt + 1
        ElseIf mTimerCnt = 1 Then
            Label1.ForeColor = Color.FromArgb(&HC0, &HC0, &HC0)
            Label1.Text = "起動中です."
            mTimerCnt = mTimerCnt + 1
        Else
            Label1.ForeColor = Color.FromArgb(&HAA, &HAA, &HAA)
            Label1.Text = "起動中です.."
            mTimerCnt = 0
        End If


    End Sub
End Class
