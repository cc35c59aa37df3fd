''' <summary>
''' Shared constants, enums and value-type structures that hold check cases, safety factors, block
''' outlines and pile display points. Each structure's arrays are Nothing until its ini sub sizes
''' them and fills defaults, so ini (or Copy from an initialised source) must run before other
''' members use those arrays. The Copy subs clone each array, which gives the receiver its own
''' element storage. KentoPara.set_sindo then overwrites only the leading entries of arrays that ini
''' has already sized.
''' </summary>
Module HensuC
    Public Const KNTMAX As Integer = 10
    Public Const BLKMAX As Integer = 20 'ブロック最大数
    Public Const PNTMAX As Integer = 100 'ポイント最大数

    Public Const BUNPU荷重NMAX As Integer = 10
    Public Const RETUMAX As Integer = 6 '計算列数

    Public Const KOZAI単重 As Double = 77.0#

    Public Const N15ヤング係数比 As Double = 15.0#

    Public Const GGG As Double = 9.81

    ''' <summary>
    ''' Tied to KNTMAX, so the case count follows any change to KNTMAX.
    ''' </summary>
    Public Const CKENTO_SU As Integer = KNTMAX '検討ケース数
    Public Const KETA1 As Double = 0.1 'funMarume の丸め単位
    Public Const KETA2 As Double = 0.01
    Public Const KETA3 As Double = 0.001

    Public Const ZERO As Integer = 0
    Public Const ONE As Integer = 1
    Public Const TWO As Integer = 2
    Public Const THREE As Integer = 3
    ''' <summary>
    ''' The square brackets let the reserved word On serve as a constant name; it and OFF are the
    ''' 1/0 switch values.
    ''' </summary>
    Public Const [ON] As Integer = 1
    Public Const OFF As Integer = 0

    'Block_Para.TJ の添字
    Public Enum TTypeBBSw
        ''' <summary>
        ''' The three values 0 to 2 match the bounds of TJ after Block_Para.ini runs ReDim TJ(2).
        ''' </summary>
        sk = 0   '飽和
        ss = 1   '湿潤
        ss_M = 2 '水中
    End Enum

    'Block_Para.Type
    Public Enum TTypeSelNo
        RC = 0
        Sand = 1
        陸閘 = 2
        NC = 3
    End Enum

    'frmMain.Disp_杭寸法Message の番号
    Public Enum SetMsg As Short
        上杭の種類を指定 = 0
        継手杭の種類を指定
        杭間隔
        杭長
        杭頭部計算で使用する埋め込み長
        杭の傾斜角
        入力値OR_カタログ値
        杭外径
        上杭厚さ
        上杭厚さA
        継手杭厚さ
        継手杭厚さA
        上部工下端から継手位置までの長さ
        継手位置の許容応力度
        H形鋼の高
        H形鋼の幅
        H形鋼のウェブ幅
        H形鋼のフランジ幅
        H形鋼設置方向
        杭間隔1
        縦断方向杭間隔比
        矢板長
    End Enum

    ''' <summary>
    ''' Holds one check case; its arrays stay Nothing until ini or Copy runs, and set_sindo relies
    ''' on them already being sized.
    ''' </summary>
    Public Structure KentoPara
        Public Sw As Integer

        Public Name As String
        Public Hou As Integer
        Public Jou As Integer  '床版
        Public P() As Integer
        Public DL() As Double
        Public DLPtn() As Integer

        '杭反力	横力による杭反力
        Public KuiV() As Double
        Public KuiH() As Double
        Public KuiM() As Double
        Public KuiY() As Double
        '杭条件
        Public JHaba As Double
        Public JAtu As Double
        Public JA As Double
        Public JI As Double
        Public JE As Double

        Public YaitaVSiji As Double '鋼矢板支持力計算の為
        Public YaitaHSiji As Double
        Public YaitaMVSiji As Double '鋼矢板支持力計算の為
        Public YaitaMHSiji As Double

        Sub ini()
            Dim i As Integer

            Sw = 1
            Name = ""
            Hou = 0
            Jou = 0
            ' ReDim P(40) gives 41 elements, indices 0 through 40; the loop runs to UBound, so it
            ' covers all of them.
            ReDim P(40)
            For i = 0 To UBound(P)
                P(i) = 0
            Next
            ReDim DL(12)
            For i = 0 To UBound(DL)
                DL(i) = 0.0#
            Next
            ' DLPtn gets 13 elements, all zero after ReDim; only indices 3, 5 and 7 to 12 are then
            ' set to 1, so indices 0, 1, 2, 4 and 6 stay 0.
            ReDim DLPtn(12)

            DLPtn(2) = 0
            DLPtn(3) = 1 'H21年度　軽油はWphiにすべき
            DLPtn(5) = 1 'H21年度　軽油はWphiにすべき
            DLPtn(6) = 0 'H21年度　軽油はWphiにすべき
            ' i from 0 to 5 maps to indices 7 to 12, which ends exactly at the last element of
            ' DLPtn.
            For i = 0 To 5 Step 1
                DLPtn(7 + i) = 1
            Next

            ' Each pile result array gets two elements, indices 0 and 1.
            ReDim KuiV(1)
            ReDim KuiH(1)
            ReDim KuiM(1)
            ReDim KuiY(1)
            For i = 0 To 1
                KuiH(i) = 0.0#
                KuiV(i) = 0.0#
                KuiM(i) = 0.0#
                KuiY(i) = 0.0#
            Next

            JHaba = 0.0#
            JAtu = 0.0#
            JA = 0.0#
            JI = 0.0#
            JE = 0.0#
            YaitaVSiji = 0.0#
            YaitaHSiji = 0.0#
            YaitaMVSiji = 0.0#
            YaitaMHSiji = 0.0#

        End Sub

        '---------------------------------------------------------------------
        '	機能：構造体の複写
        '	引数：KentoPara構造体
        '	戻値：
        '---------------------------------------------------------------------
        Public Sub Copy(ByVal c_jib As KentoPara)
            ' Value fields are assigned directly, but every array is cloned, because the structure
            ' passed ByVal still shares the same array references as the caller's copy. The source
            ' must have been initialised, since calling Clone on a Nothing array throws
            ' NullReferenceException.
            Sw = c_jib.Sw
            Name = c_jib.Name
            Hou = c_jib.Hou
            Jou = c_jib.Jou
            P = c_jib.P.Clone
            DL = c_jib.DL.Clone
            DLPtn = c_jib.DLPtn.Clone
            KuiV = c_jib.KuiV.Clone
            KuiH = c_jib.KuiH.Clone
            KuiM = c_jib.KuiM.Clone
            KuiY = c_jib.KuiY.Clone

            JHaba = c_jib.JHaba
            JAtu = c_jib.JAtu
            JA = c_jib.JA
            JI = c_jib.JI
            JE = c_jib.JE
            YaitaVSiji = c_jib.YaitaVSiji
            YaitaHSiji = c_jib.YaitaHSiji
            YaitaMVSiji = c_jib.YaitaMVSiji
            YaitaMHSiji = c_jib.YaitaMHSiji
        End Sub

        '　震度法
        Public Sub set_sindo(ByVal wT As Double)
            ' Writes P(0), DL(0 to 3) and DLPtn(0 to 3) in place and leaves every other element as
            ' it was, so ini must run first; DL entries 0 to 3 all take the same Hensu.TeimenLv
            ' value.
            Sw = 1
            Name = ""
            Hou = 1
            Jou = 0.0#

            P(0) = 1 '常時

            DL(0) = Hensu.TeimenLv
            DL(1) = Hensu.TeimenLv
            DL(2) = Hensu.TeimenLv
            DL(3) = Hensu.TeimenLv

            DLPtn(0) = 0
            DLPtn(1) = 0
            DLPtn(2) = 0
            DLPtn(3) = 0
        End Sub

    End Structure


    ''' <summary>
    ''' Each array has three elements, and index 2 is copied from index 1 after index 1 is set, so
    ''' only indices 0 and 1 carry distinct defaults.
    ''' </summary>
    Public Structure Anzen_Para
        ' 安全率・溶接強度等
        Public Katu() As Double            '割増係数
        Public Ten() As Double             '安全率
        Public TenHsin() As Integer         '安全率
        Public SijiSuna() As Double        '支持力係数
        Public SijiNendo() As Double       '支持力係数
        Public Tansi() As Double       '安全率

        Sub ini()
            ReDim Katu(2)
            ReDim Ten(2)
            ReDim TenHsin(2)
            ReDim SijiSuna(2)
            ReDim SijiNendo(2)
            ReDim Tansi(2)
            '****************************************************************************
            Katu(0) = 1.2#
            Katu(1) = 1.0#
            Katu(2) = Katu(1)

            Ten(0) = 1.2#
            Ten(1) = 1.1#
            Ten(2) = Ten(1)

            TenHsin(0) = 0
            TenHsin(1) = 1 '0.05 　H23/4/15(簡易地震中地震時)　道示と同じにする
            TenHsin(2) = TenHsin(1)

            SijiSuna(0) = 2.5#
            SijiSuna(1) = 2.5#
            SijiSuna(2) = SijiSuna(1)

            SijiNendo(0) = 1.5#
            SijiNendo(1) = 1.5#
            SijiNendo(2) = SijiNendo(1)

            Tansi(0) = 400.0#
            Tansi(1) = 400.0#
            Tansi(2) = Tansi(1)

            '****************************************************************************
        End Sub
    End Structure

    ''' <summary>
    ''' Describes one block outline: P stores up to PNTMAX points, and NP counts how many of them
    ''' are in use.
    ''' </summary>
    Public Structure Block_Para

        Public Name As String '杭名称
        Public Type As Integer '杭形状
        Public TJ() As Double

        Public GX As Double
        Public GY As Double
        Public Encho重量 As Double
        Public EnchoM換算 As Double

        Public P() As System.Drawing.PointF        '杭形状座標値
        Public NP As Integer          '点数

        Public BX As Double
        Public BY As Double
        Public Bno As Integer
        Public BxySw As Boolean

        Public UseFlg As Integer
        Public Selected As Integer
        Public NuriSw As Integer
        Sub ini()
            '******************************************
            Name = ""
            Type = 0
            ReDim TJ(2)
            Dim i As Integer
            For i = 0 To 2
                TJ(i) = 0.0#
            Next
            GX = 0.0#
            GY = 0.0#
            NP = 0
            ' Using PNTMAX - 1 as the upper bound gives exactly PNTMAX points, 100, indexed 0 to
            ' 99. Because NP is reset to 0, SetP rejects every index until NP is raised.
            ReDim P(PNTMAX - 1)
            For i = 0 To PNTMAX - 1
                P(i).X = 0.0#
                P(i).Y = 0.0#
            Next
            BX = 0.0#
            BY = 0.0#
            Encho重量 = 1.0#
            EnchoM換算 = 1.0#
            Bno = 0
            BxySw = False
            UseFlg = 0
            Selected = 0
            NuriSw = 0

        End Sub
        ''' <summary>
        ''' Stores a point only when 0 &lt;= N &lt;= NP - 1 and ignores any other N without an
        ''' error. For example, with NP = 4, a call with N = 4 or N = -1 changes nothing. The bound
        ''' is NP, not the array length.
        ''' </summary>
        Public Sub SetP(ByVal N As Integer, ByVal X As Double, ByVal Y As Double)
            '******************************************************************************
            If N < 0 Or NP - 1 < N Then Exit Sub
            P(N).X = X
            P(N).Y = Y

        End Sub

        ''' <summary>
        ''' Clones TJ and P so the receiver does not share their storage with c_jib; c_jib must have
        ''' run ini first, or Clone throws on a Nothing array.
        ''' </summary>
        Public Sub copy(ByVal c_jib As Block_Para)
            Name = c_jib.Name
            Type = c_jib.Type
            TJ = c_jib.TJ.Clone

            GX = c_jib.GX
            GY = c_jib.GY
            Encho重量 = c_jib.Encho重量
            EnchoM換算 = c_jib.EnchoM換算


            P = c_jib.P.Clone
            NP = c_jib.NP

            BX = c_jib.BX
            BY = c_jib.BY
            Bno = c_jib.Bno
            BxySw = c_jib.BxySw

            UseFlg = c_jib.UseFlg
            Selected = c_jib.Selected
            NuriSw = c_jib.NuriSw
        End Sub

    End Structure



    Public Structure KuiDisp_Para

        Public GX As Double
        Public GY As Double
        Public P(,) As System.Drawing.PointF        '杭形状座標値A(4,2)
        Public YP() As System.Drawing.PointF        '杭形状座標値
        Public KP() As System.Drawing.PointF        '杭形状座標値
        Public JE As Integer

        Public CSw() As Integer
        Public DL() As Double


        Sub ini()
            '******************************************
            GX = 0.0#
            GY = 0.0#


            ' ReDim P(3, 1) gives 4 rows by 2 columns, with indices 0 to 3 and 0 to 1.
            ReDim P(3, 1)
            Dim i, j As Integer
            For i = 0 To 3
                For j = 0 To 1
                    P(i, j).X = 0.0#
                    P(i, j).Y = 0.0#
                Next
            Next

            ReDim YP(1)
            For i = 0 To 1
                YP(i).X = 0.0#
                YP(i).Y = 0.0#
            Next

            ReDim YP(1)
            For i = 0 To 1
                YP(i).X = 0.0#
                YP(i).Y = 0.0#
            Next
            JE = 0

            ' CSw and DL each get two elements, which the loop below clears together.
            ReDim CSw(1)
            ReDim DL(1)

            For i = 0 To 1
                CSw(i) = 0
                DL(i) = 0.0#
            Next

        End Sub
    End Structure

End Module
