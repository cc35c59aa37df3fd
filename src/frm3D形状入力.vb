' Runs a form with two OpenGL views: a main view that draws the part geometry in PltParts, and a
' small view-cube control that snaps the main camera to a preset direction. A shared MouseState
' value selects the interaction: 0 rotates, 1 pans, -1 is idle, and 11 to 15 are picking modes
' whose results the main Paint handler draws as screen-space markers and text labels. Mouse
' handlers only change camera variables, selection indices or MouseState and then call Refresh, so
' all drawing happens in the Paint handlers. A tree view of layers and parts writes a Dispflag for
' each entry of PltParts.Layer, matched by tree order.
Imports OpenTK
Imports OpenTK.Graphics
Imports OpenTK.Graphics.OpenGL



Imports System.Math
Imports System.Windows.Forms

Imports System.Drawing.Imaging

Partial Public Class frm3D形状入力
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Part collection whose Item list holds face points, volume, centroid and layer number, and
    ''' whose Layer list receives the display flags set from the tree view.
    ''' </summary>
    Dim PltParts As AsPltParts
    ''' <summary>
    ''' Per-layer results (name, volume, centroid), indexed by a part's 1-based LayerNo minus one in
    ''' MouseState 15.
    ''' </summary>
    Dim PltVol As List(Of PartsVolume)

    ''' <summary>
    ''' Set only when the user clicks a tree label or check box, so AfterCheck reacts to user clicks
    ''' and ignores checks made by code.
    ''' </summary>
    Dim TreeViewClick As Boolean

    ''' <summary>
    ''' Surface point hit by the last part pick; it becomes the rotation center when
    ''' RotationCenterSw is 2.
    ''' </summary>
    Dim SelPartsCrossPnt As Vector3d

    Dim RotationCenter As Vector3d

    ''' <summary>
    ''' Last mouse position of a left drag; reset after every move so each MouseMove applies only
    ''' the increment since the previous event.
    ''' </summary>
    Dim rotateStart As Vector2
    Dim rotateEnd As Vector2
    Dim rotateDelta As Vector2

    ''' <summary>
    ''' Same incremental scheme as the rotate vectors, for right-button panning.
    ''' </summary>
    Dim panStart As Vector2
    Dim panEnd As Vector2
    Dim panDelta As Vector2

    ''' <summary>
    ''' First point of a two-point distance measurement, copied from the picked face vertex when
    ''' MouseState moves from 13 to 14.
    ''' </summary>
    Dim SelectP1 As Vector3d

    Dim Vbo_OutLineId As UInteger


    ''' <summary>
    ''' Each GLControl has its own context, so MakeCurrent must run before any GL call to direct it
    ''' to this control.
    ''' </summary>
    Private Sub GlControl1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlControl1.Load
        GlControl1.MakeCurrent()
        GL.Enable(EnableCap.DepthTest)
        GL.Enable(EnableCap.CullFace)
        GL.CullFace(CullFaceMode.Back)

        Dim MAX_LIGHT_NUM As Integer
        GL.GetInteger(GetPName.MaxLights, MAX_LIGHT_NUM)

        GL.Enable(EnableCap.Lighting)
        GL.Enable(EnableCap.Light0)

        ' With ColorMaterial on, the GL.Color calls made while drawing set the ambient and diffuse
        ' material of front faces, so geometry needs no separate material calls.
        GL.ColorMaterial(MaterialFace.Front, ColorMaterialParameter.AmbientAndDiffuse)
        GL.Enable(EnableCap.ColorMaterial)

        'アルファブレンド
        GL.Enable(EnableCap.Blend)
        GL.BlendFunc(BlendingFactorSrc.SrcAlpha, BlendingFactorDest.OneMinusSrcAlpha)
    End Sub

    Private Sub GlControl1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GlControl1.Paint
        GlControl1.MakeCurrent()
        ' Clears to opaque black or white depending on the background radio buttons; the view-cube
        ' control uses the same choice.
        If RadioButton1_1.Checked = True Then
            GL.ClearColor(0, 0, 0, 0)
        ElseIf RadioButton1_2.Checked = True Then
            GL.ClearColor(1, 1, 1, 1)
        End If
        GL.Clear(ClearBufferMask.ColorBufferBit)
        GL.Clear(ClearBufferMask.DepthBufferBit)

        ' The modelview matrix is set before the light positions are passed, because
        ' fixed-function OpenGL transforms a light position by the modelview matrix current at the
        ' time of the call.
        SetModelViewTransform()

        GL.Enable(EnableCap.Lighting)
        If Light0Sw = 1 Then
            GL.Light(LightName.Light0, LightParameter.Ambient, AmbientColor)
            GL.Light(LightName.Light0, LightParameter.Diffuse, DiffuseColor)
            GL.Light(LightName.Light0, LightParameter.Specular, SpecularColor)
            GL.Enable(EnableCap.Light0)
            GL.Light(LightName.Light0, LightParameter.Position, light0Pos)
        End If
        If Light1Sw = 1 Then
            GL.Light(LightName.Light1, LightParameter.Ambient, Ambient1Color)
            GL.Light(LightName.Light1, LightParameter.Diffuse, Diffuse1Color)
            GL.Light(LightName.Light1, LightParameter.Specular, Specular1Color)
            GL.Enable(EnableCap.Light1)
            GL.Light(LightName.Light1, LightParameter.Position, light1Pos)
        Else
            ' When Light1 is off it stays enabled but with all-zero colors, so it adds nothing to
            ' the lighting.
            GL.Light(LightName.Light1, LightParameter.Ambient, New Single() {0, 0, 0, 0})
            GL.Light(LightName.Light1, LightParameter.Diffuse, New Single() {0, 0, 0, 0})
            GL.Light(LightName.Light1, LightParameter.Specular, New Single() {0, 0, 0, 0})
            GL.Enable(EnableCap.Light1)
        End If

        DrawVboArray()

        ' The rotation-center marker is shown only while a left drag is rotating the view.
        If MouseState = 0 Then
            DrawRotationCenterPoint(RotationCenter, 8)
        End If
        ' Depth test and lighting are off so the axis lines draw on top of the model in flat
        ' colors: red along X, blue along Y, green along Z, each two units long.
        GL.Disable(EnableCap.DepthTest)
        GL.Disable(EnableCap.Lighting)
        GL.LineWidth(2)
        GL.Begin(BeginMode.Lines)
        GL.Color3(1.0, 0.0, 0.0) : GL.Vertex3(0, 0, 0) : GL.Vertex3(2, 0, 0)
        GL.Color3(0.0, 0.0, 1.0) : GL.Vertex3(0, 0, 0) : GL.Vertex3(0, 2, 0)
        GL.Color3(0.0, 1.0, 0.0) : GL.Vertex3(0, 0, 0) : GL.Vertex3(0, 0, 2)
        GL.End()
        GL.Enable(EnableCap.Lighting)
        GL.Enable(EnableCap.DepthTest)

        ' Without WPF (Mono) OpenTK_DrawStringTexture cannot load: the frame is swapped without labels.
        Try
        ' Overlays for the picking modes: 12 and 13 mark the vertex under the cursor, and 14
        ' additionally marks the stored first point and draws the measured segment.
        If ((MouseState = 12) Or (MouseState = 13) Or (MouseState = 14)) And (SelPntIdx >= 0) And (SelPntIdxParts >= 0) Then
            ' Projects the picked vertex to window coordinates using the current viewport,
            ' modelview and projection; the first two entries of ScreenZ are then used as the
            ' screen x and y of the marker.
            Dim M(15) As Double
            Dim P(15) As Double
            Dim V(3) As Integer
            Dim ScreenZ(2) As Double
            GL.GetInteger(GetPName.Viewport, V)
            GL.GetDouble(GetPName.ModelviewMatrix, M)
            GL.GetDouble(GetPName.ProjectionMatrix, P)

            OpenTK_GluProject(PltParts.Item(SelPntIdxParts).face_p(SelPntIdx).X, _
                              PltParts.Item(SelPntIdxParts).face_p(SelPntIdx).Y, _
                              PltParts.Item(SelPntIdxParts).face_p(SelPntIdx).Z, _
                              M, _
                              P, _
                              V, _
                              ScreenZ)

            ' Both matrices are pushed and replaced with a pixel-space orthographic view whose
            ' origin is the top-left corner, then popped afterwards, so the 3D transforms stay
            ' intact for the text labels drawn later in this handler.
            GL.MatrixMode(MatrixMode.Projection)
            GL.PushMatrix()       '行列をスタックに入れる
            GL.LoadIdentity()    'ビューを初期化(以後行列計算なし)
            '2D表示になおす
            GL.Ortho(0, CDbl(GlControl1.Width), CDbl(GlControl1.Height), 0, -1, 1)
            GL.MatrixMode(MatrixMode.Modelview)
            GL.PushMatrix()       '行列をスタックに入れる
            GL.LoadIdentity()    'ビューを初期化(以後行列計算なし)

            GL.Disable(EnableCap.DepthTest)
            GL.Disable(EnableCap.Lighting)

            GL.Color3(1.0, 1.0, 0.0)
            DrawPickPointScreen(ScreenZ(0), ScreenZ(1), 4)

            GL.Enable(EnableCap.Lighting)
            GL.Enable(EnableCap.DepthTest)

            GL.MatrixMode(MatrixMode.Modelview)
            GL.PopMatrix()
            GL.MatrixMode(MatrixMode.Projection)
            GL.PopMatrix()

            ' Only mode 12 shows the vertex coordinates, formatted to three decimals.
            If MouseState = 12 Then
                Dim WPnt As New Vector3d(PltParts.Item(SelPntIdxParts).face_p(SelPntIdx))
                Dim Msg As String = "X=" + Format(WPnt.X, "0.000") + vbNewLine + "Y=" + Format(WPnt.Y, "0.000") + vbNewLine + "Z=" + Format(WPnt.Z, "0.000")
                OpenTK_DrawStringTexture(Msg, StringFntSz, PntTextureID, WPnt, 3)
            End If
        End If

        ' Mode 11 labels the selected part with its volume to six decimals and its centroid,
        ' placed at the centroid.
        If (MouseState = 11) And (SelPartsIdx >= 0) Then
            Dim GP As New Vector3d(PltParts.Item(SelPartsIdx).g)
            Dim Msg As String = "V=" + Format(PltParts.Item(SelPartsIdx).vol, "0.000000") + vbNewLine + _
                                "GX=" + Format(GP.X, "0.000") + vbNewLine + _
                                "GY=" + Format(GP.Y, "0.000") + vbNewLine + _
                                "GZ=" + Format(GP.Z, "0.000")
            OpenTK_DrawStringTexture(Msg, StringFntSz, VolTextureID, GP, 4)
        End If
        ' Mode 15 shows the volume and centroid of the whole layer the selected part belongs to,
        ' converting its 1-based LayerNo to a 0-based index into PltVol; for example, LayerNo 3
        ' reads PltVol(2).
        If (MouseState = 15) And (SelPartsIdx >= 0) Then
            Dim LayerIdx As Integer = PltParts.Item(SelPartsIdx).LayerNo - 1
            Dim GP As New Vector3d(PltVol(LayerIdx).Gp)
            Dim Msg As String = PltVol(LayerIdx).Nm & vbNewLine & _
                                "V=" + Format(PltVol(LayerIdx).Vv, "0.000000") + vbNewLine + _
                                "GX=" + Format(GP.X, "0.000") + vbNewLine + _
                                "GY=" + Format(GP.Y, "0.000") + vbNewLine + _
                                "GZ=" + Format(GP.Z, "0.000")
            OpenTK_DrawStringTexture(Msg, StringFntSz, VolTextureID, GP, 5)
        End If

        If (MouseState = 14) And (SelPntIdx >= 0) And (SelPntIdxParts >= 0) Then
            Dim M(15) As Double
            Dim P(15) As Double
            Dim V(3) As Integer
            Dim ScreenZ(2) As Double

            GL.GetInteger(GetPName.Viewport, V)
            GL.GetDouble(GetPName.ModelviewMatrix, M)
            GL.GetDouble(GetPName.ProjectionMatrix, P)
            ' Projects the stored first point the same way the hovered vertex is projected above,
            ' so both ends of the measurement get a screen marker.
            OpenTK_GluProject(SelectP1.X, _
                              SelectP1.Y, _
                              SelectP1.Z, _
                              M, _
                              P, _
                              V, ScreenZ)

            GL.MatrixMode(MatrixMode.Projection)
            GL.PushMatrix()       '行列をスタックに入れる
            GL.LoadIdentity()    'ビューを初期化(以後行列計算なし)
            '2D表示になおす
            GL.Ortho(0, CDbl(GlControl1.Width), CDbl(GlControl1.Height), 0, -1, 1)
            GL.MatrixMode(MatrixMode.Modelview)
            GL.PushMatrix()       '行列をスタックに入れる
            GL.LoadIdentity()    'ビューを初期化(以後行列計算なし)

            GL.Disable(EnableCap.DepthTest)
            GL.Disable(EnableCap.Lighting)

            GL.Color3(1.0, 1.0, 0.0)
            DrawPickPointScreen(ScreenZ(0), ScreenZ(1), 3)

            GL.Enable(EnableCap.Lighting)
            GL.Enable(EnableCap.DepthTest)


            GL.MatrixMode(MatrixMode.Modelview)
            GL.PopMatrix()
            GL.MatrixMode(MatrixMode.Projection)
            GL.PopMatrix()

            ' The segment from the first point to the hovered vertex is drawn in world space with
            ' depth test off, so parts in front never hide it.
            GL.Disable(EnableCap.Lighting)
            GL.Disable(EnableCap.DepthTest)
            GL.Color3(1.0, 1.0, 0.0)
            GL.LineWidth(1.4)
            GL.Begin(BeginMode.Lines)
            GL.Vertex3(SelectP1.X, SelectP1.Y, SelectP1.Z)
            GL.Vertex3(PltParts.Item(SelPntIdxParts).face_p(SelPntIdx).X, _
                       PltParts.Item(SelPntIdxParts).face_p(SelPntIdx).Y, _
                       PltParts.Item(SelPntIdxParts).face_p(SelPntIdx).Z)
            GL.End()
            GL.Enable(EnableCap.Lighting)
            GL.Enable(EnableCap.DepthTest)

            Dim WPnt As New Vector3d(SelectP1)
            Dim Msg As String = "X=" + Format(SelectP1.X, "0.000") + vbNewLine + _
                                "Y=" + Format(SelectP1.Y, "0.000") + vbNewLine + _
                                "Z=" + Format(SelectP1.Z, "0.000")

            ' Distance is the Euclidean length of the difference; for example, points (0,0,0) and
            ' (3,4,0) give L=5.000000, and the label is placed at their midpoint (1.5,2,0).
            Dim DispLen As Double = (SelectP1 - PltParts.Item(SelPntIdxParts).face_p(SelPntIdx)).Length
            Msg = "L=" + Format(DispLen, "0.000000")
            WPnt = (SelectP1 + PltParts.Item(SelPntIdxParts).face_p(SelPntIdx)) * 0.5
            OpenTK_DrawStringTexture(Msg, StringFntSz, LenTextureID, WPnt, 1)
        End If
        Catch ex As System.IO.FileNotFoundException
        End Try

        GlControl1.SwapBuffers()
    End Sub

    Private Sub GlControl1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlControl1.Resize
        GlControl1.MakeCurrent()
        ' Keeps the viewport equal to the control size and rebuilds the projection so the aspect
        ' ratio follows the new size.
        GL.Viewport(0, 0, GlControl1.Width, GlControl1.Height)  '描画の領域設定

        SetProjectionTransform(0)
    End Sub


    ''' <summary>
    ''' Repeats the resize setup once and then stops itself, so each Start of Timer1 gives a single
    ''' deferred viewport and projection update.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        GlControl1.MakeCurrent()
        GL.Viewport(0, 0, GlControl1.Width, GlControl1.Height)  '描画の領域設定
        SetProjectionTransform(0)

        Timer1.Stop()
    End Sub

    Private Sub GlControl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GlControl1.MouseDown
        ' Values below 10 are navigation states; the ElseIf branches handle the picking modes,
        ' where buttons select points or cancel instead of rotating or panning.
        If (MouseState < 10) Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                rotateStart.X = e.X
                rotateStart.Y = e.Y
                MouseState = 0
                ' With RotationCenterSw set to 2, a left press picks a part, and when one is hit,
                ' the point hit on it becomes the new rotation center; on a miss the previous
                ' center is kept.
                If RotationCenterSw = 2 Then
                    PltParts_Picking(e)
                    If SelPartsIdx >= 0 Then
                        RotationCenter = SelPartsCrossPnt
                    Else
                    End If
                Else
                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                panStart.X = e.X
                panStart.Y = e.Y
                MouseState = 1
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            ' In mode 13 a left click on a vertex stores a copy of it as the first point and
            ' advances to mode 14, where the label asks for the second point; a left click in mode
            ' 14 does nothing.
            If MouseState = 13 Then
                PltParts_Picking(e)
                If (SelPntIdx >= 0) And (SelPntIdxParts >= 0) Then
                    SelectP1 = New Vector3d(PltParts.Item(SelPntIdxParts).face_p(SelPntIdx))
                    MouseState = 14
                    Label1.Text = "2点間距離の2点目を選択してください。"
                End If
            ElseIf MouseState = 14 Then

            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click in mode 14 drops the first point and goes back to mode 13; in any
            ' other picking mode it leaves picking entirely, clears all selections and restores
            ' the tree view and buttons.
            If MouseState = 14 Then
                MouseState = 13
                SelPartsIdx = -1
                SelPntIdx = -1
                SelPntIdxParts = -1
                GlControl1.Refresh()
                Label1.Text = "2点間距離の1点目を選択してください。"
            Else
                MouseState = -1
                SelPartsIdx = -1
                SelPntIdx = -1
                SelPntIdxParts = -1
                GlControl1.Refresh()
                As_TreeView1.Visible = True
                Button1.Visible = True
                Button2.Visible = True
                Label1.Visible = False
            End If
        End If

    End Sub

    Private Sub GlControl1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GlControl1.MouseMove
        ' Horizontal drag changes the azimuth and vertical drag changes the polar angle, treating
        ' the full control width or height as one turn; for example, with width 800 and
        ' rotateSpeed 1, a 100-pixel drag subtracts 2π·100/800 ≈ 0.785 rad from thetaDelta.
        If (MouseState = 0) And (e.Button = Windows.Forms.MouseButtons.Left) Then
            rotateEnd.X = e.X
            rotateEnd.Y = e.Y
            rotateDelta = rotateEnd - rotateStart
            '角度の設定
            ' We using screen width & height as a rough measurement of 360 degrees
            Dim DeltaAngle As Double
            DeltaAngle = (PI * 2 * rotateDelta.X / GlControl1.Width) * rotateSpeed
            thetaDelta -= DeltaAngle

            DeltaAngle = (PI * 2 * rotateDelta.Y / GlControl1.Height) * rotateSpeed
            phiDelta -= DeltaAngle

            rotateStart.X = rotateEnd.X
            rotateStart.Y = rotateEnd.Y

            OpenTK_UpdateCameraPosition()
            GlControl1.Refresh()
        ElseIf (MouseState = 1) And (e.Button = Windows.Forms.MouseButtons.Right) Then
            panEnd.X = e.X
            panEnd.Y = e.Y
            panDelta = panEnd - panStart

            OpenTK_Pan(panDelta)

            panStart.X = panEnd.X
            panStart.Y = panEnd.Y
            OpenTK_UpdateCameraPosition()
            GlControl1.Refresh()
        ElseIf (MouseState >= 11) Then
            PltParts_Picking(e)
            GlControl1.Refresh()
        End If
    End Sub

    Private Sub GlControl1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GlControl1.MouseUp
        ' Ends a rotate or pan drag; picking modes above 10 are left untouched so a button release
        ' does not end a measurement.
        If MouseState <= 10 Then
            MouseState = -1
            GlControl1.Refresh()
            ' The tree view and buttons come back only when there is at least one layer to show.
            If PltParts.Layer.Count > 0 Then
                As_TreeView1.Visible = True
                Button1.Visible = True
                Button2.Visible = True
            End If
        End If
    End Sub

    Private Sub GlControl1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GlControl1.MouseWheel
        'マウスのホイールでのみ縮小拡大
        If e.Delta > 0 Then
            OpenTK_DollyOut(0.95)
        Else
            OpenTK_DollyIn(0.95)
        End If

        OpenTK_UpdateCameraPosition()
        GlControl1.Refresh()
    End Sub

    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckedListBox1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' LayerCnt walks the child nodes in tree order as a flat index into PltParts.Layer, so the
        ' tree must hold exactly one child node per layer, in the same order.
        Dim LayerCnt As Integer
        LayerCnt = 0
        For i As Integer = 0 To As_TreeView1.Nodes.Count - 1
            ' TreeViewClick is not set here, so AfterCheck ignores these changes and the loop
            ' itself writes each Dispflag.
            As_TreeView1.Nodes(i).Checked = True
            For K As Integer = 0 To As_TreeView1.Nodes(i).Nodes.Count - 1
                As_TreeView1.Nodes(i).Nodes(K).Checked = True
                PltParts.Layer(LayerCnt).Dispflag = As_TreeView1.Nodes(i).Nodes(K).Checked

                LayerCnt += 1
            Next
        Next
        GlControl1.Refresh()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Same walk as Button1_Click, clearing every check and hiding every layer.
        Dim LayerCnt As Integer

        LayerCnt = 0
        For i As Integer = 0 To As_TreeView1.Nodes.Count - 1
            As_TreeView1.Nodes(i).Checked = False
            For K As Integer = 0 To As_TreeView1.Nodes(i).Nodes.Count - 1
                As_TreeView1.Nodes(i).Nodes(K).Checked = False
                PltParts.Layer(LayerCnt).Dispflag = As_TreeView1.Nodes(i).Nodes(K).Checked

                LayerCnt += 1
            Next
        Next
        GlControl1.Refresh()
    End Sub

    ''' <summary>
    ''' Frees the GPU buffers when the form is disposed.
    ''' </summary>
    Private Sub ModelView_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed


        GL.DeleteBuffers(3, Vbo_PolygonID)
        GL.DeleteBuffer(Vbo_OutLineId)

    End Sub

    Private Sub As_TreeView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles As_TreeView1.MouseDown
        ' Clicking the label toggles the node's check by hand, so a label click acts like a click
        ' on its check box; clicking the check box lets the control toggle it itself, and both
        ' cases set the flag that AfterCheck needs.
        Dim ht As TreeViewHitTestInfo = Me.As_TreeView1.HitTest(e.Location)
        Dim CheckPnt As TreeNode
        If ht.Location = TreeViewHitTestLocations.Label Then
            TreeViewClick = True
            CheckPnt = ht.Node
            CheckPnt.Checked = Not CheckPnt.Checked
        End If
        If ht.Location = TreeViewHitTestLocations.StateImage Then
            TreeViewClick = True
        End If

    End Sub

    Private Sub As_TreeView1_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles As_TreeView1.AfterCheck
        ' The flag is cleared first, so checks made inside this handler, which fire AfterCheck
        ' again, skip the work instead of recursing.
        If TreeViewClick = True Then
            TreeViewClick = False
            Dim CheckPnt As TreeNode

            CheckPnt = e.Node

            ' A Tag of 1 marks a parent node, whose new state is copied to all its child nodes.
            If CheckPnt.Tag = 1 Then
                'レイヤーにチェックのON/OFFを反映

                For Each tn As TreeNode In CheckPnt.Nodes
                    tn.Checked = e.Node.Checked
                Next
            Else
                'パーツにチェックのON/OFFを反映する
                Dim CntTrue As Integer = 0
                ' A parent becomes checked only when every child is checked; for example, with two
                ' of three children checked the parent is cleared.
                For Each tn As TreeNode In CheckPnt.Parent.Nodes
                    If tn.Checked = True Then
                        CntTrue += 1
                    End If
                Next
                If CntTrue = CheckPnt.Parent.Nodes.Count Then
                    e.Node.Parent.Checked = CheckPnt.Checked
                Else
                    e.Node.Parent.Checked = False
                End If
            End If
            ' Rewrites every Dispflag from the tree after any user change, using the same flat
            ' child-node ordering as the buttons.
            Dim LayerCnt As Integer
            LayerCnt = 0
            For i As Integer = 0 To As_TreeView1.Nodes.Count - 1
                For K As Integer = 0 To As_TreeView1.Nodes(i).Nodes.Count - 1
                    PltParts.Layer(LayerCnt).Dispflag = As_TreeView1.Nodes(i).Nodes(K).Checked

                    LayerCnt += 1
                Next
            Next

            'ビューを更新
            GlControl1.Refresh()
        End If

    End Sub


    ''' <summary>
    ''' Sets up the view-cube context: back-face culling, six face textures, its own camera and
    ''' projection.
    ''' </summary>
    Private Sub GlControl2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlControl2.Load

        GlControl2.MakeCurrent()
        GL.Enable(EnableCap.DepthTest)
        GL.Enable(EnableCap.CullFace)
        GL.CullFace(CullFaceMode.Back)

        CreateTexture(My.Resources.Front)
        CreateTexture(My.Resources.Right)
        CreateTexture(My.Resources.Left)
        CreateTexture(My.Resources.Back)
        CreateTexture(My.Resources.Top)
        CreateTexture(My.Resources.Bottom)

        ViewCube_cameraPos_init()

        ViewCube_SetProjectionTransform(0)

        GL.Enable(EnableCap.Lighting)
        'Light0
        Dim light0Pos As Single() = {0.0F, 2.0F, 10.0F, 0.0F}
        GL.Light(LightName.Light0, LightParameter.Position, light0Pos)
        GL.Enable(EnableCap.Light0)


    End Sub

    Private Sub GlControl2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GlControl2.Paint
        GlControl2.MakeCurrent()
        If RadioButton1_1.Checked = True Then
            GL.ClearColor(0, 0, 0, 0)
        ElseIf RadioButton1_2.Checked = True Then
            GL.ClearColor(1, 1, 1, 1)
        End If
        GL.Clear(ClearBufferMask.ColorBufferBit)
        GL.Clear(ClearBufferMask.DepthBufferBit)

        ' The view cube has its own modelview and projection, separate from the main view.
        ViewCube_SetModelViewTransform()


        ViewCube_DrawTexTypeC(0)


        GlControl2.SwapBuffers()

    End Sub


    Private Sub GlControl2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GlControl2.MouseClick
        GlControl2.MakeCurrent()
        ' A face id above zero comes from the last hover pick; the main camera snaps to it, the
        ' projection and light follow, and both views redraw.
        If ViewCube_SelectedPartId > 0 Then
            CameraPos_Change(ViewCube_SelectedPartId)
            SetProjectionTransform(0)
            OpenTK_updateLightPosition()
            GlControl1.Refresh()
            ViewCube_UpdateCameraPosition()
            ' The id is reset so a repeated click without a new hover pick does nothing.
            ViewCube_SelectedPartId = 0

            GlControl2.Refresh()
        End If
    End Sub

    Private Sub GlControl2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GlControl2.MouseMove
        GlControl2.MakeCurrent()
        If e.X >= 0 And e.Y >= 0 Then
            Dim pickGetD(3) As Integer
            GL.GetInteger(GetPName.Viewport, pickGetD)
            Dim pickPosX As Integer = pickGetD(2)
            Dim pickPosY As Integer = pickGetD(3)

            ' Buffer used to collect pick hits around the cursor.
            Dim pickBuffSize As Integer = 4096
            Dim pickBuff(pickBuffSize) As UInteger

            ' Picks over a 5 by 5 pixel region around the cursor: the pre-call prepares picking,
            ' the cube is drawn in pick mode 1, and the post-call returns the id of the face under
            ' the cursor for the click handler.
            ViewCube_PickPre(pickBuffSize, pickBuff, e.X, e.Y, 5, 5)

            ViewCube_DrawTex(1)
            ViewCube_SelectedPartId = ViewCube_PickPost(pickBuff, e.X, e.Y)

            'ビューを更新
            GlControl2.Refresh()
        End If

    End Sub


End Class
