Imports FCLib

''' <summary>
''' The side button at the main frame's right edge: it shows again the list window of the screen (利用者リスト,
''' 職員リスト…) after the list was closed. Run shows it only while the screen has a list and that list is closed.
''' </summary>
Module RunNew_サイドボタン
    Public 選択タブボタン As MyPictureサイドボタン

    Public Sub サイドボタン表示()
        If 選択タブボタン Is Nothing Then
            選択タブボタン = New MyPictureサイドボタン With {._My文字列 = "一覧", .Visible = False}
            AddHandler 選択タブボタン._MyClick, Sub(s, e) Run.クライアントClass_Invokeカテゴリ別共通リスト_表示()
            Run.メインフレームForm.Controls.Add(選択タブボタン)
        End If
        With 選択タブボタン
            .Bounds = New Rectangle(Run.メインフレームForm.ClientSize.Width - 20, 60, 20, 80)
            ._Myサイドボタン_ライン色 = Run.Get背景色と枠色(Run.MajorNo)
            ._Myサイドボタン_ライン色_透明度 = 255
            .BringToFront()
        End With
    End Sub
End Module
