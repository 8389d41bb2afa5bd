''' <summary>
''' The About box: the program's title, version, date and copyright, as the splash shows them.
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblAbout As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblAbout = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.lblAbout.Location = New System.Drawing.Point(12, 12)
        Me.lblAbout.Size = New System.Drawing.Size(296, 120)
        Me.lblAbout.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(122, 140)
        Me.btnOK.Text = "&OK"
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(320, 175)
        Me.Controls.Add(Me.lblAbout)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' The caption and the label text are filled in at Load rather than in InitializeComponent,
    ''' from Title, Globals.Version and VersionDate.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & Title
        lblAbout.Text = Title & ControlChars.NewLine & ControlChars.NewLine & "Version " & Globals.Version & ControlChars.NewLine & VersionDate & _
            ControlChars.NewLine & ControlChars.NewLine & "Copyright " & ChrW(&HA9) & " 2009-2011" & ControlChars.NewLine & "Alex Sample and Jordan Example"
    End Sub

    ''' <summary>
    ''' btnOK is both AcceptButton and CancelButton and carries DialogResult OK, so Enter and Esc
    ''' close the modal box just as a click does.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
