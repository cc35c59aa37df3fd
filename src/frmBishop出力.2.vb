' Loads a results grid and a set of values from the shared SDWOut object into the form's labels
' and text boxes, each shown to three decimals. On load, a backup of SDWOut is taken in
' SDWOutBack, and Cancel restores SDWOut from it before closing. Cancel relies on Load having
' taken that backup first.
Option Strict Off
Option Explicit On

Partial Public Class frmBishop出力
    Inherits System.Windows.Forms.Form


    Private Sub frmSDWデータ出力_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The grid layout is built before Set_Grid_Bishop fills it with the result values. The
        ' layout routine is frm結果表示重力式's, the fill is frm結果表示統一版's (Shared).
        Call frm結果表示重力式.Make_Grid_Bishop(Me.GardeniaGRID_Bishop, 1)
        Call frm結果表示統一版.Set_Grid_Bishop(Me.GardeniaGRID_Bishop)

        Me.LblTeimenLv.Text = Format(Hensu.TeimenLv, "0.000")

        ' SDWOutBack is reset and then filled from SDWOut, so Cancel can restore the values as
        ' they were when the form opened.
        SDWOutBack.ini()
        SDWOutBack.Copy(SDWOut)

        ' Most values are pairs at index 0 and 1, each given its own text box. The "0.000" format
        ' rounds to three places, so 2.34567 shows as "2.346".
        Me.TxtSuteTop0.Text = Format(SDWOut.SuteTop(0), "0.000")
        Me.TxtSuteTop1.Text = Format(SDWOut.SuteTop(1), "0.000")
        Me.TxtSuteBtm0.Text = Format(SDWOut.SuteBtm(0), "0.000")
        Me.TxtSuteBtm1.Text = Format(SDWOut.SuteBtm(1), "0.000")
        Me.TxtNoriB0.Text = Format(SDWOut.NoriB(0), "0.000")
        Me.TxtNoriB1.Text = Format(SDWOut.NoriB(1), "0.000")
        Me.TxtNoriKo0.Text = Format(SDWOut.NoriKo(0), "0.000")
        Me.TxtNoriKo1.Text = Format(SDWOut.NoriKo(1), "0.000")
        Me.TxtNeBlkB0.Text = Format(SDWOut.NeBlkB(0), "0.000")
        Me.TxtNeBlkB1.Text = Format(SDWOut.NeBlkB(1), "0.000")

        Me.TxtNeBlkH0.Text = Format(SDWOut.NeBlkH(0), "0.000")
        Me.TxtNeBlkH1.Text = Format(SDWOut.NeBlkH(1), "0.000")

        ' NeGanma is a single value, not an indexed pair.
        Me.TxtNeGanma.Text = Format(SDWOut.NeGanma, "0.000")

        Me.TxtFai0.Text = Format(SDWOut.Fai(0), "0.000")
        Me.TxtFai1.Text = Format(SDWOut.Fai(1), "0.000")
        Me.TxtGanmaHo0.Text = Format(SDWOut.GanmaHo(0), "0.000")
        Me.TxtGanmaHo1.Text = Format(SDWOut.GanmaHo(1), "0.000")
        Me.TxtGanmaSi0.Text = Format(SDWOut.GanmaSi(0), "0.000")
        Me.TxtGanmaSi1.Text = Format(SDWOut.GanmaSi(1), "0.000")
        Me.TxtGanmaSu0.Text = Format(SDWOut.GanmaSu(0), "0.000")
        Me.TxtGanmaSu1.Text = Format(SDWOut.GanmaSu(1), "0.000")

        Me.TxtC00.Text = Format(SDWOut.C0(0), "0.000")
        Me.TxtC01.Text = Format(SDWOut.C0(1), "0.000")
        Me.TxtK0.Text = Format(SDWOut.K(0), "0.000")
        Me.TxtK1.Text = Format(SDWOut.K(1), "0.000")

    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As System.EventArgs) Handles BtnCancel.Click
        ' Restores SDWOut from the copy made in Load before the form closes.
        SDWOut.Copy(SDWOutBack)
        Call Me.Close()
    End Sub

End Class
