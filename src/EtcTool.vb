''' <summary>
''' Copies a rounded number from a text box into the caller's variable, returning 1 only when it
''' changed beyond a tolerance.
''' </summary>
Module EtcTool
    Function GetDataFlg(ByRef TVal As Double, WTxt As TextBox, Optional Keta As Integer = 3, Optional Gosa As Double = 0.00001) As Integer
        Dim BVal As Double

        GetDataFlg = 0
        BVal = Math.Round(Val(WTxt.Text), Keta)
        ' Text "1.23449" rounds to 1.234, so a TVal of 1.234 stays and 0 is returned.
        If Math.Abs(BVal - TVal) > Gosa Then
            TVal = BVal
            GetDataFlg = 1
        End If
    End Function
End Module
