''' <summary>
''' Two maintenance batches rewrite stored values in place, each doing its work in execute between
''' FCLib.mLock.LockDB and UnLockDB. The first turns the text '320' into '370' in T_利用者情報_負担額. The
''' second walks M_登録情報_サービス事業者 and raises the allowance code in sixteen columns by one level. Each
''' also returns its own name from 管理情報_対象フィールド名.
''' </summary>
Public Class MentenanceBatch特定入所者介護サービス費_多床室320円を370円に変更
    Inherits FCLib.AbstractMentenanceBatch

    Protected ReadOnly Overrides Property 管理情報_対象フィールド名 As String
        Get
            Return _
                "データ更新情報_特定入所者介護サービス費_多床室320円を370円に変更"
        End Get
    End Property

    Protected Overrides Sub execute(Optional lblMsg As Windows.Forms.Label = Nothing, Optional pbar As Windows.Forms.ProgressBar = Nothing)
        Dim db As FCLib.cAdo
        db = FCLib.mLock.LockDB

        ' Values are matched as the exact text '320'. Only rows whose 有効期間_終了 is on or after the
        ' cutoff in the condition change; earlier periods keep 320.
        db.ExecCmd("update T_利用者情報_負担額 set [特定負担限度額_多床室] = '370' where  [特定負担限度額_多床室] = '320' And [有効期間_終了] >= '2015-04-01 00:00:000'", False)

        FCLib.mLock.UnLockDB(db)
    End Sub

End Class


Public Class MentenanceBatch平成29年4月_処遇改善加算設定値_更新
    Inherits FCLib.AbstractMentenanceBatch

    ''' <summary>
    ''' The sixteen per-service columns of M_登録情報_サービス事業者 that hold the allowance setting.
    ''' </summary>
    Private Function list処遇改善加算FieldName() As String()
        Return New String() {
            "詳細_福祉施設_介護職員処遇改善加算",
            "詳細_小規模特養_介護職員処遇改善加算",
            "詳細_保健施設_介護職員処遇改善加算",
            "詳細_短期生活_介護職員処遇改善加算",
            "詳細_介護予防短期生活_介護職員処遇改善加算",
            "詳細_短期老健_介護職員処遇改善加算",
            "詳細_介護予防短期老健_介護職員処遇改善加算",
            "詳細_痴呆共同_介護職員処遇改善加算",
            "詳細_介護予防痴呆共同_介護職員処遇改善加算",
            "詳細_短期痴呆共同_介護職員処遇改善加算",
            "詳細_介護予防短期痴呆共同_介護職員処遇改善加算",
            "詳細_特定施設_介護職員処遇改善加算",
            "詳細_介護予防特定施設_介護職員処遇改善加算",
            "詳細_地域密着型特定施設_介護職員処遇改善加算",
            "詳細_短期特定施設_介護職員処遇改善加算",
            "詳細_短期地域密着型特定施設_介護職員処遇改善加算"
            }
    End Function

    Protected Overrides Sub execute(Optional lblMsg As Windows.Forms.Label = Nothing, Optional pbar As Windows.Forms.ProgressBar = Nothing)
        Dim db As FCLib.cAdo = FCLib.mLock.LockDB

        Dim adc As FCLib.cAdo
        Dim targetFieldName As String
        ' Values are read and written through db, not through the loop variable adc.
        For Each adc In New FCLib.SelectUpdate("M_登録情報_サービス事業者", "", db)
            For Each targetFieldName In list処遇改善加算FieldName()
                ' A column holding a value outside the four mapped codes is written back
                ' unchanged.
                db.SetString(targetFieldName, convert処遇改善加算算定値_H2904以降(db.GetString(targetFieldName)))
            Next
        Next
        ' Update is called once, after every row and column has been visited.
        db.Update()

        FCLib.mLock.UnLockDB(db)
    End Sub

    Protected ReadOnly Overrides Property 管理情報_対象フィールド名 As String
        Get
            Return "データ更新情報_平成29年4月_処遇改善加算設定値_更新"
        End Get
    End Property

    ''' <summary>
    ''' 平成29年に制度が改定され、処遇改善加算が下記のように区分変更された
    ''' </summary>
    Private Function convert処遇改善加算算定値_H2904以降(ByVal originalValue As String) As String
        Dim val = originalValue
        ' Only the roman numeral is raised, and the numeric prefix is kept, so "2.加算Ⅱ" becomes
        ' "2.加算Ⅲ". No output is also an input, so a second run leaves every value as it is.
        ' Anything else, including Nothing or empty, is returned unchanged.
        If val = "5.加算Ⅰ" Then
            Return "5.加算Ⅱ"
        ElseIf val = "2.加算Ⅱ" Then
            Return "2.加算Ⅲ"
        ElseIf val = "3.加算Ⅲ" Then
            Return "3.加算Ⅳ"
        ElseIf val = "4.加算Ⅳ" Then
            Return "4.加算Ⅴ"
        Else
            Return originalValue
        End If
    End Function

End Class
