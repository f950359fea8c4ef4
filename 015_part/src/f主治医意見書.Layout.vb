''' <summary>The form's controls, created and laid out in declaration order (see m宣言順レイアウト).</summary>
Partial Class f主治医意見書

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim ctls As List(Of Control) = 宣言コントロール作成(Me)
        txt身長.Tag = "身長"
        txt体重.Tag = "体重"
        ' 身長 and 体重 are typed into the masked boxes, each after a label of its name; the text boxes carry them (c主治医意見書).
        txt身長.Visible = False
        txt体重.Visible = False
        ' A click into a masked box focuses it: Mono's MaskedTextBox takes no focus from a click while the form's active
        ' control is one hidden by the section switch (a TextBox focuses itself), and what is typed is lost.
        For Each m As Control In {mtb身長, mtb体重}
            ctls.Insert(ctls.IndexOf(m), New Label With {.Name = m.Name.Substring(3), .AutoSize = True})
            AddHandler m.MouseDown, Sub(s, e) CType(s, Control).Focus()
        Next
        ' The resident's and the doctor's particulars the sheet copies in (複写, 主治医, 歯科医), under the resident's columns'
        ' names, each after a label of its column.
        For Each t In {(CType(zip本人, Control), "住所_郵便番号"), (hist都道府県_本人, "住所_都道府県"), (hist市区町村_本人, "住所_市区町村"),
                       (txt本人_住所_その他1, "住所_その他"), (txt本人_住所_その他2, "住所_その他2"), (tel本人, "電話番号"),
                       (cmb主治医_病院名, "主治医_病院名"), (txt医師名, "主治医_氏名"), (zip主治医, "主治医_郵便番号"),
                       (hist都道府県_主治医, "主治医_都道府県"), (hist市区町村_主治医, "主治医_市区町村"), (txt住所１_主治医, "主治医_住所"),
                       (tel主治医, "主治医_TEL"), (fax主治医, "主治医_FAX")}
            t.Item1.Tag = t.Item2 & ",varchar"
            ctls.Insert(ctls.IndexOf(t.Item1), New Label With {.Name = t.Item2, .AutoSize = True})
        Next
        ' The 程度 (軽・中・重) radios of the panels the sheet clears with their check box (c主治医意見書's RadioButtonクリア),
        ' tagged with the column and value; the column's label heads each panel.
        For Each t In {(pnl_rb右下肢, "麻痺_右下肢"), (pnl_rb左上肢, "麻痺_左上肢"), (pnl_rb左下肢, "麻痺_左下肢"),
                       (pnl_rb麻痺その他, "麻痺_その他"), (pnl_rb関節拘縮, "関節拘縮"), (pnl_rb関節の痛み, "関節痛み")}
            Dim i As Integer = ctls.IndexOf(t.Item1)
            For Each r As RadioButton In ctls.Skip(i + 1).Take(3)
                r.Tag = "身体状態_" & t.Item2 & "_程度,varchar,10," & "軽中重"(ctls.IndexOf(r) - i - 1)
            Next
            ctls.Insert(i + 1, New Label With {.Name = "身体状態_" & t.Item2 & "_程度", .AutoSize = True})
        Next
        宣言順に配置(Me, ctls, {Pnl_基本情報, Pnl1, Panel2, Panel3, Panel4, Panel5}, {gb切り替えボタン, My療養管理_医師向け_計画書PageButton1})
        For Each c As Control In ctls
            If c.Name Like "btn#" Then c.Text = c.Name.Substring(3) ' the section buttons: their section's number
            If TypeOf c Is RadioButton AndAlso c.Tag IsNot Nothing Then c.Text = CStr(c.Tag).Split(","c)(3)
        Next
    End Sub
End Class
