Imports Microsoft.Win32
Imports System.Net.Sockets
Imports System.Net.Mail

Partial Public Class frmICSSAR
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every field here is Friend so that code elsewhere in the assembly can reach these
    ''' controls. Each is WithEvents so that a Handles clause in another part of this partial
    ''' class can attach to its events. Assigning a different object to one of these fields
    ''' moves the Handles-bound handlers to that new object. While a field is Nothing, no
    ''' handler bound to it can run.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistDIVSDOC As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' mnuPositionChecklistSTAM has a matching mnuPositionChecklistSTAMDOC on the line above. Every
    ''' plain position-checklist field in this class has such a DOC-suffixed partner. The shared
    ''' code in the name is the only thing that links the two fields.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistSTAM As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistSTAMDOC As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The plain DIVS field comes after its DIVSDOC partner. Partners are not kept in
    ''' plain-then-DOC order, so the field next to a plain one is not always its partner.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistDIVS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistSTTF As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The OPBDDOC field is declared before its plain partner, and the STTFDOC field follows it.
    ''' Find a partner by its full name, not by where it sits.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistOPBDDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistSTTFDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistRESL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistOPBD As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistRESLDOC As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The plain partner of AOBDDOC sits three declarations further down. The AOBD code also
    ''' appears in mnuDocumentsAOBD and inside mnuICSOSCAOBD, so a search for AOBD returns four
    ''' fields.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistAOBDDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistSITL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistSITLDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistAOBD As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The DOC partner of this DMOB field comes after the mnuPlanningPFSC declaration. Pairs can
    ''' therefore be split by fields from another group.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistDMOB As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Fields from different menu groups are interleaved in this list. The mnuPlanning,
    ''' mnuPositionChecklist, mnuExpectations, mnuICS and mnuDocuments prefixes are the only
    ''' grouping, so search by prefix rather than by position.
    ''' </summary>
    Friend WithEvents mnuPlanningPFSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistDMOBDOC As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' mnuPositionChecklistDUL and mnuPositionChecklistFDUL differ only by the leading F of the
    ''' code. A search for DUL matches both pairs, and mnuICSDUL and mnuDocumentsDUL as well.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistDUL As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' FSCDOC is declared ahead of its plain FSC partner. A search for FSC also returns
    ''' mnuPlanningPFSC, mnuExpectationsFSC, mnuICSFSC and mnuICSWheelFSC.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistFSCDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistDULDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistTHSP As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistTHSPDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistFSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistSVBD As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistSVBDDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistCOML As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' mnuPlanningPLSC is one of five mnuPlanning fields: PFSC, PLSC, PPSC, POSC and PIC. Two of
    ''' them, POSC and PIC, are declared far below the rest.
    ''' </summary>
    Friend WithEvents mnuPlanningPLSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistCOMLDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistLSCDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistMEDL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistMEDLDOC As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The plain LSC field follows its LSCDOC partner. A text search for LSC also returns
    ''' mnuPlanningPLSC, because that name contains the same letters.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistLSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistFDUL As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' mnuPlanningPPSC contains the letters PSC. A search for the PSC code therefore finds this
    ''' planning field along with the checklist, expectations, ICS, wheel and documents fields that
    ''' use PSC.
    ''' </summary>
    Friend WithEvents mnuPlanningPPSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistFDULDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistSUBD As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' PSCDOC comes three declarations before its plain PSC partner, with SUBDDOC and SPUL between
    ''' them.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistPSCDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistSUBDDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistSPUL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistPSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistSPULDOC As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Numbered names such as MenuItem109 are not contiguous and say nothing about how many
    ''' items exist or where they sit. Look up the item by its exact name before changing it.
    ''' </summary>
    Friend WithEvents MenuItem109 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistFACL As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' mnuDownloadDOCReader has DOC in the middle of its name but has no checklist partner. A
    ''' search for a DOC suffix turns it up too. A search for the mnuDl prefix does not find it,
    ''' because it spells that prefix out.
    ''' </summary>
    Friend WithEvents mnuDownloadDOCReader As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The numbered MenuItem fields carry no group prefix. Nothing in these declarations ties one
    ''' of them to a parent menu, so only the code that builds the menu decides where each one
    ''' appears.
    ''' </summary>
    Friend WithEvents MenuItem108 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistFACLDOC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem107 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistGSUL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistGSULDOC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem106 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' TIME and TIMEDOC are declared around MenuItem100, as with PROC and PROCDOC just below.
    ''' Numbered items can fall between the members of a pair.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistTIME As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem100 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistTIMEDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistPROC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem96 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistPROCDOC As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The COMP and COST codes also appear as mnuICSCOMP and mnuICSCOST. Each of these is a
    ''' separate MenuItem with its own handlers, so changing one does not change the others.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistCOMP As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem93 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistCOMPDOC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem90 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistCOST As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistCOSTDOC As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The mnuExpectations fields use the codes IC, OSC, PSC, LSC, FSC, PIO, LOFR and SOFR, plus
    ''' Command. Their LOFR and SOFR names use the full Expectations spelling, unlike the Checklis
    ''' checklist names.
    ''' </summary>
    Friend WithEvents mnuExpectationsPSC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem87 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExpectationsLSC As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' mnuICSOSCAOBD joins two codes in one name. A search for OSC or for AOBD returns it next to
    ''' mnuICSOSC and mnuDocumentsAOBD.
    ''' </summary>
    Friend WithEvents mnuICSOSCAOBD As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A search for the mnuICS prefix returns much more than these code-named items. It also
    ''' matches mnuICSOperations, mnuICSPlanning, mnuICSLogistics, mnuICSFFinance, the five
    ''' mnuICSWheel fields and the forms and resource-centre fields.
    ''' </summary>
    Friend WithEvents mnuICSPSC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem84 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSRESL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSSITL As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem80 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSDMOB As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSLSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSCOML As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem76 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSMEDL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSGSUL As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem73 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSFSC As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' mnuFinance carries no group prefix. Further down, mnuICSFFinance has a doubled F, so a
    ''' search for mnuICSFinance finds neither field. References must match that exact spelling.
    ''' </summary>
    Friend WithEvents mnuFinance As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem67 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExpectationsFSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSOperations As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem49 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSDUL As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem48 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSPlanning As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSLogistics As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem47 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSFFinance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFoxit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem46 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAdobeReader As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem45 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The mnuDocuments fields use the same position codes as the other groups, plus Command,
    ''' Operations, Planning and INV. INV appears in no other group's field names.
    ''' </summary>
    Friend WithEvents mnuDocumentsSOFR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsLOFR As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem38 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsOSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsAOBD As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem34 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsOPBD As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem31 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' mnuRunSARTCards, mnuSARTCards and mnuDlSARTC are three separate MenuItem objects. A Handles
    ''' clause that names one of them does not fire for the others.
    ''' </summary>
    Friend WithEvents mnuRunSARTCards As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsDIVS As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsSTTF As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsPSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsRESL As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsSITL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsDUL As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsCommand As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Six fields use the short mnuDl prefix. Searching for mnuDl finds these six but not
    ''' mnuDownloadDOCReader, which spells out its prefix.
    ''' </summary>
    Friend WithEvents mnuDlGEOTRANS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsOperations As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsDMOB As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpTopics As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsPlanning As System.Windows.Forms.MenuItem
    Friend WithEvents mnuQuiz As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDlKN As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGlossary As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDlSARTC As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The mnuRun fields are mnuRunSARTCards, mnuRunWinCASIEIII, mnuRunClueManager and
    ''' mnuRunClueManager1. mnuWC3 and mnuDlWC3 share no text with mnuRunWinCASIEIII, so a name
    ''' search will not group them together.
    ''' </summary>
    Friend WithEvents mnuRunWinCASIEIII As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSSTTF As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDlCM As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNCMECMolestors As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDlWC3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNCMECMolestorsAbduct As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMCMECMissingandAbductedChildren As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAcronymns As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNCMECInvestigativeChecklist As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSOSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFEMAICS100 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFEMAICS200 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExpectationsOSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFEMANIMS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPlanningPOSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNCMECWhenYourChildisMissing As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSResourceCenter As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This OSCDOC field is declared well before its plain partner, mnuPositionChecklistOSC, which
    ''' comes after mnuCredits.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistOSCDOC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistPIODOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsINV As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' mnuRunClueManager, mnuRunClueManager1 and mnuClueManager are three distinct fields. Two of
    ''' them differ only by the trailing 1, so handlers and references must name the intended one
    ''' exactly.
    ''' </summary>
    Friend WithEvents mnuRunClueManager As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRunClueManager1 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This name and mnuPositionChecklisSOFRDOC, mnuPositionChecklisLOFR and
    ''' mnuPositionChecklisSOFR are spelled "Checklis", unlike the other position-checklist
    ''' fields. References and Handles clauses must match them exactly, so a search for
    ''' "Checklist" will not find these four.
    ''' </summary>
    Friend WithEvents mnuPositionChecklisLOFRDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSFormsWorkbook As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCredits As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistOSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCheckForUpdates As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSendEmailToICSSARAuthor As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The five mnuICSWheel fields use IC, OSC, PSC, LSC and FSC. FSC is declared after
    ''' PictureBox1, apart from the other four.
    ''' </summary>
    Friend WithEvents mnuICSWheelIC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSWheelOSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExpectationsCommand As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSWheelPSC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSWheelLSC As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This is the only PictureBox declared here; the other fields are all menu objects. Its
    ''' WithEvents binding works the same way, so its handlers follow whatever object is
    ''' assigned to PictureBox1.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents mnuICSWheelFSC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSPIO As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSLOFR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSCommand As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClueManager As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSSOFR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSARAZ As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNORVAREX As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSIC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSARTCards As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWC3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMeetings As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSFormsAll As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIAP As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDivisionGroup As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The plain partner of this SOFRDOC field is declared after MainMenu1 and mnuExit, near the
    ''' end of the list.
    ''' </summary>
    Friend WithEvents mnuPositionChecklisSOFRDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDifferences As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWhatIs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSCOMP As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The DOC partner of the IC checklist field is declared here. The plain mnuPositionChecklistIC
    ''' is the last MenuItem in the class.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistICDOC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSCOST As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMagnifier As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so a reference written with different letter
    ''' case still binds to the same field. A case-sensitive text search for DOC, however, misses
    ''' mixed-case names such as mnuExternalDocs and mnuMyDocs.
    ''' </summary>
    Friend WithEvents mnuExternalDocs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExpectationsPIO As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocumentsIC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFEMA As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNCMEC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklistPIO As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSoftware As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDlPDFReader As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' mnuHelp and mnuHelpTopics are separate MenuItem objects. Declaring them gives them no parent
    ''' and child relationship; only adding one to the other's MenuItems collection does that.
    ''' </summary>
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHistoryOfChanges As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMyDocs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAdEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExpectationsLOFR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuView As System.Windows.Forms.MenuItem
    Friend WithEvents mnuICSStyleForms As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExpectationsSOFR As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDocuments As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The plain LOFR field comes long after its LOFRDOC partner. Like the other Checklis names, it
    ''' has to be typed with that spelling.
    ''' </summary>
    Friend WithEvents mnuPositionChecklisLOFR As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A MainMenu is shown only while it is assigned to the form's Menu property. Its top-level
    ''' MenuItem children appear in the order of its MenuItems collection, not in the order of
    ''' these declarations.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    ''' <summary>
    ''' mnuExit keeps the same WithEvents rule as the other items. A Handles clause on it only
    ''' fires once mnuExit holds the MenuItem that is actually placed in the menu.
    ''' </summary>
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' MenuItem2 to MenuItem5 are declared one after another, but the existing note on numbered
    ''' names holds here too. Their order here says nothing about where they appear in the menu.
    ''' </summary>
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPositionChecklisSOFR As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The IC code appears under every group prefix: ICS, ICSWheel, Documents, Expectations,
    ''' Planning as PIC, and the checklist pair. A plain search for IC also matches every mnuICS
    ''' name.
    ''' </summary>
    Friend WithEvents mnuExpectationsIC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPlanningPIC As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' mnuPositionChecklistIC is the plain partner of the ICDOC field declared earlier. Like every
    ''' field here, it is Nothing until assigned.
    ''' </summary>
    Friend WithEvents mnuPositionChecklistIC As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This field is Private and not WithEvents, so it exposes no events to Handles clauses and
    ''' cannot be reached from outside this class. It stays Nothing until it is assigned. Any
    ''' code that disposes or walks it must allow for Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class
