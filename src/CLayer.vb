''' <summary>レイヤ（表示・色の単位）。BlockNoは属するブロックの番号(1～)</summary>
Public Class CLayer
    Public No As Integer
    Public Name As String = ""
    Public BlockNo As Integer = 1
    Public cR As Integer = 192
    Public cG As Integer = 192
    Public cB As Integer = 192
    Public cA As Double = 1.0
    Public Dispflag As Boolean = True '表示する

    ''' <summary>
    ''' Keeps the defaults: empty name, block 1, 192 for cR, cG and cB, and 1.0 for cA.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' CaissonM uses this form and passes Plt.Block.Count as the block number.
    ''' </summary>
    Public Sub New(ByVal newNo As Integer, ByVal newName As String, ByVal newBlockNo As Integer,
                   ByVal newR As Integer, ByVal newG As Integer, ByVal newB As Integer, ByVal newA As Double)
        No = newNo : Name = newName : BlockNo = newBlockNo
        cR = newR : cG = newG : cB = newB : cA = newA
    End Sub
End Class

''' <summary>ブロック（レイヤをまとめる単位）</summary>
Public Class CBlock
    Public No As Integer
    Public Name As String = ""
End Class
