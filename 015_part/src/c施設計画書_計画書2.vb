' Drives the second facility care-plan screen: it binds the plan form, fills the plan selector
' with the selected user's plans and turns a row list into stacked row controls inside Pnl行 and
' back again. InvokeData2Screen builds controls from the list held on the cデータ_施設計画書_計画書2 type,
' and InvokeScreen2Data rebuilds that list from the panel in display order. Every add, delete,
' move, resize or text change ends in Set行位置, which restacks the rows by height. One row at a time
' is marked through _MySelected, and row deletion checks the evaluation records loaded when a plan
' is selected.
Imports FCLib
Imports System.Windows.Forms

Public Class c施設計画書_計画書2
    Inherits c島村_画面_基本_パターン01

    Private WithEvents クライアントForm As f施設計画書_計画書2
    Public DB_TBL_NAME As String = mAdo.TBL_KEIKAKUSYO_1
    Private mData As cデータ_施設計画書_計画書2
    ''' <summary>
    ''' Monitoring-evaluation records whose FK_計画_基準 matches the current plan; the row-delete
    ''' handler scans them for references to a row's PK_計画書2.
    ''' </summary>
    Private listOf評価Data As List(Of cデータ_施設計画書_モニタリング評価)
    Private m印刷処理クラス As c印刷_サービス計画_施設サービス計画_1_2_3
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList As ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    Public Overrides ReadOnly Property PageChangeButton As MyAbstractPageChangeButton
        Get
            Return Me.クライアントForm.My施設_計画書PageButton1
        End Get
    End Property

    ''' <summary>
    ''' The form must be assigned first, because the ignored-control array, the handler wiring and
    ''' Run all read it. mSelIndex starts from mBrivariaModule.m計画書1SelectedIndex, which
    ''' DataListSelected writes back, so the chosen plan persists through that module field.
    ''' </summary>
    Public Sub New()
        クライアントForm = Global.施設版.f施設計画書_計画書2
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = Me.クライアントForm.My施設_計画書PageButton1
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        Call mBrivariaModule.SetContextMenu(DB_TBL_NAME, CreateControlList)
        mData = New cデータ_施設計画書_計画書2()
        mSelIndex = mBrivariaModule.m計画書1SelectedIndex
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()
    End Sub

    ''' <summary>
    ''' Single quotes in the key are doubled so the value stays one SQL string literal, e.g. O'Neil
    ''' becomes 'O''Neil'.
    ''' </summary>
    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        mBrivariaModule.m計画書1SelectedIndex = mSelIndex
        Me.listOf評価Data = cデータ_基本.MakeリストOf基本データ(Of cデータ_施設計画書_モニタリング評価)("T_サービス計画_施設サービス計画_モニタリング評価", String.Format("[FK_計画_基準] = '{0}'", Replace(mData.FK_計画_基準, "'", "''")), "", "")
    End Sub

    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        AddHandler クライアントForm.btn行追加.Click, AddressOf クライアントForm_行追加
        AddHandler クライアントForm.btn行削除.Click, AddressOf クライアントForm_行削除
        AddHandler クライアントForm.btn上移動.Click, AddressOf クライアントForm_行上下移動
        AddHandler クライアントForm.btn下移動.Click, AddressOf クライアントForm_行上下移動
    End Sub

    ''' <summary>
    ''' Among the document checkboxes only plan 2 is both checked and enabled; the business-copy,
    ''' issuer-signature and user-consent options stay changeable.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As EventArgs)
        With DirectCast(sender, Dlg印刷_サービス計画_施設サービス計画_1_2_3)
            .chkサービス計画書1.Checked = False
            .chkサービス計画書2.Checked = True
            .chk週間計画表.Checked = False
            .chk日課計画表.Checked = False
            .chk担当者会議.Checked = False
            .chk照会内容.Checked = False
            .chkサービス計画書1.Enabled = False
            .chkサービス計画書2.Enabled = True
            .chk週間計画表.Enabled = False
            .chk日課計画表.Enabled = False
            .chk担当者会議.Enabled = False
            .chk照会内容.Enabled = False
            .chk計画書1事業者用.Enabled = True
            .chk交付者署名.Enabled = True
            .chk利用者同意署名.Enabled = True
            .chk担当者会議_出席者捺印欄.Enabled = False
        End With
    End Sub

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' Prints landscape and passes the plan list and selected index along with the current
        ' data.
        m印刷処理クラス = New c印刷_サービス計画_施設サービス計画_1_2_3(クライアントForm, Selected利用者Key, mViewList, mSelIndex, FCLib.en.印刷_方向.横, mData, mData.FK_計画_基準, True)
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
        With クライアントForm
            .btn印刷.Enabled = isEnabled
        End With
    End Sub

    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' The arguments are ignored: the list always comes from DB_TBL_NAME for the selected user,
        ' newest 計画書番号 first, and the base is called with empty strings.
        mViewList = cデータ_基本.MakeList(Of cデータ_施設計画書_計画書1)(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'", Replace(Selected利用者Key, "'", "''")), "[計画書番号] desc", "")
        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Format "0#" pads the number to two digits, so short-stay plan 3 reads "短:03 " plus the era
    ''' date. Other plans get a full-width space and a space, keeping labels aligned.
    ''' </summary>
    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim wrk As cデータ_施設計画書_計画書1 = DirectCast(d, cデータ_施設計画書_計画書1)
        Dim s地域ケア区分 As String
        If wrk.Is短期入所療養介護計画 Then
            s地域ケア区分 = "短:"
        Else
            s地域ケア区分 = "　 "
        End If
        Return New cComboData(s地域ケア区分 & Format(wrk.計画書番号, "0#") & " " & FCLib.fc.d日付関係.和暦YMD(wrk.S計画変更日, False), wrk.更新キー)
    End Function

    Public Overrides Function InvokeClearData() As Boolean
        Call Clear行Ctl()
        Return MyBase.InvokeClearData
    End Function

    ''' <summary>
    ''' Running vertical offset where the next row is placed; Set行位置 resets and advances it.
    ''' </summary>
    Private m行追加位置 As Integer = 0
    ''' <summary>
    ''' With no stored rows the screen offers four blank rows, each with a new GUID update key;
    ''' otherwise one control is built per stored row. Layout runs before the base call.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        m行追加位置 = 0
        Call Clear行Ctl()
        If cデータ_施設計画書_計画書2.行データ_リスト.Count = 0 Then
            For RowNo As Integer = 1 To 4
                Dim gc As New My施設計画書_計画書2_行
                AddHandle行Ctl(gc)
                gc.m更新キー = Guid.NewGuid.ToString
                クライアントForm.Pnl行.Controls.Add(gc)
            Next
        Else
            For Each r As cデータ_施設計画書_計画書2_行 In cデータ_施設計画書_計画書2.行データ_リスト
                Dim gc As New My施設計画書_計画書2_行
                AddHandle行Ctl(gc)
                Call Get行データ(r, gc)
                クライアントForm.Pnl行.Controls.Add(gc)
            Next
        End If
        Call Set行位置()
        MyBase.InvokeData2Screen()
    End Sub

    ''' <summary>
    ''' The controls are copied to an array first, because disposing a control removes it from its
    ''' parent and would change the live collection mid-loop.
    ''' </summary>
    Private Sub Clear行Ctl()
        Dim ctls(クライアントForm.Pnl行.Controls.Count - 1) As Control
        クライアントForm.Pnl行.Controls.CopyTo(ctls, 0)
        クライアントForm.Pnl行.Controls.Clear()
        For Each ctl As Control In ctls
            ctl.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' TextChanged both flags the edit and restacks the rows, since a row may grow as its text
    ''' grows.
    ''' </summary>
    Private Sub AddHandle行Ctl(ByRef gc As My施設計画書_計画書2_行)
        AddHandler gc.TextChanged, AddressOf Event_値変更
        AddHandler gc.TextChanged, AddressOf クライアントForm_行TextChanged
        AddHandler gc._MyClick, AddressOf クライアントForm_行ClickToSelect
        AddHandler gc.SizeChanged, AddressOf クライアントForm_行SizeChanged
    End Sub

    ''' <summary>
    ''' Rows are stacked in collection order, each top at the previous bottom: heights 40 and 60
    ''' give tops 0 and 40, leaving the offset at 100.
    ''' </summary>
    Private Sub Set行位置()
        m行追加位置 = 0
        Dim row As Integer = 1
        For Each Gyo As My施設計画書_計画書2_行 In クライアントForm.Pnl行.Controls
            Gyo.Top = m行追加位置
            m行追加位置 = Gyo.Top + Gyo.Height
            row += 1
        Next
    End Sub

    ''' <summary>
    ''' The list is replaced, not merged, so rows deleted on screen drop out. 計画書2番号 is the 1-based
    ''' panel position, so moving a row renumbers it.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        cデータ_施設計画書_計画書2.行データ_リスト = New List(Of cデータ_施設計画書_計画書2_行)
        Dim Row As Integer = 1
        For Each Gyo As My施設計画書_計画書2_行 In クライアントForm.Pnl行.Controls
            Dim r As New cデータ_施設計画書_計画書2_行
            Call Set行データ(Gyo, r)
            r.計画書2番号 = Row
            Row += 1
            cデータ_施設計画書_計画書2.行データ_リスト.Add(r)
            Gyo.cmb課題見出し._Myデータ保存("")
        Next
        Return True

    End Function

    ''' <summary>
    ''' Keep this mapping and Set行データ symmetric; a field added to one but not the other is lost on
    ''' the round trip.
    ''' </summary>
    Private Sub Get行データ(ByVal gd As cデータ_施設計画書_計画書2_行, ByRef GyoCtl As My施設計画書_計画書2_行)
        GyoCtl.m更新キー = gd.更新キー
        GyoCtl.PK_計画書2 = gd.PK_計画書2
        GyoCtl.cmb課題見出し.ComboBox1.Text = gd.課題_見出し
        GyoCtl.ttb居宅_計画書2_課題.Text = gd.課題
        GyoCtl.ttb居宅_計画書2_長期目標.Text = gd.長期目標
        GyoCtl.ttb居宅_計画書2_短期目標.Text = gd.短期目標
        GyoCtl.txt長期_期間.Text = gd.長期目標_期間
        GyoCtl.txt短期_期間.Text = gd.短期目標_期間
        GyoCtl.ttb居宅_計画書2_サービス内容.Text = gd.サービス内容
        GyoCtl.ttb居宅_計画書2_サービス事業所.Text = gd.提供事業所
        GyoCtl.ttb居宅_計画書2_頻度.Text = gd.頻度
        GyoCtl.ttb居宅_計画書2_期間.Text = gd.期間
    End Sub

    ''' <summary>
    ''' The foreign keys come from the current plan data, not from the row control.
    ''' </summary>
    Private Sub Set行データ(ByVal GyoCtl As My施設計画書_計画書2_行, ByRef gd As cデータ_施設計画書_計画書2_行)
        gd.更新キー = GyoCtl.m更新キー
        gd.PK_計画書2 = GyoCtl.PK_計画書2
        gd.FK_利用者 = mData.FK_利用者
        gd.FK_計画_基準 = mData.FK_計画_基準
        gd.課題_見出し = GyoCtl.cmb課題見出し.ComboBox1.Text
        gd.課題 = GyoCtl.ttb居宅_計画書2_課題.Text
        gd.長期目標 = GyoCtl.ttb居宅_計画書2_長期目標.Text
        gd.短期目標 = GyoCtl.ttb居宅_計画書2_短期目標.Text
        gd.長期目標_期間 = GyoCtl.txt長期_期間.Text
        gd.短期目標_期間 = GyoCtl.txt短期_期間.Text
        gd.サービス内容 = GyoCtl.ttb居宅_計画書2_サービス内容.Text
        gd.提供事業所 = GyoCtl.ttb居宅_計画書2_サービス事業所.Text
        gd.頻度 = GyoCtl.ttb居宅_計画書2_頻度.Text
        gd.期間 = GyoCtl.ttb居宅_計画書2_期間.Text
    End Sub

    Private Sub クライアントForm_行TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Call Set行位置()
    End Sub

    Private Sub クライアントForm_行SizeChanged(ByVal sender As Object, ByVal e As EventArgs)
        Call Set行位置()
    End Sub

    ''' <summary>
    ''' Marks only the clicked row as selected and clears the mark on all others.
    ''' </summary>
    Private Sub クライアントForm_行ClickToSelect(ByVal sender As Object, ByVal e As EventArgs)
        For Each ctl As My施設計画書_計画書2_行 In クライアントForm.Pnl行.Controls
            If ctl Is CType(sender, My施設計画書_計画書2_行) Then
                ctl._MySelected = True
            Else
                ctl._MySelected = False
            End If
        Next
        Dim IsSelected As Boolean = False
        For Each ctl As My施設計画書_計画書2_行 In クライアントForm.Pnl行.Controls
            If ctl._MySelected Then
                IsSelected = True
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' The layout runs before ScrollControlIntoView so the new row's Top is already final when the
    ''' panel scrolls to it.
    ''' </summary>
    Private Sub クライアントForm_行追加(ByVal sender As Object, ByVal e As EventArgs)
        For Each ctl As My施設計画書_計画書2_行 In クライアントForm.Pnl行.Controls
            ctl._MySelected = False
        Next
        Dim gc As New My施設計画書_計画書2_行
        AddHandle行Ctl(gc)
        gc.m更新キー = Guid.NewGuid.ToString
        クライアントForm.Pnl行.Controls.Add(gc)
        Call Set行位置()
        gc._MySelected = True
        クライアントForm.Panel3.ScrollControlIntoView(gc)
        IsUpdate = True
    End Sub

    ''' <summary>
    ''' Only the first selected row is removed. If any loaded evaluation references its PK_計画書2, OK
    ''' proceeds and Cancel leaves the method without deleting. Exit For is required because Dispose
    ''' removes the row from the collection being looped.
    ''' </summary>
    Private Sub クライアントForm_行削除(ByVal sender As Object, ByVal e As EventArgs)
        Dim bErr As Boolean = True
        For Each ctl As My施設計画書_計画書2_行 In クライアントForm.Pnl行.Controls
            If ctl._MySelected Then
                For Each k As cデータ_施設計画書_モニタリング評価 In listOf評価Data
                    If k.FK_計画書2 = ctl.PK_計画書2 Then
                        If MsgBox("モニタリング(評価)が登録されています。" & vbNewLine & "削除しますか？", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                            Exit For
                        Else
                            Exit Sub
                        End If
                    End If
                Next
                ctl.Dispose()
                Call Set行位置()
                IsUpdate = True
                bErr = False
                Exit For
            End If
        Next
        If bErr Then
            MsgBox("行が選択されていません。")
        Else

        End If
    End Sub

    ''' <summary>
    ''' GyoSelectedCt ends as the index of the last selected row, and List keeps the panel order.
    ''' </summary>
    Private Sub クライアントForm_行上下移動(ByVal sender As Object, ByVal e As EventArgs)
        Dim GyoCounter As Integer = 0
        Dim GyoSelectedCt As Integer = 0
        Dim List As New List(Of My施設計画書_計画書2_行)
        Dim bErr As Boolean = True
        For Each ctl As My施設計画書_計画書2_行 In クライアントForm.Pnl行.Controls
            If ctl._MySelected Then
                GyoSelectedCt = GyoCounter
                bErr = False
            End If
            List.Add(ctl)
            GyoCounter += 1
        Next
        If bErr Then
            MsgBox("行が選択されていません。")
            Exit Sub
        End If
        Dim Posi1 As Integer = 0
        Dim Posi2 As Integer = 0
        ' The direction is read from the button caption, so renaming the caption sends it down the
        ' down-move path.
        If CType(sender, Button).Text = "上へ移動" Then
            If GyoSelectedCt = 0 Then
                MsgBox("最上段の行を選択しています。")
                Exit Sub
            Else
                Posi1 = -1
                Posi2 = -1
            End If
        Else
            If GyoSelectedCt = クライアントForm.Pnl行.Controls.Count - 1 Then
                MsgBox("最下段の行を選択しています。")
                Exit Sub
            Else
                Posi2 = 1
            End If

        End If

        ' Reversing two items swaps them. With three rows and index 1 selected, up gives
        ' Reverse(0, 2), swapping rows 0 and 1; down gives Reverse(1, 2), swapping rows 1 and 2.
        List.Reverse(GyoSelectedCt + Posi1, 2)

        クライアントForm.Pnl行.Controls.Clear()

        ' Clear only detaches the rows, so the same controls are re-added in the new order.
        For Each ctl As My施設計画書_計画書2_行 In List
            クライアントForm.Pnl行.Controls.Add(ctl)
        Next

        Call Set行位置()
        IsUpdate = True


    End Sub

End Class
