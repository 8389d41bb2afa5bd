''' <summary>
''' Starts the program: keeps the first command-line argument in glbFileName, routes unhandled
''' exceptions to mydebug.ReportBug and then ends the process, sets ApplicationFolder, and runs
''' frmICSSAR unless DLLsMissing returns True.
''' </summary>
Public Module StartModule
    Public glbFileName As String = ""

    <STAThread()>
    Public Sub Main(ByVal args() As String)
        ' Only args(0) is kept. With no arguments, glbFileName stays empty.
        If args.Length <> 0 Then
            glbFileName = args(0)
        End If
        With AppDomain.CurrentDomain
            AddHandler .UnhandledException, AddressOf MYExceptionHandler
        End With
        ' The handler must be attached before Application.Run so that exceptions on the Windows
        ' Forms UI thread reach it.
        AddHandler Application.ThreadException, AddressOf MYThreadHandler

        ' The trailing backslash lets a file name be appended directly.
        ApplicationFolder = Application.StartupPath & "\"

        If DLLsMissing() Then End
        Application.Run(New frmICSSAR)
    End Sub

    Private Sub MYExceptionHandler(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        Dim myException As Exception
        myException = CType(e.ExceptionObject, Exception)
        mydebug.ReportBug(myException.Message, myException.StackTrace, True)
        End
    End Sub

    Private Sub MYThreadHandler(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        mydebug.ReportBug(e.Exception.Message, e.Exception.StackTrace, True)
        End
    End Sub

End Module
