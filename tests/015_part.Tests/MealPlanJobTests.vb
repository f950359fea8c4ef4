' Opens the daily-work meal plan sheet after the program's start, picks one resident's lunch and
' dinner meal types, saves, and prints. The sheet is left and opened again so its grid is rebuilt
' from what was stored, not from the edited cells. OnModal closes the print preview after copying
' each page item as name=text into printed, and boxes ends up holding the one message text.
Imports Xunit

''' <summary>The daily-work meal plan (施設日常業務 → 食事予定) from the program's start, with DailyJobTests' start and helpers.</summary>
Partial Public Class DailyJobTests

    <Fact>
    Public Sub MealPlan_ChosenAndSaved_IsShownAgain_AndPrintedWithItsCounts()
        ' 区分 sorts the types as the cells take them: 0 meal content, 1 main-dish form, 2 side-dish
        ' form.
        Start("Insert Into [M_登録情報_食種] ([PK_食種],[区分],[名称],[無効]) Values (1,0,N'常食','1'), (2,1,N'米飯','1'), (3,2,N'刻み','1'), (4,1,N'全粥','1')")
        Dim boxes As New List(Of String), printed As New List(Of String)
        Using closer = OnModal(Of FcReports.dプレビュー_ActiveReports)(Sub(d)
                                                               printed.AddRange(d.Document.Pages.SelectMany(Function(p) p.AllItems).Select(Function(i) i.Name & "=" & i.Text))
                                                               d.Close()
                                                           End Sub, boxes)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_食事予定, 0)
            Dim f = CType(Run.クライアントForm, f日常業務_食事予定_設定)
            Assert.Equal(1, f.view食事予定.Rows.Count)
            f.rdoSyokujiJikanHiru.Checked = True
            With f.view食事予定.Rows(0)
                .Cells("昼食_食事内容_食種").Value = 1 : .Cells("昼食_主食形態_食種").Value = 2 : .Cells("昼食_副食形態_食種").Value = 3
                .Cells("夕食_主食形態_食種").Value = 4
            End With
            Click(f.btn保存)
            ' Moving to another sheet and back makes the meal plan reload from the database.
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_報告連絡, 0)
            Run.DispatchPage(en.タブボタン_番号.施設日常業務, en.タブシート_番号.施設日常業務_食事予定, 0)
            f = CType(Run.クライアントForm, f日常業務_食事予定_設定)
            With f.view食事予定.Rows(0)
                Assert.Equal("佐藤 一郎", .Cells("氏名").Value)
                ' Breakfast was never set, so it reads 0.
                Assert.Equal({1, 2, 3, 4, 0}, {"昼食_食事内容_食種", "昼食_主食形態_食種", "昼食_副食形態_食種", "夕食_主食形態_食種", "朝食_主食形態_食種"}.Select(Function(c) CInt(.Cells(c).Value)).ToArray)
            End With
            Click(f.btn印刷)
        End Using
        Assert.Equal({"保存しますか？"}, boxes.ToArray)
        Dim saved = cデータ_基本.MakeList(Of cデータ_登録_食事予定)(cデータ_登録_食事予定.TBL_NAME(), "")
        Assert.Equal({"KY1", fc.d日付関係.西暦YMD(Date.Today), "2"}, {saved.Single.FK_利用者, saved.Single.年月日, saved.Single.昼食_主食形態_食種.ToString})
        Assert.Contains("txt表示用_利用者名=佐藤 一郎", printed)
        Assert.Contains("txt表示用_昼食主食形態=米飯", printed)
        Assert.Contains("txt表示用_夕食主食形態=全粥", printed)
        Dim counts = String.Join("|", printed.Where(Function(t) t.StartsWith("txt表示用_食種名=") OrElse t.StartsWith("txt表示用_朝食数=") OrElse t.StartsWith("txt表示用_昼食数=") OrElse t.StartsWith("txt表示用_夕食数=")).Select(Function(t) t.Substring(t.IndexOf("="c) + 1)))
        ' Each type's row prints name, breakfast, lunch, dinner: 米飯 is lunch only, 全粥 dinner only,
        ' so 合計 is 0|1|1.
        Assert.Contains("米飯|0|1|0|全粥|0|0|1|合計|0|1|1", counts)
    End Sub
End Class
