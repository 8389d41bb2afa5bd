' Shows a catalogue of ICS form files, both PDF and Word, in a three-column ListView, with a pane
' for a text summary and an Open button for the chosen file. Two Shared arrays of ICSFile records
' hold each file's name, display text and summary, and InitializeICSFilesDOC and
' InitializeICSFilesPDF fill them. Index lists pick subsets of the records for each role and for
' each right-click category. The constructor records the role, and Load copies that role's lists
' into GenericPDF and GenericDocs before calling PopulateLVWGeneric, or calls PopulateLVW for the
' full set. Selecting a row looks its record up by Description through DoClick, and opening a row
' dispatches by file extension through EditTextAndICS.
Imports System.Windows.Forms

''' <summary>
''' Shared members belong to the class and work with no form open: the two catalogue arrays, the
''' text fields, both initializers and CheckICSFilesMissing. The index lists, sort flags, font size
''' and event handlers belong to each form instance. Two open forms can therefore filter the same
''' catalogue in different ways.
''' </summary>
Public Class frmAccessICSForms
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One catalogue record. Description is the first-column text and is also the key that
    ''' GetSummaryFromDescription and GetICSOrTextFileName match exactly, so no two records in
    ''' either array may share a Description; the initializers end them in (DOC) or (PDF) for that
    ''' reason. FileName is relative to the ICS forms folder. Summary fills the text pane, Title
    ''' fills the second column and FilledBy fills the third.
    ''' </summary>
    Structure ICSFile
        Public FileName As String
        Public Description As String
        Public Summary As String
        Public FilledBy As String
        Public Title As String
    End Structure

    ''' <summary>
    ''' Shared catalogue of Word files. Every loop in this class reads indices 0 to
    ''' NumberOfICSFilesDOC - 1, which is 0 to 22, and InitializeICSFilesDOC fills exactly those
    ''' indices. A new entry therefore needs both a higher constant and an assignment block at the
    ''' new index; without the higher constant, the loops never reach the new entry.
    ''' </summary>
    Public Shared ICSFilesDOC(NumberOfICSFilesDOC) As ICSFile 'All items
    ''' <summary>
    ''' Number of DOC records the loops visit. At 23, the last index read is 22.
    ''' </summary>
    Public Const NumberOfICSFilesDOC As Integer = 23
    ''' <summary>
    ''' Shared catalogue of PDF files. It follows the same scheme as the DOC array: the loops read
    ''' indices 0 to NumberOfICSFilesPDF - 1, which is 0 to 45, and InitializeICSFilesPDF assigns
    ''' each of them.
    ''' </summary>
    Public Shared ICSFilesPDF(NumberOfICSFilesPDF) As ICSFile 'All items
    ''' <summary>
    ''' Number of PDF records the loops visit. At 46, the last index read is 45. The index lists
    ''' below must stay within 0 to 45 to match anything.
    ''' </summary>
    Public Const NumberOfICSFilesPDF As Integer = 46
    Public Shared ICSFiles201 As String
    Public Shared ICSFiles202 As String
    Public Shared ICSFiles203 As String
    Public Shared ICSFiles204 As String
    Public Shared ICSFiles205 As String
    Public Shared ICSFiles206 As String
    Public Shared ICSFiles207 As String
    Public Shared ICSFiles209 As String
    Public Shared ICSFiles211 As String
    Public Shared ICSFiles213 As String
    Public Shared ICSFiles214 As String
    Public Shared ICSFiles215 As String
    Public Shared ICSFiles215A As String
    Public Shared ICSFiles220 As String
    Public Shared ICSFiles221 As String

    ''' <summary>
    ''' Second-column titles. The DOC and PDF records of a form take the same field, so ICS 201
    ''' (DOC) and ICS 201 (PDF) show one title, and a change here reaches both rows.
    ''' </summary>
    Public Shared ICSFiles201Title As String = "Incident Briefing"
    Public Shared ICSFiles202Title As String = "Incident Objectives"
    Public Shared ICSFiles203Title As String = "Organization Assignment List"
    Public Shared ICSFiles204Title As String = "Assignment"
    Public Shared ICSFiles205Title As String = "Incident Communications Plan"
    Public Shared ICSFiles205ATitle As String = "Communications List"
    Public Shared ICSFiles206Title As String = "Medical Plan"
    Public Shared ICSFiles207Title As String = "Incident Organization Chart"
    Public Shared ICSFiles208Title As String = "Safety Message/Plan"
    Public Shared ICSFiles209Title As String = "Incident Status Summary"
    Public Shared ICSFiles210Title As String = "Resource Status Change"
    Public Shared ICSFiles211Title As String = "Incident Check-In List"
    Public Shared ICSFiles213Title As String = "General Message"
    Public Shared ICSFiles214Title As String = "Activities Log"
    Public Shared ICSFiles215Title As String = "Operational Planning Worksheet"
    Public Shared ICSFiles215ATitle As String = "Incident Action Plan Safety Analysis"
    Public Shared ICSFiles218Title As String = "Support Vehicle/Equipment Inventory"
    Public Shared ICSFiles220Title As String = "Air Operations Summary"
    Public Shared ICSFiles226 As String = _
        "Individual Performance Rating ICS 226" + vbCrLf + vbCrLf + _
       "The immediate supervisor will prepare this form for a subordinate person."
    Public Shared ICSFiles225Title As String = "Incident Personnel Performance Rating"

    ''' <summary>
    ''' Summary text shared by DOC entry 0 and PDF entry 14. Both records assign this one field, so
    ''' an edit here changes the pane for both rows.
    ''' </summary>
    Public Shared ICSFilesSAR204B As String = _
        "ICS Form 204 SAR Supplement B: Search and Rescue Debriefing Form" + vbCrLf + vbCrLf + _
       "This is a blank form (ICS SAR 204B) for debriefing completed search tasks."
    Public Shared ICSFilesSAR204BTitle As String = "SAR Debriefing Form"

    ''' <summary>
    ''' Summary shared by DOC entry 1 and PDF entry 15, the two SAR 204A records.
    ''' </summary>
    Public Shared ICSFilesSAR204A As String = _
        "ICS Form 204 SAR Supplement A: Search and Rescue Team Assignment Form" + vbCrLf + vbCrLf + _
       "This is a blank form (ICS SAR 204A) for assigning strike teams or task forces."
    Public Shared ICSFilesSAR204ATitle As String = "SAR Assignment Form"

    ''' <summary>
    ''' Summary shared by DOC entry 2 and PDF entry 16, the two ICS 204A records.
    ''' </summary>
    Public Shared ICSFiles204A As String = _
        "ICS Form 204A : Team Assignment Debriefing Form" + vbCrLf + vbCrLf + _
       "This is a blank form (ICS 204A) for debriefing completed search tasks."
    Public Shared ICSFiles204ATitle As String = "Team Assignment Debriefing Form"

    ''' <summary>
    ''' Summary for PDF entry 18, the older ICS 226 log. No DOC record uses it.
    ''' </summary>
    Public Shared ICSFiles226Old As String = _
        "Compensation For Injury Log ICS 226 (12/88)" + vbCrLf + vbCrLf + _
       "A log form dated 12/88. Includes instructions."
    Public Shared ICSFiles226OldTitle As String = "Compensation For Injury Log"

    ''' <summary>
    ''' Summary for PDF entry 19, the ICS 227 log, which the COMP and Finance lists include.
    ''' </summary>
    Public Shared ICSFiles227 As String = _
        "Claims Log ICS 227 (12/88)" + vbCrLf + vbCrLf + _
       "A log form dated 12/88. Includes instructions."
    Public Shared ICSFiles227Title As String = "Claims Log"

    ''' <summary>
    ''' Summary for PDF entry 20, the ICS 228 worksheet. COSTPDF and FinanceICSPDF are the only
    ''' lists that name it.
    ''' </summary>
    Public Shared ICSFiles228 As String = _
        "Incident Cost Work Sheet ICS 228 (12/88)" + vbCrLf + vbCrLf + _
       "A worksheet dated 12/88."
    Public Shared ICSFiles228Title As String = "Incident Cost Work Sheet"

    ''' <summary>
    ''' Title of the ICS 221 check-out form, used by DOC entry 18 and PDF entry 34.
    ''' </summary>
    Public Shared ICSFiles221Title As String = "Demobilization Checkout"

    ''' <summary>
    ''' Working list of ICSFilesDOC indices that PopulateLVWGeneric reads. Load or DoCM fills it
    ''' before each call. It starts as Nothing, so PopulateLVWGeneric must not run before one of
    ''' them has set it, because it reads GenericDocs.Length whenever Word is present.
    ''' </summary>
    Private GenericDocs() As Integer
    ''' <summary>
    ''' Working list of ICSFilesPDF indices for PopulateLVWGeneric, filled the same way as
    ''' GenericDocs. PopulateLVWGeneric reads its Length on every call, whether or not Word is
    ''' present.
    ''' </summary>
    Private GenericPDF() As Integer
    ''' <summary>
    ''' Each role has a pair of lists: Docs lists hold ICSFilesDOC indices and PDF lists hold
    ''' ICSFilesPDF indices. For IC, DOC 3, 4 and 12 are ICS 201, 202 and 214. An index is only
    ''' compared with a loop counter, so an out-of-range value never matches and list order does not
    ''' decide row order. Renumbering a catalogue entry means updating every list that names it.
    ''' </summary>
    Private ICICSDocs() As Integer = {3, 4, 12}
    ''' <summary>
    ''' IC PDF rows are entries 0, 1, 8 and 9 (ICS 201, 202, 213, 214) and their instruction files
    ''' 21, 22, 30 and 31. The IC DOC list has no 213, so ICS 213 appears for IC as a PDF only.
    ''' </summary>
    Private ICICSPDF() As Integer = {0, 1, 8, 9, 21, 22, 30, 31}
    ''' <summary>
    ''' SOFR DOC entries are 213, 214, 215A and 208 (11, 12, 14, 20). The PDF list has the same
    ''' forms, 8, 9, 11 and 39, plus their instructions, 30, 31, 32 and 40.
    ''' </summary>
    Private SOFRICSDocs() As Integer = {11, 12, 14, 20}
    Private SOFRICSPDF() As Integer = {8, 9, 11, 30, 31, 32, 39, 40}
    ''' <summary>
    ''' LOFR, PIO, LSC, FSC and DUL use identical pairs: DOC 11 and 12 (ICS 213, 214) and PDF 8, 9,
    ''' 30 and 31 (the same forms and their instructions). Each role has its own copy, so changing
    ''' one role's list leaves the others unchanged.
    ''' </summary>
    Private LOFRICSDocs() As Integer = {11, 12}
    Private LOFRICSPDF() As Integer = {8, 9, 30, 31}
    Private PIOICSDocs() As Integer = {11, 12}
    Private PIOICSPDF() As Integer = {8, 9, 30, 31}
    ''' <summary>
    ''' OSC gets ICS 213, 214 and 215: DOC 11, 12 and 13, and PDF 8, 9 and 10 with instructions 27,
    ''' 30 and 31.
    ''' </summary>
    Private OSCICSDocs() As Integer = {11, 12, 13}
    Private OSCICSPDF() As Integer = {8, 9, 10, 27, 30, 31}
    ''' <summary>
    ''' PSC gets ICS 202, 213 and 214 as DOC 4, 11 and 12. Its PDF list holds the forms 1, 8 and 9
    ''' but only the 202 and 213 instructions, 22 and 30; PDF 31 is not included.
    ''' </summary>
    Private PSCICSDocs() As Integer = {4, 11, 12}
    Private PSCICSPDF() As Integer = {1, 8, 9, 22, 30}
    Private LSCICSDocs() As Integer = {11, 12}
    Private LSCICSPDF() As Integer = {8, 9, 30, 31}
    Private FSCICSDocs() As Integer = {11, 12}
    Private FSCICSPDF() As Integer = {8, 9, 30, 31}
    ''' <summary>
    ''' AOBD has the ICS 220 in both formats: PDF 12 with its instructions 33, and DOC 15.
    ''' </summary>
    Private AOBDICSPDF() As Integer = {12, 33}
    Private AOBDICSDocs() As Integer = {15}
    ''' <summary>
    ''' RESL has the largest role list. PDF: 203, 204, 211, 213 and 214 (2, 3, 7, 8, 9), SAR 204A
    ''' (15), 207 (17), and instructions 23, 24, 29, 30 and 31. DOC: SAR 204A, 203, 204, 211, 213,
    ''' 214 and 207 (1, 5, 6, 10, 11, 12, 17). PDF 45, the 207 instructions, is not included.
    ''' </summary>
    Private RESLICSPDF() As Integer = {2, 3, 7, 8, 9, 15, 17, 23, 24, 29, 30, 31}
    Private RESLICSDocs() As Integer = {1, 5, 6, 10, 11, 12, 17}
    ''' <summary>
    ''' SITL gets ICS 209, 213 and 214: PDF 6, 8 and 9 with instructions 28, 30 and 31, and DOC 9,
    ''' 11 and 12.
    ''' </summary>
    Private SITLICSPDF() As Integer = {6, 8, 9, 28, 30, 31}
    Private SITLICSDocs() As Integer = {9, 11, 12}
    ''' <summary>
    ''' DMOB gets ICS 213, 214 and 221: PDF 8, 9, 34 and instructions 30, 31, 35, and DOC 11, 12 and
    ''' 18.
    ''' </summary>
    Private DMOBICSPDF() As Integer = {8, 9, 30, 31, 34, 35}
    Private DMOBICSDocs() As Integer = {11, 12, 18}
    Private DULICSPDF() As Integer = {8, 9, 30, 31}
    Private DULICSDocs() As Integer = {11, 12}
    ''' <summary>
    ''' STTF gets ICS 204, 214, SAR 204B and 204A. PDF: 3, 9, 14 and 16 with instructions 24 and 31.
    ''' DOC: 0, 2, 6 and 12.
    ''' </summary>
    Private STTFICSPDF() As Integer = {3, 9, 14, 16, 24, 31}
    Private STTFICSDocs() As Integer = {0, 2, 6, 12}
    ''' <summary>
    ''' COML gets ICS 205, 205A and 210: PDF 4, 37 and 41 each followed in the list by its
    ''' instructions (25, 38, 42), and DOC 7, 19 and 21.
    ''' </summary>
    Private COMLICSPDF() As Integer = {4, 25, 37, 38, 41, 42}
    Private COMLICSDocs() As Integer = {7, 19, 21}
    ''' <summary>
    ''' MEDL gets ICS 206: PDF 5 with instructions 26, and DOC 8.
    ''' </summary>
    Private MEDLICSPDF() As Integer = {5, 26}
    Private MEDLICSDocs() As Integer = {8}
    ''' <summary>
    ''' PDF 18 and 19, the older ICS 226 and the ICS 227 logs. COMP has no DOC list; Load gives it
    ''' an empty one, so this view has at most these two rows.
    ''' </summary>
    Private COMPPDF() As Integer = {18, 19}
    ''' <summary>
    ''' COST PDF entry: ICS 228 (20). COST has no DOC list; Load gives it an empty one.
    ''' </summary>
    Private COSTPDF() As Integer = {20}
    ''' <summary>
    ''' PDF 43 and 44, ICS 218 and its instructions. Load gives GSUL an empty DOC list, so DOC entry
    ''' 22, the Word ICS 218, shows under Logistics and in the All view but not under GSUL.
    ''' </summary>
    Private GSULPDF() As Integer = {43, 44}
    ''' <summary>
    ''' The Command pair is the union of the IC and SOFR pairs, with no extra entries. Adding an
    ''' index to IC or SOFR does not add it here, so keep the two in step by hand.
    ''' </summary>
    Private CommandICSDocs() As Integer = {3, 4, 11, 12, 14, 20}
    Private CommandICSPDF() As Integer = {0, 1, 8, 9, 11, 21, 22, 30, 31, 32, _
        39, 40}
    ''' <summary>
    ''' The OSC and AOBD pairs combined, plus the debriefing forms SAR 204B and 204A: DOC 0 and 2,
    ''' and PDF 14 and 16. DOC 6 from the STTF list is not included.
    ''' </summary>
    Private OperationsICSDocs() As Integer = {0, 2, 11, 12, 13, 15}
    Private OperationsICSPDF() As Integer = {8, 9, 10, 12, 14, 16, 27, 30, 31, 33}
    ''' <summary>
    ''' The union of the PSC, RESL, SITL and DMOB pairs, without entry 17 (ICS 207) on either side.
    ''' ICS 207 therefore shows under RESL but not under Planning.
    ''' </summary>
    Private PlanningICSDocs() As Integer = {1, 4, 5, 6, 9, 10, 11, 12, 18}
    Private PlanningICSPDF() As Integer = {1, 2, 3, 6, 7, 8, 9, 15, 22, 23, 24, 28, 29, 30, 31, 34, _
        35}
    ''' <summary>
    ''' PDF is the COML, MEDL and GSUL lists combined. DOC is the COML and MEDL lists plus DOC 22,
    ''' the Word ICS 218.
    ''' </summary>
    Private LogisticsICSDocs() As Integer = {7, 8, 19, 21, 22}
    Private LogisticsICSPDF() As Integer = {4, 5, 25, 26, 37, 38, 41, 42, 43, 44}
    ''' <summary>
    ''' DOC matches FSC. PDF is FSC's list plus COMP's 18 and 19 and COST's 20.
    ''' </summary>
    Private FinanceICSDocs() As Integer = {11, 12}
    Private FinanceICSPDF() As Integer = {8, 9, 18, 19, 20, 30, 31}
    ''' <summary>
    ''' The CM pairs back the right-click categories of the All view; each menu handler below passes
    ''' one pair to DoCM. Assignment covers DOC 1, 5 and 6 (SAR 204A, 203, 204) and PDF 2, 3, 15, 23
    ''' and 24 (the same forms plus the 203 and 204 instructions).
    ''' </summary>
    Private CMAssignmentDocs() As Integer = {1, 5, 6}
    Private CMAssignmentPDF() As Integer = {2, 3, 15, 23, 24}
    ''' <summary>
    ''' Debriefing: the SAR 204B and ICS 204A records, DOC 0 and 2 and PDF 14 and 16.
    ''' </summary>
    Private CMDebriefDocs() As Integer = {0, 2}
    Private CMDebriefPDF() As Integer = {14, 16}
    ''' <summary>
    ''' Briefing: ICS 201 as DOC 3, and as PDF 0 with its instructions 21.
    ''' </summary>
    Private CMBriefDocs() As Integer = {3}
    Private CMBriefPDF() As Integer = {0, 21}
    ''' <summary>
    ''' Plans: ICS 205, 206, 215 and 215A (DOC 7, 8, 13, 14; PDF 4, 5, 10, 11) and the PDF
    ''' instructions for each (25, 26, 27, 32).
    ''' </summary>
    Private CMPlansDocs() As Integer = {7, 8, 13, 14}
    Private CMPlansPDF() As Integer = {4, 5, 10, 11, 25, 26, 27, 32}
    ''' <summary>
    ''' Check-in and check-out: ICS 211 and 221 (DOC 10, 18; PDF 7, 34) and their instructions (PDF
    ''' 29, 35).
    ''' </summary>
    Private CMCheckInOutDocs() As Integer = {10, 18}
    Private CMCheckInOutPDF() As Integer = {7, 29, 34, 35}
    ''' <summary>
    ''' Worksheets: ICS 215 and 220 (DOC 13, 15; PDF 10, 12) and their instructions (PDF 27, 33). No
    ''' CM list names PDF 13, 36 or 45, or DOC 16; those entries appear only in the All view.
    ''' </summary>
    Private CMWorksheetsDocs() As Integer = {13, 15}
    Private CMWorksheetsPDF() As Integer = {10, 12, 27, 33}


    ''' <summary>
    ''' Role chosen by the constructor that takes Globals.ICSForms. Load branches on it once to pick
    ''' the index lists. The parameterless constructor leaves it at the enum's default value.
    ''' </summary>
    Private WhichToShow As Globals.ICSForms
    ''' <summary>
    ''' Set once in Load. When False, both populate methods leave out every DOC row, and
    ''' GetSummaryFromDescription keeps the Open button disabled for DOC records.
    ''' </summary>
    Private WordExists As Boolean
    ''' <summary>
    ''' Set once in Load. It enables the Open button for PDF records only; PDF rows are listed
    ''' whether it is True or False.
    ''' </summary>
    Private AdobeExists As Boolean
    ''' <summary>
    ''' Per-column toggles that UpdateFormsByColumn reads and then flips; True means the next click
    ''' sorts ascending. FormsSummaryAscending drives column 0, FormsDescriptionAscending drives
    ''' column 1 (Title) and FormsFilledByAscending drives column 2.
    ''' </summary>
    Private FormsDescriptionAscending As Boolean = True
    Private FormsSummaryAscending As Boolean = True
    Private FormsFilledByAscending As Boolean = True
    Private FontSize As Integer = 9

    ''' <summary>
    ''' Designer constructor. It sets no role, so WhichToShow keeps its default value, the caption
    ''' and size stay as designed, and Load then branches on that default.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Stores the role before the form loads, because Load reads WhichToShow to choose the lists;
    ''' this constructor also puts the role in the caption. An unlisted role shows a message box
    ''' here, and Load then matches no case, so the list stays empty.
    ''' </summary>
    Public Sub New(ByVal ICSForms As Globals.ICSForms)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        WhichToShow = ICSForms
        Select Case WhichToShow
            Case Globals.ICSForms.All
                Me.Text = " ICS Forms "
                ' Only the full catalogue enlarges the window, to 808 by 559; role views keep the
                ' designer size.
                Me.Width = 808
                Me.Height = 559
            Case Globals.ICSForms.IC
                Me.Text = " ICS Forms (IC) "
            Case Globals.ICSForms.SOFR
                Me.Text = " ICS Forms (SOFR) "
            Case Globals.ICSForms.LOFR
                Me.Text = " ICS Forms (LOFR) "
            Case Globals.ICSForms.PIO
                Me.Text = " ICS Forms (PIO) "
            Case Globals.ICSForms.Command
                Me.Text = " ICS Forms (Command) "
            Case Globals.ICSForms.OSC
                Me.Text = " ICS Forms (OSC) "
            Case Globals.ICSForms.PSC
                Me.Text = " ICS Forms (PSC) "
            Case Globals.ICSForms.LSC
                Me.Text = " ICS Forms (LSC) "
            Case Globals.ICSForms.FSC
                Me.Text = " ICS Forms (FSC) "
            Case Globals.ICSForms.AOBD
                Me.Text = " ICS Forms (AOBD) "
            Case Globals.ICSForms.Operations
                Me.Text = " ICS Forms (Operations) "
            Case Globals.ICSForms.RESL
                Me.Text = " ICS Forms (RESL) "
            Case Globals.ICSForms.SITL
                Me.Text = " ICS Forms (SITL) "
            Case Globals.ICSForms.DMOB
                Me.Text = " ICS Forms (DMOB) "
            Case Globals.ICSForms.DUL
                Me.Text = " ICS Forms (UL) "
            Case Globals.ICSForms.Planning
                Me.Text = " ICS Forms (Planning) "
            Case Globals.ICSForms.COML
                Me.Text = " ICS Forms (COML) "
            Case Globals.ICSForms.MEDL
                Me.Text = " ICS Forms (MEDL) "
            Case Globals.ICSForms.Logistics
                Me.Text = " ICS Forms (Logistics) "
            Case Globals.ICSForms.Finance
                Me.Text = " ICS Forms (Finance) "
            Case Globals.ICSForms.STTF
                ' The STTF caption says STLD/TFLD, the same text that FilledBy holds on DOC 0 and
                ' PDF 14 in the STTF lists.
                Me.Text = " ICS Forms (STLD/TFLD) "
            Case Globals.ICSForms.COMP
                Me.Text = " ICS Forms (COMP) "
            Case Globals.ICSForms.COST
                Me.Text = " ICS Forms (COST) "
            Case Globals.ICSForms.GSUL
                Me.Text = " ICS Forms (GSUL) "
            ' Reached only by a Globals.ICSForms value without a case above. It keeps the designer
            ' caption and warns, and Load likewise has no branch for it.
            Case Else
                MsgBox("Missing item in New frmAccessICSForms")
        End Select
    End Sub

    ''' <summary>
    ''' Opens this dialog's help topic. The button is clickable only when Load found HelpExists
    ''' True.
    ''' </summary>
    Private Sub btnHelpForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpForm.Click
        ' Makes sure Globals.Form has been created before ShowHelp receives it as the parent
        ' control.
        Globals.Form.CreateControl()
        Help.ShowHelp(Globals.Form, ApplicationFolder & HelpFileName, "mnuICSforms.htm")
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs once when the form is first shown, after the constructor has set WhichToShow. It reads
    ''' the Word and Adobe checks first, because the populate methods and GetSummaryFromDescription
    ''' depend on them. It then fills the list with ascending sorting on, turns sorting off, selects
    ''' the first row and calls DoClick so the summary pane and Open button reflect that row.
    ''' </summary>
    Private Sub frmAccessICSForms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the tooltip text for specific controls.
        ToolTip1.SetToolTip(lvwForms, "Click Item to Select." + ControlChars.CrLf + "Double Click to Open.")
        ' Must come before any populate call. PopulateLVW and PopulateLVWGeneric test WordExists
        ' before adding DOC rows, and before this line the field still holds its default, False.
        WordExists = MyWORD.WordInstalled()
        AdobeExists = MyWORD.AdobeInstalled()
        ' HelpExists decides the Help button for the whole life of the form; it is not checked
        ' again on click.
        btnHelpForm.Enabled = HelpExists
        ' Every view first gets a new, empty ContextMenu. Only the All case replaces it with
        ' ContextMenu1, so the right-click categories are offered only over the full catalogue.
        lvwForms.ContextMenu = New ContextMenu()
        ' With sorting on, the ListView orders rows by their first-column text as they are added.
        ' ICS 201 (DOC) therefore lands before ICS 201 (PDF), whatever order the populate loops
        ' use.
        lvwForms.Sorting = System.Windows.Forms.SortOrder.Ascending
        Select Case WhichToShow
            Case Globals.ICSForms.All
                ' Replaces the tooltip set above with one that also mentions right-click
                ' filtering, for the All view only.
                ToolTip1.SetToolTip(lvwForms, "Click Item to Select." + ControlChars.CrLf + "Double Click to Open." + ControlChars.CrLf + "Right-click to filter documents.")
                ' Lists every catalogue entry whose file exists. GenericPDF and GenericDocs stay
                ' unset in this branch; DoCM fills them before it calls PopulateLVWGeneric.
                PopulateLVW()
                lvwForms.ContextMenu = ContextMenu1
            Case Globals.ICSForms.IC
                ' Each role case copies its two lists element by element into GenericPDF and
                ' GenericDocs, so PopulateLVWGeneric reads one pair of fields for every role and
                ' the role arrays are never written. For IC this gives 8 PDF indices and 3 DOC
                ' indices. That means up to 11 rows, or 8 when Word is absent, fewer for any file
                ' not found.
                ReDim GenericPDF(ICICSPDF.Length - 1)
                For i As Integer = 0 To ICICSPDF.Length - 1
                    GenericPDF(i) = ICICSPDF(i)
                Next i
                ReDim GenericDocs(ICICSDocs.Length - 1)
                For i As Integer = 0 To ICICSDocs.Length - 1
                    GenericDocs(i) = ICICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.SOFR
                ReDim GenericPDF(SOFRICSPDF.Length - 1)
                For i As Integer = 0 To SOFRICSPDF.Length - 1
                    GenericPDF(i) = SOFRICSPDF(i)
                Next i
                ReDim GenericDocs(SOFRICSDocs.Length - 1)
                For i As Integer = 0 To SOFRICSDocs.Length - 1
                    GenericDocs(i) = SOFRICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.LOFR
                ReDim GenericPDF(LOFRICSPDF.Length - 1)
                For i As Integer = 0 To LOFRICSPDF.Length - 1
                    GenericPDF(i) = LOFRICSPDF(i)
                Next i
                ReDim GenericDocs(LOFRICSDocs.Length - 1)
                For i As Integer = 0 To LOFRICSDocs.Length - 1
                    GenericDocs(i) = LOFRICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.PIO
                ReDim GenericPDF(PIOICSPDF.Length - 1)
                For i As Integer = 0 To PIOICSPDF.Length - 1
                    GenericPDF(i) = PIOICSPDF(i)
                Next i
                ReDim GenericDocs(PIOICSDocs.Length - 1)
                For i As Integer = 0 To PIOICSDocs.Length - 1
                    GenericDocs(i) = PIOICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.Command
                ' Command copies its own combined lists; it does not merge IC and SOFR at run
                ' time.
                ReDim GenericPDF(CommandICSPDF.Length - 1)
                For i As Integer = 0 To CommandICSPDF.Length - 1
                    GenericPDF(i) = CommandICSPDF(i)
                Next i
                ReDim GenericDocs(CommandICSDocs.Length - 1)
                For i As Integer = 0 To CommandICSDocs.Length - 1
                    GenericDocs(i) = CommandICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.OSC
                ReDim GenericPDF(OSCICSPDF.Length - 1)
                For i As Integer = 0 To OSCICSPDF.Length - 1
                    GenericPDF(i) = OSCICSPDF(i)
                Next i
                ReDim GenericDocs(OSCICSDocs.Length - 1)
                For i As Integer = 0 To OSCICSDocs.Length - 1
                    GenericDocs(i) = OSCICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.PSC
                ReDim GenericPDF(PSCICSPDF.Length - 1)
                For i As Integer = 0 To PSCICSPDF.Length - 1
                    GenericPDF(i) = PSCICSPDF(i)
                Next i
                ReDim GenericDocs(PSCICSDocs.Length - 1)
                For i As Integer = 0 To PSCICSDocs.Length - 1
                    GenericDocs(i) = PSCICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.LSC
                ReDim GenericPDF(LSCICSPDF.Length - 1)
                For i As Integer = 0 To LSCICSPDF.Length - 1
                    GenericPDF(i) = LSCICSPDF(i)
                Next i
                ReDim GenericDocs(LSCICSDocs.Length - 1)
                For i As Integer = 0 To LSCICSDocs.Length - 1
                    GenericDocs(i) = LSCICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.FSC
                ReDim GenericPDF(FSCICSPDF.Length - 1)
                For i As Integer = 0 To FSCICSPDF.Length - 1
                    GenericPDF(i) = FSCICSPDF(i)
                Next i
                ReDim GenericDocs(FSCICSDocs.Length - 1)
                For i As Integer = 0 To FSCICSDocs.Length - 1
                    GenericDocs(i) = FSCICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.AOBD
                ' AOBD's DOC list holds only index 15, so with Word present this view shows ICS
                ' 220 as a DOC row beside PDF 12 and 33.
                ReDim GenericPDF(AOBDICSPDF.Length - 1)
                For i As Integer = 0 To AOBDICSPDF.Length - 1
                    GenericPDF(i) = AOBDICSPDF(i)
                Next i
                ReDim GenericDocs(AOBDICSDocs.Length - 1)
                For i As Integer = 0 To AOBDICSDocs.Length - 1
                    GenericDocs(i) = AOBDICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.Operations
                ReDim GenericPDF(OperationsICSPDF.Length - 1)
                For i As Integer = 0 To OperationsICSPDF.Length - 1
                    GenericPDF(i) = OperationsICSPDF(i)
                Next i
                ReDim GenericDocs(OperationsICSDocs.Length - 1)
                For i As Integer = 0 To OperationsICSDocs.Length - 1
                    GenericDocs(i) = OperationsICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.RESL
                ReDim GenericPDF(RESLICSPDF.Length - 1)
                For i As Integer = 0 To RESLICSPDF.Length - 1
                    GenericPDF(i) = RESLICSPDF(i)
                Next i
                ReDim GenericDocs(RESLICSDocs.Length - 1)
                For i As Integer = 0 To RESLICSDocs.Length - 1
                    GenericDocs(i) = RESLICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.SITL
                ReDim GenericPDF(SITLICSPDF.Length - 1)
                For i As Integer = 0 To SITLICSPDF.Length - 1
                    GenericPDF(i) = SITLICSPDF(i)
                Next i
                ReDim GenericDocs(SITLICSDocs.Length - 1)
                For i As Integer = 0 To SITLICSDocs.Length - 1
                    GenericDocs(i) = SITLICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.DMOB
                ReDim GenericPDF(DMOBICSPDF.Length - 1)
                For i As Integer = 0 To DMOBICSPDF.Length - 1
                    GenericPDF(i) = DMOBICSPDF(i)
                Next i
                ReDim GenericDocs(DMOBICSDocs.Length - 1)
                For i As Integer = 0 To DMOBICSDocs.Length - 1
                    GenericDocs(i) = DMOBICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.DUL
                ReDim GenericPDF(DULICSPDF.Length - 1)
                For i As Integer = 0 To DULICSPDF.Length - 1
                    GenericPDF(i) = DULICSPDF(i)
                Next i
                ReDim GenericDocs(DULICSDocs.Length - 1)
                For i As Integer = 0 To DULICSDocs.Length - 1
                    GenericDocs(i) = DULICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.Planning
                ' Planning copies the largest pair: 17 PDF indices and 9 DOC indices.
                ReDim GenericPDF(PlanningICSPDF.Length - 1)
                For i As Integer = 0 To PlanningICSPDF.Length - 1
                    GenericPDF(i) = PlanningICSPDF(i)
                Next i
                ReDim GenericDocs(PlanningICSDocs.Length - 1)
                For i As Integer = 0 To PlanningICSDocs.Length - 1
                    GenericDocs(i) = PlanningICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.COML
                ReDim GenericPDF(COMLICSPDF.Length - 1)
                For i As Integer = 0 To COMLICSPDF.Length - 1
                    GenericPDF(i) = COMLICSPDF(i)
                Next i
                ReDim GenericDocs(COMLICSDocs.Length - 1)
                For i As Integer = 0 To COMLICSDocs.Length - 1
                    GenericDocs(i) = COMLICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.MEDL
                ReDim GenericPDF(MEDLICSPDF.Length - 1)
                For i As Integer = 0 To MEDLICSPDF.Length - 1
                    GenericPDF(i) = MEDLICSPDF(i)
                Next i
                ReDim GenericDocs(MEDLICSDocs.Length - 1)
                For i As Integer = 0 To MEDLICSDocs.Length - 1
                    GenericDocs(i) = MEDLICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.Logistics
                ReDim GenericPDF(LogisticsICSPDF.Length - 1)
                For i As Integer = 0 To LogisticsICSPDF.Length - 1
                    GenericPDF(i) = LogisticsICSPDF(i)
                Next i
                ReDim GenericDocs(LogisticsICSDocs.Length - 1)
                For i As Integer = 0 To LogisticsICSDocs.Length - 1
                    GenericDocs(i) = LogisticsICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.Finance
                ReDim GenericPDF(FinanceICSPDF.Length - 1)
                For i As Integer = 0 To FinanceICSPDF.Length - 1
                    GenericPDF(i) = FinanceICSPDF(i)
                Next i
                ReDim GenericDocs(FinanceICSDocs.Length - 1)
                For i As Integer = 0 To FinanceICSDocs.Length - 1
                    GenericDocs(i) = FinanceICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.STTF
                ReDim GenericPDF(STTFICSPDF.Length - 1)
                For i As Integer = 0 To STTFICSPDF.Length - 1
                    GenericPDF(i) = STTFICSPDF(i)
                Next i
                ReDim GenericDocs(STTFICSDocs.Length - 1)
                For i As Integer = 0 To STTFICSDocs.Length - 1
                    GenericDocs(i) = STTFICSDocs(i)
                Next i
                PopulateLVWGeneric()
            Case Globals.ICSForms.COST
                ReDim GenericPDF(COSTPDF.Length - 1)
                For i As Integer = 0 To COSTPDF.Length - 1
                    GenericPDF(i) = COSTPDF(i)
                Next i
                ' ReDim with an upper bound of -1 gives a zero-length array, not Nothing.
                ' GenericDocs.Length is then 0 in PopulateLVWGeneric, and its DOC loop body never
                ' runs.
                ReDim GenericDocs(-1)
                PopulateLVWGeneric()
            Case Globals.ICSForms.COMP
                ReDim GenericPDF(COMPPDF.Length - 1)
                For i As Integer = 0 To COMPPDF.Length - 1
                    GenericPDF(i) = COMPPDF(i)
                Next i
                ' COMP has PDF entries only, so its DOC list is emptied the same way. Without this
                ' ReDim, GenericDocs would still be Nothing on first load, and PopulateLVWGeneric
                ' reads its Length whenever Word is present.
                ReDim GenericDocs(-1)
                PopulateLVWGeneric()
            Case Globals.ICSForms.GSUL
                ReDim GenericPDF(GSULPDF.Length - 1)
                For i As Integer = 0 To GSULPDF.Length - 1
                    GenericPDF(i) = GSULPDF(i)
                Next i
                ' GSUL is emptied on the DOC side in the same way; DOC entry 22 stays out of this
                ' view.
                ReDim GenericDocs(-1)
                PopulateLVWGeneric()
        End Select
        ' Turning sorting off keeps the rows in the alphabetical order they now have. Rows added
        ' later, by UpdateFormsByColumn, then stay in the order they are added.
        lvwForms.Sorting = System.Windows.Forms.SortOrder.None
        ' The guard covers a list left empty, for example when every file of the role was missing
        ' or the role was unlisted.
        If lvwForms.Items.Count > 0 Then
            lvwForms.Items.Item(0).Selected = True
        End If
        ' Gives the list the focus, so arrow keys move the selection at once and lvwForms_KeyUp
        ' refreshes the summary.
        lvwForms.Select()
        ' Fills the summary pane and sets the Open button for the row just selected. If nothing is
        ' selected, DoClick returns at once and the pane keeps its designer text.
        DoClick()
   End Sub

    ''' <summary>
    ''' Adds rows for the records named in GenericPDF and GenericDocs. The outer loop walks the
    ''' whole catalogue and the inner loop checks whether the current index is listed, so rows are
    ''' added in catalogue order. A listed index that appears twice gives two identical rows. For
    ''' COST, only i = 20 matches, adding one row if its file exists, and the DOC pass runs zero
    ''' times.
    ''' </summary>
    Private Sub PopulateLVWGeneric()
        Dim TextFile As String
        For i As Integer = 0 To NumberOfICSFilesPDF - 1
            For j As Integer = 0 To GenericPDF.Length - 1
                ' A match only tests equality, so listed values below 0 or above 45 are ignored.
                If i = GenericPDF(j) Then
                    ' The full path is the application folder, then the ICS forms folder, then the
                    ' record's FileName. The same three-part call appears in every method that
                    ' touches a file.
                    TextFile = CombinePathAndBaseFileName(ApplicationFolder, FolderICSForms, ICSFilesPDF(i).FileName)
                    ' Rows are added only for files that exist. A missing file produces one
                    ' message box and no row, so the list can be shorter than the role list, and
                    ' one Load can show several messages.
                    If FileExists(TextFile) Then
                        Dim lvwitem As ListViewItem
                        ' Items.Add returns the new row; the two SubItems added next become
                        ' columns 1 and 2. UpdateFormsByColumn depends on this order: Title at
                        ' index 1, FilledBy at index 2.
                        lvwitem = lvwForms.Items.Add(ICSFilesPDF(i).Description)
                        lvwitem.SubItems.Add(ICSFilesPDF(i).Title)
                        lvwitem.SubItems.Add(ICSFilesPDF(i).FilledBy)
                    Else
                        MsgBox("Unable to locate " & ICSFilesPDF(i).FileName, MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, Title)
                    End If
                End If
            Next j
        Next i
        ' DOC rows are added only when Word is installed. PDF rows above are added whether or not
        ' Adobe is present, because AdobeExists governs only the Open button.
        If WordExists Then
            For i As Integer = 0 To NumberOfICSFilesDOC - 1
                For j As Integer = 0 To GenericDocs.Length - 1
                    If i = GenericDocs(j) Then
                        TextFile = CombinePathAndBaseFileName(ApplicationFolder, FolderICSForms, ICSFilesDOC(i).FileName)
                        If FileExists(TextFile) Then
                            Dim lvwitem As ListViewItem
                            lvwitem = lvwForms.Items.Add(ICSFilesDOC(i).Description)
                            lvwitem.SubItems.Add(ICSFilesDOC(i).Title)
                            lvwitem.SubItems.Add(ICSFilesDOC(i).FilledBy)
                        Else
                            MsgBox("Unable to locate " & ICSFilesDOC(i).FileName, MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, Title)
                        End If
                    End If
                Next j
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Shared, so it can run with no form open. It walks every PDF record and then every DOC record
    ''' and returns True on the first path for which DLLMissing reports True, skipping the rest. It
    ''' returns False only after all 69 paths pass. The FileName values come from the two Initialize
    ''' methods, so those must run first.
    ''' </summary>
    Public Shared Function CheckICSFilesMissing() As Boolean
        Dim TextFile As String, Folder As String
        ' False is the result when both loops finish without an early Return.
        CheckICSFilesMissing = False
        ' The forms folder on its own, built with the two-argument form of
        ' CombinePathAndBaseFileName and handed to every DLLMissing call.
        Folder = CombinePathAndBaseFileName(ApplicationFolder, FolderICSForms)
        For i As Integer = 0 To NumberOfICSFilesPDF - 1
            TextFile = CombinePathAndBaseFileName(ApplicationFolder, FolderICSForms, ICSFilesPDF(i).FileName)
            If DLLMissing(TextFile, Folder) Then Return True
        Next i
        ' Unlike the populate methods, this check includes DOC records whether or not Word is
        ' installed.
        For i As Integer = 0 To NumberOfICSFilesDOC - 1
            TextFile = CombinePathAndBaseFileName(ApplicationFolder, FolderICSForms, ICSFilesDOC(i).FileName)
            If DLLMissing(TextFile, Folder) Then Return True
        Next i
    End Function

    ''' <summary>
    ''' Full-catalogue variant of PopulateLVWGeneric with no index filter. It tries all 46 PDF
    ''' records and, when Word is present, all 23 DOC records. The missing-file message and skip
    ''' rule are the same as in PopulateLVWGeneric.
    ''' </summary>
    Private Sub PopulateLVW()
        Dim TextFile As String
        For i As Integer = 0 To NumberOfICSFilesPDF - 1
            TextFile = CombinePathAndBaseFileName(ApplicationFolder, FolderICSForms, ICSFilesPDF(i).FileName)
            If FileExists(TextFile) Then
                Dim lvwitem As ListViewItem
                lvwitem = lvwForms.Items.Add(ICSFilesPDF(i).Description)
                lvwitem.SubItems.Add(ICSFilesPDF(i).Title)
                lvwitem.SubItems.Add(ICSFilesPDF(i).FilledBy)
            Else
                MsgBox("Unable to locate " & ICSFilesPDF(i).FileName, MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, Title)
            End If
        Next i
        ' DOC rows are left out when Word is absent, so the All view then shows PDF rows only.
        If WordExists Then
            For i As Integer = 0 To NumberOfICSFilesDOC - 1
                TextFile = CombinePathAndBaseFileName(ApplicationFolder, FolderICSForms, ICSFilesDOC(i).FileName)
                If FileExists(TextFile) Then
                    Dim lvwitem As ListViewItem
                    lvwitem = lvwForms.Items.Add(ICSFilesDOC(i).Description)
                    lvwitem.SubItems.Add(ICSFilesDOC(i).Title)
                    lvwitem.SubItems.Add(ICSFilesDOC(i).FilledBy)
                Else
                    MsgBox("Unable to locate " & ICSFilesDOC(i).FileName, MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, Title)
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Puts the matching record's Summary into the text pane and sets the Open button for that
    ''' record's kind. Both loops scan every entry with no early exit; since Descriptions are
    ''' unique, at most one record matches. If none matches, the pane and button keep their previous
    ''' state.
    ''' </summary>
    Private Sub GetSummaryFromDescription(ByVal Description As String)
        Dim index As Integer

        'Look in ICSFilesPDF
        For index = 0 To NumberOfICSFilesPDF - 1
            ' Exact, case-sensitive match on the first-column text that the populate methods
            ' copied from Description.
            If ICSFilesPDF(index).Description = Description Then
                rtbForms.Text = ICSFilesPDF(index).Summary
                ' The button is cleared before the check, so moving from a DOC row with Word
                ' present to a PDF row with Adobe absent disables it instead of leaving it
                ' enabled.
                btnEdit.Enabled = False
                If AdobeExists Then btnEdit.Enabled = True
            End If
        Next index
        'Look in ICSFilesDOC
        For index = 0 To NumberOfICSFilesDOC - 1
            ' The DOC scan runs after the PDF scan. If a Description ever matched in both arrays,
            ' the DOC record's summary and button rule would be the ones left in effect.
            If ICSFilesDOC(index).Description = Description Then
                rtbForms.Text = ICSFilesDOC(index).Summary
                btnEdit.Enabled = False
                ' For DOC records the button follows WordExists. In practice DOC rows exist only
                ' when Word is present, so a listed DOC row normally enables the button.
                If WordExists Then btnEdit.Enabled = True
            End If
        Next index

    End Sub

    ''' <summary>
    ''' A mouse click refreshes the summary for whatever row is now selected.
    ''' </summary>
    Private Sub lvwForms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwForms.Click
        DoClick()
    End Sub

    ''' <summary>
    ''' Single place that shows the summary of the first selected row. Load, mnuAll_Click, DoCM,
    ''' UpdateFormsByColumn, mouse clicks, arrow keys and double-clicks all call it. It does nothing
    ''' when no row is selected.
    ''' </summary>
    Private Sub DoClick()
        If lvwForms.SelectedItems.Count = 0 Then Exit Sub
        Dim f As String = lvwForms.SelectedItems.Item(0).Text
        ' In VB an empty String compares equal to "" and has Length 0, so both tests reject the
        ' same value; either would do alone.
        If (f = "") Or (f.Length = 0) Then Exit Sub
        GetSummaryFromDescription(f)
    End Sub

    ''' <summary>
    ''' The Open button shares DoOpenClick with double-click. A disabled button raises no Click, so
    ''' this runs only when GetSummaryFromDescription has enabled it.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        DoOpenClick()
    End Sub

    ''' <summary>
    ''' Opens the file behind the first selected row. With nothing selected it says so and puts the
    ''' focus back on the list; an empty row text ends it silently. After opening, the focus returns
    ''' to the list.
    ''' </summary>
    Private Sub DoOpenClick()
        Dim f As String
        If lvwForms.SelectedItems.Count = 0 Then
            MsgBox("Nothing selected", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, Title)
            lvwForms.Focus()
            Exit Sub
        End If
        f = lvwForms.SelectedItems.Item(0).Text
        If (f = "") Or (f.Length = 0) Then Exit Sub
        ' The row text is passed on as a Description, which EditTextAndICS turns back into a file
        ' name by catalogue lookup.
        EditTextAndICS(f)
        lvwForms.Focus()
    End Sub

    ''' <summary>
    ''' Looks up the file name for a Description, builds its path in the forms folder and opens it
    ''' with the handler for its extension. If the lookup finds nothing, nothing happens. An
    ''' extension outside doc, docx, txt and pdf is also ignored.
    ''' </summary>
    Private Sub EditTextAndICS(ByVal description As String)
        Dim strFileName As String, TextFile As String, Extension As String
        strFileName = GetICSOrTextFileName(description)
        ' In VB, comparing a String with Nothing treats Nothing as an empty string, so each half
        ' of this test rejects both Nothing and "".
        If (strFileName <> Nothing) And (strFileName <> "") Then
            TextFile = CombinePathAndBaseFileName(ApplicationFolder, FolderICSForms, strFileName)
            ' ToLower makes the match ignore case, which matters for names such as ICS203n.DOC
            ' that end in upper case.
            Extension = GetExtension(TextFile).ToLower
            If Extension = "doc" Then
                OpenWordDocument(TextFile)
            ElseIf Extension = "docx" Then
                OpenWordDocument(TextFile)
            ElseIf Extension = "txt" Then
                ' A txt file whose Description is longer than 6 characters and starts with report,
                ' in any case, is handed to the shell. For example, Report 12 has length 9 and the
                ' prefix report, so it goes to Process.Start. Other txt files open through
                ' OpenTextDocument.
                If (description.Length > 6) And (description.Substring(0, 6).ToLower = "report") Then
                    System.Diagnostics.Process.Start(TextFile)
                Else
                    OpenTextDocument(TextFile)
                End If
            ElseIf Extension = "pdf" Then
                ' Reached only through an enabled Open button or a double-click that found it
                ' enabled. For PDF records, GetSummaryFromDescription enables it only when
                ' AdobeExists is True.
                OpenPDFDocument(TextFile)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the FileName of the first record whose Description matches exactly, searching the
    ''' DOC array before the PDF array, or Nothing if neither has it. Since Descriptions are unique,
    ''' the search order does not change the answer.
    ''' </summary>
    Private Function GetICSOrTextFileName(ByVal Description As String) As String
        Dim index As Integer

        'Look in DOC
        For index = 0 To NumberOfICSFilesDOC - 1
            If ICSFilesDOC(index).Description = Description Then
                GetICSOrTextFileName = ICSFilesDOC(index).FileName
                ' Exit Function returns the value just assigned to the function name.
                Exit Function
            End If
        Next index
        For index = 0 To NumberOfICSFilesPDF - 1
            If ICSFilesPDF(index).Description = Description Then
                GetICSOrTextFileName = ICSFilesPDF(index).FileName
                Exit Function
            End If
        Next index
        ' Nothing makes EditTextAndICS skip opening.
        GetICSOrTextFileName = Nothing
        Exit Function
    End Function

    ''' <summary>
    ''' Runs on key release, after the list has already moved the selection for an arrow key, so
    ''' DoClick sees the new row. rtbForms_KeyUp also runs on the list's key releases but reacts to
    ''' different keys.
    ''' </summary>
    Private Sub lvwForms_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvwForms.KeyUp
        If ((e.KeyCode = Keys.Down) Or (e.KeyCode = Keys.Up)) Then DoClick()
    End Sub

    ''' <summary>
    ''' DoClick runs first, so the summary and the button state belong to the double-clicked row.
    ''' The file opens only if that row's program is present, that is, when the button is enabled.
    ''' </summary>
    Private Sub lvwForms_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwForms.DoubleClick
        DoClick()
        If btnEdit.Enabled = True Then
            DoOpenClick()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub rtbForms_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbForms.KeyUp, lvwForms.KeyUp
        ' The equality test binds tighter than And, so this reads as e.Control And (e.KeyCode =
        ' Keys.D).
        If e.Control And e.KeyCode = Keys.D Then
            If FontSize > MinimumFontSize Then
                FontSize = FontSize - 1
                ' A new Font object is built for each size change; only the size differs from step
                ' to step.
                rtbForms.Font = New System.Drawing.Font("Arial", FontSize, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            End If
        End If
        If e.Control And e.KeyCode = Keys.I Then
            If FontSize < MaximumFontSize Then
                FontSize = FontSize + 1
                rtbForms.Font = New System.Drawing.Font("Arial", FontSize, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any of the three columns starts a re-sort by that column. Other indices do nothing, because
    ''' the list has only three columns.
    ''' </summary>
    Private Sub lvwForms_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwForms.ColumnClick
        Select Case e.Column
            Case 0
                UpdateFormsByColumn(0)
            Case 1
                UpdateFormsByColumn(1)
            Case 2
                UpdateFormsByColumn(2)
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Holds one row while UpdateFormsByColumn sorts. The field names do not follow the columns:
    ''' Summary holds column 0 (the Form text, that is, the Description), FileType holds column 1
    ''' (Title) and FilledBy holds column 2 (Prepared By).
    ''' </summary>
    Public Structure FormsString
        Dim Summary As String
        Dim FileType As String
        Dim FilledBy As String
    End Structure

    ''' <summary>
    ''' Re-sorts the list by one column. It copies every row into an ArrayList of FormsString
    ''' values, sorts them with the comparer for that column and its current direction, and flips
    ''' the direction flag. It then clears the list, rebuilds the three headers and re-adds the rows
    ''' in sorted order. Finally it selects the first row so the summary pane follows the new top
    ''' row.
    ''' </summary>
    Private Sub UpdateFormsByColumn(ByVal column As Integer)
        Dim lvwitems As Windows.Forms.ListViewItem
        Dim sFormString As FormsString
        Dim index, jindex As Integer
        ' get all the info and put it in a FormsString struct.
        Dim arraylist As New ArrayList
        ' Reads the rows as displayed, so only rows that the populate methods actually added take
        ' part in the sort.
        For index = 0 To lvwForms.Items.Count - 1
            lvwitems = lvwForms.Items.Item(index)
            ' In a ListView, SubItems(0) is the row's own text, so indices 0 to 2 cover all three
            ' visible columns.
            For jindex = 0 To lvwitems.SubItems.Count - 1
                Select Case jindex
                    Case 2
                        sFormString.FilledBy = lvwitems.SubItems.Item(jindex).Text
                    Case 1
                        sFormString.FileType = lvwitems.SubItems.Item(jindex).Text
                    Case 0
                        sFormString.Summary = lvwitems.SubItems.Item(jindex).Text.ToString
                    Case Else
                End Select
            Next jindex
            ' add to arraylist
            arraylist.Add(sFormString)
            ' Add has already stored a boxed copy of the structure, so resetting it here does not
            ' change the stored row. It does stop a row with fewer subitems from inheriting the
            ' previous row's values.
            sFormString = Nothing
        Next index
        ' First click on column 2: FormsFilledByAscending is True, so the ascending comparer is
        ' used and the flag becomes False. A second click on column 2 sorts descending and sets
        ' the flag back to True. Each column keeps its own flag.
        Select Case column
            Case 0
                If FormsSummaryAscending Then
                    arraylist.Sort(New CompareFormsSummaryAscending)
                Else
                    arraylist.Sort(New CompareFormsSummaryDescending)
                End If
                FormsSummaryAscending = Not FormsSummaryAscending
            Case 1
                ' Column 1 holds the Title text, and FormsDescriptionAscending is the flag that
                ' tracks its direction.
                If FormsDescriptionAscending Then
                    arraylist.Sort(New CompareFormsFileTypeAscending)
                Else
                    arraylist.Sort(New CompareFormsFileTypeDescending)
                End If
                FormsDescriptionAscending = Not FormsDescriptionAscending
            Case 2
                If FormsFilledByAscending Then
                    arraylist.Sort(New CompareFormsFilledByAscending)
                Else
                    arraylist.Sort(New CompareFormsFilledByDescending)
                End If
                FormsFilledByAscending = Not FormsFilledByAscending
        End Select
        ' clear lvw
        lvwForms.Clear()
        ' add all of the columns
        AddTitles()

        ' Walks the sorted ArrayList from the start.
        Dim li As System.Collections.IEnumerator
        li = arraylist.GetEnumerator
        While li.MoveNext
            ' Sorting has been None since Load, so rows stay in ArrayList order.
            lvwitems = lvwForms.Items.Add(DirectCast(li.Current, FormsString).Summary)
            lvwitems.SubItems.Add(DirectCast(li.Current, FormsString).FileType)
            lvwitems.SubItems.Add(DirectCast(li.Current, FormsString).FilledBy)
        End While

        ' Forces a repaint before the list gets the focus and the first row is selected.
        lvwForms.Update()
        lvwForms.Focus()
        ' Selecting the first row and calling DoClick shows its summary and sets the Open button
        ' for the new first row; an empty list leaves nothing selected.
        If lvwForms.Items.Count > 0 Then lvwForms.Items.Item(0).Selected = True
        lvwForms.Select()
        DoClick()
    End Sub

    ''' <summary>
    ''' Restores the three headers after Clear, which removes columns as well as rows. The header
    ''' order must stay Form, Title, Prepared By, because UpdateFormsByColumn maps SubItems 0, 1 and
    ''' 2 in that order.
    ''' </summary>
    Private Sub AddTitles()
        lvwForms.Columns.Add("Form", 100, HorizontalAlignment.Left)
        lvwForms.Columns.Add("Title", 157, HorizontalAlignment.Left)
        lvwForms.Columns.Add("Prepared By", 153, HorizontalAlignment.Left)
    End Sub
    ''' <summary>
    ''' Shared initializer that fills ICSFilesDOC indices 0 to 22. The populate methods,
    ''' GetSummaryFromDescription, GetICSOrTextFileName and CheckICSFilesMissing all read these
    ''' records, so this must run before any of them. Every index used here must match the DOC lists
    ''' declared above.
    ''' </summary>
    Public Shared Sub InitializeICSFilesDOC()
        ' DOC entry 0, the SAR 204B Word file, is named by STTFICSDocs, OperationsICSDocs and
        ' CMDebriefDocs. Summary and Title come from Shared fields that PDF entry 14 also uses.
        ICSFilesDOC(0).FileName = "ICS204B.doc"
        ICSFilesDOC(0).Description = "ICS SAR 204B (DOC)"
        ICSFilesDOC(0).Summary = ICSFilesSAR204B
        ICSFilesDOC(0).FilledBy = "STLD/TFLD"
        ICSFilesDOC(0).Title = ICSFilesSAR204BTitle
        ' DOC entry 1, the SAR 204A Word file, is named by RESLICSDocs, PlanningICSDocs and
        ' CMAssignmentDocs. It shares its summary and title fields with PDF entry 15.
        ICSFilesDOC(1).FileName = "ICS204A06.doc"
        ICSFilesDOC(1).Description = "ICS SAR 204A (DOC)"
        ICSFilesDOC(1).Summary = ICSFilesSAR204A
        ICSFilesDOC(1).FilledBy = "RESL"
        ICSFilesDOC(1).Title = ICSFilesSAR204ATitle
        ' DOC entry 2, the ICS 204A Word file, is named by STTFICSDocs, OperationsICSDocs and
        ' CMDebriefDocs. It shares its summary and title fields with PDF entry 16.
        ICSFilesDOC(2).FileName = "ICS204A.doc"
        ICSFilesDOC(2).Description = "ICS 204A (DOC)"
        ICSFilesDOC(2).Summary = ICSFiles204A
        ICSFilesDOC(2).FilledBy = "STLD/TFLD, reviewed by SITL"
        ICSFilesDOC(2).Title = ICSFiles204ATitle

        ' DOC entry 3, ICS 201, is named by ICICSDocs, CommandICSDocs and CMBriefDocs. From here
        ' on, each summary is built in strSummary and then copied into the record.
        ICSFilesDOC(3).FileName = "ICS201n.doc"
        ICSFilesDOC(3).Description = "ICS 201 (DOC)"
        ' Declared once and reused by each entry below. Each entry opens with a plain assignment
        ' rather than +=, which discards the previous entry's text. Dropping that first assignment
        ' would append one form's summary onto another's.
        Dim strSummary As String = "Incident Briefing ICS 201" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Incident Briefing (ICS 201) provides the Incident Commander (and the Command and General Staffs) with basic information regarding the incident situation and the resources allocated to the incident. In addition to a briefing document, the ICS 201 also serves as an initial action worksheet. It serves as a permanent record of the initial response to the incident." + vbCrLf + vbCrLf
        strSummary += "Preparation. The briefing form is prepared by the Incident Commander for presentation to the incoming Incident Commander along with a more detailed oral briefing." + vbCrLf + vbCrLf
        strSummary += "Distribution. Ideally, the ICS 201 is duplicated and distributed before the initial briefing of the Command and General Staffs or other responders as appropriate. The 'Map/Sketch' and 'Current and Planned Actions, Strategies, and Tactics' sections (pages 1-2) of the briefing form are given to the Situation Unit, while the 'Current Organization' and 'Resource Summary' sections (pages 3-4) are given to the Resources Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 201 can serve as part of the initial Incident Action Plan (IAP)." + vbCrLf
        strSummary += " * If additional pages are needed for any form page, use a blank ICS 201 and repaginate as needed."
        ICSFilesDOC(3).Summary = strSummary
        ICSFilesDOC(3).FilledBy = "IC"
        ICSFilesDOC(3).Title = ICSFiles201Title

        ' DOC entry 4, ICS 202, is named by the IC, PSC, Command and Planning DOC lists. Its text
        ' is written out again in PDF entry 1, so a wording change must be made in both
        ' initializers for the two rows to match.
        ICSFilesDOC(4).FileName = "ICS202n.doc"
        ICSFilesDOC(4).Description = "ICS 202 (DOC)"
        strSummary = "Incident Objectives ICS 202" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Incident Objectives (ICS 202) describes the basic incident strategy, incident objectives, command emphasis/priorities, and safety considerations for use during the next operational period." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 202 is completed by the Planning Section following each Command and General Staff meeting conducted to prepare the Incident Action Plan (IAP). In case of a Unified Command, one Incident Commander (IC) may approve the ICS 202. If additional IC signatures are used, attach a blank page." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 202 may be reproduced with the IAP and may be part of the IAP and given to all supervisory personnel at the Section, Branch, Division/Group, and Unit levels. All completed original forms must be given to the Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 202 is part of the IAP and can be used as the opening or cover page." + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 202 and repaginate as needed." + vbCrLf
        ICSFilesDOC(4).Summary = strSummary
        ICSFilesDOC(4).FilledBy = "PSC, approved by IC"
        ICSFilesDOC(4).Title = ICSFiles202Title

        ' DOC entry 5, ICS 203, is named by RESLICSDocs, PlanningICSDocs and CMAssignmentDocs. Its
        ' file name ends in upper-case DOC, which EditTextAndICS handles by lower-casing the
        ' extension.
        ICSFilesDOC(5).FileName = "ICS203n.DOC"
        ICSFilesDOC(5).Description = "ICS 203 (DOC)"
        strSummary = "Organization Assignment List ICS 203" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Organization Assignment List (ICS 203) provides ICS personnel with information on the units that are currently activated and the names of personnel staffing each position/unit. It is used to complete the Incident Organization Chart (ICS 207) which is posted on the Incident Command Post display. An actual organization will be incident or event-specific. Not all positions need to be filled. Some blocks may contain more than one name. The size of the organization is dependent on the magnitude of the incident, and can be expanded or contracted as necessary." + vbCrLf + vbCrLf
        strSummary += "Preparation. The Resources Unit prepares and maintains this list under the direction of the Planning Section Chief. Complete only the blocks for the positions that are being used for the incident. If a trainee is assigned to a position, indicate this with a 'T' in parentheses behind the name (e.g., 'A. Smith (T)')." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 203 is duplicated and attached to the Incident Objectives (ICS 202) and given to all recipients as part of the Incident Action Plan (IAP). All completed original forms must be given to the Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 203 serves as part of the IAP." + vbCrLf
        strSummary += " * If needed, more than one name can be put in each block by inserting a slash." + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 203 and repaginate as needed." + vbCrLf
        strSummary += " * ICS allows for organizational flexibility, so the Intelligence/Investigations Function can be embedded in several different places within the organizational structure."
        ICSFilesDOC(5).Summary = strSummary
        ICSFilesDOC(5).FilledBy = "RESL"
        ICSFilesDOC(5).Title = ICSFiles203Title

        ' DOC entry 6, ICS 204, is named by the RESL, STTF, Planning and CMAssignment DOC lists.
        ' Its counterpart is PDF entry 3.
        ICSFilesDOC(6).FileName = "ICS204n.DOC"
        ICSFilesDOC(6).Description = "ICS 204 (DOC)"
        strSummary = "Assignment List ICS 204" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Assignment List(s) (ICS 204) informs Division and Group supervisors of incident assignments. Once the Command and General Staffs agree to the assignments, the assignment information is given to the appropriate Divisions and Groups." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 204 is normally prepared by the Resources Unit, using guidance from the Incident Objectives (ICS 202), Operational Planning Worksheet (ICS 215), and the Operations Section Chief. It must be approved by the Incident Commander, but may be reviewed and initialed by the Planning Section Chief and Operations Section Chief as well." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 204 is duplicated and attached to the ICS 202 and given to all recipients as part of the Incident Action Plan (IAP). In some cases, assignments may be communicated via radio/telephone/fax. All completed original forms must be given to the Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 204 details assignments at Division and Group levels and is part of the IAP." + vbCrLf
        strSummary += " * Multiple pages/copies can be used if needed." + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 204 and repaginate as needed."
        ICSFilesDOC(6).Summary = strSummary
        ICSFilesDOC(6).FilledBy = "RESL & OSC"
        ICSFilesDOC(6).Title = ICSFiles204Title

        ' DOC entry 7, ICS 205, is named by COMLICSDocs, LogisticsICSDocs and CMPlansDocs. Its
        ' counterpart is PDF entry 4.
        ICSFilesDOC(7).FileName = "ICS205n.DOC"
        ICSFilesDOC(7).Description = "ICS 205 (DOC)"
        strSummary = "Incident Radio Communications Plan ICS 205" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Incident Radio Communications Plan (ICS 205) provides information on all radio frequency or trunked radio system talkgroup assignments for each operational period. The plan is a summary of information obtained about available radio frequencies or talkgroups and the assignments of those resources by the Communications Unit Leader for use by incident responders. Information from the Incident Radio Communications Plan on frequency or talkgroup assignments is normally placed on the Assignment List (ICS 204)." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 205 is prepared by the Communications Unit Leader and given to the Planning Section Chief for inclusion in the Incident Action Plan." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 205 is duplicated and attached to the Incident Objectives (ICS 202) and given to all recipients as part of the Incident Action Plan (IAP). All completed original forms must be given to the Documentation Unit. Information from the ICS 205 is placed on Assignment Lists." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 205 is used to provide, in one location, information on all radio frequency assignments down to the Division/Group level for each operational period." + vbCrLf
        strSummary += " * The ICS 205 serves as part of the IAP."
        ICSFilesDOC(7).Summary = strSummary
        ICSFilesDOC(7).FilledBy = "COML"
        ICSFilesDOC(7).Title = ICSFiles205Title

        ' DOC entry 8, ICS 206, is named by MEDLICSDocs, LogisticsICSDocs and CMPlansDocs. Its
        ' counterpart is PDF entry 5.
        ICSFilesDOC(8).FileName = "ICS206n.DOC"
        ICSFilesDOC(8).Description = "ICS 206 (DOC)"
        strSummary = "Medical Plan ICS 206" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Medical Plan (ICS 206) provides information on incident medical aid stations, transportation services, hospitals, and medical emergency procedures." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 206 is prepared by the Medical Unit Leader and reviewed by the Safety Officer to ensure ICS coordination. If aviation assets are utilized for rescue, coordinate with Air Operations." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 206 is duplicated and attached to the Incident Objectives (ICS 202) and given to all recipients as part of the Incident Action Plan (IAP). Information from the plan pertaining to incident medical aid stations and medical emergency procedures may be noted on the Assignment List (ICS 204). All completed original forms must be given to the Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 206 serves as part of the IAP." + vbCrLf
        strSummary += " * This form can include multiple pages." + vbCrLf
        ICSFilesDOC(8).Summary = strSummary
        ICSFilesDOC(8).FilledBy = "MEDL, reviewed by SOFR"
        ICSFilesDOC(8).Title = ICSFiles206Title

        ' DOC entry 9, ICS 209, is named by SITLICSDocs and PlanningICSDocs. It has the longest
        ' summary; the pane shows whatever length is assigned here.
        ICSFilesDOC(9).FileName = "ICS209n.DOC"
        ICSFilesDOC(9).Description = "ICS 209 (DOC)"
        strSummary = "Incident Status Summary ICS 209" + vbCrLf + vbCrLf
        strSummary += "Purpose. The ICS 209 is used for reporting information on significant incidents. It is not intended for every incident, as most incidents are of short duration and do not require scarce resources, significant mutual aid, or additional support and attention. The ICS 209 contains basic information elements needed to support decisionmaking at all levels above the incident to support the incident. Decisionmakers may include the agency having jurisdiction, but also all multiagency coordination system (MACS) elements and parties, such as cooperating and assisting agencies/organizations, dispatch centers, emergency operations centers, administrators, elected officials, and local, tribal, county, State, and Federal agencies. Once ICS 209 information has been submitted from the incident, decisionmakers and others at all incident support and coordination points may transmit and share the information (based on its sensitivity and appropriateness) for access and use at local, regional, State, and national levels as it is needed to facilitate support." + vbCrLf + vbCrLf
        strSummary += "Accurate and timely completion of the ICS 209 is necessary to identify appropriate resource needs, determine allocation of limited resources when multiple incidents occur, and secure additional capability when there are limited resources due to constraints of time, distance, or other factors. The information included on the ICS 209 influences the priority of the incident, and thus its share of available resources and incident support." + vbCrLf + vbCrLf
        strSummary += "The ICS 209 is designed to provide a `snapshot in time' to effectively move incident decision support information where it is needed. It should contain the most accurate and up-to-date information available at the time it is prepared. However, readers of the ICS 209 may have access to more up-to-date or real-time information in reference to certain information elements on the ICS 209. Coordination among communications and information management elements within ICS and among MACS should delineate authoritative sources for more up-to-date and/or real-time information when ICS 209 information becomes outdated in a quickly evolving incident." + vbCrLf + vbCrLf
        strSummary += "Reporting Requirements. The ICS 209 is intended to be used when an incident reaches a certain threshold where it becomes significant enough to merit special attention, require additional resource support needs, or cause media attention, increased public safety threat, etc. Agencies or organizations may set reporting requirements and, therefore, ICS 209s should be completed according to each jurisdiction or discipline’s policies, mobilization guide, or preparedness plans. It is recommended that consistent ICS 209 reporting parameters be adopted and used by jurisdictions or disciplines for consistency over time, documentation, efficiency, trend monitoring, incident tracking, etc. For example, an agency or MAC (Multiagency Coordination) Group may require the submission of an initial ICS 209 when a new incident has reached a certain predesignated level of significance, such as when a given number of resources are committed to the incident, when a new incident is not completed within a certain timeframe, or when impacts/threats to life and safety reach a given level." + vbCrLf + vbCrLf
        strSummary += "Typically, ICS 209 forms are completed either once daily or for each operational period - in addition to the initial submission. Jurisdictional or organizational guidance may indicate frequency of ICS 209 submission for particular definitions of incidents or for all incidents. This specific guidance may help determine submission timelines when operational periods are extremely short (e.g., 2 hours) and it is not necessary to submit new ICS 209 forms for all operational periods." + vbCrLf + vbCrLf
        strSummary += "Any plans or guidelines should also indicate parameters for when it is appropriate to stop submitting ICS 209s for an incident, based upon incident activity and support levels." + vbCrLf + vbCrLf
        strSummary += "Preparation. When an Incident Management Organization (such as an Incident Management Team) is in place, the Situation Unit Leader or Planning Section Chief prepares the ICS 209 at the incident. On other incidents, the ICS 209 may be completed by a dispatcher in the local communications center, or by another staff person or manager. This form should be completed at the incident or at the closest level to the incident." + vbCrLf + vbCrLf
        strSummary += "The ICS 209 should be completed with the best possible, currently available, and verifiable information at the time it is completed and signed." + vbCrLf + vbCrLf
        strSummary += "This form is designed to serve incidents impacting specific geographic areas that can easily be defined. It also has the flexibility for use on ubiquitous events, or those events that cover extremely large areas and that may involve many jurisdictions and ICS organizations. For these incidents, it will be useful to clarify on the form exactly which portion of the larger incident the ICS 209 is meant to address. For example, a particular ICS 209 submitted during a statewide outbreak of mumps may be relevant only to mumps-related activities in Story County, Iowa. This can be indicated in both the incident name, Block 1, and in the Incident Location Information section in Blocks 16-26." + vbCrLf + vbCrLf
        strSummary += "While most of the 'Incident Location Information' in Blocks 16-26 is optional, the more information that can be submitted, the better. Submission of multiple location indicators increases accuracy, improves interoperability, and increases information sharing between disparate systems. Preparers should be certain to follow accepted protocols or standards when entering location information, and clearly label all location information. As with other ICS 209 data, geospatial information may be widely shared and utilized, so accuracy is essential." + vbCrLf + vbCrLf
        strSummary += "If electronic data is submitted with the ICS 209, do not attach or send extremely large data files. Incident geospatial data that is distributed with the ICS 209 should be in simple incident geospatial basics, such as the incident perimeter, point of origin, etc. Data file sizes should be small enough to be easily transmitted through dial-up connections or other limited communications capabilities when ICS 209 information is transmitted electronically. Any attached data should be clearly labeled as to format content and collection time, and should follow existing naming conventions and standards." + vbCrLf + vbCrLf
        strSummary += "Distribution. ICS 209 information is meant to be completed at the level as close to the incident as possible, preferably at the incident. Once the ICS 209 has been submitted outside the incident to a dispatch center or MACS element, it may subsequently be transmitted to various incident supports and coordination entities based on the support needs and the decisions made within the MACS in which the incident occurs." + vbCrLf + vbCrLf
        strSummary += "Coordination with public information system elements and investigative/intelligence information organizations at the incident and within MACS is essential to protect information security and to ensure optimal information sharing and coordination. There may be times in which particular ICS 209s contain sensitive information that should not be released to the public (such as information regarding active investigations, fatalities, etc.). When this occurs, the ICS 209 (or relevant sections of it) should be labeled appropriately, and care should be taken in distributing the information within MACS." + vbCrLf + vbCrLf
        strSummary += "All completed and signed original ICS 209 forms MUST be given to the incident’s Documentation Unit and/or maintained as part of the official incident record." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * To promote flexibility, only a limited number of ICS 209 blocks are typically required, and most of those are required only when applicable." + vbCrLf
        strSummary += " * Most fields are optional, to allow responders to use the form as best fits their needs and protocols for information collection." + vbCrLf
        strSummary += " * For the purposes of the ICS 209, responders are those personnel who are assigned to an incident or who are a part of the response community as defined by NIMS. This may include critical infrastructure owners and operators, nongovernmental and nonprofit organizational personnel, and contract employees (such as caterers), depending on local/jurisdictional/discipline practices." + vbCrLf
        strSummary += " * For additional flexibility only pages 1-3 are numbered, for two reasons:" + vbCrLf
        strSummary += "   - Possible submission of additional pages for the Remarks Section (Block 47), and" + vbCrLf
        strSummary += "   - Possible submission of additional copies of the fourth/last page (the 'Incident Resource Commitment Summary') to"
        ICSFilesDOC(9).Summary = strSummary
        ICSFilesDOC(9).FilledBy = "SITL"
        ICSFilesDOC(9).Title = ICSFiles209Title

        ' DOC entry 10, ICS 211, is named by RESLICSDocs, PlanningICSDocs and CMCheckInOutDocs.
        ' Its counterpart is PDF entry 7.
        ICSFilesDOC(10).FileName = "ICS211n.DOC"
        ICSFilesDOC(10).Description = "ICS 211 (DOC)"
        strSummary = "Incident Check-In List ICS 211" + vbCrLf + vbCrLf
        strSummary += "Purpose. Personnel and equipment arriving at the incident can check in at various incident locations. Check-in consists of reporting specific information, which is recorded on the Check-In List (ICS 211). The ICS 211 serves several purposes, as it: (1) records arrival times at the incident of all overhead personnel and equipment, (2) records the initial location of personnel and equipment to facilitate subsequent assignments, and (3) supports demobilization by recording the home base, method of travel, etc., for resources checked in." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 211 is initiated at a number of incident locations including: Staging Areas, Base, and Incident Command Post (ICP). Preparation may be completed by: (1) overhead at these locations, who record the information and give it to the Resources Unit as soon as possible, (2) the Incident Communications Center Manager located in the Communications Center, who records the information and gives it to the Resources Unit as soon as possible, (3) a recorder from the Resources Unit during check-in to the ICP. As an option, the ICS 211 can be printed on colored paper to match the designated Resource Status Card (ICS 219) colors. The purpose of this is to aid the process of completing a large volume of ICS 219s." + vbCrLf + vbCrLf
        strSummary += "Distribution. ICS 211s, which are completed by personnel at the various check-in locations, are provided to the Resources Unit, Demobilization Unit, and Finance/Administration Section. The Resources Unit maintains a master list of all equipment and personnel that have reported to the incident." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * Also available as 8½ x 14 (legal size) or 11 x 17 chart." + vbCrLf
        strSummary += " * Use reverse side of form for remarks or comments." + vbCrLf
        strSummary += " * If additional pages are needed for any form page, use a blank ICS 211 and repaginate as needed."
        ICSFilesDOC(10).Summary = strSummary
        ICSFilesDOC(10).FilledBy = "RESL"
        ICSFilesDOC(10).Title = ICSFiles211Title

        ' DOC entry 11, ICS 213, is named by most role DOC lists but not by IC's. It is one of the
        ' entries most often listed, so renumbering it would affect many lists.
        ICSFilesDOC(11).FileName = "ICS213n.DOC"
        ICSFilesDOC(11).Description = "ICS 213 (DOC)"
        strSummary = "General Message ICS 213" + vbCrLf + vbCrLf
        strSummary += "Purpose. The General Message (ICS 213) is used by the incident dispatchers to record incoming messages that cannot be orally transmitted to the intended recipients. The ICS 213 is also used by the Incident Command Post and other incident personnel to transmit messages (e.g., resource order, incident name change, other ICS coordination issues, etc.) to the Incident Communications Center for transmission via radio or telephone to the addressee. This form is used to send any message or notification to incident personnel that requires hard-copy delivery." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 213 may be initiated by incident dispatchers and any other personnel on an incident." + vbCrLf + vbCrLf
        strSummary += "Distribution. Upon completion, the ICS 213 may be delivered to the addressee and/or delivered to the Incident Communication Center for transmission." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 213 is a three-part form, typically using carbon paper. The sender will complete Part 1 of the form and send Parts 2 and 3 to the recipient. The recipient will complete Part 2 and return Part 3 to the sender." + vbCrLf
        strSummary += " * A copy of the ICS 213 should be sent to and maintained within the Documentation Unit."
        ICSFilesDOC(11).Summary = strSummary
        ICSFilesDOC(11).FilledBy = "Any message originator"
        ICSFilesDOC(11).Title = ICSFiles213Title

        ' DOC entry 12, ICS 214, is named by every role DOC list except COML, MEDL, AOBD and
        ' Logistics, and by no CM list.
        ICSFilesDOC(12).FileName = "ICS214n.DOC"
        ICSFilesDOC(12).Description = "ICS 214 (DOC)"
        strSummary = "Activity Log ICS 214" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Activity Log (ICS 214) records details of notable activities at any ICS level, including single resources, equipment, Task Forces, etc. These logs provide basic incident activity documentation, and a reference for any afteraction report." + vbCrLf + vbCrLf
        strSummary += "Preparation. An ICS 214 can be initiated and maintained by personnel in various ICS positions as it is needed or appropriate. Personnel should document how relevant incident activities are occurring and progressing, or any notable events or communications." + vbCrLf + vbCrLf
        strSummary += "Distribution. Completed ICS 214s are submitted to supervisors, who forward them to the Documentation Unit. All completed original forms must be given to the Documentation Unit, which maintains a file of all ICS 214s. It is recommended that individuals retain a copy for their own records." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " *The ICS 214 can be printed as a two-sided form." + vbCrLf
        strSummary += " *Use additional copies as continuation sheets as needed, and indicate pagination as used."
        ICSFilesDOC(12).Summary = strSummary
        ICSFilesDOC(12).FilledBy = "All sections and units"
        ICSFilesDOC(12).Title = ICSFiles214Title

        ' DOC entry 13, ICS 215, is named by the OSC and Operations DOC lists and by CMPlansDocs
        ' and CMWorksheetsDocs.
        ICSFilesDOC(13).FileName = "ICS215n.DOC"
        ICSFilesDOC(13).Description = "ICS 215 (DOC)"
        strSummary = "Operational Planning Worksheet ICS 215" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Operational Planning Worksheet (ICS 215) communicates the decisions made by the Operations Section Chief during the Tactics Meeting concerning resource assignments and needs for the next operational period. The ICS 215 is used by the Resources Unit to complete the Assignment Lists (ICS 204) and by the Logistics Section Chief for ordering resources for the incident." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 215 is initiated by the Operations Section Chief and often involves logistics personnel, the Resources Unit, and the Safety Officer. The form is shared with the rest of the Command and General Staffs during the Planning Meeting. It may be useful in some disciplines or jurisdictions to prefill ICS 215 copies prior to incidents." + vbCrLf + vbCrLf
        strSummary += "Distribution. When the Branch, Division, or Group work assignments and accompanying resource allocations are agreed upon, the form is distributed to the Resources Unit to assist in the preparation of the ICS 204. The Logistics Section will use a copy of this worksheet for preparing requests for resources required for the next operational period." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * This worksheet can be made into a wall mount." + vbCrLf
        strSummary += " * Also available as 8½ x 14 (legal size) and 11 x 17 chart." + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 215 and repaginate as needed."
        ICSFilesDOC(13).Summary = strSummary
        ICSFilesDOC(13).FilledBy = "OSC"
        ICSFilesDOC(13).Title = ICSFiles215Title

        ' DOC entry 14, ICS 215A, is named by SOFRICSDocs, CommandICSDocs and CMPlansDocs. The
        ' file name is ICS215an.DOC, and its Description differs from PDF entry 11's only in its
        ' suffix.
        ICSFilesDOC(14).FileName = "ICS215an.DOC"
        ICSFilesDOC(14).Description = "ICS 215A (DOC)"
        strSummary = "Incident Action Plan Safety Analysis ICS 215A" + vbCrLf + vbCrLf
        strSummary += "Purpose. The purpose of the Incident Action Plan Safety Analysis (ICS 215A) is to aid the Safety Officer in completing an operational risk assessment to prioritize hazards, safety, and health issues, and to develop appropriate controls. This worksheet addresses communications challenges between planning and operations, and is best utilized in the planning phase and for Operations Section briefings." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 215A is typically prepared by the Safety Officer during the incident action planning cycle. When the Operations Section Chief is preparing for the tactics meeting, the Safety Officer collaborates with the Operations Section Chief to complete the Incident Action Plan Safety Analysis. This worksheet is closely linked to the Operational Planning Worksheet (ICS 215). Incident areas or regions are listed along with associated hazards and risks. For those assignments involving risks and hazards, mitigations or controls should be developed to safeguard responders, and appropriate incident personnel should be briefed on the hazards, mitigations, and related measures. Use additional sheets as needed." + vbCrLf + vbCrLf
        strSummary += "Distribution. When the safety analysis is completed, the form is distributed to the Resources Unit to help prepare the Operations Section briefing. All completed original forms must be given to the Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * This worksheet can be made into a wall mount, and can be part of the IAP." + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 215A and repaginate as needed."
        ICSFilesDOC(14).Summary = strSummary
        ICSFilesDOC(14).FilledBy = "SOFR"
        ICSFilesDOC(14).Title = ICSFiles215ATitle

        ' DOC entry 15, ICS 220, is named by the AOBD and Operations DOC lists and by
        ' CMWorksheetsDocs. Its counterpart is PDF entry 12.
        ICSFilesDOC(15).FileName = "ICS220n.DOC"
        ICSFilesDOC(15).Description = "ICS 220 (DOC)"
        strSummary = "Air Operations Summary ICS 220" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Air Operations Summary (ICS 220) provides the Air Operations Branch with the number, type, location, and specific assignments of helicopters and air resources." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 220 is completed by the Operations Section Chief or the Air Operations Branch Director during each Planning Meeting. General air resources assignment information is obtained from the Operational Planning Worksheet (ICS 215), which also is completed during each Planning Meeting. Specific designators of the air resources assigned to the incident are provided by the Air and Fixed-Wing Support Groups. If aviation assets would be utilized for rescue or are referenced on the Medical Plan (ICS 206), coordinate with the Medical Unit Leader and indicate on the ICS 206." + vbCrLf + vbCrLf
        strSummary += "Distribution. After the ICS 220 is completed by Air Operations personnel, the form is given to the Air Support Group Supervisor and Fixed-Wing Coordinator personnel. These personnel complete the form by indicating the designators of the helicopters and fixed-wing aircraft assigned missions during the specified operational period. This information is provided to Air Operations personnel who, in turn, give the information to the Resources Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * If additional pages are needed for any form page, use a blank ICS 220 and repaginate as needed." + vbCrLf
        ICSFilesDOC(15).Summary = strSummary
        ICSFilesDOC(15).FilledBy = "OSC or AOBD"
        ICSFilesDOC(15).Title = ICSFiles220Title

        ' DOC entry 16, ICS 225, is named by no index list, so this row appears only in the All
        ' view.
        ICSFilesDOC(16).FileName = "ICS225n.DOC"
        ICSFilesDOC(16).Description = "ICS 225 (DOC)"
        strSummary = "Incident Personnel Performance Rating ICS 225" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Incident Personnel Performance Rating (ICS 225) gives supervisors the opportunity to evaluate subordinates on incident assignments. THIS RATING IS TO BE USED ONLY FOR DETERMINING AN INDIVIDUAL’S PERFORMANCE ON AN INCIDENT/EVENT." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 225 is normally prepared by the supervisor for each subordinate, using the evaluation standard given in the form. The ICS 225 will be reviewed with the subordinate, who will sign at the bottom. It will be delivered to the Planning Section before the rater leaves the incident." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 225 is provided to the Planning Section Chief before the rater leaves the incident." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * Use a blank ICS 225 for each individual." + vbCrLf
        strSummary += " * Additional pages can be added based on individual need."
        ICSFilesDOC(16).Summary = strSummary
        ICSFilesDOC(16).FilledBy = "Any supervisor"
        ICSFilesDOC(16).Title = ICSFiles225Title

        ' DOC entry 17, ICS 207, is named only by RESLICSDocs; Planning's list leaves it out.
        ICSFilesDOC(17).FileName = "ICS207n.DOC"
        ICSFilesDOC(17).Description = "ICS 207 (DOC)"
        strSummary = "Incident Organization Chart ICS 207" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Incident Organization Chart (ICS 207) provides a visual wall chart depicting the ICS organization position assignments for the incident. The ICS 207 is used to indicate what ICS organizational elements are currently activated and the names of personnel staffing each element. An actual organization will be event-specific. The size of the organization is dependent on the specifics and magnitude of the incident and is scalable and flexible. Personnel responsible for managing organizational positions are listed in each box as appropriate." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 207 is prepared by the Resources Unit Leader and reviewed by the Incident Commander. Complete only the blocks where positions have been activated, and add additional blocks as needed, especially for Agency Representatives and all Operations Section organizational elements. For detailed information about positions, consult the NIMS ICS Field Operations Guide. The ICS 207 is intended to be used as a wall-size chart and printed on a plotter for better visibility. A chart is completed for each operational period, and updated when organizational changes occur." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 207 is intended to be wall mounted at Incident Command Posts and other incident locations as needed, and is not intended to be part of the Incident Action Plan (IAP). All completed original forms must be given to the Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 207 is intended to be wall mounted (printed on a plotter). Document size can be modified based on individual needs." + vbCrLf
        strSummary += " * Also available as 8½ x 14 (legal size) chart." + vbCrLf
        strSummary += " * ICS allows for organizational flexibility, so the Intelligence/Investigative Function can be embedded in several different places within the organizational structure." + vbCrLf
        strSummary += " * Use additional pages if more than three branches are activated. Additional pages can be added based on individual need (such as to distinguish more Division/Groups and Branches as they are activated)."
        ICSFilesDOC(17).Summary = strSummary
        ICSFilesDOC(17).FilledBy = "RESL"
        ICSFilesDOC(17).Title = ICSFiles207Title

        ' DOC entry 18, ICS 221, is named by the DMOB and Planning DOC lists and by
        ' CMCheckInOutDocs. Its counterpart is PDF entry 34, not a PDF at the same index.
        ICSFilesDOC(18).FileName = "ICS221n.DOC"
        ICSFilesDOC(18).Description = "ICS 221 (DOC)"
        strSummary = "Demobilization Check-Out ICS 221" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Demobilization Check-Out (ICS 221) ensures that resources checking out of the incident have completed all appropriate incident business, and provides the Planning Section information on resources released from the incident. Demobilization is a planned process and this form assists with that planning." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 221 is initiated by the Planning Section, or a Demobilization Unit Leader if designated. The Demobilization Unit Leader completes the top portion of the form and checks the appropriate boxes in Block 6 that may need attention after the Resources Unit Leader has given written notification that the resource is no longer needed. The individual resource will have the appropriate overhead personnel sign off on any checked box(es) in Block 6 prior to release from the incident." + vbCrLf + vbCrLf
        strSummary += "Distribution. After completion, the ICS 221 is returned to the Demobilization Unit Leader or the Planning Section. All completed original forms must be given to the Documentation Unit. Personnel may request to retain a copy of the ICS 221." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * Members are not released until form is complete when all of the items checked in Block 6 have been signed off." + vbCrLf
        strSummary += " * If additional pages are needed for any form page, use a blank ICS 221 and repaginate as needed."
        ICSFilesDOC(18).Summary = strSummary
        ICSFilesDOC(18).FilledBy = "DMOB"
        ICSFilesDOC(18).Title = ICSFiles221Title

        ' DOC entry 19, ICS 205A, is named by COMLICSDocs and LogisticsICSDocs. Its counterpart is
        ' PDF entry 37.
        ICSFilesDOC(19).FileName = "ICS205An.DOC"
        ICSFilesDOC(19).Description = "ICS 205A (DOC)"
        strSummary = "Communications List ICS 205A" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Communications List (ICS 205A) records methods of contact for incident personnel. While the Incident Radio Communications Plan (ICS 205) is used to provide information on all radio frequencies down to the Division/Group level, the ICS 205A indicates all methods of contact for personnel assigned to the incident (radio frequencies, phone numbers, pager numbers, etc.), and functions as an incident directory." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 205A can be filled out during check-in and is maintained and distributed by Communications Unit personnel. This form should be updated each operational period." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 205A is distributed within the ICS organization by the Communications Unit, and posted as necessary. All completed original forms must be given to the Documentation Unit. If this form contains sensitive information such as cell phone numbers, it should be clearly marked in the header that it contains sensitive information and is not for public release." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 205A is an optional part of the Incident Action Plan (IAP)." + vbCrLf
        strSummary += " * This optional form is used in conjunction with the ICS 205." + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 205A and repaginate as needed."
        ICSFilesDOC(19).Summary = strSummary
        ICSFilesDOC(19).FilledBy = "COML"
        ICSFilesDOC(19).Title = ICSFiles205ATitle

        ' DOC entry 20, ICS 208, is named by SOFRICSDocs and CommandICSDocs. Its counterpart is
        ' PDF entry 39.
        ICSFilesDOC(20).FileName = "ICS208n.DOC"
        ICSFilesDOC(20).Description = "ICS 208 (DOC)"
        strSummary = "Safety Message/Plan ICS 208" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Safety Message/Plan (ICS 208) expands on the Safety Message and Site Safety Plan." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 208 is an optional form that may be included and completed by the Safety Officer for the Incident Action Plan (IAP)." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 208, if developed, will be reproduced with the IAP and given to all recipients as part of the IAP. All completed original forms must be given to the Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 208 may serve (optionally) as part of the IAP." + vbCrLf
        strSummary += " * Use additional copies for continuation sheets as needed, and indicate pagination as used."
        ICSFilesDOC(20).Summary = strSummary
        ICSFilesDOC(20).FilledBy = "SOFR"
        ICSFilesDOC(20).Title = ICSFiles208Title

        ' DOC entry 21, ICS 210, is named by COMLICSDocs and LogisticsICSDocs. Its counterpart is
        ' PDF entry 41.
        ICSFilesDOC(21).FileName = "ICS210n.DOC"
        ICSFilesDOC(21).Description = "ICS 210 (DOC)"
        strSummary = "Resource Status Change ICS 210" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Resource Status Change (ICS 210) is used by the Incident Communications Center Manager to record status change information received on resources assigned to the incident. This information could be transmitted with a General Message (ICS 213). The form could also be used by Operations as a worksheet to track entry, etc." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 210 is completed by radio/telephone operators who receive status change information from individual resources, Task Forces, Strike Teams, and Division/Group Supervisors. Status information could also be reported by Staging Area and Helibase Managers and fixed-wing facilities." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 210 is maintained by the Communications Unit and copied to Resources Unit and filed by Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 210 is essentially a message form that can be used to update Resource Status Cards or T-Cards (ICS 219) for incident-level resource management." + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 210 and repaginate as needed."
        ICSFilesDOC(21).Summary = strSummary
        ICSFilesDOC(21).FilledBy = "COML"
        ICSFilesDOC(21).Title = ICSFiles210Title

        ' DOC entry 22, ICS 218, is the last index the DOC loops read, and LogisticsICSDocs is the
        ' only list that names it. An entry 23 would need NumberOfICSFilesDOC raised to 24 before
        ' any loop reaches it.
        ICSFilesDOC(22).FileName = "ICS218n.DOC"
        ICSFilesDOC(22).Description = "ICS 218 (DOC)"
        strSummary = "Support Vehicle/Equipment Inventory ICS 218" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Support Vehicle/Equipment Inventory (ICS 218) provides an inventory of all transportation and support vehicles and equipment assigned to the incident. The information is used by the Ground Support Unit to maintain a record of the types and locations of vehicles and equipment on the incident. The Resources Unit uses the information to initiate and maintain status/resource information." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 218 is prepared by Ground Support Unit personnel at intervals specified by the Ground Support Unit Leader." + vbCrLf + vbCrLf
        strSummary += "Distribution. Initial inventory information recorded on the form should be given to the Resources Unit. Subsequent changes to the status or location of transportation and support vehicles and equipment should be provided to the Resources Unit immediately." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 218 and repaginate as needed." + vbCrLf
        strSummary += " * Also available as 8½ x 14 (legal size) and 11 x 17 chart."
        ICSFilesDOC(22).Summary = strSummary
        ICSFilesDOC(22).FilledBy = "GSUL"
        ICSFilesDOC(22).Title = ICSFiles218Title

    End Sub

    ''' <summary>
    ''' Shared initializer that fills ICSFilesPDF indices 0 to 45. It follows the same rules as the
    ''' DOC initializer: it must run before anything reads the array, and each index must match the
    ''' PDF lists above. Entries 0 to 13 mirror DOC entries 3 to 16 in form and summary text, but
    ''' the texts are separate literals.
    ''' </summary>
    Public Shared Sub InitializeICSFilesPDF()
        ' PDF entry 0, ICS 201, is named by ICICSPDF, CommandICSPDF and CMBriefPDF. This method
        ' declares its own strSummary; each later entry resets it with a plain assignment, as in
        ' the DOC initializer.
        ICSFilesPDF(0).FileName = "ICS201.pdf"
        ICSFilesPDF(0).Description = "ICS 201 (PDF)"
        Dim strSummary As String = "Incident Briefing ICS 201" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Incident Briefing (ICS 201) provides the Incident Commander (and the Command and General Staffs) with basic information regarding the incident situation and the resources allocated to the incident. In addition to a briefing document, the ICS 201 also serves as an initial action worksheet. It serves as a permanent record of the initial response to the incident." + vbCrLf + vbCrLf
        strSummary += "Preparation. The briefing form is prepared by the Incident Commander for presentation to the incoming Incident Commander along with a more detailed oral briefing." + vbCrLf + vbCrLf
        strSummary += "Distribution. Ideally, the ICS 201 is duplicated and distributed before the initial briefing of the Command and General Staffs or other responders as appropriate. The 'Map/Sketch' and 'Current and Planned Actions, Strategies, and Tactics' sections (pages 1-2) of the briefing form are given to the Situation Unit, while the 'Current Organization' and 'Resource Summary' sections (pages 3-4) are given to the Resources Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 201 can serve as part of the initial Incident Action Plan (IAP)." + vbCrLf
        strSummary += " * If additional pages are needed for any form page, use a blank ICS 201 and repaginate as needed."
        ICSFilesPDF(0).Summary = strSummary
        ICSFilesPDF(0).FilledBy = "IC"
        ICSFilesPDF(0).Title = ICSFiles201Title

        ' PDF entry 1, ICS 202, is named by the IC, PSC, Command and Planning PDF lists. Its
        ' counterpart is DOC entry 4.
        ICSFilesPDF(1).FileName = "ICS202.pdf"
        ICSFilesPDF(1).Description = "ICS 202 (PDF)"
        strSummary = "Incident Objectives ICS 202" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Incident Objectives (ICS 202) describes the basic incident strategy, incident objectives, command emphasis/priorities, and safety considerations for use during the next operational period." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 202 is completed by the Planning Section following each Command and General Staff meeting conducted to prepare the Incident Action Plan (IAP). In case of a Unified Command, one Incident Commander (IC) may approve the ICS 202. If additional IC signatures are used, attach a blank page." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 202 may be reproduced with the IAP and may be part of the IAP and given to all supervisory personnel at the Section, Branch, Division/Group, and Unit levels. All completed original forms must be given to the Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 202 is part of the IAP and can be used as the opening or cover page." + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 202 and repaginate as needed." + vbCrLf
        ICSFilesPDF(1).Summary = strSummary
        ICSFilesPDF(1).FilledBy = "PSC, approved by IC"
        ICSFilesPDF(1).Title = ICSFiles202Title

        ' PDF entry 2, ICS 203, is named by RESLICSPDF, PlanningICSPDF and CMAssignmentPDF. Its
        ' counterpart is DOC entry 5.
        ICSFilesPDF(2).FileName = "ICS203.pdf"
        ICSFilesPDF(2).Description = "ICS 203 (PDF)"
        strSummary = "Organization Assignment List ICS 203" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Organization Assignment List (ICS 203) provides ICS personnel with information on the units that are currently activated and the names of personnel staffing each position/unit. It is used to complete the Incident Organization Chart (ICS 207) which is posted on the Incident Command Post display. An actual organization will be incident or event-specific. Not all positions need to be filled. Some blocks may contain more than one name. The size of the organization is dependent on the magnitude of the incident, and can be expanded or contracted as necessary." + vbCrLf + vbCrLf
        strSummary += "Preparation. The Resources Unit prepares and maintains this list under the direction of the Planning Section Chief. Complete only the blocks for the positions that are being used for the incident. If a trainee is assigned to a position, indicate this with a 'T' in parentheses behind the name (e.g., 'A. Smith (T)')." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 203 is duplicated and attached to the Incident Objectives (ICS 202) and given to all recipients as part of the Incident Action Plan (IAP). All completed original forms must be given to the Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 203 serves as part of the IAP." + vbCrLf
        strSummary += " * If needed, more than one name can be put in each block by inserting a slash." + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 203 and repaginate as needed." + vbCrLf
        strSummary += " * ICS allows for organizational flexibility, so the Intelligence/Investigations Function can be embedded in several different places within the organizational structure."
        ICSFilesPDF(2).Summary = strSummary
        ICSFilesPDF(2).FilledBy = "RESL"
        ICSFilesPDF(2).Title = ICSFiles203Title

        ' PDF entry 3, ICS 204, is named by the RESL, STTF, Planning and CMAssignment PDF lists.
        ICSFilesPDF(3).FileName = "ICS204.pdf"
        ICSFilesPDF(3).Description = "ICS 204 (PDF)"
        strSummary = "Assignment List ICS 204" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Assignment List(s) (ICS 204) informs Division and Group supervisors of incident assignments. Once the Command and General Staffs agree to the assignments, the assignment information is given to the appropriate Divisions and Groups." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 204 is normally prepared by the Resources Unit, using guidance from the Incident Objectives (ICS 202), Operational Planning Worksheet (ICS 215), and the Operations Section Chief. It must be approved by the Incident Commander, but may be reviewed and initialed by the Planning Section Chief and Operations Section Chief as well." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 204 is duplicated and attached to the ICS 202 and given to all recipients as part of the Incident Action Plan (IAP). In some cases, assignments may be communicated via radio/telephone/fax. All completed original forms must be given to the Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 204 details assignments at Division and Group levels and is part of the IAP." + vbCrLf
        strSummary += " * Multiple pages/copies can be used if needed." + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 204 and repaginate as needed."
        ICSFilesPDF(3).Summary = strSummary
        ICSFilesPDF(3).FilledBy = "RESL & OSC"
        ICSFilesPDF(3).Title = ICSFiles204Title

        ' PDF entry 4, ICS 205, is named by COMLICSPDF, LogisticsICSPDF and CMPlansPDF.
        ICSFilesPDF(4).FileName = "ICS205.pdf"
        ICSFilesPDF(4).Description = "ICS 205 (PDF)"
        strSummary = "Incident Radio Communications Plan ICS 205" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Incident Radio Communications Plan (ICS 205) provides information on all radio frequency or trunked radio system talkgroup assignments for each operational period. The plan is a summary of information obtained about available radio frequencies or talkgroups and the assignments of those resources by the Communications Unit Leader for use by incident responders. Information from the Incident Radio Communications Plan on frequency or talkgroup assignments is normally placed on the Assignment List (ICS 204)." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 205 is prepared by the Communications Unit Leader and given to the Planning Section Chief for inclusion in the Incident Action Plan." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 205 is duplicated and attached to the Incident Objectives (ICS 202) and given to all recipients as part of the Incident Action Plan (IAP). All completed original forms must be given to the Documentation Unit. Information from the ICS 205 is placed on Assignment Lists." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 205 is used to provide, in one location, information on all radio frequency assignments down to the Division/Group level for each operational period." + vbCrLf
        strSummary += " * The ICS 205 serves as part of the IAP."
        ICSFilesPDF(4).Summary = strSummary
        ICSFilesPDF(4).FilledBy = "COML"
        ICSFilesPDF(4).Title = ICSFiles205Title

        ' PDF entry 5, ICS 206, is named by MEDLICSPDF, LogisticsICSPDF and CMPlansPDF.
        ICSFilesPDF(5).FileName = "ICS206.pdf"
        ICSFilesPDF(5).Description = "ICS 206 (PDF)"
        strSummary = "Medical Plan ICS 206" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Medical Plan (ICS 206) provides information on incident medical aid stations, transportation services, hospitals, and medical emergency procedures." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 206 is prepared by the Medical Unit Leader and reviewed by the Safety Officer to ensure ICS coordination. If aviation assets are utilized for rescue, coordinate with Air Operations." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 206 is duplicated and attached to the Incident Objectives (ICS 202) and given to all recipients as part of the Incident Action Plan (IAP). Information from the plan pertaining to incident medical aid stations and medical emergency procedures may be noted on the Assignment List (ICS 204). All completed original forms must be given to the Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 206 serves as part of the IAP." + vbCrLf
        strSummary += " * This form can include multiple pages." + vbCrLf
        ICSFilesPDF(5).Summary = strSummary
        ICSFilesPDF(5).FilledBy = "MEDL, reviewed by SOFR"
        ICSFilesPDF(5).Title = ICSFiles206Title

        ' PDF entry 6, ICS 209, is named by SITLICSPDF and PlanningICSPDF. Its long text repeats
        ' DOC entry 9 word for word as a separate literal.
        ICSFilesPDF(6).FileName = "ICS209.pdf"
        ICSFilesPDF(6).Description = "ICS 209 (PDF)"
        strSummary = "Incident Status Summary ICS 209" + vbCrLf + vbCrLf
        strSummary += "Purpose. The ICS 209 is used for reporting information on significant incidents. It is not intended for every incident, as most incidents are of short duration and do not require scarce resources, significant mutual aid, or additional support and attention. The ICS 209 contains basic information elements needed to support decisionmaking at all levels above the incident to support the incident. Decisionmakers may include the agency having jurisdiction, but also all multiagency coordination system (MACS) elements and parties, such as cooperating and assisting agencies/organizations, dispatch centers, emergency operations centers, administrators, elected officials, and local, tribal, county, State, and Federal agencies. Once ICS 209 information has been submitted from the incident, decisionmakers and others at all incident support and coordination points may transmit and share the information (based on its sensitivity and appropriateness) for access and use at local, regional, State, and national levels as it is needed to facilitate support." + vbCrLf + vbCrLf
        strSummary += "Accurate and timely completion of the ICS 209 is necessary to identify appropriate resource needs, determine allocation of limited resources when multiple incidents occur, and secure additional capability when there are limited resources due to constraints of time, distance, or other factors. The information included on the ICS 209 influences the priority of the incident, and thus its share of available resources and incident support." + vbCrLf + vbCrLf
        strSummary += "The ICS 209 is designed to provide a `snapshot in time' to effectively move incident decision support information where it is needed. It should contain the most accurate and up-to-date information available at the time it is prepared. However, readers of the ICS 209 may have access to more up-to-date or real-time information in reference to certain information elements on the ICS 209. Coordination among communications and information management elements within ICS and among MACS should delineate authoritative sources for more up-to-date and/or real-time information when ICS 209 information becomes outdated in a quickly evolving incident." + vbCrLf + vbCrLf
        strSummary += "Reporting Requirements. The ICS 209 is intended to be used when an incident reaches a certain threshold where it becomes significant enough to merit special attention, require additional resource support needs, or cause media attention, increased public safety threat, etc. Agencies or organizations may set reporting requirements and, therefore, ICS 209s should be completed according to each jurisdiction or discipline’s policies, mobilization guide, or preparedness plans. It is recommended that consistent ICS 209 reporting parameters be adopted and used by jurisdictions or disciplines for consistency over time, documentation, efficiency, trend monitoring, incident tracking, etc. For example, an agency or MAC (Multiagency Coordination) Group may require the submission of an initial ICS 209 when a new incident has reached a certain predesignated level of significance, such as when a given number of resources are committed to the incident, when a new incident is not completed within a certain timeframe, or when impacts/threats to life and safety reach a given level." + vbCrLf + vbCrLf
        strSummary += "Typically, ICS 209 forms are completed either once daily or for each operational period - in addition to the initial submission. Jurisdictional or organizational guidance may indicate frequency of ICS 209 submission for particular definitions of incidents or for all incidents. This specific guidance may help determine submission timelines when operational periods are extremely short (e.g., 2 hours) and it is not necessary to submit new ICS 209 forms for all operational periods." + vbCrLf + vbCrLf
        strSummary += "Any plans or guidelines should also indicate parameters for when it is appropriate to stop submitting ICS 209s for an incident, based upon incident activity and support levels." + vbCrLf + vbCrLf
        strSummary += "Preparation. When an Incident Management Organization (such as an Incident Management Team) is in place, the Situation Unit Leader or Planning Section Chief prepares the ICS 209 at the incident. On other incidents, the ICS 209 may be completed by a dispatcher in the local communications center, or by another staff person or manager. This form should be completed at the incident or at the closest level to the incident." + vbCrLf + vbCrLf
        strSummary += "The ICS 209 should be completed with the best possible, currently available, and verifiable information at the time it is completed and signed." + vbCrLf + vbCrLf
        strSummary += "This form is designed to serve incidents impacting specific geographic areas that can easily be defined. It also has the flexibility for use on ubiquitous events, or those events that cover extremely large areas and that may involve many jurisdictions and ICS organizations. For these incidents, it will be useful to clarify on the form exactly which portion of the larger incident the ICS 209 is meant to address. For example, a particular ICS 209 submitted during a statewide outbreak of mumps may be relevant only to mumps-related activities in Story County, Iowa. This can be indicated in both the incident name, Block 1, and in the Incident Location Information section in Blocks 16-26." + vbCrLf + vbCrLf
        strSummary += "While most of the 'Incident Location Information' in Blocks 16-26 is optional, the more information that can be submitted, the better. Submission of multiple location indicators increases accuracy, improves interoperability, and increases information sharing between disparate systems. Preparers should be certain to follow accepted protocols or standards when entering location information, and clearly label all location information. As with other ICS 209 data, geospatial information may be widely shared and utilized, so accuracy is essential." + vbCrLf + vbCrLf
        strSummary += "If electronic data is submitted with the ICS 209, do not attach or send extremely large data files. Incident geospatial data that is distributed with the ICS 209 should be in simple incident geospatial basics, such as the incident perimeter, point of origin, etc. Data file sizes should be small enough to be easily transmitted through dial-up connections or other limited communications capabilities when ICS 209 information is transmitted electronically. Any attached data should be clearly labeled as to format content and collection time, and should follow existing naming conventions and standards." + vbCrLf + vbCrLf
        strSummary += "Distribution. ICS 209 information is meant to be completed at the level as close to the incident as possible, preferably at the incident. Once the ICS 209 has been submitted outside the incident to a dispatch center or MACS element, it may subsequently be transmitted to various incident supports and coordination entities based on the support needs and the decisions made within the MACS in which the incident occurs." + vbCrLf + vbCrLf
        strSummary += "Coordination with public information system elements and investigative/intelligence information organizations at the incident and within MACS is essential to protect information security and to ensure optimal information sharing and coordination. There may be times in which particular ICS 209s contain sensitive information that should not be released to the public (such as information regarding active investigations, fatalities, etc.). When this occurs, the ICS 209 (or relevant sections of it) should be labeled appropriately, and care should be taken in distributing the information within MACS." + vbCrLf + vbCrLf
        strSummary += "All completed and signed original ICS 209 forms MUST be given to the incident’s Documentation Unit and/or maintained as part of the official incident record." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * To promote flexibility, only a limited number of ICS 209 blocks are typically required, and most of those are required only when applicable." + vbCrLf
        strSummary += " * Most fields are optional, to allow responders to use the form as best fits their needs and protocols for information collection." + vbCrLf
        strSummary += " * For the purposes of the ICS 209, responders are those personnel who are assigned to an incident or who are a part of the response community as defined by NIMS. This may include critical infrastructure owners and operators, nongovernmental and nonprofit organizational personnel, and contract employees (such as caterers), depending on local/jurisdictional/discipline practices." + vbCrLf
        strSummary += " * For additional flexibility only pages 1-3 are numbered, for two reasons:" + vbCrLf
        strSummary += "   - Possible submission of additional pages for the Remarks Section (Block 47), and" + vbCrLf
        strSummary += "   - Possible submission of additional copies of the fourth/last page (the 'Incident Resource Commitment Summary') to"
        ICSFilesPDF(6).Summary = strSummary
        ICSFilesPDF(6).FilledBy = "SITL"
        ICSFilesPDF(6).Title = ICSFiles209Title

        ' PDF entry 7, ICS 211, is named by RESLICSPDF, PlanningICSPDF and CMCheckInOutPDF.
        ICSFilesPDF(7).FileName = "ICS211.pdf"
        ICSFilesPDF(7).Description = "ICS 211 (PDF)"
        strSummary = "Incident Check-In List ICS 211" + vbCrLf + vbCrLf
        strSummary += "Purpose. Personnel and equipment arriving at the incident can check in at various incident locations. Check-in consists of reporting specific information, which is recorded on the Check-In List (ICS 211). The ICS 211 serves several purposes, as it: (1) records arrival times at the incident of all overhead personnel and equipment, (2) records the initial location of personnel and equipment to facilitate subsequent assignments, and (3) supports demobilization by recording the home base, method of travel, etc., for resources checked in." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 211 is initiated at a number of incident locations including: Staging Areas, Base, and Incident Command Post (ICP). Preparation may be completed by: (1) overhead at these locations, who record the information and give it to the Resources Unit as soon as possible, (2) the Incident Communications Center Manager located in the Communications Center, who records the information and gives it to the Resources Unit as soon as possible, (3) a recorder from the Resources Unit during check-in to the ICP. As an option, the ICS 211 can be printed on colored paper to match the designated Resource Status Card (ICS 219) colors. The purpose of this is to aid the process of completing a large volume of ICS 219s." + vbCrLf + vbCrLf
        strSummary += "Distribution. ICS 211s, which are completed by personnel at the various check-in locations, are provided to the Resources Unit, Demobilization Unit, and Finance/Administration Section. The Resources Unit maintains a master list of all equipment and personnel that have reported to the incident." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * Also available as 8½ x 14 (legal size) or 11 x 17 chart." + vbCrLf
        strSummary += " * Use reverse side of form for remarks or comments." + vbCrLf
        strSummary += " * If additional pages are needed for any form page, use a blank ICS 211 and repaginate as needed."
        ICSFilesPDF(7).Summary = strSummary
        ICSFilesPDF(7).FilledBy = "RESL"
        ICSFilesPDF(7).Title = ICSFiles211Title

        ' PDF entry 8, ICS 213, is named by most role PDF lists but by none of the CM lists.
        ICSFilesPDF(8).FileName = "ICS213.pdf"
        ICSFilesPDF(8).Description = "ICS 213 (PDF)"
        strSummary = "General Message ICS 213" + vbCrLf + vbCrLf
        strSummary += "Purpose. The General Message (ICS 213) is used by the incident dispatchers to record incoming messages that cannot be orally transmitted to the intended recipients. The ICS 213 is also used by the Incident Command Post and other incident personnel to transmit messages (e.g., resource order, incident name change, other ICS coordination issues, etc.) to the Incident Communications Center for transmission via radio or telephone to the addressee. This form is used to send any message or notification to incident personnel that requires hard-copy delivery." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 213 may be initiated by incident dispatchers and any other personnel on an incident." + vbCrLf + vbCrLf
        strSummary += "Distribution. Upon completion, the ICS 213 may be delivered to the addressee and/or delivered to the Incident Communication Center for transmission." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 213 is a three-part form, typically using carbon paper. The sender will complete Part 1 of the form and send Parts 2 and 3 to the recipient. The recipient will complete Part 2 and return Part 3 to the sender." + vbCrLf
        strSummary += " * A copy of the ICS 213 should be sent to and maintained within the Documentation Unit."
        ICSFilesPDF(8).Summary = strSummary
        ICSFilesPDF(8).FilledBy = "Any message originator"
        ICSFilesPDF(8).Title = ICSFiles213Title

        ' PDF entry 9, ICS 214, is named by most role PDF lists, including STTF's.
        ICSFilesPDF(9).FileName = "ICS214.pdf"
        ICSFilesPDF(9).Description = "ICS 214 (PDF)"
        strSummary = "Activity Log ICS 214" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Activity Log (ICS 214) records details of notable activities at any ICS level, including single resources, equipment, Task Forces, etc. These logs provide basic incident activity documentation, and a reference for any afteraction report." + vbCrLf + vbCrLf
        strSummary += "Preparation. An ICS 214 can be initiated and maintained by personnel in various ICS positions as it is needed or appropriate. Personnel should document how relevant incident activities are occurring and progressing, or any notable events or communications." + vbCrLf + vbCrLf
        strSummary += "Distribution. Completed ICS 214s are submitted to supervisors, who forward them to the Documentation Unit. All completed original forms must be given to the Documentation Unit, which maintains a file of all ICS 214s. It is recommended that individuals retain a copy for their own records." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " *The ICS 214 can be printed as a two-sided form." + vbCrLf
        strSummary += " *Use additional copies as continuation sheets as needed, and indicate pagination as used."
        ICSFilesPDF(9).Summary = strSummary
        ICSFilesPDF(9).FilledBy = "All sections and units"
        ICSFilesPDF(9).Title = ICSFiles214Title

        ' PDF entry 10, ICS 215, is named by the OSC and Operations PDF lists and by CMPlansPDF
        ' and CMWorksheetsPDF.
        ICSFilesPDF(10).FileName = "ICS215.pdf"
        ICSFilesPDF(10).Description = "ICS 215 (PDF)"
        strSummary = "Operational Planning Worksheet ICS 215" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Operational Planning Worksheet (ICS 215) communicates the decisions made by the Operations Section Chief during the Tactics Meeting concerning resource assignments and needs for the next operational period. The ICS 215 is used by the Resources Unit to complete the Assignment Lists (ICS 204) and by the Logistics Section Chief for ordering resources for the incident." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 215 is initiated by the Operations Section Chief and often involves logistics personnel, the Resources Unit, and the Safety Officer. The form is shared with the rest of the Command and General Staffs during the Planning Meeting. It may be useful in some disciplines or jurisdictions to prefill ICS 215 copies prior to incidents." + vbCrLf + vbCrLf
        strSummary += "Distribution. When the Branch, Division, or Group work assignments and accompanying resource allocations are agreed upon, the form is distributed to the Resources Unit to assist in the preparation of the ICS 204. The Logistics Section will use a copy of this worksheet for preparing requests for resources required for the next operational period." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * This worksheet can be made into a wall mount." + vbCrLf
        strSummary += " * Also available as 8½ x 14 (legal size) and 11 x 17 chart." + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 215 and repaginate as needed."
        ICSFilesPDF(10).Summary = strSummary
        ICSFilesPDF(10).FilledBy = "OSC"
        ICSFilesPDF(10).Title = ICSFiles215Title

        ' PDF entry 11, ICS 215A, is named by SOFRICSPDF, CommandICSPDF and CMPlansPDF.
        ICSFilesPDF(11).FileName = "ICS215a.pdf"
        ICSFilesPDF(11).Description = "ICS 215A (PDF)"
        strSummary = "Incident Action Plan Safety Analysis ICS 215A" + vbCrLf + vbCrLf
        strSummary += "Purpose. The purpose of the Incident Action Plan Safety Analysis (ICS 215A) is to aid the Safety Officer in completing an operational risk assessment to prioritize hazards, safety, and health issues, and to develop appropriate controls. This worksheet addresses communications challenges between planning and operations, and is best utilized in the planning phase and for Operations Section briefings." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 215A is typically prepared by the Safety Officer during the incident action planning cycle. When the Operations Section Chief is preparing for the tactics meeting, the Safety Officer collaborates with the Operations Section Chief to complete the Incident Action Plan Safety Analysis. This worksheet is closely linked to the Operational Planning Worksheet (ICS 215). Incident areas or regions are listed along with associated hazards and risks. For those assignments involving risks and hazards, mitigations or controls should be developed to safeguard responders, and appropriate incident personnel should be briefed on the hazards, mitigations, and related measures. Use additional sheets as needed." + vbCrLf + vbCrLf
        strSummary += "Distribution. When the safety analysis is completed, the form is distributed to the Resources Unit to help prepare the Operations Section briefing. All completed original forms must be given to the Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * This worksheet can be made into a wall mount, and can be part of the IAP." + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 215A and repaginate as needed."
        ICSFilesPDF(11).Summary = strSummary
        ICSFilesPDF(11).FilledBy = "SOFR"
        ICSFilesPDF(11).Title = ICSFiles215ATitle

        ' PDF entry 12, ICS 220, is named by the AOBD and Operations PDF lists and by
        ' CMWorksheetsPDF.
        ICSFilesPDF(12).FileName = "ICS220.pdf"
        ICSFilesPDF(12).Description = "ICS 220 (PDF)"
        strSummary = "Air Operations Summary ICS 220" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Air Operations Summary (ICS 220) provides the Air Operations Branch with the number, type, location, and specific assignments of helicopters and air resources." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 220 is completed by the Operations Section Chief or the Air Operations Branch Director during each Planning Meeting. General air resources assignment information is obtained from the Operational Planning Worksheet (ICS 215), which also is completed during each Planning Meeting. Specific designators of the air resources assigned to the incident are provided by the Air and Fixed-Wing Support Groups. If aviation assets would be utilized for rescue or are referenced on the Medical Plan (ICS 206), coordinate with the Medical Unit Leader and indicate on the ICS 206." + vbCrLf + vbCrLf
        strSummary += "Distribution. After the ICS 220 is completed by Air Operations personnel, the form is given to the Air Support Group Supervisor and Fixed-Wing Coordinator personnel. These personnel complete the form by indicating the designators of the helicopters and fixed-wing aircraft assigned missions during the specified operational period. This information is provided to Air Operations personnel who, in turn, give the information to the Resources Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * If additional pages are needed for any form page, use a blank ICS 220 and repaginate as needed." + vbCrLf
        ICSFilesPDF(12).Summary = strSummary
        ICSFilesPDF(12).FilledBy = "OSC or AOBD"
        ICSFilesPDF(12).Title = ICSFiles220Title

        ' PDF entry 13, ICS 225, is named by no index list, so it appears only in the All view.
        ICSFilesPDF(13).FileName = "ICS225.pdf"
        ICSFilesPDF(13).Description = "ICS 225 (PDF)"
        strSummary = "Incident Personnel Performance Rating ICS 225" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Incident Personnel Performance Rating (ICS 225) gives supervisors the opportunity to evaluate subordinates on incident assignments. THIS RATING IS TO BE USED ONLY FOR DETERMINING AN INDIVIDUAL’S PERFORMANCE ON AN INCIDENT/EVENT." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 225 is normally prepared by the supervisor for each subordinate, using the evaluation standard given in the form. The ICS 225 will be reviewed with the subordinate, who will sign at the bottom. It will be delivered to the Planning Section before the rater leaves the incident." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 225 is provided to the Planning Section Chief before the rater leaves the incident." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * Use a blank ICS 225 for each individual." + vbCrLf
        strSummary += " * Additional pages can be added based on individual need."
        ICSFilesPDF(13).Summary = strSummary
        ICSFilesPDF(13).FilledBy = "Any supervisor"
        ICSFilesPDF(13).Title = ICSFiles225Title

        ' PDF entries 14 to 16 reuse the Shared SAR 204B, SAR 204A and 204A summary and title
        ' fields, so these rows and DOC entries 0 to 2 always show the same text.
        ICSFilesPDF(14).FileName = "ICS204B.pdf"
        ICSFilesPDF(14).Description = "ICS SAR 204B (PDF)"
        ICSFilesPDF(14).Summary = ICSFilesSAR204B
        ICSFilesPDF(14).FilledBy = "STLD/TFLD"
        ICSFilesPDF(14).Title = ICSFilesSAR204BTitle

        ' PDF entry 15, SAR 204A, is named by RESLICSPDF, PlanningICSPDF and CMAssignmentPDF.
        ICSFilesPDF(15).FileName = "ICS204A06.pdf"
        ICSFilesPDF(15).Description = "ICS SAR 204A (PDF)"
        ICSFilesPDF(15).Summary = ICSFilesSAR204A
        ICSFilesPDF(15).FilledBy = "RESL"
        ICSFilesPDF(15).Title = ICSFilesSAR204ATitle

        ' PDF entry 16, ICS 204A, is named by STTFICSPDF, OperationsICSPDF and CMDebriefPDF.
        ICSFilesPDF(16).FileName = "ICS204A.pdf"
        ICSFilesPDF(16).Description = "ICS 204A (PDF)"
        ICSFilesPDF(16).Summary = ICSFiles204A
        ICSFilesPDF(16).FilledBy = "STLD/TFLD, reviewed by SITL"
        ICSFilesPDF(16).Title = ICSFiles204ATitle

        ' PDF entry 17, ICS 207, is named only by RESLICSPDF.
        ICSFilesPDF(17).FileName = "ICS207.pdf"
        ICSFilesPDF(17).Description = "ICS 207 (PDF)"
        strSummary = "Incident Organization Chart ICS 207" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Incident Organization Chart (ICS 207) provides a visual wall chart depicting the ICS organization position assignments for the incident. The ICS 207 is used to indicate what ICS organizational elements are currently activated and the names of personnel staffing each element. An actual organization will be event-specific. The size of the organization is dependent on the specifics and magnitude of the incident and is scalable and flexible. Personnel responsible for managing organizational positions are listed in each box as appropriate." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 207 is prepared by the Resources Unit Leader and reviewed by the Incident Commander. Complete only the blocks where positions have been activated, and add additional blocks as needed, especially for Agency Representatives and all Operations Section organizational elements. For detailed information about positions, consult the NIMS ICS Field Operations Guide. The ICS 207 is intended to be used as a wall-size chart and printed on a plotter for better visibility. A chart is completed for each operational period, and updated when organizational changes occur." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 207 is intended to be wall mounted at Incident Command Posts and other incident locations as needed, and is not intended to be part of the Incident Action Plan (IAP). All completed original forms must be given to the Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 207 is intended to be wall mounted (printed on a plotter). Document size can be modified based on individual needs." + vbCrLf
        strSummary += " * Also available as 8½ x 14 (legal size) chart." + vbCrLf
        strSummary += " * ICS allows for organizational flexibility, so the Intelligence/Investigative Function can be embedded in several different places within the organizational structure." + vbCrLf
        strSummary += " * Use additional pages if more than three branches are activated. Additional pages can be added based on individual need (such as to distinguish more Division/Groups and Branches as they are activated)."
        ICSFilesPDF(17).Summary = strSummary
        ICSFilesPDF(17).FilledBy = "RESL"
        ICSFilesPDF(17).Title = ICSFiles207Title

        ' PDF entries 18 to 20 are the older logs and the cost worksheet. COMPPDF, COSTPDF and
        ' FinanceICSPDF are the only lists that name them. Their FilledBy values, COMP and COST,
        ' appear in the Prepared By column.
        ICSFilesPDF(18).FileName = "ICS226(Old).pdf"
        ICSFilesPDF(18).Description = "ICS 226 12/88 (PDF)"
        ICSFilesPDF(18).Summary = ICSFiles226Old
        ICSFilesPDF(18).FilledBy = "COMP"
        ICSFilesPDF(18).Title = ICSFiles226OldTitle

        ' PDF entry 19, ICS 227, is named by COMPPDF and FinanceICSPDF.
        ICSFilesPDF(19).FileName = "ICS227.pdf"
        ICSFilesPDF(19).Description = "ICS 227 12/88 (PDF)"
        ICSFilesPDF(19).Summary = ICSFiles227
        ICSFilesPDF(19).FilledBy = "COMP"
        ICSFilesPDF(19).Title = ICSFiles227Title

        ' PDF entry 20, ICS 228, is named by COSTPDF and FinanceICSPDF.
        ICSFilesPDF(20).FileName = "ICS228.pdf"
        ICSFilesPDF(20).Description = "ICS 228 12/88 (PDF)"
        ICSFilesPDF(20).Summary = ICSFiles228
        ICSFilesPDF(20).FilledBy = "COST"
        ICSFilesPDF(20).Title = ICSFiles228Title

        ' Entries 21 to 33 are instruction files with one-line summaries. Each copies FilledBy
        ' from its form, so sorting on Prepared By groups a form with its instructions. Entry 21
        ' is named by the IC, Command and CMBrief PDF lists.
        ICSFilesPDF(21).FileName = "ICS201Instructions.pdf"
        ICSFilesPDF(21).Description = "ICS 201 Instructions (PDF)"
        ICSFilesPDF(21).Summary = "Instructions for completing ICS 201."
        ICSFilesPDF(21).FilledBy = "IC"
        ICSFilesPDF(21).Title = "Incident Briefing Instructions"
        ' PDF entry 22, the 202 instructions, is named by the IC, PSC, Command and Planning PDF
        ' lists, the same lists as PDF entry 1.
        ICSFilesPDF(22).FileName = "ICS202Instructions.pdf"
        ICSFilesPDF(22).Description = "ICS 202 Instructions (PDF)"
        ICSFilesPDF(22).Summary = "Instructions for completing ICS 202."
        ICSFilesPDF(22).FilledBy = "PSC, approved by IC"
        ICSFilesPDF(22).Title = "Incident Objectives Instructions"
        ' PDF entry 23, the 203 instructions, is named by RESLICSPDF, PlanningICSPDF and
        ' CMAssignmentPDF.
        ICSFilesPDF(23).FileName = "ICS203Instructions.pdf"
        ICSFilesPDF(23).Description = "ICS 203 Instructions (PDF)"
        ICSFilesPDF(23).Summary = "Instructions for completing ICS 203."
        ICSFilesPDF(23).FilledBy = "RESL"
        ICSFilesPDF(23).Title = "Organization Assignment List Instructions"
        ' PDF entry 24, the 204 instructions, is named by the RESL, STTF, Planning and
        ' CMAssignment PDF lists.
        ICSFilesPDF(24).FileName = "ICS204Instructions.pdf"
        ICSFilesPDF(24).Description = "ICS 204 Instructions (PDF)"
        ICSFilesPDF(24).Summary = "Instructions for completing ICS 204."
        ICSFilesPDF(24).FilledBy = "RESL & OSC"
        ICSFilesPDF(24).Title = "Assignment Instructions"
        ' PDF entry 25, the 205 instructions, is named by COMLICSPDF, LogisticsICSPDF and
        ' CMPlansPDF.
        ICSFilesPDF(25).FileName = "ICS205Instructions.pdf"
        ICSFilesPDF(25).Description = "ICS 205 Instructions (PDF)"
        ICSFilesPDF(25).Summary = "Instructions for completing ICS 205."
        ICSFilesPDF(25).FilledBy = "COML"
        ICSFilesPDF(25).Title = "Incident Communications Plan Instructions"
        ' PDF entry 26, the 206 instructions, is named by MEDLICSPDF, LogisticsICSPDF and
        ' CMPlansPDF.
        ICSFilesPDF(26).FileName = "ICS206Instructions.pdf"
        ICSFilesPDF(26).Description = "ICS 206 Instructions (PDF)"
        ICSFilesPDF(26).Summary = "Instructions for completing ICS 206."
        ICSFilesPDF(26).FilledBy = "MEDL, reviewed by SOFR"
        ICSFilesPDF(26).Title = "Medical Plan Instructions"
        ' PDF entry 27 holds the 215 instructions, though it sits before the 209 and 211
        ' instructions. It is named by the OSC, Operations, CMPlans and CMWorksheets PDF lists.
        ICSFilesPDF(27).FileName = "ICS215Instructions.pdf"
        ICSFilesPDF(27).Description = "ICS 215 Instructions (PDF)"
        ICSFilesPDF(27).Summary = "Instructions for completing ICS 215."
        ICSFilesPDF(27).FilledBy = "OSC"
        ICSFilesPDF(27).Title = "Operational Planning Worksheet Instructions"
        ' PDF entry 28, the 209 instructions, is named by SITLICSPDF and PlanningICSPDF.
        ICSFilesPDF(28).FileName = "ICS209Instructions.pdf"
        ICSFilesPDF(28).Description = "ICS 209 Instructions (PDF)"
        ICSFilesPDF(28).Summary = "Instructions for completing ICS 209."
        ICSFilesPDF(28).FilledBy = "SITL"
        ICSFilesPDF(28).Title = "Incident Status Summary Instructions"
        ' PDF entry 29, the 211 instructions, is named by RESLICSPDF, PlanningICSPDF and
        ' CMCheckInOutPDF.
        ICSFilesPDF(29).FileName = "ICS211Instructions.pdf"
        ICSFilesPDF(29).Description = "ICS 211 Instructions (PDF)"
        ICSFilesPDF(29).Summary = "Instructions for completing ICS 211."
        ICSFilesPDF(29).FilledBy = "RESL"
        ICSFilesPDF(29).Title = "Incident Check-In List Instructions"
        ' PDF entry 30, the 213 instructions, is named by most role PDF lists, including PSC's.
        ICSFilesPDF(30).FileName = "ICS213Instructions.pdf"
        ICSFilesPDF(30).Description = "ICS 213 Instructions (PDF)"
        ICSFilesPDF(30).Summary = "Instructions for completing ICS 213."
        ICSFilesPDF(30).FilledBy = "Any message originator"
        ICSFilesPDF(30).Title = "General Message Instructions"
        ' PDF entry 31, the 214 instructions, is named by most role PDF lists; PSC's does not name
        ' it.
        ICSFilesPDF(31).FileName = "ICS214Instructions.pdf"
        ICSFilesPDF(31).Description = "ICS 214 Instructions (PDF)"
        ICSFilesPDF(31).Summary = "Instructions for completing ICS 214."
        ICSFilesPDF(31).FilledBy = "All sections and units"
        ICSFilesPDF(31).Title = "Activities Log Instructions"
        ' PDF entry 32, the 215A instructions, is named by SOFRICSPDF, CommandICSPDF and
        ' CMPlansPDF. Its title is a literal rather than a Shared title field.
        ICSFilesPDF(32).FileName = "ICS215AInstructions.pdf"
        ICSFilesPDF(32).Description = "ICS 215A Instructions (PDF)"
        ICSFilesPDF(32).Summary = "Instructions for completing ICS 215A."
        ICSFilesPDF(32).FilledBy = "SOFR"
        ICSFilesPDF(32).Title = "Incident Action Plan Safety Analysis"
        ' PDF entry 33, the 220 instructions, is named by the AOBD, Operations and CMWorksheets
        ' PDF lists.
        ICSFilesPDF(33).FileName = "ICS220Instructions.pdf"
        ICSFilesPDF(33).Description = "ICS 220 Instructions (PDF)"
        ICSFilesPDF(33).Summary = "Instructions for completing ICS 220."
        ICSFilesPDF(33).FilledBy = "OSC or AOBD"
        ICSFilesPDF(33).Title = "Air Operations Summary"
        ' PDF entry 34, ICS 221, sits among the instruction files but carries a full summary. It
        ' is named by the DMOB, Planning and CMCheckInOut PDF lists.
        ICSFilesPDF(34).FileName = "ICS221.pdf"
        ICSFilesPDF(34).Description = "ICS 221 (PDF)"
        strSummary = "Demobilization Check-Out ICS 221" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Demobilization Check-Out (ICS 221) ensures that resources checking out of the incident have completed all appropriate incident business, and provides the Planning Section information on resources released from the incident. Demobilization is a planned process and this form assists with that planning." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 221 is initiated by the Planning Section, or a Demobilization Unit Leader if designated. The Demobilization Unit Leader completes the top portion of the form and checks the appropriate boxes in Block 6 that may need attention after the Resources Unit Leader has given written notification that the resource is no longer needed. The individual resource will have the appropriate overhead personnel sign off on any checked box(es) in Block 6 prior to release from the incident." + vbCrLf + vbCrLf
        strSummary += "Distribution. After completion, the ICS 221 is returned to the Demobilization Unit Leader or the Planning Section. All completed original forms must be given to the Documentation Unit. Personnel may request to retain a copy of the ICS 221." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * Members are not released until form is complete when all of the items checked in Block 6 have been signed off." + vbCrLf
        strSummary += " * If additional pages are needed for any form page, use a blank ICS 221 and repaginate as needed."
        ICSFilesPDF(34).Summary = strSummary
        ICSFilesPDF(34).FilledBy = "DMOB"
        ICSFilesPDF(34).Title = ICSFiles221Title
        ' PDF entry 35, the 221 instructions, is named by the same three lists as entry 34.
        ICSFilesPDF(35).FileName = "ICS221Instructions.pdf"
        ICSFilesPDF(35).Description = "ICS 221 Instructions (PDF)"
        ICSFilesPDF(35).Summary = "Instructions for completing ICS 221."
        ICSFilesPDF(35).FilledBy = "DMOB"
        ICSFilesPDF(35).Title = "Demobilization Checkout"
        ' PDF entry 36, the 225 instructions, is named by no index list, so it appears only in the
        ' All view.
        ICSFilesPDF(36).FileName = "ICS225Instructions.pdf"
        ICSFilesPDF(36).Description = "ICS 225 Instructions (PDF)"
        ICSFilesPDF(36).Summary = "Instructions for completing ICS 225."
        ICSFilesPDF(36).FilledBy = "Any supervisor"
        ICSFilesPDF(36).Title = ICSFiles225Title
        ' PDF entry 37, ICS 205A, is named by COMLICSPDF and LogisticsICSPDF. Its counterpart is
        ' DOC entry 19.
        ICSFilesPDF(37).FileName = "ICS205A.pdf"
        ICSFilesPDF(37).Description = "ICS 205A (PDF)"
        strSummary = "Communications List ICS 205A" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Communications List (ICS 205A) records methods of contact for incident personnel. While the Incident Radio Communications Plan (ICS 205) is used to provide information on all radio frequencies down to the Division/Group level, the ICS 205A indicates all methods of contact for personnel assigned to the incident (radio frequencies, phone numbers, pager numbers, etc.), and functions as an incident directory." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 205A can be filled out during check-in and is maintained and distributed by Communications Unit personnel. This form should be updated each operational period." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 205A is distributed within the ICS organization by the Communications Unit, and posted as necessary. All completed original forms must be given to the Documentation Unit. If this form contains sensitive information such as cell phone numbers, it should be clearly marked in the header that it contains sensitive information and is not for public release." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 205A is an optional part of the Incident Action Plan (IAP)." + vbCrLf
        strSummary += " * This optional form is used in conjunction with the ICS 205." + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 205A and repaginate as needed."
        ICSFilesPDF(37).Summary = strSummary
        ICSFilesPDF(37).FilledBy = "COML"
        ICSFilesPDF(37).Title = ICSFiles205ATitle
        ' PDF entry 38, the 205A instructions, takes the same Title field as entry 37, so the two
        ' rows differ only in the Form column.
        ICSFilesPDF(38).FileName = "ICS205AInstructions.pdf"
        ICSFilesPDF(38).Description = "ICS 205A Instructions (PDF)"
        ICSFilesPDF(38).Summary = "Instructions for completing ICS 205a."
        ICSFilesPDF(38).FilledBy = "COML"
        ICSFilesPDF(38).Title = ICSFiles205ATitle
        ' PDF entry 39, ICS 208, is named by SOFRICSPDF and CommandICSPDF. Its counterpart is DOC
        ' entry 20.
        ICSFilesPDF(39).FileName = "ICS208.pdf"
        ICSFilesPDF(39).Description = "ICS 208 (PDF)"
        strSummary = "Safety Message/Plan ICS 208" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Safety Message/Plan (ICS 208) expands on the Safety Message and Site Safety Plan." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 208 is an optional form that may be included and completed by the Safety Officer for the Incident Action Plan (IAP)." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 208, if developed, will be reproduced with the IAP and given to all recipients as part of the IAP. All completed original forms must be given to the Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 208 may serve (optionally) as part of the IAP." + vbCrLf
        strSummary += " * Use additional copies for continuation sheets as needed, and indicate pagination as used."
        ICSFilesPDF(39).Summary = strSummary
        ICSFilesPDF(39).FilledBy = "SOFR"
        ICSFilesPDF(39).Title = ICSFiles208Title
        ' PDF entry 40, the 208 instructions, shares entry 39's title and lists.
        ICSFilesPDF(40).FileName = "ICS208Instructions.pdf"
        ICSFilesPDF(40).Description = "ICS 208 Instructions (PDF)"
        ICSFilesPDF(40).Summary = "Instructions for completing ICS 208."
        ICSFilesPDF(40).FilledBy = "SOFR"
        ICSFilesPDF(40).Title = ICSFiles208Title
        ' PDF entry 41, ICS 210, is named by COMLICSPDF and LogisticsICSPDF. Its counterpart is
        ' DOC entry 21.
        ICSFilesPDF(41).FileName = "ICS210.pdf"
        ICSFilesPDF(41).Description = "ICS 210 (PDF)"
        strSummary = "Resource Status Change ICS 210" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Resource Status Change (ICS 210) is used by the Incident Communications Center Manager to record status change information received on resources assigned to the incident. This information could be transmitted with a General Message (ICS 213). The form could also be used by Operations as a worksheet to track entry, etc." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 210 is completed by radio/telephone operators who receive status change information from individual resources, Task Forces, Strike Teams, and Division/Group Supervisors. Status information could also be reported by Staging Area and Helibase Managers and fixed-wing facilities." + vbCrLf + vbCrLf
        strSummary += "Distribution. The ICS 210 is maintained by the Communications Unit and copied to Resources Unit and filed by Documentation Unit." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * The ICS 210 is essentially a message form that can be used to update Resource Status Cards or T-Cards (ICS 219) for incident-level resource management." + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 210 and repaginate as needed."
        ICSFilesPDF(41).Summary = strSummary
        ICSFilesPDF(41).FilledBy = "COML"
        ICSFilesPDF(41).Title = ICSFiles210Title
        ' PDF entry 42, the 210 instructions, shares entry 41's title and lists.
        ICSFilesPDF(42).FileName = "ICS210Instructions.pdf"
        ICSFilesPDF(42).Description = "ICS 210 Instructions (PDF)"
        ICSFilesPDF(42).Summary = "Instructions for completing ICS 210."
        ICSFilesPDF(42).FilledBy = "COML"
        ICSFilesPDF(42).Title = ICSFiles210Title
        ' PDF entry 43, ICS 218, is named by GSULPDF and LogisticsICSPDF. Its counterpart is DOC
        ' entry 22.
        ICSFilesPDF(43).FileName = "ICS218.pdf"
        ICSFilesPDF(43).Description = "ICS 218 (PDF)"
        strSummary = "Support Vehicle/Equipment Inventory ICS 218" + vbCrLf + vbCrLf
        strSummary += "Purpose. The Support Vehicle/Equipment Inventory (ICS 218) provides an inventory of all transportation and support vehicles and equipment assigned to the incident. The information is used by the Ground Support Unit to maintain a record of the types and locations of vehicles and equipment on the incident. The Resources Unit uses the information to initiate and maintain status/resource information." + vbCrLf + vbCrLf
        strSummary += "Preparation. The ICS 218 is prepared by Ground Support Unit personnel at intervals specified by the Ground Support Unit Leader." + vbCrLf + vbCrLf
        strSummary += "Distribution. Initial inventory information recorded on the form should be given to the Resources Unit. Subsequent changes to the status or location of transportation and support vehicles and equipment should be provided to the Resources Unit immediately." + vbCrLf + vbCrLf
        strSummary += "Notes:" + vbCrLf
        strSummary += " * If additional pages are needed, use a blank ICS 218 and repaginate as needed." + vbCrLf
        strSummary += " * Also available as 8½ x 14 (legal size) and 11 x 17 chart."
        ICSFilesPDF(43).Summary = strSummary
        ICSFilesPDF(43).FilledBy = "GSUL"
        ICSFilesPDF(43).Title = ICSFiles218Title
        ' PDF entry 44, the 218 instructions, shares entry 43's title and lists.
        ICSFilesPDF(44).FileName = "ICS218Instructions.pdf"
        ICSFilesPDF(44).Description = "ICS 218 Instructions (PDF)"
        ICSFilesPDF(44).Summary = "Instructions for completing ICS 218."
        ICSFilesPDF(44).FilledBy = "GSUL"
        ICSFilesPDF(44).Title = ICSFiles218Title
        ' PDF entry 45, the 207 instructions, is the last index the PDF loops read. No index list
        ' names it, RESLICSPDF included, so it appears only in the All view.
        ICSFilesPDF(45).FileName = "ICS207Instructions.pdf"
        ICSFilesPDF(45).Description = "ICS 207 Instructions (PDF)"
        ICSFilesPDF(45).Summary = "Instructions for completing ICS 207."
        ICSFilesPDF(45).FilledBy = "RESL"
        ICSFilesPDF(45).Title = ICSFiles207Title
    End Sub

    ''' <summary>
    ''' Right-click item that restores the full catalogue after a category filter. Like Load, it
    ''' fills the list with sorting on, then turns sorting off, selects the first row and refreshes
    ''' the summary. It also resets the caption to the plain title.
    ''' </summary>
    Private Sub mnuAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAll.Click
        ' Clear removes the columns as well as the rows, so the designer headers are added back
        ' below before any row.
        lvwForms.Clear()
        ' Sorting must be on before PopulateLVW adds rows so they arrive in alphabetical order. It
        ' is turned off again below so a later column sort can lay rows out in its own order.
        lvwForms.Sorting = System.Windows.Forms.SortOrder.Ascending
        ' BeginUpdate and EndUpdate suspend drawing while up to 69 rows are added, so the list
        ' repaints once.
        lvwForms.BeginUpdate()
        ' Reuses the designer's ColumnHeader objects, where UpdateFormsByColumn builds new headers
        ' through AddTitles. Either way, the three columns keep the order Form, Title, Prepared
        ' By.
        lvwForms.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {ColumnHeader1, ColumnHeader2, ColumnHeader3})
        PopulateLVW()
        lvwForms.EndUpdate()
        lvwForms.Update()
        ' Scrolls the list back to the top row after a filtered view had it elsewhere.
        lvwForms.EnsureVisible(0)
        lvwForms.Items.Item(0).Selected = True
        lvwForms.Sorting = System.Windows.Forms.SortOrder.None
        lvwForms.Select()
        Me.Text = " ICS Forms "
        DoClick()
    End Sub

    ''' <summary>
    ''' Shows the Assignment category. The caption suffix is the clicked menu item's own text in
    ''' parentheses.
    ''' </summary>
    Private Sub mnuAssignment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAssignment.Click
        DoCM(CMAssignmentPDF, CMAssignmentDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub

    ''' <summary>
    ''' Shared body of the category menu handlers. It clears and rebuilds the list from one PDF and
    ''' DOC index pair with sorting on, then turns sorting off, selects the first row if there is
    ''' one and refreshes the summary. If the item's text is Briefing, the caption becomes " ICS
    ''' Forms (Briefing)".
    ''' </summary>
    Private Sub DoCM(ByVal listPDF() As Integer, ByVal listDOC() As Integer, ByVal title As String)
        lvwForms.Clear()
        lvwForms.Sorting = System.Windows.Forms.SortOrder.Ascending
        lvwForms.BeginUpdate()
        lvwForms.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {ColumnHeader1, ColumnHeader2, ColumnHeader3})
        ' Copies the caller's lists into GenericPDF and GenericDocs, the fields PopulateLVWGeneric
        ' reads, and leaves the CM arrays unchanged. An empty list here gives a zero-length array,
        ' as in Load's COST case for its DOC list.
        ReDim GenericPDF(listPDF.Length - 1)
        For i As Integer = 0 To listPDF.Length - 1
            GenericPDF(i) = listPDF(i)
        Next i
        ReDim GenericDocs(listDOC.Length - 1)
        For i As Integer = 0 To listDOC.Length - 1
            GenericDocs(i) = listDOC(i)
        Next i
        ' Fills the list from the copied indices; when Word is absent, only the PDF side
        ' contributes rows.
        PopulateLVWGeneric()
        lvwForms.EndUpdate()
        lvwForms.Update()
        ' Guards against a category whose files were all missing, which leaves nothing to scroll
        ' to or select.
        If lvwForms.Items.Count > 0 Then
            lvwForms.EnsureVisible(0)
            lvwForms.Items.Item(0).Selected = True
        End If
        ' Turned off after filling for the same reason as in Load: a later column sort re-adds
        ' rows in its own order and must not be re-sorted.
        lvwForms.Sorting = System.Windows.Forms.SortOrder.None
        lvwForms.Select()
        ' The title argument already carries its parentheses; the handlers build it from the menu
        ' item's text.
        Me.Text = " ICS Forms " & title
        ' With no row selected, DoClick returns at once and the pane keeps the previous summary.
        DoClick()
    End Sub

    ''' <summary>
    ''' Shows the Debriefing category: SAR 204B and ICS 204A in both formats.
    ''' </summary>
    Private Sub mnuDebriefing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDebriefing.Click
        DoCM(CMDebriefPDF, CMDebriefDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub

    ''' <summary>
    ''' Shows the Briefing category: ICS 201 as DOC and PDF, plus its instructions.
    ''' </summary>
    Private Sub mnuBriefing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBriefing.Click
        DoCM(CMBriefPDF, CMBriefDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub

    ''' <summary>
    ''' Shows the Plans category: ICS 205, 206, 215 and 215A and their PDF instructions.
    ''' </summary>
    Private Sub mnuPlans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlans.Click
        DoCM(CMPlansPDF, CMPlansDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub

    ''' <summary>
    ''' Shows the Worksheets category: ICS 215 and 220 and their PDF instructions.
    ''' </summary>
    Private Sub mnuWorksheets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWorksheets.Click
        DoCM(CMWorksheetsPDF, CMWorksheetsDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub
    ''' <summary>
    ''' Shows the check-in and check-out category: ICS 211 and 221 and their PDF instructions.
    ''' </summary>
    Private Sub mnuCheckInOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCheckInOut.Click
        DoCM(CMCheckInOutPDF, CMCheckInOutDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub

End Class
