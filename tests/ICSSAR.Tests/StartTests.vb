''' <summary>
''' The start's check for the files the program needs beside it.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MissingFileCheckPassesWithEveryFileAndNamesTheFirstMissingOne()
        UseOutputFolder()
        Assert.False(Initial.DLLsMissing())

        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & "/"
        Directory.CreateDirectory(Folder)
        For Each Library As String In {"ICSharpCode.SharpZipLib.dll", "ExtListView.dll"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Library), Folder & Library)
        Next
        Globals.ApplicationFolder = Folder
        Dim Missing As Boolean
        Dim Said As List(Of String) = Answer(Sub() Missing = Initial.DLLsMissing())
        Assert.True(Missing)
        Assert.Single(Said)
        Assert.Contains("because the file '" & Folder & "IC/ExpectationsCommand.pdf' is missing.", Said(0))
        Directory.Delete(Folder, True)
    End Sub

End Class
