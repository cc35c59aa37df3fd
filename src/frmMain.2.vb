' Runs when the main form loads: it moves the working drive and directory to the install folder,
' settles the licence mode in SP_MODE through one of several routes, and then limits the menus to
' match. It then reads data from the install folder (graph coefficients, pile and sheet-pile
' catalogs), moves the input tabs onto this form, builds their grids, fills combo boxes, lays out
' panels, restores the recent-file list and picks the data folder. Finally it copies tab values
' into globals, writes that state to DataFileA.kyo and hides the BtnH buttons. Later steps open
' some files by bare name, so they depend on the directory change made first.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports OpenTK.Graphics.OpenGL
Imports OpenTK
Imports OpenTK.GLControl
Imports System.Media
Imports Microsoft.VisualBasic.FileIO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '***** 起動時 *****
        LoadSw = 1

        ' Both changes must come before YAITA_F.DAT is opened by bare name further down.
        ' File.Exists there checks the full path, so a different current directory would make the
        ' check and the open look at different places.
        ChDrive(Kyo_PATH)       '--- カレントドライブの変更 ---
        ChDir(Kyo_PATH)         '--- カレントディレクトリの変更 ---

        '*** VB画面タイトル ***
        Me.Text = My.Application.Info.Title & " Ver." & SystemVer & " - 無題"

        ''' ******************************************************************** '''
        ''' Ver 8.8 以降  '''
        ''' AECライセンスセキュリティ対応 '''
        ''' GARDENIA ライセンスセキュリティ処理(TM_Color_Change)の前処理追加 '''
        '****************************************************************************
        '      AECライセンスセキュリティ処理(TM_Color_Change)の前処理(TM_Color_Change2)
        '****************************************************************************
        g_WebLicense = New GARDENIALicense2.Class1
        oSuperPro = New Superpro
        ' GetNetMode sets NetMode, which picks the branch of the Select Case below.
        Call GetNetMode()           '起動モード(スタンドアロン/HASPキー/SPキー)を取得する

        ' A mode of 99 is treated as mode 2, so it takes the web-licence route below.
        If NetMode = 99 Then NetMode = 2

        ' The name and PC number come from the parent key; the ID and PKEY come from the subkey.
        ' These four values are passed to every g_WebLicense call in case 2.
        g_UserName = GetRegValue("Software\GARDENIA Applications\GARDENIALicense2", "NAME")
        g_UserID = GetRegValue("Software\GARDENIA Applications\GARDENIALicense2\WKYOX1", "UID")
        g_PDC = GetRegWORD("Software\GARDENIA Applications\GARDENIALicense2\WKYOX1", "PDC")

        g_UserPass = GetRegValue("Software\GARDENIA Applications\GARDENIALicense2\WKYOX1", "PKEY")
        g_UserPcno = GetRegValue("Software\GARDENIA Applications\GARDENIALicense2", "PCNO")

        Select Case NetMode
            ' This branch assigns nothing to SP_MODE here; cases 1 and 2 set it from their return
            ' values.
            Case 0
                Call Sp_Pro_Env()
            Case 1
                SP_MODE = funLogin()
            Case 2
                SP_MODE = g_WebLicense.login1(206, "WKYV3", Srial_No, g_UserID, g_UserPass, g_UserName, g_UserPcno, 1)
                ' Only a positive login result goes on to fetch the expiry dates into LMDate,
                ' TDDate and g_ModeFlag and to try lock. Avoid is called only when lock returns
                ' True and NetKey_Avoid also returns True.
                If SP_MODE > 0 Then
                    ' *** ライセンス有効期限の年月日を取得する ***
                    g_WebLicense.ymd(206, "WKYV3", Srial_No, g_UserID, g_UserPass, g_UserName, LMDate, TDDate, g_ModeFlag)

                    If g_WebLicense.lock(206, "WKYV3", Srial_No, g_UserID, g_UserPass, g_UserName) Then
                        g_Avoid = NetKey_Avoid()
                        If g_Avoid = True Then
                            g_WebLicense.Avoid(206, "WKYV3", Srial_No, g_UserID, g_UserPass, g_UserName)
                        End If
                    End If

                End If

                ' A login result of -99 is not positive, so the block above is skipped. NetKey_On
                ' then supplies the final SP_MODE.
                If SP_MODE = -99 Then   'ネットキーモード
                    SP_MODE = NetKey_On()
                End If
            ' Any other NetMode, for example 3, leaves SP_MODE at -1.
            Case Else
                SP_MODE = -1
        End Select

        Call Expiry_Msg(Me)         'ライセンス有効期限メッセージ

        ' This runs only after every branch above has assigned its result.
        Sp_Pro_Menu_Check()         'プロテクトによるメニュー利用制限

        '****************************************************************************
        起動時に最新バージョンをチェックToolStripMenuItem.Checked = g_VerCheckFlag
        ' *** Ｇデータの読み込み ***
        GraphCsvRead(Kyo_PATH & "\SJ_KEISU.CSV")

        '*** ＴＢの作成 ***
        Me.Controls.Add(frmTab検討ケース.TabControl検討ケース)
        ' A WinForms control has one parent, so adding each helper form's TabControl here takes it
        ' out of that form's Controls.
        Me.Controls.Add(frmTab壁体構成.TabControl壁体)
        Me.Controls.Add(frmTab水位.TabControl水位)
        Me.Controls.Add(frmTab外力諸元.TabControl外力)
        Me.Controls.Add(frmTab杭条件.TabControl杭条件)
        Me.Controls.Add(frmTab矢板条件.TabControl矢板条件)
        Me.Controls.Add(frmTab支持力.TabControl支持)

        '*** ボタンイメージ ***
        ReDim GcImg(2, 2)
        ' ReDim (2,2) gives a 3-by-3 array. G_BAR.GIF fills slot 0 of row 0 and slot 2 of rows 1
        ' and 2, each time as a separate Bitmap. A missing file makes the constructor throw and
        ' stops the load.
        GcImg(0, 0) = New Bitmap(Kyo_PATH & "/Material/G_BAR.GIF")
        GcImg(0, 1) = New Bitmap(Kyo_PATH & "/Material/G_ON.GIF")
        GcImg(0, 2) = New Bitmap(Kyo_PATH & "/Material/G_OFF.GIF")
        GcImg(1, 0) = New Bitmap(Kyo_PATH & "/Material/G_UMI.GIF")
        GcImg(1, 1) = New Bitmap(Kyo_PATH & "/Material/G_RIKU.GIF")
        GcImg(1, 2) = New Bitmap(Kyo_PATH & "/Material/G_BAR.GIF")
        GcImg(2, 0) = New Bitmap(Kyo_PATH & "/Material/G_常時.GIF")
        GcImg(2, 1) = New Bitmap(Kyo_PATH & "/Material/G_地震時.GIF")
        GcImg(2, 2) = New Bitmap(Kyo_PATH & "/Material/G_BAR.GIF")

        frmTab検討ケース.Make_Grid_検討ケース(frmTab検討ケース.GardeNia_GRD検討ケース組合せ)
        frmTab水位.Make_Grid_水位(frmTab水位.GardeNia_GRID水位, 0, 0)
        Make_Grid_他外力検討ケース(frmTab外力諸元.GardeNia_GRID他外力集中分布検討ケース)
        Make_Grid_他外力集中(frmTab外力諸元.GardeNia_GRID他外力集中)
        ' The same builder runs once for each of the three distribution grids.
        Make_Grid_他外力分布(frmTab外力諸元.GardeNia_GRID他外力分布1)
        Make_Grid_他外力分布(frmTab外力諸元.GardeNia_GRID他外力分布2)
        Make_Grid_他外力分布(frmTab外力諸元.GardeNia_GRID他外力分布3)

        ' Six pile-part grids, one for each pile column, are built by the same routine.
        frmTab外力諸元.Make_Grid_他外力杭分布(frmTab外力諸元.GardeNia_GRID他外力杭部分1)
        frmTab外力諸元.Make_Grid_他外力杭分布(frmTab外力諸元.GardeNia_GRID他外力杭部分2)
        frmTab外力諸元.Make_Grid_他外力杭分布(frmTab外力諸元.GardeNia_GRID他外力杭部分3)
        frmTab外力諸元.Make_Grid_他外力杭分布(frmTab外力諸元.GardeNia_GRID他外力杭部分4)
        frmTab外力諸元.Make_Grid_他外力杭分布(frmTab外力諸元.GardeNia_GRID他外力杭部分5)
        frmTab外力諸元.Make_Grid_他外力杭分布(frmTab外力諸元.GardeNia_GRID他外力杭部分6)

        Make_Grid_土質(frmTab杭条件.AeC_GRID土層)
        ' Only the first corrosion grid is built with flag 1; the other five use 0.
        Make_Grid_腐食(frmTab杭条件.AeC_GRID腐食1, 1)
        Make_Grid_腐食(frmTab杭条件.AeC_GRID腐食2, 0)
        Make_Grid_腐食(frmTab杭条件.AeC_GRID腐食3, 0)
        Make_Grid_腐食(frmTab杭条件.AeC_GRID腐食4, 0)
        Make_Grid_腐食(frmTab杭条件.AeC_GRID腐食5, 0)
        Make_Grid_腐食(frmTab杭条件.AeC_GRID腐食6, 0)
        Make_Grid_断面力算出位置(frmTab杭条件.AeC_GRID断面力算出位置1)
        Make_Grid_断面力算出位置(frmTab杭条件.AeC_GRID断面力算出位置2)
        Make_Grid_断面力算出位置(frmTab杭条件.AeC_GRID断面力算出位置3)
        Make_Grid_断面力算出位置(frmTab杭条件.AeC_GRID断面力算出位置4)
        Make_Grid_断面力算出位置(frmTab杭条件.AeC_GRID断面力算出位置5)
        Make_Grid_断面力算出位置(frmTab杭条件.AeC_GRID断面力算出位置6)
        Make_Grid_杭頭部(frmTab杭条件.AeC_GRID杭頭部)
        ' The CellEnter handler is attached only after the grid has been built.
        AddHandler frmTab杭条件.AeC_GRID杭頭部.CellEnter, AddressOf AeC_GRID杭頭部_CellEnter
        ' All six radio buttons share one CheckedChanged handler.
        For Each Rdo As RadioButton In New RadioButton() {frmTab支持力.Radio中堀工法H24_0, frmTab支持力.Radio中堀工法H24_1, frmTab支持力.Radio中堀工法H24_2, frmTab支持力.Radio中堀工法H24_3, frmTab支持力.Radio中堀工法H24_4, frmTab支持力.Radio中堀工法H24_5}
            AddHandler Rdo.CheckedChanged, AddressOf Radio中堀工法H24CheckedChanged
        Next
        AddHandler frmTab矢板条件.TxtYaitaChou.GotFocus, AddressOf TxtTxtYaitaChou_GotFocus

        ''''' <9.3> ''''
        HaName(0) = "波圧式－重複波"
        HaName(1) = "波圧式－砕波"
        HaName(2) = "波圧式－合田式(港湾基準)"
        ' Index 8 is a wave-pressure formula even though indices 3 to 7 are tsunami formulas. The
        ' index, not the order of these lines, ties a name to its radio button below.
        HaName(8) = "波圧式－合田式(漁港基準)"

        HaName(3) = "津波式－谷本式"
        HaName(4) = "津波式－修正谷本式"
        HaName(5) = "津波式－静水圧差による算定式"
        HaName(6) = "津波式－水工研提案式"
        HaName(7) = "津波式－谷本式(消波ブロック被覆堤)"

        HaName(9) = "津波式－フルード数による算定法" '(2018/06/20)
        HaName(10) = "津波式－津波遡上水深による算定法" '(2018/06/20)
        ''''' <9.3> ''''

        frmTab外力諸元.Radio波圧重複波.Text = HaName(0)
        frmTab外力諸元.Radio波圧砕波.Text = HaName(1)
        frmTab外力諸元.Radio波圧合田式港湾.Text = HaName(2)
        ' The fishing-port Goda radio button takes HaName(8), matching the index set above.
        frmTab外力諸元.Radio波圧合田式漁港.Text = HaName(8)

        frmTab外力諸元.Radio津波谷本式.Text = HaName(3)
        frmTab外力諸元.Radio津波修正谷本式.Text = HaName(4)
        frmTab外力諸元.Radio津波静水圧差による算定式.Text = HaName(5)
        frmTab外力諸元.Radio水工研提案式.Text = HaName(6)
        frmTab外力諸元.Radio谷本式消波ブロック被覆堤.Text = HaName(7)

        frmTab外力諸元.Radioフルード数による算定法.Text = HaName(9)
        frmTab外力諸元.Radio津波遡上水深による算定法.Text = HaName(10)

        Read_Taisu()        'B端数の読み込み
        Tek.ini()

        ' *** カタログデータの読込み ***
        Read_KKui_Data(Kyo_PATH & "\A_Catalog_K.kui")
        ' Both catalogs must be loaded before the combo boxes, which are filled from Kui.Ko_Num
        ' and Kui.Hk_Num.
        Read_H_ko_Data(Kyo_PATH & "\A_Catalog_H.kui")

        '杭条件タブの外径コンボボックスの作成
        Dim Cmb As ComboBox() = New ComboBox(5) {}
        ' Each diameter combo holds "入力値" at index 0 and then the catalog entries, so catalog
        ' entry i sits at index i+1. With Ko_Num = 3 there are 4 items. Format "##0.0" turns 1200
        ' into "1200.0". SelectedIndex 0 starts every column on manual input.
        Cmb(0) = frmTab杭条件.Cmb外径1
        Cmb(1) = frmTab杭条件.Cmb外径2
        Cmb(2) = frmTab杭条件.Cmb外径3
        Cmb(3) = frmTab杭条件.Cmb外径4
        Cmb(4) = frmTab杭条件.Cmb外径5
        Cmb(5) = frmTab杭条件.Cmb外径6
        For j = 0 To 5
            Cmb(j).Items.Clear()
            Cmb(j).Items.Add("入力値")
            For i = 0 To Kui.Ko_Num - 1
                Cmb(j).Items.Add(Format(Kui.Ko_Kui(i).Kuikei, "##0.0"))
            Next
            Cmb(j).SelectedIndex = 0
        Next

        '杭条件タブの系列コンボボックスの作成
        Cmb(0) = frmTab杭条件.Cmb系列1
        Cmb(1) = frmTab杭条件.Cmb系列2
        Cmb(2) = frmTab杭条件.Cmb系列3
        Cmb(3) = frmTab杭条件.Cmb系列4
        Cmb(4) = frmTab杭条件.Cmb系列5
        Cmb(5) = frmTab杭条件.Cmb系列6
        For j = 0 To 5
            Cmb(j).Items.Clear()
            Cmb(j).Items.Add("入力値")
            For i = 0 To Kui.Hk_Num - 1
                Cmb(j).Items.Add(Kui.Hk_Kui(i).Sers)
            Next
            Cmb(j).SelectedIndex = 0
        Next

        ' The default of 0 stands unless YAITA_F.DAT exists, in which case its first value
        ' replaces it.
        Yaita.CatalogSw = 0

        If (File.Exists(Kyo_PATH & "\YAITA_F.DAT")) Then
            Dim p As Integer
            p = FreeFile()
            FileOpen(p, "YAITA_F.DAT", OpenMode.Input)
            Microsoft.VisualBasic.Input(p, Yaita.CatalogSw)
            FileClose(p)
        End If

        ''''
        KNy.Init(100)
        Get_KoYaita_Data()  '鋼矢板のカタログを読み込む
        Set_List_Yaita(frmTab矢板条件.Cmb鋼矢板, KNy)
        ' A selection is made only when the list has items; index 0 on an empty list would throw.
        If frmTab矢板条件.Cmb鋼矢板.Items.Count > 0 Then frmTab矢板条件.Cmb鋼矢板.SelectedIndex = 0

        ' Every Fdm entry is reset before r_yit_fdm reads into them.
        For i As Integer = 0 To Fdm.Length - 1
            Fdm(i).ini()
        Next
        r_yit_fdm()


        '缶材テーブルの位置のセット
        Dim CPnl As Panel() = New Panel(5) {}   'カタログのパネル
        Dim HPnl As Panel() = New Panel(5) {}   'H鋼のパネル
        CPnl(0) = frmTab杭条件.Pnl杭寸法1
        CPnl(1) = frmTab杭条件.Pnl杭寸法2
        CPnl(2) = frmTab杭条件.Pnl杭寸法3
        CPnl(3) = frmTab杭条件.Pnl杭寸法4
        CPnl(4) = frmTab杭条件.Pnl杭寸法5
        CPnl(5) = frmTab杭条件.Pnl杭寸法6
        For i = 0 To 5
            ' All six panels get the same width. Each panel after the first starts where the
            ' previous one ends. For example, if Pnl杭共通1 is 706 wide, each panel is 707 wide and
            ' the second starts 707 to the right of the first.
            CPnl(i).Width = frmTab杭条件.Pnl杭共通1.Width + 1 '707
            If i >= 1 Then
                CPnl(i).Location = New Point(CPnl(i - 1).Location.X + CPnl(i - 1).Width, CPnl(i - 1).Location.Y)
            End If
        Next

        CPnl(0) = frmTab杭条件.Pnlカタログ鋼管1
        CPnl(1) = frmTab杭条件.Pnlカタログ鋼管2
        CPnl(2) = frmTab杭条件.Pnlカタログ鋼管3
        CPnl(3) = frmTab杭条件.Pnlカタログ鋼管4
        CPnl(4) = frmTab杭条件.Pnlカタログ鋼管5
        CPnl(5) = frmTab杭条件.Pnlカタログ鋼管6

        HPnl(0) = frmTab杭条件.PnlカタログH鋼1
        HPnl(1) = frmTab杭条件.PnlカタログH鋼2
        HPnl(2) = frmTab杭条件.PnlカタログH鋼3
        HPnl(3) = frmTab杭条件.PnlカタログH鋼4
        HPnl(4) = frmTab杭条件.PnlカタログH鋼5
        HPnl(5) = frmTab杭条件.PnlカタログH鋼6
        ' Each H-steel catalog panel is placed exactly over the pipe catalog panel of the same
        ' column, so both occupy one slot.
        For i = 0 To 5
            HPnl(i).Location = CPnl(i).Location
        Next

        CPnl(0) = frmTab杭条件.Pnl鋼管1
        CPnl(1) = frmTab杭条件.Pnl鋼管2
        CPnl(2) = frmTab杭条件.Pnl鋼管3
        CPnl(3) = frmTab杭条件.Pnl鋼管4
        CPnl(4) = frmTab杭条件.Pnl鋼管5
        CPnl(5) = frmTab杭条件.Pnl鋼管6

        HPnl(0) = frmTab杭条件.PnlH鋼1
        HPnl(1) = frmTab杭条件.PnlH鋼2
        HPnl(2) = frmTab杭条件.PnlH鋼3
        HPnl(3) = frmTab杭条件.PnlH鋼4
        HPnl(4) = frmTab杭条件.PnlH鋼5
        HPnl(5) = frmTab杭条件.PnlH鋼6
        ' The input panels follow the same rule: H-steel panel i takes pipe panel i's location.
        For i = 0 To 5
            HPnl(i).Location = CPnl(i).Location
        Next

        Disp列状態(OldRadio土質杭列数No, OldRadio土質状態No, frmTab杭条件.Lbl選択状態)

        ' The five recent-file items start hidden; GetRecentFile fills them in afterwards.
        ReDim RecentFile(4)
        RecentFile(0) = MenuItem_RecentFile01
        RecentFile(1) = MenuItem_RecentFile02
        RecentFile(2) = MenuItem_RecentFile03
        RecentFile(3) = MenuItem_RecentFile04
        RecentFile(4) = MenuItem_RecentFile05
        For I = 0 To 4
            RecentFile(I).Visible = False
        Next

        ''''<10.7>'''
        GetRecentFile() '最近のファイル

        ' The data folder comes from the second recent entry, RecentFile(1). If that file does not
        ' exist, the DATA folder under the install path is used.
        If File.Exists(RecentFile(1).Text) Then
            Kyo_DATA_PATH = Path.GetDirectoryName(RecentFile(1).Text) & "\"
        Else
            Kyo_DATA_PATH = Kyo_PATH & "\DATA\"
        End If
        ' The DATA folder is created even when Kyo_DATA_PATH points elsewhere; CreateDirectory
        ' does nothing if the folder already exists.
        Directory.CreateDirectory(Path.Combine(Kyo_PATH, "DATA"))

        ''''<10.7>''''
        zx_min = frmTab壁体構成.PicMain.ClientRectangle.Left
        ' ClientRectangle always starts at (0,0), so both minima are 0 and the maxima are the
        ' picture box's client width and height.
        zx_max = frmTab壁体構成.PicMain.ClientRectangle.Width
        zy_min = frmTab壁体構成.PicMain.ClientRectangle.Top
        zy_max = frmTab壁体構成.PicMain.ClientRectangle.Height

        ' The x and y extents must be set before Mk_Dan_scl derives the scale from them.
        Call frmTab壁体構成.Mk_Dan_xyminmax(0)         'x,y最大最小を設定する(断面図)
        Call frmTab壁体構成.Mk_Dan_scl()              'zsclを設定する(断面図用)

        ' The write below depends on this step, since it saves the globals that SetValue has just
        ' filled.
        SetValue()          '　ＴＢの値をグローバル変数へセット

        ' <10.8> '''
        ToolStrip2ClickAction(TabControl設計)   '1点拡大
        ' The baseline is written again once the drawing has set the check points (as after 新規作成).
        Write_DFile_Stream(Kyo_PATH & "/DataFileA.kyo", 0)
        ' Both writers target the same DataFileA.kyo path and run after the drawing setup above.
        XmlTool.WriteXML(Kyo_PATH & "/DataFileA.kyo", ModelGlobalVariables.modelData)

        frmTab外力諸元.Group衝撃砕波.Enabled = False

        ' *** ツールチップ対応箇所 ***
        ToolTip1.SetToolTip(frmTab壁体構成.Button6, "１点拡大/範囲拡大")
        ToolTip1.SetToolTip(frmTab壁体構成.Button7, "１点縮小/範囲縮小")
        ToolTip1.SetToolTip(frmTab壁体構成.Btn全表示, "全表示")

        '前回計算条件をクリア
        If File.Exists(Kyo_PATH & "\A_KEKKA.CAL") Then Kill(Kyo_PATH & "\A_KEKKA.CAL")

        ' *** 背景画像の設定 ***
        Dim generatedImage As Image = Image.FromFile(Kyo_PATH & "/Material/mng支持力砂質土.png")
        ' Image.FromFile keeps each PNG locked while the image stays assigned.
        frmTab支持力.Pic重力式支持力.BackgroundImage = generatedImage
        frmTab支持力.Pic重力式支持力.BackgroundImageLayout = ImageLayout.Center

        ' Reusing the variable does not affect the first picture box, which keeps the image
        ' already assigned to it.
        generatedImage = Image.FromFile(Kyo_PATH & "/Material/mng静水圧通常.png")
        frmTab外力諸元.Pic静水圧形状1.BackgroundImage = generatedImage
        frmTab外力諸元.Pic静水圧形状1.BackgroundImageLayout = ImageLayout.Center

        generatedImage = Image.FromFile(Kyo_PATH & "/Material/mng杭頭部共通.png")
        frmTab杭条件.Pic杭頭部.BackgroundImage = generatedImage
        frmTab杭条件.Pic杭頭部.BackgroundImageLayout = ImageLayout.Center

        ' The partial-check group box is moved onto the safety group box's location, so the two
        ' share one spot.
        frmTab杭条件.GroupBox杭頭部検討内容部分.Location = frmTab杭条件.GroupBox杭頭部検討内容安全.Location

        ''''
        BtnH1.Visible = False
        ' The BtnH buttons on the main form and on five tab forms are all hidden at startup.
        frmTab壁体構成.BtnH2.Visible = False
        frmTab壁体構成.BtnH3.Visible = False
        frmTab水位.BtnH4.Visible = False
        frmTab外力諸元.BtnH5.Visible = False
        frmTab外力諸元.BtnH6.Visible = False
        frmTab外力諸元.BtnH7.Visible = False
        frmTab外力諸元.BtnH8.Visible = False
        frmTab支持力.BtnH9.Visible = False
        frmTab外力諸元.BtnH10.Visible = False
        frmTab外力諸元.BtnH11.Visible = False

    End Sub

End Class
