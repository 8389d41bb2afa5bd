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
            ' The version served over the web is 0.12, so the check reports a later one and No
            ' declines the download; the single message holds all three lines joined by carriage
            ' returns.
            Said = Answer(Sub() Main.mnuCheckForUpdates.PerformClick(), "No")
            Assert.Contains("Your version of ICS-SAR: 0.11." & vbCr & "Latest version of ICS-SAR: 0.12." & vbCr & "A later version of ICS-SAR is available.", Said.Single())

            ' Where the comma is the decimal separator, 0.12 is still below 0.9.
            Dim Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
            ' Culture and version are changed only inside Try, so Finally restores both for later
            ' tests even when the click throws.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            Globals.Version = "0.9"
            Try
                Said = Answer(Sub() Main.mnuCheckForUpdates.PerformClick())
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = Culture
                Globals.Version = "0.11"
            End Try
            Assert.Contains("You have the latest version.", Said.Single())
        End Using
    End Sub

    <Fact>
    Public Sub DocumentItemsGetPastTheInstalledCheck()
        Dim Said As List(Of String) = Nothing
        Using Main As frmICSSAR = MainWindowTests.StartMainWindow(Said)
            ' Cancel answers the save-under-another-name warning, and the program then records
            ' Cancel in Globals.Success.
            Said = Answer(Sub() Main.mnuPositionChecklistOSCDOC.PerformClick(), "Cancel")
            Assert.Contains("The document you want to edit should be saved under a different name", Said.Single())
            Assert.Equal(Globals.MenuReturnValues.Cancel, Globals.Success)
            Said = Answer(Sub() Main.mnuPositionChecklistDIVSDOC.PerformClick(), "Cancel")
            Assert.Contains("The document you want to edit should be saved under a different name", Said.Single())
            ' The only check here is that opening this PDF does not report the reader as absent.
            Said = Answer(Sub() Main.mnuExpectationsIC.PerformClick())
            Assert.DoesNotContain("PDF Reader is not installed.", Said.Single())
        End Using
    End Sub

    <Fact>
    Public Sub DocumentStaysReadOnlyUntilItsProgramEnds()
        Dim Said As List(Of String) = Nothing
        Using Main As frmICSSAR = MainWindowTests.StartMainWindow(Said)
            ' A document that runs as its own program, open for a second.
            Dim Document As String = Path.Combine(Path.GetTempPath(), "Template.txt")
            ' A shell script marked executable with chmod +x runs as its own process for about a
            ' second when opened.
            File.WriteAllText(Document, "#!/bin/sh" & vbLf & "sleep 1" & vbLf)
            Process.Start("chmod", "+x " & Document).WaitForExit()
            Answer(Sub() MyWORD.OpenTextDocument(Document), "OK")
            Assert.Equal(Globals.MenuReturnValues.Success, Globals.Success)
            ' Right after opening, the file is read-only; the loop polls up to 100 times at 100
            ' ms, about ten seconds, pumping messages between polls so handlers on the UI thread
            ' can clear the flag once the process ends.
            Assert.True(File.GetAttributes(Document).HasFlag(FileAttributes.ReadOnly))
            For Wait As Integer = 1 To 100
                If Not File.GetAttributes(Document).HasFlag(FileAttributes.ReadOnly) Then Exit For
                Application.DoEvents()
                Threading.Thread.Sleep(100)
            Next
            Assert.False(File.GetAttributes(Document).HasFlag(FileAttributes.ReadOnly))
            File.Delete(Document)
        End Using
    End Sub

    <Fact>
    Public Sub FaqPrintsItsPageToThePdfPrinter()
        ' Printed files are looked for under $HOME/PDF; the names already there are remembered so
        ' that only a new file counts.
        Dim Folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(Folder)
        Dim Before As New HashSet(Of String)(Directory.GetFiles(Folder))
        Using Dialog As New frmFAQs(frmFAQs.SubjectType.Meetings)
            Dialog.Show()
            ' Accept confirms the printer chooser, whose title the single message starts with.
            Dim Said As List(Of String) = Answer(Sub() Dialog.mnuPrint.PerformClick(), "Accept")
            Assert.StartsWith(" Select Printer ", Said.Single())
        End Using
        Dim Printed As String = Nothing
        ' Polls up to 60 times at half a second, about thirty seconds, for a PDF not in the
        ' earlier set.
        For Wait As Integer = 1 To 60
            Printed = Directory.GetFiles(Folder, "*.pdf").FirstOrDefault(Function(Name) Not Before.Contains(Name))
            If Printed IsNot Nothing Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.NotNull(Printed)
        Threading.Thread.Sleep(1000)
        ' With "-" as output, pdftotext writes the text to standard output, which is read whole;
        ' the path is quoted in case it holds spaces.
        Dim Text As String = Process.Start(New ProcessStartInfo("pdftotext", """" & Printed & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
        Assert.Contains("FAQs: Meetings", Text)
        Assert.Contains("Created by ICS-SAR, Version 0.11", Text)
        Assert.Contains("What is the Operations Briefing?", Text)

        Using Chooser As New frmSelectPrinter
            Chooser.Show()
            ' Accepting with no printer chosen, index -1, must set NoSelectedPrinter.
            Chooser.ComboBox1.SelectedIndex = -1
            Chooser.btnAccept.PerformClick()
        End Using
        Assert.True(Globals.NoSelectedPrinter)
    End Sub

End Class
