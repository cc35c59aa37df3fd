Module kyohcal
    Sub Main()
    End Sub
End Module
