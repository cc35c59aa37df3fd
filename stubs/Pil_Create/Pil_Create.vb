Module Pil_Create
    Sub Main()
    End Sub
End Module
