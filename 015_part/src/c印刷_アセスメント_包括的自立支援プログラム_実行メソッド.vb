' Prints every sheet of one comprehensive program assessment as a single portrait document named
' 包括的自立支援プログラム. The constructor takes the current data object and its 登録seq番号. doPrint各計画書毎の印刷
' first prints the 在宅医療の検討 sheet, then check sheets 1 to 7 in order, passing the 在宅 data to each
' as reference data. The passed object is reused when it already has the sheet's type, and every
' other sheet is loaded by the 登録seq番号 key.
Imports FCLib.fc
Imports FCLib.en
Public Class c印刷_アセスメント_包括的自立支援プログラム_実行メソッド
    Inherits Abstract印刷


    Private mデータ_基本 As Abstractデータ_アセスメント_包括的自立支援プログラム
    ''' <summary>
    ''' The only source of the record key, so all sheets printed together are the same assessment.
    ''' </summary>
    Private m登録seq番号 As Integer
    Public Sub New(argデータ_基本 As Abstractデータ_アセスメント_包括的自立支援プログラム, arg登録seq番号 As Integer)
        mデータ_基本 = argデータ_基本
        m登録seq番号 = arg登録seq番号
    End Sub

    ''' <summary>
    ''' A public entry point that runs the same per-sheet routine with the given print data.
    ''' </summary>
    Public Sub PrintAt設定ダイアログあり(arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))
        Me.doPrint各計画書毎の印刷(arg印刷データ)
    End Sub

    Protected Overrides Sub doPrint各計画書毎の印刷(arg印刷データ As List(Of List(Of c印刷_Cell)))

        Dim KeyString As String
        KeyString = String.Format("[登録seq番号] = '{0}'", m登録seq番号)
        Dim d As New cデータ_包括的自立支援プログラム_在宅の検討

        ' Reusing the passed object when it is the 在宅 sheet means unsaved screen edits are
        ' printed; otherwise the record is loaded from its table by key.
        If TypeOf (mデータ_基本) Is cデータ_包括的自立支援プログラム_在宅の検討 Then
            d = Me.mデータ_基本
        Else
            d = New cデータ_包括的自立支援プログラム_在宅の検討
            d.LoadData("T_サービス計画_アセスメント_包括的自立支援_在宅医療の検討", KeyString, "")
        End If
        ' The user name is refreshed from the cache on the passed data object before printing.
        Me.mデータ_基本.利用者氏名 = mCashManager.Get利用者情報(Me.mデータ_基本.FK_利用者).simei
        ' The 在宅 sheet is printed with no reference data, and the seven check sheets that follow
        ' each receive it as their reference.
        d.PrintKeikakusyo(m印刷処理.PrintableSize.Width, Nothing)
        Print包括的自立支援データ(Of cデータ_包括的自立支援プログラム_ケアチェック表1)(mデータ_基本, KeyString, d)
        Print包括的自立支援データ(Of cデータ_包括的自立支援プログラム_ケアチェック表2)(mデータ_基本, KeyString, d)
        Print包括的自立支援データ(Of cデータ_包括的自立支援プログラム_ケアチェック表3)(mデータ_基本, KeyString, d)
        Print包括的自立支援データ(Of cデータ_包括的自立支援プログラム_ケアチェック表4)(mデータ_基本, KeyString, d)
        Print包括的自立支援データ(Of cデータ_包括的自立支援プログラム_ケアチェック表5)(mデータ_基本, KeyString, d)
        Print包括的自立支援データ(Of cデータ_包括的自立支援プログラム_ケアチェック表6)(mデータ_基本, KeyString, d)
        Print包括的自立支援データ(Of cデータ_包括的自立支援プログラム_ケアチェック表7)(mデータ_基本, KeyString, d)

    End Sub
    Private Sub Print包括的自立支援データ(Of T As New)(argデータ As Abstractデータ_アセスメント_包括的自立支援プログラム, KeyString As String, arg基準データ As cデータ_包括的自立支援プログラム_在宅の検討)

        Dim d As T
        ' The same reuse-or-load rule as the 在宅 sheet, applied to type T.
        If TypeOf CObj(argデータ) Is T Then
            d = CType(CObj(argデータ), T)
        Else
            d = New T
            CType(CObj(d), Abstractデータ_アセスメント_包括的自立支援プログラム).LoadData("", KeyString, "")
        End If
        ' T must derive from Abstractデータ_アセスメント_包括的自立支援プログラム; otherwise this cast throws.
        CType(CObj(d), Abstractデータ_アセスメント_包括的自立支援プログラム).PrintKeikakusyo(m印刷処理.PrintableSize.Width, arg基準データ)

    End Sub
    Protected Overrides ReadOnly Property Its印刷方向 As en.印刷_方向
        Get
            Return FCLib.en.印刷_方向.縦
        End Get
    End Property

    Protected Overrides ReadOnly Property 印刷ドキュメント名 As String
        Get
            Return "包括的自立支援プログラム"
        End Get
    End Property
End Class
