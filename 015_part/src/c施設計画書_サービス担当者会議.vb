''' <summary>
''' Runs the meeting screen for the selected user's records in table TBL_KEIKAKUSYO_4, tying each
''' record to the plan-1 row that shares its FK_計画_基準. At start it loads that user's plan-1 rows,
''' and InvokeMakeList then loads the meeting rows and turns each into a combo entry labelled with
''' its plan-1 number. The nine attendee combo boxes are joined into txt出席者 as carriage-return lines
''' when the screen is read, and split back out when it is shown. The selected list index is read
''' from m担当者会議SelectedIndex at construction and written back on each list selection.
''' </summary>
Public Class c施設計画書_サービス担当者会議
    Inherits c島村_画面_基本_パターン01

#Region " クラス内共通部分 "

    Private WithEvents クライアントForm As f施設計画書_サービス担当者会議
    Public DB_TBL_NAME As String = mAdo.TBL_KEIKAKUSYO_4
    Private mData As cデータ_施設計画書_サービス担当者会議
    Private 関連計画書1データリスト() As cデータ_施設計画書_計画書1
    Private cmb出席者lst As ComboBox()

    ''' <summary>
    ''' Compare returns Comparer.Default's result unchanged, so sorting with this class gives the
    ''' default ascending order.
    ''' </summary>
    Private Class CompareDesc
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
            Implements System.Collections.IComparer.Compare
            Return Comparer.Default.Compare(x, y)
        End Function
    End Class

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return Me.クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return Me.クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb会議作成日
        End Get
    End Property

    Public Overrides ReadOnly Property PageChangeButton() As MyAbstractPageChangeButton
        Get
            Return Me.クライアントForm.My施設_計画書PageButton1
        End Get
    End Property

    Public Sub New()
        ' Restores the list position last stored by クライアントForm_DataListSelected.
        mSelIndex = m担当者会議SelectedIndex
        Me.クライアントForm = New f施設計画書_サービス担当者会議
        ReDim Me.m無視するコントロール(0)
        ' The page button is the only entry placed in m無視するコントロール.
        Me.m無視するコントロール(0) = Me.クライアントForm.My施設_計画書PageButton1

        ' Gathers the inner ComboBox of each of the nine attendee controls, in order 1 to 9;
        ' InvokeData2Screen fills them by index from the split txt出席者 text.
        Dim cmb出席者lstw As ComboBox() = {Me.クライアントForm.cmb出席者1.ComboBox1, Me.クライアントForm.cmb出席者2.ComboBox1, Me.クライアントForm.cmb出席者3.ComboBox1, _
                    Me.クライアントForm.cmb出席者4.ComboBox1, Me.クライアントForm.cmb出席者5.ComboBox1, Me.クライアントForm.cmb出席者6.ComboBox1, Me.クライアントForm.cmb出席者7.ComboBox1, _
                    Me.クライアントForm.cmb出席者8.ComboBox1, Me.クライアントForm.cmb出席者9.ComboBox1}
        cmb出席者lst = cmb出席者lstw

        ' AddHandler_Sub loops over cmb出席者lst, so the array must be assigned first or the For Each
        ' would run on Nothing.
        Me.AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        ' The control list is built after the form is registered in Run, then used both for the
        ' context menu and to construct mData for this table.
        Dim al As List(Of cItemData) = MyBase.CreateControlList
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, al)
        Me.mData = New cデータ_施設計画書_サービス担当者会議(al, DB_TBL_NAME)

    End Sub

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return Me.mData
        End Get
    End Property

    ''' <summary>クライアントFormのLoadメソッド実行時にコールされる</summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        関連計画書1データリスト = cデータ_基本.MakeList(Of cデータ_施設計画書_計画書1)( _
                    mAdo.TBL_KEIKAKUSYO_1, _
                    String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), _
                    "[計画書番号] desc", "")

        ' The plan-1 list is filled before the base start logic, because InvokeMakeList,
        ' InvokeMakeListData, InvokeData2Screen and the print class all read it.
        MyBase.クライアントForm_Myプログラム開始()

    End Sub


    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()

        ' Limits typing in the count box to digits; see cmb開催回数_KeyPress.
        AddHandler Me.クライアントForm.cmb開催回数.KeyPress, AddressOf Me.cmb開催回数_KeyPress

        For Each cmb As ComboBox In cmb出席者lst
            ' Any attendee text change goes through the shared change handler, so editing an
            ' attendee counts as a data change like other bound controls.
            AddHandler cmb.TextChanged, AddressOf Me.Event_値変更
        Next

    End Sub
#End Region
    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)
        MyBase.bcInitCombo(combo)

        ' Combos without a Tag keep only what the base initialisation gave them.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then
            Exit Sub
        End If

        Dim buf As String = CStr(combo.Tag)
        Dim cmbName As String = combo.Name
        Dim ary As String() = Nothing

        With combo
            ' A Tag containing "回数" gets 100 items: a blank entry carrying "0", then 1 through 99,
            ' which is why a count of 0 shows as empty text.
            If InStr(buf, "回数") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", "0"))
                For i As Integer = 1 To 99
                    .Items.Add(New cComboData(CStr(i), CStr(i)))
                Next
            End If
        End With

    End Sub

#Region "印刷処理_DLG  "

    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Only the meeting sheet is checked and selectable among the six sheets; of the options,
        ' the consent signature and attendee seal column stay enabled, while the provider copy and
        ' issuer signature are disabled.
        With CType(sender, Dlg印刷_サービス計画_施設サービス計画_4_5_6)
            .chkサービス計画書1.Checked = False
            .chkサービス計画書2.Checked = False
            .chk週間計画表.Checked = False
            .chk日課計画表.Checked = False
            .chk担当者会議.Checked = True
            .chk照会内容.Checked = False

            .chkサービス計画書1.Enabled = False
            .chkサービス計画書2.Enabled = False
            .chk週間計画表.Enabled = False
            .chk日課計画表.Enabled = False
            .chk担当者会議.Enabled = True
            .chk照会内容.Enabled = False

            .chk計画書1事業者用.Enabled = False
            .chk交付者署名.Enabled = False
            .chk利用者同意署名.Enabled = True
            .chk担当者会議_出席者捺印欄.Enabled = True
        End With
    End Sub

    Private m印刷処理クラス As c印刷_サービス計画_施設サービス計画_4_5_6

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' The print class receives the user key, the plan-1 list, the current index, landscape
        ' orientation, the current record with its FK_計画_基準, and the whole view list.
        m印刷処理クラス = New c印刷_サービス計画_施設サービス計画_4_5_6( _
                            "担当者会議の作成日", Me.クライアントForm, _
                            mFirstCare_共通情報.Selected利用者Key, 関連計画書1データリスト, Me.mSelIndex, _
                            en.印刷_方向.横, mData, mData.FK_計画_基準, mViewList)
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本

        Get
            Return Me.m印刷処理クラス
        End Get
    End Property
#End Region


    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()
        With Me.クライアントForm
            .lbl計画書1作成日.Text = ""
            For Each cmb As ComboBox In cmb出席者lst
                cmb.Text = ""
            Next
        End With
        ' Clearing resets the change flag so the blanked screen is not treated as an edit.
        Me.IsUpdate = False
    End Function
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
        With Me.クライアントForm
            .btn印刷.Enabled = isEnabled
        End With

    End Sub

    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", _
                                Optional ByVal key1 As String = "", _
                                Optional ByVal key2 As String = "", _
                                Optional ByVal key3 As String = "", _
                                Optional ByVal key4 As String = "", _
                                Optional ByVal orderStr As String = "")


        ' Quotes in the user key are doubled before being put into the filter; rows come newest
        ' plan number first, then highest count first.
        Me.mViewList = cデータ_基本.MakeList(Of cデータ_施設計画書_サービス担当者会議)( _
                                    DB_TBL_NAME, _
                                    String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), _
                                    "[計画書番号] desc,[回数] desc", "")

        For Each d As cデータ_施設計画書_サービス担当者会議 In Me.mViewList
            ' Each record resolves its plan-1 number from the list loaded at start, so that list
            ' must already be filled.
            d.Get関連計画書1_計画書番号(Me.関連計画書1データリスト)
        Next

        MyBase.InvokeMakeList()

    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim d1 As cデータ_施設計画書_サービス担当者会議 = d
        Dim mark As String = ""
        Dim k1No As Integer = 0

        ' Every matching plan-1 row is visited, so if several share the key the last one's number
        ' and mark win; "短:" marks a short-stay care plan, a full-width space pad otherwise.
        For Each k1data As cデータ_施設計画書_計画書1 In Me.関連計画書1データリスト
            If d1.FK_計画_基準 = k1data.FK_計画_基準 Then
                k1No = k1data.計画書番号
                If k1data.Is短期入所療養介護計画 Then
                    mark = "短:"
                Else
                    mark = "　 "
                End If
            End If
        Next

        ' A number of 0 means no plan-1 row matched, and the record gets an empty entry.
        If k1No = 0 Then
            Return New cComboData("", "")
        End If

        Dim strDate As String
        If mAdo.isNullDate(d1.開催日) Then
            ' A null date shows a blank era-style placeholder instead of a converted date.
            strDate = "　　  年  月  日"
        Else
            strDate = fc.d日付関係.和暦YMD(d1.開催日)
        End If



        ' Format "0#" pads to two digits: plan 3, count 2, short-stay, 9:00 to 10:30 gives
        ' "短:03-02 <date> 09:00～10:30", keyed by 更新キー.
        Return New cComboData( _
                            mark & Format(mAdo.Null2Int(k1No), "0#") & "-" & Format(mAdo.Null2Int(d1.回数), "0#") & " " & _
                                            strDate & " " & _
                                            Format(DateJp.CDate(d1.開始時間), "HH:mm") & _
                                            "～" & _
                                            Format(DateJp.CDate(d1.終了時間), "HH:mm"), _
                        d1.更新キー)

    End Function

    Public Overrides Sub Invoke新規作成時DataSet( _
                            ByVal NewDate As Date, _
                            ByVal NewK1Data As cデータ_計画書_計画書1, _
                            ByVal NewService As String, _
                            ByVal Newひな型 As cデータ_日常業務_日誌_基本, _
                            ByVal NewSisetuK1Data As cデータ_施設計画書_計画書1)

        ' Only the date and the facility plan-1 data are used; the label shows that plan's change
        ' date.
        Me.mData.開催日 = NewDate
        Me.mData.新規_データ_施設計画書_計画書1 = NewSisetuK1Data
        Me.クライアントForm.lbl計画書1作成日.Text = fc.d日付関係.和暦YMD(NewSisetuK1Data.S計画変更日, False)

    End Sub

    Public Overrides Sub 利用者リスト更新()
        ' Refreshes the user's summary for this table through mBrivariaModule, naming the count,
        ' held-date and latest-date columns, before the base refresh.
        mBrivariaModule.利用者個人_計画書作成日_update(Me.DB_TBL_NAME, "", "会議要点_回数", "開催日", "会議要点_最新作成日", True, "", Nothing)
        MyBase.利用者リスト更新()
    End Sub

    Public Overrides Sub 新規作成のデータ複写後の処理()

        With Me.クライアントForm
            Me.mData.新規_データ_施設計画書_計画書1 = Me.NewSisetuK1Data
            ' Clearing the selection keeps the copied data from being tied to the record it came
            ' from.
            .cmb会議作成日.SelectedIndex = -1
        End With

    End Sub

    Public Overrides Sub InvokeData2Screen()

        For Each cmb As ComboBox In cmb出席者lst
            ' Sorting is turned on before the base fills the screen so the attendee lists are
            ' ordered when loaded.
            cmb.Sorted = True
        Next
        MyBase.InvokeData2Screen()

        With Me.クライアントForm
            ' A count of 0 is shown as empty text rather than "0".
            If mData.回数 = 0 Then
                .cmb開催回数.Text = ""
            End If

            Dim 作成日 As Date = Nothing

            '作成日の表示
            For Each K1data As cデータ_施設計画書_計画書1 In Me.関連計画書1データリスト
                ' The date of the last matching plan-1 row is kept; with no match the label is
                ' left as it was.
                If Me.mData.FK_計画_基準 = K1data.FK_計画_基準 Then
                    作成日 = K1data.S計画変更日
                End If
            Next

            If mAdo.isNullDate(作成日) = False Then
                .lbl計画書1作成日.Text = fc.d日付関係.和暦YMD(作成日, False)
            End If

            '出席者の表示
            Dim i As Integer = 0
            ' txt出席者 is normalised from CRLF to CR, split on CR and passed through RedimPreserve
            ' with 8; the loop writes buf(j) into the j-th combo, so its length must stay within
            ' the nine combos.
            Dim buf() As String = fc.s文字関係.RedimPreserve( _
                                    Split( _
                                            Replace(.txt出席者.Text, vbCrLf, vbCr) _
                                            , vbCr) _
                                        , 8)

            For j As Integer = 0 To buf.Length - 1
                cmb出席者lst(j).Text = buf(j)
                i += 1
            Next

            .cmb場所.ComboBox1.Sorted = True

        End With
    End Sub
    Public Overrides Function InvokeScreen2Data() As Boolean
        Dim textWork As System.Text.StringBuilder = New System.Text.StringBuilder
        ' The list is rebuilt from scratch on each read, so it always holds exactly nine entries,
        ' blanks included.
        Me.mData.出席者Str = New List(Of String)
        With Me.クライアントForm
            '出席者
            For Each cmb As ComboBox In cmb出席者lst
                ' Every combo adds its text plus CR, even when empty: "A", "B" and seven blanks
                ' give "A\rB\r\r\r\r\r\r\r\r", keeping each attendee's slot position.
                textWork.Append(cmb.Text + vbCr)
                Me.mData.出席者Str.Add(cmb.Text)
            Next
            ' The joined text is placed in txt出席者 before the base call, so the base reads the
            ' current attendees.
            .txt出席者.Text = textWork.ToString
        End With

        Return MyBase.InvokeScreen2Data()

    End Function


    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

        Dim ret As Boolean = MyBase.InvokeSaveData(isNew)

        If ret Then
        End If

        ' The base result is returned unchanged.
        Return ret
    End Function
    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        ' Stores the new position so the next instance of this screen starts on it.
        m担当者会議SelectedIndex = mSelIndex
        Me.IsUpdate = False
    End Sub

    Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)

        ' With a user chosen, a new meeting needs at least one plan-1 row to link to, so creation
        ' stops with a message.
        If mFirstCare_共通情報.Selected利用者Key <> "" AndAlso 関連計画書1データリスト.Length = 0 Then
            MsgBox("計画書(1)が一件も作成されていません。")
            Exit Sub
        End If

        If Me.Is更新権限あり() Then
            MyBase.Click_新規ボタン(sender, e)
            ' IsUpdate is set only when the permission check passed.
            Me.IsUpdate = True
        End If
    End Sub

    Public Overrides Sub Click_削除ボタン(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Deletion goes ahead only when the delete permission check passes.
        If Me.Is削除権限あり() Then

            MyBase.Click_削除ボタン(sender, e)

        End If
    End Sub

#Region "イベントハンドラ"

    Private Sub cmb開催回数_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' Keys that are neither control keys nor digits are discarded; control keys such as
        ' Backspace still work.
        If Char.IsControl(e.KeyChar) = False AndAlso Char.IsDigit(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

#End Region

End Class
