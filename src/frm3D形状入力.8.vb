' Declares the rest of the form's Windows Forms controls and the state behind its two OpenGL
' views: a main model view in GlControl1 and a small view cube in GlControl2. The constructor
' creates an empty AsPltParts and lays Label1 over GlControl1, and GetPltParts can then swap in
' the caller's object. ViewInit clears mouse and selection state and allocates four texture names.
' It then runs buffer, camera, projection, light and layer setup in a fixed sequence, refreshes
' the main control, and finishes by setting up and refreshing the view cube. The fields hold
' camera, zoom, lighting and selection values shared across the partial class.
Imports OpenTK
Imports OpenTK.Graphics
Imports OpenTK.Graphics.OpenGL
Imports OpenTK_Framework
Imports WindowsApplication1.HensuC
Imports OpenTK.Input



Partial Public Class frm3D形状入力
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox6_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6_7 As System.Windows.Forms.Label
    Friend WithEvents Label6_6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6_1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6_2 As System.Windows.Forms.Label
    Friend WithEvents RadioButton6_2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6_3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6_2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button6_3 As System.Windows.Forms.Button
    Friend WithEvents Button6_5 As System.Windows.Forms.Button
    Friend WithEvents Button6_4 As System.Windows.Forms.Button
    Friend WithEvents TextBox6_3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6_2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6_5 As System.Windows.Forms.Label
    Friend WithEvents Label6_4 As System.Windows.Forms.Label
    Friend WithEvents Label6_3 As System.Windows.Forms.Label
    Friend WithEvents GardeNia_GRIDXY As AEC_GRID
    Friend WithEvents Button6_2 As System.Windows.Forms.Button
    Friend WithEvents Button6_1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox6_1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2_5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2_12 As System.Windows.Forms.TextBox
    Friend WithEvents Label2_12 As System.Windows.Forms.Label
    Friend WithEvents TextBox2_13 As System.Windows.Forms.TextBox
    Friend WithEvents Label2_13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2_7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2_6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2_14 As System.Windows.Forms.Label
    Friend WithEvents TextBox2_14 As System.Windows.Forms.TextBox
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1_3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1_1 As System.Windows.Forms.Label
    Friend WithEvents Label_Help As System.Windows.Forms.Label
    Friend WithEvents Label1_2 As System.Windows.Forms.Label
    Friend WithEvents Label1_3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2_15 As System.Windows.Forms.TextBox
    Friend WithEvents Label2_15 As System.Windows.Forms.Label
    Friend WithEvents Label2_16 As System.Windows.Forms.Label

    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        PltParts = New AsPltParts

        ' Reparenting makes GlControl1 the label's container, so the label's position is in that
        ' control's client coordinates. FromArgb(0, 0, 0, 0) has alpha 0, which WinForms draws as
        ' a transparent background against the parent.
        Label1.Parent = GlControl1
        Label1.BackColor = Color.FromArgb(0, 0, 0, 0)
        ' 250 ms gives four Tick events per second once the timer runs.
        Timer1.Interval = 250


    End Sub
    '--------------------------------------------------------------------------------
    '　初期設定
    '-------------------------------------------------------------------------------

    Dim SelPartsIdx As Integer = -1 '選択された部分
    ''' <summary>
    ''' SelPntIdx and SelPntIdxParts use -1 for no selection, like SelPartsIdx; ViewInit puts all
    ''' three back to -1.
    ''' </summary>
    Dim SelPntIdx As Integer = -1 '選択された節点
    Dim SelPntIdxParts As Integer = -1 '選択された部分（節点用）
    Dim Fovy As Double = 30 'Y方向視野角  (度)
    Dim rotateSpeed As Double = 1.0
    Dim autoRotateSpeed As Double = 2.0
    Dim phiDelta As Double = 0
    Dim thetaDelta As Double = 0
    Dim drawScale As Double = 1.0
    Dim cameraType As Integer = 1
    Dim cameraNavi As Integer = 2
    Dim RotationCenterSw As Integer = 0
    Dim polygonFill As Integer = 1
    Dim polygonLine As Integer = 1
    ''' <summary>
    ''' The default orthographic box spans -1 to 1 on both axes, so it is 2 units wide and 2 high.
    ''' </summary>
    Dim OrthoLeft As Double = -1, OrthoRight As Double = 1
    Dim OrthoTop As Double = 1, OrthoBottom As Double = -1
    Dim OrthoNear As Double = 0.1, OrthoFar As Double = 2000
    Dim OrthoZoom As Double = 1
    ''' <summary>
    ''' The limits -π and π allow a polar range of 2π radians in total.
    ''' </summary>
    Dim minPolarAngle As Double = -Math.PI
    Dim maxPolarAngle As Double = Math.PI
    Dim minDistance As Double = 0
    Dim maxDistance As Double = 1000000
    Dim minZoom As Double = 0
    Dim maxZoom As Double = 10000
    Dim EPS As Double = 0.000001
    Dim CheckListBoxSw As Boolean = False
    Dim ChkListChangeSw As Boolean = False
    ''' <summary>
    ''' -1 is the idle value that ViewInit restores.
    ''' </summary>
    Dim MouseState As Integer = -1
    ''' <summary>
    ''' Colour arrays are RGBA on a 0 to 1 scale with alpha 0. The ...1Color set is dimmer than the
    ''' unnumbered set, for example diffuse 0.4 against 0.7.
    ''' </summary>
    Dim AmbientColor As Single() = {0.3F, 0.3F, 0.3F, 0.0F}
    Dim DiffuseColor As Single() = {0.7F, 0.7F, 0.7F, 0.0F}
    Dim SpecularColor As Single() = {0.5F, 0.5F, 0.5F, 0.0F}
    Dim Ambient1Color As Single() = {0.2F, 0.2F, 0.2F, 0.0F}
    Dim Diffuse1Color As Single() = {0.4F, 0.4F, 0.4F, 0.0F}
    Dim Specular1Color As Single() = {0.3F, 0.3F, 0.3F, 0.0F}
    Dim Light0Sw As Integer = 1
    Dim Light1Sw As Integer = 0
    Dim Light0HelperSw As Integer = 0
    Dim Light1HelperSw As Integer = 0

    ''' <summary>
    ''' An upper bound of 3 gives each of these arrays four elements, indices 0 to 3.
    ''' </summary>
    Dim light0Pos(3) As Single
    Dim light1Pos(3) As Single
    Dim light0SpotDirection(3) As Single
    Dim light0SpotCutoff As Single = 180
    Dim ViewCube_SelectedPartId As Integer = 0

    Dim Textures As New List(Of Integer) '登録されたテクスチャのID

    '描画に関する変数 ------------------------------------------------------------------------

    Dim StringFntSz As Double = 15 '文字サイズ
    ''' <summary>
    ''' An upper bound of 2 gives three ID slots.
    ''' </summary>
    Dim Vbo_PolygonID(2) As UInteger '閉塞曲面用エレメントバッファとバーテックスバッファのID
    Dim DummyModelData = New 三次元形状() '既存を表す3D形状


    ''' <summary>
    ''' Despite the name, this stores the passed object and replaces the AsPltParts built in New, so
    ''' later calls in the form use the caller's object.
    ''' </summary>
    Public Sub GetPltParts(ByVal _PltParts As AsPltParts)
        PltParts = _PltParts
    End Sub

    ''' <summary>
    ''' GL.GenTexture needs a current OpenGL context, so this can only run once GlControl1's context
    ''' exists. Order matters: the main view is refreshed only after its camera, projection and
    ''' lights are set, and GlControl2 only after its own camera and projection.
    ''' </summary>
    Public Sub ViewInit()

        ' Z is taken as the up axis for the main camera before any camera setup below.
        cameraUpVec = New Vector3d(0, 0, 1)
        Cal_Volume()

        ' Clearing mouse and selection state here means a re-initialised view starts with nothing
        ' picked.
        MouseState = -1
        SelPartsIdx = -1
        SelPntIdx = -1
        SelPntIdxParts = -1
        ' Each call asks OpenGL for a new texture name and keeps it in the matching field declared
        ' further down.
        VolTextureID = GL.GenTexture()
        PntTextureID = GL.GenTexture()
        LenTextureID = GL.GenTexture()
        LenP1TextureID = GL.GenTexture()

        SetVboData()    '頂点バッファオブジェクトデータのセット
        SetViewOrder()
        DataCheck()
        cameraPos_init()
        SetProjectionTransform(0)
        OpenTK_updateLightPosition()
        OpenTK_UpdateCameraPosition()

        '追加
        LayerCheckedListBox_Set()
        LayerTreeView_Set()
        ' Label1 is hidden at the end of every initialization, whatever it showed before.
        Label1.Visible = False
        GlControl1.Refresh()

        '右上キューブのビューセット
        ViewCube_cameraPos_init()
        ' The view cube is set up after the main view, through its own camera and projection
        ' calls.
        ViewCube_SetProjectionTransform(0)
        GlControl2.Refresh()
    End Sub

    Dim SelectTexture As Integer
    Dim SelectVertex As Integer

    'ビューキューブ
    Dim ViewCube_cameraPos As Vector3d
    Dim ViewCube_cameraTarget As Vector3d
    Dim ViewCube_cameraUpVec As Vector3d
    Dim ViewCube_CameraFovy As Double

    '平面図用
    Dim View_MinX As Double
    Dim View_MinY As Double
    Dim View_MaxX As Double
    Dim View_MaxY As Double


    Dim VolTextureID As Integer  '登録されたテクスチャ
    Dim PntTextureID As Integer  '登録されたテクスチャ
    Dim LenTextureID As Integer  '登録されたテクスチャ
    Dim LenP1TextureID As Integer  '登録されたテクスチャ

    Dim BNo As Integer = -1

    Dim BlockSetFlag As Boolean = False


    Dim GridSetSw As Boolean = False
    Dim SelectChangeFlag As Boolean = False

#Region "グリッド/アンカーLINE"

    Dim TabColorDisabled As Boolean = False

    ''' <summary>
    ''' Holds BLKMAX entries; DummyBlkNum counts how many are in use.
    ''' </summary>
    Dim DummyBlk(BLKMAX - 1) As Block_Para
    Dim DummyBlkNum As Integer = 0

    Dim CloseFlag As Boolean = False

#End Region

End Class
