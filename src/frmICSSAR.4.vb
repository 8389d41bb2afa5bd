Partial Public Class frmICSSAR
    Inherits System.Windows.Forms.Form

End Class
