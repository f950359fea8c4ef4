' Collects service records into a per-user calendar grid of c印刷_データ_カレンダ cells for printing,
' indexed by day row and slot. AddData picks a row, then takes the first slot from 1 to 16 whose
' serviceSyurui is zero. Stay kinds write slot 0 of the row instead, which replaces any earlier
' stay there. ServiceTaikei records which branch wrote a cell: "1" ordinary, "2" stay, "7" kinds
' 17/67, "8" month-billed 99.
Imports FCLib

Public Class c印刷_データ_カレンダ
    Public ServiceTaikei As String
    ''' <summary>
    ''' A value of 0 marks a slot as free, and AddData relies on this when it looks for an empty
    ''' slot.
    ''' </summary>
    Public serviceSyurui As Integer
    Public serviceCode As String
    Public serviceMeisyo As String
    Public SyohinMei As String
    Public FromDate, ToDate As Date
    Public IsNyusyo As Boolean

    ''' <summary>
    ''' 対象ユーザーのカレンダーデータに、改めて取得されたサービス実績を追加する
    ''' </summary>
    ''' <param name="serviceSyurui">介護予防・全て、を含んでいれば介護予防を取る消去作業を行うこと！</param>
    Public Sub AddData(ByVal UserCalendarData(,) As c印刷_データ_カレンダ, _
                        ByVal kaisiBi As Date, ByVal syuryoBi As Date, ByVal serviceSyurui As String, ByVal serviceCode As String, _
                        Optional ByVal SyohinMei As String = "", _
                        Optional ByVal nyusyoBi As Date = Nothing, Optional ByVal TaisyoBi As Date = Nothing, _
                        Optional ByVal isSyukuhaku As Boolean = False, _
                        Optional ByVal s99_SonotaMeisyo As String = "", Optional ByVal s99_SonotaTankaKubun As String = "")
        Dim n日 As Integer
        Dim n番号 As Integer
        Dim service種類 As Integer, flg月払いの99 As Boolean
        service種類 = fc.ToInt(serviceSyurui, False)
        flg月払いの99 = False
        ' Kind 99 counts as billed by month when its unit-price class contains 月.
        If service種類 = 99 And InStr(s99_SonotaTankaKubun, "月") > 0 Then flg月払いの99 = True

        ' Row 0 gathers records that belong to the month rather than a day. Every other record
        ' uses the day row derived from kaisiBi.
        If flg月払いの99 = True Or service種類 = 17 Or service種類 = 67 Then
            n日 = 0
        Else
            n日 = fc.d日付関係.日付D_Int(kaisiBi)
        End If

        ' Slot 0 is kept for the stay entry, so searching starts at 1. If all 16 slots of the day
        ' are taken, n番号 ends at 17 and the record is dropped without notice. A stay is still
        ' written, since it only writes slot 0.
        For n番号 = 1 To 16
            If UserCalendarData(n日, n番号).serviceSyurui = 0 Then
                Exit For
            End If
        Next

        ' The stay kinds here match the third branch below: 38, 39, 21 to 26, and 73 or 75 only
        ' when isSyukuhaku is set.
        If n番号 > 16 And Not (service種類 = 38 Or service種類 = 39 _
                    Or ((service種類 = 73 Or service種類 = 75) And isSyukuhaku = True) _
                    Or (21 <= service種類 And service種類 <= 26)) Then
        Else
            ' Kinds 17/67 and month-billed 99 are tested before the stay kinds. Anything left
            ' unmatched falls to the ordinary branch.
            If service種類 = 17 Or service種類 = 67 Then
                UserCalendarData(n日, n番号).ServiceTaikei = "7"
                UserCalendarData(n日, n番号).serviceSyurui = service種類
                UserCalendarData(n日, n番号).SyohinMei = SyohinMei
                UserCalendarData(n日, n番号).FromDate = kaisiBi
                UserCalendarData(n日, n番号).ToDate = syuryoBi
            ElseIf flg月払いの99 = True Then
                UserCalendarData(n日, n番号).ServiceTaikei = "8"
                UserCalendarData(n日, n番号).serviceSyurui = service種類
                UserCalendarData(n日, n番号).SyohinMei = s99_SonotaMeisyo
                UserCalendarData(n日, n番号).FromDate = kaisiBi
                UserCalendarData(n日, n番号).ToDate = syuryoBi
            ElseIf service種類 = 38 Or service種類 = 39 _
                    Or ((service種類 = 73 Or service種類 = 75) And isSyukuhaku = True) _
                    Or (21 <= service種類 And service種類 <= 26) Then
                ' Stay dates come from nyusyoBi and TaisyoBi, not from kaisiBi and syuryoBi.
                UserCalendarData(n日, 0).ServiceTaikei = "2"
                UserCalendarData(n日, 0).IsNyusyo = True
                UserCalendarData(n日, 0).FromDate = nyusyoBi
                UserCalendarData(n日, 0).ToDate = TaisyoBi
                If InStr(serviceSyurui, "介護予防") > 0 Then
                    ' Starting two characters past 介護予防 keeps 予防, so 介護予防短期入所 becomes 予防短期入所.
                    ' Names without it lose their first three characters.
                    UserCalendarData(n日, 0).serviceMeisyo = Mid(serviceSyurui, InStr(serviceSyurui, "介護予防") + 2)
                Else
                    UserCalendarData(n日, 0).serviceMeisyo = Mid(serviceSyurui, 4)
                End If
                ' With this setting on, 認知症対応型共同生活介護 prints as 共同生活. With it off, it prints as
                ' 認知症ＧＨ.
                If PropIni.Printカレンダ_認知症印刷抑止 Then
                    UserCalendarData(n日, 0).serviceMeisyo = Replace(UserCalendarData(n日, 0).serviceMeisyo, "認知症対応型", "")
                    UserCalendarData(n日, 0).serviceMeisyo = Replace(UserCalendarData(n日, 0).serviceMeisyo, "共同生活介護", "共同生活")
                Else
                    UserCalendarData(n日, 0).serviceMeisyo = Replace(UserCalendarData(n日, 0).serviceMeisyo, "認知症対応型", "認知症")
                    UserCalendarData(n日, 0).serviceMeisyo = Replace(UserCalendarData(n日, 0).serviceMeisyo, "共同生活介護", "ＧＨ")
                End If
            Else
                UserCalendarData(n日, n番号).ServiceTaikei = "1"
                UserCalendarData(n日, n番号).serviceCode = serviceCode
                UserCalendarData(n日, n番号).serviceSyurui = service種類

                If InStr(serviceSyurui, "介護予防") > 0 Then
                    UserCalendarData(n日, n番号).serviceMeisyo = Mid(serviceSyurui, InStr(serviceSyurui, "介護予防") + 2)
                    ' Val reads the leading number of serviceSyurui. These fixed names override
                    ' the trimmed text for kinds 74 and 75 here, and for 71, 72, 73 and 99 below.
                    If Val(serviceSyurui) = 74 Then UserCalendarData(n日, n番号).serviceMeisyo = "予防認知症通所介護"
                    If Val(serviceSyurui) = 75 Then UserCalendarData(n日, n番号).serviceMeisyo = "予防小規模多機能"
                Else
                    UserCalendarData(n日, n番号).serviceMeisyo = Mid(serviceSyurui, 4)
                    If Val(serviceSyurui) = 72 Then UserCalendarData(n日, n番号).serviceMeisyo = "認知症対応通所介護"
                    If Val(serviceSyurui) = 73 Then UserCalendarData(n日, n番号).serviceMeisyo = "小規模多機能"
                    If Val(serviceSyurui) = 71 Then UserCalendarData(n日, n番号).serviceMeisyo = "夜間訪問"
                    ' Only kind 99 records not billed by month reach this point, so they show the
                    ' caller's own name.
                    If Val(serviceSyurui) = 99 Then UserCalendarData(n日, n番号).serviceMeisyo = s99_SonotaMeisyo
                End If

                UserCalendarData(n日, n番号).FromDate = kaisiBi
                UserCalendarData(n日, n番号).ToDate = syuryoBi
            End If

        End If

    End Sub


End Class
