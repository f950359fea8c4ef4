''' <summary>
''' One judgment meeting's minutes (T_施設利用管理_判定会議事録): its date and times, place, attendees and summary,
''' bound to f施設管理_入所判定_議事録 by the controls' tags. 入所判定 実施 adds the row of a meeting it records.
''' </summary>
Public Class cデータ_施設利用管理_判定会議事録
    Inherits cデータ_基本

    Public Const DB_TBL_NAME As String = "T_施設利用管理_判定会議事録"

    Public 判定会実施日 As Date
    Public 判定会実施_開始時間 As Date
    Public 判定会実施_終了時間 As Date
    Public 判定会実施_場所 As String
    Public 判定会実施_出席者 As String
    Public 判定会実施_議事要約 As String

    Public Sub New()
        Me.New(Nothing, DB_TBL_NAME)
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub
End Class
