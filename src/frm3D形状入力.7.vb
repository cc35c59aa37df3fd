' Draws the 26 clickable pieces of a navigation cube into GlControl2's OpenGL context with
' immediate-mode calls, for both a display pass and a GL selection pass. The cube's outer
' half-extent is 3. Six textured 4×4 face squares lie on the planes x, y, z = ±3, twelve strips of
' width 1 cover the edges between them, and eight 1×1×1 corner pieces close the remaining gaps, so
' together they cover the surface of a 6×6×6 box. Each piece has its own integer id. With selectsw
' = 1 that id is loaded onto the GL name stack so a pick can report the piece that was hit. With
' selectsw = 0, the piece whose id equals ViewCube_SelectedPartId gets a red diffuse colour and
' every other piece gets white. Projection, modelview, lighting, texture enabling and render mode
' are all left to the caller, and Textures must hold at least six entries because indexes 0 to 5
' are bound.
Imports OpenTK
Imports OpenTK.Graphics.OpenGL
Partial Public Class frm3D形状入力
    Inherits System.Windows.Forms.Form

    '**********************************************************
    'ビューキューブの描画(Sub)
    '**********************************************************
    Private Sub ViewCube_DrawTex(ByVal selectsw As Integer)
        ' Id of the piece being emitted. It is reassigned before every piece, then loaded as a GL
        ' name or compared with ViewCube_SelectedPartId, so each block must set it before its name
        ' and material steps.
        Dim myid As Integer
        ' Chooses between two styles for edge and corner pieces. With 0, each edge becomes two
        ' axis-aligned quads and each corner three quads, giving square steps. Any other value
        ' gives one slanted quad per edge, one triangle per corner, and black outlines at the end.
        Dim Obj_id As Integer
        ' Diffuse colour given only to the highlighted piece during the display pass.
        Dim mycolor As Color

        ' Sends every GL call that follows to GlControl2's context rather than to whichever
        ' context happened to be current; without it, the cube would be drawn into the wrong
        ' surface.
        GlControl2.MakeCurrent()

        'ライトの成分(拡散光、鏡面光、環境光、放射光)の材質を設定する
        GL.Material(MaterialFace.Front, MaterialParameter.Ambient, Color.White) '輝度光

        ' Selects the square-step style for every edge and corner block below, which all test this
        ' same value.
        Obj_id = 0

        ' About 0.7071, the per-axis component of a unit normal that lies evenly between two axes,
        ' such as (-0.7071, -0.7071, 0) for a slanted edge. Its squared components sum to 1, so
        ' lighting gets a unit-length normal.
        Dim W_1d2 As Double = 1 / System.Math.Sqrt(2)
        ' About 0.5774, the per-axis component of a unit normal that lies evenly between three
        ' axes, used by the corner triangles; 3 × 0.5774² ≈ 1.
        Dim W_1d3 As Double = 1 / System.Math.Sqrt(3)

        'キューブのプッシュ
        GL.PushName(1)

        '前面
        myid = 1 '最初にidを設定
        ' Red marks the selected piece; all unselected pieces use white diffuse.
        mycolor = Color.Red '色の設定
        ' Half-width of every face square and inner boundary of every edge strip. Face quads span
        ' -2 to 2 on their two in-plane axes.
        Dim W_D1 As Double = 2
        ' Outer half-extent of the cube, where the face planes sit at ±3. The gap 3 − 2 = 1 is the
        ' width of every edge strip and the side length of every corner piece.
        Dim W_D2 As Double = 3

        '前面
        myid = 5
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 5, the face square on plane x = -3, using texture 0. Highlighting happens only
        ' when selectsw is 0. In the selection pass every piece stays white, which costs nothing
        ' because GL selection mode writes hit records and no pixels.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            ' Both the name and the material are set before Begin. GL rejects name-stack changes
            ' between Begin and End, and the material must already be current so it applies to the
            ' whole quad.
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If
        'テクスチャのバインド
        ' ｢テクスチャマッピング｣
        GL.BindTexture(TextureTarget.Texture2D, Textures.Item(0))
        'ポリゴンの描画
        GL.Begin(BeginMode.Quads)
        ' Outward normal for this face, set once before the quad so that all four vertices share
        ' it and the face is lit as seen from the -X side.
        GL.Normal3(-Vector3.UnitX)
        ' A texture coordinate must precede each Vertex3, because each vertex takes the coordinate
        ' current when it is sent. Here u runs 0→1 as y goes 2→-2 and v runs 1→0 as z goes -2→2,
        ' so (y=2, z=-2) gets (0, 1).
        GL.TexCoord2(0, 1)
        GL.Vertex3(-W_D2, W_D1, -W_D1)
        GL.TexCoord2(1, 1)
        GL.Vertex3(-W_D2, -W_D1, -W_D1)
        GL.TexCoord2(1, 0)
        GL.Vertex3(-W_D2, -W_D1, W_D1)
        GL.TexCoord2(0, 0)
        GL.Vertex3(-W_D2, W_D1, W_D1)
        ' Closes this face's quad so that the next piece's name and material can be changed, since
        ' neither is allowed to change the name inside a primitive.
        GL.End()

        '下面
        myid = 7
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 7, the face square on plane y = -3, using texture 1.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If
        'テクスチャのバインド
        ' ｢テクスチャマッピング｣
        GL.BindTexture(TextureTarget.Texture2D, Textures.Item(1))
        'ポリゴンの描画
        GL.Begin(BeginMode.Quads)
        ' Points down (-Y), out of the cube on this face.
        GL.Normal3(-Vector3.UnitY)
        ' Here u runs 0→1 as x goes -2→2 and v runs 1→0 as z goes -2→2. For example, vertex (2,
        ' -3, -2) gets (1, 1).
        GL.TexCoord2(0, 1)
        GL.Vertex3(-W_D1, -W_D2, -W_D1)
        GL.TexCoord2(1, 1)
        GL.Vertex3(W_D1, -W_D2, -W_D1)
        GL.TexCoord2(1, 0)
        GL.Vertex3(W_D1, -W_D2, W_D1)
        GL.TexCoord2(0, 0)
        GL.Vertex3(-W_D1, -W_D2, W_D1)
        GL.End()

        '上面
        myid = 3
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 3, the face square on plane y = +3, using texture 2.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If
        'テクスチャのバインド
        ' ｢テクスチャマッピング｣
        GL.BindTexture(TextureTarget.Texture2D, Textures.Item(2))
        'ポリゴンの描画
        GL.Begin(BeginMode.Quads)
        ' Points up (+Y). The x order of the vertices is the reverse of the y = -3 face, so u runs
        ' 0→1 as x goes 2→-2.
        GL.Normal3(Vector3.UnitY)
        GL.TexCoord2(0, 1)
        GL.Vertex3(W_D1, W_D2, -W_D1)
        GL.TexCoord2(1, 1)
        GL.Vertex3(-W_D1, W_D2, -W_D1)
        GL.TexCoord2(1, 0)
        GL.Vertex3(-W_D1, W_D2, W_D1)
        GL.TexCoord2(0, 0)
        GL.Vertex3(W_D1, W_D2, W_D1)
        GL.End()

        '右面
        myid = 1 '最初にidを設定
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 1, the face square on plane x = +3, using texture 3. In the selection pass, the 1
        ' pushed before the first piece is replaced by LoadName(5) before any primitive is drawn,
        ' so a hit carrying name 1 can only come from this face.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If
        'テクスチャのバインド
        ' ｢テクスチャマッピング｣
        GL.BindTexture(TextureTarget.Texture2D, Textures.Item(3))
        'ポリゴンの描画
        GL.Begin(BeginMode.Quads)
        ' Points along +X. Here u runs 0→1 as y goes -2→2, the reverse of the x = -3 face.
        GL.Normal3(Vector3.UnitX)
        GL.TexCoord2(0, 1)
        GL.Vertex3(W_D2, -W_D1, -W_D1)
        GL.TexCoord2(1, 1)
        GL.Vertex3(W_D2, W_D1, -W_D1)
        GL.TexCoord2(1, 0)
        GL.Vertex3(W_D2, W_D1, W_D1)
        GL.TexCoord2(0, 0)
        GL.Vertex3(W_D2, -W_D1, W_D1)
        GL.End()

        '背面
        myid = 21
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 21, the face square on plane z = +3, using texture 4.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If
        'テクスチャのバインド
        ' ｢テクスチャマッピング｣
        GL.BindTexture(TextureTarget.Texture2D, Textures.Item(4))
        'ポリゴンの描画
        GL.Begin(BeginMode.Quads)
        ' Points along +Z. Here u runs 0→1 as y goes 2→-2 and v runs 1→0 as x goes -2→2.
        GL.Normal3(Vector3.UnitZ)
        GL.TexCoord2(0, 1)
        GL.Vertex3(-W_D1, W_D1, W_D2)
        GL.TexCoord2(1, 1)
        GL.Vertex3(-W_D1, -W_D1, W_D2)
        GL.TexCoord2(1, 0)
        GL.Vertex3(W_D1, -W_D1, W_D2)
        GL.TexCoord2(0, 0)
        GL.Vertex3(W_D1, W_D1, W_D2)
        GL.End()

        '右面
        myid = 49
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 49, the face square on plane z = -3, using texture 5.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If
        'テクスチャのバインド
        ' ｢テクスチャマッピング｣
        GL.BindTexture(TextureTarget.Texture2D, Textures.Item(5))
        'ポリゴンの描画
        GL.Begin(BeginMode.Quads)
        ' Points along -Z. Here u runs 0→1 as y goes -2→2, the reverse of the z = +3 face.
        GL.Normal3(-Vector3.UnitZ)
        GL.TexCoord2(0, 1)
        GL.Vertex3(-W_D1, -W_D1, -W_D2)
        GL.TexCoord2(1, 1)
        GL.Vertex3(-W_D1, W_D1, -W_D2)
        GL.TexCoord2(1, 0)
        GL.Vertex3(W_D1, W_D1, -W_D2)
        GL.TexCoord2(0, 0)
        GL.Vertex3(W_D1, -W_D1, -W_D2)
        ' This is the last textured piece. The unbind that follows keeps the edge and corner
        ' pieces, which send no texture coordinates of their own, from being drawn with texture 5.
        GL.End()

        'テクスチャのアンバインド
        GL.BindTexture(TextureTarget.Texture2D, 0)

        '枠
        'ロードネームの設定
        myid = 6
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 6, the edge strip along z where the x = -3 and y = -3 faces meet, filling x, y ∈
        ' [-3, -2] and z ∈ [-2, 2].
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If


        ' Begin is outside the If because both styles use Quads. Quads groups every four vertices,
        ' so the eight vertices of the step style form two separate quads.
        GL.Begin(BeginMode.Quads)
        ' The step style draws the two outer walls of a 1×1×4 bar, so the strip continues the face
        ' planes without a bevel.
        If Obj_id = 0 Then
            'ポリゴンの描画
            GL.Normal3(New Vector3(-1.0F, 0.0F, 0.0F))
            ' Wall on x = -3. With y from -2 to -3 and z from -2 to 2, it is a 1×4 rectangle.
            GL.Vertex3(-W_D2, -W_D1, -W_D1)
            GL.Vertex3(-W_D2, -W_D2, -W_D1)
            GL.Vertex3(-W_D2, -W_D2, W_D1)
            GL.Vertex3(-W_D2, -W_D1, W_D1)
            '下
            GL.Normal3(New Vector3(0.0F, -1.0F, 0.0F))
            ' Wall on y = -3. With x from -3 to -2, it meets the previous wall at the outer corner
            ' line (-3, -3, z).
            GL.Vertex3(-W_D2, -W_D2, -W_D1)
            GL.Vertex3(-W_D1, -W_D2, -W_D1)
            GL.Vertex3(-W_D1, -W_D2, W_D1)
            GL.Vertex3(-W_D2, -W_D2, W_D1)
        Else
            ' Slanted style: one quad joins the edge of face x = -3 (at y = -2) to the edge of
            ' face y = -3 (at x = -2). Its normal is perpendicular to the diagonal (1, -1, 0),
            ' because (1, -1, 0)·(-1, -1, 0) = 0.
            GL.Normal3(New Vector3(-W_1d2, -W_1d2, 0.0F))
            GL.Vertex3(-W_D2, -W_D1, -W_D1)
            GL.Vertex3(-W_D1, -W_D2, -W_D1)
            GL.Vertex3(-W_D1, -W_D2, W_D1)
            GL.Vertex3(-W_D2, -W_D1, W_D1)
        End If
        ' Ends this strip's primitive before the next piece changes its name and material.
        GL.End()
        '----------------------------------------
        '上部
        myid = 4
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 4, the edge strip along z where the x = -3 and y = +3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If


        GL.Begin(BeginMode.Quads)
        If Obj_id = 0 Then
            'ポリゴンの描画
            GL.Normal3(New Vector3d(0.0F, 1.0F, 0.0F))
            ' Wall on y = +3 spanning x from -2 to -3, followed by the wall on x = -3 spanning y
            ' from 3 to 2; both run the full z range of -2 to 2.
            GL.Vertex3(-W_D1, W_D2, -W_D1)
            GL.Vertex3(-W_D2, W_D2, -W_D1)
            GL.Vertex3(-W_D2, W_D2, W_D1)
            GL.Vertex3(-W_D1, W_D2, W_D1)
            GL.Normal3(New Vector3d(-1.0F, 0.0F, 0.0F))
            GL.Vertex3(-W_D2, W_D2, -W_D1)
            GL.Vertex3(-W_D2, W_D1, -W_D1)
            GL.Vertex3(-W_D2, W_D1, W_D1)
            GL.Vertex3(-W_D2, W_D2, W_D1)
        Else
            ' Slanted quad from (-2, 3) to (-3, 2) in the xy plane, with an outward normal that
            ' leans toward -X and +Y.
            GL.Normal3(New Vector3d(-W_1d2, W_1d2, 0.0F))
            GL.Vertex3(-W_D1, W_D2, -W_D1)
            GL.Vertex3(-W_D2, W_D1, -W_D1)
            GL.Vertex3(-W_D2, W_D1, W_D1)
            GL.Vertex3(-W_D1, W_D2, W_D1)
        End If
        GL.End()

        '----------------------------------------
        '右下
        myid = 8
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 8, the edge strip along z where the x = +3 and y = -3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        GL.Begin(BeginMode.Quads)
        '下
        If Obj_id = 0 Then
            'ポリゴンの描画
            GL.Normal3(New Vector3d(0.0F, -1.0F, 0.0F))
            ' Wall on y = -3 spanning x from 2 to 3, then the wall on x = +3 spanning y from -3 to
            ' -2.
            GL.Vertex3(W_D1, -W_D2, -W_D1)
            GL.Vertex3(W_D2, -W_D2, -W_D1)
            GL.Vertex3(W_D2, -W_D2, W_D1)
            GL.Vertex3(W_D1, -W_D2, W_D1)
            GL.Normal3(New Vector3d(1.0F, 0.0F, 0.0F))
            GL.Vertex3(W_D2, -W_D2, -W_D1)
            GL.Vertex3(W_D2, -W_D1, -W_D1)
            GL.Vertex3(W_D2, -W_D1, W_D1)
            GL.Vertex3(W_D2, -W_D2, W_D1)
        Else
            ' Slanted quad from (2, -3) to (3, -2) in the xy plane.
            GL.Normal3(New Vector3d(W_1d2, -W_1d2, 0.0F))
            GL.Vertex3(W_D1, -W_D2, -W_D1)
            GL.Vertex3(W_D2, -W_D1, -W_D1)
            GL.Vertex3(W_D2, -W_D1, W_D1)
            GL.Vertex3(W_D1, -W_D2, W_D1)
        End If
        GL.End()

        '----------------------------------------
        '左上
        myid = 2
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 2, the edge strip along z where the x = +3 and y = +3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        GL.Begin(BeginMode.Quads)
        '上
        If Obj_id = 0 Then
            'ポリゴンの描画
            GL.Normal3(New Vector3d(1.0F, 0.0F, 0.0F))
            ' Wall on x = +3 spanning y from 2 to 3, then the wall on y = +3 spanning x from 3 to
            ' 2.
            GL.Vertex3(W_D2, W_D1, -W_D1)
            GL.Vertex3(W_D2, W_D2, -W_D1)
            GL.Vertex3(W_D2, W_D2, W_D1)
            GL.Vertex3(W_D2, W_D1, W_D1)
            GL.Normal3(New Vector3d(0.0F, 1.0F, 0.0F))
            GL.Vertex3(W_D2, W_D2, -W_D1)
            GL.Vertex3(W_D1, W_D2, -W_D1)
            GL.Vertex3(W_D1, W_D2, W_D1)
            GL.Vertex3(W_D2, W_D2, W_D1)
        Else
            ' Slanted quad from (3, 2) to (2, 3), with normal (0.7071, 0.7071, 0).
            GL.Normal3(New Vector3d(W_1d2, W_1d2, 0.0F))
            GL.Vertex3(W_D2, W_D1, -W_D1)
            GL.Vertex3(W_D1, W_D2, -W_D1)
            GL.Vertex3(W_D1, W_D2, W_D1)
            GL.Vertex3(W_D2, W_D1, W_D1)
        End If

        GL.End()
        '右上
        myid = 13
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 13, the edge strip along y where the x = -3 and z = +3 faces meet, filling x ∈
        ' [-3, -2], z ∈ [2, 3] and y ∈ [-2, 2].
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        GL.Begin(BeginMode.Quads)
        '上
        If Obj_id = 0 Then
            'ポリゴンの描画
            GL.Normal3(New Vector3d(-1.0F, 0.0F, 0.0F))
            ' The explicit plus sign leaves the value at +2. This wall lies on x = -3 with z from
            ' 2 to 3.
            GL.Vertex3(-W_D2, W_D1, +W_D1)
            GL.Vertex3(-W_D2, -W_D1, +W_D1)
            GL.Vertex3(-W_D2, -W_D1, W_D2)
            GL.Vertex3(-W_D2, +W_D1, W_D2)
            GL.Normal3(New Vector3d(0.0F, 0.0F, 1.0F))
            ' Wall on z = +3 spanning x from -3 to -2, which closes the other side of this strip.
            GL.Vertex3(-W_D2, W_D1, W_D2)
            GL.Vertex3(-W_D2, -W_D1, W_D2)
            GL.Vertex3(-W_D1, -W_D1, W_D2)
            GL.Vertex3(-W_D1, W_D1, W_D2)
        Else
            ' Slanted quad from (x = -3, z = 2) to (x = -2, z = 3). Its normal leans toward -X and
            ' +Z.
            GL.Normal3(New Vector3d(-W_1d2, 0.0F, W_1d2))
            GL.Vertex3(-W_D2, W_D1, +W_D1)
            GL.Vertex3(-W_D2, -W_D1, +W_D1)
            GL.Vertex3(-W_D1, -W_D1, W_D2)
            GL.Vertex3(-W_D1, +W_D1, W_D2)
        End If

        GL.End()
        '----------------------------------------
        '左下
        myid = 15
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 15, the edge strip along x where the y = -3 and z = +3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        GL.Begin(BeginMode.Quads)
        '下
        If Obj_id = 0 Then
            'ポリゴンの描画
            GL.Normal3(New Vector3d(0.0F, -1.0F, 0.0F))
            ' Wall on y = -3 with z from 2 to 3, then the wall on z = +3 with y from -3 to -2;
            ' both span x from -2 to 2.
            GL.Vertex3(-W_D1, -W_D2, +W_D1)
            GL.Vertex3(W_D1, -W_D2, +W_D1)
            GL.Vertex3(W_D1, -W_D2, W_D2)
            GL.Vertex3(-W_D1, -W_D2, W_D2)
            GL.Normal3(New Vector3d(0.0F, 0.0F, 1.0F))
            GL.Vertex3(-W_D1, -W_D2, W_D2)
            GL.Vertex3(W_D1, -W_D2, W_D2)
            GL.Vertex3(W_D1, -W_D1, W_D2)
            GL.Vertex3(-W_D1, -W_D1, W_D2)
        Else
            ' Slanted quad joining (y = -3, z = 2) to (y = -2, z = 3), with normal (0, -0.7071,
            ' 0.7071).
            GL.Normal3(New Vector3d(0.0F, -W_1d2, W_1d2))
            GL.Vertex3(-W_D1, -W_D2, +W_D1)
            GL.Vertex3(+W_D1, -W_D2, +W_D1)
            GL.Vertex3(W_D1, -W_D1, W_D2)
            GL.Vertex3(-W_D1, -W_D1, W_D2)
        End If
        GL.End()

        '----------------------------------------
        '右上
        myid = 11
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 11, the edge strip along x where the y = +3 and z = +3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        GL.Begin(BeginMode.Quads)
        '上
        If Obj_id = 0 Then
            'ポリゴンの描画
            GL.Normal3(New Vector3d(0.0F, 1.0F, 0.0F))
            ' Wall on y = +3 with z from 2 to 3, then the wall on z = +3 with y from 3 to 2.
            GL.Vertex3(W_D1, W_D2, W_D1)
            GL.Vertex3(-W_D1, W_D2, W_D1)
            GL.Vertex3(-W_D1, W_D2, W_D2)
            GL.Vertex3(W_D1, W_D2, W_D2)
            GL.Normal3(New Vector3d(0.0F, 0.0F, 1.0F))
            GL.Vertex3(W_D1, W_D2, W_D2)
            GL.Vertex3(-W_D1, W_D2, W_D2)
            GL.Vertex3(-W_D1, W_D1, W_D2)
            GL.Vertex3(W_D1, W_D1, W_D2)
        Else
            ' Slanted quad from (y = 3, z = 2) to (y = 2, z = 3).
            GL.Normal3(New Vector3d(0.0F, W_1d2, W_1d2))
            GL.Vertex3(W_D1, W_D2, W_D1)
            GL.Vertex3(-W_D1, W_D2, W_D1)
            GL.Vertex3(-W_D1, W_D1, W_D2)
            GL.Vertex3(W_D1, W_D1, W_D2)
        End If

        GL.End()
        '右下
        myid = 9
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 9, the edge strip along y where the x = +3 and z = +3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        GL.Begin(BeginMode.Quads)
        '上
        If Obj_id = 0 Then
            'ポリゴンの描画
            GL.Normal3(New Vector3d(1.0F, 0.0F, 0.0F))
            ' Wall on x = +3 with z from 2 to 3, then the wall on z = +3 with x from 3 to 2.
            GL.Vertex3(W_D2, -W_D1, +W_D1)
            GL.Vertex3(W_D2, W_D1, W_D1)
            GL.Vertex3(W_D2, W_D1, W_D2)
            GL.Vertex3(W_D2, -W_D1, W_D2)
            GL.Normal3(New Vector3d(0.0F, 0.0F, 1.0F))
            GL.Vertex3(W_D2, -W_D1, W_D2)
            GL.Vertex3(W_D2, W_D1, W_D2)
            GL.Vertex3(W_D1, W_D1, W_D2)
            GL.Vertex3(W_D1, -W_D1, W_D2)
        Else
            ' Slanted quad from (x = 3, z = 2) to (x = 2, z = 3), with normal (0.7071, 0, 0.7071).
            GL.Normal3(New Vector3d(W_1d2, 0.0F, W_1d2))
            GL.Vertex3(W_D2, -W_D1, +W_D1)
            GL.Vertex3(W_D2, W_D1, W_D1)
            GL.Vertex3(W_D1, W_D1, W_D2)
            GL.Vertex3(W_D1, -W_D1, W_D2)
        End If
        GL.End()

        '----------------------------------------
        '左下
        myid = 61
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 61, the edge strip along y where the x = -3 and z = -3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        GL.Begin(BeginMode.Quads)
        '上
        If Obj_id = 0 Then
            'ポリゴンの描画
            GL.Normal3(New Vector3d(-1.0F, 0.0F, 0.0F))
            ' Wall on x = -3 with z from -2 to -3, then the wall on z = -3 with x from -3 to -2.
            GL.Vertex3(-W_D2, -W_D1, -W_D1)
            GL.Vertex3(-W_D2, W_D1, -W_D1)
            GL.Vertex3(-W_D2, W_D1, -W_D2)
            GL.Vertex3(-W_D2, -W_D1, -W_D2)
            GL.Normal3(New Vector3d(0.0F, 0.0F, -1.0F))
            GL.Vertex3(-W_D2, -W_D1, -W_D2)
            GL.Vertex3(-W_D2, W_D1, -W_D2)
            GL.Vertex3(-W_D1, W_D1, -W_D2)
            GL.Vertex3(-W_D1, -W_D1, -W_D2)
        Else
            ' Slanted quad from (x = -2, z = -3) to (x = -3, z = -2). Its vertex list starts on
            ' the z = -3 side, unlike the +Z strips.
            GL.Normal3(New Vector3d(-W_1d2, 0.0F, -W_1d2))
            GL.Vertex3(-W_D1, W_D1, -W_D2)
            GL.Vertex3(-W_D1, -W_D1, -W_D2)
            GL.Vertex3(-W_D2, -W_D1, -W_D1)
            GL.Vertex3(-W_D2, W_D1, -W_D1)
        End If
        GL.End()
        '----------------------------------------
        '左上
        myid = 63
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 63, the edge strip along x where the y = -3 and z = -3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        GL.Begin(BeginMode.Quads)
        '下
        If Obj_id = 0 Then
            'ポリゴンの描画
            GL.Normal3(New Vector3d(0.0F, -1.0F, 0.0F))
            ' Wall on y = -3 with z from -2 to -3, then the wall on z = -3 with y from -3 to -2.
            GL.Vertex3(W_D1, -W_D2, -W_D1)
            GL.Vertex3(-W_D1, -W_D2, -W_D1)
            GL.Vertex3(-W_D1, -W_D2, -W_D2)
            GL.Vertex3(W_D1, -W_D2, -W_D2)
            GL.Normal3(New Vector3d(0.0F, 0.0F, -1.0F))
            GL.Vertex3(W_D1, -W_D2, -W_D2)
            GL.Vertex3(-W_D1, -W_D2, -W_D2)
            GL.Vertex3(-W_D1, -W_D1, -W_D2)
            GL.Vertex3(W_D1, -W_D1, -W_D2)
        Else
            ' Slanted quad from (y = -2, z = -3) to (y = -3, z = -2), with normal (0, -0.7071,
            ' -0.7071).
            GL.Normal3(New Vector3d(0.0F, -W_1d2, -W_1d2))
            GL.Vertex3(-W_D1, -W_D1, -W_D2)
            GL.Vertex3(W_D1, -W_D1, -W_D2)
            GL.Vertex3(W_D1, -W_D2, -W_D1)
            GL.Vertex3(-W_D1, -W_D2, -W_D1)
        End If
        GL.End()
        '----------------------------------------
        '右上
        myid = 59
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 59, the edge strip along x where the y = +3 and z = -3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        GL.Begin(BeginMode.Quads)
        '上
        If Obj_id = 0 Then
            'ポリゴンの描画
            GL.Normal3(New Vector3d(0.0F, 1.0F, 0.0F))
            ' Wall on y = +3 with z from -2 to -3, then the wall on z = -3 with y from 3 to 2.
            GL.Vertex3(-W_D1, W_D2, -W_D1)
            GL.Vertex3(W_D1, W_D2, -W_D1)
            GL.Vertex3(W_D1, W_D2, -W_D2)
            GL.Vertex3(-W_D1, W_D2, -W_D2)
            GL.Normal3(New Vector3d(0.0F, 0.0F, -1.0F))
            GL.Vertex3(-W_D1, W_D2, -W_D2)
            GL.Vertex3(W_D1, W_D2, -W_D2)
            GL.Vertex3(W_D1, W_D1, -W_D2)
            GL.Vertex3(-W_D1, W_D1, -W_D2)
        Else
            ' Slanted quad from (y = 2, z = -3) to (y = 3, z = -2).
            GL.Normal3(New Vector3d(0.0F, W_1d2, -W_1d2))
            GL.Vertex3(W_D1, W_D1, -W_D2)
            GL.Vertex3(-W_D1, W_D1, -W_D2)
            GL.Vertex3(-W_D1, W_D2, -W_D1)
            GL.Vertex3(W_D1, W_D2, -W_D1)
        End If

        GL.End()
        '----------------------------------------
        '左下
        myid = 57
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 57, the edge strip along y where the x = +3 and z = -3 faces meet; it is the last
        ' of the twelve edge strips.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        GL.Begin(BeginMode.Quads)
        '上
        If Obj_id = 0 Then
            'ポリゴンの描画
            GL.Normal3(New Vector3d(1.0F, 0.0F, 0.0F))
            ' Wall on x = +3 with z from -2 to -3, then the wall on z = -3 with x from 3 to 2.
            GL.Vertex3(W_D2, W_D1, -W_D1)
            GL.Vertex3(W_D2, -W_D1, -W_D1)
            GL.Vertex3(W_D2, -W_D1, -W_D2)
            GL.Vertex3(W_D2, W_D1, -W_D2)
            GL.Normal3(New Vector3d(0.0F, 0.0F, -1.0F))
            GL.Vertex3(W_D2, W_D1, -W_D2)
            GL.Vertex3(W_D2, -W_D1, -W_D2)
            GL.Vertex3(W_D1, -W_D1, -W_D2)
            GL.Vertex3(W_D1, W_D1, -W_D2)
        Else
            ' Slanted quad from (x = 2, z = -3) to (x = 3, z = -2), with normal (0.7071, 0,
            ' -0.7071).
            GL.Normal3(New Vector3d(W_1d2, 0.0F, -W_1d2))
            GL.Vertex3(W_D1, -W_D1, -W_D2)
            GL.Vertex3(W_D1, W_D1, -W_D2)
            GL.Vertex3(W_D2, W_D1, -W_D1)
            GL.Vertex3(W_D2, -W_D1, -W_D1)
        End If
        GL.End()
        '----------------------------------------
        '上部左上
        myid = 14
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 14, the corner cube x, y ∈ [-3, -2], z ∈ [2, 3], where the x = -3, y = -3 and z =
        ' +3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        ' Begin sits inside each branch here, because the step style needs Quads and the slanted
        ' style needs Triangles, and the primitive mode cannot change inside a Begin/End pair.
        If Obj_id = 0 Then
            GL.Begin(BeginMode.Quads)
            'ポリゴンの描画
            '左面
            GL.Normal3(New Vector3d(-1.0F, 0.0F, 0.0F))
            ' Three 1×1 squares on the planes x = -3, y = -3 and z = +3. The twelve vertices form
            ' three quads, each preceded by its own outward normal.
            GL.Vertex3(-W_D2, -W_D1, W_D1)
            GL.Vertex3(-W_D2, -W_D2, W_D1)
            GL.Vertex3(-W_D2, -W_D2, W_D2)
            GL.Vertex3(-W_D2, -W_D1, W_D2)
            '下
            GL.Normal3(New Vector3d(0.0F, -1.0F, 0.0F))
            GL.Vertex3(-W_D2, -W_D2, W_D1)
            GL.Vertex3(-W_D1, -W_D2, W_D1)
            GL.Vertex3(-W_D1, -W_D2, W_D2)
            GL.Vertex3(-W_D2, -W_D2, W_D2)
            GL.Normal3(New Vector3d(0.0F, 0.0F, 1.0F))
            GL.Vertex3(-W_D2, -W_D1, W_D2)
            GL.Vertex3(-W_D2, -W_D2, W_D2)
            GL.Vertex3(-W_D1, -W_D2, W_D2)
            GL.Vertex3(-W_D1, -W_D1, W_D2)
            GL.End()
        Else
            ' The triangle cuts the corner through the three points where the neighbouring slanted
            ' edges end: (-3, -2, 2), (-2, -3, 2) and (-2, -2, 3).
            GL.Begin(BeginMode.Triangles)
            ' Worked normal: (1, -1, 0) × (1, 0, 1) = (-1, -1, 1), and scaling by 0.5774 makes it
            ' unit length.
            GL.Normal3(New Vector3d(-W_1d3, -W_1d3, W_1d3))
            GL.Vertex3(-W_D2, -W_D1, W_D1)
            GL.Vertex3(-W_D1, -W_D2, W_D1)
            GL.Vertex3(-W_D1, -W_D1, W_D2)
            GL.End()
        End If
        '----------------------------------------
        '上部右上
        myid = 12
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 12, the corner cube where the x = -3, y = +3 and z = +3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        If Obj_id = 0 Then
            GL.Begin(BeginMode.Quads)
            'ポリゴンの描画
            '左面
            GL.Normal3(New Vector3d(-1.0F, 0.0F, 0.0F))
            ' Squares on x = -3, y = +3 and z = +3, each covering the 1×1 patch between 2 and 3 in
            ' absolute value on its two in-plane axes.
            GL.Vertex3(-W_D2, W_D2, W_D1)
            GL.Vertex3(-W_D2, W_D1, W_D1)
            GL.Vertex3(-W_D2, W_D1, W_D2)
            GL.Vertex3(-W_D2, W_D2, W_D2)
            '上
            GL.Normal3(New Vector3d(0.0F, 1.0F, 0.0F))
            GL.Vertex3(-W_D1, W_D2, W_D1)
            GL.Vertex3(-W_D2, W_D2, W_D1)
            GL.Vertex3(-W_D2, W_D2, W_D2)
            GL.Vertex3(-W_D1, W_D2, W_D2)
            GL.Normal3(New Vector3d(0.0F, 0.0F, 1.0F))
            GL.Vertex3(-W_D1, W_D2, W_D2)
            GL.Vertex3(-W_D2, W_D2, W_D2)
            GL.Vertex3(-W_D2, W_D1, W_D2)
            GL.Vertex3(-W_D1, W_D1, W_D2)
            GL.End()
        Else
            GL.Begin(BeginMode.Triangles)
            ' The corner triangle through (-2, 3, 2), (-3, 2, 2) and (-2, 2, 3), with a normal
            ' toward (-1, 1, 1).
            GL.Normal3(New Vector3d(-W_1d3, W_1d3, W_1d3))
            GL.Vertex3(-W_D1, W_D2, W_D1)
            GL.Vertex3(-W_D2, W_D1, W_D1)
            GL.Vertex3(-W_D1, W_D1, W_D2)
            GL.End()
        End If


        '----------------------------------------
        '上部右下
        myid = 16
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 16, the corner cube where the x = +3, y = -3 and z = +3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        If Obj_id = 0 Then
            GL.Begin(BeginMode.Quads)
            'ポリゴンの描画
            '左面
            GL.Normal3(New Vector3d(1.0F, 0.0F, 0.0F))
            ' Squares on x = +3, y = -3 and z = +3.
            GL.Vertex3(W_D2, -W_D2, W_D1)
            GL.Vertex3(W_D2, -W_D1, W_D1)
            GL.Vertex3(W_D2, -W_D1, W_D2)
            GL.Vertex3(W_D2, -W_D2, W_D2)
            '下
            GL.Normal3(New Vector3d(0.0F, -1.0F, 0.0F))
            GL.Vertex3(W_D1, -W_D2, W_D1)
            GL.Vertex3(W_D2, -W_D2, W_D1)
            GL.Vertex3(W_D2, -W_D2, W_D2)
            GL.Vertex3(W_D1, -W_D2, W_D2)
            GL.Normal3(New Vector3d(0.0F, 0.0F, 1.0F))
            GL.Vertex3(W_D1, -W_D2, W_D2)
            GL.Vertex3(W_D2, -W_D2, W_D2)
            GL.Vertex3(W_D2, -W_D1, W_D2)
            GL.Vertex3(W_D1, -W_D1, W_D2)
            GL.End()
        Else
            GL.Begin(BeginMode.Triangles)
            ' The corner triangle through (2, -3, 2), (3, -2, 2) and (2, -2, 3), with a normal
            ' toward (1, -1, 1).
            GL.Normal3(New Vector3d(W_1d3, -W_1d3, W_1d3))
            GL.Vertex3(W_D1, -W_D2, W_D1)
            GL.Vertex3(W_D2, -W_D1, W_D1)
            GL.Vertex3(W_D1, -W_D1, W_D2)
            GL.End()
        End If


        '----------------------------------------
        '上部右上
        myid = 10
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 10, the corner cube where the x = +3, y = +3 and z = +3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        If Obj_id = 0 Then
            GL.Begin(BeginMode.Quads)
            'ポリゴンの描画
            '右面
            GL.Normal3(New Vector3d(1.0F, 0.0F, 0.0F))
            ' Squares on x = +3, y = +3 and z = +3.
            GL.Vertex3(W_D2, W_D1, W_D1)
            GL.Vertex3(W_D2, W_D2, W_D1)
            GL.Vertex3(W_D2, W_D2, W_D2)
            GL.Vertex3(W_D2, W_D1, W_D2)
            '上
            GL.Normal3(New Vector3d(0.0F, 1.0F, 0.0F))
            GL.Vertex3(W_D2, W_D2, W_D1)
            GL.Vertex3(W_D1, W_D2, W_D1)
            GL.Vertex3(W_D1, W_D2, W_D2)
            GL.Vertex3(W_D2, W_D2, W_D2)
            GL.Normal3(New Vector3d(0.0F, 0.0F, 1.0F))
            GL.Vertex3(W_D2, W_D1, W_D2)
            GL.Vertex3(W_D2, W_D2, W_D2)
            GL.Vertex3(W_D1, W_D2, W_D2)
            GL.Vertex3(W_D1, W_D1, W_D2)
            GL.End()
        Else
            GL.Begin(BeginMode.Triangles)
            ' The corner triangle through (3, 2, 2), (2, 3, 2) and (2, 2, 3), with normal (0.5774,
            ' 0.5774, 0.5774).
            GL.Normal3(New Vector3d(W_1d3, W_1d3, W_1d3))
            GL.Vertex3(W_D2, W_D1, W_D1)
            GL.Vertex3(W_D1, W_D2, W_D1)
            GL.Vertex3(W_D1, W_D1, W_D2)
            GL.End()
        End If


        '----------------------------------------
        'こちら向き左下
        myid = 62
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 62, the corner cube where the x = -3, y = -3 and z = -3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        If Obj_id = 0 Then
            GL.Begin(BeginMode.Quads)
            'ポリゴンの描画
            '左面
            GL.Normal3(New Vector3d(-1.0F, 0.0F, 0.0F))
            ' Squares on x = -3, y = -3 and z = -3, with z between -2 and -3.
            GL.Vertex3(-W_D2, -W_D1, -W_D2)
            GL.Vertex3(-W_D2, -W_D2, -W_D2)
            GL.Vertex3(-W_D2, -W_D2, -W_D1)
            GL.Vertex3(-W_D2, -W_D1, -W_D1)
            '下
            GL.Normal3(New Vector3d(0.0F, -1.0F, 0.0F))
            GL.Vertex3(-W_D2, -W_D2, -W_D2)
            GL.Vertex3(-W_D1, -W_D2, -W_D2)
            GL.Vertex3(-W_D1, -W_D2, -W_D1)
            GL.Vertex3(-W_D2, -W_D2, -W_D1)
            GL.Normal3(New Vector3d(0.0F, 0.0F, -1.0F))
            GL.Vertex3(-W_D1, -W_D2, -W_D2)
            GL.Vertex3(-W_D2, -W_D2, -W_D2)
            GL.Vertex3(-W_D2, -W_D1, -W_D2)
            GL.Vertex3(-W_D1, -W_D1, -W_D2)
            GL.End()
        Else
            GL.Begin(BeginMode.Triangles)
            ' The corner triangle through (-2, -2, -3), (-2, -3, -2) and (-3, -2, -2), with a
            ' normal toward (-1, -1, -1).
            GL.Normal3(New Vector3d(-W_1d3, -W_1d3, -W_1d3))
            GL.Vertex3(-W_D1, -W_D1, -W_D2)
            GL.Vertex3(-W_D1, -W_D2, -W_D1)
            GL.Vertex3(-W_D2, -W_D1, -W_D1)
            GL.End()
        End If

        '----------------------------------------
        'こちら向き左上
        myid = 60
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 60, the corner cube where the x = -3, y = +3 and z = -3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        If Obj_id = 0 Then
            GL.Begin(BeginMode.Quads)
            'ポリゴンの描画
            '左面
            GL.Normal3(New Vector3d(-1.0F, 0.0F, 0.0F))
            ' Squares on x = -3, y = +3 and z = -3.
            GL.Vertex3(-W_D2, W_D2, -W_D2)
            GL.Vertex3(-W_D2, W_D1, -W_D2)
            GL.Vertex3(-W_D2, W_D1, -W_D1)
            GL.Vertex3(-W_D2, W_D2, -W_D1)
            '上
            GL.Normal3(New Vector3d(0.0F, 1.0F, 0.0F))
            GL.Vertex3(-W_D1, W_D2, -W_D2)
            GL.Vertex3(-W_D2, W_D2, -W_D2)
            GL.Vertex3(-W_D2, W_D2, -W_D1)
            GL.Vertex3(-W_D1, W_D2, -W_D1)
            GL.Normal3(New Vector3d(0.0F, 0.0F, -1.0F))
            GL.Vertex3(-W_D2, W_D1, -W_D2)
            GL.Vertex3(-W_D2, W_D2, -W_D2)
            GL.Vertex3(-W_D1, W_D2, -W_D2)
            GL.Vertex3(-W_D1, W_D1, -W_D2)
            GL.End()
        Else
            GL.Begin(BeginMode.Triangles)
            ' The corner triangle through (-2, 2, -3), (-3, 2, -2) and (-2, 3, -2), with a normal
            ' toward (-1, 1, -1).
            GL.Normal3(New Vector3d(-W_1d3, W_1d3, -W_1d3))
            GL.Vertex3(-W_D1, W_D1, -W_D2)
            GL.Vertex3(-W_D2, W_D1, -W_D1)
            GL.Vertex3(-W_D1, W_D2, -W_D1)
            GL.End()
        End If

        '----------------------------------------
        'こちら向き右下
        myid = 64
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 64, the corner cube where the x = +3, y = -3 and z = -3 faces meet.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        If Obj_id = 0 Then
            GL.Begin(BeginMode.Quads)
            'ポリゴンの描画
            '左面
            GL.Normal3(New Vector3d(1.0F, 0.0F, 0.0F))
            ' Squares on x = +3, y = -3 and z = -3.
            GL.Vertex3(W_D2, -W_D2, -W_D2)
            GL.Vertex3(W_D2, -W_D1, -W_D2)
            GL.Vertex3(W_D2, -W_D1, -W_D1)
            GL.Vertex3(W_D2, -W_D2, -W_D1)
            '下
            GL.Normal3(New Vector3d(0.0F, -1.0F, 0.0F))
            GL.Vertex3(W_D1, -W_D2, -W_D2)
            GL.Vertex3(W_D2, -W_D2, -W_D2)
            GL.Vertex3(W_D2, -W_D2, -W_D1)
            GL.Vertex3(W_D1, -W_D2, -W_D1)
            GL.Normal3(New Vector3d(0.0F, 0.0F, -1.0F))
            GL.Vertex3(W_D2, -W_D1, -W_D2)
            GL.Vertex3(W_D2, -W_D2, -W_D2)
            GL.Vertex3(W_D1, -W_D2, -W_D2)
            GL.Vertex3(W_D1, -W_D1, -W_D2)
            GL.End()
        Else
            GL.Begin(BeginMode.Triangles)
            ' The corner triangle through (2, -2, -3), (3, -2, -2) and (2, -3, -2), with a normal
            ' toward (1, -1, -1).
            GL.Normal3(New Vector3d(W_1d3, -W_1d3, -W_1d3))
            GL.Vertex3(W_D1, -W_D1, -W_D2)
            GL.Vertex3(W_D2, -W_D1, -W_D1)
            GL.Vertex3(W_D1, -W_D2, -W_D1)
            GL.End()
        End If

        '----------------------------------------
        'こちら向き右上
        myid = 58
        'ロードネーム
        If selectsw = 1 Then
            'ロード
            GL.LoadName(myid) 'When rendering is enabled, the configuration. Otherwise nothing happens
        End If
        ' Piece 58, the corner cube where the x = +3, y = +3 and z = -3 faces meet; it is the last
        ' of the 26 pieces.
        If selectsw = 0 And myid = ViewCube_SelectedPartId Then
            '選択時のみの色設定
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, mycolor) ' 散乱光による物体の色が指定される
        Else
            GL.Material(MaterialFace.Front, MaterialParameter.Diffuse, Color.White) ' 散乱光による物体の色が指定される
        End If

        If Obj_id = 0 Then
            GL.Begin(BeginMode.Quads)
            'ポリゴンの描画
            '左面
            GL.Normal3(New Vector3d(1.0F, 0.0F, 0.0F))
            ' Squares on x = +3, y = +3 and z = -3.
            GL.Vertex3(W_D2, W_D1, -W_D2)
            GL.Vertex3(W_D2, W_D2, -W_D2)
            GL.Vertex3(W_D2, W_D2, -W_D1)
            GL.Vertex3(W_D2, W_D1, -W_D1)
            '上
            GL.Normal3(New Vector3d(0.0F, 1.0F, 0.0F))
            GL.Vertex3(W_D2, W_D2, -W_D2)
            GL.Vertex3(W_D1, W_D2, -W_D2)
            GL.Vertex3(W_D1, W_D2, -W_D1)
            GL.Vertex3(W_D2, W_D2, -W_D1)
            GL.Normal3(New Vector3d(0.0F, 0.0F, -1.0F))
            GL.Vertex3(W_D1, W_D2, -W_D2)
            GL.Vertex3(W_D2, W_D2, -W_D2)
            GL.Vertex3(W_D2, W_D1, -W_D2)
            GL.Vertex3(W_D1, W_D1, -W_D2)
            GL.End()
        Else
            GL.Begin(BeginMode.Triangles)
            ' The corner triangle through (2, 2, -3), (2, 3, -2) and (3, 2, -2), with a normal
            ' toward (1, 1, -1).
            GL.Normal3(New Vector3d(W_1d3, W_1d3, -W_1d3))
            GL.Vertex3(W_D1, W_D1, -W_D2)
            GL.Vertex3(W_D1, W_D2, -W_D1)
            GL.Vertex3(W_D2, W_D1, -W_D1)
            GL.End()
        End If

        ' Only the slanted style gets outlines. They trace the six face squares and the eight
        ' corner triangles, and they are drawn after every piece. No LoadName precedes them, so in
        ' the selection pass any hit on them is recorded under name 58.
        If Obj_id <> 0 Then
            '細長
            GL.LineWidth(1.0)
            ' The current colour sets the line colour only while lighting is off. With lighting
            ' on, vertices take their colour from the material instead, which is why lighting is
            ' disabled on the next line.
            GL.Color3(0.0, 0.0, 0.0)
            GL.Disable(EnableCap.Lighting)
            ' Outline of the x = -3 face square, using the same four corners as its textured quad.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(-W_D2, W_D1, -W_D1)
            GL.Vertex3(-W_D2, -W_D1, -W_D1)
            GL.Vertex3(-W_D2, -W_D1, W_D1)
            GL.Vertex3(-W_D2, W_D1, W_D1)
            GL.End()
            ' Outline of the y = -3 face square.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(-W_D1, -W_D2, -W_D1)
            GL.Vertex3(W_D1, -W_D2, -W_D1)
            GL.Vertex3(W_D1, -W_D2, W_D1)
            GL.Vertex3(-W_D1, -W_D2, W_D1)
            GL.End()
            ' Outline of the x = +3 face square.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(W_D2, -W_D1, -W_D1)
            GL.Vertex3(W_D2, W_D1, -W_D1)
            GL.Vertex3(W_D2, W_D1, W_D1)
            GL.Vertex3(W_D2, -W_D1, W_D1)
            GL.End()
            ' Outline of the y = +3 face square.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(W_D1, W_D2, -W_D1)
            GL.Vertex3(-W_D1, W_D2, -W_D1)
            GL.Vertex3(-W_D1, W_D2, W_D1)
            GL.Vertex3(W_D1, W_D2, W_D1)
            GL.End()

            ' Outline of the z = +3 face square.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(-W_D1, W_D1, W_D2)
            GL.Vertex3(-W_D1, -W_D1, W_D2)
            GL.Vertex3(W_D1, -W_D1, W_D2)
            GL.Vertex3(W_D1, W_D1, W_D2)
            GL.End()
            ' Outline of the z = -3 face square.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(-W_D1, W_D1, -W_D2)
            GL.Vertex3(W_D1, W_D1, -W_D2)
            GL.Vertex3(W_D1, -W_D1, -W_D2)
            GL.Vertex3(-W_D1, -W_D1, -W_D2)
            GL.End()

            ' The first of eight triangle outlines, matching the corner triangles of pieces 14,
            ' 12, 16 and 10 on the z = +3 side.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(-W_D2, -W_D1, W_D1)
            GL.Vertex3(-W_D1, -W_D2, W_D1)
            GL.Vertex3(-W_D1, -W_D1, W_D2)
            GL.End()
            ' Outline of the triangle for the (-X, +Y, +Z) corner.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(-W_D1, W_D2, W_D1)
            GL.Vertex3(-W_D2, W_D1, W_D1)
            GL.Vertex3(-W_D1, W_D1, W_D2)
            GL.End()
            ' Outline of the triangle for the (+X, -Y, +Z) corner.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(W_D1, -W_D2, W_D1)
            GL.Vertex3(W_D2, -W_D1, W_D1)
            GL.Vertex3(W_D1, -W_D1, W_D2)
            GL.End()
            ' Outline of the triangle for the (+X, +Y, +Z) corner.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(W_D2, W_D1, W_D1)
            GL.Vertex3(W_D1, W_D2, W_D1)
            GL.Vertex3(W_D1, W_D1, W_D2)
            GL.End()

            ' From here, the outlines match the corner triangles of pieces 62, 60, 64 and 58 on
            ' the z = -3 side.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(-W_D1, -W_D1, -W_D2)
            GL.Vertex3(-W_D1, -W_D2, -W_D1)
            GL.Vertex3(-W_D2, -W_D1, -W_D1)
            GL.End()
            ' Outline of the triangle for the (-X, +Y, -Z) corner.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(-W_D1, W_D1, -W_D2)
            GL.Vertex3(-W_D2, W_D1, -W_D1)
            GL.Vertex3(-W_D1, W_D2, -W_D1)
            GL.End()
            ' Outline of the triangle for the (+X, -Y, -Z) corner.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(W_D1, -W_D1, -W_D2)
            GL.Vertex3(W_D2, -W_D1, -W_D1)
            GL.Vertex3(W_D1, -W_D2, -W_D1)
            GL.End()
            ' Outline of the triangle for the (+X, +Y, -Z) corner.
            GL.Begin(BeginMode.LineLoop)
            GL.Vertex3(W_D1, W_D1, -W_D2)
            GL.Vertex3(W_D1, W_D2, -W_D1)
            GL.Vertex3(W_D2, W_D1, -W_D1)
            GL.End()
            ' Lighting is switched on whatever its state was before the outlines. The black
            ' current colour set above stays current after the method returns.
            GL.Enable(EnableCap.Lighting)


            '----------------------------------------
        End If
    End Sub

End Class
