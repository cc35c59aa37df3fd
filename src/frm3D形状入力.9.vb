' Turns the form's shape input into a 3D preview and into block parameters, and handles the
' ViewCube camera and picking. On load, the model data goes through Make3DModel, which rebuilds
' the drawable parts and calls ViewInit. ConvertBlock walks the same shapes, in the same order and
' with the same filters, to fill the DummyBlk array, using MakeDXY_3D for each block's reference
' point. Picking on GlControl2 is a pair of calls: ViewCube_PickPre pushes a pick projection and
' enters select mode, the ViewCube is drawn with names, and ViewCube_PickPost pops that matrix and
' reads the hits. The ViewCube camera fields are shared by ViewCube_SetModelViewTransform and
' ViewCube_CameraPos_Change.
Option Strict Off
Imports System.Windows.Forms
Imports OpenTK
Imports OpenTK.Graphics.OpenGL

Partial Public Class frm3D形状入力


    Inherits System.Windows.Forms.Form

#Region "メニュー表示色取得"

    'メニュー表示色の取得

    'カメラの種類 0:投影　1:平行
    'カメラの移動方法 0:ViewCube 1:計画一般図
    '回転中心 0:視点 1:底板中央
    '描画方法 0:ポリゴン 1:ポリゴン+ワイヤー 2:ワイヤー

    'ViewCube用カメラの位置
    'ViewCube用ターゲットの位置
    'ViewCube用カメラの上方向ベクトル
#End Region

#Region "形状設定"
    'ダミーモデルデータ

    'ブロック選択番号
#End Region

#Region "プレビュー系"
#End Region


#Region "（版開口部、格納部）"

    ''' <summary>
    ''' Prepares GlControl2 for a selection pass around (pointX, pointY) with a delX by delY pick
    ''' region. The projection matrix pushed here is popped only by ViewCube_PickPost, so every call
    ''' must be paired with it after the named primitives are drawn.
    ''' </summary>
    Private Sub ViewCube_PickPre(ByVal sizeBuffer As Integer, ByVal selectBuffer() As UInteger, ByVal pointX As UInteger, ByVal pointY As UInteger, ByVal delX As UInteger, ByVal delY As UInteger)
        GlControl2.MakeCurrent()

        ' The select buffer has to be registered before switching to select mode, because the hit
        ' records are written into it.
        GL.SelectBuffer(sizeBuffer, selectBuffer)
        GL.RenderMode(RenderingMode.Select)
        Dim VP(3) As Integer
        ' The viewport is read before ViewCube_SetModelViewTransform resets it, so the pick region
        ' uses the viewport left by the previous draw.
        GL.GetInteger(GetPName.Viewport, VP)

        GL.InitNames()

        GL.MatrixMode(MatrixMode.Projection)

        GL.PushMatrix()
        GL.LoadIdentity()
        ' OpenGL's viewport origin is bottom-left, while the window's is top-left, so Y is
        ' flipped. For example, with a viewport height of 200, a click at pointY 50 becomes 150.
        ViewCube_GluPickMatrix(pointX, VP(3) - pointY, delX, delY, VP)
        ' Passing 1 makes the orthographic matrix multiply onto the pick matrix. With 0, the
        ' projection would be reset to identity and the pick region lost.
        ViewCube_SetProjectionTransform(1)

        GL.MatrixMode(MatrixMode.Modelview)
        GL.LoadIdentity()
        ViewCube_SetModelViewTransform()

    End Sub

    ''' <summary>
    ''' Pops the projection pushed by ViewCube_PickPre, then returns to render mode, which yields
    ''' the hit count. Each hit record is read as: name count, min depth, max depth, then the names.
    ''' The result is the first name of the hit nearest to the viewer. A count of zero or less,
    ''' including OpenGL's -1 for an overflowed buffer, returns 0.
    ''' </summary>
    Private Function ViewCube_PickPost(ByVal selectBuffer() As UInteger, ByVal pointX As UInteger, ByVal pointY As UInteger) As Integer
        '選択された面のプリミティブＩＤの取得
        Dim hitCount As Integer
        GlControl2.MakeCurrent()
        GL.MatrixMode(MatrixMode.Projection)
        GL.PopMatrix()
        GL.MatrixMode(MatrixMode.Modelview)

        hitCount = GL.RenderMode(RenderingMode.Render)
        If hitCount <= 0 Then
            Return 0
        End If

        Dim itemID2(3) As UInteger
        Dim numNames As UInteger
        Dim zNearD, zNearMin As Double
        Dim zFarD As Double
        Dim itemIDMinIdxZ As Integer
        Dim selectBufferIndex As Integer

        ' Normalised depths lie in 0..1, so the first hit always replaces 999.9. Because the test
        ' is a strict less-than, ties keep the earlier record.
        zNearMin = 999.9
        itemIDMinIdxZ = 0
        selectBufferIndex = 0
        For i As Integer = 0 To hitCount - 1
            'nameの数
            numNames = selectBuffer(selectBufferIndex)
            selectBufferIndex += 1

            'zNear
            zNearD = selectBuffer(selectBufferIndex) / UInteger.MaxValue
            selectBufferIndex += 1

            'zFar
            zFarD = selectBuffer(selectBufferIndex) / UInteger.MaxValue
            selectBufferIndex += 1

            'nameの値
            For j As Long = 0 To numNames - 1
                ' itemID2 has slots 0 to 3, and only slot 0 of the nearest record becomes the
                ' result.
                itemID2(CInt(j)) = selectBuffer(selectBufferIndex)
                selectBufferIndex += 1
            Next

            'find min_z
            If zNearD < zNearMin Then
                zNearMin = zNearD
                itemIDMinIdxZ = CInt(itemID2(0))
            End If

        Next
        Return itemIDMinIdxZ

    End Function
    'ViewCube用
    Private Sub ViewCube_GluPickMatrix(ByVal x As Double, ByVal y As Double, ByVal deltax As Double, ByVal deltay As Double, ByVal viewport() As Integer)
        GlControl2.MakeCurrent()
        If deltax <= 0.0# Or deltay <= 0.0# Then Return

        GL.Translate((viewport(2) - 2 * (x - viewport(0))) / deltax, (viewport(3) - 2 * (y - viewport(1))) / deltay, 0)
        GL.Scale(viewport(2) / deltax, viewport(3) / deltay, 1.0#)
    End Sub
    'ViewCube用
    Private Sub ViewCube_SetProjectionTransform(ByVal selectsw As Integer)
        GlControl2.MakeCurrent()
        Const w As Long = 10
        Const h As Long = 10
        If selectsw = 0 Then
            GL.MatrixMode(MatrixMode.Projection)
            GL.LoadIdentity()
        End If

        ' w * 1.2 = 12, so the view spans -6 to 6 on both axes around the camera axis.
        Dim perspMat As Matrix4d = Matrix4d.CreateOrthographic(w * 1.2, h * 1.2, 0.001, 20)


        GL.MultMatrix(perspMat)

    End Sub
#End Region

#Region "カメラ関係ルーチン"
    'ViewCube用
    Private Sub ViewCube_SetModelViewTransform()
        GlControl2.MakeCurrent()
        Dim modelMat As Matrix4d
        'ビューポートの設定 （ビューポートの範囲を設定）
        GL.Viewport(0, 0, GlControl2.Width, GlControl2.Height)

        modelMat = Matrix4d.LookAt(ViewCubeCameraPos, ViewCubeTargetPos, ViewCubeCameraUpVec)

        'モデルビュー行列モードにして
        GL.MatrixMode(MatrixMode.Modelview)
        'カレントのビュー行列(ModelView)を初期化
        GL.LoadIdentity()
        'つづいて視点をセット
        GL.LoadMatrix(modelMat)

    End Sub

    'ViewCube用
    Private Sub ViewCube_CameraPos_Change(ByVal DspNo As Integer)
        Dim len1 As Double
        Dim vecnor1 As Vector3d
        vecnor1 = Vector3d.Subtract(ViewCubeCameraPos, ViewCubeTargetPos)
        len1 = vecnor1.Length
        ' The up vector is always reset to +Z. Only len1, taken from the old position, carries
        ' over into the new position.
        ViewCubeCameraUpVec.X = 0 : ViewCubeCameraUpVec.Y = 0 : ViewCubeCameraUpVec.Z = 1
        ViewCubeCameraPos.X = ViewCubeTargetPos.X + len1
        ViewCubeCameraPos.Y = ViewCubeTargetPos.Y
        ViewCubeCameraPos.Z = ViewCubeTargetPos.Z

        Dim degx, degz As Double
        Dim sw1, sw2 As Integer
        sw1 = CInt(Int((DspNo - 1) / 8))
        sw2 = (DspNo - 1) Mod 8
        degx = 45 * sw1
        degz = 45 * sw2
        ' 49 would give an elevation of exactly 270, straight below the target. There the view
        ' direction is parallel to the +Z up vector and the look-at basis has no defined side
        ' axis, so 0.01 degree is added.
        If DspNo = 49 Then degx = 270.01 : degz = 0
        vecnor1.X = len1 * Math.Cos(degx * Math.PI / 180) * Math.Cos(degz * Math.PI / 180)
        vecnor1.Y = len1 * Math.Cos(degx * Math.PI / 180) * Math.Sin(degz * Math.PI / 180)
        vecnor1.Z = len1 * Math.Sin(degx * Math.PI / 180)
        ViewCubeCameraPos = ViewCubeTargetPos + vecnor1
    End Sub

    '''<summary>3D表示設定情報を保存</summary>
    Public Sub SaveMenuViewSetting()
        Dim configSectionName As String = "MenuViewSetting"
        SaveSetting("WKYOX3", configSectionName, "cameraType", Me.cameraType.ToString())
        SaveSetting("WKYOX3", configSectionName, "cameraNavi", Me.cameraNavi.ToString())
        SaveSetting("WKYOX3", configSectionName, "RotationCenterSw", Me.RotationCenterSw.ToString())
        SaveSetting("WKYOX3", configSectionName, "polygonFill", Me.polygonFill.ToString())
        SaveSetting("WKYOX3", configSectionName, "polygonLine", Me.polygonLine.ToString())
    End Sub
#End Region

#Region "Win関数"
    ''' <summary>
    ''' Fixes the initial size and positions, then prepares the model. Label1_2 is parented to
    ''' GlControl1 so it is drawn over the GL view. TabCancelHandler is only created here, not
    ''' attached. The calls after DummyModelData is set must keep their order: CalSpanLength depends
    ''' on the total length that CalTotalLength computes.
    ''' </summary>
    Private Sub frm3D形状入力_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Size = MinimumSize
        Label_Help.Location = New Point(15, 672)
        Button_OK.Location = New Point(691, 669)
        Button_Cancel.Location = New Point(808, 669)

        Label1_2.Parent = GlControl1
        Label_Help.Text = "入力した形状を3D描画で確認することができます"

        TabCancelHandler = New TabControlCancelEventHandler(AddressOf TabControl1_Selecting_DisableTabs)
        ' Removes the third tab page, and the indices of any later pages shift down by one.
        TabControl1.TabPages.RemoveAt(2)

        ' The min and max values store the client rectangle's Left/Top and Width/Height, not its
        ' right and bottom edges.
        zx_min = PictureBox6_1.ClientRectangle.Left : zx_max = PictureBox6_1.ClientRectangle.Width
        zy_min = PictureBox6_1.ClientRectangle.Top : zy_max = PictureBox6_1.ClientRectangle.Height
        DummyModelData = XmlTool.Copy三次元形状(modelData)
        ' The form-level BNo ends up 0 when there is at least one arbitrary block, and -1 when the
        ' array is empty (length 0 - 1).
        BNo = modelData.任意ブロック形状情報.Length - 1
        If BNo > 0 Then BNo = 0
        SetModelData(modelData)
        Make3DModel(PltParts, modelData)   '形状データ作成
        CalTotalLength(modelData)
        CalSpanLength() '全体延長長によって全体形状に使う延長を変える
        CountBlockText()
    End Sub

#End Region

#Region "表示処理関係"
    ''' <summary>修正後のモデルデータを基に3Dモデルを再作成する</summary>
    ''' <remarks></remarks>
    Private Sub Make3DModel(ByVal parts As AsPltParts, ByVal data As 三次元形状)
        Dim n As Integer = 1
        parts.Block.Clear()
        parts.Layer.Clear()
        parts.Item.Clear()
        parts.Block.Add(New CBlock With {.No = 1, .Name = "3D形状"})
        'ダミーブロック作成
        With data.陸閘形状情報.戸当り右
            If .形状設定_天端幅 > 0 And .形状設定_下端幅 > 0 And .形状設定_高さ > 0 And .形状設定_延長 > 0 And data.形状入力方法 = 1 Then
                ' The layer label gets a letter from n: n = 1 gives "A" and n = 3 gives "C". Past
                ' 26, characters after "Z" are used.
                parts.Layer.Add(New CLayer With {.No = n, .Name = data.陸閘形状情報.戸当り右.名称 & " (" & Chr(Asc("A") + n - 1) & ")", .BlockNo = 1})
                ' The profile is a trapezoid with a vertical side at x = 0. For example, a bottom
                ' width of 2, a top width of 1 and a height of 3 give (0,0), (2,0), (1,3), (0,3).
                ' In Location, the placement Z goes into the vector's Y and the placement Y into
                ' its Z.
                parts.Item.Add(New CSweptN With {.LayerNo = n, .nPnt = 4,
 .Pnt = New List(Of Vector3d) From {New Vector3d(0, 0, 0), New Vector3d(data.陸閘形状情報.戸当り右.形状設定_下端幅, 0, 0), New Vector3d(data.陸閘形状情報.戸当り右.形状設定_天端幅, data.陸閘形状情報.戸当り右.形状設定_高さ, 0), New Vector3d(0, data.陸閘形状情報.戸当り右.形状設定_高さ, 0)},
 .Location = New Vector3d(data.陸閘形状情報.戸当り右.ブロック配置基準_X, data.陸閘形状情報.戸当り右.ブロック配置基準_Z, data.陸閘形状情報.戸当り右.ブロック配置基準_Y),
 .Length = data.陸閘形状情報.戸当り右.形状設定_延長, .hk = Houkou.xz_y,
 .cR = ColorTranslator.FromHtml(data.陸閘形状情報.戸当り右.色設定).R,
 .cG = ColorTranslator.FromHtml(data.陸閘形状情報.戸当り右.色設定).G,
 .cB = ColorTranslator.FromHtml(data.陸閘形状情報.戸当り右.色設定).B,
 .cRf = ColorTranslator.FromHtml(data.陸閘形状情報.戸当り右.色設定).R / 255.0F,
 .cGf = ColorTranslator.FromHtml(data.陸閘形状情報.戸当り右.色設定).G / 255.0F,
 .cBf = ColorTranslator.FromHtml(data.陸閘形状情報.戸当り右.色設定).B / 255.0F})
                n = n + 1
            End If
        End With

        With data.陸閘形状情報.戸当り左
            If .形状設定_天端幅 > 0 And .形状設定_下端幅 > 0 And .形状設定_高さ > 0 And .形状設定_延長 > 0 And data.形状入力方法 = 1 Then
                parts.Layer.Add(New CLayer With {.No = n, .Name = data.陸閘形状情報.戸当り左.名称 & " (" & Chr(Asc("A") + n - 1) & ")", .BlockNo = 1})
                parts.Item.Add(New CSweptN With {.LayerNo = n, .nPnt = 4,
 .Pnt = New List(Of Vector3d) From {New Vector3d(0, 0, 0), New Vector3d(data.陸閘形状情報.戸当り左.形状設定_下端幅, 0, 0), New Vector3d(data.陸閘形状情報.戸当り左.形状設定_天端幅, data.陸閘形状情報.戸当り左.形状設定_高さ, 0), New Vector3d(0, data.陸閘形状情報.戸当り左.形状設定_高さ, 0)},
 .Location = New Vector3d(data.陸閘形状情報.戸当り左.ブロック配置基準_X, data.陸閘形状情報.戸当り左.ブロック配置基準_Z, data.陸閘形状情報.戸当り左.ブロック配置基準_Y),
 .Length = data.陸閘形状情報.戸当り左.形状設定_延長, .hk = Houkou.xz_y,
 .cR = ColorTranslator.FromHtml(data.陸閘形状情報.戸当り左.色設定).R,
 .cG = ColorTranslator.FromHtml(data.陸閘形状情報.戸当り左.色設定).G,
 .cB = ColorTranslator.FromHtml(data.陸閘形状情報.戸当り左.色設定).B,
 .cRf = ColorTranslator.FromHtml(data.陸閘形状情報.戸当り左.色設定).R / 255.0F,
 .cGf = ColorTranslator.FromHtml(data.陸閘形状情報.戸当り左.色設定).G / 255.0F,
 .cBf = ColorTranslator.FromHtml(data.陸閘形状情報.戸当り左.色設定).B / 255.0F})
                n = n + 1
            End If
        End With


        With data.陸閘形状情報.底版開口部
            If .形状設定_幅 > 0 And .形状設定_高さ > 0 And .形状設定_延長 > 0 And data.形状入力方法 = 1 Then
                parts.Layer.Add(New CLayer With {.No = n, .Name = data.陸閘形状情報.底版開口部.名称 & " (" & Chr(Asc("A") + n - 1) & ")", .BlockNo = 1})
                ' The opening and storage shapes are plain rectangles of width by height, placed
                ' and coloured the same way as the door stops.
                parts.Item.Add(New CSweptN With {.LayerNo = n, .nPnt = 4,
 .Pnt = New List(Of Vector3d) From {New Vector3d(0, 0, 0),
 New Vector3d(data.陸閘形状情報.底版開口部.形状設定_幅, 0, 0),
 New Vector3d(data.陸閘形状情報.底版開口部.形状設定_幅, data.陸閘形状情報.底版開口部.形状設定_高さ, 0),
 New Vector3d(0, data.陸閘形状情報.底版開口部.形状設定_高さ, 0)},
 .Location = New Vector3d(data.陸閘形状情報.底版開口部.ブロック配置基準_X, data.陸閘形状情報.底版開口部.ブロック配置基準_Z, data.陸閘形状情報.底版開口部.ブロック配置基準_Y),
 .Length = data.陸閘形状情報.底版開口部.形状設定_延長, .hk = Houkou.xz_y,
 .cR = ColorTranslator.FromHtml(data.陸閘形状情報.底版開口部.色設定).R,
 .cG = ColorTranslator.FromHtml(data.陸閘形状情報.底版開口部.色設定).G,
 .cB = ColorTranslator.FromHtml(data.陸閘形状情報.底版開口部.色設定).B,
 .cRf = ColorTranslator.FromHtml(data.陸閘形状情報.底版開口部.色設定).R / 255.0F,
 .cGf = ColorTranslator.FromHtml(data.陸閘形状情報.底版開口部.色設定).G / 255.0F,
 .cBf = ColorTranslator.FromHtml(data.陸閘形状情報.底版開口部.色設定).B / 255.0F})
                n = n + 1
            End If
        End With

        With data.陸閘形状情報.底版格納部
            If .形状設定_幅 > 0 And .形状設定_高さ > 0 And .形状設定_延長 > 0 And data.形状入力方法 = 1 Then
                parts.Layer.Add(New CLayer With {.No = n, .Name = data.陸閘形状情報.底版格納部.名称 & " (" & Chr(Asc("A") + n - 1) & ")", .BlockNo = 1})
                parts.Item.Add(New CSweptN With {.LayerNo = n, .nPnt = 4,
 .Pnt = New List(Of Vector3d) From {New Vector3d(0, 0, 0),
 New Vector3d(data.陸閘形状情報.底版格納部.形状設定_幅, 0, 0),
 New Vector3d(data.陸閘形状情報.底版格納部.形状設定_幅, data.陸閘形状情報.底版格納部.形状設定_高さ, 0),
 New Vector3d(0, data.陸閘形状情報.底版格納部.形状設定_高さ, 0)},
 .Location = New Vector3d(data.陸閘形状情報.底版格納部.ブロック配置基準_X, data.陸閘形状情報.底版格納部.ブロック配置基準_Z, data.陸閘形状情報.底版格納部.ブロック配置基準_Y),
 .Length = data.陸閘形状情報.底版格納部.形状設定_延長, .hk = Houkou.xz_y,
 .cR = ColorTranslator.FromHtml(data.陸閘形状情報.底版格納部.色設定).R,
 .cG = ColorTranslator.FromHtml(data.陸閘形状情報.底版格納部.色設定).G,
 .cB = ColorTranslator.FromHtml(data.陸閘形状情報.底版格納部.色設定).B,
 .cRf = ColorTranslator.FromHtml(data.陸閘形状情報.底版格納部.色設定).R / 255.0F,
 .cGf = ColorTranslator.FromHtml(data.陸閘形状情報.底版格納部.色設定).G / 255.0F,
 .cBf = ColorTranslator.FromHtml(data.陸閘形状情報.底版格納部.色設定).B / 255.0F})
                n = n + 1
            End If
        End With

        ' Unlike the four fixed shapes, arbitrary blocks are not gated by 形状入力方法.
        For Each item As 三次元形状任意ブロック In data.任意ブロック形状情報
            With item
                If .形状設定_延長 > 0 And .形状設定_構成点.Length > 2 Then
                    parts.Layer.Add(New CLayer With {.No = n, .Name = item.名称 & " (" & Chr(Asc("A") + n - 1) & ")", .BlockNo = 1})
                    Dim dummypnt As New List(Of Vector3d)
                    For Each pitem In .形状設定_構成点
                        dummypnt.Add(New Vector3d(pitem.X, pitem.Y, 0))
                    Next
                    ' The points are reversed, so the swept profile runs opposite to the input
                    ' order. ConvertBlock keeps the input order for the same block.
                    dummypnt.Reverse()
                    parts.Item.Add(New CSweptN With {.LayerNo = n, .nPnt = item.形状設定_構成点.Length, .Pnt = dummypnt,
 .Location = New Vector3d(item.ブロック配置基準_X, item.ブロック配置基準_Z, item.ブロック配置基準_Y),
 .Length = item.形状設定_延長, .hk = Houkou.xz_y,
 .cR = ColorTranslator.FromHtml(item.色設定).R,
 .cG = ColorTranslator.FromHtml(item.色設定).G,
 .cB = ColorTranslator.FromHtml(item.色設定).B,
 .cRf = ColorTranslator.FromHtml(item.色設定).R / 255.0F,
 .cGf = ColorTranslator.FromHtml(item.色設定).G / 255.0F,
 .cBf = ColorTranslator.FromHtml(item.色設定).B / 255.0F})
                    n = n + 1
                End If
            End With
        Next

        ' These steps run once, after every layer and item exists, so each one sees the complete
        ' set.
        parts.SetLayerColor()

        parts.MakeFace()
        parts.CalVolume()
        GetPltParts(parts)
        ViewInit()
    End Sub


    ''' <summary>
    ''' Fills DummyBlk from the same shapes, in the same order and with the same acceptance tests as
    ''' Make3DModel, so for the same data, DummyBlk index k matches layer k + 1. Each filled slot
    ''' gets a name, a type, three unit weights, a placement, a length, the shared converted length,
    ''' its points and a reference point, and is marked as used.
    ''' </summary>
    Private Sub ConvertBlock(ByVal data As 三次元形状)
        Dim i As Integer
        Dim KazeiEnchoM As Double

        ' This local BNo shadows the form-level BNo set in the Load handler, so the reset loop
        ' leaves that one unchanged.
        Dim BNo As Integer
        DummyBlkNum = 0
        ' Only the BLKMAX slots are reset, so at most BLKMAX shapes in all may pass the checks below.
        For BNo = 0 To BLKMAX - 1
            DummyBlk(BNo).ini()
        Next BNo
        KazeiEnchoM = 0
        ' The same total from CalTotalLength is stored as EnchoM換算 in every block filled below.
        KazeiEnchoM = CalTotalLength(data)

        With data.陸閘形状情報.戸当り右
            If .形状設定_天端幅 > 0 And .形状設定_下端幅 > 0 And .形状設定_高さ > 0 And .形状設定_延長 > 0 And data.形状入力方法 = 1 Then
                DummyBlk(DummyBlkNum).Name = .名称
                DummyBlk(DummyBlkNum).Type = TTypeSelNo.陸閘
                DummyBlk(DummyBlkNum).TJ(TTypeBBSw.sk) = .単位体積重量_飽和
                DummyBlk(DummyBlkNum).TJ(TTypeBBSw.ss) = .単位体積重量_湿潤
                DummyBlk(DummyBlkNum).TJ(TTypeBBSw.ss_M) = .単位体積重量_水中
                DummyBlk(DummyBlkNum).GX = .ブロック配置基準_X
                DummyBlk(DummyBlkNum).GY = .ブロック配置基準_Y
                DummyBlk(DummyBlkNum).Encho重量 = .形状設定_延長
                DummyBlk(DummyBlkNum).EnchoM換算 = KazeiEnchoM
                DummyBlk(DummyBlkNum).NP = 4
                ' The fixed trapezoid is listed as (0,0), (0,h), (top,h), (bottom,0). This is the
                ' reverse of the direction Make3DModel uses.
                DummyBlk(DummyBlkNum).P(0) = New PointF(0, 0)
                DummyBlk(DummyBlkNum).P(1) = New PointF(0, .形状設定_高さ)
                DummyBlk(DummyBlkNum).P(2) = New PointF(.形状設定_天端幅, .形状設定_高さ)
                DummyBlk(DummyBlkNum).P(3) = New PointF(.形状設定_下端幅, 0)
                DummyBlk(DummyBlkNum).Bno = DummyBlkNum
                DummyBlk(DummyBlkNum).UseFlg = 1

                ' If BxySw is still False, MakeDXY_3D sets BX/BY to the vertex average. BX is then
                ' moved right by a quarter of the top width, and BxySw is set so that later
                ' MakeDXY_3D calls keep it. For example, with bottom 4, top 2 and height 3, the
                ' average X is 1.5, so BX becomes 2.0.
                MakeDXY_3D(DummyBlkNum, DummyBlk)
                DummyBlk(DummyBlkNum).BX += .形状設定_天端幅 / 4
                DummyBlk(DummyBlkNum).BxySw = True
                DummyBlkNum += 1
            End If
        End With

        With data.陸閘形状情報.戸当り左
            If .形状設定_天端幅 > 0 And .形状設定_下端幅 > 0 And .形状設定_高さ > 0 And .形状設定_延長 > 0 And data.形状入力方法 = 1 Then
                DummyBlk(DummyBlkNum).Name = .名称
                DummyBlk(DummyBlkNum).Type = TTypeSelNo.陸閘
                DummyBlk(DummyBlkNum).TJ(TTypeBBSw.sk) = .単位体積重量_飽和
                DummyBlk(DummyBlkNum).TJ(TTypeBBSw.ss) = .単位体積重量_湿潤
                DummyBlk(DummyBlkNum).TJ(TTypeBBSw.ss_M) = .単位体積重量_水中
                DummyBlk(DummyBlkNum).GX = .ブロック配置基準_X
                DummyBlk(DummyBlkNum).GY = .ブロック配置基準_Y
                DummyBlk(DummyBlkNum).Encho重量 = .形状設定_延長
                DummyBlk(DummyBlkNum).EnchoM換算 = KazeiEnchoM
                DummyBlk(DummyBlkNum).NP = 4
                DummyBlk(DummyBlkNum).P(0) = New PointF(0, 0)
                DummyBlk(DummyBlkNum).P(1) = New PointF(0, .形状設定_高さ)
                DummyBlk(DummyBlkNum).P(2) = New PointF(.形状設定_天端幅, .形状設定_高さ)
                DummyBlk(DummyBlkNum).P(3) = New PointF(.形状設定_下端幅, 0)
                DummyBlk(DummyBlkNum).Bno = DummyBlkNum
                DummyBlk(DummyBlkNum).UseFlg = 1

                MakeDXY_3D(DummyBlkNum, DummyBlk)
                ' The left door stop moves BX by the same quarter width in the opposite direction.
                DummyBlk(DummyBlkNum).BX -= .形状設定_天端幅 / 4
                DummyBlk(DummyBlkNum).BxySw = True
                DummyBlkNum += 1
            End If
        End With


        With data.陸閘形状情報.底版開口部
            If .形状設定_幅 > 0 And .形状設定_高さ > 0 And .形状設定_延長 > 0 And data.形状入力方法 = 1 Then
                DummyBlk(DummyBlkNum).Name = .名称
                DummyBlk(DummyBlkNum).Type = TTypeSelNo.陸閘
                DummyBlk(DummyBlkNum).TJ(TTypeBBSw.sk) = .単位体積重量_飽和
                DummyBlk(DummyBlkNum).TJ(TTypeBBSw.ss) = .単位体積重量_湿潤
                DummyBlk(DummyBlkNum).TJ(TTypeBBSw.ss_M) = .単位体積重量_水中
                DummyBlk(DummyBlkNum).GX = .ブロック配置基準_X
                DummyBlk(DummyBlkNum).GY = .ブロック配置基準_Y
                DummyBlk(DummyBlkNum).Encho重量 = .形状設定_延長
                DummyBlk(DummyBlkNum).EnchoM換算 = KazeiEnchoM
                DummyBlk(DummyBlkNum).NP = 4
                DummyBlk(DummyBlkNum).P(0) = New PointF(0, 0)
                DummyBlk(DummyBlkNum).P(1) = New PointF(0, .形状設定_高さ)
                DummyBlk(DummyBlkNum).P(2) = New PointF(.形状設定_幅, .形状設定_高さ)
                DummyBlk(DummyBlkNum).P(3) = New PointF(.形状設定_幅, 0)
                DummyBlk(DummyBlkNum).Bno = DummyBlkNum
                DummyBlk(DummyBlkNum).UseFlg = 1

                MakeDXY_3D(DummyBlkNum, DummyBlk)
                DummyBlkNum += 1
            End If
        End With

        With data.陸閘形状情報.底版格納部
            If .形状設定_幅 > 0 And .形状設定_高さ > 0 And .形状設定_延長 > 0 And data.形状入力方法 = 1 Then
                DummyBlk(DummyBlkNum).Name = .名称
                DummyBlk(DummyBlkNum).Type = TTypeSelNo.陸閘
                DummyBlk(DummyBlkNum).TJ(TTypeBBSw.sk) = .単位体積重量_飽和
                DummyBlk(DummyBlkNum).TJ(TTypeBBSw.ss) = .単位体積重量_湿潤
                DummyBlk(DummyBlkNum).TJ(TTypeBBSw.ss_M) = .単位体積重量_水中
                DummyBlk(DummyBlkNum).GX = .ブロック配置基準_X
                DummyBlk(DummyBlkNum).GY = .ブロック配置基準_Y
                DummyBlk(DummyBlkNum).Encho重量 = .形状設定_延長
                DummyBlk(DummyBlkNum).EnchoM換算 = KazeiEnchoM
                DummyBlk(DummyBlkNum).NP = 4
                DummyBlk(DummyBlkNum).P(0) = New PointF(0, 0)
                DummyBlk(DummyBlkNum).P(1) = New PointF(0, .形状設定_高さ)
                DummyBlk(DummyBlkNum).P(2) = New PointF(.形状設定_幅, .形状設定_高さ)
                DummyBlk(DummyBlkNum).P(3) = New PointF(.形状設定_幅, 0)
                DummyBlk(DummyBlkNum).Bno = DummyBlkNum
                DummyBlk(DummyBlkNum).UseFlg = 1

                MakeDXY_3D(DummyBlkNum, DummyBlk)
                DummyBlkNum += 1
            End If
        End With

        For Each item As 三次元形状任意ブロック In data.任意ブロック形状情報
            With item
                If .形状設定_延長 > 0 And .形状設定_構成点.Length > 2 Then
                    DummyBlk(DummyBlkNum).Name = .名称
                    ' Arbitrary blocks keep their own type. All four fixed shapes are typed as 陸閘.
                    DummyBlk(DummyBlkNum).Type = .ブロック種別
                    DummyBlk(DummyBlkNum).TJ(TTypeBBSw.sk) = .単位体積重量_飽和
                    DummyBlk(DummyBlkNum).TJ(TTypeBBSw.ss) = .単位体積重量_湿潤
                    DummyBlk(DummyBlkNum).TJ(TTypeBBSw.ss_M) = .単位体積重量_水中
                    DummyBlk(DummyBlkNum).GX = .ブロック配置基準_X
                    DummyBlk(DummyBlkNum).GY = .ブロック配置基準_Y
                    DummyBlk(DummyBlkNum).Encho重量 = .形状設定_延長
                    DummyBlk(DummyBlkNum).EnchoM換算 = KazeiEnchoM
                    DummyBlk(DummyBlkNum).NP = .形状設定_構成点.Length
                    ' The P array of the slot must hold every input point, because NP is taken
                    ' directly from the point count.
                    For i = 0 To .形状設定_構成点.Length - 1
                        DummyBlk(DummyBlkNum).P(i) = New PointF(.形状設定_構成点(i).X, .形状設定_構成点(i).Y)
                    Next
                    DummyBlk(DummyBlkNum).Bno = DummyBlkNum
                    DummyBlk(DummyBlkNum).UseFlg = 1
                    MakeDXY_3D(DummyBlkNum, DummyBlk)
                    DummyBlkNum += 1
                End If
            End With
        Next
    End Sub
#End Region

#Region "要求"
    ''' <summary>
    ''' Sets the block's reference point to the plain average of its vertices, which is not the area
    ''' centroid. For example, (0,0), (0,2), (2,2), (2,0) gives (1,1). With NP at zero or below, BX
    ''' and BY are left as they are. With BxySw True, the sums are computed but not stored. The
    ''' array is passed by reference, so writes to blk(N) reach the caller's DummyBlk.
    ''' </summary>
    Private Sub MakeDXY_3D(ByVal N As Integer, ByVal blk() As HensuC.Block_Para)
        'DXYの計算　あらかじめBXYが設定されている場合は計算しない
        Dim i As Integer
        Dim SX, SY As Double
        If blk(N).NP > 0 Then
            SX = 0 : SY = 0
            For i = 0 To blk(N).NP - 1
                SX += blk(N).P(i).X
                SY += blk(N).P(i).Y
            Next
            If blk(N).BxySw = False Then
                blk(N).BX = SX / blk(N).NP
                blk(N).BY = SY / blk(N).NP
            End If
        End If
    End Sub
#End Region

End Class
