''' <summary>
''' Surcharge ω per check case: Doa.ωKnt(case, 0 = 海側 / 1 = 陸側), shown on the 土圧 page.
''' </summary>
Public Class frm上載荷重詳細
    Private Wrk(,) As Double

    Private Sub frm上載荷重詳細_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Wrk = Doa.ωKnt.Clone()
        Make_Grid_係数(Grid上載荷重, ケース名称(), {"海側", "陸側"})
        Set_Grid_係数(Grid上載荷重, Wrk, 0, "0.000")
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Get_Grid_係数(Grid上載荷重, Wrk, 0, 3)
        If Copy_係数(Wrk, Doa.ωKnt) = 1 Then DataFlg = 1
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub
End Class
