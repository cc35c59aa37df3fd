''' <summary>
''' ブロック外形図のうち任意ブロックに使う構造
''' </summary>
Public Class ArbBlockM : Inherits WgvBlockInfo
    Public L As Double = 1.0 ''延長
    Public Hk As Integer  ''方向
    Public Pnt As New List(Of OpenTK.Vector3d) ''断面形状座標

    Public Sub New()
        PlaceP = New OpenTK.Vector3d(0.0, 0.0, 0.0)
        clR = 192
        clG = 192
        clB = 192
        clA = 1
    End Sub

    ''' <summary>設定した情報から三次元図形を作図する</summary>
    ''' <param name="Plt">作成する空間の制御構造体</param>
    Public Overrides Sub Make3DModel(Plt As AsPltParts, psFlag As Integer)

        ''--レイヤ作成
        Dim NL As Integer = Plt.Layer.Count + 1
        Dim NB As Integer = Plt.Block.Count
        ' The new layer takes this block's name and colour; NB is the block count before anything
        ' is added, and NL, one past the layer count, is stored again in sw.LayerNo to tie the
        ' item to this layer.
        Plt.Layer.Add(New CLayer(NL, Me.Name, NB, clR, clG, clB, clA))  '--レイヤ制御情報追加

        ''--格子点の設定
        Dim sw As New CSweptN
        sw.nPnt = Pnt.Count
        sw.Pnt.Clear()
        ' Keeps Pnt(0) first and appends the rest in reverse, so P0,P1,P2,P3 becomes P0,P3,P2,P1;
        ' Z is forced to 0, and an empty Pnt fails here at Pnt(0).
        sw.Pnt.Add(New OpenTK.Vector3d(Pnt(0).X, Pnt(0).Y, 0.0))
        For i = Pnt.Count - 1 To 1 Step -1
            sw.Pnt.Add(New OpenTK.Vector3d(Pnt(i).X, Pnt(i).Y, 0.0))
        Next
        sw.Location.X = PlaceP.X
        sw.Location.Y = PlaceP.Y
        sw.Location.Z = PlaceP.Z
        sw.Length = L
        sw.hk = CType(Hk, Houkou)
        sw.LayerNo = NL
        sw.cR = -1 : sw.cG = -1 : sw.cB = -1 : sw.cA = -1.0

        Plt.Item.Add(sw)

    End Sub

End Class
