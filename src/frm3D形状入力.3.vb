' Draws the form's OpenGL scene and holds the camera helpers around it. DrawVboArray draws the
' per-layer triangle and outline buffers, recolouring a picked layer or part for one frame. A text
' label is rendered through WPF into a texture and pasted at a projected screen point. Pan, dolly,
' orthographic projection and two directional lights are derived from the shared fields cameraPos,
' targetPos, cameraUpVec, pan and drawScale. OpenTK_GluProject and OpenTK_GluUnProject map between
' object and window coordinates using matrices read back from the GL context, so their callers
' depend on the modelview and projection already holding the current view.
Imports OpenTK
Imports OpenTK.Graphics.OpenGL
Imports System.Math

Partial Public Class frm3D形状入力
    Inherits System.Windows.Forms.Form

    '選択されている部品番号

    '視野角の設定(単位：Degre)

    'Display Parameter

    'オルソモード時の視域指定

    '左クリック，中クリック，右クリック状態
    '1:右クリック　2:中クリック　4:左クリック

    'Light0の座標

    'Farの値

    '----------- VBO関連 -----------------------------------
    'ポリゴン毎の座標配列      VBO ID
    'ポリゴン毎の法線ベクトル  VBO ID
    'ポリゴン毎の色配列        VBO ID

    'ポリゴン毎の色配列
    'ポリゴン毎の色配列バックアップ

    'Vbo内ポリゴン総数，全領域数

    '領域毎のアレイ位置
    '領域のポリゴン数

    'Vbo内ポリゴン頂点総数

    'アウトライン頂点座標配列 VBO ID
    'アウトライン用ライン数
    'アウトライン用ライン数累積値

    '領域毎のアレイ位置
    '領域のポリゴン数


    'Vboの表示
    Private Sub DrawVboArray()
        ' Colour highlighting works by editing the CPU-side colour array and re-uploading all of
        ' it, then restoring from the backup copy after drawing, so the GPU buffer holds highlight
        ' colours only during this call.
        Dim idx1 As Integer
        Dim idx2 As Integer

        ' State 15 highlights every polygon of the selected part's layer; state 11 further down
        ' highlights only the polygons tagged with the selected part index.
        If MouseState = 15 And SelPartsIdx >= 0 Then
            ' LayerNo counts from 1, while the layer start and count arrays are indexed from 0.
            idx1 = PltParts.Item(SelPartsIdx).LayerNo - 1

            'ピック領域の色をピックカラーに設定
            For idx2 = Vbo_PolygonLayerStIdx(idx1) To Vbo_PolygonLayerStIdx(idx1) + Vbo_PolygonLayerCount(idx1) - 1
                Vbo_PolygonColourArray(idx2).R = 1.0F
                Vbo_PolygonColourArray(idx2).G = 0.3F
                Vbo_PolygonColourArray(idx2).B = 0.75F
            Next
            ' The upload size is polygons × 3 vertices × 4 floats × 4 bytes, which is one Color4
            ' per vertex; for example, 100 triangles upload 4800 bytes.
            GL.BindBuffer(BufferTarget.ArrayBuffer, Vbo_PolygonID(2))
            GL.BufferSubData(Of OpenTK.Graphics.Color4)(BufferTarget.ArrayBuffer, IntPtr.Zero, Vbo_PolygonAllCount * 3 * 4 * 4, Vbo_PolygonColourArray)
        End If

        If MouseState = 11 And SelPartsIdx >= 0 Then
            '部品の色をピックカラーに設定
            For idx2 = 0 To Vbo_PolygonPntCount - 1
                ' Vbo_PolygonItemIndex maps each vertex slot to its part index, so a part spread
                ' over several layers is highlighted everywhere.
                If Vbo_PolygonItemIndex(idx2) = SelPartsIdx Then
                    Vbo_PolygonColourArray(idx2).R = 1.0F
                    Vbo_PolygonColourArray(idx2).G = 1.0F
                    Vbo_PolygonColourArray(idx2).B = 0.0F
                End If
            Next
            GL.BindBuffer(BufferTarget.ArrayBuffer, Vbo_PolygonID(2))
            GL.BufferSubData(Of OpenTK.Graphics.Color4)(BufferTarget.ArrayBuffer, IntPtr.Zero, Vbo_PolygonAllCount * 3 * 4 * 4, Vbo_PolygonColourArray)
        End If

        ' Buffer 0 holds double-precision positions, buffer 1 double normals and buffer 2 RGBA
        ' float colours, all packed tightly with stride 0.
        GL.BindBuffer(BufferTarget.ArrayBuffer, Vbo_PolygonID(0))
        GL.VertexPointer(3, VertexPointerType.Double, 0, 0)

        GL.BindBuffer(BufferTarget.ArrayBuffer, Vbo_PolygonID(1))
        GL.NormalPointer(NormalPointerType.Double, 0, 0)

        GL.BindBuffer(BufferTarget.ArrayBuffer, Vbo_PolygonID(2))
        GL.ColorPointer(4, ColorPointerType.Float, 0, 0)

        ' draw data
        GL.EnableClientState(ArrayCap.VertexArray)
        GL.EnableClientState(ArrayCap.NormalArray)
        GL.EnableClientState(ArrayCap.ColorArray)
        ' Layers with Dispflag False are skipped in every pass, including the outline pass.
        If polygonFill = 1 Then
            'ポリゴン面を表示しない場合はスキップ
            'まず，透過ではない領域を書く
            For idx1 = 0 To PltParts.Layer.Count - 1
                If PltParts.Layer(idx1).Dispflag = False Then
                    Continue For
                End If

                ' Layers whose alpha is not below 1 are drawn first, so that the later pass for
                ' layers whose alpha is not exactly 1 blends over geometry already in the depth
                ' buffer.
                If Not (PltParts.Layer(idx1).cA < 1.0) Then
                    GL.DrawArrays(PrimitiveType.Triangles, Vbo_PolygonLayerStIdx(idx1), Vbo_PolygonLayerCount(idx1))
                End If
            Next
            '透過領域を書く
            For idx1 = 0 To PltParts.Layer.Count - 1
                If PltParts.Layer(idx1).Dispflag = False Then
                    Continue For
                End If

                If PltParts.Layer(idx1).cA <> 1.0 Then
                    GL.DrawArrays(PrimitiveType.Triangles, Vbo_PolygonLayerStIdx(idx1), Vbo_PolygonLayerCount(idx1))
                End If
            Next
        End If

        ' The client states are switched off before the outline pass, which binds only a vertex
        ' array.
        GL.DisableClientState(ArrayCap.VertexArray)
        GL.DisableClientState(ArrayCap.NormalArray)
        GL.DisableClientState(ArrayCap.ColorArray)


        'アウトラインを表示
        If polygonLine = 1 Then
            GL.BindBuffer(BufferTarget.ArrayBuffer, Vbo_OutLineId)
            GL.VertexPointer(3, VertexPointerType.Double, 0, 0)

            GL.EnableClientState(ArrayCap.VertexArray)      ' draw data
            ' With lighting off, the flat GL.Color3 value is used directly: dark grey over filled
            ' faces, white when only outlines are shown.
            GL.Disable(EnableCap.Lighting)
            GL.LineWidth(2.0F)
            If polygonFill = 1 Then
                GL.Color3(0.1, 0.1, 0.1)
            Else
                GL.Color3(1.0, 1.0, 1.0)
            End If
            ' The outline VBO has its own per-layer start and count arrays, read here as
            ' line-vertex counts for PrimitiveType.Lines.
            For idx1 = 0 To PltParts.Layer.Count - 1
                If PltParts.Layer(idx1).Dispflag = False Then
                    Continue For
                End If
                GL.DrawArrays(PrimitiveType.Lines, Vbo_OutLineLayerStIdx(idx1), Vbo_OutLineLayerCount(idx1))
            Next

            ' Lighting is turned back on and the array buffer is unbound so that later
            ' immediate-mode drawing does not read from the outline VBO.
            GL.Enable(EnableCap.Lighting)
            GL.DisableClientState(ArrayCap.VertexArray)
            GL.BindBuffer(BufferTarget.ArrayBuffer, 0)
        End If

        'ピック状態を戻す
        For idx2 = 0 To Vbo_PolygonPntCount - 1
            ' Only RGB is restored; alpha in the working array is never changed by the highlight
            ' code, so it already matches.
            Vbo_PolygonColourArray(idx2).R = Vbo_PolygonColourArrayBackup(idx2).R
            Vbo_PolygonColourArray(idx2).G = Vbo_PolygonColourArrayBackup(idx2).G
            Vbo_PolygonColourArray(idx2).B = Vbo_PolygonColourArrayBackup(idx2).B
        Next
        GL.BindBuffer(BufferTarget.ArrayBuffer, Vbo_PolygonID(2))
        ' This upload runs on every call, even when nothing was highlighted.
        GL.BufferSubData(Of OpenTK.Graphics.Color4)(BufferTarget.ArrayBuffer, IntPtr.Zero, Vbo_PolygonAllCount * 3 * 4 * 4, Vbo_PolygonColourArray)
    End Sub

    '-------------------------------------------------------------------------------
    Public Sub OpenTK_DrawStringTexture(ByVal DrawText As String, ByVal DrawTextSize As Double, ByRef TextureID As Integer, ByVal PickP0 As OpenTK.Vector3d, ByVal nLine As Integer)
        ' Draws blue text on a white box with a 2-pixel dark-blue border, 10 units wider and 5
        ' taller than the text, with the text inset at (5, 2). TextureID must already name a
        ' texture created by the caller; this method only binds and fills it.
        Dim fc As New System.Windows.Media.SolidColorBrush()
        fc.Color = New System.Windows.Media.Color With {.R = 0, .G = 0, .B = 255, .A = 255}
        Dim ftxt As New System.Windows.Media.FormattedText(DrawText, System.Globalization.CultureInfo.GetCultureInfo("en-us"), _
                                               System.Windows.FlowDirection.LeftToRight, New System.Windows.Media.Typeface("ＭＳ ゴシック"), DrawTextSize, fc)

        Dim bgFc As New System.Windows.Media.SolidColorBrush()
        bgFc.Color = New System.Windows.Media.Color With {.R = 255, .G = 255, .B = 255, .A = 255}
        Dim pen = New System.Windows.Media.Pen(System.Windows.Media.Brushes.DarkBlue, 2)

        Dim drawing As New System.Windows.Media.DrawingVisual()
        Using dc = drawing.RenderOpen()
            dc.DrawRectangle(bgFc, pen, New System.Windows.Rect(0, 0, ftxt.Width + 10, ftxt.Height + 5))
            dc.DrawText(ftxt, New System.Windows.Point(5, 2))
        End Using

        '描画するイメージのサイズ
        Dim w As Integer = CInt(ftxt.Width + 10)
        ' At 96 dpi one WPF device-independent unit equals one pixel, so the bitmap size matches
        ' the drawing size.
        Dim h As Integer = CInt(ftxt.Height + 5)
        '画像の解像度（dpiを指定する）
        Dim dpiX As Integer = 96
        Dim dpiY As Integer = 96

        '描画先とするImageオブジェクトを作成する
        Dim bmp As New System.Windows.Media.Imaging.RenderTargetBitmap(w, h, dpiX, dpiY,
                System.Windows.Media.PixelFormats.Pbgra32)
        '描く
        bmp.Render(drawing)

        'PNGエンコーダを作成する
        Dim encoder As New System.Windows.Media.Imaging.PngBitmapEncoder()
        'RenderTargetBitmapをエンコード後の画像として追加する
        '"System.Windows.Media.Imaging.BitmapFrame.Create(RenderTargetBitmap)"と等価
        encoder.Frames.Add(System.Windows.Media.Imaging.BitmapFrame.Create(bmp))
        'ファイルに保存する
        Try
            ' A copy of the label is written as PNG to the current working directory, and any file
            ' error is swallowed.
            Dim fs As System.IO.Stream = System.IO.File.Create("TextToBitmap.png")
            encoder.Save(fs)
            fs.Dispose()
        Catch
        End Try

        Dim wBmap As Integer = bmp.PixelWidth
        Dim hBmap As Integer = bmp.PixelHeight

        'BitmapをBGRAの生バイト配列に変換
        Dim stride As Integer = wBmap * 4

        ' VB array bounds are inclusive, so this holds stride*hBmap+1 bytes; the extra last byte
        ' is zeroed and lies outside what CopyPixels fills.
        Dim pixels As Byte() = New Byte(stride * hBmap) {}
        pixels(stride * hBmap) = Nothing
        Dim rect As New System.Windows.Int32Rect(0, 0, wBmap, hBmap)
        ' Pbgra32 rows copy as B,G,R,A bytes, which matches the PixelFormat.Bgra given to
        ' TexImage2D.
        bmp.CopyPixels(rect, pixels, stride, 0)

        'Shareコンテキストをアクティブにする
        GlControl1.MakeCurrent()

        GL.Enable(EnableCap.Texture2D)

        GL.BindTexture(TextureTarget.Texture2D, TextureID)

        ' The texture is uploaded with its exact pixel size, with no padding to a power of two.
        GL.TexImage2D(TextureTarget.Texture2D, 0, PixelInternalFormat.Rgb, wBmap, hBmap,
                                0, PixelFormat.Bgra, PixelType.UnsignedByte, pixels)

        GL.GenerateMipmap(GenerateMipmapTarget.Texture2D)

        '射影変換座標と投資影変換座標の設定
        '三次元オブジェクト座標から二次元スクリーン座標(PickP0)を求める
        Dim modelviewMatrix(15) As Double
        Dim projectionMatrix(15) As Double
        Dim viewport(3) As Integer
        Dim winPos(2) As Double

        ' The matrices are read before the 2-D setup below replaces them, so PickP0 is projected
        ' with the scene's own view.
        GL.GetInteger(GetPName.Viewport, viewport)
        GL.GetDouble(GetPName.ModelviewMatrix, modelviewMatrix)
        GL.GetDouble(GetPName.ProjectionMatrix, projectionMatrix)

        ' The returned window Y already has a top-left origin, which matches the flipped
        ' orthographic projection set up next.
        OpenTK_GluProject(PickP0.X, PickP0.Y, PickP0.Z, _
                          modelviewMatrix, projectionMatrix, viewport, winPos)

        '2次元投射用の座標系の設定
        GL.MatrixMode(MatrixMode.Projection)
        GL.PushMatrix()
        GL.LoadIdentity()
        ' Passing Height as bottom and 0 as top makes the projection run in pixel units with Y
        ' growing downward, like Windows control coordinates.
        GL.Ortho(0, GlControl1.Width, GlControl1.Height, 0, -1, 1)
        GL.MatrixMode(MatrixMode.Modelview)
        GL.PushMatrix()
        GL.LoadIdentity()

        ' Depth testing is disabled so the label always draws over the model, and lighting is
        ' disabled so the white colour leaves the texture colours unchanged.
        GL.Disable(EnableCap.DepthTest)
        GL.Disable(EnableCap.Lighting)
        GL.Color3(1.0, 1.0, 1.0)

        'テクスチャーのピクセル値の指定
        GL.TexParameter(TextureTarget.Texture2D, TextureParameterName.TextureMinFilter, CInt(TextureMinFilter.Linear))
        GL.TexParameter(TextureTarget.Texture2D, TextureParameterName.TextureMagFilter, CInt(TextureMagFilter.Linear))

        ' The quad sits 4 pixels right of and above the projected point and grows upward. For a
        ' point at (200,150) and an 80×20 bitmap it spans x 204 to 285 and y 146 up to 125.
        ' Texture row 0, the image top, maps to the upper edge, so the text reads upright.
        GL.Begin(BeginMode.Quads)
        GL.TexCoord2(0, 1)
        GL.Vertex2(winPos(0) + 4, winPos(1) - 4)
        GL.TexCoord2(1, 1)
        GL.Vertex2(winPos(0) + 4 + wBmap + 1, winPos(1) - 4)
        GL.TexCoord2(1, 0)
        GL.Vertex2(winPos(0) + 4 + wBmap + 1, winPos(1) - 4 - hBmap - 1)
        GL.TexCoord2(0, 0)
        GL.Vertex2(winPos(0) + 4, winPos(1) - 4 - hBmap - 1)
        GL.End()

        ' Lighting and depth test are turned back on whatever their state was before the call.
        GL.Enable(EnableCap.Lighting)
        GL.Enable(EnableCap.DepthTest)

        '射影変換座標と投資影変換座標を元に戻す
        GL.MatrixMode(MatrixMode.Modelview)
        ' Both matrix stacks are popped in the reverse order of the pushes, which restores the
        ' scene matrices.
        GL.PopMatrix()
        GL.MatrixMode(MatrixMode.Projection)
        GL.PopMatrix()

        GL.Disable(EnableCap.Texture2D)
    End Sub

    '-------------------------------------------------------------------------------
    '正方形点の描画
    '     dpx,dpy：中心点
    '      sz：　 維持範囲
    '-------------------------------------------------------------------------------
    Private Sub DrawPickPointScreen(ByVal dpx As Double, ByVal dpy As Double, ByVal sz As Double)
        ' Draws two concentric square outlines around (dpx, dpy). In a pixel-unit projection the
        ' inner square, one unit smaller, gives a two-pixel-thick frame; for sz = 5 the squares
        ' measure 10×10 and 8×8.
        Dim d As Double

        d = sz

        'ピック点を拡大描画
        GL.Begin(BeginMode.LineLoop)
        GL.Vertex2(dpx - d, dpy - d)
        GL.Vertex2(dpx + d, dpy - d)
        GL.Vertex2(dpx + d, dpy + d)
        GL.Vertex2(dpx - d, dpy + d)
        GL.End()

        d = sz - 1
        '内部ライン
        GL.Begin(BeginMode.LineLoop)
        GL.Vertex2(dpx - d, dpy - d)
        GL.Vertex2(dpx + d, dpy - d)
        GL.Vertex2(dpx + d, dpy + d)
        GL.Vertex2(dpx - d, dpy + d)
        GL.End()
    End Sub
    '-------------------------------------------------------------------------------
    ' マウスクリック位置に小さい四面球を描画
    '-------------------------------------------------------------------------------
    Private Sub DrawRotationCenterPoint(ByVal gp As Vector3d, ByVal sz As Double)

        '再描画設定
        GlControl1.MakeCurrent()

        'ワールドからビュー(カメラ)への変換行列
        Dim modelviewMatrix As Double() = New Double(15) {}
        '射影座標変換行列
        Dim projectionMatrix As Double() = New Double(15) {}
        'gluで返される２次元座標->viewportから相対座標を引いたものになる
        Dim viewport As Integer() = New Integer(3) {}

        ' rate becomes the world-space radius that covers sz pixels on screen, so the marker keeps
        ' a constant screen size as the view zooms.
        Dim rate As Double

        Dim p0 As Vector3d, p1 As Vector3d

        '変換行列をそれぞれの配列に読み込む
        GL.GetDouble(GetPName.ModelviewMatrix, modelviewMatrix)
        GL.GetDouble(GetPName.ProjectionMatrix, projectionMatrix)
        GL.GetInteger(GetPName.Viewport, viewport)

        If cameraType = 1 Then
            ' For an orthographic projection, element 5 is 2/(top-bottom), so world units per
            ' pixel are 2/(P5·viewportHeight). With P5 = 0.02, a 500-pixel viewport and sz = 5,
            ' the radius is 1.0.
            rate = sz * 2 / projectionMatrix(5) / viewport(3)
        Else

            'ピック点を射影変換座標に設定
            Dim winPos As Double() = New Double(2) {}
            ' In perspective mode the centre is projected and then unprojected twice at the same
            ' depth, sz pixels apart, and the distance between the two results is the radius at
            ' that depth.
            OpenTK_GluProject(gp.X, gp.Y, gp.Z, modelviewMatrix, projectionMatrix, viewport, winPos)

            OpenTK_GluUnProject(winPos(0), winPos(1), winPos(2), modelviewMatrix, projectionMatrix, viewport, p0.X, p0.Y, p0.Z)
            OpenTK_GluUnProject(winPos(0) + sz, winPos(1), winPos(2), modelviewMatrix, projectionMatrix, viewport, p1.X, p1.Y, p1.Z)

            rate = Vector3d.Subtract(p0, p1).Length
        End If

        ' Lighting is disabled so the red lines keep their flat colour; the 2-pixel line width
        ' stays set after the method returns.
        GL.Disable(EnableCap.Lighting)
        ' draw data
        GL.LineWidth(2.0F)
        Dim rotCenterPosList As New List(Of List(Of Vector3d))
        Dim gv As Vector3d
        Dim r As Double, t As Double
        Dim rcvCnt As Integer, rchCnt As Integer

        ' The sphere has 24 meridians, one every 15° of azimuth t, each built from 13 points at
        ' 15° steps of polar angle r measured from +Z.
        rcvCnt = 24
        rchCnt = 12
        For i As Integer = 0 To rcvCnt - 1
            rotCenterPosList.Add(New List(Of Vector3d))
            ' Each meridian's points are stored so the next loop can join the points at equal
            ' polar angle into parallels.
            t = (360.0 / rcvCnt) * i

            '水平ライン
            GL.Color3(1.0, 0.0, 0.0)
            GL.Begin(BeginMode.LineStrip)
            For j As Integer = 0 To rchCnt
                r = (180.0 / rchCnt) * j
                gv.X = gp.X + rate * Sin(r * PI / 180) * Cos(t * PI / 180.0)
                gv.Y = gp.Y + rate * Sin(r * PI / 180) * Sin(t * PI / 180.0)
                gv.Z = gp.Z + rate * Cos(r * PI / 180)
                GL.Vertex3(gv)
                rotCenterPosList(i).Add(New Vector3d(gv))
            Next
            GL.End()
        Next

        '垂直ライン
        For j As Integer = 1 To rchCnt - 1
            ' Indices 1 to rchCnt-1 skip the two poles, where all 24 points coincide.
            GL.Color3(1.0, 0.0, 0.0)
            GL.Begin(BeginMode.LineLoop)
            For i As Integer = 0 To rcvCnt - 1
                GL.Vertex3(rotCenterPosList(i)(j))
            Next
            GL.End()
        Next

        GL.Enable(EnableCap.Lighting)
    End Sub

    '-------------------------------------------------------------------------------
    '       OpenTK 標準メソッド作成
    '-------------------------------------------------------------------------------
    Private Sub OpenTK_PanLeft(ByVal distance As Double)
        ' Moves the shared pan offset along the camera's screen-right axis by -distance world
        ' units.
        Dim translation As Vector3d

        'Shareコンテキストをアクティブにする
        GlControl1.MakeCurrent()

        'ワールドからビュー(カメラ)への変換行列
        Dim modelviewMatrix As Double() = New Double(15) {}
        '変換行列をそれぞれの配列に読み込む
        GL.GetDouble(GetPName.ModelviewMatrix, modelviewMatrix)
        ' Elements 0, 4 and 8 of the column-major modelview form its first row, which is the
        ' camera's right axis in world coordinates when the upper 3×3 is a pure rotation.
        translation.X = modelviewMatrix(0)
        translation.Y = modelviewMatrix(4)
        translation.Z = modelviewMatrix(8)

        translation = Vector3d.Multiply(translation, -distance)
        ' Only the pan field changes here; the effect appears once the view is rebuilt from pan
        ' elsewhere.
        pan = Vector3d.Add(pan, translation)

    End Sub

    Private Sub OpenTK_PanUp(ByVal distance As Double)
        ' Elements 1, 5 and 9 form the modelview's second row, the camera's up axis, and the shift
        ' is applied with a positive sign, unlike OpenTK_PanLeft.
        Dim translation As Vector3d

        'Shareコンテキストをアクティブにする
        GlControl1.MakeCurrent()

        'ワールドからビュー(カメラ)への変換行列
        Dim modelviewMatrix As Double() = New Double(15) {}
        '変換行列をそれぞれの配列に読み込む
        GL.GetDouble(GetPName.ModelviewMatrix, modelviewMatrix)
        translation.X = modelviewMatrix(1)
        translation.Y = modelviewMatrix(5)
        translation.Z = modelviewMatrix(9)

        translation = Vector3d.Multiply(translation, distance)
        pan = Vector3d.Add(pan, translation)
    End Sub
    Private Sub OpenTK_Pan(ByVal delta As Vector2)
        ' Converts a mouse delta in pixels into a world-space pan, so the model follows the cursor
        ' at the target's depth.
        Dim distance As Vector3d, dis As Double

        'Shareコンテキストをアクティブにする
        GlControl1.MakeCurrent()

        ' cameraType 0 is handled as perspective; any other value uses the orthographic bounds
        ' read back from the projection.
        If cameraType = 0 Then
            ' initial distance from camera to target (assume this doesn't change)
            distance = Vector3d.Subtract(cameraPos, targetPos)
            dis = distance.Length

            'Determine visible height at target 
            dis = dis * Tan(Fovy / 2 * PI / 180)

            'Pan proportional to screen size in virtual units
            OpenTK_PanLeft(2 * delta.X * dis / GlControl1.Height)
            ' The visible height at the target is 2·dis·tan(Fovy/2). With dis = 100, Fovy = 45°, a
            ' 600-pixel control and delta.X = 30, the pan is 2·30·41.4/600 ≈ 4.14 units.
            OpenTK_PanUp(2 * delta.Y * dis / GlControl1.Height)
        Else
            '射影変換座標と投資影変換座標の設定
            'スクリーン座標を三次元空間へ
            Dim projectionMatrix(15) As Double
            GL.GetDouble(GetPName.ProjectionMatrix, projectionMatrix)
            ' These invert glOrtho's terms P0 = 2/(r-l) and P12 = -(r+l)/(r-l). For example, P0 =
            ' 0.02 and P12 = 0 give left -50 and right 50. The results are stored in the shared
            ' Ortho fields.
            OrthoLeft = (-1.0 - projectionMatrix(12)) / projectionMatrix(0)
            OrthoRight = (1.0 - projectionMatrix(12)) / projectionMatrix(0)
            OrthoBottom = (-1.0 - projectionMatrix(13)) / projectionMatrix(5)
            OrthoTop = (1.0 - projectionMatrix(13)) / projectionMatrix(5)
            ' From P10 = -2/(f-n) and P14 = -(f+n)/(f-n), these expressions give n and f exactly.
            OrthoNear = (projectionMatrix(14) + 1.0) / projectionMatrix(10)
            OrthoFar = (projectionMatrix(14) - 1.0) / projectionMatrix(10)

            ' World units per pixel equal the view width over the control width; a 100-unit view
            ' in 500 pixels pans 0.2 units per pixel.
            OpenTK_PanLeft(delta.X * (OrthoRight - OrthoLeft) / (GlControl1.Width))
            OpenTK_PanUp(delta.Y * (OrthoTop - OrthoBottom) / (GlControl1.Height))
        End If

    End Sub


    ''' <summary>
    ''' Dolly in and out divide and multiply the shared drawScale, so using both with the same
    ''' factor returns the scale to where it started.
    ''' </summary>
    Private Sub OpenTK_DollyIn(ByVal dollyScale As Double)
        drawScale /= dollyScale
    End Sub

    Private Sub OpenTK_DollyOut(ByVal dollyScale As Double)
        drawScale *= dollyScale
    End Sub

    '--------------------------------------------------------------------
    '	　オルソウ時のディスプレイ特性の設定
    '--------------------------------------------------------------------
    Private Sub OpenTK_updateProjectionMatrix()
        ' Builds an orthographic box whose height equals the camera-to-target distance and whose
        ' width is that distance times the aspect ratio, so moving the camera closer zooms in.
        GlControl1.MakeCurrent()

        ' initial distance from camera to target (assume this doesn't change)
        Dim distance As Vector3d = Vector3d.Subtract(cameraPos, targetPos)
        Dim dis As Double = distance.Length

        Dim width As Double = dis * GlControl1.AspectRatio

        GL.MatrixMode(MatrixMode.Projection)
        ' The depth range runs from -FarLength to distance+2·FarLength, which keeps geometry
        ' behind the target and near the camera inside the box. The matrix mode is left as
        ' Projection on return.
        Dim projectionMatrix As Matrix4d = Matrix4d.CreateOrthographic(width, dis, -FarLength, distance.Length + FarLength * 2.0)

        GL.LoadIdentity()
        GL.LoadMatrix(projectionMatrix)

    End Sub

    '--------------------------------------------------------------------
    '	　ライト位置の設定
    '--------------------------------------------------------------------
    Private Sub OpenTK_updateLightPosition()

        Dim rotAxis As Vector3d
        Dim rotAxis0 As Vector3d
        Dim rotAxis1 As Vector3d
        Dim targetCamera As Vector3d

        ' Places two directional lights 45° off the view direction, on opposite diagonals of the
        ' camera's right and up axes, so they follow the camera as it orbits.
        GlControl1.MakeCurrent()

        ' initial distance from camera to target (assume this doesn't change)
        Dim distance As Vector3d = Vector3d.Subtract(cameraPos, targetPos)

        'assume azimuth and elevation are both in radians
        Dim azimuth, elevation As Double
        'first calculate elevation;  need to clamp or flip azimuth here
        azimuth = Math.Atan2(distance.Y, distance.X)

        If (azimuth < 0.0) Then
            azimuth = azimuth + 2.0 * PI
        End If

        elevation = Math.Atan2(distance.Z, Math.Sqrt(distance.X * distance.X + distance.Y * distance.Y))

        If (elevation < 0.0) Then
            elevation = elevation + 2.0 * PI
        End If

        '右側視点ベクトルと上側視点ベクトルを回転し，新しい位置に計算
        '0:Ｘ軸回転 90°	1:Ｙ軸回転	2:Ｚ軸回転
        '2:右手座標系で回す，　1:左手座標系で回す
        Dim view1 As Vector3d = cameraPos - targetPos
        ' view1 points from the target toward the camera; if cameraUpVec is parallel to it, the
        ' cross product below is zero and normalising it gives non-finite values.
        view1.Normalize()
        If cameraNavi = 0 Then
            targetCamera = cameraUpVec
            ' up × view gives the camera's right axis.
            rotAxis0 = Vector3d.Cross(targetCamera, view1)
            rotAxis0.Normalize()
            ' In this mode the up axis is re-orthogonalised against the view; otherwise
            ' cameraUpVec is used as it stands.
            rotAxis1 = Vector3d.Cross(view1, rotAxis0)
            rotAxis1.Normalize()
        Else
            targetCamera = cameraUpVec
            rotAxis0 = Vector3d.Cross(targetCamera, view1)
            rotAxis0.Normalize()
            rotAxis1 = targetCamera
        End If

        Dim q0 As Quaterniond, q1 As Quaterniond
        Dim p1 As Vector3d, p2 As Vector3d

        rotAxis = (rotAxis0 + rotAxis1) / 2.0
        rotAxis.Normalize()
        ' Light 0 turns the target-to-camera vector by -45° about the right+up diagonal.
        q0 = Quaterniond.FromAxisAngle(rotAxis, -PI / 4.0)
        p1 = Vector3d.Transform(cameraPos - targetPos, q0)
        p2 = targetPos + p1

        p1.Normalize()
        light0Pos(0) = CType(p1.X, Single)
        light0Pos(1) = CType(p1.Y, Single)
        light0Pos(2) = CType(p1.Z, Single)
        ' A w of 0 makes the light directional in OpenGL, so only the normalised direction
        ' matters.
        light0Pos(3) = 0.0F

        ' Light 1 uses the up-minus-right diagonal and the opposite angle, which places it on the
        ' other side of the view.
        rotAxis = (-rotAxis0 + rotAxis1) / 2.0
        rotAxis.Normalize()
        q1 = Quaterniond.FromAxisAngle(rotAxis, PI / 4.0)
        p1 = Vector3d.Transform(cameraPos - targetPos, q1)
        p2 = targetPos + p1
        p1.Normalize()
        light1Pos(0) = CType(p1.X, Single)
        light1Pos(1) = CType(p1.Y, Single)
        light1Pos(2) = CType(p1.Z, Single)
        light1Pos(3) = 0.0F
    End Sub

    '---------------------------------------------------------------------------


    Private Function OpenTK_GluProject( _
            ByVal objx As Double, ByVal objy As Double, ByVal objz As Double, _
            ByVal modelview As Double(), ByVal projection As Double(), ByVal viewport As Integer(), _
            ByRef winp As Double()) As Integer

        ' Reimplements gluProject with column-major arrays: eye = modelview·obj, clip =
        ' projection·eye, then perspective divide and viewport mapping.
        Dim inp(7) As Double
        Dim outp(7) As Double

        '----- Transformation of objects coordinates -----
        '３次元座標モデルを射影変換座標系に変換する
        inp(0) = modelview(0) * objx + modelview(4) * objy + modelview(8) * objz + modelview(12)
        inp(1) = modelview(1) * objx + modelview(5) * objy + modelview(9) * objz + modelview(13)
        inp(2) = modelview(2) * objx + modelview(6) * objy + modelview(10) * objz + modelview(14)
        inp(3) = modelview(3) * objx + modelview(7) * objy + modelview(11) * objz + modelview(15)

        '----- Transformation into normalized device coordinates -----
        outp(0) = projection(0) * inp(0) + projection(4) * inp(1) + projection(8) * inp(2) + projection(12) * inp(3)
        ' Elements 12 to 15 multiply the w component, so they carry the translation column of each
        ' matrix.
        outp(1) = projection(1) * inp(0) + projection(5) * inp(1) + projection(9) * inp(2) + projection(13) * inp(3)
        outp(2) = projection(2) * inp(0) + projection(6) * inp(1) + projection(10) * inp(2) + projection(14) * inp(3)
        outp(3) = projection(3) * inp(0) + projection(7) * inp(1) + projection(11) * inp(2) + projection(15) * inp(3)

        ' A clip w near zero means the point lies in the eye plane; the function returns 0 and
        ' leaves winp unchanged.
        If Math.Abs(outp(3)) < 0.00001 Then
            Return (0)
        End If
        outp(3) = 1.0 / outp(3)

        outp(0) *= outp(3)
        outp(1) *= outp(3)
        outp(2) *= outp(3)

        '----- Map to window coordinates -----
        winp(0) = (outp(0) + 1.0) / 2.0 * viewport(2) + viewport(0)
        ' For viewport (0,0,800,600), NDC (0, 0.5) maps to (400, 450); the Y flip that follows
        ' turns this into 150, a top-left origin. Depth maps into 0–1.
        winp(1) = (outp(1) + 1.0) / 2.0 * viewport(3) + viewport(1)
        winp(2) = (outp(2) + 1.0) / 2.0

        '----- This is only correct when glDepthRange(0.0, 1.0) -----
        winp(1) = viewport(3) - winp(1)

        Return (1)
    End Function

    ''' <summary>
    ''' The inverse of OpenTK_GluProject except that it does no Y flip, so winy is read with a
    ''' bottom-left origin. Outputs stay 0 when 0 is returned.
    ''' </summary>
    Private Function OpenTK_GluUnProject( _
            ByVal winx As Double, ByVal winy As Double, ByVal winz As Double, _
            ByVal modelview As Double(), ByVal projection As Double(), ByVal viewport As Integer(), _
            ByRef objectX As Double, ByRef objectY As Double, ByRef objectZ As Double) As Integer

        objectX = 0
        objectY = 0
        objectZ = 0

        ' The column-major GL arrays are transposed into row-major Matrix4d values, so
        ' projectModel * modelMatrix is the mathematical product P·M.
        Dim projectModel As Matrix4d

        ' This is the same as gluMultMatricies(projection, model, finalMatrix)
        ' but gluMultMatrices is SLOW (slow enough that it's noticeable)
        projectModel = New Matrix4d( _
                            projection(0), projection(4), projection(8), projection(12), _
                            projection(1), projection(5), projection(9), projection(13), _
                            projection(2), projection(6), projection(10), projection(14), _
                            projection(3), projection(7), projection(11), projection(15))

        Dim modelMatrix As Matrix4d
        modelMatrix = New Matrix4d( _
                        modelview(0), modelview(4), modelview(8), modelview(12), _
                        modelview(1), modelview(5), modelview(9), modelview(13), _
                        modelview(2), modelview(6), modelview(10), modelview(14), _
                        modelview(3), modelview(7), modelview(11), modelview(15))

        ' Inverting P·M takes normalised device coordinates straight back to object space in one
        ' multiply.
        Dim finalMatrix As Matrix4d
        finalMatrix = Matrix4d.Invert(projectModel * modelMatrix)

        'Transformation of normalized coordinates(between -1 and 1)
        Dim inp, outp As Vector4d
        inp = New Vector4d  '初期化
        ' This is the reverse of the viewport mapping: window x 400 in an 800-wide viewport gives
        ' NDC 0.
        inp.X = (2.0 * (winx - viewport(0))) / (viewport(2)) - 1.0
        inp.Y = (2.0 * (winy - viewport(1))) / (viewport(3)) - 1.0
        ' Window depth 0–1 is mapped back to NDC -1 to 1.
        inp.Z = 2.0 * winz - 1.0
        inp.W = 1.0

        OpenTK_MultiplyMatrix4x4ByVector4(outp, finalMatrix, inp)

        ' A homogeneous w near zero means the point is at infinity, so the function returns 0.
        If Math.Abs(outp.W) < 0.00001 Then
            Return (0)
        End If
        outp.W = 1.0 / outp.W

        'Calculate final coordinates
        objectX = outp.X * outp.W
        objectY = outp.Y * outp.W
        objectZ = outp.Z * outp.W

        Return (1)
    End Function

    ''' <summary>
    ''' Treats each Mij field as row i, column j and computes matrix × column vector, which matches
    ''' the transposed matrices built in OpenTK_GluUnProject.
    ''' </summary>
    Private Sub OpenTK_MultiplyMatrix4x4ByVector4(ByRef resultvector As Vector4d, ByVal matrix As Matrix4d, ByVal pvector As Vector4d)
        resultvector.X = matrix.M11 * pvector.X + matrix.M12 * pvector.Y + matrix.M13 * pvector.Z + matrix.M14 * pvector.W
        resultvector.Y = matrix.M21 * pvector.X + matrix.M22 * pvector.Y + matrix.M23 * pvector.Z + matrix.M24 * pvector.W
        resultvector.Z = matrix.M31 * pvector.X + matrix.M32 * pvector.Y + matrix.M33 * pvector.Z + matrix.M34 * pvector.W
        resultvector.W = matrix.M41 * pvector.X + matrix.M42 * pvector.Y + matrix.M43 * pvector.Z + matrix.M44 * pvector.W
    End Sub

End Class
