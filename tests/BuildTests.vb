Public Class BuildTests
    ' The program's own record types load from the built assembly.
    <Fact>
    Public Sub ProgramAssemblyLoads()
        Assert.Equal("ralrito", GetType(ralrito.Start).Assembly.GetName().Name)
    End Sub
End Class
