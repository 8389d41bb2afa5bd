Option Strict On
Option Explicit On 

''' <summary>
''' Holds the fixed bank of quiz questions. Every instance carries its own array, but the program
''' shares one instance through myQuiz, which CreateQuestions fills.
''' </summary>
Public Class QuizClass


    ''' <summary>
    ''' NumberOfQuestions is the highest index, not the count. VB array bounds are inclusive, so
    ''' Question(65) holds 66 entries, numbered 0 through 65. To add a question, raise this value by
    ''' one and write the new entry at the new top index. The last block in CreateQuestions writes
    ''' to this index, so it must stay the final block.
    ''' </summary>
    Private Const NumberOfQuestions As Integer = 65
    ''' <summary>
    ''' QuestionNumber is the write cursor while CreateQuestions fills the array. When the method
    ''' returns, it is left at NumberOfQuestions (65), not at 0. It is public, so any class reaching
    ''' myQuiz can read or change it.
    ''' </summary>
    Public QuestionNumber As Integer
    ''' <summary>
    ''' Each element is a structure whose string fields stay Nothing until CreateQuestions fills
    ''' them. Anything that reads a question before that call gets Nothing for every field. The same
    ''' happens for any index that no block in CreateQuestions assigns.
    ''' </summary>
    Public Question(NumberOfQuestions) As QuizQuestionStyle

    ''' <summary>
    ''' This is a value type. Copying an element into a local variable and changing the copy leaves
    ''' the array untouched. Writing through myQuiz.Question(i).Field, as CreateQuestions does,
    ''' changes the stored element directly.
    ''' </summary>
    Public Structure QuizQuestionStyle
        ''' <summary>
        ''' Question holds the prompt. Many prompts are sentence openings with no closing mark, such
        ''' as "The General Staff consists of", and most answer strings are written to finish that
        ''' sentence, starting with a capital letter and ending in a period.
        ''' </summary>
        Public Question As String
        ''' <summary>
        ''' The four answer fields are separate named members rather than an array. Turning a
        ''' CorrectAnswer letter into its text therefore means choosing the field by hand: "A" to
        ''' AnswerA, "B" to AnswerB, and so on through "D".
        ''' </summary>
        Public AnswerA As String
        Public AnswerB As String
        Public AnswerC As String
        ''' <summary>
        ''' Every "All of the above.", "None of the above." and "Answers (A) and (B)." option in
        ''' this bank is stored in AnswerD, after the choices it refers to.
        ''' </summary>
        Public AnswerD As String
        ''' <summary>
        ''' CorrectAnswer holds a single uppercase letter, "A" to "D", naming the answer field that
        ''' is right. For example, "B" marks AnswerB. Every entry in this bank uses uppercase. The
        ''' letter ties to a position, not to the text, so reordering the four answers of a question
        ''' means changing this letter as well.
        ''' </summary>
        Public CorrectAnswer As String
    End Structure

    ' This is necessary in order to make the Quiz questions available to clases other than Form_Quiz
    Public Shared myQuiz As New QuizClass

    ''' <summary>
    ''' Fills the single shared instance, myQuiz. Call it before any code reads a question. Calling
    ''' it again rewrites the same 66 slots with the same text, and nothing is appended. Each block
    ''' sets QuestionNumber and then writes through it. The indices must therefore run 0 to
    ''' NumberOfQuestions with no gaps or repeats. A repeated index overwrites the earlier question,
    ''' and a skipped index stays Nothing.
    ''' </summary>
    Public Shared Sub CreateQuestions()
        ' Each block opens by setting QuestionNumber to a literal index, so the cursor never
        ' depends on the block before it. It then writes all six fields of that slot, which is why
        ' a second call replaces every field rather than leaving earlier text behind.
        myQuiz.QuestionNumber = 0
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The term that means that each individual involved in an incident has only one designated supervisor is called"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Unified Command."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Unity of Command."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Unity of Planning."
        ' AnswerA, AnswerB and AnswerD here reappear word for word at index 14. There only AnswerC
        ' and the key change, so an edit to one of these shared strings has to be made in both
        ' blocks.
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Span of Control."
        ' "B" points at AnswerB above. If the answers are reordered, this letter has to move with
        ' them.
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "B"

        ' For index 1 the key "D" selects "For conducting incident briefings.". AnswerA and
        ' AnswerB are written again, character for character, at index 18, where the key is "C"
        ' instead.
        myQuiz.QuestionNumber = 1
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The ICS Form 201 is used"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "For tracking resources."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "For ordering resources."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "As part of the Incident Action Plan."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "For conducting incident briefings."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        myQuiz.QuestionNumber = 2
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The General Staff consists of"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "The SOFR, PIO, and LOFR."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "SOFR, PIO, and LOFR, and all the Section Chiefs."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "All the Section Chiefs."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "The IC and all the Section Chiefs."
        ' Questions 2 and 28 use the same four answer texts, and only the letter differs: "C"
        ' here, "A" at index 28. The two lists are separate strings, so editing one does not
        ' change the other.
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' Index 3 lists the section names Operations, Planning, Logistics and Finance in this
        ' order, the same four strings used at indices 10 to 13. Here "B" selects "Planning.", the
        ' same text that index 12 selects with the same letter.
        myQuiz.QuestionNumber = 3
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Which Section is responsible for check-in?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Operations."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Planning."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Logistics."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Finance."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "B"

        ' Indices 4, 43 and 46 all ask about check-in and all treat "Resource Unit." as the right
        ' text. It sits at AnswerA here and at AnswerB in the other two, so the keys differ: "A"
        ' here, "B" there. Moving text between positions in one block does not affect the others.
        myQuiz.QuestionNumber = 4
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Which Unit is responsible for check-in?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Resource Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Situation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Documentation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Ground Support Unit."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "A"

        ' Key "C" selects "Leader.". The same string reappears as AnswerB in indices 36 to 39,
        ' where it is never the key.
        myQuiz.QuestionNumber = 5
        myQuiz.Question(myQuiz.QuestionNumber).Question = "What is the person in charge of a Unit called?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Chief."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Officer."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Leader."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Director."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' Indices 6 and 7 store the same AnswerA, AnswerB and AnswerD strings. Only the prompt and
        ' AnswerC differ, and both keys are "D". Editing a shared option in one block leaves its
        ' twin unchanged.
        myQuiz.QuestionNumber = 6
        myQuiz.Question(myQuiz.QuestionNumber).Question = "What is a Strike Team?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "A team with common communications."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "A team with a leader."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "A team consisting of the same kind and type of resource."
        ' "All of the above" is AnswerD and the key is "D". The wording only makes sense while
        ' this entry stays last, after the options it covers.
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "All of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' Both this block and the one before hold their distinguishing text in AnswerC, yet
        ' neither key is "C". The right choice is the covering option in AnswerD, which includes
        ' AnswerC along with the other two.
        myQuiz.QuestionNumber = 7
        myQuiz.Question(myQuiz.QuestionNumber).Question = "What is a Task Force?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "A team with common communications."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "A team with a leader."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "A team consisting of different kinds or types of resources."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "All of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' Index 8 follows a layout repeated at 33 and 53. AnswerA is "None.", AnswerB and AnswerC
        ' state the same two clauses with the roles swapped, and AnswerD says the terms are not
        ' used. The key here is "B". At 33 and 53 it is "C", so the letter must be checked
        ' separately for each block.
        myQuiz.QuestionNumber = 8
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Under ICS, what is the difference between the Kind and Type of a resource?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "None."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Kind describes what the resource is. Type describes its capability."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Kind describes the resources capability. Type describes what the resource is."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "The terms Kind and Type are not used under ICS."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "B"

        ' Key "D" picks "All of the above.", so all three listed causes in AnswerA to AnswerC
        ' count together as the right answer.
        myQuiz.QuestionNumber = 9
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Resources may be Out-Of-Service because"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Of mechanical failure."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Of the environment."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "They are resting."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "All of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' Across indices 10 to 13 the prompt changes while the four section names stay fixed. The
        ' keys run "A", "C", "B", "D", so each name is correct exactly once in this run.
        myQuiz.QuestionNumber = 10
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Which ICS Section develops the tactical assignments and organization, and directs all tactical resources?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Operations."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Planning."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Logistics."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Finance."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "A"

        ' Key "C" selects "Logistics.", the third entry in the fixed section list.
        myQuiz.QuestionNumber = 11
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Which ICS Section provides support, resources, and all other services needed to meet the incident objectives?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Operations."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Planning."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Logistics."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Finance."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' Key "B" selects "Planning.", the second entry in the fixed section list.
        myQuiz.QuestionNumber = 12
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Which ICS Section prepares and documents the Incident Action Plan to accomplish the incident objectives, collects and evaluates information, maintains resource status, and maintains documentation for incident records?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Operations."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Planning."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Logistics."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Finance."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "B"

        ' Key "D" selects "Finance.", the last of the four section names.
        myQuiz.QuestionNumber = 13
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Which ICS Section provides accounting, procurement, time recording, and cost analyses."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Operations."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Planning."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Logistics."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Finance."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' Index 14 keeps AnswerA, AnswerB and AnswerD from index 0 and changes only AnswerC, to
        ' "Chain of Command.". The key follows that change to "C".
        myQuiz.QuestionNumber = 14
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The term that means means that there is an orderly line of authority within the ranks of the organization, with lower levels subordinate to, and connected to, higher levels, is called"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Unified Command."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Unity of Command."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Chain of Command."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Span of Control."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' The subordinate ranges are plain text inside the answer strings, and nothing in this
        ' class reads them as numbers. Key "B" selects "3 to 7 subordinates.".
        myQuiz.QuestionNumber = 15
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The general rule for Span Of Control in ICS is one supervisor to"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "1 to 3 subordinates."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "3 to 7 subordinates."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "7 to 10 subordinates."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "None of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "B"

        ' Key "C" selects "Every Operational Period.". AnswerA and AnswerB give fixed hour counts
        ' as text only, and AnswerD holds the "None of the above." option.
        myQuiz.QuestionNumber = 16
        myQuiz.Question(myQuiz.QuestionNumber).Question = "An Incident Action Plan is developed"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Every 12 hours."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Every 24 hours."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Every Operational Period."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "None of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' Here the key is "A", so "None of the above." in AnswerD is a distractor. Its presence in
        ' a block does not mean the key is "D".
        myQuiz.QuestionNumber = 17
        myQuiz.Question(myQuiz.QuestionNumber).Question = "An essential method for ensuring the ability to communicate is by using"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Standard or common terminology."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Radio codes."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Jargon."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "None of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "A"

        ' Index 18 reuses the first two answer strings of index 1, then gives "A communications
        ' plan." at AnswerC, which the key "C" selects. "All of the above." sits in AnswerD as a
        ' distractor.
        myQuiz.QuestionNumber = 18
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The ICS Form 205 is"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "For tracking resources."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "For ordering resources."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "A communications plan."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "All of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' Key "D" marks all three listed purposes as correct together, through the covering option
        ' in AnswerD.
        myQuiz.QuestionNumber = 19
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The purpose of ICS is"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "The safety of responders and others."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "The achievement of tactical objectives."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "The efficient use of resources."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "All of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' As in the block before, key "D" selects the covering option, so AnswerA to AnswerC are
        ' each part of the right answer.
        myQuiz.QuestionNumber = 20
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Using common terminology helps to define"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Position titles."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Resource descriptions."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Organizational functions."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "All of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"


        ' Indices 21 and 22 both concern transfer of command. Here each answer names a different
        ' role, and the key "A" selects the one about the Incident Commander.
        myQuiz.QuestionNumber = 21
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Transfer of Command moves the responsibility"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "For incident command from one Incident Commander to another."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "For planning from one Planning Section Chief to another."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "For operations from one Operations Section Chief to another."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "For logistics from one Logistics Section Chief to another."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "A"

        ' The clock times in AnswerD are part of the text only. Key "C" selects "When a more
        ' qualified person assumes command.", not the seniority wording in AnswerA.
        myQuiz.QuestionNumber = 22
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Transfer of Command occurs"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "When a more senior person arrives on scene."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "At the start of every operational period."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "When a more qualified person assumes command."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "At 06:00 and 18:00 hours."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' Key "D" covers the three priorities listed in AnswerA to AnswerC.
        myQuiz.QuestionNumber = 23
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Incident objectives are established based on which of the following priorities?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Life Safety."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Incident Stabilization."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Property Preservation."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "All of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"


        ' Key "D". Each of the three answers before it finishes the prompt's sentence on its own,
        ' and the covering option joins them.
        myQuiz.QuestionNumber = 24
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Every incident must have an Incident Action Plan (IAP) that"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Specifies the incident objectives."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "States the activities to be completed."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Covers a specified timeframe."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "All of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' The prompt quotes the plan elements with single quotes. Inside a VB string literal
        ' delimited by double quotes these need no escaping, and only a double quote in the text
        ' would have to be doubled. Key "C" selects "How do we communicate with each other?".
        myQuiz.QuestionNumber = 25
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Every Incident Action Plan must have four elements: 'What do we want to do?', 'Who is responsible for doing it?', 'What is the procedure if someone is injured?', and"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "How do we order resources?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "How do we get resources into the field?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "How do we communicate with each other?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "None of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' Key "D" selects the definition about how many individuals or resources one supervisor
        ' can manage. Index 15 asks about the same idea with ranges instead.
        myQuiz.QuestionNumber = 26
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Span of Control relates to"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "How the Incident Commander controls the incident."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "How the Governor interacts with the Incident Commander."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "How we communicate with each other."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "The number of individuals or resources that one supervisor can manage effectively."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' Key "B" selects "The Incident Commander.". The same string appears as AnswerD at index
        ' 29, so its letter depends on each block.
        myQuiz.QuestionNumber = 27
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Who has complete responsibility for the management of an incident?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "The Governor of the State."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "The Incident Commander."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "The most senior officer present."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "The President of the United States."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "B"

        myQuiz.QuestionNumber = 28
        ' This prompt and the one at index 2 differ by one word, "Command" against "General". That
        ' word alone separates the keys "A" and "C" over identical answer lists.
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The Command Staff consists of"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "The SOFR, PIO, and LOFR."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "SOFR, PIO, and LOFR, and all the Section Chiefs."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "All the Section Chiefs."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "The IC and all the Section Chiefs."
        ' Same answer texts as index 2, with a different key. Keep the two lists in step if either
        ' wording changes.
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "A"

        ' Key "D" selects "The Incident Commander.", the entry placed after the two section chief
        ' options and the committee option.
        myQuiz.QuestionNumber = 29
        myQuiz.Question(myQuiz.QuestionNumber).Question = "If all Sections have been activated except the Operations Section, who directs the tactical operations?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "The Planning Section Chief."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "The Logistics Section Chief."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "A committee of all the active Section Chiefs."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "The Incident Commander."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' Indices 30, 31 and 32 each describe a Command Staff role. Indices 30 and 31 use "All of
        ' the above." at AnswerD. Index 32 uses a combined option naming only A and B, so its
        ' AnswerC is left out of the right answer.
        myQuiz.QuestionNumber = 30
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The Public Information Officer (PIO)"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Advises Incident Commander on information dissemination and media relations."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Obtains information from and provides information to the Planning Section."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Obtains information from and provides information to community and media."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "All of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' Key "D" covers the three safety duties listed in AnswerA to AnswerC.
        myQuiz.QuestionNumber = 31
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The Safety Officer (SOFR)"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Advises Incident Commander on issues regarding incident safety."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Works with Operations to ensure safety of field personnel."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Ensures safety of all incident personnel."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "All of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        myQuiz.QuestionNumber = 32
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The Liaison Officer (LOFR)"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Assists the IC by serving as point of contact for agencies supporting the operation."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Provides briefings to and answers questions from supporting agencies."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Ensures Span of Control is adhered to."
        ' AnswerD names A and B by letter inside its text. AnswerA and AnswerB must keep their
        ' positions, or this answer and its "D" key stop matching.
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Answers (A) and (B)."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' Index 33 uses the None, swapped-clauses, not-used layout also seen at 8 and 53. Key "C"
        ' selects the answer in which a Division divides an incident geographically and a Group
        ' describes functional areas.
        myQuiz.QuestionNumber = 33
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Under ICS, the difference between a Division and a Group is"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "None."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "A Division describes functional areas of operation. A Group divides an incident geographically."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "A Division divides an incident geographically. A Group describes functional areas of operation."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "The terms Divisions and Groups are not used in ICS."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' Key "D" covers the three duties listed in AnswerA to AnswerC.
        myQuiz.QuestionNumber = 34
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The Operations Section Chief (OSC)"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Develops and implements strategy and tactics to carry out the incident objectives."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Organizes, assigns, and supervises the tactical field resources."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Supervises air operations and those resources in a Staging Area."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "All of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' Key "C" selects "A Single Resource.". AnswerA and AnswerB name the groupings asked about
        ' at indices 7 and 6, so a change to those terms there may call for the same change here.
        myQuiz.QuestionNumber = 35
        myQuiz.Question(myQuiz.QuestionNumber).Question = "A helicopter with pilot is an example of"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "A Task Force."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "A Strike Team."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "A Single Resource."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "None of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        myQuiz.QuestionNumber = 36
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The title of the Incident Commander's Support Position is"
        ' Indices 36 through 39 share these four titles in the same order, with different keys.
        ' Reordering the titles in one block leaves the others unchanged, and each key must be
        ' checked on its own.
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Deputy."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Leader."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Assistant."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Manager."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "A"

        ' Same four titles as index 36, with the same key "A", "Deputy.". Only the role named in
        ' the prompt differs.
        myQuiz.QuestionNumber = 37
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The title of the Operations Section Chief's Support Position is"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Deputy."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Leader."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Assistant."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Manager."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "A"

        ' Key "C" selects "Assistant." for the PIO support position. The title list is unchanged,
        ' so only the letter differs from the two blocks before.
        myQuiz.QuestionNumber = 38
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The title of the PIO's Support Position is"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Deputy."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Leader."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Assistant."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Manager."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' Key "D" selects "Manager.". Over indices 36 to 39 the keys run "A", "A", "C", "D", so
        ' "Leader." in AnswerB is never chosen in this run.
        myQuiz.QuestionNumber = 39
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The title of the Resource Unit Leader's Support Position is"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Deputy."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Leader."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Assistant."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Manager."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' Key "D" covers all three Planning Section Chief duties listed before it.
        myQuiz.QuestionNumber = 40
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The Planning Section Chief (PSC)"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Gathers, analyzes, and disseminates information and intelligence."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Manages the planning process."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Compiles the Incident Action Plan."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "All of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' Indices 41 to 46 share Situation, Resource and Documentation Unit at AnswerA to AnswerC.
        ' Only index 41 puts "None of the above." at AnswerD, while 42 to 46 use "Demobilization
        ' Unit." there. Key "C" here selects "Documentation Unit.".
        myQuiz.QuestionNumber = 41
        myQuiz.Question(myQuiz.QuestionNumber).Question = "If you need copies made of the Incident Action Plan, which Unit does that?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Situation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Resource Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Documentation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "None of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' Key "D" selects "Demobilization Unit.". This is the only block in the 41 to 46 run whose
        ' key is that entry.
        myQuiz.QuestionNumber = 42
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Which Unit assists in ensuring that resources are released from the incident in an orderly and safe manner?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Situation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Resource Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Documentation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Demobilization Unit."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' Key "B" selects "Resource Unit.", the same letter and text as index 46.
        myQuiz.QuestionNumber = 43
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Which Unit conducts all check-in activities and maintains the status of all incident resources?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Situation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Resource Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Documentation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Demobilization Unit."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "B"

        ' Indices 44 and 45 both use key "A", "Situation Unit.", with different prompts.
        myQuiz.QuestionNumber = 44
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Which Unit collects and analyzes information on the current situation?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Situation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Resource Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Documentation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Demobilization Unit."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "A"

        myQuiz.QuestionNumber = 45
        myQuiz.Question(myQuiz.QuestionNumber).Question = "If you needed a map of the incident area, which Unit would you go to?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Situation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Resource Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Documentation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Demobilization Unit."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "A"

        myQuiz.QuestionNumber = 46
        myQuiz.Question(myQuiz.QuestionNumber).Question = "If you needed to check in at an incident, which Unit would you go to?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Situation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Resource Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Documentation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Demobilization Unit."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "B"

        ' Key "B" selects "Facilities Unit.".
        myQuiz.QuestionNumber = 47
        myQuiz.Question(myQuiz.QuestionNumber).Question = "If the lighting at the Incident Command Post was not operating properly, which Unit would do the repairs?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Supply Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Facilities Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Ground Unit"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "None of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "B"

        ' The four answers differ only in the word before "Information Officer.". Key "C" selects
        ' "Public Information Officer.", the same expansion written in the prompt of index 30.
        myQuiz.QuestionNumber = 48
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Under ICS, the term PIO refers to the"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Principal Information Officer."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Primary Information Officer."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Public Information Officer."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Private Information Officer."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' Indices 49 to 52 list four facility names in the same order: Base, Staging Area, the
        ' camp entry, Incident Command Post. Their keys run "D", "B", "A", "C", so each position
        ' is right exactly once across the four.
        myQuiz.QuestionNumber = 49
        myQuiz.Question(myQuiz.QuestionNumber).Question = "What is the name of the facility from which the Incident Commander oversees all incident operations?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Base."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Staging Area."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Camps."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Incident Command Post."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' Key "B" selects "Staging Area.".
        myQuiz.QuestionNumber = 50
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Where would you find SAR teams that are awaiting tactical assignments?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Base."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Staging Area."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Camps."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Incident Command Post."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "B"

        myQuiz.QuestionNumber = 51
        myQuiz.Question(myQuiz.QuestionNumber).Question = "What is the name of the facility from which primary logistics and administrative functions are coordinated and administered?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Base."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Staging Area."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Camps."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Incident Command Post."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "A"

        ' AnswerC here is the literal "Camp.", a separate string from the "Camps." written at
        ' indices 49 to 51. Key "C" selects it.
        myQuiz.QuestionNumber = 52
        myQuiz.Question(myQuiz.QuestionNumber).Question = "What is the name of the facility within the general incident area that is equipped and staffed to provide food, water, sleeping areas, and sanitary services?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Base."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Staging Area."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Camp."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Incident Command Post."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' Third use of the None, swapped-clauses, not-used layout. Key "C" selects the answer
        ' stating that Helibases include fueling and maintenance.
        myQuiz.QuestionNumber = 53
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Under ICS, what is the difference between a Helibase and a Helispot?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "None."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Helibases do not include such services as fueling and maintenance. Helispots do."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Helibases include such services as fueling and maintenance. Helispots do not."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "The terms Helibase and Helispot are not used under ICS."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' AnswerA, AnswerC and AnswerD repeat strings from indices 2 and 28. Only AnswerB is new,
        ' and the key "B" selects it.
        myQuiz.QuestionNumber = 54
        myQuiz.Question(myQuiz.QuestionNumber).Question = "The Incident Management Team consists of"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "The SOFR, PIO, and LOFR."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "The IC, Command Staff, and General Staff."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "All the Section Chiefs."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "The IC and all the Section Chiefs."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "B"

        ' Key "C" selects "Incident Commander.". "Agency Administrator." sits here as a distractor
        ' in AnswerD, but it is the key, as AnswerB, at index 62.
        myQuiz.QuestionNumber = 55
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Who is responsible for setting the incident objectives?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Planning Section Chief."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Operations Section Chief."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Incident Commander."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Agency Administrator."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' Key "A" selects "Operations Section Chief.". The four options are section chief titles
        ' in the same order as the section names at indices 10 to 13.
        myQuiz.QuestionNumber = 56
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Which section chief is responsible for staging?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Operations Section Chief."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Planning Section Chief."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Logistics Section Chief."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Finance Section Chief."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "A"

        ' Key "D" selects "Liaison Officer.", the role whose duties index 32 lists.
        myQuiz.QuestionNumber = 57
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Who is the point of contact for assisting and cooperating agencies?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Planning Section Chief."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Public Information Officer."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Incident Commander."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Liaison Officer."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' This block carries "All of the above." at AnswerD, but its key is "B", "Branches.", so
        ' the covering option is a distractor here.
        myQuiz.QuestionNumber = 58
        myQuiz.Question(myQuiz.QuestionNumber).Question = "What organizational level has functional or geographical responsibility for major parts of incident operations?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Divisions."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Branches."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Groups."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "All of the above."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "B"

        ' Key "C" selects "Time Unit.".
        myQuiz.QuestionNumber = 59
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Which unit ensures the accurate tracking of personnel hours?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Procurement Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Documentation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Time Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Cost Unit."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "C"

        ' Key "B" selects "Procurement Unit.". "Cost Unit." appears here at AnswerA and at index
        ' 59 as AnswerD, and in neither case is it the key.
        myQuiz.QuestionNumber = 60
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Which unit arranges the purchase of resources?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Cost Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Procurement Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Situation Unit."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Supply Unit."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "B"

        ' Key "A" selects "A single IAP.".
        myQuiz.QuestionNumber = 61
        myQuiz.Question(myQuiz.QuestionNumber).Question = "How many Incident Action Plans will the agencies working under unified command come under?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "A single IAP."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Each agencies IAP."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Like agencies IAP."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "The agency having jurisdiction IAP."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "A"

        ' Key "B" selects "Agency Administrator.".
        myQuiz.QuestionNumber = 62
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Who does the Incident Commander report to?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Planning Section Chief."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Agency Administrator."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Senior Agency."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "The unified command Incident Commander."
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "B"

        myQuiz.QuestionNumber = 63
        myQuiz.Question(myQuiz.QuestionNumber).Question = "What type of incident is the most complex, requiring national resources to safely and effectively manage and operate?"
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Type 1."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Type 2."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Type 4."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Type 5."
        ' The key "A" refers to the first listed option, "Type 1.". The options here are not a
        ' complete run of types, so adding or removing one shifts the letters after it.
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "A"

        myQuiz.QuestionNumber = 64
        ' The trailing spaces are part of the stored question text. Code that displays, compares
        ' or measures this string sees them.
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Under ICS, Base Camp is the name of the facility within the general incident area   "
        ' AnswerB and AnswerC here are identical to AnswerB and AnswerC of the final block, and
        ' AnswerA repeats the service list from the prompt at index 52. Both of the last two
        ' blocks use key "D", the not-used option.
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "That is equipped and staffed to provide food, water, sleeping areas, and sanitary services."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Where resources report and are briefed when they arrive on scene."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Where the Incident Command Post is located."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Base Camp is not used in ICS."
        ' "D" selects the entry saying the term is not used. This relies on that entry staying
        ' fourth.
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

        ' The constant is used here instead of the literal 65 so that the final question always
        ' sits in the top slot of the array. If NumberOfQuestions is raised without adding a block
        ' for each new index, this question moves up and the skipped slots stay Nothing. For
        ' example, setting the constant to 66 puts this question at 66 and leaves index 65 empty.
        myQuiz.QuestionNumber = NumberOfQuestions
        ' As at index 64, the trailing spaces belong to the stored string.
        myQuiz.Question(myQuiz.QuestionNumber).Question = "Under ICS, Rendezvous is the name of the location  "
        ' Only AnswerA and AnswerD differ from the answers at index 64. Key "D" selects
        ' "Rendezvous is not used in ICS.".
        myQuiz.Question(myQuiz.QuestionNumber).AnswerA = "Where resources team up before going into the field."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerB = "Where resources report and are briefed when they arrive on scene."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerC = "Where the Incident Command Post is located."
        myQuiz.Question(myQuiz.QuestionNumber).AnswerD = "Rendezvous is not used in ICS."
        ' Last assignment in the method. After it, QuestionNumber stays at NumberOfQuestions.
        myQuiz.Question(myQuiz.QuestionNumber).CorrectAnswer = "D"

    End Sub
End Class
