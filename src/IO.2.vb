' Writes a Shift-JIS text file made of sections, each starting with a heading line wrapped in ##
' markers. The values come from module-level state: YFileVer, Kyo_FILE, Jo, Yaita, KNy and
' Fusyoku_Input. Most value lines hold comma-terminated formatted numbers followed by a Japanese
' label, and each line is written in a fixed order.
Option Strict On
Imports System.IO
Imports OpenTK

Partial Module IO

    Public Function Write_矢板式VC用CSVファイル_Stream(ByVal DataFileName As String) As Object
        Dim sc As String = ","
        Dim i As Integer

        ' The False argument overwrites any existing file, and the Using block closes the writer
        ' even if a write throws.
        Using sw = New System.IO.StreamWriter(DataFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

            sw.WriteLine("##バージョン##")
            sw.WriteLine(Format(YFileVer, "0"))
            sw.WriteLine("##ファイル名##")
            sw.WriteLine(Path.GetFileNameWithoutExtension(Kyo_FILE))

            sw.WriteLine("##検討条件##")
            Dim iii As Integer = 0
            ' Any non-zero Kento方法 collapses to 1, so this section only ever holds 0 or 1.
            If Jo.Kento方法 <> 0 Then iii = 1
            sw.WriteLine(Format(iii, "0"))

            '** 形状寸法
            sw.WriteLine("##形状寸法##")
            ' Each value gets a trailing comma and WriteLine appends the label, so 12.5 becomes
            ' "12.500,矢板長(埋込長を除く)(m)".
            sw.Write(Format(Yaita.YaitaChou, "0.000") & sc)
            sw.WriteLine("矢板長(埋込長を除く)(m)")

            sw.WriteLine("##矢板条件##")
            sw.Write(Format(Yaita.Keisiki, "0") & sc)
            sw.WriteLine("矢板形式")
            sw.Write(Format(Yaita.ZaiUUU, "0") & sc)
            sw.WriteLine("材質U形Z形")
            sw.Write(Format(Yaita.ZaiHat, "0") & sc)
            sw.WriteLine("材質ハット形")
            sw.Write(Format(Yaita.ZaiKou, "0") & sc)
            sw.WriteLine("材質鋼管矢板")
            sw.Write(Format(Yaita.KyoyouOu(0), "0.0") & sc)
            sw.Write(Format(Yaita.KyoyouOu(1), "0.0") & sc)
            sw.Write(Format(Yaita.KyoyouOu(2), "0.0") & sc)
            sw.WriteLine("許容応力度(常時、地震時、異常時)(N/mm2)")
            sw.Write(Format(Yaita.KouFukuOu, "0.0") & sc)
            sw.WriteLine("降伏応力度(N/mm2)")
            sw.Write(Format(Yaita.YanguK, "0.000") & sc)
            sw.WriteLine("ヤング係数(kN/mm2)")

            sw.WriteLine("##選択矢板##")
            ' SIndex is passed through KNy.no, so the identifier is written rather than the index
            ' itself.
            sw.Write(Format(KNy.no(Yaita.SIndex), "0") & sc)
            sw.WriteLine("識別番号")

            '胸壁
            Dim selectYaitaNo As Integer = 0
            ' The codes do not follow the branch order: ysw 2 gives 4, and the two pipe forms give
            ' 2 and 3; an unmatched ysw under Keisiki 0 leaves 0.
            If Yaita.Keisiki = 0 Then
                If KNy.ysw(Yaita.SIndex) = 0 Then
                    selectYaitaNo = 0   ' "U形"
                ElseIf KNy.ysw(Yaita.SIndex) = 1 Then
                    selectYaitaNo = 1   ' "ハット形"
                ElseIf KNy.ysw(Yaita.SIndex) = 2 Then
                    selectYaitaNo = 4   ' "三点U形"
                End If
            ElseIf Yaita.Keisiki = 1 Then
                selectYaitaNo = 2        '鋼管円筒形
            Else
                selectYaitaNo = 3        '鋼管異形
            End If
            ' This line is bare, with no comma or label.
            sw.WriteLine(Format(selectYaitaNo, "0"))

            sw.WriteLine("##腐食##")
            sw.Write(Format(Yaita.K_FusyokuSw, "0") & sc)
            sw.WriteLine("腐食後の断面性能算出方法")
            sw.Write(Format(Yaita.K_YukoKetaN, "0") & sc)
            sw.WriteLine("断面性能有効桁数")
            sw.Write(Format(Yaita.K_MaruSw, "0") & sc)
            sw.WriteLine("丸め方法")

            sw.WriteLine("##腐食範囲##")
            ' Because this is fixed at 0, only the first case pattern is written.
            Dim CasePtn As Integer = 0
            sw.Write(Format(Fusyoku_Input(CasePtn).np, "0") & sc)
            sw.WriteLine("層数")
            ' Writes one line per layer; if np is 0 or less, only the count line appears.
            For i = 0 To Fusyoku_Input(CasePtn).np - 1
                sw.Write(Format(Fusyoku_Input(CasePtn).StLv(i), "0.000") & sc)   ' 上限
                sw.Write(Format(Fusyoku_Input(CasePtn).Dval(i), "0.000") & sc)   ' 腐食速度
                sw.Write(Format(Fusyoku_Input(CasePtn).Bsyk(i), "0") & sc)       ' 電気防食Sw
                sw.Write(Format(Fusyoku_Input(CasePtn).Tgr(i), "0.0") & sc)      ' 低減率
                sw.WriteLine("上限(m)、腐食速度(mm)、電気防食Sw、低減率(%)")
            Next

        End Using

    End Function

End Module
