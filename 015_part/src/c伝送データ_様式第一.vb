''' <summary>
''' Accumulates case counts, units and amounts for one provider and service month into per-category
''' 件数_金額情報 totals, then renders them as quoted, comma-separated transmission lines. The constructor
''' sets header items 01–03 and builds 伝送出力用List, whose rows hold the same 件数_金額情報 instances as the
''' private fields. Because of that, amounts added to a field through the Add methods show up in the
''' matching output row. Get伝送出力データ reads the totals at call time, so it belongs after all Add
''' calls. It walks the rows in constructor order and emits one line per row whose cost total is
''' positive.
''' </summary>
Public Class c伝送データ_様式第一


    Public 項番01_交換情報識別番号 As String
    Public 項番02_サービス提供年月 As Integer
    Public 項番03_事業所番号 As String
    Public 項番04_保険_公費等区分コード As String ' '1'保険 '2'表示(負担)なし公費
    Public 項番05_法別番号 As String
    Public 項番06_請求情報区分コード As String
    Public 項番07_サービス費用件数 As Integer
    Public 項番08_サービス費用単位数 As Integer
    Public 項番09_サービス費用費用合計 As Integer
    Public 項番10_サービス費用保険請求額 As Integer
    Public 項番11_サービス費用公費請求額 As Integer
    Public 項番12_サービス費用利用者負担 As Integer
    Public 項番13_特定入所者介護サービス費等件数 As Integer
    Public 項番14_特定入所者介護サービス費等延べ日数 As Integer
    Public 項番15_特定入所者介護サービス費等費用合計 As Integer
    Public 項番16_特定入所者介護サービス費等利用者負担 As Integer
    Public 項番17_特定入所者介護サービス費等公費請求額 As Integer
    Public 項番18_特定入所者介護サービス費等保険請求額 As Integer

    ''' <summary>
    ''' Both this and 請求情報区分コード_公費_生保_提供 hold "01".
    ''' </summary>
    Public Const 請求情報区分コード_保険_提供 As String = "01"

    Public Const 請求情報区分コード_公費_生保_提供 As String = "01"
    Public Const 請求情報区分コード_公費_生保_その他 As String = "00"


    ''' <summary>
    ''' Running totals for one output row; every member starts at 0 and only grows through the Add
    ''' methods. Equals is not overridden, so Get伝送出力データ compares these objects by reference.
    ''' </summary>
    Public Class 件数_金額情報
        Public 件数 As Integer
        Public 単位数 As Integer
        Public 費用合計 As Integer
        Public 保険請求額 As Integer
        Public 公費請求額 As Integer
        Public 利用者負担 As Integer

    End Class

    ''' <summary>
    ''' One output row: items 04–06 fixed at construction, plus a reference to the totals object
    ''' that the Add methods update.
    ''' </summary>
    Private Class 様式第一_伝送出力用_データ
        Public 項番04_保険_公費区分 As String
        Public 項番05_法別番号 As String
        Public 項番06_請求情報区分コード As String
        Public 件数_金額情報_データ As 件数_金額情報
        Public Sub New(ByVal i保険_公費区分 As String, ByVal i法別番号 As String, ByVal i請求情報区分コード As String, ByVal i件数_金額情報_データ As 件数_金額情報)

            項番04_保険_公費区分 = i保険_公費区分
            項番05_法別番号 = i法別番号
            項番06_請求情報区分コード = i請求情報区分コード
            Me.件数_金額情報_データ = i件数_金額情報_データ
        End Sub
    End Class

    ''' <summary>
    ''' Returns the message at Index, or an empty string for a negative or too-large index instead
    ''' of throwing.
    ''' </summary>
    Public Function エラー情報(ByVal Index As Integer) As String
        If 0 <= Index AndAlso Index < mエラー情報.Count Then
            Return mエラー情報(Index)
        Else
            Return ""
        End If
    End Function

    Private 保険請求_サービス費用_サービス提供 As New 件数_金額情報 ' 第1行
    Private 保険請求_サービス費用_居宅介護支援 As New 件数_金額情報 ' 第2行


    Private 保険請求_サービス費用_合計 As New 件数_金額情報 '第１行と第２行の合計欄”

    Private 保険請求_特定入所者等_サービス提供 As New 件数_金額情報 ' 第1行
    Private 保険請求_特定入所者等_合計 As New 件数_金額情報 ' 第1行

    ' サービス費用
    Private 公費請求_サービス費用_12_生保_サービス提供 As New 件数_金額情報
    Private 公費請求_サービス費用_12_生保_居宅介護支援 As New 件数_金額情報
    Private 公費請求_サービス費用_10_感染症37条の2 As New 件数_金額情報
    Private 公費請求_サービス費用_11_結核35条 As New 件数_金額情報
    Private 公費請求_サービス費用_21_障自_通院医療 As New 件数_金額情報
    Private 公費請求_サービス費用_15_障自_更生医療 As New 件数_金額情報
    Private 公費請求_サービス費用_19_原爆_一般 As New 件数_金額情報
    Private 公費請求_サービス費用_51_特定疾患 As New 件数_金額情報
    Private 公費請求_サービス費用_54_難病法 As New 件数_金額情報
    Private 公費請求_サービス費用_57_障害者経過措置 As New 件数_金額情報
    Private 公費請求_サービス費用_81_被爆者助成 As New 件数_金額情報
    Private 公費請求_サービス費用_86_被爆体験者 As New 件数_金額情報
    Private 公費請求_サービス費用_87_有機ヒ素 As New 件数_金額情報
    Private 公費請求_サービス費用_88_水俣病 As New 件数_金額情報
    Private 公費請求_サービス費用_66_石綿 As New 件数_金額情報
    Private 公費請求_サービス費用_58_障害者全額免除 As New 件数_金額情報
    Private 公費請求_サービス費用_25_中国残留邦人など As New 件数_金額情報
    Private 公費請求_サービス費用_合計 As New 件数_金額情報 ' 集計データ
    ' 特定入所者等の介護サービス費等
    Private 公費請求_特定入所者等_12_生保_サービス提供 As New 件数_金額情報 ' 第1行
    Private 公費請求_特定入所者等_66_石綿 As New 件数_金額情報 ' 第1行
    Private 公費請求_特定入所者等_58_障害者全額免除 As New 件数_金額情報 ' 第1行
    Private 公費請求_特定入所者等_25_中国残留邦人など As New 件数_金額情報 ' 第1行
    Private 公費請求_特定入所者等_合計 As New 件数_金額情報 ' 第１行から第31行の合計行

    Private mエラー情報 As New List(Of String)
    ''' <summary>
    ''' Filled with 17 rows by the constructor; this order is both the output order and the search
    ''' order of Add公費請求_サービス費用.
    ''' </summary>
    Private 伝送出力用List As 様式第一_伝送出力用_データ()

    Public Sub New(ByVal iFK_サービス提供事業所 As String, ByVal iサービス提供年月_月初 As Date)

        ' Row 1 is the insurance row (区分 "1"), whose law number is the constant "00". Row 2 is
        ' public code 12 with 請求情報区分 "01", and the other 15 public rows use "00". Passing the
        ' field objects themselves is what ties each row to the Add methods.
        Me.伝送出力用List = New 様式第一_伝送出力用_データ() { _
                        New 様式第一_伝送出力用_データ("1", 請求情報区分コード_公費_生保_その他, "01", 保険請求_サービス費用_サービス提供),
                        New 様式第一_伝送出力用_データ("2", "12", "01", 公費請求_サービス費用_12_生保_サービス提供),
                        New 様式第一_伝送出力用_データ("2", "10", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_10_感染症37条の2),
                        New 様式第一_伝送出力用_データ("2", "11", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_11_結核35条),
                        New 様式第一_伝送出力用_データ("2", "21", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_21_障自_通院医療),
                        New 様式第一_伝送出力用_データ("2", "15", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_15_障自_更生医療),
                        New 様式第一_伝送出力用_データ("2", "19", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_19_原爆_一般),
                        New 様式第一_伝送出力用_データ("2", "51", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_51_特定疾患),
                        New 様式第一_伝送出力用_データ("2", "54", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_54_難病法),
                        New 様式第一_伝送出力用_データ("2", "57", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_57_障害者経過措置),
                        New 様式第一_伝送出力用_データ("2", "81", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_81_被爆者助成),
                        New 様式第一_伝送出力用_データ("2", "86", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_86_被爆体験者),
                        New 様式第一_伝送出力用_データ("2", "87", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_87_有機ヒ素),
                        New 様式第一_伝送出力用_データ("2", "88", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_88_水俣病),
                        New 様式第一_伝送出力用_データ("2", "66", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_66_石綿),
                        New 様式第一_伝送出力用_データ("2", "58", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_58_障害者全額免除),
                        New 様式第一_伝送出力用_データ("2", "25", 請求情報区分コード_公費_生保_その他, 公費請求_サービス費用_25_中国残留邦人など)}

        項番01_交換情報識別番号 = cV4_データ_様式_共通.Get交換識別番号(FCLib.en.伝送様式_タイプ.伝送_施設, False, False, False)

        項番02_サービス提供年月 = FCLib.fc.d日付関係.西暦YM_Int(iサービス提供年月_月初)

        Dim oCash事業所 As cCashJigyosyo

        ' The provider record must be found; a Nothing result would raise NullReferenceException
        ' when 事業所番号 is read below.
        oCash事業所 = mCashManager.Get_サービス事業所情報_PK_Key(iFK_サービス提供事業所)


        項番03_事業所番号 = oCash事業所.事業所番号
    End Sub

    ''' <summary>
    ''' Adds one detail's values into the given totals object, which the caller chooses; the object
    ''' is changed in place.
    ''' </summary>
    Private Sub addSub(ByVal i単位数 As Integer, ByVal i費用合計 As Integer,
                       ByVal i保険請求額 As Integer, ByVal i公費請求額 As Integer, ByVal i利用者負担額 As Integer,
                       ByVal is件数をカウントしない As Boolean,
                       ByVal o件数_金額情報データ As 件数_金額情報)

        With o件数_金額情報データ
            ' With the flag True the amounts still add but 件数 stays, so extra amounts can join a
            ' case already counted.
            If is件数をカウントしない = False Then
                .件数 += 1
            End If
            .単位数 += i単位数
            .費用合計 += i費用合計
            .保険請求額 += i保険請求額
            .公費請求額 += i公費請求額
            .利用者負担 += i利用者負担額
        End With

    End Sub

    Public Sub Add保険請求_サービス費用(ByVal i単位数 As Integer, ByVal i費用合計 As Integer, ByVal i保険請求額 As Integer,
                         ByVal i公費請求額 As Integer, ByVal i利用者負担額 As Integer, ByVal is件数をカウントしない As Boolean)
        ' Always targets the insurance row.
        addSub(i単位数, i費用合計, i保険請求額, i公費請求額, i利用者負担額, is件数をカウントしない, 保険請求_サービス費用_サービス提供)
    End Sub


    ''' <summary>
    ''' Adds to the insurance special-admission totals; 単位数 is not kept for this block, matching the
    ''' empty 特定単位数 column in the output.
    ''' </summary>
    Public Sub Add保険請求_特定入所者等(ByVal i費用合計 As Integer, ByVal i保険請求額 As Integer, ByVal i公費請求額 As Integer, ByVal i利用者負担額 As Integer, ByVal is件数をカウントしない As Boolean)
        With 保険請求_特定入所者等_サービス提供
            If is件数をカウントしない = False Then
                .件数 += 1
            End If
            .費用合計 += i費用合計
            .保険請求額 += i保険請求額
            .公費請求額 += i公費請求額
            .利用者負担 += i利用者負担額

        End With

    End Sub


    Public Sub Add公費請求_サービス費用(ByVal i法別番号 As String, ByVal i単位数 As Integer, ByVal i費用合計 As Integer, _
                       ByVal i公費請求額 As Integer, ByVal i件数をカウントしない As Boolean)
        ' Matches on law number alone and stops at the first hit; a code with no row is ignored.
        ' Since the insurance row's law number is "00", an argument of "00" lands in that row.
        For Each i As 様式第一_伝送出力用_データ In Me.伝送出力用List
            If i法別番号 = i.項番05_法別番号 Then
                ' Insurance amount and user burden are passed as 0, so public rows only gain 件数,
                ' 単位数, 費用合計 and 公費請求額.
                addSub(i単位数, i費用合計, 0, i公費請求額, 0, i件数をカウントしない, i.件数_金額情報_データ)
                Exit For
            End If
        Next

    End Sub

    Public Sub Add公費請求_特定入所者等(ByVal i法別番号 As String, ByVal i費用合計 As Integer, _
                       ByVal i公費請求額 As Integer)


        Dim o合計行 As 件数_金額情報 = Nothing
        ' Only codes 66, 58, 25 and 12 have special-admission totals; any other code leaves o合計行
        ' Nothing and the call changes nothing.
        If "66" = i法別番号 Then
            o合計行 = 公費請求_特定入所者等_66_石綿
        ElseIf "58" = i法別番号 Then
            o合計行 = 公費請求_特定入所者等_58_障害者全額免除
        ElseIf "25" = i法別番号 Then
            o合計行 = 公費請求_特定入所者等_25_中国残留邦人など
        ElseIf "12" = i法別番号 Then
            o合計行 = 公費請求_特定入所者等_12_生保_サービス提供
        End If

        If o合計行 IsNot Nothing Then
            With o合計行
                ' There is no skip-count flag here, so every call counts one case.
                .件数 += 1
                .費用合計 += i費用合計
                .公費請求額 += i公費請求額

            End With

        End If

    End Sub



    ''' <summary>
    ''' Builds one transmission line per row in 伝送出力用List; a row's totals pick which optional
    ''' columns are filled, by reference comparison against the private fields.
    ''' </summary>
    Public Function Get伝送出力データ() As List(Of String)

        Dim st行 As String

        Dim str保険請求額 As String
        Dim str公費請求額 As String
        Dim str利用者負担 As String
        Dim str特定対象件数 As String
        Dim str特定単位数 As String
        Dim str特定費用合計額 As String
        Dim str特定利用者負担額 As String
        Dim str特定公費請求額 As String
        Dim str特定保険請求額 As String

        ' 請求情報区分コード 1: 保険 2:公費（表示なし）

        Dim oList As New List(Of String)

        For Each i As 様式第一_伝送出力用_データ In Me.伝送出力用List

            項番07_サービス費用件数 = i.件数_金額情報_データ.件数
            項番08_サービス費用単位数 = i.件数_金額情報_データ.単位数
            項番09_サービス費用費用合計 = i.件数_金額情報_データ.費用合計

            ' Reset per row so a value set for one row never carries into a later row's columns.
            str保険請求額 = ""
            str公費請求額 = ""
            str利用者負担 = ""
            str特定対象件数 = ""
            str特定単位数 = ""
            str特定費用合計額 = ""
            str特定利用者負担額 = ""
            str特定公費請求額 = ""
            str特定保険請求額 = ""
            ' 保険請求や特定対応所者が必要なものについては該当するコードの場合だけ設定する

            ' コードにしたがって出力データを設定する
            If i.件数_金額情報_データ.Equals(保険請求_サービス費用_サービス提供) Then
                ' Pads to 12 digits, e.g. 12345 becomes "000000012345"; the insurance row alone
                ' fills the insurance, public and user-burden columns.
                str保険請求額 = Format(i.件数_金額情報_データ.保険請求額, "000000000000")
                str公費請求額 = Format(i.件数_金額情報_データ.公費請求額, "000000000000")
                str利用者負担 = Format(i.件数_金額情報_データ.利用者負担, "000000000000")

                '　特定入所者等

                str特定対象件数 = Format(保険請求_特定入所者等_サービス提供.件数, "000000")
                str特定単位数 = ""
                ' The insurance row carries the insurance special-admission block; its count is
                ' padded to 6 digits like item 07.
                str特定費用合計額 = Format(保険請求_特定入所者等_サービス提供.費用合計, "000000000000")

                str特定利用者負担額 = Format(保険請求_特定入所者等_サービス提供.利用者負担, "000000000000")

                str特定公費請求額 = Format(保険請求_特定入所者等_サービス提供.公費請求額, "000000000000")
                str特定保険請求額 = Format(保険請求_特定入所者等_サービス提供.保険請求額, "000000000000")


                '***************************************

            ElseIf i.件数_金額情報_データ.Equals(保険請求_サービス費用_居宅介護支援) Then
                str保険請求額 = Format(i.件数_金額情報_データ.保険請求額, "000000000000")


            ElseIf i.件数_金額情報_データ.Equals(公費請求_サービス費用_12_生保_サービス提供) Then
                ' Public code 12 row: the public amount plus the code-12 special-admission count,
                ' cost and public amount; the burden and insurance columns stay empty.
                str公費請求額 = Format(i.件数_金額情報_データ.公費請求額, "000000000000")


                '　公費特定入所者等

                str特定対象件数 = Format(公費請求_特定入所者等_12_生保_サービス提供.件数, "000000")
                str特定単位数 = ""
                str特定費用合計額 = Format(公費請求_特定入所者等_12_生保_サービス提供.費用合計, "000000000000")

                str特定利用者負担額 = ""
                ' 公費対象では，利用者負担があっても０

                str特定公費請求額 = Format(公費請求_特定入所者等_12_生保_サービス提供.公費請求額, "000000000000")
                str特定保険請求額 = ""
                '***************************************

            ElseIf i.件数_金額情報_データ.Equals(公費請求_サービス費用_25_中国残留邦人など) Then
                ' Public code 25 row: same layout as code 12, using the code-25 special-admission
                ' totals.
                str公費請求額 = Format(i.件数_金額情報_データ.公費請求額, "000000000000")

                '　公費特定入所者等

                str特定対象件数 = Format(公費請求_特定入所者等_25_中国残留邦人など.件数, "000000")
                str特定単位数 = ""
                str特定費用合計額 = Format(公費請求_特定入所者等_25_中国残留邦人など.費用合計, "000000000000")

                str特定利用者負担額 = ""
                ' 公費対象では，利用者負担があっても０

                str特定公費請求額 = Format(公費請求_特定入所者等_25_中国残留邦人など.公費請求額, "000000000000")
                str特定保険請求額 = ""
                '***************************************

            Else
                ' Every other row fills only the public amount; all special-admission columns stay
                ' empty.
                str公費請求額 = Format(i.件数_金額情報_データ.公費請求額, "000000000000")

            End If

            ' データがある場合のみ伝送データを出力する
            If 0 < Me.項番09_サービス費用費用合計 Then
                ' Rows with a cost total of 0 or less are dropped even when their
                ' special-admission block has amounts. The leading {0} is an empty string,
                ' followed by 18 values, each in double quotes and comma-separated; items 07, 08
                ' and 09 are padded to 6, 11 and 12 digits.
                oList.Add(String.Format("{0}""{1}"",""{2}"",""{3}"",""{4}"",""{5}"",""{6}"",""{7}"",""{8}"",""{9}"",""{10}"",""{11}"",""{12}"",""{13}"",""{14}"",""{15}"",""{16}"",""{17}"",""{18}""",
                                   "", 項番01_交換情報識別番号, 項番02_サービス提供年月,
                                   項番03_事業所番号,
                                   i.項番04_保険_公費区分,
                                   i.項番05_法別番号,
                                   i.項番06_請求情報区分コード,
                                   Format(項番07_サービス費用件数, "000000"),
                                   Format(項番08_サービス費用単位数, "00000000000"),
                                   Format(項番09_サービス費用費用合計, "000000000000"),
                                   str保険請求額, str公費請求額, str利用者負担,
                                   str特定対象件数, str特定単位数,
                                   str特定費用合計額,
                                    str特定利用者負担額, str特定公費請求額, str特定保険請求額))
            End If
        Next

        ' An empty list means no row had a positive cost total.
        Return oList

    End Function

End Class
