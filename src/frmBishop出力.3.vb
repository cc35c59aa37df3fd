' Stores two sets of fill-geometry and soil values in SDWOut_Para, with defaults and independent
' copies, and supports the form's text boxes and status bar. Make_SuberiData_ChkBpXYL merges
' coincident points in a shared point and line list. It rewires the lines that used a merged point
' and switches off lines left with zero length. Make_SuberiData_ArcMP builds helper points from
' two end points and hands them to CalTool to get one output point. The event handlers format
' numbers on leave, select all text on click and show an input hint on focus.
Partial Public Class frmBishop出力
    Inherits System.Windows.Forms.Form

    '-----------------外部出力データ構造体-------------------
    Structure SDWOut_Para
        Dim SuteTop As Double()	'	捨石天端高（標高）
        Dim SuteBtm As Double()	'	捨石下端高（標高）
        Dim NoriB As Double()		'	法肩幅
        Dim NoriKo As Double()	'	法勾配
        Dim NeBlkB As Double()	'	根固ブロック幅
        Dim NeBlkH As Double()		'	根固ブロック高さ
        ''' <summary>
        ''' A single value for both slots, not an array.
        ''' </summary>
        Dim NeGanma As Double

        Dim Fai As Double()				'	基礎地盤の内部摩擦角	
        Dim GanmaHo As Double()		'	飽和単位体積重量				
        Dim GanmaSi As Double()		'	湿潤単位体積重量				
        Dim GanmaSu As Double()		'	捨石の単位体積重量		
        Dim C0 As Double() '	捨石の粘着力		
        Dim K As Double()
        ''' <summary>
        ''' ReDim x(1) gives two elements per array. Slot 0 gets Fai 35 and C0 20, slot 1 gets Fai
        ''' 45 and C0 0, and both get NoriKo 2; NeGanma becomes 22.6.
        ''' </summary>
        Sub ini()
            ReDim SuteTop(1), SuteBtm(1), NoriB(1), NoriKo(1), NeBlkB(1), NeBlkH(1)
            Dim i As Integer
            For i = 0 To 1
                SuteTop(i) = 0
                SuteBtm(i) = 0
                NoriB(i) = 0
                NoriKo(i) = 2
                NeBlkB(i) = 0
                NeBlkH(i) = 0
            Next
            NeGanma = 22.6
            ReDim Fai(1), GanmaHo(1), GanmaSi(1), GanmaSu(1), C0(1), K(1)
            For i = 0 To 1
                If i = 0 Then Fai(i) = 35 Else Fai(i) = 45
                GanmaHo(i) = 20
                GanmaSi(i) = 18
                GanmaSu(i) = 10
                If i = 0 Then C0(i) = 20 Else C0(i) = 0
                K(i) = 0
            Next
        End Sub
        ''' <summary>
        ''' Each array is replaced by a Clone, so later edits to either structure do not reach the
        ''' other. The source arrays must already exist, because calling Clone on Nothing throws
        ''' NullReferenceException.
        ''' </summary>
        Sub Copy(ByVal c_jib As SDWOut_Para)
            SuteTop = c_jib.SuteTop.Clone
            SuteBtm = c_jib.SuteBtm.Clone
            NoriB = c_jib.NoriB.Clone
            NoriKo = c_jib.NoriKo.Clone
            NeBlkB = c_jib.NeBlkB.Clone
            NeBlkH = c_jib.NeBlkH.Clone
            NeGanma = c_jib.NeGanma

            Fai = c_jib.Fai.Clone
            GanmaHo = c_jib.GanmaHo.Clone
            GanmaSi = c_jib.GanmaSi.Clone
            GanmaSu = c_jib.GanmaSu.Clone
            C0 = c_jib.C0.Clone
            K = c_jib.K.Clone
        End Sub
    End Structure

    Private Sub Make_SuberiData_ChkBpXYL(ByRef XYNo() As Integer, ByRef Xx() As Double, ByRef Yy() As Double, ByRef nXY As Integer, ByRef LnSw() As Integer, ByRef Sp() As Integer, ByRef Ep() As Integer, ByRef nLn As Integer)

        Dim WkXYNo() As Integer
        Dim Wk_i% = 0, Wk_j% = 0, WkCL_No = 0

        ReDim WkXYNo(nXY)
        ' Each pair i<j is compared once, and two points count as equal only when both X and Y
        ' differ by less than 0.0001.
        For Wk_i = 0 To nXY - 2
            For Wk_j = Wk_i + 1 To nXY - 1
                If (Math.Abs((Xx(Wk_i - 0) - Xx(Wk_j - 0))) < 0.0001#) And (Math.Abs((Yy(Wk_i - 0) - Yy(Wk_j - 0))) < 0.0001#) Then
                    WkXYNo(Wk_j - 0) = XYNo(Wk_i - 0)
                    ' The later point j is marked -1 rather than removed, so Xx, Yy and nXY stay
                    ' unchanged and callers must skip entries marked -1.
                    XYNo(Wk_j - 0) = -1
                    ' Every line start or end that named j is pointed at i, so lines now use the
                    ' surviving point.
                    For WkCL_No = 0 To nLn - 1
                        If Sp(WkCL_No - 0) = Wk_j Then Sp(WkCL_No - 0) = Wk_i
                        If Ep(WkCL_No - 0) = Wk_j Then Ep(WkCL_No - 0) = Wk_i
                    Next
                End If
            Next
        Next
        ' Example: points 0 (1,2) and 3 (1,2.00005) merge, so a line from 0 to 3 becomes 0 to 0
        ' and its LnSw is set to -1.
        For WkCL_No = 0 To nLn - 1
            If Sp(WkCL_No - 0) = Ep(WkCL_No - 0) Then
                LnSw(WkCL_No - 0) = -1
            End If
        Next

    End Sub

    ''' <summary>
    ''' Example: (0,0) and (4,2) give Wk2 (2,2), Wk (1,1) and Wk3 (3,2). The result Mx, My comes
    ''' only from the CalTool calls below.
    ''' </summary>
    Private Sub Make_SuberiData_ArcMP(ByVal WkX1 As Double, ByVal WkY1 As Double, ByVal WkX3 As Double, ByVal WkY3 As Double, ByRef Mx As Double, ByRef My As Double)

        Dim Wk2x As Double = (WkX1 + WkX3) / 2
        ' Wk2 takes the Y of the second end point, so Wk3y always equals WkY3.
        Dim Wk2y As Double = WkY3

        Dim Wkx As Double = (WkX1 + Wk2x) / 2
        Dim Wky As Double = (WkY1 + Wk2y) / 2
        Dim Wk3x As Double = (Wk2x + WkX3) / 2
        Dim Wk3y As Double = (Wk2y + WkY3) / 2
        Dim WkMx1 As Double
        Dim WkMy1 As Double
        ' Each funCal_vrt call gets one segment's two points and the constant 3; funCal_ktn then
        ' combines both segment midpoints with the two returned points.
        Call CalTool.funCal_vrt(WkX1, WkY1, Wkx, Wky, 3, WkMx1, WkMy1)
        Dim WkMx2 As Double
        Dim WkMy2 As Double
        Call CalTool.funCal_vrt(Wk2x, Wk2y, Wk3x, Wk3y, 3, WkMx2, WkMy2)
        Call CalTool.funCal_ktn(Wkx, Wky, WkMx1, WkMy1, Wk3x, Wk3y, WkMx2, WkMy2, Mx, My)

    End Sub

    Private Sub TextBox0000_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtC00.Leave, TxtK0.Leave, TxtFai0.Leave,
        TxtGanmaHo0.Leave, TxtGanmaSi0.Leave, TxtGanmaSu0.Leave, TxtSuteTop0.Leave,
        TxtSuteBtm0.Leave, TxtNoriB0.Leave, TxtNoriKo0.Leave, TxtNeBlkB0.Leave, TxtNeBlkH0.Leave, TxtNeGanma.Leave, TxtNeBlkH1.Leave,
        TxtNeBlkB1.Leave, TxtNoriB1.Leave, TxtSuteBtm1.Leave, TxtSuteTop1.Leave, TxtNoriKo1.Leave,
        TxtFai1.Leave, TxtGanmaHo1.Leave, TxtGanmaSi1.Leave, TxtGanmaSu1.Leave, TxtC01.Leave, TxtK1.Leave
        ' Val reads only the leading number, so "12abc" becomes "12.000" and text with no leading
        ' number becomes "0.000".
        sender.Text = Format(Val(sender.Text), "0.000")
    End Sub

    Private Sub TxtC00_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TxtC00.MouseDown, TxtFai0.MouseDown, TxtGanmaHo0.MouseDown, TxtGanmaSi0.MouseDown, TxtGanmaSu0.MouseDown, TxtK0.MouseDown, TxtNeBlkB0.MouseDown, TxtNeBlkH0.MouseDown, TxtNeGanma.MouseDown, TxtNoriB0.MouseDown, TxtNoriKo0.MouseDown, TxtSuteBtm0.MouseDown, TxtSuteTop0.MouseDown,
        TxtNeBlkH1.MouseDown, TxtNeBlkB1.MouseDown, TxtNoriB1.MouseDown, TxtSuteBtm1.MouseDown, TxtSuteTop1.MouseDown, TxtNoriKo1.MouseDown,
        TxtFai1.MouseDown, TxtGanmaHo1.MouseDown, TxtGanmaSi1.MouseDown, TxtGanmaSu1.MouseDown, TxtC01.MouseDown, TxtK1.MouseDown
        ' One click selects the whole value, so typing replaces it.
        sender.SelectAll()
    End Sub

    Private Sub TxtSuteTop0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSuteTop0.GotFocus, TxtSuteTop1.GotFocus
        ToolStripStatusLabel1.Text = "捨石天端高を標高で入力してください※被覆石を考慮する場合、「捨石天端＋被覆石厚さ」の標高を入力してください"
    End Sub

    Private Sub TxtSuteBtm0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSuteBtm0.GotFocus, TxtSuteBtm1.GotFocus
        ToolStripStatusLabel1.Text = "捨石下端高を標高で入力してください"
    End Sub

    Private Sub TxtNoriB0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNoriB0.GotFocus, TxtNoriB1.GotFocus
        ToolStripStatusLabel1.Text = "法肩幅を入力します。根固ブロックを考慮する場合、根固ブロック幅を含めない幅を入力してください"
    End Sub

    Private Sub TxtNoriKo0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNoriKo0.GotFocus, TxtNoriKo1.GotFocus
        ToolStripStatusLabel1.Text = "捨石法勾配を入力してください"
    End Sub

    Private Sub TxtNeBlkB0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNeBlkB0.GotFocus, TxtNeBlkB1.GotFocus
        ToolStripStatusLabel1.Text = "値固ブロックがある場合、幅を入力してください"
    End Sub

    Private Sub TxtNeBlkH0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNeBlkH0.GotFocus, TxtNeBlkH1.GotFocus
        ToolStripStatusLabel1.Text = "値固ブロックがある場合、高さを入力してください"
    End Sub

    Private Sub TxtNeGanma_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNeGanma.GotFocus
        ToolStripStatusLabel1.Text = "値固ブロックがある場合、単重(水上)を入力してください"
    End Sub

    ''' <summary>
    ''' These soil fields have no hint, so any earlier hint is cleared.
    ''' </summary>
    Private Sub TxtFai0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFai0.GotFocus, TxtK1.GotFocus,
        TxtGanmaHo0.GotFocus, TxtGanmaSi0.GotFocus, TxtGanmaSu0.GotFocus, TxtC00.GotFocus, TxtK0.GotFocus,
        TxtFai1.GotFocus, TxtC01.GotFocus, TxtGanmaHo1.GotFocus, TxtGanmaSi1.GotFocus, TxtGanmaSu1.GotFocus
        ToolStripStatusLabel1.Text = ""
    End Sub
End Class
