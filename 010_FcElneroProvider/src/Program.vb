''' <summary>
''' Entry point whose Main is empty, so running it does nothing.
''' </summary>
Module Program

    Sub Main()

    End Sub

End Module
