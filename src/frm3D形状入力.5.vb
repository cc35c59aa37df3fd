' Draws a chamfered navigation cube into GlControl2 with immediate-mode OpenGL: six octagonal
' faces, twelve edge bevels and eight hexagonal corners, each tagged with its own integer part id.
' One template is built for each kind of part from three lengths, then rotated about Z in quarter
' turns. The same routine serves two passes chosen by selectsw. With 1 it loads each part id as a
' GL name for selection picking and skips the outlines. With 0 it shades the part whose id equals
' ViewCube_SelectedPartId in hot pink and traces blue outlines. Face images come from the shared
' Textures array, slots 0 to 5.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Drawing.Drawing2D
Imports OpenTK
Imports OpenTK.Graphics.OpenGL

Partial Public Class frm3D形状入力
    Inherits System.Windows.Forms.Form

#Region "表示前処理"
    ''' <summary>
    ''' selectsw is 1 for the picking pass and 0 for the display pass. Any other value draws like
    ''' the display pass, outlines included, but never loads names or highlights a part.
    ''' </summary>
    Private Sub ViewCube_DrawTexTypeC(ByVal selectsw As Integer)

        ' GL calls go to whatever context is current, so GlControl2's context must be made current
        ' before any drawing or picking.
        GlControl2.MakeCurrent()

        ' Ambient is set once to white for both faces. Only the diffuse colour changes per part
        ' below.
        GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Ambient, Color.White)

        ' These are the components of unit normals for the 45-degree edge bevels (two axes) and
        ' the corner facets (three axes).
        Dim root2 = 1 / Sqrt(2)
        Dim root3 = 1 / Sqrt(3)

        ' A single slot is pushed so each part can overwrite the top entry with GL.LoadName
        ' instead of pushing and popping. OpenGL ignores name-stack commands outside selection
        ' mode.
        GL.PushName(1)
        Dim pn As Integer = 1
        Dim selectcolor = Color.HotPink

        ' len3 = 3 is the distance from the centre to each face plane. len2 = 2.25 is where a face
        ' meets its bevels. len1 = 1.5 is the half-width of the face's flat band. The texture
        ' coordinates below are derived from len1/len2, so changing either moves the image.
        Dim len1 As Double = 1.5
        Dim len2 As Double = len1 + 0.75
        Dim len3 As Double = len2 + 0.75

        ' Side faces: one octagon lying in the plane X = len3 is rotated by i*90 degrees about Z,
        ' so i = 0..3 give the +X, +Y, -X and -Y faces.
        For i As Integer = 0 To 3

            Dim p(11) As OpenTK.Vector3d
            Dim q(11) As OpenTK.Vector3d
            Dim ang As Double = i * 90.0 * PI / 180.0
            Dim csang = Cos(ang)
            Dim snang = Sin(ang)

            ' p(0)..p(7) walk round the octagon outline in the Y-Z plane, starting at (Y, Z) =
            ' (-len2, -len1).
            p(0).X = len3 : p(0).Y = -len2 : p(0).Z = -len1
            p(1).X = len3 : p(1).Y = -len1 : p(1).Z = -len2
            p(2).X = len3 : p(2).Y = len1 : p(2).Z = -len2
            p(3).X = len3 : p(3).Y = len2 : p(3).Z = -len1
            p(4).X = len3 : p(4).Y = len2 : p(4).Z = len1
            p(5).X = len3 : p(5).Y = len1 : p(5).Z = len2
            p(6).X = len3 : p(6).Y = -len1 : p(6).Z = len2
            p(7).X = len3 : p(7).Y = -len2 : p(7).Z = len1
            p(8).X = len3 : p(8).Y = -len1 : p(8).Z = -len1
            p(9).X = len3 : p(9).Y = len1 : p(9).Z = -len1
            p(10).X = len3 : p(10).Y = len1 : p(10).Z = len1
            p(11).X = len3 : p(11).Y = -len1 : p(11).Z = len1

            ' This is a rotation about Z: x' = x cos - y sin and y' = x sin + y cos, with Z
            ' unchanged. For i = 1 (cos ≈ 0, sin = 1), p(0) = (3, -2.25, -1.5) becomes (2.25, 3,
            ' -1.5), on the +Y face.
            For ii As Integer = 0 To 11
                q(ii).X = p(ii).X * csang + p(ii).Y * -snang
                q(ii).Y = p(ii).X * snang + p(ii).Y * csang
                q(ii).Z = p(ii).Z
            Next

            ' Side ids are the odd numbers 1, 3, 5, 7 for +X, +Y, -X and -Y.
            pn = 1 + i * 2
            If selectsw = 1 Then GL.LoadName(pn)
            ' The highlight applies only when selectsw is 0. Side faces otherwise use dark grey,
            ' while the top, bottom, edges and corners use white.
            If selectsw = 0 And pn = ViewCube_SelectedPartId Then
                GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
            Else
                GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.DarkGray)
            End If


            ' Texture slot per side: +X uses Textures(3), +Y uses 2, -X uses 0 and -Y uses 1. The
            ' normal is set before Begin and stays current for all three quads of the face.
            If i = 0 Then
                GL.BindTexture(TextureTarget.Texture2D, Textures(3))
                GL.Normal3(Vector3.UnitX)
            ElseIf i = 1 Then
                GL.BindTexture(TextureTarget.Texture2D, Textures(2))
                GL.Normal3(Vector3.UnitY)
            ElseIf i = 2 Then
                GL.BindTexture(TextureTarget.Texture2D, Textures(0))
                GL.Normal3(-Vector3.UnitX)
            Else
                GL.BindTexture(TextureTarget.Texture2D, Textures(1))
                GL.Normal3(-Vector3.UnitY)
            End If

            ' The octagon is split into three quads. The first is the trapezoid on the -Z side
            ' (q0..q3). Next comes the central rectangle q0, q3, q4, q7 that carries the image.
            ' Last is the trapezoid on the +Z side (q4..q7).
            GL.Begin(BeginMode.Quads)
            GL.Vertex3(q(0))
            GL.Vertex3(q(1))
            GL.Vertex3(q(2))
            GL.Vertex3(q(3))

            ' Only the central rectangle sets texture coordinates. U goes from 0 to 1 across the
            ' full face width, Y from -len2 to len2. V = 1 - (1.5/2.25)/4 = 5/6 at Z = -len1 and
            ' 1/6 at Z = +len1. The image is therefore scaled as if it spanned the whole 4.5-unit
            ' face height, and only its middle two thirds show.
            GL.TexCoord2(0 / 1, 1 - (len1 / len2 / 4))
            GL.Vertex3(q(0))
            GL.TexCoord2(1 / 1, 1 - (len1 / len2 / 4))
            GL.Vertex3(q(3))
            GL.TexCoord2(1 / 1, 0 + (len1 / len2 / 4))
            GL.Vertex3(q(4))
            GL.TexCoord2(0 / 1, 0 + (len1 / len2 / 4))
            GL.Vertex3(q(7))

            GL.Vertex3(q(4))
            GL.Vertex3(q(5))
            GL.Vertex3(q(6))
            GL.Vertex3(q(7))
            GL.End()
        Next

        ' Top face (+Z), id 21, textured with Textures(4). It uses the same three-quad octagon as
        ' the sides, written out directly at Z = len3.
        pn = 21
        If selectsw = 1 Then GL.LoadName(pn)
        If selectsw = 0 And pn = ViewCube_SelectedPartId Then
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
        Else
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
        End If
        GL.BindTexture(TextureTarget.Texture2D, Textures(4))
        GL.Begin(BeginMode.Quads)
        GL.Normal3(Vector3.UnitZ)
        ' This is the trapezoid on the -X side of the top face.
        GL.Vertex3(-len1, len2, len3)
        GL.Vertex3(-len2, len1, len3)
        GL.Vertex3(-len2, -len1, len3)
        GL.Vertex3(-len1, -len2, len3)

        ' Here U runs along -Y, 0 at Y = len2 and 1 at Y = -len2. V falls from 5/6 at X = -len1 to
        ' 1/6 at X = len1.
        GL.TexCoord2(0 / 1, 1 - (len1 / len2 / 4))
        GL.Vertex3(-len1, len2, len3)
        GL.TexCoord2(1 / 1, 1 - (len1 / len2 / 4))
        GL.Vertex3(-len1, -len2, len3)
        GL.TexCoord2(1 / 1, 0 + (len1 / len2 / 4))
        GL.Vertex3(len1, -len2, len3)
        GL.TexCoord2(0 / 1, 0 + (len1 / len2 / 4))
        GL.Vertex3(len1, len2, len3)

        ' This is the trapezoid on the +X side of the top face.
        GL.Vertex3(len1, -len2, len3)
        GL.Vertex3(len2, -len1, len3)
        GL.Vertex3(len2, len1, len3)
        GL.Vertex3(len1, len2, len3)
        GL.End()

        ' Bottom face (-Z), id 49, textured with Textures(5). Its first trapezoid is on the +X
        ' side and its last on the -X side.
        pn = 49
        If selectsw = 1 Then GL.LoadName(pn)
        If selectsw = 0 And pn = ViewCube_SelectedPartId Then
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
        Else
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
        End If
        GL.BindTexture(TextureTarget.Texture2D, Textures(5))
        GL.Begin(BeginMode.Quads)
        GL.Normal3(-Vector3.UnitZ)
        GL.Vertex3(len1, len2, -len3)
        GL.Vertex3(len2, len1, -len3)
        GL.Vertex3(len2, -len1, -len3)
        GL.Vertex3(len1, -len2, -len3)

        ' Unlike the top, U runs along +Y here, 0 at Y = -len2 and 1 at Y = len2. V again falls
        ' from 5/6 at X = -len1 to 1/6 at X = len1.
        GL.TexCoord2(0 / 1, 1 - (len1 / len2 / 4))
        GL.Vertex3(-len1, -len2, -len3)
        GL.TexCoord2(1 / 1, 1 - (len1 / len2 / 4))
        GL.Vertex3(-len1, len2, -len3)
        GL.TexCoord2(1 / 1, 0 + (len1 / len2 / 4))
        GL.Vertex3(len1, len2, -len3)
        GL.TexCoord2(0 / 1, 0 + (len1 / len2 / 4))
        GL.Vertex3(len1, -len2, -len3)

        GL.Vertex3(-len1, -len2, -len3)
        GL.Vertex3(-len2, -len1, -len3)
        GL.Vertex3(-len2, len1, -len3)
        GL.Vertex3(-len1, len2, -len3)
        GL.End()
        ' Binding texture 0 leaves the edges and corners untextured rather than sampling
        ' Textures(5).
        GL.BindTexture(TextureTarget.Texture2D, 0)

        ' Four vertical edge bevels join adjacent sides and span Z from -len1 to len1. Their ids
        ' are 6 at (-X,-Y), 4 at (-X,+Y), 8 at (+X,-Y) and 2 at (+X,+Y). Each normal points along
        ' the diagonal between its two faces.
        pn = 6
        If selectsw = 1 Then GL.LoadName(pn)
        If selectsw = 0 And pn = ViewCube_SelectedPartId Then
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
        Else
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
        End If
        GL.Begin(BeginMode.Quads)
        GL.Normal3(New Vector3(-root2, -root2, 0))
        GL.Vertex3(-len3, -len2, -len1)
        GL.Vertex3(-len2, -len3, -len1)
        GL.Vertex3(-len2, -len3, len1)
        GL.Vertex3(-len3, -len2, len1)
        GL.End()

        pn = 4
        If selectsw = 1 Then GL.LoadName(pn)
        If selectsw = 0 And pn = ViewCube_SelectedPartId Then
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
        Else
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
        End If
        GL.Begin(BeginMode.Quads)
        GL.Normal3(New Vector3d(-root2, root2, 0))
        GL.Vertex3(-len2, len3, -len1)
        GL.Vertex3(-len3, len2, -len1)
        GL.Vertex3(-len3, len2, len1)
        GL.Vertex3(-len2, len3, len1)
        GL.End()

        pn = 8
        If selectsw = 1 Then GL.LoadName(pn)
        If selectsw = 0 And pn = ViewCube_SelectedPartId Then
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
        Else
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
        End If
        GL.Begin(BeginMode.Quads)
        GL.Normal3(New Vector3d(root2, -root2, 0))
        GL.Vertex3(len2, -len3, -len1)
        GL.Vertex3(len3, -len2, -len1)
        GL.Vertex3(len3, -len2, len1)
        GL.Vertex3(len2, -len3, len1)
        GL.End()

        pn = 2
        If selectsw = 1 Then GL.LoadName(pn)
        If selectsw = 0 And pn = ViewCube_SelectedPartId Then
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
        Else
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
        End If
        GL.Begin(BeginMode.Quads)
        GL.Normal3(New Vector3d(root2, root2, 0))
        GL.Vertex3(len3, len2, -len1)
        GL.Vertex3(len2, len3, -len1)
        GL.Vertex3(len2, len3, len1)
        GL.Vertex3(len3, len2, len1)
        GL.End()

        ' Top edge bevels join the top face to a side across that side's band from -len1 to len1.
        ' Their ids are 13 toward -X, 15 toward -Y, 11 toward +Y and 9 toward +X.
        pn = 13
        If selectsw = 1 Then GL.LoadName(pn)
        If selectsw = 0 And pn = ViewCube_SelectedPartId Then
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
        Else
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
        End If
        GL.Begin(BeginMode.Quads)
        GL.Normal3(New Vector3d(-root2, 0, root2))
        GL.Vertex3(-len3, len1, len2)
        GL.Vertex3(-len3, -len1, len2)
        GL.Vertex3(-len2, -len1, len3)
        GL.Vertex3(-len2, len1, len3)
        GL.End()

        pn = 15
        If selectsw = 1 Then GL.LoadName(pn)
        If selectsw = 0 And pn = ViewCube_SelectedPartId Then
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
        Else
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
        End If
        GL.Begin(BeginMode.Quads)
        GL.Normal3(New Vector3d(0, -root2, root2))
        GL.Vertex3(-len1, -len3, len2)
        GL.Vertex3(len1, -len3, len2)
        GL.Vertex3(len1, -len2, len3)
        GL.Vertex3(-len1, -len2, len3)
        GL.End()

        pn = 11
        If selectsw = 1 Then GL.LoadName(pn)
        If selectsw = 0 And pn = ViewCube_SelectedPartId Then
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
        Else
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
        End If
        GL.Begin(BeginMode.Quads)
        GL.Normal3(New Vector3d(0, root2, root2))
        GL.Vertex3(len1, len3, len2)
        GL.Vertex3(-len1, len3, len2)
        GL.Vertex3(-len1, len2, len3)
        GL.Vertex3(len1, len2, len3)
        GL.End()

        pn = 9
        If selectsw = 1 Then GL.LoadName(pn)
        If selectsw = 0 And pn = ViewCube_SelectedPartId Then
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
        Else
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
        End If
        GL.Begin(BeginMode.Quads)
        GL.Normal3(New Vector3d(root2, 0, root2))
        GL.Vertex3(len3, -len1, len2)
        GL.Vertex3(len3, len1, len2)
        GL.Vertex3(len2, len1, len3)
        GL.Vertex3(len2, -len1, len3)
        GL.End()

        ' Bottom edge bevels mirror the top ones below Z = 0. Their ids are 61 toward -X, 63
        ' toward -Y, 59 toward +Y and 57 toward +X.
        pn = 61
        If selectsw = 1 Then GL.LoadName(pn)
        If selectsw = 0 And pn = ViewCube_SelectedPartId Then
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
        Else
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
        End If
        GL.Begin(BeginMode.Quads)
        GL.Normal3(New Vector3d(-root2, 0, -root2))
        GL.Vertex3(-len2, len1, -len3)
        GL.Vertex3(-len2, -len1, -len3)
        GL.Vertex3(-len3, -len1, -len2)
        GL.Vertex3(-len3, len1, -len2)
        GL.End()

        pn = 63
        If selectsw = 1 Then GL.LoadName(pn)
        If selectsw = 0 And pn = ViewCube_SelectedPartId Then
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
        Else
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
        End If
        GL.Begin(BeginMode.Quads)
        GL.Normal3(New Vector3d(0, -root2, -root2))
        GL.Vertex3(-len1, -len2, -len3)
        GL.Vertex3(len1, -len2, -len3)
        GL.Vertex3(len1, -len3, -len2)
        GL.Vertex3(-len1, -len3, -len2)
        GL.End()

        pn = 59
        If selectsw = 1 Then GL.LoadName(pn)
        If selectsw = 0 And pn = ViewCube_SelectedPartId Then
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
        Else
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
        End If
        GL.Begin(BeginMode.Quads)
        GL.Normal3(New Vector3d(0, root2, -root2))
        GL.Vertex3(len1, len2, -len3)
        GL.Vertex3(-len1, len2, -len3)
        GL.Vertex3(-len1, len3, -len2)
        GL.Vertex3(len1, len3, -len2)
        GL.End()

        pn = 57
        If selectsw = 1 Then GL.LoadName(pn)
        If selectsw = 0 And pn = ViewCube_SelectedPartId Then
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
        Else
            GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
        End If
        GL.Begin(BeginMode.Quads)
        GL.Normal3(New Vector3d(root2, 0, -root2))
        GL.Vertex3(len2, -len1, -len3)
        GL.Vertex3(len2, len1, -len3)
        GL.Vertex3(len3, len1, -len2)
        GL.Vertex3(len3, -len1, -len2)
        GL.End()

        ' Top corners: one hexagon at the (-X,-Y,+Z) corner is turned in quarter turns about Z.
        ' This gives ids 14, 16, 10 and 12 for the (-,-), (+,-), (+,+) and (-,+) corners. The
        ' normal is issued before Begin, so it stays current for both quads.
        For i As Integer = 0 To 3
            Dim p(5) As OpenTK.Vector3d
            Dim q(5) As OpenTK.Vector3d
            Dim px, snang, csang, ang As Double
            If i = 0 Then
                pn = 14
                GL.Normal3(New Vector3d(-root3, -root3, root3))
                px = 0.0
            ElseIf i = 1 Then
                pn = 16
                GL.Normal3(New Vector3d(root3, -root3, root3))
                px = PI / 2
            ElseIf i = 2 Then
                pn = 10
                GL.Normal3(New Vector3d(root3, root3, root3))
                px = PI
            Else
                pn = 12
                GL.Normal3(New Vector3d(-root3, root3, root3))
                px = PI * 1.5
            End If

            ' For i = 1 the rotation maps p(0) = (-3, -2.25, 1.5) to (2.25, -3, 1.5), which
            ' matches the (+,-,+) normal chosen above.
            ang = px
            csang = Cos(ang)
            snang = Sin(ang)

            ' Going round the hexagon, each vertex is a permutation of len3, len2 and len1
            ' carrying the corner's signs.
            p(0).X = -len3 : p(0).Y = -len2 : p(0).Z = len1
            p(1).X = -len2 : p(1).Y = -len3 : p(1).Z = len1
            p(2).X = -len1 : p(2).Y = -len3 : p(2).Z = len2
            p(3).X = -len1 : p(3).Y = -len2 : p(3).Z = len3
            p(4).X = -len2 : p(4).Y = -len1 : p(4).Z = len3
            p(5).X = -len3 : p(5).Y = -len1 : p(5).Z = len2

            For ii As Integer = 0 To 5
                q(ii).X = p(ii).X * csang + p(ii).Y * -snang
                q(ii).Y = p(ii).X * snang + p(ii).Y * csang
                q(ii).Z = p(ii).Z
            Next

            If selectsw = 1 Then GL.LoadName(pn)
            If selectsw = 0 And pn = ViewCube_SelectedPartId Then
                GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
            Else
                GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
            End If
            ' The hexagon is split along the diagonal q2-q5 into two quads.
            GL.Begin(BeginMode.Quads)
            GL.Vertex3(q(0))
            GL.Vertex3(q(1))
            GL.Vertex3(q(2))
            GL.Vertex3(q(5))

            GL.Vertex3(q(2))
            GL.Vertex3(q(3))
            GL.Vertex3(q(4))
            GL.Vertex3(q(5))
            GL.End()
        Next

        ' Bottom corners are built the same way from the (-X,-Y,-Z) hexagon. Their ids are 62, 64,
        ' 58 and 60 for the (-,-), (+,-), (+,+) and (-,+) corners.
        For i As Integer = 0 To 3
            Dim p(5) As OpenTK.Vector3d
            Dim q(5) As OpenTK.Vector3d
            Dim px, snang, csang, ang As Double
            If i = 0 Then
                pn = 62
                GL.Normal3(New Vector3d(-root3, -root3, -root3))
                px = 0.0
            ElseIf i = 1 Then
                pn = 64
                GL.Normal3(New Vector3d(root3, -root3, -root3))
                px = PI / 2
            ElseIf i = 2 Then
                pn = 58
                GL.Normal3(New Vector3d(root3, root3, -root3))
                px = PI
            Else
                pn = 60
                GL.Normal3(New Vector3d(-root3, root3, -root3))
                px = PI * 1.5
            End If

            ang = px
            csang = Cos(ang)
            snang = Sin(ang)

            ' These are the top hexagon's points mirrored through Z = 0, listed in the reverse
            ' direction round the hexagon.
            p(0).X = -len2 : p(0).Y = -len3 : p(0).Z = -len1
            p(1).X = -len3 : p(1).Y = -len2 : p(1).Z = -len1
            p(2).X = -len3 : p(2).Y = -len1 : p(2).Z = -len2
            p(3).X = -len2 : p(3).Y = -len1 : p(3).Z = -len3
            p(4).X = -len1 : p(4).Y = -len2 : p(4).Z = -len3
            p(5).X = -len1 : p(5).Y = -len3 : p(5).Z = -len2

            For ii As Integer = 0 To 5
                q(ii).X = p(ii).X * csang + p(ii).Y * -snang
                q(ii).Y = p(ii).X * snang + p(ii).Y * csang
                q(ii).Z = p(ii).Z
            Next

            If selectsw = 1 Then GL.LoadName(pn)
            If selectsw = 0 And pn = ViewCube_SelectedPartId Then
                GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, selectcolor)
            Else
                GL.Material(MaterialFace.FrontAndBack, MaterialParameter.Diffuse, Color.White)
            End If
            GL.Begin(BeginMode.Quads)
            GL.Vertex3(q(0))
            GL.Vertex3(q(1))
            GL.Vertex3(q(2))
            GL.Vertex3(q(5))

            GL.Vertex3(q(2))
            GL.Vertex3(q(3))
            GL.Vertex3(q(4))
            GL.Vertex3(q(5))
            GL.End()
        Next

        ' For the outlines, each corner's top and bottom hexagon is kept in q0 and q1, indexed by
        ' rotation step. The connecting lines need the previous corner's vertices, and at i = 3
        ' corner 0's, as well.
        Dim p0(3, 5) As OpenTK.Vector3d
        Dim q0(3, 5) As OpenTK.Vector3d
        Dim p1(3, 5) As OpenTK.Vector3d
        Dim q1(3, 5) As OpenTK.Vector3d

        For i As Integer = 0 To 3
            Dim px, snang, csang, ang As Double

            If i = 0 Then
                px = 0.0
            ElseIf i = 1 Then
                px = PI / 2
            ElseIf i = 2 Then
                px = PI
            Else
                px = PI * 1.5
            End If

            ang = px
            csang = Cos(ang)
            snang = Sin(ang)

            ' This is the same top-corner template as above, stored per corner instead of being
            ' discarded.
            p0(i, 0).X = -len3 : p0(i, 0).Y = -len2 : p0(i, 0).Z = len1
            p0(i, 1).X = -len2 : p0(i, 1).Y = -len3 : p0(i, 1).Z = len1
            p0(i, 2).X = -len1 : p0(i, 2).Y = -len3 : p0(i, 2).Z = len2
            p0(i, 3).X = -len1 : p0(i, 3).Y = -len2 : p0(i, 3).Z = len3
            p0(i, 4).X = -len2 : p0(i, 4).Y = -len1 : p0(i, 4).Z = len3
            p0(i, 5).X = -len3 : p0(i, 5).Y = -len1 : p0(i, 5).Z = len2
            For ii As Integer = 0 To 5
                q0(i, ii).X = p0(i, ii).X * csang + p0(i, ii).Y * -snang
                q0(i, ii).Y = p0(i, ii).X * snang + p0(i, ii).Y * csang
                q0(i, ii).Z = p0(i, ii).Z
            Next

            p1(i, 0).X = -len2 : p1(i, 0).Y = -len3 : p1(i, 0).Z = -len1
            p1(i, 1).X = -len3 : p1(i, 1).Y = -len2 : p1(i, 1).Z = -len1
            p1(i, 2).X = -len3 : p1(i, 2).Y = -len1 : p1(i, 2).Z = -len2
            p1(i, 3).X = -len2 : p1(i, 3).Y = -len1 : p1(i, 3).Z = -len3
            p1(i, 4).X = -len1 : p1(i, 4).Y = -len2 : p1(i, 4).Z = -len3
            p1(i, 5).X = -len1 : p1(i, 5).Y = -len3 : p1(i, 5).Z = -len2
            For ii As Integer = 0 To 5
                q1(i, ii).X = p1(i, ii).X * csang + p1(i, ii).Y * -snang
                q1(i, ii).Y = p1(i, ii).X * snang + p1(i, ii).Y * csang
                q1(i, ii).Z = p1(i, ii).Z
            Next


            ' Outlines belong to no part, so the picking pass does not draw them.
            If selectsw = 1 Then Continue For

            ' These settings give smooth, alpha-blended, one-pixel lines. LineSmooth and Blend
            ' stay enabled after the method returns.
            GL.Enable(EnableCap.LineSmooth)
            GL.Enable(EnableCap.Blend)
            GL.BlendFunc(BlendingFactorSrc.SrcAlpha, BlendingFactorDest.OneMinusSrcAlpha)
            GL.Hint(HintTarget.LineSmoothHint, HintMode.Nicest)
            GL.LineWidth(1.0)
            GL.Color3(0.0, 0.0, 1.0)

            ' Lighting is switched off so GL.Color3 sets the line colour directly instead of the
            ' material.
            GL.Disable(EnableCap.Lighting)
            ' This traces the outline of the corner's top hexagon, then the next loop traces its
            ' bottom hexagon.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(q0(i, 0))
            GL.Vertex3(q0(i, 1))
            GL.Vertex3(q0(i, 2))
            GL.Vertex3(q0(i, 3))
            GL.Vertex3(q0(i, 4))
            GL.Vertex3(q0(i, 5))
            GL.End()

            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(q1(i, 0))
            GL.Vertex3(q1(i, 1))
            GL.Vertex3(q1(i, 2))
            GL.Vertex3(q1(i, 3))
            GL.Vertex3(q1(i, 4))
            GL.Vertex3(q1(i, 5))
            GL.End()

            ' q0(i,0)-q1(i,1) and q0(i,1)-q1(i,0) are the two long borders of the vertical bevel
            ' at this corner. Each runs from the top hexagon down to the bottom one.
            GL.Begin(BeginMode.Lines)
            GL.Vertex3(q0(i, 0))
            GL.Vertex3(q1(i, 1))
            GL.Vertex3(q0(i, 1))
            GL.Vertex3(q1(i, 0))

            ' Joins this corner to the previous one along the top and bottom bevels. For example,
            ' q0(i,4) is the template point (-2.25, -1.5, 3) turned one step further, which in
            ' corner i-1's frame is (1.5, -2.25, 3). The segment to q0(i-1,3) = (-1.5, -2.25, 3)
            ' is therefore the border between the top face and its bevel.
            If i > 0 Then
                GL.Vertex3(q0(i, 4))
                GL.Vertex3(q0(i - 1, 3))
                GL.Vertex3(q0(i, 5))
                GL.Vertex3(q0(i - 1, 2))
                GL.Vertex3(q1(i, 3))
                GL.Vertex3(q1(i - 1, 4))
                GL.Vertex3(q1(i, 2))
                GL.Vertex3(q1(i - 1, 5))
            End If
            ' The last corner also closes the ring back to corner 0, which the i > 0 branch never
            ' connects.
            If i = 3 Then
                GL.Vertex3(q0(i, 3))
                GL.Vertex3(q0(0, 4))
                GL.Vertex3(q0(i, 2))
                GL.Vertex3(q0(0, 5))

                GL.Vertex3(q1(i, 4))
                GL.Vertex3(q1(0, 3))
                GL.Vertex3(q1(i, 5))
                GL.Vertex3(q1(0, 2))
            End If

            GL.End()
            ' Lighting is re-enabled at the end of every iteration, so it ends on after a display
            ' pass even if it was off on entry.
            GL.Enable(EnableCap.Lighting)
        Next

    End Sub

#End Region
End Class
