''' <summary>
''' The initial values screen: the one row of M_初期値情報 bound to the form's tagged controls, saved with its
''' tagged button; no side list. Each list button opens the list's editor, and the grid beside it shows the list.
''' </summary>
Public Class c登録_初期値情報画面
    Inherits c画面_基本
    Public Const DB_TBL_NAME As String = "M_初期値情報"
    Private WithEvents クライアントForm As f登録_初期値情報画面
    Private mData As cデータ_登録_初期値情報

    Public Sub New()
        クライアントForm = New f登録_初期値情報画面
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        mData = New cデータ_登録_初期値情報(CreateControlList(), DB_TBL_NAME)
        For Each b As KeyValuePair(Of Button, DataGridView) In 選択肢リスト()
            AddHandler b.Key.Click, AddressOf 選択肢設定_Click
            With b.Value
                .Columns.Add("値", "")
                .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .ColumnHeadersVisible = False : .RowHeadersVisible = False : .AllowUserToAddRows = False : .ReadOnly = True
            End With
        Next
    End Sub

    ''' <summary>
    ''' Each list button and the grid beside it. The grid's name without "dgv" is the 項目名 the record dialogs read
    ''' the list under (M_記録設定_選択項目); the cars are M_登録情報_送迎車, which 送迎一覧 reads.
    ''' </summary>
    Private Function 選択肢リスト() As Dictionary(Of Button, DataGridView)
        With クライアントForm
            Return New Dictionary(Of Button, DataGridView) From {
                {.btn入浴記録_入浴方法, .dgv入浴記録_入浴方法}, {.btn排泄記録_排泄用具, .dgv排泄記録_排泄用具},
                {.btn排泄記録_排尿量, .dgv排泄記録_排尿量}, {.btn排泄記録_排尿形態, .dgv排泄記録_排尿形態},
                {.btn排泄記録_排便量, .dgv排泄記録_排便量}, {.btn排泄記録_排便形態, .dgv排泄記録_排便形態},
                {.btnその他水分摂取_内容, .dgvその他水分摂取_内容}, {.btn支援経過_分類, .dgv経過記録_分類},
                {.btn支援経過_場所, .dgv経過記録_場所}, {.btn送迎車_送迎車設定, .dgv送迎車_送迎車}}
        End With
    End Function

    Private Sub 選択肢設定_Click(sender As Object, e As EventArgs)
        Dim b As Button = CType(sender, Button)
        Dim g As DataGridView = 選択肢リスト()(b)
        Dim dlg As dlg初期値情報_選択肢_設定
        If g Is クライアントForm.dgv送迎車_送迎車 Then
            dlg = New dlg初期値情報_選択肢_設定_送迎車("")
        Else
            dlg = New dlg初期値情報_選択肢_設定(Mid(g.Name, 4), Replace(b.Text, "設定", ""))
        End If
        dlg.ShowDialog()
        dlg.Dispose()
        選択肢表示(g)
    End Sub

    Private Sub 選択肢表示(g As DataGridView)
        g.Rows.Clear()
        If g Is クライアントForm.dgv送迎車_送迎車 Then
            For Each r As cデータ_登録_送迎車 In cデータ_基本.MakeリストOf基本データ(Of cデータ_登録_送迎車)("M_登録情報_送迎車", Nothing, "表示順", "")
                g.Rows.Add(fc.s文字関係.DecodeChar(r.送迎車名, True))
            Next
        Else
            For Each c As cComboData In MyHistoryCombo.Getヒストリ(Mid(g.Name, 4))
                g.Rows.Add(c.ToString)
            Next
        End If
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        mData.LoadData("", "", "")
        InvokeData2Screen()
        初期状態_コントロール全有効化(True)
        For Each g As DataGridView In 選択肢リスト().Values
            選択肢表示(g)
        Next
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    Public Overrides Sub bc保存成功()
        クライアントForm_Myプログラム開始()
    End Sub
End Class
