Imports System.Windows.Forms

Public Class frmSplash

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Display version and date in splash boxes
        lblCopyright.Text = "Copyright " & ChrW(&HA9) & " 2009-2011" & ControlChars.NewLine & "Alex Sample and Jordan Example" & ControlChars.NewLine & ControlChars.NewLine & "Version " & Globals.Version & ControlChars.NewLine & VersionDate

        ' These settings replace the designer's bold, red, centred style for this label.
        lblLineFree.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblLineFree.ForeColor = System.Drawing.Color.Black
        lblLineFree.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        lblLineFree.Text = "This program may be freely distributed by any means provided that there is no fee or charge or consideration of any kind that is in excess of $8.  The authors retain all the rights to this program."
        lblLineWarning.Text = " W A R N I N G: This program has received limited field testing. USE IT AT YOUR OWN RISK."
        lblDisclaimer.Text = " D I S C L A I M E R: The software is provided AS IS without any warranty, either expressed or implied, including, but not limited to, the implied warranties of merchantability and fitness for a particular purpose. The authors will not be liable for any special, incidental, consequential or indirect damages due to loss of data or any other reason."
    End Sub

    ''' <summary>
    ''' Closes only this form. Unlike Cancel, it leaves the application running.
    ''' </summary>
    Private Sub btnIUnderstand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIUnderstand.Click
        ' Close Splash screen
        Me.Close()
    End Sub

    ''' <summary>
    ''' Also triggered by Escape, since btnCancel is the form's CancelButton. It ends the whole
    ''' application.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Application.Exit()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
