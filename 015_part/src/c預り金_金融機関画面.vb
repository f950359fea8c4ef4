' Lists the selected resident's bank accounts and loads a picked one into the form's controls
' through mData. The constructor creates the form, builds mData over the control list and table,
' and hooks the list's selection event. クライアントForm_Myプログラム開始 rebuilds the list and then reselects
' the row whose PK matches m預り金_共通情報.Selected金融機関Key. That key is the state shared by selection,
' save, delete and the category list. Saving and deleting both rerun the start routine, so the
' list is read again from the table.
Imports FCLib

''' <summary>
''' 預り金 金融機関: the selected resident's bank accounts (M_施設利用管理_預り金_金融機関情報, at most five) listed in
''' lst金融機関 by the columns of 預り金_金融機関リストCol; a row picked there is edited in the form's tagged controls,
''' and the tagged buttons add, save and delete.
''' </summary>
Public Class c預り金_金融機関画面
    Inherits c画面_基本_利用者リストあり

    Private WithEvents クライアントForm As f預り金_金融機関画面
    Private mData As cデータ_預り金_金融機関画面
    ''' <summary>
    ''' Starts as an empty array, not Nothing, so it can be enumerated before the first list is
    ''' built.
    ''' </summary>
    Private mViewList() As cデータ_預り金_金融機関画面 = {}

    Public Sub New()
        クライアントForm = New f預り金_金融機関画面
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_預り金_金融機関画面(CreateControlList(), TBL_AZUKARI_KINYU)
        AddHandler クライアントForm.lst金融機関.SelectedIndexChanged, AddressOf lst金融機関_SelectedIndexChanged
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        InvokeClearData()
        InvokeMakeList()
        初期状態_コントロール全有効化(mFirstCare_共通情報.Selected利用者Key <> "")
        SetForm新規ボタン(mFirstCare_共通情報.Selected利用者Key <> "")
        ' The account last picked (m預り金_共通情報.Selected金融機関Key) is shown again.
        With クライアントForm.lst金融機関
            For Each item As ListViewItem In .Items
                ' The PK column holds CStr of the key, so CInt reads it back. A key of 0, as set
                ' after a delete or a category click, selects no row unless an account has PK 0.
                If CInt(item.SubItems(預り金_金融機関リストCol.PK_金融機関).Text) = m預り金_共通情報.Selected金融機関Key Then item.Selected = True
            Next
        End With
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

    Public Overrides Sub bcInitCombo(ByVal combo As ComboBox)
        If combo Is クライアントForm.cmb預金種類 Then
            combo.Items.Clear()
            ' The empty first entry lets the type be left blank. Each entry uses the same text for
            ' display and value.
            For Each s As String In {"", "普通", "当座"}
                combo.Items.Add(New cComboData(s, s))
            Next
        End If
    End Sub

    ''' <summary>The resident's accounts, one row each, in the order of their PK_金融機関.</summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Quotes in the resident key are doubled, so O'Neil is sent as 'O''Neil'.
        mViewList = cデータ_基本.MakeList(Of cデータ_預り金_金融機関画面)(TBL_AZUKARI_KINYU, String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[PK_金融機関]")
        With クライアントForm.lst金融機関
            .Items.Clear()
            For Each d In mViewList
                ' The subitem order must follow 預り金_金融機関リストCol, because the PK_金融機関 and 更新キー
                ' columns are read back by those indexes.
                .Items.Add(New ListViewItem({d.更新キー, CStr(d.PK_金融機関), d.銀行コード, d.銀行名, d.支店コード, d.支店名, d.預金種類, d.口座番号, d.口座名義, d.備考}))
            Next
        End With
        setListViewTooltip(クライアントForm.lst金融機関)
    End Sub

    Private Sub lst金融機関_SelectedIndexChanged(sender As Object, e As EventArgs)
        With クライアントForm.lst金融機関
            ' The event also fires when the selection is cleared, and then there is nothing to
            ' load.
            If .SelectedItems.Count = 0 Then Exit Sub
            Dim isCancel As Boolean
            カテゴリ別共通リスト_Clicking(isCancel)
            If isCancel Then Exit Sub
            Dim item = .SelectedItems(0)
            mData.LoadData("", String.Format("[更新キー] = '{0}'", Replace(item.SubItems(預り金_金融機関リストCol.更新キー).Text, "'", "''")), "")
            m預り金_共通情報.Selected金融機関Key = mData.PK_金融機関
            InvokeData2Screen()
        End With
    End Sub

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        InvokeSaveData = MyBase.InvokeSaveData(isNew)
        ' The key is taken from mData only after a successful save, so a new account's PK is the
        ' one reselected when the list is rebuilt.
        If InvokeSaveData Then m預り金_共通情報.Selected金融機関Key = mData.PK_金融機関
    End Function
    Public Overrides Sub bc保存成功()
        クライアントForm_Myプログラム開始()
    End Sub
    Public Overrides Function InvokeDeleteData() As Boolean
        InvokeDeleteData = MyBase.InvokeDeleteData()
        If InvokeDeleteData Then
            ' Resetting the key to 0 means the rebuilt list selects no row, because the deleted
            ' account is gone.
            m預り金_共通情報.Selected金融機関Key = 0
            クライアントForm_Myプログラム開始()
        End If
    End Function

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        m預り金_共通情報.Selected金融機関Key = 0
        クライアントForm_Myプログラム開始()
    End Sub
End Class
