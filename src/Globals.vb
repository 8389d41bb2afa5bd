' Validates and cleans user-entered strings, deep-copies objects, and holds the application's
' shared settings and document file names. The StringManipulation validators build new Regex
' objects on every call and combine several patterns with plain And, so every pattern runs and a
' string passes only if each test agrees. The cleaning helpers each remove a single kind of
' character, so callers chain them before a number check when input may hold tabs or spaces.
' Globals is a bag of public shared fields that any code can read or overwrite, and it supplies
' the message-box caption used by NoAmpersands.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' Stateless helpers, all Shared, so they are called as StringManipulation.Name without an
''' instance; none of them trims its input, so whitespace makes every number check fail.
''' </summary>
Public Class StringManipulation

    ' this function checks to see if the given number is a positive float
    ' that is a string that contains no trailing text or leading of trailing whitespace
    Public Shared Function IsPositiveNumber(ByVal strNumber As String) As Boolean
        ' A match anywhere means a disallowed character is present, so "-1", "1e5" and " 3" all
        ' fail here.
        Dim regexAnyChars As New System.Text.RegularExpressions.Regex("[^0-9.]") ' any character that is not a digit or period
        ' Only the first alternative is anchored at both ends; the second is anchored only at the
        ' end, so together they just require the string to end in a digit. Example: "3.5" and ".5"
        ' match, but "5." does not, so IsPositiveNumber("5.") returns False; "" matches neither,
        ' so an empty string is rejected.
        Dim regexStartsWithPeriod As New System.Text.RegularExpressions.Regex("^[.][0-9]+$|[0-9]*[.]*[0-9]+$") ' begins
        '- with or without digit followed by optional "." and digits
        Dim regex2xPeriods As New System.Text.RegularExpressions.Regex("[0-9]*[.][0-9]*[.][0-9]*") ' to find 2 or more periods
        ' VB And does not short-circuit, so all three regexes run even after one fails. Example:
        ' "1.2.3" passes the first two tests but matches the two-period pattern, so the result is
        ' False. Passing Nothing makes Regex.IsMatch throw ArgumentNullException.
        Return (Not regexAnyChars.IsMatch(strNumber) _
                               And regexStartsWithPeriod.IsMatch(strNumber) _
                               And Not regex2xPeriods.IsMatch(strNumber))
    End Function

    ' this function checks to see if the given number is a natural number
    ' that is a string that contains no trailing text or leading of trailing whitespace
    Public Shared Function IsNaturalNumber(ByVal strNumber As String) As Boolean
        ' Rejects any sign, period or space, so only plain digit strings get past this test.
        Dim regexAnyChars As New System.Text.RegularExpressions.Regex("[^0-9]") ' any character that is not a digit
        ' Unanchored, so it only demands at least one nonzero digit somewhere. Example: "007" and
        ' "10" pass, while "000" and "" fail.
        Dim regex2xZeros As New System.Text.RegularExpressions.Regex("0*[1-9][0-9]*")
        ' Both tests must hold: digits only, and not all zeros.
        Return (Not (regexAnyChars.IsMatch(strNumber)) And regex2xZeros.IsMatch(strNumber))
    End Function

    ' this function removes any leading spaces  - used with the number check functions
    Public Shared Function StripLeadingSpaces(ByVal text As String) As String
        ' AndAlso stops before Substring(0, 1) is evaluated on an empty string, where it would
        ' throw; only the space character is removed, tabs stay.
        Do While text.Length > 0 AndAlso text.Substring(0, 1) = " "
            ' Drops the first character; for " " this gives "", which ends the loop.
            text = text.Substring(1, text.Length - 1)
        Loop
        ' Returns "" when the input was all spaces; inner and trailing spaces are kept.
        Return text
    End Function

    ' this functions strips out tab characters
    Public Shared Function RemoveTabs(ByVal text As String) As String
        ' Removes every tab, not only leading or trailing ones.
        Return text.Replace(vbTab, "")
    End Function

    ' this function strips out all spaces, not just leading or trailing
    Public Shared Function RemoveAllSpaces(ByVal text As String) As String
        ' Removes only the space character, so tabs and line breaks remain; chain RemoveTabs if
        ' those matter.
        Return text.Replace(" ", "")
    End Function

    ' this function strips of leading and trailing spaces
    Public Shared Function RemoveLeadingAndTrailingSpaces(ByVal text As String) As String
        ' The VB Trim function removes spaces at both ends but leaves tabs, so RemoveTabs is still
        ' needed for tab-padded input.
        Return Trim(text)

    End Function


    ' this function checks to see if the given number is a whole number
    ' that is a string that contains no trailing text or leading or trailing whitespace
    Public Shared Function IsWholeNumber(ByVal strNumber As String) As Boolean
        ' The only test is the absence of non-digits, so "" and "007" both return True, and "-3"
        ' returns False.
        Dim regexAnyChars As New System.Text.RegularExpressions.Regex("[^0-9]") ' any character that is not a digit
        Return ( _
             Not regexAnyChars.IsMatch(strNumber))
    End Function

    ' this function checks to see if the given field is a number
    ' that is a string that contains no trailing text or leading of trailing whitespace
    Public Shared Function IsNumber(ByVal strNumber As String) As Boolean
        ' Allows digits, periods and dashes in any position; the later tests decide where they may
        ' go.
        Dim regexAnyChars As New System.Text.RegularExpressions.Regex("[^0-9.-]") ' any character that is not a digit, period or dash
        ' Any two periods anywhere in the string match, for example "1.2.3".
        Dim regex2xPeriods As New System.Text.RegularExpressions.Regex("[0-9]*[.][0-9]*[.][0-9]*") ' to find 2 or more periods
        ' Any two dashes anywhere match, so "--5" and "1-2-3" are rejected.
        Dim regex2xDashes As New System.Text.RegularExpressions.Regex("[0-9]*[-][0-9]*[-][0-9]*")
        ' [-.] is a one-character class, not the two-character sequence "-.", so the first
        ' character is one dash, one period or one digit, followed by at least one more digit at
        ' the end. Example: "-.5" matches as dash, zero digits, period, then "5"; "1." does not
        ' match because it ends in a period.
        Dim strFloat As String = "^([-]|[.]|[-.]|[0-9])[0-9]*[.]*[0-9]+$"
        ' Covers single-digit values such as "5" and "-5", which strFloat rejects because it needs
        ' at least two characters.
        Dim str As String = "^[-]?[0-9]+$" ' to find integers
        ' a regular expression that specifies a simple decimal
        Dim regexNumber As New _
             System.Text.RegularExpressions.Regex("(" + strFloat + ")|(" + str + ")")
        ' A string passes only if all four tests agree. Example: "5-3" has one dash and no bad
        ' characters, but neither number pattern matches it, so the result is False; "" fails
        ' because neither pattern matches an empty string.
        Return ( _
             Not regexAnyChars.IsMatch(strNumber) _
            And Not regex2xPeriods.IsMatch(strNumber) _
            And Not regex2xDashes.IsMatch(strNumber) _
            And regexNumber.IsMatch(strNumber))
    End Function

    ' use this function to make sure there are no '&' characters in a given
    ' string, which will be used to create a form name
    Public Shared Function NoAmpersands(ByVal str As String) As Boolean
        ' Start index for the search; 0 searches the whole string.
        Dim pos As Int32 = 0
        pos = str.IndexOf("&", pos) ' search for character starting at pos
        ' IndexOf returns -1 when there is no ampersand, so any other value means at least one is
        ' present.
        If pos <> -1 Then
            ' Shows a dialog as a side effect, so calling this function twice on bad input shows
            ' the message twice.
            MsgBox("Sorry, you cannot use '&'.", MsgBoxStyle.Information, Globals.Title)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Copies an object graph by serializing it to memory and reading it back, so every type in the
    ''' graph must be marked Serializable or Serialize throws; the result is typed Object, so
    ''' callers must cast it under Option Strict On.
    ''' </summary>
    Public Shared Function DeepClone(ByVal obj As Object) As Object
        Dim memStr As MemoryStream = New MemoryStream

        Dim ret As Object = Nothing
        Try
            Dim bf As BinaryFormatter = New BinaryFormatter
            bf.Serialize(memStr, obj)

            ' Serialize leaves the position at the end of the stream, so it must be rewound before
            ' Deserialize or nothing would be read.
            memStr.Position = 0
            ret = bf.Deserialize(memStr)
        Finally
            ' Runs even when serialization throws; with no Catch, the exception still reaches the
            ' caller.
            memStr.Close()
        End Try
        Return ret
    End Function

End Class

''' <summary>
''' Application-wide state shared through public shared fields; values set here are defaults that
''' other code can overwrite at any time.
''' </summary>
Public Class Globals

    ''' <summary>
    ''' Also used as the caption of the NoAmpersands message box.
    ''' </summary>
    Public Shared Title As String = "ICS-SAR"
    Public Shared Version As String = "0.11"
    Public Shared VersionDate As String = "Monday, May 30, 2011"
    ''' <summary>
    ''' Has no initializer, so it is Nothing until some other code assigns it.
    ''' </summary>
    Public Shared mfrmICSSAR As Form

    'Folder and file names for the auxiliary application MyDocs
    Public Shared AddFormsFolderPath As String
    ''' <summary>
    ''' Has no initializer, so it stays Nothing until it is assigned, as does the ListView field
    ''' below it.
    ''' </summary>
    Public Shared AddFormsPathAndFilename As String
    Public Shared mlvwAddForms As ListView
    ''' <summary>
    ''' Values are set explicitly, so their numbers stay the same if members are reordered.
    ''' </summary>
    Public Enum MenuReturnValues
        Success = 0
        Failure = 1
        Cancel = 2
    End Enum
    ''' <summary>
    ''' Enum fields start at zero, so this field starts as MenuReturnValues.Success until it is
    ''' assigned.
    ''' </summary>
    Public Shared Success As MenuReturnValues


    ''' <summary>
    ''' Has no initializer, so it is Nothing until it is assigned; HelpExists below likewise starts
    ''' as False.
    ''' </summary>
    Public Shared ApplicationFolder As String
    ''' <summary>
    ''' A bare file name with no folder, like the other document names here.
    ''' </summary>
    Public Shared HelpFileName As String = "ICS-SAR.chm"
    Public Shared HelpExists As Boolean
    Public Shared FolderIC As String = "IC"
    'IC forms
    Public Shared FolderICSForms As String = "ICSForms"
    'Documents forms
    Public Shared FolderDOCForms As String = "Documents"
    ''' <summary>
    ''' Has no initializer, so it is Nothing until a printer is chosen.
    ''' </summary>
    Public Shared SelectedPrinter As String
    'ICS Forms
    Enum ICSForms
        ''' <summary>
        ''' Members have no explicit values, so they count up from 0 (All = 0, IC = 1, through GSUL
        ''' = 27); inserting a member changes the number of every member after it.
        ''' </summary>
        All
        IC
        SOFR
        LOFR
        PIO
        Command
        OSC
        PSC
        LSC
        FSC
        AOBD
        Operations
        RESL
        SITL
        DMOB
        DUL
        Planning
        COML
        MEDL
        Logistics
        Finance
        OPBD
        DIVS
        STTF
        INV
        COMP
        COST
        GSUL
    End Enum

    'Expectations
    Public Shared Expectations As String = "Expectations.pdf"
    Public Shared ExpectationsCommand As String = "ExpectationsCommand.pdf"
    Public Shared ExpectationsIC As String = "ExpectationsIC.pdf"
    Public Shared ExpectationsSOFR As String = "ExpectationsSafety.pdf"
    Public Shared ExpectationsLOFR As String = "ExpectationsLiaison.pdf"
    Public Shared ExpectationsPIO As String = "ExpectationsPIO.pdf"
    Public Shared ExpectationsOSC As String = "ExpectationsOperations.pdf"
    Public Shared ExpectationsPSC As String = "ExpectationsPlanning.pdf"
    Public Shared ExpectationsLSC As String = "ExpectationsLogistics.pdf"
    Public Shared ExpectationsFSC As String = "ExpectationsFinance.pdf"
    ''' <summary>
    ''' Shared field initializers run in textual order, so the fields used here must stay declared
    ''' above this array or it would capture Nothing; it holds nine names and does not include
    ''' Expectations.pdf.
    ''' </summary>
    Public Shared ExpectationsAll() As String = {ExpectationsCommand, _
                                                ExpectationsIC, _
                                                ExpectationsSOFR, _
                                                ExpectationsLOFR, _
                                                ExpectationsPIO, _
                                                ExpectationsOSC, _
                                                ExpectationsPSC, _
                                                ExpectationsLSC, _
                                                ExpectationsFSC}

    'Position Checklists
    Public Shared PositionChecklistIC As String = "IC_PCL.pdf"
    Public Shared PositionChecklistICDOC As String = "IC_PCL.doc"
    Public Shared PositionChecklistSOFR As String = "SO_PCL.pdf"
    Public Shared PositionChecklistSOFRDOC As String = "SO_PCL.doc"
    Public Shared PositionChecklistLOFR As String = "LO_PCL.pdf"
    Public Shared PositionChecklistPIO As String = "PIO_PCL.pdf"
    Public Shared PositionChecklistLOFRDOC As String = "LO_PCL.doc"
    Public Shared PositionChecklistPIODOC As String = "PIO_PCL.doc"
    Public Shared PositionChecklistOSC As String = "OSC_PCL.pdf"
    Public Shared PositionChecklistOSCDOC As String = "OSC_PCL.doc"
    Public Shared PositionChecklistPSC As String = "PSC_PCL.pdf"
    Public Shared PositionChecklistPSCDOC As String = "PSC_PCL.doc"
    Public Shared PositionChecklistLSC As String = "LSC_PCL.pdf"
    Public Shared PositionChecklistLSCDOC As String = "LSC_PCL.doc"
    Public Shared PositionChecklistFSC As String = "FASC_PCL.pdf"
    Public Shared PositionChecklistFSCDOC As String = "FASC_PCL.doc"
    Public Shared PositionChecklistAOBD As String = "AOBD_PCL.pdf"
    Public Shared PositionChecklistAOBDDOC As String = "AOBD_PCL.doc"
    Public Shared PositionChecklistOPBD As String = "OBD_PCL.pdf"
    Public Shared PositionChecklistOPBDDOC As String = "OBD_PCL.doc"
    Public Shared PositionChecklistDIVS As String = "DGS_PCL.pdf"
    Public Shared PositionChecklistDIVSDOC As String = "DGS_PCL.doc"
    Public Shared PositionChecklistSTAM As String = "SAM_PCL.pdf"
    Public Shared PositionChecklistSTAMDOC As String = "SAM_PCL.doc"
    Public Shared PositionChecklistSTTF As String = "STTFL_PCL.pdf"
    Public Shared PositionChecklistSTTFDOC As String = "STTFL_PCL.doc"
    Public Shared PositionChecklistRESL As String = "ResUL_PCL.pdf"
    Public Shared PositionChecklistRESLDOC As String = "ResUL_PCL.doc"
    Public Shared PositionChecklistSITL As String = "SitUL_PCL.pdf"
    Public Shared PositionChecklistSITLDOC As String = "SitUL_PCL.doc"
    Public Shared PositionChecklistDMOB As String = "DemUL_PCL.pdf"
    Public Shared PositionChecklistDMOBDOC As String = "DemUL_PCL.doc"
    Public Shared PositionChecklistDUL As String = "DocUL_PCL.pdf"
    Public Shared PositionChecklistDULDOC As String = "DocUL_PCL.doc"
    Public Shared PositionChecklistSVBD As String = "SrvBD_PCL.pdf"
    Public Shared PositionChecklistSVBDDOC As String = "SrvBD_PCL.doc"
    Public Shared PositionChecklistCOML As String = "ComUL_PCL.pdf"
    Public Shared PositionChecklistCOMLDOC As String = "ComUL_PCL.doc"
    Public Shared PositionChecklistMEDL As String = "MedUL_PCL.pdf"
    Public Shared PositionChecklistMEDLDOC As String = "MedUL_PCL.doc"
    Public Shared PositionChecklistFDUL As String = "FdUL_PCL.pdf"
    Public Shared PositionChecklistFDULDOC As String = "FdUL_PCL.doc"
    Public Shared PositionChecklistSUBD As String = "SupBD_PCL.pdf"
    Public Shared PositionChecklistSUBDDOC As String = "SupBD_PCL.doc"
    Public Shared PositionChecklistSPUL As String = "SupUL_PCL.pdf"
    Public Shared PositionChecklistSPULDOC As String = "SupUL_PCL.doc"
    Public Shared PositionChecklistFACL As String = "FacUL_PCL.pdf"
    Public Shared PositionChecklistFACLDOC As String = "FacUL_PCL.doc"
    Public Shared PositionChecklistGSUL As String = "GSUL_PCL.pdf"
    Public Shared PositionChecklistGSULDOC As String = "GSUL_PCL.doc"
    Public Shared PositionChecklistTIME As String = "TimeUL_PCL.pdf"
    Public Shared PositionChecklistTIMEDOC As String = "TimeUL_PCL.doc"
    Public Shared PositionChecklistPROC As String = "ProUL_PCL.pdf"
    Public Shared PositionChecklistPROCDOC As String = "ProUL_PCL.doc"
    Public Shared PositionChecklistCOMP As String = "CCUL_PCL.pdf"
    Public Shared PositionChecklistCOMPDOC As String = "CCUL_PCL.doc"
    Public Shared PositionChecklistCOST As String = "CosUL_PCL.pdf"
    Public Shared PositionChecklistCOSTDOC As String = "CosUL_PCL.doc"
    Public Shared PositionChecklistTHSP As String = "TS_PCL.pdf"
    Public Shared PositionChecklistTHSPDOC As String = "TS_PCL.doc"
    ''' <summary>
    ''' Built from the fields above it, with the same order rule as ExpectationsAll; it holds 58
    ''' entries that mix .pdf and .doc names, so code walking it gets both kinds.
    ''' </summary>
    Public Shared PositionChecklistAll() As String = {PositionChecklistIC, _
                                                      PositionChecklistICDOC, _
                                                      PositionChecklistSOFR, _
                                                      PositionChecklistSOFRDOC, _
                                                      PositionChecklistLOFR, _
                                                      PositionChecklistPIO, _
                                                      PositionChecklistLOFRDOC, _
                                                      PositionChecklistPIODOC, _
                                                      PositionChecklistOSC, _
                                                      PositionChecklistOSCDOC, _
                                                      PositionChecklistPSC, _
                                                      PositionChecklistPSCDOC, _
                                                      PositionChecklistLSC, _
                                                      PositionChecklistLSCDOC, _
                                                      PositionChecklistFSC, _
                                                      PositionChecklistFSCDOC, _
                                                      PositionChecklistAOBD, _
                                                      PositionChecklistAOBDDOC, _
                                                      PositionChecklistOPBD, _
                                                      PositionChecklistOPBDDOC, _
                                                      PositionChecklistDIVS, _
                                                      PositionChecklistDIVSDOC, _
                                                      PositionChecklistSTAM, _
                                                      PositionChecklistSTAMDOC, _
                                                      PositionChecklistSTTF, _
                                                      PositionChecklistSTTFDOC, _
                                                      PositionChecklistRESL, _
                                                      PositionChecklistRESLDOC, _
                                                      PositionChecklistSITL, _
                                                      PositionChecklistSITLDOC, _
                                                      PositionChecklistDMOB, _
                                                      PositionChecklistDMOBDOC, _
                                                      PositionChecklistDUL, _
                                                      PositionChecklistDULDOC, _
                                                      PositionChecklistSVBD, _
                                                      PositionChecklistSVBDDOC, _
                                                      PositionChecklistCOML, _
                                                      PositionChecklistCOMLDOC, _
                                                      PositionChecklistMEDL, _
                                                      PositionChecklistMEDLDOC, _
                                                      PositionChecklistFDUL, _
                                                      PositionChecklistFDULDOC, _
                                                      PositionChecklistSUBD, _
                                                      PositionChecklistSUBDDOC, _
                                                      PositionChecklistSPUL, _
                                                      PositionChecklistSPULDOC, _
                                                      PositionChecklistFACL, _
                                                      PositionChecklistFACLDOC, _
                                                      PositionChecklistGSUL, _
                                                      PositionChecklistGSULDOC, _
                                                      PositionChecklistTIME, _
                                                      PositionChecklistTIMEDOC, _
                                                      PositionChecklistPROC, _
                                                      PositionChecklistPROCDOC, _
                                                      PositionChecklistCOMP, _
                                                      PositionChecklistCOMPDOC, _
                                                      PositionChecklistCOST, _
                                                      PositionChecklistCOSTDOC}

    ' Planning-P
    Public Shared PlanningPIC As String = "PlanningP-Command.pdf"
    Public Shared PlanningPOSC As String = "PlanningP-Operations.pdf"
    Public Shared PlanningPPSC As String = "PlanningP-Planning.pdf"
    Public Shared PlanningPLSC As String = "PlanningP-Logistics.pdf"
    Public Shared PlanningPFSC As String = "PlanningP-Finance.pdf"
    ' ICSWheel
    Public Shared ICSWheelIC As String = "ICSWheel_Command.pdf"
    Public Shared ICSWheelOSC As String = "ICSWheel_Ops.pdf"
    Public Shared ICSWheelPSC As String = "ICSWheel_Plan.pdf"
    Public Shared ICSWheelLSC As String = "ICSWheel_Log.pdf"
    Public Shared ICSWheelFSC As String = "ICSWheel_Fasc.pdf"
    ''' <summary>
    ''' Holds both the Planning-P and the ICSWheel names, ten in all, again relying on their fields
    ''' being declared first.
    ''' </summary>
    Public Shared PlanningPAll() As String = {PlanningPIC, _
                                              PlanningPOSC, _
                                              PlanningPPSC, _
                                              PlanningPLSC, _
                                              PlanningPFSC, _
                                              ICSWheelIC, _
                                              ICSWheelOSC, _
                                              ICSWheelPSC, _
                                              ICSWheelLSC, _
                                              ICSWheelFSC}

    'Acronyms and Glossary definitions
    Public Shared Acronyms As String = "Acronyms.pdf"
    Public Shared Glossary As String = "372 ICS Glossary of Terms.pdf"

    ' name of auxiliary application
    Public Shared AddFormsFolderName As String = "MyDocs"
    ''' <summary>
    ''' Name of the auxiliary forms file; its full path is kept separately in
    ''' AddFormsPathAndFilename.
    ''' </summary>
    Public Shared AddFormsFilename As String = "MyDocs.frm"

    'Operating system
    Public Shared IsXP As Boolean = True
    'Operating folder
    Public Shared RunningFromCD As Boolean = False
    'Set handle
    Public Shared Form As Form = New Form() 'get handle to main form
    ''' <summary>
    ''' Starts as False; being shared, it holds one application-wide printer state.
    ''' </summary>
    Public Shared NoSelectedPrinter As Boolean = False
    'Flag this public variable to true if a search is in progress - used to indicate a long-running operation
    Public Shared SearchInProgress As Boolean = False

    ''' <summary>
    ''' A bare file name with no folder.
    ''' </summary>
    Public Shared AuditFileName As String = "junk.txt"

    'Set font sizes
    Public Shared MinimumFontSize As Integer = 8
    ''' <summary>
    ''' With MinimumFontSize this gives a range of 8 to 40.
    ''' </summary>
    Public Shared MaximumFontSize As Integer = 40

    ''' <summary>
    ''' Has no initializer, so it is Nothing until it is assigned.
    ''' </summary>
    Public Shared FolderSaveName As String
    'Inputs to SARTCards command line support
    Public Shared SARTCardsEXEFilePath As String = ""
    ''' <summary>
    ''' Starts as an empty string, as does the file path above it, until it is assigned.
    ''' </summary>
    Public Shared SARTCardsEXEFolder As String = ""

    'Inputs to Clue Manager command line support
    Public Shared ClueManagerEXEFilePath As String = ""
    ''' <summary>
    ''' Starts as an empty string, like the other command-line inputs.
    ''' </summary>
    Public Shared ClueManagerEXEFolder As String = ""

    'Inputs to WC3 command line support
    Public Shared WC3EXEFilePath As String = ""
    ''' <summary>
    ''' Starts as an empty string, like the other command-line inputs.
    ''' </summary>
    Public Shared WC3EXEFolder As String = ""

    'Time format used in field entries
    Public Shared MilitaryTime As Boolean = True
End Class
