' Provides a display item whose text joins a service type and a name, and a progress class whose
' three methods have empty bodies.
Imports FCLib

Public Class ComboJigyosyo
    Public サービス毎事業所名 As String
    Public Property サービス種類 As String
    Public FK_Jigyosyo As String
    Public 事業所番号 As String

    Public Overrides Function ToString() As String
        ' Type "0" or empty shows the name alone.
        Return CStr(IIf(サービス種類 = "0" Or サービス種類 = "", "", サービス種類 & ":")) & サービス毎事業所名
    End Function
End Class

Public Class cProgress


    Public Sub Show(Optional msg As String = "準備中です...", Optional isDisableButton As Boolean = False)
    End Sub

    Public Sub SetMax(value As Integer)

    End Sub

    Public Sub SetMessage(incValue As Long, msg As String)

    End Sub
End Class
