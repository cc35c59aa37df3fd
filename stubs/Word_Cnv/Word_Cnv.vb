' Stand-in for Word_Cnv.exe (report conversion to a word-processor file). The start-up check
' (frmMain.vb) looks for it in the program's folder; nothing in the program starts it.
Module Word_Cnv
    Function Main() As Integer
        Console.WriteLine("Word_Cnv: 帳票の変換はこの環境では行いません。")
        Return 0
    End Function
End Module
