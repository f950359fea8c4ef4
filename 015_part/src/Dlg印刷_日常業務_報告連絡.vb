' Builds the print dialog for daily report-and-contact records. The constructor fills the author
' list from valid staff, preselects the logged-in user, sets the target date and offers 1 to 10
' copies. On OK, it loads that date's records in the order set in the ini file, fills the shared
' print list and shows a portrait preview.
Imports FCLib

Public Class Dlg印刷_日常業務_報告連絡
    Public Sub New(ByVal NowDate As Date)
        InitializeComponent()

        '作成者
        With cmb計画作成者
            .Items.Clear()
            For Each s As cデータ_ログイン In mCashManager.mSyokuinJoho
                If s Is Nothing Then Continue For
                If s.IsYuko = True Then
                    .Items.Add(New cComboData(s.Sei & " " & s.Mei, s.SyokuinCode))
                End If
            Next
        End With
        Dim data As cComboData
        For Each data In cmb計画作成者.Items
            ' Matches each item's internal key, the staff code, against the login user ID; if none
            ' match, no author is preselected.
            If data.内部キー = PropRes.LoginUserId Then
                cmb計画作成者.SelectedItem = data
            End If
        Next
        Date対象日._My日付 = NowDate

        '印刷時の部数
        With cmbBusu
            .Text = ""
            .Items.Clear()
            For i As Integer = 1 To 10
                .Items.Add(New FCLib.cComboData(i & "部", CStr(i)))
            Next
            ' Index 0 is the single-copy item.
            .SelectedIndex = 0
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim msg As String = ""
        If cmb計画作成者.Text = "" Then
            msg = "「作成者」"
        End If
        ' A blank author only asks for confirmation; answering Yes prints with an empty author
        ' name.
        If msg <> "" Then
            Dim result As DialogResult = MessageBox.Show("「作成者」が選択されていません。" & vbNewLine & "このまま印刷しますか？", "FirstCare", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        ' Starts the shared print list empty before this print fills it.
        m印刷処理.PrintDataListOfList = New System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))
        Dim _PrintPreview As New c印刷プレビュー(FCLib.en.印刷_方向.縦, "報告連絡")

        Dim CondSikibetu As String = ""
        CondSikibetu = String.Format("[年月日] = '{0}'", Date対象日._My日付)

        Dim vOrderBy As String
        ' Any setting other than 昇順 sorts times in descending order; the chosen order is also
        ' stored in PropRes as 1 or 2.
        If PropIni.日常業務_報告連絡_表示順 = "昇順" Then
            vOrderBy = "Order by [年月日],[時刻] asc"
            PropRes.Dlg支援経過印刷順序 = 1
        Else
            vOrderBy = "Order by [年月日],[時刻] desc"
            PropRes.Dlg支援経過印刷順序 = 2
        End If

        Dim r As New c記録系データ_日常業務_報告連絡
        r.LoadInf("T_日常業務_報告連絡", CondSikibetu, vOrderBy)
        r.作成年月日 = txtWakugaiInsatuBi._My日付
        r.計画作成者 = cmb計画作成者.Text
        r.対象年月日 = Date対象日._My日付
        r.Print報告連絡(m印刷処理.PrintDataListOfList)

        ' Previews from index 0 to the last entry of the filled list.
        _PrintPreview.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
