''' <summary>
''' Loads sheet-pile section catalogs from Shift-JIS comma-separated files, lists them in a combo
''' box, saves one user-defined section, and computes reduced section properties, allowable stress
''' and a stress check for sheet piles and steel pipe piles. Get_KoYaita_Data feeds seven numbered
''' files in turn to Read_KoYit_Data, which appends rows to the shared KNy and derives each row's
''' type codes from the file number; Set_List_Yaita then renders those rows. Set_yit_sw reads Yaita
''' and KNy to choose the type and material codes that set_sigma_yaita turns into an allowable
''' stress, and set_strs_Yaita compares that stress with the acting stress. yit_iz and kokn_iz both
''' round through funMarume and convert inertia to rigidity the same way.
''' </summary>
Module Mdl矢板

    ''' <summary>
    ''' Rows are appended after the current KNy.count, so calling this again without resetting KNy
    ''' appends the whole catalog a second time.
    ''' </summary>
    Public Sub Get_KoYaita_Data()

        Dim n As Integer = 7
        Dim wPath As String
        Dim filename As String

        ' Switching the current drive and directory lets the relative file names built below
        ' resolve inside Kyo_PATH.
        ChDrive(Kyo_PATH)
        ChDir(Kyo_PATH)
        filename = "YAITA.D0"
        ' With CatalogSw nonzero the YAITA00.D0 series is read instead; the loop adds 1 to 7,
        ' giving names such as YAITA.D03.
        If Yaita.CatalogSw <> 0 Then filename = "YAITA00.D0"
        For wkk As Integer = 1 To n
            wPath = filename & wkk
            ' The loop counter doubles as the ysw argument, so a row's type codes come from which
            ' file it was read from; sw 0 marks these rows as catalog rows.
            Call Read_KoYit_Data(wPath, 0, wkk, KNy)
        Next

    End Sub

    ''' <summary>
    ''' Fields used are 0 number, 1 name with double quotes trimmed, 2 ZZ, 3 to 7 Alfa(0..4), 8 ht,
    ''' 9 II, 12 W and 13 m_A; fields 10 and 11 are not read and Mr is always 0. Any exception, such
    ''' as a missing file or a short line, is caught silently; rows stored before it stay counted,
    ''' and the result is always 0.
    ''' </summary>
    Private Function Read_KoYit_Data(ByVal FileName As String, ByVal sw As Integer, ByVal ysw As Integer, ByRef NYD As Yaita_Data) As Integer

        Dim sLine As String
        Dim args() As String
        Dim tc As Integer
        Dim i As Integer

        Try

            Using sr As New System.IO.StreamReader(FileName _
                                        , System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' Writing starts at the existing count, which is what makes successive files
                ' accumulate in one NYD.
                tc = NYD.count
                Do While sr.Peek() >= 0
                    sLine = sr.ReadLine()
                    ' Only lines starting with # are skipped; a blank line is treated as data, its
                    ' split yields one element, reading args(1) throws, and the Catch ends that
                    ' file there.
                    If Mid(sLine, 1, 1) <> "#" Then
                        'カンマで分割して配列に格納する
                        args = sLine.Split(","c)
                        ' 配列から取り出して格納
                        NYD.no(tc) = Val(args(0))
                        NYD.nm(tc) = args(1).Trim(""""c)
                        NYD.ZZ(tc) = Val(args(2))
                        For i = 0 To 4
                            NYD.Alfa(tc, i) = Val(args(3 + i))
                        Next
                        NYD.ht(tc) = Val(args(8))
                        NYD.II(tc) = Val(args(9))
                        NYD.Mr(tc) = 0
                        NYD.W(tc) = Val(args(12))
                        NYD.m_A(tc) = Val(args(13))
                        NYD.dsw(tc) = sw

                        ' File number maps to ysw (0 U-type, 1 Z-type, 2 hat-type) and, for
                        ' U-types, usw (0 L, 1 normal, 2 wide, 3 improved, as Set_List_Yaita
                        ' labels them). Cases 3 and 5 do not write usw, so that slot keeps its
                        ' prior content; cases 8 and 9 are not reached from Get_KoYaita_Data
                        ' because it stops at 7.
                        Select Case ysw
                            Case 1 '矢板 U形    L
                                NYD.ysw(tc) = 0
                                NYD.usw(tc) = 1
                            Case 2 '矢板 U形    L
                                NYD.ysw(tc) = 0
                                NYD.usw(tc) = 0
                            Case 3 '矢板 Z形
                                NYD.ysw(tc) = 1
                            Case 4 '矢板 U形    広幅 
                                NYD.ysw(tc) = 0
                                NYD.usw(tc) = 2
                            Case 5 '矢板 ハット型
                                NYD.ysw(tc) = 2
                            Case 6 '矢板 改良型
                                NYD.ysw(tc) = 0
                                NYD.usw(tc) = 3
                            Case 7 '水中セミ控え杭  
                                NYD.ysw(tc) = 0
                                NYD.usw(tc) = 1
                            Case 8 '鋼管矢板  ハット型＋改良型   控え杭  
                                NYD.ysw(tc) = 0
                                NYD.usw(tc) = 3
                            Case 9 '鋼管矢板  UU      控え杭 
                                NYD.ysw(tc) = 0
                                NYD.usw(tc) = 1
                        End Select

                        ' Count is updated after every row so that a later exception still leaves
                        ' all completed rows visible.
                        tc += 1
                        NYD.count = tc

                    End If
                Loop
            End Using

        Catch ex As Exception

        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Pads the trimmed text with spaces to ln units as measured by LenB: sw 1 left-aligns (spaces
    ''' after), any other sw right-aligns (spaces before). Text longer than ln is dropped and ln
    ''' spaces are returned, e.g. width 12 into ln 10 gives ten blanks.
    ''' </summary>
    Public Sub addspace(ByVal dt As String, ByVal ln As Integer, ByVal sw As Integer, ByRef ans As String)
        Dim dln, ldif As Integer
        dln = LenB(Trim(dt))
        ldif = ln - dln
        If ldif < 0 Then
            ans = Space(ln)
        ElseIf sw = 1 Then
            ans = Trim(dt) & Space(ldif)
        Else
            ans = Space(ldif) & Trim(dt)
        End If
    End Sub

    ''' <summary>
    ''' Builds one fixed-width text row per entry: name left-aligned in 25, a type label, then W in
    ''' 10, II in 18 and ZZ in 18, right-aligned. Entries with no of 0 or less are skipped, so a
    ''' combo index equals the KNy index only while nothing before it was skipped.
    ''' </summary>
    Public Sub Set_List_Yaita(ByVal wCmb As ComboBox, ByVal wYD As Yaita_Data)

        Dim wOt, wOt1 As String

        wCmb.Items.Clear()
        wOt1 = ""
        For i As Integer = 0 To wYD.count - 1
            If wYD.no(i) > 0 Then
                wOt = ""
                ' wOt1 is reused as the by-reference output of every addspace call, so each result
                ' must be appended before the next call overwrites it.
                Call addspace(wYD.nm(i), 25, 1, wOt1)
                wOt = wOt & wOt1

                ' Rows with dsw 0 get a subtype label; every other dsw value gets a leading
                ' asterisk and only the main type.
                If wYD.dsw(i) = 0 Then
                    Select Case wYD.ysw(i)
                        Case 0
                            If wYD.usw(i) = 0 Then
                                wOt = wOt & "Ｕ形(L型)   "
                            ElseIf wYD.usw(i) = 1 Then
                                wOt = wOt & "Ｕ形(普通型)"
                            ElseIf wYD.usw(i) = 2 Then
                                wOt = wOt & "Ｕ形(広幅型)"
                            ElseIf wYD.usw(i) = 3 Then
                                wOt = wOt & "Ｕ形(改良型)"
                            End If
                        Case 1
                            wOt = wOt & " Ｚ形       "
                        Case 2
                            wOt = wOt & " ハット形   "
                        Case Else
                            wOt = wOt & " Ｕ形       "
                    End Select
                Else
                    Select Case wYD.ysw(i)
                        Case 0
                            wOt = wOt & "*Ｕ形       "
                        Case 1
                            wOt = wOt & "*Ｚ形       "
                        Case 2
                            wOt = wOt & "*ハット形   "
                        Case Else
                            wOt = wOt & "*Ｕ形       "
                    End Select
                End If

                ' Format with "#0" shows W as a whole number; II and ZZ use the empty format, i.e.
                ' default number text.
                Call addspace(Format(wYD.W(i), "#0"), 10, 2, wOt1)
                wOt = wOt & wOt1
                Call addspace(Format(wYD.II(i), ""), 18, 2, wOt1)
                wOt = wOt & wOt1
                Call addspace(Format(wYD.ZZ(i), ""), 18, 2, wOt1)
                wOt = wOt & wOt1

                wCmb.Items.Add(wOt)
            End If
        Next

        ' Index 0 is selected only when at least one row is listed.
        If wCmb.Items.Count > 0 Then wCmb.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Writes a header line, then a row count that is 1 only when Keisiki is 1 and 0 otherwise,
    ''' then that many rows from Yaita.Kxx. The field order (no, nm, II, ZZ, 0, W, m_A, dsw) and the
    ''' unquoted name differ from the layout Read_KoYit_Data parses. The file is overwritten;
    ''' returns 1 on any exception, else 0.
    ''' </summary>
    Public Function Save_Add_KoYit_Data(ByVal FileName As String) As Integer

        Dim sLine As String
        Dim t1 As Integer

        t1 = 1
        If Yaita.Keisiki <> 1 Then
            t1 = 0
        End If

        Try

            Using sw As New System.IO.StreamWriter(FileName, False _
                                        , System.Text.Encoding.GetEncoding("Shift-JIS"))

                'ヘッダー
                sLine = "<3.00>"
                sw.WriteLine(sLine)

                sLine = Format(t1, "0")
                sw.WriteLine(sLine)

                For i As Integer = 0 To t1 - 1
                    sLine = ""
                    sLine &= Yaita.Kxx.no(i).ToString & ","
                    sLine &= Yaita.Kxx.nm(i) & ","
                    sLine &= Yaita.Kxx.II(i).ToString & ","
                    sLine &= Yaita.Kxx.ZZ(i).ToString & ","
                    ' The Double 0.0 concatenates as the text "0", filling a fixed placeholder
                    ' column.
                    sLine &= 0.0 & ","
                    sLine &= Yaita.Kxx.W(i).ToString & ","
                    sLine &= Yaita.Kxx.m_A(i).ToString & ","
                    sLine &= Yaita.Kxx.dsw(i).ToString
                    sw.WriteLine(sLine)
                Next

            End Using

        Catch ex As Exception
            Return 1
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Derives the reduced section modulus zz, inertia ii, rigidity ei, reduction ratio zd and area
    ''' oa of a sheet pile. dsw 1 scales every property by a percentage tgn; otherwise the modulus
    ''' is reduced by an interpolated coefficient of the thickness ratio t2/t1. Returns 1 when the
    ''' reduced modulus is essentially zero, else 0.
    ''' </summary>
    Public Function yit_iz(ByVal dsw As Integer, _
                           ByVal ykou_mrm As Integer, _
                           ByVal ykou_kt As Integer, _
                           ByVal FSYK_SW As Integer, _
                           ByVal yung As Double, _
                           ByVal zz0 As Double, _
                           ByVal ii0 As Double, _
                           ByVal aa0 As Double, _
                           ByVal t1 As Double, _
                           ByVal t2 As Double, _
                           ByVal ht As Double, _
                           ByVal dlt() As Double, _
                           ByVal tgn As Double, _
                           ByRef zz As Double, _
                           ByRef ii As Double, _
                           ByRef ei As Double, _
                           ByRef zd As Double, _
                           ByRef alp As Double, _
                           ByRef mzz As Double, _
                           ByRef oa As Double) As Integer

        Dim hirag(4) As Double
        Dim i As Integer
        Dim dltk As Double
        Dim Z1, I1, Ii2 As Double
        Dim iketa As Double

        hirag(0) = 0.0
        hirag(1) = 0.25
        hirag(2) = 0.5
        hirag(3) = 0.75
        hirag(4) = 1.0
        Ii2 = aa0
        oa = aa0

        If dsw = 1 Then

            alp = 0.0           '傾斜角
            ' tgn is a percentage: tgn 80 gives zd 0.8, and values below 0.1 mean no reduction (zd
            ' 1).
            zd = tgn * 0.01
            If tgn < 0.1 Then
                zd = 1.0
            End If

            '-----振動のため断面積をたたく
            '-----剛度・C・C0はここでは未設定
            Z1 = zz0 * zd
            zz = zz0 * zd
            mzz = zz0 * zd
            I1 = ii0 * zd
            ii = ii0 * zd
            Ii2 = aa0 * zd
            oa = aa0 * zd

            ' On this early exit zz, ii and oa already hold the scaled but unrounded values and ei
            ' is not set.
            If Z1 < 0.0001 Then
                yit_iz = 1
                Exit Function
            End If

            ' Keeps ykou_kt significant digits: Z1 1234.5 with ykou_kt 3 gives floor(log10)=3,
            ' iketa 1, floor(123.45)*10 = 1230; with ykou_mrm nonzero the scaled value goes
            ' through funMarume with unit 1 instead of Math.Floor. I1 must be positive here, since
            ' only Z1 is checked.
            If ykou_kt > 0 Then
                iketa = CInt(Math.Floor(Log10(Z1))) + 1 - ykou_kt
                If ykou_mrm = 0 Then
                    Z1 = Math.Floor(Z1 / 10 ^ iketa) * 10 ^ iketa
                Else
                    Z1 = funMarume(Z1 / 10 ^ iketa, 1, 0) * 10 ^ iketa
                End If

                iketa = CInt(Math.Floor(Log10(I1))) + 1 - ykou_kt
                If ykou_mrm = 0 Then
                    I1 = Math.Floor(I1 / 10 ^ iketa) * 10 ^ iketa
                Else
                    I1 = funMarume(I1 / 10 ^ iketa, 1, 0) * 10 ^ iketa
                End If
            End If

            zz = funMarume(Z1, 1, 0)


            ii = funMarume(I1, 1, 0)
            oa = funMarume(Ii2, 0.1, 0)

            ' Multiplying by 10^6 and 10^-8 nets a factor of 0.01, so yung 200000 gives ei = 2000
            ' * ii.
            ei = yung * 10 ^ 6 * ii * 10 ^ (-8)

            yit_iz = 0

            Exit Function

        End If

        ' alp is the ratio of the two thicknesses, 0 when t1 is 0, kept to 0.01 so it lines up
        ' with the hirag breakpoints.
        If t1 = 0 Then
            alp = 0
        Else
            alp = t2 / t1
        End If
        alp = funMarume(alp, 0.01, 0)

        ' Finds the first breakpoint at or above alp; alp must lie in 0 to 1 for i to stay within
        ' hirag.
        For i = 1 To 4
            If hirag(i) >= alp Then
                Exit For
            End If
        Next
        ' Linear interpolation of dlt between breakpoints: alp 0.6 stops at i 3 (0.75), so with
        ' dlt(2)=10 and dlt(3)=14, dltk = 10 + (4/0.25)*0.1 = 11.6.
        dltk = dlt(i - 1) + (dlt(i) - dlt(i - 1)) / (hirag(i) - hirag(i - 1)) * (alp - hirag(i - 1))

        ' The modulus drops by dltk per unit of t1, e.g. zz0 1500, dltk 11.6, t1 2 gives mzz
        ' 1476.8.
        mzz = zz0 - dltk * t1
        zz = funMarume(mzz, 0.1, 0)

        If zz < 0.0001 Then
            yit_iz = 1
            Exit Function
        End If

        zd = funMarume(zz / zz0, 0.01, 0)
        ' FSYK_SW 0 recomputes ii from zz times the lever arm ht minus the mean thickness, over 10
        ' (ii0 when t1 is 0), scales only oa by zd, then reports zd as 1. Otherwise zz and ii are
        ' both zz0 and ii0 scaled by zd.
        If FSYK_SW = 0 Then
            If t1 = 0 Then
                ii = ii0
            Else
                ii = zz * (ht - (t1 + t2) / 2) / 10
            End If
            If ykou_kt > 0 Then
                iketa = CInt(Math.Floor(Log10(zz))) + 1 - ykou_kt
                If ykou_mrm = 0 Then
                    zz = Math.Floor(zz / 10 ^ iketa) * 10 ^ iketa
                Else
                    zz = funMarume(zz / 10 ^ iketa, 1, 0) * 10 ^ iketa
                End If

                iketa = CInt(Math.Floor(Log10(ii))) + 1 - ykou_kt
                If ykou_mrm = 0 Then
                    ii = Math.Floor(ii / 10 ^ iketa) * 10 ^ iketa
                Else
                    ii = funMarume(ii / 10 ^ iketa, 1, 0) * 10 ^ iketa
                End If
            End If

            zz = funMarume(zz, 1, 0)

            ii = funMarume(ii, 1, 0)
            oa = funMarume(oa * zd, 0.1, 0)
            zd = 1.0
        Else
            '-----振動のため断面積をたたく
            '-----剛度・C・C0はここでは未設定
            Z1 = zz0 * zd
            I1 = ii0 * zd

            If ykou_kt > 0 Then
                iketa = CInt(Math.Floor(Log10(Z1))) + 1 - ykou_kt
                If ykou_mrm = 0 Then
                    Z1 = Math.Floor(Z1 / 10 ^ iketa) * 10 ^ iketa
                Else
                    Z1 = funMarume(Z1 / 10 ^ iketa, 1, 0) * 10 ^ iketa
                End If

                iketa = CInt(Math.Floor(Log10(I1))) + 1 - ykou_kt
                If ykou_mrm = 0 Then
                    I1 = Math.Floor(I1 / 10 ^ iketa) * 10 ^ iketa
                Else
                    I1 = funMarume(I1 / 10 ^ iketa, 1, 0) * 10 ^ iketa
                End If
            End If

            zz = funMarume(Z1, 1, 0)
            ii = funMarume(I1, 1, 0)

            oa = funMarume(oa * zd, 0.1, 0)

        End If

        ei = yung * 10 ^ 6 * ii * 10 ^ (-8)

        ' The name concatenates to AYITDMN000.csv in the current directory; it is overwritten on
        ' each call that reaches here, recording zz0, t1, dltk and mzz on one line.
        Dim fn As String = "AYITDMN" & 0 _
                    & 0 & 0 & ".csv"
        Dim iFileNo As Integer = FreeFile()
        Dim c As String = ","
        Using sw As New System.IO.StreamWriter(fn, False _
                                        , System.Text.Encoding.GetEncoding("Shift-JIS"))
            sw.Write(zz0 & c)
            sw.Write(t1 & c)
            sw.Write(dltk & c)
            sw.WriteLine(mzz)
        End Using

        yit_iz = 0

    End Function

    ''' <summary>
    ''' Computes pipe-pile section properties. The cross-section is two half-discs of outer
    ''' diameters t1x and t2x (dd less twice t1 or t2 scaled by 0.1) minus the circular bore tx; tt
    ''' must exceed both t1 and t2 by 0.01, else the result is 1.
    ''' </summary>
    Public Function kokn_iz(ByVal Bsw As Integer, _
  ByVal yung As Double, _
  ByVal tsw As Integer, _
  ByVal dd As Double, _
  ByVal tt As Double, _
  ByVal t1 As Double, _
  ByVal t2 As Double, _
 ByVal hnrsw As Integer, _
 ByVal hnr5 As Double, _
                        ByRef zz As Double, _
                        ByRef ii As Double, _
                        ByRef ei As Double, _
                        ByRef bd As Double, _
                        ByRef alp As Double, _
                        ByRef oa As Double)

        Dim t1x, t2x, tx, hnr, sArea, uArea, fArea, sw1, sw2, sw1A, sw2A, sw3, iii, uii, ss, sA, ubunji, ubunA As Double

        If t1 = 0 Then
            alp = 0.0           '傾斜角
        Else
            alp = t2 / t1
        End If
        alp = funMarume(alp, 0.01, 0)


        If tt < t1 + 0.01 Or tt < t2 + 0.01 Then
            kokn_iz = 1
            Exit Function
        End If

        ' dd and tt are scaled by 1/10 before use, while t1 and t2 are scaled by 0.1 inside the
        ' diameter formulas, so Get_hnr also receives the scaled dd.
        dd = dd / 10
        tt = tt / 10

        Call Get_hnr(hnrsw, dd, hnr5, hnr, bd)

        t1x = dd - 2 * t1 * 0.1
        t2x = dd - 2 * t2 * 0.1
        tx = dd - 2 * tt

        sArea = System.Math.PI * t1x * t1x / 8
        uArea = System.Math.PI * t2x * t2x / 8
        fArea = -System.Math.PI * tx * tx / 4

        ' Each half-disc centroid lies 2D/(3*pi) from the diameter, on opposite sides; the bore is
        ' centred and adds no moment, so ss is the combined centroid offset.
        sw1 = 2 * t1x / 3 / System.Math.PI
        sw2 = -2 * t2x / 3 / System.Math.PI

        sw1A = System.Math.PI * t1x ^ 4 / 128
        sw2A = System.Math.PI * t2x ^ 4 / 128
        sw3 = -System.Math.PI * tx ^ 4 / 64

        sA = sArea + uArea + fArea
        ss = (sArea * sw1 + uArea * sw2) / sA

        ' With Bsw 0 results are scaled by 100 over the width bd, e.g. bd 78 gives about 1.282;
        ' otherwise ubunji just holds bd and is not applied.
        If Bsw = 0 Then
            ubunji = 100 / bd
        Else
            ubunji = bd
        End If

        ' tsw 0 returns the full-ring inertia, zz = 2*ii/dd and oa = sA, without the width scaling
        ' and without setting ei.
        If tsw = 0 Then
            iii = ((dd ^ 4 - tx ^ 4) * System.Math.PI / 64)

            ii = funMarume(iii, 1, 0)
            zz = funMarume(ii * 2 / dd, 1, 0)
            oa = funMarume(sA, 0.1, 0)
            kokn_iz = 0
            Exit Function
        End If

        ' With no thickness loss, ii, zz and oa act as inputs too: each is computed only when the
        ' value passed in is below 0.001.
        If Math.Abs(t1) < 0.00001 And Math.Abs(t2) < 0.00001 Then
            If ii < 0.001 Then
                uii = funMarume(((dd ^ 4 - tx ^ 4) * System.Math.PI / 64), 1, 0)

                If Bsw = 0 Then
                    ii = funMarume(ubunji * uii, 1, 0)
                Else
                    ii = funMarume(uii, 1, 0)
                End If
            End If
            ei = yung * 10 ^ 6 * ii * 10 ^ (-8)

            If zz < 0.001 Then
                zz = funMarume(ii * 2 / dd, 1, 0)
            End If
            If (oa < 0.001) Then
                If Bsw = 0 Then
                    oa = funMarume(ubunji * sA, 0.1, 0)
                Else
                    oa = funMarume(sA, 0.1, 0)
                End If
            End If
            kokn_iz = 0
        Else
            iii = sw1A + sw2A + sw3 - sA * ss * ss
            If Bsw = 0 Then
                ii = funMarume(ubunji * iii, 1, 0)
            Else
                ii = funMarume(iii, 1, 0)
            End If

            ei = yung * 10 ^ 6 * ii * 10 ^ (-8)


            ' The section modulus uses the larger distance from the centroid to an outer fibre;
            ' equal diameters give ss 0 and ubunA t1x/2.
            If t2x / 2 + ss > t1x / 2 - ss Then
                ubunA = t2x / 2 + ss
            Else
                ubunA = t1x / 2 - ss
            End If
            zz = funMarume(ii / ubunA, 1, 0)

            If Bsw = 0 Then
                oa = funMarume(ubunji * sA, 0.1, 0)
            Else
                oa = funMarume(sA, 0.1, 0)
            End If

            If zz < 0.0001 Then
                kokn_iz = 1
            Else
                kokn_iz = 0
            End If
        End If

    End Function

    ''' <summary>
    ''' Picks a base stress from one of two tables (KG_SW nonzero selects the first) by the type and
    ''' material codes from Set_yit_sw. A nonzero override for the case wins; without one, Jo_Sw 1
    ''' and any other nonzero Jo_Sw use 1.5 times the base. E.g. KG_SW 0, codes 0 and 0, Jo_Sw 1
    ''' gives 180*1.5 = 270, returned as 270000.
    ''' </summary>
    Public Function set_sigma_yaita(ByVal Jo_Sw As Integer, ByVal KG_SW As Integer, ByVal Isig_Jou As Double, _
                            ByVal Isig_Jis As Double, ByVal Isig_Ijo As Double, ByVal Isig_Kou As Double) As Double

        Dim YaitaSw As Integer, ZairyoSW As Integer
        Dim wGae, wGa1, wGa2, wGa3, wGa4, sgm As Double

        Call Set_yit_sw(YaitaSw, ZairyoSW)

        If KG_SW Then
            wGae = 235
            wGa1 = 315
            wGa2 = 295
            wGa3 = 390
            wGa4 = 430
        Else
            wGae = 140
            wGa1 = 185
            wGa2 = 180
            wGa3 = 235
            wGa4 = 255
        End If

        If YaitaSw = 0 Or YaitaSw = 1 Then
            If ZairyoSW = 0 Then
                sgm = wGa2
            Else
                sgm = wGa3
            End If
        ElseIf YaitaSw = 2 Then
            If ZairyoSW = 0 Then
                sgm = wGa2
            ElseIf ZairyoSW = 1 Then
                sgm = wGa3
            Else
                sgm = wGa4
            End If
        Else
            If ZairyoSW = 0 Then
                sgm = wGae
            Else
                sgm = wGa1 '鋼管矢板
            End If
        End If

        If KG_SW Then
            If Math.Abs(Isig_Kou) < 0.0001 Then
                set_sigma_yaita = sgm
            Else
                set_sigma_yaita = Isig_Kou
            End If
        ElseIf Jo_Sw = 0 Then
            If Math.Abs(Isig_Jou) < 0.0001 Then
                set_sigma_yaita = sgm
            Else
                set_sigma_yaita = Isig_Jou
            End If
        ElseIf Jo_Sw = 1 Then
            If Math.Abs(Isig_Jis) < 0.0001 Then
                set_sigma_yaita = sgm * 1.5
            Else
                set_sigma_yaita = Isig_Jis
            End If
        Else
            If Math.Abs(Isig_Ijo) < 0.0001 Then
                set_sigma_yaita = sgm * 1.5
            Else
                set_sigma_yaita = Isig_Ijo
            End If
        End If

        set_sigma_yaita = set_sigma_yaita * 1000

        Exit Function

    End Function

    ''' <summary>
    ''' Keisiki 0 reads the type of the catalog row at SIndex, 1 the user section Kxx(0), anything
    ''' else fixes YaSw at 4. When the type is not 0 to 2, ZaSw is left untouched, which in
    ''' set_sigma_yaita means its initial 0.
    ''' </summary>
    Public Sub Set_yit_sw(ByRef YaSw As Integer, ByRef ZaSw As Integer)

        If Yaita.Keisiki = 0 Then
            YaSw = KNy.ysw(Yaita.SIndex)
            If YaSw = 0 Or YaSw = 1 Then
                ZaSw = Yaita.ZaiUUU
            ElseIf YaSw = 2 Then
                ZaSw = Yaita.ZaiHat
            End If
        ElseIf Yaita.Keisiki = 1 Then
            YaSw = Yaita.Kxx.ysw(0)
            If YaSw = 0 Or YaSw = 1 Then
                ZaSw = Yaita.ZaiUUU
            ElseIf YaSw = 2 Then
                ZaSw = Yaita.ZaiHat
            End If
        Else
            YaSw = 4
            ZaSw = Yaita.ZaiKou
        End If

    End Sub

    ''' <summary>
    ''' wRk.MmaxAL1 and wRk.zzz must be set beforehand; the acting stress is their quotient. Without
    ''' WKento the factors stay 1 and the check passes when sigmag &lt; sigba; with WKento the
    ''' factors come from BubunH30Ku_Ou(WJou) and it passes when MM*Sd/Rd &lt;= 1, e.g. 1.1*200/250
    ''' = 0.88.
    ''' </summary>
    Public Sub set_strs_Yaita(ByVal WJou As Integer, ByVal WKento As Integer, ByRef wRk As 応力Para)

        wRk.sigba = set_sigma_yaita(WJou, WKento, Yaita.KyoyouOu(0), Yaita.KyoyouOu(1), Yaita.KyoyouOu(2), Yaita.KouFukuOu)

        Dim GS As Double = 1
        Dim GR As Double = 1
        Dim MM As Double = 1

        If WKento Then
            GS = BubunH30Ku_Ou(WJou).GS
            GR = BubunH30Ku_Ou(WJou).GR
            MM = BubunH30Ku_Ou(WJou).MM

        End If

        wRk.Rk = wRk.sigba
        wRk.Rd = GR * wRk.Rk
        wRk.sigmag = wRk.MmaxAL1 / wRk.zzz
        wRk.Sk = wRk.sigmag
        wRk.Sd = GS * wRk.Sk
        wRk.mS_R = MM * (wRk.Sd / wRk.Rd)

        ' Hnt is cleared first so it ends as 1 only when the chosen check passes.
        wRk.Hnt = 0

        If WKento = 0 Then
            If wRk.sigmag < wRk.sigba Then wRk.Hnt = 1

        Else
            If wRk.mS_R <= 1 Then
                wRk.Hnt = 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets the joint width hnr from the joint code and the width bd = dd + hnr/10 to 0.1. Codes 0,
    ''' 1 and 2 need dd*dd/4 of at least 64 or 81 for the square root; codes outside 0 to 5 keep the
    ''' hnr passed in. E.g. code 3 with dd 60 gives hnr 18 and bd 78.
    ''' </summary>
    Public Function Get_hnr(ByVal hnrsw As Integer, ByVal dd As Double, ByVal hnr5 As Double, ByRef hnr As Double, ByRef bd As Double) As Integer

        If hnrsw = 0 Then
            hnr = (dd / 2 + 7.6 + Math.Sqrt(dd * dd / 4 - 64) - dd) * 10
        ElseIf hnrsw = 3 Then
            hnr = 180
        ElseIf hnrsw = 4 Then
            hnr = 247.8
        ElseIf hnrsw = 1 Then
            hnr = (dd / 2 + 8.55 + Math.Sqrt(dd * dd / 4 - 81) - dd) * 10
        ElseIf hnrsw = 2 Then
            hnr = (dd / 2 + 11 + Math.Sqrt(dd * dd / 4 - 81) - dd) * 10
        ElseIf hnrsw = 5 Then
            hnr = hnr5
        End If
        hnr = hnr / 10
        bd = funMarume(dd + hnr, 0.1, 0)

    End Function

End Module
