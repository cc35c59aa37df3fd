''' <summary>ピック線が当たった面（Depthはピック線上の位置0～1、小さいほど手前）</summary>
Public Class CPickedItem
    Public ItemIdx As Integer
    Public PolygonIdx As Integer
    Public PntIdx As Integer
    ''' <summary>
    ''' Uses the same 0 to 1 scale as the t returned by detectIsIntersectedLineSegmentAndPolygon.
    ''' </summary>
    Public Depth As Double
    Public CrossPoint As OpenTK.Vector3d

    Public Sub New(ByVal newItemIdx As Integer, ByVal newPolygonIdx As Integer, ByVal newPntIdx As Integer,
                   ByVal newDepth As Double, ByVal newCrossPoint As OpenTK.Vector3d)
        ItemIdx = newItemIdx : PolygonIdx = newPolygonIdx : PntIdx = newPntIdx
        Depth = newDepth : CrossPoint = newCrossPoint
    End Sub
End Class
