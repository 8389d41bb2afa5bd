''' <summary>
''' The start's check for the files the program needs beside it, and the bug report its exception
''' handlers make.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MissingFileCheckPassesWithEveryFileAndNamesTheFirstMissingOne()
        UseOutputFolder()
        ' With the output folder every needed file is present, so the check passes without a
        ' message.
        Assert.False(Initial.DLLsMissing())

        ' The folder holds only the two libraries; the trailing slash matters because the expected
        ' message joins the folder and the relative name directly.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & "/"
        Directory.CreateDirectory(Folder)
        For Each Library As String In {"ICSharpCode.SharpZipLib.dll", "ExtListView.dll"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Library), Folder & Library)
        Next
        Globals.ApplicationFolder = Folder
        Dim Missing As Boolean
        ' Exactly one message must come, naming the first file the check finds absent.
        Dim Said As List(Of String) = Answer(Sub() Missing = Initial.DLLsMissing())
        Assert.True(Missing)
        Assert.Single(Said)
        Assert.Contains("because the file '" & Folder & "IC/ExpectationsCommand.pdf' is missing.", Said(0))
        Directory.Delete(Folder, True)
    End Sub

    <Fact>
    Public Sub BugReportIsWrittenToTheDesktopAndShown()
        Dim BugFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "ICSSARBugReport.txt")
        ' Any earlier report is deleted first, so the text read later comes from this call.
        If File.Exists(BugFile) Then File.Delete(BugFile)
        Dim Said As List(Of String) = Answer(Sub() mydebug.ReportBug("Test failure", "at the test", False))
        Assert.Contains("Sorry, you have uncovered a bug in ICS-SAR.", Said.Last())
        Assert.Contains("You can carry on using ICS-SAR.", Said.Last())
        Dim Report As String = File.ReadAllText(BugFile)
        Assert.Contains("You are using ICS-SAR Version 0.11", Report)
        ' The report ends with the message and then the stack text, each after a CRLF.
        Assert.EndsWith(vbCrLf & "Test failure" & vbCrLf & "at the test", Report)
    End Sub

End Class
