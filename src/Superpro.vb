''' <summary>
''' SuperPro key (sx32w.dll) through SuperProNativeApi. Where the key library can't be loaded no
''' key is found.
''' </summary>
Public Class Superpro
    Private Const SP_SUCCESS As Short = 0
    ''' <summary>
    ''' Shared by FindKey and Release, so Release works on the packet that FindKey formatted and
    ''' initialized.
    ''' </summary>
    Private Packet(4095) As Byte
    Private Found As Boolean

    Public Function FindKey(ByVal DeveloperID As Integer, ByVal ServerName As String) As Boolean
        Found = False
        Try
            Dim Size As Integer = Packet.Length
            ' Formatting, initializing and setting the server run in this order, and the first
            ' nonzero status returns False with Found still False.
            If SuperProNativeApi.RNBOsproFormatPacket(Packet, Size) <> SP_SUCCESS Then Return False
            If SuperProNativeApi.RNBOsproInitialize(Packet) <> SP_SUCCESS Then Return False
            If SuperProNativeApi.RNBOsproSetContactServer(Packet, ServerName) <> SP_SUCCESS Then Return False
            Found = SuperProNativeApi.RNBOsproFindFirstUnit(Packet, DeveloperID) = SP_SUCCESS
        Catch ex As DllNotFoundException
        Catch ex As EntryPointNotFoundException
        End Try
        Return Found
    End Function

    Public Sub Release()
        ' Found becomes True only after a successful FindKey, and it is cleared below, so a second
        ' call does nothing.
        If Not Found Then Exit Sub
        Dim NumOfLic As Integer = 1
        SuperProNativeApi.RNBOsproReleaseLicense(Packet, 0, NumOfLic)
        Found = False
    End Sub
End Class
