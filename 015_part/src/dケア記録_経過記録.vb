''' <summary>
''' The progress-note (経過記録) dialog: date and time, reporter, place, category, text and a photo.
''' Holds the controls its code uses; saving writes the note to TBL_KAIGOSHIENKEIKA.
''' </summary>
Partial Public Class dケア記録_経過記録
    Friend WithEvents date記録日 As New MyDate
    Friend WithEvents time記録時刻 As New MyTime
    Friend WithEvents MyCombo職員情報1 As New MyCombo職員情報
    Friend WithEvents txt場所 As New TextBox
    Friend WithEvents txt分類 As New TextBox
    Friend WithEvents txt内容 As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical}
    Friend WithEvents MyImage1 As New MyImage
    Friend WithEvents btn保存 As New Button With {.Text = "保存"}
    Friend WithEvents btn閉じる As New Button With {.Text = "閉じる"}

    Private Is新規 As Boolean
    Private m保存成功 As Boolean
    Private m設定画面ID As en.設定画面ID

    Public Sub New(ByVal _Is新規 As Boolean, ByVal _設定画面ID As en.設定画面ID)
        Is新規 = _Is新規
        m設定画面ID = _設定画面ID
        ClientSize = New Size(420, 520)
        Dim y As Integer = 8
        For Each c As Control In New Control() {date記録日, time記録時刻, MyCombo職員情報1, txt場所, txt分類, txt内容, MyImage1, btn保存, btn閉じる}
            ' Only the text box and the image get a height of 150, and every other control gets
            ' 22; y then moves down by the height plus 4, so the first control sits at 8 and the
            ' second at 34.
            c.SetBounds(8, y, 400, If(c Is txt内容 OrElse c Is MyImage1, 150, 22))
            y += c.Height + 4
            Controls.Add(c)
        Next
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        MyCombo職員情報1._InitCombo()
        ' A new note, or one with no loaded data, starts with today's date, the current time and
        ' the logged-in user as reporter; otherwise the fields come from the stored record.
        If Is新規 OrElse mdata Is Nothing Then
            If mdata Is Nothing Then mdata = New cデータ_ケア記録用_経過記録
            date記録日._My日付 = fc.d日付関係.当日(False).Date
            time記録時刻.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(False), False)
            MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId
        Else
            date記録日._My日付 = mdata.年月日
            time記録時刻.Text = fc.d日付関係.時間HM(mdata.時刻, False)
            MyCombo職員情報1._Selected職員Key = mdata.報告者
            txt場所.Text = mdata.場所
            txt分類.Text = mdata.分類
            txt内容.Text = mdata.表示用Decoded支援経過内容
            ' The photo is loaded only when the record already has a photo key.
            If mdata.写真バイナリキー <> "" Then MyImage1._LoadData(mdata.写真バイナリキー)
        End If
    End Sub

    ''' <summary>True (after a message) when the reporter or the text is missing.</summary>
    Private Function Is必須項目未入力() As Boolean
        If MyCombo職員情報1._Selected職員Key = "" Then
            MsgBox("報告者を選択してください。")
            Return True
        End If
        If txt内容.Text.Trim = "" Then
            MsgBox("内容を入力してください。")
            Return True
        End If
        Return False
    End Function

    Private Sub screen2Data()
        With mdata
            .設定画面ID = CInt(m設定画面ID).ToString
            .FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            .姓名 = mCashManager.Get利用者情報(.FK_利用者).simei
            .年月日 = date記録日._My日付.Date
            ' 時刻 starts as the date itself at midnight; the next line replaces it only when the
            ' time text parses, by joining the date string and the time text.
            .時刻 = .年月日
            If DateJpModule.IsDate(time記録時刻.Text) Then .時刻 = DateJp.CDate(fc.d日付関係.西暦YMD(.年月日) & " " & time記録時刻.Text)
            .報告者 = MyCombo職員情報1._Selected職員Key
            .場所 = txt場所.Text
            .分類 = txt分類.Text
            .支援経過内容 = fc.s文字関係.EncodeChar(txt内容.Text)
            ' 写真あり is "1" when an image is held and an empty string when it is not.
            .写真あり = If(MyImage1._MyOrgImage Is Nothing, "", "1")
            ' A key is made only when there is a photo and no key yet, so editing a note keeps its
            ' existing photo key.
            If .写真あり <> "" AndAlso .写真バイナリキー = "" Then .写真バイナリキー = Guid.NewGuid.ToString
        End With
    End Sub

    Private Sub SaveData()
        screen2Data()
        Dim ado As cAdo = Nothing
        Dim blnUnLock As Boolean = False
        Try
            ado = mLock.LockDB()
            ' For a new note an empty key is passed to the query; Append then adds the row and a
            ' fresh 更新キー is set before the record is written.
            ado.GetRs_Update(mAdo.TBL_KAIGOSHIENKEIKA, mV4_Ado.SQL_検索_更新キー(If(Is新規, "", mdata.更新キー), False))
            If Is新規 Then
                ado.Append()
                mdata.更新キー = Guid.NewGuid.ToString
            End If
            ado.Save_1レコード(mdata)
            If mdata.写真あり <> "" Then MyImage1._SaveData(ado, mdata.写真バイナリキー)
            ' This is reached only if every write above succeeded; Finally stores the flag as the
            ' save result and calls either UnLockDB or CancelLockDB.
            blnUnLock = True
        Catch ex As Exception
            MsgBox("更新に失敗しました - " & ex.Message)
        Finally
            m保存成功 = blnUnLock
            If blnUnLock Then
                mLock.UnLockDB(ado, "", Date.MinValue)
            Else
                mLock.CancelLockDB(ado)
            End If
        End Try
    End Sub

    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click
        If Is必須項目未入力() Then Return
        SaveData()
        ' After a failed save the error has already been shown, and the dialog stays open so the
        ' user can try again.
        If Not m保存成功 Then Return
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btn閉じる_Click(sender As Object, e As EventArgs) Handles btn閉じる.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
