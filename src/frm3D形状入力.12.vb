' Moves the shape data of one 三次元形状 model between the data structure and this dialog's controls,
' and derives the lengths shown from it. SetModelData fills every tab from the model and
' GetModelData reads them back. The arbitrary-block point grid is rebuilt by
' MakeAndSetGrid任意XY_三次元形状 and read back with duplicate points removed and a fixed winding order.
' The input-method check box controls both the grey painting of tabs 2, 4 and 5 and a Selecting
' handler that blocks them. The OK button reads the form, rebuilds the 3D view, runs the error
' check and block conversion, and then closes.
Imports AECLicense2

Partial Public Class frm3D形状入力
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the span along the extension axis that all valid blocks cover, from the smallest
    ''' start Z to the largest end Z+延長, and also writes it to Label1_2. Example: right door stop
    ''' Z=0, 延長=1.5 and an arbitrary block Z=-0.5, 延長=1.0 give 1.5-(-0.5)=2.000.
    ''' </summary>
    Private Function CalTotalLength(ByVal data As 三次元形状) As Double
        ' The sentinels are replaced by the first valid block, so coordinates outside ±99999 would
        ' not be tracked.
        Dim maxLen As Double = -99999  'mm
        Dim minLen As Double = 99999
        Dim flag As Boolean = False


        With data
            '通常形状ブロックの最大長
            If .形状入力方法 = 1 Then
                ' The four fixed 陸閘 parts count only in direct-input mode (形状入力方法 = 1), and only
                ' when every size they have is positive.
                Dim block As 三次元形状陸閘形状情報戸当り右 = .陸閘形状情報.戸当り右
                If (block.形状設定_天端幅 > 0 And
                    block.形状設定_下端幅 > 0 And
                    block.形状設定_高さ > 0 And
                    block.形状設定_延長 > 0) Then
                    ' A block occupies Z through Z+延長, so its far end updates the maximum and its
                    ' base Z updates the minimum.
                    If (maxLen < block.ブロック配置基準_Z + block.形状設定_延長) Then maxLen = block.ブロック配置基準_Z + block.形状設定_延長
                    If (minLen > block.ブロック配置基準_Z) Then minLen = block.ブロック配置基準_Z
                    flag = True
                End If

                Dim block2 As 三次元形状陸閘形状情報戸当り左 = .陸閘形状情報.戸当り左
                If (block2.形状設定_天端幅 > 0 And
                    block2.形状設定_下端幅 > 0 And
                    block2.形状設定_高さ > 0 And
                    block2.形状設定_延長 > 0) Then
                    If (maxLen < block2.ブロック配置基準_Z + block2.形状設定_延長) Then maxLen = block2.ブロック配置基準_Z + block2.形状設定_延長
                    If (minLen > block2.ブロック配置基準_Z) Then minLen = block2.ブロック配置基準_Z
                    flag = True
                End If

                Dim block3 As 三次元形状陸閘形状情報底版開口部 = .陸閘形状情報.底版開口部
                If (block3.形状設定_幅 > 0 And
                    block3.形状設定_高さ > 0 And
                    block3.形状設定_延長 > 0) Then
                    If (maxLen < block3.ブロック配置基準_Z + block3.形状設定_延長) Then maxLen = block3.ブロック配置基準_Z + block3.形状設定_延長
                    If (minLen > block3.ブロック配置基準_Z) Then minLen = block3.ブロック配置基準_Z
                    flag = True
                End If

                Dim block4 As 三次元形状陸閘形状情報底版格納部 = .陸閘形状情報.底版格納部
                If (block4.形状設定_幅 > 0 And
                    block4.形状設定_高さ > 0 And
                    block4.形状設定_延長 > 0) Then
                    If (maxLen < block4.ブロック配置基準_Z + block4.形状設定_延長) Then maxLen = block4.ブロック配置基準_Z + block4.形状設定_延長
                    If (minLen > block4.ブロック配置基準_Z) Then minLen = block4.ブロック配置基準_Z
                    flag = True
                End If
            End If

            '任意形状ブロックの最大長
            For Each block In .任意ブロック形状情報
                ' An arbitrary block counts only with a positive extension and at least three
                ' outline points, which is enough to make a closed section.
                If (block.形状設定_延長 > 0 And
                block.形状設定_構成点.Length > 2) Then
                    If (maxLen < block.ブロック配置基準_Z + block.形状設定_延長) Then maxLen = block.ブロック配置基準_Z + block.形状設定_延長
                    If (minLen > block.ブロック配置基準_Z) Then minLen = block.ブロック配置基準_Z
                    flag = True
                End If
            Next block

            'ブロックが一つもない場合
            If (flag = False) Then
                ' With no valid block the sentinels would give a huge negative length, so both
                ' ends are set to 0 and the result is 0.
                maxLen = 0
                minLen = 0
            End If
        End With

        ' The m unit in the label is the only unit this method applies. The 99999 sentinels above
        ' carry no unit.
        Label1_2.Text = "延長方向の全長：" & (maxLen - minLen).ToString("0.000") & " m"

        Return maxLen - minLen

    End Function

    ''' <summary>
    ''' Returns the clear span between the far end of the right door stop and the base of the left
    ''' one, and writes it to the read-only TextBox2_15.
    ''' </summary>
    Private Function CalSpanLength() As Double
        Dim dblTemp As Double = 0

        ' Left Z minus right Z minus right extension. Example: 5.000 - 0.000 - 1.200 = 3.800. CDbl
        ' throws if any of the three boxes holds non-numeric text.
        dblTemp = CDbl(TextBox2_13.Text) - CDbl(TextBox2_7.Text) - CDbl(TextBox2_11.Text)

        TextBox2_15.Text = dblTemp.ToString("0.000")

        Return dblTemp
    End Function

    ''' <summary>
    ''' Fills every tab from data. Any arbitrary block it shows is the one at index BNo, so BNo must
    ''' be a valid index whenever the array is not empty.
    ''' </summary>
    Private Sub SetModelData(ByVal data As 三次元形状)

        ' CheckBox1_1_CheckedChanged checks this flag, so setting the check box below does not
        ' read the form back into modelData or rebuild the 3D model part-way through loading.
        BlockSetFlag = True  'ブロックデータ設定中（画面更新によるchecked_changedイベントの発生を防ぐ）

        '形状入力方法ラジオボタン（0:各パラメータで設定 1:直接入力）
        If data.形状入力方法 = 0 Then CheckBox1_1.Checked = False Else CheckBox1_1.Checked = True

        ' TabControl1の状態を設定
        TabColorDisabled = Not CheckBox1_1.Checked
        ' Invalidate makes TabControl1_DrawItem repaint the tabs with the new TabColorDisabled
        ' value.
        TabControl1.Invalidate()  ' 再描画してタブの色を更新

        ' CheckedChangedイベントのON/OFF処理を変更
        If CheckBox1_1.Checked = False Then
            ' In parameter mode the door stop and base-slab tabs cannot be selected. In direct
            ' mode the blocking handler is removed.
            AddHandler TabControl1.Selecting, AddressOf TabControl1_Selecting_DisableTabs
        Else
            RemoveHandler TabControl1.Selecting, AddressOf TabControl1_Selecting_DisableTabs
        End If

        '戸当り右
        TextBox2_1.Text = data.陸閘形状情報.戸当り右.名称
        TextBox2_2.Text = data.陸閘形状情報.戸当り右.単位体積重量_飽和.ToString("0.000")
        TextBox2_3.Text = data.陸閘形状情報.戸当り右.単位体積重量_湿潤.ToString("0.000")
        TextBox2_4.Text = data.陸閘形状情報.戸当り右.単位体積重量_水中.ToString("0.000")
        TextBox2_5.Text = data.陸閘形状情報.戸当り右.ブロック配置基準_X.ToString("0.000")
        TextBox2_6.Text = data.陸閘形状情報.戸当り右.ブロック配置基準_Y.ToString("0.000")
        TextBox2_7.Text = data.陸閘形状情報.戸当り右.ブロック配置基準_Z.ToString("0.000")
        TextBox2_8.Text = data.陸閘形状情報.戸当り右.形状設定_天端幅.ToString("0.000")
        TextBox2_9.Text = data.陸閘形状情報.戸当り右.形状設定_下端幅.ToString("0.000")
        TextBox2_10.Text = data.陸閘形状情報.戸当り右.形状設定_高さ.ToString("0.000")
        TextBox2_11.Text = data.陸閘形状情報.戸当り右.形状設定_延長.ToString("0.000")
        ' Colors are stored as HTML color strings and turned back into Color objects here.
        ' GetModelData converts them back with ColorTranslator.ToHtml.
        Panel2_1.BackColor = System.Drawing.ColorTranslator.FromHtml(data.陸閘形状情報.戸当り右.色設定)
        '戸当り左
        TextBox2_12.Text = data.陸閘形状情報.戸当り左.名称
        ' The left door stop has separate boxes only for its name, Z and extension. Its other
        ' values are taken from the right door stop's boxes when the form is read back.
        TextBox2_13.Text = data.陸閘形状情報.戸当り左.ブロック配置基準_Z.ToString("0.000")
        TextBox2_14.Text = data.陸閘形状情報.戸当り左.形状設定_延長.ToString("0.000")
        'スパン長（算出のみで入力項目ではない）
        TextBox2_15.Text = data.陸閘形状情報.底版開口部.計算値_純径間長.ToString("0.000")
        '底版開口部
        TextBox4_1.Text = data.陸閘形状情報.底版開口部.名称
        TextBox4_2.Text = data.陸閘形状情報.底版開口部.単位体積重量_飽和.ToString("0.000")
        TextBox4_3.Text = data.陸閘形状情報.底版開口部.単位体積重量_湿潤.ToString("0.000")
        TextBox4_4.Text = data.陸閘形状情報.底版開口部.単位体積重量_水中.ToString("0.000")
        TextBox4_5.Text = data.陸閘形状情報.底版開口部.ブロック配置基準_X.ToString("0.000")
        TextBox4_6.Text = data.陸閘形状情報.底版開口部.ブロック配置基準_Y.ToString("0.000")
        TextBox4_7.Text = data.陸閘形状情報.底版開口部.ブロック配置基準_Z.ToString("0.000")
        TextBox4_8.Text = data.陸閘形状情報.底版開口部.形状設定_幅.ToString("0.000")
        TextBox4_9.Text = data.陸閘形状情報.底版開口部.形状設定_高さ.ToString("0.000")
        TextBox4_10.Text = data.陸閘形状情報.底版開口部.形状設定_延長.ToString("0.000")
        Panel4_1.BackColor = System.Drawing.ColorTranslator.FromHtml(data.陸閘形状情報.底版開口部.色設定)
        '底版格納部
        TextBox5_1.Text = data.陸閘形状情報.底版格納部.名称
        TextBox5_2.Text = data.陸閘形状情報.底版格納部.単位体積重量_飽和.ToString("0.000")
        TextBox5_3.Text = data.陸閘形状情報.底版格納部.単位体積重量_湿潤.ToString("0.000")
        TextBox5_4.Text = data.陸閘形状情報.底版格納部.単位体積重量_水中.ToString("0.000")
        TextBox5_5.Text = data.陸閘形状情報.底版格納部.ブロック配置基準_X.ToString("0.000")
        TextBox5_6.Text = data.陸閘形状情報.底版格納部.ブロック配置基準_Y.ToString("0.000")
        TextBox5_7.Text = data.陸閘形状情報.底版格納部.ブロック配置基準_Z.ToString("0.000")
        TextBox5_8.Text = data.陸閘形状情報.底版格納部.形状設定_幅.ToString("0.000")
        TextBox5_9.Text = data.陸閘形状情報.底版格納部.形状設定_高さ.ToString("0.000")
        TextBox5_10.Text = data.陸閘形状情報.底版格納部.形状設定_延長.ToString("0.000")
        Panel5_1.BackColor = System.Drawing.ColorTranslator.FromHtml(data.陸閘形状情報.底版格納部.色設定)

        '任意ブロック形状
        '（プルダウン設定）
        If data.任意ブロック形状情報.Length > 0 Then
            ' The combo box lists arbitrary blocks by name in array order, so an item's index
            ' equals its index in 任意ブロック形状情報.
            ComboBox6_1.Items.Clear()

            For i As Integer = 0 To (data.任意ブロック形状情報.Length - 1)
                ComboBox6_1.Items.Add(data.任意ブロック形状情報(i).名称)
            Next i

            ComboBox6_1.SelectedIndex = BNo
            ' Block types map to radio buttons as 0 to 6_1 and 3 to 6_2, with every other value
            ' going to 6_3. Because GetModelData writes 6_3 back as 1, a type such as 2 comes back
            ' as 1.
            If data.任意ブロック形状情報(BNo).ブロック種別 = 0 Then
                RadioButton6_1.Checked = True
            ElseIf data.任意ブロック形状情報(BNo).ブロック種別 = 3 Then
                RadioButton6_2.Checked = True  'ブロックの材質
            Else
                RadioButton6_3.Checked = True
            End If
            TextBox6_1.Text = data.任意ブロック形状情報(BNo).単位体積重量_飽和.ToString("0.000")
            TextBox6_2.Text = data.任意ブロック形状情報(BNo).単位体積重量_湿潤.ToString("0.000")
            TextBox6_3.Text = data.任意ブロック形状情報(BNo).単位体積重量_水中.ToString("0.000")
            TextBox6_4.Text = data.任意ブロック形状情報(BNo).ブロック配置基準_X.ToString("0.000")
            TextBox6_5.Text = data.任意ブロック形状情報(BNo).ブロック配置基準_Y.ToString("0.000")
            TextBox6_6.Text = data.任意ブロック形状情報(BNo).ブロック配置基準_Z.ToString("0.000")
            TextBox6_7.Text = data.任意ブロック形状情報(BNo).形状設定_延長.ToString("0.000")

            MakeAndSetGrid任意XY_三次元形状(GardeNia_GRIDXY, data.任意ブロック形状情報(BNo).形状設定_構成点)
            Panel6_1.BackColor = System.Drawing.ColorTranslator.FromHtml(data.任意ブロック形状情報(BNo).色設定)

            ' The preview point buffer gets one slot more than there are points. cntDispPnt below
            ' gives how many slots are actually used.
            ReDim DispPnt(data.任意ブロック形状情報(BNo).形状設定_構成点.Length)
            For i As Integer = 0 To data.任意ブロック形状情報(BNo).形状設定_構成点.Length - 1
                DispPnt(i) = New System.Drawing.PointF  'Point構造体初期化
                DispPnt(i).X = CSng(data.任意ブロック形状情報(BNo).形状設定_構成点(i).X)
                DispPnt(i).Y = CSng(data.任意ブロック形状情報(BNo).形状設定_構成点(i).Y)
            Next
            cntDispPnt = data.任意ブロック形状情報(BNo).形状設定_構成点.Length
            ' The extents must be computed before the scale, and both after DispPnt is filled,
            ' because the scale depends on the min/max of the preview points.
            Mk_Dan_xyminmax()  'miniMaxxy計算
            Mk_Dan_scl()       'スケールの計算
            ComboBox6_1.Enabled = True
            Button6_2.Enabled = True
            GroupBox6_1.Enabled = True
            GroupBox6_2.Enabled = True
            GroupBox6_3.Enabled = True
            GroupBox6_4.Enabled = True
            GroupBox6_5.Enabled = True
        Else
            'ブロックがないときは空データセット
            ComboBox6_1.Items.Clear()
            ComboBox6_1.Text = ""

            RadioButton6_2.Checked = True
            ' With no arbitrary block, the material option and the default unit weights in TJ are
            ' shown as placeholders, and the arbitrary-block controls are disabled below.
            TextBox6_1.Text = TJ.MCH
            TextBox6_2.Text = TJ.MCS
            TextBox6_3.Text = TJ.MCW
            TextBox6_4.Text = "0.000"
            TextBox6_5.Text = "0.000"
            TextBox6_6.Text = "0.000"
            TextBox6_7.Text = "0.000"

            ' The grid is filled with one default point, so it shows a single row instead of
            ' staying unbuilt.
            Dim TASK As New List(Of 三次元形状任意ブロック形状設定_構成点) From
                  {
                      New 三次元形状任意ブロック形状設定_構成点()
                  }
            MakeAndSetGrid任意XY_三次元形状(GardeNia_GRIDXY, TASK.ToArray)
            Panel6_1.BackColor = System.Drawing.Color.LightGray

            ' An empty preview: cntDispPnt = 0 tells the drawing code there is nothing to plot.
            ReDim DispPnt(0)
            cntDispPnt = 0

            ComboBox6_1.Enabled = False
            Button6_2.Enabled = False
            GroupBox6_1.Enabled = False
            GroupBox6_2.Enabled = False
            GroupBox6_3.Enabled = False
            GroupBox6_4.Enabled = False
            GroupBox6_5.Enabled = False
        End If

        ' Refresh repaints the preview now, using the DispPnt and scale set above.
        PictureBox6_1.Refresh()

        ' Cleared only at the end, so no change-event handling can run against controls that are
        ' only half loaded.
        BlockSetFlag = False

    End Sub

    ''' <summary>
    ''' Writes the form's values into data. CDbl throws on any numeric box holding non-numeric text,
    ''' which leaves data only partly updated.
    ''' </summary>
    Private Sub GetModelData(ByRef data As 三次元形状)

        '形状入力方法ラジオボタン（0:各パラメータで設定 1:直接入力）
        If CheckBox1_1.Checked = False Then data.形状入力方法 = 0 Else data.形状入力方法 = 1

        '戸当り右
        data.陸閘形状情報.戸当り右.名称 = TextBox2_1.Text
        data.陸閘形状情報.戸当り右.単位体積重量_飽和 = CDbl(TextBox2_2.Text)
        data.陸閘形状情報.戸当り右.単位体積重量_湿潤 = CDbl(TextBox2_3.Text)
        data.陸閘形状情報.戸当り右.単位体積重量_水中 = CDbl(TextBox2_4.Text)
        data.陸閘形状情報.戸当り右.ブロック配置基準_X = CDbl(TextBox2_5.Text)
        data.陸閘形状情報.戸当り右.ブロック配置基準_Y = CDbl(TextBox2_6.Text)
        data.陸閘形状情報.戸当り右.ブロック配置基準_Z = CDbl(TextBox2_7.Text)
        data.陸閘形状情報.戸当り右.形状設定_天端幅 = CDbl(TextBox2_8.Text)
        data.陸閘形状情報.戸当り右.形状設定_下端幅 = CDbl(TextBox2_9.Text)
        data.陸閘形状情報.戸当り右.形状設定_高さ = CDbl(TextBox2_10.Text)
        data.陸閘形状情報.戸当り右.形状設定_延長 = CDbl(TextBox2_11.Text)
        data.陸閘形状情報.戸当り右.色設定 = System.Drawing.ColorTranslator.ToHtml(Panel2_1.BackColor)
        '戸当り左
        data.陸閘形状情報.戸当り左.名称 = TextBox2_12.Text
        ' The left door stop has no unit-weight, X/Y, section or color controls of its own, so
        ' these are copied from the right door stop's boxes. The two always share them after a
        ' read-back.
        data.陸閘形状情報.戸当り左.単位体積重量_飽和 = CDbl(TextBox2_2.Text)
        data.陸閘形状情報.戸当り左.単位体積重量_湿潤 = CDbl(TextBox2_3.Text)
        data.陸閘形状情報.戸当り左.単位体積重量_水中 = CDbl(TextBox2_4.Text)
        data.陸閘形状情報.戸当り左.ブロック配置基準_X = CDbl(TextBox2_5.Text)
        data.陸閘形状情報.戸当り左.ブロック配置基準_Y = CDbl(TextBox2_6.Text)
        ' Only Z and extension are read from the left door stop's own boxes.
        data.陸閘形状情報.戸当り左.ブロック配置基準_Z = CDbl(TextBox2_13.Text)
        data.陸閘形状情報.戸当り左.形状設定_天端幅 = CDbl(TextBox2_8.Text)
        data.陸閘形状情報.戸当り左.形状設定_下端幅 = CDbl(TextBox2_9.Text)
        data.陸閘形状情報.戸当り左.形状設定_高さ = CDbl(TextBox2_10.Text)
        data.陸閘形状情報.戸当り左.形状設定_延長 = CDbl(TextBox2_14.Text)
        data.陸閘形状情報.戸当り左.色設定 = System.Drawing.ColorTranslator.ToHtml(Panel2_1.BackColor)
        'スパン長（算出のみであり入出力の項目ではない）
        data.陸閘形状情報.底版開口部.計算値_純径間長 = CDbl(TextBox2_15.Text)
        '底版開口部
        data.陸閘形状情報.底版開口部.名称 = TextBox4_1.Text
        data.陸閘形状情報.底版開口部.単位体積重量_飽和 = CDbl(TextBox4_2.Text)
        data.陸閘形状情報.底版開口部.単位体積重量_湿潤 = CDbl(TextBox4_3.Text)
        data.陸閘形状情報.底版開口部.単位体積重量_水中 = CDbl(TextBox4_4.Text)
        data.陸閘形状情報.底版開口部.ブロック配置基準_X = CDbl(TextBox4_5.Text)
        data.陸閘形状情報.底版開口部.ブロック配置基準_Y = CDbl(TextBox4_6.Text)
        data.陸閘形状情報.底版開口部.ブロック配置基準_Z = CDbl(TextBox4_7.Text)
        data.陸閘形状情報.底版開口部.形状設定_幅 = CDbl(TextBox4_8.Text)
        data.陸閘形状情報.底版開口部.形状設定_高さ = CDbl(TextBox4_9.Text)
        data.陸閘形状情報.底版開口部.形状設定_延長 = CDbl(TextBox4_10.Text)
        data.陸閘形状情報.底版開口部.色設定 = System.Drawing.ColorTranslator.ToHtml(Panel4_1.BackColor)
        '底版格納部
        data.陸閘形状情報.底版格納部.名称 = TextBox5_1.Text
        data.陸閘形状情報.底版格納部.単位体積重量_飽和 = CDbl(TextBox5_2.Text)
        data.陸閘形状情報.底版格納部.単位体積重量_湿潤 = CDbl(TextBox5_3.Text)
        data.陸閘形状情報.底版格納部.単位体積重量_水中 = CDbl(TextBox5_4.Text)
        data.陸閘形状情報.底版格納部.ブロック配置基準_X = CDbl(TextBox5_5.Text)
        data.陸閘形状情報.底版格納部.ブロック配置基準_Y = CDbl(TextBox5_6.Text)
        data.陸閘形状情報.底版格納部.ブロック配置基準_Z = CDbl(TextBox5_7.Text)
        data.陸閘形状情報.底版格納部.形状設定_幅 = CDbl(TextBox5_8.Text)
        data.陸閘形状情報.底版格納部.形状設定_高さ = CDbl(TextBox5_9.Text)
        data.陸閘形状情報.底版格納部.形状設定_延長 = CDbl(TextBox5_10.Text)
        data.陸閘形状情報.底版格納部.色設定 = System.Drawing.ColorTranslator.ToHtml(Panel5_1.BackColor)

        '任意ブロック形状
        If ComboBox6_1.Text <> "" Then
            ' An empty combo box means no arbitrary block exists, so only the block at BNo is
            ' written and all other blocks keep their stored values.
            data.任意ブロック形状情報(BNo).名称 = ComboBox6_1.Items(BNo).ToString()
            'ブロック種別
            If RadioButton6_1.Checked = True Then
                data.任意ブロック形状情報(BNo).ブロック種別 = 0
            ElseIf RadioButton6_2.Checked = True Then
                data.任意ブロック形状情報(BNo).ブロック種別 = 3
            Else
                data.任意ブロック形状情報(BNo).ブロック種別 = 1
            End If
            'その他のパラメータ
            data.任意ブロック形状情報(BNo).単位体積重量_飽和 = CDbl(TextBox6_1.Text)
            data.任意ブロック形状情報(BNo).単位体積重量_湿潤 = CDbl(TextBox6_2.Text)
            data.任意ブロック形状情報(BNo).単位体積重量_水中 = CDbl(TextBox6_3.Text)
            data.任意ブロック形状情報(BNo).ブロック配置基準_X = CDbl(TextBox6_4.Text)
            data.任意ブロック形状情報(BNo).ブロック配置基準_Y = CDbl(TextBox6_5.Text)
            data.任意ブロック形状情報(BNo).ブロック配置基準_Z = CDbl(TextBox6_6.Text)
            data.任意ブロック形状情報(BNo).形状設定_延長 = CDbl(TextBox6_7.Text)

            'データ抽出しリストに追加
            Dim rowcount = GardeNia_GRIDXY.AEC_RowCount - 1
            ' Rows 0 to AEC_RowCount-1 are read in order. A point whose X and Y both exactly equal
            ' an earlier point is dropped, so (1,2),(3,4),(1,2) keeps two points.
            Dim uniquePoints = New List(Of 三次元形状任意ブロック形状設定_構成点)()

            For k = 0 To rowcount
                Dim pt As New 三次元形状任意ブロック形状設定_構成点
                pt.X = CDbl(GardeNia_GRIDXY.Rows(k).Cells(0).Value)
                pt.Y = CDbl(GardeNia_GRIDXY.Rows(k).Cells(1).Value)

                If uniquePoints.Any(Function(p) p.X = pt.X AndAlso p.Y = pt.Y) Then
                    '重複行は抽出しない
                Else
                    ' 一意なデータとしてリストに追加
                    uniquePoints.Add(pt)
                End If
            Next

            '2025.4.9  点の個数チェック（構成点が3点以上の場合のみ向きを判定）
            If uniquePoints.Count >= 3 Then
                ' 面積を計算
                Dim area As Double = 0
                ' The sum of (x2-x1)(y2+y1) around the closed outline is negative for
                ' counterclockwise order. For the square (0,0),(1,0),(1,1),(0,1) the terms are 0,
                ' 0, -2 and 0, so the sum is -2.
                For i = 0 To uniquePoints.Count - 1
                    Dim p1 = uniquePoints(i)
                    Dim p2 = uniquePoints(((i + 1) Mod uniquePoints.Count))
                    area += (p2.X - p1.X) * (p2.Y + p1.Y)
                Next

                ' 面積が負（反時計回り）なら逆転
                If area < 0 AndAlso uniquePoints.Count > 1 Then
                    ' Reversal keeps the first point and reverses the rest. Example: p0,p1,p2,p3
                    ' becomes p0,p3,p2,p1, which gives the square +2, so the stored outline is
                    ' always clockwise.
                    Dim list = New 三次元形状任意ブロック形状設定_構成点(uniquePoints.Count - 1) {}
                    list(0) = uniquePoints(0)
                    For i = 1 To uniquePoints.Count - 1
                        list(i) = uniquePoints(uniquePoints.Count - i)
                    Next
                    uniquePoints = list.ToList()
                End If
            End If

            ''最後に取得したXY座標をブロックデータに追加
            data.任意ブロック形状情報(BNo).形状設定_構成点 = uniquePoints.ToArray()
            ' The points are stored only after the duplicate removal and any reordering, so what
            ' is saved can differ from the rows shown in the grid.
            data.任意ブロック形状情報(BNo).色設定 = System.Drawing.ColorTranslator.ToHtml(Panel6_1.BackColor)

            data.任意ブロック形状情報(BNo).形状設定_構成点 = uniquePoints.ToArray()
            data.任意ブロック形状情報(BNo).色設定 = System.Drawing.ColorTranslator.ToHtml(Panel6_1.BackColor)
        End If

        'ブロック数を表示
        CountBlockText()

    End Sub

    ''' <summary>
    ''' Rebuilds the grid as a fixed 50-row, two-column X/Y table and fills it from 構成点. More than
    ''' 50 points would index past the last row.
    ''' </summary>
    Private Sub MakeAndSetGrid任意XY_三次元形状(ByVal Grid As AEC_GRID, ByVal 構成点 As 三次元形状任意ブロック形状設定_構成点())

        ' GridSetSw stays set for the whole rebuild and is cleared at the end, so it marks that
        ' the grid is being filled from code.
        GridSetSw = True  '(グリッドデータセット中）

        '****** グリッド作成 ******
        'ヘッダー・テキスト設定
        Grid.Set_GridofRowCount_TxtAll(2)

        '行列数を設定
        Grid.ColumnCount = 2
        ' Rows are fixed at 50. AEC_RowCount, set below, records how many of them hold data.
        Grid.RowCount = 50

        '行・列 デフォルトスタイル設定
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)

        '背景色設定
        Grid.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))

        '**** ヘッダーとテキストボックス幅設定
        Grid.RowHeadersWidth = 56

        ' 行・列ヘッダー幅 and テキストボックス幅初期化
        Dim intヘWidth As Single = 0  '行ヘッダー幅
        Dim intヘHeight As Single = 0  '列ヘッドーの高さ

        '行ヘッダー幅計算
        intヘWidth = Grid.RowHeadersWidth

        '列ヘッダー高さ計算
        intヘHeight = Grid.ColumnHeadersHeight

        '列ヘッド テキスト設定
        Grid.Columns(0).HeaderText = "X"
        Grid.Columns(1).HeaderText = "Y"

        '行の高さ、ヘッド幅 再設定
        For dblRow = 0 To Grid.RowCount - 1
            '行高さ設定
            Grid.Rows(dblRow).Height = 23

            '001 2018.11.02 ヘッダー部
            If dblRow < 7 Then
                '列ヘッダー高さ 再計算
                intヘHeight = intヘHeight + Grid.Rows(dblRow).Height
            End If
        Next

        '列幅 再設定
        For dblCol = 0 To Grid.Columns.Count - 1
            'テキストボックス幅設定
            Grid.Columns(dblCol).Width = 71

            '行ヘッダー幅 再計算
            intヘWidth = intヘWidth + Grid.Columns(dblCol).Width
        Next

        'グリッドの幅と高さを計算
        Grid.Width = CInt(intヘWidth + 24)  ' + スクロールバー
        ' The height covers the column header plus seven 23-pixel rows plus 5. The width is 56 +
        ' 2×71 + 24 = 222 pixels, so seven rows are visible and the rest scroll.
        Grid.Height = CInt(intヘHeight + 5)

        '行番号
        Grid.TopLeftHeaderCell.Value = "No."
        '行の右寄せ
        Grid.RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight

        '行・列ヘッドークリック時に、全行又は全列を選択状態にする設定
        Grid.AEC_LineNoFlag = True

        '行・列ヘッドークリック時に、グリッドメニューを表示
        '（全行又は指定範囲を選択して、右クリックメニューを表示）
        Grid.AEC_LineMenuFlag = True

        '各列の入力形式を設定
        '（小数点以下３桁。"#0.00"など「0」の位置を変えると表示形式が変わる。）
        For i = 0 To Grid.ColumnCount - 1
            'GRIDに小数点位置固定設定
            Grid.Set_KetaMoji(i, "#0.000", True)  '2018.06.21
        Next

        Grid.AEC_LineNoFlag = True

        '全ページのエンター移動を有効にする（GRIDページ内の移動のみよりも処理が重いため必要な場合のみ設定）
        '（必須ではない。挙動は確認済み）
        Grid.AEC_EnterFlg = True

        '****** データセット（データが複数の場合ループする） ******
        For i = 0 To 構成点.Length - 1

            '**** 行 ****
            'ヘッダーに行番号を表示
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)

            '****** データ表示 ******
            Grid.Rows(i).Cells(0).Value = Format(構成点(i).X, "0.000")
            ' Values are written as text with three decimals. GetModelData turns them back into
            ' numbers with CDbl.
            Grid.Rows(i).Cells(1).Value = Format(構成点(i).Y, "0.000")

        Next

        'データセットした行数をグリッドに設定
        Grid.AEC_RowCount = 構成点.Length

        'エンター移動でオートフィルをする場合に必要
        '（必須ではない。挙動は確認済み）
        Grid.StandardTab = True

        ''セルを未選択状態に設定
        Grid.CurrentCell = Grid.Item(0, 0)
        ' The current cell is placed at (0,0) and then deselected, so the grid opens with a
        ' current cell but nothing highlighted.
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False  'エラー対策　20201.06.24

        GridSetSw = False   'データセット終了（グリッドデータセット中）

    End Sub

    ''' <summary>
    ''' Ignored while BlockSetFlag is set during SetModelData, so only a user change switches the
    ''' input method here.
    ''' </summary>
    Private Sub CheckBox1_1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1_1.CheckedChanged

        If BlockSetFlag = False Then  'NOT ブロックデータセット中

            Dim checked As Boolean = CheckBox1_1.Checked

            '形状入力方法を切り替わる場合には、切り替わる前のデータの3D図を消す
            If TabControl1.SelectedIndex = 0 Then
                ' On the first tab the current input is read into modelData and the 3D view is
                ' rebuilt before the switch, which drops the view of the previous method's data.
                GetModelData(modelData)
                Make3DModel(PltParts, modelData)
            End If

            ' TabControl1の状態を設定
            TabColorDisabled = Not checked
            TabControl1.Invalidate()  ' 再描画してタブの色を更新

            ' CheckedChangedイベントのON/OFF処理
            If checked = False Then
                ' Uses the TabCancelHandler delegate. SetModelData adds and removes the handler by
                ' AddressOf instead.
                AddHandler TabControl1.Selecting, TabCancelHandler
            Else
                RemoveHandler TabControl1.Selecting, TabCancelHandler
            End If

        End If

    End Sub

    ''' <summary>
    ''' Owner-draws each tab. Only TabPage2, 4 and 5 can look disabled, and only while
    ''' TabColorDisabled is set, so every other tab is always painted as enabled.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim tabControl = DirectCast(sender, TabControl)
        Dim tabPage = tabControl.TabPages(e.Index)
        Dim tabBounds = tabControl.GetTabRect(e.Index)

        Dim tabText = tabPage.Text
        Dim specialTabs = New TabPage() {TabPage2, TabPage4, TabPage5}

        ' 背景色とテキスト色を決定
        Dim isDisabled As Boolean = False
        For Each tab As TabPage In specialTabs
            If tabPage Is tab Then
                isDisabled = TabColorDisabled
                Exit For
            End If
        Next

        ' Disabled tabs use the control background with gray text, and enabled tabs use the window
        ' background with normal text.
        Dim bgColor = If(isDisabled, SystemColors.Control, SystemColors.Window)
        Dim textColor = If(isDisabled, SystemColors.GrayText, SystemColors.ControlText)

        ' 背景色、テキスト、枠線を描画
        Using brush As New SolidBrush(bgColor)
            e.Graphics.FillRectangle(brush, tabBounds)
        End Using
        TextRenderer.DrawText(e.Graphics, tabText, tabControl.Font, tabBounds, textColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        ControlPaint.DrawBorder(e.Graphics, tabBounds, SystemColors.ControlDark, ButtonBorderStyle.Solid)

        ' フォーカスがある場合はフォーカス矩形を描画
        If e.State.HasFlag(DrawItemState.Focus) Then
            ControlPaint.DrawFocusRectangle(e.Graphics, tabBounds)
        End If

    End Sub
    ''' <summary>
    ''' Decides from the stored modelData.形状入力方法, not from the check box state. modelData therefore
    ''' has to be updated before this handler runs for it to follow the check box.
    ''' </summary>
    Private Sub TabControl1_Selecting_DisableTabs(sender As Object, e As TabControlCancelEventArgs)

        ' チェックボックスがチェックされていない場合、特定のタブへの選択を無効にする
        If modelData.形状入力方法 = 0 And (e.TabPage Is TabPage2 OrElse e.TabPage Is TabPage4 OrElse e.TabPage Is TabPage5) Then
            e.Cancel = True ' タブ選択をキャンセル
        End If

        ' In direct-input mode the handler removes itself, so later tab changes are no longer
        ' checked.
        If modelData.形状入力方法 = 1 Then
            RemoveHandler TabControl1.Selecting, TabCancelHandler 'イベントデスクリプター解除
        End If
    End Sub

    ''' <summary>
    ''' The order matters: read the form, rebuild the 3D view, check for errors, convert to a block,
    ''' then copy and close.
    ''' </summary>
    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click

        ' modelData is updated before the check, so a failed ErrorCheck leaves the dialog open but
        ' keeps the edited values in modelData.
        GetModelData(modelData)

        '3Dモデル作成 & 描画
        Make3DModel(PltParts, modelData)

        'エラーチェック
        If ErrorCheck(modelData) = False Then Exit Sub

        'DataConvert.vb 内のブロック造成処理
        ConvertBlock(modelData)

        'ダミーブロックであればダイアログを閉じる
        If IsSameBlk(Blk, DummyBlk) Then
            ' When the converted block equals the dummy block, the dialog closes without CopyBlk
            ' and without clearing OldVerDataFlag.
            CloseFlag = True
            Me.Close()
            Exit Sub
        Else
            'ブロックデータのコピー
            'ブロック付属物の数が0ならば陸閘形状情報 ====> ブロック情報に値をコピー
            CopyBlk()

            '旧バージョン互換 読み込みフラグ OFF
            OldVerDataFlag = False

            ' CloseFlag is set before Me.Close, so any close handling can tell this confirmed
            ' close from other closes.
            CloseFlag = True

            Me.Close()

        End If


    End Sub

End Class
