''' <summary>
''' Reports whether the running Windows is Windows 11: it queries the OS version and returns 1 for
''' major version 10 with build 22000 or higher, and 0 otherwise or when the query fails.
''' </summary>
Module OS_Check
    Public SW_OS As Integer

    Structure OSVERSIONINFOEX
        Dim dwOSVersionInfoSize As Integer
        Dim dwMajorVersion As Integer
        Dim dwMinorVersion As Integer
        Dim dwBuildNumber As Integer
        Dim dwPlatformId As Integer

        ''' <summary>
        ''' This is marshalled as a fixed 128-character inline buffer, which counts toward the
        ''' structure size.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=128)> Dim szCSDVersion As String
        Dim wServicePackMajor As Short
        Dim wServicePackMinor As Short
        Dim wSuiteMask As Short
        Dim wProductType As Byte
        Dim wReserved As Byte
    End Structure

    Function WindowsOS_Check() As Integer
        Dim osVer As OSVERSIONINFOEX
        osVer = New OSVERSIONINFOEX
        ' The size is filled in before the call so the callee can recognise the extended structure
        ' layout.
        osVer.dwOSVersionInfoSize = Runtime.InteropServices.Marshal.SizeOf(osVer)

        If RtlGetVersion(osVer) = 0 Then
            ' Windows 11 überprüfen
            If osVer.dwMajorVersion = 10 AndAlso osVer.dwBuildNumber >= 22000 Then
                ' Windows 11 erkannt
                Return 1
            Else
                ' Nicht Windows 11 oder höhere Version
                Return 0
            End If
        Else
            ' Fehler beim Abrufen der OS-Version
            Return 0
        End If
    End Function

End Module
