' Drives an assessment entry screen. It builds the client form, gathers its text boxes and
' change-check controls into arrays, wires their events, and passes a control list to a data
' object bound to the table in DB_TBL_NAME. The base screen pattern calls the overridden hooks to
' list the selected user's records, move values between record and screen, validate, and seed new
' records. Isモニタリング is False here but overridable, and it decides which half of the form is
' editable and whether the copy buttons can be used. Text box resizes re-stack the group boxes,
' and 利用者リスト更新 writes the newest record number and label back to the user's master row.
Imports FCLib

Public Class cR4_6_ICFアセスメント : Inherits c島村_画面_基本_パターン01

#Region "Myクライアント画面"

    ''' <summary>
    ''' The single form instance created in New. Every screen property and handler reaches controls
    ''' through it, and クライアントForm_Nothing drops the reference.
    ''' </summary>
    Private WithEvents クライアントForm As fR4_6_ICFアセスメント

    ''' <summary>
    ''' The one table name this screen uses for its list query, its context menus, its data object
    ''' and its max-number lookup.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_施設利用管理_R4_6_ICFアセスメント"
    Private mData As cデータ_R4_6_ICFアセスメント
    ''' <summary>
    ''' Twelve free-text boxes. New sets each one's 行数 to 10, and Myプログラム開始 enables them only
    ''' outside monitoring mode.
    ''' </summary>
    Public aTb() As TransTextbox
    ''' <summary>
    ''' Thirteen change-check controls, one per 改善状態 field. The array must be filled before
    ''' AddHandler_Sub runs, because that method attaches Event_値変更 by walking it.
    ''' </summary>
    Public aICF() As MyR4_ICF変化チェック

    Private mScroll移動ポイント() As Integer

    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return Me.mData
        End Get
    End Property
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
            Return Me.クライアントForm.cmbアセスメント作成日
        End Get
    End Property
#End Region

    ''' <summary>
    ''' False in this class, so the full assessment is editable and the change-checks are locked. A
    ''' derived screen can override it to flip every Enabled and Visible toggle below, and IsDataOK
    ''' then also requires 評価日.
    ''' </summary>
    Public Overridable ReadOnly Property Isモニタリング As Boolean
        Get
            Return False
        End Get
    End Property

    Public Sub New()

        ''①Myクライアントフォームのインスタンス生成
        Me.クライアントForm = New fR4_6_ICFアセスメント

        Dim kl As System.Collections.Generic.List(Of cItemData)
        Dim tb As TransTextbox

        ' A one-element array holding only the page button, assigned before CreateControlList
        ' builds the control list.
        ReDim Me.m無視するコントロール(0)
        Me.m無視するコントロール(0) = Me.クライアントForm.MyR4_verticalPageButtion1

        With Me.クライアントForm
            Me.aTb = {.txt2_基本動作, .txt3_歩行移動, .txt4a_オリエンテーション, .txt4b_コミュニケーション, .txt4c_精神活動,
                .txt5a_食事, .txt5b_食事, .txt6a_排泄動作, .txt7_入浴動作, .txt8_a, .txt8_b, .txt8_c}
            For Each tb In Me.aTb
                tb.行数 = 10
            Next
            Me.aICF = {.MyR4_ICF変化チェック_基本動作, .MyR4_ICF変化チェック_歩行移動, .MyR4_ICF変化チェック_オリエンテーション,
                .MyR4_ICF変化チェック_コミュケーション, .MyR4_ICF変化チェック_精神活動, .MyR4_ICF変化チェック_嚥下機能, .MyR4_ICF変化チェック_食事動作,
                .MyR4_ICF変化チェック_排泄動作, .MyR4_ICF変化チェック_入浴動作, .MyR4_ICF変化チェック_口腔ケア, .MyR4_ICF変化チェック_整容, .MyR4_ICF変化チェック_衣服,
                .MyR4_ICF変化チェック_医療}

            ' New and delete are hidden whenever monitoring mode is on.
            .btn新規.Visible = Not Me.Isモニタリング
            .btn削除.Visible = Not Me.Isモニタリング


        End With

        ' Handlers are attached only after aTb and aICF are filled. AddHandler_Sub loops over
        ' aICF, so calling it before the With block would iterate an unassigned array.
        Me.AddHandler_Sub()

        施設版.Run.クライアントForm = Me.クライアントForm
        施設版.Run.クライアントFormLoadCompeted = True

        ' The same control list goes to SetContextMenu and to the data object's constructor, so
        ' both work on one set of controls.
        kl = MyBase.CreateControlList()

        mBrivariaModule.SetContextMenu(DB_TBL_NAME, kl)

        'ユーザーコントロールにアサイン
        Me.mData = New cデータ_R4_6_ICFアセスメント(kl, DB_TBL_NAME)

        ' The first set of jump targets. クライアントForm_txtboxSizeChanged assigns a fresh list from
        ' GetScroll移動ポイント after each re-stack.
        Me.クライアントForm.MyR4_verticalPageButtion1.Scroll移動先ポイント = New System.Collections.Generic.List(Of 施設版.MyR4_verticalPageButtion.c移動先ポイント)(GetScroll移動ポイント())


    End Sub

    ''' <summary>
    ''' The mode switch runs after base startup. In monitoring mode only the change-checks and
    ''' GroupBox2 are enabled; otherwise the reverse applies, with GroupBox1, every text box and
    ''' every option group enabled.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        Dim mc As MyR4_ICF変化チェック
        Dim tb As TransTextbox


        MyBase.クライアントForm_Myプログラム開始()
        With Me.クライアントForm

            '-------------------------------
            '  再評価と入所後アセスメントの時の設定
            '-------------------------------
            For Each mc In Me.aICF
                mc.Enabled = Me.Isモニタリング
            Next

            For Each tb In Me.aTb
                tb.Enabled = Not Me.Isモニタリング
            Next
            .gb移動手段.Enabled = Not Me.Isモニタリング
            .gbその他の行動障害.Enabled = Not Me.Isモニタリング
            .gb6b_尿意.Enabled = Not Me.Isモニタリング
            .gb6b_便意.Enabled = Not Me.Isモニタリング
            .gb食形態.Enabled = Not Me.Isモニタリング
            .gb排泄形態.Enabled = Not Me.Isモニタリング
            .gb行動障害A.Enabled = Not Me.Isモニタリング
            .gb行動障害B.Enabled = Not Me.Isモニタリング
            .gb入浴手段.Enabled = Not Me.Isモニタリング
            .GroupBox1.Enabled = Not Me.Isモニタリング
            .GroupBox2.Enabled = Me.Isモニタリング

            .txt1_医療.Enabled = Not Me.Isモニタリング
            .txt早期訪問.Enabled = Not Me.Isモニタリング
            .txt特記事項.Enabled = Not Me.Isモニタリング
            .gb要介護度.Enabled = Not Me.Isモニタリング
            .gbID.Enabled = Not Me.Isモニタリング

        End With
    End Sub

    ''' <summary>
    ''' This runs after the base selection handling on every pick, so the two copy buttons stay
    ''' disabled in monitoring mode whatever record is shown.
    ''' </summary>
    Public Overrides Sub クライアントForm_DataListSelected(sender As Object, e As EventArgs)

        MyBase.クライアントForm_DataListSelected(sender, e)
        Me.クライアントForm.btn前回より複写.Enabled = Not Me.Isモニタリング
        Me.クライアントForm.btn適性より複写.Enabled = Not Me.Isモニタリング
    End Sub


    ''' <summary>
    ''' Builds eleven label/group-box pairs, in screen order, for the vertical page button. Each
    ''' call creates new objects, and callers wrap the result in a new List.
    ''' </summary>
    Private Function GetScroll移動ポイント() As MyR4_verticalPageButtion.c移動先ポイント()

        With Me.クライアントForm
            Return {
                New MyR4_verticalPageButtion.c移動先ポイント("状態", .GroupBox1),
                New MyR4_verticalPageButtion.c移動先ポイント("医療", .gb1_医療),
                New MyR4_verticalPageButtion.c移動先ポイント("基本動作", .gb2_基本動作),
                New MyR4_verticalPageButtion.c移動先ポイント("歩行・移動", .gb3_歩行移動),
                New MyR4_verticalPageButtion.c移動先ポイント("認知機能", .gb4a_オリエンテーション),
                New MyR4_verticalPageButtion.c移動先ポイント("嚥下機能", .gb5a_食事),
                New MyR4_verticalPageButtion.c移動先ポイント("排泄動作", .gb6a_排泄動作),
                New MyR4_verticalPageButtion.c移動先ポイント("入浴動作", .gb入浴動作),
                New MyR4_verticalPageButtion.c移動先ポイント("整容", .gb_8a),
                New MyR4_verticalPageButtion.c移動先ポイント("早期訪問の情報", .gb早期訪問),
                New MyR4_verticalPageButtion.c移動先ポイント("特記事項", .gb特記事項)
                }

        End With
    End Function

    ''' <summary>
    ''' The Tag picks the item set by keyword, checked in the order 要介護, 認知症, 障害老人自立度, so a tag
    ''' containing two keywords gets the earlier set. Each set begins with an entry whose text and
    ''' value are both empty, and every item uses the same string for text and value.
    ''' </summary>
    Public Overrides Sub bcInitCombo(combo As System.Windows.Forms.ComboBox)
        Dim tag As String
        Dim mk() As String

        ' Combos without a Tag, or with a Tag matching none of the keywords, are left as they are.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        tag = combo.Tag
        mk = Nothing

        With combo
            If InStr(tag, "要介護", CompareMethod.Binary) > 0 Then
                .Items.Clear()
                .Items.Add(New FCLib.cComboData("", ""))
                .Items.Add(New FCLib.cComboData("要支援１", "要支援１"))
                .Items.Add(New FCLib.cComboData("要支援２", "要支援２"))
                .Items.Add(New FCLib.cComboData("要介護１", "要介護１"))
                .Items.Add(New FCLib.cComboData("要介護２", "要介護２"))
                .Items.Add(New FCLib.cComboData("要介護３", "要介護３"))
                .Items.Add(New FCLib.cComboData("要介護４", "要介護４"))
                .Items.Add(New FCLib.cComboData("要介護５", "要介護５"))
            ElseIf InStr(tag, "認知症", CompareMethod.Binary) > 0 Then
                .Items.Add(New FCLib.cComboData("", ""))
                .Items.Add(New FCLib.cComboData("不明", "不明"))
                .Items.Add(New FCLib.cComboData("自立", "自立"))
                .Items.Add(New FCLib.cComboData("Ⅰ", "Ⅰ"))
                .Items.Add(New FCLib.cComboData("Ⅱa", "Ⅱa"))
                .Items.Add(New FCLib.cComboData("Ⅱb", "Ⅱb"))
                .Items.Add(New FCLib.cComboData("Ⅲa", "Ⅲa"))
                .Items.Add(New FCLib.cComboData("Ⅲb", "Ⅲb"))
                .Items.Add(New FCLib.cComboData("Ⅳ", "Ⅳ"))
                .Items.Add(New FCLib.cComboData("Ｍ", "Ｍ"))
            ElseIf InStr(tag, "障害老人自立度", CompareMethod.Binary) > 0 Then
                .Items.Add(New FCLib.cComboData("", ""))
                .Items.Add(New FCLib.cComboData("不明", "不明"))
                .Items.Add(New FCLib.cComboData("自立", "自立"))
                .Items.Add(New FCLib.cComboData("Ｊ１", "Ｊ１"))
                .Items.Add(New FCLib.cComboData("Ｊ２", "Ｊ２"))
                .Items.Add(New FCLib.cComboData("Ａ１", "Ａ１"))
                .Items.Add(New FCLib.cComboData("Ａ２", "Ａ２"))
                .Items.Add(New FCLib.cComboData("Ｂ１", "Ｂ１"))
                .Items.Add(New FCLib.cComboData("Ｂ２", "Ｂ２"))
                .Items.Add(New FCLib.cComboData("Ｃ１", "Ｃ１"))
                .Items.Add(New FCLib.cComboData("Ｃ２", "Ｃ２"))
            End If

        End With
    End Sub


    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        ' All parameters are ignored. The list always holds the selected user's records, newest
        ' 個人作成番号 first, with the key's single quotes doubled for the SQL literal. btn前回より複写
        ' depends on this order when it reads mViewList(1).
        Me.mViewList = cデータ_基本.MakeList(Of cデータ_R4_6_ICFアセスメント)(DB_TBL_NAME, $"[FK_利用者] = '{Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")}'", "[個人作成番号] desc", "")
        ' mViewList is already filled when the base runs, and the base receives empty arguments.
        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub


    ''' <summary>
    ''' Only monitoring mode requires 評価日. A missing date shows message 6201, moves focus to the
    ''' date control and blocks the save; in every other case the data passes.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        With Me.mData
            If mAdo.isNullDate(.評価日) And Me.Isモニタリング Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "評価日")
                Me.クライアントForm.MyDate1.Focus()
                Return False
            End If
        End With
        Return True
    End Function


    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As FCLib.cComboData

        'List用表示文字列作成
        Dim wData As cデータ_R4_6_ICFアセスメント = CType(d, cデータ_R4_6_ICFアセスメント)

        Dim filter_str As String = ""
        If Me.Isモニタリング Then
            filter_str = cBrivariaMethods.Get和暦YMD_Null文字返却(wData.評価日, "")
        Else
            ' Any アセスメント時期 other than the two cases leaves the tail empty, so the text ends in a
            ' full-width space.
            Select Case wData.アセスメント時期
                Case "入所時"
                    filter_str = "入所時"
                Case "入所後"
                    filter_str = fc.s文字関係.To文字列_半角文字数桁固定(wData.入所月数, 2, True) & "ヶ月後の状態"
            End Select
        End If


        Return New FCLib.cComboData(Format(wData.個人作成番号, "0#") & "　ID" & wData.FK_作成ID_入所前 & "　" _
                                & filter_str, wData.更新キー)

    End Function

    ''' <summary>
    ''' Seeds only the base date, the selected user key and the ID picked in the new-record dialog.
    ''' The other arguments are not read here.
    ''' </summary>
    Public Overrides Sub Invoke新規作成時DataSet(NewDate As System.DateTime, NewK1Data As cデータ_計画書_計画書1, NewService As String, Newひな型 As cデータ_日常業務_日誌_基本, NewSisetuK1Data As cデータ_施設計画書_計画書1)
        ' アセスメントの場合は、別途処理 
        With Me.mData
            .作成基準日 = NewDate
            .FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            .FK_作成ID_入所前 = d島村_新規作成_基本Dlg.新規R4_作成ID
        End With

    End Sub

    ''' <summary>
    ''' Runs after a new record has been filled by copying. The copied 作成基準日 is replaced with
    ''' NewDate, and Is複写 marks the record as a copy.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()

        Dim wClientForm As fR4_6_ICFアセスメント
        wClientForm = Me.クライアントForm

        With wClientForm
            '------------------------
            '   作成基準日複写
            '------------------------
            Me.mData.作成基準日 = NewDate
            Me.mData.Is複写 = True

        End With
    End Sub

    ''' <summary>
    ''' Stacks igb2 10 pixels below igb1, unless igb1 is Nothing, and sizes igb2 to end 5 pixels
    ''' below the text box. For example, igb1.Top 20 and Height 100 give igb2.Top 130, and a text
    ''' box with Top 15 and Height 80 gives igb2.Height 100.
    ''' </summary>
    Private Sub Set行拡大サイズ(igb1 As GroupBox, igb2 As GroupBox, iText As TransTextbox)
        If igb1 IsNot Nothing Then igb2.Top = igb1.Top + igb1.Height + 10
        igb2.Height = iText.Top + iText.Height + 5
    End Sub

    ''' <summary>
    ''' Any watched text box resizing triggers a re-stack of the whole column from the top.
    ''' </summary>
    Private Sub クライアントForm_txtboxSizeChanged(sender As Object, e As EventArgs)

        With Me.クライアントForm

            ' The leading Nothing makes the first pass set only the height of gb1_医療. Group ai(i)
            ' is paired with text box aTxt(i - 1), so the two arrays must stay aligned: 25 entries
            ' against 24.
            Dim ai() As GroupBox = {Nothing, .gb1_医療, .gb2_基本動作, .gb3_歩行移動, .gb移動手段, .gb4a_オリエンテーション,
                .gb4b_コミュニケーション, .gb4c_精神活動, .gb行動障害A, .gb行動障害B, .gbその他の行動障害,
                .gb5a_食事, .gb5b_食事, .gb食形態, .gb6b_尿意, .gb6b_便意, .gb6a_排泄動作, .gb排泄形態,
                .gb入浴動作, .gb入浴手段,
                .gb_8a, .gb_8b, .gb_8c, .gb早期訪問, .gb特記事項}
            Dim aTxt() As TransTextbox = {
                    .txt1_医療, .txt2_基本動作, .txt3_歩行移動, .txt移動装具, .txt4a_オリエンテーション, .txt4b_コミュニケーション,
                    .txt4c_精神活動, .txt行動障害A, .txt行動障害B, .txtその他の行動障害, .txt5a_食事, .txt5b_食事,
                    .txt食形態, .txt6b_尿意, .txt6b_便意, .txt6a_排泄動作, .txt排泄形態, .txt7_入浴動作, .txt入浴手段,
                    .txt8_a, .txt8_b, .txt8_c, .txt早期訪問, .txt特記事項}

            Dim i As Integer

            ' Each pass places a group box under the one just placed. The order matters, because
            ' every Top depends on the previous box's final Top and Height.
            For i = 1 To ai.Length - 1
                Set行拡大サイズ(ai(i - 1), ai(i), aTxt(i - 1))
            Next

            ' The extra 10 is added after the loop, so gb2_基本動作 has already been placed against
            ' the height of gb1_医療 before this increase.
            .gb1_医療.Height += 10

            ' The jump list is rebuilt after the boxes have moved.
            Me.クライアントForm.MyR4_verticalPageButtion1.Scroll移動先ポイント = New System.Collections.Generic.List(Of 施設版.MyR4_verticalPageButtion.c移動先ポイント)(GetScroll移動ポイント())


        End With


    End Sub


    ''' <summary>
    ''' The base fills the screen first, then each of the thirteen change-checks is loaded from its
    ''' matching 改善状態 field.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()

        With Me.クライアントForm
            '----------------------------------
            '   改善の状態
            '----------------------------------
            .MyR4_ICF変化チェック_医療.Data2Screen(Me.mData.医療_改善状態)
            .MyR4_ICF変化チェック_基本動作.Data2Screen(Me.mData.基本動作_改善状態)
            .MyR4_ICF変化チェック_歩行移動.Data2Screen(Me.mData.歩行移動_改善状態)
            .MyR4_ICF変化チェック_オリエンテーション.Data2Screen(Me.mData.オリエンテーション_改善状態)
            .MyR4_ICF変化チェック_コミュケーション.Data2Screen(Me.mData.コミュニケーション_改善状態)
            .MyR4_ICF変化チェック_精神活動.Data2Screen(Me.mData.精神活動_改善状態)
            .MyR4_ICF変化チェック_嚥下機能.Data2Screen(Me.mData.食事嚥下機能_改善状態)
            .MyR4_ICF変化チェック_食事動作.Data2Screen(Me.mData.食事動作介助_改善状態)
            .MyR4_ICF変化チェック_排泄動作.Data2Screen(Me.mData.排泄動作_改善状態)
            .MyR4_ICF変化チェック_入浴動作.Data2Screen(Me.mData.入浴動作_改善状態)
            .MyR4_ICF変化チェック_口腔ケア.Data2Screen(Me.mData.口腔ケア_改善状態)
            .MyR4_ICF変化チェック_整容.Data2Screen(Me.mData.整容_改善状態)
            .MyR4_ICF変化チェック_衣服.Data2Screen(Me.mData.衣服_改善状態)

        End With

    End Sub


    ''' <summary>
    ''' The 改善状態 fields are read only when the base transfer succeeds. On failure the method returns
    ''' False and leaves those fields unchanged.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean

        If MyBase.InvokeScreen2Data Then
            With Me.クライアントForm
                '----------------------------------
                '   改善の状態
                '----------------------------------
                Me.mData.医療_改善状態 = .MyR4_ICF変化チェック_医療.Screen2Data
                Me.mData.基本動作_改善状態 = .MyR4_ICF変化チェック_基本動作.Screen2Data
                Me.mData.歩行移動_改善状態 = .MyR4_ICF変化チェック_歩行移動.Screen2Data
                Me.mData.オリエンテーション_改善状態 = .MyR4_ICF変化チェック_オリエンテーション.Screen2Data
                Me.mData.コミュニケーション_改善状態 = .MyR4_ICF変化チェック_コミュケーション.Screen2Data
                Me.mData.精神活動_改善状態 = .MyR4_ICF変化チェック_精神活動.Screen2Data
                Me.mData.食事嚥下機能_改善状態 = .MyR4_ICF変化チェック_嚥下機能.Screen2Data
                Me.mData.食事動作介助_改善状態 = .MyR4_ICF変化チェック_食事動作.Screen2Data
                Me.mData.排泄動作_改善状態 = .MyR4_ICF変化チェック_排泄動作.Screen2Data
                Me.mData.入浴動作_改善状態 = .MyR4_ICF変化チェック_入浴動作.Screen2Data
                Me.mData.口腔ケア_改善状態 = .MyR4_ICF変化チェック_口腔ケア.Screen2Data
                Me.mData.整容_改善状態 = .MyR4_ICF変化チェック_整容.Screen2Data
                Me.mData.衣服_改善状態 = .MyR4_ICF変化チェック_衣服.Screen2Data

            End With
            Return True
        Else
            Return False
        End If

    End Function
    '----------------------------------------------------------------------------------------

    Private Sub クライアントForm_MyScrollButton_Click(sender As Object, e As EventArgs)

        ' Scrollポイント is the target the page button holds for the section that was clicked.
        With Me.クライアントForm
            .Panel1.AutoScrollPosition = Point.Empty ' Mono places a section inside Panel2 right only from the top
            .Panel1.ScrollControlIntoView(.MyR4_verticalPageButtion1.Scrollポイント)
        End With
    End Sub
    ''' <summary>
    ''' Copies from mViewList(1), the second-newest record by 個人作成番号, whichever record is selected.
    ''' With fewer than two records it does nothing.
    ''' </summary>
    Private Sub クライアントForm_btn前回より複写_Click(sender As Object, e As EventArgs)

        Dim wKD As New cデータ_R4_6_ICFアセスメント

        If Me.mViewList.Length > 1 Then
            wKD = mViewList(1)
        Else
            Exit Sub
        End If

        '-- 前回のものを複写
        With Me.mData
            ' Only the assessment contents are copied. Keys, dates, numbers and the 改善状態 fields
            ' keep this record's values.
            .医療 = wKD.医療
            .基本動作 = wKD.基本動作
            .基本動作レベル = wKD.基本動作レベル
            .歩行移動 = wKD.歩行移動
            .歩行移動レベル = wKD.歩行移動レベル
            .移動に用いる装具 = wKD.移動に用いる装具
            .オリエンテーション = wKD.オリエンテーション
            .オリエンテーションレベル = wKD.オリエンテーションレベル
            .コミュニケーション = wKD.コミュニケーション
            .コミュニケーションレベル = wKD.コミュニケーションレベル
            .精神活動 = wKD.精神活動
            .精神活動レベル = wKD.精神活動レベル
            .行動障害A = wKD.行動障害A
            .行動障害B = wKD.行動障害B
            .食事嚥下機能 = wKD.食事嚥下機能
            .食事嚥下機能レベル = wKD.食事嚥下機能レベル
            .食事動作介助 = wKD.食事動作介助
            .食事動作介助レベル = wKD.食事動作介助レベル
            .食事形態 = wKD.食事形態
            .排泄動作 = wKD.排泄動作
            .排泄動作レベル = wKD.排泄動作レベル
            .尿意 = wKD.尿意
            .便意 = wKD.便意
            .排泄器具 = wKD.排泄器具
            .入浴動作 = wKD.入浴動作
            .入浴動作レベル = wKD.入浴動作レベル
            .入浴手段 = wKD.入浴手段
            .口腔ケアレベル = wKD.口腔ケアレベル
            .口腔ケア = wKD.口腔ケア
            .整容レベル = wKD.整容レベル
            .整容 = wKD.整容
            .衣服レベル = wKD.衣服レベル
            .衣服 = wKD.衣服
            .移動装具_1_T字杖 = wKD.移動装具_1_T字杖
            .移動装具_2_器具 = wKD.移動装具_2_器具
            .移動装具_3_歩行器 = wKD.移動装具_3_歩行器
            .移動装具_4_しがみつき = wKD.移動装具_4_しがみつき
            .移動装具_5_車椅子 = wKD.移動装具_5_車椅子
            .移動装具_6_リクライニング = wKD.移動装具_6_リクライニング
            .移動装具_7_介助 = wKD.移動装具_7_介助
            .行動障害A_1_拒否 = wKD.行動障害A_1_拒否
            .行動障害A_2_不安定 = wKD.行動障害A_2_不安定
            .行動障害A_3_興奮 = wKD.行動障害A_3_興奮
            .行動障害A_4_金切り声 = wKD.行動障害A_4_金切り声
            .行動障害A_5_破壊 = wKD.行動障害A_5_破壊
            .行動障害A_6_物投げ = wKD.行動障害A_6_物投げ
            .行動障害B_1_食べ過ぎ = wKD.行動障害B_1_食べ過ぎ
            .行動障害B_2_タンス = wKD.行動障害B_2_タンス
            .行動障害B_3_徘徊 = wKD.行動障害B_3_徘徊
            .行動障害B_4_昼寝 = wKD.行動障害B_4_昼寝
            .行動障害B_5_繰り返し = wKD.行動障害B_5_繰り返し
            .行動障害B_6_尿失禁 = wKD.行動障害B_6_尿失禁
            .その他の行動障害 = wKD.その他の行動障害
            .現在の主食形態 = wKD.現在の主食形態
            .現在の副食形態 = wKD.現在の副食形態
            .排泄器具_1_ポータブル = wKD.排泄器具_1_ポータブル
            .排泄器具_2_尿カテーテル = wKD.排泄器具_2_尿カテーテル
            .排泄器具_3_人工肛門 = wKD.排泄器具_3_人工肛門
            .排泄器具_4_おむつ = wKD.排泄器具_4_おむつ
            .排泄器具_5_尿意 = wKD.排泄器具_5_尿意
            .入浴手段_1_一般浴 = wKD.入浴手段_1_一般浴
            .入浴手段_2_介助浴 = wKD.入浴手段_2_介助浴
            .入浴手段_3_座位機械浴 = wKD.入浴手段_3_座位機械浴
            .入浴手段_4_臥位機械浴 = wKD.入浴手段_4_臥位機械浴
        End With

        '-----
        '   再表示
        Me.InvokeData2Screen()
        ' The copy is shown on screen and flagged as unsaved; nothing is written to the database
        ' here.
        Me.IsUpdate = True
    End Sub


    ''' <summary>
    ''' Fills the same fields as btn前回より複写, but takes them from the suitability record linked
    ''' through FK_作成ID_入所前.
    ''' </summary>
    Private Sub クライアントForm_btn適性より複写_Click(sender As Object, e As EventArgs)

        Dim wKD As New cデータ_R4_2_適正アセスメント

        ' Loads the suitability record whose PK_作成ID_入所前 equals this record's FK_作成ID_入所前.
        wKD.LoadData("T_施設利用管理_R4_2_適正アセスメント", $"[PK_作成ID_入所前] = '{Replace(Me.mData.FK_作成ID_入所前, "'", "''")}'", "")
        '-- 適正アセスメントのものを複写
        With Me.mData
            .医療 = wKD.医療
            .基本動作 = wKD.基本動作
            .基本動作レベル = wKD.基本動作レベル
            .歩行移動 = wKD.歩行移動
            .歩行移動レベル = wKD.歩行移動レベル
            .移動に用いる装具 = wKD.移動に用いる装具
            .オリエンテーション = wKD.オリエンテーション
            .オリエンテーションレベル = wKD.オリエンテーションレベル
            .コミュニケーション = wKD.コミュニケーション
            .コミュニケーションレベル = wKD.コミュニケーションレベル
            .精神活動 = wKD.精神活動
            .精神活動レベル = wKD.精神活動レベル
            .行動障害A = wKD.行動障害A
            .行動障害B = wKD.行動障害B
            .食事嚥下機能 = wKD.食事嚥下機能
            .食事嚥下機能レベル = wKD.食事嚥下機能レベル
            .食事動作介助 = wKD.食事動作介助
            .食事動作介助レベル = wKD.食事動作介助レベル
            .食事形態 = wKD.食事形態
            .排泄動作 = wKD.排泄動作
            .排泄動作レベル = wKD.排泄動作レベル
            .尿意 = wKD.尿意
            .便意 = wKD.便意
            .排泄器具 = wKD.排泄器具
            .入浴動作 = wKD.入浴動作
            .入浴動作レベル = wKD.入浴動作レベル
            .入浴手段 = wKD.入浴手段
            .口腔ケアレベル = wKD.口腔ケアレベル
            .口腔ケア = wKD.口腔ケア
            .整容レベル = wKD.整容レベル
            .整容 = wKD.整容
            .衣服レベル = wKD.衣服レベル
            .衣服 = wKD.衣服
            .移動装具_1_T字杖 = wKD.移動装具_1_T字杖
            .移動装具_2_器具 = wKD.移動装具_2_器具
            .移動装具_3_歩行器 = wKD.移動装具_3_歩行器
            .移動装具_4_しがみつき = wKD.移動装具_4_しがみつき
            .移動装具_5_車椅子 = wKD.移動装具_5_車椅子
            .移動装具_6_リクライニング = wKD.移動装具_6_リクライニング
            .移動装具_7_介助 = wKD.移動装具_7_介助
            .行動障害A_1_拒否 = wKD.行動障害A_1_拒否
            .行動障害A_2_不安定 = wKD.行動障害A_2_不安定
            .行動障害A_3_興奮 = wKD.行動障害A_3_興奮
            .行動障害A_4_金切り声 = wKD.行動障害A_4_金切り声
            .行動障害A_5_破壊 = wKD.行動障害A_5_破壊
            .行動障害A_6_物投げ = wKD.行動障害A_6_物投げ
            .行動障害B_1_食べ過ぎ = wKD.行動障害B_1_食べ過ぎ
            .行動障害B_2_タンス = wKD.行動障害B_2_タンス
            .行動障害B_3_徘徊 = wKD.行動障害B_3_徘徊
            .行動障害B_4_昼寝 = wKD.行動障害B_4_昼寝
            .行動障害B_5_繰り返し = wKD.行動障害B_5_繰り返し
            .行動障害B_6_尿失禁 = wKD.行動障害B_6_尿失禁
            .その他の行動障害 = wKD.その他の行動障害
            .現在の主食形態 = wKD.現在の主食形態
            .現在の副食形態 = wKD.現在の副食形態
            .排泄器具_1_ポータブル = wKD.排泄器具_1_ポータブル
            .排泄器具_2_尿カテーテル = wKD.排泄器具_2_尿カテーテル
            .排泄器具_3_人工肛門 = wKD.排泄器具_3_人工肛門
            .排泄器具_4_おむつ = wKD.排泄器具_4_おむつ
            .排泄器具_5_尿意 = wKD.排泄器具_5_尿意
            .入浴手段_1_一般浴 = wKD.入浴手段_1_一般浴
            .入浴手段_2_介助浴 = wKD.入浴手段_2_介助浴
            .入浴手段_3_座位機械浴 = wKD.入浴手段_3_座位機械浴
            .入浴手段_4_臥位機械浴 = wKD.入浴手段_4_臥位機械浴
        End With

        '-----
        '   再表示
        Me.InvokeData2Screen()
        ' As with the other copy, the screen is refreshed and the record is marked changed without
        ' saving.
        Me.IsUpdate = True
    End Sub

#Region "ハンドラー"

    ''' <summary>
    ''' The base handlers are attached first. This override then adds resize, page-jump,
    ''' change-check and copy-button handlers.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()

        With Me.クライアントForm

            Dim wTbList() As TransTextbox = {
                    .txt1_医療, .txt2_基本動作, .txt3_歩行移動, .txt移動装具, .txt4a_オリエンテーション, .txt4b_コミュニケーション,
                    .txt4c_精神活動, .txt行動障害A, .txt行動障害B, .txtその他の行動障害, .txt5a_食事, .txt5b_食事,
                    .txt食形態, .txt6a_排泄動作, .txt6b_尿意, .txt6b_便意, .txt排泄形態, .txt7_入浴動作, .txt入浴手段,
                    .txt8_a, .txt8_b, .txt8_c, .txt早期訪問, .txt特記事項}

            Dim tb As TransTextbox
            For Each tb In wTbList
                ' All 24 stacked text boxes share one handler, and every resize re-lays out the
                ' full column.
                AddHandler tb.SizeChanged, AddressOf クライアントForm_txtboxSizeChanged
            Next

            AddHandler .MyR4_verticalPageButtion1._My移動Click, AddressOf Me.クライアントForm_MyScrollButton_Click

            Dim mc As MyR4_ICF変化チェック

            For Each mc In Me.aICF
                ' Needs aICF to be filled already, which New ensures by building it before calling
                ' this method.
                AddHandler mc._MyChanged, AddressOf Event_値変更
            Next

            AddHandler .btn適性より複写.Click, AddressOf Me.クライアントForm_btn適性より複写_Click
            AddHandler .btn前回より複写.Click, AddressOf Me.クライアントForm_btn前回より複写_Click

        End With

    End Sub

#End Region
    ''' <summary>
    ''' Writes the latest record's number and label to the user master row, then always runs the
    ''' base update.
    ''' </summary>
    Public Overrides Sub 利用者リスト更新()

        Dim mLock As cAdo
        Dim i個人作成番号 As Integer
        Dim s入所後作成番号 As String = ""

        If Not Me.Isモニタリング Then
            '----------- 下記は　Myリストにそのまま残しておく
            s入所後作成番号 = ""
            ' In the non-monitoring branch, both queries and the master-row update run under this
            ' one lock, which is released at the end of the branch.
            mLock = FCLib.mLock.LockDB(FCLib.en.LOCK_TYPE.ReadOnly)
            With mLock
                ' Finds the highest 個人作成番号 for the selected user, which is the same record that
                ' heads the list built in InvokeMakeList.
                mLock.GetRs("Select Max([個人作成番号]) As [最大番号] " _
                        & " From [" & DB_TBL_NAME & "] " _
                       & mAdo.AdoMakeSqlWhere("", False) _
                       & $" [FK_利用者] = '{Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")}'")
                If Not mLock.EOF Then
                    i個人作成番号 = mLock.GetInt("最大番号")
                End If
                ' Loads that record to build the label. If the row is missing, the label stays
                ' empty.
                mLock.GetRs("Select *  From [" & DB_TBL_NAME & "] " & mAdo.AdoMakeSqlWhere("", False) _
                       & $" [FK_利用者] = '{Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")}' And [個人作成番号] = " & i個人作成番号)

                If Not mLock.EOF Then
                    ' Builds the same label InvokeMakeListData uses, except that 入所後 ends in "ヶ月後"
                    ' with no further suffix. Any other アセスメント時期 gives an empty label.
                    Select Case mLock.GetString("アセスメント時期")
                        Case "入所時"
                            s入所後作成番号 = "入所時"
                        Case "入所後"
                            s入所後作成番号 = fc.s文字関係.To文字列_半角文字数桁固定(mLock.GetString("入所月数"), 2, True) & "ヶ月後"
                    End Select
                End If


                ' The label and number are written only when the user's master row exists.
                mLock.GetRs_Update("M_利用者_個人", $"[PK_利用者] = '{Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")}'")

                If Not mLock.EOF Then
                    mLock.SetString("R4_06_ICFアセスメント_入所月数", s入所後作成番号)
                    mLock.SetInt("R4_入所後_作成番号", i個人作成番号)
                    mLock.Update()
                End If

            End With
            ' Always releases the lock taken above, whether or not the master row was found.
            FCLib.mLock.UnLockDB(mLock, "", DateTime.MinValue)
        Else
            ' Monitoring mode hands the update to a shared helper, mapping this table's 評価日 onto
            ' the master columns named here.
            mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME, "個人作成番号",
                "R4_入所後_作成番号", "評価日", "R4_10_モニタリング_評価日", False, "", Nothing)
        End If

        ' The base update runs in both modes.
        MyBase.利用者リスト更新()

    End Sub
End Class
