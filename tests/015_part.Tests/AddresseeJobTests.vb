Imports Xunit

''' <summary>
''' 利用者情報 → 基本's 支払い関係 from the program's start: the invoice's addressee (送付先指定) chosen, saved, shown beside
''' the choice and printed in the window-envelope block of the resident's invoice (請求 → 利用者請求); 集金 stored and shown.
''' </summary>
Public Class AddresseeJobTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        PropIni_.印刷オプション_利用者請求_窓付き封筒対応 = False
        Call New BillJobTests().Dispose()
    End Sub

    ''' <summary>BillJobTests' office and residents (and bookings from 予約開始), the residents keyed KYU1 and KYU2 as the side list needs.</summary>
    Private Shared Sub Start(Optional 予約開始 As Date = Nothing)
        BillJobTests.Start(予約開始:=予約開始)
        For Each t In {"[M_利用者_個人] Set [PK_利用者] = 'KY' + [PK_利用者]", "[M_利用者情報_被保険者証] Set [FK_利用者] = 'KY' + [FK_利用者]", "[T_施設利用管理_部屋予約] Set [FK_利用者] = 'KY' + [FK_利用者]"}
            fc.AdoObj_Seq.ExecCmd("Update " & t)
        Next
        mCashManager.ReloadCashData(True)
    End Sub

    ''' <summary>基本 of the resident given, as picked in the side list.</summary>
    Private Shared Function Basic(利用者 As String) As f利用者_基本画面
        m利用者リスト.s_利用者リスト_行を選択(利用者)
        Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_基本, 0)
        Dim f = DirectCast(Run.クライアントForm, f利用者_基本画面)
        f.TabControl1.SelectedTab = f.TabPage4 ' 支払い関係
        Return f
    End Function

    <Fact>
    Public Sub Basic_InvoiceSentToContact1_SavedShownAndPrintedInTheEnvelopeWindow()
        Dim 先月 = New Date(Today.Year, Today.Month, 1).AddMonths(-1)
        Start(先月)
        Dim boxes As New List(Of String)
        Using BillJobTests.AnswerYes(boxes)
            ' U1 sends it to his first contact, entered on 家族等連絡先; U2 to his own address.
            Dim f = Basic("KYU1")
            Assert.Equal({"", "佐藤 一郎　（本人）"}, {f.lbl送付先指定_郵便番号.Text, f.lbl送付先指定_住所と氏名情報.Text}) ' no address yet: not the designer's sample
            f.MyHistoryCombo5._Myデータ取得または設定 = "長男" : f.TextBox13.Text = "佐藤　太郎"
            f.zip連絡先1._My郵便番号 = "530-0001" : f.hist都道府県_連絡先1._Myデータ取得または設定 = "大阪府"
            f.hist市区町村_連絡先1._Myデータ取得または設定 = "大阪市北区" : f.txt住所１_連絡先1.Text = "梅田2-2"
            f.cmb請求書送付先.SelectedItem = f.cmb請求書送付先.Items.Cast(Of cComboData).Single(Function(c) c.ToString = "1.連絡先1")
            BillJobTests.Click(f.Button2)
            f = Basic("KYU2")
            f.zip本人._My郵便番号 = "100-0001" : f.hist都道府県_本人._Myデータ取得または設定 = "東京都"
            f.hist市区町村_本人._Myデータ取得または設定 = "千代田区" : f.txt住所１_本人.Text = "千代田1-1"
            f.cmb請求書送付先.SelectedIndex = 0
            BillJobTests.Click(f.Button2)
            f = Basic("KYU1")
            Assert.Equal({"1.連絡先1", "〒530-0001", "大阪府大阪市北区梅田2-2　佐藤　太郎　（長男）"}, {f.cmb請求書送付先.Text, f.lbl送付先指定_郵便番号.Text, f.lbl送付先指定_住所と氏名情報.Text})
            f = Basic("KYU2")
            Assert.Equal({"0.利用者宅住所", "〒100-0001", "東京都千代田区千代田1-1　鈴木 二郎　（本人）"}, {f.cmb請求書送付先.Text, f.lbl送付先指定_郵便番号.Text, f.lbl送付先指定_住所と氏名情報.Text})
        End Using
        Assert.Equal("", String.Join(vbLf, boxes.Where(Function(b) b <> "保存しますか？")))
        Dim a = fc.AdoObj_Seq : a.GetRs("Select * From [M_利用者_個人] Where [PK_利用者] = 'KYU1'")
        Assert.Equal("1", a.GetString("請求書住所区分"))

        ' 利用者請求's invoices for window envelopes: each shows its addressee in the window (〒, address and 住所2 on two lines, name 様).
        BillJobTests.BulkExpand(先月, boxes)
        Using BillJobTests.AnswerYes(boxes)
            Run.DispatchPage(en.タブボタン_番号.請求, en.タブシート_番号.請求_利用者請求, 0)
            Application.DoEvents()
            Dim s = DirectCast(Run.クライアントForm, f画面_利用者請求)
            s.chk窓付き封筒対応.Checked = True
            BillJobTests.Click(s.btn請求計算)
            Application.DoEvents()
            BillJobTests.Click(s.btn印刷)
            Application.DoEvents()
        End Using
        Dim pages = m印刷処理.PrintDataListOfList.Select(Function(p) p.Select(Function(c) c.Text1 & "").ToList).ToList
        Dim 窓 = Function(氏名 As String) pages.Single(Function(p) p.Any(Function(t) t.Contains(氏名))).SkipWhile(Function(t) Not t.StartsWith("〒 ")).Take(4)
        Assert.Equal({"〒 530-0001", "大阪府大阪市北区梅田2-2　", "", "　　　佐藤　太郎 様"}, 窓("佐藤 一郎"))
        Assert.Equal({"〒 100-0001", "東京都千代田区千代田1-1　", "", "　　　鈴木 二郎 様"}, 窓("鈴木 二郎"))
    End Sub

    <Fact>
    Public Sub Basic_PaymentByCollection_StoredAs現金集金AndShownAgain()
        Start()
        Dim boxes As New List(Of String)
        Using BillJobTests.AnswerYes(boxes)
            Dim f = Basic("KYU1")
            f.radioお支払い方法_集金.Checked = True
            BillJobTests.Click(f.Button2)
            Assert.True(Basic("KYU1").radioお支払い方法_集金.Checked)
        End Using
        Dim a = fc.AdoObj_Seq : a.GetRs("Select * From [M_利用者_個人] Where [PK_利用者] = 'KYU1'")
        Assert.Equal(cデータ_利用者_基本.支払い方法_現金集金, a.GetString("支払方法"))
    End Sub
End Class
