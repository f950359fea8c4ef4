' Rows are laid out page by page in the order m行リスト gives them. Each record's content is wrapped
' by m印刷処理.MakeSentence, and a new page with the title starts whenever the next row would pass
' PrintableSize.Height.
Imports FCLib

''' <summary>
''' Prints a resident's service plan progress records (cサービス計画_経過記録) after Dlg印刷_経過記録: a title
''' line with the resident on every page, then one row per record (date and time, content, reporter),
''' on as many A4 portrait pages as the rows need.
''' </summary>
Public Class c印刷_サービス計画_経過記録 : Inherits Abstract印刷_ダイアログ
    ''' <summary>
    ''' 行高 is the height given to each wrapped content line; 内容文字数 is the line length passed to
    ''' MakeSentence.
    ''' </summary>
    Private Const 行高 As Integer = 45, 内容文字数 As Integer = 40
    Private ReadOnly mFK_利用者 As String
    Private ReadOnly m行リスト As List(Of c記録系_基本)
    Private mDlg As Dlg印刷_経過記録

    Sub New(ParentFom As Form, ByVal argFK_利用者 As String, ByVal arg行リスト As List(Of c記録系_基本))
        MyBase.New(ParentFom)
        mFK_利用者 = argFK_利用者
        m行リスト = arg行リスト
    End Sub

    Protected Overrides Sub Create印刷Dialog()
        mDlg = New Dlg印刷_経過記録
    End Sub

    Protected Overrides ReadOnly Property Dlg印刷 As AbstractDlg印刷_ダイアログ
        Get
            Return mDlg
        End Get
    End Property

    Protected Overrides ReadOnly Property Its印刷方向 As en.印刷_方向
        Get
            Return en.印刷_方向.縦
        End Get
    End Property

    Protected Overrides ReadOnly Property 印刷ドキュメント名 As String
        Get
            Return "経過記録"
        End Get
    End Property

    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))
        Dim w As Integer = m印刷処理.PrintableSize.Width, y As Integer = 0
        Dim page As List(Of c印刷_Cell) = Nothing
        For Each r As c記録系_基本 In m行リスト
            Dim 行() As String = m印刷処理.MakeSentence(r.内容, 内容文字数)
            ' Only the elements after the first are printed (see Skip(1)), so only they set the
            ' height; e.g. four elements give 3 * 45 = 135.
            Dim 高さ As Integer = (行.Length - 1) * 行高
            ' A row that is taller than the space left opens a new page, but a row taller than a
            ' whole page still goes on it and runs past the bottom.
            If page Is Nothing OrElse m印刷処理.PrintableSize.Height < y + 高さ Then
                page = New List(Of c印刷_Cell)
                arg印刷データ.Add(page)
                Dim title As New c印刷_Cell(page, 0, 0, w, 80, Color.White, "経過記録　　" & Ger表示利用者氏名(mFK_利用者) & " 様", "ＭＳ 明朝", 14)
                ' Rows start at 100, 20 below the 80-high title.
                y = 100
            End If
            Dim 日時 As New c印刷_Cell(page, 0, y, 350, 高さ, Color.White, fc.d日付関係.和暦YMD(r.年月日) & " " & Format(r.時刻, "HH:mm"), "ＭＳ 明朝", 10)
            ' The content column runs from 350 to w-300, which leaves the last 300 for 報告者.
            Dim 内容 As New c印刷_Cell(page, 350, y, w - 650, 高さ, Color.White, String.Join(vbCrLf, 行.Skip(1)), "ＭＳ 明朝", 10)
            Dim 報告者 As New c印刷_Cell(page, w - 300, y, 300, 高さ, Color.White, r.報告者, "ＭＳ 明朝", 10)
            y += 高さ
        Next
    End Sub
End Class
