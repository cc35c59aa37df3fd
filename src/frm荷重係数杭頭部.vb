''' <summary>
''' Load factors of the pile-head check for the main loads: BubunKTMain(slot 0-10, Jou, k), k = 0
''' when the load acts in the direction of the total and 1 when it acts against it (Cal杭頭部).
''' </summary>
Public Class frm荷重係数杭頭部
    Private Wrk(,,) As Double
    Private ReadOnly RowName() As String = {"自重", "浮力", "慣性力", "主働土圧", "主働土圧(V)", "受働土圧", "受働土圧(V)", "波圧", "揚圧力", "静水圧", "動水圧"}

    Private Sub frm荷重係数杭頭部_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Wrk = BubunKTMain.Clone()
        Make_Grid_係数(Grid荷重係数, RowName, 列名(状態名, {"同方向", "逆方向"}))
        Set_Grid_係数(Grid荷重係数, Wrk)
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Get_Grid_係数(Grid荷重係数, Wrk)
        If Copy_係数(Wrk, BubunKTMain) = 1 Then DataFlg = 1
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub
End Class
