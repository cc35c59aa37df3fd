' Shared helpers: a level lookup per case and level slot, a drive change and a text encoding that
' both depend on the runtime, and a search for the case that has a given Jou. GetFDL and Get_Jou
' read the global Kento array, and GetFDL also reads Ha, Siji, TenbaLv and TeimenLv.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module KyoComFunc
    ''' <summary>
    ''' Chooses a level by Kento(KNo).DLPtn(DLSw): 0 gives DL(0), 1 gives DL(1), 3 gives the slot's
    ''' own DL(DLSw), 4 gives TenbaLv, and any other value gives TeimenLv. Pattern 2 means DL(0)
    ''' plus half of Ha(KNo).H only for slots 2 and 5; slots 3 and 6 fall to TeimenLv. Slots 0, 1, 4
    ''' and negative slots match no branch and return 0.
    ''' </summary>
    Public Function GetFDL(ByVal KNo As Integer, ByVal DLSw As Integer) As Double
        If DLSw = 2 Then
            If Kento(KNo).DLPtn(DLSw) = 0 Then
                GetFDL = Kento(KNo).DL(0)
            ElseIf Kento(KNo).DLPtn(DLSw) = 1 Then
                GetFDL = Kento(KNo).DL(1)
            ElseIf Kento(KNo).DLPtn(DLSw) = 2 Then
                ' For example, DL(0) 1.2 and H 3.0 give 2.7, which is then passed to funMarume.
                GetFDL = funMarume(Kento(KNo).DL(0) + Ha(KNo).H / 2, 0.001, 0)
            ElseIf Kento(KNo).DLPtn(DLSw) = 3 Then
                GetFDL = Kento(KNo).DL(DLSw)
            ElseIf Kento(KNo).DLPtn(DLSw) = 4 Then
                GetFDL = TenbaLv
            Else
                GetFDL = TeimenLv
            End If
        ElseIf DLSw = 3 Then
            If Kento(KNo).DLPtn(DLSw) = 0 Then
                GetFDL = Kento(KNo).DL(0)
            ElseIf Kento(KNo).DLPtn(DLSw) = 1 Then
                GetFDL = Kento(KNo).DL(1)
            ElseIf Kento(KNo).DLPtn(DLSw) = 3 Then
                GetFDL = Kento(KNo).DL(DLSw)
            ElseIf Kento(KNo).DLPtn(DLSw) = 4 Then
                GetFDL = TenbaLv
            Else
                GetFDL = TeimenLv
            End If
        ElseIf DLSw = 5 Then
            ' With Siji.LebelSw 0, slot 5 returns DL(1) whatever its pattern.
            If Siji.LebelSw = 0 Then
                GetFDL = Kento(KNo).DL(1)
            ElseIf Kento(KNo).DLPtn(DLSw) = 0 Then
                GetFDL = Kento(KNo).DL(0)
            ElseIf Kento(KNo).DLPtn(DLSw) = 1 Then
                GetFDL = Kento(KNo).DL(1)
            ElseIf Kento(KNo).DLPtn(DLSw) = 2 Then
                GetFDL = funMarume(Kento(KNo).DL(0) + Ha(KNo).H / 2, 0.001, 0)
            ElseIf Kento(KNo).DLPtn(DLSw) = 3 Then
                GetFDL = Kento(KNo).DL(DLSw)
            ElseIf Kento(KNo).DLPtn(DLSw) = 4 Then
                GetFDL = TenbaLv
            Else
                GetFDL = TeimenLv
            End If
        ElseIf DLSw = 6 Then
            If Kento(KNo).DLPtn(DLSw) = 0 Then
                GetFDL = Kento(KNo).DL(0)
            ElseIf Kento(KNo).DLPtn(DLSw) = 1 Then
                GetFDL = Kento(KNo).DL(1)
            ElseIf Kento(KNo).DLPtn(DLSw) = 3 Then
                GetFDL = Kento(KNo).DL(DLSw)
            ElseIf Kento(KNo).DLPtn(DLSw) = 4 Then
                GetFDL = TenbaLv
            Else
                GetFDL = TeimenLv
            End If
        ElseIf DLSw >= 7 Then
            ' Slots 7 and above defer to slot 2 or 3 for patterns 0 and 1. Those slots never
            ' recurse, so there is at most one level of recursion. Any pattern other than 0, 1 or
            ' 3 returns 0.
            If Kento(KNo).DLPtn(DLSw) = 0 Then
                GetFDL = GetFDL(KNo, 2)
            ElseIf Kento(KNo).DLPtn(DLSw) = 1 Then
                GetFDL = GetFDL(KNo, 3)
            ElseIf Kento(KNo).DLPtn(DLSw) = 3 Then
                GetFDL = Kento(KNo).DL(DLSw)
            End If
        End If
    End Function

    ''' <summary>
    ''' Stands for VB ChDrive: where paths have no drive letter (Mono on Linux) there is no drive to
    ''' change, and VB's ChDrive would throw.
    ''' </summary>
    Public Sub ChDrive(ByVal Drive As String)
        If System.IO.Path.VolumeSeparatorChar = ":"c Then VB.FileSystem.ChDrive(Drive)
    End Sub

    ''' <summary>
    ''' The encoding of VB's sequential files (FileOpen with Input/LineInput/PrintLine): the ANSI code
    ''' page (Shift-JIS on Japanese Windows), but always UTF-8 in Mono's runtime. Files that those
    ''' readers read back are written in it.
    ''' </summary>
    Public Function FileIOEncoding() As System.Text.Encoding
        ' The Mono.Runtime type resolves only under Mono. UTF8Encoding(False) writes no byte order
        ' mark.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Return New System.Text.UTF8Encoding(False)
        Return System.Text.Encoding.Default
    End Function

    ''' <summary>
    ''' Returns the lowest case index whose Sw is nonzero and whose Jou equals JouNo, or -1 if none
    ''' matches.
    ''' </summary>
    Function Get_Jou(JouNo As Integer) As Integer
        For KNo = 0 To KNTMAX - 1
            If Kento(KNo).Sw <> 0 AndAlso Kento(KNo).Jou = JouNo Then
                Return KNo
            End If
        Next KNo
        Return -1
    End Function

End Module
