' Controls the screen for ward entries linked to a server, handing list loading, selection, saving
' and deleting to the form's ucViNurse病棟 user control. The constructor builds the form, turns the
' control's children into an item list, and registers the form with Run. The first open from the
' menu loads the list. Each button handler checks the save-or-new permission first and shows a
' message if it is denied.
Imports FCLib.fc
Imports FCLib

''' -------------------------------------------------------------------------------------------------------------------------
'''  クラス名:   c登録_ViNurseサーバ病棟
''' --------------------------------------------------------------------------------------------------------------------------
Partial Public Class c登録_ViNurseサーバ病棟
    Inherits c画面_基本

    Private WithEvents クライアントForm As f登録_ViNurseサーバ病棟

    ''' <summary>
    ''' Order of setup: the form is created and sized, the user control is initialized with the list
    ''' from CreateControlList, then the form and a load-completed flag are handed to Run.
    ''' </summary>
    Friend Sub New()
        クライアントForm = New f登録_ViNurseサーバ病棟
        Me.InitializeFormSizeLocation(クライアントForm)

        With クライアントForm
            .ucViNurse病棟.InitializeData(Me.CreateControlList(.ucViNurse病棟))
        End With
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
    End Sub

    ''' <summary>
    ''' メニュー一覧からはじめてクリックされたときの処理
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        InvokeMakeList()
        Me.Notifyカテゴリ別共通リスト_Refresh()
        クライアントForm.Focus()
    End Sub

    ''' <summary>
    ''' このクラスが制御しているフォームを返します
    ''' Myデリゲートに設定した関数から呼ばれます
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' The controller holds no data record of its own; items are loaded and saved by ucViNurse病棟.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

    ''' <summary>
    ''' Returns False whatever isNew is; saving on this screen goes through ucViNurse病棟.SaveItem
    ''' from Click_保存ボタン.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Builds one entry per child control returned by mComSub.GetChildControlsList, using each
    ''' control's Tag text as the item name. The constructor passes this list to the user control's
    ''' InitializeData.
    ''' </summary>
    Private Function CreateControlList(ByVal parentControl As UserControl) As List(Of cItemData)
        Dim itemList As New List(Of cItemData)
        Dim tagItemName As String

        For Each ctrl As Control In mComSub.GetChildControlsList(parentControl, True)
            tagItemName = fc.s文字関係.Null2String(CStr(ctrl.Tag))
            AddControl_List(ctrl, tagItemName, itemList)
        Next

        Return itemList
    End Function

    ''' <summary>
    ''' All filter and order arguments are ignored; the user control reloads its list with a Nothing
    ''' argument.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        クライアントForm.ucViNurse病棟.LoadList(Nothing)
    End Sub
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
    End Sub
    Public Overrides Function InvokeScreen2Data() As Boolean

        If Not MyBase.InvokeScreen2Data() Then Return False
        Return True
    End Function

    Public Overrides Sub Event_値変更(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' New, save and delete all use the same save-or-new permission check.
    ''' </summary>
    Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not PropRes_.Is権限_保存または新規_可否確認() Then
            MsgBox("現在のログインユーザーでは、新規作成の権限がありません。")
            Exit Sub
        End If

        ' sender must be a Button, or CType throws. The selection is cleared only when the sender
        ' is the control's btn新規作成.
        Dim b As Button = CType(sender, Button)
        With クライアントForm.ucViNurse病棟
            If b Is .btn新規作成 Then .SelectItem(Nothing)
        End With
    End Sub

    '-------------------------------------------------------------------------
    '   クリック：　保存ボタン
    '-------------------------------------------------------------------------
    Public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not PropRes_.Is権限_保存または新規_可否確認() Then
            MsgBox("現在のログインユーザーでは、保存の権限がありません。")
            Exit Sub
        End If

        With クライアントForm.ucViNurse病棟
            ' Saves only when the user control reports unsaved changes; otherwise the click does
            ' nothing.
            If .IsUpdate Then .SaveItem()
        End With
    End Sub

    '-------------------------------------------------------------------------
    '   クリック：　削除ボタン
    '-------------------------------------------------------------------------
    Public Overrides Sub Click_削除ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not PropRes_.Is権限_保存または新規_可否確認() Then
            MsgBox("現在のログインユーザーでは、削除の権限がありません。")
            Exit Sub
        End If
        Dim b As Button = CType(sender, Button)
        With クライアントForm.ucViNurse病棟
            ' Deletes only when the sender is the control's btn削除.
            If b Is .btn削除 Then .DeleteItem()
        End With
    End Sub

    ''' <summary>
    ''' Copies the user control's unsaved-change state into this screen's IsUpdate before the base
    ''' handler runs, so it is in place when that handler runs. IsUpdate is only ever set to True
    ''' here, never cleared.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        With クライアントForm.ucViNurse病棟
            If .IsUpdate Then IsUpdate = True
        End With
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
    End Sub
End Class
