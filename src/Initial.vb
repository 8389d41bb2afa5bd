' Checks at startup that the files the program needs are present. DLLsMissing runs the checks in a
' fixed order and returns True at the first missing file, so later checks are skipped and the user
' sees a single message. Every check ends in DLLMissing, which tests one file and shows a critical
' message box naming that file and the folder it should be in.
Imports System.Windows.Forms

Public Class Initial
    Public Shared Function DLLsMissing() As Boolean
        ' Check that all .dll files are in Application folder
        If DLLMissing("ICSharpCode.SharpZipLib.dll", ApplicationFolder) Then Return True
        If DLLMissing("ExtListView.dll", ApplicationFolder) Then Return True

        If AnyFilesMissing(ExpectationsAll) Then Return True

        Dim strFolderDOCForms As String = CombinePathAndBaseFileName(ApplicationFolder, FolderDOCForms) ' Watch for different folders
        If DLLMissing(CombinePathAndBaseFileName(ApplicationFolder, FolderDOCForms, Acronyms), strFolderDOCForms) Then Return True
        If DLLMissing(CombinePathAndBaseFileName(ApplicationFolder, FolderDOCForms, Glossary), strFolderDOCForms) Then Return True
        If AnyFilesMissing(PositionChecklistAll) Then Return True
        If AnyFilesMissing(PlanningPAll) Then Return True
        frmAccessICSForms.InitializeICSFilesDOC()
        frmAccessICSForms.InitializeICSFilesPDF()
        If frmAccessICSForms.CheckICSFilesMissing() Then Return True
        frmAccessDOCS.InitializeFilesDOC()
        frmAccessDOCS.InitializeFilesPDF()
        If frmAccessDOCS.CheckDOCFilesMissing() Then Return True

        Return False ' There were no DLLFoldersMissing

    End Function

    ''' <summary>
    ''' Each name is resolved inside FolderIC under the application folder and checked in array
    ''' order. The first missing one ends the loop with True, and an empty array yields False.
    ''' </summary>
    Public Shared Function AnyFilesMissing(ByVal ListOfFiles() As String) As Boolean
        Dim strFileName As String
        Dim strFolder = CombinePathAndBaseFileName(ApplicationFolder, FolderIC)

        For index = 0 To ListOfFiles.Length - 1
            strFileName = CombinePathAndBaseFileName(ApplicationFolder, FolderIC, ListOfFiles(index))
            If DLLMissing(strFileName, strFolder) Then Return True
        Next
        Return False

    End Function

    ''' <summary>
    ''' Folder only appears in the message text; the path actually tested is strDLLFilename combined
    ''' with ApplicationFolder. True is returned after the user dismisses the message box.
    ''' </summary>
    Public Shared Function DLLMissing(ByVal strDLLFilename As String, ByVal Folder As String) As Boolean ' Is there a DLL missing
        Dim FilePath As String

        FilePath = CombinePathAndBaseFileName(ApplicationFolder, strDLLFilename)
        If Not System.IO.File.Exists(FilePath) Then
            MsgBox(Title & " is unable to run because the file '" & strDLLFilename & "' is missing." & _
             ControlChars.Cr & "It should be in the folder " & Folder, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, Title)
            Return True
        End If
        Return False
    End Function

    Public Shared Sub CheckHelpExists()
        Dim FileHelp As String

        FileHelp = CombinePathAndBaseFileName(ApplicationFolder, HelpFileName)
    End Sub

    Public Sub New()

    End Sub

End Class
