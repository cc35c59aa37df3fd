Option Explicit On
''' <summary>
''' Declarations of entry points in sx32w.dll. Every function here except RNBOsproEnumServer and
''' RNBOsproCleanup takes the same packet buffer first, and each reports its result as a Short
''' status code. Byte() parameters are passed as pointers to the array data, so the DLL fills
''' packet, response, serverName and the other buffers in place, and the caller must size them
''' before the call. A plain Declare marshals strings as ANSI, so the String server name is sent as
''' ANSI text.
''' </summary>
Public Class SuperProNativeApi
    'Here are all of the SuperPro API functions.
    'Format a SuperPro API packet (internal use only)
    Public Declare Function RNBOsproFormatPacket Lib "sx32w.dll" (ByVal packet As Byte(), ByRef apiPacketSize As Integer) As Short

    'Initializes the key.
    Public Declare Function RNBOsproInitialize Lib "sx32w.dll" (ByVal packet As Byte()) As Short

    'Reads all of the memory cells.  Store them off in an array for later
    'use, as the FullStatus buffer is used for all subsequent routines.
    Public Declare Function RNBOsproGetFullStatus Lib "sx32w.dll" (ByVal packet As Byte()) As Short

    'Returns the key's library version numbers.   
    Public Declare Function RNBOsproGetVersion Lib "sx32w.dll" (ByVal packet As Byte(), ByRef majVersion As Byte, ByRef minVersion As Byte, ByRef revision As Byte, ByRef osDrvrType As Byte) As Short

    'Turns the keyFamily into a meaningful enum value.
    Public Declare Function RNBOsproGetKeyType Lib "sx32w.dll" (ByVal packet As Byte(), ByRef keyFamily As Integer, ByRef keyFormFactor As Integer, ByRef memorySize As Integer) As Short

    'Finds the first SuperPro protected application.
    Public Declare Function RNBOsproFindFirstUnit Lib "sx32w.dll" (ByVal packet As Byte(), ByVal developerID As Integer) As Short

    'Finds any subsequewnt SuperPro protect applications.
    Public Declare Function RNBOsproFindNextUnit Lib "sx32w.dll" (ByVal packet As Byte()) As Short

    'Reads the specified memory cell.
    Public Declare Function RNBOsproRead Lib "sx32w.dll" (ByVal packet As Byte(), ByVal address As Integer, ByRef data As Integer) As Short

    'Reads the extended memory cell for those keys that support it.
    Public Declare Function RNBOsproExtendedRead Lib "sx32w.dll" (ByVal packet As Byte(), ByVal address As Integer, ByRef data As Integer, ByRef accessCode As Byte) As Short

    'Writes the specified memory cell.
    Public Declare Function RNBOsproWrite Lib "sx32w.dll" (ByVal packet As Byte(), ByVal writePassword As Integer, ByVal address As Short, ByVal data As Integer, ByVal accessCode As Byte) As Short

    'Overwrites the specified memory cell.
    Public Declare Function RNBOsproOverwrite Lib "sx32w.dll" (ByVal packet As Byte(), ByVal writePassword As Integer, ByVal OverwritePassword1 As Integer, ByVal OverwritePassword2 As Integer, ByVal address As Short, ByVal datum As Integer, ByVal accessCode As Byte) As Short

    'Decrements the counter in the specified cell.
    Public Declare Function RNBOsproDecrement Lib "sx32w.dll" (ByVal packet As Byte(), ByVal writePassword As Integer, ByVal address As Integer) As Short

    'Activates the specified cell, even if it is locked down.
    Public Declare Function RNBOsproActivate Lib "sx32w.dll" (ByVal packet As Byte(), ByVal writePassword As Integer, ByVal applicationPassword1 As Integer, ByVal applicationPassword2 As Integer, ByVal address As Short) As Short

    'Carries out the query challenge response.
    Public Declare Function RNBOsproQuery Lib "sx32w.dll" (ByVal packet As Byte(), ByVal address As Short, ByVal queryString As Byte(), ByVal response As Byte(), ByRef response32 As Int64, ByVal length As Short) As Short

    'Returns the hard limit count.
    Public Declare Function RNBOsproGetHardLimit Lib "sx32w.dll" (ByVal packet As Byte(), ByRef hardlimit As Integer) As Short

    'Returns the name of the currently active server
    Public Declare Function RNBOsproGetContactServer Lib "sx32w.dll" (ByVal packet As Byte(), ByVal serverName As Byte(), ByVal bufferSize As Integer) As Short

    'Selects the server to contact
    Public Declare Function RNBOsproSetContactServer Lib "sx32w.dll" (ByVal packet As Byte(), ByVal serverName As String) As Short

    'Obtain a sub-license
    Public Declare Function RNBOsproGetSubLicense Lib "sx32w.dll" (ByVal packet As Byte(), ByVal cellAddress As Short) As Short

    'Sets the packet's protocol flag 
    Public Declare Function RNBOsproSetProtocol Lib "sx32w.dll" (ByVal packet As Byte(), ByVal protocolFlag As Short) As Short

    ''' <summary>
    ''' The heartbeat is passed by value as an Integer, and only the status code comes back.
    ''' </summary>
    Public Declare Function RNBOsproSetHeartBeat Lib "sx32w.dll" (ByVal packet As Byte(), ByVal heartbeat As Integer) As Short

    ''' <summary>
    ''' numOfLic is ByRef, so the DLL writes the licence count back into the caller's variable.
    ''' </summary>
    Public Declare Function RNBOsproReleaseLicense Lib "sx32w.dll" (ByVal packet As Byte(), ByVal cellAddress As Short, ByRef numOfLic As Integer) As Short

    ''' <summary>
    ''' This works without a packet. Server entries are written into serverBuffer, and their count
    ''' goes into numOfServers as a Short.
    ''' </summary>
    Public Declare Function RNBOsproEnumServer Lib "sx32w.dll" (ByVal enumflag As Integer, ByVal developerID As Integer, ByVal serverBuffer As Byte(), ByRef numOfServers As Short) As Short
    Public Declare Function RNBOsproSetSharedLicense Lib "sx32w.dll" (ByVal packet As Byte(), ByVal shareMainLic As Short, ByVal shareSubLic As Short) As Short
    ''' <summary>
    ''' The DLL writes into keyBuffer for the key chosen by keyIndex under developerID.
    ''' </summary>
    Public Declare Function RNBOsproGetKeyInfo Lib "sx32w.dll" (ByVal packet As Byte(), ByVal developerID As Integer, ByVal keyIndex As Short, ByVal keyBuffer As Byte()) As Short

    'Cleans up after the DLL.
    Public Declare Function RNBOsproCleanup Lib "sx32w.dll" () As VariantType
End Class
