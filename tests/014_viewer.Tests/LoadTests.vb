' Runs the 請求viewer code against a fresh database that SqlStandIn.NewDatabase builds from the
' shipped DDL plus a few inserted rows. Each test writes an ini whose [MSEE] section names that
' database and points the shared fc.IniFc at it before any read. Two tests then call the data
' classes directly; the other runs the viewer's entry point and reads back what its forms show.
' PropRes.SQL_DbName and the connection renewed by _AdoObj_ReNew are shared across tests, so they
' are reset after the new ini is set.
Imports System.IO
Imports System.Windows.Forms
Imports _請求viewer
Imports Xunit

Public Class LoadTests
    ''' <summary>
    ''' On 015's DDL as it ships: the viewer's "Select *" join reads the resident's and the insurer's names.
    ''' </summary>
    <Fact>
    Public Sub Load_ResidentsAndOfficesFromTheDatabase()
        ' The UTF-8 bytes of 髙橋 as two-digit upper-case hex; 姓 itself holds 高橋, so the asserted 髙橋
        ' shows the name is taken from 姓_16進文字列.
        Dim hex姓 = String.Concat(Text.Encoding.UTF8.GetBytes("髙橋").Select(Function(b) b.ToString("X2")))
        ' GO separates the DDL batch from the inserts that follow it.
        Dim db = SqlStandIn.NewDatabase("VIEWER", SqlStandIn.DDL() & vbLf & "GO" & vbLf &
            "Insert Into [M_登録情報_保険者] ([保険者番号],[保険者名],[有効フラグ]) Values ('131016','千代田区','1')" & vbLf &
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[姓_16進文字列],[姓_ﾌﾘｶﾞﾅ],[有効フラグ]) Values ('R1','高橋','一郎','" & hex姓 & "','ﾀｶﾊｼ','1')" & vbLf &
            "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[認定の有効期間_開始]) Values ('R1','131016','0000000001','2024-04-01')" & vbLf &
            "Insert Into [T_利用者情報_注意事項] ([FK_利用者],[分類],[年月日],[内容]) Values ('R1','主傷病','2024-05-01','脳梗塞')" & vbLf &
            "Insert Into [M_登録情報_サービス事業者] ([事業所番号],[名称],[有効フラグ],[種類51_老人福祉施設],[種類51_老人福祉施設_名称],[住所_都道府県],[住所_市区町村]) Values ('1310000001','特養A','1','1','特養A本館','東京都','千代田区')")
        ' The ini is named after the database, so each test's ini names its own database.
        Dim ini = Path.Combine(Path.GetTempPath(), db & ".ini")
        File.WriteAllText(ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & db & vbCrLf)
        fc.IniFc = New cIniFile(ini)

        Dim 利用者 As New cFC利用者情報データ
        利用者.Get主傷病From注意事項TBL()
        ' The insurer number is asked for padded to eight digits while the row holds 131016, and
        ' 千代田区 is still found; the months 202404 to 202503 cover the certificate starting
        ' 2024-04-01.
        Dim r = 利用者.Get利用者情報("0000000001", "00131016", "202404", "202503")
        Assert.Equal("髙橋　一郎", r.利用者氏名)
        Assert.Equal("千代田区", r.保険者名)
        ' The stored date comes back formatted as yyyy/MM/dd.
        Assert.Equal("2024/04/01", r.有効期間_開始)
        Assert.Equal("脳梗塞", r.主傷病)

        Dim 事業所 As New cFC事業所データ
        事業所.LoadData()
        ' The office carries only the 種類51 flag: 7183 finds it with its 種類51 名称 and the prefecture
        ' joined to the city as 住所.
        Dim j = cFC事業所データ.Get事業所情報From事業所AndサービスAnd識別番号("1310000001", "7183")
        Assert.Equal("特養A本館", j.サービス別名称)
        Assert.Equal("東京都千代田区", j.住所)
        ' An identifier that matches nothing still returns an object, only with no 事業所番号.
        Assert.Null(cFC事業所データ.Get事業所情報From事業所AndサービスAnd識別番号("1310000001", "7173").事業所番号)
    End Sub

    ''' <summary>
    ''' The viewer started as 015 starts it (the forms to show and -体験版 as its arguments) shows the offices and
    ''' residents of the database its ini names.
    ''' </summary>
    <Fact>
    Public Sub Start_ShowsTheOfficesAndResidentsOfTheDatabase()
        Dim db = SqlStandIn.NewDatabase("VIEWER", SqlStandIn.DDL() & vbLf & "GO" & vbLf &
            "Insert Into [M_登録情報_保険者] ([保険者番号],[保険者名],[有効フラグ]) Values ('131016','千代田区','1')" & vbLf &
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ]) Values ('R1','高橋','一郎','1')" & vbLf &
            "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[認定の有効期間_開始]) Values ('R1','131016','0000000009','2024-04-01')" & vbLf &
            "Insert Into [M_登録情報_サービス事業者] ([事業所番号],[名称],[有効フラグ],[種類51_老人福祉施設]) Values ('1310000009','特養B','1','1')")
        Dim ini = Path.Combine(Path.GetTempPath(), db & ".ini")
        File.WriteAllText(ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & db & vbCrLf)
        fc.IniFc = New cIniFile(ini)
        PropRes.SQL_DbName = "" ' a new process reads the ini afresh
        fc._AdoObj_ReNew(False)
        Dim shown As New List(Of String), title = ""
        ' Polls every 300 ms while the entry point runs its message loop; each tick records the
        ' title and list rows of every open form and closes it, which lets the entry point return.
        Dim reader As New Timer With {.Interval = 300, .Enabled = True}
        AddHandler reader.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of Form).ToList
                                        title = f.Text
                                        ' Each form is expected to hold exactly one ListView; a
                                        ' row is read as its text and first sub-item, e.g.
                                        ' "1310000009 特養B".
                                        For Each item As ListViewItem In f.Controls.OfType(Of ListView).Single.Items
                                            shown.Add(item.Text & " " & item.SubItems(1).Text)
                                        Next
                                        f.Close()
                                    Next
                                End Sub
        ' Main takes a String(), so the arguments array is itself wrapped as the single Invoke
        ' argument.
        GetType(cFC事業所データ).Assembly.EntryPoint.Invoke(Nothing, {New String() {"-証明様式３", "-体験版"}}) ' the viewer's start
        ' Stopped here so it cannot close forms opened by later tests.
        reader.Dispose()
        Assert.Equal("請求viewer -証明様式３ -体験版", title)
        Assert.Contains("1310000009 特養B", shown)
        Assert.Contains(shown, Function(x) x.StartsWith("0000000009 "))
    End Sub

    ''' <summary>
    ''' A resident with an ended certificate and the current one (no end date): the one valid in the months asked for is read.
    ''' </summary>
    <Fact>
    Public Sub Get利用者情報_ReadsTheCertificateValidInTheMonths()
        ' Two certificates for one insured number: one ended 2024-03-31, one open-ended from
        ' 2024-04-01; only the second falls in 202404–202503.
        Dim db = SqlStandIn.NewDatabase("VIEWER", SqlStandIn.DDL() & vbLf & "GO" & vbLf &
            "Insert Into [M_登録情報_保険者] ([保険者番号],[保険者名],[有効フラグ]) Values ('131016','千代田区','1')" & vbLf &
            "Insert Into [M_利用者_個人] ([PK_利用者],[姓],[名],[有効フラグ]) Values ('R1','高橋','一郎','1')" & vbLf &
            "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[認定の有効期間_開始],[認定の有効期間_終了]) Values ('R1','131016','0000000001','2021-04-01','2024-03-31')" & vbLf &
            "Insert Into [M_利用者情報_被保険者証] ([FK_利用者],[保険者番号],[被保険者番号],[認定の有効期間_開始]) Values ('R1','131016','0000000001','2024-04-01')")
        Dim ini = Path.Combine(Path.GetTempPath(), db & ".ini")
        File.WriteAllText(ini, "[MSEE]" & vbCrLf & "ds=127.0.0.1" & vbCrLf & "instance=SQLEXPRESS" & vbCrLf & "db=" & db & vbCrLf)
        fc.IniFc = New cIniFile(ini)
        PropRes.SQL_DbName = ""
        fc._AdoObj_ReNew(False)

        Dim r = New cFC利用者情報データ().Get利用者情報("0000000001", "00131016", "202404", "202503")
        Assert.Equal("2024/04/01", r.有効期間_開始)
    End Sub
End Class
