''' <summary>
''' Handles tab selection by handing it to the main form, rewrites numeric text boxes to fixed
''' decimal places when they lose focus, and selects all of a box's text on mouse press.
''' </summary>
Public Class frmTab矢板条件

    '   タブ選択イベント
    Private Sub TabControl_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl矢板条件.Selecting
        ' Only the TabControl is passed on, so nothing here cancels the tab switch.
        frmMain.Tab切替Action(sender)
    End Sub

    '　テキストボックスがフォーカスを失った時に有効桁数で丸めた文字列にする
    Private Sub TextBox0_Leave(sender As Object, e As EventArgs) Handles TxtKxx_W.Leave, TxtKxx_ZZ.Leave, TxtKxx_II.Leave, TxtY_ZZ_Input.Leave, TxtY_II_Input.Leave
        ' Val reads the leading number and yields 0 for empty or non-numeric text, so "12.6abc"
        ' becomes 12.6 and is shown as "13".
        sender.Text = Format(Val(sender.Text), "0")        'フォーマット(0）で整数に四捨五入して表示します
    End Sub

    '　テキストボックスがフォーカスを失った時に有効桁数で丸めた文字列にする
    Private Sub TextBox00_Leave(sender As Object, e As EventArgs) Handles TxtKxx_m_A.Leave, TxtY_GaikeiInput.Leave, TxtY_AtusaInput.Leave, TxtY_TugiteYukoInput.Leave, TxtY_AA_Input.Leave
        ' For example, "3.14" becomes "3.1" and an empty box becomes "0.0".
        sender.Text = Format(Val(sender.Text), "0.0")        'フォーマット(0.0）で小数点以下一位まで表示、四捨五入を自動します
    End Sub

    '　テキストボックスがフォーカスを失った時に有効桁数で丸めた文字列にする（形状寸法）
    Private Sub TextBox0000_Leave(sender As Object, e As EventArgs) Handles TxtYaitaChou.Leave, Txt杭間隔Y.Leave
        ' For example, "2" becomes "2.000".
        sender.Text = Format(Val(sender.Text), "0.000")        'フォーマット(0.000）で小数点以下三位まで表示、四捨五入を自動します
    End Sub

    '　マウスボタンを押された時にテキストボックスの全選択を行います
    Private Sub TextBox1_MouseDown(sender As Object, e As EventArgs) Handles TxtYaitaChou.MouseDown, TxtKxx_W.MouseDown, TxtKxx_ZZ.MouseDown, TxtKxx_II.MouseDown, TxtY_GaikeiInput.MouseDown, TxtY_AtusaInput.MouseDown, TxtY_TugiteYukoInput.MouseDown, TxtY_ZZ_Input.MouseDown, TxtY_II_Input.MouseDown, TxtKxx_m_A.MouseDown, Txt杭間隔Y.MouseDown, TxtY_AA_Input.MouseDown
        ' The sender is called late-bound, so the next keystroke replaces the whole value.
        sender.SelectAll()            '　すべてを選択
    End Sub

End Class
