' Part of the main form that checks input before a calculation runs, switches dependent controls,
' opens the help document and moves distributed-load and section-force-position data between the
' shared Hensu structure and the controls and grids of the frmTab forms. Both check functions
' collect every finding into one message and return 0 or -1. The warning check lets the user
' continue, while the pile-section check does not. Set_ routines fill controls from Hensu and the
' matching Get_ routines write control values back. The vertical distributed-load writer always
' targets the case held in OldRadio共通検討No rather than a parameter.
Option Strict Off
Option Explicit On

Imports WindowsApplication1.frmMain
Imports Kyo構造体

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "【０】定数・内部変数..."
#End Region
#Region "【１】全体制御・例外処理..."
#Region "【109】警告処理..."
    ''*********************************************
    '　 関数名：　ChkWarningData
    '　機能　 ：　警告処理
    '　返り値 ：　（Integer）0=正常／-1=異常
    ''*********************************************
    Private Function ChkWarningData() As Integer '...109
        ' The result stays 0 unless at least one warning is found and the user then presses Cancel
        ' at the prompt below.
        ChkWarningData = 0
        Dim Msg As String = ""

        Dim WW1(2) As String
        WW1(0) = "[１列目]"
        WW1(1) = "[２列目]"
        WW1(2) = "[３列目]"
        Dim WW2(2) As String
        WW2(0) = "[常時]"
        WW2(1) = "[地震時]"
        WW2(2) = "[異常時]"

        Dim i As Integer
        '津波式－静水圧差による算定式で揚圧力[０]
        For i = 0 To 9
            ' Each of the four loops scans the ten cases 0 to 9 and only looks at cases where Sw
            ' and P(7) are both non-zero. Messages number cases from 1, so index 2 is reported as
            ' 【検討ケース3】. Output is grouped by rule, not by case.
            If Hensu.Kento(i).Sw <> 0 Then '検討ケース有り
                If Hensu.Kento(i).P(7) <> 0 Then
                    ' The formula code Siki 5 is checked against P(8) being 1 here and against
                    ' P(1) being 0 in the next loop. Code 6 is checked the other way round.
                    If Hensu.Ha(i).Siki = 5 And Hensu.Kento(i).P(8) = 1 Then '8=揚圧力
                        Msg = Msg & "津波式－静水圧差による算定式で揚圧力が[○]です：【検討ケース" & CStr(i + 1) & "】" & vbCrLf
                    End If
                End If
            End If
        Next
        '津波式－静水圧差による算定式で浮力[×]
        For i = 0 To 9
            If Hensu.Kento(i).Sw <> 0 Then '検討ケース有り
                If Hensu.Kento(i).P(7) <> 0 Then
                    If Hensu.Ha(i).Siki = 5 And Hensu.Kento(i).P(1) = 0 Then '1=浮力
                        Msg = Msg & "津波式－静水圧差による算定式で浮力が[－]です：【検討ケース" & CStr(i + 1) & "】" & vbCrLf
                    End If
                End If
            End If
        Next
        '津波式－水工研提案式で浮力[○]
        For i = 0 To 9
            If Hensu.Kento(i).Sw <> 0 Then '検討ケース有り
                If Hensu.Kento(i).P(7) <> 0 Then
                    ' Example: case index 4 with Siki = 6 and P(1) = 1 appends one line ending in
                    ' 【検討ケース5】.
                    If Hensu.Ha(i).Siki = 6 And Hensu.Kento(i).P(1) = 1 Then '1=浮力
                        Msg = Msg & "津波式－水工研提案式で浮力が[○]です：【検討ケース" & CStr(i + 1) & "】" & vbCrLf
                    End If
                End If
            End If
        Next
        '津波式－水工研提案式で揚圧力[×]
        For i = 0 To 9
            If Hensu.Kento(i).Sw <> 0 Then '検討ケース有り
                If Hensu.Kento(i).P(7) <> 0 Then
                    If Hensu.Ha(i).Siki = 6 And Hensu.Kento(i).P(8) = 0 Then '8=揚圧力
                        Msg = Msg & "津波式－水工研提案式で揚圧力が[－]です：【検討ケース" & CStr(i + 1) & "】" & vbCrLf
                    End If
                End If
            End If
        Next
        ' The comparison is strict, so a rate of exactly 1.0 raises no warning. The check only
        ' applies when KisoPtn is 1.
        If Hensu.Jo.KisoPtn = 1 And Hensu.Kui.DenboRitu > 1.0# Then
            Msg = Msg & "電気防食率が1を超えています：【杭条件】－【腐食】" & vbCrLf
        End If
        ' SijiSw is indexed by KisoPtn, which is 1 in this branch.
        If Hensu.Jo.KisoPtn = 1 And Hensu.Jo.SijiSw(Hensu.Jo.KisoPtn) = 1 Then
            If Hensu.Jo.Kento方法 = 0 Then
                ' Kento方法 0 compares Ansiji(0,0,0) with Ansiji(0,0,1). Any other value compares
                ' BubunKui(6,0) with BubunKui(7,0). Differences up to 0.001 are accepted, so 2.5
                ' vs 2.5005 passes and 2.5 vs 2.6 warns.
                If Math.Abs(Hensu.Kui.Ansiji(0, 0, 0) - Hensu.Kui.Ansiji(0, 0, 1)) > 0.001 Then
                    Msg = Msg & "安全率(支持力)において" & vbCrLf
                    Msg = Msg & "常時の押込－支持杭と押込－摩擦杭の値が異なります：【設計条件】－【杭式】" & vbCrLf
                End If
            Else
                If Math.Abs(Hensu.BubunKui(6, 0) - Hensu.BubunKui(7, 0)) > 0.001 Then
                    Msg = Msg & "部分係数(構造解析係数－支持力)において" & vbCrLf
                    Msg = Msg & "常時の押込－支持杭と押込－摩擦杭の値が異なります：【設計条件】－【杭式】" & vbCrLf
                End If
            End If
        End If
        '壁体形状入力方法が3次元形状入力でブロック詳細での延長を考慮しない？
        If ModelGlobalVariables.modelData.形状設定方法 = 1 And Hensu.Jo.BlockEnchoSw = 0 Then
            Msg = Msg & "壁体形状入力方法が「3次元形状入力」で、ブロック詳細での延長の考慮が[しない]です：【設計条件】－【共通】" & vbCrLf
        End If

        ' All warnings go into one prompt. OK continues with 0, and Cancel returns -1.
        If Msg <> "" Then
            Dim intMsgBoxValue As Integer

            intMsgBoxValue = MsgBox(Msg & vbCrLf & "計算を続行しますか", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, "警告:Warnig Data")
            If intMsgBoxValue = MsgBoxResult.Cancel Then
                ChkWarningData = -1
            Else
                ChkWarningData = 0
            End If
        Else '正常時
            ChkWarningData = 0
        End If
    End Function
#End Region

#Region "【130】入力チェック(杭基本)..."
    ''*********************************************
    '　 関数名：　ChkKuiSyogen
    '　機能　 ：　入力チェック(杭断面諸元)
    '　返り値 ：　（Integer）0=正常／-1=異常
    ''*********************************************
    Public Function ChkKuiSyogen(Optional Joflg As Integer = -1) As Integer '...130
        ' With the default Joflg of -1, all three states 0 to 2 are checked. A value of 0 or more
        ' restricts the check to that one state. Because WPNo has three entries, Joflg must not
        ' exceed 2.
        ChkKuiSyogen = 0
        Dim Msg As String = ""
        ' WRNo has six labels, so row numbers up to RetuN 6 have a message label.
        Dim WRNo As String() = {"[１列目]", "[２列目]", "[３列目]", "[４列目]", "[５列目]", "[６列目]"}
        Dim WPNo As String() = {"[常時]", "[地震時]", "[異常時]"}

        Dim i As Integer
        Dim MSt As Integer
        Dim Mend As Integer

        MSt = 0
        Mend = 2
        If Joflg > -1 Then
            MSt = Joflg
            Mend = Joflg
        End If
        For j As Integer = MSt To Mend
            ' A state is skipped entirely when KyoComFunc.Get_Jou returns a negative value for it.
            If KyoComFunc.Get_Jou(j) >= 0 Then
                For i = 0 To Hensu.Kui.RetuN - 1
                    ' JJI and JJI2 are reset for each row and state. Each kind of message is
                    ' therefore added at most once per row and state, however many layers fail.
                    Dim JJI = 0
                    Dim JJI2 = 0
                    For JI = 0 To Hensu.KuiDanmenFAf(i, j).SouN - 1
                        ' t is scaled by 1000 before comparing with 0.1. For example, t = 0.00005
                        ' gives 0.05 and is flagged, while t = 0.0002 gives 0.2 and passes.
                        If Hensu.KuiDanmenFAf(i, j).t(JI) * 1000.0# < 0.1 And JJI = 0 Then
                            Msg = Msg & WPNo(j) & WRNo(i) & "の腐食代が大きすぎます" & vbCrLf
                            JJI = 1
                        End If

                        ' Zero counts as a failure here, and this flag is independent of JJI, so
                        ' one row can report both problems.
                        If Hensu.KuiDanmenFAf(i, j).I_(JI) <= 0.0# And JJI2 = 0 Then
                            Msg = Msg & WPNo(j) & WRNo(i) & "で断面二次モーメント≦0になりました" & vbCrLf
                            JJI2 = 1
                        End If
                    Next
                Next
            End If
        Next

        ' Unlike ChkWarningData there is no option to continue. Any finding returns -1 after the
        ' message box closes.
        If Msg <> "" Then
            MsgBox(Msg & vbCrLf & "杭諸元を確認してください！", MsgBoxStyle.Exclamation, "データエラー")
            ChkKuiSyogen = -1
        Else
            ChkKuiSyogen = 0
        End If
    End Function
#End Region
#End Region

#Region "【１０】形状選択..."
#Region "【１０１】支持力照査選択..."
    Private Sub CheckBox支持力_Click(sender As Object, e As EventArgs) Handles ChkSijiSw0.Click, Radio杭式.Click, Radio重力式.Click, ChkSijiSw1.Click, Radio矢板式.Click, ChkSijiSw2.Click
        ' The support toolbar button and menu are enabled only when the selected structure type's
        ' own support check box is ticked. A tick on another type's box does not count.
        If (Radio重力式.Checked = True And ChkSijiSw0.Checked = True) Or
           (Radio杭式.Checked = True And ChkSijiSw1.Checked = True) Or
           (Radio矢板式.Checked = True And ChkSijiSw2.Checked = True) Then '1個以上選択されている
            ToolStripButton支持.Enabled = True
            支持層ToolStripMenuItem.Enabled = True
            ' Exactly one bearing-capacity tab page is enabled at a time. RadioEltKokanInpt uses
            ' the pile tab, and the final branch, reached through the sheet-pile combination, uses
            ' the sheet-pile tab.
            If Radio重力式.Checked Then '重力式
                frmTab支持力.TabPage支持力重力式.Enabled = True
                frmTab支持力.TabPage支持力杭式.Enabled = False
                frmTab支持力.TabPage支持力矢板式.Enabled = False
            ElseIf Radio杭式.Checked Then
                frmTab支持力.TabPage支持力重力式.Enabled = False
                frmTab支持力.TabPage支持力杭式.Enabled = True
                frmTab支持力.TabPage支持力矢板式.Enabled = False
            ElseIf RadioEltKokanInpt.Checked Then
                frmTab支持力.TabPage支持力重力式.Enabled = False
                frmTab支持力.TabPage支持力杭式.Enabled = True
                frmTab支持力.TabPage支持力矢板式.Enabled = False
            Else
                frmTab支持力.TabPage支持力重力式.Enabled = False
                frmTab支持力.TabPage支持力杭式.Enabled = False
                frmTab支持力.TabPage支持力矢板式.Enabled = True
            End If
        Else
            ' Only the toolbar button and menu are disabled here. The enabled state of the tab
            ' pages is left as it was.
            ToolStripButton支持.Enabled = False
            支持層ToolStripMenuItem.Enabled = False
        End If
    End Sub
    ''*********************************************
    '　　機能　：　砂質土／粘性土による変更
    ''*********************************************
    Private Sub Radio砂質土_粘性土_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioNenseiDo.CheckedChanged, RadioSasituDo.CheckedChanged
        ' Both radio buttons share this handler and are told apart by Tag. CheckedChanged also
        ' fires on the button being cleared, and the Checked tests make that call do nothing. The
        ' branch with Tag 0 enables the D1/D2 boxes, shows the first group and sets one set of
        ' formula labels. Any other Tag disables the boxes and shows the second group.
        If sender.tag = 0 Then
            If sender.checked = True Then
                frmTab支持力.txtD1Nai.Enabled = True
                frmTab支持力.txtD2Nai.Enabled = True
                frmTab支持力.GroupSasituDo.Visible = True
                frmTab支持力.GroupNenseiDo.Visible = False

                frmTab支持力.RadioSijiSiki0.Text = "漁港／旧港湾"
                frmTab支持力.RadioSijiSiki1.Text = "港湾H19／港湾H30"
                frmTab支持力.RadioSijiSiki2.Text = "港湾H19(部分係数法)"
            End If
        Else
            If sender.checked = True Then
                frmTab支持力.txtD1Nai.Enabled = False
                frmTab支持力.txtD2Nai.Enabled = False
                frmTab支持力.GroupSasituDo.Visible = False
                frmTab支持力.GroupNenseiDo.Visible = True

                frmTab支持力.RadioSijiSiki0.Text = "漁港"
                frmTab支持力.RadioSijiSiki1.Text = "港湾H11／港湾H30"
                frmTab支持力.RadioSijiSiki2.Text = "港湾H19(部分係数法)"
            End If
        End If

    End Sub

#End Region
#End Region

#Region "【８】画面遷移..."
#Region "【802】操作説明書への遷移..."
    Private Sub BtnHelpPage_Click(sender As Object, e As EventArgs) Handles BtnH1.Click
        ' The button's Tag is read late-bound into n and passed to IO.Write_PJHtml together with
        ' the PDF name and the Doc.htm path under Kyo_PATH. Doc.htm is then opened.
        Dim n As Integer = sender.tag
        '例外処理...
        Dim Fname As String = Hensu.Kyo_PATH & "\Doc.htm"
        IO.Write_PJHtml(n, "胸壁操作説明.pdf", Fname)
        ' Kyo_PATH becomes the current drive and directory before the viewer is started.
        ChDrive(Hensu.Kyo_PATH)
        ChDir(Hensu.Kyo_PATH)

        ' Timer1 only disables itself on its first tick, so each click starts it for a single
        ' tick.
        Timer1.Enabled = True
        ShellOpen(Fname)
    End Sub

    ''' <summary>
    ''' Opens a document or URL with the desktop's viewer, as Windows' shell does. Mono on Linux
    ''' cannot open a document that way, so there it is handed to xdg-open with "/" paths.
    ''' </summary>
    Friend Sub ShellOpen(ByVal F_NAME As String)
        Try
            ' The file or URL is handed to the system as is. The fallback below runs only if this
            ' throws.
            Process.Start(F_NAME)
        Catch ex As Exception
            ' Backslashes are converted so a Windows-style path can be checked and opened on a
            ' system using "/".
            Dim WName As String = F_NAME.Replace("\"c, "/"c)
            ' The first error is shown and no retry is made in two cases: on a "\" platform, or
            ' when the name is neither a URL nor an existing file after conversion.
            If System.IO.Path.DirectorySeparatorChar = "\"c OrElse Not (F_NAME.Contains("://") OrElse System.IO.File.Exists(WName)) Then
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Try
                ' The converted name is wrapped in quotes so paths with spaces reach xdg-open as
                ' one argument.
                Process.Start("xdg-open", """" & WName & """")
            Catch ex2 As Exception
                ' The message shown is the one from the first Process.Start failure.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End Try
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling on the first tick makes Timer1 a one-shot timer.
        Timer1.Enabled = False
    End Sub
#End Region
#End Region

#Region "【１４】従属項目切替..."
#Region "【１４０２】天端高さ..."
    Private Sub chkTenH_Click(sender As Object, e As EventArgs) Handles chkTenH.Click
        ' The combo panel and the text panel are always switched together, so exactly one of them
        ' is visible after a click.
        If sender.Checked = True Then
            PanelTenCmb.Visible = True

            PanelTenTxt.Visible = False
        Else
            PanelTenCmb.Visible = False

            PanelTenTxt.Visible = True
        End If
    End Sub
#End Region
#End Region

#Region "【１５】入力画面..."

#Region "【１８】作用力▲部分係数等ダイアログ表示..."

    Private Sub Btn他外力部分係数ダイアログ表示_Click(sender As Object, e As EventArgs) Handles Btn部分係数詳細重力H19.Click
        ' GetValue is called before each modal dialog. ShowDialog blocks until the dialog is
        ' closed.
        GetValue()
        frm部分係数H19重.ShowDialog()
    End Sub
    Private Sub Btn部分係数詳細H19杭式_Click(sender As Object, e As EventArgs) Handles Btn部分係数詳細H19杭式.Click
        GetValue()
        frm部分係数H19杭.ShowDialog()
    End Sub
    Private Sub Btn部分係数詳細H30杭式_Click(sender As Object, e As EventArgs) Handles Btn部分係数詳細H30杭式.Click
        GetValue()
        frm部分係数H30杭.ShowDialog()
    End Sub

#End Region

#Region "【１９】作用力▲他外力データ..."
#Region "【１（１９０１）】分布Hor　データサイズ..."
    Private Sub Make_Grid_他外力分布(ByVal Grid As AEC_GRID)
        'Make_Grid_他外力分布

        Dim W_Wide As Single = 0
        Dim W_Height As Single = 0

        ' The grid gets two columns and ten rows, and its size is taken from panels on frmTab外力諸元
        ' so it lines up with them.
        Grid.Set_GridofRowCount_TxtAll(2)

        Grid.ColumnCount = 2
        Grid.RowCount = 10
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowHeadersWidth = frmTab外力諸元.Panel他外力分布HNo.Width - 1
        Grid.Columns(0).HeaderText = "位置(m)"
        Grid.Columns(1).HeaderText = "作用力(kN/m2)"

        For i = 0 To Grid.RowCount - 1
            ' Each row is one pixel shorter than the reference panel, and the heights are summed.
            ' For example, a 26-pixel panel gives 25-pixel rows, a 250-pixel total and a grid
            ' height of 253.
            Grid.Rows(i).Height = frmTab外力諸元.Panel他外力集中VH行.Height - 1
            W_Height = W_Height + Grid.Rows(i).Height
        Next
        For i = 0 To Grid.Columns.Count - 1
            ' Both branches set the same width, so the two columns are always equal in width.
            If i = 0 Then
                Grid.Columns(i).Width = frmTab外力諸元.Panel他外力分布HY.Width - 1
            Else
                Grid.Columns(i).Width = frmTab外力諸元.Panel他外力分布HY.Width - 1
            End If
            W_Wide = W_Wide + Grid.Columns(i).Width
        Next
        ' The grid width is the column widths plus the row-header width plus 2.
        Grid.Width = W_Wide + Grid.RowHeadersWidth + 2
        Grid.Height = W_Height + 3

        Grid.TopLeftHeaderCell.Value = "No"
        Grid.AEC_LineNoFlag = True
        Grid.AEC_LineMenuFlag = True

        Grid.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(255, 208, 255, 255)

        For i = 0 To Grid.ColumnCount - 1
            Grid.Set_KetaMoji(i, "#0.000", True)
        Next
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True      'リターン処理
        Grid.StandardTab = True
        ' The first cell is made current and then deselected, so the grid starts with no
        ' highlighted cell.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub
    Private Sub Set_Grid_他外力分布Hor杭分布(ByVal Text As TextBox, ByVal Grid As AEC_GRID, ByVal WPEtc分布 As PEtc分布Para)
        '分布名
        Text.Text = WPEtc分布.Name

        '中身 
        For i = 0 To Grid.RowCount - 1
            ' Rows below NP get a 1-based number in the header and three-decimal values. All other
            ' rows are blanked, so an NP of 0 clears the grid.
            If i <= WPEtc分布.NP - 1 Then '有効データ有り
                Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                Grid.Rows(i).Cells(0).Value = Format(WPEtc分布.L(i), "0.000") '作用力位置
                Grid.Rows(i).Cells(1).Value = Format(WPEtc分布.P(i), "0.000") '分布作用力合力
            Else
                Grid.Rows(i).HeaderCell.Value = ""
                Grid.Rows(i).Cells(0).Value = ""
                Grid.Rows(i).Cells(1).Value = ""
            End If
        Next
        ' AEC_RowCount is set to NP even when NP is larger than the ten rows shown.
        Grid.AEC_RowCount = WPEtc分布.NP
    End Sub
    Private Sub Set_Grid_他外力杭分布(ByVal Text As TextBox, ByVal Grid As AEC_GRID, ByVal WPEtc分布 As PEtc分布Para)
        '分布名
        Text.Text = WPEtc分布.Name

        '中身 
        For i = 0 To Grid.RowCount - 1
            ' This body is identical to Set_Grid_他外力分布Hor杭分布. It numbers the first NP rows and
            ' blanks the rest.
            If i <= WPEtc分布.NP - 1 Then '有効データ有り
                Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                Grid.Rows(i).Cells(0).Value = Format(WPEtc分布.L(i), "0.000") '作用力位置
                Grid.Rows(i).Cells(1).Value = Format(WPEtc分布.P(i), "0.000") '分布作用力合力
            Else
                Grid.Rows(i).HeaderCell.Value = ""
                Grid.Rows(i).Cells(0).Value = ""
                Grid.Rows(i).Cells(1).Value = ""
            End If
        Next
        Grid.AEC_RowCount = WPEtc分布.NP
    End Sub
    Private Sub Set_Text_他外力V(ByVal KNo As Integer)
        ' One three-element TextBox array is repointed for each field, and n 0 to 2 selects the
        ' column of PEtc分布V for case KNo.
        Dim WTextBox(2) As TextBox
        Dim WCheckBox(2) As CheckBox

        WTextBox(0) = frmTab外力諸元.Txt他外力分布V名称1
        WTextBox(1) = frmTab外力諸元.Txt他外力分布V名称2
        WTextBox(2) = frmTab外力諸元.Txt他外力分布V名称3

        For n = 0 To 2 '1列目から3列目
            WTextBox(n).Text = Hensu.PEtc分布V(KNo, n).Name
        Next

        WTextBox(0) = frmTab外力諸元.Txt他外力分布VX0_1
        WTextBox(1) = frmTab外力諸元.Txt他外力分布VX0_2
        WTextBox(2) = frmTab外力諸元.Txt他外力分布VX0_3

        For n = 0 To 2 '1列目から3列目
            ' L(0) and P(0) describe the first point and L(1) and P(1) the second. Each is shown
            ' with three decimals.
            WTextBox(n).Text = Format(Hensu.PEtc分布V(KNo, n).L(0), "0.000")
        Next

        WTextBox(0) = frmTab外力諸元.Txt他外力分布VP0_1
        WTextBox(1) = frmTab外力諸元.Txt他外力分布VP0_2
        WTextBox(2) = frmTab外力諸元.Txt他外力分布VP0_3
        For n = 0 To 2 '1列目から3列目
            WTextBox(n).Text = Format(Hensu.PEtc分布V(KNo, n).P(0), "0.000")
        Next

        WTextBox(0) = frmTab外力諸元.Txt他外力分布VX1_1
        WTextBox(1) = frmTab外力諸元.Txt他外力分布VX1_2
        WTextBox(2) = frmTab外力諸元.Txt他外力分布VX1_3

        For n = 0 To 2 '1列目から3列目
            WTextBox(n).Text = Format(Hensu.PEtc分布V(KNo, n).L(1), "0.000")
        Next

        WTextBox(0) = frmTab外力諸元.Txt他外力分布VP1_1
        WTextBox(1) = frmTab外力諸元.Txt他外力分布VP1_2
        WTextBox(2) = frmTab外力諸元.Txt他外力分布VP1_3
        For n = 0 To 2 '1列目から3列目
            WTextBox(n).Text = Format(Hensu.PEtc分布V(KNo, n).P(1), "0.000")
        Next

        WTextBox(0) = frmTab外力諸元.Txt他外力分布VY1
        WTextBox(1) = frmTab外力諸元.Txt他外力分布VY2
        WTextBox(2) = frmTab外力諸元.Txt他外力分布VY3
        For n = 0 To 2 '1列目から3列目
            WTextBox(n).Text = Format(Hensu.PEtc分布V(KNo, n).H, "0.000")
        Next

        WCheckBox(0) = frmTab外力諸元.chk他外力分布V1
        WCheckBox(1) = frmTab外力諸元.chk他外力分布V2
        WCheckBox(2) = frmTab外力諸元.chk他外力分布V3
        For n = 0 To 2 '1列目から3列目
            ' Only a JsiFlg of exactly 1 ticks the box. Any other value leaves it clear.
            If Hensu.PEtc分布V(KNo, n).JsiFlg = 1 Then
                WCheckBox(n).Checked = True
            Else
                WCheckBox(n).Checked = False
            End If
        Next
    End Sub

    Public Function Get_Text_他外力V() As Integer
        ' The result is always 0, because nothing later assigns it again.
        Get_Text_他外力V = 0
        Dim WTextBox(2) As TextBox
        Dim WCheckBox(2) As CheckBox

        WTextBox(0) = frmTab外力諸元.Txt他外力分布V名称1
        WTextBox(1) = frmTab外力諸元.Txt他外力分布V名称2
        WTextBox(2) = frmTab外力諸元.Txt他外力分布V名称3
        For n = 0 To 2 '1列目から3列目
            ' All values are written into the case held in OldRadio共通検討No, not into a case passed
            ' as a parameter.
            Hensu.PEtc分布V(OldRadio共通検討No, n).Name = WTextBox(n).Text
        Next

        WTextBox(0) = frmTab外力諸元.Txt他外力分布VX0_1
        WTextBox(1) = frmTab外力諸元.Txt他外力分布VX0_2
        WTextBox(2) = frmTab外力諸元.Txt他外力分布VX0_3
        For n = 0 To 2 '1列目から3列目
            ' Val gives 0 for text that does not start with a number, so blank or invalid boxes
            ' are stored through Marume.funMarume as 0.
            Hensu.PEtc分布V(OldRadio共通検討No, n).L(0) = Marume.funMarume(Val(WTextBox(n).Text), 0.001, 0)
        Next

        WTextBox(0) = frmTab外力諸元.Txt他外力分布VP0_1
        WTextBox(1) = frmTab外力諸元.Txt他外力分布VP0_2
        WTextBox(2) = frmTab外力諸元.Txt他外力分布VP0_3
        For n = 0 To 2 '1列目から3列目
            Hensu.PEtc分布V(OldRadio共通検討No, n).P(0) = Marume.funMarume(Val(WTextBox(n).Text), 0.001, 0)
        Next

        WTextBox(0) = frmTab外力諸元.Txt他外力分布VX1_1
        WTextBox(1) = frmTab外力諸元.Txt他外力分布VX1_2
        WTextBox(2) = frmTab外力諸元.Txt他外力分布VX1_3
        For n = 0 To 2 '1列目から3列目
            Hensu.PEtc分布V(OldRadio共通検討No, n).L(1) = Marume.funMarume(Val(WTextBox(n).Text), 0.001, 0)
        Next

        WTextBox(0) = frmTab外力諸元.Txt他外力分布VP1_1
        WTextBox(1) = frmTab外力諸元.Txt他外力分布VP1_2
        WTextBox(2) = frmTab外力諸元.Txt他外力分布VP1_3
        For n = 0 To 2 '1列目から3列目
            Hensu.PEtc分布V(OldRadio共通検討No, n).P(1) = Marume.funMarume(Val(WTextBox(n).Text), 0.001, 0)
        Next

        WTextBox(0) = frmTab外力諸元.Txt他外力分布VY1
        WTextBox(1) = frmTab外力諸元.Txt他外力分布VY2
        WTextBox(2) = frmTab外力諸元.Txt他外力分布VY3
        For n = 0 To 2 '1列目から3列目
            Hensu.PEtc分布V(OldRadio共通検討No, n).H = Marume.funMarume(Val(WTextBox(n).Text), 0.001, 0)
        Next


        WCheckBox(0) = frmTab外力諸元.chk他外力分布V1
        WCheckBox(1) = frmTab外力諸元.chk他外力分布V2
        WCheckBox(2) = frmTab外力諸元.chk他外力分布V3
        For n = 0 To 2 '1列目から3列目
            ' A ticked box stores 1 and a clear box stores 0, which matches the reading rule in
            ' Set_Text_他外力V.
            If WCheckBox(n).Checked = True Then
                Hensu.PEtc分布V(OldRadio共通検討No, n).JsiFlg = 1
            Else
                Hensu.PEtc分布V(OldRadio共通検討No, n).JsiFlg = 0
            End If
        Next
    End Function
#End Region
#End Region
#End Region

#Region "【２５】杭データ..."
#Region "【２５０２】条件..."
#Region "【１（２５０２）】断面力算出位置データ サイズ..."
    Private Sub Make_Grid_断面力算出位置(ByVal Grid As AEC_GRID) 'Make_Grid_断面力算出位置

        Dim W_Wide As Single = 0
        Dim W_Height As Single = 0

        ' The grid has a single position column with ten fixed 25-pixel rows, sized from panels on
        ' frmTab杭条件.
        Grid.Set_GridofRowCount_TxtAll(1)

        Grid.ColumnCount = 1
        Grid.RowCount = 10
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowHeadersWidth = frmTab杭条件.Panel断面算出位置No.Width - 1
        W_Wide = Grid.RowHeadersWidth
        W_Height = 1
        Grid.Columns(0).HeaderText = "位置(m)"

        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 25
        Next
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = frmTab杭条件.Panel断面算出位置Y.Width - 2
        Next
        W_Wide = W_Wide + Grid.Columns(0).Width * Grid.ColumnCount
        ' The height is 1 plus 25 times 10 plus 2 more below, which gives 253 pixels.
        W_Height = W_Height + Grid.Rows(0).Height * Grid.RowCount

        Grid.Width = W_Wide + 2
        Grid.Height = W_Height + 2

        Grid.TopLeftHeaderCell.Value = "No"
        Grid.AEC_LineNoFlag = True
        Grid.AEC_LineMenuFlag = True

        Grid.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(255, 208, 255, 255)

        For i = 0 To Grid.ColumnCount - 1
            Grid.Set_KetaMoji(i, "#0.000", True)
        Next
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True      'リターン処理
        Grid.StandardTab = True

        ' Any exception while setting the current cell is caught and ignored.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' RNum selects the row of DanmenInputN and DanmenInput being shown.
    ''' </summary>
    Private Sub Set_Grid_断面力算出位置(ByVal Grid As AEC_GRID, ByVal RNum As Integer)
        '行数分繰り返す
        For RI = 0 To Grid.RowCount - 1
            ' Valid rows get a positive header number. Get_Grid_断面力算出位置 uses that number to tell
            ' data rows from empty ones.
            If RI <= Hensu.Kui.DanmenInputN(RNum) - 1 Then '有効データ有り
                Grid.Rows(RI).HeaderCell.Value = CStr(RI + 1)
                Grid.Rows(RI).Cells(0).Value = Format(Hensu.Kui.DanmenInput(RNum, RI), "0.000")
            Else
                Grid.Rows(RI).HeaderCell.Value = ""
                Grid.Rows(RI).Cells(0).Value = ""
            End If
        Next

        ' AEC_RowCount follows the stored count.
        Grid.AEC_RowCount = Hensu.Kui.DanmenInputN(RNum)
    End Sub
    Private Function Get_Grid_断面力算出位置(ByVal Grid As AEC_GRID, ByVal RNum As Integer) As Integer
        Get_Grid_断面力算出位置 = 0
        Dim cnt As Integer = 0
        Dim iCnt As Integer = 0
        ' A row counts as data when its header text parses to a number above 0. Each value is
        ' stored at the same index as its row, and the count becomes the last such index plus one.
        ' For example, headers "1", "", "3" store indices 0 and 2, leave index 1 untouched and
        ' give a count of 3.
        For ii = 0 To Grid.RowCount - 1
            ''行数の一番上を決めて(cnt)と数をふやして行く(iCnt)
            ''行数がその中で無効データになる直前まで有効の数が（iCnt）数える
            ''　　（行数途中での無効データ路線は無視する）。
            Dim WData As Integer = Val(Grid.Rows(ii).HeaderCell.Value)
            If WData > 0 Then
                Hensu.Kui.DanmenInput(RNum, ii) = Marume.funMarume(Val(Grid.Rows(ii).Cells(0).Value), 0.001, 0) '断面力算出位置
                iCnt = ii + 1
                Hensu.Kui.DanmenInputN(RNum) = iCnt '断面力算出位置数
            End If

        Next
        ' When no row has a positive header, the count is reset to 0 and the stored positions are
        ' left as they were.
        If iCnt = 0 And Hensu.Kui.DanmenInputN(RNum) > 0 Then
            Hensu.Kui.DanmenInputN(RNum) = 0
        End If
    End Function
#End Region
#End Region
#End Region

End Class
