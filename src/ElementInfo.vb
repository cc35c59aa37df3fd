''' <summary>
''' 三次元部品の要素。MakeFaceで面(3点で1三角形)、頂点法線、輪郭線(2点で1本)を作る。
''' </summary>
Public Class ElementInfo
    Public LayerNo As Integer
    ''' <summary>
    ''' A value of -1 in cR selects the layer colour instead of cR, cG and cB.
    ''' </summary>
    Public cR As Integer = 192 '-1:レイヤ色を使う
    Public cG As Integer = 192
    Public cB As Integer = 192
    Public cA As Double = 1.0
    ''' <summary>
    ''' The same default grey as cR, cG and cB, scaled to 0..1.
    ''' </summary>
    Public cRf As Single = 192 / 255.0F
    Public cGf As Single = 192 / 255.0F
    Public cBf As Single = 192 / 255.0F
    ''' <summary>
    ''' Three entries per triangle. face_v holds one normal for each entry in face_p, so the two
    ''' lists keep the same length.
    ''' </summary>
    Public face_p As New List(Of OpenTK.Vector3d) '三角形の頂点
    Public face_v As New List(Of OpenTK.Vector3d) '頂点の法線
    Public face_l As New List(Of OpenTK.Vector3d) '輪郭線の始点・終点
    Public vol As Double '体積
    Public g As OpenTK.Vector3d '重心

    Public Overridable Sub MakeFace()
    End Sub

    ''' <summary>三角形を1枚加える（法線は3点とも面の法線）</summary>
    Protected Sub AddTri(ByVal p0 As OpenTK.Vector3d, ByVal p1 As OpenTK.Vector3d, ByVal p2 As OpenTK.Vector3d)
        ' Cross product of the two edges from p0, so a counter-clockwise order seen from outside
        ' gives an outward normal. A degenerate triangle keeps a zero normal.
        Dim n As OpenTK.Vector3d = OpenTK.Vector3d.Cross(p1 - p0, p2 - p0)
        If n.Length > 0 Then n.Normalize()
        face_p.Add(p0) : face_p.Add(p1) : face_p.Add(p2)
        face_v.Add(n) : face_v.Add(n) : face_v.Add(n)
    End Sub

    ''' <summary>符号付き体積が負なら（面が内向き）全三角形を裏返す</summary>
    Protected Sub FaceOutward()
        Dim v As Double = 0.0
        ' Sums cal_tetrahedron for each triangle, with the origin as the fourth point.
        For i As Integer = 0 To face_p.Count \ 3 - 1
            v += CalTool3D.cal_tetrahedron(face_p(i * 3), face_p(i * 3 + 1), face_p(i * 3 + 2), OpenTK.Vector3d.Zero)
        Next
        ' A total of zero or more leaves the faces as they are.
        If v >= 0.0 Then Return
        For i As Integer = 0 To face_p.Count \ 3 - 1
            ' Swapping the second and third vertex reverses the winding. face_l, vol and g are
            ' left untouched.
            Dim p As OpenTK.Vector3d = face_p(i * 3 + 1)
            face_p(i * 3 + 1) = face_p(i * 3 + 2)
            face_p(i * 3 + 2) = p
        Next
        For i As Integer = 0 To face_v.Count - 1
            face_v(i) = -face_v(i)
        Next
    End Sub
End Class
