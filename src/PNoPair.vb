' Adds a structure holding one pair of integers, SNo and ENo.
Partial Module Kyo構造体
    Public Structure PNoPairPara
        Public SNo As Integer
        Public ENo As Integer

    End Structure
End Module
