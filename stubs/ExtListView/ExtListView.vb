' Stand-in for the outside control ExtListView.dll, which no package registry serves: the list
' control of the ICS Forms, Documents and My Docs dialogs. They use nothing beyond ListView.
Namespace ExtListView
    Public Class ExtListView
        Inherits System.Windows.Forms.ListView
    End Class
End Namespace
