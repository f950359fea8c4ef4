''' <summary>
''' The resident's burden rows (they have a data class, cデータ_利用者_負担, and the dialogs that write
''' T_利用者情報_負担額, and no designer's form): the columns they use.
''' </summary>
Public Class f利用者_負担画面
    Inherits f利用者_行一覧

    ''' <summary>
    ''' Tags give the column, a type name and sometimes a length; the int-tagged text boxes and the
    ''' varchar,1 check boxes differ only in the tag, because Add項目 reads just the column part.
    ''' </summary>
    Friend cmb制度 As New ComboBox With {.Tag = "制度,varchar"}
    Friend txt保険者番号 As New TextBox With {.Tag = "保険者番号,varchar,6", .ImeMode = ImeMode.Disable}
    Friend txt被保険者番号 As New TextBox With {.Tag = "被保険者番号,varchar,10", .ImeMode = ImeMode.Disable}
    Friend date有効期間_開始 As New MyDate With {.Tag = "有効期間_開始,datetime"}
    Friend date有効期間_終了 As New MyDate With {.Tag = "有効期間_終了,datetime"}
    Friend date交付年月日 As New MyDate With {.Tag = "交付年月日,datetime"}
    Friend txt助成費の支給方法 As New TextBox With {.Tag = "助成費の支給方法,varchar"}
    Friend txt利用者負担割合_小数点付き As New TextBox With {.Tag = "利用者負担割合_小数点付き,varchar", .ImeMode = ImeMode.Disable}
    Friend txt社福_食費のみ_軽減率 As New TextBox With {.Tag = "社福_食費のみ_軽減率,int", .ImeMode = ImeMode.Disable}
    Friend txt社福_居住費のみ_軽減率 As New TextBox With {.Tag = "社福_居住費のみ_軽減率,int", .ImeMode = ImeMode.Disable}
    Friend txt特定負担限度額_食費 As New TextBox With {.Tag = "特定負担限度額_食費,int", .ImeMode = ImeMode.Disable}
    Friend txt特定負担限度額_ユニット型個室 As New TextBox With {.Tag = "特定負担限度額_ユニット型個室,int", .ImeMode = ImeMode.Disable}
    Friend txt特定負担限度額_ユニット型準個室 As New TextBox With {.Tag = "特定負担限度額_ユニット型準個室,int", .ImeMode = ImeMode.Disable}
    Friend txt特定負担限度額_従来型個室 As New TextBox With {.Tag = "特定負担限度額_従来型個室,int", .ImeMode = ImeMode.Disable}
    Friend txt特定負担限度額_多床室 As New TextBox With {.Tag = "特定負担限度額_多床室,int", .ImeMode = ImeMode.Disable}
    ''' <summary>
    ''' Check boxes get no separate label: Add項目 fills their empty Text from the tag's column,
    ''' places them at x 10 and lets them size themselves.
    ''' </summary>
    Friend chk種類51_老人福祉施設 As New CheckBox With {.Tag = "種類51_老人福祉施設,varchar,1"}
    Friend chk種類54_小規模特養 As New CheckBox With {.Tag = "種類54_小規模特養,varchar,1"}
    Friend chk種類52_老人保健施設 As New CheckBox With {.Tag = "種類52_老人保健施設,varchar,1"}
    Friend chk種類55_介護医療院 As New CheckBox With {.Tag = "種類55_介護医療院,varchar,1"}
    Friend chk種類21_短期生活 As New CheckBox With {.Tag = "種類21_短期生活,varchar,1"}
    Friend chk種類22_短期老健 As New CheckBox With {.Tag = "種類22_短期老健,varchar,1"}
    Friend chk種類2A_短期医療院 As New CheckBox With {.Tag = "種類2A_短期医療院,varchar,1"}
    ''' <summary>
    ''' This is the only multiline field: Add項目 makes it 300 wide and moves down 48 + 8 = 56 pixels
    ''' below it instead of 24.
    ''' </summary>
    Friend txt備考 As New TextBox With {.Tag = "備考,varchar", .Multiline = True, .Height = 48}

    Public Sub New()
        ' Each choice starts with a number and a period before its name.
        cmb制度.Items.AddRange({"2.社会福祉法人等による利用者負担の減免措置", "3.利用者負担額減額・免除等", "4.特定入所者介護サービス費等"})
        ' Twenty-two single-row controls come first, so txt備考 starts at 8 + 22 × 24 = 536 and ends
        ' at 584, past the panel's 580-pixel height; the panel's AutoScroll then shows a scroll
        ' bar.
        Add項目(cmb制度, txt保険者番号, txt被保険者番号, date有効期間_開始, date有効期間_終了, date交付年月日, txt助成費の支給方法, txt利用者負担割合_小数点付き,
                txt社福_食費のみ_軽減率, txt社福_居住費のみ_軽減率, txt特定負担限度額_食費, txt特定負担限度額_ユニット型個室, txt特定負担限度額_ユニット型準個室,
                txt特定負担限度額_従来型個室, txt特定負担限度額_多床室, chk種類51_老人福祉施設, chk種類54_小規模特養, chk種類52_老人保健施設, chk種類55_介護医療院,
                chk種類21_短期生活, chk種類22_短期老健, chk種類2A_短期医療院, txt備考)
        Text = "負担額"
    End Sub
End Class
