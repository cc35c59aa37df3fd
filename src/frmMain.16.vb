' Event handlers and helpers on the main form that rearrange input controls on the pile-condition
' tab (frmTab杭条件) and the bearing-capacity tab (frmTab支持力) to match the current choices. The
' pile-type handler rebuilds the steel-grade lists and toggles the pipe and H-beam panels. The
' driving-method routine reads Jo.KisoPtn, Yaita.Keisiki and Kui.Siji_DasetuPtn and moves one
' shared N-value panel into whichever method group it shows. The H24 in-hole digging routine then
' fine-tunes which of that group's panels are enabled. The remaining helpers write status-bar
' hints, show a row and load-state caption, and switch the seismic-coefficient inputs between
' direct entry and calculation.
Imports OpenTK
Imports OpenTK.Graphics.OpenGL
Imports OpenTK.Graphics
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 杭種類（鋼管杭orH形鋼杭）をクリックするとパネル全て連動して書き換える。
    ''' </summary>
    Private Sub Radio鋼管杭_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio鋼管杭.CheckedChanged, RadioH形鋼杭.CheckedChanged
        ' Both radio buttons route here, so switching type raises the event twice, once for the
        ' button being unchecked. Leaving on the unchecked sender makes the rebuild run once, for
        ' the new type. sender is typed Object, so Checked and Name are resolved late bound.
        If sender.Checked = False Then Exit Sub

        'パネルをArrayにセット
        Dim Pnls(5) As Panel
        ' Each array holds six slots, and index i pairs the i-th panel of every category, so the
        ' loops below can drive them all in step.
        Pnls(0) = frmTab杭条件.Pnlカタログ鋼管1 : Pnls(1) = frmTab杭条件.Pnlカタログ鋼管2 : Pnls(2) = frmTab杭条件.Pnlカタログ鋼管3 : Pnls(3) = frmTab杭条件.Pnlカタログ鋼管4 : Pnls(4) = frmTab杭条件.Pnlカタログ鋼管5 : Pnls(5) = frmTab杭条件.Pnlカタログ鋼管6
        Dim Pnl_H(5) As Panel
        Pnl_H(0) = frmTab杭条件.PnlカタログH鋼1 : Pnl_H(1) = frmTab杭条件.PnlカタログH鋼2 : Pnl_H(2) = frmTab杭条件.PnlカタログH鋼3 : Pnl_H(3) = frmTab杭条件.PnlカタログH鋼4 : Pnl_H(4) = frmTab杭条件.PnlカタログH鋼5 : Pnl_H(5) = frmTab杭条件.PnlカタログH鋼6

        Dim Pnls_Sairyo(5) As Panel
        Pnls_Sairyo(0) = frmTab杭条件.Pnl鋼管1 : Pnls_Sairyo(1) = frmTab杭条件.Pnl鋼管2 : Pnls_Sairyo(2) = frmTab杭条件.Pnl鋼管3 : Pnls_Sairyo(3) = frmTab杭条件.Pnl鋼管4 : Pnls_Sairyo(4) = frmTab杭条件.Pnl鋼管5 : Pnls_Sairyo(5) = frmTab杭条件.Pnl鋼管6
        Dim Pnls_Sairyo_H(5) As Panel
        Pnls_Sairyo_H(0) = frmTab杭条件.PnlH鋼1 : Pnls_Sairyo_H(1) = frmTab杭条件.PnlH鋼2 : Pnls_Sairyo_H(2) = frmTab杭条件.PnlH鋼3 : Pnls_Sairyo_H(3) = frmTab杭条件.PnlH鋼4 : Pnls_Sairyo_H(4) = frmTab杭条件.PnlH鋼5 : Pnls_Sairyo_H(5) = frmTab杭条件.PnlH鋼6


        Dim Pnls_Tugite(5) As Panel
        Pnls_Tugite(0) = frmTab杭条件.Pnl継手A1 : Pnls_Tugite(1) = frmTab杭条件.Pnl継手A2 : Pnls_Tugite(2) = frmTab杭条件.Pnl継手A3 : Pnls_Tugite(3) = frmTab杭条件.Pnl継手A4 : Pnls_Tugite(4) = frmTab杭条件.Pnl継手A5 : Pnls_Tugite(5) = frmTab杭条件.Pnl継手A6

        Dim Txt杭厚直接継(5) As TextBox
        Txt杭厚直接継(0) = frmTab杭条件.Txt杭厚直接継1 : Txt杭厚直接継(1) = frmTab杭条件.Txt杭厚直接継2 : Txt杭厚直接継(2) = frmTab杭条件.Txt杭厚直接継3 : Txt杭厚直接継(3) = frmTab杭条件.Txt杭厚直接継4 : Txt杭厚直接継(4) = frmTab杭条件.Txt杭厚直接継5 : Txt杭厚直接継(5) = frmTab杭条件.Txt杭厚直接継6

        Dim Cmb杭種本(5) As ComboBox
        Cmb杭種本(0) = frmTab杭条件.Cmb杭種本1 : Cmb杭種本(1) = frmTab杭条件.Cmb杭種本2 : Cmb杭種本(2) = frmTab杭条件.Cmb杭種本3 : Cmb杭種本(3) = frmTab杭条件.Cmb杭種本4 : Cmb杭種本(4) = frmTab杭条件.Cmb杭種本5 : Cmb杭種本(5) = frmTab杭条件.Cmb杭種本6
        Dim Cmb杭種継(5) As ComboBox
        Cmb杭種継(0) = frmTab杭条件.Cmb杭種継1 : Cmb杭種継(1) = frmTab杭条件.Cmb杭種継2 : Cmb杭種継(2) = frmTab杭条件.Cmb杭種継3 : Cmb杭種継(3) = frmTab杭条件.Cmb杭種継4 : Cmb杭種継(4) = frmTab杭条件.Cmb杭種継5 : Cmb杭種継(5) = frmTab杭条件.Cmb杭種継6
        Dim Cmb杭厚継(5) As ComboBox
        Cmb杭厚継(0) = frmTab杭条件.Cmb杭厚継1 : Cmb杭厚継(1) = frmTab杭条件.Cmb杭厚継2 : Cmb杭厚継(2) = frmTab杭条件.Cmb杭厚継3 : Cmb杭厚継(3) = frmTab杭条件.Cmb杭厚継4 : Cmb杭厚継(4) = frmTab杭条件.Cmb杭厚継5 : Cmb杭厚継(5) = frmTab杭条件.Cmb杭厚継6

        Dim bln鋼管, bln_H As Boolean
        Dim SelectedID, i As Integer
        ' The pile type is decided by comparing the sender's name with the steel-pipe radio
        ' button.
        If sender.Name = Radio鋼管杭.Name Then
            bln鋼管 = True : bln_H = False
            frmTab杭条件.Lblカタログ値.Text = "カタログ値(外径)"
            'コンボボックスの項目書き換え
            For i = 0 To 5

                '選択済みのインデックスを取得(最初は－１が返る){両方}
                SelectedID = Cmb杭種本(i).SelectedIndex
                '既存の項目を削除する{両方}
                Cmb杭種本(i).Items.Clear()
                '項目追加
                Cmb杭種本(i).Items.Add("SKK400")
                Cmb杭種本(i).Items.Add("SKK490")
                Cmb杭種本(i).Items.Add("SM490Y相当")
                Cmb杭種本(i).Items.Add("SM570相当")
                '選択インデックスを、もとの指定位置へ(SelectedIDが－１ならSaelectedIndexも－１で変化無し){両方}
                Cmb杭種本(i).SelectedIndex = SelectedID
                '選択済みのインデックスを取得(最初は－１が返る){継手}
                SelectedID = Cmb杭種継(i).SelectedIndex
                '既存の項目を削除する{継手}
                Cmb杭種継(i).Items.Clear()
                '項目追加
                Cmb杭種継(i).Items.Add("SKK400")
                Cmb杭種継(i).Items.Add("SKK490")
                Cmb杭種継(i).Items.Add("SM490Y相当")
                Cmb杭種継(i).Items.Add("SM570相当")
                ' Only the joint lists carry "なし", always as the fifth item (index 4). A joint set
                ' to none therefore stays none when the type switches in either direction.
                Cmb杭種継(i).Items.Add("なし")
                '選択インデックスを、もとの指定位置へ(SelectedIDが－１ならSaelectedIndexも－１で変化無し){両方}
                Cmb杭種継(i).SelectedIndex = SelectedID

            Next
        Else
            bln鋼管 = False : bln_H = True
            frmTab杭条件.Lblカタログ値.Text = "カタログ値(系列)"
            'コンボボックスの項目書き換え
            For i = 0 To 5

                '選択済みのインデックスを取得(最初は－１が返る){両方}
                SelectedID = Cmb杭種本(i).SelectedIndex
                '既存の項目を削除する{両方}
                Cmb杭種本(i).Items.Clear()
                '既存の項目を削除する{H}
                Cmb杭種本(i).Items.Clear()
                '項目追加
                Cmb杭種本(i).Items.Add("SHK400M")
                ' The grades sit at the same positions as in the pipe list (400 class at 0, 490
                ' class at 1, SM490Y at 2, SM570 at 3). The restored SelectedIndex therefore keeps
                ' the strength class, so SKK490 at index 1 becomes SHK490M.
                Cmb杭種本(i).Items.Add("SHK490M")
                Cmb杭種本(i).Items.Add("SM490Y相当")
                Cmb杭種本(i).Items.Add("SM570相当")
                '選択インデックスを、もとの指定位置へ(SelectedIDが－１ならSaelectedIndexも－１で変化無し){両方}
                Cmb杭種本(i).SelectedIndex = SelectedID

                '選択済みのインデックスを取得(最初は－１が返る){両方}
                SelectedID = Cmb杭種継(i).SelectedIndex
                '既存の項目を削除する{両方}
                Cmb杭種継(i).Items.Clear()
                '項目追加
                Cmb杭種継(i).Items.Add("SHK400M")
                Cmb杭種継(i).Items.Add("SHK490M")
                Cmb杭種継(i).Items.Add("SM490Y相当")
                Cmb杭種継(i).Items.Add("SM570相当")
                Cmb杭種継(i).Items.Add("なし")
                '選択インデックスを、もとの指定位置へ(SelectedIDが－１ならSaelectedIndexも－１で変化無し){両方}
                Cmb杭種継(i).SelectedIndex = SelectedID
            Next
        End If
        '全てのパネル表示書き換え
        frmTab杭条件.Pnl鋼管杭寸法T.Visible = bln鋼管
        frmTab杭条件.Lbl継手杭厚さ.Visible = bln鋼管
        frmTab杭条件.Lbl継手杭厚さ単位.Visible = bln鋼管
        ' The catalogue, dimension and joint-thickness panels apply only to pipe piles. They are
        ' all hidden for H-beam piles, so the joint-thickness panels have no H counterpart.
        For i = 0 To 5
            Pnls(i).Visible = bln鋼管
            Pnls_Sairyo(i).Visible = bln鋼管
            Pnls_Tugite(i).Visible = bln鋼管
        Next i


        ' The H-beam header and panels are shown by the opposite flag, so exactly one set of
        ' panels is visible after each switch.
        frmTab杭条件.PnlH鋼寸法T.Visible = bln_H
        For i = 0 To 5
            Pnl_H(i).Visible = bln_H
            Pnls_Sairyo_H(i).Visible = bln_H
        Next i

    End Sub
    ''' <summary>
    ''' Builds a caption for the selected driving method and then shows, hides and re-parents the
    ''' bearing-capacity controls for that method. It has no parameters and reads the current Jo,
    ''' Yaita and Kui state, so it must run after those values are set.
    ''' </summary>
    Friend Sub 打設工法RadioButton_Action()
        Dim 杭打設工法 As String

        ' When KisoPtn is 2 and Keisiki is not 2, the empty caption wins over any Siji_DasetuPtn
        ' value. A Siji_DasetuPtn outside 0 to 6 leaves the string unassigned (Nothing).
        If Jo.KisoPtn = 2 And Yaita.Keisiki <> 2 Then
            杭打設工法 = ""
        ElseIf Kui.Siji_DasetuPtn = 0 Then
            杭打設工法 = "打込工法-打撃工法(港湾基準)"
        ElseIf Kui.Siji_DasetuPtn = 1 Then
            杭打設工法 = "打込工法-バイブロハンマ(港湾基準)"
        ElseIf Kui.Siji_DasetuPtn = 2 Then
            杭打設工法 = "中堀工法(H24道路橋示方書)"
        ElseIf Kui.Siji_DasetuPtn = 5 Then
            杭打設工法 = "中堀工法(H29道路橋示方書)"
        ElseIf Kui.Siji_DasetuPtn = 3 Then
            杭打設工法 = "埋込杭(漁港構造物の設計ガイド)"
        ElseIf Kui.Siji_DasetuPtn = 4 Then
            杭打設工法 = "ジャイロプレス(回転切削圧入)工法 qd=60N"
        ElseIf Kui.Siji_DasetuPtn = 6 Then
            杭打設工法 = "ジャイロプレス(回転切削圧入)工法 qd=4500"
        End If

        '打設工法ラベルに表示

        frmTab支持力.LblDisp打設工法.Text = ""
        ' In VB, Nothing compares equal to "", so both the blank case and an unmatched pattern
        ' leave the label cleared.
        If 杭打設工法 <> "" Then
            frmTab支持力.LblDisp打設工法.Text = "選択中の打設工法[" & 杭打設工法 & "]"
        End If

        '打込工法の場合
        If Jo.KisoPtn = 2 And Yaita.Keisiki <> 2 Or Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
            ' The N1 and N2 panels are editable only when Siji_N1N2Ptn is 0. Any other choice
            ' locks them.
            If Kui.Siji_N1N2Ptn = 0 Then
                frmTab支持力.Pnl打設工法N.Enabled = True : frmTab支持力.Pnl打設工法N2.Enabled = True
            Else
                frmTab支持力.Pnl打設工法N.Enabled = False : frmTab支持力.Pnl打設工法N2.Enabled = False
            End If
            frmTab支持力.GroupBox打込工法.Visible = True
            frmTab支持力.GroupBox打込工法.Text = "打込工法"
            ' A single Pnl打設工法N panel is shared by the driven, in-hole digging and first
            ' gyro-press groups. Each branch re-parents it and places it at that group's GroupN1_x
            ' placeholder location.
            frmTab支持力.Pnl打設工法N.Parent = frmTab支持力.GroupBox打込工法
            frmTab支持力.Pnl打設工法N.Location = frmTab支持力.GroupN1_1.Location
            frmTab支持力.Lbl打設工法N_1.Text = "杭先端位置でのN値                              N1"
            frmTab支持力.Pnl打設工法N2.Visible = True
            frmTab支持力.GroupBoxN1N2Ptn.Visible = True
            frmTab支持力.Lbl閉塞率1.Text = "杭の閉塞率(閉端杭では1.0)"
            frmTab支持力.Lbl閉塞率2.Text = "α"
            frmTab支持力.GroupBox中堀工法.Visible = False
            frmTab支持力.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.Visible = False
            frmTab支持力.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.Visible = False
            frmTab支持力.Pnl打設工法Alfa.Visible = True
            ' The α panel is hidden whenever KisoPtn is 2, even when Keisiki is 2.
            If Jo.KisoPtn = 2 Then frmTab支持力.Pnl打設工法Alfa.Visible = False
            frmTab支持力.Lbl打込工法N2.Text = "杭先端から4x杭径の範囲内の平均N値"

            ' This is the same condition that blanked the caption: the group loses its title and
            ' N2 is averaged over 2 m above the tip instead of 4 pile diameters.
            If Jo.KisoPtn = 2 And Yaita.Keisiki <> 2 Then
                frmTab支持力.GroupBox打込工法.Text = ""
                frmTab支持力.Lbl打込工法N2.Text = "杭先端から上方へ2mの範囲内の平均N値"
            End If
        ElseIf Kui.Siji_DasetuPtn = 2 Or Kui.Siji_DasetuPtn = 5 Then
            frmTab支持力.Pnl打設工法N.Enabled = True
            frmTab支持力.GroupBox打込工法.Visible = False
            frmTab支持力.GroupBox中堀工法.Visible = True
            If Kui.Siji_DasetuPtn = 2 Then

                ' For the H24 formula, choosing option 3, 4 or 5 disables the N panel. This
                ' matches TagNo 3 to 5 in 中堀工法H24コントール制御.
                If frmTab支持力.Radio中堀工法H24_3.Checked Or frmTab支持力.Radio中堀工法H24_4.Checked Or frmTab支持力.Radio中堀工法H24_5.Checked Then
                    frmTab支持力.Pnl打設工法N.Enabled = False
                End If

                frmTab支持力.Panel中堀算定式1.Visible = True : frmTab支持力.Panel中堀算定式2.Visible = False
                frmTab支持力.Panel中堀算定式1.Location = frmTab支持力.Group中堀算定式用.Location
            Else
                ' For the H29 formula (pattern 5), N stays editable while the a and qu panels are
                ' locked. The second formula panel replaces the first at the shared placeholder.
                frmTab支持力.Pnl打設工法N.Enabled = True : frmTab支持力.Pnl中堀工法a.Enabled = False : frmTab支持力.Pnl中堀工法qu.Enabled = False
                frmTab支持力.Panel中堀算定式1.Visible = False : frmTab支持力.Panel中堀算定式2.Visible = True
                frmTab支持力.Panel中堀算定式2.Location = frmTab支持力.Group中堀算定式用.Location
            End If

            ' The digging group takes the driven group's position, so each method's group appears
            ' in the same spot on the tab.
            frmTab支持力.GroupBox中堀工法.Location = frmTab支持力.GroupBox打込工法.Location
            frmTab支持力.Pnl打設工法N.Parent = frmTab支持力.GroupBox中堀工法
            frmTab支持力.Pnl打設工法N.Location = frmTab支持力.GroupN1_2.Location
            frmTab支持力.Lbl打設工法N_1.Text = "杭先端地盤の設計用N値                 N(≦50)"
            frmTab支持力.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.Visible = False
            frmTab支持力.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.Visible = False
        ElseIf Kui.Siji_DasetuPtn = 3 Then
            ' Embedded piles reuse the driven group under a new title. The N2 input and N1/N2
            ' choice are hidden, and the closure label changes from α to η.
            frmTab支持力.Pnl打設工法N.Enabled = True
            frmTab支持力.GroupBox打込工法.Visible = True
            frmTab支持力.GroupBox打込工法.Text = "埋込杭"
            frmTab支持力.Pnl打設工法N.Parent = frmTab支持力.GroupBox打込工法
            frmTab支持力.Pnl打設工法N.Location = frmTab支持力.GroupN1_1.Location
            frmTab支持力.Lbl打設工法N_1.Text = "先端地盤抵抗N値                                N"
            frmTab支持力.Pnl打設工法N2.Visible = False
            frmTab支持力.GroupBoxN1N2Ptn.Visible = False
            frmTab支持力.Lbl閉塞率1.Text = "開端杭の閉塞効力(閉端杭では1.0)"
            frmTab支持力.Lbl閉塞率2.Text = "η"
            frmTab支持力.GroupBox中堀工法.Visible = False
            frmTab支持力.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.Visible = False
            frmTab支持力.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.Visible = False
        ElseIf Kui.Siji_DasetuPtn = 4 Then
            ' Pattern 4 shows the first gyro-press group at the driven group's position and moves
            ' the N panel into it, with a design N limit of 40.
            frmTab支持力.Pnl打設工法N.Enabled = True
            frmTab支持力.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.Visible = True
            frmTab支持力.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.Location = frmTab支持力.GroupBox打込工法.Location
            frmTab支持力.Lbl打設工法N_1.Text = "杭先端地盤の設計用N値              N(≦40)"
            frmTab支持力.Pnl打設工法N.Parent = frmTab支持力.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1
            frmTab支持力.Pnl打設工法N.Location = frmTab支持力.GroupN1_3.Location
            frmTab支持力.GroupBox打込工法.Visible = False
            frmTab支持力.GroupBox中堀工法.Visible = False
            frmTab支持力.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.Visible = False
        ElseIf Kui.Siji_DasetuPtn = 6 Then
            ' Pattern 6 disables the N panel but does not re-parent it, so it stays under
            ' whichever group last took it.
            frmTab支持力.Pnl打設工法N.Enabled = False
            frmTab支持力.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.Visible = True
            frmTab支持力.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.Location = frmTab支持力.GroupBox打込工法.Location
            frmTab支持力.GroupBox打込工法.Visible = False
            frmTab支持力.GroupBox中堀工法.Visible = False
            frmTab支持力.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Sets which of the N, a and qu panels can be edited for the H24 in-hole digging formula
    ''' chosen by TagNo (0 to 5).
    ''' </summary>
    Friend Sub 中堀工法H24コントール制御(ByVal TagNo As Integer)
        ' Nothing changes when KisoPtn is 1 or 2 and its SijiSw entry is 0. The empty branches
        ' exist only to skip the table below.
        If (Jo.KisoPtn = 1 And Jo.SijiSw(Jo.KisoPtn) = 0) Then
        ElseIf (Jo.KisoPtn = 2 And Jo.SijiSw(Jo.KisoPtn) = 0) Then
        Else
            ' Per TagNo: 0 enables N and a; 1 and 2 enable only N; 3 and 4 lock all three; 5
            ' enables only qu. Any other TagNo leaves the panels as they were.
            If TagNo = 0 Then
                frmTab支持力.Pnl打設工法N.Enabled = True : frmTab支持力.Pnl中堀工法a.Enabled = True : frmTab支持力.Pnl中堀工法qu.Enabled = False
            ElseIf TagNo = 1 Then
                frmTab支持力.Pnl打設工法N.Enabled = True : frmTab支持力.Pnl中堀工法a.Enabled = False : frmTab支持力.Pnl中堀工法qu.Enabled = False
            ElseIf TagNo = 2 Then
                frmTab支持力.Pnl打設工法N.Enabled = True : frmTab支持力.Pnl中堀工法a.Enabled = False : frmTab支持力.Pnl中堀工法qu.Enabled = False
            ElseIf TagNo = 3 Then
                frmTab支持力.Pnl打設工法N.Enabled = False : frmTab支持力.Pnl中堀工法a.Enabled = False : frmTab支持力.Pnl中堀工法qu.Enabled = False
            ElseIf TagNo = 4 Then
                frmTab支持力.Pnl打設工法N.Enabled = False : frmTab支持力.Pnl中堀工法a.Enabled = False : frmTab支持力.Pnl中堀工法qu.Enabled = False
            ElseIf TagNo = 5 Then
                frmTab支持力.Pnl打設工法N.Enabled = False : frmTab支持力.Pnl中堀工法a.Enabled = False : frmTab支持力.Pnl中堀工法qu.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Maps a SetMsg value to a hint in the status bar. A value with no matching Case leaves the
    ''' previous hint in place.
    ''' </summary>
    Public Sub Disp_杭寸法Message(ByVal MsgNo As Int16)
        Select Case MsgNo
            Case SetMsg.上杭の種類を指定
                ToolStripStatusLabel1.Text = "上杭の種類を指定します"
            Case SetMsg.継手杭の種類を指定
                ToolStripStatusLabel1.Text = "継手杭の種類を指定します"
            Case SetMsg.杭間隔
                ToolStripStatusLabel1.Text = "杭間隔を入力します"
            Case SetMsg.杭長
                ToolStripStatusLabel1.Text = "杭長(埋込長を除く)を入力します"
            Case SetMsg.杭頭部計算で使用する埋め込み長
                ToolStripStatusLabel1.Text = "杭頭部の計算で使用する埋め込み長を入力します※杭頭部の検討以外には使用しません"
            Case SetMsg.杭の傾斜角 'プラス：海側、マイナス：陸側
                ToolStripStatusLabel1.Text = "杭の傾斜角(+:海側への傾斜、ー:陸側への傾斜)を入力します"
            Case SetMsg.入力値OR_カタログ値
                ToolStripStatusLabel1.Text = "入力値またはカタログ値を指定します"
            Case SetMsg.杭外径
                ToolStripStatusLabel1.Text = "杭外径を入力します"
            Case SetMsg.上杭厚さ
                ToolStripStatusLabel1.Text = "上杭厚さを指定します"
            Case SetMsg.上杭厚さA
                ToolStripStatusLabel1.Text = "上杭厚さを入力します"
            Case SetMsg.継手杭厚さ
                ToolStripStatusLabel1.Text = "継手杭厚さを指定します"
            Case SetMsg.継手杭厚さA
                ToolStripStatusLabel1.Text = "継手杭厚さを入力します"
            Case SetMsg.上部工下端から継手位置までの長さ
                ToolStripStatusLabel1.Text = "上部工下端から継手位置までの長さ(標高ではありません)を入力します"
            Case SetMsg.継手位置の許容応力度
                ToolStripStatusLabel1.Text = "継手位置の許容応力度(安全率法)及び降伏応力度(部分係数法)の低減率を入力します"
            Case SetMsg.H形鋼の高
                ToolStripStatusLabel1.Text = "H形鋼の高さを入力します"
            Case SetMsg.H形鋼の幅
                ToolStripStatusLabel1.Text = "H形鋼の幅を入力します"
            Case SetMsg.H形鋼のウェブ幅
                ToolStripStatusLabel1.Text = "H形鋼のウェブ幅を入力します"
            Case SetMsg.H形鋼のフランジ幅
                ToolStripStatusLabel1.Text = "H形鋼のフランジ幅を入力します"
            Case SetMsg.H形鋼設置方向
                ToolStripStatusLabel1.Text = "H形鋼の設置方向を指定します"
            Case SetMsg.杭間隔1
                ToolStripStatusLabel1.Text = "1列目の縦断方向の杭間隔を入力します"
            Case SetMsg.縦断方向杭間隔比
                ToolStripStatusLabel1.Text = "1列目縦断方向間隔／N列目縦断方向間隔を入力します※縦断方向間隔が1列目と同じ場合は1.000"
            Case SetMsg.矢板長
                ToolStripStatusLabel1.Text = "矢板長(埋込長を除く)を入力します"
        End Select
    End Sub

    ''' <summary>
    ''' The Jo parameter is an integer that shadows the Jo object used elsewhere in this class. It
    ''' must be 0, 1 or 2, or the array index throws IndexOutOfRangeException.
    ''' </summary>
    Public Sub Disp列状態(ByVal R As Integer, ByVal Jo As Integer, ByVal Lbl As Label)
        Dim 状態() As String = {"常時", "地震時", "異常時"}
        ' R is zero-based, so R = 0 with Jo = 1 shows "選択状態【1列目地震時】".
        Dim RetuStr As String = (R + 1) & "列目"
        Lbl.Text = "選択状態【" & RetuStr & 状態(Jo) & "】"
    End Sub

    Private Sub RadioButton設計震度の算出_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Radio設計震度入力値.CheckedChanged, Radio固有周期及び加速度応答スペクトルから算定.CheckedChanged
        ' As with the pile-type handler, only the newly checked button acts, and late binding
        ' resolves checked and name on sender.
        If sender.checked = False Then Exit Sub
        If sender.name = Radio設計震度入力値.Name Then
            ' Direct input enables the three coefficient boxes and locks the calculation button
            ' and its option groups. The other radio button reverses every one of these settings,
            ' so only one input path is active.
            Txt震度土圧.Enabled = True : Txt震度慣性力.Enabled = True : Txt震度動水圧.Enabled = True
            Btn設計震度算出.Enabled = False
            GroupBox設計震度検討パターン.Enabled = False
            GroupBoxCal_sw.Enabled = False
        Else
            Txt震度土圧.Enabled = False : Txt震度慣性力.Enabled = False : Txt震度動水圧.Enabled = False
            Btn設計震度算出.Enabled = True
            GroupBox設計震度検討パターン.Enabled = True
            GroupBoxCal_sw.Enabled = True
        End If
    End Sub

End Class
