' Shows the daily-report entries of one 入退所区分 as editable rows in a TableLayoutPanel and copies
' the edits back. データ_ロード keeps the matching entries, clears the old rows through コントロールを初期化する,
' sets the heading labels, and then 表示処理 builds one row of seven controls for each kept entry.
' Screen2Data reads the cells back by column number into myList, so it depends on table row i
' matching myList(i) and needs a prior データ_ロード. Edits in the editable cells are passed on through
' the panel's own TextChanged event.
Imports System.ComponentModel

Public Class My施設利用管理_事業所日報_入退所パネル

    ''' <summary>
    ''' Set only by データ_ロード and exposed read-only, so callers can see which category the panel
    ''' currently shows.
    ''' </summary>
    Private m入退所区分 As cデータ_施設利用管理_事業所日報_入退所.en_入退所区分
    Public ReadOnly Property 入退所区分 As cデータ_施設利用管理_事業所日報_入退所.en_入退所区分
        Get
            Return m入退所区分
        End Get
    End Property
    ''' <summary>
    ''' Holds only the entries kept by the last データ_ロード, in the same order as the table rows.
    ''' </summary>
    Dim myList As New List(Of cデータ_施設利用管理_事業所日報_入退所)
    Dim myFont As New System.Drawing.Font("ＭＳ ゴシック", 9)
    ''' <summary>
    ''' The same history key is given to every row's 方法 combo.
    ''' </summary>
    Dim mMyヒストリ項目名 As String = "施設利用管理_事業所日報_入退所・方法"

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()
        ' Double buffering together with painting in WM_PAINT reduces flicker when many child
        ' controls are repainted.
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        AddHandler Me.Disposed, Sub() myFont.Dispose()

    End Sub

    ''' <summary>
    ''' The old rows are removed before filtering, so a call that returns False leaves an empty
    ''' table. The title labels then keep their previous text. For example, three entries of which
    ''' one is 退所 give one row when 退所 is requested.
    ''' </summary>
    Public Function データ_ロード(ByRef 事業所日報_入退所List As List(Of cデータ_施設利用管理_事業所日報_入退所), ByVal 入退所区分 As cデータ_施設利用管理_事業所日報_入退所.en_入退所区分) As Boolean

        m入退所区分 = 入退所区分
        myList.Clear()
        Call コントロールを初期化する()

        For Each mydata As cデータ_施設利用管理_事業所日報_入退所 In 事業所日報_入退所List
            If m入退所区分 = mydata.入退所区分 Then
                myList.Add(mydata)
            End If
        Next

        If myList.Count = 0 Then
            Return False
        End If

        ' The Select has no Else, so a value outside these four cases leaves the previous headings
        ' in place.
        Select Case m入退所区分
            Case cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.入所
                Me.Lblタイトル.Text = "□入所者（入所）"
                Me.LblH2.Text = "入所前居場所"
            Case cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.入所_SS
                Me.Lblタイトル.Text = "□入所者（SS）"
                Me.LblH2.Text = "入所前居場所"
            Case cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.退所
                Me.Lblタイトル.Text = "□退所者（入所）"
                Me.LblH2.Text = "退所後居場所"
            Case cデータ_施設利用管理_事業所日報_入退所.en_入退所区分.退所_SS
                Me.Lblタイトル.Text = "□退所者（SS）"
                Me.LblH2.Text = "退所後居場所"
        End Select

        Call 表示処理()

        Return True

    End Function

    Private Sub 表示処理()

        Dim mPadding As New System.Windows.Forms.Padding(3)
        Dim mPadding_Time As New System.Windows.Forms.Padding(22, 3, 3, 3)
        ' The paddings, like myFont, are shared by the controls of every row.
        For i = 0 To myList.Count - 1

            Dim mLblName As New Label
            mLblName.Text = myList(i).本人_氏名
            TblDetailパネル.Controls.Add(mLblName, 0, i)

            Dim mLbl居場所_分類 As New Label
            mLbl居場所_分類.Text = myList(i).居場所_分類
            TblDetailパネル.Controls.Add(mLbl居場所_分類, 1, i)

            Dim mTxt居場所_詳細 As New TransTextbox
            mTxt居場所_詳細.Width = 105
            mTxt居場所_詳細.行数 = 2
            mTxt居場所_詳細.Text = myList(i).居場所_詳細
            TblDetailパネル.Controls.Add(mTxt居場所_詳細, 2, i)

            Dim myTime時間 As New MyTime
            myTime時間.Text = myList(i).時間
            myTime時間.Font = myFont
            TblDetailパネル.Controls.Add(myTime時間, 3, i)

            Dim myCbo方法 As New MyHistoryCombo
            myCbo方法._Myヒストリ項目名 = mMyヒストリ項目名
            myCbo方法._Myデータ取得または設定 = myList(i).方法
            myCbo方法.Width = 75
            myCbo方法._Myかな漢字モード = True
            myCbo方法.BackColor = Color.White
            TblDetailパネル.Controls.Add(myCbo方法, 4, i)

            Dim mLblRoom As New Label
            mLblRoom.Text = myList(i).部屋名称
            TblDetailパネル.Controls.Add(mLblRoom, 5, i)

            Dim myTxt備考 As New TransTextbox
            myTxt備考.行数 = 2
            myTxt備考.Width = 175
            myTxt備考.Text = myList(i).備考
            TblDetailパネル.Controls.Add(myTxt備考, 6, i)

            ' Only the four editable cells are wired to the panel's change notification. The
            ' labels never raise it.
            AddHandler mTxt居場所_詳細.TextChanged, AddressOf _MyTextChanged
            AddHandler myTime時間._MyChange, AddressOf _MyTextChanged
            AddHandler myCbo方法.TextChanged, AddressOf _MyTextChanged
            AddHandler myTxt備考.TextChanged, AddressOf _MyTextChanged

            mLblName.Margin = mPadding
            mLbl居場所_分類.Margin = mPadding
            myTime時間.Margin = mPadding_Time
            myCbo方法.Margin = mPadding
            mLblRoom.Margin = mPadding

            mLblName.AutoSize = True
            mLbl居場所_分類.AutoSize = True
            myTime時間.AutoSize = True
            mLblRoom.AutoSize = True

        Next

        TblDetailパネル.ResumeLayout()

    End Sub

    Private Sub コントロールを初期化する()

        ' The controls are copied into an array first, because Clear only detaches them. Disposing
        ' them afterwards then avoids changing the collection while looping over it. For example,
        ' two rows leave 14 controls to dispose.
        Dim oldControls(TblDetailパネル.Controls.Count - 1) As Control
        TblDetailパネル.Controls.CopyTo(oldControls, 0)
        TblDetailパネル.Controls.Clear()
        For Each oldControl As Control In oldControls
            oldControl.Dispose()
        Next

        ' A single AutoSize style lets every row size to its content. With AutoSize, the Height of
        ' 30 is not used.
        TblDetailパネル.RowStyles.Clear()
        Dim mRowStyle As New RowStyle
        mRowStyle.Height = 30
        mRowStyle.SizeType = SizeType.AutoSize
        TblDetailパネル.RowStyles.Add(mRowStyle)
        TblDetailパネル.AutoSize = True

        ' Resetting RowCount lets Controls.Add with an explicit row index grow the table again
        ' from row 0.
        TblDetailパネル.RowCount = 0

    End Sub

    ''' <summary>
    ''' The values run from 0 to 6 and give the column index of each cell.
    ''' </summary>
    Private Enum 列番号
        氏名 = 0
        居場所_分類
        居場所_詳細
        時間
        方法
        部屋
        備考
    End Enum

    ''' <summary>
    ''' Writes edits back into the same objects passed to データ_ロード, pairing table row i with
    ''' myList(i). Name, 居場所_分類 and room are shown as labels and are never written back.
    ''' </summary>
    Public Function Screen2Data() As Boolean

        For i = 0 To myList.Count - 1
            myList(i).居場所_詳細 = TblDetailパネル.GetControlFromPosition(列番号.居場所_詳細, i).Text
            myList(i).時間 = TblDetailパネル.GetControlFromPosition(列番号.時間, i).Text
            Dim myCbo方法 As MyHistoryCombo = TblDetailパネル.GetControlFromPosition(列番号.方法, i)
            ' The combo's data property is read instead of its Text property, unlike the other
            ' cells.
            myList(i).方法 = myCbo方法._Myデータ取得または設定
            Call myCbo方法._Myデータ保存("")
            myList(i).備考 = TblDetailパネル.GetControlFromPosition(列番号.備考, i).Text
        Next

        Return True

    End Function

    ''' <summary>
    ''' The child control, not the panel, is passed on as sender.
    ''' </summary>
    Private Sub _MyTextChanged(sender As Object, e As EventArgs)
        RaiseEvent TextChanged(sender, e)
    End Sub        '変更通知イベント
    ''' <summary>
    ''' Shadows hides UserControl.TextChanged, so subscribers to this panel get only edits from the
    ''' time, 居場所_詳細, method and note cells, with the child control as sender.
    ''' </summary>
    Shadows Event TextChanged(ByVal sender As Object, ByVal e As EventArgs) '変更通知イベントデリゲート

End Class
