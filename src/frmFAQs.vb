Imports ICS_SAR.Globals
Imports ICS_SAR.DateAndTime
Imports ExtListView

Public Class frmFAQs
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' This field is not applied until the first Ctrl+D or Ctrl+I, so until then the box keeps its
	''' designer font. The first key press therefore yields 8 or 10 points, whatever the box showed
	''' before.
	''' </summary>
	Private FontSize As Integer = 9
	''' <summary>
	''' Only the SubjectType constructor sets this. After the parameterless constructor it keeps the
	''' enum default of 0, which is ClueManager.
	''' </summary>
	Private _SubjectType As SubjectType
	''' <summary>
	''' CommandAndGeneralStaff matches no case in the constructor or in CreateQuestions, so that
	''' subject gets the caption "FAQs: " with nothing after it and an empty box.
	''' </summary>
	Public Enum SubjectType
		ClueManager
		CommandAndGeneralStaff
		Differences
		DivisionGroup
		IAP
		Meetings
		SARTCards
		WhatIs
		WC3
	End Enum
	''' <summary>
	''' Parallel arrays: q(i) is shown with a(i). They are kept as fields so a font change can
	''' redraw the same content. They stay empty for CommandAndGeneralStaff, which no Fill method
	''' handles.
	''' </summary>
	Private q() As String = {}
	Private a() As String = {}

	''' <summary>
	''' Neither _SubjectType nor the caption is set here, so Load fills the Clue Manager questions
	''' under whatever caption the designer gave.
	''' </summary>
	Public Sub New()
		MyBase.New()
		'This call is required by the Win Form Designer.
		InitializeComponent()
		'Add any initialization after the InitializeComponent() call
	End Sub

	Public Sub New(ByVal type As SubjectType)
		MyBase.New()
		'This call is required by the Win Form Designer.
		InitializeComponent()
		'Add any initialization after the InitializeComponent() call
		Dim desc As String = ""
		' Load reads this value later, so it must be stored before the form is shown.
		_SubjectType = type
		' desc starts as "" so an unmatched subject still produces a valid caption.
		Select Case _SubjectType
			Case SubjectType.ClueManager : desc = "Clue Manager"
			Case SubjectType.DivisionGroup : desc = "Division/Group"
			Case SubjectType.Differences : desc = "Differences"
			Case SubjectType.IAP : desc = "IAP"
			Case SubjectType.Meetings : desc = "Meetings"
			Case SubjectType.SARTCards : desc = "SAR T-Cards"
			Case SubjectType.WC3 : desc = "Win CASIE III"
			Case SubjectType.WhatIs : desc = "What Is?"
		End Select
		Me.Text = "FAQs: " & desc
	End Sub

	''' <summary>
	''' The content is built once, when the form first loads. Later redraws come only from the
	''' font-size keys, which reuse the filled arrays.
	''' </summary>
	Private Sub frmFAQs_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		CreateQuestions(_SubjectType)
	End Sub
	''' <summary>
	''' Exactly one Fill method runs per subject. Each one ends by calling FillQuestions itself, so
	''' nothing is drawn after this Select returns.
	''' </summary>
	Private Sub CreateQuestions(ByVal type As SubjectType)
		Select Case type
			Case SubjectType.ClueManager : FillClueManager()
			Case SubjectType.DivisionGroup : FillDivisionGroup()
			Case SubjectType.Differences : FillDifferences()
			Case SubjectType.IAP : FillIAP()
			Case SubjectType.Meetings : FillMeetings()
			Case SubjectType.SARTCards : FillSARTCards()
			Case SubjectType.WC3 : FillWC3()
			Case SubjectType.WhatIs : FillWhatIs()
		End Select
	End Sub
	''' <summary>
	''' Every Fill method follows the same pattern. ReDim q(0) and a(0) discard any earlier content,
	''' then both arrays grow by one before each new pair so matching indices stay aligned. Here,
	''' after the fifth pair i is 4 and both arrays hold 5 entries.
	''' </summary>
	Private Sub FillWhatIs()
		Dim i As Integer = 0
		ReDim q(i)
		ReDim a(i)

		q(i) = "What is ICS?"
		Dim s As String = "ICS stands for Incident Command System.  "
		s &= "ICS is a management system designed to enable effective, efficient incident "
		s &= "management by integrating a combination of facilities, equipment, personnel, "
		s &= "procedures, and communications operating within a common organizational structure. "
		s &= "ICS is a fundamental form of management established in a standard format, "
		s &= "with the purpose of enabling incident managers to identify the key concerns "
		s &= "associated with the incident - often under urgent conditions - without "
		s &= "sacrificing attention to any component of the command system."
		a(i) = s

		' Both arrays must grow together. FillQuestions walks the length of q and indexes a with
		' the same counter, so a shorter a would throw IndexOutOfRangeException.
		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "What is IMT?"
		s = "IMT stands for Incident Management Team. "
		s &= "It consists of the IC, the Command Staff, and the General Staff."
		a(i) = s

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "What is Span of Control?"
		s = "Span of Control refers to the number of individuals "
		s &= "that are managed by one supervisor. "
		s &= "Under ICS, the recommended Span of Control is "
		s &= "between 3 and 7 individuals to one supervisor, "
		s &= "with 5 being optimal."
		a(i) = s

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "What is an Operational Period?"
		a(i) = "An Operational Period is the amount of time covered by the IAP.  " & _
			"It is determined by the Incident Commander, and is typically 12 or 24 hours."

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "What is a Planning P?"
		s = "A Planning P is a means of visualizing the ICS planning process step-by-step. "
		s &= "The Planning P is shaped like the letter P, where the stem represents "
		s &= "the steps to follow during the Initial Response, and the circular part of the "
		s &= "P represents the continuous steps to follow during subsequent operational periods."
		a(i) = s

		' The fields themselves are passed, so the key handler later redraws exactly what was
		' built here.
		FillQuestions(q, a)
	End Sub
	Private Sub FillClueManager()
		Dim i As Integer = 0
		ReDim q(i)
		ReDim a(i)

		q(i) = "What is Clue Manager?"
		a(i) = "Clue Manager is a Windows software program that tracks clues."

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "Under full ICS, who would operate Clue Manager?"
		a(i) = "Planning Section Chief (PSC) >> Situation Unit Leader (SITL)."

		FillQuestions(q, a)
	End Sub
	''' <summary>
	''' The first pair repeats the first pair of FillDifferences as a separate literal, so editing
	''' one copy leaves the other unchanged.
	''' </summary>
	Private Sub FillDivisionGroup()
		Dim i As Integer = 0
		ReDim q(i)
		ReDim a(i)

		q(i) = "What is the difference between a Division and a Group?"
		' vbCrLf inside an answer breaks it into lines within one answer block. The blank line
		' between answers comes from FillQuestions.
		a(i) = "Divisions are used to divide an incident into geographical areas of operation." & vbCrLf & _
			"Groups are established to divide the incident into functional areas of operation, " & _
			"such as Medical Group, Computer Group, Search Group, etc. Groups are composed of " & _
			"resources assembled to perform a special function not necessarily within a single " & _
			"geographic division."

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "Under which ICS function do Divisions and Groups fall?"
		a(i) = "Operation Section Chief."

		FillQuestions(q, a)
	End Sub
	Private Sub FillDifferences()
		Dim i As Integer = 0
		ReDim q(i)
		ReDim a(i)

		q(i) = "What is the difference between a Division and a Group?"
		a(i) = "Divisions are used to divide an incident into geographical areas of operation." & vbCrLf & _
			"Groups are established to divide the incident into functional areas of operation, " & _
			"such as Medical Group, Computer Group, Search Group, etc. Groups are composed of " & _
			"resources assembled to perform a special function not necessarily within a single " & _
			"geographic division."

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "What is the difference between a Kind and Type of resource?"
		a(i) = "Kind describes what the resource is." & vbCrLf & _
			"Type describes its capability."

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "What is the difference between a Strike Team and Task Force?"
		a(i) = "A Strike Team consists of the same kind and type of resource, with " & _
			"a leader and common communications." & vbCrLf & _
			"A Task Force consists of different kinds and types of resource, with a leader and common communications."

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "What is the difference between the General Staff and the Command Staff?"
		a(i) = "The General Staff consists of the four Section Chiefs: Operations, Planning, Logistics, and Finance." & vbCrLf & _
			"The Command Staff consists of the three Officers: Safety, Public Information, and Liaison."

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "What is the difference between Unified Command and Area Command?"
		a(i) = "Unified Command is an application of ICS that is used when there is " & _
			"more than one agency with incident jurisdiction. Agencies work together through their " & _
			"designated Incident Commanders at a single Incident Command Post to establish a " & _
			"common set of objectives and strategies and a single Incident Action Plan." & vbCrLf & _
			"Area Command provides command authority and coordination for " & _
			"two or more incidents in close proximity. Area Command works directly with Incident " & _
			"Commanders. Area Command becomes Unified Area Command when incidents are " & _
			"multijurisdictional. Area Command may be established at an Emergency Operation " & _
			"Center facility or at some other location other than an Incident Command Post."

		FillQuestions(q, a)
	End Sub
	Private Sub FillIAP()
		Dim i As Integer = 0
		ReDim q(i)
		ReDim a(i)

		q(i) = "What does IAP stand for?"
		a(i) = "IAP stands for Incident Action Plan."

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "What is an IAP?"
		a(i) = "An Incident Action Plan (IAP) contains general objectives reflecting the overall incident strategy " & _
			"and specific action plans for the NEXT operational period. The Unified Command, Command Staff, and General " & _
			"Staff develop the IAP. When all attachments are included, the plan:" & vbCrLf & _
			"- Specifies the objectives for the next operational period." & vbCrLf & _
			"- Defines the work assignments for the next operational period, including extracts of site-specific safety messages." & vbCrLf & _
			"- Defines the resources needed to accomplish the work order." & vbCrLf & _
			"- Depicts how all response personnel are to be organized." & vbCrLf & _
			"- Lists radio and telephone communications for all incident personnel." & vbCrLf & _
			"- Specifies a medical plan to follow in case of a responder emergency." & vbCrLf & _
			"- Identifies resources at risk."

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "Who prepares the IAP?"
		a(i) = "The Planning Section Chief compiles the IAP, with key tactical input from the Operations Section " & _
			"Chief. The Plan is to be completed following each Planning Meeting. "

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "Which ICS forms are used in an IAP?"
		a(i) = "Typically " & vbCrLf & _
			"- ICS 202 Incident Objectives." & vbCrLf & _
			"- ICS 203 Organization Assignment List, or ICS 207 Incident Organization Chart." & vbCrLf & _
			"- ICS 204 Field Assignment." & vbCrLf & _
			"- ICS 205 Incident Communications Plan." & vbCrLf & _
			"- ICS 206 Medical Plan." & vbCrLf & _
			"- ICS 220 Air Operations."

		FillQuestions(q, a)
	End Sub
	Private Sub FillSARTCards()
		Dim i As Integer = 0
		ReDim q(i)
		ReDim a(i)

		q(i) = "What is SAR T-Cards?"
		a(i) = "SAR T-Cards is a Windows software program that emulates physical T-Cards, but it is SAR-oriented."

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "Under full ICS, who would operate SAR T-Cards?"
		a(i) = "Planning Section Chief (PSC) >> Resource Unit Leader (RESL)."

		FillQuestions(q, a)
	End Sub
	Private Sub FillWC3()
		Dim i As Integer = 0
		ReDim q(i)
		ReDim a(i)

		q(i) = "What is Win CASIE?"
		a(i) = "Win CASIE is a Windows software program that is a search manager's toolbox.  It supplies LPB, ...."

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "Under full ICS, who would operate Win CASIE?"
		a(i) = "Planning Section Chief (PSC) ==> Situation Unit Leader (SITL)."

		FillQuestions(q, a)
	End Sub
	Private Sub FillMeetings()
		Dim i As Integer = 0
		ReDim q(i)
		ReDim a(i)

		q(i) = "What is the Incident Briefing?"
		' Each sentence group ends with vbCrLf, so facilitator, purpose and attendees show as
		' separate lines of one answer.
		Dim s As String = "The Incident Briefing is facilitated by the Current IC/UC or Planning Section Chief. " & vbCrLf
		s &= "The purpose of the meeting is to ensure that the incoming IC/UC understands the incident and " & _
			"response well enough to take command; e.g. knowledge of incident situation, response organization, " & _
			"deployed and ordered resources, overall Goals, initial response objectives/priorities, and developing objectives." & vbCrLf
		s &= "It is typically attended by: Prospective IC/UC, Command and General Staff."
		a(i) = s

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "What is the Command and General Staff Meeting?"
		s = "The Command and General Staff Meeting occurs prior to Tactics Meeting and is facilitated by the " & _
			"Planning Section Chief (PSC). " & vbCrLf
		s &= "The purpose of the meeting is to ensure that the Command and General Staff understand the " & _
			"decisions, the overall goals, the SMART Objectives (Specific, Measurable, Assignable, Reasonable, and Time-specific), " & _
			"next Operational Period times, the priorities, the procedures and functional assignments, and the specific tasks that the IC/UC have agreed to." & vbCrLf
		s &= "It is typically attended by: IC/UC Members, Command and General Staff, SITL, and DOCL."
		a(i) = s

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "What is the Tactics Meeting?"
		s = "The Tactics Meeting occurs after the Command and General Staff Meeting and prior to Planning Meeting. It is facilitated by the Planning Section Chief (PSC). " & vbCrLf
		s &= "The purpose of the meeting is to ensure that the response organization, the operational assignments, " & _
			"and the resources are aligned with SMART Operational Period Objectives (Specific, Measurable, Assignable, Reasonable, and Time-specific)." & vbCrLf
		s &= "The OSC presents a work analysis matrix, a draft ICS 215, and a proposed Operations Section organization. SOFR is prepared with initial risk analysis."
		s &= "It is typically attended by:  PSC, OSC, LSC, and RESL, SITL, SOFR, DOCL, COML, THSP (as needed)."
		a(i) = s

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "What is the Planning Meeting?"
		s = "The Planning Meeting occurs after the Tactics Meeting and is facilitated by the Planning Section Chief (PSC). " & vbCrLf
		s &= "The purpose of the meeting is to ensure that the organization, the resources, the processes/procedures, the supplies/equipment, " & _
			"and the facilities come together and achieve the SMART Operational Period Objectives (Specific, Measurable, Assignable, Reasonable, and Time-specific). If that is not possible, then agree to amend SMART Objectives."
		s &= "It is typically attended by:  IC/UC, Command Staff, General Staff, SITL, DOCL and THSP (as needed)."
		a(i) = s

		i += 1
		ReDim Preserve q(i)
		ReDim Preserve a(i)

		q(i) = "What is the Operations Briefing?"
		s = "The Operations Briefing occurs about 30 to 60 minutes prior to shift change and is facilitated by the Planning Section Chief (PSC). " & vbCrLf
		s &= "The purpose of the meeting is to ensure that the operations leadership and Command and General Staff understand the IAP and will meet Operational Period Objectives."
		s &= "It is typically attended by:  IC/UC, Command and General Staff, Branch Directors, Division/Group Supervisors, Task Force/Strike Team Leaders (if possible), Unit Leaders, others as appropriate."
		a(i) = s

		FillQuestions(q, a)
	End Sub

	''' <summary>
	''' Each question is inserted at the current selection, so the box is expected to be empty, or
	''' to have its caret at the end, on entry. The key handler clears Text before calling again.
	''' The colour is set to red for the question and to black before the answer is appended. Every
	''' answer is followed by two line breaks, so pairs are separated by a blank line. With empty
	''' arrays the loop does not run and the box stays empty.
	''' </summary>
	Private Sub FillQuestions(ByVal question() As String, ByVal answer() As String)
		For i As Integer = 0 To question.Length - 1
			rtbFAQ.SelectionColor = Color.Red
			rtbFAQ.SelectedText = question(i)
			rtbFAQ.SelectionColor = Color.Black
			rtbFAQ.AppendText(vbCrLf & answer(i) & vbCrLf & vbCrLf)
		Next
		' Moving the caret back to the start shows the first question rather than leaving the view
		' at the last answer.
		rtbFAQ.Select(0, 0)
	End Sub

	Private Sub rtbFAQ_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles rtbFAQ.KeyUp
		If e.Control And e.KeyCode = Keys.D Then
			If FontSize > MinimumFontSize Then
				FontSize -= 1
				' A new Font replaces the whole box's font, so the text is cleared and rebuilt
				' from q and a to lay the red and black runs out again at the new size.
				rtbFAQ.Font = New Font("Arial", FontSize, FontStyle.Regular, GraphicsUnit.Point, 0)
				rtbFAQ.Text = ""
				FillQuestions(q, a)
			End If
		End If
		If e.Control And e.KeyCode = Keys.I Then
			If FontSize < MaximumFontSize Then
				FontSize += 1
				rtbFAQ.Font = New Font("Arial", FontSize, FontStyle.Regular, GraphicsUnit.Point, 0)
				rtbFAQ.Text = ""
				FillQuestions(q, a)
			End If
		End If
	End Sub

	''' <summary>
	''' Only plain text is printed, so the question colours are lost. If PrinterExists is false the
	''' handler returns before any dialog. Otherwise it shows frmSelectPrinter modally and then
	''' reads NoSelectedPrinter and SelectedPrinter, which it expects that dialog to have set. Any
	''' exception from building or printing the document is shown as a message instead of
	''' propagating.
	''' </summary>
	Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPrint.Click
		' The timestamp is taken at the click, before the printer dialog, so it records when
		' printing was requested.
		Dim DateAndTime As String = GetDateAndTime()
		Dim tbox As New TextBox
		tbox.Text = rtbFAQ.Text
		If Not frmSelectPrinter.PrinterExists() Then Return

		Dim frm As New frmSelectPrinter
		frm.Icon = Icon

		frm.ShowDialog()
		' The single-line If runs both statements only when no printer was chosen, so the message
		' and the exit go together.
		If NoSelectedPrinter Then MsgBox("No printer detected.", MsgBoxStyle.Information, Title) : Exit Sub

		Try
			Dim s As String = ConstructTitle(Text, DateAndTime)
			s &= tbox.Text
			' The heading and body are joined before TextPrint receives them, so the heading
			' prints at the top of the first page in the same 10-point Arial as the body.
			Dim Printout As New TextPrint(s)
			Printout.DefaultPageSettings.Landscape = False
			Printout.PrinterSettings.PrinterName = SelectedPrinter
			Printout.Font = New Font("Arial", 10)
			Printout.Print()
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try
	End Sub
	''' <summary>
	''' Builds a three-line heading: the given title, a "Created by" line with the application's
	''' Title and Version, then the custom text. Each line ends with vbCrLf, so text appended
	''' afterwards starts on a new line. For example, passing "FAQs: IAP" and a timestamp gives
	''' those three lines in that order. Being Shared, it can build the same heading without a form
	''' instance.
	''' </summary>
	Public Shared Function ConstructTitle(ByVal titleText As String, ByVal custom As String) As String
		Dim s As String = titleText & vbCrLf
		s &= "Created by " & Title & ", Version " & Version & vbCrLf
		s &= custom & vbCrLf
		Return s
	End Function

	''' <summary>
	''' The saved text is the same heading plus plain body that printing uses. FileOpsReadWriteText
	''' is given the "txt" extension, the "Text" label and the dialog, and TextSave must be set
	''' before FileSaveText runs. A False result shows the failure message; True reports the chosen
	''' FileName with ".txt" appended.
	''' </summary>
	Private Sub mnuSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSave.Click
		Dim SaveFileDialog As New SaveFileDialog
		Dim DateAndTime As String = GetDateAndTime()
		Dim tbox As New TextBox
		tbox.Text = rtbFAQ.Text

		Dim FileOpsWriteText As New FileOpsReadWriteText("txt", "Text", SaveFileDialog)
		Dim s As String = ConstructTitle(Text, DateAndTime)
		s &= tbox.Text
		FileOpsWriteText.TextSave = s
		If FileOpsWriteText.FileSaveText() Then
			MsgBox(Text & " saved to " & FileOpsWriteText.FileName & ".txt.")
		Else
			MsgBox("Unable to save " & Text & ".")
		End If
	End Sub
End Class
