''' <summary>ケーソン（箱形: 横幅Wt1×高さWt3の断面を奥行きWt2だけ押し出す）</summary>
Public Class CaissonM
    Inherits WgvBlockInfo

    Public Sub New()
        GmTp = 1
        clR = 192 : clG = 192 : clB = 192 : clA = 1
    End Sub

    Public Overrides Sub Make3DModel(ByVal Plt As AsPltParts, ByVal psFlag As Integer)
        ' The layer number is the current layer count + 1, and its block number is the current
        ' block count.
        Dim NL As Integer = Plt.Layer.Count + 1
        Plt.Layer.Add(New CLayer(NL, Me.Name, Plt.Block.Count, clR, clG, clB, clA))
        Dim sw As New CSweptN With {.nPnt = 4, .Location = PlaceP, .Length = Wt2, .hk = Houkou.xz_y,
                                    .LayerNo = NL, .cR = -1, .cG = -1, .cB = -1, .cA = -1.0}
        ' The rectangle runs (0,0), (Wt1,0), (Wt1,Wt3), (0,Wt3). With xz_y, section Y becomes
        ' world Z and the Wt2 extrusion runs along Y from PlaceP.
        sw.Pnt.Add(New OpenTK.Vector3d(0.0, 0.0, 0.0))
        sw.Pnt.Add(New OpenTK.Vector3d(Wt1, 0.0, 0.0))
        sw.Pnt.Add(New OpenTK.Vector3d(Wt1, Wt3, 0.0))
        sw.Pnt.Add(New OpenTK.Vector3d(0.0, Wt3, 0.0))
        Plt.Item.Add(sw)
    End Sub
End Class
