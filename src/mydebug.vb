''' <summary>
''' Gathers operating-system details and builds the bug report that the program shows to the user.
''' The Win32 structures and enums mirror the data GetVersionEx fills in. OS_Version reads that data
''' and works through major version, minor version, product type and suite bits to reach a name.
''' IsXP reads Environment.OSVersion instead and only reports whether the system is NT 5.1.
''' ReportBug combines user, privilege, program, OS_Version and runtime text, writes it with the
''' error to the bug file and, during a search, archives the save folder.
''' </summary>
Public Class mydebug
    ''' <summary>
    ''' These values are compared with wProductType: 1 is a workstation, 2 a domain controller and 3
    ''' a server. The major-5 branches of OS_Version use the same numbers as literals.
    ''' </summary>
    Public Enum WinPlatform As Byte
        VER_NT_WORKSTATION = 1
        VER_NT_DOMAIN_CONTROLLER = 2
        VER_NT_SERVER = 3
    End Enum

    Public Enum OSMajorVersion As Byte
        VER_OS_NT4 = 4
        VER_OS_2K_XP_2K3 = 5
        VER_OS_VISTA_LONGHORN = 6
    End Enum

    ''' <summary>
    ''' Single-bit flags, each tested as (wSuiteMask And flag) = flag. The largest, &amp;H4000,
    ''' still fits in the Short field they are compared with.
    ''' </summary>
    Public Enum WinSuiteMask As Integer
        VER_SUITE_SMALLBUSINESS = &H1
        VER_SUITE_ENTERPRISE = &H2
        VER_SUITE_BACKOFFICE = &H4
        VER_SUITE_COMMUNICATIONS = &H8
        VER_SUITE_TERMINAL = &H10
        VER_SUITE_SMALLBUSINESS_RESTRICTED = &H20
        VER_SUITE_EMBEDDEDNT = &H40
        VER_SUITE_DATACENTER = &H80
        VER_SUITE_SINGLEUSERTS = &H100
        VER_SUITE_PERSONAL = &H200
        VER_SUITE_BLADE = &H400
        VER_SUITE_STORAGE_SERVER = &H2000
        VER_SUITE_COMPUTE_SERVER = &H4000
    End Enum

    ''' <summary>
    ''' Sequential layout keeps the fields in declaration order for marshalling. With the default
    ''' ANSI character set the 128-character buffer takes 128 bytes, so Marshal.SizeOf gives 5 × 4 +
    ''' 128 = 148.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> Public Structure OSVERSIONINFO
        Dim dwOSVersionInfoSize As Integer
        Dim dwMajorVersion As Integer
        Dim dwMinorVersion As Integer
        Dim dwBuildNumber As Integer
        Dim dwPlatformID As Integer
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=128)> _
        Public szCSDVersion As String
    End Structure

    ''' <summary>
    ''' Same start as OSVERSIONINFO, followed by three Shorts and two Bytes, so its size is 148 + 6
    ''' + 2 = 156. GetVersionEx uses dwOSVersionInfoSize to tell which layout it received.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)> Public Structure OSVERSIONINFOEX
        Dim dwOSVersionInfoSize As Integer
        Dim dwMajorVersion As Integer
        Dim dwMinorVersion As Integer
        Dim dwBuildNumber As Integer
        Dim dwPlatformID As Integer
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=128)> _
        Public szCSDVersion As String
        Dim wServicePackMajor As Short
        Dim wServicePackMinor As Short
        Dim wSuiteMask As Short
        Dim wProductType As Byte
        Dim wReserved As Byte
    End Structure

    Public Structure SYSTEM_INFO
        Dim dwOemID As Integer
        Dim dwPageSize As Integer
        Dim wProcessorArchitecture As Integer
        Dim lpMinimumApplicationAddress As Integer
        Dim lpMaximumApplicationAddress As Integer
        Dim dwActiveProcessorMask As Integer
        Dim dwNumberOfProcessors As Integer
        Dim dwProcessorType As Integer
        Dim dwAllocationGranularity As Integer
        Dim dwReserved As Integer
    End Structure

    ''' <summary>
    ''' Index passed to GetSystemMetrics in the Windows Server 2003 branches to tell R2 apart from
    ''' the plain release.
    ''' </summary>
    Private Const SM_SERVERR2 As Int32 = 89

    ''' <summary>
    ''' Both overloads bind the same entry point; Visual Basic picks one by the structure passed, so
    ''' each call marshals the matching layout.
    ''' </summary>
    <Runtime.InteropServices.DllImport("kernel32", EntryPoint:="GetVersionEx")> _
    Private Shared Function GetVersionEx(ByRef lpVersionInformation As OSVERSIONINFO) As Integer
    End Function

    <Runtime.InteropServices.DllImport("kernel32", EntryPoint:="GetVersionEx")> _
    Private Shared Function GetVersionEx(ByRef lpVersionInformation As OSVERSIONINFOEX) As Integer
    End Function

    <Runtime.InteropServices.DllImport("kernel32", EntryPoint:="GetLastError")> _
    Private Shared Function GetLastError() As Integer
    End Function

    <Runtime.InteropServices.DllImport("user32", EntryPoint:="GetSystemMetrics")> _
    Private Shared Function GetSystemMetrics(ByVal nIndex As Integer) As Integer
    End Function

    Public Shared Sub DebugMessage(ByVal str As String)

    End Sub

    ''' <summary>
    ''' Shows str in a plain message box with no caption or icon.
    ''' </summary>
    Public Shared Sub NewDebugMessage(ByVal str As String) 'This if for debugging only

        MsgBox(str)

    End Sub

    ''' <summary>
    ''' Builds a report with date, time, logon user, admin status, application, OS and .NET
    ''' versions. It writes the report, Message and StackTrace to the bug file, zips the save folder
    ''' during a search, then shows everything. close only picks the closing sentence; this method
    ''' closes nothing.
    ''' </summary>
    Public Shared Sub ReportBug(ByVal Message As String, ByVal StackTrace As String, ByVal close As Boolean) 'APR 22
        Dim Msg, ErrorMsg As String
        Dim user As String, admin As Boolean
        Msg = "Date: " & Now.ToLongDateString + vbCrLf
        Msg = Msg & "Time: " & Now.ToLongTimeString + vbCrLf
        Msg = Msg & "Sorry, you have uncovered a bug in " & Title & "." & vbCrLf & vbCrLf
        ' The sentence chosen here matches the final step: during a search it names the archive
        ' that ZipIt creates below, and otherwise it names the text file.
        If SearchInProgress Then
            Msg = Msg & "The file ICSSARBugReport.rar has been created in the folder " & FolderSaveName & "." & vbCrLf
        Else
            Msg = Msg & "This error message has been copied to the file ICSSARBugReport.txt on your desktop." & vbCrLf
        End If
        Msg = Msg & "Please email it to Pat Sample, pat.sample@mail.example." & vbCrLf
        Msg = Msg & "In the email, also please describe what you were doing that revealed this bug.  Thank you." & vbCrLf
        ' LogonUser and AuthCheck supply the account name and its administrator status, and each
        ' fills one sentence of the report.
        user = AdminPrivileges.LogonUser
        Msg = Msg & "You are logged on as " & user
        admin = AdminPrivileges.AuthCheck()
        If admin Then
            Msg = Msg & " with administrator privileges." + vbCrLf
        Else
            Msg = Msg & " without administrator privileges." + vbCrLf
        End If

        ErrorMsg = Msg
        ' OS_Version may return Nothing or an empty string, and & treats both as empty, so the
        ' sentence then reads "under .".
        Msg = Msg & "You are using " & Title & " Version " & Globals.Version & " under " & OS_Version() & "." + vbCrLf
        Msg = Msg & "You are using NET Version " & System.Environment.Version.ToString & "." + vbCrLf

        ' Three separate writes. Message and StackTrace each get a leading line break, so they start
        ' on their own lines.
        WriteToBugFile(Msg)
        WriteToBugFile(vbCrLf & Message)
        WriteToBugFile(vbCrLf & StackTrace)

        If SearchInProgress Then
            Dim BugReportFullPathAndFilename As String
            BugReportFullPathAndFilename = CombinePathAndBaseFileName(FolderSaveName, "ICSSARBugReport.rar")
            ' Any earlier archive with the same name is deleted first, so ZipIt writes a new one
            ' in its place.
            If FileExists(BugReportFullPathAndFilename) Then IO.File.Delete(BugReportFullPathAndFilename) 'delete the old zip file with the same name
            Call ZipIt(FolderSaveName, BugReportFullPathAndFilename)
        End If

        If close Then
            ' The dialog repeats the report, then Message and StackTrace, separated only by
            ' carriage returns.
            MsgBox(Msg + vbCr + Message + vbCr + StackTrace + vbCr + vbCr + "I will now close " & Title & ".")
        Else
            MsgBox(Msg + vbCr + Message + vbCr + StackTrace + vbCr + vbCr + "You can carry on using " & Title & ".")
        End If
    End Sub

    ''' <summary>
    ''' The result starts False and becomes True only on the Win32NT platform with major 5 and minor
    ''' 1. Versions such as 5.0, 5.2 or 6.1, and every other platform, leave it False.
    ''' </summary>
    Public Shared Function IsXP() As Boolean
        Dim OS As OperatingSystem
        Dim OSName, strVersion As String
        IsXP = False
        OS = System.Environment.OSVersion
        Select Case OS.Platform
            Case PlatformID.Win32Windows
                ' On the Win32Windows platform the minor number alone selects the name, with 0, 10
                ' and 90 recognised.
                Select Case OS.Version.Minor
                    Case 0
                        OSName = "Windows 95"
                    Case 10
                        strVersion = OS.Version.Revision.ToString
                        Select Case strVersion
                            Case "2222A"
                                OSName = "Windows 98 Second Edition"
                            Case Else
                                OSName = "Windows 98"
                        End Select
                    Case 90
                        OSName = "Windows Me"
                    Case Else
                        OSName = "Unidentified"
                End Select
            Case PlatformID.Win32NT
                Select Case OS.Version.Major
                    Case 3
                        OSName = "Windows NT 3.51"
                    Case 4
                        OSName = "Windows NT 4.0"
                    Case 5
                        If OS.Version.Minor = 0 Then
                            OSName = "Windows 2000"
                        ElseIf OS.Version.Minor = 1 Then
                            ' This is the only assignment that makes the function return True.
                            IsXP = True
                            OSName = "Windows XP"
                        ElseIf OS.Version.Minor = 2 Then
                            OSName = "Windows Server 2003"
                        Else
                            OSName = "Unknown Windows Version"
                        End If
                    Case Else
                        OSName = "Unidentified"
                End Select
            Case Else
                OSName = "Unidentified"
        End Select
    End Function

    ''' <summary>
    ''' Returns an OS name followed by version, build and service pack text. If a call throws, it
    ''' shows the last Win32 error code and returns an empty string. Majors other than 4, 5 and 6, and
    ''' product types or minors that no Case matches, reach the end and return Nothing. The
    ''' Win32Windows branch also returns Nothing when it matches no Case.
    ''' </summary>
    Public Shared Function OS_Version() As String
        Dim apiResults As Integer
        Dim osInfo As OSVERSIONINFO
        Dim osInfoEx As OSVERSIONINFOEX
        Dim OSName As String = String.Empty
        Dim ApiError As Integer
        apiResults = 0
        osInfo = New OSVERSIONINFO()
        ' dwOSVersionInfoSize must hold the structure size before the call, which is 148 here and
        ' 156 below according to the layouts above.
        osInfo.dwOSVersionInfoSize = Runtime.InteropServices.Marshal.SizeOf(GetType(OSVERSIONINFO))
        osInfoEx = New OSVERSIONINFOEX
        osInfoEx.dwOSVersionInfoSize = Runtime.InteropServices.Marshal.SizeOf(GetType(OSVERSIONINFOEX))
        Try
            ' apiResults first holds the platform for the Win32Windows test and is then reused for
            ' the GetVersionEx return value.
            apiResults = Environment.OSVersion.Platform
            If apiResults = PlatformID.Win32Windows Then
                apiResults = GetVersionEx(osInfo)
                ' On this platform the suffix starts with a line break: major 4, minor 10 and
                ' build 2222 give "Version: 4.10.2222", with the service-pack text on the next
                ' line.
                OSName = System.Environment.NewLine & "Version: " & osInfo.dwMajorVersion & "." & osInfo.dwMinorVersion & "." & osInfo.dwBuildNumber & System.Environment.NewLine & osInfo.szCSDVersion
                Select Case osInfo.dwMinorVersion
                    Case 0
                        Return "Windows 95" & OSName
                    Case 10
                        Return "Windows 98" & OSName
                    Case 90
                        Return "Windows ME" & OSName
                    Case Else
                        Exit Select
                End Select
                Exit Function
            End If

            'This snippet will be used for all other Windows Systems
            apiResults = GetVersionEx(osInfoEx)
            ' Example: major 5, minor 1, build 2600, text "Service Pack 3" and pack 3.0 give ",
            ' Version: 5.1.2600, Service Pack 3 (3.0)". This suffix follows every name returned
            ' below.
            OSName = ", " & "Version: " & osInfoEx.dwMajorVersion & "." & osInfoEx.dwMinorVersion & "." & osInfoEx.dwBuildNumber & ", " & osInfoEx.szCSDVersion & " (" & osInfoEx.wServicePackMajor & "." & osInfoEx.wServicePackMinor & ")"
            ' Major 4 needs nothing further; majors 5 and 6 go on to test the minor number, the
            ' product type and the suite bits.
            Select Case osInfoEx.dwMajorVersion
                Case 4 'Windows NT 4
                    Return "Windows NT 4" & OSName
                Case 5
                    Select Case osInfoEx.dwMinorVersion
                        Case 0 'Windows 2000
                            ' Product type 1 is a workstation, 3 a server and 2 a domain
                            ' controller, matching WinPlatform.
                            Select Case osInfoEx.wProductType
                                Case 1
                                    Return "Windows 2000 Pro" & OSName
                                Case 3 'Advanced & Datacenter
                                    ' Bits are tried in the order Datacenter, Enterprise, Small
                                    ' Business, so a mask such as &H82, with both Datacenter and
                                    ' Enterprise set, reports Datacenter.
                                    If (osInfoEx.wSuiteMask And WinSuiteMask.VER_SUITE_DATACENTER) = WinSuiteMask.VER_SUITE_DATACENTER Then
                                        Return "Windows 2000 Datacenter Server" & OSName
                                    ElseIf (osInfoEx.wSuiteMask And WinSuiteMask.VER_SUITE_ENTERPRISE) = WinSuiteMask.VER_SUITE_ENTERPRISE Then
                                        Return "Windows 2000 Advanced Server" & OSName
                                    ElseIf (osInfoEx.wSuiteMask And WinSuiteMask.VER_SUITE_SMALLBUSINESS) = WinSuiteMask.VER_SUITE_SMALLBUSINESS Then
                                        Return "Windows 2000 Small Business Server" & OSName
                                    Else
                                        Return "Windows 2000 Server" & OSName
                                    End If
                                Case 2
                                    ' Uses the same bit order as the server case, with Domain
                                    ' Controller added to each name.
                                    If (osInfoEx.wSuiteMask And WinSuiteMask.VER_SUITE_DATACENTER) = WinSuiteMask.VER_SUITE_DATACENTER Then
                                        Return "Windows 2000 Datacenter Server Domain Controller" & OSName
                                    ElseIf (osInfoEx.wSuiteMask And WinSuiteMask.VER_SUITE_ENTERPRISE) = WinSuiteMask.VER_SUITE_ENTERPRISE Then
                                        Return "Windows 2000 Advanced Server Domain Controller" & OSName
                                    ElseIf (osInfoEx.wSuiteMask And WinSuiteMask.VER_SUITE_SMALLBUSINESS) = WinSuiteMask.VER_SUITE_SMALLBUSINESS Then
                                        Return "Windows 2000 Small Business Server Domain Controller" & OSName
                                    Else
                                        Return "Windows 2000 Server Domain Controller" & OSName
                                    End If
                            End Select
                        Case 1 'Windows XP
                            ' The Personal bit &H200 selects Home; any mask without it, including
                            ' 0, gives Professional.
                            If (osInfoEx.wSuiteMask And WinSuiteMask.VER_SUITE_PERSONAL) = WinSuiteMask.VER_SUITE_PERSONAL Then
                                Return "Windows XP Home Edition" & OSName
                            Else
                                Return "Windows XP Professional Edition" & OSName
                            End If
                        Case 2 'Windows 2003 Server/Windows XP Professional x64
                            ' Minor 2 covers both a workstation x64 edition and the 2003 servers,
                            ' so the product type separates them.
                            Select Case osInfoEx.wProductType
                                Case 1
                                    Return "Windows XP Professional x64 Edition" & OSName
                                Case 3
                                    ' Only a return value of exactly 1 counts as R2; any other
                                    ' value gives the plain name.
                                    If GetSystemMetrics(SM_SERVERR2) = 1 Then
                                        Return "Windows Server 2003 R2" & OSName
                                    Else
                                        Return "Windows Server 2003" & OSName
                                    End If
                                Case 2
                                    If GetSystemMetrics(SM_SERVERR2) = 1 Then
                                        Return "Windows Server 2003 R2 Domain Controller" & OSName
                                    Else
                                        Return "Windows Server 2003 Domain Controller" & OSName
                                    End If
                            End Select
                    End Select
                Case 6 'Vista~Server 2008, then 7, 8 and 8.1 with their servers
                    ' Minor 0 is Vista or Server 2008. Any product type other than workstation is
                    ' reported as a server.
                    Select Case osInfoEx.dwMinorVersion
                        Case 1
                            ' Example: minor 1 with product type 3 gives "Windows Server 2008 R2"
                            ' followed by the suffix, and type 2 gives the same server name.
                            Return If(osInfoEx.wProductType = WinPlatform.VER_NT_WORKSTATION, "Windows 7", "Windows Server 2008 R2") & OSName
                        Case 2
                            Return If(osInfoEx.wProductType = WinPlatform.VER_NT_WORKSTATION, "Windows 8", "Windows Server 2012") & OSName
                        Case 3
                            Return If(osInfoEx.wProductType = WinPlatform.VER_NT_WORKSTATION, "Windows 8.1", "Windows Server 2012 R2") & OSName
                    End Select
                    ' Minors above 3 also reach this point and are named as Vista or Longhorn.
                    If osInfoEx.wProductType = WinPlatform.VER_NT_WORKSTATION Then      'work station
                        If (osInfoEx.wSuiteMask And WinSuiteMask.VER_SUITE_PERSONAL) = WinSuiteMask.VER_SUITE_PERSONAL Then
                            Return "Windows Vista (Home Premium, Home Basic, or Home Ultimate) Edition" & OSName
                        Else
                            Return "Windows Vista (Enterprise or Business)" & OSName
                        End If
                    Else 'Domain Controller
                        Return "Windows Server (Longhorn)" & OSName
                    End If

            End Select
        Catch
            ApiError = Runtime.InteropServices.Marshal.GetLastWin32Error()
            MessageBox.Show(ApiError.ToString)
            Return String.Empty
        End Try
    End Function 'OSVersion

End Class
