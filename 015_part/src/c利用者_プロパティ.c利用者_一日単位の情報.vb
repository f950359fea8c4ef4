Option Strict Off
Option Explicit On

''' <summary>
''' The members of c利用者_一日単位の情報 that only its second copy (c利用者_プロパティ.c利用者_一日単位の情報.NotCompiled.vb, left out of the build)
''' holds, joined to the fuller copy in c利用者_プロパティ.c利用者_一日単位の情報.本体.vb, and the meal add-ons and room type its
''' summary line reads.
''' </summary>
Partial Public Class c利用者_プロパティ
    Partial Public Class c利用者_一日単位の情報
        '「サービス種類」を1文字に短縮します。　結果はStringです
        Public Shared Function Get短縮サービス種類(ByVal shurui) As String
            ' An unknown code falls through the Select and returns this empty string.
            Dim wStr As String = ""
            ' The parameter is an untyped Object, so the integer 15 and the string "15" both
            ' match. Codes such as "2A" only match as text. A Nothing argument throws here.
            Select Case shurui.ToString

                Case "15"     '通所介護
                    wStr = "通" : Return wStr
                ' Several codes map to the two characters of one word, such as 通所, リハ, 生活, 老健, 医療
                ' and トチ. A property name that contains the whole word therefore covers both
                ' codes.
                Case "65"
                    wStr = "所" : Return wStr
                Case "16"     'リハ
                    wStr = "リ" : Return wStr
                Case "66"
                    wStr = "ハ" : Return wStr
                Case "21"
                    wStr = "生" : Return wStr

                Case "24"
                    wStr = "活" : Return wStr

                Case "22"
                    wStr = "老" : Return wStr

                Case "25"
                    wStr = "健" : Return wStr
                Case "32"
                    wStr = "認" : Return wStr
                Case "37"
                    wStr = "知" : Return wStr
                Case "36"
                    wStr = "地" : Return wStr
                Case "33"   '特定施設
                    wStr = "特" : Return wStr
                Case "35"
                    wStr = "定" : Return wStr
                Case "51"   '福祉
                    wStr = "福" : Return wStr
                Case "54"
                    wStr = "小" : Return wStr
                Case "52"
                    wStr = "保" : Return wStr
                Case "38"   'グループホーム
                    wStr = "グ" : Return wStr
                Case "39"
                    wStr = "ホ" : Return wStr
                Case "27"
                    wStr = "ト" : Return wStr
                Case "28"
                    wStr = "チ" : Return wStr
                Case "2A"
                    wStr = "医" : Return wStr
                Case "2B"
                    wStr = "療" : Return wStr
                Case "55"
                    wStr = "院" : Return wStr
            End Select
            Return wStr
        End Function

        '引数のプロパティに検索サービス種類が含まれていれば、検索サービス種類を返します。
        Private Function f_findサービス種類(ByVal iプロパティ名 As String, ByVal i検索_サービス種類 As String) As String
            Dim wKey名 As String = "_p加減算_"

            ' Only properties whose names start with "_p加減算_" are surcharge or reduction items.
            ' Any other name gives "0".
            If wKey名 <> Mid(iプロパティ名, 1, Len(wKey名)) Then
                Return "0"       'このプロパティは加減算項目ではないのでNG
            End If

            ' An item with no "〇_" applies to every service, so it returns "0" here and is never
            ' treated as a match.
            If False = (0 < InStr(iプロパティ名, "〇_")) Then
                Return "0"       '加減算項目でも「〇_」が無い　この場合はすべてのサービスが該当するのでNG
            End If

            Dim w利用サービス種類 = Get短縮サービス種類(i検索_サービス種類)
            ' The text between the "_p加減算_" prefix and the first "〇" lists the abbreviations of
            ' the services this item applies to. For example, in "_p加減算_保リハ〇_短期集中リハ加算" the prefix
            ' is 6 characters and "〇" is at position 10, so Mid takes 10-6-1 = 3 characters,
            ' "保リハ". Code "16" gives "リ", which is found there, so "16" is returned.
            If 0 < InStr(Mid(iプロパティ名, Len(wKey名) + 1, InStr(iプロパティ名, "〇") - Len(wKey名) - 1), w利用サービス種類) Then
                Return i検索_サービス種類   '採用
            End If
            Return "0"       '該当なし
        End Function
        ''' <summary>
        ''' Renaming one of these properties changes which services f_findサービス種類 matches it to. Each
        ''' character before "〇" is one service abbreviation.
        ''' </summary>
        Public Property _p加減算_福小保院〇_外泊時費用 As Boolean
        Public Property _p加減算_福小保認知院〇_初期加算 As Boolean
        Public Property yw As Boolean
        Public Property _p加減算_保リハ〇_短期集中リハ加算 As String
            Get
                ' A stored value of 2 is reported as "3." followed by the enum member name. Any
                ' other value is returned as stored.
                If FCLib.fc.ToInt(m加減算_短期集中リハ加算, False) = 2 Then
                    Return 3 & "." & c利用者_プロパティ.enum短期集中リハ_加算.短期集中リハ_3ヶ月以内.ToString()
                Else
                    Return m加減算_短期集中リハ加算
                End If
            End Get
            Set(value As String)
                ' The value is stored as given. The number 2 is mapped only when it is read.
                m加減算_短期集中リハ加算 = value
            End Set
        End Property

        Public Property _p加減算_保リ〇_認知症短期集中リハ加算 As Boolean
            Get
                Return m加減算_認知症短期集中リハ加算
            End Get
            Set(value As Boolean)
                m加減算_認知症短期集中リハ加算 = value
            End Set
        End Property

        Public Property _p加減算_福小保生活老健医療院〇_療養食加算 As Boolean
        Public Property _p加減算_福小保院〇_経口移行加算 As Boolean
        Public Property _p加減算_福小保院〇_経口維持加算Ⅰ As String
        Public Property _p加減算_福小保院〇_経口維持加算Ⅱ As String
        ''' <summary>The day starts the month of the dementia-care add-on with four (five) items or more.</summary>
        Public is開始月_認知症専門ケア加算_４項目以上, is開始月_認知症専門ケア加算_５項目以上 As Boolean
    End Class

    ''' <summary>
    ''' The 居住の種類 of a room's bed type (個室, 多床室, ユ個室, ユ準個室), as the service-code look-ups read it
    ''' (its number first); "" for any other.
    ''' </summary>
    Public Shared Function f_convert居住の種類(ByVal iベッドの種類 As String) As String
        If 0 < InStr(iベッドの種類, "ユ準個室") Then Return "4.ユニット型準個室"
        If 0 < InStr(iベッドの種類, "ユ個室") Then Return "3.ユニット型個室"
        If 0 < InStr(iベッドの種類, "多床室") Then Return "2.多床室"
        If iベッドの種類 = "個室" Then Return "1.従来型個室"
        Return ""
    End Function
End Class
