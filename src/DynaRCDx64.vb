' Declares the entry points of the native sx32w.dll library for a hardware key, and keeps a system
' version string plus a number derived from it. Every declared function except RNBOsproEnumServer
' and RNBOsproCleanup takes a packet byte array as its first argument. SysVer holds shared module
' state: Get_SystemVer fills SYSTEM_VER from SYSVER.DAT, and Get_SysVerNum reads SYSTEM_VER to set
' SYS_VER_NUM, so Get_SystemVer must run first.
Imports System.IO

''' <summary>
''' Provides an Interop interface for the SuperPro Based DLL file
''' </summary>
Public Class SuperProNativeApi

    ''' <summary>
    ''' Declare binds each function by name at its first call, so a missing sx32w.dll or entry point
    ''' raises an exception at that call rather than when the class loads.
    ''' </summary>
    Declare Function RNBOsproFormatPacket Lib "sx32w.dll" (ByVal packet() As Byte, ByRef apiPacketSize As Integer) As Short
    Declare Function RNBOsproInitialize Lib "sx32w.dll" (ByVal packet() As Byte) As Short
    Declare Function RNBOsproGetFullStatus Lib "sx32w.dll" (ByVal packet() As Byte) As Short

    Declare Function RNBOsproGetVersion Lib "sx32w.dll" (ByVal packet() As Byte, ByRef majVersion As Byte, ByRef minVersion As Byte, ByRef revision As Byte, ByRef osDrvrType As Byte) As Short
    Declare Function RNBOsproGetKeyType Lib "sx32w.dll" (ByVal packet() As Byte, ByRef keyFamily As Integer, ByRef keyFormFactor As Integer, ByRef memorySize As Integer) As Short

    ''' <summary>
    ''' RNBOsproFindNextUnit takes only the packet, so any search position carried from this call to
    ''' the next must travel in that array.
    ''' </summary>
    Declare Function RNBOsproFindFirstUnit Lib "sx32w.dll" (ByVal packet() As Byte, ByVal developerID As Integer) As Short

    Declare Function RNBOsproFindNextUnit Lib "sx32w.dll" (ByVal packet() As Byte) As Short

    ''' <summary>
    ''' Read, ExtendedRead and Decrement take an Integer address, while Write, Overwrite, Activate,
    ''' Query and the license cell calls take a Short, so callers must match each signature.
    ''' </summary>
    Declare Function RNBOsproRead Lib "sx32w.dll" (ByVal packet() As Byte, ByVal address As Integer, ByRef data As Integer) As Short
    Declare Function RNBOsproExtendedRead Lib "sx32w.dll" (ByVal packet() As Byte, ByVal address As Integer, ByRef data As Integer, ByRef accessCode As Byte) As Short
    Declare Function RNBOsproWrite Lib "sx32w.dll" (ByVal packet() As Byte, ByVal writePassword As Integer, ByVal address As Short, ByVal data As Integer, ByVal accessCode As Byte) As Short
    Declare Function RNBOsproOverwrite Lib "sx32w.dll" (ByVal packet() As Byte, ByVal writePassword As Integer, ByVal OverwritePassword1 As Integer, ByVal OverwritePassword2 As Integer, ByVal address As Short, ByVal datum As Integer, ByVal accessCode As Byte) As Short
    Declare Function RNBOsproDecrement Lib "sx32w.dll" (ByVal packet() As Byte, ByVal writePassword As Integer, ByVal address As Integer) As Short
    Declare Function RNBOsproActivate Lib "sx32w.dll" (ByVal packet() As Byte, ByVal writePassword As Integer, ByVal applicationPassword1 As Integer, ByVal applicationPassword2 As Integer, ByVal address As Short) As Short
    Declare Function RNBOsproQuery Lib "sx32w.dll" (ByVal packet() As Byte, ByVal address As Short, ByVal queryString() As Byte, ByVal response() As Byte, ByRef response32 As Long, ByVal length As Short) As Short
    Declare Function RNBOsproGetHardLimit Lib "sx32w.dll" (ByVal packet() As Byte, ByRef hardlimit As Integer) As Short
    ''' <summary>
    ''' serverName is a buffer the caller allocates, and bufferSize tells the library how many bytes
    ''' it may fill.
    ''' </summary>
    Declare Function RNBOsproGetContactServer Lib "sx32w.dll" (ByVal packet() As Byte, ByVal serverName() As Byte, ByVal bufferSize As Integer) As Short
    ''' <summary>
    ''' The only String argument here; a Declare with no charset modifier marshals it as an ANSI
    ''' string.
    ''' </summary>
    Declare Function RNBOsproSetContactServer Lib "sx32w.dll" (ByVal packet() As Byte, ByVal serverName As String) As Short
    Declare Function RNBOsproGetSubLicense Lib "sx32w.dll" (ByVal packet() As Byte, ByVal cellAddress As Short) As Short
    Declare Function RNBOsproSetProtocol Lib "sx32w.dll" (ByVal packet() As Byte, ByVal protocolFlag As Short) As Short
    Declare Function RNBOsproSetHeartBeat Lib "sx32w.dll" (ByVal packet() As Byte, ByVal heartbeat As Integer) As Short
    Declare Function RNBOsproReleaseLicense Lib "sx32w.dll" (ByVal packet() As Byte, ByVal cellAddress As Short, ByRef numOfLic As Integer) As Short
    Declare Function RNBOsproEnumServer Lib "sx32w.dll" (ByVal enumflag As Integer, ByVal developerID As Integer, ByVal serverBuffer() As Byte, ByRef numOfServers As Short) As Short
    Declare Function RNBOsproSetSharedLicense Lib "sx32w.dll" (ByVal packet() As Byte, ByVal shareMainLic As Short, ByVal shareSubLic As Short) As Short
    Declare Function RNBOsproGetKeyInfo Lib "sx32w.dll" (ByVal packet() As Byte, ByVal developerID As Integer, ByVal keyIndex As Short, ByVal keyBuffer() As Byte) As Short
    Declare Function RNBOsproCleanup Lib "sx32w.dll" () As VariantType

End Class

''' <summary>
''' SYSTEM_VER and SYS_VER_NUM are public module fields, so any code in the project reads the values
''' these two subs set.
''' </summary>
Friend Module SysVer
    Public SYSTEM_VER As String
    Public SYS_VER_NUM As Single

    ''' <summary>
    ''' Reads only characters 1, 3 and 5 of SYSTEM_VER, so each part of the version counts as a
    ''' single digit; for example "1.10.2" gives 1, 1 and 0.
    ''' </summary>
    Public Sub Get_SysVerNum()
        Dim Vals(2) As Single

        Vals(0) = Val(Mid(SYSTEM_VER, 1, 1))
        Vals(1) = Val(Mid(SYSTEM_VER, 3, 1))
        Vals(2) = Val(Mid(SYSTEM_VER, 5, 1))
        ' Weights the parts and adds a fixed offset of 17000; for example "1.2.3" gives 1000 + 200
        ' + 3 + 17000 = 18203, and the fallback "0.0.0" gives 17000.
        SYS_VER_NUM = Vals(0) * 1000 + Vals(1) * 100 + Vals(2) + 17000
    End Sub

    Public Sub Get_SystemVer()
        ' The path depends on the process working directory, not the executable's folder, so
        ' SYSVER.DAT is only found if the program is started from its own directory.
        Dim CurrentDirectory As String = Directory.GetCurrentDirectory()

        Try
            Using sw As StreamReader = New StreamReader(CurrentDirectory & "\SYSVER.DAT")
                ' Only the first line of the file is kept.
                Dim Srt As String = sw.ReadLine()
                SYSTEM_VER = Srt
            End Using
        Catch ex As Exception
            MessageBox.Show("例外が発生しました。" & vbCrLf & ex.Message, "エラー(SYSTEM_VER)", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any failure, such as a missing file, shows a dialog and leaves a usable "0.0.0" so
            ' that Get_SysVerNum still produces a number.
            SYSTEM_VER = "0.0.0"

        End Try

    End Sub

End Module
