''' <summary>
''' Unit weights TJ: the block defaults (RC, NC, 土砂) that frmBlock任意形状 and the 3D input offer,
''' the soil layers of the earth pressure (sea/land side, upper/lower layer), the layers of the
''' bearing capacity and sea water. Rows of Wrk follow the grid, columns are 飽和, 湿潤, 水中.
''' </summary>
Public Class frm単位体積重量
    Private Wrk(11, 2) As Double
    Private ReadOnly RowName() As String = {"鉄筋コンクリート", "無筋コンクリート", "土砂", "土層 海側 上層", "土層 海側 下層", "土層 陸側 上層", "土層 陸側 下層",
                                            "支持力 層1", "支持力 層2", "支持力 層3", "支持力 層4", "支持力 層5"}

    Private Sub frm単位体積重量_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TxtW.Text = Format(TJ.W, "0.000")
        Swap_TJ(0)
        Make_Grid_係数(Grid単位体積重量, RowName, {"飽和", "湿潤", "水中"})
        Set_Grid_係数(Grid単位体積重量, Wrk, 0, "0.000")
        '支持力の層は湿潤と水中のみ
        For r = 7 To 11
            Grid単位体積重量.Rows(r).Cells(1).Value = ""
            Grid単位体積重量.Rows(r).Cells(1).ReadOnly = True
            Grid単位体積重量.Rows(r).Cells(1).Style.BackColor = System.Drawing.SystemColors.Control
        Next
    End Sub

    ' Dir 0 copies TJ into Wrk, Dir 1 writes Wrk back and returns the number of changed values.
    Private Function Swap_TJ(ByVal Dir As Integer) As Integer
        Dim F As Integer
        F = Swap_係数(TJ.TCH, Wrk, 0, 0, Dir) + Swap_係数(TJ.TCS, Wrk, 0, 1, Dir) + Swap_係数(TJ.TCW, Wrk, 0, 2, Dir)
        F += Swap_係数(TJ.MCH, Wrk, 1, 0, Dir) + Swap_係数(TJ.MCS, Wrk, 1, 1, Dir) + Swap_係数(TJ.MCW, Wrk, 1, 2, Dir)
        F += Swap_係数(TJ.DoH, Wrk, 2, 0, Dir) + Swap_係数(TJ.DoS, Wrk, 2, 1, Dir) + Swap_係数(TJ.DoW, Wrk, 2, 2, Dir)
        For n = 0 To 1
            F += Swap_係数(TJ.DosouH(n), Wrk, 3 + 2 * n, 0, Dir) + Swap_係数(TJ.DosouS(n), Wrk, 3 + 2 * n, 1, Dir) + Swap_係数(TJ.DosouW(n), Wrk, 3 + 2 * n, 2, Dir)
            F += Swap_係数(TJ.DosouH2(n), Wrk, 4 + 2 * n, 0, Dir) + Swap_係数(TJ.DosouS2(n), Wrk, 4 + 2 * n, 1, Dir) + Swap_係数(TJ.DosouW2(n), Wrk, 4 + 2 * n, 2, Dir)
        Next
        For n = 0 To 4
            F += Swap_係数(TJ.SijiS(n), Wrk, 7 + n, 1, Dir) + Swap_係数(TJ.SijiW(n), Wrk, 7 + n, 2, Dir)
        Next
        Return F
    End Function

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Get_Grid_係数(Grid単位体積重量, Wrk, 0, 3)
        If Swap_TJ(1) + GetDataFlg(TJ.W, TxtW) > 0 Then DataFlg = 1
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub TxtW_Leave(sender As Object, e As EventArgs) Handles TxtW.Leave
        TxtW.Text = Format(Val(TxtW.Text), "0.000")
    End Sub
End Class
