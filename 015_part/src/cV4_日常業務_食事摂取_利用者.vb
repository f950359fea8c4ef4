Imports FCLib

''' <summary>
''' 食事摂取 page 1 (利用者別設定, on the form fV4_日常生活_食事摂取_利用者): the meal, snack and fluid entries
''' (T_日常業務_食事摂取記録, cデータ_食事摂取) of the resident chosen in the resident list, for the month of cmb基準年月,
''' in lst食事一覧 (those of the kinds checked; none checked: all). The entry clicked shows its day, kind, amounts and メモ;
''' 保存 (the screen's confirmation) writes what was changed, 削除 takes the entry off, and the month is shown again;
''' 水分摂取の追加 enters a new fluid intake in its care-record dialog.
''' </summary>
Public Class cV4_日常業務_食事摂取_利用者
    Inherits c画面_簡易(Of fV4_日常生活_食事摂取_利用者)

    Private Const TBL As String = "T_日常業務_食事摂取記録"
    ''' <summary>The amount buttons (MyComboButton1…7), their lists and their fields, in that order.</summary>
    Private Shared ReadOnly 量リスト As cComboData()() = {cデータ_食事摂取.ComboData_食事_主食, cデータ_食事摂取.ComboData_食事_副食,
        cデータ_食事摂取.ComboData_食事_汁物, cデータ_食事摂取.ComboData_食事_お茶類, cデータ_食事摂取.ComboData_おやつ_おやつ,
        cデータ_食事摂取.ComboData_おやつ_飲み物, cデータ_食事摂取.ComboData_その他_水分摂取}
    Private Shared ReadOnly 量項目 As String() = {"食事_主食", "食事_副食", "食事_汁物", "食事_お茶類", "おやつ_おやつ", "おやつ_飲み物", "その他水分摂取_水分"}
    ''' <summary>The kinds in the order of a day.</summary>
    Private Shared ReadOnly 区分順 As String() = {食事摂取記録_定数.ASA_SYOKU, 食事摂取記録_定数.AM_OYATSU, 食事摂取記録_定数.HIRU_SYOKU,
        食事摂取記録_定数.PM_OYATSU, 食事摂取記録_定数.YORU_SYOKU, 食事摂取記録_定数.SUIBUN}

    Private mFK_利用者 As String = ""
    Private mList As New List(Of cデータ_食事摂取)
    Private m選択 As cデータ_食事摂取
    ''' <summary>What the screen's buttons see while no entry is shown (no 更新キー: no delete).</summary>
    Private ReadOnly m未選択 As New cデータ_食事摂取
    Private m表示中 As Boolean

    Public Sub New()
        MyBase.New(en.XXリスト表示.利用者情報リスト)
        With クライアントForm
            Dim 当月 As Date = fc.d日付関係.当日(False).Date
            当月 = 当月.AddDays(1 - 当月.Day)
            For i As Integer = 0 To 12
                .cmb基準年月.Items.Add(New cComboData(当月.AddMonths(-i).ToString("yyyy年MM月"), 当月.AddMonths(-i).ToString("yyyy/MM/dd")))
            Next
            .cmb基準年月.SelectedIndex = 0
            For i As Integer = 0 To 量ボタン.Length - 1
                量ボタン(i).Items = 量リスト(i).ToList
                AddHandler 量ボタン(i).SelectedIndexChanged, AddressOf 量_Changed
            Next
            AddHandler .cmb基準年月.SelectedIndexChanged, Sub() 一覧表示("")
            For Each c In {.CheckBox1, .CheckBox2, .CheckBox3, .CheckBox5, .CheckBox6}
                AddHandler c.CheckedChanged, Sub() 一覧表示("")
            Next
            AddHandler .lst食事一覧._MyListClick, AddressOf lst食事一覧_Click
            AddHandler .btn一覧設定._MyClick, Sub() Run.DispatchPage(Run.MajorNo, Run.MinorNo, 0)
            AddHandler .btn水分摂取の追加.Click, AddressOf btn水分摂取の追加_Click
            .btn利用者別設定._MyIs選択状態 = True
        End With
        If mFirstCare_共通情報.Selected利用者Key <> "" Then カテゴリ別共通リスト_Click(mFirstCare_共通情報.Selected利用者Key)
    End Sub

    Private ReadOnly Property 量ボタン As MyComboButton()
        Get
            With クライアントForm
                Return {.MyComboButton1, .MyComboButton2, .MyComboButton3, .MyComboButton4, .MyComboButton5, .MyComboButton6, .MyComboButton7}
            End With
        End Get
    End Property

    Private ReadOnly Property 区分ボタン As MyButton()
        Get
            With クライアントForm
                Return {.btn食事_朝食, .btn食事_amおやつ, .btn食事_昼食, .btn食事_pmおやつ, .btn食事_夕食, .btn食事_その他水分摂取}
            End With
        End Get
    End Property

    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
        mFK_利用者 = PK_Key
        m利用者パネル情報.Set利用者パネル情報(クライアントForm.My利用者パネル1, mCashManager.Get利用者情報(PK_Key))
        一覧表示("")
    End Sub

    ''' <summary>The resident's entries of the month, by day and kind; 更新キー's is shown (none: the first).</summary>
    Private Sub 一覧表示(更新キー As String)
        mList.Clear()
        If mFK_利用者 <> "" Then
            Dim 月初 As Date = CDate(CType(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー)
            Dim ado As New cAdo(False)
            ado.GetRs(mAdo.AdoMakeSqlSelectAll(TBL, "[FK_利用者] = @p0 And [対象年月日] >= @p1 And [対象年月日] < @p2", False), mFK_利用者, 月初, 月初.AddMonths(1))
            Do Until ado.EOF
                mList.Add(New cデータ_食事摂取(ado))
                ado.MoveNext()
            Loop
        End If
        With クライアントForm
            Dim 区分 As New List(Of String)
            If .CheckBox1.Checked Then 区分.Add(食事摂取記録_定数.ASA_SYOKU)
            If .CheckBox2.Checked Then 区分.Add(食事摂取記録_定数.HIRU_SYOKU)
            If .CheckBox3.Checked Then 区分.Add(食事摂取記録_定数.YORU_SYOKU)
            If .CheckBox5.Checked Then 区分.AddRange({食事摂取記録_定数.AM_OYATSU, 食事摂取記録_定数.PM_OYATSU})
            If .CheckBox6.Checked Then 区分.Add(食事摂取記録_定数.SUIBUN)
            If 0 < 区分.Count Then mList.RemoveAll(Function(x) Not 区分.Contains(x.食事摂取_区分))
            mList = mList.OrderBy(Function(x) x.対象年月日.Date).ThenBy(Function(x) Array.IndexOf(区分順, x.食事摂取_区分)).ThenBy(Function(x) x.その他水分摂取_時刻).ToList
            ' Each amount stands under its header (the header strip lies where the list does).
            Dim 列位置 As Label() = {.Label8, .Label18, .Label32, .Label33, .Label9, .Label43, .Label20}
            Dim 平均 As Label() = {.Label38, .Label39, .Label40, .Label41, .Label71, .Label70, .Label72}
            .lst食事一覧.BeginUpdate()
            .lst食事一覧.ListClear()
            For Each d In mList
                Dim cd As New cComboData("", d.更新キー)
                cd._MyAddItem(d.対象年月日.ToString("MM/dd") & fc.d日付関係.曜日_カッコつき1文字(d.対象年月日) & " " & d.食事摂取_区分, True, Color.Black, 1)
                For i As Integer = 0 To 量項目.Length - 1
                    Dim v As String = cケア記録.Get食事摂取量From内部キー(量リスト(i), 量(d, i))
                    If i = 量項目.Length - 1 AndAlso d.食事摂取_区分 = 食事摂取記録_定数.SUIBUN Then v = fc.d日付関係.時間HM(d.その他水分摂取_時刻) & " " & v & " " & d.その他水分摂取_内容
                    cd._MyAddItem(v, True, Color.Black, 列位置(i).Left)
                Next
                cd._MyAddItem(d.メモ, True, Color.Black, .Label21.Left)
                .lst食事一覧.ListAdd(cd)
            Next
            .lst食事一覧.EndUpadte()
            .lst食事一覧.Refresh()
            .lbl表示件数.Text = "表示：" & mList.Count & " 件"
            ' 喫食率・平均喫飲量: the mean of the amounts entered, in % for the tenths (割), in ml for the drinks.
            For i As Integer = 0 To 量項目.Length - 1
                Dim n = mList.Select(Function(x) 量(x, i)).Where(Function(k) k <> "").Select(Function(k) Val(k)).ToList
                Dim is割 As Boolean = 量リスト(i)(0).ToString.EndsWith("割")
                平均(i).Text = If(n.Count = 0, "", Format(n.Average * If(is割, 10, 1), "0") & If(is割, " %", " ml"))
            Next
            Dim 選択 As Integer = Math.Max(0, mList.FindIndex(Function(x) x.更新キー = 更新キー))
            If 選択 < mList.Count Then .lst食事一覧.ListIndex = 選択 Else 表示(Nothing)
        End With
    End Sub

    ''' <summary>The entry's amount i (of 量項目): the key of its list, "" when none.</summary>
    Private Shared Function 量(d As cデータ_食事摂取, i As Integer) As String
        Return If(CStr(GetType(cデータ_食事摂取).GetField(量項目(i)).GetValue(d)), "")
    End Function

    ''' <summary>The entry's day, kind, amounts and メモ (Nothing: empty); nothing changed yet.</summary>
    Private Sub 表示(d As cデータ_食事摂取)
        m選択 = d
        m表示中 = True
        With クライアントForm
            If d IsNot Nothing Then .MyDate1._My日付 = d.対象年月日
            ' The amounts of the entry's kind show: a meal's, a snack's or the fluid's.
            Dim 区分 As String = If(d Is Nothing, "", d.食事摂取_区分)
            .GroupBox3.Visible = 区分 = 食事摂取記録_定数.AM_OYATSU OrElse 区分 = 食事摂取記録_定数.PM_OYATSU
            .GroupBox5.Visible = 区分 = 食事摂取記録_定数.SUIBUN
            .GroupBox1.Visible = Not .GroupBox3.Visible AndAlso Not .GroupBox5.Visible
            For Each b In 区分ボタン
                b._MyIs選択状態 = d IsNot Nothing AndAlso b._My文字列 = d.食事摂取_区分
                b.Refresh()
            Next
            For i As Integer = 0 To 量ボタン.Length - 1
                Dim key As String = If(d Is Nothing, "", 量(d, i))
                量ボタン(i).SelectedIndex = 量ボタン(i).Items.FindIndex(Function(c) c.内部キー = key)
            Next
            .MyTime2.Text = If(d Is Nothing, "", fc.d日付関係.時間HM(d.その他水分摂取_時刻))
            .histその他水分摂取_内容._Myデータ取得または設定 = If(d Is Nothing, "", d.その他水分摂取_内容)
            .txtメモ.Text = If(d Is Nothing, "", d.メモ)
        End With
        m表示中 = False
        IsUpdate = False
        SetForm削除ボタン(d IsNot Nothing)
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return If(m選択, m未選択)
    End Function

    Private Sub lst食事一覧_Click(Index As Integer, ByRef obj As cComboData)
        Dim key As String = obj.内部キー
        表示(mList.FirstOrDefault(Function(x) x.更新キー = key))
    End Sub

    ''' <summary>水分摂取の追加: a new fluid intake in its record dialog (as ケア記録's 食事水分 button opens it); OK lists the month again.</summary>
    Private Sub btn水分摂取の追加_Click(sender As Object, e As EventArgs)
        Dim mDat As New cデータ_ケア記録用_食事摂取記録
        Dim dlg = CType(mDat.CreateDlgケア記録(True, en.設定画面ID.利用者別設定), dケア記録_食事水分)
        AddHandler dlg.Shown, Sub() dlg.rbその他水分摂取.Checked = True
        If dlg.ShowDialog(クライアントForm) = DialogResult.OK Then 一覧表示(dlg.mdata.更新キー)
    End Sub

    Private Sub 量_Changed(sender As Object, e As EventArgs)
        If Not m表示中 AndAlso m選択 IsNot Nothing Then IsUpdate = True
    End Sub

    ''' <summary>保存: the entry shown takes the day, amounts and メモ of the screen and is written; the month is shown again.</summary>
    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        If m選択 Is Nothing Then Return True
        With クライアントForm
            m選択.対象年月日 = .MyDate1._My日付
            For i As Integer = 0 To 量ボタン.Length - 1
                GetType(cデータ_食事摂取).GetField(量項目(i)).SetValue(m選択, m選択.Get表示文字列から内部キー値(量ボタン(i), 量リスト(i)))
            Next
            If m選択.食事摂取_区分 = 食事摂取記録_定数.SUIBUN Then
                m選択.その他水分摂取_時刻 = If(IsDate(.MyTime2.Text), DateJp.CDate(fc.d日付関係.西暦YMD(m選択.対象年月日) & " " & .MyTime2.Text), Nothing)
                m選択.その他水分摂取_内容 = .histその他水分摂取_内容._Myデータ取得または設定
            End If
            m選択.メモ = .txtメモ.Text
        End With
        If Not m選択.SaveData(False) Then Return False
        一覧表示(m選択.更新キー)
        Return True
    End Function

    ''' <summary>削除 (confirmed by the screen): the entry shown is taken off and the month shown again.</summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        If m選択 Is Nothing OrElse Not m選択.DeleteData() Then Return False
        一覧表示("")
        Return True
    End Function

    ''' <summary>After a delete the month is already shown again.</summary>
    Public Overrides Function InvokeClearData() As Boolean
        Return True
    End Function
End Class
