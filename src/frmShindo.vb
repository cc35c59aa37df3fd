' Drives one form through a fixed order of steps. The first step turns a chosen waveform file into
' wave.dat, runs PirERES.exe, and reads the resulting spc.dat response spectrum into gzh/gln,
' which Draw_SGraph plots in Pic_gm on log axes. The second step computes a natural period for
' each study case listed in Cmb_gm, using frmCalNow and Pil_Create.exe, and reads the spectrum
' value at each period. The OK step writes the AA_SINDO.pdt report. All inputs and results live in
' the shared SindoSansyutu record. Its Cal_Sp and Cal_Fp flags record which steps have finished,
' and through Enabled_Frm they decide which controls can be used, so the spectrum must come before
' the period and both before OK.
Imports System.IO
Imports System.Text
Imports System.Threading

Public Class frmShindo
    ''' <summary>
    ''' Holds a four-slot ksu array (ReDim ksu(3) gives indices 0 to 3) plus two scalars. Init must
    ''' run before ksu is used, because the array is Nothing until then.
    ''' </summary>
    Structure shindo
        Dim ksu() As Double
        Dim khData As Double
        Dim sw_snd As Integer
        Public Sub Init()
            ReDim ksu(3)
        End Sub
        ''' <summary>
        ''' Clones ksu so the copy does not share the source's array. The source must have been
        ''' initialised, or Clone fails on a Nothing array.
        ''' </summary>
        Public Sub Copy(ByVal c_snd As shindo)
            ksu = c_snd.ksu.Clone
            Me.khData = c_snd.khData : Me.sw_snd = c_snd.sw_snd
        End Sub
    End Structure
    ''' <summary>
    ''' Init sizes both arrays to 1025 entries (indices 0 to 1024). Copy clones them only when the
    ''' source has np &gt; 0; otherwise the destination keeps its own arrays and gets np = 0.
    ''' </summary>
    Structure Spc_Data
        Dim np As Integer       '算定個数
        Dim Tim() As Double     '時刻　１つめ
        Dim Gal() As Double  '加速度 ２つ目
        Public Sub Init()
            ReDim Tim(1024) : ReDim Gal(1024)
        End Sub
        Public Sub Copy(ByVal c_Spc As Spc_Data)
            Me.np = c_Spc.np
            If Me.np > 0 Then
                Me.Tim = c_Spc.Tim.Clone
                Me.Gal = c_Spc.Gal.Clone
            End If
        End Sub
    End Structure

    ''' <summary>
    ''' Load resets this to 0, and it becomes 1 only after the OK handler has written the report, so
    ''' a caller can tell OK from Cancel after the form closes.
    ''' </summary>
    Public OKFlg As Integer     'OKボタンを押したかのフラグ
    ''' <summary>
    ''' Used as the starting folder of the waveform open dialog.
    ''' </summary>
    Public WST_FPATH As String  'プロジェクトを新規作成等を行うにより、変更される可能性がある
    ''' <summary>
    ''' Set on Load to "K" when KisoPtn is 0 and to "Kh" otherwise, then spliced into the method
    ''' labels.
    ''' </summary>
    Public KHV As String

    ''' <summary>
    ''' Zoom-drag state: -1 means idle with no zoom mode, 0 means a zoom mode is armed and waits for
    ''' the first corner, and 1 means the first corner is set and the rectangle is being dragged.
    ''' </summary>
    Dim Mse_sw As Integer               'マウス押下情報
    Dim Mse_xa As Integer
    Dim Mse_ya As Integer
    Dim Mse_xb As Integer
    Dim Mse_yb As Integer
    ''' <summary>
    ''' The first drag corner, converted to graph coordinates while the view is panned, so it can be
    ''' converted back to pixels afterwards.
    ''' </summary>
    Dim Mse_kx As Double
    Dim Mse_ky As Double

    ''' <summary>
    ''' -1 means no zoom, 0 means enlarge to the dragged rectangle, and 1 means shrink into it.
    ''' </summary>
    Dim Dsp_md As Integer               'ズーム表示モード
    ''' <summary>
    ''' While true, Paint overlays a yellow rectangle from (Mse_xa, Mse_ya) to (Mse_xb, Mse_yb).
    ''' </summary>
    Dim Rvr_DspSW As Boolean            '矩形表示フラグ[TRUE]
    ''' <summary>
    ''' Drawing surface over Pic_gm.Image. All graph drawing goes into this bitmap, and Paint then
    ''' copies the bitmap to the screen.
    ''' </summary>
    Dim Pic_bm As Graphics

    Dim Txt_gm() As TextBox
    Dim Lbl_gm() As Label

    ''' <summary>
    ''' Creates the backing bitmap at the picture box's client size at construction time, then
    ''' gathers the numbered controls into arrays so other methods can address them by index.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() の呼び出しの後で初期化を追加します。

        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)

        ' Indices 0 and 1 hold the editable damping and time-step inputs. Indices 2 to 6 only
        ' display results for the selected case, and SetFrmData makes them read-only.
        ReDim Txt_gm(6)
        Txt_gm(0) = Txt_gm00 : Txt_gm(1) = Txt_gm01 : Txt_gm(2) = Txt_gm02 : Txt_gm(3) = Txt_gm03
        Txt_gm(4) = Txt_gm04 : Txt_gm(5) = Txt_gm05 : Txt_gm(6) = Txt_gm06

        ' Twelve slots. Enabled_Frm toggles the entries from index 3 upward together with the
        ' period controls.
        ReDim Lbl_gm(11)
        Dim i As Integer = 0
        Lbl_gm(i) = Lbl_gm00 : i += 1 : Lbl_gm(i) = Lbl_gm01
        i += 1 : Lbl_gm(i) = Lbl_gm01 : i += 1 : Lbl_gm(i) = Lbl_gm03
        i += 1 : Lbl_gm(i) = Lbl_gm04 : i += 1 : Lbl_gm(i) = Lbl_gm05
        i += 1 : Lbl_gm(i) = Lbl_gm06 : i += 1 : Lbl_gm(i) = Lbl_gm07
        i += 1 : Lbl_gm(i) = Lbl_gm08 : i += 1 : Lbl_gm(i) = Lbl_gm09
        i += 1 : Lbl_gm(i) = Lbl_gm10 : i += 1 : Lbl_gm(i) = Lbl_gm11 : i += 1

        ' Empties the spectrum point and segment lists, so nothing is plotted until a spectrum is
        ' read or restored.
        Draw_SGraph.gzh.ini() : Draw_SGraph.gln.ini()
    End Sub

    '↓OK
    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click
        ' Both steps must be complete: a new spectrum clears Cal_Fp, so the period always has to
        ' be recomputed after the spectrum changes.
        If Hensu.SindoSansyutu.Cal_Sp <> 1 Then
            MsgBox("応答スペクトルの算定を行ってください", MsgBoxStyle.Critical, "確認")
            Exit Sub
        End If
        If Hensu.SindoSansyutu.Cal_Fp <> 1 Then
            MsgBox("固有周期の算定を行ってください", MsgBoxStyle.Critical, "確認")
            Exit Sub
        End If
        ' Cmb_Fpc is the case index with the largest spectrum acceleration, set in Btn_gm01_Click;
        ' it is passed on to the displacement printout.
        Dim k As Integer = Hensu.SindoSansyutu.Cmb_Fpc


        ' With no argument, GetFrmData reads every input group, so the report reflects whatever is
        ' currently typed in the form.
        GetFrmData()
        Dim fp As Integer = FreeFile()

        ' OpenMode.Output replaces any earlier AA_SINDO.pdt in the project folder.
        FileOpen(fp, Hensu.Kyo_PATH & "\AA_SINDO.pdt", OpenMode.Output)

        ' The report is a sequence of tag lines starting with "$" that name .pfm layouts, each
        ' followed by numbered field lines such as "00  text".
        PrintLine(fp, "設計震度の算定")
        PrintLine(fp, CalTool.DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Hensu.Kyo_FILE)))
        PrintLine(fp, "$0  L2.pfm")
        PrintLine(fp, "00  設計震度の算定")
        ' Two passes, one per analysis direction, labelled seaward for ib = 0 and landward for ib
        ' = 1. The node list and the preamble are printed only in the first pass.
        For ib As Integer = 0 To 1
            If ib = 0 Then
                Call Prn変位フレーム.Prn節点(ib, fp, 1) ' PRINT SEKKEN_P    

                Call mdl設計震度グラフ.Prn_K前説(fp)
            End If
            ' Works on a copy of the direction's frame data, so printing cannot change Flame_Snd.
            Dim p As Kyo構造体.FlamePara : p.ini() : p.Copy(Flame_Snd(ib))

            PrintLine(fp, "$1  L1.pfm")
            If ib = 0 Then
                PrintLine(fp, "00  検討方向[海→]")
            Else
                PrintLine(fp, "00  検討方向[←陸]")
            End If
            ' The empty Then branch leaves out the node spring table only when there is a
            ' foundation pattern and side springs are off; with KisoPtn 0 the table is always
            ' printed.
            If Jo.KisoPtn <> 0 And SindoSansyutu.SBaneSw = 0 Then
            Else
                PrintLine(fp, "$0  L1.pfm")
                PrintLine(fp, "$0  L1.pfm")
                PrintLine(fp, "00  節点に作用するバネ定数リスト")

                PrintLine(fp, "$0  K節点バネH.PFM")
                PrintLine(fp, "$H  K節点バネH.PFM")

                For ib1 As Integer = 0 To p.FSettenN - 1
                    ' AtypeCal 2 selects the kh29/kv29 spring columns instead of kh/kv. A node
                    ' whose horizontal and vertical values are both below 0.0001 in magnitude is
                    ' left out of the table.
                    If Kui.AtypeCal = 2 Then
                        If Math.Abs(p.FSetten(ib1).kh29) < 0.0001 And Math.Abs(p.FSetten(ib1).kv29) < 0.0001 Then
                            Continue For
                        End If
                    Else
                        If Math.Abs(p.FSetten(ib1).kh) < 0.0001 And Math.Abs(p.FSetten(ib1).kv) < 0.0001 Then
                            Continue For
                        End If
                    End If

                    PrintLine(fp, "$0  K節点バネB.PFM")
                    ' Node numbers are printed 1-based.
                    PrintLine(fp, "00  " & ib1 + 1)
                    If Kui.AtypeCal = 2 Then
                        PrintLine(fp, "01  " & Format(p.FSetten(ib1).kh29, "0.000"))
                        PrintLine(fp, "02  " & Format(p.FSetten(ib1).kv29, "0.000"))
                    Else
                        PrintLine(fp, "01  " & Format(p.FSetten(ib1).kh, "0.000"))
                        PrintLine(fp, "02  " & Format(p.FSetten(ib1).kv, "0.000"))
                    End If
                Next

                ' A bare "$H" ends the table opened by the "$H  K節点バネH.PFM" header line.
                PrintLine(fp, "$H  ")
            End If

            Call Mdl設計震度.Prn堤体部バネ諸元(fp)

            ' Per-layer subgrade spring coefficients exist only for foundation types, so KisoPtn 0
            ' skips them.
            If Jo.KisoPtn <> 0 Then

                Mdl設計震度.Prn各層地盤反力バネ係数for設計震度(fp, ib)

            End If

            If ib = 0 Then
                PrintLine(fp, "$N1 解析モデル図[海→]")
            Else
                PrintLine(fp, "$N1 解析モデル図[←陸]")
            End If
            Call mdl解析図.prn解析モデル図(fp, ib, 1)

            ' The third argument is the index of the adopted maximum-acceleration case taken
            ' before the loop.
            Call Mdl設計震度.prn上部工変位(fp, ib, k)
        Next

        ' Load always adds at least the two self-weight entries, so after Load this summary table
        ' is printed whenever OK is pressed.
        If SindoSansyutu.KysCnt >= 2 Then
            PrintLine(fp, "$R  " & SindoSansyutu.KysCnt + 3)
            PrintLine(fp, "$1  L1.pfm")
            PrintLine(fp, "00  応答加速度一覧")

            PrintLine(fp, "$0  SND_KNT一覧H.PFM")
            PrintLine(fp, "$H  SND_KNT一覧H.PFM")
            ' Load adds cases in seaward/landward pairs, so an even index is seaward and an odd
            ' index is landward.
            Dim deg(1) As String : deg(0) = "海→" : deg(1) = "←陸"
            For i As Integer = 0 To SindoSansyutu.KysCnt - 1
                PrintLine(fp, "$0  SND_KNT一覧B.PFM")
                PrintLine(fp, "00  " & i + 1)
                ' A non-negative Notag is an index into Kento, and -1 marks a self-weight entry.
                If SindoSansyutu.Notag(i) >= 0 Then
                    PrintLine(fp, "01  " & Kento(CInt(SindoSansyutu.Notag(i))).Name)
                Else
                    PrintLine(fp, "01  堤体部自重")

                End If
                PrintLine(fp, "02  " & deg(i Mod 2))
                PrintLine(fp, "03  " & Format(SindoSansyutu.mdKr(i), "0.000"))
                PrintLine(fp, "04  " & Format(SindoSansyutu.mdWr(i), "0.000"))
                PrintLine(fp, "05  " & Format(SindoSansyutu.mdTs(i), "0.00"))
                ' With SindoTsSw 0 the adopted value is the one for case Cmb_Fpc, and its
                ' acceleration is marked with "*".
                If Jo.SindoTsSw = 0 And i = SindoSansyutu.Cmb_Fpc Then
                    PrintLine(fp, "06  *" & Format(SindoSansyutu.GalData(i), "0.000"))
                Else
                    PrintLine(fp, "06  " & Format(SindoSansyutu.GalData(i), "0.000"))
                End If

            Next
            PrintLine(fp, "$H  ")

            PrintLine(fp, "$0  L2.pfm")
            ' The closing line states where the adopted acceleration comes from. With SindoTsSw 0
            ' it is the single maximum case. Otherwise it is the maximum of the scan across the
            ' period range between the cases with the smallest and largest period.
            If Jo.SindoTsSw = 0 Then
                PrintLine(fp, "01  最大加速度となるNo" & SindoSansyutu.Cmb_Fpc + 1 & "の" & Format(SindoSansyutu.GalData(SindoSansyutu.Cmb_Fpc), "0.000") & "galを用いる")
            Else
                PrintLine(fp, "01    固有周期(" & Format(SindoSansyutu.mdTs(SindoSansyutu.minTsKysNo), "0.00") & "～" & Format(SindoSansyutu.mdTs(SindoSansyutu.maxTsKysNo), "0.00") & ")で最大応答加速度となる" & Format(SindoSansyutu.GalMax, "0.000") & "galを用いる")
            End If
        End If

        ' The period details are appended before the file is closed, and OKFlg is set only after
        ' the whole report has been written.
        Call prn固有周期(fp)
        FileClose(fp)
        MsgBox("設計震度算出の帳票を作成しました", MsgBoxStyle.Information, "確認")
        OKFlg = 1
        'Close
        Me.Close()
    End Sub
    ''' <summary>
    ''' Closes without touching OKFlg, so it stays 0 as Load set it.
    ''' </summary>
    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Cancel.Click
        'Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Resets the view: it clears both zoom buttons, ends any drag, recomputes the axis range and
    ''' scale from the data, then redraws the spectrum and the case markers.
    ''' </summary>
    Private Sub MenuItem_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ToolStripButton2.Checked = False : ToolStripButton3.Checked = False
        Dsp_md = -1 : Mse_sw = -1
        Call Draw_SGraph.Mk_Graph_Min_Max(0)
        Call Draw_SGraph.Mk_Graph_Scl()
        Call Draw_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)
        Call Draw_Cmb_Point_Data()
        Pic_gm.Invalidate()
    End Sub

    Private Sub MenuItem_Big_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ts As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' Mirrors the menu item's new check state onto the enlarge toolbar button, so the menu and
        ' the toolbar agree.
        ts.Checked = Not (ts.Checked) : ToolStripButton2.Checked = ts.Checked
        Menu_Big(ts.Checked)

    End Sub

    Private Sub MenuItem_Small_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ts As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' Mirrors the menu item's new check state onto the shrink toolbar button.
        ts.Checked = Not (ts.Checked) : ToolStripButton3.Checked = ts.Checked
        Menu_Small(ts.Checked)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim ts As ToolStripButton = CType(sender, ToolStripButton)
        ' The button's check state is toggled by hand here, then applied as the zoom mode.
        ts.Checked = Not (ts.Checked)
        Menu_Big(ts.Checked)
    End Sub
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim ts As ToolStripButton = CType(sender, ToolStripButton)
        ts.Checked = Not (ts.Checked)
        Menu_Small(ts.Checked)

    End Sub

    ''' <summary>
    ''' Turning enlarge on also unchecks shrink, so only one zoom mode is active at a time. Turning
    ''' it off returns both the mode and the mouse state to idle, which abandons any half-drawn
    ''' rectangle.
    ''' </summary>
    Private Sub Menu_Big(ByVal B As Boolean)
        If B = True Then
            Dsp_md = 0 : ToolStripButton3.Checked = False
        Else
            Dsp_md = -1 : Mse_sw = -1
        End If
    End Sub
    ''' <summary>
    ''' Same as Menu_Big, with mode 1 for shrink, and it unchecks the enlarge button instead.
    ''' </summary>
    Private Sub Menu_Small(ByVal B As Boolean)
        If B = True Then
            Dsp_md = 1 : ToolStripButton2.Checked = False
        Else
            Dsp_md = -1 : Mse_sw = -1
        End If
    End Sub
    '時刻設定コンボボックス内の値の表示
    Public Sub Draw_Cmb_Point_Data()
        ' Plots every case except the selected one with marker style 0 first, so the selected
        ' case's marker (style 1) is drawn last and sits on top. Combo index i must line up with
        ' the SindoSansyutu arrays, which Load guarantees by filling both in the same order.
        Dim i As Integer
        For i = 0 To Cmb_gm.Items.Count - 1
            If i <> Cmb_gm.SelectedIndex Then
                Call Draw_SGraph.Draw_Graph_Point(SindoSansyutu.mdTs(i), 0, Pic_gm, Pic_bm)
            End If
        Next
        i = Cmb_gm.SelectedIndex
        ' With SindoTsSw 1 the adopted point from the period scan is drawn with style 2, and its
        ' values fill the adopted-value labels. With no selection (-1) none of this block runs.
        If i >= 0 And Jo.SindoTsSw = 1 Then
            Call Draw_SGraph.Draw_Graph_Point(SindoSansyutu.GalMaxTs, 2, Pic_gm, Pic_bm)
            LblTSFnl.Text = Format(SindoSansyutu.GalMaxTs, "0.00")
            LblGalFnl.Text = Format(SindoSansyutu.GalMax, "0.000")
            LblSndFnl.Text = Format(SindoSansyutu.SndMax, "0.00")
        End If
        If i >= 0 Then
            Call Draw_SGraph.Draw_Graph_Point(SindoSansyutu.mdTs(i), 1, Pic_gm, Pic_bm)
            Txt_gm(2).Text = Format(SindoSansyutu.mdWr(i), "##0.000")
            Txt_gm(3).Text = Format(SindoSansyutu.mdKr(i), "##0.000")
            Txt_gm(4).Text = Format(SindoSansyutu.mdTs(i), "##0.00")
            Txt_gm(5).Text = Format(SindoSansyutu.GalData(i), "##0.000")
            Txt_gm(6).Text = Format(SindoSansyutu.SndData(i), "##0.00")

        End If
    End Sub

    '↓波形の読込
    '   応答加速度スペクトルの算定
    Private Sub Btn_gm00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm00_1.Click, _
                                                                                                   Btn_gm00_2.Click
        ' Mode 1 reads only the damping and time-step boxes; those two values are written into the
        ' wave.dat header.
        GetFrmData(1)
        If SindoSansyutu.Gensui < 0.0001 Then
            MsgBox("減数定数が0以下です！", MsgBoxStyle.Critical, "データエラー")
            Exit Sub
        End If
        If SindoSansyutu.Time_I < 0.0001 Then
            MsgBox("時間間隔が0以下です！", MsgBoxStyle.Critical, "データエラー")
            Exit Sub
        End If

        ' The button's Tag selects the waveform format, 0 or 1. FileOpen_spc returns -1 on cancel,
        ' on a format mismatch or on a write failure, so PirERES is run only after wave.dat has
        ' been written.
        If FileOpen_spc(sender.tag) >= 0 Then
            ' PirERES.exe is started by bare name, so it inherits this folder as its working
            ' directory, where wave.dat sits and where spc.dat is read from.
            ChDrive(Kyo_PATH)
            ChDir(Kyo_PATH)
            ' An earlier run's spc.dat is removed, so a run that writes none is not read as a result.
            System.IO.File.Delete(Hensu.Kyo_PATH & "\spc.dat")

            ' The loop blocks the UI thread, polling every 10 ms until the external program exits;
            ' there is no timeout.
            Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.Start("PirERES.exe")

            Do
                If proc.HasExited Then            'プロセスが終了した？
                    proc.Close()                  'プロセスを閉じる
                    proc.Dispose()                'リソースを解放する
                    Exit Do                       'ループを抜ける
                End If
                System.Threading.Thread.Sleep(10) '単位ミリ秒でスレッドを一時停止
            Loop
            'また、グラフ描画します

            ' A failed read leaves no spectrum, so neither it nor the period result stays marked as
            ' computed.
            If ReadFile_spc(Hensu.Kyo_PATH & "\spc.dat") < 0 Then
                SindoSansyutu.Cal_Sp = 0 : SindoSansyutu.Cal_Fp = 0
                Enabled_Frm(SindoSansyutu.Cal_Fp, SindoSansyutu.Cal_Sp) : Pic_gm.Invalidate() : Exit Sub
            End If
            ' Rebuilds the axes from the new points, then draws the curve and the case markers
            ' over it.
            Draw_SGraph.Draw_Graph(Pic_gm)
            Call Draw_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)
            Call Draw_Cmb_Point_Data()
            Pic_gm.Invalidate()
            ' A new spectrum makes any earlier period result stale, so Cal_Fp is cleared and the
            ' period button becomes the next available step.
            SindoSansyutu.Cal_Sp = 1 : SindoSansyutu.Cal_Fp = 0
            Enabled_Frm(SindoSansyutu.Cal_Fp, SindoSansyutu.Cal_Sp)
        End If
    End Sub

    '   固有周期の算定
    Private Sub Btn_gm01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm01.Click

        ' Mode 2 reads the structural inputs: widths, n, L, the spring options and the face grid.
        GetFrmData(2)

        ' Width D is needed only for KisoPtn 0, while depth B is always needed. Because of the
        ' ElseIf, only the first failing check is reported.
        If SindoSansyutu.DD < 0.0001 And Jo.KisoPtn = 0 Then
            MsgBox("堤体幅Dが0以下です！", MsgBoxStyle.Critical, "データエラー")
            Exit Sub
        ElseIf SindoSansyutu.BB < 0.0001 Then
            MsgBox("奥行き幅Bが0以下です！", MsgBoxStyle.Critical, "データエラー")
            Exit Sub
        End If
        '
        '
        Dim sw As Integer = 0                           'バネ考慮false
        ' sw becomes 1 when some face that counts uses a method other than 1. Face 0 is skipped
        ' for foundation types, and face 1 counts only when side springs are on. Example: KisoPtn
        ' 0, SBaneSw 0, KhSw(0) = 4 gives sw = 1, so n must then be positive.
        Dim FaceName(1) As String                       '面の名称(0:底面 1:側面)
        For ib As Integer = 0 To 1
            If ib = 0 And Jo.KisoPtn <> 0 Then
                Continue For
            End If
            If ib = 1 And SindoSansyutu.SBaneSw = 0 Then Exit For
            If SindoSansyutu.KhSw(ib) = 1 Then
            Else
                sw = 1
            End If
        Next
        If sw = 1 And SindoSansyutu.nn < 0.0001 Then
            MsgBox("Be=NBのnが0以下です！", MsgBoxStyle.Critical, "データエラー")
            Exit Sub
        ElseIf SindoSansyutu.SBaneSw = 1 AndAlso SindoSansyutu.LL < 0.0001 Then
            MsgBox("堤体土被り厚Lが0以下です！", MsgBoxStyle.Critical, "データエラー")
            Exit Sub
        End If
        FaceName(0) = "底面" : FaceName(1) = "側面"
        ' For KisoPtn 0, each face that counts must carry the value its method uses: Kv for method
        ' 1, the N value for method 4, and E0 for any other method.
        For ib As Integer = 0 To 1

            If Jo.KisoPtn = 0 Then
                If SindoSansyutu.SBaneSw = 0 And ib = 1 Then Exit For
                If SindoSansyutu.KhSw(ib) = 1 Then
                    If SindoSansyutu.KhValue(ib) < 0.0001 Then
                        MsgBox(FaceName(ib) & "の地盤反力係数Kvが0以下です！", MsgBoxStyle.Critical, "データエラー")
                        Exit Sub
                    End If
                ElseIf SindoSansyutu.KhSw(ib) = 4 Then
                    If SindoSansyutu.NValue(ib) < 0.0001 Then
                        MsgBox(FaceName(ib) & "のN値が0以下です！", MsgBoxStyle.Critical, "データエラー")
                        Exit Sub
                    End If
                Else
                    If SindoSansyutu.E0Value(ib) < 0.0001 Then
                        MsgBox(FaceName(ib) & "のE0値が0以下です！", MsgBoxStyle.Critical, "データエラー")
                        Exit Sub
                    End If
                End If
            End If
        Next
        '   データチェックを行う
        If frmMain.ChkBlk(1) = -1 Then Exit Sub
        If frmMain.ChkErrorData = -1 Then Exit Sub

        ' The landward side is fixed for this calculation. get_Jou returns -1 when no earthquake
        ' case exists, and the run stops there.
        Dim ks_Pos As Integer               '0:海側  1:陸側
        Dim Ko_Umisd As Integer             '海側越流による項目
        ks_Pos = 1
        Ko_Umisd = get_Jou(ks_Pos)
        If Ko_Umisd = -1 Then
            MsgBox("地震時の検討がありません！", MsgBoxStyle.Critical, "データエラー")
            Exit Sub
        End If

        ' Removing the old result file means the later File.Exists check can only see output from
        ' this run.
        If System.IO.File.Exists(Hensu.Kyo_PATH & "\W_KEKKA.CAL") Then Kill(Hensu.Kyo_PATH & "\W_KEKKA.CAL")
        Call frmTab壁体構成.Mk_Dan_xyminmax(0)
        Call frmTab壁体構成.Mk_Dan_scl()
        ' The foundation branch: KuiLg comes from the pile data for KisoPtn 1, and from the
        ' sheet-pile distance for KisoPtn 2.
        If Jo.KisoPtn <> 0 Then
            If Jo.KisoPtn = 1 Then
                Kui.KuiLg = PrnKui.GetKuiLg()
            ElseIf Jo.KisoPtn = 2 Then
                Kui.KuiLg = Hensu.Yaita.Umitankyori
            End If

            ' When pile specifications are entered by hand, the first DL entry of every pile row
            ' is set to the Y coordinate of KP(0).PA.
            If Jo.KisoPtn = 1 And KuiSyogen_InputSw = 1 Then
                For i As Integer = 0 To Kui.RetuN - 1
                    KuiSyogen_Input(i).DL(0) = KP(0).PA.Y
                Next
            End If
            ' For each pile row, soil properties and corrosion are set before layers are split. A
            ' split failure stops the run; for KisoPtn 1 it returns directly and for KisoPtn 2 it
            ' jumps to the end label.
            For i As Integer = 0 To Kui.RetuN - 1
                層分割from鋼管式C__.SetDositu_Cal(i, ks_Pos)
                Call 層分割from鋼管式C__.SetFusyoku_Cal(i)
                If Jo.KisoPtn = 1 Then
                    If KuiSyogen_InputSw = 0 Then
                        If 層分割from鋼管式C__.Soubunkatu(i, ks_Pos) = -1 Then Exit Sub
                    Else
                        If 層分割from鋼管式C__.Soubunkatu_2(i, ks_Pos) = -1 Then Exit Sub

                    End If
                ElseIf Jo.KisoPtn = 2 Then
                    If 層分割from鋼管式C__.Soubunkatu_Y(i, ks_Pos) = -1 Then GoTo NEXT_FUSEKI_END
                End If
            Next
            For i As Integer = 0 To Kui.RetuN - 1
                ' Final pile lengths above 2.9999 use a pitch of 1, and shorter ones use 0.1.
                ' Example: 3.0 gives 1, while 2.5 gives 0.1.
                If Kui.fnlKuiChou(i) > 2.9999 Then
                    Kui.MHyouPitch(i) = 1
                Else
                    Kui.MHyouPitch(i) = 0.1
                End If
            Next

            If Jo.KisoPtn = 1 And KuiSyogen_InputSw = 0 Then
                If frmMain.ChkKuiSyogen(1) = -1 Then
                    GoTo NEXT_FUSEKI_END
                End If
            End If

            ' Clears the 10 × 21 Q table and the ten PdwHosoku entries before the sectional forces
            ' are loaded.
            For j As Integer = 0 To 9
                For i As Integer = 0 To 20
                    Q(j, i).ini()
                Next
                PdwHosoku(j).ini()
            Next

            '-------------------------------------------------
            '----杭毎に桁番号から断面力を読み込む-------------
            '-------------------------------------------------
            For i As Integer = 0 To Kui.RetuN - 1
                Dim j As Integer
                ' j = 0 takes the FBf set and j = 1 the FAf set. ini sizes the target to SouN
                ' layers before Copy fills it.
                For j = 0 To 1  '検討方向。　0:海側　1:陸側
                    Dim p As Kyo構造体.KuiDanmenPara
                    If j = 0 Then
                        p.ini(KuiDanmenFBf(i, ks_Pos).SouN) : p.Copy(KuiDanmenFBf(i, ks_Pos))
                    Else
                        p.ini(KuiDanmenFAf(i, ks_Pos).SouN) : p.Copy(KuiDanmenFAf(i, ks_Pos))
                    End If
                    KuiDanmenCal(Ko_Umisd, i, j).ini(p.SouN)
                    KuiDanmenCal(Ko_Umisd, i, j).Copy(p)
                Next
            Next
            '-------------------------------------------------
            '----杭負担計算用情報の初期化---------------------
            '-------------------------------------------------
            KT_Cal.ini() : FuKekka.ini()
            '-------------------------------------------------
            '----照査用に使う杭断面力を複写-------------------
            '-------------------------------------------------
            For k As Integer = 0 To 1
                For i As Integer = 0 To Kui.RetuN - 1
                    KuiDanmenSnd(k, i).ini(KuiDanmenCal(Ko_Umisd, i, ks_Pos).SouN)
                    KuiDanmenSnd(k, i).Copy(KuiDanmenCal(Ko_Umisd, i, ks_Pos))
                Next
            Next
            '------------------------------------------------------------------------
            ' 　　　杭ピッチが小さい場合、設計荷重が小さいと正解に収束しない場合がある
            '------------------------------------------------------------------------
            If Jo.KisoPtn <> 0 And Jo.SijiSw(1) = 1 And Kui.Siji_DasetuPtn = 5 Then
                For i As Integer = 0 To 9
                    If Kento(i).Sw <> 0 AndAlso Kento(i).Jou = 1 Then
                        If PrnKui.Cal支持力(i, 1) <> 0 Then GoTo NEXT_FUSEKI_END
                    End If
                Next

            End If
        End If
        '<<判定条件>>==================================================================================================
        If SindoSansyutu.KysCnt >= 2 Then
            ' Writes the input file that frmCalNow's calculation uses. The later W_KEKKA.CAL read
            ' then fills SindoCal.
            Write_重力式VC用CSVファイル_Stream(Kyo_PATH & "\A_DATA.CAL", 1)
            Call Sleep(10)

            SindoCal.ini()
            ' The period counts as computed only when every case's pile result is read below.
            SindoSansyutu.Cal_Fp = 0
            frmCalNow.ShowDialog()
            ' EndType 0 is the only path that reads results and can set Cal_Fp. With 1 nothing is
            ' done, and with 2 the result file is deleted.
            If frmCalNow.EndType = 0 Then
                Dim s_Csv(SindoSansyutu.KysCnt - 1) As String
                Dim Pil_Csv(SindoSansyutu.KysCnt - 1) As String

                If System.IO.File.Exists(Kyo_PATH & "\W_KEKKA.CAL") Then
                    If Read_CFile_杭式(Kyo_PATH & "\W_KEKKA.CAL") = -1 Then GoTo NEXT_FUSEKI_END
                    Call Sleep(10)

                    ' The weight for each case is its V2 value, or VV for a self-weight entry,
                    ' multiplied by depth B for KisoPtn 0 or by the longitudinal pile spacing
                    ' otherwise, then rounded by funMarume on a 0.001 step.
                    For ib As Integer = 0 To SindoSansyutu.KysCnt - 1
                        If SindoSansyutu.Notag(ib) <> -1 Then
                            If Jo.KisoPtn = 0 Then
                                SindoSansyutu.mdWr(ib) = funMarume(SindoCal.V2(SindoSansyutu.Notag(ib)) * SindoSansyutu.BB, 0.001, 0) : '↓自重算定
                            Else
                                SindoSansyutu.mdWr(ib) = funMarume(SindoCal.V2(SindoSansyutu.Notag(ib)) * Kui.FnlJyudanKankaku, 0.001, 0) : '↓自重算定
                            End If
                        Else
                            If Jo.KisoPtn = 0 Then
                                SindoSansyutu.mdWr(ib) = funMarume(SindoCal.VV * SindoSansyutu.BB, 0.001, 0) : '↓自重算定
                            Else
                                SindoSansyutu.mdWr(ib) = funMarume(SindoCal.VV * Kui.FnlJyudanKankaku, 0.001, 0) : '↓自重算定
                            End If
                        End If

                    Next

                    For ib As Integer = 0 To SindoSansyutu.KysCnt - 1
                        ' Each case gets its own input and output file pair, numbered by index;
                        ' case 3, for example, uses A_MSVResultSP3.csv and A_PilResultSP3.csv.
                        Dim KSw As Integer = ib Mod 2 : ' 0:海側 , 1:陸側
                        s_Csv(ib) = "A_MSVResultSP" & ib & ".csv" : Pil_Csv(ib) = "A_PilResultSP" & ib & ".csv"
                        Dim sith As Integer = 0
                        Dim Renban As Integer = 1
                        Dim MsvV1, MsvV2, MsvV3, MsvV4, MsvV5, MsvV6 As Double
                        Dim Tno As Integer = SindoSansyutu.Notag(ib)
                        ' A self-weight entry has no case of its own, so it borrows the first
                        ' active earthquake case's number when writing its MSV file.
                        If Tno = -1 Then
                            For t As Integer = 0 To 9
                                If Kento(t).Sw = 0 Then Continue For
                                If Kento(t).Jou <> 1 Then Continue For
                                Tno = t : Exit For
                            Next
                        End If
                        Call Write_MSVFile_Stream(Tno, Renban, sith, s_Csv(ib), MsvV1, MsvV2, MsvV3, MsvV4, MsvV5, MsvV6, KSw, ib) : 'MSV生成
                        Call Sleep(10)
                    Next

                    ' Runs Pil_Create.exe once per case, one after another, waiting for each to
                    ' exit. Exit code 1 only shows a message, and the remaining cases still run.
                    For ib As Integer = 0 To SindoSansyutu.KysCnt - 1
                        Dim p As Process
                        p = System.Diagnostics.Process.Start(Kyo_PATH & "\Pil_Create.exe", s_Csv(ib) & " " & Pil_Csv(ib))

                        While (True)
                            '成否を判別するプロセスが終了したかを確認
                            If p.HasExited Then
                                ' プロセスから返された終了した時の値を表示
                                If p.ExitCode = 1 Then
                                    MsgBox("ExitCode = 1 [Pil_Create.exe異常終了]")
                                End If
                                ' プロセスのリソースを開放
                                p.Close()
                                p.Dispose()
                                Exit While
                            End If
                            Call Sleep(10)
                        End While

                    Next

                    ' Any single failed read clears both flags, so the user has to redo the
                    ' spectrum before OK will accept.
                    SindoSansyutu.Cal_Fp = 1
                    For ib As Integer = 0 To SindoSansyutu.KysCnt - 1
                        If Read_PilResultfor設計震度(ib, Pil_Csv(ib)) = -1 Then
                            SindoSansyutu.Cal_Fp = 0 : SindoSansyutu.Cal_Sp = 0
                        End If
                        Call Sleep(10)
                    Next
                End If
            ElseIf frmCalNow.EndType = 1 Then
                If System.IO.File.Exists(Kyo_PATH & "\W_KEKKA.CAL") Then
                End If

            ElseIf frmCalNow.EndType = 2 Then
                If System.IO.File.Exists(Kyo_PATH & "\W_KEKKA.CAL") Then Kill(Kyo_PATH & "\W_KEKKA.CAL")
            End If
            frmCalNow.Dispose()
            Enabled_Frm(SindoSansyutu.Cal_Fp, SindoSansyutu.Cal_Sp)
        End If
        Enabled_Frm(SindoSansyutu.Cal_Fp, SindoSansyutu.Cal_Sp)
        Dim t1 As Double
        Dim ksu As Double
        Dim snd As Double
        ' For each case, looks up the spectrum at the case's period; the lookup fills ksu (the
        ' acceleration) and snd, which are stored per case.
        For ibt As Integer = 0 To SindoSansyutu.KysCnt - 1
            Call Draw_SGraph.Draw_Graph_Point_Cal_Only(SindoSansyutu.mdTs(ibt), ksu, snd)
            SindoSansyutu.GalData(ibt) = ksu
            SindoSansyutu.SndData(ibt) = snd
        Next
        '' 最大ksuにて固有周期算定
        t1 = -9999.99
        SindoSansyutu.Cmb_Fpc = 0
        For ibt As Integer = 0 To SindoSansyutu.KysCnt - 1
            If t1 < SindoSansyutu.GalData(ibt) Then
                t1 = SindoSansyutu.GalData(ibt)
                SindoSansyutu.Cmb_Fpc = ibt
            End If
        Next

        Dim Ts_Min As Double = 9999.9
        Dim Ts_Max As Double = -9999.9
        Dim Ts_MinNo As Integer = -1
        Dim Ts_MaxNo As Integer = -1
        ' Finds the indices of the shortest and longest periods, again keeping the first index
        ' among ties. -1 remains only when there are no cases.
        For ibt As Integer = 0 To SindoSansyutu.KysCnt - 1
            If SindoSansyutu.mdTs(ibt) < Ts_Min Then
                Ts_MinNo = ibt
                Ts_Min = SindoSansyutu.mdTs(ibt)
            End If
            If Ts_Max < SindoSansyutu.mdTs(ibt) Then
                Ts_MaxNo = ibt
                Ts_Max = SindoSansyutu.mdTs(ibt)
            End If
        Next

        SindoSansyutu.minTsKysNo = Ts_MinNo
        SindoSansyutu.maxTsKysNo = Ts_MaxNo
        ' The adopted values start as those of the maximum-acceleration case; the scan below can
        ' only replace them with larger ones.
        SindoSansyutu.GalMaxTs = SindoSansyutu.mdTs(SindoSansyutu.Cmb_Fpc)
        SindoSansyutu.GalMax = SindoSansyutu.GalData(SindoSansyutu.Cmb_Fpc)
        SindoSansyutu.SndMax = SindoSansyutu.SndData(SindoSansyutu.Cmb_Fpc)

        ' With SindoTsSw 1, the spectrum is sampled from the shortest to the longest case period
        ' in 0.01 s steps, and the peak is adopted. Example: periods from 0.50 to 0.53 sample
        ' 0.50, 0.51, 0.52 and 0.53. A range under 0.001 skips the scan.
        If Jo.SindoTsSw = 1 AndAlso Math.Abs(Ts_Min - Ts_Max) > 0.001 Then
            Dim gMAX As Double = -9999
            Dim sndMAX As Double = -9999
            For rt As Double = Ts_Min To Ts_Max Step 0.01
                Call Draw_SGraph.Draw_Graph_Point_Cal_Only(rt, gMAX, sndMAX)
                If SindoSansyutu.GalMax < gMAX Then
                    SindoSansyutu.GalMaxTs = rt
                    SindoSansyutu.GalMax = gMAX : SindoSansyutu.SndMax = sndMAX
                End If
            Next
        End If
        'コンボボックスの設定
        Cmb_gm.SelectedIndex = SindoSansyutu.Cmb_Fpc
        Pic_gm.Refresh()
' The target of every GoTo that abandons the calculation, so those paths skip the flag updates and
' the redraw.
NEXT_FUSEKI_END:
    End Sub

    ''' <summary>
    ''' A stored point count of zero means there is no saved spectrum, so a saved period result
    ''' cannot stand. Otherwise the stored adopted case is selected again.
    ''' </summary>
    Private Sub Set_Cmb_Data(ByVal Cmb As ComboBox)
        If SindoSansyutu.D_np = 0 Then SindoSansyutu.Cal_Fp = 0
        If SindoSansyutu.Cal_Fp <> 0 Then Cmb.SelectedIndex = SindoSansyutu.Cmb_Fpc
    End Sub

    '   画面項目の設定
    Private Sub Enabled_Frm(ByVal sw_Fp As Integer, ByVal sw_Sp As Integer)
        Dim fpb As Boolean
        If sw_Fp = 0 Then fpb = False Else fpb = True
        Cmb_gm.Enabled = fpb
        Btn_gm02.Enabled = fpb
        Btn_gm03.Enabled = fpb
        For i As Integer = 4 To 6
            Txt_gm(i).Enabled = fpb
        Next
        For i As Integer = 3 To Lbl_gm.Length - 1
            Lbl_gm(i).Enabled = fpb
        Next

        If sw_Sp = 0 Then fpb = False Else fpb = True
        Btn_gm01.Enabled = fpb
        ToolStripButton1.Enabled = fpb
        ToolStripButton2.Enabled = fpb
        ToolStripButton3.Enabled = fpb
    End Sub
    ''' <summary>
    ''' Ptn 0 reads every group, 1 reads only the waveform parameters, and 2 reads only the
    ''' structural inputs. A field is overwritten, and DataFlg raised, only when the box differs
    ''' from the stored value by more than 0.0001, so an untouched box never marks the data as
    ''' changed.
    ''' </summary>
    Private Sub GetFrmData(Optional ByVal Ptn As Integer = 0)
        If Ptn = 0 Or Ptn = 1 Then
            If Math.Abs(Val(Txt_gm00.Text) - SindoSansyutu.Gensui) > 0.0001 Then
                ' The damping and time step are kept on a 0.01 step; the structural lengths below
                ' use 0.001.
                SindoSansyutu.Gensui = funMarume(Val(Txt_gm00.Text), 0.01, 0)
                DataFlg = 1
            End If
            If Math.Abs(Val(Txt_gm01.Text) - SindoSansyutu.Time_I) > 0.0001 Then
                SindoSansyutu.Time_I = funMarume(Val(Txt_gm01.Text), 0.01, 0)
                DataFlg = 1
            End If
        End If

        If Ptn = 0 Or Ptn = 2 Then

            If RadioDoujiSw0.Checked = True And SindoSansyutu.DoujiSw <> 0 Then
                SindoSansyutu.DoujiSw = 0 : DataFlg = 1
            End If
            If RadioDoujiSw1.Checked = True And SindoSansyutu.DoujiSw <> 1 Then
                SindoSansyutu.DoujiSw = 1 : DataFlg = 1
            End If
            '------------------------------------------------------------------------
            If RadioKhNbai1.Checked = True And SindoSansyutu.KhNbai <> 1 Then
                SindoSansyutu.KhNbai = 1 : DataFlg = 1
            End If
            If RadioKhNbai2.Checked = True And SindoSansyutu.KhNbai <> 2 Then
                SindoSansyutu.KhNbai = 2 : DataFlg = 1
            End If
            '------------------------------------------------------------------------
            If Math.Abs(Val(txtRamuda24.Text) - SindoSansyutu.Ramuda24) > 0.0001 Then
                SindoSansyutu.Ramuda24 = funMarume(Val(txtRamuda24.Text), 0.001, 0) : DataFlg = 1
            End If
            '------------------------------------------------------------------------
            If Math.Abs(Val(txtDD.Text) - SindoSansyutu.DD) > 0.0001 Then
                SindoSansyutu.DD = funMarume(Val(txtDD.Text), 0.001, 0) : DataFlg = 1
            End If
            '------------------------------------------------------------------------
            If Math.Abs(Val(txtBB.Text) - SindoSansyutu.BB) > 0.0001 Then
                SindoSansyutu.BB = funMarume(Val(txtBB.Text), 0.001, 0) : DataFlg = 1
            End If
            '------------------------------------------------------------------------
            If Math.Abs(Val(txtnn.Text) - SindoSansyutu.nn) > 0.0001 Then
                SindoSansyutu.nn = funMarume(Val(txtnn.Text), 0.001, 0) : DataFlg = 1
            End If
            '------------------------------------------------------------------------
            If Math.Abs(Val(txtLL.Text) - SindoSansyutu.LL) > 0.0001 Then
                SindoSansyutu.LL = funMarume(Val(txtLL.Text), 0.001, 0) : DataFlg = 1
            End If
            '------------------------------------------------------------------------
            If RadioSBaneSw0.Checked = True And SindoSansyutu.SBaneSw <> 0 Then
                SindoSansyutu.SBaneSw = 0 : DataFlg = 1
            End If
            If RadioSBaneSw1.Checked = True And SindoSansyutu.SBaneSw <> 1 Then
                SindoSansyutu.SBaneSw = 1 : DataFlg = 1
            End If
            '------------------------------------------------------------------------
            If Get_Grid_堤体部土質(AeC_GRID堤体部バネ諸元, 1) = 1 Then
                Call Get_Grid_堤体部土質(AeC_GRID堤体部バネ諸元, 0) : DataFlg = 1
            End If

        End If

        ' Once a spectrum exists, its points are copied into the stored D_ arrays so that
        ' SetFrmData can rebuild the plot later.
        If SindoSansyutu.Cal_Sp <> 0 Then
            SindoSansyutu.D_np = gzh.np
            For i As Integer = 0 To SindoSansyutu.D_np - 1
                SindoSansyutu.D_Tim(i) = gzh.Tim(i) : SindoSansyutu.D_Gal(i) = gzh.Gal(i)
            Next
        End If
    End Sub
    '   画面への表示
    Private Sub SetFrmData()
        Txt_gm(0).Text = Format(SindoSansyutu.Gensui, "#0.00")
        Txt_gm(1).Text = Format(SindoSansyutu.Time_I, "#0.00")

        If SindoSansyutu.DoujiSw = 0 Then
            RadioDoujiSw0.Checked = True
        Else
            RadioDoujiSw1.Checked = True
        End If
        '------------------------------------------------------------------------
        If SindoSansyutu.KhNbai = 1 Then
            RadioKhNbai1.Checked = True
        Else
            RadioKhNbai2.Checked = True
        End If
        '------------------------------------------------------------------------
        txtRamuda24.Text = Format(SindoSansyutu.Ramuda24, "0.000")
        '------------------------------------------------------------------------
        txtDD.Text = Format(SindoSansyutu.DD, "0.000")
        '------------------------------------------------------------------------
        txtBB.Text = Format(SindoSansyutu.BB, "0.000")
        '------------------------------------------------------------------------
        txtnn.Text = Format(SindoSansyutu.nn, "0.000")
        '------------------------------------------------------------------------
        txtLL.Text = Format(SindoSansyutu.LL, "0.000")
        '------------------------------------------------------------------------
        If SindoSansyutu.SBaneSw = 0 Then
            RadioSBaneSw0.Checked = True
        Else
            RadioSBaneSw1.Checked = True
        End If
        '------------------------------------------------------------------------
        Set_Grid_堤体部土質(AeC_GRID堤体部バネ諸元)
        For i As Integer = 2 To Txt_gm.Length - 1
            Txt_gm(i).ReadOnly = True
        Next

        If SindoSansyutu.Cal_Sp <> 0 Then
            gzh.np = SindoSansyutu.D_np

            For i As Integer = 0 To gzh.np - 1
                gzh.Tim(i) = SindoSansyutu.D_Tim(i) : gzh.Gal(i) = SindoSansyutu.D_Gal(i)
                gzh.x(i) = Log10(gzh.Tim(i)) : gzh.y(i) = Log10(gzh.Gal(i))
            Next

            ' nl = np − 1 segments, each linking point i to point i + 1, so the curve is a
            ' polyline through the points in file order.
            gln.nl = gzh.np - 1
            gzh_np = gzh.np
            For i As Integer = 0 To gln.nl - 1
                gln.ps(i) = i : gln.pe(i) = i + 1 : gln.tp(i) = 0 : gln.sw(i) = 0
            Next

            Call Draw_SGraph.Draw_Graph(Pic_gm)

            Call Draw_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)
            Call Draw_Cmb_Point_Data()
        End If
    End Sub

    '   スペクトルの読込み
    Private Function ReadFile_spc(ByVal OpenFileName As String)
        Dim rcd As String
        Dim i As Integer
        gzh.np = 0
        Try
            Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                rcd = sr.ReadLine()
                gzh.np = Val(Mid(rcd, 1, 11))
                For i = 0 To gzh.np - 1
                    rcd = sr.ReadLine()
                    gzh.Tim(i) = Val(Mid(rcd, 1, 11))   '時刻
                    gzh.Gal(i) = Val(Mid(rcd, 12, 11))  '加速度
                    ' The stored x and y values are base-10 logarithms, so the plot is log-log.
                    gzh.x(i) = Log10(gzh.Tim(i)) : gzh.y(i) = Log10(gzh.Gal(i))
                Next
                sr.Close()

                gln.nl = gzh.np - 1
                gzh_np = gzh.np
                For i = 0 To gln.nl - 1
                    gln.ps(i) = i : gln.pe(i) = i + 1 : gln.tp(i) = 0 : gln.sw(i) = 0
                Next
            End Using
        Catch ex As Exception
            gzh.np = 0 : MsgBox(OpenFileName & "ファイルが正常に開けません")
            Return -1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Converts the chosen waveform into wave.dat. The file type reported by Chk_File_wav must
    ''' equal sw, otherwise -1 is returned before anything is written.
    ''' </summary>
    Private Function OpneFile_wav(ByVal sw As Integer, ByVal OpenFileName As String)
        Dim i As Integer
        'ファイル形式のチェック
        Dim Chk As Integer = Chk_File_wav(OpenFileName)
        If Chk < 0 Then Return -1
        If Chk <> sw Then
            MsgBox(OpenFileName & "ファイルが正常に開けません" & vbCr & "ファイル形式を確認して下さい")
            Return -1

        End If
        '風波ファイルの読込時刻間隔の設定
        Dim t As String, Tim As Integer, ar As Double
        ' The third header value, ar, is 1 for format 0 and 100 for format 1.
        If sw = 0 Then ar = 1 Else ar = 100

        Try
            '一時的にwave.datを作成
            Using sw2 As New StreamWriter(Hensu.Kyo_PATH & "\wave.dat", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Header fields are right-aligned to 11 characters each. Example: Time_I 0.01,
                ' Gensui 0.05 and ar 1 give "0.01", "0.05" and "1.00000", padded with 7, 7 and 4
                ' spaces.
                t = ValToStr(SindoSansyutu.Time_I, "#0.00", 11) & ValToStr(SindoSansyutu.Gensui, "#0.00", 11) & ValToStr(ar, "#0.00000", 11)
                Call sw2.WriteLine(t)
                '書き込みは開始なので項目は
                Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                    ' Format 0: the first line is dropped and every remaining line is copied
                    ' unchanged.
                    If sw = 0 Then
                        t = sr.ReadLine()
                        While sr.Peek <> -1
                            t = sr.ReadLine()
                            sw2.WriteLine(t)
                        End While
                    Else
                        ' Format 1 scans for the first line whose five characters starting at
                        ' column 17 parse to 1. The number before that line's first comma becomes
                        ' Chk, the count of data rows to copy.
                        While sr.Peek <> -1
                            t = sr.ReadLine()
                            For Tim = 1 To Len(t)
                                If Mid(t, Tim, 1) = "," Then Exit For
                            Next
                            Chk = Val(Mid(t, 1, Tim - 1))
                            If Val(Mid(t, 17, 5)) = 1.0# Then Exit While
                        End While
                        ' Reaching the end of the file means no data can follow, including when
                        ' the marker line is the last line, so the file is rejected.
                        If sr.Peek = -1 Then
                            MsgBox(OpenFileName & "ファイルが正常に開けません")
                            sr.Close() : sw2.Close() : Return -1
                        End If
                        t = sr.ReadLine()
                        '↓１文目は項目ヘッダーなので不要
                        For i = 1 To Chk
                            t = sr.ReadLine()
                            t = Trim(t)
                            Dim spls() As String = t.Split(" ")
                            t = spls(spls.Length - 1)
                            sw2.WriteLine(t)
                        Next
                    End If
                    sr.Close()
                End Using
                sw2.Close()
            End Using

        Catch ex As Exception
            Return -1
        End Try
        Return 0
    End Function

    '   ファイル形式のチェック
    Public Function Chk_File_wav(ByVal OpenFileName As String) As Integer
        Try
            Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                sr.ReadLine() : sr.ReadLine()
                Dim spls() As String = Trim(sr.ReadLine()).Split(" ")
                Dim s As Integer = 0
                For i As Integer = 0 To spls.Length - 1
                    If spls(i) <> "" Then s += 1
                Next
                Dim Ans As Integer
                If s = 1 Then Ans = 0 Else Ans = 1
                Return Ans
            End Using
        Catch ex As Exception
            Return -1
        End Try
    End Function

    '   ファイルオープンボタン
    Private Function FileOpen_spc(ByVal Ftype As Integer, Optional ByVal sw As Integer = 0, Optional ByVal FileName As String = "") As Object
        Dim File_Name As String
        If sw = 0 Then
            With OpenFileDialog1
                .FileName = ""
                If Ftype = 0 Then
                    .Filter = "照査用震度算出_出力波形" & "(*.*)|*.*"
                Else
                    .Filter = "FLIP用出力波形〔24〕(*.*)|*.*"
                End If


                .InitialDirectory = WST_FPATH
            End With

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                File_Name = OpenFileDialog1.FileName
            Else
                File_Name = ""
                Return -1
            End If
        Else
            File_Name = FileName
        End If

        Return OpneFile_wav(Ftype, File_Name)
    End Function

    '   その他
    Private Sub frmShindo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        Call Me.Refresh()
        Call Me.Invalidate()
    End Sub
    Private Sub frmShindo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clears the result boxes and restores the stored point count before SetFrmData, so Paint
        ' and the step buttons know whether a spectrum exists.
        OKFlg = 0
        Txt_gm(2).Text = "" : Txt_gm(3).Text = "" : Txt_gm(4).Text = "" : Txt_gm(5).Text = "" : Txt_gm(6).Text = ""
        gzh.np = SindoSansyutu.D_np
        Pic_gm.Refresh()
        If Jo.KisoPtn = 0 Then KHV = "K" Else KHV = "Kh"
        GroupBox2.Text = KHV & "の計算方法" : Label3.Text = "4：道示N値→" & KHV : Label2.Text = "5：道示E0値→" & KHV
        Make_Grid_堤体部土質(AeC_GRID堤体部バネ諸元)

        SetFrmData()
        Call Enabled_Frm(SindoSansyutu.Cal_Fp, SindoSansyutu.Cal_Sp)

        LblD.Text = "堤体幅D(m)"
        If frmMain.ChkBlk(0) = 0 Then LblD.Text = "堤体幅D(m) 参考値[" & Format(Hensu.TeimenB, "0.000") & "m]"
        LblB.Text = "奥行き幅B(m)"
        txtBB.Enabled = True
        ' For foundation types, depth B is fixed rather than typed: KisoPtn 1 shows the
        ' longitudinal pile spacing, and KisoPtn 2 shows 1.000.
        If Jo.KisoPtn = 1 Then
            LblB.Text = "奥行き幅B(m) ※縦断方向間隔(m)を使用"
            txtBB.Enabled = False : txtBB.Text = Format(Kui.FnlJyudanKankaku, "0.000")
        ElseIf Jo.KisoPtn = 2 Then
            LblB.Text = "奥行き幅B(m) ※1m固定"
            txtBB.Enabled = False : txtBB.Text = "1.000"

        End If

        ToolStripStatusLabel1.Text = ""
        If Jo.SindoTsSw = 0 Then
            GroupBox採用値.Visible = False
        Else
            GroupBox採用値.Visible = True
        End If
        ' Builds the case list and Notag together, in the same order. For SindoPtn 0, each active
        ' earthquake case among the ten Kento entries adds a seaward and a landward entry. Two
        ' self-weight entries (Notag -1) always close the list. Example: active cases 3 and 6 give
        ' six entries and KysCnt 6.
        Cmb_gm.Items.Clear()

        Dim cnt As Integer = 0
        If Jo.SindoPtn = 0 Then '重力式以外の場合、自動登録
            Dim j As Integer = 0
            Do
                If Kento(j).Sw <> 0 And Kento(j).Jou = 1 Then
                    Cmb_gm.Items.Add("No" & j + 1 & ":海→")
                    SindoSansyutu.Notag(cnt) = j
                    cnt += 1
                    Cmb_gm.Items.Add("No" & j + 1 & ":←陸")
                    SindoSansyutu.Notag(cnt) = j
                    cnt += 1
                End If
                j += 1
            Loop While (j <= 9)
            Cmb_gm.Items.Add("自重:海→") : SindoSansyutu.Notag(cnt) = -1 : cnt += 1
            Cmb_gm.Items.Add("自重:←陸") : SindoSansyutu.Notag(cnt) = -1 : cnt += 1
        Else
            Cmb_gm.Items.Add("自重:海→") : SindoSansyutu.Notag(cnt) = -1 : cnt += 1
            Cmb_gm.Items.Add("自重:←陸") : SindoSansyutu.Notag(cnt) = -1 : cnt += 1

        End If
        SindoSansyutu.KysCnt = cnt
        Call Set_Cmb_Data(Cmb_gm)

    End Sub

    Private Sub TextBox000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm00.Leave, _
                                                                                            Txt_gm01.Leave
        ' Val turns non-numeric text into 0, so leaving the box shows 0.00 rather than an error.
        sender.Text = Format(Val(sender.Text), "0.00")
    End Sub
    Private Sub TextBox0000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRamuda24.Leave, _
                                                                                               txtDD.Leave, _
                                                                                               txtBB.Leave, _
                                                                                               txtnn.Leave, _
                                                                                               txtLL.Leave
        sender.Text = Format(Val(sender.Text), "0.000")
    End Sub

    Private Sub Cmb_gm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_gm.Click, _
                                                                                         Cmb_gm.SelectedIndexChanged
        ' Redraws the curve before the markers, so the old selected marker is painted over.
        Call Draw_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)
        Call Draw_Cmb_Point_Data()
        Pic_gm.Invalidate()
    End Sub

    Private Sub Btn_gm02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm02.Click
        ' Only works once a spectrum exists. The previous entry is clamped at the first item.
        If gzh.np >= 1 Then
            Dim i As Integer = Cmb_gm.SelectedIndex : i -= 1
            If i < 0 Then i = 0
            Cmb_gm.SelectedIndex = i : Pic_gm.Invalidate()
        End If
    End Sub

    Private Sub Btn_gm03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm03.Click
        If gzh.np >= 1 Then
            ' The next entry is clamped at the last item, so repeated clicks stay on it.
            Dim i As Integer = Cmb_gm.SelectedIndex : i += 1
            If i > Cmb_gm.Items.Count - 1 Then i = Cmb_gm.Items.Count - 1
            Cmb_gm.SelectedIndex = i : Pic_gm.Invalidate()
        End If
    End Sub

    '   グラフ描画命令
    '      ピクチャーのマウス押下（コマンドボタン）
    Private Sub Pic_gm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_gm.MouseDown

        ' Left click, or any button while a zoom state is active. From idle, a click arms the drag
        ' only if a zoom mode is set.
        If Mse_sw <> 0 Or e.Button = Windows.Forms.MouseButtons.Left Then
            If Mse_sw < 0 Then
                If Dsp_md < 0 Then Exit Sub
                Mse_sw = 0
            End If
            If Mse_sw = 0 Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    ' The first left click puts both corners at the cursor and starts the rubber
                    ' band.
                    Mse_xa = e.X : Mse_ya = e.Y : Mse_xb = e.X : Mse_yb = e.Y
                    Mse_sw = 1
                    Rvr_DspSW = True
                End If
            Else
                ' The second left click fixes the opposite corner, ends the drag and zooms in or
                ' out over the rectangle according to Dsp_md. A right click cancels the rectangle
                ' and keeps the mode armed.
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    Mse_xb = e.X : Mse_yb = e.Y : Mse_sw = 0
                    If Dsp_md = 0 Then
                        Rvr_DspSW = False
                        Call Draw_SGraph.Graph_Big_Disp(Mse_xa, Mse_ya, Mse_xb, Mse_yb, Pic_gm, Pic_bm)
                        Pic_gm.Invalidate()
                    Else
                        Rvr_DspSW = False
                        Call Draw_SGraph.Graph_Small_Disp(Mse_xa, Mse_ya, Mse_xb, Mse_yb, Pic_gm, Pic_bm)
                        Pic_gm.Invalidate()
                    End If
                ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                    Mse_sw = 0
                    Rvr_DspSW = False
                End If
            End If
        End If
    End Sub

    '      ピクチャーのマウス移動
    Private Sub Pic_gm_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_gm.MouseMove
        ' While dragging, each move updates the second corner and repaints, which redraws the
        ' rubber band.
        If Mse_sw = 1 Then
            If (Mse_xb = e.X) And (Mse_kx) And (Mse_yb = e.Y) Then
            Else
                Mse_xb = e.X : Mse_yb = e.Y
                Pic_gm.Invalidate()
            End If
        End If
    End Sub

    '      ピクチャーの再表示
    Private Sub Pic_gm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pic_gm.Paint
        ' With no points, the box is just cleared. Otherwise the bitmap is fully redrawn on every
        ' paint, with the rectangle overlaid last, before being copied to the screen.
        If gzh.np < 1 Then
            e.Graphics.Clear(Pic_gm.BackColor)
        Else
            Call Draw_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)
            Call Draw_Cmb_Point_Data()
            If Rvr_DspSW = True Then
                Pic_bm.DrawLine(Pens.Yellow, Mse_xa, Mse_ya, Mse_xa, Mse_yb) : Pic_bm.DrawLine(Pens.Yellow, Mse_xa, Mse_yb, Mse_xb, Mse_yb)
                Pic_bm.DrawLine(Pens.Yellow, Mse_xb, Mse_yb, Mse_xb, Mse_ya) : Pic_bm.DrawLine(Pens.Yellow, Mse_xb, Mse_ya, Mse_xa, Mse_ya)
            End If
            e.Graphics.DrawImage(Pic_gm.Image, 0, 0)

        End If
    End Sub

    '   スクロールバー
    Private Sub Sb_H_gm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sb_H_gm.ValueChanged
        ' The scrollbar works as a pair of step buttons: any non-zero value pans one step, and
        ' resetting the value to 0 re-raises the event, which this guard ignores. Codes 2 and 3
        ' pan horizontally.
        If Sb_H_gm.Value <> 0 Then
            ' The anchor corner is converted to graph coordinates before the pan and back to
            ' pixels after it, so an in-progress rectangle stays on the same data point.
            If Mse_sw > 0 Then Call Draw_SGraph.Graph_GzToKz(Mse_xa, Mse_ya, Mse_kx, Mse_ky)
            If Sb_H_gm.Value > 0 Then
                Call Draw_SGraph.Graph_Move_Disp(2, Pic_gm, Pic_bm)
            Else
                Call Draw_SGraph.Graph_Move_Disp(3, Pic_gm, Pic_bm)
            End If
            Pic_gm.Refresh()
            Pic_gm.Invalidate()
            If Mse_sw > 0 Then Call Draw_SGraph.Graph_KzToGz(Mse_kx, Mse_ky, Mse_xa, Mse_ya)
            Sb_H_gm.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Vertical counterpart of the horizontal handler, using pan codes 0 and 1.
    ''' </summary>
    Private Sub Sb_V_gm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sb_V_gm.ValueChanged
        If Sb_V_gm.Value <> 0 Then
            If Mse_sw > 0 Then Call Draw_SGraph.Graph_GzToKz(Mse_xa, Mse_ya, Mse_kx, Mse_ky)
            If Sb_V_gm.Value > 0 Then
                Call Draw_SGraph.Graph_Move_Disp(0, Pic_gm, Pic_bm)
            Else
                Call Draw_SGraph.Graph_Move_Disp(1, Pic_gm, Pic_bm)
            End If
            Pic_gm.Refresh()
            Pic_gm.Invalidate()
            If Mse_sw > 0 Then Call Draw_SGraph.Graph_KzToGz(Mse_kx, Mse_ky, Mse_xa, Mse_ya)
            Sb_V_gm.Value = 0
        End If
    End Sub


    ''' <summary>
    ''' Left-pads the formatted value with spaces to width i; a longer string is returned unchanged.
    ''' Example: 0.05 with "#0.00" and width 11 becomes 7 spaces followed by "0.05".
    ''' </summary>
    Function ValToStr(ByVal X As Object, ByVal fx As String, ByVal i As Integer) As Object
        ValToStr = Format(X, fx)
        If i - Len(ValToStr) > 0 Then
            ValToStr = Space(i - Len(ValToStr)) + ValToStr
        End If
    End Function

    ''' <summary>
    ''' Row 0 is the bottom face and row 1 the side face. The columns are method, N value, Kv and
    ''' E0. With CKSw 1, a cell that matches is rewritten as its rounded value and a differing cell
    ''' only sets the return value to 1. CKSw 0 copies every cell. The method uses a 0.1 tolerance
    ''' and the values use 0.001.
    ''' </summary>
    Private Function Get_Grid_堤体部土質(ByVal Grid As AEC_GRID, ByVal CKSw As Integer) As Integer
        Dim ChgCnt As Integer = 0

        For i As Integer = 0 To 1
            If Math.Abs(SindoSansyutu.KhSw(i) - Val(Grid.Rows(i).Cells(0).Value)) < 0.1 Or CKSw = 0 Then
                SindoSansyutu.KhSw(i) = CInt(Val(Grid.Rows(i).Cells(0).Value))
            Else
                ChgCnt = 1
            End If
            If Math.Abs(SindoSansyutu.NValue(i) - Val(Grid.Rows(i).Cells(1).Value)) < 0.001 Or CKSw = 0 Then
                SindoSansyutu.NValue(i) = funMarume(Val(Grid.Rows(i).Cells(1).Value), 0.1, 0)
            Else
                ChgCnt = 1
            End If
            If Math.Abs(SindoSansyutu.KhValue(i) - Val(Grid.Rows(i).Cells(2).Value)) < 0.001 Or CKSw = 0 Then
                SindoSansyutu.KhValue(i) = funMarume(Val(Grid.Rows(i).Cells(2).Value), 0.1, 0)
            Else
                ChgCnt = 1
            End If
            If Math.Abs(SindoSansyutu.E0Value(i) - Val(Grid.Rows(i).Cells(3).Value)) < 0.001 Or CKSw = 0 Then
                SindoSansyutu.E0Value(i) = funMarume(Val(Grid.Rows(i).Cells(3).Value), 0.1, 0)
            Else
                ChgCnt = 1
            End If
        Next
        Return ChgCnt
    End Function
    ''' <summary>
    ''' Writes the stored face values into the grid, with one decimal place for the numeric columns.
    ''' </summary>
    Private Sub Set_Grid_堤体部土質(ByVal Grid As AEC_GRID)
        For i As Integer = 0 To 1
            Grid.Rows(i).Cells(0).Value = Format(SindoSansyutu.KhSw(i), "0")
            Grid.Rows(i).Cells(1).Value = Format(SindoSansyutu.NValue(i), "0.0")
            Grid.Rows(i).Cells(2).Value = Format(SindoSansyutu.KhValue(i), "0.0")
            Grid.Rows(i).Cells(3).Value = Format(SindoSansyutu.E0Value(i), "0.0")
        Next
    End Sub

    ''' <summary>
    ''' Shows a help sentence for the clicked box in the status bar and selects its text, so typing
    ''' replaces the old value.
    ''' </summary>
    Private Sub Txt_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm00.MouseDown, Txt_gm01.MouseDown, txtRamuda24.MouseDown, txtDD.MouseDown, txtBB.MouseDown, txtnn.MouseDown, txtLL.MouseDown
        Dim str As String
        Select Case sender.name
            Case Txt_gm00.Name
                str = "減衰定数(初期値0.40)を入力します"
            Case Txt_gm01.Name
                str = "出力波形の時間間隔(s)を入力します"
            Case txtRamuda24.Name
                str = "道示H24選択時にks=λkvのλを入力します(道示H29は入力値に関わらず0.3固定)※重力式のみ"
            Case txtDD.Name
                str = "堤体幅(法線直角方向)D(m)を入力します※重力式のみ"
            Case txtBB.Name
                str = "奥行き幅(法線平行方法)B(m)を入力します"
            Case txtnn.Name
                str = "1ユニットの幅Be=nBのnを入力します、道示のみの入力項目です。※杭式の場合は側面バネを考慮する場合のみ"
            Case txtLL.Name
                str = "側面のバネを考慮するとした場合に堤体土被り厚L(m)を入力します"
        End Select
        ToolStripStatusLabel1.Text = str
        sender.SelectAll()
    End Sub
End Class
