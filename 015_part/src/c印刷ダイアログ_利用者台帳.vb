' Dialog controller for printing the resident register: the constructor builds the form, makes it
' the current Run.クライアントForm, wires both buttons and creates the c印刷_利用者台帳 data. On program start
' it clears the resident list selection and fills the controls. Clicking a resident shows the name
' and locks 入所区分 to (すべて). The preview button checks the choices, copies them into c印刷_利用者台帳's
' shared fields and PropRes, then closes through the cancel handler.
Imports FCLib
Public Class c印刷ダイアログ_利用者台帳

    Inherits c画面_基本_利用者リストあり
    Public WithEvents クライアントForm As d利用者台帳印刷
    Public mData As c印刷_利用者台帳
    Private mSave利用者Key As String
    Private mIs初期化中 As Boolean = True

    Sub New()
        クライアントForm = New d利用者台帳印刷
        With クライアントForm
            ' Mono: in its default font the caption 次へ(プレビュー) wraps and shows nothing; in MS UI Gothic it fits.
            .OK_Button.Font = New Font("MS UI Gothic", 9)
        End With

        ' Keeps the form that was current in Run.SaveクライアントForm before this dialog's form takes
        ' its place.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm

        AddHandler_Sub()

        Dim aリスト As List(Of cItemData) = MyBase.CreateControlList()
        mData = New c印刷_利用者台帳
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本

        Return mData

    End Function

    Public Overrides Function Getフォーム_クライアント() As Form

        Return クライアントForm

    End Function

    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean

        Dim dt As c印刷_利用者台帳 = Me.mData

        Run.利用者一覧リスト付き_ダイアログ_戻り値 = FCLib.en.吹き出し_戻り値.戻る
        Return True

    End Function

    Public Overrides Sub クライアントForm_Nothing()

        クライアントForm = Nothing

    End Sub

    ''' <summary>
    ''' When a resident is picked, the panel shows that resident's name, and 入所区分 is disabled and
    ''' reset to index 0, (すべて).
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)

        Dim p As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)

        With クライアントForm
            .My3Dパネル1._My文字列 = p.simei
            .My3Dパネル1.Refresh()
            .cmb入所区分.Enabled = False
            ' The Count guard avoids an ArgumentOutOfRangeException if this runs before
            ' InitContorols has filled the combo.
            If .cmb入所区分.Items.Count > 0 Then .cmb入所区分.SelectedIndex = 0
        End With
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()

        ' The selected resident key is saved before the list selection is cleared, so the dialog
        ' opens with no resident selected.
        mSave利用者Key = mFirstCare_共通情報.Selected利用者Key

        Call m利用者リスト.UnSelectRiyosyaList()

        With クライアントForm
            Call InitContorols()
        End With
    End Sub

    Private Sub AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
            AddHandler .OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
        End With

    End Sub

    Private Sub クライアントForm_プレビューボタンClick(sender As Object, e As EventArgs)

        With クライアントForm
            ' The 基準年月 check applies only when no resident is selected: 入所区分 1 or 2 with 基準年月 at
            ' index 0, (指定なし), shows a message and returns with nothing copied and the dialog
            ' still open.
            If IsNothing(mFirstCare_共通情報.Selected利用者Key) OrElse mFirstCare_共通情報.Selected利用者Key.Equals("") Then
                If .cmb入所区分.SelectedIndex > 0 AndAlso .cmb基準年月.SelectedIndex <= 0 Then
                    MessageBox.Show("基準年月を選択してください。")
                    Exit Sub
                End If

            End If

            c印刷_利用者台帳.選択利用者Key = mFirstCare_共通情報.Selected利用者Key
            c印刷_利用者台帳.Isソート順_氏名 = .RadioButton1.Checked
            c印刷_利用者台帳.印刷日付 = .MyDate1._My日付
            ' The index is stored as it stands: 0 is (すべて), 1 is 入所 or 入居 by edition, and 2 is
            ' ショートステイ, matching the order InitContorols adds them.
            c印刷_利用者台帳.入退所区分 = .cmb入所区分.SelectedIndex
            ' Month items hold Term.ToString as their key, and CDate reads it back; index 0 has a
            ' Nothing key, so 基準年月 becomes the default Date instead.
            If .cmb基準年月.SelectedIndex > 0 Then
                c印刷_利用者台帳.基準年月 = CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー)
            Else
                c印刷_利用者台帳.基準年月 = Nothing
            End If

            ' The combo index is zero-based, so the first item gives 1.
            PropRes.DlgPrintBusu = .ComboBox1.SelectedIndex + 1

        End With

        ' The preview path closes through the cancel handler, so both buttons end with the same
        ' close steps.
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = FCLib.en.吹き出し_戻り値.戻る
        Call クライアントForm_キャンセルボタンClick(Nothing, Nothing)

    End Sub

    Private Sub クライアントForm_キャンセルボタンClick(sender As Object, e As EventArgs)
        クライアントForm.Close()
        Call Run.Closed利用者一覧リスト付き_ダイアログ()

    End Sub

    Sub InitContorols()
        fc.センタリング_ウィンドウ(クライアントForm)

        mIs初期化中 = False
        With クライアントForm
            .ComboBox1.SelectedIndex = 0

            .cmb入所区分.Items.Add("（すべて）")
            If fc.Is特養版 OrElse fc.Is老健版 Then
                .cmb入所区分.Items.Add("入所")
            ElseIf fc.Is介護医療院版 Then
                .cmb入所区分.Items.Add("入所")
            Else
                .cmb入所区分.Items.Add("入居")
            End If
            .cmb入所区分.Items.Add("ショートステイ")
            .cmb入所区分.SelectedIndex = 0

            .cmb基準年月.Items.Add(New cComboData("（指定なし）", Nothing))
            ' The list starts at the first day of the month six months ahead: with today in May,
            ' it starts at November.
            Dim Term As Date = fc.d日付関係.月初(DateAdd(DateInterval.Month, 6, fc.d日付関係.月初(Today)))
            ' Walks back one month at a time, down to and including the month in the loop
            ' condition.
            Do While Term >= #4/1/2018#
                .cmb基準年月.Items.Add(New cComboData(fc.d日付関係.和暦YM(Term), Term.ToString))
                Term = DateAdd(DateInterval.Month, -1, Term)
            Loop

            '※リストの高さを設定
            .cmb基準年月.IntegralHeight = False

            '※リスト選択項目数を設定
            .cmb基準年月.MaxDropDownItems = 7

            ' 現在表示されている月のアイテムのインデックスを記憶しておく
            Dim Index As Integer = 0
            ' Looks for the current month. Index 0 is skipped because its key is Nothing, and six
            ' future months follow it, so the current month is normally found at index 7. If it is
            ' not found, Index stays 0, (指定なし).
            For n As Integer = 0 To .cmb基準年月.Items.Count - 1
                Dim [CDate] As Date
                If IsNothing(CType(.cmb基準年月.Items(n), cComboData).内部キー) Then
                    Continue For
                Else
                    [CDate] = CType(.cmb基準年月.Items(n), cComboData).内部キー
                End If

                If [CDate].Year.Equals(Today.Year) Then
                    If CDate(CType(.cmb基準年月.Items(n), cComboData).内部キー).Month.Equals(Today.Month) Then
                        Index = n
                        Exit For
                    End If
                End If
            Next

            .cmb基準年月.SelectedIndex = Index

            ' The print date defaults to today.
            .MyDate1._My日付 = Today
        End With

    End Sub


End Class
