' Builds a lookup from meal-billing registration records to billing codes, then uses it to
' regenerate per-meal residence-service rows for each listed user in a target month. `execute`
' first loads the lookup and stops silently if it cannot be built. Otherwise it takes a
' per-resident database lock and, for each user, runs the monthly billing calculation, expands
' that user's properties into residence-service rows, and replaces the rows tagged with screen ID
' "6". The lock is released after all users are processed; on any exception it is cancelled and
' the exception is rethrown.
Option Explicit On
Imports FCLib
Imports FcBackupKit.FC_Backup
Imports FcReports
Imports System.Text
Imports SeltaLor.VALDERIA
Imports fcZipCode.ネット_郵便番号_住所
Imports FC_実施記録V1
Imports FC_実施記録V1.mZ_実施記録_Main
Imports FC_実施記録V1.mモジュール_実施記録_設定
Public Class c食事課金_実績展開Manager

    ''' <summary>
    ''' Keys join the meal slot with the three food-type fields, e.g. "朝食,1,2,3" maps to that
    ''' record's breakfast code; two records with the same three fields make Add throw.
    ''' </summary>
    Private Function createDic食事課金() As Dictionary(Of String, String)

        Dim dicResult As New Dictionary(Of String, String)
        Dim list食事課金 As List(Of cデータ_登録_食事課金)
        Dim where条件 As String = ""

        list食事課金 = cデータ_基本.MakeリストOf基本データ(Of cデータ_登録_食事課金)(cデータ_登録_食事課金.TBL_NAME, where条件, "朝食_課金コード,昼食_課金コード,夕食_課金コード", "")

        Dim 食種key As String
        Dim b朝食課金コード, b昼食課金コード, b夕食課金コード As String
        For Each 食事課金 In list食事課金
            食種key = 食事課金.FK食種_食事区分.ToString + "," + 食事課金.FK食種_主食形態.ToString + "," + 食事課金.FK食種_副食形態.ToString

            b朝食課金コード = 食事課金.朝食_課金コード
            b昼食課金コード = 食事課金.昼食_課金コード
            b夕食課金コード = 食事課金.夕食_課金コード
            ' A single record with any empty code makes the whole lookup Nothing, so execute
            ' writes nothing for any user.
            If b朝食課金コード = "" OrElse b昼食課金コード = "" OrElse b夕食課金コード = "" Then
                Return Nothing
            End If

            dicResult.Add("朝食," + 食種key, b朝食課金コード)
            dicResult.Add("昼食," + 食種key, b昼食課金コード)
            dicResult.Add("夕食," + 食種key, b夕食課金コード)
        Next
        Return dicResult
    End Function
    Public Sub execute(targetNengetsu As Date, listRiyosyaFkKey As List(Of String))
        cデータ_登録_有料サービス.CreateCash(False)

        Dim adoObj As cAdo
        Dim dic食事課金 As Dictionary(Of String, String) = createDic食事課金()
        If dic食事課金 Is Nothing Then
            Exit Sub
        End If

        adoObj = fc.AdoObj_Upd
        adoObj = mLock.LockDB(en.LOCK_TYPE.居住者毎)
        Try
            Dim b最初 As Boolean = True
            Dim cプロパティ利用者 As c利用者_プロパティ
            Dim 請求計算用情報 As cV4_請求_利用者情報
            Dim 月初めから賞味単位情報都市 As cV4_請求_月単位情報
            Dim X年月の単位数101 As List(Of cV4_単位数管理DB_データ)
            For Each riyosyaFkKey In listRiyosyaFkKey
                請求計算用情報 = Nothing
                cプロパティ利用者 = Nothing
                月初めから賞味単位情報都市 = Nothing
                X年月の単位数101 = Nothing
                d実績の一括月展開.s_Calc月展開用の請求計算(adoObj, riyosyaFkKey, fc.d日付関係.西暦YM_Int(targetNengetsu), 請求計算用情報, X年月の単位数101, cプロパティ利用者, 月初めから賞味単位情報都市, b最初, 0, True)

                deploy居住サービスTo実績(adoObj, cプロパティ利用者.f_Make居住サービス_食事毎_展開(dic食事課金))
                ' Only the first user's calculation receives True here.
                b最初 = False
            Next
            mLock.UnLockDB(adoObj, "", Date.MinValue)
        Catch
            mLock.CancelLockDB(adoObj)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Deletes and recreates rows using the month and user of the first entry, so every entry is
    ''' expected to share them; an empty or Nothing list leaves existing rows untouched.
    ''' </summary>
    Private Sub deploy居住サービスTo実績(adoObj As cAdo, i居住サービスデータ_リスト As List(Of cデータ_居住利用))
        Dim b0件の事業所がある場合のみ対応 As Boolean = False
        If i居住サービスデータ_リスト Is Nothing OrElse i居住サービスデータ_リスト.Count = 0 Then
            Exit Sub
        End If


        Dim sb As New Text.StringBuilder
        sb.Append(mV4_Ado.SQL_検索_対象年月(i居住サービスデータ_リスト(0).対象年月, False))
        sb.Append(" And ")
        sb.Append(mV4_Ado.SQL_検索_FK_利用者(i居住サービスデータ_リスト(0).FK_利用者, False))
        sb.Append(" And ")
        sb.Append(String.Format("設定画面ID = '{0}'", "6"))

        For Each del_adoObj In New SelectUpdate(cデータ_居住利用._TBL名, sb.ToString, adoObj)
            del_adoObj.Delete()
            del_adoObj.Update()
        Next


        If 0 < i居住サービスデータ_リスト.Count Then
            For Each ins_adoObj In New SelectAppend(cデータ_居住利用._TBL名, adoObj)
                For Each new_display1 In i居住サービスデータ_リスト
                    ins_adoObj.Append()

                    ' A fresh GUID per row, plus screen ID "6", lets the next run's delete query
                    ' find exactly these rows again.
                    new_display1.更新キー = System.Guid.NewGuid.ToString
                    new_display1.設定画面ID = "6"
                    ins_adoObj.Save_1レコード(new_display1, cデータ_居住利用.MyPublicFieldList)
                Next
            Next
        End If
    End Sub


End Class
