Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Math
Imports ExtListView.ExtListView
Imports System.Drawing.Printing


Partial Public Class frmICSSAR
    Inherits System.Windows.Forms.Form

End Class
