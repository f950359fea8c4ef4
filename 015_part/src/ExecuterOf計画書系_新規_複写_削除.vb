' Wraps a record object that must implement ITargetExecuterOf計画書系_新規_複写_削除 and drives the related
' records around its database save and delete. On a new save, SaveData_Lock直後 builds the
' related-record list first: either the target fills it directly, or, while a copy is running,
' every row matched by each template record is read into a fresh instance. SaveData_Ado must
' follow in the same save, because it inserts each queued record after letting it take keys from
' the target. DeleteData_Ado asks the target for records and deletes each by table and find
' clause. Save and delete both refresh the cached basic info for the selected user.
Imports FCLib

Public Class ExecuterOf計画書系_新規_複写_削除
    ''' <summary>
    ''' 実処理を行うインスタンス
    ''' </summary>
    Dim targetData As cデータ_基本
    ''' <summary>
    ''' 実処理を行う予定のものを得る.必要なキャストは自動で行えるため.(間違えキャストのためのコードを書かなくて済む)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property targetInterface As ITargetExecuterOf計画書系_新規_複写_削除
        Get
            ' DirectCast throws InvalidCastException when targetData does not implement the
            ' interface, so every member that uses this property requires it.
            Return DirectCast(targetData, ITargetExecuterOf計画書系_新規_複写_削除)
        End Get
    End Property

    ''' <summary>
    ''' ctor
    ''' </summary>
    ''' <param name="argTargetData">
    ''' 処理対象のオブジェクト.必ず ITargetExecuterOf計画書系_新規_複写_削除 を実装しており(でないとキャストできない、
    ''' 関連処理も実行されない.
    ''' </param>
    ''' <remarks></remarks>
    Public Sub New(ByVal argTargetData As cデータ_基本)
        targetData = argTargetData
        ' The copy flag is reset only for implementing objects; any other object is still stored,
        ' and then fails at the first use of targetInterface.
        If TypeOf targetData Is ITargetExecuterOf計画書系_新規_複写_削除 Then
            DirectCast(targetData, ITargetExecuterOf計画書系_新規_複写_削除).IsRunning複写処理 = False
        End If
    End Sub
    ''' <summary>
    ''' この中でのみ使えるレコードリスト.
    ''' </summary>
    ''' <remarks></remarks>
    Private List新規作成時関連データ As List(Of cデータ_基本)

    ''' <summary>
    ''' 新規作成時_データ登録後/Lock直後(単独テーブルそのまま登録の場合でも、複数テーブルをまとめて登録する場合でも同じ
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <param name="isNew"></param>
    ''' <returns>
    ''' </returns>
    ''' <remarks></remarks>
    Public Function SaveData_Lock直後(ByVal adoObj As FCLib.cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then

            ' The list stays Nothing until this line runs, so SaveData_Ado with isNew True must
            ' come after this method or its loop throws NullReferenceException.
            List新規作成時関連データ = New List(Of cデータ_基本)

            If Me.targetInterface.IsRunning複写処理 Then
                Dim tempList複写対象データインスタンス = New List(Of cデータ_基本)
                targetInterface.Create複写作成時_関連データリストインスタンス(tempList複写対象データインスタンス, adoObj)
                ' A failed row load returns False before the target's own new-record step runs,
                ' leaving the list partly filled.
                If Add複写対象データTo関連データリスト(adoObj, tempList複写対象データインスタンス) Then
                Else
                    Return False
                End If

            Else
                targetInterface.Create新規作成時_関連データリストインスタンス(List新規作成時関連データ, adoObj)

            End If


            ' Runs after the list is built in either branch.
            If targetInterface.新規作成時の処理AtSaveDataLocked(adoObj) Then
                ' OK
            Else
                MsgBox(String.Format("新規作成時の処理に失敗:{0}", targetInterface.ToString))
                Return False
            End If
        End If
        ' When isNew is False, nothing is built and the result is True.
        Return True

    End Function
    Private Function Add複写対象データTo関連データリスト(ByVal adoObj As FCLib.cAdo, ByVal tempList複写対象データインスタンス As List(Of cデータ_基本)) As Boolean
        For Each item As cデータ_基本 In tempList複写対象データインスタンス
            'AC複写時
            For Each ado As cAdo In New FCLib.SelectAll(item.SQL_TblName, item.SQL_Find, "", adoObj)
                ' Activator.CreateInstance needs a public parameterless constructor on each
                ' template's runtime type.
                Dim data As cデータ_基本 = DirectCast(Activator.CreateInstance(item.GetType), cデータ_基本)
                data.SQL_TblName = item.SQL_TblName
                data.SQL_Find = item.SQL_Find
                ' GetFields with no arguments returns the public instance and static fields, so
                ' only those are loaded from the row.
                If ado.Load_1レコード(data, data.GetType.GetFields) Then
                Else
                    Return False
                End If

                data.更新キー = ""
                List新規作成時関連データ.Add(data)

            Next

        Next
        Return True
    End Function

    Public Function SaveData_Ado(ByVal adoObj As FCLib.cAdo, ByVal isNew As Boolean) As Boolean

        If isNew Then

            For Each item As cデータ_基本 In Me.List新規作成時関連データ
                ' Every queued record must implement this interface, or DirectCast throws here.
                Dim tempI複写用 As Iデータ_計画書系_新規_複写_関連データ有 = DirectCast(item, Iデータ_計画書系_新規_複写_関連データ有)
                '上位テーブルのキーの更新 or FK
                tempI複写用.SetParamaterTo関連データAt新規作成時(Me.targetData)

                adoObj.GetRs_Update(item.SQL_TblName, "[更新キー] Is Null")
                ' The first failed insert stops the loop and returns False; records inserted
                ' before it are not removed here.
                If adoObj.Insert_1レコード(item) Then
                    OutPutDebugPrint("新規", True, item.GetType.FullName, item.SQL_TblName, item.SQL_Find)

                Else
                    OutPutDebugPrint("新規", False, item.GetType.FullName, item.SQL_TblName, item.SQL_Find)
                    Return False
                End If
            Next
        End If

        ' Runs for both new and existing saves.
        mCashManager.Update管理情報_利用者基本(adoObj, mFirstCare_共通情報.Selected利用者Key)
        Return True

    End Function
    Private Sub OutPutDebugPrint(ByVal Input As String, ByVal IsOK As Boolean, ByVal classname As String, ByVal dbname As String, ByVal sqlfind As String)

        Dim strOK As String = ""

        If IsOK Then
            strOK = "成功"
        Else
            strOK = "失敗"
        End If
        ' Debug.Print writes only when the DEBUG constant is defined.
        Debug.Print(String.Format("★計画書系DB登録★{0}{1}:{2} {3} {4}", Input, strOK, classname, dbname, sqlfind))
    End Sub
    Public Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim 計画書系_削除時単独残し用関連データリスト As New List(Of cデータ_基本)
        Me.targetInterface.Create削除時_関連データリストインスタンス(計画書系_削除時単独残し用関連データリスト, adoObj)
        For Each data As cデータ_基本 In 計画書系_削除時単独残し用関連データリスト
            ' The first failed delete returns False; earlier deletes stay applied and the user
            ' info is not refreshed.
            If adoObj.ReflectDeleteToDB(data.SQL_TblName, data.SQL_Find) Then
            Else
                Return False
            End If
        Next

        mCashManager.Update管理情報_利用者基本(adoObj, mFirstCare_共通情報.Selected利用者Key)
        Return True
    End Function
End Class
