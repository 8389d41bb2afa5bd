Imports System.Reflection

''' <summary>
''' The ICS Forms, Documents, FAQ and My Docs dialogs, opened as the main window opens them.
''' </summary>
Public Class DialogTests

    ''' <summary>
    ''' Each test points the program at the output folder and fills the shared file tables of both
    ''' dialog kinds before any dialog is built, because several tests below index those tables
    ''' directly to get the expected summaries.
    ''' </summary>
    Public Sub New()
        UseOutputFolder()
        frmAccessICSForms.InitializeICSFilesDOC()
        frmAccessICSForms.InitializeICSFilesPDF()
        frmAccessDOCS.InitializeFilesDOC()
        frmAccessDOCS.InitializeFilesPDF()
    End Sub

    ''' <summary>
    ''' Row texts come back in display order, so a sort can be checked by comparing plain string
    ''' lists.
    ''' </summary>
    Private Shared Function Rows(ByVal List As ListView) As List(Of String)
        Dim Texts As New List(Of String)
        For Each Row As ListViewItem In List.Items
            Texts.Add(Row.Text)
        Next
        Return Texts
    End Function

    ''' <summary>
    ''' Raises an event of the control as the control itself does, through its On method.
    ''' </summary>
    Private Shared Sub Raise(ByVal Target As Control, ByVal Method As String, ByVal Args As EventArgs)
        ' The non-public instance On method is looked up by name and invoked, so the control's own
        ' handlers run as if the event had come from the user; a misspelled name gives a null
        ' method and the call fails.
        Target.GetType().GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {Args})
    End Sub

    ''' <summary>
    ''' A click on a column header, as the list raises it.
    ''' </summary>
    Private Shared Sub ClickColumn(ByVal List As ListView, ByVal Column As Integer)
        ' Going through OnColumnClick runs the dialog's ColumnClick handler rather than setting a
        ' sort order directly.
        Raise(List, "OnColumnClick", New ColumnClickEventArgs(Column))
    End Sub

    <Fact>
    Public Sub IcsFormsListsTheRoleFormsAndShowsTheSummaryOfTheSelectedOne()
        Using Dialog As New frmAccessICSForms(Globals.ICSForms.COMP)
            Dialog.Show()
            Assert.Equal(" ICS Forms (COMP) ", Dialog.Text)
            Assert.Equal({"ICS 226 12/88 (PDF)", "ICS 227 12/88 (PDF)"}, Rows(Dialog.lvwForms))
            ' The summary box already shows the first row's text without the test selecting
            ' anything.
            Assert.Equal(frmAccessICSForms.ICSFiles226Old, Dialog.rtbForms.Text)
        End Using
    End Sub

    <Fact>
    Public Sub IcsFormsColumnClicksSortAscendingThenDescendingAndShowTheNewFirstRow()
        Using Dialog As New frmAccessICSForms(Globals.ICSForms.MEDL)
            Dialog.Show()
            ' Two clicks on the same column must reverse the order, so the list after the second
            ' click is compared with the one after the first, reversed.
            ClickColumn(Dialog.lvwForms, 0)
            Dim Ascending As List(Of String) = Rows(Dialog.lvwForms)
            ClickColumn(Dialog.lvwForms, 0)
            Ascending.Reverse()
            Assert.Equal(Ascending, Rows(Dialog.lvwForms))
            Assert.Equal("ICS 206 Instructions (PDF)", Dialog.lvwForms.Items(0).Text)
            ' The summary box follows the new first row, and its expected text is entry 26 of the
            ' PDF table.
            Assert.Equal(frmAccessICSForms.ICSFilesPDF(26).Summary, Dialog.rtbForms.Text)
        End Using
    End Sub

    <Fact>
    Public Sub IcsFormsCostListsItsWorkSheetAndSortsEvenWhenTheSheetIsMissing()
        Using Dialog As New frmAccessICSForms(Globals.ICSForms.COST)
            Dialog.Show()
            Assert.Equal({"ICS 228 12/88 (PDF)"}, Rows(Dialog.lvwForms))
        End Using
        ' The work sheet is moved aside rather than deleted, so the Finally block can put it back
        ' for later tests.
        Dim Sheet As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ICSForms", "ICS228.pdf")
        File.Move(Sheet, Sheet & ".away")
        Try
            Using Dialog As New frmAccessICSForms(Globals.ICSForms.COST)
                ' With the sheet gone, showing the dialog must raise exactly one message naming
                ' the file, and the list stays empty; a header click on that empty list must not
                ' fail.
                Assert.Contains("Unable to locate ICS228.pdf", Answer(Sub() Dialog.Show()).Single())
                ClickColumn(Dialog.lvwForms, 0)
                Assert.Empty(Dialog.lvwForms.Items)
            End Using
        Finally
            File.Move(Sheet & ".away", Sheet)
        End Try
    End Sub

    <Fact>
    Public Sub WithoutWordTheViewsOfWordDocumentsOpenEmpty()
        ' Moving this Mono registry folder away hides the .doc file association from the program's
        ' registry lookups.
        Dim Key As String = "/etc/mono/registry/ClassesRoot/.doc"
        Dim ListFile As String = Path.GetTempFileName()
        ' The list file holds a single .doc entry, so My Docs has nothing left to show once .doc
        ' documents are left out.
        File.WriteAllLines(ListFile, {"plan.doc" & vbTab & "Plan" & vbTab & "The plan."})
        Globals.AddFormsPathAndFilename = ListFile
        Directory.Move(Key, Key & ".away")
        Try
            Using Dialog As New frmAccessDOCS(Globals.ICSForms.STTF)
                ' Any message the dialog raises while opening is answered, and its text is not
                ' checked.
                Answer(Sub() Dialog.Show())
                Assert.Empty(Dialog.lvwForms.Items)
                ClickColumn(Dialog.lvwForms, 0)
                ' Switching to Kits changes the title and refills the list, which must stay empty
                ' as well.
                Dialog.mnuKits.PerformClick()
                Assert.Equal(" ICS Forms (Kits)", Dialog.Text)
                Assert.Empty(Dialog.lvwForms.Items)
            End Using
            Using View As New frmMyDocs
                Answer(Sub() View.Show())
                Assert.Empty(View.lvwForms.Items)
                ClickColumn(View.lvwForms, 0)
            End Using
        Finally
            ' The key is restored and the list file removed even when an assertion above fails.
            Directory.Move(Key & ".away", Key)
            File.Delete(ListFile)
        End Try
    End Sub

    <Fact>
    Public Sub DocumentsListsTheRoleDocumentsAndSortsByColumn()
        Using Dialog As New frmAccessDOCS(Globals.ICSForms.INV)
            Dialog.Show()
            Assert.Equal(" Documents (Investigations) ", Dialog.Text)
            Assert.Equal("Clue Log Form", Dialog.lvwForms.Items(0).Text)
            Assert.Equal(frmAccessDOCS.FilesPDF(2).Summary, Dialog.rtbForms.Text)
            ' Before sorting, Clue Log Form is first with entry 2's summary; ascending then
            ' descending on the first column brings Investigative Task List to the top with entry
            ' 7's summary.
            ClickColumn(Dialog.lvwForms, 0)
            ClickColumn(Dialog.lvwForms, 0)
            Assert.Equal("Investigative Task List", Dialog.lvwForms.Items(0).Text)
            Assert.Equal(frmAccessDOCS.FilesPDF(7).Summary, Dialog.rtbForms.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FaqFillsTheQuestionsOfItsSubject()
        Using Dialog As New frmFAQs(frmFAQs.SubjectType.IAP)
            Dialog.Show()
            Assert.Equal("FAQs: IAP", Dialog.Text)
            ' Line endings are normalized before comparing: "\n" becomes "\r\n", and an existing
            ' "\r\n" first becomes "\r\r\n" and then collapses back to "\r\n", so the check holds
            ' whichever ending the box stores.
            Assert.StartsWith("What does IAP stand for?" & vbCrLf & "IAP stands for Incident Action Plan.", Dialog.rtbFAQ.Text.Replace(vbLf, vbCrLf).Replace(vbCr & vbCr, vbCr))
            Assert.Contains("Which ICS forms are used in an IAP?", Dialog.rtbFAQ.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FaqWithNoQuestionsStillChangesItsFontSize()
        Using Dialog As New frmFAQs(frmFAQs.SubjectType.CommandAndGeneralStaff)
            Dialog.Show()
            ' Ctrl+D goes to the box's key-up handler; the font must end at 8 points even though
            ' this subject has no questions and the text stays empty.
            Raise(Dialog.rtbFAQ, "OnKeyUp", New KeyEventArgs(Keys.Control Or Keys.D))
            Assert.Equal(8, Dialog.rtbFAQ.Font.SizeInPoints)
            Assert.Equal("", Dialog.rtbFAQ.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MyDocsViewListsTheEntriesOfTheListFileAndDropsUnknownTypes()
        Dim ListFile As String = Path.GetTempFileName()
        ' Each line is file name, description and summary separated by tabs; the .png entry must
        ' be dropped.
        File.WriteAllLines(ListFile, {"plan.pdf" & vbTab & "Plan" & vbTab & "The plan.", "notes.txt" & vbTab & "Notes" & vbTab & "Some notes.", "picture.png" & vbTab & "Picture" & vbTab & "Not a document."})
        Globals.AddFormsPathAndFilename = ListFile
        Using Dialog As New frmMyDocs
            Dialog.Show()
            ' Rows come out ordered by description, Notes before Plan, and the summary box shows
            ' the first row's summary.
            Assert.Equal({"Notes", "Plan"}, Rows(Dialog.lvwForms))
            Assert.Equal("Some notes.", Dialog.rtbForms.Text)
            ' A control-click on the selected row leaves no selection when Click comes.
            Dialog.lvwForms.SelectedItems.Clear()
            ' The Click handler must cope with an empty selection without failing.
            Raise(Dialog.lvwForms, "OnClick", EventArgs.Empty)
            ClickColumn(Dialog.lvwForms, 0)
            ClickColumn(Dialog.lvwForms, 0)
            ' Two header clicks sort ascending and then descending, leaving Plan first.
            Assert.Equal({"Plan", "Notes"}, Rows(Dialog.lvwForms))
        End Using
        File.Delete(ListFile)
    End Sub

End Class
