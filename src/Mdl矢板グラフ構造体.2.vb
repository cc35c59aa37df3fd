''' <summary>
''' Two drawing-setting structures. zm_kyit_fsk holds a number, a name, two sets of integer min,
''' max, pitch and division values, and a coefficient array; zm_joken holds a start point and two
''' scales. Each ini resets every field to zero or empty, and alf exists only after ini has run.
''' </summary>
Module Mdl矢板グラフ構造体

    Public Structure zm_kyit_fsk
        Dim no As Integer       '区画線No
        Dim nm As String        'NAME
        Dim tmin As Integer
        Dim tmax As Integer
        Dim tpit As Integer
        Dim tbun As Integer
        Dim ymin As Integer
        Dim ymax As Integer
        Dim ypit As Integer
        Dim ybun As Integer
        Dim alf() As Double


        '---------------------------------------------------------------------
        '	機能：構造体の初期化
        '	引数：
        '	戻値：
        '---------------------------------------------------------------------
        Public Sub ini()
            Me.no = 0
            Me.nm = ""
            Me.tmin = 0
            Me.tmax = 0
            Me.tpit = 0
            Me.tbun = 0
            Me.ymin = 0
            Me.ymax = 0
            Me.ypit = 0
            Me.ybun = 0
            ' alf gets five elements, indices 0 to 4, and each is set to 0.0.
            ReDim alf(4)
            Dim i As Integer
            For i = 0 To UBound(alf)
                alf(i) = 0.0#
            Next
        End Sub
    End Structure
    Public Structure zm_joken
        Dim zx As Double '図面開始点CL
        Dim zy As Double
        Dim kscl As Double '作図縮尺
        Dim lscl As Double
        Public Sub ini()
            zx = 0.0#
            zy = 0.0#
            kscl = 0.0#
            lscl = 0.0#
        End Sub

    End Structure

End Module
