' Holds one bank account row for a user, with bank, branch, deposit type, number, holder and note,
' plus display-only balance strings and search fields used only by CSV import. Its only
' constructor passes the item list and table name to the base class before calling ModifyList on
' selected fields.
Option Explicit On

Public Class cデータ_預り金_台帳金融機関リスト
    Inherits cデータ_基本

    Const TARGET_TBL_NAME As String = "M_施設利用管理_預り金_金融機関情報"

    Public PK_金融機関 As Integer
    Public FK_利用者 As String
    Public 銀行名 As String
    Public 支店名 As String
    Public 預金種類 As String
    Public 口座番号 As String
    Public 口座名義 As String
    Public 備考 As String
    Public __残高_表示用 As String
    Public __前月残高_表示用 As String

    'ＣＳＶ専用
    Public __FK_銀行コード_検索用 As String
    Public __FK_支店コード_検索用 As String
    Public __利用者_管理番号 As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    ''' <summary>
    ''' ＣＳＶインポート用
    ''' </summary>
    ''' <param name="itemList"></param>
    ''' <param name="tblName"></param>
    ''' <remarks></remarks>
    Public Sub New(ByRef itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' Only the two keys and the three CSV-only search fields go through ModifyList here;
        ' descriptive columns such as 銀行名 and 口座番号 are left out.
        Call MyBase.ModifyList("PK_金融機関")
        Call MyBase.ModifyList("FK_利用者")

        'ＣＳＶインポート用の独自項目
        Call MyBase.ModifyList("__FK_銀行コード_検索用")
        Call MyBase.ModifyList("__FK_支店コード_検索用")
        Call MyBase.ModifyList("__利用者_管理番号")

    End Sub
End Class
