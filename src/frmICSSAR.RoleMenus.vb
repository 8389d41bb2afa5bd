Option Strict Off
Option Explicit On 

Imports ICS_SAR.MyGeneral
Imports System.ComponentModel

Partial Public Class frmICSSAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load fixes the startup order: the help and add-on presence checks, then the online checks,
    ''' the My Docs paths, the Windows version prompt, the CD and writability checks that decide
    ''' mnuMyDocs, and last the modal splash.
    ''' </summary>
    Private Sub frmICSSAR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assigned before any other step, so everything that runs from here on can reach this form
        ' through mfrmICSSAR.
        mfrmICSSAR = Me 'to use frmMain.Method

        ' These presence and online checks run before the AddForms paths are built and before the
        ' drive checks. Nothing they do can depend on AddFormsFolderPath or on the menu states set
        ' later in Load.
        Call CheckHelpExists()
        ' Load reads nothing back from these calls. They run in the order written, after
        ' CheckHelpExists has already set the help menus.
        Call CheckForSARTCards()
        Call CheckForClueManager()
        Call CheckForWC3()
        Call CheckForMagnifier()
        Call CheckForHistory()

        ' check runs between the local presence checks and the online ones, and Load reads nothing
        ' back from it.
        Call check()
        ' CheckForUpdates is the only startup call here that is given an argument, True. The three
        ' CheckForInterNet calls after it start only once it returns.
        Call CheckForUpdates(True)
        Call CheckForInterNetDOCs()
        Call CheckForInterNetSoftware()
        ' Load waits for each of these calls to return before it goes on, so the main form cannot
        ' appear until all of them have finished.
        Call CheckForInterNetLinks()

        ' Both AddForms paths must be set here, before the CD branch and the DLL check below read
        ' them. Moving these lines lower would leave those checks working with unset paths.
        AddFormsFolderPath = CombinePathAndBaseFileName(ApplicationFolder, AddFormsFolderName)
        ' The file path is built from AddFormsFolderPath, so this line must follow the one above
        ' it. With ApplicationFolder C:\ICS-SAR, the folder is C:\ICS-SAR plus AddFormsFolderName
        ' and the file sits directly inside it. A rooted AddFormsFolderName would replace
        ' ApplicationFolder, because that is how IO.Path.Combine works.
        AddFormsPathAndFilename = CombinePathAndBaseFileName(AddFormsFolderPath, AddFormsFilename)

        'Cripple program if not Windows XP (or, perhaps, better off trying to run?)
        If Not mydebug.IsXP() Then
            ' When the user chooses Continue, the program runs on with Globals.IsXP set to False
            ' for any code that reads it.
            Globals.IsXP = False
            ' Globals.IsXP is set to False before the prompt, so it stays False whichever answer
            ' is given. Cancel runs End, which stops the program at once without closing forms
            ' normally, so the exit question in OnClosing is never asked.
            If MsgBox("This computer is not a Windows XP machine, so ICS-SAR may not run properly.  " & _
                      "Continue anyway?", MsgBoxStyle.OkCancel, Title) = MsgBoxResult.Cancel Then End
        End If

        'Disable My Documents Add ICS Forms if running from CD
        If IdentifyDrive(CurrentDrive(ApplicationFolder)) = DriveType.CdRom Then
            ' On a CD drive the whole Else branch is skipped, so no folder is removed or created
            ' and nothing is written to the drive.
            Call DisableMenuItems()
        Else 'not running from cd
            ' RunningFromCD is set to False only here. A later DisableMenuItems call from a failed
            ' writability test sets it back to True, so its final value reflects both the drive
            ' type and the write tests.
            RunningFromCD = False
            ' This is the only place mnuMyDocs is turned on. Every later check can only turn it
            ' off, so the final state is on only when every check passes.
            mnuMyDocs.Enabled = True
            'remove form folder
            RemoveFormFolder(ApplicationFolder, "forms") '14 Mar 2009
            'if Add_ICS_Forms folder is not already there try to make it
            If Not DirectoryExists(AddFormsFolderPath) Then
                ' The Add_ICS_Forms folder is created only when missing. If creation fails, My
                ' Documents is disabled and the file step below is skipped.
                If Not CreateDirectory(Globals.ApplicationFolder, AddFormsFolderName) Then mnuMyDocs.Enabled = False
            End If
        End If

        'disable menu items if ICS-SAR folder is not writable
        If Not DriveIsWritable(Globals.ApplicationFolder) Then
            ' DriveIsWritable creates and deletes a randomly named empty file in
            ' ApplicationFolder, and any exception in either step counts as not writable. For
            ' example, in a folder where the user may read but not create files, WriteAllText
            ' throws and the menu is disabled here.
            Call DisableMenuItems()
        End If

        'disable menu items if Vista and ICS-SAR folder is not writable
        If Not TestVistaWritable() Then
            ' TestVistaWritable returns True outside Win32NT or below major version 6, so on XP
            ' (major version 5) this test never disables anything. On version 6 and later it runs
            ' the same DriveIsWritable test on ApplicationFolder again.
            Call DisableMenuItems()
        End If

        'make sure AddICSForms dll exists
        If mnuMyDocs.Enabled Then
            ' This is reached only while mnuMyDocs is still enabled, so the file is not created on
            ' a CD or in an unwritable folder. CreateAddFormsFile writes an empty file, which
            ' frmAddForms later loads as a list with no entries.
            If Not FileExists(AddFormsPathAndFilename) Then
                ' If the file cannot be created, the folder may exist while the file does not, and
                ' My Documents stays disabled for this session.
                If Not CreateAddFormsFile(CombinePathAndBaseFileName(AddFormsFolderPath, AddFormsFilename)) Then
                    ' Only the menu item changes here; the folder made earlier is left in place.
                    mnuMyDocs.Enabled = False
                End If
            End If
        End If

        ' The splash is shown last and modally, so Load does not return, and the main form does
        ' not appear, until the splash is closed.
        Call LoadSplash()
    End Sub

    ''' <summary>
    ''' Called from three places during Load. Each call overrides whatever RunningFromCD and
    ''' mnuMyDocs held before.
    ''' </summary>
    Private Sub DisableMenuItems()
        ' Calling this several times has the same effect as calling it once, and nothing records
        ' which check caused the call.
        RunningFromCD = True
        mnuMyDocs.Enabled = False
    End Sub

    ''' <summary>
    ''' The splash takes the main form's icon and title so both windows look alike.
    ''' </summary>
    Private Sub LoadSplash()
        ' A new splash is built on each call, and LoadSplash is called once, at the end of Load.
        Dim icsSplash As New frmSplash()
        icsSplash.Icon = Me.Icon
        ' The splash takes Title as its caption, the same text every message box in this file uses
        ' as its caption.
        icsSplash.Text = Title
        icsSplash.StartPosition = FormStartPosition.CenterParent
        ' The DialogResult of ShowDialog is not read, so however the splash is closed, Load
        ' finishes the same way.
        icsSplash.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both branches set both menu items and HelpExists. Calling this again refreshes all three
    ''' from the help file's current presence on disk.
    ''' </summary>
    Private Sub CheckHelpExists()
        Dim helpPathAndFileName As String
        ' With ApplicationFolder C:\ICS-SAR, the help file is looked for directly in that folder
        ' under HelpFileName, with no subfolder.
        helpPathAndFileName = CombinePathAndBaseFileName(ApplicationFolder, HelpFileName)
        ' Only the file's presence is tested; a help file that exists but cannot be opened still
        ' enables the help menus.
        If Not IO.File.Exists(helpPathAndFileName) Then
            mnuHelpTopics.Enabled = False
            ' Credits is enabled and disabled together with Help Topics, so it depends on the same
            ' help file.
            mnuCredits.Enabled = False
            ' HelpExists keeps the result so later code can read it without testing the file
            ' again.
            HelpExists = False
        Else
            mnuHelpTopics.Enabled = True
            mnuCredits.Enabled = True
            HelpExists = True
        End If
    End Sub

    ''' <summary>
    ''' Both the Exit menu and the window's close button pass through here. Answering No sets
    ''' e.Cancel, so the form stays open.
    ''' </summary>
    Protected Overrides Sub OnClosing(ByVal e As CancelEventArgs)
        ' MyBase.OnClosing is not called, so handlers of the Closing event are not raised;
        ' FormClosing is raised separately.
        If MsgBox("Are you sure you want to exit?", MsgBoxStyle.YesNo, Title) = MsgBoxResult.No Then
            ' Cancel is set only to True here. On Yes it is left as it arrived, so the close goes
            ' ahead unless something else has already cancelled it.
            e.Cancel = True ' this cancels the close event.
            Exit Sub
        End If
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ' Close goes through OnClosing, so this menu item also asks for confirmation.
        Me.Close()
    End Sub

    Private Sub mnuExpectationsIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpectationsIC.Click
        ' Every role document is found under ApplicationFolder\FolderIC by a per-role file-name
        ' constant. PDF items go through OpenPDFDocument and DOC items through OpenWordDocument.
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, ExpectationsIC))
    End Sub

    ''' <summary>
    ''' Each role handler only builds a path and hands it to the opener. Nothing here checks that
    ''' the file exists, so any missing-file handling is left to OpenPDFDocument or
    ''' OpenWordDocument.
    ''' </summary>
    Private Sub mnuPositionChecklistIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistIC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistIC))
    End Sub

    Private Sub mnuPlanningPIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlanningPIC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PlanningPIC))
    End Sub

    ''' <summary>
    ''' The Handles clause binds by the menu field's name as it is spelled, mnuPositionChecklisSOFR,
    ''' so renaming that field means changing the name here too.
    ''' </summary>
    Private Sub mnuPositionChecklisSOFR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklisSOFR.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistSOFR))
    End Sub

    ''' <summary>
    ''' Leaving out Call changes nothing; for a Sub, VB treats the two forms alike.
    ''' </summary>
    Private Sub mnuPositionChecklisLOFR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklisLOFR.Click
        OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistLOFR))
    End Sub

    Private Sub mnuExpectationsSOFR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpectationsSOFR.Click
        OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, ExpectationsSOFR))
    End Sub

    ''' <summary>
    ''' If a file-name constant held a rooted path, IO.Path.Combine would return it unchanged and
    ''' ignore ApplicationFolder and FolderIC.
    ''' </summary>
    Private Sub mnuExpectationsLOFR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpectationsLOFR.Click
        OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, ExpectationsLOFR))
    End Sub

    Private Sub mnuPositionChecklistPIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistPIO.Click
        OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistPIO))
    End Sub

    Private Sub mnuExpectationsPIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpectationsPIO.Click
        OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, ExpectationsPIO))
    End Sub

    ''' <summary>
    ''' DOC items use constants with a DOC suffix, such as PositionChecklistICDOC beside the PDF
    ''' item's PositionChecklistIC. Each such pair differs only in its constant and its opener.
    ''' </summary>
    Private Sub mnuPositionChecklistICDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistICDOC.Click
        OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistICDOC))
    End Sub

    Private Sub mnuPositionChecklisSOFRDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklisSOFRDOC.Click
        ' Where a handler sits in the file makes no difference, because Handles ties each Sub to
        ' its own menu item whatever its position.
        OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistSOFRDOC))
    End Sub

    Private Sub mnuICSFormsAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSFormsAll.Click
        ' The ICSForms value passed to the constructor selects which form set frmAccessICSForms
        ' offers. The dialog is modal and takes this window's icon.
        Dim icsFormsAll As New frmAccessICSForms(ICSForms.All)
        icsFormsAll.Icon = Me.Icon
        icsFormsAll.ShowDialog()
    End Sub

    ''' <summary>
    ''' A new frmAccessICSForms is built on each click, so it opens in its constructor state and
    ''' keeps nothing from an earlier opening.
    ''' </summary>
    Private Sub mnuICSIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSIC.Click
        Dim icsIC As New frmAccessICSForms(ICSForms.IC)
        icsIC.Icon = Me.Icon
        icsIC.ShowDialog()
    End Sub

    ''' <summary>
    ''' ShowDialog blocks this handler until the forms dialog closes, and the main window cannot be
    ''' used meanwhile.
    ''' </summary>
    Private Sub mnuICSSOFR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSSOFR.Click
        Dim icsSOFR As New frmAccessICSForms(ICSForms.SOFR)
        icsSOFR.Icon = Me.Icon
        icsSOFR.ShowDialog()
    End Sub

    Private Sub mnuICSCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSCommand.Click
        Dim icsCommand As New frmAccessICSForms(ICSForms.Command)
        ' Icon is set before ShowDialog because ShowDialog does not return until the dialog has
        ' closed.
        icsCommand.Icon = Me.Icon
        icsCommand.ShowDialog()
    End Sub

    Private Sub mnuICSLOFR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSLOFR.Click
        Dim icsLOFR As New frmAccessICSForms(ICSForms.LOFR)
        icsLOFR.Icon = Me.Icon
        icsLOFR.ShowDialog()
    End Sub

    Private Sub mnuICSPIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSPIO.Click
        Dim icsPIO As New frmAccessICSForms(ICSForms.PIO)
        icsPIO.Icon = Me.Icon
        icsPIO.ShowDialog()
    End Sub

    Private Sub mnuExpectationsCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpectationsCommand.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, ExpectationsCommand))
    End Sub

    ''' <summary>
    ''' The handler name keeps the spelling 'Checklis' while the constant PositionChecklistLOFRDOC
    ''' is spelled in full. Nothing requires the two names to match.
    ''' </summary>
    Private Sub mnuPositionChecklisLOFRDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklisLOFRDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistLOFRDOC))
    End Sub

    Private Sub mnuPositionChecklistPIODOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistPIODOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistPIODOC))
    End Sub

    Private Sub mnuPositionChecklistOSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistOSC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistOSC))
    End Sub

    Private Sub mnuPlanningPOSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlanningPOSC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PlanningPOSC))
    End Sub

    Private Sub mnuExpectationsOSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpectationsOSC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, ExpectationsOSC))
    End Sub

    ''' <summary>
    ''' Each forms handler pairs one menu item with one ICSForms value, and that value alone is what
    ''' the dialog receives.
    ''' </summary>
    Private Sub mnuICSOSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSOSC.Click
        Dim icsOSC As New frmAccessICSForms(ICSForms.OSC)
        icsOSC.Icon = Me.Icon
        icsOSC.ShowDialog()
    End Sub

    Private Sub mnuPositionChecklistOSCDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistOSCDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistOSCDOC))
    End Sub

    Private Sub mnuPositionChecklistPSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistPSC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistPSC))
    End Sub

    Private Sub mnuPositionChecklistPSCDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistPSCDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistPSCDOC))
    End Sub

    ''' <summary>
    ''' The Planning and Expectations items open PDFs only; no handler here opens a DOC form of
    ''' them.
    ''' </summary>
    Private Sub mnuPlanningPPSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlanningPPSC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PlanningPPSC))
    End Sub

    Private Sub mnuPlanningPLSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlanningPLSC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PlanningPLSC))
    End Sub

    Private Sub mnuPlanningPFSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlanningPFSC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PlanningPFSC))
    End Sub

    Private Sub mnuExpectationsPSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpectationsPSC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, ExpectationsPSC))
    End Sub

    Private Sub mnuExpectationsLSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpectationsLSC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, ExpectationsLSC))
    End Sub

    Private Sub mnuExpectationsFSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpectationsFSC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, ExpectationsFSC))
    End Sub

    Private Sub mnuICSPSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSPSC.Click
        Dim icsPSC As New frmAccessICSForms(ICSForms.PSC)
        icsPSC.Icon = Me.Icon
        icsPSC.ShowDialog()
    End Sub

    Private Sub mnuPositionChecklistLSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistLSC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistLSC))
    End Sub

    Private Sub mnuPositionChecklistLSCDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistLSCDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistLSCDOC))
    End Sub

    Private Sub mnuPositionChecklistFSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistFSC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistFSC))
    End Sub

    Private Sub mnuPositionChecklistFSCDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistFSCDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistFSCDOC))
    End Sub

    Private Sub mnuDlCM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDlCM.Click
        ' The address is handed to ProcessStart. Nothing is downloaded or checked by this program
        ' itself.
        ProcessStart("http://downloads.example/ClueManager/InstallClueManager.zip")

    End Sub

    ''' <summary>
    ''' Each download item passes one fixed address to ProcessStart, so changing a download location
    ''' means editing the string in its handler.
    ''' </summary>
    Private Sub mnuDlKN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDlKN.Click
        ProcessStart("http://downloads.example/KwikNote/InstallKwikNote.zip")
    End Sub

    Private Sub mnuDlSARTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDlSARTC.Click
        ProcessStart("http://downloads.example/SARTCards/InstallSARTCards.zip")
    End Sub

    Private Sub mnuDlWC3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDlWC3.Click
        ProcessStart("http://downloads.example/casie/InstallWC3.zip")
    End Sub

    Private Sub mnuDlGEOTRANS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDlGEOTRANS.Click
        ' An external reference page, opened through ProcessStart like the download items.
        ProcessStart("http://earth-info.nga.mil/GandG/geotrans/#Downloading")
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        ' frmAbout is modal and takes this window's icon, like the forms dialogs.
        Dim icsAbout As New frmAbout()
        icsAbout.Icon = Me.Icon
        icsAbout.ShowDialog()
    End Sub

    Private Sub mnuAcronymns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAcronymns.Click
        ' Acronyms is read from FolderDOCForms, not FolderIC like the role documents.
        OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderDOCForms, Acronyms))
    End Sub

    ''' <summary>
    ''' Here ProcessStart is given a web page rather than a download, and the handler treats both
    ''' the same way.
    ''' </summary>
    Private Sub mnuNCMECWhenYourChildisMissing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNCMECWhenYourChildisMissing.Click
        ProcessStart("http://www.missingkids.com/missingkids/servlet/ResourceServlet?LanguageCountry=en_US&PageId=644")
    End Sub

    Private Sub mnuICSResourceCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSResourceCenter.Click
        ' The string is passed unchanged to ProcessStart, and what opens it is decided there.
        ProcessStart("http://training.fema.gov/EMIWeb/IS/ICSResource/index.htm")
    End Sub

    Private Sub mnuICSLSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSLSC.Click
        Dim icsLSC As New frmAccessICSForms(ICSForms.LSC)
        icsLSC.Icon = Me.Icon
        icsLSC.ShowDialog()
    End Sub

    Private Sub mnuICSFSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSFSC.Click
        Dim icsFSC As New frmAccessICSForms(ICSForms.FSC)
        icsFSC.Icon = Me.Icon
        icsFSC.ShowDialog()
    End Sub

    ''' <summary>
    ''' The AOBD checklist has a PDF and a DOC handler here, and its forms dialog is opened from
    ''' mnuICSOSCAOBD_Click below.
    ''' </summary>
    Private Sub mnuPositionChecklistAOBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistAOBD.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistAOBD))
    End Sub

    Private Sub mnuPositionChecklistAOBDDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistAOBDDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistAOBDDOC))
    End Sub

    ''' <summary>
    ''' The handler is named for OSC but passes ICSForms.AOBD, and only the enum value decides which
    ''' forms appear.
    ''' </summary>
    Private Sub mnuICSOSCAOBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSOSCAOBD.Click
        Dim icsAOBD As New frmAccessICSForms(ICSForms.AOBD)
        icsAOBD.Icon = Me.Icon
        icsAOBD.ShowDialog()
    End Sub

    ''' <summary>
    ''' OPBD, DIVS, STAM and STTF each have a PDF and a DOC checklist handler but no forms dialog of
    ''' their own in this file.
    ''' </summary>
    Private Sub mnuPositionChecklistOPBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistOPBD.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistOPBD))
    End Sub

    Private Sub mnuPositionChecklistOPBDDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistOPBDDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistOPBDDOC))
    End Sub

    Private Sub mnuPositionChecklistDIVS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistDIVS.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistDIVS))
    End Sub

    Private Sub mnuPositionChecklistDIVSDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistDIVSDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistDIVSDOC))
    End Sub

    Private Sub mnuPositionChecklistSTAM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistSTAM.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistSTAM))
    End Sub

    Private Sub mnuPositionChecklistSTAMDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistSTAMDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistSTAMDOC))
    End Sub

    Private Sub mnuPositionChecklistSTTF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistSTTF.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistSTTF))
    End Sub

    Private Sub mnuPositionChecklistSTTFDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistSTTFDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistSTTFDOC))
    End Sub

    ''' <summary>
    ''' ICSForms.Operations is passed like any role value; the dialog's own code decides what each
    ''' value shows.
    ''' </summary>
    Private Sub mnuICSOperations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSOperations.Click
        Dim icsOperations As New frmAccessICSForms(ICSForms.Operations)
        icsOperations.Icon = Me.Icon
        icsOperations.ShowDialog()
    End Sub

    ''' <summary>
    ''' RESL, SITL, DMOB and DUL each have a checklist pair here and, further down, a forms dialog
    ''' of their own.
    ''' </summary>
    Private Sub mnuPositionChecklistRESL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistRESL.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistRESL))
    End Sub

    Private Sub mnuPositionChecklistRESLDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistRESLDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistRESLDOC))
    End Sub

    Private Sub mnuPositionChecklistSITL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistSITL.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistSITL))
    End Sub

    Private Sub mnuPositionChecklistSITLDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistSITLDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistSITLDOC))
    End Sub

    Private Sub mnuPositionChecklistDMOB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistDMOB.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistDMOB))
    End Sub

    Private Sub mnuPositionChecklistDMOBDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistDMOBDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistDMOBDOC))
    End Sub

    Private Sub mnuPositionChecklistDUL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistDUL.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistDUL))
    End Sub

    Private Sub mnuPositionChecklistDULDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistDULDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistDULDOC))
    End Sub

    Private Sub mnuICSRESL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSRESL.Click
        Dim icsRESL As New frmAccessICSForms(ICSForms.RESL)
        icsRESL.Icon = Me.Icon
        icsRESL.ShowDialog()
    End Sub

    Private Sub mnuICSSITL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSSITL.Click
        Dim icsSITL As New frmAccessICSForms(ICSForms.SITL)
        icsSITL.Icon = Me.Icon
        icsSITL.ShowDialog()
    End Sub

    Private Sub mnuICSDMOB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSDMOB.Click
        Dim icsDMOB As New frmAccessICSForms(ICSForms.DMOB)
        icsDMOB.Icon = Me.Icon
        icsDMOB.ShowDialog()
    End Sub

    Private Sub mnuICSDUL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSDUL.Click
        Dim icsDUL As New frmAccessICSForms(ICSForms.DUL)
        icsDUL.Icon = Me.Icon
        icsDUL.ShowDialog()
    End Sub

    Private Sub mnuICSPlanning_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSPlanning.Click
        Dim icsPlanning As New frmAccessICSForms(ICSForms.Planning)
        icsPlanning.Icon = Me.Icon
        icsPlanning.ShowDialog()
    End Sub

    ''' <summary>
    ''' SVBD, FDUL, SUBD, SPUL, FACL and GSUL have checklist pairs only. COML and MEDL also get
    ''' forms dialogs, in mnuICSCOML_Click and mnuICSMEDL_Click.
    ''' </summary>
    Private Sub mnuPositionChecklistSVBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistSVBD.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistSVBD))
    End Sub

    Private Sub mnuPositionChecklistSVBDDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistSVBDDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistSVBDDOC))
    End Sub

    Private Sub mnuPositionChecklistCOML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistCOML.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistCOML))
    End Sub

    Private Sub mnuPositionChecklistCOMLDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistCOMLDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistCOMLDOC))
    End Sub

    Private Sub mnuPositionChecklistMEDL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistMEDL.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistMEDL))
    End Sub

    Private Sub mnuPositionChecklistMEDLDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistMEDLDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistMEDLDOC))
    End Sub

    Private Sub mnuPositionChecklistFDUL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistFDUL.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistFDUL))
    End Sub

    Private Sub mnuPositionChecklistFDULDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistFDULDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistFDULDOC))
    End Sub

    Private Sub mnuPositionChecklistSUBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistSUBD.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistSUBD))
    End Sub

    Private Sub mnuPositionChecklistSUBDDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistSUBDDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistSUBDDOC))
    End Sub

    Private Sub mnuPositionChecklistSPUL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistSPUL.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistSPUL))
    End Sub

    Private Sub mnuPositionChecklistSPULDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistSPULDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistSPULDOC))
    End Sub

    Private Sub mnuPositionChecklistFACL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistFACL.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistFACL))
    End Sub

    Private Sub mnuPositionChecklistFACLDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistFACLDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistFACLDOC))
    End Sub

    Private Sub mnuPositionChecklistGSUL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistGSUL.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistGSUL))
    End Sub

    Private Sub mnuPositionChecklistGSULDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistGSULDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistGSULDOC))
    End Sub

    Private Sub mnuICSCOML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSCOML.Click
        Dim icsCOML As New frmAccessICSForms(ICSForms.COML)
        icsCOML.Icon = Me.Icon
        icsCOML.ShowDialog()
    End Sub

    Private Sub mnuICSMEDL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSMEDL.Click
        Dim icsMEDL As New frmAccessICSForms(ICSForms.MEDL)
        icsMEDL.Icon = Me.Icon
        icsMEDL.ShowDialog()
    End Sub

    Private Sub mnuICSLogistics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSLogistics.Click
        Dim icsLogistics As New frmAccessICSForms(ICSForms.Logistics)
        icsLogistics.Icon = Me.Icon
        icsLogistics.ShowDialog()
    End Sub

    ''' <summary>
    ''' TIME, PROC, COMP and COST have checklist pairs only, with no forms dialog of their own in
    ''' this file.
    ''' </summary>
    Private Sub mnuPositionChecklistTIME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistTIME.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistTIME))
    End Sub

    Private Sub mnuPositionChecklistTIMEDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistTIMEDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistTIMEDOC))
    End Sub

    Private Sub mnuPositionChecklistPROC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistPROC.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistPROC))
    End Sub

    Private Sub mnuPositionChecklistPROCDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistPROCDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistPROCDOC))
    End Sub

    Private Sub mnuPositionChecklistCOMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistCOMP.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistCOMP))
    End Sub

    Private Sub mnuPositionChecklistCOMPDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistCOMPDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistCOMPDOC))
    End Sub

    Private Sub mnuPositionChecklistCOST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistCOST.Click
        Call OpenPDFDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistCOST))
    End Sub

    Private Sub mnuPositionChecklistCOSTDOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPositionChecklistCOSTDOC.Click
        Call OpenWordDocument(CombinePathAndBaseFileName(ApplicationFolder, FolderIC, PositionChecklistCOSTDOC))
    End Sub

    ''' <summary>
    ''' The menu field is mnuICSFFinance, with a doubled F, while the value is ICSForms.Finance. The
    ''' Handles clause must keep the field's spelling.
    ''' </summary>
    Private Sub mnuICSFFinance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuICSFFinance.Click
        Dim icsFFinance As New frmAccessICSForms(ICSForms.Finance)
        icsFFinance.Icon = Me.Icon
        icsFFinance.ShowDialog()
    End Sub

    ''' <summary>
    ''' The confirmation, the directory switch and the restore all happen inside this one handler;
    ''' no other method in this file reads SARTCardsEXEFolder or SARTCardsEXEFilePath.
    ''' </summary>
    Private Sub mnuRunSARTCards_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRunSARTCards.Click
        ' TitleString holds the question text, not the caption. Its two trailing vbCr add blank
        ' space below the question, while Title stays the caption.
        Dim TitleString As String
        ' This is declared outside the Try so the Finally block can read it whichever path is
        ' taken.
        Dim tempinitialdirectory As String

        'run sart cards
        TitleString = "You are about to open SAR T-Cards, which is not part of ICS-SAR. Continue?" & vbCr & vbCr
        ' SAR T-Cards is a separate program, so the user must confirm before it is started.
        ' Answering No starts nothing.
        If MsgBox(TitleString, MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then
            ' The program path and its folder come from separate globals, SARTCardsEXEFilePath and
            ' SARTCardsEXEFolder, and each is used at a different step below.
            Try
                ' The current directory is saved first so it can be put back after the launch.
                tempinitialdirectory = IO.Directory.GetCurrentDirectory
                ' Process.Start with a path inherits this process's current directory as the
                ' started program's working directory, so switching here makes SAR T-Cards start
                ' inside SARTCardsEXEFolder. Any file it opens by relative name is then looked up
                ' there.
                IO.Directory.SetCurrentDirectory(SARTCardsEXEFolder)
                ' Process.Start returns once the program is started and does not wait for it to
                ' exit.
                Process.Start(SARTCardsEXEFilePath)
            Catch ex As Exception
                ' For example, if SARTCardsEXEFolder does not exist, SetCurrentDirectory throws,
                ' Process.Start is never reached, and that message is shown here. Finally still
                ' restores the saved directory afterwards.
                MsgBox(ex.Message, MsgBoxStyle.Critical, Title)
            Finally
                ' Restoring the saved directory keeps later relative-path lookups in this program
                ' pointing where they did before the launch.
                IO.Directory.SetCurrentDirectory(tempinitialdirectory)
            End Try
        End If
    End Sub

End Class
