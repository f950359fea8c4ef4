' Holds the event data for a conversion: a result string, a flag for splitting per single
' character, and a length. All three are set once in the constructor and exposed read-only.
Namespace IMEComp
Public Class ConvertedEventArgs
  Inherits System.EventArgs

  ' 転換後の文字列
  Private yomi As String
  ' 単一文字ごとに分割するか指定する
  Private bSingle As Boolean

  ''' <summary>
  ''' Stored exactly as passed to the constructor and not computed from the string, so it can differ
  ''' from the string's length.
  ''' </summary>
  Private yomiLength As Int32 = 0

  '------------------------------------------------------------------

  ' コンストラクタ
  Public Sub New(ByVal f As String, ByVal singleFlag As Boolean, ByVal friLen As Int32)
    MyBase.New()
    yomi = f
    bSingle = singleFlag
    yomiLength = friLen
  End Sub

  ' プロパティ
  ' 転換後の文字列
  Public ReadOnly Property FuriganaString() As String
    Get
      Return yomi
    End Get
  End Property

  Public ReadOnly Property YomiLen() As Int32
    Get
      Return yomiLength
    End Get
  End Property

  ' 単一文字で分割するか指定するプロパティ
  Public ReadOnly Property IsSingleChar() As Boolean
    Get
      Return bSingle
    End Get
  End Property

End Class
End Namespace
