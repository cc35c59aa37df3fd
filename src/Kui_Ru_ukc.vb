Partial Module Kyo構造体


    '以下静的算定用
    Public Structure EP_Para

        ''' <summary>
        ''' PA and PM are the only members, both PointF. PointF stores Single coordinates, so
        ''' anything assigned to them from a Double is narrowed to Single precision.
        ''' </summary>
        Public PA As PointF
        Public PM As PointF

        ''' <summary>
        ''' ini puts both points at the origin. A freshly declared EP_Para already holds these
        ''' zeros, so the call only matters when a value that was used before is being reset for
        ''' reuse.
        ''' </summary>
        Public Sub ini()
            PA.X = 0.0
            PA.Y = 0.0
            PM.X = 0.0
            PM.Y = 0.0

        End Sub

    End Structure


    ''' <summary>
    ''' Two parallel lookup tables: Kei(i) and Dan(i) belong together for the same index i, 0 to 12.
    ''' </summary>
    Public Structure TekPara

        ''' <summary>
        ''' Kei holds the integer side of the table and Dan the Double side. Both stay Nothing until
        ''' ini runs, so GetKei and GetDan on a fresh value throw NullReferenceException.
        ''' </summary>
        Public Kei() As Integer
        Public Dan() As Double

        ''' <summary>
        ''' Each call allocates new arrays. Another TekPara that received this one by plain
        ''' assignment keeps pointing at the old arrays and does not see the rebuilt tables.
        ''' </summary>
        Public Sub ini()

            ReDim Kei(12)
            ReDim Dan(12)

            ' Keep Kei and Dan in step; an entry inserted in one table but not the other pairs
            ' every later Kei with the wrong Dan.
            Kei(0) = 6 : Kei(1) = 10 : Kei(2) = 13 : Kei(3) = 16 : Kei(4) = 19 : Kei(5) = 22 : Kei(6) = 25
            ' Kei rises strictly from 6 at index 0 to 51 at index 12, with steps of 3 or 4 except
            ' the last step, which is 10. Dan rises at every index along with it.
            Kei(7) = 29 : Kei(8) = 32 : Kei(9) = 35 : Kei(10) = 38 : Kei(11) = 41 : Kei(12) = 51

            Dan(0) = 0.3167 : Dan(1) = 0.7133 : Dan(2) = 1.267 : Dan(3) = 1.986 : Dan(4) = 2.865 : Dan(5) = 3.871 : Dan(6) = 5.067
            ' Worked pairings: index 3 holds Kei 16 with Dan 1.986, index 8 holds Kei 32 with Dan
            ' 7.942, and index 12 holds Kei 51 with Dan 20.27.
            Dan(7) = 6.424 : Dan(8) = 7.942 : Dan(9) = 9.566 : Dan(10) = 11.4 : Dan(11) = 13.4 : Dan(12) = 20.27

        End Sub

        ''' <summary>
        ''' No range check: an index outside 0 to 12, or a call before ini, throws.
        ''' </summary>
        Public Function GetKei(ByVal WIdx As Integer) As Integer
            ' After ini, GetKei(4) returns 19 and GetKei(12) returns 51; GetKei(13) throws
            ' IndexOutOfRangeException.
            Return Kei(WIdx)
        End Function

        ''' <summary>
        ''' GetDan has no range check either, the same as GetKei. GetDan(4) returns 2.865, the
        ''' partner of GetKei(4) = 19, so callers must pass the same index to both to get a matching
        ''' pair.
        ''' </summary>
        Public Function GetDan(ByVal WIdx As Integer) As Double
            Return Dan(WIdx)
        End Function
    End Structure
    ''' <summary>
    ''' Nine scalar defaults plus eight Double arrays, all filled by ini. Plain assignment of a
    ''' TJPara copies the scalars but shares the eight arrays, so writing a layer value through one
    ''' copy changes it in the other.
    ''' </summary>
    Public Structure TJPara

        ''' <summary>
        ''' W is the only scalar here that is not part of an H, S and W triple; ini sets it to 10.1.
        ''' </summary>
        Public W As Double

        ''' <summary>
        ''' TC, MC and Do each come as H, S and W members. In the defaults, H and S are equal for TC
        ''' (24.0) and for MC (22.6), but differ for Do (20.0 against 18.0).
        ''' </summary>
        Public TCH As Double
        Public TCS As Double
        Public TCW As Double

        Public MCH As Double
        Public MCS As Double
        Public MCW As Double

        Public DoH As Double
        Public DoS As Double
        Public DoW As Double

        ''' <summary>
        ''' The Dosou arrays and their 2 forms are seeded the same way. Right after ini, DosouS2(1)
        ''' equals DosouS(1), which equals DoS, and likewise for H and W.
        ''' </summary>
        Public DosouH() As Double
        Public DosouS() As Double
        Public DosouW() As Double
        Public DosouH2() As Double
        Public DosouS2() As Double
        Public DosouW2() As Double
        ''' <summary>
        ''' SijiS and SijiW have five entries against two for each Dosou array, so a loop written
        ''' for one group cannot be reused for the other without changing its bound.
        ''' </summary>
        Public SijiS() As Double
        Public SijiW() As Double

        ''' <summary>
        ''' ini re-creates every array, so values written into the layer arrays before a second call
        ''' are lost, not just reset.
        ''' </summary>
        Public Sub ini()

            ' The scalars are set first because the loops below copy DoH, DoS and DoW into every
            ' layer entry; reversing the order would seed the arrays with zeros.
            Me.W = 10.1
            Me.TCH = 24.0
            Me.TCS = 24.0
            Me.TCW = 13.9
            Me.MCH = 22.6
            Me.MCS = 22.6
            Me.MCW = 12.5
            Me.DoH = 20.0
            Me.DoS = 18.0
            Me.DoW = 10.0

            ' Two entries each in both sets, e.g. DosouS becomes {18.0, 18.0}. Later changes to
            ' DoS do not reach these copies.
            ReDim Me.DosouH(1)
            ReDim Me.DosouS(1)
            ReDim Me.DosouW(1)

            ReDim Me.DosouH2(1)
            ReDim Me.DosouS2(1)
            ReDim Me.DosouW2(1)


            For nc As Integer = 0 To 1
                Me.DosouH(nc) = Me.DoH
                Me.DosouS(nc) = Me.DoS
                Me.DosouW(nc) = Me.DoW

                Me.DosouH2(nc) = Me.DoH
                Me.DosouS2(nc) = Me.DoS
                Me.DosouW2(nc) = Me.DoW

            Next

            ' Five entries each, seeded from DoS and DoW only; DoH has no counterpart here.
            ReDim Me.SijiS(4)
            ReDim Me.SijiW(4)

            For nc As Integer = 0 To 4
                Me.SijiS(nc) = Me.DoS
                Me.SijiW(nc) = Me.DoW

            Next

        End Sub

    End Structure

    ''' <summary>
    ''' Only three Double fields and no arrays, so plain assignment of an H30Bubun_Para already
    ''' gives a fully independent copy.
    ''' </summary>
    Public Structure H30Bubun_Para
        Public GR As Double
        Public GS As Double
        Public MM As Double
        ''' <summary>
        ''' Each factor defaults to 1.0 when omitted, so ini() with no arguments gives three factors
        ''' of 1.0.
        ''' </summary>
        Public Sub ini(Optional ByVal FR As Double = 1.0, Optional ByVal FS As Double = 1.0, Optional ByVal FM As Double = 1.0)
            ' Parameters map in order: FR to GR, FS to GS, FM to MM. For example, ini(1.2) gives
            ' GR = 1.2, GS = 1.0 and MM = 1.0, and ini(FM:=0.8) changes only MM away from 1.0.
            GR = FR
            GS = FS
            MM = FM

        End Sub
    End Structure

    ''' <summary>
    ''' Holds scalar settings, four two-entry arrays, twelve result arrays allocated together with
    ''' one size, and the D_Tim and D_Gal pair alongside D_np. Every array is reallocated by ini,
    ''' which is the only member.
    ''' </summary>
    Public Structure SindoSansyutu_Para

        Public Gensui As Double
        Public Time_I As Double
        Public DoujiSw As Integer

        Public KhNbai As Integer
        Public SBaneSw As Integer
        Public Ramuda24 As Double
        Public DD As Double
        Public BB As Double
        Public nn As Double
        Public LL As Double
        Public KhSw() As Integer
        Public NValue() As Double
        Public KhValue() As Double
        Public E0Value() As Double

        Public Cal_Sp As Integer
        Public Cal_Fp As Integer
        Public Cmb_Fpc As Integer
        Public minTsKysNo As Integer
        Public maxTsKysNo As Integer
        ''' <summary>
        ''' In VB.NET the As clause applies to every name in the list, so GalMaxTs, GalMax and
        ''' SndMax are all Double.
        ''' </summary>
        Public GalMaxTs, GalMax, SndMax As Double

        ''' <summary>
        ''' ini sets KysCnt to 0 without reference to the 22-slot arrays below; nothing in this
        ''' structure ties KysCnt to their length, so the length alone does not say how many slots
        ''' hold data.
        ''' </summary>
        Public KysCnt As Integer
        Public Notag() As Double
        Public mdWr() As Double
        Public GalData() As Double
        Public SndData() As Double
        Public mdTs() As Double
        Public jsnH() As Double
        Public jsnV() As Double
        Public jsnM() As Double
        Public DrtH() As Double
        Public DrtV() As Double
        Public DrtR() As Double
        Public mdKr() As Double

        ''' <summary>
        ''' ini sets D_np to 0 while D_Tim and D_Gal get 1025 slots; no code in this structure
        ''' changes D_np afterwards.
        ''' </summary>
        Public D_np As Integer
        Public D_Tim() As Double
        Public D_Gal() As Double

        ''' <summary>
        ''' Assignment shares all the arrays of this structure; ini allocates fresh ones.
        ''' </summary>
        Public Sub ini()

            ' Because ini allocates fresh arrays, a value that shared arrays with another through
            ' assignment stops sharing them after this call, while the other value keeps the old
            ' ones.
            Me.DoujiSw = 0
            Me.KhNbai = 2
            Me.SBaneSw = 1
            Me.Ramuda24 = 0.25
            Me.DD = 0.0
            Me.BB = 0.0
            Me.nn = 1.0
            Me.LL = 0.0
            ' KhSw, NValue, KhValue and E0Value get two slots each. The loop sets KhSw to 1 in
            ' both slots and the other three to 0.0, so KhSw is the only non-zero array of the
            ' four.
            ReDim KhSw(1)
            ReDim NValue(1)
            ReDim KhValue(1)
            ReDim E0Value(1)
            For nc As Integer = 0 To 1
                KhSw(nc) = 1
                NValue(nc) = 0.0
                KhValue(nc) = 0.0
                E0Value(nc) = 0.0
            Next

            Me.Cal_Sp = 0
            ' The non-zero scalar defaults in ini are KhNbai 2, SBaneSw 1, Ramuda24 0.25, nn 1.0,
            ' Gensui 0.4 and Time_I 0.01; every other scalar starts at zero.
            Me.Gensui = 0.4
            Me.Time_I = 0.01
            Me.Cal_Fp = 0
            Me.Cmb_Fpc = 0
            Me.KysCnt = 0

            ' minTsKysNo and maxTsKysNo both start at 0, which is also a valid index into the
            ' 22-slot arrays allocated below.
            Me.minTsKysNo = 0
            Me.maxTsKysNo = 0
            Me.GalMaxTs = 0.0
            Me.GalMax = 0.0
            Me.SndMax = 0.0

            ' (10 + 1) * 2 - 1 = 21, so each of the twelve arrays below gets 22 slots, 0 to 21.
            Dim imax As Integer = (10 + 1) * 2 - 1

            ReDim Me.Notag(imax)
            ReDim Me.mdWr(imax)
            ReDim Me.GalData(imax)
            ReDim Me.SndData(imax)
            ReDim Me.mdTs(imax)
            ReDim Me.jsnH(imax)
            ReDim Me.jsnV(imax)
            ReDim Me.jsnM(imax)
            ReDim Me.DrtH(imax)
            ReDim Me.DrtV(imax)
            ReDim Me.DrtR(imax)
            ReDim Me.mdKr(imax)
            ' One loop writes all twelve arrays for 0 to imax, so every one of them must have at
            ' least imax + 1 slots; the ReDims just above give each exactly that.
            For i As Integer = 0 To imax
                ' Notag starts at -1.0 while every neighbour starts at 0.0.
                Me.Notag(i) = -1.0
                Me.mdWr(i) = 0.0
                Me.GalData(i) = 0.0
                Me.SndData(i) = 0.0
                Me.mdTs(i) = 0.0
                Me.jsnH(i) = 0.0
                Me.jsnV(i) = 0.0
                Me.jsnM(i) = 0.0
                Me.DrtH(i) = 0.0
                Me.DrtV(i) = 0.0
                Me.DrtR(i) = 0.0
                Me.mdKr(i) = 0.0
            Next

            D_np = 0
            ' ReDim(1024) gives 1025 slots; the loop clears 0 to 1023 and slot 1024 keeps the 0.0
            ' that ReDim already put there.
            ReDim D_Tim(1024)
            ReDim D_Gal(1024)
            For i As Integer = 0 To 1024 - 1
                D_Tim(i) = 0.0
                D_Gal(i) = 0.0
            Next


        End Sub

    End Structure

    ''' <summary>
    ''' Pile input. Assigning one KuiPara to another shares every array; run ini for an independent
    ''' value.
    ''' </summary>
    Public Structure KuiPara
        Public CalPtn As Integer
        Public KPPtn As Integer
        Public 仮想固定点法Sw As Integer
        Public KouzaiPtn As Integer
        Public RetuN As Integer

        ''' <summary>
        ''' Henni is three slots long and becomes {5.0, 10.0, 5.0} in ini, symmetric about the
        ''' middle entry.
        ''' </summary>
        Public Henni() As Double

        ''' <summary>
        ''' Ansiji is a 2 x 3 x 2 table: the first index runs 0 to 1, the second 0 to 2 and the
        ''' third 0 to 1, so 12 entries in all.
        ''' </summary>
        Public Ansiji(,,) As Double
        Public Ec As Double
        ''' <summary>
        ''' Z400, Z490, Z490Y and Z570 are each two-value pairs, and in every pair the index 1 value
        ''' is the larger one, for example Z490 = {185.0, 315.0}.
        ''' </summary>
        Public Z400() As Double
        Public Z490() As Double
        Public Z490Y() As Double
        Public Z570() As Double
        ''' <summary>
        ''' ini sets Fyk 345.0, Fuk 490.0, Zsa 176.0 and Fck 24.0. These are single scalars, unlike
        ''' the per-row arrays further down.
        ''' </summary>
        Public Fyk As Double
        Public Fuk As Double
        Public Zsa As Double
        Public Fck As Double
        ''' <summary>
        ''' ZcaLimitSw starts at 0 while ZcaLimit already holds 5.9, so the limit value is in place
        ''' even while the switch is off.
        ''' </summary>
        Public ZcaLimitSw As Integer
        Public ZcaLimit As Double


        Public NeireSw As Integer
        Public BanatuForFrameSw As Integer
        Public BanatuForFrameValue As Double

        Public 杭頭比較Sw As Integer
        Public ヒンジ変位Sw As Integer

        Public JyudanKankaku As Double
        Public FnlJyudanKankaku As Double

        ''' <summary>
        ''' MHyouPitch, JyudanKuiHon, KuiPtn1 and KuiPtn2 are per-row arrays of six slots each.
        ''' KuiPtn1 and KuiPtn2 are Integer arrays; the other two are Double.
        ''' </summary>
        Public MHyouPitch() As Double
        Public JyudanKuiHon() As Double
        Public KuiPtn1() As Integer
        Public KuiPtn2() As Integer

        Public KuiKankaku() As Double
        Public KuiChou() As Double
        Public Keisyakaku() As Double
        Public fnlKuiChou() As Double
        Public fnlKeisyakaku() As Double

        ''' <summary>
        ''' The K_ group pairs Index, Input and Value arrays of six slots each. ini sets all of them
        ''' to 0 or 0.0, so no entry starts non-zero.
        ''' </summary>
        Public K_CatalogIndex() As Integer
        Public K_Atusa1Index() As Integer
        Public K_Atusa2Index() As Integer
        Public K_GaikeiInput() As Double
        Public K_GaikeiValue() As Double
        Public K_Atusa1Input() As Double
        Public K_Atusa2Input() As Double
        Public K_Atusa1Value() As Double
        Public K_Atusa2Value() As Double

        ''' <summary>
        ''' The H_ group also has six slots per array. H_CatalogIndex and H_Houkou are Integer
        ''' arrays, the rest are Double, and ini starts all of them at zero.
        ''' </summary>
        Public H_CatalogIndex() As Integer
        Public H_Takasa() As Double
        Public H_Haba() As Double
        Public H_Web() As Double
        Public H_Flange() As Double
        Public H_Houkou() As Integer

        Public Tugiteiti() As Double
        Public TugiteTeigen() As Double
        Public YoungKui() As Double
        Public TanjuKui() As Double

        Public KcPtn As Integer
        Public KsPtn As Integer
        ''' <summary>
        ''' KcInput and KsInput have two slots each, both starting at 0.0, while KcPtn and KsPtn
        ''' start at 0.
        ''' </summary>
        Public KcInput() As Double
        Public KsInput() As Double

        Public AlfaofKh4() As Double
        Public AlfaofKh5() As Double
        Public XofKh6 As Double

        ''' <summary>
        ''' ini gives TaiyoNen and DenboNen the same default of 30, and DenboRitu 0.9.
        ''' </summary>
        Public TaiyoNen As Integer     '耐用年数
        Public DenboNen As Integer
        Public DenboRitu As Double

        ''' <summary>
        ''' ini never assigns Ko_Num, Ko_Kui, Hk_Num or Hk_Kui. On a fresh KuiPara they stay 0 and
        ''' Nothing; on a reused one they keep whatever they held before.
        ''' </summary>
        Public Ko_Num As Integer
        Public Ko_Kui() As KtlogKuiSunData
        Public Hk_Num As Integer
        Public Hk_Kui() As Ktlog_H_SunData

        Public SentanPtn_H As Integer
        Public SentanPtn_F As Integer
        Public ZakutuPtn As Integer
        Public NeireX() As Double
        Public OuryokuPtn As Integer
        Public NeirePtn As Integer
        Public ATypeInput As Integer
        Public AtypeCal As Integer
        Public QPitch As Double
        Public TugiMmax2Sw As Integer

        Public DanmenInput(,) As Double
        Public DanmenInputN() As Integer

        ''' <summary>
        ''' Among the Siji_ switches, ini sets Siji_N1N2Ptn and Siji_SyumenPtn to 1 and the others
        ''' to 0.
        ''' </summary>
        Public Siji_DasetuPtn As Integer
        Public Siji_KuiWInputSw As Integer
        Public Siji_KuiWAutoSW As Integer
        Public Siji_KuiWInputValue(,) As Double
        Public Siji_N1N2Ptn As Integer
        Public Siji_NakahoriPtnH24 As Integer
        Public Siji_NakahoriPtnH29 As Integer
        Public Siji_SyumenPtn As Integer
        ''' <summary>
        ''' Siji_N1, Siji_N2, Siji_Hei, Siji_a and Siji_qu have six slots each. ini sets Siji_Hei to
        ''' 1.0 in every slot and the other four to 0.0.
        ''' </summary>
        Public Siji_N1() As Double  '入力n1,
        Public Siji_N2() As Double
        Public Siji_Hei() As Double
        Public Siji_a() As Double
        Public Siji_qu() As Double

        ''' <summary>
        ''' KT_RootSw defaults to 1, while KT_AB and KT_TeiDanSw default to 0.
        ''' </summary>
        Public KT_RootSw As Integer
        Public KT_KentoSw安全() As Integer
        Public KT_KentoSw部分() As Integer

        ''' <summary>
        ''' KT_Gb has four entries and KT_Gi has three, while KT_Gm is a single scalar; ini sets
        ''' KT_Gm to 1.3, the same value as KT_Gb(0).
        ''' </summary>
        Public KT_Gb() As Double
        Public KT_Gi() As Double
        Public KT_Gm As Double

        ''' <summary>
        ''' KT_c, KT_Idx and KT_Hon are per-row arrays of six slots, with the same default in every
        ''' row.
        ''' </summary>
        Public KT_AB As Integer
        Public KT_c() As Double
        Public KT_Idx() As Integer
        Public KT_Hon() As Integer
        ''' <summary>
        ''' The KT_ per-row arrays all have six slots, matching the other per-row arrays, so one row
        ''' index works across all of them.
        ''' </summary>
        Public KT_Umekomi_L() As Double
        Public KT_Osikomi_D() As Double
        Public KT_Hikinuki_D() As Double
        Public KT_HD_Um() As Double
        Public KT_HD_Rk() As Double
        Public KT_Osikomi_P() As Double
        Public KT_Hikinuki_P() As Double
        Public KT_P() As Double
        Public KT_TD() As Double
        Public KT_SendanTS() As Double
        Public KT_RibuN() As Integer
        Public KT_Plate_L() As Double
        Public KT_Plate_B() As Double
        Public KT_TeiDanSw As Integer
        Public KT_Osikomi_TeidanL() As Double '杭に定着する鉄筋定着長さ
        Public KT_Hikinuki_TeidanL() As Double '杭に定着する鉄筋定着長さ


        ''' <summary>
        ''' ini sets KuiLg to 0.0.
        ''' </summary>
        Public KuiLg As Double '任意入力用の杭長さ


        'Excel戻し
        Public KExportSw As Integer


        ''' <summary>
        ''' Every array named in ini is replaced by a new one. A KuiPara that was assigned from this
        ''' value before the call keeps the old arrays and stops seeing later writes made through
        ''' this one.
        ''' </summary>
        Public Sub ini()

            Me.CalPtn = 0
            Me.KPPtn = 0
            Me.仮想固定点法Sw = 0
            Me.KouzaiPtn = 0
            ' RetuN bounds the loop in ChkTugi, so it must not exceed the length of the array that
            ' loop reads.
            Me.RetuN = 1        '列数

            ' Henni(1) = 10.0 is twice each outer entry.
            ReDim Me.Henni(2)

            Me.Henni(0) = 5.0 : Me.Henni(1) = 10.0 : Me.Henni(2) = 5.0

            ' After the two lines below, plane 0 holds row 0 = {2.5, 1.5, 1.5} and row 1 = {3.0,
            ' 2.5, 2.5}.
            ReDim Me.Ansiji(1, 2, 1)

            Me.Ansiji(0, 0, 0) = 2.5 : Me.Ansiji(0, 1, 0) = 1.5 : Me.Ansiji(0, 2, 0) = 1.5
            Me.Ansiji(1, 0, 0) = 3.0 : Me.Ansiji(1, 1, 0) = 2.5 : Me.Ansiji(1, 2, 0) = 2.5

            ' Result: plane 1 equals plane 0 except (0,1) and (0,2), which become 2.0 instead of
            ' 1.5.
            Me.Ansiji(0, 0, 1) = Me.Ansiji(0, 0, 0) : Me.Ansiji(0, 1, 1) = 2.0 : Me.Ansiji(0, 2, 1) = 2.0
            Me.Ansiji(1, 0, 1) = Me.Ansiji(1, 0, 0) : Me.Ansiji(1, 1, 1) = Me.Ansiji(1, 1, 0) : Me.Ansiji(1, 2, 1) = Me.Ansiji(1, 2, 0)

            Me.Ec = 25.0
            ' Each grade gets a pair of values at index 0 and 1.
            ReDim Me.Z400(1) : ReDim Me.Z490(1) : ReDim Me.Z490Y(1) : ReDim Me.Z570(1)
            Me.Z400(0) = 140.0 : Me.Z400(1) = 235.0
            Me.Z490(0) = 185.0 : Me.Z490(1) = 315.0
            Me.Z490Y(0) = 210.0 : Me.Z490Y(1) = 355.0
            Me.Z570(0) = 255.0 : Me.Z570(1) = 450.0

            ' All four material values are fixed defaults here; nothing in ini derives them from
            ' the Z tables above.
            Me.Fyk = 345.0
            Me.Fuk = 490.0
            Me.Zsa = 176.0
            Me.Fck = 24.0

            ' With ZcaLimitSw = 0 the 5.9 limit is stored but inactive as far as this structure's
            ' defaults go.
            Me.ZcaLimitSw = 0
            Me.ZcaLimit = 5.9         'Zca計算の上限

            Me.NeireSw = 1
            Me.BanatuForFrameSw = 0
            Me.BanatuForFrameValue = 0.0
            Me.杭頭比較Sw = 0
            Me.ヒンジ変位Sw = 0

            Me.JyudanKankaku = 0.0
            Me.FnlJyudanKankaku = 0.0

            ' Every per-row array from here to the loop has six slots, 0 to 5.
            ReDim Me.MHyouPitch(5)
            ReDim Me.JyudanKuiHon(5)
            ReDim Me.KuiPtn1(5)
            ReDim Me.KuiPtn2(5)

            ReDim Me.KuiKankaku(5)
            ReDim Me.KuiChou(5)
            ReDim Me.KT_Umekomi_L(5)
            ReDim Me.Keisyakaku(5)
            ReDim Me.fnlKuiChou(5)
            ReDim Me.fnlKeisyakaku(5)


            ReDim Me.K_CatalogIndex(5)
            ReDim Me.K_Atusa1Index(5)
            ReDim Me.K_Atusa2Index(5)
            ReDim Me.K_GaikeiInput(5)
            ReDim Me.K_GaikeiValue(5)
            ReDim Me.K_Atusa1Input(5)
            ReDim Me.K_Atusa2Input(5)
            ReDim Me.K_Atusa1Value(5)
            ReDim Me.K_Atusa2Value(5)

            ReDim Me.H_CatalogIndex(5)
            ReDim Me.H_Takasa(5)
            ReDim Me.H_Haba(5)
            ReDim Me.H_Web(5)
            ReDim Me.H_Flange(5)
            ReDim Me.H_Houkou(5)
            ReDim Me.Tugiteiti(5)
            ReDim Me.TugiteTeigen(5)
            ReDim Me.YoungKui(5)
            ReDim Me.TanjuKui(5)

            ' Non-zero defaults: 1.0 for JyudanKuiHon and MHyouPitch, 4 for KuiPtn2, 100.0 for
            ' TugiteTeigen, 200.0 for YoungKui, 77.0 for TanjuKui.
            For i As Integer = 0 To 5
                Me.JyudanKuiHon(i) = 1.0
                Me.MHyouPitch(i) = 1.0
                Me.KuiPtn1(i) = 0
                Me.KuiPtn2(i) = 4
                Me.KuiKankaku(i) = 0.0
                Me.KuiChou(i) = 0.0
                Me.KT_Umekomi_L(i) = 0.0
                Me.Keisyakaku(i) = 0.0
                Me.fnlKuiChou(i) = 0.0
                Me.fnlKeisyakaku(i) = 0.0

                Me.K_CatalogIndex(i) = 0
                Me.K_GaikeiInput(i) = 0.0
                Me.K_GaikeiValue(i) = 0.0
                Me.K_Atusa1Index(i) = 0
                Me.K_Atusa2Index(i) = 0
                Me.K_Atusa1Input(i) = 0.0
                Me.K_Atusa2Input(i) = 0.0
                Me.K_Atusa1Value(i) = 0.0
                Me.K_Atusa2Value(i) = 0.0

                Me.H_CatalogIndex(i) = 0
                Me.H_Takasa(i) = 0.0
                Me.H_Haba(i) = 0.0
                Me.H_Web(i) = 0.0
                Me.H_Flange(i) = 0.0
                Me.H_Houkou(i) = 0

                Me.Tugiteiti(i) = 0.0
                Me.TugiteTeigen(i) = 100.0
                Me.YoungKui(i) = 200.0
                Me.TanjuKui(i) = 77.0

            Next

            Me.KcPtn = 0
            Me.KsPtn = 0
            ' Both arrays get two slots, and the loop below clears exactly indices 0 and 1.
            ReDim Me.KcInput(1)
            ReDim Me.KsInput(1)
            For i As Integer = 0 To 1
                Me.KcInput(i) = 0.0
                Me.KsInput(i) = 0.0
            Next

            ' In both tables the middle entry is double the outer ones, e.g. AlfaofKh5 = {4.0,
            ' 8.0, 4.0}.
            ReDim Me.AlfaofKh4(2)
            ReDim Me.AlfaofKh5(2)

            Me.AlfaofKh4(0) = 1.0 : Me.AlfaofKh4(1) = 2.0 : Me.AlfaofKh4(2) = 1.0
            Me.AlfaofKh5(0) = 4.0 : Me.AlfaofKh5(1) = 8.0 : Me.AlfaofKh5(2) = 4.0

            Me.XofKh6 = 40.0

            Me.TaiyoNen = 30
            Me.DenboNen = 30
            Me.DenboRitu = 0.9

            Me.SentanPtn_H = 2
            Me.SentanPtn_F = 0

            Me.ZakutuPtn = 0
            ' NeireX gets two slots: {3.0, 2.0}.
            ReDim Me.NeireX(1)
            Me.NeireX(0) = 3.0 : Me.NeireX(1) = 2.0

            Me.OuryokuPtn = 1
            Me.NeirePtn = 0

            Me.ATypeInput = 0
            Me.AtypeCal = 0

            Me.QPitch = 0.0
            Me.TugiMmax2Sw = 0

            ' 6 x 10 table with one DanmenInputN count per first index.
            ReDim Me.DanmenInput(5, 9)
            ReDim Me.DanmenInputN(5)
            For i As Integer = 0 To 5
                Me.DanmenInputN(i) = 0
                For j As Integer = 0 To 9
                    Me.DanmenInput(i, j) = 0.0
                Next
            Next
            ' These three Siji_ switches all start at 0.
            Me.Siji_DasetuPtn = 0
            Me.Siji_KuiWAutoSW = 0
            Me.Siji_KuiWInputSw = 0

            ' 10 x 6, indexed the other way round from DanmenInput.
            ReDim Me.Siji_KuiWInputValue(9, 5)
            For i As Integer = 0 To 9
                For j As Integer = 0 To 5
                    Me.Siji_KuiWInputValue(i, j) = 0.0
                Next
            Next
            Me.Siji_N1N2Ptn = 1
            Me.Siji_NakahoriPtnH24 = 0
            Me.Siji_NakahoriPtnH29 = 0
            Me.Siji_SyumenPtn = 1
            ' The five Siji_ arrays share the six-slot per-row size.
            ReDim Me.Siji_N1(5)
            ReDim Me.Siji_N2(5)
            ReDim Me.Siji_Hei(5)
            ReDim Me.Siji_a(5)
            ReDim Me.Siji_qu(5)
            For i As Integer = 0 To 5
                Me.Siji_N1(i) = 0.0
                Me.Siji_N2(i) = 0.0
                Me.Siji_Hei(i) = 1.0
                Me.Siji_a(i) = 0.0
                Me.Siji_qu(i) = 0.0
            Next
            Me.KT_RootSw = 1
            ' Each of the four checks is on in exactly one of the two lists: 安全 has 0 and 3, 部分
            ' has 1 and 2.
            ReDim Me.KT_KentoSw安全(3)
            ReDim Me.KT_KentoSw部分(3)
            Me.KT_KentoSw安全(0) = 1
            Me.KT_KentoSw安全(1) = 0
            Me.KT_KentoSw安全(2) = 0
            Me.KT_KentoSw安全(3) = 1

            Me.KT_KentoSw部分(0) = 0
            Me.KT_KentoSw部分(1) = 1
            Me.KT_KentoSw部分(2) = 1
            Me.KT_KentoSw部分(3) = 0

            ' Four entries, the same count as the two switch lists above.
            ReDim Me.KT_Gb(3)
            ' KT_Gb = {1.3, 1.0, 1.15, 1.3}; the first and last entries are equal.
            Me.KT_Gb(0) = 1.3
            Me.KT_Gb(1) = 1.0
            Me.KT_Gb(2) = 1.15
            Me.KT_Gb(3) = 1.3

            Me.KT_AB = 0
            ReDim Me.KT_c(5)
            ReDim Me.KT_Idx(5)
            ReDim Me.KT_Hon(5)
            ' Every row starts with c = 150.0, Idx = 4 and Hon = 8.
            For i As Integer = 0 To 5
                Me.KT_c(i) = 150.0
                Me.KT_Idx(i) = 4
                Me.KT_Hon(i) = 8
            Next


            ' KT_Gi = {1.1, 1.0, 1.0}; only the first entry differs from 1.0.
            ReDim Me.KT_Gi(2)
            Me.KT_Gi(0) = 1.1
            Me.KT_Gi(1) = 1.0
            Me.KT_Gi(2) = 1.0
            Me.KT_Gm = 1.3

            ' This second allocation replaces the KT_Umekomi_L array that was made with the
            ' per-row group further up, so the zeros written into it in that earlier loop are
            ' thrown away and the loop below writes the ones that remain.
            ReDim Me.KT_Umekomi_L(5)

            ReDim Me.KT_Osikomi_D(5)
            ReDim Me.KT_Hikinuki_D(5)
            ReDim Me.KT_HD_Um(5)
            ReDim Me.KT_HD_Rk(5)
            ReDim Me.KT_Osikomi_P(5)
            ReDim Me.KT_Hikinuki_P(5)
            ReDim Me.KT_P(5)
            ReDim Me.KT_TD(5)
            ReDim Me.KT_SendanTS(5)
            ReDim Me.KT_RibuN(5)
            ReDim Me.KT_Plate_L(5)
            ReDim Me.KT_Plate_B(5)
            ' KT_TeiDanSw starts at 0 while the two TeidanL arrays below are allocated and cleared
            ' anyway.
            Me.KT_TeiDanSw = 0
            ReDim Me.KT_Osikomi_TeidanL(5)
            ReDim Me.KT_Hikinuki_TeidanL(5)


            ' One loop clears all fifteen KT_ per-row arrays, so each needs six slots; KT_RibuN is
            ' the only Integer array among them.
            For i As Integer = 0 To 5
                Me.KT_Umekomi_L(i) = 0.0
                Me.KT_Osikomi_D(i) = 0.0
                Me.KT_Hikinuki_D(i) = 0.0
                Me.KT_HD_Um(i) = 0.0
                Me.KT_HD_Rk(i) = 0.0
                Me.KT_Osikomi_P(i) = 0.0
                Me.KT_Hikinuki_P(i) = 0.0
                Me.KT_P(i) = 0.0
                Me.KT_TD(i) = 0.0
                Me.KT_SendanTS(i) = 0.0
                Me.KT_RibuN(i) = 0
                Me.KT_Plate_L(i) = 0.0
                Me.KT_Plate_B(i) = 0.0
                Me.KT_Osikomi_TeidanL(i) = 0.0
                Me.KT_Hikinuki_TeidanL(i) = 0.0


            Next



            ' KuiLg is reset to 0.0 here, separately from the per-row arrays.
            Me.KuiLg = 0.0 '任意入力用の杭長さ

            'Excel戻し
            Me.KExportSw = 0


        End Sub
        ''' <summary>
        ''' Returns 1 when any of the first RetuN entries of PrnKui.TugiteUmu1 equals 1, else 0;
        ''' RetuN = 0 gives 0. It reads module-level PrnKui, not fields of this structure, so the
        ''' result depends on that state at call time.
        ''' </summary>
        Public Function ChkTugi() As Integer
            ' rVal starts at 0, so any outcome other than a hit returns 0.
            Dim rVal As Integer = 0

            ' With the default RetuN = 1, only TugiteUmu1(0) is examined. The loop keeps running
            ' after a hit, which does not change the result.
            For i As Integer = 0 To Me.RetuN - 1
                ' PrnKui.TugiteUmu1 must be allocated with at least RetuN entries. Values other
                ' than exactly 1, such as 2 or -1, leave rVal at 0.
                If (PrnKui.TugiteUmu1(i) = 1) Then
                    rVal = 1
                End If
            Next

            Return rVal
        End Function

    End Structure

    ''' <summary>
    ''' Wave and tsunami input; every field is a scalar, so plain assignment already gives an
    ''' independent copy.
    ''' </summary>
    Public Structure HaPara

        ''' <summary>
        ''' Siki is the only Integer besides the switches RmdSw, SSaihaSw and FrSw; every other
        ''' field is Double.
        ''' </summary>
        Public Siki As Integer

        Public H As Double
        Public SH As Double
        Public L As Double
        Public L_T As Double
        Public L_h As Double
        Public β1 As Double
        Public β2 As Double
        Public D As Double
        Public Hb As Double

        Public Rmd0 As Double
        Public RmdSw As Integer
        Public Rmd1 As Double
        Public Rmd2 As Double
        Public Rmd3 As Double

        Public H0D As Double
        Public Hmax As Double
        Public SSaihaSw As Integer
        Public BM As Double

        Public S_Sh As Double
        Public S_L As Double
        Public HDash As Double
        Public Ai As Double
        Public IitaB As Double

        ''' <summary>
        ''' Defaults set by ini: AlfaF 1.05, AlfaR 0.9, AlfaI 1.1, AlfaIB 0.9, Alfa波圧 2.2 and λ消波工
        ''' 1.0.
        ''' </summary>
        Public AlfaF As Double
        Public AlfaR As Double
        Public AlfaI As Double
        Public AlfaIB As Double
        Public Alfa波圧 As Double
        Public λ消波工 As Double

        '津波計算用　追加　H29年
        Public FrSw As Integer
        ''' <summary>
        ''' FrSw and the Fr values all start at zero. 津波式GAlFa defaults to 1.1, the same as AlfaI.
        ''' </summary>
        Public UUU As Double
        Public FrCal As Double
        Public FrInp As Double     'フルード数
        Public Fr地盤高 As Double
        Public 津波式GAlFa As Double
        Public 津波式G地盤高 As Double

        Public Sub ini()

            ' ini sets every field, so after it the value does not depend on what it held before.
            Me.Siki = 0
            Me.H = 0.0
            Me.SH = 0.0
            Me.L = 0.0
            Me.L_T = 0.0
            Me.L_h = 0.0
            Me.β1 = 0.0
            Me.β2 = 0.0
            Me.D = 0.0
            Me.Hb = 0.0

            Me.RmdSw = 0
            Me.Rmd0 = 0.0
            ' The three Rmd factors default to 1.0 while Rmd0 defaults to 0.0.
            Me.Rmd1 = 1.0
            Me.Rmd2 = 1.0
            Me.Rmd3 = 1.0

            Me.H0D = 0.0
            Me.Hmax = 0.0
            Me.SSaihaSw = 0
            Me.BM = 0.0

            Me.S_Sh = 0.0
            Me.S_L = 0.0
            Me.HDash = 0.0
            Me.Ai = 0.0
            Me.IitaB = 0.0

            Me.AlfaF = 1.05
            Me.AlfaR = 0.9
            Me.AlfaI = 1.1
            Me.AlfaIB = 0.9
            Me.Alfa波圧 = 2.2
            Me.λ消波工 = 1.0
            Me.FrSw = 0
            Me.UUU = 0.0
            Me.FrCal = 0.0
            Me.FrInp = 0.0     'フルード数
            Me.Fr地盤高 = 0.0
            Me.津波式GAlFa = 1.1
            Me.津波式G地盤高 = 0.0

        End Sub
        ''' <summary>
        ''' Field-by-field copy from c_jib; no arrays are involved, so nothing is shared afterwards.
        ''' </summary>
        Public Sub Copy(ByVal c_jib As HaPara)

            ' Because every field is a scalar, Copy has the same effect as assigning c_jib to this
            ' value. A field added to the structure must also be added here, otherwise Copy leaves
            ' it at its old value.
            Me.Siki = c_jib.Siki
            Me.H = c_jib.H
            Me.SH = c_jib.SH
            Me.L = c_jib.L
            Me.L_T = c_jib.L_T
            Me.L_h = c_jib.L_h
            Me.β1 = c_jib.β1
            Me.β2 = c_jib.β2
            Me.D = c_jib.D
            Me.Hb = c_jib.Hb
            Me.RmdSw = c_jib.RmdSw
            Me.Rmd0 = c_jib.Rmd0
            Me.Rmd1 = c_jib.Rmd1
            Me.Rmd2 = c_jib.Rmd2
            Me.Rmd3 = c_jib.Rmd3

            Me.H0D = c_jib.H0D
            Me.Hmax = c_jib.Hmax
            Me.SSaihaSw = c_jib.SSaihaSw
            Me.BM = c_jib.BM

            Me.S_Sh = c_jib.S_Sh
            Me.S_L = c_jib.S_L
            Me.HDash = c_jib.HDash
            Me.Ai = c_jib.Ai
            Me.IitaB = c_jib.IitaB

            Me.AlfaF = c_jib.AlfaF
            Me.AlfaR = c_jib.AlfaR
            Me.AlfaI = c_jib.AlfaI
            Me.AlfaIB = c_jib.AlfaIB
            Me.Alfa波圧 = c_jib.Alfa波圧
            Me.λ消波工 = c_jib.λ消波工
            Me.FrSw = c_jib.FrSw
            Me.UUU = c_jib.UUU
            Me.FrCal = c_jib.FrCal
            Me.FrInp = c_jib.FrInp     'フルード数
            Me.Fr地盤高 = c_jib.Fr地盤高
            Me.津波式GAlFa = c_jib.津波式GAlFa
            Me.津波式G地盤高 = c_jib.津波式G地盤高

        End Sub
    End Structure

    ''' <summary>
    ''' PZen and PKou are PointF values and copy fully on assignment; Siki, DPUmi and DPRiku are
    ''' arrays and are shared by plain assignment.
    ''' </summary>
    Public Structure YoPara

        Public Rendo As Integer
        Public PZen As PointF
        Public PKou As PointF
        Public TeigenSw As Integer
        Public TeigenN As Double
        Public Siki() As Integer
        Public DPUmi() As Double
        Public DPRiku() As Double

        Public Sub ini()
            Me.Rendo = 0
            Me.PZen.X = 0.0
            Me.PZen.Y = 0.0
            Me.PKou.X = 0.0
            Me.PKou.Y = 0.0
            Me.TeigenSw = 0
            ' TeigenN defaults to 1.0 while TeigenSw defaults to 0.
            Me.TeigenN = 1.0
            ' Ten entries each, 0 to 9.
            ReDim Me.Siki(9)
            ReDim Me.DPUmi(9)
            ReDim Me.DPRiku(9)
            For i As Integer = 0 To 9
                Me.Siki(i) = 0
                Me.DPUmi(i) = 0.0
                Me.DPRiku(i) = 0.0
            Next
        End Sub

    End Structure

    ''' <summary>
    ''' Holds scalars plus one- and two-dimensional arrays. Plain assignment shares every array, and
    ''' the structure has no Copy method, so an independent value needs ini followed by element-wise
    ''' copying.
    ''' </summary>
    Public Structure DoaPara

        Public DPitch As Double
        Public Siki As Integer
        Public MSindoSw As Integer
        Public TeigenSw As Integer
        Public TeigenSw1Siyou As Integer
        Public TeigenRitu As Double
        Public θ補正Sw As Integer
        Public FH() As Double
        Public β() As Double
        Public SouN() As Integer
        Public Φ() As Double
        Public Φ2() As Double
        Public DKyoukai() As Double
        Public δ() As Double
        Public δe() As Double
        Public δi() As Double
        Public δ_j() As Double
        Public δe_j() As Double
        Public δi_j() As Double
        Public α() As Double
        Public MSindo() As Double
        Public ωKnt(,) As Double
        Public DISw As Integer
        Public NP() As Integer
        Public P(,) As Double
        Public Y(,) As Double

        Public Sub ini()
            Me.DPitch = 0.0
            Me.Siki = 0
            Me.MSindoSw = 0
            Me.TeigenSw = 0
            Me.TeigenSw1Siyou = 0
            ' TeigenRitu defaults to 100.0 while both Teigen switches start at 0.
            Me.TeigenRitu = 100.0
            Me.θ補正Sw = 0

            ' Two entries per array, index 0 and 1.
            ReDim Me.FH(1)
            ReDim Me.β(1)
            ReDim Me.SouN(1)
            ReDim Me.Φ(1)
            ReDim Me.Φ2(1)
            ReDim Me.DKyoukai(1)
            ReDim Me.δ(1)
            ReDim Me.δe(1)
            ReDim Me.δi(1)
            ReDim Me.δ_j(1)
            ReDim Me.δe_j(1)
            ReDim Me.δi_j(1)
            ReDim Me.α(1)
            ReDim Me.MSindo(1)
            ' One loop writes all fourteen arrays at 0 and 1, so each needs two slots, which the
            ' ReDims just above give.
            For i As Integer = 0 To 1
                Me.FH(i) = 0.0
                Me.β(i) = 0.0
                Me.SouN(i) = 0
                Me.Φ(i) = 0.0
                Me.Φ2(i) = 0.0
                Me.DKyoukai(i) = 0.0
                ' The δ set starts at +15.0 and its _j counterpart at -15.0, the same magnitude
                ' with opposite sign.
                Me.δ(i) = 15.0
                Me.δe(i) = 15.0
                Me.δi(i) = 15.0
                Me.δ_j(i) = -15.0
                Me.δe_j(i) = -15.0
                Me.δi_j(i) = -15.0
                Me.α(i) = 0.0
                Me.MSindo(i) = 0.0
            Next

            ' 10 x 2. P and Y below are 10 x 10, and NP has one entry per first index of P and Y.
            ReDim Me.ωKnt(9, 1)
            For i As Integer = 0 To 9
                For j As Integer = 0 To 1
                    Me.ωKnt(i, j) = 0.0
                Next
            Next

            ' DISw starts at 0.
            Me.DISw = 0
            ReDim Me.NP(9)
            For i As Integer = 0 To 9
                Me.NP(i) = 0
            Next

            ' P and Y are 10 x 10, and the nested loop clears all 100 entries of each.
            ReDim Me.P(9, 9)
            ReDim Me.Y(9, 9)
            For i As Integer = 0 To 9
                For j As Integer = 0 To 9
                    Me.P(i, j) = 0.0
                    Me.Y(i, j) = 0.0
                Next
            Next
        End Sub

    End Structure

    ''' <summary>
    ''' A single Integer switch, so assignment already gives an independent copy; ini sets it to 1.
    ''' </summary>
    Public Structure SeiPara

        Public KeisuSw As Integer

        Public Sub ini()
            Me.KeisuSw = 1
        End Sub

    End Structure

    ''' <summary>
    ''' Name, P, X and Y are parallel two-slot arrays, one entry per index. JsiFlg is the only
    ''' scalar.
    ''' </summary>
    Public Structure PEtc集中Para

        Public Name() As String
        Public P() As Double
        Public X() As Double
        Public Y() As Double
        Public JsiFlg As Integer

        Public Sub ini()
            ReDim Me.Name(1)
            ReDim Me.P(1)
            ReDim Me.X(1)
            ReDim Me.Y(1)
            ' The loop bound comes from Name.Length, so P, X and Y must stay at least as long as
            ' Name.
            For i As Integer = 0 To Me.Name.Length - 1
                ' ini puts an empty string in each Name slot, so no slot is left as Nothing after
                ' ini.
                Me.Name(i) = ""
                Me.P(i) = 0.0
                Me.X(i) = 0.0
                Me.Y(i) = 0.0
            Next
            ' JsiFlg starts at 0.
            Me.JsiFlg = 0
        End Sub

    End Structure

    ''' <summary>
    ''' Name here is a single String, unlike PEtc集中Para where Name is an array; P and L are parallel
    ''' ten-slot arrays.
    ''' </summary>
    Public Structure PEtc分布Para

        Public Name As String
        Public NP As Integer
        Public P() As Double
        Public L() As Double
        Public H As Double
        Public JsiFlg As Integer

        Public Sub ini()
            ' Name becomes the empty string rather than staying Nothing.
            Me.Name = ""
            Me.NP = 0
            ReDim Me.P(9)
            ReDim Me.L(9)
            ' The loop bound comes from P.Length, so L must stay at least as long as P. Ten slots
            ' are allocated while NP starts at 0.
            For i As Integer = 0 To Me.P.Length - 1
                Me.P(i) = 0.0
                Me.L(i) = 0.0
            Next
            Me.H = 0.0
            Me.JsiFlg = 0
        End Sub

    End Structure

    ''' <summary>
    ''' Three scalars only, so assignment gives an independent copy. ini sets SayouMenSw to 1 and
    ''' the other two to 0.
    ''' </summary>
    Public Structure DosPara

        Public JibanHSw As Integer
        Public SayouMenSw As Integer
        Public JibanHValue As Double

        Public Sub ini()
            Me.JibanHSw = 0
            Me.SayouMenSw = 1
            Me.JibanHValue = 0.0
        End Sub

    End Structure

    ''' <summary>
    ''' Beta is the only array, so plain assignment shares just Beta while every other field copies.
    ''' </summary>
    Public Structure SijiPara

        Public Suna_NendoSw As Integer
        Public SijiDHSw As Integer
        Public D1Nai As Double
        Public D2Nai As Double
        Public D1Gai As Double
        Public D2Gai As Double
        Public LebelSw As Integer
        Public D1NGFlg As Integer
        Public Siki As Integer
        ''' <summary>
        ''' Φ, Nγ and Nq all start at 0.0 in ini.
        ''' </summary>
        Public Φ As Double
        Public KeisuuSw As Integer
        Public Nγ As Double
        Public Nq As Double
        Public Beta() As Double
        Public DirectG2DSw As Integer
        Public G2DNai As Double
        Public G2DGai As Double
        Public Nendok As Double
        Public Nendoc As Double
        Public nendoDL As Double

        ''' <summary>
        ''' ini sets every field, so the result does not depend on what the value held before.
        ''' </summary>
        Public Sub ini()
            Me.SijiDHSw = 0
            Me.Suna_NendoSw = 0
            Me.D1Nai = 0.0
            Me.D2Nai = 0.0
            Me.D1Gai = 0.0
            Me.D2Gai = 0.0
            Me.LebelSw = 0
            Me.D1NGFlg = 0
            Me.Siki = 0
            Me.Φ = 0.0
            Me.KeisuuSw = 0
            Me.Nγ = 0.0
            Me.Nq = 0.0
            ' Beta defaults to {0.5, 1.0, 1.0}.
            ReDim Me.Beta(2)
            Me.Beta(0) = 0.5
            Me.Beta(1) = 1.0
            Me.Beta(2) = 1.0
            Me.DirectG2DSw = 0
            Me.G2DNai = 0.0
            Me.G2DGai = 0.0
            Me.Nendok = 0.0
            Me.Nendoc = 0.0
            Me.nendoDL = 0.0
        End Sub

    End Structure

    ''' <summary>
    ''' Two switch and value pairs, all scalars, so assignment gives an independent copy; ini zeroes
    ''' all four fields.
    ''' </summary>
    Public Structure 範囲Para

        Public JogenSw As Integer
        Public JogenHM As Double
        Public KagenSw As Integer
        Public KagenHM As Double

        Public Sub ini()
            Me.JogenSw = 0
            Me.JogenHM = 0.0
            Me.KagenSw = 0
            Me.KagenHM = 0.0
        End Sub

    End Structure


#Region "その他部材"

    ''' <summary>
    ''' Per-layer arrays of 15 slots plus two calculation arrays that Keiini can resize. ns is a
    ''' separate scalar, and nothing in the structure ties it to the array lengths.
    ''' </summary>
    Public Structure DosituPara

        Public ns As Integer
        Public hh() As Double
        Public C0() As Double
        Public Ckoubai() As Double
        Public fsw() As Integer

        Public Ksw() As Integer
        Public nn() As Double
        Public Kh() As Double
        Public ee() As Double
        Public fsmsw() As Integer

        ''' <summary>
        ''' Co基準高 and KuiSyu are the only scalars besides ns.
        ''' </summary>
        Public Co基準高 As Double
        Public KuiSyu As Integer

        ''' <summary>
        ''' After Keiini, these two arrays can have a length different from the 15 of the other
        ''' layer arrays, so loops over them should use their own Length.
        ''' </summary>
        Public Cal層厚鉛直() As Double
        Public Cal層厚傾斜() As Double

        Public Sub ini()
            '地質モデル
            Me.ns = 0

            ' m = 15, so each layer array gets slots 0 to 14; ns starts at 0 independently of
            ' that.
            Dim m As Integer = 14 + 1

            ReDim Me.hh(m - 1)
            ReDim Me.C0(m - 1)
            ReDim Me.Ckoubai(m - 1)
            ReDim Me.fsw(m - 1)
            ReDim Me.Ksw(m - 1)
            ReDim Me.nn(m - 1)
            ReDim Me.Kh(m - 1)
            ReDim Me.ee(m - 1)
            ReDim Me.fsmsw(m - 1)
            For n As Integer = 0 To m - 1
                Me.hh(n) = 0.0
                Me.C0(n) = 0.0
                Me.Ckoubai(n) = 0.0
                ' fsw and Ksw default to 1; every other layer value starts at 0.
                Me.fsw(n) = 1
                Me.Ksw(n) = 1
                Me.nn(n) = 0.0
                Me.Kh(n) = 0.0
                Me.ee(n) = 0.0
                Me.fsmsw(n) = 0

            Next

            Me.Co基準高 = 0.0
            Me.KuiSyu = 0

            ReDim Me.Cal層厚鉛直(m - 1)
            ReDim Me.Cal層厚傾斜(m - 1)

            ' With m = 15 this clears indices 0 to 14 of both calculation arrays.
            For n As Integer = 0 To m - 1
                Me.Cal層厚鉛直(n) = 0.0
                Me.Cal層厚傾斜(n) = 0.0
            Next
        End Sub

        ''' <summary>
        ''' Clone gives this value its own arrays, so later edits to c_jib do not leak in. c_jib
        ''' must have been through ini; cloning a Nothing array throws NullReferenceException.
        ''' </summary>
        Public Sub Copy(ByVal c_jib As DosituPara)
            ' ns is copied as a plain number; the arrays below are cloned at the source's length,
            ' whatever ns holds.
            Me.ns = c_jib.ns

            Me.hh = CType(c_jib.hh.Clone, Double())
            Me.C0 = CType(c_jib.C0.Clone, Double())
            Me.Ckoubai = CType(c_jib.Ckoubai.Clone, Double())
            Me.fsw = CType(c_jib.fsw.Clone, Integer())

            Me.Ksw = CType(c_jib.Ksw.Clone, Integer())
            Me.nn = CType(c_jib.nn.Clone, Double())
            Me.Kh = CType(c_jib.Kh.Clone, Double())
            Me.ee = CType(c_jib.ee.Clone, Double())
            Me.fsmsw = CType(c_jib.fsmsw.Clone, Integer())


            Me.Co基準高 = c_jib.Co基準高
            Me.KuiSyu = c_jib.KuiSyu

            Me.Cal層厚鉛直 = CType(c_jib.Cal層厚鉛直.Clone, Double())
            Me.Cal層厚傾斜 = CType(c_jib.Cal層厚傾斜.Clone, Double())

        End Sub
        ''' <summary>
        ''' Resizes only the two Cal層厚 arrays to wN slots and clears them; the other layer arrays
        ''' keep 15. wN = 0 gives empty arrays, and a negative wN throws.
        ''' </summary>
        Public Sub Keiini(ByVal wN As Integer)

            ReDim Me.Cal層厚鉛直(wN - 1)
            ReDim Me.Cal層厚傾斜(wN - 1)

            ' With wN = 0 the ReDims above give empty arrays and this loop does not run.
            For n As Integer = 0 To wN - 1
                Me.Cal層厚鉛直(n) = 0.0
                Me.Cal層厚傾斜(n) = 0.0
            Next


        End Sub
    End Structure

    ''' <summary>
    ''' np and four parallel eight-slot arrays. Plain assignment shares the arrays; Copy clones
    ''' them.
    ''' </summary>
    Public Structure FusyokuPara

        Public np As Integer
        Public StLv() As Double       '標高
        Public Dval() As Double
        Public Bsyk() As Integer
        Public Tgr() As Double

        Public Sub ini()
            Me.np = 0
            ' Eight slots; np starts at 0. Tgr defaults to 100.0 and everything else to 0.
            Dim n As Integer = 8

            ReDim Me.StLv(n - 1)
            ReDim Me.Dval(n - 1)
            ReDim Me.Bsyk(n - 1)
            ReDim Me.Tgr(n - 1)

            For i As Integer = 0 To n - 1
                Me.StLv(i) = 0.0
                Me.Dval(i) = 0.0
                Me.Bsyk(i) = 0
                Me.Tgr(i) = 100.0
            Next

        End Sub
        ''' <summary>
        ''' Independent copy through Clone; c_Fsk must have been through ini.
        ''' </summary>
        Public Sub Copy(ByVal c_Fsk As FusyokuPara)
            ' np is copied as-is; the four arrays below are cloned at the source's length.
            Me.np = c_Fsk.np

            Me.StLv = CType(c_Fsk.StLv.Clone, Double())
            Me.Dval = CType(c_Fsk.Dval.Clone, Double())
            Me.Bsyk = CType(c_Fsk.Bsyk.Clone, Integer())
            Me.Tgr = CType(c_Fsk.Tgr.Clone, Double())


        End Sub
    End Structure

#End Region

#Region "杭断面Para"

    ''' <summary>
    ''' Per-layer section data plus nested result records. Plain assignment shares every array,
    ''' including those inside CS, Henni, Beta and the 応力Para and MoSn_1mPara members; use Copy for
    ''' an independent value.
    ''' </summary>
    Public Structure KuiDanmenPara

        ''' <summary>
        ''' SouN is the count passed to ini and the size of every per-layer array.
        ''' </summary>
        Public SouN As Integer      '計算層数+1
        Public Jou As Integer
        Public sntn_sw As Integer
        Public skp_cnt As Integer

        Public sh As Double
        Public ap As Double
        Public minD As Double

        Public 地表面DL As Double
        Public 杭先端DL As Double '仮想固定点法用
        Public 継手位置DL As Double


        ''' <summary>
        ''' CS, Henni and Beta get two elements each in ini, and each element runs its own ini, so
        ''' their inner arrays are allocated as well.
        ''' </summary>
        Public CS() As CSPara

        Public Henni() As HenniPara

        Public Beta() As BetaPara

        Public ORyokuAll As 応力Para

        ''' <summary>
        ''' ini gives ORyoku1 seven elements while setting ORyoku1Num to 0; no code in this
        ''' structure keeps the count and the length in step.
        ''' </summary>
        Public ORyoku1Num As Integer
        Public ORyoku1() As 応力Para
        Public OryokuTugi As 応力Para
        ''' <summary>
        ''' MoSn_1m gets three elements in ini; Copy and CopyMoSn_1m both rely on indices 0 to 2
        ''' existing.
        ''' </summary>
        Public MoSn_1m() As MoSn_1mPara



        ''' <summary>
        ''' The Neire arrays and Xbetak are fixed at two slots, independent of SouN.
        ''' </summary>
        Public NeireL() As Double
        Public NeireBeta() As Double
        Public NeireZBetaT() As Double
        Public Xbetak() As Double
        Public NeireHnt() As Integer

        ''' <summary>
        ''' From FSiro onward, the per-layer arrays are sized by SouN in ini.
        ''' </summary>
        Public FSiro() As Double
        Public DosouFlg() As Integer
        Public TugiTeFlg() As Integer

        Public SouUe() As Double
        Public c0() As Double
        Public Ckoubai() As Double

        Public fsw() As Integer
        Public KhSw() As Integer
        Public nn() As Double
        Public nnS() As Double
        Public cAve() As Double
        Public ee() As Double
        Public fsmsw() As Integer

        Public d() As Double
        Public t() As Double
        Public a() As Double
        Public I_() As Double
        Public Zz() As Double
        Public ii() As Double
        Public CC() As Double
        Public l() As Double
        Public lz() As Double
        Public Kk() As Double
        Public K() As Double
        Public Kh() As Double
        Public bet() As Double
        Public cl() As Double
        Public N() As Double
        Public C() As Double
        Public E() As Double
        Public h() As Double
        Public b() As Double
        Public t1() As Double
        Public t2() As Double
        Public EI() As Double
        Public Zd() As Double
        Public Tgn() As Double
        Public Alp() As Double
        Public Mzz() As Double
        Public Bd() As Double

        ''' <summary>
        ''' K_sw is a Double array even though its name ends in sw; ini sets every slot to 0.0.
        ''' </summary>
        Public K_sw() As Double
        Public kkn_sw As Integer
        Public Lv上限() As Double
        Public Lv下限() As Double
        Public Khk() As Double
        Public Khd() As Double
        Public bek() As Double
        Public bed() As Double

        ''' <summary>
        ''' K1 to K4, Kvfor変位 and the para values are scalars reset to 0.0 by ini.
        ''' </summary>
        Public K1 As Double
        Public K2 As Double
        Public K3 As Double
        Public K4 As Double
        Public Kvfor変位 As Double
        Public paraLD As Double
        Public paraLL As Double
        Public paraDD As Double
        Public paraAA As Double

        Public GDeltaXk As Double    '地盤反力係数
        Public GDeltaYk As Double
        Public GAlfak As Double
        Public GDeltaXd As Double    '地盤反力係数
        Public GDeltaYd As Double
        Public GAlfad As Double

        '書き込み項目
        Public KHeadItem() As Object

        '仮想固定点
        Public 仮想固定点Hi As Double
        Public 仮想固定点Beta As Double
        Public 仮想固定点Beta1 As Double

        Public 仮想固定点L As Double
        Public 仮想固定点DL As Double


        '基礎工指針算定用
        Public Alfa29 As Double
        Public N29 As Double
        Public E029 As Double
        Public B29 As Double
        Public skv29 As Double
        Public a029 As Double
        Public a129 As Double
        Public Ap29 As Double

        Public Kvforフレーム As Double
        Public Kv0 As Double        'すべて杭の沖側の剛性とする。ばね定数
        Public Kv1 As Double
        Public Kv2 As Double


        ''' <summary>
        ''' Hn &lt;= 0 returns at once and leaves every field as it was, including Nothing arrays,
        ''' so a positive layer count is required.
        ''' </summary>
        Public Sub ini(ByVal Hn As Integer)        '断面力パラメータ初期化
            If Hn <= 0 Then Exit Sub

            ' SouN sizes every per-layer array below to SouN slots, 0 to SouN - 1.
            Me.SouN = Hn
            ' Jou, sntn_sw and skp_cnt all start at 0.
            Me.Jou = 0

            Me.sntn_sw = 0
            Me.skp_cnt = 0

            Me.sh = 0.0
            Me.ap = 0.0
            Me.minD = 0.0

            Me.地表面DL = 0.0
            Me.杭先端DL = 0.0 '仮想固定点法用
            ' 999.99 marks no joint level: FNoCnt only merges the joint when 継手位置DL < 999.
            Me.継手位置DL = 999.99

            ' Two CSPara elements; the loop below runs ini on each, which allocates their five
            ' inner arrays.
            ReDim Me.CS(1)

            ' Calling ini on an array element changes that element in place, because elements of a
            ' structure array are variables, not copies.
            For n As Integer = 0 To 1
                Me.CS(n).ini()
            Next

            ReDim Me.Henni(1)
            For n As Integer = 0 To 1
                Me.Henni(n).ini()
            Next

            ReDim Me.Beta(1)
            For n As Integer = 0 To 1
                Me.Beta(n).ini()

            Next

            ' Calling ini on a structure field through Me updates this value's own field in place.
            Me.ORyokuAll.ini()

            Me.ORyoku1Num = 0
            ' Seven 応力Para slots, 0 to 6, while ORyoku1Num starts at 0.
            ReDim Me.ORyoku1(6)
            For n As Integer = 0 To 6
                Me.ORyoku1(n).ini()
            Next
            Me.OryokuTugi.ini()

            ' Three slots; CopyMoSn_1m writes into index 2.
            ReDim Me.MoSn_1m(2)

            For n As Integer = 0 To 2
                Me.MoSn_1m(n).ini()

            Next

            ' These five arrays keep two slots whatever Hn is.
            ReDim Me.NeireL(1)
            ReDim Me.NeireBeta(1)
            ReDim Me.NeireZBetaT(1)
            ReDim Me.Xbetak(1)
            ReDim Me.NeireHnt(1)
            For n As Integer = 0 To 1
                Me.NeireL(n) = 0.0
                Me.NeireBeta(n) = 0.0
                Me.NeireZBetaT(n) = 0.0

                Me.Xbetak(n) = 0.0
                Me.NeireHnt(n) = 0
            Next

            ' For example, Hn = 5 gives FSiro, DosouFlg and every other array from here on indices
            ' 0 to 4.
            ReDim Me.FSiro(Me.SouN - 1)
            ReDim Me.DosouFlg(Me.SouN - 1)
            ReDim Me.TugiTeFlg(Me.SouN - 1)
            ReDim Me.SouUe(Me.SouN - 1)

            ReDim Me.c0(Me.SouN - 1)
            ReDim Me.Ckoubai(Me.SouN - 1)

            ReDim Me.fsw(Me.SouN - 1)
            ReDim Me.KhSw(Me.SouN - 1)
            ReDim Me.nn(Me.SouN - 1)
            ReDim Me.nnS(Me.SouN - 1)
            ReDim Me.cAve(Me.SouN - 1)
            ReDim Me.ee(Me.SouN - 1)

            ReDim Me.fsmsw(Me.SouN - 1)


            ReDim Me.d(Me.SouN - 1)
            ReDim Me.t(Me.SouN - 1)
            ReDim Me.a(Me.SouN - 1)
            ReDim Me.I_(Me.SouN - 1)
            ReDim Me.Zz(Me.SouN - 1)
            ReDim Me.ii(Me.SouN - 1)
            ReDim Me.CC(Me.SouN - 1)
            ReDim Me.l(Me.SouN - 1)
            ReDim Me.lz(Me.SouN - 1)
            ReDim Me.Kk(Me.SouN - 1)
            ReDim Me.K(Me.SouN - 1)
            ReDim Me.Kh(Me.SouN - 1)
            ReDim Me.bet(Me.SouN - 1)
            ReDim Me.cl(Me.SouN - 1)
            ReDim Me.N(Me.SouN - 1)
            ReDim Me.C(Me.SouN - 1)
            ReDim Me.E(Me.SouN - 1)
            ReDim Me.h(Me.SouN - 1)
            ReDim Me.b(Me.SouN - 1)
            ReDim Me.t1(Me.SouN - 1)
            ReDim Me.t2(Me.SouN - 1)
            ReDim Me.EI(Me.SouN - 1)
            ReDim Me.Zd(Me.SouN - 1)
            ReDim Me.Tgn(Me.SouN - 1)
            ReDim Me.Alp(Me.SouN - 1)
            ReDim Me.Mzz(Me.SouN - 1)
            ReDim Me.Bd(Me.SouN - 1)

            ReDim Me.K_sw(Me.SouN - 1)
            Me.kkn_sw = 0
            ReDim Me.Lv上限(Me.SouN - 1)
            ReDim Me.Lv下限(Me.SouN - 1)

            ReDim Me.Khk(Me.SouN - 1)
            ReDim Me.Khd(Me.SouN - 1)
            ReDim Me.bek(Me.SouN - 1)
            ReDim Me.bed(Me.SouN - 1)


            ' FSiro, EI, Zd, Tgn, Alp, Mzz and Bd are not assigned in this loop; they hold the 0.0
            ' that ReDim stores. Kh is written twice in the loop, both times with 0.0.
            For n As Integer = 0 To Me.SouN - 1
                Me.DosouFlg(n) = 0
                Me.TugiTeFlg(n) = 0
                Me.SouUe(n) = 0.0
                Me.c0(n) = 0.0
                Me.Ckoubai(n) = 0.0

                Me.fsw(n) = 0
                ' KhSw defaults to 1; every other per-layer value starts at zero.
                Me.KhSw(n) = 1
                Me.nn(n) = 0.0
                Me.nnS(n) = 0.0
                Me.cAve(n) = 0.0
                Me.Kh(n) = 0.0
                Me.ee(n) = 0.0
                Me.fsmsw(n) = 0

                Me.d(n) = 0.0
                Me.t(n) = 0.0
                Me.a(n) = 0.0
                Me.I_(n) = 0.0
                Me.Zz(n) = 0.0
                Me.ii(n) = 0.0
                Me.CC(n) = 0.0
                Me.l(n) = 0.0
                Me.lz(n) = 0.0
                Me.Kk(n) = 0.0
                Me.K(n) = 0.0
                Me.Kh(n) = 0.0
                Me.bet(n) = 0.0
                Me.cl(n) = 0.0
                Me.N(n) = 0.0
                Me.C(n) = 0.0
                Me.E(n) = 0.0
                Me.h(n) = 0.0
                Me.b(n) = 0.0
                Me.t1(n) = 0.0
                Me.t2(n) = 0.0
                Me.K_sw(n) = 0.0


                Me.Lv上限(n) = 0.0
                Me.Lv下限(n) = 0.0
                Me.Khk(n) = 0.0
                Me.Khd(n) = 0.0
                Me.bek(n) = 0.0
                Me.bed(n) = 0.0

            Next

            ' Every scalar from here down to Kv2 starts at 0.0.
            Me.K1 = 0.0
            Me.K2 = 0.0
            Me.K3 = 0.0
            Me.K4 = 0.0
            Me.Kvfor変位 = 0.0

            Me.paraLD = 0.0
            Me.paraLL = 0.0
            Me.paraDD = 0.0
            Me.paraAA = 0.0

            Me.GDeltaXk = 0.0   '地盤反力係数
            Me.GDeltaYk = 0.0
            Me.GAlfak = 0.0
            Me.GDeltaXd = 0.0    '地盤反力係数
            Me.GDeltaYd = 0.0
            Me.GAlfad = 0.0

            ' Eight boxed zeros; the elements are Object, so any type can be stored later.
            ReDim Me.KHeadItem(7)
            For n As Integer = 0 To Me.KHeadItem.Length - 1
                Me.KHeadItem(n) = 0
            Next

            '仮想固定点
            Me.仮想固定点Hi = 0.0
            Me.仮想固定点Beta = 0.0
            Me.仮想固定点Beta1 = 0.0
            Me.仮想固定点L = 0.0
            Me.仮想固定点DL = 0.0

            '基礎工指針算定用
            Me.Alfa29 = 0.0
            Me.N29 = 0.0
            Me.E029 = 0.0
            Me.B29 = 0.0
            Me.skv29 = 0.0
            Me.a029 = 0.0
            Me.a129 = 0.0
            Me.Ap29 = 0.0

            Me.Kvforフレーム = 0.0
            Me.Kv0 = 0.0        'すべて杭の沖側の剛性とする。ばね定数
            Me.Kv1 = 0.0
            Me.Kv2 = 0.0

        End Sub
        ''' <summary>
        ''' The target must already be initialized: the loops over CS, Henni, Beta and ORyoku1 run
        ''' to this value's own lengths, so a longer source is cut short and a shorter one throws
        ''' IndexOutOfRangeException. MoSn_1m is always copied at indices 0 to 2.
        ''' </summary>
        Public Sub Copy(ByVal c_jib As KuiDanmenPara)
            ' SouN is copied, and the per-layer arrays below are cloned at the source's length, so
            ' after Copy the array lengths match SouN only if they did in c_jib.
            Me.SouN = c_jib.SouN
            Me.Jou = c_jib.Jou


            Me.sntn_sw = c_jib.sntn_sw
            Me.skp_cnt = c_jib.skp_cnt

            Me.sh = c_jib.sh
            Me.ap = c_jib.ap
            Me.minD = c_jib.minD

            Me.地表面DL = c_jib.地表面DL
            Me.杭先端DL = c_jib.杭先端DL '仮想固定点法用
            Me.継手位置DL = c_jib.継手位置DL

            ' Nested Copy calls clone the arrays inside each element; a plain element assignment
            ' would share them.
            For n As Integer = 0 To Me.CS.Length - 1
                ' Copy on each CS element clones its five inner arrays, so the two values share
                ' nothing through CS.
                Me.CS(n).Copy(c_jib.CS(n))
            Next

            For n As Integer = 0 To Me.Henni.Length - 1
                Me.Henni(n).Copy(c_jib.Henni(n))
            Next

            For n As Integer = 0 To Me.Beta.Length - 1
                Me.Beta(n).Copy(c_jib.Beta(n))
            Next


            Me.ORyokuAll.Copy(c_jib.ORyokuAll)

            Me.ORyoku1Num = c_jib.ORyoku1Num
            ' ORyoku1Num is copied as a number, while the loop copies all of this value's ORyoku1
            ' slots regardless of that count.
            For n As Integer = 0 To Me.ORyoku1.Length - 1
                Me.ORyoku1(n).Copy(c_jib.ORyoku1(n))
            Next
            Me.OryokuTugi.Copy(c_jib.OryokuTugi)


            ' Both this value and c_jib need at least three MoSn_1m elements, which ini provides.
            For n As Integer = 0 To 2
                Me.MoSn_1m(n).Copy(c_jib.MoSn_1m(n))
            Next

            ' Clone replaces ini's SouN-sized arrays with fresh ones sized like the source's.
            Me.NeireL = CType(c_jib.NeireL.Clone, Double())
            Me.NeireBeta = CType(c_jib.NeireBeta.Clone, Double())
            Me.NeireZBetaT = CType(c_jib.NeireZBetaT.Clone, Double())
            Me.Xbetak = CType(c_jib.Xbetak.Clone, Double())
            Me.NeireHnt = CType(c_jib.NeireHnt.Clone, Integer())

            Me.FSiro = CType(c_jib.FSiro.Clone, Double())
            Me.DosouFlg = CType(c_jib.DosouFlg.Clone, Integer())
            Me.TugiTeFlg = CType(c_jib.TugiTeFlg.Clone, Integer())
            Me.SouUe = CType(c_jib.SouUe.Clone, Double())

            Me.c0 = CType(c_jib.c0.Clone, Double())
            Me.Ckoubai = CType(c_jib.Ckoubai.Clone, Double())

            Me.fsw = CType(c_jib.fsw.Clone, Integer())
            Me.KhSw = CType(c_jib.KhSw.Clone, Integer())

            Me.nn = CType(c_jib.nn.Clone, Double())
            Me.nnS = CType(c_jib.nnS.Clone, Double())
            Me.cAve = CType(c_jib.cAve.Clone, Double())
            Me.ee = CType(c_jib.ee.Clone, Double())

            Me.fsmsw = CType(c_jib.fsmsw.Clone, Integer())

            Me.d = CType(c_jib.d.Clone, Double())
            Me.t = CType(c_jib.t.Clone, Double())
            Me.a = CType(c_jib.a.Clone, Double())
            Me.I_ = CType(c_jib.I_.Clone, Double())
            Me.Zz = CType(c_jib.Zz.Clone, Double())
            Me.ii = CType(c_jib.ii.Clone, Double())
            Me.CC = CType(c_jib.CC.Clone, Double())
            Me.l = CType(c_jib.l.Clone, Double())
            Me.lz = CType(c_jib.lz.Clone, Double())
            Me.Kk = CType(c_jib.Kk.Clone, Double())
            Me.K = CType(c_jib.K.Clone, Double())
            Me.Kh = CType(c_jib.Kh.Clone, Double())
            Me.bet = CType(c_jib.bet.Clone, Double())
            Me.cl = CType(c_jib.cl.Clone, Double())
            Me.N = CType(c_jib.N.Clone, Double())
            Me.C = CType(c_jib.C.Clone, Double())
            Me.E = CType(c_jib.E.Clone, Double())
            Me.h = CType(c_jib.h.Clone, Double())
            Me.b = CType(c_jib.b.Clone, Double())

            Me.t1 = CType(c_jib.t1.Clone, Double())
            Me.t2 = CType(c_jib.t2.Clone, Double())
            Me.EI = CType(c_jib.EI.Clone, Double())
            Me.Zd = CType(c_jib.Zd.Clone, Double())
            Me.Tgn = CType(c_jib.Tgn.Clone, Double())
            Me.Alp = CType(c_jib.Alp.Clone, Double())
            Me.Mzz = CType(c_jib.Mzz.Clone, Double())
            Me.Bd = CType(c_jib.Bd.Clone, Double())

            Me.K_sw = CType(c_jib.K_sw.Clone, Double())
            Me.kkn_sw = c_jib.kkn_sw

            Me.Lv上限 = CType(c_jib.Lv上限.Clone, Double())
            Me.Lv下限 = CType(c_jib.Lv下限.Clone, Double())

            Me.Khk = CType(c_jib.Khk.Clone, Double())
            Me.Khd = CType(c_jib.Khd.Clone, Double())
            Me.bek = CType(c_jib.bek.Clone, Double())
            Me.bed = CType(c_jib.bed.Clone, Double())

            ' From here on the fields are scalars and copy directly.
            Me.K1 = c_jib.K1
            Me.K2 = c_jib.K2
            Me.K3 = c_jib.K3
            Me.K4 = c_jib.K4
            Me.Kvfor変位 = c_jib.Kvfor変位

            Me.paraLD = c_jib.paraLD
            Me.paraLL = c_jib.paraLL
            Me.paraDD = c_jib.paraDD
            Me.paraAA = c_jib.paraAA

            Me.GDeltaXk = c_jib.GDeltaXk   '地盤反力係数
            Me.GDeltaYk = c_jib.GDeltaYk
            Me.GAlfak = c_jib.GAlfak
            Me.GDeltaXd = c_jib.GDeltaXd    '地盤反力係数
            Me.GDeltaYd = c_jib.GDeltaYd
            Me.GAlfad = c_jib.GAlfad

            ' An Object() clone is shallow: boxed values are fine, but any reference-type element
            ' stays shared with c_jib.
            Me.KHeadItem = CType(c_jib.KHeadItem.Clone, Object())


            '仮想固定点
            Me.仮想固定点Hi = c_jib.仮想固定点Hi
            Me.仮想固定点Beta = c_jib.仮想固定点Beta
            Me.仮想固定点Beta1 = c_jib.仮想固定点Beta1
            Me.仮想固定点L = c_jib.仮想固定点L
            Me.仮想固定点DL = c_jib.仮想固定点DL

            '基礎工指針算定用
            Me.Alfa29 = c_jib.Alfa29
            Me.N29 = c_jib.N29
            Me.E029 = c_jib.E029
            Me.B29 = c_jib.B29
            Me.skv29 = c_jib.skv29
            Me.a029 = c_jib.a029
            Me.a129 = c_jib.a129
            Me.Ap29 = c_jib.Ap29

            Me.Kvforフレーム = c_jib.Kvforフレーム
            Me.Kv0 = c_jib.Kv0        'すべて杭の沖側の剛性とする。ばね定数
            Me.Kv1 = c_jib.Kv1
            Me.Kv2 = c_jib.Kv2

        End Sub

        ''' <summary>
        ''' Returns Lv上限 of the first layer whose DosouFlg is 1. If no layer is flagged the function
        ''' falls through and returns 0.0, the default of Double.
        ''' </summary>
        Public Function Search地表面() As Double

            ' DosouFlg and Lv上限 are read up to SouN - 1, so both need SouN slots, which ini gives
            ' them. SouN = 0 skips the loop and returns 0.0.
            For n As Integer = 0 To Me.SouN - 1
                If DosouFlg(n) = 1 Then
                    Return Me.Lv上限(n)
                End If
            Next
        End Function


        ''' <summary>
        ''' Fills F上限Lv with the upper levels where FSiro changes, top first, and sets FCnt to the
        ''' number written; the return value is always 0. F上限Lv needs room for every change plus one
        ''' joint level. Example: Lv上限 = {-1.0, -4.0, -8.0}, FSiro = {1.0, 1.0, 2.0}, SDL = -1.0
        ''' gives {-1.0, -8.0}, FCnt = 2. With Jo.KisoPtn = 1 and a joint at -5.0 it becomes {-1.0,
        ''' -5.0, -8.0}, FCnt = 3.
        ''' </summary>
        Public Function FNoCnt(ByVal SDL As Double, ByRef FCnt As Integer, ByRef F上限Lv() As Double) As Integer

            ' The whole output array is cleared first, so slots past FCnt read 0.0.
            FCnt = 0
            For n As Integer = 0 To F上限Lv.Length - 1
                F上限Lv(n) = 0.0
            Next n

            ' sFSi holds the FSiro value last recorded; the second loop compares each layer
            ' against it.
            Dim sFSi As Double = 0.0
            '地表面
            For n As Integer = 0 To Me.SouN - 1
                ' The 1e-6 margin makes an SDL equal to Lv上限(0) count as not above it. Example:
                ' SDL = 0.0 with Lv上限(0) = -1.0 records 0.0 and sets sFSi to 0; with FSiro(0) =
                ' 1.0 the second loop then adds -1.0, giving FCnt = 2.
                If SDL > Me.Lv上限(n) + 0.000001 Then
                    sFSi = 0.0
                    F上限Lv(FCnt) = SDL
                Else
                    sFSi = Me.FSiro(n)
                    F上限Lv(FCnt) = Me.Lv上限(n)
                End If
                FCnt += 1
                ' Exit For stops the loop after its first pass, so only layer 0 is ever examined
                ' here. SouN = 0 skips the loop and leaves FCnt at 0.
                Exit For

            Next n

            ' A level is added each time FSiro differs from the last recorded value by more than
            ' 1e-6; consecutive layers with equal FSiro merge into one range.
            For n As Integer = 0 To Me.SouN - 1

                ' This loop starts again at layer 0. Layer 0 is recorded a second time only when
                ' its FSiro differs from sFSi, which happens in the SDL-above case (sFSi = 0)
                ' unless FSiro(0) is also 0.
                If Math.Abs(sFSi - Me.FSiro(n)) > 0.000001 Then
                    sFSi = Me.FSiro(n)
                    F上限Lv(FCnt) = Me.Lv上限(n)
                    FCnt += 1
                End If

            Next n


            '継手位置が指定されている場合
            If (Jo.KisoPtn = 1 And Me.継手位置DL < 999) Then
                ' Reached only when Jo.KisoPtn is 1 and a joint level below the 999.99 marker is
                ' set. Levels run from high to low, so a joint below the last recorded level is
                ' appended at the end.
                If 継手位置DL + 0.00001 < F上限Lv(FCnt - 1) Then
                    '一番下位置
                    FCnt += 1
                    ' FCnt is raised before the write, so the new level lands at the old FCnt.
                    ' F上限Lv must have a free slot there, or IndexOutOfRangeException is thrown.
                    F上限Lv(FCnt - 1) = 継手位置DL
                Else
                    '中間
                    For n As Integer = 0 To FCnt - 1
                        ' Otherwise the joint goes in before the first recorded level lying below
                        ' it, and the rest shift down one slot.
                        If Not Math.Abs(継手位置DL - F上限Lv(n)) < 0.00001 Then
                            ' Because recorded levels run from high to low, the first n whose
                            ' level lies below the joint is where the joint belongs.
                            If 継手位置DL > F上限Lv(n) Then
                                FCnt = FCnt + 1
                                ' Walks from the new end back to n so that no entry is overwritten
                                ' before it has been moved.
                                For n2 As Integer = FCnt - 1 To n Step -1
                                    ' At n2 = n the joint is written into the slot just freed by
                                    ' the shift.
                                    If n2 = n Then
                                        F上限Lv(n2) = 継手位置DL
                                    Else
                                        F上限Lv(n2) = F上限Lv(n2 - 1)
                                    End If
                                Next
                                Exit For
                            End If
                        End If
                    Next
                End If
            End If


            ' The return value carries no information; callers read FCnt and F上限Lv instead.
            Return 0
        End Function

        ''' <summary>
        ''' Overwrites only MoSn_1m(2), through Copy so that its arrays are cloned.
        ''' </summary>
        Public Sub CopyMoSn_1m(ByVal c_jib As MoSn_1mPara)
            ' MoSn_1m must have at least three elements, as ini gives it.
            Me.MoSn_1m(2).Copy(c_jib)
        End Sub




    End Structure

    ''' <summary>
    ''' Two counted arrays of value-only structures. Plain assignment shares FSetten and FBuzai;
    ''' Copy clones both.
    ''' </summary>
    Public Structure FlamePara

        Public FSettenN As Integer
        Public FSetten() As FSettenPara

        Public FBuzaiN As Integer
        Public FBuzai() As FBuzaiPara

        Public Sub ini()
            ' Count and capacity are both set to 999, so after ini each count equals its array
            ' length until a caller lowers it.
            Me.FSettenN = 999
            ' ReDim(998) gives 999 slots, 0 to 998, matching FSettenN.
            ReDim FSetten(Me.FSettenN - 1)
            For n As Integer = 0 To Me.FSettenN - 1
                ' Each element's ini writes only zeros, the same values ReDim already stored.
                Me.FSetten(n).ini()
            Next

            Me.FBuzaiN = 999
            ReDim FBuzai(Me.FBuzaiN - 1)
            For n As Integer = 0 To Me.FBuzaiN - 1
                Me.FBuzai(n).ini()
            Next

        End Sub
        ''' <summary>
        ''' FSettenPara and FBuzaiPara hold only value fields, so cloning their arrays yields a
        ''' fully independent copy.
        ''' </summary>
        Public Sub Copy(ByVal c_jib As FlamePara)
            ' The counts and arrays are copied together, so each count matches its array only if
            ' it did in c_jib.
            Me.FSettenN = c_jib.FSettenN
            Me.FSetten = CType(c_jib.FSetten.Clone, FSettenPara())

            Me.FBuzaiN = c_jib.FBuzaiN
            Me.FBuzai = CType(c_jib.FBuzai.Clone, FBuzaiPara())
        End Sub

    End Structure

    ''' <summary>
    ''' NN and four parallel 11-slot arrays. Plain assignment shares the arrays; Copy clones them.
    ''' </summary>
    Public Structure KuiSyogenPara

        Public NN As Integer
        Public DL() As Double
        Public AA() As Double
        Public II() As Double
        Public ZZ() As Double

        Public Sub ini()
            Me.NN = 0

            ' ReDim(10) gives 11 slots per array, while NN starts at 0.
            ReDim Me.DL(10)
            ReDim Me.AA(10)
            ReDim Me.II(10)
            ReDim Me.ZZ(10)

            ' For a one-dimensional array GetLength(0) equals Length. AA, II and ZZ are cleared
            ' over the same range, so they must be at least as long as DL.
            For n As Integer = 0 To Me.DL.GetLength(0) - 1
                Me.DL(n) = 0.0
                Me.AA(n) = 0.0
                Me.II(n) = 0.0
                Me.ZZ(n) = 0.0
            Next

        End Sub

        ''' <summary>
        ''' Independent copy through Clone; c_jib must have been through ini.
        ''' </summary>
        Public Sub Copy(ByVal c_jib As KuiSyogenPara)

            Me.NN = c_jib.NN
            Me.DL = CType(c_jib.DL.Clone, Double())
            Me.AA = CType(c_jib.AA.Clone, Double())
            Me.II = CType(c_jib.II.Clone, Double())
            Me.ZZ = CType(c_jib.ZZ.Clone, Double())

        End Sub

    End Structure

    ''' <summary>
    ''' Mostly scalars plus five two-entry arrays. Plain assignment shares those five arrays, which
    ''' is why KuiDanmenPara.Copy calls Copy on each element.
    ''' </summary>
    Public Structure CSPara
        '杭基本パラメータ
        Public Rx As Double
        Public lRx As Double

        Public Rei As Double
        Public lRei As Double
        Public Rbk As Double
        Public lRbk As Double
        Public lRt As Double
        Public lRm As Double
        Public lRy As Double
        Public lRi As Double
        Public lMs As Double
        Public lls As Double
        Public lys As Double
        Public lis As Double
        Public lKM As Double
        Public lKl As Double
        Public lKy As Double
        Public lKi As Double
        Public MmK As Double
        Public lmK As Double
        Public y0K As Double
        Public i0K As Double
        Public mAve As Double
        Public mZon As Double
        Public mAvs As Double
        Public mZos As Double
        Public mKsc As Double
        Public EI As Double
        Public bt As Double
        Public lMax As Double
        Public Ts As Double
        ''' <summary>
        ''' lT, lmax2, llm1, ly0 and li0 are the only array members of CSPara.
        ''' </summary>
        Public lT() As Double
        Public lmax2() As Double
        Public llm1() As Double
        Public ly0() As Double
        Public li0() As Double

        Public bsw As Integer
        Public Khs As Double
        Public bet As Double
        Public len As Double
        Public mmax As Double
        Public lmmx As Double
        Public lmm0 As Double
        Public h0 As Double
        Public d As Double
        Public a As Double
        Public I_ As Double
        Public mxhf As Double
        Public lxhf As Double
        Public Khr As Double

        Public Sub ini()

            Me.Rx = 0.0
            Me.lRx = 0.0
            Me.Rei = 0.0
            Me.lRei = 0.0
            Me.Rbk = 0.0
            Me.lRbk = 0.0
            Me.lRt = 0.0
            Me.lRm = 0.0
            Me.lRy = 0.0
            Me.lRi = 0.0
            Me.lMs = 0.0
            Me.lls = 0.0
            Me.lys = 0.0
            Me.lis = 0.0
            Me.lKM = 0.0
            Me.lKl = 0.0
            Me.lKy = 0.0
            Me.lKi = 0.0
            Me.MmK = 0.0
            Me.lmK = 0.0
            Me.y0K = 0.0
            Me.i0K = 0.0
            Me.mAve = 0.0
            Me.mZon = 0.0
            Me.mAvs = 0.0
            Me.mZos = 0.0
            Me.mKsc = 0.0
            Me.EI = 0.0
            Me.bt = 0.0
            Me.lMax = 0.0
            Me.Ts = 0.0
            ' Five two-entry arrays; every other member of CSPara is a scalar.
            ReDim Me.lT(1)
            ReDim Me.lmax2(1)
            ReDim Me.llm1(1)
            ReDim Me.ly0(1)
            ReDim Me.li0(1)
            For n As Integer = 0 To 1
                Me.lT(n) = 0.0
                Me.lmax2(n) = 0.0
                Me.llm1(n) = 0.0
                Me.ly0(n) = 0.0
                Me.li0(n) = 0.0
            Next


            Me.bsw = 0
            Me.Khs = 0.0
            Me.bet = 0.0
            Me.len = 0.0
            Me.mmax = 0.0
            Me.lmmx = 0.0
            Me.lmm0 = 0.0
            Me.h0 = 0.0
            Me.d = 0.0
            Me.a = 0.0
            Me.I_ = 0.0
            Me.mxhf = 0.0
            Me.lxhf = 0.0
            Me.Khr = 0.0


        End Sub

        ''' <summary>
        ''' The arrays are cloned, so the copy does not share them with c_jib.
        ''' </summary>
        Public Sub Copy(ByVal c_jib As CSPara)
            Me.Rx = c_jib.Rx
            Me.lRx = c_jib.lRx
            Me.Rei = c_jib.Rei
            Me.lRei = c_jib.lRei
            Me.Rbk = c_jib.Rbk
            Me.lRbk = c_jib.lRbk
            Me.lRt = c_jib.lRt
            Me.lRm = c_jib.lRm
            Me.lRy = c_jib.lRy
            Me.lRi = c_jib.lRi
            Me.lMs = c_jib.lMs
            Me.lls = c_jib.lls
            Me.lys = c_jib.lys
            Me.lis = c_jib.lis
            Me.lKM = c_jib.lKM
            Me.lKl = c_jib.lKl
            Me.lKy = c_jib.lKy
            Me.lKi = c_jib.lKi
            Me.MmK = c_jib.MmK
            Me.lmK = c_jib.lmK
            Me.y0K = c_jib.y0K
            Me.i0K = c_jib.i0K
            Me.mAve = c_jib.mAve
            Me.mZon = c_jib.mZon
            Me.mAvs = c_jib.mAvs
            Me.mZos = c_jib.mZos
            Me.mKsc = c_jib.mKsc
            Me.EI = c_jib.EI
            Me.bt = c_jib.bt
            Me.lMax = c_jib.lMax
            Me.Ts = c_jib.Ts
            ' Clone needs non-Nothing arrays in c_jib, so the source must have been through ini.
            Me.lT = CType(c_jib.lT.Clone, Double())
            Me.lmax2 = CType(c_jib.lmax2.Clone, Double())
            Me.llm1 = CType(c_jib.llm1.Clone, Double())
            Me.ly0 = CType(c_jib.ly0.Clone, Double())
            Me.li0 = CType(c_jib.li0.Clone, Double())

            Me.bsw = c_jib.bsw
            Me.Khs = c_jib.Khs
            Me.bet = c_jib.bet
            Me.len = c_jib.len
            Me.mmax = c_jib.mmax
            Me.lmmx = c_jib.lmmx
            Me.lmm0 = c_jib.lmm0
            Me.h0 = c_jib.h0
            Me.d = c_jib.d
            Me.a = c_jib.a
            Me.I_ = c_jib.I_
            Me.mxhf = c_jib.mxhf
            Me.lxhf = c_jib.lxhf
            Me.Khr = c_jib.Khr

        End Sub
    End Structure
    ''' <summary>
    ''' All scalars, so assignment already gives an independent copy; Copy has the same effect, and
    ''' ini sets every field to zero.
    ''' </summary>
    Public Structure HenniPara

        Public Hnt As Integer

        Public Dlt1 As Double
        Public Dlt2 As Double
        Public Dlt3 As Double

        Public ZDlt As Double
        Public ZQ As Double
        Public Q0 As Double
        Public Rh As Double

        Public Sub ini()
            Me.Hnt = 0

            Me.Dlt1 = 0.0
            Me.Dlt2 = 0.0
            Me.Dlt3 = 0.0

            Me.ZDlt = 0.0
            Me.ZQ = 0.0
            Me.Q0 = 0.0
            Me.Rh = 0.0
        End Sub
        ''' <summary>
        ''' A field added to HenniPara must also be added here, or Copy will leave it unchanged.
        ''' </summary>
        Public Sub Copy(ByVal c_jib As HenniPara)
            Me.Hnt = c_jib.Hnt
            Me.Dlt1 = c_jib.Dlt1
            Me.Dlt2 = c_jib.Dlt2
            Me.Dlt3 = c_jib.Dlt3

            Me.ZDlt = c_jib.ZDlt
            Me.ZQ = c_jib.ZQ
            Me.Q0 = c_jib.Q0
            Me.Rh = c_jib.Rh

        End Sub

    End Structure
    ''' <summary>
    ''' All scalars; ini zeroes each of them, and Copy has the same effect as assignment.
    ''' </summary>
    Public Structure BetaPara

        Public AveBeta As Double
        Public Beta1 As Double
        Public AveKh As Double
        Public AveD As Double
        Public AveI As Double
        Public AveBetakCal As Double

        Public Sub ini()
            Me.AveBeta = 0.0
            Me.Beta1 = 0.0
            Me.AveKh = 0.0
            Me.AveD = 0.0
            Me.AveI = 0.0
            Me.AveBetakCal = 0.0


        End Sub

        Public Sub Copy(ByVal c_jib As BetaPara)
            Me.AveBeta = c_jib.AveBeta
            Me.Beta1 = c_jib.Beta1
            Me.AveKh = c_jib.AveKh
            Me.AveD = c_jib.AveD
            Me.AveI = c_jib.AveI
            Me.AveBetakCal = c_jib.AveBetakCal
        End Sub
    End Structure
    ''' <summary>
    ''' Mostly scalars plus two arrays, b with nine Integer slots and gk with two Double slots;
    ''' plain assignment shares those two.
    ''' </summary>
    Public Structure 応力Para

        Public 仮想固定点法DispSw As Integer
        Public LvUp As Double
        Public LvDn As Double
        Public jik1 As Double      '軸力
        Public jik2 As Double      '軸力
        Public MmaxAL1 As Double   '最大モーメント
        Public MmaxAL2 As Double   '最大モーメント
        Public MmaxFlg As Integer
        Public avbet As Double
        Public zktl As Double
        Public r As Double
        Public lbr As Double
        Public lbrPtn As Integer
        Public Hnt As Integer

        '応力度計算
        Public sigba As Double
        Public sigca As Double

        Public a As Double
        Public zzz As Double

        Public sigjik As Double
        Public sigmag As Double
        Public f_jik As Double
        Public sigt As Double
        Public sigc As Double
        ''' <summary>
        ''' b is the only Integer array in 応力Para.
        ''' </summary>
        Public b() As Integer

        '基本
        Public c As Double
        Public d As Double
        Public gk() As Double
        Public wd As Double
        Public td As Double
        Public gsec As Double
        Public red As Double

        '照査状況、比率
        Public Sk As Double     '計算値
        Public Sd As Double     '設計値
        Public Rk As Double
        Public Rd As Double
        Public mS_R As Double

        Public Sub ini()
            ' 仮想固定点法DispSw starts at 1, LvUp at 999.99 and gsec at 1.0; everything else starts at
            ' zero.
            Me.仮想固定点法DispSw = 1

            Me.LvUp = 999.99
            Me.LvDn = 0

            Me.jik1 = 0
            Me.jik2 = 0

            Me.MmaxAL1 = 0
            Me.MmaxAL2 = 0
            Me.MmaxFlg = 0
            Me.avbet = 0
            Me.zktl = 0
            Me.r = 0
            Me.lbr = 0
            Me.lbrPtn = 0
            Me.Hnt = 0


            '応力度計算
            Me.sigba = 0.0
            Me.sigca = 0.0

            Me.a = 0.0
            Me.zzz = 0.0

            Me.sigjik = 0.0
            Me.sigmag = 0.0
            Me.f_jik = 0.0
            Me.sigt = 0.0
            Me.sigc = 0.0
            ' b gets nine slots, gk below gets two.
            ReDim Me.b(8)
            For n As Integer = 0 To 8
                Me.b(n) = 0
            Next
            '基本
            Me.c = 0.0
            Me.d = 0.0
            ReDim Me.gk(1)
            For n As Integer = 0 To 1
                Me.gk(n) = 0.0
            Next

            Me.wd = 0.0
            Me.td = 0.0
            Me.gsec = 1.0
            Me.red = 0.0

            '照査状況、比率
            Me.Sk = 0.0        '計算値
            Me.Sd = 0.0
            Me.Rk = 0.0
            Me.Rd = 0.0
            Me.mS_R = 0.0

        End Sub

        ''' <summary>
        ''' b and gk are cloned; every other field is a value.
        ''' </summary>
        Public Sub Copy(ByVal c_jib As 応力Para)
            Me.仮想固定点法DispSw = c_jib.仮想固定点法DispSw

            Me.LvUp = c_jib.LvUp
            Me.LvDn = c_jib.LvDn

            Me.jik1 = c_jib.jik1
            Me.jik2 = c_jib.jik2

            Me.MmaxAL1 = c_jib.MmaxAL1
            Me.MmaxAL2 = c_jib.MmaxAL2
            Me.MmaxFlg = c_jib.MmaxFlg
            Me.avbet = c_jib.avbet
            Me.zktl = c_jib.zktl
            Me.r = c_jib.r
            Me.lbr = c_jib.lbr
            Me.lbrPtn = c_jib.lbrPtn
            Me.Hnt = c_jib.Hnt

            '応力度計算
            Me.sigba = c_jib.sigba
            Me.sigca = c_jib.sigca

            Me.a = c_jib.a
            Me.zzz = c_jib.zzz

            Me.sigjik = c_jib.sigjik
            Me.sigmag = c_jib.sigmag
            Me.f_jik = c_jib.f_jik
            Me.sigt = c_jib.sigt
            Me.sigc = c_jib.sigc

            ' Clone requires c_jib.b and c_jib.gk to exist, so the source must have been through
            ' ini.
            Me.b = CType(c_jib.b.Clone, Integer())

            '基本
            Me.c = c_jib.c
            Me.d = c_jib.d
            Me.gk = CType(c_jib.gk.Clone, Double())

            Me.wd = c_jib.wd
            Me.td = c_jib.td
            Me.gsec = c_jib.gsec
            Me.red = c_jib.red

            '照査状況、比率
            Me.Sk = c_jib.Sk        '計算値
            Me.Sd = c_jib.Sd
            Me.Rk = c_jib.Rk
            Me.Rd = c_jib.Rd
            Me.mS_R = c_jib.mS_R

        End Sub


    End Structure



    ''' <summary>
    ''' The arrays fall into three size groups: four Mmax slots, ten Input slots and 201 slots for
    ''' everything from FNo to MoFlg. InputN, N and FCnt are scalars set to 0 by ini, separately
    ''' from those sizes.
    ''' </summary>
    Public Structure MoSn_1mPara
        Public MmaxMo() As Double
        Public MmaxDL() As Double
        Public MmaxKL() As Double
        Public MmaxSw() As Integer
        Public MmaxNo() As Integer
        Public MmaxFlg As Integer
        Public KHeadKeisya As Double
        Public KHeadHenni As Double
        Public Mmax1_2Mo As Double
        Public Mmax1_2KL As Double
        Public Mmax1_2Hnt As Integer

        Public InputN As Integer
        Public InputDL() As Double      'L
        Public InputKL() As Double      'L
        Public InputMo() As Double
        Public InputSn() As Double

        Public GNo As Integer
        Public PNo As Integer
        Public TNo As Integer
        Public SNo As Integer
        Public TugiFNo As Integer

        ''' <summary>
        ''' ini sets N and FCnt to 0 without reference to the 201-slot arrays; the arrays' length
        ''' does not say how many entries hold data.
        ''' </summary>
        Public N As Integer    '計算数
        Public FCnt As Integer

        Public FNo() As Integer
        Public FSpd() As Double

        Public KL() As Double         'L+y
        Public DL() As Double         'L
        Public XX() As Double

        Public HenniH() As Double
        Public HenniV() As Double

        Public JikuP() As Double

        Public Sn() As Double
        Public Mo() As Double
        Public MoFlg() As Integer

        Public Sub ini()
            ' Four slots each for the Mmax arrays, 0 to 3.
            ReDim Me.MmaxMo(3)
            ReDim Me.MmaxDL(3)
            ReDim Me.MmaxKL(3)
            ReDim Me.MmaxSw(3)
            ReDim Me.MmaxNo(3)
            Me.MmaxFlg = 0
            Me.KHeadKeisya = 0.0
            Me.KHeadHenni = 0.0
            Me.Mmax1_2Mo = 0.0
            Me.Mmax1_2KL = 0.0
            Me.Mmax1_2Hnt = 0
            ' One loop clears all five Mmax arrays, so each needs four slots, which the ReDims
            ' just above give.
            For n As Integer = 0 To 3
                Me.MmaxMo(n) = 0.0
                Me.MmaxDL(n) = 0.0
                Me.MmaxKL(n) = 0.0
                Me.MmaxSw(n) = 0
                Me.MmaxNo(n) = 0
            Next

            Me.InputN = 0
            ' Ten input slots, while InputN starts at 0.
            ReDim Me.InputDL(9)
            ReDim Me.InputKL(9)
            ReDim Me.InputMo(9)
            ReDim Me.InputSn(9)
            For n As Integer = 0 To 9
                Me.InputDL(n) = 0.0
                Me.InputKL(n) = 0.0
                Me.InputMo(n) = 0.0
                Me.InputSn(n) = 0.0

            Next

            Me.GNo = 0
            Me.PNo = 0
            Me.TNo = 0
            Me.SNo = 0
            ' TugiFNo starts at -1, outside the 0 to 200 index range of the arrays below.
            Me.TugiFNo = -1
            Me.N = 0
            Me.FCnt = 0

            ' ReDim(200) gives 201 slots, 0 to 200, for every array down to MoFlg.
            ReDim Me.FNo(200)
            ReDim Me.FSpd(200)

            ReDim Me.KL(200)
            ReDim Me.DL(200)
            ReDim Me.XX(200)

            ReDim Me.HenniH(200)
            ReDim Me.HenniV(200)

            ReDim Me.JikuP(200)

            ReDim Me.Sn(200)
            ReDim Me.Mo(200)
            ReDim Me.MoFlg(200)

            ' All eleven 201-slot arrays are cleared in one loop, so each must keep at least that
            ' size.
            For n As Integer = 0 To 200
                Me.FNo(n) = 0
                Me.FSpd(n) = 0.0

                Me.KL(n) = 0.0
                Me.DL(n) = 0.0
                Me.XX(n) = 0.0
                Me.HenniH(n) = 0.0
                Me.HenniV(n) = 0.0

                Me.JikuP(n) = 0.0

                Me.Sn(n) = 0.0
                Me.Mo(n) = 0.0
                Me.MoFlg(n) = 0

            Next

        End Sub

        ''' <summary>
        ''' Every array is cloned, so the copy shares nothing with c_jib; c_jib must have been
        ''' through ini.
        ''' </summary>
        Public Sub Copy(ByVal c_jib As MoSn_1mPara)
            ' Clone requires every source array to exist, so c_jib must have been through ini.
            Me.MmaxMo = CType(c_jib.MmaxMo.Clone, Double())
            Me.MmaxDL = CType(c_jib.MmaxDL.Clone, Double())
            Me.MmaxKL = CType(c_jib.MmaxKL.Clone, Double())
            Me.MmaxSw = CType(c_jib.MmaxSw.Clone, Integer())
            Me.MmaxNo = CType(c_jib.MmaxNo.Clone, Integer())
            Me.MmaxFlg = c_jib.MmaxFlg
            Me.KHeadKeisya = c_jib.KHeadKeisya
            Me.KHeadHenni = c_jib.KHeadHenni
            Me.Mmax1_2Mo = c_jib.Mmax1_2Mo
            Me.Mmax1_2KL = c_jib.Mmax1_2KL
            Me.Mmax1_2Hnt = c_jib.Mmax1_2Hnt

            Me.InputN = c_jib.InputN
            Me.InputDL = CType(c_jib.InputDL.Clone, Double())
            Me.InputKL = CType(c_jib.InputKL.Clone, Double())
            Me.InputMo = CType(c_jib.InputMo.Clone, Double())
            Me.InputSn = CType(c_jib.InputSn.Clone, Double())

            Me.GNo = c_jib.GNo
            Me.PNo = c_jib.PNo
            Me.TNo = c_jib.TNo
            Me.SNo = c_jib.SNo
            Me.TugiFNo = c_jib.TugiFNo
            Me.N = c_jib.N
            Me.FCnt = c_jib.FCnt

            Me.FNo = CType(c_jib.FNo.Clone, Integer())
            Me.FSpd = CType(c_jib.FSpd.Clone, Double())

            Me.KL = CType(c_jib.KL.Clone, Double())
            Me.DL = CType(c_jib.DL.Clone, Double())
            Me.XX = CType(c_jib.XX.Clone, Double())
            Me.HenniH = CType(c_jib.HenniH.Clone, Double())
            Me.HenniV = CType(c_jib.HenniV.Clone, Double())

            Me.JikuP = CType(c_jib.JikuP.Clone, Double())

            Me.Sn = CType(c_jib.Sn.Clone, Double())
            Me.Mo = CType(c_jib.Mo.Clone, Double())
            Me.MoFlg = CType(c_jib.MoFlg.Clone, Integer())


        End Sub


    End Structure
    ''' <summary>
    ''' A large set of scalars and fixed-size arrays, all reset by ini. There is no Copy, so plain
    ''' assignment shares every array, including the ones inside FuHnt1 and FuHnt2 only in the sense
    ''' that those two are copied as values.
    ''' </summary>
    Public Structure ru_uckm
        Public aveN As Double
        Public divA As Double   'divAve
        Public qu As Double
        Public qd As Double
        Public η As Double
        Public sw1 As Integer
        Public sw2 As Integer
        ''' <summary>
        ''' In ini the loop counters named n are locals that hide this field, so the loops do not
        ''' change it; ini sets it to 0 directly.
        ''' </summary>
        Public n As Integer
        Public sntn_sj_kei As Integer
        Public sjsn_N As Double
        Public hikn_N As Double
        Public sntn_N As Double
        Public Ualph As Double
        Public Cp As Double
        Public zl As Double


        ''' <summary>
        ''' GR, GS and MM default to 1.0 here, as they do in H30Bubun_Para.ini.
        ''' </summary>
        Public GR As Double
        Public GS As Double
        Public MM As Double


        Public Rd As Double
        Public Sd As Double
        Public mS_R As Double

        '比率

        Public li() As Double
        Public nvi() As Double
        Public nvili() As Double
        Public nforN1N2() As Double
        Public cai() As Double
        Public f_cai() As Double
        Public caili() As Double
        Public f_sw() As Integer
        Public simaSw As Integer
        Public fu_sw() As Integer
        Public f_nvili() As Double
        Public f_caili() As Double
        Public rnfmax() As Double
        Public f_rp() As Double
        Public f_ru() As Double
        ''' <summary>
        ''' FuHnt1 and FuHnt2 are HntPara values embedded in this structure, and copy with it on
        ''' assignment.
        ''' </summary>
        Public FuHnt1 As HntPara
        Public FuHnt2 As HntPara


        Public BN() As Double
        Public Ae() As Double
        Public T1() As Double
        Public T2() As Double
        Public Zfbf As Double
        Public ZfKe As Double
        Public ZfAf As Double

        Public BB() As Double
        Public HH() As Double
        Public HB() As Double

        Public Ap() As Double
        Public Ap1m() As Double
        Public U() As Double

        Public ru() As Double
        Public Nd1 As Double
        Public Nd2 As Double
        Public gsec As Double

        Public N_W As Double
        Public Hnt As Integer
        Public F As Double
        Public KuiWSouN As Integer 'Wi杭重量の計算層数
        ''' <summary>
        ''' The colons let several declarations share one line; KuiWG, KuiWA, KuiWL and KuiWGAL are
        ''' each allocated with 21 slots in ini.
        ''' </summary>
        Public KuiWG() As Double : Public KuiWA() As Double : Public KuiWL() As Double
        Public KuiWGAL() As Double : Public KuiWSumW1m As Double : Public KuiWSumW As Double
        Public KuiWSumWCheck As Double : Public KuiWSumLCheck As Double

        'すべり検討
        Public slip() As Integer
        Public swslip As Integer
        Public slipTau As Double

        Public Sub ini()
            ' aveN, Ualph, GR, GS and MM start at 1.0; every other scalar starts at zero.
            Me.aveN = 1.0
            Me.divA = 0.0   'divAve
            Me.qu = 0.0
            Me.qd = 0.0
            Me.sw1 = 0
            Me.sw2 = 0
            Me.n = 0
            Me.sntn_sj_kei = 0
            ' Assigned twice; the second assignment wins, so the default is 30.
            Me.sntn_sj_kei = 30

            Me.sjsn_N = 0.0
            Me.hikn_N = 0.0
            Me.sntn_N = 0.0

            Me.Ualph = 1.0
            Me.Cp = 0.0
            Me.zl = 0.0

            Me.GR = 1.0
            Me.GS = 1.0
            Me.MM = 1.0

            Me.Rd = 0.0
            Me.Sd = 0.0
            Me.mS_R = 0.0

            Me.KuiWSouN = 0
            ' ReDim(20) gives 21 slots; the loop clears 0 to 19 and slot 20 keeps the 0.0 from
            ' ReDim.
            ReDim Me.KuiWG(20) : ReDim Me.KuiWA(20) : ReDim Me.KuiWL(20) : ReDim Me.KuiWGAL(20)
            For n As Integer = 0 To 19
                Me.KuiWG(n) = 0.0 : Me.KuiWA(n) = 0.0 : Me.KuiWL(n) = 0.0 : Me.KuiWGAL(n) = 0.0
            Next

            Me.KuiWSumW1m = 0.0 : Me.KuiWSumW = 0.0 : Me.KuiWSumWCheck = 0.0 : Me.KuiWSumLCheck = 0.0

            '比率

            ReDim Me.li(15)
            ' These arrays, with li above, all get 16 slots, 0 to 15.
            ReDim Me.nvi(15)
            ReDim Me.nvili(15)
            ReDim Me.nforN1N2(15)
            ReDim Me.cai(15)
            ReDim Me.f_cai(15)
            ReDim Me.caili(15)
            ReDim Me.f_sw(15)
            ReDim Me.fu_sw(15)
            ReDim Me.f_nvili(15)
            ReDim Me.f_caili(15)
            ' One loop clears all eleven 16-slot arrays listed above.
            For n As Integer = 0 To 15
                Me.li(n) = 0.0
                Me.nvi(n) = 0.0
                Me.nvili(n) = 0.0
                Me.cai(n) = 0.0
                Me.f_cai(n) = 0.0
                Me.caili(n) = 0.0
                Me.f_sw(n) = 0
                Me.fu_sw(n) = 0
                Me.f_nvili(n) = 0.0
                Me.nforN1N2(n) = 0.0
                Me.f_caili(n) = 0.0
            Next
            Me.simaSw = 0

            ' rnfmax gets four slots, f_rp two and f_ru seven, each cleared by its own loop.
            ReDim Me.rnfmax(3)
            For n As Integer = 0 To 3
                Me.rnfmax(n) = 0.0
            Next
            ReDim Me.f_rp(1)
            For n As Integer = 0 To 1
                Me.f_rp(n) = 0.0
            Next
            ReDim Me.f_ru(6)
            For n As Integer = 0 To 6
                Me.f_ru(n) = 0.0
            Next
            ' HntPara holds only value fields, so ini on these two resets them completely.
            Me.FuHnt1.ini()
            Me.FuHnt2.ini()


            ' BB, HH, HB, BN, Ae, T1 and T2 get two slots each and start at 0.0.
            ReDim Me.BB(1)
            ReDim Me.HH(1)
            ReDim Me.HB(1)
            ReDim Me.BN(1)
            ReDim Me.Ae(1)
            ReDim Me.T1(1)
            ReDim Me.T2(1)
            For n As Integer = 0 To 1
                Me.BB(n) = 0.0
                Me.HH(n) = 0.0
                Me.HB(n) = 0.0
                Me.BN(n) = 0.0
                Me.Ae(n) = 0.0
                Me.T1(n) = 0.0
                Me.T2(n) = 0.0
            Next

            Me.Zfbf = 0.0
            Me.ZfKe = 0.0
            Me.ZfAf = 0.0

            ' Ap, Ap1m and U also get two slots each.
            ReDim Me.Ap(1)
            ReDim Me.Ap1m(1)
            ReDim Me.U(1)
            For n As Integer = 0 To 1
                Me.Ap(n) = 0.0
                Me.Ap1m(n) = 0.0
                Me.U(n) = 0.0
            Next

            ' 13 slots; the loop clears 0 to 11 and slot 12 keeps the 0.0 from ReDim. ru in
            ' ru_nkbr has 12 slots.
            ReDim Me.ru(12)
            For n As Integer = 0 To 12 - 1
                Me.ru(n) = 0.0
            Next
            Me.Nd1 = 0.0
            Me.Nd2 = 0.0
            ' gsec starts at 0.0 here, whereas 応力Para.ini sets its gsec to 1.0.
            Me.gsec = 0.0
            Me.N_W = 0.0
            Me.Hnt = 0
            Me.F = 0.0

            ' slip gets 16 slots, the same count as li and the other 16-slot arrays above.
            ReDim Me.slip(15)
            For n As Integer = 0 To 15
                Me.slip(n) = 0
            Next
            Me.swslip = 0
            ' slipTau defaults to 2.0, while all 16 slip switches start at 0.
            Me.slipTau = 2.0
        End Sub   'ini

    End Structure 'ru_uckm

    ''' <summary>
    ''' Shares several field names with ru_uckm, such as li, nvi and ru, but these are separate
    ''' arrays with their own sizes. Plain assignment shares every array here.
    ''' </summary>
    Public Structure ru_nkbr
        Public n As Integer
        Public sw0 As Integer
        Public sw As Integer
        Public u_s As Integer 'u_siharaihou
        Public arg1 As Double
        Public arg2 As Double
        Public qd() As Double
        Public zl As Double
        Public W As Double
        Public kuiw() As Double
        Public li() As Double
        Public nvi() As Double
        Public nvili() As Double
        Public cai() As Double
        Public f_cai() As Double
        Public caili() As Double
        Public ap() As Double
        Public u() As Double
        Public rnfmax() As Double
        Public ru() As Double
        Public f_rp() As Double
        Public f As Double
        Public kww() As Double
        Public tgt_sw As Integer
        Public sw3 As Integer

        ''' <summary>
        ''' wN is only stored in n; every array size here is fixed and does not depend on wN.
        ''' </summary>
        Public Sub ini(ByVal wN As Integer)
            ' Me.n is set from wN here; the loop counters below are locals named n that hide the
            ' field, so they do not overwrite it.
            Me.n = wN
            Me.sw0 = 0
            Me.sw = 0
            ' u_s starts at 1; every other switch starts at 0.
            Me.u_s = 1
            Me.arg1 = 0.0 : Me.arg2 = 0.0
            ' qd is a five-slot array here, while in ru_uckm qd is a single Double.
            ReDim Me.qd(4)
            For n As Integer = 0 To 4
                Me.qd(n) = 0.0
            Next
            Me.zl = 0.0
            Me.W = 0.0
            ReDim Me.kuiw(1)
            For n As Integer = 0 To 1
                Me.kuiw(n) = 0.0
            Next
            ReDim Me.li(15)
            ReDim Me.nvi(15)
            ReDim Me.nvili(15)
            ReDim Me.cai(15)
            ReDim Me.f_cai(15)
            ReDim Me.caili(15)
            For n As Integer = 0 To 15
                Me.li(n) = 0.0
                Me.nvi(n) = 0.0
                Me.nvili(n) = 0.0
                Me.cai(n) = 0.0
                Me.f_cai(n) = 0.0
                Me.caili(n) = 0.0
            Next
            ReDim Me.ap(1)
            ReDim Me.u(1)
            For n As Integer = 0 To 1
                Me.ap(n) = 0.0
                Me.u(n) = 0.0
            Next
            ReDim Me.rnfmax(3)
            For n As Integer = 0 To 3
                Me.rnfmax(n) = 0.0
            Next
            ' ru gets 12 slots, and the loop clears all of them.
            ReDim Me.ru(11)
            For n As Integer = 0 To 11
                Me.ru(n) = 0.0
            Next
            ReDim Me.f_rp(1)
            For n As Integer = 0 To 1
                Me.f_rp(n) = 0.0
            Next
            Me.f = 0.0
            ' kww gets 16 slots, matching li and the other per-layer arrays above.
            ReDim Me.kww(15)
            For n As Integer = 0 To 15
                Me.kww(n) = 0.0

            Next
            Me.tgt_sw = 0
            Me.sw3 = 0
        End Sub


    End Structure


    ''' <summary>
    ''' N and Rh are scalars; PH, hh, dd, d2 and Qq are parallel 1001-slot arrays, shared by plain
    ''' assignment.
    ''' </summary>
    Public Structure QPara

        Public N As Integer
        Public Rh As Double
        Public PH() As Double
        Public hh() As Double
        Public dd() As Double
        Public d2() As Double
        Public Qq() As Double

        Public Sub ini()
            Me.N = 0
            Me.Rh = 0.0
            ' 1001 slots each, 0 to 1000, while N starts at 0.
            ReDim Me.PH(1000)
            ReDim Me.hh(1000)
            ReDim Me.dd(1000)
            ReDim Me.d2(1000)
            ReDim Me.Qq(1000)
            ' Each loop pass clears one index across all five arrays, so they must keep equal
            ' length.
            For n As Integer = 0 To 1000
                Me.PH(n) = 0.0
                Me.hh(n) = 0.0
                Me.dd(n) = 0.0
                Me.d2(n) = 0.0
                Me.Qq(n) = 0.0

            Next
        End Sub
    End Structure


    ''' <summary>
    ''' N and two parallel 401-slot arrays, y and Pdw; plain assignment shares both arrays.
    ''' </summary>
    Public Structure PdwHosokuPara
        Public N As Integer
        Public y() As Double
        Public Pdw() As Double

        Public Sub ini()

            Me.N = 0
            ' 401 slots each, 0 to 400, while N starts at 0.
            ReDim Me.y(400)
            ReDim Me.Pdw(400)
            For n As Integer = 0 To 400
                Me.y(n) = 0.0
                Me.Pdw(n) = 0.0

            Next


        End Sub

    End Structure

    ''' <summary>
    ''' All scalars, so assignment already gives an independent copy. That is why FlamePara.Copy can
    ''' clone the FSetten array without cloning its elements.
    ''' </summary>
    Public Structure FSettenPara

        Public x As Double
        Public y As Double
        Public kh As Double         '＊仮想固定点の場合はばね常数ＫＨ、入力＊
        Public kv As Double         '＊仮想固定点の場合はばね常数Ｋｖ、入力＊

        '常時
        Public kh29 As Double         '＊仮想固定点の場合はばね常数ＫＨ、入力＊
        Public kv29 As Double         '＊仮想固定点の場合はばね常数Ｋｖ、入力＊

        Public kj As Integer        '＊橋台パイルベント計算は支点の性格区分(1=直結、2=弾性支承）＊
        Public vv As Double         '＊支点の節点荷重・W.....(1,1)＊
        Public hh As Double         '＊　　           H.....(2,1)＊
        Public mm As Double         '＊　　           Mo....(3,1)＊

        ''' <summary>
        ''' ini writes only zeros, which matches a freshly declared FSettenPara.
        ''' </summary>
        Public Sub ini()
            Me.x = 0.0
            Me.y = 0.0
            Me.kh = 0.0         '＊仮想固定点の場合はばね常数ＫＨ、入力＊
            Me.kv = 0.0         '＊仮想固定点の場合はばね常数Ｋｖ、入力＊
            Me.kj = 0        '＊橋台パイルベント計算は支点の性格区分(1=直結、2=弾性支承）＊
            Me.kh29 = 0.0         '＊仮想固定点の場合はばね常数ＫＨ、入力＊
            Me.kv29 = 0.0         '＊仮想固定点の場合はばね常数Ｋｖ、入力＊
            Me.vv = 0.0         '＊支点の節点荷重・W.....(1,1)＊
            Me.hh = 0.0         '＊　　           H.....(2,1)＊
            Me.mm = 0.0         '＊　　           Mo....(3,1)＊
        End Sub

    End Structure

    ''' <summary>
    ''' All scalars; i and j are Integer element indices, and E, A and I_ are Double.
    ''' </summary>
    Public Structure FBuzaiPara

        Public i As Integer         '＊要素の両端節点番号　(i 側＝沖側）＊
        Public j As Integer         '＊　　　　　　　　　　　(j-i=1）＊
        Public E As Double          'ヤング係数
        Public A As Double
        Public I_ As Double         '断面２次モーメント

        ''' <summary>
        ''' ini writes only zeros, which matches a freshly declared FBuzaiPara.
        ''' </summary>
        Public Sub ini()
            Me.i = 0
            Me.j = 0
            Me.E = 0.0
            Me.A = 0.0
            Me.I_ = 0.0

        End Sub

    End Structure

#End Region


#Region "矢板式岸壁　鋼管組み合わせ用"

    ''' <summary>
    ''' The All members are single HntPara values; the 1 arrays are sized per row in ini. Plain
    ''' assignment shares the arrays but copies the six All values.
    ''' </summary>
    Public Structure Kui結果一覧Para

        ''' <summary>
        ''' In VB.NET the As clause covers every name in the list, so all six members are HntPara.
        ''' </summary>
        Public OuAll, NeAll, HeAll, SiAll, KTAll, Mmax1_2All As HntPara

        Public Ou1Num() As Integer
        Public Ou1(,) As HntPara
        Public Ou1TugiNo() As Integer
        Public Ne1(,) As HntPara
        Public Mmax1_21() As HntPara
        Public Si1() As HntPara

        Public Sub ini()

            ' The colons place several statements on one line; each ini call resets one HntPara
            ' field in place.
            Me.OuAll.ini() : Me.NeAll.ini() : Me.HeAll.ini() : Me.SiAll.ini() : Me.KTAll.ini()

            Me.Mmax1_2All.ini()

            ' Ou1Num, Ou1TugiNo, Mmax1_21 and Si1 have six slots each. Ne1 is 6 x 2.
            ReDim Me.Ou1Num(5)
            ' Ou1 is 6 x 11, but the loop resets only columns 0 to 9. Column 10 keeps the all-zero
            ' fields from ReDim, the same values HntPara.ini sets.
            ReDim Me.Ou1(5, 10) : ReDim Me.Ou1TugiNo(5) : ReDim Me.Ne1(5, 1)
            ReDim Me.Mmax1_21(5)
            ReDim Me.Si1(5)
            For i As Integer = 0 To 5
                Me.Ou1Num(i) = 0
                For j As Integer = 0 To 9
                    Me.Ou1(i, j).ini()
                Next
                ' -1 lies outside the 0 to 10 column range of Ou1.
                Me.Ou1TugiNo(i) = -1
                For j As Integer = 0 To 1
                    Me.Ne1(i, j).ini()
                Next
                Me.Mmax1_21(i).ini()
                Me.Si1(i).ini()

            Next
        End Sub

    End Structure


    ''' <summary>
    ''' All scalars, so assignment gives an independent copy; ini sets every field to zero, the same
    ''' as a fresh value.
    ''' </summary>
    Public Structure HntPara

        Public Hnt As Integer
        Public VCal As Double
        Public VKyo As Double
        Public VCal2 As Double
        Public VKyo2 As Double

        Public BNo As Integer
        Public ZNo As Integer

        Public Sub ini()
            Me.Hnt = 0
            Me.VCal = 0.0
            Me.VKyo = 0.0
            Me.VCal2 = 0.0
            Me.VKyo2 = 0.0
            Me.BNo = 0
            Me.ZNo = 0
        End Sub
    End Structure

    ''' <summary>
    ''' Holds dozens of one-, two- and three-dimensional tables declared several to a line. Plain
    ''' assignment shares all of them, and there is no Copy method.
    ''' </summary>
    Public Structure KT_CalPara
        Public KFlg(,) As Integer : Public KPV(,) As Double : Public KPH(,) As Double : Public KMH(,) As Double : Public KMV(,) As Double : Public KMM(,) As Double
        Public Grval(,,) As Double : Public GrfV(,,) As Integer : Public GrfH(,,) As Integer : Public GrfM(,,) As Integer

        Public CPVk(,,) As Double : Public CPHk(,,) As Double : Public CMMk(,,) As Double
        Public CPVd(,,) As Double : Public CPHd(,,) As Double : Public CMMd(,,) As Double

        Public CZVk(,) As Double : Public CZHk(,) As Double : Public CZMk(,) As Double
        Public CZVd(,) As Double : Public CZHd(,) As Double : Public CZMd(,) As Double

        Public Fck As Double
        Public Zca() As Double : Public Zsa() As Double : Public Ta() As Double


        Public FPHk(,) As Double : Public FPVk(,) As Double : Public FMMk(,) As Double
        Public FPHd(,) As Double : Public FPVd(,) As Double : Public FMMd(,) As Double


        Public D() As Double : Public A() As Double : Public B() As Double : Public l() As Double : Public h() As Double
        Public ht() As Double : Public hdUm() As Double : Public hdRk() As Double
        Public OsP() As Double : Public HkP() As Double : Public NoP() As Double
        Public TD() As Double : Public SS() As Double : Public RN() As Integer
        Public PL() As Double : Public PB() As Double

        Public Tau0() As Double   'コンクリートのせん断力
        Public Fvcd() As Double

        Public Um(,) As Double
        Public OHFlg(,) As Integer
        Public dforV(,) As Double
        Public Zcv(,) As Double


        Public HntA1a(,) As Integer : Public Tv(,) As Double : Public HntA1b(,) As Integer
        Public Lcal2a(,) As Double : Public HntA2a(,) As Integer
        Public Lcal2b(,) As Double : Public HntA2b(,) As Integer
        Public Lcal2f(,) As Double : Public HntA2f(,) As Integer

        Public Lcal3(,) As Double : Public HntA3(,) As Integer
        Public Zch(,) As Double : Public HntA4a(,) As Integer

        Public Th(,) As Double : Public HntA4b(,) As Integer

        Public BAs() As Double : Public BPw() As Double : Public BR() As Double : Public BC() As Double : Public BRS() As Double
        Public BMD(,) As Double : Public BER(,) As Double : Public Bα(,) As Double
        Public BPC(,) As Double : Public BPS(,) As Double

        Public BZc(,) As Double : Public BZs(,) As Double : Public HntA4c1(,) As Integer
        Public HntA4c2(,) As Integer

        Public Fcd As Double : Public pforV(,) As Double
        Public BdK1(,) As Double : Public BpK1(,) As Double : Public BrK1(,) As Double
        Public Fpcd(,) As Double : Public Up(,) As Double : Public Vpcd(,) As Double : Public RsltK1(,) As Double : Public HntK1(,) As Integer
        Public Fai(,) As Double : Public Fbod(,) As Double : Public Ap(,) As Double
        Public Pud(,) As Double : Public RsltK2(,) As Double : Public HntK2(,) As Integer
        Public Mud(,) As Double : Public RsltK3(,) As Double : Public HntK3(,) As Integer
        Public Hpcd(,) As Double : Public BdK4(,) As Double : Public BpK4(,) As Double : Public BrK4(,) As Double
        Public RsltK4(,) As Double : Public HntK4(,) As Integer

        Public Sub ini()

            ' Natu = 27 is the second bound of the K*, Gr*, CP* and CM* tables: each is 10 x 27,
            ' with a third index of 2 or 6 where one exists.
            Dim Natu As Integer = 27


            ' Each of these six tables is 10 x 27.
            ReDim KFlg(9, Natu - 1) : ReDim KPV(9, Natu - 1) : ReDim KPH(9, Natu - 1) : ReDim KMH(9, Natu - 1)
            ReDim KMV(9, Natu - 1) : ReDim KMM(9, Natu - 1)
            For i As Integer = 0 To 9
                For j As Integer = 0 To Natu - 1
                    Me.KFlg(i, j) = 0 : Me.KPV(i, j) = 0.0 : Me.KPH(i, j) = 0.0 : Me.KMH(i, j) = 0.0 : Me.KMV(i, j) = 0.0 : Me.KMM(i, j) = 0.0
                Next
            Next

            ' Grval has a third index of 0 to 1; GrfV, GrfH and GrfM have a third index of 0 to 5.
            ReDim Grval(9, Natu - 1, 1)
            ReDim GrfV(9, Natu - 1, 5) : ReDim GrfH(9, Natu - 1, 5) : ReDim GrfM(9, Natu - 1, 5)
            For i As Integer = 0 To 9
                For j As Integer = 0 To Natu - 1
                    For k As Integer = 0 To 1
                        Me.Grval(i, j, k) = 0.0
                    Next
                    For k As Integer = 0 To 5
                        Me.GrfV(i, j, k) = 0
                        Me.GrfH(i, j, k) = 0
                        Me.GrfM(i, j, k) = 0

                    Next
                Next
            Next

            ' All six C tables are 10 x 27 x 6 and are cleared in one triple loop.
            ReDim Me.CPVk(9, Natu - 1, 5) : ReDim Me.CPHk(9, Natu - 1, 5) : ReDim Me.CMMk(9, Natu - 1, 5)
            ReDim Me.CPVd(9, Natu - 1, 5) : ReDim Me.CPHd(9, Natu - 1, 5) : ReDim Me.CMMd(9, Natu - 1, 5)

            For i As Integer = 0 To 9
                For j As Integer = 0 To Natu - 1
                    For k As Integer = 0 To 5
                        Me.CPVk(i, j, k) = 0.0 : Me.CPHk(i, j, k) = 0.0 : Me.CMMk(i, j, k) = 0.0 : Me.CPVd(i, j, k) = 0.0
                        Me.CPHd(i, j, k) = 0.0 : Me.CMMd(i, j, k) = 0.0
                    Next
                Next
            Next

            ' The CZ tables are 10 x 6.
            ReDim CZVk(9, 5) : ReDim CZHk(9, 5) : ReDim CZMk(9, 5) : ReDim CZVd(9, 5) : ReDim CZHd(9, 5) : ReDim CZMd(9, 5)
            For i As Integer = 0 To 9
                For j As Integer = 0 To 5
                    Me.CZVk(i, j) = 0.0 : Me.CZHk(i, j) = 0.0 : Me.CZMk(i, j) = 0.0 : Me.CZVd(i, j) = 0.0
                    Me.CZHd(i, j) = 0.0 : Me.CZMd(i, j) = 0.0
                Next
            Next

            ' Fck defaults to 24.0, the same as KuiPara.Fck.
            Me.Fck = 24.0
            ' Zca, Zsa and Ta get three slots each. This Zsa is an array, unlike the scalar
            ' KuiPara.Zsa.
            ReDim Me.Zca(2) : ReDim Me.Zsa(2) : ReDim Me.Ta(2)
            For i As Integer = 0 To 2
                Me.Zca(i) = 0.0 : Me.Zsa(i) = 0.0 : Me.Ta(i) = 0.0
            Next

            ' ini allocates only FPHk, FPVk and FMMk. FPHd, FPVd and FMMd are not allocated here
            ' and stay Nothing on a fresh value.
            ReDim Me.FPHk(9, 5) : ReDim Me.FPVk(9, 5) : ReDim Me.FMMk(9, 5)
            For i As Integer = 0 To 9
                For j As Integer = 0 To 5
                    Me.FPHk(i, j) = 0.0 : Me.FPVk(i, j) = 0.0 : Me.FMMk(i, j) = 0.0

                Next
            Next

            ' Sixteen per-row arrays of six slots each, with RN as the only Integer one.
            ReDim Me.D(5)
            ReDim Me.A(5)
            ReDim Me.B(5)
            ReDim Me.l(5)
            ReDim Me.h(5)
            ReDim Me.ht(5)
            ReDim Me.hdUm(5)
            ReDim Me.hdRk(5)
            ReDim Me.OsP(5)
            ReDim Me.HkP(5)
            ReDim Me.NoP(5)
            ReDim Me.TD(5)
            ReDim Me.SS(5)
            ReDim Me.RN(5)
            ReDim Me.PL(5)
            ReDim Me.PB(5)
            For n As Integer = 0 To 5
                Me.D(n) = 0.0
                Me.A(n) = 0.0
                Me.B(n) = 0.0
                Me.l(n) = 0.0
                Me.h(n) = 0.0
                Me.ht(n) = 0.0
                Me.hdUm(n) = 0.0
                Me.hdRk(n) = 0.0

                Me.OsP(n) = 0.0
                Me.HkP(n) = 0.0
                Me.NoP(n) = 0.0
                Me.TD(n) = 0.0
                Me.SS(n) = 0.0
                Me.RN(n) = 0
                Me.PL(n) = 0.0
                Me.PB(n) = 0.0

            Next


            ' Fcd starts at 0.0; Tau0 and Fvcd get ten slots each.
            Me.Fcd = 0.0
            ReDim Me.Tau0(9)
            ReDim Me.Fvcd(9)
            ' From here on, every two-dimensional table is 10 x 6, indexed (0 to 9, 0 to 5).
            ReDim Me.Um(9, 5) : ReDim Me.OHFlg(9, 5) : ReDim Me.dforV(9, 5) : ReDim Me.Zcv(9, 5)

            ReDim Me.HntA1a(9, 5) : ReDim Me.Tv(9, 5) : ReDim Me.HntA1b(9, 5)
            ReDim Me.Lcal2a(9, 5) : ReDim Me.HntA2a(9, 5)
            ReDim Me.Lcal2b(9, 5) : ReDim Me.HntA2b(9, 5)
            ReDim Me.Lcal2f(9, 5) : ReDim Me.HntA2f(9, 5)

            ReDim Me.Lcal3(9, 5) : ReDim Me.HntA3(9, 5)
            ReDim Me.Zch(9, 5) : ReDim Me.HntA4a(9, 5)
            ReDim Me.Th(9, 5) : ReDim Me.HntA4b(9, 5)
            ReDim Me.BAs(5) : ReDim Me.BPw(5) : ReDim Me.BR(5) : ReDim Me.BC(5) : ReDim Me.BRS(5)
            ReDim Me.BMD(9, 5) : ReDim Me.BER(9, 5) : ReDim Me.Bα(9, 5)
            ReDim Me.BPC(9, 5) : ReDim Me.BPS(9, 5)
            ReDim Me.BZc(9, 5) : ReDim Me.BZs(9, 5)
            ReDim Me.HntA4c1(9, 5) : ReDim Me.HntA4c2(9, 5)
            ReDim Me.pforV(9, 5)
            ReDim Me.BdK1(9, 5) : ReDim Me.BpK1(9, 5) : ReDim Me.BrK1(9, 5)
            ReDim Me.Fpcd(9, 5) : ReDim Me.Up(9, 5) : ReDim Me.Vpcd(9, 5) : ReDim Me.RsltK1(9, 5) : ReDim Me.HntK1(9, 5)
            ReDim Me.Fai(9, 5) : ReDim Me.Fbod(9, 5) : ReDim Me.Ap(9, 5)
            ReDim Me.Pud(9, 5) : ReDim Me.RsltK2(9, 5) : ReDim Me.HntK2(9, 5)
            ReDim Me.Mud(9, 5) : ReDim Me.RsltK3(9, 5) : ReDim Me.HntK3(9, 5)
            ReDim Me.Hpcd(9, 5) : ReDim Me.BdK4(9, 5) : ReDim Me.BpK4(9, 5) : ReDim Me.BrK4(9, 5)
            ReDim Me.RsltK4(9, 5) : ReDim Me.HntK4(9, 5)


            ' The outer index covers the ten rows of Tau0, Fvcd and the 10 x 6 tables; the inner
            ' index covers their six columns.
            For i As Integer = 0 To 9
                Me.Tau0(i) = 0.0
                Me.Fvcd(i) = 0.0
                For j As Integer = 0 To 5
                    Me.Um(i, j) = 0.0 : Me.OHFlg(i, j) = 0 : Me.dforV(i, j) = 0.0 : Me.Zcv(i, j) = 0.0


                    ' Every Hnt* flag defaults to 2, while the values beside it start at zero.
                    Me.HntA1a(i, j) = 2 : Me.Tv(i, j) = 0.0 : Me.HntA1b(i, j) = 2
                    Me.Lcal2a(i, j) = 0.0 : Me.HntA2a(i, j) = 2
                    Me.Lcal2b(i, j) = 0.0 : Me.HntA2b(i, j) = 2
                    Me.Lcal2f(i, j) = 0.0 : Me.HntA2f(i, j) = 2

                    Me.Lcal2a(i, j) = 0.0 : Me.HntA3(i, j) = 2
                    Me.Zch(i, j) = 0.0 : Me.HntA4a(i, j) = 2

                    Me.Th(i, j) = 0.0 : Me.HntA4b(i, j) = 2

                    ' BAs to BRS are one-dimensional by j, so they are rewritten once per i; the
                    ' end result is the same zeros.
                    Me.BAs(j) = 0.0 : Me.BPw(j) = 0.0 : Me.BR(j) = 0.0 : Me.BC(j) = 0.0 : Me.BRS(j) = 0.0
                    Me.BMD(i, j) = 0.0 : Me.BER(i, j) = 0.0 : Me.Bα(i, j) = 0.0
                    Me.BPC(i, j) = 0.0 : Me.BPS(i, j) = 0.0
                    Me.BZc(i, j) = 0.0 : Me.BZs(i, j) = 0.0 : Me.HntA4c1(i, j) = 2 : Me.HntA4c2(i, j) = 2
                    Me.pforV(i, j) = 0.0
                    Me.BdK1(i, j) = 0.0 : Me.BpK1(i, j) = 0.0 : Me.BrK1(i, j) = 0.0
                    Me.Fpcd(i, j) = 0.0 : Me.Up(i, j) = 0.0 : Me.Vpcd(i, j) = 0.0 : Me.RsltK1(i, j) = 0.0 : Me.HntK1(i, j) = 2
                    Me.Fai(i, j) = 0.0 : Me.Fbod(i, j) = 0.0 : Me.Ap(i, j) = 0.0
                    Me.Pud(i, j) = 0.0 : Me.RsltK2(i, j) = 0.0 : Me.HntK2(i, j) = 2
                    Me.Mud(i, j) = 0.0 : Me.RsltK3(i, j) = 0.0 : Me.HntK3(i, j) = 2
                    Me.Hpcd(i, j) = 0.0 : Me.BdK4(i, j) = 0.0 : Me.BpK4(i, j) = 0.0 : Me.BrK4(i, j) = 0.0

                    Me.RsltK4(i, j) = 0.0 : Me.HntK4(i, j) = 2
                Next
            Next

        End Sub

    End Structure


#End Region

#Region "照査結果表示用に追加"

    ''' <summary>
    ''' MainSw and SubSw are scalars; KNoHnt has ten slots, while RetuSw, RHnt1 and RHnt2 have six.
    ''' </summary>
    Public Structure FuKekka_Para
        Public MainSw As Integer
        Public SubSw As Integer
        Public KNoHnt() As Integer

        Public RetuSw() As Integer
        Public RHnt1() As HntPara
        Public RHnt2() As HntPara

        Public Sub ini()

            Me.MainSw = 0
            Me.SubSw = 0
            ' KNoHnt gets ten zeros.
            ReDim KNoHnt(9)
            For i As Integer = 0 To 9
                Me.KNoHnt(i) = 0
            Next
            ReDim Me.RetuSw(5)
            ReDim Me.RHnt1(5)
            ReDim Me.RHnt2(5)
            For i As Integer = 0 To 5
                ' All six RetuSw slots start at -1; KNoHnt has ten slots of 0.
                Me.RetuSw(i) = -1
                ' Calling ini on an array element changes the element in place.
                Me.RHnt1(i).ini()
                Me.RHnt2(i).ini()
            Next

        End Sub
    End Structure
#End Region


#Region "描画計算"

    ''' <summary>
    ''' VV, VX, VY, GX and GY are scalars; V2 is the only array and is shared by plain assignment.
    ''' </summary>
    Public Structure SindoCal_Para
        Public VV As Double
        Public V2() As Double
        Public VX As Double
        Public VY As Double
        Public GX As Double
        Public GY As Double

        Public Sub ini()

            Me.VV = 0.0
            ' Ten slots, 0 to 9.
            ReDim V2(9)
            ' The loop bound comes from V2.Length, so it follows any change to the ReDim size
            ' above.
            For n As Integer = 0 To V2.Length - 1
                Me.V2(n) = 0.0
            Next
            Me.VX = 0.0
            Me.VY = 0.0
            Me.GX = 0.0
            Me.GY = 0.0
        End Sub
    End Structure

#End Region


#Region "矢板式用"

    ''' <summary>
    ''' Mostly scalars, plus KyoyouOu, the Ansiji table and the embedded Yaita_Data Kxx. Plain
    ''' assignment copies Kxx as a value but still shares Kxx's arrays.
    ''' </summary>
    Public Structure YaitaPara

        Public Keisiki As Integer

        Public YaitaChou As Double
        Public Umitankyori As Double
        Public ZaiUUU As Integer
        Public ZaiHat As Integer
        Public ZaiKou As Integer
        ''' <summary>
        ''' KyoyouOu gets three slots, all 0.0.
        ''' </summary>
        Public KyoyouOu() As Double
        Public KouFukuOu As Double
        Public YanguK As Double

        Public CatalogSw As Integer

        Public SIndex As Integer
        ''' <summary>
        ''' Kxx is a structure field, so Kxx.Init inside ini replaces its arrays in place on this
        ''' value.
        ''' </summary>
        Public Kxx As Yaita_Data

        Public Y_GaikeiInput As Double
        Public Y_AtusaInput As Double

        Public Y_TugiteInput As Integer
        Public Y_TugiteYukoInput As Double

        Public Y_AA_Input As Double
        Public Y_II_Input As Double
        Public Y_ZZ_Input As Double

        Public K_FusyokuSw As Integer
        Public K_YukoKetaN As Integer

        Public K_MaruSw As Integer

        Public Ansiji(,,) As Double
        Public Siji_Alfa As Double

        Public Siji_Beta As Double
        Public Siji_Yaita1Kankaku As Double

        Public Sub ini()
            Me.Keisiki = 0

            Me.YaitaChou = 0.0
            Me.Umitankyori = 0.0
            Me.ZaiUUU = 0
            Me.ZaiHat = 0
            Me.ZaiKou = 0
            ReDim Me.KyoyouOu(2)
            For i As Integer = 0 To 2
                Me.KyoyouOu(i) = 0.0
            Next

            Me.KouFukuOu = 0.0
            ' YanguK defaults to 200.0, the same as each slot of KuiPara.YoungKui.
            Me.YanguK = 200.0
            Me.SIndex = 0

            ' Init(0) gives every Kxx array one slot and sets count to 0.
            Me.Kxx.Init(0)
            Me.Y_GaikeiInput = 0.0
            Me.Y_AtusaInput = 0.0

            Me.Y_TugiteInput = 5   'Others

            Me.Y_TugiteYukoInput = 0.0

            Me.Y_AA_Input = 0.0
            Me.Y_II_Input = 0.0
            Me.Y_ZZ_Input = 0.0

            ' K_FusyokuSw defaults to 1, while K_YukoKetaN and K_MaruSw default to 0.
            Me.K_FusyokuSw = 1
            Me.K_YukoKetaN = 0
            Me.K_MaruSw = 0
            ' Unlike KuiPara.Ansiji, every entry of this 2 x 3 x 2 table starts at 2.0.
            ReDim Me.Ansiji(1, 2, 1)

            For i As Integer = 0 To 1
                For j As Integer = 0 To 2
                    For k As Integer = 0 To 1
                        Me.Ansiji(i, j, k) = 2.0
                    Next
                Next
            Next


            ' Siji_Alfa and Siji_Beta both default to 1.0.
            Me.Siji_Alfa = 1.0
            Me.Siji_Beta = 1.0
            Me.Siji_Yaita1Kankaku = 0.0

        End Sub
    End Structure

    ''' <summary>
    ''' count is a scalar; every array is sized by Init from one n. The two Copy overloads clone a
    ''' whole value or move one entry between values.
    ''' </summary>
    Public Structure Yaita_Data
        ''' <summary>
        ''' Init resets count to 0 regardless of the array size, so count and array length are
        ''' independent.
        ''' </summary>
        Public count As Integer
        Public no() As Integer
        Public nm() As String
        Public ZZ() As Double
        Public II() As Double
        Public mPCFlag() As Integer
        Public Mr() As Double
        Public mMu(,) As Double
        Public W() As Double
        Public m_A() As Double
        Public dsw() As Double
        Public ysw() As Integer
        Public usw() As Integer
        Public ht() As Double
        Public Alfa(,) As Double

        ''' <summary>
        ''' Init(n) gives n + 1 slots per array (mMu 2 x (n + 1), Alfa (n + 1) x 5) and resets count
        ''' to 0; existing contents are discarded.
        ''' </summary>
        Public Sub Init(ByVal n As Integer)

            ' ReDim discards earlier contents and refills with defaults: 0 or 0.0 for numbers and
            ' Nothing for the nm strings.
            ReDim Me.no(n)
            ReDim Me.nm(n)
            ReDim Me.ZZ(n)
            ReDim Me.II(n)
            ReDim Me.mPCFlag(n)
            ReDim Me.Mr(n)
            ReDim Me.mMu(1, n)
            ReDim Me.W(n)
            ReDim Me.m_A(n)
            ReDim Me.dsw(n)
            ReDim Me.ysw(n)
            ReDim Me.usw(n)
            ReDim Me.ht(n)
            ReDim Me.Alfa(n, 4)
            Me.count = 0

        End Sub

        ''' <summary>
        ''' Clones every array, so nothing is shared with NYD; NYD must have been through Init.
        ''' </summary>
        Public Sub Copy(ByVal NYD As Yaita_Data)


            ' count is copied, and the arrays are cloned at the source's size.
            Me.count = NYD.count
            Me.no = CType(NYD.no.Clone, Integer())
            ' The String array is cloned as well; .NET strings are immutable, so sharing the
            ' string objects cannot carry edits between the two values.
            Me.nm = CType(NYD.nm.Clone, String())

            Me.ZZ = CType(NYD.ZZ.Clone, Double())
            Me.II = CType(NYD.II.Clone, Double())
            Me.mPCFlag = CType(NYD.mPCFlag.Clone, Integer())
            Me.Mr = CType(NYD.Mr.Clone, Double())
            Me.mMu = CType(NYD.mMu.Clone, Double(,))
            Me.W = CType(NYD.W.Clone, Double())
            Me.m_A = CType(NYD.m_A.Clone, Double())
            Me.dsw = CType(NYD.dsw.Clone, Double())

            Me.ysw = CType(NYD.ysw.Clone, Integer())
            Me.usw = CType(NYD.usw.Clone, Integer())

            Me.ht = CType(NYD.ht.Clone, Double())

            Me.Alfa = CType(NYD.Alfa.Clone, Double(,))
        End Sub
        ''' <summary>
        ''' Copies entry n of NYD into slot m of this value; m and n must each be within their own
        ''' arrays.
        ''' </summary>
        Public Sub Copy(ByVal m As Integer, ByVal n As Integer, ByVal NYD As Yaita_Data)

            ' The single-entry copy writes into existing slots; it does not resize the arrays or
            ' change count.
            Me.no(m) = NYD.no(n)
            Me.nm(m) = NYD.nm(n)

            Me.ZZ(m) = NYD.ZZ(n)
            Me.II(m) = NYD.II(n)
            Me.mPCFlag(m) = NYD.mPCFlag(n)
            Me.Mr(m) = NYD.Mr(n)

            Me.mMu(0, m) = NYD.mMu(0, n)
            Me.mMu(1, m) = NYD.mMu(1, n)
            Me.W(m) = NYD.W(n)
            Me.m_A(m) = NYD.m_A(n)
            Me.dsw(m) = NYD.dsw(n)
            Me.ysw(m) = NYD.ysw(n)
            Me.usw(m) = NYD.usw(n)
            Me.ht(m) = NYD.ht(n)
            ' Alfa's second bound is 4, so k runs 0 to 4 to cover all five columns of row n.
            For k As Integer = 0 To 4
                Me.Alfa(m, k) = NYD.Alfa(n, k)
            Next

        End Sub
    End Structure

    ''' <summary>
    ''' Two scalars, so assignment gives an independent copy; ini zeroes both.
    ''' </summary>
    Public Structure PZN_Para
        Public Sw As Integer
        Public P As Double

        Public Sub ini()
            Me.Sw = 0
            Me.P = 0.0
        End Sub

    End Structure


    ''' <summary>
    ''' Scalars, four PointF values and five arrays. Plain assignment shares PU, PS, LU, LS and
    ''' NuriSw; the PointF members copy as values.
    ''' </summary>
    Public Structure PZY_Para
        Public Sw As Integer
        ''' <summary>
        ''' KN and DPN are set to 0 only by ini with N = 0; a positive N leaves them unchanged.
        ''' </summary>
        Public KN As Integer    '点数 +1
        Public DPN As Integer    '点数 +1
        Public PU() As Double
        Public PS() As Double
        Public LU() As Double
        Public LS() As Double

        Public EtcPH As PointF
        Public EtcPV As PointF
        Public YoZen As PointF        '前面要素
        Public YoKou As PointF        '後面要素
        Public YoBPtn As Integer
        Public Fu As Double
        Public NuriSw() As Integer

        ''' <summary>
        ''' N = 0 also resets Sw, KN, DPN and Fu; a positive N only resizes the arrays and keeps
        ''' those four. Either way ReDim discards the old PU, PS, LU, LS and NuriSw contents.
        ''' </summary>
        Public Sub ini(Optional ByVal N As Integer = 0)
            If N = 0 Then
                Me.Sw = 0
                Me.KN = 0    '点数 +1
                Me.DPN = 0    '点数 +1
                ' Fu is reset to 1.0, not 0, and only when N = 0.
                Me.Fu = 1.0
            End If
            ' ReDim(N) gives N + 1 slots; the loop clears 0 to N - 1 and the last slot keeps the
            ' 0.0 from ReDim. With N = 0 the loop does not run.
            ReDim Me.PU(N)
            ReDim Me.PS(N)
            ReDim Me.LU(N)
            ReDim Me.LS(N)

            ' The four PointF members and YoBPtn are reset whatever N is.
            Me.EtcPH.X = 0.0
            Me.EtcPH.Y = 0.0
            Me.EtcPV.X = 0.0
            Me.EtcPV.Y = 0.0

            Me.YoZen.X = 0.0
            Me.YoZen.Y = 0.0

            Me.YoKou.X = 0.0
            Me.YoKou.Y = 0.0
            Me.YoBPtn = 0
            ' NuriSw is sized like the four Double arrays, N + 1 slots.
            ReDim Me.NuriSw(N)
            For nc As Integer = 0 To N - 1
                Me.PU(nc) = 0.0 : Me.PS(nc) = 0.0
                Me.LU(nc) = 0.0 : Me.LS(nc) = 0.0
                Me.NuriSw(nc) = 0
            Next
        End Sub

    End Structure


    ''' <summary>
    ''' S, N and PP; plain assignment shares PP.
    ''' </summary>
    Public Structure PP_Para

        Public S As Integer
        Public N As String
        Public PP() As Double

        Public Sub ini()
            Me.N = ""
            ' Four slots, each 999999.999 rather than zero; ini leaves S unchanged.
            ReDim PP(3)
            For n As Integer = 0 To 3
                Me.PP(n) = 999999.999
            Next
        End Sub

    End Structure


    ''' <summary>
    ''' All scalars, so assignment gives an independent copy; ini zeroes every field.
    ''' </summary>
    Public Structure Syousa_Para
        Public K1 As Double
        Public K2 As Double
        Public AN As Double
        Public BB As Double
        Public EE As Double
        Public HNT As Integer

        Public Sub ini()
            Me.K1 = 0.0
            Me.K2 = 0.0
            Me.AN = 0.0
            Me.BB = 0.0
            Me.EE = 0.0
            Me.HNT = 0
        End Sub
    End Structure
    ''' <summary>
    ''' KNo and two six-slot arrays; plain assignment shares SumV and SumM.
    ''' </summary>
    Public Structure KoYaExport_Para
        Public KNo As Integer
        Public SumV() As Double
        Public SumM() As Double

        Public Sub ini()
            ' KNo starts at -1, while SumV and SumM get six zeros each.
            Me.KNo = -1
            ReDim SumV(5)
            ReDim SumM(5)
            For i As Integer = 0 To 5
                Me.SumV(i) = 0.0
                Me.SumM(i) = 0.0
            Next
        End Sub
    End Structure


#End Region

End Module
