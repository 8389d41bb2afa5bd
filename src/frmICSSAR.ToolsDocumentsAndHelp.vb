' Runs the main form's Tools, Documents and Help menus. Probe methods look in fixed install
' folders, in the application folder and at a public web page, and then show, hide, enable or
' disable the matching menu items. Click handlers launch external programs, open web addresses
' through the shared ProcessStart helper, open bundled PDF or Word files through MyWORD, or show
' modal document, form and FAQ dialogs that carry the main form's icon. The Check probes fill the
' executable path and folder fields that the launch handlers later read, so each launch handler
' relies on its probe having run first. The update check downloads a version string, tests it with
' IsNumber and compares it numerically with Globals.Version.
Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class frmICSSAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks for the executable in the 64-bit Program Files folder first and then in the x86
    ''' folder. The first hit goes into SARTCardsEXEFilePath and SARTCardsEXEFolder, and
    ''' mnuRunSARTCards is shown only when a file was found.
    ''' </summary>
    Private Sub CheckForSARTCards()
        Const strDefault As String = "C:\Program Files\SARTCards\SARTCards.exe"
        Const strDefault2 As String = "C:\Program Files (x86)\SARTCards\SARTCards.exe"
        If FileExists(strDefault) Then
            SARTCardsEXEFilePath = strDefault
            ' The folder is kept apart from the full path, with a trailing backslash, so a
            ' launcher can switch into it before it starts the program.
            SARTCardsEXEFolder = "C:\Program Files\SARTCards\"
        ElseIf FileExists(strDefault2) Then
            SARTCardsEXEFilePath = strDefault2
            SARTCardsEXEFolder = "C:\Program Files (x86)\SARTCards\"
        Else
            ' Only the path is cleared here, and the folder field keeps its earlier value. The
            ' empty path on its own is what hides the menu item below.
            SARTCardsEXEFilePath = ""
        End If
        ' When nothing is found the item is hidden, not just disabled. On the found branch Enabled
        ' is also set, so the item is both visible and usable whenever the file exists.
        If SARTCardsEXEFilePath.Length = 0 Then
            mnuRunSARTCards.Visible = False
        Else
            mnuRunSARTCards.Visible = True
            mnuRunSARTCards.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Uses the same two-folder probe as CheckForSARTCards, but the result drives two menu items.
    ''' mnuRunClueManager and mnuRunClueManager1 share one Click handler, so they are always toggled
    ''' together.
    ''' </summary>
    Private Sub CheckForClueManager()
        Const strDefault As String = "C:\Program Files\ClueManager\ClueManager.exe"
        Const strDefault2 As String = "C:\Program Files (x86)\ClueManager\ClueManager.exe"
        If FileExists(strDefault) Then
            ClueManagerEXEFilePath = strDefault
            ClueManagerEXEFolder = "C:\Program Files\ClueManager\"
        ElseIf FileExists(strDefault2) Then
            ClueManagerEXEFilePath = strDefault2
            ClueManagerEXEFolder = "C:\Program Files (x86)\ClueManager\"
        Else
            ClueManagerEXEFilePath = ""
        End If
        If ClueManagerEXEFilePath.Length = 0 Then
            mnuRunClueManager.Visible = False
            mnuRunClueManager1.Visible = False
        Else
            mnuRunClueManager.Visible = True
            mnuRunClueManager1.Visible = True
            mnuRunClueManager.Enabled = True
            mnuRunClueManager1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Handles both Clue Manager menu items. Any failure while switching folders or starting the
    ''' program is shown, and the old folder is put back.
    ''' </summary>
    Private Sub mnuRunClueManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRunClueManager.Click, mnuRunClueManager1.Click
        ' Asks for confirmation first. Any answer other than Yes returns before the working
        ' directory is touched.
        Dim strMessage As String = "You are about to open Clue Manager, " & _
                                   "which is not part of ICS-SAR." & _
                                   " Continue?" & vbCr & vbCr
        If MsgBox(strMessage, MsgBoxStyle.YesNo, Title) <> MsgBoxResult.Yes Then Exit Sub
        Dim strOldFolder As String
        Try
            ' Switching the process-wide current directory to the program's folder makes the
            ' started program inherit it as its working directory. ClueManagerEXEFolder is set
            ' only when CheckForClueManager found the file.
            strOldFolder = Directory.GetCurrentDirectory()
            Directory.SetCurrentDirectory(ClueManagerEXEFolder)
            Process.Start(ClueManagerEXEFilePath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Title)
        Finally
            Directory.SetCurrentDirectory(strOldFolder)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same probe for the WCASIE3 executable, which controls the single mnuRunWinCASIEIII
    ''' item.
    ''' </summary>
    Private Sub CheckForWC3()
        Const strDefault As String = "C:\Program Files\WCASIE3\WCASIE3.exe"
        Const strDefault2 As String = "C:\Program Files (x86)\WCASIE3\WCASIE3.exe"
        If FileExists(strDefault) Then
            WC3EXEFilePath = strDefault
            WC3EXEFolder = "C:\Program Files\WCASIE3\"
        ElseIf FileExists(strDefault2) Then
            WC3EXEFilePath = strDefault2
            WC3EXEFolder = "C:\Program Files (x86)\WCASIE3\"
        Else
            WC3EXEFilePath = ""
        End If
        If WC3EXEFilePath.Length = 0 Then
            mnuRunWinCASIEIII.Visible = False
        Else
            mnuRunWinCASIEIII.Visible = True
            mnuRunWinCASIEIII.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Uses the same confirm, switch-directory, start and restore sequence as
    ''' mnuRunClueManager_Click, with the WC3 path and folder fields filled by CheckForWC3.
    ''' </summary>
    Private Sub mnuRunWinCASIEIII_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRunWinCASIEIII.Click
        Dim strMessage As String = "You are about to open Win CASIE III, " & _
                                   "which is not part of ICS-SAR." & _
                                   " Continue?" & vbCr & vbCr
        If MsgBox(strMessage, MsgBoxStyle.YesNo, Title) <> MsgBoxResult.Yes Then Exit Sub
        Dim strOldFolder As String
        Try
            strOldFolder = Directory.GetCurrentDirectory()
            Directory.SetCurrentDirectory(WC3EXEFolder)

            Process.Start(WC3EXEFilePath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Title)
        Finally
            ' Restoring the folder in Finally leaves this application's working directory
            ' unchanged after the launch. This holds even when SetCurrentDirectory or
            ' Process.Start threw and the error box was shown.
            Directory.SetCurrentDirectory(strOldFolder)
        End Try
    End Sub

    Private Sub mnuSARAZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSARAZ.Click
        ' Web links go through ProcessStart, which hands the address to the shell's default
        ' handler and turns any failure into one generic message.
        ProcessStart("http://saraz.org/")
    End Sub

    Private Sub mnuNORVAREX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNORVAREX.Click
        ProcessStart("http://www.norvarex.org/")
    End Sub

    Private Sub mnuDocuments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocuments.Click
        ' Each documents handler opens frmAccessDOCS as a modal dialog with the main form's icon.
        ' The ICSForms value passed in selects the section, and only this top-level item passes
        ' ICSForms.All.
        Dim frmDocs As New frmAccessDOCS(ICSForms.All)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDownloadDOCReader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDownloadDOCReader.Click
        ProcessStart("http://www.microsoft.com/downloads/details.aspx?FamilyID=3657ce88-7cfa-457a-9aec-f4f827f20cac&displaylang=en")
    End Sub

    Private Sub mnuAdobeReader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdobeReader.Click
        ProcessStart("http://get.adobe.com/reader/")
    End Sub

    Private Sub mnuFoxit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFoxit.Click
        ProcessStart("http://www.foxitsoftware.com/pdf/reader/")
    End Sub

    ''' <summary>
    ''' Shows a shared placeholder message for menu entries with no content. mnuDocumentsDUL is the
    ''' handler shown here that calls it.
    ''' </summary>
    Private Sub UnderConstruction()
        MsgBox("Under construction.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Title)
    End Sub

    Private Sub mnuDocumentsIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsIC.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.IC)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDocumentsSOFR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsSOFR.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.SOFR)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDocumentsLOFR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsLOFR.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.LOFR)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDocumentsOSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsOSC.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.OSC)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDocumentsAOBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsAOBD.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.AOBD)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDocumentsOPBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsOPBD.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.OPBD)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDocumentsDIVS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsDIVS.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.DIVS)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDocumentsSTTF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsSTTF.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.STTF)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDocumentsPSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsPSC.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.PSC)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDocumentsRESL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsRESL.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.RESL)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDocumentsSITL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsSITL.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.SITL)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDocumentsDUL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsDUL.Click
        UnderConstruction()
    End Sub

    Private Sub mnuDocumentsCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsCommand.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.Command)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDocumentsOperations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsOperations.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.Operations)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDocumentsDMOB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsDMOB.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.DMOB)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuDocumentsPlanning_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsPlanning.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.Planning)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuQuiz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuiz.Click
        ' The quiz form is shown modally, so the main form waits until it is closed.
        Dim frmQuiz As New frmQuiz()
        frmQuiz.Icon = Icon
        frmQuiz.ShowDialog()
    End Sub

    Private Sub mnuGlossary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGlossary.Click
        ' The PDF path is built from ApplicationFolder, the FolderDOCForms subfolder and the
        ' Glossary file name. MyWORD.OpenPDFDocument does the actual opening.
        MyWORD.OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderDOCForms, Glossary))
    End Sub

    Private Sub mnuICSSTTF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSSTTF.Click
        ' frmAccessICSForms is the forms counterpart of frmAccessDOCS. The ICSForms value chooses
        ' which set of forms it lists.
        Dim frmForms As New frmAccessICSForms(ICSForms.STTF)
        frmForms.Icon = Icon
        frmForms.ShowDialog()
    End Sub

    Private Sub mnuNCMECMolestors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNCMECMolestors.Click
        ProcessStart("http://www.missingkids.com/missingkids/servlet/ResourceServlet?LanguageCountry=en_US&PageId=469")
    End Sub

    Private Sub mnuNCMECMolestorsAbduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNCMECMolestorsAbduct.Click
        ProcessStart("http://www.missingkids.com/missingkids/servlet/ResourceServlet?LanguageCountry=en_US&PageId=471")
    End Sub

    Private Sub mnuMCMECMissingandAbductedChildren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMCMECMissingandAbductedChildren.Click
        ProcessStart("http://www.missingkids.com/missingkids/servlet/ResourceServlet?LanguageCountry=en_US&PageId=643")
    End Sub

    Private Sub mnuNCMECInvestigativeChecklist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNCMECInvestigativeChecklist.Click
        ProcessStart("http://www.missingkids.com/missingkids/servlet/ResourceServlet?LanguageCountry=en_US&PageId=827")
    End Sub

    Private Sub mnuFEMAICS100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFEMAICS100.Click
        ProcessStart("http://training.fema.gov/EMIWeb/IS/is100a.asp")
    End Sub

    Private Sub mnuFEMAICS200_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFEMAICS200.Click
        ProcessStart("http://training.fema.gov/EMIWeb/IS/is200a.asp")
    End Sub
    ''' <summary>
    ''' Any exception from Process.Start is reported as a failure to reach the web, whatever its
    ''' cause. Nothing is rethrown, so callers never see an error.
    ''' </summary>
    Private Sub ProcessStart(ByVal URL As String)
        Try
            Process.Start(URL)
        Catch ex As Exception
            MsgBox("Unable to connect to the web.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Title)
        End Try
    End Sub
    Private Sub mnuFEMANIMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFEMANIMS.Click
        ProcessStart("http://training.fema.gov/EMIWeb/IS/is700a.asp")
    End Sub

    Private Sub mnuPositionChecklistTHSP_Click(ByVal sender As System.Object, _
 ByVal e As System.EventArgs) Handles mnuPositionChecklistTHSP.Click
        ' Opens a bundled PDF from the FolderIC subfolder. The next handler opens a separate Word
        ' file, named by PositionChecklistTHSPDOC, through OpenWordDocument instead.
        MyWORD.OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, _
                                                          FolderIC, _
                                                          PositionChecklistTHSP))
    End Sub

    Private Sub mnuPositionChecklistTHSPDOC_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles mnuPositionChecklistTHSPDOC.Click
        MyWORD.OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, _
                                                          FolderIC, _
                                                          PositionChecklistTHSPDOC))
    End Sub

    Private Sub mnuDocumentsINV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDocumentsINV.Click
        Dim frmDocs As New frmAccessDOCS(ICSForms.INV)
        frmDocs.Icon = Icon
        frmDocs.ShowDialog()
    End Sub

    Private Sub mnuICSFormsWorkbook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSFormsWorkbook.Click
        ProcessStart("http://www.texasimt.com/Forms/ICSforms.htm")
    End Sub

    Private Sub mnuCredits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCredits.Click
        ' http://stackoverflow.com/questions/840726/springing-up-another-help-file-in-a-vb-program
        Dim FakeForm As New Form()
        ' CreateControl makes the hidden placeholder form create its window handle. That gives
        ' Help.ShowHelp a real parent control while the form itself is never shown.
        FakeForm.CreateControl()
        ' ApplicationFolder and HelpFileName are joined with no separator, so ApplicationFolder
        ' must already end in a backslash. The third argument selects the credits topic inside the
        ' help file.
        Help.ShowHelp(FakeForm, ApplicationFolder & HelpFileName, "credits.htm")
    End Sub

    Private Sub mnuCheckForUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCheckForUpdates.Click
        ' Passing False marks this as a user-requested check, so every outcome is reported in a
        ' message box, including up to date and unreachable.
        CheckForUpdates(False)
    End Sub

    ''' <summary>
    ''' blnStartup suppresses every informational message. A startup check speaks up only when a
    ''' newer version exists, and then it asks whether to download it.
    ''' </summary>
    Private Sub CheckForUpdates(ByVal blnStartup As Boolean)
        ' If IsNumber rejects the local version, it cannot be compared, so the check stops before
        ' any network access.
        If Not (IsNumber(Globals.Version)) Then
            If Not blnStartup Then MsgBox("This is a special version. Cannot check for update.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        ' When not at startup, CheckForUpdate has already shown its own error on failure, and it
        ' returns Nothing either way. In VB a string compared with Nothing also equals an empty
        ' string, so an empty download exits here silently too.
        Dim strLatestVersion As String = CheckForUpdate(blnStartup)
        If strLatestVersion = Nothing Then Exit Sub
        ' The downloaded text must pass IsNumber as a whole. A trailing space or line break in it
        ' fails here and is reported as a connection problem.
        If Not IsNumber(strLatestVersion) Then
            If Not blnStartup Then MsgBox("Unable to connect to the web to check for update.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        ' Versions compare as decimal numbers, not part by part. "2.10" reads as 2.1, so it counts
        ' as older than "2.9". Val reads the dot as the decimal point whatever the locale.
        Dim LatestVersion As Double = Val(strLatestVersion)
        ' Val stops at the first character it cannot read. IsNumber has already limited both
        ' strings to digits, dots and hyphens, with at most one of each separator.
        Dim CurrentVersion As Double = Val(Globals.Version)
        Dim strMessage As String = "Your version of ICS-SAR: " & Globals.Version & "." & vbCr
        strMessage = strMessage & "Latest version of ICS-SAR: " & strLatestVersion & "." & vbCr
        ' Equal versions count as up to date. With current "3.5" and latest "3.6", 3.5 < 3.6, so
        ' the download is offered. With latest "3.5" the up-to-date message appears, but only for
        ' a manual check.
        If LatestVersion <= CurrentVersion Then
            If Not blnStartup Then
                strMessage = strMessage & "You have the latest version."
                MsgBox(strMessage, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Title)
            End If
        Else
            strMessage = strMessage & "A later version of ICS-SAR is available." & _
            " Do you wish to download it?"
            If MsgBox(strMessage, MsgBoxStyle.YesNo, Title) <> MsgBoxResult.Yes Then Exit Sub
            Try
                ' The close-before-installing notice appears before the browser opens. A failure
                ' from Process.Start lands in the Catch with the generic web message.
                MsgBox("After you download the latest version, you should close this version" & _
                " before installing the new version.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Title)
                Process.Start("http://downloads.example/ICS-SAR/InstallICS-SAR.zip")
            Catch ex As Exception
                MsgBox("Unable to connect to the web.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Title)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' A string passes only if every check holds: no character other than digits, dot and hyphen,
    ''' no two dots, no two hyphens, and a match for the integer or decimal pattern. For example,
    ''' "2.5" returns True, "2.5.1" is rejected by isNum1, "-3" matches the integer pattern, and
    ''' "1-2" and "" fail both patterns because each needs a digit.
    ''' </summary>
    Private Function IsNumber(ByVal strNumber As String) As Boolean
        ' This function checks to see if strNumber is a number and returns True/False
        Dim isNum0 As New Regex("[^0-9.-]")
        Dim isNum1 As New Regex("[0-9]*[.][0-9]*[.][0-9]*")
        Dim isNum2 As New Regex("[0-9]*[-][0-9]*[-][0-9]*")
        Dim patternDecimal, patternInteger, pattern As String
        ' The decimal pattern starts with one sign, dot or digit, then takes digits, any run of
        ' dots and at least one digit. So ".5", "-.5" and "2.5" match, but "5." does not, because
        ' it ends without a digit.
        patternDecimal = "^([-]|[.]|[-.]|[0-9])[0-9]*[.]*[0-9]+$"
        patternInteger = "^[-]?[0-9]+$"
        ' Each alternative carries its own ^ and $ anchors, so the combined pattern must still
        ' match the whole string.
        pattern = "(" + patternDecimal + ")|(" + patternInteger + ")"
        Dim isNum3 As New Regex(pattern)
        Return Not (isNum0.IsMatch(strNumber) Or isNum1.IsMatch(strNumber) Or isNum2.IsMatch(strNumber)) And isNum3.IsMatch(strNumber)
    End Function

    ''' <summary>
    ''' Declared Shared, so it can be called without a form instance. It returns the remote version
    ''' file's full text exactly as read, or Nothing after any failure.
    ''' </summary>
    Public Shared Function CheckForUpdate(ByVal blnStartup As Boolean) As String
        'Creating a connection to our Webserver
        'This value would be exracted from an intenet url
        Dim NetCon As Net.WebClient = New Net.WebClient
        Try

            Dim content As String
            ' The Using block disposes the reader, and the stream from OpenRead with it, as soon
            ' as the text is read. The Finally block then disposes the WebClient on both success
            ' and failure.
            Using re As New StreamReader(NetCon.OpenRead("http://updates.example/Documents/ICSSARVersion.txt"))
                content = re.ReadToEnd()
            End Using
            'The content of the text file will be present in content
            'variable and returned to the calling form
            Return content
        Catch ex As Exception
            ' Err.Description carries the caught exception's message. At startup the failure stays
            ' silent, and the caller sees only Nothing.
            If Not blnStartup Then MsgBox(Err.Description)
            Return Nothing
        Finally
            NetCon.Dispose()
        End Try
    End Function

    Private Sub mnuSendEmailToICSSARAuthor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSendEmailToICSSARAuthor.Click
        ' The subject line carries the running version from Globals.Version, and the body is left
        ' empty for Email.Open to present.
        Call Email.Open("author@mail.example", "ICS-SAR - Version " & Globals.Version, "")
    End Sub

    ' We still have to provide a Help.ShowHelp for the browser to access files outside of the included directortory.
    Private Sub mnuHelpTopics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpTopics.Click
        Dim FakeForm As New Form()
        FakeForm.CreateControl()
        Help.ShowHelp(FakeForm, ApplicationFolder & HelpFileName, "main.htm")
    End Sub

    ''' <summary>
    ''' Makes one blocking HTTP request to a fixed public page and reports whether a response came
    ''' back. Any exception gives False, including an HTTP error status, which GetResponse raises as
    ''' an exception.
    ''' </summary>
    Private Function IsConnectionAvailable() As Boolean
        'Checks whether the internet connection is available by requesting a web page
        'Returns true if the connection is available
        'Returns false if any error occure

        Dim objURI As New Uri("http://www.google.com/")
        Dim objWebReq As System.Net.WebRequest
        Dim objResp As System.Net.WebResponse

        objWebReq = System.Net.WebRequest.Create(objURI)
        Try
            objResp = objWebReq.GetResponse
            ' Closing the response releases the connection; its content is never read.
            objResp.Close()
            objWebReq = Nothing
            Return True
        Catch
            objWebReq = Nothing
            Return False
        End Try

    End Function


    Private Sub check()
    End Sub

    ''' <summary>
    ''' Each CheckForInterNet method calls IsConnectionAvailable on its own, so running all three
    ''' makes three separate requests. Here four web-dependent menus are enabled or disabled
    ''' together.
    ''' </summary>
    Private Sub CheckForInterNetDOCs()
        If IsConnectionAvailable() Then
            mnuFEMA.Enabled = True
            mnuICSFormsWorkbook.Enabled = True
            mnuICSResourceCenter.Enabled = True
            mnuNCMEC.Enabled = True
        Else
            mnuFEMA.Enabled = False
            mnuICSFormsWorkbook.Enabled = False
            mnuICSResourceCenter.Enabled = False
            mnuNCMEC.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The magnifier executable is expected directly in ApplicationFolder. mnuMagnifier_Click
    ''' builds the same path from its own copy of the file name, so the two constants have to stay
    ''' in step.
    ''' </summary>
    Private Sub CheckForMagnifier()
        Const strMagnifier As String = "MagnifierXP.exe"
        Dim StartUpPath As String = CombinePathAndBaseFileName(ApplicationFolder, strMagnifier)
        If Not FileExists(StartUpPath) Then
            mnuMagnifier.Enabled = False
        Else
            mnuMagnifier.Enabled = True
        End If
    End Sub

    Private Sub mnuICSWheelFSC_Click(ByVal sender As System.Object, _
 ByVal e As System.EventArgs) Handles mnuICSWheelFSC.Click
        ' Each ICS wheel item opens a bundled PDF from the FolderIC subfolder, and its file name
        ' constant selects which file.
        MyWORD.OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, _
                                                          FolderIC, _
                                                          ICSWheelFSC))
    End Sub

    Private Sub mnuICSWheelLSC_Click(ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles mnuICSWheelLSC.Click
        MyWORD.OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, _
                                                          FolderIC, _
                                                          ICSWheelLSC))
    End Sub

    Private Sub mnuICSWheelPSC_Click(ByVal sender As System.Object, _
 ByVal e As System.EventArgs) Handles mnuICSWheelPSC.Click
        MyWORD.OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, _
                                                          FolderIC, _
                                                          ICSWheelPSC))
    End Sub

    Private Sub mnuICSWheelOSC_Click(ByVal sender As System.Object, _
 ByVal e As System.EventArgs) Handles mnuICSWheelOSC.Click
        MyWORD.OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, _
                                                          FolderIC, _
                                                          ICSWheelOSC))
    End Sub

    Private Sub mnuICSWheelIC_Click(ByVal sender As System.Object, _
ByVal e As System.EventArgs) Handles mnuICSWheelIC.Click
        MyWORD.OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, _
                                                          FolderIC, _
                                                          ICSWheelIC))
    End Sub


    ''' <summary>
    ''' Shared helper for the FAQ menu items. It opens frmFAQs modally with the main form's icon,
    ''' and the SubjectType value chooses the subject shown.
    ''' </summary>
    Private Sub RunFAQs(ByVal type As frmFAQs.SubjectType)
        Dim frmHelp As New frmFAQs(type)
        frmHelp.Icon = Icon
        frmHelp.ShowDialog()
    End Sub
    Private Sub mnuSARTCards_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSARTCards.Click
        RunFAQs(frmFAQs.SubjectType.SARTCards)
    End Sub

    Private Sub mnuClueManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClueManager.Click
        RunFAQs(frmFAQs.SubjectType.ClueManager)
    End Sub

    Private Sub mnuWC3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWC3.Click
        RunFAQs(frmFAQs.SubjectType.WC3)
    End Sub

    Private Sub mnuMeetings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMeetings.Click
        RunFAQs(frmFAQs.SubjectType.Meetings)
    End Sub

    Private Sub mnuIAP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIAP.Click
        RunFAQs(frmFAQs.SubjectType.IAP)
    End Sub

    Private Sub mnuDivisionGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDivisionGroup.Click
        RunFAQs(frmFAQs.SubjectType.DivisionGroup)
    End Sub

    Private Sub mnuDifferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDifferences.Click
        RunFAQs(frmFAQs.SubjectType.Differences)
    End Sub

    Private Sub mnuWhatIs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWhatIs.Click
        RunFAQs(frmFAQs.SubjectType.WhatIs)
    End Sub
    Private Sub mnuICSCOMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSCOMP.Click
        ' The COMP and COST items use the same frmAccessICSForms pattern as mnuICSSTTF_Click, each
        ' passing its own ICSForms value.
        Dim frmForms As New frmAccessICSForms(ICSForms.COMP)
        frmForms.Icon = Icon
        frmForms.ShowDialog()
    End Sub


    Private Sub mnuICSCOST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSCOST.Click
        Dim frmForms As New frmAccessICSForms(ICSForms.COST)
        frmForms.Icon = Icon
        frmForms.ShowDialog()
    End Sub

    Private Sub mnuMagnifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMagnifier.Click
        Const strMagnifier As String = "MagnifierXP.exe"
        Dim StartUpPath As String = CombinePathAndBaseFileName(ApplicationFolder, strMagnifier)
        Try
            ' A failure to start, for example when the file was removed after CheckForMagnifier
            ' ran, is reported without rethrowing.
            Process.Start(StartUpPath)
        Catch ex As Exception
            MsgBox("Unable to open Magnifier", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, Title)
        End Try
    End Sub

    ''' <summary>
    ''' Seven download-related menus follow the connection test together.
    ''' </summary>
    Private Sub CheckForInterNetSoftware()
        If IsConnectionAvailable() Then
            mnuDlCM.Enabled = True
            mnuDlGEOTRANS.Enabled = True
            mnuDlKN.Enabled = True
            mnuDlSARTC.Enabled = True
            mnuDlWC3.Enabled = True
            mnuDownloadDOCReader.Enabled = True
            mnuDlPDFReader.Enabled = True
        Else
            mnuDlCM.Enabled = False
            mnuDlGEOTRANS.Enabled = False
            mnuDlKN.Enabled = False
            mnuDlSARTC.Enabled = False
            mnuDlWC3.Enabled = False
            mnuDownloadDOCReader.Enabled = False
            mnuDlPDFReader.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' mnuCheckForUpdates is disabled when offline, so a manual update check can be reached only
    ''' after the test page has answered.
    ''' </summary>
    Private Sub CheckForInterNetLinks()
        If IsConnectionAvailable() Then
            mnuCheckForUpdates.Enabled = True
            mnuSendEmailToICSSARAuthor.Enabled = True
            mnuNORVAREX.Enabled = True
        Else
            mnuCheckForUpdates.Enabled = False
            mnuSendEmailToICSSARAuthor.Enabled = False
            mnuNORVAREX.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The existence test keeps a missing path away from OpenPDFDocument. A missing file and any
    ''' exception while building the path or opening the file both produce the same message.
    ''' </summary>
    Private Sub mnuHistoryOfChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHistoryOfChanges.Click
        Try
            Dim StartUpPath As String = CombinePathAndBaseFileName(ApplicationFolder, "history.pdf")
            If FileExists(StartUpPath) Then
                MyWORD.OpenPDFDocument(StartUpPath)
            Else
                MsgBox("Unable to locate history.pdf", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Title)
            End If
        Catch ex As Exception
            MsgBox("Unable to locate history.pdf", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Title)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors mnuHistoryOfChanges_Click. The menu item is enabled only when history.pdf is in
    ''' ApplicationFolder, and any exception during the check leaves it disabled.
    ''' </summary>
    Private Sub CheckForHistory()
        Try
            Dim StartUpPath As String = CombinePathAndBaseFileName(ApplicationFolder, "history.pdf")
            If FileExists(StartUpPath) Then
                mnuHistoryOfChanges.Enabled = True
            Else
                mnuHistoryOfChanges.Enabled = False
            End If
        Catch ex As Exception
            mnuHistoryOfChanges.Enabled = False
        End Try
    End Sub

    Private Sub mnuMyDocs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMyDocs.Click

    End Sub

    Private Sub mnuAdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdEdit.Click
        ' frmAddForms here and frmMyDocs below are shown modally with the main form's icon, like
        ' the other dialogs in this class.
        Dim frmAddF As New frmAddForms
        frmAddF.Icon = Icon
        frmAddF.ShowDialog()
    End Sub

    Private Sub mnuView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuView.Click
        Dim frmMyDocs As New frmMyDocs
        frmMyDocs.Icon = Icon
        frmMyDocs.ShowDialog()
    End Sub

    Private Sub mnuICSStyleForms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSStyleForms.Click
        ProcessStart("http://www.sarteam.com/downloads_forms.cfm")
    End Sub

    Private Sub mnuICSGSUL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSGSUL.Click
        ' Uses the same pattern as the other frmAccessICSForms handlers, passing ICSForms.GSUL.
        Dim frmForms As New frmAccessICSForms(ICSForms.GSUL)
        frmForms.Icon = Icon
        frmForms.ShowDialog()
    End Sub

End Class
