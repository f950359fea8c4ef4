' Shows a usage form whose "don't show at startup" checkbox is kept in a UTF-8 text file beside
' the executable. The constructor loads the checkbox from that file and FormClosing writes it
' back. The shared 起動中 flag is True from Load until FormClosing, so other code can tell whether
' the form is open.
Imports System.IO
Imports System.Text

Public Class 新価格一括登録の使い方

    ''' <summary>
    ''' Shared by all instances, so it tracks the form's open state without needing a reference to
    ''' the form.
    ''' </summary>
    Public Shared 起動中 As Boolean = False

    Private ReadOnly configFileName As String   '設定ファイル名

    ''' <param name="ツール名">The config file beside the exe is named after it.</param>
    Public Sub New(Optional ByVal ツール名 As String = 福祉用具貸与品情報.一括登録ツールテキスト.一括登録ツール)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        configFileName = Application.StartupPath + "\" + ツール名 + ".config"

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '一度でも閉じられている場合、設定ファイルがあるので、状態を復元する
        If File.Exists(configFileName) Then
            Dim stReader As StreamReader
            ' Read errors are swallowed. A first line that is not True or False makes TryParse
            ' write False back into the checkbox.
            Try
                'ファイル読み込み
                stReader = New StreamReader(configFileName, New UTF8Encoding(False))

                '起動時
                Boolean.TryParse(stReader.ReadLine, 起動時に表示しない.Checked)

                stReader.Close()
            Catch ex As Exception
            End Try
        End If
    End Sub

#Region "イベント"
    Private Sub 新価格一括登録の使い方_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Puts the caret at the end of the text instead of selecting it.
        Label1.SelectionStart = Label1.Text.Count
        起動中 = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub 新価格一括登録の使い方_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Dim stWriter As StreamWriter
        Try
            stWriter = New StreamWriter(configFileName, False, New UTF8Encoding(False)) 'ファイル書き込み
            ' Boolean is written as True or False, which is the form the constructor's TryParse
            ' reads back.
            stWriter.Write(起動時に表示しない.Checked)
            stWriter.Close()
        Catch ex As Exception
        End Try

        起動中 = False
    End Sub

    Private Sub 新規一括登録の使い方_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Below a width of 356 the button moves left by the shortfall, e.g. a width of 300 gives x
        ' = 249 - 56 = 193.
        If Me.Width < 356 Then
            Button1.Location = New Point(249 - (356 - Me.Width), Button1.Location.Y)
        Else
            Button1.Location = New Point(249, Button1.Location.Y)
        End If
    End Sub
#End Region


End Class
