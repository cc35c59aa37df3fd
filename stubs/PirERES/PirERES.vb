Module PirERES
    Sub Main()
    End Sub
End Module
