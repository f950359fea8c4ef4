' Builds the rehabilitation implementation plan screen and connects its form to the shared screen
' base class and to the data object for table T_サービス計画_リハビリ実施計画書. The constructor creates the
' form, then wraps its three tab pages in fixed-header scroll panels and chains their text rows
' into LinePanel/TransPanel groups. Size-change handlers on those groups keep scroll ranges and a
' column title height in step. The remaining overrides fill the combos, build the per-user plan
' list, react to staff choices and print two report sections through the shared print handler.
Imports FCLib

Public Class cリハビリテーション実施計画書
    Inherits c島村_画面_基本_パターン01

    Public Const DB_TBL_NAME As String = "T_サービス計画_リハビリ実施計画書"

    ''' <summary>
    ''' Drops the form reference held by this class so the base class can release the screen.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    ''' <summary>
    ''' Holds the record being edited and is built last in the constructor from the collected
    ''' control list; PropData hands it to the base class.
    ''' </summary>
    Dim mData As cデータ_リハビリテーション実施計画書
    Private WithEvents クライアントForm As fリハビリテーション実施計画書

    '****************************************************************************************************
    '* Function    : 共通_クライアントFormプロパティ
    '* 機能        : 継承元のMustInheritプロパティImp≫
    '****************************************************************************************************
    Public Overrides ReadOnly Property 画面_クライアントForm As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    ''' <summary>
    ''' Exposes the form's user panel to the base class, which works with it without knowing this
    ''' form's type.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    ''' <summary>
    ''' The creation-date combo acts as the base class's record selector; its items come from
    ''' InvokeMakeListData.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_DataSelectList As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    Private ScrollabelPanel1 As ScrollableFixedHeaderPanel
    Private ScrollabelPanel2 As ScrollableFixedHeaderPanel
    Private ScrollabelPanel3 As ScrollableFixedHeaderPanel

    ''' <summary>
    ''' Passed to every LinePanel as its minimum row height.
    ''' </summary>
    Private minimumHgt As Integer = 70
    ''' <summary>
    ''' Row width passed to each of the three TransPanel groups.
    ''' </summary>
    Private LinePanelWidth As Integer = 597

    Private TransPaenl1 As TransPanel
    Private TransPaenl2 As TransPanel
    Private TransPaenl3 As TransPanel

    Sub New()
        ' Filter pattern on 登録seq番号, the same column whose value InvokeMakeListData stores in each
        ' list item.
        mFindKey = "[登録seq番号] = '{0}'"
        ' Restores the list position that クライアントForm_DataListSelected saved on the module, so
        ' reopening the screen returns to the last selected plan.
        mSelIndex = mBrivariaModule.mリハビリ計画SelIndex

        クライアントForm = New fリハビリテーション実施計画書

        ' The scroll panels must exist before any TransPanel SizeChanged handler runs, because
        ' those handlers call ChangeScrollMaximum on them.
        createScrollPanels()
        createTransPanels1()
        createTransPanels2()
        createTransPanels3()

        AddHandler_Sub()

        ' Registers the form with Run and marks loading complete before the control list is
        ' collected.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' CreateControlList runs after every panel is built and reparented, and its result feeds
        ' the context menus and the data object.
        Dim coll As List(Of cItemData) = MyBase.CreateControlList()

        makeCombo担当チーム職員名リスト()
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, coll)

        クライアントForm.TransTextbox70.TextBox1.ContextMenuStrip = New cMyContextMenu(DB_TBL_NAME, "本人の希望", "", "ご本人の希望")
        ' Built last so the data object sees the final control list.
        mData = New cデータ_リハビリテーション実施計画書(coll, DB_TBL_NAME)

    End Sub

    Private Sub createScrollPanels()
        With クライアントForm
            ' Turns off the tab page's own scrolling so it does not compete with the scroll bars
            ' of the fixed-header panel placed on it.
            .TabPage日常生活社会活動1.AutoScroll = False
            ScrollabelPanel1 = New ScrollableFixedHeaderPanel(New Drawing.Point(50, 0), New Drawing.Size(768, 345),
                                .TabPage日常生活社会活動1,
                                .PnlColumBody1,
                                .リハビリ実施計画書アプローチPanel1,
                                .PnlDetailBody1)

            .TabPage日常生活社会活動2.AutoScroll = False
            ScrollabelPanel2 = New ScrollableFixedHeaderPanel(New Drawing.Point(50, 0), New Drawing.Size(768, 345),
                                .TabPage日常生活社会活動2,
                                .PnlColumBody2,
                                .リハビリ実施計画書アプローチPanel2,
                                .PnlDetailBody2)

            .TabPage起居動作摂食嚥下.AutoScroll = False
            ' This tab uses x offset 5 instead of 50; its column title is not moved here and only
            ' has its height set by TransPaenlSizeChangedToPnlColumTitleChangeHight.
            ScrollabelPanel3 = New ScrollableFixedHeaderPanel(New Drawing.Point(5, 0), New Drawing.Size(768, 345),
                                .TabPage起居動作摂食嚥下,
                                .PnlColumBody3,
                                .リハビリ実施計画書アプローチPanel3,
                                .PnlDetailBody3)

            ' Puts each column title level with its header frame and just to its left; for
            ' example, a frame Left of 120 and a title Width of 40 give a title Left of 80.
            .PnlColumTitle1.Top = ScrollabelPanel1.PanelColumHeaderFrame.Top
            .PnlColumTitle1.Left = ScrollabelPanel1.PanelColumHeaderFrame.Left - .PnlColumTitle1.Width

            .PnlColumTitle2.Top = ScrollabelPanel2.PanelColumHeaderFrame.Top
            .PnlColumTitle2.Left = ScrollabelPanel2.PanelColumHeaderFrame.Left - .PnlColumTitle2.Width

        End With
    End Sub

    Private Sub createTransPanels1()
        With クライアントForm

            ' Rows are built bottom-up so that each LinePanel can be given the row below it; the
            ' last row gets Nothing as its next panel.
            Dim panel5 = New LinePanel(.PnlLines1_5, Nothing,
                                {.TrnsTxt1_5a, .TrnsTxt1_5b},
                                .Pnlcolum1_5_その他, minimumHgt, GetChildPanels(.PnlLines1_5))

            Dim panel4 = New LinePanel(.PnlLines1_4, panel5,
                                {.TrnsTxt1_4a, .TrnsTxt1_4b},
                                .Pnlcolum1_4_屋外移動, minimumHgt, GetChildPanels(.PnlLines1_4))

            Dim panel3 = New LinePanel(.PnlLines1_3, panel4,
                                {.TrnsTxt1_3a, .TrnsTxt1_3b},
                                .Pnlcolum1_3_屋内移動, minimumHgt, GetChildPanels(.PnlLines1_3))

            Dim panel2 = New LinePanel(.PnlLines1_2, panel3,
                                {.TrnsTxt1_2a, .TrnsTxt1_2b},
                                .Pnlcolum1_2_階段昇降, minimumHgt, GetChildPanels(.PnlLines1_2))

            Dim panel1 = New LinePanel(.PnlLines1_1, panel2,
                                {.TrnsTxt1_1a, .TrnsTxt1_1b},
                                .Pnlcolum1_1_トイレ, minimumHgt, GetChildPanels(.PnlLines1_1))
            ' Anchors the first row at the top of its container; the rows after it follow through
            ' the chain.
            panel1.ParentPanel.Top = 0

            ' The detail body forms a separate group of three sentence boxes, each in its own
            ' frame, with no next panel.
            Dim TransSent = New LinePanel(.PnlDetailBody1, Nothing,
                               {.TrnsTxt1_sent1, .TrnsTxt1_sent2, .TrnsTxt1_sent3},
                               .PnlColumBody1, minimumHgt, {.PnlSentFrame1_1, .PnlSentFrame1_2, .PnlSentFrame1_3})

            ' Joins the sentence group and the five row panels, listed top to bottom, into one
            ' group whose size changes drive the tab's scroll range.
            TransPaenl1 = New TransPanel(TransSent, {panel1, panel2, panel3, panel4, panel5}, LinePanelWidth)
            AddHandler TransPaenl1.SizeChanged, AddressOf TransPaenlSizeChangedToScrollMaximuChange1
        End With
    End Sub
    Private Sub createTransPanels2()
        With クライアントForm
            ' Same bottom-up chaining as the first tab, with twelve rows running from 食事 at the
            ' top to その他3 at the bottom.
            Dim RRpanel12 = New LinePanel(.PnlLines2_12, Nothing,
                                {.TrnsTxt2_12a, .TrnsTxt2_12b},
                                .Pnlcolum2_12_その他3, minimumHgt, GetChildPanels(.PnlLines2_12))


            Dim RRpanel11 = New LinePanel(.PnlLines2_11, RRpanel12,
                                {.TrnsTxt2_11a, .TrnsTxt2_11b},
                                .Pnlcolum2_11_その他2, minimumHgt, GetChildPanels(.PnlLines2_11))

            Dim RRpanel10 = New LinePanel(.PnlLines2_10, RRpanel11,
                                {.TrnsTxt2_10a, .TrnsTxt2_10b},
                                .Pnlcolum2_10_その他1, minimumHgt, GetChildPanels(.PnlLines2_10))

            Dim RRpanel9 = New LinePanel(.PnlLines2_9, RRpanel10,
                                {.TrnsTxt2_9a, .TrnsTxt2_9b},
                                .Pnlcolum2_9_外出, minimumHgt, GetChildPanels(.PnlLines2_9))


            Dim RRpanel8 = New LinePanel(.PnlLines2_8, RRpanel9,
                                {.TrnsTxt2_8a, .TrnsTxt2_8b},
                                .Pnlcolum2_8_家事, minimumHgt, GetChildPanels(.PnlLines2_8))

            Dim RRpanel7 = New LinePanel(.PnlLines2_7, RRpanel8,
                                {.TrnsTxt2_7a, .TrnsTxt2_7b},
                                .Pnlcolum2_7_コミュ, minimumHgt, GetChildPanels(.PnlLines2_7))

            Dim RRpanel6 = New LinePanel(.PnlLines2_6, RRpanel7,
                                {.TrnsTxt2_6a, .TrnsTxt2_6b},
                                .Pnlcolum2_6_入浴, minimumHgt, GetChildPanels(.PnlLines2_6))

            Dim RRpanel5 = New LinePanel(.PnlLines2_5, RRpanel6,
                                {.TrnsTxt2_5a, .TrnsTxt2_5b},
                                .Pnlcolum2_5_更衣, minimumHgt, GetChildPanels(.PnlLines2_5))

            Dim RRpanel4 = New LinePanel(.PnlLines2_4, RRpanel5,
                                {.TrnsTxt2_4a, .TrnsTxt2_4b},
                                .Pnlcolum2_4_整容, minimumHgt, GetChildPanels(.PnlLines2_4))

            Dim RRpanel3 = New LinePanel(.PnlLines2_3, RRpanel4,
                                {.TrnsTxt2_3a, .TrnsTxt2_3b},
                                .Pnlcolum2_3_排泄夜, minimumHgt, GetChildPanels(.PnlLines2_3))

            Dim RRpanel2 = New LinePanel(.PnlLines2_2, RRpanel3,
                                {.TrnsTxt2_2a, .TrnsTxt2_2b},
                                .Pnlcolum2_2_排泄昼, minimumHgt, GetChildPanels(.PnlLines2_2))

            Dim RRpanel1 = New LinePanel(.PnlLines2_1, RRpanel2,
                                {.TrnsTxt2_1a, .TrnsTxt2_1b},
                                .Pnlcolum2_1_食事, minimumHgt, GetChildPanels(.PnlLines2_1))
            ' Anchors the first row of the chain at the top.
            RRpanel1.ParentPanel.Top = 0

            Dim TransSent = New LinePanel(.PnlDetailBody2, Nothing,
                               {.TrnsTxt2_sent1, .TrnsTxt2_sent2, .TrnsTxt2_sent3},
                               .PnlColumBody2, minimumHgt, {.PnlSentFrame2_1, .PnlSentFrame2_2, .PnlSentFrame2_3})

            ' Row order in this array runs top to bottom, the reverse of the order in which the
            ' rows were built.
            TransPaenl2 = New TransPanel(TransSent, {RRpanel1,
                                                     RRpanel2,
                                                     RRpanel3,
                                                     RRpanel4,
                                                     RRpanel5,
                                                     RRpanel6,
                                                     RRpanel7,
                                                     RRpanel8,
                                                     RRpanel9,
                                                     RRpanel10,
                                                     RRpanel11,
                                                     RRpanel12
                                                 }, LinePanelWidth)
            AddHandler TransPaenl2.SizeChanged, AddressOf TransPaenlSizeChangedToScrollMaximuChange2
        End With
    End Sub

    Private Sub createTransPanels3()

        With クライアントForm


            ' Eight rows chained bottom-up, from 寝返り at the top to 摂食嚥下その他 at the bottom.
            Dim panel8 = New LinePanel(.PnlLines3_8, Nothing,
                                {.TrnsTxt3_8a, .TrnsTxt3_8b},
                                .Pnlcolum3_8_摂食嚥下その他, minimumHgt, GetChildPanels(.PnlLines3_8))

            Dim panel7 = New LinePanel(.PnlLines3_7, panel8,
                                {.TrnsTxt3_7a, .TrnsTxt3_7b},
                                .Pnlcolum3_7_摂食嚥下, minimumHgt, GetChildPanels(.PnlLines3_7))

            Dim panel6 = New LinePanel(.PnlLines3_6, panel7,
                                {.TrnsTxt3_6a, .TrnsTxt3_6b},
                                .Pnlcolum3_6_その他, minimumHgt, GetChildPanels(.PnlLines3_6))

            Dim panel5 = New LinePanel(.PnlLines3_5, panel6,
                                {.TrnsTxt3_5a, .TrnsTxt3_5b},
                                .Pnlcolum3_5_立位, minimumHgt, GetChildPanels(.PnlLines3_5))

            Dim panel4 = New LinePanel(.PnlLines3_4, panel5,
                                {.TrnsTxt3_4a, .TrnsTxt3_4b},
                                .Pnlcolum3_4_立ち上がり, minimumHgt, GetChildPanels(.PnlLines3_4))

            Dim panel3 = New LinePanel(.PnlLines3_3, panel4,
                                {.TrnsTxt3_3a, .TrnsTxt3_3b},
                                .Pnlcolum3_3_座位, minimumHgt, GetChildPanels(.PnlLines3_3))

            Dim panel2 = New LinePanel(.PnlLines3_2, panel3,
                                {.TrnsTxt3_2a, .TrnsTxt3_2b},
                                .Pnlcolum3_2_起きあがり, minimumHgt, GetChildPanels(.PnlLines3_2))

            Dim panel1 = New LinePanel(.PnlLines3_1, panel2,
                                {.TrnsTxt3_1a, .TrnsTxt3_1b},
                                .Pnlcolum3_1_寝返り, minimumHgt, GetChildPanels(.PnlLines3_1))
            panel1.ParentPanel.Top = 0

            Dim TransSent = New LinePanel(.PnlDetailBody3, Nothing,
                               {.TrnsTxt3_sent1, .TrnsTxt3_sent2, .TrnsTxt3_sent3},
                               .PnlColumBody3, minimumHgt, {.PnlSentFrame3_1, .PnlSentFrame3_2, .PnlSentFrame3_3})

            TransPaenl3 = New TransPanel(TransSent, {panel1, panel2, panel3, panel4, panel5, panel6, panel7, panel8}, LinePanelWidth)

            ' Both handlers run on every size change of this group: one updates the scroll range
            ' and the other resizes the column title.
            AddHandler TransPaenl3.SizeChanged, AddressOf TransPaenlSizeChangedToScrollMaximuChange3
            AddHandler TransPaenl3.SizeChanged, AddressOf TransPaenlSizeChangedToPnlColumTitleChangeHight
        End With
    End Sub


    ''' <summary>
    ''' Collects the direct Panel children of Target in Controls order and sets each one's Top to 0,
    ''' leaving their layout to LinePanel. If Target has no child panels, the result is a
    ''' one-element array holding Nothing, because the array is sized once before the loop.
    ''' </summary>
    Private Function GetChildPanels(Target As Panel) As Panel()
        Dim ChildPanels() As Panel
        Dim cnt As Integer = 0
        ' Makes sure ChildPanels is allocated even when the loop finds no Panel.
        ReDim Preserve ChildPanels(cnt)

        For Each ctrl As Control In Target.Controls
            If TypeOf ctrl Is Panel Then
                ' Grows the array by one for each panel; ReDim Preserve keeps the panels already
                ' stored.
                ReDim Preserve ChildPanels(cnt)
                ChildPanels(cnt) = CType(ctrl, Panel)
                ChildPanels(cnt).Top = 0
                cnt = cnt + 1
            End If
        Next

        Return ChildPanels
    End Function

    Private Sub TransPaenlSizeChangedToScrollMaximuChange1(sender As Object, e As EventArgs)
        ScrollabelPanel1.ChangeScrollMaximum()
    End Sub
    Private Sub TransPaenlSizeChangedToScrollMaximuChange2(sender As Object, e As EventArgs)
        ScrollabelPanel2.ChangeScrollMaximum()
    End Sub
    Private Sub TransPaenlSizeChangedToScrollMaximuChange3(sender As Object, e As EventArgs)
        ScrollabelPanel3.ChangeScrollMaximum()
    End Sub
    ''' <summary>
    ''' Sets the height of the third tab's column title to the total height of the first six row
    ''' columns; the two 摂食嚥下 columns are not counted. For example, six columns of 70 each give a
    ''' title height of 420.
    ''' </summary>
    Private Sub TransPaenlSizeChangedToPnlColumTitleChangeHight(sender As Object, e As EventArgs)

        With クライアントForm
            Dim PnlColums() = {.Pnlcolum3_1_寝返り, .Pnlcolum3_2_起きあがり, .Pnlcolum3_3_座位, _
                         .Pnlcolum3_4_立ち上がり, .Pnlcolum3_5_立位, .Pnlcolum3_6_その他}
            Dim MaxHgt = 0
            For Each panel In PnlColums
                MaxHgt = MaxHgt + panel.Height
            Next

            .PnlColumTitle3.Height = MaxHgt
        End With
    End Sub

    Private Sub makeCombo担当チーム職員名リスト()
        With クライアントForm
            ' The doctor combo searches staff who are either facility heads or doctors, through
            ' FinderOr.
            .MyCombo職員情報_担当医._InitCombo検索(New FinderOr職員情報(New Finder職員情報_施設長, New Finder職員情報_医師))
            ' The four PTOTST combos list only staff whose job type is 療法士.
            .MyCombo職員情報_PTOTST_1._InitCombo検索(New Finder職員情報_施設の職種(Finder職員情報.文字列_療法士))
            .MyCombo職員情報_PTOTST_2._InitCombo検索(New Finder職員情報_施設の職種(Finder職員情報.文字列_療法士))
            .MyCombo職員情報_PTOTST_3._InitCombo検索(New Finder職員情報_施設の職種(Finder職員情報.文字列_療法士))
            .MyCombo職員情報_PTOTST_4._InitCombo検索(New Finder職員情報_施設の職種(Finder職員情報.文字列_療法士))
            ' The nursing and care combos accept care workers or nurses; picking one sets the
            ' matching history combo through the handlers registered in AddHandler_Sub.
            .MyCombo職員情報_看護介護1._InitCombo検索(New FinderOr職員情報(New Finder職員情報_施設の職種(Finder職員情報.文字列_介護員), New Finder職員情報_施設の職種(Finder職員情報.文字列_看護師)))
            .MyCombo職員情報_看護介護2._InitCombo検索(New FinderOr職員情報(New Finder職員情報_施設の職種(Finder職員情報.文字列_介護員), New Finder職員情報_施設の職種(Finder職員情報.文字列_看護師)))
            .MyCombo職員情報_看護介護3._InitCombo検索(New FinderOr職員情報(New Finder職員情報_施設の職種(Finder職員情報.文字列_介護員), New Finder職員情報_施設の職種(Finder職員情報.文字列_看護師)))
            .MyCombo職員情報_看護介護4._InitCombo検索(New FinderOr職員情報(New Finder職員情報_施設の職種(Finder職員情報.文字列_介護員), New Finder職員情報_施設の職種(Finder職員情報.文字列_看護師)))

            .Combo職員情報編集可1.Init()
            .Combo職員情報編集可2.Init()
            .Combo職員情報編集可3.Init()
            .Combo職員情報編集可4.Init()
        End With
    End Sub

    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        ' Base handlers are registered first, then the four nursing and care selection handlers.
        MyBase.AddHandler_Sub()
        AddHandler クライアントForm.MyCombo職員情報_看護介護1.SelectedIndexChanged, AddressOf MyCombo職員情報_看護介護_1_SelectedIndexChanged_EventHandler
        AddHandler クライアントForm.MyCombo職員情報_看護介護2.SelectedIndexChanged, AddressOf MyCombo職員情報_看護介護_2_SelectedIndexChanged_EventHandler
        AddHandler クライアントForm.MyCombo職員情報_看護介護3.SelectedIndexChanged, AddressOf MyCombo職員情報_看護介護_3_SelectedIndexChanged_EventHandler
        AddHandler クライアントForm.MyCombo職員情報_看護介護4.SelectedIndexChanged, AddressOf MyCombo職員情報_看護介護_4_SelectedIndexChanged_EventHandler
    End Sub
    Private Sub MyCombo職員情報_看護介護_1_SelectedIndexChanged_EventHandler(sender As Object, e As EventArgs)
        Set職種ToCombobox(CType(sender, MyCombo職員情報_検索), クライアントForm.MyHistoryCombo看護介護_1)
    End Sub
    Private Sub MyCombo職員情報_看護介護_2_SelectedIndexChanged_EventHandler(sender As Object, e As EventArgs)
        Set職種ToCombobox(CType(sender, MyCombo職員情報_検索), クライアントForm.MyHistoryCombo看護介護_2)
    End Sub
    Private Sub MyCombo職員情報_看護介護_3_SelectedIndexChanged_EventHandler(sender As Object, e As EventArgs)
        Set職種ToCombobox(CType(sender, MyCombo職員情報_検索), クライアントForm.MyHistoryCombo看護介護_3)
    End Sub
    Private Sub MyCombo職員情報_看護介護_4_SelectedIndexChanged_EventHandler(sender As Object, e As EventArgs)
        Set職種ToCombobox(CType(sender, MyCombo職員情報_検索), クライアントForm.MyHistoryCombo看護介護_4)
    End Sub
    ''' <summary>
    ''' Looks up the selected staff member in the cache and writes a job label into the paired
    ''' history combo. The nurse flag is checked first, so staff marked both nurse and care worker
    ''' get 看護職員. Staff with neither flag get an empty string, which clears the target.
    ''' </summary>
    Private Sub Set職種ToCombobox(sourceCombo As MyCombo職員情報_検索, targetCombo As MyHistoryCombo)
        With sourceCombo
            Dim s職員Data As cデータ_ログイン = mCashManager.Get職員情報(._Selected職員Key)
            Dim screen_職種 As String = ""
            If s職員Data.職種_看護師 Then
                screen_職種 = "看護職員"
            ElseIf s職員Data.職種_介護員 Then
                screen_職種 = "介護職員"
            End If
            targetCombo._Myデータ取得または設定 = screen_職種
        End With
    End Sub

    Public Overrides Function InvokeClearData() As Boolean
        Return MyBase.InvokeClearData()
    End Function

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub

    ''' <summary>
    ''' Only the creation date and the currently selected user key are set on a new record; the
    ''' other arguments are not used here.
    ''' </summary>
    Public Overrides Sub Invoke新規作成時DataSet(NewDate As DateTime, NewK1Data As cデータ_計画書_計画書1, NewService As String, Newひな型 As cデータ_日常業務_日誌_基本, NewSisetuK1Data As cデータ_施設計画書_計画書1)
        mData.作成年月日 = NewDate
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
    End Sub

    Public Overrides Sub 新規作成のデータ複写後の処理()
        MyBase.新規作成のデータ複写後の処理()
        ' Marks the record as a copy, sets the date shown in MyDate1 to the new creation date and
        ' clears IsUpdate, so the copy is treated as a new record and not as an edit of the
        ' source.
        mData.Is複写 = True
        mData.作成年月日 = NewDate
        クライアントForm.MyDate1._My日付 = mData.作成年月日
        Me.IsUpdate = False

    End Sub
    Public Overrides Sub 新規作成時の処理()

        ' Fills the care level combo from the selected user's insurance information when a new
        ' plan is started.
        Dim s利用者Data = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        Dim h = s利用者Data.GetHokensyoInf(#12/31/2099#, False, "")
        With クライアントForm
            .cmb要介護度.Text = h.Yokaigodo
        End With
    End Sub

    Public Overrides Sub bcInitCombo(combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)
        ' Runs after the base initialization; combos with no Tag are left as the base class set
        ' them.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub
        Dim myTag As String = CStr(combo.Tag)
        Dim myName As String = combo.Name
        Dim ary() As String = Nothing
        With combo
            ' Tags are matched by substring, and each match clears the items first. A tag
            ' containing both 要介護度 and 重点項目 therefore ends up with only the 重点項目 list. The empty
            ' first item allows a blank selection.
            If InStr(myTag, "要介護度") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("要支援１", "要支援１"))
                .Items.Add(New cComboData("要支援２", "要支援２"))
                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))
            End If
            If InStr(myTag, "重点項目") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("○", "○"))
                .Items.Add(New cComboData("◎", "◎"))
            End If
        End With
    End Sub


    ''' <summary>
    ''' The parameters are ignored. The list always holds the selected user's plans, sorted by 作成番号
    ''' with the newest first, and the base is then called with empty arguments.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        mViewList = cデータ_基本.MakeList(Of cデータ_リハビリテーション実施計画書)(DB_TBL_NAME,
                    String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key),
                    "[作成番号] desc", "")

        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub
    Public Overrides Sub クライアントForm_DataListSelected(sender As Object, e As EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        ' Saves the selection index on the module so the constructor can restore it the next time
        ' the screen opens.
        mBrivariaModule.mリハビリ計画SelIndex = mSelIndex
    End Sub

    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As cComboData
        Dim data As cデータ_リハビリテーション実施計画書 = CType(d, cデータ_リハビリテーション実施計画書)
        Dim seq = ""
        seq = CStr(data.登録seq番号)
        ' Builds the display text as a two-digit 作成番号, a full-width space and the Japanese-era
        ' creation date. For example, number 3 becomes "03" and number 12 stays "12". The item
        ' value is 登録seq番号 as a string.
        Return New cComboData(Format(data.作成番号, "0#") & "　" & fc.d日付関係.和暦YMD(data.作成年月日, False), seq)
    End Function

    Public Overridable Sub Init新規と削除ボタン()

    End Sub
    Public Overrides Sub 利用者リスト更新()
        ' Copies the latest 作成番号 and 作成年月日 of this table into the user's summary fields before the
        ' base refreshes the user list.
        mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME, "作成番号", "リハビリ計画_最新作成番号", "作成年月日", "リハビリ計画_最終更新日", False, "", Nothing)
        MyBase.利用者リスト更新()

    End Sub

    ''' <summary>
    ''' Runs the shared category-list check and passes its result back as the cancel flag.
    ''' </summary>
    Private Sub クライアントForm_計画書PageButtonsCliking(sender As MyButton, ByRef isCancel As Boolean)
        Dim b As Boolean
        カテゴリ別共通リスト_Clicking(b)
        isCancel = b
    End Sub

    Public Overrides Function InvokePrintData() As Boolean

        ' Screen values are copied into mData first, so the printout reflects unsaved edits.
        mData.Screen2Data()
        ' Starts a fresh page list, so pages from an earlier print are not shown again.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Dim p As New c印刷プレビュー(en.印刷_方向.横, "リハビリテーション実施計画書")
        mData.Printリハビリテーション実施計画書1(m印刷処理.PrintableSize.Width)
        mData.Printリハビリテーション実施計画書2(m印刷処理.PrintableSize.Width)
        ' Previews every page collection the two print calls added, from index 0 to Count - 1. The
        ' method always returns True.
        p.Show(0, m印刷処理.PrintDataListOfList.Count - 1)

        Return True
    End Function

End Class
