''' <summary>
''' The built-in insurer list (number, name, reading) that the insurer screen looks a typed number up in and that
''' 県別に登録 registers from. No such list ships with the program, so it is empty: every lookup finds none.
''' </summary>
Public Module m保険者_初期データ
    Public Class c保険者_初期データ
        Public 保険者番号 As String = "", 保険者名称 As String = "", 保険者カナ As String = ""
    End Class

    Public ReadOnly 保険者リスト As New List(Of c保険者_初期データ)

    ''' <summary>The entry of this insurer number, or an empty one (保険者カナ "") when there is none.</summary>
    Public Function Find保険者_初期データ(ByVal i保険者番号 As String) As c保険者_初期データ
        Return If(保険者リスト.Find(Function(h) h.保険者番号 = i保険者番号), New c保険者_初期データ)
    End Function
End Module
