''' <summary>
''' The date and time stamp placed in the heading of a printed or saved FAQ page.
''' </summary>
Public Class DateAndTime

    ''' <summary>
    ''' For example "Monday, May 30, 2011 14:05", or "2:05 PM" in place of the time when
    ''' MilitaryTime is False.
    ''' </summary>
    Public Shared Function GetDateAndTime() As String
        If Globals.MilitaryTime Then Return Now.ToString("dddd, MMMM d, yyyy HH:mm")
        Return Now.ToString("dddd, MMMM d, yyyy h:mm tt")
    End Function

End Class
