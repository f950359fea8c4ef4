' Shared helpers for forms and data entry: collecting tagged child controls through container
' controls, testing the first half-width kana of a reading against a kana row, choosing a back
' colour from an office number, cleaning file names and postal codes, and returning fixed
' code-and-label lists. The functions are independent except that GetYubinNo is built on TrimChar
' and on FCLib's numeric check.
Imports FCLib

Module mComSub

    ''' <summary>
    ''' 引数に渡したコントロールの子コントロールのArrayListを作成する
    ''' </summary>
    ''' <param name="parent">親コントロール</param>
    ''' <param name="isSetTagOnly">Tagプロパティ値のセットされている子要素のみをリストするか</param>
    Public Function GetChildControlsList(ByVal parent As Control, Optional ByVal isSetTagOnly As Boolean = True) As ArrayList
        GetChildControlsList = New ArrayList

        Dim c As Control

        ' Panels, group boxes, tab controls and table layouts are descended into, not listed. A
        ' TabPage derives from Panel, so the controls on each tab page are reached as well.
        For Each c In parent.Controls
            If TypeOf c Is Panel OrElse _
               TypeOf c Is GroupBox OrElse _
               TypeOf c Is TabControl OrElse _
               TypeOf c Is TableLayoutPanel Then
                ' The recursive call always passes True, so isSetTagOnly = False applies only to
                ' the direct children of parent; deeper controls still need a Tag.
                GetChildControlsList.AddRange(GetChildControlsList(c, True))
                Continue For
            Else
                If isSetTagOnly Then
                    If c.Tag Is Nothing Then
                        Continue For
                    End If
                End If
                ' ListView controls are never returned, even when they have a Tag.
                If Not TypeOf c Is ListView Then
                    GetChildControlsList.Add(c)
                End If
            End If
        Next c
    End Function

    ''' <summary>
    ''' yomiIndex 2 to 11 selects the half-width kana rows from ｱ to ﾜ, and only the first character
    ''' is tested: index 3 with "ｷﾑﾗ" finds ｷ and returns True. Any other index returns True, and so
    ''' does an empty reading, because InStr with an empty search string returns 1.
    ''' </summary>
    Public Function IsKanaYomi(ByVal yomiIndex As Integer, ByVal kanaYomi As String) As Boolean
        Dim result As Boolean = True
        If yomiIndex = 2 Then
            If InStr("ｱｲｳｴｵ", Mid(kanaYomi, 1, 1)) = 0 Then result = False

        ElseIf yomiIndex = 3 Then
            If InStr("ｶｷｸｹｺ", Mid(kanaYomi, 1, 1)) = 0 Then result = False

        ElseIf yomiIndex = 4 Then
            If InStr("ｻｼｽｾｿ", Mid(kanaYomi, 1, 1)) = 0 Then result = False

        ElseIf yomiIndex = 5 Then
            If InStr("ﾀﾁﾂﾃﾄ", Mid(kanaYomi, 1, 1)) = 0 Then result = False

        ElseIf yomiIndex = 6 Then
            If InStr("ﾅﾆﾇﾈﾉ", Mid(kanaYomi, 1, 1)) = 0 Then result = False

        ElseIf yomiIndex = 7 Then
            If InStr("ﾊﾋﾌﾍﾎ", Mid(kanaYomi, 1, 1)) = 0 Then result = False

        ElseIf yomiIndex = 8 Then
            If InStr("ﾏﾐﾑﾒﾓ", Mid(kanaYomi, 1, 1)) = 0 Then result = False

        ElseIf yomiIndex = 9 Then
            If InStr("ﾔﾕﾖ", Mid(kanaYomi, 1, 1)) = 0 Then result = False

        ElseIf yomiIndex = 10 Then
            If InStr("ﾗﾘﾙﾚﾛ", Mid(kanaYomi, 1, 1)) = 0 Then result = False

        ElseIf yomiIndex = 11 Then
            If InStr("ﾜｦ", Mid(kanaYomi, 1, 1)) = 0 Then result = False

        End If

        Return result
    End Function

    ''' <summary>
    ''' 事業所番号を元に背景色を取得する
    ''' </summary>
    Public Function Get_居宅介護支援_Color( _
        ByVal jigyosyoNo As String, _
        ByVal Jigyosyo43 As String, _
        ByVal jigyosyo46 As String) As Color

        ' Light green is the default; an empty number, or one equal to either of the two
        ' comparison numbers, gives white instead.
        Dim fcolor As Color = Color.FromArgb(224, 249, 219)
        If jigyosyoNo = "" Then
            fcolor = Color.White

        ElseIf jigyosyoNo = Jigyosyo43 Then
            fcolor = Color.White

        ElseIf jigyosyoNo = jigyosyo46 Then
            fcolor = Color.White

        End If

        Get_居宅介護支援_Color = fcolor
    End Function

    ''' <summary>
    ''' Drops characters that Windows does not allow in file names, together with CR, LF and tab, so
    ''' "a/b:c" becomes "abc".
    ''' </summary>
    Function TrimCharForFileName(ByVal s As String) As String
        Dim str As String = ""
        Dim i As Integer

        For i = 1 To Len(s)
            Select Case Mid(s, i, 1)
                Case "\", ":"
                    GoTo Cont

                Case "/", "*", "?", "<", ">", """", "|", ControlChars.Cr, ControlChars.Lf, ControlChars.Tab
                    GoTo Cont

            End Select

            str = str & Mid(s, i, 1)
' Skipped characters jump here, so they are never appended.
Cont:
        Next
        Return str
    End Function

    ''' <summary>
    ''' Removes only trailing copies of trimValue by comparing the last single character, so
    ''' TrimChar("123__", "_") gives "123". Leading copies stay, and a trimValue longer than one
    ''' character never matches.
    ''' </summary>
    Function TrimChar(ByVal s As String, Optional ByVal trimValue As String = " ") As String
        If Len(s) = 0 Then
            Return ""
        End If

        While Mid(s, Len(s)) = trimValue
            s = Mid(s, 1, Len(s) - 1)
            If Len(s) = 0 Then
                Exit While
            End If
        End While

        Return s
    End Function

    Function GetYubinNo(ByVal yno As String) As String
        ' Input from a masked field such as "123-____" loses its trailing underscores and then its
        ' hyphen, leaving "123".
        GetYubinNo = TrimChar(TrimChar(TrimChar(Trim(yno), "_"), "-"), "_")

        ' "1234567" becomes "123-4567"; text of three characters or fewer gets no hyphen.
        If InStr(GetYubinNo, "-") = 0 And Len(GetYubinNo) > 3 Then
            GetYubinNo = Mid(GetYubinNo, 1, 3) & "-" & Mid(GetYubinNo, 4)
        End If

        ' Anything that FCLib's Is数値 rejects once the hyphen is removed gives an empty result
        ' rather than a partial code.
        If Not FCLib.fc.s文字関係.Is数値(Replace(GetYubinNo, "-", ""), True) Then
            GetYubinNo = ""
        End If
    End Function

    Function Get_中止理由() As String()
        ' Each entry is "code.label", and codes 2 and 10 are absent, so an array index is not the
        ' code: index 1 holds "3.医療機関入院".
        Dim aryStr() As String = Split("1.非該当/3.医療機関入院/4.死亡/5.その他/6.介護老人福祉施設入所/7.介護老人保健施設入所/8.介護療養型医療施設入院/9.介護医療院入所", "/")
        Return aryStr
    End Function

    Function Get_退所後の状況() As String()
        Dim aryStr() As String = Split("1.居宅/3.医療機関入院/4.死亡/5.その他/6.介護老人福祉施設入所/7.介護老人保健施設入所/8.介護療養型医療施設入院/9.介護医療院入所", "/")
        Return aryStr
    End Function

    Function Get_入所前の状況() As String()
        ' Unlike the two lists above, this one runs through codes 1 to 9 without a gap.
        Dim aryStr() As String = Split("1.居宅/2.医療機関入院/3.介護老人福祉施設/4.介護老人保健施設/5.介護療養型医療施設/6.認知症対応型共同生活介護/7.特定施設入居者生活介護/8.その他/9.介護医療院", "/")
        Return aryStr
    End Function

End Module
