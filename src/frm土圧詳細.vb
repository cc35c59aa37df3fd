''' <summary>
''' A settings dialog for earth-pressure details that copies values from the shared Doa object into
''' its controls on load, lets the user edit them, and on OK writes each one back only when it
''' differs from the stored value, setting DataFlg to 1 for each change. The other handlers keep the
''' layout consistent while editing: they switch panels and passive-side boxes by formula choice,
''' enable inputs by option, and reformat, select or range-check text boxes. Cancel closes without
''' touching Doa. Three buttons open further dialogs modally.
''' </summary>
Public Class frm土圧詳細
    Private Sub frm土圧詳細_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim B As System.Drawing.Point

        ' Group見かけの震度 takes the panel's own position and Groupθの補正 sits directly below it; the
        ' formula radio handler shows only one of the panel and Group見かけの震度 at a time, so they
        ' share one slot.
        Group見かけの震度.Location = Panel壁面傾斜角.Location
        B = New System.Drawing.Point(Panel壁面傾斜角.Location.X, Panel壁面傾斜角.Location.Y + Panel壁面傾斜角.Height)
        Groupθの補正.Location = B

        ' Siki 0 selects RadioButton4 and any other value selects RadioButton3; checking a radio
        ' raises RadioButton4_CheckedChanged, which sets panel visibility and the passive-side
        ' boxes.
        If Doa.Siki = 0 Then
            RadioButton4.Checked = True
        Else
            RadioButton3.Checked = True
        End If
        ' TeigenSw values outside 0 to 2 check no radio and leave TxtTeigenRitu enabled as the
        ' designer set it; only option 2 makes the rate editable.
        If Doa.TeigenSw = 0 Then
            RadioTeigenSw0.Checked = True
            TxtTeigenRitu.Enabled = False
        ElseIf Doa.TeigenSw = 1 Then
            RadioTeigenSw1.Checked = True
            TxtTeigenRitu.Enabled = False
        ElseIf Doa.TeigenSw = 2 Then
            RadioTeigenSw2.Checked = True
            TxtTeigenRitu.Enabled = True
        End If
        ' One decimal here matches the rounding ButtonOK_Click applies, so an untouched box reads
        ' back equal to the stored value.
        TxtTeigenRitu.Text = Format(Doa.TeigenRitu, "0.0")

        ' Only DISw = 1 counts as on; any other value unchecks the box and disables Button3, which
        ' opens the direct-input dialog.
        If Doa.DISw = 1 Then
            CheckBox1.Checked = True
            Button3.Enabled = True

        Else
            CheckBox1.Checked = False
            Button3.Enabled = False
        End If

        ' 0 means manual seismic input with both side boxes editable; 1, 2 or any other value
        ' falls to a computed method with the boxes disabled.
        If Doa.MSindoSw = 0 Then
            Radio震度入力.Checked = True
            Txt震度入力海側.Enabled = True
            Txt震度入力陸側.Enabled = True
        ElseIf Doa.MSindoSw = 1 Then
            Radio震度荒井横井.Checked = True
            Txt震度入力海側.Enabled = False
            Txt震度入力陸側.Enabled = False
        Else
            Radio震度二健.Checked = True
            Txt震度入力海側.Enabled = False
            Txt震度入力陸側.Enabled = False
        End If

        TextBox2.Text = Format(Doa.β(0), "0.0")
        TextBox1.Text = Format(Doa.β(1), "0.0")
        ' Setting SelectedIndex raises ComboBox1_SelectedIndexChanged, which enables or disables
        ' that side's Φ2 and DKyoukai boxes; an index outside the list's range throws.
        ComboBox1.SelectedIndex = Doa.SouN(0)
        ComboBox2.SelectedIndex = Doa.SouN(1)
        TextBox14.Text = Format(Doa.Φ(0), "0.0")
        TextBox11.Text = Format(Doa.Φ(1), "0.0")
        TextBox10.Text = Format(Doa.Φ2(0), "0.0")
        TextBox9.Text = Format(Doa.Φ2(1), "0.0")
        ' DKyoukai is shown and rounded to three decimals, unlike the one-decimal angles.
        TextBox13.Text = Format(Doa.DKyoukai(0), "0.000")
        TextBox12.Text = Format(Doa.DKyoukai(1), "0.000")
        txtDeltaU0.Text = Format(Doa.δ(0), "0.0")
        txtDeltaR0.Text = Format(Doa.δ(1), "0.0")
        txtDeltaU1.Text = Format(Doa.δe(0), "0.0")
        txtDeltaR1.Text = Format(Doa.δe(1), "0.0")
        txtDeltaU2.Text = Format(Doa.δi(0), "0.0")
        txtDeltaR2.Text = Format(Doa.δi(1), "0.0")

        ' The _j values fill the second set of δ boxes, which are visible only when Siki is 0.
        txtDeltaU0J.Text = Format(Doa.δ_j(0), "0.0")
        txtDeltaR0J.Text = Format(Doa.δ_j(1), "0.0")
        txtDeltaU1J.Text = Format(Doa.δe_j(0), "0.0")
        txtDeltaR1J.Text = Format(Doa.δe_j(1), "0.0")
        txtDeltaU2J.Text = Format(Doa.δi_j(0), "0.0")
        txtDeltaR2J.Text = Format(Doa.δi_j(1), "0.0")

        TextBox4.Text = Format(Doa.α(0), "0.0")
        TextBox3.Text = Format(Doa.α(1), "0.0")
        Txt震度入力海側.Text = Format(Doa.MSindo(0), "0.00")
        Txt震度入力陸側.Text = Format(Doa.MSindo(1), "0.00")
        ' θ補正Sw 0 means no correction; any other value selects the correction radio.
        If Doa.θ補正Sw = 0 Then
            Radioθ補正なし.Checked = True
        Else
            Radioθ補正あり.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Each field follows one pattern: Val reads the leading number (text with no leading number
    ''' gives 0), Math.Round cuts it to the displayed precision, and Doa is written only if the
    ''' result differs by more than K. For example, with Doa.β(0) = 12.3 and text "12.34", the
    ''' rounded value 12.3 differs by 0, so nothing is written and DataFlg stays as it was.
    ''' </summary>
    Private Sub ButtonOK_Click(sender As System.Object, e As System.EventArgs) Handles ButtonOK.Click
        Dim K As Double
        Dim tmpVal As Double
        ' K is far below the smallest step shown (0.001), so any visible edit exceeds it, while
        ' floating-point noise from rounding does not.
        K = 0.00001

        ' Each radio is tested separately; only the checked one can write, and only when the
        ' stored value differs.
        If RadioButton4.Checked = True And Doa.Siki <> 0 Then
            Doa.Siki = 0
            DataFlg = 1
        End If
        If RadioButton3.Checked = True And Doa.Siki <> 1 Then
            Doa.Siki = 1
            DataFlg = 1
        End If

        If RadioTeigenSw0.Checked = True And Doa.TeigenSw <> 0 Then
            Doa.TeigenSw = 0
            DataFlg = 1
        End If
        If RadioTeigenSw1.Checked = True And Doa.TeigenSw <> 1 Then
            Doa.TeigenSw = 1
            DataFlg = 1
        End If
        If RadioTeigenSw2.Checked = True And Doa.TeigenSw <> 2 Then
            Doa.TeigenSw = 2
            DataFlg = 1
        End If

        ' The rate is read even when its box is disabled (TeigenSw 0 or 1), so whatever text the
        ' box holds is still saved.
        tmpVal = Val(TxtTeigenRitu.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.TeigenRitu) > K Then
            Doa.TeigenRitu = tmpVal
            DataFlg = 1
        End If

        If CheckBox1.Checked = True And Doa.DISw <> 1 Then
            Doa.DISw = 1
            DataFlg = 1
        ElseIf CheckBox1.Checked = False And Doa.DISw <> 0 Then
            Doa.DISw = 0
            DataFlg = 1
        End If

        If Radio震度入力.Checked = True And Doa.MSindoSw <> 0 Then
            Doa.MSindoSw = 0
            DataFlg = 1
        End If
        If Radio震度荒井横井.Checked = True And Doa.MSindoSw <> 1 Then
            Doa.MSindoSw = 1
            DataFlg = 1
        End If
        If Radio震度二健.Checked = True And Doa.MSindoSw <> 2 Then
            Doa.MSindoSw = 2
            DataFlg = 1
        End If


        ' Math.Round with no mode rounds exact halves to even, e.g. 12.25 becomes 12.2.
        tmpVal = Val(TextBox2.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.β(0)) > K Then
            Doa.β(0) = tmpVal
            DataFlg = 1
        End If

        tmpVal = Val(TextBox1.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.β(1)) > K Then
            Doa.β(1) = tmpVal
            DataFlg = 1
        End If
        ' Indices are whole numbers, so they are compared directly without the tolerance.
        If ComboBox1.SelectedIndex <> Doa.SouN(0) Then
            Doa.SouN(0) = ComboBox1.SelectedIndex
            DataFlg = 1
        End If
        If ComboBox2.SelectedIndex <> Doa.SouN(1) Then
            Doa.SouN(1) = ComboBox2.SelectedIndex
            DataFlg = 1
        End If
        tmpVal = Val(TextBox14.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.Φ(0)) > K Then
            Doa.Φ(0) = tmpVal
            DataFlg = 1
        End If
        tmpVal = Val(TextBox11.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.Φ(1)) > K Then
            Doa.Φ(1) = tmpVal
            DataFlg = 1
        End If

        tmpVal = Val(TextBox10.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.Φ2(0)) > K Then
            Doa.Φ2(0) = tmpVal
            DataFlg = 1
        End If
        tmpVal = Val(TextBox9.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.Φ2(1)) > K Then
            Doa.Φ2(1) = tmpVal
            DataFlg = 1
        End If

        ' Three decimals here match the "0.000" format used on load and on Leave.
        tmpVal = Val(TextBox13.Text)
        tmpVal = Math.Round(tmpVal, 3)
        If Math.Abs(tmpVal - Doa.DKyoukai(0)) > K Then
            Doa.DKyoukai(0) = tmpVal
            DataFlg = 1
        End If
        tmpVal = Val(TextBox12.Text)
        tmpVal = Math.Round(tmpVal, 3)
        If Math.Abs(tmpVal - Doa.DKyoukai(1)) > K Then
            Doa.DKyoukai(1) = tmpVal
            DataFlg = 1
        End If
        tmpVal = Val(txtDeltaU0.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.δ(0)) > K Then
            Doa.δ(0) = tmpVal
            DataFlg = 1
        End If
        tmpVal = Val(txtDeltaR0.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.δ(1)) > K Then
            Doa.δ(1) = tmpVal
            DataFlg = 1
        End If

        tmpVal = Val(txtDeltaU1.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.δe(0)) > K Then
            Doa.δe(0) = tmpVal
            DataFlg = 1
        End If
        tmpVal = Val(txtDeltaR1.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.δe(1)) > K Then
            Doa.δe(1) = tmpVal
            DataFlg = 1
        End If

        tmpVal = Val(txtDeltaU2.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.δi(0)) > K Then
            Doa.δi(0) = tmpVal
            DataFlg = 1
        End If
        tmpVal = Val(txtDeltaR2.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.δi(1)) > K Then
            Doa.δi(1) = tmpVal
            DataFlg = 1
        End If

        tmpVal = Val(txtDeltaU0J.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.δ_j(0)) > K Then
            Doa.δ_j(0) = tmpVal
            DataFlg = 1
        End If
        tmpVal = Val(txtDeltaR0J.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.δ_j(1)) > K Then
            Doa.δ_j(1) = tmpVal
            DataFlg = 1
        End If

        tmpVal = Val(txtDeltaU1J.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.δe_j(0)) > K Then
            Doa.δe_j(0) = tmpVal
            DataFlg = 1
        End If
        tmpVal = Val(txtDeltaR1J.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.δe_j(1)) > K Then
            Doa.δe_j(1) = tmpVal
            DataFlg = 1
        End If

        tmpVal = Val(txtDeltaU2J.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.δi_j(0)) > K Then
            Doa.δi_j(0) = tmpVal
            DataFlg = 1
        End If
        tmpVal = Val(txtDeltaR2J.Text)
        tmpVal = Math.Round(tmpVal, 1)
        If Math.Abs(tmpVal - Doa.δi_j(1)) > K Then
            Doa.δi_j(1) = tmpVal
            DataFlg = 1
        End If



        ' Seismic values use two decimals and are read even when the boxes are disabled by a
        ' computed-method choice.
        tmpVal = Val(Txt震度入力海側.Text)
        tmpVal = Math.Round(tmpVal, 2)
        If Math.Abs(tmpVal - Doa.MSindo(0)) > K Then
            Doa.MSindo(0) = tmpVal
            DataFlg = 1
        End If
        tmpVal = Val(Txt震度入力陸側.Text)
        tmpVal = Math.Round(tmpVal, 2)
        If Math.Abs(tmpVal - Doa.MSindo(1)) > K Then
            Doa.MSindo(1) = tmpVal
            DataFlg = 1
        End If

        ' Written last among the fields, just before the form closes; Close runs whether or not
        ' anything changed.
        If Radioθ補正なし.Checked = True And Doa.θ補正Sw <> 0 Then
            Doa.θ補正Sw = 0
            DataFlg = 1
        End If
        If Radioθ補正あり.Checked = True And Doa.θ補正Sw <> 1 Then
            Doa.θ補正Sw = 1
            DataFlg = 1
        End If

        'フォームを閉じる
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without reading any control, so edits made in this form are dropped.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles ButtonCancel.Click
        'フォームを閉じる
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both radios raise this event on every switch, one unchecking and one checking, and the
    ''' branch is chosen by the sender's name rather than its Checked state.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton3.CheckedChanged, RadioButton4.CheckedChanged
        If CType(sender, RadioButton).Name = RadioButton4.Name Then
            Panel壁面傾斜角.Visible = False
            Group見かけの震度.Visible = True

            ' The soil-layer combos can be edited only with RadioButton4.
            ComboBox1.Enabled = True
            ComboBox2.Enabled = True

            Groupθの補正.Visible = False
            Lblδ海側受働.Visible = True
            Lblδ陸側受働.Visible = True
            txtDeltaU0J.Visible = True
            txtDeltaU1J.Visible = True
            txtDeltaU2J.Visible = True
            txtDeltaR0J.Visible = True
            txtDeltaR1J.Visible = True
            txtDeltaR2J.Visible = True

            Lblδ海側主働.Text = "海側主働"
            Lblδ陸側主働.Text = "陸側主働"
        Else
            Panel壁面傾斜角.Visible = True
            Group見かけの震度.Visible = False
            ' Forcing index 0 raises ComboBox1_SelectedIndexChanged, which disables the Φ2 and
            ' DKyoukai boxes for both sides, and ButtonOK_Click then saves SouN as 0.
            ComboBox1.SelectedIndex = 0
            ComboBox2.SelectedIndex = 0
            ComboBox1.Enabled = False
            ComboBox2.Enabled = False

            Groupθの補正.Visible = True
            Lblδ海側受働.Visible = False
            Lblδ陸側受働.Visible = False
            txtDeltaU0J.Visible = False
            txtDeltaU1J.Visible = False
            txtDeltaU2J.Visible = False
            txtDeltaR0J.Visible = False
            txtDeltaR1J.Visible = False
            txtDeltaR2J.Visible = False
            ' With the passive boxes hidden, the active-side labels are shortened to the side
            ' names alone.
            Lblδ海側主働.Text = "海側"
            Lblδ陸側主働.Text = "陸側"

        End If

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the unit-weight dialog closes, then control returns here.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        frm単位体積重量.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs when focus leaves any numeric box and rewrites its text at the box's precision, so
    ''' "abc" becomes "0.0". TextBox12 and TextBox13 fall to the last branch and get three decimals.
    ''' WinForms raises Leave before Validating, so the range check on the β boxes sees the
    ''' reformatted text.
    ''' </summary>
    Private Sub TextBox1_Leave(sender As System.Object, e As System.EventArgs) Handles TextBox4.Leave, TextBox3.Leave, Txt震度入力海側.Leave, Txt震度入力陸側.Leave, TextBox9.Leave, TextBox14.Leave, TextBox11.Leave, TextBox10.Leave, TextBox2.Leave, TextBox1.Leave, TextBox12.Leave, TextBox13.Leave, txtDeltaU0.Leave, txtDeltaU1.Leave, txtDeltaU2.Leave, txtDeltaR2.Leave, txtDeltaR1.Leave, txtDeltaR0.Leave, txtDeltaU0J.Leave, txtDeltaU1J.Leave, txtDeltaU2J.Leave, txtDeltaR2J.Leave, txtDeltaR1J.Leave, txtDeltaR0J.Leave, TxtTeigenRitu.Leave
        Dim Box As TextBox
        Box = CType(sender, TextBox)

        If Box.Name = TextBox1.Name Or Box.Name = TextBox2.Name Or Box.Name = TextBox11.Name Or Box.Name = TextBox14.Name Or Box.Name = TextBox10.Name Or Box.Name = TextBox9.Name Or Box.Name = txtDeltaU0.Name Or Box.Name = txtDeltaU1.Name Or Box.Name = txtDeltaU2.Name Or Box.Name = txtDeltaR0.Name Or Box.Name = txtDeltaR1.Name Or Box.Name = txtDeltaR2.Name Or Box.Name = txtDeltaU0J.Name Or Box.Name = txtDeltaU1J.Name Or Box.Name = txtDeltaU2J.Name Or Box.Name = txtDeltaR0J.Name Or Box.Name = txtDeltaR1J.Name Or Box.Name = txtDeltaR2J.Name Or _
           Box.Name = TextBox4.Name Or Box.Name = TextBox3.Name Or Box.Name = TxtTeigenRitu.Name Then
            Box.Text = Format(Val(Box.Text), "0.0")
        ElseIf Box.Name = Txt震度入力海側.Name Or Box.Name = Txt震度入力陸側.Name Then
            Box.Text = Format(Val(Box.Text), "0.00")
        Else
            Box.Text = Format(Val(Box.Text), "0.000")
        End If


    End Sub

    ''' <summary>
    ''' sender is late-bound here, so SelectAll is resolved at run time on the TextBox that was
    ''' clicked.
    ''' </summary>
    Private Sub TextBox1_Mousedown(sender As System.Object, e As System.EventArgs) Handles TextBox4.MouseDown, TextBox3.MouseDown, Txt震度入力海側.MouseDown, Txt震度入力陸側.MouseDown, TxtTeigenRitu.MouseDown, TextBox9.MouseDown, TextBox14.MouseDown, TextBox11.MouseDown, TextBox10.MouseDown, TextBox2.MouseDown, TextBox1.MouseDown, TextBox12.MouseDown, TextBox13.MouseDown, txtDeltaU0.MouseDown, txtDeltaU1.MouseDown, txtDeltaU2.MouseDown, txtDeltaR2.MouseDown, txtDeltaR1.MouseDown, txtDeltaR0.MouseDown, txtDeltaU0J.MouseDown, txtDeltaU1J.MouseDown, txtDeltaU2J.MouseDown, txtDeltaR2J.MouseDown, txtDeltaR1J.MouseDown, txtDeltaR0J.MouseDown
        sender.SelectAll()
    End Sub

    ''' <summary>
    ''' Any β value whose magnitude exceeds 89.9 is rejected: 90 fails, while -89.9 and 89.9 pass.
    ''' Cancelling keeps focus in the box until a valid angle is entered.
    ''' </summary>
    Private Sub TextBox2_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox2.Validating, TextBox1.Validating
        If Math.Abs(Val(sender.text)) > 89.9 Then
            MsgBox("-89.9～89.9度の範囲内の値を入力してください", MsgBoxStyle.Information, "入力エラー")
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The combo's Tag picks the side it controls; index 0 disables that side's Φ2 and DKyoukai
    ''' boxes, and any other index enables them.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        If sender.selectedindex = 0 Then
            If sender.tag = "海側" Then
                TextBox10.Enabled = False
                TextBox13.Enabled = False
            ElseIf sender.tag = "陸側" Then
                TextBox9.Enabled = False
                TextBox12.Enabled = False
            End If
        Else
            If sender.tag = "海側" Then
                TextBox10.Enabled = True
                TextBox13.Enabled = True
            ElseIf sender.tag = "陸側" Then
                TextBox9.Enabled = True
                TextBox12.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Bound to Click rather than CheckedChanged, so the Checked assignments in Load do not reach
    ''' it; Load sets the same Enabled states itself.
    ''' </summary>
    Private Sub Radio見かけの震度切替_Click(sender As System.Object, e As System.EventArgs) Handles Radio震度荒井横井.Click, Radio震度入力.Click, Radio震度二健.Click
        If sender.name = Radio震度入力.Name Then
            Txt震度入力海側.Enabled = True
            Txt震度入力陸側.Enabled = True
        Else
            Txt震度入力海側.Enabled = False
            Txt震度入力陸側.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The unchecking radio also raises this event; the Checked test ignores it so only the newly
    ''' selected option sets the rate box state.
    ''' </summary>
    Private Sub RadioTeigenSw_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioTeigenSw2.CheckedChanged, RadioTeigenSw0.CheckedChanged, RadioTeigenSw1.CheckedChanged
        If sender.checked <> False Then
            If sender.name = RadioTeigenSw2.Name Then
                TxtTeigenRitu.Enabled = True
            Else
                TxtTeigenRitu.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the surcharge-load detail dialog modally.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        frm上載荷重詳細.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reached only while CheckBox1 is checked, since Button3 is disabled otherwise.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        frm受働土圧直接入力.ShowDialog()
    End Sub

    ''' <summary>
    ''' By the time Click fires, the box has already toggled, so sender.checked holds the new state;
    ''' DISw itself is updated only in ButtonOK_Click.
    ''' </summary>
    Private Sub CheckBox1_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox1.Click
        If sender.checked = True Then
            Button3.Enabled = True
        Else
            Button3.Enabled = False
        End If
    End Sub

    Private Sub txtDeltaU0_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDeltaU0.TextChanged

    End Sub
End Class
