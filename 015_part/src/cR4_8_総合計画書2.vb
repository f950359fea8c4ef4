' Drives the edit screen for one record of the DB_TBL_NAME table. The constructor creates the
' form, wires its events, publishes it on Run and builds the data object; the base class then
' calls the Invoke overrides to list, show, read back and check records. The detail rows travel
' through the Shared データ内容リスト: InvokeData2Screen pushes it into the row panel, and
' InvokeScreen2Data rebuilds it from that panel. Is評価 picks the mode, which decides which group
' boxes are editable, which date is required and shown, and which user-record columns are written.
Option Strict Off
Option Explicit On

Imports FCLib

Public Class cR4_8_総合計画書2
    Inherits c島村_画面_基本_パターン01


    ''' <summary>
    ''' Released through クライアントForm_Nothing; the properties that return its controls dereference it,
    ''' so calling them after release throws NullReferenceException.
    ''' </summary>
    Private WithEvents クライアントForm As fR4_8_総合計画書2

    Public Overrides ReadOnly Property PropData() As cデータ_基本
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
    Public Overrides ReadOnly Property 画面_DataSelectList As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmbアセスメント作成日
        End Get
    End Property

    ''' <summary>
    ''' Being Overridable, a subclass can return True to run this same screen in evaluation mode;
    ''' every mode branch in this class reads this value.
    ''' </summary>
    Public Overridable ReadOnly Property Is評価 As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' One name serves as the key for the context menu, the data object, the list query and the
    ''' user-record update.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_施設利用管理_R4_8_総合計画書2"
    Private mData As cデータ_R4_8_総合計画書2

    Private mScroll移動ポイント() As Integer

    Public Sub New()
        クライアントForm = New fR4_8_総合計画書2
        ' Sized to one slot, so the vertical page button is the only control in the array.
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = クライアントForm.MyR4_verticalPageButtion1

        Me.AddHandler_Sub()
        ' Run gets the form and its loaded flag before CreateControlList runs.
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        Dim ItemList As List(Of cItemData) = CreateControlList()

        mBrivariaModule.SetContextMenu(DB_TBL_NAME, ItemList)
        ' Built from the same item list that the context menu was just set up with.
        mData = New cデータ_R4_8_総合計画書2(ItemList, DB_TBL_NAME)


        With クライアントForm

            ' In creation mode the three input boxes are editable and the evaluation-date box is
            ' locked; in evaluation mode the reverse holds.
            .GroupBox1.Enabled = Not Is評価
            .gb2_原因疾患.Enabled = Not Is評価
            .gbサービスの提供.Enabled = Not Is評価
            .gb評価日.Enabled = Is評価

        End With

    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()

        If Is評価 Then

            With クライアントForm

                ' Runs after the base start-up, so the evaluation-date box is scrolled into view
                ' once the screen is ready.
                .Panel2.ScrollControlIntoView(.gb評価日)

            End With
        End If
    End Sub

    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")

        ' Every parameter is ignored: only the selected user's rows are listed, newest 個人作成番号
        ' first. Quotes are doubled for the SQL literal, so a key a'b becomes 'a''b'.
        mViewList = cデータ_基本.MakeList(Of cデータ_R4_8_総合計画書2)(DB_TBL_NAME,
            String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[個人作成番号] desc", "")

        MyBase.InvokeMakeList()
    End Sub

    ''' <summary>
    ''' Only one date is required, and which one depends on the mode. On failure it shows message
    ''' 6201 naming the field, focuses that date control and returns False. isNew has no effect.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        With mData
            If (mAdo.isNullDate(.作成日) = True) And (Is評価 = False) Then
                PropMsg.Show("6201", vbOKOnly, "作成日")

                クライアントForm.MyDate1.Focus()
                Return False
            End If

            If (mAdo.isNullDate(.評価日) = True) And (Is評価 = True) Then
                PropMsg.Show("6201", vbOKOnly, "評価日")

                クライアントForm.date評価日.Focus()
                Return False
            End If

        End With

        Return True
    End Function

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        With DirectCast(d, cデータ_R4_8_総合計画書2)
            Dim D1 As Date
            ' The list shows the date that fits the mode, so the same record reads differently in
            ' each mode.
            If Is評価 Then
                D1 = .評価日
            Else
                D1 = .作成日

            End If

            Return New cComboData(Format(.個人作成番号, "0#") & "　ID" & .FK_作成ID_入所前 & "　" &
                cBrivariaMethods.Get和暦YMD_Null文字返却(D1), .更新キー)

        End With
    End Function
    ''' <summary>
    ''' NewDate is the only parameter used.
    ''' </summary>
    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本, ByVal NewSisetuK1Data As cデータ_施設計画書_計画書1)

        mData.作成基準日 = NewDate

        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        ' The ICF assessment's save made this sheet's row of each series: a new record is the row of the series shown, of the intake chosen in the dialog (as the assessment's own).
        mData.FK_作成ID_入所前 = d島村_新規作成_基本Dlg.新規R4_作成ID
        ' With nothing selected (index -1), these three keys stay as the constructor left them.
        If 0 <= 画面_DataSelectList.SelectedIndex Then
            With CType(mViewList(画面_DataSelectList.SelectedIndex), cデータ_R4_8_総合計画書2)
                mData.更新キー = .更新キー : mData.PK_作成ID_入所後 = .PK_作成ID_入所後 : mData.個人作成番号 = .個人作成番号
            End With
        End If
    End Sub
    Public Overrides Sub 新規作成のデータ複写後の処理()
        With クライアントForm
            mData.作成基準日 = NewDate

        End With


    End Sub
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()

        With クライアントForm
            ' Size changes of both the long-term goal textbox and the detail panel trigger the
            ' same relayout. Text changes in the panel go to Event_値変更.
            AddHandler .txt1_ケア目標長期.SizeChanged, AddressOf Me.クライアントForm_txtboxSizeChanged
            AddHandler .MyR4_verticalPageButtion1._My移動Click, AddressOf Me.クライアントForm_MyScrollButton_Click
            AddHandler .My詳細行パネル_R4_8_総合計画書2_行1.TextChanged, AddressOf Me.Event_値変更
            AddHandler .My詳細行パネル_R4_8_総合計画書2_行1.SizeChanged, AddressOf Me.クライアントForm_txtboxSizeChanged

        End With
    End Sub

    ''' <summary>
    ''' Fills a combo by matching substrings of its Tag, and the first match wins. A Tag holding
    ''' both "要介護" and "キー" therefore gets the care-level list. A missing combo or Tag leaves the
    ''' combo untouched.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)

        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub
        Dim s As String
        Dim tag() As String

        s = combo.Tag
        tag = Nothing
        Dim target職種 As cデータ_ログイン
        With combo
            If InStr(s, "要介護") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData(""))
                .Items.Add(New cComboData("要支援１"))
                .Items.Add(New cComboData("要支援２"))
                .Items.Add(New cComboData("要介護１"))
                .Items.Add(New cComboData("要介護２"))
                .Items.Add(New cComboData("要介護３"))
                .Items.Add(New cComboData("要介護４"))
                .Items.Add(New cComboData("要介護５"))


            ElseIf InStr(s, "認知症") > 0 Then
                .Items.Add(New cComboData(""))

                .Items.Add(New cComboData("不明"))
                .Items.Add(New cComboData("自立"))
                .Items.Add(New cComboData("Ⅰ"))
                .Items.Add(New cComboData("Ⅱa"))
                .Items.Add(New cComboData("Ⅱb"))
                .Items.Add(New cComboData("Ⅲa"))
                .Items.Add(New cComboData("Ⅲb"))
                .Items.Add(New cComboData("Ⅳ"))

                .Items.Add(New cComboData("Ｍ"))

            ElseIf InStr(s, "障害老人自立度") > 0 Then
                .Items.Add(New cComboData(""))

                .Items.Add(New cComboData("不明"))
                .Items.Add(New cComboData("自立"))
                .Items.Add(New cComboData("Ｊ１"))
                .Items.Add(New cComboData("Ｊ２"))
                .Items.Add(New cComboData("Ａ１"))
                .Items.Add(New cComboData("Ａ２"))
                .Items.Add(New cComboData("Ｂ１"))
                .Items.Add(New cComboData("Ｂ２"))
                .Items.Add(New cComboData("Ｃ１"))
                .Items.Add(New cComboData("Ｃ２"))


            ElseIf InStr(s, "キー") > 0 Then

                .Items.Clear()
                .Items.Add(New cComboData(""))
                ' Only non-Nothing staff with IsYuko set are listed. Each entry shows 氏名 and
                ' carries SyokuinCode as its value.
                For Each target職種 In mCashManager.mSyokuinJoho
                    If target職種 IsNot Nothing Then
                        If target職種.IsYuko Then
                            ' The staff branches are also first-match: a Tag containing "担当CW"
                            ' lists 支援相談員 holders and never reaches the "介護" test.
                            If InStr(s, "ケアマネージャー") > 0 Then
                                If target職種.職種_介護支援専門員 Then .Items.Add(New cComboData(target職種.氏名, target職種.SyokuinCode))
                            ElseIf InStr(s, "担当CW") > 0 Then
                                If target職種.職種_支援相談員 Then .Items.Add(New cComboData(target職種.氏名, target職種.SyokuinCode))

                            ElseIf InStr(s, "介護") > 0 Then
                                If target職種.職種_介護員 Then .Items.Add(New cComboData(target職種.氏名, target職種.SyokuinCode))
                            ElseIf InStr(s, "リハビリ") > 0 Then
                                If target職種.職種_療法士 Then .Items.Add(New cComboData(target職種.氏名, target職種.SyokuinCode))
                            ElseIf InStr(s, "医師") > 0 Then

                                ' This branch accepts either flag.
                                If target職種.職種_施設長 Or target職種.職種_医師 Then

                                    .Items.Add(New cComboData(target職種.氏名, target職種.SyokuinCode))
                                End If


                            ElseIf InStr(s, "看護") > 0 Then
                                If target職種.職種_看護師 Then .Items.Add(New cComboData(target職種.氏名, target職種.SyokuinCode))
                            ElseIf InStr(s, "栄養") > 0 Then
                                If target職種.職種_管理栄養士 Then .Items.Add(New cComboData(target職種.氏名, target職種.SyokuinCode))
                            ElseIf InStr(s, "支援相談員") > 0 Then
                                If target職種.職種_支援相談員 Then .Items.Add(New cComboData(target職種.氏名, target職種.SyokuinCode))
                            End If


                        End If


                    End If
                Next

            End If

        End With

    End Sub

    Private Sub Set行拡大サイズ(ByVal igb1 As GroupBox, ByVal igb2 As GroupBox, ByVal iText As TransTextbox)


        igb2.Top = igb1.Top + igb1.Height + 10
        igb2.Height = iText.Top + iText.Height + 5

    End Sub
    Private Sub クライアントForm_txtboxSizeChanged(ByVal sender As Object, ByVal e As EventArgs)

        With クライアントForm
            ' The box ends 5 px below the textbox, and the panel sits 10 px below the box. For
            ' example, a textbox at Top 20 with Height 100 gives a box Height of 125; with the box
            ' at Top 200, the panel goes to Top 335.
            .gb2_原因疾患.Height = .txt1_ケア目標長期.Top + .txt1_ケア目標長期.Height + 5
            .My詳細行パネル_R4_8_総合計画書2_行1.Top = .gb2_原因疾患.Top + .gb2_原因疾患.Height + 10

        End With
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()


        With クライアントForm

            ' The panel is filled from whatever the last LoadData put in the shared list.
            .My詳細行パネル_R4_8_総合計画書2_行1.行Data2Screen(cデータ_R4_8_総合計画書2.データ内容リスト.ToArray, False)

        End With

        ' Cleared only after the row panel is filled.
        Me.IsUpdate = False
    End Sub


    Public Overrides Function InvokeScreen2Data() As Boolean
        ' If the base read fails, it returns before the shared list is touched.
        If MyBase.InvokeScreen2Data = False Then Return False


        With クライアントForm


            Dim ArrayData As List(Of cデータ_基本)
            Dim arrayItem As cデータ_基本
            Dim sortIndex As Integer = 1
            Dim Data1 As cデータ_R4_8_総合計画書2_内容
            ' The list is replaced as a whole, so rows removed from the panel are also dropped
            ' from the data.
            cデータ_R4_8_総合計画書2.データ内容リスト = New List(Of cデータ_R4_8_総合計画書2_内容)


            ArrayData = New List(Of cデータ_基本)
            ArrayData.AddRange(.My詳細行パネル_R4_8_総合計画書2_行1.行Screen2Data)


            For Each arrayItem In ArrayData


                ' This is an implicit narrowing under Option Strict Off; a panel item of another
                ' type throws InvalidCastException here.
                Data1 = arrayItem
                ' Rows are numbered from 1 in panel order, so three rows get 1, 2 and 3.
                Data1.ソート番号 = sortIndex
                cデータ_R4_8_総合計画書2.データ内容リスト.Add(Data1)

                sortIndex = sortIndex + 1
            Next
        End With

        Return True


    End Function

    Private Sub クライアントForm_MyScrollButton_Click(ByVal sender As Object, e As EventArgs)
        With クライアントForm


        End With

    End Sub

    Public Overrides Sub 利用者リスト更新()

        If Is評価 = False Then
            ' Copies 個人作成番号 and the mode's date into the user record's columns, before the base
            ' refresh runs.
            Call 利用者個人_計画書作成日_update(DB_TBL_NAME, "個人作成番号", "R4_入所後_作成番号", "作成日", "R4_08_総合計画書2_作成日", False, "", Nothing)

        Else
            '評価　作成日を 更新するテーブルと 項目が違う

            Call 利用者個人_計画書作成日_update(DB_TBL_NAME, "個人作成番号", "R4_入所後_作成番号", "評価日", "R4_11_評価_評価日", False, "", Nothing)

        End If

        MyBase.利用者リスト更新()


    End Sub

End Class
