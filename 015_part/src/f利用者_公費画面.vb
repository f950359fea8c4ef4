' Builds the public-subsidy screen in code. Field initializers create the scheme radio buttons and
' service-type labels through R and L, and each of these places its control by its running
' position and adds it to the form. The constructor then wraps the list and the two insurer combos
' in panels and adds the remaining inputs with their captions. Inputs carry Tags of column, type
' and length, and each scheme radio adds the key its column stores as a fourth field.
Option Strict Off
Option Explicit On

''' <summary>
''' A resident's public-subsidy (公費) entry screen that c利用者_公費画面 drives: the entry list, the scheme
''' buttons (Tag value = the scheme key that 制度 stores, Text = the scheme caption GetKohiSeido looks up),
''' the numbers, the amount, the validity period, and the scheme's details and service-type labels.
''' </summary>
Public Class f利用者_公費画面
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts the labels L has made so far. It is declared before the label fields so it is already
    ''' 0 when their initializers run, because VB runs field initializers in declaration order.
    ''' </summary>
    Private mLblCount As Integer = 0
    Friend My利用者パネル1 As New My利用者パネル With {.Location = New Point(10, 10), .Width = 760}
    Friend lst公費 As New MyGradSelectList With {.Dock = DockStyle.Fill}
    Friend cmb保険者番号 As New ComboBox With {.Tag = "保険者番号,varchar,50", .DropDownStyle = ComboBoxStyle.DropDownList, .Width = 200}
    Friend cmb被保険者番号 As New ComboBox With {.Tag = "被保険者番号,varchar,50", .Width = 150}
    Friend cmb負担者番号 As New ComboBox With {.Tag = "公費負担者番号,varchar,8", .Location = New Point(420, 270), .Width = 120}
    Friend cmb受給者番号 As New ComboBox With {.Tag = "公費受給者番号,varchar,7", .Location = New Point(420, 300), .Width = 120}
    Friend cmb支払い額 As New ComboBox With {.Tag = "利用者負担額,int", .Location = New Point(420, 330), .Width = 120}
    Friend date有効期間_開始 As New MyDate With {.Tag = "有効期間_開始,datetime", .Location = New Point(420, 360)}
    Friend date有効期間_終了 As New MyDate With {.Tag = "有効期間_終了,datetime", .Location = New Point(600, 360)}
    Friend lbl法別番号 As New My3Dパネル With {.Location = New Point(420, 400), .Size = New Size(60, 22)}
    Friend lbl資格証明等 As New My3Dパネル With {.Location = New Point(490, 400), .Size = New Size(120, 22)}
    Friend lbl公費の給付率 As New My3Dパネル With {.Location = New Point(620, 400), .Size = New Size(60, 22)}
    Friend btn新規 As New Button With {.Tag = "新規", .Text = "新規", .Location = New Point(420, 600)}
    Friend btn保存 As New Button With {.Tag = "保存", .Text = "保存", .Location = New Point(510, 600)}
    Friend btn削除 As New Button With {.Tag = "削除", .Text = "削除", .Location = New Point(600, 600)}

    ''' <summary>
    ''' Field initializers call R in declaration order, so these buttons exist and are on the form
    ''' before New's body runs. The part after the colon tells apart schemes that share a leading
    ''' number, as with 51:1 and 51:2.
    ''' </summary>
    Friend RadioButton1 As RadioButton = R("10:1", "1.感染症の予防「一般患者に対する医療」", 0)
    Friend radio結核予防_廃止 As RadioButton = R("11:1", "2.結核予防法「従業禁止、命令入所者の医療」", 1)
    Friend RadioButton3 As RadioButton = R("21:1", "3.障害者自立支援法「通院医療」", 2)
    Friend RadioButton4 As RadioButton = R("15:1", "4.身体障害者福祉法「更正医療」", 3)
    Friend RadioButton5 As RadioButton = R("19:1", "5.原子爆弾被害者「一般疾病医療費の給付」", 4)
    Friend RadioButton6 As RadioButton = R("54:1", "6.難病法「難病の患者に対する医療」", 5)
    Friend RadioButton18 As RadioButton = R("86:1", "7.被爆体験者精神影響等調査研究事業", 6)
    Friend RadioButton7 As RadioButton = R("51:1", "8.特定疾患「治療研究に係わる医療の給付」", 7)
    Friend RadioButton8 As RadioButton = R("51:2", "9.先天性血液凝固「治療研究に係わる医療の給付」", 8)
    Friend RadioButton9 As RadioButton = R("88:1", "10.水俣病総合対策「療養費及び研究治療費の支給」", 9)
    Friend RadioButton10 As RadioButton = R("88:2", "11.メチル水銀「研究治療費の支給」", 10)
    Friend RadioButton11 As RadioButton = R("87:1", "12.有機ヒ素化合物「医療費の支給」", 11)
    Friend RadioButton12 As RadioButton = R("66:1", "13.石綿「指定疾病に係る医療」", 12)
    Friend RadioButton13 As RadioButton = R("57:1", "14.特別対策(障害者施策)「経過措置」", 13)
    Friend RadioButton14 As RadioButton = R("58:1", "15.特別対策(障害者施策)「全額免除」", 14)
    Friend RadioButton15 As RadioButton = R("81:1", "16.原爆被害者の訪問介護利用者「介護の給付」", 15)
    Friend RadioButton16 As RadioButton = R("81:2", "17.原爆被害者の介護保険等利用者「介護の給付」", 16)
    ''' <summary>
    ''' Index 17 puts this button at x 600, y 70 + 8·18 = 214. New shows it only when
    ''' FCLib.PropIni.Is公費_中国残留邦人 is set; otherwise its slot stays empty.
    ''' </summary>
    Friend RadioButton2 As RadioButton = R("25:1", "18.中国残留邦人等「介護支援給付」", 17)
    Friend RadioButton17 As RadioButton = R("12:1", "19.生活保護法の「介護扶助」", 18)

    Friend lblサービス種類_11_訪問介護 As Label = L("訪問介護")
    Friend lblサービス種類_12_訪問入浴 As Label = L("訪問入浴")
    Friend lblサービス種類_13_訪問看護 As Label = L("訪問看護")
    Friend lblサービス種類_14_訪問リハ As Label = L("訪問リハ")
    Friend lblサービス種類_15_通所介護 As Label = L("通所介護")
    Friend lblサービス種類_16_通所リハ As Label = L("通所リハ")
    Friend lblサービス種類_17_福祉用具 As Label = L("福祉用具")
    Friend lblサービス種類_21_短期生活 As Label = L("短期生活")
    Friend lblサービス種類_22_短期老健 As Label = L("短期老健")
    Friend lblサービス種類_23_短期医療 As Label = L("短期医療")
    Friend lblサービス種類_27_特定施設短期利用 As Label = L("特定施設短期")
    Friend lblサービス種類_28_地域特定施設短期利用 As Label = L("地域特定短期")
    Friend lblサービス種類_2A_短期医療院 As Label = L("短期医療院")
    Friend lblサービス種類_31_療養指導 As Label = L("療養指導")
    Friend lblサービス種類_32_共同生活 As Label = L("共同生活")
    Friend lblサービス種類_33_特定施設 As Label = L("特定施設")
    Friend lblサービス種類_36_地域特定施設 As Label = L("地域特定施設")
    Friend lblサービス種類_38_GH短期利用 As Label = L("GH短期利用")
    Friend lblサービス種類_51_福祉施設 As Label = L("福祉施設")
    Friend lblサービス種類_52_保健施設 As Label = L("保健施設")
    Friend lblサービス種類_53_医療施設 As Label = L("医療施設")
    Friend lblサービス種類_54_小規模特養 As Label = L("小規模特養")
    Friend lblサービス種類_55_介護医療院 As Label = L("介護医療院")
    Friend lblサービス種類_71_夜間訪問介護 As Label = L("夜間訪問介護")
    Friend lblサービス種類_72_認知通所 As Label = L("認知通所")
    Friend lblサービス種類_73_小規模多 As Label = L("小規模多機能")

    Public Sub New()
        Text = "公費" : ClientSize = New Size(780, 640)
        RadioButton2.Visible = FCLib.PropIni.Is公費_中国残留邦人
        Dim pnlList As New Panel With {.Location = New Point(10, 70), .Size = New Size(390, 560)}
        pnlList.Controls.Add(lst公費)
        ' The insurer and insured-number combos have no location of their own, so each panel
        ' places its combo at its top-left. The panels sit at y 245, just below the last scheme
        ' row (i = 18 at y 232).
        Dim pnl保険者 As New Panel With {.Location = New Point(420, 245), .Size = New Size(210, 24)}
        pnl保険者.Controls.Add(cmb保険者番号)
        Dim pnl被保険者 As New Panel With {.Location = New Point(640, 245), .Size = New Size(160, 24)}
        pnl被保険者.Controls.Add(cmb被保険者番号)
        ' Each caption sits at x 330, 3 pixels lower than the field it names. The radios and
        ' service labels are already in Controls from R and L.
        Controls.AddRange({My利用者パネル1, pnlList, pnl保険者, pnl被保険者, cmb負担者番号, cmb受給者番号, cmb支払い額,
                           date有効期間_開始, date有効期間_終了, lbl法別番号, lbl資格証明等, lbl公費の給付率, btn新規, btn保存, btn削除,
                           New Label With {.Text = "負担者番号", .Location = New Point(330, 273), .AutoSize = True},
                           New Label With {.Text = "受給者番号", .Location = New Point(330, 303), .AutoSize = True},
                           New Label With {.Text = "支払い額", .Location = New Point(330, 333), .AutoSize = True},
                           New Label With {.Text = "有効期間", .Location = New Point(330, 363), .AutoSize = True}})
    End Sub

    ''' <summary>A scheme button of row i, storing its key into 制度.</summary>
    Private Function R(key As String, caption As String, i As Integer) As RadioButton
        ' Odd indices go right (x 600) and even ones left (x 420), two to a row and 18 pixels
        ' apart; for example, i = 5 gives x 600, y 70 + 2·18 = 106.
        Dim rb As New RadioButton With {.Tag = "制度,varchar,50," & key, .Text = caption, .AutoSize = True, .Location = New Point(If(i Mod 2 = 1, 600, 420), 70 + (i \ 2) * 18)}
        Controls.Add(rb)
        Return rb
    End Function

    ''' <summary>A service-type label, laid out six to a row below the scheme details.</summary>
    Private Function L(caption As String) As Label
        ' Label k goes to column k mod 6 and row k \ 6. The 26 labels fill four rows of six and
        ' two on a fifth, the last (k = 25) at x 480, y 440 + 4·22 = 528.
        Dim lb As New Label With {.Text = caption, .AutoSize = True, .Location = New Point(420 + (mLblCount Mod 6) * 60, 440 + (mLblCount \ 6) * 22)}
        mLblCount += 1
        Controls.Add(lb)
        Return lb
    End Function
End Class
