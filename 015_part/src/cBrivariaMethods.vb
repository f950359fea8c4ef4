''' <summary>
''' 旧クラス :　　mFikatuCare
''' </summary>
''' <remarks></remarks>
Public Class cBrivariaMethods
	Public Shared BackColor経過記録_ご家族へ公開 As Color = Color.FromArgb(235, 240, 223)

	''' <summary>
	''' DBの日付が空の場合に、BLANKを返却します。
	''' </summary>
	''' <param name="iDate"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Shared Function Get和暦YMD_Null文字返却(ByVal iDate As Date, Optional 返却Str As String = "") As String
		' A null date returns 返却Str, blank by default. Any other date is formatted as a
		' Japanese-era year, month and day.
		If FCLib.mAdo.isNullDate(iDate) = True Then
			'2016/07/21　追加
			Return 返却Str  ' BLANK
		End If
		Return FCLib.fc.d日付関係.和暦YMD(iDate, False)
	End Function

End Class
