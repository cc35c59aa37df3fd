''' <summary>
''' Holds one material's data: a list of plate thicknesses, a name, three allowable stresses, two
''' type codes and an RGBA colour. The full constructor sets every field, while the empty one keeps
''' the field defaults.
''' </summary>
Public Class NakaUraM
    Public SlT As New List(Of Double) '材料の板厚
    Public Name As String = "" '材料名
    Public Ng1 As Double = 18 '許容応力1
    Public Ng2 As Double = 10 '許容応力2
    Public Ng3 As Double = 20 '許容応力3
    Public GmTp As Integer = 2 '強度分類
    Public SnkTp As Integer = 0 '専用枠か汎用枠か 0:No Select 1:専用枠 2:汎用枠
    ''' <summary>
    ''' R, G and B start at 0 and A at 1.
    ''' </summary>
    Public R As Integer = 0
    Public G As Integer = 0
    Public B As Integer = 0
    Public A As Double = 1 '色

    Public Sub New()

    End Sub

    Public Sub New(ByVal newSlT As List(Of Double), ByVal newNm As String, ByVal newG1 As Double, ByVal newG2 As Double, ByVal newG3 As Double, newGTp As Integer, newSTp As Integer, ByVal newR As Integer, ByVal newG As Integer, ByVal newB As Integer, ByVal newA As Double)
        ' Copies each thickness into this object's own list, so later changes to the caller's list
        ' do not reach it.
        For i As Integer = 0 To newSlT.Count - 1
            Me.SlT.Add(newSlT(i)) '材料の板厚
        Next
        Me.Name = newNm '材料名
        Me.Ng1 = newG1 '許容応力1
        Me.Ng2 = newG2 '許容応力2
        Me.Ng3 = newG3 '許容応力3
        Me.GmTp = newGTp
        Me.SnkTp = newSTp
        Me.R = newR
        Me.G = newG
        Me.B = newB
        Me.A = newA
    End Sub
End Class
