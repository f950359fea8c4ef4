' Builds one of five facility-use list screens, chosen by Run.PageNo, and adds the
' waiting-priority screen's printing, score dialog and row layout. The constructor picks the form,
' keeps that page's filter controls in fields that Is条件_一致 reads, finds the shared controls by
' name through 部品, and then loads the rows with Make初期データリスト. A double-click on a waiting-priority
' row reaches Dlg待機者優先順位設定. It reads the application by its update key, fills the dialog's public
' static fields by reflection, and on OK writes the 点数データ_ columns back under a lock. 点数データField
' maps the field names in both directions.
Option Strict Off
Option Explicit On
Imports System.Reflection
Imports FCLib

Partial Public Class c施設利用管理_一覧
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' The list of page Run.PageNo (the order of the five list buttons every list form carries): its form, its
    ''' search controls and buttons, and its rows; 待機者優先一覧's 印刷 prints its rows.
    ''' </summary>
    Public Sub New()
        施設利用管理一覧画面ID = CType(Run.PageNo, en施設利用管理一覧画面)
        ' Case Else covers 申込み状況一覧画面 and any page value not listed.
        Select Case 施設利用管理一覧画面ID
            Case en施設利用管理一覧画面.面談状況一覧画面 : クライアントForm = New f施設管理_面談状況_一覧
            Case en施設利用管理一覧画面.判定会事前評価一覧画面 : クライアントForm = New f施設管理_判定会事前評価_一覧
            Case en施設利用管理一覧画面.待機者状況一覧画面 : クライアントForm = New f施設管理_待機者状況_一覧
            Case en施設利用管理一覧画面.待機者優先一覧画面
                Dim f As New f施設管理_待機者優先_一覧
                ' These fields are set only on this page, so on other pages they stay Nothing;
                ' Is条件_一致 reads them only on this page.
                mChk未入力ありの待機者は表示する = f.chk未入力有りの待機者は表示する : mChk男性 = f.chk男性 : mChk女性 = f.chk女性
                mChk面談待ち = f.chk面談待ち : mChk判定会待ち = f.chk判定会待ち : mChk入所待ち = f.chk入所待ち : mChkその他 = f.chkその他
                mCmb待機者優先_点数_最低 = f.cmb点数_最低 : mCmb待機者優先_点数_最高 = f.cmb点数_最高
                For Each c As CheckBox In {f.chk未入力有りの待機者は表示する, f.chk男性, f.chk女性, f.chk面談待ち, f.chk判定会待ち, f.chk入所待ち, f.chkその他}
                    ' Each change only re-filters the rows already loaded, through
                    ' クライアントForm_検索条件Changed, without reading the table again.
                    AddHandler c.CheckedChanged, AddressOf クライアントForm_検索条件Changed
                Next
                AddHandler f.cmb点数_最低.TextChanged, AddressOf クライアントForm_検索条件Changed
                AddHandler f.cmb点数_最高.TextChanged, AddressOf クライアントForm_検索条件Changed
                AddHandler f.btn印刷.Click, AddressOf Click_印刷ボタン
                クライアントForm = f
            Case Else
                Dim f As New f施設管理_申込み状況_一覧
                m画面_申込み状態combo = f.cmb申込み状態
                ' The combo is stored first because makeCombo申込み状態 returns at once while the field
                ' is Nothing.
                makeCombo申込み状態()
                クライアントForm = f
        End Select
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        ' 部品 searches the whole control tree, so every list form must carry buttons with these
        ' names; a missing name leaves Find empty and the (0) index throws.
        m申込み状況一覧 = 部品(Of MyButton)("btn申込み状況一覧") : m面談状況一覧 = 部品(Of MyButton)("btn面談状況一覧")
        m入所判定事前評価一覧 = 部品(Of MyButton)("btn入所判定状況一覧") : m待機者状況一覧 = 部品(Of MyButton)("btn待機者状況一覧")
        m待機者優先一覧 = 部品(Of MyButton)("btn待機者優先一覧")
        For Each b As MyButton In {m申込み状況一覧, m面談状況一覧, m入所判定事前評価一覧, m待機者状況一覧, m待機者優先一覧}
            AddHandler b._MyClick, AddressOf クライアントForm_btn一覧Click
        Next
        AddHandler 画面_SelectList._MyListDoubleClick, AddressOf クライアントForm_lst一覧DoubleClick
        AddHandler 画面_よみSelect._MySelectYomi, Sub(i) Reload画面上のリスト(True)
        ' Rows are loaded only after every handler is attached.
        Make初期データリスト(Nothing)
    End Sub

    ''' <summary>待機者優先一覧's 印刷: the applicants listed, to the preview.</summary>
    Public Overrides Function InvokePrintData() As Boolean
        print待機者優先一覧_valtatra_特養()
        Return True
    End Function

    Private Function 部品(Of T As Control)(ByVal name As String) As T
        ' The first match of any depth is taken, and DirectCast throws when that control is not of
        ' type T.
        Return DirectCast(クライアントForm.Controls.Find(name, True)(0), T)
    End Function
    ''' <summary>
    ''' The control is looked up again on every access; nothing is cached.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_SelectList As My一覧SelectList
        Get
            Return 部品(Of My一覧SelectList)("My一覧SelectList1")
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl表示件数 As Label
        Get
            Return 部品(Of Label)("lbl表示件数")
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_よみSelect As MySelectYomi
        Get
            Return 部品(Of MySelectYomi)("MySelectYomi1")
        End Get
    End Property

    ''' <summary>
    ''' Opens the waiting-priority dialog of the facility's standard (神奈川県, 千葉県市川市, else 愛媛県新居浜市, as the
    ''' application screen chooses) for the row's application; on OK its scores are written to that application.
    ''' </summary>
    Private Sub Dlg待機者優先順位設定(ByVal owner As Form, ByVal id一覧 As c一覧表示_データクラス)
        If id一覧 Is Nothing Then Return
        Dim d As cデータ_施設利用管理_利用申込み = Nothing
        ' The loop keeps the last row that matches the update key; with no match d stays Nothing
        ' and the method returns below.
        For Each Adox As cAdo In New SelectAll("T_施設利用管理_利用申込み", mV4_Ado.SQL_検索_更新キー(id一覧.施設利用_待機者優先_更新キー), "", Nothing)
            d = New cデータ_施設利用管理_利用申込み
            Adox.Load_1レコード(d, cデータ_施設利用管理_利用申込み.MyPublicFieldList)
            ' With Isdorribex_特養 the computed score replaces the stored one, as Make初期データリスト does.
            If PropIni_.Isdorribex_特養 Then d.点数データ_評価基準点数 = d._p点数データ_評価基準点数
        Next
        If d Is Nothing Then Return

        Dim dlg As Form, 地域 As String
        If PropIni_.Isdorribex_特養 Then
            dlg = New dlg待機者優先順位のための項目設定_神奈川県準拠_brivitro : 地域 = "神奈川県準拠"
        ElseIf PropIni_.Isあさひ荘_老健or特養 Then
            dlg = New dlg待機者優先順位のための項目設定_千葉県市川市準拠 : 地域 = "千葉県市川市準拠"
        Else
            dlg = New dlg待機者優先順位のための項目設定_愛媛県新居浜市準拠 : 地域 = "愛媛県新居浜市準拠"
        End If
        Dim rec利用者 As cCashRiyosya = mCashManager.Get利用者情報(d.FK_利用者)
        ' These keys are checked before the application's fields, so a dialog field with one of
        ' these names takes this value.
        Dim 値 As New Dictionary(Of String, Object) From {{"氏名", rec利用者.simei}, {"性別", rec利用者.seibetu},
            {"生年月日", fc.d日付関係.和暦YMD(rec利用者.birth)}, {"年齢", fc.d日付関係.年齢(rec利用者.birth)}, {"要介護度", d.要介護度},
            {"Is被保険者証_有効期限_1ヶ月未満", True}, {"被保険者証_有効期限", ""}, {"申請区分", ""}, {"データ_申込日", d.申込み日},
            {"評価基準点数", d.点数データ_評価基準点数}}
        Dim rec保険者 As cCashHokensyo = rec利用者.GetHokensyoInf()
        ' With no insured number, 要介護度 stays the application's value, the card fields stay blank
        ' and the flag stays True.
        If rec保険者 IsNot Nothing AndAlso "" <> rec保険者.HihoNo Then
            値("被保険者証_有効期限") = fc.d日付関係.和暦YMD(rec保険者.syuryoBi)
            値("要介護度") = rec保険者.Yokaigodo
            値("申請区分") = rec保険者.SinseiKubun
            ' As on the application screen: the flag clears only before the month preceding the card's end month.
            If fc.d日付関係.西暦YM_Int(fc.d日付関係.当日) < fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.月初(rec保険者.syuryoBi), -1)) Then
                値("Is被保険者証_有効期限_1ヶ月未満") = False
            End If
        End If
        ' The fields are static, so SetValue takes Nothing as its target and the values are set on
        ' the dialog type itself.
        For Each f As FieldInfo In dlg.GetType.GetFields(BindingFlags.Public Or BindingFlags.Static)
            Dim df As FieldInfo = 点数データField(f.Name, 地域)
            If 値.ContainsKey(f.Name) Then
                f.SetValue(Nothing, 値(f.Name))
            ElseIf df IsNot Nothing Then
                f.SetValue(Nothing, df.GetValue(d))
            End If
        Next
        ' Cancel saves nothing.
        If dlg.ShowDialog(owner) <> DialogResult.OK Then Return

        ' The dialog's 評価基準点数 and each 点数データ_X (and totals) go back into 点数データ_評価基準点数 and 点数データ_<地域>_X.
        For Each f As FieldInfo In dlg.GetType.GetFields(BindingFlags.Public Or BindingFlags.Static)
            Dim df As FieldInfo = 点数データField(f.Name, 地域)
            ' Fields with no mapped counterpart, such as 氏名, are skipped.
            If df IsNot Nothing Then df.SetValue(d, f.GetValue(Nothing))
        Next
        fc.AdoObj_Upd.LockありのDB更新(Function(ado As cAdo)
                                          ado.GetRs_Update("T_施設利用管理_利用申込み", mV4_Ado.SQL_検索_更新キー(id一覧.施設利用_待機者優先_更新キー))
                                          ' Only the columns starting with 点数データ_ are written, so
                                          ' the rest of the row is left as stored.
                                          ado.Save_1レコード(d, Array.FindAll(cデータ_施設利用管理_利用申込み.MyPublicFieldList, Function(x) x.Name.StartsWith("点数データ_")))
                                          Return True
                                      End Function)
    End Sub

    ''' <summary>The application's field that a dialog field stands for: 評価基準点数 → 点数データ_評価基準点数,
    ''' 点数データ_X and X_点数合計 → 点数データ_地域_X; Nothing for the rest.</summary>
    Private Shared Function 点数データField(ByVal 名前 As String, ByVal 地域 As String) As FieldInfo
        Dim t As Type = GetType(cデータ_施設利用管理_利用申込み)
        If 名前 = "評価基準点数" Then Return t.GetField("点数データ_評価基準点数")
        ' "点数データ_" is six characters, so Mid from 6 keeps "_X"; for example 点数データ_介護度 with
        ' 千葉県市川市準拠 gives 点数データ_千葉県市川市準拠_介護度.
        If 名前.StartsWith("点数データ_") Then Return t.GetField("点数データ_" & 地域 & Mid(名前, 6))
        ' For example 第一次判定_点数合計 with 愛媛県新居浜市準拠 gives 点数データ_愛媛県新居浜市準拠_第一次判定_点数合計; a name that also
        ' starts with 点数データ_ is handled by the line above instead.
        If 名前.EndsWith("_点数合計") Then Return t.GetField("点数データ_" & 地域 & "_" & 名前)
        Return Nothing
    End Function

    ''' <summary>
    ''' One row of the waiting-priority list under the screen's headings: score, name, sex and the 千葉県市川市準拠
    ''' items. 介護度 and 介護者年齢 are green when they differ from the registered care level and the age band.
    ''' </summary>
    Private Sub 一覧リスト_1行編集_待機者優先一覧(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        ' The double-click handler takes the part before the first tab as the user key.
        cd.内部キー = id.利用者キャッシュデータ.PK_Key & vbTab & 施設利用管理一覧画面ID.ToString() & vbTab & "施設一覧"
        cd.表示テキスト情報 = New List(Of FCLib.cComboData.ComboTextItem)
        Dim col = Color.Black, 緑 = Color.FromArgb(0, 128, 0)
        Dim 年齢 As Integer = fc.d日付関係.年齢(id.利用者キャッシュデータ.birth)
        ' For example age 65 gives "60歳以上" and age 70 gives "70歳以上".
        Dim 年齢帯 As String = If(年齢 >= 70, "70歳以上", If(年齢 >= 60, "60歳以上", "60歳未満"))
        ' A null score shows as "--点".
        Create表示項目(cd, If(mAdo.isNullInt(id.施設利用_待機者優先_評価基準点数), "--", CStr(id.施設利用_待機者優先_評価基準点数)) & "点", 4, col, False, False, 9)
        Create表示項目(cd, Mid(id.施設利用_利用者名, 1, 6), 54, col, False, False, 9)
        Create表示項目(cd, id.施設利用_性別, 132, col, False, False, 9)
        With id
            Dim 介護度 As String = .施設利用_待機者優先_千葉県市川市準拠_点数データ_介護度
            ' When the registered level is Nothing it becomes "", and StartsWith("") is true, so
            ' the item is never green.
            Create表示項目(cd, Mid(介護度, 1, 4), 167, If("" <> 介護度 AndAlso Not 介護度.StartsWith(If(.施設利用_要介護度, "")), 緑, col), False, False, 9)
            Dim 介護者年齢 As String = .施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の年齢
            Dim 項目() As String = {.施設利用_待機者優先_千葉県市川市準拠_点数データ_不適応行動, .施設利用_待機者優先_千葉県市川市準拠_点数データ_利用率,
                介護者年齢, .施設利用_待機者優先_千葉県市川市準拠_点数データ_介護負担, .施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の障害_疾病,
                .施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の就労, .施設利用_待機者優先_千葉県市川市準拠_点数データ_育児_家族の病気,
                .施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の意欲, .施設利用_待機者優先_千葉県市川市準拠_点数データ_同居家族の補助,
                .施設利用_待機者優先_千葉県市川市準拠_点数データ_別居家族の補助, .施設利用_待機者優先_千葉県市川市準拠_点数データ_近隣者の協力}
            ' Each position pairs with 項目 by index; index 2 is 介護者年齢, which is the only item that
            ' can turn green.
            Dim left() As Integer = {214, 285, 344, 412, 471, 533, 600, 667, 737, 802, 871}
            For i As Integer = 0 To 項目.Length - 1
                ' For example an age of 65 with a stored band of "70歳以上" turns green, while a
                ' blank band stays black.
                Create表示項目(cd, FCLib.fc.s文字関係.Mid_半角文字数指定(項目(i), 10, True), left(i),
                    If(i = 2 AndAlso "" <> 介護者年齢 AndAlso 介護者年齢 <> 年齢帯, 緑, col), False, False, 9)
            Next
        End With
    End Sub
End Class
