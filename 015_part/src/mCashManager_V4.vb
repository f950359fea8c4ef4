' Keeps in-memory caches of room records and mail group records, each as an array plus a
' dictionary, and refreshes them from the database. reloadCashData_V4 reads update stamps from the
' K_管理情報 row and calls Load部屋情報 or Load連絡メール_グループ when isUpdate judges a stamp newer than the
' cached date. Each loader reads the whole table on its first call. Later calls fetch only rows
' changed or deleted since a given date and patch the array in place. Get部屋情報 and
' Get部屋情報コード_From更新キー read the room cache, and Update管理情報_部屋情報 writes the room stamp that
' reloadCashData_V4 compares against.
Imports FCLib
Imports FCLib.fc
Partial Module mCashManager

    ''' <summary>
    ''' Newest レコード更新情報 seen among room rows; reloadCashData_V4 passes it to Load部屋情報 as the lower
    ''' bound of the incremental query.
    ''' </summary>
    Public mRoomDate As Date
    ''' <summary>
    ''' False until the first Load部屋情報, which then forces a complete read whatever isComplete says.
    ''' </summary>
    Private isCompleteLoadRoom As Boolean

    ''' <summary>
    ''' Deleted rows leave Nothing slots that sorting does not remove, so every reader of this array
    ''' skips Nothing.
    ''' </summary>
    Public mRoom() As cデータ_NewType_登録_部屋情報
    ''' <summary>
    ''' Keyed by コード; rebuilt from mRoom after a complete load, an addition or a deletion, and
    ''' patched in place when a row only changes.
    ''' </summary>
    Public mDicRoom As New Dictionary(Of String, cデータ_NewType_登録_部屋情報)()

    Public IsCash更新あり_部屋情報 As en.キャッシュ更新状態 = Nothing
	Private Sub initCashData_V4()
		' Rooms only; InitCashData does not reset the mail group cache.
		mRoomDate = #12/31/2000#

		' ReDim to -1 gives an empty array rather than Nothing, so UBound is -1 and the loaders'
		' search loops run zero times. isCompleteLoadRoom is not cleared, so a later incremental
		' load appends every non-deleted row that the date filter returns.
		ReDim mRoom(-1)
		mDicRoom = New Dictionary(Of String, cデータ_NewType_登録_部屋情報)
	End Sub

	Private Sub 自動キャッシュ更新_v4()

	End Sub
	''' <summary>
	''' The management row is read again because the Load methods reuse the same cache-reading
	''' connection object, which leaves its recordset on another table. This is called with
	''' mIsRefresh, so isRefresh and mIsRefresh agree.
	''' </summary>
	Private Sub reloadCashData_V4(adoObj As cAdo, isRefresh As Boolean)
		adoObj.GetRs(String.Format("Select * From [{0}] {1}", "K_管理情報", mAdo.AdoMakeSqlWhere("", True)))

		Dim dbRoom_更新日 As Date = Nothing
		dbRoom_更新日 = adoObj.GetDate("部屋情報_更新日")
		' A null stamp falls back to the cached date, which isUpdate does not count as newer, so
		' the room cache stays as it is.
		If mAdo.isNullDate(dbRoom_更新日) Then dbRoom_更新日 = mRoomDate


		' The extra parentheses make VB pass a copy of mRoomDate, so isUpdate cannot change the
		' cached date even through a ByRef parameter.
		If isUpdate(dbRoom_更新日, (mRoomDate)) Then
			' mRoomDate goes in by value as updDate; Load部屋情報 advances the module field itself
			' while it reads rows.
			Load部屋情報(mIsRefresh, mRoomDate)
		End If

        ' Read again for the same reason: Load部屋情報 may have moved the recordset to the room table.
        adoObj.GetRs(String.Format("Select * From [{0}] {1}", "K_管理情報", mAdo.AdoMakeSqlWhere("", True)))

        Dim dbMailGroup_更新日 As Date = Nothing
        dbMailGroup_更新日 = adoObj.GetDate("連絡メール_グループ_更新日")
        If mAdo.isNullDate(dbMailGroup_更新日) Then dbMailGroup_更新日 = mMailGroupDate


        If isUpdate(dbMailGroup_更新日, (mMailGroupDate)) Then
            Load連絡メール_グループ(mIsRefresh, mMailGroupDate)
        End If

    End Sub

    ''' <summary>
    ''' High-water update stamp for mail groups, used like mRoomDate.
    ''' </summary>
    Public mMailGroupDate As Date
    Private isCompleteLoadMailGroup As Boolean

    Public mMailGroup() As cデータ_連絡メール_グループ
    Public mDicMailGroup As New Dictionary(Of String, cデータ_連絡メール_グループ)()
    ''' <summary>
    ''' Same incremental pattern as the other caches, keyed by Key. Unlike the others, a stamp later
    ''' than today is taken as it is.
    ''' </summary>
    Public Sub Load連絡メール_グループ(Optional isComplete As Boolean = False, Optional updDate As Date = #12/31/1900#)
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim adoObj As cAdo = fc.__キャッシュ読込み専用_AdoObj
        With adoObj

            ' The first call always does a full read, so the incremental path never starts from an
            ' empty cache.
            If Not isCompleteLoadMailGroup Then
                isComplete = True
                isCompleteLoadMailGroup = True
            End If

            Dim sql As String
            If isComplete Then
                sql = mAdo.AdoMakeSqlWhere("", False) & " [更新キー] Is Not Null"
            Else
                ' Using >= refetches a row stamped exactly at updDate. That row matches its own
                ' key below and is simply replaced.
                sql = String.Format(" Where ([レコード更新情報] >= '{0}') Or ([レコード削除情報] > '{1}')", fc.d日付関係.西暦YMDHMS(updDate), fc.d日付関係.西暦YMDHMS(updDate))
            End If

            .GetRs(String.Format("Select * From [{0}] {1}", "T_日常業務_簡易メールグループ", sql))

            Dim isError As Boolean = False
            If isComplete Then
                isError = True
                i = 0
                ' The array starts with one slot and grows by 100 whenever the index reaches the
                ' upper bound. For example, at i = 0 with UBound 0 it becomes 0..100.
                ReDim mMailGroup(0)
                While Not .EOF
                    If i = UBound(mMailGroup) Then
                        ReDim Preserve mMailGroup(i + 100)
                    End If
                    Dim dbKosinbi As Date = .GetDate("レコード更新情報")
                    If mMailGroupDate < dbKosinbi Then
                        mMailGroupDate = dbKosinbi
                    End If
                    mMailGroup(i) = New cデータ_連絡メール_グループ
                    mMailGroup(i).LoadData_Ado(adoObj)
                    i += 1

                    .MoveNext()
                End While
                ' Trims the spare slots. With no rows i is 0, and ReDim to -1 leaves an empty
                ' array.
                ReDim Preserve mMailGroup(i - 1)

                IsCash更新あり_連絡メール_グループ = en.キャッシュ更新状態.新規追加有り

                j = i
            Else
                Dim updKosinbi As Date
                Dim updKey As String = ""
                Dim pr As cProgress = New cProgress()
                Dim isOverCount As Boolean = False
                Dim maxCount As Integer
                While Not .EOF
                    updKosinbi = .GetDate("レコード更新情報")
                    If mMailGroupDate < updKosinbi Then
                        mMailGroupDate = updKosinbi
                    End If
                    updKey = .GetString("更新キー")
                    ' A linear search by 更新キー over the whole array for each fetched row, so cost
                    ' grows with cache size times changed rows.
                    For i = 0 To UBound(mMailGroup)
                        If mMailGroup(i) Is Nothing Then Continue For

                        If updKey = mMailGroup(i).更新キー Then
                            If .GetString("レコード削除情報") <> "" Then
                                isError = True
                                Debug.Print("連絡メール_グループCash: " & mMailGroup(i).グループ名 & " を削除")
                                mMailGroup(i) = Nothing
                                IsCash更新あり_連絡メール_グループ = en.キャッシュ更新状態.更新削除有り
                            Else
                                Debug.Print("連絡メール_グループCash: " & mMailGroup(i).グループ名 & " を変更")
                                Dim opt As cデータ_連絡メール_グループ = New cデータ_連絡メール_グループ
                                opt.LoadData_Ado(adoObj)
                                ' A changed group is always marked 更新あり. Only deletions and
                                ' additions trigger the re-sort and rebuild.
                                IsCash更新あり_連絡メール_グループ = en.キャッシュ更新状態.更新あり
                                mMailGroup(i) = opt
                                mDicMailGroup(opt.Key) = opt

                            End If
                            Exit For
                        End If
                    Next
                    ' When no key matched, the For loop ends with i one past the upper bound. For
                    ' example, with slots 0..2 it leaves i = 3, and the new row is appended at
                    ' that index. A deletion for a key not in the cache is ignored.
                    If i > UBound(mMailGroup) Then
                        If .GetString("レコード削除情報") = "" Then
                            isError = True
                            ReDim Preserve mMailGroup(i)
                            mMailGroup(i) = New cデータ_連絡メール_グループ
                            mMailGroup(i).LoadData_Ado(adoObj)
                            Debug.Print("連絡メール_グループCash: " & mMailGroup(i).グループ名 & " を追加")
                            IsCash更新あり_連絡メール_グループ = en.キャッシュ更新状態.更新削除有り
                        End If
                    End If
                    .MoveNext()
                    j += 1
                    ' The progress window appears only after 51 rows. Its maximum is the cache's
                    ' upper bound at that moment, not the number of fetched rows.
                    If 50 < j AndAlso Not isOverCount Then
                        isOverCount = True
                        maxCount = UBound(mMailGroup)
                        pr = New cProgress
                        pr.SetMax(maxCount)
                        pr.Show("準備中です...", True)
                    End If
                    If isOverCount Then
                        pr.SetMessage(j, "連絡メール_グループを更新中...(" & j & "/" & maxCount & ")")
                    End If
                End While


            End If

            ' isError is set by any complete load, deletion or addition. It triggers a descending
            ' sort and a full dictionary rebuild; in-place changes skip this.
            If isError Then
                Array.Sort(mMailGroup, New cCashComparer(Of cデータ_連絡メール_グループ)(en.ソート順.降順))

                mDicMailGroup = New Dictionary(Of String, cデータ_連絡メール_グループ)
                For i = 0 To mMailGroup.Length - 1
                    If mMailGroup(i) Is Nothing Then Continue For

                    ' Dictionary.Add throws on a duplicate Key. The first entry is kept and the
                    ' clash is reported through _Assert.
                    Try
                        mDicMailGroup.Add(mMailGroup(i).Key, mMailGroup(i))
                    Catch ex As Exception
                        _Assert(False, "連絡メール_グループキャッシュ登録エラー - " & mMailGroup(i).グループ名 & vbCr & ex.Message)
                    End Try

                Next

            End If

            ' j is the row count after a complete load, or the number of fetched rows after an
            ' incremental one.
            Debug.Print(Now & ": 連絡メール_グループキャッシュ End****** " & j & "件")

        End With
        End Sub

        ''' <summary>
        ''' Room cache keyed by コード; same complete and incremental pattern as the insurer cache.
        ''' </summary>
        Public Sub Load部屋情報(Optional isComplete As Boolean = False, Optional updDate As Date = #12/31/1900#)
		Dim i As Integer = 0
		Dim j As Integer = 0
		Dim adoObj As cAdo = fc.__キャッシュ読込み専用_AdoObj
		With adoObj

			If Not isCompleteLoadRoom Then
				isComplete = True
				isCompleteLoadRoom = True
			End If

			Dim sql As String
			If isComplete Then
				sql = mAdo.AdoMakeSqlWhere("", False) & " [更新キー] Is Not Null"
			Else
				sql = String.Format(" Where ([レコード更新情報] >= '{0}') Or ([レコード削除情報] > '{1}')", fc.d日付関係.西暦YMDHMS(updDate), fc.d日付関係.西暦YMDHMS(updDate))
			End If

			.GetRs(String.Format("Select * From [{0}] {1}", "M_登録情報_部屋", sql))

			Dim isError As Boolean = False
			If isComplete Then
				isError = True
				Dim isError2 As Boolean = False
				i = 0
				ReDim mRoom(0)
				While Not .EOF
					If i = UBound(mRoom) Then
						ReDim Preserve mRoom(i + 100)
					End If
					Dim dbKosinbi As Date = .GetDate("レコード更新情報")
					If mRoomDate < dbKosinbi Then
						' In the complete load only, a stamp later than today is clamped to today
						' so the incremental filter is not pushed into the future. The assertion
						' reports just the first such row.
						If fc.d日付関係.当日(False) < dbKosinbi Then
							If Not isError2 Then
								_Assert(False, "[部屋情報]当日より未来の更新データが見つかりました。 - " & dbKosinbi)
								isError2 = True
							End If
							mRoomDate = fc.d日付関係.当日(False)
						Else
							mRoomDate = dbKosinbi
						End If
					End If
					mRoom(i) = New cデータ_NewType_登録_部屋情報
					mRoom(i).LoadData_Ado(adoObj)
					i += 1

					.MoveNext()
				End While
				' Trimming to i-1 leaves an empty array when the table has no rows.
				ReDim Preserve mRoom(i - 1)

				IsCash更新あり_部屋情報 = en.キャッシュ更新状態.新規追加有り

				j = i
			Else
				Dim updKosinbi As Date
				Dim updKey As String = ""
				Dim pr As cProgress = New cProgress()
				Dim isOverCount As Boolean = False
				Dim maxCount As Integer
				While Not .EOF
					' Unlike the complete load, incremental reads take the stamp unclamped.
					updKosinbi = .GetDate("レコード更新情報")
					If mRoomDate < updKosinbi Then
						mRoomDate = updKosinbi
					End If
					updKey = .GetString("更新キー")
					For i = 0 To UBound(mRoom)
						If mRoom(i) Is Nothing Then Continue For

						If updKey = mRoom(i).更新キー Then
							If .GetString("レコード削除情報") <> "" Then
								isError = True
								Debug.Print("部屋情報Cash: " & mRoom(i).部屋名称 & " を削除")
								mRoom(i) = Nothing
								IsCash更新あり_部屋情報 = en.キャッシュ更新状態.更新削除有り
							Else
								Debug.Print("部屋情報Cash: " & mRoom(i).部屋名称 & " を変更")
								Dim opt As cデータ_NewType_登録_部屋情報 = New cデータ_NewType_登録_部屋情報
								opt.LoadData_Ado(adoObj)
								IsCash更新あり_部屋情報 = en.キャッシュ更新状態.更新あり
								mRoom(i) = opt
								mDicRoom(opt.コード) = opt

							End If
							Exit For
						End If
					Next
					' Same not-found test as the mail group loader: after a full unmatched loop, i
					' equals UBound + 1.
					If i > UBound(mRoom) Then
						If .GetString("レコード削除情報") = "" Then
							isError = True
							ReDim Preserve mRoom(i)
							mRoom(i) = New cデータ_NewType_登録_部屋情報
							mRoom(i).LoadData_Ado(adoObj)
							Debug.Print("部屋情報Cash: " & mRoom(i).部屋名称 & " を追加")
							IsCash更新あり_部屋情報 = en.キャッシュ更新状態.更新削除有り
						End If
					End If
					.MoveNext()
					j += 1
					If 50 < j AndAlso Not isOverCount Then
						isOverCount = True
						maxCount = UBound(mRoom)
						pr = New cProgress
						pr.SetMax(maxCount)
						pr.Show("準備中です...", True)
					End If
					If isOverCount Then
						pr.SetMessage(j, "部屋情報を更新中...(" & j & "/" & maxCount & ")")
					End If
				End While
			End If

			If isError Then
				Array.Sort(mRoom, New cCashComparer(Of cデータ_NewType_登録_部屋情報)(en.ソート順.降順))

				mDicRoom = New Dictionary(Of String, cデータ_NewType_登録_部屋情報)
				' Rebuilds from the sorted array, skipping Nothing slots left by deletions.
				For i = 0 To mRoom.Length - 1
					If mRoom(i) Is Nothing Then Continue For

					Try
						mDicRoom.Add(mRoom(i).コード, mRoom(i))
					Catch ex As Exception
						_Assert(False, "部屋情報キャッシュ登録エラー(二重登録？) - " & mRoom(i).コード & " " & mRoom(i).部屋名称 & vbCr & ex.Message)
					End Try
				Next

			End If

			Debug.Print(Now & ": 部屋情報キャッシュ End****** " & j & "件")

		End With
	End Sub

	Public Function Get部屋情報コード_From更新キー(更新キー As String) As String
		Try
            If "" = 更新キー Then Return ""
            ' If mRoom was never assigned, For Each throws on Nothing, and the catch turns that
            ' into the "" result.
            For Each p In mRoom
                If (p IsNot Nothing) AndAlso p.更新キー = 更新キー Then
                    Return p.コード
                End If
            Next
        Catch ex As Exception
            Debug.Print("Cash 部屋情報が存在しない - " & 更新キー)
        End Try

        Return ""
    End Function

    Public Function Get部屋情報(PK_Key As String) As cデータ_NewType_登録_部屋情報
        Try
            Dim ret As cデータ_NewType_登録_部屋情報 = Nothing
			' The room code is the part of PK_Key before "."; the full PK_Key is then checked
			' against the record.
			Dim コード As String = fc.s文字関係.Mid_指定文字直前まで(PK_Key, ".")
			If "" = コード OrElse Not mDicRoom.TryGetValue(コード, ret) Then
                ret = New cデータ_NewType_登録_部屋情報
                ' The check is skipped while the room dictionary is still empty or the code is
                ' blank, so lookups before the first load do not report.
                If 0 < mDicRoom.Count AndAlso "" <> コード Then
                    _Assert(fc.s文字関係.Is数値(コード, True, True), "部屋情報が見つかりません。 - " & PK_Key)
                End If
            End If

			' A record whose default property gives "" for the full PK_Key is replaced by an empty
			' record, so callers never get a room that lacks that entry.
			If "" = ret(PK_Key) Then
				ret = New cデータ_NewType_登録_部屋情報
			End If
			Return ret

		Catch ex As Exception
			Debug.Print("Cash 部屋情報が存在しない - " & PK_Key)
		End Try
		' Any exception ends here, so callers always get a record object and never Nothing.
		Return New cデータ_NewType_登録_部屋情報

	End Function

	Public Sub Update管理情報_部屋情報(adoObj As cAdo)
		adoObj.GetRs_Update("K_管理情報", "")
		' Stores one second before GetObjDate(False); for example, a time of 10:00:05 is stored as
		' 10:00:04. reloadCashData_V4 compares this column with mRoomDate to decide whether to
		' reload rooms.
		adoObj.SetDate("部屋情報_更新日",
					   DateAdd(DateInterval.Second, -1, adoObj.GetObjDate(False)))
		adoObj.Update()

		Run.メインフレームForm.RefreshTimer()

    End Sub
End Module
