Imports System.IO

''' <summary>
''' Folder and drive checks the main window makes at its start.
''' </summary>
Public Class MyGeneral

    Public Shared Function DirectoryExists(ByVal Folder As String) As Boolean
        Return Directory.Exists(Folder)
    End Function

    ''' <summary>
    ''' True when the folder Name under Parent exists afterwards.
    ''' </summary>
    Public Shared Function CreateDirectory(ByVal Parent As String, ByVal Name As String) As Boolean
        Dim Folder As String = Path.Combine(Parent, Name)
        Try
            Directory.CreateDirectory(Folder)
        Catch ex As Exception
        End Try
        Return Directory.Exists(Folder)
    End Function

    ''' <summary>
    ''' Makes the empty My Docs list file; True when it was made.
    ''' </summary>
    Public Shared Function CreateAddFormsFile(ByVal FullPathAndFilename As String) As Boolean
        Try
            File.WriteAllText(FullPathAndFilename, "")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the folder Name under Folder, with its files, when it is there.
    ''' </summary>
    Public Shared Sub RemoveFormFolder(ByVal Folder As String, ByVal Name As String)
        Dim FormFolder As String = Path.Combine(Folder, Name)
        If Directory.Exists(FormFolder) Then Directory.Delete(FormFolder, True)
    End Sub

    ''' <summary>
    ''' The root of the drive the folder is on, e.g. "C:\" or "/".
    ''' </summary>
    Public Shared Function CurrentDrive(ByVal Folder As String) As String
        Return Path.GetPathRoot(Path.GetFullPath(Folder))
    End Function

    Public Shared Function IdentifyDrive(ByVal Root As String) As DriveType
        Return New DriveInfo(Root).DriveType
    End Function

    ''' <summary>
    ''' True when a file can be made and deleted in the folder.
    ''' </summary>
    Public Shared Function DriveIsWritable(ByVal Folder As String) As Boolean
        Try
            Dim TestFile As String = Path.Combine(Folder, Path.GetRandomFileName())
            File.WriteAllText(TestFile, "")
            File.Delete(TestFile)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' On Vista and later Windows, whether the application folder is writable; True elsewhere.
    ''' </summary>
    Public Shared Function TestVistaWritable() As Boolean
        If Environment.OSVersion.Platform <> PlatformID.Win32NT OrElse Environment.OSVersion.Version.Major < 6 Then Return True
        Return DriveIsWritable(ApplicationFolder)
    End Function

End Class
