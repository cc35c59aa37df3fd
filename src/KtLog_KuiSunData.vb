' Adds a structure pairing a count and a Double with five Double arrays that start unallocated.
Partial Module Kyo構造体
    Public Structure KtlogKuiSunData
        Public ns As Integer
        Public Kuikei As Double
        Public Atsu() As Double
        Public A() As Double
        Public Im() As Double
        Public Z() As Double
        Public r() As Double
    End Structure
End Module
