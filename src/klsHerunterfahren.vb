Imports System.Runtime.InteropServices

''' <summary>
''' Power-off, lock and power checks through the Windows API. ExitWindowsEx needs
''' SeShutdownPrivilege enabled in the process token first.
''' </summary>
Public Class klsHerunterfahren

    'ExitWindows API
    'http://msdn.microsoft.com/en-us/library/aa376868(VS.85).aspx


    Enum SHTDN_REASON As Integer
        ''' <summary>
        ''' Hex literals above &amp;H7FFFFFFF become negative Integers. The bit pattern handed to
        ''' the API stays the same.
        ''' </summary>
        FLAG_USER_DEFINED = &H40000000
        FLAG_PLANNED = &H80000000
        FLAG_YARCGUI = &HABBAABBA

        MAJOR_OTHER = &H0
        MAJOR_HARDWARE = &H10000
        MAJOR_OPERATINGSYSTEM = &H20000
        MAJOR_SOFTWARE = &H30000
        MAJOR_APPLICATION = &H40000
        MAJOR_SYSTEM = &H50000
        MAJOR_POWER = &H60000
        MAJOR_LEGACY_API = &H70000

        MINOR_OTHER = &H0
        MINOR_MAINTENANCE = &H1
        MINOR_INSTALLATION = &H2
        MINOR_UPGRADE = &H3
        MINOR_RECONFIG = &H4
        MINOR_HUNG = &H5
        MINOR_UNSTABLE = &H6
        MINOR_DISK = &H7
        MINOR_PROCESSOR = &H8
        MINOR_NETWORKCARD = &H9
        MINOR_POWER_SUPPLY = &HA
        MINOR_CORDUNPLUGGED = &HB
        MINOR_ENVIRONMENT = &HC
        MINOR_HARDWARE_DRIVER = &HD
        MINOR_OTHERDRIVER = &HE
        MINOR_BLUESCREEN = &HF
        MINOR_SERVICEPACK = &H10
        MINOR_HOTFIX = &H11
        MINOR_SECURITYFIX = &H12
        MINOR_SECURITY = &H13
        MINOR_NETWORK_CONNECTIVITY = &H14
        MINOR_WMI = &H15
        MINOR_SERVICEPACK_UNINSTALL = &H16
        MINOR_HOTFIX_UNINSTALL = &H17
        MINOR_SECURITYFIX_UNINSTALL = &H18
        MINOR_MMC = &H19
        MINOR_TERMSRV = &H20
    End Enum

    ''' <summary>
    ''' This reason code is sent with every shutdown from s_Herunterfahren.
    ''' </summary>
    Private SHTDN_REASON_Std As Integer = SHTDN_REASON.FLAG_YARCGUI

    ''' <summary>
    ''' Each flag except LOGOFF is a single bit, so flags can be combined by addition or Or.
    ''' </summary>
    Enum EWX As Integer
        LOGOFF = &H0
        SHUTDOWN = &H1
        REBOOT = &H2
        FORCE = &H4
        POWEROFF = &H8
        FORCEIFHUNG = &H10
        RESTARTAPPS = &H40
    End Enum

    Private Declare Function f_ProzessTokenOeffnen Lib "advapi32" Alias "OpenProcessToken" _
        (ByVal ProcessHandle As IntPtr, _
         ByVal DesiredAccess As Integer, _
         ByRef TokenHandle As IntPtr) As Integer

    Private Declare Function f_PrivilegErmitteln Lib "advapi32" Alias "LookupPrivilegeValueA" _
        (ByVal lpSystemName As String, _
         ByVal lpName As String, _
         ByRef lpLuid As LUID) As Integer
    ''' <summary>
    ''' Two Integers give the 64-bit layout that LookupPrivilegeValue writes. Keep both fields even
    ''' if only one is read.
    ''' </summary>
    Private Structure LUID
        Dim LowPart As Integer
        Dim HighPart As Integer
    End Structure

    Private Declare Function f_PrivilegJustieren Lib "advapi32" Alias "AdjustTokenPrivileges" _
        (ByVal TokenHandle As IntPtr, _
         ByVal DisableAllPrivileges As Boolean, _
         ByRef NewState As TOKEN_PRIVILEGES, _
         ByVal BufferLength As Integer, _
         ByRef PreviousState As TOKEN_PRIVILEGES, _
         ByRef ReturnLength As Integer) As Integer

    ''' <summary>
    ''' Layout matches TOKEN_PRIVILEGES with exactly one LUID_AND_ATTRIBUTES entry, so
    ''' PrivilegeCount must stay 1.
    ''' </summary>
    Private Structure TOKEN_PRIVILEGES
        Dim PrivilegeCount As Integer
        Dim TheLuid As LUID
        Dim Attributes As Integer
    End Structure

    Private Declare Function f_HandleSchliessen Lib "kernel32.dll" Alias "CloseHandle" _
        (ByVal hObject As IntPtr) As Integer

    Declare Function f_SchlafenErlaubt Lib "Powrprof" Alias "IsPwrSuspendAllowed" () As Boolean
    'In VB6 as Long. In C++ a BOOL macro.

    Declare Function f_RuhenErlaubt Lib "Powrprof" Alias "IsPwrHibernateAllowed" () As Boolean
    'In VB6 as Long. In C++ a BOOL macro.

    Declare Sub s_ArbeitsstationSperren Lib "user32.dll" Alias "LockWorkStation" ()
    'In VB6 as Long. In C++ a BOOL macro.

    Private Sub s_AdjustToken()
        'Dieser Aufruf von ExitWindowsEx() schlägt auf NT-artigen Betriebssystem fehl 
        'wenn der Prozess keine Rechte hat System-Neustart zu verursachen:

        Dim TokenHandle As IntPtr = IntPtr.Zero
        Dim ReturnLength As Integer

        ' PrevTokenPriv receives the former state. Its size, taken with Len, is passed as
        ' BufferLength.
        Dim PrevTokenPriv As TOKEN_PRIVILEGES
        Dim TokenPriv As TOKEN_PRIVILEGES
        Dim TheLuid As LUID

        ' The API calls report failure through return values, not exceptions. A zero return is
        ' turned into a Win32Exception with the API's error code, so the Catch reports it.
        Try
            ' The token is opened with TOKEN_ADJUST_PRIVILEGES (&H20) and TOKEN_QUERY (&H8), the
            ' rights AdjustTokenPrivileges needs.
            Dim ProcessHandle As IntPtr = Process.GetCurrentProcess.Handle

            'Den Prozess Token des aktuellen Prozesses anfordern.
            If f_ProzessTokenOeffnen(ProcessHandle, _
                 &H20 Or &H8, _
                 TokenHandle) = 0 Then Throw New System.ComponentModel.Win32Exception()

            'Den privaten Bezeichner (UID) für das Herunterfahr-Privileg erfragen:
            If f_PrivilegErmitteln("", _
                 "SeShutdownPrivilege", _
                 TheLuid) = 0 Then Throw New System.ComponentModel.Win32Exception()

            ' One privilege entry. Attributes 2 is SE_PRIVILEGE_ENABLED.
            TokenPriv.PrivilegeCount = 1
            TokenPriv.TheLuid = TheLuid
            TokenPriv.Attributes = 2

            'Privileg für unseren Threads-Sicherheitstoken aktivieren:
            If f_PrivilegJustieren(TokenHandle, _
                 False, _
                 TokenPriv, _
                 Len(PrevTokenPriv), _
                 PrevTokenPriv, _
                 ReturnLength) = 0 Then Throw New System.ComponentModel.Win32Exception()
        Catch ex As Exception
            nmsLogging.Mo_Logfunktionen.s_EX(ex)
        Finally
            If TokenHandle <> IntPtr.Zero Then f_HandleSchliessen(TokenHandle)
        End Try
    End Sub

    ''' <summary>
    ''' Always powers off. Zwang adds FORCE, so running programs are ended without asking. Returns
    ''' False, with the error in Mo_Logfunktionen.ppFehlerzeilen, when the shutdown was refused.
    ''' </summary>
    Function f_Herunterfahren(ByVal Zwang As Boolean) As Boolean
        Try
            'Den Threads-Sicherheitstoken für die Sache anpassen:
            s_AdjustToken()

            'Das Ausschalten des Rechners initiieren:
            Dim msgString As String
            ' POWEROFF is 8. With FORCE added the result is 12.
            Dim uFlags As Integer = EWX.POWEROFF

            msgString = "Normales Herunterfahren wird gestartet."
            If Zwang = True Then
                uFlags += EWX.FORCE '8 + 4
                msgString = "Erzwungenes Herunterfahren wird gestartet."
            End If

            ' Logged before the call, because the process may end once shutdown starts.
            nmsLogging.Mo_Logfunktionen.s_ZeileSchreiben(msgString)
            ' ExitWindowsEx only starts the shutdown and returns at once, with zero when it refuses.
            If f_WindowsEnde(uFlags, SHTDN_REASON_Std) = 0 Then Throw New System.ComponentModel.Win32Exception()
            Return True
        Catch ex As Exception
            nmsLogging.Mo_Logfunktionen.s_EX(ex)
            Return False
        End Try
    End Function

    Declare Function f_WindowsEnde Lib "user32.dll" Alias "ExitWindowsEx" _
        (ByVal uFlags As Integer, _
         ByVal dwReason As Integer) As Integer
    'Minimum required operating system: Windows 2000

End Class
