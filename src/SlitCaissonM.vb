''' <summary>
''' Builds its 3D model by passing the same plot parts and flag to its two CaissonM members, Y
''' first, then N.
''' </summary>
Public Class SlitCaissonM
    Inherits WgvBlockInfo
    Public Y As CaissonM = New CaissonM()
    Public N As CaissonM = New CaissonM()
    Public Overrides Sub Make3DModel(ByVal Plt As AsPltParts, ByVal psFlag As Integer)
        Y.Make3DModel(Plt, psFlag)
        N.Make3DModel(Plt, psFlag)
    End Sub
End Class
