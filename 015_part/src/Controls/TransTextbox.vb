Imports System.Drawing

''' <summary>A multi-line text box on a transparent panel that grows with its text:
''' its height is fontHeight × (the larger of 行数 (rows shown) and 入力行数 (rows the text takes), plus one), as the
''' designers size it (one row 24, three rows 48, five rows 72 at a font height of 12);
''' in a group (グループ最大行数 set by the parent) the parent sizes it through ChangeHeight to グループ最大行数
''' rows (事業所日報's 特記事項: six rows, 72).</summary>
Partial Public Class TransTextbox
    Inherits UserControl

    Public WithEvents TextBox1 As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .BorderStyle = BorderStyle.None}
    Public Property _hasMaxHeight As Boolean
    Public ReadOnly ToolTip1 As ToolTip = Tip
    Public Property グループ最大行数 As Integer
    Public Property 入力行数 As Integer = 1
    Private m行数 As Integer = 1

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        BackColor = Color.Transparent
        Controls.Add(TextBox1)
    End Sub

    Public ReadOnly Property fontHeight As Integer
        Get
            Return TextBox1.Font.Height
        End Get
    End Property

    Public Property 行数 As Integer
        Get
            Return m行数
        End Get
        Set(value As Integer)
            m行数 = value : ChangeHeight()
        End Set
    End Property

    <ComponentModel.Browsable(True)>
    Public Overrides Property Text As String
        Get
            Return TextBox1.Text
        End Get
        Set(value As String)
            TextBox1.Text = value
        End Set
    End Property

    Public Property _MyText As String
        Get
            Return TextBox1.Text
        End Get
        Set(value As String)
            TextBox1.Text = value
        End Set
    End Property

    Public Property _ReadOnly As Boolean
        Get
            Return TextBox1.ReadOnly
        End Get
        Set(value As Boolean)
            TextBox1.ReadOnly = value
        End Set
    End Property

    Public Property _BackColor As Color
        Get
            Return TextBox1.BackColor
        End Get
        Set(value As Color)
            TextBox1.BackColor = value
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return TextBox1.MaxLength
        End Get
        Set(value As Integer)
            TextBox1.MaxLength = value
        End Set
    End Property

    ''' <summary>Alone: the larger of 行数 and 入力行数, and a spare line; in a group: グループ最大行数 rows
    ''' (with _hasMaxHeight: its own rows, no more than グループ最大行数), no spare line: the parent's row
    ''' is fontHeight × its rows (計画書(2)'s period boxes have the three lines below the goals).</summary>
    Public Sub ChangeHeight()
        Dim rows As Integer = Math.Max(m行数, 入力行数)
        If グループ最大行数 > 0 Then rows = If(_hasMaxHeight, Math.Min(rows, グループ最大行数), グループ最大行数)
        Height = fontHeight * (Math.Max(rows, 1) + If(グループ最大行数 > 0, 0, 1)) + (Height - ClientSize.Height)
    End Sub

    ''' <summary>Rows the text takes at the box's width, wrapped lines counted.</summary>
    Private Function Count入力行数() As Integer
        Dim sz As Size = TextRenderer.MeasureText(TextBox1.Text & "_", TextBox1.Font, New Size(Math.Max(TextBox1.ClientSize.Width, 1), 0), TextFormatFlags.WordBreak Or TextFormatFlags.TextBoxControl)
        Return Math.Max(1, CInt(Math.Ceiling(sz.Height / fontHeight)))
    End Function

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Dim n As Integer = Count入力行数()
        If n <> 入力行数 Then 入力行数 = n : If グループ最大行数 = 0 Then ChangeHeight()
        OnTextChanged(e)
    End Sub
End Class
