' Refreshes the main form's input screens whenever a tab page is shown. It calls GetValue, picks
' the status-bar prompt for the selected page, and then adjusts that page's controls from the
' shared design data (Jo, Kui, Yaita, Kento, TenbaLv, TeimenLv, KP). Several panels and group
' boxes serve more than one page: they are moved onto the selected page by setting their Parent,
' so one set of controls appears on several tabs. Level labels show formatted values only when
' TenbaLv is above -999; otherwise they show "--- m". The chosen study case is kept in
' OldRadio共通検討No; the wave-pressure page recomputes it and the other load pages reuse it.
Imports OpenTK
Imports OpenTK.Graphics
Imports OpenTK.Graphics.OpenGL
Imports OpenTK.Input
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Math
Imports AeC_3DGeo.AeC_Vector
Imports AeC_0_Text.AeC_Text
Imports AeC_LPL.AEC_LPL
Imports AeC_RPL.AEC_RPL
Imports AeC_BPL.AEC_BPL

Partial Public Class frmMain
  Inherits System.Windows.Forms.Form

#Region "Tab切替処理 ボタン処理"

  ''' <summary>
  ''' WTab may be any of the tab controls of the main form or the frmTab sub-forms. Pages are
  ''' matched by Name, so every page compared below needs a distinct Name. Most blocks test the
  ''' selected page, but the water-level and wall blocks test WTab.Name itself, so they run for
  ''' every page of that tab control.
  ''' </summary>
  Public Sub Tab切替Action(ByVal WTab As System.Windows.Forms.TabControl)

    ' Called before any branch, so everything below reads the data as it stands after GetValue has
    ' run.
    Call GetValue()

    Dim Wタグ名 As String = WTab.SelectedTab.Name

    ' Pages absent from this list, such as the V-distributed-load page and the sheet-pile bearing
    ' page, leave both status labels with the text from the previous switch.
    Select Case Wタグ名
      Case TabPage共通.Name
        ToolStripStatusLabel1.Text = "設計条件を設定してください"
        ToolStripStatusLabel2.Text = ""
      Case TabPage重力式.Name
        ToolStripStatusLabel1.Text = "重力式の設計条件を設定してください"
        ToolStripStatusLabel2.Text = ""
      Case TabPage杭式.Name
        ToolStripStatusLabel1.Text = "杭式の設計条件を設定してください"
        ToolStripStatusLabel2.Text = ""
      Case TabPage矢板式.Name
        ToolStripStatusLabel1.Text = "矢板式の設計条件を設定してください"
        ToolStripStatusLabel2.Text = ""
      Case TabPage設計震度.Name
        ToolStripStatusLabel1.Text = "設計震度の諸元を設定してください"
        ToolStripStatusLabel2.Text = ""
      Case frmTab検討ケース.TabPage検討ケース.Name
        ToolStripStatusLabel1.Text = "検討ケースを設定してください"
        ToolStripStatusLabel2.Text = ""
      ' These pages, like the earth-pressure page, show their prompt through Disp_Message(0). In
      ' those branches this Select never clears ToolStripStatusLabel2.
      Case frmTab壁体構成.TabPage壁体形状.Name, frmTab壁体構成.TabPage寸法線.Name
        Disp_Message(0)

      Case frmTab水位.TabPage水位.Name
        ToolStripStatusLabel1.Text = "水位(m)、浮力水位(m)を設定してください"
        ToolStripStatusLabel2.Text = ""
      Case frmTab外力諸元.TabPage土圧.Name
        Disp_Message(0)

      Case frmTab外力諸元.TabPage波圧.Name, frmTab外力諸元.TabPage揚圧力.Name,
           frmTab外力諸元.TabPage動水圧.Name, frmTab外力諸元.TabPage静水圧.Name,
           frmTab外力諸元.TabPage他外力集中.Name, frmTab外力諸元.TabPage他外力分布H.Name,
           frmTab外力諸元.TabPage他外力杭分布.Name
        ToolStripStatusLabel1.Text = "外力諸元を設定してください"
        ToolStripStatusLabel2.Text = ""
      Case frmTab杭条件.TabPage杭寸法.Name
        ToolStripStatusLabel1.Text = "杭寸法を設定してください"
        ToolStripStatusLabel2.Text = ""
      Case frmTab杭条件.TabPage腐食.Name
        ToolStripStatusLabel1.Text = "杭の腐食条件を設定してください"
        ToolStripStatusLabel2.Text = ""
      Case frmTab杭条件.TabPage土質条件.Name
        ToolStripStatusLabel1.Text = "杭または矢板の土質条件を設定してください"
        ToolStripStatusLabel2.Text = ""
      Case frmTab杭条件.TabPage計算条件.Name
        ToolStripStatusLabel1.Text = "杭または矢板の計算条件を設定してください"
        ToolStripStatusLabel2.Text = ""
      Case frmTab杭条件.TabPage杭頭部.Name
        ToolStripStatusLabel1.Text = "杭頭部諸元を設定してください"
        ToolStripStatusLabel2.Text = ""
      Case frmTab矢板条件.TabPage矢板条件.Name
        ToolStripStatusLabel1.Text = "矢板条件を設定してください"
        ToolStripStatusLabel2.Text = ""
      Case frmTab矢板条件.TabPage腐食矢板.Name
        ToolStripStatusLabel1.Text = "矢板の腐食条件を設定してください"
        ToolStripStatusLabel2.Text = ""
      Case frmTab支持力.TabPage支持力重力式.Name, frmTab支持力.TabPage支持力杭式.Name
        ToolStripStatusLabel1.Text = "支持力条件を設定してください"
        ToolStripStatusLabel2.Text = ""
    End Select


    ' タグ 壁体(張り出し部・後趾)のボタン表示制御
    If WTab.SelectedTab.Name = frmTab外力諸元.TabPage土圧.Name Or WTab.SelectedTab.Name = frmTab壁体構成.TabPage壁体形状.Name Or WTab.SelectedTab.Name = frmTab壁体構成.TabPage寸法線.Name Or WTab.SelectedTab.Name = frmTab外力諸元.TabPage揚圧力.Name Then
      ' Panel10 is one panel shared by the four drawing pages. Setting Parent moves it onto the
      ' page now shown, taking it off the page it was on.
      frmTab壁体構成.Panel10.Parent = WTab.SelectedTab

      ' 各ボタンの表示非表示
      EditMode_Clear()
      ' All four display flags are cleared first and then at most one is set again, so exactly one
      ' flag matches the page just shown.
      mb_DispKentoP = False

      mb_DispSunpouP = False
      mb_DispDoatuP = False
      mb_DispZensiKousiP = False

      If WTab.SelectedTab.Name = frmTab壁体構成.TabPage壁体形状.Name Then
        mb_DispKentoP = True ' 共通　壁体優先 ボタン表示

      End If
      If WTab.SelectedTab.Name = frmTab壁体構成.TabPage寸法線.Name Then
        mb_DispSunpouP = True
      End If
      If WTab.SelectedTab.Name = frmTab外力諸元.TabPage土圧.Name Then
        mb_DispDoatuP = True
      End If
      If WTab.SelectedTab.Name = frmTab外力諸元.TabPage揚圧力.Name Then
        mb_DispZensiKousiP = True
      End If

      ' When KisoPtn is 0 the picture box is only repainted. For any other value ViewALL(0) is
      ' called instead.
      If Jo.KisoPtn = 0 Then
        frmTab壁体構成.PicMain.Refresh()

      Else
        frmTab壁体構成.ViewALL(0)
      End If

    End If


    ' タグ 外力諸元　静水圧
    If WTab.SelectedTab.Name = frmTab外力諸元.TabPage静水圧.Name Then
      ' -999 is the "no data" mark for the levels. With TenbaLv 2.5 and TeimenLv -1.2 the labels
      ' read "+2.500m" and "-1.200m"; the format puts a sign on both positive and negative values.
      If TenbaLv > -999 Then ' データ有り
        frmTab外力諸元.Label302.Text = Format(TenbaLv, "+0.000;-0.000") & "m" ' 水位H.W.L
        frmTab外力諸元.Label255.Text = Format(TeimenLv, "+0.000;-0.000") & "m" ' 水位L.W.L 
      Else ' データ無し
        frmTab外力諸元.Label302.Text = "--- m" ' 水位H.W.L
        frmTab外力諸元.Label255.Text = "--- m" ' 水位L.W.L 
      End If
    End If

    ' タグ 外力諸元　動水圧
    If WTab.SelectedTab.Name = frmTab外力諸元.TabPage動水圧.Name Then

      If TenbaLv > -999 Then ' データ有り 
        frmTab外力諸元.Lbl動水圧上限高自動.Text = Format(TenbaLv, "+0.000;-0.000") & "m" ' 動水圧設定範囲上限H.W.L
        frmTab外力諸元.Lbl動水圧下限高自動.Text = Format(TeimenLv, "+0.000;-0.000") & "m" ' 動水圧設定範囲下限L.W.L
      Else
        frmTab外力諸元.Lbl動水圧上限高自動.Text = "--- m" ' 動水圧設定範囲上限H.W.L
        frmTab外力諸元.Lbl動水圧下限高自動.Text = "--- m" ' 動水圧設定範囲下限L.W.L
      End If
    End If
    ' Runs on every tab switch, not only on the dynamic-pressure page. Label135 gets whatever text
    ' Lbl動水圧下限高自動 holds at that moment, which may have been set on an earlier switch.
    frmTab外力諸元.Label135.Text = frmTab外力諸元.Lbl動水圧下限高自動.Text ' 地震時動水圧 自重時動水圧 と動水圧画面が連動している


    ' タグ 外力諸元　波圧／上載荷重
    If WTab.SelectedTab.Name = frmTab外力諸元.TabPage波圧.Name Then
      frmTab外力諸元.Panel検討No選択共通部.Parent = WTab.SelectedTab

      Dim ラジオ(9) As System.Windows.Forms.RadioButton
      ラジオ(0) = frmTab外力諸元.Radio共通検討No1
      ラジオ(1) = frmTab外力諸元.Radio共通検討No2
      ラジオ(2) = frmTab外力諸元.Radio共通検討No3
      ラジオ(3) = frmTab外力諸元.Radio共通検討No4
      ラジオ(4) = frmTab外力諸元.Radio共通検討No5
      ラジオ(5) = frmTab外力諸元.Radio共通検討No6
      ラジオ(6) = frmTab外力諸元.Radio共通検討No7
      ラジオ(7) = frmTab外力諸元.Radio共通検討No8
      ラジオ(8) = frmTab外力諸元.Radio共通検討No9
      ラジオ(9) = frmTab外力諸元.Radio共通検討No10

      ' Counting down from 9 means the last assignment to OldRadio共通検討No is the lowest active
      ' case. For example, with only cases 2 and 5 having Sw nonzero, it ends as 2. If no case is
      ' active, the old value is kept.
      For i = 9 To 0 Step -1

        If Kento(i).Sw = 0 Then
          ラジオ(i).Enabled = False
        Else
          ラジオ(i).Enabled = True
          ' Any nonzero Sw enables the radio, but the selection below requires Sw to be exactly 1.
          OldRadio共通検討No = i
        End If

      Next

      ' The radio is selected and checked only when the remembered case is active. If it is not,
      ' no radio is checked.
      If Kento(OldRadio共通検討No).Sw = 1 Then
        ラジオ(OldRadio共通検討No).Select()
        ラジオ(OldRadio共通検討No).Checked = True

      End If

      ' In VB, + binds tighter than &, so the index is incremented before joining. Index 2 shows
      ' "「No3」選択中".
      frmTab外力諸元.Lbl選択中検討No.Text = "「No" & OldRadio共通検討No + 1 & "」選択中"

      If TenbaLv > -999 Then ' データ有り
        frmTab外力諸元.Label1.Text = Format(TenbaLv, "+0.000;-0.000") & "m" ' 水位H.W.L
        frmTab外力諸元.Label12.Text = Format(TeimenLv, "+0.000;-0.000") & "m" ' 水位L.W.L 
      Else ' データ無し
        frmTab外力諸元.Label1.Text = "--- m" ' 水位H.W.L
        frmTab外力諸元.Label12.Text = "--- m" ' 水位L.W.L 
      End If
    End If

    ' タグ 水位条件 
    If WTab.Name = frmTab水位.TabControl水位.Name Then
      ' Runs for every page of the water-level tab control, because the test above compares
      ' WTab.Name rather than the selected page.
      If TenbaLv > -999 Then ' データ有り
        frmTab水位.Label40.Text = Format(TenbaLv, "+0.000;-0.000") & "m" ' 水位H.W.L
        frmTab水位.Label44.Text = Format(TeimenLv, "+0.000;-0.000") & "m" ' 水位L.W.L 
      Else ' データ無し
        frmTab水位.Label40.Text = "--- m" ' 水位H.W.L
        frmTab水位.Label44.Text = "--- m" ' 水位L.W.L 
      End If


    End If

    ' タグ 矢板条件
    If WTab.SelectedTab.Name = frmTab矢板条件.TabPage矢板条件.Name Then
      ' All three input groups are disabled first, so after this block only the one matching
      ' Yaita.Keisiki is enabled.
      frmTab矢板条件.Group鋼矢板カタログ値.Enabled = False
      frmTab矢板条件.Group鋼矢板入力値.Enabled = False
      frmTab矢板条件.Group鋼管矢板入力値.Enabled = False
      ' 0 enables the catalogue group and 1 enables the steel-sheet input group. Every other
      ' value, 2 or otherwise, enables the steel-pipe group.
      If Yaita.Keisiki = 0 Then
        frmTab矢板条件.Group鋼矢板カタログ値.Enabled = True
      ElseIf Yaita.Keisiki = 1 Then
        frmTab矢板条件.Group鋼矢板入力値.Enabled = True
      Else
        frmTab矢板条件.Group鋼管矢板入力値.Enabled = True
      End If
    End If

    ' タグ  腐食部分の天端記号表示
    If WTab.SelectedTab.Name = frmTab杭条件.TabPage腐食.Name Or WTab.SelectedTab.Name = frmTab矢板条件.TabPage腐食矢板.Name Then
      If TenbaLv > -999 Then ' データ有り
        ' The guard tests TenbaLv, while the label shows TeimenLv.
        frmTab杭条件.Label620.Text = Format(TeimenLv, "+0.000;-0.000") & "m"
      Else ' データ無し
        frmTab杭条件.Label620.Text = "--- m"
      End If

      ' The corrosion panel belongs to the pile-condition form, but it is shown on both the pile
      ' and the sheet-pile corrosion pages by reparenting it here.
      frmTab杭条件.Panel腐食.Parent = WTab.SelectedTab

      ' Pnl腐食範囲1 is moved into the corrosion-range group of whichever form owns the page being
      ' shown.
      If WTab.SelectedTab.Name = frmTab杭条件.TabPage腐食.Name Then
        frmTab杭条件.Pnl腐食範囲1.Parent = frmTab杭条件.Group腐食範囲
      Else
        frmTab杭条件.Pnl腐食範囲1.Parent = frmTab矢板条件.Group腐食範囲矢板側
      End If

    End If

    ' タグ 壁体構成　海側 陸側
    If WTab.Name = frmTab壁体構成.TabControl壁体.Name Then
      If TenbaLv > -999 Then
        ' KP(0) is shown as the sea-side point and KP(1) as the land-side point, each in the form
        ' "(x，y)" to three decimals. For example, PA 1.5, -3 gives "海側(1.500，-3.000)".
        frmTab壁体構成.LblKentoUmi.Text = "海側(" & Format(KP(0).PA.X, "0.000") & "，" & Format(KP(0).PA.Y, "0.000") & ")"
        frmTab壁体構成.LblKentoRiku.Text = "陸側(" & Format(KP(1).PA.X, "0.000") & "，" & Format(KP(1).PA.Y, "0.000") & ")"
      Else
        frmTab壁体構成.LblKentoUmi.Text = "海側"
        frmTab壁体構成.LblKentoRiku.Text = "陸側"
      End If
    End If

    ' ﾀﾌﾞ　集中荷重・分布荷重　共通処理
    If Jo.KisoPtn = 0 And Jo.Kento方法 = 1 Then '  外力算定時の検討点　作用点位置：部分係数法（H19）の場合
      ' Runs on every tab switch, whatever page is shown. The three H19 buttons are enabled only
      ' when KisoPtn is 0 and Kento方法 is 1 at the same time.
      frmTab外力諸元.Btn他外力部分係数H19集中.Enabled = True
      frmTab外力諸元.Btn他外力部分係数H19分布H.Enabled = True
      frmTab外力諸元.Btn他外力部分係数H19分布V.Enabled = True

    Else
      frmTab外力諸元.Btn他外力部分係数H19集中.Enabled = False
      frmTab外力諸元.Btn他外力部分係数H19分布H.Enabled = False
      frmTab外力諸元.Btn他外力部分係数H19分布V.Enabled = False
    End If


    ' タグ  外力諸元　他外力　集中荷重（橋台式・重力式）
    If WTab.SelectedTab.Name = frmTab外力諸元.TabPage他外力集中.Name Then
      frmTab外力諸元.Panel検討No選択共通部.Parent = WTab.SelectedTab

      Dim ラジオ(9) As System.Windows.Forms.RadioButton
      ラジオ(0) = frmTab外力諸元.Radio共通検討No1
      ラジオ(1) = frmTab外力諸元.Radio共通検討No2
      ラジオ(2) = frmTab外力諸元.Radio共通検討No3
      ラジオ(3) = frmTab外力諸元.Radio共通検討No4
      ラジオ(4) = frmTab外力諸元.Radio共通検討No5
      ラジオ(5) = frmTab外力諸元.Radio共通検討No6
      ラジオ(6) = frmTab外力諸元.Radio共通検討No7
      ラジオ(7) = frmTab外力諸元.Radio共通検討No8
      ラジオ(8) = frmTab外力諸元.Radio共通検討No9
      ラジオ(9) = frmTab外力諸元.Radio共通検討No10

      ' Unlike the wave-pressure page, OldRadio共通検討No is not reset here: only the previous choice
      ' is selected again if its case is active. No other radio is selected, for under Mono focus
      ' checks a radio while none is checked, and that check would switch the case.
      For i = 9 To 0 Step -1
        ' Same enable rule as on the wave-pressure page: Sw 0 disables the radio, and any other
        ' value enables it.
        If Kento(i).Sw = 0 Then
          ラジオ(i).Enabled = False
        Else
          ラジオ(i).Enabled = True
        End If
      Next
      ' The case chosen on an earlier page is restored only if its Sw is still 1.
      If Kento(OldRadio共通検討No).Sw = 1 Then
        ラジオ(OldRadio共通検討No).Select()
        ラジオ(OldRadio共通検討No).Checked = True

      End If

      frmTab外力諸元.Lbl選択中検討No.Text = "「No" & OldRadio共通検討No + 1 & "」選択中"

    End If

    ' タグ  外力諸元　他外力　分布荷重H（橋台式・重力式）
    If WTab.SelectedTab.Name = frmTab外力諸元.TabPage他外力分布H.Name Then
      frmTab外力諸元.Panel検討No選択共通部.Parent = WTab.SelectedTab

      Dim ラジオ(9) As System.Windows.Forms.RadioButton
      ラジオ(0) = frmTab外力諸元.Radio共通検討No1
      ラジオ(1) = frmTab外力諸元.Radio共通検討No2
      ラジオ(2) = frmTab外力諸元.Radio共通検討No3
      ラジオ(3) = frmTab外力諸元.Radio共通検討No4
      ラジオ(4) = frmTab外力諸元.Radio共通検討No5
      ラジオ(5) = frmTab外力諸元.Radio共通検討No6
      ラジオ(6) = frmTab外力諸元.Radio共通検討No7
      ラジオ(7) = frmTab外力諸元.Radio共通検討No8
      ラジオ(8) = frmTab外力諸元.Radio共通検討No9
      ラジオ(9) = frmTab外力諸元.Radio共通検討No10
      ' Unlike the wave-pressure loop, this loop does not touch OldRadio共通検討No. It only enables or
      ' disables the radios.
      For i = 9 To 0 Step -1
        If Kento(i).Sw = 0 Then
          ラジオ(i).Enabled = False
        Else
          ラジオ(i).Enabled = True
        End If
      Next
      If Kento(OldRadio共通検討No).Sw = 1 Then
        ラジオ(OldRadio共通検討No).Select()
        ラジオ(OldRadio共通検討No).Checked = True

      End If

      frmTab外力諸元.Lbl選択中検討No.Text = "「No" & OldRadio共通検討No + 1 & "」選択中"

      ' This page also shows the top and base levels, with the same -999 "no data" rule used for
      ' the water levels.
      If TenbaLv > -999 Then
        frmTab外力諸元.Lbl他分布天端.Text = Format(TenbaLv, "+0.000;-0.000") & "m"
        frmTab外力諸元.Lbl他分布設置.Text = Format(TeimenLv, "+0.000;-0.000") & "m"
      Else
        frmTab外力諸元.Lbl他分布天端.Text = "--- m"
        frmTab外力諸元.Lbl他分布設置.Text = "--- m"
      End If
    End If


    ' タグ  外力諸元　他外力　分布荷重V（橋台式・重力式）
    If WTab.SelectedTab.Name = frmTab外力諸元.TabPage他外力分布V.Name Then
      ' The same shared case-selection panel is moved here too, so it appears on only one load
      ' page at a time.
      frmTab外力諸元.Panel検討No選択共通部.Parent = WTab.SelectedTab

      Dim ラジオ(9) As System.Windows.Forms.RadioButton
      ラジオ(0) = frmTab外力諸元.Radio共通検討No1
      ラジオ(1) = frmTab外力諸元.Radio共通検討No2
      ラジオ(2) = frmTab外力諸元.Radio共通検討No3
      ラジオ(3) = frmTab外力諸元.Radio共通検討No4
      ラジオ(4) = frmTab外力諸元.Radio共通検討No5
      ラジオ(5) = frmTab外力諸元.Radio共通検討No6
      ラジオ(6) = frmTab外力諸元.Radio共通検討No7
      ラジオ(7) = frmTab外力諸元.Radio共通検討No8
      ラジオ(8) = frmTab外力諸元.Radio共通検討No9
      ラジオ(9) = frmTab外力諸元.Radio共通検討No10
      ' Enables radios by Sw exactly as on the concentrated and H-distributed load pages.
      For i = 9 To 0 Step -1
        If Kento(i).Sw = 0 Then
          ラジオ(i).Enabled = False
        Else
          ラジオ(i).Enabled = True
        End If
      Next
      If Kento(OldRadio共通検討No).Sw = 1 Then
        ラジオ(OldRadio共通検討No).Select()
        ラジオ(OldRadio共通検討No).Checked = True

      End If

      frmTab外力諸元.Lbl選択中検討No.Text = "「No" & OldRadio共通検討No + 1 & "」選択中"

    End If


    ' タグ  外力諸元　他外力　分布荷重(杭式)
    If WTab.SelectedTab.Name = frmTab外力諸元.TabPage他外力杭分布.Name Then
      ' Only the shared panel is moved here. The radios keep the enabled and checked state left by
      ' the last page that set them.
      frmTab外力諸元.Panel検討No選択共通部.Parent = WTab.SelectedTab

    End If

    ' タグ  杭頭部 諸元 各ボタン有効・無効
    If WTab.SelectedTab.Name = frmTab杭条件.TabPage杭頭部.Name Then
      ' 検討内容は検討方法の枠だけを見せる (部分係数法の枠は安全率法の枠と同じ位置に重ねてある)
      frmTab杭条件.GroupBox杭頭部検討内容安全.Visible = (Jo.Kento方法 = 0)
      ' The two groups are overlaid in the same place, so exactly one of them is visible for any
      ' Kento方法 value.
      frmTab杭条件.GroupBox杭頭部検討内容部分.Visible = (Jo.Kento方法 <> 0)
      ' 選択されている検討方法の把握
      If Jo.Kento方法 = 0 Then
        '安全率照査 基礎条件・安全率（新設計法）
        Dim bWork As Boolean
        ' Grid rows 0 to 3 follow the four safety-factor check switches. Only a switch value of
        ' exactly 1 passes True.
        For i = 0 To 3
          bWork = False
          If Kui.KT_KentoSw安全(i) = 1 Then
            bWork = True
          End If

          ' The row index and flag are passed on; with bWork True the row is handled as active.
          SetWhiteGray杭頭部グリッド(frmTab杭条件.AeC_GRID杭頭部, i, bWork)
        Next
      ElseIf Jo.Kento方法 = 1 Or Jo.Kento方法 = 2 Then
        '部分係数法・許容応力度法 

        Dim bWork As Boolean
        ' For Kento方法 1 or 2, the partial-factor switches drive grid rows 10 to 13. For any other
        ' nonzero Kento方法, the partial group is shown but no grid row is set.
        For i = 0 To 3
          bWork = False
          If Kui.KT_KentoSw部分(i) = 1 Then
            bWork = True
          End If
          ' The offset of 10 keeps these rows apart from rows 0 to 3 used by the safety-factor
          ' method. For example, switch 2 maps to row 12.
          SetWhiteGray杭頭部グリッド(frmTab杭条件.AeC_GRID杭頭部, i + 10, bWork)
        Next

      End If
    End If


    ' タグ  杭式　矢板式
    If WTab.SelectedTab.Name = TabPage杭式.Name Or WTab.SelectedTab.Name = TabPage矢板式.Name Then

      ' The pile and sheet-pile pages share these nine group boxes, which are moved onto whichever
      ' of the two pages is shown.
      GroupBox計算方法.Parent = WTab.SelectedTab
      GroupBox許容変位量.Parent = WTab.SelectedTab
      GroupBox杭式安全率.Parent = WTab.SelectedTab
      GroupBox杭列数.Parent = WTab.SelectedTab
      GroupBox杭式部分係数.Parent = WTab.SelectedTab
      GroupBox杭先端支持条件.Parent = WTab.SelectedTab
      GroupBox外力算定時の検討点.Parent = WTab.SelectedTab
      GroupBox杭頭結合条件.Parent = WTab.SelectedTab
      GroupBox2鋼管式矢板式上部工用インポート出力.Parent = WTab.SelectedTab

      ' The pile page enables the 2-to-6-row radios and places the shared boxes at the positions
      ' of its own guide boxes.
      If WTab.SelectedTab.Name = TabPage杭式.Name Then
        Radio2列.Enabled = True
        Radio3列.Enabled = True
        Radio4列.Enabled = True
        Radio5列.Enabled = True
        Radio6列.Enabled = True
        GroupBox杭式安全率.Text = "安全率(支持力)"
        GroupBox杭式部分係数.Location = GroupBox部分係数杭式用ガイド.Location
        GroupBox杭先端支持条件.Location = GroupBox杭式杭先端支持条件ガイド.Location
      ElseIf WTab.SelectedTab.Name = TabPage矢板式.Name Then
        ' The sheet-pile page disables the row-count radios and moves the boxes to the sheet-pile
        ' guide positions. The Radio2列–Radio6列 radios keep their checked state.
        Radio2列.Enabled = False
        Radio3列.Enabled = False
        Radio4列.Enabled = False
        Radio5列.Enabled = False
        Radio6列.Enabled = False
        GroupBox杭式安全率.Text = "安全率(鋼管矢板支持力)"
        GroupBox杭式部分係数.Location = GroupBox部分係数矢板式用ガイド.Location
        GroupBox杭先端支持条件.Location = GroupBox矢板式杭先端支持条件ガイド.Location
      End If
    End If

    ' タグ  杭条件　土質条件
    If WTab.SelectedTab.Name = frmTab杭条件.TabPage土質条件.Name Then
      ' 土質条件タグの入力表示設定
      frmTab杭条件.Group杭の支持機構.Enabled = True

      ' 既設構造物（照査）の場合
      If Jo.KisoPtn = 2 Then
        ' The group is enabled first and then disabled only when KisoPtn is 2, so each visit
        ' resets the state it had.
        frmTab杭条件.Group杭の支持機構.Enabled = False
      End If
    End If


    ' タグ  杭条件　計算条件
    If WTab.SelectedTab.Name = frmTab杭条件.TabPage計算条件.Name Then
      ' 計算条件タグの入力表示設定
      frmTab杭条件.Group打設工法.Enabled = True
      frmTab杭条件.Group座屈長計算方法.Enabled = True
      frmTab杭条件.Group係数a.Enabled = True

      ' 既設構造物（照査）　矢板構造以外　の場合
      If Jo.KisoPtn = 2 And Yaita.Keisiki <> 2 Then
        ' Disabled only when KisoPtn is 2 and Yaita.Keisiki is not 2. With Keisiki 2 the three
        ' groups stay enabled.
        frmTab杭条件.Group打設工法.Enabled = False
        frmTab杭条件.Group座屈長計算方法.Enabled = False
        frmTab杭条件.Group係数a.Enabled = False
      End If
    End If

    ' タグ  支持力 
    If WTab.SelectedTab.Name = frmTab支持力.TabPage支持力杭式.Name Or WTab.SelectedTab.Name = frmTab支持力.TabPage支持力矢板式.Name Then
      ' The pile and sheet-pile bearing pages share these two group boxes, which are moved onto
      ' the page being shown.
      frmTab支持力.GroupBox打込工法.Parent = WTab.SelectedTab
      frmTab支持力.GroupBox支持力杭重量.Parent = WTab.SelectedTab
      ' 支持力計算条件用　打設工法ラジオボタン制御
      打設工法RadioButton_Action()

      ' The excavated-soil controls are set from Siji_NakahoriPtnH24 only when the driving method
      ' is 2. For other methods they are left as they were.
      If Kui.Siji_DasetuPtn = 2 Then 'VBS（中掘杭）
        Call 中堀工法H24コントール制御(Kui.Siji_NakahoriPtnH24)  '掘削排土処理工法項目の編集用ファンクション
      End If

    End If


    ' タグ 腐食範囲の制御　海側　陸側
    If WTab.SelectedTab.Name = frmTab杭条件.TabPage杭寸法.Name _
    Or WTab.SelectedTab.Name = frmTab杭条件.TabPage腐食.Name _
    Or WTab.SelectedTab.Name = frmTab杭条件.TabPage土質条件.Name _
    Or WTab.SelectedTab.Name = frmTab杭条件.TabPage計算条件.Name _
    Or WTab.SelectedTab.Name = frmTab矢板条件.TabPage腐食矢板.Name _
    Or WTab.SelectedTab.Name = frmTab支持力.TabPage支持力杭式.Name _
    Or WTab.SelectedTab.Name = frmTab支持力.TabPage支持力矢板式.Name Then
      ' Called with the same three values for each of the seven pile and sheet-pile pages listed
      ' above, so their controls are set again every time one of them is shown.
      KuiNoコントロール制御(Jo.KisoPtn, Kui.CalPtn, Kui.RetuN)
    End If


  End Sub


#End Region

End Class
