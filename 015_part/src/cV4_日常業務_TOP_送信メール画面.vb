Imports FCLib

''' <summary>
''' The TOP's sent-mail page: the mails the logged-in staff member sent, one line a sending (its recipients'
''' rows share 送信日時), newest first; 新規作成 opens the new-mail balloon (cV4_日常業務吹き出し_メール_新規作成)
''' beside the staff list, 開く or a double-click shows a sending with its recipients in the sending box's balloon
''' (cV4_日常業務吹き出し_メール_送信ボックス); the list is read again when a balloon closes.
''' </summary>
Public Class cV4_日常業務_TOP_送信メール画面
    Inherits c画面_簡易(Of fV4_日常業務_TOP_送信メール画面)

    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
        AddHandler クライアントForm.btn新規作成.Click, AddressOf btn新規作成_Click
        AddHandler クライアントForm.btn開く.Click, AddressOf btn開く_Click
        AddHandler クライアントForm.lstメール.DoubleClick, AddressOf btn開く_Click
        一覧表示()
    End Sub

    Private Sub 一覧表示()
        With クライアントForm.lstメール.Items
            .Clear()
            Dim 送信日時 As Date = Date.MinValue
            For Each m As cデータ_連絡メール In cV4_日常業務_TOP_受信メール画面.Getメール一覧("送信者ID")
                If m.送信日時 = 送信日時 Then Continue For
                送信日時 = m.送信日時
                .Add(New cComboData(fc.d日付関係.西暦YMDHM(m.送信日時) & "  " & m.タイトル, m.更新キー))
            Next
        End With
    End Sub

    ''' <summary>The recipients are chosen from the staff list (made as the staff sheets make it).</summary>
    Private Sub btn新規作成_Click(sender As Object, e As EventArgs)
        m職員リスト.RenewSyokuinList()
        cV4_日常業務_TOP_受信メール画面.Show吹き出し("", New cV4_日常業務吹き出し_メール_新規作成, True)
    End Sub

    Private Sub btn開く_Click(sender As Object, e As EventArgs)
        Dim item = TryCast(クライアントForm.lstメール.SelectedItem, cComboData)
        If item Is Nothing Then Return
        cV4_日常業務_TOP_受信メール画面.Show吹き出し(item.内部キー, New cV4_日常業務吹き出し_メール_送信ボックス)
    End Sub

    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        一覧表示()
    End Sub
End Class

''' <summary>The sent-mail page: its list, the button that opens the chosen sending and the one that writes a new mail.</summary>
Public Class fV4_日常業務_TOP_送信メール画面
    Inherits Form

    Friend WithEvents lstメール As New ListBox With {.Location = New Point(12, 12), .Size = New Size(700, 400)}
    Friend WithEvents btn開く As New Button With {.Text = "開く", .Location = New Point(12, 420), .Size = New Size(120, 30)}
    Friend WithEvents btn新規作成 As New Button With {.Text = "新規作成", .Location = New Point(140, 420), .Size = New Size(120, 30)}

    Public Sub New()
        ClientSize = New Size(730, 470)
        Controls.AddRange(New Control() {lstメール, btn開く, btn新規作成})
    End Sub
End Class
