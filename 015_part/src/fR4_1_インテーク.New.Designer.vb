<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fR4_1_インテーク
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn保存 As Button
    Friend WithEvents btn新規 As Button
    Friend WithEvents cmbアセスメント作成日 As ComboBox
    Friend WithEvents btn印刷 As Button
    Friend WithEvents btn削除 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents MyDate2 As MyDate
    Friend WithEvents gb保証人 As GroupBox
    Friend WithEvents MyHistoryCombo3 As MyHistoryCombo
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txt住所1_保証人 As TextBox
    Friend WithEvents hist市区町村_保証人 As MyHistoryCombo
    Friend WithEvents hist都道府県_保証人 As MyHistoryCombo
    Friend WithEvents tel保証人_携帯 As MyTel
    Friend WithEvents tel保証人 As MyTel
    Friend WithEvents zip保証人 As MyYubin
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txt住所2_保証人 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents gb本人住所 As GroupBox
    Friend WithEvents txt住所１_本人 As TextBox
    Friend WithEvents hist市区町村_本人 As MyHistoryCombo
    Friend WithEvents hist都道府県_本人 As MyHistoryCombo
    Friend WithEvents MyTel2 As MyTel
    Friend WithEvents MyTel1 As MyTel
    Friend WithEvents zip本人 As MyYubin
    Friend WithEvents Label3 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txt住所2_本人 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents gb緊急連絡先 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents MyHistoryCombo4 As MyHistoryCombo
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txt住所1_連絡先1 As TextBox
    Friend WithEvents hist市区町村_連絡先1 As MyHistoryCombo
    Friend WithEvents hist都道府県_連絡先1 As MyHistoryCombo
    Friend WithEvents MyTel5 As MyTel
    Friend WithEvents tel連絡先１ As MyTel
    Friend WithEvents zip連絡先1 As MyYubin
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents txt住所2_連絡先1 As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents gb介護保険 As GroupBox
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents txt被保番号 As TextBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents hist支援事業者_担当者1 As MyHistoryCombo
    Friend WithEvents cmb支援事業者1 As ComboBox
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents cmb保険者 As ComboBox
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents cmb要介護度 As ComboBox
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents date有効期間_終了 As MyDate
    Friend WithEvents date有効期間_開始 As MyDate
    Friend WithEvents 中止日付 As Label
    Friend WithEvents gb保険者意見 As GroupBox
    Friend WithEvents gb既往歴 As GroupBox
    Friend WithEvents MyHistoryCombo20 As MyHistoryCombo
    Friend WithEvents Label37 As Label
    Friend WithEvents MyHistoryCombo13 As MyHistoryCombo
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents gb一日の過ごし方 As GroupBox
    Friend WithEvents gb現在の居所 As GroupBox
    Friend WithEvents txt現在の居所 As TransTextbox
    Friend WithEvents gb一週間の過ごし方 As GroupBox
    Friend WithEvents gb特記事項 As GroupBox
    Friend WithEvents txt特記事項 As TransTextbox
    Friend WithEvents txt一週間の過ごし方 As TransTextbox
    Friend WithEvents gb生活史 As GroupBox
    Friend WithEvents txt生活史 As TransTextbox
    Friend WithEvents gb家族図 As GroupBox
    Friend WithEvents My家族図_画面用1 As My家族図_画面用
    Friend WithEvents gb在宅療養 As GroupBox
    Friend WithEvents txt目標_家族 As TransTextbox
    Friend WithEvents gb本人目標 As GroupBox
    Friend WithEvents txt目標_利用形態 As TransTextbox
    Friend WithEvents gb介護保険サービス As GroupBox
    Friend WithEvents Label52 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents pnl既往歴1 As Panel
    Friend WithEvents txt保険者意見 As TransTextbox
    Friend WithEvents txt既往歴_治療状況1 As TransTextbox
    Friend WithEvents gb現病名 As GroupBox
    Friend WithEvents Label27 As Label
    Friend WithEvents pnl現病名1 As Panel
    Friend WithEvents txt現病名_治療状況1 As TransTextbox
    Friend WithEvents MyHistoryCombo18 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo19 As MyHistoryCombo
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents txt備考1 As TransTextbox
    Friend WithEvents txt利用状況1 As TransTextbox
    Friend WithEvents pnl介護サービス利用歴1 As Panel
    Friend WithEvents MyHistoryCombo21 As MyHistoryCombo
    Friend WithEvents MyHistoryCombo22 As MyHistoryCombo
    Friend WithEvents gb趣味嗜好 As GroupBox
    Friend WithEvents txt趣味嗜好 As TransTextbox
    Friend WithEvents btn既往歴追加 As MyButton
    Friend WithEvents My病歴1 As MyPanel_R4_病歴
    Friend WithEvents My病歴2 As MyPanel_R4_病歴
    Friend WithEvents btn現病名_追加 As MyButton
    Friend WithEvents btn介護サービス_追加 As MyButton
    Friend WithEvents MyPanel_R4_介護サービス1 As MyPanel_R4_介護サービス
    Friend WithEvents Myビュー_R4_一日の過ごし方1 As Myビュー_R4_一日の過ごし方
    Friend WithEvents MyR4_verticalPageButtion1 As MyR4_verticalPageButtion
    Friend WithEvents btn緊急連絡先追加 As MyButton
    Friend WithEvents MyPanel_R4_緊急連絡先1 As MyPanel_R4_緊急連絡先
    Friend WithEvents pnl緊急連絡先 As Panel
    Friend WithEvents gbケアマネ連携 As GroupBox
    Friend WithEvents txtケアマネ連携 As TransTextbox
    Friend WithEvents gb書類 As GroupBox
    Friend WithEvents btn書類追加 As MyButton
    Friend WithEvents Pnl必要な書類 As Panel
    Friend WithEvents MyPanel_R4_添付ファイル1 As MyPanel_R4_添付ファイル
    Friend WithEvents MyFiles1 As MyFiles
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents MyHistoryCombo1 As MyHistoryCombo
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents txt在宅療養 As TransTextbox
    Friend WithEvents gb同居家族 As GroupBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents pnl同居家族 As Panel
    Friend WithEvents btn同居家族 As MyButton
    Friend WithEvents MyPanel_R4_同居家族1 As MyPanel_R4_同居家族
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents txt目標_本人 As TransTextbox
    Friend WithEvents txt目標_日付 As TransTextbox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents txt現病名_発症時日時1 As TransTextbox
    Friend WithEvents txt既往歴_発症時日時1 As TransTextbox
    Friend WithEvents Label30 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents RadioButton9 As RadioButton
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents hist書類名 As MyHistoryCombo
    Friend WithEvents chk確認 As CheckBox
    Friend WithEvents chk受領 As CheckBox
    Friend WithEvents chk提出依頼 As CheckBox
    Friend WithEvents chk不要 As CheckBox
    Friend WithEvents gb重要事項説明 As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents RadioButton8 As RadioButton
    Friend WithEvents Label35 As Label
    Friend WithEvents MyHistoryCombo2 As MyHistoryCombo
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton

End Class
