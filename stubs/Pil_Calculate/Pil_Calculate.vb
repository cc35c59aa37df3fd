' Stand-in for Pil_Calculate.exe. The start-up check (frmMain.vb) looks for it in the program's
' folder; nothing in the program starts it. It does no calculation.
Module Pil_Calculate
    Function Main() As Integer
        Console.WriteLine("Pil_Calculate: 杭の計算は Pil_Create.exe が行います。")
        Return 0
    End Function
End Module
