''' <summary>
''' Holds program-wide state and shared type definitions: module-level arrays of parameter
''' structures, most indexed first by a slot from 0 to 9, plus value structures and integer enums.
''' Because this is a module, each field has one copy seen by every caller, so resizing or
''' overwriting an array here changes it for all readers. Jo_Para needs ini before SijiSw or Sindo
''' is indexed, since both arrays start unallocated.
''' </summary>
Module Kyo構造体
    Public PlkNum As Integer
    ''' <summary>
    ''' Upper bounds are inclusive, so this is 10 × 41 × 21 elements; Plk_Kaiseki keeps the outer
    ''' extents but has only 6 in the middle.
    ''' </summary>
    Public Plk(9, 40, 20) As HensuC.Block_Para
    Public Plk_Kaiseki(9, 5, 20) As HensuC.Block_Para
    ''' <summary>
    ''' 101 entries, 0 to 100.
    ''' </summary>
    Public Fdm(100) As Mdl矢板グラフ構造体.zm_kyit_fsk
    Public KNy As Yaita_Data
    Public PZN(9, 40) As PZN_Para
    Public PZY(9, 40) As PZY_Para
    ''' <summary>
    ''' Same element type as PZY but with a second bound of 5 instead of 40, so indexes valid for
    ''' PZY can overrun this array.
    ''' </summary>
    Public PZY_for_MSVR(9, 5) As PZY_Para
    Public Syousa(9, 4) As Syousa_Para
    Public PP(9, 40) As PP_Para
    Public KoYaExport(2) As KoYaExport_Para

    ''' <summary>
    ''' Copying a Jo_Para copies the array references, so the copy and the original share SijiSw and
    ''' Sindo until one side is ReDimmed.
    ''' </summary>
    Public Structure Jo_Para
        Public GName As String
        Public Kento方法 As Integer
        Public KisoPtn As Integer
        Public SijiSw() As Integer
        Public SindoSw As Integer
        Public Sindo() As Double
        Public SindoPtn As Integer
        Public SindoTsSw As Integer
        Public MaruSw As Integer
        Public BlockEnchoSw As Integer
        Public WXYSw As Integer
        Public KhAllFlg As Integer

        Public Sub ini()
            Me.GName = ""
            Me.Kento方法 = 0
            Me.KisoPtn = 0
            Me.MaruSw = 0
            Me.BlockEnchoSw = 0
            Me.WXYSw = 0
            ' Three switches with only the middle one on: 0, 1, 0.
            ReDim Me.SijiSw(2)
            Me.SijiSw(0) = 0
            Me.SijiSw(1) = 1
            Me.SijiSw(2) = 0
            Me.SindoSw = 0
            ' Unlike the other scalar switches, SindoTsSw starts at 1.
            Me.SindoTsSw = 1
            ' Three entries, each set to 0.1.
            ReDim Me.Sindo(2)
            For nc As Integer = 0 To 2
                Me.Sindo(nc) = 0.1
            Next
            Me.SindoPtn = 0
            Me.KhAllFlg = 0
        End Sub
    End Structure

    ''' <summary>
    ''' Members without a value number on from the previous one, so the trailing comments hold only
    ''' while nothing is inserted above them. 23 to 38 are the loads only the gravity-type result
    ''' display draws; Elt合計 is 40, so an array indexed by this enum needs 41 slots.
    ''' </summary>
    Enum enm外力
        Elt自重         '	0
        Elt浮力			'	1
        Elt慣性			'	2
        Elt主働			'	3
        EltVV主         '	4 
        Elt受働         '	5
        EltVV受         '	6
        Elt波圧			'	7
        Elt揚圧         '	8
        Elt静水         '	9
        Elt動水			'	10
        Elt他S1        ' 11
        Elt他S2        ' 12
        Elt他S3        ' 13
        Elt他S4        ' 14
        Elt他S5        ' 15
        Elt他BH1		' 16
        Elt他BH2		' 17
        Elt他BH3		' 18
        Elt他BV1		' 19
        Elt他BV2		' 20
        Elt他BV3		' 21
        Elt他杭B		' 22
        Elt増分主働     ' 23
        Eltkp           ' 24
        Elt慣性力躯体   ' 25
        Elt慣性力増分躯体 ' 26
        Elt地下水       ' 27
        Elt踏面載荷     ' 28
        Elt押え盛土     ' 29
        Elt主働側土圧   ' 30
        Elt受働側土圧   ' 31
        Elt鉛直力例     ' 32
        Elt常時の浮き   ' 33
        EltVW主         ' 34
        EltVW間詰め上   ' 35
        Elt分担力1      ' 36
        Elt分担力3      ' 37
        Elt間詰め上     ' 38

        Elt津波 = 39

        Elt合計 = 40

    End Enum

    ''' <summary>
    ''' Values are explicit and out of listing order, with 5 between 1 and 2 and 6 last, so stored
    ''' integers must be matched by value, not by position in the list.
    ''' </summary>
    Enum enm打設工法
        Elt打込工法打撃 = 0
        Elt打込工法バイブロハンマ = 1
        Elt中堀工法H29 = 5
        Elt中堀工法H24 = 2
        Elt埋込杭 = 3
        Eltジャイロプレスqd60N = 4
        Eltジャイロプレスqd4500 = 6
    End Enum

    Enum enm杭式計算方法
        Elt変位法         '	0
        Eltフレーム計算   '	1
        Eltチャンの方法   '	2
        EltC型地盤        '	3
        EltS型地盤        '	4
    End Enum

    Enum enm杭種
        Elt400        '	0
        Elt490        '	1
        EltSM490Y     '	2
        EltSM570      '	3
        EltNone       '	4
    End Enum

    Enum enm波圧
        Elt波圧重複波                     '	0
        Elt波圧砕波                       '	1
        Elt波圧合田式港湾                 '	2
        Elt津波谷本式港湾                 '	3
        Elt津波修正谷本式                 '	4
        Elt津波静水圧差による算定式       '	5
        Elt津波水工研提案式               '	6
        Elt津波式谷本式消波ブロック被覆堤 '	7
        Elt波圧合田式漁港                 '	8
        Elt津波フルード数                 '	9
        Elt津波遡上水深                   '	10
    End Enum

    Enum enm矢板形式
        EltKoYaCtlg   '	0
        EltKoYaInpt    '1
        EltKokanYaInpt   '2
    End Enum


#Region "部分係数"
    ''' <summary>
    ''' Implicit values run 0 to 16, so an array indexed by this enum needs 17 slots.
    ''' </summary>
    Enum enm部分係数重力式
        Elt自重RC         '	0
        Elt自重NC      '	1
        Elt自重Sand  '	2
        Elt浮力海側			'	3
        Elt浮力陸側         '	4
        Elt主働土圧H         '	5
        Elt主働土圧V			'	6
        Elt受働土圧H         '	7
        Elt受働土圧V         '	8
        Elt波力H			'	9
        Elt揚圧力Pu			'	10
        Elt静水圧海側         '	11
        Elt静水圧陸側			'	12
        Elt摩擦係数		 '  13 
        Elt照査用震度		'  14
        Elt構造物係数		'	15
        Elt上載荷重			'  16


    End Enum


    ''' <summary>
    ''' Implicit values run 0 to 11, so an array indexed by this enum needs 12 slots.
    ''' </summary>
    Enum enm部分係数杭式
        Elt水平力			'	0
        Elt鉛直力				'1
        Elt杭降伏強度			'2
        Elt地盤反力係数		' 3
        Elt構造解析係数応力				'4
        Elt構造解析係数支持力引抜杭		'5
        Elt構造解析係数支持力押込支持杭			'6
        Elt構造解析係数支持力押込摩擦杭	'7

        Elt断面力SKK400		'8
        Elt断面力SKK490		' 9
        Elt断面力SM490Y		' 10
        Elt断面力SM570      '11

    End Enum
#End Region
End Module
