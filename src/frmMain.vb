' Sets up the main design window when it is constructed. The window is given a fixed size, and
' that client area, less the menu, tool and status strips, becomes the size of the design tab
' control and of each tab form's own tab control. It then stacks the wave pressure groups at one
' reference position, runs Syokika and XmlTool.InitModelData, and loads 組合せ.ini if it exists. Next
' it passes the DataFileA.kyo path to Write_DFile_Stream and then to XmlTool.WriteXML. Finally it
' checks that the helper executables exist and reports any that are missing.
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applied to Me.Size first in the constructor, so every tab size below is derived from these
    ''' values.
    ''' </summary>
    Public MainWidth As Integer = 1280      '「Main」フォームサイズ
    Public MainHeight As Integer = 768
    Public LoadSw As Integer = -1
    Public OldRadio共通検討No As Integer = 0
    Public OldRaido杭列数No As Integer = 0


    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。

        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Me.Size = New System.Drawing.Size(MainWidth, MainHeight)

        Dim TabCtlWidth As Integer = Me.ClientSize.Width
        ' Only the height loses the strip heights; the width is the full client width. For
        ' example, a client height of 729 with strips of 24, 25, 25 and 22 gives 633.
        Dim TabCtlHeight As Integer = Me.ClientSize.Height - Me.MenuStrip1.Height - Me.ToolStrip1.Height - Me.ToolStrip2.Height - Me.StatusStrip1.Height
        Me.TabControl設計.Size = New System.Drawing.Size(TabCtlWidth, TabCtlHeight)
        frmTab検討ケース.TabControl検討ケース.Size = New System.Drawing.Size(TabCtlWidth, TabCtlHeight)
        frmTab壁体構成.TabControl壁体.Size = New System.Drawing.Size(TabCtlWidth, TabCtlHeight)
        frmTab水位.TabControl水位.Size = New System.Drawing.Size(TabCtlWidth, TabCtlHeight)
        frmTab外力諸元.TabControl外力.Size = New System.Drawing.Size(TabCtlWidth, TabCtlHeight)
        frmTab杭条件.TabControl杭条件.Size = New System.Drawing.Size(TabCtlWidth, TabCtlHeight)
        frmTab矢板条件.TabControl矢板条件.Size = New System.Drawing.Size(TabCtlWidth, TabCtlHeight)
        frmTab支持力.TabControl支持.Size = New System.Drawing.Size(TabCtlWidth, TabCtlHeight)

        ''------2013/11/11 widthは見えている部分のサイズをセットする必要がある

        frmTab壁体構成.TabPage壁体形状.Width = TabCtlWidth - 8
        ' The extra 12 is subtracted on top of the 21 that the existing comment explains.
        frmTab壁体構成.TabPage壁体形状.Height = TabCtlHeight - 21 - 12         'tabpageは８，２１を差し引いた大きさを返す
        frmTab壁体構成.TabPage寸法線.Size = Me.TabControl設計.Size

        frmTab壁体構成.Panel10.Left = 0
        frmTab壁体構成.Panel10.Top = 0
        ' The drawing panel takes the page width left over after Panel壁体形状, and PicMain is then
        ' sized to match it.
        frmTab壁体構成.Panel10.Width = frmTab壁体構成.TabPage壁体形状.ClientSize.Width - frmTab壁体構成.Panel壁体形状.Width
        frmTab壁体構成.Panel10.Height = frmTab壁体構成.TabPage壁体形状.ClientSize.Height
        frmTab壁体構成.PicMain.Size = frmTab壁体構成.Panel10.Size

        ''------2013/2/27 　外力諸元で津波を入れる

        frmTab外力諸元.Group波圧式配置基準.Visible = False    '配置基準のグループは全面表示の時に基準となるグループであり、実際の配置は各パネルに任せる
        ' All these groups share one location and overlap, so the layout relies on showing only
        ' one of them at a time.
        frmTab外力諸元.Group波圧式.Location = frmTab外力諸元.Group波圧式配置基準.Location
        frmTab外力諸元.Group谷本式_修正谷本式.Location = frmTab外力諸元.Group波圧式配置基準.Location
        frmTab外力諸元.Group静水圧差による算定式.Location = frmTab外力諸元.Group波圧式配置基準.Location
        frmTab外力諸元.Group水工研提案式.Location = frmTab外力諸元.Group波圧式配置基準.Location
        frmTab外力諸元.Group谷本式消波ブロック被覆堤.Location = frmTab外力諸元.Group波圧式配置基準.Location
        frmTab外力諸元.Groupフルード数による算定法.Location = frmTab外力諸元.Group波圧式配置基準.Location
        frmTab外力諸元.Group津波遡上水深による算定法.Location = frmTab外力諸元.Group波圧式配置基準.Location
        frmTab外力諸元.Groupフルード数による算定法.Location = frmTab外力諸元.Group波圧式配置基準.Location
        frmTab外力諸元.Group津波遡上水深による算定法.Location = frmTab外力諸元.Group波圧式配置基準.Location

        ' GroupNenseiDo is placed exactly over GroupSasituDo, so the two groups overlap.
        frmTab支持力.GroupNenseiDo.Location = frmTab支持力.GroupSasituDo.Location

        Syokika()
        XmlTool.InitModelData()     '3D形状も Syokika の単位体積重量で作る (新規作成と同じ)

        '**************************************************
        '*　　　　　検討条件前読込
        '**************************************************

        If System.IO.File.Exists(Kyo_PATH & "\組合せ.ini") = True Then

            ' Loaded only when the file is present; otherwise the values set by Syokika stay in
            ' place.
            Open_検討ケースFile(0, Kyo_PATH & "\組合せ.ini")

        End If


        ' Write_DFile_Stream and then XmlTool.WriteXML receive the same DataFileA.kyo path, in
        ' that order.
        Write_DFile_Stream(Kyo_PATH & "/DataFileA.kyo", 0)

        XmlTool.WriteXML(Kyo_PATH & "/DataFileA.kyo", ModelGlobalVariables.modelData)

        Dim ErrMsg As String = ""
        Dim FileName As String = ""
        FileName = "kyohcal.exe"
        ' Each missing executable adds its quoted name and a line break to ErrMsg, so several
        ' missing files are listed one per line.
        If Not My.Computer.FileSystem.FileExists(Kyo_PATH & "\" & FileName) Then
            ErrMsg &= "「" & FileName & "」" & vbCrLf
        End If
        FileName = "Pil_Calculate.exe"
        If Not My.Computer.FileSystem.FileExists(Kyo_PATH & "\" & FileName) Then
            ErrMsg &= "「" & FileName & "」" & vbCrLf
        End If
        FileName = "Pil_Create.exe"
        If Not My.Computer.FileSystem.FileExists(Kyo_PATH & "\" & FileName) Then
            ErrMsg &= "「" & FileName & "」" & vbCrLf
        End If
        FileName = "PirERES.exe"
        If Not My.Computer.FileSystem.FileExists(Kyo_PATH & "\" & FileName) Then
            ErrMsg &= "「" & FileName & "」" & vbCrLf
        End If
        FileName = "ViewAEC2007.exe"
        If Not My.Computer.FileSystem.FileExists(Kyo_PATH & "\" & FileName) Then
            ErrMsg &= "「" & FileName & "」" & vbCrLf
        End If
        FileName = "Word_Cnv.exe"
        If Not My.Computer.FileSystem.FileExists(Kyo_PATH & "\" & FileName) Then
            ErrMsg &= "「" & FileName & "」" & vbCrLf
        End If
        FileName = "AutoVerUp.exe"
        If Not My.Computer.FileSystem.FileExists(Kyo_PATH & "\" & FileName) Then
            ErrMsg &= "「" & FileName & "」" & vbCrLf
        End If

        ' The message box is shown once, only if at least one file is missing, and construction
        ' finishes either way.
        If ErrMsg <> "" Then
            ErrMsg = "以下の実行ファイルが見つかりません！" & vbCrLf & ErrMsg
            ErrMsg &= "セットアップが正常に行われていない可能性があります。"
            MsgBox(ErrMsg & vbCrLf & "データを確認してください！", MsgBoxStyle.Critical, "データエラー")
        End If
    End Sub


End Class
