''' <summary>The look of the plan (計画書) page buttons, for button rows that are not page strips themselves.</summary>
Public Module m計画書系ボタン
    ''' <summary>Gives btn the look MyAbstractPageChangeButton gives its page buttons.</summary>
    Public Sub 計画書系ボタンInit(ByVal btn As MyButton)
        Using strip As New c計画書系ボタン
            strip.SetButtonProperty(btn)
        End Using
    End Sub

    Private Class c計画書系ボタン
        Inherits MyAbstractPageChangeButton
        Public Shadows Sub SetButtonProperty(ByVal btn As MyButton)
            MyBase.SetButtonProperty(btn)
        End Sub
    End Class
End Module
