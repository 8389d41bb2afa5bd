''' <summary>
''' Lists the user's added documents of five formats, shows the summary of the selected one and
''' opens its file in the matching program. Entries are kept in shared per-format arrays with
''' separate counts. InitializeAddedFiles empties these arrays and then calls the add-forms file
''' reader, and AddToAddedFiles appends one entry to the array chosen by its extension. The list
''' view holds only a description and a format label for each row, so every later lookup finds the
''' entry again by matching the row's text against each array's Description. Clicking a column
''' header rebuilds the rows in sorted order, and each click on the same column reverses the
''' direction.
''' </summary>
Public Class frmMyDocs

    Public Structure DOCFile
        Dim FileName As String
        Dim Description As String
        Dim Summary As String
    End Structure

    ''' <summary>
    ''' Each array is grown so that it holds one slot more than its count. After two DOC files are
    ''' added, AddedICSFiles has 3 elements, only indices 0 and 1 are filled, and the loops stop at
    ''' count - 1 rather than at the array's length.
    ''' </summary>
    Public Shared AddedICSFiles As MyWORD.ICSFile()
    Public Shared AddedTextFiles As MyWORD.ICSFile()
    Public Shared AddedPDFFiles As MyWORD.ICSFile()
    Public Shared AddedXLSFiles As MyWORD.ICSFile()
    Public Shared AddedDOCXFiles As MyWORD.ICSFile()
    Public Shared NumberOfAddedICSFiles As Integer = 0
    Public Shared NumberOfAddedTextFiles As Integer = 0
    Public Shared NumberOfAddedPDFFiles As Integer = 0
    Public Shared NumberOfAddedXLSFiles As Integer = 0
    Public Shared NumberOfAddedDOCXFiles As Integer = 0
    ''' <summary>
    ''' Set once on load. The Word and Excel flags decide which entries PopulateLVW lists, and all
    ''' five flags decide whether the Edit button is enabled for the selected entry.
    ''' </summary>
    Private WordExists As Boolean
    Private AdobeExists As Boolean
    Private Word2010Exists As Boolean
    Private XLSExists As Boolean
    Private NotepadExists As Boolean
    ''' <summary>
    ''' Column 1 (Format) uses FormsDescriptionAscending and column 0 (description) uses
    ''' FormsSummaryAscending. Each flag starts True, so the first click sorts ascending, and the
    ''' flag is flipped after each sort.
    ''' </summary>
    Private FormsDescriptionAscending As Boolean = True
    Private FormsSummaryAscending As Boolean = True
    Private FontSize As Integer = 9

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnHelpForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpForm.Click
        ' The help viewer is parented to Globals.Form, so that control is created before the
        ' add.htm topic of the help file is shown.
        Globals.Form.CreateControl()
        Help.ShowHelp(Globals.Form, Globals.ApplicationFolder & Globals.HelpFileName, "add.htm")
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The program checks come before the list is filled because PopulateLVW reads them. The empty
    ''' check adds up all five counts, so the form stays open even if every entry belongs to a
    ''' format whose program is missing and the list ends up empty.
    ''' </summary>
    Private Sub frmMyDocs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolTip1.SetToolTip(lvwForms, String.Concat("Click Item to Select.", vbCrLf, "Double Click to Open."))
        WordExists = MyWORD.WordInstalled()
        Word2010Exists = MyWORD.Word2010Installed()
        AdobeExists = MyWORD.AdobeInstalled()
        XLSExists = MyWORD.EXCELInstalled()
        NotepadExists = MyWORD.NotepadInstalled
        btnHelpForm.Enabled = Globals.HelpExists
        InitializeAddedFiles()

        If NumberOfAddedICSFiles + NumberOfAddedTextFiles + NumberOfAddedPDFFiles + NumberOfAddedXLSFiles + NumberOfAddedDOCXFiles = 0 Then
            MsgBox("No documents to view", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, Globals.Title)
            Me.Close()
            Exit Sub
        End If
        ' While Sorting is Ascending the list view keeps the rows added by PopulateLVW in
        ' ascending order of their description.
        lvwForms.Sorting = SortOrder.Ascending
        PopulateLVW()
        ' Off again once filled, so rows re-added by a column sort keep the comparer's order.
        lvwForms.Sorting = SortOrder.None

        lvwForms.Select()

        ' Entries of a type whose program is missing are not listed, so the list can be empty.
        If lvwForms.Items.Count > 0 Then lvwForms.Items(0).Selected = True
        ' Shows the summary of the selected first row. If the list is empty, DoClick returns
        ' without changing anything.
        DoClick()

    End Sub
    ''' <summary>
    ''' PDF and text entries are always listed. DOC and DOCX entries are listed only when Word is
    ''' found and XLS entries only when Excel is found. Each row's text is the entry's description
    ''' and its second column is the format label that sorting later reads.
    ''' </summary>
    Private Sub PopulateLVW()
        Dim i As Integer
        Dim TextItem, DOCItem, PDFItem, DOCXItem, XLSItem As ListViewItem

        'add SAR Forms
        For i = 0 To NumberOfAddedPDFFiles - 1
            PDFItem = lvwForms.Items.Add(AddedPDFFiles(i).Description)
            PDFItem.SubItems.Add("PDF")

        Next
        For i = 0 To NumberOfAddedTextFiles - 1
            TextItem = lvwForms.Items.Add(AddedTextFiles(i).Description)
            TextItem.SubItems.Add("Text")
        Next
        If WordExists Then
            For i = 0 To NumberOfAddedICSFiles - 1
                DOCItem = lvwForms.Items.Add(AddedICSFiles(i).Description)
                DOCItem.SubItems.Add("DOC")

            Next
        End If
        If WordExists Then
            For i = 0 To NumberOfAddedDOCXFiles - 1
                DOCXItem = lvwForms.Items.Add(AddedDOCXFiles(i).Description)
                DOCXItem.SubItems.Add("DOCX")

            Next
        End If
        If XLSExists Then
            For i = 0 To NumberOfAddedXLSFiles - 1
                XLSItem = lvwForms.Items.Add(AddedXLSFiles(i).Description)
                XLSItem.SubItems.Add("XLS")
            Next
        End If
    End Sub
    ''' <summary>
    ''' Searches the arrays in the order PDF, DOC, DOCX, text, XLS and does not stop at a match, so
    ''' the last match wins. With "Budget" as both a PDF and an XLS description, the XLS summary is
    ''' shown and Edit follows XLSExists. With no match, the summary box and the Edit button keep
    ''' their previous state.
    ''' </summary>
    Private Sub GetSummaryFromDescription(ByVal Description As String)
        Dim i As Integer

        For i = 0 To NumberOfAddedPDFFiles - 1
            If AddedPDFFiles(i).Description = Description Then
                rtbForms.Text = AddedPDFFiles(i).Summary

                btnEdit.Enabled = False
                If AdobeExists Then btnEdit.Enabled = True
            End If
        Next

        For i = 0 To NumberOfAddedICSFiles - 1
            If AddedICSFiles(i).Description = Description Then
                rtbForms.Text = AddedICSFiles(i).Summary

                btnEdit.Enabled = False
                If WordExists Then btnEdit.Enabled = True
            End If
        Next
        For i = 0 To NumberOfAddedDOCXFiles - 1
            If AddedDOCXFiles(i).Description = Description Then
                rtbForms.Text = AddedDOCXFiles(i).Summary

                btnEdit.Enabled = False
                If WordExists Then btnEdit.Enabled = True
            End If
        Next
        For i = 0 To NumberOfAddedTextFiles - 1
            If AddedTextFiles(i).Description = Description Then
                rtbForms.Text = AddedTextFiles(i).Summary

                btnEdit.Enabled = False
                If NotepadExists Then btnEdit.Enabled = True
            End If
        Next

        For i = 0 To NumberOfAddedXLSFiles - 1
            If AddedXLSFiles(i).Description = Description Then
                rtbForms.Text = AddedXLSFiles(i).Summary

                btnEdit.Enabled = False
                If XLSExists Then btnEdit.Enabled = True
            End If
        Next

    End Sub

    Private Sub lvwForms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwForms.Click
        DoClick()

    End Sub
    Private Sub DoClick()
        Dim FormsDescription As String
        ' Reads only the first selected row. The summary box is left alone when nothing is
        ' selected or the row text is empty.
        If lvwForms.SelectedItems.Count = 0 Then Exit Sub
        FormsDescription = lvwForms.SelectedItems(0).Text
        If FormsDescription = "" Or FormsDescription.Length = 0 Then Exit Sub
        GetSummaryFromDescription(FormsDescription)

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        DoOpenClick()
    End Sub
    Private Sub DoOpenClick()
        Dim FormsDescription As String

        ' Without a selection the user is told so and focus returns to the list, so the keyboard
        ' can be used at once.
        If lvwForms.SelectedItems.Count = 0 Then
            MsgBox("Nothing selected", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, Globals.Title)
            lvwForms.Focus()
            Exit Sub
        End If

        FormsDescription = lvwForms.SelectedItems(0).Text
        'ignore blanks
        If FormsDescription = "" Or FormsDescription.Length = 0 Then Exit Sub

        EditTextAndICS(FormsDescription)

        lvwForms.Focus()


    End Sub
    ''' <summary>
    ''' The stored file name is joined to the application folder and the add-forms folder name. The
    ''' lower-cased extension picks the opener, and a file with any other extension is not opened.
    ''' </summary>
    Private Sub EditTextAndICS(ByVal description As String)
        Dim FileName As String
        FileName = GetICSOrTextFileName(description)
        If FileName = Nothing Or FileName = "" Then Exit Sub
        Dim FullFileName As String = FileOperations.CombinePathAndBaseFileName(Globals.ApplicationFolder, Globals.AddFormsFolderName, FileName)

        Dim Extension As String
        Extension = FileOperations.GetExtension(FullFileName).ToLower
        If Extension = "doc" Then
            MyWORD.OpenWordDocument(FullFileName)
        ElseIf Extension = "docx" Then
            MyWORD.OpenWordDocument(FullFileName)
        ElseIf Extension = "txt" Then
            MyWORD.OpenTextDocument(FullFileName)
        ElseIf Extension = "pdf" Then
            MyWORD.OpenPDFDocument(FullFileName)
        ElseIf Extension = "xls" Then
            MyWORD.OpenXLSDocument(FullFileName)
        End If

    End Sub


    ''' <summary>
    ''' Returns the first match in the order DOCX, text, DOC, PDF, XLS, or Nothing when no
    ''' description matches. GetSummaryFromDescription keeps the last match in a different order, so
    ''' the summary shown and the file opened belong to the same entry only when descriptions are
    ''' unique across formats.
    ''' </summary>
    Private Function GetICSOrTextFileName(ByVal Description As String) As String
        Dim i As Integer

        For i = 0 To NumberOfAddedDOCXFiles - 1
            If AddedDOCXFiles(i).Description = Description Then Return AddedDOCXFiles(i).FileName
        Next

        For i = 0 To NumberOfAddedTextFiles - 1
            If AddedTextFiles(i).Description = Description Then Return AddedTextFiles(i).FileName
        Next
        For i = 0 To NumberOfAddedICSFiles - 1
            If AddedICSFiles(i).Description = Description Then Return AddedICSFiles(i).FileName
        Next
        For i = 0 To NumberOfAddedPDFFiles - 1
            If AddedPDFFiles(i).Description = Description Then Return AddedPDFFiles(i).FileName
        Next

        For i = 0 To NumberOfAddedXLSFiles - 1
            If AddedXLSFiles(i).Description = Description Then Return AddedXLSFiles(i).FileName
        Next

        Return Nothing
    End Function

    Private Sub lvwForms_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvwForms.KeyUp
        ' Arrow keys change the selection without raising Click, so the summary is refreshed here.
        ' The same KeyUp event is also handled by rtbForms_KeyUp, so the font keys work while the
        ' list has focus.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            DoClick()

        End If
    End Sub

    Private Sub lvwForms_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwForms.DoubleClick
        ' The summary is refreshed first so that btnEdit.Enabled reflects the row that was
        ' double-clicked before the file is opened.
        DoClick()
        If btnEdit.Enabled Then DoOpenClick()
    End Sub

    Private Sub rtbForms_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbForms.KeyUp, lvwForms.KeyUp
        If e.Control And e.KeyCode = Keys.D Then
            If FontSize > Globals.MinimumFontSize Then
                FontSize = FontSize - 1
                rtbForms.Font = New System.Drawing.Font("Arial", FontSize, FontStyle.Regular, GraphicsUnit.Point, 0)
            End If
        End If
        If e.Control And e.KeyCode = Keys.I Then
            If FontSize < Globals.MaximumFontSize Then
                FontSize = FontSize + 1
                rtbForms.Font = New System.Drawing.Font("Arial", FontSize, FontStyle.Regular, GraphicsUnit.Point, 0)
            End If
        End If



    End Sub

    Private Sub lvwForms_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwForms.ColumnClick
        ' Clicks on any column other than the first two are ignored.
        Select Case e.Column
            Case 0
                UpdateFormsByColumn(0)
            Case 1
                UpdateFormsByColumn(1)
        End Select
    End Sub
    ''' <summary>
    ''' Copies each row into a frmAccessDOCS.FormsString, with the description in Summary and the
    ''' format label in FileType, and sorts the copies with the comparer for the clicked column. The
    ''' list is then refilled in that order. Sorting was turned off after loading, so the list view
    ''' keeps the comparer's order.
    ''' </summary>
    Private Sub UpdateFormsByColumn(ByVal column As Integer)
        'dimension a list to sort
        Dim ListToSort = New ArrayList
        Dim LVI As ListViewItem
        Dim i, ii As Integer
        'transfer the listview to ListtoSort
        For i = 0 To lvwForms.Items.Count - 1
            LVI = lvwForms.Items(i)
            ' In Visual Basic a local declared inside a loop keeps its value between passes unless
            ' it is initialised, so it is reset here to stop a row from inheriting the previous
            ' row's fields.
            Dim FormsString As frmAccessDOCS.FormsString = Nothing
            For ii = 0 To LVI.SubItems.Count - 1
                Select Case ii
                    Case 0
                        FormsString.Summary = LVI.SubItems(ii).Text.ToString
                    Case 1
                        FormsString.FileType = LVI.SubItems(ii).Text

                End Select
            Next
            ListToSort.Add(FormsString)

        Next
        Select Case column
            Case 0
                'sort according to the sort order selected
                If FormsSummaryAscending Then
                    'sorts by description in ascending order
                    ListToSort.Sort(New CompareDOCSSummaryAscending)
                Else
                    'sorts by description in descending order
                    ListToSort.Sort(New CompareDOCSSummaryDescending)
                End If
                'reverse the sort order
                FormsSummaryAscending = Not FormsSummaryAscending
            Case 1
                'sort according to the sort order selected
                If FormsDescriptionAscending Then
                    'sorts by file type in ascending order
                    ListToSort.Sort(New CompareDOCSFileTypeAscending)
                Else
                    'sorts by file type in descending order
                    ListToSort.Sort(New CompareDOCSFileTypeDescending)
                End If
                'reverse the sort order
                FormsDescriptionAscending = Not FormsDescriptionAscending
        End Select
        ' Clear removes the column headers as well as the rows, which is why AddTitles has to run
        ' before the rows are added back.
        lvwForms.Clear()
        AddTitles()

        ' update listview with new order
        Dim Enumerator As System.Collections.IEnumerator = ListToSort.GetEnumerator
        i = 0
        Do While Enumerator.MoveNext
            Dim FormsString As frmAccessDOCS.FormsString
            FormsString = CType(Enumerator.Current, frmAccessDOCS.FormsString)
            LVI = lvwForms.Items.Add(FormsString.Summary.ToString)

            FormsString = CType(Enumerator.Current, frmAccessDOCS.FormsString)
            LVI.SubItems.Add(FormsString.FileType.ToString)

        Loop
        lvwForms.Update()
        lvwForms.Focus()
        ' The rebuilt list has no selection, so the first row is selected and its summary shown
        ' again, when there is one.
        If lvwForms.Items.Count > 0 Then lvwForms.Items(0).Selected = True
        lvwForms.Select()
        DoClick()


    End Sub
    ''' <summary>
    ''' Re-creates both headers after a Clear, with widths of 220 and 75 pixels. The leading spaces
    ''' in the first header text are part of the title as it is displayed.
    ''' </summary>
    Private Sub AddTitles()

        lvwForms.Columns.Add("                Click Item to Select", 220, HorizontalAlignment.Left)
        lvwForms.Columns.Add("Format", 75, HorizontalAlignment.Left)


    End Sub
    Public Structure FormsString
        Dim Summary As String
        Dim FileType As String
    End Structure


    ''' <summary>
    ''' The lower-cased extension chooses the array, and any other extension is ignored. The count
    ''' is raised first, the array is grown to count + 1 slots with its contents kept, and the new
    ''' entry goes to index count - 1. For the first PDF the count goes from 0 to 1, the array gets
    ''' 2 slots, and the entry is written to index 0.
    ''' </summary>
    Public Shared Sub AddToAddedFiles(ByVal AddFileName As String, ByVal AddSummary As String, ByVal AddDescription As String)
        Dim AddExtension As String
        AddExtension = FileOperations.GetExtension(AddFileName).ToLower
        Select Case AddExtension
            Case "doc"
                NumberOfAddedICSFiles = NumberOfAddedICSFiles + 1
                ReDim Preserve AddedICSFiles(NumberOfAddedICSFiles)
                AddedICSFiles(NumberOfAddedICSFiles - 1).FileName = AddFileName
                AddedICSFiles(NumberOfAddedICSFiles - 1).Description = AddDescription
                AddedICSFiles(NumberOfAddedICSFiles - 1).Summary = AddSummary
            Case "docx"
                NumberOfAddedDOCXFiles = NumberOfAddedDOCXFiles + 1
                ReDim Preserve AddedDOCXFiles(NumberOfAddedDOCXFiles)
                AddedDOCXFiles(NumberOfAddedDOCXFiles - 1).FileName = AddFileName
                AddedDOCXFiles(NumberOfAddedDOCXFiles - 1).Description = AddDescription
                AddedDOCXFiles(NumberOfAddedDOCXFiles - 1).Summary = AddSummary
            Case "txt"
                NumberOfAddedTextFiles = NumberOfAddedTextFiles + 1
                ReDim Preserve AddedTextFiles(NumberOfAddedTextFiles)
                AddedTextFiles(NumberOfAddedTextFiles - 1).FileName = AddFileName
                AddedTextFiles(NumberOfAddedTextFiles - 1).Description = AddDescription
                AddedTextFiles(NumberOfAddedTextFiles - 1).Summary = AddSummary
            Case "pdf"
                NumberOfAddedPDFFiles = NumberOfAddedPDFFiles + 1
                ReDim Preserve AddedPDFFiles(NumberOfAddedPDFFiles)
                AddedPDFFiles(NumberOfAddedPDFFiles - 1).FileName = AddFileName
                AddedPDFFiles(NumberOfAddedPDFFiles - 1).Description = AddDescription
                AddedPDFFiles(NumberOfAddedPDFFiles - 1).Summary = AddSummary
            Case "xls"
                NumberOfAddedXLSFiles = NumberOfAddedXLSFiles + 1
                ReDim Preserve AddedXLSFiles(NumberOfAddedXLSFiles)
                AddedXLSFiles(NumberOfAddedXLSFiles - 1).FileName = AddFileName
                AddedXLSFiles(NumberOfAddedXLSFiles - 1).Description = AddDescription
                AddedXLSFiles(NumberOfAddedXLSFiles - 1).Summary = AddSummary
        End Select
    End Sub
    ''' <summary>
    ''' Sets every count to zero and every array to a single empty slot before calling the reader,
    ''' so each load of the form starts from empty instead of adding to the entries already held.
    ''' frmMyDocs_Load checks the counts right after this call.
    ''' </summary>
    Public Shared Sub InitializeAddedFiles()
        NumberOfAddedICSFiles = 0
        NumberOfAddedTextFiles = 0
        NumberOfAddedPDFFiles = 0
        NumberOfAddedXLSFiles = 0
        NumberOfAddedDOCXFiles = 0
        ReDim AddedICSFiles(0)
        ReDim AddedTextFiles(0)
        ReDim AddedPDFFiles(0)
        ReDim AddedXLSFiles(0)
        ReDim AddedDOCXFiles(0)
        FileOperations.ReadAddFormsFileForAccessForms(Globals.AddFormsPathAndFilename)
    End Sub


End Class
