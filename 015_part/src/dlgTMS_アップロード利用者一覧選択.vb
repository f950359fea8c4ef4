' Lets the user pick a billing month and a set of active residents, then runs the invoice
' calculation for that choice. The constructor fills the month combo and a checked list of
' residents, all of them ticked. The 全員 box ticks or unticks every resident at once. After the
' dialog closes with OK, the caller calls execute請求計算 and reads 請求計算結果_利用者リスト. The month comes
' from the combo's selected item, so the constructor must leave an item selected before the
' property or the calculation is used.
Option Strict Off
Option Explicit On

Imports FCLib

''' <summary>
''' Picks the month and the residents whose invoices make the TMS sales data, then runs that
''' calculation (execute請求計算). is売上情報作成: True to write the CSV, False to upload.
''' </summary>
Public Class dlgTMS_アップロード利用者一覧選択
    Inherits System.Windows.Forms.Form

    Private cmb対象年月 As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(90, 12), .Width = 140}
    Private lst利用者 As New CheckedListBox With {.Location = New Point(12, 44), .Size = New Size(360, 330), .CheckOnClick = True}

    Public 請求計算結果_利用者リスト As New List(Of cデータ_請求_利用者請求書)

    Public ReadOnly Property 請求対象年月YYYYMM_Int As Integer
        Get
            ' Casts the selected item to cComboData and turns its 内部キー into a YYYYMM integer. It
            ' relies on the constructor having selected an item.
            Return fc.d日付関係.西暦YM_Int(CType(cmb対象年月.SelectedItem, cComboData).内部キー)
        End Get
    End Property

    Public Sub New(ByVal is売上情報作成 As Boolean)
        Text = If(is売上情報作成, "売上情報作成", "売上情報アップロード") & " - 利用者の選択" : ClientSize = New Size(384, 420) : StartPosition = FormStartPosition.CenterParent
        Dim ok As New Button With {.Text = If(is売上情報作成, "作成", "アップロード"), .Location = New Point(190, 384), .Width = 90, .DialogResult = DialogResult.OK}
        Dim cancel As New Button With {.Text = "キャンセル", .Location = New Point(285, 384), .Width = 90, .DialogResult = DialogResult.Cancel}
        Dim chk全員 As New CheckBox With {.Text = "全員", .Location = New Point(300, 14), .AutoSize = True, .Checked = True}
        Controls.AddRange({New Label With {.Text = "対象年月", .Location = New Point(12, 15), .AutoSize = True}, cmb対象年月, chk全員, lst利用者, ok, cancel})
        AcceptButton = ok : CancelButton = cancel
        ' When the shared 対象年月日 is a null date, 0 is passed as the month to preselect; otherwise
        ' that date's year and month are passed as YYYYMM.
        c統計情報.MakeCombo基準年月(cmb対象年月, If(mAdo.isNullDate(mFirstCare_共通情報.Selected利用者請求_対象年月日), 0, fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected利用者請求_対象年月日)))
        ' If the combo builder left nothing selected, the first month is chosen so that
        ' 請求対象年月YYYYMM_Int always has an item to read.
        If cmb対象年月.SelectedIndex < 0 Then cmb対象年月.SelectedIndex = 0
        ' The loop starts at 1, so element 0 of mRiyosya is never listed. Only residents with
        ' IsYuko are added, and each is added ticked to match 全員's initial Checked state.
        For i As Integer = 1 To UBound(mCashManager.mRiyosya)
            If mCashManager.mRiyosya(i).IsYuko Then lst利用者.Items.Add(mCashManager.mRiyosya(i), True)
        Next
        ' The handler is attached after the list is filled, so 全員's initial True does not fire it.
        ' Ticking single residents never changes 全員.
        AddHandler chk全員.CheckedChanged, Sub()
                                              For i As Integer = 0 To lst利用者.Items.Count - 1
                                                  lst利用者.SetItemChecked(i, chk全員.Checked)
                                              Next
                                          End Sub
    End Sub

    ''' <summary>
    ''' Calculates the invoices of the ticked residents for the chosen month into 請求計算結果_利用者リスト.
    ''' </summary>
    Public Sub execute請求計算()
        Dim jobs As New List(Of cデータ_請求手順_利用者別)
        ' The list holds the cCashRiyosya objects themselves, so each checked item converts
        ' straight back for its key and names.
        For Each r As cCashRiyosya In lst利用者.CheckedItems
            jobs.Add(New cデータ_請求手順_利用者別 With {.FK_利用者 = r.PK_Key, .氏名 = r.simei, .氏名_フリガナ = r.simeiKana, .Is選択済み = True})
        Next
        請求計算結果_利用者リスト = If(jobs.Count = 0, New List(Of cデータ_請求_利用者請求書), cTMS_請求計算.Exec請求計算(請求対象年月YYYYMM_Int, jobs.ToArray))
    End Sub
End Class
