Imports FCLib

''' <summary>
''' The TOP's received-mail page: the mails sent to the logged-in staff member, newest first (unread ones
''' marked); 開く or a double-click shows the chosen one in the receiving box's balloon
''' (cV4_日常業務吹き出し_メール_受信ボックス), whose OK marks it read; the list is read again when it closes.
''' </summary>
Public Class cV4_日常業務_TOP_受信メール画面
    Inherits c画面_簡易(Of fV4_日常業務_TOP_受信メール画面)

    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
        AddHandler クライアントForm.btn開く.Click, AddressOf btn開く_Click
        AddHandler クライアントForm.lstメール.DoubleClick, AddressOf btn開く_Click
        一覧表示()
    End Sub

    Private Sub 一覧表示()
        With クライアントForm.lstメール.Items
            .Clear()
            For Each m As cデータ_連絡メール In Getメール一覧("受信者ID")
                .Add(New cComboData(fc.d日付関係.西暦YMDHM(m.送信日時) & "  " & m.送信者名 & "  " & m.タイトル & If(m.既読日時 = Date.MinValue, "  (未読)", ""), m.更新キー))
            Next
        End With
    End Sub

    ''' <summary>The mails whose 受信者ID or 送信者ID (列) is the logged-in staff member, newest first.</summary>
    Public Shared Function Getメール一覧(列 As String) As List(Of cデータ_連絡メール)
        Dim ret As New List(Of cデータ_連絡メール)
        Dim ado As cAdo = fc.AdoObj_Seq
        ado.GetRs(mAdo.AdoMakeSqlSelectAll("T_日常業務_簡易メール情報", "[" & 列 & "] = @p0 Order By [送信日時] Desc", False), PropRes.LoginUserId)
        Do Until ado.EOF
            Dim m As New cデータ_連絡メール
            m.LoadData_Ado(ado)
            ret.Add(m)
            ado.MoveNext()
        Loop
        Return ret
    End Function

    ''' <summary>Shows the mail of 更新キー in the balloon of the class given, over this page.</summary>
    Public Shared Sub Show吹き出し(更新キー As String, 吹き出し As c画面_基本, Optional is職員リスト As Boolean = False)
        Run.利用者一覧リスト付き_ダイアログ_補足情報 = 更新キー
        Run.Show利用者一覧リスト付き_ダイアログ(吹き出し, False, Not is職員リスト)
    End Sub

    Private Sub btn開く_Click(sender As Object, e As EventArgs)
        Dim item = TryCast(クライアントForm.lstメール.SelectedItem, cComboData)
        If item Is Nothing Then Return
        Show吹き出し(item.内部キー, New cV4_日常業務吹き出し_メール_受信ボックス)
    End Sub

    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        一覧表示()
    End Sub
End Class

''' <summary>The received-mail page: its list and the button that opens the chosen mail.</summary>
Public Class fV4_日常業務_TOP_受信メール画面
    Inherits Form

    Friend WithEvents lstメール As New ListBox With {.Location = New Point(12, 12), .Size = New Size(700, 400)}
    Friend WithEvents btn開く As New Button With {.Text = "開く", .Location = New Point(12, 420), .Size = New Size(120, 30)}

    Public Sub New()
        ClientSize = New Size(730, 470)
        Controls.AddRange(New Control() {lstメール, btn開く})
    End Sub
End Class
