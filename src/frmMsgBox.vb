''' <summary>
''' Shows a message with OK and Cancel. OK sets Globals.Success to Success and Cancel, or closing
''' the window, to Cancel, for the caller to read once the dialog closes.
''' </summary>
Public Class frmMsgBox
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    ''' <summary>
    ''' The message is assigned only after InitializeComponent, because txtMessage does not exist
    ''' before it runs.
    ''' </summary>
    Public Sub New(ByVal Message As String)
        MyBase.New()
        InitializeComponent()
        txtMessage.Text = Message
    End Sub

    Private Sub InitializeComponent()
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.txtMessage.Location = New System.Drawing.Point(12, 12)
        Me.txtMessage.Multiline = True
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(416, 200)
        Me.txtMessage.TabStop = False
        Me.btnOK.Location = New System.Drawing.Point(272, 224)
        Me.btnOK.Text = "&OK"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(353, 224)
        Me.btnCancel.Text = "&Cancel"
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(440, 259)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub frmMsgBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The shared result is reset on every load, so a value left over from an earlier dialog
        ' cannot carry through when this one is dismissed without OK.
        Success = MenuReturnValues.Cancel
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' btnOK has no DialogResult set, so this explicit Close is what ends the dialog.
        Success = MenuReturnValues.Success
        Me.Close()
    End Sub

End Class
