Imports System.Reflection

''' <summary>
''' The ICS Forms, Documents, FAQ and My Docs dialogs, opened as the main window opens them.
''' </summary>
Public Class DialogTests

    Public Sub New()
        UseOutputFolder()
        frmAccessICSForms.InitializeICSFilesDOC()
        frmAccessICSForms.InitializeICSFilesPDF()
        frmAccessDOCS.InitializeFilesDOC()
        frmAccessDOCS.InitializeFilesPDF()
    End Sub

    Private Shared Function Rows(ByVal List As ListView) As List(Of String)
        Dim Texts As New List(Of String)
        For Each Row As ListViewItem In List.Items
            Texts.Add(Row.Text)
        Next
        Return Texts
    End Function

    ''' <summary>
    ''' A click on a column header, as the list raises it.
    ''' </summary>
    Private Shared Sub ClickColumn(ByVal List As ListView, ByVal Column As Integer)
        List.GetType().GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(List, {New ColumnClickEventArgs(Column)})
    End Sub

    <Fact>
    Public Sub IcsFormsListsTheRoleFormsAndShowsTheSummaryOfTheSelectedOne()
        Using Dialog As New frmAccessICSForms(Globals.ICSForms.COMP)
            Dialog.Show()
            Assert.Equal(" ICS Forms (COMP) ", Dialog.Text)
            Assert.Equal({"ICS 226 12/88 (PDF)", "ICS 227 12/88 (PDF)"}, Rows(Dialog.lvwForms))
            Assert.Equal(frmAccessICSForms.ICSFiles226Old, Dialog.rtbForms.Text)
        End Using
    End Sub

    <Fact>
    Public Sub IcsFormsColumnClicksSortAscendingThenDescendingAndShowTheNewFirstRow()
        Using Dialog As New frmAccessICSForms(Globals.ICSForms.MEDL)
            Dialog.Show()
            ClickColumn(Dialog.lvwForms, 0)
            Dim Ascending As List(Of String) = Rows(Dialog.lvwForms)
            ClickColumn(Dialog.lvwForms, 0)
            Ascending.Reverse()
            Assert.Equal(Ascending, Rows(Dialog.lvwForms))
            Assert.Equal("ICS 206 Instructions (PDF)", Dialog.lvwForms.Items(0).Text)
            Assert.Equal(frmAccessICSForms.ICSFilesPDF(26).Summary, Dialog.rtbForms.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DocumentsListsTheRoleDocumentsAndSortsByColumn()
        Using Dialog As New frmAccessDOCS(Globals.ICSForms.INV)
            Dialog.Show()
            Assert.Equal(" Documents (Investigations) ", Dialog.Text)
            Assert.Equal("Clue Log Form", Dialog.lvwForms.Items(0).Text)
            Assert.Equal(frmAccessDOCS.FilesPDF(2).Summary, Dialog.rtbForms.Text)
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
            Assert.StartsWith("What does IAP stand for?" & vbCrLf & "IAP stands for Incident Action Plan.", Dialog.rtbFAQ.Text.Replace(vbLf, vbCrLf).Replace(vbCr & vbCr, vbCr))
            Assert.Contains("Which ICS forms are used in an IAP?", Dialog.rtbFAQ.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MyDocsViewListsTheEntriesOfTheListFileAndDropsUnknownTypes()
        Dim ListFile As String = Path.GetTempFileName()
        File.WriteAllLines(ListFile, {"plan.pdf" & vbTab & "Plan" & vbTab & "The plan.", "notes.txt" & vbTab & "Notes" & vbTab & "Some notes.", "picture.png" & vbTab & "Picture" & vbTab & "Not a document."})
        Globals.AddFormsPathAndFilename = ListFile
        Using Dialog As New frmMyDocs
            Dialog.Show()
            Assert.Equal({"Notes", "Plan"}, Rows(Dialog.lvwForms))
            Assert.Equal("Some notes.", Dialog.rtbForms.Text)
            ClickColumn(Dialog.lvwForms, 0)
            ClickColumn(Dialog.lvwForms, 0)
            Assert.Equal({"Plan", "Notes"}, Rows(Dialog.lvwForms))
        End Using
        File.Delete(ListFile)
    End Sub

End Class
