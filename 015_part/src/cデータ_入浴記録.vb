''' <summary>
''' A bathing record (a row of T_日常業務_入浴記録).
''' </summary>
Public Class cデータ_入浴記録
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public 対象年月日 As Date
    Public 入浴時刻 As String
    Public 時間帯 As String
    Public 入浴方法 As String
    Public 入浴実施 As String
    Public メモ As String
    Public 職員コード As String
    Public 掲載期限日 As Date
    Public 期間_選択項目 As Integer
    ''' <summary>Not stored: filled by the screen.</summary>
    Public 設定画面ID As Integer
    Public 氏名 As String
    Public 職員名 As String
    Public 連絡メール_グループ名 As String

    Public Sub New()
        MyBase.New(Nothing, "T_日常業務_入浴記録")
        ' Only these ten columns are passed to ModifyList; 設定画面ID, 氏名, 職員名 and 連絡メール_グループ名 are
        ' left out of it, like the screen-filled 設定画面ID.
        For Each n As String In {"FK_利用者", "対象年月日", "入浴時刻", "時間帯", "入浴方法", "入浴実施", "メモ", "職員コード", "掲載期限日", "期間_選択項目"}
            ModifyList(n)
        Next
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
End Class
