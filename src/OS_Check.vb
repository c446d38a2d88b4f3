''' <summary>
''' Reports whether the system counts as Windows 11 or later, returning 1 for major version 10 with
''' build 22000 or higher and 0 otherwise. WindowsOS_Check creates an OSVERSIONINFOEX and stores the
''' structure's marshalled size in it. It then passes the structure to the local RtlGetVersion,
''' which fills only the major, minor and build fields from Environment.OSVersion and always returns
''' 0. Finally it compares those fields.
''' </summary>
Module OS_Check
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, CharSet:=System.Runtime.InteropServices.CharSet.Unicode)>
    Public Structure OSVERSIONINFOEX
        Public dwOSVersionInfoSize As Integer
        Public dwMajorVersion As Integer
        Public dwMinorVersion As Integer
        Public dwBuildNumber As Integer
        Public dwPlatformId As Integer
        ''' <summary>
        ''' ByValTStr with SizeConst 128 lays the string out as an inline 128-character Unicode
        ''' buffer, so Marshal.SizeOf includes it in the structure size.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=128)>
        Public szCSDVersion As String
        Public wServicePackMajor As Short
        Public wServicePackMinor As Short
        Public wSuiteMask As Short
        Public wProductType As Byte
        Public wReserved As Byte
    End Structure

    ' RtlGetVersion関数（ntdll）の代わり: ntdll のない環境なので Environment.OSVersion から埋める
    Public Function RtlGetVersion(ByRef lpVersionInformation As OSVERSIONINFOEX) As Integer
        lpVersionInformation.dwMajorVersion = Environment.OSVersion.Version.Major
        lpVersionInformation.dwMinorVersion = Environment.OSVersion.Version.Minor
        lpVersionInformation.dwBuildNumber = Environment.OSVersion.Version.Build
        Return 0
    End Function
    Public SW_OS As Integer
    Public Function WindowsOS_Check() As Integer
        Dim osVersion As OSVERSIONINFOEX
        osVersion = New OSVERSIONINFOEX()

        ' システムバージョン情報の構造体変数にWindowsサイズを格納
        osVersion.dwOSVersionInfoSize = System.Runtime.InteropServices.Marshal.SizeOf(osVersion)

        ' オペレーティングシステムのバージョン情報取得
        Dim retCode As Integer
        ' The local RtlGetVersion does not read the size field set above.
        retCode = RtlGetVersion(osVersion)

        ' リターンコードが0以外の場合はシステムバージョン取得失敗
        If retCode <> 0 Then
            ' A failure gives 0, the same result as an older system, so callers cannot tell the
            ' two apart.
            Return 0
        End If

        ' Windowsバージョン判断
        If osVersion.dwMajorVersion = 10 AndAlso osVersion.dwBuildNumber >= 22000 Then

            ' For example, version 10.0.22631 returns 1 and 10.0.19045 returns 0.
            Return 1
        End If
        Return 0
    End Function
End Module
