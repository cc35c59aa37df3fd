' Builds and drives a 3D OpenGL view of the parts held in PltParts, and mirrors its blocks and
' layers in a tree view beside the view. SetVboData copies every part's triangles, normals,
' colours and outline segments into GPU buffers, grouped by layer. DataCheck computes the model's
' bounding box, and cameraPos_init uses it to place the camera and the target, store the home
' target in targetPosZero and set ObjectLength. Mouse handling fills the pending phiDelta,
' thetaDelta, pan and drawScale values, which OpenTK_UpdateCameraPosition applies and then clears.
' SetProjectionTransform and SetModelViewTransform turn the shared cameraPos, targetPos and
' cameraUpVec into GL matrices, and PltParts_Picking reads those matrices back to cast a pick ray.
Imports OpenTK
Imports OpenTK.Graphics
Imports OpenTK.Graphics.OpenGL

Partial Public Class frm3D形状入力
    Inherits System.Windows.Forms.Form

    ''//////////////////////////////////////////////////
    ''Form関連
    ''//////////////////////////////////////////////////

    ''//////////////////////////////////////////////////
    ''Open.Tkライブラリ関連
    ''//////////////////////////////////////////////////

    'VisualViewCameraPosition Variables.

    'VisualViewPltForms Variables.

    'MouseEvent

    ''//////////////////////////////////////////////////
    ''Making and Drawing the Solid
    ''//////////////////////////////////////////////////

    Private Sub SetVboData()
        ' Declare the Polygon Array.
        Dim AllPntCount As Integer = 0
        Dim AllLnCount As Integer = 0
        For i As Integer = 0 To PltParts.Item.Count - 1
            AllPntCount = AllPntCount + PltParts.Item(i).face_p.Count
            AllLnCount = AllLnCount + PltParts.Item(i).face_l.Count
        Next
        ReDim Vbo_PolygonVertexArray(AllPntCount) ' Polygons
        ReDim Vbo_PolygonNormalArray(AllPntCount)
        ReDim Vbo_PolygonColourArray(AllPntCount)
        ReDim Vbo_PolygonColourArrayBackup(AllPntCount)

        ReDim Vbo_PolygonLayerStIdx(PltParts.Layer.Count)
        ReDim Vbo_PolygonLayerCount(PltParts.Layer.Count)

        ReDim Vbo_PolygonItemIndex(AllPntCount)
        Vbo_PolygonPntCount = AllPntCount

        ' Declare the OutLine Array.
        ReDim Vbo_OutLineVertexArray(AllLnCount)
        ReDim Vbo_OutLineLayerStIdx(PltParts.Layer.Count)
        ReDim Vbo_OutLineLayerCount(PltParts.Layer.Count)

        ' Set Values.
        Dim J As Integer = 0
        Dim k As Integer = 0
        For Layno As Integer = 0 To PltParts.Layer.Count - 1
            Vbo_PolygonLayerStIdx(Layno) = J
            Vbo_OutLineLayerStIdx(Layno) = k

            For i As Integer = 0 To PltParts.Item.Count - 1
                ' LayerNo is 1-based, so layer slot Layno collects items with LayerNo = Layno + 1;
                ' an item whose LayerNo lies outside 1..Layer.Count is not copied.
                If Layno = PltParts.Item(i).LayerNo - 1 Then
                    ' Polygons
                    For j2 As Integer = 0 To PltParts.Item(i).face_p.Count - 1
                        Vbo_PolygonVertexArray(J).X = PltParts.Item(i).face_p(j2).X
                        Vbo_PolygonVertexArray(J).Y = PltParts.Item(i).face_p(j2).Y
                        Vbo_PolygonVertexArray(J).Z = PltParts.Item(i).face_p(j2).Z
                        Vbo_PolygonNormalArray(J).X = PltParts.Item(i).face_v(j2).X
                        Vbo_PolygonNormalArray(J).Y = PltParts.Item(i).face_v(j2).Y
                        Vbo_PolygonNormalArray(J).Z = PltParts.Item(i).face_v(j2).Z
                        Vbo_PolygonColourArray(J).R = PltParts.Item(i).cRf
                        Vbo_PolygonColourArray(J).G = PltParts.Item(i).cGf
                        Vbo_PolygonColourArray(J).B = PltParts.Item(i).cBf
                        Vbo_PolygonColourArray(J).A = PltParts.Item(i).cA
                        ' The backup holds the part's own colour alongside the drawn colour array,
                        ' which is uploaded as DynamicDraw so that it can be changed later.
                        Vbo_PolygonColourArrayBackup(J).R = PltParts.Item(i).cRf
                        Vbo_PolygonColourArrayBackup(J).G = PltParts.Item(i).cGf
                        Vbo_PolygonColourArrayBackup(J).B = PltParts.Item(i).cBf
                        Vbo_PolygonColourArrayBackup(J).A = PltParts.Item(i).cA
                        ' Maps each vertex back to its owning item index, so a vertex position can
                        ' be traced to the part it came from.
                        Vbo_PolygonItemIndex(J) = i

                        J = J + 1
                    Next
                    ' OutLine
                    For j2 As Integer = 0 To PltParts.Item(i).face_l.Count - 1
                        Vbo_OutLineVertexArray(k).X = PltParts.Item(i).face_l(j2).X
                        Vbo_OutLineVertexArray(k).Y = PltParts.Item(i).face_l(j2).Y
                        Vbo_OutLineVertexArray(k).Z = PltParts.Item(i).face_l(j2).Z

                        k = k + 1
                    Next
                End If
            Next

            ' For example, if layer 0 wrote vertices 0 to 11, J is 12 and the count is 12 - 0 =
            ' 12.
            Vbo_PolygonLayerCount(Layno) = J - Vbo_PolygonLayerStIdx(Layno)
            Vbo_OutLineLayerCount(Layno) = k - Vbo_OutLineLayerStIdx(Layno)
        Next

        ' Set Polygon data to the Vbo
        Vbo_PolygonAllCount = AllPntCount / 3 ' Total number of polygons
        ' Three buffers are created: index 0 holds positions, index 1 normals and index 2 colours.
        GL.GenBuffers(3, Vbo_PolygonID)

        GL.BindBuffer(BufferTarget.ArrayBuffer, Vbo_PolygonID(0))
        ' Byte size is polygons × 3 vertices × 3 doubles × 8 bytes; for 4 polygons that is 288
        ' bytes.
        GL.BufferData(Of Vector3d)(BufferTarget.ArrayBuffer, Vbo_PolygonAllCount * 3 * 3 * 8, _
            Vbo_PolygonVertexArray, BufferUsageHint.StaticDraw)
        GL.BindBuffer(BufferTarget.ArrayBuffer, Vbo_PolygonID(1))
        GL.BufferData(Of Vector3d)(BufferTarget.ArrayBuffer, Vbo_PolygonAllCount * 3 * 3 * 8, _
            Vbo_PolygonNormalArray, BufferUsageHint.StaticDraw)
        GL.BindBuffer(BufferTarget.ArrayBuffer, Vbo_PolygonID(2))
        ' Color4 stores four single-precision floats, hence 4 components × 4 bytes per vertex.
        GL.BufferData(Of Color4)(BufferTarget.ArrayBuffer, Vbo_PolygonAllCount * 3 * 4 * 4, _
            Vbo_PolygonColourArray, BufferUsageHint.DynamicDraw)

        ' Set OutLine data to the Vbo
        Vbo_OutLineAllCount = AllLnCount / 2 ' Total number of OutLine
        Vbo_OutLineId = GL.GenBuffer() ' Create buffers
        GL.BindBuffer(BufferTarget.ArrayBuffer, Vbo_OutLineId)
        GL.BufferData(Of Vector3d)(BufferTarget.ArrayBuffer, Vbo_OutLineAllCount * 2 * 3 * 8, _
            Vbo_OutLineVertexArray, BufferUsageHint.DynamicDraw)

    End Sub
    Private Sub LayerCheckedListBox_Set()

    End Sub
    Private Sub LayerCheckedListBox_ChangeSize()
    End Sub
    Private Sub LayerTreeView_Set()
        Dim Block_idx As Integer
        Dim Layer_idx As Integer

        TreeViewClick = False

        ' BeginUpdate and EndUpdate bracket the rebuild so the tree repaints once rather than once
        ' per added node.
        Me.As_TreeView1.BeginUpdate()
        Me.As_TreeView1.Nodes.Clear()

        'TreeViewにレイヤー、ブロックをセットする。
        For Block_idx = 0 To PltParts.Block.Count - 1
            Me.As_TreeView1.Nodes.Add(PltParts.Block(Block_idx).Name)
            Me.As_TreeView1.Nodes(Block_idx).Checked = True
            Me.As_TreeView1.Nodes(Block_idx).Tag = "1"
        Next
        For Layer_idx = 0 To PltParts.Layer.Count - 1
            ' BlockNo is 1-based; each layer becomes a child of its block, and the node just added
            ' is the last child, hence Count - 1 when checking it and tagging it "2".
            Me.As_TreeView1.Nodes(PltParts.Layer(Layer_idx).BlockNo - 1).Nodes.Add(PltParts.Layer(Layer_idx).Name)
            Me.As_TreeView1.Nodes(PltParts.Layer(Layer_idx).BlockNo - 1).Nodes(Me.As_TreeView1.Nodes(PltParts.Layer(Layer_idx).BlockNo - 1).Nodes.Count - 1).Checked = True
            Me.As_TreeView1.Nodes(PltParts.Layer(Layer_idx).BlockNo - 1).Nodes(Me.As_TreeView1.Nodes(PltParts.Layer(Layer_idx).BlockNo - 1).Nodes.Count - 1).Tag = "2"
        Next

        'すべてのノードを開く
        For i As Integer = 0 To Me.As_TreeView1.Nodes.Count - 1
            Me.As_TreeView1.Nodes(i).Expand()
        Next i

        ' Panelをデータモードにする
        If PltParts.Layer.Count > 0 Then
            Me.As_TreeView1.Visible = True
            Me.Button1.Visible = True
            Me.Button2.Visible = True
        End If

        Me.As_TreeView1.EndUpdate()
    End Sub
    ''' <summary>
    ''' Estimates the tree height at 18 px per row, then docks the tree and the two buttons to the
    ''' bottom of the GL control, or to its top when they do not fit.
    ''' </summary>
    Private Sub LayerTreeView_ChangeSize()
        Dim h As Integer = 0
        Dim h1 As Integer = 6
        Dim nnn As Boolean = False

        Dim countLayer(PltParts.Block.Count - 1) As Integer
        Dim startA2 As Integer = 0

        Using g As System.Drawing.Graphics = Me.CreateGraphics
            For Block_idx As Integer = 0 To PltParts.Block.Count - 1
                h = h + 18
                Dim size As SizeF = g.MeasureString(PltParts.Block(Block_idx).Name, Me.As_TreeView1.Font)
                ' A single extra row is added, at most once, if any name comes within 40 px
                ' (block) or 56 px (indented layer) of the tree width.
                If Me.As_TreeView1.Width - size.Width < 40 And nnn = False Then
                    h = h + 18
                    nnn = True
                End If
                countLayer(Block_idx) = 0
            Next
            For Layer_idx As Integer = 0 To PltParts.Layer.Count - 1
                h = h + 18
                Dim size As SizeF = g.MeasureString(PltParts.Layer(Layer_idx).Name, Me.As_TreeView1.Font)
                If Me.As_TreeView1.Width - size.Width < 56 And nnn = False Then
                    h = h + 18
                    nnn = True
                End If
                countLayer(PltParts.Layer(Layer_idx).BlockNo - 1) += 1
            Next

            For Block_idx As Integer = 0 To PltParts.Block.Count - 1
                ' Each block with fewer than two layers takes one row off. For example, block A
                ' with 2 layers and block B with 1 layer and short names give 5 × 18 = 90, minus
                ' 18 = 72, so the height is 78.
                If countLayer(Block_idx) < 2 Then
                    h = h - 18
                End If
            Next
        End Using

        Me.As_TreeView1.Height = h + h1

        ' The 9 px margin leaves room for the buttons above the tree; when the total would exceed
        ' the GL control, the buttons move to the top and the tree is clipped to the remaining
        ' height.
        If Me.GlControl1.Height - Me.As_TreeView1.Height - Me.Button1.Height - 9 < 0 Then
            'ボタンをスクロールする
            Me.As_TreeView1.Location = New System.Drawing.Point(Me.As_TreeView1.Location.X, Me.Button1.Height + 9)
            Me.As_TreeView1.Height = Me.GlControl1.Height - Me.Button1.Height - 9
            Me.Button1.Location = New System.Drawing.Point(Me.Button1.Location.X, 6)
            Me.Button2.Location = New System.Drawing.Point(Me.Button2.Location.X, 6)
            Me.Timer1.Stop()
            ' Stopping before starting restarts Timer1's interval from zero, even if it was
            ' already running.
            Me.Timer1.Start()
        Else
            'ボタンを通常表示する
            Me.As_TreeView1.Location = New System.Drawing.Point(Me.As_TreeView1.Location.X, Me.GlControl1.Height - Me.As_TreeView1.Height)
            Me.Button1.Location = New System.Drawing.Point(Me.Button1.Location.X, Me.As_TreeView1.Location.Y - Me.Button1.Height - 3)
            Me.Button2.Location = New System.Drawing.Point(Me.Button2.Location.X, Me.As_TreeView1.Location.Y - Me.Button2.Height - 3)
        End If
    End Sub
    ''' <summary>
    ''' Scans only polygon vertices (face_p); outline points do not affect the box, and with no
    ''' vertices the sentinels remain, leaving each min above its max.
    ''' </summary>
    Private Sub DataCheck()
        'CollectionXYZmaximum,minimam
        xmax = -99999999.9
        xmin = +99999999.9
        ymax = -99999999.9
        ymin = +99999999.9
        zmax = -99999999.9
        zmin = +99999999.9
        For i As Integer = 0 To PltParts.Item.Count - 1
            For j As Integer = 0 To PltParts.Item(i).face_p.Count - 1
                If PltParts.Item(i).face_p(j).X < xmin Then xmin = PltParts.Item(i).face_p(j).X
                If PltParts.Item(i).face_p(j).X > xmax Then xmax = PltParts.Item(i).face_p(j).X
                If PltParts.Item(i).face_p(j).Y < ymin Then ymin = PltParts.Item(i).face_p(j).Y
                If PltParts.Item(i).face_p(j).Y > ymax Then ymax = PltParts.Item(i).face_p(j).Y
                If PltParts.Item(i).face_p(j).Z < zmin Then zmin = PltParts.Item(i).face_p(j).Z
                If PltParts.Item(i).face_p(j).Z > zmax Then zmax = PltParts.Item(i).face_p(j).Z
            Next
        Next
    End Sub
    ''' <summary>
    ''' Aims the camera at the centre of the bounding box from a fixed 15° elevation and 225°
    ''' azimuth.
    ''' </summary>
    Private Sub cameraPos_init()
        Dim ax As Double = xmax - xmin
        Dim ay As Double = ymax - ymin
        Dim az As Double = zmax - zmin
        Dim farP As Double = ax
        If farP < ay Then farP = ay
        If farP < az Then farP = az

        Dim xcen As Double = (xmin + xmax) / 2
        Dim ycen As Double = (ymin + ymax) / 2
        Dim zcen As Double = (zmin + zmax) / 2

        Dim theta As Double = 15
        Dim phi As Double = 225

        targetPos.X = xcen
        targetPos.Y = ycen
        targetPos.Z = zcen

        ' Perspective (cameraType 0) uses the half-diagonal of the box and backs off far enough
        ' for it to fit in the field of view with a 25% margin. For example, a half-diagonal of 10
        ' with Fovy 30 gives 10 × 1.25 / tan 15° ≈ 46.6; other camera types use 1.5 × the longest
        ' side.
        If cameraType = 0 Then
            farP = System.Math.Sqrt((xmax - targetPos.X) ^ 2 + (ymax - targetPos.Y) ^ 2 + (zmax - targetPos.Z) ^ 2)
            farP = farP * 1.25 / System.Math.Tan(Fovy / 2 * Math.PI / 180)
        Else
            farP = farP * 1.5
        End If

        ' targetPosZero keeps this home target; CameraPos_Change and the depth range in
        ' SetProjectionTransform measure from it.
        targetPosZero = targetPos
        RotationCenter = targetPos
        cameraPos.X = targetPos.X + farP
        cameraPos.Y = targetPos.Y
        cameraPos.Z = targetPos.Z
        cameraUpVec.X = 0
        cameraUpVec.Y = 0
        cameraUpVec.Z = 1

        ' Spherical offset: theta is elevation above the XY plane and phi is azimuth from +X, so
        ' 225° places the camera on the −X−Y side, looking slightly down. This replaces the +X
        ' position set above.
        Dim v As Vector3d
        v.X = farP * System.Math.Cos(theta * Math.PI / 180) * System.Math.Cos(phi * Math.PI / 180)
        v.Y = farP * System.Math.Cos(theta * Math.PI / 180) * System.Math.Sin(phi * Math.PI / 180)
        v.Z = farP * System.Math.Sin(theta * Math.PI / 180)

        cameraPos = targetPos + v

        ' Half-diagonal of the box rounded after adding 1, so it is never smaller than the model's
        ' bounding radius; SetProjectionTransform uses it as depth padding.
        ObjectLength = Math.Sqrt((xmax - targetPos.X) ^ 2 + (ymax - targetPos.Y) ^ 2 + (zmax - targetPos.Z) ^ 2)
        ObjectLength = Math.Round(ObjectLength + 1)

        If cameraNavi = 0 Then
            cameraUpVec.X = 0
            cameraUpVec.Y = 0
            cameraUpVec.Z = 1
        End If
    End Sub
    ''' <summary>
    ''' Snaps to a preset view while keeping the current camera distance: (DspNo − 1) mod 8 gives
    ''' the azimuth in 45° steps and (DspNo − 1) \ 8 the elevation. For example, DspNo 11 gives 10 →
    ''' elevation 45°, azimuth 90°.
    ''' </summary>
    Private Sub CameraPos_Change(ByVal DspNo As Integer)

        GlControl1.MakeCurrent()

        Dim sw1 As Integer
        Dim sw2 As Integer
        sw2 = Int((DspNo - 1) / 8)
        Math.DivRem(DspNo - 1, 8, sw1)
        Dim theta As Double = 45 * sw2
        Dim phi As Double = 45 * sw1

        ' DspNo 21 would give elevation 90° and DspNo 49 would give 270°, which both look straight
        ' along Z; nudging by 0.01° keeps the view direction from being parallel to the Z up
        ' vector that LookAt needs.
        If DspNo = 21 Then
            theta = 89.99
            phi = 180
        ElseIf DspNo = 49 Then
            theta = 270.01
            phi = 0
        End If

        phi *= Math.PI / 180
        theta *= Math.PI / 180

        Dim cameraVec As Vector3d
        Dim cameraLen As Double
        Dim targetVec As Vector3d

        'Camera position
        targetVec = Vector3d.Subtract(cameraPos, targetPos)
        cameraLen = targetVec.Length

        ' Any pan is discarded: the target goes back home, and the rotation centre follows it
        ' unless RotationCenterSw pins it.
        targetPos = targetPosZero
        If RotationCenterSw = 0 Then RotationCenter = targetPos

        cameraVec.X = cameraLen * System.Math.Cos(theta) * System.Math.Cos(phi)
        cameraVec.Y = cameraLen * System.Math.Cos(theta) * System.Math.Sin(phi)
        cameraVec.Z = cameraLen * System.Math.Sin(theta)

        cameraPos = targetPos + cameraVec

        cameraUpVec.X = 0.0
        cameraUpVec.Y = 0.0
        cameraUpVec.Z = 1.0

    End Sub
    Private Sub SetProjectionTransform(ByVal selectsw As Integer)
        'Select the current matrix (in this case the projection matrix)

        Dim cameraVec As Vector3d
        Dim targ As Vector3d

        GlControl1.MakeCurrent()

        ' selectsw 0 starts from an identity projection; any other value multiplies onto whatever
        ' projection matrix is already loaded.
        If selectsw = 0 Then
            GL.MatrixMode(MatrixMode.Projection)
            GL.LoadIdentity()
        End If
        cameraVec = Vector3d.Subtract(cameraPos, targetPos)
        targ = Vector3d.Subtract(targetPos, targetPosZero)
        ' The depth range spans camera distance ± (pan offset from home + ObjectLength), so the
        ' model stays between the clip planes after panning.
        Dim zNear As Double = cameraVec.Length - targ.Length - ObjectLength
        ' A perspective near plane must be positive, so a near value at or below 0.0001 is clamped
        ' to 0.1.
        If cameraType = 0 And zNear < 0.0001 Then
            zNear = 0.1
        End If
        Dim zFar As Double = cameraVec.Length + targ.Length + ObjectLength
        If cameraType = 0 Then
            Dim matrix As Matrix4d = Matrix4d.CreatePerspectiveFieldOfView(Fovy * Math.PI / 180, CDbl(GlControl1.Width) / GlControl1.Height, zNear, zFar)
            GL.MultMatrix(matrix)
        Else
            ' The orthographic view height equals the camera distance, so zooming (which scales
            ' that distance) also zooms the orthographic view; the width follows the control's
            ' aspect ratio.
            Dim m4dx As Double = cameraVec.Length
            Dim matrix22 As Matrix4d = Matrix4d.CreateOrthographic(m4dx * GlControl1.AspectRatio, m4dx, zNear, zFar)
            GL.MultMatrix(matrix22)
        End If


    End Sub
    Private Sub SetModelViewTransform()

        GlControl1.MakeCurrent()
        ' Builds the view matrix from the shared camera state; LoadMatrix replaces the identity
        ' loaded just before it.
        Dim cp As Matrix4d = Matrix4d.LookAt(cameraPos, targetPos, cameraUpVec)
        'セットカレントマトリックス　オープンGL
        GL.MatrixMode(MatrixMode.Modelview)
        GL.LoadIdentity()
        GL.LoadMatrix(cp)

    End Sub
    ''' <summary>
    ''' Casts a ray through the mouse pixel using the current GL matrices, so the projection and
    ''' modelview must already be set for this frame.
    ''' </summary>
    Private Sub PltParts_Picking(ByVal e As MouseEventArgs)

        GlControl1.MakeCurrent()

        Dim objx As Double
        Dim objy As Double
        Dim objz As Double

        Dim modelview(15) As Double
        Dim projection(15) As Double
        Dim viewport(3) As Integer
        GL.GetInteger(GetPName.Viewport, viewport) 'カレントグ描画パラメータ スクリーン座標の取得
        GL.GetDouble(GetPName.ModelviewMatrix, modelview) 'カレントモデル行列を返す
        GL.GetDouble(GetPName.ProjectionMatrix, projection) 'カレントカメラ行列を返す

        Dim d1 As Double

        d1 = 20 / projection(5) / viewport(3)
        d1 = 0.3

        '(0)Z座標０　２次元座標からObj座標を取得する
        '方向ベクトルの取得（始点)
        OpenTK_GluUnProject(e.X, viewport(3) - e.Y, 0, modelview, projection, viewport, objx, objy, objz)
        Dim pointZero As New Vector3d(objx, objy, objz)

        '(１)Ｚ座標１　２次元座標からObj座標を取得する
        '方向ベクトルの取得（終点)
        OpenTK_GluUnProject(e.X, viewport(3) - e.Y, 1, modelview, projection, viewport, objx, objy, objz)
        Dim pointOne As New Vector3d(objx, objy, objz)

        Dim length As Double
        length = (pointZero - pointOne).Length

        'Action
        If MouseState = 11 Or MouseState = 15 Or MouseState = 0 Then
            SelPartsIdx = PltParts.PickParts(pointZero, pointOne, SelPartsCrossPnt)
        Else
            PltParts.PickPoint(pointZero, pointOne, d1, SelPntIdxParts, SelPntIdx)
        End If

    End Sub
    ''' <summary>
    ''' Applies the deltas gathered by mouse handling, in order: rotate or pan, then zoom, then
    ''' refresh the projection, view cube and light, then clear the deltas so each one is applied
    ''' only once.
    ''' </summary>
    Private Sub OpenTK_UpdateCameraPosition()

        GlControl1.MakeCurrent()

        If MouseState = 0 Then
            ' cameraNavi 0 orbits with Z kept up, 1 uses a trackball about the current up vector,
            ' and any other value uses a trackball about world Z.
            If cameraNavi = 0 Then
                OpenTK_UpdateCameraPosition_Orbit(phiDelta, thetaDelta, RotationCenterSw)
            ElseIf cameraNavi = 1 Then
                OpenTK_UpdateCameraPosition_Trackball(phiDelta, thetaDelta, RotationCenterSw, 0)
            Else
                OpenTK_UpdateCameraPosition_Trackball(phiDelta, thetaDelta, RotationCenterSw, 1)
            End If
        End If

        ' Panning moves the camera and the target by the same vector, so the view direction does
        ' not change.
        If MouseState = 1 Then
            targetPos = Vector3d.Add(targetPos, pan)
            cameraPos = Vector3d.Add(cameraPos, pan)
            If RotationCenterSw = 0 Then RotationCenter = targetPos
        End If

        Dim targetVec As Vector3d
        targetVec = Vector3d.Subtract(cameraPos, targetPos)
        ' Zoom scales the camera-to-target offset: a drawScale of 0.9 moves the camera 10% closer.
        ' The projection is then rebuilt because both clip planes and the orthographic size depend
        ' on this distance.
        targetVec = Vector3d.Multiply(targetVec, drawScale)
        cameraPos = Vector3d.Add(targetVec, targetPos)

        SetProjectionTransform(0)
        ViewCube_UpdateCameraPosition()
        OpenTK_updateLightPosition()

        thetaDelta = 0.0
        phiDelta = 0.0
        drawScale = 1.0
        pan.X = 0.0
        pan.Y = 0.0
        pan.Z = 0.0

    End Sub
    Private Sub OpenTK_UpdateCameraPosition_Orbit(ByVal phi As Double, ByVal theta As Double, ByVal RotCenterSw As Integer)
        GlControl1.MakeCurrent()

        Dim modelview(15) As Double
        GL.GetDouble(GetPName.ModelviewMatrix, modelview)
        Dim eyePosition As Vector3d
        eyePosition.X = -(modelview(0) * modelview(12) + modelview(1) * modelview(13) + modelview(2) * modelview(14))
        eyePosition.Y = -(modelview(4) * modelview(12) + modelview(5) * modelview(13) + modelview(6) * modelview(14))
        eyePosition.Z = -(modelview(8) * modelview(12) + modelview(9) * modelview(13) + modelview(10) * modelview(14))
        Dim eyeDirect As Vector3d
        ' The first column of the modelview rotation is the camera's right axis in world space;
        ' rotating about it tilts the view up or down.
        eyeDirect.X = modelview(0)
        eyeDirect.Y = modelview(4)
        eyeDirect.Z = modelview(8)

        Dim xyVec As Vector3d = Vector3d.Subtract(cameraPos, targetPos)
        Dim xyVecAsp As Double = System.Math.Atan2(xyVec.Y, xyVec.X)
        ' Polar angle of the camera offset from +Z after the tilt; when it would leave (0.00001,
        ' π) the tilt is dropped, so the camera cannot pass over a pole. The turn about Z still
        ' applies.
        Dim xyyAsp As Double = System.Math.Atan2(System.Math.Sqrt(xyVec.X * xyVec.X + xyVec.Y * xyVec.Y), xyVec.Z) + phi
        If xyyAsp > Math.PI Then
            phi = 0
        End If
        If xyyAsp < 0.00001 Then
            phi = 0
        End If
        Dim rhoMat As Matrix4d = Matrix4d.CreateFromAxisAngle(New Vector3d(eyeDirect), phi)
        Dim thetaMat As Matrix4d = Matrix4d.CreateFromAxisAngle(New Vector3d(0, 0, 1), theta)
        Dim phiMat As Matrix4d = Matrix4d.Mult(rhoMat, thetaMat)
        Dim center As Vector3d
        center = RotationCenter
        ' The camera and the target both rotate about RotationCenter, which keeps their relative
        ' offset and lets the orbit pivot somewhere other than the target.
        Dim camPosn1 As Vector3d = Vector3d.Transform(cameraPos - center, phiMat)
        camPosn1 = Vector3d.Add(center, camPosn1)
        Dim camPosn2 As Vector3d = Vector3d.Transform(targetPos - center, phiMat)
        camPosn2 = Vector3d.Add(center, camPosn2)

        cameraPos = camPosn1
        targetPos = camPosn2
        cameraUpVec.X = 0.0
        cameraUpVec.Y = 0.0
        cameraUpVec.Z = 1.0

        GlControl1.Refresh()

    End Sub
    Private Sub OpenTK_UpdateCameraPosition_Trackball(ByVal phi As Double, ByVal theta As Double, ByVal RotCenterSw As Integer, ByVal upFixSw As Integer)
        GlControl1.MakeCurrent()

        Dim modelview(15) As Double
        GL.GetDouble(GetPName.ModelviewMatrix, modelview)
        Dim eyeDirect As Vector3d
        eyeDirect.X = modelview(0)
        eyeDirect.Y = modelview(4)
        eyeDirect.Z = modelview(8)
        Dim tabUpDirect As Vector3d
        tabUpDirect.X = modelview(1)
        tabUpDirect.Y = modelview(5)
        tabUpDirect.Z = modelview(9)

        ' Unlike the orbit, the trackball has no pole limit and also rotates the up vector, so the
        ' camera can roll. upFixSw 0 turns about the current up vector and 1 about world Z.
        Dim rhoQ As Quaterniond = Quaterniond.FromAxisAngle(New Vector3d(eyeDirect), phi)
        Dim thetaQ As Quaterniond
        If upFixSw = 0 Then
            thetaQ = Quaterniond.FromAxisAngle(New Vector3d(cameraUpVec), theta)
        Else
            thetaQ = Quaterniond.FromAxisAngle(New Vector3d(0, 0, 1), theta)
        End If
        ' thetaQ × rhoQ applies the tilt about the right axis first and then the turn.
        Dim phiQ As Quaterniond = Quaterniond.Multiply(thetaQ, rhoQ)
        Dim center As Vector3d
        center = RotationCenter
        Dim camPosn1 As Vector3d = Vector3d.Transform(cameraPos - center, phiQ)
        camPosn1 = Vector3d.Add(center, camPosn1)
        Dim camPosn2 As Vector3d = Vector3d.Transform(targetPos - center, phiQ)
        camPosn2 = Vector3d.Add(center, camPosn2)
        Dim camUpVec As Vector3d = Vector3d.Transform(cameraUpVec, phiQ)

        cameraPos = camPosn1
        targetPos = camPosn2
        cameraUpVec = camUpVec

        GlControl1.Refresh()

    End Sub


End Class
