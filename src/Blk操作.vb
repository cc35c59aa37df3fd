''' <summary>
''' Shared state for the wall-layout screen: point lists for the earth-pressure points and dimension
''' lines, the pixel range of PicMain, display switches, the input mode, the block being edited and
''' the overall block range. Helpers here read and write entries of the Blk array up to BLKMAX.
''' DrawBlkNo turns a block's label position into pixels using Xmin, Ymax and Zscl. SearchBNo and
''' MakeDXY choose a new block's number and its label position. EditMode_Clear resets the mode
''' fields, clears every selection through SelectedClear, unchecks three radio buttons on
''' frmTab壁体構成, repaints PicMain and calls frmMain.Disp_Message(0).
''' </summary>
Module Blk操作
    '土圧作用点(0:海側、1:陸側)、寸法線構成点(0:上部、1:下部、2:海側、3:陸側)
    Public Ds_p() As List(Of PointF) = {New List(Of PointF), New List(Of PointF)}
    Public mb_p() As List(Of PointF) = {New List(Of PointF), New List(Of PointF), New List(Of PointF), New List(Of PointF)}

    '壁体構成画面(PicMain)の画面座標ピクセル
    Public zx_min As Integer
    Public zx_max As Integer
    Public zy_min As Integer
    Public zy_max As Integer
    '表示中のタブに応じた描画スイッチ(検討点、寸法線、土圧作用点、前趾・後趾点)
    Public mb_DispKentoP As Boolean
    Public mb_DispSunpouP As Boolean
    Public mb_DispDoatuP As Boolean
    Public mb_DispZensiKousiP As Boolean
    '入力モード
    Public mb_MouseEditMode As Integer = -1
    Public Mouse_sw As Integer = -1
    Public Raber_DispSW As Boolean = False
    '編集ブロック(frmBlock任意形状へ渡す)  BlkPushNo 0:追加 1:編集
    Public SelBlkNo As Integer
    Public BlkPushNo As Integer
    '壁体ブロックの範囲
    Public BlkXmin As Double
    Public BlkXmax As Double
    Public BlkYmin As Double
    Public BlkYmax As Double

    Public Sub DsPAdd(ByVal Idx As Integer, ByVal X As Double, ByVal Y As Double)
        ' PointF holds Single values, so both coordinates are narrowed with CSng; the same applies
        ' in SnpPAdd.
        Ds_p(Idx).Add(New PointF(CSng(X), CSng(Y)))
    End Sub

    Public Sub SnpPAdd(ByVal Idx As Integer, ByVal X As Double, ByVal Y As Double)
        mb_p(Idx).Add(New PointF(CSng(X), CSng(Y)))
    End Sub

    ''' <summary>
    ''' ブロックNo(A～T)をブロックの表示位置(GX+BX, GY+BY)に描く. Mode 0:画面(選択中は赤) 1:白黒. Ofsは横方向のずらし(pix).
    ''' </summary>
    Public Sub DrawBlkNo(ByVal BNo As Integer, ByVal G As System.Drawing.Graphics, ByVal Xmin As Double, ByVal Ymax As Double, ByVal Zscl As Double, ByVal Mode As Integer, ByVal Ofs As Double)
        Dim f As New Font("ＭＳ ゴシック", 10, FontStyle.Bold)
        Dim col As Color = Color.White
        If Mode <> 0 Then
            col = Color.Black
        ElseIf Blk(BNo).Selected = 1 Then
            col = Color.Red
        End If
        Dim bs As New SolidBrush(col)
        ' The label is a letter counted from "A", so Bno 0 gives "A" and Bno 2 gives "C".
        Dim s As String = Chr(Asc("A") + Blk(BNo).Bno)
        Dim sz As SizeF = G.MeasureString(s, f)
        ' X is measured from Xmin, scaled, shifted by Ofs and centred on half the text width; Y is
        ' measured down from Ymax because screen Y grows downward.
        Dim xx As Single = CSng((Blk(BNo).GX + Blk(BNo).BX - Xmin) * Zscl + Ofs - sz.Width / 2)
        Dim yy As Single = CSng((Ymax - (Blk(BNo).GY + Blk(BNo).BY)) * Zscl - sz.Height / 2)
        G.DrawString(s, f, bs, xx, yy)
        bs.Dispose()
        f.Dispose()
    End Sub

    Public Sub SelectedClear()
        For i As Integer = 0 To BLKMAX - 1
            Blk(i).Selected = 0
        Next
    End Sub

    ''' <summary>
    ''' 使用中のブロックが使っていない最小のブロックNo(0=A ～ 19=T)
    ''' </summary>
    Public Function SearchBNo() As Integer
        ' Tries each number from 0 upward and returns the first that no block in use holds; if
        ' every number is taken, it returns 0.
        For n As Integer = 0 To BLKMAX - 1
            Dim used As Boolean = False
            For i As Integer = 0 To BLKMAX - 1
                If Blk(i).UseFlg <> 0 AndAlso Blk(i).Bno = n Then used = True : Exit For
            Next
            If Not used Then Return n
        Next
        Return 0
    End Function

    ''' <summary>
    ''' ブロックNo表示位置(BX,BY)を構成点の平均とする. BxySw=True(位置指定済み)は変えない.
    ''' </summary>
    Public Sub MakeDXY(ByVal BNo As Integer)
        Dim SX, SY As Double
        ' Without points the average would divide by zero, so the routine leaves. Or evaluates
        ' both sides.
        If Blk(BNo).NP <= 0 Or Blk(BNo).BxySw Then Exit Sub
        For i As Integer = 0 To Blk(BNo).NP - 1
            SX += Blk(BNo).P(i).X
            SY += Blk(BNo).P(i).Y
        Next
        ' Example: points (0,0), (4,0) and (4,2) give BX = 8/3 and BY = 2/3.
        Blk(BNo).BX = SX / Blk(BNo).NP
        Blk(BNo).BY = SY / Blk(BNo).NP
    End Sub

    ''' <summary>
    ''' 入力モード解除: 選択を消し、メッセージを戻して再描画する.
    ''' </summary>
    Public Sub EditMode_Clear()
        ' -1 in both mode fields means no input mode is active.
        mb_MouseEditMode = -1
        Mouse_sw = -1
        Raber_DispSW = False
        SelectedClear()
        With frmTab壁体構成
            .RadioButton6.Checked = False
            .RadioButton7.Checked = False
            .RadioButton8.Checked = False
            .PicMain.Cursor = Cursors.Default
            .PicMain.Refresh()
        End With
        frmMain.Disp_Message(0)
    End Sub
End Module
