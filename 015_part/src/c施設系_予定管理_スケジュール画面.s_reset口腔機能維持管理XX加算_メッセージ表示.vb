' When service use on a day has been removed, these routines zero that day's add-on (加算) codes on
' each provision-sheet entry and optionally tell the user which add-ons were cleared. Both walk
' the given list and skip any entry whose base value for the day, read with an empty code, is 0.
' Each positive add-on code is reset with Set日付 and its label is recorded. With the message
' suppressed, the first routine reports through its ByRef flags and the second through its ByRef
' name list.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports FCLib

Partial Public Class c施設系_予定管理_スケジュール画面
	Inherits c画面_基本_利用者リストあり
	Private Sub s_reset口腔機能維持管理XX加算_メッセージ表示(ByVal i提供票データ_リスト As List(Of cV4_提供票_月間DB_データ), ByVal i日付 As Integer, Optional ByVal isメッセージを出力する As Boolean = True, Optional ByRef oIsメッセージ非表示で口腔XX加算を削除した As Boolean = False, Optional ByRef oIsメッセージ非表示で口腔XX体制加算を削除した As Boolean = False)

		Dim s口腔衛生 As String = ""
		Dim s口腔衛生体制 As String = ""

		For Each iデータ As cV4_提供票_月間DB_データ In i提供票データ_リスト
			' Service types 52 and 55 and the 特養版 type check both oral-hygiene codes defined on
			' cV4_月間スケジュール52_保健施設. Every other type checks only the system add-on code that
			' 請求Utility returns for its service type.
			If 52 = iデータ.intサービス種類 OrElse fc.特養版_サービス種類 = iデータ.intサービス種類 Then
				GoTo set加算削除_個別判定_口腔機能
			ElseIf 55 = iデータ.intサービス種類 Then
				GoTo set加算削除_個別判定_口腔機能
			Else
				GoTo set加算削除_個別判定
			End If

set加算削除_個別判定_口腔機能:

			' A zero base value means no service on that date, so the entry's add-ons are left
			' alone.
			If 0 = iデータ.Get日付(予定または実績モード, i日付, "") Then Continue For
			If 0 < iデータ.Get日付(予定または実績モード, i日付, cV4_月間スケジュール52_保健施設.Code口腔衛生管理体制加算) Then
				' Each string serves both as a found flag and as its message line, so repeated
				' hits across entries still produce one line.
				s口腔衛生体制 = "　・口腔衛生管理体制加算"
				iデータ.Set日付(予定または実績モード, i日付, 0, cV4_月間スケジュール52_保健施設.Code口腔衛生管理体制加算)
			End If

			If 0 < iデータ.Get日付(予定または実績モード, i日付, cV4_月間スケジュール52_保健施設.Code口腔衛生管理加算) Then
				s口腔衛生 = "　・口腔衛生管理加算"
				iデータ.Set日付(予定または実績モード, i日付, 0, cV4_月間スケジュール52_保健施設.Code口腔衛生管理加算)
			End If

			Continue For

set加算削除_個別判定:
			If 0 = iデータ.Get日付(予定または実績モード, i日付, "") Then Continue For
			Dim cコード加算種類 As String = 請求Utility.get口腔衛生管理体制加算コードFromサービス種類(iデータ.intサービス種類)

			If 0 < iデータ.Get日付(予定または実績モード, i日付, cコード加算種類) Then
				s口腔衛生体制 = "　・口腔衛生管理体制加算"
				iデータ.Set日付(予定または実績モード, i日付, 0, cコード加算種類)
			End If
		Next

		If isメッセージを出力する Then
			If s口腔衛生体制 <> "" OrElse s口腔衛生 <> "" Then
				Dim str加算名 As String = s口腔衛生体制
				' With both strings set, the message shows two lines separated by vbCr. With only
				' one set, it shows a single line with no leading break.
				If "" <> str加算名 AndAlso "" <> s口腔衛生 Then
					str加算名 &= vbCr
				End If
				str加算名 &= s口腔衛生

				MsgBox("サービスご利用実績を削除したので、下記加算も削除しました。" & vbCr & vbCr & str加算名, MsgBoxStyle.Information)
			End If
		Else
			' These flags are only ever set to True, so the caller must start them at False.
			If s口腔衛生 <> "" Then oIsメッセージ非表示で口腔XX加算を削除した = True
			If s口腔衛生体制 <> "" Then oIsメッセージ非表示で口腔XX体制加算を削除した = True
		End If
	End Sub

	''' <summary>
	''' サービスご利用実績を削除した日の月1回算定の加算を削除し，削除した加算をメッセージで表示する
	''' </summary>
	''' <param name="i提供票データ_リスト"></param>
	''' <param name="i日付"></param>
	Private Sub s_reset月1回算定加算_削除時メッセージ表示(
		i提供票データ_リスト As List(Of cV4_提供票_月間DB_データ),
		i日付 As Integer,
		Optional isメッセージを出力する As Boolean = True,
		Optional ByRef iオフにした加算名List As List(Of String) = Nothing)

		' Creating the list lets callers pass Nothing. A list that is passed in keeps its earlier
		' names, and new names are appended after them.
		If iオフにした加算名List Is Nothing Then
			iオフにした加算名List = New List(Of String)
		End If

		Dim cコード加算種類 As String
		For Each 提供票データ As cV4_提供票_月間DB_データ In i提供票データ_リスト
			If 0 = 提供票データ.Get日付(予定または実績モード, i日付, "") Then Continue For

			' 生活機能向上連携加算
			Dim s退所時情報提供加算コード, s退所後訪問指導加算コード As String
			s退所時情報提供加算コード = String.Empty
			s退所後訪問指導加算コード = String.Empty
			請求Utility.get生活機能向上連携加算コードFromサービス種類(提供票データ.intサービス種類, s退所時情報提供加算コード, s退所後訪問指導加算コード)
			' Both returned codes use the same label, so one entry can add 生活機能向上連携加算 twice.
			If Not String.IsNullOrEmpty(s退所時情報提供加算コード) Then
				If 0 < 提供票データ.Get日付(予定または実績モード, i日付, s退所時情報提供加算コード) Then
					iオフにした加算名List.Add("　・生活機能向上連携加算")
					提供票データ.Set日付(予定または実績モード, i日付, 0, s退所時情報提供加算コード)
				End If
			End If
			If Not String.IsNullOrEmpty(s退所後訪問指導加算コード) Then
				If 0 < 提供票データ.Get日付(予定または実績モード, i日付, s退所後訪問指導加算コード) Then
					iオフにした加算名List.Add("　・生活機能向上連携加算")
					提供票データ.Set日付(予定または実績モード, i日付, 0, s退所後訪問指導加算コード)
				End If
			End If

			' 低栄養リスク改善加算
			cコード加算種類 = 請求Utility.get低栄養リスク改善加算コードFromサービス種類(提供票データ.strサービス種類)
			' An empty code means this add-on does not apply to the service type. The lookup uses
			' strサービス種類, not the integer type used above.
			If Not String.IsNullOrEmpty(cコード加算種類) Then
				If 0 < 提供票データ.Get日付(予定または実績モード, i日付, cコード加算種類) Then
					iオフにした加算名List.Add("　・低栄養リスク改善加算")
					提供票データ.Set日付(予定または実績モード, i日付, 0, cコード加算種類)
				End If
			End If

			' 排せつ支援加算
			cコード加算種類 = 請求Utility.get排せつ支援加算コードFromサービス種類(提供票データ.strサービス種類)
			If Not String.IsNullOrEmpty(cコード加算種類) Then
				If 0 < 提供票データ.Get日付(予定または実績モード, i日付, cコード加算種類) Then
					iオフにした加算名List.Add("　・排せつ支援加算")
					提供票データ.Set日付(予定または実績モード, i日付, 0, cコード加算種類)
				End If
			End If
		Next

		If isメッセージを出力する Then
			' Names are not de-duplicated here, unlike the first routine. They are joined with
			' vbCrLf.
			If iオフにした加算名List.Count <> 0 Then
				MsgBox("サービスご利用実績を削除したので、下記加算も削除しました。" & vbCr & vbCr & String.Join(vbCrLf, iオフにした加算名List.ToArray), MsgBoxStyle.Information)
			End If
		End If
	End Sub
End Class
