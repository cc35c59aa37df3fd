''' <summary>
''' 共通変数：設計データ・計算結果・ファイル名・定数。Syokika が新規データの状態に戻す。
''' </summary>
Module Hensu
    '*** システム・ファイルのバージョン ***
    Public Const SystemVer As String = "5.6.0"
    ' 412: 杭分布荷重を符号反転しない最初の版 (Read_DFile は 411 以下を旧形式として扱う)
    Public Const DFileVer As Integer = 412
    Public Const KFileVer As Integer = 0
    Public Const CFileVer As Integer = 1
    Public Const YFileVer As Integer = 1
    Public Const 部分係数重力式FileVer As Integer = 1

    '*** パス・ファイル ***
    Public Kyo_PATH As String = Application.StartupPath  'システムフォルダ(末尾の区切りなし)
    Public Kyo_DATA_PATH As String = ""                  'データフォルダ(末尾は"\")
    Public Kyo_FILE As String = ""                       '現在のデータファイル名

    '*** フラグ・作業変数 ***
    Public DataFlg As Integer          '1:データ変更あり
    Public CWMsg As String = ""        '計算時の警告文
    Public AUTO_SW As Boolean
    Public g_VerCheckFlag As Boolean
    Public DebugSw As Integer
    Public CaseNoG As Integer
    Public OldRadio土質杭列数No As Integer
    Public OldRadio土質状態No As Integer
    Public 震度帳票PrnSw As Integer
    Public FuSijisouTuikaSw As Integer
    Public GcImg(,) As System.Drawing.Bitmap
    ''' <summary>
    ''' Indexes 0 to 10 give 11 entries, while Ha has 10.
    ''' </summary>
    Public HaName(10) As String
    Public G_Nγ(40) As Double
    Public G_Nq(40) As Double

    '*** 設計条件 ***
    Public Kento(KNTMAX - 1) As KentoPara
    Public Jo As Jo_Para
    Public Anzen As Anzen_Para
    Public TJ As TJPara
    Public TenHensinSw As Integer
    Public Myu As Double
    Public KatuSw As Integer
    Public TenSw As Integer
    Public e0Sw As Integer
    Public BishopOutSw As Integer
    Public KPSw As Integer
    Public TeimenLv As Double
    Public TenbaLv As Double
    Public TeimenB As Double

    '*** 外力諸元 ***
    Public Ha(9) As HaPara
    Public Yo As YoPara
    Public Doa As DoaPara
    Public Sei As SeiPara
    Public Dos As DosPara
    Public HanniHa As 範囲Para
    Public HanniJD As 範囲Para
    Public HanniSei As 範囲Para
    Public HanniDos As 範囲Para
    Public HanniEtcB As 範囲Para
    ''' <summary>
    ''' The first index, 0..9, matches the 0..9 loop in Syokika that also resets Ha.
    ''' </summary>
    Public PEtc集中(9, 4) As PEtc集中Para
    Public PEtc分布H(9, 2) As PEtc分布Para
    Public PEtc分布V(9, 2) As PEtc分布Para
    Public PEtc杭分布(9, RETUMAX - 1) As PEtc分布Para

    '*** 支持力・壁体 ***
    Public Siji As SijiPara
    Public BlkNum As Integer
    ''' <summary>
    ''' Syokika resets all BLKMAX entries and sets BlkNum to 0.
    ''' </summary>
    Public Blk(BLKMAX - 1) As Block_Para
    Public KP(1) As EP_Para

    '*** 部分係数 ***
    Public BubunGanmaR(1, 2) As Double
    ''' <summary>
    ''' 2×17×3×2 = 204 elements, which SetAll fills with 1.0.
    ''' </summary>
    Public BubunMain(1, 16, 2, 1) As Double          '(海/陸, enm部分係数重力式, 状態, 係数)
    Public BubunEtc(9, 15, 2, 1) As Double           '(ケース, 他外力, 状態, 係数)
    Public BubunH30Ju(1, 2, 1) As H30Bubun_Para
    Public BubunH30Ku_Ou(2) As H30Bubun_Para
    Public BubunH30Ku_Sj(2, 2) As H30Bubun_Para
    Public BubunH30Ku_Fu(1) As H30Bubun_Para
    Public BubunKui(11, 2) As Double                 '(enm部分係数杭式, 状態)
    Public BubunKTMain(10, 2, 1) As Double
    Public BubunKTEtc(9, 15, 2, 1) As Double

    '*** 杭・矢板 ***
    Public Kui As KuiPara
    Public KuiSyogen_InputSw As Integer
    Public KuiSyogen_Input(RETUMAX - 1) As KuiSyogenPara
    Public Dositu_Input(RETUMAX - 1, 2) As DosituPara
    Public Fusyoku_Input(RETUMAX - 1) As FusyokuPara
    Public Yaita As YaitaPara
    Public SindoSansyutu As SindoSansyutu_Para
    Public Tek As TekPara
    Public Taisu(1) As TaisuPara

    '*** 計算用・計算結果 ***
    Public Dositu_Cal(RETUMAX - 1, 2) As DosituPara
    Public KuiDanmenCal(9, RETUMAX - 1, 1) As KuiDanmenPara   '(ケース, 列, 0:腐食前 1:腐食後)
    Public KuiDanmenFAf(RETUMAX - 1, 2) As KuiDanmenPara
    Public KuiDanmenFBf(RETUMAX - 1, 2) As KuiDanmenPara
    Public KuiDanmenSnd(1, RETUMAX - 1) As KuiDanmenPara
    Public KuiDisp(RETUMAX - 1) As KuiDisp_Para
    Public p_ru_uckm_nkbr(9, RETUMAX - 1) As ru_uckm
    Public Kui結果一覧(9) As Kui結果一覧Para
    Public KT_Cal As KT_CalPara
    Public FuKekka As FuKekka_Para
    Public SindoCal As SindoCal_Para
    ''' <summary>
    ''' Syokika resets every element, 10×21 in all.
    ''' </summary>
    Public Q(9, 20) As QPara
    Public PdwHosoku(9) As PdwHosokuPara
    Public Flame_Nor(9) As FlamePara
    Public Flame_Snd(9) As FlamePara

    Public Enum KISOPTN
        JYURYOKU = 0
        KUI = 1
        TOKOUKIJYO = 2
    End Enum

    Public Enum CalEndStatus
        Sucess = 0
        EndButton = 1
        Canncel = 2
    End Enum

    Public Enum CalKeisanType   'Kui.CalPtn
        Henkei_KeisyaF = 0
        Haichi = 1
        Chan = 2
        Kokan_ShortC = 3
        Kokan_LongC = 4
    End Enum

    Public Enum KOUTAI          'Kui.Siji_DasetuPtn
        建研Nak_H4
        建研Nkai_H8
        建研Nakai_H11
        新建研
        回転Cai
    End Enum

    Public Enum DanmenKui       'KuiDanmenCal の3番目の添字
        Kui = 0
    End Enum

    ''' <summary>
    ''' Blocks the calling thread. On the UI thread the window stops responding for that time.
    ''' </summary>
    Public Sub Sleep(ByVal dwMilliseconds As Integer)
        System.Threading.Thread.Sleep(dwMilliseconds)
    End Sub

    '*************************************************************************************************
    '　機能：ワーク変数初期化（新規データの状態にする）
    '*************************************************************************************************
    Public Sub Syokika()
        Dim i, j, k As Integer

        For i = 0 To KNTMAX - 1
            Kento(i).ini()
        Next
        Jo.ini()
        Anzen.ini()
        TJ.ini()
        ' Myu is the only scalar here that starts non-zero, at 0.6. The other switches and levels
        ' start at 0.
        TenHensinSw = 0 : Myu = 0.6 : KatuSw = 0 : TenSw = 0 : e0Sw = 0
        BishopOutSw = 0 : KPSw = 0 : FuSijisouTuikaSw = 0
        TeimenLv = 0.0 : TenbaLv = 0.0 : TeimenB = 0.0

        For i = 0 To 9
            Ha(i).ini()
            For j = 0 To 4
                PEtc集中(i, j).ini()
            Next
            For j = 0 To 2
                PEtc分布H(i, j).ini()
                PEtc分布V(i, j).ini()
            Next
            For j = 0 To RETUMAX - 1
                PEtc杭分布(i, j).ini()
            Next
        Next
        Yo.ini() : Doa.ini() : Sei.ini() : Dos.ini()
        HanniHa.ini() : HanniJD.ini() : HanniSei.ini() : HanniDos.ini() : HanniEtcB.ini()

        Siji.ini()
        BlkNum = 0
        For i = 0 To BLKMAX - 1
            Blk(i).ini()
        Next
        KP(0).ini() : KP(1).ini()
        ' The point lists in Blk操作 are replaced with new empty lists, dropping any points left
        ' from the previous data.
        For i = 0 To 1
            Blk操作.Ds_p(i) = New List(Of PointF)
        Next
        For i = 0 To 3
            Blk操作.mb_p(i) = New List(Of PointF)
        Next

        ' 部分係数は 1.0 から始める
        SetAll(BubunGanmaR) : SetAll(BubunMain) : SetAll(BubunEtc) : SetAll(BubunKui) : SetAll(BubunKTMain) : SetAll(BubunKTEtc)
        For i = 0 To 1
            For j = 0 To 2
                For k = 0 To 1
                    BubunH30Ju(i, j, k).ini()
                Next
            Next
            BubunH30Ku_Fu(i).ini()
        Next
        For i = 0 To 2
            BubunH30Ku_Ou(i).ini()
            For j = 0 To 2
                BubunH30Ku_Sj(i, j).ini()
            Next
        Next

        Kui.ini()
        KuiSyogen_InputSw = 0
        For i = 0 To RETUMAX - 1
            KuiSyogen_Input(i).ini()
            Fusyoku_Input(i).ini()
            KuiDisp(i).ini()
            For j = 0 To 2
                Dositu_Input(i, j).ini()
            Next
        Next
        Yaita.ini()
        SindoSansyutu.ini()
        ' Also resets SDWOut, which is kept on frmBishop出力 and not in this module.
        frmBishop出力.SDWOut.ini()

        For i = 0 To 9
            For j = 0 To 20
                Q(i, j).ini()
            Next
            For j = 0 To RETUMAX - 1
                p_ru_uckm_nkbr(i, j).ini()
            Next
            PdwHosoku(i).ini()
            Kui結果一覧(i).ini()
            Flame_Nor(i).ini()
            Flame_Snd(i).ini()
        Next
        KT_Cal.ini()
        FuKekka.ini()
        SindoCal.ini()

        ' Cleared last, so a freshly initialised data set counts as unchanged.
        DataFlg = 0
    End Sub

    Private Sub SetAll(ByVal A As Array)
        ' Length counts every element across all dimensions, so one holds as many Doubles as A.
        Dim one(A.Length - 1) As Double
        For n As Integer = 0 To one.Length - 1
            one(n) = 1.0
        Next
        ' BlockCopy copies raw bytes in storage order, so one flat array fills a multi-dimensional
        ' array. The byte count assumes 8-byte Double elements, and BlockCopy accepts only arrays
        ' of primitive types. Example: BubunMain has 204 elements, 1632 bytes.
        Buffer.BlockCopy(one, 0, A, 0, one.Length * 8)
    End Sub
End Module
