' Lists the claim-history records that are not marked deleted, newest calculation first, as a
' selectable list. The constructor creates the borderless sheet and registers it with Run, and the
' overridden properties give the base list class the sheet's list control and count label.
' Make初期データリスト turns each history record into a display row through SetTo一覧表示データ, sorts the rows
' and refreshes through データセット_現在情報更新. Display1行分 then draws each row as eight black text columns.
Imports FCLib

''' <summary>
''' 請求 → 履歴一覧: the claim history (T_請求管理_請求履歴一覧, cデータ_請求履歴), newest first, one row a claim as
''' cデータ_請求履歴.SetTo一覧表示データ gives it: when it was calculated, its month, to whom, the office, how many,
''' what, where it was written, the memo.
''' </summary>
Public Class c請求_履歴一覧
    Inherits c一覧表示_基本クラス
    Private WithEvents クライアントForm As f請求_履歴一覧

    Public Sub New()
        クライアントForm = New f請求_履歴一覧
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
    End Sub

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    ''' <summary>
    ''' Reads the sheet directly, so this and 画面_lbl表示件数 must not be used after クライアントForm_Nothing
    ''' has cleared it.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_SelectList As My一覧SelectList
        Get
            Return クライアントForm.My一覧SelectList1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl表示件数 As Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property

    Public Overrides Sub InitContorols()
        Make初期データリスト()
    End Sub

    Public Overrides Sub Make初期データリスト(ByVal LoadList() As Object)
        一覧データリスト = New List(Of c一覧表示_データクラス)
        For Each h As cデータ_請求履歴 In cデータ_基本.MakeList(Of cデータ_請求履歴)("T_請求管理_請求履歴一覧", "[レコード削除情報] Is Null")
            Dim ld As New c一覧表示_データクラス
            h.SetTo一覧表示データ(ld)
            一覧データリスト.Add(ld)
        Next
        一覧データリスト = 一覧データリスト.OrderByDescending(Function(x) x.表示用_請求計算完了日時).ToList
        データセット_現在情報更新()
    End Sub

    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        ' The numbers are the left positions of the columns: the month starts at 150, the memo at
        ' 660.
        Create表示項目(cd, fc.d日付関係.和暦YMDHM(id.表示用_請求計算完了日時), 0, Color.Black)
        Create表示項目(cd, fc.d日付関係.和暦YM(id.表示用_請求対象年月, False), 150, Color.Black)
        Create表示項目(cd, id.表示用_請求先, 250, Color.Black)
        Create表示項目(cd, id.表示用_請求事業所番号, 310, Color.Black)
        Create表示項目(cd, id.表示用_請求該当者数 & "名", 410, Color.Black)
        Create表示項目(cd, id.表示用_請求内容, 460, Color.Black)
        Create表示項目(cd, id.表示用_請求出力先, 560, Color.Black)
        Create表示項目(cd, id.表示用_請求メモ, 660, Color.Black)
    End Sub
End Class

''' <summary>The history sheet: the list and its count.</summary>
Public Class f請求_履歴一覧
    Inherits Form
    Friend My一覧SelectList1 As New My一覧SelectList With {.Location = New Point(8, 32), .Size = New Size(990, 600)}
    Friend lbl表示件数 As New Label With {.Location = New Point(8, 8), .AutoSize = True}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        Controls.AddRange(New Control() {My一覧SelectList1, lbl表示件数})
    End Sub
End Class
