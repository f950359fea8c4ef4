''' <summary>
''' Settings read from the program's ini file (fc.IniFc).
''' </summary>
Partial Public Class PropIni
    ''' <summary>
    ''' [MSEE] ds; empty gives this computer's name.
    ''' </summary>
    Public Shared ReadOnly Property MSEE_ServerName As String
        Get
            Dim ds As String = fc.IniFc.GetString("MSEE", "ds")
            If ds = "" Then ds = Environment.MachineName
            Return ds
        End Get
    End Property

    Public Shared ReadOnly Property MSEE_InstanceName As String
        Get
            Return fc.IniFc.GetString("MSEE", "instance")
        End Get
    End Property

    Public Shared ReadOnly Property MSEE_DbName As String
        Get
            Return fc.IniFc.GetString("MSEE", "db")
        End Get
    End Property
End Class
