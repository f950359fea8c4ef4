' Holds table names, list-column enums and shared selection state for the deposit ledger screens,
' plus helpers that read numeric fields, compute a table's next key, set list-view tooltips and
' refill a history combo from one table column. Two dialog classes follow; each owns a form and
' wires its buttons to close it with OK or Cancel. Each Show method opens the form modally and, on
' OK, copies the user's choice into a public field before returning. Callers should read that
' field only after Show returns OK.
Imports FCLib
Module m預り金_共通情報


    Public Const TBL_AZUKARI_KINYU As String = "M_施設利用管理_預り金_金融機関情報"
    Public Const TBL_AZUKARI_DAITYO As String = "T_施設利用管理_預り金台帳"

    Public Enum 預り金_金融機関リストCol
        更新キー
        PK_金融機関
        銀行コード
        銀行名
        支店コード
        支店名
        預金種類
        口座番号
        口座名義
        備考
    End Enum
    Public Enum 預り金_金融残高リストCol
        PK_金融機関
        銀行名
        支店名
        預金種類
        口座番号
        口座名義
        残高_表示用
        備考
    End Enum

    Public Enum 預り金台帳リストCol
        更新キー
        年月日
        PK_台帳
        収入
        支出
        月日
        摘要
        __収入_表示用
        __支出_表示用
        残高_表示用
        備考
        __操作日時
    End Enum

    Public Const Max金融機関数 As Integer = 5

    '選択されている項目
    Public Selected金融機関Key As Integer = 0
    Public Selected年月 As Integer = 0
    Public FromMin年月 As Date = DateSerial(2015, 4, 1)
    ''' <summary>
    ''' Puts both selection values back to 0, the same values they hold at start.
    ''' </summary>
    Public Sub InitSelected()
        Selected金融機関Key = 0
        Selected年月 = 0
    End Sub
    ''' <summary>
    ''' Returns 0 when adoObj is Nothing or the field text is Nothing or empty; any other text goes
    ''' to Long.Parse, so non-numeric text throws.
    ''' </summary>
    Public Function GetLong(adoObj As FCLib.cAdo, fieldName As String) As Long
        If IsNothing(adoObj) Then Return 0
        Dim v = adoObj.GetString(fieldName)
        If IsNothing(v) OrElse Len(v) < 1 Then Return 0
        Return Long.Parse(adoObj.GetString(fieldName))
    End Function
    ''' <summary>
    ''' 指定されたテーブルの指定されたフィールドの現在の最大値を求める
    ''' </summary>
    Public Function Get最大_PK(adoObj As FCLib.cAdo, TblName As String, KeyName As String,
        Optional i削除レコード含む As Boolean = False, Optional SearchString As String = "") As Integer

        ' Without a caller-supplied object, the shared sequence object runs the query.
        If adoObj Is Nothing Then adoObj = FCLib.fc.AdoObj_Seq

        Dim wWhere As String
        ' With i削除レコード含む False and SearchString "[X] = 1", the clause is "Where [レコード削除情報] is null
        ' And [X] = 1". SearchString is inserted verbatim, so it must be a complete SQL condition.
        If SearchString <> "" Then
            If i削除レコード含む Then
                wWhere = "Where " & SearchString
            Else
                wWhere = "Where [レコード削除情報] is null And " & SearchString
            End If
        Else
            If i削除レコード含む Then
                wWhere = ""
            Else
                wWhere = "Where [レコード削除情報] is null"
            End If
        End If
        Dim cSql As String = String.Format("Select Max([{0}]) as [最大Key] From [{1}] {2}",
                                           KeyName, TblName, wWhere)
        adoObj.GetRs(cSql)
        If adoObj.EOF = False Then
            ' The maximum passes through mAdo.Null2Int and is raised by one, so a current maximum
            ' of 7 yields 8.
            Return mAdo.Null2Int(adoObj.GetInt("最大Key")) + 1
        End If

        ' An empty result set gives 1 as the first key.
        Return 1

    End Function

    Public Sub setListViewTooltip(ByRef lv As ListView)
        lv.ShowItemToolTips = True

        Dim lvi As ListViewItem
        With lv
            ' Only each item's main text becomes its tooltip; subitem text is not used.
            For Each lvi In lv.Items
                lvi.ToolTipText = lvi.Text
            Next
        End With

    End Sub
    Public Sub Remakeヒストリコンボ(ByRef hCombo As MyHistoryCombo, tblName As String, item As String, orderKey As String, Optional skey As String = "")
        hCombo.ComboBox1.Items.Clear()
        With fc.AdoObj_Seq
            If skey = "" Then
                ' The fixed "1 = 1" condition follows the fragment returned by
                ' mAdo.AdoMakeSqlWhere, and ordering uses orderKey exactly as passed.
                .GetRs(String.Format("Select [{0}]  From [{1}] {2} 1 = 1 ORDER BY {3} ",
                                     item, tblName, mAdo.AdoMakeSqlWhere("", False), orderKey))
            Else
                ' Single quotes in skey are doubled so the key stays inside the SQL literal that
                ' filters on FK_利用者.
                .GetRs(String.Format("Select [{0}]  From [{1}] {2} [FK_利用者] = '{3}' ORDER BY {4} ",
                                     item, tblName, mAdo.AdoMakeSqlWhere("", False), skey.Replace("'", "''"), orderKey))
            End If
            Do Until .EOF
                ' Each row's value is added to the history combo as its own one-element array.
                hCombo._Myヒストリデータの追加(
                     New String() {.GetString(item)}, False)
                .MoveNext()
            Loop
        End With
    End Sub

End Module

''' <summary>
''' Offers a month list for the balance summary print and returns the chosen month as a Date.
''' </summary>
Public Class c印刷_dlg残高総括表
    Private dForm As New d印刷dlg_残高総括表
    Public 対象年月 As Date

    Public Sub New()

        Dim cWork As FCLib.cComboData
        Dim wkListItems As ComboBox.ObjectCollection = dForm.cmb対象年月.Items
        wkListItems.Clear()
        dForm.cmb対象年月.BeginUpdate()

        Dim 開始年月 As Date = fc.d日付関係.月初(Now)
        Dim 終了年月 As Date = DateSerial(2015, 4, 1)
        開始年月 = DateSerial(Year(開始年月), Month(開始年月) + 1, 1)     '翌月
        '最終月より古い年月を求める
        Do Until 開始年月 < 終了年月
            cWork = New FCLib.cComboData(fc.d日付関係.和暦YM(開始年月, False), fc.d日付関係.西暦YMD(開始年月))
            wkListItems.Add(cWork)
            ' The current month, the list's second entry, is preselected.
            If 開始年月 = fc.d日付関係.月初(Now) Then
                dForm.cmb対象年月.SelectedItem = cWork
            End If
            開始年月 = DateSerial(Year(開始年月), Month(開始年月) - 1, 1)
        Loop
        dForm.cmb対象年月.EndUpdate()
        wkListItems = Nothing

        AddHandler_Sub()

    End Sub

    Private Sub AddHandler_Sub()

        AddHandler dForm.btn次へ.Click, AddressOf btnOK_Click
        AddHandler dForm.btnキャンセル.Click, AddressOf btnCancel_Click
        ' The handler for this event has an empty body.
        AddHandler dForm.cmb対象年月.SelectedIndexChanged, AddressOf dForm_cmb対象年月Click
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs)
        With dForm
            dForm.DialogResult = DialogResult.OK
            dForm.Close()
        End With
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs)
        With dForm
            dForm.DialogResult = DialogResult.Cancel
            dForm.Close()
        End With
    End Sub

    Private Sub dForm_cmb対象年月Click(sender As Object, e As EventArgs)
        With dForm


        End With
    End Sub

    Public Function Show() As DialogResult

        dForm.ShowDialog()

        ' On OK, the selected item's 内部キー goes through DateJp.CDate into 対象年月.
        If dForm.DialogResult = Windows.Forms.DialogResult.OK Then

            対象年月 = DateJp.CDate(CType(dForm.cmb対象年月.SelectedItem, FCLib.cComboData).内部キー)

            Return Windows.Forms.DialogResult.OK
        Else
            Return Windows.Forms.DialogResult.Cancel
        End If
    End Function

End Class

''' <summary>
''' Asks whether remarks should be printed on the personal ledger sheet.
''' </summary>
Public Class c印刷_dlg預り金台帳_個人票
    Private dForm As New d印刷dlg_預り金台帳_個人票
    Public 備考印刷 As Boolean

    Public Sub New()

        ' rb印刷する starts checked, so printing remarks is the default.
        dForm.rb印刷する.Checked = True

        AddHandler_Sub()

    End Sub

    Private Sub AddHandler_Sub()

        AddHandler dForm.btn次へ.Click, AddressOf btnOK_Click
        AddHandler dForm.btnキャンセル.Click, AddressOf btnCancel_Click
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs)
        With dForm
            dForm.DialogResult = DialogResult.OK
            dForm.Close()
        End With
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs)
        With dForm
            dForm.DialogResult = DialogResult.Cancel
            dForm.Close()
        End With
    End Sub

    Public Function Show() As DialogResult

        dForm.ShowDialog()

        If dForm.DialogResult = Windows.Forms.DialogResult.OK Then
            ' On OK, 備考印刷 is set to True when rb印刷する is checked; nothing in this class sets it to
            ' False.
            If dForm.rb印刷する.Checked Then
                備考印刷 = True
            End If
            Return Windows.Forms.DialogResult.OK
        Else
            Return Windows.Forms.DialogResult.Cancel
        End If
    End Function


End Class
