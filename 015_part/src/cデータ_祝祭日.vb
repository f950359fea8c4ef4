' Keeps an in-memory list of holiday dates and names read from M_登録情報_祝祭日, plus built-in tables
' that fill in years the database lacks. LoadData reads rows into the parallel arrays mHoliday and
' mComment, then calls initialYear for several years. initialYear appends a year's table to both
' arrays and writes each date back through SaveData. IsHoliday and GetHolidayName search from
' index 1, so slot 0 is never read, and before LoadData both return no match.
Imports FCLib
Imports FCLib.fc

''' -------------------------------------------------------------------------------------------------------------------------
'''  クラス名:   cデータ_祝祭日
'''
'''     派生元:   なし
''' --------------------------------------------------------------------------------------------------------------------------
Public Class cデータ_祝祭日

    Private mIsFirst As Boolean = True
    Private mKey As String
    Public mNow As DateTime
    ''' <summary>
    ''' mHoliday(i) and mComment(i) describe the same day; the initial single element is the unused
    ''' slot 0.
    ''' </summary>
    Private mHoliday(0) As DateTime
    Private mComment(0) As String

    Public Function key() As String
        Return mKey
    End Function

    '----------------------------------------------------------------------
    '   DB内容から
    '----------------------------------------------------------------------
    Public Sub LoadData(Optional ByVal nen As Integer = 0, Optional ByVal adoObj As cAdo = Nothing)
        Dim jj As Integer = 0

        If adoObj Is Nothing Then adoObj = AdoObj_Seq
        Dim sqlWhere As String = ""
        If nen = 0 Then
            sqlWhere = mAdo.AdoMakeSqlWhere("", True)
        Else
            sqlWhere = String.Format("{0} [年月日] Between '{1}' And '{2}'", mAdo.AdoMakeSqlWhere("", False), DateSerial(nen, 1, 1), DateSerial(nen, 12, 31))
        End If
        adoObj.GetRs(String.Format("select * from [{0}] {1} Order by [年月日]", "M_登録情報_祝祭日", sqlWhere))

        Dim dataList As New List(Of Date)
        Dim CommentList As New List(Of String)
        If adoObj.EOF = False Then
            Do While adoObj.EOF = False
                dataList.Add(adoObj.GetDate("年月日"))
                CommentList.Add(adoObj.GetString("コメント"))
                adoObj.MoveNext()
            Loop

            ' List items 0 to Count-1 land at indexes 1 to Count. For 3 rows, UBound becomes 3 and
            ' slots 1 to 3 are filled; with no rows, the arrays keep their size.
            ReDim Preserve mHoliday(dataList.Count)
            ReDim Preserve mComment(dataList.Count)
            For jj = 1 To dataList.Count
                mHoliday(jj) = dataList(jj - 1)
                mComment(jj) = CommentList(jj - 1)
            Next
        End If

        '初期データ-------------------------------------------------------------------------
        initialYear(fc.d日付関係.西暦Y_Int(fc.d日付関係.当日(False)))
        initialYear(fc.d日付関係.西暦Y_Int(fc.d日付関係.当日(False)) + 1)

        initialYear(2013)
        initialYear(2014)
        initialYear(2015)
        initialYear(2016)
        initialYear(2017)

    End Sub

    '初期データ作成
    Private Sub initialYear(ByVal yyyy As Integer)
        Dim idx As Integer
        Dim kyujitsu() As String = New String(0) {}
        Dim name() As String = New String(0) {}
        Dim isExec As Boolean

        For idx = 1 To UBound(mHoliday)
            If Year(mHoliday(idx)) = yyyy Then
                Exit Sub
            End If
        Next

        ' Each list starts with a comma, so Split yields an empty element 0 and entries run from
        ' index 1, matching the 1-based arrays. kyujitsu(i) pairs with name(i), so both lists of a
        ' year must have the same count.
        Select Case yyyy
            Case 2013
                kyujitsu = Split(",1/1,1/14,2/11,3/20,4/29,5/3,5/4,5/5,5/6,7/15,9/16,9/23,10/14,11/3,11/4,11/23,12/23", ",")
                name = Split(",元旦,成人の日,建国記念の日,春分の日,昭和の日,憲法記念日,みどりの日,こどもの日,振替休日,海の日,敬老の日,秋分の日,体育の日,文化の日,振替休日,勤労感謝の日,天皇誕生日", ",")
                isExec = True
            Case 2014
                kyujitsu = Split(",1/1,1/13,2/11,3/21,4/29,5/3,5/4,5/5,5/6,7/21,9/15,9/23,10/13,11/3,11/23,11/24,12/23", ",")
                name = Split(",元旦,成人の日,建国記念の日,春分の日,昭和の日,憲法記念日,みどりの日,こどもの日,振替休日,海の日,敬老の日,秋分の日,体育の日,文化の日,勤労感謝の日,振替休日,天皇誕生日", ",")
                isExec = True
            Case 2015
                kyujitsu = Split(",1/1,1/12,2/11,3/21,4/29,5/3,5/4,5/5,5/6,7/20,9/21,9/22,9/23,10/12,11/3,11/23,12/23", ",")
                name = Split(",元旦,成人の日,建国記念の日,春分の日,昭和の日,憲法記念日,みどりの日,こどもの日,振替休日,海の日,敬老の日,国民の休日,秋分の日,体育の日,文化の日,勤労感謝の日,天皇誕生日", ",")
                isExec = True
                '※敬老の日と秋分の日の間に国民の休日
            Case 2016
                kyujitsu = Split(",1/1,1/11,2/11,3/20,3/21,4/29,5/3,5/4,5/5,7/18,8/11,9/19,9/22,10/10,11/3,11/23,12/23", ",")
                name = Split(",元旦,成人の日,建国記念の日,春分の日,振替休日,昭和の日,憲法記念日,みどりの日,こどもの日,海の日,山の日,敬老の日,秋分の日,体育の日,文化の日,勤労感謝の日,天皇誕生日", ",")
                isExec = True
            Case 2017
                kyujitsu = Split(",1/1,1/2,1/9,2/11,3/20,4/29,5/3,5/4,5/5,7/17,8/11,9/18,9/23,10/9,11/3,11/23,12/23", ",")
                name = Split(",元旦,振替休日,成人の日,建国記念の日,春分の日,昭和の日,憲法記念日,みどりの日,こどもの日,海の日,山の日,敬老の日,秋分の日,体育の日,文化の日,勤労感謝の日,天皇誕生日", ",")
                isExec = True
            Case 2018
                kyujitsu = Split(",1/1,1/8,2/11,2/12,3/21,4/29,4/30,5/3,5/4,5/5,7/16,8/11,9/17,9/23,9/24,10/8,11/3,11/23,12/23,12/24", ",")
                name = Split(",元旦,成人の日,建国記念の日,振替休日,春分の日,昭和の日,振替休日,憲法記念日,みどりの日,こどもの日,海の日,山の日,敬老の日,秋分の日,振替休日,体育の日,文化の日,勤労感謝の日,天皇誕生日,振替休日", ",")
                isExec = True
            Case 2019
                kyujitsu = Split(",1/1,1/14,2/11,3/21,4/29,5/3,5/4,5/5,5/6,7/15,8/11,8/12,9/16,9/23,10/14,11/3,11/4,11/23", ",")
                name = Split(",元日,成人の日,建国記念の日,春分の日,昭和の日,憲法記念日,みどりの日,こどもの日,振替休日,海の日,山の日,振替休日,敬老の日,秋分の日,体育の日,文化の日,振替休日,勤労感謝の日", ",")
                isExec = True
            Case Else
                isExec = False
        End Select

        If isExec = False Then Exit Sub

        ' Appends after the last slot. If UBound(mHoliday) is 5 and the year has 17 dates, the
        ' array grows to 22 and the dates fill slots 6 to 22, with names copied into the same
        ' indexes of mComment.
        idx = UBound(mHoliday)
        ReDim Preserve mHoliday(idx + UBound(kyujitsu))
        For ii As Integer = 1 To UBound(kyujitsu)
            mHoliday(idx + ii) = DateJp.CDate(yyyy & "/" & kyujitsu(ii))
        Next
        ReDim Preserve mComment(UBound(mHoliday))
        For ii As Integer = 1 To UBound(name)
            mComment(idx + ii) = name(ii)
        Next
        ' Each seeded date is also saved with isNew = True, which appends a row when none exists
        ' for that date. The next LoadData then finds the year in the database and skips seeding
        ' it.
        For ii As Integer = 1 To UBound(kyujitsu)
            SaveData(DateJp.CDate(yyyy & "/" & kyujitsu(ii)), name(ii), True)
        Next
    End Sub
    ''' <summary>
    ''' Looks for an exact match from index 1 after the time is removed. A date not in mHoliday
    ''' returns False, and so does any date before LoadData has run.
    ''' </summary>
    Public Function IsHoliday(ByVal d As Date) As Boolean
        Dim ii As Integer

        ' 内部日付の時分秒を消す
        d = DateJp.CDate(fc.d日付関係.西暦YMD(d))

        For ii = 1 To UBound(mHoliday) 'F/Loop 4 mHoliday[]
            If d.Equals(mHoliday(ii)) Then
                Return True
            End If
        Next 'End Loop
        Return False
    End Function


    ''' <summary>
    ''' Returns the name at the index of the first matching date, or "" when none match. Unlike
    ''' IsHoliday, d is compared as given, so a value carrying a time of day finds no match.
    ''' </summary>
    Public Function GetHolidayName(ByVal d As Date) As String
        Dim ii As Integer

        For ii = 1 To UBound(mHoliday) 'F/Loop 4 mHoliday[]
            If d.Equals(mHoliday(ii)) Then
                Return mComment(ii)
            End If
        Next 'End Loop
        Return ""
    End Function

    '----------------------------------------------------------------------
    '   DB内容へ
    '----------------------------------------------------------------------
    Public Sub SaveData(ByVal key As Date, ByVal comment As String, Optional ByVal isNew As Boolean = False)
        Dim db As cAdo = mLock.LockDB()
        ' When the lock cannot be taken, message 0111 is shown and nothing is saved.
        If db Is Nothing Then
            PropMsg.Show("0111", MsgBoxStyle.OkOnly, "")
            Exit Sub
        End If
        db.GetRs_Update("M_登録情報_祝祭日", "[年月日] = '" & key & "'")
        If db.EOF Then
            If isNew = False Then
                mLock.UnLockDB(db, "", DateTime.MinValue)
                Exit Sub
            Else
                db.Append()
            End If
        End If
        db.SetDate("年月日", key)
        db.SetString("コメント", comment)
        db.Update()
        ' Both paths that took the lock release it: the no-row exit above, and this one after
        ' Update.
        mLock.UnLockDB(db, "祝祭日_更新日", db.GetObjDate(False))
    End Sub

End Class
