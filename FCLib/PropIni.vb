''' <summary>
''' Settings read from the program's ini file (fc.IniFc).
''' </summary>
Partial Public Class PropIni
    ''' <summary>
    ''' [MSEE] ds; empty gives this computer's name.
    ''' </summary>
    Public Shared Property MSEE_ServerName As String
        Get
            ' VB compares strings so that Nothing equals "", so a key that GetString returns as
            ' Nothing falls back to the machine name just as an empty one does; a value made only
            ' of spaces is not "" and is returned unchanged.
            Dim ds As String = fc.IniFc.GetString("MSEE", "ds")
            ' Since this fallback runs on every read, the getter never returns "", even right
            ' after the setter has saved a blank value.
            If ds = "" Then ds = Environment.MachineName
            Return ds
        End Get
        Set(value As String)
            ' The value is written as given, with no trimming. Writing "" here does not clear the
            ' server: the next read gives this computer's name again.
            fc.IniFc.PutString("MSEE", "ds", value)
        End Set
    End Property

    Public Shared ReadOnly Property MSEE_InstanceName As String
        Get
            ' Unlike the server name, there is no fallback here: an unset instance comes back as
            ' whatever GetString gives for it.
            Return fc.IniFc.GetString("MSEE", "instance")
        End Get
    End Property

    Public Shared ReadOnly Property MSEE_DbName As String
        Get
            ' As with the instance, no default is applied: an unset database name is passed back
            ' empty to the caller that builds the connection.
            Return fc.IniFc.GetString("MSEE", "db")
        End Get
    End Property

    ''' <summary>
    ''' The ini file named (firstCare.ini, color.ini, message.ini) beside the exe.
    ''' </summary>
    Private Shared Function iniOf(ByVal iFile As String) As cIniFile
        ' Lower-casing makes the match ignore case. The default argument "firstCare.ini" therefore
        ' lands on the "firstcare.ini" case, and so does "FIRSTCARE.INI".
        Select Case iFile.ToLower
            ' Returns the shared fc.IniFc object itself. If the program points fc.IniFc at another
            ' file, every default read and write here follows it, not the file beside the exe.
            Case "firstcare.ini" : Return fc.IniFc
            ' VB cases do not fall through. When IniColor (or IniMsg below) is Nothing, control
            ' leaves the Select and reaches the line that opens the file beside the exe.
            Case "color.ini" : If fc.IniColor IsNot Nothing Then Return fc.IniColor
            Case "message.ini" : If fc.IniMsg IsNot Nothing Then Return fc.IniMsg
        End Select
        ' Any other name, and color or message when the shared object is unset, gets a new
        ' cIniFile on each call; nothing is cached. The path uses the name as passed, not the
        ' lowered form.
        Return New cIniFile(fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(iFile))
    End Function

    Public Shared Function GetString(ByVal iSection As String, ByVal iKey As String, Optional ByVal iFile As String = "firstCare.ini") As String
        ' Every public read goes through iniOf, so iFile alone picks the file; section and key are
        ' passed on unchanged.
        Return iniOf(iFile).GetString(iSection, iKey)
    End Function

    Public Shared Function GetInt(ByVal iSection As String, ByVal iKey As String, Optional ByVal iFile As String = "firstCare.ini") As Integer
        ' The text goes through fc.ToInt, so what an unset or non-numeric value yields is whatever
        ' ToInt makes of that text.
        Return fc.ToInt(GetString(iSection, iKey, iFile))
    End Function

    Public Shared Sub SetString(ByVal iSection As String, ByVal iKey As String, ByVal iValue As String, Optional ByVal iFile As String = "firstCare.ini")
        ' The write uses the same object iniOf picked for reads. A value set here is therefore
        ' read back from the same file by GetString with the same iFile.
        iniOf(iFile).PutString(iSection, iKey, iValue)
    End Sub

    ''' <summary>
    ''' "r,g,b" as a colour; a colour not set in color.ini ("") is Color.Empty, the control's own colour.
    ''' </summary>
    Public Shared Function ToRGB(ByVal iRGB As String, Optional ByVal iAlpha As Integer = 255) As Drawing.Color
        ' Example: "255,128,0" splits into three parts and gives an opaque colour with R 255, G
        ' 128, B 0. Parts after the third are ignored, and the parts are not trimmed before
        ' fc.ToInt.
        Dim v As String() = iRGB.Split(","c)
        ' An empty string splits into a single element, so "" (and any text with fewer than two
        ' commas) gives Color.Empty here.
        If v.Length < 3 Then Return Drawing.Color.Empty
        ' Color.FromArgb throws ArgumentException for any of alpha, red, green or blue outside 0
        ' to 255, so each part must be in that range.
        Return Drawing.Color.FromArgb(iAlpha, fc.ToInt(v(0)), fc.ToInt(v(1)), fc.ToInt(v(2)))
    End Function

    ' The named settings: a flag is "1" when on; a list is comma-separated; a colour is "r,g,b" in color.ini.
    Private Shared Function GetStr(ByVal iSection As String, ByVal iKey As String) As String
        ' GetStr and SetStr always use the default firstCare.ini; only Clr below reads color.ini.
        Return GetString(iSection, iKey)
    End Function
    Private Shared Sub SetStr(ByVal iSection As String, ByVal iKey As String, ByVal iValue As String)
        SetString(iSection, iKey, iValue)
    End Sub
    Private Shared Function B(ByVal iSection As String, ByVal iKey As String) As Boolean
        ' Only the exact text "1" is on; "true", "yes", "01" and " 1" all read as off.
        Return "1" = GetString(iSection, iKey)
    End Function
    Private Shared Sub SetB(ByVal iSection As String, ByVal iKey As String, ByVal iValue As Boolean)
        ' Off is written as "" rather than "0", so clearing a flag leaves the key empty. B reads
        ' both "" and "0" as off.
        SetString(iSection, iKey, If(iValue, "1", ""))
    End Sub
    Private Shared Function Lst(ByVal iSection As String, ByVal iKey As String) As List(Of String)
        Dim v As String = GetString(iSection, iKey)
        ' Without the empty check, Split would give a list holding one "" item. Non-empty text is
        ' split as it stands, so "a,,b" gives three items, the middle one empty, with no trimming.
        Return If(v = "", New List(Of String), New List(Of String)(v.Split(","c)))
    End Function
    Private Shared Function Pt(ByVal iSection As String, ByVal iKey As String) As Drawing.Point
        ' The appended comma makes sure a second element exists, so v(1) never goes out of range.
        ' "" becomes {"",""}, and "100,200" becomes {"100","200",""}, giving Point(100,200).
        Dim v As String() = (GetString(iSection, iKey) & ",").Split(","c)
        Return New Drawing.Point(fc.ToInt(v(0)), fc.ToInt(v(1)))
    End Function
    Private Shared Function Clr(ByVal iKey As String, ByVal iDefault As Drawing.Color) As Drawing.Color
        ' Colours come from section 色 of color.ini, through iniOf, so the shared fc.IniColor is
        ' used when it is set.
        Dim v As String = GetString("色", iKey, "color.ini")
        ' Only an empty value takes iDefault. Text that is set but has fewer than three parts (say
        ' "12") goes to ToRGB and gives Color.Empty, not the default.
        Return If(v = "", iDefault, ToRGB(v))
    End Function

    Public Shared Function Get介護予防_文字色() As Drawing.Color
        ' Unset means plain black text for preventive-care entries; these defaults apply only
        ' while color.ini has no value for the key.
        Return Clr("介護予防_文字色", Drawing.Color.Black)
    End Function
    Public Shared Function Get他事業所_背景色() As Drawing.Color
        Return Clr("他事業所_背景色", Drawing.Color.White)
    End Function
    Public Shared Function スケジュール食事や外泊情報不一致表示色() As Drawing.Color
        Return Clr("スケジュール食事や外泊情報不一致表示色", Drawing.Color.Gray)
    End Function

    ''' <summary>
    ''' The i番号-th (from 1) chosen add-on service of a service kind ("00" for all kinds).
    ''' </summary>
    Public Shared Function Get付帯サービス_コンボ項目(ByVal iサービス種類 As String, ByVal i番号 As Integer) As String
        ' The key joins kind and number with an underscore. Kind "11" with i番号 2 reads key "11_2",
        ' and kind "00" with 1 reads "00_1".
        Return GetString("付帯サービス_コンボ項目", iサービス種類 & "_" & i番号)
    End Function
    Public Shared Sub Set付帯サービス_コンボ項目(ByVal iサービス種類 As String, ByVal i番号 As Integer, ByVal iValue As String)
        ' The key is built the same way as in the getter, so a value set for a kind and number is
        ' read back by the same pair.
        SetString("付帯サービス_コンボ項目", iサービス種類 & "_" & i番号, iValue)
    End Sub
    ''' <summary>
    ''' Not 0: names on the plans and assessments print hidden.
    ''' </summary>
    Public Shared Function PrintOption個人情報印刷抑止_計画書_アセスメント等() As Integer
        ' Read as a number, not through B, so any non-zero value turns it on and not just "1".
        Return GetInt("印刷オプション", "PrintOption個人情報印刷抑止_計画書_アセスメント等")
    End Function

#Region "[Debug]"
    ''' <summary>
    ''' Each debug switch is a key of section Debug, on only when its value is exactly "1".
    ''' </summary>
    Public Shared Function IsDebug_小規模特養_認証済み() As Boolean
        Return B("Debug", "IsDebug_小規模特養_認証済み")
    End Function
    Public Shared Function IsDebug認定調査_中間評価項目() As Boolean
        Return B("Debug", "IsDebug認定調査_中間評価項目")
    End Function
    Public Shared Function IsDebug_各種年月コンボ延長月数() As Integer
        ' Unlike the switches around it, this is a count of months read through GetInt, not an
        ' on/off flag.
        Return GetInt("Debug", "IsDebug_各種年月コンボ延長月数")
    End Function
    Public Shared Function IsDebug_アイコン指定() As String
        ' Returned as raw text, with no check or parsing here.
        Return GetStr("Debug", "IsDebug_アイコン指定")
    End Function
    Public Shared Function IsDebug_その他情報タブ表示() As Boolean
        Return B("Debug", "IsDebug_その他情報タブ表示")
    End Function
    Public Shared Function IsDebug_TOP画面_新パターン() As Boolean
        Return B("Debug", "IsDebug_TOP画面_新パターン")
    End Function
    Public Shared Function IsDebug_DB共有あり() As Boolean
        Return B("Debug", "IsDebug_DB共有あり")
    End Function
    Public Shared Function IsDebugあさひ荘専用_利用者請求書() As Boolean
        Return B("Debug", "IsDebugあさひ荘専用_利用者請求書")
    End Function
    Public Shared Function IsDebug_連絡票タブ表示() As Boolean
        Return B("Debug", "IsDebug_連絡票タブ表示")
    End Function
    Public Shared Function IsDebug_診療情報提供書ボタン表示() As Boolean
        Return B("Debug", "IsDebug_診療情報提供書ボタン表示")
    End Function
    Public Shared Function IsDebug_特定施設_自立利用者対応() As Boolean
        Return B("Debug", "IsDebug_特定施設_自立利用者対応")
    End Function
    Public Shared Function IsDebug_新報告連絡画面() As Boolean
        Return B("Debug", "IsDebug_新報告連絡画面")
    End Function
    Public Shared Function IsDebugTMS_アップロード() As Boolean
        Return B("Debug", "IsDebugTMS_アップロード")
    End Function
    Public Shared Function IsIniDebug() As Boolean
        Return B("Debug", "IsIniDebug")
    End Function
    Public Shared Function IsDebug請求_摘要理由エラーメッセージ抑止() As Boolean
        Return B("Debug", "IsDebug請求_摘要理由エラーメッセージ抑止")
    End Function
    Public Shared Function IsDebug提供票印刷_サービス事業所_時間順() As Boolean
        Return B("Debug", "IsDebug提供票印刷_サービス事業所_時間順")
    End Function
    Public Shared Function IsDebug提供モード_他社スケジュール表示() As Boolean
        Return B("Debug", "IsDebug提供モード_他社スケジュール表示")
    End Function
    Public Shared Function IsDebug実績集計票印刷ボタン() As Boolean
        Return B("Debug", "IsDebug実績集計票印刷ボタン")
    End Function
    Public Shared Function IsDebug多重起動許可() As Boolean
        Return B("Debug", "IsDebug多重起動許可")
    End Function
    Public Shared Function IsDebug利用者請求書一覧CSV列出力方法() As String
        ' Also raw text rather than a flag; the caller gives the value its meaning.
        Return GetStr("Debug", "IsDebug利用者請求書一覧CSV列出力方法")
    End Function
    Public Shared Function IsDebug保存直前に他のユーザ更新チェック() As Boolean
        Return B("Debug", "IsDebug保存直前に他のユーザ更新チェック")
    End Function
    Public Shared Function IsDebug_食事記入リスト食事選択() As Boolean
        Return B("Debug", "IsDebug_食事記入リスト食事選択")
    End Function
    Public Shared Function IsDebug_週間プランから週間計画() As Boolean
        Return B("Debug", "IsDebug_週間プランから週間計画")
    End Function
    Public Shared Function IsDebug_請求_月内被保切替え対応() As Boolean
        Return B("Debug", "IsDebug_請求_月内被保切替え対応")
    End Function
    Public Shared Function IsDebug_日常業務_TOP画面は予定表() As Boolean
        Return B("Debug", "IsDebug_日常業務_TOP画面は予定表")
    End Function
    Public Shared Function IsDebug_新問合せ画面() As Boolean
        Return B("Debug", "IsDebug_新問合せ画面")
    End Function
    Public Shared Function IsDebug_提供_加減算設定画面を保留() As Boolean
        Return B("Debug", "IsDebug_提供_加減算設定画面を保留")
    End Function
    Public Shared Function IsDebug_保険外サービス事業所名_入力あり() As Boolean
        Return B("Debug", "IsDebug_保険外サービス事業所名_入力あり")
    End Function
    Public Shared Function IsDebug_ログイン後_利用者情報TOPを表示() As Boolean
        Return B("Debug", "IsDebug_ログイン後_利用者情報TOPを表示")
    End Function
    Public Shared Function IsDebug_システム日付形式チェックなし() As Boolean
        Return B("Debug", "IsDebug_システム日付形式チェックなし")
    End Function
    Public Shared Function IsDebug_サービス提供証明書_印刷() As Boolean
        Return B("Debug", "IsDebug_サービス提供証明書_印刷")
    End Function
#End Region
#Region "[印刷オプション]"
    Public Shared Property 計画書_居宅_署名欄 As Integer
        Get
            ' A numeric print choice: the setter writes it with CStr and the getter reads it back
            ' through fc.ToInt.
            Return GetInt("印刷オプション", "計画書_居宅_署名欄")
        End Get
        Set(value As Integer)
            SetStr("印刷オプション", "計画書_居宅_署名欄", CStr(value))
        End Set
    End Property
    Public Shared Property 計画書_居宅_担当者会議出席者捺印 As Boolean
        Get
            ' Boolean print options use B and SetB, so turning one off writes "" to the key.
            Return B("印刷オプション", "計画書_居宅_担当者会議出席者捺印")
        End Get
        Set(value As Boolean)
            SetB("印刷オプション", "計画書_居宅_担当者会議出席者捺印", value)
        End Set
    End Property
    Public Shared Property サービス提供証明書印刷_利用者負担10割 As Boolean
        Get
            Return B("印刷オプション", "サービス提供証明書印刷_利用者負担10割")
        End Get
        Set(value As Boolean)
            SetB("印刷オプション", "サービス提供証明書印刷_利用者負担10割", value)
        End Set
    End Property
    Public Shared Property 計画書_栄養ケア As Integer
        Get
            ' Same integer round trip as 計画書_居宅_署名欄.
            Return GetInt("印刷オプション", "計画書_栄養ケア")
        End Get
        Set(value As Integer)
            SetStr("印刷オプション", "計画書_栄養ケア", CStr(value))
        End Set
    End Property
    Public Shared Property 計画書_居宅_事業所用 As Boolean
        Get
            Return B("印刷オプション", "計画書_居宅_事業所用")
        End Get
        Set(value As Boolean)
            SetB("印刷オプション", "計画書_居宅_事業所用", value)
        End Set
    End Property
    Public Shared Property PrintOption売掛入金管理印刷_一覧表を連続印刷 As Boolean
        Get
            Return B("印刷オプション", "PrintOption売掛入金管理印刷_一覧表を連続印刷")
        End Get
        Set(value As Boolean)
            SetB("印刷オプション", "PrintOption売掛入金管理印刷_一覧表を連続印刷", value)
        End Set
    End Property
    Public Shared Property PrintOption売掛入金管理印刷_一覧表で0円は印刷する As Boolean
        Get
            Return B("印刷オプション", "PrintOption売掛入金管理印刷_一覧表で0円は印刷する")
        End Get
        Set(value As Boolean)
            SetB("印刷オプション", "PrintOption売掛入金管理印刷_一覧表で0円は印刷する", value)
        End Set
    End Property
    Public Shared Property PrintOption利用者台帳_被保険者情報を印刷しない As Boolean
        Get
            Return B("印刷オプション", "PrintOption利用者台帳_被保険者情報を印刷しない")
        End Get
        Set(value As Boolean)
            SetB("印刷オプション", "PrintOption利用者台帳_被保険者情報を印刷しない", value)
        End Set
    End Property
    Public Shared Property PrintOption利用者台帳_備考を画面の1行に合わせて印刷する As Boolean
        Get
            Return B("印刷オプション", "PrintOption利用者台帳_備考を画面の1行に合わせて印刷する")
        End Get
        Set(value As Boolean)
            SetB("印刷オプション", "PrintOption利用者台帳_備考を画面の1行に合わせて印刷する", value)
        End Set
    End Property
    Public Shared Property Is印刷_被保険者証_無効利用者を印刷しない As Boolean
        Get
            Return B("印刷オプション", "Is印刷_被保険者証_無効利用者を印刷しない")
        End Get
        Set(value As Boolean)
            SetB("印刷オプション", "Is印刷_被保険者証_無効利用者を印刷しない", value)
        End Set
    End Property
    Public Shared Property Is印刷_被保険者証_死亡した利用者を印刷しない As Boolean
        Get
            Return B("印刷オプション", "Is印刷_被保険者証_死亡した利用者を印刷しない")
        End Get
        Set(value As Boolean)
            SetB("印刷オプション", "Is印刷_被保険者証_死亡した利用者を印刷しない", value)
        End Set
    End Property
    Public Shared Function 計画書_予防_週間計画表の作成日は当日() As Boolean
        Return B("印刷オプション", "計画書_予防_週間計画表の作成日は当日")
    End Function
    Public Shared Function 計画書_予防_利用者同意欄印刷() As Boolean
        Return B("印刷オプション", "計画書_予防_利用者同意欄印刷")
    End Function
    Public Shared Function Print月一サービス_実回数印刷() As Boolean
        Return B("印刷オプション", "Print月一サービス_実回数印刷")
    End Function
    Public Shared Function Printカレンダ_認知症印刷抑止() As Boolean
        Return B("印刷オプション", "Printカレンダ_認知症印刷抑止")
    End Function
    Public Shared Function PrintOptionSenmon() As Boolean
        Return B("印刷オプション", "PrintOptionSenmon")
    End Function
    Public Shared Function Is印刷_実績報告記入欄あり() As Boolean
        Return B("印刷オプション", "Is印刷_実績報告記入欄あり")
    End Function
#End Region
#Region "[CSV出力_実績データ]"
    Public Shared Function CSV出力_実績データ_要介護度_文字() As String
        Return GetStr("CSV出力_実績データ", "CSV出力_実績データ_要介護度_文字")
    End Function
    Public Shared Function CSV出力_実績データ_性別_文字() As String
        Return GetStr("CSV出力_実績データ", "CSV出力_実績データ_性別_文字")
    End Function
    Public Shared Function CSV出力_実績データ_利用者有効性_文字() As String
        Return GetStr("CSV出力_実績データ", "CSV出力_実績データ_利用者有効性_文字")
    End Function
    Public Shared Function CSV出力_実績データ_ソート3_ソート順() As en.ソート順
        ' CType casts whatever integer is stored, with no check that it is a defined en.ソート順
        ' member; an unset key gives whatever fc.ToInt makes of the text.
        Return CType(GetInt("CSV出力_実績データ", "CSV出力_実績データ_ソート3_ソート順"), en.ソート順)
    End Function
    Public Shared Function CSV出力_実績データ_ソート2_ソート順() As en.ソート順
        Return CType(GetInt("CSV出力_実績データ", "CSV出力_実績データ_ソート2_ソート順"), en.ソート順)
    End Function
    Public Shared Function CSV出力_実績データ_ソート1_ソート順() As en.ソート順
        Return CType(GetInt("CSV出力_実績データ", "CSV出力_実績データ_ソート1_ソート順"), en.ソート順)
    End Function
    Public Shared Function CSV出力_実績データ_要介護度_有無() As Boolean
        Return B("CSV出力_実績データ", "CSV出力_実績データ_要介護度_有無")
    End Function
    Public Shared Function CSV出力_実績データ_期間指定() As Boolean
        Return B("CSV出力_実績データ", "CSV出力_実績データ_期間指定")
    End Function
    Public Shared Function CSV出力_実績データ_指定期日() As Boolean
        Return B("CSV出力_実績データ", "CSV出力_実績データ_指定期日")
    End Function
    Public Shared Function CSV出力_実績データ_指定年月() As Boolean
        Return B("CSV出力_実績データ", "CSV出力_実績データ_指定年月")
    End Function
    Public Shared Function CSV出力_実績データ_性別_有無() As Boolean
        Return B("CSV出力_実績データ", "CSV出力_実績データ_性別_有無")
    End Function
    Public Shared Function CSV出力_実績データ_利用者有効性_有無() As Boolean
        Return B("CSV出力_実績データ", "CSV出力_実績データ_利用者有効性_有無")
    End Function
    Public Shared Function CSV出力_実績データ_利用者_有無() As Boolean
        Return B("CSV出力_実績データ", "CSV出力_実績データ_利用者_有無")
    End Function
    Public Shared Function CSV出力_実績データ_利用者_文字() As String
        Return GetStr("CSV出力_実績データ", "CSV出力_実績データ_利用者_文字")
    End Function
    Public Shared Function CSV出力_実績データ_保険者_有無() As Boolean
        Return B("CSV出力_実績データ", "CSV出力_実績データ_保険者_有無")
    End Function
    Public Shared Function CSV出力_実績データ_保険者_文字() As String
        Return GetStr("CSV出力_実績データ", "CSV出力_実績データ_保険者_文字")
    End Function
    Public Shared Function CSV出力_実績データ_事業所_有無() As Boolean
        Return B("CSV出力_実績データ", "CSV出力_実績データ_事業所_有無")
    End Function
    Public Shared Function CSV出力_実績データ_事業所_文字() As String
        Return GetStr("CSV出力_実績データ", "CSV出力_実績データ_事業所_文字")
    End Function
    Public Shared Function CSV出力_実績データ_ソート3_フィールド名() As String
        ' The sort field name is returned as text; the three sort keys are independent ini
        ' entries, each with its own order value above.
        Return GetStr("CSV出力_実績データ", "CSV出力_実績データ_ソート3_フィールド名")
    End Function
    Public Shared Function CSV出力_実績データ_ソート2_フィールド名() As String
        Return GetStr("CSV出力_実績データ", "CSV出力_実績データ_ソート2_フィールド名")
    End Function
    Public Shared Function CSV出力_実績データ_ソート1_フィールド名() As String
        Return GetStr("CSV出力_実績データ", "CSV出力_実績データ_ソート1_フィールド名")
    End Function
#End Region
#Region "[日常業務]"
    Public Shared Property 日常業務_報告連絡_表示順 As String
        Get
            ' Display-order strings are kept as text and written back unchanged by the setter.
            Return GetStr("日常業務", "日常業務_報告連絡_表示順")
        End Get
        Set(value As String)
            SetStr("日常業務", "日常業務_報告連絡_表示順", value)
        End Set
    End Property
    Public Shared Property 日常業務_食事予定_表示順 As String
        Get
            Return GetStr("日常業務", "日常業務_食事予定_表示順")
        End Get
        Set(value As String)
            SetStr("日常業務", "日常業務_食事予定_表示順", value)
        End Set
    End Property
    Public Shared Property 日常業務_食事予定_抽出モード As String
        Get
            Return GetStr("日常業務", "日常業務_食事予定_抽出モード")
        End Get
        Set(value As String)
            SetStr("日常業務", "日常業務_食事予定_抽出モード", value)
        End Set
    End Property
    Public Shared Property 日常業務_食事予定_表示項目リスト As List(Of String)
        Get
            ' Read through Lst, so an unset key gives an empty list.
            Return Lst("日常業務", "日常業務_食事予定_表示項目リスト")
        End Get
        Set(value As List(Of String))
            ' Items are joined with commas and not escaped. An item that contains a comma comes
            ' back as two items. An empty list, and a list of one empty item, are both written as
            ' "" and read back as an empty list.
            SetStr("日常業務", "日常業務_食事予定_表示項目リスト", String.Join(",", value))
        End Set
    End Property
    Public Shared Property 日常業務_食事予定_抽出リスト As List(Of String)
        Get
            Return Lst("日常業務", "日常業務_食事予定_抽出リスト")
        End Get
        Set(value As List(Of String))
            ' Same comma round trip and limits as the display-item list.
            SetStr("日常業務", "日常業務_食事予定_抽出リスト", String.Join(",", value))
        End Set
    End Property
    Public Shared Function 日常業務_レポート_保存フォルダ() As String
        Return GetStr("日常業務", "日常業務_レポート_保存フォルダ")
    End Function
#End Region
#Region "[請求オプション]"
    Public Shared Property 請求オプション_CD_R出力フォルダ As String
        Get
            ' Folder paths are stored as text, and nothing here checks that they exist.
            Return GetStr("請求オプション", "請求オプション_CD_R出力フォルダ")
        End Get
        Set(value As String)
            SetStr("請求オプション", "請求オプション_CD_R出力フォルダ", value)
        End Set
    End Property
    Public Shared Property 請求オプション_FDまたはMO As String
        Get
            Return GetStr("請求オプション", "請求オプション_FDまたはMO")
        End Get
        Set(value As String)
            SetStr("請求オプション", "請求オプション_FDまたはMO", value)
        End Set
    End Property
    Public Shared Property 請求オプション_MOに出力 As Boolean
        Get
            ' Output-medium flags are separate keys, each set on its own through SetB; nothing
            ' here keeps them mutually exclusive.
            Return B("請求オプション", "請求オプション_MOに出力")
        End Get
        Set(value As Boolean)
            SetB("請求オプション", "請求オプション_MOに出力", value)
        End Set
    End Property
    Public Shared Property 請求オプション_伝送による請求 As Boolean
        Get
            Return B("請求オプション", "請求オプション_伝送による請求")
        End Get
        Set(value As Boolean)
            SetB("請求オプション", "請求オプション_伝送による請求", value)
        End Set
    End Property
    Public Shared Property 請求オプション_ファーストケア伝送へ引継ぎ As Boolean
        Get
            Return B("請求オプション", "請求オプション_ファーストケア伝送へ引継ぎ")
        End Get
        Set(value As Boolean)
            SetB("請求オプション", "請求オプション_ファーストケア伝送へ引継ぎ", value)
        End Set
    End Property
    Public Shared Function 請求オプション_ファイル分割() As Boolean
        Return B("請求オプション", "請求オプション_ファイル分割")
    End Function
    Public Shared Property 請求オプション_インターネット請求 As Boolean
        Get
            Return B("請求オプション", "請求オプション_インターネット請求")
        End Get
        Set(value As Boolean)
            SetB("請求オプション", "請求オプション_インターネット請求", value)
        End Set
    End Property
    Public Shared Property 請求オプション_TMSへ引継ぎ As Boolean
        Get
            Return B("請求オプション", "請求オプション_TMSへ引継ぎ")
        End Get
        Set(value As Boolean)
            SetB("請求オプション", "請求オプション_TMSへ引継ぎ", value)
        End Set
    End Property
    Public Shared Property 請求オプション_CD_Rに出力 As Boolean
        Get
            Return B("請求オプション", "請求オプション_CD_Rに出力")
        End Get
        Set(value As Boolean)
            SetB("請求オプション", "請求オプション_CD_Rに出力", value)
        End Set
    End Property
#End Region
#Region "[オプション]"
    Public Shared Property 支援経過記録_表示順 As String
        Get
            Return GetStr("オプション", "支援経過記録_表示順")
        End Get
        Set(value As String)
            SetStr("オプション", "支援経過記録_表示順", value)
        End Set
    End Property
    Public Shared Function Is保存確認メッセージなし() As Boolean
        Return B("オプション", "Is保存確認メッセージなし")
    End Function
    Public Shared Property IsFTPによる自動バージョンアップを行わない As Boolean
        Get
            Return B("オプション", "IsFTPによる自動バージョンアップを行わない")
        End Get
        Set(value As Boolean)
            SetB("オプション", "IsFTPによる自動バージョンアップを行わない", value)
        End Set
    End Property
    Public Shared Property Is自動バージョンアップ確認しない As Boolean
        Get
            Return B("オプション", "Is自動バージョンアップ確認しない")
        End Get
        Set(value As Boolean)
            SetB("オプション", "Is自動バージョンアップ確認しない", value)
        End Set
    End Property
    Public Shared Function 実績一括CSV出力_一行にまとめる() As Boolean
        Return B("オプション", "実績一括CSV出力_一行にまとめる")
    End Function
    Public Shared Property 売掛入金管理_年額レポート_開始年月1日 As Date
        Get
            Dim s As String = GetStr("オプション", "売掛入金管理_年額レポート_開始年月1日")
            ' The text goes through DateJp.CDate, so era text such as "令和6年4月1日" is also read.
            ' Text that neither DateJp nor CDate accepts makes CDate throw InvalidCastException.
            Return If("" = s, Nothing, DateJp.CDate(s)) ' nothing saved: a null date
        End Get
        Set(value As Date)
            ' The escaped slashes keep "/" whatever the culture's date separator is, so 1 April
            ' 2024 is stored as "2024/04/01" and the time part is dropped. A null date is written
            ' as "0001/01/01" rather than "", and it reads back as the same date.
            SetStr("オプション", "売掛入金管理_年額レポート_開始年月1日", value.ToString("yyyy\/MM\/dd"))
        End Set
    End Property
    Public Shared Property バックアップファイル_フォルダ名 As String
        Get
            Return GetStr("オプション", "バックアップファイル_フォルダ名")
        End Get
        Set(value As String)
            SetStr("オプション", "バックアップファイル_フォルダ名", value)
        End Set
    End Property
    Public Shared Function IsProgram_バックアップ旧形式() As Boolean
        Return B("オプション", "IsProgram_バックアップ旧形式")
    End Function
    Public Shared Property 起動時の座標 As Drawing.Point
        Get
            ' Read through Pt, so an unset key gives Point(0,0) if fc.ToInt maps "" to zero.
            Return Pt("オプション", "起動時の座標")
        End Get
        Set(value As Drawing.Point)
            ' Written as "X,Y", the form that Pt splits back apart.
            SetStr("オプション", "起動時の座標", value.X & "," & value.Y)
        End Set
    End Property
    Public Shared Function 施設利用管理_事業所日報_保存フォルダ() As String
        Return GetStr("オプション", "施設利用管理_事業所日報_保存フォルダ")
    End Function
    Public Shared Function 共有フォルダPath() As String
        ' The shared folder path is returned exactly as stored; an unset key gives no default
        ' path.
        Return GetStr("オプション", "共有フォルダPath")
    End Function
    Public Shared Function Is公費_中国残留邦人() As Boolean
        Return B("オプション", "Is公費_中国残留邦人")
    End Function
    Public Shared Function IsSQLServer起動確認なし() As Boolean
        ' Like the other オプション flags, this is on only when the value is exactly "1".
        Return B("オプション", "IsSQLServer起動確認なし")
    End Function
#End Region
#Region "[ログイン]"
    Public Shared Property IniLoginUserName As String
        Get
            ' The login name is kept in the ini file, so the value is per machine rather than per
            ' database.
            Return GetStr("ログイン", "IniLoginUserName")
        End Get
        Set(value As String)
            SetStr("ログイン", "IniLoginUserName", value)
        End Set
    End Property
    Public Shared Property IniLoginUserOption As String
        Get
            ' Stored and returned as plain text, with no parsing here.
            Return GetStr("ログイン", "IniLoginUserOption")
        End Get
        Set(value As String)
            SetStr("ログイン", "IniLoginUserOption", value)
        End Set
    End Property
    Public Shared Property IniLoginUserSimei As String
        Get
            Return GetStr("ログイン", "IniLoginUserSimei")
        End Get
        Set(value As String)
            SetStr("ログイン", "IniLoginUserSimei", value)
        End Set
    End Property
#End Region
#Region "[でんそう君]"
    Public Shared Property でんそう君_LoginPwd As String
        Get
            ' Written to the ini file as the text passed, and read back unchanged by this code.
            Return GetStr("でんそう君", "でんそう君_LoginPwd")
        End Get
        Set(value As String)
            SetStr("でんそう君", "でんそう君_LoginPwd", value)
        End Set
    End Property
    Public Shared Property でんそう君_LoginID As String
        Get
            Return GetStr("でんそう君", "でんそう君_LoginID")
        End Get
        Set(value As String)
            SetStr("でんそう君", "でんそう君_LoginID", value)
        End Set
    End Property
#End Region
#Region "[FAX連絡票]"
    Public Shared Function FAX連絡票_送付先() As String
        ' The fax-sheet fields are read-only here; they come back as text with no default when
        ' unset.
        Return GetStr("FAX連絡票", "FAX連絡票_送付先")
    End Function
    Public Shared Function FAX連絡票_住所() As String
        ' The same read-only text access applies to the address, in section FAX連絡票 of
        ' firstCare.ini.
        Return GetStr("FAX連絡票", "FAX連絡票_住所")
    End Function
#End Region
End Class
