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
    ''' its button captioned with the next answer ("OK" once the answers run out). Returns the
    ''' text each window showed.
    ''' </summary>
    Function Answer(ByVal Program As Action, ByVal ParamArray Answers() As String) As List(Of String)
        Dim Said As New List(Of String)
        Dim Done As New HashSet(Of Form)
        Dim Clock As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Clock.Tick,
            Sub()
                For Each Window As Form In Application.OpenForms
                    If Not Window.Modal OrElse Not Window.Visible OrElse Done.Contains(Window) Then Continue For
                    Done.Add(Window)
                    Said.Add(Window.Text & ": " & Shown(Window))
                    Dim Caption As String = If(Said.Count <= Answers.Length, Answers(Said.Count - 1), "OK")
                    Press(Window, Caption)
                    Exit For
                Next
            End Sub
        Clock.Start()
        Try
            Program()
        Finally
            Clock.Stop()
        End Try
        Return Said
    End Function

    ''' <summary>
    ''' The message of a message box, or the texts of a dialog's controls.
    ''' </summary>
    Private Function Shown(ByVal Window As Form) As String
        Dim Field As FieldInfo = Window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If Field IsNot Nothing Then Return CStr(Field.GetValue(Window))
        Dim Texts As New List(Of String)
        For Each Item As Control In Window.Controls
            Texts.Add(Item.Text)
        Next
        Return String.Join(" | ", Texts)
    End Function

    Private Sub Press(ByVal Window As Control, ByVal Caption As String)
        For Each Item As Control In Window.Controls
            If TypeOf Item Is Button AndAlso Item.Text.Replace("&", "") = Caption Then
                CType(Item, Button).PerformClick()
                Return
            End If
            Press(Item, Caption)
        Next
    End Sub

    ''' <summary>
    ''' Points the program at the test's output folder, where the build put its documents.
    ''' </summary>
    Sub UseOutputFolder()
        Globals.ApplicationFolder = AppDomain.CurrentDomain.BaseDirectory
    End Sub

End Module
