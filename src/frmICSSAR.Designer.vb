Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Xml.XPath
Imports System.io
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Math
Imports ExtListView.ExtListView


Partial Public Class frmICSSAR
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmICSSAR))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistIC = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistICDOC = New System.Windows.Forms.MenuItem
        Me.mnuPlanningPIC = New System.Windows.Forms.MenuItem
        Me.mnuICSWheelIC = New System.Windows.Forms.MenuItem
        Me.mnuExpectationsIC = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsIC = New System.Windows.Forms.MenuItem
        Me.mnuICSIC = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistPIO = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistPIODOC = New System.Windows.Forms.MenuItem
        Me.mnuExpectationsPIO = New System.Windows.Forms.MenuItem
        Me.mnuICSPIO = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklisSOFR = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklisSOFRDOC = New System.Windows.Forms.MenuItem
        Me.mnuExpectationsSOFR = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsSOFR = New System.Windows.Forms.MenuItem
        Me.mnuICSSOFR = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklisLOFR = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklisLOFRDOC = New System.Windows.Forms.MenuItem
        Me.mnuExpectationsLOFR = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsLOFR = New System.Windows.Forms.MenuItem
        Me.mnuICSLOFR = New System.Windows.Forms.MenuItem
        Me.mnuExpectationsCommand = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsCommand = New System.Windows.Forms.MenuItem
        Me.mnuICSCommand = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistOSC = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistOSCDOC = New System.Windows.Forms.MenuItem
        Me.mnuPlanningPOSC = New System.Windows.Forms.MenuItem
        Me.mnuICSWheelOSC = New System.Windows.Forms.MenuItem
        Me.mnuExpectationsOSC = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsOSC = New System.Windows.Forms.MenuItem
        Me.mnuICSOSC = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistOPBD = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistOPBDDOC = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsOPBD = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistAOBD = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistAOBDDOC = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsAOBD = New System.Windows.Forms.MenuItem
        Me.mnuICSOSCAOBD = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistDIVS = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistDIVSDOC = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsDIVS = New System.Windows.Forms.MenuItem
        Me.MenuItem31 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistSTAM = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistSTAMDOC = New System.Windows.Forms.MenuItem
        Me.MenuItem34 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistSTTF = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistSTTFDOC = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsSTTF = New System.Windows.Forms.MenuItem
        Me.mnuICSSTTF = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsOperations = New System.Windows.Forms.MenuItem
        Me.mnuICSOperations = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem38 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistPSC = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistPSCDOC = New System.Windows.Forms.MenuItem
        Me.mnuPlanningPPSC = New System.Windows.Forms.MenuItem
        Me.mnuICSWheelPSC = New System.Windows.Forms.MenuItem
        Me.mnuExpectationsPSC = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsPSC = New System.Windows.Forms.MenuItem
        Me.mnuICSPSC = New System.Windows.Forms.MenuItem
        Me.MenuItem45 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistRESL = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistRESLDOC = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsRESL = New System.Windows.Forms.MenuItem
        Me.mnuICSRESL = New System.Windows.Forms.MenuItem
        Me.mnuRunSARTCards = New System.Windows.Forms.MenuItem
        Me.MenuItem46 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistSITL = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistSITLDOC = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsSITL = New System.Windows.Forms.MenuItem
        Me.mnuICSSITL = New System.Windows.Forms.MenuItem
        Me.mnuRunClueManager = New System.Windows.Forms.MenuItem
        Me.mnuRunWinCASIEIII = New System.Windows.Forms.MenuItem
        Me.MenuItem47 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistDMOB = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistDMOBDOC = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsDMOB = New System.Windows.Forms.MenuItem
        Me.mnuICSDMOB = New System.Windows.Forms.MenuItem
        Me.MenuItem48 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistDUL = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistDULDOC = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsDUL = New System.Windows.Forms.MenuItem
        Me.mnuICSDUL = New System.Windows.Forms.MenuItem
        Me.MenuItem49 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistTHSP = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistTHSPDOC = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsPlanning = New System.Windows.Forms.MenuItem
        Me.mnuICSPlanning = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem67 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistLSC = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistLSCDOC = New System.Windows.Forms.MenuItem
        Me.mnuPlanningPLSC = New System.Windows.Forms.MenuItem
        Me.mnuICSWheelLSC = New System.Windows.Forms.MenuItem
        Me.mnuExpectationsLSC = New System.Windows.Forms.MenuItem
        Me.mnuICSLSC = New System.Windows.Forms.MenuItem
        Me.MenuItem73 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistSVBD = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistSVBDDOC = New System.Windows.Forms.MenuItem
        Me.MenuItem76 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistCOML = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistCOMLDOC = New System.Windows.Forms.MenuItem
        Me.mnuICSCOML = New System.Windows.Forms.MenuItem
        Me.MenuItem80 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistMEDL = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistMEDLDOC = New System.Windows.Forms.MenuItem
        Me.mnuICSMEDL = New System.Windows.Forms.MenuItem
        Me.MenuItem84 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistFDUL = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistFDULDOC = New System.Windows.Forms.MenuItem
        Me.MenuItem87 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistSUBD = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistSUBDDOC = New System.Windows.Forms.MenuItem
        Me.MenuItem90 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistSPUL = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistSPULDOC = New System.Windows.Forms.MenuItem
        Me.MenuItem93 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistFACL = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistFACLDOC = New System.Windows.Forms.MenuItem
        Me.MenuItem96 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistGSUL = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistGSULDOC = New System.Windows.Forms.MenuItem
        Me.mnuICSGSUL = New System.Windows.Forms.MenuItem
        Me.mnuICSLogistics = New System.Windows.Forms.MenuItem
        Me.mnuFinance = New System.Windows.Forms.MenuItem
        Me.MenuItem100 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistFSC = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistFSCDOC = New System.Windows.Forms.MenuItem
        Me.mnuPlanningPFSC = New System.Windows.Forms.MenuItem
        Me.mnuICSWheelFSC = New System.Windows.Forms.MenuItem
        Me.mnuExpectationsFSC = New System.Windows.Forms.MenuItem
        Me.mnuICSFSC = New System.Windows.Forms.MenuItem
        Me.MenuItem106 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistTIME = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistTIMEDOC = New System.Windows.Forms.MenuItem
        Me.MenuItem107 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistPROC = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistPROCDOC = New System.Windows.Forms.MenuItem
        Me.MenuItem108 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistCOMP = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistCOMPDOC = New System.Windows.Forms.MenuItem
        Me.mnuICSCOMP = New System.Windows.Forms.MenuItem
        Me.MenuItem109 = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistCOST = New System.Windows.Forms.MenuItem
        Me.mnuPositionChecklistCOSTDOC = New System.Windows.Forms.MenuItem
        Me.mnuICSCOST = New System.Windows.Forms.MenuItem
        Me.mnuICSFFinance = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.mnuDocumentsINV = New System.Windows.Forms.MenuItem
        Me.mnuRunClueManager1 = New System.Windows.Forms.MenuItem
        Me.mnuICSFormsAll = New System.Windows.Forms.MenuItem
        Me.mnuDocuments = New System.Windows.Forms.MenuItem
        Me.mnuExternalDocs = New System.Windows.Forms.MenuItem
        Me.mnuFEMA = New System.Windows.Forms.MenuItem
        Me.mnuFEMAICS100 = New System.Windows.Forms.MenuItem
        Me.mnuFEMAICS200 = New System.Windows.Forms.MenuItem
        Me.mnuFEMANIMS = New System.Windows.Forms.MenuItem
        Me.mnuICSFormsWorkbook = New System.Windows.Forms.MenuItem
        Me.mnuICSResourceCenter = New System.Windows.Forms.MenuItem
        Me.mnuICSStyleForms = New System.Windows.Forms.MenuItem
        Me.mnuNCMEC = New System.Windows.Forms.MenuItem
        Me.mnuNCMECMolestors = New System.Windows.Forms.MenuItem
        Me.mnuNCMECMolestorsAbduct = New System.Windows.Forms.MenuItem
        Me.mnuMCMECMissingandAbductedChildren = New System.Windows.Forms.MenuItem
        Me.mnuNCMECInvestigativeChecklist = New System.Windows.Forms.MenuItem
        Me.mnuNCMECWhenYourChildisMissing = New System.Windows.Forms.MenuItem
        Me.mnuMyDocs = New System.Windows.Forms.MenuItem
        Me.mnuAdEdit = New System.Windows.Forms.MenuItem
        Me.mnuView = New System.Windows.Forms.MenuItem
        Me.mnuSoftware = New System.Windows.Forms.MenuItem
        Me.mnuDlCM = New System.Windows.Forms.MenuItem
        Me.mnuDlGEOTRANS = New System.Windows.Forms.MenuItem
        Me.mnuDlKN = New System.Windows.Forms.MenuItem
        Me.mnuDlSARTC = New System.Windows.Forms.MenuItem
        Me.mnuDlWC3 = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.mnuDownloadDOCReader = New System.Windows.Forms.MenuItem
        Me.mnuDlPDFReader = New System.Windows.Forms.MenuItem
        Me.mnuAdobeReader = New System.Windows.Forms.MenuItem
        Me.mnuFoxit = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.mnuClueManager = New System.Windows.Forms.MenuItem
        Me.mnuDifferences = New System.Windows.Forms.MenuItem
        Me.mnuDivisionGroup = New System.Windows.Forms.MenuItem
        Me.mnuIAP = New System.Windows.Forms.MenuItem
        Me.mnuMeetings = New System.Windows.Forms.MenuItem
        Me.mnuSARTCards = New System.Windows.Forms.MenuItem
        Me.mnuWC3 = New System.Windows.Forms.MenuItem
        Me.mnuWhatIs = New System.Windows.Forms.MenuItem
        Me.mnuQuiz = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuHelpTopics = New System.Windows.Forms.MenuItem
        Me.mnuAcronymns = New System.Windows.Forms.MenuItem
        Me.mnuGlossary = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnuHistoryOfChanges = New System.Windows.Forms.MenuItem
        Me.mnuCheckForUpdates = New System.Windows.Forms.MenuItem
        Me.mnuSendEmailToICSSARAuthor = New System.Windows.Forms.MenuItem
        Me.mnuNORVAREX = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.mnuMagnifier = New System.Windows.Forms.MenuItem
        Me.mnuCredits = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.mnuFinance, Me.MenuItem20, Me.mnuICSFormsAll, Me.mnuDocuments, Me.mnuExternalDocs, Me.mnuSoftware, Me.MenuItem21, Me.mnuQuiz, Me.mnuHelp})
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem10, Me.MenuItem17, Me.MenuItem11, Me.MenuItem16, Me.mnuExpectationsCommand, Me.mnuDocumentsCommand, Me.mnuICSCommand, Me.MenuItem24, Me.mnuExit})
        Me.MenuItem2.Text = "&Command"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 0
        Me.MenuItem10.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistIC, Me.mnuPositionChecklistICDOC, Me.mnuPlanningPIC, Me.mnuICSWheelIC, Me.mnuExpectationsIC, Me.mnuDocumentsIC, Me.mnuICSIC})
        Me.MenuItem10.Text = "Incident Commander (IC)"
        '
        'mnuPositionChecklistIC
        '
        Me.mnuPositionChecklistIC.Index = 0
        Me.mnuPositionChecklistIC.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistICDOC
        '
        Me.mnuPositionChecklistICDOC.Index = 1
        Me.mnuPositionChecklistICDOC.Text = "Position Checklist (DOC)"
        '
        'mnuPlanningPIC
        '
        Me.mnuPlanningPIC.Index = 2
        Me.mnuPlanningPIC.Text = "Planning P"
        '
        'mnuICSWheelIC
        '
        Me.mnuICSWheelIC.Index = 3
        Me.mnuICSWheelIC.Text = "ICS Wheel"
        '
        'mnuExpectationsIC
        '
        Me.mnuExpectationsIC.Index = 4
        Me.mnuExpectationsIC.Text = "Expectations"
        '
        'mnuDocumentsIC
        '
        Me.mnuDocumentsIC.Index = 5
        Me.mnuDocumentsIC.Text = "Documents"
        '
        'mnuICSIC
        '
        Me.mnuICSIC.Index = 6
        Me.mnuICSIC.Text = "ICS Forms"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 1
        Me.MenuItem17.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistPIO, Me.mnuPositionChecklistPIODOC, Me.mnuExpectationsPIO, Me.mnuICSPIO})
        Me.MenuItem17.Text = "Public Information Officer (PIO)"
        '
        'mnuPositionChecklistPIO
        '
        Me.mnuPositionChecklistPIO.Index = 0
        Me.mnuPositionChecklistPIO.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistPIODOC
        '
        Me.mnuPositionChecklistPIODOC.Index = 1
        Me.mnuPositionChecklistPIODOC.Text = "Position Checklist (DOC)"
        '
        'mnuExpectationsPIO
        '
        Me.mnuExpectationsPIO.Index = 2
        Me.mnuExpectationsPIO.Text = "Expectations"
        '
        'mnuICSPIO
        '
        Me.mnuICSPIO.Index = 3
        Me.mnuICSPIO.Text = "ICS Forms"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 2
        Me.MenuItem11.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklisSOFR, Me.mnuPositionChecklisSOFRDOC, Me.mnuExpectationsSOFR, Me.mnuDocumentsSOFR, Me.mnuICSSOFR})
        Me.MenuItem11.Text = "Safety Officer (SOFR)"
        '
        'mnuPositionChecklisSOFR
        '
        Me.mnuPositionChecklisSOFR.Index = 0
        Me.mnuPositionChecklisSOFR.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklisSOFRDOC
        '
        Me.mnuPositionChecklisSOFRDOC.Index = 1
        Me.mnuPositionChecklisSOFRDOC.Text = "Position Checklist (DOC)"
        '
        'mnuExpectationsSOFR
        '
        Me.mnuExpectationsSOFR.Index = 2
        Me.mnuExpectationsSOFR.Text = "Expectations"
        '
        'mnuDocumentsSOFR
        '
        Me.mnuDocumentsSOFR.Index = 3
        Me.mnuDocumentsSOFR.Text = "Documents"
        '
        'mnuICSSOFR
        '
        Me.mnuICSSOFR.Index = 4
        Me.mnuICSSOFR.Text = "ICS Forms"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 3
        Me.MenuItem16.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklisLOFR, Me.mnuPositionChecklisLOFRDOC, Me.mnuExpectationsLOFR, Me.mnuDocumentsLOFR, Me.mnuICSLOFR})
        Me.MenuItem16.Text = "Liaison Officer (LOFR)"
        '
        'mnuPositionChecklisLOFR
        '
        Me.mnuPositionChecklisLOFR.Index = 0
        Me.mnuPositionChecklisLOFR.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklisLOFRDOC
        '
        Me.mnuPositionChecklisLOFRDOC.Index = 1
        Me.mnuPositionChecklisLOFRDOC.Text = "Position Checklist (DOC)"
        '
        'mnuExpectationsLOFR
        '
        Me.mnuExpectationsLOFR.Index = 2
        Me.mnuExpectationsLOFR.Text = "Expectations"
        '
        'mnuDocumentsLOFR
        '
        Me.mnuDocumentsLOFR.Index = 3
        Me.mnuDocumentsLOFR.Text = "Documents"
        '
        'mnuICSLOFR
        '
        Me.mnuICSLOFR.Index = 4
        Me.mnuICSLOFR.Text = "ICS Forms"
        '
        'mnuExpectationsCommand
        '
        Me.mnuExpectationsCommand.Index = 4
        Me.mnuExpectationsCommand.Text = "Expectations"
        '
        'mnuDocumentsCommand
        '
        Me.mnuDocumentsCommand.Index = 5
        Me.mnuDocumentsCommand.Text = "Documents"
        '
        'mnuICSCommand
        '
        Me.mnuICSCommand.Index = 6
        Me.mnuICSCommand.Text = "ICS Forms"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 7
        Me.MenuItem24.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 8
        Me.mnuExit.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.mnuExit.Text = "E&xit"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem7, Me.MenuItem27, Me.MenuItem22, Me.MenuItem13, Me.MenuItem31, Me.MenuItem34, Me.mnuDocumentsOperations, Me.mnuICSOperations})
        Me.MenuItem3.Text = "&Operations"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 0
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistOSC, Me.mnuPositionChecklistOSCDOC, Me.mnuPlanningPOSC, Me.mnuICSWheelOSC, Me.mnuExpectationsOSC, Me.mnuDocumentsOSC, Me.mnuICSOSC})
        Me.MenuItem7.Text = "Operations Section Chief (OSC)"
        '
        'mnuPositionChecklistOSC
        '
        Me.mnuPositionChecklistOSC.Index = 0
        Me.mnuPositionChecklistOSC.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistOSCDOC
        '
        Me.mnuPositionChecklistOSCDOC.Index = 1
        Me.mnuPositionChecklistOSCDOC.Text = "Position Checklist (DOC)"
        '
        'mnuPlanningPOSC
        '
        Me.mnuPlanningPOSC.Index = 2
        Me.mnuPlanningPOSC.Text = "Planning P"
        '
        'mnuICSWheelOSC
        '
        Me.mnuICSWheelOSC.Index = 3
        Me.mnuICSWheelOSC.Text = "ICS Wheel"
        '
        'mnuExpectationsOSC
        '
        Me.mnuExpectationsOSC.Index = 4
        Me.mnuExpectationsOSC.Text = "Expectations"
        '
        'mnuDocumentsOSC
        '
        Me.mnuDocumentsOSC.Index = 5
        Me.mnuDocumentsOSC.Text = "Documents"
        '
        'mnuICSOSC
        '
        Me.mnuICSOSC.Index = 6
        Me.mnuICSOSC.Text = "ICS Forms"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 1
        Me.MenuItem27.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistOPBD, Me.mnuPositionChecklistOPBDDOC, Me.mnuDocumentsOPBD})
        Me.MenuItem27.Text = "Operations Branch Director (OPBD)"
        '
        'mnuPositionChecklistOPBD
        '
        Me.mnuPositionChecklistOPBD.Index = 0
        Me.mnuPositionChecklistOPBD.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistOPBDDOC
        '
        Me.mnuPositionChecklistOPBDDOC.Index = 1
        Me.mnuPositionChecklistOPBDDOC.Text = "Position Checklist (DOC)"
        '
        'mnuDocumentsOPBD
        '
        Me.mnuDocumentsOPBD.Index = 2
        Me.mnuDocumentsOPBD.Text = "Documents"
        Me.mnuDocumentsOPBD.Visible = False
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 2
        Me.MenuItem22.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistAOBD, Me.mnuPositionChecklistAOBDDOC, Me.mnuDocumentsAOBD, Me.mnuICSOSCAOBD})
        Me.MenuItem22.Text = "Air Operations Branch Director (AOBD)"
        '
        'mnuPositionChecklistAOBD
        '
        Me.mnuPositionChecklistAOBD.Index = 0
        Me.mnuPositionChecklistAOBD.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistAOBDDOC
        '
        Me.mnuPositionChecklistAOBDDOC.Index = 1
        Me.mnuPositionChecklistAOBDDOC.Text = "Position Checklist (DOC)"
        '
        'mnuDocumentsAOBD
        '
        Me.mnuDocumentsAOBD.Index = 2
        Me.mnuDocumentsAOBD.Text = "Documents"
        Me.mnuDocumentsAOBD.Visible = False
        '
        'mnuICSOSCAOBD
        '
        Me.mnuICSOSCAOBD.Index = 3
        Me.mnuICSOSCAOBD.Text = "ICS Forms"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 3
        Me.MenuItem13.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistDIVS, Me.mnuPositionChecklistDIVSDOC, Me.mnuDocumentsDIVS})
        Me.MenuItem13.Text = "Division/Group Supervisor (DIVS)"
        '
        'mnuPositionChecklistDIVS
        '
        Me.mnuPositionChecklistDIVS.Index = 0
        Me.mnuPositionChecklistDIVS.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistDIVSDOC
        '
        Me.mnuPositionChecklistDIVSDOC.Index = 1
        Me.mnuPositionChecklistDIVSDOC.Text = "Position Checklist (DOC)"
        '
        'mnuDocumentsDIVS
        '
        Me.mnuDocumentsDIVS.Index = 2
        Me.mnuDocumentsDIVS.Text = "Documents"
        '
        'MenuItem31
        '
        Me.MenuItem31.Index = 4
        Me.MenuItem31.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistSTAM, Me.mnuPositionChecklistSTAMDOC})
        Me.MenuItem31.Text = "Staging Area Manager (STAM)"
        '
        'mnuPositionChecklistSTAM
        '
        Me.mnuPositionChecklistSTAM.Index = 0
        Me.mnuPositionChecklistSTAM.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistSTAMDOC
        '
        Me.mnuPositionChecklistSTAMDOC.Index = 1
        Me.mnuPositionChecklistSTAMDOC.Text = "Position Checklist (DOC)"
        '
        'MenuItem34
        '
        Me.MenuItem34.Index = 5
        Me.MenuItem34.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistSTTF, Me.mnuPositionChecklistSTTFDOC, Me.mnuDocumentsSTTF, Me.mnuICSSTTF})
        Me.MenuItem34.Text = "Strike Team/Task Force Unit Leader (STLD/TFLD)"
        '
        'mnuPositionChecklistSTTF
        '
        Me.mnuPositionChecklistSTTF.Index = 0
        Me.mnuPositionChecklistSTTF.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistSTTFDOC
        '
        Me.mnuPositionChecklistSTTFDOC.Index = 1
        Me.mnuPositionChecklistSTTFDOC.Text = "Position Checklist (DOC)"
        '
        'mnuDocumentsSTTF
        '
        Me.mnuDocumentsSTTF.Index = 2
        Me.mnuDocumentsSTTF.Text = "Documents"
        '
        'mnuICSSTTF
        '
        Me.mnuICSSTTF.Index = 3
        Me.mnuICSSTTF.Text = "ICS Forms"
        '
        'mnuDocumentsOperations
        '
        Me.mnuDocumentsOperations.Index = 6
        Me.mnuDocumentsOperations.Text = "Documents"
        '
        'mnuICSOperations
        '
        Me.mnuICSOperations.Index = 7
        Me.mnuICSOperations.Text = "ICS Forms"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem38, Me.MenuItem45, Me.MenuItem46, Me.MenuItem47, Me.MenuItem48, Me.MenuItem49, Me.mnuDocumentsPlanning, Me.mnuICSPlanning})
        Me.MenuItem4.Text = "&Planning"
        '
        'MenuItem38
        '
        Me.MenuItem38.Index = 0
        Me.MenuItem38.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistPSC, Me.mnuPositionChecklistPSCDOC, Me.mnuPlanningPPSC, Me.mnuICSWheelPSC, Me.mnuExpectationsPSC, Me.mnuDocumentsPSC, Me.mnuICSPSC})
        Me.MenuItem38.Text = "Planning Section Chief (PSC)"
        '
        'mnuPositionChecklistPSC
        '
        Me.mnuPositionChecklistPSC.Index = 0
        Me.mnuPositionChecklistPSC.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistPSCDOC
        '
        Me.mnuPositionChecklistPSCDOC.Index = 1
        Me.mnuPositionChecklistPSCDOC.Text = "Position Checklist (DOC)"
        '
        'mnuPlanningPPSC
        '
        Me.mnuPlanningPPSC.Index = 2
        Me.mnuPlanningPPSC.Text = "Planning P"
        '
        'mnuICSWheelPSC
        '
        Me.mnuICSWheelPSC.Index = 3
        Me.mnuICSWheelPSC.Text = "ICS Wheel"
        '
        'mnuExpectationsPSC
        '
        Me.mnuExpectationsPSC.Index = 4
        Me.mnuExpectationsPSC.Text = "Expectations"
        '
        'mnuDocumentsPSC
        '
        Me.mnuDocumentsPSC.Index = 5
        Me.mnuDocumentsPSC.Text = "Documents"
        '
        'mnuICSPSC
        '
        Me.mnuICSPSC.Index = 6
        Me.mnuICSPSC.Text = "ICS Forms"
        '
        'MenuItem45
        '
        Me.MenuItem45.Index = 1
        Me.MenuItem45.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistRESL, Me.mnuPositionChecklistRESLDOC, Me.mnuDocumentsRESL, Me.mnuICSRESL, Me.mnuRunSARTCards})
        Me.MenuItem45.Text = "Resource Unit Leader (RESL)"
        '
        'mnuPositionChecklistRESL
        '
        Me.mnuPositionChecklistRESL.Index = 0
        Me.mnuPositionChecklistRESL.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistRESLDOC
        '
        Me.mnuPositionChecklistRESLDOC.Index = 1
        Me.mnuPositionChecklistRESLDOC.Text = "Position Checklist (DOC)"
        '
        'mnuDocumentsRESL
        '
        Me.mnuDocumentsRESL.Index = 2
        Me.mnuDocumentsRESL.Text = "Documents"
        '
        'mnuICSRESL
        '
        Me.mnuICSRESL.Index = 3
        Me.mnuICSRESL.Text = "ICS Forms"
        '
        'mnuRunSARTCards
        '
        Me.mnuRunSARTCards.Index = 4
        Me.mnuRunSARTCards.Text = "Run SAR T-Cards"
        '
        'MenuItem46
        '
        Me.MenuItem46.Index = 2
        Me.MenuItem46.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistSITL, Me.mnuPositionChecklistSITLDOC, Me.mnuDocumentsSITL, Me.mnuICSSITL, Me.mnuRunClueManager, Me.mnuRunWinCASIEIII})
        Me.MenuItem46.Text = "Situation Unit Leader (SITL)"
        '
        'mnuPositionChecklistSITL
        '
        Me.mnuPositionChecklistSITL.Index = 0
        Me.mnuPositionChecklistSITL.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistSITLDOC
        '
        Me.mnuPositionChecklistSITLDOC.Index = 1
        Me.mnuPositionChecklistSITLDOC.Text = "Position Checklist (DOC)"
        '
        'mnuDocumentsSITL
        '
        Me.mnuDocumentsSITL.Index = 2
        Me.mnuDocumentsSITL.Text = "Documents"
        '
        'mnuICSSITL
        '
        Me.mnuICSSITL.Index = 3
        Me.mnuICSSITL.Text = "ICS Forms"
        '
        'mnuRunClueManager
        '
        Me.mnuRunClueManager.Index = 4
        Me.mnuRunClueManager.Text = "Run Clue Manager"
        '
        'mnuRunWinCASIEIII
        '
        Me.mnuRunWinCASIEIII.Index = 5
        Me.mnuRunWinCASIEIII.Text = "Run Win CASIE III"
        '
        'MenuItem47
        '
        Me.MenuItem47.Index = 3
        Me.MenuItem47.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistDMOB, Me.mnuPositionChecklistDMOBDOC, Me.mnuDocumentsDMOB, Me.mnuICSDMOB})
        Me.MenuItem47.Text = "Demob Unit Leader (DMOB)"
        '
        'mnuPositionChecklistDMOB
        '
        Me.mnuPositionChecklistDMOB.Index = 0
        Me.mnuPositionChecklistDMOB.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistDMOBDOC
        '
        Me.mnuPositionChecklistDMOBDOC.Index = 1
        Me.mnuPositionChecklistDMOBDOC.Text = "Position Checklist (DOC)"
        '
        'mnuDocumentsDMOB
        '
        Me.mnuDocumentsDMOB.Index = 2
        Me.mnuDocumentsDMOB.Text = "Documents"
        '
        'mnuICSDMOB
        '
        Me.mnuICSDMOB.Index = 3
        Me.mnuICSDMOB.Text = "ICS Forms"
        '
        'MenuItem48
        '
        Me.MenuItem48.Index = 4
        Me.MenuItem48.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistDUL, Me.mnuPositionChecklistDULDOC, Me.mnuDocumentsDUL, Me.mnuICSDUL})
        Me.MenuItem48.Text = "Documentation Unit Leader (DUL)"
        '
        'mnuPositionChecklistDUL
        '
        Me.mnuPositionChecklistDUL.Index = 0
        Me.mnuPositionChecklistDUL.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistDULDOC
        '
        Me.mnuPositionChecklistDULDOC.Index = 1
        Me.mnuPositionChecklistDULDOC.Text = "Position Checklist (DOC)"
        '
        'mnuDocumentsDUL
        '
        Me.mnuDocumentsDUL.Index = 2
        Me.mnuDocumentsDUL.Text = "Documents"
        Me.mnuDocumentsDUL.Visible = False
        '
        'mnuICSDUL
        '
        Me.mnuICSDUL.Index = 3
        Me.mnuICSDUL.Text = "ICS Forms"
        '
        'MenuItem49
        '
        Me.MenuItem49.Index = 5
        Me.MenuItem49.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistTHSP, Me.mnuPositionChecklistTHSPDOC})
        Me.MenuItem49.Text = "Technical Specialist (THSP)"
        '
        'mnuPositionChecklistTHSP
        '
        Me.mnuPositionChecklistTHSP.Index = 0
        Me.mnuPositionChecklistTHSP.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistTHSPDOC
        '
        Me.mnuPositionChecklistTHSPDOC.Index = 1
        Me.mnuPositionChecklistTHSPDOC.Text = "Position Checklist (DOC)"
        '
        'mnuDocumentsPlanning
        '
        Me.mnuDocumentsPlanning.Index = 6
        Me.mnuDocumentsPlanning.Text = "Documents"
        '
        'mnuICSPlanning
        '
        Me.mnuICSPlanning.Index = 7
        Me.mnuICSPlanning.Text = "ICS Forms"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 3
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem67, Me.MenuItem73, Me.MenuItem76, Me.MenuItem80, Me.MenuItem84, Me.MenuItem87, Me.MenuItem90, Me.MenuItem93, Me.MenuItem96, Me.mnuICSLogistics})
        Me.MenuItem5.Text = "&Logistics"
        '
        'MenuItem67
        '
        Me.MenuItem67.Index = 0
        Me.MenuItem67.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistLSC, Me.mnuPositionChecklistLSCDOC, Me.mnuPlanningPLSC, Me.mnuICSWheelLSC, Me.mnuExpectationsLSC, Me.mnuICSLSC})
        Me.MenuItem67.Text = "Logistics Section Chief (LSC)"
        '
        'mnuPositionChecklistLSC
        '
        Me.mnuPositionChecklistLSC.Index = 0
        Me.mnuPositionChecklistLSC.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistLSCDOC
        '
        Me.mnuPositionChecklistLSCDOC.Index = 1
        Me.mnuPositionChecklistLSCDOC.Text = "Position Checklist (DOC)"
        '
        'mnuPlanningPLSC
        '
        Me.mnuPlanningPLSC.Index = 2
        Me.mnuPlanningPLSC.Text = "Planning P"
        '
        'mnuICSWheelLSC
        '
        Me.mnuICSWheelLSC.Index = 3
        Me.mnuICSWheelLSC.Text = "ICS Wheel"
        '
        'mnuExpectationsLSC
        '
        Me.mnuExpectationsLSC.Index = 4
        Me.mnuExpectationsLSC.Text = "Expectations"
        '
        'mnuICSLSC
        '
        Me.mnuICSLSC.Index = 5
        Me.mnuICSLSC.Text = "ICS Forms"
        '
        'MenuItem73
        '
        Me.MenuItem73.Index = 1
        Me.MenuItem73.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistSVBD, Me.mnuPositionChecklistSVBDDOC})
        Me.MenuItem73.Text = "Service Branch Director (SVBD)"
        '
        'mnuPositionChecklistSVBD
        '
        Me.mnuPositionChecklistSVBD.Index = 0
        Me.mnuPositionChecklistSVBD.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistSVBDDOC
        '
        Me.mnuPositionChecklistSVBDDOC.Index = 1
        Me.mnuPositionChecklistSVBDDOC.Text = "Position Checklist (DOC)"
        '
        'MenuItem76
        '
        Me.MenuItem76.Index = 2
        Me.MenuItem76.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistCOML, Me.mnuPositionChecklistCOMLDOC, Me.mnuICSCOML})
        Me.MenuItem76.Text = "Communications Unit Leader (COML)"
        '
        'mnuPositionChecklistCOML
        '
        Me.mnuPositionChecklistCOML.Index = 0
        Me.mnuPositionChecklistCOML.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistCOMLDOC
        '
        Me.mnuPositionChecklistCOMLDOC.Index = 1
        Me.mnuPositionChecklistCOMLDOC.Text = "Position Checklist (DOC)"
        '
        'mnuICSCOML
        '
        Me.mnuICSCOML.Index = 2
        Me.mnuICSCOML.Text = "ICS Forms"
        '
        'MenuItem80
        '
        Me.MenuItem80.Index = 3
        Me.MenuItem80.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistMEDL, Me.mnuPositionChecklistMEDLDOC, Me.mnuICSMEDL})
        Me.MenuItem80.Text = "Medical Unit Leader (MEDL)"
        '
        'mnuPositionChecklistMEDL
        '
        Me.mnuPositionChecklistMEDL.Index = 0
        Me.mnuPositionChecklistMEDL.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistMEDLDOC
        '
        Me.mnuPositionChecklistMEDLDOC.Index = 1
        Me.mnuPositionChecklistMEDLDOC.Text = "Position Checklist (DOC)"
        '
        'mnuICSMEDL
        '
        Me.mnuICSMEDL.Index = 2
        Me.mnuICSMEDL.Text = "ICS Forms"
        '
        'MenuItem84
        '
        Me.MenuItem84.Index = 4
        Me.MenuItem84.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistFDUL, Me.mnuPositionChecklistFDULDOC})
        Me.MenuItem84.Text = "Food Unit Leader (FDUL)"
        '
        'mnuPositionChecklistFDUL
        '
        Me.mnuPositionChecklistFDUL.Index = 0
        Me.mnuPositionChecklistFDUL.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistFDULDOC
        '
        Me.mnuPositionChecklistFDULDOC.Index = 1
        Me.mnuPositionChecklistFDULDOC.Text = "Position Checklist (DOC)"
        '
        'MenuItem87
        '
        Me.MenuItem87.Index = 5
        Me.MenuItem87.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistSUBD, Me.mnuPositionChecklistSUBDDOC})
        Me.MenuItem87.Text = "Support Branch Director (SUBD)"
        '
        'mnuPositionChecklistSUBD
        '
        Me.mnuPositionChecklistSUBD.Index = 0
        Me.mnuPositionChecklistSUBD.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistSUBDDOC
        '
        Me.mnuPositionChecklistSUBDDOC.Index = 1
        Me.mnuPositionChecklistSUBDDOC.Text = "Position Checklist (DOC)"
        '
        'MenuItem90
        '
        Me.MenuItem90.Index = 6
        Me.MenuItem90.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistSPUL, Me.mnuPositionChecklistSPULDOC})
        Me.MenuItem90.Text = "Supply Unit Leader (SPUL)"
        '
        'mnuPositionChecklistSPUL
        '
        Me.mnuPositionChecklistSPUL.Index = 0
        Me.mnuPositionChecklistSPUL.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistSPULDOC
        '
        Me.mnuPositionChecklistSPULDOC.Index = 1
        Me.mnuPositionChecklistSPULDOC.Text = "Position Checklist (DOC)"
        '
        'MenuItem93
        '
        Me.MenuItem93.Index = 7
        Me.MenuItem93.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistFACL, Me.mnuPositionChecklistFACLDOC})
        Me.MenuItem93.Text = "Facilities Unit Leader (FACL)"
        '
        'mnuPositionChecklistFACL
        '
        Me.mnuPositionChecklistFACL.Index = 0
        Me.mnuPositionChecklistFACL.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistFACLDOC
        '
        Me.mnuPositionChecklistFACLDOC.Index = 1
        Me.mnuPositionChecklistFACLDOC.Text = "Position Checklist (DOC)"
        '
        'MenuItem96
        '
        Me.MenuItem96.Index = 8
        Me.MenuItem96.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistGSUL, Me.mnuPositionChecklistGSULDOC, Me.mnuICSGSUL})
        Me.MenuItem96.Text = "Ground Support Unit Leader (GSUL)"
        '
        'mnuPositionChecklistGSUL
        '
        Me.mnuPositionChecklistGSUL.Index = 0
        Me.mnuPositionChecklistGSUL.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistGSULDOC
        '
        Me.mnuPositionChecklistGSULDOC.Index = 1
        Me.mnuPositionChecklistGSULDOC.Text = "Position Checklist (DOC)"
        '
        'mnuICSGSUL
        '
        Me.mnuICSGSUL.Index = 2
        Me.mnuICSGSUL.Text = "ICS Forms"
        '
        'mnuICSLogistics
        '
        Me.mnuICSLogistics.Index = 9
        Me.mnuICSLogistics.Text = "ICS Forms"
        '
        'mnuFinance
        '
        Me.mnuFinance.Index = 4
        Me.mnuFinance.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem100, Me.MenuItem106, Me.MenuItem107, Me.MenuItem108, Me.MenuItem109, Me.mnuICSFFinance})
        Me.mnuFinance.Text = "Fin&ance"
        '
        'MenuItem100
        '
        Me.MenuItem100.Index = 0
        Me.MenuItem100.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistFSC, Me.mnuPositionChecklistFSCDOC, Me.mnuPlanningPFSC, Me.mnuICSWheelFSC, Me.mnuExpectationsFSC, Me.mnuICSFSC})
        Me.MenuItem100.Text = "Finance Section Chief (FSC)"
        '
        'mnuPositionChecklistFSC
        '
        Me.mnuPositionChecklistFSC.Index = 0
        Me.mnuPositionChecklistFSC.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistFSCDOC
        '
        Me.mnuPositionChecklistFSCDOC.Index = 1
        Me.mnuPositionChecklistFSCDOC.Text = "Position Checklist (DOC)"
        '
        'mnuPlanningPFSC
        '
        Me.mnuPlanningPFSC.Index = 2
        Me.mnuPlanningPFSC.Text = "Planning P"
        '
        'mnuICSWheelFSC
        '
        Me.mnuICSWheelFSC.Index = 3
        Me.mnuICSWheelFSC.Text = "ICS Wheel"
        '
        'mnuExpectationsFSC
        '
        Me.mnuExpectationsFSC.Index = 4
        Me.mnuExpectationsFSC.Text = "Expectations"
        '
        'mnuICSFSC
        '
        Me.mnuICSFSC.Index = 5
        Me.mnuICSFSC.Text = "ICS Forms"
        '
        'MenuItem106
        '
        Me.MenuItem106.Index = 1
        Me.MenuItem106.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistTIME, Me.mnuPositionChecklistTIMEDOC})
        Me.MenuItem106.Text = "Time Unit Leader (TIME)"
        '
        'mnuPositionChecklistTIME
        '
        Me.mnuPositionChecklistTIME.Index = 0
        Me.mnuPositionChecklistTIME.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistTIMEDOC
        '
        Me.mnuPositionChecklistTIMEDOC.Index = 1
        Me.mnuPositionChecklistTIMEDOC.Text = "Position Checklist (DOC)"
        '
        'MenuItem107
        '
        Me.MenuItem107.Index = 2
        Me.MenuItem107.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistPROC, Me.mnuPositionChecklistPROCDOC})
        Me.MenuItem107.Text = "Procurement Unit Leader (PROC)"
        '
        'mnuPositionChecklistPROC
        '
        Me.mnuPositionChecklistPROC.Index = 0
        Me.mnuPositionChecklistPROC.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistPROCDOC
        '
        Me.mnuPositionChecklistPROCDOC.Index = 1
        Me.mnuPositionChecklistPROCDOC.Text = "Position Checklist (DOC)"
        '
        'MenuItem108
        '
        Me.MenuItem108.Index = 3
        Me.MenuItem108.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistCOMP, Me.mnuPositionChecklistCOMPDOC, Me.mnuICSCOMP})
        Me.MenuItem108.Text = "Compensation Claims Unit Leader (COMP)"
        '
        'mnuPositionChecklistCOMP
        '
        Me.mnuPositionChecklistCOMP.Index = 0
        Me.mnuPositionChecklistCOMP.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistCOMPDOC
        '
        Me.mnuPositionChecklistCOMPDOC.Index = 1
        Me.mnuPositionChecklistCOMPDOC.Text = "Position Checklist (DOC)"
        '
        'mnuICSCOMP
        '
        Me.mnuICSCOMP.Index = 2
        Me.mnuICSCOMP.Text = "ICS Forms"
        '
        'MenuItem109
        '
        Me.MenuItem109.Index = 4
        Me.MenuItem109.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPositionChecklistCOST, Me.mnuPositionChecklistCOSTDOC, Me.mnuICSCOST})
        Me.MenuItem109.Text = "Cost Unit Leader (COST)"
        '
        'mnuPositionChecklistCOST
        '
        Me.mnuPositionChecklistCOST.Index = 0
        Me.mnuPositionChecklistCOST.Text = "Position Checklist (PDF)"
        '
        'mnuPositionChecklistCOSTDOC
        '
        Me.mnuPositionChecklistCOSTDOC.Index = 1
        Me.mnuPositionChecklistCOSTDOC.Text = "Position Checklist (DOC)"
        '
        'mnuICSCOST
        '
        Me.mnuICSCOST.Index = 2
        Me.mnuICSCOST.Text = "ICS Forms"
        '
        'mnuICSFFinance
        '
        Me.mnuICSFFinance.Index = 5
        Me.mnuICSFFinance.Text = "ICS Forms"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 5
        Me.MenuItem20.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDocumentsINV, Me.mnuRunClueManager1})
        Me.MenuItem20.Text = "I&nvestigations"
        '
        'mnuDocumentsINV
        '
        Me.mnuDocumentsINV.Index = 0
        Me.mnuDocumentsINV.Text = "Documents"
        '
        'mnuRunClueManager1
        '
        Me.mnuRunClueManager1.Index = 1
        Me.mnuRunClueManager1.Text = "Run Clue Manager"
        '
        'mnuICSFormsAll
        '
        Me.mnuICSFormsAll.Index = 6
        Me.mnuICSFormsAll.Text = "&ICS Forms"
        '
        'mnuDocuments
        '
        Me.mnuDocuments.Index = 7
        Me.mnuDocuments.Text = "&Docs"
        '
        'mnuExternalDocs
        '
        Me.mnuExternalDocs.Index = 8
        Me.mnuExternalDocs.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFEMA, Me.mnuICSFormsWorkbook, Me.mnuICSResourceCenter, Me.mnuICSStyleForms, Me.mnuNCMEC, Me.mnuMyDocs})
        Me.mnuExternalDocs.Text = "&External Docs"
        '
        'mnuFEMA
        '
        Me.mnuFEMA.Index = 0
        Me.mnuFEMA.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFEMAICS100, Me.mnuFEMAICS200, Me.mnuFEMANIMS})
        Me.mnuFEMA.Text = "FEMA"
        '
        'mnuFEMAICS100
        '
        Me.mnuFEMAICS100.Index = 0
        Me.mnuFEMAICS100.Text = "IS-100.a Introduction to Incident Command System"
        '
        'mnuFEMAICS200
        '
        Me.mnuFEMAICS200.Index = 1
        Me.mnuFEMAICS200.Text = "IS-200.a ICS for Single Resources and Initial Action Incidents"
        '
        'mnuFEMANIMS
        '
        Me.mnuFEMANIMS.Index = 2
        Me.mnuFEMANIMS.Text = "IS-700.a National Incident Management System"
        '
        'mnuICSFormsWorkbook
        '
        Me.mnuICSFormsWorkbook.Index = 1
        Me.mnuICSFormsWorkbook.Text = "ICS Forms Excel Workbook From Texas IMT"
        '
        'mnuICSResourceCenter
        '
        Me.mnuICSResourceCenter.Index = 2
        Me.mnuICSResourceCenter.Text = "ICS Resource Center"
        '
        'mnuICSStyleForms
        '
        Me.mnuICSStyleForms.Index = 3
        Me.mnuICSStyleForms.Text = "ICS Style Forms"
        '
        'mnuNCMEC
        '
        Me.mnuNCMEC.Index = 4
        Me.mnuNCMEC.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNCMECMolestors, Me.mnuNCMECMolestorsAbduct, Me.mnuMCMECMissingandAbductedChildren, Me.mnuNCMECInvestigativeChecklist, Me.mnuNCMECWhenYourChildisMissing})
        Me.mnuNCMEC.Text = "NCMEC"
        '
        'mnuNCMECMolestors
        '
        Me.mnuNCMECMolestors.Index = 0
        Me.mnuNCMECMolestors.Text = "Child Molesters: A Behavioral Analysis"
        '
        'mnuNCMECMolestorsAbduct
        '
        Me.mnuNCMECMolestorsAbduct.Index = 1
        Me.mnuNCMECMolestorsAbduct.Text = "Child Molesters Who Abduct"
        '
        'mnuMCMECMissingandAbductedChildren
        '
        Me.mnuMCMECMissingandAbductedChildren.Index = 2
        Me.mnuMCMECMissingandAbductedChildren.Text = "Missing and Abducted Children"
        '
        'mnuNCMECInvestigativeChecklist
        '
        Me.mnuNCMECInvestigativeChecklist.Index = 3
        Me.mnuNCMECInvestigativeChecklist.Text = "Investigative Checklist"
        '
        'mnuNCMECWhenYourChildisMissing
        '
        Me.mnuNCMECWhenYourChildisMissing.Index = 4
        Me.mnuNCMECWhenYourChildisMissing.Text = "When Your Child is Missing"
        '
        'mnuMyDocs
        '
        Me.mnuMyDocs.Index = 5
        Me.mnuMyDocs.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAdEdit, Me.mnuView})
        Me.mnuMyDocs.Text = "My Docs"
        '
        'mnuAdEdit
        '
        Me.mnuAdEdit.Index = 0
        Me.mnuAdEdit.Text = "Add/Edit"
        '
        'mnuView
        '
        Me.mnuView.Index = 1
        Me.mnuView.Text = "View"
        '
        'mnuSoftware
        '
        Me.mnuSoftware.Index = 9
        Me.mnuSoftware.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDlCM, Me.mnuDlGEOTRANS, Me.mnuDlKN, Me.mnuDlSARTC, Me.mnuDlWC3, Me.MenuItem23, Me.mnuDownloadDOCReader, Me.mnuDlPDFReader})
        Me.mnuSoftware.Text = "&Software"
        '
        'mnuDlCM
        '
        Me.mnuDlCM.Index = 0
        Me.mnuDlCM.Text = "Download Clue Manager"
        '
        'mnuDlGEOTRANS
        '
        Me.mnuDlGEOTRANS.Index = 1
        Me.mnuDlGEOTRANS.Text = "Download GEOTRANS"
        '
        'mnuDlKN
        '
        Me.mnuDlKN.Index = 2
        Me.mnuDlKN.Text = "Download KwikNote"
        '
        'mnuDlSARTC
        '
        Me.mnuDlSARTC.Index = 3
        Me.mnuDlSARTC.Text = "Download SAR T-Cards"
        '
        'mnuDlWC3
        '
        Me.mnuDlWC3.Index = 4
        Me.mnuDlWC3.Text = "Download Win CASIE III"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 5
        Me.MenuItem23.Text = "-"
        '
        'mnuDownloadDOCReader
        '
        Me.mnuDownloadDOCReader.Index = 6
        Me.mnuDownloadDOCReader.Text = "Download DOC Viewer"
        '
        'mnuDlPDFReader
        '
        Me.mnuDlPDFReader.Index = 7
        Me.mnuDlPDFReader.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAdobeReader, Me.mnuFoxit})
        Me.mnuDlPDFReader.Text = "Download PDF Reader"
        '
        'mnuAdobeReader
        '
        Me.mnuAdobeReader.Index = 0
        Me.mnuAdobeReader.Text = "Adobe Reader"
        '
        'mnuFoxit
        '
        Me.mnuFoxit.Index = 1
        Me.mnuFoxit.Text = "Foxit Reader"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 10
        Me.MenuItem21.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuClueManager, Me.mnuDifferences, Me.mnuDivisionGroup, Me.mnuIAP, Me.mnuMeetings, Me.mnuSARTCards, Me.mnuWC3, Me.mnuWhatIs})
        Me.MenuItem21.Text = "FA&Qs"
        '
        'mnuClueManager
        '
        Me.mnuClueManager.Index = 0
        Me.mnuClueManager.Text = "Clue Manager"
        '
        'mnuDifferences
        '
        Me.mnuDifferences.Index = 1
        Me.mnuDifferences.Text = "Differences"
        '
        'mnuDivisionGroup
        '
        Me.mnuDivisionGroup.Index = 2
        Me.mnuDivisionGroup.Text = "Division/Group"
        Me.mnuDivisionGroup.Visible = False
        '
        'mnuIAP
        '
        Me.mnuIAP.Index = 3
        Me.mnuIAP.Text = "IAP"
        '
        'mnuMeetings
        '
        Me.mnuMeetings.Index = 4
        Me.mnuMeetings.Text = "Meetings"
        '
        'mnuSARTCards
        '
        Me.mnuSARTCards.Index = 5
        Me.mnuSARTCards.Text = "SAR T-Cards"
        '
        'mnuWC3
        '
        Me.mnuWC3.Index = 6
        Me.mnuWC3.Text = "Win CASIE III"
        '
        'mnuWhatIs
        '
        Me.mnuWhatIs.Index = 7
        Me.mnuWhatIs.Text = "What Is?"
        '
        'mnuQuiz
        '
        Me.mnuQuiz.Index = 11
        Me.mnuQuiz.Text = "&Quiz"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 12
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpTopics, Me.mnuAcronymns, Me.mnuGlossary, Me.MenuItem6, Me.mnuHistoryOfChanges, Me.mnuCheckForUpdates, Me.mnuSendEmailToICSSARAuthor, Me.mnuNORVAREX, Me.MenuItem15, Me.mnuMagnifier, Me.mnuCredits, Me.mnuAbout})
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpTopics
        '
        Me.mnuHelpTopics.Index = 0
        Me.mnuHelpTopics.Text = "&Help Topics"
        '
        'mnuAcronymns
        '
        Me.mnuAcronymns.Index = 1
        Me.mnuAcronymns.Text = "Ac&ronyms"
        '
        'mnuGlossary
        '
        Me.mnuGlossary.Index = 2
        Me.mnuGlossary.Text = "&Glossary"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "-"
        '
        'mnuHistoryOfChanges
        '
        Me.mnuHistoryOfChanges.Index = 4
        Me.mnuHistoryOfChanges.Text = "History &Of Changes"
        '
        'mnuCheckForUpdates
        '
        Me.mnuCheckForUpdates.Index = 5
        Me.mnuCheckForUpdates.Text = "Check For &Updates"
        '
        'mnuSendEmailToICSSARAuthor
        '
        Me.mnuSendEmailToICSSARAuthor.Index = 6
        Me.mnuSendEmailToICSSARAuthor.Text = "&Send Email To ICS-SAR Author"
        '
        'mnuNORVAREX
        '
        Me.mnuNORVAREX.Index = 7
        Me.mnuNORVAREX.Text = """NORVAREX.ORG"" On The &Web"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 8
        Me.MenuItem15.Text = "-"
        '
        'mnuMagnifier
        '
        Me.mnuMagnifier.Index = 9
        Me.mnuMagnifier.Text = "&Magnifier"
        '
        'mnuCredits
        '
        Me.mnuCredits.Index = 10
        Me.mnuCredits.Text = "&Credits"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 11
        Me.mnuAbout.Text = "&About"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(792, 261)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'frmICSSAR
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(792, 261)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmICSSAR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " ICS-SAR "
        Me.ResumeLayout(False)

    End Sub


#End Region

End Class
