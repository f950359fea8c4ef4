' Runs the deposit ledger screen for the resident picked in the shared user list. On start, the
' accounts are listed with balances summed from their ledger rows, the last-picked account is
' restored or the first is taken, and that account's ledger is filled. Picking an account or an
' entry goes through the base class's click check before the ledger or the edit fields reload. A
' save, a successful delete or a new resident rebuilds the whole screen. m預り金_共通情報.Selected金融機関Key
' is the shared state, where 0 means there is no account.
Imports FCLib

''' <summary>
''' 預り金 台帳: the selected resident's bank accounts with their balances (lst金融機関, 預り金_金融残高リストCol),
''' and the ledger of the account picked there (lst台帳, 預り金台帳リストCol, oldest first with the running
''' balance); an entry picked in the ledger is edited in the form's tagged controls, and the tagged buttons
''' add, save and delete.
''' </summary>
Public Class c預り金_台帳画面
    Inherits c画面_基本_利用者リストあり

    ''' <summary>
    ''' Owned by this controller, which creates the form and drops it in クライアントForm_Nothing.
    ''' </summary>
    Private WithEvents クライアントForm As f預り金_台帳画面
    ''' <summary>
    ''' Built over the form's tagged controls, so loading a row fills those controls and saving
    ''' reads them.
    ''' </summary>
    Private mData As cデータ_預り金_台帳
    ''' <summary>
    ''' Holds the rows currently shown in lst台帳, in the same order as its items.
    ''' </summary>
    Private mViewList() As cデータ_預り金_台帳 = {}

    Public Sub New()
        クライアントForm = New f預り金_台帳画面
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        ' CreateControlList reads the controls that already exist, so the form must be created
        ' before this line.
        mData = New cデータ_預り金_台帳(CreateControlList(), TBL_AZUKARI_DAITYO)
        AddHandler クライアントForm.lst金融機関.SelectedIndexChanged, AddressOf lst金融機関_SelectedIndexChanged
        AddHandler クライアントForm.lst台帳.SelectedIndexChanged, AddressOf lst台帳_SelectedIndexChanged
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' Clears the edit fields first, so a reload never leaves a stale entry in them.
        InvokeClearData()
        With クライアントForm.lst金融機関
            .Items.Clear()
            ' Single quotes are doubled because the key is placed inside a quoted filter string.
            For Each d In cデータ_基本.MakeList(Of cデータ_預り金_金融機関画面)(TBL_AZUKARI_KINYU, String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[PK_金融機関]")
                ' The balance covers every ledger row of the account, income minus expense. An
                ' account with no rows sums to 0.
                Dim 残高 As Integer = cデータ_基本.MakeList(Of cデータ_預り金_台帳)(TBL_AZUKARI_DAITYO, String.Format("[FK_利用者] = '{0}' And [FK_金融機関] = {1}", Replace(d.FK_利用者, "'", "''"), d.PK_金融機関)).Sum(Function(r) r.収入 - r.支出)
                .Items.Add(New ListViewItem({CStr(d.PK_金融機関), d.銀行名, d.支店名, d.預金種類, d.口座番号, d.口座名義, Format(残高, "#,0"), d.備考}))
            Next
            setListViewTooltip(クライアントForm.lst金融機関)
            ' The account last picked (m預り金_共通情報.Selected金融機関Key) is shown again, else the first.
            If Not .Items.Cast(Of ListViewItem).Any(Function(i) CInt(i.Text) = m預り金_共通情報.Selected金融機関Key) Then m預り金_共通情報.Selected金融機関Key = If(.Items.Count = 0, 0, CInt(.Items(0).Text))
        End With
        InvokeMakeList()
        初期状態_コントロール全有効化(m預り金_共通情報.Selected金融機関Key <> 0)
        SetForm新規ボタン(m預り金_共通情報.Selected金融機関Key <> 0)
        ' Marking the item raises SelectedIndexChanged, but that handler returns at once because
        ' the key already matches.
        For Each item As ListViewItem In クライアントForm.lst金融機関.Items
            If CInt(item.Text) = m預り金_共通情報.Selected金融機関Key Then item.Selected = True
        Next
        クライアントForm.lst金融機関.Enabled = True
        クライアントForm.lst台帳.Enabled = True
        クライアントForm.My預り金_PageButton1.Enabled = True ' 金融機関情報 is reached also before the first account
    End Sub

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>The picked account's entries, oldest first, each with the balance after it.</summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Sorting by date and then by row number lets the running balance build up in booking
        ' order, with same-day entries in key order.
        mViewList = cデータ_基本.MakeList(Of cデータ_預り金_台帳)(TBL_AZUKARI_DAITYO, String.Format("[FK_利用者] = '{0}' And [FK_金融機関] = {1}", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), m預り金_共通情報.Selected金融機関Key), "[年月日], [PK_台帳]")
        Dim 残高 As Integer = 0
        With クライアントForm.lst台帳
            .Items.Clear()
            For Each d In mViewList
                残高 += d.収入 - d.支出
                ' Column 0 holds the update key that lst台帳_SelectedIndexChanged reads. A zero
                ' amount is shown as blank.
                .Items.Add(New ListViewItem({d.更新キー, fc.d日付関係.西暦YMD(d.年月日), CStr(d.PK_台帳), CStr(d.収入), CStr(d.支出), Format(d.年月日, "M/d"), d.摘要,
                                             If(d.収入 = 0, "", Format(d.収入, "#,0")), If(d.支出 = 0, "", Format(d.支出, "#,0")), Format(残高, "#,0"), d.備考, ""}))
            Next
        End With
    End Sub

    Private Sub lst金融機関_SelectedIndexChanged(sender As Object, e As EventArgs)
        With クライアントForm.lst金融機関
            ' Returns when nothing is selected or the same account is picked again, so the
            ' reselection at start triggers no reload.
            If .SelectedItems.Count = 0 OrElse CInt(.SelectedItems(0).Text) = m預り金_共通情報.Selected金融機関Key Then Exit Sub
            Dim isCancel As Boolean
            カテゴリ別共通リスト_Clicking(isCancel)
            If isCancel Then Exit Sub
            m預り金_共通情報.Selected金融機関Key = CInt(.SelectedItems(0).Text)
        End With
        InvokeClearData()
        InvokeMakeList()
    End Sub

    Private Sub lst台帳_SelectedIndexChanged(sender As Object, e As EventArgs)
        With クライアントForm.lst台帳
            If .SelectedItems.Count = 0 Then Exit Sub
            Dim isCancel As Boolean
            カテゴリ別共通リスト_Clicking(isCancel)
            If isCancel Then Exit Sub
            ' The row is loaded by the update key in the first column and then shown in the tagged
            ' controls.
            mData.LoadData("", String.Format("[更新キー] = '{0}'", Replace(.SelectedItems(0).Text, "'", "''")), "")
            InvokeData2Screen()
        End With
    End Sub

    Public Overrides Sub bc保存成功()
        クライアントForm_Myプログラム開始()
    End Sub
    Public Overrides Function InvokeDeleteData() As Boolean
        ' The screen is rebuilt only when the base delete reports success.
        InvokeDeleteData = MyBase.InvokeDeleteData()
        If InvokeDeleteData Then クライアントForm_Myプログラム開始()
    End Function

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        ' Resetting the key lets the start routine fall back to the first account of the newly
        ' picked resident.
        m預り金_共通情報.Selected金融機関Key = 0
        クライアントForm_Myプログラム開始()
    End Sub
End Class

''' <summary>
''' The deposit ledger's form: the page buttons, the accounts with their balances, the ledger of the picked
''' account, and the picked entry's date, income, expense, description and note, bound by their tags, with the
''' tagged buttons.
''' </summary>
Public Class f預り金_台帳画面
    Inherits Form

    ''' <summary>
    ''' Each edit control's tag lists a column name and a type, and the text fields also carry a
    ''' length.
    ''' </summary>
    Friend My預り金_PageButton1 As New My預り金_PageButton With {.Location = New Point(12, 4)}
    Friend lst金融機関 As New ListView With {.Location = New Point(12, 52), .Size = New Size(990, 110), .View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False}
    Friend lst台帳 As New ListView With {.Location = New Point(12, 170), .Size = New Size(990, 300), .View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False}
    Friend date年月日 As New MyDate With {.Tag = "年月日,datetime"}
    Friend txt収入 As New TextBox With {.Tag = "収入,int", .Width = 100}
    Friend txt支出 As New TextBox With {.Tag = "支出,int", .Width = 100}
    Friend txt摘要 As New TextBox With {.Tag = "摘要,varchar,100", .Width = 300}
    Friend txt備考 As New TextBox With {.Tag = "備考,varchar,200", .Width = 300}
    Friend btn新規 As New Button With {.Text = "新規", .Tag = "新規", .Size = New Size(70, 24)}
    Friend btn保存 As New Button With {.Text = "保存", .Tag = "保存", .Size = New Size(70, 24)}
    Friend btn削除 As New Button With {.Text = "削除", .Tag = "削除", .Size = New Size(70, 24)}

    Public Sub New()
        For Each c In {"No", "銀行名", "支店名", "預金種類", "口座番号", "口座名義", "残高", "備考"}
            lst金融機関.Columns.Add(c, 110)
        Next
        ' The columns of 預り金台帳リストCol; the keys and the raw amounts are kept out of sight.
        Dim w() As Integer = {0, 0, 0, 0, 0, 60, 300, 100, 100, 100, 300, 0}
        For i As Integer = 0 To w.Length - 1
            lst台帳.Columns.Add({"", "年月日", "No", "収入", "支出", "月日", "摘要", "収入", "支出", "残高", "備考", ""}(i), w(i))
        Next
        Controls.AddRange({My預り金_PageButton1, lst金融機関, lst台帳})
        Dim x As Integer = 12
        ' Places the three controls left to right, with each label 40 pixels ahead of its control.
        ' x then moves on by the label, the control width and a gap of 12; after a 100-wide box it
        ' advances by 152.
        For Each p In {("月日", CType(date年月日, Control)), ("収入", txt収入), ("支出", txt支出)}
            Controls.Add(New Label With {.Text = p.Item1, .Location = New Point(x, 483), .AutoSize = True})
            p.Item2.Location = New Point(x + 40, 480)
            Controls.Add(p.Item2)
            x += 40 + p.Item2.Width + 12
        Next
        Controls.AddRange({New Label With {.Text = "摘要", .Location = New Point(12, 513), .AutoSize = True}, New Label With {.Text = "備考", .Location = New Point(12, 543), .AutoSize = True}})
        txt摘要.Location = New Point(52, 510) : txt備考.Location = New Point(52, 540)
        btn新規.Location = New Point(12, 575) : btn保存.Location = New Point(88, 575) : btn削除.Location = New Point(164, 575)
        Controls.AddRange({txt摘要, txt備考, btn新規, btn保存, btn削除})
        ClientSize = New Size(1014, 630)
        FormBorderStyle = FormBorderStyle.None
        Text = "預り金台帳"
    End Sub
End Class
