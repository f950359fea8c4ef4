' Shows one user's past rehabilitation care-record memos, newest first, and lets the caller copy a
' chosen memo by raising an overwrite or insert event that carries its text. Callers use
' ShowDialogIfExists, which runs the query once and opens the form only when some memo exists. On
' load and whenever the date-range combo changes, Fill reruns the query from the chosen start date
' and rebuilds the grid. Every query filters by the user and update keys stored by the
' constructor.
Option Explicit On

Imports FCLib

Public Class dケア記録_リハビリ_履歴

    Public Event 上書 As EventHandler(Of 複写EventArg)
    Public Event 挿入 As EventHandler(Of 複写EventArg)
    Private ReadOnly m利用者キー As String
    Private ReadOnly m更新キー As String

    Public Sub New(ByVal 利用者キー As String, ByVal 更新キー As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Me.m利用者キー = 利用者キー
        Me.m更新キー = 更新キー

        '実施日選択用コンボボックス初期化
        Dim l表示データ As New List(Of KeyValuePair(Of String, DateTime))

        ' The "all" entry holds Nothing, which is DateTime.MinValue, and Select履歴 turns it into a
        ' floor date.
        l表示データ.Add(New KeyValuePair(Of String, DateTime)("全て", Nothing))
        l表示データ.Add(New KeyValuePair(Of String, DateTime)("最近6か月", Today.AddMonths(-6)))
        l表示データ.Add(New KeyValuePair(Of String, DateTime)("最近3か月", Today.AddMonths(-3)))
        l表示データ.Add(New KeyValuePair(Of String, DateTime)("最近1か月", Today.AddMonths(-1)))

        cbo実施日.DataSource = l表示データ
        cbo実施日.ValueMember = "Value"
        cbo実施日.DisplayMember = "Key"
        ' Index 3 makes the last month the default range.
        cbo実施日.SelectedIndex = 3

    End Sub

    ''' <summary>
    ''' 履歴が存在すればダイアログを表示
    ''' </summary>
    Public Function ShowDialogIfExists(ByVal owner As Form) As Boolean

        ' The query has no start date, so memos of any age count, and the dialog can open with an
        ' empty one-month view.
        Dim adoHistory As FCLib.cAdo = Select履歴()

        If adoHistory.EOF Then
            Return False
        Else
            Me.ShowDialog(owner)
            Return True
        End If

    End Function

    Private Sub dケア記録_リハビリ_履歴_Load(sender As Object, e As EventArgs) Handles Me.Load

        Call Fill()

    End Sub

    Private Function Fill() As Boolean

        dgv履歴.Rows.Clear()

        Dim ado As FCLib.cAdo = Me.Select履歴(DirectCast(cbo実施日.SelectedItem, KeyValuePair(Of String, DateTime)).Value)

        While Not ado.EOF
            With dgv履歴.Rows
                ' Vertical-tab characters in the stored memo become line breaks, and the copy
                ' buttons send this converted text.
                .Add(New Object() {fc.d日付関係.和暦YMDHM(ado.GetDate("記録日時")), fc.d日付関係.和暦YMD(ado.GetDate("実施日"), True), ado.GetString("職員名"), ado.GetString("メモ").Replace(Chr(11), vbCrLf)})
            End With
            ado.MoveNext()
        End While

        Return dgv履歴.Rows.Count > 0

    End Function

    Private Function Select履歴(Optional ByVal 実施日From As DateTime = Nothing) As FCLib.cAdo

        ' Nothing for a DateTime equals MinValue, which SQL Server's datetime type cannot hold;
        ' 1753-01-01 is its earliest accepted date.
        If 実施日From = Nothing Then
            実施日From = New DateTime(1753, 1, 1)
        End If

        Dim ado As FCLib.cAdo
        ' Single quotes in the user key are doubled so the literal stays closed, and memos that
        ' are empty strings are left out.
        Dim where As String = $"FK_利用者 = '{Replace(m利用者キー, "'", "''")}' AND 実施日 >= '{fc.d日付関係.西暦YMDHM(実施日From)}' AND メモ <> ''"
        ' An empty update key adds no extra condition.
        If m更新キー <> "" Then
            where += " AND " + FCLib.mV4_Ado.SQL_検索_更新キー(m更新キー, True)
        End If

        Dim order As String = "実施日 DESC, 実施開始時刻 DESC"

        ado = fc.AdoObj_Seq
        ado.GetRs_SelectAll(cデータ_ケア記録用_リハビリ._TBL名, where, order)
        Return ado

    End Function

    Private Sub btn閉じる_Click(sender As Object, e As EventArgs) Handles btn閉じる.Click

        Me.Close()

    End Sub

    Private Sub btn上書_Click(sender As Object, e As EventArgs) Handles btn上書.Click

        If dgv履歴.SelectedRows.Count = 0 Then
            Return
        End If

        Dim dataRow As DataGridViewRow = dgv履歴.SelectedRows(0)

        ' A row that is not part of the grid has index -1.
        If dataRow.Index < 0 Then
            Return
        End If

        Dim 内容 As String = DirectCast(dataRow.Cells(col内容.Index).Value, String)

        RaiseEvent 上書(Me, New 複写EventArg(内容))

    End Sub

    Private Sub btn挿入_Click(sender As Object, e As EventArgs) Handles btn挿入.Click

        If dgv履歴.SelectedRows.Count = 0 Then
            Return
        End If

        Dim dataRow As DataGridViewRow = dgv履歴.SelectedRows(0)

        If dataRow.Index < 0 Then
            Return
        End If

        Dim 内容 As String = DirectCast(dataRow.Cells(col内容.Index).Value, String)

        RaiseEvent 挿入(Me, New 複写EventArg(内容))

    End Sub

    Private Sub cbo実施日_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo実施日.SelectedIndexChanged

        Call Fill()

    End Sub

    ''' <summary>
    ''' Carries the selected memo text to handlers of the overwrite and insert events.
    ''' </summary>
    Public Class 複写EventArg
        Inherits EventArgs

        Private ReadOnly m内容 As String

        Public Sub New(ByVal 内容 As String)
            m内容 = 内容
        End Sub

        Public ReadOnly Property 内容() As String
            Get
                Return m内容
            End Get
        End Property

    End Class

End Class
