' Declares, as one part of a partial Windows Forms form class, the controls the form holds:
' buttons, panels, labels, a tab control with two pages, and seven result grids of type
' GARDENIA_GRID. The DesignerGenerated attribute marks this part as maintained by the Windows
' Forms designer, so hand edits here can be lost when the designer regenerates it. Each control
' field is Friend WithEvents. Other parts of the same class can therefore attach handlers with
' Handles clauses, and other code in the assembly can reach the controls directly. One private
' integer, NowCs, is the only field that is not a control.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm結果表示杭式
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents ties Handles-based handlers to whatever object the field currently holds.
    ''' Assigning a new control to one of these fields detaches those handlers from the old control
    ''' and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Dmy0801 As System.Windows.Forms.Panel
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Panel106 As System.Windows.Forms.Panel
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panelコンパネ As System.Windows.Forms.Panel
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaring the TabPage fields does not place them on this tab control. A page is shown only
    ''' once it has been added to the tab control's TabPages collection.
    ''' </summary>
    Friend WithEvents TabControl計算結果杭式 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage一覧 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage詳細1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Panel60 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Panel61 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    ''' <summary>
    ''' The result grids are declared as GARDENIA_GRID, not as a standard Windows Forms grid. Code
    ''' that uses members specific to that type depends on this declared type staying as it is.
    ''' </summary>
    Friend WithEvents GardeNia_GRID結果一覧杭基礎 As GARDENIA_GRID
    ''' <summary>
    ''' Each grid has its own WithEvents field, so a handler that names one grid in its Handles
    ''' clause fires only for that grid. One handler can list several grids to share the same logic.
    ''' </summary>
    Friend WithEvents GardeNia_GRID応力度結果 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID根入れ結果 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID杭基礎支持力結果 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID杭頭部結果 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID負の周面摩擦結果 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRIDMmax1_2結果 As GARDENIA_GRID
    ''' <summary>
    ''' NowCs is private, so only code in this class can read or set it, across all of its partial
    ''' parts. As an Integer field it starts at zero until something assigns it.
    ''' </summary>
    Private NowCs As Integer
End Class
