' Declares the state for a result display form: designer-placed grids, panels with labels, a
' button and a tooltip, plus private numeric settings, coordinate extents and a graphics path for
' the form's methods to share. Option Explicit On requires every variable to be declared, so the
' fields here are the shared names the rest of this partial class works through. No field has an
' initializer, so numbers start at zero and strings and objects at Nothing until a method assigns
' them.
Option Explicit On
Imports OpenTK
Imports OpenTK.Graphics.OpenGL
Imports OpenTK.Input
''' <summary>
''' 重力式結果表示
''' </summary>
''' <remarks></remarks>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm結果表示重力式
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so any method of the class can bind grid events with a Handles clause;
    ''' assigning a new instance to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents GardeNia_GRID各CaseKM As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID1 As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID3 As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID4 As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID8 As WindowsApplication1.GARDENIA_GRID
    Friend WithEvents GardeNia_GRID10 As WindowsApplication1.GARDENIA_GRID
    ''' <summary>
    ''' Panel and label numbers do not correspond (Panel88 is declared with Label54), so a control's
    ''' suffix does not identify the control declared beside it.
    ''' </summary>
    Friend WithEvents Panel88 As System.Windows.Forms.Panel
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Panel89 As System.Windows.Forms.Panel
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Panel90 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel91 As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Panel96 As System.Windows.Forms.Panel
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Panel92 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Panel99 As System.Windows.Forms.Panel
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Panel93 As System.Windows.Forms.Panel
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Panel98 As System.Windows.Forms.Panel
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Panel94 As System.Windows.Forms.Panel
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Panel97 As System.Windows.Forms.Panel
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Panel95 As System.Windows.Forms.Panel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Panel名称_S As System.Windows.Forms.Panel
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Pnl他外力集中3 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力集中3 As System.Windows.Forms.Label
    Friend WithEvents Pnl他外力集中2 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力集中2 As System.Windows.Forms.Label
    Friend WithEvents Pnl他外力集中5 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力集中5 As System.Windows.Forms.Label
    Friend WithEvents Pnl他外力集中4 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力集中4 As System.Windows.Forms.Label
    Friend WithEvents Pnl揚圧力 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike its neighbours, this label is declared without a panel of its own just before it.
    ''' </summary>
    Friend WithEvents Lbl特性値 As System.Windows.Forms.Label
    Friend WithEvents Pnl他外力分布3 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力分布3 As System.Windows.Forms.Label
    Friend WithEvents Pnl他外力分布2 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力分布2 As System.Windows.Forms.Label
    Friend WithEvents Pnl他外力分布1 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力分布1 As System.Windows.Forms.Label
    Friend WithEvents Panel103 As System.Windows.Forms.Panel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Panel101 As System.Windows.Forms.Panel
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents LblPdTeigen As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' ToolTip1 is a component rather than a control, so it supplies hover text without occupying
    ''' space on the form.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    Private CFileVer As Integer
    ''' <summary>
    ''' Kyo_PATH starts as Nothing, not as a string value, until something assigns it.
    ''' </summary>
    Private Kyo_PATH As String


    Private Myu As Double
    Private TenbaLv As Double
    Private TeimenLv As Double



    ''' <summary>
    ''' Six Integer settings; being Integer rather than Boolean, each can hold more than two states,
    ''' and each reads 0 until set.
    ''' </summary>
    Private SijiSw As Integer
    Private BishopOutSw As Integer
    Private TenHensinSw As Integer
    Private BlkNum As Integer
    Private Kento方法 As Integer
    Private TeigenSw As Integer

    Private Anzen As HensuC.Anzen_Para

    Private Mouse_kxb As Double
    Private Mouse_kyb As Double
    Private Raber_TypeSW As Integer

    ''' <summary>
    ''' Each of the four Blk, Bl2, Plk and All sets holds a minimum and maximum per axis, so width
    ''' is Xmax - Xmin and height is Ymax - Ymin; for example, Xmin 2 and Xmax 10 give a width of 8,
    ''' and an unassigned set gives 0.
    ''' </summary>
    Private BlkYmin As Double
    Private BlkYmax As Double
    Private BlkXmin As Double
    Private BlkXmax As Double

    Private Bl2Ymin As Double
    Private Bl2Ymax As Double
    Private Bl2Xmin As Double
    Private Bl2Xmax As Double

    Private PlkYmin As Double
    Private PlkYmax As Double
    Private PlkXmin As Double
    Private PlkXmax As Double

    Private AllYmin As Double
    Private AllYmax As Double
    Private AllXmin As Double
    Private AllXmax As Double

    ''' <summary>
    ''' Org_ extents are separate fields from the four sets above, so changing those does not alter
    ''' these values.
    ''' </summary>
    Private Org_Xmin As Double
    Private Org_Xmax As Double
    Private Org_Ymin As Double
    Private Org_Ymax As Double

    ''' <summary>
    ''' NowCs is an Integer that reads 0 until assigned.
    ''' </summary>
    Private NowCs As Integer

    ''' <summary>
    ''' BigBlk starts as Nothing, so using its members before a path is assigned throws a
    ''' NullReferenceException; GraphicsPath is disposable.
    ''' </summary>
    Private BigBlk As System.Drawing.Drawing2D.GraphicsPath

End Class
