Partial Public Class frmTab杭条件
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field kind sends its own message number, 1 to 20, to frmMain. Each handler covers that
    ''' field in all six rows, so a new row's control must be added to every Handles list.
    ''' </summary>
    Private Sub Cmb継手杭_GotFocus(sender As Object, e As System.EventArgs) Handles Cmb杭種継6.GotFocus, Cmb杭種継5.GotFocus, Cmb杭種継4.GotFocus, Cmb杭種継1.GotFocus, Cmb杭種継3.GotFocus, Cmb杭種継2.GotFocus
        frmMain.Disp_杭寸法Message(1)
    End Sub

    Private Sub Txt杭間隔_GotFocus(sender As Object, e As System.EventArgs) Handles Txt杭間隔6.GotFocus, Txt杭間隔5.GotFocus, Txt杭間隔4.GotFocus, Txt杭間隔1.GotFocus, Txt杭間隔3.GotFocus, Txt杭間隔2.GotFocus
        frmMain.Disp_杭寸法Message(2)
    End Sub

    Private Sub Txt杭長_GotFocus(sender As Object, e As System.EventArgs) Handles Txt杭長6.GotFocus, Txt杭長5.GotFocus, Txt杭長4.GotFocus, Txt杭長1.GotFocus, Txt杭長3.GotFocus, Txt杭長2.GotFocus
        frmMain.Disp_杭寸法Message(3)
    End Sub

    Private Sub Txt埋め込み長_GotFocus(sender As Object, e As System.EventArgs) Handles Txt埋込長6.GotFocus, Txt埋込長5.GotFocus, Txt埋込長4.GotFocus, Txt埋込長1.GotFocus, Txt埋込長3.GotFocus, Txt埋込長2.GotFocus
        frmMain.Disp_杭寸法Message(4)
    End Sub

    Private Sub Txt傾斜角_GotFocus(sender As Object, e As System.EventArgs) Handles Txt傾斜角6.GotFocus, Txt傾斜角5.GotFocus, Txt傾斜角4.GotFocus, Txt傾斜角1.GotFocus, Txt傾斜角3.GotFocus, Txt傾斜角2.GotFocus
        frmMain.Disp_杭寸法Message(5)
    End Sub

    ''' <summary>
    ''' Outer diameter and series share message 6.
    ''' </summary>
    Private Sub Cmb外径and系列_GotFocus(sender As Object, e As System.EventArgs) Handles Cmb系列6.GotFocus, Cmb外径6.GotFocus, Cmb系列5.GotFocus, Cmb外径5.GotFocus, Cmb系列4.GotFocus, Cmb外径4.GotFocus, Cmb系列1.GotFocus, Cmb外径1.GotFocus, Cmb系列3.GotFocus, Cmb外径3.GotFocus, Cmb系列2.GotFocus, Cmb外径2.GotFocus
        frmMain.Disp_杭寸法Message(6)
    End Sub

    Private Sub Txt外径直接_GotFocus(sender As Object, e As System.EventArgs) Handles Txt外径直接6.GotFocus, Txt外径直接5.GotFocus, Txt外径直接4.GotFocus, Txt外径直接1.GotFocus, Txt外径直接3.GotFocus, Txt外径直接2.GotFocus
        frmMain.Disp_杭寸法Message(7)
    End Sub

    Private Sub Cmb杭厚本_GotFocus(sender As Object, e As System.EventArgs) Handles Cmb杭厚本6.GotFocus, Cmb杭厚本5.GotFocus, Cmb杭厚本4.GotFocus, Cmb杭厚本1.GotFocus, Cmb杭厚本3.GotFocus, Cmb杭厚本2.GotFocus
        frmMain.Disp_杭寸法Message(8)
    End Sub

    Private Sub Txt杭厚直接本_GotFocus(sender As Object, e As System.EventArgs) Handles Txt杭厚直接本6.GotFocus, Txt杭厚直接本5.GotFocus, Txt杭厚直接本4.GotFocus, Txt杭厚直接本1.GotFocus, Txt杭厚直接本3.GotFocus, Txt杭厚直接本2.GotFocus
        frmMain.Disp_杭寸法Message(9)
    End Sub

    Private Sub Cmb杭厚継_GotFocus(sender As Object, e As System.EventArgs) Handles Cmb杭厚継6.GotFocus, Cmb杭厚継5.GotFocus, Cmb杭厚継4.GotFocus, Cmb杭厚継1.GotFocus, Cmb杭厚継3.GotFocus, Cmb杭厚継2.GotFocus
        frmMain.Disp_杭寸法Message(10)
    End Sub

    Private Sub Txt杭厚直接継_GotFocus(sender As Object, e As System.EventArgs) Handles Txt杭厚直接継6.GotFocus, Txt杭厚直接継5.GotFocus, Txt杭厚直接継4.GotFocus, Txt杭厚直接継1.GotFocus, Txt杭厚直接継3.GotFocus, Txt杭厚直接継2.GotFocus
        frmMain.Disp_杭寸法Message(11)
    End Sub

    Private Sub Txt継手位置_GotFocus(sender As Object, e As System.EventArgs) Handles Txt継手位置6.GotFocus, Txt継手位置5.GotFocus, Txt継手位置4.GotFocus, Txt継手位置1.GotFocus, Txt継手位置3.GotFocus, Txt継手位置2.GotFocus
        frmMain.Disp_杭寸法Message(12)
    End Sub

    Private Sub Txt継手位置応力低減率1_GotFocus(sender As Object, e As System.EventArgs) Handles Txt継手位置応力低減率6.GotFocus, Txt継手位置応力低減率5.GotFocus, Txt継手位置応力低減率4.GotFocus, Txt継手位置応力低減率1.GotFocus, Txt継手位置応力低減率3.GotFocus, Txt継手位置応力低減率2.GotFocus
        frmMain.Disp_杭寸法Message(13)
    End Sub

    Private Sub TxtH鋼高さ_GotFocus(sender As Object, e As System.EventArgs) Handles TxtH鋼高さ6.GotFocus, TxtH鋼高さ5.GotFocus, TxtH鋼高さ4.GotFocus, TxtH鋼高さ1.GotFocus, TxtH鋼高さ3.GotFocus, TxtH鋼高さ2.GotFocus
        frmMain.Disp_杭寸法Message(14)
    End Sub

    Private Sub TxtH鋼幅1_GotFocus(sender As Object, e As System.EventArgs) Handles TxtH鋼幅6.GotFocus, TxtH鋼幅5.GotFocus, TxtH鋼幅4.GotFocus, TxtH鋼幅1.GotFocus, TxtH鋼幅3.GotFocus, TxtH鋼幅2.GotFocus
        frmMain.Disp_杭寸法Message(15)
    End Sub

    Private Sub TxtH鋼ウェブ_GotFocus(sender As Object, e As System.EventArgs) Handles TxtH鋼ウェブ6.GotFocus, TxtH鋼ウェブ5.GotFocus, TxtH鋼ウェブ4.GotFocus, TxtH鋼ウェブ1.GotFocus, TxtH鋼ウェブ3.GotFocus, TxtH鋼ウェブ2.GotFocus
        frmMain.Disp_杭寸法Message(16)
    End Sub

    Private Sub TxtH鋼フランジ_GotFocus(sender As Object, e As System.EventArgs) Handles TxtH鋼フランジ6.GotFocus, TxtH鋼フランジ5.GotFocus, TxtH鋼フランジ4.GotFocus, TxtH鋼フランジ1.GotFocus, TxtH鋼フランジ3.GotFocus, TxtH鋼フランジ2.GotFocus
        frmMain.Disp_杭寸法Message(17)
    End Sub

    Private Sub CmbH鋼設置方向_GotFocus(sender As Object, e As System.EventArgs) Handles CmbH鋼設置方向6.GotFocus, CmbH鋼設置方向5.GotFocus, CmbH鋼設置方向4.GotFocus, CmbH鋼設置方向1.GotFocus, CmbH鋼設置方向3.GotFocus, CmbH鋼設置方向2.GotFocus
        frmMain.Disp_杭寸法Message(18)
    End Sub

    Private Sub TxtJyudanKankaku_GotFocus(sender As Object, e As System.EventArgs) Handles TxtJyudanKankaku.GotFocus
        frmMain.Disp_杭寸法Message(19)
        ' This is the only field on the tab that swaps the diagram. The other handlers change just
        ' the help message. Image.FromFile throws if the file is missing and keeps the file open
        ' while the image is in use.
        Dim img As Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH + "/Material/mng杭縦断方向間隔.png")
        Me.Pic杭寸法.BackgroundImage = img
        Me.Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
    End Sub

    ''' <summary>
    ''' Puts back the layout diagram that matches the column count chosen on frmMain. Any state
    ''' other than the 1- or 2-column radio falls through to the 3-column picture.
    ''' </summary>
    Private Sub TxtJyudanKankaku_LostFocus(sender As Object, e As System.EventArgs) Handles TxtJyudanKankaku.LostFocus
        If frmMain.Radio1列.Checked = True Then
            Dim img As Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH + "/Material/mng寸法列1.png")
            Me.Pic杭寸法.BackgroundImage = img
            Me.Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
        ElseIf frmMain.Radio2列.Checked = True Then
            Dim img As Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH + "/Material/mng寸法列2.png")
            Me.Pic杭寸法.BackgroundImage = img
            Me.Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
        Else
            Dim img As Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH + "/Material/mng寸法列3.png")
            Me.Pic杭寸法.BackgroundImage = img
            Me.Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
        End If
    End Sub

    ''' <summary>
    ''' Only rows 2 to 6 are listed here, so row 1 shows no message 20.
    ''' </summary>
    Private Sub TxtJyudanKuiHon2_GotFocus(sender As Object, e As System.EventArgs) Handles TxtJyudanKuiHon6.GotFocus, TxtJyudanKuiHon5.GotFocus, TxtJyudanKuiHon4.GotFocus, TxtJyudanKuiHon3.GotFocus, TxtJyudanKuiHon2.GotFocus
        frmMain.Disp_杭寸法Message(20)
    End Sub


    ''' <summary>
    ''' Selecting fires before the new tab is shown. Only the control is passed on, so Tab切替Action
    ''' cannot cancel the switch through e.
    ''' </summary>
    Private Sub TabControl_Selecting(sender As Object, e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl杭条件.Selecting
        Dim TC As TabControl = CType(sender, TabControl)
        frmMain.Tab切替Action(TC)
    End Sub


    Private Sub Btn荷重係数杭頭部メイン_Click(sender As Object, e As System.EventArgs) Handles Btn荷重係数杭頭部メイン.Click
        ' Reads the current screen values first so the dialog opens with them. ShowDialog then
        ' blocks until the dialog is closed.
        frmMain.GetValue()
        frm荷重係数杭頭部.ShowDialog()
    End Sub


    Private Sub Btn荷重係数杭頭部他外力_Click(sender As Object, e As System.EventArgs) Handles Btn荷重係数杭頭部他外力.Click
        ' Same order as the main button: read the values first, then open the modal dialog.
        frmMain.GetValue()
        frm荷重係数杭頭部他外力.ShowDialog()
    End Sub
End Class
