' Drives the screen for one user's 公費 records in the M_利用者情報_公費 table. クライアントForm_Myプログラム開始 is the
' reset point: it maps service codes to labels, clears the form, reloads the user's rows into
' mViewList and lst公費 through InvokeMakeList, and rebuilds the helper combos. Clicking a list row
' loads that row into mData by its update key through InvokeLoadData and shows it with
' InvokeData2Screen. Before a save, IsDataOK and the duplicate check can stop it. After a save, a
' delete or a change of user, the screen is rebuilt from the reset point. The find template and
' keys stay stored between the list and load calls, and mIs画面切替え直前 keeps a save made while
' switching rows from rebuilding the screen.
Option Strict On
Imports FCLib
Public Class c利用者_公費画面
    Inherits c画面_基本_利用者リストあり
    Public Const DB_TBL_NAME As String = "M_利用者情報_公費"

    ''' <summary>
    ''' String.Format template whose {0} to {3} are filled with the quote-doubled keys.
    ''' InvokeMakeList and InvokeLoadData both overwrite it whenever they get a non-empty findStr,
    ''' so a later call with an empty findStr reuses whichever template was stored last.
    ''' </summary>
    Private mFindStr As String = "[FK_利用者] = '{0}'"
    ''' <summary>
    ''' The four keys follow the same rule: an empty argument keeps the previous value, so these
    ''' methods can never reset a key to "".
    ''' </summary>
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = "Order By [有効期間_開始] desc, [有効期間_終了] desc"

    Private mData As cデータ_利用者_公費
    ''' <summary>
    ''' Rows in the same order as the entries of lst公費, so list index i is mViewList(i). The
    ''' Clicking handler writes saved edits back by that index, and the combo builders read the
    ''' distinct numbers from it.
    ''' </summary>
    Private mViewList() As cデータ_利用者_公費
    ''' <summary>
    ''' Maps a service-type code to the label that is greyed or blackened for it. Several codes
    ''' share one label. It is Nothing until クライアントForm_Myプログラム開始 first runs, and InvokeClearData
    ''' and クライアントForm_Click制度 both loop over it.
    ''' </summary>
    Private dcLblサービス種類リスト As Dictionary(Of String, Label)
    ''' <summary>
    ''' True only while the base カテゴリ別共通リスト_Clicking runs. bc保存成功 checks it, so a save that succeeds
    ''' during a switch does not reload the whole screen.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False
    ''' <summary>
    ''' The last user key acted on by カテゴリ別共通リスト_Click. Clicking the same user again does not
    ''' reload.
    ''' </summary>
    Private mOld_PK_Riyosya As String = ""
    Private WithEvents クライアントForm As f利用者_公費画面

    ''' <summary>
    ''' The form has to exist before controls are hidden and handlers are wired, because both use
    ''' it. It is then published through Run, and only after that is mData bound to the table with
    ''' the base control list.
    ''' </summary>
    Sub New()
        Me.クライアントForm = New f利用者_公費画面
        初期処理前_コントロール非表示()
        AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim 列リスト As List(Of cItemData) = MyBase.CreateControlList()
        Me.mData = New cデータ_利用者_公費(列リスト, _
        DB_TBL_NAME)
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With Me.クライアントForm
            ' A new dictionary on every call, because Dictionary.Add throws on a duplicate key and
            ' this method runs again after each save, delete and user switch.
            dcLblサービス種類リスト = New Dictionary(Of String, Label)
            dcLblサービス種類リスト.Add("11", .lblサービス種類_11_訪問介護)
            dcLblサービス種類リスト.Add("12", .lblサービス種類_12_訪問入浴)
            dcLblサービス種類リスト.Add("13", .lblサービス種類_13_訪問看護)
            dcLblサービス種類リスト.Add("14", .lblサービス種類_14_訪問リハ)
            dcLblサービス種類リスト.Add("15", .lblサービス種類_15_通所介護)
            dcLblサービス種類リスト.Add("16", .lblサービス種類_16_通所リハ)
            dcLblサービス種類リスト.Add("17", .lblサービス種類_17_福祉用具)
            dcLblサービス種類リスト.Add("21", .lblサービス種類_21_短期生活)
            dcLblサービス種類リスト.Add("22", .lblサービス種類_22_短期老健)
            dcLblサービス種類リスト.Add("23", .lblサービス種類_23_短期医療)
            ' Codes 24 to 26 reuse the labels for 21 to 23. In the same way, 2B reuses 2A,
            ' 34/35/37 reuse 31/33/32, 39 reuses 38, 61 to 67 reuse 11 to 17, and 74/75 reuse
            ' 72/73.
            dcLblサービス種類リスト.Add("24", .lblサービス種類_21_短期生活)
            dcLblサービス種類リスト.Add("25", .lblサービス種類_22_短期老健)
            dcLblサービス種類リスト.Add("26", .lblサービス種類_23_短期医療)
            dcLblサービス種類リスト.Add("27", .lblサービス種類_27_特定施設短期利用)
            dcLblサービス種類リスト.Add("28", .lblサービス種類_28_地域特定施設短期利用)
            dcLblサービス種類リスト.Add("2A", .lblサービス種類_2A_短期医療院)
            dcLblサービス種類リスト.Add("2B", .lblサービス種類_2A_短期医療院)
            dcLblサービス種類リスト.Add("31", .lblサービス種類_31_療養指導)
            dcLblサービス種類リスト.Add("32", .lblサービス種類_32_共同生活)
            dcLblサービス種類リスト.Add("33", .lblサービス種類_33_特定施設)
            dcLblサービス種類リスト.Add("34", .lblサービス種類_31_療養指導)
            dcLblサービス種類リスト.Add("35", .lblサービス種類_33_特定施設)
            dcLblサービス種類リスト.Add("36", .lblサービス種類_36_地域特定施設)
            dcLblサービス種類リスト.Add("37", .lblサービス種類_32_共同生活)
            dcLblサービス種類リスト.Add("38", .lblサービス種類_38_GH短期利用)
            dcLblサービス種類リスト.Add("39", .lblサービス種類_38_GH短期利用)
            dcLblサービス種類リスト.Add("51", .lblサービス種類_51_福祉施設)
            dcLblサービス種類リスト.Add("52", .lblサービス種類_52_保健施設)
            dcLblサービス種類リスト.Add("53", .lblサービス種類_53_医療施設)
            dcLblサービス種類リスト.Add("54", .lblサービス種類_54_小規模特養)
            dcLblサービス種類リスト.Add("55", .lblサービス種類_55_介護医療院)
            dcLblサービス種類リスト.Add("61", .lblサービス種類_11_訪問介護)
            dcLblサービス種類リスト.Add("62", .lblサービス種類_12_訪問入浴)
            dcLblサービス種類リスト.Add("63", .lblサービス種類_13_訪問看護)
            dcLblサービス種類リスト.Add("64", .lblサービス種類_14_訪問リハ)
            dcLblサービス種類リスト.Add("65", .lblサービス種類_15_通所介護)
            dcLblサービス種類リスト.Add("66", .lblサービス種類_16_通所リハ)
            dcLblサービス種類リスト.Add("67", .lblサービス種類_17_福祉用具)
            dcLblサービス種類リスト.Add("71", .lblサービス種類_71_夜間訪問介護)
            dcLblサービス種類リスト.Add("72", .lblサービス種類_72_認知通所)
            dcLblサービス種類リスト.Add("73", .lblサービス種類_73_小規模多)
            dcLblサービス種類リスト.Add("74", .lblサービス種類_72_認知通所)
            dcLblサービス種類リスト.Add("75", .lblサービス種類_73_小規模多)
        End With


        ' Has to come after the dictionary is filled, because InvokeClearData greys every label in
        ' it.
        Me.InvokeClearData()

        ' Index -1 leaves no row selected, so the Clicking handler will not write mData back over
        ' any row.
        Me.クライアントForm.lst公費.ListIndex = -1

        ' Data controls are enabled only when a user is selected.
        InvokeEnabledControls(Me.mData.ItemList, Not Selected利用者Key = "")

        ' Lists the current user's rows with the latest end date first. Through the stored-key
        ' rule, this also replaces mFindStr and mKey1.
        InvokeMakeList("[FK_利用者] = '{0}'", Selected利用者Key, "", "", "", "[有効期間_終了] Desc, [有効期間_開始] Desc")
        Me.mData.FK_利用者 = Selected利用者Key

        初期処理前_コントロール全表示(Nothing)
        ' The two insurer combo panels stay hidden, although InvokeData2Screen still fills the
        ' insurer number.
        Me.クライアントForm.cmb保険者番号.Parent.Visible = False
        Me.クライアントForm.cmb被保険者番号.Parent.Visible = False


        MyBase.初期状態_コントロール全有効化(False, Nothing)

        ' The list panel is usable only when the user has at least one row.
        Me.クライアントForm.lst公費.Parent.Enabled = Me.クライアントForm.lst公費.List.Count > 0

        bcShow利用者パネル(Selected利用者Key)

        Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    ''' <summary>
    ''' 新規作成時に複写を行うか否か
    ''' </summary>
    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' 新規ボタン押下処理
    ''' </summary>
    Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Click_新規ボタン(sender, e)
        ' Only when the new-record dialog closed with OK is the delete button turned off. Any
        ' other status leaves the buttons as the base set them.
        If Me.m新規作成ダイアログ_Closeステータス = en.保存ボタン_ステータス.OK Then Me.SetForm削除ボタン(False)
    End Sub
    ''' <summary>
    ''' 新規作成時にダイアログで複写を使用できるようにする
    ''' </summary>
    Public Overrides ReadOnly Property Is新規作成時のダイアログで複写を有効にする() As Boolean
        Get
            ' Copying in the new-record dialog is offered only while a list row is selected.
            Return Me.クライアントForm.lst公費.ListIndex >= 0
        End Get
    End Property
    ''' <summary>
    ''' クライアントフォームを開放する
    ''' </summary>
    ''' <remarks>
    ''' Is画面が閉じた時に呼ばれる関数内から呼び出す
    ''' </remarks>
    Public Overrides Sub クライアントForm_Nothing()
        ' After this, クライアントForm_最小化 exits early, because it checks for Nothing.
        Me.クライアントForm = Nothing
    End Sub
    ''' <summary>
    ''' 画面上で使うデータオブジェクトを返す
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function
    ''' <summary>
    ''' クライアントフォームを返す
    ''' </summary>
    Public Overrides Function Getフォーム_クライアント() As Form
        Return Me.クライアントForm
    End Function
    ''' <summary>
    ''' データオブジェクトの内容確認
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' Checks run in a fixed order. The first failure shows its message, focuses the matching
        ' control where there is one, and returns False, so only one problem is reported per
        ' attempt.
        With Me.mData
            If .公費負担者番号 = "" Then
                PropMsg.Show("6201", , "公費負担者番号")
                Me.クライアントForm.cmb負担者番号.Focus()
                Return False
            End If
            ' The number must be numeric and exactly 8 characters. For example, "12345678" passes
            ' and "1234567" fails with 7033.
            If Not fc.s文字関係.Is数値(.公費負担者番号, True, True) OrElse 8 <> Len(.公費負担者番号) Then
                PropMsg.Show("7033")
                Me.クライアントForm.cmb負担者番号.Focus()
                Return False
            End If


            If .公費受給者番号 = "" Then
                PropMsg.Show("6201", , "公費受給者番号")
                Me.クライアントForm.cmb受給者番号.Focus()
                Return False
            End If
            ' The recipient number must be numeric and exactly 7 characters.
            If Not fc.s文字関係.Is数値(.公費受給者番号, True, True) OrElse 7 <> Len(.公費受給者番号) Then
                PropMsg.Show("7034")
                Me.クライアントForm.cmb受給者番号.Focus()
                Return False
            End If


            ' No control is focused here, because 制度 is chosen with the radio buttons.
            If .制度 = "" Then
                PropMsg.Show("6202", , "制度")
                Return False
            End If
            ' The first two characters of the payer number must match the first two of 制度. For
            ' example, payer "12345678" needs a 制度 that starts with "12".
            If Mid(.公費負担者番号, 1, 2) <> Mid(.制度, 1, 2) Then
                PropMsg.Show("3361")
                Me.クライアントForm.cmb負担者番号.Focus()
                Return False
            End If


            If IsNullDate(.有効期間_開始) Then
                PropMsg.Show("6201", , "有効期間(開始)")
                Me.クライアントForm.date有効期間_開始.Focus()
                Return False
            End If
            If IsNullDate(.有効期間_終了) Then
                PropMsg.Show("6201", , "有効期間(終了)")
                Me.クライアントForm.date有効期間_終了.Focus()
                Return False
            End If

            ' A start date later than the end date is rejected. Equal dates pass.
            If .有効期間_開始 > .有効期間_終了 Then
                PropMsg.Show("7031")
                Me.クライアントForm.date有効期間_終了.Focus()
                Return False
            End If

            ' Compares the day number of the end date with the day number of its month's last day.
            ' For example, an end date on the 20th of a 30-day month gives 20 <> 30, so the user
            ' is asked. Yes continues and No returns False.
            If fc.d日付関係.日付D_Int(fc.d日付関係.月末(.有効期間_終了)) <> fc.d日付関係.日付D_Int(.有効期間_終了) Then
                If MsgBox("有効期間の終了日付が月末(" & fc.d日付関係.日付D_Int(fc.d日付関係.月末(.有効期間_終了)) & "日)ではありませんが、続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Me.クライアントForm.date有効期間_終了.Focus()
                    Return False
                End If
            End If

            ' For a 制度 starting with "54", a start date earlier than the fixed 開始日 is rejected.
            ' The message shows that date in Japanese-era form.
            If "54" = Mid(.制度, 1, 2) Then
                Dim 開始日 As DateTime = #1/1/2015#
                If .有効期間_開始 < 開始日 Then
                    MsgBox("「難病法」公費の開始日には 『" & fc.d日付関係.和暦YMD(開始日, False) & "』 以降を指定してください。")
                    Return False
                End If
            End If
            Return True
        End With
    End Function

    ''' <summary>
    ''' Runs on VisibleChanged. It shows the common list while the form is visible and hides it
    ''' otherwise.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As EventArgs)
        If Me.クライアントForm Is Nothing Then Exit Sub

        If Me.クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub
    ''' <summary>
    ''' Looks up the scheme named by the clicked radio button's text as of today, fills the
    ''' law-number, certificate and rate labels, and marks the scheme's services black and all
    ''' others grey. InvokeData2Screen also calls this with e = Nothing, so e must not be used, and
    ''' sender must be a RadioButton or the CType throws.
    ''' </summary>
    Private Sub クライアントForm_Click制度(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rb As RadioButton = CType(sender, RadioButton)
        Dim prop_kohi_inf As KOHI_INF = New KOHI_INF
        GetKohiSeido(rb.Text, fc.d日付関係.当日(False), prop_kohi_inf, en.公費情報取得タイプ.公費制度名)
        With prop_kohi_inf
            ' An empty key means the lookup found nothing. In that case the labels keep their
            ' previous text and colours.
            If "" <> prop_kohi_inf.key Then
                With Me.クライアントForm
                    .lbl法別番号._My文字列 = CType(prop_kohi_inf.hobetu, String)
                    .lbl法別番号.Refresh()
                    .lbl資格証明等._My文字列 = prop_kohi_inf.ryakusyo
                    .lbl資格証明等.Refresh()
                    .lbl公費の給付率._My文字列 = CType(prop_kohi_inf.percent, String)
                    .lbl公費の給付率.Refresh()

                    '先ず一度使用できるサービス種類ラベルを全てグレーに
                    For i As Integer = 0 To dcLblサービス種類リスト.Keys.Count - 1
                        dcLblサービス種類リスト(dcLblサービス種類リスト.Keys(i)).ForeColor = Color.Gray
                    Next

                    Dim strService As String
                    For Each strService In prop_kohi_inf.serviceList
                        ' Service codes that are not in the dictionary are skipped without error.
                        If dcLblサービス種類リスト.ContainsKey(strService) Then
                            dcLblサービス種類リスト(strService).ForeColor = Color.Black
                        End If
                    Next
                End With

            End If

            ' These warnings depend only on the radio text, not on whether the lookup succeeded.
            ' The second one appears only when today is on or after the fixed date.
            If InStr(rb.Text, "2.結核") > 0 Then
                MsgBox("結核予防法「従業禁止、命令入所者の医療」は、平成19年4月以降、廃止になりました")
            End If
            If InStr(rb.Text, "14.特別対策") > 0 Then
                If DateJp.CDate("平成20年7月1日") <= fc.d日付関係.当日(False) Then
                    MsgBox("特別対策(障害者施策)「経過措置」は、平成20年7月以降、廃止になりました")
                End If
            End If

        End With
    End Sub
    ''' <summary>
    ''' Advantageへの対応のため、クリックイベントでリストの更新をキャンセル出来る仕組み
    ''' </summary>
    Private Sub クライアントForm_My公費リストClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As FCLib.cComboData)
        ' The flag is raised around the base call so that bc保存成功 skips the full reload. If the
        ' base reports a successful save and a row is selected, that row's mViewList entry and
        ' list line are replaced with mData, which updates the list without querying again.
        With Me.クライアントForm
            mIs画面切替え直前 = True
            MyBase.カテゴリ別共通リスト_Clicking(isCancel)
            mIs画面切替え直前 = False
            If MyBase.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.OK Then
                If .lst公費.ListIndex >= 0 Then
                    Me.mViewList(.lst公費.ListIndex) = Me.mData
                    .lst公費.List(.lst公費.ListIndex) = editLine(Me.mData)
                End If
            End If
            .lst公費.Refresh()
        End With
    End Sub
    ''' <summary>
    ''' 選択を押下
    ''' </summary>
    Private Sub クライアントForm_My公費リストClick(ByVal Index As Integer, ByRef obj As FCLib.cComboData)
        With Me.クライアントForm
            ' Loads the single row whose 更新キー equals the clicked item's 内部キー. Through the
            ' stored-key rule, this also replaces mFindStr and mKey1.
            Me.InvokeLoadData("[更新キー] = '{0}'", obj.内部キー, "", "", "", "")
            Me.InvokeData2Screen()
            MyBase.初期状態_コントロール全有効化(True, Nothing)
        End With
    End Sub
    ''' <summary>
    ''' 新規作成のデータ複写後の処理
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        With Me.クライアントForm
            ' Deselecting keeps the copy from being written back over the source row by the
            ' Clicking handler, which writes only when ListIndex >= 0.
            .lst公費.ListIndex = -1
        End With
    End Sub

    Private Sub AddHandler_Sub()
        AddHandler Me.クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化


        ' The Clicking handler is wired before Click, so a pending save can be handled or the
        ' switch cancelled through isCancel.
        AddHandler Me.クライアントForm.lst公費._MyListClicking, AddressOf クライアントForm_My公費リストClicking 'Advantage不具合対応
        AddHandler Me.クライアントForm.lst公費._MyListClick, AddressOf クライアントForm_My公費リストClick


        AddHandler Me.クライアントForm.RadioButton1.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.radio結核予防_廃止.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton3.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton4.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton5.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton6.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton7.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton8.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton9.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton10.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton11.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton12.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton13.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton14.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton15.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton16.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton17.Click, AddressOf クライアントForm_Click制度
        AddHandler Me.クライアントForm.RadioButton18.Click, AddressOf クライアントForm_Click制度

        ' RadioButton2 gets the handler only when this ini setting is on. It is still included in
        ' the loop in InvokeData2Screen.
        If PropIni.Is公費_中国残留邦人 Then
            AddHandler Me.クライアントForm.RadioButton2.Click, AddressOf クライアントForm_Click制度
        End If

        AddHandler Me.クライアントForm.date有効期間_開始._MyTextChanged, AddressOf クライアントForm_有効期間開始Changed
    End Sub

    ''' <summary>
    ''' Fills only combos whose Tag begins with "保険者": first an empty item, then one "number name"
    ''' item per valid insurer, keyed by number. Any other combo, or one with no Tag, is left
    ''' untouched.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)

        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub
        Dim strTag As String = CType(combo.Tag, String)
        Dim words() As String = Nothing
        With combo
            If "保険者" = Mid(strTag, 1, 3) Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))

                For Each hin As cデータ_保険者 In mCashManager.mHokensyaJoho
                    If Not hin Is Nothing AndAlso hin.IsYuko Then
                        .Items.Add(New cComboData(hin.保険者番号 & " " & hin.保険者名, hin.保険者番号))
                    End If
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns the distinct HihoNo values from the user's insurance records, in first-seen order.
    ''' It returns an empty array when the user has no key. The buffer has room for 101 entries,
    ''' indices 0 to 100.
    ''' </summary>
    Private Function makeCmb被保険者番号() As cComboData()
        Dim ret(100) As cComboData
        Dim max_index As Integer = -1
        Dim riyosya As cCashRiyosya = mCashManager.Get利用者情報(Selected利用者Key)
        If "" = riyosya.PK_Key Then
            Dim ret0(-1) As cComboData
            Return ret0
        End If

        Dim hokensyo As cCashHokensyo
        Dim cd As String
        Dim i, iMax As Integer
        For Each hokensyo In riyosya.hokensyoData
            If hokensyo Is Nothing Then Continue For
            cd = hokensyo.HihoNo
            ' The linear search leaves i = max_index + 1 when nothing matches. For example, the
            ' sequence A, B, A yields {A, B} with max_index 1.
            For i = 0 To max_index
                If ret(i).内部キー = cd Then Exit For
            Next
            If i > max_index Then
                max_index += 1
                ret(i) = New cComboData(cd, cd)
            End If
        Next

        ' When no numbers were found, max_index stays -1, and this produces an empty array.
        ReDim Preserve ret(max_index)
        Return ret
    End Function

    ''' <summary>
    ''' Collects the distinct non-empty payer numbers from mViewList in list order and puts them in
    ''' the combo after a leading empty entry.
    ''' </summary>
    Private Sub makeCmb公費負担者番号(ByVal No As String)
        Dim datIns(-1) As String
        For Each data As cデータ_利用者_公費 In Me.mViewList
            If data Is Nothing Then Continue For
            If "" <> data.公費負担者番号 Then
                Dim i As Integer
                For i = 0 To datIns.Length - 1
                    If datIns(i) = data.公費負担者番号 Then
                        Exit For
                    End If
                Next
                ' When no match is found, the loop exits with i = Length, so ReDim Preserve grows
                ' the array by exactly one slot for the new value.
                If i >= datIns.Length Then
                    ReDim Preserve datIns(i)
                    datIns(i) = data.公費負担者番号
                End If
            End If
        Next

        With Me.クライアントForm.cmb負担者番号
            .Items.Clear()
            .Items.Add("")
            For Each ins As String In datIns
                .Items.Add(ins)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Same as the payer combo, but for the recipient numbers.
    ''' </summary>
    Private Sub makeCmb公費受給者番号(ByVal No As String)
        Dim datIns(-1) As String
        For Each data As cデータ_利用者_公費 In Me.mViewList
            If data Is Nothing Then Continue For
            If "" <> data.公費受給者番号 Then
                Dim i As Integer
                For i = 0 To datIns.Length - 1
                    If datIns(i) = data.公費受給者番号 Then
                        Exit For
                    End If
                Next
                If i >= datIns.Length Then
                    ReDim Preserve datIns(i)
                    datIns(i) = data.公費受給者番号
                End If
            End If
        Next

        With Me.クライアントForm.cmb受給者番号
            .Items.Clear()
            .Items.Add("")
            For Each ins As String In datIns
                .Items.Add(ins)
            Next
        End With
    End Sub
    Private Sub makeCmb支払い額(ByVal No As Integer)
        Dim datIns(-1) As String
        For Each data As cデータ_利用者_公費 In Me.mViewList
            If data Is Nothing Then Continue For
            ' Zero amounts are left out. Duplicates are compared as numbers, with the stored
            ' string converted back through fc.ToInt.
            If 0 <> data.利用者負担額 Then
                Dim i As Integer
                For i = 0 To datIns.Length - 1
                    If fc.ToInt(datIns(i), False) = data.利用者負担額 Then
                        Exit For
                    End If
                Next
                If i >= datIns.Length Then
                    ReDim Preserve datIns(i)
                    datIns(i) = CType(data.利用者負担額, String)
                End If
            End If
        Next

        With Me.クライアントForm.cmb支払い額
            .Items.Clear()
            .Items.Add("")
            For Each ins As String In datIns
                .Items.Add(ins)
            Next
        End With
    End Sub
    ''' <summary>
    ''' If an item with this number exists, it is selected. Otherwise a new item is added, labelled
    ''' with the number and the first 10 characters of the insurer name, and left unselected. An
    ''' empty number does nothing.
    ''' </summary>
    Private Sub addCombo保険者(ByVal combo As ComboBox, ByVal iHokensyaNo As String)
        If iHokensyaNo = "" Then Exit Sub
        Dim b As Boolean = False
        For Each cb As FCLib.cComboData In combo.Items
            If cb.内部キー = iHokensyaNo Then
                combo.SelectedItem = cb
                b = True
                Exit For
            End If
        Next
        If Not b Then
            Dim hokensya As cデータ_保険者 = mCashManager.Get保険者情報(iHokensyaNo)
            combo.Items.Add(New FCLib.cComboData(iHokensyaNo & " " & Mid(hokensya.保険者名, 1, 10), iHokensyaNo))
        End If
    End Sub

    ''' <summary>
    ''' Stores the non-empty arguments, fills the template with the stored keys after doubling
    ''' single quotes (O'Neil becomes O''Neil), and passes the orderStr argument itself to MakeList.
    ''' mViewList must be set before the list and the combos are rebuilt from it.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr


        Dim selStr As String = "", whereStr As String = "", groupStr As String = "", orderStr2 As String = ""
        Me.mViewList = cデータ_基本.MakeList(Of cデータ_利用者_公費)(Me.mData.SQL_TblName, String.Format(mFindStr, Replace(mKey1, "'", "''"), Replace(mKey2, "'", "''"), Replace(mKey3, "'", "''"), Replace(mKey4, "'", "''")), orderStr, groupStr)

        Me.List2MySelectList()

        Me.makeCmb公費負担者番号("")
        Me.makeCmb公費受給者番号("")
        Me.makeCmb支払い額(0)
    End Sub

    ''' <summary>
    ''' Builds one multi-column list item. Its columns start at the running offsets 280, 555, 650,
    ''' 705, 750 and 825, each the previous one plus the fixed width. The scheme lookup uses the
    ''' row's end date, whereas クライアントForm_Click制度 uses today.
    ''' </summary>
    Private Function editLine(ByVal data As cデータ_利用者_公費) As cComboData
        Dim strHeader As String = "   "
        Dim iX1 As Integer = 280
        Dim iX2 As Integer = 275 + iX1
        Dim iX3 As Integer = 95 + iX2
        Dim iX4 As Integer = 55 + iX3
        Dim iX5 As Integer = 45 + iX4
        Dim iX6 As Integer = 75 + iX5

        Dim str有効期間 As String = ""
        Dim str法別番号 As String = ""
        Dim str給付率 As String = ""
        Dim str支給額 As String = ""
        Dim str負担者番号 As String = ""
        Dim str受給者番号 As String = ""
        Dim str資格証明書等 As String = ""
        Dim str更新キー As String = ""

        With data
            Dim kohi_inf As KOHI_INF = New KOHI_INF
            GetKohiSeido(.制度, .有効期間_終了, kohi_inf, en.公費情報取得タイプ.公費種類略称)
            str有効期間 = strHeader & fc.d日付関係.和暦YMD(.有効期間_開始) & " ～ " & fc.d日付関係.和暦YMD(.有効期間_終了)
            str法別番号 = fc.s文字関係.To文字列_半角文字数桁固定(CType(kohi_inf.hobetu, String), 2)
            str給付率 = fc.s文字関係.To文字列_半角文字数桁固定(CType(kohi_inf.percent, String) & "%", 3)
            ' Adds thousands separators and 円, then pads to 7. For example, 12345 becomes
            ' "12,345円" and 0 becomes "0円".
            str支給額 = fc.s文字関係.To文字列_半角文字数桁固定(Format(.利用者負担額, "###,##0") & "円", 7)
            str負担者番号 = .公費負担者番号
            str受給者番号 = .公費受給者番号
            str資格証明書等 = kohi_inf.caption
            str更新キー = .更新キー

        End With

        Return New cComboData(str有効期間, str法別番号, iX1, str給付率, iX2, str支給額, iX3, str負担者番号, iX4, str受給者番号, iX5, str資格証明書等, iX6, str更新キー)
    End Function

    ''' <summary>
    ''' Clears the list and adds one line per mViewList entry in order, which keeps list indexes
    ''' aligned with mViewList.
    ''' </summary>
    Private Sub List2MySelectList()
        Dim buf As String = ""
        With Me.クライアントForm.lst公費
            .ListClear()
            For i As Integer = 0 To Me.mViewList.Length - 1
                .ListAdd(Me.editLine(Me.mViewList(i)))
            Next
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Stores the non-empty arguments but fills the template from the raw key arguments, so an
    ''' empty key argument puts "" into the filter rather than the stored key. The result goes into
    ''' mData.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr
        Me.mData.LoadData("", String.Format(Me.mFindStr, Replace(key1, "'", "''"), Replace(key2, "'", "''"), Replace(key3, "'", "''"), Replace(key4, "'", "''")), "")
    End Sub

    Public Overrides Sub InvokeData2Screen()
        With Me.クライアントForm
            ' When the row has no insurer number, it is taken from the user's insurance record for
            ' the fixed date passed to GetHokensyoInf. This runs before the base transfer, so the
            ' combo already holds an item for that number.
            If "" = Me.mData.保険者番号 Then
                Dim riyosya As cCashRiyosya = mCashManager.Get利用者情報(Selected利用者Key)
                Dim hur本人 As cCashHokensyo = riyosya.GetHokensyoInf(#12/31/2099#, False, "")
                Me.mData.保険者番号 = hur本人.HokensyaNo
                Me.mData.被保険者番号 = hur本人.HihoNo
            End If

            Me.addCombo保険者(Me.クライアントForm.cmb保険者番号, Me.mData.保険者番号)

        End With
        MyBase.InvokeData2Screen()
        With Me.クライアントForm
            For Each rdo As RadioButton In New RadioButton() {.RadioButton1, .RadioButton2, .radio結核予防_廃止, .RadioButton3, _
                        .RadioButton4, .RadioButton5, .RadioButton6, .RadioButton18, .RadioButton7, .RadioButton8, _
                        .RadioButton9, .RadioButton10, .RadioButton11, .RadioButton12, _
                        .RadioButton13, .RadioButton14, .RadioButton15, .RadioButton16, .RadioButton17}
                ' Replays the handler for the first checked radio button, so the scheme labels and
                ' service colours match the loaded row.
                If rdo.Checked Then
                    クライアントForm_Click制度(rdo, Nothing)
                    Exit For
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' 利用者パネルへの情報表示
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        Dim riyosya As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
        With Me.クライアントForm
            m利用者パネル情報.Set利用者パネル情報(.My利用者パネル1, riyosya, Nothing, True)
        End With
    End Sub
    ''' <summary>
    ''' 保存成功後に行う処理
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With Me.mData
            ' A save made during a row or user switch skips the reload. The Clicking handler
            ' updates that single row instead.
            If mIs画面切替え直前 = False Then
                Me.クライアントForm_Myプログラム開始()
            End If
        End With
    End Sub
    ''' <summary>
    ''' 保存前に二重登録になっていないか確認する
    ''' </summary>
    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean
        With Me.mData
            Dim st As FCLib.cAdo = fc.AdoObj_Seq
            ' Looks for rows of other users, where FK_利用者 differs, that have the same payer and
            ' recipient numbers. The current user's own rows are not checked here. Values are
            ' quote-doubled before being put into the SQL.
            st.GetRs(String.Format("select * From {0} {1} ([FK_利用者] <> '{2}' And [公費負担者番号] = '{3}' And [公費受給者番号] = '{4}')", DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", False), Replace(.FK_利用者, "'", "''"), Replace(.公費負担者番号, "'", "''"), Replace(.公費受給者番号, "'", "''")))
            If Not st.EOF Then
                ' The user can still save a duplicate by answering Yes. Answering No cancels the
                ' save.
                If PropMsg.Show("7032", MsgBoxStyle.YesNo, Me.クライアントForm.My利用者パネル1._My氏名_姓 & " " & Me.クライアントForm.My利用者パネル1._My氏名_名) = _
                                            MsgBoxResult.No Then
                    Return False
                End If
            End If
        End With
        Return True
    End Function

    Public Overrides Function InvokeScreen2Data() As Boolean
        Dim ret As Boolean = MyBase.InvokeScreen2Data
        ' Exit Function returns False, the default for Boolean, so a base failure is passed on.
        If Not ret Then Exit Function

        Return True
    End Function

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim ret As Boolean = MyBase.InvokeSaveData(isNew)
        Return ret
    End Function

    Public Overrides Function InvokeDeleteData() As Boolean
        Dim ret As Boolean = MyBase.InvokeDeleteData()
        ' After a successful delete, the whole screen is rebuilt from the database.
        If ret Then   '再表示
            Me.クライアントForm_Myプログラム開始()
        End If
        Return ret
    End Function
    ''' <summary>
    ''' データをクリアする
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()
        ' Sets the current user again after the base clear, so a new record belongs to the
        ' selected user.
        Me.mData.FK_利用者 = Selected利用者Key
        With Me.クライアントForm
            '先ず一度使用できるサービス種類ラベルを全てグレーに
            For i As Integer = 0 To dcLblサービス種類リスト.Keys.Count - 1
                dcLblサービス種類リスト(dcLblサービス種類リスト.Keys(i)).ForeColor = Color.Gray
            Next

            .lbl法別番号._My文字列 = ""
            .lbl法別番号.Refresh()
            .lbl資格証明等._My文字列 = ""
            .lbl資格証明等.Refresh()
            .lbl公費の給付率._My文字列 = ""
            .lbl公費の給付率.Refresh()

            .lst公費.ListIndex = -1
            .lst公費.Refresh()
        End With
        Return True
    End Function
#Region "■カテゴリ別共通情報"
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Me.Notifyカテゴリ別共通リスト_Refresh()

    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        ' Same flag wrapping as the list Clicking handler, so a save triggered by switching users
        ' does not rebuild the screen.
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False

    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        ' Empty keys are ignored, and the screen is rebuilt only when the user actually changes.
        If "" = PK_Riyosya Then Exit Sub
        If mOld_PK_Riyosya <> PK_Riyosya Then
            mOld_PK_Riyosya = PK_Riyosya
            Me.クライアントForm_Myプログラム開始()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Fills the end date only when it is empty and Shift is held. With month_Plus = 0, it becomes
    ''' the last day of the start date's own month. For example, a start on the 10th of a 30-day
    ''' month gives an end on the 30th of that month.
    ''' </summary>
    Private Sub クライアントForm_有効期間開始Changed(ByVal sender As Object, ByVal e As EventArgs)
        '有効期間の終了が設定されていない場合、自動設定する（月末）
        If IsNullDate(クライアントForm.date有効期間_終了._My日付) Then
            Dim month_Plus As Integer = 0
            If My.Computer.Keyboard.ShiftKeyDown Then

                クライアントForm.date有効期間_終了._My日付 = fc.d日付関係.月末(fc.d日付関係.翌月または前月(fc.d日付関係.月初(DateJp.CDate(fc.d日付関係.西暦YMD(クライアントForm.date有効期間_開始._My日付))), month_Plus))
                クライアントForm.date有効期間_終了.Refresh()
            End If
        End If
    End Sub
End Class
