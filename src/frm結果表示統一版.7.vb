' Fills the negative skin friction result grid, works out pile display geometry, moves a shared
' case-switch panel between result tabs, and draws soil layer labels on the result picture.
' Make_Grid_負の周面摩擦 sizes a grid with two rows per pile column, and Set_Grid_負の周面摩擦 then fills
' those rows from FuKekka, so the make call has to run first. SetKuiDisp writes each pile's head
' position and outline corners into KuiDisp. Draw_土層条件1 reads those values back to place each
' layer boundary line between neighbouring piles, together with Kento, Dositu_Input and the width
' of PicKekka.
Imports System.Math
Partial Public Class frm結果表示統一版
    Inherits System.Windows.Forms.Form

#Region "負の周面摩擦"
    '負の周面摩擦
    Sub Make_Grid_負の周面摩擦(ByVal Grid As GARDENIA_GRID)

        Grid.Set_GridofRowCount_TxtAll(4)
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        ' Two rows per pile column: Set_Grid_負の周面摩擦 writes RHnt1(g) into row g*2 and RHnt2(g) into
        ' row g*2+1, so this count must be set before that method runs.
        Grid.RowCount = Kui.RetuN * 2
        Grid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Both totals start at 1 rather than 0, so with the widths below the grid width becomes 1
        ' + 57 + 33 + 60 + 34 = 185.
        Dim TotalHeight As Single = 1
        Dim TotalWidth As Single = 1

        Grid.Columns(0).Width = 57
        Grid.Columns(1).Width = 33
        Grid.Columns(2).Width = 60
        Grid.Columns(3).Width = 34
        For cn As Integer = 0 To Grid.ColumnCount - 1
            TotalWidth += Grid.Columns(cn).Width
        Next

        ' The last row is 20 high and the rest are 19, so two pile columns (four rows) give a
        ' height of 1 + 19*3 + 20 = 78.
        For rn As Integer = 0 To Grid.Rows.Count - 1
            If rn = Grid.Rows.Count - 1 Then
                Grid.Rows(rn).Height = 20
            Else
                Grid.Rows(rn).Height = 19
            End If
            TotalHeight += Grid.Rows(rn).Height
        Next

        ' The grid is sized to fit its columns and rows exactly before Grid倍率 is applied; the row
        ' and column headers are hidden, so they add nothing to these totals.
        Grid.Width = CInt(TotalWidth)
        Grid.Height = CInt(TotalHeight)
        Grid倍率(Grid)

        Grid.StandardTab = True
        ' Setting the current cell to (0,0) and then clearing both the cell and row selection
        ' leaves no cell highlighted; this needs at least one row, so Kui.RetuN must be one or
        ' more.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

    End Sub

    Sub Set_Grid_負の周面摩擦(ByVal Grid As GARDENIA_GRID)

        ' There are six name labels, one per pile column. A column whose RetuSw is -1 shows 検討なし;
        ' otherwise RetuSw is used as an index into Kento to get the name shown.
        Dim LblName(5) As Label
        LblName(0) = Me.LblName0
        LblName(1) = Me.LblName1
        LblName(2) = Me.LblName2
        LblName(3) = Me.LblName3
        LblName(4) = Me.LblName4
        LblName(5) = Me.LblName5
        For g As Integer = 0 To Kui.RetuN - 1
            If FuKekka.RetuSw(g) = -1 Then
                LblName(g).Text = "検討なし"
            Else
                LblName(g).Text = Kento(FuKekka.RetuSw(g)).Name
            End If
        Next

        ' Hnt indexes both arrays: 0 gives ＞ and OUT in red, 1 gives ≦ and OK in blue, and 2 gives
        ' -- in black. For example, VKyo 1.234, VCal 2.000 and Hnt 0 show as 1.234 ＞ 2.000 OUT.
        Dim KekkaY() As String = {"OUT", "OK", "--"}
        Dim KekkaN() As String = {"＞", "≦", "--"}
        For g As Integer = 0 To Kui.RetuN - 1
            Dim rn As Integer
            ' For an unchecked column, both rows get empty values and the -- marks in black, so
            ' text from an earlier fill is overwritten.
            If FuKekka.RetuSw(g) = -1 Then
                rn = g * 2
                Grid.Rows(rn).Cells(0).Value = ""
                Grid.Rows(rn).Cells(1).Value = KekkaN(2)
                Grid.Rows(rn).Cells(2).Value = ""
                Grid.Rows(rn).Cells(3).Value = KekkaY(2)
                Grid.Rows(rn).Cells(3).Style.ForeColor = Color.Black

                rn = g * 2 + 1
                Grid.Rows(rn).Cells(0).Value = ""
                Grid.Rows(rn).Cells(1).Value = KekkaN(2)
                Grid.Rows(rn).Cells(2).Value = ""
                Grid.Rows(rn).Cells(3).Value = KekkaY(2)
                Grid.Rows(rn).Cells(3).Style.ForeColor = Color.Black
            Else
                ' Row g*2 shows RHnt1(g) and row g*2+1 shows RHnt2(g), with both value columns
                ' formatted to three decimals.
                rn = g * 2
                Grid.Rows(rn).Cells(0).Value = Format(FuKekka.RHnt1(g).VKyo, "0.000")
                Grid.Rows(rn).Cells(1).Value = KekkaN(FuKekka.RHnt1(g).Hnt)
                Grid.Rows(rn).Cells(2).Value = Format(FuKekka.RHnt1(g).VCal, "0.000")
                Grid.Rows(rn).Cells(3).Value = KekkaY(FuKekka.RHnt1(g).Hnt)
                ' The colour follows Hnt, and any value other than 0 or 1 falls through to black.
                If FuKekka.RHnt1(g).Hnt = 0 Then
                    Grid.Rows(rn).Cells(3).Style.ForeColor = Color.Red
                ElseIf FuKekka.RHnt1(g).Hnt = 1 Then
                    Grid.Rows(rn).Cells(3).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(rn).Cells(3).Style.ForeColor = Color.Black
                End If

                rn = g * 2 + 1
                Grid.Rows(rn).Cells(0).Value = Format(FuKekka.RHnt2(g).VKyo, "0.000")
                Grid.Rows(rn).Cells(1).Value = KekkaN(FuKekka.RHnt2(g).Hnt)
                Grid.Rows(rn).Cells(2).Value = Format(FuKekka.RHnt2(g).VCal, "0.000")
                Grid.Rows(rn).Cells(3).Value = KekkaY(FuKekka.RHnt2(g).Hnt)
                If FuKekka.RHnt2(g).Hnt = 0 Then
                    Grid.Rows(rn).Cells(3).Style.ForeColor = Color.Red
                ElseIf FuKekka.RHnt2(g).Hnt = 1 Then
                    Grid.Rows(rn).Cells(3).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(rn).Cells(3).Style.ForeColor = Color.Black
                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Keeps a single case-switch panel on the selected page by changing its Parent, but only when
    ''' that page is one of the two pile detail pages or the load diagram page. The same control,
    ''' with its state, moves between those pages; selecting other tabs leaves it where it was.
    ''' </summary>
    Private Sub TabControl1_Selecting(ByVal sender As Object, ByVal e As TabControlCancelEventArgs) Handles TabControl計算結果統一版.Selecting
        Dim tab As TabControl = CType(sender, TabControl)

        If tab.SelectedTab.Name <> TabPage杭一覧.Name AndAlso _
            (tab.SelectedTab.Name = TabPage杭詳細1.Name = True Or _
             tab.SelectedTab.Name = TabPage杭詳細2.Name = True Or _
             tab.SelectedTab.Name = TabPage共荷重図.Name = True) Then
            Panelケース切替.Parent = tab.SelectedTab
        End If

    End Sub

    ''' <summary>
    ''' Builds KuiDisp for every pile column from Kui: the head position in GX and GY, the segment
    ''' levels in DL, and the outline corners in P relative to the head. SX is the left reference
    ''' and SY is the head level shared by all piles.
    ''' </summary>
    Private Sub SetKuiDisp(ByVal SX As Double, ByVal SY As Double)

        Dim X0 As Double = SX
        ' X0 adds each spacing before it is used, so pile g sits at SX plus KuiKankaku(0) through
        ' KuiKankaku(g). With SX 0 and spacings 1.5 and 2.0, the heads are at 1.5 and 3.5.
        For g As Integer = 0 To Kui.RetuN - 1
            X0 += Kui.KuiKankaku(g)
            KuiDisp(g).GX = X0
            KuiDisp(g).GY = SY
            Dim Kd As Double
            ' The width across the pile is K_GaikeiValue when KouzaiPtn is 0; otherwise it is
            ' H_Haba or H_Takasa, depending on whether H_Houkou is 1.
            If Kui.KouzaiPtn = 0 Then
                Kd = Kui.K_GaikeiValue(g)
            ElseIf Kui.H_Houkou(g) = 1 Then
                Kd = Kui.H_Haba(g)
            Else
                Kd = Kui.H_Takasa(g)
            End If
            Dim keisyaku As Double = Radians(Kui.fnlKeisyakaku(g))
            Dim dL1 As Double = Kui.fnlKuiChou(g)
            Dim dL2 As Double = 0

            '--------------------------------
            '杭長さで
            '--------------------------------
            KuiDisp(g).JE = 0
            KuiDisp(g).CSw(0) = Kui.KuiPtn1(g)
            ' With a joint, the first segment ends at Tugiteiti and the second covers the rest of
            ' fnlKuiChou. JE then becomes 1, so row 1 of P and CSw(1) are filled; without a joint,
            ' JE stays 0 and segment 0 spans the whole length.
            If PrnKui.TugiteUmu1(g) = 1 Then
                dL1 = Kui.Tugiteiti(g)
                dL2 = Kui.fnlKuiChou(g) - Kui.Tugiteiti(g)
                KuiDisp(g).JE = 1
                KuiDisp(g).CSw(1) = Kui.KuiPtn2(g)
            End If

            ' DL(0) is the level at the bottom of the first segment and DL(1) is the level at full
            ' length, each found by taking the vertical component of the inclined length down from
            ' SY and passing it through Marume.funMarume with 0.001. With SY 0, length 10, no tilt
            ' and no joint, both values are -10 before that call.
            KuiDisp(g).DL(0) = Marume.funMarume(SY - dL1 * Cos(keisyaku), 0.001, 0)
            KuiDisp(g).DL(1) = Marume.funMarume(SY - Kui.fnlKuiChou(g) * Cos(keisyaku), 0.001, 0)
            Dim J As Integer
            '---杭座標---------------------------------------------
            '杭長さの判定
            '-----------------------------------------------------
            '１本の時
            J = 0
            ' The corners run P0 head left, P1 head right, P2 toe right, P3 toe left. The head
            ' edge is perpendicular to the pile axis, and the toe corners move dL along (-Sin,
            ' -Cos). With no tilt, Kd 0.6 and dL1 10, this gives (-0.3, 0), (0.3, 0), (0.3, -10)
            ' and (-0.3, -10).
            KuiDisp(g).P(0, J).X = -Kd / 2 * Cos(keisyaku)
            KuiDisp(g).P(0, J).Y = Kd / 2 * Sin(keisyaku)
            KuiDisp(g).P(1, J).X = Kd / 2 * Cos(keisyaku)
            KuiDisp(g).P(1, J).Y = -Kd / 2 * Sin(keisyaku)
            KuiDisp(g).P(2, J).X = KuiDisp(g).P(1, J).X - dL1 * Sin(keisyaku)
            KuiDisp(g).P(2, J).Y = KuiDisp(g).P(1, J).Y - dL1 * Cos(keisyaku)
            KuiDisp(g).P(3, J).X = KuiDisp(g).P(0, J).X - dL1 * Sin(keisyaku)
            KuiDisp(g).P(3, J).Y = KuiDisp(g).P(0, J).Y - dL1 * Cos(keisyaku)

            ' The second segment starts on the first segment's toe edge, so the two outlines share
            ' that edge exactly.
            If KuiDisp(g).JE = 1 Then
                J = 1
                KuiDisp(g).P(0, J).X = KuiDisp(g).P(3, 0).X
                KuiDisp(g).P(0, J).Y = KuiDisp(g).P(3, 0).Y
                KuiDisp(g).P(1, J).X = KuiDisp(g).P(2, 0).X
                KuiDisp(g).P(1, J).Y = KuiDisp(g).P(2, 0).Y
                KuiDisp(g).P(2, J).X = KuiDisp(g).P(1, J).X - dL2 * Sin(keisyaku)
                KuiDisp(g).P(2, J).Y = KuiDisp(g).P(1, J).Y - dL2 * Cos(keisyaku)
                KuiDisp(g).P(3, J).X = KuiDisp(g).P(0, J).X - dL2 * Sin(keisyaku)
                KuiDisp(g).P(3, J).Y = KuiDisp(g).P(0, J).Y - dL2 * Cos(keisyaku)
            End If

            ' For a tilted pile, funCal_ktn is given a horizontal line at level SY in the pile's
            ' local coordinates (syL is 0 because GY equals SY) together with one long edge of
            ' segment 0. The x and y it returns become the new head corner P0 or P1.
            If Math.Abs(Kui.fnlKeisyakaku(g)) > 0.0001 Then
                Dim sxL As Double = SX - KuiDisp(g).GX
                Dim syL As Double = SY - KuiDisp(g).GY
                Dim Ex As Double = sxL + 10
                Dim ey As Double = syL
                J = 0
                Dim x As Double
                Dim y As Double
                funCal_ktn(sxL, syL, Ex, ey, KuiDisp(g).P(0, J).X, KuiDisp(g).P(0, J).Y, KuiDisp(g).P(3, J).X, KuiDisp(g).P(3, J).Y, x, y)
                KuiDisp(g).P(0, J).X = x
                KuiDisp(g).P(0, J).Y = y
                funCal_ktn(sxL, syL, Ex, ey, KuiDisp(g).P(1, J).X, KuiDisp(g).P(1, J).Y, KuiDisp(g).P(2, J).X, KuiDisp(g).P(2, J).Y, x, y)
                KuiDisp(g).P(1, J).X = x
                KuiDisp(g).P(1, J).Y = y
            End If

        Next
    End Sub

#End Region

    ''' <summary>
    ''' Draws the boundary label of every soil layer for pile column r under case
    ''' Kento(CaseNoG).Jou: a gold line at each layer level, the level text above the line in
    ''' orange, and the N or C value below it in chocolate. Where each line starts and ends depends
    ''' on the column count and on r.
    ''' </summary>
    Sub Draw_土層条件1(ByRef graph As Drawing.Graphics, ByVal r As Integer, ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double)


        Dim Font As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)

        Dim Brush_Orange As New SolidBrush(Color.Orange)
        Dim Brush_Chocolate As New SolidBrush(Color.Chocolate)
        Dim Moji1 As String = ""
        Dim Moji2 As String = ""
        Dim Moji1F As SizeF
        Dim Moji2F As SizeF

        Dim CaseNo As Integer = Kento(CaseNoG).Jou

        For Ns As Integer = 0 To Dositu_Input(r, CaseNo).ns - 1
            ' The level text is signed, has three decimals and is padded to seven characters, so
            ' 1.5 becomes " +1.500".
            Moji1 = Format(Dositu_Input(r, CaseNo).hh(Ns), "+0.000;-0.000").PadLeft(7)
            ' A C0 near zero labels the layer by N, for example N=12.0. Otherwise the C value is
            ' shown, with a Z term when Ckoubai is nonzero; for example, C0 10 and Ckoubai 2 give
            ' C=10.000+2.000Z.
            If Math.Abs(Dositu_Input(r, CaseNo).C0(Ns)) < 0.0001 Then
                Moji2 = "N=" & Format(Dositu_Input(r, CaseNo).nn(Ns), "0.0")
            Else

                If Math.Abs(Dositu_Input(r, CaseNo).Ckoubai(Ns)) < 0.0001 Then
                    Moji2 = "C=" & Format(Dositu_Input(r, CaseNo).C0(Ns), "0.000")
                Else
                    Moji2 = "C=" & Format(Dositu_Input(r, CaseNo).C0(Ns), "0.000") & "+" & Format(Dositu_Input(r, CaseNo).Ckoubai(Ns), "0.000") & "Z"
                End If

            End If
            ' The text sizes are measured so the level text can sit above the line (its top at Yt
            ' minus its height) or be right-aligned against the picture edge.
            Moji1F = graph.MeasureString(Moji1, Font)
            Moji2F = graph.MeasureString(Moji2, Font)
            ' With four or more columns, the line ends come from the actual piles. Each pile's
            ' head and the middle of its lowest toe edge are converted to picture pixels, with X
            ' measured from Xmin and Y flipped from Ymax.
            If Kui.RetuN >= 4 Then
                Dim Xzahyou(Kui.RetuN - 1) As Integer
                Dim Yzahyou(Kui.RetuN - 1) As Integer
                Dim XzahyouM(Kui.RetuN - 1) As Integer
                Dim YzahyouM(Kui.RetuN - 1) As Integer
                For k As Integer = 0 To Kui.RetuN - 1
                    Xzahyou(k) = CInt((KuiDisp(k).GX - Xmin) * Zscl)
                    Yzahyou(k) = CInt((Ymax - KuiDisp(k).GY) * Zscl)
                    ' P(3, JE) and P(2, JE) are the toe corners of the lowest segment, so their
                    ' average added to the head position gives the toe centre in model units.
                    XzahyouM(k) = CInt((KuiDisp(k).GX + (KuiDisp(k).P(3, KuiDisp(k).JE).X + KuiDisp(k).P(2, KuiDisp(k).JE).X) / 2 - Xmin) * Zscl)
                    YzahyouM(k) = CInt((Ymax - (KuiDisp(k).GY + (KuiDisp(k).P(3, KuiDisp(k).JE).Y + KuiDisp(k).P(2, KuiDisp(k).JE).Y) / 2)) * Zscl)
                Next

                Dim X0L As Integer = 0
                ' The layer line spans the full picture width, at the layer level scaled by z_scl.
                Dim Y0L As Integer = CInt((Ymax - Dositu_Input(r, CaseNo).hh(Ns)) * z_scl)
                Dim X1L As Integer = Me.PicKekka.Width - 1
                Dim Y1L As Integer = Y0L

                Dim X(Kui.RetuN - 1) As Integer
                Dim Y(Kui.RetuN - 1) As Integer
                For j As Integer = 0 To Kui.RetuN - 1
                    ' funCal_ktn is given each pile's head-to-toe line and the layer line, and it
                    ' fills X(j) and Y(j). A negative result jumps to 終了, which stops drawing all
                    ' remaining layers but still disposes of the font and brushes.
                    If funCal_ktn(Xzahyou(j), Yzahyou(j), XzahyouM(j), YzahyouM(j), X0L, Y0L, X1L, Y1L, X(j), Y(j)) < 0 Then
                        GoTo 終了
                    End If
                Next


                ' The first column draws from the left edge to midway between piles 0 and 1. The
                ' last column draws from midway between the last two piles to the right edge, with
                ' its text right-aligned. A middle column draws from one midpoint to the next,
                ' with both texts centred on X(r), Y(r).
                If r = 0 Then
                    Dim Xt As Integer = 0
                    Dim Yt As Integer = CInt((Ymax - Dositu_Input(r, CaseNo).hh(Ns)) * z_scl)
                    Dim Xm As Integer = CInt((X(r) + X(r + 1)) / 2)
                    Dim Ym As Integer = Yt

                    Dim Xtm As Integer = Xt
                    Dim Ytm As Integer = CInt(Yt - Moji1F.Height)

                    Dim X2m As Integer = Xt
                    Dim Y2m As Integer = Yt

                    graph.DrawString(Moji1, Font, Brush_Orange, Xtm, Ytm)
                    graph.DrawString(Moji2, Font, Brush_Chocolate, X2m, Y2m)

                    graph.DrawLine(Pens.Gold, Xt, Yt, Xm, Ym)
                ElseIf r = Kui.RetuN - 1 Then
                    Dim Xt As Integer = CInt((X(r - 1) + X(r)) / 2)
                    Dim Yt As Integer = CInt((Ymax - Dositu_Input(r, CaseNo).hh(Ns)) * z_scl)
                    Dim Xm As Integer = Me.PicKekka.Width - 1
                    Dim Ym As Integer = Yt

                    Dim Xtm As Integer = CInt(Xm - Moji1F.Width)
                    Dim Ytm As Integer = CInt(Yt - Moji1F.Height)

                    Dim X2m As Integer = CInt(Xm - Moji2F.Width)
                    Dim Y2m As Integer = Yt

                    graph.DrawString(Moji1, Font, Brush_Orange, Xtm, Ytm)
                    graph.DrawString(Moji2, Font, Brush_Chocolate, X2m, Y2m)

                    graph.DrawLine(Pens.Gold, Xt, Yt, Xm, Ym)
                Else
                    Dim Xt As Integer = CInt((X(r - 1) + X(r)) / 2)
                    Dim Yt As Integer = CInt((Ymax - Dositu_Input(r, CaseNo).hh(Ns)) * z_scl)
                    Dim Xm As Integer = CInt((X(r) + X(r + 1)) / 2)
                    Dim Ym As Integer = Yt

                    Dim Xtm As Integer = CInt(X(r) - Moji1F.Width / 2)
                    Dim Ytm As Integer = CInt(Y(r) - Moji1F.Height)

                    Dim X2m As Integer = CInt(X(r) - Moji2F.Width / 2)
                    Dim Y2m As Integer = Y(r)

                    graph.DrawString(Moji1, Font, Brush_Orange, Xtm, Ytm)
                    graph.DrawString(Moji2, Font, Brush_Chocolate, X2m, Y2m)

                    graph.DrawLine(Pens.Gold, Xt, Yt, Xm, Ym)
                End If
            ElseIf Kui.RetuN = 1 Then
                Dim Xt As Integer = 0
                Dim Yt As Integer = CInt((Ymax - Dositu_Input(r, CaseNo).hh(Ns)) * z_scl)
                Dim Xm As Integer = Me.PicKekka.Width - 1
                Dim Ym As Integer = Yt

                Dim Xtm As Integer = Xt
                Dim Ytm As Integer = CInt(Yt - Moji1F.Height)

                Dim X2m As Integer = Xt
                Dim Y2m As Integer = Yt

                graph.DrawString(Moji1, Font, Brush_Orange, Xtm, Ytm)
                graph.DrawString(Moji2, Font, Brush_Chocolate, X2m, Y2m)

                graph.DrawLine(Pens.Gold, Xt, Yt, Xm, Ym)
            ElseIf r = 0 And Kui.RetuN = 2 Then
                Dim Xt As Integer = 0
                Dim Yt As Integer = CInt((Ymax - Dositu_Input(r, CaseNo).hh(Ns)) * z_scl)
                Dim Xm As Integer = CInt(((KuiDisp(r).GX + KuiDisp(r + 1).GX) / 2 - Xmin) * z_scl)
                Dim Ym As Integer = Yt

                Dim Xtm As Integer = Xt
                Dim Ytm As Integer = CInt(Yt - Moji1F.Height)

                Dim X2m As Integer = Xt
                Dim Y2m As Integer = Yt

                graph.DrawString(Moji1, Font, Brush_Orange, Xtm, Ytm)
                graph.DrawString(Moji2, Font, Brush_Chocolate, X2m, Y2m)

                graph.DrawLine(Pens.Gold, Xt, Yt, Xm, Ym)
            ElseIf r = 0 And Kui.RetuN = 3 Then
                Dim Xt As Integer = 0
                Dim Yt As Integer = CInt((Ymax - Dositu_Input(r, CaseNo).hh(Ns)) * z_scl)
                Dim Xm As Integer = CInt((Me.PicKekka.Width - 1) / 3)
                Dim Ym As Integer = Yt

                Dim Xtm As Integer = Xt
                Dim Ytm As Integer = CInt(Yt - Moji1F.Height)

                Dim X2m As Integer = Xt
                Dim Y2m As Integer = Yt

                graph.DrawString(Moji1, Font, Brush_Orange, Xtm, Ytm)
                graph.DrawString(Moji2, Font, Brush_Chocolate, X2m, Y2m)

                graph.DrawLine(Pens.Gold, Xt, Yt, Xm, Ym)
            ElseIf r = Kui.RetuN - 1 And Kui.RetuN = 3 Then
                Dim Xt As Integer = CInt((Me.PicKekka.Width - 1) * 2 / 3)
                Dim Yt As Integer = CInt((Ymax - Dositu_Input(r, CaseNo).hh(Ns)) * z_scl)
                Dim Xm As Integer = Me.PicKekka.Width - 1
                Dim Ym As Integer = Yt

                Dim Xtm As Integer = CInt(Xm - Moji1F.Width)
                Dim Ytm As Integer = CInt(Yt - Moji1F.Height)

                Dim X2m As Integer = CInt(Xm - Moji2F.Width)
                Dim Y2m As Integer = Yt

                graph.DrawString(Moji1, Font, Brush_Orange, Xtm, Ytm)
                graph.DrawString(Moji2, Font, Brush_Chocolate, X2m, Y2m)

                graph.DrawLine(Pens.Gold, Xt, Yt, Xm, Ym)
            ElseIf r = Kui.RetuN - 1 Then
                Dim Xt As Integer = CInt(((KuiDisp(r - 1).GX + KuiDisp(r).GX) / 2 - Xmin) * z_scl)
                Dim Yt As Integer = CInt((Ymax - Dositu_Input(r, CaseNo).hh(Ns)) * z_scl)
                Dim Xm As Integer = Me.PicKekka.Width - 1
                Dim Ym As Integer = Yt

                Dim Xtm As Integer = CInt(Xm - Moji1F.Width)
                Dim Ytm As Integer = CInt(Yt - Moji1F.Height)

                Dim X2m As Integer = CInt(Xm - Moji2F.Width)
                Dim Y2m As Integer = Yt

                graph.DrawString(Moji1, Font, Brush_Orange, Xtm, Ytm)
                graph.DrawString(Moji2, Font, Brush_Chocolate, X2m, Y2m)

                graph.DrawLine(Pens.Gold, Xt, Yt, Xm, Ym)
            ElseIf r = 1 Then
                Dim Xt As Integer = CInt((Me.PicKekka.Width - 1) / 3)
                Dim Yt As Integer = CInt((Ymax - Dositu_Input(r, CaseNo).hh(Ns)) * z_scl)
                Dim Xm As Integer = CInt((Me.PicKekka.Width - 1) * 2 / 3)
                Dim Ym As Integer = Yt

                Dim Xtm As Integer = Xt
                Dim Ytm As Integer = CInt(Yt - Moji1F.Height)

                Dim X2m As Integer = Xt
                Dim Y2m As Integer = Yt

                graph.DrawString(Moji1, Font, Brush_Orange, Xtm, Ytm)
                graph.DrawString(Moji2, Font, Brush_Chocolate, X2m, Y2m)

                graph.DrawLine(Pens.Gold, Xt, Yt, Xm, Ym)
            End If

        Next
終了:
        ' Both the normal end of the loop and the jump above arrive here, so the font and brushes
        ' are released either way.
        Font.Dispose()
        Brush_Orange.Dispose()
        Brush_Chocolate.Dispose()

    End Sub
End Class
