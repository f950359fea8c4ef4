''' <summary>
''' A dialog for entering waiting-list priority points. The caller fills the shared applicant fields
''' and the 点数データ fields, then opens the dialog. Load builds parallel arrays that pair each radio
''' button with its point value and its group's label. data2Screen copies the shared data to the
''' controls. showMsg recomputes the total 評価基準点数 on every radio or free-item change. On OK,
''' screen2Data writes the controls back into the shared 点数データ fields, then IsDataOK asks for
''' confirmation of inconsistent free items. The shared fields act as both input and output for the
''' caller.
''' </summary>
Public Class dlg待機者優先順位のための項目設定_神奈川県準拠_brivitro

    ''' <summary>
    ''' Points per care level, used by Load in rb要介護1..5 order; level 5 adds only 5 over level 4 (45
    ''' versus 40).
    ''' </summary>
    Public Const 神奈川県準拠_要介護度1_点数 As Integer = 10
    Public Const 神奈川県準拠_要介護度2_点数 As Integer = 20
    Public Const 神奈川県準拠_要介護度3_点数 As Integer = 30
    Public Const 神奈川県準拠_要介護度4_点数 As Integer = 40
    Public Const 神奈川県準拠_要介護度5_点数 As Integer = 45

    ''' <summary>
    ''' Points for the caregiver-situation buttons; the list built in Load holds the same values
    ''' (45, 40, 35, 25, 25, 25) in button order 1 to 6.
    ''' </summary>
    Public Const 神奈川県準拠_介護者の状況_点数1 As Integer = 45

    Public Const 神奈川県準拠_介護者の状況_点数4 As Integer = 25
    Public Const 神奈川県準拠_介護者の状況_点数5 As Integer = 25
    Public Const 神奈川県準拠_介護者の状況_点数6 As Integer = 25
    Public Const 神奈川県準拠_介護者の状況_点数2 As Integer = 40
    Public Const 神奈川県準拠_介護者の状況_点数3 As Integer = 35


    '外部設定
    Public Shared 氏名 As String
    ''' <summary>
    ''' Applicant fields set by the caller before showing the dialog; data2Screen only formats them
    ''' into labels, and 要介護度 also serves as the default care-level choice.
    ''' </summary>
    Public Shared 生年月日 As String
    Public Shared 年齢 As Integer
    Public Shared 性別 As String
    Public Shared 要介護度 As String
    Public Shared 被保険者証_有効期限 As String
    Public Shared 申請区分 As String
    Public Shared Is被保険者証_有効期限_1ヶ月未満 As Boolean
    ''' <summary>
    ''' A null date shows "----" as the waiting period and triggers a warning on Load.
    ''' </summary>
    Public Shared データ_申込日 As Date
    Public Shared 更新キー As String
    ''' <summary>
    ''' Set by showMsg: True when either radio group has no button checked; OK then asks whether to
    ''' continue.
    ''' </summary>
    Public Shared Is未入力あり As Boolean

    '外部取得
    Public Shared 評価基準点数 As Integer

    '点数データ　これは、データファイルのデータフィールドに設定するコードです。
    Public Shared 点数データ_介護度 As String
    Public Shared 点数データ_介護者の状況 As String
    Public Shared 点数データ_自由項目1 As String
    ''' <summary>
    ''' An empty score box is stored as Integer.MinValue by screen2Data and the clear button, and
    ''' isNullInt tests for that state.
    ''' </summary>
    Public Shared 点数データ_自由項目1_点数 As Integer
    Public Shared 点数データ_自由項目2 As String
    Public Shared 点数データ_自由項目2_点数 As Integer
    Public Shared 点数データ_自由項目3 As String
    Public Shared 点数データ_自由項目3_点数 As Integer
    Public Shared 点数データ_備考 As String

    ''' <summary>
    ''' Outer index 0 is the care-level group and 1 the caregiver group; it lines up with
    ''' mPointListOfList and mLbl点数List, and the inner index lines up with each point list.
    ''' </summary>
    Private mRadioButtonListOfList()() As RadioButton
    Private mRadio介護度List() As RadioButton
    Private mRadio介護者の状況List() As RadioButton
    Private mRadio入所待機期間List() As RadioButton
    Private mPointListOfList()() As Integer
    Private mPoint介護度List() As Integer
    Private mPoint介護者の状況List() As Integer
    Private mPoint入所待機期間List()() As Integer
    Private mLbl点数List() As Control

    ''' <summary>
    ''' True while data2Screen sets radios from code, so the "介護度が異なります" warning appears only for
    ''' user clicks.
    ''' </summary>
    Private mIsメッセージ抑止 As Boolean


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Is未入力あり reflects the last showMsg run, so it matches what the screen currently shows.
        If Is未入力あり Then
            If MsgBox("選択項目に抜けがありますが、続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        '画面からデータ変数への転送。
        screen2Data()

        '入力チェック
        If Not IsDataOK() Then
            Exit Sub
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Limits the remarks to 110 characters before they are encoded by screen2Data.
        txt備考.MaxLength = 110

        mRadio介護度List = New RadioButton() {rb要介護1, rb要介護2, rb要介護3, rb要介護4, rb要介護5}
        mPoint介護度List = New Integer() {神奈川県準拠_要介護度1_点数, 神奈川県準拠_要介護度2_点数, 神奈川県準拠_要介護度3_点数, 神奈川県準拠_要介護度4_点数, 神奈川県準拠_要介護度5_点数}

        mRadio介護者の状況List = New RadioButton() {rb介護者の状況1, rb介護者の状況2, rb介護者の状況3, rb介護者の状況4, rb介護者の状況5, rb介護者の状況6}
        ' Same order as mRadio介護者の状況List, so for example rb介護者の状況3 scores 35 and rb介護者の状況4 scores
        ' 25.
        mPoint介護者の状況List = New Integer() {45, 40, 神奈川県準拠_介護者の状況_点数3, 25, 25, 25}

        ' This order must match mRadioButtonListOfList and mLbl点数List, because showMsg uses one
        ' index across all three.
        mPointListOfList = New Integer()() {mPoint介護度List, mPoint介護者の状況List}

        mRadioButtonListOfList = {mRadio介護度List, mRadio介護者の状況List}

        'イベント設定
        Dim RadioButtonList As RadioButton()
        Dim mRadio As RadioButton
        For Each RadioButtonList In mRadioButtonListOfList
            For Each mRadio In RadioButtonList
                AddHandler mRadio.CheckedChanged, AddressOf RadioButton_CheckedChanged
            Next
        Next

        ' Only a warning; loading continues, and data2Screen shows "----" for the waiting period.
        If FCLib.mAdo.isNullDate(データ_申込日) Then
            MsgBox("申込み日が未設定です。")
        End If

        ' Labels indexed by group; showMsg writes only indexes 0 and 1, and data2Screen resets all
        ' three to "  点".
        mLbl点数List = New Control() {lbl点数_介護度, lbl点数_家族の状況, lbl点数_自由項目}


        評価基準点数 = 0


        Is未入力あり = False
        ' Suppression wraps data2Screen because setting the care-level radio fires the handler
        ' attached above.
        mIsメッセージ抑止 = True
        data2Screen()
        mIsメッセージ抑止 = False

        ' The free-item handlers are attached only after data2Screen, so filling the text boxes
        ' does not run showMsg once per box.
        AddHandler num自由項目1_点数._MyTextChanged, AddressOf evValue_Changed
        AddHandler num自由項目2_点数._MyTextChanged, AddressOf evValue_Changed
        AddHandler num自由項目3_点数._MyTextChanged, AddressOf evValue_Changed

        AddHandler txt自由項目1.TextChanged, AddressOf evValue_Changed
        AddHandler txt自由項目2.TextChanged, AddressOf evValue_Changed
        AddHandler txt自由項目3.TextChanged, AddressOf evValue_Changed
    End Sub

    Private Sub evValue_Changed(ByVal sender As Object, ByVal e As EventArgs)
        showMsg()
    End Sub
    ''' <summary>
    ''' CheckedChanged fires for both the button being cleared and the one being set; only the newly
    ''' checked one acts.
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim radio As RadioButton = DirectCast(sender, RadioButton)
        If radio.Checked Then
            showMsg()

            ' Only care-level buttons (names containing 要介護) are compared with the applicant's
            ' recorded level; for example, picking 要介護4 for an applicant recorded as 要介護3 warns.
            If 0 < InStr(radio.Name, "要介護") Then
                If radio.Text <> 要介護度 Then
                    If Not mIsメッセージ抑止 Then
                        MsgBox("介護度が異なります")
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clearing AcceptButton stops Enter in the remarks box from pressing OK; LostFocus restores
    ''' it.
    ''' </summary>
    Private Sub txt備考_GotFocus(sender As Object, e As EventArgs) Handles txt備考.GotFocus
        Me.AcceptButton = Nothing
    End Sub
    Private Sub txt備考_LostFocus(sender As Object, e As EventArgs) Handles txt備考.LostFocus
        Me.AcceptButton = OK_Button
    End Sub


    ''' <summary>
    ''' Runs two passes over the three free items: first text without a score, then a score without
    ''' text. Each mismatch asks Yes/No, and the first No returns False; the result is True if there
    ''' are no mismatches or every answer is Yes.
    ''' </summary>
    Private Function IsDataOK() As Boolean
        If FCLib.mAdo.isNullInt(点数データ_自由項目1_点数) Then
            If "" <> 点数データ_自由項目1 Then
                If MsgBox("自由項目１ が入力されていますが、点数が未入力です。" + Chr(13) + Chr(13) + "続行しますか？", _
                   MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                    Return False
                End If
            End If
        End If
        If FCLib.mAdo.isNullInt(点数データ_自由項目2_点数) Then
            If "" <> 点数データ_自由項目2 Then
                If MsgBox("自由項目２ が入力されていますが、点数が未入力です。" + Chr(13) + Chr(13) + "続行しますか？", _
                   MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                    Return False
                End If
            End If
        End If
        If FCLib.mAdo.isNullInt(点数データ_自由項目3_点数) Then
            If "" <> 点数データ_自由項目3 Then
                If MsgBox("自由項目３ が入力されていますが、点数が未入力です。" + Chr(13) + Chr(13) + "続行しますか？", _
                   MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                    Return False
                End If
            End If
        End If


        If Not FCLib.mAdo.isNullInt(点数データ_自由項目1_点数) Then
            If "" = 点数データ_自由項目1 Then
                If MsgBox("自由項目１ が未入力で点数のみ入力されています。" + Chr(13) + Chr(13) + "続行しますか？", _
                   MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                    Return False
                End If
            End If
        End If
        If Not FCLib.mAdo.isNullInt(点数データ_自由項目2_点数) Then
            If "" = 点数データ_自由項目2 Then
                If MsgBox("自由項目２ が未入力で点数のみ入力されています。" + Chr(13) + Chr(13) + "続行しますか？", _
                   MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                    Return False
                End If
            End If
        End If
        If Not FCLib.mAdo.isNullInt(点数データ_自由項目3_点数) Then
            If "" = 点数データ_自由項目3 Then
                If MsgBox("自由項目３ が未入力で点数のみ入力されています。" + Chr(13) + Chr(13) + "続行しますか？", _
                   MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
                    Return False
                End If
            End If
        End If

        Return True

    End Function
    ''' <summary>
    ''' The total is reparsed from the label that showMsg last wrote, not recomputed here.
    ''' </summary>
    Private Sub screen2Data()
        '外部取得
        評価基準点数 = FCLib.fc.ToInt(lbl評価基準点数.Text, False)

        Dim rb As RadioButton

        'データ表示
        For Each rb In mRadio介護度List
            ' If no care level is checked, 点数データ_介護度 keeps its earlier value, unlike the caregiver
            ' field, which is reset to "" first.
            If rb.Checked Then
                点数データ_介護度 = rb.Text
                Exit For
            End If
        Next

        点数データ_介護者の状況 = ""
        ' The caregiver choice is stored as the button's Tag, and data2Screen matches on Tag to
        ' restore it.
        For Each rb In mRadio介護者の状況List
            If rb.Checked Then
                点数データ_介護者の状況 = CStr(rb.Tag)
                Exit For
            End If
        Next

        点数データ_自由項目1 = txt自由項目1.Text
        点数データ_自由項目2 = txt自由項目2.Text
        点数データ_自由項目3 = txt自由項目3.Text
        点数データ_自由項目1_点数 = IIf("" = num自由項目1_点数.Text, Integer.MinValue, FCLib.fc.ToInt(num自由項目1_点数.Text, False))
        点数データ_自由項目2_点数 = IIf("" = num自由項目2_点数.Text, Integer.MinValue, FCLib.fc.ToInt(num自由項目2_点数.Text, False))
        点数データ_自由項目3_点数 = IIf("" = num自由項目3_点数.Text, Integer.MinValue, FCLib.fc.ToInt(num自由項目3_点数.Text, False))
        点数データ_備考 = FCLib.fc.s文字関係.EncodeChar(txt備考.Text, True)
    End Sub

    Private Sub data2Screen()
        ' The name is cut to 13 half-width character widths so it fits the label.
        lbl氏名.Text = FCLib.fc.s文字関係.Mid_半角文字数指定(氏名, 13, True)
        lbl生年月日.Text = 生年月日
        lbl年齢.Text = "(" & 年齢 & "歳)"
        lbl性別.Text = 性別
        lbl要介護度.Text = 要介護度
        ' Mid(…, 3) drops the first two characters of 申請区分.
        lbl被保険者証有効期限.Text = "被保険者証有効期限：" & 被保険者証_有効期限 & " " & Mid(申請区分, 3)
        If FCLib.mAdo.isNullDate(データ_申込日) Then
            lbl申込日.Text = FCLib.fc.d日付関係.__和暦YMD_MyDate内部用(データ_申込日, "")
            lbl入所待機期間.Text = "----"


        Else
            lbl申込日.Text = FCLib.fc.d日付関係.和暦YMD(データ_申込日, False)
            ' The waiting period text comes from a shared helper that takes only the application
            ' date.
            lbl入所待機期間.Text = 施設版.cデータ_施設利用管理_利用申込み.点数データ_神奈川県準拠_入所待機期間(データ_申込日)
        End If

        Dim sKaigodo As String

        '点数データ
        Dim RadioButtons() As RadioButton
        Dim RadioButton As RadioButton
        ' All buttons are cleared first so that no choice from a previous load remains; clearing
        ' fires the handler, but unchecked buttons do nothing there.
        For Each RadioButtons In mRadioButtonListOfList
            For Each RadioButton In RadioButtons
                RadioButton.Checked = False
            Next
        Next

        Dim mLbl As Control
        For Each mLbl In mLbl点数List
            If TypeOf mLbl Is System.Windows.Forms.Label Then
                mLbl.Text = "  点"
            End If
        Next

        '点数データ
        sKaigodo = 点数データ_介護度
        ' With no saved choice, the applicant's current care level is preselected; for example, an
        ' empty value with 要介護度 = "要介護2" checks the rb要介護2 button whose Text matches, without a
        ' warning because of the suppression flag.
        If "" = sKaigodo Then
            sKaigodo = 要介護度
        End If
        Dim rb As RadioButton
        For Each rb In mRadio介護度List
            If rb.Text = sKaigodo Then
                rb.Checked = True
            End If
        Next

        For Each rb In mRadio介護者の状況List
            If CStr(rb.Tag) = 点数データ_介護者の状況 Then
                rb.Checked = True
            End If
        Next
        txt自由項目1.Text = 点数データ_自由項目1
        txt自由項目2.Text = 点数データ_自由項目2
        txt自由項目3.Text = 点数データ_自由項目3
        If FCLib.mAdo.isNullInt(点数データ_自由項目1_点数) Then
            num自由項目1_点数.Text = ""
        Else
            ' The Integer score is converted implicitly to text here.
            num自由項目1_点数.Text = 点数データ_自由項目1_点数
        End If
        If FCLib.mAdo.isNullInt(点数データ_自由項目2_点数) Then
            num自由項目2_点数.Text = ""
        Else
            num自由項目2_点数.Text = 点数データ_自由項目2_点数
        End If
        If FCLib.mAdo.isNullInt(点数データ_自由項目3_点数) Then
            num自由項目3_点数.Text = ""
        Else
            num自由項目3_点数.Text = 点数データ_自由項目3_点数
        End If
        txt備考.Text = FCLib.fc.s文字関係.DecodeChar(点数データ_備考, True)
        ' Called explicitly so the totals are correct even if no radio changed during the fill.
        showMsg()
    End Sub

    ''' <summary>
    ''' Rebuilds 評価基準点数 from scratch: one point value per checked group plus the sum of the three
    ''' free-item scores, then updates the labels and Is未入力あり.
    ''' </summary>
    Private Sub showMsg()


        評価基準点数 = 0

        Dim point As Integer

        'データ表示
        For RadioButtonListOfList_Index As Integer = 0 To mRadioButtonListOfList.Length - 1
            Dim isChecked As Boolean

            isChecked = False

            For RadioButtonList_Index As Integer = 0 To mRadioButtonListOfList(RadioButtonListOfList_Index).Length - 1
                If mRadioButtonListOfList(RadioButtonListOfList_Index)(RadioButtonList_Index).Checked Then
                    ' The point comes from the same two indexes as the button; for example, 要介護3
                    ' (30) plus 介護者の状況2 (40) gives 70 before free items.
                    point = mPointListOfList(RadioButtonListOfList_Index)(RadioButtonList_Index)
                    評価基準点数 = 評価基準点数 + point
                    mLbl点数List(RadioButtonListOfList_Index).ForeColor = Color.Blue
                    ' Right(" " + n, 2) pads to two characters: 5 becomes " 5点" and 45 becomes
                    ' "45点".
                    mLbl点数List(RadioButtonListOfList_Index).Text = "" & Strings.Right(" " + Format(point, "0"), 2) & "点"
                    isChecked = True
                    Exit For
                End If
            Next
            mLbl点数List(RadioButtonListOfList_Index).Width = 46

            If Not isChecked Then
                mLbl点数List(RadioButtonListOfList_Index).ForeColor = Color.FromArgb(192, 0, 0)
                mLbl点数List(RadioButtonListOfList_Index).Text = "未設定"
            End If
        Next

        'brivitro、自由項目
        Dim tmpPoint%
        ' The free-item sum is computed directly from the score boxes, independent of the stored
        ' MinValue marker.
        tmpPoint = FCLib.fc.ToInt(num自由項目1_点数.Text, False) _
                   + FCLib.fc.ToInt(num自由項目2_点数.Text, False) _
                   + FCLib.fc.ToInt(num自由項目3_点数.Text, False)
        lbl自由項目_総合点数.Width = mLbl点数List(0).Width
        ' A free-item total of exactly 0 is shown as 未設定, the same as having no scores.
        If 0 = tmpPoint Then
            lbl自由項目_総合点数.ForeColor = Color.FromArgb(192, 0, 0)
            lbl自由項目_総合点数.Text = "未設定"
        Else
            lbl自由項目_総合点数.ForeColor = Color.Blue
            ' Padded to three characters: 15 becomes " 15点" and 120 becomes "120点".
            lbl自由項目_総合点数.Text = "" & Strings.Right(" " + Format(tmpPoint, "0"), 3) & "点"

        End If
        評価基準点数 += tmpPoint


        ' screen2Data reads this label back to fill the shared 評価基準点数.
        lbl評価基準点数.Text = "" & 評価基準点数

        lblメッセージ.Text = ""
        Is未入力あり = False
        For Each RadioButtonList In mRadioButtonListOfList
            Dim mIsNothingChecked As Boolean = True

            For Each radio As RadioButton In RadioButtonList
                If radio.Checked Then
                    mIsNothingChecked = False
                    Exit For
                End If
            Next

            ' Any group with nothing checked sets the flag; the message label stays empty in every
            ' case.
            If mIsNothingChecked Then
                lblメッセージ.Text = ""
                Is未入力あり = True

            End If
        Next

    End Sub

    ''' <summary>
    ''' Resets every shared 点数データ field to its empty state, then redraws under suppression; the care
    ''' level then falls back to the applicant's 要介護度, and the total is recomputed by data2Screen.
    ''' </summary>
    Private Sub btn全Clear_Click(sender As Object, e As EventArgs) Handles btn全Clear.Click
        If MsgBox("始めからやり直しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If


        評価基準点数 = 0

        'データ
        点数データ_介護度 = ""
        点数データ_介護者の状況 = ""
        点数データ_自由項目1 = ""
        点数データ_自由項目2 = ""
        点数データ_自由項目3 = ""
        点数データ_自由項目1_点数 = Integer.MinValue
        点数データ_自由項目2_点数 = Integer.MinValue
        点数データ_自由項目3_点数 = Integer.MinValue
        点数データ_備考 = ""

        mIsメッセージ抑止 = True
        data2Screen()
        mIsメッセージ抑止 = False

    End Sub


End Class
