' Provides an edit dialog for one pickup or drop-off transport record tied to a facility
' reservation, plus a child dialog for choosing accompanying staff. The main class swaps itself
' into the global client-form slots of Run and restores the saved ones when its form closes. Picks
' in the shared staff list set the driver. The companion dialog returns its chosen staff codes
' through its Closed event. Saving or deleting writes the transport row and then re-saves the
' reservation with the matching foreign key set or zeroed, after which ClosedAfterChange is
' raised.
Imports System.ComponentModel

Public Class c施設利用管理_送迎情報
    Inherits c画面_基本

    Event ClosedAfterChange As EventHandler

    Private WithEvents クライアントForm As d施設利用管理_送迎情報
    Private SaveクライアントForm As Form
    Private SaveクライアントClass As c画面_基本
    Private Const 職員リスト既定職種FieldName As String = "運転手"

    Private ReadOnly IsNew As Boolean

    Private 予約情報 As cデータ_予約情報
    Private 送迎加算タイプ As FCLib.en.送迎加算_タイプ
    Private 送迎情報 As cデータ_送迎情報

    Public Sub New(ByVal 予約情報 As cデータ_予約情報, ByVal 送迎加算タイプ As FCLib.en.送迎加算_タイプ, ByVal PK_送迎 As Integer)
        クライアントForm = New d施設利用管理_送迎情報
        Me.予約情報 = 予約情報
        Me.送迎加算タイプ = 送迎加算タイプ
        ' A key of 0 marks a record that has not been stored yet. IsNew must be set before
        ' LoadData, which branches on it.
        Me.IsNew = PK_送迎 = 0
        Me.LoadData(PK_送迎)
        ' The current global form and class are kept so FormClosed can put them back into Run's
        ' saved slots. Run.クライアントForm is then pointed at this dialog.
        Me.SaveクライアントForm = Run.クライアントForm
        Me.SaveクライアントClass = Run.クライアントClass
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = Me.クライアントForm
        Me.AddHandlers()
        Me.CreateControlList()
    End Sub

    ''' <summary>
    ''' The driver's staff code lives in the label's Tag, and the label text is derived from it.
    ''' Null or empty shows a red prompt; otherwise the name is looked up from the cache, giving
    ''' "Sei Mei".
    ''' </summary>
    Private Property 表示運転手職員コード As String
        Get
            Return TryCast(Me.クライアントForm.lbl運転手.Tag, String)
        End Get
        Set(ByVal value As String)
            With Me.クライアントForm
                .lbl運転手.Tag = value
                If String.IsNullOrEmpty(value) Then
                    .lbl運転手.Text = "（職員情報リストから指定してください）"
                    .lbl運転手.ForeColor = Color.Red
                Else
                    Dim 職員情報 As cデータ_ログイン = mCashManager.Get職員情報(value)
                    .lbl運転手.Text = String.Format("{0} {1}", 職員情報.Sei, 職員情報.Mei)
                    .lbl運転手.ForeColor = SystemColors.WindowText
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' Companion codes are kept in the label's Tag. The getter turns a Nothing Tag into an empty
    ''' array, so callers such as ValidateInput can read Length without a null check.
    ''' </summary>
    Private Property 表示同行者職員コードArray As String()
        Get
            With Me.クライアントForm
                If .lbl同行者.Tag Is Nothing Then
                    .lbl同行者.Tag = New String() {}
                End If
                Return .lbl同行者.Tag
            End With
        End Get
        Set(ByVal value As String())
            With Me.クライアントForm
                .lbl同行者.Tag = value
                If value Is Nothing OrElse value.Length = 0 Then
                    .lbl同行者.Text = "（ここをクリックします）"
                    .lbl同行者.ForeColor = Color.Red
                Else
                    Dim 職員名List As New List(Of String)
                    For Each 職員コード As String In value
                        Dim 職員情報 As cデータ_ログイン = mCashManager.Get職員情報(職員コード)
                        職員名List.Add(String.Format("{0} {1}", 職員情報.Sei, 職員情報.Mei))
                    Next
                    .lbl同行者.Text = String.Join(", ", 職員名List.ToArray())
                    .lbl同行者.ForeColor = SystemColors.WindowText
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' A new record is seeded from the reservation (type, user, room). An existing one is loaded by
    ''' its integer key through a WHERE clause.
    ''' </summary>
    Private Sub LoadData(ByVal 送迎キー As Integer)
        送迎情報 = New cデータ_送迎情報

        If IsNew Then
            送迎情報.送迎区分 = 送迎加算タイプ
            送迎情報.FK_利用者 = 予約情報.FK_利用者
            送迎情報.FK_部屋コード = 予約情報.FK_部屋コード
        Else
            Dim SQL_where As String = String.Format("[PK_送迎] = {0}", 送迎キー)
            送迎情報.LoadData("", SQL_where, "")
        End If
    End Sub

    Private Sub AddHandlers()
        AddHandler Me.クライアントForm.Load, AddressOf クライアントForm_Load
        AddHandler Me.クライアントForm.FormClosed, AddressOf クライアントForm_FormClosed

        AddHandler Me.クライアントForm.lbl運転手.Click, AddressOf lbl運転手_Click
        AddHandler Me.クライアントForm.btnクリア運転手.Click, AddressOf btnクリア運転手_Click
        AddHandler Me.クライアントForm.lbl同行者.Click, AddressOf lbl同行者_Click
        AddHandler Me.クライアントForm.btnクリア同行者.Click, AddressOf btnクリア同行者_Click

        AddHandler Me.クライアントForm.btn削除.Click, AddressOf btn削除_Click
        AddHandler Me.クライアントForm.btn保存.Click, AddressOf btn保存_Click
        AddHandler Me.クライアントForm.btnCancel.Click, AddressOf btnCancel_Click
    End Sub

    Private Sub クライアントForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        Me.InitializeControls()
        Me.FillControls()

        ' Runs after the controls are filled, so the staff list opens filtered to the driver job
        ' type.
        m職員リスト.Select職種(職員リスト既定職種FieldName, True)
    End Sub

    ''' <summary>
    ''' Hides the staff list and clears its job filter, then restores the slots saved in the
    ''' constructor and brings the main frame forward.
    ''' </summary>
    Private Sub クライアントForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        m職員リスト.Show職員リスト(False)
        m職員リスト.Select職種("", False)

        Run.SaveクライアントForm = Me.SaveクライアントForm
        Run.SaveクライアントClass = Me.SaveクライアントClass
        Run.Closed利用者一覧リスト付き_ダイアログ()
        Run.メインフレームForm.BringToFront()
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        m職員リスト.UnSelectSyokuinList()
    End Sub

    Public Overrides Function Getフォーム_クライアント() As Form
        Return Me.クライアントForm
    End Function

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' Tells the base screen to show the staff information list beside this dialog.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.職員情報リスト
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Every staff-list pick becomes the driver. Companions are chosen only through the companion
    ''' dialog.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)

        表示運転手職員コード = PK_Key
    End Sub

    ''' <summary>
    ''' Resets both labels to their prompts. Deletion is enabled only for an already stored record.
    ''' The vehicle combo box is then bound.
    ''' </summary>
    Private Sub InitializeControls()
        表示運転手職員コード = Nothing
        表示同行者職員コードArray = Nothing

        Dim b As Boolean
        If Me.IsNew Then
            b = False
        Else
            b = True
        End If
        Me.クライアントForm.btn削除.Enabled = b

        Dim 送迎車Records As List(Of cデータ_登録_送迎車) = cデータ_基本.MakeリストOf基本データ(Of cデータ_登録_送迎車)("M_登録情報_送迎車", Nothing, "表示順", "")
        ' The first entry (Integer.MinValue, "") stands for "no vehicle". This matches
        ' ValidateInput, which stores Integer.MinValue when nothing is selected, and a record
        ' holding MinValue reselects this blank entry.
        Dim 送迎車KeyValuePairBindingList As New BindingList(Of KeyValuePair(Of Integer, String))
        送迎車KeyValuePairBindingList.Add(New KeyValuePair(Of Integer, String)(Integer.MinValue, ""))
        For Each row As cデータ_登録_送迎車 In 送迎車Records
            送迎車KeyValuePairBindingList.Add(New KeyValuePair(Of Integer, String)(row.PK_送迎車, row.送迎車名))
        Next

        With Me.クライアントForm
            .cbo送迎車.DataSource = 送迎車KeyValuePairBindingList
            .cbo送迎車.ValueMember = "Key"
            .cbo送迎車.DisplayMember = "Value"
        End With
    End Sub

    Private Sub FillControls()
        ' A stored CSV such as "A01,B02" becomes {"A01","B02"}. Null or empty becomes an empty
        ' array, showing the red prompt.
        If String.IsNullOrEmpty(Me.送迎情報.同行者職員コードCSV) Then
            Me.表示同行者職員コードArray = New String() {}
        Else
            Me.表示同行者職員コードArray = Me.送迎情報.同行者職員コードCSV.Split(","c)
        End If

        Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(Me.予約情報.FK_利用者)
        With Me.クライアントForm
            ' Pickup headers use the reservation's start date and time. Any other type uses the
            ' end date and time.
            If Me.送迎加算タイプ = FCLib.en.送迎加算_タイプ.Mukae Then
                .lblヘッダ.Text = String.Format("{0}　{1}・迎　{2}", FCLib.fc.d日付関係.和暦YMD(Me.予約情報.開始日, False), fc_.Get入所Or入居(), Me.予約情報.開始時刻)
            Else
                .lblヘッダ.Text = String.Format("{0}　{1}・送　{2}", FCLib.fc.d日付関係.和暦YMD(Me.予約情報.終了日, False), fc_.Get退所Or退居(), Me.予約情報.終了時刻)
            End If
            .lbl利用者名.Text = String.Format("{0} {1}", 利用者.Sei, 利用者.Mei)

            ' Set after InitializeControls has bound the data source, so the stored key can match
            ' an entry.
            .cbo送迎車.SelectedValue = Me.送迎情報.FK_送迎車
            表示運転手職員コード = Me.送迎情報.運転手職員コード

            .txtメモ.Text = Me.送迎情報.送迎時メモ
        End With
    End Sub

    ''' <summary>
    ''' Copies the control values back into the record and always returns True. An empty companion
    ''' list is stored as Nothing, which FillControls reads back as an empty array.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        With Me.クライアントForm
            If .cbo送迎車.SelectedValue Is Nothing Then
                Me.送迎情報.FK_送迎車 = Integer.MinValue
            Else
                Me.送迎情報.FK_送迎車 = .cbo送迎車.SelectedValue
            End If
            Me.送迎情報.運転手職員コード = Me.表示運転手職員コード
            If Me.表示同行者職員コードArray.Length = 0 Then
                Me.送迎情報.同行者職員コードCSV = Nothing
            Else
                Me.送迎情報.同行者職員コードCSV = String.Join(",", Me.表示同行者職員コードArray)
            End If

            Me.送迎情報.送迎時メモ = .txtメモ.Text
        End With

        Return True
    End Function

    Private Sub DeleteData()
        ' A new record has no stored row yet, so there is nothing to delete or unlink.
        If Me.IsNew Then Return

        '送迎情報を削除する
        Me.送迎情報.DeleteData("", "")

        '予約情報を更新する
        If Me.送迎加算タイプ = FCLib.en.送迎加算_タイプ.Mukae Then
            ' 0 is the same "no record" key the constructor treats as new. For a type other than
            ' Mukae or Okuri, no link is changed, but the reservation is still saved.
            Me.予約情報.FK_送迎_入所 = 0
        ElseIf Me.送迎加算タイプ = FCLib.en.送迎加算_タイプ.Okuri Then
            Me.予約情報.FK_送迎_退所 = 0
        End If
        Me.予約情報.SaveData(False, "", "")
    End Sub

    Private Sub SaveData()
        If Me.IsNew Then
            ' The new key is the current maximum plus one; for example, max 41 gives 42. When no
            ' row is returned, GetMaxPK gives 0, so the first key is 1.
            Me.送迎情報.PK_送迎 = Me.GetMaxPK() + 1 '新規追加なので
        End If
        Me.送迎情報.SaveData(Me.IsNew, "", "")

        '予約情報を更新する
        If Me.送迎加算タイプ = FCLib.en.送迎加算_タイプ.Mukae Then
            ' Runs after the transport row is saved, so the reservation links to the key just
            ' assigned.
            Me.予約情報.FK_送迎_入所 = Me.送迎情報.PK_送迎
        ElseIf Me.送迎加算タイプ = FCLib.en.送迎加算_タイプ.Okuri Then
            Me.予約情報.FK_送迎_退所 = Me.送迎情報.PK_送迎
        End If
        Me.予約情報.SaveData(False, "", "")
    End Sub

    Private Function GetMaxPK() As Integer
        ' Reads the highest existing key through the shared sequence ADO object. A null maximum is
        ' mapped to an integer by Null2Int.
        Dim SQL As String = String.Format("Select Max([PK_送迎]) as [最大Key] From [{0}]", "T_施設利用管理_送迎情報")
        With FCLib.fc.AdoObj_Seq
            .GetRs(SQL)
            If Not .EOF Then
                Return FCLib.mAdo.Null2Int(.GetInt("最大Key"))
            Else
                Return 0
            End If
        End With
    End Function

#Region "person"
    Private Sub lbl運転手_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    '削除
    Private Sub btnクリア運転手_Click(ByVal sender As Object, ByVal e As EventArgs)
        表示運転手職員コード = Nothing
        m職員リスト.UnSelectSyokuinList()
    End Sub

    '削除
    Private Sub btnクリア同行者_Click(ByVal sender As Object, ByVal e As EventArgs)
        表示同行者職員コードArray = New String() {}
    End Sub

    Private Sub lbl同行者_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Opens the companion dialog with the current codes. The result comes back only through
        ' the Closed handler.
        Dim dlg As New c施設利用管理_送迎情報_同行者(表示同行者職員コードArray)
        AddHandler dlg.Closed, AddressOf c施設利用管理送迎情報同行者Closed
        Run.Show利用者一覧リスト付き_ダイアログ(dlg, False, False)
    End Sub

    Private Sub c施設利用管理送迎情報同行者Closed(ByVal sender As Object, ByVal e As c施設利用管理_送迎情報_同行者.ClosedEventArgs)
        Run.メインフレームForm.Enabled = False '職員リストをブロックするためのおまじない
        ' The dialog's FormClosed has already hidden the staff list, because the dialog closes
        ' before raising Closed. The list is therefore re-filtered to the driver job type and
        ' shown on top again.
        Me.表示同行者職員コードArray = e.職員コードArray
        m職員リスト.Select職種(職員リスト既定職種FieldName, True)  'ここで開く
        Run.職員リストForm.TopMost = True
        m職員リスト.Show職員リスト(True)
    End Sub

#End Region

    Private Sub btn削除_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Answering No cancels; any other answer proceeds.
        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return
        End If
        ' Called before deleting so the record holds the current form values when it and the
        ' reservation are written.
        If Me.ValidateInput() = False Then
            Return
        End If

        Me.DeleteData()

        ' Closing first runs FormClosed, which restores the Run slots before listeners of
        ' ClosedAfterChange react.
        Me.クライアントForm.Close()
        RaiseEvent ClosedAfterChange(Me, EventArgs.Empty)
    End Sub

    Private Sub btn保存_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Me.ValidateInput() = False Then
            Return
        End If

        Me.SaveData()

        Me.クライアントForm.Close()
        RaiseEvent ClosedAfterChange(Me, EventArgs.Empty)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Closes without raising ClosedAfterChange, so listeners are told only about saves and
        ' deletes.
        Me.クライアントForm.Close()
    End Sub

End Class


''' <summary>
''' Edits a list of companion staff, showing codes as "Sei Mei" entries. On close, it reports the
''' codes in list order through Closed.
''' </summary>
Public Class c施設利用管理_送迎情報_同行者
    Inherits c画面_基本

    Event Closed As EventHandler(Of ClosedEventArgs)

    Private WithEvents クライアントForm As d施設利用管理_送迎情報_同行者
    Private Const 職員リスト既定職種FieldName As String = "介護員"

    ''' <summary>
    ''' Takes over the global client-form slot as the parent does. It fills the list before wiring
    ''' the button handlers.
    ''' </summary>
    Public Sub New(ByVal 同行者職員コードArray As String())
        クライアントForm = New d施設利用管理_送迎情報_同行者
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = Me.クライアントForm
        Me.FillControls(同行者職員コードArray)
        Me.AddHandlers()
        Me.CreateControlList()
    End Sub

    ''' <summary>
    ''' Returns the BindingList that FillControls bound to the list box, so edits to it update the
    ''' display.
    ''' </summary>
    Private Function Get職員List() As BindingList(Of KeyValuePair(Of String, String))
        Return Me.クライアントForm.lst同行者.DataSource
    End Function

    Private Sub AddHandlers()
        AddHandler Me.クライアントForm.Load, AddressOf クライアントForm_Load
        AddHandler Me.クライアントForm.FormClosed, AddressOf クライアントForm_FormClosed

        AddHandler Me.クライアントForm.btn削除.Click, AddressOf btn削除_Click
        AddHandler Me.クライアントForm.btn全削除.Click, AddressOf btn全削除_Click
        AddHandler Me.クライアントForm.btnClose.Click, AddressOf btnClose_Click
    End Sub

    Private Sub クライアントForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        m職員リスト.Select職種(職員リスト既定職種FieldName, True)
    End Sub

    Private Sub クライアントForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        m職員リスト.Show職員リスト(False)
        Run.Closed利用者一覧リスト付き_ダイアログ()
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        m職員リスト.UnSelectSyokuinList()
    End Sub

    Public Overrides Function Getフォーム_クライアント() As Form
        Return Me.クライアントForm
    End Function

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.職員情報リスト
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Adds the picked staff member unless the cache has no entry or the list already holds it.
    ''' KeyValuePair compares by key and value, so a repeat pick of the same person is ignored. The
    ''' new entry is then selected.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)

        Dim 職員一覧 As BindingList(Of KeyValuePair(Of String, String)) = Me.Get職員List
        Dim 職員情報 As cデータ_ログイン = mCashManager.Get職員情報(PK_Key)
        If 職員情報 Is Nothing Then
            Return
        End If
        Dim KeyValuePairObj As New KeyValuePair(Of String, String)(職員情報.SyokuinCode, String.Format("{0} {1}", 職員情報.Sei, 職員情報.Mei))
        If 職員一覧.Contains(KeyValuePairObj) Then
            Return
        End If

        職員一覧.Add(KeyValuePairObj)

        Me.クライアントForm.lst同行者.SelectedItem = KeyValuePairObj
    End Sub

    ''' <summary>
    ''' The handler is called once by hand with Reset, so the "no item" label shows for the
    ''' still-empty list. It is attached before the adds, so each add updates that label.
    ''' </summary>
    Private Sub FillControls(ByVal 同行者職員コードArray As String())
        Dim 同行者List As New BindingList(Of KeyValuePair(Of String, String))
        同行者List_ListChanged(同行者List, New ListChangedEventArgs(System.ComponentModel.ListChangedType.Reset, -1))
        AddHandler 同行者List.ListChanged, AddressOf 同行者List_ListChanged

        For Each 職員コード As String In 同行者職員コードArray
            Dim 職員情報 As cデータ_ログイン = mCashManager.Get職員情報(職員コード)
            Dim KeyValuePairObj As New KeyValuePair(Of String, String)(職員情報.SyokuinCode, String.Format("{0} {1}", 職員情報.Sei, 職員情報.Mei))
            同行者List.Add(KeyValuePairObj)
        Next

        With Me.クライアントForm.lst同行者
            .DataSource = 同行者List
            .ValueMember = "Key"
            .DisplayMember = "Value"
        End With
    End Sub

    Private Function ValidateInput() As Boolean
        Return True
    End Function

    Private Sub btn削除_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim selectedObj As Object = Me.クライアントForm.lst同行者.SelectedItem
        If selectedObj Is Nothing Then
            Return
        End If
        ' SelectedItem is unboxed to the pair. Remove then finds the matching entry by value
        ' equality.
        Dim objKeyValuePair As KeyValuePair(Of String, String) = selectedObj
        Dim 職員一覧 As BindingList(Of KeyValuePair(Of String, String)) = Me.Get職員List
        職員一覧.Remove(objKeyValuePair)
        m職員リスト.UnSelectSyokuinList()
    End Sub

    Private Sub btn全削除_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim 職員一覧 As BindingList(Of KeyValuePair(Of String, String)) = Me.Get職員List
        職員一覧.Clear()
        m職員リスト.UnSelectSyokuinList()
    End Sub

    Private Sub 同行者List_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
        ' The "no item" label is visible exactly when the list has zero entries.
        Me.クライアントForm.lblNoItem.Visible = DirectCast(sender, IList).Count = 0
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim 職員一覧 As BindingList(Of KeyValuePair(Of String, String)) = Me.Get職員List

        ' The upper bound is Count - 1, so an empty list yields a zero-length array and the parent
        ' shows its red prompt.
        Dim 職員コードArray(職員一覧.Count - 1) As String
        For i As Integer = 0 To 職員一覧.Count - 1
            職員コードArray(i) = 職員一覧(i).Key
        Next

        ' Closing before raising Closed means the parent's handler runs after this form has hidden
        ' the staff list, so that handler can reopen it.
        Me.クライアントForm.Close()
        RaiseEvent Closed(Me, New ClosedEventArgs With {.職員コードArray = 職員コードArray})
    End Sub

    ''' <summary>
    ''' Carries the chosen staff codes back to the parent dialog.
    ''' </summary>
    Class ClosedEventArgs
        Inherits EventArgs

        Property 職員コードArray As String()
    End Class
End Class
