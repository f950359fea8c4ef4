' Defines plain field containers for one detail row and one summary row of user billing CSV
' output, plus the dialog controller for the yearly receivables report. The controller has the
' same lifecycle as the list dialog: the constructor installs the form, the start hook calls
' InitContorols, and preview stores choices in Shared fields before closing. InitContorols lists
' months from a fixed start up to a cutoff derived from today and the licence expiry. It
' preselects the start month last saved in PropIni.
Imports fc = FCLib.fc
Imports FCLib
Imports System.Data.OleDb
Imports System.Data.SqlClient
''' <summary>
''' Only public fields with no logic; amounts are Integer except 単位数単価, which is a Double.
''' </summary>
Public Class c利用者請求CSV_明細
  Public 保険者番号 As String
  Public 被保険者番号 As String
  Public サービス区分 As String
  Public サービス区分明細 As String
  Public サービス種類 As String
  Public サービスコード As String
  Public サービス名称 As String
  Public 単位 As Integer
  Public 回数 As Integer
  Public 請求単位数 As Integer
  Public 単位数単価 As Double
  Public 保険請求額 As Integer
  Public 利用者負担額 As Integer

  '福祉用具貸与用
  Public 福祉用具貸与_商品コード As String

  '保険外課金用
  Public 保険外_サービスコード As String
  Public 保険外_サービス名称 As String
  Public 保険外_単価 As Integer
  Public 保険外_回数 As Integer
  Public 保険外_利用者負担額 As Integer
End Class

''' <summary>
''' Holds totals for one insurer, insured person and service category, split by the kind of charge.
''' </summary>
Public Class c利用者請求CSV_集計情報

  Public 保険者番号 As String
  Public 被保険者番号 As String
  Public サービス区分 As String
  Public サービス区分明細 As String

  Public 公費負担額 As Integer
  Public 公費本人負担額 As Integer '領収金額内で請求する金額
  Public 合計_利用者負担額 As Integer
  Public 合計_利用者負担額_保険請求分 As Integer
  Public 合計_利用者負担額_全額自費分 As Integer
  Public 合計_利用者_付帯サービス As Integer
  Public 合計_利用者_保険外課金分 As Integer
  Public 請求日 As String
  Public 請求領収額 As Integer
  Public 領収額内_医療費控除金額 As Integer

End Class

Public Class cDlg印刷_売掛入金管理_年額レポート
  Inherits c画面_基本
  Public WithEvents クライアントForm As dlg売掛入金管理_年額レポート

  ''' <summary>
  ''' Set by preview to one of three literal strings; it keeps its previous value if no radio button
  ''' is checked.
  ''' </summary>
  Public Shared 選択済みオプション_事業所全体_全利用者_指定利用者 As String
  Public Shared 選択済み利用者Key As String
  Public Shared 選択済み対象年月1日 As Date
  Public Shared 選択済み支払い方法 As String
  Public Shared 支払い方法_リスト As List(Of cComboData)

  Dim mSave利用者Key As String

  Dim mWidth As Integer
  Dim mHeight As Integer
  Private mIs初期化中 As Boolean = True

  Public Sub New()
    MyBase.New()
    クライアントForm = New dlg売掛入金管理_年額レポート
    mWidth = クライアントForm.Width  'コントロールの幅、高さを復元したら、いがんだ位置になったので、幅、高さは保存初期化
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

      ' Both whole-office and all-users modes share one handler, because each clears the chosen
      ' user.
      AddHandler .radio事業所全体の集計.CheckedChanged, AddressOf クライアントForm_radio事業所全体_全利用者指定
      AddHandler .Radio全利用者一括印刷.CheckedChanged, AddressOf クライアントForm_radio事業所全体_全利用者指定
      AddHandler .radio利用者指定印刷.CheckedChanged, AddressOf クライアントForm_radio利用者
      AddHandler .cmb対象年度.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年度
    End With
  End Sub

  Private Sub クライアントForm_プレビューボタンClick(sender As Object, e As EventArgs)
    利用者一覧リスト付き_ダイアログ_戻り値 = 0

    If クライアントForm.radio事業所全体の集計.Checked Then
      選択済みオプション_事業所全体_全利用者_指定利用者 = "事業所全体"
    ElseIf クライアントForm.Radio全利用者一括印刷.Checked Then
      選択済みオプション_事業所全体_全利用者_指定利用者 = "全利用者"
    ElseIf クライアントForm.radio利用者指定印刷.Checked Then
      選択済みオプション_事業所全体_全利用者_指定利用者 = "指定利用者"
    End If

    選択済み対象年月1日 = DateJp.CDate(CType(クライアントForm.cmb対象年度.SelectedItem, cComboData).内部キー)
    選択済み支払い方法 = CType(クライアントForm.cmb支払い方法.SelectedItem, cComboData).内部キー

    ' Persisted so that the next InitContorols preselects this month.
    PropIni.売掛入金管理_年額レポート_開始年月1日 = DateJp.CDate(CType(クライアントForm.cmb対象年度.SelectedItem, cComboData).内部キー)

    クライアントForm_キャンセルボタンClick(Nothing, Nothing)
  End Sub
  Private Sub クライアントForm_キャンセルボタンClick(sender As Object, e As EventArgs)
    クライアントForm.Close()
    Closed利用者一覧リスト付き_ダイアログ()
  End Sub
  Private Sub クライアントForm_radio事業所全体_全利用者指定(sender As Object, e As EventArgs)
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
  Private Sub クライアントForm_cmb対象年度(sender As Object, e As EventArgs)
  End Sub
  Private m選択してください As String


  Public Sub InitContorols()
    With クライアントForm
      .Width = mWidth
      .Height = mHeight
      センタリング_ウィンドウ(クライアントForm)

      mIs初期化中 = False
      Dim defIndex As Integer = -1

      Dim StartMonth As Date = PropIni.売掛入金管理_年額レポート_開始年月1日
      ' Default: take the first of the current month, go back three months and use April 1 of that
      ' month's year. In June of year Y that gives March Y, so April 1 Y; in February of year Y it
      ' gives November Y-1, so April 1 Y-1.
      If mAdo.isNullDate(StartMonth) Then
        StartMonth = DateJp.CDate(d日付関係.西暦Y_Int(d日付関係.翌月または前月(d日付関係.月初(d日付関係.当日()), -3)) & "/4/1")
      End If
      ' Clamped to the earliest month the list offers, so it can still match an item.
      If StartMonth < #4/1/2018# Then
        StartMonth = #4/1/2018#
      End If
      Dim StartYear As Date = #4/1/2018#
      Dim s年月1日 As Date = StartYear
      ' The exclusive upper bound is four months after the current month.
      Dim cs年月1日 As Date = d日付関係.翌月または前月(d日付関係.月初(d日付関係.当日()), 4)
      Dim e年月1日 As Date = d日付関係.翌月または前月(d日付関係.月初(PropDB.FC_認証期限日付), 2)
      ' In trial mode, or while today is not past the expiry date, the licence bound is lifted.
      If fc.Is体験版ボタン押下による体験版モード OrElse d日付関係.当日() < d日付関係.翌日または前日(PropDB.FC_認証期限日付, 1) Then
        e年月1日 = #12/31/2099#
      End If
      ' The effective cutoff is the earlier of the two bounds.
      If e年月1日 < cs年月1日 Then
        cs年月1日 = e年月1日
      End If
      Do While s年月1日 < cs年月1日
        .cmb対象年度.Items.Add(New cComboData(d日付関係.和暦YM(s年月1日), s年月1日))
        ' Only an exact match with a month start preselects an item.
        If s年月1日 = StartMonth Then .cmb対象年度.SelectedIndex = .cmb対象年度.Items.Count - 1
        s年月1日 = d日付関係.翌月または前月(s年月1日, 1)
      Loop
      ' Falls back to the first item; if the list is empty nothing is selected and preview would
      ' throw.
      If .cmb対象年度.SelectedIndex < 0 AndAlso .cmb対象年度.Items.Count > 0 Then .cmb対象年度.SelectedIndex = 0

      For Each s In 支払い方法_リスト
        .cmb支払い方法.Items.Add(s)
      Next
      .cmb支払い方法.SelectedIndex = 0

      Call AddHandler_Sub()
    End With
  End Sub

  Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
    Return en.XXリスト表示.利用者情報リスト
  End Function

End Class
