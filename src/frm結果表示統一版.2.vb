' Declares the WithEvents grid, label, panel and button controls of a designer-generated Windows
' Forms partial class, along with its private drawing state. That state covers mouse positions
' held both as screen integers and as physical doubles, several sets of minimum and maximum
' bounds, display-scale and extent values, a current colour code and a graphics path. Every field
' starts at its type's default (zero or Nothing), so each must be set before any drawing relies on
' it.
Imports System.Drawing.Imaging
Imports OpenTK.Graphics.OpenGL
Imports OpenTK

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm結果表示統一版
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in any part of this partial class attach to these grids' events
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents GardeniaGRID_Bishop As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID4 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID結果一覧杭基礎 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID杭基礎支持力結果 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID杭頭部結果 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRIDMmax1_2結果 As GARDENIA_GRID
    ''' <summary>
    ''' Labels and panels alternate, with Label150 to Label167 and Panel148 to Panel164, so each
    ''' panel's number runs two behind the label just above it.
    ''' </summary>
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Panel148 As System.Windows.Forms.Panel
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Panel149 As System.Windows.Forms.Panel
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Panel150 As System.Windows.Forms.Panel
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Panel151 As System.Windows.Forms.Panel
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Panel152 As System.Windows.Forms.Panel
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Panel153 As System.Windows.Forms.Panel
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Panel154 As System.Windows.Forms.Panel
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Panel155 As System.Windows.Forms.Panel
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Panel156 As System.Windows.Forms.Panel
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Panel157 As System.Windows.Forms.Panel
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Panel158 As System.Windows.Forms.Panel
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Panel159 As System.Windows.Forms.Panel
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Panel160 As System.Windows.Forms.Panel
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Panel161 As System.Windows.Forms.Panel
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Panel162 As System.Windows.Forms.Panel
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Panel163 As System.Windows.Forms.Panel
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Panel164 As System.Windows.Forms.Panel
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents GardeNia_GRID根入れ結果 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID応力度結果 As GARDENIA_GRID
    Friend WithEvents Panel重全体共荷重図 As System.Windows.Forms.Panel
    Friend WithEvents Btn堤体全表示 As System.Windows.Forms.Button

    ''' <summary>
    ''' A class-level Dim is Private, yet it is visible to every part of this partial class.
    ''' </summary>
    Dim CFileVer As Integer
    Dim Kyo_PATH As String

    Dim Myu As Double
    Dim TenbaLv As Double
    Dim TeimenLv As Double
    Dim SijiSw As Integer
    Dim BishopOutSw As Integer
    Dim TenHensinSw As Integer
    Dim BlkNum As Integer
    Dim Kento方法 As Integer
    Dim TeigenSw As Integer   '提言の表示切替え
    Dim Anzen As HensuC.Anzen_Para

    ''' <summary>
    ''' Each screen position (xa, ya, xb, yb) has a Double twin with a k in its name, so the same
    ''' two points are kept in both coordinate systems.
    ''' </summary>
    Dim Mouse_xa As Integer      'ﾏｳｽの現在座標
    Dim Mouse_ya As Integer
    Dim Mouse_xb As Integer      'ﾏｳｽの現在座標
    Dim Mouse_yb As Integer
    Dim Mouse_kxa As Double      'ﾏｳｽ座標の物理座標
    Dim Mouse_kya As Double
    Dim Mouse_kxb As Double      'ﾏｳｽ座標の物理座標
    Dim Mouse_kyb As Double

    ''' <summary>
    ''' An Integer starts at 0, so the R,Θ display is in force until this is set to 1.
    ''' </summary>
    Dim Raber_TypeSW As Integer    'ラバー表示タイプ　0:R,Θ  1:X,Y

    ''' <summary>
    ''' In VB.NET the closing As Double applies to every name in the list, so all twelve bounds on
    ''' these three lines are Double.
    ''' </summary>
    Dim BlkYmin, BlkYmax, BlkXmin, BlkXmax As Double
    Dim Bl2Ymin, Bl2Ymax, Bl2Xmin, Bl2Xmax As Double
    Dim PlkYmin, PlkYmax, PlkXmin, PlkXmax As Double
    Dim AllYmin, AllYmax, AllXmin, AllXmax As Double  'Gl,Plate,Block 全てを含めたMINMAX
    Dim Org_Xmin As Double '各ブロック情報の最大最少
    Dim Org_Xmax As Double '各ブロック情報の最大最少
    Dim Org_Ymin As Double '各ブロック情報の最大最少
    Dim Org_Ymax As Double '各ブロック情報の最大最少

    Dim x_min As Double
    Dim x_max As Double
    Dim y_min As Double
    Dim y_max As Double
    Dim x_mid As Double
    Dim y_mid As Double

    ''' <summary>
    ''' z_scl is a Double while the four display limits below are Integer, so any value stored in
    ''' those limits is rounded to a whole number.
    ''' </summary>
    Dim z_scl As Double
    Dim zx_min As Integer   '表示最左
    Dim zx_max As Integer   '表示最右
    Dim zy_min As Integer   '表示最下
    Dim zy_max As Integer

    Dim NowCs As Integer   'グラフックス上での顔色コード番号

    ''' <summary>
    ''' This path is Nothing until it is assigned, and GraphicsPath is IDisposable.
    ''' </summary>
    Dim BigBlk As System.Drawing.Drawing2D.GraphicsPath

End Class
