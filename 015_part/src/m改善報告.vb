' Keeps in-memory copies of the four improvement-report lookup tables, each as a list in query
' order plus a dictionary keyed by primary key. It also offers helpers that move values between
' combo boxes or check boxes and their stored string form, and it builds combo lists for active
' residents, active staff and building floors, each with a leading blank entry. A reload routine
' must run before its Get function, because the getters only read the dictionaries.
Imports FCLib

Module m改善報告
    Public m改善報告_フォロー設定 As List(Of cデータ_改善報告_フォロー設定)
    Public m改善報告_統計 As List(Of cデータ_改善報告_統計)
    Public m改善報告_処理状態 As List(Of cデータ_改善報告_処理状態)
    Public m改善報告_発生場所 As List(Of cデータ_改善報告_発生場所)
    ''' <summary>
    ''' Created empty, so a getter called before any reload finds nothing instead of failing; each
    ''' reload replaces the instance.
    ''' </summary>
    Public mDic改善報告__フォロー設定 As New Dictionary(Of Integer, cデータ_改善報告_フォロー設定)
    Public mDic改善報告_統計 As New Dictionary(Of Integer, cデータ_改善報告_統計)
    Public mDic改善報告_処理状態 As New Dictionary(Of Integer, cデータ_改善報告_処理状態)
    Public mDic改善報告_発生場所 As New Dictionary(Of Integer, cデータ_改善報告_発生場所)
    Public m改善報告_写真設定_一枚 As String = "一枚"
    Public m改善報告_写真設定_複数 As String = "複数"
    Public m改善報告_写真設定_なし As String = "なし"


    ''' <summary>
    ''' Builds a fresh list and dictionary and then fills both row by row: each pass of SelectAll
    ''' leaves cAdo on the next row ordered by PK_フォロー設定Key, and LoadData reads that row. A
    ''' duplicate key makes Dictionary.Add throw, which stops the reload part way.
    ''' </summary>
    Public Sub 改善報告_フォロー設定ReloadCashData()
        m改善報告_フォロー設定 = New List(Of cデータ_改善報告_フォロー設定)
        mDic改善報告__フォロー設定 = New Dictionary(Of Integer, cデータ_改善報告_フォロー設定)

        Dim cAdo As cAdo = fc.AdoObj_Seq
        Dim rsSelect As cAdo
        Dim data As cデータ_改善報告_フォロー設定

        For Each rsSelect In New SelectAll(TBL_改善報告_フォロー_設定, "", "[PK_フォロー設定Key]", cAdo)
            data = New cデータ_改善報告_フォロー設定
            data.LoadData(cAdo)
            m改善報告_フォロー設定.Add(data)
            mDic改善報告__フォロー設定.Add(data.PK_フォロー設定Key, data)
        Next

    End Sub

    ''' <summary>
    ''' Returns the cached row for Key, or Nothing when the key is absent, because TryGetValue
    ''' resets data to its default; the empty new instance is returned only if the lookup throws.
    ''' </summary>
    Public Function Get改善報告_フォロー設定(Key As Integer) As cデータ_改善報告_フォロー設定
        Try
            Dim data As cデータ_改善報告_フォロー設定 = Nothing
            If mDic改善報告__フォロー設定.TryGetValue(Key, data) Then
            End If
            Get改善報告_フォロー設定 = data
        Catch ex As Exception
            Debug.Print("Cash フォロー設定が存在しない - " & Key)
            GoTo 処理終了
        End Try
        Exit Function
処理終了:
        Get改善報告_フォロー設定 = New cデータ_改善報告_フォロー設定

    End Function

    ''' <summary>
    ''' Follows the same pattern as the follow-up reload, but the list is ordered by 項目名 while the
    ''' dictionary is keyed by PK_統計Key.
    ''' </summary>
    Public Sub 改善報告_統計ReloadCashData()
        m改善報告_統計 = New List(Of cデータ_改善報告_統計)
        mDic改善報告_統計 = New Dictionary(Of Integer, cデータ_改善報告_統計)

        Dim cAdo As cAdo = fc.AdoObj_Seq
        Dim rsSelect As cAdo
        Dim data As cデータ_改善報告_統計

        For Each rsSelect In New SelectAll(TBL_改善報告_統計, "", "[項目名]", cAdo)
            data = New cデータ_改善報告_統計
            data.LoadData(cAdo)
            m改善報告_統計.Add(data)
            mDic改善報告_統計.Add(data.PK_統計Key, data)
        Next

    End Sub

    Public Function Get改善報告_統計(Key As Integer) As cデータ_改善報告_統計
        Try
            Dim data As cデータ_改善報告_統計 = Nothing
            If mDic改善報告_統計.TryGetValue(Key, data) Then
            End If
            Get改善報告_統計 = data
        Catch ex As Exception
            Debug.Print("Cash 統計設定が存在しない - " & Key)
            GoTo 処理終了
        End Try
        Exit Function
処理終了:
        Get改善報告_統計 = New cデータ_改善報告_統計

    End Function

    Public Sub 改善報告_処理状態ReloadCashData()
        m改善報告_処理状態 = New List(Of cデータ_改善報告_処理状態)
        mDic改善報告_処理状態 = New Dictionary(Of Integer, cデータ_改善報告_処理状態)

        Dim cAdo As cAdo = fc.AdoObj_Seq
        Dim rsSelect As cAdo
        Dim data As cデータ_改善報告_処理状態

        For Each rsSelect In New SelectAll(TBL_改善報告_処理状態, "", "[状態名称]", cAdo)
            data = New cデータ_改善報告_処理状態
            data.LoadData(cAdo)
            m改善報告_処理状態.Add(data)
            mDic改善報告_処理状態.Add(data.PK_処理状態Key, data)
        Next

    End Sub

    Public Function Get改善報告_処理状態(Key As Integer) As cデータ_改善報告_処理状態
        Try
            Dim data As cデータ_改善報告_処理状態 = Nothing
            If mDic改善報告_処理状態.TryGetValue(Key, data) Then
            End If
            Get改善報告_処理状態 = data
        Catch ex As Exception
            Debug.Print("Cash 処理状態設定が存在しない - " & Key)
            GoTo 処理終了
        End Try
        Exit Function
処理終了:
        Get改善報告_処理状態 = New cデータ_改善報告_処理状態

    End Function

    Public Sub 改善報告_発生場所ReloadCashData()
        m改善報告_発生場所 = New List(Of cデータ_改善報告_発生場所)
        mDic改善報告_発生場所 = New Dictionary(Of Integer, cデータ_改善報告_発生場所)

        Dim cAdo As cAdo = fc.AdoObj_Seq
        Dim rsSelect As cAdo
        Dim data As cデータ_改善報告_発生場所

        For Each rsSelect In New SelectAll(TBL_改善報告_発生場所, "", "[発生場所名]", cAdo)
            data = New cデータ_改善報告_発生場所
            data.LoadData(cAdo)
            m改善報告_発生場所.Add(data)
            mDic改善報告_発生場所.Add(data.PK_発生場所Key, data)
        Next

    End Sub

    ''' <summary>
    ''' Unlike the other getters, a missing key yields an empty new instance rather than Nothing:
    ''' TryGetValue overwrites the preset instance with Nothing, and the check that follows replaces
    ''' it.
    ''' </summary>
    Public Function Get改善報告_発生場所(Key As Integer) As cデータ_改善報告_発生場所
        Try
            Dim data As New cデータ_改善報告_発生場所
            If mDic改善報告_発生場所.TryGetValue(Key, data) Then
            End If
            If data Is Nothing Then data = New cデータ_改善報告_発生場所
            Get改善報告_発生場所 = data
        Catch ex As Exception
            Debug.Print("Cash 発生場所設定が存在しない - " & Key)
            GoTo 処理終了
        End Try
        Exit Function
処理終了:
        Get改善報告_発生場所 = New cデータ_改善報告_発生場所

    End Function

    ''' <summary>
    ''' Clears the selection and then selects the item whose 内部キー equals value. With no match the
    ''' combo stays unselected, with duplicates the last match wins, and every item must be a
    ''' cComboData or DirectCast throws.
    ''' </summary>
    Public Sub cmbData2Screen(cmb As ComboBox, value As String)
        cmb.SelectedIndex = -1
        For Each data As Object In cmb.Items
            If DirectCast(data, cComboData).内部キー = value Then
                cmb.SelectedItem = data
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only the exact string "1" checks the box; "", "0" or any other text clears it.
    ''' </summary>
    Public Sub chkData2Screen(chk As CheckBox, value As String)
        If value = "1" Then
            chk.Checked = True
        Else
            chk.Checked = False
        End If
    End Sub
    Public Function cmbScreen2Data(cmb As ComboBox) As String
        If cmb.SelectedItem IsNot Nothing Then
            Return DirectCast(cmb.SelectedItem, cComboData).内部キー
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Inverse of chkData2Screen: checked gives "1" and unchecked gives "" rather than "0".
    ''' </summary>
    Public Function chkScreen2Data(chk As CheckBox) As String
        If chk.Checked Then
            Return "1"
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Appends to any existing items and skips null and inactive residents, showing "Sei Mei" with
    ''' PK_Key as the stored key.
    ''' </summary>
    Public Sub MakeCombo利用者(combo As ComboBox)
        Dim list As New List(Of cCashRiyosya)
        For Each 利用者 In mCashManager.mRiyosya
            If 利用者 Is Nothing Then Continue For
            If Not 利用者.IsYuko Then Continue For

            list.Add(利用者)
        Next

        combo.Items.Add(New cComboData("", ""))

        For Each 利用者 In list
            Dim data As New cComboData(利用者.Sei & " " & 利用者.Mei, 利用者.PK_Key)
            combo.Items.Add(data)
        Next
    End Sub

    ''' <summary>
    ''' Lists active staff in cSortデータ_ログイン order after a blank entry, showing "Sei Mei" with
    ''' SyokuinCode as the key; existing items are kept.
    ''' </summary>
    Public Sub MakeCombo報告者(combo As ComboBox)
        Dim id As String = ""
        If "" = id Then
            id = PropRes.LoginUserId
        End If
        Dim list As New List(Of cデータ_ログイン)
        For Each 職員 In mCashManager.mSyokuinJoho
            If 職員 Is Nothing Then Continue For
            If Not 職員.IsYuko Then Continue For

            list.Add(職員)
        Next
        list.Sort(New cSortデータ_ログイン)
        combo.Items.Add(New cComboData("", ""))
        For Each 職員 In list
            Dim data As New cComboData(職員.Sei & " " & 職員.Mei, 職員.SyokuinCode)
            combo.Items.Add(data)
        Next
    End Sub

    ''' <summary>
    ''' Clears the combo and adds one entry per room made of building name and floor, collected
    ''' through cSqlString. The building is looked up by the third character of the room code, so a
    ''' code "AB3X" uses "3". The blank first entry ends up selected.
    ''' </summary>
    Public Sub makeCmb建物区分(combo As ComboBox)
        Dim itms = combo.Items
        itms.Clear()
        itms.Add(New cComboData("", ""))

        Dim sqlString As New cSqlString
        For Each room In mCashManager.mRoom
            If room Is Nothing Then Continue For
            Dim 建物 As String = c登録_NewType_部屋情報画面.Get建物名称(Mid(room.コード, 3, 1))

            sqlString.Add(建物 & " " & room.フロア情報, True, "", ",", "")
        Next
        For Each text As String In sqlString.List
            itms.Add(New cComboData(text, text))
        Next

        itms = Nothing
        combo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Puts Nothing first, then administrators before others, then sorts by family-name reading and
    ''' then by given-name reading; entries with equal readings may end up in any order under
    ''' List.Sort.
    ''' </summary>
    Private Class cSortデータ_ログイン
        Implements IComparer(Of cデータ_ログイン)

        Public Function Compare(x As cデータ_ログイン, y As cデータ_ログイン) As Integer Implements IComparer(Of cデータ_ログイン).Compare
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            ElseIf x.Is権限_Admin AndAlso Not y.Is権限_Admin Then
                Return -1
            ElseIf Not x.Is権限_Admin AndAlso y.Is権限_Admin Then
                Return 1
            ElseIf x.SeiFurigana < y.SeiFurigana Then
                Return -1
            ElseIf x.SeiFurigana > y.SeiFurigana Then
                Return 1
            ElseIf x.MeiFurigana < y.MeiFurigana Then
                Return -1
            ElseIf x.MeiFurigana > y.MeiFurigana Then
                Return 1
            Else
                Return 0
            End If
        End Function

    End Class

End Module
