''' <summary>
''' Holds one follow-up setting row and copies it to and from FCLib.cAdo columns of the same names.
''' Follow entries refer to it by FK_フォロー設定Key, and a new report gets one entry per setting
''' prefilled with 内容初期値.
''' </summary>
Public Class cデータ_改善報告_フォロー設定
    Public 更新キー As String
    Public PK_フォロー設定Key As Integer
    Public ソート番号 As Integer
    Public 項目名 As String
    Public 内容初期値 As String
    Public 説明 As String
    ''' <summary>
    ''' The Is flags are kept as the strings read, and nothing here interprets their values.
    ''' </summary>
    Public Is初期値 As String
    Public Is事故 As String
    Public Isヒヤリハット As String
    Public Is苦情 As String
    Public Is予防 As String
    Public Is提案 As String
    Public 写真設定 As String

    Public Sub LoadData(ado As FCLib.cAdo)
        Me.更新キー = ado.GetString("更新キー")
        Me.PK_フォロー設定Key = ado.GetInt("PK_フォロー設定Key")
        Me.ソート番号 = ado.GetInt("ソート番号")
        Me.項目名 = ado.GetString("項目名")
        Me.内容初期値 = ado.GetString("内容初期値")
        Me.説明 = ado.GetString("説明")
        Me.Is初期値 = ado.GetString("Is初期値")
        Me.Is事故 = ado.GetString("Is事故")
        Me.Isヒヤリハット = ado.GetString("Isヒヤリハット")
        Me.Is苦情 = ado.GetString("Is苦情")
        Me.Is予防 = ado.GetString("Is予防")
        Me.Is提案 = ado.GetString("Is提案")
        Me.写真設定 = ado.GetString("写真設定")
    End Sub

    ''' <summary>
    ''' 更新キー is read by LoadData but not written back here.
    ''' </summary>
    Public Sub SaveData(ado As FCLib.cAdo)
        ado.SetInt("PK_フォロー設定Key", Me.PK_フォロー設定Key)
        ado.SetInt("ソート番号", Me.ソート番号)
        ado.SetString("項目名", Me.項目名)
        ado.SetString("内容初期値", Me.内容初期値)
        ado.SetString("説明", Me.説明)
        ado.SetString("Is初期値", Me.Is初期値)
        ado.SetString("Is事故", Me.Is事故)
        ado.SetString("Isヒヤリハット", Me.Isヒヤリハット)
        ado.SetString("Is苦情", Me.Is苦情)
        ado.SetString("Is予防", Me.Is予防)
        ado.SetString("Is提案", Me.Is提案)
        ado.SetString("写真設定", Me.写真設定)
    End Sub

End Class
