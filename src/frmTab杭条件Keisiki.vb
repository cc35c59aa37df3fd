Option Strict Off
Option Explicit On


Imports System.Math
Partial Public Class frmTab杭条件
    Inherits System.Windows.Forms.Form

#Region "登録閉じる"

#End Region

    ''' <summary>
    ''' One handler serves every numeric input box on the tab. A new box gets the select-all
    ''' behaviour only when its MouseDown is appended to this Handles list. Because the call below
    ''' is late-bound, the compiler does not check which kind of control is added here.
    ''' </summary>
    Private Sub Txt杭条件Tab_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles _
        TxtNeireX_Tugite.MouseDown, _
        TxtNeireX_Neire.MouseDown, _
        TxtX.MouseDown, _
        Txt外径直接1.MouseDown, _
        Txt杭厚直接本1.MouseDown, _
        Txt杭厚直接継1.MouseDown, _
        Txt杭の単重1.MouseDown, _
        Txt杭のヤング係数1.MouseDown, _
        Txt継手位置応力低減率1.MouseDown, _
        Txt継手位置1.MouseDown, _
        Txt埋込長1.MouseDown, _
        Txt杭長1.MouseDown, _
        Txt杭間隔1.MouseDown, _
        TxtH鋼フランジ1.MouseDown, _
        TxtH鋼ウェブ1.MouseDown, _
        TxtH鋼幅1.MouseDown, _
        TxtH鋼高さ1.MouseDown, _
        TxtJyudanKuiHon2.MouseDown, _
        Txt外径直接2.MouseDown, _
        Txt杭厚直接本2.MouseDown, _
        Txt杭厚直接継2.MouseDown, _
        Txt杭の単重2.MouseDown, _
        Txt杭のヤング係数2.MouseDown, _
        Txt継手位置応力低減率2.MouseDown, _
        Txt継手位置2.MouseDown, _
        Txt埋込長2.MouseDown, _
        Txt杭長2.MouseDown, _
        Txt杭間隔2.MouseDown, _
        TxtH鋼フランジ2.MouseDown, _
        TxtH鋼ウェブ2.MouseDown, _
        TxtH鋼幅2.MouseDown, _
        TxtH鋼高さ2.MouseDown, _
        TxtJyudanKuiHon3.MouseDown, _
        Txt外径直接3.MouseDown, _
        Txt杭厚直接本3.MouseDown, _
        Txt杭厚直接継3.MouseDown, _
        Txt杭の単重3.MouseDown, _
        Txt杭のヤング係数3.MouseDown, _
        Txt継手位置応力低減率3.MouseDown, _
        Txt継手位置3.MouseDown, _
        Txt埋込長3.MouseDown, _
        Txt杭長3.MouseDown, _
        Txt杭間隔3.MouseDown, _
        TxtH鋼フランジ3.MouseDown, _
        TxtH鋼ウェブ3.MouseDown, _
        TxtH鋼幅3.MouseDown, _
        TxtH鋼高さ3.MouseDown, _
        TxtJyudanKuiHon4.MouseDown, _
        Txt外径直接4.MouseDown, _
        Txt杭厚直接本4.MouseDown, _
        Txt杭厚直接継4.MouseDown, _
        Txt杭の単重4.MouseDown, _
        Txt杭のヤング係数4.MouseDown, _
        Txt継手位置応力低減率4.MouseDown, _
        Txt継手位置4.MouseDown, _
        Txt埋込長4.MouseDown, _
        Txt杭長4.MouseDown, _
        Txt杭間隔4.MouseDown, _
        TxtH鋼フランジ4.MouseDown, _
        TxtH鋼ウェブ4.MouseDown, _
        TxtH鋼幅4.MouseDown, _
        TxtH鋼高さ4.MouseDown, _
        TxtJyudanKuiHon5.MouseDown, _
        Txt外径直接5.MouseDown, _
        Txt杭厚直接本5.MouseDown, _
        Txt杭厚直接継5.MouseDown, _
        Txt杭の単重5.MouseDown, _
        Txt杭のヤング係数5.MouseDown, _
        Txt継手位置応力低減率5.MouseDown, _
        Txt継手位置5.MouseDown, _
        Txt埋込長5.MouseDown, _
        Txt杭長5.MouseDown, _
        Txt杭間隔5.MouseDown, _
        TxtH鋼フランジ5.MouseDown, _
        TxtH鋼ウェブ5.MouseDown, _
        TxtH鋼幅5.MouseDown, _
        TxtH鋼高さ5.MouseDown, _
        TxtJyudanKuiHon6.MouseDown, _
        Txt外径直接6.MouseDown, _
        Txt杭厚直接本6.MouseDown, _
        Txt杭厚直接継6.MouseDown, _
        Txt杭の単重6.MouseDown, _
        Txt杭のヤング係数6.MouseDown, _
        Txt継手位置応力低減率6.MouseDown, _
        Txt継手位置6.MouseDown, _
        Txt埋込長6.MouseDown, _
        Txt杭長6.MouseDown, _
        Txt杭間隔6.MouseDown, _
        TxtH鋼フランジ6.MouseDown, _
        TxtH鋼ウェブ6.MouseDown, _
        TxtH鋼幅6.MouseDown, _
        TxtH鋼高さ6.MouseDown, _
        TxtJyudanKankaku.MouseDown, _
        txtDenboNen.MouseDown, _
        txtDenboRitu.MouseDown, _
        txtTaiyoNen.MouseDown, _
        Txt杭頭部材料系数コンクリート.MouseDown, _
        Txt杭頭部部材係数0.MouseDown, _
        Txt杭頭部部材係数1.MouseDown, _
        Txt杭頭部部材係数2.MouseDown, _
        Txt杭頭部部材係数3.MouseDown, _
        Txt杭頭部構造物係数0.MouseDown, _
        Txt杭頭部構造物係数1.MouseDown, _
        Txt杭頭部構造物係数2.MouseDown, _
        Txt傾斜角1.MouseDown, _
        Txt傾斜角2.MouseDown, _
        Txt傾斜角3.MouseDown, _
        Txt傾斜角4.MouseDown, _
        Txt傾斜角5.MouseDown, _
        Txt傾斜角6.MouseDown, _
        txtKsInput0.MouseDown, _
        txtKsInput1.MouseDown, _
        txtKcInput0.MouseDown, _
        txtKcInput1.MouseDown, _
        txtAlfa40.MouseDown, _
        txtAlfa50.MouseDown, _
        txtAlfa41.MouseDown, _
        txtAlfa51.MouseDown, _
        txtAlfa42.MouseDown, _
        txtAlfa52.MouseDown, _
        TxtQPitch.MouseDown, _
        TxtCo基準高.MouseDown

        ' Option Strict Off lets this call resolve at run time on the Object sender. Every control
        ' listed in the Handles clause above must therefore expose a SelectAll method. A control
        ' without one still compiles, but raises a MissingMemberException when it is clicked.
        sender.SelectAll()
    End Sub

    '　テキストボックスがフォーカスを失った時に、SetValue と同じ桁数で丸めた文字列にする
    Private Sub TextBox0_Leave(sender As Object, e As EventArgs) Handles txtDenboNen.Leave, txtTaiyoNen.Leave
        ' Val reads only the leading number and ignores spaces and anything after it, so "12abc"
        ' gives 12 and an empty or non-numeric box gives 0. It always expects a period as the
        ' decimal point, so "3,5" gives 3 whatever the regional settings. Format "0" then rounds
        ' to a whole number, so "7.6" becomes "8". The result replaces Text, so the dropped digits
        ' are gone, not just hidden.
        sender.Text = Format(Val(sender.Text), "0")
    End Sub
    Private Sub TextBox00_Leave(sender As Object, e As EventArgs) Handles TxtH鋼高さ1.Leave, TxtH鋼高さ2.Leave, TxtH鋼高さ3.Leave, TxtH鋼高さ4.Leave, TxtH鋼高さ5.Leave, TxtH鋼高さ6.Leave, TxtH鋼幅1.Leave, TxtH鋼幅2.Leave, TxtH鋼幅3.Leave, TxtH鋼幅4.Leave, TxtH鋼幅5.Leave, TxtH鋼幅6.Leave, TxtH鋼ウェブ1.Leave, TxtH鋼ウェブ2.Leave, TxtH鋼ウェブ3.Leave, TxtH鋼ウェブ4.Leave, TxtH鋼ウェブ5.Leave, TxtH鋼ウェブ6.Leave, TxtH鋼フランジ1.Leave, TxtH鋼フランジ2.Leave, TxtH鋼フランジ3.Leave, TxtH鋼フランジ4.Leave, TxtH鋼フランジ5.Leave, TxtH鋼フランジ6.Leave, Txt外径直接1.Leave, Txt外径直接2.Leave, Txt外径直接3.Leave, Txt外径直接4.Leave, Txt外径直接5.Leave, Txt外径直接6.Leave, Txt杭厚直接本1.Leave, Txt杭厚直接本2.Leave, Txt杭厚直接本3.Leave, Txt杭厚直接本4.Leave, Txt杭厚直接本5.Leave, Txt杭厚直接本6.Leave, Txt杭厚直接継1.Leave, Txt杭厚直接継2.Leave, Txt杭厚直接継3.Leave, Txt杭厚直接継4.Leave, Txt杭厚直接継5.Leave, Txt杭厚直接継6.Leave, Txt杭のヤング係数1.Leave, Txt杭のヤング係数2.Leave, Txt杭のヤング係数3.Leave, Txt杭のヤング係数4.Leave, Txt杭のヤング係数5.Leave, Txt杭のヤング係数6.Leave, Txt継手位置応力低減率1.Leave, Txt継手位置応力低減率2.Leave, Txt継手位置応力低減率3.Leave, Txt継手位置応力低減率4.Leave, Txt継手位置応力低減率5.Leave, Txt継手位置応力低減率6.Leave, Txt埋込長1.Leave, Txt埋込長2.Leave, Txt埋込長3.Leave, Txt埋込長4.Leave, Txt埋込長5.Leave, Txt埋込長6.Leave, TxtQPitch.Leave, TxtX.Leave, txtAlfa40.Leave, txtAlfa41.Leave, txtAlfa42.Leave, txtAlfa50.Leave, txtAlfa51.Leave, txtAlfa52.Leave, txtKsInput0.Leave, txtKcInput0.Leave, txtKcInput1.Leave
        ' One decimal: "250" becomes "250.0" and "12.34" becomes "12.3". This is the same "0.0"
        ' text that Cmb系列_SelectedIndexChanged writes into the H-section boxes, so catalog values
        ' and typed values look alike. txtKsInput0 is listed here while its partner txtKsInput1 is
        ' in the two-decimal list, so the pair keep different precision. A disabled box cannot
        ' receive focus and so never raises Leave.
        sender.Text = Format(Val(sender.Text), "0.0")
    End Sub
    Private Sub TextBox000_Leave(sender As Object, e As EventArgs) Handles TxtNeireX_Neire.Leave, TxtNeireX_Tugite.Leave, Txt杭頭部材料系数コンクリート.Leave, Txt杭頭部構造物係数0.Leave, Txt杭頭部構造物係数1.Leave, Txt杭頭部構造物係数2.Leave, Txt杭頭部部材係数0.Leave, Txt杭頭部部材係数1.Leave, Txt杭頭部部材係数2.Leave, Txt杭頭部部材係数3.Leave, txtDenboRitu.Leave, txtKsInput1.Leave
        ' Two decimals: "1" becomes "1.00" and "1.234" becomes "1.23". A negative entry keeps its
        ' sign, so "-0.5" becomes "-0.50". Val also accepts the &H and &O prefixes, so "&H10" is
        ' read as 16 and shown as "16.00". Moving a box from this list to another changes how many
        ' digits survive leaving it.
        sender.Text = Format(Val(sender.Text), "0.00")
    End Sub
    Private Sub TextBox0000_Leave(sender As Object, e As EventArgs) Handles TxtCo基準高.Leave, TxtJyudanKankaku.Leave, TxtJyudanKuiHon2.Leave, TxtJyudanKuiHon3.Leave, TxtJyudanKuiHon4.Leave, TxtJyudanKuiHon5.Leave, TxtJyudanKuiHon6.Leave, Txt傾斜角1.Leave, Txt傾斜角2.Leave, Txt傾斜角3.Leave, Txt傾斜角4.Leave, Txt傾斜角5.Leave, Txt傾斜角6.Leave, Txt杭の単重1.Leave, Txt杭の単重2.Leave, Txt杭の単重3.Leave, Txt杭の単重4.Leave, Txt杭の単重5.Leave, Txt杭の単重6.Leave, Txt杭長1.Leave, Txt杭長2.Leave, Txt杭長3.Leave, Txt杭長4.Leave, Txt杭長5.Leave, Txt杭長6.Leave, Txt杭間隔1.Leave, Txt杭間隔2.Leave, Txt杭間隔3.Leave, Txt杭間隔4.Leave, Txt杭間隔5.Leave, Txt杭間隔6.Leave, Txt継手位置1.Leave, Txt継手位置2.Leave, Txt継手位置3.Leave, Txt継手位置4.Leave, Txt継手位置5.Leave, Txt継手位置6.Leave
        ' Three decimals: "12" becomes "12.000" and "1.23456" becomes "1.235". TxtJyudanKankaku
        ' also has a LostFocus handler that restores the diagram, and the two handlers work
        ' independently. Formatting happens only on Leave, so text set by code is shown as written
        ' until the user enters and leaves the box. Boxes in none of these four lists keep
        ' whatever the user typed.
        sender.Text = Format(Val(sender.Text), "0.000")
    End Sub
End Class
