' Camera and drawing helpers for the form's two OpenTK views: the main model view and a small view
' cube. They read the modelview matrix from GlControl1 and rotate the shared cameraPos, targetPos
' and cameraUpVec about RotationCenter. They also compute per-layer volumes, order layers by
' camera distance and upload bitmaps as textures into GlControl2's context. SetViewOrder must run
' before SortViewOrder.
Option Explicit On
Imports OpenTK.Graphics
Imports OpenTK.Graphics.OpenGL
Imports OpenTK
Imports System.Drawing.Imaging
Imports OpenTK.Input


Partial Public Class frm3D形状入力
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rotates the camera about the current view axis (M13, M23, M33) so that its up direction
    ''' lines up with a vector built from -M23 and M13 with Z set to zero.
    ''' </summary>
    Private Sub OpenTK_UpdatePositionUpward()
        '三角関数の値が１よりも大きくなりエラーになることを回避する
        '2018/5/26

        GlControl1.MakeCurrent()
        Dim Matrix As OpenTK.Matrix4d
        GL.GetDouble(GetPName.ModelviewMatrix, Matrix)

        '上向きベクトル

        Dim Upward As OpenTK.Vector3d
        Upward.X = -Matrix.M23
        Upward.Y = Matrix.M13
        Upward.Z = 0
        ' A zero vector cannot be normalized, so with no horizontal component there is nothing to
        ' align and the method returns unchanged.
        If Upward.X = 0 AndAlso Upward.Y = 0 Then Exit Sub
        Upward.Normalize()

        Dim Cos As Double = OpenTK.Vector3d.Dot(New OpenTK.Vector3d(Matrix.M11, Matrix.M21, Matrix.M31), Upward)
        ' Rounding can push the dot product of unit vectors slightly past ±1, for example to
        ' 1.0000000002, where Acos returns NaN; clamping it to 1 gives an angle of 0.
        If Cos > 1 Then Cos = 1
        If Cos < -1 Then Cos = -1
        Dim Angle As Double = Math.Acos(Cos)

        Dim Rot As OpenTK.Quaterniond
        ' The rotation direction is picked by the sign of M31; values below 0.0001 rotate by
        ' +Angle.
        If Matrix.M31 < 0.0001 Then
            Rot = OpenTK.Quaterniond.FromAxisAngle(New OpenTK.Vector3d(Matrix.M13, Matrix.M23, Matrix.M33), Angle)
        Else
            Rot = OpenTK.Quaterniond.FromAxisAngle(New OpenTK.Vector3d(Matrix.M13, Matrix.M23, Matrix.M33), -Angle)
        End If

        ' Moving both points into a frame centred on RotationCenter, rotating, and then adding the
        ' centre back makes the pivot RotationCenter rather than the origin; the up vector is a
        ' direction, so it is only rotated.
        cameraPos = cameraPos - RotationCenter
        targetPos = targetPos - RotationCenter
        cameraUpVec = cameraUpVec

        Dim targetPosR As OpenTK.Vector3d = OpenTK.Vector3d.Transform(targetPos, Rot)
        targetPos = RotationCenter + targetPosR
        Dim cameraPosR As OpenTK.Vector3d = OpenTK.Vector3d.Transform(cameraPos, Rot)
        cameraPos = RotationCenter + cameraPosR
        cameraUpVec = OpenTK.Vector3d.Transform(cameraUpVec, Rot)

        Matrix4d.LookAt(cameraPos, targetPos, cameraUpVec)
    End Sub

    Private Sub Cal_Volume()
        '各層の重心座標と体積を求めるサブ PltParts.PartsArの増加に合わせて修正する
        PltVol = New List(Of PartsVolume)

        '各PltPartsの体積(面積)を計算する
        For Idx As Integer = 0 To PltParts.Layer.Count - 1
            ' Entries follow Layer order, so PltVol(i) describes layer i.
            PltVol.Add(New PartsVolume(PltParts.LayerVolume(Idx), PltParts.LayerGravity(Idx).X, PltParts.LayerGravity(Idx).Y, PltParts.LayerGravity(Idx).Z, PltParts.Layer(Idx).Name))
        Next Idx
    End Sub


    Private Sub SetViewOrder()
        '創成した層をカメラと中心の距離でソートする
        ViewOrderList = New List(Of ViewOrder)
        For Idx As Integer = 0 To PltParts.Layer.Count - 1
            ViewOrderList.Add(New ViewOrder())
            ViewOrderList(Idx).LN = PltParts.Layer(Idx).No
            ViewOrderList(Idx).Gp.X = PltParts.LayerGravity(Idx).X
            ViewOrderList(Idx).Gp.Y = PltParts.LayerGravity(Idx).Y
            ViewOrderList(Idx).Gp.Z = PltParts.LayerGravity(Idx).Z
            ' DT stays 0 until SortViewOrder fills it in.
            ViewOrderList(Idx).DT = 0
        Next Idx
    End Sub

    Private Sub SortViewOrder()
        '描画順序を算出してソートを実行する
        For Idx As Integer = 0 To PltParts.Layer.Count - 1
            ViewOrderList(Idx).DT = (cameraPos - ViewOrderList(Idx).Gp).Length
        Next Idx

        ' Sorts in descending order, so farther layers are drawn first; distances of 3 and 7 put
        ' the layer at 7 ahead.
        ViewOrderList.Sort(Function(a, b) b.DT.CompareTo(a.DT))
    End Sub

    Private Sub CreateTexture(ByVal bmp As Bitmap)
        ' Texture names belong to the current context, so GlControl2 must be current before
        ' generating and binding.
        GlControl2.MakeCurrent()
        'Glcontrol2をカレントにする
        Dim index As Integer
        GL.Enable(EnableCap.Texture2D)
        GL.GenTextures(1, index)
        Textures.Add(index)

        GL.BindTexture(TextureTarget.Texture2D, index)
        Dim bmp_data = bmp.LockBits(New Drawing.Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadOnly, Imaging.PixelFormat.Format24bppRgb)

        ' GDI+ stores 24bpp pixels in blue-green-red order, hence the Bgr source format.
        GL.TexImage2D(TextureTarget.Texture2D, 0, PixelInternalFormat.Rgb, bmp_data.Width, bmp_data.Height,
                      0, OpenGL.PixelFormat.Bgr, PixelType.UnsignedByte, bmp_data.Scan0)
        bmp.UnlockBits(bmp_data)
        GL.GenerateMipmap(GenerateMipmapTarget.Texture2D)
    End Sub

    Private Sub ViewCube_cameraPos_init()
        '5/26 この時点でcameraPosやcameraUpVecはGl.LookAtで使用されていることに注意
        'マウス操作でグローバルなcameraPosやcameraUpVecに処理を加えても表示には 影響しない

        Dim cameraR As Double = 5 * Math.Sqrt(2)
        'cameraRは中心(原点)と視点の距離
        ViewCubeTargetPos = New OpenTK.Vector3d(0, 0, 0)
        ViewCubeCameraPos = New OpenTK.Vector3d(cameraR, 0, 0)
        ViewCubeCameraUpVec = New OpenTK.Vector3d(0, 0, 1)
        Dim cameraOffset As OpenTK.Vector3d

        'カメラ位置を求めるコード
        Dim θ As Double, φ As Double
        θ = 15
        φ = 225
        ' Spherical coordinates with elevation 15° and azimuth 225° at radius 5√2≈7.07 give
        ' roughly (-4.83, -4.83, 1.83).
        cameraOffset.X = cameraR * Math.Cos(θ * Math.PI / 180) * Math.Cos(φ * Math.PI / 180)
        cameraOffset.Y = cameraR * Math.Cos(θ * Math.PI / 180) * Math.Sin(φ * Math.PI / 180)
        cameraOffset.Z = cameraR * Math.Sin(θ * Math.PI / 180)
        ViewCubeCameraPos = ViewCubeTargetPos + cameraOffset
    End Sub

    Private Sub ViewCube_UpdateCameraPosition()

        GlControl1.MakeCurrent()

        '現在のモデルビュー行列を取得
        Dim MatrixD(15) As Double
        ' OpenGL returns the matrix column-major, so indices 2, 6, 10 form its third row and 1, 5,
        ' 9 its second row.
        GL.GetDouble(GetPName.ModelviewMatrix, MatrixD)

        'ビューキューブ用カメラ位置の更新
        ViewCubeCameraPos = OpenTK.Vector3d.Multiply(New OpenTK.Vector3d(MatrixD(2), MatrixD(6), MatrixD(10)), 5 * Math.Sqrt(2))
        ViewCubeTargetPos.X = 0
        ViewCubeTargetPos.Y = 0
        ViewCubeTargetPos.Z = 0

        ' With cameraNavi 0 the cube keeps world Z up; otherwise it copies the main view's up row.
        If cameraNavi = 0 Then
            ViewCubeCameraUpVec.X = 0
            ViewCubeCameraUpVec.Y = 0
            ViewCubeCameraUpVec.Z = 1
        Else
            ViewCubeCameraUpVec.X = MatrixD(1)
            ViewCubeCameraUpVec.Y = MatrixD(5)
            ViewCubeCameraUpVec.Z = MatrixD(9)
        End If

        ' Repaints GlControl2 so the cube shows the new camera.
        GlControl2.Refresh()

    End Sub


End Class
