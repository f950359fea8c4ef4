' Prints the daily-work report list for the records given to the constructor. Create印刷Dialog
' builds the dialog that every other member reads, and m印刷ダイアログ is Nothing until it runs.
' InvokeLoad時Controlセット fills the dialog defaults. doPrint各計画書毎の印刷 copies the dialog's dates and
' creator onto a c記録系データ_日常業務_報告連絡, attaches the record list and prints into
' m印刷処理.PrintDataListOfList.
Imports FCLib

Public Class c印刷_日常業務_報告連絡管理
    Inherits Abstract印刷_日常業務

    Private mTargetListOf記録系_基本 As List(Of c記録系_基本)

    Protected ReadOnly Property TargetListOf記録系_基本 As List(Of c記録系_基本)
        Get
            Return Me.mTargetListOf記録系_基本
        End Get
    End Property

    Sub New(ByVal ParentFom As Form, ByVal argTargetListOf記録系_基本 As List(Of c記録系_基本))
        MyBase.New(ParentFom)
        ' The list is kept by reference and handed unchanged to the printed document.
        mTargetListOf記録系_基本 = argTargetListOf記録系_基本
    End Sub


    Protected Overrides Sub Create印刷Dialog()
        m印刷ダイアログ = New Dlg印刷_日常業務_報告連絡管理()
    End Sub
    Private m印刷ダイアログ As Dlg印刷_日常業務_報告連絡管理
    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_日常業務() As AbstractDlg印刷_日常業務
        Get
            Return m印刷ダイアログ
        End Get
    End Property

    Protected Overrides Sub doPrint各計画書毎の印刷(arg印刷データ As List(Of List(Of c印刷_Cell)))
        Dim targetDocClass As New c記録系データ_日常業務_報告連絡

        With m印刷ダイアログ
            targetDocClass.作成年月日 = .date枠外作成年月日._My日付
            targetDocClass.計画作成者 = .combo作成者.Text
            targetDocClass.対象年月日 = .Date対象日._My日付
        End With

        targetDocClass.詳細行リスト = TargetListOf記録系_基本

        targetDocClass.Print報告連絡(m印刷処理.PrintDataListOfList)

    End Sub

    Protected Overrides ReadOnly Property Its印刷方向 As FCLib.en.印刷_方向
        Get
            ' The report list is always printed portrait (its page is 1810 wide and runs down to 2750).
            Return FCLib.en.印刷_方向.縦
        End Get
    End Property

    Protected Overrides ReadOnly Property 印刷ドキュメント名 As String
        Get
            Return "報告連絡一覧"
        End Get
    End Property

    Protected Overrides Sub InvokeLoad時Controlセット()
        MyBase.InvokeLoad時Controlセット()

        With m印刷ダイアログ
            ' Both dates default to the current moment. The creator defaults to the logged-in user
            ' once _InitCombo検索 has filled the combo.
            .Date対象日._My日付 = Now
            .combo作成者._InitCombo検索(Nothing)
            .combo作成者._Selected職員Key = PropRes.LoginUserId
            .date枠外作成年月日._My日付 = Now
        End With

    End Sub

End Class
