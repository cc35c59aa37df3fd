Partial Public Class frmTab支持力

    '   タブ選択イベント
    Private Sub TabControl_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl支持.Selecting
        ' Runs on every attempt to change the support page, not only the selected one, so
        ' frmMain's tab handling receives this TabControl itself as the sender.
        frmMain.Tab切替Action(sender)
    End Sub

    Private Sub TabControl支持_GotFocus(sender As Object, e As EventArgs) Handles TabControl支持.GotFocus
        ' The status bar prompt is replaced whenever the tab strip takes focus; other inputs on
        ' these pages set their own prompts on focus.
        frmMain.ToolStripStatusLabel1.Text = "支持力条件を設定してください"
    End Sub

    '   重力式の砂質土の欄では、地盤 (砂質土/粘性土) の図を出す
    Private Sub 重力式_MouseEnter(sender As Object, e As EventArgs) Handles TabPage支持力重力式.MouseEnter, GroupSasituDo.MouseEnter, Panel16.MouseEnter, GroupBox2.MouseEnter, TextBox7.MouseEnter
        ' The handler on frmMain shows the figure, so these areas behave as the 支持層 page does on
        ' frmMain.
        frmMain.TabPage支持層_MouseEnter(sender, e)
    End Sub

    Private Sub TextBox7_GotFocus(sender As Object, e As EventArgs) Handles TextBox7.GotFocus
        frmMain.ToolStripStatusLabel1.Text = "支持層の内部摩擦角φ(度)を入力します"
    End Sub

    Private Sub TextBoxNγNq_GotFocus(sender As Object, e As EventArgs) Handles TextBox9.GotFocus, TextBox10.GotFocus
        frmMain.ToolStripStatusLabel1.Text = "支持力係数Nγ,Nqを入力します(→でφから求めます)"
    End Sub

    '   φ か基準が変わると (基準のクリック、SetValue が Checked で選ぶときは RadioButton27.CheckedChanged: 表示は RadioButton27 で決まる)、その φ の支持力係数を欄の左 (Label132: Nγ, Label128: Nq) に出す (→ で欄へ)
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged, RadioButton27.Click, RadioButton28.Click, RadioButton27.CheckedChanged
        ' The Boolean result is ignored here; a φ outside the graph's range only leaves the labels
        ' at "---".
        NγNq表示()
    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click

    End Sub

    '   許容支持力の計算式の基準ごとに形状係数βの欄がある (計算には選んだ基準の β を使う)
    Private Sub RadioSijiSiki_Click(sender As Object, e As EventArgs) Handles RadioSijiSiki0.Click, RadioSijiSiki1.Click, RadioSijiSiki2.Click
        ' Any sender other than the first two radios falls to Label623, so the message names the
        ' basis whose β column the user just chose.
        Dim Lbl As Label = If(sender Is RadioSijiSiki0, Label621, If(sender Is RadioSijiSiki1, Label622, Label623))
        frmMain.ToolStripStatusLabel1.Text = "形状係数βは「" & Lbl.Text & "」の値を使用します"
    End Sub

    ''' <summary>
    ''' φ (TextBox7) から支持力係数 Nγ (Label132), Nq (Label128) を求める (求められないとき False)。漁港基準はグラフの値
    ''' (SJ_KEISU.CSV を GraphCsvRead が読んだ G_Nγ, G_Nq、φ = 15～40 度の整数)、港湾基準は計算式
    ''' Nq = exp(π tanφ) tan²(45°+φ/2), Nγ = (Nq-1) tan(1.4φ) (グラフの値はこの式の整数度の値)。
    ''' </summary>
    Private Function NγNq表示() As Boolean
        Dim Φ As Double = Val(TextBox7.Text)
        ' The labels are reset first, so a rejected φ never leaves the figures of an earlier φ on
        ' screen.
        Label132.Text = "---" : Label128.Text = "---"
        If RadioButton27.Checked Then
            ' φ is rounded to the nearest whole degree to index the graph arrays, e.g. 14.5 gives
            ' 15 and is accepted, while 40.5 gives 41 and is rejected.
            Dim I As Integer = Int(Φ + 0.5)
            If I < 15 Or I > 40 Then Return False
            Label132.Text = Format(G_Nγ(I), "0.000")
            Label128.Text = Format(G_Nq(I), "0.000")
        Else
            ' Worked at φ = 30: exp(π·tan30°) ≈ 6.134 and tan²60° = 3, so Nq ≈ 18.401; then Nγ =
            ' 17.401·tan42° ≈ 15.668. This branch accepts any φ and always returns True.
            Dim Nq As Double = Math.Exp(Math.PI * Math.Tan(Φ * Math.PI / 180)) * Math.Tan((45 + Φ / 2) * Math.PI / 180) ^ 2
            Label132.Text = Format((Nq - 1) * Math.Tan(1.4 * Φ * Math.PI / 180), "0.000")
            Label128.Text = Format(Nq, "0.000")
        End If
        Return True
    End Function

    '   → : 求めた Nγ, Nq を欄 (TextBox9, TextBox10) に入れる
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' NγNq表示 is run again so the copied values match the current φ and basis, not whatever the
        ' labels showed before.
        If Not NγNq表示() Then
            MsgBox("グラフから読み込めるφは15～40度です", MsgBoxStyle.Exclamation, "支持力係数")
            Exit Sub
        End If
        TextBox9.Text = Label132.Text
        TextBox10.Text = Label128.Text
    End Sub

    '   水位: 自動計算 (陸側水位) か手動設定 (詳細)
    Private Sub RadioButton29_Click(sender As Object, e As EventArgs) Handles RadioButton29.Click, RadioButton61.Click
        ' The 詳細 button is usable only while manual setting (RadioButton61) is checked.
        Button13.Enabled = RadioButton61.Checked
    End Sub

    ''' <summary>
    ''' 手動設定の支持力計算用水位: ケースごとのパターン Kento.DLPtn(5) (0 海側水位, 1 陸側水位, 3 入力値) と入力値 Kento.DL(5)
    ''' (GetFDL の DLSw = 5)。
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' The array index is the DLPtn(5) code; slot 2 is blank, so no pattern 2 can be shown or
        ' chosen.
        Dim Ptn() As String = {"海側", "陸側", "", "入力→"}
        ' GetValue first stores the screen into Kento, so the grid starts from the values
        ' currently shown.
        frmMain.GetValue()
        Dim f As New frm詳細入力
        f.Make_Grid("支持力計算用水位", frm詳細入力.ケース名(), {"海側水位(m)", "陸側水位(m)", "水位パターン", "水位(m)"}, 100)
        With f.AeC_GRID詳細
            .Set_GridofCol_ComboBox(2, "海側|陸側|入力→")
            .Set_KetaMoji(3, "0.000", True)
            ' The sea and land water levels are shown only for reference; only the pattern and the
            ' input level can be edited.
            .Columns(0).ReadOnly = True
            .Columns(1).ReadOnly = True
            For i = 0 To .RowCount - 1
                .Item(0, i).Value = Format(Kento(i).DL(0), "0.000")
                .Item(1, i).Value = Format(Kento(i).DL(1), "0.000")
                ' A pattern code outside 0 to 3 leaves the combo cell empty instead of indexing
                ' past the array.
                If Kento(i).DLPtn(5) >= 0 And Kento(i).DLPtn(5) <= 3 Then .Item(2, i).Value = Ptn(Kento(i).DLPtn(5))
                .Item(3, i).Value = Format(Kento(i).DL(5), "0.000")
            Next
            .Set_CellTVal(3, 2, "海側")
            .Set_CellTVal(3, 2, "陸側")
            .Set_GridofCellEditData()
            If f.ShowDialog() = DialogResult.OK Then
                For i = 0 To .RowCount - 1
                    ' A cell with no choice reads as an empty string and matches the blank slot 2,
                    ' and unknown text gives -1; the next test rejects both, so the stored pattern
                    ' stays.
                    Dim P As Integer = Array.IndexOf(Ptn, CStr(.Item(2, i).Value))
                    ' DataFlg is raised only when the pattern really differs from the stored one.
                    If P >= 0 And P <> 2 And P <> Kento(i).DLPtn(5) Then
                        Kento(i).DLPtn(5) = P
                        DataFlg = 1
                    End If
                    ' The input level is read back into Kento(i).DL(5) with 3 decimals; a return
                    ' of 1 from Get_Cell also raises DataFlg.
                    If f.Get_Cell(Kento(i).DL(5), i, 3, 3) = 1 Then DataFlg = 1
                Next
            End If
        End With
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here after its
        ' grid has been read.
        f.Dispose()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        frm単位体積重量.ShowDialog()
    End Sub

    '   N1,N2 の設定方法 (入力値 / 土質条件から計算) で N値の欄を切り替える
    Private Sub RadioN1N2Ptn_CheckedChanged(sender As Object, e As EventArgs) Handles RadioN1N2Ptn0.CheckedChanged, RadioN1N2Ptn1.CheckedChanged
        ' CheckedChanged also fires on the radio being cleared; only the newly checked one goes
        ' on, so the action runs once per switch.
        If sender.Checked = False Then Exit Sub
        Kui.Siji_N1N2Ptn = If(sender Is RadioN1N2Ptn0, 0, 1)
        frmMain.打設工法RadioButton_Action()
    End Sub

    '   杭重量: 杭諸元から計算 (腐食前後・浮力) か入力値 (詳細)
    Private Sub RadioSiji_KuiWInputSw_CheckedChanged(sender As Object, e As EventArgs) Handles RadioSiji_KuiWInputSw0.CheckedChanged, RadioSiji_KuiWInputSw1.CheckedChanged
        ' The two radios are exclusive, so exactly one of the two weight panels is enabled.
        Panel杭重量0.Enabled = RadioSiji_KuiWInputSw0.Checked
        Panel杭重量1.Enabled = RadioSiji_KuiWInputSw1.Checked
    End Sub

    '   浮力を考慮するとき (2, 3) だけ杭浮力用の水位を設定する
    Private Sub RadioSiji_KuiWAutoSW_CheckedChanged(sender As Object, e As EventArgs) Handles RadioSiji_KuiWAutoSW0.CheckedChanged, RadioSiji_KuiWAutoSW1.CheckedChanged, RadioSiji_KuiWAutoSW2.CheckedChanged, RadioSiji_KuiWAutoSW3.CheckedChanged
        ' Patterns 2 and 3 take buoyancy into account, so only they need the water-level dialog.
        Button11.Enabled = RadioSiji_KuiWAutoSW2.Checked Or RadioSiji_KuiWAutoSW3.Checked
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        frmMain.GetValue()
        frm杭浮力用水位.ShowDialog()
    End Sub

    '   杭重量の入力値 Kui.Siji_KuiWInputValue(ケース, 列) (kN)
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        frmMain.GetValue()
        Dim f As New frm詳細入力
        ' One row per case and one column per pile row (Kui.RetuN); cell (i, j) maps to
        ' Siji_KuiWInputValue(i, j).
        f.Make_Grid("支持力計算で使用する杭重量(kN)", frm詳細入力.ケース名(), frm詳細入力.列名(Kui.RetuN), 90)
        With f.AeC_GRID詳細
            For j = 0 To .ColumnCount - 1
                .Set_KetaMoji(j, "0.00", True)
                For i = 0 To .RowCount - 1
                    .Item(j, i).Value = Format(Kui.Siji_KuiWInputValue(i, j), "0.00")
                Next
            Next
            If f.ShowDialog() = DialogResult.OK Then
                For j = 0 To .ColumnCount - 1
                    For i = 0 To .RowCount - 1
                        ' Each cell is written back with 2 decimals; DataFlg is raised when
                        ' Get_Cell returns 1 for any cell.
                        If f.Get_Cell(Kui.Siji_KuiWInputValue(i, j), i, j, 2) = 1 Then DataFlg = 1
                    Next
                Next
            End If
        End With
        f.Dispose()
    End Sub

    '　テキストボックスがフォーカスを失った時に、SetValue と同じ桁数で丸めた文字列にする
    Private Sub TextBox00_Leave(sender As Object, e As EventArgs) Handles TextBox7.LostFocus, TxtN1_0.Leave, TxtN1_1.Leave, TxtN1_2.Leave, TxtN1_3.Leave, TxtN1_4.Leave, TxtN1_5.Leave, TxtN2_0.Leave, TxtN2_1.Leave, TxtN2_2.Leave, TxtN2_3.Leave, TxtN2_4.Leave, TxtN2_5.Leave, TxtYaitaSijiAlfa.Leave, TxtYaitaSijiBeta.Leave
        ' Val turns text that is not numeric into 0, so "abc" becomes "0.0" and "12.34" becomes
        ' "12.3".
        sender.Text = Format(Val(sender.Text), "0.0")
    End Sub
    Private Sub TextBox000_Leave(sender As Object, e As EventArgs) Handles TxtHei_0.Leave, TxtHei_1.Leave, TxtHei_2.Leave, TxtHei_3.Leave, TxtHei_4.Leave, TxtHei_5.Leave, Txta_0.Leave, Txta_1.Leave, Txta_2.Leave, Txta_3.Leave, Txta_4.Leave, Txta_5.Leave, Txtqu_0.Leave, Txtqu_1.Leave, Txtqu_2.Leave, Txtqu_3.Leave, Txtqu_4.Leave, Txtqu_5.Leave, TxtSijiBeta0.Leave, TxtSijiBeta1.Leave, TxtSijiBeta2.Leave
        ' Same normalising with 2 decimals for the unit weights, a, qu and the β factors.
        sender.Text = Format(Val(sender.Text), "0.00")
    End Sub
    Private Sub TextBox0000_Leave(sender As Object, e As EventArgs) Handles TextBox9.Leave, TextBox10.Leave, TextBox10.LostFocus, TxtG2DNai.Leave, TxtG2DGai.Leave, txtD1Nai.Leave, txtD2Nai.Leave, txtD1Gai.Leave, txtD2Gai.Leave, txtNendok.Leave, TxtNendoc.Leave, TxtNendoDL.Leave
        ' Three decimals for Nγ, Nq and the depth and cohesion inputs, the same figures the →
        ' button copies in.
        sender.Text = Format(Val(sender.Text), "0.000")
    End Sub

    '　マウスボタンを押された時にテキストボックスの全選択を行います
    Private Sub TextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles TextBox7.MouseDown, TextBox9.MouseDown, TextBox10.MouseDown, TxtG2DNai.MouseDown, TxtG2DGai.MouseDown, txtD1Nai.MouseDown, txtD2Nai.MouseDown, txtD1Gai.MouseDown, txtD2Gai.MouseDown, txtNendok.MouseDown, TxtNendoc.MouseDown, TxtNendoDL.MouseDown, TxtSijiBeta0.MouseDown, TxtSijiBeta1.MouseDown, TxtSijiBeta2.MouseDown, TxtN1_0.MouseDown, TxtN1_1.MouseDown, TxtN1_2.MouseDown, TxtN1_3.MouseDown, TxtN1_4.MouseDown, TxtN1_5.MouseDown, TxtN2_0.MouseDown, TxtN2_1.MouseDown, TxtN2_2.MouseDown, TxtN2_3.MouseDown, TxtN2_4.MouseDown, TxtN2_5.MouseDown, TxtHei_0.MouseDown, TxtHei_1.MouseDown, TxtHei_2.MouseDown, TxtHei_3.MouseDown, TxtHei_4.MouseDown, TxtHei_5.MouseDown, Txta_0.MouseDown, Txta_1.MouseDown, Txta_2.MouseDown, Txta_3.MouseDown, Txta_4.MouseDown, Txta_5.MouseDown, Txtqu_0.MouseDown, Txtqu_1.MouseDown, Txtqu_2.MouseDown, Txtqu_3.MouseDown, Txtqu_4.MouseDown, Txtqu_5.MouseDown, TxtYaitaSijiAlfa.MouseDown, TxtYaitaSijiBeta.MouseDown
        ' Selecting all on mouse down lets a click replace the whole value at once.
        sender.SelectAll()
    End Sub

End Class
