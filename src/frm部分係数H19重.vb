''' <summary>
''' Partial factors (H19) of the gravity type: BubunMain(side 0 = 海→ / 1 = ←陸, load, Jou, k) on the
''' 主要荷重 page and BubunEtc(case, other load, Jou, k) on the 他外力 page, k = 0 滑動 / 1 転倒.
''' Import and export (*.Bbn) act on the side or case shown.
''' </summary>
Public Class frm部分係数H19重
    ''' <summary>
    ''' Working copies of BubunMain and BubunEtc. MainNo is the side shown (0 or 1) and EtcNo is the
    ''' case shown.
    ''' </summary>
    Private WrkMain(,,,) As Double
    Private WrkEtc(,,,) As Double
    Private MainNo As Integer
    Private EtcNo As Integer
    Private mb_GridSetSw As Boolean
    ''' <summary>
    ''' Each state is paired with sliding and overturning, giving the k = 0 and 1 columns for every
    ''' Jou.
    ''' </summary>
    Private ReadOnly ColName() As String = 列名({"永続", "地震", "異常"}, {"滑動", "転倒"})

    Private Sub frm部分係数H19重_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Stays True during Load, so the events raised by setting Checked and SelectedIndex do not
        ' store grids that are not built yet.
        mb_GridSetSw = True
        WrkMain = BubunMain.Clone()
        WrkEtc = BubunEtc.Clone()
        MainNo = 0
        EtcNo = 0
        Radio海側.Checked = True
        ComboBox検討ケース.Items.Clear()
        ComboBox検討ケース.Items.AddRange(ケース名称())
        ComboBox検討ケース.SelectedIndex = EtcNo
        Make_Grid_係数(Grid主要荷重, Enum名称(GetType(enm部分係数重力式), WrkMain.GetLength(1)), ColName)
        Set_Grid_係数(Grid主要荷重, WrkMain, MainNo)
        Make_Grid_係数(Grid他外力, 他外力名称(EtcNo), ColName)
        Set_Grid_係数(Grid他外力, WrkEtc, EtcNo)
        mb_GridSetSw = False
    End Sub

    Private Sub Radio海側_CheckedChanged(sender As Object, e As EventArgs) Handles Radio海側.CheckedChanged
        If mb_GridSetSw Then Exit Sub
        ' CheckedChanged on Radio海側 fires both when it is checked and when it is unchecked, so
        ' either side switch passes here. The rows do not change between sides, so only the values
        ' are reloaded.
        Get_Grid_係数(Grid主要荷重, WrkMain, MainNo)
        MainNo = If(Radio海側.Checked, 0, 1)
        Set_Grid_係数(Grid主要荷重, WrkMain, MainNo)
    End Sub

    Private Sub ComboBox検討ケース_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox検討ケース.SelectedIndexChanged
        If mb_GridSetSw Then Exit Sub
        ' The old case is saved first. Rows are rebuilt because the other-load names differ per
        ' case.
        Get_Grid_係数(Grid他外力, WrkEtc, EtcNo)
        EtcNo = ComboBox検討ケース.SelectedIndex
        Make_Grid_係数(Grid他外力, 他外力名称(EtcNo), ColName)
        Set_Grid_係数(Grid他外力, WrkEtc, EtcNo)
    End Sub

    Private Sub BtnImport主要荷重_Click(sender As Object, e As EventArgs) Handles BtnImport主要荷重.Click
        Get_Grid_係数(Grid主要荷重, WrkMain, MainNo)
        ' The import fills only the side MainNo in WrkMain. The grid is refreshed only when
        ' Open_部分係数重力式 returns 0.
        If Open_部分係数重力式("", WrkMain, MainNo) = 0 Then Set_Grid_係数(Grid主要荷重, WrkMain, MainNo)
    End Sub

    Private Sub BtnExport主要荷重_Click(sender As Object, e As EventArgs) Handles BtnExport主要荷重.Click
        Get_Grid_係数(Grid主要荷重, WrkMain, MainNo)
        SaveAs_部分係数重力式(WrkMain, MainNo)
    End Sub

    Private Sub BtnImport他外力_Click(sender As Object, e As EventArgs) Handles BtnImport他外力.Click
        Get_Grid_係数(Grid他外力, WrkEtc, EtcNo)
        If Open_部分係数重力式("", WrkEtc, EtcNo) = 0 Then Set_Grid_係数(Grid他外力, WrkEtc, EtcNo)
    End Sub

    Private Sub BtnExport他外力_Click(sender As Object, e As EventArgs) Handles BtnExport他外力.Click
        Get_Grid_係数(Grid他外力, WrkEtc, EtcNo)
        SaveAs_部分係数重力式(WrkEtc, EtcNo)
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Get_Grid_係数(Grid主要荷重, WrkMain, MainNo)
        Get_Grid_係数(Grid他外力, WrkEtc, EtcNo)
        ' Both grids are saved, then the two Copy_係数 results are summed, so a change in either
        ' array sets DataFlg.
        If Copy_係数(WrkMain, BubunMain) + Copy_係数(WrkEtc, BubunEtc) > 0 Then DataFlg = 1
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub
End Class
