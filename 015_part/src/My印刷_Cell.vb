' Defines a borderless, transparent PictureBox that stands for one cell of a print layout, holding
' its kind (frame, line, circle or image), up to three strings, font, colours, alignment and print
' flags. Most appearance setters store the value and call Refresh so the control repaints at once;
' the no-print flag, redaction setting, copy count and fixed-text flag only store. The layout
' reset runs at InitLayout and on every resize. Image data is kept only when the cell type is
' already an image type, so callers must set the type first.
Option Strict On
Option Explicit On

Imports FCLib.en

''' <summary>カスタムPictureBox</summary>
Public Class My印刷_Cell
	Inherits System.Windows.Forms.PictureBox


#Region "イベント"

	Private Sub My印刷_Cell_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

	End Sub

	''' <summary>
	''' Reapplying the layout on each resize keeps the control borderless, transparent and
	''' fixed-size after any size change.
	''' </summary>
	Private Sub My印刷_Cell_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

		myInitLayout()
	End Sub

	Protected Overrides Sub InitLayout()
		MyBase.InitLayout()
		myInitLayout()
	End Sub
	''' <summary>
	''' Alpha 0 in FromArgb makes the back colour fully transparent; AutoSize is turned off so the
	''' control keeps its set size rather than fitting an image.
	''' </summary>
	Protected Friend Sub myInitLayout()
		Me.BorderStyle = Windows.Forms.BorderStyle.None
		Me.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
		Me.AutoSize = False
	End Sub

#End Region

#Region "PROPERTY 【データ】"


	''' <summary>印刷Cell タイプ定義</summary>
	Public Enum enum印刷Cell_タイプ
		枠あり_極細 = 0
		枠あり_細線 = 1
		枠あり_太線 = 2
		枠あり_斜線付き_極細 = 3
		枠あり_斜線付き_細線 = 4
		枠あり_斜線付き_太線 = 5
		枠なし = 10

		直線_たて_極細 = 100
		直線_たて_細線 = 101
		直線_たて_太線 = 102
		直線_よこ_極細 = 110
		直線_よこ_細線 = 111
		直線_よこ_太線 = 112
		円_太線 = 200

		イメージ_実寸 = 210
		イメージ_伸縮あり = 211

	End Enum
	''' <summary>
	''' New cells default to a framed cell with a thin line.
	''' </summary>
	Private m印刷Cell_タイプ As My印刷_Cell.enum印刷Cell_タイプ = enum印刷Cell_タイプ.枠あり_細線
	Public Property __印刷Cell_タイプ() As My印刷_Cell.enum印刷Cell_タイプ
		Get
			Return m印刷Cell_タイプ
		End Get
		Set(Value As My印刷_Cell.enum印刷Cell_タイプ)
			m印刷Cell_タイプ = Value
			Me.Refresh()
		End Set
	End Property

	Private mIs印刷しない As Boolean = False
	Public Property _Is印刷しない() As Boolean
		Get
			Return mIs印刷しない
		End Get
		Set(Value As Boolean)
			mIs印刷しない = Value
		End Set
	End Property


#End Region

#Region "PROPERTY 【データ】 プラスアルファ"

	''' <summary>
	''' The setter drops the value silently unless the cell type is イメージ_実寸 or イメージ_伸縮あり at that
	''' moment, so setting the type after the image loses it.
	''' </summary>
	Private mイメージ_データ As System.Drawing.Image
	Public Property _イメージ_データ() As System.Drawing.Image
		Get
			Return mイメージ_データ
		End Get
		Set(value As System.Drawing.Image)
			If Me.__印刷Cell_タイプ = enum印刷Cell_タイプ.イメージ_伸縮あり OrElse Me.__印刷Cell_タイプ = enum印刷Cell_タイプ.イメージ_実寸 Then
				mイメージ_データ = value
			End If
		End Set
	End Property


	''' <summary>
	''' The field is filled from Name when the instance is created, so a later rename does not
	''' change it.
	''' </summary>
	Private m文字列1 As String = Me.Name
	Public Property _文字列1() As String
		Get
			Return m文字列1
		End Get
		Set(Value As String)
			m文字列1 = Value
			Me.Refresh()
		End Set

	End Property

	Private m文字列2 As String = ""
	Public Property _文字列2() As String
		Get
			Return m文字列2
		End Get
		Set(Value As String)
			m文字列2 = Value
			Me.Refresh()
		End Set
	End Property

	Private m文字列3 As String = ""
	Public Property _文字列3() As String
		Get
			Return m文字列3
		End Get
		Set(Value As String)
			m文字列3 = Value
			Me.Refresh()
		End Set
	End Property

	Public Overrides Function ToString() As String

		' Bounds print as (Left,Top)-(Left+Width,Top+Height); for Left 10, Top 20, Width 30 and
		' Height 40 this gives "(10,20)-(40,60) (w30,h40)". The font size part uses the enum
		' member name, such as デフォルトis9, followed by ポ, not the number.
		Return "" & Me.Name & " Tag<" & CStr(Me.Tag) & ">【" & Me.__印刷Cell_タイプ.ToString() & "】" & _文字列1 & " " & "(" & Me.Left & "," & Me.Top & ")-(" & Me.Left + Me.Width & "," & Me.Top + Me.Height & ") " & "(w" & Me.Width & ",h" & Me.Height & ") " & CStr(IIf(_Is印刷しない, "●非印字●", _フォントサイズ.ToString & "ポ"))
	End Function
#End Region

#Region "PROPERTY 【データ】　セキュリティ考慮"
	Private mIs墨消し印刷 As FCLib.en.印刷_セキュリティ考慮 = FCLib.en.印刷_セキュリティ考慮.墨消し印刷しない
	Public Property _Is墨消し印刷() As FCLib.en.印刷_セキュリティ考慮
		Get
			Return mIs墨消し印刷
		End Get
		Set(Value As FCLib.en.印刷_セキュリティ考慮)
			mIs墨消し印刷 = Value
		End Set
	End Property
#End Region

#Region "PROPERTY 【表示】"

	Private m文字列のたて方向調整 As FCLib.en.印刷セル_テキスト印刷位置 = FCLib.en.印刷セル_テキスト印刷位置.中央寄せ
	Public Property _文字列の上下マージン調整() As FCLib.en.印刷セル_テキスト印刷位置
		Get
			Return m文字列のたて方向調整
		End Get
		Set(Value As FCLib.en.印刷セル_テキスト印刷位置)
			' Horizontal values are ignored here without error, and no repaint happens.
			If Value = FCLib.en.印刷セル_テキスト印刷位置.左寄せ OrElse Value = FCLib.en.印刷セル_テキスト印刷位置.右寄せ Then Exit Property
			m文字列のたて方向調整 = Value
			Me.Refresh()
		End Set
	End Property
	Private m文字列のよこ方向調整 As FCLib.en.印刷セル_テキスト印刷位置 = FCLib.en.印刷セル_テキスト印刷位置.左寄せ
	Public Property _文字列の左右マージン調整() As FCLib.en.印刷セル_テキスト印刷位置
		Get
			Return m文字列のよこ方向調整
		End Get
		Set(Value As FCLib.en.印刷セル_テキスト印刷位置)

			' Vertical values are ignored here without error, so only horizontal alignments reach
			' the field.
			If Value = FCLib.en.印刷セル_テキスト印刷位置.上寄せ OrElse Value = FCLib.en.印刷セル_テキスト印刷位置.下寄せ Then Exit Property
			m文字列のよこ方向調整 = Value
			Me.Refresh()
		End Set
	End Property


	Public ReadOnly Property _r左マージン調整() As Integer
		Get
			' Yields -4 only when text is right-aligned, otherwise 0.
			Return CType(IIf(Me._文字列の左右マージン調整 = FCLib.en.印刷セル_テキスト印刷位置.右寄せ, -4, 0), Integer)
		End Get
	End Property

	Public ReadOnly Property _r上マージン調整() As Integer
		Get
			' Yields 4 only when text is top-aligned, otherwise 0.
			Return CType(IIf(Me._文字列の上下マージン調整 = FCLib.en.印刷セル_テキスト印刷位置.上寄せ, 4, 0), Integer)
		End Get
	End Property
#End Region

#Region "PROPERTY 【表示】プラスアルファ"

	Private mフォント名 As String = "ＭＳ ゴシック"
	Public Property _フォント名() As String
		Get
			Return mフォント名
		End Get
		Set(Value As String)
			mフォント名 = Value
			Me.Refresh()
		End Set
	End Property

	Public Enum enumフォントサイズ
		最小 = 5
		極々小 = 6
		極小 = 7
		小 = 8
		デフォルトis9 = 9
		やや大 = 10
		大 = 11
		かなり大 = 12
		極大 = 14
		極々大 = 16
		最大 = 20

	End Enum

	Private mフォントサイズ As enumフォントサイズ = enumフォントサイズ.デフォルトis9
	Public Property _フォントサイズ() As enumフォントサイズ
		Get
			Return mフォントサイズ
		End Get
		Set(Value As enumフォントサイズ)
			mフォントサイズ = Value
			Me.Refresh()
		End Set
	End Property

	''' <summary>
	''' Members have no explicit values, so they number 0 to 7 in order; inserting one shifts every
	''' later value.
	''' </summary>
	Public Enum enumフォント飾り付き As Integer
		''' <summary>そのまま</summary>
		通常
		''' <summary>アンダーラインを付けるか？</summary>
		アンダーライン_細線_付き
		アンダーライン_太線_付き
		''' <summary>円で囲むか？[細線]</summary>
		円_細線_囲み
		''' <summary>太字 </summary>
		太字
		太字_アンダーライン_細線_付き
		太字_アンダーライン_太線_付き
		太字_円_細線_囲み
	End Enum
	Private mIsフォント飾り付き As enumフォント飾り付き = enumフォント飾り付き.通常
	Public Property _フォント飾り付き() As enumフォント飾り付き
		Get
			Return mIsフォント飾り付き
		End Get
		Set(Value As enumフォント飾り付き)
			mIsフォント飾り付き = Value
			Me.Refresh()
		End Set
	End Property

	Private m文字色 As System.Drawing.Color = System.Drawing.Color.Black
	Public Property _文字色() As System.Drawing.Color
		Get
			Return m文字色
		End Get
		Set(value As System.Drawing.Color)
			m文字色 = value
			Me.Refresh()
		End Set
	End Property
	Private m背景色 As System.Drawing.Color = System.Drawing.Color.White
	Public Property _背景色() As System.Drawing.Color
		Get
			Return m背景色
		End Get
		Set(value As System.Drawing.Color)
			m背景色 = value
			Me.Refresh()
		End Set
	End Property


	''' <summary>
	''' Defaults to 0 and accepts any integer without checks.
	''' </summary>
	Private m部数 As Integer = 0
	Public Property _部数() As Integer
		Get
			Return m部数
		End Get
		Set(Value As Integer)
			m部数 = Value
		End Set
	End Property

#End Region

#Region "PROPERTY 【操作】"
	Private mIs文字列変更不可 As Boolean
	Public Property _Is文字列_固定() As Boolean
		Get
			Return mIs文字列変更不可
		End Get
		Set(value As Boolean)
			mIs文字列変更不可 = value
		End Set
	End Property

#End Region

End Class
