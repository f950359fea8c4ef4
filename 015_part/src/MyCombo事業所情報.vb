' Two combo boxes fill themselves from the shared cache `mCashManager`, one with service offices
' and one with staff logins. Call `_InitCombo` after setting the blank-row and service-type
' properties, because it reads them while rebuilding the list. For each record it keeps, it raises
' `_Myコンボ情報作成` and adds whatever `_ComboData` the handler leaves on the event args, so a handler
' must be attached. The selected-key setters can also add a record that `_InitCombo` filtered out,
' so a saved key can still be shown.
Imports FCLib
Imports FirstCareV7S.FCLib
Imports FirstCareV7S.施設版.mdl_引数
Imports FirstCareV7S.mdl_共通

Public Class MyCombo事業所情報
  Inherits ComboBox

  Public Event _Myコンボ初期化オプションセット(sender As Object, e As EventArgs_MyCombo各種)
  Public Event _Myコンボ情報作成(sender As Object, e As EventArgs_MyCombo各種)
  Private mIsリスト先頭に空行あり As Boolean = True
  Private m空行のキャプション As String = ""
  Private m指定サービス種類 As Integer = 0


  ''' <summary>
  ''' Clears the list and rebuilds it from the cache in cache order. Records with an empty key or an
  ''' empty valid flag are skipped. Nothing is added at all, not even the blank row, when
  ''' `mSyokuinJoho` is Nothing.
  ''' </summary>
  Public Sub _InitCombo()
    Me.Items.Clear()
    If mCashManager.mSyokuinJoho Is Nothing Then Exit Sub

    If Me._Isリスト先頭に空行あり = True Then
      Me.Items.Add(New FCLib.cComboData(Me._空行のキャプション, ""))
    End If

    For Each bJoho As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
      If bJoho Is Nothing Then Continue For
      If bJoho.PK_サービス事業者 = "" Then Continue For
      If bJoho.有効フラグ = "" Then Continue For
      ' A service type of 0 or less disables this filter.
      If Me._指定サービス種類 > 0 AndAlso bJoho.GetTantoService(Me._指定サービス種類) = False Then Continue For

      Dim aEventArgs As New EventArgs_MyCombo各種(bJoho, Me._指定サービス種類, True)

      RaiseEvent _Myコンボ情報作成(Me, aEventArgs)

      Me.Items.Add(aEventArgs._ComboData)
    Next
    ' A debug setting appends one fixed extra entry after all cache records.
    If PropIni.IsDebug_保険外サービス事業所名_入力あり Then Me.Items.Add(New FCLib.cComboData("(スケジュール作成時に事業所名を指定)", "000000000000_0"))
  End Sub
  Public Property _Isリスト先頭に空行あり As Boolean
    Get
      Return mIsリスト先頭に空行あり
    End Get
    Set(value As Boolean)
      mIsリスト先頭に空行あり = value
    End Set
  End Property
  Public Property _空行のキャプション As String
    Get
      Return m空行のキャプション
    End Get
    Set(value As String)
      m空行のキャプション = value
    End Set
  End Property
  Public Property _指定サービス種類 As Integer
    Get
      Return m指定サービス種類
    End Get
    Set(value As Integer)
      m指定サービス種類 = value
    End Set
  End Property

  ''' <summary>
  ''' The getter returns "" when nothing is selected, and returns the blank row's key when that row
  ''' is selected.
  ''' </summary>
  Public Property _Selected事業所Key As String
    Get
      If Me.SelectedItem Is Nothing Then Return ""
      Return CType(Me.SelectedItem, cComboData).内部キー
    End Get
    Set(value As String)
      Dim bOffset As Integer = 0

      Dim bBlankItem As FCLib.cComboData = Nothing
      ' Item 0 counts as the blank row only if its key is "", and the insert position below is
      ' moved past it.
      If Me.Items.Count > 0 AndAlso CType(Me.Items(0), cComboData).内部キー = "" Then
        bBlankItem = CType(Me.Items(0), cComboData)
        bOffset = 1
      End If

      ' An empty key selects the blank row. If no blank row exists, `bBlankItem` is Nothing and
      ' the selection is cleared.
      If value = "" Then
        Me.SelectedItem = bBlankItem
        Exit Property
      End If
      For Each bComboData As FCLib.cComboData In Me.Items
        If bComboData.内部キー = value Then
          Me.SelectedItem = bComboData
          Exit Property
        End If
      Next

      ' If the key is not in the list, it is looked up in the cache. A record with an empty key
      ' means it was not found, and the blank row is selected instead.
      Dim bJoho As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(value)
      If bJoho.PK_サービス事業者 = "" Then
        Me.SelectedItem = bBlankItem
        Exit Property
      End If

      Dim aEventArgs As New EventArgs_MyCombo各種(bJoho, Me._指定サービス種類, False)

      RaiseEvent _Myコンボ情報作成(Me, aEventArgs)

      ' For example, with items [blank, A, B] and an unlisted key C, the list becomes [blank, C,
      ' A, B] and index 1 is selected. Filters from `_InitCombo` are not applied here.
      Me.Items.Insert(bOffset, aEventArgs._ComboData)
      Me.SelectedIndex = bOffset
    End Set
  End Property

End Class

Public Class MyCombo職員情報
  Inherits ComboBox

  Public Event _Myコンボ初期化オプションセット(sender As Object, e As EventArgs_MyCombo各種)
  Public Event _Myコンボ情報作成(sender As Object, e As EventArgs_MyCombo各種)
  Private mIsリスト先頭に空行あり As Boolean = True
  Private m空行のキャプション As String = ""
  Private m指定サービス種類 As Integer = 0


  ''' <summary>
  ''' Works like the office combo, but the optional `comparison` sorts a copy of the cached staff
  ''' list first. Without it, cache order is kept. Staff with an empty code, an invalid flag, or no
  ''' entry for the chosen service type are skipped.
  ''' </summary>
  Public Sub _InitCombo(Optional ByVal comparison As Comparison(Of cデータ_ログイン) = Nothing)
    Me.Items.Clear()
    If mCashManager.mSyokuinJoho Is Nothing Then Exit Sub

    If Me._Isリスト先頭に空行あり = True Then
      Me.Items.Add(New FCLib.cComboData(Me._空行のキャプション, ""))
    End If

    ' The cache is copied into a new list, so sorting does not reorder the cached collection.
    Dim bList = New System.Collections.Generic.List(Of cデータ_ログイン)(CType(mCashManager.mSyokuinJoho, System.Collections.Generic.IEnumerable(Of cデータ_ログイン)))
    If comparison IsNot Nothing Then
      bList.Sort(comparison)
    End If

    For Each bJoho As cデータ_ログイン In bList
      If bJoho Is Nothing OrElse bJoho.SyokuinCode = "" Then
        Continue For
      End If

      If bJoho.IsYuko = False Then Continue For

      If Me._指定サービス種類 > 0 AndAlso bJoho.GetTantoService(Me._指定サービス種類) = "" Then
        Continue For
      End If

      Dim aEventArgs As New EventArgs_MyCombo各種(bJoho, True)
      RaiseEvent _Myコンボ情報作成(Me, aEventArgs)

      Me.Items.Add(aEventArgs._ComboData)
    Next

  End Sub
  Public Property _Isリスト先頭に空行あり As Boolean
    Get
      Return mIsリスト先頭に空行あり
    End Get
    Set(value As Boolean)
      mIsリスト先頭に空行あり = value
    End Set
  End Property
  Public Property _空行のキャプション As String
    Get
      Return m空行のキャプション
    End Get
    Set(value As String)
      m空行のキャプション = value
    End Set
  End Property
  Public Property _指定サービス種類 As Integer
    Get
      Return m指定サービス種類
    End Get
    Set(value As Integer)
      m指定サービス種類 = value
    End Set
  End Property

  Public Property _Selected職員Key As String
    Get
      If Me.SelectedItem Is Nothing Then Return ""
      Return CType(Me.SelectedItem, cComboData).内部キー
    End Get
    Set(value As String)
      Dim bOffset As Integer = 0

      Dim bBlankItem As FCLib.cComboData = Nothing
      If Me.Items.Count > 0 AndAlso CType(Me.Items(0), cComboData).内部キー = "" Then
        bBlankItem = CType(Me.Items(0), cComboData)
        bOffset = 1
      End If

      ' The key "admin", in any letter case, is treated like an empty key and selects the blank
      ' row.
      If value = "" OrElse LCase(value) = "admin" Then
        Me.SelectedItem = bBlankItem
        Exit Property
      End If
      For Each bComboData As FCLib.cComboData In Me.Items
        If bComboData.内部キー = value Then
          Me.SelectedItem = bComboData
          Exit Property
        End If
      Next

      Dim bJoho As cデータ_ログイン = mCashManager.Get職員情報(value)
      If bJoho.SyokuinCode = "" Then
        Me.SelectedItem = bBlankItem
        Exit Property
      End If

      Dim aEventArgs As New EventArgs_MyCombo各種(bJoho, False)

      RaiseEvent _Myコンボ情報作成(Me, aEventArgs)

      Me.Items.Insert(bOffset, aEventArgs._ComboData)
      Me.SelectedIndex = bOffset
    End Set
  End Property

End Class
