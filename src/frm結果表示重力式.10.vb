' Draws a result figure for one case on a GDI+ surface and works out the world box it is drawn in.
' Draw_PZuAll walks the load kinds of the case. It hands each load block to Draw_PZu1 for outline
' and fill, to Draw_PZuMoji1 for value labels, and the remaining kinds to Draw_ETCBV and other
' drawers, all reading the shared Kyo構造体 and Hensu data. Every drawer maps a world point to pixels
' the same way, x = (X + GX - Xmin) * Zscl and y = (Ymax - (Y + GY)) * Zscl, so Y is flipped for
' the screen. Mk_Dan_xyminmax returns padded extents of the blocks and loads. Mk_Pir_Scl reads the
' world box x_min to y_max and the pixel box zx_min to zy_max, so both must be set before it runs.
Option Strict On

Partial Public Class frm結果表示重力式
    Inherits System.Windows.Forms.Form

    'Plkの部分寸法
    Shared Sub Draw_ETCBV(ByVal Cs_ As Integer, ByVal J_ As Integer, ByVal K_ As Integer, ByRef graph As System.Drawing.Graphics, _
                                 ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, _
                                 ByVal PZuColor() As Color, Optional ByVal PntDisp As Boolean = False)
        ' Draws load block K_ of kind J_ as a frame. It draws the P0–P1 and P2–P3 edges, then a
        ' P0–P2 line with arrowhead and rotated value when PU(0) is non-zero, and a P1–P3 line
        ' when PS(0) is non-zero. Only the first entries PU(0) and PS(0) are read, and nothing is
        ' drawn when both are within 0.0001 of zero.
        Dim PU As Double, PS As Double
        PU = Kyo構造体.PZY(Cs_, J_).PU(0)
        PS = Kyo構造体.PZY(Cs_, J_).PS(0)
        If Math.Abs(PU) < 0.0001 And Math.Abs(PS) < 0.0001 Then Exit Sub

        Dim xx As Integer, yy As Integer, xx2 As Integer, yy2 As Integer
        Dim Pen1 As New Pen(Color.White)

        Pen1.Color = PZuColor(J_)
        ' World to pixel: with Xmin = -2, Ymax = 12, Zscl = 40 and a vertex at (3, 4) with GX = GY
        ' = 0, the point lands at x = 200, y = 320. Y is subtracted from Ymax because screen Y
        ' grows downward.
        xx = CInt((Kyo構造体.Plk(Cs_, J_, K_).P(0).X + Kyo構造体.Plk(Cs_, J_, K_).GX - Xmin) * Zscl)  'pix単位で描く
        yy = CInt((Ymax - (Kyo構造体.Plk(Cs_, J_, K_).P(0).Y + Kyo構造体.Plk(Cs_, J_, K_).GY)) * Zscl)
        xx2 = CInt((Kyo構造体.Plk(Cs_, J_, K_).P(1).X + Kyo構造体.Plk(Cs_, J_, K_).GX - Xmin) * Zscl)  'pix単位で描く
        yy2 = CInt((Ymax - (Kyo構造体.Plk(Cs_, J_, K_).P(1).Y + Kyo構造体.Plk(Cs_, J_, K_).GY)) * Zscl)
        graph.DrawLine(Pen1, xx, yy, xx2, yy2)

        xx = CInt((Kyo構造体.Plk(Cs_, J_, K_).P(2).X + Kyo構造体.Plk(Cs_, J_, K_).GX - Xmin) * Zscl)  'pix単位で描く
        yy = CInt((Ymax - (Kyo構造体.Plk(Cs_, J_, K_).P(2).Y + Kyo構造体.Plk(Cs_, J_, K_).GY)) * Zscl)
        xx2 = CInt((Kyo構造体.Plk(Cs_, J_, K_).P(3).X + Kyo構造体.Plk(Cs_, J_, K_).GX - Xmin) * Zscl)  'pix単位で描く
        yy2 = CInt((Ymax - (Kyo構造体.Plk(Cs_, J_, K_).P(3).Y + Kyo構造体.Plk(Cs_, J_, K_).GY)) * Zscl)
        graph.DrawLine(Pen1, xx, yy, xx2, yy2)

        If Math.Abs(PU) > 0.0001 Then
            xx = CInt((Kyo構造体.Plk(Cs_, J_, K_).P(0).X + Kyo構造体.Plk(Cs_, J_, K_).GX - Xmin) * Zscl)  'pix単位で描く
            yy = CInt((Ymax - (Kyo構造体.Plk(Cs_, J_, K_).P(0).Y + Kyo構造体.Plk(Cs_, J_, K_).GY)) * Zscl)
            xx2 = CInt((Kyo構造体.Plk(Cs_, J_, K_).P(2).X + Kyo構造体.Plk(Cs_, J_, K_).GX - Xmin) * Zscl)  'pix単位で描く
            yy2 = CInt((Ymax - (Kyo構造体.Plk(Cs_, J_, K_).P(2).Y + Kyo構造体.Plk(Cs_, J_, K_).GY)) * Zscl)
            graph.DrawLine(Pen1, xx, yy, xx2, yy2)

            Dim H As Integer, sgn As Integer
            ' CInt(H / 2) rounds 2.5 to the even value 2, so each barb spreads 2 pixels sideways
            ' and 5 pixels along the line.
            H = 5             '矢印の高さ
            sgn = 1
            If PU < -0.0001 Then sgn = -1
            ' A negative PU puts the head at the P2 end with barbs going down from it, so the tip
            ' points up on screen. Otherwise the head sits at P0 with barbs going up, so the tip
            ' points down.
            If sgn = -1 Then
                graph.DrawLine(Pen1, xx2, yy2, xx2 - CInt(H / 2), yy2 + H)
                graph.DrawLine(Pen1, xx2, yy2, xx2 + CInt(H / 2), yy2 + H)
            Else
                graph.DrawLine(Pen1, xx, yy, xx - CInt(H / 2), yy - H)
                graph.DrawLine(Pen1, xx, yy, xx + CInt(H / 2), yy - H)
            End If

            Dim PenColor As Color = PZuColor(J_)
            Dim fName As String = "ＭＳ ゴシック"
            Dim fSize As Single = 8.0!
            Dim fStyle As FontStyle = FontStyle.Regular
            Dim fFont As New Font(fName, fSize, fStyle)
            Dim strBrush As New SolidBrush(PenColor)

            Dim strFormat As New StringFormat()
            ' With the -90 degree rotation below, the text's own vertical axis points right on
            ' screen. Far therefore places the PU value to the left of its anchor at P0, while the
            ' PS block uses Near to put its value to the right.
            strFormat.LineAlignment = StringAlignment.Far
            strFormat.Alignment = StringAlignment.Near

            Dim strAngle As Integer = -90                      ' 文字列の角度
            ' Translating then rotating makes the anchor the origin, so the text reads bottom to
            ' top. Undoing both in reverse order returns the Graphics transform to its earlier
            ' state for the drawing that follows.
            graph.TranslateTransform(xx, yy)
            graph.RotateTransform(strAngle)
            ' Format "0.000" keeps three decimals, e.g. 1.23456 is shown as 1.235.
            graph.DrawString(Format(PU, "0.000"), fFont, _
                strBrush, 0, 0, strFormat)
            graph.RotateTransform(-strAngle)
            graph.TranslateTransform(-xx, -yy)
            fFont.Dispose()
            strBrush.Dispose()

        End If

        ' Mirrors the PU block for the P1–P3 line, with PS setting the arrow direction and the
        ' printed value.
        If Math.Abs(PS) > 0.0001 Then
            xx = CInt((Kyo構造体.Plk(Cs_, J_, K_).P(1).X + Kyo構造体.Plk(Cs_, J_, K_).GX - Xmin) * Zscl)  'pix単位で描く
            yy = CInt((Ymax - (Kyo構造体.Plk(Cs_, J_, K_).P(1).Y + Kyo構造体.Plk(Cs_, J_, K_).GY)) * Zscl)
            xx2 = CInt((Kyo構造体.Plk(Cs_, J_, K_).P(3).X + Kyo構造体.Plk(Cs_, J_, K_).GX - Xmin) * Zscl)  'pix単位で描く
            yy2 = CInt((Ymax - (Kyo構造体.Plk(Cs_, J_, K_).P(3).Y + Kyo構造体.Plk(Cs_, J_, K_).GY)) * Zscl)
            graph.DrawLine(Pen1, xx, yy, xx2, yy2)

            Dim H As Integer, sgn As Integer
            H = 5             '矢印の高さ
            sgn = 1
            If PS < -0.0001 Then sgn = -1
            If sgn = -1 Then
                graph.DrawLine(Pen1, xx2, yy2, xx2 - CInt(H / 2), yy2 + H)
                graph.DrawLine(Pen1, xx2, yy2, xx2 + CInt(H / 2), yy2 + H)
            Else
                graph.DrawLine(Pen1, xx, yy, xx - CInt(H / 2), yy - H)
                graph.DrawLine(Pen1, xx, yy, xx + CInt(H / 2), yy - H)
            End If

            Dim PenColor As Color = PZuColor(J_)
            Dim fName As String = "ＭＳ ゴシック"
            Dim fSize As Single = 8.0!
            Dim fStyle As FontStyle = FontStyle.Regular
            Dim fFont As New Font(fName, fSize, fStyle)
            Dim strBrush As New SolidBrush(PenColor)

            Dim strFormat As New StringFormat()
            strFormat.LineAlignment = StringAlignment.Near
            strFormat.Alignment = StringAlignment.Near

            Dim strAngle As Integer = -90                      ' 文字列の角度
            graph.TranslateTransform(xx, yy)
            graph.RotateTransform(strAngle)
            graph.DrawString(Format(PS, "0.000"), fFont, _
                strBrush, 0, 0, strFormat)
            graph.RotateTransform(-strAngle)
            graph.TranslateTransform(-xx, -yy)
            fFont.Dispose()
            strBrush.Dispose()

        End If
        ' The pen lives for one call; each font and brush is disposed inside the branch that made
        ' it.
        Pen1.Dispose()
    End Sub

    Shared Sub Draw_PZu1(ByVal Cs_ As Integer, ByVal j_ As Integer, ByVal k_ As Integer, ByRef graph As System.Drawing.Graphics, _
                            ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, _
                            ByVal PZuColor() As Color, ByVal SmlBlk() As Drawing2D.GraphicsPath, Optional ByVal PntDisp As Boolean = False)
        ' Draws load block k_ of kind j_ for case Cs_: an optional filled polygon, then its closed
        ' outline, then optional vertex markers.
        Dim i As Integer, xx As Integer, yy As Integer, xx2 As Integer, yy2 As Integer
        Dim Pen1 As New Pen(Color.White)

        ' Colour priority: a selected block is yellow, Type 1 is IndianRed and Type 2 takes the
        ' kind's colour from PZuColor. Any other Type keeps the white the pen was made with.
        If Kyo構造体.Plk(Cs_, j_, k_).Selected = 1 Then Pen1.Color = Color.Yellow _
            Else If Kyo構造体.Plk(Cs_, j_, k_).Type = 1 Then Pen1.Color = Color.IndianRed _
            Else If Kyo構造体.Plk(Cs_, j_, k_).Type = 2 Then Pen1.Color = PZuColor(j_)

        ' Fills only when the block has points and its NuriSw is 1. The fill colour depends on the
        ' load kind, not on selection.
        If Kyo構造体.Plk(Cs_, j_, k_).NP > 0 And Kyo構造体.Plk(Cs_, j_, k_).NuriSw = 1 Then
            Dim brh As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath() '領域作成
            ' The polygon has exactly the block's NP vertices; these use Fix, which truncates,
            ' where the outline below uses CInt, which rounds.
            Dim ptr(Kyo構造体.Plk(Cs_, j_, k_).NP - 1) As PointF
            For i = 0 To Kyo構造体.Plk(Cs_, j_, k_).NP - 1
                ptr(i).X = CSng(Fix((Kyo構造体.Plk(Cs_, j_, k_).P(i).X + Kyo構造体.Plk(Cs_, j_, k_).GX - Xmin) * Zscl))   'pix単位で描く
                ptr(i).Y = CSng(Fix((Ymax - (Kyo構造体.Plk(Cs_, j_, k_).P(i).Y + Kyo構造体.Plk(Cs_, j_, k_).GY)) * Zscl))
            Next
            brh.AddPolygon(ptr)
            If j_ = CInt(Kyo構造体.enm外力.Elt主働) Or j_ = CInt(Kyo構造体.enm外力.Elt増分主働) Then
                graph.FillPath(Brushes.PowderBlue, brh)
            ElseIf j_ = CInt(Kyo構造体.enm外力.Eltkp) Then
                graph.FillPath(Brushes.SteelBlue, brh)
            ElseIf CInt(Kyo構造体.enm外力.Elt慣性力躯体) <= j_ And j_ <= CInt(Kyo構造体.enm外力.Elt慣性力増分躯体) Then
                graph.FillPath(Brushes.MediumSeaGreen, brh)
            Else
                graph.FillPath(Brushes.PowderBlue, brh)
            End If
            ' With DebugSw = 1 the path is stored in SmlBlk(k_) instead of being disposed, so the
            ' array then holds it; otherwise it is disposed at once.
            If Hensu.DebugSw = 1 Then
                SmlBlk(k_) = brh
            Else
                brh.Dispose()
            End If
        End If

        ' The outline starts at P0, joins each vertex to the next and then closes back to P0, so
        ' for NP = 4 it draws four segments.
        xx = CInt((Kyo構造体.Plk(Cs_, j_, k_).P(0).X + Kyo構造体.Plk(Cs_, j_, k_).GX - Xmin) * Zscl)  'pix単位で描く
        yy = CInt((Ymax - (Kyo構造体.Plk(Cs_, j_, k_).P(0).Y + Kyo構造体.Plk(Cs_, j_, k_).GY)) * Zscl)

        xx2 = xx
        yy2 = yy
        For i = 1 To Kyo構造体.Plk(Cs_, j_, k_).NP - 1
            xx = CInt((Kyo構造体.Plk(Cs_, j_, k_).P(i).X + Kyo構造体.Plk(Cs_, j_, k_).GX - Xmin) * Zscl)  'pix単位で描く
            yy = CInt((Ymax - (Kyo構造体.Plk(Cs_, j_, k_).P(i).Y + Kyo構造体.Plk(Cs_, j_, k_).GY)) * Zscl)
            graph.DrawLine(Pen1, xx2, yy2, xx, yy)
            xx2 = xx
            yy2 = yy
        Next
        graph.DrawLine(Pen1, xx2, yy2, CInt((Kyo構造体.Plk(Cs_, j_, k_).P(0).X + Kyo構造体.Plk(Cs_, j_, k_).GX - Xmin) * Zscl), _
        CInt((Ymax - (Kyo構造体.Plk(Cs_, j_, k_).P(0).Y + Kyo構造体.Plk(Cs_, j_, k_).GY)) * Zscl))

        ' Marks each vertex with a 3 by 3 pixel square built from three short horizontal lines.
        If PntDisp Then
            For i = 0 To Kyo構造体.Plk(Cs_, j_, k_).NP - 1
                xx = CInt((Kyo構造体.Plk(Cs_, j_, k_).P(i).X + Kyo構造体.Plk(Cs_, j_, k_).GX - Xmin) * Zscl)  'pix単位で描く
                yy = CInt((Ymax - (Kyo構造体.Plk(Cs_, j_, k_).P(i).Y + Kyo構造体.Plk(Cs_, j_, k_).GY)) * Zscl)
                graph.DrawLine(Pen1, xx - 1, yy - 1, xx + 1, yy - 1)
                graph.DrawLine(Pen1, xx - 1, yy, xx + 1, yy)
                graph.DrawLine(Pen1, xx - 1, yy + 1, xx + 1, yy + 1)
            Next
        End If
        Pen1.Dispose()
    End Sub

    '文字描画サブルーチン
    Shared Sub Draw_PZuMoji1(ByVal Cs_ As Integer, ByVal j_ As Integer, ByVal k_ As Integer, ByVal UP As Double, ByVal UL As Double, ByVal SP As Double, ByVal SL As Double, _
    ByVal Fu_ As Integer, ByRef graph As System.Drawing.Graphics, _
                            ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, _
                            ByVal PZuColor() As Color, ByVal CheckBox1 As CheckBox, ByVal CheckBox2 As CheckBox, Optional ByVal PntDisp As Boolean = False)
        ' Writes up to two labels for load block k_, both at the block's GX and coloured like its
        ' outline in Draw_PZu1. The upper label is at height GY + UL and shows UP; the lower label
        ' is at GY + SL and shows SP.
        Dim Color_ As Color
        Dim xx As Integer, yy As Integer
        If Kyo構造体.Plk(Cs_, j_, k_).Selected = 1 Then Color_ = Color.Yellow _
     Else If Kyo構造体.Plk(Cs_, j_, k_).Type = 1 Then Color_ = Color.IndianRed _
     Else If Kyo構造体.Plk(Cs_, j_, k_).Type = 2 Then Color_ = PZuColor(j_)

        xx = CInt((Kyo構造体.Plk(Cs_, j_, k_).GX - Xmin) * Zscl)  'pix単位で描く
        yy = CInt((Ymax - (Kyo構造体.Plk(Cs_, j_, k_).GY + UL)) * Zscl)

        Dim fName As String = "ＭＳ ゴシック"
        Dim fSize As Single = 8.0!
        Dim fStyle As FontStyle = FontStyle.Regular
        Dim fFont As New Font(fName, fSize, fStyle)
        Dim strBrush As New SolidBrush(Color_)

        Dim str As String = ""
        Dim strFormat As New StringFormat()
        ' Only the first block's upper label sits above its anchor (Far); every other block's
        ' upper label sits below it (Near).
        If k_ = 0 Then
            strFormat.LineAlignment = StringAlignment.Far
        Else
            strFormat.LineAlignment = StringAlignment.Near
        End If

        ' Fu_ = -1 right-aligns the text so it extends to the left of GX; any other value lets it
        ' extend to the right.
        If Fu_ = -1 Then
            strFormat.Alignment = StringAlignment.Far
        Else
            strFormat.Alignment = StringAlignment.Near
        End If

        str = ""
        ' CheckBox1 adds the value and CheckBox2 the UL height. With both checked, UP = 12.3456
        ' and UL = -1.5 give "12.346[-1.500]", and the signed format shows "+2.000" for 2. With
        ' neither checked the string stays empty.
        If CheckBox1.Checked And CheckBox2.Checked Then
            str = Format(UP, "0.000") & "[" & Format(UL, "+0.000;-0.000") & "]"
        ElseIf CheckBox1.Checked Then
            str = Format(UP, "0.000")
        ElseIf CheckBox2.Checked Then
            str = Format(UL, "+0.000;-0.000")
        End If

        Dim x As SizeF
        x = graph.MeasureString(str, fFont)
        graph.DrawString(str, fFont, _
            strBrush, xx, yy, strFormat)


        xx = CInt((Kyo構造体.Plk(Cs_, j_, k_).GX - Xmin) * Zscl)  'pix単位で描く
        yy = CInt((Ymax - (Kyo構造体.Plk(Cs_, j_, k_).GY + SL)) * Zscl)
        ' The lower label is placed below its anchor only for the last block, index KN - 1, and
        ' above it for every other block.
        If k_ = Kyo構造体.PZY(Cs_, j_).KN - 1 Then
            strFormat.LineAlignment = StringAlignment.Near
        Else
            strFormat.LineAlignment = StringAlignment.Far
        End If

        If Fu_ = -1 Then
            strFormat.Alignment = StringAlignment.Far
        Else
            strFormat.Alignment = StringAlignment.Near
        End If

        str = ""
        If CheckBox1.Checked And CheckBox2.Checked Then
            str = Format(SP, "0.000") & "[" & Format(SL, "+0.000;-0.000") & "]"
        ElseIf CheckBox1.Checked Then
            str = Format(SP, "0.000")
        ElseIf CheckBox2.Checked Then
            str = Format(SL, "+0.000;-0.000")
        End If

        x = graph.MeasureString(str, fFont)
        graph.DrawString(str, fFont, _
            strBrush, xx, yy, strFormat)

        fFont.Dispose()
        strBrush.Dispose()
    End Sub

    Shared Sub Draw_PZuAll(ByVal Cs_ As Integer, ByRef graph As System.Drawing.Graphics, _
                           ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, _
                           ByVal PZuColor() As Color, ByVal SmlBlk() As Drawing2D.GraphicsPath, ByVal CheckBox1 As CheckBox, ByVal CheckBox2 As CheckBox, Optional ByVal PntDisp As Boolean = False)
        ' Draws every load of case Cs_ in passes. It draws outlines of unselected blocks, then
        ' selected ones so their yellow outline lies on top, then all value labels. The 他S,
        ' groundwater and 他BV kinds follow through their own drawers.
        Dim gaiRyoku_ As Kyo構造体.enm外力, k_ As Integer
        ' Each pass walks enum values Elt主働 to Elt増分主働 and skips kinds whose switch in
        ' Hensu.Kento(Cs_).P is 0. Elt津波 is not checked against its own switch but follows
        ' Elt主働's.
        For gaiRyoku_ = Kyo構造体.enm外力.Elt主働 To Kyo構造体.enm外力.Elt増分主働
            If gaiRyoku_ = Kyo構造体.enm外力.Elt津波 Then
                If Hensu.Kento(Cs_).P(CInt(Kyo構造体.enm外力.Elt主働)) = 0 Then Continue For
            ElseIf Hensu.Kento(Cs_).P(CInt(gaiRyoku_)) = 0 Then
                Continue For
            End If
            ' VV loads are never drawn here. 他S1 to 他S5 are drawn by the separate horizontal and
            ' vertical calls below.
            If gaiRyoku_ = Kyo構造体.enm外力.EltVV主 Or gaiRyoku_ = Kyo構造体.enm外力.EltVV受 Then
                Continue For
            ElseIf CInt(Kyo構造体.enm外力.Elt他S1) <= gaiRyoku_ And gaiRyoku_ <= CInt(Kyo構造体.enm外力.Elt他S5) Then
                Continue For
            End If
            For k_ = 0 To Kyo構造体.PZY(Cs_, gaiRyoku_).KN - 1
                ' Only blocks with UseFlg = 1 are drawn. Taking Selected = 0 here and Selected = 1
                ' in the next pass makes the draw order, not the data order, decide which outline
                ' ends on top.
                If Kyo構造体.Plk(Cs_, gaiRyoku_, k_).Selected = 0 And Kyo構造体.Plk(Cs_, gaiRyoku_, k_).UseFlg = 1 Then
                    Draw_PZu1(Cs_, gaiRyoku_, k_, graph, Xmin, Xmax, Ymin, Ymax, Zscl, PZuColor, SmlBlk, False)
                End If
            Next
        Next
        For gaiRyoku_ = Kyo構造体.enm外力.Elt主働 To Kyo構造体.enm外力.Elt増分主働
            If gaiRyoku_ = Kyo構造体.enm外力.Elt津波 Then
                If Hensu.Kento(Cs_).P(CInt(Kyo構造体.enm外力.Elt主働)) = 0 Then Continue For
            ElseIf Hensu.Kento(Cs_).P(CInt(gaiRyoku_)) = 0 Then
                Continue For
            End If
            If gaiRyoku_ = Kyo構造体.enm外力.EltVV主 Or gaiRyoku_ = Kyo構造体.enm外力.EltVV受 Then
                Continue For
            ElseIf CInt(Kyo構造体.enm外力.Elt他S1) <= gaiRyoku_ And gaiRyoku_ <= CInt(Kyo構造体.enm外力.Elt他S5) Then
                Continue For
            End If
            For k_ = 0 To Kyo構造体.PZY(Cs_, gaiRyoku_).KN - 1
                If Kyo構造体.Plk(Cs_, gaiRyoku_, k_).Selected = 1 And Kyo構造体.Plk(Cs_, gaiRyoku_, k_).UseFlg = 1 Then
                    Draw_PZu1(Cs_, gaiRyoku_, k_, graph, Xmin, Xmax, Ymin, Ymax, Zscl, PZuColor, SmlBlk, False)
                End If
            Next
        Next

        For gaiRyoku_ = Kyo構造体.enm外力.Elt主働 To Kyo構造体.enm外力.Elt増分主働
            If gaiRyoku_ = Kyo構造体.enm外力.Elt津波 Then
                If Hensu.Kento(Cs_).P(CInt(Kyo構造体.enm外力.Elt主働)) = 0 Then Continue For
            ElseIf Hensu.Kento(Cs_).P(CInt(gaiRyoku_)) = 0 Then
                Continue For
            End If
            If gaiRyoku_ = Kyo構造体.enm外力.EltVV主 Or gaiRyoku_ = Kyo構造体.enm外力.EltVV受 Then
                Continue For
            ElseIf CInt(Kyo構造体.enm外力.Elt他S1) <= gaiRyoku_ And gaiRyoku_ <= CInt(Kyo構造体.enm外力.Elt他S5) Then
                Continue For
            End If
            ' Elt動水 gets one label pair from block 0: the top pair PU(0), LU(0) and the bottom
            ' pair PU(DPN - 1), LU(DPN - 1).
            If gaiRyoku_ = Kyo構造体.enm外力.Elt動水 Then
                If Kyo構造体.Plk(Cs_, gaiRyoku_, 0).UseFlg = 1 Then
                    Draw_PZuMoji1(Cs_, gaiRyoku_, 0, Kyo構造体.PZY(Cs_, gaiRyoku_).PU(0), Kyo構造体.PZY(Cs_, gaiRyoku_).LU(0), Kyo構造体.PZY(Cs_, gaiRyoku_).PU(Kyo構造体.PZY(Cs_, gaiRyoku_).DPN - 1), Kyo構造体.PZY(Cs_, gaiRyoku_).LU(Kyo構造体.PZY(Cs_, gaiRyoku_).DPN - 1), CInt(Kyo構造体.PZY(Cs_, gaiRyoku_).Fu), graph, Xmin, Xmax, Ymin, Ymax, Zscl, PZuColor, CheckBox1, CheckBox2, False)
                End If
            Else
                ' Every other kind gets one label pair per used block, with PU and LU above and PS
                ' and LS below, all at index k_.
                For k_ = 0 To Kyo構造体.PZY(Cs_, gaiRyoku_).KN - 1
                    If Kyo構造体.Plk(Cs_, gaiRyoku_, k_).UseFlg = 1 Then
                        Draw_PZuMoji1(Cs_, gaiRyoku_, k_, Kyo構造体.PZY(Cs_, gaiRyoku_).PU(k_), Kyo構造体.PZY(Cs_, gaiRyoku_).LU(k_), Kyo構造体.PZY(Cs_, gaiRyoku_).PS(k_), Kyo構造体.PZY(Cs_, gaiRyoku_).LS(k_), CInt(Kyo構造体.PZY(Cs_, gaiRyoku_).Fu), graph, Xmin, Xmax, Ymin, Ymax, Zscl, PZuColor, CheckBox1, CheckBox2, False)
                    End If
                Next
            End If
        Next

        ' 他S1 to 他S5 are drawn with both the horizontal and vertical drawers, for block index 0,
        ' whenever their switch is non-zero.
        For gaiRyoku_ = Kyo構造体.enm外力.Elt他S1 To Kyo構造体.enm外力.Elt他S5
            If Hensu.Kento(Cs_).P(CInt(gaiRyoku_)) <> 0 Then
                Draw_PEtc_H_Zu(Cs_, CInt(gaiRyoku_), 0, graph, Xmin, Xmax, Ymin, Ymax, Zscl, PZuColor, False)
                Draw_PEtc_V_Zu(Cs_, CInt(gaiRyoku_), 0, graph, Xmin, Xmax, Ymin, Ymax, Zscl, PZuColor, False)
            End If
        Next
        ' Groundwater is drawn only when its switch is on and the magnitude of its first PP value
        ' is below 999999.99.
        If Hensu.Kento(Cs_).P(CInt(Kyo構造体.enm外力.Elt地下水)) <> 0 And Math.Abs(Kyo構造体.PP(Cs_, CInt(Kyo構造体.enm外力.Elt地下水)).PP(0)) < 999999.99 Then
            Draw_PYo(Cs_, CInt(Kyo構造体.enm外力.Elt地下水), 0, graph, Xmin, Xmax, Ymin, Ymax, Zscl, PZuColor, SmlBlk, CheckBox1, CheckBox2, False)
        End If

        ' 他BV1 to 他BV3 go through Draw_ETCBV, which returns at once when both of the kind's first
        ' values are near zero.
        For gaiRyoku_ = Kyo構造体.enm外力.Elt他BV1 To Kyo構造体.enm外力.Elt他BV3
            If Hensu.Kento(Cs_).P(CInt(gaiRyoku_)) <> 0 Then
                Draw_ETCBV(Cs_, CInt(gaiRyoku_), 0, graph, Xmin, Xmax, Ymin, Ymax, Zscl, PZuColor, False)
            End If
        Next

    End Sub

    Friend Shared Sub Draw_BlkNoAll(ByRef graph As System.Drawing.Graphics, ByVal Xmin As Double, ByVal Ymax As Double, ByVal Zscl As Double, ByVal Blk() As HensuC.Block_Para)
        ' Writes the number of each used block in two passes, unselected first and selected
        ' second. Selected numbers are painted last, so they stay on top where numbers overlap.
        Dim i As Integer
        For i = 0 To BLKMAX - 1
            If Blk(i).Selected = 0 And Blk(i).UseFlg = 1 Then
                Call Blk操作.DrawBlkNo(i, graph, Xmin, Ymax, Zscl, 0, 0.0)
            End If
        Next
        For i = 0 To BLKMAX - 1
            If Blk(i).Selected = 1 And Blk(i).UseFlg = 1 Then
                Call Blk操作.DrawBlkNo(i, graph, Xmin, Ymax, Zscl, 0, 0.0)
            End If
        Next
    End Sub

    Friend Shared Sub Mk_Dan_xyminmax(ByVal Mode As Integer, ByVal Blk() As HensuC.Block_Para, ByRef x_min As Double, ByRef x_max As Double, ByRef y_min As Double, ByRef y_max As Double, ByRef AllXmin As Double, ByRef AllXmax As Double, ByRef AllYmin As Double, ByRef AllYmax As Double, ByRef BlkXmin As Double, ByRef BlkXmax As Double, ByRef BlkYmin As Double, ByRef BlkYmax As Double, ByRef PlkXmin As Double, ByRef PlkXmax As Double, ByRef PlkYmin As Double, ByRef PlkYmax As Double, ByRef Bl2Xmin As Double, ByRef Bl2Xmax As Double, ByRef Bl2Ymin As Double, ByRef Bl2Ymax As Double, ByRef TenbaLv As Double, ByRef TeimenLv As Double) 'Mode 0:荷重図を含む全体 1:堤体のみ
        '、描画領域（x_min,y_min,x_max,y_max）を設定し、もしハードコピー
        'なら、それに合せて拡大する

        '領域の最大・最小点を求める
        Dim i As Integer, j As Integer, k As Integer, j_ As Integer

        ' 999.9 and -999.9 start each min and max so the first real coordinate replaces them. If a
        ' value survives unchanged, nothing was found and a fallback range is used further down.
        AllXmin = 999.9
        AllXmax = -999.9
        AllYmin = 999.9
        AllYmax = -999.9

        x_min = 999.9
        x_max = -999.9
        y_min = 999.9
        y_max = -999.9

        BlkXmin = 999.9
        BlkXmax = -999.9
        BlkYmin = 999.9
        BlkYmax = -999.9
        ' Block extents use every block whose UseFlg is not 0, with each vertex offset by its
        ' block's GX and GY.
        For k = 0 To BLKMAX - 1
            If Blk(k).UseFlg = 0 Then Continue For
            For i = 0 To Blk(k).NP - 1
                If Blk(k).P(i).X + Blk(k).GX < BlkXmin Then BlkXmin = Blk(k).P(i).X + Blk(k).GX
                If Blk(k).P(i).X + Blk(k).GX > BlkXmax Then BlkXmax = Blk(k).P(i).X + Blk(k).GX
                If Blk(k).P(i).Y + Blk(k).GY < BlkYmin Then BlkYmin = Blk(k).P(i).Y + Blk(k).GY
                If Blk(k).P(i).Y + Blk(k).GY > BlkYmax Then BlkYmax = Blk(k).P(i).Y + Blk(k).GY
            Next
        Next
        If BlkXmin < AllXmin Then AllXmin = BlkXmin
        If BlkXmax > AllXmax Then AllXmax = BlkXmax
        If BlkYmin < AllYmin Then AllYmin = BlkYmin
        If BlkYmax > AllYmax Then AllYmax = BlkYmax

        PlkXmin = 999.9
        PlkXmax = -999.9
        PlkYmin = 999.9
        PlkYmax = -999.9

        ' Extents include every case whose Sw is on, not just the case being shown. Mode 1 leaves
        ' the loads out, so the view fits the wall body alone.
        If Mode = 0 Then
        ' Scans cases 0 to 9 and skips load kinds by switch rules close to Draw_PZuAll's. Only the
        ' X extents of load blocks are collected here.
        For j = 0 To 9
            If Hensu.Kento(j).Sw = 0 Then Continue For
            For j_ = CInt(Kyo構造体.enm外力.Elt主働) To CInt(Kyo構造体.enm外力.Elt増分主働)
                If j_ = CInt(Kyo構造体.enm外力.Elt津波) Then
                    If Hensu.Kento(j).P(CInt(Kyo構造体.enm外力.Elt主働)) = 0 Then Continue For
                ElseIf Hensu.Kento(j).P(j_) = 0 Then
                    Continue For
                End If
                If j_ = CInt(Kyo構造体.enm外力.EltVV主) Or j_ = CInt(Kyo構造体.enm外力.EltVV受) Then
                    Continue For
                ElseIf CInt(Kyo構造体.enm外力.Elt他S1) <= j_ And j_ <= CInt(Kyo構造体.enm外力.Elt他S4) Then
                    Continue For
                End If
                ' Elt動水 contributes only block 0, matching its single label pair in Draw_PZuAll.
                If j_ <> CInt(Kyo構造体.enm外力.Elt動水) Then
                    For k = 0 To Kyo構造体.PZY(j, j_).KN - 1
                        If Kyo構造体.Plk(j, j_, k).UseFlg <> 1 Then Continue For
                        For i = 0 To Kyo構造体.Plk(j, j_, k).NP - 1
                            If Kyo構造体.Plk(j, j_, k).P(i).X + Kyo構造体.Plk(j, j_, k).GX < PlkXmin Then PlkXmin = Kyo構造体.Plk(j, j_, k).P(i).X + Kyo構造体.Plk(j, j_, k).GX
                            If Kyo構造体.Plk(j, j_, k).P(i).X + Kyo構造体.Plk(j, j_, k).GX > PlkXmax Then PlkXmax = Kyo構造体.Plk(j, j_, k).P(i).X + Kyo構造体.Plk(j, j_, k).GX
                        Next
                    Next
                Else
                    If Kyo構造体.Plk(j, j_, 0).UseFlg <> 1 Then Continue For
                    For i = 0 To Kyo構造体.Plk(j, j_, 0).NP - 1
                        If Kyo構造体.Plk(j, j_, 0).P(i).X + Kyo構造体.Plk(j, j_, 0).GX < PlkXmin Then PlkXmin = Kyo構造体.Plk(j, j_, 0).P(i).X + Kyo構造体.Plk(j, j_, 0).GX
                        If Kyo構造体.Plk(j, j_, 0).P(i).X + Kyo構造体.Plk(j, j_, 0).GX > PlkXmax Then PlkXmax = Kyo構造体.Plk(j, j_, 0).P(i).X + Kyo構造体.Plk(j, j_, 0).GX
                    Next

                End If
            Next
        Next
        End If
        If PlkXmin < AllXmin Then AllXmin = PlkXmin
        If PlkXmax > AllXmax Then AllXmax = PlkXmax
        If PlkYmin < AllYmin Then AllYmin = PlkYmin
        If PlkYmax > AllYmax Then AllYmax = PlkYmax

        ' With KPSw = 1 the two given KP points are widened into the view. With KPSw = 0 the
        ' points are derived from the blocks further down.
        If Hensu.KPSw = 1 Then
            Dim KopixMin As Double = 999.9, KopixMax As Double = -999.9, KoYmin As Double = 999.9, KoYmax As Double = -999.9
            For i = 0 To 1
                If Hensu.KP(i).PA.X < KopixMin Then KopixMin = Hensu.KP(i).PA.X
                If Hensu.KP(i).PA.X > KopixMax Then KopixMax = Hensu.KP(i).PA.X
                If Hensu.KP(i).PA.Y < KoYmin Then KoYmin = Hensu.KP(i).PA.Y
                If Hensu.KP(i).PA.Y > KoYmax Then KoYmax = Hensu.KP(i).PA.Y
            Next i
            If KopixMin < AllXmin Then AllXmin = KopixMin
            If KopixMax > AllXmax Then AllXmax = KopixMax
            If KoYmin < AllYmin Then AllYmin = KoYmin
            If KoYmax > AllYmax Then AllYmax = KoYmax
        End If


        ' Bl2 keeps the unpadded combined extents; x_min to y_max are padded next for drawing.
        Bl2Xmin = AllXmin
        Bl2Xmax = AllXmax
        Bl2Ymin = AllYmin
        Bl2Ymax = AllYmax

        y_min = AllYmin
        y_max = AllYmax
        x_min = AllXmin
        x_max = AllXmax
        ' An axis where nothing was found falls back to 0 to 10.
        If x_min = 999.9 Then
            x_min = 0.0
        End If
        If x_max = -999.9 Then
            x_max = 10.0
        End If
        If y_min = 999.9 Then
            y_min = 0.0
        End If
        If y_max = -999.9 Then
            y_max = 10.0
        End If
        ' A 1 unit margin is added, then each axis is widened by 20% of its span on both sides, or
        ' set to a span of 2 round its centre when narrower than 2. Example: extents 0 to 8 become
        ' -1 to 9 (span 10) and then -3 to 11.
        x_min = x_min - 1
        x_max = x_max + 1
        y_min = y_min - 1
        y_max = y_max + 1

        Dim xx_min As Double, xx_max As Double, yy_min As Double, yy_max As Double
        If x_max - x_min < 2.0 Then
            xx_max = (x_max + x_min) / 2.0 + 1.0
            xx_min = (x_max + x_min) / 2.0 - 1.0
        Else
            xx_max = x_max + (x_max - x_min) * 0.2
            xx_min = x_min - (x_max - x_min) * 0.2
        End If
        If y_max - y_min < 2.0 Then
            yy_max = (y_max + y_min) / 2.0 + 1.0
            yy_min = (y_max + y_min) / 2.0 - 1.0
        Else
            yy_max = y_max + (y_max - y_min) * 0.2
            yy_min = y_min - (y_max - y_min) * 0.2
        End If
        x_min = xx_min
        y_min = yy_min
        x_max = xx_max
        y_max = yy_max


        ' Without given KP points, KP(0) becomes the leftmost and KP(1) the rightmost block vertex
        ' lying within 0.0001 of the lowest block Y, and both take that Y. For j = 1, xPixMin
        ' holds the running maximum despite its name.
        If Hensu.KPSw = 0 Then
            For j = 0 To 1
                Dim xPixMin As Double
                If j = 0 Then
                    xPixMin = 999.9
                Else
                    xPixMin = -999.9
                End If
                For k = 0 To BLKMAX - 1
                    If Blk(k).UseFlg = 0 Then Continue For
                    For i = 0 To Blk(k).NP - 1
                        If Math.Abs(Blk(k).P(i).Y + Blk(k).GY - BlkYmin) > 0.0001 Then Continue For
                        If j = 0 Then
                            If Blk(k).P(i).X + Blk(k).GX < xPixMin Then
                                xPixMin = Blk(k).P(i).X + Blk(k).GX
                            End If
                        Else
                            If Blk(k).P(i).X + Blk(k).GX > xPixMin Then
                                xPixMin = Blk(k).P(i).X + Blk(k).GX
                            End If
                        End If
                    Next
                Next
                Hensu.KP(j).PA.X = CSng(xPixMin)
                Hensu.KP(j).PA.Y = CSng(BlkYmin)
            Next
        End If

        ' TenbaLv and TeimenLv are the top and bottom of the blocks alone, unaffected by loads, KP
        ' points or padding.
        TenbaLv = BlkYmax
        TeimenLv = BlkYmin

        ' TeimenB is the horizontal distance between the two KP points, passed through
        ' Marume.funMarume with 0.001 and 0.
        Hensu.TeimenB = Marume.funMarume(Math.Abs(Hensu.KP(1).PA.X - Hensu.KP(0).PA.X), 0.001, 0)

    End Sub

    Private Sub Mk_Pir_Scl()
        Dim dzx As Integer, dzy As Integer
        Dim dx As Double
        Dim dy As Double
        Dim zx_scl As Double, zy_scl As Double
        Dim Zx_cnt As Double, Zy_cnt As Double

        ' The scale is pixels per world unit, taken as the smaller of the X and Y ratios so the
        ' whole box fits. The box is then re-centred and stretched on the other axis to fill the
        ' pixel area. Example: an 800 by 600 pixel area and a 20 by 10 world box give ratios 40
        ' and 60, so z_scl = 40. The Y span then grows to 600 / 40 = 15 round the same centre.
        dzx = zx_max - zx_min
        dzy = zy_max - zy_min
        dx = x_max - x_min
        dy = y_max - y_min
        zx_scl = dzx / dx
        zy_scl = dzy / dy
        If zx_scl < zy_scl Then
            z_scl = zx_scl
        Else
            z_scl = zy_scl
        End If
        'X,Yともに満点にし左上を（x_min,y_min)とする
        Zx_cnt = (x_min + x_max) / 2.0
        Zy_cnt = (y_min + y_max) / 2.0
        x_min = Zx_cnt - dzx / z_scl / 2.0
        y_min = Zy_cnt - dzy / z_scl / 2.0
        x_max = Zx_cnt + dzx / z_scl / 2.0
        y_max = Zy_cnt + dzy / z_scl / 2.0

    End Sub

End Class
