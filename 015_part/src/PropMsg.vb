''' <summary>
''' Looks up a message by id in the INI section "エラーコード", inserts any extra text, and shows it in a
''' system-modal box titled with the application title. It returns the button the user pressed.
''' </summary>
Module PropMsg


Function Show(ByVal pMsgId As String, _
               Optional ByVal pButton As MsgBoxStyle = vbOKOnly, _
               Optional ByVal pExtendMsg As String = "") As MsgBoxResult


	'エラーコードは、文字列の戻り　　'@@@20100702
	Dim cMsgList As String = FCLib.fc.IniMsg.GetString("エラーコード", pMsgId)
	' Stored texts mark line breaks with "&r_", which becomes a carriage return here.
	cMsgList = Replace(cMsgList, "&r_", vbCr)

	' ＄については、共通メッセージを参照して、連結するもの
	Dim Msg1 As String = ""

	Dim Msg2 As String = ""
	Dim tmp As Integer = InStr(cMsgList, "$")

	' Only the first "$" is a slot. For "保存$完了" with extra "A", the text becomes "保存A完了". The
	' extra text is then cleared so it is not appended again below.
	If 0 < tmp Then
		If 1 < tmp Then Msg1 = Mid(cMsgList, 1, tmp - 1)
		If tmp < Len(cMsgList) Then Msg2 = Mid(cMsgList, tmp + 1)
		cMsgList = Msg1 + pExtendMsg + Msg2
		pExtendMsg = ""
	End If

	' Ids starting with 1 to 9 show no code line and skip the undefined-message check. An id like
	' "E01" gives Val 0 and takes the branch below.
	If Val(Mid(pMsgId, 1, 1)) > 0 Then
		Return MsgBox(cMsgList & " " & pExtendMsg, vbSystemModal Or pButton, FCLib.PropRes.AppTitle)

	Else
		If cMsgList <> "" Then
			Return MsgBox(cMsgList & pExtendMsg & vbCr & vbCr & vbCr & _
						 " <コード:" & pMsgId & ">", _
			   pButton Or vbSystemModal, FCLib.PropRes.AppTitle)

		Else
			' An unknown id is both shown and logged, and the box ignores pButton.
			Call MsgBox("未定義のエラー: " & pMsgId & " " & pExtendMsg, vbSystemModal, FCLib.PropRes.AppTitle)
			Call FCLib.PropLog.PutLog("E", "メッセージ", "未定義のエラー: " & pMsgId & " " & pExtendMsg, "myMsgBox")
			Return MsgBoxResult.Cancel
		End If
	End If
End Function

End Module
