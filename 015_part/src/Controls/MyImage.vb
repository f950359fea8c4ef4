Imports System.Data.SqlClient
Imports System.Drawing
Imports System.IO

''' <summary>A picture (a photo) shown in PictureBox1; _MyOrgImage is the picture, _初期表示Image is shown
''' while there is none. The picture is kept as hex text (_Screen2Data / _Data2Screen), in [T_バイナリ] by [キー]
''' (_LoadData). A picture can be opened from the menu or dropped on it; TextChanged tells of a change.</summary>
Partial Public Class MyImage
    Inherits UserControl

    Public WithEvents PictureBox1 As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
    Public Property _IsThumbnail As Boolean
    Public Property _Isサイズ変換 As Boolean
    Public Property _変換サイズWidth As Integer = 1024
    Public Property _変換サイズHeight As Integer = 768
    Public Property _Jpeg形式で保存 As Boolean
    Public Property Isドラッグアンドドロップ開始サポート As Boolean
    Private mOrg, m初期 As Image

    Public Sub New()
        Controls.Add(PictureBox1)
        PictureBox1.ContextMenuStrip = New ContextMenuStrip
        PictureBox1.ContextMenuStrip.Items.Add("画像を開く...", Nothing, AddressOf Open_Click)
        PictureBox1.ContextMenuStrip.Items.Add("画像をクリア", Nothing, Sub(s, e) _Clear())
    End Sub

    Public Property _MyOrgImage As Image
        Get
            Return mOrg
        End Get
        Set(value As Image)
            mOrg = value
            PictureBox1.Image = If(value, m初期)
            OnTextChanged(EventArgs.Empty)
        End Set
    End Property

    Public Property _初期表示Image As Image
        Get
            Return m初期
        End Get
        Set(value As Image)
            m初期 = value
            If mOrg Is Nothing Then PictureBox1.Image = value
        End Set
    End Property

    Public Property _Isコンテクスト非表示 As Boolean
        Get
            Return PictureBox1.ContextMenuStrip Is Nothing
        End Get
        Set(value As Boolean)
            If value Then PictureBox1.ContextMenuStrip = Nothing
        End Set
    End Property

    ''' <summary>The picture at its own size (scrolled to the centre) instead of fitted.</summary>
    Public Property _IsOrg拡大率 As Boolean
        Get
            Return PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage
        End Get
        Set(value As Boolean)
            PictureBox1.SizeMode = If(value, PictureBoxSizeMode.CenterImage, PictureBoxSizeMode.Zoom)
        End Set
    End Property

    Public ReadOnly Property _IsEmpty As Boolean
        Get
            Return mOrg Is Nothing
        End Get
    End Property

    Public Sub _Clear()
        _MyOrgImage = Nothing
    End Sub

    ''' <summary>The picture as hex text, two digits a byte (JPEG with _Jpeg形式で保存, else PNG); "" for none.</summary>
    Public Function _Screen2Data() As String
        If mOrg Is Nothing Then Return ""
        Using ms As New MemoryStream
            mOrg.Save(ms, If(_Jpeg形式で保存, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Png))
            Return BitConverter.ToString(ms.ToArray).Replace("-", "")
        End Using
    End Function

    Public Sub _Data2Screen(data As String)
        If data = "" Then _Clear() : Return
        Using ms As New MemoryStream(fc.ToByteArrayFrom16進数文字列(data)), img As Image = Image.FromStream(ms)
            _MyOrgImage = New Bitmap(img)
        End Using
    End Sub

    ''' <summary>Runs sql with @key (and @data) on the program's database: the first value read, or the rows changed.</summary>
    Private Shared Function Exec(sql As String, key As String, Optional data As String = Nothing) As Object
        Dim ds As String = "", db As String = ""
        fc.get_DsDb(ds, db)
        Using con As New SqlConnection(cAdo.makeConnectionString(ds, db)), cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@key", key)
            If data IsNot Nothing Then cmd.Parameters.AddWithValue("@data", data)
            con.Open()
            Return If(sql.StartsWith("Select"), cmd.ExecuteScalar(), cmd.ExecuteNonQuery())
        End Using
    End Function

    ''' <summary>The picture kept in [T_バイナリ] under the key (none when no row has it).</summary>
    Public Sub _LoadData(key As String)
        Dim v As Object = Exec("Select [データ] From [T_バイナリ] Where [キー] = @key And [レコード削除情報] Is Null", key)
        _Data2Screen(If(v Is Nothing OrElse IsDBNull(v), "", CStr(v)))
    End Sub

    ''' <summary>Keeps the picture in [T_バイナリ] under the key: the row is written over, or added.</summary>
    Public Sub _SaveData(adoObj As cAdo, key As String)
        If CInt(Exec("Update [T_バイナリ] Set [データ] = @data, [レコード削除情報] = Null Where [キー] = @key", key, _Screen2Data())) = 0 Then
            Exec("Insert Into [T_バイナリ] ([キー], [データ]) Values (@key, @data)", key, _Screen2Data())
        End If
    End Sub

    ''' <summary>Marks the picture kept under the key as deleted.</summary>
    Public Shared Sub _DeleteData(key As String)
        Exec("Update [T_バイナリ] Set [レコード削除情報] = @data Where [キー] = @key", key, Now.ToString("yyyy/MM/dd HH:mm:ss"))
    End Sub

    ''' <summary>The picture shrunk to fit w × h (with isKeepRatio its proportions kept); Nothing for none.</summary>
    Public Function createThumbnail(img As Image, w As Integer, h As Integer, isKeepRatio As Boolean) As Image
        If img Is Nothing Then Return Nothing
        If isKeepRatio Then
            Dim r As Double = Math.Min(w / img.Width, h / img.Height)
            w = Math.Max(1, CInt(img.Width * r)) : h = Math.Max(1, CInt(img.Height * r))
        End If
        Return New Bitmap(img, w, h)
    End Function

    ''' <summary>A picture taken in: shrunk to _変換サイズWidth × _変換サイズHeight when _Isサイズ変換 and larger.</summary>
    Private Sub SetImage(img As Image)
        If _Isサイズ変換 AndAlso (img.Width > _変換サイズWidth OrElse img.Height > _変換サイズHeight) Then img = createThumbnail(img, _変換サイズWidth, _変換サイズHeight, True)
        _MyOrgImage = New Bitmap(img)
    End Sub

    Private Sub Open_Click(sender As Object, e As EventArgs)
        Using d As New OpenFileDialog With {.Filter = "画像|*.jpg;*.jpeg;*.png;*.bmp;*.gif"}
            If d.ShowDialog = DialogResult.OK Then SetImage(Image.FromFile(d.FileName))
        End Using
    End Sub

    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        If Isドラッグアンドドロップ開始サポート AndAlso mOrg IsNot Nothing AndAlso e.Button = MouseButtons.Left Then DoDragDrop(mOrg, DragDropEffects.Copy)
    End Sub

    ''' <summary>Drops on the picture count as drops on the control.</summary>
    Public Overrides Property AllowDrop As Boolean
        Get
            Return MyBase.AllowDrop
        End Get
        Set(value As Boolean)
            MyBase.AllowDrop = value : PictureBox1.AllowDrop = value
        End Set
    End Property

    Private Sub PictureBox1_DragEnter(sender As Object, e As DragEventArgs) Handles PictureBox1.DragEnter
        OnDragEnter(e)
    End Sub

    Private Sub PictureBox1_DragDrop(sender As Object, e As DragEventArgs) Handles PictureBox1.DragDrop
        OnDragDrop(e)
    End Sub

    Protected Overrides Sub OnDragEnter(e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) OrElse e.Data.GetDataPresent(DataFormats.Bitmap) Then e.Effect = DragDropEffects.Copy
        MyBase.OnDragEnter(e)
    End Sub

    ''' <summary>A dropped picture or picture file is taken in before the DragDrop handlers run.</summary>
    Protected Overrides Sub OnDragDrop(e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.Bitmap) Then
            SetImage(CType(e.Data.GetData(DataFormats.Bitmap), Image))
        ElseIf e.Data.GetDataPresent(DataFormats.FileDrop) Then
            SetImage(Image.FromFile(CType(e.Data.GetData(DataFormats.FileDrop), String())(0)))
        End If
        MyBase.OnDragDrop(e)
    End Sub
End Class
