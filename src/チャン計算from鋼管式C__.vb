' Computes bending moments under a horizontal load PH: Cal_Mmaxlm gives the depth Lm and value
' Mmax of the peak below-ground moment, while Cal_Mx地上 and Cal_Mx地中 give the moment at a point
' above or below ground. Each result is rounded with Marume.funMarume.
Option Explicit On
Module チャン計算from鋼管式C__
    Public Function Cal_Mmaxlm(ByVal Beta As Double, ByVal PH As Double, ByVal YH As Double, ByRef Lm As Double, ByRef Mmax As Double) As Integer
        ' Lm is where the below-ground moment's slope is zero; with YH=0 it is π/(4·Beta).
        Lm = 1 / Beta * Math.Atan(1 / (1 + 2 * Beta * YH))
        Lm = Marume.funMarume(Lm, 0.000001, 0)
        Mmax = -(PH / (2 * Beta)) * Math.Sqrt(Math.Pow(1 + 2 * Beta * YH, 2) + 1) * Math.Exp(-Beta * Lm)
        Mmax = Marume.funMarume(Mmax, 0.001, 0)
        Return 0
    End Function

    '---------------------------------------------------------------
    '▽△▽△▽△▽△　地上部の曲げモーメント　▽△▽△▽△▽△
    '    'Mx = -PH(L + h)
    '---------------------------------------------------------------
    Public Function Cal_Mx地上(ByVal X As Double, ByVal PH As Double, ByVal h As Double) As Double
        Dim Mx As Double

        '-----------------------------------
        If (X + h < 0) Then
            ' Points with X below -h get no moment.
            Mx = 0
        Else
            Mx = -PH * (X + h)
        End If
        Mx = Marume.funMarume(Mx, 0.001, 0)

        Return Mx
    End Function

    '---------------------------------------------------------------
    '▽△▽△▽△▽△　地中部の曲げモーメント　▽△▽△▽△▽△
    '    'Mx = -(PH/λ)e-λx{(λyH)cosλx + (1+ λyH)sinλx}
    '---------------------------------------------------------------
    Public Function Cal_Mx地中(ByVal X As Double, ByVal Beta As Double, ByVal PH As Double, ByVal YH As Double) As Double
        ' At X=0 this reduces to -PH·YH.
        Cal_Mx地中 = Marume.funMarume(-(PH / Beta) * Math.Exp(-Beta * X) * _
                             (Beta * YH * Math.Cos(Beta * X) + (1 + Beta * YH) * Math.Sin(Beta * X)), 0.001, 0)
    End Function
End Module
