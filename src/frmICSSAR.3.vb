Imports System.io
Imports ICSharpCode.SharpZipLib.Zip

Partial Public Class frmICSSAR
    Inherits System.Windows.Forms.Form

End Class
