''' <summary>
''' The ICS quiz: one question of QuizClass.myQuiz at a time with its answers A to D. Each answer is
''' marked right or wrong and scored, and the score out of all questions is shown at the end.
''' </summary>
Public Class frmQuiz
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblQuestion As System.Windows.Forms.Label
    Friend WithEvents rbA As System.Windows.Forms.RadioButton
    Friend WithEvents rbB As System.Windows.Forms.RadioButton
    Friend WithEvents rbC As System.Windows.Forms.RadioButton
    Friend WithEvents rbD As System.Windows.Forms.RadioButton
    Friend WithEvents lblScore As System.Windows.Forms.Label
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    ''' <summary>
    ''' Index of the question on show, and how many were answered right so far.
    ''' </summary>
    Private QuestionIndex As Integer
    ''' <summary>
    ''' Both fields start at 0, and each accepted submit raises QuestionIndex by one and Score by at
    ''' most one, so Score never exceeds QuestionIndex.
    ''' </summary>
    Private Score As Integer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblQuestion = New System.Windows.Forms.Label
        Me.rbA = New System.Windows.Forms.RadioButton
        Me.rbB = New System.Windows.Forms.RadioButton
        Me.rbC = New System.Windows.Forms.RadioButton
        Me.rbD = New System.Windows.Forms.RadioButton
        Me.lblScore = New System.Windows.Forms.Label
        Me.btnSubmit = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.lblQuestion.Location = New System.Drawing.Point(12, 12)
        Me.lblQuestion.Size = New System.Drawing.Size(496, 60)
        Dim Top As Integer = 80
        For Each Answer As System.Windows.Forms.RadioButton In {Me.rbA, Me.rbB, Me.rbC, Me.rbD}
            Answer.Location = New System.Drawing.Point(12, Top)
            Answer.Size = New System.Drawing.Size(496, 36)
            Me.Controls.Add(Answer)
            Top += 40
        Next
        Me.lblScore.Location = New System.Drawing.Point(12, 248)
        Me.lblScore.Size = New System.Drawing.Size(250, 23)
        Me.btnSubmit.Location = New System.Drawing.Point(352, 244)
        Me.btnSubmit.Text = "&Submit"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(433, 244)
        Me.btnCancel.Text = "&Cancel"
        Me.AcceptButton = Me.btnSubmit
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(520, 280)
        Me.Controls.Add(Me.lblQuestion)
        Me.Controls.Add(Me.lblScore)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " ICS Quiz "
        Me.ResumeLayout(False)
    End Sub

    Private Sub frmQuiz_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The questions must be built before ShowQuestion reads myQuiz.Question at index 0.
        QuizClass.CreateQuestions()
        ShowQuestion()
    End Sub

    Private Sub ShowQuestion()
        Dim Question As QuizClass.QuizQuestionStyle = QuizClass.myQuiz.Question(QuestionIndex)
        ' The label numbers from 1 over the 0-based index, so index 0 shows "1. ".
        lblQuestion.Text = (QuestionIndex + 1) & ". " & Question.Question
        rbA.Text = "A. " & Question.AnswerA
        rbB.Text = "B. " & Question.AnswerB
        rbC.Text = "C. " & Question.AnswerC
        rbD.Text = "D. " & Question.AnswerD
        ' Clearing every choice stops the previous answer from carrying into this question, so
        ' each submit needs a fresh pick.
        For Each Answer As System.Windows.Forms.RadioButton In {rbA, rbB, rbC, rbD}
            Answer.Checked = False
        Next
        ' Only questions already answered are counted; for example, on the third question (index
        ' 2) with one right, this reads "Score: 1 out of 2".
        lblScore.Text = "Score: " & Score & " out of " & QuestionIndex
    End Sub

    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        Dim Chosen As String = ""
        For Each Answer As System.Windows.Forms.RadioButton In {rbA, rbB, rbC, rbD}
            ' The letter comes from the "A. " to "D. " prefix that ShowQuestion puts on each
            ' button's text.
            If Answer.Checked Then Chosen = Answer.Text.Substring(0, 1)
        Next
        ' With nothing chosen, QuestionIndex stays the same, so the same question remains on show.
        If Chosen = "" Then
            MsgBox("Please choose an answer.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        Dim Question As QuizClass.QuizQuestionStyle = QuizClass.myQuiz.Question(QuestionIndex)
        If Chosen = Question.CorrectAnswer Then
            Score += 1
            MsgBox("Correct.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, Title)
        Else
            ' The letter selects the property by name; for example, CorrectAnswer "C" reads
            ' AnswerC, so CorrectAnswer must be one of A to D.
            Dim Right As String = CStr(CallByName(Question, "Answer" & Question.CorrectAnswer, CallType.Get))
            MsgBox("Sorry, the correct answer is " & Question.CorrectAnswer & ". " & Right, MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, Title)
        End If
        QuestionIndex += 1
        ' After the last question, QuestionIndex equals the question count, so with 10 questions
        ' and 7 right the result reads "7 out of 10".
        If QuestionIndex < QuizClass.myQuiz.Question.Length Then
            ShowQuestion()
        Else
            lblScore.Text = "Score: " & Score & " out of " & QuestionIndex
            MsgBox("Your score is " & Score & " out of " & QuestionIndex & ".", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, Title)
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
