' Scoring dialog for a waiting-list priority rating. The caller fills the Shared fields with the
' person's details and any saved score choices, shows the form, and reads the Shared score fields
' back after an OK result. On load, parallel arrays link each option group's controls to their
' point values and score labels, and one CheckedChanged handler is hooked to every option.
' data2Screen then restores saved choices by matching control Text. Each change reruns showMsg,
' which builds first-stage and second-stage sums and flags empty groups; OK copies the selections
' back through screen2Data, and the class-level Shared state outlives any single dialog instance.
Imports FCLib

Public Class dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠

#Region "変数"

    ''' <summary>
    ''' Inputs set by the caller before showing the dialog; data2Screen only displays them, and 要介護度
    ''' also serves as the default care-level choice and as the reference for the care-level
    ''' mismatch warning.
    ''' </summary>
    Public Shared 氏名 As String
    Public Shared 生年月日 As String
    Public Shared 年齢 As Integer
    Public Shared 性別 As String
    Public Shared 要介護度 As String
    Public Shared 被保険者証_有効期限 As String
    Public Shared Is被保険者証_有効期限_1ヶ月未満 As Boolean

    Public Shared 更新キー As String

    ''' <summary>
    ''' Recomputed by every showMsg run; True when at least one option group has nothing selected,
    ''' which makes OK ask for confirmation.
    ''' </summary>
    Public Shared Is未入力あり As Boolean
    ''' <summary>
    ''' Grand total of all selected points, written by showMsg and reread from its label text by
    ''' screen2Data.
    ''' </summary>
    Public Shared 評価基準点数 As Integer

    ''' <summary>
    ''' The first-stage sum covers care level, caregiver presence and caregiver situation, and the
    ''' second-stage sum covers the other four groups; both are rewritten on every recalculation,
    ''' including before Cancel.
    ''' </summary>
    Public Shared 第一次判定_点数合計 As Integer
    Public Shared 第二次判定_点数合計 As Integer

    ''' <summary>
    ''' Saved selections are stored as the Text of the chosen control, so restoring them depends on
    ''' the control captions staying identical; an empty string means nothing was chosen.
    ''' </summary>
    Public Shared 点数データ_介護度 As String
    Public Shared 点数データ_介護者の有無 As String
    Public Shared 点数データ_介護者の状況_有無 As String
    Public Shared 点数データ_介護者の状況_介護者氏名 As String
    Public Shared 点数データ_介護者の状況_続柄 As String
    Public Shared 点数データ_介護者の状況1 As String
    Public Shared 点数データ_介護者の状況2 As String
    Public Shared 点数データ_日常生活自立度 As String
    Public Shared 点数データ_問題行動の程度 As String
    Public Shared 点数データ_家族等の介護能力 As String
    Public Shared 点数データ_生活の場所 As String

    ''' <summary>
    ''' Eight option groups; the first seven line up by index with mPointListOfList and mLbl点数List,
    ''' while the eighth (該当/非該当) has no point table or label of its own.
    ''' </summary>
    Dim mRadioButtonListOfList As Control()()
    Dim mRadio介護度List() As RadioButton
    Dim mRadio介護者の有無List() As RadioButton
    Dim mChk介護者の状況List() As CheckBox
    Dim mRadio日常生活自立度List() As RadioButton
    Dim mRadio問題行動の程度List() As RadioButton
    Dim mRadio家族等の介護能力List() As RadioButton
    Dim mRadio生活の場所List() As RadioButton
    Dim mRadio介護者の状況_有無List() As RadioButton

    ''' <summary>
    ''' Point tables parallel to the control arrays: the value at position k belongs to the control
    ''' at position k of the same group.
    ''' </summary>
    Dim mPointListOfList As Integer()()
    Dim mPoint介護度List As Integer()
    Dim mPoint介護者の有無List As Integer()
    Dim mPoint介護者の状況List As Integer()
    Dim mPoint日常生活自立度List As Integer()
    Dim mPoint問題行動の程度List As Integer()
    Dim mPoint家族等の介護能力List As Integer()
    Dim mPoint生活の場所List As Integer()

    Dim mLbl点数List As Label()
    ''' <summary>
    ''' While True, the care-level mismatch warning is not shown; it is set around programmatic
    ''' restores.
    ''' </summary>
    Dim mIsメッセージ抑止 As Boolean


#End Region


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '-----------------------------------------------------------------------
        ' 機能      : 閉じる
        '
        ' 返り値    : なし
        '
        ' 機能説明  : 
        '
        ' 備考      : 
        '-----------------------------------------------------------------------
        If Is未入力あり Then
            ' Is未入力あり reflects the latest showMsg run; answering No keeps the dialog open with
            ' nothing saved.
            If MsgBox("選択項目に抜けがありますが、続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return
            End If
        End If

        ' Only the OK path copies the on-screen selections into the Shared score fields.
        Call screen2Data()

        DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        '-----------------------------------------------------------------------
        ' 機能      : キャンセル
        '
        ' 返り値    : なし
        '
        ' 機能説明  : 
        '
        ' 備考      : 
        '-----------------------------------------------------------------------
        DialogResult = System.Windows.Forms.DialogResult.Cancel

        ' Score-data fields keep their previous values, although showMsg has already updated the
        ' Shared totals and the unfilled flag.
        Me.Close()

    End Sub

    Private Sub Dialog1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '-----------------------------------------------------------------------
        ' 機能      : ロード
        '
        ' 返り値    : なし
        '
        ' 機能説明  : 
        '
        ' 備考      : 
        '-----------------------------------------------------------------------

        '配列初期化
        mRadio介護度List = {RadioButton46, RadioButton4, RadioButton3, RadioButton2, RadioButton1}
        ' Example: the third care-level button, which the handler compares with 要介護３, is worth 30
        ' points.
        mPoint介護度List = {10, 20, 30, 40, 50}
        mRadio介護者の有無List = {RadioButton16, RadioButton15, RadioButton14, RadioButton5}
        mPoint介護者の有無List = {50, 10, 15, 20}
        mChk介護者の状況List = {CheckBox1, CheckBox2, CheckBox3, CheckBox4}
        mPoint介護者の状況List = {10, 5, 10, 10}
        mRadio日常生活自立度List = {RadioButton41, RadioButton40, RadioButton36, RadioButton11, RadioButton6, RadioButton12, RadioButton20, RadioButton9}
        ' Eight buttons; the last one scores 0, but it still counts as a selection, so the group
        ' is not reported as unset.
        mPoint日常生活自立度List = {1, 2, 2, 3, 3, 4, 4, 0}
        mRadio問題行動の程度List = {RadioButton44, RadioButton43, RadioButton42}
        mPoint問題行動の程度List = {6, 4, 2}
        mRadio家族等の介護能力List = {RadioButton23, RadioButton22, RadioButton21, RadioButton7}
        mPoint家族等の介護能力List = {8, 5, 2, 0}
        mRadio生活の場所List = {RadioButton8, RadioButton26, RadioButton25, RadioButton24, RadioButton27, RadioButton28, RadioButton29}
        mPoint生活の場所List = {12, 1, 4, 8, 10, 8, 7}
        mRadio介護者の状況_有無List = {radio介護者の状況_該当, radio介護者の状況_非該当}

        ' Seven point tables in the same order as the first seven control groups; the 有無 radio
        ' pair comes last and has no table.
        mPointListOfList = New Integer()() {mPoint介護度List, mPoint介護者の有無List, mPoint介護者の状況List, mPoint日常生活自立度List,
                                            mPoint問題行動の程度List, mPoint家族等の介護能力List, mPoint生活の場所List}

        mRadioButtonListOfList = New Control()() {mRadio介護度List, mRadio介護者の有無List, mChk介護者の状況List, mRadio日常生活自立度List,
                                            mRadio問題行動の程度List, mRadio家族等の介護能力List, mRadio生活の場所List, mRadio介護者の状況_有無List}

        ' Hooked before data2Screen, so programmatic checks during a restore also run the handler
        ' and its recalculation.
        For Each list As Control() In mRadioButtonListOfList
            For Each b As Control In list
                If TypeOf (b) Is RadioButton Then
                    AddHandler CType(b, RadioButton).CheckedChanged, AddressOf RadioButton_CheckedChanged
                Else
                    AddHandler CType(b, CheckBox).CheckedChanged, AddressOf RadioButton_CheckedChanged
                End If
            Next
        Next

        mLbl点数List = {lbl点数_介護度, lbl点数_介護者の有無, lbl点数_介護者の状況, lbl点数_日常生活自立度, lbl点数_問題行動の程度, lbl点数_家族等の介護能力, lbl点数_生活の場所}
        評価基準点数 = 0
        Is未入力あり = False
        ' The history key is set before the entries are loaded, and loading happens before
        ' data2Screen assigns the stored relationship value.
        MyHistoryCombo1._Myヒストリ項目名 = "待機者優先順位点数表_続柄"
        MyHistoryCombo1._Myデータ読込み("")

        ' Suppress the care-level warning while saved or default values are pushed to the screen.
        mIsメッセージ抑止 = True
        Call data2Screen()
        mIsメッセージ抑止 = False

    End Sub

    Private Sub RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        '-----------------------------------------------------------------------
        ' 機能      : 選択変更
        '
        ' 返り値    : なし
        '
        ' 機能説明  : 
        '
        ' 備考      : 
        '-----------------------------------------------------------------------

        Dim senderRadioButton As RadioButton = Nothing
        Dim b As Boolean = False
        ' A radio CheckedChanged fires both for the button losing the check and for the one
        ' gaining it; recalculating only on the checked one avoids a redundant pass.
        If TypeOf (sender) Is RadioButton Then
            b = CType(sender, RadioButton).Checked
            senderRadioButton = sender
        Else
            b = CType(sender, CheckBox).Checked
        End If

        If b Then
            Call showMsg()
        End If

        ' Checkboxes recalculate on every change, including unchecking, because removing a box
        ' lowers the total; a newly checked box therefore recalculates twice.
        If Not (TypeOf (sender) Is RadioButton) Then
            Call showMsg()
            Return
        End If

        ' Selecting 非該当 clears all caregiver-situation boxes; each cleared box fires this handler
        ' again and refreshes the scores.
        If mRadio介護者の状況_有無List(1).Checked = True AndAlso mRadio介護者の状況_有無List(1).Equals(sender) Then
            For Each cb As CheckBox In mChk介護者の状況List
                cb.Checked = False
            Next
        End If

        Dim b2 As Boolean = False
        ' Button position n (0-based) is expected to match 要介護(n+1) in 要介護度; for example, checking
        ' the fourth button while 要介護度 is 要介護２ sets b2 and shows the warning.
        If CType(sender, RadioButton).Checked = True AndAlso senderRadioButton.Equals(mRadio介護度List(0)) AndAlso 要介護度 <> "要介護１" Then
            b2 = True
        End If
        If CType(sender, RadioButton).Checked = True AndAlso senderRadioButton.Equals(mRadio介護度List(1)) AndAlso 要介護度 <> "要介護２" Then
            b2 = True
        End If
        If CType(sender, RadioButton).Checked = True AndAlso senderRadioButton.Equals(mRadio介護度List(2)) AndAlso 要介護度 <> "要介護３" Then
            b2 = True
        End If
        If CType(sender, RadioButton).Checked = True AndAlso senderRadioButton.Equals(mRadio介護度List(3)) AndAlso 要介護度 <> "要介護４" Then
            b2 = True
        End If
        If CType(sender, RadioButton).Checked = True AndAlso senderRadioButton.Equals(mRadio介護度List(4)) AndAlso 要介護度 <> "要介護５" Then
            b2 = True
        End If
        If b2 AndAlso mIsメッセージ抑止 = False Then
            MsgBox("介護度が異なります")
        End If


    End Sub


#Region "private"

    ''' <summary>
    ''' Reads the choices back into the Shared fields as control captions, so that data2Screen can
    ''' re-select them later by matching Text.
    ''' </summary>
    Private Sub screen2Data()
        '-----------------------------------------------------------------------
        ' 機能      : 画面内容を公開プロパティへセット
        '
        ' 返り値    : なし
        '
        ' 機能説明  : 
        '
        ' 備考      : 
        '-----------------------------------------------------------------------
        評価基準点数 = fc.ToInt(lbl評価基準点数.Text, False)

        For Each r As RadioButton In mRadio介護度List
            If r.Checked Then
                点数データ_介護度 = r.Text
                Exit For
            End If
        Next


        点数データ_介護者の有無 = ""
        For Each r As RadioButton In mRadio介護者の有無List
            If r.Checked Then
                点数データ_介護者の有無 = r.Text
                Exit For
            End If
        Next

        点数データ_介護者の状況_有無 = ""
        If radio介護者の状況_該当.Checked = True Then
            点数データ_介護者の状況_有無 = "該当"
        Else
            点数データ_介護者の状況_有無 = "非該当"
        End If

        点数データ_介護者の状況_続柄 = ""

        点数データ_介護者の状況1 = ""
        点数データ_介護者の状況2 = ""
        ' At most two boxes can be checked because showMsg disables the rest, which matches the
        ' two slots; in checkbox order, the first checked box goes to 状況1 and the second to 状況2.
        For Each r As CheckBox In mChk介護者の状況List
            If r.Checked Then
                If "" = 点数データ_介護者の状況1 Then
                    点数データ_介護者の状況1 = r.Text
                Else
                    点数データ_介護者の状況2 = r.Text
                End If
            End If
        Next

        点数データ_日常生活自立度 = ""
        For Each r As RadioButton In mRadio日常生活自立度List
            If r.Checked Then
                点数データ_日常生活自立度 = r.Text
                Exit For
            End If
        Next

        点数データ_問題行動の程度 = ""
        For Each r As RadioButton In mRadio問題行動の程度List
            If r.Checked Then
                点数データ_問題行動の程度 = r.Text
                Exit For
            End If
        Next

        点数データ_家族等の介護能力 = ""
        For Each r As RadioButton In mRadio家族等の介護能力List
            If r.Checked Then
                点数データ_家族等の介護能力 = r.Text
                Exit For
            End If
        Next

        点数データ_生活の場所 = ""
        For Each r As RadioButton In mRadio生活の場所List
            If r.Checked Then
                点数データ_生活の場所 = r.Text
                Exit For
            End If
        Next

        点数データ_介護者の状況_介護者氏名 = TextBox1.Text
        点数データ_介護者の状況_続柄 = MyHistoryCombo1._Myデータ取得または設定

    End Sub


    ''' <summary>
    ''' Clears every option before reselecting, so no earlier check survives; stored text that
    ''' matches no caption leaves that group empty.
    ''' </summary>
    Private Sub data2Screen()
        '-----------------------------------------------------------------------
        ' 機能      : 公開プロパティ内容を画面へセット
        '
        ' 返り値    : なし
        '
        ' 機能説明  : 
        '
        ' 備考      : 
        '-----------------------------------------------------------------------
        lbl氏名.Text = 氏名
        lbl生年月日.Text = 生年月日
        lbl年齢.Text = "(" & 年齢 & "歳)"
        lbl性別.Text = 性別
        lbl要介護度.Text = 要介護度

        Dim yuko As String = 被保険者証_有効期限
        ' The substitution is for display only; the empty check below still tests the raw field.
        If "" = yuko Then yuko = "未登録"

        lbl被保険者証有効期限.Text = "被保険者証有効期限：" & yuko

        ' The label turns red when the expiry is under one month away or missing.
        If Is被保険者証_有効期限_1ヶ月未満 OrElse "" = 被保険者証_有効期限 Then
            lbl被保険者証有効期限.ForeColor = Color.FromArgb(&HC0, 0, 0)
        End If

        For Each list As Control() In mRadioButtonListOfList
            For Each b As Control In list
                If TypeOf (b) Is RadioButton Then
                    CType(b, RadioButton).Checked = False
                Else
                    CType(b, CheckBox).Checked = False
                End If
            Next
        Next

        For Each l As Label In mLbl点数List
            l.Text = "  点"
        Next

        Dim s As String

        s = 点数データ_介護度
        ' With no saved care-level choice, the current 要介護度 is used instead, so a new rating
        ' preselects the button whose caption equals it.
        If "" = s Then s = 要介護度

        For Each r As RadioButton In mRadio介護度List
            If r.Text = s Then r.Checked = True
        Next

        For Each r As RadioButton In mRadio介護者の有無List
            If r.Text = 点数データ_介護者の有無 Then r.Checked = True
        Next

        ' Both radios stay unchecked when the stored value is empty, which leaves the 有無 group
        ' unanswered.
        radio介護者の状況_非該当.Checked = ("非該当" = 点数データ_介護者の状況_有無)
        radio介護者の状況_該当.Checked = ("該当" = 点数データ_介護者の状況_有無)

        For Each r As CheckBox In mChk介護者の状況List
            If r.Text = 点数データ_介護者の状況1 OrElse r.Text = 点数データ_介護者の状況2 Then r.Checked = True
        Next

        For Each r As RadioButton In mRadio日常生活自立度List
            If r.Text = 点数データ_日常生活自立度 Then r.Checked = True
        Next

        For Each r As RadioButton In mRadio問題行動の程度List
            If r.Text = 点数データ_問題行動の程度 Then r.Checked = True
        Next

        For Each r As RadioButton In mRadio家族等の介護能力List
            If r.Text = 点数データ_家族等の介護能力 Then r.Checked = True
        Next

        For Each r As RadioButton In mRadio生活の場所List
            If r.Text = 点数データ_生活の場所 Then r.Checked = True
        Next

        TextBox1.Text = 点数データ_介護者の状況_介護者氏名
        MyHistoryCombo1._Myデータ取得または設定 = 点数データ_介護者の状況_続柄

        ' Recalculate so the score labels and totals match the restored selections.
        Call showMsg()
    End Sub

    ''' <summary>
    ''' Rebuilds all totals and labels from scratch on each call, then flags empty groups and
    ''' enforces the two-box limit on the caregiver-situation boxes.
    ''' </summary>
    Private Sub showMsg()
        '-----------------------------------------------------------------------
        ' 機能      : メッセージ表示
        '
        ' 返り値    : なし
        '
        ' 機能説明  : 
        '
        ' 備考      : 
        '-----------------------------------------------------------------------
        評価基準点数 = 0

        Dim 示一次 As Integer = 0
        Dim 示二次 As Integer = 0


        For i As Integer = 0 To mRadioButtonListOfList.Length - 1

            ' The eighth group (該当/非該当) is recognised by its first control and skipped before the
            ' seven-entry point and label arrays are indexed. Because it runs last, it can replace
            ' the situation label with 0点 after the checkbox group has marked that label 未設定.
            If radio介護者の状況_該当.Equals(mRadioButtonListOfList(i)(0)) Then
                '介護者の状況

                If radio介護者の状況_非該当.Checked Then
                    mLbl点数List(2).ForeColor = Color.Blue
                    mLbl点数List(2).Text = "0点"

                End If
                Continue For
            End If

            Dim bRadioSelect As Boolean = False
            Dim b該当時点数有効 As Boolean = True

            Dim point As Integer
            Dim checked As Boolean

            Dim mindPoint As Integer = 0

            For index As Integer = 0 To mRadioButtonListOfList(i).Length - 1
                checked = False

                If TypeOf (mRadioButtonListOfList(i)(index)) Is RadioButton Then
                    checked = CType(mRadioButtonListOfList(i)(index), RadioButton).Checked
                Else
                    checked = CType(mRadioButtonListOfList(i)(index), CheckBox).Checked
                    ' Checkbox points count only when 該当 is selected; otherwise they add 0.
                    b該当時点数有効 = radio介護者の状況_該当.Checked
                End If

                If radio介護者の状況_非該当.Equals(mRadioButtonListOfList(i)(index)) Then Continue For

                If checked Then
                    point = mPointListOfList(i)(index)
                    If Not b該当時点数有効 Then point = 0

                    評価基準点数 = 評価基準点数 + point
                    ' mindPoint accumulates the checkbox group; for example, CheckBox1 and
                    ' CheckBox3 with 該当 give 10 + 10 = 20, shown as 20点.
                    mindPoint = mindPoint + point

                    If mRadioButtonListOfList(i).Equals(mRadio介護度List) OrElse
                        mRadioButtonListOfList(i).Equals(mRadio介護者の有無List) Then
                        示一次 = 示一次 + point
                    ElseIf mRadioButtonListOfList(i).Equals(mChk介護者の状況List) Then
                        示一次 = 示一次 + point
                    Else
                        示二次 = 示二次 + point
                    End If

                    bRadioSelect = True
                    mLbl点数List(i).ForeColor = Color.Blue

                    If TypeOf (mRadioButtonListOfList(i)(index)) Is RadioButton Then
                        ' Right-aligns the value to two characters, so 5 becomes " 5点" and 30
                        ' stays "30点"; a radio group has only one selection, so the loop exits
                        ' here.
                        mLbl点数List(i).Text = "" & Microsoft.VisualBasic.Right(" " & Format(point, "0"), 2) & "点"
                        Exit For
                    Else
                        mLbl点数List(i).Text = "" & Microsoft.VisualBasic.Right(" " & Format(mindPoint, "0"), 2) & "点"
                        If radio介護者の状況_該当.Checked OrElse radio介護者の状況_非該当.Checked Then bRadioSelect = True

                    End If
                End If

            Next
            mLbl点数List(i).Width = 45
            ' A group with no checked control shows 未設定 in red.
            If Not bRadioSelect Then
                mLbl点数List(i).ForeColor = Color.FromArgb(&HC0, 0, 0)
                mLbl点数List(i).Text = "未設定"
            End If
        Next

        lbl評価基準点数.Text = "" & 評価基準点数
        lbl評価基準点数_一次と二次判定.Text = String.Format("(一次判定 {0}点 + 二次判定 {1}点)", 示一次, 示二次)

        第一次判定_点数合計 = 示一次
        第二次判定_点数合計 = 示二次

        lblメッセージ.Text = ""
        Is未入力あり = False

        ' In the unfilled check, a group counts as answered if any of its controls is checked; for
        ' the checkbox group, a checked 非該当 also counts.
        For Each list As Control() In mRadioButtonListOfList
            Dim ok未入力 As Boolean = True

            For Each b As Control In list
                If TypeOf (b) Is RadioButton Then
                    If CType(b, RadioButton).Checked Then
                        ok未入力 = False
                        Exit For
                    End If
                Else
                    If CType(b, CheckBox).Checked Then
                        ok未入力 = False
                        Exit For
                    End If

                    If radio介護者の状況_非該当.Checked Then
                        ok未入力 = False
                        Exit For

                    End If
                End If
            Next

            If ok未入力 Then
                lblメッセージ.Text = ""
                Is未入力あり = True
            End If
        Next


        Dim i2 As Integer = 0
        For Each cb As CheckBox In mChk介護者の状況List
            If cb.Checked Then i2 = i2 + 1
        Next

        For Each cb As CheckBox In mChk介護者の状況List
            ' Boxes are disabled unless 該当 is selected, and once two are checked, the unchecked
            ' ones are disabled too; for example, with boxes 1 and 3 checked, boxes 2 and 4 grey
            ' out.
            cb.Enabled = If(Not radio介護者の状況_該当.Checked OrElse 2 <= i2 AndAlso Not cb.Checked, False, True)
        Next

    End Sub

#End Region


    Private Sub btn全Clear_Click(sender As Object, e As EventArgs) Handles btn全Clear.Click
        ' Resets only the saved score data, not the person's details, and then redraws the screen;
        ' data2Screen falls back to 要介護度 for the care level.
        If MsgBox("始めからやり直しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return

        評価基準点数 = 0
        点数データ_介護度 = ""
        点数データ_介護者の有無 = ""
        点数データ_介護者の状況_有無 = ""
        点数データ_介護者の状況_続柄 = ""
        点数データ_介護者の状況1 = ""
        点数データ_介護者の状況2 = ""
        点数データ_日常生活自立度 = ""
        点数データ_問題行動の程度 = ""
        点数データ_家族等の介護能力 = ""
        点数データ_生活の場所 = ""
        点数データ_介護者の状況_介護者氏名 = ""
        点数データ_介護者の状況_続柄 = ""

        mIsメッセージ抑止 = True
        data2Screen()
        mIsメッセージ抑止 = False
    End Sub
End Class
