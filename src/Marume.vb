''' <summary>
''' Rounds values to a unit and splits them into a mantissa and a power of ten. funMarume works in
''' Decimal so that units such as 0.01 round as written decimals.
''' </summary>
Module Marume
    '*************************************************************************************************
    '　機能：Value を Unit 単位に丸める
    '　Mode ：0:四捨五入(絶対値で、JISの丸め規則B)　1:切り捨て　2:切り上げ
    '　Value/Unit は有効15桁の10進数で扱う(2.675 を 0.01 単位 → 2.68)。NaN・無限大・桁あふれはそのまま返す
    '*************************************************************************************************
    Public Function funMarume(ByVal Value As Double, ByVal Unit As Double, ByVal Mode As Integer) As Double
        Dim q As Double = Value / Unit
        ' Also returns Value when Unit is 0 (the quotient is then NaN or infinite), and keeps CDec
        ' within the Decimal range.
        If Double.IsNaN(q) OrElse Math.Abs(q) >= 1.0E+15 Then Return Value
        Dim d As Decimal = CDec(Value) / CDec(Unit)
        Select Case Mode
            Case 1
                d = Decimal.Truncate(d)
            Case 2
                ' Rounds away from zero for negatives: -2.31 at 0.1 gives -2.4.
                If d < 0 Then d = Decimal.Floor(d) Else d = Decimal.Ceiling(d)
            Case Else
                ' Halves go away from zero: -0.5 units become -1.
                d = Decimal.Round(d, MidpointRounding.AwayFromZero)
        End Select
        Return CDbl(d * CDec(Unit))
    End Function

    '*************************************************************************************************
    '　機能：Value を 仮数×10^指数 に分ける(1≦|仮数|<10、Value=0 は 0×10^0)
    '*************************************************************************************************
    Public Sub Keta10(ByVal Value As Double, ByRef Mantissa As Double, ByRef Exponent As Integer)
        If Value = 0 Then Mantissa = 0 : Exponent = 0 : Exit Sub
        Exponent = CInt(Math.Floor(Math.Log10(Math.Abs(Value))))
        Mantissa = Value / 10 ^ Exponent
        ' Corrects the exponent when Log10 lands just off a whole number. Example: 950 ends as 9.5
        ' × 10^2 and -0.05 as -5 × 10^-2.
        If Math.Abs(Mantissa) >= 10 Then Mantissa /= 10 : Exponent += 1
        If Math.Abs(Mantissa) < 1 Then Mantissa *= 10 : Exponent -= 1
    End Sub
End Module
