''' <summary>
''' Checks that GetDataFlg stores the textbox value in v, reduced to three decimals, and returns 1
''' only when that stored value changes.
''' </summary>
<TestFixture>
Public Class EtcToolTest
    <Test>
    Public Sub GetDataFlgRoundsToKetaAndFlagsOnlyAChange()
        Dim v As Double = 1.23
        Dim t As New TextBox With {.Text = "1.2345"}
        Assert.AreEqual(1, WindowsApplication1.GetDataFlg(v, t))
        Assert.AreEqual(1.234, v, 0.0000001)
        t.Text = "1.23401"
        Assert.AreEqual(0, WindowsApplication1.GetDataFlg(v, t))
        Assert.AreEqual(1.234, v, 0.0000001)
    End Sub
End Class
