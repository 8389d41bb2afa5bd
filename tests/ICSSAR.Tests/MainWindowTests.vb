''' <summary>
''' The main window's start and the dialogs its menu items open.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Starts the main window as Sub Main does, answering No to the download of the later
    ''' version the web stand-in offers, OK to the XP question and I Understand to the splash.
    ''' </summary>
    Friend Shared Function StartMainWindow(ByRef Said As List(Of String)) As frmICSSAR
        UseOutputFolder()
        ' As Sub Main does before it runs the main window.
        Assert.False(Initial.DLLsMissing())
        Dim Main As New frmICSSAR
        Said = Answer(Sub() Main.Show(), "No", "OK", "I Understand and Agree")
        Return Main
    End Function

    <Fact>
    Public Sub StartAsksAboutXPShowsTheSplashThenTheMainWindowWithMyDocsReady()
        Dim Said As List(Of String) = Nothing
        Using Main As frmICSSAR = StartMainWindow(Said)
            Assert.Equal(3, Said.Count)
            Assert.Contains("A later version of ICS-SAR is available.", Said(0))
            Assert.Contains("This computer is not a Windows XP machine", Said(1))
            Assert.StartsWith("ICS-SAR: ", Said(2))
            Assert.Contains("Version 0.11" & ControlChars.NewLine & "Monday, May 30, 2011", Said(2))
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
