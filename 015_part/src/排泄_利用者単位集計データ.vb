''' <summary>
''' Collects one user's excretion records and turns them into a sorted list of warnings. Records
''' with a non-empty 排尿量 form the urine list and those with a non-empty 排便量 form the stool list,
''' each rebuilt and sorted on every call. Neighbouring records in each list become c排泄間隔 pairs, and
''' the latest record of each list is found by scanning. make排泄警告リスト fills _排泄警告リスト from the time
''' since the latest record, checked only when the target date is today, and from each interval that
''' is too short or too long. Callers fill 排泄集計リスト and call make排泄警告リスト before reading the warnings.
''' </summary>
Public Class 排泄_利用者単位集計データ
    Public FK_利用者 As String
    ''' <summary>
    ''' Callers may add records in any order, and a record with both amounts appears in both derived
    ''' lists.
    ''' </summary>
    Public 排泄集計リスト As New List(Of c排泄_Data)

    Public Sub New(ByVal argFK_利用者 As String)
        FK_利用者 = argFK_利用者
    End Sub


    Private Function make排尿間隔リスト() As List(Of c排泄間隔)
        '現在の"排泄_利用者単位集計データ"から、"c排泄_Data"を取り出し、二つの排尿記録を組み合わせ、"c排泄間隔"を作り
        'リストを作る
        Dim 戻り値 As New List(Of c排泄間隔)

        ' Each record is paired with the one before it, so sorted records A, B, C give (A,B) and
        ' (B,C). Fewer than two records give an empty list.
        If 排尿記録リスト.Count >= 2 Then
            For i As Integer = 1 To 排尿記録リスト.Count - 1
                c排泄間隔.Add(排尿記録リスト(i - 1), 排尿記録リスト(i), 戻り値)
            Next
        End If

        Return 戻り値
    End Function


    Private Function make排便間隔リスト() As List(Of c排泄間隔)
        '現在の"排泄_利用者単位集計データ"から、"c排泄_Data"を取り出し、二つの排便記録を組み合わせ、"c排泄間隔"を作り
        'リストを作る
        Dim 戻り値 As New List(Of c排泄間隔)
        If 排便記録リスト.Count >= 2 Then
            For i As Integer = 1 To 排便記録リスト.Count - 1
                c排泄間隔.Add(排便記録リスト(i - 1), 排便記録リスト(i), 戻り値)
            Next
        End If
        Return 戻り値
    End Function

    Private Function make最新排尿Data() As c排泄_Data
        ' Starts from a new c排泄_Data and keeps only strictly later records, so on a tie the first
        ' one met is kept. With no records the new object is returned, and the caller checks its
        ' 記録日時 with isNullDate.
        Dim 最新 As New c排泄_Data

        For Each member As c排泄_Data In 排尿記録リスト()
            If member.記録日時 > 最新.記録日時 Then
                最新 = member
            End If
        Next

        Return 最新
    End Function


    Private Function make最新排便Data() As c排泄_Data
        Dim 最新 As New c排泄_Data

        For Each member As c排泄_Data In 排便記録リスト()
            If member.記録日時 > 最新.記録日時 Then
                最新 = member
            End If
        Next
        Return 最新
    End Function


    Private Function 排尿記録リスト() As List(Of c排泄_Data)
        Dim 戻り値 As New List(Of c排泄_Data)
        For Each member As c排泄_Data In 排泄集計リスト
            ' An empty amount string excludes the record. The Sort below uses c排泄_Data's own
            ' ordering, which decides which records become neighbours for the intervals.
            If member.排尿量 <> "" Then
                戻り値.Add(member)
            End If
        Next
        戻り値.Sort()
        Return 戻り値
    End Function

    Private Function 排便記録リスト() As List(Of c排泄_Data)
        Dim 戻り値 As New List(Of c排泄_Data)
        For Each member As c排泄_Data In 排泄集計リスト
            If member.排便量 <> "" Then
                戻り値.Add(member)
            End If
        Next
        戻り値.Sort()
        Return 戻り値
    End Function


    ''' <summary>
    ''' Nothing until make排泄警告リスト runs, and each run replaces it with a new list.
    ''' </summary>
    Public Property _排泄警告リスト As List(Of c排泄警告Class)

    Public Sub make排泄警告リスト(ByVal targetDate As Date)

        '基本的に　排泄実施日時を起点に、排便前後、排尿前後　を計算しデータ作成
        _排泄警告リスト = New List(Of c排泄警告Class)

        Dim 最新データ As c排泄_Data


        '本日の内容を処理する場合
        If FCLib.fc.d日付関係.西暦YMD(targetDate) = FCLib.fc.d日付関係.西暦YMD(Now) Then
            '最新がNULLでない　かつ　最新日時の間隔を処理　この場合　現在時刻と排泄時刻を処理

            '排尿
            最新データ = make最新排尿Data()
            If Not FCLib.mAdo.isNullDate(最新データ.記録日時) Then
                ' Thresholds are tested largest first, so at most one warning is added. With 30
                ' hours since the latest urine record, 72 fails and 24 passes, giving the 1-day
                ' message, and under 12 hours adds nothing. DateDiff by hour counts hour
                ' boundaries crossed, so 10:59 to 11:00 counts as one.
                If DateAndTime.DateDiff(DateInterval.Hour, 最新データ.記録日時, DateAndTime.Now) >= 24 * 3 Then
                    '３日以上
                    _排泄警告リスト.Add(New c排泄警告Class(FCLib.fc.d日付関係.和暦YMDHM(最新データ.記録日時) & " から 現在 まで排尿が3日以上ありません。", 最新データ, 最新データ.FK_利用者, c排泄警告Class.排泄警告種類.排尿_記録なし))

                ElseIf DateAndTime.DateDiff(DateInterval.Hour, 最新データ.記録日時, DateAndTime.Now) >= 24 * 1 Then
                    '１日以上
                    _排泄警告リスト.Add(New c排泄警告Class(FCLib.fc.d日付関係.和暦YMDHM(最新データ.記録日時) & " から 現在 まで排尿が1日以上ありません。", 最新データ, 最新データ.FK_利用者, c排泄警告Class.排泄警告種類.排尿_記録なし))

                ElseIf DateAndTime.DateDiff(DateInterval.Hour, 最新データ.記録日時, DateAndTime.Now) >= 12 * 1 Then
                    '１２時間以上
                    _排泄警告リスト.Add(New c排泄警告Class(FCLib.fc.d日付関係.和暦YMDHM(最新データ.記録日時) & " から 現在 まで排尿が12時間以上ありません。", 最新データ, 最新データ.FK_利用者, c排泄警告Class.排泄警告種類.排尿_記録なし))
                End If
            End If

            '排便
            最新データ = make最新排便Data()
            If Not FCLib.mAdo.isNullDate(最新データ.記録日時) Then
                ' Stool uses the same three thresholds with the 排便_記録なし kind.
                If DateAndTime.DateDiff(DateInterval.Hour, 最新データ.記録日時, DateAndTime.Now) >= 24 * 3 Then
                    '３日以上
                    _排泄警告リスト.Add(New c排泄警告Class(FCLib.fc.d日付関係.和暦YMDHM(最新データ.記録日時) & " から 現在 まで排便が3日以上ありません。", 最新データ, 最新データ.FK_利用者, c排泄警告Class.排泄警告種類.排便_記録なし))

                ElseIf DateAndTime.DateDiff(DateInterval.Hour, 最新データ.記録日時, DateAndTime.Now) >= 24 * 1 Then
                    '１日以上
                    _排泄警告リスト.Add(New c排泄警告Class(FCLib.fc.d日付関係.和暦YMDHM(最新データ.記録日時) & " から 現在 まで排便が1日以上ありません。", 最新データ, 最新データ.FK_利用者, c排泄警告Class.排泄警告種類.排便_記録なし))

                ElseIf DateAndTime.DateDiff(DateInterval.Hour, 最新データ.記録日時, DateAndTime.Now) >= 12 * 1 Then
                    '１２時間以上
                    _排泄警告リスト.Add(New c排泄警告Class(FCLib.fc.d日付関係.和暦YMDHM(最新データ.記録日時) & " から 現在 まで排便が12時間以上ありません。", 最新データ, 最新データ.FK_利用者, c排泄警告Class.排泄警告種類.排便_記録なし))

                End If
            End If

        End If


        ' The thresholds pair 60 with one hour, so 排泄間隔 is in minutes. A value of 45 or exactly 60
        ' is narrow, and 61 to 719 adds nothing. A value of 900 gives the 12-hour message, 2000
        ' the 1-day one and 5000 (at least 4320) the 3-day one. Each warning carries the later
        ' record of the pair and this object's FK_利用者.
        For Each pre As c排泄間隔 In make排尿間隔リスト()

            If pre.排泄間隔 <= 60 Then
                '1時間以内
                _排泄警告リスト.Add(New c排泄警告Class(FCLib.fc.d日付関係.和暦YMDHM(pre.開始データ.記録日時) & " と " & _
                                                       FCLib.fc.d日付関係.和暦YMDHM(pre.終了データ.記録日時) & " の排尿間隔が1時間以内です。", pre.終了データ, FK_利用者, c排泄警告Class.排泄警告種類.排尿_間隔_狭))

            ElseIf pre.排泄間隔 >= 60 * 12 Then
                '12時間以上
                If pre.排泄間隔 >= 60 * 24 * 3 Then
                    '3日以上
                    _排泄警告リスト.Add(New c排泄警告Class(FCLib.fc.d日付関係.和暦YMDHM(pre.開始データ.記録日時) & " と " & _
                                                       FCLib.fc.d日付関係.和暦YMDHM(pre.終了データ.記録日時) & " の排尿間隔が3日以上です。", pre.終了データ, FK_利用者, c排泄警告Class.排泄警告種類.排尿_間隔_広))

                ElseIf pre.排泄間隔 >= 60 * 24 Then
                    '1日以上
                    _排泄警告リスト.Add(New c排泄警告Class(FCLib.fc.d日付関係.和暦YMDHM(pre.開始データ.記録日時) & " と " & _
                                                       FCLib.fc.d日付関係.和暦YMDHM(pre.終了データ.記録日時) & " の排尿間隔が1日以上です。", pre.終了データ, FK_利用者, c排泄警告Class.排泄警告種類.排尿_間隔_広))

                Else
                    '12時間以上
                    _排泄警告リスト.Add(New c排泄警告Class(FCLib.fc.d日付関係.和暦YMDHM(pre.開始データ.記録日時) & " と " & _
                                                       FCLib.fc.d日付関係.和暦YMDHM(pre.終了データ.記録日時) & " の排尿間隔が12時間以上です。", pre.終了データ, FK_利用者, c排泄警告Class.排泄警告種類.排尿_間隔_広))

                End If

            End If
        Next


        ' Stool intervals use the same minute thresholds with the 排便 kinds.
        For Each pre As c排泄間隔 In make排便間隔リスト()

            If pre.排泄間隔 <= 60 Then
                '1時間以内
                _排泄警告リスト.Add(New c排泄警告Class(FCLib.fc.d日付関係.和暦YMDHM(pre.開始データ.記録日時) & " と " & _
                                                       FCLib.fc.d日付関係.和暦YMDHM(pre.終了データ.記録日時) & " の排便間隔が1時間以内です。", pre.終了データ, FK_利用者, c排泄警告Class.排泄警告種類.排便_間隔_狭))

            ElseIf pre.排泄間隔 >= 60 * 12 Then
                '12時間以上
                If pre.排泄間隔 >= 60 * 24 * 3 Then
                    '3日以上
                    _排泄警告リスト.Add(New c排泄警告Class(FCLib.fc.d日付関係.和暦YMDHM(pre.開始データ.記録日時) & " と " & _
                                                       FCLib.fc.d日付関係.和暦YMDHM(pre.終了データ.記録日時) & " の排便間隔が3日以上です。", pre.終了データ, FK_利用者, c排泄警告Class.排泄警告種類.排便_間隔_広))

                ElseIf pre.排泄間隔 >= 60 * 24 Then
                    '1日以上
                    _排泄警告リスト.Add(New c排泄警告Class(FCLib.fc.d日付関係.和暦YMDHM(pre.開始データ.記録日時) & " と " & _
                                                       FCLib.fc.d日付関係.和暦YMDHM(pre.終了データ.記録日時) & " の排便間隔が1日以上です。", pre.終了データ, FK_利用者, c排泄警告Class.排泄警告種類.排便_間隔_広))

                Else
                    '12時間以上
                    _排泄警告リスト.Add(New c排泄警告Class(FCLib.fc.d日付関係.和暦YMDHM(pre.開始データ.記録日時) & " と " & _
                                                       FCLib.fc.d日付関係.和暦YMDHM(pre.終了データ.記録日時) & " の排便間隔が12時間以上です。", pre.終了データ, FK_利用者, c排泄警告Class.排泄警告種類.排便_間隔_広))

                End If

            End If

        Next

        ' The final order comes from c排泄警告Comparer, not from the order in which the warnings were
        ' added.
        Dim mComparer As New c排泄警告Comparer
        _排泄警告リスト.Sort(mComparer)


    End Sub

End Class
