''' <summary>
''' Lets the user edit, for each of ten cases, a list of up to ten position and force pairs, along
''' with the upper and lower range settings of HanniJD. Load copies Doa's points into form-level
''' backup arrays. The grid only ever shows and edits those backups: Set_Grid_受働土圧手動 fills it for
''' one case, and Get_Grid_受働土圧手動 reads it back whenever the case radio changes, the copy-to-all
''' button is pressed, or OK is clicked. OK writes every backup into Doa and raises DataFlg for any
''' change. Cancel closes the form, so the backups are simply dropped.
''' </summary>
Public Class frm受働土圧直接入力
    ''' <summary>
    ''' Per-case working copies: NPBack holds the point count, and YBack/PBack hold the positions
    ''' and forces indexed (case, point). Each dimension has ten slots.
    ''' </summary>
    Dim NPBack(9) As Integer
    Dim YBack(9, 9), PBack(9, 9) As Double
    ''' <summary>
    ''' Becomes 1 once any edit, copy or detected difference is seen. OK copies it into DataFlg.
    ''' </summary>
    Dim DataFlgBack As Integer
    ''' <summary>
    ''' Index of the case currently shown in the grid. Load overwrites this initial value.
    ''' </summary>
    Dim OldRadio検討ケースNo As Integer = CaseNoG
    Private Sub frm受働土圧直接入力_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim RadioKnoSw(9) As RadioButton
        Dim I As Integer

        OldRadio検討ケースNo = CaseNoG
        DataFlgBack = DataFlg
        For I = 0 To 9
            NPBack(I) = Doa.NP(I)
            ' Only the first NP(I) points are copied, so slots beyond the count keep whatever they
            ' held before.
            For ix = 0 To Doa.NP(I) - 1
                YBack(I, ix) = Doa.Y(I, ix)
                PBack(I, ix) = Doa.P(I, ix)
            Next
        Next

        frmMain.Make_Grid_他外力検討ケース(AeC_GRID他外力集中分布検討ケース)
        frmMain.Set_Grid_検討ケース(AeC_GRID他外力集中分布検討ケース)

        RadioKnoSw(0) = Radio他外力集中分布1
        RadioKnoSw(1) = Radio他外力集中分布2
        RadioKnoSw(2) = Radio他外力集中分布3
        RadioKnoSw(3) = Radio他外力集中分布4
        RadioKnoSw(4) = Radio他外力集中分布5
        RadioKnoSw(5) = Radio他外力集中分布6
        RadioKnoSw(6) = Radio他外力集中分布7
        RadioKnoSw(7) = Radio他外力集中分布8
        RadioKnoSw(8) = Radio他外力集中分布9
        RadioKnoSw(9) = Radio他外力集中分布10

        ' A case radio is enabled only when that case's Kento Sw is nonzero.
        For I = 9 To 0 Step -1
            If Kento(I).Sw = 0 Then
                RadioKnoSw(I).Enabled = False
            Else
                RadioKnoSw(I).Enabled = True
            End If
        Next
        ' The selected radio's Tag equals OldRadio検討ケースNo, so any CheckedChanged this raises is
        ' ignored by the handler's guard.
        RadioKnoSw(OldRadio検討ケースNo).Select()

        Label1.Text = "No" & OldRadio検討ケースNo + 1
        Make_Grid_受働土圧手動(AeC_GRID1)
        Set_Grid_受働土圧手動(AeC_GRID1, OldRadio検討ケースNo)

        If HanniJD.JogenSw = 0 Then
            RadioHanniJD_JogenSw0.Checked = True
            TxtHanniJD_JogenHM.Enabled = False
        Else
            RadioHanniJD_JogenSw1.Checked = True
            TxtHanniJD_JogenHM.Enabled = True
        End If
        TxtHanniJD_JogenHM.Text = Format(HanniJD.JogenHM, "0.000")

        If HanniJD.KagenSw = 0 Then
            RadioHanniJD_KagenSw0.Checked = True
            TxtHanniJD_KagenHM.Enabled = False
        Else
            RadioHanniJD_KagenSw1.Checked = True
            TxtHanniJD_KagenHM.Enabled = True
        End If
        TxtHanniJD_KagenHM.Text = Format(HanniJD.KagenHM, "0.000")

        ' Levels at or below -999 are shown as "--- m". Otherwise a sign is always printed, so 1.5
        ' becomes "+1.500m".
        If TenbaLv > -999.0 Then
            LblJD天端.Text = Format(TenbaLv, "+0.000;-0.000") & "m"
            LblJD設置.Text = Format(TeimenLv, "+0.000;-0.000") & "m"
        Else
            LblJD天端.Text = "--- m"
            LblJD設置.Text = "--- m"
        End If
    End Sub

    Private Sub Radio他外力集中_CheckedChanged(sender As Object, e As EventArgs) Handles Radio他外力集中分布1.CheckedChanged, Radio他外力集中分布10.CheckedChanged, Radio他外力集中分布2.CheckedChanged, Radio他外力集中分布3.CheckedChanged, Radio他外力集中分布4.CheckedChanged, Radio他外力集中分布6.CheckedChanged, Radio他外力集中分布5.CheckedChanged, Radio他外力集中分布9.CheckedChanged, Radio他外力集中分布8.CheckedChanged, Radio他外力集中分布7.CheckedChanged
        ' The Tag is used as the case index. The grid is saved and reloaded only when the newly
        ' checked radio names a different case.
        If sender.tag IsNot Nothing Then
            If sender.checked = True And OldRadio検討ケースNo <> sender.tag Then
                With AeC_GRID1
                    .CurrentCell = .Item(0, 0)
                    .CurrentCell.Selected = False
                    ' The check pass runs first, to catch differences before the store pass
                    ' overwrites the backup. Once the flag is 1 it is left alone.
                    If DataFlgBack <> 1 Then DataFlgBack = Get_Grid_受働土圧手動(AeC_GRID1, OldRadio検討ケースNo, 1)
                    ' The store pass saves the grid into the old case whether or not it was
                    ' edited.
                    Call Get_Grid_受働土圧手動(AeC_GRID1, OldRadio検討ケースNo, 0)
                    Call Set_Grid_受働土圧手動(AeC_GRID1, sender.tag)
                    OldRadio検討ケースNo = sender.tag
                    Label1.Text = "No" & OldRadio検討ケースNo + 1
                End With
            End If
        End If

    End Sub

    Sub Make_Grid_受働土圧手動(ByVal Grid As AEC_GRID)
        Dim i As Integer
        Dim W1, sH As Single

        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.ColumnCount = 2
        Grid.RowCount = 10
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowHeadersWidth = PanelG2W1.Width - 1
        W1 = Grid.RowHeadersWidth
        sH = 0.0
        Grid.Columns(0).HeaderText = "位置(m)"
        Grid.Columns(1).HeaderText = "作用力(kN/m2)"

        ' Row heights follow PanelNo and column widths follow PanelG2W2, so the grid lines up with
        ' the surrounding panels. The grid size is the sum of these plus 2 for the border.
        For I = 0 To Grid.RowCount - 1
            Grid.Rows(I).Height = PanelNo.Height - 1
            sH += Grid.Rows(i).Height
        Next

        For I = 0 To Grid.Columns.Count - 1
            Grid.Columns(I).Width = PanelG2W2.Width - 1
            W1 += Grid.Columns(i).Width
        Next
        Grid.Width = W1 + 2
        Grid.Height = sH + 2

        Grid.TopLeftHeaderCell.Value = "No"
        Grid.AEC_LineNoFlag = True
        Grid.AEC_LineMenuFlag = True

        Grid.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(255, &HD0, &HFF, &HFF)

        For I = 0 To Grid.ColumnCount - 1
            Grid.Set_KetaMoji(I, "#0.000", True)
        Next

        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
        Grid.StandardTab = True
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

    End Sub
    Private Sub Set_Grid_受働土圧手動(ByVal Grid As AEC_GRID, ByVal KNo As Integer)
        Dim i As Integer
        For i = 0 To Grid.RowCount - 1
            ' Used rows get headers "1".."N", and unused rows get empty headers and cells. The
            ' getter relies on these headers to tell which rows hold data.
            If i <= NPBack(KNo) - 1 Then
                Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                Grid.Rows(i).Cells(0).Value = Format(YBack(KNo, i), "0.000")
                Grid.Rows(i).Cells(1).Value = Format(PBack(KNo, i), "0.000")
            Else
                Grid.Rows(i).HeaderCell.Value = ""
                Grid.Rows(i).Cells(0).Value = ""
                Grid.Rows(i).Cells(1).Value = ""
            End If
        Next
        Grid.AEC_RowCount = NPBack(KNo)
    End Sub

    ''' <summary>
    ''' CKSw=1 stores a cell only if it is within 0.001 of the backup, and otherwise returns 1
    ''' without storing it. CKSw=0 stores every cell through funMarume. For example, with a backup
    ''' of 1.250, typing 1.2504 counts as unchanged, but 1.252 returns 1.
    ''' </summary>
    Private Function Get_Grid_受働土圧手動(ByVal Grid As AEC_GRID, ByVal KNo As Integer, ByVal CKSw As Integer) As Integer
        Dim CkData, I, NN As Integer

        CkData = 0
        NN = 0
        For I = 0 To Grid.RowCount - 1
            ' Val of an empty header is 0, so blank rows are skipped.
            If CInt(Val(Grid.Rows(I).HeaderCell.Value)) > 0 Then
                If Math.Abs(YBack(KNo, I) - Val(Grid.Rows(I).Cells(0).Value)) < 0.001 Or CKSw = 0 Then
                    YBack(KNo, I) = funMarume(Val(Grid.Rows(I).Cells(0).Value), 0.001, 0)
                Else
                    CkData = 1
                End If
                If Math.Abs(PBack(KNo, I) - Val(Grid.Rows(I).Cells(1).Value)) < 0.001 Or CKSw = 0 Then
                    PBack(KNo, I) = funMarume(Val(Grid.Rows(I).Cells(1).Value), 0.001, 0)
                Else
                    CkData = 1
                End If
                ' The count becomes the last data row's index plus 1. Gaps between data rows are
                ' therefore counted too. This happens in check mode as well.
                NN = I + 1
                NPBack(KNo) = NN
            End If
        Next
        ' If the grid is empty but the case had points, the store pass clears the count and the
        ' check pass reports a change.
        If NN = 0 And NPBack(KNo) > 0 Then
            If CKSw = 0 Then
                NPBack(KNo) = 0
            Else
                CkData = 1
            End If
        End If

        Get_Grid_受働土圧手動 = CkData
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim I, IX As Integer

        ' After confirmation, the current grid is stored and then copied into the other nine
        ' cases. Only the first NP points are copied.
        If MsgBox("現在の受働土圧をすべての検討ケースに適用します。よろしいですか", MsgBoxStyle.OkCancel, "確認") = MsgBoxResult.Ok Then
            Call Get_Grid_受働土圧手動(AeC_GRID1, OldRadio検討ケースNo, 0)
            For I = 0 To 9
                If I <> OldRadio検討ケースNo Then
                    NPBack(I) = NPBack(OldRadio検討ケースNo)
                    For IX = 0 To NPBack(I) - 1
                        YBack(I, IX) = YBack(OldRadio検討ケースNo, IX)
                        PBack(I, IX) = PBack(OldRadio検討ケースNo, IX)
                    Next
                End If
            Next
            DataFlgBack = 1
        End If
    End Sub

    Private Sub RadioHanniJD_Jogen_Click(sender As Object, e As EventArgs) Handles RadioHanniJD_JogenSw0.Click, RadioHanniJD_JogenSw1.Click
        If sender.name = RadioHanniJD_JogenSw0.Name Then
            TxtHanniJD_JogenHM.Enabled = False
        Else
            TxtHanniJD_JogenHM.Enabled = True
        End If
    End Sub

    Private Sub RadioHanniJD_Kagen_Click(sender As Object, e As EventArgs) Handles RadioHanniJD_KagenSw0.Click, RadioHanniJD_KagenSw1.Click
        If sender.name = RadioHanniJD_KagenSw0.Name Then
            TxtHanniJD_KagenHM.Enabled = False
        Else
            TxtHanniJD_KagenHM.Enabled = True
        End If
    End Sub

    Private Sub TxtHanniJD_Leave(sender As Object, e As EventArgs) Handles TxtHanniJD_KagenHM.Leave, TxtHanniJD_JogenHM.Leave
        ' Normalises the entry to three decimals. Val returns 0 for text that is not numeric, so
        ' "abc" becomes "0.000".
        sender.Text = Format(Val(sender.Text), "0.000")
    End Sub
    Private Sub TxtHanniJD_MouseDown(sender As Object, e As MouseEventArgs) Handles TxtHanniJD_JogenHM.MouseDown, TxtHanniJD_KagenHM.MouseDown
        sender.SelectAll()
    End Sub
    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim i As Integer
        Dim CkData As Integer
        Dim dblTmp, dblWk As Double

        ' A check pass is followed by a store pass only when a difference was found. Unchanged
        ' values were already stored by the check pass itself.
        CkData = Get_Grid_受働土圧手動(AeC_GRID1, OldRadio検討ケースNo, 1)
        If CkData = 1 Then
            Call Get_Grid_受働土圧手動(AeC_GRID1, OldRadio検討ケースNo, 0)
            DataFlgBack = CkData
        End If

        ' All ten cases are written to Doa, including cases that were never shown.
        For I = 0 To 9
            Doa.NP(I) = NPBack(I)
            For ix = 0 To Doa.NP(I) - 1
                Doa.Y(I, IX) = YBack(I, IX)
                Doa.P(I, IX) = PBack(I, IX)
            Next
        Next
        ' Assigned before the range checks, so the checks below can only raise DataFlg to 1, never
        ' clear it.
        DataFlg = DataFlgBack

        ' The typed height is rounded to three decimals before comparing. For example, "2.5004"
        ' becomes 2.5, which matches a stored 2.5 and leaves DataFlg untouched.
        dblTmp = 0.00001
        If RadioHanniJD_JogenSw0.Checked = True And HanniJD.JogenSw <> 0 Then
            HanniJD.JogenSw = 0
            DataFlg = 1
        End If
        If RadioHanniJD_JogenSw1.Checked = True And HanniJD.JogenSw <> 1 Then
            HanniJD.JogenSw = 1
            DataFlg = 1
        End If
        dblWk = Math.Round(Val(TxtHanniJD_JogenHM.Text), 3)
        If Math.Abs(dblWk - HanniJD.JogenHM) > dblTmp Then
            HanniJD.JogenHM = dblWk
            DataFlg = 1
        End If

        If RadioHanniJD_KagenSw0.Checked = True And HanniJD.KagenSw <> 0 Then
            HanniJD.KagenSw = 0
            DataFlg = 1
        End If
        If RadioHanniJD_KagenSw1.Checked = True And HanniJD.KagenSw <> 1 Then
            HanniJD.KagenSw = 1
            DataFlg = 1
        End If
        dblWk = Math.Round(Val(TxtHanniJD_KagenHM.Text), 3)
        If Math.Abs(dblWk - HanniJD.KagenHM) > dblTmp Then
            HanniJD.KagenHM = dblWk
            DataFlg = 1
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without writing the backups or the range settings back.
    ''' </summary>
    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
