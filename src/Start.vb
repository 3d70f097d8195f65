Module Start
    Sub Main()
    End Sub
End Module
