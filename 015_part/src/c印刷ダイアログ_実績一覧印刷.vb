' Runs the options dialog for printing a performance list. The constructor builds the client form,
' sets checkbox labels and visibility for the active edition, makes that form the current one in
' Run, and wires its buttons. At program start the controls are reset and any user already
' selected is shown again. The OK button copies the form's choices into shared members of
' c印刷_実績一覧印刷 and into PropRes, sets the Ok return value, and then closes through the cancel
' handler.
Option Strict Off
Option Explicit On
Imports FCLib
Public Class c印刷ダイアログ_実績一覧印刷
    Inherits c画面_基本_XXリストなし
    'メンバー変数として利用者用関数クラスのインスタンスを実体化しておく
    Public WithEvents クライアントForm As d実績一覧印刷
    Public mData As c印刷_実績一覧印刷
    Private mSave利用者Key As String
    Private mIs初期化中 As Boolean = True

    Public Sub New()
        クライアントForm = New d実績一覧印刷
        ' The array has 101 entries (0 to 100), filled by Get新認証番号; only entry 32 is read here, to
        ' choose the first checkbox label.
        Dim 認証リスト(100) As Boolean
        m認証.Get新認証番号(認証リスト)
        Dim itemList As List(Of cItemData)
        With クライアントForm
            If fc.Is生活介護版 Then
                .chk32_51_52.Checked = True
                If 認証リスト(32) Then
                    .chk32_51_52.Text = "32.認知症対応型GH"
                Else
                    .chk32_51_52.Text = "33.特定施設GH"
                End If
                ' In this branch the other two service checkboxes are hidden and are not set
                ' checked here.
                .chk33_24_25.Visible = False
                .chk15_16.Visible = False
            Else
                If fc.Is特養版 Then
                    ' Shows 51 when 特養版_サービス種類 is 51; any other value shows 54.
                    .chk32_51_52.Text = CStr(IIf(51 = fc.特養版_サービス種類, "51.特養", "54.特養"))
                    .chk33_24_25.Text = "24.ショート"
                    .chk15_16.Text = "15.通所介護"
                ElseIf fc.Is老健版 Then
                    .chk32_51_52.Text = "52.老健"
                    .chk33_24_25.Text = "25.ショート"
                    .chk15_16.Text = "16.通所リハ"
                ElseIf fc.Is介護医療院版 Then
                    .chk32_51_52.Text = "55.介護医療院"
                    .chk33_24_25.Text = "2A.ショート"
                    .chk33_24_25.Left += 8
                    .chk15_16.Visible = False
                End If
                .chk32_51_52.Checked = True
                .chk33_24_25.Checked = True
                .chk15_16.Checked = True
            End If
            .chk99.Checked = True
        End With
        ' The current form is kept in Run.SaveクライアントForm before this dialog becomes
        ' Run.クライアントForm.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        AddHandler_Sub()
        itemList = MyBase.CreateControlList()
        mData = New c印刷_実績一覧印刷
    End Sub

    '基本クラス　cデータ_基本参照
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    '基本クラス　フォームオブジェクト生成メソッド
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    '基本クラス　データーオブジェクトの値チェック・設定メソッド
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Dim d As c印刷_実績一覧印刷
        d = Me.mData
        With d
            '===========================================================
            'OKボタン時用
            Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.Ok
            '===========================================================
            '============================================
        End With
        ' Always succeeds; the dialog has no fields that need validating.
        IsDataOK = True
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    'クライアント用フォーム操作イベントメソッド・・・・・・・・・・・・
    '基本クラス操作
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)
        ' Looks up the user in the cache and shows that user's name on the panel.
        Dim r As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
        With クライアントForm
            .My3Dパネル1._My文字列 = r.simei
            .My3Dパネル1.Refresh()
        End With
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' An empty key means no user is selected, so the list click below is not replayed.
        mSave利用者Key = mFirstCare_共通情報.Selected利用者Key

        With クライアントForm
            InitContorols()
            If "" <> mSave利用者Key Then
                カテゴリ別共通リスト_Click(mSave利用者Key)
            End If
        End With
    End Sub
    '■Action2次関数
    'イベントハンドラの共通化
    Private Sub AddHandler_Sub()
        '呼び出しハンドラーをキャンセルボタンClickとして
        AddHandler クライアントForm.Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
        AddHandler クライアントForm.OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
    End Sub
    Private Sub クライアントForm_プレビューボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            ' These members are read through the class name, so they are shared and not stored in
            ' mData.
            c印刷_実績一覧印刷.選択利用者Key = mFirstCare_共通情報.Selected利用者Key
            c印刷_実績一覧印刷.印刷日付 = .MyDate1._My日付

            ' Stores the count starting at one: SelectedIndex 0 gives 1, and 2 gives 3.
            PropRes.DlgPrintBusu = .ComboBox1.SelectedIndex + 1

            PropRes.DlgPrintDate = .MyDate1._My日付

            c印刷_実績一覧印刷.Isソート名前順 = .RadioButton1.Checked

            c印刷_実績一覧印刷.Is32_51_52 = .chk32_51_52.Checked
            c印刷_実績一覧印刷.Is33_22_23 = .chk33_24_25.Checked
            c印刷_実績一覧印刷.Is15_16 = .chk15_16.Checked
            ' Is55 and Is2A read the same checkboxes as Is32_51_52 and Is33_22_23, so each pair
            ' always holds the same value.
            c印刷_実績一覧印刷.Is55 = .chk32_51_52.Checked
            c印刷_実績一覧印刷.Is2A = .chk33_24_25.Checked
            c印刷_実績一覧印刷.Is保険外サービス = .chk99.Checked
        End With
        '===========================================================
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.Ok
        'OKボタン時用
        '===========================================================
        '呼び出しハンドラーをキャンセルボタンClickを呼び出す
        クライアントForm_キャンセルボタンClick(Nothing, Nothing)
    End Sub
    Private Sub クライアントForm_キャンセルボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm.Close()
        ' The form is closed first, and then Run is told that the dialog has ended.
        Run.Closed利用者一覧リスト付き_ダイアログ()
    End Sub
    Public Sub InitContorols()
        With クライアントForm
            ' The defaults are today's date, RadioButton1 (name order) and the first count.
            .MyDate1._My日付 = Now
            mIs初期化中 = False

            .RadioButton1.Checked = True

            .ComboBox1.SelectedIndex = 0

        End With
    End Sub

End Class
