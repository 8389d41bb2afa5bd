''' <summary>
''' The main window's start and the dialogs its menu items open.
''' </summary>
Public Class MainWindowTests

    Private Shared Function StartMainWindow(ByRef Said As List(Of String)) As frmICSSAR
        UseOutputFolder()
        ' As Sub Main does before it runs the main window.
        Assert.False(Initial.DLLsMissing())
        Dim Main As New frmICSSAR
        Said = Answer(Sub() Main.Show(), "OK", "I Understand and Agree")
        Return Main
    End Function

    <Fact>
    Public Sub StartAsksAboutXPShowsTheSplashThenTheMainWindowWithMyDocsReady()
        Dim Said As List(Of String) = Nothing
        Using Main As frmICSSAR = StartMainWindow(Said)
            Assert.Equal(2, Said.Count)
            Assert.Contains("This computer is not a Windows XP machine", Said(0))
            Assert.StartsWith("ICS-SAR: ", Said(1))
            Assert.Contains("Version 0.11" & ControlChars.NewLine & "Monday, May 30, 2011", Said(1))
            Assert.True(Main.Visible)
            Assert.Same(Main, Globals.mfrmICSSAR)
            Assert.True(Main.mnuMyDocs.Enabled)
            Assert.True(File.Exists(Globals.AddFormsPathAndFilename))
            Assert.True(Main.mnuHelpTopics.Enabled)
            Assert.True(Main.mnuHistoryOfChanges.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub MenuItemsOpenTheirDialogs()
        Dim Said As List(Of String) = Nothing
        Using Main As frmICSSAR = StartMainWindow(Said)
            Dim Opened As New List(Of String)
            For Each Item As MenuItem In {Main.mnuICSFormsAll, Main.mnuICSOSC, Main.mnuDocuments, Main.mnuIAP, Main.mnuQuiz, Main.mnuAbout, Main.mnuAdEdit}
                Opened.Add(Answer(Sub() Item.PerformClick(), "Cancel")(0).Split(":"c)(0))
            Next
            Assert.Equal({" ICS Forms ", " ICS Forms (OSC) ", " Documents ", "FAQs", " ICS Quiz ", "About ICS-SAR", " My Docs "}, Opened)
        End Using
    End Sub

End Class
