''' <summary>
''' The add-on services (付帯サービス) of one row of the 付帯サービス screen: of one day, or of one resident's month
''' with the count of each.
''' </summary>
Public Class d加算サービス詳細表示
    Inherits Form

    ''' <summary>
    ''' The caller sets one of the two before showing the form. If both are set, the monthly one
    ''' wins. If neither is set, the list stays empty.
    ''' </summary>
    Public 付帯サービス情報_日付別 As cV4_実績管理_付帯サービス設定と表示.c一覧_日常業務_日付別
    Public 付帯サービス情報_月別利用者毎 As cV4_実績管理_付帯サービス設定と表示.c一覧_日常業務_月別表示_利用者毎用
    Private ReadOnly ListBox1 As New ListBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        Text = "付帯サービスの詳細"
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(360, 280)
        Controls.Add(ListBox1)
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        If 付帯サービス情報_月別利用者毎 IsNot Nothing Then
            With 付帯サービス情報_月別利用者毎
                ' When cr is Nothing, the header shows FK_利用者 in place of the name.
                ListBox1.Items.Add(If(.cr Is Nothing, .FK_利用者, .cr.simei) & "　" & Format(.サービス年月_1日, "yyyy/MM") & "　利用回数 " & .利用回数)
                For i As Integer = 0 To If(.付帯サービスリスト Is Nothing, 0, .付帯サービスリスト.Count) - 1
                    ListBox1.Items.Add(.付帯サービスリスト(i) & "　" & .付帯サービス件数(i) & "件")
                Next
            End With
        ElseIf 付帯サービス情報_日付別 IsNot Nothing Then
            With 付帯サービス情報_日付別
                ListBox1.Items.Add(.a氏名 & "　" & Format(.サービス日, "yyyy/MM/dd") & "　" & .サービス名称)
                ' A Nothing code list counts as empty. Codes that are "---" or empty are skipped.
                For Each code As String In If(.付帯_サービスコードList, New String() {})
                    If "---" <> code AndAlso "" <> code Then ListBox1.Items.Add(code)
                Next
            End With
        End If
    End Sub
End Class
