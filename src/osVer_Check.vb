' Performs the same Windows 11 test with a shorter structure whose fields are unsigned.
' OS_Version_Chk stores the marshalled size in the structure and calls the local RtlGetVersion,
' which copies major, minor and build from Environment.OSVersion. It returns 1 for major version
' 10 with build 22000 or above and 0 otherwise.
Imports System.Runtime.InteropServices
Module osVer_Check
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Public Structure OSVERSIONINFOEX
        Public dwOSVersionInfoSize As UInteger
        Public dwMajorVersion As UInteger
        Public dwMinorVersion As UInteger
        Public dwBuildNumber As UInteger
        Public dwPlatformId As UInteger

        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=128)>
        Public szCSDVersion As String
    End Structure

    Public Function RtlGetVersion(ByRef lpVersionInformation As OSVERSIONINFOEX) As Integer
        ' ntdll の RtlGetVersion の代わり: ntdll のない環境なので Environment.OSVersion から埋める。
        lpVersionInformation.dwMajorVersion = CUInt(Environment.OSVersion.Version.Major)
        lpVersionInformation.dwMinorVersion = CUInt(Environment.OSVersion.Version.Minor)
        lpVersionInformation.dwBuildNumber = CUInt(Environment.OSVersion.Version.Build)
        Return 0
    End Function

    Public Function OS_Version_Chk() As Integer
        Dim osVer As OSVERSIONINFOEX
        Dim MajorVer As UInteger
        Dim BuildNum As UInteger
        osVer = New OSVERSIONINFOEX

        ' Marshal.SizeOf returns an Integer, so it is converted to match the UInteger field.
        osVer.dwOSVersionInfoSize = Convert.ToUInt32(Marshal.SizeOf(osVer))

        ' The return code is ignored here, and every path of the local RtlGetVersion returns 0.
        RtlGetVersion(osVer)
        MajorVer = osVer.dwMajorVersion
        BuildNum = osVer.dwBuildNumber

        ' For example, 10.0.22621 gives 1, 10.0.19045 gives 0 through the next branch, and 6.1
        ' gives 0 through Else.
        If MajorVer = 10 AndAlso BuildNum >= 22000 Then
            Return 1
        ElseIf MajorVer = 10 AndAlso BuildNum < 22000 Then
            Return 0
        Else
            Return 0
        End If
    End Function

End Module
