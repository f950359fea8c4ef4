''' <summary>
''' Adapts the base options-settings dialog to the 送迎車 item by supplying its table name, a factory
''' for its data class, and a loader that returns its registered rows as IDataItem entries.
''' </summary>
Public Class dlg初期値情報_選択肢_設定_送迎車
    Inherits dlg初期値情報_選択肢_設定

    Public Sub New(ByVal updateKey As String)
        MyBase.New(Nothing, "送迎車", updateKey, 20, False)

        'この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub
    Private Sub New()
        ' Private parameterless constructor that delegates with an empty update key.
        Me.New("")

    End Sub

    Protected Overrides Function GetTableName() As String
        Return "M_登録情報_送迎車"
    End Function
    Protected Overrides Function Createデータクラス() As dlg初期値情報_選択肢_設定.IDataItem
        Return New cデータ_登録_送迎車
    End Function
    Protected Overrides Function MakeリストOf基本データ() As List(Of dlg初期値情報_選択肢_設定.IDataItem)
        Dim lst As New List(Of IDataItem)
        For Each d As cデータ_登録_送迎車 In cデータ_基本.MakeリストOf基本データ(Of cデータ_登録_送迎車)(Me.GetTableName, Nothing, "表示順", "")
            ' Rows are copied one by one because a List(Of cデータ_登録_送迎車) cannot be returned as a
            ' List(Of IDataItem).
            lst.Add(d)
        Next
        Return lst
    End Function

End Class
