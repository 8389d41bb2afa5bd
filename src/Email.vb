''' <summary>
''' Opens a new mail message through the system's mail handler.
''' </summary>
Public Class Email

    Public Shared Sub Open(ByVal Address As String, ByVal Subject As String, ByVal Body As String)
        Try
            Process.Start("mailto:" & Address & "?subject=" & Uri.EscapeDataString(Subject) & "&body=" & Uri.EscapeDataString(Body))
        Catch ex As Exception
            MsgBox("Unable to connect to the web.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, Title)
        End Try
    End Sub

End Class
