Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: answers the modal windows a program call opens, as a user would, and keeps what
''' they said.
''' </summary>
Friend Module Modal

    ''' <summary>
    ''' Runs the call. Each modal window that opens meanwhile is answered, in order, by clicking
    ''' its button captioned with the next answer ("OK" once the answers run out), or closed when
    ''' it has no such button. Returns the text each window showed, and throws the first exception
    ''' a window reported to Application.ThreadException, as Mono does with one thrown in Load.
    ''' </summary>
    Function Answer(ByVal Program As Action, ByVal ParamArray Answers() As String) As List(Of String)
        Dim Said As New List(Of String)
        Dim Failure As Exception = Nothing
        Dim Report As New ThreadExceptionEventHandler(Sub(Sender, E) If Failure Is Nothing Then Failure = E.Exception)
        Dim Done As New HashSet(Of Form)
        Dim Clock As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Clock.Tick,
            Sub()
                For Each Window As Form In Application.OpenForms
                    If Not Window.Modal OrElse Not Window.Visible OrElse Done.Contains(Window) Then Continue For
                    Done.Add(Window)
                    Said.Add(Window.Text & ": " & Shown(Window))
                    Dim Caption As String = If(Said.Count <= Answers.Length, Answers(Said.Count - 1), "OK")
                    If Not Press(Window, Caption) Then Window.Close()
                    Exit For
                Next
            End Sub
        Clock.Start()
        AddHandler Application.ThreadException, Report
        Try
            Program()
        Finally
            Clock.Stop()
            RemoveHandler Application.ThreadException, Report
        End Try
        If Failure IsNot Nothing Then Throw New InvalidOperationException("A window failed", Failure)
        Return Said
    End Function

    ''' <summary>
    ''' The message of a message box, or the texts of a dialog's controls.
    ''' </summary>
    Private Function Shown(ByVal Window As Control) As String
        Dim Field As FieldInfo = Window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If Field IsNot Nothing Then Return CStr(Field.GetValue(Window))
        Dim Texts As New List(Of String)
        For Each Item As Control In Window.Controls
            Texts.Add(Item.Text & " | " & Shown(Item))
        Next
        Return String.Join(" | ", Texts)
    End Function

    ''' <summary>
    ''' Clicks the button with the caption; False when the window has none.
    ''' </summary>
    Private Function Press(ByVal Window As Control, ByVal Caption As String) As Boolean
        For Each Item As Control In Window.Controls
            If TypeOf Item Is Button AndAlso Item.Text.Replace("&", "") = Caption Then
                CType(Item, Button).PerformClick()
                Return True
            End If
            If Press(Item, Caption) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Points the program at the test's output folder, where the build put its documents.
    ''' </summary>
    Sub UseOutputFolder()
        Globals.ApplicationFolder = AppDomain.CurrentDomain.BaseDirectory
    End Sub

End Module
