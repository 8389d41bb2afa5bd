''' <summary>
''' My Docs Add/Edit then View, the quiz and the About box.
''' </summary>
Public Class MyDocsAndQuizTests

    <Fact>
    Public Sub MyDocsAddListsTheDocumentInViewAndRemoveTakesItOut()
        ' A fresh random folder and an empty list file keep the test apart from any earlier My
        ' Docs list.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        Globals.AddFormsFolderPath = Folder
        Globals.AddFormsPathAndFilename = Path.Combine(Folder, "MyDocs.frm")
        File.WriteAllText(Globals.AddFormsPathAndFilename, "")
        Dim Source As String = Path.Combine(Path.GetTempPath(), "Team plan.pdf")
        File.WriteAllText(Source, "plan")

        Using Dialog As New frmAddForms
            Dialog.Show()
            Dialog.txtDescription.Text = "Team Plan"
            Dialog.txtSummary.Text = "Who searches where."
            ' The file name is set on the open dialog beforehand, and Open answers that dialog
            ' when Add shows it.
            Dialog.dlgOpen.FileName = Source
            Answer(Sub() Dialog.btnAdd.PerformClick(), "Open")
            ' The new line is file name, description and summary joined by tabs, and the document
            ' is copied into the folder.
            Assert.Equal({"Team plan.pdf" & vbTab & "Team Plan" & vbTab & "Who searches where."}, File.ReadAllLines(Globals.AddFormsPathAndFilename))
            Assert.True(File.Exists(Path.Combine(Folder, "Team plan.pdf")))

            ' An empty description, a duplicate of the one just added and one with an ampersand
            ' are each refused with exactly one message, and none adds a line.
            For Each Refused As String In {"", "Team Plan", "Plans & Maps"}
                Dialog.txtDescription.Text = Refused
                Dim Said As List(Of String) = Answer(Sub() Dialog.btnAdd.PerformClick())
                Assert.Single(Said)
            Next
            Assert.Single(File.ReadAllLines(Globals.AddFormsPathAndFilename))
        End Using

        Using View As New frmMyDocs
            View.Show()
            ' The view reads the same list file the add dialog wrote.
            Assert.Equal("Team Plan", View.lvwForms.Items(0).Text)
            Assert.Equal("Who searches where.", View.rtbForms.Text)
        End Using

        Using Dialog As New frmAddForms
            Dialog.Show()
            ' Removing the first entry empties the list file and deletes the copied document.
            Dialog.lstDocs.SelectedIndex = 0
            Dialog.btnRemove.PerformClick()
            Assert.Empty(File.ReadAllLines(Globals.AddFormsPathAndFilename))
            Assert.False(File.Exists(Path.Combine(Folder, "Team plan.pdf")))
        End Using
        Directory.Delete(Folder, True)
    End Sub

    <Fact>
    Public Sub QuizScoresRightAndWrongAnswersAndGivesTheScoreAtTheEnd()
        Using Quiz As New frmQuiz
            Quiz.Show()
            ' Submitting with nothing chosen gives a prompt and is not counted, so the score stays
            ' 0 out of 0.
            Dim Said As List(Of String) = Answer(Sub() Quiz.btnSubmit.PerformClick())
            Assert.Contains("Please choose an answer.", Said(0))
            Assert.Equal("Score: 0 out of 0", Quiz.lblScore.Text)

            ' The first answer is B and the second is D, so one right and one wrong give 1 out of
            ' 2.
            Quiz.rbB.Checked = True
            Assert.Contains("Correct.", Answer(Sub() Quiz.btnSubmit.PerformClick())(0))
            Quiz.rbA.Checked = True
            Assert.Contains("Sorry, the correct answer is D. For conducting incident briefings.", Answer(Sub() Quiz.btnSubmit.PerformClick())(0))
            Assert.Equal("Score: 1 out of 2", Quiz.lblScore.Text)

            Dim Last As List(Of String) = Nothing
            ' The remaining questions get their correct letter, mapped to a radio button by its
            ' offset from A, so C gives index 2.
            For Index As Integer = 2 To QuizClass.myQuiz.Question.Length - 1
                Dim Letter As String = QuizClass.myQuiz.Question(Index).CorrectAnswer
                Dim Choices() As RadioButton = {Quiz.rbA, Quiz.rbB, Quiz.rbC, Quiz.rbD}
                Choices(Asc(Letter) - Asc("A")).Checked = True
                Last = Answer(Sub() Quiz.btnSubmit.PerformClick())
            Next
            ' With one wrong answer out of 66 questions the final score is 65 out of 66; it is the
            ' second message of the last submit, after which the quiz has closed itself.
            Assert.Contains("Your score is 65 out of 66.", Last(1))
            Assert.True(Quiz.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndOKClosesIt()
        Dim About As New frmAbout
        About.Show()
        Assert.Contains("Version 0.11" & ControlChars.NewLine & "Monday, May 30, 2011", About.lblAbout.Text)
        About.btnOK.PerformClick()
        ' OK must dispose the box, not just hide it.
        Assert.True(About.IsDisposed)
    End Sub

End Class
