' Runs the intake sheet screen: it builds the form, binds it to a cデータ_R4_1_インテーク record in the
' table named by DB_TBL_NAME, and wires its add buttons, postal-code lookups, resizing and page
' jumps. Records move through the base class hooks. InvokeData2Screen pushes the record's child
' lists into the panels, and InvokeScreen2Data pulls them back, tagged with PK_作成ID_入所前. The
' save-lock event then writes the attachment files through the same cAdo used for the record. The
' child lists are shared fields of cデータ_R4_1_インテーク, so InvokeClearData replaces them with empty
' lists. Layout is recomputed top to bottom on each size change, after which the page button's
' jump targets are rebuilt.
Option Strict Off
Option Explicit On

Imports FCLib
Imports UT = FCLib

Public Class cR4_1_インテーク
    Inherits c島村_画面_基本_パターン01

    ''' <summary>
    ''' This one table name drives the record list query, the context menu, the data object, the
    ''' update in 利用者リスト更新 and the key passed on by this screen.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_施設利用管理_R4_1_インテーク"


    ''' <summary>
    ''' Lets the base class read and write the current record without knowing its concrete type.
    ''' </summary>
    Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            Return クライアントForm
        End Get
    End Property

    Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Overrides ReadOnly Property 画面_DataSelectList As ComboBox
        Get
            Return クライアントForm.cmbアセスメント作成日
        End Get
    End Property

    ''' <summary>
    ''' Created in New before anything else, because every other member here reaches controls
    ''' through it.
    ''' </summary>
    Private WithEvents クライアントForm As fR4_1_インテーク


    Private mData As cデータ_R4_1_インテーク

    Private mScroll移動ポイント() As Integer

    Private MaxGyo As Integer

    ''' <summary>
    ''' Order matters here: the form must exist before handlers are attached and before
    ''' CreateControlList runs. The record object is built from the same control list given to
    ''' SetContextMenu, so both cover the same controls.
    ''' </summary>
    Public Sub New()


        クライアントForm = New fR4_1_インテーク

        m無視するコントロール = New Control(0) {}
        m無視するコントロール(0) = クライアントForm.MyR4_verticalPageButtion1

        AddHandler_Sub()

        Run.クライアントForm = クライアントForm

        Run.クライアントFormLoadCompeted = True


        ' A single list is shared by SetContextMenu and the data object, so menu entries and saved
        ' fields stay in step.
        Dim List As List(Of cItemData) = CreateControlList()

        SetContextMenu(DB_TBL_NAME, List)

        mData = New cデータ_R4_1_インテーク(List, DB_TBL_NAME)
        ' Hooks the save lock so attachment files are written inside the same database operation
        ' as the record.
        AddHandler mData._MySaveData_Lock直後, AddressOf クライアントForm_SaveData_Lock直後
        クライアントForm.Myビュー_R4_一日の過ごし方1.dispView時間割スケジュール()

        クライアントForm.MyR4_verticalPageButtion1.Scroll移動先ポイント = New List(Of MyR4_verticalPageButtion.c移動先ポイント)(GetScroll移動ポイント())

    End Sub

    ''' <summary>Each ＋ adds a line to its panel; the postal codes fill their addresses; growing boxes and panels move the
    ''' sections below; the page button's jumps scroll, as the other R4 sheets join theirs.</summary>
    Public Overrides Sub AddHandler_Sub()
        ' Base handlers are attached first, and this screen's handlers are added after them.
        MyBase.AddHandler_Sub()
        With クライアントForm
            AddHandler .btn同居家族._MyClick, AddressOf .MyPanel_R4_同居家族1.Add
            AddHandler .btn既往歴追加._MyClick, AddressOf .My病歴1.Add
            AddHandler .btn現病名_追加._MyClick, AddressOf .My病歴2.Add
            AddHandler .btn介護サービス_追加._MyClick, AddressOf .MyPanel_R4_介護サービス1.Add
            AddHandler .btn緊急連絡先追加._MyClick, AddressOf .MyPanel_R4_緊急連絡先1.Add
            AddHandler .btn書類追加._MyClick, AddressOf .MyPanel_R4_添付ファイル1.Add
            ' All three postal-code boxes share one handler, which picks the address fields to
            ' fill by the sender's name.
            For Each zip As MyYubin In {.zip本人, .zip保証人, .zip連絡先1}
                AddHandler zip.Searched, AddressOf クライアントForm_SearchedMyYubin
            Next
            ' Any of these boxes changing height triggers a full relayout of the sections below
            ' it.
            For Each txt As TransTextbox In {.txt保険者意見, .txt既往歴_発症時日時1, .txt既往歴_治療状況1, .txt現病名_発症時日時1, .txt現病名_治療状況1, .txt生活史, .txt趣味嗜好, .txt一週間の過ごし方, .txt現在の居所, .txt特記事項, .txt在宅療養, .txt目標_日付, .txt目標_利用形態, .txt目標_本人, .txt目標_家族, .txt利用状況1, .txt備考1, .txtケアマネ連携}
                AddHandler txt.SizeChanged, AddressOf クライアントForm_txtboxSizeChanged
            Next
            ' Panels that grow when rows are added also trigger the relayout.
            AddHandler .MyPanel_R4_緊急連絡先1.SizeChanged, AddressOf クライアントForm_txtboxSizeChanged
            AddHandler .My病歴1.SizeChanged, AddressOf クライアントForm_txtboxSizeChanged
            AddHandler .My病歴2.SizeChanged, AddressOf クライアントForm_txtboxSizeChanged
            AddHandler .MyPanel_R4_介護サービス1.SizeChanged, AddressOf クライアントForm_txtboxSizeChanged
            AddHandler .MyPanel_R4_添付ファイル1.SizeChanged, AddressOf クライアントForm_txtboxSizeChanged
            AddHandler .MyPanel_R4_同居家族1.SizeChanged, AddressOf クライアントForm_txtboxSizeChanged
            AddHandler .MyR4_verticalPageButtion1._My移動Click, AddressOf クライアントForm_MyScrollButton_Click
        End With
    End Sub

    ''' <summary>
    ''' Pairs each jump label with its group box; the list is rebuilt after each relayout because
    ''' the boxes' Top values move.
    ''' </summary>
    Private Function GetScroll移動ポイント() As MyR4_verticalPageButtion.c移動先ポイント()

        With クライアントForm
            ' Declaring with upper bound 10 gives 11 slots, indexes 0 through 10, one per jump
            ' target below.
            Dim mポイント(10) As MyR4_verticalPageButtion.c移動先ポイント
            mポイント(0) = New MyR4_verticalPageButtion.c移動先ポイント("利用サービス", .GroupBox13)
            mポイント(1) = New MyR4_verticalPageButtion.c移動先ポイント("本人住所", .gb本人住所)
            mポイント(2) = New MyR4_verticalPageButtion.c移動先ポイント("介護保険", .gb介護保険)
            mポイント(3) = New MyR4_verticalPageButtion.c移動先ポイント("既往歴", .gb既往歴)
            mポイント(4) = New MyR4_verticalPageButtion.c移動先ポイント("一日の過ごし方", .gb一日の過ごし方)
            mポイント(5) = New MyR4_verticalPageButtion.c移動先ポイント("一週間の過ごし方", .gb一週間の過ごし方)
            mポイント(6) = New MyR4_verticalPageButtion.c移動先ポイント("家族図・在宅環境", .gb家族図)
            mポイント(7) = New MyR4_verticalPageButtion.c移動先ポイント("利用の目的及び目標", .gb本人目標)
            mポイント(8) = New MyR4_verticalPageButtion.c移動先ポイント("介護保険サービス", .gb介護保険サービス)
            mポイント(9) = New MyR4_verticalPageButtion.c移動先ポイント("必要な書類", .gb書類)
            mポイント(10) = New MyR4_verticalPageButtion.c移動先ポイント("重要事項説明等", .gb重要事項説明)


            Return mポイント
        End With
    End Function

    ''' <summary>
    ''' The only check is that 登録日 is set; when it is empty, a message is shown, focus moves to the
    ''' date control and the save is refused.
    ''' </summary>
    Overrides Function IsDataOK(isNew As Boolean) As Boolean

        With mData


            If isNullDate(.登録日) Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "登録日")
                クライアントForm.MyDate2.Focus()
                Return False
            End If

        End With

        Return True
    End Function

    Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional Key2 As String = "", Optional Key3 As String = "", Optional Key4 As String = "", Optional orderStr As String = "")

        ' Lists only the selected user's records, newest 個人作成番号 first; single quotes in the key
        ' are doubled so they cannot end the SQL string literal.
        mViewList = cデータ_基本.MakeList(Of cデータ_R4_1_インテーク)(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[個人作成番号] desc", "")
        MyBase.InvokeMakeList()
    End Sub

    Overrides Function InvokeMakeListData(d As cデータ_基本) As UT.cComboData


        Dim mData As cデータ_R4_1_インテーク = CType(d, cデータ_R4_1_インテーク)


        With mData

            Return New UT.cComboData(Format(.個人作成番号, "0#").ToString & "　ID" & .PK_作成ID_入所前 & "　" & cBrivariaMethods.Get和暦YMD_Null文字返却(.登録日, ""), .更新キー)
        End With


    End Function

    Public Overrides Sub クライアントForm_DataListSelected(sender As Object, e As EventArgs)

        MyBase.クライアントForm_DataListSelected(sender, e)
        ' Set after the base selection so that loading a record is not treated as an unsaved edit.
        IsUpdate = False

    End Sub

    ''' <summary>
    ''' For a new record, only 登録日 and the owning user are set here.
    ''' </summary>
    Overrides Sub Invoke新規作成時DataSet(NewDate As Date, NewK1Data As cデータ_計画書_計画書1, NewService As String, Newひな型 As cデータ_日常業務_日誌_基本, NewSisetuK1Data As cデータ_施設計画書_計画書1)

        mData.登録日 = NewDate

        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key

    End Sub

    ''' <summary>
    ''' Calls the base class's 新規作成時の処理 directly, bypassing this class's empty override, then marks
    ''' the record as a copy and gives it the new date.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()

        MyBase.新規作成時の処理()

        mData.Is複写 = True

        mData.登録日 = NewDate

    End Sub


    ''' <summary>
    ''' Picks the item list by a substring of the combo's Tag, and the first matching branch wins; a
    ''' combo with no Tag is left unchanged.
    ''' </summary>
    Overrides Sub bcInitCombo(combo As ComboBox)

        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        Dim mTag As String
        Dim mstr() As String
        Dim mJoyo As Boolean
        Dim i As Integer
        Dim j As Integer

        Dim mCashJigyosyo As cCashJigyosyo
        Dim key As Integer

        mTag = combo.Tag
        mstr = Nothing

        With combo
            If InStr(mTag, "要介護") > 0 Then

                .Items.Clear()

                .Items.Add(New UT.cComboData("", ""))
                .Items.Add(New UT.cComboData("要支援１", "要支援１"))
                .Items.Add(New UT.cComboData("要支援２", "要支援２"))
                .Items.Add(New UT.cComboData("要介護１", "要介護１"))
                .Items.Add(New UT.cComboData("要介護２", "要介護２"))
                .Items.Add(New UT.cComboData("要介護３", "要介護３"))
                .Items.Add(New UT.cComboData("要介護４", "要介護４"))
                .Items.Add(New UT.cComboData("要介護５", "要介護５"))

            ElseIf InStr(mTag, "認知症") > 0 Then

                .Items.Add(New UT.cComboData("", ""))
                .Items.Add(New UT.cComboData("不明", "不明"))
                .Items.Add(New UT.cComboData("自立", "自立"))
                .Items.Add(New UT.cComboData("Ⅰ", "Ⅰ"))
                .Items.Add(New UT.cComboData("Ⅱa", "Ⅱa"))
                .Items.Add(New UT.cComboData("Ⅱb", "Ⅱb"))
                .Items.Add(New UT.cComboData("Ⅲa", "Ⅲa"))
                .Items.Add(New UT.cComboData("Ⅲb", "Ⅲb"))
                .Items.Add(New UT.cComboData("Ⅳ", "Ⅳ"))
                .Items.Add(New UT.cComboData("Ｍ", "Ｍ"))


            ElseIf InStr(mTag, "障害自立度") > 0 Then

                .Items.Add(New UT.cComboData("", ""))
                .Items.Add(New UT.cComboData("不明", "不明"))
                .Items.Add(New UT.cComboData("自立", "自立"))
                .Items.Add(New UT.cComboData("Ｊ１", "Ｊ１"))
                .Items.Add(New UT.cComboData("Ｊ２", "Ｊ２"))
                .Items.Add(New UT.cComboData("Ａ１", "Ａ１"))
                .Items.Add(New UT.cComboData("Ａ２", "Ａ２"))
                .Items.Add(New UT.cComboData("Ｂ１", "Ｂ１"))
                .Items.Add(New UT.cComboData("Ｂ２", "Ｂ２"))
                .Items.Add(New UT.cComboData("Ｃ１", "Ｃ１"))
                .Items.Add(New UT.cComboData("Ｃ２", "Ｃ２"))

            ElseIf InStr(mTag, "支援事業者") > 0 Then

                mJoyo = False

                For i = 11 To 98
                    If i = 43 OrElse i = 46 Then
                    ElseIf mCashManager.Get自社情報.Is自社_サービス提供事業所(i) Then
                        mJoyo = True
                        Exit For
                    End If
                Next i

                .Items.Clear()

                .Items.Add(New UT.cComboData("", ""))

                For Each mCashJigyosyo In mCashManager.mJigyosyoJoho_V2

                    ' ASSERTダイヤルで落ちた
                    If mCashJigyosyo IsNot Nothing Then
                        With mCashJigyosyo
                            If Not .PK_サービス事業者 = "" AndAlso Not .有効フラグ = "" Then

                                ' Keeps providers that handle service 43 or 46, or, failing both,
                                ' 73 or 75; any other provider jumps to NextJigyosyo and is not
                                ' listed.
                                If .GetTantoService(43) OrElse .GetTantoService(46) Then
                                ElseIf Not .GetTantoService(73) Then
                                    If Not .GetTantoService(75) Then GoTo NextJigyosyo
                                End If

                                mJoyo = True


                                If Not mJoyo AndAlso .GetTantoService(43) Then

                                ElseIf Not mJoyo Then
                                    GoTo NextJigyosyo
                                End If

                                ' The label uses the provider's name for service 43 when it offers
                                ' 43, and otherwise the name for 46; for example, a provider with
                                ' only 73 is labelled with its 46 name.
                                key = 43

                                If Not .GetTantoService(key) Then key = 46

                                ' Shows the office number and name, while the office number alone
                                ' is stored as the value.
                                combo.Items.Add(New UT.cComboData(.事業所番号 & " " & .GetKobetuMeisyo(key), .事業所番号))


                            End If
                        End With
                    End If

' The label sits just before Next, so the GoTo statements move on to the next provider.
NextJigyosyo:
                Next mCashJigyosyo

            Else

                ' Copies the valid insurers into arrays sized for all entries, trims them to the
                ' filled count, then sorts them by insurer number as text. For example, 5 entries
                ' with 3 valid give j = 2 and arrays of length 3.
                If InStr(mTag, "保険者番号") > 0 Then

                    .Items.Clear()

                    .Items.Add(New UT.cComboData("", ""))

                    Dim mHokenSyaJoho() As cデータ_保険者

                    ' With no cached insurers, the upper bound is -1 and the array is empty.
                    ReDim mHokenSyaJoho(mCashManager.mHokensyaJoho.Length - 1)

                    Dim sort() As String

                    ReDim sort(UBound(mHokenSyaJoho))

                    j = -1

                    For Each 保険者 As cデータ_保険者 In mCashManager.mHokensyaJoho
                        If 保険者 IsNot Nothing AndAlso 保険者.IsYuko Then
                            j = j + 1
                            mHokenSyaJoho(j) = 保険者
                            sort(j) = 保険者.保険者番号
                        End If
                    Next 保険者

                    ' When no insurer is valid, j stays -1 and both arrays become empty, so only
                    ' the blank item is listed.
                    ReDim Preserve mHokenSyaJoho(j)
                    ReDim Preserve sort(j)


                    ' Sorts the insurer array in step with the number keys, so each pair stays
                    ' together.
                    Array.Sort(Of String, cデータ_保険者)(sort, mHokenSyaJoho)

                    For Each 保険者 As cデータ_保険者 In mHokenSyaJoho
                        If 保険者 IsNot Nothing AndAlso 保険者.IsYuko Then
                            .Items.Add(New UT.cComboData(保険者.保険者番号 & " " & 保険者.保険者名, 保険者.保険者番号))
                        End If
                    Next 保険者
                End If

            End If

        End With

    End Sub

    ''' <summary>
    ''' Fills the address fields for whichever section's postal box ran the lookup: prefecture and
    ''' city go to the history combos, and the area goes to the first address line.
    ''' </summary>
    Private Sub クライアントForm_SearchedMyYubin(sender As MyYubin, addr As MyYubin.Yubin_Address)

        ' A lookup raised while a record is being loaded leaves the saved address fields as they
        ' are.
        If IsData2Screen処理中 Then Exit Sub

        With クライアントForm

            If InStr(sender.Name, "本人") > 0 Then

                .hist都道府県_本人._Myデータ取得または設定 = addr.PrefectureKanji
                .hist市区町村_本人._Myデータ取得または設定 = addr.CityKanji
                .txt住所１_本人.Text = addr.AreaKanji

            ElseIf InStr(sender.Name, "保証人") > 0 Then

                .hist都道府県_保証人._Myデータ取得または設定 = addr.PrefectureKanji
                .hist市区町村_保証人._Myデータ取得または設定 = addr.CityKanji
                .txt住所1_保証人.Text = addr.AreaKanji
            ElseIf InStr(sender.Name, "連絡先1") > 0 Then

                .hist都道府県_連絡先1._Myデータ取得または設定 = addr.PrefectureKanji
                .hist市区町村_連絡先1._Myデータ取得または設定 = addr.CityKanji
                .txt住所1_連絡先1.Text = addr.AreaKanji

            End If

        End With

    End Sub


    ''' <summary>
    ''' Left empty, so this screen adds nothing when a new record is created.
    ''' </summary>
    Overrides Sub 新規作成時の処理()

    End Sub

    Private Sub クライアントForm_現在情報複写Click(sender As Object, e As EventArgs)

        Dim mJigyosyo As New cCashJigyosyo
        Dim mRiyo As cCashRiyosya

        mRiyo = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)

        Dim mhoken As cCashHokensyo = mRiyo.GetHokensyoInf(New Date(2099, 12, 31), False, "")


        Dim btn As Button = TryCast(sender, Button)

        With クライアントForm

            .My家族図_画面用1.Data2Screen(Get家族構成図From基本情報(mFirstCare_共通情報.Selected利用者Key), False)

            If InStr(btn.Name, "本人") > 0 Then

                .zip本人.Text = mRiyo.yubinNo
                .hist都道府県_本人.ComboBox1.Text = Left(mRiyo.JusyoKen, .hist都道府県_本人._MyMax漢字文字数)
                .hist市区町村_本人.ComboBox1.Text = Left(mRiyo.JusyoSiku, .hist市区町村_本人._MyMax漢字文字数)
                .txt住所１_本人.Text = Left(mRiyo.JusyoSonota1 & mRiyo.JusyoSonota2, .txt住所１_本人.MaxLength)
                .txt住所2_本人.Text = mRiyo.Renraku1_TEL

            ElseIf InStr(btn.Name, "連絡先1") > 0 Then

                .zip連絡先1.Text = mRiyo.Renraku1_YubinNo
                .hist都道府県_連絡先1.ComboBox1.Text = Left(mRiyo.Renraku1_JusyoKen, .hist都道府県_連絡先1._MyMax漢字文字数)
                .hist市区町村_連絡先1.ComboBox1.Text = Left(mRiyo.Renraku1_JusyoSiku, .hist市区町村_連絡先1._MyMax漢字文字数)
                .txt住所1_連絡先1.Text = Left(mRiyo.Renraku1_JusyoSonota1 & mRiyo.Renraku1_JusyoSonota2, .txt住所1_連絡先1.MaxLength)
                .txt住所2_連絡先1.Text = mRiyo.Renraku1_TEL


            ElseIf InStr(btn.Name, "介護保険") > 0 Then

                .txt被保番号.Text = mhoken.HihoNo
                .cmb要介護度.Text = mhoken.Yokaigodo
                .date有効期間_開始._My日付 = mhoken(False)
                .date有効期間_終了._My日付 = mhoken.syuryoBi(False)
                .cmb支援事業者1.Text = mhoken.JigyosyoNo43_Jno_1


            End If

        End With

    End Sub

    ''' <summary>
    ''' Stacks the sections top to bottom with 10-pixel gaps, each group's height taken from its
    ''' text box's bottom. For example, gb緊急連絡先 at Top 100 with Height 200 puts gb介護保険 at Top 310.
    ''' Each Top reads the previous box's final Height, so a box's Height must be set before the
    ''' next Top is computed.
    ''' </summary>
    Private Sub クライアントForm_txtboxSizeChanged(sender As Object, e As EventArgs)

        With クライアントForm

            ' The contact panel lays out its rows first, because the next line reads the height of
            ' the group that holds it.
            .MyPanel_R4_緊急連絡先1.setTop()

            .gb介護保険.Top = .gb緊急連絡先.Top + .gb緊急連絡先.Height + 10


            .gb保険者意見.Height = .txt保険者意見.Top + .txt保険者意見.Height + 10

            .gb介護保険.Height = .gb保険者意見.Height + .gb保険者意見.Top + 10

            .gb既往歴.Top = .gb介護保険.Top + .gb介護保険.Height + 10
            ' The row panel takes the lower bottom edge of its two text boxes, plus 5.
            .pnl既往歴1.Height = GetBigger(.txt既往歴_発症時日時1.Top + .txt既往歴_発症時日時1.Height, .txt既往歴_治療状況1.Top + .txt既往歴_治療状況1.Height) + 5
            .My病歴1.setTop()

            .gb現病名.Top = .gb既往歴.Top + .gb既往歴.Height + 10
            .pnl現病名1.Height = GetBigger(.txt現病名_発症時日時1.Top + .txt現病名_発症時日時1.Height, .txt現病名_治療状況1.Top + .txt現病名_治療状況1.Height) + 5
            .My病歴2.setTop()

            .gb生活史.Top = .gb現病名.Top + .gb現病名.Height + 10
            .gb生活史.Height = .txt生活史.Top + .txt生活史.Height + 10

            .gb趣味嗜好.Top = .gb生活史.Top + .gb生活史.Height + 10
            .gb趣味嗜好.Height = .txt趣味嗜好.Top + .txt趣味嗜好.Height + 10

            .gb一日の過ごし方.Top = .gb趣味嗜好.Top + .gb趣味嗜好.Height + 10
            .gb一週間の過ごし方.Top = .gb一日の過ごし方.Top + .gb一日の過ごし方.Height + 10
            .gb一週間の過ごし方.Height = .txt一週間の過ごし方.Top + .txt一週間の過ごし方.Height + 10

            .gb現在の居所.Top = .gb一週間の過ごし方.Top + .gb一週間の過ごし方.Height + 10
            .gb現在の居所.Height = .txt現在の居所.Top + .txt現在の居所.Height + 10

            .gb特記事項.Top = .gb現在の居所.Top + .gb現在の居所.Height + 10
            .gb特記事項.Height = .txt特記事項.Top + .txt特記事項.Height + 10

            .gb家族図.Top = .gb特記事項.Top + .gb特記事項.Height + 10
            ' The family diagram and the co-resident family sit side by side at the same Top.
            .gb同居家族.Top = .gb特記事項.Top + .gb特記事項.Height + 10

            ' The next section starts below whichever of the two side-by-side boxes ends lower.
            .gb在宅療養.Top = GetBigger(.gb家族図.Top + .gb家族図.Height, .gb同居家族.Top + .gb同居家族.Height) + 10
            .gb在宅療養.Height = .txt在宅療養.Top + .txt在宅療養.Height + 10

            .gb本人目標.Top = .gb在宅療養.Top + .gb在宅療養.Height + 10
            ' Must run before the next line, because it sets gb本人目標.Height.
            GetMaxBox()
            .gb介護保険サービス.Top = .gb本人目標.Top + .gb本人目標.Height + 10
            ' Both boxes are measured from txt利用状況1.Top, and the taller height is used.
            .pnl介護サービス利用歴1.Height = .txt利用状況1.Top + GetBigger(.txt利用状況1.Height, .txt備考1.Height) + 5
            .MyPanel_R4_介護サービス1.setTop()

            .gbケアマネ連携.Top = .gb介護保険サービス.Top + .gb介護保険サービス.Height + 10
            .gbケアマネ連携.Height = .txtケアマネ連携.Top + .txtケアマネ連携.Height + 10

            .gb書類.Top = .gbケアマネ連携.Top + .gbケアマネ連携.Height + 10
            .MyPanel_R4_添付ファイル1.setTop()
            .gb重要事項説明.Top = .gb書類.Top + .gb書類.Height + 10

            ' The Top values changed above, so the jump targets are rebuilt.
            .MyR4_verticalPageButtion1.Scroll移動先ポイント = New List(Of MyR4_verticalPageButtion.c移動先ポイント)(GetScroll移動ポイント())

        End With


    End Sub


    ''' <summary>
    ''' Gives the four goal boxes one shared line count, the largest 入力行数 with a minimum of 1; for
    ''' example, 2, 5, 1 and 3 give all four 5 lines. Only then is each box resized.
    ''' </summary>
    Private Sub GetMaxBox()

        Dim MyTransHeightMAX As Integer
        Dim mBoxs() As TransTextbox

        With クライアントForm

            mBoxs = New TransTextbox() {.txt目標_日付, .txt目標_利用形態, .txt目標_本人, .txt目標_家族}

            MyTransHeightMAX = 0

            For Each mBox As TransTextbox In mBoxs
                If mBox.入力行数 > MyTransHeightMAX Then
                    MyTransHeightMAX = mBox.入力行数
                End If
            Next

            If MyTransHeightMAX < 1 Then MyTransHeightMAX = 1

            For Each mBox As TransTextbox In mBoxs
                mBox.グループ最大行数 = MyTransHeightMAX
            Next

            For Each mBox As TransTextbox In mBoxs
                mBox.ChangeHeight()
            Next

            ' The group height is measured from txt目標_日付 alone, after it has been resized with the
            ' shared line count.
            .gb本人目標.Height = .txt目標_日付.Top + .txt目標_日付.Height + 10

        End With

    End Sub

    ''' <summary>
    ''' When a and b are equal, a is returned.
    ''' </summary>
    Private Function GetBigger(a As Integer, b As Integer) As Integer
        If a < b Then
            Return b
        Else
            Return a
        End If
    End Function


    ''' <summary>
    ''' Clears only after the base clear succeeds. The shared child lists are replaced with empty
    ''' ones and the panels are emptied, and the schedule view is redrawn empty. If the base clear
    ''' fails, the function returns the default False.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean

        If MyBase.InvokeClearData Then

            With クライアントForm


                cデータ_R4_1_インテーク.データ緊急連絡先リスト = New List(Of cデータ_R4_緊急連絡先)
                cデータ_R4_1_インテーク.データ既往歴リスト = New List(Of cデータ_R4_病歴)
                cデータ_R4_1_インテーク.データ現病名リスト = New List(Of cデータ_R4_病歴)
                cデータ_R4_1_インテーク.データ介護サービスリスト = New List(Of cデータ_R4_介護サービス)
                cデータ_R4_1_インテーク.データ_スケジュール_Data = New List(Of Myビュー_R4_一日の過ごし方.Myビュー_スケジュール_Data)
                cデータ_R4_1_インテーク.データ添付ファイルリスト = New List(Of cデータ_R4_添付ファイル)

                cデータ_R4_1_インテーク.データ同居家族リスト = New List(Of cデータ_R4_1インテーク_同居家族)


                .MyFiles1._FileName = ""

                .MyPanel_R4_緊急連絡先1.Controls.Clear()
                .My病歴1.Controls.Clear()
                .My病歴2.Controls.Clear()
                .MyPanel_R4_介護サービス1.Controls.Clear()
                .Myビュー_R4_一日の過ごし方1.Items.Clear()
                .Myビュー_R4_一日の過ごし方1.picスケジュール1.Refresh()
                .Myビュー_R4_一日の過ごし方1.dispView時間割スケジュール()
                .MyPanel_R4_添付ファイル1.Controls.Clear()
                .MyPanel_R4_同居家族1.Controls.Clear()

            End With

            Return True

        Else

        End If

    End Function

    ''' <summary>
    ''' The base fills the plain fields first, then each panel is rebuilt from the shared lists and
    ''' the file control loads by 添付ファイルKey.
    ''' </summary>
    Overrides Sub InvokeData2Screen()

        MyBase.InvokeData2Screen()

        With クライアントForm

            .MyPanel_R4_緊急連絡先1._Data2Screen(cデータ_R4_1_インテーク.データ緊急連絡先リスト)
            .My病歴1._Data2Screen(cデータ_R4_1_インテーク.データ既往歴リスト)
            .My病歴2._Data2Screen(cデータ_R4_1_インテーク.データ現病名リスト)
            .MyPanel_R4_介護サービス1._Data2Screen(cデータ_R4_1_インテーク.データ介護サービスリスト)
            .Myビュー_R4_一日の過ごし方1.Items = cデータ_R4_1_インテーク.データ_スケジュール_Data
            .Myビュー_R4_一日の過ごし方1.picスケジュール1.Refresh()
            .Myビュー_R4_一日の過ごし方1.dispView時間割スケジュール()
            .MyFiles1._LoadData(mData.添付ファイルKey)
            .MyPanel_R4_添付ファイル1._Data2Screen(cデータ_R4_1_インテーク.データ添付ファイルリスト, False)

            .MyPanel_R4_同居家族1._Data2Screen(cデータ_R4_1_インテーク.データ同居家族リスト)

        End With

        ' Cleared last so that filling the controls is not counted as a user edit.
        IsUpdate = False

    End Sub

    ''' <summary>
    ''' Runs only after the base collects the plain fields; each panel returns its rows tagged with
    ''' PK_作成ID_入所前, and the two 病歴 panels are told apart by "既往" or "現病".
    ''' </summary>
    Overrides Function InvokeScreen2Data() As Boolean

        If MyBase.InvokeScreen2Data Then

            With クライアントForm

                cデータ_R4_1_インテーク.データ緊急連絡先リスト = .MyPanel_R4_緊急連絡先1._Screen2Data(mData.PK_作成ID_入所前)
                cデータ_R4_1_インテーク.データ既往歴リスト = .My病歴1._Screen2Data(mData.PK_作成ID_入所前, "既往")
                cデータ_R4_1_インテーク.データ現病名リスト = .My病歴2._Screen2Data(mData.PK_作成ID_入所前, "現病")
                cデータ_R4_1_インテーク.データ介護サービスリスト = .MyPanel_R4_介護サービス1._Screen2Data(mData.PK_作成ID_入所前)
                cデータ_R4_1_インテーク.データ_スケジュール_Data = .Myビュー_R4_一日の過ごし方1.Items
                ' For example, user U01 with ID 15 gives "R4インテーク添付書類_U01_15_0". It must be set
                ' here because the save-lock handler saves the main file under this key.
                mData.添付ファイルKey = "R4インテーク添付書類_" & mFirstCare_共通情報.Selected利用者Key & "_" & mData.PK_作成ID_入所前 & "_" & 0
                cデータ_R4_1_インテーク.データ添付ファイルリスト = .MyPanel_R4_添付ファイル1._Screen2Data(mData.PK_作成ID_入所前)

                cデータ_R4_1_インテーク.データ同居家族リスト = .MyPanel_R4_同居家族1._Screen2Data(mData.PK_作成ID_入所前)

            End With

            Return True

        Else

        End If

    End Function

    ''' <summary>
    ''' Writes the main file and then each attachment row's file through the same adoObj. Each list
    ''' entry is matched to its row control by 添付ファイルKey, so entries with no matching control save
    ''' nothing.
    ''' </summary>
    Private Sub クライアントForm_SaveData_Lock直後(adoObj As FCLib.cAdo, ByRef isCancel As Boolean)

        With クライアントForm
            .MyFiles1._SaveData(adoObj, mData.添付ファイルKey)

            For Each mData1 As cデータ_R4_添付ファイル In cデータ_R4_1_インテーク.データ添付ファイルリスト


                For Each obj As Object In .MyPanel_R4_添付ファイル1.Controls

                    If TypeOf obj Is MyGyo_R4_添付ファイル Then

                        Dim myitem As MyGyo_R4_添付ファイル = obj

                        If myitem.添付ファイルKey = mData1.添付ファイルKey Then


                            myitem.MyFiles1._SaveData(adoObj, mData1.添付ファイルKey)

                        End If

                    End If

                Next

            Next
            ' Setting False lets the save go on after the files are written.
            isCancel = False

        End With
    End Sub

    ''' <summary>
    ''' Scrolls the panel so that the section chosen on the page button comes into view.
    ''' </summary>
    Private Sub クライアントForm_MyScrollButton_Click(sender As Object, e As EventArgs)
        ' 移動する位置まで、自動的にスクロール


        With クライアントForm
            .Panel1.AutoScrollPosition = Point.Empty ' Mono places a section inside Panel2 right only from the top
            .Panel1.ScrollControlIntoView(.MyR4_verticalPageButtion1.Scrollポイント)
        End With


    End Sub

    ''' <summary>
    ''' Deletes through the base only when no ICF assessment refers to this record's ID; otherwise a
    ''' message is shown and nothing is deleted.
    ''' </summary>
    Public Overrides Sub Click_削除ボタン(sender As Object, e As EventArgs)

        Dim adoObj As New cAdo(False)

        ' Any ICF assessment row made for this record's ID (its FK_作成ID_入所前) blocks the delete.
        adoObj.GetRs_SelectAll("T_施設利用管理_R4_6_ICFアセスメント", String.Format("[FK_作成ID_入所前] = '{0}'", Replace(mData.PK_作成ID_入所前, "'", "''")), "")
        ' EOF is False when at least one matching row was found.
        If adoObj.EOF = False Then

            MsgBox("このIDの入所後のアセスメント、総合計画書が作成されているため、削除できません。")

        Else


            MyBase.Click_削除ボタン(sender, e)

        End If


    End Sub

    Public Overrides Sub 利用者リスト更新()

        ' Passes this table's 個人作成番号 and 登録日 column names with the names R4_入所前_作成番号 and
        ' R4_01_インテーク_登録日, then lets the base refresh run.
        mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME, "個人作成番号", "R4_入所前_作成番号", "登録日", "R4_01_インテーク_登録日", False, "", Nothing)
        MyBase.利用者リスト更新()
    End Sub

End Class
