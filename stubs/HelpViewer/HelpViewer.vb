Imports System
Imports System.IO

''' <summary>
''' Stand-in for the Windows help viewer. Mono hands Help.ShowHelp to the program named by
''' MONO_HELP_VIEWER with one argument, "FILE::/TOPIC"; this one records the file and the topic,
''' a line each request, in HelpViewer.log beside it, and prints them.
''' </summary>
Module HelpViewer

    Sub Main(ByVal args() As String)
        Dim Parts() As String = String.Join(" ", args).Split({"::/"}, 2, StringSplitOptions.None)
        Dim Line As String = "file: " & Parts(0) & vbTab & "topic: " & If(Parts.Length > 1, Parts(1), "")
        File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HelpViewer.log"), Line & Environment.NewLine)
        Console.WriteLine(Line)
    End Sub

End Module
