''' <summary>
''' 断面形状Pnt(断面座標X,Y)を方向hkへ延長Lengthだけ押し出した立体。
''' xy_z:断面X→X,Y→Y,押出し→Z　xz_y:X→X,Y→Z,押出し→Y　yz_x:X→Y,Y→Z,押出し→X（Locationを加える）
''' </summary>
Public Class CSweptN
    Inherits ElementInfo
    Public nPnt As Integer '断面の点数
    Public Pnt As New List(Of OpenTK.Vector3d) '断面の構成点
    Public Location As OpenTK.Vector3d '配置基準点
    Public Length As Double '延長
    Public hk As Houkou = Houkou.xz_y '方向

    Public Overrides Sub MakeFace()
        ' The lists are emptied first, so calling MakeFace again rebuilds the faces instead of
        ' adding to them.
        face_p.Clear() : face_v.Clear() : face_l.Clear()
        ' The smaller of nPnt and Pnt.Count is used; fewer than 3 points leaves all face lists
        ' empty.
        Dim n As Integer = Math.Min(nPnt, Pnt.Count)
        If n < 3 Then Return
        Dim p0(n - 1), p1(n - 1) As OpenTK.Vector3d
        For i As Integer = 0 To n - 1
            p0(i) = ToWorld(Pnt(i).X, Pnt(i).Y, 0.0)
            p1(i) = ToWorld(Pnt(i).X, Pnt(i).Y, Length)
        Next
        '端面
        For Each t As Integer() In Triangulate(n)
            ' The start cap uses reversed vertex order, so the two caps wind in opposite
            ' directions before FaceOutward runs.
            AddTri(p0(t(0)), p0(t(2)), p0(t(1)))
            AddTri(p1(t(0)), p1(t(1)), p1(t(2)))
        Next
        '側面と輪郭線
        For i As Integer = 0 To n - 1
            ' j wraps to 0 so the last edge closes the outline; each side quad becomes two
            ' triangles.
            Dim j As Integer = (i + 1) Mod n
            AddTri(p0(i), p0(j), p1(j))
            AddTri(p0(i), p1(j), p1(i))
            ' Each step adds three line pairs: the start edge, the end edge and the connecting
            ' edge.
            face_l.Add(p0(i)) : face_l.Add(p0(j))
            face_l.Add(p1(i)) : face_l.Add(p1(j))
            face_l.Add(p0(i)) : face_l.Add(p1(i))
        Next
        FaceOutward()
    End Sub

    Private Function ToWorld(ByVal u As Double, ByVal v As Double, ByVal w As Double) As OpenTK.Vector3d
        Select Case hk
            Case Houkou.xy_z : Return Location + New OpenTK.Vector3d(u, v, w)
            ' Example: with xz_y, section point (2,3) at w = 5 becomes Location + (2,5,3).
            Case Houkou.yz_x : Return Location + New OpenTK.Vector3d(w, u, v)
            Case Else : Return Location + New OpenTK.Vector3d(u, w, v)
        End Select
    End Function

    Private Function Cross2(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer) As Double
        ' This is the z part of the 2D cross product, positive when c lies left of a→b.
        Return (Pnt(b).X - Pnt(a).X) * (Pnt(c).Y - Pnt(a).Y) - (Pnt(b).Y - Pnt(a).Y) * (Pnt(c).X - Pnt(a).X)
    End Function

    ''' <summary>断面多角形の耳切り三角形分割（凹形状可。三角形は多角形と同じ回り）</summary>
    Private Function Triangulate(ByVal n As Integer) As List(Of Integer())
        Dim res As New List(Of Integer())
        Dim idx As New List(Of Integer)(Enumerable.Range(0, n))
        Dim s As Double = 0.0
        For i As Integer = 0 To n - 1
            s += Pnt(i).X * Pnt((i + 1) Mod n).Y - Pnt((i + 1) Mod n).X * Pnt(i).Y
        Next
        ' s holds the sign of the shoelace sum, so the ear test works for either winding.
        s = If(s < 0.0, -1.0, 1.0)
        Do While idx.Count > 3
            Dim found As Boolean = False
            For k As Integer = 0 To idx.Count - 1
                Dim a As Integer = idx((k + idx.Count - 1) Mod idx.Count)
                Dim b As Integer = idx(k)
                Dim c As Integer = idx((k + 1) Mod idx.Count)
                ' Reflex and collinear corners are never cut.
                If Cross2(a, b, c) * s <= 0.0 Then Continue For
                Dim ear As Boolean = True
                For Each m As Integer In idx
                    ' A point on the candidate triangle's edge also blocks the ear, because of the
                    ' >= tests.
                    If m <> a AndAlso m <> b AndAlso m <> c AndAlso Cross2(a, b, m) * s >= 0.0 AndAlso
                       Cross2(b, c, m) * s >= 0.0 AndAlso Cross2(c, a, m) * s >= 0.0 Then
                        ear = False
                        Exit For
                    End If
                Next
                If ear Then
                    res.Add({a, b, c})
                    idx.RemoveAt(k)
                    found = True
                    Exit For
                End If
            Next
            ' If no ear is found, for example in a self-intersecting outline, the remaining points
            ' are fanned.
            If Not found Then Exit Do
        Loop
        ' With three points left, this adds one final triangle.
        For k As Integer = 1 To idx.Count - 2
            res.Add({idx(0), idx(k), idx(k + 1)})
        Next
        Return res
    End Function
End Class
