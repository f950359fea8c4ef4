' Drives the dialog that collects settings for printing the receivables and payments list: a user
' (or all users), a start and end month, a payment method and two print options. The constructor
' builds the form and installs it as Run.クライアントForm, keeping the previous one in SaveクライアントForm.
' The start hook calls InitContorols, which fills the combos and only then attaches the handlers.
' Preview copies the choices into the Shared fields and PropIni, then closes through the same path
' as Cancel.
Imports fc = FCLib.fc
Imports FCLib
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class cDlg印刷_売掛入金管理一覧
  Inherits c画面_基本
  Public WithEvents クライアントForm As dlg売掛入金管理_一覧印刷設定

  Public Shared 選択済み利用者Key As String
  Public Shared 選択済み対象年月_1日_開始 As Date
  Public Shared 選択済み対象年月_1日_終了 As Date
  Public Shared 選択済み支払い方法 As String
  ''' <summary>
  ''' Must be assigned and non-empty before InitContorols runs: it is enumerated and then index 0 is
  ''' selected.
  ''' </summary>
  Public Shared 支払い方法_リスト As List(Of cComboData)

  Dim mSave利用者Key As String

  Dim mWidth As Integer
  Dim mHeight As Integer
  Private mIs初期化中 As Boolean = True

  Public Sub New()
    MyBase.New()
    クライアントForm = New dlg売掛入金管理_一覧印刷設定
    mWidth = クライアントForm.Width  'コントロールの幅、高さを復元したら、いがんだ位置になったので、幅、高さは保存初期化
    ' The stored height is 30 larger than the designer height; InitContorols applies both stored
    ' values to the form.
    mHeight = クライアントForm.Height + 30
    m選択してください = クライアントForm.lbl利用者.Text

    SaveクライアントForm = Run.クライアントForm
    Run.クライアントForm = クライアントForm

    選択済み利用者Key = ""
  End Sub

#Region "Inherits"
  Public Overrides Function Getデータ_基本() As cデータ_基本
    Return Nothing
  End Function
  Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
    Return クライアントForm
  End Function
  Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
    利用者一覧リスト付き_ダイアログ_戻り値 = 0
    Return True
  End Function

  Public Overrides Sub クライアントForm_Nothing()
    クライアントForm = Nothing
  End Sub
  ''' <summary>
  ''' Picking a user in the common list switches the dialog to single-user mode and enables OK
  ''' straight away.
  ''' </summary>
  Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
    MyBase.カテゴリ別共通リスト_Click(PK_Key)

    Dim cls As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
    With クライアントForm
      .lbl利用者.Text = cls.simei
      .lbl利用者.Refresh()
      選択済み利用者Key = cls.PK_Key
      .radio利用者指定印刷.Checked = True
      .OK_Button.Enabled = True
    End With
  End Sub

  Public Overrides Sub クライアントForm_Myプログラム開始()
    mSave利用者Key = mFirstCare_共通情報.Selected利用者Key
    m利用者リスト.UnSelectRiyosyaList()

    With クライアントForm
      InitContorols()
    End With
  End Sub

#End Region

  Private Sub AddHandler_Sub()
    With クライアントForm
      AddHandler .Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
      AddHandler .OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
      AddHandler .Radio全利用者一括印刷.CheckedChanged, AddressOf クライアントForm_radio全利用者指定
      AddHandler .radio利用者指定印刷.CheckedChanged, AddressOf クライアントForm_radio利用者
      AddHandler .cmb対象年月_開始.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月
      AddHandler .cmb対象年月_終了.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月
    End With
  End Sub

  ''' <summary>
  ''' Each combo must have a selected item; otherwise CType yields Nothing and reading 内部キー throws.
  ''' </summary>
  Private Sub クライアントForm_プレビューボタンClick(sender As Object, e As EventArgs)
    利用者一覧リスト付き_ダイアログ_戻り値 = 0

    選択済み対象年月_1日_開始 = DateJp.CDate(CType(クライアントForm.cmb対象年月_開始.SelectedItem, cComboData).内部キー)
    選択済み対象年月_1日_終了 = DateJp.CDate(CType(クライアントForm.cmb対象年月_終了.SelectedItem, cComboData).内部キー)
    選択済み支払い方法 = CType(クライアントForm.cmb支払い方法.SelectedItem, cComboData).内部キー

    PropIni.PrintOption売掛入金管理印刷_一覧表を連続印刷 = クライアントForm.CheckBox1.Checked
    PropIni.PrintOption売掛入金管理印刷_一覧表で0円は印刷する = クライアントForm.CheckBox2.Checked

    クライアントForm_キャンセルボタンClick(Nothing, Nothing)
  End Sub
  Private Sub クライアントForm_キャンセルボタンClick(sender As Object, e As EventArgs)
    クライアントForm.Close()
    Closed利用者一覧リスト付き_ダイアログ()
  End Sub
  Private Sub クライアントForm_radio全利用者指定(sender As Object, e As EventArgs)
    ' CheckedChanged fires for the button being unchecked too, so only the newly checked button
    ' acts.
    Dim rb As RadioButton = sender
    If rb.Checked = False Then
      Exit Sub
    End If
    m利用者リスト.UnSelectRiyosyaList()

    選択済み利用者Key = ""
    クライアントForm.lbl利用者.Text = m選択してください
    クライアントForm.OK_Button.Enabled = True
  End Sub
  Private Sub クライアントForm_radio利用者(sender As Object, e As EventArgs)
    クライアントForm.OK_Button.Enabled = (選択済み利用者Key <> "")
  End Sub
  Private Sub クライアントForm_cmb対象年月(sender As Object, e As EventArgs)
    Dim s年月1日 As Date = DateJp.CDate(CType(クライアントForm.cmb対象年月_開始.SelectedItem, cComboData).内部キー)
    Dim e年月1日 As Date = DateJp.CDate(CType(クライアントForm.cmb対象年月_終了.SelectedItem, cComboData).内部キー)

    ' Items are scanned from last to first, and the first one not earlier than the start becomes
    ' the end. For example, with the three appended months M1, M2, M3 (newest first), start M1 and
    ' end M3 skip M3 and M2 and select M1. That selection re-raises this handler with the end
    ' combo as sender, which only recomputes OK.
    If sender.Equals(クライアントForm.cmb対象年月_開始) Then
      If s年月1日 > e年月1日 Then
        For index As Integer = クライアントForm.cmb対象年月_終了.Items.Count - 1 To 0 Step -1
          Dim cd As cComboData = CType(クライアントForm.cmb対象年月_終了.Items(index), cComboData)
          Dim d As Date = DateJp.CDate(cd.内部キー)
          If s年月1日 <= d Then
            e年月1日 = d
            クライアントForm.cmb対象年月_終了.SelectedItem = cd
            Exit For
          End If
        Next
      End If
    End If
    クライアントForm.OK_Button.Enabled = (s年月1日 <= e年月1日) AndAlso (Not クライアントForm.radio利用者指定印刷.Checked OrElse 選択済み利用者Key <> "")
  End Sub
  Private m選択してください As String


  Public Sub InitContorols()
    With クライアントForm
      .Width = mWidth
      .Height = mHeight
      センタリング_ウィンドウ(クライアントForm)

      mIs初期化中 = False

      ' Both combos are based on the Shared end month, which keeps whatever value a previous run
      ' of the dialog left in it.
      c統計情報.MakeCombo基準年月(.cmb対象年月_開始, d日付関係.西暦YM_Int(選択済み対象年月_1日_終了))
      c統計情報.MakeCombo基準年月(.cmb対象年月_終了, d日付関係.西暦YM_Int(選択済み対象年月_1日_終了))

      Dim s年月1日 As Date
      Dim cd As cComboData
      ' Appends the three months before the fixed start literal, newest first, to both combos;
      ' each cComboData instance is shared by the two lists.
      cd = New cComboData(d日付関係.和暦YM(d日付関係.翌月または前月(#4/1/2018#, -1)), d日付関係.翌月または前月(#4/1/2018#, -1))
      s年月1日 = d日付関係.翌月または前月(#4/1/2018#, -1)
      .cmb対象年月_開始.Items.Add(cd)
      .cmb対象年月_終了.Items.Add(cd)
      s年月1日 = d日付関係.翌月または前月(s年月1日, -1)

      cd = New cComboData(d日付関係.和暦YM(s年月1日), s年月1日)
      .cmb対象年月_開始.Items.Add(cd)
      .cmb対象年月_終了.Items.Add(cd)
      s年月1日 = d日付関係.翌月または前月(s年月1日, -1)

      cd = New cComboData(d日付関係.和暦YM(s年月1日), s年月1日)
      .cmb対象年月_開始.Items.Add(cd)
      .cmb対象年月_終了.Items.Add(cd)

      For Each s In 支払い方法_リスト
        .cmb支払い方法.Items.Add(s)
      Next
      .cmb支払い方法.SelectedIndex = 0

      .CheckBox1.Checked = PropIni.PrintOption売掛入金管理印刷_一覧表を連続印刷
      .CheckBox2.Checked = PropIni.PrintOption売掛入金管理印刷_一覧表で0円は印刷する


      ' Handlers are attached last so that filling the combos and checkboxes raises none of them.
      Call AddHandler_Sub()
    End With
  End Sub

  Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
    Return en.XXリスト表示.利用者情報リスト
  End Function

End Class
