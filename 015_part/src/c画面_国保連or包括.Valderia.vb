Partial Public Class c画面_国保連or包括
    ''' <summary>The claims transmission client (004) that sends the exported files.</summary>
    Private Function CreateValderiaFacade() As SeltaLor.ValderiaFacade
        Return New SeltaLor.ValderiaFacade()
    End Function
End Class
