Partial Public Class frmBishop出力
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 斜面安定検討６用のすべりデータを DATA\&lt;データ名&gt;.SDW (Shift-JIS) に書く. Mode はすべり計算の方法(2:ビショップ法)として書く.
    ''' 地形は堤体設置面から海側(0:左)・陸側(1:右)へ、捨石天端・根固ブロック端・法肩・法尻・海底面の点と線分で作り、
    ''' 重なる点と長さ0の線分を Make_SuberiData_ChkBpXYL でまとめる. 根固ブロックは重量 γ×H の載荷重とする.
    ''' 荷重は各ケースの H, q, 2b' を前趾側(海→は陸側、←陸は海側)の端から載荷し、載荷幅の奥端と前趾側の法尻を
    ''' 通る円(中心は Make_SuberiData_ArcMP)を試行円弧として書く.
    ''' </summary>
    Private Sub Make_SuberiData(ByVal Mode As Integer)
        ' Six points per side fill slots 0 to 11, and the five lines per side plus two joining
        ' lines fill all twelve line slots.
        Dim Xx(15) As Double, Yy(15) As Double, XYNo(15) As Integer, nXY As Integer = 0
        Dim Sp(11) As Integer, Ep(11) As Integer, LnSw(11) As Integer, nLn As Integer = 0
        Dim XToe(1) As Double, XBlk(1) As Double
        '各側の点 0:堤体端(設置面) 1:堤体端(捨石天端) 2:根固ブロック外端 3:法肩 4:法尻 5:海底面の端
        '線分 {始点,終点,線の下の土質No(1:基礎捨石 2:支持層)}
        Dim LL(,) As Integer = {{0, 1, 1}, {1, 2, 1}, {2, 3, 1}, {3, 4, 1}, {4, 5, 2}}
        Dim i As Integer, s As Integer
        For s = 0 To 1
            ' sg is -1 for side 0, so X decreases outward to the left, and +1 for side 1. For
            ' example X0=10, NeBlkB=2, NoriB=3, SuteTop=5, SuteBtm=2, NoriKo=1.5 on side 0 give
            ' XBlk=8, Xk=5 and XToe=5-3×1.5=0.5.
            Dim sg As Integer = If(s = 0, -1, 1)
            Dim X0 As Double = KP(s).PA.X
            XBlk(s) = X0 + sg * SDWOut.NeBlkB(s)
            Dim Xk As Double = XBlk(s) + sg * SDWOut.NoriB(s)
            XToe(s) = Xk + sg * (SDWOut.SuteTop(s) - SDWOut.SuteBtm(s)) * SDWOut.NoriKo(s)
            Dim Px() As Double = {X0, X0, XBlk(s), Xk, XToe(s), XToe(s) + sg * TeimenB}
            Dim Py() As Double = {TeimenLv, SDWOut.SuteTop(s), SDWOut.SuteTop(s), SDWOut.SuteTop(s), SDWOut.SuteBtm(s), SDWOut.SuteBtm(s)}
            For i = 0 To 5
                ' Side 1's points land in slots 6 to 11, and XYNo starts as slot+1 until the
                ' renumbering below.
                Xx(nXY + i) = Px(i) : Yy(nXY + i) = Py(i) : XYNo(nXY + i) = nXY + i + 1
            Next
            For i = 0 To LL.GetLength(0) - 1
                ' Adding nXY shifts LL's local indices onto this side's slots.
                Sp(nLn) = nXY + LL(i, 0) : Ep(nLn) = nXY + LL(i, 1) : LnSw(nLn) = LL(i, 2) : nLn += 1
            Next
            nXY += 6
        Next
        ' Slots 0 and 6 are the two structure ends at the base level.
        Sp(nLn) = 0 : Ep(nLn) = 6 : LnSw(nLn) = 1 : nLn += 1           '堤体設置面
        ' Slots 4 and 10 are the two toes at SuteBtm.
        Sp(nLn) = 4 : Ep(nLn) = 10 : LnSw(nLn) = 2 : nLn += 1          '捨石下端
        ' The loops below treat an XYNo or LnSw of -1 as dropped by this call.
        Call Make_SuberiData_ChkBpXYL(XYNo, Xx, Yy, nXY, LnSw, Sp, Ep, nLn)
        Dim n As Integer = 0
        ' Surviving points are renumbered 1, 2, 3… so the written numbers have no gaps, and n ends
        ' as the point count.
        For i = 0 To nXY - 1
            If XYNo(i) <> -1 Then n += 1 : XYNo(i) = n
        Next

        Dim FName As String = System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)
        If FName = "" Then FName = "Bishop"
        ' Kyo_DATA_PATH is joined without a separator, so it must already end in one.
        Dim SDWFile As String = Kyo_DATA_PATH & FName & ".SDW"
        ' False overwrites any existing file of the same name.
        Using sw As New System.IO.StreamWriter(SDWFile, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
            sw.WriteLine("斜面安定検討６用Bishopデータ," & Mode)
            sw.WriteLine(Jo.GName)
            sw.WriteLine(Format(TeimenLv, "0.000") & ",堤体設置高(m)")
            sw.WriteLine(n & ",座標点数")
            For i = 0 To nXY - 1
                If XYNo(i) <> -1 Then sw.WriteLine(XYNo(i) & "," & Format(Xx(i), "0.000") & "," & Format(Yy(i), "0.000"))
            Next
            Dim Ln As New List(Of String)
            For i = 0 To nLn - 1
                If LnSw(i) = -1 Then Continue For
                ' Ordering each pair by number makes 5→3 and 3→5 the same key "3,5,", so a
                ' repeated line keeps its first soil number; the trailing comma stops "1,2," from
                ' matching "1,23,".
                Dim a As Integer = Math.Min(XYNo(Sp(i)), XYNo(Ep(i))), b As Integer = Math.Max(XYNo(Sp(i)), XYNo(Ep(i)))
                If Ln.Exists(Function(t) t.StartsWith(a & "," & b & ",")) Then Continue For
                Ln.Add(a & "," & b & "," & LnSw(i))
            Next
            sw.WriteLine(Ln.Count & ",線分数(始点,終点,線の下の土質No)")
            For i = 0 To Ln.Count - 1
                sw.WriteLine((i + 1) & "," & Ln(i))
            Next
            sw.WriteLine("2,土質数(φ,γ湿潤,γ飽和,γ水中,C0,K)")
            Dim SName() As String = {"基礎捨石", "支持層"}
            For s = 0 To 1
                ' Values follow the header order, with GanmaSi, then GanmaHo, then GanmaSu.
                sw.WriteLine((s + 1) & "," & SName(s) & "," & Format(SDWOut.Fai(s), "0.000") & "," & Format(SDWOut.GanmaSi(s), "0.000") & "," & _
                             Format(SDWOut.GanmaHo(s), "0.000") & "," & Format(SDWOut.GanmaSu(s), "0.000") & "," & Format(SDWOut.C0(s), "0.000") & "," & Format(SDWOut.K(s), "0.000"))
            Next
            sw.WriteLine("2,根固ブロック(q=γ(水上)×H,X1,X2,Y)")
            For s = 0 To 1
                ' The load is NeGanma×NeBlkH, e.g. 2.3×1.5 writes 3.450, and Min/Max keep X1 below
                ' X2 on the left side too.
                sw.WriteLine((s + 1) & "," & Format(SDWOut.NeGanma * SDWOut.NeBlkH(s), "0.000") & "," & Format(Math.Min(KP(s).PA.X, XBlk(s)), "0.000") & "," & _
                             Format(Math.Max(KP(s).PA.X, XBlk(s)), "0.000") & "," & Format(SDWOut.SuteTop(s), "0.000"))
            Next
            Dim nC As Integer = 0
            ' Cases are counted first because the count precedes the rows; row numbers stay i+1,
            ' so skipped cases leave gaps.
            For i = 0 To 9
                If Kento(i).Sw <> 0 Then nC += 1
            Next
            sw.WriteLine(nC & ",荷重ケース数(名称,方向,H,q,2b',X1,X2,Y,試行円弧中心X,Y,半径)")
            For i = 0 To 9
                If Kento(i).Sw = 0 Then Continue For
                ' Hou 0 takes side 1 as the front toe, any other value side 0.
                Dim f As Integer = If(Kento(i).Hou = 0, 1, 0)           '前趾側
                Dim Xa As Double = KP(f).PA.X
                ' The loading width runs inward from the front end: with f=1, Xa=30 and BB=4,
                ' Xi=26, written as X1=26, X2=30.
                Dim Xi As Double = Xa - If(f = 0, -1, 1) * Syousa(i, 4).BB
                Dim Mx As Double, My As Double
                ' The centre Mx, My is taken from this call; the radius written is the distance
                ' from that centre to (Xi, TeimenLv), and Syousa column 4 supplies H, q and 2b'.
                Call Make_SuberiData_ArcMP(Xi, TeimenLv, XToe(f), SDWOut.SuteBtm(f), Mx, My)
                sw.WriteLine((i + 1) & "," & Kento(i).Name & "," & If(Kento(i).Hou = 0, "海→", "←陸") & "," & Format(Syousa(i, 4).K1, "0.000") & "," & _
                             Format(Syousa(i, 4).K2, "0.000") & "," & Format(Syousa(i, 4).BB, "0.000") & "," & Format(Math.Min(Xa, Xi), "0.000") & "," & _
                             Format(Math.Max(Xa, Xi), "0.000") & "," & Format(TeimenLv, "0.000") & "," & Format(Mx, "0.000") & "," & Format(My, "0.000") & "," & _
                             Format(Math.Sqrt((Xi - Mx) ^ 2 + (TeimenLv - My) ^ 2), "0.000"))
            Next
        End Using
        ' The status bar reports the full path written.
        ToolStripStatusLabel1.Text = SDWFile & " を作成しました"
    End Sub

End Class
