Option Strict On
''' <summary>
''' Wraps a name for list controls. ToString returns the name unchanged, which callers compare
''' against printer names.
''' </summary>
Public Class MyMatrix
    Public Property MatrixName() As String
        Get
            Return _MatrixName
        End Get
        Set(ByVal Value As String)
            _MatrixName = Value
        End Set
    End Property
    Private _MatrixName As String
    Public Sub New(ByVal MatrixName As String)
        Me.MatrixName = MatrixName
    End Sub
    Public Overrides Function ToString() As String
        Return Me.MatrixName
    End Function
End Class
