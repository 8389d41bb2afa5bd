' Wraps one printer name so it can be stored as a list item; ToString returns that name, so a list
' control displays it and callers can compare against it.
Option Strict On
Public Class PrinterEntry
    Public Property PrinterName() As String
        Get
            Return _PrinterName
        End Get
        Set(ByVal Value As String)
            _PrinterName = Value
        End Set
    End Property
    Private _PrinterName As String
    Public Sub New(ByVal PrinterName As String)
        Me.PrinterName = PrinterName
    End Sub
    Public Overrides Function ToString() As String
        Return Me.PrinterName
    End Function
End Class
