' Controller for the suitability-assessment screen, stored in table T_施設利用管理_R4_2_適正アセスメント. The
' constructor creates the form, wires its handlers, registers it in Run, and builds the data
' object and the context menu from one control list. Attachment and document widgets come from the
' intake record (データ_1_インテーク) and are disabled here. Whenever a text box or the attachment panel
' resizes, the group boxes are re-chained down the page and the page button's jump points are
' rebuilt. A new sheet is not a fresh row: it takes over the listed row that belongs to the intake
' chosen in the new-record dialog.
Imports FCLib

Public Class cR4_2_適正アセスメント
    Inherits c島村_画面_基本_パターン01
    ''' <summary>
    ''' The same table name feeds the list query, the context menu, the data object and the
    ''' user-list update.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_施設利用管理_R4_2_適正アセスメント"
    Private mData As cデータ_R4_2_適正アセスメント
    Private WithEvents クライアントForm As fR4_2_適正アセスメント

    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            Return クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_DataSelectList As ComboBox
        Get
            Return クライアントForm.cmbアセスメント作成日
        End Get
    End Property

    Private mScroll移動ポイント() As Integer

    Public Sub New()
        クライアントForm = New fR4_2_適正アセスメント()

        ' A one-element array holding only the vertical page button.
        m無視するコントロール = New Control(0) {}
        m無視するコントロール(0) = クライアントForm.MyR4_verticalPageButtion1
        AddHandler_Sub()

        ' Registers the form where MyPanel_R4_緊急連絡先._Screen2Data reads Run.クライアントForm.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The context menu and mData share one control list, so both see the same controls.
        Dim ConList As List(Of cItemData) = CreateControlList()
        SetContextMenu(DB_TBL_NAME, ConList)
        mData = New cデータ_R4_2_適正アセスメント(ConList, DB_TBL_NAME)
        With クライアントForm
            ' These widgets only display intake data loaded in InvokeData2Screen, so they are
            ' never editable here.
            .MyFiles1._IsDisabled = True
            .hist書類名.Enabled = False
            .chk確認.Enabled = False
            .chk受領.Enabled = False
            .chk提出依頼.Enabled = False
            .chk不要.Enabled = False
        End With
        クライアントForm.MyR4_verticalPageButtion1.Scroll移動先ポイント = GetScroll移動ポイント().ToList

    End Sub

    ''' <summary>
    ''' Dim (10) makes eleven entries, 0 to 10, listed in page order from the start-date box down to
    ''' the body-condition box.
    ''' </summary>
    Private Function GetScroll移動ポイント() As MyR4_verticalPageButtion.c移動先ポイント()
        With クライアントForm
            Dim Scroll移動先ポイント(10) As MyR4_verticalPageButtion.c移動先ポイント
            Scroll移動先ポイント(0) = New MyR4_verticalPageButtion.c移動先ポイント("作成開始日", .GroupBox6)
            Scroll移動先ポイント(1) = New MyR4_verticalPageButtion.c移動先ポイント("添付書類等", .gb書類)
            Scroll移動先ポイント(2) = New MyR4_verticalPageButtion.c移動先ポイント("医療", .gb1_医療)
            Scroll移動先ポイント(3) = New MyR4_verticalPageButtion.c移動先ポイント("基本動作", .gb2_基本動作)
            Scroll移動先ポイント(4) = New MyR4_verticalPageButtion.c移動先ポイント("歩行・移動", .gb3_歩行移動)
            Scroll移動先ポイント(5) = New MyR4_verticalPageButtion.c移動先ポイント("認知機能", .gb4a_オリエンテーション)
            Scroll移動先ポイント(6) = New MyR4_verticalPageButtion.c移動先ポイント("嚥下機能", .gb5a_食事)
            Scroll移動先ポイント(7) = New MyR4_verticalPageButtion.c移動先ポイント("排泄動作", .gb6a_排泄動作)
            Scroll移動先ポイント(8) = New MyR4_verticalPageButtion.c移動先ポイント("入浴動作", .gb入浴動作)
            Scroll移動先ポイント(9) = New MyR4_verticalPageButtion.c移動先ポイント("整容", .gb_8a)
            Scroll移動先ポイント(10) = New MyR4_verticalPageButtion.c移動先ポイント("身体状況", .gb身体状況)
            Return Scroll移動先ポイント
        End With

    End Function
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Lists only the selected user's sheets, newest 個人作成番号 first; a quote in the key is
        ' doubled so the filter string stays valid.
        mViewList = cデータ_基本.MakeList(Of cデータ_R4_2_適正アセスメント)(DB_TBL_NAME, "[FK_利用者] = '" & Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''") & "'", "[個人作成番号] desc", "")

        MyBase.InvokeMakeList()
    End Sub

    ''' <summary>
    ''' The only check is the start date, and isNew is not read; on failure, message 6201 names the
    ''' field and focus moves to MyDate2.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            If isNullDate(.作成開始日) = True Then
                PropMsg.Show("6201", vbOKOnly, "作成開始日")
                クライアントForm.MyDate2.Focus()
                Return False
            End If
        End With
        Return True
    End Function


    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As FCLib.cComboData
        Dim DD As cデータ_R4_2_適正アセスメント = d
        Return New FCLib.cComboData(Format(DD.個人作成番号, "0#") & "　ID" & DD.PK_作成ID_入所前 & "　" & cBrivariaMethods.Get和暦YMD_Null文字返却(DD.作成開始日, ""), DD.更新キー)
    End Function
    Public Overrides Sub Invoke新規作成時DataSet(NewDate As Date, NewK1Data As cデータ_計画書_計画書1, NewService As String, Newひな型 As cデータ_日常業務_日誌_基本, NewSisetuK1Data As cデータ_施設計画書_計画書1)
        mData.作成基準日 = NewDate
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        ' The intake's save made this sheet's row of each intake: a new record is the row of the intake chosen in the dialog.
        For Each r As cデータ_R4_2_適正アセスメント In mViewList
            ' If no row matches, the keys stay as they were; if several match, the last one wins.
            If r.PK_作成ID_入所前 = d島村_新規作成_基本Dlg.新規R4_作成ID Then mData.更新キー = r.更新キー : mData.PK_作成ID_入所前 = r.PK_作成ID_入所前 : mData.個人作成番号 = r.個人作成番号
        Next
    End Sub

    Public Overrides Sub 新規作成のデータ複写後の処理()
        With クライアントForm
            mData.作成基準日 = NewDate
        End With

    End Sub

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        Dim c As fR4_2_適正アセスメント = クライアントForm
        With c
            ' All of these text boxes, including the body-condition ones, re-run the page layout
            ' when they resize.
            Dim txtList() As TransTextbox = {.txt1_医療, .txt2_基本動作, .txt3_歩行移動, .txt4a_オリエンテーション, .txt4b_コミュニケーション, .txt4c_精神活動, .txt5a_食事, .txt5b_食事, .txt6a_排泄動作, .txt移動装具, .txt6b_尿意, .txt排泄形態, .txt行動障害A, .txt行動障害B, .txtその他の行動障害, .txt食形態, .txt7_入浴動作, .txt入浴手段, .txt身体状況_麻痺, .txt身体状況_転倒, .txt身体状況_筋力, .txt身体状況_視力, .txt身体状況_聴力, .txt身体状況_その他, .txt身体状況_認知症関連データ, .txt身体状況_アレルギー, .txt身体状況_嗜好禁忌}
            For Each txt As TransTextbox In txtList
                AddHandler txt.SizeChanged, AddressOf クライアントForm_txtboxSizeChanged
            Next
            AddHandler .MyR4_verticalPageButtion1._My移動Click, AddressOf クライアントForm_MyScrollButton_Click

            ' An attachment panel resize also re-runs the layout, because it can change where the
            ' first sections sit.
            AddHandler .MyPanel_R4_添付ファイル1.SizeChanged, AddressOf クライアントForm_txtboxSizeChanged
        End With
    End Sub
    ''' <summary>
    ''' Places igb2 10 px below igb1 and sizes it to its text box plus 5 px; with igb1 at Top 100
    ''' and Height 50, and text at Top 20 and Height 30, igb2 gets Top 160 and Height 55.
    ''' </summary>
    Private Sub Set行拡大サイズ(ByVal igb1 As GroupBox, ByVal igb2 As GroupBox, ByVal iText As TransTextbox)
        igb2.Top = igb1.Top + igb1.Height + 10
        igb2.Height = iText.Top + iText.Height + 5
    End Sub

    Private Sub クライアントForm_txtboxSizeChanged(sender As Object, e As EventArgs)
        With クライアントForm


            Dim 前回GROUNDBOX() As GroupBox = {.gb書類, .gb1_医療, .gb2_基本動作, .gb3_歩行移動, .gb移動手段, .gb4a_オリエンテーション, .gb4b_コミュニケーション, .gb4c_精神活動, .gb行動障害A, .gb行動障害B, .gbその他の行動障害, .gb5a_食事, .gb5b_食事, .gb食形態, .gb6a_排泄動作, .gb排泄形態, .gb6b_尿意, .gb6b_便意, .gb入浴動作, .gb入浴手段, .gb_8a, .gb_8b, .gb_8c}
            Dim 対象TEXT() As TransTextbox = {.txt1_医療, .txt2_基本動作, .txt3_歩行移動, .txt移動装具, .txt4a_オリエンテーション, .txt4b_コミュニケーション, .txt4c_精神活動, .txt行動障害A, .txt行動障害B, .txtその他の行動障害, .txt5a_食事, .txt5b_食事, .txt食形態, .txt6a_排泄動作, .txt排泄形態, .txt6b_尿意, .txt6b_便意, .txt7_入浴動作, .txt入浴手段, .txt8_a, .txt8_b, .txt8_c}

            ' The loop starts at 1, so gb書類 is neither moved nor resized here; it anchors the
            ' chain, and box i is sized by text i-1 (gb1_医療 by txt1_医療).
            .MyPanel_R4_添付ファイル1.setTop()
            For i = 1 To 前回GROUNDBOX.Length - 1
                Set行拡大サイズ(前回GROUNDBOX(i - 1), 前回GROUNDBOX(i), 対象TEXT(i - 1))
            Next

            ' The body-condition block follows gb_8c, the last box of the chain.
            .gb身体状況.Top = .gb_8c.Top + .gb_8c.Height + 10

            ' Inside the block, the nine sub-boxes use the same 10 px gap and 5 px bottom margin
            ' as Set行拡大サイズ.
            .gb身体状況_麻痺拘縮.Height = .txt身体状況_麻痺.Top + .txt身体状況_麻痺.Height + 5
            .gb身体状況_筋力.Top = .gb身体状況_麻痺拘縮.Top + .gb身体状況_麻痺拘縮.Height + 10
            .gb身体状況_筋力.Height = .txt身体状況_筋力.Top + .txt身体状況_筋力.Height + 5
            .gb身体状況_転倒.Top = .gb身体状況_筋力.Top + .gb身体状況_筋力.Height + 10
            .gb身体状況_転倒.Height = .txt身体状況_転倒.Top + .txt身体状況_転倒.Height + 5
            .gb身体状況_視力.Top = .gb身体状況_転倒.Top + .gb身体状況_転倒.Height + 10
            .gb身体状況_視力.Height = .txt身体状況_視力.Top + .txt身体状況_視力.Height + 5
            .gb身体状況_聴力.Top = .gb身体状況_視力.Top + .gb身体状況_視力.Height + 10
            .gb身体状況_聴力.Height = .txt身体状況_聴力.Top + .txt身体状況_聴力.Height + 5
            .gb身体状況_認知症関連データ.Top = .gb身体状況_聴力.Top + .gb身体状況_聴力.Height + 10
            .gb身体状況_認知症関連データ.Height = .txt身体状況_認知症関連データ.Top + .txt身体状況_認知症関連データ.Height + 5
            .gb身体状況_アレルギー.Top = .gb身体状況_認知症関連データ.Top + .gb身体状況_認知症関連データ.Height + 10
            .gb身体状況_アレルギー.Height = .txt身体状況_アレルギー.Top + .txt身体状況_アレルギー.Height + 5
            .gb身体状況_嗜好禁忌.Top = .gb身体状況_アレルギー.Top + .gb身体状況_アレルギー.Height + 10
            .gb身体状況_嗜好禁忌.Height = .txt身体状況_嗜好禁忌.Top + .txt身体状況_嗜好禁忌.Height + 5
            .gb身体状況_その他.Top = .gb身体状況_嗜好禁忌.Top + .gb身体状況_嗜好禁忌.Height + 10
            .gb身体状況_その他.Height = .txt身体状況_その他.Top + .txt身体状況_その他.Height + 5

            ' The outer height is the sum of the nine sub-box heights plus a fixed 110, so nine
            ' boxes of 50 give 560.
            .gb身体状況.Height = .gb身体状況_麻痺拘縮.Height + .gb身体状況_筋力.Height + .gb身体状況_転倒.Height + .gb身体状況_視力.Height + .gb身体状況_聴力.Height + .gb身体状況_認知症関連データ.Height + .gb身体状況_アレルギー.Height + .gb身体状況_嗜好禁忌.Height + .gb身体状況_その他.Height + 110

            ' Jump points are rebuilt because the group boxes may have moved.
            .MyR4_verticalPageButtion1.Scroll移動先ポイント = GetScroll移動ポイント().ToList
        End With
    End Sub

    ''' <summary>
    ''' Returns a when the two values are equal.
    ''' </summary>
    Private Function GetBigger(ByVal a As Integer, ByVal b As Integer) As Integer
        If a >= b Then
            Return a
        Else
            Return b
        End If
    End Function
    ''' <summary>
    ''' The base fills the sheet's own fields first; the intake's documents and status flags are
    ''' then shown read-only.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        With クライアントForm
            .hist書類名._Myデータ取得または設定 = mData.データ_1_インテーク.書類名
            .MyFiles1._LoadData(mData.データ_1_インテーク.添付ファイルKey)
            .MyPanel_R4_添付ファイル1._Data2Screen(cデータ_R4_1_インテーク.データ添付ファイルリスト, True)

            '格納処理
            .chk不要.Checked = mData.データ_1_インテーク.不要
            .chk提出依頼.Checked = mData.データ_1_インテーク.提出依頼
            .chk受領.Checked = mData.データ_1_インテーク.受領
            .chk確認.Checked = mData.データ_1_インテーク.確認返却
        End With
    End Sub

    Private Sub クライアントForm_MyScrollButton_Click(sender As Object, e As EventArgs)
        With クライアントForm
            .Panel1.AutoScrollPosition = Point.Empty ' Mono places a section inside Panel2 right only from the top
            ' Scrolls to the control that the page button holds in Scrollポイント.
            .Panel1.ScrollControlIntoView(.MyR4_verticalPageButtion1.Scrollポイント)

        End With

    End Sub

    ''' <summary>
    ''' Opens the ICF-level dialog modally, with the form as owner; its result is not used.
    ''' </summary>
    Private Sub ShowICFダイアログ(sender As Object, e As EventArgs)
        Dim f As New Dlg_R4_ICFレベル
        f.ShowDialog(クライアントForm)

    End Sub

    ''' <summary>
    ''' Copies this table's 個人作成番号 and 作成開始日 into the user-list columns R4_入所前_作成番号 and
    ''' R4_02_適性アセスメント_開始日, then runs the base refresh.
    ''' </summary>
    Public Overrides Sub 利用者リスト更新()
        利用者個人_計画書作成日_update(DB_TBL_NAME, "個人作成番号", "R4_入所前_作成番号", "作成開始日", "R4_02_適性アセスメント_開始日", False, "", Nothing)
        MyBase.利用者リスト更新()
    End Sub
End Class
