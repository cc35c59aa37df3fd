' Computes two values, Sgc and Sgs, for a circular section from axial force Nd, moment Md and the
' section geometry, after first solving for an angle Alh between 0 and π. Cal_Sg calls the
' Cal_Alph dispatcher. The dispatcher solves Cal_er(alh) = er when Nd is nonzero and Cal_Nd(alh) =
' 0 otherwise. Both solvers scan the interval on a fine grid, then refine by bisection around the
' best grid point. A returned -999.9 marks failure and switches Cal_Sg to a closed-form Sgc.
Imports System.Math

Module mdl方法B
    ''' <summary>
    ''' Results come back through ByRef. On solver failure C, S and Sgs are -999.9, and only Sgc
    ''' holds a computed value.
    ''' </summary>
    Public Sub Cal_Sg(ByVal Nd As Double, ByVal Md As Double, ByVal R As Double, ByVal Rs As Double, ByVal n As Double, ByVal pw As Double, ByVal er As Double, _
                       ByRef Alh As Double, ByRef C As Double, ByRef S As Double, ByRef Sgc As Double, ByRef Sgs As Double)
        Dim bt As Double, gm As Double, p As Double
        Alh = mdl方法B.Cal_Alph(n, pw, R, Rs, er, Nd)
        bt = Rs / R
        p = n * pw

        ' Cal_Alph returns -999.9 when bisection fails, which passes this test. Successful results
        ' lie near the range 0 to π.
        If Alh < -999.0# Then
            C = -999.9
            S = -999.9
            ' Fallback Sgc adds Nd over an area term to Nd·er·R² over a second-moment-like term,
            ' with every length scaled by 1000.
            Sgc = Nd * 1000.0# / (PI * (R * 1000.0#) ^ 2 + n * pw * PI * (R * 1000.0#) ^ 2) + Nd * 1000.0# * er * (R * 1000.0#) ^ 2 / (PI * (R * 1000) ^ 4 / 4 + n * pw * PI * (R * 1000.0#) ^ 2 * (Rs * 1000.0#) ^ 2 / 2)
            Sgs = -999.9
            Return
        End If

        ' Example: Alh = π/2 gives gm = π/2, so Cos(gm) = 0 and Sin(gm) = 1, and S below reduces
        ' to C·bt.
        gm = PI - Alh
        C = (1 - Cos(gm)) / (2 * Sin(gm) ^ 3 / 3 - gm * Cos(gm) + Sin(gm) * Cos(gm) ^ 2 + gm / 4 - Sin(gm) * Cos(gm) / 4 - Sin(gm) ^ 3 * Cos(gm) / 6 + PI * p * (bt ^ 2 / 2 - Cos(gm)))
        S = C * (bt + Cos(gm)) / (1.0# - Cos(gm))

        ' Both results share the factor Md·10^6/(R·1000)^3, and Sgs is also multiplied by n.
        Sgc = Md * 1000.0# * 1000.0# / (R * 1000.0#) ^ 3 * C
        Sgs = Md * 1000.0# * 1000.0# / (R * 1000.0#) ^ 3 * S * n
    End Sub
    Private Function Cal_Alph(ByVal n As Double, ByVal p As Double, ByVal R As Double, ByVal Rs As Double, ByVal er As Double, ByVal Nd As Double) As Double
        ' Nd within ±0.0001 is treated as zero, which selects the root of Cal_Nd instead of
        ' matching er.
        If Math.Abs(Nd) > 0.0001 Then
            Cal_Alph = Cal_Alph(n, p, R, Rs, er)
        Else
            Cal_Alph = Cal_Alph(n, p, R, Rs)
        End If
    End Function
    Private Function Cal_Alph(ByVal n As Double, ByVal p As Double, ByVal R As Double, ByVal Rs As Double, ByVal er As Double) As Double
        Dim i As Single, minf As Double, f1 As Double, f2 As Double, f3 As Double, du As Double, Nd0 As Double

        f1 = 0
        f3 = Acos(-1)
        ' Gives 100001 grid points from 0 to π inclusive, spaced π/100000 ≈ 3.14e-5 apart.
        du = (f3 - f1) / 100000
        f2 = 10000
        i = 0
        Do
            Nd0 = i * du
            minf = Cal_er(n, p, R, Rs, Nd0) - er
            ' Keeps the grid point with the smallest absolute residual. Because f2 starts at
            ' 10000, the first point normally wins.
            If Math.Abs(minf) < Math.Abs(f2) Then
                Cal_Alph = Nd0
                f2 = minf
            End If
            i = i + 1
        Loop Until i > 100000

        ' Bisection works on [best - du, best + du] and uses the residual sign at the left end
        ' (minf) to decide which half to keep.
        f1 = Cal_Alph - du
        minf = Cal_er(n, p, R, Rs, f1) - er
        f3 = Cal_Alph + du
        Cal_er(n, p, R, Rs, f3)
        i = 0
        ' If the best grid point already meets the 1e-9 tolerance, the loop is skipped and that
        ' point is returned.
        Do Until Math.Abs(f2) <= 0.000000001
            Cal_Alph = (f1 + f3) / 2
            f2 = Cal_er(n, p, R, Rs, Cal_Alph) - er
            If f2 * minf > 0 Then
                f1 = Cal_Alph
            Else
                f3 = Cal_Alph
            End If
            i = i + 1

            ' After 1000 halvings without meeting the tolerance, this returns the -999.9 failure
            ' marker that Cal_Sg checks.
            If i >= 1000 Then
                Cal_Alph = -999.9
                Exit Do
            End If
        Loop

    End Function

    ''' <summary>
    ''' Uses the same scan-and-bisect as the er overload, but seeks a root of Cal_Nd rather than a
    ''' match to er.
    ''' </summary>
    Private Function Cal_Alph(ByVal n As Double, ByVal p As Double, ByVal R As Double, ByVal Rs As Double) As Double
        Dim i As Single, minf As Double, f1 As Double, f2 As Double, f3 As Double, du As Double, Nd0 As Double

        f1 = 0
        f3 = Acos(-1)
        du = (f3 - f1) / 100000
        f2 = 10000
        i = 0
        Do
            Nd0 = i * du
            minf = Cal_Nd(n, p, R, Rs, Nd0)
            If Math.Abs(minf) < Math.Abs(f2) Then
                Cal_Alph = Nd0
                f2 = minf
            End If
            i = i + 1
        Loop Until i > 100000

        f1 = Cal_Alph - du
        minf = Cal_Nd(n, p, R, Rs, f1)
        f3 = Cal_Alph + du
        Cal_Nd(n, p, R, Rs, f3)
        i = 0
        Do Until Math.Abs(f2) <= 0.000000001
            Cal_Alph = (f1 + f3) / 2
            f2 = Cal_Nd(n, p, R, Rs, Cal_Alph)
            If f2 * minf > 0 Then
                f1 = Cal_Alph
            Else
                f3 = Cal_Alph
            End If
            i = i + 1

            If i >= 1000 Then
                Cal_Alph = -999.9
                Exit Do
            End If
        Loop

    End Function

    Private Function Cal_er(ByVal n As Double, ByVal pw As Double, ByVal R As Double, _
                            ByVal Rs As Double, ByVal alh As Double) As Double
        Dim bt As Double, p As Double
        bt = Rs / R
        p = n * pw


        ' The denominator is the same expression Cal_Nd returns, so this ratio is undefined
        ' wherever Cal_Nd is zero.
        Cal_er = (Sin(4 * alh) / 32 + (PI - alh) / 8 + Sin(alh) ^ 3 * Cos(alh) / 3 _
                      + p * PI / 4 * bt ^ 2) / (1 / 3 * Sin(alh) ^ 3 + Sin(alh) * Cos(alh) ^ 2 / 2 _
                          + (PI - alh) * Cos(alh) / 2 + p * PI * Cos(alh) / 2)

    End Function
    Private Function Cal_Nd(ByVal n As Double, ByVal pw As Double, ByVal R As Double, _
                            ByVal Rs As Double, ByVal alh As Double) As Double
        Dim p As Double
        p = n * pw


        ' R and Rs have no effect on the result; only n·pw and the angle enter.
        Cal_Nd = 1 / 3 * Sin(alh) ^ 3 + Sin(alh) * Cos(alh) ^ 2 / 2 + (PI - alh) * Cos(alh) / 2 _
                + p * PI * Cos(alh) / 2

    End Function

End Module
