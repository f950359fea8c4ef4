' Sheets are loaded into mData, filtered by reporter into the list, and shown through Data2Screen,
' which sets m表示中. Saving and deleting both act on m表示中, then call SaveInf and rebuild the list. A
' new sheet is appended with the next Seq番号 before saving. A deleted sheet's key goes into 削除行リスト
' and the sheet leaves 詳細行リスト. The form builds its controls in code and stacks the labelled fields
' in one column.
Imports FCLib

''' <summary>
''' The FAX contact sheets (T_日常業務_FAX連絡票, through cデータ_日常業務_FAX連絡票): the sheets of the logged-in
''' staff member (all of them for admin, as the data class saves them) listed newest first; the one chosen is
''' shown, changed and saved, 新規 starts a sheet of today, 削除 takes the chosen one off.
''' </summary>
Public Class c日常業務_FAX連絡票
    Inherits c画面_簡易(Of f日常業務_FAX連絡票)

    Private Const TBL As String = "T_日常業務_FAX連絡票"
    ''' <summary>
    ''' 削除行リスト starts as an empty list, so btn削除_Click can add keys without a null check.
    ''' </summary>
    Private mData As New cデータ_日常業務_FAX連絡票 With {.削除行リスト = New List(Of String)}
    ''' <summary>
    ''' Nothing while a new, unsaved sheet is on screen, which makes btn保存_Click create a record.
    ''' </summary>
    Private m表示中 As c記録系_基本

    Public Sub New()
        MyBase.New(en.XXリスト表示.リスト表示なし)
        With クライアントForm
            ' TryCast yields Nothing when the selection is cleared to -1, which shows a blank
            ' sheet.
            AddHandler .lst連絡票.SelectedIndexChanged, Sub() Data2Screen(TryCast(.lst連絡票.SelectedItem, cComboData))
            AddHandler .btn新規.Click, AddressOf btn新規_Click
            AddHandler .btn保存.Click, AddressOf btn保存_Click
            AddHandler .btn削除.Click, AddressOf btn削除_Click
        End With
        一覧表示("")
    End Sub

    ''' <summary>Reads the sheets again and lists them; 更新キー is chosen when given, else the newest.</summary>
    Private Sub 一覧表示(更新キー As String)
        mData.LoadInf(TBL, "", "Order by [Seq番号] desc")
        With クライアントForm.lst連絡票.Items
            .Clear()
            For Each r As c記録系_基本 In mData.詳細行リスト
                ' Non-admin users see only sheets whose 報告者 is their login id. Admin sees every
                ' loaded sheet.
                If PropRes.LoginUserId <> "admin" AndAlso r.報告者 <> PropRes.LoginUserId Then Continue For
                .Add(New cComboData(fc.d日付関係.西暦YMD(r.年月日) & "  " & r.送信先 & "  " & r.表題, r.更新キー))
            Next
            ' An empty list leaves m表示中 Nothing, so the next save creates a new sheet.
            If .Count = 0 Then
                Data2Screen(Nothing)
                Return
            End If
            ' FindIndex gives -1 for "" or an unknown key, and Math.Max turns that into 0, the
            ' highest Seq番号. Setting the index raises SelectedIndexChanged, which shows that
            ' sheet.
            Dim i As Integer = .Cast(Of cComboData).ToList.FindIndex(Function(c) c.内部キー = 更新キー)
            クライアントForm.lst連絡票.SelectedIndex = Math.Max(0, i)
        End With
    End Sub

    Private Sub Data2Screen(item As cComboData)
        m表示中 = If(item Is Nothing, Nothing, mData.詳細行リスト.FirstOrDefault(Function(x) x.更新キー = item.内部キー))
        ' The blank record dated today only fills the fields. It is not added to mData, so nothing
        ' is stored until 保存.
        Dim r As c記録系_基本 = If(m表示中, New c記録系_基本 With {.年月日 = fc.d日付関係.当日(False).Date})
        With クライアントForm
            .date年月日._My日付 = r.年月日
            .txt区分.Text = r.区分
            .txt宛先_種類.Text = r.宛先_種類
            .txt宛先_内容.Text = r.宛先_内容
            .txt表題.Text = r.表題
            .txt内容.Text = r.内容
            .txt送信先.Text = r.送信先
            .txt担当者1.Text = r.担当者1
            .txt担当者2.Text = r.担当者2
            .txtTEL.Text = r.TEL
            .txtFAX.Text = r.FAX
            .txt送信枚数.Text = r.送信枚数
        End With
    End Sub

    Private Sub btn新規_Click(sender As Object, e As EventArgs)
        クライアントForm.lst連絡票.SelectedIndex = -1
        ' Called directly because setting -1 when the index is already -1 raises no event.
        Data2Screen(Nothing)
    End Sub

    ''' <summary>The sheet shown (a new one when none is chosen) takes the screen's values and is saved under the logged-in staff member.</summary>
    Private Sub btn保存_Click(sender As Object, e As EventArgs)
        If m表示中 Is Nothing Then
            m表示中 = New c記録系_基本 With {.更新キー = Guid.NewGuid.ToString, .報告者 = PropRes.LoginUserId,
                .Seq番号 = If(mData.詳細行リスト.Count = 0, 1, mData.詳細行リスト.Max(Function(r) r.Seq番号) + 1)}
            mData.詳細行リスト.Add(m表示中)
        End If
        With クライアントForm
            m表示中.年月日 = .date年月日._My日付
            m表示中.区分 = .txt区分.Text
            m表示中.宛先_種類 = .txt宛先_種類.Text
            m表示中.宛先_内容 = .txt宛先_内容.Text
            m表示中.表題 = .txt表題.Text
            m表示中.内容 = .txt内容.Text
            m表示中.送信先 = .txt送信先.Text
            m表示中.担当者1 = .txt担当者1.Text
            m表示中.担当者2 = .txt担当者2.Text
            m表示中.TEL = .txtTEL.Text
            m表示中.FAX = .txtFAX.Text
            m表示中.送信枚数 = .txt送信枚数.Text
        End With
        m表示中.IsUpdate = True
        mData.SaveInf(TBL)
        一覧表示(m表示中.更新キー)
    End Sub

    Private Sub btn削除_Click(sender As Object, e As EventArgs)
        If m表示中 Is Nothing Then Return
        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return
        ' The key is recorded for deletion and the row is dropped from 詳細行リスト, both before
        ' SaveInf.
        mData.削除行リスト.Add(m表示中.更新キー)
        mData.詳細行リスト.Remove(m表示中)
        mData.SaveInf(TBL)
        一覧表示("")
    End Sub
End Class

''' <summary>The FAX contact sheet page: the list of sheets, the fields of the one shown and its buttons.</summary>
Public Class f日常業務_FAX連絡票
    Inherits Form

    Friend WithEvents lst連絡票 As New ListBox
    Friend WithEvents date年月日 As New MyDate
    Friend WithEvents txt区分 As New TextBox
    Friend WithEvents txt宛先_種類 As New TextBox
    Friend WithEvents txt宛先_内容 As New TextBox
    Friend WithEvents txt送信先 As New TextBox
    Friend WithEvents txt担当者1 As New TextBox
    Friend WithEvents txt担当者2 As New TextBox
    Friend WithEvents txtTEL As New TextBox
    Friend WithEvents txtFAX As New TextBox
    Friend WithEvents txt送信枚数 As New TextBox
    Friend WithEvents txt表題 As New TextBox
    Friend WithEvents txt内容 As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical}
    Friend WithEvents btn新規 As New Button With {.Text = "新規"}
    Friend WithEvents btn保存 As New Button With {.Text = "保存"}
    Friend WithEvents btn削除 As New Button With {.Text = "削除"}

    Public Sub New()
        ClientSize = New Size(900, 620)
        lst連絡票.SetBounds(12, 12, 300, 560)
        Controls.Add(lst連絡票)
        Dim y As Integer = 12
        ' CType makes the tuple's second item Control, so the date control and the text boxes
        ' share one array.
        For Each p In {("年月日", CType(date年月日, Control)), ("区分", txt区分), ("宛先の種類", txt宛先_種類), ("宛先", txt宛先_内容), ("送信先", txt送信先),
                       ("担当者1", txt担当者1), ("担当者2", txt担当者2), ("TEL", txtTEL), ("FAX", txtFAX), ("送信枚数", txt送信枚数), ("表題", txt表題), ("内容", txt内容)}
            Controls.Add(New Label With {.Text = p.Item1, .Location = New Point(324, y + 3), .Size = New Size(90, 20)})
            ' Only txt内容 is 150 high. Each other field is 24 high, so each step adds 30 to y.
            p.Item2.SetBounds(420, y, 460, If(p.Item2 Is txt内容, 150, 24))
            Controls.Add(p.Item2)
            y += p.Item2.Height + 6
        Next
        For Each b In {btn新規, btn保存, btn削除}
            ' The buttons sit 100 apart at x 420, 520 and 620, and 6 below the last field.
            b.SetBounds(420 + Array.IndexOf({btn新規, btn保存, btn削除}, b) * 100, y + 6, 90, 30)
            Controls.Add(b)
        Next
    End Sub
End Class
