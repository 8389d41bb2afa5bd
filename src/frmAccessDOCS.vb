''' <summary>
''' Lists the program's reference documents in a two-column view of description and format, shows
''' the chosen entry's summary and opens its file. Two shared tables hold each file's name,
''' description and summary, and the initialize routines fill them once. Integer lists, one pair per
''' role and one pair per filter category, pick table slots by index. Load, or a context-menu filter
''' through DoCM, copies one pair into GenericPDF and GenericDocs, and PopulateLVWGeneric adds a row
''' for each picked file found on disk; the unfiltered view uses PopulateLVW instead. A click or an
''' arrow key runs DoClick, which finds the summary by matching the row text against the table
''' descriptions, and a double-click or the edit button resolves the same text to a file and opens
''' it. Load and CheckDOCFilesMissing read the shared tables, so both initialize routines have to
''' run first; until then every field is Nothing.
''' </summary>
Public Class frmAccessDOCS

    ''' <summary>
    ''' One table entry. FileName is a base name that is joined to the application folder and
    ''' FolderDOCForms before any file test or open. Description is both the text shown in the list
    ''' and the key used to find the entry again. Summary is the text the rich text box shows for
    ''' it.
    ''' </summary>
    Public Structure DOCFile
        Public FileName As String
        Public Description As String
        Public Summary As String
    End Structure

    ''' <summary>
    ''' VB declares an array by its upper bound, so FilesDOC has slots 0 to 26 and FilesPDF slots 0
    ''' to 20. The last slot of each is never set by the Initialize routines.
    ''' </summary>
    Public Shared FilesDOC(NumberOfFilesDOC) As DOCFile
    Public Shared FilesPDF(NumberOfFilesPDF) As DOCFile
    ''' <summary>
    ''' These counts bound every loop over the tables. Every index in the role and category lists
    ''' must be less than the matching count.
    ''' </summary>
    Public Const NumberOfFilesDOC As Integer = 26
    Public Const NumberOfFilesPDF As Integer = 20

    ''' <summary>
    ''' Working copies of the index lists for the current view. Load, TransferToGeneric and DoCM
    ''' overwrite both before each call to PopulateLVWGeneric, which reads nothing else to decide
    ''' which table slots to show.
    ''' </summary>
    Private GenericDocs() As Integer
    Private GenericPDF() As Integer

    ''' <summary>
    ''' Role lists: each name pairs a Docs list of FilesDOC slots with a PDF list of FilesPDF slots,
    ''' and Load picks the pair by WhichToShow. Order within a list has no effect, because
    ''' PopulateLVWGeneric walks the table by slot and the view sorts rows by text. A repeated index
    ''' adds its row twice. For IC, PDF slot 6 gives the row SCORPA and DOC slot 9 gives Guidelines
    ''' For Writing SMART Objectives.
    ''' </summary>
    Private ICICSDocs() As Integer = {0, 1, 2, 4, 5, 9, 10, 20, 21, 22, 23, 24, 25}
    Private ICICSPDF() As Integer = {0, 1, 5, 6, 7, 9, 10, 11}
    Private SOFRICSDocs() As Integer = {6}
    Private SOFRICSPDF() As Integer = {13, 14}
    Private LOFRICSDocs() As Integer = {12, 13}
    ''' <summary>
    ''' An empty list gives a zero-length working copy, so the role shows no rows of that format.
    ''' LOFR therefore lists only its two DOC entries, and none at all when WordExists is false.
    ''' </summary>
    Private LOFRICSPDF() As Integer = {}
    Private PIOICSDocs() As Integer = {8, 9}
    Private PIOICSPDF() As Integer = {8, 9}
    Private OSCICSDocs() As Integer = {5, 18}
    Private OSCICSPDF() As Integer = {12, 15}
    Private OPBDICSDocs() As Integer = {15, 16}
    Private OPBDICSPDF() As Integer = {}
    Private DIVSICSDocs() As Integer = {15, 16}
    Private DIVSICSPDF() As Integer = {}
    Private STTFICSDocs() As Integer = {14, 17}
    Private STTFICSPDF() As Integer = {}
    Private PSCICSDocs() As Integer = {5, 8, 7, 19}
    Private PSCICSPDF() As Integer = {}
    Private FSCICSPDF() As Integer = {8, 9}
    Private LSCICSPDF() As Integer = {8, 9}
    Private SITLICSPDF() As Integer = {2, 3, 4}
    Private SITLICSDocs() As Integer = {3, 5}
    Private LSCICSDocs() As Integer = {8, 9}
    Private FSCICSDocs() As Integer = {8, 9}
    Private AOBDICSPDF() As Integer = {12}
    Private AOBDICSDocs() As Integer = {12}
    Private RESLICSPDF() As Integer = {15}
    Private RESLICSDocs() As Integer = {5}
    Private INVICSPDF() As Integer = {2, 3, 7}
    Private INVICSDocs() As Integer = {3}
    Private DMOBICSPDF() As Integer = {}
    Private DMOBICSDocs() As Integer = {11}
    Private DULICSPDF() As Integer = {8, 9}
    Private DULICSDocs() As Integer = {8, 9}
    Private COMLICSPDF() As Integer = {4}
    Private COMLICSDocs() As Integer = {4}
    Private MEDLICSPDF() As Integer = {5}
    Private MEDLICSDocs() As Integer = {5}
    Private CommandICSDocs() As Integer = {0, 1, 2, 4, 5, 6, 9, 10, 12, 13, 20, 21, 22, 24, 25}
    Private CommandICSPDF() As Integer = {0, 1, 5, 6, 7, 9, 10, 11, 13, 14}
    Private OperationsICSDocs() As Integer = {5, 14, 15, 16, 17, 18}
    Private OperationsICSPDF() As Integer = {12, 15}
    Private PlanningICSDocs() As Integer = {3, 4, 5, 7, 8, 11, 19}
    Private PlanningICSPDF() As Integer = {2, 3, 15}
    Private LogisticsICSDocs() As Integer = {4, 5}
    Private LogisticsICSPDF() As Integer = {4, 5}
    Private FinanceICSDocs() As Integer = {8, 9}
    Private FinanceICSPDF() As Integer = {8, 9}
    ''' <summary>
    ''' Filter lists for the context menu, which the mnu handlers pass to DoCM; they follow the same
    ''' slot rules as the role lists. CMChecklistPDF, for example, picks slots 5, 7 and 16: the
    ''' command post checklist, the investigative task list and the PDF copy of the incident
    ''' response checklist.
    ''' </summary>
    Private CMCluesDocs() As Integer = {3}
    Private CMCluesPDF() As Integer = {2, 3}
    Private CMAgendasDocs() As Integer = {4, 8, 10, 18}
    Private CMAgendasPDF() As Integer = {}
    Private CMBriefDocs() As Integer = {5, 15, 16}
    Private CMBriefPDF() As Integer = {12, 15}
    Private CMChecklistDocs() As Integer = {2, 7}
    Private CMChecklistPDF() As Integer = {5, 7, 16}
    Private CMLPQDocs() As Integer = {20, 21, 25}
    Private CMLPQPDF() As Integer = {9, 10}
    Private CMKitsDocs() As Integer = {6, 12, 13, 17}
    Private CMKitsPDF() As Integer = {}
    Private CMSignsDocs() As Integer = {22, 23}
    Private CMSignsPDF() As Integer = {}
    Private CMWorksheetsDocs() As Integer = {0, 1}
    Private CMWorksheetsPDF() As Integer = {0}
    Private CMPlansDocs() As Integer = {11}
    Private CMPlansPDF() As Integer = {1}
    Private CMUrgencyDocs() As Integer = {0}
    Private CMUrgencyPDF() As Integer = {0}
    Private CMNavigationDocs() As Integer = {}
    Private CMNavigationPDF() As Integer = {12, 17, 18}


    ''' <summary>
    ''' Only the role constructor sets this. The parameterless constructor leaves it at the enum's
    ''' default value, and Load's Select then takes whichever case matches that value, if any.
    ''' </summary>
    Private WhichToShow As Globals.ICSForms
    ''' <summary>
    ''' One list row captured for column sorting. Summary takes column 0, which holds the
    ''' description text, and FileType takes column 1, which holds the format.
    ''' </summary>
    Structure FormsString
        Dim Summary As String
        Dim FileType As String
    End Structure
    ''' <summary>
    ''' Set in Load. When it is false, neither populate routine adds DOC rows, so no DOC file can be
    ''' picked in any view.
    ''' </summary>
    Private WordExists As Boolean
    ''' <summary>
    ''' Set in Load. PDF rows are listed either way; this flag only decides whether
    ''' GetSummaryFromDescription enables the edit button for a PDF row.
    ''' </summary>
    Private AdobeExists As Boolean

    ''' <summary>
    ''' Leaves WhichToShow unset and keeps the title and size the designer gave the form.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Stores the role before Load runs, because Load reads WhichToShow to choose the list pair and
    ''' the context menu. This constructor itself only sets the title and, for All, a larger size.
    ''' </summary>
    Public Sub New(ByVal ICSForms As Globals.ICSForms)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.WhichToShow = ICSForms

        Select Case WhichToShow
            Case Globals.ICSForms.All
                Me.Text = " Documents "
                ' Only the unfiltered view is resized, to 808 by 559 pixels; every role keeps the
                ' designer size.
                Me.Width = 808
                Me.Height = 559
            Case Globals.ICSForms.IC
                Me.Text = " Documents (IC) "
            Case Globals.ICSForms.SOFR
                Me.Text = " Documents (SOFR) "
            Case Globals.ICSForms.LOFR
                Me.Text = " Documents (LOFR) "
            Case Globals.ICSForms.PIO
                Me.Text = " Documents (PIO) "
            Case Globals.ICSForms.Command
                Me.Text = " Documents (Command) "
            Case Globals.ICSForms.OSC
                Me.Text = " Documents (OSC) "
            Case Globals.ICSForms.PSC
                Me.Text = " Documents (PSC) "
            Case Globals.ICSForms.LSC
                Me.Text = " Documents (LSC) "
            Case Globals.ICSForms.FSC
                Me.Text = " Documents (FSC) "
            Case Globals.ICSForms.AOBD
                Me.Text = " Documents (AOBD) "
            Case Globals.ICSForms.Operations
                Me.Text = " Documents (Operations) "
            Case Globals.ICSForms.RESL
                Me.Text = " Documents (RESL) "
            Case Globals.ICSForms.SITL
                Me.Text = " Documents (SITL) "
            Case Globals.ICSForms.DMOB
                Me.Text = " Documents (DMOB) "
            Case Globals.ICSForms.DUL
                Me.Text = " Documents (UL) "
            Case Globals.ICSForms.Planning
                Me.Text = " Documents (Planning) "
            Case Globals.ICSForms.COML
                Me.Text = " Documents (COML) "
            Case Globals.ICSForms.MEDL
                Me.Text = " Documents (MEDL) "
            Case Globals.ICSForms.Logistics
                Me.Text = " Documents (Logistics) "
            Case Globals.ICSForms.Finance
                Me.Text = " Documents (Finance) "
            Case Globals.ICSForms.OPBD
                Me.Text = " Documents (OPBD) "
            Case Globals.ICSForms.DIVS
                Me.Text = " Documents (DIVS) "
            Case Globals.ICSForms.STTF
                Me.Text = " Documents (STTF) "
            Case Globals.ICSForms.INV
                Me.Text = " Documents (Investigations) "
            ' An enum value with no case here still gets a form with the designer title; the
            ' message box only reports that the value has no case.
            Case Else
                MsgBox("Missing item in New frmAccessICSForms")
        End Select

    End Sub

    Private Sub btnHelpForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpForm.Click
        ' Forces the handle of the main form to be created before that form is passed as the owner
        ' of the help window. The call then opens the topic mnuDocs.htm in the help file under the
        ' application folder.
        Globals.Form.CreateControl()
        System.Windows.Forms.Help.ShowHelp(Globals.Form, Globals.ApplicationFolder & Globals.HelpFileName, "mnuDocs.htm")
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks which viewers are installed before filling the list, because the populate routines
    ''' read WordExists. Rows are added while sorting is ascending, sorting is then switched off,
    ''' and the first row is selected and its summary shown.
    ''' </summary>
    Private Sub frmAccessDOCS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The unfiltered view replaces this tip below, because it also offers right-click
        ' filtering.
        Me.ToolTip1.SetToolTip(Me.lvwForms, "Click Item to Select." & vbCrLf & "Double Click to Open.")
        Me.WordExists = MyWORD.WordInstalled()
        Me.AdobeExists = MyWORD.AdobeInstalled()
        Me.btnHelpForm.Enabled = Globals.HelpExists

        ' Roles get a fresh empty menu, so right-clicking does nothing; only the All case attaches
        ' ContextMenu1 with the filter items.
        Me.lvwForms.ContextMenu = New System.Windows.Forms.ContextMenu
        Me.lvwForms.Sorting = SortOrder.Ascending

        ' Each role case copies its two lists into GenericPDF and GenericDocs and calls
        ' PopulateLVWGeneric. STTF and INV do this through TransferToGeneric and the other roles
        ' inline. An enum value with no case here leaves the list empty.
        Select Case WhichToShow
            ' The unfiltered view attaches the filter menu and lists every file through
            ' PopulateLVW instead of the working lists.
            Case Globals.ICSForms.All
                Me.lvwForms.ContextMenu = Me.ContextMenu1
                Me.ToolTip1.SetToolTip(Me.lvwForms, "Click Item to Select." & vbCrLf & "Double Click to Open." & vbCrLf & "Right-click to filter documents.")
                PopulateLVW()
            Case Globals.ICSForms.IC
                ' ReDim takes an upper bound, so Length - 1 gives an array of the same size. For
                ' an empty list the bound is -1, which gives a zero-length array that the loops
                ' skip.
                ReDim Me.GenericPDF(Me.ICICSPDF.Length - 1)
                For i As Integer = 0 To Me.ICICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.ICICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.ICICSDocs.Length - 1)
                For i As Integer = 0 To Me.ICICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.ICICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.SOFR
                ReDim Me.GenericPDF(Me.SOFRICSPDF.Length - 1)
                For i As Integer = 0 To Me.SOFRICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.SOFRICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.SOFRICSDocs.Length - 1)
                For i As Integer = 0 To Me.SOFRICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.SOFRICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.LOFR
                ReDim Me.GenericPDF(Me.LOFRICSPDF.Length - 1)
                For i As Integer = 0 To Me.LOFRICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.LOFRICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.LOFRICSDocs.Length - 1)
                For i As Integer = 0 To Me.LOFRICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.LOFRICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.PIO
                ReDim Me.GenericPDF(Me.PIOICSPDF.Length - 1)
                For i As Integer = 0 To Me.PIOICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.PIOICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.PIOICSDocs.Length - 1)
                For i As Integer = 0 To Me.PIOICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.PIOICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.Command
                ReDim Me.GenericPDF(Me.CommandICSPDF.Length - 1)
                For i As Integer = 0 To Me.CommandICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.CommandICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.CommandICSDocs.Length - 1)
                For i As Integer = 0 To Me.CommandICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.CommandICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.OSC
                ReDim Me.GenericPDF(Me.OSCICSPDF.Length - 1)
                For i As Integer = 0 To Me.OSCICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.OSCICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.OSCICSDocs.Length - 1)
                For i As Integer = 0 To Me.OSCICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.OSCICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.PSC
                ReDim Me.GenericPDF(Me.PSCICSPDF.Length - 1)
                For i As Integer = 0 To Me.PSCICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.PSCICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.PSCICSDocs.Length - 1)
                For i As Integer = 0 To Me.PSCICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.PSCICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.LSC
                ReDim Me.GenericPDF(Me.LSCICSPDF.Length - 1)
                For i As Integer = 0 To Me.LSCICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.LSCICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.LSCICSDocs.Length - 1)
                For i As Integer = 0 To Me.LSCICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.LSCICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.FSC
                ReDim Me.GenericPDF(Me.FSCICSPDF.Length - 1)
                For i As Integer = 0 To Me.FSCICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.FSCICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.FSCICSDocs.Length - 1)
                For i As Integer = 0 To Me.FSCICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.FSCICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.AOBD
                ReDim Me.GenericPDF(Me.AOBDICSPDF.Length - 1)
                For i As Integer = 0 To Me.AOBDICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.AOBDICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.AOBDICSDocs.Length - 1)
                For i As Integer = 0 To Me.AOBDICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.AOBDICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.Operations
                ReDim Me.GenericPDF(Me.OperationsICSPDF.Length - 1)
                For i As Integer = 0 To Me.OperationsICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.OperationsICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.OperationsICSDocs.Length - 1)
                For i As Integer = 0 To Me.OperationsICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.OperationsICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.RESL
                ReDim Me.GenericPDF(Me.RESLICSPDF.Length - 1)
                For i As Integer = 0 To Me.RESLICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.RESLICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.RESLICSDocs.Length - 1)
                For i As Integer = 0 To Me.RESLICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.RESLICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.SITL
                ReDim Me.GenericPDF(Me.SITLICSPDF.Length - 1)
                For i As Integer = 0 To Me.SITLICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.SITLICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.SITLICSDocs.Length - 1)
                For i As Integer = 0 To Me.SITLICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.SITLICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.DMOB
                ReDim Me.GenericPDF(Me.DMOBICSPDF.Length - 1)
                For i As Integer = 0 To Me.DMOBICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.DMOBICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.DMOBICSDocs.Length - 1)
                For i As Integer = 0 To Me.DMOBICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.DMOBICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.DUL
                ReDim Me.GenericPDF(Me.DULICSPDF.Length - 1)
                For i As Integer = 0 To Me.DULICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.DULICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.DULICSDocs.Length - 1)
                For i As Integer = 0 To Me.DULICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.DULICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.Planning
                ReDim Me.GenericPDF(Me.PlanningICSPDF.Length - 1)
                For i As Integer = 0 To Me.PlanningICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.PlanningICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.PlanningICSDocs.Length - 1)
                For i As Integer = 0 To Me.PlanningICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.PlanningICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.COML
                ReDim Me.GenericPDF(Me.COMLICSPDF.Length - 1)
                For i As Integer = 0 To Me.COMLICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.COMLICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.COMLICSDocs.Length - 1)
                For i As Integer = 0 To Me.COMLICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.COMLICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.MEDL
                ReDim Me.GenericPDF(Me.MEDLICSPDF.Length - 1)
                For i As Integer = 0 To Me.MEDLICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.MEDLICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.MEDLICSDocs.Length - 1)
                For i As Integer = 0 To Me.MEDLICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.MEDLICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.Logistics
                ReDim Me.GenericPDF(Me.LogisticsICSPDF.Length - 1)
                For i As Integer = 0 To Me.LogisticsICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.LogisticsICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.LogisticsICSDocs.Length - 1)
                For i As Integer = 0 To Me.LogisticsICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.LogisticsICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.Finance
                ReDim Me.GenericPDF(Me.FinanceICSPDF.Length - 1)
                For i As Integer = 0 To Me.FinanceICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.FinanceICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.FinanceICSDocs.Length - 1)
                For i As Integer = 0 To Me.FinanceICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.FinanceICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.OPBD
                ReDim Me.GenericPDF(Me.OPBDICSPDF.Length - 1)
                For i As Integer = 0 To Me.OPBDICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.OPBDICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.OPBDICSDocs.Length - 1)
                For i As Integer = 0 To Me.OPBDICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.OPBDICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.DIVS
                ReDim Me.GenericPDF(Me.DIVSICSPDF.Length - 1)
                For i As Integer = 0 To Me.DIVSICSPDF.Length - 1
                    Me.GenericPDF(i) = Me.DIVSICSPDF(i)
                Next
                ReDim Me.GenericDocs(Me.DIVSICSDocs.Length - 1)
                For i As Integer = 0 To Me.DIVSICSDocs.Length - 1
                    Me.GenericDocs(i) = Me.DIVSICSDocs(i)
                Next
                PopulateLVWGeneric()
            Case Globals.ICSForms.STTF
                ' Has the same effect as the inline copies in the cases above.
                TransferToGeneric(Me.STTFICSPDF, Me.STTFICSDocs)

            Case Globals.ICSForms.INV
                TransferToGeneric(Me.INVICSPDF, Me.INVICSDocs)

        End Select

        ' Turning automatic sorting off keeps the alphabetical order already built and lets
        ' UpdateFormsByColumn lay rows down in its own order later.
        Me.lvwForms.Sorting = SortOrder.None
        ' If a role's lists match no file that is present, or name only DOC entries when Word is
        ' absent, the list is empty and nothing is selected.
        If Me.lvwForms.Items.Count > 0 Then Me.lvwForms.Items(0).Selected = True
        ' Gives the list focus so the selection shows, then displays the selected row's summary
        ' through DoClick.
        Me.lvwForms.Select()
        Me.DoClick()

    End Sub

    ''' <summary>
    ''' Copies both lists element by element, so the working fields hold arrays of their own,
    ''' separate from the role arrays. It then fills the list.
    ''' </summary>
    Private Sub TransferToGeneric(ByVal inputPDF() As Integer, ByVal inputDocs() As Integer)
        ReDim Me.GenericPDF(inputPDF.Length - 1)
        For i As Integer = 0 To inputPDF.Length - 1
            Me.GenericPDF(i) = inputPDF(i)
        Next
        ReDim Me.GenericDocs(inputDocs.Length - 1)
        For i As Integer = 0 To inputDocs.Length - 1
            Me.GenericDocs(i) = inputDocs(i)
        Next
        PopulateLVWGeneric()
    End Sub

    ''' <summary>
    ''' Adds one row for each picked slot whose file is present: PDF slots first, then DOC slots
    ''' when WordExists is true. For every table slot j it scans the whole working list, so the cost
    ''' is the table count times the list length. With GenericPDF {13, 14}, the SOFR list, only j =
    ''' 13 and j = 14 match, and the rows Heat Wave and Windchill are added with the format PDF.
    ''' </summary>
    Private Sub PopulateLVWGeneric()
        Dim TestFile As String
        Dim PDFLVItem As System.Windows.Forms.ListViewItem
        Dim DOCLVItem As System.Windows.Forms.ListViewItem
        Dim i As Integer

        ' Because the loop runs over the table rather than the list, a negative index, or one at
        ' or past the count, is simply never matched.
        For j As Integer = 0 To NumberOfFilesPDF - 1
            For i = 0 To Me.GenericPDF.Length - 1
                If j = Me.GenericPDF(i) Then
                    TestFile = FileOperations.CombinePathAndBaseFileName(Globals.ApplicationFolder, Globals.FolderDOCForms, FilesPDF(j).FileName)
                    ' A missing file costs one warning box for that slot and leaves the entry out
                    ' of the list; the loop then carries on.
                    If FileOperations.FileExists(TestFile) Then
                        PDFLVItem = Me.lvwForms.Items.Add(FilesPDF(j).Description)
                        ' The second column holds the format text. GetSummaryFromDescription and
                        ' GetICSOrTextFileName compare it against DOC to tell apart a PDF entry
                        ' and a DOC entry that share a description.
                        PDFLVItem.SubItems.Add("PDF")
                    Else
                        MsgBox("Unable to locate " & FilesPDF(j).FileName, MsgBoxStyle.Exclamation, Globals.Title)
                    End If
                End If
            Next
        Next

        ' When WordExists is false, no DOC row is listed and no warning is given for missing DOC
        ' files.
        If WordExists Then
            For j As Integer = 0 To NumberOfFilesDOC - 1
                For i = 0 To Me.GenericDocs.Length - 1
                    If j = Me.GenericDocs(i) Then
                        TestFile = FileOperations.CombinePathAndBaseFileName(Globals.ApplicationFolder, Globals.FolderDOCForms, FilesDOC(j).FileName)
                        If FileOperations.FileExists(TestFile) Then
                            DOCLVItem = Me.lvwForms.Items.Add(FilesDOC(j).Description)
                            DOCLVItem.SubItems.Add("DOC")
                        Else
                            MsgBox("Unable to locate " & FilesDOC(j).FileName, MsgBoxStyle.Exclamation, Globals.Title)
                        End If
                    End If
                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Checks every PDF slot, then every DOC slot, whether or not Word is present. It returns True
    ''' as soon as Initial.DLLMissing reports a file, and False only after all 46 slots have passed.
    ''' It reads FilesPDF and FilesDOC, so both initialize routines must have run before it.
    ''' </summary>
    Public Shared Function CheckDOCFilesMissing() As Boolean

        ' DOCPath is the folder alone, built once; each file's full name is built inside the
        ' loops.
        Dim DOCPath As String = FileOperations.CombinePathAndBaseFileName(Globals.ApplicationFolder, Globals.FolderDOCForms)
        Dim FileName As String

        For i As Integer = 0 To NumberOfFilesPDF - 1                             ' check pdf documents
            FileName = FileOperations.CombinePathAndBaseFileName(Globals.ApplicationFolder, Globals.FolderDOCForms, FilesPDF(i).FileName)
            ' Returning at the first reported file means the files after it are not checked on
            ' this call.
            If Initial.DLLMissing(FileName, DOCPath) Then Return True
        Next
        For i As Integer = 0 To NumberOfFilesDOC - 1                             ' check doc documents
            FileName = FileOperations.CombinePathAndBaseFileName(Globals.ApplicationFolder, Globals.FolderDOCForms, FilesDOC(i).FileName)
            If Initial.DLLMissing(FileName, DOCPath) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Fills the unfiltered view with every table entry whose file exists: all PDFs, then all DOCs
    ''' when WordExists is true. A missing file gets the same warning as in PopulateLVWGeneric. The
    ''' callers set ascending sorting first, so rows come out in alphabetical order of description.
    ''' </summary>
    Private Sub PopulateLVW()
        Dim TestFile As String

        For i As Integer = 0 To NumberOfFilesPDF - 1                     'check for PDF files
            TestFile = FileOperations.CombinePathAndBaseFileName(Globals.ApplicationFolder, Globals.FolderDOCForms, FilesPDF(i).FileName)
            If FileOperations.FileExists(TestFile) Then
                Dim PDFLVItem As System.Windows.Forms.ListViewItem
                PDFLVItem = Me.lvwForms.Items.Add(FilesPDF(i).Description)
                PDFLVItem.SubItems.Add("PDF")
            Else
                MsgBox("Unable to locate " & FilesPDF(i).FileName, MsgBoxStyle.Exclamation, Globals.Title)
            End If
        Next i

        If Me.WordExists Then
            For j As Integer = 0 To NumberOfFilesDOC - 1            'check for DOC files
                TestFile = FileOperations.CombinePathAndBaseFileName(Globals.ApplicationFolder, Globals.FolderDOCForms, FilesDOC(j).FileName)
                If FileOperations.FileExists(TestFile) Then
                    Dim DOCLVItem As System.Windows.Forms.ListViewItem
                    DOCLVItem = Me.lvwForms.Items.Add(FilesDOC(j).Description)
                    DOCLVItem.SubItems.Add("DOC")
                Else
                    MsgBox("Unable to locate " & FilesDOC(j).FileName, MsgBoxStyle.Exclamation, Globals.Title)
                End If
            Next j
        End If
    End Sub

    ''' <summary>
    ''' Shows the summary for the selected row and sets the edit button from the viewer flag for
    ''' that row's format. The PDF loop runs for any row, and the DOC loop then overwrites its
    ''' result when the selected row's format is DOC. For the DOC row Incident Response Checklist,
    ''' FilesPDF slot 16 first sets the PDF summary and the AdobeExists state, then FilesDOC slot 2
    ''' replaces both with the DOC summary and WordExists. A description that matches nothing leaves
    ''' the text box and the button as they were.
    ''' </summary>
    Private Sub GetSummaryFromDescription(ByVal Description As String)
        For i As Integer = 0 To NumberOfFilesPDF - 1
            If FilesPDF(i).Description = Description Then
                Me.rtbForms.Text = FilesPDF(i).Summary
                Me.btnEdit.Enabled = False
                ' The button is cleared first, so a PDF row picked after a DOC row cannot keep it
                ' enabled when AdobeExists is false.
                If AdobeExists Then Me.btnEdit.Enabled = True
            End If
        Next i
        For j As Integer = 0 To NumberOfFilesDOC - 1
            ' And evaluates both sides, so SelectedItems(0) is read on every pass; the only
            ' caller, DoClick, reaches this after checking that a row is selected.
            If FilesDOC(j).Description = Description And Me.lvwForms.SelectedItems(0).SubItems(1).Text = "DOC" Then
                Me.rtbForms.Text = FilesDOC(j).Summary
                Me.btnEdit.Enabled = False
                If WordExists Then Me.btnEdit.Enabled = True
            End If
        Next j
    End Sub

    ''' <summary>
    ''' A mouse click on a row refreshes the summary; moves made with the keyboard are handled in
    ''' lvwForms_KeyUp.
    ''' </summary>
    Private Sub lvwForms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwForms.Click
        Me.DoClick()
    End Sub

    ''' <summary>
    ''' With no row selected, as in an empty list, nothing changes.
    ''' </summary>
    Private Sub DoClick()
        Dim Description As String
        If Me.lvwForms.SelectedItems.Count = 0 Then Exit Sub

        ' The row text is the table description, the only key GetSummaryFromDescription has for
        ' finding the entry.
        Description = Me.lvwForms.SelectedItems(0).Text
        If (Description = "") Or (Description.Length = 0) Then Exit Sub

        GetSummaryFromDescription(Description)
    End Sub


    ''' <summary>
    ''' Opens the file of the selected row; GetSummaryFromDescription decides whether this button is
    ''' enabled.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        DoOpenClick()
    End Sub

    Private Sub DoOpenClick()
        Dim Description As String

        ' Unlike DoClick, an empty selection here is reported to the user, and focus goes back to
        ' the list.
        If Me.lvwForms.SelectedItems.Count = 0 Then
            MsgBox("Nothing selected", MsgBoxStyle.Information, Globals.Title)
            Me.lvwForms.Focus()
            Exit Sub
        End If

        Description = Me.lvwForms.SelectedItems(0).Text
        If (Description = "") Or (Description.Length = 0) Then Exit Sub
        ' Focus returns to the list after the open request, so the arrow keys keep moving the
        ' selection.
        EditTextAndICS(Description)
        Me.lvwForms.Focus()
    End Sub

    ''' <summary>
    ''' Turns a description into a full path under the documents folder and acts on its lower-cased
    ''' extension. An extension other than doc, txt or pdf opens nothing.
    ''' </summary>
    Private Sub EditTextAndICS(ByVal description As String)
        Dim FileName As String = GetICSOrTextFileName(description)
        If Not (FileName = vbNullString) And Not (FileName = "") Then
            Dim FullName As String
            FullName = FileOperations.CombinePathAndBaseFileName(Globals.ApplicationFolder, Globals.FolderDOCForms, FileName)
            Select Case FileOperations.GetExtension(FullName).ToLower
                Case "doc"
                    MyWORD.OpenWordDocument(FullName)
                Case "txt"
                    ' A text file whose description starts with report, in any letter case, goes
                    ' to the shell's default handler through Process.Start; any other text file
                    ' goes to MyWORD.OpenTextDocument.
                    If description.Length > 6 And description.Substring(0, 6).ToLower = "report" Then
                        System.Diagnostics.Process.Start(FullName)
                    Else
                        MyWORD.OpenTextDocument(FullName)
                    End If
                Case "pdf"
                    MyWORD.OpenPDFDocument(FullName)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Searches FilesDOC, for a row listed as DOC, before FilesPDF and returns the first match, so
    ''' a description found in both arrays opens the file of the selected row's format. Returns
    ''' vbNullString when nothing matches, and EditTextAndICS then opens nothing.
    ''' </summary>
    Private Function GetICSOrTextFileName(ByVal Description As String) As String
        ' This loop needs a selected row, because And reads SelectedItems(0) on every pass;
        ' DoOpenClick has already checked that a row is selected.
        For j As Integer = 0 To NumberOfFilesDOC - 1
            If FilesDOC(j).Description = Description And Me.lvwForms.SelectedItems(0).SubItems(1).Text = "DOC" Then
                Return FilesDOC(j).FileName
            End If
        Next j
        ' For a PDF row the DOC loop never matches, so the search reaches this loop even when a
        ' DOC entry shares the description.
        For i As Integer = 0 To NumberOfFilesPDF - 1
            If FilesPDF(i).Description = Description Then
                Return FilesPDF(i).FileName
            End If
        Next i
        Return vbNullString
    End Function

    ''' <summary>
    ''' KeyUp fires after the list has moved the selection, so the summary follows the arrow keys.
    ''' This handler and rtbForms_KeyUp both run for each key released in the list.
    ''' </summary>
    Private Sub lvwForms_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvwForms.KeyUp
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then Me.DoClick()
    End Sub

    ''' <summary>
    ''' DoClick runs first, so the edit button reflects the double-clicked row before the open
    ''' decision. A row whose viewer is absent therefore opens nothing.
    ''' </summary>
    Private Sub lvwForms_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwForms.DoubleClick
        Me.DoClick()
        If Me.btnEdit.Enabled Then Me.DoOpenClick()
    End Sub

    ''' <summary>
    ''' Point size of the summary box font, changed in steps of one.
    ''' </summary>
    Private FontSize As Integer = 9

    Private Sub rtbForms_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbForms.KeyUp, lvwForms.KeyUp
        If e.Control And e.KeyCode = Keys.D Then                                        'decrease the font
            If FontSize > Globals.MinimumFontSize Then
                FontSize -= 1
                Me.rtbForms.Font = New System.Drawing.Font("Arial", FontSize, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            End If
        End If
        If e.Control And e.KeyCode = Keys.I Then                                        'increase the font
            If FontSize < Globals.MaximumFontSize Then
                FontSize += 1
                Me.rtbForms.Font = New System.Drawing.Font("Arial", FontSize, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Direction flags for column sorting, both starting as ascending. FormsSummaryAscending
    ''' governs column 0 and FormsDescriptionAscending governs column 1.
    ''' </summary>
    Private FormsDescriptionAscending As Boolean = True
    Private FormsSummaryAscending As Boolean = True
    ''' <summary>
    ''' A click on either column re-sorts the rows by that column; other column indexes are ignored.
    ''' </summary>
    Private Sub lvwForms_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwForms.ColumnClick
        Select Case e.Column
            Case 0
                Me.UpdateFormsByColumn(0)
            Case 1
                Me.UpdateFormsByColumn(1)
        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds the list sorted by one column. Every row is copied into a FormsString, and the
    ''' ArrayList is sorted with the comparer chosen by column and direction flag. The flag is then
    ''' flipped, so the next click on the same column reverses the order, and the view is cleared
    ''' and refilled in the sorted order. The first click on the format column sorts ascending and
    ''' the second descending.
    ''' </summary>
    Private Sub UpdateFormsByColumn(ByVal column As Integer)
        Dim LL As New ArrayList
        Dim LLItem As FormsString
        Dim LVWItem As System.Windows.Forms.ListViewItem
        Dim Row As Integer

        For Row = 0 To Me.lvwForms.Items.Count - 1
            LVWItem = Me.lvwForms.Items(Row)
            For i As Integer = 0 To LVWItem.SubItems.Count - 1
                Select Case i
                    Case 0
                        LLItem.Summary = LVWItem.SubItems(i).Text
                    Case 1
                        LLItem.FileType = LVWItem.SubItems(i).Text
                End Select
            Next
            ' Adding a structure to an ArrayList stores a boxed copy. LLItem is reset afterwards
            ' so that a row without a format subitem cannot inherit the previous row's format.
            LL.Add(LLItem)
            LLItem = New FormsString
        Next

        Select Case column
            Case 0
                If Me.FormsSummaryAscending Then
                    LL.Sort(New CompareDOCSSummaryAscending)
                Else
                    LL.Sort(New CompareDOCSSummaryDescending)
                End If
                Me.FormsSummaryAscending = Not Me.FormsSummaryAscending
            Case 1
                If Me.FormsDescriptionAscending Then
                    LL.Sort(New CompareDOCSFileTypeAscending)
                Else
                    LL.Sort(New CompareDOCSFileTypeDescending)
                End If
                Me.FormsDescriptionAscending = Not Me.FormsDescriptionAscending
        End Select

        ' Clear removes the column headers as well as the rows, so AddTitles must put both columns
        ' back before any rows are added.
        Me.lvwForms.Clear()
        Me.AddTitles()
        Dim LLName As IEnumerator = LL.GetEnumerator
        Row = 0
        ' Rows go back in sorted order. Load and both filter routines leave Sorting at None, so
        ' the list keeps this order.
        While LLName.MoveNext
            With Me.lvwForms.Items
                LVWItem = .Add(CType(LLName.Current, FormsString).Summary)
                LVWItem.SubItems.Add(CType(LLName.Current, FormsString).FileType)
            End With
        End While
        Me.lvwForms.Update()
        Me.lvwForms.Focus()
        ' The previous selection is lost when the list is re-sorted. The first row is selected and
        ' its summary shown, when there is one.
        If Me.lvwForms.Items.Count > 0 Then Me.lvwForms.Items(0).Selected = True
        Me.lvwForms.Select()
        Me.DoClick()

    End Sub

    ''' <summary>
    ''' Adds headers 220 and 75 wide, with the first header text padded by spaces. These are new
    ''' header objects, unlike the designer's ColumnHeader1 and ColumnHeader2, which the filter
    ''' routines re-add.
    ''' </summary>
    Private Sub AddTitles()
        Me.lvwForms.Columns.Add("                Click Item to Select", 220, HorizontalAlignment.Left)
        Me.lvwForms.Columns.Add("Format", 75, HorizontalAlignment.Left)
    End Sub

    ''' <summary>
    ''' Fills FilesDOC slots 0 to 25. The role and filter lists refer to entries by slot number, so
    ''' moving an entry changes which views show it. Description is the lookup key for the summary
    ''' and open routines, so two entries with the same Description would show the summary of the
    ''' last one but open the file of the first.
    ''' </summary>
    Public Shared Sub InitializeFilesDOC()

        FilesDOC(0).FileName = "Urgency Determination Worksheet.doc"
        FilesDOC(0).Description = "Urgency Determination Worksheet"
        FilesDOC(0).Summary = "This is a blank Urgency Determination Worksheet that is taken with permission from Morgan Tally's 'Search Management Systems Workbook'."

        FilesDOC(1).FileName = "Scenario Worksheet.doc"
        FilesDOC(1).Description = "Scenario Worksheet"
        FilesDOC(1).Summary = "This is a blank Scenario Worksheet that is taken with permission from Morgan Tally's 'Search Management Systems Workbook'."

        ' Shares its Description with FilesPDF slot 16, so the format column, not the text,
        ' decides which of the two entries a row resolves to.
        FilesDOC(2).FileName = "Incident Response Checklist-Reese.doc"
        FilesDOC(2).Description = "Incident Response Checklist"
        FilesDOC(2).Summary = "A two-page document written by Jordan Reese, Denali National Park and Preserve, Alaska." & vbCrLf & vbCrLf & "A checklist of items to be performed by the IC from the moment the subject is reported missing." & vbCrLf & vbCrLf & "Reprinted with permission."

        ' Its Description differs from Clue Log Form in FilesPDF slot 2, so the two entries
        ' resolve by text alone.
        FilesDOC(3).FileName = "sar134 CLUE LOG1.doc"
        FilesDOC(3).Description = "Clue Log Form (Word)"
        FilesDOC(3).Summary = "Clue Log Form (SAR 134)" & vbCrLf & vbCrLf & "This is a blank form for logging all clues. Designed by the Bay Area Search and Rescue Council (www.basarc.org), and " & "reprinted with permission."

        FilesDOC(4).FileName = "agendas.doc"
        FilesDOC(4).Description = "Agendas"
        FilesDOC(4).Summary = "Contains suggested ground rules and agendas for Incident Briefing, Initial Unified Command Meeting, Unified Command Objectives Meeting, Command And General Staff Meeting, Tactics Meeting, Planning Meeting, and Operations Briefing.    "

        FilesDOC(5).FileName = "OPERATIONAL PERIOD BRIEFING.doc"
        FilesDOC(5).Description = "Operational Period Briefing"
        FilesDOC(5).Summary = "A suggested agenda for the Operational Period Briefing."

        FilesDOC(6).FileName = "SAFETY OFFICER KIT.doc"
        FilesDOC(6).Description = "Safety Officer Kit"
        FilesDOC(6).Summary = "Suggested items for a Safety Officer’s Kit."

        FilesDOC(7).FileName = "INCIDENT ACTION PLAN CHECKLIST.doc"
        FilesDOC(7).Description = "Incident Action Plan Checklist"
        FilesDOC(7).Summary = "A checklist for the IAP."

        FilesDOC(8).FileName = "PLANNING MEETING AGENDA.doc"
        FilesDOC(8).Description = "Planning Meeting Agenda"
        FilesDOC(8).Summary = "A suggested agenda for the Planning Meeting."

        FilesDOC(9).FileName = "GUIDELINES FOR WRITING SMART OBJECTIVES.doc"
        FilesDOC(9).Description = "Guidelines For Writing SMART Objectives"
        FilesDOC(9).Summary = "Specific, Measurable, Action Oriented, Realistic, Time Sensitive."

        FilesDOC(10).FileName = "STRATEGY MEETING AGENDA.doc"
        FilesDOC(10).Description = "Strategy Meeting Agenda"
        FilesDOC(10).Summary = "A suggested agenda for the Strategy Meeting."

        FilesDOC(11).FileName = "DEMOBILIZATION PLANNING.doc"
        FilesDOC(11).Description = "Demobilization Planning"
        FilesDOC(11).Summary = "What information is needed? Who provides?"

        FilesDOC(12).FileName = "Liaison Officer Job Aid.doc"
        FilesDOC(12).Description = "Liaison Officer Job Aid"
        FilesDOC(12).Summary = "This document is a job aid for the Liaison Officer.  It contains a summary of the position, suggested support materials, a general task checklist, an Assisting/Cooperating Agency Roster, a Stakeholder Group Roster, together with an input/output matrix to assist the Liaison Officer with obtaining information from other ICS positions and providing information to ICS positions."

        FilesDOC(13).FileName = "LIAISON OFFICER TOOLKIT.doc"
        FilesDOC(13).Description = "Liaison Officer Kit"
        FilesDOC(13).Summary = "Suggested items for a Liaison Officer’s Kit."

        FilesDOC(14).FileName = "CODE OF CONDUCT FOR STRIKE TEAMS.doc"
        FilesDOC(14).Description = "Code Of Conduct For Strike Teams"
        FilesDOC(14).Summary = "Suggestions on how members of strike teams and task forces should conduct themselves."

        FilesDOC(15).FileName = "DEBRIEFING DUTIES.doc"
        FilesDOC(15).Description = "Division/Group Supervisor Debriefing Duties"
        FilesDOC(15).Summary = "A list of who should be debriefed and what should be covered by the Division/Group Supervisor."

        FilesDOC(16).FileName = "DIVISIONAL BRIEFING.doc"
        FilesDOC(16).Description = "Divisional Briefing"
        FilesDOC(16).Summary = "Briefing responsibilities of the Division/Group Supervisor."

        FilesDOC(17).FileName = "STRIKE TEAM KIT.doc"
        FilesDOC(17).Description = "Strike Team Kit"
        FilesDOC(17).Summary = "Suggested items for a Strike Team Kit."

        FilesDOC(18).FileName = "TACTICS MEETING AGENDA.doc"
        FilesDOC(18).Description = "Tactics Meeting Agenda"
        FilesDOC(18).Summary = "A suggested agenda for the Tactics Meeting."

        FilesDOC(19).FileName = "AARTipsTacticsSheet.doc"
        FilesDOC(19).Description = "After Action Review"
        FilesDOC(19).Summary = "After Action Review (AAR) Tips & Tactics."

        FilesDOC(20).FileName = "LPQLong.doc"
        FilesDOC(20).Description = "Lost Person Questionnaire (NPS)"
        FilesDOC(20).Summary = "A National Park Service Form" & vbCrLf & vbCrLf & "This is a blank Lost Person Questionnaire (sometimes called the 'long form')."

        FilesDOC(21).FileName = "SPQ.doc"
        FilesDOC(21).Description = "Separated Party Questionnaire (NPS)"
        FilesDOC(21).Summary = "A National Park Service Form" & vbCrLf & vbCrLf & "This is a blank Separated Party Questionnaire form (sometimes called the 'short' or 'thumbnail' form).  Used in place of the 'long form' when a report of a missing person initially comes in.  If the person doesn't show up soon, the short form feeds into the long form."

        FilesDOC(22).FileName = "sign-meeting.doc"
        FilesDOC(22).Description = "Signs - Meetings"
        FilesDOC(22).Summary = "This is a series of signs that can be printed to identify various meetings, such as the Tactics Meeting, the Planning Meeting, Command and General Staff Meeting, etc."
        FilesDOC(23).FileName = "signs-function.doc"
        FilesDOC(23).Description = "Signs - Function"
        FilesDOC(23).Summary = "This is a series of signs that can be printed to identify various functions, such as Command, Liaison, Safety, Information, Operations, Planning, etc."

        FilesDOC(24).FileName = "Delegation of Authority Letter.doc"
        FilesDOC(24).Description = "Delegation of Authority Sample"
        FilesDOC(24).Summary = "A sample Delegation of Authority Letter."
        FilesDOC(25).FileName = "Subject Information Sheet Blank.doc"
        FilesDOC(25).Description = "Missing Person Flyer"
        FilesDOC(25).Summary = "A sample Missing Person Flyer, included with permission from Jamie Corwin."
    End Sub

    ''' <summary>
    ''' Fills FilesPDF slots 0 to 19 under the same slot and Description rules as
    ''' InitializeFilesDOC. The lookups test no format for a PDF row, so a PDF row always resolves
    ''' by its description alone.
    ''' </summary>
    Public Shared Sub InitializeFilesPDF()

        FilesPDF(0).FileName = "Urgency.pdf"
        FilesPDF(0).Description = "Urgency Rating Chart"
        FilesPDF(0).Summary = "This chart is used to evaluate the relative search urgency of the incident."

        FilesPDF(1).FileName = "GCP Search Mgmt Action Plan- Revised 12-24-2005.pdf"
        FilesPDF(1).Description = "Search Management Action Plan"
        FilesPDF(1).Summary = "An excellent timeline tool, developed at the Grand Canyon National Park, " & _
        "designed to cover the Initial, Concurrent, and Successive actions of a search. " & vbCr & vbCr & _
        "Reprinted with permission Casey Holloway & Robin Marsh - All Rights Reserved."

        FilesPDF(2).FileName = "sar134 CLUE LOG1.pdf"
        FilesPDF(2).Description = "Clue Log Form"
        FilesPDF(2).Summary = "Clue Log Form (SAR 134)" & vbCrLf & vbCrLf & "This is a blank form for logging all clues. Designed by the Bay Area Search and Rescue Council (www.basarc.org), and " & "reprinted with permission."

        FilesPDF(3).FileName = "sar1351 Clue Rpt form.pdf"
        FilesPDF(3).Description = "Clue Report Form"
        FilesPDF(3).Summary = "Clue Report Form (SAR 135)" & vbCrLf & vbCrLf & "This is a blank form for reporting individual clues. Designed by the Bay Area Search and Rescue Council (www.basarc.org), and " & "reprinted with permission."

        FilesPDF(4).FileName = "SAR_Symb.pdf"
        FilesPDF(4).Description = "SAR Map Symbols"
        FilesPDF(4).Summary = "Suggested symbols for placement on base map."

        FilesPDF(5).FileName = "INCIDENT COMMAND POST CHECKLIST.pdf"
        FilesPDF(5).Description = "Incident Command Post Checklist"
        FilesPDF(5).Summary = "The checklist helps you to establish an Incident Command Post " & _
        "that provides the incident command team with a proper facility and equipment to perform their job. The list contains " & _
        "information on ICP site selection, setup and operating requirements, and equipment requirements. " & _
        "The list is not inclusive, but it will get you started in the right direction."

        FilesPDF(6).FileName = "SCORPA.pdf"
        FilesPDF(6).Description = "SCORPA"
        FilesPDF(6).Summary = "Size Up, Contingencies, Objectives, Resources, Plan, Act."

        FilesPDF(7).FileName = "InvestigativeList.pdf"
        FilesPDF(7).Description = "Investigative Task List"
        FilesPDF(7).Summary = "A list of suggested items, taken from Win CASIE III, that should be considered by the investigative branch of the search."

        FilesPDF(8).FileName = "Expectations.pdf"
        FilesPDF(8).Description = "Expectations"
        FilesPDF(8).Summary = "A list of the expectations of the Command and General Staff."

        FilesPDF(9).FileName = "LOST PERSON QUESTIONAIRE SHORT SEARCH DATA ONLY.pdf"
        FilesPDF(9).Description = "Lost Person Questionnaire: Search Data Only"
        FilesPDF(9).Summary = "A Lost Person Questionnaire containing search data only by Taylor Brennan."

        FilesPDF(10).FileName = "LOST PERSON QUESTIONNAIRE FULL 6 PAGES.pdf"
        FilesPDF(10).Description = "Lost Person Questionnaire: Full"
        FilesPDF(10).Summary = "A 6-page Lost Person Questionnaire prepared by Taylor Brennan."

        FilesPDF(11).FileName = "LPB.pdf"
        FilesPDF(11).Description = "Lost Person Behavior"
        FilesPDF(11).Summary = "Lost Person Behavior by groups. Courtesy of Avery Lund, as quoted in NASAR's 'Managing The Lost Person Incident'."

        FilesPDF(12).FileName = "NavigationBriefing.pdf"
        FilesPDF(12).Description = "Navigation Briefing"
        FilesPDF(12).Summary = "Navigation Information Briefing Sheet" & vbCrLf & vbCrLf & "A one-page briefing sheet written by Quinn Harlow, Coconino County Sheriff's Office, Search and Rescue Unit, Flagstaff, Arizona." & vbCrLf & vbCrLf & "Reprinted with permission."

        FilesPDF(13).FileName = "heatwave.pdf"
        FilesPDF(13).Description = "Heat Wave"
        FilesPDF(13).Summary = "Heat Wave" & vbCrLf & vbCrLf & "A document that contains Heat Disorder Symptoms, Heat Wave Safety Tips, and a Heat Index Chart." & vbCrLf & vbCrLf & "Produced as a cooperative effort of NOAA’s National Weather Service, the Federal Emergency Management Agency, and the American Red Cross."

        FilesPDF(14).FileName = "windchill.pdf"
        FilesPDF(14).Description = "Windchill"
        FilesPDF(14).Summary = "Windchill" & vbCrLf & vbCrLf & "A windchill chart produced by NOAA’s National Weather Service." & vbCrLf & vbCrLf

        FilesPDF(15).FileName = "TAF 2005.pdf"
        FilesPDF(15).Description = "Task Assignment Form"
        FilesPDF(15).Summary = "Task Assignment Form" & vbCrLf & vbCrLf & "A SAR team assignment and debriefing form from Virginia Search & Rescue Council Inc., included with permission from Jamie Corwin." & vbCrLf & vbCrLf

        ' Same Description as FilesDOC slot 2. Both entries can appear in one view, as in the
        ' Checklists filter, which picks DOC slot 2 and PDF slot 16.
        FilesPDF(16).FileName = "Incident Response Checklist-Reese.pdf"
        FilesPDF(16).Description = "Incident Response Checklist"
        FilesPDF(16).Summary = "A two-page document written by Jordan Reese, Denali National Park and Preserve, Alaska." & vbCrLf & vbCrLf & "A checklist of items to be performed by the IC from the moment the subject is reported missing." & vbCrLf & vbCrLf & "Reprinted with permission."

        FilesPDF(17).FileName = "MapDatums.pdf"
        FilesPDF(17).Description = "Information On Map Datums"
        FilesPDF(17).Summary = "Map Datums For SAR Planning and Operations" & vbCrLf & vbCrLf & "A one-page document written by Quinn Harlow, Coconino County Sheriff's Office, Search and Rescue Unit, Flagstaff, Arizona." & vbCrLf & vbCrLf & "Discusses Finding Map or GPS Datums; Common Datums; and Maps, Datums, and SAR Resources." & vbCrLf & vbCrLf & "Reprinted with permission."

        FilesPDF(18).FileName = "NavigationInfo.pdf"
        FilesPDF(18).Description = "Navigation Information"
        FilesPDF(18).Summary = "Navigation Information for SAR Planners and SAR Field Operations" & vbCrLf & vbCrLf & "A one-page document written by Quinn Harlow, Coconino County Sheriff's Office, Search and Rescue Unit, Flagstaff, Arizona." & vbCrLf & vbCrLf & "Summarizes common map and GPS coordinate formats." & vbCrLf & vbCrLf & "Reprinted with permission."

        FilesPDF(19).FileName = "ICS2010Comments.pdf"
        FilesPDF(19).Description = "Comments on the 2010 ICS Forms"
        FilesPDF(19).Summary = "A three-page document written by Riley Stanton." & vbCrLf & vbCrLf & "Attempts to summarize the changes between the old ICS Forms and the new 2010 ICS Forms."


    End Sub


#Region " Context Menus "

    ''' <summary>
    ''' Returns to the full list. Clear drops the rows and headers and the designer headers are put
    ''' back. PopulateLVW runs with ascending sorting between BeginUpdate and EndUpdate, so the view
    ''' repaints once. Sorting is then turned off so column clicks can reorder the rows, and the
    ''' title goes back to the unfiltered one.
    ''' </summary>
    Private Sub mnuAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAll.Click

        Me.lvwForms.Clear()
        Me.lvwForms.Sorting = SortOrder.Ascending
        Me.lvwForms.BeginUpdate()
        Me.lvwForms.Columns.AddRange(New Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.PopulateLVW()
        Me.lvwForms.EndUpdate()
        Me.lvwForms.Update()
        Me.lvwForms.EnsureVisible(0)
        Me.lvwForms.Items(0).Selected = True
        Me.lvwForms.Sorting = SortOrder.None
        Me.lvwForms.Select()
        Me.Text = " Documents "
        DoClick()

    End Sub
    ''' <summary>
    ''' Each filter handler passes its CM list pair and the clicked item's caption in brackets, so
    ''' sender is expected to be a MenuItem.
    ''' </summary>
    Private Sub mnuClues_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClues.Click
        DoCM(Me.CMCluesPDF, Me.CMCluesDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub
    ''' <summary>
    ''' Rebuilds the list from one pair of filter lists the same way Load does for a role: both are
    ''' copied into GenericPDF and GenericDocs and PopulateLVWGeneric is called. Sorting is
    ''' ascending during the fill and off afterwards, so later column clicks control the order.
    ''' </summary>
    Private Sub DoCM(ByVal listPDF() As Integer, ByVal listDOC() As Integer, ByVal title As String)

        Me.lvwForms.Clear()
        Me.lvwForms.Sorting = SortOrder.Ascending
        Me.lvwForms.BeginUpdate()
        Me.lvwForms.Columns.AddRange(New Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        ' As in Load, an empty list gives a zero-length copy and adds no rows of that format.
        ReDim Me.GenericPDF(listPDF.Length - 1)
        For i As Integer = 0 To listPDF.Length - 1
            Me.GenericPDF(i) = listPDF(i)
        Next
        ReDim Me.GenericDocs(listDOC.Length - 1)
        For i As Integer = 0 To listDOC.Length - 1
            Me.GenericDocs(i) = listDOC(i)
        Next
        Me.PopulateLVWGeneric()

        Me.lvwForms.EndUpdate()
        Me.lvwForms.Update()
        ' As in Load, a filter that yields no row leaves nothing to show or select.
        If Me.lvwForms.Items.Count > 0 Then
            Me.lvwForms.EnsureVisible(0)
            Me.lvwForms.Items(0).Selected = True
        End If
        Me.lvwForms.Sorting = SortOrder.None
        Me.lvwForms.Select()
        ' The title joins a fixed prefix with the bracketed caption, so a menu item captioned Kits
        ' gives ICS Forms (Kits).
        Me.Text = " ICS Forms " & title
        DoClick()

    End Sub
    ''' <summary>
    ''' Agendas pick only DOC slots, so this filter shows nothing when WordExists is false.
    ''' </summary>
    Private Sub mnuAgendas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAgendas.Click
        DoCM(Me.CMAgendasPDF, Me.CMAgendasDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub
    Private Sub mnuBriefDebrief_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBriefDebrief.Click
        DoCM(Me.CMBriefPDF, Me.CMBriefDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub
    Private Sub mnuChecklists_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuChecklists.Click
        DoCM(Me.CMChecklistPDF, Me.CMChecklistDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub
    ''' <summary>
    ''' LPQ mixes DOC slots 20, 21 and 25 with PDF slots 9 and 10; when WordExists is false only the
    ''' two PDF questionnaires remain.
    ''' </summary>
    Private Sub mnuLPQ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLPQ.Click
        DoCM(Me.CMLPQPDF, Me.CMLPQDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub
    ''' <summary>
    ''' Kits pick only DOC slots 6, 12, 13 and 17, so without WordExists the list is empty.
    ''' </summary>
    Private Sub mnuKits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuKits.Click
        DoCM(Me.CMKitsPDF, Me.CMKitsDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub
    ''' <summary>
    ''' Signs pick only DOC slots 22 and 23, so without WordExists the list is empty.
    ''' </summary>
    Private Sub mnuSigns_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSigns.Click
        DoCM(Me.CMSignsPDF, Me.CMSignsDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub
    Private Sub mnuWorksheets_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWorksheets.Click
        DoCM(Me.CMWorksheetsPDF, Me.CMWorksheetsDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub
    Private Sub mnuPlans_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPlans.Click
        DoCM(Me.CMPlansPDF, Me.CMPlansDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub
    Private Sub mnuUrgency_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuUrgency.Click
        DoCM(Me.CMUrgencyPDF, Me.CMUrgencyDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub
    ''' <summary>
    ''' Navigation picks only PDF slots 12, 17 and 18, so it lists the same rows whether or not
    ''' WordExists is true.
    ''' </summary>
    Private Sub mnuNavigation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNavigation.Click
        DoCM(Me.CMNavigationPDF, Me.CMNavigationDocs, "(" & CType(sender, MenuItem).Text & ")")
    End Sub

#End Region


End Class
