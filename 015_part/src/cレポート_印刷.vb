' Holds the search conditions behind a report printout, turns them into header text, and prints a
' list of report records as a portrait ActiveReports preview. The constructor keeps the records,
' conditions and titles in fields, and rpt印刷 passes them to rptレポート一覧. make改ページデータ builds one line
' of cells per printable record across seven shared column lists. It pads the content of records
' that have a photo with 16 blank lines. Two shared checks then tell whether a photo or a posted
' image still fits on the current page.
Imports FCLib
Imports FcReports
Imports FcReports.AR_en

Public Class cレポート_データ_検索条件
    Public Class 職員一覧
        Public 職員() As 検索条件
    End Class
    Public Class 検索条件
        Public フロア, 備考 As String
        Public 期間指定有 As Boolean = True
        Public 掲載期間_3日間, 掲載期間_1週間, 掲載期間_1カ月 As Boolean
        Public 開始日, 終了日 As Date
        Public キーワード As String = ""
        Public 報告者番号 As String = ""
        Public 経過記録表示 As Boolean = True
        Public 経過記録分類 As String = ""
        Public 経過記録分類リスト() As 経過記録条件 '新規複数指定
        Public 経過記録場所リスト() As 経過記録条件 '新規複数指定
        Public 分類() As コントロール情報 'レポートプレビュールームの分類
        Public 職種() As コントロール情報  'レポートプレビュールームの職種
        ''' <summary>
        ''' Returns "(全員)" when no reporter number is set, otherwise the name of the first cached
        ''' staff entry whose code matches; a number with no match yields an empty string.
        ''' </summary>
        Public Function Get報告者() As String
            If 報告者番号 = "" Then Return "(全員)"
            For Each d As cデータ_ログイン In mCashManager.mSyokuinJoho
                If d.SyokuinCode = 報告者番号 Then
                    Return d.氏名
                End If
            Next
            Return ""
        End Function
        '引数は禁止
        Public ReadOnly Property 印刷用_分類文字列作成() As String
            Get
                Return m_印刷用_分類文字列作成()
            End Get
        End Property

        ''' <summary>
        ''' Joins the items from Get分類表示 in order with "、" only between items, so A, B, C gives
        ''' "A、B、C" and an empty list gives "".
        ''' </summary>
        Private Function m_印刷用_分類文字列作成() As String
            Dim Sentence As String = ""
            Dim arrayList As New ArrayList()
            arrayList = Get分類表示()
            Dim intCount As Integer
            For intCount = 0 To arrayList.Count - 1
                Sentence += arrayList(intCount).ToString()
                If intCount <> arrayList.Count - 1 Then
                    Sentence += "、"
                End If

            Next

            Return Sentence

        End Function


        '引数は禁止
        Public ReadOnly Property 印刷用_職種文字列作成() As String
            Get
                Return m_印刷用_職種文字列作成()
            End Get
        End Property

        ''' <summary>
        ''' Same join as the classification string, but over the job types that Get職種表示 keeps.
        ''' </summary>
        Private Function m_印刷用_職種文字列作成() As String
            Dim Sentence As String = ""
            Dim arrayList As New ArrayList()
            arrayList = Get職種表示()
            Dim intCount As Integer
            For intCount = 0 To arrayList.Count - 1
                Sentence += arrayList(intCount).ToString()
                If intCount <> arrayList.Count - 1 Then
                    Sentence += "、"
                End If
            Next

            Return Sentence

        End Function

        ''' <summary>
        ''' Builds the classification lines: progress-record lines come first, only when 経過記録表示 is
        ''' True, then one line for each 分類 entry that is not OFF.
        ''' </summary>
        Private Function Get分類表示() As ArrayList
            Dim ArrayList As New ArrayList
            ' 経過記録の分類
            If Me.経過記録表示 = True Then '経過記録が表示される場合

                Dim 経過記録分類 As String = ""
                ' The single "経過記録(全て)" line appears only when the category list, the place list
                ' and the single category are all unset; otherwise exactly two lines are added,
                ' one for category and one for place.
                If Me.経過記録分類リスト Is Nothing And Me.経過記録場所リスト Is Nothing And Me.経過記録分類 = "" Then
                    経過記録分類 = "経過記録"
                    経過記録分類 += "(全て)"
                    ArrayList.Add(経過記録分類)
                Else
                    Dim sTemp = ""
                    ' A category list takes precedence over the single 経過記録分類 string, and blank
                    ' names are skipped: names "食事", "", "入浴" give "経過記録(分類=食事、入浴)", and a list of
                    ' only blank names gives "全て".
                    If Me.経過記録分類リスト Is Nothing = False Then '複数指定の場合'新規複数指定

                        For Each d In Me.経過記録分類リスト
                            If d.名称 <> "" Then
                                If sTemp <> "" Then sTemp += "、"
                                sTemp += d.名称
                            End If
                        Next
                    Else
                        If Me.経過記録分類 <> "" Then sTemp = Me.経過記録分類
                    End If
                    If sTemp = "" Then sTemp = "全て"
                    経過記録分類 = String.Format("経過記録(分類={0})", sTemp)
                    ArrayList.Add(経過記録分類)

                    sTemp = ""
                    ' Place has no single-string fallback, so a missing list or a list of only
                    ' blank names gives "経過記録(場所=全て)".
                    If Me.経過記録場所リスト Is Nothing = False Then '複数指定の場合'新規複数指定
                        For Each d In Me.経過記録場所リスト
                            If d.名称 <> "" Then
                                If sTemp <> "" Then sTemp += "、"
                                sTemp += d.名称
                            End If
                        Next
                    End If
                    If sTemp = "" Then sTemp = "全て"
                    経過記録分類 = String.Format("経過記録(場所={0})", sTemp)
                    ArrayList.Add(経過記録分類)
                End If
            End If
            ' 分類
            If Me.分類 Is Nothing Then
                Return ArrayList
            End If
            For Each d As コントロール情報 In Me.分類
                ' Only OFF is dropped, so NONE (-1, the default) and ON both print the bare name,
                ' and ONplus prints the name followed by "(メモあり)".
                If d.選択 = コントロール情報.[SELECT].OFF Then
                    Continue For
                End If
                Dim sTemp = ""
                sTemp += d.名称
                If d.選択 = コントロール情報.[SELECT].ONplus Then
                    sTemp += "(メモあり)"
                End If
                ArrayList.Add(sTemp)
            Next
            Return ArrayList
        End Function

        Private Function Get職種表示() As ArrayList
            Dim ArrayList As New ArrayList
            ' 職種
            If Me.職種 Is Nothing Then
                Return ArrayList
            End If
            For Each d As コントロール情報 In Me.職種
                ' Stricter than the classification filter: only entries exactly ON are listed, and
                ' NONE, OFF and ONplus are all left out.
                If d.選択 <> コントロール情報.[SELECT].[ON] Then
                    Continue For
                End If
                ArrayList.Add(d.名称)
            Next
            Return ArrayList
        End Function
    End Class
    Public Class コントロール情報
        ''' <summary>
        ''' NONE equals the default of 選択, so a newly created コントロール情報 counts as neither ON nor OFF
        ''' until it is set.
        ''' </summary>
        Enum [SELECT]
            NONE = -1
            [ON] = 0
            OFF = 2
            ONplus = 1
        End Enum
        Public 名称 As String = ""
        Public 選択 As Integer = -1
    End Class
    Public Class 経過記録条件
        Public 名称 As String
    End Class

End Class

Partial Public Class cレポート_印刷
    Inherits Abstractドキュメント_FC縦書き帳票_利用者指定
    ''' <summary>
    ''' Passes Nothing and "" for two base-class arguments and "印刷日" as the date caption; the
    ''' records, conditions and titles are kept only for rpt印刷 to use.
    ''' </summary>
    Public Sub New(argタイトル As String, arg作成者 As String, arg印刷日 As Date, arg事業所名 As String, argFooterタイトル As String,
                   argListIデータ_レポート As List(Of Iデータ_レポート),
                   arg検索条件 As cレポート_データ_検索条件.検索条件,
                   arg帳票タイトル As String,
                   arg記録日時タイトル As String)
        '基本クラスの引数追加のため、とりあえず追加せず
        MyBase.New(argタイトル, Nothing, "", arg作成者, arg印刷日, arg事業所名, argFooterタイトル, "印刷日")
        mListIデータ_レポート = argListIデータ_レポート
        m検索条件 = arg検索条件
        m帳票タイトル = arg帳票タイトル
        m記録日時タイトル = arg記録日時タイトル
    End Sub
    Private mListIデータ_レポート As List(Of Iデータ_レポート)
    Private m検索条件 As cレポート_データ_検索条件.検索条件
    Private m帳票タイトル As String
    Private m記録日時タイトル As String
    Protected Overrides Function MakePrintDataListOfList() As List(Of List(Of c印刷_Cell))
        'ReportクラスにてMakeListDateListOfList実装
        Return Nothing
    End Function
    ''' <summary>
    ''' The header values come from the arguments here, not from the constructor, while the records,
    ''' conditions and titles come from the stored fields; all go into a single rptレポート一覧 in the
    ''' preview list.
    ''' </summary>
    Public Sub rpt印刷(argタイトル As String, arg作成者 As String, arg印刷日 As Date, arg事業所名 As String, argFooterタイトル As String)
        Dim pv = New c印刷プレビューActiveReports(FcReports.AR_en.印刷_方向.AR縦, argタイトル, fcReport印刷.Get印刷設定, False, False)

        Dim rptList As New List(Of GrapeCity.ActiveReports.SectionReport)

        Dim rpt As rptレポート一覧 = New rptレポート一覧(argタイトル, arg作成者, arg印刷日, arg事業所名, argFooterタイトル, mListIデータ_レポート, m検索条件, m帳票タイトル, m記録日時タイトル)
        rptList.Add(rpt)

        pv.Show(rptList)
    End Sub
End Class

#Region "レポート一覧独自項目"
Partial Public Class cレポート_印刷
    ''' <summary>
    ''' Text cell that wraps its text at LineLength through m印刷処理.MakeSentence with vbCrLf as the
    ''' break, and remembers its column list and an emphasis flag.
    ''' </summary>
    Public Class PrintSentenceCellNormalText
        Inherits PrintPageBreak.AbstracePrintSentenceCell
        Private mIs強調表示 As Boolean
        Public ReadOnly Property Is強調表示 As Boolean
            Get
                Return mIs強調表示
            End Get
        End Property
        Public Sub New(argIs強調表示 As Boolean, argText As String, LineLength As Integer, argColumCollection As PrintPageBreak.PrintOneLineStringColumList)

            mIs強調表示 = argIs強調表示
            Me.ArraySentence = m印刷処理.MakeSentence(argText, LineLength, vbCrLf, False)
            mColumCollection = argColumCollection
        End Sub
        Public Overrides Function CreateNullCell(argColumCollection As PrintPageBreak.PrintOneLineStringColumList) As PrintPageBreak.AbstracePrintSentenceCell
            ' The empty cell is non-emphasised, holds "" wrapped at length 1, and is bound to the
            ' column list it is given.
            Return New PrintSentenceCellNormalText(False, "", 1, argColumCollection)
        End Function

        Public Overrides Sub PrintParts(argCount As Integer, printWidth As Integer, ByRef PrintStartTop As Integer,
                                        pdList As List(Of c印刷_Cell), argOneLineString As PrintPageBreak.PrintOneLineString,
                                        ByRef argLeft As Integer, argWidth As Integer)
            'どう考えても個別実装なので特になし、このクラスを継承してますよっていう型の照合が欲しいだけのため。
        End Sub
    End Class
    ''' <summary>
    ''' Content cell that also carries the photo key. Is写真あり is True for any non-empty key, and
    ''' since Nothing = "" is True in VB, a Nothing key counts as no photo.
    ''' </summary>
    Public Class PrintSentenceCell内容
        Inherits cレポート_印刷.PrintSentenceCellNormalText
        Private mKey写真 As String
        Public ReadOnly Property Key写真 As String
            Get
                Return mKey写真
            End Get
        End Property
        Public ReadOnly Property Is写真あり() As Boolean
            Get
                Return Not mKey写真 = ""
            End Get
        End Property

        Public Sub New(argIs強調表示 As Boolean, argText As String, LineLength As Integer,
                       argColumCollection As PrintPageBreak.PrintOneLineStringColumList, argKey写真 As String)
            MyBase.New(argIs強調表示, argText, LineLength, argColumCollection)
            mKey写真 = argKey写真
        End Sub

    End Class
    '基本的にこの条件になる経過記録は1行に収まる文字数以下なのでソートすると前後の列が不連続になることはない
    Public Shared Function Is当ページに経過記録の写真が描画できない(argPrintOneLineString As PrintPageBreak.PrintOneLineString,
                                              PageLines As Integer, NowLine As Integer) As Boolean
        ' True only on the first line of a content cell with a photo when fewer than 16 lines
        ' remain, e.g. PageLines 60 and NowLine 50 leave 10. And evaluates every operand, so the
        ' cast runs for every line passed in and the parent cell must be a PrintSentenceCell内容.
        Return argPrintOneLineString.IsFastLine And DirectCast(argPrintOneLineString.ParentPrintSentenceCell, PrintSentenceCell内容).Is写真あり And PageLines - NowLine < 16
    End Function

    Public Shared Function Is当ページに掲載画像が描画できない(argPrintOneLineString As PrintPageBreak.PrintOneLineString,
                                              PageLines As Integer, NowLine As Integer) As Boolean
        ' True for a first line once no lines remain, that is when NowLine is at least PageLines.
        Return argPrintOneLineString.IsFastLine And PageLines - NowLine < 1
    End Function

    ''' <summary>
    ''' Each kept record becomes one PrintSentenceOneLineList whose cells join the shared columns.
    ''' After the loop the columns are grouped in order 1 to 7 and SetLinesMaxSentenceLength is
    ''' applied to the whole group.
    ''' </summary>
    Public Shared Function make改ページデータ(argListIデータ_レポート As List(Of Iデータ_レポート)) As PrintPageBreak.PrintOneLineStringColumListGroup
        '１枚の紙０範囲内の１列内に7項目ある
        Dim Column1 As New PrintPageBreak.PrintOneLineStringColumList '記録日時
        Dim Column2 As New PrintPageBreak.PrintOneLineStringColumList '分類
        Dim Column3 As New PrintPageBreak.PrintOneLineStringColumList '内容
        Dim Column4 As New PrintPageBreak.PrintOneLineStringColumList '記録者　
        Dim Column5 As New PrintPageBreak.PrintOneLineStringColumList '利用者キー
        Dim Column6 As New PrintPageBreak.PrintOneLineStringColumList '利用者　
        Dim Column7 As New PrintPageBreak.PrintOneLineStringColumList '掲載期間
        Dim ResultPrintPageBreakGroup As PrintPageBreak.PrintOneLineStringColumListGroup
        ' Now is read once, so the cache month and each record's user lookup use the same date.
        Dim dtNow = Now


        Dim PrintSentenceOneLineGroup As New PrintPageBreak.PrintSentenceOneLineListGroup
        ' Fills the residence cache for the month that contains today before the loop looks up
        ' user details for each record.
        cデータ_居住利用.CreateCashList_居住利用一覧用リスト(FCLib.fc.d日付関係.西暦YM_Int(FCLib.fc.d日付関係.月初(dtNow)))

        For intCounter As Integer = 0 To argListIデータ_レポート.Count - 1
            If Is経過記録で印刷対象(argListIデータ_レポート(intCounter)) = False Then
                Continue For
            End If
            'ここで改ページ
            Dim PrintSentenceOneLine As New PrintPageBreak.PrintSentenceOneLineList
            Dim Is強調印刷有り = Get強調印刷有りFromデータ経過記録(argListIデータ_レポート(intCounter))
            Dim key写真 = Get写真バイナリキーFromデータ経過記録(argListIデータ_レポート(intCounter))
            '写真あり時の内容の高さ補完
            Dim Text内容 = Get写真あり時の高さ補完改行付Text(argListIデータ_レポート(intCounter).GetString内容, key写真)
            ' Wrap widths per column are 16, 9, 29, 8, 8, 100 and 1. The date text has its CrLf
            ' removed first and is then re-split by Get記録日時Split年月日And時刻.
            PrintSentenceOneLine.Add(New PrintSentenceCellNormalText(Is強調印刷有り, Get記録日時Split年月日And時刻(argListIデータ_レポート(intCounter).GetString記録日時.Replace(vbCrLf, "")), 16, Column1))
            PrintSentenceOneLine.Add(New PrintSentenceCellNormalText(Is強調印刷有り, argListIデータ_レポート(intCounter).GetString分類, 9, Column2))
            PrintSentenceOneLine.Add(New PrintSentenceCell内容(Is強調印刷有り, Text内容, 29, Column3, key写真))
            ' Outside the 生活介護版 build, column 4 shows the job type above the recorder on two
            ' lines; in that build it shows only the recorder.
            If Not FCLib.fc.Is生活介護版 Then
                PrintSentenceOneLine.Add(New PrintSentenceCellNormalText(Is強調印刷有り, argListIデータ_レポート(intCounter).GetString職種 & vbCrLf & argListIデータ_レポート(intCounter).GetString記録者, 8, Column4))
            Else
                PrintSentenceOneLine.Add(New PrintSentenceCellNormalText(Is強調印刷有り, argListIデータ_レポート(intCounter).GetString記録者, 8, Column4))
            End If
            PrintSentenceOneLine.Add(New PrintSentenceCellNormalText(Is強調印刷有り, argListIデータ_レポート(intCounter).GetString利用者キー, 8, Column5))
            Dim 利用者様情報 = cレポート一覧.Get利用者情報_グループ(dtNow, argListIデータ_レポート(intCounter).GetString利用者キー)
            PrintSentenceOneLine.Add(New PrintSentenceCellNormalText(Is強調印刷有り, 利用者様情報, 100, Column6))
            ' Integer.MinValue means no posting period, and then column 7 gets no cell for this
            ' record.
            If argListIデータ_レポート(intCounter).GetInteger掲載期間 <> Integer.MinValue Then
                Dim textGetInteger掲載期間 = argListIデータ_レポート(intCounter).GetInteger掲載期間.ToString
                PrintSentenceOneLine.Add(New PrintSentenceCellNormalText(Is強調印刷有り, textGetInteger掲載期間, 1, Column7))
            End If
            ' The cell list is built per line before the line is added, so every line in the group
            ' is complete.
            PrintSentenceOneLine.CreatePrintCellList()

            PrintSentenceOneLineGroup.Add(PrintSentenceOneLine)


        Next

        ResultPrintPageBreakGroup = New PrintPageBreak.PrintOneLineStringColumListGroup
        ResultPrintPageBreakGroup.Add(Column1)
        ResultPrintPageBreakGroup.Add(Column2)
        ResultPrintPageBreakGroup.Add(Column3)
        ResultPrintPageBreakGroup.Add(Column4)
        ResultPrintPageBreakGroup.Add(Column5)
        ResultPrintPageBreakGroup.Add(Column6)
        ResultPrintPageBreakGroup.Add(Column7)

        ResultPrintPageBreakGroup.SetLinesMaxSentenceLength()

        Return ResultPrintPageBreakGroup

    End Function
    ''' <summary>
    ''' A care progress record prints only when 印刷オプション is "1"; every other record type always
    ''' prints.
    ''' </summary>
    Private Shared Function Is経過記録で印刷対象(argIデータ_経過記録 As Iデータ_レポート) As Boolean
        If TypeOf (argIデータ_経過記録) Is cデータ_ケア記録用_経過記録 Then
            Return DirectCast(argIデータ_経過記録, cデータ_ケア記録用_経過記録).印刷オプション = "1"
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Emphasis comes only from a care progress record whose 強調印字オプション is "1"; other types are
    ''' never emphasised.
    ''' </summary>
    Private Shared Function Get強調印刷有りFromデータ経過記録(argIデータ_経過記録 As Iデータ_レポート) As Boolean
        If TypeOf (argIデータ_経過記録) Is cデータ_ケア記録用_経過記録 Then
            Return DirectCast(argIデータ_経過記録, cデータ_ケア記録用_経過記録).強調印字オプション = "1"
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Only care progress records supply a photo key; other types give "", which means no photo.
    ''' </summary>
    Private Shared Function Get写真バイナリキーFromデータ経過記録(argIデータ_経過記録 As Iデータ_レポート) As String
        If TypeOf (argIデータ_経過記録) Is cデータ_ケア記録用_経過記録 Then
            Return DirectCast(argIデータ_経過記録, cデータ_ケア記録用_経過記録).写真バイナリキー
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' With a photo key, 16 CrLf are prepended, so the content text starts 16 lines down. This
    ''' matches the 16 free lines that Is当ページに経過記録の写真が描画できない requires.
    ''' </summary>
    Private Shared Function Get写真あり時の高さ補完改行付Text(argText As String, argKey写真 As String) As String
        Dim Result内容 As String = ""
        If argKey写真 <> "" Then
            For IntCount = 1 To 16
                Result内容 += vbCrLf
            Next
        End If
        Result内容 += argText
        Return Result内容
    End Function

    ''' <summary>
    ''' The length test is done in Shift-JIS bytes, not characters. A 20-character value that
    ''' encodes to 30 bytes becomes its first 14 characters, a newline and the last 6; a shorter
    ''' value gets a trailing newline, so the result always spans two lines.
    ''' </summary>
    Private Shared Function Get記録日時Split年月日And時刻(arg記録日時 As String) As String
        '記録文字列どうなってるかわからないので事故防止
        Dim byteLengthCheck() As Byte = System.Text.Encoding.GetEncoding("Shift-JIS").GetBytes(arg記録日時)
        If byteLengthCheck.Length > 25 Then
            Return arg記録日時.Substring(0, 14) + Environment.NewLine + arg記録日時.Substring(14, arg記録日時.Length - 14)
        Else
            Return arg記録日時 + Environment.NewLine
        End If
    End Function


End Class
#End Region
