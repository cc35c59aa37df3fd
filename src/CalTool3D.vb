''' <summary>三次元幾何計算</summary>
Module CalTool3D
    ''' <summary>四面体の符号付き体積（a,b,cがdから見て左回りのとき正）</summary>
    Public Function cal_tetrahedron(ByVal a As OpenTK.Vector3d, ByVal b As OpenTK.Vector3d, ByVal c As OpenTK.Vector3d, ByVal d As OpenTK.Vector3d) As Double
        ' This is one sixth of the scalar triple product. Example: a=(1,0,0), b=(0,1,0),
        ' c=(0,0,1), d=origin gives 1/6.
        Return OpenTK.Vector3d.Dot(a - d, OpenTK.Vector3d.Cross(b - d, c - d)) / 6.0
    End Function

    ''' <summary>四面体の重心</summary>
    Public Function cal_tetrahedron_G(ByVal a As OpenTK.Vector3d, ByVal b As OpenTK.Vector3d, ByVal c As OpenTK.Vector3d, ByVal d As OpenTK.Vector3d) As OpenTK.Vector3d
        Return (a + b + c + d) / 4.0
    End Function

    ''' <summary>点pと3点a,b,cを通る平面との距離</summary>
    Public Function calcDistancePointAndPlane(ByVal p As OpenTK.Vector3d, ByVal a As OpenTK.Vector3d, ByVal b As OpenTK.Vector3d, ByVal c As OpenTK.Vector3d) As Double
        Dim n As OpenTK.Vector3d = OpenTK.Vector3d.Cross(b - a, c - a)
        ' n is not normalised, so the result is divided by its length; collinear a, b, c make that
        ' length 0.
        Return Math.Abs(OpenTK.Vector3d.Dot(p - a, n)) / n.Length
    End Function

    ''' <summary>三角形a,b,cの平面上の点pが三角形の内側（辺上を含む）にあるか</summary>
    Public Function detectPointIsEnclosedByPolygon(ByVal p As OpenTK.Vector3d, ByVal a As OpenTK.Vector3d, ByVal b As OpenTK.Vector3d, ByVal c As OpenTK.Vector3d) As Boolean
        Dim n As OpenTK.Vector3d = OpenTK.Vector3d.Cross(b - a, c - a)
        ' Each edge's cross product is checked against the same normal n, so either winding works,
        ' and >= counts points on an edge as inside.
        Return OpenTK.Vector3d.Dot(OpenTK.Vector3d.Cross(b - a, p - a), n) >= 0.0 AndAlso
               OpenTK.Vector3d.Dot(OpenTK.Vector3d.Cross(c - b, p - b), n) >= 0.0 AndAlso
               OpenTK.Vector3d.Dot(OpenTK.Vector3d.Cross(a - c, p - c), n) >= 0.0
    End Function

    ''' <summary>
    ''' 線分la-lbと三角形a,b,cの交差判定。交点をxp、線分上の位置(la=0,lb=1)をtに返す。
    ''' </summary>
    Public Function detectIsIntersectedLineSegmentAndPolygon(ByVal la As OpenTK.Vector3d, ByVal lb As OpenTK.Vector3d,
                                                             ByVal a As OpenTK.Vector3d, ByVal b As OpenTK.Vector3d, ByVal c As OpenTK.Vector3d,
                                                             ByRef xp As OpenTK.Vector3d, ByRef t As Double) As Boolean
        Dim n As OpenTK.Vector3d = OpenTK.Vector3d.Cross(b - a, c - a)
        Dim da As Double = OpenTK.Vector3d.Dot(la - a, n)
        Dim db As Double = OpenTK.Vector3d.Dot(lb - a, n)
        '平面の同じ側、または平面と平行
        If da * db > 0.0 OrElse da = db Then Return False
        ' Example: da = 2 and db = -6 give t = 0.25, one quarter of the way from la.
        t = da / (da - db)
        xp = la + (lb - la) * t
        ' xp lies in the triangle's plane, which the inside test requires.
        Return detectPointIsEnclosedByPolygon(xp, a, b, c)
    End Function
End Module
