' Drives the 在宅医療の検討 sheet, whose table is also the source of the date list that every sheet of
' this program selects from. Construction follows the same order as the check sheets, and a second
' excluded control, a shortcut button, is added that opens another assessment page. New records
' receive a date, the selected user's key and the user's name, and a copied record is marked and
' re-dated. Period combos are filled with week, month and year choices, and saving refreshes the
' user list's latest-number and last-update columns from this table.
Imports FCLib.en
Imports FCLib.fc
Public Class c包括的自立支援プログラム_在宅の検討
    Inherits Abstractアセスメント_包括的自立支援プログラム

    Private WithEvents クライアントForm As f包括的自立支援プログラム_在宅の検討
    ''' <summary>
    ''' The same table name that the base InvokeMakeList reads, so this sheet's records are the ones
    ''' the shared date list points at.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_サービス計画_アセスメント_包括的自立支援_在宅医療の検討"

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_My_Form() As Form
        Get
            Return Me.クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_利用者パネル() As My利用者パネル
        Get
            Return Me.クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_DataSelectList() As ComboBox
        Get
            Return Me.クライアントForm.cmbアセスメント作成日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_Pagebuttons() As My包括的自立支援プログラムPageButton
        Get
            Return Me.クライアントForm.My包括的自立支援プログラムPageButton1
        End Get
    End Property

    'データプロパティ
    Private mData As cデータ_包括的自立支援プログラム_在宅の検討
    Public Sub New()

        Me.クライアントForm = New f包括的自立支援プログラム_在宅の検討

        ' Two excluded controls: the page button strip and the shortcut button.
        ReDim Me.m無視するコントロール(1) '新らしい配列で初期化
        Me.m無視するコントロール(0) = Me.画面_My_Pagebuttons
        Me.m無視するコントロール(1) = Me.クライアントForm.btnGo簡易アセスメント

        Me.AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim list As List(Of cItemData) = Me.CreateControlList()

        SetContextMenu(DB_TBL_NAME, list)

        '■■■クライアントデータの作成
        Me.mData = New cデータ_包括的自立支援プログラム_在宅の検討(list, DB_TBL_NAME)
    End Sub
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return Me.mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        ' Subscribed after the base handlers; the form must exist before this runs.
        AddHandler Me.クライアントForm.btnGo簡易アセスメント._MyClick, AddressOf クライアントForm_簡易アセスメントClick
    End Sub
    Public Overrides Function InvokeClearData() As Boolean

        Return MyBase.InvokeClearData()
    End Function
    Public Overrides Sub bcInitCombo(combo As ComboBox)
        MyBase.bcInitCombo(combo)
        ' The base initialization runs for every combo; only combos with a Tag get the extra
        ' choices below.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then
            Exit Sub
        End If
        Dim tag As String = CStr(combo.Tag)
        Dim name As String = combo.Name
        Dim strArry() As String = Nothing
        With combo
            ' A Tag containing either substring gets four items: blank, 週, 月 and 年. The list is
            ' cleared first, so calling this again does not duplicate the items, and the blank
            ' item lets the period be left unset.
            If InStr(tag, "面会の頻度_期間") > 0 Or InStr(tag, "外出外泊_期間") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("週", "週"))
                .Items.Add(New cComboData("月", "月"))
                .Items.Add(New cComboData("年", "年"))
            End If
        End With
    End Sub
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)

    End Sub
    Public Overrides Sub Invoke新規作成時DataSet(NewDate As Date, NewK1Data As cデータ_計画書_計画書1, NewService As String, Newひな型 As cデータ_日常業務_日誌_基本, NewSisetuK1Data As cデータ_施設計画書_計画書1)
        ' The user key and name both come from the currently selected user, and the name is looked
        ' up in the cache by that key.
        mData.作成年月日 = NewDate
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        mData.利用者氏名 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei
    End Sub
    Public Overrides Sub Invoke新規ボタンクリック後の処理()
        MyBase.Invoke新規ボタンクリック後の処理()
        ' Set after the base post-click step, so it reflects the Is複写 value that step leaves.
        mData.IsRunning複写処理 = Me.Is複写
    End Sub
    Public Overrides Sub 利用者リスト更新()
        ' Writes this table's latest 作成番号 and 作成年月日 into the named user-list columns before the
        ' base refreshes the list.
        mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME, "作成番号", "包括的自立支援プログラム_最新作成番号", "作成年月日", "包括的自立支援プログラム_最終更新日", False, "", Nothing)
        MyBase.利用者リスト更新()
    End Sub
    Public Overrides Sub 新規作成のデータ複写後の処理()
        ' After copying, the base new-record step runs, then the record is flagged as a copy and
        ' given NewDate, so it does not keep the source record's date.
        MyBase.新規作成時の処理()
        Me.mData.Is複写 = True
        Me.mData.作成年月日 = Me.NewDate
    End Sub
    '簡易アセスメントの表示
    Private Sub クライアントForm_簡易アセスメントClick(sender As Object, e As EventArgs)
        ' Opens the assessment sheet under the facility care plan tab; the arguments are passed as
        ' they stand.
        Run.DispatchPage(en.タブボタン_番号.施設サービス計画, en.タブシート_番号.施設サービス計画書_アセスメント, 8, False)
    End Sub


End Class
