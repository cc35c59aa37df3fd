' Holds the declarations of a partial Windows Forms dialog that combines numbered text-box inputs
' with a 3D view drawn through OpenTK. The fields keep the drawing state as plain members: a
' min/max bounding box, camera and target vectors, a separate ViewCube camera, dolly and pan
' offsets, and the vertex, normal and colour arrays behind the polygon and outline buffers. A
' final group holds 2D frame limits.
Imports System.Drawing.Imaging
Imports OpenTK
Imports OpenTK.Graphics
Imports OpenTK.Graphics.OpenGL4
Imports Macro_Module

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm3D形状入力
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls follow a group_index naming scheme, so TextBox3_n sits beside Label3_n inside the
    ''' GroupBox3_k containers.
    ''' </summary>
    Friend WithEvents TextBox2_11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2_10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2_9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2_8 As System.Windows.Forms.TextBox
    Friend WithEvents Label2_11 As System.Windows.Forms.Label
    Friend WithEvents Label2_10 As System.Windows.Forms.Label
    ''' <summary>
    ''' The GroupBox3_* and GroupBox4_* families mirror each other, but group 4 declares fewer text
    ''' boxes than group 3 (indices 8 to 10 against 8 to 11).
    ''' </summary>
    Friend WithEvents GroupBox3_4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3_11 As System.Windows.Forms.Label
    Friend WithEvents Label3_10 As System.Windows.Forms.Label
    Friend WithEvents Label3_9 As System.Windows.Forms.Label
    Friend WithEvents Label3_8 As System.Windows.Forms.Label
    Friend WithEvents TextBox3_11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3_10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3_9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3_8 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3_3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3_1 As System.Windows.Forms.Button
    Friend WithEvents Panel3_1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3_2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox3_7 As System.Windows.Forms.TextBox
    Friend WithEvents Label3_7 As System.Windows.Forms.Label
    Friend WithEvents TextBox3_6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3_5 As System.Windows.Forms.TextBox
    Friend WithEvents Label3_6 As System.Windows.Forms.Label
    Friend WithEvents Label3_5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3_1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox3_4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3_3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3_4 As System.Windows.Forms.Label
    Friend WithEvents Label3_3 As System.Windows.Forms.Label
    Friend WithEvents Label3_2 As System.Windows.Forms.Label
    Friend WithEvents TextBox3_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3_1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3_1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox3_1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4_4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4_10 As System.Windows.Forms.Label
    Friend WithEvents Label4_9 As System.Windows.Forms.Label
    Friend WithEvents Label4_8 As System.Windows.Forms.Label
    Friend WithEvents TextBox4_10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4_9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4_8 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4_3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4_1 As System.Windows.Forms.Button
    Friend WithEvents Panel4_1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4_2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4_7 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label

#Region "変数定義"

    Private ViewOrderList As List(Of ViewOrder)

#Region "アフィン行列(平行投影)変数定義"
    ''' <summary>
    ''' These six values bound the scene along each axis, in the same Double precision as the
    ''' Vector3d camera fields below.
    ''' </summary>
    Private xmin As Double
    Private xmax As Double
    Private ymin As Double
    Private ymax As Double
    Private zmin As Double
    Private zmax As Double

#End Region
#Region "回転用変数定義"
    ''' <summary>
    ''' Camera, target and up vector are kept in Vector3d, OpenTK's double-precision vector, so the
    ''' view can be rebuilt from them at any time.
    ''' </summary>
    Private cameraPos As Vector3d
    Private targetPos As Vector3d
    ''' <summary>
    ''' This is a second target vector kept apart from targetPos, so the two can hold different
    ''' points.
    ''' </summary>
    Private targetPosZero As Vector3d
    Private cameraUpVec As Vector3d
    Private ObjectLength As Double

    '左ボタン
    ''' <summary>
    ''' This offset is three-dimensional, unlike the two-dimensional start, end and delta values
    ''' above it.
    ''' </summary>
    Private pan As Vector3d

    ''' <summary>
    ''' Dolly tracking uses single-precision Vector2, so its values must be converted before they
    ''' are combined with the Vector3d camera fields.
    ''' </summary>
    Private dollyStart As Vector2
    Private dollyEnd As Vector2
    Private dollyDelta As Vector2



#End Region
#Region "選択用変数定義"
#End Region

#Region "ライティング用変数定義"

#End Region

    ''' <summary>
    ''' FarLength is a Double set apart from the bounding box and ObjectLength.
    ''' </summary>
    Private FarLength As Double

#End Region

#Region "表示TEXTURE画面用変数"

    'ViewCube用
    Private ViewCubeCameraPos As Vector3d
    ''' <summary>
    ''' The ViewCube keeps its own camera, target and up vectors, so it can be positioned apart from
    ''' the main view.
    ''' </summary>
    Private ViewCubeTargetPos As Vector3d
    Private ViewCubeCameraUpVec As Vector3d

#End Region

    'VBO描画 ポリゴン

    Private Vbo_PolygonVertexArray As Vector3d()
    ''' <summary>
    ''' VBO用法線配列
    ''' </summary>
    Private Vbo_PolygonNormalArray As Vector3d()
    ''' <summary>
    ''' Color4 holds one single-precision RGBA value per entry.
    ''' </summary>
    Private Vbo_PolygonColourArray As Color4()

    Private Vbo_PolygonAllCount As Integer
    Private Vbo_PolygonLayerStIdx As Integer()
    Private Vbo_PolygonLayerCount As Integer()
    Private Vbo_PolygonLayerItemIdx As Integer()
    ''' <summary>
    ''' The backup array has the same element type as the live colour array, so colours can be
    ''' copied back one entry at a time.
    ''' </summary>
    Private Vbo_PolygonColourArrayBackup As Color4()

    Private Vbo_PolygonItemIndex As Integer()
    Private Vbo_PolygonPntCount As Integer

    'VBO描画 輪郭線

    Private Vbo_OutLineVertexArray As Vector3d()
    ''' <summary>
    ''' The outline buffers keep their own total count and per-layer start and count arrays, apart
    ''' from the polygon ones.
    ''' </summary>
    Private Vbo_OutLineAllCount As Integer
    Private Vbo_OutLineLayerStIdx As Integer()
    Private Vbo_OutLineLayerCount As Integer()


    ''' <summary>
    ''' cntDispPnt is kept next to the point array, so it can count the points in use apart from the
    ''' array length.
    ''' </summary>
    Private DispPnt As Drawing.PointF()
    Private cntDispPnt As Integer
    ''' <summary>
    ''' Storing the delegate in a field keeps one instance that can later be passed to RemoveHandler
    ''' for the same event.
    ''' </summary>
    Private TabCancelHandler As System.Windows.Forms.TabControlCancelEventHandler

    ''図枠情報
    Private x_min As Double
    Private x_max As Double
    Private y_min As Double
    Private y_max As Double
    Private x_mid As Double
    Private y_mid As Double
    Private z_scl As Double
    ''' <summary>
    ''' The zx and zy limits are Integer, unlike the Double x and y bounds, so mixing the two
    ''' converts between types.
    ''' </summary>
    Private zx_min As Integer
    Private zx_max As Integer
    Private zy_min As Integer
    Private zy_max As Integer

End Class
