' A Windows Forms panel that lists outing and overnight-stay records of one category in a table,
' one row per record. データ_ロード picks out the records whose 外出外泊区分 matches, throws away the previous
' rows, sets the title and headings, and then 表示処理 builds the row controls. Each row shows its
' category in an editable history combo, and the other columns are read-only labels. Screen2Data
' must follow a successful データ_ロード, because it relies on table row i belonging to myList(i). Edits
' in any combo are passed on through this control's TextChanged event.
Option Explicit On
Option Strict On

Public Class My施設利用管理_事業所日報_外出外泊パネル

    ''' <summary>
    ''' Column order matches the column indexes used in 表示処理, so 外出先_分類 is 1 and Screen2Data finds the
    ''' combo there.
    ''' </summary>
    Private Enum 列番号
        氏名 = 0
        外出先_分類
        外出先_詳細
        出発
        戻り予定
        部屋
        メモ
    End Enum

    Private m外出外泊区分 As cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分
    Public ReadOnly Property 外出外泊区分 As cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分
        Get
            Return m外出外泊区分
        End Get
    End Property

    ''' <summary>
    ''' Holds the caller's own objects, so Screen2Data writes 外出先_分類 straight back into the list passed
    ''' to データ_ロード.
    ''' </summary>
    Private myList As New List(Of cデータ_施設利用管理_事業所日報_外出外泊)
    ''' <summary>
    ''' The overnight categories keep this default history name. Only the 外出 branch of データ_ロード
    ''' replaces it.
    ''' </summary>
    Private mMyヒストリ項目名 As String = "施設利用管理_事業所日報_外出外泊・外泊分類"

    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
    End Sub

    ''' <summary>
    ''' The passed list is never reassigned; only its matching items are copied by reference into
    ''' myList. If nothing matches, it returns False after the table has already been cleared, so
    ''' the panel is left empty with its old title. For example, loading 3 records with 外泊中, of
    ''' which only one is 外泊中, produces one row.
    ''' </summary>
    Public Function データ_ロード(ByRef 事業所日報_外出外泊List As List(Of cデータ_施設利用管理_事業所日報_外出外泊), 外出外泊区分 As cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分) As Boolean

        m外出外泊区分 = 外出外泊区分

        myList.Clear()

        '全部クリア
        コントロールを初期化する()

        'データから行データを作る
        For Each 事業所日報_外出外泊 In 事業所日報_外出外泊List
            If m外出外泊区分 = 事業所日報_外出外泊.外出外泊区分 Then
                myList.Add(事業所日報_外出外泊)
            End If
        Next

        'データを行にセットする
        If myList.Count = 0 Then Return False

        ' Only 外出 rewrites the LblH2/LblH3 headings. The other categories keep their existing
        ' heading text.
        Select Case m外出外泊区分
            Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外出
                Me.Lblタイトル.Text = "□外出者"
                Me.LblH2.Text = "外出先分類"
                Me.LblH3.Text = "外出先"
                mMyヒストリ項目名 = "施設利用管理_事業所日報_外出外泊・外出分類"
            Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊開始
                Me.Lblタイトル.Text = "□外泊開始"
            Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊戻り
                Me.Lblタイトル.Text = "□外泊から戻り"
            Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊中
                Me.Lblタイトル.Text = "□外泊中"
        End Select

        表示処理()

        Return True

    End Function

    Private Sub 表示処理()

        Dim 行番号 As Integer

        Dim labelMargin As New Windows.Forms.Padding(3)

        Dim 時間Margin As New Windows.Forms.Padding(22, 3, 3, 3)

        Dim 時間フォント As New Font("ＭＳ ゴシック", 9)

        ' RowCount grows by one per record, so row 行番号 matches myList(行番号).
        For 行番号 = 0 To myList.Count - 1

            Me.TblDetailパネル.RowCount = 行番号 + 1

            '1列目
            Dim tb氏名 As New Label
            tb氏名.Text = myList(行番号).本人_氏名
            Me.TblDetailパネル.Controls.Add(tb氏名, 0, 行番号)

            '2列目
            Dim tb外出先_分類 As New MyHistoryCombo
            tb外出先_分類._Myヒストリ項目名 = mMyヒストリ項目名
            tb外出先_分類._Myデータ取得または設定 = myList(行番号).外出先_分類
            tb外出先_分類.Width = 75
            tb外出先_分類._Myかな漢字モード = True
            tb外出先_分類.BackColor = Color.White
            Me.TblDetailパネル.Controls.Add(tb外出先_分類, 1, 行番号)

            '3列目
            Dim tb外出先_詳細 As New Label
            tb外出先_詳細.Text = myList(行番号).外出先_詳細
            Me.TblDetailパネル.Controls.Add(tb外出先_詳細, 2, 行番号)

            '4,5列目
            Dim tb開始 As New Label
            Dim tb終了 As New Label

            ' Only 外泊戻り and 外泊中 put the date on the start label, and only 外泊開始 and 外泊中 put it on
            ' the end label. For 外泊中 with a start of 5 Mar 18:00 and an end of 7 Mar 10:00, this
            ' gives "03/05" over "18:00" and "03/07" over "10:00". For 外出, both labels show the
            ' time only.
            Select Case m外出外泊区分

                Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊戻り,
                     cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊中

                    tb開始.Text = myList(行番号).開始日時.ToString("MM/dd") & vbCrLf

            End Select

            Select Case m外出外泊区分

                Case cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊開始,
                     cデータ_施設利用管理_事業所日報_外出外泊.en_外出外泊区分.外泊中

                    tb終了.Text = myList(行番号).終了日時.ToString("MM/dd") & vbCrLf

            End Select

            tb開始.Text = tb開始.Text & myList(行番号).開始日時.ToString("HH:mm")
            tb終了.Text = tb終了.Text & myList(行番号).終了日時.ToString("HH:mm")
            tb開始.TextAlign = ContentAlignment.TopCenter
            tb終了.TextAlign = ContentAlignment.TopCenter
            tb開始.Font = 時間フォント
            tb終了.Font = 時間フォント
            Me.TblDetailパネル.Controls.Add(tb開始, 3, 行番号)
            Me.TblDetailパネル.Controls.Add(tb終了, 4, 行番号)

            '6列目
            Dim tb部屋 As New Label
            tb部屋.Text = myList(行番号).部屋名称
            Me.TblDetailパネル.Controls.Add(tb部屋, 5, 行番号)

            '7列目
            Dim tbメモまたはPCA As New Label
            tbメモまたはPCA.Text = myList(行番号).メモ
            Me.TblDetailパネル.Controls.Add(tbメモまたはPCA, 6, 行番号)

            AddHandler tb外出先_分類._MyTextChanged, AddressOf _MyTextChanged

            tb氏名.Margin = labelMargin
            tb外出先_分類.Margin = labelMargin
            tb外出先_詳細.Margin = labelMargin
            tb開始.Margin = 時間Margin
            tb終了.Margin = 時間Margin
            tb部屋.Margin = labelMargin
            tbメモまたはPCA.Margin = labelMargin

            tb氏名.AutoSize = True
            tb外出先_詳細.AutoSize = True
            tb開始.AutoSize = True
            tb終了.AutoSize = True
            tb部屋.AutoSize = True
            tbメモまたはPCA.AutoSize = True

        Next

        ' Layout is resumed once, after every row has been added.
        Me.TblDetailパネル.ResumeLayout()

    End Sub

    Private Sub コントロールを初期化する()

        ' The controls are copied to an array, cleared from the panel, and only then disposed, so
        ' the Controls collection is not changed while it is being looped over. When the panel is
        ' empty, the array has length zero and nothing is disposed.
        Dim 旧コントロール(Me.TblDetailパネル.Controls.Count - 1) As Control
        Me.TblDetailパネル.Controls.CopyTo(旧コントロール, 0)
        Me.TblDetailパネル.Controls.Clear()
        For Each 旧 As Control In 旧コントロール
            旧.Dispose()
        Next

        ' A single AutoSize row style is added. Under AutoSize the Height of 30 has no effect.
        Me.TblDetailパネル.RowStyles.Clear()
        Dim rs As New RowStyle()
        rs.Height = 30
        rs.SizeType = SizeType.AutoSize
        Me.TblDetailパネル.RowStyles.Add(rs)

        Me.TblDetailパネル.AutoSize = True

    End Sub

    Public Function Screen2Data() As Boolean

        Dim 行番号 As Integer

        For 行番号 = 0 To myList.Count - 1
            Dim mh As MyHistoryCombo
            ' This expects a MyHistoryCombo at column 外出先_分類 in every row up to myList.Count - 1.
            ' DirectCast throws if that cell holds something else.
            mh = DirectCast(Me.TblDetailパネル.GetControlFromPosition(CInt(列番号.外出先_分類), 行番号), MyHistoryCombo)
            myList(行番号).外出先_分類 = mh._Myデータ取得または設定
            mh._Myデータ保存("")

        Next

        Return True
    End Function

    ''' <summary>
    ''' The sender passed on is the combo that changed, not this panel.
    ''' </summary>
    Private Sub _MyTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        'イベント発生　ひっかけたところに飛ぶ
        RaiseEvent TextChanged(sender, e)
    End Sub

    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

End Class
