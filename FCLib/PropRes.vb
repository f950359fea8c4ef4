''' <summary>
''' Values the program holds while it runs: the database in use, the login user and the print choices.
''' </summary>
Partial Public Class PropRes
    Public Shared Property SQL_ServerName As String = ""
    Public Shared Property SQL_Instance As String = ""
    Public Shared Property SQL_DbName As String = ""
    Public Shared Property LoginUserId As String = ""

    Public Shared Property LoginUserName As String = ""
    Public Shared Property IsUserAdmin As Boolean
    Public Shared Property IsSQL_Server_ログイン成功 As Boolean

    ''' <summary>
    ''' The login user as "id" for the log.
    ''' </summary>
    Public Shared ReadOnly Property LoginUser As String
        Get
            Return LoginUserId
        End Get
    End Property

    ''' <summary>
    ''' The title of the program's message boxes.
    ''' </summary>
    Public Shared Property AppTitle As String = "FirstCare"

    ''' <summary>
    ''' The file with the news of an update and the prefix of the update packages, in the download folder.
    ''' </summary>
    Public Const DOWNLOAD_MESSAGE_TEXT As String = "message.txt"
    Public Const DOWNLOAD_FC_PROJECT_PREFIX As String = "FirstCare"

    ''' <summary>
    ''' What the user may use; all, until the program narrows it for a user.
    ''' </summary>
    Public Shared IsUserSyokuin As Boolean = True, IsUserTabRiyosya As Boolean = True, IsUserTabSeikyu As Boolean = True, IsUserTabToroku As Boolean = True
    Public Shared IsUser推移グラフ_事業者別 As Boolean = True, IsUser推移グラフ_利用者別 As Boolean = True, IsUser推移グラフ_自社実績推移 As Boolean = True
    Public Shared IsUser権限_付帯サービス更新機能 As Boolean = True, IsUser権限_加減算設定 As Boolean = True, IsUser権限_実績更新 As Boolean = True, IsUser権限_施設サービス計画書更新機能 As Boolean = True, IsUser権限_月間個人実績更新機能 As Boolean = True
    Public Shared IsUser統計情報_アセスメント As Boolean = True, IsUser統計情報_スケジュール実績 As Boolean = True, IsUser統計情報_利用者 As Boolean = True, IsUser統計情報_登録情報 As Boolean = True
    Public Shared IsUser設定現況_サービス計画 As Boolean = True, IsUser設定現況_スケジュール実績 As Boolean = True, IsUser設定現況_月間スケジュール As Boolean = True

    ''' <summary>
    ''' The choices of the print dialogs, read by the prints that follow.
    ''' </summary>
    Public Shared DlgPrintDate, DlgPrintTaisyoNengetu, DlgWakugaiInsatuBi, 印刷設定_居宅サービス計画_枠外作成年月日 As Date
    Public Shared DlgPrintByJigyosyo, DlgPrintBy1CopyByJigyosyo, DlgPrintSyurui99, DlgPrintCalendar, DlgPrintKohi, DlgPrintRiyoBepyo, DlgPrintRiyohyo As Boolean
    Public Shared DlgPrintStampBox, DlgPrintTeikyoBepyo, DlgPrintTeikyohyo, DlgKeikakusyoPrtSyomei, IsDlgサービス提供証明書_印刷中 As Boolean
    Public Shared 印刷設定_居宅サービス計画_枠外作成年月日_未入力でも印刷 As Boolean
    Public Shared DlgPrintBusu As Integer = 1
    Public Shared DlgPrintAmikake, Dlg支援経過印刷順序 As Integer
    Public Shared DlgPrintTaisyoPlanJotai As String = ""
    Public Shared DlgPrintケアマネ_氏名 As String = "", DlgPrintケアマネ_専門員番号 As String = "", Dlg計画書_利用者同意欄の文章 As String = ""
End Class
