' Adds a structure whose ini sizes six arrays to fifty rows and zero-fills them.
Partial Module Kyo構造体
    '体積計算
    '体積構造体
    Public Structure TaisuPara

        Public N As Integer
        Public Dt(,) As Double
        Public lt() As Double
        Public lmax() As Double
        Public llm1() As Double
        Public ly0() As Double
        Public li0() As Double

        Public Sub ini()

            ' N fixes the row count: each upper bound is N - 1, so rows run 0 to 49, and Dt also
            ' has seven columns, 0 to 6.
            N = 50

            ReDim Dt(N - 1, 6)
            ReDim lt(N - 1)
            ReDim lmax(N - 1)
            ReDim llm1(N - 1)
            ReDim ly0(N - 1)
            ReDim li0(N - 1)

            For n1 As Integer = 0 To N - 1
                lt(n1) = 0.0
                lmax(n1) = 0.0
                llm1(n1) = 0.0
                ly0(n1) = 0.0
                li0(n1) = 0.0

                For n2 As Integer = 0 To 6
                    Dt(n1, n2) = 0.0
                Next
            Next

        End Sub
    End Structure

End Module
