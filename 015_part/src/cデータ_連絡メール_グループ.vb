' Handles contact-mail groups, where each table row links one staff member to one group name.
' Get連絡メール_グループ_リスト folds active rows into one cリスト_連絡メール_グループ per group name, and
' MakeメールグループCombo shows those groups in a combo box. メール_グループ送信 writes one mail row per eligible
' member through cデータ_連絡メール. It copies its arguments into shared fields, runs dbSendMailProc
' either directly on the given cAdo or through LockありのDB更新, and clears the group afterwards.
Imports System.Reflection
Imports FCLib.fc
Imports FCLib.DateJp
Imports FCLib

Public Class cデータ_連絡メール_グループ : Inherits cデータ_基本

#Region " 自クラス固有の データメンバー "
    Public 有効フラグ As Boolean
    Public グループ名 As String
    Public グループ名_カナ As String
    Public 職員コード As String
    Public 職員名 As String
    Public コメント As String
    Private m職員リスト As List(Of String)
    Public Property 職員リスト As List(Of String)
        Get
            Return Me.m職員リスト
        End Get
        Set(ByVal value As List(Of String))
            Me.m職員リスト = value
        End Set
    End Property

    ''' <summary>
    ''' These shared fields carry the send arguments into dbSendMailProc, whose only parameter is
    ''' the cAdo handed to it, for example by LockありのDB更新.
    ''' </summary>
    Private Shared mグループ As cリスト_連絡メール_グループ
    Private Shared m送信者ID As String
    Private Shared m送信日時 As Date
    Private Shared mタイトル As String
    Private Shared mメール内容 As String

#End Region
    Sub New()
        ' Chains to the two-argument constructor, so an instance built this way passes all six
        ' column names to ModifyList: three there and three here.
        MyClass.New(Nothing, "T_日常業務_簡易メールグループ")
        ModifyList(NameOf(有効フラグ))
        ModifyList(NameOf(グループ名))
        ModifyList(NameOf(コメント))
    End Sub
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList(NameOf(グループ名_カナ))
        ModifyList(NameOf(職員コード))
        ModifyList(NameOf(職員名))
    End Sub
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ' このクラスのデータメンバーの数だけ必要
    Private Shared mPublicFieldList As FieldInfo() = {}
    Public Shared ReadOnly Property MyPublicFieldList() As FieldInfo()
        Get
            ' このクラスのデータメンバーの数だけ必要
            If UBound(mPublicFieldList) < 0 Then mPublicFieldList = New cデータ_連絡メール_グループ().GetType.GetFields()
            Return mPublicFieldList
        End Get
    End Property

    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim isLoaded As Boolean
        isLoaded = adoObj.Load_1レコード(Me, MyPublicFieldList)

        ' The staff name is not read from the row; after a successful load it is looked up by
        ' 職員コード.
        If isLoaded Then
            Dim _職員 As cデータ_ログイン = mCashManager.Get職員情報(職員コード)
            職員名 = _職員.氏名
        End If

        Return isLoaded
    End Function


#Region " Item操作 "

#Region " 一般処理 "
    Public Overridable Sub Clone(ByVal iOrgデータ As cデータ_連絡メール_グループ)
        Dim fi As FieldInfo
        For Each fi In MyPublicFieldList
            ' Public フィールのみ
            fi.SetValue(Me, fi.GetValue(iOrgデータ))
        Next fi
        ' 更新キー is copied on its own; 職員リスト is not copied, since only public fields are walked.
        Me.更新キー = iOrgデータ.更新キー
    End Sub

    Public Function Key() As String
        ' Joins group name and staff code: group 総務 with code 001 gives 総務_001.
        Return グループ名 & "_" & 職員コード
    End Function


#End Region

#End Region
#Region " Static 一般処理 "
    Public Shared Function Get連絡メール_グループ_リスト(Optional ByVal adoObj As cAdo = Nothing) As List(Of cリスト_連絡メール_グループ)
        Dim rtn As New List(Of cリスト_連絡メール_グループ)

        ' Rows come sorted by グループ名, and inactive rows are skipped before grouping.
        For Each wAdo As cAdo In New SelectAll("T_日常業務_簡易メールグループ", "", "[グループ名]", adoObj)
            Dim _e As New cデータ_連絡メール_グループ
            _e.LoadData_Ado(wAdo)
            If Not _e.有効フラグ Then Continue For

            Dim isExist As Boolean = False
            ' A linear search merges rows by group name. For example, rows (総務,001), (総務,002) and
            ' (経理,003) give two entries, with 総務 holding codes 001 and 002. A later row's コメント
            ' overwrites the earlier one, and the code and name lists grow in step so their
            ' indexes stay aligned.
            For Each i As cリスト_連絡メール_グループ In rtn
                If i.グループ名 = _e.グループ名 Then
                    i.コメント = _e.コメント
                    i.職員コード_リスト.Add(_e.職員コード)
                    i.職員氏名_リスト.Add(_e.職員名)
                    isExist = True
                    Exit For
                End If
            Next
            If Not isExist Then
                Dim e As New cリスト_連絡メール_グループ
                e.グループ名 = _e.グループ名
                e.グループ名_カナ = _e.グループ名_カナ
                e.コメント = _e.コメント
                e.職員コード_リスト = New List(Of String)
                e.職員コード_リスト.Add(_e.職員コード)
                e.職員氏名_リスト = New List(Of String)
                e.職員氏名_リスト.Add(_e.職員名)

                rtn.Add(e)
            End If
        Next
        Return rtn
    End Function

    Public Shared Sub MakeメールグループCombo(ByVal Combo As ComboBox, ByVal iGroupList As List(Of cリスト_連絡メール_グループ) _
                                    , ByVal iSelectedGroup As String, Optional ByVal is先頭に空行あり As Boolean = False)
        Dim _selectedComboData As cComboData = Nothing
        With Combo.Items
            .Clear()
            ' An optional blank first row has empty text and an empty value.
            If is先頭に空行あり Then .Add(New cComboData("", ""))

            For Each e As cリスト_連絡メール_グループ In iGroupList
                Dim _comboData As New cComboData(e.グループ名, e.グループ名)
                ' If several entries share the selected name, the last one added is selected.
                If e.グループ名 = iSelectedGroup Then
                    _selectedComboData = _comboData
                End If
                .Add(_comboData)
            Next
        End With
        ' With no match, the blank row is selected when present; otherwise no item is selected
        ' after the clear.
        If Not _selectedComboData Is Nothing Then
            Combo.SelectedItem = _selectedComboData
        ElseIf is先頭に空行あり Then
            Combo.SelectedIndex = 0
        End If
    End Sub

    Public Class cリスト_連絡メール_グループ
        Public グループ名 As String
        Public グループ名_カナ As String
        Public コメント As String
        Public 職員コード_リスト As List(Of String)
        Public 職員氏名_リスト As List(Of String)
    End Class


    Public Shared Sub メール_グループ送信(ByVal adoObj As cAdo _
            , ByVal iグループ As cリスト_連絡メール_グループ, ByVal i送信者ID As String, ByVal i送信日時 As Date, ByVal iタイトル As String, ByVal iメール内容 As String)


        mグループ = iグループ
        m送信者ID = i送信者ID
        m送信日時 = i送信日時
        mタイトル = iタイトル
        mメール内容 = iメール内容
        ' With no cAdo given, the work runs under LockありのDB更新 on fc.AdoObj_Upd; otherwise it runs
        ' directly on the caller's object.
        If adoObj Is Nothing Then
            fc.AdoObj_Upd.LockありのDB更新(AddressOf dbSendMailProc)
        Else
            dbSendMailProc(adoObj)
        End If
        mグループ = Nothing
    End Sub

    Private Shared Function dbSendMailProc(ByVal adoObj As cAdo) As Boolean
        With adoObj
            ' Opens an updatable recordset on rows with a null key, and SaveData_Ado appends the
            ' new rows to it.
            .GetRs_Update("T_日常業務_簡易メール情報", "[更新キー] Is Null")
            Dim i As Integer
            For i = 0 To mグループ.職員コード_リスト.Count - 1
                If m送信者ID = mグループ.職員コード_リスト(i) Then
                    '送信者と受信者が同じ場合
                    '　スルー →　送信済みにもいれないこととする.
                    Continue For
                End If

                Dim _職員 As cデータ_ログイン = mCashManager.Get職員情報(mグループ.職員コード_リスト(i))
                ' Members whose staff record reports IsYuko as false get no mail.
                If Not _職員.IsYuko Then
                    '　送信不能
                    Continue For
                End If
                Dim wData As New cデータ_連絡メール
                With wData
                    .送信者ID = m送信者ID
                    ' Every row of one send gets the same sender ID and send time; the send box
                    ' later finds all recipients of a mail by these two values.
                    .送信日時 = m送信日時
                    _職員 = mCashManager.Get職員情報(m送信者ID)
                    .送信者名 = _職員.氏名
                    .受信者ID = mグループ.職員コード_リスト(i)
                    ' The recipient name comes from the name list at the same index as the code,
                    ' so it relies on the two lists being aligned.
                    .受信者名 = mグループ.職員氏名_リスト(i)
                    .グループ名 = mグループ.グループ名
                    .タイトル = mタイトル
                    .内容 = mメール内容
                    .表示色 = "黒"
                    ' Saved as new, so each recipient row gets its own GUID key.
                    .SaveData_Ado(adoObj, True)
                End With
            Next
        End With
        Return True
    End Function

#End Region

End Class
