' Holds the plain definitions behind the tab strip. Each cタブボタン_定義 is one top-level tab button
' with its colours, its blank sheet images and an array of cタブシート_定義 for its sheets. A cサイドボタン_定義
' records a side button's caption, tooltip and a Major/Minor/Page triple, plus separate triples
' for 提供モード_ and 居住モード_. All members are public fields filled by the constructors, and any field
' not passed in keeps its default.
Imports FCLib

Public Enum タブシート_一覧タブ有効無効
    無し
    有り
End Enum

Public Class cサイドボタン_定義
    Public 設定ダイアログTag_文字列 As String
    Public キャプション_文字列 As String
    Public ツールチップ_文字列 As String
    Public 線色_透明度 As Integer

    Public Major As en.タブボタン_番号
    Public Minor As en.タブシート_番号
    Public Page As Integer

    Public 提供モード_Major As en.タブボタン_番号
    Public 提供モード_Minor As en.タブシート_番号
    Public 提供モード_Page As Integer
    Public 居住モード_Major As en.タブボタン_番号
    Public 居住モード_Minor As en.タブシート_番号
    Public 居住モード_Page As Integer
    ''' <summary>
    ''' Only the first five arguments are required; the alpha defaults to opaque 255, and both mode
    ''' triples default to TOP画面, TOP and page 0.
    ''' </summary>
    Public Sub New(設定ダイアログTag_文字列 As String, キャプション_文字列 As String, ツールチップ_文字列 As String _
                   , major As en.タブボタン_番号, minor As en.タブシート_番号, Optional page As Integer = 0, Optional 線色_透明度 As Integer = 255 _
                   , Optional 提供モード_Major As en.タブボタン_番号 = en.タブボタン_番号.TOP画面, Optional 提供モード_Minor As en.タブシート_番号 = en.タブシート_番号.TOP, Optional 提供モード_Page As Integer = 0 _
                   , Optional 居住モード_Major As en.タブボタン_番号 = en.タブボタン_番号.TOP画面, Optional 居住モード_Minor As en.タブシート_番号 = en.タブシート_番号.TOP, Optional 居住モード_Page As Integer = 0)
        Me.設定ダイアログTag_文字列 = 設定ダイアログTag_文字列
        Me.キャプション_文字列 = キャプション_文字列
        Me.ツールチップ_文字列 = ツールチップ_文字列
        Me.線色_透明度 = 線色_透明度

        Me.Major = major
        Me.Minor = minor
        Me.Page = page

        Me.提供モード_Major = 提供モード_Major
        Me.提供モード_Minor = 提供モード_Minor
        Me.提供モード_Page = 提供モード_Page
        Me.居住モード_Major = 居住モード_Major
        Me.居住モード_Minor = 居住モード_Minor
        Me.居住モード_Page = 居住モード_Page
    End Sub
End Class

Public Class cタブシート_定義
    Public MinorNo As en.タブシート_番号
    Public PageNo As Integer
    Public Text As String

    ''' <summary>
    ''' The constructor leaves タブシート as Nothing and both Isタブ flags as False until something assigns
    ''' them.
    ''' </summary>
    Public タブシート As MyPictureボタン

    Public Is一覧タブ As Boolean
    Public Isタブ表示 As Boolean
    Public Isタブ有効 As Boolean

    Public Sub New(minorNo As en.タブシート_番号, text As String, Optional is一覧タブ As Boolean = False, Optional PageNo As Integer = 0)
        Me.MinorNo = minorNo
        Me.PageNo = PageNo
        Me.Text = text
        Me.Is一覧タブ = is一覧タブ
    End Sub
End Class

Public Class cタブボタン_定義
    Public MajorNo As en.タブボタン_番号

    Public 背景_枠色 As Color
    Public 背景_Image As Image

    Public Is有効 As Boolean
    Public Is表示 As Boolean

    Public タブボタン As MyPictureタブボタン

    Public キャプション As String
    Public キャプション_通常色 As Color
    Public キャプション_フォーカス色 As Color
    Public キャプション_クリック色 As Color
    Public キャプション_選択色 As Color
    Public キャプション_無効色 As Color

    Public アンダーライン色 As Color
    Public アンダーライン透明度 As Integer

    Public タブシート_ブランク_Image_通常 As Image
    Public タブシート_ブランク_Image_フォーカス As Image
    Public タブシート_ブランク_Image_クリック As Image

    Public タブシート_定義() As cタブシート_定義

    Public Sub New(MajorNo As en.タブボタン_番号, 背景_Image As Image, キャプション As String, タブシート_ブランク_Image_通常 As Image, タブシート_ブランク_Image_フォーカス As Image, タブシート_ブランク_Image_クリック As Image, タブシート_定義() As cタブシート_定義, Optional isボタン_有効 As Boolean = True, Optional isボタン_表示 As Boolean = True, Optional アンダーライン透明度 As Integer = 180)
        Me.MajorNo = MajorNo
        Me.背景_Image = 背景_Image
        Me.キャプション = キャプション
        Me.キャプション_通常色 = Color.Black
        Me.キャプション_フォーカス色 = Color.Black
        Me.キャプション_クリック色 = Color.White
        Me.キャプション_選択色 = Color.White
        Me.キャプション_無効色 = Color.Gray

        ' The underline colour is whatever Run.Get背景色と枠色 returns for this MajorNo; 背景_枠色 itself is
        ' not set here.
        Me.アンダーライン色 = Run.Get背景色と枠色(MajorNo)
        Me.アンダーライン透明度 = アンダーライン透明度
        ' The "請求管理" caption overrides any alpha passed in with 80, so the default of 180 becomes
        ' 80.
        If キャプション = "請求管理" Then Me.アンダーライン透明度 = 80
        Me.タブシート_ブランク_Image_通常 = タブシート_ブランク_Image_通常
        Me.タブシート_ブランク_Image_フォーカス = タブシート_ブランク_Image_フォーカス
        Me.タブシート_ブランク_Image_クリック = タブシート_ブランク_Image_クリック
        ' Images and the sheet array are stored as given, so later changes to that array show
        ' through here.
        Me.タブシート_定義 = タブシート_定義
        Me.Is有効 = isボタン_有効
        Me.Is表示 = isボタン_表示
    End Sub
End Class
