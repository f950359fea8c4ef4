''' <summary>
''' Holds one follow-up entry of an improvement report, copies it to and from FCLib.cAdo columns,
''' and orders entries for display. SaveData builds image keys from the report key, writes the row,
''' then passes each key and content pair to cデータ_バイナリ管理. CompareTo reads each entry's follow
''' setting from m改善報告, so the order depends on those settings being cached there.
''' </summary>
Public Class cデータ_改善報告_フォロー
    Implements IComparable

    Public 更新キー As String
    Public FK_改善報告Key As Integer
    Public FK_フォロー設定Key As Integer
    Public 記入者 As String
    Public 内容 As String
    Public 写真添付 As String
    ''' <summary>
    ''' Image content to save. LoadData never sets these, so after a load SaveData writes no image
    ''' columns unless the caller assigns them first.
    ''' </summary>
    Public 画像情報1 As String
    Public 画像情報2 As String
    Public 画像情報3 As String
    Public 画像情報4 As String
    Public 画像情報5 As String

    Public 画像キー1 As String
    Public 画像キー2 As String
    Public 画像キー3 As String
    Public 画像キー4 As String
    Public 画像キー5 As String
    Public 画像Image() As System.Drawing.Image

    Public レコード更新情報 As DateTime

    ''' <summary>
    ''' The sort number is compared as a number, then the update time. A side whose setting is not
    ''' found has no sort number and sorts before any found one.
    ''' </summary>
    Public Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
        If Not (TypeOf o Is cデータ_改善報告_フォロー) Then Throw New ArgumentException("o must be of type 'MyType'")

        Dim item As cデータ_改善報告_フォロー = CType(o, cデータ_改善報告_フォロー)

        Dim n As Integer? = Nothing
        Dim i As Integer? = Nothing

        ' Each side's setting is looked up twice, once to test and once to read. A missing setting
        ' leaves its sort number as Nothing.
        If m改善報告.Get改善報告_フォロー設定(FK_フォロー設定Key) IsNot Nothing Then
            n = m改善報告.Get改善報告_フォロー設定(FK_フォロー設定Key).ソート番号
        End If
        If m改善報告.Get改善報告_フォロー設定(item.FK_フォロー設定Key) IsNot Nothing Then
            i = m改善報告.Get改善報告_フォロー設定(item.FK_フォロー設定Key).ソート番号
        End If
        If n.HasValue <> i.HasValue Then
            Return If(n.HasValue, 1, -1)
        ElseIf Not n.HasValue Then
            ' Both settings are missing, so the entries count as equal and the update time is not
            ' consulted.
            Return 0
        ElseIf n.Value <> i.Value Then
            Return n.Value.CompareTo(i.Value)
        Else
            ' Same sort number: the earlier update time sorts first.
            Return レコード更新情報.CompareTo(item.レコード更新情報)
        End If
    End Function
    ''' <summary>
    ''' Column 画像情報N is read into 画像キーN, not into 画像情報N. SaveData writes neither 更新キー nor レコード更新情報
    ''' back.
    ''' </summary>
    Public Sub LoadData(ado As FCLib.cAdo)

        Me.更新キー = ado.GetString("更新キー")
        Me.FK_改善報告Key = ado.GetInt("FK_改善報告Key")
        Me.FK_フォロー設定Key = ado.GetInt("FK_フォロー設定Key")
        Me.記入者 = ado.GetString("記入者")
        Me.内容 = ado.GetString("内容")
        Me.写真添付 = ado.GetString("写真添付")
        Me.レコード更新情報 = ado.GetDate("レコード更新情報")
        Me.画像キー1 = ado.GetString("画像情報1")
        Me.画像キー2 = ado.GetString("画像情報2")
        Me.画像キー3 = ado.GetString("画像情報3")
        Me.画像キー4 = ado.GetString("画像情報4")
        Me.画像キー5 = ado.GetString("画像情報5")
    End Sub
    Public Shared Function ByteArrayToImage(ByVal b() As Byte) As System.Drawing.Image
        Dim imageConverter As New System.Drawing.ImageConverter
        Dim image As System.Drawing.Image = CType(imageConverter.ConvertFrom(b), System.Drawing.Image)
        Return image
    End Function
    Public Sub SaveData(ado As FCLib.cAdo)
        ado.SetInt("FK_改善報告Key", Me.FK_改善報告Key)
        ado.SetInt("FK_フォロー設定Key", Me.FK_フォロー設定Key)
        ado.SetString("記入者", Me.記入者)
        ado.SetString("内容", Me.内容)
        ado.SetString("写真添付", Me.写真添付)

        Dim mバイナリ As New cデータ_バイナリ管理

        ' A slot's column is written only when it has content. The key is the report key plus the
        ' slot: report key 12, slot 3 gives リスク改善管理_フォロー_12_3, whatever follow setting the entry
        ' has.
        If Me.画像情報1 <> "" Then
            Me.画像キー1 = "リスク改善管理_フォロー_" & Me.FK_改善報告Key & "_1"
            ado.SetString("画像情報1", Me.画像キー1)
        End If
        If Me.画像情報2 <> "" Then
            Me.画像キー2 = "リスク改善管理_フォロー_" & Me.FK_改善報告Key & "_2"
            ado.SetString("画像情報2", Me.画像キー2)
        End If
        If Me.画像情報3 <> "" Then
            Me.画像キー3 = "リスク改善管理_フォロー_" & Me.FK_改善報告Key & "_3"
            ado.SetString("画像情報3", Me.画像キー3)
        End If
        If Me.画像情報4 <> "" Then
            Me.画像キー4 = "リスク改善管理_フォロー_" & Me.FK_改善報告Key & "_4"
            ado.SetString("画像情報4", Me.画像キー4)
        End If
        If Me.画像情報5 <> "" Then
            Me.画像キー5 = "リスク改善管理_フォロー_" & Me.FK_改善報告Key & "_5"
            ado.SetString("画像情報5", Me.画像キー5)
        End If

        ' The row is committed before the binaries. All five Saveバイナリ calls run even for slots
        ' skipped above, using whatever those fields hold.
        ado.Update()

        mバイナリ.Saveバイナリ(画像キー1, 画像情報1)
        mバイナリ.Saveバイナリ(画像キー2, 画像情報2)
        mバイナリ.Saveバイナリ(画像キー3, 画像情報3)
        mバイナリ.Saveバイナリ(画像キー4, 画像情報4)
        mバイナリ.Saveバイナリ(画像キー5, 画像情報5)

    End Sub
    Public Shared Function ImageToByteArray(ByVal img As System.Drawing.Image) As Byte()
        Dim imageConverter As New System.Drawing.ImageConverter
        Dim b() As Byte = CType(imageConverter.ConvertTo(img, GetType(Byte())), Byte())
        Return b
    End Function

    ''' <summary>
    ''' Renders bytes as lowercase hex, two characters per byte. Bytes 10 and 255 give 0aff, and an
    ''' empty array gives an empty string.
    ''' </summary>
    Private Function ConvertByte2String(byteData As Byte()) As String
        Dim result As String = ""
        Dim sb As New System.Text.StringBuilder

        For i As Integer = 0 To byteData.Length - 1
            Dim hex As String = Convert.ToString(byteData(i), 16)
            ' 桁数保管ルーチン
            If 1 = Len(hex) Then
                sb.Append("0")
            End If
            sb.Append(hex)
            ' 対策：サイズが大きいので、途中で結合する
            If 4096 = sb.Length Then
                result = result & sb.ToString
                sb = New System.Text.StringBuilder
            End If
        Next
        ' 最終的に結合する
        If sb.Length > 0 Then
            result = result & sb.ToString
        End If

        Return result
    End Function
End Class
