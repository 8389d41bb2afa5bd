Imports System.Security.Principal

''' <summary>
''' Who is logged on, and whether that user has administrator rights, for the bug report.
''' </summary>
Public Class AdminPrivileges

    Public Shared ReadOnly Property LogonUser() As String
        Get
            Return Environment.UserName
        End Get
    End Property

    Public Shared Function AuthCheck() As Boolean
        Return New WindowsPrincipal(WindowsIdentity.GetCurrent()).IsInRole(WindowsBuiltInRole.Administrator)
    End Function

End Class
