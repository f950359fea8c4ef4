Imports FCLib

''' <summary>
''' 注意事項一覧 (利用者情報 → 一覧's 注意事項一覧, 注意事項's 印刷): after Dlg印刷_利用者情報_注意事項, the notes of
''' T_利用者情報_注意事項 (年月日, 分類, 内容) of all residents or the one selected, of the 分類 and the 登録 period
''' chosen (all where left blank), a resident after another from a new page, newest first as the sheet lists them;
''' each page has the title with the resident, the print date (枠外作成年月日), 作成者 and its number.
''' </summary>
Public Class c印刷_利用者情報_注意事項 : Inherits Abstract印刷_ダイアログ
    Private Shared ReadOnly 幅() As Integer = {400, 400, 1100}
    Private ReadOnly mFK_利用者 As String, mIs利用者指定 As Boolean
    Private mDlg As Dlg印刷_利用者情報_注意事項
    Private m注意事項() As cデータ_利用者_注意事項 = {}
    Private m利用者 As String, m分類 As String, mFrom, mTo, m印刷日 As Date, m作成者 As String

    ''' <param name="argFK_利用者">The resident selected ("" for none: only 全利用者一括印刷 then).</param>
    ''' <param name="is利用者指定">The dialog opens on 利用者指定印刷 (the 注意事項 sheet's resident), else on its own 全利用者一括印刷.</param>
    Sub New(ParentFom As Form, ByVal argFK_利用者 As String, Optional ByVal is利用者指定 As Boolean = False)
        MyBase.New(ParentFom)
        mFK_利用者 = argFK_利用者
        mIs利用者指定 = is利用者指定
    End Sub

    Protected Overrides Sub Create印刷Dialog()
        mDlg = New Dlg印刷_利用者情報_注意事項
    End Sub

    Protected Overrides ReadOnly Property Dlg印刷 As AbstractDlg印刷_ダイアログ
        Get
            Return mDlg
        End Get
    End Property

    Protected Overrides ReadOnly Property Its印刷方向 As en.印刷_方向
        Get
            Return en.印刷_方向.縦
        End Get
    End Property

    Protected Overrides ReadOnly Property 印刷ドキュメント名 As String
        Get
            Return "注意事項一覧"
        End Get
    End Property

    ''' <summary>The selected resident (ticked from the 注意事項 sheet), the 分類 stored (blank: all), the login user as 作成者, today as the print date.</summary>
    Protected Overrides Sub InvokeLoad時Controlセット()
        m注意事項 = cデータ_基本.MakeList(Of cデータ_利用者_注意事項)("T_利用者情報_注意事項", "", "[年月日] Desc, [Seq番号] Desc")
        With mDlg
            .rdoUserSel.Enabled = mFK_利用者 <> ""
            If mFK_利用者 <> "" Then
                .lbl利用者.Text = Ger表示利用者氏名(mFK_利用者)
                .rdoUserSel.Checked = mIs利用者指定
            End If
            .lbl利用者.Height = .lbl利用者.PreferredHeight ' Mono draws no text in a label lower than its text's line: measured after the text is set
            .cmb分類.Items.AddRange(m注意事項.Select(Function(d) If(d.分類, "")).Prepend("").Distinct.ToArray)
            .cmb分類.SelectedIndex = 0
            .combo作成者._InitCombo()
            .combo作成者._Selected職員Key = PropRes.LoginUserId
            .date枠外作成年月日._My日付 = fc.d日付関係.当日(False)
        End With
    End Sub

    Protected Overrides Sub InvokeDlg印刷Screen2Field()
        With mDlg
            m利用者 = If(.rdoUserSel.Checked, mFK_利用者, "")
            m分類 = .cmb分類.Text
            mFrom = .dateRegFrom._My日付
            mTo = .dateRegTo._My日付
            m作成者 = .combo作成者.Text
            m印刷日 = .date枠外作成年月日._My日付
        End With
    End Sub

    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))
        Dim 選択 = m注意事項.Where(Function(d) (m利用者 = "" OrElse d.FK_利用者 = m利用者) AndAlso (m分類 = "" OrElse d.分類 = m分類) AndAlso
                                        (mFrom = New Date OrElse mFrom <= d.年月日.Date) AndAlso (mTo = New Date OrElse d.年月日.Date <= mTo))
        For Each r As cCashRiyosya In If(mCashManager.mRiyosya, {}).Where(Function(x) x IsNot Nothing AndAlso x.PK_Key <> "")
            頁に並べる(arg印刷データ, "注意事項一覧　　" & r.simei & " 様", m印刷日, "作成者：" & m作成者,
                   選択.Where(Function(d) d.FK_利用者 = r.PK_Key).Select(Function(d) 行(幅, fc.d日付関係.西暦YMD(d.年月日), d.分類, fc.s文字関係.DecodeChar(d.内容, True))),
                   Function() 行(幅, "年月日", "分類", "内容"))
        Next
    End Sub
End Class
