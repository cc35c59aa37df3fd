' Defines the block data a 3D model is built from. WgvBlock holds a list of WgvBlockInfo entries.
' Each entry carries a size, a placement, an RGBA colour and a shape code GmTp, and must supply
' its own Make3DModel that draws into an AsPltParts. Kaikoubu, Kakufuku and KakufukuInp are plain
' value holders whose constructors either zero every field or copy the arguments. Kakufuku and
' KakufukuInp also test their inputs against a 0.0001 threshold.
Imports OpenTK

Public Class WgvBlock
    Public Item As List(Of WgvBlockInfo)
    Public Sub New()
        Item = New List(Of WgvBlockInfo)
        Item.Clear()
    End Sub


End Class

Public MustInherit Class WgvBlockInfo
    Public Tp As Integer   'blocktype
    Public Name As String   'blockname
    Public GmTp As Integer '=1:box,2:cylinder,3:Kakufuku,4:Kaikoubu, 5:四角柱回転(上面だけ)
    Public BNo As Integer
    Public Wt1 As Double   '横幅              width
    Public Wt2 As Double   '奥行き            depth
    Public Wt3 As Double   '高さ              height
    Public PlaceP As Vector3d
    Public BlkNoP As Vector3d
    ''' <summary>
    ''' The constructor does not set the colour components, so they start at 0 (clA at 0.0) until a
    ''' caller assigns them.
    ''' </summary>
    Public clR As Integer
    Public clG As Integer
    Public clB As Integer
    Public clA As Double
    Public Sub New()
        Tp = 0 : Name = "" : GmTp = 0 : BNo = 0
        Wt1 = 18.0 : Wt2 = 10.0 : Wt3 = 20.0    '初期形状は高さ20cmの高欄
        PlaceP = New Vector3d(0.0, 0.0, 0.0)
        BlkNoP = New Vector3d(0.0, 0.0, 0.0)
    End Sub

    ''' <summary>
    ''' Each concrete block type must implement this to produce its own geometry into Plt.
    ''' </summary>
    Public MustOverride Sub Make3DModel(ByVal Plt As AsPltParts, ByVal psFlag As Integer)

End Class

Public Class Kaikoubu
    Public VHsw As Integer
    Public Dist As Double
    Public Height As Double
    Public Width As Double
    Public Pitch As Double
    Public Notch As Double

    Public Sub New()
        VHsw = 0
        Dist = 0.0
        Height = 0.0
        Width = 0.0
        Pitch = 0.0
        Notch = 0.0
    End Sub

    Public Sub New(ByVal newVH As Integer, ByVal newDist As Double, ByVal newHeight As Double, ByVal newWidth As Double, _
                   ByVal newPitch As Double, ByVal newNotch As Double)
        Dist = newDist
        Height = newHeight
        Width = newWidth
        Pitch = newPitch
        Notch = newNotch
        VHsw = newVH

    End Sub

End Class
Public Class Kakufuku
    ''' <summary>
    ''' Declared with upper bound 4, so the array has five slots; both constructors fill only T(0)
    ''' to T(3), and T(4) stays 0.
    ''' </summary>
    Public T(4) As Double
    Public S As Double
    Public Z As Double
    Public H As Double
    Public sw As Integer
    Public Sub New()
        T(0) = 0 : T(1) = 0 : T(2) = 0 : T(3) = 0
        S = 0 : Z = 0 : H = 0 : sw = 0

    End Sub

    Public Sub New(ByVal newTa As Double, ByVal newTb As Double, ByVal newTc As Double, ByVal newTd As Double, _
                   ByVal newS As Double, ByVal newZ As Double, ByVal newH As Double)
        T(0) = newTa : T(1) = newTb : T(2) = newTc : T(3) = newTd
        S = newS : Z = newZ : H = newH
        ' sw becomes 1 only when at least one of the four T values is above 0.0001 and H is also
        ' above 0.0001. For example, T=(0,0,0.5,0) with H=2 gives 1, but the same T with H=0 gives
        ' 0. S and Z do not affect sw.
        If (newTa > 0.0001 Or newTb > 0.0001 Or newTc > 0.0001 Or newTd > 0.0001) And newH > 0.0001 Then
            sw = 1
        Else
            sw = 0
        End If

    End Sub


End Class
Public Class KakufukuInp
    Public Sf As Double
    Public Sb As Double
    Public Sl As Double
    Public Sr As Double
    Public Kl As Double
    Public Kb As Double
    Public S As Double
    Public H As Double
    Public Z As Double
    Public Sub New()
        Sf = 0 : Sb = 0 : Sl = 0 : Sr = 0
        Kl = 0 : Kb = 0
        S = 0
        Z = 0 : H = 0

    End Sub
    Public Sub New(ByVal newSf As Double, ByVal newSb As Double, ByVal newSl As Double, _
                   ByVal newSr As Double, ByVal newKl As Double, ByVal newKb As Double, ByVal newS As Double, _
                   ByVal newZ As Double, ByVal newH As Double)
        ' And binds tighter than Or, so the inputs are discarded when all six side and K values
        ' are below 0.0001, or when S alone is below 0.0001. For example, Sf=1 with S=0 still
        ' clears everything. H is not assigned in that branch and keeps its default 0.
        If newSf < 0.0001 And newSb < 0.0001 And newSl < 0.0001 And newSr < 0.0001 And newKl < 0.0001 And newKb < 0.0001 Or newS < 0.0001 Then
            Sf = 0 : Sb = 0 : Sl = 0 : Sr = 0
            Kl = 0 : Kb = 0
            S = 0
            Z = 0
        Else
            Sf = newSf : Sb = newSb : Sl = newSl : Sr = newSr
            Kl = newKl : Kb = newKb
            S = newS
            Z = newZ : H = newH
        End If
    End Sub


End Class
