' Builds a printed nutrition screening, assessment and monitoring report from an array of records
' and optional print options. The constructor fills the header from the options and takes the
' user's name, profile and free-text fields from the last record in the array. It also sets up the
' page layout, adds a runtime footer box, and binds a table built from all the records as the
' report's DataSource. As each detail section prints, its BeforePrint handler recomputes the fonts
' of the writer-name and process boxes from their current text. Checkbox labels are marked by
' comparing each label's Tag with the user's sex value.
Imports FCLib
Imports FCLib.fc
Imports FCLib.fc.fc文字列
Imports FCLib.fc.d日付関係

Partial Public Class rpt栄養S_A_M
    Inherits FcReports.レポート_base

    Private WithEvents lbl低中高4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl作成年月日 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl記入者 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl生年月日_暦 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl生年月日_年 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl生年月日_月 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl生年月日_日 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents lbl様 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txtプロセス1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtプロセス2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtプロセス3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtプロセス4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox12 As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>
    ''' Stays Nothing when no records are passed; otherwise it holds the table bound as the report's
    ''' data source.
    ''' </summary>
    Private データ_DataTable As DataTable = Nothing
    ''' <summary>
    ''' Both arguments are optional. Without data, only the designer components are initialised and
    ''' nothing is bound. Print options are read only when data is also given.
    ''' </summary>
    Public Sub New(Optional ByVal データ() As cデータ_サービス計画_栄養ケア計画_S_A_M = Nothing, Optional ByVal 印刷オプション As cデータ_サービス計画_栄養ケア計画_S_A_M_印刷オプション = Nothing)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        Dim Txt計画作成者 As String = ""
        If データ IsNot Nothing Then
            If 印刷オプション IsNot Nothing Then
                With 印刷オプション
                    ' The writer's name is looked up by staff code through mCashManager.
                    lbl記入者.Text = mCashManager.Get職員情報(.記入者_職員コード).氏名
                    lbl作成年月日.Text = 和暦YMD(.作成年月日, True)
                End With
            End If

            レイアウト = fcReport印刷.fcレポートレイアウト作成("栄養スクリーニング・アセスメント・モニタリング", fcReport印刷.fc_レイアウトパターン.ノーマル_なし_長タイトル用)
            レイアウト.Txtヘッダ中央.Font = New Font("ＭＳ ゴシック", 15)
            ' An empty array skips all per-user header fields. The risk-level fonts are still set
            ' and the table built from the empty array is still bound.
            If 0 < データ.Length Then
                ' Only the last element feeds the header: with three records, index 2 supplies the
                ' user, the wishes text and the family text.
                With データ(データ.Length - 1)
                    レイアウト = fcReport印刷.fcレポートレイアウト作成("栄養スクリーニング・アセスメント・モニタリング", fcReport印刷.fc_レイアウトパターン.ノーマル_なし_長タイトル用)
                    レイアウト.Txtヘッダ中央.Font = New Font("ＭＳ ゴシック", 15)
                    レイアウト.Txtフッタ右.Text = "：栄養ｽｸﾘｰﾆﾝｸﾞ・ｱｾｽﾒﾝﾄ・ﾓﾆﾀﾘﾝｸﾞ"

                    ' This footer box is created at runtime and registered in the layout's footer
                    ' controls under its Name, so the layout prints it beside the standard footer
                    ' texts.
                    Dim txtフッター名前 As New GrapeCity.ActiveReports.SectionReportModel.TextBox()
                    txtフッター名前.Height = 0.1590551!
                    txtフッター名前.Left = 0.2086614!
                    txtフッター名前.Name = "txtフッター名前"
                    txtフッター名前.Style = "text-align: right; vertical-align: middle"
                    txtフッター名前.Text = データ(データ.Length - 1).利用者氏名
                    txtフッター名前.Top = 0.07244095!
                    txtフッター名前.Visible = True
                    txtフッター名前.Width = 4.690551!
                    レイアウト._フッタコントロール.Add("txtフッター名前", txtフッター名前)
                    ' The font is computed after Text is set because getLabel receives the text it
                    ' must fit.
                    txtフッター名前.Font = rpt栄養ケア計画書_base.getLabel(txtフッター名前, データ(データ.Length - 1).利用者氏名, 10, 6, 24)

                    レイアウト.Txtフッタ左.Font = rpt栄養ケア計画書_base.getLabel(レイアウト.Txtフッタ左, レイアウト.Txtフッタ左.Text, 10, 6, 50)
                    レイアウト.Txtフッタ左.Height = 0.3
                    レイアウト.Txtフッタ左.Width = 2.544488!

                    With mCashManager.Get利用者情報(.FK_利用者)
                        txtフリガナ.Text = .simeiKana
                        txtフリガナ.Font = rpt栄養ケア計画書_base.getLabel(txtフリガナ, txtフリガナ.Text, 8, 6, 25)

                        txt氏名.Text = .simei
                        txt氏名.Font = rpt栄養ケア計画書_base.getLabel(txt氏名, txt氏名.Text, 10, 4.9, 23)

                        ' The honorific label copies the name's computed font so both print at the
                        ' same size.
                        lbl様.Font = txt氏名.Font

                        lbl記入者.Font = rpt栄養ケア計画書_base.getLabel(lbl記入者, lbl記入者.Text, 9, 6, 18)

                        lbl生年月日_暦.Text = Get元号(.birth)
                        lbl生年月日_年.Text = GetJapaneseEraYearAs元Or00(.birth)
                        ' Month and day are zero-padded, so a birth date of March 5 prints "03"
                        ' and "05".
                        lbl生年月日_月.Text = .birth.Month.ToString("00")
                        lbl生年月日_日.Text = .birth.Day.ToString("00")

                        If 印刷オプション IsNot Nothing Then
                            ' Age is measured up to the creation date in the print options, so
                            ' without options the age box stays empty.
                            txt年齢.Text = 年齢(.birth, 印刷オプション.作成年月日).ToString + "歳"
                        End If
                        ' Both sex labels are checked against the same value. The one whose Tag
                        ' matches shows ■ and the other shows □; if neither matches, both show □.
                        Is選択肢チェック(lbl利用者_女, .seibetu)
                        Is選択肢チェック(Lbl利用者_男, .seibetu)
                    End With
                    txt身体状況_栄養_食事に関する意向.Text = .身体状況_栄養_食事に関する意向

                    txt要介護度_病名_特記事項.Text = .要介護度_病名_特記事項等
                    txt家族構成とキーパーソン.Text = .家族構成とキーパーソン
                End With
            End If
            ' These four boxes get a fixed font and character spacing instead of text-fitted
            ' fonts, and only when data is given.
            txt低栄養状態のリスクレベル1.Font = New Font("ＭＳ ゴシック", 12.5)
            txt低栄養状態のリスクレベル2.Font = New Font("ＭＳ ゴシック", 12.5)
            txt低栄養状態のリスクレベル3.Font = New Font("ＭＳ ゴシック", 12.5)
            txt低栄養状態のリスクレベル4.Font = New Font("ＭＳ ゴシック", 12.5)

            txt低栄養状態のリスクレベル1.CharacterSpacing = 6
            txt低栄養状態のリスクレベル2.CharacterSpacing = 6
            txt低栄養状態のリスクレベル3.CharacterSpacing = 6
            txt低栄養状態のリスクレベル4.CharacterSpacing = 6
            データ_DataTable = cデータ_サービス計画_栄養ケア計画_S_A_M.Get_印刷データテーブル(データ)
            ' Binding comes last, so every header control is filled before rows start driving the
            ' detail section.
            Me.DataSource = データ_DataTable
        End If

    End Sub

    ''' <summary>
    ''' ActiveReports fires BeforePrint for each detail section after its fields are filled from the
    ''' current row. Each row's writer names and process texts therefore get fonts sized to their
    ''' own text.
    ''' </summary>
    Private Sub Detail_BeforePrint(sender As Object, e As EventArgs) Handles Detail.BeforePrint

        txt記入者名1.Font = rpt栄養ケア計画書_base.getLabel(txt記入者名1, txt記入者名1.Text, 9, 5, 20)
        txt記入者名2.Font = rpt栄養ケア計画書_base.getLabel(txt記入者名2, txt記入者名2.Text, 9, 5, 20)
        txt記入者名3.Font = rpt栄養ケア計画書_base.getLabel(txt記入者名3, txt記入者名3.Text, 9, 5, 20)
        txt記入者名4.Font = rpt栄養ケア計画書_base.getLabel(txt記入者名4, txt記入者名4.Text, 9, 5, 20)


        txtプロセス1.Font = rpt栄養ケア計画書_base.getLabel(txtプロセス1, txtプロセス1.Text, 9, 6, 18)
        txtプロセス2.Font = rpt栄養ケア計画書_base.getLabel(txtプロセス2, txtプロセス2.Text, 9, 6, 18)
        txtプロセス3.Font = rpt栄養ケア計画書_base.getLabel(txtプロセス3, txtプロセス3.Text, 9, 6, 18)
        txtプロセス4.Font = rpt栄養ケア計画書_base.getLabel(txtプロセス4, txtプロセス4.Text, 9, 6, 18)

    End Sub


    ''' <summary>
    ''' Marks the label with ■ when its Tag text exactly equals the comparison string, otherwise
    ''' with □. It returns whether the two matched.
    ''' </summary>
    Private Function Is選択肢チェック(ByRef lbl As GrapeCity.ActiveReports.SectionReportModel.Label, ByVal 比較文字列 As String) As Boolean
        If lbl.Tag.ToString = 比較文字列 Then
            lbl.Text = "■"
            Return True
        Else
            lbl.Text = "□"
        End If
        Return False
    End Function
End Class
