''' <summary>
''' The jobs that go through the stand-ins of stubs/hosts.sh: the web, the document program keys
''' and the PDF printer.
''' </summary>
Public Class HostTests

    <Fact>
    Public Sub WebItemsAreEnabledAndCheckForUpdatesReportsTheLaterVersion()
        Dim Said As List(Of String) = Nothing
        Using Main As frmICSSAR = MainWindowTests.StartMainWindow(Said)
            Assert.True(Main.mnuCheckForUpdates.Enabled)
            Assert.True(Main.mnuNORVAREX.Enabled)
            Assert.True(Main.mnuFEMA.Enabled)
            Said = Answer(Sub() Main.mnuCheckForUpdates.PerformClick(), "No")
            Assert.Contains("Your version of ICS-SAR: 0.11." & vbCr & "Latest version of ICS-SAR: 0.12." & vbCr & "A later version of ICS-SAR is available.", Said.Single())
        End Using
    End Sub

    <Fact>
    Public Sub DocumentItemsGetPastTheInstalledCheck()
        Dim Said As List(Of String) = Nothing
        Using Main As frmICSSAR = MainWindowTests.StartMainWindow(Said)
            Said = Answer(Sub() Main.mnuPositionChecklistOSCDOC.PerformClick(), "Cancel")
            Assert.Contains("The document you want to edit should be saved under a different name", Said.Single())
            Assert.Equal(Globals.MenuReturnValues.Cancel, Globals.Success)
            Said = Answer(Sub() Main.mnuExpectationsIC.PerformClick())
            Assert.DoesNotContain("PDF Reader is not installed.", Said.Single())
        End Using
    End Sub

    <Fact>
    Public Sub FaqPrintsItsPageToThePdfPrinter()
        Dim Folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(Folder)
        Dim Before As New HashSet(Of String)(Directory.GetFiles(Folder))
        Using Dialog As New frmFAQs(frmFAQs.SubjectType.Meetings)
            Dialog.Show()
            Dim Said As List(Of String) = Answer(Sub() Dialog.mnuPrint.PerformClick(), "Accept")
            Assert.StartsWith(" Select Printer ", Said.Single())
        End Using
        Dim Printed As String = Nothing
        For Wait As Integer = 1 To 60
            Printed = Directory.GetFiles(Folder, "*.pdf").FirstOrDefault(Function(Name) Not Before.Contains(Name))
            If Printed IsNot Nothing Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.NotNull(Printed)
        Threading.Thread.Sleep(1000)
        Dim Text As String = Process.Start(New ProcessStartInfo("pdftotext", """" & Printed & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
        Assert.Contains("FAQs: Meetings", Text)
        Assert.Contains("Created by ICS-SAR, Version 0.11", Text)
        Assert.Contains("What is the Operations Briefing?", Text)
    End Sub

End Class
