' Carries one row of a list-style combo. The display texts, optional colors and positions, and the
' internal key go to cComboData, while this subclass adds a checkbox state, a button caption and
' two text-box values. There are two constructor families. The first takes a leading Boolean plus
' two text-box strings and fills IsChecked, Text1Value and Text2Value, leaving CaptionButton as
' Nothing. The region family takes a checkbox value and a button caption and leaves both text-box
' values as Nothing. Every constructor hands its display arguments unchanged to the matching base
' constructor before setting its own fields, and ToString and 内部キー defer to the base.
Imports FCLib

Public Class c一覧ComboData
    Inherits cComboData

    ''' <summary>
    ''' Set by every constructor; after construction it is a plain public field that callers may
    ''' change freely.
    ''' </summary>
    Public IsChecked As Boolean     'チェックボックス
    ''' <summary>
    ''' Filled only by the constructors in the checkbox region below; the text-box constructors
    ''' leave it Nothing.
    ''' </summary>
    Public CaptionButton As String   'ボタンキャプション
    ''' <summary>
    ''' Filled only by the text-box constructors; the checkbox-region constructors leave it Nothing,
    ''' so readers should allow for that.
    ''' </summary>
    Public Text1Value As String    'テキストボックス
    ''' <summary>
    ''' Follows the same rule as Text1Value: it is stored as given, with no trimming or checking.
    ''' </summary>
    Public Text2Value As String    'テキストボックス

    '表示色指定なし
    Public Sub New(isテキストボックスあり As Boolean, チェックボックス値 As Boolean, テキストボックス1値 As String, テキストボックス2値 As String, p表示テキスト1 As String, p内部キー As String)
        ' Single text, no color: the text and key go to cComboData first, so the base part is
        ' complete before the subclass fields are assigned below.
        MyBase.New(p表示テキスト1, p内部キー)
        ' The checkbox and text-box values are stored exactly as passed, including Nothing.
        Me.IsChecked = チェックボックス値
        Me.Text1Value = テキストボックス1値
        Me.Text2Value = テキストボックス2値
    End Sub

    '表示色指定なし(表示テキストが2個)
    Public Sub New(isテキストボックスあり As Boolean, チェックボックス値 As Boolean, テキストボックス1値 As String, テキストボックス2値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示位置2 As Integer, p内部キー As String)
        ' Two texts: the second text's position is passed through untouched, and the first text
        ' has no position argument, so its placement is whatever cComboData applies.
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.Text1Value = テキストボックス1値
        Me.Text2Value = テキストボックス2値

    End Sub

    '表示色指定なし(表示テキストが3個)
    Public Sub New(isテキストボックスあり As Boolean, チェックボックス値 As Boolean, テキストボックス1値 As String, テキストボックス2値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示位置2 As Integer, p表示テキスト3 As String, p表示位置3 As Integer, p内部キー As String)
        ' Three texts, each after the first paired with its position in the order the base
        ' constructor expects: text, then position.
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.Text1Value = テキストボックス1値
        Me.Text2Value = テキストボックス2値


    End Sub

    '表示色指定なし(表示テキストが4個)
    Public Sub New(isテキストボックスあり As Boolean, チェックボックス値 As Boolean, テキストボックス1値 As String, テキストボックス2値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示位置2 As Integer, p表示テキスト3 As String, p表示位置3 As Integer, p表示テキスト4 As String, p表示位置4 As Integer, p内部キー As String)
        ' Four texts; with twelve parameters this overload differs in count from its neighbours,
        ' so the number of text/position pairs supplied selects it.
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.Text1Value = テキストボックス1値
        Me.Text2Value = テキストボックス2値
    End Sub

    '表示色指定なし(表示テキストが5個)
    Public Sub New(isテキストボックスあり As Boolean, チェックボックス値 As Boolean, テキストボックス1値 As String, テキストボックス2値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示位置2 As Integer, p表示テキスト3 As String, p表示位置3 As Integer, p表示テキスト4 As String, p表示位置4 As Integer, ByVal p表示テキスト5 As String, p表示位置5 As Integer, p内部キー As String)
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p表示テキスト5, p表示位置5, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.Text1Value = テキストボックス1値
        Me.Text2Value = テキストボックス2値
    End Sub

    '表示色指定なし(表示テキストが6個)
    Public Sub New(isテキストボックスあり As Boolean, チェックボックス値 As Boolean, テキストボックス1値 As String, テキストボックス2値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示位置2 As Integer, p表示テキスト3 As String, p表示位置3 As Integer, p表示テキスト4 As String, p表示位置4 As Integer, ByVal p表示テキスト5 As String, p表示位置5 As Integer, ByVal p表示テキスト6 As String, p表示位置6 As Integer, p内部キー As String)
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p表示テキスト5, p表示位置5, p表示テキスト6, p表示位置6, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.Text1Value = テキストボックス1値
        Me.Text2Value = テキストボックス2値
    End Sub

    '表示色指定なし(表示テキストが7個)
    Public Sub New(isテキストボックスあり As Boolean, チェックボックス値 As Boolean, テキストボックス1値 As String, テキストボックス2値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示位置2 As Integer, p表示テキスト3 As String, p表示位置3 As Integer, p表示テキスト4 As String, p表示位置4 As Integer, ByVal p表示テキスト5 As String, p表示位置5 As Integer, ByVal p表示テキスト6 As String, p表示位置6 As Integer, ByVal p表示テキスト7 As String, p表示位置7 As Integer, p内部キー As String)
        ' Seven texts, the largest uncolored overload in this family; no eight-text form exists
        ' here.
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p表示テキスト5, p表示位置5, p表示テキスト6, p表示位置6, p表示テキスト7, p表示位置7, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.Text1Value = テキストボックス1値
        Me.Text2Value = テキストボックス2値
    End Sub

    '表示色指定あり(表示テキストが1個)
    Public Sub New(isテキストボックスあり As Boolean, チェックボックス値 As Boolean, テキストボックス1値 As String, テキストボックス2値 As String, p表示テキスト1 As String, p表示色1 As System.Drawing.Color, p表示位置1 As Integer, p内部キー As String)
        ' Colored, one text: this is told apart from the two-text uncolored overload by the sixth
        ' argument's type, e.g. passing Color.Red there selects this one while a String selects
        ' the other.
        MyBase.New(p表示テキスト1, p表示色1, p表示位置1, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.Text1Value = テキストボックス1値
        Me.Text2Value = テキストボックス2値
    End Sub

    '表示色指定あり(表示テキストが2個)
    Public Sub New(isテキストボックスあり As Boolean, チェックボックス値 As Boolean, テキストボックス1値 As String, テキストボックス2値 As String, p表示テキスト1 As String, p表示色1 As System.Drawing.Color, p表示位置1 As Integer, p表示テキスト2 As String, p表示色2 As System.Drawing.Color, p表示位置2 As Integer, p内部キー As String)
        ' Colored, two texts: each text carries its own color and position, forwarded as text,
        ' color, position triples.
        MyBase.New(p表示テキスト1, p表示色1, p表示位置1, p表示テキスト2, p表示色2, p表示位置2, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.Text1Value = テキストボックス1値
        Me.Text2Value = テキストボックス2値
    End Sub

    '表示色指定あり(表示テキストが3個)
    Public Sub New(isテキストボックスあり As Boolean, チェックボックス値 As Boolean, テキストボックス1値 As String, テキストボックス2値 As String, p表示テキスト1 As String, p表示色1 As System.Drawing.Color, p表示位置1 As Integer, p表示テキスト2 As String, p表示色2 As System.Drawing.Color, p表示位置2 As Integer, p表示テキスト3 As String, p表示色3 As System.Drawing.Color, p表示位置3 As Integer, p内部キー As String)
        MyBase.New(p表示テキスト1, p表示色1, p表示位置1, p表示テキスト2, p表示色2, p表示位置2, p表示テキスト3, p表示色3, p表示位置3, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.Text1Value = テキストボックス1値
        Me.Text2Value = テキストボックス2値
    End Sub

    ' 色が2個目からの場合
    Public Sub New(isテキストボックスあり As Boolean, チェックボックス値 As Boolean, テキストボックス1値 As String, テキストボックス2値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示色2 As System.Drawing.Color, p表示位置2 As Integer, p表示テキスト3 As String, p表示位置3 As Integer, p表示テキスト4 As String, p表示位置4 As Integer, p内部キー As String)
        ' Only the second text gets a color; text 1 goes to the base without color or position,
        ' and texts 3 and 4 carry positions only.
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示色2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.Text1Value = テキストボックス1値
        Me.Text2Value = テキストボックス2値
    End Sub

    ' 色が2個目からの場合
    Public Sub New(isテキストボックスあり As Boolean, チェックボックス値 As Boolean, テキストボックス1値 As String, テキストボックス2値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示色2 As System.Drawing.Color, p表示位置2 As Integer, p表示テキスト3 As String, p表示位置3 As Integer, p表示テキスト4 As String, p表示位置4 As Integer, p表示テキスト5 As String, p表示位置5 As Integer, p内部キー As String)
        ' As the previous overload with a fifth text and position appended, still coloring only
        ' the second text.
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示色2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p表示テキスト5, p表示位置5, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.Text1Value = テキストボックス1値
        Me.Text2Value = テキストボックス2値
    End Sub

    ''' <summary>
    ''' Returns the base text unchanged, so the displayed string never includes IsChecked, the
    ''' caption or the text-box values.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return MyBase.ToString()
    End Function

#Region "チェックボックスのもの（ボタンキャプションは追加）"

    '表示色指定なし(表示テキストが1個)
    Public Sub New(チェックボックス値 As Boolean, ボタンキャプション値 As String, p表示テキスト1 As String, p内部キー As String)
        ' These overloads mirror the ones above but store a button caption instead of text-box
        ' values; the compiler tells them apart from the first family because the second argument
        ' is a String rather than a Boolean.
        MyBase.New(p表示テキスト1, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.CaptionButton = ボタンキャプション値
    End Sub

    '表示色指定なし(表示テキストが2個)
    Public Sub New(チェックボックス値 As Boolean, ボタンキャプション値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示位置2 As Integer, p内部キー As String)
        ' Two texts with checkbox and caption; this differs from the colored one-text overload
        ' below only in that the fourth argument is a String instead of a Color.
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.CaptionButton = ボタンキャプション値
    End Sub

    '表示色指定なし(表示テキストが3個)
    Public Sub New(チェックボックス値 As Boolean, ボタンキャプション値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示位置2 As Integer, p表示テキスト3 As String, p表示位置3 As Integer, p内部キー As String)
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.CaptionButton = ボタンキャプション値
    End Sub

    '表示色指定なし(表示テキストが4個)
    Public Sub New(チェックボックス値 As Boolean, ボタンキャプション値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示位置2 As Integer, p表示テキスト3 As String, p表示位置3 As Integer, p表示テキスト4 As String, p表示位置4 As Integer, p内部キー As String)
        ' Four texts in ten arguments, one fewer than the colored-from-second four-text overload,
        ' which inserts a Color after the second text.
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.CaptionButton = ボタンキャプション値
    End Sub

    '表示色指定なし(表示テキストが5個)
    Public Sub New(チェックボックス値 As Boolean, ボタンキャプション値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示位置2 As Integer, p表示テキスト3 As String, p表示位置3 As Integer, p表示テキスト4 As String, p表示位置4 As Integer, ByVal p表示テキスト5 As String, p表示位置5 As Integer, p内部キー As String)
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p表示テキスト5, p表示位置5, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.CaptionButton = ボタンキャプション値
    End Sub

    '表示色指定なし(表示テキストが6個)
    Public Sub New(チェックボックス値 As Boolean, ボタンキャプション値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示位置2 As Integer, p表示テキスト3 As String, p表示位置3 As Integer, p表示テキスト4 As String, p表示位置4 As Integer, ByVal p表示テキスト5 As String, p表示位置5 As Integer, ByVal p表示テキスト6 As String, p表示位置6 As Integer, p内部キー As String)
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p表示テキスト5, p表示位置5, p表示テキスト6, p表示位置6, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.CaptionButton = ボタンキャプション値
    End Sub

    '表示色指定なし(表示テキストが7個)
    Public Sub New(チェックボックス値 As Boolean, ボタンキャプション値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示位置2 As Integer, p表示テキスト3 As String, p表示位置3 As Integer, p表示テキスト4 As String, p表示位置4 As Integer, ByVal p表示テキスト5 As String, p表示位置5 As Integer, ByVal p表示テキスト6 As String, p表示位置6 As Integer, ByVal p表示テキスト7 As String, p表示位置7 As Integer, p内部キー As String)
        ' Seven texts; the caption is assigned after the base constructor returns, as in every
        ' constructor here.
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p表示テキスト5, p表示位置5, p表示テキスト6, p表示位置6, p表示テキスト7, p表示位置7, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.CaptionButton = ボタンキャプション値
    End Sub

    '表示色指定あり(表示テキストが1個)
    Public Sub New(チェックボックス値 As Boolean, ボタンキャプション値 As String, p表示テキスト1 As String, p表示色1 As System.Drawing.Color, p表示位置1 As Integer, p内部キー As String)
        ' Colored single text with caption; the color and position go to the base together with
        ' the text.
        MyBase.New(p表示テキスト1, p表示色1, p表示位置1, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.CaptionButton = ボタンキャプション値
    End Sub

    '表示色指定あり(表示テキストが2個)
    Public Sub New(チェックボックス値 As Boolean, ボタンキャプション値 As String, p表示テキスト1 As String, p表示色1 As System.Drawing.Color, p表示位置1 As Integer, p表示テキスト2 As String, p表示色2 As System.Drawing.Color, p表示位置2 As Integer, p内部キー As String)
        MyBase.New(p表示テキスト1, p表示色1, p表示位置1, p表示テキスト2, p表示色2, p表示位置2, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.CaptionButton = ボタンキャプション値
    End Sub

    '表示色指定あり(表示テキストが3個)
    Public Sub New(チェックボックス値 As Boolean, ボタンキャプション値 As String, p表示テキスト1 As String, p表示色1 As System.Drawing.Color, p表示位置1 As Integer, p表示テキスト2 As String, p表示色2 As System.Drawing.Color, p表示位置2 As Integer, p表示テキスト3 As String, p表示色3 As System.Drawing.Color, p表示位置3 As Integer, p内部キー As String)
        MyBase.New(p表示テキスト1, p表示色1, p表示位置1, p表示テキスト2, p表示色2, p表示位置2, p表示テキスト3, p表示色3, p表示位置3, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.CaptionButton = ボタンキャプション値
    End Sub

    '表示色指定あり(表示テキストが4個) ⇒ 色が2個目からの場合
    Public Sub New(チェックボックス値 As Boolean, ボタンキャプション値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示色2 As System.Drawing.Color, p表示位置2 As Integer, p表示テキスト3 As String, p表示位置3 As Integer, p表示テキスト4 As String, p表示位置4 As Integer, p内部キー As String)
        ' Color applies to the second text only; texts 3 and 4 are forwarded with positions but no
        ' color.
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示色2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.CaptionButton = ボタンキャプション値
    End Sub

    '表示色指定あり(表示テキストが5個) ⇒ 色が2個目からの場合
    Public Sub New(チェックボックス値 As Boolean, ボタンキャプション値 As String, p表示テキスト1 As String, p表示テキスト2 As String, p表示色2 As System.Drawing.Color, p表示位置2 As Integer, p表示テキスト3 As String, p表示位置3 As Integer, p表示テキスト4 As String, p表示位置4 As Integer, p表示テキスト5 As String, p表示位置5 As Integer, p内部キー As String)
        ' Same as the previous overload with a fifth text and position added.
        MyBase.New(p表示テキスト1, p表示テキスト2, p表示色2, p表示位置2, p表示テキスト3, p表示位置3, p表示テキスト4, p表示位置4, p表示テキスト5, p表示位置5, p内部キー)
        Me.IsChecked = チェックボックス値
        Me.CaptionButton = ボタンキャプション値
    End Sub

#End Region

    ''' <summary>
    ''' Shadows the base member by name. Code typed as cComboData binds to the base member and code
    ''' typed as this class binds here, but both reach the same stored key because get and set
    ''' forward to MyBase.
    ''' </summary>
    Public Shadows Property 内部キー As String
        Get
            Return MyBase.内部キー
        End Get
        Set(value As String)
            MyBase.内部キー = value
        End Set
    End Property
End Class
