Option Strict Off
Imports FCLib

Partial Public Class c利用者_プロパティ
    Partial Public Class c利用者_一日単位の情報
        ''' <summary>The day's meal sheet: breakfast's, else lunch's, else dinner's.</summary>
        Public ReadOnly Property 現在の食事箋 As cデータ_食事管理情報
            Get
                Return If(_食事_朝, If(_食事_昼, _食事_夕))
            End Get
        End Property

        ''' <summary>
        ''' "療養食加算" when the meal sheet's 約束食事箋 has 療養食算定有無 = 2, else "".
        ''' The intake record is not consulted (no rule for it is in the code).
        ''' </summary>
        Public Function f_Get食事関連_療養食加算(ByVal i食事箋 As cデータ_食事管理情報, ByVal i食事摂取 As cデータ_食事摂取) As String
            Dim x約束 As cデータ_約束食事箋 = Nothing
            If i食事箋 Is Nothing OrElse mDic約束食事箋マスター Is Nothing OrElse Not mDic約束食事箋マスター.TryGetValue(i食事箋.約束食事箋番号, x約束) Then Return ""
            Return If(2 = fc.ToInt(x約束.療養食算定有無, False), "療養食加算", "")
        End Function

        ''' <summary>Breakfast, lunch and dinner with a therapeutic meal sheet and a recorded intake.</summary>
        Public Function f_Get食事関連_療養食加算回数() As Integer
            Dim n As Integer = 0
            If _記録_食事摂取_朝 IsNot Nothing AndAlso "" <> f_Get食事関連_療養食加算(_食事_朝, _記録_食事摂取_朝) Then n += 1
            If _記録_食事摂取_昼 IsNot Nothing AndAlso "" <> f_Get食事関連_療養食加算(_食事_昼, _記録_食事摂取_昼) Then n += 1
            If _記録_食事摂取_夕 IsNot Nothing AndAlso "" <> f_Get食事関連_療養食加算(_食事_夕, _記録_食事摂取_夕) Then n += 1
            Return n
        End Function
    End Class
End Class
