' Adds to the module a value structure holding a count, a string and nine Double arrays, all
' unallocated until a caller ReDims them.
Partial Module Kyo構造体
    Public Structure Ktlog_H_SunData
        Public ns As Integer
        Public Sers As String
        Public H() As Double
        Public B() As Double
        Public t1() As Double
        Public t2() As Double
        Public A() As Double
        Public Ix() As Double
        Public Iy() As Double
        Public zx() As Double
        Public zy() As Double
    End Structure
End Module
