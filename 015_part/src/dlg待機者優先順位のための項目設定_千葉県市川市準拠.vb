' A modal dialog that scores twelve groups of radio buttons into a summed point total and trades
' its inputs and results with the caller through Shared fields. Load pairs each button group with
' a parallel point array and a score label, hooks every button to one change handler, then calls
' data2Screen to restore saved selections from the 点数データ_ strings. Each new check reruns showMsg
' to recompute the total, and may warn when the 介護度 or 介護者の年齢 choice disagrees with 要介護度 or 年齢. OK
' runs screen2Data to write the checked button texts and the total back to the Shared fields.
Imports FCLib

Public Class dlg待機者優先順位のための項目設定_千葉県市川市準拠

    ''' <summary>
    ''' These Shared fields are the dialog's input and output; being Shared, they keep their values
    ''' across dialog instances, so a new instance starts from whatever the last one left.
    ''' </summary>
    Public Shared 氏名 As String
    Public Shared 生年月日 As String
    ''' <summary>
    ''' Besides being displayed, 年齢 drives the 介護者の年齢 default and its mismatch check, using the
    ''' bands 70 and over, 60 to 69, and under 60.
    ''' </summary>
    Public Shared 年齢 As Integer
    Public Shared 性別 As String

    Public Shared 要介護度 As String
    Public Shared 被保険者証_有効期限 As String
    ''' <summary>
    ''' When this is True, or when 被保険者証_有効期限 is empty, data2Screen paints the expiry label red.
    ''' </summary>
    Public Shared Is被保険者証_有効期限_1ヶ月未満 As Boolean

    Public Shared 更新キー As String

    ''' <summary>
    ''' showMsg sets this whenever at least one group has no checked button; OK then asks for
    ''' confirmation before saving.
    ''' </summary>
    Public Shared Is未入力あり As Boolean

    ''' <summary>
    ''' Recomputed from scratch by showMsg as the sum of the checked buttons' points, and parsed
    ''' back from lbl評価基準点数 in screen2Data.
    ''' </summary>
    Public Shared 評価基準点数 As Integer

    ''' <summary>
    ''' Each string holds the Text of the checked button in its group, or "" for none; data2Screen
    ''' restores selections by comparing these to button Text, so changing a button's Text in the
    ''' designer leaves older stored values matching nothing.
    ''' </summary>
    Public Shared 点数データ_介護度 As String
    Public Shared 点数データ_不適応行動 As String
    Public Shared 点数データ_利用率 As String
    Public Shared 点数データ_介護者の年齢 As String
    Public Shared 点数データ_介護負担 As String
    Public Shared 点数データ_介護者の障害_疾病 As String
    Public Shared 点数データ_介護者の就労 As String
    Public Shared 点数データ_育児_家族の病気 As String
    Public Shared 点数データ_介護者の意欲 As String
    Public Shared 点数データ_同居家族の補助 As String
    Public Shared 点数データ_別居家族の補助 As String
    Public Shared 点数データ_近隣者の協力 As String

    ''' <summary>
    ''' The radio, point and label arrays are parallel: outer index i is the same group in
    ''' mRadioButtonListOfList, mPointListOfList and mLbl点数List, and (i)(j) gives button j's points,
    ''' so order and lengths must stay aligned or showMsg adds the wrong points or goes out of
    ''' range.
    ''' </summary>
    Dim mRadioButtonListOfList As RadioButton()()
    Dim mRadio介護度List As RadioButton()
    Dim mRadio不適応行動List As RadioButton()
    Dim mRadio利用率List As RadioButton()
    Dim mRadio介護者の年齢List As RadioButton()
    Dim mRadio介護負担List As RadioButton()
    Dim mRadio介護者の障害_疾病List As RadioButton()
    Dim mRadio介護者の就労List As RadioButton()
    Dim mRadio育児_家族の病気List As RadioButton()
    Dim mRadio介護者の意欲List As RadioButton()
    Dim mRadio同居家族の補助List As RadioButton()
    Dim mRadio別居家族の補助List As RadioButton()
    Dim mRadio近隣者の協力List As RadioButton()

    Dim mPointListOfList As Integer()()
    Dim mPoint介護度List As Integer()
    Dim mPoint不適応行動List As Integer()
    Dim mPoint利用率List As Integer()
    Dim mPoint介護者の年齢List As Integer()
    Dim mPoint介護負担List As Integer()
    Dim mPoint介護者の障害_疾病List As Integer()
    Dim mPoint介護者の就労List As Integer()
    Dim mPoint育児_家族の病気List As Integer()
    Dim mPoint介護者の意欲List As Integer()
    Dim mPoint同居家族の補助List As Integer()
    Dim mPoint別居家族の補助List As Integer()
    Dim mPoint近隣者の協力List As Integer()

    Dim mLbl点数List As Label()

    ''' <summary>
    ''' True while code, not the user, is checking buttons, so the mismatch message boxes in
    ''' RadioButton_CheckedChanged stay silent.
    ''' </summary>
    Dim mIsメッセージ抑止 As Boolean

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If Is未入力あり Then
            If MsgBox("選択項目に抜けがありますが、続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' Runs before DialogResult is set so the Shared fields already hold the screen state when
        ' the caller's ShowDialog returns.
        screen2Data()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel skips screen2Data, so selections made since opening are not written back; the
        ' Shared fields keep their prior values, unless btn全Clear already emptied them.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Order matters: RadioButton_CheckedChanged expects index 0 to 4 to match 要介護５ down to
        ' 要介護１, worth 14, 12, 10, 6 and 6 points.
        mRadio介護度List = {RadioButton1, RadioButton2, RadioButton3, RadioButton4, RadioButton46}
        mPoint介護度List = {14, 12, 10, 6, 6}

        mRadio不適応行動List = {RadioButton10, RadioButton9, RadioButton8, RadioButton7}
        mPoint不適応行動List = {12, 8, 4, 0}

        mRadio利用率List = {RadioButton12, RadioButton11, RadioButton6, RadioButton5, RadioButton45}
        mPoint利用率List = {20, 16, 12, 8, 8}

        mRadio介護者の年齢List = {RadioButton16, RadioButton15, RadioButton14}
        mPoint介護者の年齢List = {6, 4, 2}

        mRadio介護負担List = {RadioButton18, RadioButton17, RadioButton13, RadioButton19}
        mPoint介護負担List = {6, 4, 2, 0}

        mRadio介護者の障害_疾病List = {RadioButton23, RadioButton22, RadioButton21, RadioButton20}
        mPoint介護者の障害_疾病List = {6, 4, 2, 0}

        ' Two buttons carry 6 points here, so a point value does not identify a button; that is
        ' one reason the saved value is the button Text.
        mRadio介護者の就労List = {RadioButton27, RadioButton47, RadioButton26, RadioButton25, RadioButton24}
        mPoint介護者の就労List = {6, 6, 4, 2, 0}

        mRadio育児_家族の病気List = {RadioButton31, RadioButton30, RadioButton29, RadioButton28}
        mPoint育児_家族の病気List = {6, 4, 2, 0}

        mRadio介護者の意欲List = {RadioButton35, RadioButton34, RadioButton33, RadioButton32}
        mPoint介護者の意欲List = {6, 4, 2, 0}

        mRadio同居家族の補助List = {RadioButton39, RadioButton38, RadioButton37}
        mPoint同居家族の補助List = {6, 4, 2}

        mRadio別居家族の補助List = {RadioButton41, RadioButton40, RadioButton36}
        mPoint別居家族の補助List = {6, 4, 2}

        mRadio近隣者の協力List = {RadioButton44, RadioButton43, RadioButton42}
        mPoint近隣者の協力List = {6, 4, 2}

        mPointListOfList = {mPoint介護度List, mPoint不適応行動List, mPoint利用率List,
                            mPoint介護者の年齢List, mPoint介護負担List, mPoint介護者の障害_疾病List,
                            mPoint介護者の就労List, mPoint育児_家族の病気List, mPoint介護者の意欲List,
                            mPoint同居家族の補助List, mPoint別居家族の補助List, mPoint近隣者の協力List}

        mRadioButtonListOfList = {mRadio介護度List, mRadio不適応行動List, mRadio利用率List,
                                  mRadio介護者の年齢List, mRadio介護負担List, mRadio介護者の障害_疾病List,
                                  mRadio介護者の就労List, mRadio育児_家族の病気List, mRadio介護者の意欲List,
                                  mRadio同居家族の補助List, mRadio別居家族の補助List, mRadio近隣者の協力List}

        ' Every button in every group is wired to the same handler here rather than through
        ' Handles clauses, so a button added to a group array is covered automatically.
        For Each radios As RadioButton() In mRadioButtonListOfList
            For Each radio As RadioButton In radios
                AddHandler radio.CheckedChanged, AddressOf RadioButton_CheckedChanged
            Next
        Next

        mLbl点数List = {lbl点数_介護度, lbl点数_不適応行動, lbl点数_利用率, _
                        lbl点数_介護者の年齢, lbl点数_介護負担, lbl点数_介護者の障害_疾病, _
                        lbl点数_介護者の就労, lbl点数_育児_家族の病気, lbl点数_介護者の意欲, _
                        lbl点数_同居家族の補助, lbl点数_別居家族の補助, lbl点数_近隣者の協力}

        評価基準点数 = 0
        Is未入力あり = False
        ' Suppression brackets data2Screen so that the default and restored checks do not raise
        ' mismatch boxes; data2Screen ends with its own showMsg call.
        mIsメッセージ抑止 = True

        data2Screen()

        mIsメッセージ抑止 = False
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button being unchecked and for the newly checked one;
    ''' every branch here requires Checked, so only the newly checked button triggers any work.
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim aRadio As RadioButton = CType(sender, RadioButton)

        If aRadio.Checked Then

            showMsg()
        End If

        Dim isCheckedButNotCandidate As Boolean = False

        ' Example: with 要介護度 = "要介護３", checking index 1 (要介護４, 12 points) sets the flag and shows
        ' the message unless suppressed; the selection and its points still stand.
        If aRadio.Checked AndAlso aRadio.Equals(mRadio介護度List(0)) AndAlso (要介護度 <> "要介護５") Then
            isCheckedButNotCandidate = True
        End If
        If aRadio.Checked AndAlso aRadio.Equals(mRadio介護度List(1)) AndAlso (要介護度 <> "要介護４") Then
            isCheckedButNotCandidate = True
        End If
        If aRadio.Checked AndAlso aRadio.Equals(mRadio介護度List(2)) AndAlso (要介護度 <> "要介護３") Then
            isCheckedButNotCandidate = True
        End If
        If aRadio.Checked AndAlso aRadio.Equals(mRadio介護度List(3)) AndAlso (要介護度 <> "要介護２") Then
            isCheckedButNotCandidate = True
        End If
        If aRadio.Checked AndAlso aRadio.Equals(mRadio介護度List(4)) AndAlso (要介護度 <> "要介護１") Then
            isCheckedButNotCandidate = True
        End If

        If isCheckedButNotCandidate AndAlso (mIsメッセージ抑止 = False) Then
            MsgBox("介護度が異なります")
        End If

        isCheckedButNotCandidate = False
        ' Bands: index 0 expects 年齢 of 70 or more, index 1 from 60 to 69, index 2 under 60. With
        ' 年齢 = 65, checking index 0 or index 2 warns, while index 1 does not.
        If aRadio.Checked AndAlso aRadio.Equals(mRadio介護者の年齢List(0)) AndAlso (年齢 < 70) Then
            isCheckedButNotCandidate = True

        ElseIf aRadio.Checked AndAlso aRadio.Equals(mRadio介護者の年齢List(1)) Then
            If (年齢 < 60) OrElse (年齢 >= 70) Then
                isCheckedButNotCandidate = True
            End If

        ElseIf aRadio.Checked AndAlso aRadio.Equals(mRadio介護者の年齢List(2)) AndAlso (年齢 >= 60) Then
            isCheckedButNotCandidate = True

        End If

        If isCheckedButNotCandidate AndAlso (mIsメッセージ抑止 = False) Then
            MsgBox("介護者の年齢が異なります")

        End If
    End Sub

    ''' <summary>
    ''' The total is taken from the label text that showMsg last wrote, not from the field directly.
    ''' </summary>
    Private Sub screen2Data()
        評価基準点数 = fc.ToInt(lbl評価基準点数.Text, False)

        点数データ_介護度 = ""
        ' Each group saves the Text of the first checked button found, or "" when the group is
        ' unanswered.
        For Each radio As RadioButton In mRadio介護度List
            If radio.Checked Then
                点数データ_介護度 = radio.Text
                Exit For
            End If
        Next

        点数データ_不適応行動 = ""
        For Each radio As RadioButton In mRadio不適応行動List
            If radio.Checked Then
                点数データ_不適応行動 = radio.Text
                Exit For
            End If
        Next

        点数データ_利用率 = ""
        For Each radio As RadioButton In mRadio利用率List
            If radio.Checked Then
                点数データ_利用率 = radio.Text
                Exit For
            End If
        Next

        点数データ_介護者の年齢 = ""
        For Each radio As RadioButton In mRadio介護者の年齢List
            If radio.Checked Then
                点数データ_介護者の年齢 = radio.Text
                Exit For
            End If
        Next

        点数データ_介護負担 = ""
        For Each radio As RadioButton In mRadio介護負担List
            If radio.Checked Then
                点数データ_介護負担 = radio.Text
                Exit For
            End If
        Next

        点数データ_介護者の障害_疾病 = ""
        For Each radio As RadioButton In mRadio介護者の障害_疾病List
            If radio.Checked Then
                点数データ_介護者の障害_疾病 = radio.Text
                Exit For
            End If
        Next

        点数データ_介護者の就労 = ""
        For Each radio As RadioButton In mRadio介護者の就労List
            If radio.Checked Then
                点数データ_介護者の就労 = radio.Text
                Exit For
            End If
        Next

        点数データ_育児_家族の病気 = ""
        For Each radio As RadioButton In mRadio育児_家族の病気List
            If radio.Checked Then
                点数データ_育児_家族の病気 = radio.Text
                Exit For
            End If
        Next

        点数データ_介護者の意欲 = ""
        For Each radio As RadioButton In mRadio介護者の意欲List
            If radio.Checked Then
                点数データ_介護者の意欲 = radio.Text
                Exit For
            End If
        Next

        点数データ_同居家族の補助 = ""
        For Each radio As RadioButton In mRadio同居家族の補助List
            If radio.Checked Then
                点数データ_同居家族の補助 = radio.Text
                Exit For
            End If
        Next

        点数データ_別居家族の補助 = ""
        For Each radio As RadioButton In mRadio別居家族の補助List
            If radio.Checked Then
                点数データ_別居家族の補助 = radio.Text
                Exit For
            End If
        Next

        点数データ_近隣者の協力 = ""
        For Each radio As RadioButton In mRadio近隣者の協力List
            If radio.Checked Then
                点数データ_近隣者の協力 = radio.Text
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills the person labels, unchecks every button, then re-checks one per group by matching
    ''' stored Text, defaulting 介護度 and 介護者の年齢 from 要介護度 and 年齢 when nothing is stored, and finally
    ''' recomputes through showMsg.
    ''' </summary>
    Private Sub data2Screen()
        lbl氏名.Text = 氏名
        lbl生年月日.Text = 生年月日
        lbl年齢.Text = "(" & 年齢 & "歳)"
        lbl性別.Text = 性別
        lbl要介護度.Text = 要介護度

        Dim msg As String = 被保険者証_有効期限
        ' An empty expiry displays as 未登録 and is also painted red by the next check.
        If "" = msg Then
            msg = "未登録"
        End If
        lbl被保険者証有効期限.Text = "被保険者証有効期限：" & msg
        If Is被保険者証_有効期限_1ヶ月未満 OrElse ("" = 被保険者証_有効期限) Then
            lbl被保険者証有効期限.ForeColor = Color.FromArgb(&HC0, 0, 0)
        End If

        ' Unchecking raises CheckedChanged, but the handler does nothing for an unchecked button,
        ' so this clear is silent.
        For Each radios As RadioButton() In mRadioButtonListOfList
            For Each radio As RadioButton In radios
                radio.Checked = False
            Next
        Next

        For Each lbl As Label In mLbl点数List
            lbl.Text = "  点"
        Next

        Dim candidate As String
        candidate = 点数データ_介護度
        ' With nothing stored, 要介護度 is matched to button Text directly, except "要介護２", which is
        ' mapped explicitly to index 3's Text; a value matching no button leaves the group showing
        ' 未設定.
        If "" = candidate Then
            candidate = 要介護度

            If candidate = "要介護２" Then
                candidate = mRadio介護度List(&H3).Text
            End If
        End If

        For Each radio As RadioButton In mRadio介護度List

            If radio.Text = candidate Then
                radio.Checked = True
            End If
        Next

        candidate = 点数データ_介護者の年齢
        If "" = candidate Then

            ' Example: 年齢 72 selects index 0, 65 selects index 1, 59 selects index 2, the same
            ' bands the change handler checks, so a default never warns.
            If 年齢 >= 70 Then
                candidate = mRadio介護者の年齢List(0).Text

            ElseIf 年齢 >= 60 Then
                candidate = mRadio介護者の年齢List(1).Text

            Else
                candidate = mRadio介護者の年齢List(2).Text
            End If
        End If

        For Each radio As RadioButton In mRadio介護者の年齢List

            If radio.Text = candidate Then
                radio.Checked = True
            End If
        Next

        ' The remaining groups have no default: when the stored string is "", no button matches
        ' and the group stays unset.
        For Each radio As RadioButton In mRadio不適応行動List

            If radio.Text = 点数データ_不適応行動 Then
                radio.Checked = True
            End If
        Next

        For Each radio As RadioButton In mRadio利用率List

            If radio.Text = 点数データ_利用率 Then
                radio.Checked = True
            End If
        Next

        For Each radio As RadioButton In mRadio介護負担List

            If radio.Text = 点数データ_介護負担 Then
                radio.Checked = True
            End If
        Next

        For Each radio As RadioButton In mRadio介護者の障害_疾病List

            If radio.Text = 点数データ_介護者の障害_疾病 Then
                radio.Checked = True
            End If
        Next

        For Each radio As RadioButton In mRadio介護者の就労List

            If radio.Text = 点数データ_介護者の就労 Then
                radio.Checked = True
            End If
        Next

        For Each radio As RadioButton In mRadio育児_家族の病気List

            If radio.Text = 点数データ_育児_家族の病気 Then
                radio.Checked = True
            End If
        Next

        For Each radio As RadioButton In mRadio介護者の意欲List

            If radio.Text = 点数データ_介護者の意欲 Then
                radio.Checked = True
            End If
        Next

        For Each radio As RadioButton In mRadio同居家族の補助List

            If radio.Text = 点数データ_同居家族の補助 Then
                radio.Checked = True
            End If
        Next

        For Each radio As RadioButton In mRadio別居家族の補助List

            If radio.Text = 点数データ_別居家族の補助 Then
                radio.Checked = True
            End If
        Next

        For Each radio As RadioButton In mRadio近隣者の協力List

            If radio.Text = 点数データ_近隣者の協力 Then
                radio.Checked = True
            End If
        Next

        ' Needed because checks made above with suppression still call showMsg per check, but
        ' groups left unset would not otherwise be marked 未設定.
        showMsg()
    End Sub

    ''' <summary>
    ''' Two passes over the groups: the first sums the checked buttons' points and writes each score
    ''' label, the second sets Is未入力あり when any group is empty.
    ''' </summary>
    Private Sub showMsg()
        評価基準点数 = 0

        For i As Integer = 0 To mRadioButtonListOfList.Length - 1

            Dim isSelected As Boolean = False

            For j As Integer = 0 To mRadioButtonListOfList(i).Length - 1

                If mRadioButtonListOfList(i)(j).Checked Then
                    Dim point As Integer
                    ' Example: checking 介護度 index 2 (10) and 利用率 index 0 (20) with every other
                    ' group empty gives a total of 30.
                    point = mPointListOfList(i)(j)
                    評価基準点数 += point

                    mLbl点数List(i).ForeColor = Color.Blue
                    ' Right(" " & n, 2) pads to two characters: 6 becomes " 6点", 14 becomes "14点";
                    ' a three-digit point value would lose its leading digit.
                    mLbl点数List(i).Text = "" & Microsoft.VisualBasic.Right(" " & Microsoft.VisualBasic.Format(point, "0"), 2) & "点"
                    isSelected = True

                    Exit For
                End If
            Next

            mLbl点数List(i).Width = 45

            If isSelected = False Then
                ' A group with no checked button shows 未設定 in the same dark red used for a missing
                ' expiry.
                mLbl点数List(i).ForeColor = Color.FromArgb(&HC0, 0, 0)
                mLbl点数List(i).Text = "未設定"
            End If
        Next

        lbl評価基準点数.Text = "" & 評価基準点数

        lblメッセージ.Text = ""
        Is未入力あり = False

        ' Is未入力あり is reset just above and set to True here only if some group has no checked
        ' button, so it always reflects the latest screen.
        For Each radios As RadioButton() In mRadioButtonListOfList

            Dim isUnSelected As Boolean = True

            For Each radio As RadioButton In radios
                If radio.Checked Then
                    isUnSelected = False
                    Exit For
                End If
            Next

            If isUnSelected Then
                lblメッセージ.Text = ""
                Is未入力あり = True
            End If

        Next


    End Sub

    ''' <summary>
    ''' Clearing empties the Shared 点数データ_ strings immediately, so even a later Cancel leaves them
    ''' empty; data2Screen then reapplies the 介護度 and 介護者の年齢 defaults under suppression.
    ''' </summary>
    Private Sub btn全Clear_Click(sender As Object, e As EventArgs) Handles btn全Clear.Click
        If MsgBox("始めからやり直しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        評価基準点数 = 0
        点数データ_介護度 = ""
        点数データ_不適応行動 = ""
        点数データ_利用率 = ""
        点数データ_介護者の年齢 = ""
        点数データ_介護負担 = ""
        点数データ_介護者の障害_疾病 = ""
        点数データ_介護者の就労 = ""
        点数データ_育児_家族の病気 = ""
        点数データ_介護者の意欲 = ""
        点数データ_同居家族の補助 = ""
        点数データ_別居家族の補助 = ""
        点数データ_近隣者の協力 = ""

        mIsメッセージ抑止 = True
        data2Screen()
        mIsメッセージ抑止 = False
    End Sub
End Class
