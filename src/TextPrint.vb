Imports System.Drawing.Printing

''' <summary>
''' Prints a text in Font, wrapped to the page margins, over as many pages as it takes.
''' </summary>
Public Class TextPrint
    Inherits PrintDocument

    Public Property Font As Font = New Font("Arial", 10)
    Private ReadOnly Text As String
    ''' <summary>
    ''' Index of the first character not printed yet.
    ''' </summary>
    Private Offset As Integer

    Public Sub New(ByVal Text As String)
        MyBase.New()
        Me.Text = Text
    End Sub

    Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
        MyBase.OnBeginPrint(e)
        Offset = 0
    End Sub

    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
        MyBase.OnPrintPage(e)
        ' Margins come in hundredths of an inch; drawing in points (0.72 of them each) keeps the page's
        ' measure whatever unit the printer's graphics start in.
        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim Area As New RectangleF(e.MarginBounds.X * 0.72F, e.MarginBounds.Y * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
        Dim Format As New StringFormat(StringFormatFlags.LineLimit)
        Dim Fitted, Lines As Integer
        Dim Rest As String = Text.Substring(Offset)
        e.Graphics.MeasureString(Rest, Font, Area.Size, Format, Fitted, Lines)
        e.Graphics.DrawString(Rest.Substring(0, Fitted), Font, Brushes.Black, Area, Format)
        Offset += Fitted
        e.HasMorePages = Fitted > 0 AndAlso Offset < Text.Length
    End Sub

End Class
