' Handles the main window's menu items, radio buttons and buttons: it switches input controls on
' or off, greys and locks rows of the pile-head grid, swaps the pile-head guide picture, and opens
' sub-dialogs. Most handlers first pull the screen into the shared Jo and Kui records through
' GetValue. After a dialog closes they push results back with SetValue or by writing text boxes
' directly. KuiNoコントロール制御 and SetWhiteGray杭頭部グリッド are public so other code can drive visibility
' and editability from the current foundation type, calculation pattern, row count and check
' method.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base Dispose sits in Finally, so it still runs when disposing the component
        ' container throws.
        Try
            ' Managed components are released only on an explicit Dispose, not when called from
            ' finalisation with disposing False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。

    Private Sub ライセンス認証ユーザーページToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ライセンス認証ユーザーページToolStripMenuItem.Click
        '-----------------------------------------------------------------------
        '   ライセンス装着ページへジャンプ
        '-----------------------------------------------------------------------
        ChDrive(Kyo_PATH)
        ' Sets the process's current drive and folder to the install path before launching the
        ' browser, so relative paths resolve from there.
        ChDir(Kyo_PATH)

        Dim tmpUserID As String = g_UserID
        Dim tmpPass As String = g_UserPass
        ' The query string is built up front from the logged-in user's ID and password, joined
        ' with a mix of & and +, which both concatenate Strings here.
        Dim licenseURLAdd = "?imp_Login_ID=" & tmpUserID & "&imp_PassWord=" + tmpPass + "&auto"

        Dim licenseURL As String

        ' If either credential is empty the whole query is dropped, so the bare login page opens
        ' instead of the automatic-login form.
        If tmpUserID = "" Or tmpPass = "" Then
            licenseURLAdd = ""
        End If

        licenseURL = "https://license.vendor.example/user/login.jsp" & licenseURLAdd
        ' A failed launch, for example no handler for the address, is shown to the user as a
        ' warning rather than propagating.
        Try
            ShellOpen(licenseURL)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Picks one of three guide images for the pile-head picture box from the grid row just
    ''' entered. Rows 10 to 12 and rows 3 to 4 match the row groups that SetWhiteGray杭頭部グリッド unlocks
    ''' for tags 11 and 3. Row 11 shows the 部分 image, row 4 the 安全 image, and any other row the 共通
    ''' one.
    ''' </summary>
    Private Sub AeC_GRID杭頭部_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If 10 <= e.RowIndex And e.RowIndex <= 12 Then
            ' Each entry loads the PNG afresh from the Material folder under the install path, so
            ' a missing file raises here.
            Dim tmyImageRD As System.Drawing.Image = System.Drawing.Image.FromFile(Kyo_PATH & "/Material/" & "mng杭頭部部分.png")

            frmTab杭条件.Pic杭頭部.BackgroundImage = tmyImageRD
            frmTab杭条件.Pic杭頭部.BackgroundImageLayout = ImageLayout.Center
        ElseIf 3 <= e.RowIndex And e.RowIndex <= 4 Then
            Dim tmyImageRD As System.Drawing.Image = System.Drawing.Image.FromFile(Kyo_PATH & "/Material/" & "mng杭頭部安全.png")

            frmTab杭条件.Pic杭頭部.BackgroundImage = tmyImageRD
            frmTab杭条件.Pic杭頭部.BackgroundImageLayout = ImageLayout.Center
        Else
            Dim tmyImageRD As System.Drawing.Image = System.Drawing.Image.FromFile(Kyo_PATH & "/Material/" & "mng杭頭部共通.png")

            frmTab杭条件.Pic杭頭部.BackgroundImage = tmyImageRD
            frmTab杭条件.Pic杭頭部.BackgroundImageLayout = ImageLayout.Center
        End If
    End Sub

    ''' <summary>
    ''' GetValue must run first so the dialog works on the current screen inputs.
    ''' </summary>
    Private Sub 沈下によるデータ移動ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 沈下によるデータ移動ToolStripMenuItem.Click

        GetValue()

        frm沈下によるデータ移動.ShowDialog()
        ' Only an EndType of 0 writes the dialog's changes back with SetValue and refreshes the
        ' design tab; any other value leaves the screen untouched.
        If frm沈下によるデータ移動.EndType = 0 Then
            SetValue()
            ToolStrip2ClickAction(Me.TabControl設計)
        End If

    End Sub


    ''' <summary>
    ''' Colours rows of the pile-head grid white and editable when Flg is True, or grey and
    ''' read-only when False. The row set is chosen by tag: 0 gives rows 1 and 2, 3 gives rows 3 and
    ''' 4, 10 gives rows 1, 2, 5 and 6, 11 gives rows 10 to 12, and 13 gives rows 7 to 9. Any other
    ''' tag changes nothing in the first block. The grid must have at least 13 rows.
    ''' </summary>
    Public Sub SetWhiteGray杭頭部グリッド(ByVal Grid As AEC_GRID, ByVal tag As Integer, ByVal Flg As Boolean)
        Dim I As Integer

        If tag = 0 Then
            For I = 0 To Grid.Columns.Count - 1
                If Flg Then
                    Grid.Rows(1).Cells(I).Style.BackColor = Color.White
                    Grid.Rows(1).Cells(I).ReadOnly = False

                    Grid.Rows(2).Cells(I).Style.BackColor = Color.White
                    Grid.Rows(2).Cells(I).ReadOnly = False
                Else
                    Grid.Rows(1).Cells(I).Style.BackColor = Color.Gray
                    Grid.Rows(1).Cells(I).ReadOnly = True
                    Grid.Rows(2).Cells(I).Style.BackColor = Color.Gray
                    Grid.Rows(2).Cells(I).ReadOnly = True
                End If
            Next
        ElseIf tag = 3 Then
            For I = 0 To Grid.Columns.Count - 1
                If Flg Then
                    Grid.Rows(3).Cells(I).Style.BackColor = Color.White
                    Grid.Rows(3).Cells(I).ReadOnly = False

                    Grid.Rows(4).Cells(I).Style.BackColor = Color.White
                    Grid.Rows(4).Cells(I).ReadOnly = False
                Else
                    Grid.Rows(3).Cells(I).Style.BackColor = Color.Gray
                    Grid.Rows(3).Cells(I).ReadOnly = True
                    Grid.Rows(4).Cells(I).Style.BackColor = Color.Gray
                    Grid.Rows(4).Cells(I).ReadOnly = True
                End If
            Next
        ElseIf tag = 10 Then
            For I = 0 To Grid.Columns.Count - 1
                If Flg Then
                    Grid.Rows(1).Cells(I).Style.BackColor = Color.White
                    Grid.Rows(1).Cells(I).ReadOnly = False

                    Grid.Rows(2).Cells(I).Style.BackColor = Color.White
                    Grid.Rows(2).Cells(I).ReadOnly = False

                    Grid.Rows(5).Cells(I).Style.BackColor = Color.White
                    Grid.Rows(5).Cells(I).ReadOnly = False

                    Grid.Rows(6).Cells(I).Style.BackColor = Color.White
                    Grid.Rows(6).Cells(I).ReadOnly = False
                Else
                    Grid.Rows(1).Cells(I).Style.BackColor = Color.Gray
                    Grid.Rows(1).Cells(I).ReadOnly = True

                    Grid.Rows(2).Cells(I).Style.BackColor = Color.Gray
                    Grid.Rows(2).Cells(I).ReadOnly = True

                    Grid.Rows(5).Cells(I).Style.BackColor = Color.Gray
                    Grid.Rows(5).Cells(I).ReadOnly = True

                    Grid.Rows(6).Cells(I).Style.BackColor = Color.Gray
                    Grid.Rows(6).Cells(I).ReadOnly = True
                End If
            Next
        ElseIf tag = 11 Then
            For I = 0 To Grid.Columns.Count - 1
                If Flg Then
                    Grid.Rows(10).Cells(I).Style.BackColor = Color.White
                    Grid.Rows(10).Cells(I).ReadOnly = False

                    Grid.Rows(11).Cells(I).Style.BackColor = Color.White
                    Grid.Rows(11).Cells(I).ReadOnly = False

                    Grid.Rows(12).Cells(I).Style.BackColor = Color.White
                    Grid.Rows(12).Cells(I).ReadOnly = False
                Else
                    Grid.Rows(10).Cells(I).Style.BackColor = Color.Gray
                    Grid.Rows(10).Cells(I).ReadOnly = True

                    Grid.Rows(11).Cells(I).Style.BackColor = Color.Gray
                    Grid.Rows(11).Cells(I).ReadOnly = True

                    Grid.Rows(12).Cells(I).Style.BackColor = Color.Gray
                    Grid.Rows(12).Cells(I).ReadOnly = True
                End If
            Next
        ElseIf tag = 13 Then
            For I = 0 To Grid.Columns.Count - 1
                If Flg Then
                    Grid.Rows(7).Cells(I).Style.BackColor = Color.White
                    Grid.Rows(7).Cells(I).ReadOnly = False

                    Grid.Rows(8).Cells(I).Style.BackColor = Color.White
                    Grid.Rows(8).Cells(I).ReadOnly = False

                    Grid.Rows(9).Cells(I).Style.BackColor = Color.White
                    Grid.Rows(9).Cells(I).ReadOnly = False
                Else
                    Grid.Rows(7).Cells(I).Style.BackColor = Color.Gray
                    Grid.Rows(7).Cells(I).ReadOnly = True

                    Grid.Rows(8).Cells(I).Style.BackColor = Color.Gray
                    Grid.Rows(8).Cells(I).ReadOnly = True

                    Grid.Rows(9).Cells(I).Style.BackColor = Color.Gray
                    Grid.Rows(9).Cells(I).ReadOnly = True
                End If
            Next
        End If

        ' This second pass runs after the tag block and can override it. If Jo.Kento方法 is 0 or tag
        ' is below 10, rows 5 to 12 are forced grey and read-only; otherwise rows 3 and 4 are. For
        ' example, tag 3 with Flg True leaves rows 3 and 4 editable and rows 5 to 12 locked. Tag
        ' 11 with Kento方法 1 leaves rows 10 to 12 editable and rows 3 and 4 locked. Tag 10 with
        ' Kento方法 0 unlocks rows 5 and 6, then immediately locks them again.
        If Jo.Kento方法 = 0 Or tag < 10 Then
            For I = 0 To Grid.Columns.Count - 1

                Grid.Rows(5).Cells(I).Style.BackColor = Color.Gray
                Grid.Rows(6).Cells(I).Style.BackColor = Color.Gray
                Grid.Rows(7).Cells(I).Style.BackColor = Color.Gray
                Grid.Rows(8).Cells(I).Style.BackColor = Color.Gray
                Grid.Rows(9).Cells(I).Style.BackColor = Color.Gray
                Grid.Rows(10).Cells(I).Style.BackColor = Color.Gray
                Grid.Rows(11).Cells(I).Style.BackColor = Color.Gray
                Grid.Rows(12).Cells(I).Style.BackColor = Color.Gray
                Grid.Rows(5).Cells(I).ReadOnly = True
                Grid.Rows(6).Cells(I).ReadOnly = True
                Grid.Rows(7).Cells(I).ReadOnly = True
                Grid.Rows(8).Cells(I).ReadOnly = True
                Grid.Rows(9).Cells(I).ReadOnly = True
                Grid.Rows(10).Cells(I).ReadOnly = True
                Grid.Rows(11).Cells(I).ReadOnly = True
                Grid.Rows(12).Cells(I).ReadOnly = True
            Next

        Else
            For I = 0 To Grid.Columns.Count - 1
                Grid.Rows(3).Cells(I).Style.BackColor = Color.Gray
                Grid.Rows(4).Cells(I).Style.BackColor = Color.Gray
                Grid.Rows(3).Cells(I).ReadOnly = True
                Grid.Rows(4).Cells(I).ReadOnly = True
            Next
        End If


    End Sub

    Private Sub Radio中堀工法H24CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Reads the radio button's Tag through late binding, so the Tag must convert to Integer or
        ' this line throws.
        Dim tmpTag As Integer = sender.tag
        中堀工法H24コントール制御(tmpTag)


    End Sub

    Private Sub RadioZcaLimitSw0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioZcaLimitSw1.CheckedChanged, RadioZcaLimitSw0.CheckedChanged

        ' Both buttons share this handler, and the outcome depends only on which button raised the
        ' event, not on its Checked value: Sw0 disables the limit text box and any other sender
        ' enables it.
        If CType(sender, RadioButton).Name = Me.RadioZcaLimitSw0.Name Then
            TxtZcaLimit.Enabled = False
        Else
            TxtZcaLimit.Enabled = True
        End If

    End Sub

    Private Sub chk杭頭部RootSw_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk杭頭部RootSw.CheckedChanged
        ' sender.Checked is late-bound. One check box turns the pile-head tab page and the
        ' reinforcement and concrete groups on or off together.
        If sender.Checked = True Then
            frmTab杭条件.TabPage杭頭部.Enabled = True
            GroupBox鉄筋.Enabled = True
            GroupBoxコンクリート.Enabled = True
        Else
            frmTab杭条件.TabPage杭頭部.Enabled = False
            GroupBox鉄筋.Enabled = False
            GroupBoxコンクリート.Enabled = False
        End If


    End Sub

    Private Sub RadioBanatuForFrameSw0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioBanatuForFrameSw1.CheckedChanged, RadioBanatuForFrameSw0.CheckedChanged

        ' Same pattern as the Zca limit pair: Sw0 disables the slab-thickness value box and Sw1
        ' enables it.
        If CType(sender, RadioButton).Name = RadioBanatuForFrameSw0.Name Then
            txtBanatuForFrameValue.Enabled = False
        Else
            txtBanatuForFrameValue.Enabled = True
        End If

    End Sub

    Private Sub Button25_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn部分係数詳細重力H30.Click

        frm部分係数H30重.ShowDialog()

    End Sub
    Private Sub Button設計震度算出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn設計震度算出.Click

        ' Clears the shared message text before the checks below run.
        CWMsg = ""

        '-------------------------------------------------------------
        'データ取得
        '-------------------------------------------------------------
        GetValue()
        '-------------------------------------------------------------
        '項目確認
        '-------------------------------------------------------------
        If Jo.KhAllFlg = 0 And Jo.KisoPtn = 2 Then
            ' Each check below shows a warning and stops before the seismic-coefficient dialog
            ' opens, so the text boxes and the print switch keep their previous values.
            MsgBox("固有周期及び加速度応答スペクトルから算定は「矢板式」では選択できません！", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "確認")
            Exit Sub
        End If

        ' Get_Jou(1) returning -1 is taken to mean no earthquake case has been set up.
        If Get_Jou(1) = -1 Then
            MsgBox("地震時の検討がありません！", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "確認")
            Exit Sub
        End If

        ' Only Kento方法 2 is accepted; the message ties that value to the partial coefficient
        ' method.
        If Jo.Kento方法 <> 2 Then
            MsgBox("設計震度(固有周期及び加速度応答スペクトルから算定)は" & vbCrLf & _
                   "部分係数法(H30港湾基準)のみ有効です！", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "確認")
            Exit Sub
        End If
        ' When the input slab thickness is in use, any value below 0.0001 counts as zero or
        ' negative and is rejected.
        If Kui.BanatuForFrameSw = 1 AndAlso Kui.BanatuForFrameValue < 0.0001 Then

            MsgBox("解析に使用する版厚(入力値)が0以下となっています！" & vbCrLf & _
                   "【設計条件】－【共通】", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "確認")
            Exit Sub

        End If
        ' Rejects an axial spring coefficient choice of 1 for calculation patterns 0 and 1 under
        ' Kento方法 2.
        If Jo.Kento方法 = 2 And (Kui.CalPtn = 0 Or Kui.CalPtn = 1) And Kui.ATypeInput = 1 Then

            MsgBox("部分係数法(H30港湾基準)で杭の軸方向バネ定数Kvの係数aに「H24道路橋示方書」は選択できません" & vbCrLf & _
                    "：【杭条件】－【計算条件】" & vbCrLf _
                    , MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "確認")
            Exit Sub
        End If


        ' Cal_Fp 1 means earlier results exist; the user is only told they will be shown as-is,
        ' and processing continues.
        If SindoSansyutu.Cal_Fp = 1 Then
            MsgBox("前回の計算結果を表示します。" & vbCrLf & "堤体諸元、土質諸元等に変更があった場合は再計算してください！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "注意!")

        End If
        震度帳票PrnSw = -1

        frmShindo.WST_FPATH = Kyo_DATA_PATH     '波形ファイルの選択はプロジェクトのフォルダから
        ' The print switch is set to -1 before the dialog opens, then ends at 1 on OK and 0
        ' otherwise, so later printing can tell whether a coefficient was accepted.
        frmShindo.ShowDialog(Me)
        If frmShindo.OKFlg = 1 Then

            ' The same value, SndData at the index Cmb_Fpc picked in the dialog, fills the
            ' earth-pressure, inertia and hydrodynamic boxes. It is formatted to two decimals, so
            ' 0.153 becomes 0.15.
            Txt震度土圧.Text = Format(SindoSansyutu.SndData(SindoSansyutu.Cmb_Fpc), "0.00")
            Txt震度慣性力.Text = Format(SindoSansyutu.SndData(SindoSansyutu.Cmb_Fpc), "0.00")
            Txt震度動水圧.Text = Format(SindoSansyutu.SndData(SindoSansyutu.Cmb_Fpc), "0.00")
            震度帳票PrnSw = 1
        Else
            震度帳票PrnSw = 0
        End If


    End Sub
    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The splash form is released once the main window has been shown for the first time.
        frmSplash.Dispose()
    End Sub
    Private Sub TxtTxtYaitaChou_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Disp_杭寸法Message(21)
    End Sub
    Public Sub KuiNoコントロール制御(ByVal KisoPtn As Integer, ByVal CalPtn As Integer, ByVal RNo As Integer)
        Dim PnlPanel(5) As Panel
        Dim Lbl列No(5) As Label
        Dim TxtN1(5) As TextBox
        Dim TxtN2(5) As TextBox
        Dim TxtHei(5) As TextBox
        Dim Txta(5) As TextBox
        Dim Txtqu(5) As TextBox
        Dim I As Integer
        Dim Radio(5) As RadioButton

        ' An RNo below 1 leaves every control as it was.
        If RNo < 1 Then
            Exit Sub
        End If

        ' Calculation patterns 2, 3 and 4, and foundation type 2, force a single row, which hides
        ' all the extra controls.
        If CalPtn = 2 Or CalPtn = 3 Or CalPtn = 4 Then
            RNo = 1
        End If

        If KisoPtn = 2 Then
            RNo = 1
        End If

        '★杭寸法
        If KisoPtn = 1 Then
            PnlPanel(1) = frmTab杭条件.Pnl杭寸法2
            PnlPanel(2) = frmTab杭条件.Pnl杭寸法3
            PnlPanel(3) = frmTab杭条件.Pnl杭寸法4
            PnlPanel(4) = frmTab杭条件.Pnl杭寸法5
            PnlPanel(5) = frmTab杭条件.Pnl杭寸法6

            For I = 1 To 5
                If I <= (RNo - 1) Then
                    PnlPanel(I).Visible = True
                Else
                    PnlPanel(I).Visible = False
                End If
            Next
            ' The longitudinal pile-count group is hidden when there is a single row and shown
            ' otherwise.
            If RNo = 1 Then
                frmTab杭条件.Group杭縦断方向における杭本数.Visible = False
            Else
                frmTab杭条件.Group杭縦断方向における杭本数.Visible = True
            End If

        End If

        '★腐食
        PnlPanel(1) = frmTab杭条件.Pnl腐食2
        PnlPanel(2) = frmTab杭条件.Pnl腐食3
        PnlPanel(3) = frmTab杭条件.Pnl腐食4
        PnlPanel(4) = frmTab杭条件.Pnl腐食5
        PnlPanel(5) = frmTab杭条件.Pnl腐食6

        For I = 1 To 5
            If I <= (RNo - 1) Then
                PnlPanel(I).Visible = True
            Else
                PnlPanel(I).Visible = False
            End If
        Next
        '★土質区分
        Radio(1) = frmTab杭条件.RadioDositu2
        Radio(2) = frmTab杭条件.RadioDositu3
        Radio(3) = frmTab杭条件.RadioDositu4
        Radio(4) = frmTab杭条件.RadioDositu5
        Radio(5) = frmTab杭条件.RadioDositu6

        For I = 1 To 5
            If I <= (RNo - 1) Then
                Radio(I).Visible = True
            Else
                Radio(I).Visible = False
            End If
        Next
        '★断面力算出位置
        PnlPanel(1) = frmTab杭条件.Pnl断面力算出位置2
        PnlPanel(2) = frmTab杭条件.Pnl断面力算出位置3
        PnlPanel(3) = frmTab杭条件.Pnl断面力算出位置4
        PnlPanel(4) = frmTab杭条件.Pnl断面力算出位置5
        PnlPanel(5) = frmTab杭条件.Pnl断面力算出位置6

        For I = 1 To 5
            If I <= (RNo - 1) Then
                PnlPanel(I).Visible = True
            Else
                PnlPanel(I).Visible = False
            End If
        Next
        '★支持力
        Lbl列No(1) = frmTab支持力.Lbl列2
        Lbl列No(2) = frmTab支持力.Lbl列3
        Lbl列No(3) = frmTab支持力.Lbl列4
        Lbl列No(4) = frmTab支持力.Lbl列5
        Lbl列No(5) = frmTab支持力.Lbl列6
        TxtN1(1) = frmTab支持力.TxtN1_1
        TxtN1(2) = frmTab支持力.TxtN1_2
        TxtN1(3) = frmTab支持力.TxtN1_3
        TxtN1(4) = frmTab支持力.TxtN1_4
        TxtN1(5) = frmTab支持力.TxtN1_5
        TxtN2(1) = frmTab支持力.TxtN2_1
        TxtN2(2) = frmTab支持力.TxtN2_2
        TxtN2(3) = frmTab支持力.TxtN2_3
        TxtN2(4) = frmTab支持力.TxtN2_4
        TxtN2(5) = frmTab支持力.TxtN2_5
        TxtHei(1) = frmTab支持力.TxtHei_1
        TxtHei(2) = frmTab支持力.TxtHei_2
        TxtHei(3) = frmTab支持力.TxtHei_3
        TxtHei(4) = frmTab支持力.TxtHei_4
        TxtHei(5) = frmTab支持力.TxtHei_5
        Txta(1) = frmTab支持力.Txta_1
        Txta(2) = frmTab支持力.Txta_2
        Txta(3) = frmTab支持力.Txta_3
        Txta(4) = frmTab支持力.Txta_4
        Txta(5) = frmTab支持力.Txta_5
        Txtqu(1) = frmTab支持力.Txtqu_1
        Txtqu(2) = frmTab支持力.Txtqu_2
        Txtqu(3) = frmTab支持力.Txtqu_3
        Txtqu(4) = frmTab支持力.Txtqu_4
        Txtqu(5) = frmTab支持力.Txtqu_5

        ' Each bearing-capacity row has a label and five text boxes that are shown or hidden
        ' together.
        For I = 1 To 5
            If I <= (RNo - 1) Then
                Lbl列No(I).Visible = True
                TxtN1(I).Visible = True
                TxtN2(I).Visible = True
                TxtHei(I).Visible = True
                Txta(I).Visible = True
                Txtqu(I).Visible = True
            Else
                Lbl列No(I).Visible = False
                TxtN1(I).Visible = False
                TxtN2(I).Visible = False
                TxtHei(I).Visible = False
                Txta(I).Visible = False
                Txtqu(I).Visible = False
            End If
        Next

    End Sub
    Private Sub RadioButton1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonSindoTsSw0.GotFocus
        ' Shows a status-bar hint when the SindoTsSw0 option gains focus.
        ToolStripStatusLabel1.Text = "範囲内で最大の応答加速度となる検討ケースの固有周期を採用します"
    End Sub
    Private Sub RadioButtonCal_sw1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonSindoTsSw1.CheckedChanged
        ' Shows the matching hint whenever SindoTsSw1's checked state changes, whether it becomes
        ' checked or unchecked.
        ToolStripStatusLabel1.Text = "範囲内で最大の応答加速度となる固有周期を採用します"
    End Sub

End Class
