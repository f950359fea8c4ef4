' Lays out a facility care plan monitoring summary report. The constructor fills header text boxes
' from the passed data and lists twelve subreport controls as ordered slots. Each Detail format
' rebuilds the body: a summary group, then per plan index a plan group and an evaluation group,
' each built from smaller subreports and put into the next free slot by putReport. setLabel picks
' one of two font sizes by the text's byte length.
Imports GrapeCity.ActiveReports

Partial Public Class rpt施設計画書_モニタリング総括
    Private mPrintData As c印刷_施設計画書_モニタリング総括.cデータ_施設計画書_印刷セット用
    Private mData As cデータ_施設計画書_モニタリング総括_印刷用_1
    Private mlistOfSubReport As List(Of SectionReportModel.SubReport)
    ''' <summary>
    ''' Matches the twelve sr_ controls added in the constructor; putReport refuses any group once
    ''' this many slots are used.
    ''' </summary>
    Private Const maxSubreportCount As Integer = 12
    ''' <summary>
    ''' Index of the next free slot in mlistOfSubReport, which also counts groups placed so far.
    ''' </summary>
    Private subReportCounter As Integer = 0

    Public Sub New(ByVal mMaxPageNumber As Integer, ByVal mCurrentPageNumber As Integer _
                   , ByVal mPrintData As c印刷_施設計画書_モニタリング総括.cデータ_施設計画書_印刷セット用 _
                   , ByVal mData As cデータ_施設計画書_モニタリング総括_印刷用_1 _
                   )

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.txt現在ページ.Text = mCurrentPageNumber.ToString
        Me.txt最大ページ.Text = mMaxPageNumber.ToString

        'テキストセット位置は汎用関数を作成して位置セット

        Dim str作成者 As String

        ' The name is kept without the " 様" suffix so the font-size check below measures only the
        ' name.
        Dim strHR As String = mCashManager.Get利用者情報(mData.getData_計画書1.FK_利用者).simei
        Me.txt利用者.Text = mCashManager.Get利用者情報(mData.getData_計画書1.FK_利用者).simei + " 様"
        ' With splitIndex 28, a name of byte length 30 gets 6pt and one of exactly 28 keeps 10pt,
        ' since only a length greater than 28 shrinks it.
        setLabel(Me.txt利用者, strHR, 10.0F, 6.0F, 28)

        Me.txt要介護度.Text = mData.getData_総括メイン.要介護度

        Me.txt認定有効期間.Text = _
            FCLib.fc.d日付関係.和暦YMD(mData.getData_総括メイン.認定の有効期間_開始, False) & "～" & _
            FCLib.fc.d日付関係.和暦YMD(mData.getData_総括メイン.認定の有効期間_終了, False)

        str作成者 = mCashManager.Get職員情報(mData.getData_総括メイン.作成者).氏名
        Me.txt作成者.Text = str作成者
        setLabel(Me.txt作成者, str作成者, 10, 6, 25)

        Me.txt計画作成日.Text = _
            FCLib.fc.d日付関係.和暦YMD(mData.getData_計画書1.S計画変更日, False)

        Me.txt総括作成日.Text = FCLib.fc.d日付関係.和暦YMD(mData.getData_総括メイン.作成年月日, False)


        ' Starts empty, so the text box stays blank if the call does not set the name.
        Dim sv_str事業所名 As String = ""
        mBrivariaModule.Get_BRIVARIA_施設系_自社事業所情報(sv_str事業所名)
        Me.txt介護保険施設名.Text = sv_str事業所名


        Me.mPrintData = mPrintData
        Me.mData = mData

        ' Adding order fixes slot order: the first placed group goes to sr_1, the twelfth to
        ' sr_12.
        mlistOfSubReport = New List(Of SectionReportModel.SubReport)
        mlistOfSubReport.Add(Me.sr_1)
        mlistOfSubReport.Add(Me.sr_2)
        mlistOfSubReport.Add(Me.sr_3)
        mlistOfSubReport.Add(Me.sr_4)
        mlistOfSubReport.Add(Me.sr_5)
        mlistOfSubReport.Add(Me.sr_6)
        mlistOfSubReport.Add(Me.sr_7)
        mlistOfSubReport.Add(Me.sr_8)
        mlistOfSubReport.Add(Me.sr_9)
        mlistOfSubReport.Add(Me.sr_10)
        mlistOfSubReport.Add(Me.sr_11)
        mlistOfSubReport.Add(Me.sr_12)


    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        '常に最初は０スタート
        subReportCounter = 0
        With mPrintData
            'クラスが複雑になったらこのパターンで開発
            '１：クラスで再利用できるオブジェクトを生成(オブジェクトを利用する機能に利用)
            '２：クラスでレポートのグループを生成（１の機能を利用して　機能ごとに　あるいは　複数の機能を統合　レポートの印刷したい組み合わせである　機能グループを生成）
            '３：帳票クラス上でレポートを組み上げる(２でつくったグループを組み合わせる)
            '以下にイメージサンプル
            Dim rptGp = New rpt_s施設計画書_モニタリング総括_グループ(Nothing, Nothing, Nothing, Nothing)

            ' The satisfaction subreport is added only when both the person's and the family's
            ' values are non-empty.
            If Not .本人満足度 = "" AndAlso Not .家族満足度 = "" Then
                rptGp.putReport(New rpt_s施設計画書_モニタリング総括_総括満足度(.本人満足度, .家族満足度))
            End If

            If .dt総括.Rows.Count > 0 Then
                Dim rpt As rpt_s施設計画書_モニタリング総括_総括その他 = New rpt_s施設計画書_モニタリング総括_総括その他()
                rpt.DataSource = .dt総括
                rptGp.putReport(rpt)
            End If

            ' An empty summary group is skipped so it takes no slot.
            If rptGp.isPut Then
                putReport(rptGp)
            End If

            ' The three lists are read by the same index, so the second-row and evaluation lists
            ' must hold at least as many entries as the first-row list.
            For index As Integer = 0 To .listOf計画書2_1段目.Count - 1
                Dim dt1段目 = .listOf計画書2_1段目(index)
                Dim dt2段目 = .listOf計画書2_2段目(index)
                Dim dt評価 = .listOf計画書2_評価(index)

                If (dt1段目.Rows.Count > 0 OrElse dt2段目.Rows.Count > 0) Then

                    Dim rpt1 As New rpt_s施設計画書_モニタリング総括_グループ(Nothing, Nothing, Nothing, Nothing)

                    ' A blank spacer goes before the header only if a group is already placed;
                    ' with no summary group, the first plan group starts with its header directly.
                    If subReportCounter > 0 Then
                        Dim wkヘッダ空白 As New rpt_s施設計画書_モニタリング総括_計画書ヘッダ空白
                        rpt1.putReport(wkヘッダ空白)
                    End If

                    Dim wkヘッダ As New rpt_s施設計画書_モニタリング総括_計画書ヘッダ
                    rpt1.putReport(wkヘッダ)

                    If dt1段目.Rows.Count > 0 Then
                        Dim wkレポート1 As New rpt_s施設計画書_モニタリング総括_計画書1段目
                        wkレポート1.DataSource = dt1段目
                        rpt1.putReport(wkレポート1)
                    End If

                    If dt2段目.Rows.Count > 0 Then
                        Dim wkレポート2 As New rpt_s施設計画書_モニタリング総括_計画書2段目
                        wkレポート2.DataSource = dt2段目
                        rpt1.putReport(wkレポート2)
                    End If

                    If rpt1.isPut Then
                        putReport(rpt1)
                    End If
                End If

                ' The evaluation group is built whether or not this index had plan rows.
                If dt評価.Rows.Count > 0 Then
                    Dim rpt2 As New rpt_s施設計画書_モニタリング総括_グループ(Nothing, Nothing, Nothing, Nothing)

                    If subReportCounter > 0 Then
                        Dim wkヘッダ空白 As New rpt_s施設計画書_モニタリング総括_評価ヘッダ空白
                        rpt2.putReport(wkヘッダ空白)
                    End If

                    Dim wkヘッダ評価 As New rpt_s施設計画書_モニタリング総括_評価ヘッダ
                    rpt2.putReport(wkヘッダ評価)

                    Dim wkレポート3 As New rpt_s施設計画書_モニタリング総括_評価内容
                    wkレポート3.DataSource = dt評価
                    rpt2.putReport(wkレポート3)

                    If rpt2.isPut Then
                        putReport(rpt2)
                    End If

                End If
            Next
        End With
    End Sub
    Private Sub putReport(ByVal report As SectionReport)
        ' When all twelve slots are full, a message box is shown and the group is dropped; later
        ' calls are dropped the same way.
        If Me.subReportCounter >= maxSubreportCount Then
            MsgBox("×")
            Exit Sub
        End If
        Me.mlistOfSubReport(Me.subReportCounter).Report = report
        Me.subReportCounter += 1
    End Sub
    ''' <summary>
    ''' Only the size changes; the family name is kept from the current font. smallerSize is used
    ''' when the byte length exceeds splitIndex, largerSize otherwise.
    ''' </summary>
    Public Sub setLabel(ByRef lbl As GrapeCity.ActiveReports.SectionReportModel.TextBox, ByVal checkedText As String, ByVal largerSize As Single, ByVal smallerSize As Single, ByVal splitIndex As Integer)
        'テキストのフォント自動変更
        Dim len As Integer = FCLib.fc.s文字関係.ByteLengthFromString(checkedText)

        If len > splitIndex Then
            lbl.Font = New Font(lbl.Font.FontFamily.Name, smallerSize)
        Else
            lbl.Font = New Font(lbl.Font.FontFamily.Name, largerSize)
        End If

    End Sub

    Private Sub レポート_ReportEnd(sender As Object, e As EventArgs) Handles MyBase.ReportEnd

        ' Runs once the report has finished, passing this report to the shared base routine.
        FcReports.レポート_base.Draw体験版Text(Me)

    End Sub
End Class
