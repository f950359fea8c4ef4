''' <summary>
''' The library's entry point, reached as fc.X or, where FCLib is imported, as X alone: the helper
''' groups (fc.s文字関係 and the others: classes over the xData groups' shared members, so
''' "Imports FCLib.fc.d日付関係" reaches them unqualified), the ini file of the
''' program, the command line and the two shared database cursors.
''' </summary>
Partial Public Module fc
    Public Class aシステム関係 : Inherits xData.aシステム関係_DATA : End Class
    Public Class s文字関係 : Inherits xData.s文字関係_DATA : End Class
    Public Class d日付関係 : Inherits xData.d日付関係_DATA : End Class
    Public Class fファイル関係 : Inherits xData.fファイル関係_DATA : End Class
    Public Class gグラフィック関係 : Inherits xData.gグラフィック関係_DATA : End Class
    Public Class gグラフィック関係_印刷専用 : Inherits xData.gグラフィック関係_DATA : End Class
    Public Class cカーソル関係 : Inherits xData.cカーソル関係_DATA : End Class
    Public Class nネットワーク関係 : Inherits xData.nネットワーク関係_DATA : End Class

    ''' <summary>
    ''' The program's arguments, set by the program at its start.
    ''' </summary>
    Public コマンドライン() As String = New String() {}

    Public Function _IsDebug() As Boolean
        Return System.Diagnostics.Debugger.IsAttached
    End Function

    ''' <summary>
    ''' Two hex digits per byte, e.g. "E5B1B1" gives {&amp;HE5, &amp;HB1, &amp;HB1}.
    ''' </summary>
    Public Function ToByteArrayFrom16進数文字列(ByVal i16進数文字列 As String) As Byte()
        Dim ret(i16進数文字列.Length \ 2 - 1) As Byte
        For i As Integer = 0 To ret.Length - 1
            ret(i) = Convert.ToByte(i16進数文字列.Substring(i * 2, 2), 16)
        Next
        Return ret
    End Function

#Region "エディション"
    ''' <summary>
    ''' The edition and mode the program runs as, set at its start.
    ''' </summary>
    Public Is特養版, Is小規模特養版, Is老健版, Is介護医療院版, Is生活介護版, Is生活介護_ワイド版 As Boolean
    Public Is居宅版, Is居宅支援モード, Isサービス提供モード, Is居住モード, Is小規模多機能版_認証済み As Boolean
    Public Is体験版ボタン押下による体験版モード As Boolean

    ''' <summary>
    ''' A facility edition: 特養 (and 小規模特養), 老健, 介護医療院 or 生活介護.
    ''' </summary>
    Public ReadOnly Property Is施設系 As Boolean
        Get
            Return Is特養版 OrElse Is老健版 OrElse Is介護医療院版 OrElse Is生活介護版
        End Get
    End Property

    ''' <summary>
    ''' The service type of the 特養 edition: 54 (地域密着型) for 小規模特養, else 51.
    ''' </summary>
    Public ReadOnly Property 特養版_サービス種類 As Integer
        Get
            Return If(Is小規模特養版, 54, 51)
        End Get
    End Property

    Public 特定施設版_サービス種類 As Integer = 33
#End Region

#Region "起動・実行"
    Public Isスプラッシュスクリーン消去, __IsWait_Ado, __Is管理情報レコードなし, IsUnitTesting As Boolean

    ''' <summary>
    ''' The rest of the "-U…" argument when the updater started the program.
    ''' </summary>
    Public User_Updaterからの自動起動 As String = ""

    ''' <summary>
    ''' Message.Ini and Color.Ini beside the exe, opened by the program at its start.
    ''' </summary>
    Public IniMsg, IniColor As cIniFile

    ''' <summary>
    ''' The screen copy a print may add (held by the screen that takes it).
    ''' </summary>
    Public _印刷ビットマップ_データ As Drawing.Bitmap

    ''' <summary>
    ''' True inside the forms designer, where the controls must not reach the database.
    ''' </summary>
    Public Function _Isデザインモード() As Boolean
        Return System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Designtime
    End Function

    Public Sub _DoEvents()
        Application.DoEvents()
    End Sub

    Public Sub _Sleep(ByVal iミリ秒 As Integer)
        Threading.Thread.Sleep(iミリ秒)
    End Sub

    ''' <summary>
    ''' A check that should hold: when it fails, the message goes to the log (and, under a debugger, to a box).
    ''' </summary>
    Public Sub _Assert(ByVal isOK As Boolean, Optional ByVal iMsg As String = "")
        If isOK Then Return
        PropLog.PutLog("E", "Assert", iMsg)
        If _IsDebug() Then MsgBox(iMsg, MsgBoxStyle.Exclamation, "Assert")
    End Sub

    ''' <summary>
    ''' An error the program caught: logged and shown.
    ''' </summary>
    Public Sub _Exception(ByVal iMsg As String)
        PropLog.PutLog("E", "Exception", iMsg)
        MsgBox(iMsg, MsgBoxStyle.Critical)
    End Sub

    Public Sub PutLog(ByVal i種別 As String, ByVal i見出し As String, ByVal iMsg As String, Optional ByVal i発生元 As String = "")
        PropLog.PutLog(i種別, i見出し, iMsg, i発生元)
    End Sub

    ''' <summary>
    ''' Centres the form on the screen it is on.
    ''' </summary>
    Public Sub センタリング_ウィンドウ(ByVal iForm As Form)
        Dim r As Drawing.Rectangle = Screen.FromControl(iForm).WorkingArea
        iForm.StartPosition = FormStartPosition.Manual
        iForm.Left = r.Left + (r.Width - iForm.Width) \ 2
        iForm.Top = r.Top + (r.Height - iForm.Height) \ 2
    End Sub

    ''' <summary>
    ''' Writes the DDL text beside the exe as SQL.ini (the "-mig" start).
    ''' </summary>
    Public Sub writeSQL_Ini_Text(ByVal iSQL As String)
        IO.File.WriteAllText(aシステム関係.実行時のEXEパスを追加した完全パスを作成("SQL.ini"), iSQL, Text.Encoding.Default)
    End Sub
#End Region

#Region "変換"
    Public Function ToInt(ByVal s As String) As Integer
        Return ToInt(s, False)
    End Function

    ''' <summary>
    ''' iStr left-aligned in i桁数 half-width places (cut or padded with spaces), as the fields of fixed-width records.
    ''' </summary>
    Public Function f_Left(ByVal iStr As String, ByVal i桁数 As Integer) As String
        Return s文字関係.To文字列_半角文字数桁固定(iStr, i桁数, True)
    End Function

    ''' <summary>
    ''' Two hex digits per byte, e.g. {&amp;HE5, &amp;HB1} gives "E5B1"; ToByteArrayFrom16進数文字列 reverses it.
    ''' </summary>
    Public Function To16進数文字列FromByteArray(ByVal iBytes As Byte()) As String
        Return BitConverter.ToString(iBytes).Replace("-", "")
    End Function

    Public Function To16進数文字列_数字対からByte配列(ByVal i16進数文字列 As String) As Byte()
        Return ToByteArrayFrom16進数文字列(i16進数文字列)
    End Function

    ''' <summary>
    ''' The kana row of a reading's first letter: 1 (あ行) to 10 (わ行), 0 for any other.
    ''' </summary>
    Public Function get__よみインデックス(ByVal iよみ As String) As Integer
        If iよみ Is Nothing OrElse iよみ = "" Then Return 0
        Dim c As String = StrConv(StrConv(Left(iよみ, 1), VbStrConv.Wide, &H411), VbStrConv.Hiragana, &H411)
        Dim 行 As String() = {"あいうえおぁぃぅぇぉゔ", "かきくけこがぎぐげご", "さしすせそざじずぜぞ", "たちつてとだぢづでどっ", "なにぬねの", "はひふへほばびぶべぼぱぴぷぺぽ", "まみむめも", "やゆよゃゅょ", "らりるれろ", "わをんゎ"}
        For i As Integer = 0 To 行.Length - 1
            If 行(i).Contains(c) Then Return i + 1
        Next
        Return 0
    End Function
#End Region

#Region "AdoObj プロパティー"
    Private mAdoObj_Upd As cAdo = Nothing
    Private mAdoObj_Seq As cAdo = Nothing

    ''' <summary>
    ''' The cursor for writing. The first access opens it; each later access closes its connection,
    ''' which the next command opens again.
    ''' </summary>
    Public ReadOnly Property AdoObj_Upd As cAdo
        Get
            If mAdoObj_Upd Is Nothing Then
                mAdoObj_Upd = newAdo(True)
            Else
                mAdoObj_Upd.Close()
            End If
            Return mAdoObj_Upd
        End Get
    End Property

    ''' <summary>
    ''' The cursor for reading, shared by the whole program; opened and closed like AdoObj_Upd.
    ''' </summary>
    Public ReadOnly Property AdoObj_Seq As cAdo
        Get
            If mAdoObj_Seq Is Nothing Then
                mAdoObj_Seq = newAdo(False)
            Else
                mAdoObj_Seq.Close()
            End If
            Return mAdoObj_Seq
        End Get
    End Property

    Private mAdoObj_Cash As cAdo = Nothing

    ''' <summary>
    ''' The reading cursor kept for loading the caches, apart from AdoObj_Seq; opened and closed like it.
    ''' </summary>
    Public ReadOnly Property __キャッシュ読込み専用_AdoObj As cAdo
        Get
            If mAdoObj_Cash Is Nothing Then
                mAdoObj_Cash = newAdo(False)
            Else
                mAdoObj_Cash.Close()
            End If
            Return mAdoObj_Cash
        End Get
    End Property

    Public Sub _AdoObj_CloseAll()
        For Each a As cAdo In {mAdoObj_Upd, mAdoObj_Seq, mAdoObj_Cash}
            If a IsNot Nothing Then a.Close()
        Next
    End Sub

    Private Function newAdo(ByVal isUpdate As Boolean) As cAdo
        Dim aDs As String = ""
        Dim aDb As String = ""
        get_DsDb(aDs, aDb, True)
        newAdo = New cAdo(isUpdate)
        newAdo.OpenAdo(aDs, aDb)
    End Function

    ''' <summary>
    ''' "server\instance" and the database: from PropRes once it holds a database name, else from
    ''' IniFc [MSEE] ds, instance, db (an empty ds is this computer), which are then kept in PropRes
    ''' unless isSaveToPropRes is False.
    ''' </summary>
    Public Sub get_DsDb(ByRef ds As String, ByRef db As String, Optional ByVal isSaveToPropRes As Boolean = True)
        If (PropRes.SQL_DbName = "") OrElse (isSaveToPropRes = False) Then
            ds = IniFc.GetString("MSEE", "ds")
            If ds = "" Then ds = Environment.MachineName
            db = IniFc.GetString("MSEE", "db")
            If isSaveToPropRes Then
                PropRes.SQL_ServerName = ds
                PropRes.SQL_Instance = IniFc.GetString("MSEE", "instance")
                PropRes.SQL_DbName = db
            End If
            ds = ds & "\" & IniFc.GetString("MSEE", "instance")
        Else
            ds = PropRes.SQL_ServerName & "\" & PropRes.SQL_Instance
            db = PropRes.SQL_DbName
        End If
    End Sub
#End Region
End Module
