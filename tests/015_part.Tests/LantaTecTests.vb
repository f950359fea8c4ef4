Imports Xunit

''' <summary>スマート伝送申込 (maintenance tab → LantaTec) starts the sign-up program (016) from where 015 looks for it.</summary>
Public Class LantaTecTests
    <Fact>
    Public Sub SignUpProgram_LiesWhereTheFormStartsIt()
        Dim exe = LantaTecResourceManager.GetLantaTecRegister()
        Assert.True(IO.File.Exists(exe), exe)
        Assert.Equal("WelroNo", Reflection.AssemblyName.GetAssemblyName(exe.Replace("\", IO.Path.DirectorySeparatorChar)).Name)
    End Sub
End Class
