' Chooses the small icon for the application's forms: a debug INI value picks a colour, and
' otherwise the licensed edition decides.
Imports FCLib

Public Structure iアイコン関係_DATA
    Public mI As Integer


    Public Function Getアイコン() As Icon
        ' Values "1" to "4" pick a colour, and any other non-empty value gives yellow.
        If "" <> PropIni.IsDebug_アイコン指定 Then
            If "1" = PropIni.IsDebug_アイコン指定 Then _
                                     Return My.Resources.icon_purple
            If "2" = PropIni.IsDebug_アイコン指定 Then _
                                     Return My.Resources.icon_pink
            If "3" = PropIni.IsDebug_アイコン指定 Then _
                                     Return My.Resources.icon_blue
            If "4" = PropIni.IsDebug_アイコン指定 Then _
                                     Return My.Resources.icon_navy
            Return My.Resources.icon_yellow
        Else
            ' 特定施設 is tested before GH, so it wins when both are licensed. Neither gives the
            ' facility icon.
            If m認証.Is認証_生活介護版_特定施設 Then _
                  Return My.Resources.小icon_特定
            If m認証.Is認証_生活介護版_GH Then _
                  Return My.Resources.小icon_GH
            Return My.Resources.小icon_施設
        End If
    End Function
End Structure
