''' <summary>
''' The viewer's start.
''' </summary>
Module _プログラム開始
    ''' <summary>
    ''' 015 starts the viewer (請求viewer.exe beside it) with the forms to show (-証明様式３ …) and -体験版 in
    ''' trial mode, once it has written the month's claim files. The viewer reads the offices and residents of
    ''' the database that FirstCare.ini beside it names and shows them.
    ''' </summary>
    Public Sub Main(ByVal args() As String)
        Dim 利用者 As New cFC利用者情報データ
        FC事業所情報データ.LoadData()
        Dim list As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}
        list.Columns.Add("事業所番号・被保険者番号", 160) : list.Columns.Add("名称・氏名", 200) : list.Columns.Add("住所・保険者", 240)
        For Each j In cFC事業所データ._My事業所情報リスト
            list.Items.Add(New ListViewItem({j.事業所番号, j.名称, j.住所}))
        Next
        For Each r In 利用者._My利用者情報リスト
            list.Items.Add(New ListViewItem({r.被保険者番号, r.利用者氏名, r.保険者番号 & " " & r.保険者名}))
        Next
        Dim f As New Form With {.Text = "請求viewer " & String.Join(" ", args), .Width = 640, .Height = 480}
        f.Controls.Add(list)
        Application.Run(f)
    End Sub

    ''' <summary>
    ''' True unless the viewer runs as a 居宅 edition: the facility edition (015) starts it, and
    ''' the office table then has the facility columns (種類2A_短期医療院, 種類55_介護医療院).
    ''' </summary>
    Public Function is施設() As Boolean
        Select Case aシステム関係_DATA.__Edition
            Case en.FC_エディション.居宅_支援版, en.FC_エディション.居宅_提供版
                Return False
        End Select
        Return True
    End Function
End Module
