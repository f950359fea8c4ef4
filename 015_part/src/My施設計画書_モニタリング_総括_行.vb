' Shows one monitoring evaluation record as a row of labels and then sizes the row to fit its
' longest text. Data2Screen fills the labels from mData, sets the print checkbox and back color,
' and then calls GetMaxBox. GetMaxBox works out the row height and applies it to every label and
' to the control itself. adjustCheckBoxLoaction depends on that height, so it is useful only after
' Data2Screen has run.
Imports FCLib

Public Class My施設計画書_モニタリング_総括_行
    Dim グループ最大行数 As Integer
    Public ReadOnly Property get最大行数 As Integer
        Get
            Return グループ最大行数
        End Get
    End Property

    Public mData_総括_詳細 As cデータ_施設計画書_モニタリング総括_02詳細

    Public Sub New(ByVal _FK_モニタリング総括_メイン As Integer)

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。    

        Me.mData = New cデータ_施設計画書_モニタリング評価
        ' Integer.MinValue means there is no detail record, and Data2Screen tests this value to
        ' choose the checkbox state and the back color.
        CType(Me.mData, cデータ_施設計画書_モニタリング評価).FK_計画書2 = Integer.MinValue

        Me.mData_総括_詳細 = New cデータ_施設計画書_モニタリング総括_02詳細()

    End Sub

    Public Overrides Sub Data2Screen()
        With CType(Me.mData, cデータ_施設計画書_モニタリング評価)
            lbl評価日付.Text = fc.d日付関係.和暦YMD(.評価日付, False) & vbCrLf & mCashManager.Get職員情報(.評価者).氏名
            lbl本人満足度.Text = .本人満足度
            lbl家族満足度.Text = .家族満足度
            lbl達成度.Text = .達成度

            lbl所見.Text = fc.s文字関係.DecodeChar(.所見, True)

            lbl継続.Text = .継続

            If .FK_計画書2 <> Integer.MinValue Then
                '明細データがある場合
                chk印刷対象.Checked = (Me.mData_総括_詳細.印刷対象 = 1)
            Else
                '作成された現場データをロードするタイプのもの
                chk印刷対象.Checked = False
            End If

            ' The record type is checked first, so a 実施記録 row is Honeydew even when it also has a
            ' detail key.
            If .記録区分 = en.モニタリング記録区分.実施記録.ToString Then
                '年間スケジュール
                Me.BackColor = Color.Honeydew
            ElseIf .FK_計画書2 <> Integer.MinValue Then
                '明細データがある場合
                Me.BackColor = Color.LemonChiffon
            Else
                Me.BackColor = Color.White
            End If
        End With

        GetMaxBox()
    End Sub

    Private Sub GetMaxBox()
        Dim mCtrTbl As New List(Of TransTextbox)

        'ラベルを読む
        For Each ao As Object In Me.Controls
            If TypeOf ao Is Label Then
                Dim tb As New TransTextbox
                With CType(ao, Label)
                    tb.Size = New Size(.Size.Width + 3, .Size.Height)
                    tb.Font = .Font
                    tb._MyText = .Text
                    tb.TextBox1.Padding = .Padding
                End With
                mCtrTbl.Add(tb)
            Else
                '他のコントロールはコピーしない
            End If
        Next

        ' Copies of the labels are measured so their line counts can be read; the form's own
        ' controls are never changed at this point.
        Dim I As Integer = 0
        'その中で最大の使用行数を求める
        For Each [to] As TransTextbox In mCtrTbl
            If TypeOf [to] Is TransTextbox Then
                If [to].入力行数 > I Then
                    I = [to].入力行数
                End If
            End If
        Next
        If I < 5 Then
            I = 5
        End If

        'グループ最大行数を更新
        Me.グループ最大行数 = I
        ' Only the first copy is resized, and its new height is then used for every label and for
        ' the row.
        mCtrTbl(0).グループ最大行数 = I
        mCtrTbl(0).ChangeHeight()

        '高さ調整
        For Each txt As Object In Me.Controls
            If TypeOf txt Is Label Then
                CType(txt, Label).Height = mCtrTbl(0).Height
            End If
        Next

        Me.Height = mCtrTbl(0).Height
    End Sub

    Public Sub adjustCheckBoxLoaction()
        Dim b_h As Integer = Me.Height - Me.chk印刷対象.Height
        If b_h <= 0 Then Exit Sub
        ' Centers the checkbox vertically; for example, a row height of 100 and a checkbox height
        ' of 20 give a Top of 40.
        Me.chk印刷対象.Top = CInt(Math.Floor(b_h / 2))
    End Sub


End Class
