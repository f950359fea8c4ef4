''' <summary>A combo box (ComboBox1) that remembers what was entered: the choices of the item
''' _Myヒストリ項目名 are the rows of M_記録設定_選択項目 with that [項目名] (preset ones have
''' [履歴情報] 0, remembered input 1), newest [登録seq番号] first.</summary>
Partial Public Class MyHistoryCombo
    Inherits UserControl

    Public Const TBL_選択項目 As String = "M_記録設定_選択項目"
    Public Event _MyTextChanged(sender As Object, e As EventArgs)
    Public Event _MySelectedValueChanged(sender As Object, e As EventArgs)

    Public WithEvents ComboBox1 As New ComboBox With {.Dock = DockStyle.Fill}
    Public Property _Myヒストリ項目名 As String
    Public Property _Myかな漢字モード_半角カタカナ固定 As Boolean

    Public Sub New()
        Controls.Add(ComboBox1)
        Height = ComboBox1.Height
    End Sub

    ''' <summary>The text shown and entered.</summary>
    Public Property _Myデータ取得または設定 As String
        Get
            Return ComboBox1.Text
        End Get
        Set(value As String)
            ComboBox1.Text = value
        End Set
    End Property

    Public Property _MyMax漢字文字数 As Integer
        Get
            Return ComboBox1.MaxLength
        End Get
        Set(value As Integer)
            ComboBox1.MaxLength = value
        End Set
    End Property

    ''' <summary>Kana-kanji input on entry (half-width katakana when _Myかな漢字モード_半角カタカナ固定), else off.</summary>
    Public Property _Myかな漢字モード As Boolean
        Get
            Return ComboBox1.ImeMode <> ImeMode.Off AndAlso ComboBox1.ImeMode <> ImeMode.Disable
        End Get
        Set(value As Boolean)
            ComboBox1.ImeMode = If(value, If(_Myかな漢字モード_半角カタカナ固定, ImeMode.KatakanaHalf, ImeMode.Hiragana), ImeMode.Off)
        End Set
    End Property

    Public Property _Myツールチップ As String
        Get
            Return Tip.GetToolTip(ComboBox1)
        End Get
        Set(value As String)
            Tip.SetToolTip(ComboBox1, value)
        End Set
    End Property

    Public ReadOnly Property Items As ComboBox.ObjectCollection
        Get
            Return ComboBox1.Items
        End Get
    End Property

    Public Property SelectedIndex As Integer
        Get
            Return ComboBox1.SelectedIndex
        End Get
        Set(value As Integer)
            ComboBox1.SelectedIndex = value
        End Set
    End Property

    Public Property SelectedItem As Object
        Get
            Return ComboBox1.SelectedItem
        End Get
        Set(value As Object)
            ComboBox1.SelectedItem = value
        End Set
    End Property

    ''' <summary>Adds the texts as choices (isClear: the list is emptied first); a text already listed is not added again.</summary>
    Public Sub _Myヒストリデータの追加(texts As String(), isClear As Boolean)
        If isClear Then ComboBox1.Items.Clear()
        For Each s As String In texts
            AddItem(s, "")
        Next
    End Sub

    ''' <summary>A choice is a cComboData: the text and its row's [更新キー] ("" when from no row).</summary>
    Private Sub AddItem(text As String, key As String)
        If Not Contains(text) Then ComboBox1.Items.Add(New cComboData(text, key))
    End Sub

    Private Function Contains(s As String) As Boolean
        For Each o As Object In ComboBox1.Items
            If o.ToString = s Then Return True
        Next
        Return False
    End Function

    ''' <summary>Loads the choices of 項目名 ("" = _Myヒストリ項目名); is空行あり puts an empty choice first,
    ''' is履歴を含む False leaves remembered input out. The text entered stays.</summary>
    Public Sub _Myデータ読込み(Optional ByVal 項目名 As String = "", Optional ByVal is空行あり As Boolean = False, Optional ByVal is履歴を含む As Boolean = True)
        Dim text As String = ComboBox1.Text
        _Myヒストリデータの追加(If(is空行あり, {""}, {}), True)
        For Each c As cComboData In Getヒストリ(If(項目名 = "", _Myヒストリ項目名, 項目名), is履歴を含む)
            AddItem(c.ToString, c.内部キー)
        Next
        ComboBox1.Text = text
    End Sub

    ''' <summary>The choices of 項目名, newest first: their text and [更新キー].</summary>
    Public Shared Function Getヒストリ(項目名 As String, Optional is履歴を含む As Boolean = True) As List(Of cComboData)
        Dim r As New List(Of cComboData)
        With fc.AdoObj_Seq
            .GetRs_SelectAll(TBL_選択項目, "", "[登録seq番号] DESC")
            Do Until .EOF
                If .GetString("項目名") = 項目名 AndAlso (is履歴を含む OrElse ToInt(.GetString("履歴情報")) = 0) Then
                    r.Add(New cComboData(fc.s文字関係.DecodeChar(.GetString("値"), True), .GetString("更新キー")))
                End If
                .MoveNext()
            Loop
        End With
        Return r
    End Function

    ''' <summary>Remembers text ("" = the text entered) under _Myヒストリ項目名 as input history, once.</summary>
    Public Sub _Myデータ保存(Optional ByVal text As String = "")
        If text = "" Then text = ComboBox1.Text
        If Saveヒストリ(_Myヒストリ項目名, text) AndAlso Not Contains(text) Then ComboBox1.Items.Insert(0, New cComboData(text, ""))
    End Sub

    ''' <summary>Remembers text under 項目名 as input history (stored encoded), unless it is there; True when added.</summary>
    Public Shared Function Saveヒストリ(項目名 As String, text As String) As Boolean
        If text = "" OrElse 項目名 = "" Then Return False
        Dim seq As Integer = 0
        With fc.AdoObj_Seq
            .GetRs_SelectAll(TBL_選択項目, "", "")
            Do Until .EOF
                If .GetString("項目名") = 項目名 Then
                    If fc.s文字関係.DecodeChar(.GetString("値"), True) = text Then Return False
                    seq = Math.Max(seq, ToInt(.GetString("登録seq番号")))
                End If
                .MoveNext()
            Loop
        End With
        With fc.AdoObj_Upd
            .GetRs_Update(TBL_選択項目, "1 = 0")
            .Append()
            .SetString("項目名", 項目名)
            .SetString("値", fc.s文字関係.EncodeChar(text, True))
            .SetInt("履歴情報", 1)
            .SetInt("登録seq番号", seq + 1)
            .Update()
        End With
        Return True
    End Function

    Private Shared Function ToInt(s As String) As Integer
        Dim n As Integer
        Integer.TryParse(s, n)
        Return n
    End Function

    Private Sub ComboBox1_TextChanged(sender As Object, e As EventArgs) Handles ComboBox1.TextChanged
        OnTextChanged(e)
        RaiseEvent _MyTextChanged(Me, e)
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        RaiseEvent _MySelectedValueChanged(Me, e)
    End Sub
End Class
