' Fills the 外力諸元 tab's labels from the shared Doa values for one Kento entry, and routes three of
' that tab's buttons to a handler on this form. Index 0 of each Doa pair feeds the U labels and
' index 1 feeds the R labels. Doa.Siki, Kento(KNo).Jou and Doa.SouN decide which titles read what,
' which δ arrays are shown and which rows are visible.
Imports Microsoft.VisualBasic.FileIO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "「外力諸元」呼出書き込み"

    ''' <summary>
    ''' KNo indexes both Kento and the first dimension of Doa.ωKnt, so it must be valid for both. β,
    ''' Φ and δ are shown with one decimal and ω with three, so 12.34 displays as "12.3" and 0.5 as
    ''' "0.500".
    ''' </summary>
    Public Sub SetDoatuPara_Label(ByVal KNo As Integer)

        WindowsApplication1.frmTab外力諸元.LblβU.Text = Format(Doa.β(0), "0.0")
        WindowsApplication1.frmTab外力諸元.LblβR.Text = Format(Doa.β(1), "0.0")
        WindowsApplication1.frmTab外力諸元.LblΦU.Text = Format(Doa.Φ(0), "0.0")
        WindowsApplication1.frmTab外力諸元.LblΦR.Text = Format(Doa.Φ(1), "0.0")
        WindowsApplication1.frmTab外力諸元.LblωU.Text = Format(Doa.ωKnt(KNo, 0), "0.000")
        WindowsApplication1.frmTab外力諸元.LblωR.Text = Format(Doa.ωKnt(KNo, 1), "0.000")
        ' Siki 0 titles both δ rows δ主; any other value gives a plain δ.
        If Doa.Siki = 0 Then
            WindowsApplication1.frmTab外力諸元.Lblδ主Uタイトル.Text = "δ主"
            WindowsApplication1.frmTab外力諸元.Lblδ主Rタイトル.Text = "δ主"
        Else
            WindowsApplication1.frmTab外力諸元.Lblδ主Uタイトル.Text = "δ"
            WindowsApplication1.frmTab外力諸元.Lblδ主Rタイトル.Text = "δ"
        End If
        ' Jou 0 shows δ, 1 shows δe, and any other value falls through to δi.
        If Kento(KNo).Jou = 0 Then
            '弱軸
            WindowsApplication1.frmTab外力諸元.LblδU.Text = Format(Doa.δ(0), "0.0")
            WindowsApplication1.frmTab外力諸元.LblδR.Text = Format(Doa.δ(1), "0.0")
        ElseIf Kento(KNo).Jou = 1 Then
            'ユーザー
            WindowsApplication1.frmTab外力諸元.LblδU.Text = Format(Doa.δe(0), "0.0")
            WindowsApplication1.frmTab外力諸元.LblδR.Text = Format(Doa.δe(1), "0.0")
        Else
            '強軸
            WindowsApplication1.frmTab外力諸元.LblδU.Text = Format(Doa.δi(0), "0.0")
            WindowsApplication1.frmTab外力諸元.LblδR.Text = Format(Doa.δi(1), "0.0")
        End If

        ' The 受 row is visible only when Siki is 0. Otherwise it is hidden but its text is not
        ' cleared, so it keeps the last values written.
        If Doa.Siki = 0 Then
            WindowsApplication1.frmTab外力諸元.Lblδ受Uタイトル.Visible = True
            WindowsApplication1.frmTab外力諸元.Lblδ受U.Visible = True
            WindowsApplication1.frmTab外力諸元.Lblδ受Rタイトル.Visible = True
            WindowsApplication1.frmTab外力諸元.Lblδ受R.Visible = True
            ' This uses the same Jou choice as above, applied to the _j arrays.
            If Kento(KNo).Jou = 0 Then
                '弱軸
                WindowsApplication1.frmTab外力諸元.Lblδ受U.Text = Format(Doa.δ_j(0), "0.0")
                WindowsApplication1.frmTab外力諸元.Lblδ受R.Text = Format(Doa.δ_j(1), "0.0")
            ElseIf Kento(KNo).Jou = 1 Then
                'ユーザー
                WindowsApplication1.frmTab外力諸元.Lblδ受U.Text = Format(Doa.δe_j(0), "0.0")
                WindowsApplication1.frmTab外力諸元.Lblδ受R.Text = Format(Doa.δe_j(1), "0.0")

            Else
                '強軸
                WindowsApplication1.frmTab外力諸元.Lblδ受U.Text = Format(Doa.δi_j(0), "0.0")
                WindowsApplication1.frmTab外力諸元.Lblδ受R.Text = Format(Doa.δi_j(1), "0.0")
            End If
        Else
            WindowsApplication1.frmTab外力諸元.Lblδ受Uタイトル.Visible = False
            WindowsApplication1.frmTab外力諸元.Lblδ受U.Visible = False
            WindowsApplication1.frmTab外力諸元.Lblδ受Rタイトル.Visible = False
            WindowsApplication1.frmTab外力諸元.Lblδ受R.Visible = False
        End If

        ' When SouN(0) is 0 there is a single Φ, so the lower title and value are blanked. Any
        ' nonzero value relabels the row Φ上/Φ下 and shows Φ2(0).
        If Doa.SouN(0) = 0 Then
            WindowsApplication1.frmTab外力諸元.Label119.Text = "Φ"
            WindowsApplication1.frmTab外力諸元.Label212.Text = ""
            WindowsApplication1.frmTab外力諸元.LblΦ下U.Text = ""
        Else
            WindowsApplication1.frmTab外力諸元.Label119.Text = "Φ上"
            WindowsApplication1.frmTab外力諸元.Label212.Text = "Φ下"
            WindowsApplication1.frmTab外力諸元.LblΦ下U.Text = Format(Doa.Φ2(0), "0.0")
        End If
        ' The R side repeats this using SouN(1) and Φ2(1).
        If Doa.SouN(1) = 0 Then
            WindowsApplication1.frmTab外力諸元.Label148.Text = "Φ"
            WindowsApplication1.frmTab外力諸元.Label210.Text = ""
            WindowsApplication1.frmTab外力諸元.LblΦ下R.Text = ""
        Else
            WindowsApplication1.frmTab外力諸元.Label148.Text = "Φ上"
            WindowsApplication1.frmTab外力諸元.Label210.Text = "Φ下"
            WindowsApplication1.frmTab外力諸元.LblΦ下R.Text = Format(Doa.Φ2(1), "0.0")
        End If

    End Sub

    ''' <summary>
    ''' The three 他外力 partial-factor buttons of the 外力諸元 pages open the same H19 dialog as
    ''' Btn部分係数詳細重力H19. Called once, when this window adopts TabControl外力.
    ''' </summary>
    Friend Sub Join外力諸元(ByVal Tab As frmTab外力諸元)
        ' All three buttons share one handler. Each call to this Sub adds another subscription, so
        ' a click runs the handler once per call made.
        AddHandler Tab.Btn他外力部分係数H19集中.Click, AddressOf Btn他外力部分係数ダイアログ表示_Click
        AddHandler Tab.Btn他外力部分係数H19分布H.Click, AddressOf Btn他外力部分係数ダイアログ表示_Click
        AddHandler Tab.Btn他外力部分係数H19分布V.Click, AddressOf Btn他外力部分係数ダイアログ表示_Click
    End Sub

#End Region
End Class
