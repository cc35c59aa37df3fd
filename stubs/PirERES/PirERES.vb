' Stand-in for PirERES.exe, the acceleration response spectrum program that 設計震度の算定
' (frmShindo.vb Btn_gm00_Click) starts in the program's folder. It reads wave.dat and writes
' spc.dat there (or the files named as arguments).
'   wave.dat: line 1 = time step (s) in columns 1-11, damping constant in 12-22, factor that turns
'             the values into gal in 23-33; then the ground accelerations, one a line.
'   spc.dat:  line 1 = number of periods np in columns 1-11; then np lines of period (s) in
'             columns 1-11 and absolute response acceleration (gal) in columns 12-22.
' The response of a damped one-mass oscillator is computed exactly for an acceleration that is
' linear between samples (Nigam and Jennings), at 200 periods spaced evenly in log from 0.02 s to
' 10 s. Exit code 1 on an error.
Module PirERES
    Function Main(args As String()) As Integer
        Dim inFile As String = If(args.Length > 0, args(0), "wave.dat")
        Dim outFile As String = If(args.Length > 1, args(1), "spc.dat")
        Try
            Dim lines As String() = File.ReadAllLines(inFile, System.Text.Encoding.GetEncoding("Shift-JIS"))
            Dim dt As Double = Val(Mid(lines(0), 1, 11)), h As Double = Val(Mid(lines(0), 12, 11)), fac As Double = Val(Mid(lines(0), 23, 11))
            If fac = 0 Then fac = 1
            Dim acc As New List(Of Double)
            For i As Integer = 1 To lines.Length - 1
                For Each t As String In lines(i).Split({" "c, ","c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                    Dim v As Double
                    If Double.TryParse(t, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, v) Then acc.Add(v * fac)
                Next
            Next
            If dt <= 0 OrElse h < 0 OrElse h >= 1 OrElse acc.Count < 2 Then Return 1
            Const NP As Integer = 200
            Using w As New StreamWriter(outFile, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                w.WriteLine(NP.ToString().PadLeft(11))
                For k As Integer = 0 To NP - 1
                    Dim T As Double = 0.02 * Math.Pow(10 / 0.02, k / (NP - 1))
                    w.WriteLine(Format(T, "0.0000").PadLeft(11) & Format(Sa(acc, dt, h, T), "0.000").PadLeft(11))
                Next
            End Using
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Return 1
        End Try
    End Function

    ' Largest absolute acceleration of x'' + 2hωx' + ω²x = -a(t), a linear between samples.
    Function Sa(a As List(Of Double), dt As Double, h As Double, T As Double) As Double
        Dim w As Double = 2 * Math.PI / T, r As Double = Math.Sqrt(1 - h * h), wd As Double = w * r
        Dim e As Double = Math.Exp(-h * w * dt), s As Double = Math.Sin(wd * dt), c As Double = Math.Cos(wd * dt)
        Dim a11 As Double = e * (h / r * s + c), a12 As Double = e * s / wd
        Dim a21 As Double = -w / r * e * s, a22 As Double = e * (c - h / r * s)
        Dim p As Double = (2 * h * h - 1) / (w * w * dt), q As Double = 2 * h / (w * w * w * dt)
        Dim b11 As Double = e * ((p + h / w) * s / wd + (q + 1 / (w * w)) * c) - q
        Dim b12 As Double = -e * (p * s / wd + q * c) - 1 / (w * w) + q
        Dim b21 As Double = e * ((p + h / w) * (c - h / r * s) - (q + 1 / (w * w)) * (wd * s + h * w * c)) + 1 / (w * w * dt)
        Dim b22 As Double = -e * (p * (c - h / r * s) - q * (wd * s + h * w * c)) - 1 / (w * w * dt)
        Dim x As Double = 0, v As Double = 0, mx As Double = 0
        For i As Integer = 0 To a.Count - 2
            Dim x1 As Double = a11 * x + a12 * v + b11 * a(i) + b12 * a(i + 1)
            v = a21 * x + a22 * v + b21 * a(i) + b22 * a(i + 1)
            x = x1
            mx = Math.Max(mx, Math.Abs(2 * h * w * v + w * w * x))
        Next
        Return mx
    End Function
End Module
