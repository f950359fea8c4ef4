''' <summary>
''' Holds one processing-status row, copies it to and from FCLib.cAdo columns, and gives its stored
''' colour as a Color for the report list.
''' </summary>
Public Class cデータ_改善報告_処理状態
    Public 更新キー As String
    Public PK_処理状態Key As Integer
    Public 状態名称 As String
    Public 状態説明 As String
    Public 色情報 As String

    ''' <summary>
    ''' 色情報 is whole-number ARGB text. CInt fails on non-numeric text.
    ''' </summary>
    Public ReadOnly Property _色情報Col() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(CInt(色情報))
        End Get
    End Property

    Public Sub LoadData(ado As FCLib.cAdo)
        Me.更新キー = ado.GetString("更新キー")
        Me.PK_処理状態Key = ado.GetInt("PK_処理状態Key")
        Me.状態名称 = ado.GetString("状態名称")
        Me.状態説明 = ado.GetString("状態説明")
        Me.色情報 = ado.GetString("色情報")
    End Sub

    Public Sub SaveData(ado As FCLib.cAdo)
        ado.SetInt("PK_処理状態Key", Me.PK_処理状態Key)
        ado.SetString("状態名称", Me.状態名称)
        ado.SetString("状態説明", Me.状態説明)
        ado.SetString("色情報", Me.色情報)
    End Sub

End Class
