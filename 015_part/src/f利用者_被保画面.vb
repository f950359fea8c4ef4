''' <summary>
''' The resident's insurance certificates (they have a data class and the dialogs that write and read
''' M_利用者情報_被保険者証, and no designer's form): the columns they use.
''' </summary>
Public Class f利用者_被保画面
    Inherits f利用者_行一覧

    ''' <summary>
    ''' Each tag is a column name, a type name and, for some, a length, separated by commas; Add項目
    ''' labels the control with only the part before the first comma, here 保険者番号.
    ''' </summary>
    Friend txt保険者番号 As New TextBox With {.Tag = "保険者番号,varchar,6", .ImeMode = ImeMode.Disable}
    Friend txt被保険者番号 As New TextBox With {.Tag = "被保険者番号,varchar,10", .ImeMode = ImeMode.Disable}
    Friend cmb要介護状態区分等 As New ComboBox With {.Tag = "要介護状態区分等,varchar"}
    Friend cmb認定申請_状態 As New ComboBox With {.Tag = "認定申請_状態,varchar"}
    Friend date認定の有効期間_開始 As New MyDate With {.Tag = "認定の有効期間_開始,datetime"}
    Friend date認定の有効期間_終了 As New MyDate With {.Tag = "認定の有効期間_終了,datetime"}
    Friend date表示_有効期間_開始 As New MyDate With {.Tag = "表示_有効期間_開始,datetime"}
    Friend date表示_有効期間_終了 As New MyDate With {.Tag = "表示_有効期間_終了,datetime"}
    Friend txt支援事業者_番号1 As New TextBox With {.Tag = "支援事業者_番号1,varchar,10", .ImeMode = ImeMode.Disable}
    Friend date支援事業者_名称1_届出年月日 As New MyDate With {.Tag = "支援事業者_名称1_届出年月日,datetime"}
    Friend txt地域包括支援センター事業者番号 As New TextBox With {.Tag = "地域包括支援センター事業者番号,varchar", .ImeMode = ImeMode.Disable}

    Public Sub New()
        ' The items are plain strings added in display order; the 認定申請_状態 combo below offers a
        ' single choice.
        cmb要介護状態区分等.Items.AddRange({"要支援１", "要支援２", "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"})
        cmb認定申請_状態.Items.AddRange({"4.認定済（新規）"})
        ' Add項目 stacks the controls in argument order; none is a check box or a multiline text
        ' box, so each one moves down 24 pixels from 8, and the eleventh lands at y 248.
        Add項目(txt保険者番号, txt被保険者番号, cmb要介護状態区分等, cmb認定申請_状態, date認定の有効期間_開始, date認定の有効期間_終了, date表示_有効期間_開始,
                date表示_有効期間_終了, txt支援事業者_番号1, date支援事業者_名称1_届出年月日, txt地域包括支援センター事業者番号)
        Text = "被保険者証"
    End Sub
End Class
