Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

''' <summary>
''' Shared file helpers. Paths are joined as IO.Path.Combine joins them, so a part that is already
''' a full path is returned as it is.
''' </summary>
Public Class FileOperations

    Public Shared Function CombinePathAndBaseFileName(ByVal Path As String, ByVal BaseFileName As String) As String
        Return IO.Path.Combine(Path, BaseFileName)
    End Function

    Public Shared Function CombinePathAndBaseFileName(ByVal Path As String, ByVal Folder As String, ByVal BaseFileName As String) As String
        Return IO.Path.Combine(Path, Folder, BaseFileName)
    End Function

    Public Shared Function FileExists(ByVal FullPathAndFilename As String) As Boolean
        Return File.Exists(FullPathAndFilename)
    End Function

    ''' <summary>
    ''' The extension without its dot, e.g. "pdf" for "ICS201.pdf"; "" when there is none.
    ''' </summary>
    Public Shared Function GetExtension(ByVal FullPathAndFilename As String) As String
        Return IO.Path.GetExtension(FullPathAndFilename).TrimStart("."c)
    End Function

    ''' <summary>
    ''' Reads the My Docs list file, one entry a line: file name, description and summary separated
    ''' by tabs. Each entry goes to frmMyDocs.AddToAddedFiles.
    ''' </summary>
    Public Shared Sub ReadAddFormsFileForAccessForms(ByVal FullPathAndFilename As String)
        If Not File.Exists(FullPathAndFilename) Then Exit Sub
        For Each Line As String In File.ReadAllLines(FullPathAndFilename)
            Dim Parts() As String = Line.Split(ControlChars.Tab)
            If Parts.Length >= 3 Then frmMyDocs.AddToAddedFiles(Parts(0), Parts(2), Parts(1))
        Next
    End Sub

    ''' <summary>
    ''' Appends the text to ICSSARBugReport.txt on the user's desktop.
    ''' </summary>
    Public Shared Sub WriteToBugFile(ByVal Text As String)
        Dim Desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Directory.CreateDirectory(Desktop)
        File.AppendAllText(IO.Path.Combine(Desktop, "ICSSARBugReport.txt"), Text)
    End Sub

    ''' <summary>
    ''' Zips the files of the folder, not its sub-folders, into ZipFile, leaving ZipFile itself out.
    ''' </summary>
    Public Shared Sub ZipIt(ByVal Folder As String, ByVal ZipFile As String)
        Using Zip As New ZipOutputStream(File.Create(ZipFile))
            For Each FileName As String In Directory.GetFiles(Folder)
                If IO.Path.GetFullPath(FileName) = IO.Path.GetFullPath(ZipFile) Then Continue For
                Zip.PutNextEntry(New ZipEntry(IO.Path.GetFileName(FileName)))
                Using Input As FileStream = File.OpenRead(FileName)
                    Input.CopyTo(Zip)
                End Using
            Next
        End Using
    End Sub

End Class
