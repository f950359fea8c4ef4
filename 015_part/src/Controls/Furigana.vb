Namespace IMEComp
    ''' <summary>Gives the reading of what is typed into a text box (Converted) as the IME converts it. The
    ''' reading comes from the Windows IME (imm32), which is not to be had here: Converted never fires.</summary>
    Public Class Furigana
        Public Event Converted(sender As Object, e As ConvertedEventArgs)

        Public Sub New(target As TextBox)
        End Sub
    End Class
End Namespace
