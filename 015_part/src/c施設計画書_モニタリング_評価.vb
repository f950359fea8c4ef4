' Runs the monitoring and evaluation screen of a facility care plan for the selected user. The
' constructor attaches the form to the base screen class. InvokeMakeList fills the plan selector
' with that user's plan records, and InvokeMakeListData builds each entry's label. For the chosen
' plan, InvokeData2Screen loads the plan-2 rows and their monitoring evaluations and stacks one
' goal control per row in Pnl行. The filter and sort handlers and the goal and row click handlers
' all work on those goal controls, sharing the running count 件数 and the stacking offset m行追加位置.
Option Explicit On
Imports FCLib.mAPI
Imports FCLib
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports

Public Class c施設計画書_モニタリング_評価
    Inherits c島村_画面_基本_パターン01

    Public Overrides ReadOnly Property 画面_クライアントForm As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Private WithEvents クライアントForm As f施設計画書_モニタリング_評価
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property
    Public Overrides ReadOnly Property PageChangeButton As MyAbstractPageChangeButton
        Get
            Return クライアントForm.My施設_計画書PageButton1
        End Get
    End Property

    Dim mData As cデータ_施設計画書_計画書1
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    ''' <summary>
    ''' Handlers are attached before Run receives the form. The page-change button is the only entry
    ''' in m無視するコントロール. mSelIndex is read back from the module-level index that the selection
    ''' handler saves, so a recreated screen starts on the same plan entry.
    ''' </summary>
    Sub New()
        DB_TBL_NAME = mAdo.TBL_KEIKAKUSYO_1
        クライアントForm = My.Forms.f施設計画書_モニタリング_評価
        ReDim Me.m無視するコントロール(0)
        Me.m無視するコントロール(0) = Me.クライアントForm.My施設_計画書PageButton1

        Me.AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        mData = New cデータ_施設計画書_計画書1
        mSelIndex = mBrivariaModule.m計画書1SelectedIndex

        クライアントForm.rb検索_昇順.Checked = True
        クライアントForm.chk絞り込み.Checked = False
    End Sub
    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()
    End Sub
    Public Overrides Sub クライアントForm_DataListSelected(sender As Object, e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        '行のフォーカスを当てておかないと次画面に切り替えてから元に戻った時に関係ないカレンダーデータが更新される
        Me.クライアントForm.Pnl行.Select()
        ' Stores the selected index at module level so the constructor can restore it next time.
        mBrivariaModule.m計画書1SelectedIndex = mSelIndex
    End Sub
    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Public DB_TBL_NAME As String
#Region "フォームイベント処理"
    ''' <summary>
    ''' Runs after the base wiring; Pnl行 also takes focus on a plain mouse click.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        AddHandler Me.クライアントForm.rb検索_昇順.CheckedChanged, AddressOf Event_ソート
        AddHandler Me.クライアントForm.chk絞り込み.CheckedChanged, AddressOf Event_絞り込み
        AddHandler Me.クライアントForm.Pnl行.MouseClick, AddressOf Event_パネルクリック
    End Sub
    Public Overridable Sub Event_パネルクリック(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.クライアントForm.Pnl行.Select()
    End Sub

    ''' <summary>
    ''' When the filter is checked, goal controls whose get件数 is above zero are hidden and disabled;
    ''' every other goal is shown and re-rendered through disp行.
    ''' </summary>
    Public Overridable Sub Event_絞り込み(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim sel As f施設計画書_モニタリング_評価 = Me.クライアントForm
        Dim gc1 As My施設計画書_モニタリング_評価_目標

        For Each Ctls As Control In sel.Pnl行.Controls
            ' Every control in Pnl行 must be a goal control, or this conversion throws.
            gc1 = Ctls
            If gc1.get件数 > 0 AndAlso sel.chk絞り込み.Checked Then
                gc1.Visible = False
                gc1.Enabled = False
            Else
                gc1.Visible = True
                gc1.Enabled = True
                Call gc1.disp行()
            End If
        Next

        ' The label reads from the sender's state, so only a CheckBox may raise this handler;
        ' checked shows 0, unchecked shows the total 件数 kept by InvokeData2Screen.
        If CType(sender, CheckBox).Checked Then
            sel.lbl検索件数.Text = "表示件数 0件"
        Else
            sel.lbl検索件数.Text = 件数.ToString("表示件数 #0件")
        End If

        ' Scrolling to the first control first makes the tops that Set行位置 computes from zero line
        ' up with the panel's unscrolled origin.
        If sel.Pnl行.Controls.Count > 0 Then
            sel.Pnl行.ScrollControlIntoView(sel.Pnl行.Controls(0))
            Me.Set行位置()
            sel.Pnl行.Select()
        End If
        sel = Nothing
    End Sub

    ''' <summary>
    ''' Each goal was built with a reference to the descending radio button, and disp行 redraws its
    ''' rows. This runs whenever the ascending button gains or loses its check.
    ''' </summary>
    Public Overridable Sub Event_ソート(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim gc1 As My施設計画書_モニタリング_評価_目標
        For Each Ctls As Control In クライアントForm.Pnl行.Controls
            gc1 = Ctls
            gc1.disp行()
        Next
        クライアントForm.Pnl行.Select()
    End Sub
#End Region
#Region "表示用データ作成"
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)

    End Sub
    ''' <summary>
    ''' 画面表示用の利用者リストを作成する
    ''' </summary>
    ''' <remarks>MakeList関数で絞り込む。</remarks>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "",
                                        Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Lists only the selected user's plans, newest plan number first, with single quotes
        ' doubled; the base call gets empty arguments, so this list is the one it shows.
        mViewList = cデータ_基本.MakeList(Of cデータ_施設計画書_計画書1)(DB_TBL_NAME, "[FK_利用者] = '" & Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''") & "'", "[計画書番号] desc", "")
        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub
    ''' <summary>
    ''' 利用者リストの表示文字列を作る
    ''' </summary>
    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        ' Short-stay plans get the prefix "短:" and all others get blank padding of matching width;
        ' plan number 3 with a change date becomes "短:03 " plus the Japanese-era date, keyed by
        ' 更新キー.
        Dim mSt As String
        Dim gData As cデータ_施設計画書_計画書1 = d
        If gData.Is短期入所療養介護計画 Then
            mSt = "短:"
        Else
            mSt = "　 "
        End If
        Return New cComboData(mSt & Format(gData.計画書番号, "0#") & " " & fc.d日付関係.和暦YMD(gData.S計画変更日), gData.更新キー)
    End Function
    Public Overrides Function InvokeClearData() As Boolean
        Dim sel As f施設計画書_モニタリング_評価 = Me.クライアントForm
        If sel.Pnl行.Controls.Count > 0 Then
            sel.Pnl行.ScrollControlIntoView(sel.Pnl行.Controls(0))
        End If
        ' Controls are copied out before clearing, because disposing a control removes it from
        ' Controls, so disposing inside a loop over Controls itself would skip entries.
        Dim old行 As Control() = New Control(sel.Pnl行.Controls.Count - 1) {}
        sel.Pnl行.Controls.CopyTo(old行, 0)
        sel.Pnl行.Controls.Clear()
        For Each oldCtl As Control In old行
            oldCtl.Dispose()
        Next
        sel = Nothing
        Return MyBase.InvokeClearData()
    End Function
    Public Overrides Sub InvokeData2Screen()
        件数 = 0
        m行追加位置 = 0
        Dim old行 As Control() = New Control(Me.クライアントForm.Pnl行.Controls.Count - 1) {}
        Me.クライアントForm.Pnl行.Controls.CopyTo(old行, 0)
        Me.クライアントForm.Pnl行.Controls.Clear()
        For Each oldCtl As Control In old行
            oldCtl.Dispose()
        Next
        Dim dt As New List(Of cデータ_施設計画書_モニタリング評価)
        Dim dt2 As New List(Of cデータ_施設計画書_計画書2_行)
        Dim safe利用者 As String = Replace(mData.FK_利用者, "'", "''")
        dt2 = cデータ_基本.MakeリストOf基本データ(Of cデータ_施設計画書_計画書2_行)(FCLib.mAdo.TBL_KEIKAKUSYO_2, " [FK_計画_基準] = " & mData.FK_計画_基準 & " AND [FK_利用者] = '" & safe利用者 & "' ", "", "")

        ' Picks evaluations for this plan base and user that have no matching plan-2 record with a
        ' null deletion field, i.e. whose row is missing or marked deleted.
        dt = cデータ_基本.MakeリストOf基本データ(Of cデータ_施設計画書_モニタリング評価)("T_サービス計画_施設サービス計画_モニタリング評価", "[FK_計画_基準] = " & mData.FK_計画_基準 &
                                                                          " AND [FK_利用者] = '" & safe利用者 & "' AND NOT EXISTS" &
                                                                          "(SELECT * FROM " & mAdo.TBL_KEIKAKUSYO_2 & " WHERE " & mAdo.TBL_KEIKAKUSYO_2 & ".PK_計画書2 = " & "T_サービス計画_施設サービス計画_モニタリング評価" & ".FK_計画書2" &
                                                                           " AND [FK_利用者] = '" & safe利用者 & "' AND [レコード削除情報] IS NULL )", "", "")
        ' Consecutive evaluations with the same FK_計画書2 are skipped; a non-adjacent repeat is
        ' still caught by the search below. For keys 7, 7, 9, 7: 7 is added, the second 7 is
        ' skipped, 9 is added, and the last 7 is found in dt2.
        Dim mKey As Integer = Integer.MinValue
        For Each d2 As cデータ_施設計画書_モニタリング評価 In dt
            If d2.FK_計画書2 = mKey Then
                Continue For
            Else
                mKey = d2.FK_計画書2
            End If
            Dim dFlag As Boolean = False
            For Each d2_1 As cデータ_施設計画書_計画書2_行 In dt2
                If d2.FK_計画書2 = d2_1.PK_計画書2 Then
                    dFlag = True
                    Exit For
                End If
            Next
            If dFlag = False Then
                Dim dData As New cデータ_施設計画書_計画書2_行
                dData.計画書2番号 = d2.計画書2番号
                dData.PK_計画書2 = d2.FK_計画書2
                dData.FK_計画_基準 = d2.FK_計画_基準
                dData.FK_利用者 = d2.FK_利用者
                dt2.Add(dData)
            End If
        Next
        ' Sorts by 計画書2番号 ascending; rows with equal numbers may come out in any order.
        dt2.Sort(New compare計画書2)
        For Each buf2 As cデータ_施設計画書_計画書2_行 In dt2
            Dim v2 As New My施設計画書_モニタリング_評価_目標(Me.クライアントForm.rb検索_降順)
            Call AddHandle行Ctl(v2)
            v2.mData = buf2
            v2.Data2Screen()
            件数 += v2.get件数
            ' Uses the same hide rule as Event_絞り込み.
            If v2.get件数 > 0 AndAlso クライアントForm.chk絞り込み.Checked Then
                v2.Visible = False
                v2.Enabled = False
            Else
                v2.Visible = True
                v2.Enabled = True
            End If
            Me.クライアントForm.Pnl行.Controls.Add(v2)
        Next
        Call Set行位置()
        Me.クライアントForm.lbl検索件数.Text = 件数.ToString("表示件数 #0件")
        MyBase.InvokeData2Screen()
    End Sub
    Public Class compare計画書2
        Implements System.Collections.Generic.IComparer(Of cデータ_施設計画書_計画書2_行)
        ''' <summary>
        ''' Compares only 計画書2番号: -1, 1 or 0.
        ''' </summary>
        Public Overloads Function Compare(ByVal x As cデータ_施設計画書_計画書2_行, ByVal y As cデータ_施設計画書_計画書2_行) As Integer Implements System.Collections.Generic.IComparer(Of cデータ_施設計画書_計画書2_行).Compare
            Dim xInt As Integer = x.計画書2番号
            Dim yInt As Integer = y.計画書2番号
            If xInt < yInt Then Return -1
            If xInt > yInt Then Return 1
            Return 0
        End Function
    End Class
    ''' <summary>
    ''' Goal clicks open the dialog without an evaluation record; row clicks pass the clicked row's
    ''' record.
    ''' </summary>
    Private Sub AddHandle行Ctl(ByRef gc As My施設計画書_モニタリング_評価_目標)
        AddHandler gc.Event目標Click, AddressOf クライアントForm_目標ClickToSelect
        AddHandler gc.EventモニタリングClick, AddressOf クライアントForm_行ClickToSelect
    End Sub

    Dim 件数 As Integer = 0
    Dim m行追加位置 As Integer = 0
    ''' <summary>
    ''' Stacks the visible goals from the top with a 5-pixel gap and skips hidden ones. Heights 100
    ''' and 80 give tops 0 and 105 and leave the offset at 190.
    ''' </summary>
    Private Sub Set行位置()
        m行追加位置 = 0
        Dim wNo As Integer = 1
        Dim gc As My施設計画書_モニタリング_評価_目標
        For Each Ctls As Control In Me.クライアントForm.Pnl行.Controls
            gc = Ctls
            If gc.Visible = False Then
                Continue For
            End If
            gc.Top = m行追加位置
            m行追加位置 = gc.Top + gc.Height + 5
            Debug.WriteLine(m行追加位置.ToString & " " & Me.クライアントForm.Pnl行.Height)
            wNo += 1
        Next
    End Sub

    ''' <summary>
    ''' Passes Nothing as the evaluation record and True as the second argument, along with the
    ''' current plan and the clicked goal's plan-2 row. On OK the whole panel is reloaded from the
    ''' database.
    ''' </summary>
    Private Sub クライアントForm_目標ClickToSelect(sender As My施設計画書_モニタリング_評価_目標, ByVal e As EventArgs)
        Dim f As New c施設計画書_モニタリング_評価_登録(Nothing, True, en.設定画面ID.利用者別設定, Me.クライアントForm, mData, CType(sender.mData, cデータ_施設計画書_計画書2_行), False)
        f.show()
        If f.dResult = DialogResult.OK Then
            InvokeData2Screen()
        End If
        Me.クライアントForm.Pnl行.Select()
    End Sub
    ''' <summary>
    ''' Passes the clicked row's evaluation record and False, and likewise rebuilds the panel on OK
    ''' before refocusing Pnl行.
    ''' </summary>
    Private Sub クライアントForm_行ClickToSelect(sender As My施設計画書_モニタリング_評価_目標, sender_sub As My施設計画書_モニタリング_評価_行, ByVal e As EventArgs)
        Dim f As New c施設計画書_モニタリング_評価_登録(CType(sender_sub.mData, cデータ_施設計画書_モニタリング評価), False, en.設定画面ID.利用者別設定, Me.クライアントForm, mData, CType(sender.mData, cデータ_施設計画書_計画書2_行), False)
        f.show()
        If f.dResult = DialogResult.OK Then
            InvokeData2Screen()
        End If
        Me.クライアントForm.Pnl行.Select()
    End Sub
#End Region
End Class
