''' <summary>
''' Looks up a public-expense scheme record by its caption number or its key. The first call parses
''' a fixed text table into an array of KOHI_INF in mKohiInf, and later calls reuse that array. Each
''' slash-separated row becomes one record, with its comma-separated service-kind codes kept in
''' three forms. The first matching record is copied into ki. Rows with hobetu 57 then get their
''' percent from the caller's end date, so callers pass that date even though only those rows use
''' it.
''' </summary>
Module m公費情報
#Region "サービス種類"


    ' サービス種類
        Private mKohiInf() As KOHI_INF
    ''' <summary>
    ''' @param capitonOrKey   // FC_公費キー or 公費制度:key or 公費制度:caption
    ''' @param ki GetKohiSeidoが返す
    ''' </summary>
    ''' <param name="hobetu57SyuryoBi"></param>
    ''' <param name="ki"></param>
    ''' <param name="isCaptionOrKey"></param>
    Public Sub GetKohiSeido(ByVal captionOrKey As String, ByVal hobetu57SyuryoBi As DateTime, ByRef ki As KOHI_INF, ByVal isCaptionOrKey As FCLib.en.公費情報取得タイプ)
        Dim str As String
        Dim nIndex As Integer
        Dim j As Integer
        Dim i As Integer

        Dim a() As String
        Dim strS() As String
        If mKohiInf Is Nothing Then
            Dim bufW As String
            '//2007.06.01.木
            bufW = "1.感染症の予防「一般患者に対する医療」              /感染症 37条の2             /10:1/10/95/患者票/23,53,26,2A,55,2B/1"
            bufW += vbLf & "2.結核予防法「従業禁止、命令入所者の医療」          /結核　35条                 /11:1/11/100/患者票/13,31,63,34/1"
            bufW += vbLf & "3.障害者自立支援法(平成17年法律第123号)「通院医療」 /障自・通院医療             /21:1/21/100/受給者証/13,63/1"
            bufW += vbLf & "4.身体障害者福祉法「更正医療」                      /障自・更生医療             /15:1/15/100/受給者証 /13,14,16,53,55,50,63,64,66/1"
            bufW += vbLf & "5.原子爆弾被害者「一般疾病医療費の給付」            /原爆・一般                 /19:1/19/100/被爆者手帳/13,14,16,22,23,2A,52,53,55,50,63,64,66,25,26,2B/0"
            bufW += vbLf & "6.難病法・・・「難病の患者に対する医療」　　　　　　/難病治療　　　　　　　　　 /54:1/54/100/受給者証/13,14,31,53,55,50,63,64,34/0"
            bufW += vbLf & "7.被爆体験者精神影響等調査研究事業実施について      /被爆体験者                 /86:1/86/100/受給者証/13,14,16,22,23,2A,31,52,53,55,50,63,64,66,25,26,2B,34/0"
            bufW += vbLf & "8.特定疾患・・・「治療研究に係わる医療の給付」      /特定疾患等:治療研究        /51:1/51/100/受給者証/13,14,31,53,55,50,63,64,34/0"
            bufW += vbLf & "9.先天性血液凝固・・・「治療研究に係わる医療の給付」/特定疾患等:治療研究        /51:2/51/100/受給者証/13,14,31,53,55,50,63,64,34/0"
            bufW += vbLf & "10.水俣病総合対策・・・「療養費及び研究治療費の支給」/水俣病総合対策:メチル水銀  /88:1/88/100/医療手帳/13,14,16,22,23,2A,52,53,55,50,63,64,66,25,26,2B/0"
            bufW += vbLf & "11.メチル水銀・・・「研究治療費の支給」            /水俣病総合対策:メチル水銀  /88:2/88/100/医療手帳/13,14,16,22,23,2A,52,53,55,50,63,64,66,25,26,2B/0"
            bufW += vbLf & "12.有機ヒ素化合物・・・「医療費の支給」            /有機ヒ素・緊急措置         /87:1/87/100/医療手帳/13,14,16,22,23,2A,52,53,55,50,63,64,66,25,26,2B/0"
            bufW += vbLf & "13.石綿・・・「指定疾病に係る医療」                /石綿・救済措置             /66:1/66/100/医療手帳/13,14,16,22,23,2A,52,53,55,50,63,64,66,25,26,2B/1"
            bufW += vbLf & "14.特別対策(障害者施策)「経過措置」                /障害者・支援措置(経過:措置)/57:1/57/94/受給者証/11,61,71/0"
            bufW += vbLf & "15.特別対策(障害者施策)「全額免除」                /障害者・支援措置(全額:免除)/58:1/58/100/受給者証/11,61,71/1"
            bufW += vbLf & "16.原爆被害者の訪問介護利用者・・・「介護の給付」  /被爆者助成                 /81:1/81/100/被爆者健康手帳/11,61/0"
            bufW += vbLf & "17.原爆被害者の介護保険等利用者・・・「介護の給付」/被爆者助成                 /81:2/81/100/被爆者健康手帳/15,21,51,54,50,72,65,24,74/0"
            bufW += vbLf & "18.中国残留邦人等・・・「介護支援給付」            /中国残留邦人               /25:1/25/100/介護券/11,12,13,14,15,16,17,21,22,23,2A,31,32,33,51,52,53,54,55,50,61,62,63,64,65,66,67,24,25,26,2B,34,71,72,73,74,75,35,37,38,39,36,27,28/1"
            bufW += vbLf & "19.生活保護法の「介護扶助」                        /生　保                     /12:1/12/100/介護券/11,12,13,14,15,16,17,21,22,23,2A,31,32,33,51,52,53,54,55,50,61,62,63,64,65,66,67,24,25,26,2B,34,71,72,73,74,75,35,37,38,39,36,27,28/1"



            a = Split(bufW, vbLf)
            ReDim mKohiInf(-1)
            For i = 0 To UBound(a)
                str = a(i)
                strS = Split(str, "/")
                FCLib.fc.s文字関係.RedimPreserve(strS, 7)
                ' An empty first field stops parsing, so any rows after a blank line would be
                ' ignored.
                If strS(0) = "" Then
                    Exit For
                End If

                ReDim Preserve mKohiInf(UBound(mKohiInf) + 1)
                With mKohiInf(UBound(mKohiInf))
                    .hyojiIndex = i
                    .caption = Trim(strS(0))
                    .caption_Yosiki_1 = Trim(strS(1))
                    ' key and ryakusyo are stored untrimmed, unlike the captions. Keys such as
                    ' "51:1" and "51:2" tell apart rows that share a hobetu.
                    .key = strS(2)
                    .hobetu = FCLib.fc.ToInt(strS(3))
                    .percent = FCLib.fc.ToInt(strS(4))
                    .ryakusyo = strS(5)
                    .IsHokenKyufuritu = strS(7) = "1"
                    strS = Split(strS(6), ",")
                    .service = New Integer() {}
                    .serviceBool = New Boolean(99) {}
                    .serviceList = New List(Of String)
                    .dcServiceBool = New Dictionary(Of String, Boolean)
                    ' Every code in mCashManager.mServiceSyuruiCodeWithHokengai is seeded as
                    ' False, so each record's dictionary answers for all known codes; codes
                    ' missing from it are added below as True.
                    For Each member As String In mCashManager.mServiceSyuruiCodeWithHokengai
                        .dcServiceBool.Add(member, False)

                    Next
                    If UBound(strS) >= 0 Then
                        ' service is 1-based: slot 0 stays 0 and code j lands at j+1, so row 14's
                        ' "11,61,71" gives {0, 11, 61, 71}.
                        ReDim .service(UBound(strS) + 1)
                        For j = 0 To UBound(strS)
                            If strS(j) Is Nothing Then
                                .service(j + 1) = 0
                            Else
                                ' Only numeric codes reach service and serviceBool, which is
                                ' indexed by the code value (0 to 99). A code such as "2A" leaves
                                ' its service slot at 0 and appears only in serviceList and
                                ' dcServiceBool.
                                If IsNumeric(strS(j)) Then
                                    .service(j + 1) = FCLib.fc.ToInt(strS(j))
                                    .serviceBool(FCLib.fc.ToInt(strS(j))) = True '20128.06.03
                                End If
                                If Not .serviceList.Contains(strS(j)) Then
                                    .serviceList.Add(strS(j))
                                End If
                                If .dcServiceBool.ContainsKey(strS(j)) Then
                                    .dcServiceBool(strS(j)) = True
                                Else
                                    .dcServiceBool.Add(strS(j), True) '20128.06.03
                                End If
                            End If
                        Next
                    End If
                End With
            Next
        End If


        ' Resets ki to default values (hobetu 0, captions Nothing), which is what the caller gets
        ' when nothing matches.
        ki = Nothing
        ' Scans rows in table order and keeps the first match. 公費制度名 compares caption prefixes;
        ' any other type needs an exact key, so "51:2" selects row 9 rather than row 8.
        For nIndex = 0 To mKohiInf.Length - 1
            If isCaptionOrKey = FCLib.en.公費情報取得タイプ.公費制度名 Then
                ' Only the number before the first "." is compared. For "10.…", InStr gives 3, so
                ' j becomes 2 and "10" is matched against each caption's first two characters. For
                ' "1.…", only one character is compared, and row 1 wins because it comes first.
                j = InStr(captionOrKey, ".")
                ' Without a "." the method returns at once, leaving ki at its defaults and
                ' skipping the hobetu 57 adjustment.
                If j = 0 Then Exit Sub

                j = j - 1

                '3_14),取消線そのま2007.06.28
                If Mid(mKohiInf(nIndex).caption, 1, j) = Mid(captionOrKey, 1, j) Then
                    ki = mKohiInf(nIndex)
                    Exit For
                End If
            Else
                '2012.08.09
                If mKohiInf(nIndex).key = captionOrKey Then
                    ki = mKohiInf(nIndex)
                    Exit For
                End If
            End If
        Next

        ' percent becomes 97 when hobetu57SyuryoBi is on or before the cutoff and 94 after it. ki
        ' is a structure copy, so the cached row keeps 94, although its arrays, list and
        ' dictionary are the same objects as the cache's.
        If ki.hobetu = 57 Then
            If hobetu57SyuryoBi <= FCLib.DateJp.CDate("2007/6/30") Then
                ki.percent = 97
            Else
                ki.percent = 94
            End If
        End If

    End Sub

    ''' <summary>
    ''' One parsed row: hyojiIndex is its zero-based table position, and dcServiceBool maps each
    ''' known code string to whether the row lists it.
    ''' </summary>
    Public Structure KOHI_INF
        Dim hyojiIndex As Integer
        Dim caption As String
        Dim caption_Yosiki_1 As String ' 1 用
        Dim key As String
        Dim ryakusyo As String
        Dim hobetu As Integer
        '2012.03.08
        Dim percent As Integer
        Dim service() As Integer
        Dim serviceBool() As Boolean
        Dim IsHokenKyufuritu As Boolean
        Dim serviceList As List(Of String)
        Dim dcServiceBool As Dictionary(Of String, Boolean)

    End Structure
#End Region


End Module
