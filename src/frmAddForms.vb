Imports System.IO

''' <summary>
''' My Docs Add/Edit: lists the entries of the My Docs list file. Add copies a chosen document into
''' the My Docs folder and appends its entry (file name, description and summary, separated by
''' tabs); Remove takes the selected entry out and deletes its copy.
''' </summary>
Public Class frmAddForms
    Inherits System.Windows.Forms.Form

    Friend WithEvents lstDocs As System.Windows.Forms.ListBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblSummary As System.Windows.Forms.Label
    Friend WithEvents txtSummary As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    ''' <summary>
    ''' The filter limits the picker to .doc, .docx, .txt, .pdf and .xls files, and only the chosen
    ''' file's name, not its path, goes into the list file.
    ''' </summary>
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' The lines of the list file, in the order lstDocs shows their descriptions.
    ''' </summary>
    Private Entries As New Collections.Generic.List(Of String)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lstDocs = New System.Windows.Forms.ListBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.lblSummary = New System.Windows.Forms.Label
        Me.txtSummary = New System.Windows.Forms.TextBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        Me.lstDocs.Location = New System.Drawing.Point(12, 12)
        Me.lstDocs.Size = New System.Drawing.Size(416, 160)
        Me.lblDescription.Location = New System.Drawing.Point(12, 184)
        Me.lblDescription.Size = New System.Drawing.Size(80, 23)
        Me.lblDescription.Text = "Description:"
        Me.txtDescription.Location = New System.Drawing.Point(96, 181)
        Me.txtDescription.Size = New System.Drawing.Size(332, 21)
        Me.lblSummary.Location = New System.Drawing.Point(12, 214)
        Me.lblSummary.Size = New System.Drawing.Size(80, 23)
        Me.lblSummary.Text = "Summary:"
        Me.txtSummary.Location = New System.Drawing.Point(96, 211)
        Me.txtSummary.Size = New System.Drawing.Size(332, 21)
        Me.btnAdd.Location = New System.Drawing.Point(12, 248)
        Me.btnAdd.Text = "&Add"
        Me.btnRemove.Location = New System.Drawing.Point(93, 248)
        Me.btnRemove.Text = "&Remove"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(353, 248)
        Me.btnCancel.Text = "&Close"
        Me.dlgOpen.Filter = "Documents (*.doc;*.docx;*.txt;*.pdf;*.xls)|*.doc;*.docx;*.txt;*.pdf;*.xls"
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(440, 283)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lstDocs, Me.lblDescription, Me.txtDescription, Me.lblSummary, Me.txtSummary, Me.btnAdd, Me.btnRemove, Me.btnCancel})
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " My Docs "
        Me.ResumeLayout(False)
    End Sub

    Private Sub frmAddForms_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list file is read whole each time the form loads, so the form starts from the file's
        ' current contents and not from an earlier session's list.
        Entries = New Collections.Generic.List(Of String)(File.ReadAllLines(AddFormsPathAndFilename))
        ' Lines with fewer than three tab-separated fields, such as blank lines, are dropped here,
        ' and because Remove rewrites the file from Entries, they also vanish from the file after
        ' the next Remove.
        Entries.RemoveAll(Function(Line) Line.Split(ControlChars.Tab).Length < 3)
        ListEntries()
    End Sub

    Private Sub ListEntries()
        lstDocs.Items.Clear()
        For Each Line As String In Entries
            ' Field 1 is the description, so a line of 'ICS201.pdf', tab, 'Briefing', tab, 'Notes'
            ' shows as 'Briefing'. Every line in Entries has at least three fields, so index 1
            ' always exists, and list position i matches Entries(i).
            lstDocs.Items.Add(Line.Split(ControlChars.Tab)(1))
        Next
    End Sub

    ''' <summary>
    ''' The description names the entry in My Docs View, so it must be given, new and free of '&amp;'.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim Description As String = Trim(txtDescription.Text)
        If Description = "" Then
            MsgBox("Please enter a description.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        ' Contains compares exact text, so 'Briefing' and 'briefing' count as different
        ' descriptions.
        If lstDocs.Items.Contains(Description) Then
            MsgBox("'" & Description & "' is already listed.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        If Not StringManipulation.NoAmpersands(Description) Then Exit Sub
        If dlgOpen.ShowDialog() <> DialogResult.OK Then Exit Sub

        Dim FileName As String = Path.GetFileName(dlgOpen.FileName)
        ' Copying with overwrite set to True replaces any file of the same name already in the My
        ' Docs folder.
        File.Copy(dlgOpen.FileName, CombinePathAndBaseFileName(AddFormsFolderPath, FileName), True)
        ' The order is file name, description, summary, which
        ' FileOperations.ReadAddFormsFileForAccessForms reads as fields 0, 1 and 2. An empty
        ' summary still leaves a trailing tab, so the line keeps three fields and survives the
        ' filter in Load.
        Dim Line As String = FileName & ControlChars.Tab & Description & ControlChars.Tab & Trim(txtSummary.Text)
        File.AppendAllText(AddFormsPathAndFilename, Line & Environment.NewLine)
        Entries.Add(Line)
        ListEntries()
        txtDescription.Text = ""
        txtSummary.Text = ""
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lstDocs.SelectedIndex < 0 Then
            MsgBox("Nothing selected", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        ' The copy's path is taken from field 0 before RemoveAt, while the selected entry is still
        ' in Entries and SelectedIndex still points at it.
        Dim CopyFile As String = CombinePathAndBaseFileName(AddFormsFolderPath, Entries(lstDocs.SelectedIndex).Split(ControlChars.Tab)(0))
        Entries.RemoveAt(lstDocs.SelectedIndex)
        ' The whole file is rewritten from Entries rather than edited in place, so its lines
        ' always end up matching the list shown.
        File.WriteAllLines(AddFormsPathAndFilename, Entries)
        If FileExists(CopyFile) Then File.Delete(CopyFile)
        ListEntries()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
