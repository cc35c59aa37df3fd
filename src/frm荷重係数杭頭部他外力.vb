''' <summary>
''' Load factors of the pile-head check for the other loads of each case: BubunKTEtc(case, slot
''' 0-15, Jou, k), the slots being pile-head slots 11-26 (see 他外力名称).
''' </summary>
Public Class frm荷重係数杭頭部他外力
    ''' <summary>
    ''' Edits go into this copy. BubunKTEtc changes only on OK, and when Copy_係数 reports a change
    ''' (returns 1) DataFlg is set.
    ''' </summary>
    Private Wrk(,,,) As Double
    Private CNo As Integer
    ''' <summary>
    ''' Stays True during Load, so the SelectedIndexChanged raised by setting SelectedIndex does not
    ''' read the grid into Wrk before the grid is built.
    ''' </summary>
    Private mb_GridSetSw As Boolean
    Private ReadOnly ColName() As String = 列名(状態名, {"同方向", "逆方向"})

    Private Sub frm荷重係数杭頭部他外力_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        mb_GridSetSw = True
        Wrk = BubunKTEtc.Clone()
        CNo = 0
        ComboBox検討ケース.Items.Clear()
        ComboBox検討ケース.Items.AddRange(ケース名称())
        ComboBox検討ケース.SelectedIndex = CNo
        Make_Grid_係数(Grid荷重係数, 他外力名称(CNo), ColName)
        Set_Grid_係数(Grid荷重係数, Wrk, CNo)
        mb_GridSetSw = False
    End Sub

    Private Sub ComboBox検討ケース_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox検討ケース.SelectedIndexChanged
        If mb_GridSetSw Then Exit Sub
        ' The grid is saved into the old case CNo before switching. Rows are then rebuilt because
        ' each case has its own other-load names.
        Get_Grid_係数(Grid荷重係数, Wrk, CNo)
        CNo = ComboBox検討ケース.SelectedIndex
        Make_Grid_係数(Grid荷重係数, 他外力名称(CNo), ColName)
        Set_Grid_係数(Grid荷重係数, Wrk, CNo)
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Get_Grid_係数(Grid荷重係数, Wrk, CNo)
        If Copy_係数(Wrk, BubunKTEtc) = 1 Then DataFlg = 1
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub
End Class
