' Detects Windows 11 by filling an OSVERSIONINFOEX through ntdll's RtlGetVersion. WindowsOS_Check
' returns 1 for major version 10 with build 22000 or higher, and 0 otherwise, including when the
' call fails.
Namespace GALDEREN_SI
Module OS_Check
    Public SW_OS As Integer                  'OSのチェック

    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, CharSet:=System.Runtime.InteropServices.CharSet.Unicode)>
    Public Structure OSVERSIONINFOEX
        Public dwOSVersionInfoSize As Integer
        Public dwMajorVersion As Integer
        Public dwMinorVersion As Integer
        Public dwBuildNumber As Integer
        Public dwPlatformId As Integer
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, sizeconst:=128)>
        Public szCSDVersion As String
        Public wServicePackMajor As Short
        Public wServicePackMinor As Short
        Public wSuiteMask As Short
        Public wProductType As Byte
        Public wReserved As Byte
    End Structure


    <System.Runtime.InteropServices.DllImport("ntdll.dll", setlasterror:=True)>
    Public Function RtlGetVersion(ByRef lpVersionInformation As OSVERSIONINFOEX) As Integer
    End Function

    '*** WindowsOSの確認 ***
    Public Function WindowsOS_Check() As Integer

        WindowsOS_Check = 0
        Dim Os_Inf As OSVERSIONINFOEX
        Os_Inf = New OSVERSIONINFOEX()
        ' The size field must hold the marshaled structure size before the call, since
        ' RtlGetVersion reads it to decide which structure layout it fills.
        Os_Inf.dwOSVersionInfoSize = Runtime.InteropServices.Marshal.SizeOf(Os_Inf)
        Dim ret As Integer = RtlGetVersion(Os_Inf)
        ' A return of 0 is success.
        If ret = 0 Then
            ' Windows 11 still reports major version 10, so the build number separates it: build
            ' 22000 gives 1, while build 19045 gives 0.
            If Os_Inf.dwMajorVersion = 10 AndAlso Os_Inf.dwBuildNumber >= 22000 Then
                WindowsOS_Check = 1 'win11
            Else
                WindowsOS_Check = 0 'win11以外
            End If
        Else
            WindowsOS_Check = 0 'win11以外
        End If

    End Function

End Module
End Namespace
